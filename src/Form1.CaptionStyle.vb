' Handles the caption-style controls: two color pickers, a checkbox that swaps input sets, drag
' handlers for two picture boxes, and a font button that edits the font and draws a preview. Each
' color picker writes the chosen color into a text box, as a listed color name or otherwise as its
' hex name. Text boxes ALL_TextBox1 to ALL_TextBox9 hold the style as plain text. Button27 reads
' ALL_TextBox1 to 3 and 8 back through Convert and ColorFromText to build its font and brushes, so
' whatever writes those boxes must leave text those readers accept. The color and checkbox
' handlers end by invalidating the same set of picture boxes. Every handler catches any exception
' and reports it in a message box naming the event.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '==========================================================================================================
    '===↓===PictureBox10=========================================================================================================
    Private Sub Pic10d_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Lets the user pick a color for ALL_TextBox9: the box is painted in that color, its text
        ' is set to a name, and the preview boxes are invalidated. If the dialog is canceled,
        ' nothing changes.
        Try
            Dim res As DialogResult = ColorDialog1.ShowDialog() '顯示色彩盤
            If res = Windows.Forms.DialogResult.OK Then
                ALL_TextBox9.BackColor = ColorDialog1.Color         '色彩盤中選的顏色
                ' For a color picked in the dialog, Name is the ARGB value as eight lowercase hex
                ' digits, so opaque 255,128,128 gives ffff8080; the checks below compare against
                ' that form.
                ALL_TextBox9.Text = ColorDialog1.Color.Name         'Color的名稱

                ' Each If replaces one listed hex name with a color name. The replacements are
                ' words, never hex, so no later check can match a replaced text and the order of
                ' the checks does not matter. Several values share a name, e.g. ff000000 and
                ' ff000040 both become Black, so the text can name a different color than
                ' BackColor shows. Any pick not listed keeps its hex text.
                If ALL_TextBox9.Text = "ffff8080" Then ALL_TextBox9.Text = "Orange"                     '255_128_128
                If ALL_TextBox9.Text = "ff804040" Then ALL_TextBox9.Text = "SaddleBrown"                '128_64_64
                If ALL_TextBox9.Text = "ff400000" Then ALL_TextBox9.Text = "Brown"                      '64_0_0
                If ALL_TextBox9.Text = "ffffff80" Then ALL_TextBox9.Text = "Yellow"                     '255_255_128
                If ALL_TextBox9.Text = "ffff8040" Then ALL_TextBox9.Text = "Orange"                     '255_128_64
                If ALL_TextBox9.Text = "ffff8000" Then ALL_TextBox9.Text = "OrangeRed"                  '255_128_0
                If ALL_TextBox9.Text = "ff804000" Then ALL_TextBox9.Text = "Brown"                      '128_64_0
                If ALL_TextBox9.Text = "ff80ff80" Then ALL_TextBox9.Text = "Lime"                       '128_255_128
                If ALL_TextBox9.Text = "ff80ff00" Then ALL_TextBox9.Text = "LightGreen"                 '128_255_0
                If ALL_TextBox9.Text = "ff004000" Then ALL_TextBox9.Text = "Black"                      '0_64_0
                If ALL_TextBox9.Text = "ff808040" Then ALL_TextBox9.Text = "Gray"                       '128_128_64
                If ALL_TextBox9.Text = "ff00ff80" Then ALL_TextBox9.Text = "MediumSpringGreen"          '0_255_128
                If ALL_TextBox9.Text = "ff00ff40" Then ALL_TextBox9.Text = "Lime"                       '0_255_64
                If ALL_TextBox9.Text = "ff008040" Then ALL_TextBox9.Text = "Teal"                       '0_128_64
                If ALL_TextBox9.Text = "ff004040" Then ALL_TextBox9.Text = "Black"                      '0_64_64
                If ALL_TextBox9.Text = "ff80ffff" Then ALL_TextBox9.Text = "Skyblue"                    '128_255_255
                If ALL_TextBox9.Text = "ff004080" Then ALL_TextBox9.Text = "Navy"                  '0_64_128 
                If ALL_TextBox9.Text = "ff408080" Then ALL_TextBox9.Text = "DarkOliveGreen"             '64_128_128
                If ALL_TextBox9.Text = "ff0080ff" Then ALL_TextBox9.Text = "Blue"                       '0_128_255  
                If ALL_TextBox9.Text = "ff0080c0" Then ALL_TextBox9.Text = "DeepSkyBlue"                '0_128_192
                If ALL_TextBox9.Text = "ff8080ff" Then ALL_TextBox9.Text = "RoyalBlue"                  '128_128_255
                If ALL_TextBox9.Text = "ff000000" Then ALL_TextBox9.Text = "Black"                      '0_0_0
                If ALL_TextBox9.Text = "ff000040" Then ALL_TextBox9.Text = "Black"                      '0_0_64
                If ALL_TextBox9.Text = "ffff80c0" Then ALL_TextBox9.Text = "Pink"                       '255_128_192 
                If ALL_TextBox9.Text = "ff8080c0" Then ALL_TextBox9.Text = "MediumBlue"                 '128_128_192
                If ALL_TextBox9.Text = "ff800040" Then ALL_TextBox9.Text = "Maroon"                     '128_0_64
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"                      '64_0_64
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"                      '64_0_64
                If ALL_TextBox9.Text = "ffff80ff" Then ALL_TextBox9.Text = "Pink"                       '255_128_255
                If ALL_TextBox9.Text = "ffff0080" Then ALL_TextBox9.Text = "Red"                        '255_0_128
                If ALL_TextBox9.Text = "ff8000ff" Then ALL_TextBox9.Text = "Purple"                     '128_0_255
                If ALL_TextBox9.Text = "ff400080" Then ALL_TextBox9.Text = "Purple"                     '64_0_128
                ' Invalidate only queues a repaint, so each of these boxes raises Paint again on a
                ' later pass of the message loop and can pick up the new color.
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
            MessageBox.Show("Handles Button65.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Runs only while the left button is held. PointToClient turns the screen cursor
                ' position into form client coordinates, and subtracting PictureBox10_NewSize
                ' keeps the box at that fixed offset: cursor at (200,150) with NewSize (20,10)
                ' places the box at (180,140). These coordinates equal Location only while the box
                ' sits directly on the form.
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox10_NewSize
                ' Pic10X and Pic10Y are rewritten on every move event during a drag, so afterwards
                ' they hold the last position reached.
                Pic10X = PictureBox10.Location.X
                Pic10Y = PictureBox10.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox10.MouseMove" & vbNewLine & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    '===↑===PictureBox10=========================================================================================================

    '===↓===PictureBox11=========================================================================================================
    Private Sub PictureBox11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Works the same way as the PictureBox10 drag, with its own offset
                ' PictureBox11_NewSize and position fields Pic11X and Pic11Y.
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox11_NewSize
                Pic11X = PictureBox11.Location.X
                Pic11Y = PictureBox11.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox11.MouseMove" & vbNewLine & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    '===================================================================================================================
    Private Sub ALL_CheckBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ALL_CheckBox2.MouseClick
        Try
            ' When checked, NumericUpDown3 and 4 are shown with Button65. When unchecked,
            ' NumericUpDown1 and 2 are shown with Button26, which picks the ALL_TextBox8 color.
            ' Button27 takes its offset from NumericUpDown1 and 2. MouseClick fires only for mouse
            ' clicks, after Checked has already toggled, so a toggle made from the keyboard does
            ' not swap these controls.
            If ALL_CheckBox2.Checked = True Then
                ALL_NumericUpDown3.Visible = True
                ALL_NumericUpDown4.Visible = True
                ALL_NumericUpDown1.Visible = False
                ALL_NumericUpDown2.Visible = False
                Button65.Visible = True
                Button26.Visible = False

            Else
                ALL_NumericUpDown1.Visible = True
                ALL_NumericUpDown2.Visible = True
                ALL_NumericUpDown3.Visible = False
                ALL_NumericUpDown4.Visible = False
                Button26.Visible = True
                Button65.Visible = False
            End If
            ' Invalidates the same boxes as the color handlers, so each raises Paint with the new
            ' visibility state in place.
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
        Catch ex As Exception
            MessageBox.Show("Handles ALL_CheckBox2.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Button27_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button27.MouseClick
        Try
            ' Starts from Regular, which has no bits set, so the And Not branches below only keep
            ' a flag clear. A flag is set only when its text box holds exactly "True"; any other
            ' text, including "true" or an empty box, counts as off.
            Dim fs As New FontStyle
            fs = FontStyle.Regular

            Dim ftName As String = ALL_TextBox1.Text
            ' Convert.ToSingle uses the current culture and throws on empty or non-numeric text.
            ' That lands in the Catch and shows the message box before any dialog opens.
            Dim ftSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim ftColor As String = ALL_TextBox3.Text

            If ALL_TextBox4.Text = "True" Then
                fs = fs Or FontStyle.Bold
            Else
                fs = fs And Not FontStyle.Bold
            End If

            If ALL_TextBox5.Text = "True" Then
                fs = fs Or FontStyle.Italic
            Else
                fs = fs And Not FontStyle.Italic
            End If

            If ALL_TextBox6.Text = "True" Then
                fs = fs Or FontStyle.Underline
            Else
                fs = fs And Not FontStyle.Underline
            End If
            ' New Font throws for a size of zero or less, which is also caught below.
            Dim f As Font = New Font(ftName, ftSize, fs)

            Dim frmNewFont = New FontDialog()
            frmNewFont.Font = f

            ' The dialog opens on the font and color the text boxes currently describe. ShowColor
            ' must be on for the user to see and change the color.
            frmNewFont.Color = ColorFromText(ftColor)
            frmNewFont.ShowColor = True

            Dim dResult As DialogResult = frmNewFont.ShowDialog()
            ' On Cancel, both the starting font and the dialog are disposed and nothing on the
            ' form changes.
            If dResult = Windows.Forms.DialogResult.Cancel Then
                f.Dispose()
                frmNewFont.Dispose()
                Return
            End If

            ' The starting font is disposed before f is pointed at the dialog's font. That font is
            ' disposed at the end, together with the dialog.
            f.Dispose()
            f = frmNewFont.Font
            ALL_TextBox1.Text = f.Name
            ALL_TextBox2.Text = f.Size.ToString
            ' Each style flag is written back as "True" or "False", the exact text the checks
            ' above read, so the next click starts from this result.
            If (f.Style And FontStyle.Bold) = FontStyle.Bold Then
                ALL_TextBox4.Text = "True"
                fs = fs Or FontStyle.Bold
            Else
                ALL_TextBox4.Text = "False"
                fs = fs And Not FontStyle.Bold
            End If
            If (f.Style And FontStyle.Italic) = FontStyle.Italic Then
                ALL_TextBox5.Text = "True"
                fs = fs Or FontStyle.Italic
            Else
                ALL_TextBox5.Text = "False"
                fs = fs And Not FontStyle.Italic
            End If
            If (f.Style And FontStyle.Underline) = FontStyle.Underline Then
                ALL_TextBox6.Text = "True"
                fs = fs Or FontStyle.Underline
            Else
                ALL_TextBox6.Text = "False"
                fs = fs And Not FontStyle.Underline
            End If

            ' fs is replaced by the dialog font's whole style, so the bits set just above do not
            ' reach f1. This also carries Strikeout, which has no text box, into the preview font.
            ' ALL_TextBox7 shows the enum text, such as "Bold, Italic".
            fs = f.Style
            ALL_TextBox7.Text = fs.ToString
            ' No hex-to-name mapping is applied here, so ColorFromText later receives whatever
            ' Name the dialog's color has.
            ALL_TextBox3.Text = frmNewFont.Color.Name
            ALL_TextBox3.BackColor = frmNewFont.Color

            ' Each listed box loses its image; the preview below is drawn only onto PictureBox10.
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

            ' The font is rebuilt from the text boxes just written, not taken from the dialog, so
            ' name and size make a round trip through text. ToString and Convert.ToSingle use the
            ' same culture, so the size reads back as written.
            ftName = ALL_TextBox1.Text
            ftSize = Convert.ToSingle(ALL_TextBox2.Text)
            Dim f1 As Font = New Font(ftName, ftSize, fs)

            ftColor = ALL_TextBox3.Text
            ' b takes the text color from ALL_TextBox3; bb takes the color from ALL_TextBox8,
            ' which Button26 sets.
            Dim b As SolidBrush = New SolidBrush(ColorFromText(ftColor))
            ftColor = ALL_TextBox8.Text
            Dim bb As SolidBrush = New SolidBrush(ColorFromText(ftColor))
            ' The offset comes from NumericUpDown1 and 2, the pair shown while ALL_CheckBox2 is
            ' unchecked. Convert.ToInt32 rounds the Decimal to the nearest integer, with halves
            ' going to the even value.
            Dim intX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
            Dim intY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
            ' Update paints any pending invalid area now, such as the one left by clearing the
            ' image. This keeps that queued repaint from running after the drawing below and
            ' wiping it.
            PictureBox10.Update()
            ' The control does not keep drawing done through CreateGraphics; it lasts only until
            ' PictureBox10 next repaints.
            Dim g As Graphics = PictureBox10.CreateGraphics()

            ' Each text is drawn twice: first in bb at the box's origin, then in b at (intX, intY)
            ' on top of it. With an offset of (2,2), the ALL_TextBox3 color sits two pixels right
            ' and down over the ALL_TextBox8 copy. All twenty texts use the same two origins, so
            ' they overlap in one spot.
            g.DrawString(TextBox100.Text, f1, bb, 0, 0)
            g.DrawString(TextBox100.Text, f1, b, intX, intY)
            g.DrawString(TextBox102.Text, f1, bb, 0, 0)
            g.DrawString(TextBox102.Text, f1, b, intX, intY)
            g.DrawString(TextBox104.Text, f1, bb, 0, 0)
            g.DrawString(TextBox104.Text, f1, b, intX, intY)
            g.DrawString(TextBox106.Text, f1, bb, 0, 0)
            g.DrawString(TextBox106.Text, f1, b, intX, intY)
            g.DrawString(TextBox110.Text, f1, bb, 0, 0)
            g.DrawString(TextBox110.Text, f1, b, intX, intY)
            g.DrawString(TextBox112.Text, f1, bb, 0, 0)
            g.DrawString(TextBox112.Text, f1, b, intX, intY)
            g.DrawString(TextBox114.Text, f1, bb, 0, 0)
            g.DrawString(TextBox114.Text, f1, b, intX, intY)
            g.DrawString(TextBox116.Text, f1, bb, 0, 0)
            g.DrawString(TextBox116.Text, f1, b, intX, intY)
            g.DrawString(TextBox122.Text, f1, bb, 0, 0)
            g.DrawString(TextBox122.Text, f1, b, intX, intY)
            g.DrawString(TextBox33.Text, f1, bb, 0, 0)
            g.DrawString(TextBox33.Text, f1, b, intX, intY)
            g.DrawString(TextBox5.Text, f1, bb, 0, 0)
            g.DrawString(TextBox5.Text, f1, b, intX, intY)
            g.DrawString(TextBox6.Text, f1, bb, 0, 0)
            g.DrawString(TextBox6.Text, f1, b, intX, intY)
            g.DrawString(TextBox7.Text, f1, bb, 0, 0)
            g.DrawString(TextBox7.Text, f1, b, intX, intY)
            g.DrawString(TextBox8.Text, f1, bb, 0, 0)
            g.DrawString(TextBox8.Text, f1, b, intX, intY)
            g.DrawString(TextBox10.Text, f1, bb, 0, 0)
            g.DrawString(TextBox10.Text, f1, b, intX, intY)
            g.DrawString(TextBox4.Text, f1, bb, 0, 0)
            g.DrawString(TextBox4.Text, f1, b, intX, intY)
            g.DrawString(TextBox11.Text, f1, bb, 0, 0)
            g.DrawString(TextBox11.Text, f1, b, intX, intY)
            g.DrawString(TextBox123.Text, f1, bb, 0, 0)
            g.DrawString(TextBox123.Text, f1, b, intX, intY)
            g.DrawString(TextBox27.Text, f1, bb, 0, 0)
            g.DrawString(TextBox27.Text, f1, b, intX, intY)
            g.DrawString(TextBox26.Text, f1, bb, 0, 0)
            g.DrawString(TextBox26.Text, f1, b, intX, intY)
            ' The graphics, both brushes, both fonts and the dialog are released here, once
            ' drawing is done.
            g.Dispose()
            b.Dispose()
            bb.Dispose()
            f1.Dispose()
            f.Dispose()
            frmNewFont.Dispose()

        Catch ex As Exception
            MessageBox.Show("Handles Button27.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Button26_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button26.MouseClick
        Try

            ' Picks the color for ALL_TextBox8 the same way the first color handler fills
            ' ALL_TextBox9; on Cancel nothing changes.
            Dim res As DialogResult = ColorDialog1.ShowDialog() '顯示色彩盤
            If res = Windows.Forms.DialogResult.OK Then
                ALL_TextBox8.BackColor = ColorDialog1.Color         '色彩盤中選的顏色
                ' A hex name is kept unless it is listed below. Button27 passes this text to
                ' ColorFromText for the shadow brush.
                ALL_TextBox8.Text = ColorDialog1.Color.Name         'Color的名稱

                ' Uses the same hex-to-name table as the ALL_TextBox9 handler; an entry changed in
                ' one list is not changed in the other.
                If ALL_TextBox8.Text = "ffff8080" Then ALL_TextBox8.Text = "Orange"                     '255_128_128
                If ALL_TextBox8.Text = "ff804040" Then ALL_TextBox8.Text = "SaddleBrown"                '128_64_64
                If ALL_TextBox8.Text = "ff400000" Then ALL_TextBox8.Text = "Brown"                      '64_0_0
                If ALL_TextBox8.Text = "ffffff80" Then ALL_TextBox8.Text = "Yellow"                     '255_255_128
                If ALL_TextBox8.Text = "ffff8040" Then ALL_TextBox8.Text = "Orange"                     '255_128_64
                If ALL_TextBox8.Text = "ffff8000" Then ALL_TextBox8.Text = "OrangeRed"                  '255_128_0
                If ALL_TextBox8.Text = "ff804000" Then ALL_TextBox8.Text = "Brown"                      '128_64_0
                If ALL_TextBox8.Text = "ff80ff80" Then ALL_TextBox8.Text = "Lime"                       '128_255_128
                If ALL_TextBox8.Text = "ff80ff00" Then ALL_TextBox8.Text = "LightGreen"                 '128_255_0
                If ALL_TextBox8.Text = "ff004000" Then ALL_TextBox8.Text = "Black"                      '0_64_0
                If ALL_TextBox8.Text = "ff808040" Then ALL_TextBox8.Text = "Gray"                       '128_128_64
                If ALL_TextBox8.Text = "ff00ff80" Then ALL_TextBox8.Text = "MediumSpringGreen"          '0_255_128
                If ALL_TextBox8.Text = "ff00ff40" Then ALL_TextBox8.Text = "Lime"                       '0_255_64
                If ALL_TextBox8.Text = "ff008040" Then ALL_TextBox8.Text = "Teal"                       '0_128_64
                If ALL_TextBox8.Text = "ff004040" Then ALL_TextBox8.Text = "Black"                      '0_64_64
                If ALL_TextBox8.Text = "ff80ffff" Then ALL_TextBox8.Text = "Skyblue"                    '128_255_255
                If ALL_TextBox8.Text = "ff004080" Then ALL_TextBox8.Text = "Navy"                  '0_64_128 
                If ALL_TextBox8.Text = "ff408080" Then ALL_TextBox8.Text = "DarkOliveGreen"             '64_128_128
                If ALL_TextBox8.Text = "ff0080ff" Then ALL_TextBox8.Text = "Blue"                       '0_128_255  
                If ALL_TextBox8.Text = "ff0080c0" Then ALL_TextBox8.Text = "DeepSkyBlue"                '0_128_192
                If ALL_TextBox8.Text = "ff8080ff" Then ALL_TextBox8.Text = "RoyalBlue"                  '128_128_255
                If ALL_TextBox8.Text = "ff000000" Then ALL_TextBox8.Text = "Black"                      '0_0_0
                If ALL_TextBox8.Text = "ff000040" Then ALL_TextBox8.Text = "Black"                      '0_0_64
                If ALL_TextBox8.Text = "ffff80c0" Then ALL_TextBox8.Text = "Pink"                       '255_128_192 
                If ALL_TextBox8.Text = "ff8080c0" Then ALL_TextBox8.Text = "MediumBlue"                 '128_128_192
                If ALL_TextBox8.Text = "ff800040" Then ALL_TextBox8.Text = "Maroon"                     '128_0_64
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = "Black"                      '64_0_64
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = "Black"                      '64_0_64
                If ALL_TextBox8.Text = "ffff80ff" Then ALL_TextBox8.Text = "Pink"                       '255_128_255
                If ALL_TextBox8.Text = "ffff0080" Then ALL_TextBox8.Text = "Red"                        '255_0_128
                If ALL_TextBox8.Text = "ff8000ff" Then ALL_TextBox8.Text = "Purple"                     '128_0_255
                If ALL_TextBox8.Text = "ff400080" Then ALL_TextBox8.Text = "Purple"                     '64_0_128

                ' Each box raises Paint again, so any preview Button27 drew on PictureBox10 with
                ' CreateGraphics is lost once that box repaints.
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
            MessageBox.Show("Handles Button26.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

End Class
