' Lets the user pick the picture shown in PictureBox1 and switches the form between a full-screen
' layout and its normal layout. The picture button remembers the last file and folder in Pic1_Jpg
' and Pic1_AD, starts loading the chosen file and saves a copy of it as 1010pM.bmp under
' MyPath_exe. CheckBox9 drives the layout by setting CheckBox8, whose handler moves the side
' pictures, records PictureBox47's position for the current ComboBox3 type and restarts Timer4 and
' Timer5.
Imports System
Imports System.String
Imports System.IO
Imports System.Threading
Imports System.Drawing
Imports System.Math
Imports Microsoft.Win32                                                 '要用到 Microsoft.Win32 註冊机码

Imports VB = Microsoft.VisualBasic
Imports System.Net.NetworkInformation


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Structure COPYDATASTRUCT     '發送字串,宣告COPYDATASTRUCT 資料结構
        Dim dwData As Integer
        Dim cbData As Integer
        Dim lpData As String
    End Structure

#Region "RigControl-SSB Function"
#End Region

    Private Sub Button18_MouseClick(sender As Object, e As MouseEventArgs) Handles Button18.MouseClick
        Try
            ' If the remembered picture still exists, the dialog opens in its folder; otherwise it
            ' falls back to C:\ and a 1010pM.bmp beside the executable.
            If File.Exists(Pic1_Jpg) Then
                Pic1_AD = Directory.GetParent(Pic1_Jpg).ToString()
            Else
                Pic1_AD = "C:\"
                Pic1_Jpg = Application.StartupPath & "\1010pM.bmp"
            End If

            OpenFileDialog1.InitialDirectory = Pic1_AD
            OpenFileDialog1.FileName = Pic1_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False
            Dim result As DialogResult = OpenFileDialog1.ShowDialog()

            If result = DialogResult.OK Then

                Dim filename As String = OpenFileDialog1.FileName
                Pic1_Jpg = filename
                Pic1_AD = Directory.GetParent(filename).ToString()

                ' The old image is disposed before the new load so its resources are released
                ' rather than left to the garbage collector.
                If PictureBox1.Image IsNot Nothing Then
                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                End If

                PictureBox1.LoadAsync(Pic1_Jpg)
                ' LoadAsync returns at once, so this blocks the UI thread for half a second after
                ' the load starts and before the same file is copied.
                System.Threading.Thread.Sleep(500)      '延遲0.5秒
                ' The chosen file is copied byte for byte and overwrites any earlier copy, so a
                ' .jpg or .png source is also stored under the .bmp name.
                My.Computer.FileSystem.CopyFile(filename, MyPath_exe & "\1010pM.bmp", True)

            End If

        Catch ex As Exception
            MessageBox.Show("Button18.MouseClick_Load_QSL_Picture" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The checked branch moves the side pictures to x = 600 but keeps their stored Y values, and
    ''' hides PictureBox51 and CheckBox2. The unchecked branch restores the stored X/Y pairs and
    ''' turns Rig_CheckBox1 and CheckBox2 on.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged

        If CheckBox8.Checked = True Then
            '全畫面
            PictureBox1.Width = 583
            ' The full-screen height is 28 pixels smaller than the normal height of 398.
            PictureBox1.Height = 370
            PictureBox47.Location = New Drawing.Point(600, Pic47Y)
            PictureBox47.Refresh()
            PictureBox6.Location = New Drawing.Point(600, Pic6Y)
            PictureBox30.Location = New Drawing.Point(600, Pic30Y)
            PictureBox31.Location = New Drawing.Point(600, Pic31Y)
            PictureBox33.Location = New Drawing.Point(600, Pic33Y)
            PictureBox36.Location = New Drawing.Point(600, Pic36Y)
            PictureBox26.Location = New Drawing.Point(600, Pic26Y)
            PictureBox27.Location = New Drawing.Point(600, Pic26Y)
            PictureBox51.Visible = False
            CheckBox2.Visible = False
            PictureBox61.Location = New Drawing.Point(600, Pic61Y)
            PictureBox62.Location = New Drawing.Point(600, Pic62Y)
            PictureBox63.Location = New Drawing.Point(600, Pic63Y)
            PictureBox64.Location = New Drawing.Point(600, Pic64Y)
            PictureBox65.Location = New Drawing.Point(600, Pic65Y)
            PictureBox66.Location = New Drawing.Point(600, Pic66Y)

        Else
            PictureBox1.Width = 583
            PictureBox1.Height = 398
            PictureBox47.Location = New Drawing.Point(Pic47X, Pic47Y)
            PictureBox6.Location = New Drawing.Point(Pic6X, Pic6Y)
            PictureBox30.Location = New Drawing.Point(Pic30X, Pic30Y)
            PictureBox31.Location = New Drawing.Point(Pic31X, Pic31Y)
            PictureBox33.Location = New Drawing.Point(Pic33X, Pic33Y)
            PictureBox36.Location = New Drawing.Point(Pic36X, Pic36Y)
            Rig_CheckBox1.Checked = True
            PictureBox51.Visible = True
            CheckBox2.Visible = True
            PictureBox26.Location = New Drawing.Point(Pic26X, Pic26Y)
            PictureBox27.Location = New Drawing.Point(Pic26X, Pic26Y)
            CheckBox2.Checked = True
            ' In the normal layout these six pictures form a column at x = 6, 34 pixels apart,
            ' from PictureBox66 at y = 22 down to PictureBox61 at y = 192.
            PictureBox66.Location = New Drawing.Point(6, 22)
            PictureBox65.Location = New Drawing.Point(6, 56)
            PictureBox64.Location = New Drawing.Point(6, 90)
            PictureBox63.Location = New Drawing.Point(6, 124)
            PictureBox62.Location = New Drawing.Point(6, 158)
            PictureBox61.Location = New Drawing.Point(6, 192)
        End If

        ' Only the branch matching ComboBox3's text runs; for example Type_B after switching to
        ' full screen sets TextBox215 to "B", B47X to 600 and B47Y to Pic47Y. Text matching none
        ' of the six leaves TextBox215 and all saved positions unchanged.
        If ComboBox3.Text = "Type_A" Then
            TextBox215.Text = "A"
            A47X = PictureBox47.Location.X      'A47  display of Semi-Automatic key
            A47Y = PictureBox47.Location.Y
        End If
        If ComboBox3.Text = "Type_B" Then
            TextBox215.Text = "B"
            B47X = PictureBox47.Location.X      'A47  display of Semi-Automatic key
            B47Y = PictureBox47.Location.Y
        End If
        If ComboBox3.Text = "Type_C" Then
            TextBox215.Text = "C"
            C47X = PictureBox47.Location.X      'A47  display of Semi-Automatic key
            C47Y = PictureBox47.Location.Y
        End If
        If ComboBox3.Text = "Type_D" Then
            TextBox215.Text = "D"
            D47X = PictureBox47.Location.X      'A47  display of Semi-Automatic key
            D47Y = PictureBox47.Location.Y
        End If
        If ComboBox3.Text = "Type_E" Then
            TextBox215.Text = "E"
            E47X = PictureBox47.Location.X      'A47  display of Semi-Automatic key
            E47Y = PictureBox47.Location.Y
        End If
        If ComboBox3.Text = "Type_F" Then
            TextBox215.Text = "F"
            F47X = PictureBox47.Location.X      'A47  display of Semi-Automatic key
            F47Y = PictureBox47.Location.Y
        End If
        PictureBox1.Invalidate()
        PictureBox47.Invalidate()
        ' Both timers are restarted on every toggle, with intervals of 2 s and 1 s.
        Timer4.Interval = 2000
        Timer4.Enabled = True
        Timer5.Interval = 1000        ' 1000 1sec
        Timer5.Enabled = True
        Me.Refresh()
    End Sub

    Private Sub CheckBox9_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox9.MouseClick
        ' Setting CheckBox8.Checked raises its CheckedChanged handler only when the value actually
        ' changes, so the layout work runs through that handler.
        If CheckBox9.Checked = True Then        '全萤屏 切換
            CheckBox8.Checked = True
            CheckBox8.Refresh()
            Me.Refresh()
        Else
            CheckBox8.Checked = False
            CheckBox8.Refresh()
            Me.Refresh()
        End If
    End Sub

End Class
