' Lets the user place, resize and fill a second picture (PictureBox2) on top of the main picture
' (PictureBox1), and handles a few main-picture controls. PictureBox48 is a drag overlay that sits
' over PictureBox2, and PictureBox2 follows it. Eight small labels are built around PictureBox2 as
' resize handles. The form fields Pic48X/Pic48Y hold the shared overlay position, and list_Label_2
' owns the current handle labels. Most actions end by invalidating PictureBox1 and restarting
' Timer5 at 500 ms, and MouseDown_Pic2 stops Timer5 while a handle is being dragged.
Imports TKMP.Tkchar
Imports TKMP.TkMp3

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub QSLp_Check_Click(sender As Object, e As EventArgs)

        ' Marks TextBox222 and blanks both Form3 boxes first, so an unchecked box or a tab index
        ' outside 0–3 leaves that Form3 field empty.
        Try
            TextBox222.Text = "QSLp_Paste"
            Form3.TextBox1.Text = ""
            Form3.TextBox2.Text = ""
            '-----------------------------------
            If CheckBox24.Checked = True Then
                If TabControl3.SelectedIndex = 0 Then Form3.TextBox1.Text = TextBox45.Text
                If TabControl3.SelectedIndex = 1 Then Form3.TextBox1.Text = TextBox46.Text
                If TabControl3.SelectedIndex = 2 Then Form3.TextBox1.Text = TextBox47.Text
                If TabControl3.SelectedIndex = 3 Then Form3.TextBox1.Text = TextBox48.Text
            End If
            '-----------------------------------
            If CheckBox25.Checked = True Then
                If TabControl2.SelectedIndex = 0 Then Form3.TextBox2.Text = TextBox41.Text
                If TabControl2.SelectedIndex = 1 Then Form3.TextBox2.Text = TextBox42.Text
                If TabControl2.SelectedIndex = 2 Then Form3.TextBox2.Text = TextBox43.Text
                If TabControl2.SelectedIndex = 3 Then Form3.TextBox2.Text = TextBox44.Text
            End If
            '-----------------------------------
            PictureBox7.Image = PictureBox1.Image
            ' PictureBox1, 2, 3, 40 and 42 are saved into spare boxes here and put back after
            ' Form3.Show. Only the Image references are kept, not copies, so whatever
            ' QSLp_Print_SET leaves in those boxes is replaced by the saved objects.
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image
            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            QSLp_Print_SET()
            ' Copies PictureBox1's image into a new Bitmap, so the clipboard gets its own bitmap.
            ' The True argument keeps the data on the clipboard after the program exits, and the
            ' local bitmap is then disposed.
            Dim bm As New Bitmap(PictureBox1.Image)
            Clipboard.SetDataObject(bm, True)
            bm.Dispose()
            Form3.Show()
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image
            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image
        Catch ex As Exception
            MessageBox.Show("QSLp_Check_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try


    End Sub

    Private Sub Button4_MouseClick(sender As Object, e As MouseEventArgs) Handles Button4.MouseClick

        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                ' Color.Name gives a known colour's name, or a lowercase ARGB hex string for a
                ' custom colour. The If chain below replaces some of those hex strings with a
                ' colour name.
                TextBox210.Text = ColorDialog1.Color.Name
                Button4.BackColor = ColorDialog1.Color
                '------------------------------------------------------------------------
                If TextBox210.Text = "ffff8080" Then TextBox210.Text = "Orange"
                ' The tests run one after another against the current text. Once one of them
                ' writes a name, no later hex test can match, so only the first matching line has
                ' any effect, and unlisted colours keep their hex text.
                If TextBox210.Text = "ff804040" Then TextBox210.Text = "SaddleBrown"
                If TextBox210.Text = "ff400000" Then TextBox210.Text = "Brown"
                '------------------------------------------------------------------------
                If TextBox210.Text = "ffffff80" Then TextBox210.Text = "Yellow"
                If TextBox210.Text = "ffff8040" Then TextBox210.Text = "Orange"
                If TextBox210.Text = "ffff8000" Then TextBox210.Text = "OrangeRed"
                If TextBox210.Text = "ff804000" Then TextBox210.Text = "Brown"
                '------------------------------------------------------------------------
                If TextBox210.Text = "ff80ff80" Then TextBox210.Text = "Lime"
                If TextBox210.Text = "ff80ff00" Then TextBox210.Text = "LightGreen"
                If TextBox210.Text = "ff004000" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ff808040" Then TextBox210.Text = "Gray"
                If TextBox210.Text = "ff00ff80" Then TextBox210.Text = "MediumSpringGreen"
                If TextBox210.Text = "ff00ff40" Then TextBox210.Text = "Lime"
                If TextBox210.Text = "ff008040" Then TextBox210.Text = "Teal"
                If TextBox210.Text = "ff004040" Then TextBox210.Text = "Black"
                '------------------------------------------------------------------------
                If TextBox210.Text = "ff80ffff" Then TextBox210.Text = "Skyblue"
                If TextBox210.Text = "ff004080" Then TextBox210.Text = "Navy"
                If TextBox210.Text = "ff408080" Then TextBox210.Text = "DarkOliveGreen"
                '------------------------------------------------------------------------
                If TextBox210.Text = "ff0080ff" Then TextBox210.Text = "Blue"
                If TextBox210.Text = "ff0080c0" Then TextBox210.Text = "DeepSkyBlue"
                If TextBox210.Text = "ff8080ff" Then TextBox210.Text = "RoyalBlue"
                If TextBox210.Text = "ff000000" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ff000040" Then TextBox210.Text = "Black"
                '------------------------------------------------------------------------
                If TextBox210.Text = "ffff80c0" Then TextBox210.Text = "Pink"
                If TextBox210.Text = "ff8080c0" Then TextBox210.Text = "MediumBlue"
                If TextBox210.Text = "ff800040" Then TextBox210.Text = "Maroon"
                If TextBox210.Text = "ff400040" Then TextBox210.Text = "Black"
                '------------------------------------------------------------------------
                If TextBox210.Text = "ff400040" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ffff80ff" Then TextBox210.Text = "Pink"
                If TextBox210.Text = "ffff0080" Then TextBox210.Text = "Red"
                If TextBox210.Text = "ff8000ff" Then TextBox210.Text = "Purple"
                If TextBox210.Text = "ff400080" Then TextBox210.Text = "Purple"
                ' Asks PictureBox1 to repaint after a new colour is accepted. Cancelling the
                ' dialog changes nothing.
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic1_Waku_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles NumericUpDown1.MouseUp

        Try
            ' Blocks the UI thread for half a second before queuing PictureBox1's repaint.
            Threading.Thread.Sleep(500)
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic1_Waku_NumericUpDown1_MouseUp" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub


    Private Sub CheckBox18_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox18.MouseClick

        Try
            ' Same 500 ms block and repaint as the NumericUpDown1 handler.
            Threading.Thread.Sleep(500)
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic1_WakuONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

#Region "Pic2"

    Private Sub MouseDown_Pic2(sender As Object, e As MouseEventArgs)

        ' e.Location is in the handle label's own coordinates. It is the reference point that
        ' MouseMove subtracts to get the drag distance, and Timer5 stays off until the mouse is
        ' released.
        Click_PointS_2 = e.Location
        lbl_idouLabel_2 = DirectCast(sender, Label)
        Timer5.Enabled = False
    End Sub
    Private Sub MouseUp_Pic2(sender As Object, e As MouseEventArgs)

        Click_PointS_2 = e.Location
        lbl_idouLabel_2 = DirectCast(sender, Label)
        ' Rebuilds all eight handles at PictureBox2's new bounds and moves the overlay
        ' PictureBox48 to PictureBox2's top-left corner, so the overlay keeps tracking the resized
        ' picture.
        LabelPic_2()
        Pic48X = PictureBox2.Location.X
        Pic48Y = PictureBox2.Location.Y
        PictureBox48.Location = New Point(Pic48X, Pic48Y)
        PictureBox1.Invalidate()
        Timer5.Interval = 500
        Timer5.Enabled = True
    End Sub
    Private Sub MouseMove_PictureBox2_Edit_2(sender As Object, e As MouseEventArgs)
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The mouse offset from the original grab point, in label coordinates. For
                ' example, grabbing at (4,4) and moving to (−1,4) gives (−5,0), which
                ' PictureBox2_SizeEdit_2 uses as the drag amount.
                mp_IdouK_2 = New Point(e.X - Click_PointS_2.X, e.Y - Click_PointS_2.Y)
                PictureBox2_SizeEdit_2(DirectCast(sender, Label))
                Dim LN_2() As Point = LabelXY_Pic2(PictureBox2)
                Dim ar As String() = {"LU2", "LD2", "RU2", "RD2", "U2", "D2", "L2", "R2"}

                For i = 0 To UBound(ar)
                    ' Controls.Item finds each handle by the Name that LabelPic_2 gave it. The
                    ' names in ar match LabelXY_Pic2's point order one to one.
                    Me.Controls.Item(ar(i)).Location = LN_2(i)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("MouseMove_PictureBox2_Edit_2" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub


    Private Sub LabelPic_2()

        Try
            ' Removes the old handles first, so calling this again never leaves duplicate labels
            ' on the form.
            LabelPicX_2()
            Dim LN_2() As Point = LabelXY_Pic2(PictureBox2)
            Dim LW As Integer = 8
            Dim LWH As Integer = 8
            Dim ar As String() = {"LU2", "LD2", "RU2", "RD2", "U2", "D2", "L2", "R2"}

            For i = 0 To UBound(LN_2)
                Dim LN As New Label
                With LN
                    .Location = LN_2(i)
                    .Name = ar(i)
                    .Width = LW
                    .Height = LWH
                    .BackColor = Color.LimeGreen

                    ' Corner handles get the NoMove2D cursor, top and bottom handles get HSplit,
                    ' and left and right handles get VSplit, following the order of ar.
                    If i = 0 Then .Cursor = Cursors.NoMove2D
                    If i = 1 Then .Cursor = Cursors.NoMove2D
                    If i = 2 Then .Cursor = Cursors.NoMove2D
                    If i = 3 Then .Cursor = Cursors.NoMove2D
                    If i = 4 Then .Cursor = Cursors.HSplit
                    If i = 5 Then .Cursor = Cursors.HSplit
                    If i = 6 Then .Cursor = Cursors.VSplit
                    If i = 7 Then .Cursor = Cursors.VSplit

                End With
                Me.Controls.Add(LN)
                LN.BringToFront()
                ' Each handle is kept in list_Label_2 so LabelPicX_2 can remove and dispose it
                ' later. All three mouse events are routed to the Pic2 handlers.
                list_Label_2.Add(LN)
                AddHandler LN.MouseDown, AddressOf MouseDown_Pic2
                AddHandler LN.MouseMove, AddressOf MouseMove_PictureBox2_Edit_2
                AddHandler LN.MouseUp, AddressOf MouseUp_Pic2
            Next
            ' Puts the bottom-right handle above the others, because it was created before the
            ' edge handles that may overlap it.
            Me.Controls.Item("RD2").BringToFront()
        Catch ex As Exception
            MessageBox.Show("LabelPic_2()" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub LabelPicX_2()

        Try
            If list_Label_2.Count = 0 Then
                ' With nothing tracked there is nothing to remove.
                Exit Sub
            End If
            For h As Integer = 0 To list_Label_2.Count - 1
                Me.Controls.Remove(list_Label_2(h))
                ' Each label is taken off the form before it is disposed. The list is cleared only
                ' after the loop, so the indices stay valid throughout.
                list_Label_2(h).Dispose()
            Next
            list_Label_2.Clear()
        Catch ex As Exception
            MessageBox.Show("LabelPicX_2()" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub PictureBox2_SizeEdit_2(L2 As Label)
        Try

            ' L and T are the horizontal and vertical drag amounts. Change is added to the size,
            ' and Size_ChangeB is added to the location.
            Dim L As Integer = mp_IdouK_2.X
            Dim T As Integer = mp_IdouK_2.Y
            Dim Change As Point = New Point(0, 0)
            Dim Size_ChangeA As Point = New Point(PictureBox2.Size)
            Dim Size_ChangeB As Point = New Point(0, 0)
            Dim zahyo_Change As New Point
            zahyo_Change = New Point(PictureBox2.Location.X, PictureBox2.Location.Y)
            PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            Select Case L2.Name

                ' Dragging the top edge up by 5 (T = −5) grows the height by 5 and moves the top
                ' by −5, so the bottom edge stays still.
                Case "U2"
                    Change = New Point(0, -T)
                    Size_ChangeB = New Point(0, T)

                Case "D2"
                    Change = New Point(0, T)
                    Size_ChangeB = New Point(0, 0)

                ' Dragging the left edge by L = −5 gives Change = (5,0) and location offset
                ' (−5,0). The picture grows 5 px wider while its right edge stays fixed.
                Case "L2"
                    Change = New Point(-L, 0)
                    Size_ChangeB = New Point(L, 0)

                ' Right and bottom handles change only the size, because the top-left corner does
                ' not move.
                Case "R2"
                    Change = New Point(L, 0)
                    Size_ChangeB = New Point(0, 0)

                Case "LU2"
                    Change = New Point(-L, -T)
                    Size_ChangeB = New Point(L, T)

                Case "RU2"
                    Change = New Point(L, -T)
                    Size_ChangeB = New Point(0, T)

                Case "RD2"
                    Change = New Point(L, T)
                    Size_ChangeB = New Point(0, 0)

                Case "LD2"
                    Change = New Point(-L, T)
                    Size_ChangeB = New Point(L, 0)

            End Select

            ' Rejects any step that would make the width or height smaller than 1 px, dropping
            ' both the resize and the move for that step.
            If Size_ChangeA.X + Change.X < 1 Or Size_ChangeA.Y + Change.Y < 1 Then
                Change = New Point(0, 0)
                Size_ChangeB = New Point(0, 0)
            End If

            Size_ChangeA.Offset(Change)
            zahyo_Change.Offset(Size_ChangeB)
            PictureBox2.Size = Size_ChangeA
            PictureBox2.Location = zahyo_Change

        Catch ex As Exception
            MessageBox.Show("PictureBox2_SizeEdit_2(L2 As Label)" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Returns eight points in the same order as the handle name array. First is the picture's
    ''' top-left corner, then bottom-left, top-right, bottom-right, top-middle, bottom-middle,
    ''' left-middle and right-middle.
    ''' </summary>
    Private Function LabelXY_Pic2(pb2 As PictureBox) As Point()
        Dim pb_left As Integer = (pb2.Left)
        Dim pb_top As Integer = (pb2.Top)
        Dim pb_width As Integer = (pb2.Width)
        Dim pb_height As Integer = (pb2.Height)
        Dim Pic_1 As Point
        Pic_1 = New Point
        Pic_1 = New Point(PictureBox2.Location.X, PictureBox2.Location.Y)
        Dim LU2 As New Point(pb_left, pb_top + pb_height)
        Dim RU2 As New Point(pb_left + pb_width, pb_top)
        Dim RD2 As New Point(pb_left + pb_width, pb_top + pb_height)
        'UDLR
        Dim U2 As New Point(pb_left + pb_width / 2, pb_top)
        Dim D2 As New Point(pb_left + pb_width / 2, pb_top + pb_height)
        Dim L2 As New Point(pb_left, pb_top + pb_height / 2)
        Dim R2 As New Point(pb_left + pb_width, pb_top + pb_height / 2)
        Dim Point_ALL_s() As Point = {Pic_1, LU2, RU2, RD2, U2, D2, L2, R2}
        Return Point_ALL_s

    End Function

    Private Sub PictureBox2_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox2.Paint

        Try
            Dim txtStyle As FontStyle
            txtStyle = FontStyle.Regular
            ' The font and brush are created and disposed on every paint. The "P-2" caption is
            ' drawn in the top-left corner.
            Dim Fontno2 As New Font("Arial", 9.75, txtStyle)
            Dim solidBrushno2 As New SolidBrush(Color.FromName("Blue"))
            e.Graphics.DrawString("P-2", Fontno2, solidBrushno2, 1, 1)
            solidBrushno2.Dispose()
            Fontno2.Dispose()
            ' Keeps the overlay above PictureBox2 each time PictureBox2 repaints.
            PictureBox48.BringToFront()
        Catch ex As Exception
            MessageBox.Show("PictureBox2.Paint" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub PictureBox48_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox48.Paint

        Try
            Dim txtStyle As FontStyle
            txtStyle = FontStyle.Regular
            Dim Fontno2 As New Font("Arial", 9.75, txtStyle)
            Dim solidBrushno2 As New SolidBrush(Color.FromName("Blue"))
            ' Draws the same caption on the overlay, so the label stays visible while PictureBox2
            ' is covered.
            e.Graphics.DrawString("P-2", Fontno2, solidBrushno2, 1, 1)
            solidBrushno2.Dispose()
            Fontno2.Dispose()
        Catch ex As Exception
            MessageBox.Show("PictureBox48.Paint" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub PictureBox48_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox48.MouseDown

        Try
            If (e.Button = MouseButtons.Left) Then
                ' Stores the grab point inside the overlay. MouseMove subtracts it so the grabbed
                ' spot stays under the cursor.
                PictureBox48_NewSize = New Size(e.X, e.Y)
            End If
            ' The menu is emptied on every press. Right-clicking the overlay adds nothing, so its
            ' menu has no items.
            ContextMenuStrip1.Items.Clear()
            If (e.Button = MouseButtons.Right) Then
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox48.MouseDown" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub PictureBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseDown

        Try
            If (e.Button = MouseButtons.Left) Then
            End If
            ContextMenuStrip1.Items.Clear()

            If (e.Button = MouseButtons.Right) Then
                ' Only a right-click fills the shared menu, with load, paste and frame-colour
                ' items, and attaches it to PictureBox2.
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic2_Load, Pic2_Pest, Pic2_WakuColor})
                PictureBox2.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox2.MouseDown" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub


    Private Sub PictureBox48_MouseUP(sender As Object, e As MouseEventArgs) Handles PictureBox48.MouseUp

        Try
            ' Records the overlay's final position in the shared fields that P2_CheckBox1 uses to
            ' place its controls.
            Pic48X = PictureBox48.Location.X
            Pic48Y = PictureBox48.Location.Y
            PictureBox48.Location = New Point(Pic48X, Pic48Y)
            ' Restores the handles only while P2_CheckBox1 is checked. They were removed during
            ' the drag.
            If P2_CheckBox1.Checked = True Then
                LabelPic_2()
            Else
                LabelPicX_2()
            End If
            PictureBox1.Invalidate()
            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As Exception
            MessageBox.Show("PictureBox48.MouseUp" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub
    Private Sub PictureBox48_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox48.MouseMove

        Try
            If (e.Button = MouseButtons.Left) Then
                ' The cursor is converted to form client coordinates and the grab offset is
                ' subtracted. For example, with the cursor at (200,100) and a grab at (10,5), the
                ' overlay moves to (190,95).
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Windows.Forms.Cursor.Position) - PictureBox48_NewSize
                Pic48X = PictureBox48.Location.X
                Pic48Y = PictureBox48.Location.Y
                ' PictureBox2 follows the overlay live, and the handles are removed so they are
                ' not left at the old position.
                PictureBox2.Location = New Point(Pic48X, Pic48Y)
                LabelPicX_2()
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox48.MouseMove" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub Pic2_Load_Click(sender As Object, e As EventArgs)

        Try
            ' If the remembered file still exists, the dialog opens in its folder. Otherwise it
            ' falls back to a folder and file name under the startup path.
            Dim fileExists As Boolean = System.IO.File.Exists(Pic2_Jpg)
            If fileExists = True Then
                Pic2_AD = System.IO.Directory.GetParent(Pic2_Jpg).ToString()
            Else
                Pic2_AD = Application.StartupPath & "\QSLp_Play\"
                Pic2_Jpg = Application.StartupPath & "\1010pT.bmp"
            End If

            OpenFileDialog1.InitialDirectory = Pic2_AD
            OpenFileDialog1.FileName = Pic2_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False
            Dim result As DialogResult = OpenFileDialog1.ShowDialog
            If result = DialogResult.OK Then
                Dim openfilename As String = OpenFileDialog1.FileName
                Pic2_Jpg = openfilename
                Pic2_AD = System.IO.Directory.GetParent(openfilename).ToString()
                If PictureBox2.Image IsNot Nothing Then
                    ' The old image is disposed before the new load, so its resources are released
                    ' right away.
                    Me.PictureBox2.Image.Dispose()
                    Me.PictureBox2.Image = Nothing
                End If
                ' LoadAsync returns before the picture has loaded. CopyFile then copies the chosen
                ' file as-is, without converting it, to the fixed 1010pT.bmp name next to the
                ' executable.
                PictureBox2.LoadAsync(Pic2_Jpg)
                Threading.Thread.Sleep(500)
                My.Computer.FileSystem.CopyFile(openfilename, MyPath_exe & "\1010pT.bmp", True)

            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_LOAD_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub
    Private Sub Pic2_Pest_Click(sender As Object, e As EventArgs)

        Try
            '--------------------------------
            If PictureBox2.Image IsNot Nothing Then
                ' The current image is discarded before the clipboard is read. If the clipboard
                ' holds no bitmap, PictureBox2 is left empty.
                Me.PictureBox2.Image.Dispose()
                Me.PictureBox2.Image = Nothing
            End If
            '--------------------------------
            Dim data As IDataObject = Clipboard.GetDataObject()
            Dim bmp As Image = data.GetData(DataFormats.Bitmap)
            If (bmp IsNot Nothing) Then
                PictureBox2.Image = bmp
                ' Replacing the clipboard contents with an empty DataObject means the same bitmap
                ' is not pasted a second time.
                Clipboard.SetDataObject(New DataObject())

                Threading.Thread.Sleep(500)
                ' Unlike the load path, this encodes the image as BMP. Backslashes are swapped for
                ' the platform's directory separator.
                PictureBox2.Image.Save((MyPath_exe & "\1010pT.bmp").Replace("\", IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Bmp)

            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_Past_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub P2_CheckBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles P2_CheckBox1.MouseClick

        Try
            If P2_CheckBox1.Checked = True Then
                ' The check box sits THW_ALL pixels above the overlay's last recorded position,
                ' and the number box sits 30 px to the right of the overlay.
                P2_CheckBox1.Location = New Point(Pic48X, Pic48Y - THW_ALL)
                P2_NumericUpDown1.Visible = True
                P2_NumericUpDown1.Location = New Point(Pic48X + 30, Pic48Y)
                PictureBox2.Visible = True
                ' Checking shows PictureBox2 with its handles, and unchecking hides both. Both
                ' picture boxes are then repainted.
                LabelPic_2()
            Else
                P2_CheckBox1.Location = New Point(Pic48X, Pic48Y - THW_ALL)
                P2_NumericUpDown1.Visible = False
                PictureBox2.Visible = False
                LabelPicX_2()
            End If
            PictureBox2.Invalidate()
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic2_ONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

    Private Sub P2_NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles P2_NumericUpDown1.MouseUp

        Try
            ' Only queues a repaint of PictureBox1, with no delay, unlike the NumericUpDown1
            ' handler.
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic2_WakuBig_Click" & vbCrLf & "Error:" & ex.Message)
        Finally
        End Try

    End Sub

#End Region

End Class
