' Reads a settings file of Key=Value lines from the executable's folder into this form's controls
' and fields, as part of the Form1 partial class. The loop reads every line, applies any known
' key, and builds multi-line text blocks across lines in the shared Amoji field. Once the reader
' is closed, the Version value is compared with EndVer. If they differ, the old file is renamed to
' a backup name and SAVE_ini_File is called. If the file is missing, a first-run layout is set up
' instead and SAVE_ini_File is called with the same path.
Imports System.IO
Imports System.Data.SqlClient



Imports Microsoft.Win32

Imports JCG
Imports CPGraph
Imports CPGraph.Pen

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the settings file line by line as Key=Value pairs and puts each value into a field or
    ''' control. Lines starting with "[" are skipped. A value that cannot be applied is skipped;
    ''' any other failure than a missing file is reported and ends loading.
    ''' </summary>
    Private Sub LOAD_ini_File()
        ' Backup file name used only in the version-upgrade branch after reading. The first
        ' assignment is never changed before that branch sets it again.
        Dim INI_File_NAME As String = "0928-1010p_Ver2xxxxxxx.ini"
        Dim objReader As StreamReader = Nothing    '読み込み用
        Dim TextLine As String    '読み込んだテキストを出力するための変数
        ' Split replaces this array with a new one sized to the number of fields, so the 257 slots
        ' do not limit how many "=" a line may hold.
        Dim READL(256) As String
        Dim s As String = "="
        Try
            ' MyPath_ini is stored in a field, so SAVE_ini_File and the recovery branches can
            ' reach the same path.
            MyPath_ini = MyPath_exe & "\0928-1010p.ini"
            objReader = New StreamReader(MyPath_ini)
            ' Peek returns -1 only at the end of the stream, so every line, including the last one
            ' without a newline, is read.
            Do While objReader.Peek() > -1   'なぜか -1
                TextLine = objReader.ReadLine() '次行のデータ
                ' A blank line gives "" here, not "[", so it falls through to Case Else and adds
                ' an empty line to the current text block.
                If Mid(TextLine, 1, 1) <> "[" Then
                    ' For "Left=120" this gives {"Left", "120"}. Only the text between the first
                    ' and second "=" is used as a value, and a line without "=" has no READL(1).
                    READL = TextLine.Split(s) '区切り文字設定
                    Try
                        ' Keys must match exactly. Surrounding spaces are not trimmed, so "Left "
                        ' or " Left" goes to Case Else as text.
                        Select Case READL(0)
                            Case "Version"
                                ' This label is what the version check after the loop compares
                                ' with EndVer.
                                Label45.Text = READL(1)
                            Case "Left"
                                ' The string is converted implicitly. A non-numeric value, or a known
                                ' key with no "=", throws, and that line is skipped.
                                Me.Left = READL(1)
                            Case "Top"
                                Me.Top = READL(1)
                            Case "MaxLeft"
                                MaxFormL = READL(1)
                            Case "MaxTop"
                                MaxFormT = READL(1)
                            Case "Width"
                                Me.Width = READL(1)
                            Case "Height"
                                Me.Height = READL(1)
                            Case "HamlogAD"
                                TextBox25.Text = READL(1) ''1103
                            Case "eQSL_No"
                                eQSL_No = READL(1)
                            Case "Form2_Left"
                                TextBox170.Text = READL(1)
                            Case "Form2_Top"
                                TextBox171.Text = READL(1)
                            Case "Form3_Left"
                                TextBox175.Text = READL(1)
                            Case "Form3_Top"
                                TextBox176.Text = READL(1)

                            Case "Form3_Hagaki_W"  ''1217 Form3 ハガキ欄 追加
                                TextBox125.Text = READL(1)
                            Case "Form3_Hagaki_H"
                                TextBox130.Text = READL(1)

                            Case "FtpUser"
                                FtpUserName = READL(1)
                            Case "FtpPass"
                                FtpPassword = READL(1)
                            Case "FtpUrl"
                                FtpUrl = READL(1)
                            Case "FtpDir"
                                FtpDir = READL(1)

                                '1201
                            Case "MyCALL"
                                MyT_TextBox1.Text = READL(1)
                            Case "EmailAD"
                                TextBox22.Text = READL(1)
                            Case "EmailSMTP"
                                TextBox21.Text = READL(1)
                            Case "EmailPOP3"
                                TextBox169.Text = READL(1)

                            Case "SMTP_No"
                                ComboBox2.Text = READL(1)  '使用しない
                            Case "POP_No"
                                ComboBox9.Text = READL(1)  '使用しない
                            Case "EmailUser"
                                TextBox28.Text = READL(1)
                            Case "Pass"
                                TextBox23.Text = READL(1)
                            Case "PassXX"
                                ' The Checked targets convert text such as "True" or "False"; any
                                ' other text throws, and that line is skipped.
                                CheckBox5.Checked = READL(1)
                            Case "Pop3CH"
                                CheckBox31.Checked = READL(1)
                            Case "ABCD"    '''1106
                                Button36.Text = READL(1)
                            Case "MKm"  ''1131
                                Button14.Text = READL(1)
                            Case "GL"
                                TextBox27.Text = READL(1)
                            Case "JCC_JCG"
                                TextBox33.Text = READL(1)
                            Case "JCC_JCG_No"
                                TextBox26.Text = READL(1)

                            Case "Tab1_Page"  ''1004
                                Tab1_Page = READL(1)      ''0906
                            Case "Teikei_M"
                                ' The value must convert to an integer, or this line is skipped.
                                TabControl2.SelectedIndex = READL(1) ' 0=体験局
                            Case "Free_M"
                                TabControl3.SelectedIndex = READL(1) ' 0=自由記入 1=Tnx for Pack

                                'Hamlog-eQSL No = 0... 枚数
                            Case "HamlogQSL"
                                HamlogQSL = READL(1)

                            Case "HamlogQSL_0"
                                HamlogQSL_0 = READL(1)
                            Case "HamlogQSL_1"
                                HamlogQSL_1 = READL(1)
                            Case "HamlogQSL_2"
                                HamlogQSL_2 = READL(1)
                            Case "HamlogQSL_3"
                                HamlogQSL_3 = READL(1)
                            Case "HamlogQSL_4"
                                HamlogQSL_4 = READL(1)


                                'SMTP No
                            Case "SmtpPortNo"
                                SmtpPortNo = READL(1)

                            Case "SmtpPortNo_0"
                                SmtpPortNo_0 = READL(1)

                            Case "SmtpPortNo_1"
                                SmtpPortNo_1 = READL(1)

                            Case "SmtpPortNo_2"
                                SmtpPortNo_2 = READL(1)

                            Case "SmtpPortNo_3"
                                SmtpPortNo_3 = READL(1)

                            Case "SmtpPortNo_4"
                                SmtpPortNo_4 = READL(1)

                                'POP3 No
                            Case "Pop3PortNo"
                                Pop3PortNo = READL(1)

                            Case "Pop3PortNo_0"
                                Pop3PortNo_0 = READL(1)

                            Case "Pop3PortNo_1"
                                Pop3PortNo_1 = READL(1)

                            Case "Pop3PortNo_2"
                                Pop3PortNo_2 = READL(1)

                            Case "Pop3PortNo_3"
                                Pop3PortNo_3 = READL(1)

                            Case "Pop3PortNo_4"
                                Pop3PortNo_4 = READL(1)

                            Case "Pic1_AD"
                                Pic1_AD = READL(1)
                            Case "Pic1_Jpg"
                                Pic1_Jpg = READL(1)
                            Case "Pic2_AD" 'Jpg Cut0
                                Pic2_AD = READL(1)
                            Case "Pic2_Jpg" 'Jpg Cut0
                                Pic2_Jpg = READL(1)

                            Case "Pic3_AD" 'Jpg Cut0
                                Pic3_AD = READL(1)
                            Case "Pic3_Jpg" 'Jpg Cut0
                                Pic3_Jpg = READL(1)

                            Case "Pic40_AD" 'Jpg Cut0
                                Pic40_AD = READL(1)
                            Case "Pic40_Jpg" 'Jpg Cut0
                                Pic40_Jpg = READL(1)

                            Case "Pic42_AD" 'Jpg Cut0
                                Pic42_AD = READL(1)
                            Case "Pic42_Jpg" 'Jpg Cut0
                                Pic42_Jpg = READL(1)

                            Case "RigAuto1"
                                TextBoxRig1A.Text = READL(1)
                            Case "RigAuto2"
                                TextBoxRig2A.Text = READL(1)
                            Case "RigAuto3"
                                TextBoxRig3A.Text = READL(1)
                            Case "RigAuto4"
                                TextBoxRig4A.Text = READL(1)
                            Case "RigAuto5"
                                TextBoxRig5A.Text = READL(1)
                            Case "RigAuto6"
                                TextBoxRig6A.Text = READL(1)
                            Case "RigAuto7"
                                TextBoxRig7A.Text = READL(1)
                            Case "RigAuto"
                                ' If a RigAuto value does not convert to a Boolean, the checkbox
                                ' keeps its previous state.
                                Rig_CheckBox3.Checked = READL(1)

                            Case "QSLp_jpg"
                                CheckBox28.Checked = READL(1)
                            Case "QSLp_bmp"
                                CheckBox29.Checked = READL(1)

                            Case "JiyuuTXT"
                                CheckBox24.Checked = READL(1)
                            Case "TeikeiTXT"
                                CheckBox25.Checked = READL(1)
                            Case "JARLcom"
                                CheckBox6.Checked = READL(1)

                            Case "MyMAIL"
                                CheckBox48.Checked = READL(1)
                            Case "DX"
                                CheckBox11.Checked = READL(1)
                            Case "Mail_H" 'フリー or 体験
                                CheckBox60.Checked = READL(1)
                            Case "Mail_N"
                                CheckBox61.Checked = READL(1)
                            Case "Mail_L"
                                CheckBox62.Checked = READL(1)

                            Case "QSLpNo"
                                ' A number outside the control's Minimum..Maximum range throws, so
                                ' the control keeps its previous value.
                                NumericUpDown11.Value = READL(1)

                            Case "Pic33X"
                                Pic33X = READL(1)

                            Case "Pic33Y"
                                Pic33Y = READL(1)

                            Case "Pic36X"
                                Pic36X = READL(1)

                            Case "Pic36Y"
                                Pic36Y = READL(1)

                            Case "QSL"
                                CheckBox7.Checked = READL(1)
                            Case "QRZ"
                                CheckBox4.Checked = READL(1)
                            Case "QSL_CH"
                                CheckBox10.Checked = READL(1)

                            Case "IE"
                                ' All four radio buttons are set from the file one after another,
                                ' in the order their keys appear.
                                RadioButton4.Checked = READL(1)
                            Case "FX"
                                RadioButton5.Checked = READL(1)
                            Case "GO"
                                RadioButton6.Checked = READL(1)
                            Case "EG"
                                RadioButton7.Checked = READL(1)


                            Case "TeikeiText1"  '--テキスト登録
                                ' Starts a text block. Each later Teikei/Free key first writes the
                                ' current buffer into a box, then starts a new buffer with its own
                                ' value. Any buffer built before this key is dropped without being
                                ' shown.
                                Amoji = READL(1) + vbCrLf
                            Case "TeikeiText2"
                                ' The buffer here holds the TeikeiText1 block. Example: lines
                                ' "TeikeiText1=Hello", "World", "TeikeiText2=Bye" put "Hello" CRLF
                                ' "World" CRLF in TextBox41 and leave "Bye" CRLF in Amoji.
                                TextBox41.Text = Amoji
                                Amoji = READL(1) + vbCrLf
                            Case "TeikeiText3"
                                TextBox42.Text = Amoji
                                Amoji = READL(1) + vbCrLf
                            Case "TeikeiText4"
                                TextBox43.Text = Amoji
                                Amoji = READL(1) + vbCrLf

                            Case "FreeText1"   ''0930
                                ' Here the TeikeiText4 block lands in TextBox44. From this point
                                ' each FreeTextN block goes into the box one number higher than
                                ' the TeikeiText boxes' sequence, ending with FreeText4 in
                                ' TextBox48.
                                TextBox44.Text = Amoji    ''0930
                                Amoji = READL(1) + vbCrLf
                            Case "FreeText2"
                                TextBox45.Text = Amoji
                                Amoji = READL(1) + vbCrLf
                            Case "FreeText3"
                                TextBox46.Text = Amoji
                                Amoji = READL(1) + vbCrLf
                            Case "FreeText4"
                                TextBox47.Text = Amoji
                                Amoji = READL(1) + vbCrLf
                            Case "FreeText5"
                                TextBox48.Text = Amoji
                                Amoji = READL(1) + vbCrLf
                            Case Else
                                ' TextBox49 is overwritten at every unrecognised line with the
                                ' buffer as it stood before that line. The FreeText5 block
                                ' therefore reaches it only when at least one more unrecognised
                                ' line follows, and never includes the last such line.
                                TextBox49.Text = Amoji   ''0930
                                ' Only the part before any "=" is appended. A continuation line
                                ' containing "=" loses its right-hand side.
                                TextLine = READL(0)

                                Amoji = Amoji + TextLine + vbCrLf
                        End Select
                    Catch ex As System.Exception
                        ' A value that does not convert or fit is skipped, and loading goes on.
                    End Try
                End If
            Loop
            ' The reader must be closed before File.Move, because an open handle on the file would
            ' block the rename.
            objReader.Close()    '閉じるファイル指定
            objReader.Dispose()
            ' This also runs when the file has no Version line, because Label45 then keeps
            ' whatever text it had before loading.
            If Label45.Text <> EndVer Then
                Select Case Label45.Text
                    ' Every old version text leads to the same backup name.
                    Case Label45.Text
                        INI_File_NAME = "0928-1010p_Ver2xxxxxxx.ini"
                    Case Else
                        INI_File_NAME = "0928-1010p_Ver2xxxxxxx.ini"
                End Select
                ' Label45 is updated before SAVE_ini_File is called, so the label shows EndVer
                ' from here on.
                Label45.Text = EndVer
                MsgBox("0928-1010p の バージョンアップに伴い 設定ファイルを更新します。" & vbCrLf & "古いファイルを " & INI_File_NAME & " に変更します。")
                ' File.Delete does nothing if the backup is absent. It must run first because
                ' File.Move throws when the target file already exists.
                System.IO.File.Delete(MyPath_exe & "\" & INI_File_NAME)
                ' If the rename fails, the outer Catch shows the error message and no new file is
                ' saved.
                System.IO.File.Move(MyPath_exe & "\0928-1010p.ini", MyPath_exe & "\" & INI_File_NAME)
                ' Same path as before the read. The new file takes the old name while the previous
                ' contents stay in the backup.
                MyPath_ini = MyPath_exe & "\0928-1010p.ini"
                SAVE_ini_File()
            End If
        Catch ex As System.Exception
            ' Visual Basic sets Err from the caught exception, and 53 means the file was not
            ' found. Every other error number is reported.
            Select Case Err.Number
                Case 53 'File が見つからない場合の エラー処理
                    ' First-run defaults: CheckBox13 is checked and shown red, and CheckBox14 is
                    ' cleared and shown black, before the window size and tab layout are fixed.
                    CheckBox13.Checked = True
                    CheckBox13.ForeColor = Color.Red
                    CheckBox14.Checked = False
                    CheckBox14.ForeColor = Color.Black
                    Me.Width = 1015
                    Me.Height = 440
                    TabControl1.Visible = True
                    TabControl1.Location = New Point(589, 2)
                    GroupBox10.Visible = False
                    MsgBox("基本設定でコールサイン の記入が必要です。" & vbCrLf & vbCrLf & "FTPupはEmail の設定は不要です。" & vbCrLf & "Emailの設定登録後 「Save SET」のボタンで登録をしてください。")
                    ' Opens the tab at index 5, where the message asks the user to enter the
                    ' callsign.
                    TabControl1.SelectedIndex = 5
                    MyPath_ini = MyPath_exe & "\0928-1010p.ini"
                    ' Called with the expected path, so the next load can find a file there.
                    ' Values applied before the error are kept, since nothing is reset.
                    SAVE_ini_File()
                Case Else
                    MsgBox(ex.Message)
            End Select
        Finally
            ' Covers errors thrown while the reader is still open. After the normal path the
            ' reader is already closed, and closing it again has no effect.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
    End Sub


End Class
