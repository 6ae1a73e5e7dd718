' The FTP upload (Button51) and Form2's MyQSL list/save/delete against the FTP server on
' 127.0.0.1:2121 (user/password qslp, root FTP_DIR or /tmp/ftproot) that .ci/run starts.
Imports System.Reflection

Public Class FtpTests
    Private Shared ReadOnly Root As String = If(Environment.GetEnvironmentVariable("FTP_DIR"), "/tmp/ftproot")
    Private Shared ReadOnly ServerDir As String = Path.Combine(Root, "QSLp")

    ''' <summary>
    ''' Calls the protected OnMouseDown and then OnMouseClick through reflection, so the control's
    ''' MouseDown and MouseClick handlers run in the order a real press and release give, with no
    ''' real mouse. The default point (1,1) lies just inside the control's top left corner.
    ''' </summary>
    Private Shared Sub ClickAt(c As Control, Optional x As Integer = 1, Optional y As Integer = 1)
        Dim a As New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {a})
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {a})
    End Sub

    ' Form2 shown by Button53 with my call's names listed by Button1 from the given server files.
    Private Shared Function ListedForm2(ParamArray names As String()) As WindowsApplication1.Form2
        Directory.CreateDirectory(ServerDir)
        For Each n In names
            File.WriteAllText(Path.Combine(ServerDir, n), n)
        Next
        ' Button53 and Button1 then talk to the local server rather than the placeholder one that
        ' Restore puts back.
        F1.FtpUrl = "ftp://127.0.0.1:2121" : F1.FtpUserName = "qslp" : F1.FtpPassword = "qslp"
        ClickAt(F1.Button53)
        Dim f2 = WindowsApplication1.My.MyProject.Forms.Form2
        ClickAt(f2.Button1)
        Return f2
    End Function

    ''' <summary>
    ''' Deleting a file that no longer exists does not throw in .NET, so tests can pass server files
    ''' that Button2 or Button4 have already removed.
    ''' </summary>
    Private Shared Sub Restore(files As String(), left As String, top As String)
        WindowsApplication1.My.MyProject.Forms.Form2.Close()
        F1.TextBox170.Text = left : F1.TextBox171.Text = top
        F1.FtpUrl = "ftp://www.qslp.example" : F1.FtpUserName = "YOUR_FTP_USER" : F1.FtpPassword = "YOUR_FTP_PASSWORD"
        For Each f In files
            File.Delete(f)
        Next
    End Sub

    <Fact>
    Public Sub SavedIniPointsButton51UploadAtServer()
        Ui.Run(Sub()
                   Dim ini = Path.Combine(Ui.Dir, "0928-1010p.ini")
                   Dim iniText = File.ReadAllText(ini)
                   ' Save SET's round trip rewrites these boxes (the texts gain "#"): put them back after.
                   Dim boxes = {F1.TextBox3, F1.TextBox41, F1.TextBox42, F1.TextBox43, F1.TextBox44, F1.TextBox45, F1.TextBox46, F1.TextBox47, F1.TextBox48, F1.TextBox49, F1.Free_TextBox1}
                   Dim texts = boxes.Select(Function(t) t.Text).ToArray()
                   Dim name As String = ""
                   Try
                       ' The FTP settings are saved to the ini, overwritten with placeholders, and
                       ' then loaded back. The URL check below can only pass if the local address
                       ' was written to the file and read back from it.
                       Directory.CreateDirectory(ServerDir)
                       F1.FtpUrl = "ftp://127.0.0.1:2121" : F1.FtpUserName = "qslp" : F1.FtpPassword = "qslp"
                       Ui.Invoke(F1, "SAVE_ini_File")
                       F1.FtpUrl = "ftp://www.qslp.example" : F1.FtpUserName = "YOUR_FTP_USER" : F1.FtpPassword = "YOUR_FTP_PASSWORD"
                       Ui.Invoke(F1, "LOAD_ini_File")
                       Assert.Equal("ftp://127.0.0.1:2121", F1.FtpUrl)

                       ClickAt(F1.Button51)
                       ' The uploaded file's name is read from F_QSLp_Name, so the test needs no
                       ' knowledge of how Button51 builds it.
                       name = CStr(Ui.Field(F1, "F_QSLp_Name"))
                       Dim sent = File.ReadAllBytes(Path.Combine(ServerDir, name))
                       Assert.Equal(File.ReadAllBytes(Path.Combine(Ui.Dir, "QSLpSave", name)), sent)
                       ' FF D8 is the JPEG start-of-image marker, so the server copy is a JPEG and
                       ' not some other file.
                       Assert.Equal({&HFF, &HD8}, sent.Take(2).Select(Function(b) CInt(b)).ToArray())
                       ' A refused login is reported, not taken for a sent card.
                       F1.FtpPassword = "wrong"
                       ClickAt(F1.Button51)
                       Assert.Contains(Ui.Dialogs, Function(d) d.Contains("FTP_QSLpUP"))
                       ' Cleared so that later tests do not find this error among the recorded
                       ' dialogs.
                       Ui.Dialogs.Clear()
                   Finally
                       File.WriteAllText(ini, iniText)
                       For i = 0 To boxes.Length - 1 : boxes(i).Text = texts(i) : Next
                       F1.FtpUrl = "ftp://www.qslp.example" : F1.FtpUserName = "YOUR_FTP_USER" : F1.FtpPassword = "YOUR_FTP_PASSWORD"
                       ' The name stays empty if the test fails before Button51's name is read,
                       ' and then there is no uploaded file to delete.
                       If name <> "" Then File.Delete(Path.Combine(ServerDir, name))
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Button1ListsOnlyMyCallNames()
        Ui.Run(Sub()
                   ' Only names whose part before the dash is the own call are expected in the
                   ' list. The third file carries the call after the dash and must be left out.
                   Dim names = {"JA1TST-JA2AAA_QSLp.jpg", "JA1TST-JA3BBB_QSLp.bmp", "JA9ZZZ-JA1TST_QSLp.jpg"}
                   Dim left = F1.TextBox170.Text, top = F1.TextBox171.Text
                   Try
                       Dim f2 = ListedForm2(names)
                       ClickAt(f2.Button1) ' a second listing replaces the first
                       Assert.Equal({"JA1TST-JA2AAA_QSLp.jpg", "JA1TST-JA3BBB_QSLp.bmp"},
                                    f2.ListBox1.Items.Cast(Of String).OrderBy(Function(s) s).ToArray())
                   Finally
                       Restore(names.Select(Function(n) Path.Combine(ServerDir, n)).ToArray(), left, top)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Button2SavesIntoMyQSLAndDeletesOnServer()
        Ui.Run(Sub()
                   Dim onServer = Path.Combine(ServerDir, "JA1TST-JA2AAA_QSLp.jpg")
                   ' The MyQSL copy is expected under the server name without its leading "call-"
                   ' part.
                   Dim saved = Path.Combine(Ui.Dir, "MyQSL", "JA2AAA_QSLp.jpg")
                   Dim left = F1.TextBox170.Text, top = F1.TextBox171.Text
                   Try
                       Dim f2 = ListedForm2("JA1TST-JA2AAA_QSLp.jpg")
                       ' Form2 lists a single item, so the point (5,5) falls on it.
                       ClickAt(f2.ListBox1, 5, 5)
                       ClickAt(f2.Button2)
                       Assert.Equal("JA1TST-JA2AAA_QSLp.jpg", File.ReadAllText(saved))
                       Assert.False(File.Exists(onServer))
                       Assert.Empty(f2.ListBox1.Items)
                   Finally
                       Restore({onServer, saved}, left, top)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Button4DeletesSelectedOnServer()
        Ui.Run(Sub()
                   Dim names = {"JA1TST-JA2AAA_QSLp.jpg", "JA1TST-JA3BBB_QSLp.jpg"}
                   Dim left = F1.TextBox170.Text, top = F1.TextBox171.Text
                   Try
                       Dim f2 = ListedForm2(names)
                       ' The target item's rectangle is looked up so that the click lands on that
                       ' item and not on its neighbour.
                       Dim r = f2.ListBox1.GetItemRectangle(f2.ListBox1.Items.IndexOf("JA1TST-JA3BBB_QSLp.jpg"))
                       ' Clicks 5 pixels in from the item's left edge, at its vertical middle
                       ' (integer half of its height).
                       ClickAt(f2.ListBox1, r.X + 5, r.Y + r.Height \ 2)
                       ClickAt(f2.Button4)
                       Assert.False(File.Exists(Path.Combine(ServerDir, "JA1TST-JA3BBB_QSLp.jpg")))
                       Assert.True(File.Exists(Path.Combine(ServerDir, "JA1TST-JA2AAA_QSLp.jpg")))
                       ' The list must be refreshed after the delete, not only the server.
                       Assert.Equal({"JA1TST-JA2AAA_QSLp.jpg"}, f2.ListBox1.Items.Cast(Of String).ToArray())
                   Finally
                       Restore(names.Select(Function(n) Path.Combine(ServerDir, n)).ToArray(), left, top)
                   End Try
               End Sub)
    End Sub
End Class
