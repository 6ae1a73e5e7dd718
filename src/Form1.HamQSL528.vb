Imports System.IO
Imports System.Security.Cryptography
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Net.Sockets
Imports Microsoft
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports system.windows.forms
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.CompilerServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders the 528x336 card onto PictureBox1's image and saves it as
    ''' HamQSL528_&lt;eQSL_No&gt;.jpg under MyPath_exe\HamQSL, then moves eQSL_No on. Most steps
    ''' have their own Try, so a failing element is reported and skipped while the rest of the card
    ''' is still drawn.
    ''' </summary>
    Private Sub HamQSL_528x336_SET()


        ' Keeps the original images so they can be put back at the end. PictureBox1.Image is
        ' replaced by the rendered bitmap below.
        PictureBox7.Image = PictureBox1.Image
        ' The PictureBox2 and PictureBox3 images are kept beside PictureBox1's. The end of the
        ' method assigns all five back in the same pairs.
        PictureBox8.Image = PictureBox2.Image
        PictureBox9.Image = PictureBox3.Image
        ' PictureBox40 and PictureBox42 are kept the same way, although this method only reads
        ' their images to draw them.
        PictureBox41.Image = PictureBox40.Image
        PictureBox43.Image = PictureBox42.Image


        ' This open sits outside every Try, so a missing or locked Pic1_Jpg throws out of the
        ' method before anything is drawn or saved.
        Dim fs As New System.IO.FileStream(Pic1_Jpg, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' The file is opened only to read the picture size. The stream is closed before any
        ' drawing starts, so the file is not held open while the card is built.
        Dim iWidth1 As Int32 = Bitmap.FromStream(fs).Width
        Dim iHeight1 As Int32 = Bitmap.FromStream(fs).Height
        ' Closing here releases the read handle on Pic1_Jpg before the long drawing steps below
        ' run.
        fs.Close()
        fs = Nothing


        ' Errors in this step are swallowed with no message, unlike the steps below.
        Try
            ' Both branches below replace PictureBox1.Image itself, which is why that image was
            ' copied to PictureBox7 first.
            With PictureBox1

                ' Both branches bind g to a new bitmap. Every later step draws through g, and
                ' the file saved is whatever PictureBox1.Image holds at that point.
                If CheckBox13.Checked = True Then  ''pictureBox12  WallpaperON


                    ' Fixed card size, matching the "HamQSL528_" file prefix.
                    Dim W1 As Integer = 528
                    Dim H1 As Integer = 336

                    ' New Bitmap(image, width, height) stretches the current picture to the card
                    ' size without keeping its aspect ratio. A 1056 by 672 background is halved on
                    ' both axes, and a 600 by 600 one is squeezed vertically.
                    .Image = New Bitmap(PictureBox1.Image, W1, H1)
                    ' The graphics object made here draws straight into the new bitmap held in
                    ' PictureBox1.Image, so every later step changes that bitmap in place.
                    g = Graphics.FromImage(.Image)
                    ' Pic1X and Pic1Y are only assigned further down, in the border step, so this
                    ' draw uses whatever they held when the method began.
                    g.DrawImage(PictureBox1.Image, Pic1X, Pic1Y, W1, H1)

                Else
                    ' A portrait card gets the same canvas turned, 336 by 528.
                    .Image = New Bitmap(PictureBox1.Image, 336, 528)
                    g = Graphics.FromImage(.Image)
                End If

            End With
        Catch ex As Exception

        End Try

        Try
            ' PictureBox2's image and its frame are put on the card only while P2_CheckBox1 is
            ' ticked.
            If P2_CheckBox1.Checked = True Then
                ' Form positions and sizes are scaled by 0.9 onto the card. A box at (100, 50)
                ' sized 200x120 is drawn at (90, 45) sized 180x108.
                Pic2X = PictureBox2.Location.X * 0.9
                Pic2Y = PictureBox2.Location.Y * 0.9
                ' The image is stretched into the scaled box, so its proportions on the card match
                ' the box on the form. If PictureBox2.Image is Nothing, DrawImage throws, and the
                ' Catch skips both this picture and its frame.
                g.DrawImage(PictureBox2.Image, Pic2X, Pic2Y, (PictureBox2.Width * 0.9F), (PictureBox2.Height * 0.9F))

                Dim myBrush As New SolidBrush(ColorFromText(TextBox211.Text))
                ' The spinner's Decimal value is rounded to a whole number when assigned to
                ' Integer, so only whole pen widths reach the tests below.
                Dim PenW As Integer = P2_NumericUpDown1.Value
                Dim myPen = New Pen(myBrush, PenW)
                ' A width of 0 gives only a zero-size rectangle at the card's top-left corner, not
                ' a frame around the picture.
                If PenW = 0 Then g.DrawRectangle(myPen, 0, 0, 0, 0)
                ' The frame is pushed outward as the pen widens: 1 px for widths 1 and 2, 2 px for
                ' 3 and 4, and 3 px for 5. GDI+ centres the pen on the rectangle edge, so this
                ' shift keeps the frame mostly outside the picture. Widths above 5 draw no frame
                ' here.
                If PenW = 1 Then g.DrawRectangle(myPen, Pic2X - 1, Pic2Y - 1, (PictureBox2.Width * 0.9F) + 1, (PictureBox2.Height * 0.9F) + 1)
                If PenW = 2 Then g.DrawRectangle(myPen, Pic2X - 1, Pic2Y - 1, (PictureBox2.Width * 0.9F) + 2, (PictureBox2.Height * 0.9F) + 2)
                ' For example, the box drawn at (90, 45) sized 180x108 gets a frame at (88, 43)
                ' sized 183x111 with width 3.
                If PenW = 3 Then g.DrawRectangle(myPen, Pic2X - 2, Pic2Y - 2, (PictureBox2.Width * 0.9F) + 3, (PictureBox2.Height * 0.9F) + 3)
                If PenW = 4 Then g.DrawRectangle(myPen, Pic2X - 2, Pic2Y - 2, (PictureBox2.Width * 0.9F) + 4, (PictureBox2.Height * 0.9F) + 4)
                If PenW = 5 Then g.DrawRectangle(myPen, Pic2X - 3, Pic2Y - 3, (PictureBox2.Width * 0.9F) + 5, (PictureBox2.Height * 0.9F) + 5)
                ' The pen is disposed at the end of the step, whether or not a frame was drawn.
                myPen.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox2_Error !! " + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' PictureBox3 goes through the same steps as PictureBox2, with P3_CheckBox1,
            ' TextBox212 and P3_NumericUpDown1 in place of the P2 controls. It is drawn second, so
            ' it lies over PictureBox2 where the two overlap.
            If P3_CheckBox1.Checked = True Then

                Pic3X = PictureBox3.Location.X * 0.9
                Pic3Y = PictureBox3.Location.Y * 0.9
                ' Pic3X and Pic3Y keep the scaled position after this call, as Pic2X and Pic2Y do.
                g.DrawImage(PictureBox3.Image, Pic3X, Pic3Y, (PictureBox3.Width * 0.9F), (PictureBox3.Height * 0.9F))

                Dim myBrush As New SolidBrush(ColorFromText(TextBox212.Text))
                Dim PenW As Integer = P3_NumericUpDown1.Value
                Dim myPen = New Pen(myBrush, PenW)
                If PenW = 0 Then g.DrawRectangle(myPen, 0, 0, 0, 0)
                If PenW = 1 Then g.DrawRectangle(myPen, Pic3X - 1, Pic3Y - 1, (PictureBox3.Width * 0.9F) + 1, (PictureBox3.Height * 0.9F) + 1)
                If PenW = 2 Then g.DrawRectangle(myPen, Pic3X - 1, Pic3Y - 1, (PictureBox3.Width * 0.9F) + 2, (PictureBox3.Height * 0.9F) + 2)
                If PenW = 3 Then g.DrawRectangle(myPen, Pic3X - 2, Pic3Y - 2, (PictureBox3.Width * 0.9F) + 3, (PictureBox3.Height * 0.9F) + 3)
                If PenW = 4 Then g.DrawRectangle(myPen, Pic3X - 2, Pic3Y - 2, (PictureBox3.Width * 0.9F) + 4, (PictureBox3.Height * 0.9F) + 4)
                ' Width 5 shifts the frame 3 px outward and widens it by 5. Any width above 5
                ' draws no frame, but the picture itself has already been drawn.
                If PenW = 5 Then g.DrawRectangle(myPen, Pic3X - 3, Pic3Y - 3, (PictureBox3.Width * 0.9F) + 5, (PictureBox3.Height * 0.9F) + 5)
                myPen.Dispose()

            Else
            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox3 Error !! " + vbCrLf + "Error:" & ex.Message)
        End Try

        ' This border step has no Try, so an error here ends the method before the card is saved.
        ' Unlike the outward frames around PictureBox2 and PictureBox3, this frame is inset
        ' further as the pen widens, which keeps it inside the background. A width that matches
        ' none of the listed values draws no frame.
        If (CheckBox18.Checked = True) Then

            ' Pic1X and Pic1Y are set here from PictureBox1's form position, and the background
            ' draw in the next call uses them. For example, PictureBox1 at (10, 20) sized 600x380
            ' gives a frame origin of (9, 18) and a base size of 540x342.
            Pic1X = PictureBox1.Location.X * 0.9
            Pic1Y = PictureBox1.Location.Y * 0.9

            Dim myBrush As New SolidBrush(ColorFromText(TextBox210.Text))
            ' NumericUpDown1 sets the border width. As with the picture frames, the Decimal is
            ' rounded to an Integer.
            Dim PenW As Integer = NumericUpDown1.Value
            Dim myPen = New Pen(myBrush, PenW)

            If PenW = 0 Then
                g.DrawRectangle(myPen, 0, 0, 0, 0)
            End If

            If PenW = 1 Then
                ' Widths 1 and 2 share one rectangle. In the example above it sits at (9, 18) and
                ' is sized 542x344.
                g.DrawRectangle(myPen, Pic1X + 0, Pic1Y + 0, (PictureBox1.Width * 0.9F) + 2, (PictureBox1.Height * 0.9F) + 2)
            End If

            If PenW = 2 Then
                g.DrawRectangle(myPen, Pic1X + 0, Pic1Y + 0, (PictureBox1.Width * 0.9F) + 2, (PictureBox1.Height * 0.9F) + 2)
            End If

            If PenW = 3 Then
                ' Widths 3 and 4 use the unshifted base rectangle, which is (9, 18) sized 540x342
                ' in the example.
                g.DrawRectangle(myPen, Pic1X + 0, Pic1Y + 0, (PictureBox1.Width * 0.9F) - 0, (PictureBox1.Height * 0.9F) - 0)
            End If

            If PenW = 4 Then
                g.DrawRectangle(myPen, Pic1X + 0, Pic1Y + 0, (PictureBox1.Width * 0.9F) - 0, (PictureBox1.Height * 0.9F) - 0)
            End If

            If PenW = 5 Then
                ' Widths 5 and 6 move the origin in by 1 and shrink the size by 2, giving (10, 19)
                ' sized 538x340 in the example.
                g.DrawRectangle(myPen, Pic1X + 1, Pic1Y + 1, (PictureBox1.Width * 0.9F) - 2, (PictureBox1.Height * 0.9F) - 2)
            End If

            If PenW = 6 Then
                g.DrawRectangle(myPen, Pic1X + 1, Pic1Y + 1, (PictureBox1.Width * 0.9F) - 2, (PictureBox1.Height * 0.9F) - 2)
            End If

            If PenW = 7 Then
                ' Widths 7 and 8 keep the 1 px inset but shrink the size by 4. Width 9 below moves
                ' the inset to 2 px with the same shrink.
                g.DrawRectangle(myPen, Pic1X + 1, Pic1Y + 1, (PictureBox1.Width * 0.9F) - 4, (PictureBox1.Height * 0.9F) - 4)
            End If

            If PenW = 8 Then
                g.DrawRectangle(myPen, Pic1X + 1, Pic1Y + 1, (PictureBox1.Width * 0.9F) - 4, (PictureBox1.Height * 0.9F) - 4)
            End If

            If PenW = 9 Then
                g.DrawRectangle(myPen, Pic1X + 2, Pic1Y + 2, (PictureBox1.Width * 0.9F) - 4, (PictureBox1.Height * 0.9F) - 4)
            End If

            ' From here on, widths are matched against THW_ fields instead of literal numbers, so
            ' the rectangle a width gets depends on those fields' values. If two of them are
            ' equal, both tests match and the later rectangle is drawn over the earlier one.
            If PenW = THW_QSL Then
                g.DrawRectangle(myPen, Pic1X + 2, Pic1Y + 2, (PictureBox1.Width * 0.9F) - 6, (PictureBox1.Height * 0.9F) - 6)
            End If

            If PenW = THW_NAME Then
                g.DrawRectangle(myPen, Pic1X + 2, Pic1Y + 2, (PictureBox1.Width * 0.9F) - 6, (PictureBox1.Height * 0.9F) - 6)
            End If

            If PenW = THW_QTH Then
                g.DrawRectangle(myPen, Pic1X + 3, Pic1Y + 3, (PictureBox1.Width * 0.9F) - 6, (PictureBox1.Height * 0.9F) - 6)
            End If

            If PenW = THW_REMARKS1 Then
                g.DrawRectangle(myPen, Pic1X + 3, Pic1Y + 3, (PictureBox1.Width * 0.9F) - 8, (PictureBox1.Height * 0.9F) - 8)
            End If

            If PenW = THW_REMARKS2 Then
                g.DrawRectangle(myPen, Pic1X + 3, Pic1Y + 3, (PictureBox1.Width * 0.9F) - 8, (PictureBox1.Height * 0.9F) - 8)
            End If

            If PenW = THW_ALL Then
                g.DrawRectangle(myPen, Pic1X + 3, Pic1Y + 3, (PictureBox1.Width * 0.9F) - 8, (PictureBox1.Height * 0.9F) - 8)
            End If

            ' Only the pen is released here. The frame stays drawn on the card bitmap.
            myPen.Dispose()

        End If


        ' PictureBox40 and PictureBox42 are drawn after the background frame, so they lie over it.
        ' PictureBox2 and PictureBox3 are drawn before it.
        Try
            ' PictureBox40 is drawn only while Obi1_CheckBox1 is ticked, and it gets no frame of
            ' its own.
            If Obi1_CheckBox1.Checked = True Then
                Pic40X = PictureBox40.Location.X * 0.9
                Pic40Y = PictureBox40.Location.Y * 0.9
                ' Declaring these as Integer rounds the scaled size to whole pixels. For example,
                ' a width of 101 becomes 91 (90.9).
                Dim P40_W As Integer = PictureBox40.Size.Width * 0.9
                Dim P40_H As Integer = PictureBox40.Size.Height * 0.9

                ' An image of Nothing makes DrawImage throw. The Catch reports it without stopping
                ' the later steps.
                g.DrawImage(PictureBox40.Image, Pic40X, Pic40Y, P40_W, P40_H)

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox40 Error !!" + vbCrLf + "Error:" & ex.Message)
        End Try

        Try
            If Obi2_CheckBox1.Checked = True Then
                Pic42X = PictureBox42.Location.X * 0.9
                Pic42Y = PictureBox42.Location.Y * 0.9
                ' Width and Size.Width give the same value, so PictureBox42 is scaled exactly as
                ' PictureBox40 is.
                Dim P42_W As Integer = PictureBox42.Width * 0.9
                Dim P42_H As Integer = PictureBox42.Height * 0.9

                ' PictureBox42 is drawn after PictureBox40, so it covers it where they overlap.
                g.DrawImage(PictureBox42.Image, Pic42X, Pic42Y, P42_W, P42_H)


            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox42 Error !!" + vbCrLf + "Error:" & ex.Message)
        End Try

        Try


            ' Each text element below follows the same pattern. It takes its font, colours and
            ' offsets from its own group of controls and is drawn at 0.9 of its marker box's form
            ' position. Later elements are drawn over earlier ones.
            If Conf_CheckBox1.Checked = True Then
                ' If the family name is not an installed font, the Font constructor falls back to
                ' a default family instead of failing. A mistyped name therefore changes the look
                ' without showing an error.
                Dim fname As String = Conf_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(Conf_TextBox2.Text)
                ' The font size is scaled by 0.9 and rounded to a whole point: 12 becomes 11
                ' (10.8) and 10 becomes 9. Empty or non-numeric text makes Convert.ToSingle throw,
                ' and the Catch below then reports it and skips this element. A size that rounds
                ' to 0 makes the Font constructor throw in the same way.
                fsize = CInt(fsize * 0.9)
                ' fstyle starts at Regular, which has no flags set, so each Else branch below
                ' clears a flag that was never set and leaves the value unchanged. The result
                ' depends only on which of the three boxes hold True.
                Dim fstyle As FontStyle = FontStyle.Regular
                ' Only the exact text "True" sets a style flag. Any other text, including "true",
                ' clears it.
                If Conf_TextBox4.Text = "True" Then
                    ' With all three boxes True, the style is Bold Or Italic Or Underline, which
                    ' is 1 + 2 + 4 = 7.
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If Conf_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If Conf_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                ' Color.FromName with a name that is not a known color gives a Color whose ARGB
                ' parts are all zero. That color is fully transparent, so text drawn with it does
                ' not show.
                Dim br As New SolidBrush(ColorFromText(Conf_TextBox3.Text))
                ' br draws the main text and br2 draws the shadow copy. The outline colour is read
                ' separately below.
                Dim br2 As New SolidBrush(ColorFromText(Conf_TextBox8.Text))

                ' PictureBox4 on the form marks where this text goes, and only its location is
                ' used, scaled by 0.9. A box at (50, 200) puts the text at (45, 180).
                Pic4X = PictureBox4.Location.X * 0.9
                Pic4Y = PictureBox4.Location.Y * 0.9

                ' Conf_CheckBox2 chooses between a two-copy shadow (unticked) and a ring outline
                ' (ticked). The two modes read different offset spinners.
                If Conf_CheckBox2.Checked = False Then
                    ' Offsets are scaled by 0.9 and rounded to whole pixels when assigned to
                    ' Integer: 3 becomes 3 (2.7) and 2 becomes 2 (1.8).
                    Dim X As Integer = (Convert.ToDouble(Conf_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Conf_NumericUpDown2.Value) * 0.9)
                    ' The anti-alias hint set here stays on the graphics object for every later
                    ' DrawString, including the Label45 line at the end.
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' Shadow mode draws the br2 copy first at the box position and the br copy
                    ' last, offset by (X, Y). The main text therefore always sits on top of its
                    ' shadow.
                    g.DrawString(TextBox1.Text, fhont, br2, Pic4X, Pic4Y)
                    g.DrawString(TextBox1.Text, fhont, br, Pic4X + X, Pic4Y + Y)
                Else
                    Dim sa As Integer = 3
                    Dim sb As Integer = 0
                    ' br9 is the outline colour. It is only used in this mode, so Conf_TextBox9
                    ' has no effect while shadow mode is chosen.
                    Dim br9 As New SolidBrush(ColorFromText(Conf_TextBox9.Text))
                    ' Outline mode reads Conf_NumericUpDown3 and 4. X sets the ring radius and Y
                    ' sets the offset of the main text.
                    Dim X As Integer = (Convert.ToDouble(Conf_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Conf_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' This Font is disposed when the Using block ends, so it lives only for the
                    ' outline passes and the final draw.
                    Using font As New Font(fname, fsize, fstyle)
                        ' Outline mode stamps the text in br9 at every offset from -X to X on both
                        ' axes, which is (2X+1)² DrawString calls. A scaled offset of 3 gives 49
                        ' calls for this one element, so the render slows quadratically as the
                        ' offset grows. A negative X leaves both loops empty and draws no outline.
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                ' Each stamp draws the full string in br9. If that colour is
                                ' partly transparent, overlapping stamps blend over one another
                                ' and the ring comes out denser near the glyphs.
                                g.DrawString(TextBox1.Text, font, br9, Pic4X + a, Pic4Y + b) 'drop
                            Next
                        Next
                        ' The main text is moved by Y on both axes. With X 3 and Y 1, the ring
                        ' spans -3 to 3 around the box position and the text sits at +1, +1 inside
                        ' it.
                        g.DrawString(TextBox1.Text, font, br, Pic4X + Y, Pic4Y + Y)
                    End Using
                End If
            Else
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox4 Error !!" + vbCrLf + "Error:" & ex.Message)
        End Try


        ' This line has no enable box, so it is drawn on every card.
        Try
            ' This element takes its style from the My_ controls and its text from MyT_TextBox1,
            ' and is placed at the PictureBox5 position.
            Dim fname As String = My_TextBox1.Text
            ' An empty or non-numeric My_TextBox2 makes this throw, and then this line is left off
            ' the card even though it has no enable box.
            Dim fsize As Single = Convert.ToSingle(My_TextBox2.Text)
            fsize = CInt(fsize * 0.9)
            Dim fstyle As FontStyle = FontStyle.Regular
            If My_TextBox4.Text = "True" Then
                fstyle = fstyle Or FontStyle.Bold
            Else
                fstyle = fstyle And Not FontStyle.Bold
            End If
            If My_TextBox5.Text = "True" Then
                fstyle = fstyle Or FontStyle.Italic
            Else
                fstyle = fstyle And Not FontStyle.Italic
            End If
            If My_TextBox6.Text = "True" Then
                fstyle = fstyle Or FontStyle.Underline
            Else
                fstyle = fstyle And Not FontStyle.Underline
            End If
            ' object
            Dim fhont As New Font(fname, fsize, fstyle)
            Dim br As New SolidBrush(ColorFromText(My_TextBox3.Text))
            Dim br2 As New SolidBrush(ColorFromText(My_TextBox8.Text))

            ' The scaled PictureBox5 position is stored in Pic5X and Pic5Y, so they still hold it
            ' after the method returns.
            Pic5X = PictureBox5.Location.X * 0.9
            Pic5Y = PictureBox5.Location.Y * 0.9

            ' My_CheckBox2 chooses shadow or outline, as it does for the first text element.
            If My_CheckBox2.Checked = False Then
                Dim X As Integer = (Convert.ToDouble(My_NumericUpDown1.Value) * 0.9)
                Dim Y As Integer = (Convert.ToDouble(My_NumericUpDown2.Value) * 0.9)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                ' My_CheckBox3 adds the "de " prefix, and both the shadow and the outline paths
                ' honour it.
                If My_CheckBox3.Checked = True Then
                    ' With MyT_TextBox1 holding "ABC", the card shows "de ABC" in both the shadow
                    ' and the main copy.
                    g.DrawString("de " + MyT_TextBox1.Text, fhont, br2, Pic5X, Pic5Y)
                    g.DrawString("de " + MyT_TextBox1.Text, fhont, br, Pic5X + X, Pic5Y + Y)
                Else
                    g.DrawString(MyT_TextBox1.Text, fhont, br2, Pic5X, Pic5Y)
                    g.DrawString(MyT_TextBox1.Text, fhont, br, Pic5X + X, Pic5Y + Y)
                End If

            Else
                ' The outline brush comes from My_TextBox9. The ring size and text offset come
                ' from My_NumericUpDown3 and 4.
                Dim br9 As New SolidBrush(ColorFromText(My_TextBox9.Text))
                Dim X As Integer = (Convert.ToDouble(My_NumericUpDown3.Value) * 0.9)
                Dim Y As Integer = (Convert.ToDouble(My_NumericUpDown4.Value) * 0.9)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                Using font As New Font(fname, fsize, fstyle)
                    For a As Integer = -X To X
                        For b As Integer = -X To X
                            ' The prefix is checked on every pass, so the ring stamps and the
                            ' final draw use the same text as long as the box keeps its state.
                            If My_CheckBox3.Checked = True Then
                                g.DrawString("de " + MyT_TextBox1.Text, font, br9, Pic5X + a, Pic5Y + b) 'drop
                            Else
                                g.DrawString(MyT_TextBox1.Text, font, br9, Pic5X + a, Pic5Y + b) 'drop
                            End If
                        Next
                    Next
                    If My_CheckBox3.Checked = True Then
                        g.DrawString("de " + MyT_TextBox1.Text, font, br, Pic5X + Y, Pic5Y + Y)
                    Else
                        g.DrawString(MyT_TextBox1.Text, font, br, Pic5X + Y, Pic5Y + Y)
                    End If
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox5 Error !! " + vbCrLf + "Error:" & ex.Message)
        End Try


        ' Both remarks lines use the Rem_ settings and the single Rem_CheckBox1, so they are
        ' turned on and styled together.
        Try

            ' Rem_CheckBox1 gates this line. The text is TextBox118, placed at the PictureBox24
            ' position.
            If Rem_CheckBox1.Checked = True Then

                Dim fname As String = Rem_TextBox1.Text
                ' A non-numeric Rem_TextBox2 fails here for this line and again for the second
                ' remarks line. Both lines are then left off and two messages appear.
                Dim fsize As Single = Convert.ToSingle(Rem_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular

                If Rem_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If

                If Rem_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If

                If Rem_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If

                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(Rem_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(Rem_TextBox8.Text))

                ' PictureBox24 marks the first remarks line. A box at (20, 300) puts the line at
                ' (18, 270).
                Pic24X = PictureBox24.Location.X * 0.9
                Pic24Y = PictureBox24.Location.Y * 0.9

                ' Shadow mode uses Rem_NumericUpDown1 and 2 as the X and Y shift of the main text
                ' from its shadow. A shift of 0, 0 draws the main copy straight over the shadow
                ' and hides it.
                If Rem_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(Rem_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Rem_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox118.Text, fhont, br2, Pic24X, Pic24Y)
                    g.DrawString(TextBox118.Text, fhont, br, Pic24X + X, Pic24Y + Y)
                Else

                    Dim br9 As New SolidBrush(ColorFromText(Rem_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(Rem_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Rem_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        ' A scaled radius of 0 leaves a single stamp at the box position. If Y is
                        ' also 0, the main text then covers that stamp completely.
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(TextBox118.Text, font, br9, Pic24X + a, Pic24Y + b) 'drop
                            Next
                        Next
                        g.DrawString(TextBox118.Text, font, br, Pic24X + Y, Pic24Y + Y)
                    End Using
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox24_Remarks-1  Error !!     " + vbCrLf + "Error:" & ex.Message)
        End Try


        ' Uses the same settings as the first remarks line; only the text and the marker box
        ' differ.
        Try
            ' The same Rem_CheckBox1 gates this line, so the two remarks lines are always shown or
            ' hidden together.
            If Rem_CheckBox1.Checked = True Then
                Dim fname As String = Rem_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(Rem_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(Rem_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(Rem_TextBox8.Text))

                ' PictureBox25 marks this second line, and its text comes from TextBox15.
                Pic25X = PictureBox25.Location.X * 0.9
                Pic25Y = PictureBox25.Location.Y * 0.9

                If Rem_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(Rem_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Rem_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox15.Text, fhont, br2, Pic25X, Pic25Y)
                    g.DrawString(TextBox15.Text, fhont, br, Pic25X + X, Pic25Y + Y)
                Else

                    Dim br9 As New SolidBrush(ColorFromText(Rem_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(Rem_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Rem_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(TextBox15.Text, font, br9, Pic25X + a, Pic25Y + b) 'drop
                            Next
                        Next
                        g.DrawString(TextBox15.Text, font, br, Pic25X + Y, Pic25Y + Y)
                    End Using
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox25  Remarks-2  Error !!   " + vbCrLf + "Error:" & ex.Message)
        End Try


        ' Both QTH lines share the Qth_ settings and Qth_CheckBox1.
        Try

            ' Qth_CheckBox1 gates both QTH lines. This one draws TextBox116 at the PictureBox28
            ' position.
            If Qth_CheckBox1.Checked = True Then

                Dim fname As String = Qth_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(Qth_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular

                If Qth_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If

                If Qth_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If

                If Qth_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If

                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(Qth_TextBox8.Text))

                Pic28X = PictureBox28.Location.X * 0.9
                Pic28Y = PictureBox28.Location.Y * 0.9

                If Qth_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(Qth_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Qth_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox116.Text, fhont, br2, Pic28X, Pic28Y)
                    g.DrawString(TextBox116.Text, fhont, br, Pic28X + X, Pic28Y + Y)
                Else

                    Dim br9 As New SolidBrush(ColorFromText(Qth_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(Qth_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Qth_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(TextBox116.Text, font, br9, Pic28X + a, Pic28Y + b) 'drop
                            Next
                        Next
                        g.DrawString(TextBox116.Text, font, br, Pic28X + Y, Pic28Y + Y)
                    End Using
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox28  QTH/QRA  Error !! " + vbCrLf + "Error:" & ex.Message)
        End Try

        Try

            ' This second QTH line is drawn at the PictureBox29 position, and its text depends on
            ' which TabControl5 page is selected.
            If Qth_CheckBox1.Checked = True Then

                Dim fname As String = Qth_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(Qth_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular

                If Qth_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If

                If Qth_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If

                If Qth_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If

                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(Qth_TextBox8.Text))

                Pic29X = PictureBox29.Location.X * 0.9
                Pic29Y = PictureBox29.Location.Y * 0.9

                If Qth_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(Qth_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Qth_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' Only the text for the selected TabControl5 page is drawn. An index outside 0
                    ' to 3 draws nothing for this element.
                    Select Case (TabControl5.SelectedIndex)

                        ' Each case draws the same two copies, shadow first and main text second,
                        ' from a different text box: TextBox54 to TextBox57 for pages 0 to 3.
                        Case 0  'CQz
                            g.DrawString(TextBox54.Text, fhont, br2, Pic29X, Pic29Y)
                            g.DrawString(TextBox54.Text, fhont, br, Pic29X + X, Pic29Y + Y)
                        Case 1  'ITUz
                            g.DrawString(TextBox55.Text, fhont, br2, Pic29X, Pic29Y)
                            g.DrawString(TextBox55.Text, fhont, br, Pic29X + X, Pic29Y + Y)
                        Case 2  'wff
                            g.DrawString(TextBox56.Text, fhont, br2, Pic29X, Pic29Y)
                            g.DrawString(TextBox56.Text, fhont, br, Pic29X + X, Pic29Y + Y)
                        Case 3  'dxcc
                            g.DrawString(TextBox57.Text, fhont, br2, Pic29X, Pic29Y)
                            g.DrawString(TextBox57.Text, fhont, br, Pic29X + X, Pic29Y + Y)

                    End Select

                Else

                    Dim br9 As New SolidBrush(ColorFromText(Qth_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(Qth_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(Qth_NumericUpDown4.Value) * 0.9)
                    ' The tab index is read once, so every outline pass and the final draw use the
                    ' same text.
                    Dim ComSel As Integer = TabControl5.SelectedIndex

                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                ' With an index outside 0 to 3, no pass matches a case, so the
                                ' loops run without drawing anything.
                                Select Case ComSel

                                    Case 0  'CQz
                                        g.DrawString(TextBox54.Text, font, br9, Pic29X + a, Pic29Y + b) 'drop
                                    Case 1  'ITUz
                                        g.DrawString(TextBox55.Text, font, br9, Pic29X + a, Pic29Y + b) 'drop
                                    Case 2  'wff
                                        g.DrawString(TextBox56.Text, font, br9, Pic29X + a, Pic29Y + b) 'drop
                                    Case 3  'dxcc
                                        g.DrawString(TextBox57.Text, font, br9, Pic29X + a, Pic29Y + b) 'drop

                                End Select
                            Next
                        Next
                        ' As in the other outline paths, the final text is offset by Y on both
                        ' axes.
                        Select Case ComSel

                            Case 0  'CQz
                                g.DrawString(TextBox54.Text, font, br, Pic29X + Y, Pic29Y + Y)
                            Case 1  'ITUz
                                g.DrawString(TextBox55.Text, font, br, Pic29X + Y, Pic29Y + Y)
                            Case 2  'wff
                                g.DrawString(TextBox56.Text, font, br, Pic29X + Y, Pic29Y + Y)
                            Case 3  'dxcc
                                g.DrawString(TextBox57.Text, font, br, Pic29X + Y, Pic29Y + Y)

                        End Select

                    End Using

                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox29  QTH/QRA  Error !! " + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' HQ1_CheckBox1 gates this element. Its font, colours and style come from the H1_
            ' boxes, while the mode and offsets come from HQ1_ controls. The text is HQ1_TextBox1,
            ' placed at PictureBox33.
            If HQ1_CheckBox1.Checked = True Then
                Dim fname As String = H1_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(H1_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If H1_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If H1_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If H1_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(H1_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(H1_TextBox8.Text))

                Pic33X = PictureBox33.Location.X * 0.9
                Pic33Y = PictureBox33.Location.Y * 0.9

                If HQ1_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(HQ1_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(HQ1_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(HQ1_TextBox1.Text, fhont, br2, Pic33X, Pic33Y)
                    g.DrawString(HQ1_TextBox1.Text, fhont, br, Pic33X + X, Pic33Y + Y)
                Else
                    Dim sa As Integer = 2
                    Dim sb As Integer = 2
                    Dim br9 As New SolidBrush(ColorFromText(H1_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(HQ1_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(HQ1_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(HQ1_TextBox1.Text, font, br9, Pic33X + a, Pic33Y + b) 'drop
                            Next
                        Next
                        g.DrawString(HQ1_TextBox1.Text, font, br, Pic33X + Y, Pic33Y + Y)
                    End Using
                End If
            Else
            End If
        Catch ex As Exception
            MessageBox.Show("HamQSL__PictureBox33   Free1   Error !!" + vbCrLf + "Error:" & ex.Message)
        End Try


        ' This element, the next one and the GL line all take their style from the ALL_ settings.
        ' The GL line has its own enable box, GL_CheckBox1.
        Try
            ' Jcc_CheckBox1 gates both this element (TextBox33 at PictureBox34) and the next one
            ' (TextBox26 at PictureBox35).
            If Jcc_CheckBox1.Checked = True Then
                Dim fname As String = ALL_TextBox1.Text
                ' ALL_TextBox2 is parsed once for each ALL_ element, so a bad size can produce up
                ' to three separate messages.
                Dim fsize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))

                Pic34X = PictureBox34.Location.X * 0.9
                Pic34Y = PictureBox34.Location.Y * 0.9

                If ALL_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(ALL_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(ALL_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox33.Text, fhont, br2, Pic34X, Pic34Y)
                    g.DrawString(TextBox33.Text, fhont, br, Pic34X + X, Pic34Y + Y)
                Else
                    Dim br9 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(ALL_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(ALL_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(TextBox33.Text, font, br9, Pic34X + a, Pic34Y + b) 'drop
                            Next
                        Next
                        g.DrawString(TextBox33.Text, font, br, Pic34X + Y, Pic34Y + Y)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox34  Error !!      " + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' Ticking Jcc_CheckBox1 draws this element as well, so this method can never show only
            ' one of the pair.
            If Jcc_CheckBox1.Checked = True Then
                Dim fname As String = ALL_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))

                ' PictureBox35 marks this element's place, and its text is TextBox26.
                Pic35X = PictureBox35.Location.X * 0.9
                Pic35Y = PictureBox35.Location.Y * 0.9

                If ALL_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(ALL_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(ALL_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(TextBox26.Text, fhont, br2, Pic35X, Pic35Y)
                    g.DrawString(TextBox26.Text, fhont, br, Pic35X + X, Pic35Y + Y)
                Else
                    Dim br9 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(ALL_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(ALL_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(TextBox26.Text, font, br9, Pic35X + a, Pic35Y + b) 'drop
                            Next
                        Next
                        g.DrawString(TextBox26.Text, font, br, Pic35X + Y, Pic35Y + Y)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox35  Error !!    " + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' Like the HQ1 element, this one splits its settings. The style comes from the H2_
            ' boxes, and the gate, mode and offsets come from HQ2_ controls. The text is
            ' HQ2_TextBox1, placed at PictureBox36.
            If HQ2_CheckBox1.Checked = True Then
                Dim fname As String = H2_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(H2_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If H2_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If H2_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If H2_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(H2_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(H2_TextBox8.Text))

                Pic36X = PictureBox36.Location.X * 0.9
                Pic36Y = PictureBox36.Location.Y * 0.9

                If HQ2_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(HQ2_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(HQ2_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(HQ2_TextBox1.Text, fhont, br2, Pic36X, Pic36Y)
                    g.DrawString(HQ2_TextBox1.Text, fhont, br, Pic36X + X, Pic36Y + Y)
                Else
                    Dim sa As Integer = 2
                    Dim sb As Integer = 2
                    Dim br9 As New SolidBrush(ColorFromText(H2_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(HQ2_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(HQ2_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(HQ2_TextBox1.Text, font, br9, Pic36X + a, Pic36Y + b) 'drop
                            Next
                        Next
                        g.DrawString(HQ2_TextBox1.Text, font, br, Pic36X + Y, Pic36Y + Y)
                    End Using
                End If
            Else
            End If
        Catch ex As Exception
            MessageBox.Show("HamQSL__PictureBox36   Free2   Error !!" + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' The GL line is gated by GL_CheckBox1 alone, so it can appear without the two Jcc
            ' elements even though all three share the ALL_ style.
            If GL_CheckBox1.Checked = True Then
                Dim fname As String = ALL_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(ALL_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(ALL_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(ALL_TextBox8.Text))

                ' For example, PictureBox37 at (300, 30) places the line at (270, 27).
                Pic37X = PictureBox37.Location.X * 0.9
                Pic37Y = PictureBox37.Location.Y * 0.9

                If ALL_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(ALL_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(ALL_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' The "GL: " prefix is part of the drawn string, so the shadow and outline are
                    ' drawn around it too.
                    g.DrawString("GL: " + TextBox27.Text, fhont, br2, Pic37X, Pic37Y)
                    g.DrawString("GL: " + TextBox27.Text, fhont, br, Pic37X + X, Pic37Y + Y)
                Else
                    Dim br9 As New SolidBrush(ColorFromText(ALL_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(ALL_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(ALL_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString("GL: " + TextBox27.Text, font, br9, Pic37X + a, Pic37Y + b) 'drop
                            Next
                        Next
                        ' The prefix is also part of the final copy, which is offset by Y on both
                        ' axes.
                        g.DrawString("GL: " + TextBox27.Text, font, br, Pic37X + Y, Pic37Y + Y)
                    End Using
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox37_GL_2   Error !!    " + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' F1_CheckBox1 gates the free text element. It is drawn from Free_TextBox1 at the
            ' PictureBox38 position with the F1_ settings.
            If F1_CheckBox1.Checked = True Then
                Dim fname As String = F1_TextBox1.Text
                Dim fsize As Single = Convert.ToSingle(F1_TextBox2.Text)
                fsize = CInt(fsize * 0.9)
                Dim fstyle As FontStyle = FontStyle.Regular
                If F1_TextBox4.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Bold
                Else
                    fstyle = fstyle And Not FontStyle.Bold
                End If
                If F1_TextBox5.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Italic
                Else
                    fstyle = fstyle And Not FontStyle.Italic
                End If
                If F1_TextBox6.Text = "True" Then
                    fstyle = fstyle Or FontStyle.Underline
                Else
                    fstyle = fstyle And Not FontStyle.Underline
                End If
                ' object
                Dim fhont As New Font(fname, fsize, fstyle)
                Dim br As New SolidBrush(ColorFromText(F1_TextBox3.Text))
                Dim br2 As New SolidBrush(ColorFromText(F1_TextBox8.Text))

                Pic38X = PictureBox38.Location.X * 0.9
                Pic38Y = PictureBox38.Location.Y * 0.9

                If F1_CheckBox2.Checked = False Then
                    Dim X As Integer = (Convert.ToDouble(F1_NumericUpDown1.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(F1_NumericUpDown2.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    g.DrawString(Free_TextBox1.Text, fhont, br2, Pic38X, Pic38Y)
                    g.DrawString(Free_TextBox1.Text, fhont, br, Pic38X + X, Pic38Y + Y)
                Else

                    Dim br9 As New SolidBrush(ColorFromText(F1_TextBox9.Text))
                    Dim X As Integer = (Convert.ToDouble(F1_NumericUpDown3.Value) * 0.9)
                    Dim Y As Integer = (Convert.ToDouble(F1_NumericUpDown4.Value) * 0.9)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using font As New Font(fname, fsize, fstyle)
                        For a As Integer = -X To X
                            For b As Integer = -X To X
                                g.DrawString(Free_TextBox1.Text, font, br9, Pic38X + a, Pic38Y + b) 'drop
                            Next
                        Next
                        g.DrawString(Free_TextBox1.Text, font, br, Pic38X + Y, Pic38Y + Y)
                    End Using
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__PictureBox38_FreeText_1   Error !!      " + vbCrLf + "Error:" & ex.Message)
        End Try


        Try
            ' Label45's text is drawn last, at the top-left corner in a fixed font and black, so
            ' it lies over everything else. g is disposed here, so no drawing may follow this
            ' point.
            Dim fhont1 As New Font("Microsoft Sans Serif", 8.25)    '1行目
            ' The font size 8.25 is used as it is, not scaled by 0.9 like the other text, and no
            ' shadow or outline is drawn.
            g.DrawString(Label45.Text, fhont1, System.Drawing.Brushes.Black, 0, 0)
            g.Dispose()
            ' Refresh repaints the form at once, so the finished card shows before the pause
            ' below.
            Me.Refresh()
        Catch ex As Exception
            MessageBox.Show("Hamlog_eQSL__Ver  Label45  Error ! !     " + vbCrLf + "Error:" & ex.Message)
        End Try


        ' Blocks the UI thread for THW_Get_CALL milliseconds before the file is written.
        Thread.Sleep(THW_Get_CALL)


        ' A failed save skips the renumbering inside this Try, so eQSL_No is kept and the next
        ' card tries the same file name.
        Try
            ' Cards go into a HamQSL folder under MyPath_exe, which is created on first use.
            Dim isExist1 As Boolean = Directory.Exists(MyPath_exe + "\HamQSL")

            ' CreateDirectory is only reached when the folder is missing.
            If Not isExist1 Then
                Directory.CreateDirectory(MyPath_exe + "\HamQSL")
            End If

            ' QSLpSaveAD ends with a separator, so the file name can be appended to it directly.
            QSLpSaveAD = MyPath_exe + "\HamQSL\"

            ' The name shown in TextBox214 is also the file name, so it carries the current number
            ' before that number is advanced.
            TextBox214.Text = "HamQSL528_" & eQSL_No
            ' The path is MyPath_exe\HamQSL\HamQSL528_<n>.jpg, so eQSL_No 3 gives HamQSL528_3.jpg.
            ' Replace maps backslashes to the platform separator, which on Windows is the
            ' backslash itself. If the canvas step failed before assigning its new bitmap, the
            ' background as loaded is saved instead of a card.
            PictureBox1.Image.Save((QSLpSaveAD & TextBox214.Text & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Jpeg)

            ' The tests run from the top rung down, so a value stepped up by one test is not
            ' matched again by the tests after it. For example, 5 becomes 6 and stops there, where
            ' an ascending order would carry it to the top of the ladder. An eQSL_No that is not
            ' on the ladder is left as it is, so the next card would be saved under the same name.
            ' The stepping depends on the THW_ fields all differing from one another and from 1 to
            ' 9 and 16.
            If eQSL_No = THW_TEISEI Then eQSL_No = 1  'THW14 加上"Teisei"の場合
            ' THW_SPOINT moves to THW_TEISEI, the last rung before the wrap to 1.
            If eQSL_No = THW_SPOINT Then eQSL_No = THW_TEISEI
            If eQSL_No = THW_SAVE Then eQSL_No = THW_SPOINT
            If eQSL_No = THW_DUP Then eQSL_No = THW_SAVE
            ' 16 is the only literal above 9 on the ladder. On later calls it leads to THW_DUP,
            ' then THW_SAVE, THW_SPOINT and THW_TEISEI.
            If eQSL_No = 16 Then eQSL_No = THW_DUP

            ' THW_ALL becomes 16 here. The test for 16 has already run above, so the number stops
            ' at 16 for this call.
            If eQSL_No = THW_ALL Then eQSL_No = 16
            If eQSL_No = THW_REMARKS2 Then eQSL_No = THW_ALL
            If eQSL_No = THW_REMARKS1 Then eQSL_No = THW_REMARKS2
            If eQSL_No = THW_QTH Then eQSL_No = THW_REMARKS1
            If eQSL_No = THW_NAME Then eQSL_No = THW_QTH
            If eQSL_No = THW_QSL Then eQSL_No = THW_NAME
            ' 9 moves to THW_QSL, the first rung held in a field instead of a literal.
            If eQSL_No = 9 Then eQSL_No = THW_QSL
            If eQSL_No = 8 Then eQSL_No = 9
            If eQSL_No = 7 Then eQSL_No = 8
            If eQSL_No = 6 Then eQSL_No = 7
            If eQSL_No = 5 Then eQSL_No = 6
            If eQSL_No = 4 Then eQSL_No = 5
            If eQSL_No = 3 Then eQSL_No = 4
            If eQSL_No = 2 Then eQSL_No = 3
            ' A number equal to THW_TEISEI was set to 1 by the top test and is matched again here.
            ' If no THW_ field equals 1, it ends this call at 2, just as 1 does.
            If eQSL_No = 1 Then eQSL_No = 2
            ' Shows the name the next card will be saved under.
            Label11.Text = "FileName =    HamQSL528_" & eQSL_No & ".jpg"

            ' The refresh shows the new Label11 text at once.
            Me.Refresh()
        Catch ex As Exception
            MessageBox.Show("HamQSL528__QSL_SAVE_SET          Error ! !       " + vbCrLf + "Error:" & ex.Message)
        End Try


        ' PictureBox1 gets back the image held at the start, so the form shows the unscaled
        ' background again. The next call then scales from that image rather than from this
        ' rendered card. These are the same Image objects, not copies.
        PictureBox1.Image = PictureBox7.Image
        ' These restores sit outside any Try, so they run whenever the method gets this far, even
        ' after a failed save. An exception from the border step ends the method earlier, and then
        ' PictureBox1 keeps showing the partly drawn card.
        PictureBox2.Image = PictureBox8.Image
        PictureBox3.Image = PictureBox9.Image
        ' Nothing in this method replaces the PictureBox2, 3, 40 or 42 images, so these lines put
        ' back the same objects that were read at the start.
        PictureBox40.Image = PictureBox41.Image
        PictureBox42.Image = PictureBox43.Image

    End Sub

End Class
