' Drags, paints and builds menus for several picture boxes that show styled text labels on the
' form. A left press stores a grab offset, and the matching mouse-move handler then drags the box
' and copies its new position into form-level fields. A right press refills the shared
' ContextMenuStrip1 with four items, the last chosen by a mode check box. The paint handlers read
' font, style, colour and shadow settings from the ALL_ or Rem_ controls, draw the text with a
' drop shadow or an outline, and then resize the box to the measured text. PictureBox24 and
' PictureBox25 are a pair that paint only while Rem_CheckBox1 is checked, and each one places the
' other beside itself.
Imports System.Object
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A left press stores the grab point inside the box plus 3 px, so PictureBox21_MouseMove can
    ''' keep that point under the cursor; e.g. a press at (10,5) stores (13,8).
    ''' </summary>
    Private Sub PictureBox21_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox21.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox21_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ' The shared menu is emptied on every press, left or right, and refilled only on a
            ' right press, so it holds the items built for the box that was last right-clicked.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' The fourth item follows the paint mode: Pic10c while ALL_CheckBox2 is clear
                ' (drop-shadow drawing) and Pic10d while it is checked (outline drawing).
                If Not ALL_CheckBox2.Checked Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    ' The menu is attached on the press, before the button is released, so the box
                    ' shows the items that were just rebuilt.
                    PictureBox21.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox21.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox21.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' While the left button is held, the sender box is moved so the cursor keeps the stored grab
    ''' offset from its top-left corner; PointToClient turns the screen cursor into form
    ''' coordinates. Example: cursor at form point (200,120) with offset (13,8) puts the box at
    ''' (187,112).
    ''' </summary>
    Private Sub PictureBox20_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox20.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox20_NewSize
                ' After each move the position is copied into Pic20X and Pic20Y, so those fields
                ' hold the box's last dragged location.
                Pic20X = PictureBox20.Location.X
                Pic20Y = PictureBox20.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox20.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same drag as the PictureBox20 handler, using the offset stored by PictureBox21_MouseDown;
    ''' Pic21X and Pic21Y follow each move.
    ''' </summary>
    Private Sub PictureBox21_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox21.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox21_NewSize
                Pic21X = PictureBox21.Location.X
                Pic21Y = PictureBox21.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox21.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Draws TextBox112's text with the font, style, colours and shadow settings from the ALL_
    ''' controls. It then resizes the box to fit the measured text plus the room the shadow or
    ''' outline takes.
    ''' </summary>
    Private Sub PictureBox22_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox22.Paint
        Try
            ' Each style bit is set when its text box holds exactly "True" and is cleared for
            ' anything else, including empty text; e.g. TextBox4 and TextBox6 set to "True" give
            ' Bold Or Underline.
            Dim f_Styles As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                f_Styles = f_Styles Or FontStyle.Bold
            Else
                f_Styles = f_Styles And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                f_Styles = f_Styles Or FontStyle.Italic
            Else
                f_Styles = f_Styles And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                f_Styles = f_Styles Or FontStyle.Underline
            Else
                f_Styles = f_Styles And Not FontStyle.Underline
            End If
            Dim f_FontName As String = ALL_TextBox1.Text
            ' An empty, non-numeric or non-positive size ends this paint here, so nothing
            ' is drawn and the box keeps its old size.
            Dim f_SizeInPoint As Single
            If Not Single.TryParse(ALL_TextBox2.Text, f_SizeInPoint) OrElse f_SizeInPoint <= 0 Then Exit Sub
            ' The font name is used as typed in ALL_TextBox1; this font, the two brushes and the
            ' measuring objects further down are disposed at the end of the handler.
            Dim f_Font As New Font(f_FontName, f_SizeInPoint, f_Styles)
            Dim f_SolidBrush As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim f_shadowBrush As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0
            ' A clear ALL_CheckBox2 selects drop-shadow mode; a checked one selects outline mode,
            ' which also reads ALL_TextBox9's colour and the third and fourth NumericUpDowns.
            If ALL_CheckBox2.Checked = False Then ' TRUE Shadow CheckBox ---------------------------------------------------
                Dim f_xValue As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim f_yValue As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' AntiAlias is set before the first DrawString so the shadow and the text are both
                ' smoothed.
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' In drop mode the shadow stays at (0,0) and the text moves by the two offsets.
                ' The box grows by a positive offset, so the moved text fits. A negative offset
                ' clips the text at the left or top edge instead.
                e.Graphics.DrawString(TextBox112.Text, f_Font, f_shadowBrush, 0, 0)
                e.Graphics.DrawString(TextBox112.Text, f_Font, f_SolidBrush, f_xValue, f_yValue)
                ' Only positive offsets enlarge the box; e.g. offsets (4,-2) give ExtraX 4 and
                ' ExtraY 0.
                ExtraX = Math.Max(f_xValue, 0) : ExtraY = Math.Max(f_yValue, 0)
            Else
                ' The outline is made by stamping the text in the outline colour at every
                ' whole-pixel offset within count1 px of (2,2), then drawing the main text on top
                ' at (2+count2, 2+count2). With count1 = 2 that is a 5 by 5 grid from (0,0) to
                ' (4,4); a negative count1 leaves the loop empty, so no outline is drawn.
                Dim basechanges1 As Integer = 2 '修正描畫點
                Dim basechanges2 As Integer = 2
                Dim f_shadowBrush2 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim count1 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim count2 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using f_Font2 As New Font(f_FontName, f_SizeInPoint, f_Styles)
                    '故意重疊繪畫
                    For xx = -count1 To count1
                        ' The number of stamps is (2 × count1 + 1) squared, so count1 = 10 means
                        ' 441 DrawString calls on every paint of this box.
                        For yy = -count1 To count1
                            e.Graphics.DrawString(TextBox112.Text, f_Font2, f_shadowBrush2, basechanges1 + xx, basechanges2 + yy)
                        Next
                    Next
                    '主要繪畫
                    e.Graphics.DrawString(TextBox112.Text, f_Font2, f_SolidBrush, basechanges1 + count2, basechanges2 + count2)
                End Using
                f_shadowBrush2.Dispose()
                ' The box grows by the 2 px base shift plus the larger of the two counts, and
                ' never by less than 2; e.g. count1 = 2 and count2 = 3 give ExtraX = ExtraY = 5.
                ExtraX = basechanges1 + Math.Max(Math.Max(count1, count2), 0) : ExtraY = basechanges2 + Math.Max(Math.Max(count1, count2), 0)
            End If

            ' ------------------------    重新製作圖片的大小.大小會自動配合文字長度.不然無論TEXT長短, 大小是固定圖片大小. 就算細圖片也空白一大片.
            Dim f As New Font(f_FontName, f_SizeInPoint, f_Styles)
            ' The bitmap only provides a Graphics to measure with and is disposed at the end of
            ' the handler.
            Dim bm As New Bitmap(580, 580)    '大小可以隨文字改變
            Dim stringFormat As New StringFormat
            ' mw caps the measured width at 580 px, the same as the bitmap width.
            Dim mw As Integer = 580
            Dim gh As Graphics = Graphics.FromImage(bm)
            gh.DrawString(TextBox112.Text, f, Brushes.Black, 0, 0, stringFormat)
            ' The box is measured with the drawn style, and the shadow offsets or the outline are
            ' added to the fixed +3 margin. The 580 px width limit wraps longer text onto more
            ' lines, which makes the box taller.
            Dim textSize As SizeF = gh.MeasureString(TextBox112.Text, f, mw, stringFormat)
            ' The new size comes from the text and the offsets and not from the current width. This
            ' means repeated paints settle on the same size instead of growing.
            PictureBox22.Width = CInt(textSize.Width + 3 + ExtraX)
            PictureBox22.Height = CInt(textSize.Height + 3 + ExtraY)
            ' BringToFront keeps the resized box above sibling controls, so it stays visible when
            ' dragged over another box.
            PictureBox22.BringToFront()
            gh.Dispose() : bm.Dispose() : f.Dispose() : stringFormat.Dispose() : f_Font.Dispose() : f_SolidBrush.Dispose() : f_shadowBrush.Dispose()

        Catch ex As Exception
            ' Any exception in drawing or sizing is reported in a message box instead of leaving
            ' the paint event.
            MessageBox.Show("Handles PictureBox22.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as PictureBox22_Paint with the same ALL_ settings, but this one draws TextBox11's
    ''' text and sizes PictureBox23, so the two boxes share font, colours and shadow mode.
    ''' </summary>
    Private Sub PictureBox23_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox23.Paint
        Try
            Dim f_Styles As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                f_Styles = f_Styles Or FontStyle.Bold
            Else
                f_Styles = f_Styles And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                f_Styles = f_Styles Or FontStyle.Italic
            Else
                f_Styles = f_Styles And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                f_Styles = f_Styles Or FontStyle.Underline
            Else
                f_Styles = f_Styles And Not FontStyle.Underline
            End If
            Dim f_FontName As String = ALL_TextBox1.Text
            Dim f_SizeInPoint As Single
            ' As in PictureBox22_Paint, an empty, non-numeric or non-positive size ends the paint
            ' before anything is drawn or resized.
            If Not Single.TryParse(ALL_TextBox2.Text, f_SizeInPoint) OrElse f_SizeInPoint <= 0 Then Exit Sub
            Dim f_Font As New Font(f_FontName, f_SizeInPoint, f_Styles)
            Dim f_SolidBrush As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim f_shadowBrush As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            Dim ExtraX As Integer = 0, ExtraY As Integer = 0
            If ALL_CheckBox2.Checked = False Then ' TRUE Shadow CheckBox ---------------------------------------------------
                Dim f_xValue As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim f_yValue As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox11.Text, f_Font, f_shadowBrush, 0, 0)
                e.Graphics.DrawString(TextBox11.Text, f_Font, f_SolidBrush, f_xValue, f_yValue)
                ExtraX = Math.Max(f_xValue, 0) : ExtraY = Math.Max(f_yValue, 0)
            Else
                Dim basechanges1 As Integer = 2 '修正描畫點
                Dim basechanges2 As Integer = 2
                Dim f_shadowBrush2 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim count1 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim count2 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using f_Font2 As New Font(f_FontName, f_SizeInPoint, f_Styles)
                    '故意重疊繪畫
                    For xx = -count1 To count1
                        For yy = -count1 To count1
                            e.Graphics.DrawString(TextBox11.Text, f_Font2, f_shadowBrush2, basechanges1 + xx, basechanges2 + yy)
                        Next
                    Next
                    '主要繪畫
                    e.Graphics.DrawString(TextBox11.Text, f_Font2, f_SolidBrush, basechanges1 + count2, basechanges2 + count2)
                End Using
                f_shadowBrush2.Dispose()
                ExtraX = basechanges1 + Math.Max(Math.Max(count1, count2), 0) : ExtraY = basechanges2 + Math.Max(Math.Max(count1, count2), 0)
            End If

            ' ------------------------    重新製作圖片的大小.大小會自動配合文字長度.不然無論TEXT長短, 大小是固定圖片大小. 就算細圖片也空白一大片.
            Dim f As New Font(f_FontName, f_SizeInPoint, f_Styles)
            Dim bm As New Bitmap(580, 580)    '大小可以隨文字改變
            Dim stringFormat As New StringFormat
            Dim mw As Integer = 580
            Dim gh As Graphics = Graphics.FromImage(bm)
            gh.DrawString(TextBox11.Text, f, Brushes.Black, 0, 0, stringFormat)
            Dim textSize As SizeF = gh.MeasureString(TextBox11.Text, f, mw, stringFormat)
            ' Example: text measuring 150 × 28 in outline mode with counts 1 and 2 gets Extra 4,
            ' so the box becomes 157 × 35.
            PictureBox23.Width = CInt(textSize.Width + 3 + ExtraX)
            PictureBox23.Height = CInt(textSize.Height + 3 + ExtraY)
            PictureBox23.BringToFront()
            gh.Dispose() : bm.Dispose() : f.Dispose() : stringFormat.Dispose() : f_Font.Dispose() : f_SolidBrush.Dispose() : f_shadowBrush.Dispose()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox23.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same press handling as PictureBox21_MouseDown: a left press stores the grab offset for
    ''' PictureBox22_MouseMove, and a right press rebuilds ContextMenuStrip1 with the Pic10 items.
    ''' </summary>
    Private Sub PictureBox22_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox22.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox22_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Not ALL_CheckBox2.Checked Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox22.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox22.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox22.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same press handling as PictureBox21_MouseDown, storing the offset that
    ''' PictureBox23_MouseMove uses.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox23.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox23_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Not ALL_CheckBox2.Checked Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10c})
                    PictureBox23.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a, Pic10_Lain1A, Pic10b, Pic10d})
                    PictureBox23.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox23.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drags PictureBox22 like the other move handlers, keeping the grab point from
    ''' PictureBox22_MouseDown under the cursor and copying the result into Pic22X and Pic22Y.
    ''' </summary>
    Private Sub PictureBox22_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox22.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox22_NewSize
                Pic22X = PictureBox22.Location.X
                Pic22Y = PictureBox22.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox22.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same drag for PictureBox23, with its position kept in Pic23X and Pic23Y.
    ''' </summary>
    Private Sub PictureBox23_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox23.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox23_NewSize
                Pic23X = PictureBox23.Location.X
                Pic23Y = PictureBox23.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox23.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Invalidate only queues a repaint of PictureBox1, so several quick key releases can merge
    ''' into a single paint.
    ''' </summary>
    Private Sub TextBox100_KeyUp(sender As [Object], e As KeyEventArgs) Handles TextBox100.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Same as the TextBox100 handler: each key release queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox102_KeyUp(sender As [Object], e As KeyEventArgs) Handles TextBox102.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Same as the TextBox100 handler: each key release queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox104_KeyUp(sender As [Object], e As KeyEventArgs) Handles TextBox104.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Same as the TextBox100 handler: each key release queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox106_KeyUp(sender As [Object], e As KeyEventArgs) Handles TextBox106.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Same as the TextBox100 handler: each key release queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox110_KeyUp(sender As [Object], e As KeyEventArgs) Handles TextBox110.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' TextBox112 supplies PictureBox22's text, but this handler queues a repaint of PictureBox1;
    ''' PictureBox22 shows the new text on its own next paint.
    ''' </summary>
    Private Sub TextBox112_KeyUp(sender As [Object], e As KeyEventArgs) Handles TextBox112.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Draws TextBox118's text with the Rem_ settings, and only while Rem_CheckBox1 is checked. It
    ''' also keeps PictureBox25 placed just to its right.
    ''' </summary>
    Private Sub PictureBox24_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox24.Paint
        If Rem_CheckBox1.Checked Then
            Try
                Pic24X = PictureBox24.Location.X        '按下按鈕時, 取得圖片位置
                Pic24Y = PictureBox24.Location.Y
                ' PictureBox25 is placed 3 px to the right with the same top, using this box's
                ' width before the resize below; e.g. at (100,50) and 80 wide it goes to (183,50).
                ' If new text widens this box to 120, PictureBox25 reaches (223,50) only on the
                ' next paint.
                PictureBox25.Location = New Point(Pic24X + PictureBox24.Width + 3, Pic24Y)
                Dim f_styles As FontStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    f_styles = f_styles Or FontStyle.Bold
                Else
                    f_styles = f_styles And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    f_styles = f_styles Or FontStyle.Italic
                Else
                    f_styles = f_styles And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    f_styles = f_styles Or FontStyle.Underline
                Else
                    f_styles = f_styles And Not FontStyle.Underline
                End If
                Dim f_FontName As String = Rem_TextBox1.Text
                Dim f_SizeInPoint As Single
                ' An unusable size ends the paint before anything is drawn, but after PictureBox25
                ' has already been moved.
                If Not Single.TryParse(Rem_TextBox2.Text, f_SizeInPoint) OrElse f_SizeInPoint <= 0 Then Exit Sub
                Dim f_Font As New Font(f_FontName, f_SizeInPoint, f_styles)
                Dim f_SolidBrush As New SolidBrush(ColorFromText(Rem_TextBox3.Text))
                Dim f_shadowBrush As New SolidBrush(ColorFromText(Rem_TextBox8.Text))
                ' Drop-shadow and outline drawing work as in PictureBox22_Paint, but they read
                ' Rem_CheckBox2, Rem_TextBox9 and the Rem_ NumericUpDowns, and they add no extra
                ' width or height.
                If Rem_CheckBox2.Checked = False Then
                    Dim f_xValue As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    Dim f_yValue As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(TextBox118.Text, f_Font, f_shadowBrush, 0, 0)
                    e.Graphics.DrawString(TextBox118.Text, f_Font, f_SolidBrush, f_xValue, f_yValue)
                Else
                    Dim basechanges1 As Integer = 2     '修正描畫點
                    Dim basechanges2 As Integer = 2
                    Dim f_shadowBrush2 As New SolidBrush(ColorFromText(Rem_TextBox9.Text))
                    Dim count1 As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    Dim count2 As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using f_Font2 As New Font(f_FontName, f_SizeInPoint, f_styles)
                        ' 故意重疊繪畫
                        For xx = -count1 To count1
                            For yy = -count1 To count1
                                e.Graphics.DrawString(TextBox118.Text, f_Font2, f_shadowBrush2, basechanges1 + xx, basechanges2 + yy)
                            Next
                        Next
                        '主要繪畫
                        e.Graphics.DrawString(TextBox118.Text, f_Font2, f_SolidBrush, basechanges1 + count2, basechanges2 + count2)
                    End Using
                    f_shadowBrush2.Dispose()

                End If

                ' ------------------------     重新製作圖片的大小.大小會自動配合文字長度.不然無論TEXT長短, 大小是固定圖片大小. 就算細圖片也空白一大片.
                Dim f As New Font(f_FontName, f_SizeInPoint)
                ' The measuring font is built without f_styles, so the box is sized for regular
                ' text even when bold, italic or underline is drawn, and it has no shadow or
                ' outline padding.
                Dim bm As New Bitmap(580, 580)    '大小可以隨文字改變
                Dim stringFormat As New StringFormat
                Dim mw As Integer = 580
                Dim gh As Graphics = Graphics.FromImage(bm)
                gh.DrawString(TextBox118.Text, f, Brushes.Black, 0, 0, stringFormat)
                Dim textSize As SizeF = gh.MeasureString(TextBox118.Text, f, mw, stringFormat)
                ' Example: text measuring 96.4 × 21.2 gives a box of 99 × 24 after CInt rounding.
                PictureBox24.Width = CInt(textSize.Width + 3)    '不會越來越寬
                PictureBox24.Height = CInt(textSize.Height + 3)
                PictureBox24.BringToFront()
                gh.Dispose() : bm.Dispose() : f.Dispose() : stringFormat.Dispose() : f_Font.Dispose() : f_SolidBrush.Dispose() : f_shadowBrush.Dispose()

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox24.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' The mirror of PictureBox24_Paint for TextBox15's text: it draws with the Rem_ settings while
    ''' Rem_CheckBox1 is checked and keeps PictureBox24 just to its left.
    ''' </summary>
    Private Sub PictureBox25_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox25.Paint
        If Rem_CheckBox1.Checked Then
            Try
                Pic25X = PictureBox25.Location.X        '按下按鈕時, 取得圖片位置
                Pic25Y = PictureBox25.Location.Y
                ' PictureBox24's right edge is set 3 px before this box; with this box at (183,50)
                ' and PictureBox24 80 wide, PictureBox24 goes to (100,50). This is the inverse of
                ' the placement in PictureBox24_Paint, so the pair lines up again whenever either
                ' box repaints.
                PictureBox24.Location = New Point(Pic25X - PictureBox24.Width - 3, Pic25Y)
                Dim f_styles As FontStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    f_styles = f_styles Or FontStyle.Bold
                Else
                    f_styles = f_styles And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    f_styles = f_styles Or FontStyle.Italic
                Else
                    f_styles = f_styles And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    f_styles = f_styles Or FontStyle.Underline
                Else
                    f_styles = f_styles And Not FontStyle.Underline
                End If
                Dim f_FontName As String = Rem_TextBox1.Text
                Dim f_SizeInPoint As Single
                If Not Single.TryParse(Rem_TextBox2.Text, f_SizeInPoint) OrElse f_SizeInPoint <= 0 Then Exit Sub
                Dim f_Font As New Font(f_FontName, f_SizeInPoint, f_styles)
                Dim f_SolidBrush As New SolidBrush(ColorFromText(Rem_TextBox3.Text))
                Dim f_shadowBrush As New SolidBrush(ColorFromText(Rem_TextBox8.Text))
                If Rem_CheckBox2.Checked = False Then
                    Dim f_xValue As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    Dim f_yValue As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(TextBox15.Text, f_Font, f_shadowBrush, 0, 0)
                    e.Graphics.DrawString(TextBox15.Text, f_Font, f_SolidBrush, f_xValue, f_yValue)
                Else
                    Dim basechanges1 As Integer = 2     '修正描畫點
                    Dim basechanges2 As Integer = 2
                    Dim f_shadowBrush2 As New SolidBrush(ColorFromText(Rem_TextBox9.Text))
                    Dim count1 As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    Dim count2 As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using f_Font2 As New Font(f_FontName, f_SizeInPoint, f_styles)
                        ' 故意重疊繪畫
                        For xx = -count1 To count1
                            For yy = -count1 To count1
                                e.Graphics.DrawString(TextBox15.Text, f_Font2, f_shadowBrush2, basechanges1 + xx, basechanges2 + yy)
                            Next
                        Next
                        '主要繪畫
                        e.Graphics.DrawString(TextBox15.Text, f_Font2, f_SolidBrush, basechanges1 + count2, basechanges2 + count2)
                    End Using
                    f_shadowBrush2.Dispose()

                End If

                ' ------------------------     重新製作圖片的大小.大小會自動配合文字長度.不然無論TEXT長短, 大小是固定圖片大小. 就算細圖片也空白一大片.
                Dim f As New Font(f_FontName, f_SizeInPoint)
                Dim bm As New Bitmap(580, 580)    '大小可以隨文字改變
                Dim stringFormat As New StringFormat
                Dim mw As Integer = 580
                Dim gh As Graphics = Graphics.FromImage(bm)
                gh.DrawString(TextBox15.Text, f, Brushes.Black, 0, 0, stringFormat)
                Dim textSize As SizeF = gh.MeasureString(TextBox15.Text, f, mw, stringFormat)
                ' The right margin here is 10 px, against 3 px in PictureBox24_Paint; e.g. a 96.4
                ' px measurement gives 106 rather than 99.
                PictureBox25.Width = CInt(textSize.Width + 10)    '不會越來越寬
                PictureBox25.Height = CInt(textSize.Height + 3)
                PictureBox25.BringToFront()
                gh.Dispose() : bm.Dispose() : f.Dispose() : stringFormat.Dispose() : f_Font.Dispose() : f_SolidBrush.Dispose() : f_shadowBrush.Dispose()

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox25.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same press handling as the PictureBox21 to 23 handlers, but the menu gets the Pic24 items,
    ''' and the fourth one, Pic24c or Pic24d, follows Rem_CheckBox2 rather than ALL_CheckBox2.
    ''' </summary>
    Private Sub PictureBox24_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox24.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox24_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Not Rem_CheckBox2.Checked Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic24a, Pic24_Lain1A, Pic24b, Pic24c})
                    PictureBox24.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic24a, Pic24_Lain1A, Pic24b, Pic24d})
                    PictureBox24.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox24.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as PictureBox24_MouseDown, storing the grab offset in PictureBox25_NewSize and
    ''' attaching the menu to PictureBox25.
    ''' </summary>
    Private Sub PictureBox25_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox25.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox25_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Not Rem_CheckBox2.Checked Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic24a, Pic24_Lain1A, Pic24b, Pic24c})
                    PictureBox25.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic24a, Pic24_Lain1A, Pic24b, Pic24d})
                    PictureBox25.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox25.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resizes the form so TabControl1 shows beside the other controls, then switches to the tab
    ''' control's second page.
    ''' </summary>
    Private Sub Pic24a_Click(sender As Object, e As EventArgs)
        Try
            ' Setting Checked raises CheckBox15's CheckedChanged event when the box was clear.
            CheckBox15.Checked = True 'no use
            ' CheckBox13 gives a 1015 × 440 form with TabControl1 at x = 589, and CheckBox14 gives
            ' 830 × 630 with it at x = 404. If both are checked, the CheckBox14 block runs last
            ' and its layout wins; if neither is checked, the form's size and the control
            ' visibility stay as they were.
            If CheckBox13.Checked = True Then
                If CheckBox15.Checked = True Then   ' Love love
                    Me.Width = 1015
                    Me.Height = 440
                    TabControl1.Visible = True
                    TabControl1.Location = New Point(589, 2)
                    GroupBox10.Visible = False
                End If
                If CheckBox15.Checked = False Then     ' no use
                    Me.Width = 885
                    Me.Height = 440
                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(589, 2)
                    TabControl1.Visible = False
                End If
            End If
            If CheckBox14.Checked = True Then
                If CheckBox15.Checked = True Then     ' Love love
                    Me.Width = 830
                    Me.Height = 630
                    TabControl1.Visible = True
                    TabControl1.Location = New Point(404, 2)
                    GroupBox10.Visible = False
                End If
                If CheckBox15.Checked = False Then           ' no use
                    Me.Width = 705
                    Me.Height = 630
                    GroupBox10.Visible = True
                    GroupBox10.Location = New Point(404, 2)
                    TabControl1.Visible = False
                End If
            End If
            ' SelectedIndex 1 is the second tab page, and Refresh repaints the form and its child
            ' controls at once rather than waiting for queued paints.
            TabControl1.SelectedIndex = 1
            Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic28a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Pic24_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub

End Class
