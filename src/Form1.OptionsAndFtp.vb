' Handles the option controls of the main form and a few helpers. Check boxes switch panels,
' colours and labels on and off, and keep pairs or groups of boxes in step. Combo boxes file typed
' text into numbered slots chosen by the last selected index. Buttons open web pages in the
' browser picked with RadioButton4 to RadioButton7. Three FTP helpers list a remote directory,
' upload a local file and end the connection, each using the shared ftpCredential when it is set.
' On closing, the form resets its QSLp work folders, records the port choices and form position,
' writes its settings through QSLp_SAVE_ini and SAVE_ini_File, and ends the process.
Imports System.Drawing
Imports System.Threading
Imports System.Net
Imports System.IO
Imports System.Collections.Generic


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '00()Global 

    'Comボックス・デフォルト(プロパティー)

    'Me設定

    Private Sub CheckBox11_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox11.MouseClick
        ' Mirrors the DX state into Qth_CheckBox3, so after each click both boxes show the same
        ' text, colour and checked state. MouseClick runs after the click has already toggled
        ' Checked, so the branch follows the new state. If anything throws, both boxes fall back
        ' to the off state.
        Try
            Dim checkText As String = CheckBox11.Checked
            If checkText = "" Then
                CheckBox11.Checked = False
            End If
            If CheckBox11.Checked = True Then
                Qth_CheckBox3.Checked = True
                CheckBox11.Text = "DX ON"
                CheckBox11.ForeColor = Color.Red
                Qth_CheckBox3.Text = "DX ON"
                Qth_CheckBox3.ForeColor = Color.Red
            ElseIf CheckBox11.Checked = False Then
                Qth_CheckBox3.Checked = False
                CheckBox11.Text = "DX OFF"
                CheckBox11.ForeColor = Color.Black
                Qth_CheckBox3.Text = "DX OFF"
                Qth_CheckBox3.ForeColor = Color.Black
            End If
        Catch ex As Exception
            CheckBox11.Checked = False
            Qth_CheckBox3.Checked = False
            CheckBox11.Text = "DX OFF"
            CheckBox11.ForeColor = Color.Black
            Qth_CheckBox3.Text = "DX OFF"
            Qth_CheckBox3.ForeColor = Color.Black
        End Try
    End Sub

    ''' <summary>
    ''' CheckBox13 and CheckBox14 act as a pair with exactly one checked: the clicked box is forced
    ''' back to checked even if the click unchecked it, and the other is cleared. Choosing a layout
    ''' shows its preview, loads the matching sample layout file and rearranges CheckBox15 and
    ''' CheckBox9.
    ''' </summary>
    Private Sub CheckBox13_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox13.MouseClick
        Try
            CheckBox13.Checked = True
            CheckBox14.Checked = False
            If CheckBox13.Checked = True Then
                ' Load reads the picture before this returns. The other layout's picture box is
                ' cleared so only one preview shows.
                PictureBox18.Load((MyPath_exe & "\YokoQSLp.jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                PictureBox19.Image = Nothing
            End If
            ' The sample file path goes into the field QSLpLoadAD first; QSLp_LOAD_A is then
            ' called with no arguments.
            Me.QSLpLoadAD = MyPath_exe & "\QSLp\" & "Sample_Yoko.QSLp"
            QSLp_LOAD_A()
            ' Restarts Timer4 with a 2000 ms interval, so its Tick handler runs about two seconds
            ' after the layout is switched.
            Timer4.Interval = 2000
            Timer4.Enabled = True
            ' In the CheckBox13 layout, CheckBox15 moves to x 525 and CheckBox9 is shown at the
            ' left edge, both on the row at y 378.
            CheckBox15.Location = New System.Drawing.Point(525, 378)
            CheckBox9.Visible = True
            CheckBox9.Location = New System.Drawing.Point(0, 378)
            Refresh()
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox13.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of CheckBox13_MouseClick for the other layout: it forces this box checked, clears
    ''' CheckBox13, shows the other preview and loads the other sample file.
    ''' </summary>
    Private Sub CheckBox14_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox14.MouseClick
        Try
            CheckBox14.Checked = True
            CheckBox13.Checked = False
            If CheckBox14.Checked = True Then
                ' Backslashes are turned into the platform separator, which changes nothing on
                ' Windows.
                PictureBox19.Load((MyPath_exe & "\TateQSLp.jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                PictureBox18.Image = Nothing
            End If
            Me.QSLpLoadAD = MyPath_exe & "\QSLp\" & "Sample_Tate.QSLp"
            QSLp_LOAD_A()
            Timer4.Interval = 2000
            Timer4.Enabled = True
            ' In the CheckBox14 layout, CheckBox15 sits lower and the landscape-only CheckBox9 is hidden.
            CheckBox15.Location = New System.Drawing.Point(340, 560)
            CheckBox9.Visible = False
            Refresh()
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox14.MouseClick " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows and enables TabControl3 only while CheckBox24 is checked, labelling the box ON in red
    ''' or OFF in black. An exception leaves everything in the off state.
    ''' </summary>
    Private Sub CheckBox24_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox24.MouseClick
        Try
            If CheckBox24.Checked = True Then
                TabControl3.Enabled = True
                CheckBox24.Text = "ON"
                CheckBox24.ForeColor = Color.Red
                TabControl3.Visible = True
            ElseIf CheckBox24.Checked = False Then
                TabControl3.Enabled = False
                CheckBox24.Text = "OFF"
                CheckBox24.ForeColor = Color.Black
                TabControl3.Visible = False
            End If
        Catch ex As Exception
            CheckBox24.Checked = False
            TabControl3.Enabled = False
            CheckBox24.Text = "OFF"
            CheckBox24.ForeColor = Color.Black
            TabControl3.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Same switch for TabControl2. It also shows or hides CheckBox11, so the DX toggle can only be
    ''' reached while this panel is on.
    ''' </summary>
    Private Sub CheckBox25_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox25.MouseClick
        Try
            If CheckBox25.Checked = True Then
                TabControl2.Enabled = True
                CheckBox25.Text = "ON"
                CheckBox25.ForeColor = Color.Red
                TabControl2.Visible = True
                CheckBox11.Visible = True
            ElseIf CheckBox25.Checked = False Then
                TabControl2.Enabled = False
                CheckBox25.Text = "OFF"
                CheckBox25.ForeColor = Color.Black
                TabControl2.Visible = False
                CheckBox11.Visible = False
            End If
        Catch ex As Exception
            CheckBox25.Checked = False
            TabControl2.Enabled = False
            CheckBox25.Text = "OFF"
            CheckBox25.ForeColor = Color.Black
            TabControl2.Visible = False
            CheckBox11.Visible = False
        End Try
    End Sub

    Private Sub CheckBox31_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox31.MouseClick
        Try
            Dim checkText As String = CheckBox31.Checked
            If checkText = "" Then
                CheckBox31.Checked = True
            End If
            ' While CheckBox31 is checked, TextBox169 and ComboBox9 are editable and tinted green.
            ' When it is unchecked, they are disabled on a white background. ComboBox9 holds the
            ' POP3 port values, see ComboBox9_KeyUp.
            If CheckBox31.Checked = True Then
                TextBox169.BackColor = Color.PaleGreen
                TextBox169.Enabled = True
                ComboBox9.BackColor = Color.PaleGreen
                ComboBox9.Enabled = True
            ElseIf CheckBox31.Checked = False Then
                TextBox169.BackColor = Color.White
                TextBox169.Enabled = False
                ComboBox9.BackColor = Color.White
                ComboBox9.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox31.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the colour changes here: red when checked, blue when not. An exception unchecks the
    ''' box.
    ''' </summary>
    Private Sub CheckBox48_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox48.MouseClick
        Try
            If CheckBox48.Checked = True Then
                CheckBox48.ForeColor = Color.Red
            Else : CheckBox48.ForeColor = Color.Blue
            End If
        Catch ex As Exception
            CheckBox48.Checked = False
            CheckBox48.ForeColor = Color.Blue
        End Try
    End Sub

    ''' <summary>
    ''' CheckBox60, CheckBox61 and CheckBox62 behave as a group: the clicked box turns red, and the
    ''' other two are unchecked and turned black. The clicked box keeps whatever Checked state the
    ''' click gave it, so clicking a box that is already checked leaves the group with none checked.
    ''' </summary>
    Private Sub CheckBox60_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox60.MouseClick
        Try
            CheckBox60.ForeColor = Color.Red
            CheckBox61.Checked = False
            CheckBox61.ForeColor = Color.Black
            CheckBox62.Checked = False
            CheckBox62.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox60.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same group rule, with CheckBox61 as the clicked box.
    ''' </summary>
    Private Sub CheckBox61_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox61.MouseClick
        Try
            CheckBox61.ForeColor = Color.Red
            CheckBox60.Checked = False
            CheckBox60.ForeColor = Color.Black
            CheckBox62.Checked = False
            CheckBox62.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox61.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same group rule, with CheckBox62 as the clicked box.
    ''' </summary>
    Private Sub CheckBox62_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox62.MouseClick
        Try
            CheckBox62.ForeColor = Color.Red
            CheckBox61.Checked = False
            CheckBox61.ForeColor = Color.Black
            CheckBox60.Checked = False
            CheckBox60.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox62.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records which of the five slots the next typed text belongs to; ComboBox1_KeyUp reads this
    ''' index.
    ''' </summary>
    Private Sub ComboBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles ComboBox1.MouseUp
        HamlogQSL = ComboBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Stores the current text in the slot chosen by the last HamlogQSL index. For example, after
    ''' picking item 2 and typing, HamlogQSL_2 receives ComboBox1.Text. An index of -1, meaning
    ''' nothing is selected, or an index above 4 matches no branch, so the text is not stored
    ''' anywhere.
    ''' </summary>
    Private Sub ComboBox1_KeyUp(sender As Object, e As EventArgs) Handles ComboBox1.KeyUp
        Try
            If Me.HamlogQSL = 0 Then Me.HamlogQSL_0 = ComboBox1.Text
            If Me.HamlogQSL = 1 Then Me.HamlogQSL_1 = ComboBox1.Text
            If Me.HamlogQSL = 2 Then Me.HamlogQSL_2 = ComboBox1.Text
            If Me.HamlogQSL = 3 Then Me.HamlogQSL_3 = ComboBox1.Text
            If Me.HamlogQSL = 4 Then Me.HamlogQSL_4 = ComboBox1.Text
        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox1.KeyUp " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Same slot scheme as ComboBox1, here for the SMTP port values. FormClosing also overwrites
    ''' SmtpPortNo with the selected index before saving.
    ''' </summary>
    Private Sub ComboBox2_MouseUp(sender As Object, e As MouseEventArgs) Handles ComboBox2.MouseUp
        SmtpPortNo = ComboBox2.SelectedIndex
    End Sub
    ''' <summary>
    ''' Copies the typed text into SmtpPortNo_0 to SmtpPortNo_4 according to SmtpPortNo; any other
    ''' index stores nothing.
    ''' </summary>
    Private Sub ComboBox2_KeyUp(sender As Object, e As EventArgs) Handles ComboBox2.KeyUp
        Try
            If Me.SmtpPortNo = 0 Then Me.SmtpPortNo_0 = ComboBox2.Text
            If Me.SmtpPortNo = 1 Then Me.SmtpPortNo_1 = ComboBox2.Text
            If Me.SmtpPortNo = 2 Then Me.SmtpPortNo_2 = ComboBox2.Text
            If Me.SmtpPortNo = 3 Then Me.SmtpPortNo_3 = ComboBox2.Text
            If Me.SmtpPortNo = 4 Then Me.SmtpPortNo_4 = ComboBox2.Text
        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox2.KeyUp " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A mouse selection in ComboBox3 restarts Timer4 with a 2000 ms interval, the same delay used
    ''' after a layout switch.
    ''' </summary>
    Private Sub ComboBox3_MouseUp(sender As Object, e As MouseEventArgs) Handles ComboBox3.MouseUp
        Timer4.Interval = 2000
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Same slot scheme for the POP3 port values. FormClosing also resets Pop3PortNo from the
    ''' selected index.
    ''' </summary>
    Private Sub ComboBox9_MouseUp(sender As Object, e As MouseEventArgs) Handles ComboBox9.MouseUp
        Pop3PortNo = ComboBox9.SelectedIndex
    End Sub

    ''' <summary>
    ''' Copies the typed text into Pop3PortNo_0 to Pop3PortNo_4 according to Pop3PortNo; an index
    ''' outside 0 to 4 stores nothing.
    ''' </summary>
    Private Sub ComboBox9_KeyUp(sender As Object, e As EventArgs) Handles ComboBox9.KeyUp
        Try
            If Me.Pop3PortNo = 0 Then Me.Pop3PortNo_0 = ComboBox9.Text
            If Me.Pop3PortNo = 1 Then Me.Pop3PortNo_1 = ComboBox9.Text
            If Me.Pop3PortNo = 2 Then Me.Pop3PortNo_2 = ComboBox9.Text
            If Me.Pop3PortNo = 3 Then Me.Pop3PortNo_3 = ComboBox9.Text
            If Me.Pop3PortNo = 4 Then Me.Pop3PortNo_4 = ComboBox9.Text
        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox9.KeyUp " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the spinner value into TextBox123 as text and waits THW_Get_CALL milliseconds on the
    ''' UI thread. It then queues a repaint of PictureBox31.
    ''' </summary>
    Private Sub NumericUpDown11_MouseUp(sender As Object, e As MouseEventArgs) Handles NumericUpDown11.MouseUp
        Try
            TextBox123.Text = NumericUpDown11.Value
            Thread.Sleep(THW_Get_CALL)
            PictureBox31.Invalidate()
        Catch ex As Exception
            MessageBox.Show("NumericUpDown11.MouseUp_QSL# " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every link button here follows one pattern: each checked button among RadioButton4 to
    ''' RadioButton7 launches one browser with the address. The fourth browser is reached through a
    ''' protocol URI rather than an executable name. If no radio button is checked, nothing opens. A
    ''' browser that cannot be started raises an exception, which is shown in a message box.
    ''' </summary>
    Private Sub Button35_MouseClick(sender As Object, e As MouseEventArgs) Handles Button35.MouseClick
        Try
            Dim verok As String = "https://www.jarl.com/Page/Email/EmailSearch.aspx"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", verok)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", verok)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", verok)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & verok)
            End If
        Catch ex As Exception
            MessageBox.Show("Button35_MouseClick__JARL_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same link pattern, opening the lookup site's home page.
    ''' </summary>
    Private Sub Button38_MouseClick(sender As Object, e As MouseEventArgs) Handles Button38.MouseClick
        Try
            Dim http As String = "http://qrz.com"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", http)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", http)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", http)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & http)
            End If
        Catch ex As Exception
            MessageBox.Show("Button35_MouseClick__QRZ_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a lookup address from the call sign in TextBox29. EscapeDataString encodes every
    ''' reserved character, and the slash is then restored so a portable suffix stays part of the
    ''' path. For example, "AB1CD/P x" becomes "AB1CD%2FP%20x" and then "AB1CD/P%20x".
    ''' </summary>
    Private Sub Button40_MouseClick(sender As Object, e As MouseEventArgs) Handles Button40.MouseClick
        Try
            Dim http As String = "https://www.qrz.com/lookup/" & Uri.EscapeDataString(TextBox29.Text).Replace("%2F", "/")
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", http)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", http)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", http)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & http)
            End If
        Catch ex As Exception
            MessageBox.Show("Button40_MouseClick__QRZ_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Resizes the form to show TabControl1 beside the preview and opens its fourth tab, index 3.
    ''' The size depends on the layout: 1015 by 440 with the panel at x 589 for CheckBox13, and 830
    ''' by 630 with the panel at x 404 for CheckBox14. If neither layout box is checked, only the
    ''' tab selection changes.
    ''' </summary>
    Private Sub Button41_MouseClick(sender As Object, e As MouseEventArgs) Handles Button41.MouseClick
        Try
            CheckBox15.Checked = True
            If CheckBox13.Checked = True Then
                If CheckBox15.Checked = True Then                       'CheckBox15_QTH/QRA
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
                If CheckBox15.Checked = True Then                       'CheckBox15_QTH/QRA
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
            TabControl1.SelectedIndex = 3
            Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic32a_QTH/QRA___Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same link pattern as Button35, with the same address.
    ''' </summary>
    Private Sub Button44_MouseClick(sender As Object, e As MouseEventArgs) Handles Button44.MouseClick
        Try
            Dim verok As String = "https://www.jarl.com/Page/Email/EmailSearch.aspx"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", verok)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", verok)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", verok)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & verok)
            End If
        Catch ex As Exception
            MessageBox.Show("Button44_MouseClick__JARL_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same link pattern, opening the licence search page with its query parameters already in the
    ''' address.
    ''' </summary>
    Private Sub Button45_MouseClick(sender As Object, e As MouseEventArgs) Handles Button45.MouseClick
        Try
            Dim verok As String = "http://www.tele.soumu.go.jp/musen/SearchServlet?SK=2&DC=100&SC=1&pageID=3&CONFIRM=0&SelectID=1&SelectOW=01#result"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", verok)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", verok)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", verok)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & verok)
            End If
        Catch ex As Exception
            MessageBox.Show("Button45_MouseClick__局免検索_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Same link pattern, opening the home page.
    ''' </summary>
    Private Sub Button31_MouseClick(sender As Object, e As MouseEventArgs) Handles Button31.MouseClick
        Try
            Dim verok As String = "http://www.qslsoft.example/"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", verok)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", verok)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", verok)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & verok)
            End If
        Catch ex As Exception
            MessageBox.Show("Button31_MouseClick__RALTETO & 1010p_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same link pattern.
    ''' </summary>
    Private Sub Button32_MouseClick(sender As Object, e As MouseEventArgs) Handles Button32.MouseClick
        Try
            Dim verok As String = "http://www.qslsoft.example/MySoft.html"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", verok)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", verok)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", verok)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & verok)
            End If
        Catch ex As Exception
            MessageBox.Show("Button32_MouseClick__New0928-1010p_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same link pattern.
    ''' </summary>
    Private Sub Button39_MouseClick(sender As Object, e As MouseEventArgs) Handles Button39.MouseClick
        Try
            Dim verok As String = "http://www.hamchat.example/digichat/digichat.cgi"
            If RadioButton4.Checked = True Then
                System.Diagnostics.Process.Start("iexplore.exe", verok)
            End If
            If RadioButton5.Checked = True Then
                System.Diagnostics.Process.Start("firefox.exe", verok)
            End If
            If RadioButton6.Checked = True Then
                System.Diagnostics.Process.Start("chrome.exe", verok)
            End If
            If RadioButton7.Checked = True Then
                System.Diagnostics.Process.Start("microsoft-edge:" & verok)
            End If
        Catch ex As Exception
            MessageBox.Show("Button32_MouseClick__OjyaRu_Chat_HP" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    'ZZ01
    Private Function GetFtpDirectoryList(ByVal dirUri As String) As String()
        ' Lists a remote FTP directory in detail form, one string per line exactly as the server
        ' sends it, so callers must parse the server's own format. Any failure is swallowed and
        ' the lines read so far are returned. That is an empty array when the connection or login
        ' fails.
        Dim result As New List(Of String)
        Try
            Dim ftpReq As FtpWebRequest
            ftpReq = CType(FtpWebRequest.Create(dirUri), FtpWebRequest)
            ' Without ftpCredential, the request keeps its default credentials.
            If Not (ftpCredential Is Nothing) Then
                ftpReq.Credentials = ftpCredential
            End If
            ftpReq.Method = WebRequestMethods.Ftp.ListDirectoryDetails
            ' Passive mode has the server open the data port, so the client does not need to
            ' accept an incoming connection.
            ftpReq.UsePassive = True
            Using ftpRes As FtpWebResponse = CType(ftpReq.GetResponse(), FtpWebResponse)
                Using reader As New StreamReader(ftpRes.GetResponseStream())
                    Do
                        Dim item As String = reader.ReadLine()
                        If item Is Nothing Then
                            Exit Do
                        End If
                        result.Add(item)
                    Loop
                End Using
            End Using
        Catch ex As Exception
        End Try

        Return result.ToArray()
    End Function

    ''' <summary>
    ''' Uploads a local file to fileUri. Unlike the other FTP helpers it has no Try, so a missing
    ''' local file, a refused login or a server error is raised to the caller.
    ''' </summary>
    Private Sub UploadFtpFile(ByVal upfilePath As String, ByVal fileUri As String)
        Dim ftpReq As FtpWebRequest
        ftpReq = CType(FtpWebRequest.Create(fileUri), FtpWebRequest)
        If Not (ftpCredential Is Nothing) Then
            ftpReq.Credentials = ftpCredential
        End If
        ftpReq.Method = WebRequestMethods.Ftp.UploadFile
        Using reqStream As Stream = ftpReq.GetRequestStream()
            Using readStream As New FileStream(upfilePath, FileMode.Open, FileAccess.Read)
                ' Copies the file in 1024-byte chunks. Read returns 0 only at end of file, and
                ' only the bytes actually read are written, so the last short chunk is not padded.
                Dim buff(1023) As Byte
                Dim readLength As Integer
                Do
                    readLength = readStream.Read(buff, 0, buff.Length)
                    If readLength = 0 Then
                        Exit Do
                    End If
                    reqStream.Write(buff, 0, readLength)
                Loop
            End Using
        End Using
        ' The upload only completes, and the server's status is only read, when GetResponse is
        ' called after the request stream is closed. Errors are passed on to the caller.
        Using ftpRes As FtpWebResponse = CType(ftpReq.GetResponse(), FtpWebResponse)
        End Using
    End Sub

    ''' <summary>
    ''' Ends the FTP session for uri: a PWD command is sent with KeepAlive off, so the control
    ''' connection closes once its reply arrives. Errors are ignored.
    ''' </summary>
    Private Sub DisconnectFtp(ByVal uri As String)
        Try
            Dim ftpReq As FtpWebRequest
            ftpReq = CType(FtpWebRequest.Create(uri), FtpWebRequest)
            If Not (ftpCredential Is Nothing) Then
                ftpReq.Credentials = ftpCredential
            End If
            ftpReq.Method = WebRequestMethods.Ftp.PrintWorkingDirectory
            ftpReq.KeepAlive = False
            Using ftpRes As FtpWebResponse = CType(ftpReq.GetResponse(), FtpWebResponse)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    'End.01
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs when the form closes and ends by stopping the process, so all settings are written
        ' here. The first block stops Timer1 and the folder watcher, so no timer or file events
        ' fire while the folders are being reset.
        Try
            Timer1.Enabled = False
            TextBox49.Text = ""
            TextBox3.Text = ""
            FileSystemWatcher1.EnableRaisingEvents = False
            Dim isE As Boolean
            ' Keeps the QSLp folder, creating it if it is missing.
            isE = Directory.Exists(MyPath_exe & "\QSLp")
            If isE = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLp")
            End If

            ' Pauses THW_Get_CALL milliseconds between folder steps, on the UI thread.
            Thread.Sleep(THW_Get_CALL)
            Dim isEs As Boolean
            isEs = Directory.Exists(MyPath_exe & "\QSLpSave")
            ' QSLpSave is deleted with all its contents and then recreated, leaving it empty for
            ' the next start. If anything in this block throws, a message is shown, but the saving
            ' below still runs.
            If isEs = True Then
                Directory.Delete(MyPath_exe & "\QSLpSave", True)
            End If

            Thread.Sleep(THW_Get_CALL)
            Dim isEz As Boolean
            isEz = Directory.Exists(MyPath_exe & "\QSLpSave")
            If isEz = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If
        Catch ex As Exception
            MessageBox.Show("END       Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        'Me QSLpSave及びファイル 1010p.qslp保存
        Me.QSLpSaveAD = MyPath_exe & "\1010p.QSLp"
        'Me SSMTP設定
        Me.SmtpPortNo = ComboBox2.SelectedIndex
        'Me POP3設定
        Me.Pop3PortNo = ComboBox9.SelectedIndex
        ' Before this call, the save path is set to 1010p.QSLp in the program folder and both port
        ' indexes are refreshed from their combo boxes, so QSLp_SAVE_ini runs with the current
        ' selections.
        QSLp_SAVE_ini()

        Thread.Sleep(THW_Get_CALL)
        'フォームの左右位置を保存
        'フォーム左右位置設定の画面サイズMAXのときの判定------------------開始-
        Try
            ' Replaces a position with THW_QSL before it is saved when the coordinate has a
            ' magnitude of exactly 32000, is negative, or lies beyond MaxFormL or MaxFormT. For
            ' example, Left = 2500 with MaxFormL = 1920 is saved as THW_QSL. If reading or setting
            ' the position throws, both coordinates are reset the same way.
            If System.Math.Abs(Me.Left) = 32000 Then Me.Left = THW_QSL
            If Me.Left < 0 Then Me.Left = THW_QSL
            If Me.Left > MaxFormL Then Me.Left = THW_QSL
            If System.Math.Abs(Me.Top) = 32000 Then Me.Top = THW_QSL
            If Me.Top < 0 Then Me.Top = THW_QSL
            If Me.Top > MaxFormT Then Me.Top = THW_QSL
            'フォーム左右位置設定の画面サイズMAXのときの判定------------------終わり-
        Catch ex As Exception
            Me.Left = THW_QSL
            Me.Top = THW_QSL
        End Try
        ' SAVE_ini_File runs after the position is corrected, so the corrected values are the ones
        ' stored. End then stops the process at once, skipping the rest of the normal close
        ' sequence.
        SAVE_ini_File()

        End        'End.01 ソフトの終了
    End Sub
End Class
