' Renders shared caption settings into several picture boxes and lets the user drag some of them
' across the form. Each Paint handler builds one font from ALL_TextBox1, ALL_TextBox2 and the
' "True" flags in ALL_TextBox4 to ALL_TextBox6. It then draws its own text box's text, either as
' an offset pair or as an outlined caption depending on ALL_CheckBox2, and measures that text to
' resize its box. A drag needs MouseDown first: a left press stores a grab offset in the box's
' _NewSize field, which the matching MouseMove subtracts from the cursor while the left button
' stays down. Right presses refill the shared ContextMenuStrip1 and attach it to the pressed box.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.ComponentModel.Design
Imports System.Security.Permissions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints TextBox7's text and then sizes PictureBox15 to fit it, so every repaint both redraws
    ''' and may resize the box. Any exception is caught and shown in a message box that names this
    ''' handler. Because Paint runs again on each redraw, the same failure can bring up its dialog
    ''' repeatedly.
    ''' </summary>
    Private Sub PictureBox15_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox15.Paint
        Try
            ' The style starts as Regular, and each of the three text boxes adds one flag only
            ' when its text equals "True". Any other text, including empty text, leaves that flag
            ' off. With ALL_TextBox4 and ALL_TextBox6 both "True", the result is Bold Or
            ' Underline.
            Dim Font_Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Bold
            Else
                Font_Style = Font_Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Italic
            Else
                Font_Style = Font_Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Underline
            Else
                Font_Style = Font_Style And Not FontStyle.Underline
            End If
            ' The caption itself comes from TextBox7.
            Dim FontName As String = ALL_TextBox1.Text
            ' Empty or non-numeric size text, or a size of zero or less, ends this paint here,
            ' which skips both the drawing and the resizing.
            Dim DrawSize As Single
            ' The size text is parsed with the current culture's number format. TryParse fills
            ' DrawSize only when it returns True, and the second test rejects zero and negative
            ' sizes.
            If Not Single.TryParse(ALL_TextBox2.Text, DrawSize) OrElse DrawSize <= 0 Then Exit Sub
            ' This font is used only by the two-pass drawing below. The outline branch builds its
            ' own copy in a Using block, and the measuring step later makes a third font with the
            ' same family, size and style.
            Dim myFont As New Font(FontName, DrawSize, Font_Style)
            ' The foreground brush takes its colour from the text of ALL_TextBox3, and the
            ' back-copy brush from ALL_TextBox8. Both texts go through ColorFromText.
            Dim myColor As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim BacColor1 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' ExtraX and ExtraY collect the room the chosen drawing mode needs beyond the measured
            ' text. They are added to the box size at the end, and stay 0 unless a branch sets
            ' them.
            Dim ExtraX As Integer = 0
            Dim ExtraY As Integer = 0
            ' An unchecked ALL_CheckBox2 selects two-pass mode. The text is drawn once at the
            ' origin with the ALL_TextBox8 brush, then again at the offset from the two numeric
            ' controls with the foreground brush, so the second copy lands on top.
            If ALL_CheckBox2.Checked = False Then
                ' Convert.ToInt32 rounds the Decimal value half to even, so an offset of 2.5
                ' becomes 2 and 3.5 becomes 4.
                Dim xx As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yy As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' Antialiasing is set on the event's Graphics before drawing. The measuring
                ' Graphics further down keeps its default hint, so the measured size does not
                ' depend on this setting.
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox7.Text, myFont, BacColor1, 0, 0)
                e.Graphics.DrawString(TextBox7.Text, myFont, myColor, CSng(xx), CSng(yy))
                ' Only positive offsets widen the box, because the first copy always starts at the
                ' origin. With xx = 3 and yy = -2, the box gains 3 px of width and no height, and
                ' the shifted copy starts 2 px above the top edge.
                ExtraX = Math.Max(xx, 0)
                ExtraY = Math.Max(yy, 0)
            Else
                ' Outline mode places the caption at a fixed 2 px inset and ignores the two offset
                ' controls.
                Dim xx As Integer = 2
                Dim yy As Integer = 2
                ' The outline colour comes from ALL_TextBox9, again through ColorFromText.
                Dim BacColor As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                ' ALL_NumericUpDown3 sets how far the outline copies spread, and
                ' ALL_NumericUpDown4 sets the diagonal shift of the foreground text. Both are
                ' rounded half to even like the offsets in the other branch.
                Dim BigM As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim BigZ As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using myFont1 As New Font(FontName, DrawSize, Font_Style)
                    ' The nested loops stamp the text at every integer offset in a square from
                    ' -BigM to BigM around the inset, (2 * BigM + 1) squared times. For example,
                    ' BigM = 2 gives 25 draws covering offsets -2 to 2 on each axis. A negative
                    ' BigM makes the range run downward, so no outline is drawn, and offsets below
                    ' -2 start left of or above the box's edge.
                    For myW As Integer = -BigM To BigM
                        For myZ As Integer = -BigM To BigM
                            e.Graphics.DrawString(TextBox7.Text, myFont1, BacColor, CSng(xx + myW), CSng(yy + myZ))
                        Next
                    Next
                    ' The foreground is drawn last so it covers the centre of the stamped outline.
                    ' BigZ = 1 puts it at (3, 3).
                    e.Graphics.DrawString(TextBox7.Text, myFont1, myColor, CSng(xx + BigZ), CSng(yy + BigZ))
                End Using
                BacColor.Dispose()
                ' The box gains the inset plus the larger of BigM and BigZ, and never less than
                ' the inset. BigM = 2 and BigZ = 1 give 2 + 2 = 4 px in each direction, while two
                ' negative values give just 2.
                ExtraX = xx + Math.Max(Math.Max(BigM, BigZ), 0)
                ExtraY = yy + Math.Max(Math.Max(BigM, BigZ), 0)
            End If
            myFont.Dispose()
            myColor.Dispose()
            BacColor1.Dispose()
            Dim MeasureFont As New Font(FontName, DrawSize, Font_Style)
            ' The text is measured on a Graphics made from a throwaway 580 by 580 bitmap rather
            ' than the paint Graphics. Drawing onto it only marks that bitmap, which is disposed a
            ' few lines later without being shown.
            Dim img0 As New Bitmap(580, 580)
            Dim MeasureFormat As New System.Drawing.StringFormat
            Dim myWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img0)
            g.DrawString(TextBox7.Text, MeasureFont, Brushes.Black, 0, 0, MeasureFormat)
            ' Measured with the family, size and style, inside a 580 px layout width. A caption
            ' wider than 580 px wraps, and the box grows in height instead of width.
            Dim s0 As SizeF = g.MeasureString(TextBox7.Text, MeasureFont, myWidth, MeasureFormat)
            MeasureFont.Dispose()
            g.Dispose()
            img0.Dispose()
            MeasureFormat.Dispose()
            ' Assigning a Single to Width rounds half to even. A measured width of 97.5 plus 3
            ' and no offset gives 100.5, which is stored as 100.
            PictureBox15.Width = s0.Width + 3 + ExtraX
            ' Height follows the same rounding as width: a measured 18.4 plus 3 with a 4 px
            ' outline gives 25.4, which is stored as 25.
            PictureBox15.Height = s0.Height + 3 + ExtraY
            ' The box is raised above its siblings on every paint, so the caption box whose paint
            ' ran last ends up on top.
            PictureBox15.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox15.Paint" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a drag or prepares the context menu for PictureBox14. PictureBox14_MouseMove relies
    ''' on the offset stored here, so a left press has to come before any dragging move.
    ''' </summary>
    Private Sub PictureBox14_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseDown
        Try
            ' The grab offset is the press position inside the box plus 3 px, so a press at (10,
            ' 5) stores (13, 8).
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox14_NewSize = New Drawing.Size(e.X + 3, e.Y + 3)
            ' ContextMenuStrip1 is shared by several boxes, so its items are cleared on any button
            ' press and rebuilt only for the right button. After a left or middle press, it holds
            ' no items.
            ContextMenuStrip1.Items.Clear()
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' The last menu item depends on the drawing mode: Pic10c while ALL_CheckBox2 is
                ' unchecked and Pic10d while it is checked. The first three items are the same in
                ' both cases.
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    ' The shared strip is attached to whichever box was right-pressed, so the menu
                    ' shown belongs to the box under the cursor, even if another box held the
                    ' strip before.
                    PictureBox14.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox14.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox14.MouseDown" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drag and menu handling as PictureBox14_MouseDown, storing the grab offset in
    ''' PictureBox15_NewSize for PictureBox15_MouseMove.
    ''' </summary>
    Private Sub PictureBox15_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox15_NewSize = New Drawing.Size(e.X + 3, e.Y + 3)
            ' Clearing here also empties the items that an earlier right press on another box put
            ' into the shared strip, so each box starts from an empty menu.
            ContextMenuStrip1.Items.Clear()
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox15.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox15.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox15.MouseDown" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves PictureBox14 with the cursor while the left button is held, keeping the grab offset
    ''' stored by PictureBox14_MouseDown. Moves without the left button do nothing.
    ''' </summary>
    Private Sub PictureBox14_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                Dim PicturePB As System.Windows.Forms.PictureBox = CType(sender, PictureBox)
                ' The cursor is converted to the form's client coordinates, which match the box's
                ' Location only when the form itself is its parent. Because the stored offset adds
                ' 3 px, a press at (10, 5) in a box at (100, 50), with the cursor not yet moved,
                ' places the box at (97, 47). It shifts 3 px up and left on the first move and
                ' then keeps that distance from the cursor.
                PicturePB.Location = Me.PointToClient(Cursor.Position) - PictureBox14_NewSize
                ' The new position is copied into Pic14X and Pic14Y after every move step, so they
                ' hold the location where the drag leaves the box.
                Pic14X = PictureBox14.Location.X
                Pic14Y = PictureBox14.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox14.MouseMove" + vbCrLf + "Error:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Drags PictureBox15 the same way as PictureBox14_MouseMove, using PictureBox15_NewSize and
    ''' recording the result in Pic15X and Pic15Y.
    ''' </summary>
    Private Sub PictureBox15_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                Dim PicturePB As System.Windows.Forms.PictureBox = CType(sender, PictureBox)
                ' The sender is moved, while the coordinates below are read from PictureBox15. The
                ' two agree when the event comes from PictureBox15, as this handler's Handles
                ' clause wires it.
                PicturePB.Location = Me.PointToClient(Cursor.Position) - PictureBox15_NewSize
                Pic15X = PictureBox15.Location.X
                Pic15Y = PictureBox15.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox15.MouseMove" + vbCrLf + "Error:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same paint-and-resize steps as PictureBox15_Paint, but the caption is TextBox106's text and
    ''' the result sizes PictureBox16.
    ''' </summary>
    Private Sub PictureBox16_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox16.Paint
        Try
            Dim Font_Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Bold
            Else
                Font_Style = Font_Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Italic
            Else
                Font_Style = Font_Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Underline
            Else
                Font_Style = Font_Style And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim DrawSize As Single
            ' A size text of "0", "-4" or "abc" leaves PictureBox16 undrawn and at its previous
            ' size.
            If Not Single.TryParse(ALL_TextBox2.Text, DrawSize) OrElse DrawSize <= 0 Then Exit Sub
            Dim myFont As New Font(FontName, DrawSize, Font_Style)
            Dim myColor As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim BacColor1 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0
            Dim ExtraY As Integer = 0
            If ALL_CheckBox2.Checked = False Then
                Dim xx As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yy As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox106.Text, myFont, BacColor1, 0, 0)
                e.Graphics.DrawString(TextBox106.Text, myFont, myColor, CSng(xx), CSng(yy))
                ExtraX = Math.Max(xx, 0)
                ExtraY = Math.Max(yy, 0)
            Else
                Dim xx As Integer = 2
                Dim yy As Integer = 2
                Dim BacColor As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim BigM As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim BigZ As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using myFont1 As New Font(FontName, DrawSize, Font_Style)
                    ' With ALL_NumericUpDown3 at 1, the loops draw nine outline copies, at offsets
                    ' -1, 0 and 1 on each axis around (2, 2).
                    For myW As Integer = -BigM To BigM
                        For myZ As Integer = -BigM To BigM
                            e.Graphics.DrawString(TextBox106.Text, myFont1, BacColor, CSng(xx + myW), CSng(yy + myZ))
                        Next
                    Next
                    e.Graphics.DrawString(TextBox106.Text, myFont1, myColor, CSng(xx + BigZ), CSng(yy + BigZ))
                End Using
                BacColor.Dispose()
                ExtraX = xx + Math.Max(Math.Max(BigM, BigZ), 0)
                ExtraY = yy + Math.Max(Math.Max(BigM, BigZ), 0)
            End If
            myFont.Dispose()
            myColor.Dispose()
            BacColor1.Dispose()
            Dim MeasureFont As New Font(FontName, DrawSize, Font_Style)
            Dim img0 As New Bitmap(580, 580)
            Dim MeasureFormat As New System.Drawing.StringFormat
            Dim myWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img0)
            g.DrawString(TextBox106.Text, MeasureFont, Brushes.Black, 0, 0, MeasureFormat)
            ' Text wider than the 580 px layout width wraps onto more lines, so a long caption
            ' makes PictureBox16 taller rather than wider.
            Dim s0 As SizeF = g.MeasureString(TextBox106.Text, MeasureFont, myWidth, MeasureFormat)
            MeasureFont.Dispose()
            g.Dispose()
            img0.Dispose()
            MeasureFormat.Dispose()
            ' In outline mode with BigM = 3 and a smaller BigZ, the width gains 3 px of padding
            ' plus 2 + 3 = 5 px, which is 8 px beyond the measured text.
            PictureBox16.Width = s0.Width + 3 + ExtraX
            PictureBox16.Height = s0.Height + 3 + ExtraY
            PictureBox16.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox16.Paint" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as PictureBox15_Paint, with TextBox8's text drawn into and sizing PictureBox17.
    ''' </summary>
    Private Sub PictureBox17_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox17.Paint
        Try
            Dim Font_Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Bold
            Else
                Font_Style = Font_Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Italic
            Else
                Font_Style = Font_Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Underline
            Else
                Font_Style = Font_Style And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim DrawSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, DrawSize) OrElse DrawSize <= 0 Then Exit Sub
            Dim myFont As New Font(FontName, DrawSize, Font_Style)
            Dim myColor As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim BacColor1 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0
            Dim ExtraY As Integer = 0
            If ALL_CheckBox2.Checked = False Then
                Dim xx As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yy As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' TextBox8 supplies the caption here. It is a different control from ALL_TextBox8,
                ' whose text gives the back-copy colour.
                e.Graphics.DrawString(TextBox8.Text, myFont, BacColor1, 0, 0)
                e.Graphics.DrawString(TextBox8.Text, myFont, myColor, CSng(xx), CSng(yy))
                ' With xx = 0 and yy = 0, both copies land on the same spot and no extra room is
                ' added, so the foreground copy covers the back copy.
                ExtraX = Math.Max(xx, 0)
                ExtraY = Math.Max(yy, 0)
            Else
                Dim xx As Integer = 2
                Dim yy As Integer = 2
                Dim BacColor As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim BigM As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim BigZ As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using myFont1 As New Font(FontName, DrawSize, Font_Style)
                    For myW As Integer = -BigM To BigM
                        For myZ As Integer = -BigM To BigM
                            e.Graphics.DrawString(TextBox8.Text, myFont1, BacColor, CSng(xx + myW), CSng(yy + myZ))
                        Next
                    Next
                    ' A BigZ larger than BigM moves the foreground past the outline. The extra
                    ' room below uses whichever value is larger, so BigM = 1 and BigZ = 4 still
                    ' leave 2 + 4 = 6 px.
                    e.Graphics.DrawString(TextBox8.Text, myFont1, myColor, CSng(xx + BigZ), CSng(yy + BigZ))
                End Using
                BacColor.Dispose()
                ExtraX = xx + Math.Max(Math.Max(BigM, BigZ), 0)
                ExtraY = yy + Math.Max(Math.Max(BigM, BigZ), 0)
            End If
            myFont.Dispose()
            myColor.Dispose()
            BacColor1.Dispose()
            Dim MeasureFont As New Font(FontName, DrawSize, Font_Style)
            Dim img0 As New Bitmap(580, 580)
            Dim MeasureFormat As New System.Drawing.StringFormat
            Dim myWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img0)
            g.DrawString(TextBox8.Text, MeasureFont, Brushes.Black, 0, 0, MeasureFormat)
            Dim s0 As SizeF = g.MeasureString(TextBox8.Text, MeasureFont, myWidth, MeasureFormat)
            MeasureFont.Dispose()
            g.Dispose()
            img0.Dispose()
            MeasureFormat.Dispose()
            PictureBox17.Width = s0.Width + 3 + ExtraX
            PictureBox17.Height = s0.Height + 3 + ExtraY
            PictureBox17.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox17.Paint" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors PictureBox14_MouseDown for PictureBox16, storing the offset in PictureBox16_NewSize
    ''' for PictureBox16_MouseMove.
    ''' </summary>
    Private Sub PictureBox16_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox16.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox16_NewSize = New Drawing.Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            ' A right press only rebuilds the menu and does not set the grab offset. Since
            ' MouseMove acts only while the left button is held, a right-button drag moves
            ' nothing.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox16.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox16.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox16.MouseDown" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors PictureBox14_MouseDown for PictureBox17, storing the offset in PictureBox17_NewSize
    ''' for PictureBox17_MouseMove.
    ''' </summary>
    Private Sub PictureBox17_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox17.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox17_NewSize = New Drawing.Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' Toggling ALL_CheckBox2 between right presses changes the fourth item on the next
                ' press, because the menu is rebuilt on each press rather than kept.
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox17.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox17.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox17.MouseDown" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drags PictureBox16 with the left button, using the offset from PictureBox16_MouseDown and
    ''' recording the new location in Pic16X and Pic16Y.
    ''' </summary>
    Private Sub PictureBox16_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox16.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                Dim PicturePB As System.Windows.Forms.PictureBox = CType(sender, PictureBox)
                PicturePB.Location = Me.PointToClient(Cursor.Position) - PictureBox16_NewSize
                Pic16X = PictureBox16.Location.X
                Pic16Y = PictureBox16.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox16.MouseMove" + vbCrLf + "Error:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Drags PictureBox17 with the left button, using the offset from PictureBox17_MouseDown and
    ''' recording the new location in Pic17X and Pic17Y.
    ''' </summary>
    Private Sub PictureBox17_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox17.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                Dim PicturePB As System.Windows.Forms.PictureBox = CType(sender, PictureBox)
                PicturePB.Location = Me.PointToClient(Cursor.Position) - PictureBox17_NewSize
                Pic17X = PictureBox17.Location.X
                Pic17Y = PictureBox17.Location.Y
            Catch ex As Exception
                ' An error during a move step is shown in a message box that names this handler.
                ' The next move event, with the button still held, tries again.
                MessageBox.Show("Handles PictureBox17.MouseMove" + vbCrLf + "Error:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as PictureBox15_Paint, drawing TextBox110's text and resizing PictureBox20.
    ''' </summary>
    Private Sub PictureBox20_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox20.Paint
        Try
            Dim Font_Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Bold
            Else
                Font_Style = Font_Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Italic
            Else
                Font_Style = Font_Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Underline
            Else
                Font_Style = Font_Style And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim DrawSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, DrawSize) OrElse DrawSize <= 0 Then Exit Sub
            Dim myFont As New Font(FontName, DrawSize, Font_Style)
            Dim myColor As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim BacColor1 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0
            Dim ExtraY As Integer = 0
            ' ALL_CheckBox2 is read on each paint, so toggling it switches PictureBox20 between
            ' two-pass and outline drawing at its next repaint.
            If ALL_CheckBox2.Checked = False Then
                Dim xx As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yy As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox110.Text, myFont, BacColor1, 0, 0)
                e.Graphics.DrawString(TextBox110.Text, myFont, myColor, CSng(xx), CSng(yy))
                ExtraX = Math.Max(xx, 0)
                ExtraY = Math.Max(yy, 0)
            Else
                Dim xx As Integer = 2
                Dim yy As Integer = 2
                Dim BacColor As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                ' Convert.ToInt32 throws an OverflowException for a Decimal outside the Int32
                ' range, and that exception is reported by the catch below.
                Dim BigM As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim BigZ As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using myFont1 As New Font(FontName, DrawSize, Font_Style)
                    For myW As Integer = -BigM To BigM
                        For myZ As Integer = -BigM To BigM
                            e.Graphics.DrawString(TextBox110.Text, myFont1, BacColor, CSng(xx + myW), CSng(yy + myZ))
                        Next
                    Next
                    e.Graphics.DrawString(TextBox110.Text, myFont1, myColor, CSng(xx + BigZ), CSng(yy + BigZ))
                End Using
                BacColor.Dispose()
                ExtraX = xx + Math.Max(Math.Max(BigM, BigZ), 0)
                ExtraY = yy + Math.Max(Math.Max(BigM, BigZ), 0)
            End If
            myFont.Dispose()
            myColor.Dispose()
            BacColor1.Dispose()
            Dim MeasureFont As New Font(FontName, DrawSize, Font_Style)
            Dim img0 As New Bitmap(580, 580)
            Dim MeasureFormat As New System.Drawing.StringFormat
            Dim myWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img0)
            g.DrawString(TextBox110.Text, MeasureFont, Brushes.Black, 0, 0, MeasureFormat)
            Dim s0 As SizeF = g.MeasureString(TextBox110.Text, MeasureFont, myWidth, MeasureFormat)
            MeasureFont.Dispose()
            g.Dispose()
            img0.Dispose()
            MeasureFormat.Dispose()
            ' PictureBox20 uses the same 3 px of width padding as PictureBox15 to PictureBox17.
            PictureBox20.Width = s0.Width + 3 + ExtraX
            PictureBox20.Height = s0.Height + 3 + ExtraY
            PictureBox20.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox20.Paint" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as PictureBox15_Paint but for TextBox4's text and PictureBox21, with 10 px of width
    ''' padding instead of 3.
    ''' </summary>
    Private Sub PictureBox21_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox21.Paint
        Try
            Dim Font_Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Bold
            Else
                Font_Style = Font_Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Italic
            Else
                Font_Style = Font_Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font_Style = Font_Style Or FontStyle.Underline
            Else
                Font_Style = Font_Style And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim DrawSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, DrawSize) OrElse DrawSize <= 0 Then Exit Sub
            Dim myFont As New Font(FontName, DrawSize, Font_Style)
            Dim myColor As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim BacColor1 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0
            Dim ExtraY As Integer = 0
            If ALL_CheckBox2.Checked = False Then
                Dim xx As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yy As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' TextBox4 is a separate control from ALL_TextBox4, whose "True" text only sets
                ' the bold flag.
                e.Graphics.DrawString(TextBox4.Text, myFont, BacColor1, 0, 0)
                e.Graphics.DrawString(TextBox4.Text, myFont, myColor, CSng(xx), CSng(yy))
                ExtraX = Math.Max(xx, 0)
                ExtraY = Math.Max(yy, 0)
            Else
                Dim xx As Integer = 2
                Dim yy As Integer = 2
                Dim BacColor As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim BigM As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim BigZ As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using myFont1 As New Font(FontName, DrawSize, Font_Style)
                    For myW As Integer = -BigM To BigM
                        For myZ As Integer = -BigM To BigM
                            e.Graphics.DrawString(TextBox4.Text, myFont1, BacColor, CSng(xx + myW), CSng(yy + myZ))
                        Next
                    Next
                    e.Graphics.DrawString(TextBox4.Text, myFont1, myColor, CSng(xx + BigZ), CSng(yy + BigZ))
                End Using
                BacColor.Dispose()
                ExtraX = xx + Math.Max(Math.Max(BigM, BigZ), 0)
                ExtraY = yy + Math.Max(Math.Max(BigM, BigZ), 0)
            End If
            myFont.Dispose()
            myColor.Dispose()
            BacColor1.Dispose()
            Dim MeasureFont As New Font(FontName, DrawSize, Font_Style)
            Dim img0 As New Bitmap(580, 580)
            Dim MeasureFormat As New System.Drawing.StringFormat
            Dim myWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img0)
            g.DrawString(TextBox4.Text, MeasureFont, Brushes.Black, 0, 0, MeasureFormat)
            Dim s0 As SizeF = g.MeasureString(TextBox4.Text, MeasureFont, myWidth, MeasureFormat)
            MeasureFont.Dispose()
            g.Dispose()
            img0.Dispose()
            MeasureFormat.Dispose()
            ' With a measured width of 150.2, no offset and the 10 px padding, the width becomes
            ' 160.2, which is stored as 160.
            PictureBox21.Width = s0.Width + 10 + ExtraX
            PictureBox21.Height = s0.Height + 3 + ExtraY
            PictureBox21.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox21.Paint" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors PictureBox14_MouseDown for PictureBox20, storing the grab offset in
    ''' PictureBox20_NewSize. A press at (0, 0) stores (3, 3).
    ''' </summary>
    Private Sub PictureBox20_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox20.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox20_NewSize = New Drawing.Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' The menu contents follow ALL_CheckBox2's state at the moment of the press, using
                ' the same four-item layout as the other boxes.
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox20.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox20.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox20.MouseDown" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

End Class
