Imports System.IO
Imports System.IO.Ports
Imports System.String
Imports System.Threading
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "42Vt_Google_MSPaint_設計"
    'Move_MP_42 Paint

    ' google draw_MS-paint 

    'ADD_Paint_PictureBox4

    Private Sub LabelPic_42()
        Try
            ' Old handles are removed first, otherwise every call would add another set of eight.
            LabelPicX_42() '先清空label

            ' The eight points come back in the same order as sLabName, so index x pairs a
            ' position with the name that PictureBox42_SizeEdit_42 switches on. Each point becomes
            ' the handle's top-left corner, so every handle hangs down and to the right of the
            ' corner or edge midpoint it marks.
            Dim Size_PaBo() As Point = LabelXY_Pic42(PictureBox42)

            ' Every handle is an 8 by 8 pixel square: counter sets the width and counter2 the
            ' height.
            Dim counter As Integer = 8
            Dim counter2 As Integer = 8
            Dim sLabName() As String = {"LU42", "LD42", "RU42", "RD42", "U42", "D42", "L42", "R42"}
            Dim x As Integer
            ' UBound is 7, so exactly eight handles; the index picks both the point and the name,
            ' which PictureBox42_SizeEdit_42 matches on.
            For x = 0 To UBound(Size_PaBo) '該元素+1
                ' A new Label is built on each pass; nothing from an earlier call is reused.
                Dim PicT As Label = New Label()
                With PicT
                    .Location = Size_PaBo(x)
                    .Name = sLabName(x)
                    .Width = counter
                    .Height = counter2
                    .BackColor = Color.LimeGreen
                    ' Indexes 0 to 3 are corners and get the four-way cursor. Top and bottom
                    ' middles get HSplit and left and right middles get VSplit, matching the axes
                    ' each name changes in PictureBox42_SizeEdit_42.
                    If x = 0 Then .Cursor = Cursors.NoMove2D
                    If x = 1 Then .Cursor = Cursors.NoMove2D
                    If x = 2 Then .Cursor = Cursors.NoMove2D
                    If x = 3 Then .Cursor = Cursors.NoMove2D
                    If x = 4 Then .Cursor = Cursors.HSplit
                    If x = 5 Then .Cursor = Cursors.HSplit
                    If x = 6 Then .Cursor = Cursors.VSplit
                    If x = 7 Then .Cursor = Cursors.VSplit
                End With
                ' The handles are children of the form, not of PictureBox42. Their points come
                ' from PictureBox42.Left and Top, so they line up only while PictureBox42 sits
                ' directly on the form. BringToFront then lifts each handle above the picture
                ' boxes.
                Me.Controls.Add(PicT)
                PicT.BringToFront()
                ' list_Label_42 is the record of these handles that LabelPicX_42 walks to take
                ' them off the form.
                list_Label_42.Add(PicT)
                ' All eight handles share the same three mouse handlers, so only the sender tells
                ' which handle is in use.
                AddHandler PicT.MouseDown, AddressOf MouseDown_Pic42
                AddHandler PicT.MouseMove, AddressOf MouseMove_PictureBox42_Edit_42
                AddHandler PicT.MouseUp, AddressOf MouseUp_Pic42
            Next
            ' Looked up by name, so it must match an entry of sLabName.
            Me.Controls("RD42").BringToFront() '所選到的放在最前面
        Catch ex As Exception
            ' A failure shows a message naming this method and stops building. Any handles already
            ' added stay on the form and in list_Label_42.
            MessageBox.Show("LabelPic_42()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Takes every handle in list_Label_42 off the form. It runs before each rebuild, at every
    ''' press and drag of PictureBox52, and when Obi2_CheckBox1 hides the picture.
    ''' </summary>
    Private Sub LabelPicX_42() '清空labelpic
        Try
            ' An empty list returns at once; otherwise every handle leaves the form and the list
            ' is emptied, so the list always mirrors the handles on screen.
            If list_Label_42.Count = 0 Then
                Exit Sub
            Else
                ' Indexing forward is sound here because Controls.Remove does not change
                ' list_Label_42; the list is cleared only after the loop ends.
                For i As Integer = 0 To list_Label_42.Count - 1
                    Me.Controls.Remove(list_Label_42.Item(i))
                Next
            End If
            list_Label_42.Clear() '清除集合
        Catch ex As Exception
            ' On failure the list may still hold handles already taken off the form.
            MessageBox.Show("LabelPicX_42()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox42_SizeEdit_42(ByVal L42 As Label)
        ' Applies one drag step held in mp_IdouK_42 to PictureBox42 according to the handle's
        ' name. Right and bottom handles grow only the size, while left and top handles change
        ' size and location in opposite directions. For RD42, size 100 by 80 with step (5, -3)
        ' becomes 105 by 77 at the same location.
        Try
            'PictureBox42_SizeEdit_42
            Dim X As Integer = mp_IdouK_42.X '變大變小****
            Dim Y As Integer = mp_IdouK_42.Y
            Dim sPoint1 As New Point(0, 0)
            Dim sPoint2 As New Point(0, 0)
            Dim Psize As New Point(0, 0)
            Dim Ppoint As New Point(0, 0)
            ' The size is held in a Point so that Offset can add the step to it; Ppoint copies the
            ' current location the same way.
            Psize = PictureBox42.Size 'PictureBox42.Size
            Ppoint = New Point(PictureBox42.Location.X, PictureBox42.Location.Y)
            ' StretchImage makes the current image scale to whatever size the step produces
            ' instead of being cropped or padded.
            PictureBox42.SizeMode = PictureBoxSizeMode.StretchImage
            ' A name not listed leaves both offsets at zero, so the box does not change.
            Select Case L42.Name
                Case "U42"
                    ' U42 works like L42 on the vertical axis: height 80 at Y 40 with a step of 6
                    ' gives height 74 at Y 46, so the bottom edge stays at 120.
                    sPoint1 = New Point(0, 0 - Y) 'Size
                    sPoint2 = New Point(0, Y) 'Location
                Case "D42"
                    ' Bottom and right handles only add the step to the size, so the top-left
                    ' corner stays where it is.
                    sPoint1 = New Point(0, Y) 'Size
                    sPoint2 = New Point(0, 0) 'Location
                Case "L42"
                    ' Left and top handles shrink the size by the drag and move the location by
                    ' the same amount, so the opposite edge stays put: width 100 at X 50, drag 10
                    ' → width 90 at X 60, right edge still 150.
                    sPoint1 = New Point(0 - X, 0) 'Size
                    sPoint2 = New Point(X, 0) 'Location
                Case "R42"
                    sPoint1 = New Point(X, 0) 'Size
                    sPoint2 = New Point(0, 0) 'Location
                Case "LU42"
                    ' Each corner combines its two edge rules. LU42 moves both the left and top
                    ' edges, while RU42 grows the width and moves only the top edge.
                    sPoint1 = New Point(0 - X, 0 - Y) 'Size
                    sPoint2 = New Point(X, Y) 'Location
                Case "RU42"
                    sPoint1 = New Point(X, 0 - Y) 'Size
                    sPoint2 = New Point(0, Y) 'Location
                Case "RD42"
                    sPoint1 = New Point(X, Y) 'Size
                    sPoint2 = New Point(0, 0) 'Location
                Case "LD42"
                    sPoint1 = New Point(0 - X, Y) 'Size
                    sPoint2 = New Point(X, 0) 'Location
            End Select
            ' If the step would make width or height below 1, both size and location offsets are
            ' dropped together, so a left or top edge never moves without its size change.
            If (Psize.X + sPoint1.X < 1) Or (Psize.Y + sPoint1.Y < 1) Then '<PictureBox42EmptySize
                ' Example: width 5 with an L42 step of 10 would give -5, so both offsets become
                ' zero and this step changes nothing at all.
                sPoint1 = New Point(0, 0)
                sPoint2 = New Point(0, 0)
            End If
            Psize.Offset(sPoint1) 'PictureBox42的size,加(加減x,y)的值
            Ppoint.Offset(sPoint2) 'PictureBox42的location,加(加減x,y)的值
            ' Size and Location are both computed from the values read at the start, so the order
            ' of these two assignments does not change the result.
            PictureBox42.Size = Psize
            PictureBox42.Location = Ppoint
        Catch ex As Exception
            ' An exception leaves PictureBox42 as it was before the failing assignment and shows a
            ' message naming this method.
            MessageBox.Show("PictureBox42_SizeEdit_42(L42 As Label)" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Order must match sLabName in LabelPic_42: top-left, bottom-left, top-right, bottom-right,
    ''' top-middle, bottom-middle, left-middle, right-middle.
    ''' </summary>
    Private Function LabelXY_Pic42(ByVal pb42 As PictureBox) As Point()
        '******************PictureBox42 Label Size_EDIT VB.Net =select.size_=pb.size---pb See Select_Case
        Dim Pleft As Integer = pb42.Left
        Dim Ptop As Integer = pb42.Top
        Dim Pwidth As Integer = pb42.Width 'PictureBox42.Size.Width
        Dim PHeight As Integer = pb42.Height 'PictureBox42.Size.Height
        Dim Pcenter As New Point(0, 0)
        ' The first point is read from PictureBox42 itself rather than from pb42. It equals Pleft
        ' and Ptop when pb42 is PictureBox42, which is what LabelPic_42 passes.
        Pcenter = New Point(PictureBox42.Location.X, PictureBox42.Location.Y)
        ' With Left 10, Top 20, Width 100 and Height 50 the eight points are (10,20), (10,70),
        ' (110,20), (110,70), (60,20), (60,70), (10,45) and (110,45).
        Dim s0 As New Point(Pleft, Ptop + PHeight)
        Dim s1 As New Point(Pleft + Pwidth, Ptop)
        Dim s2 As New Point(Pleft + Pwidth, Ptop + PHeight)
        ' Pwidth / 2 is floating division rounded to even on conversion, so Pleft 10 and width 101
        ' give 60.5 → 60.
        Dim s3 As New Point(Pleft + Pwidth / 2, Ptop)
        Dim s4 As New Point(Pleft + Pwidth / 2, Ptop + PHeight)
        Dim s5 As New Point(Pleft, Ptop + PHeight / 2)
        Dim s6 As New Point(Pleft + Pwidth, Ptop + PHeight / 2)
        ' Reordering this array without reordering sLabName would give a handle the wrong name,
        ' and dragging it would move the wrong edge.
        Dim Size_Point() As Point = {Pcenter, s0, s1, s2, s3, s4, s5, s6}
        Return Size_Point
    End Function
    ''' <summary>
    ''' Draws the black "O-2" caption at 1,1 over whatever image PictureBox42 shows. It then raises
    ''' PictureBox52 so that box stays above and keeps receiving the drags.
    ''' </summary>
    Private Sub PictureBox42_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox42.Paint
        Try
            Dim drawFont As New Font("Arial", 9.75, FontStyle.Regular)
            Dim drawBrush As New SolidBrush(Color.FromName("Black"))
            e.Graphics.DrawString("O-2", drawFont, drawBrush, 1, 1)
            PictureBox52.BringToFront() 'google draw_MS_paint
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox42.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Paints the same caption on PictureBox52, the box laid over PictureBox42 to drag it, and
    ''' keeps PictureBox52 on top.
    ''' </summary>
    Private Sub PictureBox52_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox52.Paint
        Try
            Dim drawFont As New Font("Arial", 9.75, FontStyle.Regular)
            Dim drawBrush As New SolidBrush(Color.FromName("Black"))
            e.Graphics.DrawString("O-2", drawFont, drawBrush, 1, 1)
            PictureBox52.BringToFront() 'google draw_MS_paint
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox52.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A press on PictureBox52 begins a drag. The left button stores the grab offset, any button
    ''' clears the shared context menu, and the handles are removed because the box is about to
    ''' move.
    ''' </summary>
    Private Sub PictureBox52_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ' Holds the grab offset inside the box plus 3 px, not a size; MouseMove subtracts
                ' it from the cursor so the box keeps its place under the pointer.
                PictureBox52_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ' Clearing here keeps a later right-click on this box from showing items left over
            ' from PictureBox42 or PictureBox4.
            ContextMenuStrip1.Items.Clear() '清除右鍵捷徑
            If e.Button = MouseButtons.Right Then
            End If
            LabelPicX_42()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox52.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A right-click on PictureBox42 fills the shared menu with the two picture items and attaches
    ''' it to this box.
    ''' </summary>
    Private Sub PictureBox42_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox42.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
            End If
            ' ContextMenuStrip1 is shared with PictureBox4, so it is cleared on every click before
            ' this box adds its own items.
            ContextMenuStrip1.Items.Clear() '清除右鍵捷徑
            If e.Button = MouseButtons.Right Then
                ' AddRange after Clear means the menu holds exactly these two items each time,
                ' however often the user right-clicks.
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Obi2_Load, Obi2_Pest}) '先清除再加入
                PictureBox42.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox42.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' On release, PictureBox52's final position is recorded in Pic52X and Pic52Y. The handles are
    ''' then rebuilt or removed according to Obi2_CheckBox1.
    ''' </summary>
    Private Sub PictureBox52_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseUp
        Try
            Pic52X = PictureBox52.Location.X
            Pic52Y = PictureBox52.Location.Y
            PictureBox52.Location = New Point(Pic52X, Pic52Y)
            ' PictureBox42 has already followed the drag to the same top-left, so LabelPic_42
            ' builds the handles around its new position.
            If Obi2_CheckBox1.Checked Then
                LabelPic_42()
            Else
                ' When hidden, the checkbox sits THW_ALL (15) px above the box so it follows the
                ' drag.
                Obi2_CheckBox1.Location = New Point(Pic52X, Pic52Y - THW_ALL)
                LabelPicX_42()
            End If
            ' PictureBox1 is repainted after each release so it reflects the moved box.
            PictureBox1.Invalidate()
            ' Timer5 is enabled with a 500 ms interval after every release, whether or not the
            ' handles were rebuilt.
            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As Exception
            MessageBox.Show("PictureBox52.MouseUp" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only a left-button drag moves anything; moves with other buttons do nothing here.
    ''' </summary>
    Private Sub PictureBox52_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                ' Cursor.Position is in screen coordinates, and PointToClient turns it into form
                ' coordinates. Subtracting the MouseDown offset keeps the same spot of the box
                ' under the pointer. Example: grabbed at (10,10) gives offset (13,13), and a
                ' cursor at client (200,150) puts the box at (187,137).
                CType(sender, Windows.Forms.PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox52_NewSize
                Pic52X = PictureBox52.Location.X
                Pic52Y = PictureBox52.Location.Y
                ' PictureBox42 follows to the same top-left, so PictureBox52 acts as the drag
                ' surface over it.
                PictureBox42.Location = New Point(Pic52X, Pic52Y)
                ' Handles are dropped while dragging because their positions would be stale;
                ' MouseUp rebuilds them if Obi2_CheckBox1 is checked.
                LabelPicX_42() 'MouseMove
            End If
        Catch ex As Exception
            ' A failure during the drag shows a message for every move that fails.
            MessageBox.Show("Handles PictureBox52.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' ***on2_picturebox42-load
    ''' </summary>
    Private Sub Obi2_Load_Click(sender As Object, e As EventArgs)
        ' Chooses where the dialog opens. If the last picked file still exists, the dialog opens
        ' in that file's folder. Otherwise it opens in the 1010p_DataColor folder under the
        ' program, with 1010pD42.bmp as the default name.
        Try
            If File.Exists(Pic42_Jpg) Then
                Pic42_AD = Directory.GetParent(Pic42_Jpg).ToString()
            Else
                Pic42_AD = Application.StartupPath & "\1010p_DataColor\"
                Pic42_Jpg = Application.StartupPath & "\" & "1010pD42.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic42_AD
            OpenFileDialog1.FileName = Pic42_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False
            ' ShowDialog blocks until the dialog closes, and only OK changes the picture or the
            ' stored paths.
            Dim result As DialogResult = OpenFileDialog1.ShowDialog() '開始運行
            If (result = DialogResult.OK) Then
                Dim name As String = OpenFileDialog1.FileName
                ' Pic42_Jpg and Pic42_AD keep the choice, so the next load opens on the same file
                ' and folder.
                Pic42_Jpg = name
                Pic42_AD = Directory.GetParent(name).ToString() 'save for next time---pic.bmp use ---Keep_Sign
                ' The old image is disposed before loading so its bitmap resources are released.
                If PictureBox42.Image IsNot Nothing Then '絕對要加呀***
                    PictureBox42.Image.Dispose()
                    PictureBox42.Image = Nothing
                End If
                ' LoadAsync returns before loading has finished, and the 500 ms pause on this
                ' thread follows it before the copy runs.
                PictureBox42.LoadAsync(Pic42_Jpg)
                Thread.Sleep(500)
                ' The picked file is copied byte for byte under a .bmp name; Image.FromFile
                ' detects the real format from content, so a JPEG or PNG still loads.
                My.Computer.FileSystem.CopyFile(name, MyPath_exe & "\" & "1010pD42.bmp", True)
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Obi2_Load_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pastes a bitmap from the clipboard into PictureBox42 and stores it as 1010pD42.bmp, the same
    ''' file a load writes.
    ''' </summary>
    Private Sub Obi2_Pest_Click(sender As Object, e As EventArgs)
        Try
            ' The old image is cleared before the clipboard is read, so a paste with no bitmap on
            ' the clipboard leaves the box empty.
            If PictureBox42.Image IsNot Nothing Then '絕對要加呀,先清空圖片否則Err**
                PictureBox42.Image.Dispose()
                PictureBox42.Image = Nothing
            End If
            Dim dataClip As IDataObject = Clipboard.GetDataObject() '物件-貼上
            ' GetData gives Nothing when the clipboard holds no bitmap, and then nothing is shown
            ' or saved.
            Dim imgClip As Image = CType(dataClip.GetData(DataFormats.Bitmap), Image)
            If imgClip IsNot Nothing Then
                ' The pasted image is shown unchanged; Pic42T2_Scroll later redraws the box from
                ' the saved file with transparency applied.
                PictureBox42.Image = imgClip
                ' Replacing the clipboard with an empty DataObject means a second paste finds no
                ' bitmap, and then it only clears the box.
                Clipboard.SetDataObject(New DataObject()) '*****一定要清空貼上,否則有二位圖片***
                Thread.Sleep(500)
                ' The file is saved in BMP format whatever the clipboard image was. Replace swaps
                ' backslashes for the platform's directory separator, which on Windows leaves the
                ' path unchanged.
                PictureBox42.Image.Save((MyPath_exe & "\" & "1010pD42.bmp").Replace("\", IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Bmp) 'Pest_貼上 Paste_Move_貼上 Backup_Save
            End If
        Catch ex As Exception
            MessageBox.Show(" Private Sub Obi2_Pest_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checking shows PictureBox42 and its opacity spinner, limits the box size, puts PictureBox52
    ''' over it, builds the handles and redraws the picture. Unchecking records the position, hides
    ''' both controls and removes the handles. Both paths repaint and raise PictureBox52.
    ''' </summary>
    Private Sub Obi2_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Obi2_CheckBox1.CheckedChanged
        Try
            If Obi2_CheckBox1.Checked = True Then '*********看見
                Obi2_NumericUpDown1.Visible = True
                PictureBox42.Visible = True
                ' Size is clamped to 40..550 wide and 30..350 high before the handles are built
                ' around it, e.g. width 20 becomes 40.
                If PictureBox42.Width < 40 Then PictureBox42.Width = 40
                If PictureBox42.Height < 30 Then PictureBox42.Height = 30
                If PictureBox42.Width > 550 Then PictureBox42.Width = 550
                If PictureBox42.Height > 350 Then PictureBox42.Height = 350
                ' PictureBox52 is put on PictureBox42's top-left, so it covers the picture and
                ' drags move both together.
                Pic42X = PictureBox42.Location.X
                Pic42Y = PictureBox42.Location.Y
                PictureBox52.Location = New Point(Pic42X, Pic42Y)
                LabelPic_42() '產生 LabelPic
                ' Sleep blocks the UI thread for half a second before the picture is redrawn.
                Thread.Sleep(500) '此句是暫停 500毫徑(0.5秒)
                ' Redraws PictureBox42 from 1010pD42.bmp with the current spinner value, so a
                ' freshly shown picture already has its transparency applied.
                Pic42T2_Scroll() '開啟並執行 1010pD42
            Else
                Pic42X = PictureBox42.Location.X 'PictureBox42
                Pic42Y = PictureBox42.Location.Y 'PictureBox42
                PictureBox52.Location = New Point(Pic42X, Pic42Y)
                ' Checked is already False here, so this assignment raises no second
                ' CheckedChanged.
                Obi2_CheckBox1.Checked = False
                ' The picture and its spinner are hidden, but PictureBox52 stays visible at the
                ' picture's position.
                Obi2_NumericUpDown1.Visible = False
                PictureBox42.Visible = False
                LabelPicX_42() '刪除 LabelPic
            End If
            PictureBox42.Invalidate()
            PictureBox1.Invalidate()
            ' PictureBox52 is raised last so that it ends above PictureBox42 in both branches.
            PictureBox52.BringToFront() 'google draw_MS_paint
        Catch ex As Exception
            MessageBox.Show(" Private Sub Obi2_ONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Releasing the mouse on the spinner reapplies its value to the picture.
    ''' </summary>
    Private Sub Obi2_NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles Obi2_NumericUpDown1.MouseUp
        Pic42T2_Scroll()
    End Sub
    ''' <summary>
    ''' Rebuilds PictureBox42's image from 1010pD42.bmp on a new bitmap the size of the box, with
    ''' alpha scaled by the spinner value.
    ''' </summary>
    Private Sub Pic42T2_Scroll()
        Try
            ' The spinner's Decimal value becomes a Single before it is divided and rounded.
            Dim Tb As Single = Convert.ToSingle(Obi2_NumericUpDown1.Value)
            ' CInt rounds half to even, so Value 5 gives 0.5 → 0 and Value 15 gives 1.5 → 2; Value
            ' 0 to 5 gives Tb 0, Value 6 to 14 gives Tb 1.
            Tb = CInt(Tb / 10)

            ' A new Bitmap is 32bppArgb and starts fully transparent, so any part of the box the
            ' picture does not cover stays see-through.
            Dim bmp1 As Bitmap = New Bitmap(PictureBox42.Width, PictureBox42.Height)
            ' All drawing goes through g1 onto bmp1, and bmp1 replaces the box image only after
            ' the drawing has succeeded.
            Dim g1 As Graphics = Graphics.FromImage(bmp1)

            Dim path01_T As String = Application.StartupPath
            ' This reads 1010pD42.bmp from Application.StartupPath, while load and paste write it
            ' under MyPath_exe; both paths must name the same folder for a new picture to show
            ' here.
            Dim theImage1 As Image = Image.FromFile((path01_T & "\1010pD42.bmp").Replace("\", IO.Path.DirectorySeparatorChar))
            ' A new ColorMatrix starts as the identity, so alpha through Matrix33 is the only
            ' channel changed.
            Dim cm1 As New ColorMatrix
            ' Matrix33 scales alpha, so Tb 0 keeps the picture opaque and Tb 1 makes every pixel
            ' fully transparent; the rest of the matrix stays identity.
            cm1.Matrix33 = 1 - Tb
            Dim ia1 As New ImageAttributes
            ' The attributes carry the matrix into DrawImage, so each source pixel is recoloured
            ' as it is drawn.
            ia1.SetColorMatrix(cm1)

            ' The picture is drawn at its own pixel size at 0,0, not stretched; anything wider or
            ' taller than the box is cut off.
            g1.DrawImage(theImage1, New Rectangle(0, 0, theImage1.Width, theImage1.Height), 0, 0, theImage1.Width, theImage1.Height, GraphicsUnit.Pixel, ia1)
            ' Image.FromFile keeps the file locked until disposed, and Obi2_Load_Click and
            ' Obi2_Pest_Click overwrite this same file, so dispose right after drawing.
            theImage1.Dispose()
            g1.Dispose()
            ' If any earlier step fails, the previous image stays in the box and a message is
            ' shown instead.
            PictureBox42.Image = bmp1
            PictureBox1.Invalidate()
            ' The checkbox is refreshed because it can sit over the area just redrawn.
            Obi2_CheckBox1.Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic42T2_Scroll()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    'Obi2_CheckBox1*
    Private Sub PictureBox4_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox4.Paint
        Try
            ' The position is recorded on every paint as well as during drags.
            Pic4X = PictureBox4.Location.X
            Pic4Y = PictureBox4.Location.Y
            Dim EDFontStyle As FontStyle = FontStyle.Regular
            ' Only the exact text "True" turns a style on; any other text, including empty, leaves
            ' it off.
            If Conf_TextBox4.Text = "True" Then EDFontStyle = EDFontStyle Or FontStyle.Bold Else EDFontStyle = EDFontStyle And Not FontStyle.Bold '粗體
            If Conf_TextBox5.Text = "True" Then EDFontStyle = EDFontStyle Or FontStyle.Italic Else EDFontStyle = EDFontStyle And Not FontStyle.Italic '斜體
            If Conf_TextBox6.Text = "True" Then EDFontStyle = EDFontStyle Or FontStyle.Underline Else EDFontStyle = EDFontStyle And Not FontStyle.Underline '底限 Or+Not -Delete

            ' The font name is used exactly as typed in Conf_TextBox1.
            Dim ED_FontName As String = Conf_TextBox1.Text '字型名稱
            ' Empty, non-numeric or non-positive size text ends this paint without a message.
            Dim ED_FontSize As Single '字型大小() 導入值-Conf_TextBox2
            If Not Single.TryParse(Conf_TextBox2.Text, ED_FontSize) OrElse ED_FontSize <= 0 Then Exit Sub
            Dim drawFont As New Font(ED_FontName, ED_FontSize, EDFontStyle)
            ' An unknown colour name yields a colour with all ARGB zero, so that text layer draws
            ' nothing.
            Dim drawBrush As New SolidBrush(ColorFromText(Conf_TextBox3.Text)) '內文顏色
            ' drawBrush2 is the background copy's colour from Conf_TextBox8 and is used only in
            ' the branch without an outline.
            Dim drawBrush2 As New SolidBrush(ColorFromText(Conf_TextBox8.Text)) '打底顏色
            '          Google textbox 新增-字型/大小/顏色
            If Conf_CheckBox2.Checked = False Then
                ' Conf_NumericUpDown1 and 2 give the main text's offset from the background copy.
                ' For example, 2 and 2 put the text 2 px right of and below the copy.
                Dim X4 As Integer = Convert.ToInt32(Conf_NumericUpDown1.Value)
                Dim Y4 As Integer = Convert.ToInt32(Conf_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias '有效
                ' The background colour is drawn at 0,0 and the main text at X4,Y4 on top, giving
                ' a shifted shadow.
                e.Graphics.DrawString(TextBox1.Text, drawFont, drawBrush2, 0, 0) 'Google Drawing/Paint 文字//(文字型式,"字型名稱","大小",StringFormat.)
                e.Graphics.DrawString(TextBox1.Text, drawFont, drawBrush, X4, Y4) 'Google Drawing/Paint 文字//(文字型式,"字型名稱","大小",StringFormat.)
            Else 'Pic4_ADD_MS_Paint()
                ' Text is based at 2,2, so with an outline radius of 2 the leftmost and topmost
                ' copies land at 0.
                Dim ADD_X4 As Integer = 2
                Dim ADD_Y4 As Integer = 2
                ' The outline colour comes from Conf_TextBox9.
                Dim ADD_DrawBrush As New SolidBrush(ColorFromText(Conf_TextBox9.Text)) '內文顏色
                Dim X4 = Convert.ToInt32(Conf_NumericUpDown3.Value)  '四周-字型加粗++++++***
                Dim Y4 = Convert.ToInt32(Conf_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias '有效
                ' Using disposes drawFont2 at End Using; drawFont, built the same way, is used
                ' only in the other branch.
                Using drawFont2 As Font = New Font(ED_FontName, ED_FontSize, EDFontStyle)
                    ' The outline draws the text (2*X4+1)^2 times, e.g. X4 2 → 25 draws, each
                    ' shifted up to X4 px in both axes; a negative X4 draws no outline.
                    For j As Integer = -X4 To X4
                        For j2 As Integer = -X4 To X4
                            e.Graphics.DrawString(TextBox1.Text, drawFont2, ADD_DrawBrush, ADD_X4 + j, ADD_Y4 + j2)
                        Next
                    Next
                    ' Drawn last so it lies over the outline; Y4 is used as both the x and the y
                    ' offset.
                    e.Graphics.DrawString(TextBox1.Text, drawFont2, drawBrush, ADD_X4 + Y4, ADD_Y4 + Y4) '打字最工要,所以放在最尾面打印
                End Using
            End If
            'LIN-CONTINUVS="01"  START
            Dim cardsFont As New Font(ED_FontName, ED_FontSize)
            Dim strFormat As New StringFormat()
            Dim textWidth As Integer = 580 '設定圖片寬度
            Dim textHeight As Integer = 580 '設定圖片長度
            ' Width 580 is also the wrapping width given to MeasureString, so text wider than 580
            ' px is measured as several lines.
            Dim barcodeBitmap As New Bitmap(textWidth, textHeight) '先用一張空白圖片作拉都
            Dim gp As Graphics = Graphics.FromImage(barcodeBitmap) '由剛剛新增的空白圖片來製作畫布
            gp.DrawString(TextBox1.Text, cardsFont, Brushes.Black, 0, 0, strFormat) '對畫布進行0,0畫入資料
            Dim strSize As SizeF = gp.MeasureString(TextBox1.Text, cardsFont, textWidth, strFormat) '依資料大小重新對SIZE產生
            ' Sizing the box inside its own Paint repaints it again until the measured size stops
            ' changing; the +15 and +3 margins are all the room the offset and outline get.
            PictureBox4.Width = strSize.Width + 15
            PictureBox4.Height = strSize.Height + 3
            '顯示字串資料大小
            'LIN-CONTINUVS="01"  END
            PictureBox4.BringToFront() 'google draw_MS_paint
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox4.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A left press stores the grab offset. A right press fills the shared menu with four items
    ''' chosen by the outline setting.
    ''' </summary>
    Private Sub PictureBox4_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox4.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ' Same grab offset rule as PictureBox52_MouseDown.
                PictureBox4_NewSize = New Size(e.X + 3, e.Y + 3)
            End If
            ContextMenuStrip1.Items.Clear() '清除右鍵捷徑
            If e.Button = MouseButtons.Right Then 'Pic4_ADD_MS-Paint()
                If Conf_CheckBox2.Checked = False Then
                    ' The fourth item depends on Conf_CheckBox2: Pic4c without outline, Pic4d with
                    ' it.
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic4a, Pic4_Lain1A, Pic4b, Pic4c}) '先清除再增加
                    ' The menu is attached after its items are added, so the right-click that
                    ' follows opens it with them.
                    PictureBox4.ContextMenuStrip = ContextMenuStrip1
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic4a, Pic4_Lain1A, Pic4b, Pic4d}) '先清除再增加
                    PictureBox4.ContextMenuStrip = ContextMenuStrip1
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox4.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only a left-button drag moves the box; Pic4X and Pic4Y follow it on every move.
    ''' </summary>
    Private Sub PictureBox4_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox4.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' Uses the same cursor-minus-offset rule as PictureBox52_MouseMove; the sender
                ' here is PictureBox4.
                CType(sender, Windows.Forms.PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox4_NewSize
                Pic4X = PictureBox4.Location.X
                Pic4Y = PictureBox4.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox4.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Paints MyT_TextBox1's text with the My_ settings in the same two styles as PictureBox4,
    ''' adding a "de " prefix when My_CheckBox3 is checked. Empty, non-numeric or non-positive size
    ''' text ends the paint without a message.
    ''' </summary>
    Private Sub PictureBox5_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox5.Paint
        Try
            Pic5X = PictureBox5.Location.X
            Pic5Y = PictureBox5.Location.Y
            Dim Pic5Text As String = If(My_CheckBox3.Checked, "de " + MyT_TextBox1.Text, MyT_TextBox1.Text)
            ' Styles start Regular and are only added, which gives the same result as
            ' PictureBox4's add-or-remove form.
            Dim Pic5FontStyle As FontStyle = FontStyle.Regular
            If My_TextBox4.Text = "True" Then Pic5FontStyle = Pic5FontStyle Or FontStyle.Bold
            If My_TextBox5.Text = "True" Then Pic5FontStyle = Pic5FontStyle Or FontStyle.Italic
            If My_TextBox6.Text = "True" Then Pic5FontStyle = Pic5FontStyle Or FontStyle.Underline
            Dim fontSize As Single
            If Not Single.TryParse(My_TextBox2.Text, fontSize) OrElse fontSize <= 0 Then Exit Sub
            ' The font family comes from My_TextBox1, while the text itself comes from
            ' MyT_TextBox1.
            Dim drawFont As New Font(My_TextBox1.Text, fontSize, Pic5FontStyle)
            Dim drawBrush As New SolidBrush(ColorFromText(My_TextBox3.Text))
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            If My_CheckBox2.Checked = False Then
                ' The background copy is drawn at 0,0 in My_TextBox8's colour, and the main text
                ' at the My_NumericUpDown1 and 2 offset.
                e.Graphics.DrawString(Pic5Text, drawFont, New SolidBrush(ColorFromText(My_TextBox8.Text)), 0, 0)
                e.Graphics.DrawString(Pic5Text, drawFont, drawBrush, Convert.ToInt32(My_NumericUpDown1.Value), Convert.ToInt32(My_NumericUpDown2.Value))
            Else
                Dim X5 As Integer = Convert.ToInt32(My_NumericUpDown3.Value)
                Dim Y5 As Integer = Convert.ToInt32(My_NumericUpDown4.Value)
                Dim ADD_DrawBrush As New SolidBrush(ColorFromText(My_TextBox9.Text))
                ' My_NumericUpDown3 is the outline radius, giving (2*X5+1)^2 copies around base
                ' 2,2; for example, X5 1 gives 9 copies.
                For j As Integer = -X5 To X5
                    For j2 As Integer = -X5 To X5
                        e.Graphics.DrawString(Pic5Text, drawFont, ADD_DrawBrush, 2 + j, 2 + j2)
                    Next
                Next
                ' My_NumericUpDown4 shifts the main text by the same amount in both axes.
                e.Graphics.DrawString(Pic5Text, drawFont, drawBrush, 2 + Y5, 2 + Y5)
            End If
            ' Unlike PictureBox4, the text is measured with the real styled font on the paint
            ' Graphics and with no width limit.
            Dim strSize As SizeF = e.Graphics.MeasureString(Pic5Text, drawFont)
            ' Resizing inside Paint causes more paints until the measured size stops changing; the
            ' +15 and +3 margins are all the room the offsets get.
            PictureBox5.Width = strSize.Width + 15
            PictureBox5.Height = strSize.Height + 3
            PictureBox5.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox5.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same menu pattern as PictureBox4 with the Pic5 items; My_CheckBox2 picks Pic5c
    ''' or Pic5d as the fourth item.
    ''' </summary>
    Private Sub PictureBox5_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseDown
        Try
            If e.Button = MouseButtons.Left Then PictureBox5_NewSize = New Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If My_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic5a, Pic5_Lain1A, Pic5b, Pic5c})
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic5a, Pic5_Lain1A, Pic5b, Pic5d})
                End If
                ' The menu is attached once, after whichever branch filled it.
                PictureBox5.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox5.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A left-button drag moves PictureBox5 by the stored grab offset and records its new position.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                PictureBox5.Location = Me.PointToClient(Cursor.Position) - PictureBox5_NewSize
                Pic5X = PictureBox5.Location.X
                Pic5Y = PictureBox5.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox5.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirrors PictureBox5 with the Ur_ controls and TextBox5's text, adding a "To " prefix when
    ''' Ur_CheckBox3 is checked.
    ''' </summary>
    Private Sub PictureBox6_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox6.Paint
        Try
            Pic6X = PictureBox6.Location.X
            Pic6Y = PictureBox6.Location.Y
            Dim Pic6Text As String = If(Ur_CheckBox3.Checked, "To " + TextBox5.Text, TextBox5.Text)
            Dim Pic6FontStyle As FontStyle = FontStyle.Regular
            If Ur_TextBox4.Text = "True" Then Pic6FontStyle = Pic6FontStyle Or FontStyle.Bold
            If Ur_TextBox5.Text = "True" Then Pic6FontStyle = Pic6FontStyle Or FontStyle.Italic
            If Ur_TextBox6.Text = "True" Then Pic6FontStyle = Pic6FontStyle Or FontStyle.Underline
            Dim fontSize As Single
            If Not Single.TryParse(Ur_TextBox2.Text, fontSize) OrElse fontSize <= 0 Then Exit Sub
            ' The font family comes from Ur_TextBox1, and size text that fails the same check ends
            ' the paint silently.
            Dim drawFont As New Font(Ur_TextBox1.Text, fontSize, Pic6FontStyle)
            Dim drawBrush As New SolidBrush(ColorFromText(Ur_TextBox3.Text))
            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            If Ur_CheckBox2.Checked = False Then
                ' The background copy is drawn at 0,0 in Ur_TextBox8's colour, and the main text
                ' at the Ur_NumericUpDown1 and 2 offset.
                e.Graphics.DrawString(Pic6Text, drawFont, New SolidBrush(ColorFromText(Ur_TextBox8.Text)), 0, 0)
                e.Graphics.DrawString(Pic6Text, drawFont, drawBrush, Convert.ToInt32(Ur_NumericUpDown1.Value), Convert.ToInt32(Ur_NumericUpDown2.Value))
            Else
                Dim X6 As Integer = Convert.ToInt32(Ur_NumericUpDown3.Value)
                Dim Y6 As Integer = Convert.ToInt32(Ur_NumericUpDown4.Value)
                Dim ADD_DrawBrush As New SolidBrush(ColorFromText(Ur_TextBox9.Text))
                ' Ur_NumericUpDown3 sets the outline radius and Ur_NumericUpDown4 the diagonal
                ' shift of the main text, as in PictureBox5.
                For j As Integer = -X6 To X6
                    For j2 As Integer = -X6 To X6
                        e.Graphics.DrawString(Pic6Text, drawFont, ADD_DrawBrush, 2 + j, 2 + j2)
                    Next
                Next
                e.Graphics.DrawString(Pic6Text, drawFont, drawBrush, 2 + Y6, 2 + Y6)
            End If
            ' The text is measured with the styled font on the paint Graphics, so the box fits the
            ' text as drawn.
            Dim strSize As SizeF = e.Graphics.MeasureString(Pic6Text, drawFont)
            PictureBox6.Width = strSize.Width + 15
            PictureBox6.Height = strSize.Height + 3
            PictureBox6.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox6.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A right press fills the shared menu with the Pic6 items; Ur_CheckBox2 picks Pic6c or Pic6d
    ''' as the fourth item.
    ''' </summary>
    Private Sub PictureBox6_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox6.MouseDown
        Try
            If e.Button = MouseButtons.Left Then PictureBox6_NewSize = New Size(e.X + 3, e.Y + 3)
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                If Ur_CheckBox2.Checked = False Then
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic6a, Pic6_Lain1A, Pic6b, Pic6c})
                Else
                    ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic6a, Pic6_Lain1A, Pic6b, Pic6d})
                End If
                PictureBox6.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox6.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A left-button drag moves PictureBox6 by the stored grab offset and records its new position.
    ''' </summary>
    Private Sub PictureBox6_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox6.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                PictureBox6.Location = Me.PointToClient(Cursor.Position) - PictureBox6_NewSize
                Pic6X = PictureBox6.Location.X
                Pic6Y = PictureBox6.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox6.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs Pic10a_Click with the same arguments, then switches TabControl1 to TabPage2.
    ''' </summary>
    Private Sub Pic4a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage2
    End Sub
    Private Sub Pic4_lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Opens the font dialog preset from the Conf_ text boxes, writes the choice back to them and
    ''' repaints PictureBox4.
    ''' </summary>
    Private Sub Pic4b_Click(sender As Object, e As EventArgs) Handles Button8.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If Conf_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If Conf_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If Conf_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Convert.ToSingle throws on empty or non-numeric size text, so the dialog never opens
            ' and the message box appears instead.
            FontDialog1.Font = New Font(Conf_TextBox1.Text, Convert.ToSingle(Conf_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(Conf_TextBox3.Text)
            ' Cancelling leaves every text box unchanged and skips the repaint.
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            Conf_TextBox1.Text = FontDialog1.Font.Name
            Conf_TextBox2.Text = FontDialog1.Font.Size.ToString
            ' Boolean.ToString gives "True" or "False", which is the exact text PictureBox4_Paint
            ' tests for.
            Conf_TextBox4.Text = FontDialog1.Font.Bold.ToString
            Conf_TextBox5.Text = FontDialog1.Font.Italic.ToString
            Conf_TextBox6.Text = FontDialog1.Font.Underline.ToString
            ' Conf_TextBox7 gets the combined style text, such as "Bold, Italic";
            ' PictureBox4_Paint does not read it.
            Conf_TextBox7.Text = FontDialog1.Font.Style.ToString
            ' Color.Name gives a known colour's name, or eight lowercase hex digits for any other
            ' colour; the box background shows the exact colour picked.
            Conf_TextBox3.Text = FontDialog1.Color.Name
            Conf_TextBox3.BackColor = FontDialog1.Color
            PictureBox4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic4b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Picks the colour of PictureBox4's background copy and stores it in Conf_TextBox8 as both
    ''' text and swatch, then repaints.
    ''' </summary>
    Private Sub Pic4c_Click(sender As Object, e As EventArgs) Handles Button16.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                ' BackColor keeps the exact picked colour even when the table below swaps the text
                ' for a name, so the swatch and the painted colour can differ.
                Conf_TextBox8.BackColor = ColorDialog1.Color
                ' The hex tests below run in order. Once one replaces the text with a name, no
                ' later hex test can match, so at most one replacement happens; hex text not
                ' listed stays as it is.
                Conf_TextBox8.Text = ColorDialog1.Color.Name
                If Conf_TextBox8.Text = "ffff8080" Then Conf_TextBox8.Text = "Orange"
                If Conf_TextBox8.Text = "ff804040" Then Conf_TextBox8.Text = "SaddleBrown"
                If Conf_TextBox8.Text = "ff400000" Then Conf_TextBox8.Text = "Brown"
                If Conf_TextBox8.Text = "ffffff80" Then Conf_TextBox8.Text = "Yellow"
                If Conf_TextBox8.Text = "ffff8040" Then Conf_TextBox8.Text = "Orange"
                If Conf_TextBox8.Text = "ffff8000" Then Conf_TextBox8.Text = "OrangeRed"
                If Conf_TextBox8.Text = "ff804000" Then Conf_TextBox8.Text = "Brown"
                If Conf_TextBox8.Text = "ff80ff80" Then Conf_TextBox8.Text = "Lime"
                If Conf_TextBox8.Text = "ff80ff00" Then Conf_TextBox8.Text = "LightGreen"
                If Conf_TextBox8.Text = "ff004000" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff808040" Then Conf_TextBox8.Text = "Gray"
                If Conf_TextBox8.Text = "ff00ff80" Then Conf_TextBox8.Text = "MediumSpringGreen"
                If Conf_TextBox8.Text = "ff00ff40" Then Conf_TextBox8.Text = "Lime"
                If Conf_TextBox8.Text = "ff008040" Then Conf_TextBox8.Text = "Teal"
                If Conf_TextBox8.Text = "ff004040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff80ffff" Then Conf_TextBox8.Text = "Skyblue"
                If Conf_TextBox8.Text = "ff004080" Then Conf_TextBox8.Text = "Navy"
                If Conf_TextBox8.Text = "ff408080" Then Conf_TextBox8.Text = "DarkOliveGreen"
                If Conf_TextBox8.Text = "ff0080ff" Then Conf_TextBox8.Text = "Blue"
                If Conf_TextBox8.Text = "ff0080c0" Then Conf_TextBox8.Text = "DeepSkyBlue"
                If Conf_TextBox8.Text = "ff8080ff" Then Conf_TextBox8.Text = "RoyalBlue"
                If Conf_TextBox8.Text = "ff000000" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff000040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ffff80c0" Then Conf_TextBox8.Text = "Pink"
                If Conf_TextBox8.Text = "ff8080c0" Then Conf_TextBox8.Text = "MediumBlue"
                If Conf_TextBox8.Text = "ff800040" Then Conf_TextBox8.Text = "Maroon"
                If Conf_TextBox8.Text = "ff400040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ffff80ff" Then Conf_TextBox8.Text = "Pink"
                If Conf_TextBox8.Text = "ffff0080" Then Conf_TextBox8.Text = "Red"
                If Conf_TextBox8.Text = "ff8000ff" Then Conf_TextBox8.Text = "Purple"
                If Conf_TextBox8.Text = "ff400080" Then Conf_TextBox8.Text = "Purple"
                PictureBox4.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic4c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same colour pick and name table as Pic4c_Click but stores the result in
    ''' Conf_TextBox9, the outline colour.
    ''' </summary>
    Private Sub Pic4d_Click(sender As Object, e As EventArgs) Handles Button52.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Conf_TextBox9.BackColor = ColorDialog1.Color
                Conf_TextBox9.Text = ColorDialog1.Color.Name
                If Conf_TextBox9.Text = "ffff8080" Then Conf_TextBox9.Text = "Orange"
                If Conf_TextBox9.Text = "ff804040" Then Conf_TextBox9.Text = "SaddleBrown"
                If Conf_TextBox9.Text = "ff400000" Then Conf_TextBox9.Text = "Brown"
                If Conf_TextBox9.Text = "ffffff80" Then Conf_TextBox9.Text = "Yellow"
                If Conf_TextBox9.Text = "ffff8040" Then Conf_TextBox9.Text = "Orange"
                If Conf_TextBox9.Text = "ffff8000" Then Conf_TextBox9.Text = "OrangeRed"
                If Conf_TextBox9.Text = "ff804000" Then Conf_TextBox9.Text = "Brown"
                If Conf_TextBox9.Text = "ff80ff80" Then Conf_TextBox9.Text = "Lime"
                If Conf_TextBox9.Text = "ff80ff00" Then Conf_TextBox9.Text = "LightGreen"
                If Conf_TextBox9.Text = "ff004000" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff808040" Then Conf_TextBox9.Text = "Gray"
                If Conf_TextBox9.Text = "ff00ff80" Then Conf_TextBox9.Text = "MediumSpringGreen"
                If Conf_TextBox9.Text = "ff00ff40" Then Conf_TextBox9.Text = "Lime"
                If Conf_TextBox9.Text = "ff008040" Then Conf_TextBox9.Text = "Teal"
                If Conf_TextBox9.Text = "ff004040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff80ffff" Then Conf_TextBox9.Text = "Skyblue"
                If Conf_TextBox9.Text = "ff004080" Then Conf_TextBox9.Text = "Navy"
                If Conf_TextBox9.Text = "ff408080" Then Conf_TextBox9.Text = "DarkOliveGreen"
                If Conf_TextBox9.Text = "ff0080ff" Then Conf_TextBox9.Text = "Blue"
                If Conf_TextBox9.Text = "ff0080c0" Then Conf_TextBox9.Text = "DeepSkyBlue"
                If Conf_TextBox9.Text = "ff8080ff" Then Conf_TextBox9.Text = "RoyalBlue"
                If Conf_TextBox9.Text = "ff000000" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff000040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ffff80c0" Then Conf_TextBox9.Text = "Pink"
                If Conf_TextBox9.Text = "ff8080c0" Then Conf_TextBox9.Text = "MediumBlue"
                If Conf_TextBox9.Text = "ff800040" Then Conf_TextBox9.Text = "Maroon"
                If Conf_TextBox9.Text = "ff400040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ffff80ff" Then Conf_TextBox9.Text = "Pink"
                If Conf_TextBox9.Text = "ffff0080" Then Conf_TextBox9.Text = "Red"
                If Conf_TextBox9.Text = "ff8000ff" Then Conf_TextBox9.Text = "Purple"
                If Conf_TextBox9.Text = "ff400080" Then Conf_TextBox9.Text = "Purple"
                PictureBox4.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic4d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs Pic10a_Click with the same arguments, then switches TabControl1 to TabPage21.
    ''' </summary>
    Private Sub Pic5a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage21
    End Sub
    Private Sub Pic5_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Round-trips the font dialog through the My_ text boxes in the same way as Pic4b_Click, then
    ''' repaints PictureBox5.
    ''' </summary>
    Private Sub Pic5b_Click(sender As Object, e As EventArgs) Handles My_Button1.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If My_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If My_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If My_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Size text that is not a number throws here and shows the message without opening the
            ' dialog.
            FontDialog1.Font = New Font(My_TextBox1.Text, Convert.ToSingle(My_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(My_TextBox3.Text)
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            My_TextBox1.Text = FontDialog1.Font.Name
            My_TextBox2.Text = FontDialog1.Font.Size.ToString
            My_TextBox4.Text = FontDialog1.Font.Bold.ToString
            My_TextBox5.Text = FontDialog1.Font.Italic.ToString
            My_TextBox6.Text = FontDialog1.Font.Underline.ToString
            My_TextBox7.Text = FontDialog1.Font.Style.ToString
            My_TextBox3.Text = FontDialog1.Color.Name
            My_TextBox3.BackColor = FontDialog1.Color
            PictureBox5.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic5b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the picked background-copy colour for PictureBox5 in My_TextBox8, using the same name
    ''' table.
    ''' </summary>
    Private Sub Pic5c_Click(sender As Object, e As EventArgs) Handles My_Button2.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                My_TextBox8.BackColor = ColorDialog1.Color
                My_TextBox8.Text = ColorDialog1.Color.Name
                If My_TextBox8.Text = "ffff8080" Then My_TextBox8.Text = "Orange"
                If My_TextBox8.Text = "ff804040" Then My_TextBox8.Text = "SaddleBrown"
                If My_TextBox8.Text = "ff400000" Then My_TextBox8.Text = "Brown"
                If My_TextBox8.Text = "ffffff80" Then My_TextBox8.Text = "Yellow"
                If My_TextBox8.Text = "ffff8040" Then My_TextBox8.Text = "Orange"
                If My_TextBox8.Text = "ffff8000" Then My_TextBox8.Text = "OrangeRed"
                If My_TextBox8.Text = "ff804000" Then My_TextBox8.Text = "Brown"
                If My_TextBox8.Text = "ff80ff80" Then My_TextBox8.Text = "Lime"
                If My_TextBox8.Text = "ff80ff00" Then My_TextBox8.Text = "LightGreen"
                If My_TextBox8.Text = "ff004000" Then My_TextBox8.Text = "Black"
                If My_TextBox8.Text = "ff808040" Then My_TextBox8.Text = "Gray"
                If My_TextBox8.Text = "ff00ff80" Then My_TextBox8.Text = "MediumSpringGreen"
                If My_TextBox8.Text = "ff00ff40" Then My_TextBox8.Text = "Lime"
                If My_TextBox8.Text = "ff008040" Then My_TextBox8.Text = "Teal"
                If My_TextBox8.Text = "ff004040" Then My_TextBox8.Text = "Black"
                If My_TextBox8.Text = "ff80ffff" Then My_TextBox8.Text = "Skyblue"
                If My_TextBox8.Text = "ff004080" Then My_TextBox8.Text = "Navy"
                If My_TextBox8.Text = "ff408080" Then My_TextBox8.Text = "DarkOliveGreen"
                If My_TextBox8.Text = "ff0080ff" Then My_TextBox8.Text = "Blue"
                If My_TextBox8.Text = "ff0080c0" Then My_TextBox8.Text = "DeepSkyBlue"
                If My_TextBox8.Text = "ff8080ff" Then My_TextBox8.Text = "RoyalBlue"
                If My_TextBox8.Text = "ff000000" Then My_TextBox8.Text = "Black"
                If My_TextBox8.Text = "ff000040" Then My_TextBox8.Text = "Black"
                If My_TextBox8.Text = "ffff80c0" Then My_TextBox8.Text = "Pink"
                If My_TextBox8.Text = "ff8080c0" Then My_TextBox8.Text = "MediumBlue"
                If My_TextBox8.Text = "ff800040" Then My_TextBox8.Text = "Maroon"
                If My_TextBox8.Text = "ff400040" Then My_TextBox8.Text = "Black"
                If My_TextBox8.Text = "ffff80ff" Then My_TextBox8.Text = "Pink"
                If My_TextBox8.Text = "ffff0080" Then My_TextBox8.Text = "Red"
                If My_TextBox8.Text = "ff8000ff" Then My_TextBox8.Text = "Purple"
                If My_TextBox8.Text = "ff400080" Then My_TextBox8.Text = "Purple"
                PictureBox5.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic5c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the picked outline colour for PictureBox5 in My_TextBox9, using the same name table.
    ''' </summary>
    Private Sub Pic5d_Click(sender As Object, e As EventArgs) Handles My_Button3.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                My_TextBox9.BackColor = ColorDialog1.Color
                My_TextBox9.Text = ColorDialog1.Color.Name
                If My_TextBox9.Text = "ffff8080" Then My_TextBox9.Text = "Orange"
                If My_TextBox9.Text = "ff804040" Then My_TextBox9.Text = "SaddleBrown"
                If My_TextBox9.Text = "ff400000" Then My_TextBox9.Text = "Brown"
                If My_TextBox9.Text = "ffffff80" Then My_TextBox9.Text = "Yellow"
                If My_TextBox9.Text = "ffff8040" Then My_TextBox9.Text = "Orange"
                If My_TextBox9.Text = "ffff8000" Then My_TextBox9.Text = "OrangeRed"
                If My_TextBox9.Text = "ff804000" Then My_TextBox9.Text = "Brown"
                If My_TextBox9.Text = "ff80ff80" Then My_TextBox9.Text = "Lime"
                If My_TextBox9.Text = "ff80ff00" Then My_TextBox9.Text = "LightGreen"
                If My_TextBox9.Text = "ff004000" Then My_TextBox9.Text = "Black"
                If My_TextBox9.Text = "ff808040" Then My_TextBox9.Text = "Gray"
                If My_TextBox9.Text = "ff00ff80" Then My_TextBox9.Text = "MediumSpringGreen"
                If My_TextBox9.Text = "ff00ff40" Then My_TextBox9.Text = "Lime"
                If My_TextBox9.Text = "ff008040" Then My_TextBox9.Text = "Teal"
                If My_TextBox9.Text = "ff004040" Then My_TextBox9.Text = "Black"
                If My_TextBox9.Text = "ff80ffff" Then My_TextBox9.Text = "Skyblue"
                If My_TextBox9.Text = "ff004080" Then My_TextBox9.Text = "Navy"
                If My_TextBox9.Text = "ff408080" Then My_TextBox9.Text = "DarkOliveGreen"
                If My_TextBox9.Text = "ff0080ff" Then My_TextBox9.Text = "Blue"
                If My_TextBox9.Text = "ff0080c0" Then My_TextBox9.Text = "DeepSkyBlue"
                If My_TextBox9.Text = "ff8080ff" Then My_TextBox9.Text = "RoyalBlue"
                If My_TextBox9.Text = "ff000000" Then My_TextBox9.Text = "Black"
                If My_TextBox9.Text = "ff000040" Then My_TextBox9.Text = "Black"
                If My_TextBox9.Text = "ffff80c0" Then My_TextBox9.Text = "Pink"
                If My_TextBox9.Text = "ff8080c0" Then My_TextBox9.Text = "MediumBlue"
                If My_TextBox9.Text = "ff800040" Then My_TextBox9.Text = "Maroon"
                If My_TextBox9.Text = "ff400040" Then My_TextBox9.Text = "Black"
                If My_TextBox9.Text = "ffff80ff" Then My_TextBox9.Text = "Pink"
                If My_TextBox9.Text = "ffff0080" Then My_TextBox9.Text = "Red"
                If My_TextBox9.Text = "ff8000ff" Then My_TextBox9.Text = "Purple"
                If My_TextBox9.Text = "ff400080" Then My_TextBox9.Text = "Purple"
                PictureBox5.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic5d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs Pic10a_Click with the same arguments, then switches to TabPage2, the same tab
    ''' Pic4a_Click selects.
    ''' </summary>
    Private Sub Pic6a_Click(sender As Object, e As EventArgs)
        Pic10a_Click(sender, e)
        TabControl1.SelectedTab = TabPage2
    End Sub
    Private Sub Pic6_lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Round-trips the font dialog through the Ur_ text boxes in the same way as Pic4b_Click, then
    ''' repaints PictureBox6.
    ''' </summary>
    Private Sub Pic6b_Click(sender As Object, e As EventArgs) Handles Button15.MouseClick
        Try
            Dim fs As FontStyle = FontStyle.Regular
            If Ur_TextBox4.Text = "True" Then fs = fs Or FontStyle.Bold
            If Ur_TextBox5.Text = "True" Then fs = fs Or FontStyle.Italic
            If Ur_TextBox6.Text = "True" Then fs = fs Or FontStyle.Underline
            ' Size text that is not a number throws here and shows the message without opening the
            ' dialog.
            FontDialog1.Font = New Font(Ur_TextBox1.Text, Convert.ToSingle(Ur_TextBox2.Text), fs)
            FontDialog1.Color = ColorFromText(Ur_TextBox3.Text)
            If FontDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
            Ur_TextBox1.Text = FontDialog1.Font.Name
            Ur_TextBox2.Text = FontDialog1.Font.Size.ToString
            Ur_TextBox4.Text = FontDialog1.Font.Bold.ToString
            Ur_TextBox5.Text = FontDialog1.Font.Italic.ToString
            Ur_TextBox6.Text = FontDialog1.Font.Underline.ToString
            Ur_TextBox7.Text = FontDialog1.Font.Style.ToString
            Ur_TextBox3.Text = FontDialog1.Color.Name
            Ur_TextBox3.BackColor = FontDialog1.Color
            PictureBox6.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic6b_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the picked background-copy colour for PictureBox6 in Ur_TextBox8, using the same name
    ''' table.
    ''' </summary>
    Private Sub Pic6c_Click(sender As Object, e As EventArgs) Handles Button17.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Ur_TextBox8.BackColor = ColorDialog1.Color
                Ur_TextBox8.Text = ColorDialog1.Color.Name
                If Ur_TextBox8.Text = "ffff8080" Then Ur_TextBox8.Text = "Orange"
                If Ur_TextBox8.Text = "ff804040" Then Ur_TextBox8.Text = "SaddleBrown"
                If Ur_TextBox8.Text = "ff400000" Then Ur_TextBox8.Text = "Brown"
                If Ur_TextBox8.Text = "ffffff80" Then Ur_TextBox8.Text = "Yellow"
                If Ur_TextBox8.Text = "ffff8040" Then Ur_TextBox8.Text = "Orange"
                If Ur_TextBox8.Text = "ffff8000" Then Ur_TextBox8.Text = "OrangeRed"
                If Ur_TextBox8.Text = "ff804000" Then Ur_TextBox8.Text = "Brown"
                If Ur_TextBox8.Text = "ff80ff80" Then Ur_TextBox8.Text = "Lime"
                If Ur_TextBox8.Text = "ff80ff00" Then Ur_TextBox8.Text = "LightGreen"
                If Ur_TextBox8.Text = "ff004000" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ff808040" Then Ur_TextBox8.Text = "Gray"
                If Ur_TextBox8.Text = "ff00ff80" Then Ur_TextBox8.Text = "MediumSpringGreen"
                If Ur_TextBox8.Text = "ff00ff40" Then Ur_TextBox8.Text = "Lime"
                If Ur_TextBox8.Text = "ff008040" Then Ur_TextBox8.Text = "Teal"
                If Ur_TextBox8.Text = "ff004040" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ff80ffff" Then Ur_TextBox8.Text = "Skyblue"
                If Ur_TextBox8.Text = "ff004080" Then Ur_TextBox8.Text = "Navy"
                If Ur_TextBox8.Text = "ff408080" Then Ur_TextBox8.Text = "DarkOliveGreen"
                If Ur_TextBox8.Text = "ff0080ff" Then Ur_TextBox8.Text = "Blue"
                If Ur_TextBox8.Text = "ff0080c0" Then Ur_TextBox8.Text = "DeepSkyBlue"
                If Ur_TextBox8.Text = "ff8080ff" Then Ur_TextBox8.Text = "RoyalBlue"
                If Ur_TextBox8.Text = "ff000000" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ff000040" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ffff80c0" Then Ur_TextBox8.Text = "Pink"
                If Ur_TextBox8.Text = "ff8080c0" Then Ur_TextBox8.Text = "MediumBlue"
                If Ur_TextBox8.Text = "ff800040" Then Ur_TextBox8.Text = "Maroon"
                If Ur_TextBox8.Text = "ff400040" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ffff80ff" Then Ur_TextBox8.Text = "Pink"
                If Ur_TextBox8.Text = "ffff0080" Then Ur_TextBox8.Text = "Red"
                If Ur_TextBox8.Text = "ff8000ff" Then Ur_TextBox8.Text = "Purple"
                If Ur_TextBox8.Text = "ff400080" Then Ur_TextBox8.Text = "Purple"
                PictureBox6.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic6c_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the picked outline colour for PictureBox6 in Ur_TextBox9, using the same name table.
    ''' </summary>
    Private Sub Pic6d_Click(sender As Object, e As EventArgs) Handles Button34.MouseClick
        Try
            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                Ur_TextBox9.BackColor = ColorDialog1.Color
                Ur_TextBox9.Text = ColorDialog1.Color.Name
                If Ur_TextBox9.Text = "ffff8080" Then Ur_TextBox9.Text = "Orange"
                If Ur_TextBox9.Text = "ff804040" Then Ur_TextBox9.Text = "SaddleBrown"
                If Ur_TextBox9.Text = "ff400000" Then Ur_TextBox9.Text = "Brown"
                If Ur_TextBox9.Text = "ffffff80" Then Ur_TextBox9.Text = "Yellow"
                If Ur_TextBox9.Text = "ffff8040" Then Ur_TextBox9.Text = "Orange"
                If Ur_TextBox9.Text = "ffff8000" Then Ur_TextBox9.Text = "OrangeRed"
                If Ur_TextBox9.Text = "ff804000" Then Ur_TextBox9.Text = "Brown"
                If Ur_TextBox9.Text = "ff80ff80" Then Ur_TextBox9.Text = "Lime"
                If Ur_TextBox9.Text = "ff80ff00" Then Ur_TextBox9.Text = "LightGreen"
                If Ur_TextBox9.Text = "ff004000" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ff808040" Then Ur_TextBox9.Text = "Gray"
                If Ur_TextBox9.Text = "ff00ff80" Then Ur_TextBox9.Text = "MediumSpringGreen"
                If Ur_TextBox9.Text = "ff00ff40" Then Ur_TextBox9.Text = "Lime"
                If Ur_TextBox9.Text = "ff008040" Then Ur_TextBox9.Text = "Teal"
                If Ur_TextBox9.Text = "ff004040" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ff80ffff" Then Ur_TextBox9.Text = "Skyblue"
                If Ur_TextBox9.Text = "ff004080" Then Ur_TextBox9.Text = "Navy"
                If Ur_TextBox9.Text = "ff408080" Then Ur_TextBox9.Text = "DarkOliveGreen"
                If Ur_TextBox9.Text = "ff0080ff" Then Ur_TextBox9.Text = "Blue"
                If Ur_TextBox9.Text = "ff0080c0" Then Ur_TextBox9.Text = "DeepSkyBlue"
                If Ur_TextBox9.Text = "ff8080ff" Then Ur_TextBox9.Text = "RoyalBlue"
                If Ur_TextBox9.Text = "ff000000" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ff000040" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ffff80c0" Then Ur_TextBox9.Text = "Pink"
                If Ur_TextBox9.Text = "ff8080c0" Then Ur_TextBox9.Text = "MediumBlue"
                If Ur_TextBox9.Text = "ff800040" Then Ur_TextBox9.Text = "Maroon"
                If Ur_TextBox9.Text = "ff400040" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ffff80ff" Then Ur_TextBox9.Text = "Pink"
                If Ur_TextBox9.Text = "ffff0080" Then Ur_TextBox9.Text = "Red"
                If Ur_TextBox9.Text = "ff8000ff" Then Ur_TextBox9.Text = "Purple"
                If Ur_TextBox9.Text = "ff400080" Then Ur_TextBox9.Text = "Purple"
                PictureBox6.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic6d_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides PictureBox4 to match Conf_CheckBox1, relabelling the checkbox "ON" in red or
    ''' "OFF" in black.
    ''' </summary>
    Private Sub Conf_CheckBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles Conf_CheckBox1.MouseClick
        Try
            ' Assigning the Boolean to a String gives the text "True" or "False".
            Dim CBox1 As String = Conf_CheckBox1.Checked
            Dim CBox1_ As String = ""
            '檢查該變量是否含有內容//如果該變量等于 CBox1_ ---檢查“該變量是否為空” VB6
            If CBox1 = CBox1_ Then Conf_CheckBox1.Checked = True
            If Conf_CheckBox1.Checked = True Then '**************
                PictureBox4.Visible = True
                Conf_CheckBox1.Text = "ON"
                Conf_CheckBox1.ForeColor = System.Drawing.Color.Red
            Else
                PictureBox4.Visible = False
                Conf_CheckBox1.Text = "OFF"
                Conf_CheckBox1.ForeColor = System.Drawing.Color.Black
            End If
            ' Repaints PictureBox4 so a box that has just been shown draws its text at once.
            PictureBox4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Conf_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#End Region

#Region "Windows Form Designer generated code "
#End Region
End Class
