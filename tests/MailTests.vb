' Issues 4 and 7: Button50 "Email_UP" mails the saved card to the test's own SMTP server on 127.0.0.1,
' after a POP3 login on the test's own POP3 server when CheckBox31 (POP before SMTP) is on.
' The SMTP server offers STARTTLS with its own self-signed certificate, SmtpServer.pfx, which the test trusts.
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

''' <summary>
''' The two loopback servers below append every received line to the shared Log, and the tests then
''' assert both on the order of that log and on the MIME messages it holds. xUnit builds a new class
''' instance for each test, so Log starts empty in each one.
''' </summary>
Public Class MailTests
    ' What the servers received, in order: "POP <line>", "SMTP <line>", and "MAIL <message>" for each DATA.
    Private ReadOnly Log As New List(Of String)
    ''' <summary>
    ''' Loaded once from the test output folder and used on both ends of the handshake: Talk
    ''' presents it after STARTTLS, and the validation callback in SendCard compares hashes against
    ''' it.
    ''' </summary>
    Private Shared ReadOnly Cert As New X509Certificate2(Path.Combine(AppContext.BaseDirectory, "SmtpServer.pfx"), "")

    ''' <summary>
    ''' Port 0 lets the system pick a free port, which SendCard reads back from LocalEndpoint. The
    ''' accept loop runs until l.Stop() in SendCard's Finally makes AcceptTcpClient throw, and the
    ''' empty Catch ends the thread.
    ''' </summary>
    Private Function Listen(pop As Boolean) As TcpListener
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim t As New Thread(Sub()
                                Try
                                    Do
                                        Dim c = l.AcceptTcpClient()
                                        ' Each session runs on the pool, so the POP session and
                                        ' the SMTP session can be open at the same time and
                                        ' accepting never waits on a slow client.
                                        ThreadPool.QueueUserWorkItem(Sub() Talk(c, pop))
                                    Loop
                                Catch ex As Exception ' listener stopped
                                End Try
                            End Sub) With {.IsBackground = True}
        ' A background thread cannot keep the test process alive if a listener is never stopped.
        t.Start()
        Return l
    End Function

    ''' <summary>
    ''' Each line is logged before it is answered, so Log keeps arrival order across both servers.
    ''' The lock is needed because pool threads add to Log concurrently. The session ends after
    ''' QUIT, or when the client closes and ReadLine returns Nothing.
    ''' </summary>
    Private Sub Talk(c As TcpClient, pop As Boolean)
        Using c
            Dim s As Stream = c.GetStream()
            ' AutoFlush sends each reply at once, and the CRLF line ends are what both protocols
            ' expect.
            Dim r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
            w.WriteLine(If(pop, "+OK POP3 ready", "220 SMTP ready"))
            Dim line = r.ReadLine()
            Do While line IsNot Nothing
                SyncLock Log
                    Log.Add(If(pop, "POP ", "SMTP ") & line)
                End SyncLock
                ' Only the first word, upper-cased, picks the reply, so "mail FROM:<a>" is handled
                ' as MAIL.
                Dim cmd = line.Split(" "c)(0).ToUpper()
                If pop Then
                    ' CAPA gets a multi-line answer ending in ".", STAT reports an empty mailbox,
                    ' and any other POP command, USER and PASS included, gets +OK, so any login
                    ' succeeds.
                    w.WriteLine(If(cmd = "CAPA", "+OK" & vbCrLf & "USER" & vbCrLf & ".", If(cmd = "STAT", "+OK 0 0", "+OK")))
                ElseIf cmd = "DATA" Then
                    w.WriteLine("354 end with .")
                    Dim data As New StringBuilder
                    line = r.ReadLine()
                    ' Reads the message up to the lone "." line and undoes dot-stuffing, so "..x"
                    ' is stored as ".x". The CRLF added to each line keeps the text parseable by
                    ' MimeKit later.
                    Do Until line = "."
                        data.Append(If(line.StartsWith("."), line.Substring(1), line) & vbCrLf)
                        line = r.ReadLine()
                    Loop
                    SyncLock Log
                        Log.Add("MAIL " & data.ToString())
                    End SyncLock
                    w.WriteLine("250 queued")
                ElseIf cmd = "EHLO" Then
                    ' The "250-" line continues the reply and the "250 " line ends it, which
                    ' advertises STARTTLS to the client.
                    w.WriteLine("250-localhost" & vbCrLf & "250 STARTTLS")
                ElseIf cmd = "STARTTLS" Then
                    w.WriteLine("220 go ahead")
                    ' TLS starts on the same network stream after the 220 reply. The reader and
                    ' writer are then replaced, so every later command and the DATA text arrive
                    ' decrypted.
                    Dim ssl As New SslStream(s)
                    ssl.AuthenticateAsServer(Cert)
                    r = New StreamReader(ssl) : w = New StreamWriter(ssl) With {.AutoFlush = True, .NewLine = vbCrLf}
                Else
                    ' Any other command is accepted with 250, whatever its arguments.
                    w.WriteLine(If(cmd = "QUIT", "221 bye", "250 ok"))
                End If
                ' Leaving the loop here closes the client through Using, right after the 221
                ' reply.
                If cmd = "QUIT" Then Exit Do
                line = r.ReadLine()
            Loop
        End Using
    End Sub

    ' Fills the mail settings as a user does, clicks Button50 and gives back the messages the SMTP server got.
    Private Function SendCard(popFirst As Boolean, copyToSelf As Boolean) As List(Of MimeKit.MimeMessage)
        ' Two listeners, each on its own free port.
        Dim smtp = Listen(False), pop3 = Listen(True)
        ' Every control the test writes is saved first and put back in Finally, because all tests
        ' share Form1's default instance on one UI thread.
        Dim boxes As TextBox() = {F1.TextBox21, F1.TextBox169, F1.TextBox28, F1.TextBox23, F1.TextBox22, F1.TextBox16, F1.TextBox29, F1.TextBox115}
        Dim oldText = boxes.Select(Function(b) b.Text).ToArray(), oldPorts = {F1.ComboBox2.Text, F1.ComboBox9.Text}
        Dim checks As CheckBox() = {F1.CheckBox31, F1.CheckBox48, F1.CheckBox6, F1.CheckBox10, F1.CheckBox28, F1.CheckBox29}
        Dim oldChecks = checks.Select(Function(b) b.Checked).ToArray(), oldCount = F1.NumericUpDown11.Value
        Dim b50 = {F1.Button50.BackColor, F1.Button50.ForeColor}, b50On = F1.Button50.Enabled
        ' Only files added to the save folder after this snapshot are deleted in Finally.
        Dim saveDir = Path.Combine(Ui.Dir, "QSLpSave"), oldFiles = Directory.GetFiles(saveDir)
        ' Accepts a server certificate exactly when its hash equals Cert's, so the self-signed
        ' certificate passes validation for client code that consults ServicePointManager.
        ServicePointManager.ServerCertificateValidationCallback = Function(sender, crt, chain, errors) crt.GetCertHashString() = Cert.GetCertHashString()
        Try
            ' The port fields take the listeners' actual ports.
            F1.TextBox21.Text = "127.0.0.1" : F1.ComboBox2.Text = CStr(CType(smtp.LocalEndpoint, IPEndPoint).Port)
            F1.TextBox169.Text = "127.0.0.1" : F1.ComboBox9.Text = CStr(CType(pop3.LocalEndpoint, IPEndPoint).Port)
            F1.TextBox28.Text = "popuser" : F1.TextBox23.Text = "poppass"
            F1.TextBox22.Text = "ja1tst@example.org" : F1.TextBox29.Text = "JA1MLT"
            F1.TextBox115.Text = "OFF" : F1.CheckBox6.Checked = False : F1.TextBox16.Text = "ja1mlt@example.net"
            F1.CheckBox31.Checked = popFirst : F1.CheckBox48.Checked = copyToSelf
            F1.CheckBox10.Checked = False : F1.CheckBox28.Checked = True : F1.CheckBox29.Checked = False
            Ui.Pump(1100) ' Timer1 has ticked, as before any user's click: it sets the date in the file names
            ' The next check passes only when STARTTLS was logged before the first MAIL FROM. For
            ' example, STARTTLS at index 1 and MAIL FROM at 3 passes, while a missing STARTTLS
            ' gives -1 and fails.
            Ui.Click(F1.Button50)
            ' The mail goes over TLS, started before MAIL FROM.
            Assert.InRange(Log.IndexOf("SMTP STARTTLS"), 0, Log.FindIndex(Function(x) x.StartsWith("SMTP MAIL FROM")))
            ' TextBox214 names the copy that is mailed and then removed, and TextBox216 names the
            ' timestamped copy that is kept.
            Dim card = Path.Combine(saveDir, F1.TextBox214.Text & ".jpg"), kept = Path.Combine(saveDir, F1.TextBox216.Text & ".jpg")
            Assert.False(File.Exists(card), card) ' the mailed copy goes once sent; the timestamped one stays
            ' The five-character "MAIL " prefix is stripped and the rest is parsed as a MIME
            ' message.
            Dim mails = Log.Where(Function(x) x.StartsWith("MAIL ")).
                Select(Function(x) MimeKit.MimeMessage.Load(New MemoryStream(Encoding.UTF8.GetBytes(x.Substring(5))))).ToList()
            For Each m In mails
                Assert.Equal(F1.TextBox214.Text, m.Subject)
                ' Each mail must carry exactly one MIME part attachment. Its name must match the
                ' card's file name, and its decoded bytes must equal the kept file.
                Dim a = Assert.Single(m.Attachments.OfType(Of MimeKit.MimePart)())
                Assert.Equal(Path.GetFileName(card), a.FileName)
                Using s As New MemoryStream
                    a.Content.DecodeTo(s)
                    Assert.Equal(File.ReadAllBytes(kept), s.ToArray())
                End Using
            Next
            Return mails
        Finally
            ' Clears the global callback so later connections in the process do not inherit it.
            ServicePointManager.ServerCertificateValidationCallback = Nothing
            ' Stopping the listeners also ends their accept threads.
            smtp.Stop() : pop3.Stop()
            For Each f In Directory.GetFiles(saveDir).Except(oldFiles)
                File.Delete(f)
            Next
            ' Removes the Email_AD file named after the value put into TextBox29.
            File.Delete(Path.Combine(Ui.Dir, "Email_AD", "JA1MLT"))
            For i = 0 To boxes.Length - 1
                boxes(i).Text = oldText(i)
            Next
            For i = 0 To checks.Length - 1
                checks(i).Checked = oldChecks(i)
            Next
            ' NumericUpDown11 is restored too, although the test never sets it.
            F1.ComboBox2.Text = oldPorts(0) : F1.ComboBox9.Text = oldPorts(1) : F1.NumericUpDown11.Value = oldCount
            F1.Button50.Enabled = b50On : F1.Button50.BackColor = b50(0) : F1.Button50.ForeColor = b50(1)
        End Try
    End Function

    ''' <summary>
    ''' Without POP before SMTP and with a copy to self, two mails are expected: the first goes to
    ''' the TextBox16 recipient and the second to the TextBox22 sender, and both come from the
    ''' sender. No POP line may appear in the log.
    ''' </summary>
    <Fact>
    Public Sub EmailUpMailsTheSavedCardAndACopyToSelf()
        Ui.Run(Sub()
                   Dim mails = SendCard(False, True)
                   Assert.Equal(2, mails.Count)
                   Assert.Equal("ja1mlt@example.net", mails(0).To.Mailboxes.Single().Address)
                   Assert.Equal("ja1tst@example.org", mails(1).To.Mailboxes.Single().Address)
                   Assert.All(mails, Sub(m) Assert.Equal("ja1tst@example.org", m.From.Mailboxes.Single().Address))
                   Assert.DoesNotContain(Log, Function(x) x.StartsWith("POP "))
               End Sub)
    End Sub

    ''' <summary>
    ''' With POP before SMTP, the log must show USER, then PASS, then QUIT, all before the first
    ''' MAIL FROM. For example, indexes 1 &lt; 2 &lt; 4 &lt; 8 pass, while a missing USER gives -1
    ''' and fails. On failure, the message lists every non-MAIL log line.
    ''' </summary>
    <Fact>
    Public Sub PopBeforeSmtpLogsInWithTheSettingsThenMails()
        Ui.Run(Sub()
                   Dim mails = SendCard(True, False)
                   Dim m = Assert.Single(mails)
                   Assert.Equal("ja1mlt@example.net", m.To.Mailboxes.Single().Address)
                   Dim user = Log.IndexOf("POP USER popuser"), pass = Log.IndexOf("POP PASS poppass")
                   Dim quit = Log.IndexOf("POP QUIT"), mailFrom = Log.FindIndex(Function(x) x.StartsWith("SMTP MAIL FROM"))
                   Assert.True(0 <= user AndAlso user < pass AndAlso pass < quit AndAlso quit < mailFrom, String.Join(" | ", Log.Where(Function(x) Not x.StartsWith("MAIL "))))
               End Sub)
    End Sub
End Class
