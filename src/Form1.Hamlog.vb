' Pulls one contact record from an external logging program through Win32 window messages and lays
' it out on a QSL card form; it also prepares the card's text fields, colours and
' vertical/horizontal layout. HamData finds the program's window by the key TThwin and, while
' HamlogEditON is empty, first sends the close command through HamlogwEdit_END. It then sends a
' WM_COPYDATA request and parses the newline-separated record in TextBox19, field by field in a
' fixed order, before handing off to HamData2 for date formatting and preview refresh. Form-level
' values such as HamlogEditON, DX_QTH, DX_Msg, THW_Get_CALL and MailTX_NO steer these steps. The
' remaining methods are separate setup helpers.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Threading
Imports TKMP
Imports System.Net.Mail
Imports System.Net.Mime

Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Cuts eleven text boxes at their first "#" and fills empty colour-name boxes with a default
    ''' before painting each box's background from its own text.
    ''' </summary>
    Private Sub QSLp_LOAD_FreeRigQthTXT_TxtColor()
        Try

            ' Appending "#" guarantees that the IndexOf calls below find one, so Substring never
            ' gets -1. Text without its own "#" comes back unchanged.
            Free_TextBox1.Text = Free_TextBox1.Text & "#"
            TextBoxRig1.Text = TextBoxRig1.Text & "#"
            TextBoxRig2.Text = TextBoxRig2.Text & "#"
            TextBoxRig3.Text = TextBoxRig3.Text & "#"
            TextBoxRig4.Text = TextBoxRig4.Text & "#"
            TextBoxRig5.Text = TextBoxRig5.Text & "#"
            TextBoxRig6.Text = TextBoxRig6.Text & "#"

            TextBox54.Text = TextBox54.Text & "#"
            TextBox55.Text = TextBox55.Text & "#"
            TextBox56.Text = TextBox56.Text & "#"
            TextBox57.Text = TextBox57.Text & "#"

            ' Example: "IC-7300#old" becomes "IC-7300#old#", IndexOf returns 7, and the box is
            ' left holding "IC-7300".
            Dim TXT1A = Free_TextBox1.Text
            Dim TXT1B = TXT1A.IndexOf("#")
            Dim TXT1C = TXT1A.Substring(0, TXT1B)
            Free_TextBox1.Text = TXT1C

            Dim TXT2A = TextBoxRig1.Text
            Dim TXT2B = TXT2A.IndexOf("#")
            Dim TXT2C = TXT2A.Substring(0, TXT2B)
            TextBoxRig1.Text = TXT2C

            Dim TXT3A = TextBoxRig2.Text
            Dim TXT3B = TXT3A.IndexOf("#")
            Dim TXT3C = TXT3A.Substring(0, TXT3B)
            TextBoxRig2.Text = TXT3C

            Dim TXT4A = TextBoxRig3.Text
            Dim TXT4B = TXT4A.IndexOf("#")
            Dim TXT4C = TXT4A.Substring(0, TXT4B)
            TextBoxRig3.Text = TXT4C

            Dim TXT5A = TextBoxRig4.Text
            Dim TXT5B = TXT5A.IndexOf("#")
            Dim TXT5C = TXT5A.Substring(0, TXT5B)
            TextBoxRig4.Text = TXT5C

            Dim TXT6A = TextBoxRig5.Text
            Dim TXT6B = TXT6A.IndexOf("#")
            Dim TXT6C = TXT6A.Substring(0, TXT6B)
            TextBoxRig5.Text = TXT6C

            Dim TXT7A = TextBoxRig6.Text
            Dim TXT7B = TXT7A.IndexOf("#")
            Dim TXT7C = TXT7A.Substring(0, TXT7B)
            TextBoxRig6.Text = TXT7C

            Dim TXT8A = TextBox54.Text
            Dim TXT8B = TXT8A.IndexOf("#")
            Dim TXT8C = TXT8A.Substring(0, TXT8B)
            TextBox54.Text = TXT8C

            Dim TXT9A = TextBox55.Text
            Dim TXT9B = TXT9A.IndexOf("#")
            Dim TXT9C = TXT9A.Substring(0, TXT9B)
            TextBox55.Text = TXT9C

            Dim TXT10A = TextBox56.Text
            Dim TXT10B = TXT10A.IndexOf("#")
            Dim TXT10C = TXT10A.Substring(0, TXT10B)
            TextBox56.Text = TXT10C

            Dim TXT11A = TextBox57.Text
            Dim TXT11B = TXT11A.IndexOf("#")
            Dim TXT11C = TXT11A.Substring(0, TXT11B)
            TextBox57.Text = TXT11C

            '****************背景色の設定
            If Conf_TextBox8.Text = "" Then
                Conf_TextBox8.Text = "Yellow"
            End If
            ' An empty box is first given a colour name, so ColorFromText always receives text.
            ' All nine *_TextBox8 boxes default to Yellow.
            Conf_TextBox8.BackColor = ColorFromText(Conf_TextBox8.Text)

            If My_TextBox8.Text = "" Then
                My_TextBox8.Text = "Yellow"
            End If
            My_TextBox8.BackColor = ColorFromText(My_TextBox8.Text)

            If Ur_TextBox8.Text = "" Then
                Ur_TextBox8.Text = "Yellow"
            End If
            Ur_TextBox8.BackColor = ColorFromText(Ur_TextBox8.Text)

            If ALL_TextBox8.Text = "" Then
                ALL_TextBox8.Text = "Yellow"
            End If
            ALL_TextBox8.BackColor = ColorFromText(ALL_TextBox8.Text)

            If F1_TextBox8.Text = "" Then
                F1_TextBox8.Text = "Yellow"
            End If
            F1_TextBox8.BackColor = ColorFromText(F1_TextBox8.Text)

            If F2_TextBox8.Text = "" Then
                F2_TextBox8.Text = "Yellow"
            End If
            F2_TextBox8.BackColor = ColorFromText(F2_TextBox8.Text)

            If Rem_TextBox8.Text = "" Then
                Rem_TextBox8.Text = "Yellow"
            End If
            Rem_TextBox8.BackColor = ColorFromText(Rem_TextBox8.Text)

            If Rig_TextBox8.Text = "" Then
                Rig_TextBox8.Text = "Yellow"
            End If
            Rig_TextBox8.BackColor = ColorFromText(Rig_TextBox8.Text)

            If Qth_TextBox8.Text = "" Then
                Qth_TextBox8.Text = "Yellow"
            End If
            Qth_TextBox8.BackColor = ColorFromText(Qth_TextBox8.Text)


            ' In the *_TextBox3 group, Conf, My, Ur, ALL, F1 and F2 default to Red, while Rem, Rig
            ' and Qth below default to Yellow.
            If Conf_TextBox3.Text = "" Then
                Conf_TextBox3.Text = "Red"
            End If
            Conf_TextBox3.BackColor = ColorFromText(Conf_TextBox3.Text)

            If My_TextBox3.Text = "" Then
                My_TextBox3.Text = "Red"
            End If
            My_TextBox3.BackColor = ColorFromText(My_TextBox3.Text)

            If Ur_TextBox3.Text = "" Then
                Ur_TextBox3.Text = "Red"
            End If
            Ur_TextBox3.BackColor = ColorFromText(Ur_TextBox3.Text)

            If ALL_TextBox3.Text = "" Then
                ALL_TextBox3.Text = "Red"
            End If
            ALL_TextBox3.BackColor = ColorFromText(ALL_TextBox3.Text)

            If F1_TextBox3.Text = "" Then
                F1_TextBox3.Text = "Red"
            End If
            F1_TextBox3.BackColor = ColorFromText(F1_TextBox3.Text)

            If F2_TextBox3.Text = "" Then
                F2_TextBox3.Text = "Red"
            End If
            F2_TextBox3.BackColor = ColorFromText(F2_TextBox3.Text)

            If Rem_TextBox3.Text = "" Then
                Rem_TextBox3.Text = "Yellow"
            End If
            Rem_TextBox3.BackColor = ColorFromText(Rem_TextBox3.Text)

            If Rig_TextBox3.Text = "" Then
                Rig_TextBox3.Text = "Yellow"
            End If
            Rig_TextBox3.BackColor = ColorFromText(Rig_TextBox3.Text)

            If Qth_TextBox3.Text = "" Then
                Qth_TextBox3.Text = "Yellow"
            End If
            Qth_TextBox3.BackColor = ColorFromText(Qth_TextBox3.Text)

        Catch ex As Exception
            MessageBox.Show(" Error !!   QSLp_LOAD_FreeRigQthTXT_TxtColor()      " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form between the vertical layout (CheckBox13) and the horizontal layout
    ''' (CheckBox14). It moves controls, swaps the sample image, resizes the form and PictureBox1,
    ''' and chooses between GroupBox10 and TabControl1 by CheckBox15. If neither box is checked, the
    ''' layout is left as it is.
    ''' </summary>
    Private Sub QSLp_Tate_Yoko_SET()
        Try


            '縦用
            If CheckBox13.Checked = True Then '縦

                GroupBox10.Location = New Size(589, 2)
                ' When TabControl1 stays hidden it keeps this position; if CheckBox15 shows it,
                ' the branch below moves it to (589, 2).
                TabControl1.Location = New Size(865, 7)
                CheckBox18.Location = New System.Drawing.Point(513, 1)
                NumericUpDown1.Location = New System.Drawing.Point(528, 1)
                Button4.Location = New System.Drawing.Point(563, 1)

                ' Loads YokoQSLp.jpg from the MyPath_exe folder into PictureBox18 and empties
                ' PictureBox19. The Replace turns backslashes into the platform's directory
                ' separator.
                If CheckBox13.Checked = True Then
                    '縦
                    PictureBox18.Load((MyPath_exe & "\YokoQSLp.jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                    PictureBox19.Image = Nothing
                End If

                ' Unchecking CheckBox14 here means the horizontal block below is skipped if both
                ' boxes were checked, so the vertical layout wins.
                CheckBox14.Checked = False
                CheckBox13.ForeColor = Color.Red '「縦」　文字を赤にする
                CheckBox14.ForeColor = Color.Black '「横」　文字を黒にする


                ' CheckBox15 decides whether TabControl1 or GroupBox10 takes the panel slot at x
                ' 589. The form is 130 pixels wider when the tab control is shown (1015 against
                ' 885).
                If CheckBox15.Checked = True Then '　TabControl1　表示

                    Me.Width = 1015 '設定＆QSLp発行切替時の幅
                    Me.Height = 440

                    TabControl1.Visible = True
                    TabControl1.Location = New Point(589, 2)
                    GroupBox10.Visible = False

                Else
                    Me.Width = 885  '通常時の幅
                    Me.Height = 440

                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(589, 2)   '縦
                    TabControl1.Visible = False

                End If

                ' PictureBox1 is 583 wide by 398 high here, and the horizontal branch swaps these
                ' to 398 by 583.
                PictureBox1.Width = 583  '縦
                PictureBox1.Height = 398  '縦

            End If


            ' Mirrors the vertical block with controls shifted left and a taller form.
            ' TateQSLp.jpg goes into PictureBox19 and PictureBox18 is cleared.
            If CheckBox14.Checked = True Then '横

                GroupBox10.Location = New Size(410, 2)
                TabControl1.Location = New Size(685, 7)
                CheckBox18.Location = New System.Drawing.Point(328, 1)
                NumericUpDown1.Location = New System.Drawing.Point(342, 1)
                Button4.Location = New System.Drawing.Point(378, 1)

                If CheckBox14.Checked = True Then
                    '横
                    PictureBox19.Load((MyPath_exe & "\TateQSLp.jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                    PictureBox18.Image = Nothing
                End If

                CheckBox13.Checked = False
                CheckBox14.ForeColor = Color.Red '「横」　文字を赤にする
                CheckBox13.ForeColor = Color.Black '「縦」　文字を黒にする


                ' The form is 830 wide with TabControl1 at (404, 2), or 705 wide with GroupBox10
                ' in that spot. The height is 630 either way.
                If CheckBox15.Checked = True Then

                    Me.Width = 830   '設定＆QSLp発行切替時の幅
                    Me.Height = 630

                    TabControl1.Visible = True '横
                    TabControl1.Location = New Point(404, 2)
                    GroupBox10.Visible = False

                Else
                    Me.Width = 705 '通常時の幅
                    Me.Height = 630

                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(404, 2)   '横
                    TabControl1.Visible = False

                End If

                PictureBox1.Width = 398 '横
                PictureBox1.Height = 583  '横

            End If

            ' Runs after either layout has been applied, so JARL_CALL_SET sees the final control
            ' positions.
            If CheckBox7.Checked = True Then
                Call JARL_CALL_SET()
            End If

        Catch ex As Exception
            MessageBox.Show("QSLp      Tate / Yoko           Error !!   QSLp_Tate_Yoko_SET()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requests the current contact from the external logging program and splits the reply into the
    ''' card fields. Each field is one CRLF-terminated line, read in a fixed order. Any missing line
    ''' or conversion failure jumps to the catch block and its message box, leaving the fields
    ''' filled so far.
    ''' </summary>
    Private Sub HamData()


        Try
            ' Clears the previous contact's fields. Refresh paints the blank state before the
            ' blocking message exchange below.
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox10.Text = ""
            TextBox4.Text = ""
            TextBox11.Text = ""

            TextBox29.Text = ""

            HQ1_TextBox1.Text = ""
            HQ2_TextBox1.Text = ""

            Me.Refresh()

            Dim TXTDATA As String

            Dim findHWND As Integer
            Dim RESULT As Integer
            Dim cds As COPYDATASTRUCT
            Dim TopPos As Integer

            Dim Keyword As String = "TThwin"
            ' A result below 1 means no window with this key was found, so the user is told to
            ' start the program and nothing else runs.
            findHWND = FindWindow32(Keyword, vbNullString)
            If findHWND < 1 Then
                MsgBox("'HamLog が起動されていませんので起動してください。" & vbNewLine & "このボタンの操作にはHamlogが必要です。")
                Exit Sub
            End If


            ' Sends the close command only while HamlogEditON is empty; HamlogwEdit_END sets it to
            ' "ON", so later imports skip this step.
            If HamlogEditON = "" Then
                Call HamlogwEdit_END()
            End If

            Dim space As String
            space = " " ' Spaceでわける文字列 
            Dim rturn As String
            rturn = vbNewLine ' Spaceで分ける文字列（Enter 改行
            Dim spss(32) As String

            ' Spaceで文字列を分ける 
            TextBox127.Text = "118"   '
            TextBox128.Text = "0"   '
            ' Splitting "118" on a space gives a one-element array, so spss(0) is "118" and dwData
            ' becomes 118. cbData is taken as 0 from TextBox128.
            spss = TextBox127.Text.Split(space)    ' スペースでテキストを分ける 
            Dim dwData As Integer
            dwData = Convert.ToInt32(spss(0)) ' 最初の文字列を使用
            cds.dwData = dwData ' dwDataにメッセージに応じて決められたデータを代入 

            cds.cbData = System.Convert.ToInt32(TextBox128.Text)

            ' The request text is "%(l)" followed by the ComboBox1 selection.
            cds.lpData = "%(l)" + ComboBox1.Text


            ' SendMessage does not return until the target window has handled the message. Only
            ' after that is TextBox19 read as the record text.
            RESULT = SendMessage(findHWND, WM_COPYDATA, Me.Handle, cds)

            TXTDATA = TextBox19.Text
            TXTDATA = TXTDATA.Remove(0, TopPos)

            ' Every field uses the same pattern: IndexOf finds the CRLF, Substring takes the text
            ' before it, and Remove(0, n + 2) drops the field plus the two-character vbNewLine. If
            ' a line is missing, IndexOf returns -1 and Substring throws. The first line is read
            ' here but not shown.
            Dim SYMDL_NO1 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim SYMDL_NO2 As String = TXTDATA.Substring(0, SYMDL_NO1)
            Dim X0 = SYMDL_NO2

            TXTDATA = TXTDATA.Remove(0, SYMDL_NO1 + 2)

            Dim DX_CALL_NO1 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim DX_CALL_NO2 As String = TXTDATA.Substring(0, DX_CALL_NO1)

            ' The second line is the contact's call sign, and the later slash and lowercase
            ' handling works on it.
            TextBox5.Text = DX_CALL_NO2


            TXTDATA = TXTDATA.Remove(0, DX_CALL_NO1 + 2)


            Dim DX_RST_NO1 As Integer = TXTDATA.IndexOf(vbNewLine)
            ' The third line is the date with a two-digit year. For example, "14/11/07" becomes
            ' "2014/11/07" in TextBox166, and HamData2 slices that text at fixed positions.
            Dim DX_RST_NO2 As String = TXTDATA.Substring(0, DX_RST_NO1)

            '' 日付データのテキスト　すなわち、西暦下２まで拾っている
            TextBox166.Text = "20" + DX_RST_NO2 ' を頭に文字列にする
            TXTDATA = TXTDATA.Remove(0, DX_RST_NO1 + 2)

            Dim DX_UTC_NO1 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim DX_UTC_NO2 As String = TXTDATA.Substring(0, DX_UTC_NO1)

            ' The time's zone letter becomes a word, so "12:34J" shows as "12:34 JST". The checks
            ' run J, U, Z and a later match overwrites an earlier one. Without any of these
            ' letters TextBox7 stays empty.
            Dim UTC As Boolean = DX_UTC_NO2.Contains("J")
            If UTC = True Then
                Dim newText As String = DX_UTC_NO2.Replace("J", " JST")
                TextBox7.Text = newText
            End If

            Dim UTC2 As Boolean = DX_UTC_NO2.Contains("U")
            If UTC2 = True Then
                Dim newText As String = DX_UTC_NO2.Replace("U", " UTC")
                TextBox7.Text = newText
            End If

            Dim UTC3 As Boolean = DX_UTC_NO2.Contains("Z")
            If UTC3 = True Then
                Dim newText As String = DX_UTC_NO2.Replace("Z", " GMT")
                TextBox7.Text = newText
            End If


            TXTDATA = TXTDATA.Remove(0, DX_UTC_NO1 + 2)

            Dim DX_RcvdRST_NO1 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim DX_RcvdRST_NO2 As String = TXTDATA.Substring(0, DX_RcvdRST_NO1)

            ' The received report has "DB" turned into "dB", so "-12DB" shows as "-12dB". A
            ' digital mode later adds a further " dB".
            Dim DX_RcvdRST_NO3 = DX_RcvdRST_NO2.Replace("DB", "dB")
            TextBox8.Text = DX_RcvdRST_NO3

            TXTDATA = TXTDATA.Remove(0, DX_RcvdRST_NO1 + 2)

            Dim DX_SendRST_NO1 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim DX_SendRST_NO2 As String = TXTDATA.Substring(0, DX_SendRST_NO1)

            Dim DX_SendRST_NO3 = DX_SendRST_NO2.Replace("DB", "dB")

            ' The sent report line is consumed here so that parsing moves on to the frequency
            ' line.
            TXTDATA = TXTDATA.Remove(0, DX_SendRST_NO1 + 2)

            Dim X1 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X2 As String = TXTDATA.Substring(0, X1)

            ' The raw frequency is kept in TextBox10, and TextBox4 gets the unit chosen by the
            ' Button14 caption. Any caption other than M, K or m leaves TextBox4 empty.
            TextBox10.Text = X2
            '''''ここに周波数を変換するDATAを入れる
            Dim HZ1 As String = TextBox10.Text
            Dim X4 As String = HZ1.Replace(" MHz", "")


            If Button14.Text = "M" Then
                TextBox4.Text = X4 & " MHz"
            End If

            If Button14.Text = "K" Then
                ' Late binding multiplies the numeric string, so "7.074" becomes 7074 and shows as
                ' "7074 KHz". A non-numeric value throws into the catch.
                Dim X5 As String = X4 * 1000
                TextBox4.Text = X5 & " KHz"
            End If

            If Button14.Text = "m" Then
                Dim I2 As Double = X4
                ' Wavelength is 300 divided by MHz, rounded to an Integer. For example, 7.074
                ' gives 42.41, shown as "42 m", and 14.1 gives "21 m".
                Dim wave2 As Integer = System.Math.Round((300 / I2))
                TextBox4.Text = wave2 & " m"
            End If


            TXTDATA = TXTDATA.Remove(0, X1 + 2)

            Dim X100 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X200 As String = TXTDATA.Substring(0, X100)


            ' The mode line is normalised before comparison. For each listed digital mode
            ' (EasyPal, JT65, JT65A, FT8, FT4, JT9, JT9-1, JS8), " dB" is appended to the received
            ' report; other modes leave it unchanged.
            Dim X500 As String = X200.Replace("EASYPAL", "EasyPal")
            If X500 = "EasyPal" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If

            If X500 = "JT65" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If

            If X500 = "JT65A" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If
            If X500 = "FT8" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If
            If X500 = "FT4" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If
            If X500 = "JT9" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If
            If X500 = "JT9-1" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If
            If X500 = "JS8" Then
                TextBox8.Text = TextBox8.Text & " dB"
            End If

            TextBox11.Text = X500

            TXTDATA = TXTDATA.Remove(0, X100 + 2)


            Dim X101 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X111 As String = TXTDATA.Substring(0, X101)

            TextBox101.Text = X111

            TXTDATA = TXTDATA.Remove(0, X101 + 2)
            ''' 自局CALL
            Dim X102 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X112 As String = TXTDATA.Substring(0, X102)

            ' The next three lines fill TextBox101, the own call in TextBox103, and TextBox105.
            ' The two user-defined lines after them are consumed without display.
            TextBox103.Text = X112

            TXTDATA = TXTDATA.Remove(0, X102 + 2)
            ''''送信記録 　D/In
            Dim X103 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X113 As String = TXTDATA.Substring(0, X103)

            TextBox105.Text = X113
            ''''' QSL要求の有無  0= 未送信・空白　1=QSL　2=Noneは拾わない
            ''''' ユーザー定義文字１
            TXTDATA = TXTDATA.Remove(0, X103 + 2)
            Dim X130 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X140 As String = TXTDATA.Substring(0, X130)

            TXTDATA = TXTDATA.Remove(0, X130 + 2)
            ''''' ユーザー定義文字2
            Dim X150 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X160 As String = TXTDATA.Substring(0, X150)

            TXTDATA = TXTDATA.Remove(0, X150 + 2)
            '''漢字名

            If RadioButton1.Checked = True Then
                ' Whichever way RadioButton1 is set, exactly one line is consumed, so the
                ' following fields stay aligned. When checked, the first name goes to TextBox15;
                ' otherwise it goes to TextBox109.
                TextBox15.Text = ""

                Dim X190 As Integer = TXTDATA.IndexOf(vbNewLine)
                Dim X200F As String = TXTDATA.Substring(0, X190)

                TextBox15.Text = X200F

                TXTDATA = TXTDATA.Remove(0, X190 + 2)
            Else
                Dim X190 As Integer = TXTDATA.IndexOf(vbNewLine)
                Dim X200F As String = TXTDATA.Substring(0, X190)

                TextBox109.Text = X200F
                TXTDATA = TXTDATA.Remove(0, X190 + 2)
            End If

            ' When RadioButton2 is checked, the second name replaces whatever RadioButton1 put in
            ' TextBox15. Otherwise it goes to TextBox111.
            If RadioButton2.Checked = True Then
                TextBox15.Text = ""
                Dim X210 As Integer = TXTDATA.IndexOf(vbNewLine)
                Dim X220 As String = TXTDATA.Substring(0, X210)

                TextBox15.Text = X220
                '''local name

                TXTDATA = TXTDATA.Remove(0, X210 + 2)
            Else
                Dim X210 As Integer = TXTDATA.IndexOf(vbNewLine)
                Dim X220F As String = TXTDATA.Substring(0, X210)

                TextBox111.Text = X220F
                TXTDATA = TXTDATA.Remove(0, X210 + 2)
            End If


            ' TextBox113 receives the next line. A value of "8" changes the CheckBox6 handling and
            ' the tab choice below.
            Dim X230 As Integer = TXTDATA.IndexOf(vbNewLine)
            Dim X240 As String = TXTDATA.Substring(0, X230)

            TextBox113.Text = X240

            '''　JARL County   8=県名（JARL県別）  9=郡名(JARL郡市区町村）

            TXTDATA = TXTDATA.Remove(0, X230 + 2)


            ' The base call is the text before the first "/", so "JA1ABC/1" gives "JA1ABC" in
            ' TextBox29. A call without a slash is copied whole.
            Dim U4 As Boolean = TextBox5.Text.Contains("/")
            If U4 = True Then
                Dim U5 As String = TextBox5.Text.IndexOf("/")

                TextBox29.Text = TextBox5.Text.Substring(0, U5)

            Else
                TextBox29.Text = TextBox5.Text
            End If


            ' For "8", CheckBox6 is unchecked and its previous state is stored in TextBox115 as
            ' "ON" or "OFF" so a later contact can restore it.
            If TextBox113.Text = "8" Then

                If CheckBox6.Checked = True Then
                    CheckBox6.Checked = False
                    CheckBox6.ForeColor = Color.Black
                    TextBox115.Text = "ON"
                Else
                    TextBox115.Text = "OFF"
                End If

                TextBox16.Text = ""
            Else
                ' With CheckBox6 checked, TextBox16 gets the lowercased base call ("JA1ABC"
                ' becomes "ja1abc"). The form thread sleeps THW_Get_CALL milliseconds before the
                ' lowercasing.
                TextBox16.Text = ""
                If CheckBox6.Checked = True Then
                    CheckBox6.ForeColor = Color.Red
                    TextBox16.Text = TextBox29.Text
                    Threading.Thread.Sleep(THW_Get_CALL)

                    Dim strText = TextBox16.Text
                    Dim strResult = StrConv(strText, VbStrConv.Lowercase)
                    TextBox16.Text = strResult

                Else
                    ' Restoring from "ON" re-checks CheckBox6 but copies the full call from
                    ' TextBox5, slash part included, rather than the base call.
                    If TextBox115.Text = "ON" Then
                        CheckBox6.Checked = True
                        CheckBox6.ForeColor = Color.Red
                        TextBox16.Text = TextBox5.Text
                        Threading.Thread.Sleep(THW_Get_CALL)

                        Dim strText = TextBox16.Text
                        Dim strResult = StrConv(strText, VbStrConv.Lowercase)
                        TextBox16.Text = strResult

                    Else
                    End If
                End If

            End If


            ' CheckBox11 with a value of "8" forces TabPage19 and TabPage7. Otherwise DX_QTH 0 to
            ' 3 picks TabPage16 to 19 and DX_Msg 0 to 3 picks TabPage4 to 7. Other values leave
            ' the current tab selected.
            If CheckBox11.Checked = True Then
                If TextBox113.Text = "8" Then

                    TabControl5.SelectedTab = TabPage19
                    TabControl2.SelectedTab = TabPage7
                Else

                    If DX_QTH = 0 Then
                        TabControl5.SelectedTab = TabPage16
                    End If
                    If DX_QTH = 1 Then
                        TabControl5.SelectedTab = TabPage17
                    End If
                    If DX_QTH = 2 Then
                        TabControl5.SelectedTab = TabPage18
                    End If
                    If DX_QTH = 3 Then
                        TabControl5.SelectedTab = TabPage19
                    End If

                    If DX_Msg = 0 Then
                        TabControl2.SelectedTab = TabPage4
                    End If
                    If DX_Msg = 1 Then
                        TabControl2.SelectedTab = TabPage5
                    End If
                    If DX_Msg = 2 Then
                        TabControl2.SelectedTab = TabPage6
                    End If
                    If DX_Msg = 3 Then
                        TabControl2.SelectedTab = TabPage7
                    End If
                End If
            Else
                If DX_QTH = 0 Then
                    TabControl5.SelectedTab = TabPage16
                End If
                If DX_QTH = 1 Then
                    TabControl5.SelectedTab = TabPage17
                End If
                If DX_QTH = 2 Then
                    TabControl5.SelectedTab = TabPage18
                End If
                If DX_QTH = 3 Then
                    TabControl5.SelectedTab = TabPage19
                End If

                If DX_Msg = 0 Then
                    TabControl2.SelectedTab = TabPage4
                End If
                If DX_Msg = 1 Then
                    TabControl2.SelectedTab = TabPage5
                End If
                If DX_Msg = 2 Then
                    TabControl2.SelectedTab = TabPage6
                End If
                If DX_Msg = 3 Then
                    TabControl2.SelectedTab = TabPage7
                End If
            End If


            ' HamData2 runs only if every field above parsed without an exception.
            Call HamData2()


        Catch ex As Exception
            MessageBox.Show("Hamlog Data の取り込み時エラーが発生しました。このエラーは・・・" & vbCrLf & "Win7 / Win8 では Hamlog の起動を「管理者の権限」で起動する必要がある場合があります。" & vbCrLf & vbCrLf &
                "また、Hamlog のバージョン違い等でうまく交信情報が取り込めない可能性があります。" & vbCrLf &
                "また、「D/IN」以外に「C/P」にチェックを入れて" & vbCrLf &
                "Hamlogのメイン画面のQSLp発行局の上で右クリックして「このデータをコピー」を選択して取り込んで見てください。" & vbCrLf &
                "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reformats the imported date and refreshes the card. Two separate Try blocks mean a bad date
    ''' still lets the button and picture updates in the second block run.
    ''' </summary>
    Private Sub HamData2()

        Try


            '日付データ処理
            '*******************　年月日　表示形式変換　*****************START

            TextBox6.Text = TextBox166.Text


            ' The parsing expects TextBox166 to hold "yyyy/mm/dd". Text shorter than 10 characters
            ' makes Substring throw into the first catch.
            Dim x3 As String = TextBox6.Text


            Dim x8 As String
            Dim x9 As String
            Dim x10 As String

            ' For "2014/11/07": x8 = "2014", x9 = "11", x10 = "07".
            x8 = x3.Substring(0, 4) '年
            x9 = x3.Substring(5, 2) '月
            x10 = x3.Substring(8, 2) '日

            If Button36.Text = "A" Then
                TextBox6.Text = x3 '2014/11/07

            End If
            '** DATE [B] **
            If Button36.Text = "B" Then
                ' Format B is month/day/year, "11/07/2014". Format A keeps the text as imported.
                TextBox6.Text = x9 & "/" & x10 & "/" & x8 '11/07/2014
            End If

            '** DATE [C] **
            If Button36.Text = "C" Then


                ' Format C puts a month abbreviation in the middle, "2014/Nov/07". A month outside
                ' 01 to 12 leaves the text in format A.
                If x9 = "01" Then
                    TextBox6.Text = x8 & "/Jan/" & x10
                End If

                If x9 = "02" Then
                    TextBox6.Text = x8 & "/Feb/" & x10
                End If

                If x9 = "03" Then
                    TextBox6.Text = x8 & "/Mar/" & x10
                End If

                If x9 = "04" Then
                    TextBox6.Text = x8 & "/Apr/" & x10
                End If

                If x9 = "05" Then
                    TextBox6.Text = x8 & "/May/" & x10
                End If

                If x9 = "06" Then
                    TextBox6.Text = x8 & "/Jun/" & x10
                End If

                If x9 = "07" Then
                    TextBox6.Text = x8 & "/Jul/" & x10
                End If

                If x9 = "08" Then
                    TextBox6.Text = x8 & "/Aug/" & x10
                End If

                If x9 = "09" Then
                    TextBox6.Text = x8 & "/Sep/" & x10
                End If

                If x9 = "10" Then
                    TextBox6.Text = x8 & "/Oct/" & x10
                End If

                If x9 = "11" Then
                    TextBox6.Text = x8 & "/Nov/" & x10
                End If

                If x9 = "12" Then
                    TextBox6.Text = x8 & "/Dec/" & x10
                Else

                End If
            End If

            '**** DATE [D] **
            If Button36.Text = "D" Then

                ' Format D leads with the month abbreviation, "Nov/07/2014".
                If x9 = "01" Then
                    TextBox6.Text = "Jan/" & x10 & "/" & x8
                End If

                If x9 = "02" Then
                    TextBox6.Text = "Feb/" & x10 & "/" & x8
                End If

                If x9 = "03" Then
                    TextBox6.Text = "Mar/" & x10 & "/" & x8
                End If

                If x9 = "04" Then
                    TextBox6.Text = "Apr/" & x10 & "/" & x8
                End If

                If x9 = "05" Then
                    TextBox6.Text = "May/" & x10 & "/" & x8
                End If

                If x9 = "06" Then
                    TextBox6.Text = "Jun/" & x10 & "/" & x8
                End If

                If x9 = "07" Then
                    TextBox6.Text = "Jul/" & x10 & "/" & x8
                End If

                If x9 = "08" Then
                    TextBox6.Text = "Aug/" & x10 & "/" & x8
                End If

                If x9 = "09" Then
                    TextBox6.Text = "Sep/" & x10 & "/" & x8
                End If

                If x9 = "10" Then
                    TextBox6.Text = "Oct/" & x10 & "/" & x8
                End If

                If x9 = "11" Then
                    TextBox6.Text = "Nov/" & x10 & "/" & x8
                End If

                If x9 = "12" Then
                    TextBox6.Text = "Dec/" & x10 & "/" & x8
                Else

                End If


            End If


            ' Blocks the form thread for THW_Get_CALL milliseconds before PictureBox13 is asked to
            ' repaint with the new values.
            Threading.Thread.Sleep(THW_Get_CALL)

            PictureBox13.Invalidate()

            '**************************　年月日　表示形式変換　*****************   END

        Catch ex As Exception
            MessageBox.Show("Error:HamData2()" & ex.Message)
        End Try

        Try

            ' Rig_CheckBox3 decides whether MusenSetubiTAB runs after each import.
            If Rig_CheckBox3.Checked = True Then
                Call MusenSetubiTAB()
            End If

            ' Button50, Button51 and Button23 are greyed out and disabled after every import.
            Button50.BackColor = Color.LightGray
            Button50.Enabled = False
            Button51.BackColor = Color.LightGray
            Button51.Enabled = False
            Button23.BackColor = Color.LightGray
            Button23.Enabled = False


            ' Each HQ check box shows or hides its picture. Invalidate repaints a shown picture
            ' with the new contact.
            If HQ1_CheckBox1.Checked = True Then
                PictureBox33.Visible = True
                PictureBox33.Invalidate()
            Else
                PictureBox33.Visible = False
            End If

            If HQ2_CheckBox1.Checked = True Then
                PictureBox36.Visible = True
                PictureBox36.Invalidate()
            Else
                PictureBox36.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show("Error:HamData2()_2" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sends the close command to the external program and then dismisses its front window with an
    ''' Escape key, marking this as done in HamlogEditON. HamData calls it only after confirming
    ''' that the window exists.
    ''' </summary>
    Private Sub HamlogwEdit_END()
        ' Waits half a second before looking up the window. This sleep sits outside the Try block.
        System.Threading.Thread.Sleep(500)
        Try


            Dim findHWND As Integer
            Dim RESULT As Integer
            Dim cds As COPYDATASTRUCT
            Dim Keyword As String = "TThwin"
            findHWND = FindWindow32(Keyword, vbNullString)

            Dim space As String
            space = " " ' Spaceでわける文字列 
            Dim rturn As String

            rturn = vbNewLine ' Spaceで分ける文字列（Enter 改行
            Dim spss(32) As String

            ' Spaceで文字列を分ける 
            TextBox127.Text = "20"    ' UNIT名　クローズコマンド 
            TextBox128.Text = "0"   '
            spss = TextBox127.Text.Split(space)    ' スペースでテキストを分ける 
            Dim dwData As Integer
            dwData = Convert.ToInt32(spss(0)) ' 最初の文字列を使用
            cds.dwData = dwData ' dwDataにメッセージに応じて決められたデータを代入 

            cds.cbData = System.Convert.ToInt32(TextBox128.Text)

            ' The payload is the current TextBox19 text with cbData 0, using the same message
            ' structure as the request in HamData.
            cds.lpData = TextBox19.Text

            RESULT = SendMessage(findHWND, WM_COPYDATA, Me.Handle, cds)
            ' SendKeys types into whichever window has focus, so the program's window is brought
            ' to the front first for the Escape key to reach it.
            SetForegroundWindow(findHWND)
            SendKeys.Send("{ESC}")

            ' Once "ON", HamData no longer calls this method. An exception before this line leaves
            ' the flag unchanged, so the next import tries again.
            HamlogEditON = "ON"
        Catch ex As Exception
            MessageBox.Show("Error:HamlogwEdit_END()" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty SMTP server box shows a prompt and sets MailTX_NO to "NO". A filled box leaves
    ''' MailTX_NO as it was.
    ''' </summary>
    Private Sub SMTP_CH()
        If TextBox28.Text = "" Then
            MsgBox("基本設定タブでＳＭＴＰの登録をしてください。")
            MailTX_NO = "NO"
        End If
    End Sub

End Class
