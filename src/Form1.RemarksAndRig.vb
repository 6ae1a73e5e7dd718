' Form1 handles two overlays. The remarks overlay is PictureBox24 and PictureBox25, which
' Rem_CheckBox1 shows or hides and whose color Button71 sets. The rig overlay is three picture
' boxes dragged as one row: PictureBox51 draws a red "R" marker, PictureBox26 draws TextBox114,
' and PictureBox27 draws the rig text chosen by TabControl4. Rig font and color settings are kept
' as text in Rig_TextBox1 to Rig_TextBox9; the dialog handlers write them and the Paint handlers
' read them back. A drag needs MouseDown first, which stores the grab offset that MouseMove
' subtracts; MouseUp then lines the row up again around Pic51X and Pic51Y.
Imports System.Runtime.InteropServices
Imports TKMP

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick a color for Rem_TextBox9, shows it as that box's background, and stores a
    ''' readable name as its text.
    ''' </summary>
    Private Sub Button71_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Button71.MouseClick
        Dim DR As System.Windows.Forms.DialogResult
        Try
            ' The text and background change only on OK; a cancelled dialog leaves Rem_TextBox9 as
            ' it was.
            DR = ColorDialog1.ShowDialog
            If DR = DialogResult.OK Then
                Rem_TextBox9.BackColor = ColorDialog1.Color
                ' Color.Name gives a known color name when the picked color is a named one, and
                ' otherwise an eight-digit hex ARGB string; the chain below works only on such hex
                ' strings.
                Rem_TextBox9.Text = ColorDialog1.Color.Name

                ' Each test reads the text as the previous test left it. A replacement is always a
                ' name, never one of the hex keys, so at most one line of the chain matches; for
                ' example, "ff000000" becomes "Black" and no later test fires. A hex value not in
                ' the list stays as hex text.
                If Rem_TextBox9.Text = "ffff8080" Then Rem_TextBox9.Text = "Orange"
                If Rem_TextBox9.Text = "ff804040" Then Rem_TextBox9.Text = "SaddleBrown"
                If Rem_TextBox9.Text = "ff400000" Then Rem_TextBox9.Text = "Brown"

                If Rem_TextBox9.Text = "ffffff80" Then Rem_TextBox9.Text = "Yellow"
                If Rem_TextBox9.Text = "ffff8040" Then Rem_TextBox9.Text = "Orange"
                If Rem_TextBox9.Text = "ffff8000" Then Rem_TextBox9.Text = "OrangeRed"
                If Rem_TextBox9.Text = "ff804000" Then Rem_TextBox9.Text = "Brown"

                If Rem_TextBox9.Text = "ff80ff80" Then Rem_TextBox9.Text = "Lime"
                If Rem_TextBox9.Text = "ff80ff00" Then Rem_TextBox9.Text = "LightGreen"
                If Rem_TextBox9.Text = "ff004000" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff808040" Then Rem_TextBox9.Text = "Gray"
                If Rem_TextBox9.Text = "ff00ff80" Then Rem_TextBox9.Text = "MediumSpringGreen"
                If Rem_TextBox9.Text = "ff00ff40" Then Rem_TextBox9.Text = "Lime"

                If Rem_TextBox9.Text = "ff008040" Then Rem_TextBox9.Text = "Teal"

                If Rem_TextBox9.Text = "ff004040" Then Rem_TextBox9.Text = "Black"

                If Rem_TextBox9.Text = "ff80ffff" Then Rem_TextBox9.Text = "Skyblue"

                If Rem_TextBox9.Text = "ff004080" Then Rem_TextBox9.Text = "Navy"
                If Rem_TextBox9.Text = "ff408080" Then Rem_TextBox9.Text = "DarkOliveGreen"

                If Rem_TextBox9.Text = "ff0080ff" Then Rem_TextBox9.Text = "Blue"
                If Rem_TextBox9.Text = "ff0080c0" Then Rem_TextBox9.Text = "DeepSkyBlue"

                If Rem_TextBox9.Text = "ff8080ff" Then Rem_TextBox9.Text = "RoyalBlue"

                If Rem_TextBox9.Text = "ff000000" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff000040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ffff80c0" Then Rem_TextBox9.Text = "Pink"
                If Rem_TextBox9.Text = "ff8080c0" Then Rem_TextBox9.Text = "MediumBlue"

                If Rem_TextBox9.Text = "ff800040" Then Rem_TextBox9.Text = "Maroon"

                If Rem_TextBox9.Text = "ff400040" Then Rem_TextBox9.Text = "Black"

                If Rem_TextBox9.Text = "ff400040" Then Rem_TextBox9.Text = "Black"

                If Rem_TextBox9.Text = "ffff80ff" Then Rem_TextBox9.Text = "Pink"
                If Rem_TextBox9.Text = "ffff0080" Then Rem_TextBox9.Text = "Red"

                If Rem_TextBox9.Text = "ff8000ff" Then Rem_TextBox9.Text = "Purple"
                If Rem_TextBox9.Text = "ff400080" Then Rem_TextBox9.Text = "Purple"

            End If
            ' Both remarks pictures are repainted even when the dialog was cancelled, so they
            ' always show the current setting.
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles Button71.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the remarks overlay according to the new checked state of Rem_CheckBox1, and
    ''' gives the box an ON/red or OFF/black label to match.
    ''' </summary>
    Private Sub Rem_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Rem_CheckBox1.MouseClick
        Try
            Dim c_ As String = Rem_CheckBox1.Checked
            If c_ = "" Then Rem_CheckBox1.Checked = True
            ' Empty remarks texts are filled with default wording before the overlay can be
            ' switched on, so it never appears blank the first time.
            If TextBox118.Text = "" Then TextBox118.Text = "Remarks"
            If TextBox15.Text = "" Then TextBox15.Text = "Arigatou   TNX  FB  QSO"
            ' The checked state here is the value after the click has toggled it, so checking
            ' shows PictureBox24 and PictureBox25 and unchecking hides them.
            If Rem_CheckBox1.Checked = True Then
                Rem_CheckBox1.Text = "ON"
                Rem_CheckBox1.ForeColor = System.Drawing.Color.Red
                PictureBox24.Visible = True
                PictureBox25.Visible = True
            Else
                Rem_CheckBox1.Checked = False
                Rem_CheckBox1.Text = "OFF"
                Rem_CheckBox1.ForeColor = System.Drawing.Color.Black
                PictureBox24.Visible = False
                PictureBox25.Visible = False
            End If
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Rem_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ' Handles Rem_CheckBox2.MouseClick
    Private Sub Rem_CheckBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
         Handles Rem_CheckBox2.MouseClick
        Try
            ' Swaps which pair of numeric up-downs and which color button is shown. Checked shows
            ' Rem_NumericUpDown3, Rem_NumericUpDown4 and Button71; unchecked shows
            ' Rem_NumericUpDown1, Rem_NumericUpDown2 and Button55. Only one pair and one button
            ' are visible at a time.
            If Rem_CheckBox2.Checked = True Then
                Rem_NumericUpDown3.Visible = True
                Rem_NumericUpDown4.Visible = True
                Rem_NumericUpDown1.Visible = False
                Rem_NumericUpDown2.Visible = False
                Button71.Visible = True
                Button55.Visible = False
            Else
                Rem_NumericUpDown1.Visible = True
                Rem_NumericUpDown2.Visible = True
                Rem_NumericUpDown3.Visible = False
                Rem_NumericUpDown4.Visible = False
                Button55.Visible = True
                Button71.Visible = False
            End If
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Rem_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Repaints both remarks pictures when the mouse is released over an up-down, so a spin-button
    ''' change shows without further action; values typed by keyboard do not trigger this handler.
    ''' </summary>
    Private Sub Rem_NumericUpDown1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Rem_NumericUpDown1.MouseUp
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Rem_NumericUpDown2.MouseUp
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Rem_NumericUpDown3.MouseUp
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Rem_NumericUpDown4.MouseUp
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    ''' <summary>
    ''' Repaints PictureBox1 after each key release, so edits to the remarks heading show as they
    ''' are typed.
    ''' </summary>
    Private Sub TextBox118_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TextBox118.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles TextBox15.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Selects all of the text on click, so typing replaces the whole remark.
    ''' </summary>
    Private Sub TextBox15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox15.MouseClick
        TextBox15.SelectAll()
    End Sub

    ''' <summary>
    ''' Draws TextBox114 in the rig font, either with a drop shadow or with an outline, and then
    ''' resizes PictureBox26 to fit the measured text. Nothing is drawn while Rig_CheckBox1 is
    ''' unchecked.
    ''' </summary>
    Private Sub PictureBox26_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox26.Paint
        If Rig_CheckBox1.Checked = True Then
            Try
                Dim Style_ As FontStyle
                ' The position is saved on each paint, so Pic26X and Pic26Y follow the box even
                ' when it was moved by code rather than by dragging.
                Pic26X = PictureBox26.Location.X
                Pic26Y = PictureBox26.Location.Y
                Style_ = System.Drawing.FontStyle.Regular
                ' The style flags are stored as text, and only the exact string "True" turns a
                ' flag on. Pic51b_Click writes these boxes with Boolean.ToString, which gives
                ' "True" or "False".
                If Rig_TextBox4.Text = "True" Then
                    Style_ = Style_ Or FontStyle.Bold
                Else
                    Style_ = Style_ And Not FontStyle.Bold
                End If

                If Rig_TextBox5.Text = "True" Then
                    Style_ = Style_ Or FontStyle.Italic
                Else
                    Style_ = Style_ And Not FontStyle.Italic
                End If

                If Rig_TextBox6.Text = "True" Then
                    Style_ = Style_ Or FontStyle.Underline
                Else
                    Style_ = Style_ And Not FontStyle.Underline
                End If

                Dim FontName_12 As String = Rig_TextBox1.Text
                ' A size that is not a positive number ends this paint, and nothing
                ' further is drawn or resized on it.
                Dim FontSize_12 As Single
                If Not Single.TryParse(Rig_TextBox2.Text, FontSize_12) OrElse FontSize_12 <= 0 Then Exit Sub
                Dim fnt_ As New Font(FontName_12, FontSize_12, Style_)
                ' Rig_TextBox3 holds the main text color and Rig_TextBox8 the shadow color; both
                ' are turned into colors by ColorFromText.
                Dim pencil_12 As New System.Drawing.SolidBrush _
                    (ColorFromText(Rig_TextBox3.Text))
                Dim pencil2_12 As New System.Drawing.SolidBrush _
                    (ColorFromText(Rig_TextBox8.Text))

                ' Shadow mode draws the text twice. The shadow goes in Rig_TextBox8's color at
                ' (0,0), and the main text goes on top at the offset from Rig_NumericUpDown1 and
                ' Rig_NumericUpDown2. With offsets 2 and 2, for example, the text sits at (2,2)
                ' and the shadow shows above and to the left of it.
                If Rig_CheckBox2.Checked = False Then
                    Dim xxx_x As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim xxx_y As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(TextBox114.Text, fnt_, pencil2_12, 0, 0)
                    e.Graphics.DrawString(TextBox114.Text, fnt_, pencil_12, xxx_x, xxx_y)
                Else
                    ' Outline mode starts both the outline and the fill from a fixed origin of
                    ' (2,2).
                    Dim xxx_x As Integer = 2
                    Dim xxx_y As Integer = 2
                    Dim pencil2x As New System.Drawing.SolidBrush _
                        (ColorFromText(Rig_TextBox9.Text))
                    ' ddd1 sets the outline radius and ddd2 shifts the fill. The outline text is
                    ' drawn (2*ddd1+1)^2 times, at every offset from -ddd1 to ddd1 on both axes.
                    ' With ddd1 = 1 that is 9 draws covering x and y from 1 to 3, and the fill
                    ' then goes at (2+ddd2, 2+ddd2). With ddd1 = 0 there is a single draw at
                    ' (2,2), and a negative value makes the loops run zero times.
                    Dim ddd1 As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    Dim ddd2 As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using fnt2_00 As New System.Drawing.Font(FontName_12, FontSize_12, Style_)
                        'FUCHI WO KAKU 
                        For k111_x = -ddd1 To ddd1
                            For k219_x = -ddd1 To ddd1
                                e.Graphics.DrawString(TextBox114.Text, fnt2_00, pencil2x, _
                                                      xxx_x + k111_x, _
                                                      xxx_y + k219_x)
                            Next
                        Next
                        'FUCHI NO NAKA NI KAKERU MOJI 
                        e.Graphics.DrawString(TextBox114.Text, fnt2_00, pencil_12, _
                                              xxx_x + ddd2, _
                                              xxx_y + ddd2)
                    End Using
                    pencil2x.Dispose()
                End If
                ' The font and both brushes are made anew on every paint, so they are released
                ' here. This line is not reached if drawing throws, because the exception jumps to
                ' the Catch.
                fnt_.Dispose() : pencil_12.Dispose() : pencil2_12.Dispose()

                ' The size is measured with the regular style of the same face and size, not with
                ' Style_. MeasureString wraps the text at a width of 580, so a long line is
                ' measured as several lines no wider than about 580.
                Dim fnt4_23 As New Font(FontName_12, FontSize_12)
                Dim bmp4_23 As New Bitmap(580, 580)
                Dim sf_23 As New StringFormat()
                Dim ee4_23 As Integer = 580
                Dim g23 As Graphics = Graphics.FromImage(bmp4_23)
                g23.DrawString(TextBox114.Text, fnt4_23, Brushes.Black, 0, 0, sf_23)
                Dim size4_23 As SizeF = g23.MeasureString(TextBox114.Text, fnt4_23, ee4_23, sf_23)
                g23.Dispose() : bmp4_23.Dispose() : fnt4_23.Dispose() : sf_23.Dispose()
                ' Adds 3 pixels to both measured dimensions so the outline and shadow offsets are
                ' not clipped at the edge; for example, a measured 120.4 by 18.6 gives a box of
                ' 123 by 22 after rounding.
                PictureBox26.Width = CInt(size4_23.Width + 3)
                PictureBox26.Height = CInt(size4_23.Height + 3)
                PictureBox26.BringToFront()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox26.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Works the same as PictureBox26_Paint, but first copies one of TextBoxRig1 to TextBoxRig6
    ''' into TextBox9 and draws that text, and it pads the width by 6 instead of 3.
    ''' </summary>
    Private Sub PictureBox27_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox27.Paint
        If Rig_CheckBox1.Checked = True Then
            Try
                Dim Style_ As FontStyle = System.Drawing.FontStyle.Regular
                If Rig_TextBox4.Text = "True" Then
                    Style_ = Style_ Or FontStyle.Bold
                Else
                    Style_ = Style_ And Not FontStyle.Bold
                End If

                If Rig_TextBox5.Text = "True" Then
                    Style_ = Style_ Or FontStyle.Italic
                Else
                    Style_ = Style_ And Not FontStyle.Italic
                End If

                If Rig_TextBox6.Text = "True" Then
                    Style_ = Style_ Or FontStyle.Underline
                Else
                    Style_ = Style_ And Not FontStyle.Underline
                End If

                Dim FontName_12 As String = Rig_TextBox1.Text
                Dim FontSize_12 As Single
                If Not Single.TryParse(Rig_TextBox2.Text, FontSize_12) OrElse FontSize_12 <= 0 Then Exit Sub
                Dim fnt_ As New Font(FontName_12, FontSize_12, Style_)
                Dim pencil_12 As New System.Drawing.SolidBrush _
                    (ColorFromText(Rig_TextBox3.Text))
                Dim pencil2_12 As New System.Drawing.SolidBrush _
                    (ColorFromText(Rig_TextBox8.Text))

                ' The selected tab of TabControl4 chooses the source text: index 0 takes
                ' TextBoxRig1, and so on up to index 5 for TextBoxRig6. Any other index, including
                ' -1 when no tab is selected, leaves TextBox9 unchanged.
                Dim s_ As Integer = TabControl4.SelectedIndex
                If s_ = 0 Then TextBox9.Text = TextBoxRig1.Text
                If s_ = 1 Then TextBox9.Text = TextBoxRig2.Text
                If s_ = 2 Then TextBox9.Text = TextBoxRig3.Text
                If s_ = 3 Then TextBox9.Text = TextBoxRig4.Text
                If s_ = 4 Then TextBox9.Text = TextBoxRig5.Text
                If s_ = 5 Then TextBox9.Text = TextBoxRig6.Text

                If Rig_CheckBox2.Checked = False Then
                    Dim xxx_x As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim xxx_y As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(TextBox9.Text, fnt_, pencil2_12, 0, 0)
                    e.Graphics.DrawString(TextBox9.Text, fnt_, pencil_12, xxx_x, xxx_y)
                Else
                    Dim xxx_x As Integer = 2
                    Dim xxx_y As Integer = 2
                    Dim pencil2x As New System.Drawing.SolidBrush _
                        (ColorFromText(Rig_TextBox9.Text))
                    Dim ddd1 As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    Dim ddd2 As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using fnt2_00 As New System.Drawing.Font(FontName_12, FontSize_12, Style_)
                        'FUCHI WO KAKU 
                        For k111_x = -ddd1 To ddd1
                            For k219_x = -ddd1 To ddd1
                                e.Graphics.DrawString(TextBox9.Text, fnt2_00, pencil2x, _
                                                      xxx_x + k111_x, _
                                                      xxx_y + k219_x)
                            Next
                        Next
                        'FUCHI NO NAKA NI KAKERU MOJI 
                        e.Graphics.DrawString(TextBox9.Text, fnt2_00, pencil_12, _
                                              xxx_x + ddd2, _
                                              xxx_y + ddd2)
                    End Using
                    pencil2x.Dispose()
                End If
                fnt_.Dispose() : pencil_12.Dispose() : pencil2_12.Dispose()

                Dim fnt4_23 As New Font(FontName_12, FontSize_12)
                Dim bmp4_23 As New Bitmap(580, 580)
                Dim sf_23 As New StringFormat()
                Dim ee4_23 As Integer = 580
                Dim g23 As Graphics = Graphics.FromImage(bmp4_23)
                g23.DrawString(TextBox9.Text, fnt4_23, Brushes.Black, 0, 0, sf_23)
                Dim size4_23 As SizeF = g23.MeasureString(TextBox9.Text, fnt4_23, ee4_23, sf_23)
                g23.Dispose() : bmp4_23.Dispose() : fnt4_23.Dispose() : sf_23.Dispose()
                ' The extra width is 6, not the 3 used for PictureBox26. Because PictureBox27 is
                ' laid out after PictureBox26's width, a change in PictureBox26's size moves
                ' PictureBox27 at the next MouseUp.
                PictureBox27.Width = CInt(size4_23.Width + 6)
                PictureBox27.Height = CInt(size4_23.Height + 3)
                PictureBox27.BringToFront()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox27.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Keeps the "R" marker inside PictureBox1's size and draws the letter R in red Arial. The
    ''' clamped location is written back to the control on every paint.
    ''' </summary>
    Private Sub PictureBox51_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles PictureBox51.Paint
        Try
            Pic51X = PictureBox51.Location.X
            Pic51Y = PictureBox51.Location.Y

            ' Caps each coordinate 5 pixels inside PictureBox1's size. For example, with
            ' PictureBox1 600 wide, an X of 700 becomes 595.
            If Pic51X > PictureBox1.Width - 5 Then Pic51X = PictureBox1.Width - 5
            If Pic51Y > PictureBox1.Height - 5 Then Pic51Y = PictureBox1.Height - 5

            ' A negative coordinate does not become 0; it resets to THW_QSL on that axis.
            If Pic51X < 0 Then Pic51X = THW_QSL
            If Pic51Y < 0 Then Pic51Y = THW_QSL
            PictureBox51.Location = New System.Drawing.Point(Pic51X, Pic51Y)

            Dim Style_1 As FontStyle = System.Drawing.FontStyle.Regular
            ' The font and brush are built and released on every paint; the letter is drawn at
            ' (0,1) inside the marker.
            Dim fnt_1 As New Font("Arial", 9.75!, Style_1)
            Dim pencil_1 As New System.Drawing.SolidBrush _
                (System.Drawing.Color.FromName("Red"))
            e.Graphics.DrawString("R", fnt_1, pencil_1, 0, 1)
            fnt_1.Dispose() : pencil_1.Dispose()
            PictureBox51.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox51.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A left press records where inside PictureBox26 the box was grabbed; PictureBox26_MouseMove
    ''' subtracts that offset from the cursor so the box does not jump under the pointer.
    ''' </summary>
    Private Sub PictureBox26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox26.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                PictureBox26_NewSize = New System.Drawing.Size(e.X + 0, e.Y + 0)
            End If
            ' The one ContextMenuStrip1 serves all three labels, so it is emptied on every press
            ' and refilled with this label's items. The last item depends on Rig_CheckBox2. A left
            ' press leaves it empty.
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                ' The last item depends on the mode: Pic26c goes with shadow mode, whose color is
                ' Rig_TextBox8, and Pic26d goes with outline mode, whose color is Rig_TextBox9.
                If Rig_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange _
                        (New ToolStripItem() {Pic26a, Pic26_Lain1A, Pic26b, Pic26c})
                    PictureBox26.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange _
                       (New ToolStripItem() {Pic26a, Pic26_Lain1A, Pic26b, Pic26d})
                    PictureBox26.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox26_Rig/ANT.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as PictureBox26_MouseDown, but the grab offset is padded by 3 on each axis, so while
    ''' dragging the box sits 3 pixels further up and left of where it was grabbed.
    ''' </summary>
    Private Sub PictureBox27_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox27.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ' For example, a press at (10,5) inside the box stores (13,8) as the offset.
                PictureBox27_NewSize = New System.Drawing.Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If Rig_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange _
                        (New ToolStripItem() {Pic27a, Pic27_Lain1A, Pic27b, Pic27c})
                    PictureBox27.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange _
                        (New ToolStripItem() {Pic27a, Pic27_Lain1A, Pic27b, Pic27d})
                    PictureBox27.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox27_Rig/ANT.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as PictureBox27_MouseDown: a left press stores the offset padded by 3, and a
    ''' right press fills the shared menu with the marker's own items.
    ''' </summary>
    Private Sub PictureBox51_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox51.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                PictureBox51_NewSize = New System.Drawing.Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If Rig_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange _
                        (New ToolStripItem() {Pic51a, Pic51_Lain1A, Pic51b, Pic51c})
                    PictureBox51.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange _
                        (New ToolStripItem() {Pic51a, Pic51_Lain1A, Pic51b, Pic51d})
                    PictureBox51.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("andles PictureBox51.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While the left button is held, the box follows the cursor. The cursor is converted to the
    ''' form's client coordinates and the grab offset from MouseDown is subtracted. For example,
    ''' with an offset of (0,0) and the cursor at form point (200,100), the box is placed at
    ''' (200,100).
    ''' </summary>
    Private Sub PictureBox26_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox26.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox26_NewSize
                ' Saves the new position for later layout; the final row layout is done by
                ' PictureBox26_MouseUp.
                Pic26X = PictureBox26.Location.X
                Pic26Y = PictureBox26.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox26.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox27_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox27.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' With PictureBox27's offset of (13,8) and the cursor at (200,100), the box is
                ' placed at (187,92).
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox27_NewSize
                Pic27X = PictureBox27.Location.X
                Pic27Y = PictureBox27.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox27.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox51_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PictureBox51.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' Only the marker moves while dragging; the other boxes and CheckBox2 catch up in
                ' PictureBox51_MouseUp.
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox51_NewSize
                Pic51X = PictureBox51.Location.X
                Pic51Y = PictureBox51.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox51.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After a drag of PictureBox26, works out the row's anchor point and puts every member of the
    ''' row in place relative to it.
    ''' </summary>
    Private Sub PictureBox26_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PictureBox26.MouseUp
        Pic51X = PictureBox26.Location.X - THW_ALL
        Pic51Y = PictureBox26.Location.Y

        ' Row layout: the marker at the anchor, PictureBox26 THW_ALL to its right, PictureBox27 5
        ' pixels after PictureBox26's current width, and CheckBox2 THW_ALL above the anchor.
        PictureBox51.Location = New System.Drawing.Point(Pic51X, Pic51Y)
        PictureBox26.Location = New System.Drawing.Point(Pic51X + THW_ALL, Pic51Y)
        PictureBox27.Location = _
            New System.Drawing.Point(Pic51X + THW_ALL + PictureBox26.Width + 5, Pic51Y)

        CheckBox2.Location = New System.Drawing.Point(Pic51X, Pic51Y - THW_ALL)
    End Sub
    ''' <summary>
    ''' After a drag of PictureBox27, finds the anchor by subtracting PictureBox26's width and
    ''' THW_TEISEI from PictureBox27's X, then applies the same row layout.
    ''' </summary>
    Private Sub PictureBox27_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PictureBox27.MouseUp
        ' For example, with PictureBox26 80 wide and PictureBox27 dropped at X 300, the anchor is
        ' 220 - THW_TEISEI. PictureBox27 is then put back at anchor + THW_ALL + 85, so it stays
        ' exactly where it was dropped only when THW_TEISEI equals THW_ALL + 5.
        Pic51X = PictureBox27.Location.X - PictureBox26.Width - THW_TEISEI
        Pic51Y = PictureBox27.Location.Y

        PictureBox51.Location = New System.Drawing.Point(Pic51X, Pic51Y)
        PictureBox26.Location = New System.Drawing.Point(Pic51X + THW_ALL, Pic51Y)
        PictureBox27.Location = _
            New System.Drawing.Point(Pic51X + THW_ALL + PictureBox26.Width + 5, Pic51Y)

        CheckBox2.Location = New System.Drawing.Point(Pic51X, Pic51Y - THW_ALL)
    End Sub

    ''' <summary>
    ''' The marker is the anchor itself. Its dropped position is kept as it is, and the two picture
    ''' boxes and CheckBox2 are placed around it.
    ''' </summary>
    Private Sub PictureBox51_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
         Handles PictureBox51.MouseUp
        Pic51X = PictureBox51.Location.X
        Pic51Y = PictureBox51.Location.Y

        PictureBox51.Location = New System.Drawing.Point(Pic51X, Pic51Y)
        PictureBox26.Location = New System.Drawing.Point(Pic51X + THW_ALL, Pic51Y)
        PictureBox27.Location = _
            New System.Drawing.Point(Pic51X + THW_ALL + PictureBox26.Width + 5, Pic51Y)

        CheckBox2.Location = New System.Drawing.Point(Pic51X, Pic51Y - THW_ALL)
    End Sub
    ''' <summary>
    ''' Runs Pic10a_Click with the same sender and arguments, then switches TabControl1 to
    ''' TabPage32.
    ''' </summary>
    Private Sub Pic51a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage32
    End Sub
    Private Sub Pic51_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Opens the font dialog preset from the saved rig settings and, on OK, writes the chosen font
    ''' and color back as text. It then repaints both rig pictures so they pick up the change.
    ''' </summary>
    Private Sub Pic51b_Click(sender As Object, e As EventArgs) Handles Button57.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If Rig_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If Rig_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If Rig_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Convert.ToSingle throws on a size that is not a number. The Catch then shows the
            ' error and the dialog never opens, whereas the Paint handlers just skip drawing in
            ' that case.
            FontDialog1.Font = New Font(Rig_TextBox1.Text, Convert.ToSingle(Rig_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(Rig_TextBox3.Text)
            ' Cancelling leaves every stored setting as it was.
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            Rig_TextBox1.Text = FontDialog1.Font.Name
            Rig_TextBox2.Text = FontDialog1.Font.Size.ToString
            ' Boolean.ToString writes "True" or "False", which are exactly the strings the Paint
            ' handlers test for.
            Rig_TextBox4.Text = FontDialog1.Font.Bold.ToString
            Rig_TextBox5.Text = FontDialog1.Font.Italic.ToString
            Rig_TextBox6.Text = FontDialog1.Font.Underline.ToString
            Rig_TextBox7.Text = FontDialog1.Font.Style.ToString
            ' The text color is stored as the raw Color.Name, with no hex-to-name mapping, so a
            ' custom color stays as hex text here.
            Rig_TextBox3.Text = FontDialog1.Color.Name
            Rig_TextBox3.BackColor = FontDialog1.Color
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic51b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the color dialog for the shadow color in Rig_TextBox8, which only shadow mode uses,
    ''' and on OK maps known hex names to readable names as Button71 does.
    ''' </summary>
    Private Sub Pic51c_Click(sender As Object, e As EventArgs) Handles Button59.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Rig_TextBox8.BackColor = ColorDialog1.Color
                Rig_TextBox8.Text = ColorDialog1.Color.Name
                ' Same mapping chain as for Rem_TextBox9. A value matches at most one line, and a
                ' hex value not in the list is kept as it is.
                If Rig_TextBox8.Text = "ffff8080" Then Rig_TextBox8.Text = "Orange"
                If Rig_TextBox8.Text = "ff804040" Then Rig_TextBox8.Text = "SaddleBrown"
                If Rig_TextBox8.Text = "ff400000" Then Rig_TextBox8.Text = "Brown"
                If Rig_TextBox8.Text = "ffffff80" Then Rig_TextBox8.Text = "Yellow"
                If Rig_TextBox8.Text = "ffff8040" Then Rig_TextBox8.Text = "Orange"
                If Rig_TextBox8.Text = "ffff8000" Then Rig_TextBox8.Text = "OrangeRed"
                If Rig_TextBox8.Text = "ff804000" Then Rig_TextBox8.Text = "Brown"
                If Rig_TextBox8.Text = "ff80ff80" Then Rig_TextBox8.Text = "Lime"
                If Rig_TextBox8.Text = "ff80ff00" Then Rig_TextBox8.Text = "LightGreen"
                If Rig_TextBox8.Text = "ff004000" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff808040" Then Rig_TextBox8.Text = "Gray"
                If Rig_TextBox8.Text = "ff00ff80" Then Rig_TextBox8.Text = "MediumSpringGreen"
                If Rig_TextBox8.Text = "ff00ff40" Then Rig_TextBox8.Text = "Lime"
                If Rig_TextBox8.Text = "ff008040" Then Rig_TextBox8.Text = "Teal"
                If Rig_TextBox8.Text = "ff004040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff80ffff" Then Rig_TextBox8.Text = "Skyblue"
                If Rig_TextBox8.Text = "ff004080" Then Rig_TextBox8.Text = "Navy"
                If Rig_TextBox8.Text = "ff408080" Then Rig_TextBox8.Text = "DarkOliveGreen"
                If Rig_TextBox8.Text = "ff0080ff" Then Rig_TextBox8.Text = "Blue"
                If Rig_TextBox8.Text = "ff0080c0" Then Rig_TextBox8.Text = "DeepSkyBlue"
                If Rig_TextBox8.Text = "ff8080ff" Then Rig_TextBox8.Text = "RoyalBlue"
                If Rig_TextBox8.Text = "ff000000" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff000040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ffff80c0" Then Rig_TextBox8.Text = "Pink"
                If Rig_TextBox8.Text = "ff8080c0" Then Rig_TextBox8.Text = "MediumBlue"
                If Rig_TextBox8.Text = "ff800040" Then Rig_TextBox8.Text = "Maroon"
                If Rig_TextBox8.Text = "ff400040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ffff80ff" Then Rig_TextBox8.Text = "Pink"
                If Rig_TextBox8.Text = "ffff0080" Then Rig_TextBox8.Text = "Red"
                If Rig_TextBox8.Text = "ff8000ff" Then Rig_TextBox8.Text = "Purple"
                If Rig_TextBox8.Text = "ff400080" Then Rig_TextBox8.Text = "Purple"
                PictureBox26.Invalidate()
                PictureBox27.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic51c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the color dialog for the outline color in Rig_TextBox9, which only outline mode uses,
    ''' applies the same name mapping, and repaints both rig pictures on OK.
    ''' </summary>
    Private Sub Pic51d_Click(sender As Object, e As EventArgs) Handles Button69.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Rig_TextBox9.BackColor = ColorDialog1.Color
                Rig_TextBox9.Text = ColorDialog1.Color.Name
                If Rig_TextBox9.Text = "ffff8080" Then Rig_TextBox9.Text = "Orange"
                If Rig_TextBox9.Text = "ff804040" Then Rig_TextBox9.Text = "SaddleBrown"
                If Rig_TextBox9.Text = "ff400000" Then Rig_TextBox9.Text = "Brown"
                If Rig_TextBox9.Text = "ffffff80" Then Rig_TextBox9.Text = "Yellow"
                If Rig_TextBox9.Text = "ffff8040" Then Rig_TextBox9.Text = "Orange"
                If Rig_TextBox9.Text = "ffff8000" Then Rig_TextBox9.Text = "OrangeRed"
                If Rig_TextBox9.Text = "ff804000" Then Rig_TextBox9.Text = "Brown"
                If Rig_TextBox9.Text = "ff80ff80" Then Rig_TextBox9.Text = "Lime"
                If Rig_TextBox9.Text = "ff80ff00" Then Rig_TextBox9.Text = "LightGreen"
                If Rig_TextBox9.Text = "ff004000" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff808040" Then Rig_TextBox9.Text = "Gray"
                If Rig_TextBox9.Text = "ff00ff80" Then Rig_TextBox9.Text = "MediumSpringGreen"
                If Rig_TextBox9.Text = "ff00ff40" Then Rig_TextBox9.Text = "Lime"
                If Rig_TextBox9.Text = "ff008040" Then Rig_TextBox9.Text = "Teal"
                If Rig_TextBox9.Text = "ff004040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff80ffff" Then Rig_TextBox9.Text = "Skyblue"
                If Rig_TextBox9.Text = "ff004080" Then Rig_TextBox9.Text = "Navy"
                If Rig_TextBox9.Text = "ff408080" Then Rig_TextBox9.Text = "DarkOliveGreen"
                If Rig_TextBox9.Text = "ff0080ff" Then Rig_TextBox9.Text = "Blue"
                If Rig_TextBox9.Text = "ff0080c0" Then Rig_TextBox9.Text = "DeepSkyBlue"
                If Rig_TextBox9.Text = "ff8080ff" Then Rig_TextBox9.Text = "RoyalBlue"
                If Rig_TextBox9.Text = "ff000000" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff000040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ffff80c0" Then Rig_TextBox9.Text = "Pink"
                If Rig_TextBox9.Text = "ff8080c0" Then Rig_TextBox9.Text = "MediumBlue"
                If Rig_TextBox9.Text = "ff800040" Then Rig_TextBox9.Text = "Maroon"
                If Rig_TextBox9.Text = "ff400040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ffff80ff" Then Rig_TextBox9.Text = "Pink"
                If Rig_TextBox9.Text = "ffff0080" Then Rig_TextBox9.Text = "Red"
                If Rig_TextBox9.Text = "ff8000ff" Then Rig_TextBox9.Text = "Purple"
                If Rig_TextBox9.Text = "ff400080" Then Rig_TextBox9.Text = "Purple"
                PictureBox26.Invalidate()
                PictureBox27.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic51d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
