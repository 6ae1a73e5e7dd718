' Form1_Load sets up the main window in a fixed order. First it derives the working paths and
' fills the fields with sample card values. It then makes sure the working folders and the default
' QSLp and bitmap files exist beside the executable, copying them from the QSLpBMP folder if
' needed, and loads the ini settings and the default QSLp file. Next it places the picture boxes
' using coordinate fields such as Pic48X, which are read only after those loads have run. Last it
' starts watching QSLpSave, asks for My CALL when it is empty, switches to a compact card layout
' when an orientation box is checked, and starts the timers. Most stages sit in their own Try, so
' a failure shows a message and the later stages still run.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''2022 Add 

   ''ver1000 集約
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every path below is built from MyPath, so MyPath must already be set when the form
        ' loads. A failure in this block shows a message, and Form1_Load then goes on to the
        ' folder checks.
        Try
            ' The paths are plain string concatenation. For example, MyPath = C:\App gives
            ' C:\App\JARL_CALL. A trailing backslash on MyPath would produce a doubled separator.
            MyPath_JARL = MyPath & "\JARL_CALL"                                             ''mypath & "\JARL_CALL"
            MyPath_exe = MyPath                                                             ''実行中のディレクトリ
            ' MyPath_BMP is the source folder for every default folder and file that the next
            ' block copies next to the executable.
            MyPath_BMP = MyPath & "\QSLpBMP"                                                ''QSLpのパス

            Me.Left = 10                                                                    ''画面の左上end VER (Radio1)
            Me.Top = 10

            ' StretchImage scales the picture to the control's size and does not keep the aspect
            ' ratio.
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage                          '' 0標準、1実際と同じ大きさ、2図をコントロールに合わせる

            CheckBox1.Checked = False                                                       '' EndBOX ON = 135 Off = 200
            CheckBox1.ForeColor = Color.Black                                               '' Forecolor   BackColor
            ' Two groups of four boxes start with the same placeholder text, numbered 1 to 4 in
            ' each group.
            TextBox41.Text = "E Mail Message1" & vbCrLf & "メールに添付されます。"
            TextBox42.Text = "E Mail Message2" & vbCrLf & "メールに添付されます。"
            TextBox43.Text = "E Mail Message3" & vbCrLf & "メールに添付されます。"
            TextBox44.Text = "E Mail Message4" & vbCrLf & "メールに添付されます。"
            TextBox45.Text = "E Mail Message1" & vbCrLf & "メールに添付されます。"
            TextBox46.Text = "E Mail Message2" & vbCrLf & "メールに添付されます。"
            TextBox47.Text = "E Mail Message3" & vbCrLf & "メールに添付されます。"
            TextBox48.Text = "E Mail Message4" & vbCrLf & "メールに添付されます。"

            ' These Rig and QTH boxes are cleared first. TextBoxRig1 and TextBox54 then get sample
            ' text further down, and the others stay empty.
            TextBoxRig1.Text = ""
            TextBoxRig2.Text = ""
            TextBoxRig3.Text = ""
            TextBoxRig4.Text = ""
            TextBoxRig5.Text = ""
            TextBoxRig6.Text = ""
            TextBox54.Text = ""
            TextBox55.Text = ""
            TextBox56.Text = ""
            TextBox57.Text = ""


            ' The version text from the Label45 designer is copied into EndVer, EndVerQSLp and
            ' Label67 before the label is moved to the top left corner. Moving the label does not
            ' change its text.
            EndVer = Label45.Text                                                           '' EndVer 125 to 150で書込表示   Ver log
            EndVerQSLp = Label45.Text                                                       '' EndVer 125 to 150で書込表示   Ver log
            Label67.Text = Label45.Text
            Label45.Location = New Point(0, 0)                                              ''画面の左上end VER (Radio1)

            ' The 100-series boxes hold field captions, and the lower-numbered boxes next to them
            ' hold the sample values shown on the card preview at startup.
            TextBox100.Text = "ToRadio"                                                     'json RadioCheck
            TextBox5.Text = "URCALL"
            TextBox20.Text = "URCALL"
            TextBox102.Text = "DATE"
            TextBox6.Text = "2012/01/23"
            TextBox166.Text = "2012/01/23"
            TextBox104.Text = "TIME"
            TextBox7.Text = "23:59 JST"
            TextBox106.Text = "UR Sigs"
            TextBox8.Text = "-15 dB"
            TextBox110.Text = "BAND"
            TextBox10.Text = "144.450"
            TextBox112.Text = "2xMode"
            TextBox11.Text = "JT65A"
            TextBox114.Text = "RIG/ANT -"
            TextBoxRig1.Text = "YAESU FT-2000D" & vbCrLf & "12mH T2FD"
            TextBox116.Text = "QTH/QRA -"
            TextBox54.Text = "〒１００-０００１" & vbCrLf & "１番地" & vbCrLf & "山田 太郎"
            TextBox118.Text = "Remarks"
            TextBox15.Text = "Arigatou TNX FB QSO"
            TextBox122.Text = "QSL#"
            TextBox123.Text = "1"
            TextBox27.Text = "PM75UA"
            TextBox33.Text = "JCC"
            TextBox26.Text = "220108"
            ' TextBox261 to TextBox266 each hold a single character of the sample call sign.
            TextBox261.Text = "U"
            TextBox262.Text = "R"
            TextBox263.Text = "C"
            TextBox264.Text = "A"
            TextBox265.Text = "L"
            TextBox266.Text = "L"
            ' The four color boxes default to the color name Red. The check near the end of
            ' Form1_Load puts Red back into any of them that is empty by then.
            TextBox210.Text = "Red"
            TextBox211.Text = "Red"
            TextBox212.Text = "Red"
            TextBox213.Text = "Red"

            ' Each index must be a page that exists on its tab control. Otherwise the assignment
            ' throws, and the Catch below reports it.
            TabControl1.SelectedIndex = 0
            TabControl3.SelectedIndex = 1
            TabControl4.SelectedIndex = 1
            TabControl5.SelectedIndex = 1

            TextBox49.Text = ""
            TextBox3.Text = ""    ''受け書込はしない

        Catch ex As Exception
            ' The Catch only shows a message and does not leave the Sub, so setup continues with
            ' the folder block.
            MessageBox.Show(" Form1_Load      1_Try_1           SetUP    Error ! !              " & vbCrLf & vbCrLf & " 初期設定①Error ! ! " & " 初期登録/設定時 Error !! です。" & vbCrLf & " support@qslp.example   Mail PSE" & vbCrLf & "Error:" & ex.Message)
        End Try

    ''INIファイル設定組
        Try
            ' On the first run the QSLp folder is created, and the bundled QSLpBMP\QSLp folder is
            ' then moved into it with overwrite on. If the source folder is missing, MoveDirectory
            ' throws and the whole block goes to the Catch.
            Dim lod1 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLp")      ''BMP NAME REN Default
            If lod1 = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLp")                          '' 無ければ空Directory 作成
                My.Computer.FileSystem.MoveDirectory(MyPath_BMP & "\QSLp", MyPath_exe & "\QSLp", True)
            End If

            ' QSLpSave must exist before FileSystemWatcher1.Path is pointed at it further down,
            ' because the watcher path has to be an existing directory.
            Dim lod2 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")
            If lod2 = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLpSave")                      ''無ければ空Directory 作成
            End If

            Dim lod6 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\Email_AD")
            If lod6 = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\Email_AD")
            End If

            Dim lod7 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\MyQSL")
            If lod7 = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\MyQSL")
            End If

            ''定型QSLPファイルの無ければ書き込み
            Dim Lod10 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010p.QSLp")    ''QSLPファイル定型番号の無ければDL書込
            ' Every default file is copied only when it is missing beside the executable, so a
            ' copy that is already there is never replaced at startup.
            If Lod10 = False Then
                ' This 1010p.QSLp copy is the file that QSLpLoadAD points at before the QSLp loads
                ' below.
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010p.QSLp", MyPath_exe & "\1010p.QSLp", True)
            End If

            ''基本 QSLp
            Dim LodM As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pM.bmp")     ''Exe上にDLファイルの無ければDL
            ' This and the next four checks follow the same pattern, each for one bitmap taken
            ' from QSLpBMP.
            If LodM = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pM.bmp", MyPath_exe & "\1010pM.bmp", True) '' 無ければDL

            ''基本 ICONファイル
            Dim LodT As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pT.bmp")     ''Exe上にDLファイルの無ければDL
            If LodT = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pT.bmp", MyPath_exe & "\1010pT.bmp", True) '' 無ければDL

            Dim Lod11 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pH.bmp")    ''Exe上にDLファイルの無ければDL
            If Lod11 = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pH.bmp", MyPath_exe & "\1010pH.bmp", True) '' 無ければDL

            ''基本METER₁ICONファイル
            Dim Lod3 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD40.bmp")   ''Exe上にDLファイルの無ければDL
            If Lod3 = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD40.bmp", MyPath_exe & "\1010pD40.bmp", True) '' 無ければDL

            ''基本METER2 ICONファイル
            Dim Lod4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD42.bmp")   ''Exe上にDLファイルの無ければDL
            If Lod4 = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD42.bmp", MyPath_exe & "\1010pD42.bmp", True) '' 無ければDL

        Catch ex As Exception
            ' After the message, the same sequence runs once more. Each step checks for its folder
            ' or file first, so the steps that worked in the first attempt are skipped and only
            ' the remaining ones are tried again.
            MessageBox.Show("Form1_Load      1_Try_2       SetUP Error ! !  If you see this message,please close this software once " & vbCrLf & " Next, restart in administrator     " & vbCrLf & vbCrLf & "基本設定②で Error !! が出ました。基本画像の転送 Error !!です。" & vbCrLf & "１度SOFTを終了して「 管理者の権限 」で起動してみて下さい。" & vbCrLf & "Error:" & ex.Message)
            ' The retry mirrors the block above step for step. Any change to the folder or file
            ' list has to be made in both places.
            Try

                ''INIファイル設定組
                Dim lod1 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLp")      ''BMP NAME REN Default
                If lod1 = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLp")            '' 無ければ空Directory 作成
                    My.Computer.FileSystem.MoveDirectory(MyPath_BMP & "\QSLp", MyPath_exe & "\QSLp", True)
                End If

                Dim lod2 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")
                If lod2 = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLpSave")        ''無ければ空Directory 作成
                End If

                Dim lod6 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\Email_AD")
                If lod6 = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\Email_AD")
                End If

                Dim lod7 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\MyQSL")
                If lod7 = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\MyQSL")
                End If

                ''定型QSLPファイルの無ければ書き込み
                Dim Lod10 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010p.QSLp")    ''QSLPファイル定型番号の無ければDL書込
                If Lod10 = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010p.QSLp", MyPath_exe & "\1010p.QSLp", True)
                End If

                ''基本 QSLp
                Dim LodM As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pM.bmp")     ''Exe上にDLファイルの無ければDL
                If LodM = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pM.bmp", MyPath_exe & "\1010pM.bmp", True) '' 無ければDL

                ''基本 ICONファイル
                Dim LodT As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pT.bmp")     ''Exe上にDLファイルの無ければDL
                If LodT = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pT.bmp", MyPath_exe & "\1010pT.bmp", True) '' 無ければDL

                Dim Lod11 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pH.bmp")    ''Exe上にDLファイルの無ければDL
                If Lod11 = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pH.bmp", MyPath_exe & "\1010pH.bmp", True) '' 無ければDL

                ''基本METER₁ICONファイル
                Dim Lod3 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD40.bmp")   ''Exe上にDLファイルの無ければDL
                If Lod3 = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD40.bmp", MyPath_exe & "\1010pD40.bmp", True) '' 無ければDL

                ''基本METER2 ICONファイル
                Dim Lod4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD42.bmp")   ''Exe上にDLファイルの無ければDL
                If Lod4 = False Then My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD42.bmp", MyPath_exe & "\1010pD42.bmp", True) '' 無ければDL
            Catch ex2 As Exception
                ' A second failure is not reported again. Form1_Load goes on with the ini and the
                ' layout, as after the first message.
            End Try
        End Try

    ''人別QSLp定型
        With ComboBox3                                                                                          ''Form画面にCreate必要　DropDownList / Load
            ' Six card types are listed. SelectedIndex 1 selects Type_B as the startup choice.
            .Items.Add("Type_A")                                                                                ''QSLp1
            .Items.Add("Type_B")                                                                                ''QSLp2
            .Items.Add("Type_C")                                                                                ''QSLp3
            .Items.Add("Type_D")                                                                                ''QSLp4
            .Items.Add("Type_E")                                                                                ''QSLp5
            .Items.Add("Type_F")                                                                                ''QSLp6
            .SelectedIndex = 1                                                                                  ''初期設定 起動時Type_B
        End With


    ''INIファイル設定組
        LOAD_ini_File()
        ' The ini calls run in this order, after the default files exist and before any layout.
        ' They are outside any Try, so an exception from them is not caught in this Sub.
        LOAD_ini_SET()

    ''QSLpファイル設定組

        Me.Text = "0928-1010p                    QSLpFile = 1010p.QSLp"
        ' QSLpLoadAD is set to the 1010p.QSLp beside the executable before the two QSLp_LOAD calls
        ' that follow.
        QSLpLoadAD = MyPath_exe & "\1010p.QSLp"                                                             '' Exe上にDLファイルを設定

        QSLp_LOAD_ini()
        QSLp_LOAD_ini_SET()

    ''QSLボタン貼り付け位置
        PictureBox2.Location = New Point(Pic48X, Pic48Y)
        ' PictureBox2 and PictureBox48 share one spot. The check box sits THW_ALL pixels above it,
        ' and the up-down control sits 30 pixels to the right. For example, Pic48X = 100, Pic48Y =
        ' 200 and THW_ALL = 20 put the check box at (100,180) and the up-down at (130,200).
        PictureBox48.Location = New Point(Pic48X, Pic48Y)
        P2_CheckBox1.Location = New Point(Pic48X, Pic48Y - THW_ALL)
        P2_NumericUpDown1.Location = New Point(Pic48X + 30, Pic48Y)
        ' The loaded state of the check box decides whether LabelPic_2 or LabelPicX_2 runs. The
        ' PictureBox3, Obi1 and Obi2 groups below follow the same pattern.
        If P2_CheckBox1.Checked = True Then LabelPic_2() Else LabelPicX_2()

        PictureBox3.Location = New Point(Pic49X, Pic49Y)
        PictureBox49.Location = New Point(Pic49X, Pic49Y)
        P3_CheckBox1.Location = New Point(Pic49X, Pic49Y - THW_ALL)
        P3_NumericUpDown1.Location = New Point(Pic49X + 30, Pic49Y)
        If P3_CheckBox1.Checked = True Then LabelPic_3() Else LabelPicX_3()
        PictureBox4.Location = New Point(Pic4X, Pic4Y)
        PictureBox5.Location = New Point(Pic5X, Pic5Y)
        PictureBox6.Location = New Point(Pic6X, Pic6Y)

        PictureBox10.Location = New Point(Pic10X, Pic10Y)
        PictureBox12.Location = New Point(Pic12X, Pic12Y)
        PictureBox14.Location = New Point(Pic14X, Pic14Y)
        PictureBox16.Location = New Point(Pic16X, Pic16Y)

        PictureBox20.Location = New Point(Pic20X, Pic20Y)
        PictureBox22.Location = New Point(Pic22X, Pic22Y)
        PictureBox24.Location = New Point(Pic24X, Pic24Y)

        PictureBox51.Location = New Point(Pic51X, Pic51Y)                                 '' PictureBox51 World世界図
        ' PictureBox26 is shifted right by THW_ALL from the map, and PictureBox27 follows after
        ' PictureBox26's width plus an 8-pixel gap. For example, Pic51X = 50, THW_ALL = 20 and a
        ' width of 40 give x = 70 and x = 118.
        PictureBox26.Location = New Point(Pic51X + THW_ALL, Pic51Y)                       '' PictureBox26
        PictureBox27.Location = New Point(Pic51X + THW_ALL + PictureBox26.Width + 8, Pic51Y)
        CheckBox2.Location = New Point(Pic51X, Pic51Y - THW_ALL)                          '' PictureBox51 checkON/OFF


        PictureBox53.Location = New Point(Pic53X, Pic53Y)                                 '' PictureBox53 World世界図
        ' The PictureBox53 group copies the PictureBox51 arrangement with its own coordinates.
        PictureBox28.Location = New Point(Pic53X + THW_ALL, Pic53Y)                       '' PictureBox28
        PictureBox29.Location = New Point(Pic53X + THW_ALL + PictureBox28.Width + 8, Pic53Y)
        CheckBox3.Location = New Point(Pic53X, Pic53Y - THW_ALL)                          '' checkON/OFF

        ''最下段  MYモンゾウ ON OFF
        PictureBox33.Location = New Point(Pic33X, Pic33Y)

        PictureBox36.Location = New Point(Pic36X, Pic36Y)
        PictureBox30.Location = New Point(Pic30X, Pic30Y)
        ' Each second box is placed after the first box's current width plus a 3-pixel gap, so
        ' changing the first box's width moves the second one.
        PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)

        PictureBox34.Location = New Point(Pic34X, Pic34Y)
        PictureBox35.Location = New Point(Pic34X + PictureBox34.Width + 3, Pic34Y)

        PictureBox37.Location = New Point(Pic37X, Pic37Y)
        PictureBox38.Location = New Point(Pic38X, Pic38Y)

        PictureBox50.Location = New Point(Pic50X, Pic50Y)
        ' PictureBox40 overlays PictureBox50, with its check box and up-down placed the same way
        ' as in the PictureBox48 group.
        PictureBox40.Location = New Point(Pic50X, Pic50Y)
        Obi1_CheckBox1.Location = New Point(Pic50X, Pic50Y - THW_ALL)

        Obi1_NumericUpDown1.Location = New Point(Pic50X + 30, Pic50Y)
        If Obi1_CheckBox1.Checked = True Then LabelPic_40() Else LabelPicX_40()

        PictureBox52.Location = New Point(Pic52X, Pic52Y)
        PictureBox42.Location = New Point(Pic52X, Pic52Y)
        Obi2_CheckBox1.Location = New Point(Pic52X, Pic52Y - THW_ALL)

        Obi2_NumericUpDown1.Location = New Point(Pic52X + 30, Pic52Y)
        If Obi2_CheckBox1.Checked = True Then LabelPic_42() Else LabelPicX_42()

        PictureBox47.Location = New Point(Pic47X, Pic47Y)

    ''eQSL TXT書込組
        QSLp_LOAD_FreeRigQthTXT_TxtColor()

        ' Both calls run after all the positions are set, and outside any Try.
        Text_SearchB()                                                                                      ''paste 1921

    ''search folder set
        Try
            ' The watcher looks at every file type in QSLpSave and reacts to file and folder name
            ' changes and to writes. It does not watch subfolders unless IncludeSubdirectories is
            ' set elsewhere.
            With FileSystemWatcher1
                .EnableRaisingEvents = True       '' FileSystemWatcherを有効にする
                .Filter = "*.*"
                .NotifyFilter = IO.NotifyFilters.FileName Or
                     IO.NotifyFilters.DirectoryName Or
                     IO.NotifyFilters.LastWrite
                ' Replace maps backslashes to the platform separator. On Windows that separator is
                ' the backslash itself, so the path stays unchanged there.
                .Path = (MyPath_exe & "\QSLpSave").Replace("\", IO.Path.DirectorySeparatorChar)
            End With

            With ListBox1
                ' With Sorted on, items are kept in alphabetical order as they are added, not in
                ' insertion order.
                .ScrollAlwaysVisible = True
                .Sorted = True                                                           ''ListBox1の自動ソート、Sortedをtrue
            End With

        Catch ex As Exception
            MessageBox.Show("Form1_Load      1_Try_4" & vbCrLf & "     Error:" & ex.Message)
        End Try

        Try
            ' An empty MyT_TextBox1 after the ini loads is treated as first-time setup. The user
            ' is sent to tab index 5 once the message is confirmed.
            If MyT_TextBox1.Text = "" Then
                Dim success As DialogResult = MessageBox.Show(" My CALL ?  Pse SeuUP MyCALL & Mail? FTPup? Check ! !  " & vbCrLf & vbCrLf &
                                                                       "My CALL の登録が必要です。後、Mail? FTPup? の選択をします。" & vbCrLf &
                                                                                  "MyCALL は必ず記入して下さい。FTPup選択時はMail 設定不要です。",
                                                                                  "SetUP",
                                                                                  MessageBoxButtons.OK,
                                                                                  MessageBoxIcon.Question,
                                                                                  MessageBoxDefaultButton.Button1)
                If success = DialogResult.OK Then
                    TabControl1.SelectedIndex = 5
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Form1_Load      1_Try_5" & vbCrLf & "     Error:" & ex.Message)
        End Try


        Try
            ''QSLp文字色無ければRed設定

            If TextBox210.Text = "" Then TextBox210.Text = "Red"                         ''導入時設定
            If TextBox211.Text = "" Then TextBox211.Text = "Red"
            If TextBox212.Text = "" Then TextBox212.Text = "Red"
            If TextBox213.Text = "" Then TextBox213.Text = "Red"

            ' TextBox20 mirrors the call sign in TextBox5 as it stands after loading.
            TextBox20.Text = TextBox5.Text                                              '' URCALL

            ''JARLmebar
            JARL_CALL_SET()

        ''Tate Yoko
            QSLp_Tate_Yoko_SET()

            ' An old caption value of His is replaced by the current UR Sigs caption.
            If TextBox106.Text = "His" Then TextBox106.Text = "UR Sigs"                               ''拡張EXW 2008.09
            E_QSLp_Name = ""
            F_QSLp_Name = ""
            Url_QSLp = "http://www.qslp.example/home/QSLp/"

            ' Load reads the image before it returns, so a missing file is thrown into the Catch
            ' below. The other card box is cleared so only one orientation shows.
            If CheckBox13.Checked = True Then PictureBox18.Load((MyPath_exe & "\YokoQSLp.jpg").Replace("\", IO.Path.DirectorySeparatorChar)) : PictureBox19.Image = Nothing '' 追加起動時 YokoQSLpImageLOAD / Imageクリア
            ' If CheckBox13 and CheckBox14 are both checked, this line runs after the Yoko line
            ' and clears PictureBox18, so only the Tate image stays loaded.
            If CheckBox14.Checked = True Then PictureBox19.Load((MyPath_exe & "\TateQSLp.jpg").Replace("\", IO.Path.DirectorySeparatorChar)) : PictureBox18.Image = Nothing '' 追加起動時 TateQSLpImageLOAD / Imageクリア

            If CheckBox13.Checked = True Then
                ' In the Yoko layout the window shrinks to 885 by 440, GroupBox10 is shown at
                ' (589,2), and the tab control is hidden.
                CheckBox15.Checked = False : Me.Width = 885 : Me.Height = 440
                GroupBox10.Visible = True : GroupBox10.Location = New Point(589, 2) : CheckBox15.Location = New Point(525, 378)
                CheckBox9.Location = New Point(0, 378)
                TabControl1.Visible = False
            End If

            If CheckBox14.Checked = True Then
                ' The Tate block runs after the Yoko block, so when both boxes are checked the 705
                ' by 630 size and these positions are the ones that stay.
                CheckBox15.Checked = False : Me.Width = 705 : Me.Height = 630
                GroupBox10.Visible = True : GroupBox10.Location = New Point(404, 2) : CheckBox15.Location = New Point(340, 560)
                CheckBox9.Visible = False
                TabControl1.Visible = False
            End If

            ' The label shows the current eQSL_No. For example, eQSL_No = 12 gives eQSL_12.jpg.
            Label11.Text = "FileName =    eQSL_" & eQSL_No & ".jpg"

            ' Timers 1, 3, 4 and 5 start here at 1, 5, 2 and 3 seconds. Timer2 gets its 3-second
            ' interval but is left disabled.
            Timer1.Interval = 1000                                                                  '' milliseconds タイムアウト秒  Ava Warning
            Timer1.Enabled = True

            Timer2.Interval = 3000                                                                  '' milliseconds タイムアウト秒   eQSL表示
            Timer2.Enabled = False

            Timer3.Interval = 5000                                                                  '' milliseconds タイムアウト秒   BAND
            Timer3.Enabled = True

            Timer4.Interval = 2000                                                                  '' milliseconds タイムアウト秒  JARL自動入力機能追加
            Timer4.Enabled = True

            Timer5.Interval = 3000                                                                  '' milliseconds タイムアウト秒   from addsJARL
            Timer5.Enabled = True

            ' Refresh repaints the form immediately so the layout changes above show at once.
            Me.Refresh()

        Catch ex As Exception
            ' This is the last stage. A failure here skips any remaining timer setup and the
            ' Refresh.
            MessageBox.Show("Form1_Load      1_Try_6" & vbCrLf & "     Error:" & ex.Message)
        End Try

    End Sub
End Class
