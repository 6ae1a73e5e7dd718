Imports System.Net
Imports System.Net.Mail
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '===============　QSL_Priter  ================================================
    '=============================================================================

    Private Sub Mail_CH1()
        ' Mail_CH1 and Mail_CH2 can only set MailTX_NO to "NO". QSLpEmai_SET sets it to "Yes"
        ' before calling them, so any failed check stops the send. An empty sender box fails this
        ' check, but text made only of spaces passes.
        If TextBox16.Text = "" Then
            MsgBox("メールアドレス記入枠（緑色枠）に送信者のアドレスを記入してください。" & vbNewLine &
            "@jarl.com にチェックがある時は @jarl.com を省略することが出来ます。")
            MailTX_NO = "NO"
        End If
    End Sub
    Private Sub Mail_CH2()
        ' With CheckBox6 checked, QSLpEmailStart later appends the fixed domain to TextBox16. A
        ' name that already contains "@" would then get a second domain, so this check refuses it.
        If CheckBox6.Checked = True Then
            Dim strName As String = TextBox16.Text
            Dim ans As Boolean = strName.Contains("@")
            If ans = True Then
                MsgBox("[xxxxxx@jarl.com ]でメール送信用のアドレスが指定されています。" & vbNewLine &
                "xxxxx@jarl.com でメール送る場合「@」以降の @jarl.com 記入は不要です。" & vbNewLine &
                "xxxxx@jarl.com でメールを送らない時は @jarl.com のチェックを外してください。")
                MailTX_NO = "NO"
            End If
        End If
    End Sub
    ''' <summary>
    ''' The five images are copied into backup boxes before the upload and copied back afterward.
    ''' Whatever the upload steps leave in PictureBox1, 2, 3, 40 and 42 is replaced by the images
    ''' held before it.
    ''' </summary>
    Private Sub QSLpFTP_SET()
        ' The whole send runs on the UI thread, so Refresh repaints the bar at once and each sleep
        ' holds a step on screen. The bar moves 2, 3, then 4, 7 and 10 inside FTP_QSLpUP, and ends
        ' at 12.
        ProgressBar1.Value = 2
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(500)
        Try '  ---------------------
            PictureBox7.Image = PictureBox1.Image
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image
            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            ProgressBar1.Value = 3
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(100)
            ' QSLp_Print_SET and QSLp_SAVE_SET run outside FTP_QSLpUP's own Try. An exception from
            ' them lands in the Catch here and skips the image copy-back.
            FTP_QSLpUP()
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image
            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image
            ProgressBar1.Value = 12
            Refresh()
            Threading.Thread.Sleep(100)
        Catch ex As Exception
            MessageBox.Show("QSLp FTP      TX       Error !! QSLpFTP_SET()  " & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub QSLpEmai_SET()
        ProgressBar1.Value = 2
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(100)
        ' The flag is reset on every call, so a refusal from an earlier attempt does not carry
        ' over to this one.
        MailTX_NO = "Yes"
        SMTP_CH()
        Mail_CH1()
        Mail_CH2()
        Try '  ---------------------
            ' When a check has refused, nothing is sent, but the tab reselection and progress
            ' steps below still run.
            If MailTX_NO = "Yes" Then
                PictureBox7.Image = PictureBox1.Image
                PictureBox8.Image = PictureBox2.Image
                PictureBox9.Image = PictureBox3.Image
                PictureBox41.Image = PictureBox40.Image
                PictureBox43.Image = PictureBox42.Image
                ProgressBar1.Value = 3
                ProgressBar1.Refresh()
                Threading.Thread.Sleep(100)
                QSLpEmailStart()
                PictureBox1.Image = PictureBox7.Image
                PictureBox2.Image = PictureBox8.Image
                PictureBox3.Image = PictureBox9.Image
                PictureBox40.Image = PictureBox41.Image
                PictureBox42.Image = PictureBox43.Image
            End If
            ' DX_QTH and DX_Msg each pick one of four pages by value 0 to 3, and any other value
            ' leaves that tab control unchanged. For example, DX_Msg = 2 selects TabPage6.
            If DX_QTH = 0 Then TabControl5.SelectedTab = TabPage16
            If DX_QTH = 1 Then TabControl5.SelectedTab = TabPage17
            If DX_QTH = 2 Then TabControl5.SelectedTab = TabPage18
            If DX_QTH = 3 Then TabControl5.SelectedTab = TabPage19
            If DX_Msg = 0 Then TabControl2.SelectedTab = TabPage4
            If DX_Msg = 1 Then TabControl2.SelectedTab = TabPage5
            If DX_Msg = 2 Then TabControl2.SelectedTab = TabPage6
            If DX_Msg = 3 Then TabControl2.SelectedTab = TabPage7
            ProgressBar1.Value = 16
            Refresh()
            Threading.Thread.Sleep(100)
        Catch ex As Exception
            MessageBox.Show("2-QSLp Mail TX       Error !!  QSLpEmai_SET() " & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub QSLpEmailStart()
        ProgressBar1.Value = 4
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(100)
        ' These two calls run before any text is gathered. SMTP_MAIL attaches
        ' QSLpSave\E_QSLp_Name, so that file has to exist by the time sending starts.
        QSLp_Print_SET()
        QSLp_SAVE_SET()
        Try '    ==============================================================
            ' The selected tab index picks which text box becomes the fixed text, and TabControl3
            ' does the same for the free text. An index outside 0 to 3 leaves the variable with
            ' its previous value.
            If TabControl2.SelectedIndex = 0 Then TeikeiTabText = TextBox41.Text
            If TabControl2.SelectedIndex = 1 Then TeikeiTabText = TextBox42.Text
            If TabControl2.SelectedIndex = 2 Then TeikeiTabText = TextBox43.Text
            If TabControl2.SelectedIndex = 3 Then TeikeiTabText = TextBox44.Text
            If TabControl3.SelectedIndex = 0 Then FreeTabText = TextBox45.Text
            If TabControl3.SelectedIndex = 1 Then FreeTabText = TextBox46.Text
            If TabControl3.SelectedIndex = 2 Then FreeTabText = TextBox47.Text
            If TabControl3.SelectedIndex = 3 Then FreeTabText = TextBox48.Text
            ProgressBar1.Value = 13
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(100)
            ' "J" means the free text only (CheckBox24), "T" the fixed text only (CheckBox25), and
            ' "JT" both. The third test runs last, so both checked gives "JT".
            MailTenpTXT = ""
            If CheckBox24.Checked = True Then MailTenpTXT = "J"
            If CheckBox25.Checked = True Then MailTenpTXT = "T"
            If CheckBox24.Checked = True Then
                If CheckBox25.Checked = True Then MailTenpTXT = "JT"
            End If
            ' For example, with both boxes checked, free text "Hi" and fixed text "73", the body
            ' is "Hi", a blank line, the version banner, a blank line, then "73". The "JT" and
            ' empty cases have no space after the opening "===".
            If MailTenpTXT = "JT" Then TenpuTXT = FreeTabText & vbNewLine & vbNewLine &
            "===" & EndVer & " ===" & vbNewLine & vbNewLine & TeikeiTabText
            If MailTenpTXT = "T" Then TenpuTXT = TeikeiTabText & vbNewLine & vbNewLine &
            "=== " & EndVer & " ==="
            If MailTenpTXT = "J" Then TenpuTXT = FreeTabText & vbNewLine & vbNewLine &
            "=== " & EndVer & " ==="
            If MailTenpTXT = "" Then TenpuTXT = "===" & EndVer & " ==="
            ProgressBar1.Value = 14
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(100)
            ' With CheckBox6 checked, the recipient is the typed name plus the fixed domain, so
            ' "abc" becomes "abc" followed by that domain.
            If CheckBox6.Checked Then
                TextBox18.Text = TextBox16.Text & "@jarl.com"
            Else
                TextBox18.Text = TextBox16.Text
            End If
        Catch ex As Exception
            MessageBox.Show("QSLp Email START            Error ! !QSLpEmailStart()" & vbNewLine & "Error:" & ex.Message)
        End Try
        ' This sits outside the Try, so sending is attempted even if gathering the text failed.
        ' The POP3 route logs in first and only then calls SMTP_MAIL.
        If CheckBox31.Checked = True Then
            POP3_MAIL()
        Else
            SMTP_MAIL()
        End If
        ProgressBar1.Value = 15
        Refresh()
        Threading.Thread.Sleep(100)
    End Sub
    Private Sub POP3_MAIL()
        Try
            Dim strServer As String = TextBox169.Text
            ' The port text is converted to Integer implicitly. Non-numeric text throws into the
            ' Catch, and no mail is sent.
            Dim strPort As Integer = ComboBox9.Text
            Dim strUserName As String = TextBox28.Text
            Dim strPassword As String = TextBox23.Text
            ' Only the first resolved address is used. A name that cannot be resolved throws
            ' before any connection is made.
            Dim ipPopServer As System.Net.IPAddress = System.Net.Dns.GetHostEntry(strServer).AddressList(0)
            Dim _bpl As New TKMP.Net.BasicPopLogon(strUserName, strPassword)
            Dim _popc As New TKMP.Net.PopClient(_bpl, ipPopServer, strPort)
            ' The POP3 session is only opened and closed, and no mail is read. A failed connect
            ' returns without sending.
            If Not _popc.Connect() Then
                MessageBox.Show("[POP3 Error ] 接続失敗")
                _popc.Close()
                Exit Sub
            End If
            _popc.Close()
            Threading.Thread.Sleep(500)
            SMTP_MAIL()
        Catch ex As Exception
            MessageBox.Show("POP3_Mail             Error ! !POP3_MAIL() " & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub SMTP_MAIL()
        ' Pending UI messages are processed here, before the blocking Send call.
        My.Application.DoEvents()
        Try  '  -----------------------
            ' The arguments are sender TextBox22, recipient TextBox18 (built in QSLpEmailStart),
            ' subject TextBox214, and the body assembled in TenpuTXT.
            Dim message As New System.Net.Mail.MailMessage(TextBox22.Text, TextBox18.Text, TextBox214.Text, TenpuTXT)
            Dim filename1 As String = MyPath_exe & "\QSLpSave\" & E_QSLp_Name
            Dim data1 As New Mail.Attachment(filename1)
            message.Attachments.Add(data1)
            ' The checks run in order, so if several boxes are checked the last one wins. With
            ' none checked, the MailMessage default of Normal stays.
            If CheckBox60.Checked = True Then message.Priority = MailPriority.High
            If CheckBox61.Checked = True Then message.Priority = MailPriority.Normal
            If CheckBox62.Checked = True Then message.Priority = MailPriority.Low
            ' A delivery status notice is requested only on failure or delay, never on success.
            message.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure Or DeliveryNotificationOptions.Delay
            Dim client As New SmtpClient
            client.Host = TextBox21.Text
            client.Port = ComboBox2.Text
            client.Credentials = New System.Net.NetworkCredential(TextBox28.Text, TextBox23.Text)
            client.EnableSsl = True
            ' This is 20 s. TO_MAIL uses 30 s.
            client.Timeout = 20000
            Try
                ' A send failure is only shown. Execution carries on, so the message is still
                ' disposed and the copy to self may still go out.
                client.Send(message)
            Catch ex As Exception
                MessageBox.Show("SMTP Mail Error ! !  SMTP_MAIL()")
            End Try
            ' Disposing the message also disposes its attachment, which releases the file handle
            ' so the delete below can remove the file.
            message.Dispose()
            client.Dispose()
            Threading.Thread.Sleep(500)
            ' TO_MAIL attaches the same file, so it has to run before the delete below.
            If CheckBox48.Checked Then TO_MAIL()
        Catch ex As Exception
            MessageBox.Show("SMTP MAIL()          Error ! !SMTP_MAIL()" & vbNewLine & "Error:" & ex.Message)
        End Try
        Try
            ' The attachment is deleted after every attempt. This Try is separate, so the delete
            ' runs even when building or sending the mail failed.
            If File.Exists(MyPath_exe & "\QSLpSave\" & E_QSLp_Name) Then
                File.Delete(MyPath_exe & "\QSLpSave\" & E_QSLp_Name)
            End If
        Catch ex As Exception
            MessageBox.Show("SMTP MAIL()          Error ! !SMTP_MAIL()" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub TO_MAIL()
        My.Application.DoEvents()
        Try '  ---------------------
            Dim _message As New Mail.MailMessage()
            ' A copy is sent to the sender's own address, with display name "My Check". It reuses
            ' the subject, body, attachment, priority and server settings of SMTP_MAIL.
            _message.From = New MailAddress(TextBox22.Text)
            _message.To.Add(New Mail.MailAddress(TextBox22.Text, "My Check"))
            _message.Subject = TextBox214.Text
            _message.Body = TenpuTXT
            Dim filename1 As String = MyPath_exe & "\QSLpSave\" & E_QSLp_Name
            Dim data1 As New Mail.Attachment(filename1)
            _message.Attachments.Add(data1)
            If CheckBox60.Checked = True Then _message.Priority = MailPriority.High
            If CheckBox61.Checked = True Then _message.Priority = MailPriority.Normal
            If CheckBox62.Checked = True Then _message.Priority = MailPriority.Low
            _message.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure Or DeliveryNotificationOptions.Delay
            Dim client As New Mail.SmtpClient
            client.Host = TextBox21.Text
            client.Port = ComboBox2.Text
            client.Credentials = New System.Net.NetworkCredential(TextBox28.Text, TextBox23.Text)
            client.EnableSsl = True
            client.Timeout = 30000
            Try
                client.Send(_message)
            Catch ex As Exception
                MessageBox.Show("1/2_QSLp MyMail       Error ! ! TO_MAIL() ")
            End Try
            Threading.Thread.Sleep(500)
            ' The message is disposed here, after the pause, which frees the attachment before
            ' SMTP_MAIL deletes it.
            _message.Dispose()
            client.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error:TO_MAIL()" & ex.Message)
        End Try
    End Sub
    '
    'FTP -UP
    '
    '========================  QSLp  FTP   TX   (START)=====================================
    '=====================================================================================
    Private Sub FTP_QSLpUP()
        ProgressBar1.Value = 4
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(100)
        ' Progress reaches 4 before the print step and 7 before the save step. FTP_QSLpUP then
        ' sets 10, and QSLpFTP_SET finishes at 12.
        QSLp_Print_SET()
        ProgressBar1.Value = 7
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(100)
        QSLp_SAVE_SET()
        Try
            My.Application.DoEvents()
            ' ftpCredential is a shared field that both UploadFtpFile and DisconnectFtp read, so
            ' it has to be set before either is called.
            ftpCredential = New System.Net.NetworkCredential(FtpUserName, FtpPassword)
            ' The remote URI is plain string joining. FtpUrl and FtpDir must already carry the
            ' slashes a valid path needs.
            UploadFtpFile(MyPath_exe & "\QSLpSave\" & F_QSLp_Name, FtpUrl & FtpDir & F_QSLp_Name)
            ' This ends the session after the upload. An upload error skips it, because the
            ' exception goes straight to the Catch.
            DisconnectFtp(FtpUrl)
            ProgressBar1.Value = 10
            Me.Refresh()
            Threading.Thread.Sleep(100)
        Catch ex As Exception
            MessageBox.Show(" FTP_QSLpUP  Error" & vbNewLine & "Error: FTP_QSLpUP() " & ex.Message)
        End Try
    End Sub
    '=========================
End Class
