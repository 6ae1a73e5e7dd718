' Composes a print-size card image on PictureBox1. It scales the control's current picture into a
' 1090 by 720 bitmap, then paints the on-screen elements onto it through the form-level Graphics
' field g. X412_Copy_SET draws in a fixed order: picture frames and overlay images, shadowed or
' outlined text blocks, six red-framed small images, the table frame picked by ComboBox3, and
' finally Label45's text, after which g is disposed and the form refreshed. Every position and
' size comes from a design-time control multiplied by 1.86, and the results are written back into
' the shared Pic..X and Pic..Y fields. Later drawing paints over earlier drawing, so the block
' order sets the stacking.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "↓ ↓ ↓ ↓ ↓ ↓ ↓--------------------  SET  ------------------------------ ↓ ↓ ↓ ↓ ↓ ↓ ↓"


    ''' <summary>
    ''' Builds the canvas and draws every element in one pass. Nothing is returned: the results are
    ''' the replaced PictureBox1.Image and the Pic..X / Pic..Y fields rewritten along the way. The
    ''' canvas step assigns g only when CheckBox13 is checked. With it unchecked, every later block
    ''' draws through whatever Graphics g held before the call. The final block disposes g, so no
    ''' caller can draw through g afterward until a later call assigns it again.
    ''' </summary>
    Private Sub X412_Copy_SET()

#Region "------------- ****** Pic1_L_Name_QTH_REMAEKS ****** -----------------------------------------------"
        ' A failure while building the canvas shows a message and ends the routine, so the later
        ' blocks do not draw through whatever g already holds.
        Try
            With PictureBox1
                ' Only with CheckBox13 checked is a new canvas made and g pointed at it. The size
                ' is fixed at 1090 x 720 whatever the size of PictureBox1 itself.
                If CheckBox13.Checked = True Then           ' QSO Data Drow 
                    Dim canvas_width As Integer = 1090
                    Dim canvas_height As Integer = 720
                    ' New Bitmap(image, width, height) makes a resized copy of the current
                    ' picture, and the control's Image is replaced by that copy, so all drawing
                    ' below lands in the copy.
                    .Image = New Bitmap(PictureBox1.Image, canvas_width, canvas_height)            ' Pic 201
                    ' g is the Form1 field that every later block draws through. It stays bound to
                    ' this bitmap until the last block disposes it.
                    g = Graphics.FromImage(.Image)
                    ' PictureBox1.Image already refers to the new bitmap here, so the source and
                    ' the target of this draw are the same bitmap. Pic1X and Pic1Y are read before
                    ' the QSO No. frame block further down recalculates them, so they still hold
                    ' values from earlier work on the form.
                    g.DrawImage(PictureBox1.Image, Pic1X, Pic1Y, canvas_width, canvas_height)   'Pic 201
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic1)" & vbCrLf & "Error:" & ex.Message)
            Exit Sub
        End Try
#End Region

#Region "------------- ****** １２ WAKUGATA_数字_Tanjun_2 ****** -----------------------------------------------"
        Try
            ' Draws PictureBox2's image scaled by 1.86, then a frame around it. The frame's inset
            ' follows the chosen line width so thicker strokes stay over the image.
            If P2_CheckBox1.Checked = True Then           '数字 QSO  番号
                ' The canvas position is the control's design position times 1.86. A control at
                ' (100, 50) gives Pic2X = 186 and Pic2Y = 93. These are shared Form1 fields and
                ' keep the values after the call.
                Pic2X = PictureBox2.Location.X * 1.8600
                Pic2Y = PictureBox2.Location.Y * 1.8600

                ' The size uses the Single literal 1.8600F, so a 60 x 40 control becomes a 111.6 x
                ' 74.4 image on the canvas.
                g.DrawImage(PictureBox2.Image, Pic2X, Pic2Y, PictureBox2.Width * 1.8600F, PictureBox2.Height * 1.8600F)   'Pic 202
                ' If ColorFromText throws for the stored color text, this block's Catch shows the
                ' message and the rest of the block is skipped. The later blocks still run.
                Dim kaz1 As New SolidBrush(ColorFromText(TextBox211.Text))         '数字QSO waku　色
                ' Convert.ToInt32 on the Decimal value rounds to the nearest integer, with halves
                ' going to the even number. The result is both the pen width and the selector for
                ' the frame geometry below.
                Dim aaq1 As Integer = Convert.ToInt32(P2_NumericUpDown1.Value)         '数字QSO waku 太さ
                ' The pen is built from the brush, so its color follows TextBox211 and its width
                ' is aaq1 canvas pixels.
                Dim pen1 As New Pen(kaz1, aaq1)
                ' Width 0 does not frame the image: it draws a zero-size rectangle at the canvas
                ' origin.
                If aaq1 = 0 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen1, 0, 0, 0, 0)
                End If
                ' Widths 1 and 2 share one geometry. The frame starts at the image corner and is 4
                ' narrower and 2 shorter than the scaled image. For a 111.6 x 74.4 image that is
                ' 107.6 x 72.4 from (186, 93).
                If aaq1 = 1 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen1, Pic2X + 0, Pic2Y + 0, PictureBox2.Width * 1.8600F - 4, PictureBox2.Height * 1.8600F - 2)
                End If
                If aaq1 = 2 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen1, Pic2X + 0, Pic2Y + 0, PictureBox2.Width * 1.8600F - 4, PictureBox2.Height * 1.8600F - 2)
                End If
                ' Widths 3 and 4 move the corner in by 1 and shrink the size by 6 and 4, keeping
                ' the wider stroke inside the image area.
                If aaq1 = 3 Then                                       ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen1, Pic2X + 1, Pic2Y + 1, PictureBox2.Width * 1.8600F - 6, PictureBox2.Height * 1.8600F - 4)
                End If
                If aaq1 = 4 Then                                      ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen1, Pic2X + 1, Pic2Y + 1, PictureBox2.Width * 1.8600F - 6, PictureBox2.Height * 1.8600F - 4)
                End If
                ' Width 5 insets by 2 and shrinks by 8 and 6. Any value above 5 matches no branch,
                ' so no frame is drawn, although the image above still is.
                If aaq1 = 5 Then                                     ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen1, Pic2X + 2, Pic2Y + 2, PictureBox2.Width * 1.8600F - 8, PictureBox2.Height * 1.8600F - 6)
                End If
                pen1.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic2)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** １３ WAKUGATA_数字_Tanjun_2  (1) ****** -----------------------------------------------"
        Try
            ' The same image-plus-frame drawing as the block above, applied to PictureBox3 with
            ' its own color (TextBox212) and width (P3_NumericUpDown1). The two blocks share
            ' nothing except g and the pattern.
            If P3_CheckBox1.Checked = True Then           '数字 Popsect 番号
                ' A control at (200, 100) lands at (372, 186) on the canvas, and the result stays
                ' in Pic3X and Pic3Y for other Form1 code.
                Pic3X = PictureBox3.Location.X * 1.8600
                Pic3Y = PictureBox3.Location.Y * 1.8600

                ' The image is stretched to the scaled control size, not to its own pixel size. A
                ' PictureBox3 with no image makes DrawImage throw, and the Catch below reports it.
                g.DrawImage(PictureBox3.Image, Pic3X, Pic3Y, PictureBox3.Width * 1.8600F, PictureBox3.Height * 1.8600F)   'Pic 203
                Dim kaz2 As New SolidBrush(ColorFromText(TextBox212.Text))         '数字Popsect waku　色
                Dim aaq2 As Integer = Convert.ToInt32(P3_NumericUpDown1.Value)         '数字Popsect waku 太さ
                Dim pen2 As New Pen(kaz2, aaq2)
                ' The width table matches the PictureBox2 frame. 0 gives a zero-size rectangle at
                ' the origin, 1 and 2 give no inset, 3 and 4 inset 1, 5 insets 2, and larger
                ' values draw nothing.
                If aaq2 = 0 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen2, 0, 0, 0, 0)
                End If
                If aaq2 = 1 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen2, Pic3X + 0, Pic3Y + 0, PictureBox3.Width * 1.8600F - 4, PictureBox3.Height * 1.8600F - 2)
                End If
                If aaq2 = 2 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen2, Pic3X + 0, Pic3Y + 0, PictureBox3.Width * 1.8600F - 4, PictureBox3.Height * 1.8600F - 2)
                End If
                If aaq2 = 3 Then                                       ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen2, Pic3X + 1, Pic3Y + 1, PictureBox3.Width * 1.8600F - 6, PictureBox3.Height * 1.8600F - 4)
                End If
                If aaq2 = 4 Then                                      ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen2, Pic3X + 1, Pic3Y + 1, PictureBox3.Width * 1.8600F - 6, PictureBox3.Height * 1.8600F - 4)
                End If
                If aaq2 = 5 Then                                     ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                    g.DrawRectangle(pen2, Pic3X + 2, Pic3Y + 2, PictureBox3.Width * 1.8600F - 8, PictureBox3.Height * 1.8600F - 6)
                End If
                pen2.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic3)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** ２６ WAKUGATA_Moji_Tanjun_2 ****** -----------------------------------------------"

        ' Frames the QSO No. area of PictureBox1 without drawing any image; the picture itself
        ' came from the canvas step. No Try surrounds this block. An exception here therefore
        ' leaves X412_Copy_SET at once, and none of the later blocks run, including the one that
        ' disposes g.
        If CheckBox18.Checked = True Then           '文字  QSO  No.  
            ' Recalculated here from PictureBox1's position times 1.86. The canvas step at the top
            ' reads these fields before this point, so on the next call it uses the values set
            ' here.
            Pic1X = PictureBox1.Location.X * 1.8600
            Pic1Y = PictureBox1.Location.Y * 1.8600
            ' The frame color comes from TextBox210 and the width from NumericUpDown1. Unlike the
            ' PictureBox2 and PictureBox3 frames, this table continues past width 5.
            Dim kaz1 As New SolidBrush(ColorFromText(TextBox210.Text))         '文字QSO waku　色
            Dim aaq1 As Integer = Convert.ToInt32(NumericUpDown1.Value)         '文字QSO waku 太さ
            Dim pen1 As New Pen(kaz1, aaq1)
            ' As in the other frame tables, width 0 draws only a zero-size rectangle at the canvas
            ' origin.
            If aaq1 = 0 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, 0, 0, 0, 0)
            End If
            ' For width 1 the frame starts 1 in from the scaled corner, is 3 wider than the scaled
            ' width and 23 shorter than the scaled height. A 500 x 300 control gives a 933 x 535
            ' rectangle from (Pic1X + 1, Pic1Y + 1).
            If aaq1 = 1 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 1, Pic1Y + 1, PictureBox1.Width * 1.8600F + 3, PictureBox1.Height * 1.8600F - 23)
            End If
            If aaq1 = 2 Then                                        ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 1, Pic1Y + 1, PictureBox1.Width * 1.8600F + 2, PictureBox1.Height * 1.8600F - 24)
            End If
            ' From width 1 up, the corner moves in one pixel for every two steps of width, and the
            ' height loss grows by one per step, from 23 at width 1 to 31 at width 9. The frame
            ' tightens as the pen thickens.
            If aaq1 = 3 Then                                       ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 2, Pic1Y + 2, PictureBox1.Width * 1.8600F - 1, PictureBox1.Height * 1.8600F - 25)
            End If
            If aaq1 = 4 Then                                      ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 2, Pic1Y + 2, PictureBox1.Width * 1.8600F - 0, PictureBox1.Height * 1.8600F - 26)
            End If
            If aaq1 = 5 Then                                     ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 3, Pic1Y + 3, PictureBox1.Width * 1.8600F - 1, PictureBox1.Height * 1.8600F - 27)
            End If
            If aaq1 = 6 Then                                     ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 3, Pic1Y + 3, PictureBox1.Width * 1.8600F - 2, PictureBox1.Height * 1.8600F - 28)
            End If
            If aaq1 = 7 Then                                    ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 4, Pic1Y + 4, PictureBox1.Width * 1.8600F - 3, PictureBox1.Height * 1.8600F - 29)
            End If
            If aaq1 = 8 Then                                    ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 4, Pic1Y + 4, PictureBox1.Width * 1.8600F - 4, PictureBox1.Height * 1.8600F - 30)
            End If
            ' Width 9 is the last case compared with a number literal; the cases after it compare
            ' with named values.
            If aaq1 = 9 Then                                   ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 5, Pic1Y + 5, PictureBox1.Width * 1.8600F - 5, PictureBox1.Height * 1.8600F - 31)
            End If
            ' From here aaq1 is compared with THW_QSL, THW_NAME, THW_QTH, THW_REMARKS1,
            ' THW_REMARKS2 and THW_ALL. Which widths reach these frames depends on those values. A
            ' width equal to both a literal case above and one of these names draws both frames.
            If aaq1 = THW_QSL Then                                 ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 5, Pic1Y + 5, PictureBox1.Width * 1.8600F - 6, PictureBox1.Height * 1.8600F - 32)
            End If
            If aaq1 = THW_NAME Then                                 ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 6, Pic1Y + 6, PictureBox1.Width * 1.8600F - 6, PictureBox1.Height * 1.8600F - 33)
            End If
            If aaq1 = THW_QTH Then                                 ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 6, Pic1Y + 6, PictureBox1.Width * 1.8600F - 7, PictureBox1.Height * 1.8600F - 34)
            End If
            If aaq1 = THW_REMARKS1 Then                                 ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 7, Pic1Y + 7, PictureBox1.Width * 1.8600F - 8, PictureBox1.Height * 1.8600F - 36)
            End If
            If aaq1 = THW_REMARKS2 Then                                 ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 7, Pic1Y + 7, PictureBox1.Width * 1.8600F - 9, PictureBox1.Height * 1.8600F - 36)
            End If
            If aaq1 = THW_ALL Then                                 ' 0 = "無し" , 1 = "細線" , 2 = "中線" , 3 = "太線" , 4 = "太細線" , 5 = "太太線"
                g.DrawRectangle(pen1, Pic1X + 8, Pic1Y + 8, PictureBox1.Width * 1.8600F - 10, PictureBox1.Height * 1.8600F - 36)
            End If
            pen1.Dispose()
        End If
#End Region

#Region "------------- ****** ２４ WAKUGATA_ARRL_OBI1 ****** -----------------------------------------------"
        Try
            ' Draws PictureBox40's image at its scaled position and size, with no frame, when
            ' Obi1_CheckBox1 is checked.
            If Obi1_CheckBox1.Checked = True Then           'OBI 1 
                Pic40X = PictureBox40.Location.X * 1.8600
                Pic40Y = PictureBox40.Location.Y * 1.8600
                ' w and h are Integer, so the scaled size is rounded. A width of 101 gives 187.86,
                ' stored as 188.
                Dim w As Integer = PictureBox40.Size.Width * 1.8600                 'OBI 1_WIDTH  (WAKU)
                Dim h As Integer = PictureBox40.Size.Height * 1.8600                'OBI 1_HEIGHT (WAKU)'
                ' With no image in PictureBox40, DrawImage throws. The Catch below shows the
                ' message and drawing goes on with the next block.
                g.DrawImage(PictureBox40.Image, Pic40X, Pic40Y, w, h)   'Pic 240
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic40)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** ２５ WAKUGATA_ARRL_OBI2 ****** -----------------------------------------------"
        Try
            ' The same as the block above for PictureBox42, gated by Obi2_CheckBox1. It reads
            ' Width and Height directly instead of through Size, which gives the same numbers.
            If Obi2_CheckBox1.Checked = True Then           'OBI 2 
                Pic42X = PictureBox42.Location.X * 1.8600
                Pic42Y = PictureBox42.Location.Y * 1.8600
                Dim w As Integer = PictureBox42.Width * 1.8600                 'OBI 2_WIDTH  (WAKU)
                Dim h As Integer = PictureBox42.Height * 1.8600                'OBI 2_HEIGHT (WAKU)'
                g.DrawImage(PictureBox42.Image, Pic42X, Pic42Y, w, h)   'Pic 242
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic42)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** ６ QSO_CONFIRMED ****** -----------------------------------------------"
        Try
            ' Draws TextBox1's text with a font and colors taken from the Conf_ controls.
            ' Conf_CheckBox2 picks one of two styles: a drop shadow or a solid outline.
            If Conf_CheckBox1.Checked = True Then
                'メニュ選択　Confirmed
                '·················································
                Dim M As String = Conf_TextBox1.Text                           'Fontname
                ' Convert.ToSingle parses with the current culture. Empty or non-numeric text
                ' throws, and the Catch below then skips the whole block.
                Dim n As Single = Convert.ToSingle(Conf_TextBox2.Text)         'FontSize
                ' The style starts as Regular, which has no bits set. Each check below sets a bit
                ' only when its text box holds exactly the text True. The clearing branches leave
                ' the value unchanged, because the bit was never set.
                Dim z As FontStyle = FontStyle.Regular
                ' The point size is scaled like the positions and rounded to a whole number: 12
                ' becomes 22.32 and then 22, and 10 becomes 18.6 and then 19.
                n = CInt(n * 1.8600)
                If Conf_TextBox4.Text = "True" Then                            'FontBold
                    z = z Or FontStyle.Bold
                Else
                    z = z And Not FontStyle.Bold
                End If
                If Conf_TextBox5.Text = "True" Then                            'FontItalic
                    z = z Or FontStyle.Italic
                Else
                    z = z And Not FontStyle.Italic
                End If
                If Conf_TextBox6.Text = "True" Then                            'FontUnderline
                    z = z Or FontStyle.Underline
                Else
                    z = z And Not FontStyle.Underline
                End If
                ' f6 serves the shadow style; the outline style builds its own equal font in a
                ' Using block further down.
                Dim f6 As New Font(M, n, z)

                ' kaz6 is the main text color and kaz6_3 the shadow color. Both are made before
                ' the branch; the outline style also uses kaz6 for its main text.
                Dim kaz6 As New SolidBrush(ColorFromText(Conf_TextBox3.Text))           '文字色
                Dim kaz6_3 As New SolidBrush(ColorFromText(Conf_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic4X = PictureBox4.Location.X * 1.8600
                Pic4Y = PictureBox4.Location.Y * 1.8600
                ' Unchecked selects the shadow style and checked selects the outline style. Each
                ' style reads its own pair of numeric controls, so switching styles can change the
                ' spacing even when the visible settings look the same.
                If Conf_CheckBox2.Checked = False Then

                    ' Offsets are scaled and stored into Integer with rounding: a setting of 2
                    ' gives 3.72, stored as 4, and a setting of 1 gives 1.86, stored as 2.
                    Dim qq1 As Integer = Convert.ToDouble(Conf_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qq2 As Integer = Convert.ToDouble(Conf_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    ' The shadow is drawn at the anchor point itself. The main text follows,
                    ' shifted by (qq1, qq2), so the main text lies on top and the shadow shows on
                    ' the opposite side of the shift.
                    g.DrawString(TextBox1.Text, f6, kaz6_3, Pic4X, Pic4Y)       'シャドウー
                    g.DrawString(TextBox1.Text, f6, kaz6, Pic4X + qq1, Pic4Y + qq2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim z1 As Integer = 3                                             '文字タテヨコ　幅
                    Dim z2 As Integer = 0                                             '文字タテヨコ　高さ
                    Dim kaz6_k As New SolidBrush(ColorFromText(Conf_TextBox9.Text))   '文字タテヨコ色
                    ' In the outline style, qq1 is the outline radius and qq2 the shift of the
                    ' main text.
                    Dim qq1 As Integer = Convert.ToDouble(Conf_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qq2 As Integer = Convert.ToDouble(Conf_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    ' The hint stays set on g after this block, so later DrawString calls through
                    ' g, including the final label, are antialiased too.
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fnt As New Font(M, n, z)
                        ' Both loops run from -qq1 to qq1, stamping the text at every offset of a
                        ' square. qq1 = 4 means 9 x 9 = 81 DrawString calls. A negative qq1 makes
                        ' both loops empty, so only the main text appears.
                        For zz1 = -qq1 To qq1
                            For zz2 = -qq1 To qq1
                                g.DrawString(TextBox1.Text, fnt, kaz6_k, Pic4X + zz1, Pic4Y + zz2)
                            Next
                        Next

                        ' The main text is moved by qq2 on both axes. With qq2 = 0 it sits exactly
                        ' at the center of the outline square.
                        g.DrawString(TextBox1.Text, fnt, kaz6, Pic4X + qq2, Pic4Y + qq2)             '本体
                    End Using
                    kaz6_k.Dispose()

                End If
                f6.Dispose()
                kaz6.Dispose()
                kaz6_3.Dispose()
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic4)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** ７ MY_QSL ****** -----------------------------------------------"
        ' Unlike the blocks around it, this one has no enabling check box, so MyT_TextBox1's text
        ' is drawn on every call. A bad My_TextBox2 size therefore shows this block's message
        ' every time.
        Try
            'メニュ選択　2
            '·················································
            Dim My As String = My_TextBox1.Text                           'Fontname
            Dim Mn As Single = Convert.ToSingle(My_TextBox2.Text)         'FontSize
            Dim My_z As FontStyle = FontStyle.Regular
            ' A My_TextBox2 size of 9 becomes 16.74 and then 17 points on the canvas.
            Mn = CInt(Mn * 1.8600)
            If My_TextBox4.Text = "True" Then                            'FontBold
                My_z = My_z Or FontStyle.Bold
            Else
                My_z = My_z And Not FontStyle.Bold
            End If
            If My_TextBox5.Text = "True" Then                            'FontItalic
                My_z = My_z Or FontStyle.Italic
            Else
                My_z = My_z And Not FontStyle.Italic
            End If
            If My_TextBox6.Text = "True" Then                            'FontUnderline
                My_z = My_z Or FontStyle.Underline
            Else
                My_z = My_z And Not FontStyle.Underline
            End If
            Dim My_f7 As New Font(My, Mn, My_z)

            Dim My_kaz7 As New SolidBrush(ColorFromText(My_TextBox3.Text))             '文字色
            Dim My_kaz7_3 As New SolidBrush(ColorFromText(My_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic5X = PictureBox5.Location.X * 1.8600
            Pic5Y = PictureBox5.Location.Y * 1.8600
            If My_CheckBox2.Checked = False Then

                ' In both styles, My_CheckBox3 puts the prefix "de " before the text, drawn in the
                ' same font and colors as the rest of it.
                Dim Mqq1 As Integer = Convert.ToDouble(My_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim Mqq2 As Integer = Convert.ToDouble(My_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                If My_CheckBox3.Checked = True Then
                    ' The shadow copy and the main copy must use the same string, or the shadow
                    ' would not line up with the text it belongs to.
                    g.DrawString("de " + MyT_TextBox1.Text, My_f7, My_kaz7_3, Pic5X, Pic5Y)       'シャドウー
                    g.DrawString("de " + MyT_TextBox1.Text, My_f7, My_kaz7, Pic5X + Mqq1, Pic5Y + Mqq2)
                Else
                    g.DrawString(MyT_TextBox1.Text, My_f7, My_kaz7_3, Pic5X, Pic5Y)           'シャドウー
                    g.DrawString(MyT_TextBox1.Text, My_f7, My_kaz7, Pic5X + Mqq1, Pic5Y + Mqq2)
                End If
                ''--------
            Else
                '文字タテヨコ
                Dim Mz1 As Integer = 2                                             '文字タテヨコ　幅
                Dim Mz2 As Integer = 2                                             '文字タテヨコ　高さ
                Dim My_kaz7_k As New SolidBrush(ColorFromText(My_TextBox9.Text))   '文字タテヨコ色
                ' The outline style reads My_NumericUpDown3 and 4, independent of the shadow
                ' offsets in 1 and 2.
                Dim Mqq1 As Integer = Convert.ToDouble(My_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim Mqq2 As Integer = Convert.ToDouble(My_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using My_fnt7 As New Font(My, Mn, My_z)
                    ' The loops use the locals Mz1 and Mz2 as counters, replacing their starting
                    ' value of 2. The stamps cover -Mqq1 to Mqq1 on both axes, so Mqq1 = 2 gives
                    ' 25 stamps.
                    For Mz1 = -Mqq1 To Mqq1
                        For Mz2 = -Mqq1 To Mqq1
                            ' The prefix check runs for every stamp and gives the same string each
                            ' time, because nothing in the loop touches the check box.
                            If My_CheckBox3.Checked = True Then
                                g.DrawString("de " + MyT_TextBox1.Text, My_fnt7, My_kaz7_k, Pic5X + Mz1, Pic5Y + Mz2)
                            Else
                                g.DrawString(MyT_TextBox1.Text, My_fnt7, My_kaz7_k, Pic5X + Mz1, Pic5Y + Mz2)
                            End If
                        Next
                    Next
                    If My_CheckBox3.Checked = True Then
                        ' As in the Conf block, the main text uses Mqq2 for both axes, while Mqq1
                        ' only sets the outline's reach.
                        g.DrawString("de " + MyT_TextBox1.Text, My_fnt7, My_kaz7, Pic5X + Mqq2, Pic5Y + Mqq2)         '本体
                    Else
                        g.DrawString(MyT_TextBox1.Text, My_fnt7, My_kaz7, Pic5X + Mqq2, Pic5Y + Mqq2)         '本体
                    End If
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic5)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** 3--Ur_Call_Sign *****  -----------------------------------------------"
        Try
            ' Draws TextBox5 with the Ur_ settings. Ur_CheckBox3 adds the prefix "To ". TextBox5
            ' is drawn again later at PictureBox11 with the shared ALL_ settings, so the same text
            ' can appear twice in different styles.
            If Ur_CheckBox1.Checked = True Then
                'メニュ選択　３
                '·················································
                Dim Ur As String = Ur_TextBox1.Text                           'Fontname
                Dim nr As Single = Convert.ToSingle(Ur_TextBox2.Text)         'FontSize
                Dim z_r As FontStyle = FontStyle.Regular
                nr = CInt(nr * 1.8600)
                If Ur_TextBox4.Text = "True" Then                            'FontBold
                    z_r = z_r Or FontStyle.Bold
                Else
                    z_r = z_r And Not FontStyle.Bold
                End If
                If Ur_TextBox5.Text = "True" Then                            'FontItalic
                    z_r = z_r Or FontStyle.Italic
                Else
                    z_r = z_r And Not FontStyle.Italic
                End If
                If Ur_TextBox6.Text = "True" Then                            'FontUnderline
                    z_r = z_r Or FontStyle.Underline
                Else
                    z_r = z_r And Not FontStyle.Underline
                End If
                Dim fr As New Font(Ur, nr, z_r)

                Dim kazr6 As New SolidBrush(ColorFromText(Ur_TextBox3.Text))           '文字色
                Dim kazr6_3 As New SolidBrush(ColorFromText(Ur_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic6X = PictureBox6.Location.X * 1.8600
                Pic6Y = PictureBox6.Location.Y * 1.8600
                If Ur_CheckBox2.Checked = False Then

                    ' With the Ur_NumericUpDown1 and 2 settings at 1 and 1, both offsets round
                    ' from 1.86 to 2. The main text then sits 2 right and 2 down of its shadow.
                    Dim qqr1 As Integer = Convert.ToDouble(Ur_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqr2 As Integer = Convert.ToDouble(Ur_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    If Ur_CheckBox3.Checked = True Then
                        g.DrawString("To " + TextBox5.Text, fr, kazr6_3, Pic6X, Pic6Y)       'シャドウー
                        g.DrawString("To " + TextBox5.Text, fr, kazr6, Pic6X + qqr1, Pic6Y + qqr2)
                    Else
                        g.DrawString(TextBox5.Text, fr, kazr6_3, Pic6X, Pic6Y)           'シャドウー
                        g.DrawString(TextBox5.Text, fr, kazr6, Pic6X + qqr1, Pic6Y + qqr2)
                    End If
                    ''--------
                Else
                    '文字タテヨコ
                    Dim z1r As Integer = 2                                             '文字タテヨコ　幅
                    Dim z2r As Integer = 2                                             '文字タテヨコ　高さ
                    Dim kazr6_k As New SolidBrush(ColorFromText(Ur_TextBox9.Text))   '文字タテヨコ色
                    Dim qqr1 As Integer = Convert.ToDouble(Ur_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqr2 As Integer = Convert.ToDouble(Ur_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntr As New Font(Ur, nr, z_r)
                        ' The outline loops run over -qqr1 to qqr1 on both axes. qqr1 = 2 gives 25
                        ' stamps in the Ur_TextBox9 color before the main text goes on top.
                        For zz1r = -qqr1 To qqr1
                            For zz2r = -qqr1 To qqr1
                                If Ur_CheckBox3.Checked = True Then
                                    g.DrawString("To " + TextBox5.Text, fntr, kazr6_k, Pic6X + zz1r, Pic6Y + zz2r)
                                Else
                                    g.DrawString(TextBox5.Text, fntr, kazr6_k, Pic6X + zz1r, Pic6Y + zz2r)
                                End If
                            Next
                        Next
                        If Ur_CheckBox3.Checked = True Then
                            ' The main text is shifted by qqr2 on both axes, so Ur_NumericUpDown4
                            ' alone decides where it lands inside the outline.
                            g.DrawString("To " + TextBox5.Text, fntr, kazr6, Pic6X + qqr2, Pic6Y + qqr2)             '本体
                        Else
                            g.DrawString(TextBox5.Text, fntr, kazr6, Pic6X + qqr2, Pic6Y + qqr2)             '本体
                        End If
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic6)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_My_Call_Sign2 ****** -----------------------------------------------"
        ' From here a run of blocks, PictureBox10 to 17 and 20 to 23, each rebuild the same font
        ' and colors from the shared ALL_ controls. They differ only in the source text box and
        ' the target position. None has an enabling check box, so they draw on every call.
        Try
            Dim ALL As String = ALL_TextBox1.Text                           'Fontname
            ' Each of these blocks converts ALL_TextBox2 inside its own Try. One bad size
            ' therefore gives one message per block in a single call, and none of their texts is
            ' drawn.
            Dim ALLn As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz As FontStyle = FontStyle.Regular
            ' An ALL_TextBox2 size of 9 gives 16.74, rounded to 17 points for every block that
            ' shares these settings.
            ALLn = CInt(ALLn * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz = ALLz Or FontStyle.Bold
            Else
                ALLz = ALLz And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz = ALLz Or FontStyle.Italic
            Else
                ALLz = ALLz And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz = ALLz Or FontStyle.Underline
            Else
                ALLz = ALLz And Not FontStyle.Underline
            End If
            Dim ALL_f As New Font(ALL, ALLn, ALLz)

            Dim kazALL As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic10X = PictureBox10.Location.X * 1.8600
            Pic10Y = PictureBox10.Location.Y * 1.8600
            ' ALL_CheckBox2 switches every block that uses the ALL_ settings between the shadow
            ' and the outline style at once.
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600    'シャドウー調整　X
                Dim QQALL2 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600   'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                ' TextBox100 is the source text at PictureBox10. The shadow goes at the anchor in
                ' the ALL_TextBox8 color, and the main text goes at the offset in the ALL_TextBox3
                ' color.
                g.DrawString(TextBox100.Text, ALL_f, kazALL_3, Pic10X, Pic10Y)       'シャドウー
                g.DrawString(TextBox100.Text, ALL_f, kazALL, Pic10X + QQALL, Pic10Y + QQALL2)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1 As Integer = 2                                                   '文字タテヨコ　幅
                Dim ALLz2 As Integer = 2                                                   '文字タテヨコ　高さ
                Dim kazALL_k As New SolidBrush(ColorFromText(ALL_TextBox9.Text))          '文字タテヨコ色
                Dim QQALL As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600    'シャドウー調整　X
                Dim QQALL2 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600   'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias      '糸を滑らかに描画する
                Using fnt As New Font(ALL, ALLn, ALLz)
                    ' A setting of 3 gives 5.58, stored as 6, so each loop has 13 steps and the
                    ' outline takes 169 DrawString calls. Many blocks share this setting, so the
                    ' cost multiplies across them.
                    For ALLzz1 = -QQALL To QQALL
                        For ALLzz2 = -QQALL To QQALL
                            g.DrawString(TextBox100.Text, fnt, kazALL_k, Pic10X + ALLzz1, Pic10Y + ALLzz2)
                        Next
                    Next

                    ' The main text uses QQALL2 for both axes; QQALL only sets how far the outline
                    ' stamps reach.
                    g.DrawString(TextBox100.Text, fnt, kazALL, Pic10X + QQALL2, Pic10Y + QQALL2)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic10)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_My_QSO_DATE ****** -----------------------------------------------"
        ' Repeats the PictureBox10 procedure for PictureBox11 with TextBox5 as the source, the
        ' same text the Ur block drew above.
        Try
            Dim ALL_Q As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_Q As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_Q As FontStyle = FontStyle.Regular
            ALLn_Q = CInt(ALLn_Q * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_Q = ALLz_Q Or FontStyle.Bold
            Else
                ALLz_Q = ALLz_Q And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_Q = ALLz_Q Or FontStyle.Italic
            Else
                ALLz_Q = ALLz_Q And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_Q = ALLz_Q Or FontStyle.Underline
            Else
                ALLz_Q = ALLz_Q And Not FontStyle.Underline
            End If
            Dim ALL_fQ As New Font(ALL_Q, ALLn_Q, ALLz_Q)

            Dim kazALL_Q As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_Q As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic11X = PictureBox11.Location.X * 1.8600
            Pic11Y = PictureBox11.Location.Y * 1.8600
            ' The style choice and offsets are read again from the shared ALL_ controls rather
            ' than carried over, so every block in this run agrees on them.
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_Q As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_Q As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox5.Text, ALL_fQ, kazALL_3_Q, Pic11X, Pic11Y)       'シャドウー
                g.DrawString(TextBox5.Text, ALL_fQ, kazALL_Q, Pic11X + QQALL_Q, Pic11Y + QQALL2_Q)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_Q As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_Q As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_Q As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_Q As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_Q As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntQ As New Font(ALL_Q, ALLn_Q, ALLz_Q)
                    For ALLzz1_Q = -QQALL_Q To QQALL_Q
                        For ALLzz2_Q = -QQALL_Q To QQALL_Q
                            g.DrawString(TextBox5.Text, fntQ, kazALL_k_Q, Pic11X + ALLzz1_Q, Pic11Y + ALLzz2_Q)
                        Next
                    Next

                    g.DrawString(TextBox5.Text, fntQ, kazALL_Q, Pic11X + QQALL2_Q, Pic11Y + QQALL2_Q)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic11)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_My_DX_DATE ****** -----------------------------------------------"
        ' Draws TextBox102 at PictureBox12 with the shared ALL_ settings. A control at (300, 200)
        ' puts the text anchor at (558, 372).
        Try
            Dim ALL_J As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_J As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_J As FontStyle = FontStyle.Regular
            ALLn_J = CInt(ALLn_J * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_J = ALLz_J Or FontStyle.Bold
            Else
                ALLz_J = ALLz_J And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_J = ALLz_J Or FontStyle.Italic
            Else
                ALLz_J = ALLz_J And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_J = ALLz_J Or FontStyle.Underline
            Else
                ALLz_J = ALLz_J And Not FontStyle.Underline
            End If
            Dim ALL_f_J As New Font(ALL_J, ALLn_J, ALLz_J)

            Dim kazALL_J As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_J As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic12X = PictureBox12.Location.X * 1.8600
            Pic12Y = PictureBox12.Location.Y * 1.8600
            ' In the shadow style, settings of 1 and 2 give offsets of 2 and 4. The main text then
            ' lands at (560, 376) for an anchor at (558, 372), with the shadow at the anchor.
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_J As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_J As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox102.Text, ALL_f_J, kazALL_3_J, Pic12X, Pic12Y)       'シャドウー
                g.DrawString(TextBox102.Text, ALL_f_J, kazALL_J, Pic12X + QQALL_J, Pic12Y + QQALL2_J)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_J As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_J As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_J As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_J As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_J As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntJ As New Font(ALL_J, ALLn_J, ALLz_J)
                    ' The same square of outline stamps as in the blocks above, in the
                    ' ALL_TextBox9 color, centered on PictureBox12's scaled position.
                    For ALLzz1_J = -QQALL_J To QQALL_J
                        For ALLzz2_J = -QQALL_J To QQALL_J
                            g.DrawString(TextBox102.Text, fntJ, kazALL_k_J, Pic12X + ALLzz1_J, Pic12Y + ALLzz2_J)
                        Next
                    Next

                    g.DrawString(TextBox102.Text, fntJ, kazALL_J, Pic12X + QQALL2_J, Pic12Y + QQALL2_J)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic12)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_My_ｻｲﾝ ****** -----------------------------------------------"
        ' Draws TextBox6 at PictureBox13. Coming later in the sequence, its text paints over
        ' anything earlier blocks left in the same area.
        Try
            Dim ALL_S As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_S As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_S As FontStyle = FontStyle.Regular
            ALLn_S = CInt(ALLn_S * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_S = ALLz_S Or FontStyle.Bold
            Else
                ALLz_S = ALLz_S And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_S = ALLz_S Or FontStyle.Italic
            Else
                ALLz_S = ALLz_S And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_S = ALLz_S Or FontStyle.Underline
            Else
                ALLz_S = ALLz_S And Not FontStyle.Underline
            End If
            Dim ALL_f_S As New Font(ALL_S, ALLn_S, ALLz_S)

            Dim kazALL_S As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_S As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic13X = PictureBox13.Location.X * 1.8600
            Pic13Y = PictureBox13.Location.Y * 1.8600
            ' The same two-style switch as the other ALL_ blocks. Nothing here depends on what the
            ' previous block drew.
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_S As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_S As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox6.Text, ALL_f_S, kazALL_3_S, Pic13X, Pic13Y)       'シャドウー
                g.DrawString(TextBox6.Text, ALL_f_S, kazALL_S, Pic13X + QQALL_S, Pic13Y + QQALL2_S)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_S As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_S As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_S As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_S As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_S As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntS As New Font(ALL_S, ALLn_S, ALLz_S)
                    For ALLzz1_S = -QQALL_S To QQALL_S
                        For ALLzz2_S = -QQALL_S To QQALL_S
                            g.DrawString(TextBox6.Text, fntS, kazALL_k_S, Pic13X + ALLzz1_S, Pic13Y + ALLzz2_S)
                        Next
                    Next

                    g.DrawString(TextBox6.Text, fntS, kazALL_S, Pic13X + QQALL2_S, Pic13Y + QQALL2_S)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic13)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic14 ****** -----------------------------------------------"
        ' Draws TextBox104 at PictureBox14. An ALL_TextBox2 size of 8 gives 14.88, rounded to 15
        ' points.
        Try
            Dim ALL_P14 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P14 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P14 As FontStyle = FontStyle.Regular
            ALLn_P14 = CInt(ALLn_P14 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P14 = ALLz_P14 Or FontStyle.Bold
            Else
                ALLz_P14 = ALLz_P14 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P14 = ALLz_P14 Or FontStyle.Italic
            Else
                ALLz_P14 = ALLz_P14 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P14 = ALLz_P14 Or FontStyle.Underline
            Else
                ALLz_P14 = ALLz_P14 And Not FontStyle.Underline
            End If
            Dim ALL_f_P14 As New Font(ALL_P14, ALLn_P14, ALLz_P14)

            Dim kazALL_P14 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P14 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic14X = PictureBox14.Location.X * 1.8600
            Pic14Y = PictureBox14.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P14 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P14 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox104.Text, ALL_f_P14, kazALL_3_P14, Pic14X, Pic14Y)       'シャドウー
                g.DrawString(TextBox104.Text, ALL_f_P14, kazALL_P14, Pic14X + QQALL_P14, Pic14Y + QQALL2_P14)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_P14 As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_P14 As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_P14 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P14 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P14 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP14 As New Font(ALL_P14, ALLn_P14, ALLz_P14)
                    ' The loops include the zero offset, so one stamp lies exactly under the
                    ' anchor point.
                    For ALLzz1_P14 = -QQALL_P14 To QQALL_P14
                        For ALLzz2_P14 = -QQALL_P14 To QQALL_P14
                            g.DrawString(TextBox104.Text, fntP14, kazALL_k_P14, Pic14X + ALLzz1_P14, Pic14Y + ALLzz2_P14)
                        Next
                    Next

                    g.DrawString(TextBox104.Text, fntP14, kazALL_P14, Pic14X + QQALL2_P14, Pic14Y + QQALL2_P14)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic14)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic15 ****** -----------------------------------------------"
        ' Draws TextBox7 at PictureBox15. Underline is one of the style bits, so with ALL_TextBox6
        ' set to True every outline stamp is underlined too, and the underline thickens along with
        ' the letters.
        Try
            Dim ALL_P15 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P15 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P15 As FontStyle = FontStyle.Regular
            ALLn_P15 = CInt(ALLn_P15 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P15 = ALLz_P15 Or FontStyle.Bold
            Else
                ALLz_P15 = ALLz_P15 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P15 = ALLz_P15 Or FontStyle.Italic
            Else
                ALLz_P15 = ALLz_P15 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P15 = ALLz_P15 Or FontStyle.Underline
            Else
                ALLz_P15 = ALLz_P15 And Not FontStyle.Underline
            End If
            Dim ALL_f_P15 As New Font(ALL_P15, ALLn_P15, ALLz_P15)

            Dim kazALL_P15 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P15 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic15X = PictureBox15.Location.X * 1.8600
            Pic15Y = PictureBox15.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P15 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P15 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox7.Text, ALL_f_P15, kazALL_3_P15, Pic15X, Pic15Y)       'シャドウー
                g.DrawString(TextBox7.Text, ALL_f_P15, kazALL_P15, Pic15X + QQALL_P15, Pic15Y + QQALL2_P15)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_P15 As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_P15 As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_P15 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P15 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P15 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP15 As New Font(ALL_P15, ALLn_P15, ALLz_P15)
                    ' A radius of 1 (a setting that rounds to 1 after scaling) gives 9 stamps and
                    ' the thinnest visible outline.
                    For ALLzz1_P15 = -QQALL_P15 To QQALL_P15
                        For ALLzz2_P15 = -QQALL_P15 To QQALL_P15
                            g.DrawString(TextBox7.Text, fntP15, kazALL_k_P15, Pic15X + ALLzz1_P15, Pic15Y + ALLzz2_P15)
                        Next
                    Next

                    g.DrawString(TextBox7.Text, fntP15, kazALL_P15, Pic15X + QQALL2_P15, Pic15Y + QQALL2_P15)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic15)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic16 ****** -----------------------------------------------"
        ' Draws TextBox106 at PictureBox16. An empty text box still runs the full loop of
        ' DrawString calls, each drawing nothing.
        Try
            Dim ALL_P16 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P16 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P16 As FontStyle = FontStyle.Regular
            ALLn_P16 = CInt(ALLn_P16 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P16 = ALLz_P16 Or FontStyle.Bold
            Else
                ALLz_P16 = ALLz_P16 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P16 = ALLz_P16 Or FontStyle.Italic
            Else
                ALLz_P16 = ALLz_P16 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P16 = ALLz_P16 Or FontStyle.Underline
            Else
                ALLz_P16 = ALLz_P16 And Not FontStyle.Underline
            End If
            Dim ALL_f_P16 As New Font(ALL_P16, ALLn_P16, ALLz_P16)

            Dim kazALL_P16 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P16 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic16X = PictureBox16.Location.X * 1.8600
            Pic16Y = PictureBox16.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P16 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P16 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox106.Text, ALL_f_P16, kazALL_3_P16, Pic16X, Pic16Y)       'シャドウー
                g.DrawString(TextBox106.Text, ALL_f_P16, kazALL_P16, Pic16X + QQALL_P16, Pic16Y + QQALL2_P16)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_P16 As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_P16 As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_P16 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P16 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P16 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP16 As New Font(ALL_P16, ALLn_P16, ALLz_P16)
                    ' The outline stamps use the ALL_TextBox9 brush, and the main text drawn last
                    ' uses the ALL_TextBox3 brush.
                    For ALLzz1_P16 = -QQALL_P16 To QQALL_P16
                        For ALLzz2_P16 = -QQALL_P16 To QQALL_P16
                            g.DrawString(TextBox106.Text, fntP16, kazALL_k_P16, Pic16X + ALLzz1_P16, Pic16Y + ALLzz2_P16)
                        Next
                    Next

                    g.DrawString(TextBox106.Text, fntP16, kazALL_P16, Pic16X + QQALL2_P16, Pic16Y + QQALL2_P16)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic16)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic17 ****** -----------------------------------------------"
        ' Draws TextBox8 at PictureBox17 with the shared ALL_ settings, using the same steps as
        ' the blocks above.
        Try
            Dim ALL_P17 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P17 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P17 As FontStyle = FontStyle.Regular
            ALLn_P17 = CInt(ALLn_P17 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P17 = ALLz_P17 Or FontStyle.Bold
            Else
                ALLz_P17 = ALLz_P17 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P17 = ALLz_P17 Or FontStyle.Italic
            Else
                ALLz_P17 = ALLz_P17 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P17 = ALLz_P17 Or FontStyle.Underline
            Else
                ALLz_P17 = ALLz_P17 And Not FontStyle.Underline
            End If
            Dim ALL_f_P17 As New Font(ALL_P17, ALLn_P17, ALLz_P17)

            Dim kazALL_P17 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P17 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic17X = PictureBox17.Location.X * 1.8600
            Pic17Y = PictureBox17.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P17 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P17 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox8.Text, ALL_f_P17, kazALL_3_P17, Pic17X, Pic17Y)       'シャドウー
                g.DrawString(TextBox8.Text, ALL_f_P17, kazALL_P17, Pic17X + QQALL_P17, Pic17Y + QQALL2_P17)
                ''--------

            Else
                '文字タテヨコ
                Dim ALLz1_P17 As Integer = 2                                             '文字タテヨコ　幅
                Dim ALLz2_P17 As Integer = 2                                             '文字タテヨコ　高さ
                Dim kazALL_k_P17 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P17 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P17 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP17 As New Font(ALL_P17, ALLn_P17, ALLz_P17)
                    For ALLzz1_P17 = -QQALL_P17 To QQALL_P17
                        For ALLzz2_P17 = -QQALL_P17 To QQALL_P17
                            g.DrawString(TextBox8.Text, fntP17, kazALL_k_P17, Pic17X + ALLzz1_P17, Pic17Y + ALLzz2_P17)
                        Next
                    Next

                    g.DrawString(TextBox8.Text, fntP17, kazALL_P17, Pic17X + QQALL2_P17, Pic17Y + QQALL2_P17)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic17)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic20 ****** -----------------------------------------------"
        ' Draws TextBox110 at PictureBox20 with the shared ALL_ settings.
        Try
            Dim ALL_P20 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P20 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P20 As FontStyle = FontStyle.Regular
            ALLn_P20 = CInt(ALLn_P20 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P20 = ALLz_P20 Or FontStyle.Bold
            Else
                ALLz_P20 = ALLz_P20 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P20 = ALLz_P20 Or FontStyle.Italic
            Else
                ALLz_P20 = ALLz_P20 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P20 = ALLz_P20 Or FontStyle.Underline
            Else
                ALLz_P20 = ALLz_P20 And Not FontStyle.Underline
            End If
            Dim ALL_f_P20 As New Font(ALL_P20, ALLn_P20, ALLz_P20)

            Dim kazALL_P20 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P20 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic20X = PictureBox20.Location.X * 1.8600
            Pic20Y = PictureBox20.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P20 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P20 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox110.Text, ALL_f_P20, kazALL_3_P20, Pic20X, Pic20Y)       'シャドウー
                g.DrawString(TextBox110.Text, ALL_f_P20, kazALL_P20, Pic20X + QQALL_P20, Pic20Y + QQALL2_P20)
                ''--------

            Else
                '文字タテヨコ
                Dim kazALL_k_P20 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P20 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P20 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP20 As New Font(ALL_P20, ALLn_P20, ALLz_P20)
                    ' As in the other outline branches, both loop variables use QQALL_P20 as their
                    ' range, so the outline square is the same in X and Y.
                    For ALLzz1_P20 = -QQALL_P20 To QQALL_P20
                        For ALLzz2_P20 = -QQALL_P20 To QQALL_P20
                            g.DrawString(TextBox110.Text, fntP20, kazALL_k_P20, Pic20X + ALLzz1_P20, Pic20Y + ALLzz2_P20)
                        Next
                    Next

                    g.DrawString(TextBox110.Text, fntP20, kazALL_P20, Pic20X + QQALL2_P20, Pic20Y + QQALL2_P20)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic20)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic21 ****** -----------------------------------------------"
        ' Draws TextBox4 at PictureBox21 with the shared ALL_ settings.
        Try
            Dim ALL_P21 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P21 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P21 As FontStyle = FontStyle.Regular
            ALLn_P21 = CInt(ALLn_P21 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P21 = ALLz_P21 Or FontStyle.Bold
            Else
                ALLz_P21 = ALLz_P21 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P21 = ALLz_P21 Or FontStyle.Italic
            Else
                ALLz_P21 = ALLz_P21 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P21 = ALLz_P21 Or FontStyle.Underline
            Else
                ALLz_P21 = ALLz_P21 And Not FontStyle.Underline
            End If
            Dim ALL_f_P21 As New Font(ALL_P21, ALLn_P21, ALLz_P21)

            Dim kazALL_P21 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P21 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic21X = PictureBox21.Location.X * 1.8600
            Pic21Y = PictureBox21.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P21 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P21 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox4.Text, ALL_f_P21, kazALL_3_P21, Pic21X, Pic21Y)       'シャドウー
                g.DrawString(TextBox4.Text, ALL_f_P21, kazALL_P21, Pic21X + QQALL_P21, Pic21Y + QQALL2_P21)
                ''--------

            Else
                '文字タテヨコ
                Dim kazALL_k_P21 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P21 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P21 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP21 As New Font(ALL_P21, ALLn_P21, ALLz_P21)
                    For ALLzz1_P21 = -QQALL_P21 To QQALL_P21
                        For ALLzz2_P21 = -QQALL_P21 To QQALL_P21
                            g.DrawString(TextBox4.Text, fntP21, kazALL_k_P21, Pic21X + ALLzz1_P21, Pic21Y + ALLzz2_P21)
                        Next
                    Next

                    g.DrawString(TextBox4.Text, fntP21, kazALL_P21, Pic21X + QQALL2_P21, Pic21Y + QQALL2_P21)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic21)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic22 ****** -----------------------------------------------"
        ' Draws TextBox112 at PictureBox22 with the shared ALL_ settings.
        Try
            Dim ALL_P22 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P22 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P22 As FontStyle = FontStyle.Regular
            ALLn_P22 = CInt(ALLn_P22 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P22 = ALLz_P22 Or FontStyle.Bold
            Else
                ALLz_P22 = ALLz_P22 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P22 = ALLz_P22 Or FontStyle.Italic
            Else
                ALLz_P22 = ALLz_P22 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P22 = ALLz_P22 Or FontStyle.Underline
            Else
                ALLz_P22 = ALLz_P22 And Not FontStyle.Underline
            End If
            Dim ALL_f_P22 As New Font(ALL_P22, ALLn_P22, ALLz_P22)

            Dim kazALL_P22 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P22 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic22X = PictureBox22.Location.X * 1.8600
            Pic22Y = PictureBox22.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P22 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P22 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox112.Text, ALL_f_P22, kazALL_3_P22, Pic22X, Pic22Y)       'シャドウー
                g.DrawString(TextBox112.Text, ALL_f_P22, kazALL_P22, Pic22X + QQALL_P22, Pic22Y + QQALL2_P22)
                ''--------

            Else
                '文字タテヨコ
                Dim kazALL_k_P22 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P22 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P22 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP22 As New Font(ALL_P22, ALLn_P22, ALLz_P22)
                    For ALLzz1_P22 = -QQALL_P22 To QQALL_P22
                        For ALLzz2_P22 = -QQALL_P22 To QQALL_P22
                            g.DrawString(TextBox112.Text, fntP22, kazALL_k_P22, Pic22X + ALLzz1_P22, Pic22Y + ALLzz2_P22)
                        Next
                    Next

                    g.DrawString(TextBox112.Text, fntP22, kazALL_P22, Pic22X + QQALL2_P22, Pic22Y + QQALL2_P22)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic22)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_Pic23 ****** -----------------------------------------------"
        ' Draws TextBox11 at PictureBox23. This is the last of the ungated blocks that use the
        ' ALL_ settings.
        Try
            Dim ALL_P23 As String = ALL_TextBox1.Text                           'Fontname
            Dim ALLn_P23 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
            Dim ALLz_P23 As FontStyle = FontStyle.Regular
            ALLn_P23 = CInt(ALLn_P23 * 1.8600)
            If ALL_TextBox4.Text = "True" Then                            'FontBold
                ALLz_P23 = ALLz_P23 Or FontStyle.Bold
            Else
                ALLz_P23 = ALLz_P23 And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then                            'FontItalic
                ALLz_P23 = ALLz_P23 Or FontStyle.Italic
            Else
                ALLz_P23 = ALLz_P23 And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                ALLz_P23 = ALLz_P23 Or FontStyle.Underline
            Else
                ALLz_P23 = ALLz_P23 And Not FontStyle.Underline
            End If
            Dim ALL_f_P23 As New Font(ALL_P23, ALLn_P23, ALLz_P23)

            Dim kazALL_P23 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
            Dim kazALL_3_P23 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

            ' ------
            Pic23X = PictureBox23.Location.X * 1.8600
            Pic23Y = PictureBox23.Location.Y * 1.8600
            If ALL_CheckBox2.Checked = False Then

                Dim QQALL_P23 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P23 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                ''--------

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                g.DrawString(TextBox11.Text, ALL_f_P23, kazALL_3_P23, Pic23X, Pic23Y)       'シャドウー
                g.DrawString(TextBox11.Text, ALL_f_P23, kazALL_P23, Pic23X + QQALL_P23, Pic23Y + QQALL2_P23)
                ''--------

            Else
                '文字タテヨコ
                Dim kazALL_k_P23 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                Dim QQALL_P23 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                Dim QQALL2_P23 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                Using fntP23 As New Font(ALL_P23, ALLn_P23, ALLz_P23)
                    For ALLzz1_P23 = -QQALL_P23 To QQALL_P23
                        For ALLzz2_P23 = -QQALL_P23 To QQALL_P23
                            g.DrawString(TextBox11.Text, fntP23, kazALL_k_P23, Pic23X + ALLzz1_P23, Pic23Y + ALLzz2_P23)
                        Next
                    Next

                    g.DrawString(TextBox11.Text, fntP23, kazALL_P23, Pic23X + QQALL2_P23, Pic23Y + QQALL2_P23)             '本体
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic23)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** RemarksA,RemarksB,Name , QTH  ****** -----------------------------------------------"

        '+++++++

        Try
            ' Draws TextBox118 at PictureBox24 with the Rem_ font, colors and offsets.
            ' Rem_CheckBox1 switches this block and the PictureBox25 block below on and off
            ' together.
            If Rem_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMA As String = Rem_TextBox1.Text                           'Fontname
                Dim REMAn As Single = Convert.ToSingle(Rem_TextBox2.Text)         'FontSize
                Dim REMAz As FontStyle = FontStyle.Regular
                REMAn = CInt(REMAn * 1.8600)
                If Rem_TextBox4.Text = "True" Then                            'FontBold
                    REMAz = REMAz Or FontStyle.Bold
                Else
                    REMAz = REMAz And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then                            'FontItalic
                    REMAz = REMAz Or FontStyle.Italic
                Else
                    REMAz = REMAz And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAz = REMAz Or FontStyle.Underline
                Else
                    REMAz = REMAz And Not FontStyle.Underline
                End If

                Dim fREMA As New Font(REMA, REMAn, REMAz)

                Dim kazREMA As New SolidBrush(ColorFromText(Rem_TextBox3.Text))           '文字色
                Dim kazREMA_3 As New SolidBrush(ColorFromText(Rem_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic24X = PictureBox24.Location.X * 1.8600
                Pic24Y = PictureBox24.Location.Y * 1.8600
                ' The Rem_ controls follow the same layout as the other groups. NumericUpDown1 and
                ' 2 feed the shadow style, and 3 and 4 feed the outline style.
                If Rem_CheckBox2.Checked = False Then

                    Dim qqREMA1 As Integer = Convert.ToDouble(Rem_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rem_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox118.Text, fREMA, kazREMA_3, Pic24X, Pic24Y)       'シャドウー
                    g.DrawString(TextBox118.Text, fREMA, kazREMA, Pic24X + qqREMA1, Pic24Y + qqREMA2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMA_k As New SolidBrush(ColorFromText(Rem_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMA1 As Integer = Convert.ToDouble(Rem_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rem_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMA As New Font(REMA, REMAn, REMAz)
                        For z1REMA1 = -qqREMA1 To qqREMA1
                            For z2REMA1 = -qqREMA1 To qqREMA1
                                g.DrawString(TextBox118.Text, fntREMA, kazREMA_k, Pic24X + z1REMA1, Pic24Y + z2REMA1)
                            Next
                        Next

                        g.DrawString(TextBox118.Text, fntREMA, kazREMA, Pic24X + qqREMA2, Pic24Y + qqREMA2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic24)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** RemarksA,RemarksB,Name , QTH  ****** -----------------------------------------------"

        '+++++++

        Try
            ' Draws TextBox15 at PictureBox25 with the same Rem_ settings as the block above.
            If Rem_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMA As String = Rem_TextBox1.Text                           'Fontname
                Dim REMAn As Single = Convert.ToSingle(Rem_TextBox2.Text)         'FontSize
                Dim REMAz As FontStyle = FontStyle.Regular
                REMAn = CInt(REMAn * 1.8600)
                If Rem_TextBox4.Text = "True" Then                            'FontBold
                    REMAz = REMAz Or FontStyle.Bold
                Else
                    REMAz = REMAz And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then                            'FontItalic
                    REMAz = REMAz Or FontStyle.Italic
                Else
                    REMAz = REMAz And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAz = REMAz Or FontStyle.Underline
                Else
                    REMAz = REMAz And Not FontStyle.Underline
                End If

                Dim fREMA As New Font(REMA, REMAn, REMAz)

                Dim kazREMA As New SolidBrush(ColorFromText(Rem_TextBox3.Text))           '文字色
                Dim kazREMA_3 As New SolidBrush(ColorFromText(Rem_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic25X = PictureBox25.Location.X * 1.8600
                Pic25Y = PictureBox25.Location.Y * 1.8600
                If Rem_CheckBox2.Checked = False Then

                    Dim qqREMA1 As Integer = Convert.ToDouble(Rem_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rem_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox15.Text, fREMA, kazREMA_3, Pic25X, Pic25Y)       'シャドウー
                    g.DrawString(TextBox15.Text, fREMA, kazREMA, Pic25X + qqREMA1, Pic25Y + qqREMA2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMA_k As New SolidBrush(ColorFromText(Rem_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMA1 As Integer = Convert.ToDouble(Rem_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rem_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMA As New Font(REMA, REMAn, REMAz)
                        ' The outline radius from Rem_NumericUpDown3 applies to both remark texts,
                        ' so they always get matching outlines.
                        For z1REMA1 = -qqREMA1 To qqREMA1
                            For z2REMA1 = -qqREMA1 To qqREMA1
                                g.DrawString(TextBox15.Text, fntREMA, kazREMA_k, Pic25X + z1REMA1, Pic25Y + z2REMA1)
                            Next
                        Next

                        g.DrawString(TextBox15.Text, fntREMA, kazREMA, Pic25X + qqREMA2, Pic25Y + qqREMA2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic25)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ***** Rig  1 ****** -----------------------------------------------"

        '+++++++

        Try
            ' Draws TextBox114 at PictureBox26 with the Rig_ settings. Rig_CheckBox1 also gates
            ' the block below, which shares these settings.
            If Rig_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMA As String = Rig_TextBox1.Text                           'Fontname
                Dim REMAn As Single = Convert.ToSingle(Rig_TextBox2.Text)         'FontSize
                Dim REMAz As FontStyle = FontStyle.Regular
                REMAn = CInt(REMAn * 1.8600)
                If Rig_TextBox4.Text = "True" Then                            'FontBold
                    REMAz = REMAz Or FontStyle.Bold
                Else
                    REMAz = REMAz And Not FontStyle.Bold
                End If
                If Rig_TextBox5.Text = "True" Then                            'FontItalic
                    REMAz = REMAz Or FontStyle.Italic
                Else
                    REMAz = REMAz And Not FontStyle.Italic
                End If
                If Rig_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAz = REMAz Or FontStyle.Underline
                Else
                    REMAz = REMAz And Not FontStyle.Underline
                End If

                Dim fREMA As New Font(REMA, REMAn, REMAz)

                Dim kazREMA As New SolidBrush(ColorFromText(Rig_TextBox3.Text))           '文字色
                Dim kazREMA_3 As New SolidBrush(ColorFromText(Rig_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic26X = PictureBox26.Location.X * 1.8600
                Pic26Y = PictureBox26.Location.Y * 1.8600
                If Rig_CheckBox2.Checked = False Then

                    Dim qqREMA1 As Integer = Convert.ToDouble(Rig_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rig_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox114.Text, fREMA, kazREMA_3, Pic26X, Pic26Y)       'シャドウー
                    g.DrawString(TextBox114.Text, fREMA, kazREMA, Pic26X + qqREMA1, Pic26Y + qqREMA2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMA_k As New SolidBrush(ColorFromText(Rig_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMA1 As Integer = Convert.ToDouble(Rig_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rig_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMA As New Font(REMA, REMAn, REMAz)
                        For z1REMA1 = -qqREMA1 To qqREMA1
                            For z2REMA1 = -qqREMA1 To qqREMA1
                                g.DrawString(TextBox114.Text, fntREMA, kazREMA_k, Pic26X + z1REMA1, Pic26Y + z2REMA1)
                            Next
                        Next

                        g.DrawString(TextBox114.Text, fntREMA, kazREMA, Pic26X + qqREMA2, Pic26Y + qqREMA2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic26)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ***** Rig 2 ****** -----------------------------------------------"

        '+++++++

        Try
            ' Draws one of six texts at PictureBox27 with the Rig_ settings. Which text is drawn
            ' depends on the tab currently selected in TabControl4.
            If Rig_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMA As String = Rig_TextBox1.Text                           'Fontname
                Dim REMAn As Single = Convert.ToSingle(Rig_TextBox2.Text)         'FontSize
                Dim REMAz As FontStyle = FontStyle.Regular
                REMAn = CInt(REMAn * 1.8600)
                If Rig_TextBox4.Text = "True" Then                            'FontBold
                    REMAz = REMAz Or FontStyle.Bold
                Else
                    REMAz = REMAz And Not FontStyle.Bold
                End If
                If Rig_TextBox5.Text = "True" Then                            'FontItalic
                    REMAz = REMAz Or FontStyle.Italic
                Else
                    REMAz = REMAz And Not FontStyle.Italic
                End If
                If Rig_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAz = REMAz Or FontStyle.Underline
                Else
                    REMAz = REMAz And Not FontStyle.Underline
                End If

                Dim fREMA As New Font(REMA, REMAn, REMAz)

                Dim kazREMA As New SolidBrush(ColorFromText(Rig_TextBox3.Text))           '文字色
                Dim kazREMA_3 As New SolidBrush(ColorFromText(Rig_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic27X = PictureBox27.Location.X * 1.8600
                Pic27Y = PictureBox27.Location.Y * 1.8600
                'NEW***記載***
                If Rig_CheckBox2.Checked = False Then

                    Dim qqREMA1 As Integer = Convert.ToDouble(Rig_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rig_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する

                    '**********
                    Dim AAA_T26 As Integer = TabControl4.SelectedIndex
                    ' Index 0 to 5 picks TextBoxRig1 to TextBoxRig6. With no tab selected,
                    ' SelectedIndex is -1 and nothing is drawn, though the font and brushes are
                    ' still made.
                    If AAA_T26 = 0 Then
                        g.DrawString(TextBoxRig1.Text, fREMA, kazREMA_3, Pic27X, Pic27Y)       'シャドウー
                        g.DrawString(TextBoxRig1.Text, fREMA, kazREMA, Pic27X + qqREMA1, Pic27Y + qqREMA2)
                    End If
                    If AAA_T26 = 1 Then
                        g.DrawString(TextBoxRig2.Text, fREMA, kazREMA_3, Pic27X, Pic27Y)       'シャドウー
                        g.DrawString(TextBoxRig2.Text, fREMA, kazREMA, Pic27X + qqREMA1, Pic27Y + qqREMA2)
                    End If
                    If AAA_T26 = 2 Then
                        g.DrawString(TextBoxRig3.Text, fREMA, kazREMA_3, Pic27X, Pic27Y)       'シャドウー
                        g.DrawString(TextBoxRig3.Text, fREMA, kazREMA, Pic27X + qqREMA1, Pic27Y + qqREMA2)
                    End If
                    If AAA_T26 = 3 Then
                        g.DrawString(TextBoxRig4.Text, fREMA, kazREMA_3, Pic27X, Pic27Y)       'シャドウー
                        g.DrawString(TextBoxRig4.Text, fREMA, kazREMA, Pic27X + qqREMA1, Pic27Y + qqREMA2)
                    End If
                    If AAA_T26 = 4 Then
                        g.DrawString(TextBoxRig5.Text, fREMA, kazREMA_3, Pic27X, Pic27Y)       'シャドウー
                        g.DrawString(TextBoxRig5.Text, fREMA, kazREMA, Pic27X + qqREMA1, Pic27Y + qqREMA2)
                    End If
                    If AAA_T26 = 5 Then
                        g.DrawString(TextBoxRig6.Text, fREMA, kazREMA_3, Pic27X, Pic27Y)       'シャドウー
                        g.DrawString(TextBoxRig6.Text, fREMA, kazREMA, Pic27X + qqREMA1, Pic27Y + qqREMA2)
                    End If
                    '**********

                Else
                    '文字タテヨコ
                    Dim kazREMA_k As New SolidBrush(ColorFromText(Rig_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMA1 As Integer = Convert.ToDouble(Rig_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Rig_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    ' The index is read once before the loops, so every outline stamp and the main
                    ' text come from the same text box.
                    Dim AAA_T26K As Integer = TabControl4.SelectedIndex
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMA As New Font(REMA, REMAn, REMAz)
                        ' The tab check runs inside the loop, once per stamp. With a radius of 3
                        ' (a setting of 2, stored as 4, gives 9 x 9 instead), the six comparisons
                        ' repeat 49 times.
                        For z1REMA1 = -qqREMA1 To qqREMA1
                            For z2REMA1 = -qqREMA1 To qqREMA1

                                '**********
                                If AAA_T26K = 0 Then
                                    g.DrawString(TextBoxRig1.Text, fntREMA, kazREMA_k, Pic27X + z1REMA1, Pic27Y + z2REMA1)
                                End If
                                If AAA_T26K = 1 Then
                                    g.DrawString(TextBoxRig2.Text, fntREMA, kazREMA_k, Pic27X + z1REMA1, Pic27Y + z2REMA1)
                                End If
                                If AAA_T26K = 2 Then
                                    g.DrawString(TextBoxRig3.Text, fntREMA, kazREMA_k, Pic27X + z1REMA1, Pic27Y + z2REMA1)
                                End If
                                If AAA_T26K = 3 Then
                                    g.DrawString(TextBoxRig4.Text, fntREMA, kazREMA_k, Pic27X + z1REMA1, Pic27Y + z2REMA1)
                                End If
                                If AAA_T26K = 4 Then
                                    g.DrawString(TextBoxRig5.Text, fntREMA, kazREMA_k, Pic27X + z1REMA1, Pic27Y + z2REMA1)
                                End If
                                If AAA_T26K = 5 Then
                                    g.DrawString(TextBoxRig6.Text, fntREMA, kazREMA_k, Pic27X + z1REMA1, Pic27Y + z2REMA1)
                                End If
                            Next
                        Next

                        '**********
                        If AAA_T26K = 0 Then
                            ' The main text uses qqREMA2 on both axes, as in the other outline
                            ' branches.
                            g.DrawString(TextBoxRig1.Text, fntREMA, kazREMA, Pic27X + qqREMA2, Pic27Y + qqREMA2)
                        End If
                        If AAA_T26K = 1 Then
                            g.DrawString(TextBoxRig2.Text, fntREMA, kazREMA, Pic27X + qqREMA2, Pic27Y + qqREMA2)
                        End If
                        If AAA_T26K = 2 Then
                            g.DrawString(TextBoxRig3.Text, fntREMA, kazREMA, Pic27X + qqREMA2, Pic27Y + qqREMA2)
                        End If
                        If AAA_T26K = 3 Then
                            g.DrawString(TextBoxRig4.Text, fntREMA, kazREMA, Pic27X + qqREMA2, Pic27Y + qqREMA2)
                            '本体
                        End If
                        If AAA_T26K = 4 Then
                            g.DrawString(TextBoxRig5.Text, fntREMA, kazREMA, Pic27X + qqREMA2, Pic27Y + qqREMA2)
                        End If
                        If AAA_T26K = 5 Then
                            g.DrawString(TextBoxRig6.Text, fntREMA, kazREMA, Pic27X + qqREMA2, Pic27Y + qqREMA2)
                        End If
                        '**********

                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic27)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region


#Region "------------- ***** Ur_Qth_1 ****** -----------------------------------------------"

        '+++++++

        Try
            ' Draws TextBox116 at PictureBox28 with the Qth_ settings. Qth_CheckBox1 also gates
            ' the PictureBox29 block below.
            If Qth_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMA As String = Qth_TextBox1.Text                           'Fontname
                Dim REMAn As Single = Convert.ToSingle(Qth_TextBox2.Text)         'FontSize
                Dim REMAz As FontStyle = FontStyle.Regular
                REMAn = CInt(REMAn * 1.8600)
                If Qth_TextBox4.Text = "True" Then                            'FontBold
                    REMAz = REMAz Or FontStyle.Bold
                Else
                    REMAz = REMAz And Not FontStyle.Bold
                End If
                If Qth_TextBox5.Text = "True" Then                            'FontItalic
                    REMAz = REMAz Or FontStyle.Italic
                Else
                    REMAz = REMAz And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAz = REMAz Or FontStyle.Underline
                Else
                    REMAz = REMAz And Not FontStyle.Underline
                End If

                Dim fREMA As New Font(REMA, REMAn, REMAz)

                Dim kazREMA As New SolidBrush(ColorFromText(Qth_TextBox3.Text))           '文字色
                Dim kazREMA_3 As New SolidBrush(ColorFromText(Qth_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic28X = PictureBox28.Location.X * 1.8600
                Pic28Y = PictureBox28.Location.Y * 1.8600
                'NEW ***記載***
                If Qth_CheckBox2.Checked = False Then

                    Dim qqREMA1 As Integer = Convert.ToDouble(Qth_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Qth_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox116.Text, fREMA, kazREMA_3, Pic28X, Pic28Y)       'シャドウー
                    g.DrawString(TextBox116.Text, fREMA, kazREMA, Pic28X + qqREMA1, Pic28Y + qqREMA2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMA_k As New SolidBrush(ColorFromText(Qth_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMA1 As Integer = Convert.ToDouble(Qth_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Qth_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMA As New Font(REMA, REMAn, REMAz)
                        For z1REMA1 = -qqREMA1 To qqREMA1
                            For z2REMA1 = -qqREMA1 To qqREMA1
                                g.DrawString(TextBox116.Text, fntREMA, kazREMA_k, Pic28X + z1REMA1, Pic28Y + z2REMA1)
                            Next
                        Next

                        g.DrawString(TextBox116.Text, fntREMA, kazREMA, Pic28X + qqREMA2, Pic28Y + qqREMA2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic28)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- *****Ur_Qth_2 ****** -----------------------------------------------"

        '+++++++

        Try
            ' Draws one of four texts at PictureBox29 with the Qth_ settings. The choice follows
            ' the selected tab of TabControl5.
            If Qth_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMA As String = Qth_TextBox1.Text                           'Fontname
                Dim REMAn As Single = Convert.ToSingle(Qth_TextBox2.Text)         'FontSize
                Dim REMAz As FontStyle = FontStyle.Regular
                REMAn = CInt(REMAn * 1.8600)
                If Qth_TextBox4.Text = "True" Then                            'FontBold
                    REMAz = REMAz Or FontStyle.Bold
                Else
                    REMAz = REMAz And Not FontStyle.Bold
                End If
                If Qth_TextBox5.Text = "True" Then                            'FontItalic
                    REMAz = REMAz Or FontStyle.Italic
                Else
                    REMAz = REMAz And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAz = REMAz Or FontStyle.Underline
                Else
                    REMAz = REMAz And Not FontStyle.Underline
                End If

                Dim fREMA As New Font(REMA, REMAn, REMAz)

                Dim kazREMA As New SolidBrush(ColorFromText(Qth_TextBox3.Text))           '文字色
                Dim kazREMA_3 As New SolidBrush(ColorFromText(Qth_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic29X = PictureBox29.Location.X * 1.8600
                Pic29Y = PictureBox29.Location.Y * 1.8600
                If Qth_CheckBox2.Checked = False Then

                    Dim qqREMA1 As Integer = Convert.ToDouble(Qth_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Qth_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    'New
                    Dim AAA_Qth As Integer = TabControl5.SelectedIndex
                    ' Index 0 to 3 picks TextBox54 to TextBox57. Any other index, including -1
                    ' with no tab selected, draws nothing.
                    If AAA_Qth = 0 Then
                        g.DrawString(TextBox54.Text, fREMA, kazREMA_3, Pic29X, Pic29Y)       'シャドウー
                        g.DrawString(TextBox54.Text, fREMA, kazREMA, Pic29X + qqREMA1, Pic29Y + qqREMA2)
                    End If

                    If AAA_Qth = 1 Then
                        g.DrawString(TextBox55.Text, fREMA, kazREMA_3, Pic29X, Pic29Y)       'シャドウー
                        g.DrawString(TextBox55.Text, fREMA, kazREMA, Pic29X + qqREMA1, Pic29Y + qqREMA2)
                    End If

                    If AAA_Qth = 2 Then
                        g.DrawString(TextBox56.Text, fREMA, kazREMA_3, Pic29X, Pic29Y)       'シャドウー
                        g.DrawString(TextBox56.Text, fREMA, kazREMA, Pic29X + qqREMA1, Pic29Y + qqREMA2)
                    End If

                    If AAA_Qth = 3 Then
                        g.DrawString(TextBox57.Text, fREMA, kazREMA_3, Pic29X, Pic29Y)       'シャドウー
                        g.DrawString(TextBox57.Text, fREMA, kazREMA, Pic29X + qqREMA1, Pic29Y + qqREMA2)
                    End If
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMA_k As New SolidBrush(ColorFromText(Qth_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMA1 As Integer = Convert.ToDouble(Qth_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMA2 As Integer = Convert.ToDouble(Qth_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    ' Read once before the loops, so the stamps and the main text use the same
                    ' text box.
                    Dim AAA_Qth As Integer = TabControl5.SelectedIndex
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMA As New Font(REMA, REMAn, REMAz)
                        For z1REMA1 = -qqREMA1 To qqREMA1
                            For z2REMA1 = -qqREMA1 To qqREMA1
                                'New
                                If AAA_Qth = 0 Then
                                    g.DrawString(TextBox54.Text, fntREMA, kazREMA_k, Pic29X + z1REMA1, Pic29Y + z2REMA1)
                                End If
                                If AAA_Qth = 1 Then
                                    g.DrawString(TextBox55.Text, fntREMA, kazREMA_k, Pic29X + z1REMA1, Pic29Y + z2REMA1)
                                End If
                                If AAA_Qth = 2 Then
                                    g.DrawString(TextBox56.Text, fntREMA, kazREMA_k, Pic29X + z1REMA1, Pic29Y + z2REMA1)
                                End If
                                If AAA_Qth = 3 Then
                                    g.DrawString(TextBox57.Text, fntREMA, kazREMA_k, Pic29X + z1REMA1, Pic29Y + z2REMA1)
                                End If
                            Next
                        Next
                        ' The main text is drawn after all stamps, so it lies over the outline.
                        If AAA_Qth = 0 Then
                            g.DrawString(TextBox54.Text, fntREMA, kazREMA, Pic29X + qqREMA2, Pic29Y + qqREMA2)             '本体
                        End If
                        If AAA_Qth = 1 Then
                            g.DrawString(TextBox55.Text, fntREMA, kazREMA, Pic29X + qqREMA2, Pic29Y + qqREMA2)             '本体
                        End If
                        If AAA_Qth = 2 Then
                            g.DrawString(TextBox56.Text, fntREMA, kazREMA, Pic29X + qqREMA2, Pic29Y + qqREMA2)             '本体
                        End If
                        If AAA_Qth = 3 Then
                            g.DrawString(TextBox57.Text, fntREMA, kazREMA, Pic29X + qqREMA2, Pic29Y + qqREMA2)             '本体
                        End If

                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic29)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ***** Note1 ****** -----------------------------------------------"

        Try
            ' Draws HQ1_TextBox1 at PictureBox33. The check box and offsets come from HQ1_
            ' controls, while the font and colors come from H1_ controls.
            If HQ1_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMAH1 As String = H1_TextBox1.Text                           'Fontname
                Dim REMAH1n As Single = Convert.ToSingle(H1_TextBox2.Text)         'FontSize
                Dim REMAH1z As FontStyle = FontStyle.Regular
                REMAH1n = CInt(REMAH1n * 1.8600)
                If H1_TextBox4.Text = "True" Then                            'FontBold
                    REMAH1z = REMAH1z Or FontStyle.Bold
                Else
                    REMAH1z = REMAH1z And Not FontStyle.Bold
                End If
                If H1_TextBox5.Text = "True" Then                            'FontItalic
                    REMAH1z = REMAH1z Or FontStyle.Italic
                Else
                    REMAH1z = REMAH1z And Not FontStyle.Italic
                End If
                If H1_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAH1z = REMAH1z Or FontStyle.Underline
                Else
                    REMAH1z = REMAH1z And Not FontStyle.Underline
                End If

                Dim fREMAH1 As New Font(REMAH1, REMAH1n, REMAH1z)

                Dim kazREMAH As New SolidBrush(ColorFromText(H1_TextBox3.Text))           '文字色
                Dim kazREMAH_3 As New SolidBrush(ColorFromText(H1_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic33X = PictureBox33.Location.X * 1.8600
                Pic33Y = PictureBox33.Location.Y * 1.8600
                ' HQ1_CheckBox2 selects the style. NumericUpDown1 and 2 are the shadow offsets,
                ' and 3 and 4 are the outline radius and the main text shift.
                If HQ1_CheckBox2.Checked = False Then

                    Dim qqREMAH1 As Integer = Convert.ToDouble(HQ1_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMAH2 As Integer = Convert.ToDouble(HQ1_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(HQ1_TextBox1.Text, fREMAH1, kazREMAH_3, Pic33X, Pic33Y)       'シャドウー
                    g.DrawString(HQ1_TextBox1.Text, fREMAH1, kazREMAH, Pic33X + qqREMAH1, Pic33Y + qqREMAH2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMAH1_k As New SolidBrush(ColorFromText(H1_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMAH1 As Integer = Convert.ToDouble(HQ1_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMAH2 As Integer = Convert.ToDouble(HQ1_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMAH1 As New Font(REMAH1, REMAH1n, REMAH1z)
                        For z1REMAH11 = -qqREMAH1 To qqREMAH1
                            For z2REMAH11 = -qqREMAH1 To qqREMAH1
                                g.DrawString(HQ1_TextBox1.Text, fntREMAH1, kazREMAH1_k, Pic33X + z1REMAH11, Pic33Y + z2REMAH11)
                            Next
                        Next

                        g.DrawString(HQ1_TextBox1.Text, fntREMAH1, kazREMAH, Pic33X + qqREMAH2, Pic33Y + qqREMAH2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic33)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ***** Note2 ****** -----------------------------------------------"

        Try
            ' Draws HQ2_TextBox1 at PictureBox36. The check box and offsets come from HQ2_
            ' controls, while the font and colors come from H2_ controls.
            If HQ2_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMAH2 As String = H2_TextBox1.Text                           'Fontname
                Dim REMAH2n As Single = Convert.ToSingle(H2_TextBox2.Text)         'FontSize
                Dim REMAH2z As FontStyle = FontStyle.Regular
                REMAH2n = CInt(REMAH2n * 1.8600)
                If H2_TextBox4.Text = "True" Then                            'FontBold
                    REMAH2z = REMAH2z Or FontStyle.Bold
                Else
                    REMAH2z = REMAH2z And Not FontStyle.Bold
                End If
                If H2_TextBox5.Text = "True" Then                            'FontItalic
                    REMAH2z = REMAH2z Or FontStyle.Italic
                Else
                    REMAH2z = REMAH2z And Not FontStyle.Italic
                End If
                If H2_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAH2z = REMAH2z Or FontStyle.Underline
                Else
                    REMAH2z = REMAH2z And Not FontStyle.Underline
                End If

                Dim fREMAH2 As New Font(REMAH2, REMAH2n, REMAH2z)

                Dim kazREMAH2 As New SolidBrush(ColorFromText(H2_TextBox3.Text))           '文字色
                Dim kazREMAH2_3 As New SolidBrush(ColorFromText(H2_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic36X = PictureBox36.Location.X * 1.8600
                Pic36Y = PictureBox36.Location.Y * 1.8600
                If HQ2_CheckBox2.Checked = False Then

                    Dim qqREMAH2 As Integer = Convert.ToDouble(HQ2_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMAH2_2 As Integer = Convert.ToDouble(HQ2_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(HQ2_TextBox1.Text, fREMAH2, kazREMAH2_3, Pic36X, Pic36Y)       'シャドウー
                    g.DrawString(HQ2_TextBox1.Text, fREMAH2, kazREMAH2, Pic36X + qqREMAH2, Pic36Y + qqREMAH2_2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMAH2_k As New SolidBrush(ColorFromText(H2_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMAH2 As Integer = Convert.ToDouble(HQ2_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMAH2_2 As Integer = Convert.ToDouble(HQ2_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMAH2 As New Font(REMAH2, REMAH2n, REMAH2z)
                        ' A setting of 1 scales to 2, giving 25 stamps around the main text.
                        For z1REMAH21 = -qqREMAH2 To qqREMAH2
                            For z2REMAH21 = -qqREMAH2 To qqREMAH2
                                g.DrawString(HQ2_TextBox1.Text, fntREMAH2, kazREMAH2_k, Pic36X + z1REMAH21, Pic36Y + z2REMAH21)
                            Next
                        Next

                        g.DrawString(HQ2_TextBox1.Text, fntREMAH2, kazREMAH2, Pic36X + qqREMAH2_2, Pic36Y + qqREMAH2_2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic36)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** QSL_My_ｸﾗﾌﾞ ****** -----------------------------------------------"
        Try
            ' Draws TextBox122 at PictureBox30 with the shared ALL_ settings, but only while
            ' Qsl_CheckBox1 is checked. The same box gates the PictureBox31 block below.
            If Qsl_CheckBox1.Checked = True Then
                Dim ALL_G As String = ALL_TextBox1.Text                           'Fontname
                Dim ALLn_G As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
                Dim ALLz_G As FontStyle = FontStyle.Regular
                ALLn_G = CInt(ALLn_G * 1.8600)
                If ALL_TextBox4.Text = "True" Then                            'FontBold
                    ALLz_G = ALLz_G Or FontStyle.Bold
                Else
                    ALLz_G = ALLz_G And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then                            'FontItalic
                    ALLz_G = ALLz_G Or FontStyle.Italic
                Else
                    ALLz_G = ALLz_G And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                    ALLz_G = ALLz_G Or FontStyle.Underline
                Else
                    ALLz_G = ALLz_G And Not FontStyle.Underline
                End If
                Dim ALL_f_G As New Font(ALL_G, ALLn_G, ALLz_G)

                Dim kazALL_G As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
                Dim kazALL_3_G As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

                ' ------
                Pic30X = PictureBox30.Location.X * 1.8600
                Pic30Y = PictureBox30.Location.Y * 1.8600
                If ALL_CheckBox2.Checked = False Then

                    Dim QQALL_G As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_G As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox122.Text, ALL_f_G, kazALL_3_G, Pic30X, Pic30Y)       'シャドウー
                    g.DrawString(TextBox122.Text, ALL_f_G, kazALL_G, Pic30X + QQALL_G, Pic30Y + QQALL2_G)
                    ''--------

                Else
                    '文字タテヨコ
                    Dim kazALL_k_G As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                    Dim QQALL_G As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_G As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntG As New Font(ALL_G, ALLn_G, ALLz_G)
                        For ALLzz1_G = -QQALL_G To QQALL_G
                            For ALLzz2_G = -QQALL_G To QQALL_G
                                g.DrawString(TextBox122.Text, fntG, kazALL_k_G, Pic30X + ALLzz1_G, Pic30Y + ALLzz2_G)
                            Next
                        Next

                        g.DrawString(TextBox122.Text, fntG, kazALL_G, Pic30X + QQALL2_G, Pic30Y + QQALL2_G)             '本体
                    End Using

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic30)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_My_ｸﾗﾌﾞ 2 ****** -----------------------------------------------"
        Try
            ' Draws TextBox123 at PictureBox31 under the same Qsl_CheckBox1 switch and ALL_
            ' settings.
            If Qsl_CheckBox1.Checked = True Then
                Dim ALL_G2 As String = ALL_TextBox1.Text                           'Fontname
                Dim ALLn_G2 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
                Dim ALLz_G2 As FontStyle = FontStyle.Regular
                ALLn_G2 = CInt(ALLn_G2 * 1.8600)
                If ALL_TextBox4.Text = "True" Then                            'FontBold
                    ALLz_G2 = ALLz_G2 Or FontStyle.Bold
                Else
                    ALLz_G2 = ALLz_G2 And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then                            'FontItalic
                    ALLz_G2 = ALLz_G2 Or FontStyle.Italic
                Else
                    ALLz_G2 = ALLz_G2 And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                    ALLz_G2 = ALLz_G2 Or FontStyle.Underline
                Else
                    ALLz_G2 = ALLz_G2 And Not FontStyle.Underline
                End If
                Dim ALL_f_G2 As New Font(ALL_G2, ALLn_G2, ALLz_G2)

                Dim kazALL_G2 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
                Dim kazALL_3_G2 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

                ' ------
                Pic31X = PictureBox31.Location.X * 1.8600
                Pic31Y = PictureBox31.Location.Y * 1.8600
                If ALL_CheckBox2.Checked = False Then

                    Dim QQALL_G2 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_G2 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox123.Text, ALL_f_G2, kazALL_3_G2, Pic31X, Pic31Y)       'シャドウー
                    g.DrawString(TextBox123.Text, ALL_f_G2, kazALL_G2, Pic31X + QQALL_G2, Pic31Y + QQALL2_G2)
                    ''--------

                Else
                    '文字タテヨコ
                    Dim kazALL_k_G2 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                    Dim QQALL_G2 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_G2 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntG2 As New Font(ALL_G2, ALLn_G2, ALLz_G2)
                        For ALLzz1_G2 = -QQALL_G2 To QQALL_G2
                            For ALLzz2_G2 = -QQALL_G2 To QQALL_G2
                                g.DrawString(TextBox123.Text, fntG2, kazALL_k_G2, Pic31X + ALLzz1_G2, Pic31Y + ALLzz2_G2)
                            Next
                        Next

                        g.DrawString(TextBox123.Text, fntG2, kazALL_G2, Pic31X + QQALL2_G2, Pic31Y + QQALL2_G2)             '本体
                    End Using

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic31)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_My_JCC/JCG ****** -----------------------------------------------"
        Try
            ' Draws TextBox33 at PictureBox34 with the ALL_ settings while Jcc_CheckBox1 is
            ' checked. The same box gates the PictureBox35 block.
            If Jcc_CheckBox1.Checked = True Then
                Dim ALL_JCC As String = ALL_TextBox1.Text                           'Fontname
                Dim ALLn_JCC As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
                Dim ALLz_JCC As FontStyle = FontStyle.Regular
                ALLn_JCC = CInt(ALLn_JCC * 1.8600)
                If ALL_TextBox4.Text = "True" Then                            'FontBold
                    ALLz_JCC = ALLz_JCC Or FontStyle.Bold
                Else
                    ALLz_JCC = ALLz_JCC And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then                            'FontItalic
                    ALLz_JCC = ALLz_JCC Or FontStyle.Italic
                Else
                    ALLz_JCC = ALLz_JCC And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                    ALLz_JCC = ALLz_JCC Or FontStyle.Underline
                Else
                    ALLz_JCC = ALLz_JCC And Not FontStyle.Underline
                End If
                Dim ALL_f_JCC As New Font(ALL_JCC, ALLn_JCC, ALLz_JCC)

                Dim kazALL_JCC As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
                Dim kazALL_3_JCC As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

                ' ------
                Pic34X = PictureBox34.Location.X * 1.8600
                Pic34Y = PictureBox34.Location.Y * 1.8600
                If ALL_CheckBox2.Checked = False Then

                    Dim QQALL_JCC As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_JCC As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox33.Text, ALL_f_JCC, kazALL_3_JCC, Pic34X, Pic34Y)       'シャドウー
                    g.DrawString(TextBox33.Text, ALL_f_JCC, kazALL_JCC, Pic34X + QQALL_JCC, Pic34Y + QQALL2_JCC)
                    ''--------

                Else
                    '文字タテヨコ
                    Dim kazALL_k_JCC As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                    Dim QQALL_JCC As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_JCC As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntJCC As New Font(ALL_JCC, ALLn_JCC, ALLz_JCC)
                        For ALLzz1_JCC = -QQALL_JCC To QQALL_JCC
                            For ALLzz2_JCC = -QQALL_JCC To QQALL_JCC
                                g.DrawString(TextBox33.Text, fntJCC, kazALL_k_JCC, Pic34X + ALLzz1_JCC, Pic34Y + ALLzz2_JCC)
                            Next
                        Next

                        g.DrawString(TextBox33.Text, fntJCC, kazALL_JCC, Pic34X + QQALL2_JCC, Pic34Y + QQALL2_JCC)             '本体
                    End Using

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic34)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ****** QSL_DX ****** -----------------------------------------------"
        Try
            ' Draws TextBox26 at PictureBox35 under the same Jcc_CheckBox1 switch.
            If Jcc_CheckBox1.Checked = True Then
                Dim ALL_JCC2 As String = ALL_TextBox1.Text                           'Fontname
                Dim ALLn_JCC2 As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
                Dim ALLz_JCC2 As FontStyle = FontStyle.Regular
                ALLn_JCC2 = CInt(ALLn_JCC2 * 1.8600)
                If ALL_TextBox4.Text = "True" Then                            'FontBold
                    ALLz_JCC2 = ALLz_JCC2 Or FontStyle.Bold
                Else
                    ALLz_JCC2 = ALLz_JCC2 And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then                            'FontItalic
                    ALLz_JCC2 = ALLz_JCC2 Or FontStyle.Italic
                Else
                    ALLz_JCC2 = ALLz_JCC2 And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                    ALLz_JCC2 = ALLz_JCC2 Or FontStyle.Underline
                Else
                    ALLz_JCC2 = ALLz_JCC2 And Not FontStyle.Underline
                End If
                Dim ALL_f_JCC2 As New Font(ALL_JCC2, ALLn_JCC2, ALLz_JCC2)

                Dim kazALL_JCC2 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))             '文字色
                Dim kazALL_3_JCC2 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))           '文字色  (3)

                ' ------
                Pic35X = PictureBox35.Location.X * 1.8600
                Pic35Y = PictureBox35.Location.Y * 1.8600
                If ALL_CheckBox2.Checked = False Then

                    Dim QQALL_JCC2 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_JCC2 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(TextBox26.Text, ALL_f_JCC2, kazALL_3_JCC2, Pic35X, Pic35Y)       'シャドウー
                    g.DrawString(TextBox26.Text, ALL_f_JCC2, kazALL_JCC2, Pic35X + QQALL_JCC2, Pic35Y + QQALL2_JCC2)
                    ''--------

                Else
                    '文字タテヨコ
                    Dim kazALL_k_JCC2 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                    Dim QQALL_JCC2 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim QQALL2_JCC2 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntJCC2 As New Font(ALL_JCC2, ALLn_JCC2, ALLz_JCC2)
                        For ALLzz1_JCC2 = -QQALL_JCC2 To QQALL_JCC2
                            For ALLzz2_JCC2 = -QQALL_JCC2 To QQALL_JCC2
                                g.DrawString(TextBox26.Text, fntJCC2, kazALL_k_JCC2, Pic35X + ALLzz1_JCC2, Pic35Y + ALLzz2_JCC2)
                            Next
                        Next

                        g.DrawString(TextBox26.Text, fntJCC2, kazALL_JCC2, Pic35X + QQALL2_JCC2, Pic35Y + QQALL2_JCC2)             '本体
                    End Using

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic35)" & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

#Region "------------- ***** Note1,Note2 GL ****** -----------------------------------------------"

        Try
            ' Draws TextBox27 with the prefix "GL: " at PictureBox37 while GL_CheckBox1 is
            ' checked. It uses the shared ALL_ settings, not a group of its own.
            If GL_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim REMAH2 As String = ALL_TextBox1.Text                           'Fontname
                Dim REMAH2n As Single = Convert.ToSingle(ALL_TextBox2.Text)         'FontSize
                Dim REMAH2z As FontStyle = FontStyle.Regular
                REMAH2n = CInt(REMAH2n * 1.8600)
                If ALL_TextBox4.Text = "True" Then                            'FontBold
                    REMAH2z = REMAH2z Or FontStyle.Bold
                Else
                    REMAH2z = REMAH2z And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then                            'FontItalic
                    REMAH2z = REMAH2z Or FontStyle.Italic
                Else
                    REMAH2z = REMAH2z And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then                            'FontUnderline
                    REMAH2z = REMAH2z Or FontStyle.Underline
                Else
                    REMAH2z = REMAH2z And Not FontStyle.Underline
                End If

                Dim fREMAH2 As New Font(REMAH2, REMAH2n, REMAH2z)

                Dim kazREMAH2 As New SolidBrush(ColorFromText(ALL_TextBox3.Text))           '文字色
                Dim kazREMAH2_3 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic37X = PictureBox37.Location.X * 1.8600
                Pic37Y = PictureBox37.Location.Y * 1.8600
                If ALL_CheckBox2.Checked = False Then

                    Dim qqREMAH2 As Integer = Convert.ToDouble(ALL_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMAH2_2 As Integer = Convert.ToDouble(ALL_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    ' The prefix is joined before drawing, so an empty TextBox27 still shows "GL:
                    ' ".
                    g.DrawString("GL: " + TextBox27.Text, fREMAH2, kazREMAH2_3, Pic37X, Pic37Y)       'シャドウー
                    g.DrawString("GL: " + TextBox27.Text, fREMAH2, kazREMAH2, Pic37X + qqREMAH2, Pic37Y + qqREMAH2_2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazREMAH2_k As New SolidBrush(ColorFromText(ALL_TextBox9.Text))   '文字タテヨコ色
                    Dim qqREMAH2 As Integer = Convert.ToDouble(ALL_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqREMAH2_2 As Integer = Convert.ToDouble(ALL_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntREMAH2 As New Font(REMAH2, REMAH2n, REMAH2z)
                        For z1REMAH21 = -qqREMAH2 To qqREMAH2
                            For z2REMAH21 = -qqREMAH2 To qqREMAH2
                                g.DrawString("GL: " + TextBox27.Text, fntREMAH2, kazREMAH2_k, Pic37X + z1REMAH21, Pic37Y + z2REMAH21)
                            Next
                        Next

                        g.DrawString("GL: " + TextBox27.Text, fntREMAH2, kazREMAH2, Pic37X + qqREMAH2_2, Pic37Y + qqREMAH2_2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic37)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ***** HQ1 ****** -----------------------------------------------"

        Try
            ' Draws Free_TextBox1 at PictureBox38 with the F1_ font, colors and offsets, gated by
            ' F1_CheckBox1.
            If F1_CheckBox1.Checked = True Then
                'メニュ選択　A, B , C ,E
                '·················································
                Dim HQ1 As String = F1_TextBox1.Text                           'Fontname
                Dim HQ1n As Single = Convert.ToSingle(F1_TextBox2.Text)         'FontSize
                Dim HQ1z As FontStyle = FontStyle.Regular
                HQ1n = CInt(HQ1n * 1.8600)
                If F1_TextBox4.Text = "True" Then                            'FontBold
                    HQ1z = HQ1z Or FontStyle.Bold
                Else
                    HQ1z = HQ1z And Not FontStyle.Bold
                End If
                If F1_TextBox5.Text = "True" Then                            'FontItalic
                    HQ1z = HQ1z Or FontStyle.Italic
                Else
                    HQ1z = HQ1z And Not FontStyle.Italic
                End If
                If F1_TextBox6.Text = "True" Then                            'FontUnderline
                    HQ1z = HQ1z Or FontStyle.Underline
                Else
                    HQ1z = HQ1z And Not FontStyle.Underline
                End If

                Dim fHQ1 As New Font(HQ1, HQ1n, HQ1z)

                Dim kazHQ1 As New SolidBrush(ColorFromText(F1_TextBox3.Text))           '文字色
                Dim kazHQ1_3 As New SolidBrush(ColorFromText(F1_TextBox8.Text))         '文字色  (3)

                ' ------
                Pic38X = PictureBox38.Location.X * 1.8600
                Pic38Y = PictureBox38.Location.Y * 1.8600
                If F1_CheckBox2.Checked = False Then

                    Dim qqHQ1 As Integer = Convert.ToDouble(F1_NumericUpDown1.Value) * 1.8600  'シャドウー調整　X
                    Dim qqHQ1_2 As Integer = Convert.ToDouble(F1_NumericUpDown2.Value) * 1.8600  'シャドウー調整　Y
                    ''--------
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    g.DrawString(Free_TextBox1.Text, fHQ1, kazHQ1_3, Pic38X, Pic38Y)       'シャドウー
                    g.DrawString(Free_TextBox1.Text, fHQ1, kazHQ1, Pic38X + qqHQ1, Pic38Y + qqHQ1_2)
                    ''--------
                Else
                    '文字タテヨコ
                    Dim kazHQ1_k As New SolidBrush(ColorFromText(F1_TextBox9.Text))   '文字タテヨコ色
                    Dim qqHQ1 As Integer = Convert.ToDouble(F1_NumericUpDown3.Value) * 1.8600  'シャドウー調整　X
                    Dim qqHQ1_2 As Integer = Convert.ToDouble(F1_NumericUpDown4.Value) * 1.8600  'シャドウー調整　Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias          '糸を滑らかに描画する
                    Using fntHQ1 As New Font(HQ1, HQ1n, HQ1z)
                        ' As in the other outline branches, qqHQ1 sets the stamp square and
                        ' qqHQ1_2 the shift of the main text on both axes.
                        For z1HQ11 = -qqHQ1 To qqHQ1
                            For z2HQ11 = -qqHQ1 To qqHQ1
                                g.DrawString(Free_TextBox1.Text, fntHQ1, kazHQ1_k, Pic38X + z1HQ11, Pic38Y + z2HQ11)
                            Next
                        Next

                        g.DrawString(Free_TextBox1.Text, fntHQ1, kazHQ1, Pic38X + qqHQ1_2, Pic38Y + qqHQ1_2)             '本体
                    End Using

                End If
            Else
            End If

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(Pic38)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** １６ WAKUGATA_Picture_Rectangle ****** -----------------------------------------------"
        Try
            ' CheckBox7 gates the six small images of PictureBox61 to 66. Two inner switches,
            ' which can both be on, choose a scaled or an unscaled placement.
            If CheckBox7.Checked = True Then
                'Rectangle  QSL  Waku  SET
                'JARL 説明書き
                If CheckBox13.Checked = True Then
                    ' With CheckBox13 checked, the same box that enabled the canvas step, the six
                    ' positions are scaled by 1.86 and stored in the shared fields.
                    Pic61X = PictureBox61.Location.X * 1.8600
                    Pic61Y = PictureBox61.Location.Y * 1.8600
                    Pic62X = PictureBox62.Location.X * 1.8600
                    Pic62Y = PictureBox62.Location.Y * 1.8600
                    Pic63X = PictureBox63.Location.X * 1.8600
                    Pic63Y = PictureBox63.Location.Y * 1.8600
                    Pic64X = PictureBox64.Location.X * 1.8600
                    Pic64Y = PictureBox64.Location.Y * 1.8600
                    Pic65X = PictureBox65.Location.X * 1.8600
                    Pic65Y = PictureBox65.Location.Y * 1.8600
                    Pic66X = PictureBox66.Location.X * 1.8600
                    Pic66Y = PictureBox66.Location.Y * 1.8600

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias   '糸を滑らかに描画する
                    ' Each image is placed 1 right and 2 down from its scaled position and
                    ' stretched to 74.4 x 52.08, which is 40 x 28 times 1.86.
                    g.DrawImage(PictureBox61.Image, Pic61X + 1, Pic61Y + 2, 74.4F, 52.08F)   'Pic 165                          
                    g.DrawImage(PictureBox62.Image, Pic62X + 1, Pic62Y + 2, 74.4F, 52.08F)   'Pic 164                        
                    g.DrawImage(PictureBox63.Image, Pic63X + 1, Pic63Y + 2, 74.4F, 52.08F)   'Pic 162                        
                    g.DrawImage(PictureBox64.Image, Pic64X + 1, Pic64Y + 2, 74.4F, 52.08F)   'Pic 165                     
                    g.DrawImage(PictureBox65.Image, Pic65X + 1, Pic65Y + 2, 74.4F, 52.08F)   'Pic 162                        
                    g.DrawImage(PictureBox66.Image, Pic66X + 1, Pic66Y + 2, 74.4F, 52.08F)   'Pic 165

                    ' A red pen 4 pixels wide outlines each image. The frames are drawn after the
                    ' images, so they lie over the image edges.
                    Dim penJARL As New Pen(Color.Red, 4)
                    g.DrawRectangle(penJARL, Pic61X, Pic61Y + 2, 74.4F, 52.08F)
                    g.DrawRectangle(penJARL, Pic62X, Pic62Y + 2, 74.4F, 52.08F)
                    g.DrawRectangle(penJARL, Pic63X, Pic63Y + 2, 74.4F, 52.08F)
                    g.DrawRectangle(penJARL, Pic64X, Pic64Y + 2, 74.4F, 52.08F)
                    g.DrawRectangle(penJARL, Pic65X, Pic65Y + 2, 74.4F, 52.08F)
                    g.DrawRectangle(penJARL, Pic66X, Pic66Y + 2, 74.4F, 52.08F)
                    penJARL.Dispose()
                End If

                'JARL 説明書き
                If CheckBox14.Checked = True Then
                    ' With CheckBox14 checked, the same fields are overwritten with the raw design
                    ' positions. If both boxes are checked, both sets are drawn and the fields end
                    ' up with the unscaled values.
                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y
                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y
                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y
                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y
                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y
                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias   '糸を滑らかに描画する
                    ' In this placement each image is 28 wide and 40 tall, 2 right of the raw
                    ' position, and each red frame coincides with its image's bounds.
                    g.DrawImage(PictureBox61.Image, Pic61X + 2, Pic61Y, 28, 40)   'Pic 165                          
                    g.DrawImage(PictureBox62.Image, Pic62X + 2, Pic62Y, 28, 40)   'Pic 164                        
                    g.DrawImage(PictureBox63.Image, Pic63X + 2, Pic63Y, 28, 40)   'Pic 162                        
                    g.DrawImage(PictureBox64.Image, Pic64X + 2, Pic64Y, 28, 40)   'Pic 165                     
                    g.DrawImage(PictureBox65.Image, Pic65X + 2, Pic65Y, 28, 40)   'Pic 162                        
                    g.DrawImage(PictureBox66.Image, Pic66X + 2, Pic66Y, 28, 40)   'Pic 165

                    Dim penJARL As New Pen(Color.Red, 4)
                    g.DrawRectangle(penJARL, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawRectangle(penJARL, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawRectangle(penJARL, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawRectangle(penJARL, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawRectangle(penJARL, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawRectangle(penJARL, Pic66X + 2, Pic66Y, 28, 40)
                    penJARL.Dispose()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET(JARL)" & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** １６  The_QSO_Data_Waku_A ****** -----------------------------------------------"
        Try
            ' ComboBox3's text selects one of six table layouts, Type_A to Type_F. Each layout
            ' block tests the text on its own, and any other text draws no table.
            If ComboBox3.Text = "Type_A" Then                     '   QSO  Data  Waku_A 

                ' All layouts anchor at PictureBox47's scaled position. Their fixed offsets are
                ' already in canvas units: 55.8 is 30 times 1.86 and 930 is 500 times 1.86.
                Pic47X = PictureBox47.Location.X * 1.8600        'QSO  Data  Waku_A  X 
                Pic47Y = PictureBox47.Location.Y * 1.8600        'QSO  Data  Waku_A  Y

                Dim kaz47 As New SolidBrush(ColorFromText(TextBox213.Text))             '  QSO  Data  Waku_A  OK        waku  sen      iro 
                ' CInt on the text throws for non-numeric input, and the Catch then skips the
                ' table. A width text of 2 gives a pen of CInt(3.72) = 4.
                Dim aaq47 As Integer = CInt(TextBox162.Text)                  '  QSO  Data  Waku_A  OK        waku  sen  futasa 
                Dim pen47 As New Pen(kaz47, CInt(aaq47 * 1.8600))

                g.DrawRectangle(pen47, Pic47X, Pic47Y + 0, 930, 167)                     '外枠
                g.DrawLine(pen47, Pic47X, Pic47Y + 55.8F, Pic47X + 930, Pic47Y + 55.8F)      '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 111.6F, Pic47X + 930, Pic47Y + 111.6F)   '内枠_08    横線

                g.DrawLine(pen47, Pic47X + 195.3F, Pic47Y + 55.8F, Pic47X + 195.3F, Pic47Y + 167.4F)      '内枠_01    縦線
                g.DrawLine(pen47, Pic47X + 372, Pic47Y + 55.8F, Pic47X + 372, Pic47Y + 167.4F)          '内枠_02    縦線

                g.DrawLine(pen47, Pic47X + 530.1F, Pic47Y + 55.8F, Pic47X + 530.1F, Pic47Y + 167.4F)      '内枠_03    縦線
                g.DrawLine(pen47, Pic47X + 762.6F, Pic47Y + 55.8F, Pic47X + 762.6F, Pic47Y + 167.4F)      '内枠_04    縦線

                pen47.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__QSO  Data  Waku_A          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try


#End Region


#Region "------------- ****** １９  The_QSO_Data_Waku_B ****** -----------------------------------------------"
        Try
            If ComboBox3.Text = "Type_B" Then                     '   QSO  Data  Waku_B 
                Pic47X = PictureBox47.Location.X * 1.8600        'QSO  Data  Waku_B  X 
                Pic47Y = PictureBox47.Location.Y * 1.8600        'QSO  Data  Waku_B  Y

                Dim kaz47 As New SolidBrush(ColorFromText(TextBox213.Text))             '  QSO  Data  Waku_B  OK        waku  sen      iro 
                Dim aaq47 As Integer = CInt(TextBox162.Text)                  '  QSO  Data  Waku_B  OK        waku  sen  futasa 
                Dim pen47 As New Pen(kaz47, CInt(aaq47 * 1.8600))

                ' Type_B starts with a 372-long line at the anchor. The box begins 18.6 lower and
                ' takes its height from the value of THW_Get_QTH.
                g.DrawLine(pen47, Pic47X, Pic47Y, Pic47X + 372, Pic47Y)                            '外枠

                g.DrawRectangle(pen47, Pic47X, Pic47Y + 18.6F, 930, THW_Get_QTH)                            '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 74.4F, Pic47X + 930, Pic47Y + 74.4F)             '内枠_08    横線

                ' The four vertical lines sit at the same x offsets as in Type_A and run from 18.6
                ' to 130.2 below the anchor.
                g.DrawLine(pen47, Pic47X + 195.3F, Pic47Y + 18.6F, Pic47X + 195.3F, Pic47Y + 130.2F)   '内枠_01    縦線
                g.DrawLine(pen47, Pic47X + 372, Pic47Y + 18.6F, Pic47X + 372, Pic47Y + 130.2F)       '内枠_02    縦線

                g.DrawLine(pen47, Pic47X + 530.1F, Pic47Y + 18.6F, Pic47X + 530.1F, Pic47Y + 130.2F)   '内枠_03    縦線
                g.DrawLine(pen47, Pic47X + 762.6F, Pic47Y + 18.6F, Pic47X + 762.6F, Pic47Y + 130.2F)   '内枠_04    縦線

                pen47.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__QSO  Data  Waku_B          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region


#Region "------------- ****** ２０  The_QSO_Data_Waku_C ****** -----------------------------------------------"
        Try
            If ComboBox3.Text = "Type_C" Then                     '   QSO  Data  Waku_C 
                Pic47X = PictureBox47.Location.X * 1.8600        'QSO  Data  Waku_C  X 
                Pic47Y = PictureBox47.Location.Y * 1.8600        'QSO  Data  Waku_C  Y

                Dim kaz47 As New SolidBrush(ColorFromText(TextBox213.Text))             '  QSO  Data  Waku_C  OK        waku  sen      iro 
                Dim aaq47 As Integer = CInt(TextBox162.Text)                  '  QSO  Data  Waku_C  OK        waku  sen  futasa 
                Dim pen47 As New Pen(kaz47, CInt(aaq47 * 1.8600))

                ' Type_C is a 372 x 353 box with five horizontal lines, every 55.8 from 74.4 down
                ' to 297.6.
                g.DrawRectangle(pen47, Pic47X, Pic47Y + 0, 372, 353)                           '外枠
                g.DrawLine(pen47, Pic47X, Pic47Y + 74.4F, Pic47X + 372, Pic47Y + 74.4F)            '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 130.2F, Pic47X + 372, Pic47Y + 130.2F)         '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 186, Pic47X + 372, Pic47Y + 186)             '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 241.8F, Pic47X + 372, Pic47Y + 241.8F)         '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 297.6F, Pic47X + 372, Pic47Y + 297.6F)         '内枠_14    横線

                pen47.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__QSO  Data  Waku_C          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** ２１  The_QSO_Data_Waku_D ****** -----------------------------------------------"
        Try
            If ComboBox3.Text = "Type_D" Then                     '   QSO  Data  Waku_D 
                Pic47X = PictureBox47.Location.X * 1.8600        'QSO  Data  Waku_D  X 
                Pic47Y = PictureBox47.Location.Y * 1.8600        'QSO  Data  Waku_D  Y

                Dim kaz47 As New SolidBrush(ColorFromText(TextBox213.Text))             '  QSO  Data  Waku_D  OK        waku  sen      iro 
                Dim aaq47 As Integer = CInt(TextBox162.Text)                  '  QSO  Data  Waku_D  OK        waku  sen  futasa 
                Dim pen47 As New Pen(kaz47, CInt(aaq47 * 1.8600))

                g.DrawRectangle(pen47, Pic47X, Pic47Y + 0, 372, 353)                           '外枠
                g.DrawLine(pen47, Pic47X, Pic47Y + 74.4F, Pic47X + 372, Pic47Y + 74.4F)           '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 130.2F, Pic47X + 372, Pic47Y + 130.2F)         '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 186, Pic47X + 372, Pic47Y + 186)             '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 241.8F, Pic47X + 372, Pic47Y + 241.8F)         '内枠_14    横線
                g.DrawLine(pen47, Pic47X, Pic47Y + 297.6F, Pic47X + 372, Pic47Y + 297.6F)         '内枠_14    横線

                g.DrawLine(pen47, Pic47X + 154.38F, Pic47Y + 74.4F, Pic47X + 154.38F, Pic47Y + 353.4F)             '内枠_15    縦線     New_2015/06/22

                pen47.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__QSO  Data  Waku_D          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** ２２  The_QSO_Data_Waku_E ****** -----------------------------------------------"
        Try
            If ComboBox3.Text = "Type_E" Then                     '   QSO  Data  Waku_E 
                Pic47X = PictureBox47.Location.X * 1.8600        'QSO  Data  Waku_E  X 
                Pic47Y = PictureBox47.Location.Y * 1.8600        'QSO  Data  Waku_E  Y

                Dim kaz47 As New SolidBrush(ColorFromText(TextBox213.Text))             '  QSO  Data  Waku_E  OK        waku  sen      iro 
                Dim aaq47 As Integer = CInt(TextBox162.Text)                  '  QSO  Data  Waku_E  OK        waku  sen  futasa 
                Dim pen47 As New Pen(kaz47, CInt(aaq47 * 1.8600))

                g.DrawLine(pen47, Pic47X, Pic47Y - 5, Pic47X + 372, Pic47Y - 5)                   'タイトル
                g.DrawLine(pen47, Pic47X + 18.6F, Pic47Y + 65.1F, Pic47X + 186, Pic47Y + 65.1F)    '内枠_13     縦線->横線
                g.DrawLine(pen47, Pic47X + 18.6F, Pic47Y + 120.9F, Pic47X + 186, Pic47Y + 120.9F)  '内枠_13     縦線->横線

                g.DrawLine(pen47, Pic47X + 213.9F, Pic47Y + 65.1F, Pic47X + 368.28F, Pic47Y + 65.1F)    '内枠_13     縦線2->横線2
                g.DrawLine(pen47, Pic47X + 213.9F, Pic47Y + 120.9F, Pic47X + 368.28F, Pic47Y + 120.9F)  '内枠_13     縦線2->横線2

                g.DrawLine(pen47, Pic47X + 386.88F, Pic47Y + 65.1F, Pic47X + 507.78F, Pic47Y + 65.1F)        '内枠_13     縦線3->横線3
                g.DrawLine(pen47, Pic47X + 386.88F, Pic47Y + 120.9F, Pic47X + 507.78F, Pic47Y + 120.9F)      '内枠_13     縦線3->横線3

                g.DrawLine(pen47, Pic47X + 530.1F, Pic47Y + 65.1F, Pic47X + 706.8F, Pic47Y + 65.1F)          '内枠_13     縦線4->横線4
                g.DrawLine(pen47, Pic47X + 530.1F, Pic47Y + 120.9F, Pic47X + 706.8F, Pic47Y + 120.9F)        '内枠_13     縦線4->横線4

                g.DrawLine(pen47, Pic47X + 725.4F, Pic47Y + 65.1F, Pic47X + 855.6F, Pic47Y + 65.1F)       '内枠_13     縦線5->横線5
                g.DrawLine(pen47, Pic47X + 725.4F, Pic47Y + 120.9F, Pic47X + 855.6F, Pic47Y + 120.9F)     '内枠_13     縦線5->横線5

                pen47.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__QSO  Data  Waku_E          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** ２３  The_QSO_Data_Waku_F ****** -----------------------------------------------"
        Try
            If ComboBox3.Text = "Type_F" Then                     '   QSO  Data  Waku_F 
                Pic47X = PictureBox47.Location.X * 1.8600        'QSO  Data  Waku_F  X 
                Pic47Y = PictureBox47.Location.Y * 1.8600        'QSO  Data  Waku_F  Y
                Dim kaz47 As New SolidBrush(ColorFromText(TextBox213.Text))             '  QSO  Data  Waku_F  OK        waku  sen      iro 
                Dim aaq47 As Integer = CInt(TextBox162.Text)                  '  QSO  Data  Waku_F  OK        waku  sen  futasa 
                Dim pen47 As New Pen(kaz47, CInt(aaq47 * 1.8600))

                ' Type_F draws ellipses instead of lines. The top one is 372 wide with its height
                ' taken from WM_COPYDATA, and the five below are 223 wide with their height from
                ' THW_Get_QTH.
                g.DrawEllipse(pen47, Pic47X + 0, Pic47Y + 0, 372, WM_COPYDATA)                'タイトル
                g.DrawEllipse(pen47, Pic47X + 0, Pic47Y + 74.4F, 223, THW_Get_QTH)                 '内枠_Date         楕円
                g.DrawEllipse(pen47, Pic47X + 186, Pic47Y + 74.4F, 223, THW_Get_QTH)               '内枠_Time         楕円
                g.DrawEllipse(pen47, Pic47X + 372, Pic47Y + 74.4F, 223, THW_Get_QTH)               '内枠_Freq         楕円
                g.DrawEllipse(pen47, Pic47X + 558, Pic47Y + 74.4F, 223, THW_Get_QTH)               '内枠_Mode         楕円
                ' 374 + 370 = 744, which keeps the 186 spacing of the others. With 223-wide
                ' ellipses every 186, neighbours overlap by 37.
                g.DrawEllipse(pen47, Pic47X + 374 + 370, Pic47Y + 74.4F, 223, THW_Get_QTH)         '内枠_Browse       楕円

                pen47.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__QSO  Data  Waku_F          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

#End Region

#Region "------------- ****** ２７  999_Status_Label_______Version ****** -----------------------------------------------"
        Try
            ' Label45's text is drawn last at the canvas origin in black, so it sits over
            ' everything drawn before it.
            Dim ff999 As New Font("Microsoft Sans Serif", 15.0F)
            g.DrawString(Label45.Text, ff999, Brushes.Black, 0, 0)
            ' Disposing g ends this drawing session. The next call gets a fresh g only when its
            ' canvas step runs with CheckBox13 checked.
            g.Dispose()
            ' Refresh repaints the form and its controls so PictureBox1 shows the finished bitmap.
            Refresh()

        Catch ex As Exception
            MessageBox.Show("X412_Copy_SET()__Ver  Label45          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try
#End Region

    End Sub

#End Region

End Class
