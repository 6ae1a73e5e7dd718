''' <summary>
''' Checks the card's layer PictureBoxes as a user works them: text drawn in the chosen font with
''' the box sized to the text, the right-press menu built from each layer's mode box, left drags
''' that move a layer and its stored X field, switches that show and hide layers, and the QSL number
''' layers in the shared ALL style. Cases are kept in object arrays with one row per layer, whose
''' columns are cast back at the top of each loop. Every test saves the boxes and locations it
''' changes and restores them in Finally, so the order of the tests does not matter.
''' </summary>
Public Class LayerTests
    <Fact>
    Public Sub CallSignLayerDrawsItsTextInTheMyFont()
        Ui.Run(Sub()
                   Dim old = {F1.My_TextBox1.Text, F1.My_TextBox2.Text, F1.My_TextBox3.Text, F1.My_TextBox4.Text}
                   Dim de = F1.My_CheckBox3.Checked
                   Try
                       ' Font, size, colour and bold, in the order of the four boxes. The "True"
                       ' bold matches the FontStyle.Bold used for the width check below.
                       F1.My_TextBox1.Text = "Arial" : F1.My_TextBox2.Text = "20" : F1.My_TextBox3.Text = "Red" : F1.My_TextBox4.Text = "True"
                       Dim widths As New List(Of Integer)
                       For Each withDe In {False, True}
                           F1.My_CheckBox3.Checked = withDe
                           Using bmp As New Bitmap(600, 100)
                               F1.PictureBox5.DrawToBitmap(bmp, New Rectangle(0, 0, 600, 100))
                               F1.PictureBox5.DrawToBitmap(bmp, New Rectangle(0, 0, 600, 100))
                               ' Looks inside the layer's own bounds for any strongly red pixel
                               ' (red above 200, green below 80).
                               Dim red = Enumerable.Range(0, F1.PictureBox5.Width).Any(Function(x) Enumerable.Range(0, F1.PictureBox5.Height).Any(Function(y) bmp.GetPixel(x, y).R > 200 AndAlso bmp.GetPixel(x, y).G < 80))
                               Assert.True(red, "no red text drawn")
                           End Using
                           Using g = F1.PictureBox5.CreateGraphics(), fnt As New Font("Arial", 20, FontStyle.Bold)
                               g.TextRenderingHint = Text.TextRenderingHint.AntiAlias
                               ' The expected width is the measured call text, with "de " in front
                               ' when the mode box is on, plus 15, allowing 2 pixels either way.
                               Dim w = g.MeasureString(If(withDe, "de ", "") & "JA1TST", fnt).Width + 15
                               Assert.InRange(F1.PictureBox5.Width, CInt(w) - 2, CInt(w) + 2)
                           End Using
                           widths.Add(F1.PictureBox5.Width)
                       Next
                       ' The second pass had the prefix on, so its box must be wider than in the
                       ' first pass.
                       Assert.True(widths(1) > widths(0), "the ""de "" prefix of My_CheckBox3 is not drawn")
                   Finally
                       F1.My_TextBox1.Text = old(0) : F1.My_TextBox2.Text = old(1) : F1.My_TextBox3.Text = old(2) : F1.My_TextBox4.Text = old(3)
                       F1.My_CheckBox3.Checked = de
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RightPressOffersTheGroupItemsByItsModeBox()
        Ui.Run(Sub()
                   ' layer, its mode box, first item, item offered without / with the mode box
                   Dim cases = {
                       New Object() {F1.PictureBox5, F1.My_CheckBox2, "Pic5a", "Pic5c", "Pic5d"},
                       New Object() {F1.PictureBox36, F1.HQ2_CheckBox2, "Pic36a", "Pic36c", "Pic36d"},
                       New Object() {F1.PictureBox33, F1.HQ1_CheckBox2, "Pic33a", "Pic33c", "Pic33d"},
                       New Object() {F1.PictureBox26, F1.Rig_CheckBox2, "Pic26a", "Pic26c", "Pic26d"},
                       New Object() {F1.PictureBox28, F1.Qth_CheckBox2, "Pic28a", "Pic28c", "Pic28d"},
                       New Object() {F1.PictureBox34, F1.ALL_CheckBox2, "Pic34a", "Pic34c", "Pic34d"},
                       New Object() {F1.PictureBox30, F1.ALL_CheckBox2, "Pic30b", "Pic30c", "Pic30d"}}
                   For Each c In cases
                       ' The mode box state is saved here and restored in Finally after both
                       ' passes.
                       Dim layer As PictureBox = c(0), box As CheckBox = c(1), was = box.Checked
                       Try
                           For Each on_ In {False, True}
                               box.Checked = on_
                               Ui.Raise(layer, "MouseDown", New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0))
                               Dim items = F1.ContextMenuStrip1.Items
                               ' The first item of the menu is always the group's first item, in
                               ' either state of the mode box.
                               Assert.Same(Ui.Field(F1, c(2)), items(0))
                               ' The last item depends on the mode box: column 3 (for example
                               ' Pic5c) when it is off, column 4 (Pic5d) when it is on.
                               Assert.Same(Ui.Field(F1, c(If(on_, 4, 3))), items(items.Count - 1))
                               Assert.Same(F1.ContextMenuStrip1, layer.ContextMenuStrip)
                           Next
                       Finally
                           box.Checked = was
                       End Try
                   Next
                   Ui.Raise(F1.PictureBox47, "MouseDown", New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0))
                   ' The frame layer's menu holds exactly one item.
                   Assert.Same(Ui.Field(F1, "Pic47a"), F1.ContextMenuStrip1.Items.Cast(Of ToolStripItem).Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub LeftDragMovesTheLayer()
        Ui.Run(Sub()
                   For Each p In {F1.PictureBox5, F1.PictureBox38, F1.PictureBox47}
                       Dim was = p.Location
                       Try
                           ' The press lands at (4,5) inside the layer, and the cursor then moves
                           ' to client point (120,90).
                           Ui.Raise(p, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 4, 5, 0))
                           Cursor.Position = F1.PointToScreen(New Point(120, 90))
                           Ui.Raise(p, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 4, 5, 0))
                           ' The expected place is the cursor point less (7,8): (120,90) gives
                           ' (113,82).
                           Dim want = F1.PointToClient(Cursor.Position) - New Size(7, 8)
                           Assert.Equal(want, p.Location)
                           ' Cutting the 10 characters of "PictureBox" leaves the number, so
                           ' PictureBox38 maps to the field Pic38X.
                           Dim n = p.Name.Substring(10)
                           Assert.Equal(want.X, CInt(Ui.Field(F1, "Pic" & n & "X")))
                       Finally
                           p.Location = was
                       End Try
                   Next
               End Sub)
    End Sub
    <Fact>
    Public Sub LayerSwitchesShowAndHideTheirLayerOnClick()
        Ui.Run(Sub()
                   ' switch, layer, caption when on / off (Nothing: caption stays), the switch that follows it and its second layer
                   Dim cases = {
                       New Object() {F1.Ur_CheckBox1, F1.PictureBox6, "ON", "OFF", Nothing, Nothing},
                       New Object() {F1.F1_CheckBox1, F1.PictureBox38, "ON", "OFF", Nothing, Nothing},
                       New Object() {F1.GL_CheckBox1, F1.PictureBox37, Nothing, Nothing, Nothing, Nothing},
                       New Object() {F1.HQ1_CheckBox1, F1.PictureBox33, Nothing, Nothing, Nothing, Nothing},
                       New Object() {F1.HQ2_CheckBox1, F1.PictureBox36, Nothing, Nothing, Nothing, Nothing},
                       New Object() {F1.CheckBox3, F1.PictureBox28, Nothing, Nothing, F1.Qth_CheckBox1, F1.PictureBox29},
                       New Object() {F1.Qth_CheckBox1, F1.PictureBox28, Nothing, Nothing, F1.CheckBox3, F1.PictureBox29},
                       New Object() {F1.Rig_CheckBox1, F1.PictureBox26, Nothing, Nothing, F1.CheckBox2, F1.PictureBox27}}
                   For Each c In cases
                       Dim box As CheckBox = c(0), layer As PictureBox = c(1), mirror As CheckBox = c(4), layer2 As PictureBox = c(5)
                       Dim was = (box.Checked, box.Text, box.ForeColor, layer.Visible)
                       ' Rows without a paired switch get a placeholder pair that is never read.
                       Dim wasMirror = If(mirror Is Nothing, (False, False), (mirror.Checked, layer2.Visible))
                       Try
                           For Each on_ In {True, False}
                               box.Checked = on_
                               Ui.Click(box)
                               Assert.Equal(on_, layer.Visible)
                               If mirror IsNot Nothing Then
                                   ' A paired switch must follow this one and show or hide its own
                                   ' second layer.
                                   Assert.Equal(on_, mirror.Checked)
                                   Assert.Equal(on_, layer2.Visible)
                               Else
                                   Assert.Equal(If(on_, Color.Red, Color.Black), box.ForeColor)
                                   ' A Nothing caption falls back to the saved text, so for such
                                   ' rows the caption must stay unchanged.
                                   Assert.Equal(If(c(If(on_, 2, 3)), was.Item2), box.Text)
                               End If
                           Next
                       Finally
                           box.Checked = was.Item1 : box.Text = was.Item2 : box.ForeColor = was.Item3 : layer.Visible = was.Item4
                           ' In a single-line If, both statements after Then are conditional, so
                           ' layer2 is only touched when a paired switch exists.
                           If mirror IsNot Nothing Then mirror.Checked = wasMirror.Item1 : layer2.Visible = wasMirror.Item2
                       End Try
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub QslNumberLayersDrawTheirTextsInTheAllStyle()
        Ui.Run(Sub()
                   Dim old = {F1.ALL_TextBox1.Text, F1.ALL_TextBox2.Text, F1.ALL_TextBox3.Text, F1.TextBox122.Text, F1.TextBox123.Text, F1.ALL_TextBox4.Text, F1.TextBox112.Text}
                   Dim was = (F1.Qsl_CheckBox1.Checked, F1.PictureBox30.Location, F1.PictureBox31.Location, F1.ALL_CheckBox2.Checked, F1.ALL_NumericUpDown1.Value)
                   Try
                       ' A regular red Arial 20 with the mode box off, so the width checks below
                       ' measure plain text.
                       F1.ALL_TextBox1.Text = "Arial" : F1.ALL_TextBox2.Text = "20" : F1.ALL_TextBox3.Text = "Red" : F1.ALL_CheckBox2.Checked = False
                       F1.TextBox122.Text = "QSL#" : F1.TextBox123.Text = "1234567"
                       F1.Qsl_CheckBox1.Checked = True
                       Ui.Click(F1.Qsl_CheckBox1)
                       For Each p In {F1.PictureBox30, F1.PictureBox31}
                           Using bmp As New Bitmap(600, 100)
                               p.DrawToBitmap(bmp, New Rectangle(0, 0, 600, 100))
                               p.DrawToBitmap(bmp, New Rectangle(0, 0, 600, 100))
                               ' Each layer must contain at least one strongly red pixel within
                               ' its own bounds.
                               Dim red = Enumerable.Range(0, p.Width).Any(Function(x) Enumerable.Range(0, p.Height).Any(Function(y) bmp.GetPixel(x, y).R > 200 AndAlso bmp.GetPixel(x, y).G < 80))
                               Assert.True(red, p.Name & ": no red text drawn")
                           End Using
                       Next
                       Using g = F1.PictureBox31.CreateGraphics(), fnt As New Font("Arial", 20)
                           g.TextRenderingHint = Text.TextRenderingHint.AntiAlias
                           ' The expected width is the measured seven-digit text plus 3, allowing
                           ' 2 pixels either way.
                           Assert.InRange(F1.PictureBox31.Width, CInt(g.MeasureString("1234567", fnt).Width + 3) - 2, CInt(g.MeasureString("1234567", fnt).Width + 3) + 2)
                       End Using
                       Assert.True(F1.PictureBox31.Width > F1.PictureBox30.Width, "the box does not follow its text")
                       ' Bold text drawn at a drop offset of 5 still fits: the box is measured in bold and grows by the offset.
                       F1.ALL_TextBox4.Text = "True" : F1.ALL_NumericUpDown1.Value = 5 : F1.TextBox112.Text = "JA1TST 599"
                       Using bmp As New Bitmap(580, 580), g = Graphics.FromImage(bmp), fnt As New Font("Arial", 20, FontStyle.Bold), sf As New StringFormat
                           F1.PictureBox22.DrawToBitmap(bmp, New Rectangle(0, 0, 580, 100))
                           ' The box must be at least the bold text's measured width, wrapped at
                           ' 580, plus the drop offset of 5.
                           Assert.True(F1.PictureBox22.Width >= CInt(g.MeasureString("JA1TST 599", fnt, 580, sf).Width) + 5, "bold text at a drop offset is clipped")
                       End Using
                       ' An emptied size box ends the paint quietly, with no message box on each repaint.
                       F1.ALL_TextBox2.Text = ""
                       ' There is no assertion in this loop: the test passes as long as both draws
                       ' return.
                       For Each p In {F1.PictureBox31, F1.PictureBox22}
                           Using bmp As New Bitmap(600, 100)
                               p.DrawToBitmap(bmp, New Rectangle(0, 0, 600, 100))
                           End Using
                       Next
                   Finally
                       F1.ALL_TextBox1.Text = old(0) : F1.ALL_TextBox2.Text = old(1) : F1.ALL_TextBox3.Text = old(2)
                       F1.TextBox122.Text = old(3) : F1.TextBox123.Text = old(4) : F1.ALL_TextBox4.Text = old(5) : F1.TextBox112.Text = old(6)
                       F1.Qsl_CheckBox1.Checked = was.Item1 : F1.ALL_CheckBox2.Checked = was.Item4 : F1.ALL_NumericUpDown1.Value = was.Item5
                       ' Clicking again applies the restored switch state. The layer locations are
                       ' set after it, so they are the last values written.
                       Ui.Click(F1.Qsl_CheckBox1)
                       F1.PictureBox30.Location = was.Item2 : F1.PictureBox31.Location = was.Item3
                   End Try
               End Sub)
    End Sub
End Class
