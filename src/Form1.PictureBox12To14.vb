' Draws three movable text captions in picture boxes and keeps them in step with shared style
' controls. Each Paint handler reads the font name, size, style flags and colours from the ALL_
' text boxes. It draws its own caption either with a drop shadow or with an outline, chosen by
' ALL_CheckBox2, then resizes its picture box to fit the measured text. The colour button and the
' numeric up-downs only invalidate picture boxes, so their changes reach the screen through the
' Paint handlers. Dragging depends on MouseDown storing a grab offset that MouseMove then
' subtracts from the cursor position.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick the outline colour. The colour is stored as text in ALL_TextBox9, which
    ''' the outline branch of each Paint handler turns back into a brush. A cancelled dialog leaves
    ''' everything unchanged.
    ''' </summary>
    Private Sub Button65_MouseClick(sender As Object, e As MouseEventArgs) Handles Button65.MouseClick
        Try
            Dim drrr As DialogResult = ColorDialog1.ShowDialog()
            If drrr = DialogResult.OK Then
                ' The swatch keeps the exact picked colour. The text, after the mapping below, may
                ' name a different colour, and the Paint handlers use the text.
                ALL_TextBox9.BackColor = ColorDialog1.Color
                ALL_TextBox9.Text = ColorDialog1.Color.Name

                ' ColorDialog1.Color.Name gives a hex ARGB string for a colour that has no known
                ' name. These checks put a known name in place of some hex values; a value left
                ' as hex is read back by ColorFromText as that ARGB colour.
                If ALL_TextBox9.Text = "ffff8080" Then ALL_TextBox9.Text = "Orange"
                ' The checks run in order on the current text. No replacement name equals a hex
                ' key, so at most one replacement applies to a given pick.
                If ALL_TextBox9.Text = "ff804040" Then ALL_TextBox9.Text = "SaddleBrown"
                If ALL_TextBox9.Text = "ff400000" Then ALL_TextBox9.Text = "Brown"
                If ALL_TextBox9.Text = "ffffff80" Then ALL_TextBox9.Text = "Yellow"
                If ALL_TextBox9.Text = "ffff8040" Then ALL_TextBox9.Text = "Orange"
                If ALL_TextBox9.Text = "ffff8000" Then ALL_TextBox9.Text = "OrangeRed"
                If ALL_TextBox9.Text = "ff804000" Then ALL_TextBox9.Text = "Brown"
                If ALL_TextBox9.Text = "ff80ff80" Then ALL_TextBox9.Text = "Lime"
                If ALL_TextBox9.Text = "ff80ff00" Then ALL_TextBox9.Text = "LightGreen"
                If ALL_TextBox9.Text = "ff004000" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff808040" Then ALL_TextBox9.Text = "Gray"
                If ALL_TextBox9.Text = "ff00ff80" Then ALL_TextBox9.Text = "MediumSpringGreen"
                If ALL_TextBox9.Text = "ff00ff40" Then ALL_TextBox9.Text = "Lime"
                If ALL_TextBox9.Text = "ff008040" Then ALL_TextBox9.Text = "Teal"
                If ALL_TextBox9.Text = "ff004040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff80ffff" Then ALL_TextBox9.Text = "Skyblue"
                If ALL_TextBox9.Text = "ff004080" Then ALL_TextBox9.Text = "Navy"
                If ALL_TextBox9.Text = "ff408080" Then ALL_TextBox9.Text = "DarkOliveGreen"
                If ALL_TextBox9.Text = "ff0080ff" Then ALL_TextBox9.Text = "Blue"
                If ALL_TextBox9.Text = "ff0080c0" Then ALL_TextBox9.Text = "DeepSkyBlue"
                If ALL_TextBox9.Text = "ff8080ff" Then ALL_TextBox9.Text = "RoyalBlue"
                If ALL_TextBox9.Text = "ff000000" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff000040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ffff80c0" Then ALL_TextBox9.Text = "Pink"
                If ALL_TextBox9.Text = "ff8080c0" Then ALL_TextBox9.Text = "MediumBlue"
                If ALL_TextBox9.Text = "ff800040" Then ALL_TextBox9.Text = "Maroon"
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ffff80ff" Then ALL_TextBox9.Text = "Pink"
                If ALL_TextBox9.Text = "ffff0080" Then ALL_TextBox9.Text = "Red"
                If ALL_TextBox9.Text = "ff8000ff" Then ALL_TextBox9.Text = "Purple"
                If ALL_TextBox9.Text = "ff400080" Then ALL_TextBox9.Text = "Purple"

                ' Invalidate only queues a repaint. Each listed box then redraws through its Paint
                ' handler, which reads ALL_TextBox9 again.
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
            ' Any exception from the dialog or the repaint requests is shown with the handler name
            ' instead of being propagated.
            MessageBox.Show("Handles Button65.MouseClick" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown1 gives the text's horizontal offset from its shadow in shadow mode.
    ''' Releasing the mouse on it queues repaints so the new value shows. This handler runs only on
    ''' a mouse release, not on typed values.
    ''' </summary>
    Private Sub ALL_NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles ALL_NumericUpDown1.MouseUp
        Try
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

        Catch ex As Exception
            MessageBox.Show("Handles ALL_NumericUpDown1.MouseUp" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' Same repaint set as the first up-down. ALL_NumericUpDown2 gives the text's vertical offset
    ''' from its shadow in shadow mode.
    ''' </summary>
    Private Sub ALL_NumericUpDown2_MouseUp(sender As Object, e As MouseEventArgs) Handles ALL_NumericUpDown2.MouseUp
        Try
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

        Catch ex As Exception
            MessageBox.Show("Handles ALL_NumericUpDown2.MouseUp" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown3 gives the outline thickness, bi in the Paint handlers. Releasing the
    ''' mouse repaints the same set of boxes.
    ''' </summary>
    Private Sub ALL_NumericUpDown3_MouseUp(sender As Object, e As MouseEventArgs) Handles ALL_NumericUpDown3.MouseUp
        Try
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

        Catch ex As Exception
            MessageBox.Show("Handles ALL_NumericUpDown3.MouseUp" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown4 gives how far the text is shifted inside its outline, ad in the Paint
    ''' handlers. Releasing the mouse repaints the same set of boxes.
    ''' </summary>
    Private Sub ALL_NumericUpDown4_MouseUp(sender As Object, e As MouseEventArgs) Handles ALL_NumericUpDown4.MouseUp
        Try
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

        Catch ex As Exception
            MessageBox.Show("Handles ALL_NumericUpDown4.MouseUp" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' Each key release repaints PictureBox1, so an edit shows while it is being typed.
    ''' </summary>
    Private Sub TextBox6_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox6.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Selecting all on click lets the next keystroke replace the whole value.
    ''' </summary>
    Private Sub TextBox6_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox6.MouseClick
        TextBox6.SelectAll()
    End Sub

    Private Sub TextBox7_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox7_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox7.MouseClick
        TextBox7.SelectAll()
    End Sub

    Private Sub TextBox8_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox8.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox8_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox8.MouseClick
        TextBox8.SelectAll()
    End Sub

    ''' <summary>
    ''' Same pattern as the other text boxes: a key release repaints PictureBox1.
    ''' </summary>
    Private Sub TextBox4_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox4.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox4_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox4.MouseClick
        TextBox4.SelectAll()
    End Sub

    Private Sub TextBox11_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox11.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox11_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox11.MouseClick
        TextBox11.SelectAll()
    End Sub

    ''' <summary>
    ''' Draws the text of TextBox102 and sizes PictureBox12 to fit it. A style is on only when its
    ''' ALL_ text box holds exactly "True", so "true" or any other text leaves that style off.
    ''' </summary>
    Private Sub PictureBox12_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox12.Paint
        Try
            Dim FS = FontStyle.Regular
            ' FS starts as Regular, so the And Not branches leave it unchanged and only the Or
            ' branches add flags. For example, Bold and Italic together give Bold Or Italic.
            If ALL_TextBox4.Text = "True" Then FS = FS Or FontStyle.Bold Else FS = FS And Not FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then FS = FS Or FontStyle.Italic Else FS = FS And Not FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then FS = FS Or FontStyle.Underline Else FS = FS And Not FontStyle.Underline

            Dim FName As String = ALL_TextBox1.Text
            ' An empty, non-numeric or non-positive size ends this paint here, without a message
            ' box, and the caption is not drawn.
            Dim FSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, FSize) OrElse FSize <= 0 Then Exit Sub
            Dim FF As Font = New Font(FName, FSize, FS)
            ' The text colour comes from ALL_TextBox3 and the shadow colour from ALL_TextBox8.
            ' Both brushes are disposed only after the measuring step.
            Dim sb As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim sbB As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0


            ' Shadow mode draws the shadow first at the origin, then the text on top at the
            ' up-down offset. With x = 4 and y = 3, the text sits 4 pixels right of and 3 below
            ' its shadow.
            If ALL_CheckBox2.Checked = False Then
                ' Convert.ToInt32 rounds a fractional Decimal to the nearest even integer, so 2.5
                ' gives 2.
                Dim x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint =
                              TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox102.Text, FF, sbB, 0, 0)
                e.Graphics.DrawString(TextBox102.Text, FF, sb, x, y)
                ' Only positive offsets enlarge the box. With x = -5, the text starts 5 pixels
                ' left of the box edge and ExtraX stays 0.
                ExtraX = Math.Max(x, 0) : ExtraY = Math.Max(y, 0)
            Else
                ' Outline mode ignores the first two up-downs. It starts at (2, 2) so that outline
                ' copies at offsets down to -2 stay inside the box.
                Dim x As Integer = 2
                Dim y As Integer = 2
                Dim sbC As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim bi As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim ad As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                e.Graphics.TextRenderingHint =
                              TextRenderingHint.AntiAlias
                Using fontToMeasure As Font = New Font(FName, FSize, FS)

                    ' Draws (2*bi+1)^2 copies in the outline colour over a square of offsets. For
                    ' example, bi = 2 gives 25 copies from (0, 0) to (4, 4). A negative bi leaves
                    ' both loops empty, so no outline is drawn. The cost grows with the square of
                    ' bi.
                    For I = -bi To bi
                        For I2 = -bi To bi
                            e.Graphics.DrawString(TextBox102.Text, fontToMeasure, sbC, x + I, y + I2)
                        Next
                    Next

                    ' The main text is drawn on top of the outline copies, shifted by ad on both
                    ' axes. With ad = 0 it sits centred in the ring.
                    e.Graphics.DrawString(TextBox102.Text, fontToMeasure, sb, x + ad, y + ad)

                End Using
                sbC.Dispose()
                ' Adds room for the larger of bi and ad beyond the start point, with negative
                ' values counted as 0. For example, bi = 3 and ad = 1 give ExtraX = ExtraY = 2 + 3
                ' = 5.
                ExtraX = x + Math.Max(Math.Max(bi, ad), 0) : ExtraY = y + Math.Max(Math.Max(bi, ad), 0)
            End If

            ' The size is measured with the drawn style, and the shadow or outline offset is added
            ' to the 3-pixel margin, so the drawn text fits inside the control.
            Dim ff2 As Font = New Font(FName, FSize, FS)
            ' The bitmap exists only to supply a Graphics for measuring. Its 580 by 580 size does
            ' not clip the measured result.
            Dim bmp As Bitmap = New Bitmap(580, 580)
            Dim strFormat As StringFormat = New StringFormat()

            Dim maxWidth As Integer = 580

            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawString(TextBox102.Text, ff2, Brushes.Black, 0, 0, strFormat)
            ' With a layout width of 580, the text wraps to lines no wider than 580. The width
            ' stays under 583 plus the offset while the height grows with the line count.
            Dim stringSize = g.MeasureString(TextBox102.Text, ff2, maxWidth, strFormat)
            g.Dispose()
            bmp.Dispose()
            ff2.Dispose()
            strFormat.Dispose()
            FF.Dispose()
            sb.Dispose()
            sbB.Dispose()

            ' CInt rounds to the nearest integer. A measured width of 120.4, plus 3, plus an
            ' ExtraX of 5, gives 128. BringToFront keeps this caption above overlapping controls
            ' each time it paints.
            PictureBox12.Width = CInt(stringSize.Width + 3 + ExtraX)
            PictureBox12.Height = CInt(stringSize.Height + 3 + ExtraY)
            PictureBox12.BringToFront()

        Catch ex As Exception
            ' Failures such as a style the font family cannot supply show a message box, and the
            ' box keeps its previous size.
            MessageBox.Show("Handles PictureBox12.Paint" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' Same drawing and sizing as PictureBox12_Paint, but for TextBox6's text in PictureBox13. The
    ''' three Paint handlers differ only in their source text box and target control, so a change to
    ''' one must be repeated in the others.
    ''' </summary>
    Private Sub PictureBox13_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox13.Paint
        Try
            Dim FS = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then FS = FS Or FontStyle.Bold Else FS = FS And Not FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then FS = FS Or FontStyle.Italic Else FS = FS And Not FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then FS = FS Or FontStyle.Underline Else FS = FS And Not FontStyle.Underline

            Dim FName As String = ALL_TextBox1.Text
            Dim FSize As Single
            ' Same early exit: without a valid positive size, nothing is drawn and the box keeps
            ' its previous size.
            If Not Single.TryParse(ALL_TextBox2.Text, FSize) OrElse FSize <= 0 Then Exit Sub
            Dim FF As Font = New Font(FName, FSize, FS)
            Dim sb As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim sbB As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0


            If ALL_CheckBox2.Checked = False Then
                Dim x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint =
                              TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox6.Text, FF, sbB, 0, 0)
                e.Graphics.DrawString(TextBox6.Text, FF, sb, x, y)
                ExtraX = Math.Max(x, 0) : ExtraY = Math.Max(y, 0)
            Else
                Dim x As Integer = 2
                Dim y As Integer = 2
                Dim sbC As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim bi As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim ad As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                e.Graphics.TextRenderingHint =
                              TextRenderingHint.AntiAlias
                Using fontToMeasure As Font = New Font(FName, FSize, FS)

                    ' Same outline square as above. With bi = 1, nine copies are drawn from (1, 1)
                    ' to (3, 3).
                    For I = -bi To bi
                        For I2 = -bi To bi
                            e.Graphics.DrawString(TextBox6.Text, fontToMeasure, sbC, x + I, y + I2)
                        Next
                    Next

                    e.Graphics.DrawString(TextBox6.Text, fontToMeasure, sb, x + ad, y + ad)

                End Using
                sbC.Dispose()
                ExtraX = x + Math.Max(Math.Max(bi, ad), 0) : ExtraY = y + Math.Max(Math.Max(bi, ad), 0)
            End If

            Dim ff2 As Font = New Font(FName, FSize, FS)
            Dim bmp As Bitmap = New Bitmap(580, 580)
            Dim strFormat As StringFormat = New StringFormat()

            Dim maxWidth As Integer = 580

            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawString(TextBox6.Text, ff2, Brushes.Black, 0, 0, strFormat)
            ' Wrapping at 580 means a long caption grows taller rather than wider.
            Dim stringSize = g.MeasureString(TextBox6.Text, ff2, maxWidth, strFormat)
            g.Dispose()
            bmp.Dispose()
            ff2.Dispose()
            strFormat.Dispose()
            FF.Dispose()
            sb.Dispose()
            sbB.Dispose()

            PictureBox13.Width = CInt(stringSize.Width + 3 + ExtraX)
            PictureBox13.Height = CInt(stringSize.Height + 3 + ExtraY)
            PictureBox13.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox13.Paint" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' A left press stores the grab point plus 3 in PictureBox12_NewSize, and MouseMove subtracts
    ''' it from the cursor. For example, a grab at (10, 5) stores (13, 8). A cursor at form point
    ''' (200, 100) then places the box at (187, 92), with the cursor 3 pixels right of and below the
    ''' grab point.
    ''' </summary>
    Private Sub PictureBox12_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox12.MouseDown
        Try
            If e.Button = MouseButtons.Left Then PictureBox12_NewSize = New Size(e.X + 3, e.Y + 3)

            ' The menu is emptied on every press, including a left press, and refilled only on a
            ' right press. A right press therefore leaves it holding just the items for the
            ' current mode.
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                ' Shadow mode ends the menu with Pic10c and outline mode with Pic10d. The first
                ' three items are the same in both modes.
                If ALL_CheckBox2.Checked = False Then

                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    ' The single ContextMenuStrip1 is attached to whichever caption box was last
                    ' right-clicked.
                    PictureBox12.ContextMenuStrip = ContextMenuStrip1

                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox12.ContextMenuStrip = ContextMenuStrip1

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox12.MouseDown" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    Private Sub PictureBox13_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox13.MouseDown
        Try
            ' Same grab offset as PictureBox12, kept separately in PictureBox13_NewSize so each
            ' box drags from its own grab point.
            If e.Button = MouseButtons.Left Then PictureBox13_NewSize = New Size(e.X + 3, e.Y + 3)

            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then

                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox13.ContextMenuStrip = ContextMenuStrip1

                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox13.ContextMenuStrip = ContextMenuStrip1

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox13.MouseDown" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' The box moves only while the left button is held. PointToClient turns the screen cursor
    ''' position into form client coordinates before the grab offset is subtracted.
    ''' </summary>
    Private Sub PictureBox12_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox12.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                DirectCast(sender, PictureBox).Location = PointToClient(MousePosition) - PictureBox12_NewSize
                ' The new position is copied into Pic12X and Pic12Y after every move step.
                Pic12X = PictureBox12.Location.X
                Pic12Y = PictureBox12.Location.Y
            Catch ex As Exception
                MessageBox.Show("andles PictureBox12.MouseMove" & vbNewLine & "Error:" & ex.Message) : End Try
        End If
    End Sub

    Private Sub PictureBox13_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox13.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' Uses PictureBox13_NewSize, set by PictureBox13_MouseDown, so the press must come
                ' before the drag for the offset to match.
                DirectCast(sender, PictureBox).Location = PointToClient(MousePosition) - PictureBox13_NewSize
                Pic13X = PictureBox13.Location.X
                Pic13Y = PictureBox13.Location.Y
            Catch ex As Exception
                MessageBox.Show("andles PictureBox13.MouseMove" & vbNewLine & "Error:" & ex.Message) : End Try
        End If
    End Sub

    ''' <summary>
    ''' Third copy of the caption painter, drawing TextBox104's text into PictureBox14 and resizing
    ''' that box.
    ''' </summary>
    Private Sub PictureBox14_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox14.Paint
        Try
            Dim FS = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then FS = FS Or FontStyle.Bold Else FS = FS And Not FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then FS = FS Or FontStyle.Italic Else FS = FS And Not FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then FS = FS Or FontStyle.Underline Else FS = FS And Not FontStyle.Underline

            Dim FName As String = ALL_TextBox1.Text
            Dim FSize As Single
            ' Same early exit: an unparsable or non-positive size skips drawing and resizing.
            If Not Single.TryParse(ALL_TextBox2.Text, FSize) OrElse FSize <= 0 Then Exit Sub
            Dim FF As Font = New Font(FName, FSize, FS)
            Dim sb As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim sbB As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0


            If ALL_CheckBox2.Checked = False Then
                Dim x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint =
                              TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox104.Text, FF, sbB, 0, 0)
                e.Graphics.DrawString(TextBox104.Text, FF, sb, x, y)
                ' Same rule as the other painters: negative shadow offsets add no width or height.
                ExtraX = Math.Max(x, 0) : ExtraY = Math.Max(y, 0)
            Else
                Dim x As Integer = 2
                Dim y As Integer = 2
                Dim sbC As SolidBrush = New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim bi As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim ad As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                e.Graphics.TextRenderingHint =
                              TextRenderingHint.AntiAlias
                Using fontToMeasure As Font = New Font(FName, FSize, FS)

                    For I = -bi To bi
                        For I2 = -bi To bi
                            e.Graphics.DrawString(TextBox104.Text, fontToMeasure, sbC, x + I, y + I2)
                        Next
                    Next

                    e.Graphics.DrawString(TextBox104.Text, fontToMeasure, sb, x + ad, y + ad)

                End Using
                sbC.Dispose()
                ' Same margin rule as above: start point 2 plus the larger of bi and ad, or 2 if
                ' both are negative.
                ExtraX = x + Math.Max(Math.Max(bi, ad), 0) : ExtraY = y + Math.Max(Math.Max(bi, ad), 0)
            End If

            Dim ff2 As Font = New Font(FName, FSize, FS)
            Dim bmp As Bitmap = New Bitmap(580, 580)
            Dim strFormat As StringFormat = New StringFormat()

            Dim maxWidth As Integer = 580

            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawString(TextBox104.Text, ff2, Brushes.Black, 0, 0, strFormat)
            ' Measured with the same 580 layout width as the other two painters, so all three
            ' captions wrap at the same width.
            Dim stringSize = g.MeasureString(TextBox104.Text, ff2, maxWidth, strFormat)
            g.Dispose()
            bmp.Dispose()
            ff2.Dispose()
            strFormat.Dispose()
            FF.Dispose()
            sb.Dispose()
            sbB.Dispose()

            ' Resizes PictureBox14 after drawing, so the new size takes effect for later paints.
            PictureBox14.Width = CInt(stringSize.Width + 3 + ExtraX)
            PictureBox14.Height = CInt(stringSize.Height + 3 + ExtraY)
            PictureBox14.BringToFront()

        Catch ex As Exception
            ' Errors are shown with this handler's name, and the previous box size is kept.
            MessageBox.Show("Handles PictureBox14.Paint" & vbNewLine & "Error:" & ex.Message) : End Try
    End Sub

End Class
