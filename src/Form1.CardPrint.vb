Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Composites the whole card onto PictureBox1's image through the form-level Graphics g, one
    ''' layer at a time: background, pictures 2 and 3, frames, banners, text elements, area badges,
    ''' the data grid, and finally Label45's text. Later steps paint over earlier ones, so the order
    ''' of the blocks is the stacking order on the card. Most elements sit in their own Try, so a
    ''' bad setting shows a message box and the rest of the card still draws. The three frame blocks
    ''' have no Try, so an exception there leaves the method before any text is drawn.
    ''' </summary>
    Private Sub QSLp_Print_SET()

        ' Setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException. This line is
        ' not inside a Try, so such a failure stops the whole card.
        ProgressBar1.Value = 5
        ' ProgressBar1 is set to 5 once and never moved again in this method, so the bar still
        ' reads 5 after the whole card has been composited. Every drawing step below runs on the
        ' UI thread in one pass, and the message loop gets control back only when the method
        ' returns. The explicit Refresh is therefore the only way this value shows while the card
        ' is being built.
        ProgressBar1.Refresh()

        ' Thread.Sleep takes milliseconds and blocks the UI thread, so nothing repaints during the
        ' pause. The Refresh above forces the bar to paint its new value first.
        Thread.Sleep(THW_Get_CALL)

        ' Inside this With, .Image means PictureBox1.Image. New Bitmap(image, width, height)
        ' builds a scaled copy of whatever the box holds now, so a second call rescales the
        ' already composited card rather than the original file. The copy is stretched to the
        ' fixed size without keeping the aspect ratio.
        With PictureBox1
            Try
                ' CheckBox13 selects the wide layout, 583 x 398, and CheckBox14 below selects the
                ' tall one, 398 x 583, which is the same two numbers swapped. A 600 x 400 source
                ' becomes 583 x 398 here, scaled by about 0.97 on each axis.
                If CheckBox13.Checked Then
                    '縦 タテ Tate 
                    .Image = New Bitmap(PictureBox1.Image, 583, 398)
                    ' g draws onto the new copy, so everything below changes PictureBox1.Image in
                    ' place rather than a separate bitmap.
                    g = Graphics.FromImage(.Image)
                    ' After the With assignment, .Image and PictureBox1.Image name the same new
                    ' bitmap. This second Graphics therefore targets the same copy as the first,
                    ' and it is the one g keeps for every drawing call that follows.
                    g = Graphics.FromImage(PictureBox1.Image)
                End If
                ' If both orientation boxes are checked, this branch runs second and rebuilds from
                ' the already resized image, so its size wins. If neither is checked, g is not
                ' assigned here, and all drawing below goes to whatever g already held.
                If CheckBox14.Checked Then
                    '横　Yoko
                    .Image = New Bitmap(PictureBox1.Image, 398, 583)
                    ' For a 583 x 398 source, this stretches the image to 398 x 583, so a wide
                    ' background printed in this layout is squeezed horizontally and stretched
                    ' vertically rather than rotated. The card must already be designed for the
                    ' tall shape to look right here.
                    g = Graphics.FromImage(.Image)
                    g = Graphics.FromImage(PictureBox1.Image)
                End If
            Catch ex As Exception
                ' The fallback always builds a 583-wide image, whatever the orientation boxes say.
                .Image = New Bitmap(PictureBox1.Image, 583, 397)
                ' The fallback is one pixel shorter than the CheckBox13 size, 397 instead of 398.
                ' If the first attempt failed because PictureBox1.Image is Nothing, this
                ' constructor fails the same way. That second exception is raised inside the
                ' Catch, so it leaves the method.
                g = Graphics.FromImage(.Image)
                g = Graphics.FromImage(PictureBox1.Image)
            End Try
        End With

        Try
            ' Pic1w and Pic1h are the control's size, not the bitmap's. With a 583 x 398 card in a
            ' box of the same size, the image is redrawn at its own size, shifted by Pic1X and
            ' Pic1Y. A box of another size stretches the redraw to the box.
            Dim Pic1w = PictureBox1.Width
            Dim Pic1h = PictureBox1.Height
            ' Pic1X and Pic1Y still hold whatever they held before this call. They are reloaded
            ' from PictureBox1.Location only further down, and only when CheckBox18 is checked.
            g.DrawImage(PictureBox1.Image, Pic1X, Pic1Y, Pic1w, Pic1h)
        Catch ex As Exception
            ' MessageBox.Show is modal, so the rest of the card waits until this box is closed.
            ' Because each element has its own Try, a card with several bad settings raises one
            ' box after another, in drawing order.
            MessageBox.Show("PictureBox1        Error !!" + " QSLp_Print_SET()  " + vbCrLf + "Error:" + ex.Message)
        End Try

        ' Each picture block reads its box's Location again on every call. Moving a picture box on
        ' screen and printing again therefore moves that picture on the card too, with no separate
        ' save step.
        Try
            ' The picture is drawn only when its checkbox is on. A missing Image makes DrawImage
            ' throw ArgumentNullException, which is reported below without stopping the rest of
            ' the card.
            If P2_CheckBox1.Checked Then
                ' Location is relative to the control's parent and is used directly as a bitmap
                ' coordinate. The card therefore reproduces the on-screen layout pixel for pixel,
                ' with the parent's top-left mapped to the bitmap's top-left.
                Pic2X = PictureBox2.Location.X
                Pic2Y = PictureBox2.Location.Y
                ' Width and Height are the control's, so the image is stretched to the box. A 300
                ' x 200 image in a 150 x 100 box is drawn at 150 x 100, anchored at the box's
                ' top-left. PictureBox2's image is the card's T bitmap loaded by QSLp_LOAD_A.
                g.DrawImage(PictureBox2.Image, Pic2X, Pic2Y, PictureBox2.Width, PictureBox2.Height)
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox2          Error !!" + "  QSLp_Print_SET()  " + vbCrLf + "Error:" + ex.Message)
        End Try

        ' Picture 3 is drawn after picture 2. Where their boxes overlap, picture 3 covers picture
        ' 2, and only the frames drawn later can appear over both.
        Try
            If P3_CheckBox1.Checked Then
                Pic3X = PictureBox3.Location.X
                Pic3Y = PictureBox3.Location.Y
                ' PictureBox3's image is the card's H bitmap loaded by QSLp_LOAD_A. As with
                ' picture 2, it is stretched to the box's current size and placed at the box's
                ' current Location.
                g.DrawImage(PictureBox3.Image, Pic3X, Pic3Y, PictureBox3.Width, PictureBox3.Height)
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox3          Error !!" + " QSLp_Print_SET() " + vbCrLf + "Error:" + ex.Message)
        End Try


        ' The card frame is drawn over the background and pictures 2 and 3. Its colour comes from
        ' TextBox210 and its width from NumericUpDown1. This block has no Try, so a failure here
        ' ends the method.
        If CheckBox18.Checked Then
            ' These fields keep the new location after the method ends. The next call draws the
            ' background at this position even before it reaches this block again, because the
            ' background step reads Pic1X and Pic1Y first.
            Pic1X = PictureBox1.Location.X
            Pic1Y = PictureBox1.Location.Y
            ' Color.FromName returns a colour with alpha 0 for a name it does not recognise. A
            ' misspelled colour name therefore draws invisibly instead of raising an error. The
            ' same applies to every colour box read below.
            Dim TextWaku As New SolidBrush(ColorFromText(TextBox210.Text))
            ' Convert.ToInt32 on a Decimal rounds halves to even, so 2.5 gives 2 and 3.5 gives 4.
            ' A NumericUpDown with no decimal places yields whole numbers anyway.
            Dim Pen_tei_Type As Integer = Convert.ToInt32(NumericUpDown1.Value)
            ' The pen takes its colour from the brush and its width from Pen_tei_Type. The same
            ' integer then picks which inset branch below draws the frame, so the width and the
            ' geometry always come from one spinner value.
            Dim Waku As New Pen(TextWaku, Pen_tei_Type)
            ' A pen's stroke is centred on the rectangle outline. Each branch therefore moves the
            ' rectangle in by about half the width and shrinks it by about the width, to keep the
            ' stroke inside the card. For width 4, the outline starts at Pic1X + 2 with width
            ' PictureBox1.Width - 4, so the left stroke covers Pic1X to Pic1X + 4 and the right
            ' stroke ends at the card's right edge. A width that matches no branch draws no frame.
            If Pen_tei_Type = 0 Then
                ' Width 0 draws a zero-sized rectangle at the bitmap's origin and ignores Pic1X
                ' and Pic1Y. No frame is placed around the card in this case.
                g.DrawRectangle(Waku, 0, 0, 0, 0)
            End If
            If Pen_tei_Type = 1 Then
                ' Width 1 needs no inset. Shrinking by 1 puts the right and bottom strokes on the
                ' last pixel column and row: for a 583-wide box at Pic1X = 0, the right stroke
                ' lands at x = 582, the last column of a 583-pixel-wide image.
                g.DrawRectangle(Waku, Pic1X, Pic1Y, PictureBox1.Width - 1, PictureBox1.Height - 1)
            End If
            If Pen_tei_Type = 2 Then
                ' Width 2 uses inset 1 and shrink 2. For a 583-wide box at Pic1X = 0, the outline
                ' runs from x = 1 to x = 582. The strokes cover 0 to 2 on the left and 581 to 583
                ' on the right.
                g.DrawRectangle(Waku, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 2, PictureBox1.Height - 2)
            End If
            If Pen_tei_Type = 3 Then
                ' Each odd width uses the inset of the even width just below it but shrinks by one
                ' more. Width 3 on a 583-wide box at 0 gives an outline from 1 to 581, so the
                ' strokes cover -0.5 to 2.5 and 579.5 to 582.5, inside the image up to
                ' antialiasing.
                g.DrawRectangle(Waku, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 3, PictureBox1.Height - 3)
            End If
            If Pen_tei_Type = 4 Then
                g.DrawRectangle(Waku, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 4, PictureBox1.Height - 4)
            End If
            If Pen_tei_Type = 5 Then
                ' Width 5 uses inset 2 and shrink 5. On a 583-wide box at 0, the outline runs from
                ' 2 to 580, and the strokes cover -0.5 to 4.5 on the left and 577.5 to 582.5 on
                ' the right.
                g.DrawRectangle(Waku, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 5, PictureBox1.Height - 5)
            End If
            If Pen_tei_Type = 6 Then
                ' Width 6 uses inset 3 and shrink 6. On a 583-wide box at 0, the outline runs from
                ' 3 to 580, so the strokes cover exactly 0 to 6 and 577 to 583.
                g.DrawRectangle(Waku, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 6, PictureBox1.Height - 6)
            End If
            If Pen_tei_Type = 7 Then
                ' Width 7 uses inset 3 and shrink 7. On a 583-wide box at 0, the outline runs from
                ' 3 to 579, and the strokes cover -0.5 to 6.5 and 575.5 to 582.5.
                g.DrawRectangle(Waku, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 7, PictureBox1.Height - 7)
            End If
            If Pen_tei_Type = 8 Then
                ' Width 8 uses inset 4 and shrink 8. On a 583-wide box at 0, the outline runs from
                ' 4 to 579, so the strokes cover 0 to 8 and 575 to 583.
                g.DrawRectangle(Waku, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 8, PictureBox1.Height - 8)
            End If
            If Pen_tei_Type = 9 Then
                ' Width 9 uses inset 4 and shrink 9. On a 583-wide box at 0, the outline runs from
                ' 4 to 578, and the strokes cover -0.5 to 8.5 and 573.5 to 582.5. This is the last
                ' branch with a literal width.
                g.DrawRectangle(Waku, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 9, PictureBox1.Height - 9)
            End If
            ' From here on, the width is compared with the THW_ values, and only an exact match
            ' draws a frame.
            If Pen_tei_Type = THW_QSL Then
                ' Each If stands alone. When a THW_ value equals one of 0 to 9, or two THW_ values
                ' are equal, every matching branch draws its own rectangle over the others. The
                ' inset here is fixed at 5, while the shrink is THW_QSL itself.
                g.DrawRectangle(Waku, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_QSL, PictureBox1.Height - THW_QSL)
            End If
            If Pen_tei_Type = THW_NAME Then
                ' The inset is 5 as for THW_QSL, and only the shrink differs. The left and top
                ' edges of these two frames therefore coincide, and only their right and bottom
                ' edges move with the value.
                g.DrawRectangle(Waku, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_NAME, PictureBox1.Height - THW_NAME)
            End If
            If Pen_tei_Type = THW_QTH Then
                ' Inset 6 is shared by THW_QTH and THW_REMARKS1. As above, only the shrink, and so
                ' the right and bottom edges, depends on which value matched.
                g.DrawRectangle(Waku, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_QTH, PictureBox1.Height - THW_QTH)
            End If
            If Pen_tei_Type = THW_REMARKS1 Then
                g.DrawRectangle(Waku, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_REMARKS1, PictureBox1.Height - THW_REMARKS1)
            End If
            If Pen_tei_Type = THW_REMARKS2 Then
                ' Inset 7 is shared by THW_REMARKS2 and THW_ALL. THW_ALL is also the offset
                ' QSLp_LOAD_A uses to lift the checkboxes above their boxes, so changing it also
                ' changes which frame width takes the last branch.
                g.DrawRectangle(Waku, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_REMARKS2, PictureBox1.Height - THW_REMARKS2)
            End If
            If Pen_tei_Type = THW_ALL Then
                g.DrawRectangle(Waku, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_ALL, PictureBox1.Height - THW_ALL)
            End If
            ' One pen serves whichever branches matched. It is disposed once, after every
            ' comparison has run.
            Waku.Dispose()
        End If

        ' The frames for pictures 2 and 3 have no inset, so the stroke is centred on the picture's
        ' edge and half of it lies outside the picture. Both frames are drawn after both pictures,
        ' so neither picture can cover the other's frame. This block has no Try either.
        If P2_CheckBox1.Checked Then
            ' These repeat the reads made in the picture 2 block, so the frame and the picture
            ' share one anchor even if that block failed and was skipped.
            Pic2X = PictureBox2.Location.X
            Pic2Y = PictureBox2.Location.Y
            ' Picture 2's frame colour comes from TextBox211 and its width from P2_NumericUpDown1.
            ' Both are independent of the card frame's TextBox210 and NumericUpDown1, so each
            ' frame can be styled on its own.
            Dim TextWaku As New SolidBrush(ColorFromText(TextBox211.Text))
            Dim Pen_tei_Type As Integer = Convert.ToInt32(P2_NumericUpDown1.Value)
            Dim Waku As New Pen(TextWaku, Pen_tei_Type)
            ' For a 150 x 100 box at (50, 40) with width 4, the outline runs from x 50 to 200 and
            ' y 40 to 140. The strokes reach 2 px outside the picture on every side, and the right
            ' stroke is centred on x 200 while the picture's last column is 199.
            g.DrawRectangle(Waku, Pic2X, Pic2Y, PictureBox2.Width, PictureBox2.Height)
            Waku.Dispose()
        End If

        If P3_CheckBox1.Checked Then
            Pic3X = PictureBox3.Location.X
            Pic3Y = PictureBox3.Location.Y
            ' Picture 3's frame uses TextBox212 for colour and P3_NumericUpDown1 for width, so its
            ' frame can differ from picture 2's.
            Dim TextWaku As New SolidBrush(ColorFromText(TextBox212.Text))
            Dim Pen_tei_Type As Integer = Convert.ToInt32(P3_NumericUpDown1.Value)
            Dim Waku As New Pen(TextWaku, Pen_tei_Type)
            ' Unlike the card frame, these frames have no width-specific branches. Any width the
            ' spinner allows is drawn with the same geometry.
            g.DrawRectangle(Waku, Pic3X, Pic3Y, PictureBox3.Width, PictureBox3.Height)
            Waku.Dispose()
        End If

        Try
            ' Banners are drawn after the frames, so a banner that overlaps a frame hides it.
            ' Width and height come from the picture box, so the banner image is stretched to the
            ' box's size.
            If Obi1_CheckBox1.Checked Then
                ' QSLp_LOAD_A places PictureBox40 at (Pic50X, Pic50Y) and fills it from the card's
                ' D40 bitmap. This block paints that bitmap at the box's current location.
                Pic40X = PictureBox40.Location.X
                Pic40Y = PictureBox40.Location.Y
                ' Size.Width and Size.Height equal Width and Height. The second banner below reads
                ' the latter, with the same result.
                Dim Pic40w = PictureBox40.Size.Width
                Dim Pic40h = PictureBox40.Size.Height
                g.DrawImage(PictureBox40.Image, Pic40X, Pic40Y, Pic40w, Pic40h)
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox40         Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            If Obi2_CheckBox1.Checked Then
                ' PictureBox42 holds the card's D42 bitmap and sits at (Pic52X, Pic52Y) after
                ' QSLp_LOAD_A. Banner 2 is drawn after banner 1, so it covers banner 1 where the
                ' two overlap.
                Pic42X = PictureBox42.Location.X
                Pic42Y = PictureBox42.Location.Y
                Dim PicObi2w = PictureBox42.Width
                Dim PicObi2h = PictureBox42.Height
                g.DrawImage(PictureBox42.Image, Pic42X, Pic42Y, PicObi2w, PicObi2h)
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox42          Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try

        ' The text elements start here. Every block follows the same pattern: build a FontStyle
        ' from three "True" boxes, make the fill and shadow brushes from colour names, anchor at
        ' the picture box's Location, then draw with either a drop shadow or an outline. Only
        ' Location is used, so the text is not clipped to the picture box and long text runs past
        ' it.
        Try
            ' When this box is unchecked nothing is drawn for this element; the empty Else adds
            ' nothing.
            If Conf_CheckBox1.Checked Then
                ' This element prints TextBox1 with the Conf_ group. The face comes from
                ' Conf_TextBox1, the size from Conf_TextBox2, the fill colour from Conf_TextBox3
                ' and the shadow colour from Conf_TextBox8. Conf_CheckBox2 chooses the outline
                ' over the shadow.
                Dim FontName As String = Conf_TextBox1.Text
                ' Convert.ToSingle parses with the current culture's number format. Empty or
                ' non-numeric text throws FormatException, and the Catch below turns that into a
                ' message box and skips only this element.
                Dim FontSize As Single = Convert.ToSingle(Conf_TextBox2.Text)
                ' Despite its name, Font here is a FontStyle value, not a Font object. The real
                ' Font is built from it further down, together with the face and size.
                Dim Font As FontStyle = FontStyle.Regular
                ' Only the exact text "True" sets a style flag. "true", "TRUE", an empty box or
                ' anything else leaves that flag off. The style starts as Regular, so the result
                ' is just the set of flags whose boxes read "True": for example, Bold Or Underline
                ' when only the fourth and sixth boxes match.
                If Conf_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    ' Regular is the empty set of flags, so clearing a flag on a style that
                    ' started as Regular changes nothing. The Else branches only keep each flag
                    ' explicitly off. The same pattern repeats in every element below.
                    Font = Font And Not FontStyle.Bold
                End If
                If Conf_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Conf_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                ' New Font throws ArgumentException for a size of zero or less. A family name that
                ' is not installed is replaced by a default face rather than rejected, so a
                ' misspelled name prints in another font with no error.
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Conf_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Conf_TextBox8.Text))
                ' These overwrite the Pic4 fields that QSLp_LOAD_A used to place PictureBox4.
                ' After this line they hold the box's current position rather than the loaded
                ' setting.
                Pic4X = PictureBox4.Location.X
                Pic4Y = PictureBox4.Location.Y
                ' There are two text effects, chosen by the second checkbox. When it is unchecked,
                ' a drop shadow is drawn: the shadow goes exactly at the anchor and the main text
                ' is shifted by (MojiX, MojiY). With offsets 2 and 2, the text sits 2 px right and
                ' 2 px down, so the shadow shows at its upper left. Negative offsets put the
                ' shadow at the lower right instead. When the box is checked, the outline below is
                ' drawn instead.
                If Not Conf_CheckBox2.Checked Then
                    ' In shadow mode the first spinner moves the text horizontally and the second
                    ' moves it vertically. The two can differ, for example 3 and 1, which the
                    ' outline mode's fill offset cannot do.
                    Dim MojiX As Integer = Convert.ToInt32(Conf_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Conf_NumericUpDown2.Value)
                    ' The rendering hint stays set on g after this block, so every later
                    ' DrawString on this Graphics is antialiased as well, including Label45's text
                    ' at the end.
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' The shadow is drawn first, so the main text drawn next lies on top of it.
                    g.DrawString(TextBox1.Text, FontA, TextSikisakiKage, Pic4X, Pic4Y)
                    g.DrawString(TextBox1.Text, FontA, TextSikisaki, Pic4X + MojiX, Pic4Y + MojiY)
                Else
                    Dim MojiX_Kage As Integer = 3 '影の横
                    Dim MojiY_Kage As Integer = 0 '影の縦
                    ' In outline mode the halo colour comes from the ninth box. The eighth box is
                    ' used only as the drop-shadow colour, so changing it has no visible effect
                    ' while the outline is on.
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Conf_TextBox9.Text))
                    ' In outline mode the third spinner is the halo radius and the fourth is the
                    ' fill offset. The first two spinners are not read on this path.
                    Dim MojiX As Integer = Convert.ToInt32(Conf_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Conf_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' FontA_Src has the same face, size and style as FontA. The Using disposes it
                    ' when the outline is finished.
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        ' Outline mode. The halo brush paints the string once at every whole-pixel
                        ' offset in a square running from -MojiX to +MojiX on both axes, and the
                        ' fill is painted over it afterwards. The cost is (2*MojiX+1)^2 DrawString
                        ' calls: MojiX = 2 gives 5 x 5 = 25 calls and MojiX = 5 gives 121. MojiX =
                        ' 0 gives a single halo draw at the anchor. A negative MojiX makes the For
                        ' loop run zero times, so no halo is drawn at all.
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                ' For MojiX = 1, the nine passes cover every offset from (-1, -1)
                                ' to (1, 1), the centre included, so the halo reaches 1 px around
                                ' each glyph in every direction, diagonals too.
                                g.DrawString(TextBox1.Text, FontA_Src, TextSikisakiKage_Src, Pic4X + i, Pic4Y + i_Y)
                            Next
                        Next
                        ' The fill uses MojiY on both axes, so it moves diagonally: MojiY = 1 puts
                        ' it at (Pic4X + 1, Pic4Y + 1), and MojiY = 0 centres it on the halo. The
                        ' fourth spinner therefore cannot shift the fill along one axis only.
                        g.DrawString(TextBox1.Text, FontA_Src, TextSikisaki, Pic4X + MojiY, Pic4Y + MojiY)
                    End Using
                End If
            Else

            End If
        Catch ex As Exception
            ' Only this element is lost on failure. Text from earlier elements stays, because
            ' every call draws straight into PictureBox1's bitmap.
            MessageBox.Show("PictureBox4            Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' The own callsign has no enable box, so it is always drawn. Any bad value among its
        ' settings is reported and only this element is skipped.
        Try
            '2.MY CALL SIGN
            Dim FontName As String = My_TextBox1.Text
            ' MY CALL prints MyT_TextBox1 with the My_ group. The face comes from My_TextBox1, the
            ' size from My_TextBox2, the fill from My_TextBox3, the shadow from My_TextBox8 and
            ' the halo from My_TextBox9.
            Dim FontSize As Single = Convert.ToSingle(My_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If My_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If My_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If My_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            ' A size text such as "0" or "-3" parses fine in Convert.ToSingle but fails here. The
            ' message box then appears even though the number itself was read.
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(My_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(My_TextBox8.Text))
            ' The anchor is PictureBox5's location, which QSLp_LOAD_A set from Pic5X and Pic5Y.
            Pic5X = PictureBox5.Location.X
            Pic5Y = PictureBox5.Location.Y
            If Not My_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(My_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(My_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' My_CheckBox3 adds the "de " prefix to the drawn string itself, so the shadow and
                ' the outline cover the prefix as well.
                If My_CheckBox3.Checked Then
                    ' With MyT_TextBox1 holding XYZ, both passes draw "de XYZ". The prefix starts
                    ' where the bare callsign would, and the whole string grows to the right of
                    ' the anchor.
                    g.DrawString("de " + MyT_TextBox1.Text, FontA, TextSikisakiKage, Pic5X, Pic5Y)
                    g.DrawString("de " + MyT_TextBox1.Text, FontA, TextSikisaki, Pic5X + MojiX, Pic5Y + MojiY)
                Else
                    g.DrawString(MyT_TextBox1.Text, FontA, TextSikisakiKage, Pic5X, Pic5Y)
                    g.DrawString(MyT_TextBox1.Text, FontA, TextSikisaki, Pic5X + MojiX, Pic5Y + MojiY)
                End If
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(My_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(My_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(My_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    ' With the third spinner at 2, this runs 25 halo passes, and each pass repeats
                    ' the prefix test before drawing.
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            ' The prefix check runs for every halo offset, so the prefixed and
                            ' plain forms never mix within one outline.
                            If My_CheckBox3.Checked Then
                                g.DrawString("de " + MyT_TextBox1.Text, FontA_Src, TextSikisakiKage_Src, Pic5X + i, Pic5Y + i_Y)
                            Else
                                g.DrawString(MyT_TextBox1.Text, FontA_Src, TextSikisakiKage_Src, Pic5X + i, Pic5Y + i_Y)
                            End If
                        Next
                    Next
                    If My_CheckBox3.Checked Then
                        ' As in the first element, the fill is offset by MojiY on both axes, so
                        ' the prefixed and plain strings sit at the same diagonal offset.
                        g.DrawString("de " + MyT_TextBox1.Text, FontA_Src, TextSikisaki, Pic5X + MojiY, Pic5Y + MojiY)
                    Else
                        g.DrawString(MyT_TextBox1.Text, FontA_Src, TextSikisaki, Pic5X + MojiY, Pic5Y + MojiY)
                    End If
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox5        Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            '3.I Call sign
            '要素は　すでに　プリント可能　で有る。
            If Ur_CheckBox1.Checked Then
                ' This element prints TextBox5 with the Ur_ group. The face comes from
                ' Ur_TextBox1, the size from Ur_TextBox2, the fill from Ur_TextBox3, the shadow
                ' from Ur_TextBox8 and the halo from Ur_TextBox9.
                Dim FontName As String = Ur_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Ur_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Ur_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Ur_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Ur_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Ur_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Ur_TextBox8.Text))
                ' The anchor is PictureBox6's location; QSLp_LOAD_A placed that box at (Pic6X,
                ' Pic6Y).
                Pic6X = PictureBox6.Location.X
                Pic6Y = PictureBox6.Location.Y
                If Not Ur_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Ur_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Ur_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' Ur_CheckBox3 adds the "To " prefix to the drawn string, so the shadow covers
                    ' it as well.
                    If Ur_CheckBox3.Checked Then
                        ' With TextBox5 holding XYZ, both passes draw "To XYZ", so the shadow and
                        ' the text stay aligned; only their brushes and positions differ.
                        g.DrawString("To " + TextBox5.Text, FontA, TextSikisakiKage, Pic6X, Pic6Y)
                        g.DrawString("To " + TextBox5.Text, FontA, TextSikisaki, Pic6X + MojiX, Pic6Y + MojiY)
                    Else
                        g.DrawString(TextBox5.Text, FontA, TextSikisakiKage, Pic6X, Pic6Y)
                        g.DrawString(TextBox5.Text, FontA, TextSikisaki, Pic6X + MojiX, Pic6Y + MojiY)
                    End If
                Else
                    Dim MojiX_Kage As Integer = 2 '影の横
                    Dim MojiY_Kage As Integer = 2 '影の縦
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Ur_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Ur_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Ur_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        ' A negative third spinner value skips the halo entirely, but the fill
                        ' after the loops is still drawn, so the text appears without an outline.
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                If Ur_CheckBox3.Checked Then
                                    g.DrawString("To " + TextBox5.Text, FontA_Src, TextSikisakiKage_Src, Pic6X + i, Pic6Y + i_Y)
                                Else
                                    g.DrawString(TextBox5.Text, FontA_Src, TextSikisakiKage_Src, Pic6X + i, Pic6Y + i_Y)
                                End If
                            Next
                        Next
                        If Ur_CheckBox3.Checked Then
                            g.DrawString("To " + TextBox5.Text, FontA_Src, TextSikisaki, Pic6X + MojiY, Pic6Y + MojiY)
                        Else
                            g.DrawString(TextBox5.Text, FontA_Src, TextSikisaki, Pic6X + MojiY, Pic6Y + MojiY)
                        End If
                    End Using
                End If
            Else

            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox6    Ur CALL      Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try

        ' Every element from here through MODE_2 uses the ALL_ font, colour and offset settings
        ' and has no enable box. They are always drawn, and editing one ALL_ box restyles all of
        ' them together. An empty source box draws nothing visible but raises no error.
        Try
            '9.ToRadio_1
            Dim FontName As String = ALL_TextBox1.Text
            ' ALL_TextBox2 is parsed afresh in each ALL_ element. One bad size text therefore
            ' raises a message box for every ALL_ element in turn, and the card prints with none
            ' of them.
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            ' Each ALL_ element builds its own Font from the same settings, so the Font objects
            ' are not shared between blocks.
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' ToRadio_1 prints TextBox100 at PictureBox10's location, which QSLp_LOAD_A set from
            ' Pic10X and Pic10Y.
            Pic10X = PictureBox10.Location.X
            Pic10Y = PictureBox10.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox100.Text, FontA, TextSikisakiKage, Pic10X, Pic10Y)
                ' With ALL_ offsets 1 and 1, the shadow lands at the anchor and the text at
                ' (Pic10X + 1, Pic10Y + 1). The same offsets apply to every ALL_ element, so all
                ' their shadows fall the same way.
                g.DrawString(TextBox100.Text, FontA, TextSikisaki, Pic10X + MojiX, Pic10Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox100.Text, FontA_Src, TextSikisakiKage_Src, Pic10X + i, Pic10Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox100.Text, FontA_Src, TextSikisaki, Pic10X + MojiY, Pic10Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox10   ToRadio_1     Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' ToRadio_2 prints TextBox5, the same box as the other station's callsign, with the ALL_
        ' style.
        Try
            '10.ToRadio_2
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox11 is not among the boxes QSLp_LOAD_A positions, so this anchor is simply
            ' the box's current location.
            Pic11X = PictureBox11.Location.X
            Pic11Y = PictureBox11.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' TextBox5 also feeds the Ur_ callsign element. When Ur_CheckBox1 is on, the same
                ' text is printed twice, once in each style and at each anchor.
                g.DrawString(TextBox5.Text, FontA, TextSikisakiKage, Pic11X, Pic11Y)
                g.DrawString(TextBox5.Text, FontA, TextSikisaki, Pic11X + MojiX, Pic11Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            ' The halo radius comes from ALL_NumericUpDown3, shared by every ALL_
                            ' element, so all of their outlines grow or shrink together.
                            g.DrawString(TextBox5.Text, FontA_Src, TextSikisakiKage_Src, Pic11X + i, Pic11Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox5.Text, FontA_Src, TextSikisaki, Pic11X + MojiY, Pic11Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox11      ToRadio_2        Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' Date_1 prints TextBox102 with the ALL_ style.
        Try
            '11.Date_1
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox12 was placed at (Pic12X, Pic12Y) by QSLp_LOAD_A. Reading it back keeps
            ' the fields equal to the box's on-screen position.
            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox102.Text, FontA, TextSikisakiKage, Pic12X, Pic12Y)
                g.DrawString(TextBox102.Text, FontA, TextSikisaki, Pic12X + MojiX, Pic12Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    ' With ALL_NumericUpDown3 at 3, the loop draws 49 halo passes for this date
                    ' alone, and every ALL_ element in outline mode repeats that count.
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox102.Text, FontA_Src, TextSikisakiKage_Src, Pic12X + i, Pic12Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox102.Text, FontA_Src, TextSikisaki, Pic12X + MojiY, Pic12Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox12       Date_1       Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' Date_2 prints TextBox6 with the ALL_ style.
        Try
            '12.Date_2
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox13 is not among the boxes QSLp_LOAD_A positions, so this anchor is the
            ' box's current location.
            Pic13X = PictureBox13.Location.X
            Pic13Y = PictureBox13.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox6.Text, FontA, TextSikisakiKage, Pic13X, Pic13Y)
                g.DrawString(TextBox6.Text, FontA, TextSikisaki, Pic13X + MojiX, Pic13Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox6.Text, FontA_Src, TextSikisakiKage_Src, Pic13X + i, Pic13Y + i_Y)
                        Next
                    Next
                    ' The fill offset again uses MojiY on both axes: ALL_NumericUpDown4 at 2 puts
                    ' the date at (Pic13X + 2, Pic13Y + 2).
                    g.DrawString(TextBox6.Text, FontA_Src, TextSikisaki, Pic13X + MojiY, Pic13Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox13        Dtate_2       Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' Time prints TextBox104 with the ALL_ style.
        Try
            '13.Time
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' Time anchors at PictureBox14, which QSLp_LOAD_A placed at (Pic14X, Pic14Y).
            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox104.Text, FontA, TextSikisakiKage, Pic14X, Pic14Y)
                g.DrawString(TextBox104.Text, FontA, TextSikisaki, Pic14X + MojiX, Pic14Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox104.Text, FontA_Src, TextSikisakiKage_Src, Pic14X + i, Pic14Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox104.Text, FontA_Src, TextSikisaki, Pic14X + MojiY, Pic14Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            ' This message names only the box, while most neighbouring messages also name the
            ' element, so the box number is the link back to this block.
            MessageBox.Show("PictureBox14         Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' This element prints TextBox7 with the ALL_ style.
        Try
            '14.GL/RST_1
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox15 is not positioned by QSLp_LOAD_A, so this element sits wherever the box
            ' currently is.
            Pic15X = PictureBox15.Location.X
            Pic15Y = PictureBox15.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox7.Text, FontA, TextSikisakiKage, Pic15X, Pic15Y)
                g.DrawString(TextBox7.Text, FontA, TextSikisaki, Pic15X + MojiX, Pic15Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox7.Text, FontA_Src, TextSikisakiKage_Src, Pic15X + i, Pic15Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox7.Text, FontA_Src, TextSikisaki, Pic15X + MojiY, Pic15Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            ' This message reads Time_1 although the block prints TextBox7. The box number
            ' PictureBox15 is what ties the message to this element.
            MessageBox.Show("PictureBox15        Time_1       Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try

        ' This element prints TextBox106 with the ALL_ style.
        Try
            '15.GL/RST_2
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox16 is placed by QSLp_LOAD_A from Pic16X and Pic16Y. Reading it back here
            ' keeps the fields equal to the on-screen position.
            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox106.Text, FontA, TextSikisakiKage, Pic16X, Pic16Y)
                g.DrawString(TextBox106.Text, FontA, TextSikisaki, Pic16X + MojiX, Pic16Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox106.Text, FontA_Src, TextSikisakiKage_Src, Pic16X + i, Pic16Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox106.Text, FontA_Src, TextSikisaki, Pic16X + MojiY, Pic16Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            ' Its message reads UrRST_1. When tracing an error, the box number PictureBox16 is the
            ' reliable link to this block.
            MessageBox.Show("PictureBox16       UrRST_1         Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' This element prints TextBox8 with the ALL_ style.
        Try
            '16.UrRST_2
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox17 is not positioned by QSLp_LOAD_A. The element prints TextBox8 at the
            ' box's current location.
            Pic17X = PictureBox17.Location.X
            Pic17Y = PictureBox17.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox8.Text, FontA, TextSikisakiKage, Pic17X, Pic17Y)
                g.DrawString(TextBox8.Text, FontA, TextSikisaki, Pic17X + MojiX, Pic17Y + MojiY)
            Else
                Dim MojiX_Kage As Integer = 2 '影の横
                Dim MojiY_Kage As Integer = 2 '影の縦

                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox8.Text, FontA_Src, TextSikisakiKage_Src, Pic17X + i, Pic17Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox8.Text, FontA_Src, TextSikisaki, Pic17X + MojiY, Pic17Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            ' The error text names PictureBox17 and UrRST_2, matching the element label above this
            ' block.
            MessageBox.Show("PictureBox17         UrRST_2          Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        '20.BAND_1
        Try
            ' BAND_1 prints TextBox110 with the ALL_ style.
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' BAND_1 anchors at PictureBox20, which QSLp_LOAD_A placed at (Pic20X, Pic20Y).
            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox110.Text, FontA, TextSikisakiKage, Pic20X, Pic20Y)
                g.DrawString(TextBox110.Text, FontA, TextSikisaki, Pic20X + MojiX, Pic20Y + MojiY)
            Else
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    ' With the third spinner at 1, BAND_1's halo takes 9 passes, from offset (-1,
                    ' -1) to (1, 1).
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox110.Text, FontA_Src, TextSikisakiKage_Src, Pic20X + i, Pic20Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox110.Text, FontA_Src, TextSikisaki, Pic20X + MojiY, Pic20Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox20        BAND_1        Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        '21.BAND_2
        Try
            ' BAND_2 prints TextBox4 with the ALL_ style.
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox21 is not positioned by QSLp_LOAD_A, so BAND_2 follows wherever the box
            ' currently is.
            Pic21X = PictureBox21.Location.X
            Pic21Y = PictureBox21.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox4.Text, FontA, TextSikisakiKage, Pic21X, Pic21Y)
                g.DrawString(TextBox4.Text, FontA, TextSikisaki, Pic21X + MojiX, Pic21Y + MojiY)
            Else
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox4.Text, FontA_Src, TextSikisakiKage_Src, Pic21X + i, Pic21Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox4.Text, FontA_Src, TextSikisaki, Pic21X + MojiY, Pic21Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox21        BAND_2        Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        '22.MODE_1
        Try
            ' MODE_1 prints TextBox112 with the ALL_ style.
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' MODE_1 anchors at PictureBox22, which QSLp_LOAD_A placed at (Pic22X, Pic22Y).
            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox112.Text, FontA, TextSikisakiKage, Pic22X, Pic22Y)
                g.DrawString(TextBox112.Text, FontA, TextSikisaki, Pic22X + MojiX, Pic22Y + MojiY)
            Else
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox112.Text, FontA_Src, TextSikisakiKage_Src, Pic22X + i, Pic22Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox112.Text, FontA_Src, TextSikisaki, Pic22X + MojiY, Pic22Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox22       MODE_1       Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        '23.MODE_2
        Try
            ' MODE_2 prints TextBox11 with the ALL_ style.
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Font As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Font = Font Or FontStyle.Bold
            Else
                Font = Font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Font = Font Or FontStyle.Italic
            Else
                Font = Font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Font = Font Or FontStyle.Underline
            Else
                Font = Font And Not FontStyle.Underline
            End If
            Dim FontA As New Font(FontName, FontSize, Font)
            Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
            Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
            ' PictureBox23 is not positioned by QSLp_LOAD_A, so MODE_2 sits at the box's current
            ' location.
            Pic23X = PictureBox23.Location.X
            Pic23Y = PictureBox23.Location.Y
            If Not ALL_CheckBox2.Checked Then
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                g.DrawString(TextBox11.Text, FontA, TextSikisakiKage, Pic23X, Pic23Y)
                g.DrawString(TextBox11.Text, FontA, TextSikisaki, Pic23X + MojiX, Pic23Y + MojiY)
            Else
                Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using FontA_Src As New Font(FontName, FontSize, Font)
                    For i = -MojiX To MojiX
                        For i_Y = -MojiX To MojiX
                            g.DrawString(TextBox11.Text, FontA_Src, TextSikisakiKage_Src, Pic23X + i, Pic23Y + i_Y)
                        Next
                    Next
                    g.DrawString(TextBox11.Text, FontA_Src, TextSikisaki, Pic23X + MojiY, Pic23Y + MojiY)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox23        MODE_2       Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try

        '23.24.25 Rem/25Rig/26Rig/27Qth_1/28Qth_2/29&30Hq_1/31Hq_2/
        Try
            ' Both remarks lines share the Rem_ settings and Rem_CheckBox1, so they appear,
            ' disappear and restyle together. This first line prints TextBox118.
            If Rem_CheckBox1.Checked Then
                ' The remarks use the Rem_ group: face from Rem_TextBox1, size from Rem_TextBox2,
                ' fill from Rem_TextBox3, shadow from Rem_TextBox8 and halo from Rem_TextBox9.
                ' Rem_CheckBox2 chooses the outline over the shadow.
                Dim FontName As String = Rem_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Rem_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Rem_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Rem_TextBox8.Text))
                ' PictureBox24 is placed by QSLp_LOAD_A at (Pic24X, Pic24Y).
                Pic24X = PictureBox24.Location.X
                Pic24Y = PictureBox24.Location.Y
                If Not Rem_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox118.Text, FontA, TextSikisakiKage, Pic24X, Pic24Y)
                    g.DrawString(TextBox118.Text, FontA, TextSikisaki, Pic24X + MojiX, Pic24Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Rem_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox118.Text, FontA_Src, TextSikisakiKage_Src, Pic24X + i, Pic24Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox118.Text, FontA_Src, TextSikisaki, Pic24X + MojiY, Pic24Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox24         Remarks-1      Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' The second remarks line prints TextBox15, under the same Rem_CheckBox1 as the first.
            If Rem_CheckBox1.Checked Then
                Dim FontName As String = Rem_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Rem_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Rem_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Rem_TextBox8.Text))
                ' PictureBox25 is not positioned by QSLp_LOAD_A, so the two remarks lines can sit
                ' apart even though they share one style and one enable box.
                Pic25X = PictureBox25.Location.X
                Pic25Y = PictureBox25.Location.Y
                If Not Rem_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox15.Text, FontA, TextSikisakiKage, Pic25X, Pic25Y)
                    g.DrawString(TextBox15.Text, FontA, TextSikisaki, Pic25X + MojiX, Pic25Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Rem_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox15.Text, FontA_Src, TextSikisakiKage_Src, Pic25X + i, Pic25Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox15.Text, FontA_Src, TextSikisaki, Pic25X + MojiY, Pic25Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox25        Remarks-2         Error !!" + "   " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' Both rig lines share the Rig_ settings and Rig_CheckBox1. This first line prints
            ' TextBox114.
            If Rig_CheckBox1.Checked Then
                ' The rig lines use the Rig_ group: face from Rig_TextBox1, size from
                ' Rig_TextBox2, fill from Rig_TextBox3, shadow from Rig_TextBox8 and halo from
                ' Rig_TextBox9. This line prints TextBox114.
                Dim FontName As String = Rig_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Rig_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Rig_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Rig_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Rig_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Rig_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Rig_TextBox8.Text))
                ' QSLp_LOAD_A puts PictureBox26 THW_ALL to the right of (Pic51X, Pic51Y), so this
                ' line starts at that offset from PictureBox51.
                Pic26X = PictureBox26.Location.X
                Pic26Y = PictureBox26.Location.Y
                If Not Rig_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox114.Text, FontA, TextSikisakiKage, Pic26X, Pic26Y)
                    g.DrawString(TextBox114.Text, FontA, TextSikisaki, Pic26X + MojiX, Pic26Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Rig_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox114.Text, FontA_Src, TextSikisakiKage_Src, Pic26X + i, Pic26Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox114.Text, FontA_Src, TextSikisaki, Pic26X + MojiY, Pic26Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox26        RIG/ANT_1          Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            If Rig_CheckBox1.Checked Then
                Dim FontName As String = Rig_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Rig_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Rig_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Rig_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Rig_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Rig_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Rig_TextBox8.Text))
                ' The second rig line anchors at PictureBox27, which QSLp_LOAD_A keeps on the same
                ' row as PictureBox26.
                Pic27X = PictureBox27.Location.X
                Pic27Y = PictureBox27.Location.Y
                If Not Rig_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' TabIndex27 is local to each mode's branch, so the shadow path and the
                    ' outline path each read the selected tab themselves.
                    Dim TabIndex27 As Integer
                    ' The selected tab of TabControl4 picks which rig box is printed: index 0
                    ' prints TextBoxRig1, up to index 5 for TextBoxRig6. SelectedIndex is -1 when
                    ' no tab is selected, and any index outside 0 to 5 prints nothing for this
                    ' line.
                    TabIndex27 = TabControl4.SelectedIndex
                    ' Each index has its own If. Only one can match, because the index is a single
                    ' value.
                    If TabIndex27 = 0 Then
                        ' Index 0 is the first tab, so TextBoxRig1 is printed when TabControl4
                        ' shows its first page.
                        g.DrawString(TextBoxRig1.Text, FontA, TextSikisakiKage, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig1.Text, FontA, TextSikisaki, Pic27X + MojiX, Pic27Y + MojiY)
                    End If
                    If TabIndex27 = 1 Then
                        g.DrawString(TextBoxRig2.Text, FontA, TextSikisakiKage, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig2.Text, FontA, TextSikisaki, Pic27X + MojiX, Pic27Y + MojiY)
                    End If
                    If TabIndex27 = 2 Then
                        g.DrawString(TextBoxRig3.Text, FontA, TextSikisakiKage, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig3.Text, FontA, TextSikisaki, Pic27X + MojiX, Pic27Y + MojiY)
                    End If
                    If TabIndex27 = 3 Then
                        g.DrawString(TextBoxRig4.Text, FontA, TextSikisakiKage, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig4.Text, FontA, TextSikisaki, Pic27X + MojiX, Pic27Y + MojiY)
                    End If
                    If TabIndex27 = 4 Then
                        g.DrawString(TextBoxRig5.Text, FontA, TextSikisakiKage, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig5.Text, FontA, TextSikisaki, Pic27X + MojiX, Pic27Y + MojiY)
                    End If
                    If TabIndex27 = 5 Then
                        g.DrawString(TextBoxRig6.Text, FontA, TextSikisakiKage, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig6.Text, FontA, TextSikisaki, Pic27X + MojiX, Pic27Y + MojiY)
                    End If

                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Rig_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)
                    Dim TabIndex27 As Integer
                    ' The index is read once before the loops, so every halo pass and the fill use
                    ' the same rig box even if the selection changes meanwhile.
                    TabIndex27 = TabControl4.SelectedIndex
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        ' In outline mode each halo pass tests the index again: a radius of 2
                        ' gives 25 passes, each checking six conditions.
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                If TabIndex27 = 0 Then
                                    g.DrawString(TextBoxRig1.Text, FontA_Src, TextSikisakiKage_Src, Pic27X + i, Pic27Y + i_Y)
                                End If
                                If TabIndex27 = 1 Then
                                    g.DrawString(TextBoxRig2.Text, FontA_Src, TextSikisakiKage_Src, Pic27X + i, Pic27Y + i_Y)
                                End If
                                If TabIndex27 = 2 Then
                                    g.DrawString(TextBoxRig3.Text, FontA_Src, TextSikisakiKage_Src, Pic27X + i, Pic27Y + i_Y)
                                End If
                                If TabIndex27 = 3 Then
                                    g.DrawString(TextBoxRig4.Text, FontA_Src, TextSikisakiKage_Src, Pic27X + i, Pic27Y + i_Y)
                                End If
                                If TabIndex27 = 4 Then
                                    g.DrawString(TextBoxRig5.Text, FontA_Src, TextSikisakiKage_Src, Pic27X + i, Pic27Y + i_Y)
                                End If
                                If TabIndex27 = 5 Then
                                    g.DrawString(TextBoxRig6.Text, FontA_Src, TextSikisakiKage_Src, Pic27X + i, Pic27Y + i_Y)
                                End If
                            Next
                        Next
                        If TabIndex27 = 0 Then
                            g.DrawString(TextBoxRig1.Text, FontA_Src, TextSikisaki, Pic27X + MojiY, Pic27Y + MojiY)
                        End If
                        If TabIndex27 = 1 Then
                            g.DrawString(TextBoxRig2.Text, FontA_Src, TextSikisaki, Pic27X + MojiY, Pic27Y + MojiY)
                        End If
                        If TabIndex27 = 2 Then
                            g.DrawString(TextBoxRig3.Text, FontA_Src, TextSikisaki, Pic27X + MojiY, Pic27Y + MojiY)
                        End If
                        If TabIndex27 = 3 Then
                            g.DrawString(TextBoxRig4.Text, FontA_Src, TextSikisaki, Pic27X + MojiY, Pic27Y + MojiY)
                        End If
                        If TabIndex27 = 4 Then
                            g.DrawString(TextBoxRig5.Text, FontA_Src, TextSikisaki, Pic27X + MojiY, Pic27Y + MojiY)
                        End If
                        If TabIndex27 = 5 Then
                            g.DrawString(TextBoxRig6.Text, FontA_Src, TextSikisaki, Pic27X + MojiY, Pic27Y + MojiY)
                        End If
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox27       RIG/ANT          Error !!" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' Both QTH lines share the Qth_ settings and Qth_CheckBox1. This first line prints
            ' TextBox116.
            If Qth_CheckBox1.Checked Then
                ' The QTH lines use the Qth_ group: face from Qth_TextBox1, size from
                ' Qth_TextBox2, fill from Qth_TextBox3, shadow from Qth_TextBox8 and halo from
                ' Qth_TextBox9.
                Dim FontName As String = Qth_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Qth_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Qth_TextBox8.Text))
                ' QSLp_LOAD_A puts PictureBox28 THW_ALL to the right of (Pic53X, Pic53Y), on the
                ' same row as PictureBox53.
                Pic28X = PictureBox28.Location.X
                Pic28Y = PictureBox28.Location.Y
                If Not Qth_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox116.Text, FontA, TextSikisakiKage, Pic28X, Pic28Y)
                    g.DrawString(TextBox116.Text, FontA, TextSikisaki, Pic28X + MojiX, Pic28Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Qth_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox116.Text, FontA_Src, TextSikisakiKage_Src, Pic28X + i, Pic28Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox116.Text, FontA_Src, TextSikisaki, Pic28X + MojiY, Pic28Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox28         QTH/QRA        Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            If Qth_CheckBox1.Checked Then
                Dim FontName As String = Qth_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Qth_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Qth_TextBox8.Text))
                ' QSLp_LOAD_A positions PictureBox29 on PictureBox28's row, after PictureBox28's
                ' width plus 8 px. A wider first QTH line pushes this one right on the next load.
                Pic29X = PictureBox29.Location.X
                Pic29Y = PictureBox29.Location.Y
                If Not Qth_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Dim TabIndex29 As Integer
                    ' The selected tab of TabControl5 picks the box: indices 0 to 3 print
                    ' TextBox54 to TextBox57. Any other index, including -1, prints nothing for
                    ' this line.
                    TabIndex29 = TabControl5.SelectedIndex
                    ' Index 0 prints TextBox54, the box on TabControl5's first page; index 3
                    ' prints TextBox57.
                    If TabIndex29 = 0 Then
                        g.DrawString(TextBox54.Text, FontA, TextSikisakiKage, Pic29X, Pic29Y)
                        g.DrawString(TextBox54.Text, FontA, TextSikisaki, Pic29X + MojiX, Pic29Y + MojiY)
                    End If
                    If TabIndex29 = 1 Then
                        g.DrawString(TextBox55.Text, FontA, TextSikisakiKage, Pic29X, Pic29Y)
                        g.DrawString(TextBox55.Text, FontA, TextSikisaki, Pic29X + MojiX, Pic29Y + MojiY)
                    End If
                    If TabIndex29 = 2 Then
                        g.DrawString(TextBox56.Text, FontA, TextSikisakiKage, Pic29X, Pic29Y)
                        g.DrawString(TextBox56.Text, FontA, TextSikisaki, Pic29X + MojiX, Pic29Y + MojiY)
                    End If
                    If TabIndex29 = 3 Then
                        g.DrawString(TextBox57.Text, FontA, TextSikisakiKage, Pic29X, Pic29Y)
                        g.DrawString(TextBox57.Text, FontA, TextSikisaki, Pic29X + MojiX, Pic29Y + MojiY)
                    End If
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Qth_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    Dim TabIndex29 As Integer
                    ' The index is read once, so the halo and the fill always show the same box.
                    TabIndex29 = TabControl5.SelectedIndex
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                If TabIndex29 = 0 Then
                                    g.DrawString(TextBox54.Text, FontA_Src, TextSikisakiKage_Src, Pic29X + i, Pic29Y + i_Y)
                                End If
                                If TabIndex29 = 1 Then
                                    g.DrawString(TextBox55.Text, FontA_Src, TextSikisakiKage_Src, Pic29X + i, Pic29Y + i_Y)
                                End If
                                If TabIndex29 = 2 Then
                                    g.DrawString(TextBox56.Text, FontA_Src, TextSikisakiKage_Src, Pic29X + i, Pic29Y + i_Y)
                                End If
                                If TabIndex29 = 3 Then
                                    g.DrawString(TextBox57.Text, FontA_Src, TextSikisakiKage_Src, Pic29X + i, Pic29Y + i_Y)
                                End If
                            Next
                        Next
                        If TabIndex29 = 0 Then
                            g.DrawString(TextBox54.Text, FontA_Src, TextSikisaki, Pic29X + MojiY, Pic29Y + MojiY)
                        End If
                        If TabIndex29 = 1 Then
                            g.DrawString(TextBox55.Text, FontA_Src, TextSikisaki, Pic29X + MojiY, Pic29Y + MojiY)
                        End If
                        If TabIndex29 = 2 Then
                            g.DrawString(TextBox56.Text, FontA_Src, TextSikisaki, Pic29X + MojiY, Pic29Y + MojiY)
                        End If
                        If TabIndex29 = 3 Then
                            g.DrawString(TextBox57.Text, FontA_Src, TextSikisaki, Pic29X + MojiY, Pic29Y + MojiY)
                        End If
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox29        QTH/QRA            Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' HQ1 has its own enable box, but it borrows all the Qth_ font, colour and effect
            ' settings. Restyling the QTH lines restyles this element too.
            If HQ1_CheckBox1.Checked Then
                Dim FontName As String = Qth_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Qth_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Qth_TextBox8.Text))
                ' PictureBox33 is placed by QSLp_LOAD_A at (Pic33X, Pic33Y). HQ1 prints
                ' HQ1_TextBox1 there.
                Pic33X = PictureBox33.Location.X
                Pic33Y = PictureBox33.Location.Y
                If Not Qth_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(HQ1_TextBox1.Text, FontA, TextSikisakiKage, Pic33X, Pic33Y)
                    g.DrawString(HQ1_TextBox1.Text, FontA, TextSikisaki, Pic33X + MojiX, Pic33Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Qth_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(HQ1_TextBox1.Text, FontA_Src, TextSikisakiKage_Src, Pic33X + i, Pic33Y + i_Y)
                            Next
                        Next
                        g.DrawString(HQ1_TextBox1.Text, FontA_Src, TextSikisaki, Pic33X + MojiY, Pic33Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox33         UR QRA        Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' HQ2 works the same way as HQ1: it has its own enable box, uses the Qth_ style, and
            ' prints HQ2_TextBox1.
            If HQ2_CheckBox1.Checked Then
                Dim FontName As String = Qth_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If Qth_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(Qth_TextBox8.Text))
                ' PictureBox36 is placed by QSLp_LOAD_A at (Pic36X, Pic36Y).
                Pic36X = PictureBox36.Location.X
                Pic36Y = PictureBox36.Location.Y
                If Not Qth_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(HQ2_TextBox1.Text, FontA, TextSikisakiKage, Pic36X, Pic36Y)
                    g.DrawString(HQ2_TextBox1.Text, FontA, TextSikisaki, Pic36X + MojiX, Pic36Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(Qth_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(HQ2_TextBox1.Text, FontA_Src, TextSikisakiKage_Src, Pic36X + i, Pic36Y + i_Y)
                            Next
                        Next
                        g.DrawString(HQ2_TextBox1.Text, FontA_Src, TextSikisaki, Pic36X + MojiY, Pic36Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox36         Ur QTH       Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' Both QSL number elements, TextBox122 and TextBox123, depend on Qsl_CheckBox1 and use
            ' the ALL_ style.
            If Qsl_CheckBox1.Checked Then
                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' TextBox122 is drawn at PictureBox30's location, which QSLp_LOAD_A set from
                ' Pic30X and Pic30Y.
                Pic30X = PictureBox30.Location.X
                Pic30Y = PictureBox30.Location.Y
                If Not ALL_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox122.Text, FontA, TextSikisakiKage, Pic30X, Pic30Y)
                    g.DrawString(TextBox122.Text, FontA, TextSikisaki, Pic30X + MojiX, Pic30Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox122.Text, FontA_Src, TextSikisakiKage_Src, Pic30X + i, Pic30Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox122.Text, FontA_Src, TextSikisaki, Pic30X + MojiY, Pic30Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox30         QSL_No#_1         Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' Qsl_CheckBox1 is tested again here, so both numbers appear or vanish together.
            If Qsl_CheckBox1.Checked Then
                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' The second number, TextBox123, anchors at PictureBox31, on the same row as
                ' PictureBox30.
                Pic31X = PictureBox31.Location.X
                Pic31Y = PictureBox31.Location.Y
                If Not ALL_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox123.Text, FontA, TextSikisakiKage, Pic31X, Pic31Y)
                    g.DrawString(TextBox123.Text, FontA, TextSikisaki, Pic31X + MojiX, Pic31Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox123.Text, FontA_Src, TextSikisakiKage_Src, Pic31X + i, Pic31Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox123.Text, FontA_Src, TextSikisaki, Pic31X + MojiY, Pic31Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox31           QSL#_2          Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            ' Jcc_CheckBox1 controls two elements, TextBox33 here and TextBox26 below, both in the
            ' ALL_ style.
            If Jcc_CheckBox1.Checked Then
                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' TextBox33 is drawn at PictureBox34, which QSLp_LOAD_A placed at (Pic34X,
                ' Pic34Y).
                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y
                If Not ALL_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox33.Text, FontA, TextSikisakiKage, Pic34X, Pic34Y)
                    g.DrawString(TextBox33.Text, FontA, TextSikisaki, Pic34X + MojiX, Pic34Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox33.Text, FontA_Src, TextSikisakiKage_Src, Pic34X + i, Pic34Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox33.Text, FontA_Src, TextSikisaki, Pic34X + MojiY, Pic34Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox34         Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            If Jcc_CheckBox1.Checked Then
                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' TextBox26 is drawn at PictureBox35, on PictureBox34's row.
                Pic35X = PictureBox35.Location.X
                Pic35Y = PictureBox35.Location.Y
                If Not ALL_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox26.Text, FontA, TextSikisakiKage, Pic35X, Pic35Y)
                    g.DrawString(TextBox26.Text, FontA, TextSikisaki, Pic35X + MojiX, Pic35Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(TextBox26.Text, FontA_Src, TextSikisakiKage_Src, Pic35X + i, Pic35Y + i_Y)
                            Next
                        Next
                        g.DrawString(TextBox26.Text, FontA_Src, TextSikisaki, Pic35X + MojiY, Pic35Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox35            Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' The "GL: " prefix is part of the drawn string, so the shadow and the outline cover
            ' it as well.
            If GL_CheckBox1.Checked Then
                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(ALL_TextBox8.Text))
                ' PictureBox37 is placed by QSLp_LOAD_A at (Pic37X, Pic37Y).
                Pic37X = PictureBox37.Location.X
                Pic37Y = PictureBox37.Location.Y
                If Not ALL_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' With TextBox27 holding AB12, the card shows "GL: AB12"; the prefix is fixed
                    ' text ending in a space.
                    g.DrawString("GL: " + TextBox27.Text, FontA, TextSikisakiKage, Pic37X, Pic37Y)
                    g.DrawString("GL: " + TextBox27.Text, FontA, TextSikisaki, Pic37X + MojiX, Pic37Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString("GL: " + TextBox27.Text, FontA_Src, TextSikisakiKage_Src, Pic37X + i, Pic37Y + i_Y)
                            Next
                        Next
                        g.DrawString("GL: " + TextBox27.Text, FontA_Src, TextSikisaki, Pic37X + MojiY, Pic37Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox37       GL_2           Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try
        Try
            ' The free text has its own F1_ settings, so it is the only ALL_-independent element
            ' left in this part of the card.
            If F1_CheckBox1.Checked Then
                ' The free text uses the F1_ group: face from F1_TextBox1, size from F1_TextBox2,
                ' fill from F1_TextBox3, shadow from F1_TextBox8 and halo from F1_TextBox9. It
                ' prints Free_TextBox1.
                Dim FontName As String = F1_TextBox1.Text
                Dim FontSize As Single = Convert.ToSingle(F1_TextBox2.Text)
                Dim Font As FontStyle = FontStyle.Regular
                If F1_TextBox4.Text = "True" Then
                    Font = Font Or FontStyle.Bold
                Else
                    Font = Font And Not FontStyle.Bold
                End If
                If F1_TextBox5.Text = "True" Then
                    Font = Font Or FontStyle.Italic
                Else
                    Font = Font And Not FontStyle.Italic
                End If
                If F1_TextBox6.Text = "True" Then
                    Font = Font Or FontStyle.Underline
                Else
                    Font = Font And Not FontStyle.Underline
                End If
                Dim FontA As New Font(FontName, FontSize, Font)
                Dim TextSikisaki As New SolidBrush(ColorFromText(F1_TextBox3.Text))
                Dim TextSikisakiKage As New SolidBrush(ColorFromText(F1_TextBox8.Text))
                ' PictureBox38 is placed by QSLp_LOAD_A at (Pic38X, Pic38Y).
                Pic38X = PictureBox38.Location.X
                Pic38Y = PictureBox38.Location.Y
                If Not F1_CheckBox2.Checked Then
                    Dim MojiX As Integer = Convert.ToInt32(F1_NumericUpDown1.Value)
                    Dim MojiY As Integer = Convert.ToInt32(F1_NumericUpDown2.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Free_TextBox1.Text, FontA, TextSikisakiKage, Pic38X, Pic38Y)
                    g.DrawString(Free_TextBox1.Text, FontA, TextSikisaki, Pic38X + MojiX, Pic38Y + MojiY)
                Else
                    Dim TextSikisakiKage_Src As New SolidBrush(ColorFromText(F1_TextBox9.Text))
                    Dim MojiX As Integer = Convert.ToInt32(F1_NumericUpDown3.Value)
                    Dim MojiY As Integer = Convert.ToInt32(F1_NumericUpDown4.Value)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using FontA_Src As New Font(FontName, FontSize, Font)
                        For i = -MojiX To MojiX
                            For i_Y = -MojiX To MojiX
                                g.DrawString(Free_TextBox1.Text, FontA_Src, TextSikisakiKage_Src, Pic38X + i, Pic38Y + i_Y)
                            Next
                        Next
                        g.DrawString(Free_TextBox1.Text, FontA_Src, TextSikisaki, Pic38X + MojiY, Pic38Y + MojiY)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox38         FreeText_1          Error !!" + "      " + vbCrLf + "Error:" + ex.Message)
        End Try

        '32. JARL 9AREA
        '32. JARL 9AREA
        Try
            ' The six area badges are drawn only when CheckBox7 is checked. Their size is fixed at
            ' 40 x 28 in the CheckBox13 layout and 28 x 40 in the CheckBox14 layout, whatever size
            ' the badge picture boxes have. With both orientation boxes checked, each badge is
            ' drawn twice.
            If CheckBox7.Checked Then
                If CheckBox13.Checked Then
                    ' All six badges read their positions here, so each badge follows its own
                    ' picture box. PictureBox61 to PictureBox66 are not among the boxes
                    ' QSLp_LOAD_A positions.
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
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' In this layout the image sits 1 px to the right of its frame. The 2 px red
                    ' pen is centred on the 40 x 28 outline, so it reaches 1 px outside the
                    ' outline and 1 px into the image on every side.
                    g.DrawImage(PictureBox61.Image, Pic61X + 1, Pic61Y + 2, 40, 28)
                    g.DrawImage(PictureBox62.Image, Pic62X + 1, Pic62Y + 2, 40, 28)
                    g.DrawImage(PictureBox63.Image, Pic63X + 1, Pic63Y + 2, 40, 28)
                    g.DrawImage(PictureBox64.Image, Pic64X + 1, Pic64Y + 2, 40, 28)
                    g.DrawImage(PictureBox65.Image, Pic65X + 1, Pic65Y + 2, 40, 28)
                    g.DrawImage(PictureBox66.Image, Pic66X + 1, Pic66Y + 2, 40, 28)

                    ' The red 2 px pen is fixed in code and does not depend on any settings box.
                    Dim Pen61_62_63_64_65_66 As New Pen(Color.Red, 2)
                    ' For PictureBox61 at (10, 20), the frame spans x 10 to 50 and y 22 to 50,
                    ' while the image drawn above starts at (11, 22).
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic61X, Pic61Y + 2, 40, 28)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic62X, Pic62Y + 2, 40, 28)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic63X, Pic63Y + 2, 40, 28)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic64X, Pic64Y + 2, 40, 28)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic65X, Pic65Y + 2, 40, 28)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic66X, Pic66Y + 2, 40, 28)
                    Pen61_62_63_64_65_66.Dispose()
                End If
                If CheckBox14.Checked Then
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
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' In this layout the image and its frame share the same rectangle, 2 px right
                    ' of the picture box's Location.
                    g.DrawImage(PictureBox61.Image, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawImage(PictureBox62.Image, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawImage(PictureBox63.Image, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawImage(PictureBox64.Image, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawImage(PictureBox65.Image, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawImage(PictureBox66.Image, Pic66X + 2, Pic66Y, 28, 40)

                    Dim Pen61_62_63_64_65_66 As New Pen(Color.Red, 2)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawRectangle(Pen61_62_63_64_65_66, Pic66X + 2, Pic66Y, 28, 40)
                    Pen61_62_63_64_65_66.Dispose()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox61/62/63/64/65/66     JARL           Error !!" + "    " + vbCrLf + "Error:" + ex.Message)
        End Try

        '26. QSO DATA Waku マス 事
        '26. QSO DATA Waku マス 事
        '*****************************************************************************************************
        Try
            ' ComboBox3.Text must match exactly, case included, so any text other than Type_A to
            ' Type_F draws no grid. The grid colour comes from TextBox213 and the pen width from
            ' TextBox162.
            If ComboBox3.Text = "Type_A" Then
                ' The grid anchors at PictureBox47's current location; QSLp_LOAD_A placed that box
                ' at (Pic47X, Pic47Y).
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                Dim BrushWaku_A As New SolidBrush(ColorFromText(TextBox213.Text))
                ' CInt rounds halves to even, so "2.5" gives 2 and "3.5" gives 4. Empty or
                ' non-numeric text throws InvalidCastException; the Catch below reports it and
                ' only the grid is skipped.
                Dim Pen_tei_Type As Integer = CInt(TextBox162.Text)
                ' Unlike the card frame, the grid has no width-specific inset, so its strokes are
                ' centred on the nominal lines.
                Dim WakuA As New Pen(BrushWaku_A, Pen_tei_Type)
                ' Type_A is a 500 x 90 box split into three 30 px rows at +30 and +60. The column
                ' lines run only from +30 to +90, so the top row stays a single wide cell.
                g.DrawRectangle(WakuA, Pic47X, Pic47Y + 0, 500, 90)
                ' The row lines at +30 and +60 split the 90 px height into three equal bands: 0 to
                ' 30, 30 to 60 and 60 to 90.
                g.DrawLine(WakuA, Pic47X, Pic47Y + 30, Pic47X + 500, Pic47Y + 30)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 60, Pic47X + 500, Pic47Y + 60)

                ' The column lines stand at THW_Get_MY, 200, 285 and 410 from the left. The last
                ' cell runs from 410 to the box's right edge at 500, so it is 90 px wide.
                g.DrawLine(WakuA, Pic47X + THW_Get_MY, Pic47Y + 30, Pic47X + THW_Get_MY, Pic47Y + 90)
                g.DrawLine(WakuA, Pic47X + 200, Pic47Y + 30, Pic47X + 200, Pic47Y + 90)
                g.DrawLine(WakuA, Pic47X + 285, Pic47Y + 30, Pic47X + 285, Pic47Y + 90)
                g.DrawLine(WakuA, Pic47X + 410, Pic47Y + 30, Pic47X + 410, Pic47Y + 90)
                WakuA.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("QSO  Data  Waku_A          Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            If ComboBox3.Text = "Type_B" Then
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                Dim BrushWaku_A As New SolidBrush(ColorFromText(TextBox213.Text))
                Dim Pen_tei_Type As Integer = CInt(TextBox162.Text)
                Dim WakuA As New Pen(BrushWaku_A, Pen_tei_Type)
                ' Type_B is a 200 px line at the top, then a 500 x 60 box starting THW_QSL below
                ' it, split by a line at +40. The column lines run from the top of the box down to
                ' +70.
                g.DrawLine(WakuA, Pic47X, Pic47Y, Pic47X + 200, Pic47Y)
                ' The box starts THW_QSL below the top line and is 60 high, so its bottom is at
                ' THW_QSL + 60. The row line sits at the fixed +40, and the columns end at the
                ' fixed +70.
                g.DrawRectangle(WakuA, Pic47X, Pic47Y + THW_QSL, 500, 60)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 40, Pic47X + 500, Pic47Y + 40)
                ' The columns use the same x positions as in Type_A: THW_Get_MY, 200, 285 and 410.
                g.DrawLine(WakuA, Pic47X + THW_Get_MY, Pic47Y + THW_QSL, Pic47X + THW_Get_MY, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X + 200, Pic47Y + THW_QSL, Pic47X + 200, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X + 285, Pic47Y + THW_QSL, Pic47X + 285, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X + 410, Pic47Y + THW_QSL, Pic47X + 410, Pic47Y + 70)
                WakuA.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("QSO  Data  Waku_B          Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            If ComboBox3.Text = "Type_C" Then
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                Dim BrushWaku_A As New SolidBrush(ColorFromText(TextBox213.Text))
                Dim Pen_tei_Type As Integer = CInt(TextBox162.Text)
                Dim WakuA As New Pen(BrushWaku_A, Pen_tei_Type)
                ' Type_C is a 200 x 190 box cut into rows at +40, +70, +THW_Get_CALL, +130 and
                ' +160, with no column lines.
                g.DrawRectangle(WakuA, Pic47X, Pic47Y + 0, 200, 190)
                ' The rows at +40 and +70 are fixed, the third follows THW_Get_CALL, and the last
                ' two are at +130 and +160. With the box ending at +190, the last two bands are
                ' each 30 high.
                g.DrawLine(WakuA, Pic47X, Pic47Y + 40, Pic47X + 200, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 70, Pic47X + 200, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X, Pic47Y + THW_Get_CALL, Pic47X + 200, Pic47Y + THW_Get_CALL)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 130, Pic47X + 200, Pic47Y + 130)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 160, Pic47X + 200, Pic47Y + 160)
                WakuA.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("QSO  Data  Waku_C          Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            If ComboBox3.Text = "Type_D" Then
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                Dim BrushWaku_A As New SolidBrush(ColorFromText(TextBox213.Text))
                Dim Pen_tei_Type As Integer = CInt(TextBox162.Text)
                Dim WakuA As New Pen(BrushWaku_A, Pen_tei_Type)
                ' The first six drawing calls repeat Type_C exactly, so any change to Type_C's
                ' rows must be made here as well.
                g.DrawRectangle(WakuA, Pic47X, Pic47Y + 0, 200, 190)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 40, Pic47X + 200, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 70, Pic47X + 200, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X, Pic47Y + THW_Get_CALL, Pic47X + 200, Pic47Y + THW_Get_CALL)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 130, Pic47X + 200, Pic47Y + 130)
                g.DrawLine(WakuA, Pic47X, Pic47Y + 160, Pic47X + 200, Pic47Y + 160)

                ' Type_D is Type_C plus one divider 88 px from the left edge, running from the
                ' first row line at +40 down to the bottom at +190.
                g.DrawLine(WakuA, Pic47X + 88, Pic47Y + 40, Pic47X + 88, Pic47Y + 190)
                WakuA.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("QSO  Data  Waku_D          Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            If ComboBox3.Text = "Type_E" Then
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                Dim BrushWaku_A As New SolidBrush(ColorFromText(TextBox213.Text))
                Dim Pen_tei_Type As Integer = CInt(TextBox162.Text)
                Dim WakuA As New Pen(BrushWaku_A, Pen_tei_Type)
                ' Type_E draws no box, only underlines: a 200 px top line, then pairs of short
                ' lines at +40 and +70 under each field, with gaps between the fields.
                g.DrawLine(WakuA, Pic47X, Pic47Y, Pic47X + 200, Pic47Y)
                ' The first pair of underlines runs from THW_ALL to THW_Get_MY, and the second
                ' pair from THW_Get_ALL to 198.
                g.DrawLine(WakuA, Pic47X + THW_ALL, Pic47Y + 40, Pic47X + THW_Get_MY, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X + THW_ALL, Pic47Y + 70, Pic47X + THW_Get_MY, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X + THW_Get_ALL, Pic47Y + 40, Pic47X + 198, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X + THW_Get_ALL, Pic47Y + 70, Pic47X + 198, Pic47Y + 70)

                ' The later pairs are fixed at 208 to 273, 285 to 380 and 390 to 460, at +40 and
                ' +70, leaving gaps of 12 and 10 px between the fields.
                g.DrawLine(WakuA, Pic47X + 208, Pic47Y + 40, Pic47X + 273, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X + 208, Pic47Y + 70, Pic47X + 273, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X + 285, Pic47Y + 40, Pic47X + 380, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X + 285, Pic47Y + 70, Pic47X + 380, Pic47Y + 70)
                g.DrawLine(WakuA, Pic47X + 390, Pic47Y + 40, Pic47X + 460, Pic47Y + 40)
                g.DrawLine(WakuA, Pic47X + 390, Pic47Y + 70, Pic47X + 460, Pic47Y + 70)
                WakuA.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("QSO  Data  Waku_E         Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        Try
            If ComboBox3.Text = "Type_F" Then
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y

                Dim BrushWaku_A As New SolidBrush(ColorFromText(TextBox213.Text))
                Dim Pen_tei_Type As Integer = CInt(TextBox162.Text)
                Dim WakuF As New Pen(BrushWaku_A, Pen_tei_Type)
                ' Type_F draws ellipses instead of lines: one 200 x 40 ellipse at the top, then
                ' five ellipses THW_GetTEISEI wide and 60 high, starting at 0, THW_Get_CALL, 200,
                ' 300 and 400.
                g.DrawEllipse(WakuF, Pic47X + 0, Pic47Y + 0, 200, 40)
                ' The five lower ellipses share one width, THW_GetTEISEI. Each starts 40 px down
                ' and is 60 high, so each spans 40 to 100 vertically.
                g.DrawEllipse(WakuF, Pic47X + 0, Pic47Y + 40, THW_GetTEISEI, 60)
                g.DrawEllipse(WakuF, Pic47X + THW_Get_CALL, Pic47Y + 40, THW_GetTEISEI, 60)
                ' The ellipses starting at 200, 300 and 400 are 100 px apart, so an ellipse wider
                ' than 100 overlaps its neighbour.
                g.DrawEllipse(WakuF, Pic47X + 200, Pic47Y + 40, THW_GetTEISEI, 60)
                g.DrawEllipse(WakuF, Pic47X + 300, Pic47Y + 40, THW_GetTEISEI, 60)
                g.DrawEllipse(WakuF, Pic47X + 400, Pic47Y + 40, THW_GetTEISEI, 60)
                WakuF.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("QSO  Data  Waku_F          Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try

        '*****************************************************************************************************

        Try
            ' Label45's text is drawn last, so it sits above everything at the card's top-left
            ' corner. It uses a fixed 8.25 pt face in black, independent of every settings box.
            Dim Font8 As New Font("Microsoft Sans Serif", 8.25)
            ' The text is drawn at the bitmap's origin, not at Pic1X and Pic1Y, so it does not
            ' follow a shifted background.
            g.DrawString(Label45.Text, Font8, Brushes.Black, 0, 0)
            ' g is disposed here, so any later drawing must first create a new Graphics.
            ' Me.Refresh repaints the form, so PictureBox1 shows the finished card.
            g.Dispose()
            ' Disposal and refresh share this Try with DrawString. A failure in that call skips
            ' both, and PictureBox1 keeps its previous on-screen paint until something else
            ' repaints it.
            Me.Refresh()
        Catch ex As Exception
            MessageBox.Show("Ver  Label45          Error ! !" + "     " + vbCrLf + "Error:" + ex.Message)
        End Try


    End Sub
End Class
