' Holds the per-instance state of the main form. This covers folder and bitmap paths, default
' positions and style values for many picture elements, mail and log option strings, and the
' context-menu items bound to their click handlers. Every field gets its value when a Form1 is
' constructed, so paths and menu items exist before any event handler runs. Many menu items for
' different pictures are bound to one shared set of handlers, so editing such a handler changes
' every menu that points to it. Option Strict Off lets the string-typed settings below be
' converted implicitly to numbers wherever they are used.
Option Strict Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB runs the field initializers below after the implicit base-constructor call and before
    ''' this body, so InitializeComponent already sees the paths, lists and menu items set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Counters such as this one, QSLpNo and Tab1_Page start at 1 rather than 0.
    ''' </summary>
    Dim eQSL_No As Integer = 1

    ''' <summary>
    ''' Created empty with New, so items can be added at once without a null check. The suffixes 2,
    ''' 3, 40 and 42 match the Pic2, Pic3, Pic40 and Pic42 path fields below.
    ''' </summary>
    Dim list_Label_2 As New List(Of System.Windows.Forms.Label)
    Dim list_Label_3 As New List(Of System.Windows.Forms.Label)
    Dim list_Label_40 As New List(Of System.Windows.Forms.Label)
    Dim list_Label_42 As New List(Of System.Windows.Forms.Label)


    ''' <summary>
    ''' Application.StartupPath is the folder of the running executable, without a trailing
    ''' separator. It is read once per form instance at construction.
    ''' </summary>
    Dim MyPath As String = Application.StartupPath
    ''' <summary>
    ''' Resolves to the current user's local application data folder. The result does not depend on
    ''' where the program is installed, unlike MyPath.
    ''' </summary>
    Dim MyPath_Sagyou As String = System.Environment.GetFolderPath( _
                         Environment.SpecialFolder.LocalApplicationData)

    ''' <summary>
    ''' Unlike the other folder fields, Pic1_AD starts at a drive root rather than under the program
    ''' folder. It ends with a separator like them.
    ''' </summary>
    Dim Pic1_AD As String = "C:\"
    ''' <summary>
    ''' Built by concatenation with a leading backslash because StartupPath has no trailing one. For
    ''' example, a program folder X:\Prog gives X:\Prog\1010pM.bmp.
    ''' </summary>
    Dim Pic1_Jpg As String = Application.StartupPath & "\1010pM.bmp"
    ''' <summary>
    ''' The folder fields end with a backslash, so a bare file name appended with &amp; forms a full
    ''' path. Pic2 and Pic3 start out pointing at the same folder.
    ''' </summary>
    Dim Pic2_AD As String = Application.StartupPath & "\QSLp_Play\"
    Dim Pic2_Jpg As String = Application.StartupPath & "\1010pT.bmp"

    Dim Pic3_AD As String = Application.StartupPath & "\QSLp_Play\"
    Dim Pic3_Jpg As String = Application.StartupPath & "\1010pH.bmp"

    ''' <summary>
    ''' Pic40 and Pic42 share one folder. Each has its own default bitmap in the program folder.
    ''' </summary>
    Dim Pic40_AD As String = Application.StartupPath & "\QSLp_DataColor\"
    Dim Pic40_Jpg As String = Application.StartupPath & "\1010pD40.bmp"
    Dim Pic42_AD As String = Application.StartupPath & "\QSLp_DataColor\"
    Dim Pic42_Jpg As String = Application.StartupPath & "\1010pD42.bmp"

    ''' <summary>
    ''' Starts as the bare program folder with no trailing separator, unlike the *_AD folder fields.
    ''' A file name therefore needs a leading backslash when appended here.
    ''' </summary>
    Dim Pic1ColorA As String = Application.StartupPath

    Dim Tab1_Page As Integer = 1

    ''' <summary>
    ''' Fixed form-size limits of 1500 and 1000, set once per instance.
    ''' </summary>
    Dim MaxFormL As Integer = 1500
    Dim MaxFormT As Integer = 1000

    ''' <summary>
    ''' These start as empty strings, not Nothing, so members such as Length can be called before
    ''' the first assignment.
    ''' </summary>
    Dim Amoji As String = "", Bmoji As String = ""

    Dim QSLpNo As Integer = 1
    Dim TenpuTXT As String = ""
    Dim MailTenpTXT As String = ""
    ''' <summary>
    ''' Empty by default; these are text flags rather than Booleans.
    ''' </summary>
    Dim HamlogOnOff As String = "", HamlogEditON As String = ""
    ''' <summary>
    ''' Starts as a fixed year/month/day string separated by slashes. TimS starts as the
    ''' two-character text "00".
    ''' </summary>
    Dim TimYMD As String = "2013/01/23"
    Dim TimS As String = "00"

    ''' <summary>
    ''' Both start at 2.
    ''' </summary>
    Dim Xg As Integer = 2
    Dim Yg As Integer = 2

#Region "★★★ QSLp_Set 用 OnOff ★★★"
    ''' <summary>
    ''' Default captions for two tabs, kept as plain strings.
    ''' </summary>
    Dim TeikeiTabText As String = "Email_1"
    Dim FreeTabText As String = "Email_2"


    ''' <summary>
    ''' Defaults to the text Type_A.
    ''' </summary>
    Dim WakuABC As String = "Type_A"

    ''' <summary>
    ''' Six groups, A to F, follow the same pattern: X and Y start at THW_QSL, F starts at 2, and C
    ''' holds a color as a name string. Changing a default for one group does not touch the others.
    ''' The Pic47a menu item names the same six letters.
    ''' </summary>
    Dim A47X As Integer = THW_QSL
    Dim A47Y As Integer = THW_QSL
    Dim A47F As Integer = 2
    Dim A47C As String = "Red"

    Dim B47X As Integer = THW_QSL
    Dim B47Y As Integer = THW_QSL
    Dim B47F As Integer = 2
    Dim B47C As String = "Red"

    Dim C47X As Integer = THW_QSL
    Dim C47Y As Integer = THW_QSL
    Dim C47F As Integer = 2
    Dim C47C As String = "Red"

    Dim D47X As Integer = THW_QSL
    Dim D47Y As Integer = THW_QSL
    Dim D47F As Integer = 2
    Dim D47C As String = "Red"

    Dim E47X As Integer = THW_QSL
    Dim E47Y As Integer = THW_QSL
    Dim E47F As Integer = 2
    Dim E47C As String = "Red"

    Dim F47X As Integer = THW_QSL
    Dim F47Y As Integer = THW_QSL
    Dim F47F As Integer = 2
    Dim F47C As String = "Red"
#End Region

    ''' <summary>
    ''' Kept as the text "NO" rather than a Boolean, so any test on it must compare strings.
    ''' </summary>
    Dim MailTX_NO As String = "NO"
    ''' <summary>
    ''' Only the first two slots have letters, P and Q. Slots 2 to 4 start empty.
    ''' </summary>
    Dim HamlogQSL_0 As String = "P"
    Dim HamlogQSL_1 As String = "Q"
    Dim HamlogQSL_2 As String = ""
    Dim HamlogQSL_3 As String = ""
    Dim HamlogQSL_4 As String = ""

    ''' <summary>
    ''' Port numbers stored as strings and converted implicitly under Option Strict Off. They are
    ''' the standard ports 25 for SMTP, 587 for mail submission, 465 for SMTP over implicit TLS, and
    ''' 110 for POP3.
    ''' </summary>
    Dim SmtpPortNo_0 As String = "25"
    Dim SmtpPortNo_1 As String = "587"
    Dim SmtpPortNo_2 As String = "465"
    Dim Pop3PortNo_0 As String = "110"

    ''' <summary>
    ''' Both start at zero.
    ''' </summary>
    Dim DX_Msg As Integer = 0
    Dim DX_QTH As Integer = 0

    ''' <summary>
    ''' Four string slots that all start empty.
    ''' </summary>
    Dim Yobi_1 As String = ""
    Dim Yobi_2 As String = ""
    Dim Yobi_3 As String = ""
    Dim Yobi_4 As String = ""


#Region "★★★ 配列へ 位置 Set OnOff 対応 ★★★"
    ''' <summary>
    ''' Pic1 is the only position pair that starts at 0,0. Every other pair in this region starts at
    ''' THW_QSL, so all of them share one default until set individually.
    ''' </summary>
    Dim Pic1X As Integer = 0
    Dim Pic1Y As Integer = 0

    ''' <summary>
    ''' Each X/Y pair is a separate field. Moving one element means setting both of its fields.
    ''' </summary>
    Dim Pic2X As Integer = THW_QSL
    Dim Pic2Y As Integer = THW_QSL
    Dim Pic48X As Integer = THW_QSL
    Dim Pic48Y As Integer = THW_QSL

    Dim Pic3X As Integer = THW_QSL
    Dim Pic3Y As Integer = THW_QSL

    Dim Pic49X As Integer = THW_QSL
    Dim Pic49Y As Integer = THW_QSL

    Dim Pic4X As Integer = THW_QSL
    Dim Pic4Y As Integer = THW_QSL
    Dim Pic5X As Integer = THW_QSL
    Dim Pic5Y As Integer = THW_QSL
    Dim Pic6X As Integer = THW_QSL
    Dim Pic6Y As Integer = THW_QSL
    Dim Pic10X As Integer = THW_QSL
    Dim Pic10Y As Integer = THW_QSL
    Dim Pic11X As Integer = THW_QSL
    Dim Pic11Y As Integer = THW_QSL
    Dim Pic12X As Integer = THW_QSL
    Dim Pic12Y As Integer = THW_QSL
    Dim Pic13X As Integer = THW_QSL
    Dim Pic13Y As Integer = THW_QSL
    Dim Pic14X As Integer = THW_QSL
    Dim Pic14Y As Integer = THW_QSL
    Dim Pic15X As Integer = THW_QSL
    Dim Pic15Y As Integer = THW_QSL
    Dim Pic16X As Integer = THW_QSL
    Dim Pic16Y As Integer = THW_QSL
    Dim Pic17X As Integer = THW_QSL
    Dim Pic17Y As Integer = THW_QSL
    Dim Pic18X As Integer = THW_QSL
    Dim Pic18Y As Integer = THW_QSL
    Dim Pic19X As Integer = THW_QSL
    Dim Pic19Y As Integer = THW_QSL
    Dim Pic20X As Integer = THW_QSL
    Dim Pic20Y As Integer = THW_QSL
    Dim Pic21X As Integer = THW_QSL
    Dim Pic21Y As Integer = THW_QSL
    Dim Pic22X As Integer = THW_QSL
    Dim Pic22Y As Integer = THW_QSL

    Dim Pic23X As Integer = THW_QSL
    Dim Pic23Y As Integer = THW_QSL
    Dim Pic24X As Integer = THW_QSL
    Dim Pic24Y As Integer = THW_QSL
    Dim Pic25X As Integer = THW_QSL
    Dim Pic25Y As Integer = THW_QSL
    Dim Pic26X As Integer = THW_QSL
    Dim Pic26Y As Integer = THW_QSL
    Dim Pic51X As Integer = THW_QSL
    Dim Pic51Y As Integer = THW_QSL

    Dim Pic27X As Integer = THW_QSL
    Dim Pic27Y As Integer = THW_QSL
    Dim Pic28X As Integer = THW_QSL
    Dim Pic28Y As Integer = THW_QSL
    Dim Pic53X As Integer = THW_QSL
    Dim Pic53Y As Integer = THW_QSL
    Dim Pic29X As Integer = THW_QSL
    Dim Pic29Y As Integer = THW_QSL

    Dim Pic33X As Integer = THW_QSL
    Dim Pic33Y As Integer = THW_QSL
    Dim Pic36X As Integer = THW_QSL
    Dim Pic36Y As Integer = THW_QSL
    Dim Pic30X As Integer = THW_QSL
    Dim Pic30Y As Integer = THW_QSL
    Dim Pic31X As Integer = THW_QSL
    Dim Pic31Y As Integer = THW_QSL

    Dim Pic34X As Integer = THW_QSL
    Dim Pic34Y As Integer = THW_QSL
    Dim Pic35X As Integer = THW_QSL
    Dim Pic35Y As Integer = THW_QSL
    Dim Pic37X As Integer = THW_QSL
    Dim Pic37Y As Integer = THW_QSL
    Dim Pic38X As Integer = THW_QSL
    Dim Pic38Y As Integer = THW_QSL
    Dim Pic40X As Integer = THW_QSL
    Dim Pic40Y As Integer = THW_QSL
    Dim Pic50X As Integer = THW_QSL
    Dim Pic50Y As Integer = THW_QSL
    Dim Pic42X As Integer = THW_QSL
    Dim Pic42Y As Integer = THW_QSL
    Dim Pic52X As Integer = THW_QSL
    Dim Pic52Y As Integer = THW_QSL
    Dim Pic47X As Integer = THW_QSL
    Dim Pic47Y As Integer = THW_QSL
    Dim Pic61X As Integer = THW_QSL
    Dim Pic61Y As Integer = THW_QSL
    Dim Pic62X As Integer = THW_QSL
    Dim Pic62Y As Integer = THW_QSL
    Dim Pic63X As Integer = THW_QSL
    Dim Pic63Y As Integer = THW_QSL

    Dim Pic64X As Integer = THW_QSL
    Dim Pic64Y As Integer = THW_QSL
    Dim Pic65X As Integer = THW_QSL
    Dim Pic65Y As Integer = THW_QSL

    Dim Pic66X As Integer = THW_QSL
    Dim Pic66Y As Integer = THW_QSL
#End Region

    ''' <summary>
    ''' Each item uses the ToolStripMenuItem constructor that takes text, image and click handler.
    ''' Nothing means no image, and AddressOf attaches the handler to the Click event. Because a
    ''' ToolStripItem can belong to only one owner at a time, every menu gets its own item instances
    ''' even when the handlers are shared.
    ''' </summary>
    Dim Pic1_Load As New ToolStripMenuItem("Load (画像Load)", Nothing, AddressOf Pic1_Load_Click)
    Dim Pic1_Pest As New ToolStripMenuItem("Pest (貼り付け)", Nothing, AddressOf Pic1_Pest_Click)
    Dim Pic1_R90 As New ToolStripMenuItem("Right_90 (右 90 度回転)", Nothing, AddressOf Pic1_R90_Click)
    Dim Pic1_L90 As New ToolStripMenuItem("Left_90 (左 90 度回転)", Nothing, AddressOf Pic1_L90_Click)
    ''' <summary>
    ''' A row of dashes as an ordinary menu item, not a ToolStripSeparator. It can still be clicked
    ''' and raises Click to its handler.
    ''' </summary>
    Dim Pic1_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic1_Lain1A_Click)
    Dim QSLp_Check As New ToolStripMenuItem("QSL CH (確認 / 印刷)", Nothing, AddressOf QSLp_Check_Click)


    ''' <summary>
    ''' The menu text states the copy sizes. Their width-to-height ratios differ: 583/398 is about
    ''' 1.465 and 1090/720 is about 1.514.
    ''' </summary>
    Dim Copy1A As New ToolStripMenuItem("Copy (583 x 398)", Nothing, AddressOf Copy1A_Click)
    Dim CopyX412 As New ToolStripMenuItem("X412_Copy (1090 x 720)", Nothing, AddressOf CopyX412_Click)

    Dim Pic1_Lain2A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic1_Lain2A_Click)

    ''' <summary>
    ''' The two HamQSL sizes keep nearly the same shape: 800/509 is about 1.572 and 528/336 is about
    ''' 1.571. The smaller one is about 0.66 of the larger on each side (528/800 = 0.66, 336/509 ≈
    ''' 0.660).
    ''' </summary>
    Dim HamQSL_800x509 As New ToolStripMenuItem("HamQSL_800x509 SAVE", Nothing, AddressOf HamQSL_800x509_Click)
    Dim HamQSL_528x336 As New ToolStripMenuItem("HamQSL_528x336 SAVE", Nothing, AddressOf HamQSL_528x336_Click)


    ''' <summary>
    ''' Pic2 and Pic3 each have their own Load, Pest and frame-color handlers. Their menus share
    ''' captions but call separate code.
    ''' </summary>
    Dim Pic2_Load As New ToolStripMenuItem("Pic LOAD (画像 LOAD)", Nothing, AddressOf Pic2_Load_Click)
    Dim Pic2_Pest As New ToolStripMenuItem("Pic Pest (画像貼り付け)", Nothing, AddressOf Pic2_Pest_Click)
    Dim Pic2_WakuColor As New ToolStripMenuItem("Color (外枠色)", Nothing, AddressOf Pic2_WakuColor_Click)

    Dim Pic3_Load As New ToolStripMenuItem("Pic LOAD (画像 LOAD)", Nothing, AddressOf Pic3_Load_Click)
    Dim Pic3_Pest As New ToolStripMenuItem("Pic Pest (貼り付け)", Nothing, AddressOf Pic3_Pest_Click)
    Dim Pic3_WakuColor As New ToolStripMenuItem("Color (外枠色)", Nothing, AddressOf Pic3_WakuColor_Click)

    ''' <summary>
    ''' Text elements follow one pattern: an "a" item, a dash line, then b, c and d. Items c and d
    ''' carry the same caption but are bound to different handlers.
    ''' </summary>
    Dim Pic4a As New ToolStripMenuItem("Conf_編集Boxへ", Nothing, AddressOf Pic4a_Click)
    Dim Pic4_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic4_lain1A_Click)
    Dim Pic4b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic4b_Click)
    Dim Pic4c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic4c_Click)
    Dim Pic4d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic4d_Click)

    Dim Pic5a As New ToolStripMenuItem("MyCALL_編集Boxへ", Nothing, AddressOf Pic5a_Click)
    Dim Pic5_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic5_Lain1A_Click)
    Dim Pic5b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic5b_Click)
    Dim Pic5c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic5c_Click)
    Dim Pic5d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic5d_Click)

    Dim Pic6a As New ToolStripMenuItem("UrCALL_編集Boxへ", Nothing, AddressOf Pic6a_Click)
    Dim Pic6_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic6_lain1A_Click)
    Dim Pic6b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic6b_Click)
    Dim Pic6c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic6c_Click)
    Dim Pic6d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic6d_Click)

    Dim Pic10a As New ToolStripMenuItem("QSO-Data_編集Boxへ", Nothing, AddressOf Pic10a_Click)
    Dim Pic10_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic10b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic10c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic10d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    ''' <summary>
    ''' Pic12, 14, 16, 20 and 22 create their own item instances but bind every one to the Pic10
    ''' handlers. Pic10a_Click and the other Pic10 handlers therefore serve six menus.
    ''' </summary>
    Dim Pic12a As New ToolStripMenuItem("QSO-Data_編集Boxへ", Nothing, AddressOf Pic10a_Click)
    Dim Pic12_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic12b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic12c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic12d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    Dim Pic14a As New ToolStripMenuItem("QSO-Data_編集Boxへ", Nothing, AddressOf Pic10a_Click)
    Dim Pic14_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic14b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic14c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic14d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    Dim Pic16a As New ToolStripMenuItem("QSO-Data_編集Boxへ", Nothing, AddressOf Pic10a_Click)
    Dim Pic16_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic16b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic16c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic16d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    Dim Pic20a As New ToolStripMenuItem("QSO-Data_編集Boxへ", Nothing, AddressOf Pic10a_Click)
    Dim Pic20_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic20b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic20c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic20d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    Dim Pic22a As New ToolStripMenuItem("QSO-Data_編集Boxへ", Nothing, AddressOf Pic10a_Click)
    Dim Pic22_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic22b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic22c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic22d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)


    ''' <summary>
    ''' The Pic24 group has its own handler set.
    ''' </summary>
    Dim Pic24a As New ToolStripMenuItem("Remarks_編集Boxへ", Nothing, AddressOf Pic24a_Click)
    Dim Pic24_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic24_Lain1A_Click)
    Dim Pic24b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic24b_Click)
    Dim Pic24c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic24c_Click)
    Dim Pic24d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic24d_Click)

    ''' <summary>
    ''' Pic25 has a different "a" caption but is bound to the same Pic24 handlers.
    ''' </summary>
    Dim Pic25a As New ToolStripMenuItem("Remarks_Edit (編集)", Nothing, AddressOf Pic24a_Click)
    Dim Pic25_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic24_Lain1A_Click)
    Dim Pic25b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic24b_Click)
    Dim Pic25c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic24c_Click)
    Dim Pic25d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic24d_Click)

    ''' <summary>
    ''' The Pic51 group owns this handler set. Pic26 and Pic27 below reuse it.
    ''' </summary>
    Dim Pic51a As New ToolStripMenuItem("RIG/ANT_編集Boxへ", Nothing, AddressOf Pic51a_Click)
    Dim Pic51_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic51_Lain1A_Click)
    Dim Pic51b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic51b_Click)
    Dim Pic51c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic51c_Click)
    Dim Pic51d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic51d_Click)

    ''' <summary>
    ''' All five items are bound to the Pic51 handlers, not to any Pic26 handlers.
    ''' </summary>
    Dim Pic26a As New ToolStripMenuItem("RIG/ANT_編集Boxへ", Nothing, AddressOf Pic51a_Click)
    Dim Pic26_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic51_Lain1A_Click)
    Dim Pic26b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic51b_Click)
    Dim Pic26c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic51c_Click)
    Dim Pic26d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic51d_Click)


    ''' <summary>
    ''' Also bound to the Pic51 handlers, making three menus on one set.
    ''' </summary>
    Dim Pic27a As New ToolStripMenuItem("RIG/ANT_編集Boxへ", Nothing, AddressOf Pic51a_Click)
    Dim Pic27_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic51_Lain1A_Click)
    Dim Pic27b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic51b_Click)
    Dim Pic27c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic51c_Click)
    Dim Pic27d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic51d_Click)


    ''' <summary>
    ''' The Pic53 group owns this handler set. Pic28 and Pic29 below reuse it.
    ''' </summary>
    Dim Pic53a As New ToolStripMenuItem("QTH/QRA_編集Boxへ", Nothing, AddressOf Pic53a_Click)
    Dim Pic53_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic53_Lain1A_Click)
    Dim Pic53b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic53b_Click)
    Dim Pic53c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic53c_Click)
    Dim Pic53d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic53d_Click)

    ''' <summary>
    ''' The caption differs from Pic53a, but the handlers are the same Pic53 set.
    ''' </summary>
    Dim Pic28a As New ToolStripMenuItem("RTH/QRA_編集Boxへ", Nothing, AddressOf Pic53a_Click)
    Dim Pic28_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic53_Lain1A_Click)
    Dim Pic28b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic53b_Click)
    Dim Pic28c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic53c_Click)
    Dim Pic28d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic53d_Click)

    Dim Pic29a As New ToolStripMenuItem("QTH/QRA_編集Boxへ", Nothing, AddressOf Pic53a_Click)
    Dim Pic29_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic53_Lain1A_Click)
    Dim Pic29b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic53b_Click)
    Dim Pic29c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic53c_Click)
    Dim Pic29d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic53d_Click)

    ''' <summary>
    ''' Pic30 and Pic31 have only the b, c and d items, with no "a" entry or dash line. All of them
    ''' call the Pic10 handlers.
    ''' </summary>
    Dim Pic30b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic30c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic30d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    Dim Pic31b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic31c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic31d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    ''' <summary>
    ''' Pic33 and Pic36 each have a full, separate handler set.
    ''' </summary>
    Dim Pic33a As New ToolStripMenuItem("HQ_Free1_編集Boxへ", Nothing, AddressOf Pic33a_Click)
    Dim Pic33_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic33_Lain1A_Click)
    Dim Pic33b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic33b_Click)
    Dim Pic33c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic33c_Click)
    Dim Pic33d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic33d_Click)


    Dim Pic36a As New ToolStripMenuItem("HQ_Free2_編集Boxへ", Nothing, AddressOf Pic36a_Click)
    Dim Pic36_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic36_Lain1A_Click)
    Dim Pic36b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic36b_Click)
    Dim Pic36c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic36c_Click)
    Dim Pic36d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic36d_Click)

    ''' <summary>
    ''' Pic34 and Pic35 share their own Pic34a_Click for the "a" item. Their dash line and b/c/d
    ''' items fall back to the Pic10 handlers.
    ''' </summary>
    Dim Pic34a As New ToolStripMenuItem("JCC_Font編集Boxへ", Nothing, AddressOf Pic34a_Click)
    Dim Pic34_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic34b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic34c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic34d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    Dim Pic35a As New ToolStripMenuItem("JCC_Font編集Boxへ)", Nothing, AddressOf Pic34a_Click)
    Dim Pic35_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic35b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic35c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic35d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)


    ''' <summary>
    ''' Pic37 has its own "a" handler and uses the Pic10 handlers for the rest.
    ''' </summary>
    Dim Pic37a As New ToolStripMenuItem("GL_Font 編集Boxへ", Nothing, AddressOf Pic37a_Click)
    Dim Pic37_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic10_lain1A_Click)
    Dim Pic37b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic10b_Click)
    Dim Pic37c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10c_Click)
    Dim Pic37d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic10d_Click)

    ''' <summary>
    ''' Pic38 has a full, separate handler set.
    ''' </summary>
    Dim Pic38a As New ToolStripMenuItem("FreeTxt_Font編集Boxへ)", Nothing, AddressOf Pic38a_Click)
    Dim Pic38_Lain1A As New ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic38_Lain1A_Click)
    Dim Pic38b As New ToolStripMenuItem("Font_編集", Nothing, AddressOf Pic38b_Click)
    Dim Pic38c As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic38c_Click)
    Dim Pic38d As New ToolStripMenuItem("Font_枠色", Nothing, AddressOf Pic38d_Click)

    ''' <summary>
    ''' A single item with no dash line or font entries.
    ''' </summary>
    Dim Pic47a As New ToolStripMenuItem("Tab A/B/C/D/E/F_Edit (編集)", Nothing, AddressOf Pic47a_Click)

    ''' <summary>
    ''' Obi1 and Obi2 each offer only Load and Pest, each item bound to its own handler.
    ''' </summary>
    Dim Obi1_Load As New ToolStripMenuItem("LOAD (画像LOAD)", Nothing, AddressOf Obi1_Load_Click)
    Dim Obi1_Pest As New ToolStripMenuItem("Pest (貼り付け)", Nothing, AddressOf Obi1_Pest_Click)

    Dim Obi2_Load As New ToolStripMenuItem("LOAD (画像LOAD)", Nothing, AddressOf Obi2_Load_Click)
    Dim Obi2_Pest As New ToolStripMenuItem("Pest (貼り付け)", Nothing, AddressOf Obi2_Pest_Click)

End Class
