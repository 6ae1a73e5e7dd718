Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A left press records the drag offset that PictureBox31_MouseMove uses, and a right press
    ''' prepares the shared ContextMenuStrip1 for this label. A press with any button clears the
    ''' menu items first, a middle press included, so only a right press leaves items in the menu.
    ''' </summary>
    Private Sub PictureBox31_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox31.MouseDown

        ' An exception anywhere in this block is shown in a message box and the press is then
        ' ignored. A failure after the Clear call leaves the shared menu with no items.
        Try

            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Stores the grab point inside the label, plus 3 px, for MouseMove to subtract
                ' from the cursor. A press at (10,5) stores (13,8), so a cursor at form point
                ' (200,100) places the label at (187,92).
                PictureBox31_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ' ContextMenuStrip1 is shared by every label, so its items are rebuilt on each press.
            ' On a right press this runs before the menu opens, so the menu always matches the
            ' label that was clicked.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then
                    ' The fourth item depends on ALL_CheckBox2. Pic10c is used in offset-shadow
                    ' mode and Pic10d in outline mode, matching the branch the Paint handlers
                    ' take.
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10b, Pic10c})
                    ' Both branches attach the same ContextMenuStrip1 object to this box. Only the
                    ' item list put into it differs, so the menu that opens belongs to whichever
                    ' label was right-pressed last.
                    PictureBox31.ContextMenuStrip = ContextMenuStrip1

                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10b, Pic10d})
                    PictureBox31.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            ' The first line of the message names the handler that failed, and ex.Message follows
            ' on the next line. Errors from the many look-alike label handlers can be told apart
            ' this way.
            MessageBox.Show("Handles PictureBox31.MouseDown_QSL" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works the same way as PictureBox31_MouseDown, for the first QSL label. The right-press menu
    ''' holds Pic30b, plus Pic30c in offset-shadow mode or Pic30d in outline mode, chosen by
    ''' ALL_CheckBox2 as the Paint code chooses its mode.
    ''' </summary>
    Private Sub PictureBox30_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox30.MouseDown
        Try
            ' The grab offset is the press point plus 3 on each axis. When the press is at (4,6)
            ' the stored value is (7,9), and the first drag step puts the box 3 px left of and
            ' above where it was, while the box sits directly on the form.
            If e.Button = MouseButtons.Left Then PictureBox30_NewSize = New Size(e.X + 3, e.Y + 3)
            ' This runs on every press. After a left press the menu therefore holds no items until
            ' the next right press refills it.
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic30b, Pic30c})
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic30b, Pic30d})
                End If
                ' The menu is assigned only inside the right-button branch. A left press changes
                ' the item list but not which menu the box points at.
                PictureBox30.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox30.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This handler fires on every pointer move over the box. Only moves with the left button held
    ''' change its position, so hovering leaves the label where it is.
    ''' </summary>
    Private Sub PictureBox30_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox30.MouseMove

        Try
            ' The new position comes from the live cursor, not from e.X and e.Y. The label keeps
            ' tracking the pointer even after it has moved under it.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The cursor is converted to form client coordinates, so this lands where intended
                ' only while the label's parent is the form itself.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox30_NewSize
                ' Keeps Pic30X and Pic30Y in step with the dragged position.
                Pic30X = PictureBox30.Location.X
                ' Pic30X and Pic30Y are read back from Location after the move, so they hold
                ' exactly where the box ended up.
                Pic30Y = PictureBox30.Location.Y
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox30.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drags the second QSL label. Here the button test sits outside the Try, so moves without the
    ''' left button never enter the error handling.
    ''' </summary>
    Private Sub PictureBox31_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox31.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try

                ' The subtraction uses the offset saved by PictureBox31_MouseDown on the last left
                ' press. PictureBox31_Paint then aligns PictureBox30 to the left of this box, so
                ' dragging either box of the pair moves both of them.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox31_NewSize
                Pic31X = PictureBox31.Location.X
                Pic31Y = PictureBox31.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox31.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' By the time MouseClick is raised, the click has already toggled Checked, so this handler
    ''' reads the new state. A toggle made with the keyboard raises no MouseClick and does not run
    ''' these steps.
    ''' </summary>
    Private Sub Qsl_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Qsl_CheckBox1.MouseClick
        Try
            ' Assigning the Boolean Checked value to a String gives the text "True" or "False".
            Dim Qsl_CheckBox1_Test As String = Qsl_CheckBox1.Checked

            If Qsl_CheckBox1_Test = "" Then
                Qsl_CheckBox1.Checked = True
            End If
            ' The checkbox shows or hides PictureBox30 and PictureBox31 as a pair and enables
            ' NumericUpDown11 with them. Red text marks the group as shown.
            If Qsl_CheckBox1.Checked = True Then
                ' Red text together with visible boxes marks the QSL number pair as switched on.
                ' The Else branch undoes each of these settings.
                Qsl_CheckBox1.ForeColor = Color.Red
                NumericUpDown11.Enabled = True
                PictureBox30.Visible = True
                PictureBox31.Visible = True
            Else
                Qsl_CheckBox1.Checked = False
                Qsl_CheckBox1.ForeColor = Color.Black
                NumericUpDown11.Enabled = False
                PictureBox30.Visible = False
                PictureBox31.Visible = False
            End If
            ' Invalidating both boxes makes them repaint with the current settings once they are
            ' visible.
            PictureBox30.Invalidate()
            ' Invalidate only queues a repaint. A box that has just been hidden gets no paint,
            ' while a box just shown draws through PictureBox30_Paint or PictureBox31_Paint.
            PictureBox31.Invalidate()
        Catch ex As Exception
            ' A failure in any of the steps above is reported here, and the steps that came before
            ' it stay applied.
            MessageBox.Show("Handles Qsl_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paints the first QSL label only while Qsl_CheckBox1 is checked. QSL_No_Paint draws
    ''' TextBox122's text, and this box gets 10 px of width beyond the measured text.
    ''' </summary>
    Private Sub PictureBox30_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox30.Paint
        If Qsl_CheckBox1.Checked = True Then
            Try
                ' Pic30X and Pic30Y are refreshed from Location on every paint. They stay correct
                ' even when PictureBox31_Paint moved this box rather than a drag.
                Pic30X = PictureBox30.Location.X
                Pic30Y = PictureBox30.Location.Y
                ' Keeps PictureBox31 3 px to the right of this box, as PictureBox34_Paint keeps 35.
                PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)
                ' The final argument is the extra width added to the measured text.
                ' PictureBox31_Paint passes 3, so the left box of the pair gets the wider margin.
                QSL_No_Paint(PictureBox30, TextBox122.Text, e.Graphics, 10)
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox30.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Paints the second QSL label with TextBox123's text through the same QSL_No_Paint helper. It
    ''' runs only while Qsl_CheckBox1 is checked, like its partner.
    ''' </summary>
    Private Sub PictureBox31_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox31.Paint
        If Qsl_CheckBox1.Checked = True Then
            Try
                Pic31X = PictureBox31.Location.X
                Pic31Y = PictureBox31.Location.Y
                ' PictureBox31 at (180,40) with PictureBox30 60 px wide puts PictureBox30 at
                ' (117,40). The width used is the one PictureBox30 got on its own last paint, so a
                ' change in its text moves the pair on a later paint.
                PictureBox30.Location = New Point(Pic31X - PictureBox30.Width - 3, Pic31Y)
                ' TextBox123 supplies the text of this box, and the margin of 3 keeps its box
                ' close to the measured width.
                QSL_No_Paint(PictureBox31, TextBox123.Text, e.Graphics, 3)
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox31.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Draws a QSL# text in the ALL_ style, as QSLp_Print_SET puts it on the card, and sizes its
    ''' box to the text measured at Regular style, as the JCC pair does.
    ''' </summary>
    Private Sub QSL_No_Paint(Box As PictureBox, QslText As String, Gr As Graphics, AddWidth As Integer)
        ' Style flags are only ever added, starting from Regular. Each flag needs its ALL_ box to
        ' hold exactly "True", the same test the JCC and grid-locator labels use.
        Dim QslStyle As FontStyle = FontStyle.Regular
        If ALL_TextBox4.Text = "True" Then QslStyle = QslStyle Or FontStyle.Bold
        If ALL_TextBox5.Text = "True" Then QslStyle = QslStyle Or FontStyle.Italic
        If ALL_TextBox6.Text = "True" Then QslStyle = QslStyle Or FontStyle.Underline
        Dim QslSize As Single
        ' Size text that does not parse, or a size of zero or less, ends the method before
        ' anything is drawn or resized. The box keeps its previous size.
        If Not Single.TryParse(ALL_TextBox2.Text, QslSize) OrElse QslSize <= 0 Then Exit Sub
        ' drawFont carries the chosen style and is used for every draw below. The measuring step
        ' further down builds a separate Regular font instead.
        Dim drawFont As New Font(ALL_TextBox1.Text, QslSize, QslStyle)
        Dim drawBrush As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
        ' The hint is set on the paint Graphics before any text is drawn. Every draw below is
        ' smoothed, the outline passes included.
        Gr.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        ' With ALL_CheckBox2 unchecked, ALL_TextBox8's colour is drawn at (0,0) and then the text
        ' colour at the offset. Offsets of (2,2) leave the shadow showing 2 px above and to the
        ' left of the text.
        If ALL_CheckBox2.Checked = False Then
            Gr.DrawString(QslText, drawFont, New SolidBrush(ColorFromText(ALL_TextBox8.Text)), 0, 0)
            ' Convert.ToInt32 on a Decimal rounds halves to the even neighbour. An offset of 2.5
            ' gives 2 and 3.5 gives 4.
            Gr.DrawString(QslText, drawFont, drawBrush, Convert.ToInt32(ALL_NumericUpDown1.Value), Convert.ToInt32(ALL_NumericUpDown2.Value))
        Else
            ' Outline is the radius n and Shift moves the final text diagonally. With n = 1 the
            ' outline colour is drawn 9 times, at x and y from 1 to 3 around the base point (2,2).
            Dim Outline As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
            Dim Shift As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
            Dim ADD_DrawBrush As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
            ' The outer loop runs over x and the inner one over y. Each pair is one draw in
            ' ALL_TextBox9's colour, and all of them are laid down before the text.
            For x As Integer = -Outline To Outline
                For y As Integer = -Outline To Outline
                    Gr.DrawString(QslText, drawFont, ADD_DrawBrush, 2 + x, 2 + y)
                Next
            Next
            ' With Shift = 0 the text sits exactly on the centre of the outline. Shift = 1 draws
            ' it at (3,3), so more of the outline shows on its left and top.
            Gr.DrawString(QslText, drawFont, drawBrush, 2 + Shift, 2 + Shift)
        End If
        ' Measuring with a 580 px layout width wraps longer text onto more lines. The box then
        ' grows in height instead of going past that width.
        Dim strSize As SizeF = Gr.MeasureString(QslText, New Font(ALL_TextBox1.Text, QslSize), 580)
        ' The Single sum is converted to Integer on assignment, rounding to the nearest value. A
        ' width of 41.6 with AddWidth 3 gives 45.
        Box.Width = strSize.Width + AddWidth
        Box.Height = strSize.Height + 3
        ' Calling BringToFront on each paint raises the box above its sibling controls in the
        ' form's z-order.
        Box.BringToFront()
    End Sub

    ''' <summary>
    ''' Paint also resizes this box to fit its text. Changing Width or Height inside Paint can queue
    ''' another paint, which settles once the measured size stops changing.
    ''' </summary>
    Private Sub PictureBox34_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox34.Paint

        ' While Jcc_CheckBox1 is unchecked nothing is drawn or resized. Jcc_CheckBox1_MouseClick
        ' also hides the box in that state.
        If Jcc_CheckBox1.Checked = True Then
            Try
                ' Refreshing Pic34X and Pic34Y here keeps them right after PictureBox35_Paint has
                ' moved this box.
                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y
                ' Keeps PictureBox35 on the same row, 3 px to the right of this box. For example,
                ' 34 at (100,50) with width 67 puts 35 at (170,50). PictureBox35_Paint does the
                ' reverse, so the pair moves together whichever one is dragged.
                PictureBox35.Location = New Point(Pic34X + PictureBox34.Width + 3, Pic34Y)


                ' The style starts at Regular, so each flag is on only when its box holds exactly
                ' "True". The comparison is case-sensitive, and any other text leaves the flag
                ' off.
                Dim Pic34_fontst As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then
                    Pic34_fontst = Pic34_fontst Or FontStyle.Bold
                Else
                    Pic34_fontst = Pic34_fontst And Not FontStyle.Bold
                End If


                If ALL_TextBox5.Text = "True" Then
                    Pic34_fontst = Pic34_fontst Or FontStyle.Italic
                Else
                    Pic34_fontst = Pic34_fontst And Not FontStyle.Italic
                End If

                If ALL_TextBox6.Text = "True" Then
                    Pic34_fontst = Pic34_fontst Or FontStyle.Underline
                Else
                    Pic34_fontst = Pic34_fontst And Not FontStyle.Underline
                End If


                ' ALL_TextBox1 supplies the family name for both the drawing font and the Regular
                ' measuring font, so drawing and sizing use the same family.
                Dim Pic34_fontnm As String = ALL_TextBox1.Text
                ' Non-numeric, empty or non-positive size text ends this paint here, and
                ' nothing more is drawn in it.
                Dim Pic34_fontsz As Single
                If Not Single.TryParse(ALL_TextBox2.Text, Pic34_fontsz) OrElse Pic34_fontsz <= 0 Then Exit Sub
                ' Pic34_fnt serves the offset-shadow branch. The outline branch builds an equal
                ' font in its own Using block and disposes of it there.
                Dim Pic34_fnt As New Font(Pic34_fontnm, Pic34_fontsz, Pic34_fontst)
                ' Color.FromName with an unrecognised name gives a colour whose components are all
                ' zero, so that brush draws nothing visible.
                Dim myBrushbk34 As New SolidBrush(ColorFromText(ALL_TextBox3.Text)) '背景
                ' myBrushhw34 is the shadow colour for offset mode only. Outline mode draws its
                ' shadow with ALL_TextBox9's colour instead.
                Dim myBrushhw34 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' Offset-shadow mode draws ALL_TextBox8's colour at the origin first, then the
                ' text colour at the offset. Order matters because the later draw covers the
                ' earlier one.
                If ALL_CheckBox2.Checked = False Then
                    ' Offsets of 3 and 1 draw the text colour at (3,1). The shadow then shows 3 px
                    ' to the left of the text and 1 px above it.
                    Dim offsetX_Pic34 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim offsetY_Pic34 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    ' Each branch sets the hint itself before drawing, since the hint is set only
                    ' after the branch has been chosen.
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(TextBox33.Text, Pic34_fnt, myBrushhw34, 0, 0)
                    e.Graphics.DrawString(TextBox33.Text, Pic34_fnt, myBrushbk34, offsetX_Pic34, offsetY_Pic34)
                Else

                    ' Outline mode draws the shadow colour at every offset in a square from -n to
                    ' n, which is (2n+1)^2 draws. With n = 2 that is 25 draws. The base of (2,2)
                    ' keeps offsets down to -2 inside the box; larger n is clipped at the left and
                    ' top edges. A negative n leaves the loop empty and draws no outline.
                    Dim baseX_Pic34 As Integer = 2
                    Dim baseY_Pic34 As Integer = 2
                    Dim myBrush_Pic34 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    ' shadowOffset is the outline radius n, and fontOffset moves only the final
                    ' text. A fontOffset of 0 keeps the text centred on its outline.
                    Dim shadowOffset_Pic34 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim fontOffset_Pic34 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' The Using block ends the font's life at End Using, after the last draw that
                    ' needs it.
                    Using font As New Font(Pic34_fontnm, Pic34_fontsz, Pic34_fontst)

                        ' The lower bound is -1 times n. With n = 0 the loop runs once, at (2,2),
                        ' which is a single shadow draw right under the text.
                        For x As Integer = (-1 * shadowOffset_Pic34) To shadowOffset_Pic34
                            For y As Integer = (-1 * shadowOffset_Pic34) To shadowOffset_Pic34

                                e.Graphics.DrawString(TextBox33.Text, font, myBrush_Pic34, baseX_Pic34 + x, baseY_Pic34 + y)

                            Next y
                        Next x
                        ' Drawn last so the text sits over the outline. fontOffset moves it
                        ' diagonally away from the base point by the same amount on both axes.
                        e.Graphics.DrawString(TextBox33.Text, font, myBrushbk34, baseX_Pic34 + fontOffset_Pic34, baseY_Pic34 + fontOffset_Pic34)

                    End Using
                End If

                ' The size is measured with the font at Regular style, so the box size does not
                ' follow the Bold, Italic or Underline settings.
                Dim Pic34NormalFont As New System.Drawing.Font(Pic34_fontnm, Pic34_fontsz)
                ' The 580 by 580 bitmap is there only to get a Graphics for measuring. The text
                ' drawn onto it at (0,0) never reaches the screen.
                Dim Pic34bitmap As New System.Drawing.Bitmap(580, 580)
                Dim Pic34ddd As System.Drawing.Graphics
                ' The same default StringFormat goes to both DrawString and MeasureString on the
                ' bitmap, so both follow one set of layout rules.
                Dim Pic34format As New System.Drawing.StringFormat
                Dim Pic34width As Integer = 580
                Pic34ddd = System.Drawing.Graphics.FromImage(Pic34bitmap)
                Pic34ddd.DrawString(TextBox33.Text, Pic34NormalFont, Brushes.Black, 0, 0, Pic34format)
                ' The 580 px layout width wraps longer text, so the box grows taller instead of
                ' wider past that width.
                Dim Pic34sizeF As System.Drawing.SizeF = Pic34ddd.MeasureString(TextBox33.Text, Pic34NormalFont, Pic34width, Pic34format)
                ' Adds 10 px of width and 3 px of height to the measured size. A measured size of
                ' 57.4 x 18.2 gives a box of about 67 x 21 after conversion to Integer.
                PictureBox34.Width = Pic34sizeF.Width + 10
                PictureBox34.Height = Pic34sizeF.Height + 3
                ' Raising the box here keeps it above the labels dragged across it since its last
                ' paint.
                PictureBox34.BringToFront()


            Catch ex As Exception
                ' The message names this Paint handler. A failure part-way leaves PictureBox35
                ' already placed and the box at its old size.
                MessageBox.Show("Handles PictureBox34.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirrors PictureBox34_Paint for TextBox26's text, with the same ALL_ font and colour
    ''' settings, the same two modes and the same measuring steps. Only the text source, where the
    ''' partner box goes and the 3 px width margin differ.
    ''' </summary>
    Private Sub PictureBox35_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox35.Paint
        If Jcc_CheckBox1.Checked = True Then
            Try
                ' Read on each paint so they follow both drags and the moves made by
                ' PictureBox34_Paint.
                Pic35X = PictureBox35.Location.X
                Pic35Y = PictureBox35.Location.Y
                ' Mirrors PictureBox34_Paint by placing 34 3 px to the left of this box. For
                ' example, 35 at (170,50) with 34 width 67 puts 34 at (100,50).
                PictureBox34.Location = New Point(Pic35X - PictureBox34.Width - 3, Pic35Y)

                ' The flags come from the same ALL_TextBox4 to ALL_TextBox6 as PictureBox34, so
                ' both JCC boxes read one shared style setting.
                Dim Pic35_fontst As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then
                    Pic35_fontst = Pic35_fontst Or FontStyle.Bold
                Else
                    Pic35_fontst = Pic35_fontst And Not FontStyle.Bold
                End If


                If ALL_TextBox5.Text = "True" Then
                    Pic35_fontst = Pic35_fontst Or FontStyle.Italic
                Else
                    Pic35_fontst = Pic35_fontst And Not FontStyle.Italic
                End If

                If ALL_TextBox6.Text = "True" Then
                    Pic35_fontst = Pic35_fontst Or FontStyle.Underline
                Else
                    Pic35_fontst = Pic35_fontst And Not FontStyle.Underline
                End If


                Dim Pic35_fontnm As String = ALL_TextBox1.Text
                Dim Pic35_fontsz As Single
                ' When invalid size text ends the handler here, PictureBox34 has already been
                ' placed beside this box. The pair stays aligned even though nothing is drawn.
                If Not Single.TryParse(ALL_TextBox2.Text, Pic35_fontsz) OrElse Pic35_fontsz <= 0 Then Exit Sub
                Dim Pic35_fnt As New Font(Pic35_fontnm, Pic35_fontsz, Pic35_fontst)

                Dim myBrushbk35 As New SolidBrush(ColorFromText(ALL_TextBox3.Text)) '背景
                Dim myBrushhw35 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' ALL_CheckBox2 picks the mode here. It is the same switch PictureBox35_MouseDown
                ' reads when it offers Pic35c or Pic35d.
                If ALL_CheckBox2.Checked = False Then

                    Dim offsetX_Pic35 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim offsetY_Pic35 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' The shadow colour goes down first at the origin. The text colour drawn next
                    ' at the offset covers part of it.
                    e.Graphics.DrawString(TextBox26.Text, Pic35_fnt, myBrushhw35, 0, 0)
                    e.Graphics.DrawString(TextBox26.Text, Pic35_fnt, myBrushbk35, offsetX_Pic35, offsetY_Pic35)
                Else

                    Dim baseX_Pic35 As Integer = 2
                    Dim baseY_Pic35 As Integer = 2
                    Dim myBrush_Pic35 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    ' The radius and the text shift come from ALL_NumericUpDown3 and
                    ' ALL_NumericUpDown4, the same controls PictureBox34 reads, so both outlines
                    ' match.
                    Dim shadowOffset_Pic35 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim fontOffset_Pic35 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Using font As New Font(Pic35_fontnm, Pic35_fontsz, Pic35_fontst)

                        ' With a radius of 2 the nested loops draw the shadow at x and y from 0 to
                        ' 4, which is 25 draws before the text goes on top.
                        For x As Integer = (-1 * shadowOffset_Pic35) To shadowOffset_Pic35
                            For y As Integer = (-1 * shadowOffset_Pic35) To shadowOffset_Pic35
                                '影を描く
                                e.Graphics.DrawString(TextBox26.Text, font, myBrush_Pic35, baseX_Pic35 + x, baseY_Pic35 + y)
                            Next y
                        Next x
                        ' 文字を描く
                        e.Graphics.DrawString(TextBox26.Text, font, myBrushbk35, baseX_Pic35 + fontOffset_Pic35, baseY_Pic35 + fontOffset_Pic35)
                    End Using
                End If

                ' The text is measured at Regular style, as in PictureBox34_Paint, but from
                ' TextBox26's text.
                Dim Pic35NormalFont As New System.Drawing.Font(Pic35_fontnm, Pic35_fontsz)
                Dim Pic35bitmap As New System.Drawing.Bitmap(580, 580)
                Dim Pic35ddd As System.Drawing.Graphics
                Dim Pic35format As New System.Drawing.StringFormat
                Dim Pic35width As Integer = 580
                Pic35ddd = System.Drawing.Graphics.FromImage(Pic35bitmap)
                Pic35ddd.DrawString(TextBox26.Text, Pic35NormalFont, Brushes.Black, 0, 0, Pic35format)
                ' The 580 px layout width wraps long text, so a long entry makes this box taller
                ' rather than wider.
                Dim Pic35sizeF As System.Drawing.SizeF = Pic35ddd.MeasureString(TextBox26.Text, Pic35NormalFont, Pic35width, Pic35format)
                ' This box gets 3 px of extra width, while PictureBox34 gets 10 px. The gap that
                ' PictureBox34_Paint computes between the two boxes depends on these widths.
                PictureBox35.Width = Pic35sizeF.Width + 3
                PictureBox35.Height = Pic35sizeF.Height + 3
                ' Raising the box on every paint keeps it above sibling controls after other
                ' labels are dragged over it.
                PictureBox35.BringToFront()

            Catch ex As Exception
                ' The message names this handler, and ex.Message carries the cause.
                MessageBox.Show("Handles PictureBox35.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try


        End If
    End Sub

    ''' <summary>
    ''' A right press lists four items: Pic34a, Pic34_Lain1A and Pic34b, then Pic34c in offset mode
    ''' or Pic34d in outline mode, as chosen by ALL_CheckBox2.
    ''' </summary>
    Private Sub PictureBox34_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox34.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The press point plus 3 is what PictureBox34_MouseMove subtracts from the cursor
                ' while dragging.
                PictureBox34_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ' A ToolStripItem can belong to only one ToolStrip at a time. Clearing the menu and
            ' adding this box's items leaves ContextMenuStrip1 holding just those items.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then

                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic34a, Pic34_Lain1A, Pic34b, Pic34c})
                    PictureBox34.ContextMenuStrip = ContextMenuStrip1

                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic34a, Pic34_Lain1A, Pic34b, Pic34d})
                    PictureBox34.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox34.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Matches PictureBox34_MouseDown with the Pic35 items. Both JCC boxes share the same mode
    ''' switch, so they offer the same kind of colour item.
    ''' </summary>
    Private Sub PictureBox35_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox35.MouseDown

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox35_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then

                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic35a, Pic35_Lain1A, Pic35b, Pic35c})
                    PictureBox35.ContextMenuStrip = ContextMenuStrip1

                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic35a, Pic35_Lain1A, Pic35b, Pic35d})
                    PictureBox35.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox35.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Only the dragged box moves in this handler. PictureBox35 is realigned by the Paint handlers,
    ''' not here.
    ''' </summary>
    Private Sub PictureBox34_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox34.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try

                ' The cursor is converted to form client coordinates and the stored grab offset is
                ' subtracted.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox34_NewSize
                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox34.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Drags PictureBox35 the same way, using the offset stored by PictureBox35_MouseDown.
    ''' </summary>
    Private Sub PictureBox35_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox35.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            Try

                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox35_NewSize
                Pic35X = PictureBox35.Location.X
                Pic35Y = PictureBox35.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox35.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Menu click handler that opens the settings side of the form. The error text names both
    ''' Pic34a and Pic35a.
    ''' </summary>
    Private Sub Pic34a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The layout blocks below read CheckBox15 after it has been set here.
            CheckBox15.Checked = True
            ' THW_TEISEIDATAUP is the tab selected while the layout is being changed. The later
            ' assignment replaces it.
            TabControl1.SelectedIndex = THW_TEISEIDATAUP
            ' The form size and the x position of the settings panel depend on which layout
            ' checkbox is set: 589 for CheckBox13 and 404 for CheckBox14.
            If CheckBox13.Checked = True Then
                ' With CheckBox13 checked, the form becomes 1015 by 440 and TabControl1 sits at
                ' (589,2). The GroupBox10 branch gives 885 by 440 with the group box in the same
                ' place.
                If CheckBox15.Checked = True Then
                    Me.Width = 1015
                    Me.Height = 440
                    TabControl1.Visible = True
                    TabControl1.Location = New Point(589, 2)
                    GroupBox10.Visible = False
                End If
                If CheckBox15.Checked = False Then
                    Me.Width = 885
                    Me.Height = 440
                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(589, 2)
                    TabControl1.Visible = False
                End If
            End If
            ' When CheckBox13 and CheckBox14 are both checked, this block runs last, so its size
            ' and position are the ones that stay.
            If CheckBox14.Checked = True Then
                ' The CheckBox14 layout is taller and narrower: 830 by 630 with TabControl1 at
                ' (404,2), or 705 by 630 with GroupBox10 there.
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
            ' The tab left selected is index 4.
            TabControl1.SelectedIndex = 4
            ' Refresh repaints at once, so the labels redraw right after the form is resized.
            Me.Refresh()

        Catch ex As Exception
            ' Any failure while resizing or switching panels is reported here. The changes made
            ' before it stay in place.
            MessageBox.Show("Pic34a/35a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like Qsl_CheckBox1_MouseClick for PictureBox34 and PictureBox35, with no NumericUpDown
    ''' to enable or disable.
    ''' </summary>
    Private Sub Jcc_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Jcc_CheckBox1.MouseClick
        Try
            ' The Boolean becomes the text "True" or "False" in this String.
            Dim Jcc_CheckBox1_Test As String = Jcc_CheckBox1.Checked

            If Jcc_CheckBox1_Test = "" Then
                Jcc_CheckBox1.Checked = True
            End If
            ' PictureBox34 and PictureBox35 are always shown or hidden together, since their Paint
            ' handlers position each other.
            If Jcc_CheckBox1.Checked = True Then
                PictureBox34.Visible = True
                PictureBox35.Visible = True
                Jcc_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox34.Visible = False
                PictureBox35.Visible = False
                Jcc_CheckBox1.ForeColor = Color.Black
            End If
            ' Invalidate queues a paint. Hidden boxes do not paint, and shown ones redraw through
            ' PictureBox34_Paint and PictureBox35_Paint with the current ALL_ settings.
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
        Catch ex As Exception
            ' A failure in the steps above is reported with the handler's name.
            MessageBox.Show("Handles Jcc_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The KeyUp repaints PictureBox1.
    ''' </summary>
    Private Sub TextBox26_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox26.KeyUp
        ' 文字変更時にピクチャボックス再描画させる
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox26_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox26.MouseClick
        ' Selecting all the text on click means typing replaces the whole value.
        TextBox26.SelectAll()
    End Sub

    ''' <summary>
    ''' Every key release, arrow and shift keys included, raises KeyUp and queues the invalidate,
    ''' not only keys that change the text.
    ''' </summary>
    Private Sub TextBox33_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox33.KeyUp
        ' 文字変更時にピクチャボックス再描画させる
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Works like TextBox26_MouseClick: a click selects all of the text, so typing replaces the
    ''' whole value.
    ''' </summary>
    Private Sub TextBox33_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox33.MouseClick
        TextBox33.SelectAll()
    End Sub

    ''' <summary>
    ''' This label draws HQ1_TextBox1's text using the H1_ font and colour boxes and the HQ1_ mode
    ''' and offset controls.
    ''' </summary>
    Private Sub PictureBox33_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox33.Paint

        ' Drawing and sizing happen only while HQ1_CheckBox1 is checked. Otherwise the box shows
        ' just its background.
        If HQ1_CheckBox1.Checked = True Then
            Try

                ' Pic33X and Pic33Y are read from Location, which is then set back to the same
                ' point. This box keeps its place, and unlike the JCC pair it has no partner to
                ' align.
                Pic33X = PictureBox33.Location.X
                Pic33Y = PictureBox33.Location.Y
                PictureBox33.Location = New Point(Pic33X, Pic33Y)


                Dim Pic33_fontst As FontStyle = FontStyle.Regular

                ' Style flags come from H1_TextBox4 to H1_TextBox6, which Pic33b_Click fills with
                ' Bold, Italic and Underline as "True" or "False".
                If H1_TextBox4.Text = "True" Then
                    Pic33_fontst = Pic33_fontst Or FontStyle.Bold
                Else
                    Pic33_fontst = Pic33_fontst And Not FontStyle.Bold
                End If


                If H1_TextBox5.Text = "True" Then
                    Pic33_fontst = Pic33_fontst Or FontStyle.Italic
                Else
                    Pic33_fontst = Pic33_fontst And Not FontStyle.Italic
                End If

                If H1_TextBox6.Text = "True" Then
                    Pic33_fontst = Pic33_fontst Or FontStyle.Underline
                Else
                    Pic33_fontst = Pic33_fontst And Not FontStyle.Underline
                End If


                ' H1_TextBox1 and H1_TextBox2 give the family and size. Both are written by
                ' Pic33b_Click from FontDialog1.
                Dim Pic33_fontnm As String = H1_TextBox1.Text
                Dim Pic33_fontsz As Single
                ' Size text that does not parse, or that is zero or less, ends the paint inside
                ' the Try, so no message box appears.
                If Not Single.TryParse(H1_TextBox2.Text, Pic33_fontsz) OrElse Pic33_fontsz <= 0 Then Exit Sub
                Dim Pic33_fnt As New Font(Pic33_fontnm, Pic33_fontsz, Pic33_fontst)
                ' H1_TextBox3 is the text colour and H1_TextBox8 the offset shadow. These are the
                ' roles ALL_TextBox3 and ALL_TextBox8 play for the JCC boxes.
                Dim myBrushbk33 As New SolidBrush(ColorFromText(H1_TextBox3.Text)) '背景
                Dim myBrushhw33 As New SolidBrush(ColorFromText(H1_TextBox8.Text))
                ' Uses the same two drawing modes as PictureBox34, driven here by HQ1_CheckBox2.
                If HQ1_CheckBox2.Checked = False Then
                    Dim offsetX_Pic33 As Integer = Convert.ToInt32(HQ1_NumericUpDown1.Value)
                    Dim offsetY_Pic33 As Integer = Convert.ToInt32(HQ1_NumericUpDown2.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' The shadow goes down at (0,0) first. The text colour drawn next at the HQ1
                    ' offsets covers it where the two overlap.
                    e.Graphics.DrawString(HQ1_TextBox1.Text, Pic33_fnt, myBrushhw33, 0, 0)
                    e.Graphics.DrawString(HQ1_TextBox1.Text, Pic33_fnt, myBrushbk33, offsetX_Pic33, offsetY_Pic33)
                Else
                    Dim baseX_Pic33 As Integer = 2
                    Dim baseY_Pic33 As Integer = 2
                    Dim myBrush_Pic33 As New SolidBrush(ColorFromText(H1_TextBox9.Text))
                    ' HQ1_NumericUpDown3 is the outline radius and HQ1_NumericUpDown4 the diagonal
                    ' text shift. A radius of 1 gives 9 shadow draws at x and y from 1 to 3.
                    Dim shadowOffset_Pic33 As Integer = Convert.ToInt32(HQ1_NumericUpDown3.Value)
                    Dim fontOffset_Pic33 As Integer = Convert.ToInt32(HQ1_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Using font As New Font(Pic33_fontnm, Pic33_fontsz, Pic33_fontst)

                        ' H1_TextBox9's colour, set by Pic33d_Click, is used for every outline
                        ' draw.
                        For x As Integer = (-1 * shadowOffset_Pic33) To shadowOffset_Pic33
                            For y As Integer = (-1 * shadowOffset_Pic33) To shadowOffset_Pic33

                                e.Graphics.DrawString(HQ1_TextBox1.Text, font, myBrush_Pic33, baseX_Pic33 + x, baseY_Pic33 + y)

                            Next y
                        Next x
                        e.Graphics.DrawString(HQ1_TextBox1.Text, font, myBrushbk33, baseX_Pic33 + fontOffset_Pic33, baseY_Pic33 + fontOffset_Pic33)

                    End Using
                End If


                ' The text is measured at Regular style with a 580 px layout width, the same rule
                ' as the JCC boxes.
                Dim Pic33NormalFont As New System.Drawing.Font(Pic33_fontnm, Pic33_fontsz)
                Dim Pic33bitmap As New System.Drawing.Bitmap(580, 580)
                Dim Pic33ddd As System.Drawing.Graphics
                Dim Pic33format As New System.Drawing.StringFormat
                Dim Pic33width As Integer = 580
                Pic33ddd = System.Drawing.Graphics.FromImage(Pic33bitmap)
                Pic33ddd.DrawString(HQ1_TextBox1.Text, Pic33NormalFont, Brushes.Black, 0, 0, Pic33format)
                ' The layout width of 580 wraps long headings, so the box grows taller instead of
                ' wider.
                Dim Pic33sizeF As System.Drawing.SizeF = Pic33ddd.MeasureString(HQ1_TextBox1.Text, Pic33NormalFont, Pic33width, Pic33format)
                ' Same sizing rule as PictureBox34: the measured size plus 10 px wide and 3 px
                ' high.
                PictureBox33.Width = Pic33sizeF.Width + 10
                PictureBox33.Height = Pic33sizeF.Height + 3
                PictureBox33.BringToFront()

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox33.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The menu follows HQ1_CheckBox2, the same switch PictureBox33_Paint uses for its drawing
    ''' mode. The colour item offered matches the mode on screen.
    ''' </summary>
    Private Sub PictureBox33_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox33.MouseDown

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Stores the grab point plus 3 px for PictureBox33_MouseMove.
                PictureBox33_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then

                If HQ1_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic33a, Pic33_Lain1A, Pic33b, Pic33c})
                    PictureBox33.ContextMenuStrip = ContextMenuStrip1

                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic33a, Pic33_Lain1A, Pic33b, Pic33d})
                    PictureBox33.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox33.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drags PictureBox33 while the left button is held, using the offset saved on the last left
    ''' press.
    ''' </summary>
    Private Sub PictureBox33_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox33.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try

                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox33_NewSize
                Pic33X = PictureBox33.Location.X
                Pic33Y = PictureBox33.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox33.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike PictureBox33_Paint there is no checkbox test here, so this box draws and resizes on
    ''' every paint. The text comes from HQ2_TextBox1, the font and colours from the H2_ boxes, and
    ''' the mode and offsets from the HQ2_ controls.
    ''' </summary>
    Private Sub PictureBox36_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox36.Paint
        Try
            Pic36X = PictureBox36.Location.X
            Pic36Y = PictureBox36.Location.Y
            Dim Pic36Text As String = HQ2_TextBox1.Text
            Dim Pic36FontStyle As FontStyle = FontStyle.Regular
            ' Flags are only ORed in, starting from Regular. Any text other than exactly "True"
            ' leaves the flag clear.
            If H2_TextBox4.Text = "True" Then Pic36FontStyle = Pic36FontStyle Or FontStyle.Bold
            If H2_TextBox5.Text = "True" Then Pic36FontStyle = Pic36FontStyle Or FontStyle.Italic
            If H2_TextBox6.Text = "True" Then Pic36FontStyle = Pic36FontStyle Or FontStyle.Underline
            Dim fontSize As Single
            ' When the size cannot be used the handler ends before drawing. The box keeps its
            ' previous size and no message is shown.
            If Not Single.TryParse(H2_TextBox2.Text, fontSize) OrElse fontSize <= 0 Then Exit Sub
            Dim drawFont As New Font(H2_TextBox1.Text, fontSize, Pic36FontStyle)
            Dim drawBrush As New SolidBrush(ColorFromText(H2_TextBox3.Text))
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            If HQ2_CheckBox2.Checked = False Then
                ' The shadow brush is made inline for this single draw. HQ2_NumericUpDown1 = 2 and
                ' HQ2_NumericUpDown2 = 0 put the text 2 px to the right of the shadow on the same
                ' line.
                e.Graphics.DrawString(Pic36Text, drawFont, New SolidBrush(ColorFromText(H2_TextBox8.Text)), 0, 0)
                e.Graphics.DrawString(Pic36Text, drawFont, drawBrush, Convert.ToInt32(HQ2_NumericUpDown1.Value), Convert.ToInt32(HQ2_NumericUpDown2.Value))
            Else
                ' X36 is the outline radius and Y36 the diagonal text shift. X36 = 2 gives 25
                ' shadow draws at x and y from 0 to 4.
                Dim X36 As Integer = Convert.ToInt32(HQ2_NumericUpDown3.Value)
                Dim Y36 As Integer = Convert.ToInt32(HQ2_NumericUpDown4.Value)
                Dim ADD_DrawBrush As New SolidBrush(ColorFromText(H2_TextBox9.Text))
                For j As Integer = -X36 To X36
                    For j2 As Integer = -X36 To X36
                        e.Graphics.DrawString(Pic36Text, drawFont, ADD_DrawBrush, 2 + j, 2 + j2)
                    Next
                Next
                ' The text goes on last, at (2 + Y36, 2 + Y36), so it sits over the outline.
                e.Graphics.DrawString(Pic36Text, drawFont, drawBrush, 2 + Y36, 2 + Y36)
            End If
            ' The text is measured with the styled draw font and no layout width, so it does not
            ' wrap. Bold or Italic settings therefore change the box size here, unlike in the JCC
            ' and QSL boxes.
            Dim strSize As SizeF = e.Graphics.MeasureString(Pic36Text, drawFont)
            ' Width gets 15 px beyond the measured text and height 3 px. A measured size of 80.3
            ' by 19.6 gives a box of 95 by 23.
            PictureBox36.Width = strSize.Width + 15
            PictureBox36.Height = strSize.Height + 3
            PictureBox36.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox36.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The menu items follow HQ2_CheckBox2, the mode switch PictureBox36_Paint reads, so the colour
    ''' item fits the current mode.
    ''' </summary>
    Private Sub PictureBox36_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox36.MouseDown
        Try
            ' A press at (6,4) stores (9,7). On the first drag step the box moves 3 px left and 3
            ' px up.
            If e.Button = MouseButtons.Left Then PictureBox36_NewSize = New Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If HQ2_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic36a, Pic36_Lain1A, Pic36b, Pic36c})
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic36a, Pic36_Lain1A, Pic36b, Pic36d})
                End If
                PictureBox36.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox36.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves PictureBox36 itself rather than going through sender. The result is the same, since
    ''' this handler serves only this box.
    ''' </summary>
    Private Sub PictureBox36_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox36.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                PictureBox36.Location = Me.PointToClient(Cursor.Position) - PictureBox36_NewSize
                Pic36X = PictureBox36.Location.X
                Pic36Y = PictureBox36.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox36.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Draws "GL: " followed by TextBox27's text, styled with the same ALL_ settings as the QSL and
    ''' JCC boxes. Like PictureBox36 it has no visibility test and is sized from the styled font.
    ''' </summary>
    Private Sub PictureBox37_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox37.Paint
        Try
            Pic37X = PictureBox37.Location.X
            Pic37Y = PictureBox37.Location.Y
            ' TextBox27 holding "AB12" gives the label "GL: AB12". An empty box still shows "GL:
            ' ".
            Dim Pic37Text As String = "GL: " + TextBox27.Text
            Dim Pic37FontStyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then Pic37FontStyle = Pic37FontStyle Or FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then Pic37FontStyle = Pic37FontStyle Or FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then Pic37FontStyle = Pic37FontStyle Or FontStyle.Underline
            Dim fontSize As Single
            ' When the size text cannot be used the paint stops here, before any drawing or
            ' resizing.
            If Not Single.TryParse(ALL_TextBox2.Text, fontSize) OrElse fontSize <= 0 Then Exit Sub
            Dim drawFont As New Font(ALL_TextBox1.Text, fontSize, Pic37FontStyle)
            Dim drawBrush As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            ' ALL_CheckBox2 picks the mode here too, so this label switches mode together with the
            ' QSL and JCC labels.
            If ALL_CheckBox2.Checked = False Then
                e.Graphics.DrawString(Pic37Text, drawFont, New SolidBrush(ColorFromText(ALL_TextBox8.Text)), 0, 0)
                e.Graphics.DrawString(Pic37Text, drawFont, drawBrush, Convert.ToInt32(ALL_NumericUpDown1.Value), Convert.ToInt32(ALL_NumericUpDown2.Value))
            Else
                ' X37 is the outline radius and Y37 the text shift, read from the same ALL_
                ' controls as the JCC boxes.
                Dim X37 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim Y37 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                Dim ADD_DrawBrush As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                For j As Integer = -X37 To X37
                    For j2 As Integer = -X37 To X37
                        e.Graphics.DrawString(Pic37Text, drawFont, ADD_DrawBrush, 2 + j, 2 + j2)
                    Next
                Next
                e.Graphics.DrawString(Pic37Text, drawFont, drawBrush, 2 + Y37, 2 + Y37)
            End If
            ' The text is measured with the styled font and is not wrapped, so a long locator text
            ' widens the box without limit.
            Dim strSize As SizeF = e.Graphics.MeasureString(Pic37Text, drawFont)
            ' Width gets 15 px beyond the measured text and height 3 px, the same margins as
            ' PictureBox36.
            PictureBox37.Width = strSize.Width + 15
            PictureBox37.Height = strSize.Height + 3
            PictureBox37.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox37.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The menu follows ALL_CheckBox2, the switch PictureBox37_Paint uses, and offers Pic37c or
    ''' Pic37d as the fourth item.
    ''' </summary>
    Private Sub PictureBox37_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox37.MouseDown
        Try
            If e.Button = MouseButtons.Left Then PictureBox37_NewSize = New Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If ALL_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic37a, Pic37_Lain1A, Pic37b, Pic37c})
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic37a, Pic37_Lain1A, Pic37b, Pic37d})
                End If
                PictureBox37.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox37.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Drags PictureBox37 while the left button is held, using the offset from
    ''' PictureBox37_MouseDown.
    ''' </summary>
    Private Sub PictureBox37_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox37.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                PictureBox37.Location = Me.PointToClient(Cursor.Position) - PictureBox37_NewSize
                Pic37X = PictureBox37.Location.X
                Pic37Y = PictureBox37.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox37.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PictureBox36_Paint for Free_TextBox1's text. The font and colours come from
    ''' the F1_ boxes, and the mode and offsets from F1_CheckBox2 and F1_NumericUpDown1 to
    ''' F1_NumericUpDown4.
    ''' </summary>
    Private Sub PictureBox38_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox38.Paint
        Try
            Pic38X = PictureBox38.Location.X
            Pic38Y = PictureBox38.Location.Y
            Dim Pic38Text As String = Free_TextBox1.Text
            Dim Pic38FontStyle As FontStyle = FontStyle.Regular
            If F1_TextBox4.Text = "True" Then Pic38FontStyle = Pic38FontStyle Or FontStyle.Bold
            If F1_TextBox5.Text = "True" Then Pic38FontStyle = Pic38FontStyle Or FontStyle.Italic
            If F1_TextBox6.Text = "True" Then Pic38FontStyle = Pic38FontStyle Or FontStyle.Underline
            Dim fontSize As Single
            ' Size text that does not parse, or is zero or less, stops the paint before drawing.
            ' The box keeps its old size.
            If Not Single.TryParse(F1_TextBox2.Text, fontSize) OrElse fontSize <= 0 Then Exit Sub
            Dim drawFont As New Font(F1_TextBox1.Text, fontSize, Pic38FontStyle)
            Dim drawBrush As New SolidBrush(ColorFromText(F1_TextBox3.Text))
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            ' Offset mode draws F1_TextBox8's colour at (0,0), then F1_TextBox3's colour at the
            ' offsets from F1_NumericUpDown1 and F1_NumericUpDown2.
            If F1_CheckBox2.Checked = False Then
                e.Graphics.DrawString(Pic38Text, drawFont, New SolidBrush(ColorFromText(F1_TextBox8.Text)), 0, 0)
                e.Graphics.DrawString(Pic38Text, drawFont, drawBrush, Convert.ToInt32(F1_NumericUpDown1.Value), Convert.ToInt32(F1_NumericUpDown2.Value))
            Else
                ' X38 is the outline radius and Y38 the diagonal shift. X38 = 0 gives a single
                ' shadow draw at (2,2).
                Dim X38 As Integer = Convert.ToInt32(F1_NumericUpDown3.Value)
                Dim Y38 As Integer = Convert.ToInt32(F1_NumericUpDown4.Value)
                Dim ADD_DrawBrush As New SolidBrush(ColorFromText(F1_TextBox9.Text))
                For j As Integer = -X38 To X38
                    For j2 As Integer = -X38 To X38
                        e.Graphics.DrawString(Pic38Text, drawFont, ADD_DrawBrush, 2 + j, 2 + j2)
                    Next
                Next
                e.Graphics.DrawString(Pic38Text, drawFont, drawBrush, 2 + Y38, 2 + Y38)
            End If
            ' The text is measured with the styled font and is not wrapped. Width gets 15 px and
            ' height 3 px beyond it.
            Dim strSize As SizeF = e.Graphics.MeasureString(Pic38Text, drawFont)
            PictureBox38.Width = strSize.Width + 15
            PictureBox38.Height = strSize.Height + 3
            PictureBox38.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox38.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The menu follows F1_CheckBox2, the same switch PictureBox38_Paint reads when it picks its
    ''' drawing mode.
    ''' </summary>
    Private Sub PictureBox38_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox38.MouseDown
        Try
            If e.Button = MouseButtons.Left Then PictureBox38_NewSize = New Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If F1_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic38a, Pic38_Lain1A, Pic38b, Pic38c})
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic38a, Pic38_Lain1A, Pic38b, Pic38d})
                End If
                PictureBox38.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox38.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Drags PictureBox38 while the left button is held, using the offset saved by
    ''' PictureBox38_MouseDown.
    ''' </summary>
    Private Sub PictureBox38_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox38.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                PictureBox38.Location = Me.PointToClient(Cursor.Position) - PictureBox38_NewSize
                Pic38X = PictureBox38.Location.X
                Pic38Y = PictureBox38.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox38.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the same layout steps as Pic34a_Click, without its Try and without the THW_TEISEIDATAUP
    ''' step, and ends on TabPage22 rather than index 4. An exception is not caught in this method.
    ''' </summary>
    Private Sub Pic33a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Checking CheckBox15 first selects the layout that shows TabControl1, so the tab chosen
        ' below is visible.
        CheckBox15.Checked = True
        ' With CheckBox13 checked the form becomes 1015 by 440 with TabControl1 at (589,2), or 885
        ' by 440 with GroupBox10 there.
        If CheckBox13.Checked = True Then
            If CheckBox15.Checked = True Then
                Me.Width = 1015
                Me.Height = 440
                TabControl1.Visible = True
                TabControl1.Location = New Point(589, 2)
                GroupBox10.Visible = False
            End If
            If CheckBox15.Checked = False Then
                Me.Width = 885
                Me.Height = 440
                GroupBox10.Visible = True
                GroupBox10.Location = New Point(589, 2)
                TabControl1.Visible = False
            End If
        End If
        ' This block runs after the CheckBox13 block, so when both layout boxes are checked its
        ' 830 by 630 or 705 by 630 size is the one that stays.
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
        ' The tab is chosen by page object rather than by index. TabPage22 is also the page
        ' Pic36a_Click selects.
        TabControl1.SelectedTab = TabPage22
        Me.Refresh()
    End Sub

    Private Sub Pic33_Lain1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Opens FontDialog1 preset from the H1_ boxes and writes the chosen font back as text.
    ''' PictureBox33_Paint reads those texts, so the "True" from Bold.ToString is what turns its
    ''' style flags on.
    ''' </summary>
    Private Sub Pic33b_Click(sender As Object, e As EventArgs) Handles HQ1_Button1.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If H1_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If H1_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If H1_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Convert.ToSingle throws on non-numeric H1_TextBox2 text, and a size of zero or less
            ' makes the Font constructor throw. Either way the dialog never opens and the Catch
            ' message is shown.
            FontDialog1.Font = New Font(H1_TextBox1.Text, Convert.ToSingle(H1_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(H1_TextBox3.Text)
            ' Cancel leaves every H1_ box unchanged and skips the repaint.
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            H1_TextBox1.Text = FontDialog1.Font.Name
            ' Size.ToString uses the current culture, which is also the culture Single.TryParse
            ' reads with in PictureBox33_Paint, so the text parses back.
            H1_TextBox2.Text = FontDialog1.Font.Size.ToString
            H1_TextBox4.Text = FontDialog1.Font.Bold.ToString
            H1_TextBox5.Text = FontDialog1.Font.Italic.ToString
            H1_TextBox6.Text = FontDialog1.Font.Underline.ToString
            ' H1_TextBox7 receives the combined style text, such as "Bold, Italic". The paint code
            ' reads the separate flag boxes, not this one.
            H1_TextBox7.Text = FontDialog1.Font.Style.ToString
            ' Color.Name gives the name of a named colour and otherwise its ARGB value as hex
            ' text. This text is what the paint code hands to ColorFromText.
            H1_TextBox3.Text = FontDialog1.Color.Name
            H1_TextBox3.BackColor = FontDialog1.Color
            ' The repaint makes PictureBox33 show the new font and colour at once.
            PictureBox33.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic33b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the offset-shadow colour for PictureBox33. The box's BackColor shows the exact dialog
    ''' colour, while its text, which the paint code reads, holds the colour's name.
    ''' </summary>
    Private Sub Pic33c_Click(sender As Object, e As EventArgs) Handles HQ1_Button2.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                H1_TextBox8.BackColor = ColorDialog1.Color
                ' When the chosen colour carries no known-colour name, Name is its ARGB value as
                ' lowercase hex. That is the form the checks below compare against.
                H1_TextBox8.Text = ColorDialog1.Color.Name
                ' Each check tests the text left by the checks before it. The replacements are
                ' colour names, never hex text, so at most one replacement applies, and hex values
                ' not listed stay in the box as they are.
                If H1_TextBox8.Text = "ffff8080" Then H1_TextBox8.Text = "Orange"
                If H1_TextBox8.Text = "ff804040" Then H1_TextBox8.Text = "SaddleBrown"
                If H1_TextBox8.Text = "ff400000" Then H1_TextBox8.Text = "Brown"
                If H1_TextBox8.Text = "ffffff80" Then H1_TextBox8.Text = "Yellow"
                If H1_TextBox8.Text = "ffff8040" Then H1_TextBox8.Text = "Orange"
                If H1_TextBox8.Text = "ffff8000" Then H1_TextBox8.Text = "OrangeRed"
                If H1_TextBox8.Text = "ff804000" Then H1_TextBox8.Text = "Brown"
                If H1_TextBox8.Text = "ff80ff80" Then H1_TextBox8.Text = "Lime"
                If H1_TextBox8.Text = "ff80ff00" Then H1_TextBox8.Text = "LightGreen"
                If H1_TextBox8.Text = "ff004000" Then H1_TextBox8.Text = "Black"
                If H1_TextBox8.Text = "ff808040" Then H1_TextBox8.Text = "Gray"
                If H1_TextBox8.Text = "ff00ff80" Then H1_TextBox8.Text = "MediumSpringGreen"
                If H1_TextBox8.Text = "ff00ff40" Then H1_TextBox8.Text = "Lime"
                If H1_TextBox8.Text = "ff008040" Then H1_TextBox8.Text = "Teal"
                If H1_TextBox8.Text = "ff004040" Then H1_TextBox8.Text = "Black"
                If H1_TextBox8.Text = "ff80ffff" Then H1_TextBox8.Text = "Skyblue"
                If H1_TextBox8.Text = "ff004080" Then H1_TextBox8.Text = "Navy"
                If H1_TextBox8.Text = "ff408080" Then H1_TextBox8.Text = "DarkOliveGreen"
                If H1_TextBox8.Text = "ff0080ff" Then H1_TextBox8.Text = "Blue"
                If H1_TextBox8.Text = "ff0080c0" Then H1_TextBox8.Text = "DeepSkyBlue"
                If H1_TextBox8.Text = "ff8080ff" Then H1_TextBox8.Text = "RoyalBlue"
                If H1_TextBox8.Text = "ff000000" Then H1_TextBox8.Text = "Black"
                If H1_TextBox8.Text = "ff000040" Then H1_TextBox8.Text = "Black"
                If H1_TextBox8.Text = "ffff80c0" Then H1_TextBox8.Text = "Pink"
                If H1_TextBox8.Text = "ff8080c0" Then H1_TextBox8.Text = "MediumBlue"
                If H1_TextBox8.Text = "ff800040" Then H1_TextBox8.Text = "Maroon"
                If H1_TextBox8.Text = "ff400040" Then H1_TextBox8.Text = "Black"
                If H1_TextBox8.Text = "ffff80ff" Then H1_TextBox8.Text = "Pink"
                If H1_TextBox8.Text = "ffff0080" Then H1_TextBox8.Text = "Red"
                If H1_TextBox8.Text = "ff8000ff" Then H1_TextBox8.Text = "Purple"
                If H1_TextBox8.Text = "ff400080" Then H1_TextBox8.Text = "Purple"
                ' The repaint runs only after OK. Cancel leaves both the colour box and the label
                ' unchanged.
                PictureBox33.Invalidate()
            End If
        Catch ex As Exception
            ' The message names this handler, and ex.Message gives the cause.
            MessageBox.Show("Private Sub Pic33c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like Pic33c_Click for H1_TextBox9, the outline colour PictureBox33 uses when
    ''' HQ1_CheckBox2 is checked.
    ''' </summary>
    Private Sub Pic33d_Click(sender As Object, e As EventArgs) Handles HQ1_Button3.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                H1_TextBox9.BackColor = ColorDialog1.Color
                H1_TextBox9.Text = ColorDialog1.Color.Name
                ' The replacement list is the same as in Pic33c_Click, so a given dialog colour
                ' gets the same name for the shadow and the outline.
                If H1_TextBox9.Text = "ffff8080" Then H1_TextBox9.Text = "Orange"
                If H1_TextBox9.Text = "ff804040" Then H1_TextBox9.Text = "SaddleBrown"
                If H1_TextBox9.Text = "ff400000" Then H1_TextBox9.Text = "Brown"
                If H1_TextBox9.Text = "ffffff80" Then H1_TextBox9.Text = "Yellow"
                If H1_TextBox9.Text = "ffff8040" Then H1_TextBox9.Text = "Orange"
                If H1_TextBox9.Text = "ffff8000" Then H1_TextBox9.Text = "OrangeRed"
                If H1_TextBox9.Text = "ff804000" Then H1_TextBox9.Text = "Brown"
                If H1_TextBox9.Text = "ff80ff80" Then H1_TextBox9.Text = "Lime"
                If H1_TextBox9.Text = "ff80ff00" Then H1_TextBox9.Text = "LightGreen"
                If H1_TextBox9.Text = "ff004000" Then H1_TextBox9.Text = "Black"
                If H1_TextBox9.Text = "ff808040" Then H1_TextBox9.Text = "Gray"
                If H1_TextBox9.Text = "ff00ff80" Then H1_TextBox9.Text = "MediumSpringGreen"
                If H1_TextBox9.Text = "ff00ff40" Then H1_TextBox9.Text = "Lime"
                If H1_TextBox9.Text = "ff008040" Then H1_TextBox9.Text = "Teal"
                If H1_TextBox9.Text = "ff004040" Then H1_TextBox9.Text = "Black"
                If H1_TextBox9.Text = "ff80ffff" Then H1_TextBox9.Text = "Skyblue"
                If H1_TextBox9.Text = "ff004080" Then H1_TextBox9.Text = "Navy"
                If H1_TextBox9.Text = "ff408080" Then H1_TextBox9.Text = "DarkOliveGreen"
                If H1_TextBox9.Text = "ff0080ff" Then H1_TextBox9.Text = "Blue"
                If H1_TextBox9.Text = "ff0080c0" Then H1_TextBox9.Text = "DeepSkyBlue"
                If H1_TextBox9.Text = "ff8080ff" Then H1_TextBox9.Text = "RoyalBlue"
                If H1_TextBox9.Text = "ff000000" Then H1_TextBox9.Text = "Black"
                If H1_TextBox9.Text = "ff000040" Then H1_TextBox9.Text = "Black"
                If H1_TextBox9.Text = "ffff80c0" Then H1_TextBox9.Text = "Pink"
                If H1_TextBox9.Text = "ff8080c0" Then H1_TextBox9.Text = "MediumBlue"
                If H1_TextBox9.Text = "ff800040" Then H1_TextBox9.Text = "Maroon"
                If H1_TextBox9.Text = "ff400040" Then H1_TextBox9.Text = "Black"
                If H1_TextBox9.Text = "ffff80ff" Then H1_TextBox9.Text = "Pink"
                If H1_TextBox9.Text = "ffff0080" Then H1_TextBox9.Text = "Red"
                If H1_TextBox9.Text = "ff8000ff" Then H1_TextBox9.Text = "Purple"
                If H1_TextBox9.Text = "ff400080" Then H1_TextBox9.Text = "Purple"
                ' The repaint follows the text change, so the outline redraws with the colour's
                ' new name.
                PictureBox33.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic33d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs Pic10a_Click with the same sender and arguments, then selects TabPage22, the page
    ''' Pic33a_Click also ends on.
    ''' </summary>
    Private Sub Pic36a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage22
    End Sub
    Private Sub Pic36_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' The same font-dialog round trip as Pic33b_Click, reading and writing the H2_ boxes and
    ''' repainting PictureBox36.
    ''' </summary>
    Private Sub Pic36b_Click(sender As Object, e As EventArgs) Handles HQ2_Button1.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If H2_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If H2_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If H2_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Non-numeric or non-positive H2_TextBox2 text throws before the dialog opens, and the
            ' Catch message reports it.
            FontDialog1.Font = New Font(H2_TextBox1.Text, Convert.ToSingle(H2_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(H2_TextBox3.Text)
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            H2_TextBox1.Text = FontDialog1.Font.Name
            ' The size is written with the current culture, which is how PictureBox36_Paint parses
            ' it back.
            H2_TextBox2.Text = FontDialog1.Font.Size.ToString
            H2_TextBox4.Text = FontDialog1.Font.Bold.ToString
            H2_TextBox5.Text = FontDialog1.Font.Italic.ToString
            H2_TextBox6.Text = FontDialog1.Font.Underline.ToString
            H2_TextBox7.Text = FontDialog1.Font.Style.ToString
            H2_TextBox3.Text = FontDialog1.Color.Name
            H2_TextBox3.BackColor = FontDialog1.Color
            PictureBox36.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic36b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the offset-shadow colour in H2_TextBox8 for PictureBox36, with the same name
    ''' replacement as Pic33c_Click.
    ''' </summary>
    Private Sub Pic36c_Click(sender As Object, e As EventArgs) Handles HQ2_Button2.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                H2_TextBox8.BackColor = ColorDialog1.Color
                H2_TextBox8.Text = ColorDialog1.Color.Name
                ' Each check sees the text left by the checks above it. Listed hex values become
                ' names, and any other hex text is kept as it is.
                If H2_TextBox8.Text = "ffff8080" Then H2_TextBox8.Text = "Orange"
                If H2_TextBox8.Text = "ff804040" Then H2_TextBox8.Text = "SaddleBrown"
                If H2_TextBox8.Text = "ff400000" Then H2_TextBox8.Text = "Brown"
                If H2_TextBox8.Text = "ffffff80" Then H2_TextBox8.Text = "Yellow"
                If H2_TextBox8.Text = "ffff8040" Then H2_TextBox8.Text = "Orange"
                If H2_TextBox8.Text = "ffff8000" Then H2_TextBox8.Text = "OrangeRed"
                If H2_TextBox8.Text = "ff804000" Then H2_TextBox8.Text = "Brown"
                If H2_TextBox8.Text = "ff80ff80" Then H2_TextBox8.Text = "Lime"
                If H2_TextBox8.Text = "ff80ff00" Then H2_TextBox8.Text = "LightGreen"
                If H2_TextBox8.Text = "ff004000" Then H2_TextBox8.Text = "Black"
                If H2_TextBox8.Text = "ff808040" Then H2_TextBox8.Text = "Gray"
                If H2_TextBox8.Text = "ff00ff80" Then H2_TextBox8.Text = "MediumSpringGreen"
                If H2_TextBox8.Text = "ff00ff40" Then H2_TextBox8.Text = "Lime"
                If H2_TextBox8.Text = "ff008040" Then H2_TextBox8.Text = "Teal"
                If H2_TextBox8.Text = "ff004040" Then H2_TextBox8.Text = "Black"
                If H2_TextBox8.Text = "ff80ffff" Then H2_TextBox8.Text = "Skyblue"
                If H2_TextBox8.Text = "ff004080" Then H2_TextBox8.Text = "Navy"
                If H2_TextBox8.Text = "ff408080" Then H2_TextBox8.Text = "DarkOliveGreen"
                If H2_TextBox8.Text = "ff0080ff" Then H2_TextBox8.Text = "Blue"
                If H2_TextBox8.Text = "ff0080c0" Then H2_TextBox8.Text = "DeepSkyBlue"
                If H2_TextBox8.Text = "ff8080ff" Then H2_TextBox8.Text = "RoyalBlue"
                If H2_TextBox8.Text = "ff000000" Then H2_TextBox8.Text = "Black"
                If H2_TextBox8.Text = "ff000040" Then H2_TextBox8.Text = "Black"
                If H2_TextBox8.Text = "ffff80c0" Then H2_TextBox8.Text = "Pink"
                If H2_TextBox8.Text = "ff8080c0" Then H2_TextBox8.Text = "MediumBlue"
                If H2_TextBox8.Text = "ff800040" Then H2_TextBox8.Text = "Maroon"
                If H2_TextBox8.Text = "ff400040" Then H2_TextBox8.Text = "Black"
                If H2_TextBox8.Text = "ffff80ff" Then H2_TextBox8.Text = "Pink"
                If H2_TextBox8.Text = "ffff0080" Then H2_TextBox8.Text = "Red"
                If H2_TextBox8.Text = "ff8000ff" Then H2_TextBox8.Text = "Purple"
                If H2_TextBox8.Text = "ff400080" Then H2_TextBox8.Text = "Purple"
                PictureBox36.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic36c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the outline colour in H2_TextBox9, used when HQ2_CheckBox2 is checked, with the same
    ''' replacement list as the other colour handlers.
    ''' </summary>
    Private Sub Pic36d_Click(sender As Object, e As EventArgs) Handles HQ2_Button3.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                H2_TextBox9.BackColor = ColorDialog1.Color
                H2_TextBox9.Text = ColorDialog1.Color.Name
                If H2_TextBox9.Text = "ffff8080" Then H2_TextBox9.Text = "Orange"
                If H2_TextBox9.Text = "ff804040" Then H2_TextBox9.Text = "SaddleBrown"
                If H2_TextBox9.Text = "ff400000" Then H2_TextBox9.Text = "Brown"
                If H2_TextBox9.Text = "ffffff80" Then H2_TextBox9.Text = "Yellow"
                If H2_TextBox9.Text = "ffff8040" Then H2_TextBox9.Text = "Orange"
                If H2_TextBox9.Text = "ffff8000" Then H2_TextBox9.Text = "OrangeRed"
                If H2_TextBox9.Text = "ff804000" Then H2_TextBox9.Text = "Brown"
                If H2_TextBox9.Text = "ff80ff80" Then H2_TextBox9.Text = "Lime"
                If H2_TextBox9.Text = "ff80ff00" Then H2_TextBox9.Text = "LightGreen"
                If H2_TextBox9.Text = "ff004000" Then H2_TextBox9.Text = "Black"
                If H2_TextBox9.Text = "ff808040" Then H2_TextBox9.Text = "Gray"
                If H2_TextBox9.Text = "ff00ff80" Then H2_TextBox9.Text = "MediumSpringGreen"
                If H2_TextBox9.Text = "ff00ff40" Then H2_TextBox9.Text = "Lime"
                If H2_TextBox9.Text = "ff008040" Then H2_TextBox9.Text = "Teal"
                If H2_TextBox9.Text = "ff004040" Then H2_TextBox9.Text = "Black"
                If H2_TextBox9.Text = "ff80ffff" Then H2_TextBox9.Text = "Skyblue"
                If H2_TextBox9.Text = "ff004080" Then H2_TextBox9.Text = "Navy"
                If H2_TextBox9.Text = "ff408080" Then H2_TextBox9.Text = "DarkOliveGreen"
                If H2_TextBox9.Text = "ff0080ff" Then H2_TextBox9.Text = "Blue"
                If H2_TextBox9.Text = "ff0080c0" Then H2_TextBox9.Text = "DeepSkyBlue"
                If H2_TextBox9.Text = "ff8080ff" Then H2_TextBox9.Text = "RoyalBlue"
                If H2_TextBox9.Text = "ff000000" Then H2_TextBox9.Text = "Black"
                If H2_TextBox9.Text = "ff000040" Then H2_TextBox9.Text = "Black"
                If H2_TextBox9.Text = "ffff80c0" Then H2_TextBox9.Text = "Pink"
                If H2_TextBox9.Text = "ff8080c0" Then H2_TextBox9.Text = "MediumBlue"
                If H2_TextBox9.Text = "ff800040" Then H2_TextBox9.Text = "Maroon"
                If H2_TextBox9.Text = "ff400040" Then H2_TextBox9.Text = "Black"
                If H2_TextBox9.Text = "ffff80ff" Then H2_TextBox9.Text = "Pink"
                If H2_TextBox9.Text = "ffff0080" Then H2_TextBox9.Text = "Red"
                If H2_TextBox9.Text = "ff8000ff" Then H2_TextBox9.Text = "Purple"
                If H2_TextBox9.Text = "ff400080" Then H2_TextBox9.Text = "Purple"
                PictureBox36.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic36d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like Pic36a_Click but ends on TabPage21.
    ''' </summary>
    Private Sub Pic37a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage21
    End Sub
    ''' <summary>
    ''' Works like Pic36a_Click but ends on TabPage3.
    ''' </summary>
    Private Sub Pic38a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage3
    End Sub
    Private Sub Pic38_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' The font-dialog round trip for the F1_ boxes, repainting PictureBox38. A Cancel leaves the
    ''' boxes and the label unchanged.
    ''' </summary>
    Private Sub Pic38b_Click(sender As Object, e As EventArgs) Handles Button30.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If F1_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If F1_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If F1_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Non-numeric or non-positive F1_TextBox2 text throws here, before the dialog is
            ' shown.
            FontDialog1.Font = New Font(F1_TextBox1.Text, Convert.ToSingle(F1_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(F1_TextBox3.Text)
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            F1_TextBox1.Text = FontDialog1.Font.Name
            F1_TextBox2.Text = FontDialog1.Font.Size.ToString
            F1_TextBox4.Text = FontDialog1.Font.Bold.ToString
            F1_TextBox5.Text = FontDialog1.Font.Italic.ToString
            F1_TextBox6.Text = FontDialog1.Font.Underline.ToString
            ' F1_TextBox7 gets the combined style text. PictureBox38_Paint reads only F1_TextBox4
            ' to F1_TextBox6.
            F1_TextBox7.Text = FontDialog1.Font.Style.ToString
            F1_TextBox3.Text = FontDialog1.Color.Name
            F1_TextBox3.BackColor = FontDialog1.Color
            PictureBox38.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic38b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the offset-shadow colour in F1_TextBox8 for PictureBox38. BackColor keeps the exact
    ''' colour, and the text holds the name or hex value.
    ''' </summary>
    Private Sub Pic38c_Click(sender As Object, e As EventArgs) Handles Button29.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                F1_TextBox8.BackColor = ColorDialog1.Color
                F1_TextBox8.Text = ColorDialog1.Color.Name
                ' At most one replacement applies, since no replacement name matches a later hex
                ' test.
                If F1_TextBox8.Text = "ffff8080" Then F1_TextBox8.Text = "Orange"
                If F1_TextBox8.Text = "ff804040" Then F1_TextBox8.Text = "SaddleBrown"
                If F1_TextBox8.Text = "ff400000" Then F1_TextBox8.Text = "Brown"
                If F1_TextBox8.Text = "ffffff80" Then F1_TextBox8.Text = "Yellow"
                If F1_TextBox8.Text = "ffff8040" Then F1_TextBox8.Text = "Orange"
                If F1_TextBox8.Text = "ffff8000" Then F1_TextBox8.Text = "OrangeRed"
                If F1_TextBox8.Text = "ff804000" Then F1_TextBox8.Text = "Brown"
                If F1_TextBox8.Text = "ff80ff80" Then F1_TextBox8.Text = "Lime"
                If F1_TextBox8.Text = "ff80ff00" Then F1_TextBox8.Text = "LightGreen"
                If F1_TextBox8.Text = "ff004000" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff808040" Then F1_TextBox8.Text = "Gray"
                If F1_TextBox8.Text = "ff00ff80" Then F1_TextBox8.Text = "MediumSpringGreen"
                If F1_TextBox8.Text = "ff00ff40" Then F1_TextBox8.Text = "Lime"
                If F1_TextBox8.Text = "ff008040" Then F1_TextBox8.Text = "Teal"
                If F1_TextBox8.Text = "ff004040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff80ffff" Then F1_TextBox8.Text = "Skyblue"
                If F1_TextBox8.Text = "ff004080" Then F1_TextBox8.Text = "Navy"
                If F1_TextBox8.Text = "ff408080" Then F1_TextBox8.Text = "DarkOliveGreen"
                If F1_TextBox8.Text = "ff0080ff" Then F1_TextBox8.Text = "Blue"
                If F1_TextBox8.Text = "ff0080c0" Then F1_TextBox8.Text = "DeepSkyBlue"
                If F1_TextBox8.Text = "ff8080ff" Then F1_TextBox8.Text = "RoyalBlue"
                If F1_TextBox8.Text = "ff000000" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff000040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ffff80c0" Then F1_TextBox8.Text = "Pink"
                If F1_TextBox8.Text = "ff8080c0" Then F1_TextBox8.Text = "MediumBlue"
                If F1_TextBox8.Text = "ff800040" Then F1_TextBox8.Text = "Maroon"
                If F1_TextBox8.Text = "ff400040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ffff80ff" Then F1_TextBox8.Text = "Pink"
                If F1_TextBox8.Text = "ffff0080" Then F1_TextBox8.Text = "Red"
                If F1_TextBox8.Text = "ff8000ff" Then F1_TextBox8.Text = "Purple"
                If F1_TextBox8.Text = "ff400080" Then F1_TextBox8.Text = "Purple"
                PictureBox38.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic38c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the outline colour in F1_TextBox9, used by PictureBox38_Paint when F1_CheckBox2 is
    ''' checked.
    ''' </summary>
    Private Sub Pic38d_Click(sender As Object, e As EventArgs) Handles Button67.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                F1_TextBox9.BackColor = ColorDialog1.Color
                F1_TextBox9.Text = ColorDialog1.Color.Name
                ' The same list as the other colour handlers, so every label's colour boxes name a
                ' given dialog colour the same way.
                If F1_TextBox9.Text = "ffff8080" Then F1_TextBox9.Text = "Orange"
                If F1_TextBox9.Text = "ff804040" Then F1_TextBox9.Text = "SaddleBrown"
                If F1_TextBox9.Text = "ff400000" Then F1_TextBox9.Text = "Brown"
                If F1_TextBox9.Text = "ffffff80" Then F1_TextBox9.Text = "Yellow"
                If F1_TextBox9.Text = "ffff8040" Then F1_TextBox9.Text = "Orange"
                If F1_TextBox9.Text = "ffff8000" Then F1_TextBox9.Text = "OrangeRed"
                If F1_TextBox9.Text = "ff804000" Then F1_TextBox9.Text = "Brown"
                If F1_TextBox9.Text = "ff80ff80" Then F1_TextBox9.Text = "Lime"
                If F1_TextBox9.Text = "ff80ff00" Then F1_TextBox9.Text = "LightGreen"
                If F1_TextBox9.Text = "ff004000" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff808040" Then F1_TextBox9.Text = "Gray"
                If F1_TextBox9.Text = "ff00ff80" Then F1_TextBox9.Text = "MediumSpringGreen"
                If F1_TextBox9.Text = "ff00ff40" Then F1_TextBox9.Text = "Lime"
                If F1_TextBox9.Text = "ff008040" Then F1_TextBox9.Text = "Teal"
                If F1_TextBox9.Text = "ff004040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff80ffff" Then F1_TextBox9.Text = "Skyblue"
                If F1_TextBox9.Text = "ff004080" Then F1_TextBox9.Text = "Navy"
                If F1_TextBox9.Text = "ff408080" Then F1_TextBox9.Text = "DarkOliveGreen"
                If F1_TextBox9.Text = "ff0080ff" Then F1_TextBox9.Text = "Blue"
                If F1_TextBox9.Text = "ff0080c0" Then F1_TextBox9.Text = "DeepSkyBlue"
                If F1_TextBox9.Text = "ff8080ff" Then F1_TextBox9.Text = "RoyalBlue"
                If F1_TextBox9.Text = "ff000000" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff000040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ffff80c0" Then F1_TextBox9.Text = "Pink"
                If F1_TextBox9.Text = "ff8080c0" Then F1_TextBox9.Text = "MediumBlue"
                If F1_TextBox9.Text = "ff800040" Then F1_TextBox9.Text = "Maroon"
                If F1_TextBox9.Text = "ff400040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ffff80ff" Then F1_TextBox9.Text = "Pink"
                If F1_TextBox9.Text = "ffff0080" Then F1_TextBox9.Text = "Red"
                If F1_TextBox9.Text = "ff8000ff" Then F1_TextBox9.Text = "Purple"
                If F1_TextBox9.Text = "ff400080" Then F1_TextBox9.Text = "Purple"
                ' The repaint runs only after OK, so PictureBox38 redraws with the new outline
                ' colour.
                PictureBox38.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic38d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


End Class
