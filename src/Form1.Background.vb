' Draws the selectable frame layouts and optional outlines onto PictureBox1 while it paints, and
' handles PictureBox1's mouse and context-menu actions for loading, pasting and copying its image.
' The paint handler picks one layout by ComboBox3's text and reads that layout's origin, color and
' width fields (A47X, A47Y, A47C, A47F and the matching B to F fields). It then adds outlines
' around PictureBox1, PictureBox2, PictureBox3 and six logo boxes when their check boxes are set.
' Load and paste both replace PictureBox1's image and write the result to 1010pM.bmp in
' MyPath_exe. The two copy handlers store several boxes' images in spare boxes, call a preparation
' routine, put a bitmap on the clipboard, then assign the stored images back, so the preparation
' call must sit between the store and the restore.
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Threading
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each layout and outline block has its own Try, so an exception in one shows a message box
    ''' naming that block and painting goes on with the next block. ComboBox3.Text can equal at most
    ''' one of Type_A to Type_F, so at most one layout is drawn per paint. The TOP, Pic2, Pic3 and
    ''' logo outlines are drawn separately on top of it.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        Try
            ' Type_A is a 500x90 box split into three 30-pixel rows. Only the lower two rows get
            ' vertical dividers, at THW_Get_MY, 200, 285 and 410. For example, with A47X=10 and
            ' A47Y=20 the box spans x 10 to 510 and y 20 to 110, and the dividers run from y 50 to
            ' 110.
            If ComboBox3.Text = "Type_A" Then
                Dim brs1 As New SolidBrush(ColorFromText(A47C))
                Dim wk1 As Integer = A47F
                ' The pen width comes straight from A47F and the color from ColorFromText applied
                ' to A47C. Each Type block follows this origin, color and width pattern with its
                ' own letter prefix.
                Dim p1 As New Pen(brs1, wk1)
                e.Graphics.DrawRectangle(p1, A47X, A47Y + 0, 500, 90)
                e.Graphics.DrawLine(p1, A47X, A47Y + 30, A47X + 500, A47Y + 30)
                e.Graphics.DrawLine(p1, A47X, A47Y + 60, A47X + 500, A47Y + 60)
                e.Graphics.DrawLine(p1, A47X + THW_Get_MY, A47Y + 30, A47X + THW_Get_MY, A47Y + 90)
                e.Graphics.DrawLine(p1, A47X + 200, A47Y + 30, A47X + 200, A47Y + 90)
                e.Graphics.DrawLine(p1, A47X + 285, A47Y + 30, A47X + 285, A47Y + 90)
                e.Graphics.DrawLine(p1, A47X + 410, A47Y + 30, A47X + 410, A47Y + 90)
                p1.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Waku_A 作画Error:" & ex.Message)
        End Try
        Try
            ' Type_B draws a 200-pixel line along B47Y, then a 500x60 box starting THW_QSL below
            ' it, with a horizontal rule at y+40. Its verticals run from y+THW_QSL down to y+70 at
            ' the same x offsets as Type_A.
            If ComboBox3.Text = "Type_B" Then
                Dim brs2 As New SolidBrush(ColorFromText(B47C))
                Dim wk2 As Integer = B47F
                Dim p2 As New Pen(brs2, wk2)
                e.Graphics.DrawLine(p2, B47X, B47Y, B47X + 200, B47Y)
                e.Graphics.DrawRectangle(p2, B47X, B47Y + THW_QSL, 500, 60)
                e.Graphics.DrawLine(p2, B47X, B47Y + 40, B47X + 500, B47Y + 40)
                e.Graphics.DrawLine(p2, B47X + THW_Get_MY, B47Y + THW_QSL, B47X + THW_Get_MY, B47Y + 70)
                e.Graphics.DrawLine(p2, B47X + 200, B47Y + THW_QSL, B47X + 200, B47Y + 70)
                e.Graphics.DrawLine(p2, B47X + 285, B47Y + THW_QSL, B47X + 285, B47Y + 70)
                e.Graphics.DrawLine(p2, B47X + 410, B47Y + THW_QSL, B47X + 410, B47Y + 70)
                p2.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Waku_B 作画Error:" & ex.Message)
        End Try
        Try
            ' Type_C is a narrower 200x190 box with horizontal rules at y+40, y+70,
            ' y+THW_Get_CALL, y+130 and y+160, and it has no vertical dividers.
            If ComboBox3.Text = "Type_C" Then
                Dim brs3 As New SolidBrush(ColorFromText(C47C))
                Dim wk3 As Integer = C47F
                Dim p3 As New Pen(brs3, wk3)
                e.Graphics.DrawRectangle(p3, C47X, C47Y + 0, 200, 190)
                e.Graphics.DrawLine(p3, C47X, C47Y + 40, C47X + 200, C47Y + 40)
                e.Graphics.DrawLine(p3, C47X, C47Y + 70, C47X + 200, C47Y + 70)
                e.Graphics.DrawLine(p3, C47X, C47Y + THW_Get_CALL, C47X + 200, C47Y + THW_Get_CALL)
                e.Graphics.DrawLine(p3, C47X, C47Y + 130, C47X + 200, C47Y + 130)
                e.Graphics.DrawLine(p3, C47X, C47Y + 160, C47X + 200, C47Y + 160)
                p3.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Waku_C 作画Error:" & ex.Message)
        End Try
        Try
            ' Type_D repeats Type_C's box and rules and adds one vertical divider at x+80, running
            ' from y+40 to the bottom edge at y+190.
            If ComboBox3.Text = "Type_D" Then
                Dim brs4 As New SolidBrush(ColorFromText(D47C))
                Dim wk4 As Integer = D47F
                Dim p4 As New Pen(brs4, wk4)
                e.Graphics.DrawRectangle(p4, D47X, D47Y + 0, 200, 190)
                e.Graphics.DrawLine(p4, D47X, D47Y + 40, D47X + 200, D47Y + 40)
                e.Graphics.DrawLine(p4, D47X, D47Y + 70, D47X + 200, D47Y + 70)
                e.Graphics.DrawLine(p4, D47X, D47Y + THW_Get_CALL, D47X + 200, D47Y + THW_Get_CALL)
                e.Graphics.DrawLine(p4, D47X, D47Y + 130, D47X + 200, D47Y + 130)
                e.Graphics.DrawLine(p4, D47X, D47Y + 160, D47X + 200, D47Y + 160)
                e.Graphics.DrawLine(p4, D47X + 80, D47Y + 40, D47X + 80, D47Y + 190)
                p4.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Waku_D 作画Error:" & ex.Message)
        End Try
        Try
            ' Type_E has no enclosing box. It draws a 200-pixel top line plus pairs of short
            ' underlines at y+40 and y+70 in separate segments (THW_ALL to THW_Get_MY, THW_Get_ALL
            ' to 198, 208 to 273, 285 to 380, 390 to 460), so the fields are separated by gaps
            ' instead of dividers.
            If ComboBox3.Text = "Type_E" Then
                Dim brs5 As New SolidBrush(ColorFromText(E47C))
                Dim wk5 As Integer = E47F
                Dim p5 As New Pen(brs5, wk5)
                e.Graphics.DrawLine(p5, E47X, E47Y, E47X + 200, E47Y)
                e.Graphics.DrawLine(p5, E47X + THW_ALL, E47Y + 40, E47X + THW_Get_MY, E47Y + 40)
                e.Graphics.DrawLine(p5, E47X + THW_ALL, E47Y + 70, E47X + THW_Get_MY, E47Y + 70)
                e.Graphics.DrawLine(p5, E47X + THW_Get_ALL, E47Y + 40, E47X + 198, E47Y + 40)
                e.Graphics.DrawLine(p5, E47X + THW_Get_ALL, E47Y + 70, E47X + 198, E47Y + 70)
                e.Graphics.DrawLine(p5, E47X + 208, E47Y + 40, E47X + 273, E47Y + 40)
                e.Graphics.DrawLine(p5, E47X + 208, E47Y + 70, E47X + 273, E47Y + 70)
                e.Graphics.DrawLine(p5, E47X + 285, E47Y + 40, E47X + 380, E47Y + 40)
                e.Graphics.DrawLine(p5, E47X + 285, E47Y + 70, E47X + 380, E47Y + 70)
                e.Graphics.DrawLine(p5, E47X + 390, E47Y + 40, E47X + 460, E47Y + 40)
                e.Graphics.DrawLine(p5, E47X + 390, E47Y + 70, E47X + 460, E47Y + 70)
                p5.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show("Waku_E 作画Error:" & ex.Message)
        End Try
        Try
            ' Type_F uses ellipses instead of lines: one 200x40 ellipse across the top, then five
            ' ellipses of width THW_GetTEISEI and height 60 on the row starting at y+40, with left
            ' edges at x+0, x+THW_Get_CALL, x+200, x+300 and x+400.
            If ComboBox3.Text = "Type_F" Then
                Dim brs6 As New SolidBrush(ColorFromText(F47C))
                Dim wk6 As Integer = F47F
                Dim p6 As New Pen(brs6, wk6)
                e.Graphics.DrawEllipse(p6, F47X + 0, F47Y + 0, 200, 40)
                e.Graphics.DrawEllipse(p6, F47X + 0, F47Y + 40, THW_GetTEISEI, 60)
                e.Graphics.DrawEllipse(p6, F47X + THW_Get_CALL, F47Y + 40, THW_GetTEISEI, 60)
                e.Graphics.DrawEllipse(p6, F47X + 200, F47Y + 40, THW_GetTEISEI, 60)
                e.Graphics.DrawEllipse(p6, F47X + 300, F47Y + 40, THW_GetTEISEI, 60)
                e.Graphics.DrawEllipse(p6, F47X + 400, F47Y + 40, THW_GetTEISEI, 60)
                p6.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Waku_F 作画Error:" & ex.Message)
        End Try
        'TOP枠
        Try
            ' The TOP outline frames PictureBox1 itself, with its color from TextBox210 and its
            ' width from NumericUpDown1. Pic1X and Pic1Y are set to 0 because this frame is drawn
            ' in PictureBox1's own coordinates.
            If CheckBox18.Checked = True Then
                Pic1X = 0
                Pic1Y = 0
                Dim brs6 As New SolidBrush(ColorFromText(TextBox210.Text))
                Dim wk6 As Integer = Convert.ToInt32(NumericUpDown1.Value)

                Dim p6 As New Pen(brs6, wk6)
                ' A pen stroke is centered on the rectangle's path, so each width moves the
                ' rectangle in by about half the width and shrinks it by the width, which keeps
                ' the stroke inside the control. For example, width 4 draws at (2,2) with size
                ' Width-4 by Height-4, so the stroke covers 0 to 4 on the left and Width-4 to
                ' Width on the right. Width 0 draws an empty rectangle at the origin.
                If wk6 = 0 Then e.Graphics.DrawRectangle(p6, 0, 0, 0, 0)
                If wk6 = 1 Then e.Graphics.DrawRectangle(p6, Pic1X, Pic1Y, PictureBox1.Width - 1, PictureBox1.Height - 1)
                If wk6 = 2 Then e.Graphics.DrawRectangle(p6, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 2, PictureBox1.Height - 2)
                If wk6 = 3 Then e.Graphics.DrawRectangle(p6, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 3, PictureBox1.Height - 3)
                If wk6 = 4 Then e.Graphics.DrawRectangle(p6, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 4, PictureBox1.Height - 4)
                If wk6 = 5 Then e.Graphics.DrawRectangle(p6, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 5, PictureBox1.Height - 5)
                If wk6 = 6 Then e.Graphics.DrawRectangle(p6, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 6, PictureBox1.Height - 6)
                If wk6 = 7 Then e.Graphics.DrawRectangle(p6, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 7, PictureBox1.Height - 7)
                If wk6 = 8 Then e.Graphics.DrawRectangle(p6, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 8, PictureBox1.Height - 8)
                If wk6 = 9 Then e.Graphics.DrawRectangle(p6, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 9, PictureBox1.Height - 9)
                ' After width 9, the checks compare against THW_QSL through THW_ALL, and the
                ' matching field is also used as the amount to shrink. A width that matches no
                ' line draws nothing.
                If wk6 = THW_QSL Then e.Graphics.DrawRectangle(p6, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_QSL, PictureBox1.Height - THW_QSL)
                If wk6 = THW_NAME Then e.Graphics.DrawRectangle(p6, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_NAME, PictureBox1.Height - THW_NAME)
                If wk6 = THW_QTH Then e.Graphics.DrawRectangle(p6, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_QTH, PictureBox1.Height - THW_QTH)
                If wk6 = THW_REMARKS1 Then e.Graphics.DrawRectangle(p6, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_REMARKS1, PictureBox1.Height - THW_REMARKS1)
                If wk6 = THW_REMARKS2 Then e.Graphics.DrawRectangle(p6, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_REMARKS2, PictureBox1.Height - THW_REMARKS2)
                If wk6 = THW_ALL Then e.Graphics.DrawRectangle(p6, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_ALL, PictureBox1.Height - THW_ALL)
                p6.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("TOP_Waku  Error:" & ex.Message)
        End Try
        'Pic2 枠
        Try
            ' The Pic2 outline sits around PictureBox2 rather than over it: the rectangle starts 1
            ' to 3 pixels before its Location and grows by the pen width. For example, width 2
            ' with PictureBox2 at (100,50) sized 200x120 gives a rectangle at (99,49) sized
            ' 202x122. Location is used directly as a PictureBox1 coordinate. Only widths 0 to 5
            ' have a matching line.
            If P2_CheckBox1.Checked = True Then
                Pic2X = PictureBox2.Location.X
                Pic2Y = PictureBox2.Location.Y
                Dim brs7 As New SolidBrush(ColorFromText(TextBox211.Text))
                Dim wk7 As Integer = Convert.ToInt32(P2_NumericUpDown1.Value)

                Dim p7 As New Pen(brs7, wk7)
                If wk7 = 0 Then e.Graphics.DrawRectangle(p7, 0, 0, 0, 0)
                If wk7 = 1 Then e.Graphics.DrawRectangle(p7, Pic2X - 1, Pic2Y - 1, PictureBox2.Width + 1, PictureBox2.Height + 1)
                If wk7 = 2 Then e.Graphics.DrawRectangle(p7, Pic2X - 1, Pic2Y - 1, PictureBox2.Width + 2, PictureBox2.Height + 2)
                If wk7 = 3 Then e.Graphics.DrawRectangle(p7, Pic2X - 2, Pic2Y - 2, PictureBox2.Width + 3, PictureBox2.Height + 3)
                If wk7 = 4 Then e.Graphics.DrawRectangle(p7, Pic2X - 2, Pic2Y - 2, PictureBox2.Width + 4, PictureBox2.Height + 4)
                If wk7 = 5 Then e.Graphics.DrawRectangle(p7, Pic2X - 3, Pic2Y - 3, PictureBox2.Width + 5, PictureBox2.Height + 5)
                p7.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2   Waku Error:" & ex.Message)
        End Try
        'Pic3 枠
        Try
            ' The Pic3 outline uses the same geometry as the Pic2 outline, with its color from
            ' TextBox212 and its width from P3_NumericUpDown1.
            If P3_CheckBox1.Checked = True Then
                Pic3X = PictureBox3.Location.X
                Pic3Y = PictureBox3.Location.Y
                Dim brs8 As New SolidBrush(ColorFromText(TextBox212.Text))
                Dim wk8 As Integer = Convert.ToInt32(P3_NumericUpDown1.Value)

                Dim p8 As New Pen(brs8, wk8)
                If wk8 = 0 Then e.Graphics.DrawRectangle(p8, 0, 0, 0, 0)
                If wk8 = 1 Then e.Graphics.DrawRectangle(p8, Pic3X - 1, Pic3Y - 1, PictureBox3.Width + 1, PictureBox3.Height + 1)
                If wk8 = 2 Then e.Graphics.DrawRectangle(p8, Pic3X - 1, Pic3Y - 1, PictureBox3.Width + 2, PictureBox3.Height + 2)
                If wk8 = 3 Then e.Graphics.DrawRectangle(p8, Pic3X - 2, Pic3Y - 2, PictureBox3.Width + 3, PictureBox3.Height + 3)
                If wk8 = 4 Then e.Graphics.DrawRectangle(p8, Pic3X - 2, Pic3Y - 2, PictureBox3.Width + 4, PictureBox3.Height + 4)
                If wk8 = 5 Then e.Graphics.DrawRectangle(p8, Pic3X - 3, Pic3Y - 3, PictureBox3.Width + 5, PictureBox3.Height + 5)
                p8.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3  Waku Error:" & ex.Message)
        End Try
        'JARL枠
        Try
            ' The logo outlines are 40x28 for CheckBox13 and 28x40 for CheckBox14. This matches
            ' the 583x398 and 398x583 copy sizes in Copy1A_Click. If both boxes are checked, both
            ' sets are drawn.
            If CheckBox7.Checked = True Then
                ' The box positions are read again on every paint, so the red 2-pixel outlines
                ' follow PictureBox61 to PictureBox66 if they move. The Pic61X to Pic66Y fields
                ' are overwritten each time.
                If CheckBox13.Checked = True Then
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
                    Dim p9 As New Pen(Color.Red, 2)
                    e.Graphics.DrawRectangle(p9, Pic61X, Pic61Y, 40, 28)
                    e.Graphics.DrawRectangle(p9, Pic62X, Pic62Y, 40, 28)
                    e.Graphics.DrawRectangle(p9, Pic63X, Pic63Y, 40, 28)
                    e.Graphics.DrawRectangle(p9, Pic64X, Pic64Y, 40, 28)
                    e.Graphics.DrawRectangle(p9, Pic65X, Pic65Y, 40, 28)
                    e.Graphics.DrawRectangle(p9, Pic66X, Pic66Y, 40, 28)
                    p9.Dispose()
                End If

                ' The portrait set reuses the same positions with the outline width and height
                ' swapped.
                If CheckBox14.Checked = True Then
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
                    Dim p9 As New Pen(Color.Red, 2)
                    e.Graphics.DrawRectangle(p9, Pic61X, Pic61Y, 28, 40)
                    e.Graphics.DrawRectangle(p9, Pic62X, Pic62Y, 28, 40)
                    e.Graphics.DrawRectangle(p9, Pic63X, Pic63Y, 28, 40)
                    e.Graphics.DrawRectangle(p9, Pic64X, Pic64Y, 28, 40)
                    e.Graphics.DrawRectangle(p9, Pic65X, Pic65Y, 28, 40)
                    e.Graphics.DrawRectangle(p9, Pic66X, Pic66Y, 28, 40)
                    p9.Dispose()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("JARL  Waku   作画Error:" & ex.Message)
        End Try
        e.Dispose()

    End Sub

    ''' <summary>
    ''' A left press stores the press point plus 3 pixels on each axis in PictureBox1_NewSize. The
    ''' menu is cleared on every press and refilled only on a right press, so its items never pile
    ''' up as duplicates.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                PictureBox1_NewSize = New Size(e.X + 3, e.Y + 3)
            End If

            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                ' Adding a ToolStripItem to this strip takes it out of any other strip that held
                ' it, because an item has one owner at a time.
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic1_Load, Pic1_Pest, Pic1_R90, Pic1_L90, Pic1_Lain1A, QSLp_Check, Copy1A, CopyX412, Pic1_Lain2A, HamQSL_800x509, HamQSL_528x336})
                PictureBox1.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox1.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Pic1_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Pic1_Lain2A_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Opens a picture file into PictureBox1. If the remembered file Pic1_Jpg still exists, the
    ''' dialog starts in its folder; otherwise it starts at C:\ and suggests 1010pM.bmp under the
    ''' startup path. Cancelling the dialog keeps the current image but leaves the paths as set
    ''' above.
    ''' </summary>
    Private Sub Pic1_Load_Click(sender As Object, e As EventArgs)
        Try
            Dim BB As Boolean = File.Exists(Pic1_Jpg)
            If BB = True Then
                Pic1_AD = Directory.GetParent(Pic1_Jpg).ToString
            Else
                Pic1_AD = "C:\"
                Pic1_Jpg = Application.StartupPath & "\1010pM.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic1_AD
            OpenFileDialog1.FileName = Pic1_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False
            Dim RR As DialogResult = OpenFileDialog1.ShowDialog
            If RR = Windows.Forms.DialogResult.OK Then
                Dim tmp As String

                tmp = OpenFileDialog1.FileName
                Pic1_Jpg = tmp
                Pic1_AD = Directory.GetParent(tmp).ToString

                ' The old image is disposed before LoadAsync replaces it, so its bitmap memory is
                ' released at once instead of waiting for the garbage collector.
                If Not (PictureBox1.Image Is Nothing) Then
                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                End If

                ' LoadAsync returns before loading finishes. The thread then pauses 500 ms before
                ' the copy.
                PictureBox1.LoadAsync(Pic1_Jpg)

                Thread.Sleep(500)
                ' The chosen file's bytes are copied unchanged, overwriting 1010pM.bmp in
                ' MyPath_exe, which is the same file the paste handler writes.
                My.Computer.FileSystem.CopyFile(tmp, MyPath_exe & "\1010pM.bmp", True)

            End If
        Catch ex As Exception
            MessageBox.Show("TOP-Pic1_LOAD_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pastes a clipboard bitmap into PictureBox1. The current image is disposed before the
    ''' clipboard is checked, so if the clipboard holds no bitmap the box is left empty.
    ''' </summary>
    Private Sub Pic1_Pest_Click(sender As Object, e As EventArgs)
        Try
            If Not (PictureBox1.Image Is Nothing) Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            Dim iData As IDataObject = Clipboard.GetDataObject()
            If iData.GetDataPresent(DataFormats.Bitmap) Then
                Dim bmp As Bitmap = CType(iData.GetData(DataFormats.Bitmap), Bitmap)
                PictureBox1.Image = bmp
                ' The clipboard is replaced with an empty DataObject once the bitmap is taken, so
                ' a second paste finds no bitmap and clears the box.
                Clipboard.SetDataObject(New DataObject())
                Thread.Sleep(500)
                ' The pasted image is saved in BMP format to 1010pM.bmp in MyPath_exe. On Windows
                ' the separator replacement leaves the path unchanged.
                PictureBox1.Image.Save((MyPath_exe & "\1010pM.bmp").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception
            MessageBox.Show("TOP-Pic1_Pest_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies a fixed-size rendering of PictureBox1 to the clipboard. The images of PictureBox1, 2,
    ''' 3, 40 and 42 are first assigned to PictureBox7, 8, 9, 41 and 43. These are reference
    ''' assignments, so the restore below puts back the same Image objects that were there before
    ''' QSLp_Print_SET ran.
    ''' </summary>
    Private Sub Copy1A_Click(sender As Object, e As EventArgs)
        Try
            PictureBox7.Image = PictureBox1.Image
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image

            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            QSLp_Print_SET()

            ' The fixed sizes are 583x398 for landscape and 398x583 for portrait, and the image is
            ' scaled, not cropped. If both boxes are checked, portrait wins. If neither is
            ' checked, PictureBox46 keeps its previous image.
            If CheckBox13.Checked = True Then
                Dim B1 As New Bitmap(PictureBox1.Image)
                Dim bmp2 As New Bitmap(B1, 583, 398)
                PictureBox46.Image = bmp2
            End If
            If CheckBox14.Checked = True Then
                Dim B1 As New Bitmap(PictureBox1.Image)
                Dim bmp3 As New Bitmap(B1, 398, 583)
                PictureBox46.Image = bmp3
            End If
            ' If neither check box is set and PictureBox46 has no image, this line throws, and the
            ' catch shows the message. SetDataObject with True keeps the data on the clipboard
            ' after the application exits.
            Dim bmpX As New Bitmap(PictureBox46.Image)
            Clipboard.SetDataObject(bmpX, True)
            bmpX.Dispose()

            ' If any earlier step throws, the catch only resets the progress bar and these
            ' assignments are skipped, so the boxes keep whatever was assigned to them before the
            ' failure.
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image

            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image

            ProgressBar1.Value = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message & "          Copy    583 x 398 or 398 x 583 ")
            ProgressBar1.Value = 0
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same store, prepare, copy and restore sequence as Copy1A_Click, with X412_Copy_SET
    ''' doing the preparation. Here PictureBox1.Image is copied at its own size, with no scaling and
    ''' no orientation choice, and the progress bar is left alone. On failure the restore lines are
    ''' skipped as well.
    ''' </summary>
    Private Sub CopyX412_Click(sender As Object, e As EventArgs)
        Try
            PictureBox7.Image = PictureBox1.Image
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image

            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            X412_Copy_SET()
            Dim bmp4 As New Bitmap(PictureBox1.Image)
            Clipboard.SetDataObject(bmp4, True)
            bmp4.Dispose()

            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image

            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image


        Catch ex As Exception

            MessageBox.Show(ex.Message & "          Copy    X412_1010p ")

        End Try

    End Sub

End Class
