' Draws caption text into picture boxes that resize to fit it, with either a drop shadow or an
' outline, and lets the user change the font and the shadow colour through a shared right-click
' menu. The settings live as text in the ALL_TextBox controls (family, size, colour names and
' "True"/"False" style flags) and in numeric up-downs. The Paint handlers read these settings
' afresh on every paint. The menu handlers write the settings and then either draw straight onto
' PictureBox10 or invalidate the boxes so their Paint handlers redraw. ALL_CheckBox2 chooses the
' effect (unchecked for shadow, checked for outline) and also which fourth item the menu offers.
Option Explicit On
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Redraws TextBox100's text from the current settings on every paint, then sizes PictureBox10
    ''' to fit it. Any exception is caught here and shown in a message box, so a bad setting is
    ''' reported on each repaint rather than ending the program.
    ''' </summary>
    Private Sub PictureBox10_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox10.Paint
        Try
            ' Each style bit is set only when its text box holds exactly "True", which is the text
            ' Pic10b_Click writes; any other text clears the bit.
            Dim aa As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then aa = aa Or FontStyle.Bold Else aa = aa And Not (FontStyle.Bold)
            If ALL_TextBox5.Text = "True" Then aa = aa Or FontStyle.Italic Else aa = aa And Not (FontStyle.Italic)
            If ALL_TextBox6.Text = "True" Then aa = aa Or FontStyle.Underline Else aa = aa And Not (FontStyle.Underline)

            Dim aa1 As String = ALL_TextBox1.Text
            ' The size text is parsed with the current culture, the same way Pic10b_Click writes
            ' it with Size.ToString. Empty or non-numeric text, or a size of zero or less, ends
            ' this paint without a message.
            Dim aa2 As Single
            If Not Single.TryParse(ALL_TextBox2.Text, aa2) OrElse aa2 <= 0 Then Exit Sub
            Dim bb As Font = New Font(aa1, aa2, aa)
            ' aa3 is the main text colour from ALL_TextBox3 and aa8 is the shadow colour from
            ' ALL_TextBox8; ColorFromText turns each colour text into a colour.
            Dim aa3 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim aa8 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' ExtraX and ExtraY hold how far the drawing reaches past the text's own measured
            ' size, and they are added when the box is sized below.
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0

            ' In shadow mode the shadow copy is drawn first at the origin and the main text is
            ' drawn on top at the up-down offset, so an offset of (3, 2) leaves the shadow showing
            ' 3 pixels left of and 2 pixels above the main text.
            If ALL_CheckBox2.Checked = False Then
                ' Convert.ToInt32 rounds a decimal up-down value half to even, so 2.5 gives 2.
                Dim x2 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim y2 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox100.Text, bb, aa8, 0, 0)
                e.Graphics.DrawString(TextBox100.Text, bb, aa3, x2, y2)
                ' A negative offset pushes the main text past the left or top edge, and Math.Max
                ' stops it from shrinking the box: an offset of (-4, 5) gives ExtraX 0 and ExtraY
                ' 5.
                ExtraX = Math.Max(x2, 0) : ExtraY = Math.Max(y2, 0)
            Else
                ' Outline mode starts the text at (2, 2), which leaves a small margin for the
                ' outline strokes on the left and top.
                Dim x2 As Integer = 2
                Dim y2 As Integer = 2
                Dim aa9 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim x3 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim y3 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using dd As Font = New Font(aa1, aa2, aa)
                    ' The outline is the text stamped in the ALL_TextBox9 colour at every
                    ' whole-pixel offset in a square of half-width x3, which is (2·x3+1)² draws,
                    ' so x3 = 2 gives 25. A zero x3 draws one copy at (2, 2). A negative x3 makes
                    ' the loop range empty, so no outline is drawn.
                    For i = -x3 To x3
                        For j = -x3 To x3
                            e.Graphics.DrawString(TextBox100.Text, dd, aa9, x2 + i, y2 + j)
                        Next
                    Next
                    ' The main text goes on top at (2 + y3, 2 + y3), so y3 shifts it diagonally
                    ' against the outline.
                    e.Graphics.DrawString(TextBox100.Text, dd, aa3, x2 + y3, y2 + y3)
                End Using
                aa9.Dispose()
                ' The box grows by the 2-pixel margin plus the larger of the outline width and the
                ' offset: x3 = 2 and y3 = 1 give 4 in each direction, and if both are negative it
                ' grows by 2.
                ExtraX = x2 + Math.Max(Math.Max(x3, y3), 0) : ExtraY = y2 + Math.Max(Math.Max(x3, y3), 0)

            End If

            ' The box size comes from measuring the text in the drawn family, size and style,
            ' wrapped at 580 pixels, plus 3 and the shadow or outline offsets of the drawing
            ' above. A measured 120.4 × 18.6 with no offset gives a box of 123 × 22 after CInt
            ' rounding.
            Dim font1 As Font = New Font(aa1, aa2, aa)
            ' The 580×580 bitmap only supplies a Graphics to measure with, and it is disposed
            ' before the handler ends, so the text drawn onto it never reaches the screen.
            Dim bmp1 As Bitmap = New Bitmap(580, 580)
            Dim sf1 As StringFormat = New StringFormat()
            Dim width1 As Integer = 580
            Dim g1 As Graphics = Graphics.FromImage(bmp1)
            g1.DrawString(TextBox100.Text, font1, Brushes.Black, 0, 0, sf1)
            ' Passing a width of 580 makes MeasureString wrap long text, so extra lines add to the
            ' height while the measured width stays within 580.
            Dim size1 As SizeF = g1.MeasureString(TextBox100.Text, font1, width1, sf1)
            PictureBox10.Width = CInt(size1.Width + 3 + ExtraX)
            PictureBox10.Height = CInt(size1.Height + 3 + ExtraY)
            ' BringToFront keeps the resized box above any controls it now overlaps.
            PictureBox10.BringToFront()
            ' Releases the measuring objects, the font and the brushes once the box has been
            ' sized.
            g1.Dispose() : bmp1.Dispose() : font1.Dispose() : sf1.Dispose() : bb.Dispose() : aa3.Dispose() : aa8.Dispose()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox10.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Repeats PictureBox10_Paint step for step, but draws TextBox5's text into PictureBox11 using
    ''' the same shared settings. A change to the shadow, outline or sizing rules must be made in
    ''' both handlers to keep the two boxes alike.
    ''' </summary>
    Private Sub PictureBox11_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox11.Paint
        Try
            Dim aa As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then aa = aa Or FontStyle.Bold Else aa = aa And Not (FontStyle.Bold)
            If ALL_TextBox5.Text = "True" Then aa = aa Or FontStyle.Italic Else aa = aa And Not (FontStyle.Italic)
            If ALL_TextBox6.Text = "True" Then aa = aa Or FontStyle.Underline Else aa = aa And Not (FontStyle.Underline)

            Dim aa1 As String = ALL_TextBox1.Text
            Dim aa2 As Single
            ' As in PictureBox10_Paint, size text that can't be read, or a size of zero or less,
            ' skips the paint without a message.
            If Not Single.TryParse(ALL_TextBox2.Text, aa2) OrElse aa2 <= 0 Then Exit Sub
            Dim bb As Font = New Font(aa1, aa2, aa)
            Dim aa3 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim aa8 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0

            If ALL_CheckBox2.Checked = False Then
                Dim x2 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim y2 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox5.Text, bb, aa8, 0, 0)
                e.Graphics.DrawString(TextBox5.Text, bb, aa3, x2, y2)
                ExtraX = Math.Max(x2, 0) : ExtraY = Math.Max(y2, 0)
            Else
                Dim x2 As Integer = 2
                Dim y2 As Integer = 2
                Dim aa9 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim x3 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim y3 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using dd As Font = New Font(aa1, aa2, aa)
                    For i = -x3 To x3
                        For j = -x3 To x3
                            e.Graphics.DrawString(TextBox5.Text, dd, aa9, x2 + i, y2 + j)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox5.Text, dd, aa3, x2 + y3, y2 + y3)
                End Using
                aa9.Dispose()
                ExtraX = x2 + Math.Max(Math.Max(x3, y3), 0) : ExtraY = y2 + Math.Max(Math.Max(x3, y3), 0)

            End If

            ' The box is sized the same way as PictureBox10: the text is measured wrapped at 580,
            ' then 3 and the offsets found above are added.
            Dim font1 As Font = New Font(aa1, aa2, aa)
            Dim bmp1 As Bitmap = New Bitmap(580, 580)
            Dim sf1 As StringFormat = New StringFormat()
            Dim width1 As Integer = 580
            Dim g1 As Graphics = Graphics.FromImage(bmp1)
            g1.DrawString(TextBox5.Text, font1, Brushes.Black, 0, 0, sf1)
            Dim size1 As SizeF = g1.MeasureString(TextBox5.Text, font1, width1, sf1)
            PictureBox11.Width = CInt(size1.Width + 3 + ExtraX)
            PictureBox11.Height = CInt(size1.Height + 3 + ExtraY)
            PictureBox11.BringToFront()
            g1.Dispose() : bmp1.Dispose() : font1.Dispose() : sf1.Dispose() : bb.Dispose() : aa3.Dispose() : aa8.Dispose()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox11.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' A left press stores the press point plus 3 pixels, so a press at (40, 12) gives a
    ''' PictureBox10_NewSize of (43, 15).
    ''' </summary>
    Private Sub PictureBox10_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox10.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox10_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ' The shared menu is emptied on a press of any button and refilled only on a right
            ' press, so its items always match the mode at the moment of the press.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Both modes offer Pic10a, Pic10_Lain1A and Pic10b. The fourth item is Pic10c,
                ' which sets the ALL_TextBox8 shadow colour, in shadow mode, or Pic10d in outline
                ' mode.
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    ' Attaching ContextMenuStrip1 here makes the freshly filled items the menu
                    ' this box shows.
                    PictureBox10.ContextMenuStrip = Me.ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox10.ContextMenuStrip = Me.ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox10.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors PictureBox10_MouseDown for PictureBox11 and uses the same ToolStripItem objects. A
    ''' ToolStripItem belongs to one ToolStrip at a time, so Clear followed by AddRange places the
    ''' items back in ContextMenuStrip1 for whichever box was pressed.
    ''' </summary>
    Private Sub PictureBox11_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox11.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox11_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox11.ContextMenuStrip = Me.ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox11.ContextMenuStrip = Me.ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox11.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form to a layout that shows TabControl1 beside the picture area, setting
    ''' CheckBox15 first so the tests below see it checked. CheckBox13 gives a form of 1015×440 with
    ''' the panel at x 589, and CheckBox14 gives 830×630 with the panel at x 404. If both are
    ''' checked, the CheckBox14 block runs second and its size wins; if neither is checked, the form
    ''' size is left as it is.
    ''' </summary>
    Private Sub Pic10a_Click(sender As Object, e As EventArgs)
        Try
            CheckBox15.Checked = True
            If CheckBox13.Checked = True Then
                If CheckBox15.Checked = True Then
                    Me.Width = 1015
                    Me.Height = 440
                    TabControl1.Visible = True
                    TabControl1.Location = New Point(589, 2)
                    GroupBox10.Visible = False
                End If
                ' The unchecked branch shows GroupBox10 in the same spot instead, with a form 130
                ' pixels narrower here and 125 pixels narrower in the CheckBox14 block.
                If CheckBox15.Checked = False Then
                    Me.Width = 885
                    Me.Height = 440
                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(589, 2)
                    TabControl1.Visible = False
                End If
            End If
            If CheckBox14.Checked = True Then
                If CheckBox15.Checked = True Then
                    Me.Width = 830
                    Me.Height = 630
                    TabControl1.Visible = True
                    TabControl1.Location = New Point(404, 2)
                    GroupBox10.Visible = False
                End If
                If CheckBox15.Checked = False Then
                    Me.Width = 705
                    Me.Height = 630
                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(404, 2)
                    TabControl1.Visible = False
                End If
            End If
            ' The first tab is selected whichever layout applied, and Refresh repaints the form
            ' and its child controls at once, so the picture boxes' Paint handlers run as well.
            TabControl1.SelectedIndex = 0
            Me.Refresh()

        Catch ex As Exception
            MessageBox.Show("Private Sub Pic10a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    Private Sub Pic10_lain1A_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Reads the current font settings, opens a FontDialog seeded with them and, unless the dialog
    ''' is cancelled, writes the choice back into the ALL_TextBox settings that the Paint handlers
    ''' read. If Convert.ToSingle can't parse the size text, it throws before the dialog opens and
    ''' the Catch shows the message.
    ''' </summary>
    Private Sub Pic10b_Click(sender As Object, e As EventArgs)
        '出現字型對話盒並設置圖檔文字的格式
        Try
            Dim aa As FontStyle = FontStyle.Regular
            Dim aa1 As String = ALL_TextBox1.Text
            Dim aa2 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim aa3 As String = ALL_TextBox3.Text
            If ALL_TextBox4.Text = "True" Then aa = aa Or FontStyle.Bold Else aa = aa And Not (FontStyle.Bold)
            If ALL_TextBox5.Text = "True" Then aa = aa Or FontStyle.Italic Else aa = aa And Not (FontStyle.Italic)
            If ALL_TextBox6.Text = "True" Then aa = aa Or FontStyle.Underline Else aa = aa And Not (FontStyle.Underline)
            Dim font1 As Font = New Font(aa1, aa2, aa)
            Dim fontDialog1 As New FontDialog() With {
                .Font = font1,
                .Color = ColorFromText(aa3),
                .ShowColor = True
            }
            ' Any dialog result other than Cancel counts as accepted.
            If fontDialog1.ShowDialog() <> DialogResult.Cancel Then
                font1 = fontDialog1.Font
                ALL_TextBox1.Text = font1.Name
                ' Size.ToString and Convert.ToSingle both use the current culture, so the size
                ' text read back below, and by the Paint handlers, gives the same number.
                ALL_TextBox2.Text = font1.Size.ToString
                ' Each style flag is stored as "True" or "False" text, so a Bold Italic choice
                ' writes True, True and False to ALL_TextBox4, 5 and 6.
                If (font1.Style And FontStyle.Bold) = FontStyle.Bold Then
                    ALL_TextBox4.Text = "True"
                    aa = aa Or FontStyle.Bold
                Else
                    ALL_TextBox4.Text = "False"
                    aa = aa And Not (FontStyle.Bold)
                End If
                If (font1.Style And FontStyle.Italic) = FontStyle.Italic Then
                    ALL_TextBox5.Text = "True"
                    aa = aa Or FontStyle.Italic
                Else
                    ALL_TextBox5.Text = "False"
                    aa = aa And Not (FontStyle.Italic)
                End If
                If (font1.Style And FontStyle.Underline) = FontStyle.Underline Then
                    ALL_TextBox6.Text = "True"
                    aa = aa Or FontStyle.Underline
                Else
                    ALL_TextBox6.Text = "False"
                    aa = aa And Not (FontStyle.Underline)
                End If
                ' aa is then replaced by the dialog font's full Style, so the bit updates above
                ' only take effect through the text boxes. ALL_TextBox7 receives the enum's text,
                ' such as "Bold, Italic".
                aa = font1.Style
                ALL_TextBox7.Text = aa.ToString
                ' ALL_TextBox3 receives the colour's Name and shows the colour itself as its
                ' background.
                ALL_TextBox3.Text = fontDialog1.Color.Name
                ALL_TextBox3.BackColor = fontDialog1.Color
                '只直接clear所有變大的pbox 
                PictureBox10.Image = Nothing
                PictureBox11.Image = Nothing
                PictureBox12.Image = Nothing
                PictureBox13.Image = Nothing
                PictureBox14.Image = Nothing
                PictureBox15.Image = Nothing
                PictureBox16.Image = Nothing
                PictureBox17.Image = Nothing
                PictureBox20.Image = Nothing
                PictureBox21.Image = Nothing
                PictureBox22.Image = Nothing
                PictureBox23.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox34.Image = Nothing
                PictureBox35.Image = Nothing
                PictureBox37.Image = Nothing
                PictureBox38.Image = Nothing
                aa1 = ALL_TextBox1.Text
                aa2 = Convert.ToSingle(ALL_TextBox2.Text)
                ' font21 uses the newly chosen family, size and style. Text drawn with it through
                ' CreateGraphics is not kept, so the next Paint of PictureBox10 replaces it.
                Dim font21 As Font = New Font(aa1, aa2, aa)
                Dim aa5 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim aa8 As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                Dim aa6 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim aa7 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' Every listed text box's text is drawn onto PictureBox10 in shadow-then-main
                ' pairs at the same two points, (0, 0) and the up-down offset, so all the texts
                ' land on top of each other.
                Dim g1 As Graphics = PictureBox10.CreateGraphics
                g1.DrawString(TextBox100.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox100.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox102.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox102.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox104.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox104.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox106.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox106.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox110.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox110.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox112.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox112.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox114.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox114.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox116.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox116.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox122.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox122.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox33.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox33.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox5.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox5.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox6.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox6.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox7.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox7.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox8.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox8.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox10.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox10.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox4.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox4.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox11.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox11.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox123.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox123.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox27.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox27.Text, font21, aa5, aa6, aa7)
                g1.DrawString(TextBox26.Text, font21, aa8, 0, 0)
                g1.DrawString(TextBox26.Text, font21, aa5, aa6, aa7)
            End If
        Catch ex As Exception
            MessageBox.Show("Handles Button27.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick the shadow colour that the Paint handlers use in shadow mode. Choosing
    ''' Cancel leaves every setting unchanged.
    ''' </summary>
    Private Sub Pic10c_Click(sender As Object, e As EventArgs)
        Try
            Dim result1 As Windows.Forms.DialogResult = ColorDialog1.ShowDialog()
            If result1 = Windows.Forms.DialogResult.OK Then
                ALL_TextBox8.BackColor = ColorDialog1.Color
                ALL_TextBox8.Text = ColorDialog1.Color.Name
                ' ColorDialog gives a colour with no known name its ARGB as hex text in
                ' Color.Name. Each listed hex value is swapped for a named colour, and any other
                ' pick keeps its hex text, which ColorFromText reads back as that ARGB colour.
                ' The BackColor set above keeps the exact picked colour.
                If ALL_TextBox8.Text = "ffff8080" Then ALL_TextBox8.Text = "Orange"
                If ALL_TextBox8.Text = "ff804040" Then ALL_TextBox8.Text = "SaddleBrown"
                If ALL_TextBox8.Text = "ff400000" Then ALL_TextBox8.Text = "Brown"
                If ALL_TextBox8.Text = "ffffff80" Then ALL_TextBox8.Text = "Yellow"
                If ALL_TextBox8.Text = "ffff8040" Then ALL_TextBox8.Text = "Orange"
                If ALL_TextBox8.Text = "ffff8000" Then ALL_TextBox8.Text = "OrangeRed"
                If ALL_TextBox8.Text = "ff804000" Then ALL_TextBox8.Text = "Brown"
                If ALL_TextBox8.Text = "ff80ff80" Then ALL_TextBox8.Text = "Lime"
                If ALL_TextBox8.Text = "ff80ff00" Then ALL_TextBox8.Text = "LightGreen"
                If ALL_TextBox8.Text = "ff004000" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff808040" Then ALL_TextBox8.Text = "Gray"
                If ALL_TextBox8.Text = "ff00ff80" Then ALL_TextBox8.Text = "MediumSpringGreen"
                If ALL_TextBox8.Text = "ff00ff40" Then ALL_TextBox8.Text = "Lime"
                If ALL_TextBox8.Text = "ff008040" Then ALL_TextBox8.Text = "Teal"
                If ALL_TextBox8.Text = "ff004040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff80ffff" Then ALL_TextBox8.Text = "Skyblue"
                If ALL_TextBox8.Text = "ff004080" Then ALL_TextBox8.Text = "Navy"
                If ALL_TextBox8.Text = "ff408080" Then ALL_TextBox8.Text = "DarkOliveGreen"
                If ALL_TextBox8.Text = "ff0080ff" Then ALL_TextBox8.Text = "Blue"
                If ALL_TextBox8.Text = "ff0080c0" Then ALL_TextBox8.Text = "DeepSkyBlue"
                If ALL_TextBox8.Text = "ff8080ff" Then ALL_TextBox8.Text = "RoyalBlue"
                If ALL_TextBox8.Text = "ff000000" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff000040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ffff80c0" Then ALL_TextBox8.Text = "Pink"
                If ALL_TextBox8.Text = "ff8080c0" Then ALL_TextBox8.Text = "MediumBlue"
                If ALL_TextBox8.Text = "ff800040" Then ALL_TextBox8.Text = "Maroon"
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ffff80ff" Then ALL_TextBox8.Text = "Pink"
                If ALL_TextBox8.Text = "ffff0080" Then ALL_TextBox8.Text = "Red"
                If ALL_TextBox8.Text = "ff8000ff" Then ALL_TextBox8.Text = "Purple"
                If ALL_TextBox8.Text = "ff400080" Then ALL_TextBox8.Text = "Purple"

                ' Invalidate queues a repaint of each listed box, so their Paint handlers redraw
                ' with the new ALL_TextBox8 colour on the next paint cycle rather than
                ' immediately.
                PictureBox10.Invalidate()
                PictureBox11.Invalidate()
                PictureBox12.Invalidate()
                PictureBox13.Invalidate()
                PictureBox14.Invalidate()
                PictureBox15.Invalidate()
                PictureBox16.Invalidate()
                PictureBox17.Invalidate()
                PictureBox20.Invalidate()
                PictureBox21.Invalidate()
                PictureBox22.Invalidate()
                PictureBox23.Invalidate()
                PictureBox24.Invalidate()
                PictureBox25.Invalidate()
                PictureBox30.Invalidate()
                PictureBox31.Invalidate()
                PictureBox34.Invalidate()
                PictureBox35.Invalidate()
                PictureBox37.Invalidate()
                PictureBox38.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Handles Button26.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
