' Saves the rendered card images from PictureBox1 and PictureBox46 into a QSLpSave folder under
' MyPath_exe, writes and reads back one email-address file per callsign, drives the open and save
' dialogs for .QSLp design files, starts an external program chosen by path, and stores setup
' values. State passes between methods through shared form fields. QSLpSaveAD holds the image
' folder in QSLp_SAVE_SET and HybridQSLp_SAVE_SET, but a .QSLp file path in SaveDialog and
' Button13. SaveDialog sets QSLpFileName before QSLp_SAVE_A uses it. Text_SearchA and Text_SearchB
' are inverse swaps of "=" and "≒" over the same nine text boxes. Most methods catch their own
' exceptions and report them in a MessageBox instead of rethrowing.
Imports System.IO
Imports System.Environment
Imports System.Security
Imports System.Text
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the progress bar and pauses, then makes sure QSLpSave exists. It builds three file-name
    ''' stems and saves PictureBox1's current image once for every enabled combination of save mode
    ''' (Button50, Button51) and format (CheckBox28 JPG, CheckBox29 BMP).
    ''' </summary>
    Private Sub QSLp_SAVE_SET()
        ProgressBar1.Value = 8
        ProgressBar1.Refresh()
        ' Refresh paints the bar now, because the Sleep that follows blocks the UI thread for
        ' THW_Get_CALL milliseconds and no repaint happens during it.
        Threading.Thread.Sleep(THW_Get_CALL)

        Try

            '==============================
            'デフォルト（1010p.QSLp)の保存
            '==============================
            Dim EXE As Boolean
            ' The folder is created when it is missing, so the Image.Save calls below do not fail
            ' on a missing directory.
            EXE = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")  'ディレクトリの有無
            If EXE = False Then
                System.IO.Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If

            ' The trailing backslash matters: the stems below are appended directly to this value,
            ' which is later reused as a folder prefix.
            QSLpSaveAD = MyPath_exe & "\QSLpSave\"

            ' The three stems differ in how often they repeat. TextBox216 carries TimYMD, so each
            ' save gets its own file. TextBox214 depends only on TextBox17, so later saves with
            ' the same TextBox17 overwrite it. TextBox14 adds the callsign from TextBox29 to
            ' TextBox17.
            TextBox14.Text = TextBox29.Text & "_" & TextBox17.Text & "_QSLp"  'CALL_YYYY_MM_QSLp
            TextBox214.Text = TextBox17.Text & "_QSLp"   'YYYY_MM_QSLp
            TextBox216.Text = TextBox29.Text & "_" & TimYMD & "_QSLp"    'CALL_YYYY_MM_DD_HH_mm_ss_QSLp

            ' Button50's back color acts as the on/off switch for this save; any color other than
            ' white skips it.
            If Button50.BackColor = Color.White Then

                'JPGの場合
                If CheckBox28.Checked = True Then
                    ' Each format writes two files: a time-stamped copy that accumulates, and a
                    ' TextBox214 copy that Image.Save overwrites. The Replace turns backslashes
                    ' into the platform separator, which leaves the path unchanged on Windows.
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox216.Text & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox214.Text & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
                    E_QSLp_Name = TextBox214.Text & ".jpg"
                End If

                'BMPの場合
                If CheckBox29.Checked = True Then
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox216.Text & ".bmp").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Bmp)
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox214.Text & ".bmp").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Bmp)
                    ' The JPG and BMP checks are independent. With both checked, E_QSLp_Name ends
                    ' up naming the .bmp because that block runs second.
                    E_QSLp_Name = TextBox214.Text & ".bmp"
                End If
            End If

            '==============================
            'デフォルト（1010p.QSLp)の保存
            '==============================


            '=============================
            'FreeQSLpの保存
            '=============================

            If Button51.BackColor = Color.White Then

                'JPGの場合
                If CheckBox28.Checked = True Then
                    ' This save is gated by Button51 independently of Button50, so one call can
                    ' write the default files and the callsign-stemmed file. F_QSLp_Name follows
                    ' the same last-format-wins rule as E_QSLp_Name.
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox14.Text & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
                    F_QSLp_Name = TextBox14.Text & ".jpg"
                End If

                'BMPの場合
                If CheckBox29.Checked = True Then
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox14.Text & ".bmp").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Bmp)
                    F_QSLp_Name = TextBox14.Text & ".bmp"
                End If
            End If

            Me.Refresh()

            '=============================
            'FreeQSLpの保存
            '=============================


        Catch ex As Exception

            MessageBox.Show("QSLp_SAVE_SET          Error ! !       " & vbNewLine & "Error:" & ex.Message)

        End Try


    End Sub


    ''' <summary>
    ''' Picks the TabControl4 page whose rig text box contains a key taken from TextBox10. If
    ''' TextBox10 contains ".", the key is its first three characters; otherwise it is the whole
    ''' text. When no rig text contains the key, the selected tab does not change.
    ''' </summary>
    Private Sub MusenSetubiTAB()
        Try

            Dim Mtext As String = TextBox10.Text
            ' Mid is a local Boolean here and shadows the VB Mid function inside this method.
            Dim Mid As Boolean = Mtext.Contains(".")

            If Mid = True Then

                ' Example: "7.041" gives the key "7.0". A text shorter than three characters that
                ' contains a dot, such as "7.", makes Substring throw, and the Catch below reports
                ' it.
                Dim ST3 As String = CStr(TextBox10.Text.Substring(0, 3))

                Dim ST30 As String = CStr(TextBoxRig1A.Text)
                Dim ST31 As String = CStr(TextBoxRig2A.Text)
                Dim ST32 As String = CStr(TextBoxRig3A.Text)
                Dim ST33 As String = CStr(TextBoxRig4A.Text)
                Dim ST34 As String = CStr(TextBoxRig5A.Text)
                Dim ST35 As String = CStr(TextBoxRig6A.Text)
                Dim ST36 As String = CStr(TextBoxRig7A.Text)

                Dim IN30 = ST30.Contains(ST3)
                Dim IN31 = ST31.Contains(ST3)
                Dim IN32 = ST32.Contains(ST3)
                Dim IN33 = ST33.Contains(ST3)
                Dim IN34 = ST34.Contains(ST3)
                Dim IN35 = ST35.Contains(ST3)
                Dim IN36 = ST36.Contains(ST3)

                ' Every If runs and may overwrite SelectedIndex, so the last matching rig wins. If
                ' rig 2 and rig 5 both contain the key, tab 4 is selected.
                If IN30 = True Then TabControl4.SelectedIndex = 0
                If IN31 = True Then TabControl4.SelectedIndex = 1
                If IN32 = True Then TabControl4.SelectedIndex = 2
                If IN33 = True Then TabControl4.SelectedIndex = 3
                If IN34 = True Then TabControl4.SelectedIndex = 4
                If IN35 = True Then TabControl4.SelectedIndex = 5
                If IN36 = True Then TabControl4.SelectedIndex = 6


            Else

                ' An empty TextBox10 gives an empty key, which Contains matches in every rig box,
                ' so tab 6 ends up selected.
                Dim ST3 As String = CStr(TextBox10.Text)

                Dim ST30 As String = CStr(TextBoxRig1A.Text)
                Dim ST31 As String = CStr(TextBoxRig2A.Text)
                Dim ST32 As String = CStr(TextBoxRig3A.Text)
                Dim ST33 As String = CStr(TextBoxRig4A.Text)
                Dim ST34 As String = CStr(TextBoxRig5A.Text)
                Dim ST35 As String = CStr(TextBoxRig6A.Text)
                Dim ST36 As String = CStr(TextBoxRig7A.Text)

                Dim IN30 = ST30.Contains(ST3)
                Dim IN31 = ST31.Contains(ST3)
                Dim IN32 = ST32.Contains(ST3)
                Dim IN33 = ST33.Contains(ST3)
                Dim IN34 = ST34.Contains(ST3)
                Dim IN35 = ST35.Contains(ST3)
                Dim IN36 = ST36.Contains(ST3)

                If IN30 = True Then TabControl4.SelectedIndex = 0
                If IN31 = True Then TabControl4.SelectedIndex = 1
                If IN32 = True Then TabControl4.SelectedIndex = 2
                If IN33 = True Then TabControl4.SelectedIndex = 3
                If IN34 = True Then TabControl4.SelectedIndex = 4
                If IN35 = True Then TabControl4.SelectedIndex = 5
                If IN36 = True Then TabControl4.SelectedIndex = 6

            End If

        Catch ex As Exception

            MessageBox.Show("MusenSetubi_TAB                 Error !!       " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Writes PictureBox46's image as a JPEG into QSLpSave, creating the folder first when it is
    ''' missing.
    ''' </summary>
    Private Sub HybridQSLp_SAVE_SET()

        Try

            '========================================
            'ナノフォト General QSL生成保存
            '=======================================
            Dim EXE As Boolean
            EXE = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")  'ディレクトリの有無
            If EXE = False Then
                System.IO.Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If

            QSLpSaveAD = MyPath_exe & "\QSLpSave\"

            ' There is no format choice and no time stamp: the name is MyT_TextBox1's text plus
            ' ".jpg", so each call replaces the previous file. A PictureBox46 with no image raises
            ' an exception that the Catch reports.
            PictureBox46.Image.Save((QSLpSaveAD & MyT_TextBox1.Text & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
            '========================================
            'ナノフォト General QSL生成保存
            '=======================================

        Catch ex As Exception

            MessageBox.Show("HybridQSLp_SAVE_SET          Error ! !       " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Writes the address from TextBox16 to a file named after the callsign in TextBox29 under
    ''' Email_AD, then restores CheckBox6 from TextBox115.
    ''' </summary>
    Private Sub Email_AD_Save()
        'テキスト化保存

        ProgressBar1.Value = THW_DUP
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)


        ' These checks run before the Try and replace empty fields with placeholders, so the file
        ' is still written, named "No_CALL" and/or containing "No_Address".
        If TextBox29.Text = "" Then
            MessageBox.Show("Pse CALL !  " & vbNewLine & "コールサインが記入されていません ！！")

            'CALLサインを反映しておく
            TextBox29.Text = "No_CALL"

        End If

        If TextBox16.Text = "" Then
            MessageBox.Show("Pse Email Address !  " & vbNewLine & "メールアドレスが記入されていません ！！")

            TextBox16.Text = "No_Address"

        End If

        Try

            ' Email_AD is not created here. It must already exist, or the StreamWriter constructor
            ' throws and the Catch reports it.
            Dim AA As String = MyPath_exe & "\Email_AD\"
            Dim BB As String
            If CheckBox6.Checked = True Then
                ' With CheckBox6 checked, TextBox16 holds only the part before the "@" and a fixed
                ' domain is appended. Otherwise the text is written as typed.
                BB = CStr(TextBox16.Text & "@jarl.com")
            Else
                BB = CStr(TextBox16.Text)
            End If

            ' The file has no extension, and its name is the callsign itself. False overwrites any
            ' earlier content. Shift_JIS matches the encoding EmailAD_QSLpIN reads with.
            Dim STW As New System.IO.StreamWriter(AA & TextBox29.Text, False, System.Text.Encoding.GetEncoding("shift_jis"))
            STW.Write(BB)
            STW.Close()

            '===========================
            'チェックボックスの色等示す
            '===========================

            If TextBox115.Text = "ON" Then
                ' TextBox115 holds the "ON"/"OFF" state that EmailAD_QSLpIN recorded. CheckBox6 is
                ' restored from it after writing, and CH6ch runs in both branches once the state
                ' is set.
                CheckBox6.Checked = True
                CH6ch()
            Else
                CheckBox6.Checked = False
                CH6ch()

            End If

            '===========================
            'チェックボックスの色等示す
            '===========================


        Catch ex As Exception

            MessageBox.Show("Email SAVE    Error !!   " & vbNewLine & "Error:" & ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Reads back the address file for the callsign in TextBox29 into TextBox16. It deletes the
    ''' file if the content has no "@". It also records in TextBox115 whether CheckBox6 was checked.
    ''' </summary>
    Public Sub EmailAD_QSLpIN()
        '満員御礼Email.vbから反映時に使う

        Try
            'テキスト化の情報を反映する

            System.Threading.Thread.Sleep(500)

            ' The path must match the one Email_AD_Save builds: Email_AD folder plus the bare
            ' callsign.
            Dim file_path As String = MyPath_exe & "\Email_AD\" & TextBox29.Text

            ' Together with the Sleep above, this blocks the calling thread for one second before
            ' the file is checked.
            System.Threading.Thread.Sleep(500)

            'ファイルの有無
            Dim b As Boolean
            Dim c As String
            ' When no file exists, nothing is changed: TextBox16, TextBox115 and CheckBox6 keep
            ' their values.
            b = IO.File.Exists(file_path)

            If b = True Then

                c = My.Computer.FileSystem.ReadAllText(file_path, System.Text.Encoding.GetEncoding("Shift_JIS"))

                ' Content counts as valid only if it contains "@". An empty file or a bare
                ' callsign fails this test.
                Dim existsFlag As Boolean = c.Contains("@")

                'ファイルが存在し且つ内容があれば
                If existsFlag = True Then

                    ' The stored text already includes the appended domain. Unchecking CheckBox6
                    ' keeps the next Email_AD_Save from appending it a second time, and TextBox115
                    ' = "ON" lets Email_AD_Save check the box again after writing.
                    If CheckBox6.Checked = True Then
                        'チェックボックスの色等示す

                        'チェックオフにする
                        CheckBox6.Checked = False
                        CheckBox6.ForeColor = Color.Black
                        TextBox115.Text = "ON"

                        TextBox16.Text = c
                    Else
                        'チェックボックスはオFFなれど
                        TextBox115.Text = "OFF"  'デフォルト
                        TextBox16.Text = c
                    End If

                Else
                    '内容が正常でないときファイルを削除する
                    System.IO.File.Delete(file_path)

                    ' The invalid file has just been deleted. With CheckBox6 on, the callsign is
                    ' put in TextBox16 as the local part and the box is shown in red; otherwise
                    ' TextBox16 shows "Error Address".
                    If CheckBox6.Checked = True Then

                        'エラー表示及び　強制的にあらかじめコールサインを表示させる
                        CheckBox6.ForeColor = Color.Red
                        TextBox115.Text = "ON"  'デフォルト
                        TextBox16.Text = TextBox29.Text
                    Else
                        CheckBox6.ForeColor = Color.Black
                        TextBox115.Text = "OFF"  'デフォルト
                        TextBox16.Text = "Error Address"

                    End If

                End If

            End If

        Catch ex As Exception

            MessageBox.Show(
             "Email Address ? ?         [EmailAD_QSLpIN()]    " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Replaces every "=" with "≒" in Free_TextBox1 and TextBox41 to TextBox48, writing each result
    ''' back to its box. Text_SearchB performs the reverse.
    ''' </summary>
    Private Sub Text_SearchA()
        Try

            '検索用　=
            Dim AS_0 As String = CStr(Free_TextBox1.Text)
            ' Example: "A=B" becomes "A≒B". Text without "=" is written back unchanged.
            Dim AS_0_TRUE As String = AS_0.Replace("=", "≒")
            Free_TextBox1.Text = AS_0_TRUE

            Dim AS_1 As String = CStr(TextBox45.Text)
            Dim AS_2 As String = CStr(TextBox46.Text)
            Dim AS_3 As String = CStr(TextBox47.Text)
            Dim AS_4 As String = CStr(TextBox48.Text)

            Dim AS_5 As String = CStr(TextBox41.Text)
            Dim AS_6 As String = CStr(TextBox42.Text)
            Dim AS_7 As String = CStr(TextBox43.Text)
            Dim AS_8 As String = CStr(TextBox44.Text)

            Dim TR1 As String = AS_1.Replace("=", "≒")
            TextBox45.Text = TR1
            Dim TR2 As String = AS_2.Replace("=", "≒")
            TextBox46.Text = TR2
            Dim TR3 As String = AS_3.Replace("=", "≒")
            TextBox47.Text = TR3
            Dim TR4 As String = AS_4.Replace("=", "≒")
            TextBox48.Text = TR4

            Dim TR5 As String = AS_5.Replace("=", "≒")
            TextBox41.Text = TR5
            Dim TR6 As String = AS_6.Replace("=", "≒")
            TextBox42.Text = TR6
            Dim TR7 As String = AS_7.Replace("=", "≒")
            TextBox43.Text = TR7
            Dim TR8 As String = AS_8.Replace("=", "≒")
            TextBox44.Text = TR8

        Catch ex As Exception
            MessageBox.Show("Error:Text_SearchA()" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses Text_SearchA over the same nine boxes. A "≒" the user typed is also turned into
    ''' "=", because the two cannot be told apart.
    ''' </summary>
    Private Sub Text_SearchB()
        Try
            '検索用　=
            Dim AS_0 As String = CStr(Free_TextBox1.Text)
            Dim AS_0_TRUE As String = AS_0.Replace("≒", "=")
            Free_TextBox1.Text = AS_0_TRUE

            Dim AS_1 As String = CStr(TextBox45.Text)
            Dim AS_2 As String = CStr(TextBox46.Text)
            Dim AS_3 As String = CStr(TextBox47.Text)
            Dim AS_4 As String = CStr(TextBox48.Text)

            Dim AS_5 As String = CStr(TextBox41.Text)
            Dim AS_6 As String = CStr(TextBox42.Text)
            Dim AS_7 As String = CStr(TextBox43.Text)
            Dim AS_8 As String = CStr(TextBox44.Text)

            Dim TR1 As String = AS_1.Replace("≒", "=")
            TextBox45.Text = TR1
            Dim TR2 As String = AS_2.Replace("≒", "=")
            TextBox46.Text = TR2
            Dim TR3 As String = AS_3.Replace("≒", "=")
            TextBox47.Text = TR3
            Dim TR4 As String = AS_4.Replace("≒", "=")
            TextBox48.Text = TR4

            Dim TR5 As String = AS_5.Replace("≒", "=")
            TextBox41.Text = TR5
            Dim TR6 As String = AS_6.Replace("≒", "=")
            TextBox42.Text = TR6
            Dim TR7 As String = AS_7.Replace("≒", "=")
            TextBox43.Text = TR7
            Dim TR8 As String = AS_8.Replace("≒", "=")
            TextBox44.Text = TR8
        Catch ex As Exception
            MessageBox.Show("Error:Text_SearchB()" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each new file in the watched folder adds its name to ListBox1. A file created again under
    ''' the same name is listed twice.
    ''' </summary>
    Private Sub FilesystemWatcher1_Created(sender As Object, e As IO.FileSystemEventArgs) Handles FileSystemWatcher1.Created
        ListBox1.Items.Add(e.Name)
    End Sub

    ''' <summary>
    ''' Loads the clicked list entry from QSLpSave into PictureBox46 and shows Form3. TextBox222 is
    ''' cleared first and set only after a successful load, so it reads "List1_Click" only when this
    ''' click loaded an image.
    ''' </summary>
    Private Sub ListBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseClick
        Dim item As String = ""
        TextBox222.Text = ""
        Try
            If ListBox1.SelectedItem IsNot Nothing Then
                item = ListBox1.SelectedItem.ToString
                ' The entry is resolved against the QSLpSave folder. A name no longer present
                ' there makes FileMode.Open throw, and the Catch reports it.
                Using fsA As IO.FileStream = New IO.FileStream(MyPath_exe & "\QSLpSave\" & item, System.IO.FileMode.Open)

                    Using img As Image = Image.FromStream(fsA)
                        ' New Bitmap copies the pixels, so the image stays usable after both Using
                        ' blocks close the stream and dispose img.
                        PictureBox46.Image = New Bitmap(img)
                    End Using
                End Using
                TextBox222.Text = "List1_Click"
                Form3.Show()
            End If

        Catch ex As Exception
            MessageBox.Show("Error:ListBox1.MouseClick" & ex.Message)

        End Try

    End Sub

    Private Sub Button1_MouseClick(sender As Object, e As MouseEventArgs) Handles Button1.MouseClick
        HamlogwEXE()
    End Sub

    ''' <summary>
    ''' Starts the program whose path is in TextBox25, unless a process with the same name is
    ''' already running. An empty path shows a message and switches to tab 5 instead.
    ''' </summary>
    Private Sub HamlogwEXE()

        Try

            If TextBox25.Text = "" Then
                MsgBox("0928-1010p は Turbo HAMLOG/Win の交信情報が必要です。　　　　　" & vbCrLf & vbCrLf &
                       "TurboHamlogw.exe のアドレスを記入お願いします。")
                TabControl1.SelectedIndex = 5
                Exit Sub
            Else
                ' HamlogOnOff is reset before the scan, so an "ON" left over from an earlier call
                ' cannot suppress the start.
                HamlogOnOff = "OFF"

                ' Example: "C:\Prog\Log.exe" gives FileNameA "Log", FileNameB "Log.exe" and
                ' FileNameC "C:\Prog". The extension-less form is compared because ProcessName
                ' carries no ".exe".
                FileNameA = IO.Path.GetFileNameWithoutExtension(TextBox25.Text)
                FileNameB = IO.Path.GetFileName(TextBox25.Text)
                FileNameC = IO.Path.GetDirectoryName(TextBox25.Text)

            End If

            Dim p As Process
            Dim ps() As System.Diagnostics.Process
            ps = System.Diagnostics.Process.GetProcesses()
            For Each p In ps
                Select Case p.ProcessName
                    Case FileNameA
                        HamlogOnOff = "ON"

                    Case Else
                        'もし該当しなければ

                End Select
            Next p


            If HamlogOnOff = "ON" Then
                MsgBox("Turbo HAMLOG/Win はすでに起動されています。")
            Else
                '本家HAMLOG/WINを立ち上げる

                System.IO.Directory.SetCurrentDirectory(Path.GetDirectoryName(FileNameC & "\"))
                ' Only the bare file name is passed. It resolves because the current directory was
                ' just set to FileNameC, and that change stays in effect for the whole process
                ' afterwards.
                Process.Start(FileNameB)
            End If

            '=================================

        Catch ex As Exception

            MessageBox.Show("0928-1010p は Turbo HAMLOG/Win の交信情報が必要です。　　　　　" & vbNewLine & vbNewLine &
                        "基本設定の Turbo HAMLOG/Win.exe のファイル場所の指定お願いします。　　　" & vbNewLine & vbNewLine &
                        "Error:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Empties QSLpSave by deleting it with its contents and creating it again. The folder exists
    ''' afterwards whether or not it existed before.
    ''' </summary>
    Private Sub Button2_MouseClick(sender As Object, e As MouseEventArgs) Handles Button2.MouseClick

        '=========================
        'QSLpSave_FolderDelete
        '=========================

        Try

            Dim BCA As Boolean
            BCA = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")  'ディレクトリの有無
            If BCA = True Then
                System.IO.Directory.Delete(MyPath_exe & "\QSLpSave", True)
            End If
            ' The UI thread pauses one second between the delete and the recreate.
            Threading.Thread.Sleep(1000)
            'フォルダーの存在を確認する
            Dim EXE As Boolean
            EXE = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")  'ディレクトリの有無
            If EXE = False Then
                System.IO.Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If

        Catch ex As Exception

            MessageBox.Show("QSLpSave_Directory         Delete           Error !!       " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub


    Private Sub Button5_MouseClick(sender As Object, e As MouseEventArgs) Handles Button5.MouseClick

        Try

            ' QSLp_LOAD_A runs only when the dialog returned OK; Cancel leaves the design as it was.
            If LoadDialog() = DialogResult.OK Then QSLp_LOAD_A()
            ' Tab 0 is selected and Timer4 started with a 2000 ms interval after every click,
            ' whether or not a design was chosen.
            TabControl1.SelectedIndex = 0

            Timer4.Interval = 2000
            Timer4.Enabled = True
            Me.Refresh()

        Catch eBcon As Exception

            MessageBox.Show("Handles Button5.MouseClick " & vbNewLine & "Error:" & eBcon.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Shows the open dialog for design files, stores the chosen path in QSLpLoadAD only on OK
    ''' and returns the dialog's result (None after an error). Multiselect is set after
    ''' ShowDialog, so it affects only the next use of the shared OpenFileDialog1. Button7, Button3
    ''' and Button12 set it back to False before showing it.
    ''' </summary>
    Private Function LoadDialog() As DialogResult

        Try

            '指定初期フォルダ
            OpenFileDialog1.InitialDirectory = MyPath_exe & "\QSLp\"
            OpenFileDialog1.FileName = ""

            '［ファイルの種類］に表示される選択肢を指定する
            OpenFileDialog1.Filter = "QSLp File (*.QSLp)|*.QSLp"

            'ダイアログを表示する
            Dim DialogResult_A As DialogResult = OpenFileDialog1.ShowDialog()
            ' Assigning to the function name sets the return value but does not return, so the
            ' lines below still run. After an exception the result stays at its default,
            ' DialogResult.None.
            LoadDialog = DialogResult_A

            'マルチ選択をサポート　なしの場合の必要項目
            OpenFileDialog1.Multiselect = True

            '［開く］がクリックされたときの処理
            If DialogResult_A = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String
                FileName = OpenFileDialog1.FileName
                QSLpLoadAD = FileName
            ElseIf DialogResult_A = System.Windows.Forms.DialogResult.Cancel Then
            End If

        Catch ex As Exception

            MessageBox.Show("QSLp LOAD_OpenFileDialog        Error !!   " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Delegates to SaveDialog, which catches its own exceptions.
    ''' </summary>
    Private Sub Button6_MouseClick(sender As Object, e As MouseEventArgs) Handles Button6.MouseClick

        Try

            SaveDialog()

        Catch ex As Exception

            MessageBox.Show("QSLp SAVE                      Error !!               " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation first; the default button is No. Only after a Yes does it show the
    ''' save dialog. On OK it sets QSLpSaveAD and QSLpFileName and calls QSLp_SAVE_A.
    ''' </summary>
    Private Sub SaveDialog()

        Try
            Dim dlQsl As DialogResult = MessageBox.Show("QSLp SAVE Pse Name  [2012_08_TateA or YokoA]" & vbNewLine & vbNewLine & "オリジナルＱＳＬｐのデザインを名前を付けて保存します。" & vbNewLine & "(例-） 2012_08_TateA" & vbNewLine & "Tate/Yoko等の表記することで「縦QSLp」" & vbNewLine & "「横QSLp」の区別をすると便利です。" & vbNewLine & "QSLp File を呼び出す時に自動で" & vbNewLine & "「縦」「横」を認識するようにプログラムしてありますので" & vbNewLine & "自動的にデザインを「縦」「横」してLoadできます。", "QSLp_SAVE", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dlQsl = Windows.Forms.DialogResult.No Then
                MsgBox("中止しました。")
            Else

                SaveFileDialog1.InitialDirectory = MyPath_exe & "\QSLp\"
                SaveFileDialog1.Filter = "QSLp形式 (*.QSLp)|*.QSLp"
                SaveFileDialog1.OverwritePrompt = True
                Dim DialogResult_QSLp As DialogResult = SaveFileDialog1.ShowDialog()

                If DialogResult_QSLp = System.Windows.Forms.DialogResult.OK Then
                    Dim FileName As String
                    QSLpSaveAD = SaveFileDialog1.FileName

                    FileName = QSLpSaveAD
                    ' QSLpFileName is the full path without the extension. Example: MyPath_exe &
                    ' "\QSLp\TateA.QSLp" gives MyPath_exe & "\QSLp\TateA". Replace is
                    ' case-sensitive, so a name ending ".qslp" keeps its extension.
                    QSLpFileName = FileName.Replace(".QSLp", "")
                    QSLp_SAVE_A()

                ElseIf DialogResult_QSLp = System.Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("中止しました。")
                End If
            End If

        Catch ex As Exception

            MessageBox.Show("QSLp SAVE_Dialog                     Error !!            " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Timer1 is stopped while the QSLp folder is deleted with all its contents and recreated, then
    ''' restarted. If the delete throws, control jumps to the Catch and Timer1 stays disabled.
    ''' </summary>
    Private Sub Button21_MouseClick(sender As Object, e As MouseEventArgs) Handles Button21.MouseClick

        Try

            Timer1.Enabled = False

            Dim dlg_TKMP As New DialogResult
            dlg_TKMP = MessageBox.Show("QSLp の構成ファイルを全部削除します。。いいですか？",
                                    "Delete",
                                     MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Question,
                                     MessageBoxDefaultButton.Button2)

            If dlg_TKMP = Windows.Forms.DialogResult.Yes Then
                System.IO.Directory.Delete(MyPath_exe & "\QSLp", True)

                'フォルダーの存在を確認する
                Dim EXE As Boolean
                EXE = System.IO.Directory.Exists(MyPath_exe & "\QSLp")  'ディレクトリの有無
                If EXE = False Then
                    System.IO.Directory.CreateDirectory(MyPath_exe & "\QSLp")
                End If
            End If

            Timer1.Enabled = True

        Catch ex As Exception

            MessageBox.Show("Error !!    Button21.MouseClick        " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Calls QSLp_SAVE_ini, then copies five background bitmaps from MyPath_exe next to the design
    ''' file, overwriting existing copies.
    ''' </summary>
    Private Sub QSLp_SAVE_A()

        Try

            '===============================
            'QSLp_SAVE_INIAL
            '===============================
            QSLp_SAVE_ini()
            '===============================

            '背景エリアの保存
            System.IO.File.Copy(MyPath_exe & "\1010pM.bmp", QSLpFileName & "M.bmp", True)
            ' Each copy appends a suffix to QSLpFileName. Example: "…\QSLp\TateA" gets
            ' "TateAM.bmp", "TateAT.bmp", "TateAH.bmp", "TateAD40.bmp" and "TateAD42.bmp". A
            ' missing source file stops the remaining copies.
            System.IO.File.Copy(MyPath_exe & "\1010pT.bmp", QSLpFileName & "T.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\1010pH.bmp", QSLpFileName & "H.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\1010pD40.bmp", QSLpFileName & "D40.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\1010pD42.bmp", QSLpFileName & "D42.bmp", True)

        Catch ex As Exception

            MessageBox.Show("QSLp_SAVE_A                    Error !!                " & vbNewLine & "Error:" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a file starting in QSLpSave and passes its path to Process.Start. The
    ''' "*.*" pattern lists every file despite the picture label. Cancel does nothing.
    ''' </summary>
    Private Sub Button7_MouseClick(sender As Object, e As MouseEventArgs) Handles Button7.MouseClick

        Try
            '指定初期フォルダ
            OpenFileDialog1.InitialDirectory = MyPath_exe & "\QSLpSave\"

            '［ファイルの種類］に表示される選択肢を指定する
            OpenFileDialog1.Filter = "Picture Files (jpg/bmp/png) |*.*"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""

            'ダイアログを表示する
            Dim DialogResult_A As DialogResult = OpenFileDialog1.ShowDialog()

            '［開く］がクリックされたときの処理
            If DialogResult_A = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String
                FileName = OpenFileDialog1.FileName
                System.Diagnostics.Process.Start(FileName)
            End If

        Catch e_M7 As Exception
            MessageBox.Show("Error:Button7.MouseClick" & e_M7.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Works like Button7's handler, but the dialog starts in the folder named by Form2's TextBox2.
    ''' </summary>
    Private Sub Button3_MouseClick(sender As Object, e As MouseEventArgs) Handles Button3.MouseClick
        Try
            '指定初期フォルダ

            OpenFileDialog1.InitialDirectory = Form2.TextBox2.Text

            '［ファイルの種類］に表示される選択肢を指定する
            OpenFileDialog1.Filter = "Picture Files (jpg/bmp/png) |*.*"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""

            'ダイアログを表示する
            Dim DialogResult_A As DialogResult = OpenFileDialog1.ShowDialog()

            '［開く］がクリックされたときの処理
            If DialogResult_A = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String
                FileName = OpenFileDialog1.FileName
                System.Diagnostics.Process.Start(FileName)
            End If

        Catch e_M7 As Exception
            MessageBox.Show("Error:Button7.MouseClick" & e_M7.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Button10, Button11, Button19 and Button20 each clear one of TextBox45 to TextBox48, the
    ''' boxes that Text_SearchA and Text_SearchB rewrite.
    ''' </summary>
    Private Sub Button10_MouseClick(sender As Object, e As MouseEventArgs) Handles Button10.MouseClick
        TextBox45.Text = ""
    End Sub

    Private Sub Button11_MouseClick(sender As Object, e As MouseEventArgs) Handles Button11.MouseClick
        TextBox46.Text = ""
    End Sub

    Private Sub Button19_MouseClick(sender As Object, e As MouseEventArgs) Handles Button19.MouseClick
        TextBox47.Text = ""
    End Sub

    Private Sub Button20_MouseClick(sender As Object, e As MouseEventArgs) Handles Button20.MouseClick
        TextBox48.Text = ""
    End Sub

    ''' <summary>
    ''' Picks the program file that HamlogwEXE starts and puts its path in TextBox25.
    ''' </summary>
    Private Sub Button12_MouseClick(sender As Object, e As MouseEventArgs) Handles Button12.MouseClick

        Try

            OpenFileDialog1.InitialDirectory = "C:\Hamlog\"

            '［ファイルの種類］に表示される選択肢を指定する
            OpenFileDialog1.Filter = "Hamlogw.exe  Files (*.exe)|*.exe"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""

            'ダイアログを表示する
            Dim DialogResult_A As DialogResult = OpenFileDialog1.ShowDialog()
            ' TextBox25 is cleared before the result is checked, so Cancel leaves it empty, and
            ' the next HamlogwEXE asks for the path again.
            TextBox25.Text = ""

            '［開く］がクリックされたときの処理
            If DialogResult_A = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String
                FileName = OpenFileDialog1.FileName
                TextBox25.Text = FileName
            End If

        Catch ex_Hamexe As Exception
            MessageBox.Show("Hamlog_EXE         Error !!  Button12.MouseClick     " & vbNewLine & "Error:" & ex_Hamexe.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Stores port values, normalizes the setup text boxes, then saves through SAVE_ini_File and
    ''' QSLp_SAVE_ini. It finishes by restoring "=" in the search boxes and showing tab 0.
    ''' </summary>
    Private Sub Button13_MouseClick(sender As Object, e As MouseEventArgs) Handles Button13.MouseClick

        Try

            ' SmtpPortNo selects which single slot is written. Slots 0 to 2 get the fixed ports
            ' 25, 587 and 465. Only slots 3 and 4 take ComboBox2's text.
            Dim _SmtpPortNo = CStr(ComboBox2.Text)
            If SmtpPortNo = 0 Then
                SmtpPortNo_0 = 25
            End If
            If SmtpPortNo = 1 Then
                SmtpPortNo_1 = 587
            End If
            If SmtpPortNo = 2 Then
                SmtpPortNo_2 = 465
            End If

            If SmtpPortNo = 3 Then
                SmtpPortNo_3 = _SmtpPortNo
            End If

            If SmtpPortNo = 4 Then
                SmtpPortNo_4 = _SmtpPortNo
            End If

            ' Same scheme for the second port: slot 0 gets THW_Get_QSL, and slots 1 to 4 take
            ' ComboBox9's text.
            Dim _Pop3PortNo = CStr(ComboBox9.Text)
            If Pop3PortNo = 0 Then
                Pop3PortNo_0 = THW_Get_QSL
            End If
            If Pop3PortNo = 1 Then
                Pop3PortNo_1 = _Pop3PortNo
            End If
            If Pop3PortNo = 2 Then
                Pop3PortNo_2 = _Pop3PortNo
            End If

            If Pop3PortNo = 3 Then
                Pop3PortNo_3 = _Pop3PortNo
            End If

            If Pop3PortNo = 4 Then
                Pop3PortNo_4 = _Pop3PortNo
            End If

            ' Uppercasing happens before trimming; trimming does not undo it, so the order of the
            ' two steps makes no difference to the result.
            Dim TMT As String = StrConv(MyT_TextBox1.Text, VbStrConv.Uppercase, 0)
            MyT_TextBox1.Text = TMT
            Dim HBA As String = StrConv(TextBox27.Text, VbStrConv.Uppercase, 0)
            TextBox27.Text = HBA

            'スペース削除
            Dim T9 As String = Trim(MyT_TextBox1.Text)
            ' Trim removes only leading and trailing spaces. Spaces inside a value, such as in a
            ' program path, are kept.
            MyT_TextBox1.Text = T9
            Dim T10 As String = Trim(TextBox22.Text)
            TextBox22.Text = T10
            Dim T11 As String = Trim(TextBox21.Text)
            TextBox21.Text = T11
            Dim T12 As String = Trim(TextBox28.Text)
            TextBox28.Text = T12
            Dim T13 As String = Trim(TextBox23.Text)
            TextBox23.Text = T13
            Dim T13A As String = Trim(TextBox25.Text)
            TextBox25.Text = T13A

            Dim TRIG40A As String = Trim(TextBoxRig1A.Text)
            TextBoxRig1A.Text = TRIG40A
            Dim TRIG40B As String = Trim(TextBoxRig2A.Text)
            TextBoxRig2A.Text = TRIG40B
            Dim TRIG40C As String = Trim(TextBoxRig3A.Text)
            TextBoxRig3A.Text = TRIG40C
            Dim TRIG40D As String = Trim(TextBoxRig4A.Text)
            TextBoxRig4A.Text = TRIG40D
            Dim TRIG40E As String = Trim(TextBoxRig5A.Text)
            TextBoxRig5A.Text = TRIG40E
            Dim TRIG40F As String = Trim(TextBoxRig6A.Text)
            TextBoxRig6A.Text = TRIG40F
            Dim TRIG40G As String = Trim(TextBoxRig7A.Text)
            TextBoxRig7A.Text = TRIG40G

            Dim TR11 As String = Trim(TextBox33.Text)
            TextBox33.Text = TR11
            Dim H14 As String = Trim(TextBox26.Text)
            TextBox26.Text = H14

            'ニックネーム
            Dim HBB As String = Trim(TextBox27.Text)
            TextBox27.Text = HBB

            'SAVE_INI実行
            SAVE_ini_File()

            ' QSLp_SAVE_ini is called here and from QSLp_SAVE_A. Each time, QSLpSaveAD has just
            ' been set to a .QSLp path: here the default 1010p.QSLp, there the file chosen in
            ' SaveDialog.
            QSLpSaveAD = MyPath_exe & "\1010p.QSLp"
            QSLp_SAVE_ini()
            ' Both files are written (the layout's free text also with "≒"): the boxes read "="
            ' again as the user typed it.
            Text_SearchB()
            TabControl1.SelectedIndex = 0

        Catch ex As Exception

            MessageBox.Show("SAVE SetUp       Error !!   " & vbNewLine & "Error:Button13.MouseClick" & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the address field that Email_AD_Save writes and EmailAD_QSLpIN fills.
    ''' </summary>
    Private Sub Button22_MouseClick(sender As Object, e As MouseEventArgs) Handles Button22.MouseClick
        TextBox16.Text = ""
    End Sub


End Class
