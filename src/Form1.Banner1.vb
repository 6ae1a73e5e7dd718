' Lets the user place picture overlays over PictureBox1, size them and set their opacity. Pictures
' come from a file dialog or the clipboard into PictureBox3 and PictureBox40, and a copy of each
' is kept on disk as 1010pH.bmp or 1010pD40.bmp. PictureBox40 is resized with eight small handle
' labels and moved by dragging PictureBox50, and each move or resize keeps the two boxes at the
' same location. A resize needs three calls in order: a handle's MouseDown records the grab point
' and stops Timer5, MouseMove resizes from the offset, and MouseUp rebuilds the handles and
' restarts Timer5. Pic40T1_Scroll redraws PictureBox40 from the saved file at the chosen opacity.
#Region " BeStrongC "
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports System.Web
Imports TKMP
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Obi1 "
#End Region

#Region " 42番 "
#End Region
    ''' <summary>
    ''' Destination folder for the copies that load and paste write as 1010pH.bmp and 1010pD40.bmp;
    ''' the $ suffix makes it a String.
    ''' </summary>
    Dim MyPath_exe$

#Region " Pictur 3 " '凸黑圖。
    ''' <summary>
    ''' Opens the file dialog in the last used folder, shows the chosen picture in PictureBox3 and
    ''' copies the file to MyPath_exe as 1010pH.bmp. Cancelling changes nothing.
    ''' </summary>
    Private Sub Pic3_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' If the remembered file still exists the dialog starts in its folder; otherwise both
            ' the folder and the file name fall back to defaults under the startup path.
            Dim MyFileInfo As Boolean = System.IO.File.Exists(Pic3_Jpg)
            If MyFileInfo = True Then
                Pic3_AD = IO.Directory.GetParent(Pic3_Jpg).ToString
            Else
                Pic3_AD = Application.StartupPath & "\QSLp_Play\"
                Pic3_Jpg = Application.StartupPath & "\1010pH.bmp"
            End If
            '
            OpenFileDialog1.InitialDirectory = Pic3_AD
            OpenFileDialog1.FileName = Pic3_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False '單選。
            Dim dr As DialogResult = OpenFileDialog1.ShowDialog()

            If dr = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String = OpenFileDialog1.FileName
                Pic3_Jpg = FileName
                Pic3_AD = IO.Directory.GetParent(FileName).ToString

                ' The old image is disposed before the new load so its GDI+ resources are freed at
                ' once rather than left for the garbage collector.
                If PictureBox3.Image Is Nothing = False Then
                    PictureBox3.Image.Dispose()
                    PictureBox3.Image = Nothing
                End If

                ' LoadAsync reads the file in the background, and the Sleep holds the UI thread
                ' for half a second before the copy. CopyFile copies bytes, so 1010pH.bmp may hold
                ' JPEG or PNG data under the .bmp name.
                PictureBox3.LoadAsync(Pic3_Jpg)
                Threading.Thread.Sleep(500)
                My.Computer.FileSystem.CopyFile(FileName, MyPath_exe & "\1010pH.bmp", overwrite:=True)
            Else
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3_LOAD_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pastes a clipboard bitmap into PictureBox3 and saves it as a real BMP. The current image is
    ''' disposed first, so the box is left empty if the clipboard holds no bitmap.
    ''' </summary>
    Private Sub Pic3_Pest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If PictureBox3.Image Is Nothing = False Then
                PictureBox3.Image.Dispose()
                PictureBox3.Image = Nothing
            End If

            Dim iData As IDataObject
            iData = Clipboard.GetDataObject()

            ' GetData returns Nothing when no bitmap format is present, and the check below then
            ' skips both the assignment and the save.
            Dim bmp As Image = CType(iData.GetData(DataFormats.Bitmap), Image)
            If bmp Is Nothing = False Then
                PictureBox3.Image = bmp
                ' Putting an empty DataObject on the clipboard clears it, so the same picture is
                ' not pasted again by accident.
                Clipboard.SetDataObject(New DataObject)
                Threading.Thread.Sleep(500)
                ' Unlike the load path, Save encodes the image, so this file is a genuine BMP
                ' whatever format the clipboard had.
                PictureBox3.Image.Save((MyPath_exe & "\1010pH.bmp").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3_Past_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides PictureBox3 together with its NumericUpDown and creates or removes its
    ''' handles. The two Invalidate calls repaint the overlay and the picture under it.
    ''' </summary>
    Private Sub P3_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P3_CheckBox1.MouseClick
        Try
            If P3_CheckBox1.Checked = True Then
                P3_NumericUpDown1.Visible = True
                PictureBox3.Visible = True
                LabelPic_3()
            Else
                P3_NumericUpDown1.Visible = False
                PictureBox3.Visible = False
                LabelPicX_3()
            End If
            PictureBox3.Invalidate()
            PictureBox1.Invalidate()
            ' PictureBox49 is raised after every toggle so it stays above PictureBox3.
            PictureBox49.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Pic3_ONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Grows PictureBox3 by 5% while its checkbox is ticked. The product is rounded to an Integer,
    ''' so 200 becomes 210, but a width of 9 gives 9.45 and stays 9, so very small boxes stop
    ''' growing.
    ''' </summary>
    Private Sub Pic3_SizeUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If P3_CheckBox1.Checked = True Then
                With PictureBox3
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    .Size = New System.Drawing.Size(.Size.Width * 1.05, .Size.Height * 1.05)
                    .Invalidate()
                    PictureBox1.Invalidate()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3_SizeUp_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shrinks by 5% with the same rounding, so 200 becomes 190. A width of 5 gives 4.75, which
    ''' rounds back to 5, so the box never shrinks to zero.
    ''' </summary>
    Private Sub Pic3_SizeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If P3_CheckBox1.Checked = True Then
                With PictureBox3
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    .Size = New System.Drawing.Size(.Size.Width * 0.95, .Size.Height * 0.95)
                    .Invalidate()
                    PictureBox1.Invalidate()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3_SizeDown_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#End Region

#Region " PictureBox40 "    'PictureBox1頁後圖
#Region " 圖片調整大小 "  '文件點選 
    ''' <summary>
    ''' Start of a handle drag: stores the grab point in the label's own coordinates and which label
    ''' was grabbed. Timer5 is stopped so it cannot run in the middle of the resize.
    ''' </summary>
    Private Sub MouseDown_Pic40(sender As Object, e As MouseEventArgs)
        Click_PointS_40 = e.Location                 '記錄點選的滑鼠位置。
        lbl_idouLabel_40 = DirectCast(sender, Label)              '記錄所點選的控制項。
        Timer5.Enabled = False
    End Sub
    ''' <summary>
    ''' End of a handle drag: rebuilds the handles around the new bounds, moves PictureBox50 onto
    ''' PictureBox40 so the drag surface matches the resized box, and restarts Timer5.
    ''' </summary>
    Private Sub MouseUp_Pic40(sender As Object, e As MouseEventArgs)
        Click_PointS_40 = e.Location                 '記錄點選的滑鼠位置。
        lbl_idouLabel_40 = DirectCast(sender, Label)              '記錄所點選的控制項。
        LabelPic_40()
        Pic50X = PictureBox40.Location.X
        Pic50Y = PictureBox40.Location.Y
        PictureBox50.Location = New System.Drawing.Point(Pic50X, Pic50Y)
        PictureBox1.Invalidate()
        ' Timer5 is re-armed at 500 ms only after the resize ends, which pairs with the disable in
        ' MouseDown_Pic40.
        Timer5.Interval = 500
        Timer5.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs while a handle is dragged with the left button. It resizes PictureBox40 by the
    ''' pointer's offset from the grab point, then moves all eight handles to the new edges.
    ''' </summary>
    Private Sub MouseMove_PictureBox40_Edit_40(sender As Object, e As MouseEventArgs)
        Try
            If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub    '非「滑鼠左鍵壓下移動」就不進行。
            ' e is relative to the label, and the label is moved onto the new edge after each
            ' step, so the offset is only the movement since the last event. Moving 4 px right
            ' from a grab at (3,3) gives (4,0).
            mp_IdouK_40 = New Point(e.X - Click_PointS_40.X, e.Y - Click_PointS_40.Y)    '取得四邊及尺寸變化量。
            PictureBox40_SizeEdit_40(sender)
            Dim CLSS_Pic40 As Point() = LabelXY_Pic40(PictureBox40)
            'ー名称
            Dim LabelNames As String() = New String() {"LU40", "LD40", "RU40", "RD40", "U40", "D40", "L40", "R40"}
            ' Index L of the name array pairs with index L of the point array, so each handle
            ' lands on its own corner or edge midpoint.
            For L = 0 To UBound(LabelNames)
                Me.Controls(LabelNames(L)).Location = CLSS_Pic40(L)
            Next
        Catch ex As Exception
            MessageBox.Show("MouseMove_PictureBox40_Edit_40" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the eight 8x8 green handle labels around PictureBox40. Calling LabelPicX_40 first
    ''' ensures old labels are removed before new ones with the same names are added.
    ''' </summary>
    Private Sub LabelPic_40()
        Try
            LabelPicX_40()
            Dim CLSS_Pic40 As Point() = LabelXY_Pic40(PictureBox40)
            Dim vWidth As Integer = 8
            Dim vHeight As Integer = 8
            Dim LabelNames As String() = New String() {"LU40", "LD40", "RU40", "RD40", "U40", "D40", "L40", "R40"}
            ' Indexes 0–3 are corners with a four-way cursor, 4–5 are top and bottom with a
            ' horizontal-split cursor, and 6–7 are left and right with a vertical-split cursor.
            For L = 0 To UBound(CLSS_Pic40)
                Dim NewLabel As New Label
                With NewLabel
                    .Location = CLSS_Pic40(L)
                    .Name = LabelNames(L)
                    .Width = vWidth
                    .Height = vHeight
                    .BackColor = Color.LimeGreen
                    If L = 0 Then .Cursor = Cursors.NoMove2D
                    If L = 1 Then .Cursor = Cursors.NoMove2D
                    If L = 2 Then .Cursor = Cursors.NoMove2D
                    If L = 3 Then .Cursor = Cursors.NoMove2D
                    If L = 4 Then .Cursor = Cursors.HSplit
                    If L = 5 Then .Cursor = Cursors.HSplit
                    If L = 6 Then .Cursor = Cursors.VSplit
                    If L = 7 Then .Cursor = Cursors.VSplit
                End With
                Me.Controls.Add(NewLabel)
                NewLabel.BringToFront()
                ' The list keeps each created label so LabelPicX_40 can find and dispose exactly
                ' these controls later.
                list_Label_40.Add(NewLabel)
                AddHandler NewLabel.MouseDown, AddressOf MouseDown_Pic40
                AddHandler NewLabel.MouseMove, AddressOf MouseMove_PictureBox40_Edit_40
                AddHandler NewLabel.MouseUp, AddressOf MouseUp_Pic40
            Next
            'CursorsによってOSが提供している約30種類のカスタムカーソルが使えます。
            '以下に主なカーソルの画像を表示してみます
            'Cursors.Arrow 矢印（FORMデフォルト）
            'Cursors.Cross 十字点
            'Cursors.Hand  手形
            'Cursors.Help  矢印＆クエスチョンマーク
            'Cursors.HSplit  ようかん
            'Cursors.IBeam  I形（アイビーム）
            'Cursors.NoMove2D 　四方矢印＆どま
            'Cursors.No  禁止
            'Cursors.PanNE  右上矢印
            'Cursors.PanSE  右下矢印
            'Cursors.PanNW  左上矢印
            'Cursors.PanSW  左下矢印
            'Cursors.PanNorth  上矢印
            'Cursors.PanSouth  下矢印
            'Cursors.PanWest  左矢印
            'Cursors.PanEast  右矢印
            'Cursors.VSplit  たて2本（境界線）
            'Cursors.WaitCursor  マルグルマーク（砂時計）
            Me.Controls("RD40").BringToFront()
        Catch ex As Exception
            MessageBox.Show("LabelPic_40()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Removes and disposes every handle label in list_Label_40 and empties the list. Calling it
    ''' when no handles exist does nothing.
    ''' </summary>
    Private Sub LabelPicX_40()
        Try
            If list_Label_40.Count = 0 Then Exit Sub
            For I = 0 To list_Label_40.Count - 1
                ' The label is taken off the form before it is disposed so the form's control
                ' collection holds no disposed control.
                Me.Controls.Remove(list_Label_40(I))
                list_Label_40(I).Dispose()
            Next
            list_Label_40.Clear()
        Catch ex As Exception
            MessageBox.Show("LabelPicX_40()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the pointer offset to PictureBox40. Pb_bias is the change in size and L_LU_bias the
    ''' change in location, which keeps the opposite edge fixed.
    ''' </summary>
    Private Sub PictureBox40_SizeEdit_40(L40 As Label)
        Try
            Dim W_Bias As Integer = mp_IdouK_40.X    '計算變化量。寬
            Dim H_Bias As Integer = mp_IdouK_40.Y    '計算變化量。高
            Dim Pb_bias As New Point(0, 0)
            Dim L_bias As New Point(PictureBox40.Size)
            Dim L_LU_bias As New Point(0, 0)
            Dim L_point As Point : L_point = New Point(PictureBox40.Location.X, PictureBox40.Location.Y)
            PictureBox40.SizeMode = PictureBoxSizeMode.StretchImage
            ' For the top or left edges the box shrinks by the offset while its location moves by
            ' the same amount. Dragging L40 right by 10 gives width −10 and x +10, so the right
            ' edge stays put. An unknown name leaves both biases at zero.
            Select Case L40.Name
                Case "U40"
                    Pb_bias = New Point(0, -H_Bias)
                    L_LU_bias = New Point(0, H_Bias)
                Case "D40"
                    Pb_bias = New Point(0, H_Bias)
                    L_LU_bias = New Point(0, 0)
                Case "L40"
                    Pb_bias = New Point(-W_Bias, 0)
                    L_LU_bias = New Point(W_Bias, 0)
                Case "R40"
                    Pb_bias = New Point(W_Bias, 0)
                    L_LU_bias = New Point(0, 0)
                Case "LU40"
                    Pb_bias = New Point(-W_Bias, -H_Bias)
                    L_LU_bias = New Point(W_Bias, H_Bias)
                Case "RU40"
                    Pb_bias = New Point(W_Bias, -H_Bias)
                    L_LU_bias = New Point(0, H_Bias)
                Case "RD40"
                    Pb_bias = New Point(W_Bias, H_Bias)
                    L_LU_bias = New Point(0, 0)
                Case "LD40"
                    Pb_bias = New Point(-W_Bias, H_Bias)
                    L_LU_bias = New Point(W_Bias, 0)
            End Select
            ' Blocks a step that would leave a width or height under 1. A width of 5 dragged 6 px
            ' left on R40 would give −1, so both biases are reset and nothing changes.
            If L_bias.X + Pb_bias.X < 1 Or L_bias.Y + Pb_bias.Y < 1 Then      '縮放後小於0就不動。
                Pb_bias = New Point(0, 0)
                L_LU_bias = New Point(0, 0)
            End If
            ' The new size is built as a Point so Offset can be used, then converted back to a
            ' Size on assignment.
            L_bias.Offset(Pb_bias)
            L_point.Offset(L_LU_bias)
            PictureBox40.Size = L_bias
            PictureBox40.Location = L_point
        Catch ex As Exception
            MessageBox.Show("PictureBox40_SizeEdit_40(L40 As Label)" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region
#Region " 圖片移動位置 "   'PictureBox40
    ''' <summary>
    ''' Returns the eight handle positions of the box in the order of the handle names. Index 0 is
    ''' the top-left corner, index 1 (held in the local LU) is the bottom-left, then top-right,
    ''' bottom-right, top middle, bottom middle, left middle and right middle.
    ''' </summary>
    Private Function LabelXY_Pic40(pb40 As PictureBox) As Point()
        Dim pbx = pb40.Left, pby = pb40.Top, Width = pb40.Width, Height = pb40.Height
        Dim L_point As Point : L_point = New Point(PictureBox40.Location.X, PictureBox40.Location.Y)
        Dim LU As New Point(pbx, pby + Height)
        Dim RU As New Point(pbx + Width, pby)
        Dim RD As New Point(pbx + Width, pby + Height)
        ' Width / 2 is a Double that is rounded when converted to the Point's Integer, so for left
        ' 10 and width 100 the top handle sits at x 60.
        Dim U As New Point(pbx + Width / 2, pby)
        Dim D As New Point(pbx + Width / 2, pby + Height)
        Dim L As New Point(pbx, pby + Height / 2)
        Dim R As New Point(pbx + Width, pby + Height / 2)
        Return New Point() {L_point, LU, RU, RD, U, D, L, R}
    End Function
#End Region

    ''' <summary>
    ''' Draws the label "O-1" in the top-left corner of PictureBox40. The font and brush are created
    ''' and disposed on each paint, and PictureBox50 is raised afterwards so it stays the surface
    ''' that receives the drag.
    ''' </summary>
    Private Sub PictureBox40_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox40.Paint
        Try
            Dim fs As FontStyle = FontStyle.Regular
            Dim f As Font = New Font("Arial", 9.75, fs)
            Dim b As SolidBrush = New SolidBrush(Color.FromName("Black"))

            e.Graphics.DrawString("O-1", f, b, 1, 1)
            f.Dispose()
            b.Dispose()
            PictureBox50.BringToFront()
        Catch ex As Exception
            MessageBox.Show("PictureBox40.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox50_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox50.Paint
        Try
            Dim fs As FontStyle = FontStyle.Regular
            Dim f As Font = New Font("Arial", 9.75, fs)
            Dim b As SolidBrush = New SolidBrush(Color.FromName("Black"))

            e.Graphics.DrawString("O-1", f, b, 1, 1)
            f.Dispose()
            b.Dispose()
            PictureBox50.BringToFront()
        Catch ex As Exception
            MessageBox.Show("PictureBox50.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A left press stores the grab offset plus 3 px, which MouseMove subtracts from the cursor.
    ''' The handles are removed because they would not follow the drag.
    ''' </summary>
    Private Sub PictureBox50_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox50.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                PictureBox50_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            '
            ContextMenuStrip1.Items.Clear()    '移除选单项目。
            If e.Button = MouseButtons.Right Then
            End If
            LabelPicX_40()
        Catch ex As Exception
            MessageBox.Show("PictureBox50.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' On a right-click the context menu is filled with the load and paste items for PictureBox40
    ''' and attached to it. Items are cleared first on every press so they are not added twice.
    ''' </summary>
    Private Sub PictureBox40_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox40.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
            End If
            ContextMenuStrip1.Items.Clear()    '移除选单项目。

            If e.Button = MouseButtons.Right Then
                Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Obi1_Load, Obi1_Pest})
                PictureBox40.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox40.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After a drag, rebuilds the handles only while Obi1_CheckBox1 is ticked, repaints PictureBox1
    ''' and restarts Timer5 at 500 ms.
    ''' </summary>
    Private Sub PictureBox50_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox50.MouseUp
        Try
            Pic50X = PictureBox50.Location.X
            Pic50Y = PictureBox50.Location.Y
            PictureBox50.Location = New System.Drawing.Point(Pic50X, Pic50Y)
            If Obi1_CheckBox1.Checked = True Then
                LabelPic_40()
            Else
                LabelPicX_40()
            End If
            PictureBox1.Invalidate()
            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As Exception
            MessageBox.Show("PictureBox50.MouseUp" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves PictureBox50 so the grab point stays under the cursor. With a grab at (20,15) the
    ''' offset is (23,18), so a cursor at client (300,200) places the box at (277,182).
    ''' </summary>
    Private Sub PictureBox50_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox50.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                Dim pic As System.Windows.Forms.PictureBox = CType(sender, PictureBox)
                pic.Location = Me.PointToClient(Cursor.Position) - Me.PictureBox50_NewSize

                Pic50X = PictureBox50.Location.X
                Pic50Y = PictureBox50.Location.Y
                ' PictureBox40 follows PictureBox50 to the same location, so the visible picture
                ' moves with the drag surface.
                PictureBox40.Location = New System.Drawing.Point(Pic50X, Pic50Y)
                LabelPicX_40()
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox50.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#Region " 05 "
    ''' <summary>
    ''' Same flow as the PictureBox3 load, using PictureBox40, its own remembered path and the file
    ''' 1010pD40.bmp.
    ''' </summary>
    Private Sub Obi1_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim MyFileInfo As Boolean = System.IO.File.Exists(Pic40_Jpg)
            If MyFileInfo = True Then
                Pic40_AD = IO.Directory.GetParent(Pic40_Jpg).ToString
            Else
                Pic40_AD = Application.StartupPath & "\QSLp_DataColor\"
                Pic40_Jpg = Application.StartupPath & "\1010pD40.bmp"
            End If
            '
            OpenFileDialog1.InitialDirectory = Pic40_AD
            OpenFileDialog1.FileName = Pic40_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False '單選。
            Dim dr As DialogResult = OpenFileDialog1.ShowDialog()

            If dr = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String = OpenFileDialog1.FileName
                Pic40_Jpg = FileName
                Pic40_AD = IO.Directory.GetParent(FileName).ToString

                If PictureBox40.Image Is Nothing = False Then
                    PictureBox40.Image.Dispose()
                    PictureBox40.Image = Nothing
                End If

                PictureBox40.LoadAsync(Pic40_Jpg)
                Threading.Thread.Sleep(500)
                ' Pic40T1_Scroll rereads this file from the startup folder, and Image.FromFile
                ' detects the format from the content, so a copied JPEG or PNG under the .bmp name
                ' still loads.
                My.Computer.FileSystem.CopyFile(FileName, MyPath_exe & "\1010pD40.bmp", overwrite:=True)
            Else
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Obi1_Load_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pastes a clipboard bitmap into PictureBox40 and saves it as a real BMP that Pic40T1_Scroll
    ''' later reads back.
    ''' </summary>
    Private Sub Obi1_Pest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If PictureBox40.Image Is Nothing = False Then
                PictureBox40.Image.Dispose()
                PictureBox40.Image = Nothing
            End If

            Dim iData As IDataObject
            iData = Clipboard.GetDataObject()

            Dim bmp As Image = CType(iData.GetData(DataFormats.Bitmap), Image)
            If bmp Is Nothing = False Then
                PictureBox40.Image = bmp
                Clipboard.SetDataObject(New DataObject)
                Threading.Thread.Sleep(500)
                PictureBox40.Image.Save((MyPath_exe & "\1010pD40.bmp").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception
            MessageBox.Show(" Private Sub Obi1_Pest_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ticking shows the overlay and its NumericUpDown, lines PictureBox50 up with PictureBox40,
    ''' creates the handles and applies the opacity. Unticking lines the boxes up, hides both and
    ''' removes the handles.
    ''' </summary>
    Private Sub Obi1_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Obi1_CheckBox1.CheckedChanged
        Try
            If Obi1_CheckBox1.Checked = True Then
                Obi1_NumericUpDown1.Visible = True
                PictureBox40.Visible = True
                Pic40X = PictureBox40.Location.X
                Pic40Y = PictureBox40.Location.Y
                PictureBox50.Location = New System.Drawing.Point(Pic40X, Pic40Y)
                LabelPic_40()
                ' The half-second pause blocks the UI thread before the picture is redrawn from
                ' the file.
                Thread.Sleep(500)
                Pic40T1_Scroll()
            Else
                Pic40X = PictureBox40.Location.X
                Pic40Y = PictureBox40.Location.Y
                PictureBox50.Location = New System.Drawing.Point(Pic40X, Pic40Y)
                ' Setting Checked to False here matches its current value, so it does not raise
                ' this event again.
                Obi1_CheckBox1.Checked = False
                Obi1_NumericUpDown1.Visible = False
                PictureBox40.Visible = False
                LabelPicX_40()
            End If
            PictureBox40.Invalidate()
            PictureBox1.Invalidate()
            PictureBox50.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Obi1_CheckBox1_MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opacity is reapplied when the mouse is released over the NumericUpDown. A value changed by
    ''' keyboard only takes effect on the next release or on re-ticking the checkbox.
    ''' </summary>
    Private Sub Obi1_NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles Obi1_NumericUpDown1.MouseUp
        Pic40T1_Scroll()
    End Sub
    ''' <summary>
    ''' The NumericUpDown value is divided by 10, and 1 minus that result scales alpha. A value of 4
    ''' gives 0.4 and the picture is drawn at 60% opacity. A value of 10 gives 1, so Matrix33 is 0
    ''' and the pixels are drawn fully transparent.
    ''' </summary>
    Private Sub Pic40T1_Scroll()
        Try
            ' Convert.ToInt32 rounds the Decimal before the division, so only whole steps of 0.1
            ' reach the matrix.
            Dim Num40 As Single = Convert.ToInt32(Obi1_NumericUpDown1.Value)
            Num40 = Num40 / 10

            ' A new Bitmap starts fully transparent, so any area the source picture does not cover
            ' stays see-through.
            Dim newBitmap As New Bitmap(PictureBox40.Width, PictureBox40.Height)
            Dim gg As Graphics = Graphics.FromImage(newBitmap)
            ' The source is read from disk on each call rather than from the current image, so
            ' repeated calls do not fade the picture further each time.
            Dim img As Image = Image.FromFile((Application.StartupPath & "\1010pD40.bmp").Replace("\", IO.Path.DirectorySeparatorChar))
            Dim cm As New ColorMatrix With {.Matrix33 = 1 - Num40}
            Dim ia As New ImageAttributes
            ia.SetColorMatrix(cm)
            ' The picture is drawn at its own pixel size from the top-left corner. A larger
            ' picture is cropped to the box, and a smaller one leaves a transparent margin.
            gg.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height,
                        GraphicsUnit.Pixel, ia)
            ' Disposing the image releases the file lock that Image.FromFile holds, so a later
            ' load or paste can overwrite 1010pD40.bmp.
            img.Dispose()
            gg.Dispose()
            ia.Dispose()
            ' The old image is disposed only after the new bitmap is assigned, so the PictureBox
            ' never refers to a disposed image.
            Dim oldImage As Image = PictureBox40.Image
            PictureBox40.Image = newBitmap
            If oldImage IsNot Nothing Then oldImage.Dispose()
            PictureBox40.Invalidate()
            PictureBox1.Invalidate()
            Obi1_CheckBox1.Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic40T1_Scroll()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#End Region
#Region " 圖片調整大小 "  'PictureBox42
    ''' <summary>
    ''' Same start-of-drag step as MouseDown_Pic40, using the fields that belong to PictureBox42 and
    ''' stopping Timer5.
    ''' </summary>
    Private Sub MouseDown_Pic42(sender As Object, e As MouseEventArgs)
        Click_PointS_42 = e.Location                 '記錄點選的滑鼠位置。
        lbl_idouLabel_42 = DirectCast(sender, Label)              '記錄所點選的控制項。
        Timer5.Enabled = False
    End Sub
    ''' <summary>
    ''' Same end-of-drag step as MouseUp_Pic40: rebuilds the PictureBox42 handles, lines
    ''' PictureBox52 up with PictureBox42 and restarts Timer5.
    ''' </summary>
    Private Sub MouseUp_Pic42(sender As Object, e As MouseEventArgs)
        Click_PointS_42 = e.Location                 '記錄點選的滑鼠位置。
        lbl_idouLabel_42 = DirectCast(sender, Label)              '記錄所點選的控制項。
        LabelPic_42()
        Pic52X = PictureBox42.Location.X
        Pic52Y = PictureBox42.Location.Y
        PictureBox52.Location = New System.Drawing.Point(Pic52X, Pic52Y)
        PictureBox1.Invalidate()
        Timer5.Interval = 500
        Timer5.Enabled = True
    End Sub
    ''' <summary>
    ''' Same resize step as the PictureBox40 version: the offset from the grab point drives
    ''' PictureBox42_SizeEdit_42, and then the eight 42 handles are repositioned.
    ''' </summary>
    Private Sub MouseMove_PictureBox42_Edit_42(sender As Object, e As MouseEventArgs)
        Try
            If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub    '非「滑鼠左鍵壓下移動」就不進行。
            mp_IdouK_42 = New Point(e.X - Click_PointS_42.X, e.Y - Click_PointS_42.Y)    '取得四邊及尺寸變化量。
            PictureBox42_SizeEdit_42(sender)

            Dim CLSS_Pic42 As Point() = LabelXY_Pic42(PictureBox42)
            'ー名称
            Dim LabelNames As String() = New String() {"LU42", "LD42", "RU42", "RD42", "U42", "D42", "L42", "R42"}
            ' Each name is matched by index to the point array that LabelXY_Pic42 returns, as in
            ' the PictureBox40 loop.
            For L = 0 To UBound(LabelNames)
                Me.Controls(LabelNames(L)).Location = CLSS_Pic42(L)
            Next
        Catch ex As Exception
            MessageBox.Show("MouseMove_PictureBox42_Edit_42" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

End Class
#End Region
