''' <summary>
''' Drives Form1's image jobs and checks the pictures they leave behind: HamQSL card exports in both
''' orientations, the banner fade of PictureBox40, the call-sign tiles behind CheckBox7, a layout
''' click with the tiles on, and the right turn of the card background. Each test records the form
''' state or files it touches and puts them back in a Finally block. Image files are opened through
''' a stream inside Using, so each file is closed before it is deleted or rewritten.
''' </summary>
Public Class ImageTests
    <Fact>
    Public Sub HamQSLItemsSaveTheirCardSizeInTheHamQSLFolder()
        Ui.Run(Sub()
                   ' Every export is looked for under this number. It is written back after each
                   ' round so that all four rounds look for the same file names.
                   Dim n = CInt(Ui.Field(F1, "eQSL_No"))
                   ' A second round with a portrait card (CheckBox14 instead of CheckBox13) saves the size turned.
                   For Each portrait In {False, True}
                       For Each size In {New Size(528, 336), New Size(800, 509)}
                           ' For example, the 528x336 size gives HamQSL528_<n>.jpg.
                           Dim jpg = Path.Combine(Ui.Dir, "HamQSL", "HamQSL" & size.Width & "_" & n & ".jpg")
                           ' A leftover file is removed first, so opening it below proves that
                           ' this click wrote it.
                           If File.Exists(jpg) Then File.Delete(jpg)
                           Try
                               F1.CheckBox13.Checked = Not portrait : F1.CheckBox14.Checked = portrait
                               ' The menu item's field name comes from the size, for example
                               ' HamQSL_528x336.
                               CType(Ui.Field(F1, "HamQSL_" & size.Width & "x" & size.Height), ToolStripMenuItem).PerformClick()
                               Using fs = File.OpenRead(jpg), img = Image.FromStream(fs)
                                   ' A portrait card is expected with width and height swapped,
                                   ' for example 336x528.
                                   Assert.Equal(If(portrait, New Size(size.Height, size.Width), size), img.Size)
                               End Using
                           Finally
                               F1.CheckBox13.Checked = True : F1.CheckBox14.Checked = False
                               Ui.SetField(F1, "eQSL_No", n)
                               If File.Exists(jpg) Then File.Delete(jpg)
                           End Try
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub BannerFadeRedrawsPictureBox40FromTheSavedBanner()
        Ui.Run(Sub()
                   Dim was = (F1.Obi1_NumericUpDown1.Value, F1.PictureBox40.Image)
                   Try
                       F1.Obi1_NumericUpDown1.Value = 0
                       Ui.Raise(F1.Obi1_NumericUpDown1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                       ' With the fade value at 0, the first pixel must equal the saved banner
                       ' bitmap's pixel unchanged.
                       Dim plain = CType(F1.PictureBox40.Image, Bitmap).GetPixel(0, 0)
                       Using fs = File.OpenRead(Path.Combine(Ui.Dir, "1010pD40.bmp")), saved As New Bitmap(fs)
                           Assert.Equal(saved.GetPixel(0, 0).ToArgb(), plain.ToArgb())
                       End Using
                       F1.Obi1_NumericUpDown1.Value = 10
                       Ui.Raise(F1.Obi1_NumericUpDown1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                       Dim faded = CType(F1.PictureBox40.Image, Bitmap)
                       ' The faded image fills the box and its first pixel has moved away from the
                       ' plain one.
                       Assert.Equal(F1.PictureBox40.Size, faded.Size)
                       Assert.NotEqual(plain, faded.GetPixel(0, 0))
                   Finally
                       F1.Obi1_NumericUpDown1.Value = was.Item1
                       F1.PictureBox40.Image = was.Item2
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CallSignTilesLoadWhenCheckBox7IsTurnedOn()
        Ui.Run(Sub()
                   Dim was = (F1.CheckBox7.Checked, F1.TextBox261.Text, F1.TextBox266.Text)
                   Dim tiles = {F1.PictureBox61, F1.PictureBox62, F1.PictureBox63, F1.PictureBox64, F1.PictureBox65, F1.PictureBox66}
                   Try
                       ' One letter in the first box and an empty last box, so both a letter tile
                       ' and the empty-box tile get picked.
                       F1.TextBox261.Text = "J" : F1.TextBox266.Text = ""
                       For Each t In tiles : t.Image = Nothing : Next
                       F1.CheckBox7.Checked = True
                       Ui.Click(F1.CheckBox7)
                       Ui.Pump(1000)
                       ' The first tile's file depends on the orientation checkbox, and the empty
                       ' sixth box maps to Xx.jpg.
                       Assert.EndsWith(If(F1.CheckBox13.Checked, "JARL_CALL\Jy.jpg", "JARL_CALL\Jt.jpg"), F1.PictureBox61.ImageLocation)
                       Assert.EndsWith("JARL_CALL\Xx.jpg", F1.PictureBox66.ImageLocation)
                       For Each t In tiles
                           Assert.True(t.Visible, t.Name)
                           Assert.NotNull(t.Image)
                           ' PictureBox shows InitialImage while an asynchronous load runs and
                           ' ErrorImage when the load fails, so neither may still be the image.
                           Assert.NotSame(t.InitialImage, t.Image)
                           Assert.NotSame(t.ErrorImage, t.Image)
                       Next
                   Finally
                       F1.TextBox261.Text = was.Item2 : F1.TextBox266.Text = was.Item3
                       F1.CheckBox7.Checked = was.Item1
                       ' Clicking again after the restore brings the tiles back to the saved on or
                       ' off state.
                       Ui.Click(F1.CheckBox7)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LayoutClickWithTilesOnLoadsEachTileOnce()
        Ui.Run(Sub()
                   Dim sample = Path.Combine(Ui.Dir, "QSLp", "Sample_Yoko")
                   Dim parts = {".QSLp", "M.bmp", "T.bmp", "H.bmp", "D40.bmp", "D42.bmp"}
                   ' The six layout files are backed up as bytes, because the save below
                   ' overwrites them.
                   Dim old = parts.Select(Function(p) File.ReadAllBytes(sample & p)).ToArray()
                   Dim fields = {"QSLpLoadAD", "QSLpSaveAD", "QSLpFileName"}.ToDictionary(Function(f) f, Function(f) Ui.Field(F1, f))
                   Dim was = (F1.CheckBox7.Checked, F1.Text)
                   Dim loads = 0
                   ' Counts the PictureBox LoadCompleted events, which the control raises once for
                   ' each finished asynchronous image load.
                   Dim count As ComponentModel.AsyncCompletedEventHandler = Sub(s, e) loads += 1
                   Try
                       ' The sample that CheckBox13 loads is first saved from the card shown, so the click changes nothing else.
                       Ui.SetField(F1, "QSLpSaveAD", sample & ".QSLp") : Ui.SetField(F1, "QSLpFileName", sample)
                       Ui.Invoke(F1, "QSLp_SAVE_A")
                       F1.CheckBox7.Checked = True
                       Ui.Pump(500)
                       ' The handler is attached only after the tiles have loaded from turning
                       ' CheckBox7 on, so those loads are not counted.
                       AddHandler F1.PictureBox61.LoadCompleted, count
                       Ui.Click(F1.CheckBox13)
                       Ui.Pump(1000)
                       ' One load means the tile was reloaded once for the layout click, not once
                       ' for each step of it.
                       Assert.Equal(1, loads)
                   Finally
                       RemoveHandler F1.PictureBox61.LoadCompleted, count
                       For i = 0 To parts.Length - 1 : File.WriteAllBytes(sample & parts(i), old(i)) : Next
                       For Each f In fields : Ui.SetField(F1, f.Key, f.Value) : Next
                       F1.Text = was.Item2
                       F1.CheckBox7.Checked = was.Item1
                       Ui.Click(F1.CheckBox7)
                   End Try
               End Sub)
    End Sub
    <Fact>
    Public Sub Right90TurnsTheCardBackgroundAndTheProgramGoesOn()
        Ui.Run(Sub()
                   Dim was = F1.PictureBox1.Image
                   Try
                       Dim size = was.Size
                       CType(Ui.Field(F1, "Pic1_R90"), ToolStripMenuItem).PerformClick()
                       Assert.Equal(New Size(size.Height, size.Width), F1.PictureBox1.Image.Size)
                       ' Forces a repaint with the turned image, which must complete without an
                       ' exception.
                       F1.Refresh()
                   Finally
                       F1.PictureBox1.Image = was
                   End Try
               End Sub)
    End Sub
End Class
