' Lets the user drag the plot picture box and store where it was dropped. MouseDown saves the grab
' offset in PictureBox47_NewSize, and MouseMove subtracts that offset from the cursor so the box
' follows it. MouseUp copies the final location into one of six lettered coordinate pairs, chosen
' by ComboBox3, then repaints and starts Timer4. A right-click attaches a one-item menu whose
' Pic47a handler resizes the form around TabControl1. Tab clicks reset the panel state, WndProc
' takes WM_COPYDATA text into TextBox19, and Button14 cycles TextBox4 between MHz, KHz and metres.
Imports System
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '-- Pic_47a er Plot ( BVA-PLOT )

    '/// 20200928.. mark2
    Private Sub PictureBox47_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox47.MouseUp

        ' Pic47X/Pic47Y always take the final location. A lettered pair and TextBox215 change only
        ' when ComboBox3 holds one of the six exact "Type_" strings; any other text leaves all six
        ' pairs as they were.
        Try
            Pic47X = PictureBox47.Location.X
            Pic47Y = PictureBox47.Location.Y

            If ComboBox3.Text = "Type_A" Then
                TextBox215.Text = "A"
                A47X = PictureBox47.Location.X
                A47Y = PictureBox47.Location.Y
            End If

            If ComboBox3.Text = "Type_B" Then
                TextBox215.Text = "B"
                B47X = PictureBox47.Location.X
                B47Y = PictureBox47.Location.Y
            End If
            If ComboBox3.Text = "Type_C" Then
                TextBox215.Text = "C"
                C47X = PictureBox47.Location.X
                C47Y = PictureBox47.Location.Y
            End If

            If ComboBox3.Text = "Type_D" Then
                TextBox215.Text = "D"
                D47X = PictureBox47.Location.X
                D47Y = PictureBox47.Location.Y
            End If
            If ComboBox3.Text = "Type_E" Then
                TextBox215.Text = "E"
                E47X = PictureBox47.Location.X
                E47Y = PictureBox47.Location.Y
            End If
            If ComboBox3.Text = "Type_F" Then
                TextBox215.Text = "F"
                F47X = PictureBox47.Location.X
                F47Y = PictureBox47.Location.Y
            End If

            ' Both boxes repaint after the move, and Timer4 is armed with a 2000 ms interval.
            PictureBox1.Invalidate()
            PictureBox47.Invalidate()
            Timer4.Interval = 2000
            Timer4.Enabled = True

        Catch ex As Exception
            MessageBox.Show("Handles TabControl1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox47_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox47.MouseDown
        Try
            ' The offset is the click point inside the box plus 3 px. MouseMove subtracts it from
            ' the cursor, so a click at (10,20) gives (13,23), and a cursor at form point
            ' (200,150) then places the box at (187,127).
            If e.Button = MouseButtons.Left Then PictureBox47_NewSize = New Size(e.X + 3, e.Y + 3)
            ' The menu is emptied on every press, left presses included; only a right press adds
            ' the single Pic47a item and attaches the strip.
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                ContextMenuStrip1.Items.Add(Pic47a)
                PictureBox47.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox47.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox47_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox47.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                ' Location is in the parent's coordinates, and PointToClient yields form client
                ' coordinates, so the two line up when the form is the parent.
                PictureBox47.Location = Me.PointToClient(Cursor.Position) - PictureBox47_NewSize
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox47.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    '/// 20200929
    Private Sub Pic47a_Click(sender As Object, e As EventArgs)


        ' CheckBox15 is set first, so the layout depends on CheckBox13 or CheckBox14. If both are
        ' checked, the CheckBox14 block runs last and its size wins; if neither is, only the tab
        ' reset and refresh happen.
        CheckBox15.Checked = True
        If CheckBox13.Checked = True Then
            If CheckBox15.Checked = True Then
                Me.Width = 1015
                Me.Height = 440
                TabControl1.Visible = True
                TabControl1.Location = New System.Drawing.Point(589, 2)
                GroupBox10.Visible = False
            End If
            If CheckBox15.Checked = False Then
                Me.Width = 885
                Me.Height = 440
                GroupBox10.Visible = True
                GroupBox10.Location = New System.Drawing.Point(589, 2)
                TabControl1.Visible = False
            End If
        End If

        If CheckBox14.Checked = True Then
            If CheckBox15.Checked = True Then
                Me.Width = 830
                Me.Height = 630
                TabControl1.Visible = True
                TabControl1.Location = New System.Drawing.Point(404, 2)
                GroupBox10.Visible = False
            End If
            If CheckBox15.Checked = False Then
                Me.Width = 705
                Me.Height = 630
                GroupBox10.Visible = True
                GroupBox10.Location = New System.Drawing.Point(404, 2)
                TabControl1.Visible = False
            End If
        End If
        ' The first tab is selected and the form repainted at once, so the new size and visibility
        ' show immediately.
        TabControl1.SelectedIndex = 0
        Me.Refresh()

    End Sub

    '/// 20200916 Update
    Private Sub TabControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl1.MouseClick

        ' Each block has its own Try, so an error in one still lets the later blocks run. This
        ' first block returns seven group boxes to the default colour on any click on TabControl1.
        Try
            GroupBox1.BackColor = SystemColors.Control
            GroupBox46.BackColor = SystemColors.Control
            GroupBox45.BackColor = SystemColors.Control
            GroupBox15.BackColor = SystemColors.Control
            GroupBox7.BackColor = SystemColors.Control
            GroupBox17.BackColor = SystemColors.Control
            GroupBox30.BackColor = SystemColors.Control
        Catch ex As Exception
            MessageBox.Show("GroupBox  Color  ReSET " & vbCrLf & "Error:" & ex.Message)
        End Try

        Try
            ' CheckBox31 gates editing of TextBox169 and ComboBox9: green and enabled when it is
            ' checked, white and disabled otherwise.
            If CheckBox31.Checked = True Then
                TextBox169.BackColor = Color.PaleGreen
                TextBox169.Enabled = True
                ComboBox9.BackColor = Color.PaleGreen
                ComboBox9.Enabled = True
            Else
                TextBox169.BackColor = Color.White
                TextBox169.Enabled = False
                ComboBox9.BackColor = Color.White
                ComboBox9.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show("E-Mail  POP  SET  " & vbCrLf & "Error:" & ex.Message)
        End Try

        Try
            ' Exactly one of the seven rig text boxes is left visible, the one matching
            ' TabControl4's index 0 to 6. Any other index leaves visibility unchanged. This runs
            ' only on TabControl1 clicks, not when TabControl4 itself changes.
            If TabControl4.SelectedIndex = 0 Then
                TextBoxRig1A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False

            End If
            If TabControl4.SelectedIndex = 1 Then
                TextBoxRig2A.Visible = True
                TextBoxRig1A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False

            End If
            If TabControl4.SelectedIndex = 2 Then
                TextBoxRig3A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False

            End If
            If TabControl4.SelectedIndex = 3 Then
                TextBoxRig4A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False

            End If
            If TabControl4.SelectedIndex = 4 Then
                TextBoxRig5A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False

            End If
            If TabControl4.SelectedIndex = 5 Then
                TextBoxRig6A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig7A.Visible = False

            End If
            If TabControl4.SelectedIndex = 6 Then
                TextBoxRig7A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig1A.Visible = False

            End If
        Catch ex As Exception
            MessageBox.Show("RIG 1-10  SET" & vbCrLf & "Error:" & ex.Message)
        End Try



    End Sub

    ''' <summary>
    ''' Counts bytes in code page 932, where ASCII characters take one byte and full-width
    ''' characters two, so "AB" gives 2 and a single full-width character also gives 2.
    ''' </summary>
    Private Shared Function LenB(ByVal str As String) As Integer
        Return Encoding.GetEncoding(932).GetByteCount(str)
    End Function
    '/// 20200105
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' For WM_COPYDATA, lParam points to the sender's COPYDATASTRUCT, which is copied out so
        ' its lpData can be shown. Such messages are not passed on, while every other message goes
        ' to the base class so normal form handling continues.
        If m.Msg = WM_COPYDATA Then
            Dim msgInfo As COPYDATASTRUCT = CType(Marshal.PtrToStructure(m.LParam, GetType(COPYDATASTRUCT)), COPYDATASTRUCT)
            TextBox19.Text = msgInfo.lpData
        Else
            MyBase.WndProc(m)
        End If

    End Sub

    Private Sub Button14_MouseClick(sender As Object, e As MouseEventArgs) Handles Button14.MouseClick

        Try
            ' The label cycles M to K to m and back to M. Any other text stays as it is, and then
            ' none of the branches below writes TextBox4.
            If Button14.Text = "M" Then
                Button14.Text = "K"
            Else
                If Button14.Text = "K" Then
                    Button14.Text = "m"
                Else
                    If Button14.Text = "m" Then

                        Button14.Text = "M"
                    End If
                End If
            End If

            Dim wrkChannel As String
            wrkChannel = TextBox10.Text

            Dim TXT_XX As String

            ' Removing " MHz" leaves the bare number: "7.1 MHz" becomes "7.1", which K shows as
            ' 7100 KHz. The M branch only re-appends the unit, while K and m parse the text as
            ' Double using the current culture, so non-numeric text throws into the message box.
            TXT_XX = wrkChannel.Replace(" MHz", "")
            If Button14.Text = "M" Then
                TextBox4.Text = TXT_XX & " MHz"  'mark1
            End If
            If Button14.Text = "K" Then
                TextBox4.Text = CType(TXT_XX, Double) * 1000 & " KHz"  'mark1

            End If
            If Button14.Text = "m" Then

                Dim kk1 As Double
                Dim kk2 As Integer

                ' 300 is divided by the MHz value, then rounded to a whole metre, so 3.5 MHz gives
                ' 85.7, shown as 86 m. With 0, the division yields infinity and the conversion to
                ' Integer throws, ending in the message box.
                kk1 = CType(TXT_XX, Double)
                kk2 = CType(300 / kk1, Integer)
                TextBox4.Text = kk2 & " m"  'mark1

            End If
            ' The UI thread is blocked for THW_Get_CALL milliseconds before PictureBox21 is
            ' invalidated, so the form does not respond during that pause.
            Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox21.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles Button14.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

End Class
