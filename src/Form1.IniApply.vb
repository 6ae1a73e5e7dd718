' Pushes settings already held in the form's fields and controls onto the visible UI. It pulls the
' window back on screen, loads five picture boxes from saved paths or fallback bitmaps, and
' reformats the date and frequency text. It also trims text boxes, rebuilds three port and option
' combo boxes, and sets tab, checkbox and button states. Most steps sit in their own Try, so a
' failure in one step leaves the earlier steps applied and lets the later ones run. A few steps,
' such as the tab selection and the checkbox colouring, have no guard.
Imports System
Imports System.IO
Imports System.Runtime.InteropServices.Marshal  'ウインドウハンドル取得に必要
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every step in a fixed order, and some later steps overwrite earlier ones: Button50 and
    ''' Button51 are enabled first and disabled again near the end, so they end up disabled.
    ''' </summary>
    Private Sub LOAD_ini_SET()

        '位置？
        Try
            ' Each coordinate is checked on its own against zero and against MaxFormL or MaxFormT,
            ' and THW_QSL is the reset value for both. If the window sits at -20 left and 100 top,
            ' only Left is reset. If either check throws, the Catch resets both coordinates.
            If Left < 0 Then Left = CInt(THW_QSL)
            If Left > MaxFormL Then Left = CInt(THW_QSL)
            If Top < 0 Then Top = CInt(THW_QSL)
            If Top > MaxFormT Then Top = CInt(THW_QSL)
        Catch ex As Exception
            Me.Left = CInt(THW_QSL)
            Me.Top = CInt(THW_QSL)
        End Try

        '*****************************************************************
        '*   写真のファイル、フォルダーが存在するかを調べる
        '*****************************************************************
        'FU-1 ***************************************
        Try
            ' When the saved file exists, its parent folder becomes Pic1_AD. Otherwise the folder
            ' falls back to "C:\" and the image falls back to a bitmap beside the executable. Pic1
            ' is the only slot whose fallback folder is not under the startup path.
            Dim FU_No1 As Boolean = System.IO.File.Exists(Pic1_Jpg)
            If FU_No1 = True Then
                Pic1_AD = Directory.GetParent(Pic1_Jpg).ToString
            Else
                Pic1_AD = "C:\"
                Pic1_Jpg = Application.StartupPath & "\" & "1010pM.bmp"
            End If
            ' Disposes the current image before loading so its handle is released, then clears the
            ' reference so the control never paints a disposed image.
            If PictureBox1.Image IsNot Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            ' LoadAsync returns before the image is read, so a bad file does not reach this Catch;
            ' the picture box handles it on its own.
            PictureBox1.LoadAsync(Pic1_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic1_LOAD" & vbNewLine & "Error:" & ex.Message)
        End Try

        'FU-2 ***************************************
        Try
            Dim FU_No2 As Boolean = System.IO.File.Exists(Pic2_Jpg)
            If FU_No2 = True Then
                Pic2_AD = Directory.GetParent(Pic2_Jpg).ToString
            Else
                ' The same exists-or-fallback rule as Pic1, but the fallback folder is the
                ' QSLp_Play subfolder of the startup path.
                Pic2_AD = Application.StartupPath & "\" & "QSLp_Play\"
                Pic2_Jpg = Application.StartupPath & "\" & "1010pT.bmp"
            End If
            If PictureBox2.Image IsNot Nothing Then
                PictureBox2.Image.Dispose()
                PictureBox2.Image = Nothing
            End If
            PictureBox2.LoadAsync(Pic2_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic2_LOAD" & vbNewLine & "Error:" & ex.Message)
        End Try

        'FU-3 ***************************************
        Try
            Dim FU_No3 As Boolean = System.IO.File.Exists(Pic3_Jpg)
            If FU_No3 = True Then
                Pic3_AD = Directory.GetParent(Pic3_Jpg).ToString
            Else
                ' Shares the QSLp_Play fallback folder with Pic2 and differs only in the fallback
                ' bitmap.
                Pic3_AD = Application.StartupPath & "\" & "QSLp_Play\"
                Pic3_Jpg = Application.StartupPath & "\" & "1010pH.bmp"
            End If
            If PictureBox3.Image IsNot Nothing Then
                PictureBox3.Image.Dispose()
                PictureBox3.Image = Nothing
            End If
            PictureBox3.LoadAsync(Pic3_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic3_LOAD" & vbNewLine & "Error:" & ex.Message)
        End Try

        'FU-40 ***************************************
        Try
            Dim FU_No40 As Boolean = System.IO.File.Exists(Pic40_Jpg)
            If FU_No40 = True Then
                Pic40_AD = Directory.GetParent(Pic40_Jpg).ToString
            Else
                ' The two colour-card slots, 40 and 42, fall back to the 1010p_DataColor folder,
                ' each with its own bitmap.
                Pic40_AD = Application.StartupPath & "\" & "1010p_DataColor\"
                Pic40_Jpg = Application.StartupPath & "\" & "1010pD40.bmp"
            End If
            If PictureBox40.Image IsNot Nothing Then
                PictureBox40.Image.Dispose()
                PictureBox40.Image = Nothing
            End If
            PictureBox40.LoadAsync(Pic40_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic40_LOAD" & vbNewLine & "Error:" & ex.Message)
        End Try

        'FU-42 ***************************************
        Try
            Dim FU_No42 As Boolean = System.IO.File.Exists(Pic42_Jpg)
            If FU_No42 = True Then
                Pic42_AD = Directory.GetParent(Pic42_Jpg).ToString
            Else
                Pic42_AD = Application.StartupPath & "\" & "1010p_DataColor\"
                Pic42_Jpg = Application.StartupPath & "\" & "1010pD42.bmp"
            End If
            If PictureBox42.Image IsNot Nothing Then
                PictureBox42.Image.Dispose()
                PictureBox42.Image = Nothing
            End If
            PictureBox42.LoadAsync(Pic42_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic42_LOAD" & vbNewLine & "Error:" & ex.Message)
        End Try

        '年月日の表示形式
        Try
            ' Copies TextBox166 into TextBox6 and then reads fixed positions from it: year at 0–3,
            ' month at 5–6 and day at 8–9, whatever the separators are. Text shorter than 10
            ' characters makes Substring throw, which shows the message below.
            TextBox6.Text = TextBox166.Text
            Dim YMD_Str As String = TextBox6.Text
            Dim Y_Str As String = YMD_Str.Substring(0, 4)
            Dim M_Str As String = YMD_Str.Substring(5, 2)
            Dim D_Str As String = YMD_Str.Substring(8, 2)
            ' Button36's caption picks the layout. For "yyyy/05/09", A keeps the text as is, B
            ' gives "05/09/yyyy", C gives "yyyy/May/09" and D gives "May/09/yyyy". Any other
            ' caption leaves the raw copy in TextBox6.
            If Button36.Text = "A" Then TextBox6.Text = YMD_Str
            If Button36.Text = "B" Then TextBox6.Text = M_Str & "/" & D_Str & "/" & Y_Str
            If Button36.Text = "C" Then
                ' Under C or D, a month outside "01"–"12" matches no line, so TextBox6 keeps the
                ' unformatted copy.
                If M_Str = "01" Then TextBox6.Text = Y_Str & "/Jan/" & D_Str
                If M_Str = "02" Then TextBox6.Text = Y_Str & "/Feb/" & D_Str
                If M_Str = "03" Then TextBox6.Text = Y_Str & "/Mar/" & D_Str
                If M_Str = "04" Then TextBox6.Text = Y_Str & "/Apr/" & D_Str
                If M_Str = "05" Then TextBox6.Text = Y_Str & "/May/" & D_Str
                If M_Str = "06" Then TextBox6.Text = Y_Str & "/Jun/" & D_Str
                If M_Str = "07" Then TextBox6.Text = Y_Str & "/Jul/" & D_Str
                If M_Str = "08" Then TextBox6.Text = Y_Str & "/Aug/" & D_Str
                If M_Str = "09" Then TextBox6.Text = Y_Str & "/Sep/" & D_Str
                If M_Str = "10" Then TextBox6.Text = Y_Str & "/Oct/" & D_Str
                If M_Str = "11" Then TextBox6.Text = Y_Str & "/Nov/" & D_Str
                If M_Str = "12" Then TextBox6.Text = Y_Str & "/Dec/" & D_Str
            End If
            If Button36.Text = "D" Then
                If M_Str = "01" Then TextBox6.Text = "Jan/" & D_Str & "/" & Y_Str
                If M_Str = "02" Then TextBox6.Text = "Feb/" & D_Str & "/" & Y_Str
                If M_Str = "03" Then TextBox6.Text = "Mar/" & D_Str & "/" & Y_Str
                If M_Str = "04" Then TextBox6.Text = "Apr/" & D_Str & "/" & Y_Str
                If M_Str = "05" Then TextBox6.Text = "May/" & D_Str & "/" & Y_Str
                If M_Str = "06" Then TextBox6.Text = "Jun/" & D_Str & "/" & Y_Str
                If M_Str = "07" Then TextBox6.Text = "Jul/" & D_Str & "/" & Y_Str
                If M_Str = "08" Then TextBox6.Text = "Aug/" & D_Str & "/" & Y_Str
                If M_Str = "09" Then TextBox6.Text = "Sep/" & D_Str & "/" & Y_Str
                If M_Str = "10" Then TextBox6.Text = "Oct/" & D_Str & "/" & Y_Str
                If M_Str = "11" Then TextBox6.Text = "Nov/" & D_Str & "/" & Y_Str
                If M_Str = "12" Then TextBox6.Text = "Dec/" & D_Str & "/" & Y_Str
            End If
            ' Blocks the calling thread for THW_Get_CALL milliseconds, then invalidates
            ' PictureBox13 so its next paint uses the new TextBox6 text.
            Thread.Sleep(THW_Get_CALL)
            PictureBox13.Invalidate()
        Catch ex As Exception
            MessageBox.Show(" [ yyyy/mm/dd                   Error ! !           ] " & vbNewLine & vbNewLine & " 年月日の変換時の Error !!" & vbNewLine & "Error:" & ex.Message)
        End Try

        '周波数の表示形式
        Try
            Dim FREQ_Str As String = TextBox10.Text
            ' Strips " MHz" so TextBox10 can hold "7.1" or "7.1 MHz" with the same result.
            Dim FREQ_Num As String = FREQ_Str.Replace(" MHz", "")
            If Button14.Text = "M" Then TextBox4.Text = FREQ_Num & " MHz"
            ' CDbl follows the current culture. "7.1" becomes 7100 and shows as "7100 KHz". Text
            ' that is not a number throws, and the empty Catch leaves TextBox4 unchanged.
            If Button14.Text = "K" Then TextBox4.Text = CStr(CDbl(FREQ_Num) * 1000) & " KHz"
            If Button14.Text = "m" Then
                ' Here 300 is divided by the MHz value and the result is rounded to whole metres.
                ' For example, 300 / 7.1 = 42.25 is shown as 42 m. CInt rounds halves to even.
                ' A value of 0 makes the division give infinity, and CInt throws.
                ' The empty Catch then leaves TextBox4 as it was.
                Dim FREQ_MHz As Double = CDbl(FREQ_Num)
                Dim Wave_m As Integer = CInt(300 / FREQ_MHz)
                TextBox4.Text = CStr(Wave_m) & " m"
            End If
            ' The same pause-then-repaint pattern as the date, here for PictureBox21, and it is
            ' skipped if the conversion threw.
            Thread.Sleep(THW_Get_CALL)
            PictureBox21.Invalidate()
        Catch ex As Exception
        End Try

        '・TEXTBOXの文字を合わせる
        Try
            ' Appending "#" guarantees each box contains at least one, so IndexOf below never
            ' returns -1 and Substring cannot fail on that.
            TextBox41.Text = TextBox41.Text & "#"
            TextBox42.Text = TextBox42.Text & "#"
            TextBox43.Text = TextBox43.Text & "#"
            TextBox44.Text = TextBox44.Text & "#"
            TextBox45.Text = TextBox45.Text & "#"
            TextBox46.Text = TextBox46.Text & "#"
            TextBox47.Text = TextBox47.Text & "#"
            TextBox48.Text = TextBox48.Text & "#"

            ' Cutting at the first "#" keeps text without "#" unchanged and truncates text that
            ' has one. "ABC" stays "ABC", but "AB#CD" becomes "AB".
            Dim Text41 As String = TextBox41.Text
            Dim Pos41 As Integer = Text41.IndexOf("#")
            Dim Cut41 As String = Text41.Substring(0, Pos41)
            TextBox41.Text = Cut41

            Dim Text42 As String = TextBox42.Text
            Dim Pos42 As Integer = Text42.IndexOf("#")
            Dim Cut42 As String = Text42.Substring(0, Pos42)
            TextBox42.Text = Cut42

            Dim Text43 As String = TextBox43.Text
            Dim Pos43 As Integer = Text43.IndexOf("#")
            Dim Cut43 As String = Text43.Substring(0, Pos43)
            TextBox43.Text = Cut43

            Dim Text44 As String = TextBox44.Text
            Dim Pos44 As Integer = Text44.IndexOf("#")
            Dim Cut44 As String = Text44.Substring(0, Pos44)
            TextBox44.Text = Cut44

            Dim Text45 As String = TextBox45.Text
            Dim Pos45 As Integer = Text45.IndexOf("#")
            Dim Cut45 As String = Text45.Substring(0, Pos45)
            TextBox45.Text = Cut45

            Dim Text46 As String = TextBox46.Text
            Dim Pos46 As Integer = Text46.IndexOf("#")
            Dim Cut46 As String = Text46.Substring(0, Pos46)
            TextBox46.Text = Cut46

            Dim Text47 As String = TextBox47.Text
            Dim Pos47 As Integer = Text47.IndexOf("#")
            Dim Cut47 As String = Text47.Substring(0, Pos47)
            TextBox47.Text = Cut47

            Dim Text48 As String = TextBox48.Text
            Dim Pos48 As Integer = Text48.IndexOf("#")
            Dim Cut48 As String = Text48.Substring(0, Pos48)
            TextBox48.Text = Cut48
        Catch ex As Exception
        End Try

        '>>>>> HAMLOG 用設定
        Try
            ' The list is rebuilt from five fields on every call, so repeated calls never
            ' duplicate items.
            With ComboBox1
                .Items.Clear()
            End With
            With ComboBox1
                .Items.Add(HamlogQSL_0)
                .Items.Add(HamlogQSL_1)
                .Items.Add(HamlogQSL_2)
                .Items.Add(HamlogQSL_3)
                .Items.Add(HamlogQSL_4)
                ' HamlogQSL must be 0–4. Any other value throws and is swallowed, which leaves the
                ' list filled but with nothing selected.
                .SelectedIndex = HamlogQSL
            End With
        Catch ex As Exception
        End Try

        ''送信メール SMTP Port番号
        Try
            With ComboBox2
                .Items.Clear()
            End With
            With ComboBox2
                ' The first three port entries are fixed numbers and the last two come from
                ' fields, so SmtpPortNo is an index into this list, not a port number.
                .Items.Add(25)
                .Items.Add(587)
                .Items.Add(465)
                .Items.Add(SmtpPortNo_3)
                .Items.Add(SmtpPortNo_4)
                .SelectedIndex = SmtpPortNo
            End With
        Catch ex As Exception
        End Try

        'POP Port番号
        Try
            With ComboBox9
                .Items.Clear()
            End With
            With ComboBox9
                .Items.Add(Pop3PortNo_0)
                .Items.Add(Pop3PortNo_1)
                .Items.Add(Pop3PortNo_2)
                .Items.Add(Pop3PortNo_3)
                .Items.Add(Pop3PortNo_4)
                ' Pop3PortNo is also an index of 0–4. If it is out of range, the two scroll calls
                ' that follow in the same Try are skipped as well.
                .SelectedIndex = Pop3PortNo
            End With

            '・カラーQSL Pic40,Pic42 初期位置
            Pic40T1_Scroll()
            Pic42T2_Scroll()
        Catch ex As Exception
        End Try

        'ログ開設時の初期画面
        TabControl1.SelectedIndex = 0

        'QSLカード2 ボタン
        Button50.Enabled = True
        ' These are disabled again in the QSL button block further down, so the state set here
        ' does not survive the call.
        Button51.Enabled = True

        'CH3/6
        CH6ch()

        Try
            Dim CHsend1Check_Run As String = CheckBox5.Checked
            If CHsend1Check_Run = "" Then CheckBox5.Checked = False
        Catch ex As Exception
            ' If reading the checkbox fails, it is forced to unchecked.
            CheckBox5.Checked = False
        End Try

        Try
            Dim CHsend2Check_Run As String = CheckBox31.Checked
            If CHsend2Check_Run = "" Then CheckBox31.Checked = False
        Catch ex As Exception
            CheckBox31.Checked = False
        End Try

        'Tab3用 Visible
        Try
            Dim GROUP3_Run As String = CheckBox24.Checked
            If GROUP3_Run = "" Then
                CheckBox24.Checked = False
                TabControl3.Visible = False
            End If

            ' CheckBox24 drives TabControl3. When checked, it enables and shows the tab with the
            ' caption "ON" in red. Otherwise it disables and hides the tab with "OFF" in black.
            ' The Catch applies the OFF state.
            If CheckBox24.Checked = True Then
                TabControl3.Enabled = True
                CheckBox24.Text = "ON"
                CheckBox24.ForeColor = Color.Red
                TabControl3.Visible = True
            Else
                TabControl3.Enabled = False
                CheckBox24.Text = "OFF"
                CheckBox24.ForeColor = Color.Black
                TabControl3.Visible = False
            End If
        Catch ex As Exception
            CheckBox24.Checked = False
            TabControl3.Enabled = False
            CheckBox24.Text = "OFF"
            CheckBox24.ForeColor = Color.Black
            TabControl3.Visible = False
        End Try

        'Tab2用 Visible群 同時設定
        Try
            Dim GROUP2_Run As String = CheckBox25.Checked
            If GROUP2_Run = "" Then
                CheckBox25.Checked = False
                TabControl2.Visible = False
                CheckBox11.Visible = False
            End If

            ' The same ON/OFF rule as above, but CheckBox25 also shows or hides CheckBox11
            ' together with TabControl2.
            If CheckBox25.Checked = True Then
                TabControl2.Enabled = True
                CheckBox25.Text = "ON"
                CheckBox25.ForeColor = Color.Red
                TabControl2.Visible = True
                CheckBox11.Visible = True
            Else
                TabControl2.Enabled = False
                CheckBox25.Text = "OFF"
                CheckBox25.ForeColor = Color.Black
                TabControl2.Visible = False
                CheckBox11.Visible = False
            End If
        Catch ex As Exception
            CheckBox25.Checked = False
            TabControl2.Enabled = False
            CheckBox25.Text = "OFF"
            CheckBox25.ForeColor = Color.Black
            TabControl2.Visible = False
            CheckBox11.Visible = False
        End Try

        'QSLカード メニュ・チェック初期値
        Try
            ' Only when none of the three card options is checked does CheckBox61 become the
            ' default, so a saved choice is never overridden.
            If CheckBox60.Checked = False Then
                If CheckBox61.Checked = False Then
                    If CheckBox62.Checked = False Then
                        CheckBox61.Checked = True
                        CheckBox61.ForeColor = Color.Red
                    End If
                End If
            End If
        Catch ex As Exception
            CheckBox61.Checked = True
            CheckBox61.ForeColor = Color.Red
        End Try

        ' The blocks run in the order 60, 61, 62, and each one paints its own box red and the
        ' others black. If both 60 and 61 are checked, 61 ends up red and 60 black, so the last
        ' checked box wins.
        If CheckBox60.Checked = True Then
            CheckBox60.ForeColor = Color.Red
            CheckBox61.ForeColor = Color.Black
            CheckBox62.ForeColor = Color.Black
        End If
        If CheckBox61.Checked = True Then
            CheckBox61.ForeColor = Color.Red
            CheckBox60.ForeColor = Color.Black
            CheckBox62.ForeColor = Color.Black
        End If
        If CheckBox62.Checked = True Then
            CheckBox62.ForeColor = Color.Red
            CheckBox60.ForeColor = Color.Black
            CheckBox61.ForeColor = Color.Black
        End If

        'QSLカード ボタン On/Off
        Try
            ' Leaves Button23 as the only active card button, red, with 50 and 51 disabled and
            ' grey. Refresh repaints each button at once instead of waiting for the next paint.
            ' The Catch repeats the same state.
            Button23.Enabled = True    'ボタンの使用可 有効
            Button23.BackColor = Color.Red  '色
            Button23.Refresh()
            Button50.Enabled = False    'ボタンの使用不可 無効
            Button50.BackColor = Color.LightGray  '色
            Button50.Refresh()
            Button51.Enabled = False    'ボタンの使用不可 無効
            Button51.BackColor = Color.LightGray  '色
            Button51.Refresh()
        Catch ex As Exception
            Button23.Enabled = True    'ボタンの使用可 有効
            Button23.BackColor = Color.Red  '色
            Button23.Refresh()
            Button50.Enabled = False    'ボタンの使用不可 無効
            Button50.BackColor = Color.LightGray  '色
            Button50.Refresh()
            Button51.Enabled = False    'ボタンの使用不可 無効
            Button51.BackColor = Color.LightGray  '色
            Button51.Refresh()
        End Try

        'JARLコピー
        Try
            ' CheckBox7 shows or hides all six picture boxes together. JARL_CALL_SET runs only
            ' after they are made visible and never when the box is unchecked.
            If CheckBox7.Checked = True Then
                PictureBox61.Visible = True
                PictureBox62.Visible = True
                PictureBox63.Visible = True
                PictureBox64.Visible = True
                PictureBox65.Visible = True
                PictureBox66.Visible = True
                JARL_CALL_SET()
            Else
                PictureBox61.Visible = False
                PictureBox62.Visible = False
                PictureBox63.Visible = False
                PictureBox64.Visible = False
                PictureBox65.Visible = False
                PictureBox66.Visible = False
            End If
        Catch ex As Exception
        End Try

        'HQ表示
        Try
            ' Each HQ picture is moved to its stored Pic33 or Pic36 coordinates only when shown. A
            ' hidden picture keeps its current location.
            If HQ1_CheckBox1.Checked = True Then
                PictureBox33.Visible = True
                PictureBox33.Location = New Point(Pic33X, Pic33Y)
            Else
                PictureBox33.Visible = False
            End If

            If HQ2_CheckBox1.Checked = True Then
                PictureBox36.Visible = True
                PictureBox36.Location = New Point(Pic36X, Pic36Y)
            Else
                PictureBox36.Visible = False
            End If

        Catch ex As Exception
        End Try

    End Sub

End Class
