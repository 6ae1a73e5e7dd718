' The jobs that Form1's buttons, timers and handlers start, each run as a user runs it.
Public Class JobTests
    ''' <summary>
    ''' Shared left-button release at (1,1), used as the MouseUp argument wherever a layer or box is
    ''' let go.
    ''' </summary>
    Private Shared ReadOnly Release As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)

    <Fact>
    Public Sub SaveSetWritesIniAndLayoutAndLoadsThemBack()
        Ui.Run(Sub()
                   Dim ini = Path.Combine(Ui.Dir, "0928-1010p.ini"), qslp = Path.Combine(Ui.Dir, "1010p.QSLp")
                   ' Backups are kept as raw bytes so that the files are restored exactly, line
                   ' endings included.
                   Dim iniOld = File.ReadAllBytes(ini), qslpOld = File.ReadAllBytes(qslp)
                   Dim mailOld = F1.TextBox22.Text, confOld = F1.TextBox1.Text, loadOld = Ui.Field(F1, "QSLpLoadAD")
                   Dim freeOld = F1.Free_TextBox1.Text, jarlOld = (F1.CheckBox6.Checked, F1.CheckBox7.Checked)
                   Try
                       ' The address is given with surrounding spaces, and the ini line below is
                       ' expected trimmed.
                       F1.TextBox22.Text = " ja1tst@example.org "
                       F1.TextBox1.Text = "Confirming our QSO"
                       ' The "=" in the free text also separates keys from values in the ini, so
                       ' the round trip has to keep it whole. Both JARL boxes are off when saving.
                       F1.Free_TextBox1.Text = "5=9" : F1.CheckBox6.Checked = False : F1.CheckBox7.Checked = False
                       Ui.Click(F1.Button13)
                       Assert.Contains("EmailAD=ja1tst@example.org", File.ReadAllLines(ini))
                       Assert.Contains("MyCALL=JA1TST", File.ReadAllLines(ini))
                       Assert.Equal("5=9", F1.Free_TextBox1.Text)
                       ' Both boxes are turned on after the save, so the False values asserted
                       ' after loading can only come from the files.
                       F1.CheckBox6.Checked = True : F1.CheckBox7.Checked = True
                       Assert.Contains("Conf_T=Confirming our QSO", File.ReadAllLines(qslp))
                       ' The two boxes are emptied, so the values asserted below must come from
                       ' the loaded files.
                       F1.TextBox22.Text = "" : F1.TextBox1.Text = ""
                       Ui.Invoke(F1, "LOAD_ini_File")
                       ' QSLp_LOAD_ini reads the layout from the path in QSLpLoadAD, so that path
                       ' is pointed at the file just written.
                       Ui.SetField(F1, "QSLpLoadAD", qslp)
                       Ui.Invoke(F1, "QSLp_LOAD_ini")
                       Assert.Equal("ja1tst@example.org", F1.TextBox22.Text)
                       Assert.Equal("Confirming our QSO", F1.TextBox1.Text)
                       ' The call in MyT_TextBox1 comes from the ini's MyCALL line.
                       Assert.Equal("JA1TST", F1.MyT_TextBox1.Text)
                       Assert.False(F1.CheckBox6.Checked, "@jarl.com back on after a restart")
                       Assert.False(F1.CheckBox7.Checked, "JARL tiles back on after a restart")
                       ' A value that does not convert is skipped, and the keys after it still load.
                       File.WriteAllLines(ini, File.ReadAllLines(ini).Select(Function(l) If(l.StartsWith("Left="), "Left=abc", l)))
                       F1.TextBox22.Text = ""
                       Ui.Invoke(F1, "LOAD_ini_File")
                       Assert.Equal("ja1tst@example.org", F1.TextBox22.Text)
                   Finally
                       File.WriteAllBytes(ini, iniOld) : File.WriteAllBytes(qslp, qslpOld)
                       F1.TextBox22.Text = mailOld : F1.TextBox1.Text = confOld : F1.Free_TextBox1.Text = freeOld
                       F1.CheckBox6.Checked = jarlOld.Item1 : F1.CheckBox7.Checked = jarlOld.Item2
                       Ui.SetField(F1, "QSLpLoadAD", loadOld)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub DesignFileSavedUnderANameLoadsTheLayoutBack()
        Ui.Run(Sub()
                   Dim baseName = Path.Combine(Ui.Dir, "QSLp", "JobTest_Yoko")
                   ' A saved design consists of the .QSLp text file plus five bitmaps that share
                   ' the same base name.
                   Dim parts = {".QSLp", "M.bmp", "T.bmp", "H.bmp", "D40.bmp", "D42.bmp"}
                   Dim loadOld = Ui.Field(F1, "QSLpLoadAD"), saveOld = Ui.Field(F1, "QSLpSaveAD"), titleOld = F1.Text
                   Dim pos = F1.PictureBox4.Location, confOld = F1.TextBox1.Text, freeOld = F1.Free_TextBox1.Text
                   Try
                       ' What SaveDialog sets after its dialog returns OK for <QSLp>\JobTest_Yoko.QSLp.
                       Ui.SetField(F1, "QSLpSaveAD", baseName & ".QSLp")
                       Ui.SetField(F1, "QSLpFileName", baseName)
                       F1.TextBox1.Text = "Design test" : F1.Free_TextBox1.Text = "5=9"
                       ' All six files must exist afterwards, and the check reports the first
                       ' missing path.
                       Ui.Invoke(F1, "QSLp_SAVE_A")
                       For Each p In parts
                           Assert.True(File.Exists(baseName & p), baseName & p)
                       Next
                       ' The frame moves by (7,5) and both texts change, so each later check can
                       ' only pass if the load undid that change.
                       F1.PictureBox4.Location = pos + New Size(7, 5) : F1.TextBox1.Text = "moved" : F1.Free_TextBox1.Text = ""
                       ' Button5 after its dialog returned OK for that file.
                       Ui.SetField(F1, "QSLpLoadAD", baseName & ".QSLp")
                       Ui.Invoke(F1, "QSLp_LOAD_A")
                       Assert.Equal(pos, F1.PictureBox4.Location)
                       Assert.Equal("Design test", F1.TextBox1.Text)
                       Assert.Equal("5=9", F1.Free_TextBox1.Text)
                       ' The loaded file's name ends up in the window title.
                       Assert.Contains("JobTest_Yoko.QSLp", F1.Text)
                       ' Image.FromFile keeps the file locked until disposed. Using releases it so
                       ' that the Finally block can delete it.
                       Using m = Image.FromFile(baseName & "M.bmp")
                           Assert.Equal(m.Size, F1.PictureBox1.Image.Size)
                       End Using
                   Finally
                       For Each p In parts
                           File.Delete(baseName & p)
                       Next
                       Ui.SetField(F1, "QSLpLoadAD", loadOld) : Ui.SetField(F1, "QSLpSaveAD", saveOld)
                       F1.Text = titleOld : F1.TextBox1.Text = confOld : F1.Free_TextBox1.Text = freeOld
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressBookSavedByButton66IsReadBackForThatCall()
        Ui.Run(Sub()
                   ' Button66 writes the address book entry as a file named after the call in
                   ' TextBox5, holding only the address text.
                   Dim file_ = Path.Combine(Ui.Dir, "Email_AD", "JA1WIR")
                   Dim callOld = F1.TextBox5.Text, call29Old = F1.TextBox29.Text, adOld = F1.TextBox16.Text
                   Dim ch6Old = F1.CheckBox6.Checked, t115Old = F1.TextBox115.Text
                   Try
                       F1.TextBox5.Text = "JA1WIR" : F1.TextBox16.Text = "ja1wir@example.org"
                       Ui.Click(F1.Button66)
                       ' The file holds the bare address with no key or line prefix.
                       Assert.Equal("ja1wir@example.org", File.ReadAllText(file_))
                       ' Next contact of the same call, entered without Hamlog: the call as HamData
                       ' leaves it, then the address lookup of Button23.
                       F1.TextBox16.Text = "" : F1.TextBox29.Text = "JA1WIR"
                       ' The lookup reads the call from TextBox29 and fills TextBox16 from that
                       ' call's file.
                       Ui.Invoke(F1, "EmailAD_QSLpIN")
                       Assert.Equal("ja1wir@example.org", F1.TextBox16.Text)
                   Finally
                       File.Delete(file_)
                       F1.TextBox5.Text = callOld : F1.TextBox29.Text = call29Old : F1.TextBox16.Text = adOld
                       ' CheckBox6 and TextBox115 are put back as well.
                       F1.CheckBox6.Checked = ch6Old : F1.TextBox115.Text = t115Old
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyBuildsThe583x398Card()
        Ui.Run(Sub()
                   ' The test expects the landscape card (CheckBox13) to be chosen before copying.
                   Assert.True(F1.CheckBox13.Checked)
                   Dim card = F1.PictureBox1.Image
                   CType(Ui.Field(F1, "Copy1A"), ToolStripMenuItem).PerformClick()
                   Assert.Equal(New Size(583, 398), F1.PictureBox46.Image.Size)
                   ' The copy job must leave PictureBox1 holding the very same image object.
                   Assert.Same(card, F1.PictureBox1.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub X412CopyBuildsThe1090x720Card()
        Ui.Run(Sub()
                   Assert.True(F1.CheckBox13.Checked)
                   Dim card = F1.PictureBox1.Image
                   ' The card is built on a new image of PictureBox1, copied, then the old image is put back.
                   Dim shown As New List(Of Image)
                   ' Records the image PictureBox1 holds at each repaint request, which captures
                   ' the temporary card while it is shown.
                   Dim h As InvalidateEventHandler = Sub(s, e) shown.Add(F1.PictureBox1.Image)
                   AddHandler F1.PictureBox1.Invalidated, h
                   Try
                       CType(Ui.Field(F1, "CopyX412"), ToolStripMenuItem).PerformClick()
                   Finally
                       RemoveHandler F1.PictureBox1.Invalidated, h
                   End Try
                   ' The first recorded image that is not the original card is the one the job
                   ' built.
                   Dim built = CType(shown.First(Function(i) i IsNot card), Bitmap)
                   Assert.Equal(New Size(1090, 720), built.Size)
                   ' The version stamp is drawn in black at the top left corner.
                   Assert.Contains(Enumerable.Range(0, 200).Select(Function(x) built.GetPixel(x, 12).ToArgb()), Function(c) c = Color.Black.ToArgb())
                   Assert.Same(card, F1.PictureBox1.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub DateFormatButtonCyclesABCD()
        Ui.Run(Sub()
                   Dim capOld = F1.Button36.Text, srcOld = F1.TextBox166.Text, dateOld = F1.TextBox6.Text
                   Try
                       ' Starting from A with a known date, each click moves one step through A,
                       ' B, C and D. After four clicks the date is back in A's year/month/day
                       ' form.
                       F1.Button36.Text = "A" : F1.TextBox166.Text = "2023/08/28"
                       Dim seen As New List(Of String)
                       For i = 1 To 4
                           Ui.Click(F1.Button36)
                           seen.Add(F1.Button36.Text & " " & F1.TextBox6.Text)
                       Next
                       Assert.Equal({"B 08/28/2023", "C 2023/Aug/28", "D Aug/28/2023", "A 2023/08/28"}, seen)
                   Finally
                       F1.Button36.Text = capOld : F1.TextBox166.Text = srcOld : F1.TextBox6.Text = dateOld
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub FrequencyUnitButtonCyclesMKm()
        Ui.Run(Sub()
                   Dim capOld = F1.Button14.Text, freqOld = F1.TextBox10.Text, shownOld = F1.TextBox4.Text
                   Try
                       ' Starting from M, the three clicks show kHz, then metres, then MHz again.
                       ' 3.5 MHz gives 3500 KHz and 300/3.5 ≈ 85.7, shown as 86 m.
                       F1.Button14.Text = "M" : F1.TextBox10.Text = "3.5 MHz"
                       Dim seen As New List(Of String)
                       For i = 1 To 3
                           Ui.Click(F1.Button14)
                           seen.Add(F1.TextBox4.Text)
                       Next
                       Assert.Equal({"3500 KHz", "86 m", "3.5 MHz"}, seen)
                       ' Below 1 MHz the wavelength still comes from the fractional frequency.
                       F1.Button14.Text = "K" : F1.TextBox10.Text = "0.475 MHz"
                       Ui.Click(F1.Button14)
                       Assert.Equal("632 m", F1.TextBox4.Text)
                   Finally
                       F1.Button14.Text = capOld : F1.TextBox10.Text = freqOld : F1.TextBox4.Text = shownOld
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Timer2SplitsTheCallSign()
        Ui.Run(Sub()
                   Dim boxes = {F1.TextBox261, F1.TextBox262, F1.TextBox263, F1.TextBox264, F1.TextBox265, F1.TextBox266}
                   Dim old = boxes.Select(Function(b) b.Text).ToArray(), callOld = F1.TextBox5.Text, urOld = F1.TextBox20.Text
                   Try
                       F1.TextBox5.Text = "JA1WIR"
                       ' As Button23 starts it after reading the contact.
                       F1.Timer2.Interval = 500 : F1.Timer2.Enabled = True
                       ' Pumps in 50 ms steps for at most 5 s, stopping as soon as the timer turns
                       ' itself off.
                       Dim until = DateTime.Now.AddSeconds(5)
                       While F1.Timer2.Enabled AndAlso DateTime.Now < until
                           Ui.Pump(50)
                       End While
                       ' The timer must switch itself off after its one pass, not keep firing.
                       Assert.False(F1.Timer2.Enabled)
                       Assert.Equal("JA1WIR", F1.TextBox20.Text)
                       ' Each character of the call goes into its own box, in order.
                       Assert.Equal({"J", "A", "1", "W", "I", "R"}, boxes.Select(Function(b) b.Text).ToArray())
                   Finally
                       For i = 0 To 5
                           boxes(i).Text = old(i)
                       Next
                       F1.TextBox5.Text = callOld : F1.TextBox20.Text = urOld
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub FrameTypePlacesTheQsoFieldsAndKeepsThemThere()
        Ui.Run(Sub()
                   Dim names = {"Pic47X", "Pic47Y", "A47X", "A47Y", "C47X", "C47Y", "WakuABC"}
                   ' The stored frame coordinates and the frame type are saved, along with the 13
                   ' box positions below, because the test moves all of them.
                   Dim fields = names.Select(Function(n) Ui.Field(F1, n)).ToArray()
                   Dim boxes = {F1.PictureBox47, F1.PictureBox10, F1.PictureBox11, F1.PictureBox12, F1.PictureBox13, F1.PictureBox14, F1.PictureBox15,
                                F1.PictureBox16, F1.PictureBox17, F1.PictureBox20, F1.PictureBox21, F1.PictureBox22, F1.PictureBox23}
                   Dim places = boxes.Select(Function(b) b.Location).ToArray()
                   Dim typeOld = F1.ComboBox3.SelectedIndex, t215Old = F1.TextBox215.Text, t5Old = F1.Timer5.Enabled
                   Try
                       ' The stored place of the type C frame, taken before anything moves.
                       Dim c As New Point(CInt(Ui.Field(F1, "C47X")), CInt(Ui.Field(F1, "C47Y")))
                       ' The frame of Type_A dragged elsewhere first; Timer5's pass waits until a layer is released.
                       F1.Timer5.Enabled = False
                       F1.ComboBox3.SelectedIndex = 0
                       ' The frame is moved 30 right and 20 down from the C place, so the checks
                       ' below prove that choosing type C moves it back.
                       F1.PictureBox47.Location = c + New Size(30, 20)
                       Ui.Raise(F1.PictureBox47, "MouseUp", Release)
                       Ui.Raise(F1.ComboBox3, "MouseUp", Release)
                       F1.ComboBox3.SelectedIndex = 2
                       ' Gives the form 2.5 s to handle the type change before the checks run.
                       Ui.Pump(2500)
                       Assert.Equal("C", F1.TextBox215.Text)
                       Assert.Equal(c, F1.PictureBox47.Location)
                       ' The fields are laid out at fixed offsets from the frame, for example
                       ' PictureBox12 at (2,45) and PictureBox23 at (85,165).
                       Assert.Equal(c + New Size(2, 45), F1.PictureBox12.Location)
                       Assert.Equal(c + New Size(85, 165), F1.PictureBox23.Location)
                       ' Releasing another layer runs Timer5's placing pass: the frame keeps its place.
                       Ui.Raise(F1.PictureBox48, "MouseUp", Release)
                       Ui.Pump(1000)
                       Assert.Equal(c, F1.PictureBox47.Location)
                       ' The stored C coordinates themselves must not change in this pass either.
                       Assert.Equal(c, New Point(CInt(Ui.Field(F1, "C47X")), CInt(Ui.Field(F1, "C47Y"))))
                   Finally
                       F1.Timer5.Enabled = t5Old
                       F1.ComboBox3.SelectedIndex = typeOld : F1.TextBox215.Text = t215Old
                       For i = 0 To names.Length - 1
                           Ui.SetField(F1, names(i), fields(i))
                       Next
                       For i = 0 To boxes.Length - 1
                           boxes(i).Location = places(i)
                       Next
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub FileCreatedInQSLpSaveAppearsInListBox1()
        Ui.Run(Sub()
                   ' A random 8-character part keeps an old file or list entry from passing the
                   ' test.
                   Dim name = "JobTest_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".jpg"
                   Dim file_ = Path.Combine(Ui.Dir, "QSLpSave", name)
                   Try
                       File.WriteAllBytes(file_, {1, 2, 3})
                       Dim until = DateTime.Now.AddSeconds(10)
                       ' Waits in 100 ms steps for at most 10 s for the new name to appear.
                       While Not F1.ListBox1.Items.Contains(name) AndAlso DateTime.Now < until
                           Ui.Pump(100)
                       End While
                       Assert.Contains(name, F1.ListBox1.Items.Cast(Of String))
                   Finally
                       File.Delete(file_)
                       ' The entry is also removed from the list directly, so the list is left as
                       ' it was.
                       F1.ListBox1.Items.Remove(name)
                   End Try
               End Sub)
    End Sub
End Class
