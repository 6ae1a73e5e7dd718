' Button handlers of the main form drive a step-by-step send workflow. Button37 resets the
' progress bar and send buttons and arms Button23. Button23 calls HamData and EmailAD_QSLpIN and
' then arms Button50 (mail path) and Button51 (upload path); each of those disables itself when
' its step ends and raises the send count in NumericUpDown11. Button25, and Button50 when
' CheckBox10 is set, push the ComboBox1 call sign to the external window of class TThwin with a
' WM_COPYDATA message followed by simulated keystrokes. Every wait is a Thread.Sleep on the UI
' thread, so each handler blocks the form while it runs and calls Refresh first to show progress.
Imports System.Data.OleDb                      'AccessDB
Imports System.Net.Mail                        'メール送信に必要
Imports System.Text                            'C13 JST添宇
Imports NAudio                                 'JARLコンテスト 2022/11/05
Imports NAudio.Wave                            'JARLコンテスト 2022/11/05
Imports System.Threading.Tasks                 'convert関連 2022/9/15
Imports System.Drawing.Imaging                 'C36
Imports System.Security.Cryptography           'C37
Imports System.Threading                       'C36 , Allstar
Imports System.Net                             'C36 namespace追加　HTTP作成
Imports System.Text.RegularExpressions         'C36 ,Allstarリクエスト送信時にResponse.Bodyに書かれている時刻の抜き出し時に使用
Imports System.Runtime.InteropServices         'C43
Imports System.Windows.Forms.VisualStyles      'C26
Imports System.Media                           '効果音用
Imports System.Web.HttpUtility                 'C91 2023/08/28 System.Web.HttpUtility追加
Imports System.Net.WebRequestMethods           'C92 2023/09/19 FTP
Imports Telnet
Imports Microsoft.Win32.TaskScheduler
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First step after Button37 arms it. It disables itself so the load cannot run twice, then
    ''' enables both send buttons. The lookup page in the second Try opens even if the first Try
    ''' failed, because the two blocks are independent.
    ''' </summary>
    Private Sub Button23_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseClick
        Try
            Button23.BackColor = System.Drawing.Color.LightGray
            Button23.Enabled = False
            ' The order matters: both loads finish before the send buttons are enabled, so
            ' Button50 and Button51 only ever act on freshly loaded data.
            Call HamData() 'Call Signデータ取り込み
            Call EmailAD_QSLpIN() 'DB ,QSLp  in

            Button50.Enabled = True
            Button51.Enabled = True
            Button50.BackColor = System.Drawing.Color.Red
            Button51.BackColor = System.Drawing.Color.Red
            Button50.ForeColor = System.Drawing.Color.White
            Button51.ForeColor = System.Drawing.Color.White
            ' Timer2 ticks every 500 ms from here on; nothing in these handlers stops it again.
            Timer2.Interval = 500
            Timer2.Enabled = True 'ジンバルON

            ' Button50 is turned back off when TextBox23 is empty, while Button51 stays enabled,
            ' so only the mail path depends on that box.
            If TextBox23.Text = "" Then
                Button50.Enabled = False
            End If


        Catch ex As Exception
            MessageBox.Show("Error:Button23.MouseClick" & ex.Message)
        End Try


        Try
            If CheckBox4.Checked = True Then
                ' This one-second pause blocks the UI thread before the browser starts.
                System.Threading.Thread.Sleep(1000)

                ' EscapeDataString percent-encodes the TextBox29 text, so spaces or slashes in it
                ' cannot break the path segment.
                Dim uri As String = "https://www.qrz.com/lookup/" & System.Uri.EscapeDataString(TextBox29.Text)
                ' Each radio button is tested on its own. If none is checked, no page opens, and
                ' if a browser cannot start, the catch below reports it.
                If RadioButton4.Checked = True Then
                    System.Diagnostics.Process.Start("iexplore.exe", uri)
                End If

                If RadioButton5.Checked = True Then
                    System.Diagnostics.Process.Start("firefox.exe", uri)
                End If

                If RadioButton6.Checked = True Then
                    System.Diagnostics.Process.Start("chrome.exe", uri)
                End If

                If RadioButton7.Checked = True Then
                    ' This option passes a scheme-prefixed URI to the shell instead of an
                    ' executable name plus an argument.
                    System.Diagnostics.Process.Start("microsoft-edge:" & uri)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Button23__QRZ_HP" & vbCrLf &
                            "Error:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Sends the ComboBox1 call sign to the TThwin window: first as a WM_COPYDATA payload, then as
    ''' keystrokes typed into that window once it is in front.
    ''' </summary>
    Private Sub Button25_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button25.MouseClick


        Try
            'Hamlog_based QSL form 起動　H30/05/03
            Dim Button251 As String  '
            Button251 = ComboBox1.Text
            ' HamlogQSL picks which of five slots records the call sign. Any value outside 0–4
            ' records it nowhere, but the send below still runs.
            If HamlogQSL = 0 Then HamlogQSL_0 = Button251
            If HamlogQSL = 1 Then HamlogQSL_1 = Button251
            If HamlogQSL = 2 Then HamlogQSL_2 = Button251
            If HamlogQSL = 3 Then HamlogQSL_3 = Button251
            If HamlogQSL = 4 Then HamlogQSL_4 = Button251


            ' These boxes carry the message parameters read back below: 21 becomes dwData and 120
            ' becomes cbData.
            TextBox127.Text = "21" 'ID Number check 要
            TextBox128.Text = "120" 'Count
            TextBox19.Text = ""
            TextBox19.Text = "%(l)" + ComboBox1.Text


            Dim idWnd As Integer
            Dim Wnd As Integer
            Dim cds As COPYDATASTRUCT                     'COPYDATASTRUCT 構造体を作成
            Dim dwData As Integer
            Dim cbData As Integer
            Dim lpData As String
            Dim SplitText As String = " "                   '半角スペース
            Dim SplitText2 As String = vbCrLf              'CrLf=0D0A　仮に外した
            Dim StringWork() As String = New String(32) {}  'ComboImpの行数と合わせる要

            'に半角文区切りで分割する
            Dim uriTTH As String = "TThwin"
            Dim uriTTH2 As String = vbNullString
            ' A result below 1 is treated as "window not found", and the handler stops before any
            ' message or keystroke is sent.
            idWnd = FindWindow32(uriTTH, uriTTH2)
            If idWnd < 1 Then
                MsgBox("'03: HamLog が見つかりません。" & vbCrLf &
                       "　　　起動してください。")
                Exit Sub
            End If

            ' Only the first space-separated token of TextBox127 is used. With "21" that gives
            ' dwData = 21, and non-numeric text makes Convert.ToInt32 throw into the catch.
            StringWork = TextBox127.Text.Split(SplitText)
            dwData = Convert.ToInt32(StringWork(0))
            cds.dwData = dwData

            ' cbData comes from TextBox128 as typed (120 here) and is not derived from the length
            ' of lpData.
            cbData = Convert.ToInt32(TextBox128.Text)
            cds.cbData = cbData

            lpData = TextBox19.Text

            ' The text payload is "%(l)" followed by the call sign, e.g. "%(l)JA1ABC" for that
            ' entry.
            cds.lpData = lpData

            'COPYDATASTRUCT 構造体を使って文字列を送る
            SendMessage(idWnd, WM_COPYDATA, Me.Handle, cds)
            Wnd = idWnd

            ' Both SetForegroundWindow calls matter because SendKeys types into whichever window
            ' has focus. If the target is not in front, the keys go elsewhere.
            SetForegroundWindow(Wnd)                             '前面ウィンドウに移動
            If Wnd > 0 Then
                SetForegroundWindow(Wnd)
            End If


            ' THW_Get_CALL is a delay in milliseconds that gives the target window time to come
            ' forward before typing starts.
            System.Threading.Thread.Sleep(THW_Get_CALL)

            '---Combobox1　LoadSelectcall  2022/0825
            'Select Call sign 単一データ取得
            SendKeys.Send("%(l)" & ComboBox1.Text)

            ' In SendKeys syntax "%(l)" presses Alt+L, and the call sign characters follow as
            ' plain keystrokes. This half-second pause lets that input settle.
            System.Threading.Thread.Sleep(500)

            ' Six line breaks are sent as key presses to step through the target's prompts. After
            ' that, "%(y)" presses Alt+Y.
            SendKeys.Send(vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf)
            System.Threading.Thread.Sleep(THW_Get_CALL)
            SendKeys.Send("%(y)")
            System.Threading.Thread.Sleep(500)
            SetForegroundWindow(Wnd)  '


            ' The final Escape goes to the window that was brought forward just above.
            SendKeys.Send("{ESC}")


        Catch ex As Exception
            MessageBox.Show("Error:Button25.MouseClick" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Unchecks CheckBox6 first, then pastes the clipboard into TextBox16, replacing any selected
    ''' text there.
    ''' </summary>
    Private Sub Button33_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button33.MouseClick
        CheckBox6.Checked = False
        TextBox16.Paste()


    End Sub
    ''' <summary>
    ''' Each click moves Button36 one step through the cycle A→B→C→D→A and rewrites TextBox6 from
    ''' the TextBox166 date copied just above.
    ''' </summary>
    Private Sub Button36_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button36.MouseClick

        TextBox6.Text = TextBox166.Text
        Dim chktxt As String

        chktxt = TextBox6.Text
        Try
            ' TextBox166 must hold at least 10 characters as yyyy?MM?dd, with the month at index 5 and
            ' the day at index 8. A shorter text throws here, and the error box below reports it.
            ' Example "2023/08/28": B gives "08/28/2023", C gives "2023/Aug/28", D gives
            ' "Aug/28/2023", and A restores "2023/08/28".
            Dim chktxtYear As String = chktxt.Substring(0, 4)
            Dim chktxtMonth As String = chktxt.Substring(5, 2)
            Dim chktxtDate As String = chktxt.Substring(8, 2)

            If Button36.Text = "A" Then
                Button36.Text = "B"
                TextBox6.Text = chktxtMonth & "/" & chktxtDate & "/" & chktxtYear
                ' The jump skips the remaining tests. Without it, the Text just set to "B" would
                ' match the next If, and one click would run through every state.
                GoTo LineJump
            End If

            If Button36.Text = "B" Then
                Button36.Text = "C"
                ' If the month is not "01"–"12", none of these lines fire, and TextBox6 keeps the
                ' raw copy made at the top of the handler.
                If chktxtMonth = "01" Then TextBox6.Text = chktxtYear & "/Jan/" & chktxtDate
                If chktxtMonth = "02" Then TextBox6.Text = chktxtYear & "/Feb/" & chktxtDate
                If chktxtMonth = "03" Then TextBox6.Text = chktxtYear & "/Mar/" & chktxtDate
                If chktxtMonth = "04" Then TextBox6.Text = chktxtYear & "/Apr/" & chktxtDate
                If chktxtMonth = "05" Then TextBox6.Text = chktxtYear & "/May/" & chktxtDate
                If chktxtMonth = "06" Then TextBox6.Text = chktxtYear & "/Jun/" & chktxtDate
                If chktxtMonth = "07" Then TextBox6.Text = chktxtYear & "/Jul/" & chktxtDate
                If chktxtMonth = "08" Then TextBox6.Text = chktxtYear & "/Aug/" & chktxtDate
                If chktxtMonth = "09" Then TextBox6.Text = chktxtYear & "/Sep/" & chktxtDate
                If chktxtMonth = "10" Then TextBox6.Text = chktxtYear & "/Oct/" & chktxtDate
                If chktxtMonth = "11" Then TextBox6.Text = chktxtYear & "/Nov/" & chktxtDate
                If chktxtMonth = "12" Then TextBox6.Text = chktxtYear & "/Dec/" & chktxtDate
                GoTo LineJump
            End If

            If Button36.Text = "C" Then
                Button36.Text = "D"
                If chktxtMonth = "01" Then TextBox6.Text = "Jan/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "02" Then TextBox6.Text = "Feb/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "03" Then TextBox6.Text = "Mar/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "04" Then TextBox6.Text = "Apr/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "05" Then TextBox6.Text = "May/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "06" Then TextBox6.Text = "Jun/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "07" Then TextBox6.Text = "Jul/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "08" Then TextBox6.Text = "Aug/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "09" Then TextBox6.Text = "Sep/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "10" Then TextBox6.Text = "Oct/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "11" Then TextBox6.Text = "Nov/" & chktxtDate & "/" & chktxtYear
                If chktxtMonth = "12" Then TextBox6.Text = "Dec/" & chktxtDate & "/" & chktxtYear
                GoTo LineJump
            End If

            If Button36.Text = "D" Then
                Button36.Text = "A"
                ' The D state shows the TextBox166 text unchanged, closing the cycle.
                TextBox6.Text = chktxt
                GoTo LineJump
            End If

LineJump:
            ' This sleep runs after every successful state change and blocks the form for
            ' THW_Get_CALL ms before PictureBox13 is redrawn.
            System.Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox13.Invalidate()


        Catch ex As Exception
            MessageBox.Show("Error:Button36.MouseClick" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the workflow for the next record: the send buttons go grey and disabled, TextBox16 is
    ''' cleared, the bar is set to its full range, and Button23 is re-armed in red.
    ''' </summary>
    Private Sub Button37_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button37.MouseClick


        Try
            Button50.BackColor = System.Drawing.Color.LightGray
            Button51.BackColor = System.Drawing.Color.LightGray
            Button50.Enabled = False
            Button51.Enabled = False


            TextBox16.Text = ""
            ' THW_ALL sets the bar's upper bound here; Button51 later uses a fixed 16 instead.
            ProgressBar1.Maximum = THW_ALL
            ProgressBar1.Minimum = 0
            ProgressBar1.Step = 1
            ProgressBar1.Value = 0

            ' TextBox115 acts as a stored flag. Any text other than "ON" is normalized to "OFF",
            ' and CheckBox6 is set to match before CH6ch runs.
            If TextBox115.Text = "ON" Then
                CheckBox6.Checked = True
                Call CH6ch()   'CH6
            Else
                TextBox115.Text = "OFF"
                CheckBox6.Checked = False
                CH6ch()
            End If

            ' Re-enabling Button23 is what allows the next load, since Button23 disables itself
            ' when clicked.
            Button23.Enabled = True ' 1/最初の工程へ
            Button23.BackColor = System.Drawing.Color.Red
            Button23.Refresh()
            Button50.Refresh()
            Button51.Refresh()
            ProgressBar1.Refresh()

        Catch ex As Exception
            MessageBox.Show("Error:Button37.MouseClick" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Raises the counter that belongs to the type chosen in ComboBox3 and shows it in TextBox162.
    ''' Text matching none of "Type_A"–"Type_F" changes no counter.
    ''' </summary>
    Private Sub Button42_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button42.MouseClick


        Try
            If ComboBox3.Text = "Type_A" Then
                A47F = A47F + 1
                ' The cap keeps the counter at 5 or below: 4+1 gives 5, and 5+1 gives 6, which is
                ' reset to 5. The number is converted to text implicitly when shown.
                If A47F > 4 Then A47F = 5
                TextBox162.Text = A47F
            End If

            If ComboBox3.Text = "Type_B" Then
                B47F = B47F + 1
                If B47F > 4 Then B47F = 5
                TextBox162.Text = B47F
            End If

            If ComboBox3.Text = "Type_C" Then
                C47F = C47F + 1
                If C47F > 4 Then C47F = 5
                TextBox162.Text = C47F
            End If

            If ComboBox3.Text = "Type_D" Then
                D47F = D47F + 1
                If D47F > 4 Then D47F = 5
                TextBox162.Text = D47F
            End If

            If ComboBox3.Text = "Type_E" Then
                E47F = E47F + 1
                If E47F > 4 Then E47F = 5
                TextBox162.Text = E47F
            End If

            If ComboBox3.Text = "Type_F" Then
                F47F = F47F + 1
                If F47F > 4 Then F47F = 5
                TextBox162.Text = F47F
            End If
            ' The refresh and the PictureBox1 redraw run whether or not a counter changed.
            TextBox162.Refresh()

            PictureBox1.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error:Button42.MouseClick" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of Button42: lowers the selected type's counter with a floor of 1.
    ''' </summary>
    Private Sub Button43_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button43.MouseClick


        Try
            If ComboBox3.Text = "Type_A" Then
                A47F = A47F - 1
                ' The floor keeps the counter at 1 or above: 2−1 gives 1, and 1−1 gives 0, which
                ' is reset to 1. Together with Button42, the range is 1–5.
                If A47F < 1 Then A47F = 1
                TextBox162.Text = A47F
            End If

            If ComboBox3.Text = "Type_B" Then
                B47F = B47F - 1
                If B47F < 1 Then B47F = 1
                TextBox162.Text = B47F
            End If

            If ComboBox3.Text = "Type_C" Then
                C47F = C47F - 1
                If C47F < 1 Then C47F = 1
                TextBox162.Text = C47F
            End If

            If ComboBox3.Text = "Type_D" Then
                D47F = D47F - 1
                If D47F < 1 Then D47F = 1
                TextBox162.Text = D47F
            End If

            If ComboBox3.Text = "Type_E" Then
                E47F = E47F - 1
                If E47F < 1 Then E47F = 1
                TextBox162.Text = E47F
            End If

            If ComboBox3.Text = "Type_F" Then
                F47F = F47F - 1
                If F47F < 1 Then F47F = 1
                TextBox162.Text = F47F
            End If
            TextBox162.Refresh()

            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Error:Button43.MouseClick" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mail send step. It fills the bar to THW_SAVE, runs the two database calls, picks the display
    ''' tabs, resets the call-sign box state, disables itself and counts the send. It can then also
    ''' pass the call sign to the TThwin window.
    ''' </summary>
    Private Sub Button50_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button50.MouseClick


        'MAIL TX   H30/04/19 email CH
        Button50.BackColor = System.Drawing.Color.White
        Button50.ForeColor = System.Drawing.Color.Black
        ' Every value written to the bar later in this handler must lie within 0–THW_SAVE, or the
        ' ProgressBar setter throws.
        ProgressBar1.Maximum = THW_SAVE
        ProgressBar1.Minimum = 0
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0


        ProgressBar1.Value = 1
        ProgressBar1.Refresh()

        System.Threading.Thread.Sleep(THW_Get_CALL)  '6/16

        ' These two calls run outside the Try blocks below, ahead of the tab selection.
        Call QSLpEmai_SET() 'データベースセット
        Call Email_AD_Save() 'データベースセット

        Try
            ' DX_QTH selects a TabControl5 page and DX_Msg selects a TabControl2 page. A value
            ' outside 0–3 leaves that control on its current page.
            If DX_QTH = 0 Then TabControl5.SelectedTab = TabPage16
            If DX_QTH = 1 Then TabControl5.SelectedTab = TabPage17
            If DX_QTH = 2 Then TabControl5.SelectedTab = TabPage18
            If DX_QTH = 3 Then TabControl5.SelectedTab = TabPage19

            If DX_Msg = 0 Then TabControl2.SelectedTab = TabPage4
            If DX_Msg = 1 Then TabControl2.SelectedTab = TabPage5
            If DX_Msg = 2 Then TabControl2.SelectedTab = TabPage6
            If DX_Msg = 3 Then TabControl2.SelectedTab = TabPage7


            If DX_QTH = 0 Then TabControl5.SelectedTab = TabPage16
            If DX_QTH = 1 Then TabControl5.SelectedTab = TabPage17
            If DX_QTH = 2 Then TabControl5.SelectedTab = TabPage18
            If DX_QTH = 3 Then TabControl5.SelectedTab = TabPage19

            If DX_Msg = 0 Then TabControl2.SelectedTab = TabPage4
            If DX_Msg = 1 Then TabControl2.SelectedTab = TabPage5
            If DX_Msg = 2 Then TabControl2.SelectedTab = TabPage6
            If DX_Msg = 3 Then TabControl2.SelectedTab = TabPage7

            ' Same ON/OFF normalization as Button37, with TextBox16 cleared in both branches
            ' before CH6ch runs.
            If TextBox115.Text = "ON" Then          'Call sign box の書込
                CheckBox6.Checked = True
                TextBox16.Text = ""
                Call CH6ch()   'CH6
            Else
                CheckBox6.Checked = False
                TextBox115.Text = "OFF"
                TextBox16.Text = ""
                Call CH6ch()   'CH6
            End If


            '-----------------------------------------------------------------------------
            Button50.BackColor = System.Drawing.Color.LightGray
            Button50.Enabled = False
            Button50.Refresh()

            ' Both branches add one (0 gives 1, 4 gives 5). If the control is already at its
            ' Maximum, the Value setter throws and the catch shows the error.
            If NumericUpDown11.Value = 0 Then
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value = NumericUpDown11.Value + 1 'Send_count
            End If


            ProgressBar1.Value = THW_SAVE
            ProgressBar1.Refresh()
            ' The full bar stays visible for three seconds while the UI thread sleeps, then drops
            ' to zero.
            System.Threading.Thread.Sleep(3000)
            ProgressBar1.Value = 0
            Me.Refresh() '画面更新

            System.Threading.Thread.Sleep(THW_Get_CALL)

        Catch ex As Exception
            MessageBox.Show("Email_2/2        TX      Error !!  Button50.MouseClick  " & vbCrLf &
                            "Error:" & ex.Message)
        End Try


        Try
            ' The optional pass to the TThwin window repeats the Button25 sequence. If that window
            ' is missing, the send above has still been counted.
            If CheckBox10.Checked = True Then
                'Hamlog_based QSL form 起動　H30/05/03
                Dim Button251 As String  '
                Button251 = ComboBox1.Text
                If HamlogQSL = 0 Then HamlogQSL_0 = Button251
                If HamlogQSL = 1 Then HamlogQSL_1 = Button251
                If HamlogQSL = 2 Then HamlogQSL_2 = Button251
                If HamlogQSL = 3 Then HamlogQSL_3 = Button251
                If HamlogQSL = 4 Then HamlogQSL_4 = Button251


                TextBox127.Text = "21" 'ID Number check 要
                TextBox128.Text = "120" 'Count
                TextBox19.Text = ""
                TextBox19.Text = "%(l)" + ComboBox1.Text


                Dim idWnd As Integer
                Dim Wnd As Integer
                Dim cds As COPYDATASTRUCT                     'COPYDATASTRUCT 構造体を作成
                Dim dwData As Integer
                Dim cbData As Integer
                Dim lpData As String
                Dim SplitText As String = " "                   '半角スペース
                Dim SplitText2 As String = vbCrLf              'CrLf=0D0A　仮に外した
                Dim StringWork() As String = New String(32) {}  'ComboImpの行数と合わせる要

                'に半角文区切りで分割する
                Dim uriTTH As String = "TThwin"
                Dim uriTTH2 As String = vbNullString
                idWnd = FindWindow32(uriTTH, uriTTH2)
                ' Exit Sub here only skips the keystroke part, because the mail step has already
                ' run.
                If idWnd < 1 Then
                    MsgBox("'03: HamLog が見つかりません。" & vbCrLf &
                           "　　　起動してください。")
                    Exit Sub
                End If

                StringWork = TextBox127.Text.Split(SplitText)
                dwData = Convert.ToInt32(StringWork(0))
                cds.dwData = dwData

                cbData = Convert.ToInt32(TextBox128.Text)
                cds.cbData = cbData

                lpData = TextBox19.Text

                cds.lpData = lpData

                'COPYDATASTRUCT 構造体を使って文字列を送る
                SendMessage(idWnd, WM_COPYDATA, Me.Handle, cds)
                Wnd = idWnd

                SetForegroundWindow(Wnd)                             '前面ウィンドウに移動
                If Wnd > 0 Then
                    SetForegroundWindow(Wnd)
                End If


                System.Threading.Thread.Sleep(THW_Get_CALL)

                '---Combobox1　LoadSelectcall  2022/0825
                'Select Call sign 単一データ取得
                SendKeys.Send("%(l)" & ComboBox1.Text)

                System.Threading.Thread.Sleep(500)

                SendKeys.Send(vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf)
                System.Threading.Thread.Sleep(THW_Get_CALL)
                SendKeys.Send("%(y)")
                System.Threading.Thread.Sleep(500)
                SetForegroundWindow(Wnd)  '


                SendKeys.Send("{ESC}")

            End If
            '------------------------------------------------------------

        Catch ex As Exception
            MessageBox.Show("Error:Button50_Email_QSL__Hamlog_QSL_CH" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Upload send step. It fills a 16-step bar through preset stages, runs QSLpFTP_SET, picks the
    ''' display tabs, disables itself and counts the send.
    ''' </summary>
    Private Sub Button51_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button51.MouseClick

        'TX FTP H30/04/23

        ProgressBar1.Maximum = 16 'THW_ALL
        ' The maximum is fixed at 16, so THW_REMARKS1, THW_REMARKS2 and THW_ALL must each lie
        ' within 0–16, or the Value setter throws.
        ProgressBar1.Minimum = 0
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0

        ProgressBar1.Value = 1
        ProgressBar1.Refresh()

        System.Threading.Thread.Sleep(THW_Get_CALL)  '6/16

        Button51.BackColor = System.Drawing.Color.White
        Button51.ForeColor = System.Drawing.Color.Black
        Button51.Refresh()

        Call QSLpFTP_SET() 'データベースセット


        ' This stage and the sleep after it run before the Try, so the catch below does not cover
        ' them.
        ProgressBar1.Value = THW_REMARKS1
        ProgressBar1.Refresh()
        System.Threading.Thread.Sleep(THW_Get_CALL)


        Try
            If DX_QTH = 0 Then TabControl5.SelectedTab = TabPage16
            If DX_QTH = 1 Then TabControl5.SelectedTab = TabPage17
            If DX_QTH = 2 Then TabControl5.SelectedTab = TabPage18
            If DX_QTH = 3 Then TabControl5.SelectedTab = TabPage19

            If DX_Msg = 0 Then TabControl2.SelectedTab = TabPage4
            If DX_Msg = 1 Then TabControl2.SelectedTab = TabPage5
            If DX_Msg = 2 Then TabControl2.SelectedTab = TabPage6
            If DX_Msg = 3 Then TabControl2.SelectedTab = TabPage7


            ProgressBar1.Value = THW_REMARKS2
            ProgressBar1.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)


            If DX_QTH = 0 Then TabControl5.SelectedTab = TabPage16
            If DX_QTH = 1 Then TabControl5.SelectedTab = TabPage17
            If DX_QTH = 2 Then TabControl5.SelectedTab = TabPage18
            If DX_QTH = 3 Then TabControl5.SelectedTab = TabPage19

            If DX_Msg = 0 Then TabControl2.SelectedTab = TabPage4
            If DX_Msg = 1 Then TabControl2.SelectedTab = TabPage5
            If DX_Msg = 2 Then TabControl2.SelectedTab = TabPage6
            If DX_Msg = 3 Then TabControl2.SelectedTab = TabPage7


            ProgressBar1.Value = THW_ALL
            ProgressBar1.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)


            Button51.BackColor = System.Drawing.Color.LightGray
            Button51.Enabled = False
            Button51.Refresh()

            If NumericUpDown11.Value = 0 Then
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value = NumericUpDown11.Value + 1 'Send_count
            End If


            ' The bar turns yellow here and nothing in these handlers resets its colour. The full
            ' value stays visible for two seconds before it returns to zero.
            ProgressBar1.Value = 16
            ProgressBar1.BackColor = System.Drawing.Color.Yellow
            ProgressBar1.Refresh()
            System.Threading.Thread.Sleep(2000)
            ProgressBar1.Value = 0
            Me.Refresh() '画面更新

            System.Threading.Thread.Sleep(THW_Get_CALL)

        Catch ex As Exception
            MessageBox.Show("FTPup_2/2        TX      Error !!  Button51.MouseClick " & vbCrLf &
                            "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the fixed gallery address in the browser chosen by RadioButton4–7.
    ''' </summary>
    Private Sub Button24_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseClick


        Try
            ' Start failures are reported by this inner catch, so the outer catch only sees errors
            ' raised outside it.
            Try


                Dim uri As String = "http://qsl-gallery.example/QSLp/"
                If RadioButton4.Checked = True Then
                    System.Diagnostics.Process.Start("iexplore.exe", uri)
                End If

                If RadioButton5.Checked = True Then
                    System.Diagnostics.Process.Start("firefox.exe", uri)
                End If

                If RadioButton6.Checked = True Then
                    System.Diagnostics.Process.Start("chrome.exe", uri)
                End If

                If RadioButton7.Checked = True Then
                    System.Diagnostics.Process.Start("microsoft-edge:" & uri)
                End If


            Catch ex As Exception
                MessageBox.Show("Button25_MouseClick__OjyaRu_ON" & vbCrLf &
                                "Error:" & ex.Message)
            End Try

        Catch ex As Exception
            MessageBox.Show("Error:Button24.MouseClick" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the default Form2 instance held by My.Forms.
    ''' </summary>
    Private Sub Button53_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button53.MouseClick


        Try
            ' Show on the default instance brings up the same form each time rather than a new
            ' copy.
            My.Forms.Form2.Show()                                  'FORM2
        Catch ex As Exception
            MessageBox.Show("Error:Button53.MouseClick" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles between the two image extensions and keeps exactly one of CheckBox28 and CheckBox29
    ''' checked after each click.
    ''' </summary>
    Private Sub Button54_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button54.MouseClick
        Try
            ' Only a checked CheckBox28 switches to .bmp. In every other case, including both
            ' boxes unchecked, the click selects .jpg.
            If CheckBox28.Checked = True Then
                CheckBox28.Checked = False
                CheckBox29.Checked = True
                Button54.Text = "_QSL.bmp"
                Button54.BackColor = System.Drawing.Color.Violet
            Else
                CheckBox29.Checked = False
                CheckBox28.Checked = True
                Button54.Text = "_QSL.jpg"
                Button54.BackColor = System.Drawing.Color.GreenYellow
            End If
            Button54.Refresh()
        Catch ex As Exception
            MessageBox.Show("Error:Button54.MouseClick" & ex.Message)
        End Try
    End Sub
End Class
