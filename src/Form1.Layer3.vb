' Holds mouse and menu handlers for three picture boxes: two colour pickers that write a colour
' name into TextBox211 or TextBox212, stepwise scaling of PictureBox2, and a drag-and-resize
' editor for PictureBox3. PictureBox49 acts as a grip that is dragged to move PictureBox3.
' Releasing PictureBox49 with P3_CheckBox1 checked builds eight small label handles around
' PictureBox3. Dragging a handle resizes PictureBox3 through PictureBox3_SizeEdit_3 and
' repositions the handles from LabelXY_Pic3. The methods share the fields Click_PointS_3,
' mp_IdouK_3, list_Label_3, Pic49X/Pic49Y and PictureBox49_NewSize, and most edits finish by
' invalidating PictureBox1 and restarting Timer5 at 500 ms.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Pic2_WakuColor_Click(sender As Object, e As EventArgs)
        Try
            Dim result1 As DialogResult = ColorDialog1.ShowDialog()
            If result1 = DialogResult.OK Then
                ' Color.Name gives the known colour name for named colours and an eight-digit hex
                ' ARGB string otherwise. The chain below replaces some of those hex strings with
                ' named colours, and any other value is kept as it is.
                TextBox211.Text = ColorDialog1.Color.Name
                ' The tests run in order on the current text. Each replacement is a name rather
                ' than a hex string, so at most one of them can match.
                If TextBox211.Text = "ffff8080" Then TextBox211.Text = "Orange" '光譜没有的颜色
                If TextBox211.Text = "ff804040" Then TextBox211.Text = "SaddleBrown" 'Saddlebrown
                If TextBox211.Text = "ff400000" Then TextBox211.Text = "Brown"
                If TextBox211.Text = "ffffff80" Then TextBox211.Text = "Yellow"
                If TextBox211.Text = "ffff8040" Then TextBox211.Text = "Orange"
                If TextBox211.Text = "ffff8000" Then TextBox211.Text = "OrangeRed"
                If TextBox211.Text = "ff804000" Then TextBox211.Text = "Brown" 'Brown
                If TextBox211.Text = "ff80ff80" Then TextBox211.Text = "Lime" 'Lime
                If TextBox211.Text = "ff80ff00" Then TextBox211.Text = "LightGreen"
                If TextBox211.Text = "ff004000" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff808040" Then TextBox211.Text = "Gray"
                If TextBox211.Text = "ff00ff80" Then TextBox211.Text = "MediumSpringGreen"
                If TextBox211.Text = "ff00ff40" Then TextBox211.Text = "Lime"
                If TextBox211.Text = "ff008040" Then TextBox211.Text = "Teal" 'Teal
                If TextBox211.Text = "ff004040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff80ffff" Then TextBox211.Text = "Skyblue"
                If TextBox211.Text = "ff004080" Then TextBox211.Text = "Navy"
                If TextBox211.Text = "ff408080" Then TextBox211.Text = "DarkOliveGreen" 'DarkOliveGreen
                If TextBox211.Text = "ff0080ff" Then TextBox211.Text = "Blue"
                If TextBox211.Text = "ff0080c0" Then TextBox211.Text = "DeepSkyBlue" 'DeepSkyBlue
                If TextBox211.Text = "ff8080ff" Then TextBox211.Text = "RoyalBlue" 'ROYALBLUE
                If TextBox211.Text = "ff000000" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff000040" Then TextBox211.Text = "Black" 'NAVYBLUE
                If TextBox211.Text = "ffff80c0" Then TextBox211.Text = "Pink"
                If TextBox211.Text = "ff8080c0" Then TextBox211.Text = "MediumBlue"
                If TextBox211.Text = "ff800040" Then TextBox211.Text = "Maroon" 'Maroon
                If TextBox211.Text = "ff400040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff400040" Then TextBox211.Text = "Black" 'Maroon
                If TextBox211.Text = "ffff80ff" Then TextBox211.Text = "Pink"
                If TextBox211.Text = "ffff0080" Then TextBox211.Text = "Red"
                If TextBox211.Text = "ff8000ff" Then TextBox211.Text = "Purple"
                If TextBox211.Text = "ff400080" Then TextBox211.Text = "Purple"
                ' PictureBox1 is repainted so it picks up the new text. A cancelled dialog leaves
                ' the text and the drawing unchanged.
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_WakuCOLOR_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    Private Sub Pic2_SizeUP_Click(sender As Object, e As EventArgs)

        Try
            ' Scaling only happens while P2_CheckBox1 is checked; otherwise the click does
            ' nothing.
            If P2_CheckBox1.Checked = True Then
                With PictureBox2
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    ' The Double products are converted to whole pixels with VB rounding. A width
                    ' of 100 becomes 105, but a width of 9 gives 9.45, which rounds back to 9, so
                    ' very small boxes stop growing.
                    .Size = New Size(.Size.Width * 1.05, .Size.Height * 1.05)
                    .Invalidate()
                    PictureBox1.Invalidate()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_SizeUp_Click" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub Pic2_SizeDown_Click(sender As Object, e As EventArgs)

        Try
            If P2_CheckBox1.Checked = True Then
                With PictureBox2
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    ' A width of 100 becomes 95. A width of 1 gives 0.95, which rounds back to 1,
                    ' so the box never reaches zero.
                    .Size = New Size(.Size.Width * 0.95, .Size.Height * 0.95)
                    .Invalidate()
                    PictureBox1.Invalidate()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_SizeDown_Click" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub MouseDown_Pic3(sender As Object, e As MouseEventArgs)
        ' Stores the press point in the handle's own coordinates, and MouseMove_PictureBox3_Edit_3
        ' measures the drag from it. Timer5 stays off during the drag until MouseUp_Pic3 restarts
        ' it.
        Click_PointS_3 = e.Location
        lbl_idouLabel_3 = sender
        Timer5.Enabled = False
    End Sub
    Private Sub MouseUp_Pic3(sender As Object, e As MouseEventArgs)
        Click_PointS_3 = e.Location
        lbl_idouLabel_3 = sender

        ' Rebuilds all eight handles around PictureBox3's final bounds, removing the old ones
        ' first.
        LabelPic_3()

        Pic49X = PictureBox3.Location.X
        Pic49Y = PictureBox3.Location.Y
        ' Puts PictureBox49 back onto PictureBox3's top-left corner so the grip follows a resize
        ' from the top or left.
        PictureBox49.Location = New Point(Pic49X, Pic49Y)
        PictureBox1.Invalidate()

        Timer5.Interval = 500
        Timer5.Enabled = True

    End Sub

    Private Sub MouseMove_PictureBox3_Edit_3(sender As Object, e As MouseEventArgs)
        Try
            If e.Button = MouseButtons.Left Then
                ' The handle is moved to its new spot after each step, so the cursor returns near
                ' the press point and each event gives only the latest movement. For example,
                ' pressing RD3 at (4,4) and moving 10 px right gives e = (14,4), a delta of
                ' (10,0), and the box widens by 10.
                mp_IdouK_3 = New Point(e.X - Click_PointS_3.X, e.Y - Click_PointS_3.Y)
                ' The sender is passed where a Label is expected, so this handler only works when
                ' attached to the handle labels.
                PictureBox3_SizeEdit_3(sender)
                Dim ps4() As Point = LabelXY_Pic3(PictureBox3)
                Dim L4() As String = {"LU3", "LD3", "RU3", "RD3", "U3", "D3", "L3", "R3"}
                For s1 As Integer = 0 To UBound(L4)
                    ' Handles are looked up by name, and the index order of L4 must match the
                    ' point order returned by LabelXY_Pic3.
                    Me.Controls(L4(s1)).Location = ps4(s1)
                Next s1
            End If
        Catch ex As Exception
            MessageBox.Show("MouseMove_PictureBox3_Edit_3" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub LabelPic_3()

        Try
            ' Old handles are removed first, so repeated calls never stack duplicate labels.
            LabelPicX_3()
            Dim ps() As Point
            ps = LabelXY_Pic3(PictureBox3)
            Dim w As Integer = 8
            Dim h As Integer = 8
            Dim L4() As String = {"LU3", "LD3", "RU3", "RD3", "U3", "D3", "L3", "R3"}
            For s1 As Integer = 0 To UBound(ps)
                Dim aLabel As New Label
                With aLabel
                    ' The label's top-left sits on the edge point, so each 8×8 handle hangs to the
                    ' right of and below its point rather than centred on it.
                    .Location = ps(s1)
                    .Name = L4(s1)
                    .Width = w
                    .Height = h
                    .BackColor = Color.LimeGreen
                    If s1 = 0 Then .Cursor = Cursors.NoMove2D '左上
                    If s1 = 1 Then .Cursor = Cursors.NoMove2D '左下
                    If s1 = 2 Then .Cursor = Cursors.NoMove2D '右上
                    If s1 = 3 Then .Cursor = Cursors.NoMove2D '右下
                    If s1 = 4 Then .Cursor = Cursors.HSplit   '上
                    If s1 = 5 Then .Cursor = Cursors.HSplit '下
                    If s1 = 6 Then .Cursor = Cursors.VSplit '左
                    If s1 = 7 Then .Cursor = Cursors.VSplit '右
                End With
                Me.Controls.Add(aLabel)
                aLabel.BringToFront()
                ' Tracking each label in list_Label_3 is what lets LabelPicX_3 remove and dispose
                ' them later.
                list_Label_3.Add(aLabel)
                AddHandler aLabel.MouseDown, AddressOf MouseDown_Pic3
                AddHandler aLabel.MouseMove, AddressOf MouseMove_PictureBox3_Edit_3
                AddHandler aLabel.MouseUp, AddressOf MouseUp_Pic3
            Next s1
            ' RD3 is raised last so it stays on top when the handles overlap on a very small
            ' PictureBox3.
            Me.Controls("RD3").BringToFront()
        Catch ex As Exception
            MessageBox.Show("LabelPic_3()" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub LabelPicX_3()
        Try

            ' With no handles present the method returns at once, so it can be called freely
            ' before any handles exist.
            If list_Label_3.Count = 0 Then Exit Sub
            For s1 = 0 To list_Label_3.Count - 1
                ' Each handle is detached from the form and disposed, then the list is emptied so
                ' the next LabelPic_3 starts fresh.
                Me.Controls.Remove(list_Label_3.Item(s1))
                list_Label_3.Item(s1).Dispose()
            Next s1
            list_Label_3.Clear()

        Catch ex As Exception
            MessageBox.Show("LabelPicX_3()" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub PictureBox3_SizeEdit_3(L3 As Label)
        Try
            Dim IdouXK As Integer = mp_IdouK_3.X
            Dim IdouYK As Integer = mp_IdouK_3.Y
            ' idouS1 is the change in size and idouP2 the change in location. idouS2 starts at the
            ' current size, and idouP1 at the current location.
            Dim idouS1 As New Point(0, 0)
            Dim idouS2 As New Point(PictureBox3.Size)
            Dim idouP1 As New Point(0, 0)
            Dim idouP2 As New Point(0, 0)
            idouP1 = New Point(PictureBox3.Location.X, PictureBox3.Location.Y)
            PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
            Select Case L3.Name
                Case "U3"
                    ' For top and left handles the size changes opposite to the drag while the
                    ' location follows it, so the far edge stays put. Dragging U3 up 10 px gives
                    ' IdouYK = -10, the height grows by 10, and the top moves up 10.
                    idouS1 = New Point(0, -IdouYK)
                    idouP2 = New Point(0, IdouYK)
                Case "D3"
                    ' For bottom and right handles only the size changes, so the top-left corner
                    ' stays fixed.
                    idouS1 = New Point(0, IdouYK)
                    idouP2 = New Point(0, 0)
                Case "L3"
                    idouS1 = New Point(-IdouXK, 0)
                    idouP2 = New Point(IdouXK, 0)
                Case "R3"
                    idouS1 = New Point(IdouXK, 0)
                    idouP2 = New Point(0, 0)
                Case "LU3"
                    idouS1 = New Point(-IdouXK, -IdouYK)
                    idouP2 = New Point(IdouXK, IdouYK)
                Case "RU3"
                    idouS1 = New Point(IdouXK, -IdouYK)
                    idouP2 = New Point(0, IdouYK)
                Case "RD3"
                    idouS1 = New Point(IdouXK, IdouYK)
                    idouP2 = New Point(0, 0)
                Case "LD3"
                    idouS1 = New Point(-IdouXK, IdouYK)
                    idouP2 = New Point(IdouXK, 0)
            End Select
            ' If either new dimension would fall below 1, the whole step is cancelled on both
            ' axes. For example, with width 5, dragging R3 left by 6 gives -1, so nothing moves.
            If idouS2.X + idouS1.X < 1 Or idouS2.Y + idouS1.Y < 1 Then '  *** 防止picturebox消失 ***
                idouS1 = New Point(0, 0)
                idouP2 = New Point(0, 0)
            End If
            ' Point.Offset adds the deltas in place. The size is then assigned from the Point's X
            ' and Y.
            idouS2.Offset(idouS1)
            idouP1.Offset(idouP2)
            PictureBox3.Size = idouS2
            PictureBox3.Location = idouP1
        Catch ex As Exception
            MessageBox.Show("PictureBox3_SizeEdit_3(L3 As Label)" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Function LabelXY_Pic3(pb3 As PictureBox) As Point()

        Dim pbX As Integer = pb3.Left
        Dim pbY As Integer = pb3.Top
        Dim pbW As Integer = pb3.Width
        Dim pbH As Integer = pb3.Height

        Dim P30 As New Point
        ' The first point reads PictureBox3 directly. All callers pass PictureBox3, so it equals
        ' pb3's top-left corner.
        P30 = New Point(PictureBox3.Location.X, PictureBox3.Location.Y)

        Dim P31 As New Point(pbX, pbY + pbH)    '左下
        Dim P32 As New Point(pbX + pbW, pbY)    '右上
        Dim P33 As New Point(pbX + pbW, pbY + pbH)  '右下
        ' The division is floating point and the sum is rounded to an Integer. With X 0 and width
        ' 101 the midpoint is 50.5, which rounds to 50.
        Dim P34 As New Point(pbX + (pbW / 2), pbY)  '上
        Dim P35 As New Point(pbX + (pbW / 2), pbY + pbH)    '下
        Dim P36 As New Point(pbX, pbY + (pbH / 2))  '左
        Dim P37 As New Point(pbX + pbW, pbY + (pbH / 2))    '右
        ' The order here is top-left, bottom-left, top-right, bottom-right, top, bottom, left,
        ' right. LabelPic_3 and MouseMove_PictureBox3_Edit_3 pair this order with the handle
        ' names.
        Dim ps() As Point = {P30, P31, P32, P33, P34, P35, P36, P37}
        Return ps

    End Function

    Private Sub PictureBox3_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox3.Paint
        Try
            With e.Graphics
                Dim myFontStyle As FontStyle = FontStyle.Regular
                Dim font1 As New Font("Arial", 9.75!, myFontStyle)
                Dim FontBrush_B1 As New SolidBrush(Color.FromName("Blue"))
                ' Draws the caption in blue Arial at the top-left of the box. The font and brush
                ' are created and disposed on every paint.
                .DrawString("P-3", font1, FontBrush_B1, 1.0F, 0.0F)
                font1.Dispose()
                FontBrush_B1.Dispose()
            End With
            ' Raising PictureBox49 on each repaint keeps the grip above PictureBox3 where they
            ' overlap.
            PictureBox49.BringToFront()

        Catch ex As Exception
            MessageBox.Show("PictureBox3.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    Private Sub PictureBox49_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox49.Paint


        Try

            With e.Graphics
                Dim myFontStyle As FontStyle = FontStyle.Regular
                Dim font1 As New Font("Arial", 9.75!, myFontStyle)
                Dim FontBrush_B1 As New SolidBrush(Color.FromName("Blue"))
                .DrawString("P-3", font1, FontBrush_B1, 1.0F, 0.0F)
                font1.Dispose()
                FontBrush_B1.Dispose()
            End With
            ' The same caption appears on the grip, so it reads like PictureBox3 while it is
            ' dragged.
            PictureBox49.BringToFront()

        Catch ex As Exception
            MessageBox.Show("PictureBox49.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub PictureBox49_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ' Stores where inside PictureBox49 the press happened, as a Size.
                ' PictureBox49_MouseMove subtracts it so this point stays under the cursor.
                PictureBox49_NewSize = New Size(e.X, e.Y)
            End If

            ' Clearing the items on every press keeps them from piling up on later right-clicks.
            ContextMenuStrip1.Items.Clear()     '右クリックした時、ToolStripItemをいったんクリア

            If e.Button = MouseButtons.Right Then
            End If
            ' Handles are removed when a drag starts. PictureBox49_MouseUP puts them back only if
            ' P3_CheckBox1 is checked.
            LabelPicX_3()
        Catch ex As Exception
            MessageBox.Show("PictureBox49.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    Private Sub PictureBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
            End If
            ContextMenuStrip1.Items.Clear()     '右クリックした時、ToolStripItemをいったんクリア

            If e.Button = MouseButtons.Right Then
                ' Rebuilding the menu on each right-click gives PictureBox3 exactly these three
                ' items.
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic3_Load, Pic3_Pest, Pic3_WakuColor})
                PictureBox3.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox3.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub PictureBox49_MouseUP(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseUp

        Try
            Pic49X = PictureBox49.Location.X
            Pic49Y = PictureBox49.Location.Y
            ' Re-assigning the same location changes nothing visible. It only refreshes Pic49X and
            ' Pic49Y from PictureBox49.
            PictureBox49.Location = New Point(Pic49X, Pic49Y)

            ' P3_CheckBox1 decides whether editing handles appear after the grip is released.
            If P3_CheckBox1.Checked = True Then
                LabelPic_3()
            Else
                LabelPicX_3()
            End If

            PictureBox1.Invalidate()

            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As Exception
            MessageBox.Show("PictureBox49.MouseUp" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub PictureBox49_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                ' The cursor is converted to form client coordinates, and subtracting the stored
                ' grab offset keeps the grip from jumping to the cursor's tip.
                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox49_NewSize
                Pic49X = PictureBox49.Location.X
                Pic49Y = PictureBox49.Location.Y
                ' PictureBox3 follows the grip to the same top-left corner.
                PictureBox3.Location = New Point(Pic49X, Pic49Y)
                ' Handles are removed on every move so none are left behind at the old position.
                ' They are rebuilt on mouse up.
                LabelPicX_3()
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox49.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub


    Private Sub Pic3_Lain1A_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Pic3_WakuColor_Click(sender As Object, e As EventArgs)
        Try
            Dim result1 As DialogResult = ColorDialog1.ShowDialog()
            If result1 = DialogResult.OK Then
                ' Same colour-name mapping as the PictureBox2 handler, written to TextBox212
                ' instead.
                TextBox212.Text = ColorDialog1.Color.Name
                If TextBox212.Text = "ffff8080" Then TextBox212.Text = "Orange" '光譜没有的颜色
                If TextBox212.Text = "ff804040" Then TextBox212.Text = "SaddleBrown" 'Saddlebrown
                If TextBox212.Text = "ff400000" Then TextBox212.Text = "Brown"
                If TextBox212.Text = "ffffff80" Then TextBox212.Text = "Yellow"
                If TextBox212.Text = "ffff8040" Then TextBox212.Text = "Orange"
                If TextBox212.Text = "ffff8000" Then TextBox212.Text = "OrangeRed"
                If TextBox212.Text = "ff804000" Then TextBox212.Text = "Brown" 'Brown
                If TextBox212.Text = "ff80ff80" Then TextBox212.Text = "Lime" 'Lime
                If TextBox212.Text = "ff80ff00" Then TextBox212.Text = "LightGreen"
                If TextBox212.Text = "ff004000" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff808040" Then TextBox212.Text = "Gray"
                If TextBox212.Text = "ff00ff80" Then TextBox212.Text = "MediumSpringGreen"
                If TextBox212.Text = "ff00ff40" Then TextBox212.Text = "Lime"
                If TextBox212.Text = "ff008040" Then TextBox212.Text = "Teal" 'Teal
                If TextBox212.Text = "ff004040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff80ffff" Then TextBox212.Text = "Skyblue"
                If TextBox212.Text = "ff004080" Then TextBox212.Text = "Navy"
                If TextBox212.Text = "ff408080" Then TextBox212.Text = "DarkOliveGreen" 'DarkOliveGreen
                If TextBox212.Text = "ff0080ff" Then TextBox212.Text = "Blue"
                If TextBox212.Text = "ff0080c0" Then TextBox212.Text = "DeepSkyBlue" 'DeepSkyBlue
                If TextBox212.Text = "ff8080ff" Then TextBox212.Text = "RoyalBlue" 'ROYALBLUE
                If TextBox212.Text = "ff000000" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff000040" Then TextBox212.Text = "Black" 'NAVYBLUE
                If TextBox212.Text = "ffff80c0" Then TextBox212.Text = "Pink"
                If TextBox212.Text = "ff8080c0" Then TextBox212.Text = "MediumBlue"
                If TextBox212.Text = "ff800040" Then TextBox212.Text = "Maroon" 'Maroon
                If TextBox212.Text = "ff400040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff400040" Then TextBox212.Text = "Black" 'Maroon
                If TextBox212.Text = "ffff80ff" Then TextBox212.Text = "Pink"
                If TextBox212.Text = "ffff0080" Then TextBox212.Text = "Red"
                If TextBox212.Text = "ff8000ff" Then TextBox212.Text = "Purple"
                If TextBox212.Text = "ff400080" Then TextBox212.Text = "Purple"
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3_WakuColor_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub P3_NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles P3_NumericUpDown1.MouseUp
        Try
            ' Releasing the mouse on P3_NumericUpDown1 repaints PictureBox1 so the current value
            ' is reflected in its drawing.
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic3_WakuBig/Slim_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
End Class
