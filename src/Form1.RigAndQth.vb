' Handles the rig and QTH overlays on the card preview. Check boxes show or hide the overlay
' picture boxes, and they choose which per-tab rig text box is visible. The QTH Paint handlers
' draw text using font, colour and offset settings stored as text in the Qth_ text boxes and
' spinners. Each then resizes its own box to the measured text. Mouse handlers drag the boxes,
' using a grab offset that MouseDown stores and MouseMove reads, and they rebuild the shared
' right-click menu. Font and colour dialogs write their results back into those text boxes and
' repaint, so a Paint handler only ever reads the stored settings.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Drawing.Text
Partial Public Class Form1
    Inherits Form
    '======== Option 1 == START == Option 1 ===============================================================================================================================================================================================================================================================================================================================================================================
#Region "Option 1 ================================================================================================================================================================================================================================================================================================================================================================================================================================================== =============================================================================================================================================================== ========================================================================================================"

#Region "Option 1 ============================================================"


    '######################################################## Events - Ereignisse ###########################
#Region "Control"


#End Region
#Region "UpDown"


#End Region
#Region "Listbox"


#End Region
#Region "Button"


#End Region
#Region "Checkbox"


#End Region
#Region "Panel"


#End Region


#End Region

#End Region

    ''' <summary>
    ''' Card-side rig switch. When it is on, it shows both rig pictures and the rig text box that
    ''' belongs to the selected TabControl4 tab. When it is off, it hides both pictures and leaves
    ''' the text boxes as they were.
    ''' </summary>
    Private Sub CheckBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox2.MouseClick, Rig_CheckBox1.MouseClick
        '======== Rig Check Box2 ==============
        Try
            ' The settings-panel switch Rig_CheckBox1 sets CheckBox2 first and then does the same work.
            If sender Is Rig_CheckBox1 Then CheckBox2.Checked = Rig_CheckBox1.Checked
            Dim s As String
            s = CheckBox2.Checked()
            If s = "" Then CheckBox2.Checked = True
            ' Rig_CheckBox1 is set to match either way, so the settings-panel switch and the card
            ' switch always show the same state after a click.
            If CheckBox2.Checked = True Then
                Rig_CheckBox1.Checked = True
                PictureBox26.Visible = True
                PictureBox27.Visible = True

                ' Tab index 0 to 6 maps to TextBoxRig1A to TextBoxRig7A; for example, index 2
                ' shows TextBoxRig3A and hides the other six. Any other index changes no text box.
                Dim i As Integer = TabControl4.SelectedIndex
                If i = 0 Then TextBoxRig1A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 1 Then TextBoxRig2A.Visible = True : TextBoxRig1A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 2 Then TextBoxRig3A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 3 Then TextBoxRig4A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 4 Then TextBoxRig5A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 5 Then TextBoxRig6A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig7A.Visible = False
                If i = 6 Then TextBoxRig7A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig1A.Visible = False

            Else
                ' Only the two pictures are hidden here; whichever TextBoxRigNA was last shown
                ' stays visible.
                Rig_CheckBox1.Checked = False
                PictureBox26.Visible = False
                PictureBox27.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show("Handles Rig_CheckBox1.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub CheckBox3_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox3.MouseClick, Qth_CheckBox1.MouseClick
        '======== Qth Check Box3 ==============
        Try
            ' The settings-panel switch Qth_CheckBox1 sets CheckBox3 first and then does the same work.
            If sender Is Qth_CheckBox1 Then CheckBox3.Checked = Qth_CheckBox1.Checked
            ' The card-side QTH switch sets Qth_CheckBox1, which the QTH Paint handlers read, and
            ' shows or hides both QTH pictures, as QSLp_LOAD_ini_SET does on a load.
            Qth_CheckBox1.Checked = CheckBox3.Checked
            PictureBox28.Visible = CheckBox3.Checked
            PictureBox29.Visible = CheckBox3.Checked
            ' Both boxes are repainted so their Paint handlers, which draw nothing while
            ' Qth_CheckBox1 is unchecked, pick up the new state at once.
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles CheckBox3.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The text layer switches of the settings panel: the layer is shown or hidden at once and the
    ''' switch is red when on, as QSLp_LOAD_ini_SET sets them on a load. Ur_ and F1_ also read ON/OFF.
    ''' </summary>
    Private Sub Layer_CheckBox1_MouseClick(sender As Object, e As MouseEventArgs) _
        Handles Ur_CheckBox1.MouseClick, F1_CheckBox1.MouseClick, GL_CheckBox1.MouseClick, HQ1_CheckBox1.MouseClick, HQ2_CheckBox1.MouseClick
        ' The cast relies on every handled sender being one of the five layer check boxes listed
        ' in Handles.
        Dim Box As CheckBox = CType(sender, CheckBox)
        Try
            ' PictureBox36 is the fallback layer: HQ2_CheckBox1 matches none of the tests below,
            ' so its clicks act on PictureBox36.
            Dim Layer As PictureBox = PictureBox36
            If Box Is Ur_CheckBox1 Then Layer = PictureBox6
            If Box Is F1_CheckBox1 Then Layer = PictureBox38
            If Box Is GL_CheckBox1 Then Layer = PictureBox37
            If Box Is HQ1_CheckBox1 Then Layer = PictureBox33
            ' Only the Ur_ and F1_ switches change their caption; the other three keep their
            ' designer text and only change colour.
            If Box Is Ur_CheckBox1 OrElse Box Is F1_CheckBox1 Then Box.Text = If(Box.Checked, "ON", "OFF")
            Box.ForeColor = If(Box.Checked, Color.Red, Color.Black)
            Layer.Visible = Box.Checked
            Layer.Invalidate()
        Catch ex As Exception
            ' Box is assigned before the Try, so its name is always available for the message.
            MessageBox.Show("Handles " & Box.Name & ".MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the rig settings between two spinner pairs: Rig_NumericUpDown3/4 with Button69
    ''' while checked, and Rig_NumericUpDown1/2 with Button59 while unchecked. Exactly one pair and
    ''' one button are visible after each click.
    ''' </summary>
    Private Sub Rig_CheckBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles Rig_CheckBox2.MouseClick
        '======== Rig Check Box2 ==============
        Try
            If Rig_CheckBox2.Checked = True Then
                Rig_NumericUpDown3.Visible = True
                Rig_NumericUpDown4.Visible = True
                Rig_NumericUpDown1.Visible = False
                Rig_NumericUpDown2.Visible = False
                Button69.Visible = True
                Button59.Visible = False

            Else
                Rig_NumericUpDown1.Visible = True
                Rig_NumericUpDown2.Visible = True
                Rig_NumericUpDown3.Visible = False
                Rig_NumericUpDown4.Visible = False
                Button59.Visible = True
                Button69.Visible = False
            End If
            ' Both rig pictures repaint so they draw with the settings of the pair just made
            ' visible.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles Rig_CheckBox2.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rig text switch: red while on, black while off. While it is on, it also shows the rig text
    ''' box for the selected TabControl4 tab, using the same 0 to 6 mapping as CheckBox2.
    ''' </summary>
    Private Sub Rig_CheckBox3_MouseClick(sender As Object, e As MouseEventArgs) Handles Rig_CheckBox3.MouseClick
        '======== Rig Check Box3 ==============
        Dim s As String
        s = Rig_CheckBox3.Checked()
        If s = "" Then Rig_CheckBox3.Checked = False

        Try
            Dim i As Integer = TabControl4.SelectedIndex
            If Rig_CheckBox3.Checked = True Then
                Rig_CheckBox3.ForeColor = Color.Red
                ' Index 0 shows TextBoxRig1A and index 6 shows TextBoxRig7A; the other six boxes
                ' are hidden each time.
                If i = 0 Then TextBoxRig1A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 1 Then TextBoxRig2A.Visible = True : TextBoxRig1A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 2 Then TextBoxRig3A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 3 Then TextBoxRig4A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 4 Then TextBoxRig5A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
                If i = 5 Then TextBoxRig6A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig7A.Visible = False
                If i = 6 Then TextBoxRig7A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig1A.Visible = False


            Else
                ' Turning the switch off only resets the colour; the text box visibility is left
                ' unchanged.
                Rig_CheckBox3.ForeColor = Color.Black
            End If

        Catch ex As Exception


            MessageBox.Show("Handles Rig_CheckBox3.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each rig spinner repaints both rig pictures when the mouse is released on it, so a clicked
    ''' arrow shows its new value on the card.
    ''' </summary>
    Private Sub Rig_NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles Rig_NumericUpDown1.MouseUp
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub

    Private Sub Rig_NumericUpDown2_MouseUp(sender As Object, e As MouseEventArgs) Handles Rig_NumericUpDown2.MouseUp
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub

    Private Sub Rig_NumericUpDown3_MouseUp(sender As Object, e As MouseEventArgs) Handles Rig_NumericUpDown3.MouseUp
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub

    Private Sub Rig_NumericUpDown4_MouseUp(sender As Object, e As MouseEventArgs) Handles Rig_NumericUpDown4.MouseUp
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub

    ''' <summary>
    ''' A click on the tab strip refreshes the rig switch colour and shows the rig text box for the
    ''' new tab. Unlike Rig_CheckBox3, this happens whether or not the switch is on.
    ''' </summary>
    Private Sub TabControl4_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl4.MouseClick
        Try
            If Rig_CheckBox3.Checked = True Then
                Rig_CheckBox3.ForeColor = Color.Red
            Else
                Rig_CheckBox3.ForeColor = Color.Black
            End If

            ' Same mapping as the check box handlers: tab index N shows TextBoxRig(N+1)A and hides
            ' the rest.
            Dim i As Integer = TabControl4.SelectedIndex
            If i = 0 Then TextBoxRig1A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
            If i = 1 Then TextBoxRig2A.Visible = True : TextBoxRig1A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
            If i = 2 Then TextBoxRig3A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
            If i = 3 Then TextBoxRig4A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
            If i = 4 Then TextBoxRig5A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig7A.Visible = False
            If i = 5 Then TextBoxRig6A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig1A.Visible = False : TextBoxRig7A.Visible = False
            If i = 6 Then TextBoxRig7A.Visible = True : TextBoxRig2A.Visible = False : TextBoxRig3A.Visible = False : TextBoxRig4A.Visible = False : TextBoxRig5A.Visible = False : TextBoxRig6A.Visible = False : TextBoxRig1A.Visible = False

            ' Blocks the UI thread for THW_Get_CALL milliseconds before both rig pictures are
            ' repainted.
            Thread.Sleep(THW_Get_CALL)
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles TabControl4.MouseClick" & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Typing in TextBox114 repaints only PictureBox26; the TextBoxRig1 to TextBoxRig6 handlers
    ''' below repaint only PictureBox27.
    ''' </summary>
    Private Sub TextBox114_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox114.KeyUp
        PictureBox26.Invalidate()
    End Sub

    Private Sub TextBoxRig1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig1.KeyUp
        PictureBox27.Invalidate()
    End Sub

    Private Sub TextBoxRig2_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig2.KeyUp
        PictureBox27.Invalidate()
    End Sub

    Private Sub TextBoxRig3_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig3.KeyUp
        PictureBox27.Invalidate()
    End Sub

    Private Sub TextBoxRig4_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig4.KeyUp
        PictureBox27.Invalidate()
    End Sub

    Private Sub TextBoxRig5_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig5.KeyUp
        PictureBox27.Invalidate()
    End Sub

    Private Sub TextBoxRig6_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig6.KeyUp
        PictureBox27.Invalidate()
    End Sub
    '=====================================================================================================================================================================================
    '=================== Option 1 == LOAD == Option 1 ======================================================================================================================================

#Region "----------- Option 1 - Location Move * ================================================================================================================================================================="


    '================================== Bild QTH 28 + 29 Drawing  =============================================================================================
#Region "Bild QTH 28 + 29 Drawing"
    '================================= Bild 28 - qth bild u. Call = Drawing ==================================================================================


    '============================= bild 28 Paint ====================================================================================================================================================================================================================================================================================================================================================================================================================================================

    Private Sub PictureBox28_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox28.Paint
        ' While Qth_CheckBox1 is unchecked, nothing is drawn or measured, and the box keeps its
        ' last size.
        If Qth_CheckBox1.Checked = True Then
            Try
                ' The current position is copied into Pic28X and Pic28Y on every paint, so these
                ' fields follow the box even after moves made by other code.
                Pic28X = PictureBox28.Location.X
                Pic28Y = PictureBox28.Location.Y

                ' Each style flag is set only when its text box holds exactly "True" and is
                ' cleared otherwise. For example, Bold "True", Italic "False" and Underline "True"
                ' give Bold Or Underline.
                Dim fs1 As FontStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    fs1 = fs1 Or FontStyle.Bold
                Else
                    fs1 = fs1 And Not FontStyle.Bold
                End If
                '= remove the Bold FontStyle..
                If Qth_TextBox5.Text = "True" Then
                    fs1 = fs1 Or FontStyle.Italic
                Else
                    fs1 = fs1 And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then
                    fs1 = fs1 Or FontStyle.Underline
                Else
                    fs1 = fs1 And Not FontStyle.Underline
                End If

                '=========================================================================================================================================================
                Dim fontFamily As String = Qth_TextBox1.Text
                ' Text that is not a positive number skips this paint, so no message box comes up
                ' again on each repaint.
                Dim emSize As Single
                If Not Single.TryParse(Qth_TextBox2.Text, emSize) OrElse emSize <= 0 Then Exit Sub
                ' drawFont is used only in plain mode; outline mode builds its own font below from
                ' the same family, size and style.
                Dim drawFont As New Font(fontFamily, emSize, fs1)

                ' Qth_TextBox3 holds the text colour and Qth_TextBox8 the shadow colour; outline
                ' mode reads Qth_TextBox9 for the outline colour instead of the shadow brush.
                Dim textBrush As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim shadowBrush As New SolidBrush(ColorFromText(Qth_TextBox8.Text))

                ' In plain mode the shadow copy stays at 0,0 and the main text is shifted by the two
                ' spinners, so that copy shows as a shadow. Example: q5 = 2 and q6 = 3 puts
                ' the text 2 px right of and 3 px below the shadow copy.
                If Qth_CheckBox2.Checked = False Then


                    ' The spinner values are Decimal; Convert.ToInt32 rounds them to the nearest
                    ' whole pixel, with halves going to the even neighbour.
                    Dim q5 As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim q6 As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    ' Both the shadow copy and the main text are drawn antialiased.
                    e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                    e.Graphics.DrawString(TextBox116.Text, drawFont, shadowBrush, 0, 0)
                    e.Graphics.DrawString(TextBox116.Text, drawFont, textBrush, q5, q6)

                Else
                    ' The fixed 2 px origin leaves room for a small outline. With shadowWidth 2,
                    ' copies are drawn from x = 0 to 4, but with shadowWidth 3 the leftmost column
                    ' lands at x = -1 and is cut off by the box edge.
                    Dim offsetX As Integer = 2
                    Dim offsetY As Integer = 2
                    Dim outlineBrush As New SolidBrush(ColorFromText(Qth_TextBox9.Text))

                    ' shadowWidth sets the outline thickness; textWidth shifts the main text
                    ' diagonally from the 2 px origin.
                    Dim shadowWidth As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim textWidth As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)


                    ' Set TextRenderingHint
                    e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                    ' Create the Font for the shadow and text

                    Using font As New Font(fontFamily, emSize, fs1)

                        ' Draw shadow text at various offsets
                        For x As Integer = -shadowWidth To shadowWidth
                            ' This draws (2 × shadowWidth + 1)² copies, for example 25 copies when
                            ' shadowWidth is 2. A shadowWidth of 0 draws one copy at (2, 2), and a
                            ' negative value makes both loops run zero times.
                            For y As Integer = -shadowWidth To shadowWidth
                                e.Graphics.DrawString(TextBox116.Text, font, outlineBrush, offsetX + x, offsetY + y)

                            Next
                        Next
                        ' The main text goes on top of the outline copies. For example, textWidth
                        ' 1 puts it at (3, 3), one pixel off the centre of the outline.
                        e.Graphics.DrawString(TextBox116.Text, font, textBrush, offsetX + textWidth, offsetY + textWidth)

                    End Using
                End If '== if Qth_CheckBox2.Checked = False Then
                ' The size is measured with a plain font of the same family and size, so bold or
                ' italic are not part of the measured width.
                Dim fnt As Font = New Font(fontFamily, emSize)
                ' Create dummy image to draw on
                Dim img As Bitmap = New Bitmap(580, 580)
                Dim sf As StringFormat = New StringFormat()
                Dim maxWidth As Integer = 580
                Dim gr As Graphics = Graphics.FromImage(img)
                gr.DrawString(TextBox116.Text, fnt, Brushes.Black, 0, 0, sf)
                ' A maximum width of 580 makes longer text wrap, so its measured height grows
                ' instead of its width.
                Dim sz As SizeF = gr.MeasureString(TextBox116.Text, fnt, maxWidth, sf)
                ' All the GDI objects made in this paint are released here, so repeated repaints
                ' do not keep fonts, brushes or bitmaps alive.
                gr.Dispose() : img.Dispose() : sf.Dispose() : fnt.Dispose()
                drawFont.Dispose() : textBrush.Dispose() : shadowBrush.Dispose()
                ' The box grows to the text plus a 10 px margin in width and 3 px in height; for
                ' example, a measured 123.4 × 18.6 gives a box of about 133 × 22 after conversion
                ' to integers.
                PictureBox28.Width = sz.Width + 10
                PictureBox28.Height = sz.Height + 3
                ' The box is brought to the front on each paint so the QTH text stays above the
                ' other card layers.
                PictureBox28.BringToFront()

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox28.Paint" & vbNewLine & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    '============================== top user name on the main window  ============================================================================================
#Region "top user name on the main window"


#End Region


    Private Sub PictureBox29_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox29.Paint
        ' Same gate as PictureBox28: nothing is drawn or resized while Qth_CheckBox1 is unchecked.
        If Qth_CheckBox1.Checked = True Then
            ' The position is recorded before the Try, so Pic29X and Pic29Y are updated even when
            ' drawing later fails.
            Pic29X = PictureBox29.Location.X
            Pic29Y = PictureBox29.Location.Y
            Try

                Dim fs1 As FontStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    fs1 = fs1 Or FontStyle.Bold
                Else
                    fs1 = fs1 And Not FontStyle.Bold
                End If
                '= remove the Bold FontStyle..
                If Qth_TextBox5.Text = "True" Then
                    fs1 = fs1 Or FontStyle.Italic
                Else
                    fs1 = fs1 And Not FontStyle.Italic
                End If
                If Qth_TextBox6.Text = "True" Then
                    fs1 = fs1 Or FontStyle.Underline
                Else
                    fs1 = fs1 And Not FontStyle.Underline
                End If

                '=========================================================================================================================================================
                Dim fontFamily As String = Qth_TextBox1.Text
                Dim emSize As Single
                ' Text that is not a positive number ends the paint before any font is made,
                ' leaving the box at its previous size.
                If Not Single.TryParse(Qth_TextBox2.Text, emSize) OrElse emSize <= 0 Then Exit Sub
                Dim drawFont As New Font(fontFamily, emSize, fs1)

                Dim textBrush As New SolidBrush(ColorFromText(Qth_TextBox3.Text))
                Dim shadowBrush As New SolidBrush(ColorFromText(Qth_TextBox8.Text))


                ' TabControl5 chooses which source box feeds TextBox9: tab 0 uses TextBox54 and
                ' tab 3 uses TextBox57. Any other tab leaves TextBox9 with its previous text.
                Dim i As Integer = TabControl5.SelectedIndex
                If i = 0 Then TextBox9.Text = TextBox54.Text
                If i = 1 Then TextBox9.Text = TextBox55.Text
                If i = 2 Then TextBox9.Text = TextBox56.Text
                If i = 3 Then TextBox9.Text = TextBox57.Text



                ' This uses the same two drawing modes, offsets and brushes as PictureBox28, but
                ' draws TextBox9 instead of TextBox116, so both QTH boxes share one style.
                If Qth_CheckBox2.Checked = False Then


                    Dim q5 As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim q6 As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                    ' In plain mode the shadow copy sits at 0,0 and the main text is moved by the
                    ' two spinners, just as in PictureBox28.
                    e.Graphics.DrawString(TextBox9.Text, drawFont, shadowBrush, 0, 0)
                    e.Graphics.DrawString(TextBox9.Text, drawFont, textBrush, q5, q6)

                Else
                    Dim offsetX As Integer = 2
                    Dim offsetY As Integer = 2
                    ' The outline colour comes from Qth_TextBox9, which Pic53d_Click sets.
                    Dim outlineBrush As New SolidBrush(ColorFromText(Qth_TextBox9.Text))

                    Dim shadowWidth As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim textWidth As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)


                    ' Set TextRenderingHint
                    e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                    ' Create the Font for the shadow and text

                    Using font As New Font(fontFamily, emSize, fs1)

                        ' Draw shadow text at various offsets
                        For x As Integer = -shadowWidth To shadowWidth
                            ' This draws (2 × shadowWidth + 1)² outline copies around the 2,2
                            ' origin; for example, 9 copies when shadowWidth is 1.
                            For y As Integer = -shadowWidth To shadowWidth
                                e.Graphics.DrawString(TextBox9.Text, font, outlineBrush, offsetX + x, offsetY + y)

                            Next
                        Next
                        e.Graphics.DrawString(TextBox9.Text, font, textBrush, offsetX + textWidth, offsetY + textWidth)

                    End Using
                End If '== if Qth_CheckBox2.Checked = False Then
                ' As in PictureBox28, measuring uses a plain font without the style flags.
                Dim fnt As Font = New Font(fontFamily, emSize)
                ' Create dummy image to draw on
                Dim img As Bitmap = New Bitmap(580, 580)
                Dim sf As StringFormat = New StringFormat()
                Dim maxWidth As Integer = 580
                Dim gr As Graphics = Graphics.FromImage(img)
                gr.DrawString(TextBox9.Text, fnt, Brushes.Black, 0, 0, sf)
                ' The 580 px wrap width limits the box width; longer text adds lines.
                Dim sz As SizeF = gr.MeasureString(TextBox9.Text, fnt, maxWidth, sf)
                gr.Dispose() : img.Dispose() : sf.Dispose() : fnt.Dispose()

                ' This box gets a 6 px width margin, compared with 10 px for PictureBox28, and the
                ' same 3 px height margin.
                PictureBox29.Width = sz.Width + 6
                PictureBox29.Height = sz.Height + 3
                PictureBox29.BringToFront()

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox29.Paint" & vbNewLine & "Error:" & ex.Message)
            End Try
        End If
    End Sub


    Private Sub PictureBox53_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox53.Paint
        Try
            ' The Q marker is kept inside PictureBox1. X and Y are capped at 5 px short of its
            ' width and height; for example, a width of 600 and an X of 620 give an X of 595.
            Pic53X = PictureBox53.Location.X
            Pic53Y = PictureBox53.Location.Y
            If Pic53X > PictureBox1.Width - 5 Then Pic53X = PictureBox1.Width - 5
            If Pic53Y > PictureBox1.Height - 5 Then Pic53Y = PictureBox1.Height - 5
            ' A negative coordinate is replaced by THW_QSL rather than by 0.
            If Pic53X < 0 Then Pic53X = THW_QSL
            If Pic53Y < 0 Then Pic53Y = THW_QSL
            ' The clamped point is written back to the box, so a marker dragged outside
            ' PictureBox1 jumps back on its next paint.
            PictureBox53.Location = New Point(Pic53X, Pic53Y)

            Dim fs1 As FontStyle = FontStyle.Regular
            ' The marker always draws a red "Q" in 9.75 pt Arial at (0, 1), independent of the QTH
            ' font settings.
            Dim drawFont As New Font("Arial", 9.75F, fs1)
            Dim fontcolor As New SolidBrush(Color.FromName("Red"))
            e.Graphics.DrawString("Q", drawFont, fontcolor, 0, 1)
            drawFont.Dispose() : fontcolor.Dispose()

            PictureBox53.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox53.Paint" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub


    Private Sub PictureBox28_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox28.MouseDown
        Try

            ' A left press stores where inside the box the click landed. MouseMove subtracts this
            ' offset so the grabbed point stays under the cursor while dragging.
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox28_NewSize = New Size(e.X + 0, e.Y + 0)
            '========================================================================================================================================
            'clear the context menu strip
            ContextMenuStrip1.Items.Clear()
            'add items to the context menu
            If e.Button = MouseButtons.Right Then
                ' Only the last item depends on Qth_CheckBox2: the c item while it is unchecked, the d
                ' item while it is checked.
                If Qth_CheckBox2.Checked = False Then
                    ' The same ToolStripItem objects are reused on every right click. The strip is
                    ' cleared first so that each rebuild holds exactly four items.
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic28a, Pic28_Lain1A, Pic28b, Pic28c})
                    PictureBox28.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic28a, Pic28_Lain1A, Pic28b, Pic28d})
                    PictureBox28.ContextMenuStrip = ContextMenuStrip1
                End If
            End If


        Catch ex As Exception
            MessageBox.Show("PictureBox28_QTH.MouseDown" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox29_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox29.MouseDown
        Try

            ' This is the same grab offset as PictureBox28, kept separately in
            ' PictureBox29_NewSize so the two boxes can be dragged on their own.
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox29_NewSize = New Size(e.X + 0, e.Y + 0)
            '========================================================================================================================================
            'clear the context menu strip
            ContextMenuStrip1.Items.Clear()
            'add items to the context menu
            If e.Button = MouseButtons.Right Then
                ' The last menu item follows the drawing mode: c (shadow colour) in plain mode and
                ' d (outline colour) in outline mode.
                If Qth_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic29a, Pic29_Lain1A, Pic29b, Pic29c})
                    PictureBox29.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic29a, Pic29_Lain1A, Pic29b, Pic29d})
                    PictureBox29.ContextMenuStrip = ContextMenuStrip1
                End If
            End If


        Catch ex As Exception
            MessageBox.Show("PictureBox29_QTH.MouseDown" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox53_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox53.MouseDown
        Try

            ' The extra 3 px places the marker 3 px further up and to the left than the exact grab
            ' point. For example, a press at (4, 6) stores (7, 9).
            If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox53_NewSize = New Size(e.X + 3, e.Y + 3)
            '========================================================================================================================================
            'clear the context menu strip
            ContextMenuStrip1.Items.Clear()
            'add items to the context menu
            If e.Button = MouseButtons.Right Then
                ' As for the QTH boxes, the fourth item depends on Qth_CheckBox2.
                If Qth_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic53a, Pic53_Lain1A, Pic53b, Pic53c})
                    PictureBox53.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic53a, Pic53_Lain1A, Pic53b, Pic53d})
                    PictureBox53.ContextMenuStrip = ContextMenuStrip1
                End If
            End If


        Catch ex As Exception
            MessageBox.Show("andles PictureBox53.MouseDown" & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox28_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox28.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' The cursor is converted to Form1 client coordinates and the stored grab offset
                ' is subtracted. For example, a cursor at (300, 200) with an offset of (12, 5)
                ' puts the box at (288, 195).
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox28_NewSize
                Pic28X = PictureBox28.Location.X
                Pic28Y = PictureBox28.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox28.MouseMove" & vbNewLine & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox29_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox29.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' The drag position is saved in Pic29X and Pic29Y at every move step.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox29_NewSize
                Pic29X = PictureBox29.Location.X
                Pic29Y = PictureBox29.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox29.MouseMove" & vbNewLine & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    '----------------------------------------------------------------------------
    Private Sub PictureBox53_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox53.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' Dragging the marker updates Pic53X and Pic53Y. The next paint then clamps them
                ' to PictureBox1.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox53_NewSize
                Pic53X = PictureBox53.Location.X
                Pic53Y = PictureBox53.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox53.MouseMove" & vbNewLine & "Error:" & ex.Message)
            End Try

        End If
    End Sub


    '================================ Picture 28 moves Picture 53, 29 and CheckBox3 ============================================
    Private Sub PictureBox28_MouseUp(sender As Object, e As EventArgs) Handles PictureBox28.MouseUp
        ' When PictureBox28 is released, the whole QTH group is lined up on it: the Q marker sits
        ' THW_ALL px to its left at the same Y.
        Pic53X = PictureBox28.Location.X - THW_ALL
        Pic53Y = PictureBox28.Location.Y

        PictureBox53.Location = New Point(Pic53X, Pic53Y)
        PictureBox28.Location = New Point(Pic53X + THW_ALL, Pic53Y)
        ' PictureBox29 follows 5 px to the right of PictureBox28's current width. For example, if
        ' box 28 is at X 200 and 80 px wide, box 29 starts at X 285.
        PictureBox29.Location = New Point(Pic53X + THW_ALL + PictureBox28.Width + 5, Pic53Y)
        ' CheckBox3 goes THW_ALL px above the marker, in the marker's column.
        CheckBox3.Location = New Point(Pic53X, Pic53Y - THW_ALL)
    End Sub
    Private Sub Pic53a_Click(sender As Object, e As EventArgs)
        ' This runs the Pic10a action and then switches TabControl1 to TabPage32.
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage32
    End Sub
    Private Sub Pic53_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' This opens the font dialog preloaded from the stored QTH settings and writes the chosen font
    ''' and colour back as text. Both QTH boxes then repaint with the new settings.
    ''' </summary>
    Private Sub Pic53b_Click(sender As Object, e As EventArgs) Handles Button58.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If Qth_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If Qth_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If Qth_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Convert.ToSingle throws when Qth_TextBox2 does not hold a number; the Catch then
            ' shows a message and the dialog does not open.
            FontDialog1.Font = New Font(Qth_TextBox1.Text, Convert.ToSingle(Qth_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(Qth_TextBox3.Text)
            ' Cancel leaves every stored setting untouched.
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            Qth_TextBox1.Text = FontDialog1.Font.Name
            Qth_TextBox2.Text = FontDialog1.Font.Size.ToString
            ' Bold, Italic and Underline are stored as "True" or "False", which is the exact text
            ' the Paint handlers compare against.
            Qth_TextBox4.Text = FontDialog1.Font.Bold.ToString
            Qth_TextBox5.Text = FontDialog1.Font.Italic.ToString
            Qth_TextBox6.Text = FontDialog1.Font.Underline.ToString
            ' Font.Style.ToString gives the combined flag names, for example "Bold, Italic".
            Qth_TextBox7.Text = FontDialog1.Font.Style.ToString
            ' For a colour that is not a named colour, Color.Name gives hex ARGB text, which is
            ' stored as is.
            Qth_TextBox3.Text = FontDialog1.Color.Name
            Qth_TextBox3.BackColor = FontDialog1.Color
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic53b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Pic53c_Click(sender As Object, e As EventArgs) Handles Button60.MouseClick
        Try
            ' Cancel changes nothing. OK stores the picked shadow colour as the box's back colour
            ' and as text, then repaints both QTH boxes.
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Qth_TextBox8.BackColor = ColorDialog1.Color
                ' Named colours keep their name. Hex names that appear in the table below are
                ' replaced by a named colour, and any other hex name stays as it is.
                Qth_TextBox8.Text = ColorDialog1.Color.Name
                ' The checks run in order on the current text, and each named result matches no
                ' later hex entry, so at most one replacement applies. For example, "ff000000"
                ' becomes "Black".
                If Qth_TextBox8.Text = "ffff8080" Then Qth_TextBox8.Text = "Orange"
                If Qth_TextBox8.Text = "ff804040" Then Qth_TextBox8.Text = "SaddleBrown"
                If Qth_TextBox8.Text = "ff400000" Then Qth_TextBox8.Text = "Brown"
                If Qth_TextBox8.Text = "ffffff80" Then Qth_TextBox8.Text = "Yellow"
                If Qth_TextBox8.Text = "ffff8040" Then Qth_TextBox8.Text = "Orange"
                If Qth_TextBox8.Text = "ffff8000" Then Qth_TextBox8.Text = "OrangeRed"
                If Qth_TextBox8.Text = "ff804000" Then Qth_TextBox8.Text = "Brown"
                If Qth_TextBox8.Text = "ff80ff80" Then Qth_TextBox8.Text = "Lime"
                If Qth_TextBox8.Text = "ff80ff00" Then Qth_TextBox8.Text = "LightGreen"
                If Qth_TextBox8.Text = "ff004000" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ff808040" Then Qth_TextBox8.Text = "Gray"
                If Qth_TextBox8.Text = "ff00ff80" Then Qth_TextBox8.Text = "MediumSpringGreen"
                If Qth_TextBox8.Text = "ff00ff40" Then Qth_TextBox8.Text = "Lime"
                If Qth_TextBox8.Text = "ff008040" Then Qth_TextBox8.Text = "Teal"
                If Qth_TextBox8.Text = "ff004040" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ff80ffff" Then Qth_TextBox8.Text = "Skyblue"
                If Qth_TextBox8.Text = "ff004080" Then Qth_TextBox8.Text = "Navy"
                If Qth_TextBox8.Text = "ff408080" Then Qth_TextBox8.Text = "DarkOliveGreen"
                If Qth_TextBox8.Text = "ff0080ff" Then Qth_TextBox8.Text = "Blue"
                If Qth_TextBox8.Text = "ff0080c0" Then Qth_TextBox8.Text = "DeepSkyBlue"
                If Qth_TextBox8.Text = "ff8080ff" Then Qth_TextBox8.Text = "RoyalBlue"
                If Qth_TextBox8.Text = "ff000000" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ff000040" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ffff80c0" Then Qth_TextBox8.Text = "Pink"
                If Qth_TextBox8.Text = "ff8080c0" Then Qth_TextBox8.Text = "MediumBlue"
                If Qth_TextBox8.Text = "ff800040" Then Qth_TextBox8.Text = "Maroon"
                If Qth_TextBox8.Text = "ff400040" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ffff80ff" Then Qth_TextBox8.Text = "Pink"
                If Qth_TextBox8.Text = "ffff0080" Then Qth_TextBox8.Text = "Red"
                If Qth_TextBox8.Text = "ff8000ff" Then Qth_TextBox8.Text = "Purple"
                If Qth_TextBox8.Text = "ff400080" Then Qth_TextBox8.Text = "Purple"
                PictureBox28.Invalidate()
                PictureBox29.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic53c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Pic53d_Click(sender As Object, e As EventArgs) Handles Button70.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Qth_TextBox9.BackColor = ColorDialog1.Color
                ' This is the same name table as Pic53c_Click, applied to the outline colour in
                ' Qth_TextBox9. The back colour keeps the exact pick even when the text is
                ' replaced by a nearby named colour.
                Qth_TextBox9.Text = ColorDialog1.Color.Name
                If Qth_TextBox9.Text = "ffff8080" Then Qth_TextBox9.Text = "Orange"
                If Qth_TextBox9.Text = "ff804040" Then Qth_TextBox9.Text = "SaddleBrown"
                If Qth_TextBox9.Text = "ff400000" Then Qth_TextBox9.Text = "Brown"
                If Qth_TextBox9.Text = "ffffff80" Then Qth_TextBox9.Text = "Yellow"
                If Qth_TextBox9.Text = "ffff8040" Then Qth_TextBox9.Text = "Orange"
                If Qth_TextBox9.Text = "ffff8000" Then Qth_TextBox9.Text = "OrangeRed"
                If Qth_TextBox9.Text = "ff804000" Then Qth_TextBox9.Text = "Brown"
                If Qth_TextBox9.Text = "ff80ff80" Then Qth_TextBox9.Text = "Lime"
                If Qth_TextBox9.Text = "ff80ff00" Then Qth_TextBox9.Text = "LightGreen"
                If Qth_TextBox9.Text = "ff004000" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff808040" Then Qth_TextBox9.Text = "Gray"
                If Qth_TextBox9.Text = "ff00ff80" Then Qth_TextBox9.Text = "MediumSpringGreen"
                If Qth_TextBox9.Text = "ff00ff40" Then Qth_TextBox9.Text = "Lime"
                If Qth_TextBox9.Text = "ff008040" Then Qth_TextBox9.Text = "Teal"
                If Qth_TextBox9.Text = "ff004040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff80ffff" Then Qth_TextBox9.Text = "Skyblue"
                If Qth_TextBox9.Text = "ff004080" Then Qth_TextBox9.Text = "Navy"
                If Qth_TextBox9.Text = "ff408080" Then Qth_TextBox9.Text = "DarkOliveGreen"
                If Qth_TextBox9.Text = "ff0080ff" Then Qth_TextBox9.Text = "Blue"
                If Qth_TextBox9.Text = "ff0080c0" Then Qth_TextBox9.Text = "DeepSkyBlue"
                If Qth_TextBox9.Text = "ff8080ff" Then Qth_TextBox9.Text = "RoyalBlue"
                If Qth_TextBox9.Text = "ff000000" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff000040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ffff80c0" Then Qth_TextBox9.Text = "Pink"
                If Qth_TextBox9.Text = "ff8080c0" Then Qth_TextBox9.Text = "MediumBlue"
                If Qth_TextBox9.Text = "ff800040" Then Qth_TextBox9.Text = "Maroon"
                If Qth_TextBox9.Text = "ff400040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ffff80ff" Then Qth_TextBox9.Text = "Pink"
                If Qth_TextBox9.Text = "ffff0080" Then Qth_TextBox9.Text = "Red"
                If Qth_TextBox9.Text = "ff8000ff" Then Qth_TextBox9.Text = "Purple"
                If Qth_TextBox9.Text = "ff400080" Then Qth_TextBox9.Text = "Purple"
                PictureBox28.Invalidate()
                PictureBox29.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic53d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#End Region

#End Region

End Class '== Partial Public Class Form1
