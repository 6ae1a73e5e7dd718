Imports System.Reflection
Imports WindowsApplication1

Public Class Form3Tests
    Private Shared ReadOnly Property F3 As Form3
        Get
            Return WindowsApplication1.My.MyProject.Forms.Form3
        End Get
    End Property

    ' Closing writes the position back into TextBox175/176, so they are restored after it.
    Private Shared Sub CloseForm3(left As String, top As String)
        F3.Close()
        F1.TextBox175.Text = left
        F1.TextBox176.Text = top
    End Sub

    ''' <summary>
    ''' Form1's background image is captured before the click so the test can check afterwards that
    ''' the same object is back in PictureBox1.
    ''' </summary>
    <Fact>
    Public Sub QslCheckShowsComposedCardAndMessages()
        Ui.Run(Sub()
                   Dim keep = {F1.CheckBox24.Checked, F1.CheckBox25.Checked}
                   Dim tabs = {F1.TabControl3.SelectedIndex, F1.TabControl2.SelectedIndex}
                   Dim texts = {F1.TextBox46.Text, F1.TextBox43.Text, F1.TextBox175.Text, F1.TextBox176.Text}
                   Try
                       F1.CheckBox24.Checked = True
                       F1.CheckBox25.Checked = True
                       F1.TabControl3.SelectedIndex = 1
                       F1.TabControl2.SelectedIndex = 2
                       F1.TextBox46.Text = "Message one"
                       F1.TextBox43.Text = "Message two"
                       Dim background = F1.PictureBox1.Image
                       ' On the "QSLp_Paste" path, Form3.Show copies Form1.PictureBox1.Image while
                       ' it still holds the composed card, so the assertions below compare Form3's
                       ' image with the captured background.
                       Ui.Invoke(F1, "QSLp_Check_Click", F1, EventArgs.Empty)
                       Ui.Pump(200)

                       Assert.True(F3.Visible)
                       Assert.Equal("Message one", F3.TextBox1.Text)
                       Assert.Equal("Message two", F3.TextBox2.Text)
                       ' Form1 puts its background back after Show; Form3 keeps the composed card.
                       Assert.Same(background, F1.PictureBox1.Image)
                       Assert.NotNull(F3.PictureBox1.Image)
                       Assert.NotSame(background, F3.PictureBox1.Image)
                       ' The expected card size swaps width and height on CheckBox14: 398 by 583
                       ' when it is checked, 583 by 398 otherwise.
                       Dim size = If(F1.CheckBox14.Checked, New Size(398, 583), New Size(583, 398))
                       Assert.Equal(size, F3.PictureBox1.Image.Size)
                   Finally
                       ' CloseForm3 runs first because closing overwrites TextBox175/176 with
                       ' Form3's position. The remaining lines then put back every control the
                       ' test changed.
                       CloseForm3(texts(2), texts(3))
                       F1.CheckBox24.Checked = keep(0)
                       F1.CheckBox25.Checked = keep(1)
                       F1.TabControl3.SelectedIndex = tabs(0)
                       F1.TabControl2.SelectedIndex = tabs(1)
                       F1.TextBox46.Text = texts(0)
                       F1.TextBox43.Text = texts(1)
                   End Try
               End Sub)
    End Sub

    ' Two cards clicked one after the other: the second Show finds Form3 open and must replace the card.
    <Fact>
    Public Sub ListBoxCardsShowInOpenForm3()
        Ui.Run(Sub()
                   Dim names = {"F3TEST_A_QSLp.jpg", "F3TEST_B_QSLp.jpg"}
                   Dim sizes = {New Size(120, 80), New Size(90, 140)}
                   Dim pos = {F1.TextBox175.Text, F1.TextBox176.Text}
                   ' OnMouseClick is protected, so it is fetched by reflection with the NonPublic
                   ' and Instance flags. Invoking it on ListBox1 raises MouseClick as a real left
                   ' click would.
                   Dim click = GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Try
                       For i = 0 To 1
                           Using bm As New Bitmap(sizes(i).Width, sizes(i).Height)
                               bm.Save(Path.Combine(Ui.Dir, "QSLpSave", names(i)), Imaging.ImageFormat.Jpeg)
                           End Using
                       Next
                       Ui.Pump(500)
                       For i = 0 To 1
                           ' The name is added only when it is missing, so the test does not
                           ' create a duplicate entry if the list already holds the file name.
                           If Not F1.ListBox1.Items.Contains(names(i)) Then F1.ListBox1.Items.Add(names(i))
                           F1.ListBox1.SelectedItem = names(i)
                           click.Invoke(F1.ListBox1, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                           Ui.Pump(100)
                           Assert.True(F3.Visible)
                           ' On the "List1_Click" path Form3 takes PictureBox46's image by
                           ' reference. The second pass expects 90 by 140 instead of 120 by 80,
                           ' which shows the open form replaced its card.
                           Assert.Same(F1.PictureBox46.Image, F3.PictureBox1.Image)
                           Assert.Equal(sizes(i), F3.PictureBox1.Image.Size)
                       Next
                   Finally
                       CloseForm3(pos(0), pos(1))
                       For Each n In names
                           ' Remove drops only the first match, so the loop repeats until no copy
                           ' of the name is left.
                           While F1.ListBox1.Items.Contains(n)
                               F1.ListBox1.Items.Remove(n)
                           End While
                           File.Delete(Path.Combine(Ui.Dir, "QSLpSave", n))
                       Next
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PositionComesFromIniBoxesAndIsWrittenBackOnClose()
        Ui.Run(Sub()
                   Dim pos = {F1.TextBox175.Text, F1.TextBox176.Text}
                   Try
                       F1.TextBox175.Text = "130"
                       ' Load converts "130" and "-5" to Left and Top, then resets the negative
                       ' Top to 20, giving (130, 20).
                       F1.TextBox176.Text = "-5"
                       ' The form is closed at this point, so Show raises Load, which reads the
                       ' position from the boxes.
                       F3.Show()
                       Assert.Equal(New Point(130, 20), F3.Location)
                       F3.Location = New Point(60, 70)
                       ' FormClosing writes Left and Top back as text, so moving the form to (60,
                       ' 70) yields "60" and "70".
                       F3.Close()
                       Assert.Equal("60", F1.TextBox175.Text)
                       Assert.Equal("70", F1.TextBox176.Text)
                   Finally
                       CloseForm3(pos(0), pos(1))
                   End Try
               End Sub)
    End Sub
End Class
