' Builds the finished QSL card image from the layout preview. The base picture is rescaled to an
' 800 by 509 canvas, or 509 by 800 when turned, and each enabled overlay picture, border and text
' field is drawn onto it at its on-screen position and size multiplied by 1.37. All drawing goes
' through the form-level Graphics g, so the canvas step must run first and g may only be disposed
' after the last layer. Layers are painted in code order, so later ones cover earlier ones, and
' most sit in their own Try so one failing layer shows a message box while the rest still draw.
' The result is saved as a numbered JPEG under the program folder, the number in eQSL_No is
' stepped on, and the preview pictures are put back from the references taken at the start.
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '************************************************************sub****************************************************************************************************************************


    '*********************************************************** HAM-QSL ***********************************************************************************************
    Private Sub HamQSL_800x509_SET()

        ' Hold on to the current preview images in spare picture boxes. PictureBox1 is about to
        ' receive the composed card, and the last lines of the sub give each box its parked image
        ' back, so the on-screen layout survives the render.
        Me.PictureBox7.Image = Me.PictureBox1.Image                'QSL Copy Buff
        Me.PictureBox8.Image = Me.PictureBox2.Image                'Obi Copy Buff
        Me.PictureBox9.Image = Me.PictureBox3.Image                'Sta.Name Back Buff
        ' Obi1 and Obi2 are parked the same way and handed back in the final two lines.
        Me.PictureBox41.Image = Me.PictureBox40.Image              'Obi1 Copy Buff
        Me.PictureBox43.Image = Me.PictureBox42.Image              'Obi2 Copy Buff


        ' Unlike the layer blocks below, this Catch is empty, so a failure while building the
        ' canvas shows no message; the steps after it still run and draw through g.
        Try                                                          'QSL Image ReSet 800 509

            ' Inside this With block .Image is swapped for a new bitmap, so from that assignment
            ' on .Image means the new canvas, not the old base picture.
            With Me.PictureBox1
                ' CheckBox13 picks the card orientation: checked gives the landscape 800 by 509
                ' canvas, unchecked the portrait 509 by 800 one in the Else branch.
                If Me.CheckBox13.Checked Then
                    Dim n1_x As Integer = 800                     'QSLサイズ
                    Dim n1_y As Integer = 509

                    ' The Bitmap constructor that takes a size stretches the current base picture
                    ' to exactly that size, so whatever the preview's resolution the card comes
                    ' out 800 by 509 pixels, and all the 1.37-scaled positions below are measured
                    ' on this canvas.
                    .Image = New Bitmap(Me.PictureBox1.Image, n1_x, n1_y)
                    ' g is the shared canvas for every later draw in this method. It is released
                    ' after the version stamp.
                    g = Graphics.FromImage(.Image)
                    ' .Image already refers to the new bitmap here, so source and target are the
                    ' same image. Pic1X and Pic1Y hold the values last stored in them; the frame
                    ' step further down is the only place in this sub that sets them.
                    g.DrawImage(Me.PictureBox1.Image, Pic1X, Pic1Y, n1_x, n1_y)
                Else
                    ' A portrait card gets the same canvas turned, 509 by 800.
                    .Image = New Bitmap(Me.PictureBox1.Image, 509, 800)
                    ' The portrait branch only creates the canvas; no offset redraw follows,
                    ' unlike the landscape branch.
                    g = Graphics.FromImage(.Image)
                End If

            End With
        Catch ex As Exception

        End Try


        ' Obi layer: PictureBox2's image is drawn at its scaled preview place and size, then
        ' optionally outlined.
        Try                                                    'Obi Image  Zoom
            If Me.P2_CheckBox1.Checked Then

                ' Preview coordinates become card coordinates through the factor 1.37, and CInt
                ' rounds halves to even. A box at (50, 20) sized 200 by 60 lands at (68, 27) sized
                ' 274 by 82, because 68.5 rounds down to 68 while 27.4, 274.0 and 82.2 round to
                ' nearest. The same factor is applied to the positions, sizes, font sizes and
                ' offsets below.
                Pic2X = CInt(Me.PictureBox2.Location.X * 1.37) '並べ換え元のレイヤー 左上座標
                Pic2Y = CInt(Me.PictureBox2.Location.Y * 1.37)

                ' The picture is stretched to its scaled size, so it takes the same share of the
                ' card as it does of the preview.
                g.DrawImage(Me.PictureBox2.Image, Pic2X, Pic2Y, CInt(Me.PictureBox2.Width * 1.37), CInt(Me.PictureBox2.Height * 1.37))

                ' The outline colour comes from the text in TextBox211 through ColorFromText. The
                ' width from the spinner is used unscaled, in whole pixels.
                Dim Sb_1 As New SolidBrush(ColorFromText(Me.TextBox211.Text))
                ' n4_Line sets both the pen width and which of the rectangles below is drawn.
                Dim n4_Line As Integer = CInt(Me.P2_NumericUpDown1.Value)
                Dim Pn_1 As New Pen(Sb_1, n4_Line)

                ' Width 0 strokes only a zero-size rectangle at the canvas origin. Any width
                ' outside 0 to 5 matches no branch, so the obi is not outlined at all.
                If n4_Line = 0 Then

                    g.DrawRectangle(Pn_1, 0, 0, 0, 0)
                End If

                ' Widths share rectangles in pairs: 1 and 2 start at the picture corner, 3 and 4
                ' one pixel in, 5 two pixels in. Width and height are cut by 4, 6 or 8 and 2, 4 or
                ' 6 pixels, pulling the stroke toward the inside of the picture. For a 200-wide
                ' box (274 on the card) at width 3, the path runs from Pic2X + 1 to Pic2X + 269.
                If n4_Line = 1 Then
                    g.DrawRectangle(Pn_1, Pic2X + 0, Pic2Y + 0, CInt(Me.PictureBox2.Width * 1.37 - 4), CInt(Me.PictureBox2.Height * 1.37 - 2))
                End If
                If n4_Line = 2 Then
                    g.DrawRectangle(Pn_1, Pic2X + 0, Pic2Y + 0, CInt(Me.PictureBox2.Width * 1.37 - 4), CInt(Me.PictureBox2.Height * 1.37 - 2))
                End If
                If n4_Line = 3 Then
                    g.DrawRectangle(Pn_1, Pic2X + 1, Pic2Y + 1, CInt(Me.PictureBox2.Width * 1.37 - 6), CInt(Me.PictureBox2.Height * 1.37 - 4))
                End If
                If n4_Line = 4 Then
                    g.DrawRectangle(Pn_1, Pic2X + 1, Pic2Y + 1, CInt(Me.PictureBox2.Width * 1.37 - 6), CInt(Me.PictureBox2.Height * 1.37 - 4))
                End If
                If n4_Line = 5 Then
                    g.DrawRectangle(Pn_1, Pic2X + 2, Pic2Y + 2, CInt(Me.PictureBox2.Width * 1.37 - 8), CInt(Me.PictureBox2.Height * 1.37 - 6))
                End If


                Pn_1.Dispose()               'クリーンアップ
            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox2_Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Station-name background layer (PictureBox3), handled like the obi but with an outline
        ' that grows outward.
        Try
            If Me.P3_CheckBox1.Checked Then

                Pic3X = CInt(Me.PictureBox3.Location.X * 1.37) '並べ換え元のレイヤー 左上座標
                Pic3Y = CInt(Me.PictureBox3.Location.Y * 1.37)

                ' Drawn after the obi, so where the two overlap this picture lies on top.
                g.DrawImage(Me.PictureBox3.Image, Pic3X, Pic3Y, CInt(Me.PictureBox3.Width * 1.37), CInt(Me.PictureBox3.Height * 1.37))

                Dim Sb_3 As New SolidBrush(ColorFromText(Me.TextBox212.Text))
                ' The pen width comes unscaled from P3_NumericUpDown1; the colour comes from
                ' TextBox212.
                Dim n4_Line3 As Integer = CInt(Me.P3_NumericUpDown1.Value)
                Dim Pn_3 As New Pen(Sb_3, n4_Line3)

                If n4_Line3 = 0 Then

                    g.DrawRectangle(Pn_3, 0, 0, 0, 0)
                End If

                ' For width n the rectangle starts n - 1 pixels up and left of the picture and is
                ' n - 1 pixels larger, so only the left and top edges move outward. At width 4,
                ' with Pic3X = 100 and a scaled width of 274, the path spans x from 97 to 97 + 277
                ' = 374, which is the picture's own right edge. Widths outside 0 to 5 draw
                ' nothing.
                If n4_Line3 = 1 Then
                    g.DrawRectangle(Pn_3, Pic3X + 0, Pic3Y + 0, CInt(Me.PictureBox3.Width * 1.37 + 0), CInt(Me.PictureBox3.Height * 1.37 + 0))
                End If
                If n4_Line3 = 2 Then
                    g.DrawRectangle(Pn_3, Pic3X - 1, Pic3Y - 1, CInt(Me.PictureBox3.Width * 1.37 + 1), CInt(Me.PictureBox3.Height * 1.37 + 1))
                End If
                If n4_Line3 = 3 Then
                    g.DrawRectangle(Pn_3, Pic3X - 2, Pic3Y - 2, CInt(Me.PictureBox3.Width * 1.37 + 2), CInt(Me.PictureBox3.Height * 1.37 + 2))
                End If
                If n4_Line3 = 4 Then
                    g.DrawRectangle(Pn_3, Pic3X - 3, Pic3Y - 3, CInt(Me.PictureBox3.Width * 1.37 + 3), CInt(Me.PictureBox3.Height * 1.37 + 3))
                End If
                If n4_Line3 = 5 Then
                    g.DrawRectangle(Pn_3, Pic3X - 4, Pic3Y - 4, CInt(Me.PictureBox3.Width * 1.37 + 4), CInt(Me.PictureBox3.Height * 1.37 + 4))
                End If



                Pn_3.Dispose()               'クリーンアップ
            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox3 Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try


        ' Card frame. It is drawn after the two picture layers, so it lies over them but under
        ' Obi1, Obi2 and all text. This step has no Try of its own, so an exception here leaves
        ' the sub before the save and before the preview images are restored.
        If Me.CheckBox18.Checked Then                            '黒枠
            ' These are the only assignments to Pic1X and Pic1Y in this sub; the canvas step at
            ' the top reads them on the next call.
            Pic1X = CInt(Me.PictureBox1.Location.X * 1.37) '並べ換え元のレイヤー 左上座標
            Pic1Y = CInt(Me.PictureBox1.Location.Y * 1.37)

            Dim Sb_0 As New SolidBrush(ColorFromText(Me.TextBox210.Text))
            ' The frame width comes from NumericUpDown1 and is used unscaled as the pen width; the
            ' colour comes from TextBox210.
            Dim n4_Line1 As Integer = CInt(Me.NumericUpDown1.Value)
            Dim Pn_0 As New Pen(Sb_0, n4_Line1)

            ' Width 0 strokes an empty rectangle at the origin, and widths above 15 match no
            ' branch. From 1 to 15 the path is inset by about half the width and shrunk by one
            ' less than the width, so the stroke, which the pen centres on the path, stays roughly
            ' within the scaled outline. Width 9 insets 4 and shrinks by 8, leaving 4.5 pixels of
            ' stroke either side of a path that starts 4 pixels in. From 13 on, the inset grows by
            ' one at every step instead of every second step.
            If n4_Line1 = 0 Then
                g.DrawRectangle(Pn_0, 0, 0, 0, 0)
            End If

            If n4_Line1 = 1 Then
                g.DrawRectangle(Pn_0, Pic1X + 0, Pic1Y + 0, CInt(Me.PictureBox1.Width * 1.37 - 0), CInt(Me.PictureBox1.Height * 1.37 - 0))
            End If
            If n4_Line1 = 2 Then
                g.DrawRectangle(Pn_0, Pic1X + 0, Pic1Y + 0, CInt(Me.PictureBox1.Width * 1.37 - 1), CInt(Me.PictureBox1.Height * 1.37 - 1))
            End If
            If n4_Line1 = 3 Then
                g.DrawRectangle(Pn_0, Pic1X + 1, Pic1Y + 1, CInt(Me.PictureBox1.Width * 1.37 - 2), CInt(Me.PictureBox1.Height * 1.37 - 2))
            End If
            If n4_Line1 = 4 Then
                g.DrawRectangle(Pn_0, Pic1X + 1, Pic1Y + 1, CInt(Me.PictureBox1.Width * 1.37 - 3), CInt(Me.PictureBox1.Height * 1.37 - 3))
            End If
            If n4_Line1 = 5 Then
                g.DrawRectangle(Pn_0, Pic1X + 2, Pic1Y + 2, CInt(Me.PictureBox1.Width * 1.37 - 4), CInt(Me.PictureBox1.Height * 1.37 - 4))
            End If
            If n4_Line1 = 6 Then
                g.DrawRectangle(Pn_0, Pic1X + 2, Pic1Y + 2, CInt(Me.PictureBox1.Width * 1.37 - 5), CInt(Me.PictureBox1.Height * 1.37 - 5))
            End If
            If n4_Line1 = 7 Then
                g.DrawRectangle(Pn_0, Pic1X + 3, Pic1Y + 3, CInt(Me.PictureBox1.Width * 1.37 - 6), CInt(Me.PictureBox1.Height * 1.37 - 6))
            End If
            If n4_Line1 = 8 Then
                g.DrawRectangle(Pn_0, Pic1X + 3, Pic1Y + 3, CInt(Me.PictureBox1.Width * 1.37 - 7), CInt(Me.PictureBox1.Height * 1.37 - 7))
            End If
            If n4_Line1 = 9 Then
                g.DrawRectangle(Pn_0, Pic1X + 4, Pic1Y + 4, CInt(Me.PictureBox1.Width * 1.37 - 8), CInt(Me.PictureBox1.Height * 1.37 - 8))
            End If
            If n4_Line1 = 10 Then
                g.DrawRectangle(Pn_0, Pic1X + 4, Pic1Y + 4, CInt(Me.PictureBox1.Width * 1.37 - 9), CInt(Me.PictureBox1.Height * 1.37 - 9))
            End If
            If n4_Line1 = 11 Then
                g.DrawRectangle(Pn_0, Pic1X + 5, Pic1Y + 5, CInt(Me.PictureBox1.Width * 1.37 - 10), CInt(Me.PictureBox1.Height * 1.37 - 10))
            End If
            If n4_Line1 = 12 Then
                g.DrawRectangle(Pn_0, Pic1X + 5, Pic1Y + 5, CInt(Me.PictureBox1.Width * 1.37 - 11), CInt(Me.PictureBox1.Height * 1.37 - 11))
            End If
            If n4_Line1 = 13 Then
                g.DrawRectangle(Pn_0, Pic1X + 6, Pic1Y + 6, CInt(Me.PictureBox1.Width * 1.37 - 12), CInt(Me.PictureBox1.Height * 1.37 - 12))
            End If
            If n4_Line1 = 14 Then
                g.DrawRectangle(Pn_0, Pic1X + 7, Pic1Y + 7, CInt(Me.PictureBox1.Width * 1.37 - 13), CInt(Me.PictureBox1.Height * 1.37 - 13))
            End If
            If n4_Line1 = 15 Then
                g.DrawRectangle(Pn_0, Pic1X + 8, Pic1Y + 8, CInt(Me.PictureBox1.Width * 1.37 - 14), CInt(Me.PictureBox1.Height * 1.37 - 14))
            End If

            Pn_0.Dispose()               'クリーンアップ
        End If

        ' Obi1 layer (PictureBox40) is drawn scaled, with no outline option.
        Try
            If Me.Obi1_CheckBox1.Checked Then

                Pic40X = CInt(Me.PictureBox40.Location.X * 1.37) '並べ換え元のレイヤー 左上座標
                Pic40Y = CInt(Me.PictureBox40.Location.Y * 1.37)
                Dim n40_slper As Integer = CInt(Me.PictureBox40.Size.Width * 1.37)
                Dim n40_slpeH As Integer = CInt(Me.PictureBox40.Size.Height * 1.37)
                ' DrawImage stretches the picture to the scaled size. An empty PictureBox40 makes
                ' DrawImage throw, and the Catch below reports it while later layers still draw.
                g.DrawImage(Me.PictureBox40.Image, Pic40X, Pic40Y, n40_slper, n40_slpeH)

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox40 Error !!" & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Obi2 layer (PictureBox42), handled exactly like Obi1 and drawn over it where they
        ' overlap.
        Try
            If Me.Obi2_CheckBox1.Checked Then

                Pic42X = CInt(Me.PictureBox42.Location.X * 1.37) '並べ換え元のレイヤー 左上座標
                Pic42Y = CInt(Me.PictureBox42.Location.Y * 1.37)
                Dim n42_slper As Integer = CInt(Me.PictureBox42.Width * 1.37)
                Dim n42_slpeH As Integer = CInt(Me.PictureBox42.Height * 1.37)
                g.DrawImage(Me.PictureBox42.Image, Pic42X, Pic42Y, n42_slper, n42_slpeH)

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox42 Error !!" & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Station-name text. Each text block below follows this scheme: read a font name and size
        ' from text boxes, build the style from three "True" flags, then draw the text either as a
        ' shifted pair in two colours or inside a stamped outline.
        Try                                                          'Station Name Font
            If Me.Conf_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.Conf_TextBox1.Text
                ' Convert.ToSingle throws on text that is not a number, such as an empty box. The
                ' Catch below then shows the message and this text is left off the card, while
                ' later blocks still draw.
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.Conf_TextBox2.Text)
                ' The scaled size is rounded to a whole number before the Font is built: 16
                ' becomes CInt(21.92) = 22, and 10.5 becomes CInt(14.385) = 14.
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                ' Only the exact text "True" turns a flag on, so "true" or "1" count as off. The
                ' style starts as Regular, so the Else branches that clear a flag leave it
                ' unchanged.
                If Me.Conf_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.Conf_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If


                If Me.Conf_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If

                ' A style that the chosen family cannot provide makes the Font constructor throw,
                ' which lands in the Catch of this block.
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold

                ' Two colours: the main text colour, and a second one used for the copy drawn
                ' underneath it in the two-pass mode.
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.Conf_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.Conf_TextBox8.Text))    'Color

                ' PictureBox4 only marks the place; its scaled location is the top-left anchor of
                ' the text on the card.
                Pic4X = CInt(Me.PictureBox4.Location.X * 1.37) '表示位置
                Pic4Y = CInt(Me.PictureBox4.Location.Y * 1.37)

                ' Unchecked selects two-pass drawing. A copy in the second colour goes at the
                ' anchor, then the main colour is drawn shifted by the two scaled offsets. Spinner
                ' values 2 and 1 give CInt(2.74) = 3 and CInt(1.37) = 1, so the main text sits 3
                ' pixels right of and 1 pixel below the copy beneath it.
                If Not Me.Conf_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.Conf_NumericUpDown1.Value) * 1.37)       'ION

                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.Conf_NumericUpDown2.Value) * 1.37)


                    ' The anti-alias hint stays set on g for everything drawn after it, including
                    ' the version stamp at the end.
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' Drawn first, so the main-colour text on the next line covers it where they
                    ' overlap.
                    g.DrawString(Me.TextBox1.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic4X, Pic4Y)
                    g.DrawString(Me.TextBox1.Text, Sn_Font_1, Sn_Font_Color, Pic4X + k_size, Pic4Y + k_size2)


                Else                                                                            '黒る有り

                    Dim k_size As Integer = 3
                    Dim k_size2 As Integer = 0

                    ' Outline mode takes its outline colour from Conf_TextBox9.
                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.Conf_TextBox9.Text))    'Color

                    ' Outline radius and main-text offset are scaled like the other distances: a
                    ' radius of 2 on the spinner gives k_size3 = CInt(2.74) = 3.
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.Conf_NumericUpDown3.Value) * 1.37)

                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.Conf_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        ' The text is stamped in the outline colour at each whole-pixel offset in
                        ' a square from -k_size3 to +k_size3 on both axes, which builds a solid
                        ' border around the glyphs. Radius 3 means 7 × 7 = 49 draws, radius 0 a
                        ' single draw at the anchor, so the cost grows with the square of the
                        ' radius.
                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.TextBox1.Text, Sn_Font_2, Sn_Font_Color_2, Pic4X + hh, Pic4Y + kk)
                            Next
                        Next

                        ' The main-colour text goes on last, shifted by k_size4 on both axes
                        ' alike, unlike the two separate offsets of the two-pass mode.
                        g.DrawString(Me.TextBox1.Text, Sn_Font_2, Sn_Font_Color, Pic4X + k_size4, Pic4Y + k_size4)

                    End Using

                End If

            Else

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox4 Error !!" & vbCrLf & "Error:" & ex.Message)
        End Try


        ' Own callsign. This block has no enable checkbox, so it is drawn on every run unless its
        ' settings make it throw.
        Try                                                      'My Callsign Font
            Dim Sn_Font As String = Me.My_TextBox1.Text
            Dim Sn_Font_Size As Single = Convert.ToSingle(Me.My_TextBox2.Text)
            Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

            Dim Sn_Font_Style As FontStyle = FontStyle.Regular
            If Me.My_TextBox4.Text = "True" Then  'Bold
                Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
            Else
                Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
            End If
            If Me.My_TextBox5.Text = "True" Then  'Italic
                Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
            Else
                Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
            End If


            If Me.My_TextBox6.Text = "True" Then  'UnderLine
                Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
            Else
                Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
            End If


            ' The style rules are the same as for the station name; the callsign is anchored at
            ' PictureBox5.
            Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold

            Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.My_TextBox3.Text))    'Color
            Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.My_TextBox8.Text))    'Color

            Pic5X = CInt(Me.PictureBox5.Location.X * 1.37) '表示位置
            Pic5Y = CInt(Me.PictureBox5.Location.Y * 1.37)

            If Not Me.My_CheckBox2.Checked Then                 '黒る無し

                ' The two-pass offsets come from My_NumericUpDown1 and 2 and are scaled the same
                ' way.
                Dim k_size As Integer = CInt(Convert.ToDouble(Me.My_NumericUpDown1.Value) * 1.37)       'ION
                Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.My_NumericUpDown2.Value) * 1.37)

                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias


                ' My_CheckBox3 puts "de " before the callsign from MyT_TextBox1. The choice is
                ' repeated in both draws so the lower copy and the main text carry the same
                ' string.
                If Me.My_CheckBox3.Checked Then
                    g.DrawString("de " & Me.MyT_TextBox1.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic5X, Pic5Y)
                    g.DrawString("de " & Me.MyT_TextBox1.Text, Sn_Font_1, Sn_Font_Color, Pic5X + k_size, Pic5Y + k_size2)
                Else
                    g.DrawString(Me.MyT_TextBox1.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic5X, Pic5Y)
                    g.DrawString(Me.MyT_TextBox1.Text, Sn_Font_1, Sn_Font_Color, Pic5X + k_size, Pic5Y + k_size2)
                End If

            Else                                                                            '黒る有り

                ' The outline colour for the callsign comes from My_TextBox9.
                Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.My_TextBox9.Text))    'Color

                Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.My_NumericUpDown3.Value) * 1.37)
                Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.My_NumericUpDown4.Value) * 1.37)

                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' Sn_Font_2 is a second Font with the same settings, used for the stamping loop
                ' and released by Using when it ends.
                Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                    For hh = -k_size3 To k_size3
                        For kk = -k_size3 To k_size3
                            ' The prefix test sits inside the loop, so it is made once per stamp;
                            ' every stamp and the final draw use the same string because the
                            ' checkbox is read on the UI thread while nothing else runs.
                            If Me.My_CheckBox3.Checked Then
                                g.DrawString("de " & Me.MyT_TextBox1.Text, Sn_Font_2, Sn_Font_Color_2, Pic5X + hh, Pic5Y + kk)
                            Else
                                g.DrawString(Me.MyT_TextBox1.Text, Sn_Font_2, Sn_Font_Color_2, Pic5X + hh, Pic5Y + kk)
                            End If
                        Next
                    Next

                    If Me.My_CheckBox3.Checked Then
                        g.DrawString("de " & Me.MyT_TextBox1.Text, Sn_Font_2, Sn_Font_Color, Pic5X + k_size4, Pic5Y + k_size4)
                    Else
                        g.DrawString(Me.MyT_TextBox1.Text, Sn_Font_2, Sn_Font_Color, Pic5X + k_size4, Pic5Y + k_size4)
                    End If

                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox5 Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try


        Try                                                              'Remarks  1-Font
            If Me.Rem_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.Rem_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.Rem_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.Rem_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.Rem_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.Rem_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.Rem_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.Rem_TextBox8.Text))    'Color

                Pic24X = CInt(Me.PictureBox24.Location.X * 1.37) '表示位置
                Pic24Y = CInt(Me.PictureBox24.Location.Y * 1.37)

                If Not Me.Rem_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown1.Value) * 1.37)       'ION
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    g.DrawString(Me.TextBox118.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic24X, Pic24Y)
                    g.DrawString(Me.TextBox118.Text, Sn_Font_1, Sn_Font_Color, Pic24X + k_size, Pic24Y + k_size2)

                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.Rem_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.TextBox118.Text, Sn_Font_2, Sn_Font_Color_2, Pic24X + hh, Pic24Y + kk)
                            Next
                        Next

                        g.DrawString(Me.TextBox118.Text, Sn_Font_2, Sn_Font_Color, Pic24X + k_size4, Pic24Y + k_size4)

                    End Using
                End If


            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox24_Remarks-1  Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try


        Try                                                              'Remarks  2-Font
            If Me.Rem_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.Rem_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.Rem_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.Rem_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.Rem_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.Rem_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.Rem_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.Rem_TextBox8.Text))    'Color

                Pic25X = CInt(Me.PictureBox25.Location.X * 1.37) '表示位置
                Pic25Y = CInt(Me.PictureBox25.Location.Y * 1.37)

                If Not Me.Rem_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown1.Value) * 1.37)       'ION
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.TextBox15.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic25X, Pic25Y)
                    g.DrawString(Me.TextBox15.Text, Sn_Font_1, Sn_Font_Color, Pic25X + k_size, Pic25Y + k_size2)

                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.Rem_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.Rem_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.TextBox15.Text, Sn_Font_2, Sn_Font_Color_2, Pic25X + hh, Pic25Y + kk)
                            Next
                        Next

                        g.DrawString(Me.TextBox15.Text, Sn_Font_2, Sn_Font_Color, Pic25X + k_size4, Pic25Y + k_size4)

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox25  Remarks-2  Error !!   " & vbCrLf & "Error:" & ex.Message)
        End Try


        Try                                                              'My_QTH  1-Font
            If Me.Qth_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.Qth_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.Qth_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.Qth_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.Qth_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.Qth_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.Qth_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.Qth_TextBox8.Text))    'Color

                Pic28X = CInt(Me.PictureBox28.Location.X * 1.37) '表示位置
                Pic28Y = CInt(Me.PictureBox28.Location.Y * 1.37)

                If Not Me.Qth_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown1.Value) * 1.37)       'ION
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.TextBox116.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic28X, Pic28Y)
                    g.DrawString(Me.TextBox116.Text, Sn_Font_1, Sn_Font_Color, Pic28X + k_size, Pic28Y + k_size2)

                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.Qth_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.TextBox116.Text, Sn_Font_2, Sn_Font_Color_2, Pic28X + hh, Pic28Y + kk)
                            Next
                        Next

                        g.DrawString(Me.TextBox116.Text, Sn_Font_2, Sn_Font_Color, Pic28X + k_size4, Pic28Y + k_size4)

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox28  QTH/QRA  Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try

        Try                                                              'My_QTH  2-Font
            If Me.Qth_CheckBox1.Checked Then


                Dim Sn_Font As String = Me.Qth_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.Qth_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.Qth_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.Qth_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.Qth_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.Qth_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.Qth_TextBox8.Text))    'Color

                Pic29X = CInt(Me.PictureBox29.Location.X * 1.37) '表示位置
                Pic29Y = CInt(Me.PictureBox29.Location.Y * 1.37)

                If Not Me.Qth_CheckBox2.Checked Then                 '黒る無し


                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown1.Value) * 1.37)       'ION
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' Tab index 0 to 3 picks TextBox54 to TextBox57. SelectedIndex is -1 when no
                    ' tab is selected, and any index outside 0 to 3 leaves this line off the card.
                    Dim ko2tt As Integer = Me.TabControl5.SelectedIndex
                    If ko2tt = 0 Then
                        g.DrawString(Me.TextBox54.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic29X, Pic29Y)
                        g.DrawString(Me.TextBox54.Text, Sn_Font_1, Sn_Font_Color, Pic29X + k_size, Pic29Y + k_size2)
                    End If

                    If ko2tt = 1 Then
                        g.DrawString(Me.TextBox55.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic29X, Pic29Y)
                        g.DrawString(Me.TextBox55.Text, Sn_Font_1, Sn_Font_Color, Pic29X + k_size, Pic29Y + k_size2)
                    End If

                    If ko2tt = 2 Then
                        g.DrawString(Me.TextBox56.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic29X, Pic29Y)
                        g.DrawString(Me.TextBox56.Text, Sn_Font_1, Sn_Font_Color, Pic29X + k_size, Pic29Y + k_size2)
                    End If

                    If ko2tt = 3 Then
                        g.DrawString(Me.TextBox57.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic29X, Pic29Y)
                        g.DrawString(Me.TextBox57.Text, Sn_Font_1, Sn_Font_Color, Pic29X + k_size, Pic29Y + k_size2)
                    End If


                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.Qth_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.Qth_NumericUpDown4.Value) * 1.37)

                    ' The tab index is read once before the loops, so each stamp and the final
                    ' draw use the same box.
                    Dim ko2tt As Integer = Me.TabControl5.SelectedIndex
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                If ko2tt = 0 Then
                                    g.DrawString(Me.TextBox54.Text, Sn_Font_2, Sn_Font_Color_2, Pic29X + hh, Pic29Y + kk)
                                End If
                                If ko2tt = 1 Then
                                    g.DrawString(Me.TextBox55.Text, Sn_Font_2, Sn_Font_Color_2, Pic29X + hh, Pic29Y + kk)
                                End If
                                If ko2tt = 2 Then
                                    g.DrawString(Me.TextBox56.Text, Sn_Font_2, Sn_Font_Color_2, Pic29X + hh, Pic29Y + kk)
                                End If
                                If ko2tt = 3 Then
                                    g.DrawString(Me.TextBox57.Text, Sn_Font_2, Sn_Font_Color_2, Pic29X + hh, Pic29Y + kk)
                                End If
                            Next
                        Next

                        If ko2tt = 0 Then
                            g.DrawString(Me.TextBox54.Text, Sn_Font_2, Sn_Font_Color, Pic29X + k_size4, Pic29Y + k_size4)
                        End If
                        If ko2tt = 1 Then
                            g.DrawString(Me.TextBox55.Text, Sn_Font_2, Sn_Font_Color, Pic29X + k_size4, Pic29Y + k_size4)
                        End If
                        If ko2tt = 2 Then
                            g.DrawString(Me.TextBox56.Text, Sn_Font_2, Sn_Font_Color, Pic29X + k_size4, Pic29Y + k_size4)
                        End If
                        If ko2tt = 3 Then
                            g.DrawString(Me.TextBox57.Text, Sn_Font_2, Sn_Font_Color, Pic29X + k_size4, Pic29Y + k_size4)
                        End If

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox29  QTH/QRA  Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' First free line: font from the H1_ boxes, text from HQ1_TextBox1, offsets from the HQ1_
        ' spinners, anchored at PictureBox33.
        Try                                                              'HAM_QSL_Free-1 
            If Me.HQ1_CheckBox1.Checked Then


                Dim Sn_Font As String = Me.H1_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.H1_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.H1_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.H1_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.H1_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.H1_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.H1_TextBox8.Text))    'Color

                Pic33X = CInt(Me.PictureBox33.Location.X * 1.37) '表示位置
                Pic33Y = CInt(Me.PictureBox33.Location.Y * 1.37)

                If Not Me.HQ1_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.HQ1_NumericUpDown1.Value) * 1.37) 'IO
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.HQ1_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.HQ1_TextBox1.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic33X, Pic33Y)
                    g.DrawString(Me.HQ1_TextBox1.Text, Sn_Font_1, Sn_Font_Color, Pic33X + k_size, Pic33Y + k_size2)


                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.H1_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.HQ1_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.HQ1_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.HQ1_TextBox1.Text, Sn_Font_2, Sn_Font_Color_2, Pic33X + hh, Pic33Y + kk)
                            Next
                        Next

                        g.DrawString(Me.HQ1_TextBox1.Text, Sn_Font_2, Sn_Font_Color, Pic33X + k_size4, Pic33Y + k_size4)

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("HamQSL__PictureBox33  Free1  Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' This line and the next share one style: both are gated by Jcc_CheckBox1 and use the ALL_
        ' font, colour and offset settings. This one draws TextBox33 at PictureBox34.
        Try                                                              'All-Zyon
            If Me.Jcc_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.ALL_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.ALL_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.ALL_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.ALL_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.ALL_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.ALL_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.ALL_TextBox8.Text))    'Color

                Pic34X = CInt(Me.PictureBox34.Location.X * 1.37) '表示位置
                Pic34Y = CInt(Me.PictureBox34.Location.Y * 1.37)

                If Not Me.ALL_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown1.Value) * 1.37) 'IO
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.TextBox33.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic34X, Pic34Y)
                    g.DrawString(Me.TextBox33.Text, Sn_Font_1, Sn_Font_Color, Pic34X + k_size, Pic34Y + k_size2)


                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.ALL_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)


                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.TextBox33.Text, Sn_Font_2, Sn_Font_Color_2, Pic34X + hh, Pic34Y + kk)
                            Next
                        Next

                        g.DrawString(Me.TextBox33.Text, Sn_Font_2, Sn_Font_Color, Pic34X + k_size4, Pic34Y + k_size4)

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox34  Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try


        ' Second line under the Jcc_CheckBox1 gate with the same ALL_ settings, drawing TextBox26
        ' at PictureBox35.
        Try                                                              'All-CW
            If Me.Jcc_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.ALL_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.ALL_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.ALL_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.ALL_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.ALL_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.ALL_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.ALL_TextBox8.Text))    'Color

                Pic35X = CInt(Me.PictureBox35.Location.X * 1.37) '表示位置
                Pic35Y = CInt(Me.PictureBox35.Location.Y * 1.37)

                If Not Me.ALL_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown1.Value) * 1.37) 'IO
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.TextBox26.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic35X, Pic35Y)
                    g.DrawString(Me.TextBox26.Text, Sn_Font_1, Sn_Font_Color, Pic35X + k_size, Pic35Y + k_size2)

                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.ALL_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.TextBox26.Text, Sn_Font_2, Sn_Font_Color_2, Pic35X + hh, Pic35Y + kk)
                            Next
                        Next

                        g.DrawString(Me.TextBox26.Text, Sn_Font_2, Sn_Font_Color, Pic35X + k_size4, Pic35Y + k_size4)

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox35  Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Second free line: font from the H2_ boxes, offsets from the HQ2_ spinners, text
        ' HQ2_TextBox1 at PictureBox36.
        Try                                                              'HAM_QSL_Free-2 
            If Me.HQ2_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.H2_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.H2_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.H2_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.H2_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.H2_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.H2_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.H2_TextBox8.Text))    'Color

                Pic36X = CInt(Me.PictureBox36.Location.X * 1.37) '表示位置
                Pic36Y = CInt(Me.PictureBox36.Location.Y * 1.37)

                If Not Me.HQ2_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.HQ2_NumericUpDown1.Value) * 1.37) 'IO
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.HQ2_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.HQ2_TextBox1.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic36X, Pic36Y)
                    g.DrawString(Me.HQ2_TextBox1.Text, Sn_Font_1, Sn_Font_Color, Pic36X + k_size, Pic36Y + k_size2)


                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.H2_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.HQ2_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.HQ2_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.HQ2_TextBox1.Text, Sn_Font_2, Sn_Font_Color_2, Pic36X + hh, Pic36Y + kk)
                            Next
                        Next

                        g.DrawString(Me.HQ2_TextBox1.Text, Sn_Font_2, Sn_Font_Color, Pic36X + k_size4, Pic36Y + k_size4)


                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("HamQSL__PictureBox36  Free2  Error !! " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' The GL line has its own gate, GL_CheckBox1, but borrows the ALL_ font, colours and
        ' offsets, so it always matches the two lines above in style.
        Try                                                              'GL
            If Me.GL_CheckBox1.Checked Then


                Dim Sn_Font As String = Me.ALL_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.ALL_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.ALL_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.ALL_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.ALL_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.ALL_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.ALL_TextBox8.Text))    'Color

                Pic37X = CInt(Me.PictureBox37.Location.X * 1.37) '表示位置
                Pic37Y = CInt(Me.PictureBox37.Location.Y * 1.37)

                If Not Me.ALL_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown1.Value) * 1.37) 'IO
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' "GL: " is put before the text of TextBox27, in both the lower copy and the
                    ' main draw.
                    g.DrawString("GL: " & Me.TextBox27.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic37X, Pic37Y)
                    g.DrawString("GL: " & Me.TextBox27.Text, Sn_Font_1, Sn_Font_Color, Pic37X + k_size, Pic37Y + k_size2)


                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.ALL_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.ALL_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString("GL: " & Me.TextBox27.Text, Sn_Font_2, Sn_Font_Color_2, Pic37X + hh, Pic37Y + kk)
                            Next
                        Next

                        g.DrawString("GL: " & Me.TextBox27.Text, Sn_Font_2, Sn_Font_Color, Pic37X + k_size4, Pic37Y + k_size4)


                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox37_GL_2   Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Free text 1 with the F1_ settings, drawing Free_TextBox1 at PictureBox38. It is the last
        ' text layer, so it covers anything drawn earlier at the same spot.
        Try                                                              'Free-1    
            If Me.F1_CheckBox1.Checked Then

                Dim Sn_Font As String = Me.F1_TextBox1.Text
                Dim Sn_Font_Size As Single = Convert.ToSingle(Me.F1_TextBox2.Text)
                Sn_Font_Size = CInt(Sn_Font_Size * 1.37)

                Dim Sn_Font_Style As FontStyle = FontStyle.Regular
                If Me.F1_TextBox4.Text = "True" Then  'Bold
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Bold
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Bold
                End If
                If Me.F1_TextBox5.Text = "True" Then  'Italic
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Italic
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Italic
                End If

                If Me.F1_TextBox6.Text = "True" Then  'UnderLine
                    Sn_Font_Style = Sn_Font_Style Or FontStyle.Underline
                Else
                    Sn_Font_Style = Sn_Font_Style And Not FontStyle.Underline
                End If
                Dim Sn_Font_1 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)     'Bold
                Dim Sn_Font_Color As New SolidBrush(ColorFromText(Me.F1_TextBox3.Text))    'Color
                Dim Sn_Font_Color_haikei As New SolidBrush(ColorFromText(Me.F1_TextBox8.Text))    'Color

                Pic38X = CInt(Me.PictureBox38.Location.X * 1.37) '表示位置
                Pic38Y = CInt(Me.PictureBox38.Location.Y * 1.37)

                If Not Me.F1_CheckBox2.Checked Then                 '黒る無し

                    Dim k_size As Integer = CInt(Convert.ToDouble(Me.F1_NumericUpDown1.Value) * 1.37) 'IO
                    Dim k_size2 As Integer = CInt(Convert.ToDouble(Me.F1_NumericUpDown2.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Me.Free_TextBox1.Text, Sn_Font_1, Sn_Font_Color_haikei, Pic38X, Pic38Y)
                    g.DrawString(Me.Free_TextBox1.Text, Sn_Font_1, Sn_Font_Color, Pic38X + k_size, Pic38Y + k_size2)


                Else                                                                            '黒る有り

                    Dim Sn_Font_Color_2 As New SolidBrush(ColorFromText(Me.F1_TextBox9.Text))    'Color
                    Dim k_size3 As Integer = CInt(Convert.ToDouble(Me.F1_NumericUpDown3.Value) * 1.37)
                    Dim k_size4 As Integer = CInt(Convert.ToDouble(Me.F1_NumericUpDown4.Value) * 1.37)

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Sn_Font_2 As New Font(Sn_Font, Sn_Font_Size, Sn_Font_Style)

                        For hh = -k_size3 To k_size3
                            For kk = -k_size3 To k_size3
                                g.DrawString(Me.Free_TextBox1.Text, Sn_Font_2, Sn_Font_Color_2, Pic38X + hh, Pic38Y + kk)
                            Next
                        Next

                        g.DrawString(Me.Free_TextBox1.Text, Sn_Font_2, Sn_Font_Color, Pic38X + k_size4, Pic38Y + k_size4)

                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox38_FreeText_1   Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try


        ' Version stamp in the top-left corner of the card; it comes after all the layers, so none
        ' of them covers it.
        Try                'VersionLabe45
            ' 11.3025 equals 8.25 × 1.37, the same preview-to-card factor applied to a fixed
            ' 8.25-point size.
            Dim fff As New Font("Microsoft Sans Serif", 11.3025!)
            g.DrawString(Me.Label45.Text, fff, Brushes.Black, 0.0F, 0.0F)
            ' g is released right after the last draw, so any new layer must be added above this
            ' block; drawing through a disposed Graphics throws. Refresh then repaints the form
            ' with the finished card in PictureBox1.
            g.Dispose()
            Refresh()
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__Ver  Label45  Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Blocks the UI thread for half a second before the save, so the form does not respond
        ' during that time.
        Thread.Sleep(500)              'Wait

        Try                'CQ-DX-QSL-FileName
            ' The HamQSL folder under MyPath_exe is created on first use. CreateDirectory would
            ' also succeed if the folder existed, so the check only skips a needless call.
            Dim deCQ As Boolean = System.IO.Directory.Exists(MyPath_exe & "\HamQSL")
            If deCQ = False Then
                System.IO.Directory.CreateDirectory(MyPath_exe & "\HamQSL")
            End If

            ' QSLpSaveAD keeps the folder path with a trailing backslash for the concatenation
            ' below.
            QSLpSaveAD = MyPath_exe & "\HamQSL\"

            ' The name uses eQSL_No before it is stepped on below, so TextBox214 and the saved
            ' file carry the current number.
            TextBox214.Text = "HamQSL800_" & eQSL_No

            ' Saves the composed canvas as JPEG, overwriting any file of the same name. Replace
            ' swaps backslashes for the platform separator, which changes nothing on Windows.
            Me.PictureBox1.Image.Save((QSLpSaveAD & TextBox214.Text & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
            ' The tests below move eQSL_No along a fixed sequence: 1 to 9, then THW_QSL, THW_NAME,
            ' THW_QTH, THW_REMARKS1, THW_REMARKS2, THW_ALL, 16, THW_DUP, THW_SAVE, THW_SPOINT and
            ' THW_TEISEI. The tests are written from the end of the sequence toward its start, so
            ' the value a test produces has usually been tested already. For example, 3, when it
            ' equals none of the named constants, passes the tests above untouched, becomes 4 at
            ' the test for 3, and the only tests left look for 2 and 1. A value outside the
            ' sequence is left as it is.
            If eQSL_No = THW_TEISEI Then
                eQSL_No = 1
            End If
            If eQSL_No = THW_SPOINT Then
                eQSL_No = THW_TEISEI
            End If
            If eQSL_No = THW_SAVE Then
                eQSL_No = THW_SPOINT
            End If
            If eQSL_No = THW_DUP Then
                eQSL_No = THW_SAVE
            End If
            If eQSL_No = 16 Then
                eQSL_No = THW_DUP
            End If
            If eQSL_No = THW_ALL Then
                eQSL_No = 16
            End If
            If eQSL_No = THW_REMARKS2 Then
                eQSL_No = THW_ALL
            End If
            If eQSL_No = THW_REMARKS1 Then
                eQSL_No = THW_REMARKS2
            End If
            If eQSL_No = THW_QTH Then
                eQSL_No = THW_REMARKS1
            End If
            If eQSL_No = THW_NAME Then
                eQSL_No = THW_QTH
            End If
            If eQSL_No = THW_QSL Then
                eQSL_No = THW_NAME
            End If
            ' Past 9 the number leaves the plain digits and continues with the named constants;
            ' the tests after this one look only for the literals 8 down to 1.
            If eQSL_No = 9 Then
                eQSL_No = THW_QSL
            End If
            If eQSL_No = 8 Then
                eQSL_No = 9
            End If
            If eQSL_No = 7 Then
                eQSL_No = 8
            End If
            If eQSL_No = 6 Then
                eQSL_No = 7
            End If
            If eQSL_No = 5 Then
                eQSL_No = 6
            End If
            If eQSL_No = 4 Then
                eQSL_No = 5
            End If
            If eQSL_No = 3 Then
                eQSL_No = 4
            End If
            If eQSL_No = 2 Then
                eQSL_No = 3
            End If
            If eQSL_No = 1 Then
                eQSL_No = 2
            End If

            ' Label11 shows the name the next run will use, that is, the number after the step.
            Label11.Text = "FileName =    HamQSL800_" & eQSL_No & ".jpg"

            ' Repaints so the new name in Label11 shows at once.
            Refresh()        'CQ-DX-QSL-FileName

        Catch ex As Exception
            MessageBox.Show("HamQSL__QSL_SAVE_SET          Error ! !       " & vbCrLf & "Error:" & ex.Message)

        End Try

        ' Hands the parked images back, so PictureBox1 shows the layout base again instead of the
        ' finished card. These lines sit outside any Try and also run after a failed save.
        Me.PictureBox1.Image = Me.PictureBox7.Image
        Me.PictureBox2.Image = Me.PictureBox8.Image
        Me.PictureBox3.Image = Me.PictureBox9.Image

        ' Obi1 and Obi2 get their parked images back in the same way.
        Me.PictureBox40.Image = Me.PictureBox41.Image
        Me.PictureBox42.Image = Me.PictureBox43.Image
    End Sub

End Class
