' Lists, downloads and deletes files in one FTP folder whose address and login come from Form1,
' keeping only names that hold the user's callsign followed by a dash. Button1 reads the folder
' listing into TextBox1, then FTP_MyCALL_CH and FtpCALL_ListGET call each other to cut one
' matching name at a time into ListBox1. Clicking an entry reveals Button2 and Button4. Button2 or
' the context menu downloads the file and then deletes it on the server, while Button4 only
' deletes it. Both routes pass the chosen name to FtpDelFile through QSLp_Name, and the low-level
' helpers use ftpCredential, which callers set first.
Imports System
Imports System.IO
Imports System.Net
Public Class Form2
    ''' <summary>
    ''' These items are built once and reused: the right-click handler re-adds these same two items
    ''' each time, so the click handlers wired here stay attached.
    ''' </summary>
    Private ReadOnly SAVE_QSLp As New ToolStripMenuItem("MyQSL_SAVE GET (MyQSL 保存)", Nothing, AddressOf QSLp_GET_Click)
    Private ReadOnly DEL_QSLp As New ToolStripMenuItem("MyQSL_DEL (MyQSL 削除)", Nothing, AddressOf DEL_QSLp_Click)
    ''' <summary>
    ''' Name of the remote file that FtpDelFile deletes; QSLp_DEL and QSLp_GET set it before calling
    ''' FtpDelFile.
    ''' </summary>
    Dim QSLp_Name As String = ""
    Dim measureFLG As Boolean
    ''' <summary>
    ''' Login for the FTP helpers below; FTP_List_File and FtpDelFile rebuild it from Form1 before
    ''' each batch of requests, and it is left off the request while still Nothing.
    ''' </summary>
    Dim ftpCredential As NetworkCredential

    ' FTP切断処理
    Private Sub DisconnectFtp(uri As String)
        Try

            Dim request As FtpWebRequest = DirectCast(WebRequest.Create(uri), FtpWebRequest)
            If ftpCredential IsNot Nothing Then request.Credentials = ftpCredential
            ' With KeepAlive off, the connection is closed after this request's reply, so the
            ' harmless PWD command serves only to end the session.
            request.Method = "PWD"
            request.KeepAlive = False

            ' The response body is not needed; opening and disposing the response completes the
            ' request.
            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
            End Using

        Catch ex As Exception
            MessageBox.Show("DisconnectFtp" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ' FTPフォルダのファイルリスト取得処理
    Private Function GetFtpDirectoryList(dirUri As String) As String()

        ' On any failure the message box is shown and the lines read so far, possibly none, are
        ' still returned, so callers get an array rather than an exception.
        Dim result As New List(Of String)

        Try
            Dim request As FtpWebRequest = DirectCast(WebRequest.Create(dirUri), FtpWebRequest)
            If ftpCredential IsNot Nothing Then request.Credentials = ftpCredential
            ' LIST returns one server-formatted text line per entry; the lines are kept whole, so
            ' file names are found later by searching the joined text.
            request.Method = "LIST"
            request.UsePassive = True

            Using response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
                TextBox8.Text = CInt(response.StatusCode)
                TextBox9.Text = response.StatusDescription

                Using stream As New StreamReader(response.GetResponseStream())
                    While True
                        Dim lines As String = stream.ReadLine()
                        If lines Is Nothing Then Exit While
                        result.Add(lines)
                    End While
                End Using

                ' Read again after the reader is closed, so the boxes show the status reported
                ' once the listing has been transferred.
                TextBox8.Text = CInt(response.StatusCode)
                TextBox9.Text = response.StatusDescription

            End Using

        Catch ex As Exception
            MessageBox.Show("GetFtpDirectoryList" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try

        Return result.ToArray()

    End Function
    ' FTPファイル削除処理
    Private Sub DeleteFtpFile(fileUri As String)
        Try

            Dim request As FtpWebRequest = DirectCast(WebRequest.Create(fileUri), FtpWebRequest)
            If ftpCredential IsNot Nothing Then request.Credentials = ftpCredential
            ' DELE removes the single file named at the end of the URI; any failure only shows a
            ' message box, so callers carry on as if it succeeded.
            request.Method = "DELE"

            Using response As FtpWebResponse = DirectCast(request.GetResponse, FtpWebResponse)
                TextBox8.Text = CInt(response.StatusCode)
                TextBox9.Text = response.StatusDescription
            End Using

        Catch ex As Exception
            MessageBox.Show("DeleteFtpFile" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Width = 350
            Me.Height = 556

            ' The callsign entered in Form1 is the key used to pick file names out of the listing.
            TextBox3.Text = Form1.MyT_TextBox1.Text
            If TextBox3.Text = "" Then
                MsgBox("My CALL ???  SetUP ! ! " & vbCrLf & "My CALL の記入が確認できません！")
                ' Hide does not stop the rest of this handler, so the save folder and window
                ' position are still set up.
                Me.Hide()
            End If

            TextBox1.Text = ""
            ' Default download folder under the program's folder; QSLp_GET refills the box with
            ' this value if it has been cleared.
            TextBox2.Text = Application.StartupPath & "\MyQSL\"
            ListBox1.Text = ""

            Set_Load()
        Catch ex As Exception
            MessageBox.Show("Form2_Load" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub Button1_MouseClick(sender As Object, e As MouseEventArgs) Handles Button1.MouseClick
        Try
            Button1.BackColor = Color.Red
            Button1.Invalidate()

            ' The progress bar is only a visual cue: fixed values with short pauses on the UI
            ' thread, with FTP_List_File and FTP_MyCALL_CH setting the middle steps.
            ProgressBar1.Maximum = 10
            ProgressBar1.Minimum = 0
            ProgressBar1.Step = 1
            ProgressBar1.Value = 0
            ProgressBar1.Value = 1
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ProgressBar1.Value = 2
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ProgressBar1.Value = 3
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ' This must run first: FTP_MyCALL_CH searches the listing text that this leaves in
            ' TextBox1.
            FTP_List_File()

            ProgressBar1.Value = 7
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            FTP_MyCALL_CH()

            ProgressBar1.Value = 0
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            Button1.BackColor = Color.FromKnownColor(KnownColor.Control)
            Button1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Button1_MouseClick" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Sub Set_Load()
        Try
            Dim tx1 As String = Form1.TextBox170.Text
            Dim ty1 As String = Form1.TextBox171.Text
            ' Blank saved coordinates are replaced by 20 in Form1 itself, so Form1 always holds a
            ' value that the closing handler later overwrites.
            If tx1 = "" Then Form1.TextBox170.Text = "20"
            If ty1 = "" Then Form1.TextBox171.Text = "20"

            ' The text is converted to a number on assignment; non-numeric text raises an
            ' exception that the handler below reports, leaving the remaining setup undone.
            Me.Left = Form1.TextBox170.Text
            Me.Top = Form1.TextBox171.Text

            ' A negative position, e.g. from a window dragged past the top or left edge, is pulled
            ' back to 20 pixels.
            If Me.Left < 0 Then Me.Left = 20
            If Me.Top < 0 Then Me.Top = 20

            ' The download and delete buttons stay hidden until an entry in ListBox1 is clicked.
            Button2.Visible = False
            Button4.Visible = False

            measureFLG = False

        Catch ex As Exception
            MessageBox.Show("Set_Load()" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub FTP_List_File()
        Try

            ftpCredential = New NetworkCredential(Form1.FtpUserName, Form1.FtpPassword)
            ' FtpUrl and FtpDir are joined by plain concatenation, here and for every file URI
            ' built later.
            Dim Files() As String = GetFtpDirectoryList(Form1.FtpUrl & Form1.FtpDir)

            TextBox1.Text = ""
            ' Both the text and the list are rebuilt from scratch on each refresh, so earlier
            ' results do not pile up.
            ListBox1.Items.Clear()

            ProgressBar1.Value = 5
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ' Each listing line is preceded by a line break, so TextBox1 holds the whole listing
            ' as one string.
            For Each File In Files
                TextBox1.Text &= vbCrLf & File
            Next

            DisconnectFtp(Form1.FtpUrl)
        Catch ex As Exception
            MessageBox.Show("FTP_List_File()" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub FTP_MyCALL_CH()
        Try
            ' Finds the first "callsign-" in the remaining text, ignoring case; with callsign
            ' ABC1, "x abc1-DEF2_QSLp.jpg" matches at index 2.
            Dim result As Integer = TextBox1.Text.IndexOf(TextBox3.Text & "-", StringComparison.OrdinalIgnoreCase)

            ProgressBar1.Value = 8
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ' No further match ends the recursion with FtpCALL_ListGET; otherwise everything
            ' before the match is dropped so the next entry starts at index 0.
            If result < 0 Then Exit Sub
            Dim cut1 As String = TextBox1.Text.Remove(0, result)
            TextBox1.Text = cut1

            FtpCALL_ListGET()

            ProgressBar1.Value = 9
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

        Catch ex As Exception
            MessageBox.Show("FTP_MyCALL_CH" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub FtpCALL_ListGET()
        Try
            Dim cutaL As Integer = TextBox1.Text.IndexOf(TextBox3.Text & "-", StringComparison.OrdinalIgnoreCase)
            ' After that trim cutaL is 0, so cutpL acts as the length: the position of "_QSLp."
            ' plus its six characters plus three more for the extension. For "ABC1-DEF2_QSLp.jpg
            ' ...", "_QSLp." is at 9, cutpL is 18, and the entry taken is "ABC1-DEF2_QSLp.jpg".
            Dim cutpL As Integer = TextBox1.Text.IndexOf("_QSLp.", StringComparison.OrdinalIgnoreCase) + 9
            Dim cutP As String = TextBox1.Text.Substring(cutaL, cutpL)
            ListBox1.Items.Add(cutP)
            ' The taken entry is cut from the text before FTP_MyCALL_CH searches again, so the two
            ' methods recurse once per matching file.
            Dim cutp1 As String = TextBox1.Text.Remove(0, cutpL)
            TextBox1.Text = cutp1

            FTP_MyCALL_CH()

        Catch ex As Exception
            MessageBox.Show("FtpCALL_ListGET()" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Button4_MouseClick(sender As Object, e As MouseEventArgs) Handles Button4.MouseClick
        Button4.BackColor = Color.Red
        Button4.Invalidate()
        QSLp_DEL()
    End Sub
    Private Sub DEL_QSLp_Click(sender As Object, e As EventArgs)
        QSLp_DEL()
    End Sub
    Private Sub QSLp_DEL()
        Try
            ProgressBar1.Maximum = 10
            ProgressBar1.Minimum = 0
            ProgressBar1.Step = 1
            ProgressBar1.Value = 0
            ProgressBar1.Value = 1
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ProgressBar1.Value = 2
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ProgressBar1.Value = 3
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ' Deletes the selected file on the server without downloading it; with nothing
            ' selected, only the progress bar runs and the buttons are hidden again.
            If ListBox1.SelectedItem IsNot Nothing Then

                QSLp_Name = ListBox1.SelectedItem.ToString()
                FtpDelFile()

            End If

            ProgressBar1.Value = 10
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(1000)

            ' The buttons are hidden again after every attempt, so another click on the list is
            ' needed before the next action.
            Button2.Visible = False
            Button4.Visible = False

            ProgressBar1.Value = 0
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            Button4.BackColor = Color.FromKnownColor(KnownColor.Control)
            Button4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("QSLp_DEL()" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try

    End Sub
    Private Sub FtpDelFile()
        Try

            ProgressBar1.Value = 5
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ' Credentials are rebuilt from Form1 so that this path has a login even when reached
            ' from QSLp_GET.
            ftpCredential = New NetworkCredential(Form1.FtpUserName, Form1.FtpPassword)
            DeleteFtpFile(Form1.FtpUrl & Form1.FtpDir & QSLp_Name)
            ' The folder is listed again after the delete; its lines are appended to
            ' ListBox1.Text, not to the list items.
            Dim Files() As String = GetFtpDirectoryList(Form1.FtpUrl & Form1.FtpDir)
            For Each File In Files
                ListBox1.Text &= vbCrLf & File
            Next
            DisconnectFtp(Form1.FtpUrl)

            ' The entry is removed locally whatever the server replied, because DeleteFtpFile and
            ' the other helpers report failures themselves and do not throw.
            ListBox1.Items.Remove(QSLp_Name)

            ProgressBar1.Value = 7
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

        Catch ex As Exception
            MessageBox.Show(" FtpDelFile())" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try

    End Sub
    Private Sub ListBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseClick
        ' Clicking an entry reveals the buttons, which act on ListBox1.SelectedItem.
        Button2.Visible = True
        Button4.Visible = True
    End Sub
    Private Sub ListBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
            End If
            ' A right click re-adds the two shared menu items and attaches the menu, whose
            ' commands act on whichever entry is currently selected.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.Clear()
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {SAVE_QSLp, DEL_QSLp})
                ListBox1.ContextMenuStrip = ContextMenuStrip1
            End If

        Catch ex As Exception
            MessageBox.Show("ListBox1_MouseDown" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub Button2_MouseClick(sender As Object, e As MouseEventArgs) Handles Button2.MouseClick
        Button2.BackColor = Color.Red
        Button2.Invalidate()
        QSLp_GET()

    End Sub

    Private Sub QSLp_GET_Click(sender As Object, e As EventArgs)
        QSLp_GET()
    End Sub

    Private Sub QSLp_GET()
        Try

            ProgressBar1.Maximum = 10
            ProgressBar1.Minimum = 0
            ProgressBar1.Step = 1
            ProgressBar1.Value = 0
            ProgressBar1.Value = 1
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ProgressBar1.Value = 2
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ProgressBar1.Value = 3
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            ' With the folder box empty, the default folder is restored and nothing is downloaded
            ' on this call; the user must start the download again.
            If TextBox2.Text = "" Then
                MessageBox.Show("QSL DownLoad Forder ?? " &
                                ControlChars.CrLf &
                                ControlChars.CrLf &
                        "QSL を保存するホルダの登録が必要です。[ " & Application.StartupPath & "\MyQSL\ ]")
                TextBox2.Text = Application.StartupPath & "\MyQSL\"
            Else
                ProgressBar1.Value = 5
                ProgressBar1.Invalidate()
                Threading.Thread.Sleep(100)

                If ListBox1.SelectedItem IsNot Nothing Then

                    Dim File = ListBox1.SelectedItem.ToString()
                    ' The local name drops everything up to and including the first dash:
                    ' "ABC1-DEF2_QSLp.jpg" is saved as "DEF2_QSLp.jpg". A name with no dash gives
                    ' -1 + 1 = 0, so it is kept whole.
                    Dim CALLSTR As Integer = File.IndexOf("-", StringComparison.Ordinal)
                    Dim CALL_S As String = File.Remove(0, CALLSTR + 1)

                    ' saveDir is the resolved folder with exactly one trailing separator, so the
                    ' prefix test below does not match a sibling folder such as MyQSL2.
                    Dim saveDir As String = Path.GetFullPath(TextBox2.Text & "\").TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
                    Dim savePath As String = Path.GetFullPath(TextBox2.Text & "\" & CALL_S)
                    ' The resolved file path must lie strictly inside saveDir; a name that
                    ' resolves elsewhere, e.g. through "..", or to the folder itself raises
                    ' IOException, which the outer handler reports before any download.
                    If Not savePath.StartsWith(saveDir, StringComparison.OrdinalIgnoreCase) OrElse savePath.Length <= saveDir.Length Then
                        Throw New IOException("Invalid QSL file name: " & File)
                    End If

                    Dim Sftpc As WebClient
                    Dim ftpc As New WebClient()
                    ftpc.Credentials = New NetworkCredential(Form1.FtpUserName, Form1.FtpPassword)
                    Sftpc = ftpc
                    ' The server path uses the full listed name, while the local file is written
                    ' under the shortened CALL_S.
                    Sftpc.DownloadFile(Form1.FtpUrl & Form1.FtpDir & File, savePath)
                    Sftpc.Dispose()

                    QSLp_Name = File

                    ' Deleting on the server only after DownloadFile returns makes this a move: a
                    ' failed download throws past this point, so the remote file is kept.
                    FtpDelFile()

                    ListBox1.Items.Remove(File)

                    ProgressBar1.Value = 8
                    ProgressBar1.Invalidate()
                    Threading.Thread.Sleep(100)

                End If
            End If

            ProgressBar1.Value = 10
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(1000)

            Button2.Visible = False
            Button4.Visible = False

            ProgressBar1.Value = 0
            ProgressBar1.Invalidate()
            Threading.Thread.Sleep(100)

            Button2.BackColor = Color.FromKnownColor(KnownColor.Control)
            Button2.Invalidate()

        Catch ex As Exception
            MessageBox.Show("QSLp_GET " & ControlChars.CrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) _
        Handles MyBase.FormClosing
        Try
            ' The position is copied back to Form1's boxes, which Set_Load reads on the next load;
            ' the close itself is not cancelled.
            Form1.TextBox170.Text = Me.Left
            Form1.TextBox171.Text = Me.Top
            Me.Hide()
        Catch
            Form1.TextBox170.Text = Me.Left
            Form1.TextBox171.Text = Me.Top
        End Try
    End Sub

End Class
