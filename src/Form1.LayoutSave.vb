' Writes the form's QSL card layout and content settings to a text file in an INI-like format, on
' every call rebuilding the file from scratch from the current state of the controls. The path
' comes from QSLpSaveAD and is kept in the shared field MyPath_QSLp_ini. Each block of the file is
' a "[Name]" header, then "Key=Value" lines, then an "[EOF]" line. Values come straight from
' control properties (locations, sizes, check states, numeric values, texts, tab indexes) and from
' the A47X…F47C form fields, turned into text by the & operator. A failure while writing shows a
' message box and closes the writer.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '######QSLp_SAVE_ini##########################################
    Private Sub QSLp_SAVE_ini()
        ' These two boxes are emptied before the writer is created, so they end up empty even if
        ' opening the file later fails.
        TextBox3.Text = ""
        TextBox49.Text = ""
        ' The target path is copied into the shared field before the file is opened, so the field
        ' holds the path of the last save attempt even when that attempt fails.
        MyPath_QSLp_ini = QSLpSaveAD
        ' The writer is created outside the Try block, so an invalid, locked or unwritable path
        ' raises its exception to the caller instead of reaching the message box below. This
        ' constructor truncates any existing file at the path and writes UTF-8 text.
        Dim sw As New System.IO.StreamWriter(MyPath_QSLp_ini)
        Try
            '---------------------------------------------------
            sw.WriteLine("[VersionQSLp]")
            ' The label text is written as is, so the file records whatever version string the
            ' form is showing at save time.
            sw.WriteLine("VersionQSLp=" & Label67.Text)
            ' Every section in this file, including this one-line version block, ends with its own
            ' "[EOF]" line instead of relying on the next header.
            sw.WriteLine("[EOF]")

            sw.WriteLine("[Picture_XY]")
            ' Locations are integer pixel coordinates relative to each box's container. For
            ' example, a PictureBox10 at (120, 45) gives the lines Pic10X=120 and Pic10Y=45.
            sw.WriteLine("Pic10X=" & PictureBox10.Location.X)
            sw.WriteLine("Pic10Y=" & PictureBox10.Location.Y)
            sw.WriteLine("Pic12X=" & PictureBox12.Location.X)
            sw.WriteLine("Pic12Y=" & PictureBox12.Location.Y)
            sw.WriteLine("Pic14X=" & PictureBox14.Location.X)
            sw.WriteLine("Pic14Y=" & PictureBox14.Location.Y)
            sw.WriteLine("Pic16X=" & PictureBox16.Location.X)
            sw.WriteLine("Pic16Y=" & PictureBox16.Location.Y)
            sw.WriteLine("Pic20X=" & PictureBox20.Location.X)
            sw.WriteLine("Pic20Y=" & PictureBox20.Location.Y)
            sw.WriteLine("Pic22X=" & PictureBox22.Location.X)
            sw.WriteLine("Pic22Y=" & PictureBox22.Location.Y)
            sw.WriteLine("Pic30X=" & PictureBox30.Location.X)
            sw.WriteLine("Pic30Y=" & PictureBox30.Location.Y)
            sw.WriteLine("Pic34X=" & PictureBox34.Location.X)
            sw.WriteLine("Pic34Y=" & PictureBox34.Location.Y)
            sw.WriteLine("Pic37X=" & PictureBox37.Location.X)
            sw.WriteLine("Pic37Y=" & PictureBox37.Location.Y)

            ' This block holds positions only, with no sizes. The sections that follow pair a
            ' location with a size or a style set.
            sw.WriteLine("[EOF]")
            '------When being opened "Picture2"---------
            sw.WriteLine("[Picture2]")
            ' The location saved here is PictureBox48's, but the size is PictureBox2's. Both go
            ' under the "[Picture2]" header.
            sw.WriteLine("Pic48X=" & PictureBox48.Location.X)
            sw.WriteLine("Pic48Y=" & PictureBox48.Location.Y)
            sw.WriteLine("Pic2SizeW=" & PictureBox2.Width)
            sw.WriteLine("Pic2SizeH=" & PictureBox2.Height)

            sw.WriteLine("[EOF]")
            '------When being opened "Picture3"---------
            sw.WriteLine("[Picture3]")
            ' This block follows the same pairing as "[Picture2]": PictureBox49's location with
            ' PictureBox3's width and height.
            sw.WriteLine("Pic49X=" & PictureBox49.Location.X)
            sw.WriteLine("Pic49Y=" & PictureBox49.Location.Y)
            sw.WriteLine("Pic3SizeW=" & PictureBox3.Width)
            sw.WriteLine("Pic3SizeH=" & PictureBox3.Height)

            sw.WriteLine("[EOF]")
            '------When being opened "Picture40"---------
            sw.WriteLine("[Picture40]")
            ' The size keys here are Pic40W/Pic40H, not the PicNSizeW/H form used in the two
            ' sections above.
            sw.WriteLine("Pic50X=" & PictureBox50.Location.X)
            sw.WriteLine("Pic50Y=" & PictureBox50.Location.Y)
            sw.WriteLine("Pic40W=" & PictureBox40.Width)
            sw.WriteLine("Pic40H=" & PictureBox40.Height)
            ' A NumericUpDown value is a Decimal. The & operator converts it with the current
            ' culture, so a value of 1.5 is written as "1.5" or "1,5" depending on the system's
            ' decimal separator.
            sw.WriteLine("S_Bar1=" & Obi1_NumericUpDown1.Value)

            sw.WriteLine("[EOF]")
            '------When being opened "Picture42"---------
            sw.WriteLine("[Picture42]")
            sw.WriteLine("Pic52X=" & PictureBox52.Location.X)
            sw.WriteLine("Pic52Y=" & PictureBox52.Location.Y)
            sw.WriteLine("Pic42W=" & PictureBox42.Width)
            sw.WriteLine("Pic42H=" & PictureBox42.Height)
            ' This mirrors S_Bar1 but reads the Obi2 control, and it sits in the "[Picture42]"
            ' block.
            sw.WriteLine("S_Bar2=" & Obi2_NumericUpDown1.Value)

            sw.WriteLine("[EOF]")
            '------全局---------
            sw.WriteLine("[ALL_Text]")
            ' Checked is a Boolean, so & writes it as "True" or "False". The same holds for every
            ' _CH key in the file.
            sw.WriteLine("ALL_CH2=" & ALL_CheckBox2.Checked)
            sw.WriteLine("ALL_A=" & ALL_NumericUpDown1.Value)
            sw.WriteLine("ALL_B=" & ALL_NumericUpDown2.Value)
            sw.WriteLine("ALL_F=" & ALL_NumericUpDown3.Value)
            sw.WriteLine("ALL_FZ=" & ALL_NumericUpDown4.Value)
            ' The ten ALL_TextBox values from _Name to _Yobi are written as raw text. The same
            ' ten-key run appears in each element section below.
            sw.WriteLine("ALL_Name=" & ALL_TextBox1.Text)
            sw.WriteLine("ALL_Size=" & ALL_TextBox2.Text)
            sw.WriteLine("ALL_Color=" & ALL_TextBox3.Text)
            sw.WriteLine("ALL_Bold=" & ALL_TextBox4.Text)
            sw.WriteLine("ALL_Italic=" & ALL_TextBox5.Text)
            sw.WriteLine("ALL_Underline=" & ALL_TextBox6.Text)
            sw.WriteLine("ALL_Style=" & ALL_TextBox7.Text)
            sw.WriteLine("ALL_BackColor=" & ALL_TextBox8.Text)
            sw.WriteLine("ALL_FutiColor=" & ALL_TextBox9.Text)
            sw.WriteLine("ALL_Yobi=" & ALL_TextBox10.Text)
            sw.WriteLine("QSL_No=" & Qsl_CheckBox1.Checked)
            sw.WriteLine("JCC_JCG=" & Jcc_CheckBox1.Checked)
            ' Calling ToString explicitly gives the same "True"/"False" text that the implicit
            ' conversion on the two lines above gives.
            sw.WriteLine("GL=" & GL_CheckBox1.Checked.ToString)

            sw.WriteLine("[EOF]")
            '-------------CQ --PictureBox4------------------
            sw.WriteLine("[Picture4]")
            ' The element sections from here down to "[Picture38]" follow one pattern: check
            ' boxes, optional text, four numeric values _A/_B/_F/_FZ, the element's PictureBox
            ' location, then the ten style texts.
            sw.WriteLine("Conf_CH1=" & Conf_CheckBox1.Checked)  'check1
            sw.WriteLine("Conf_CH2=" & Conf_CheckBox2.Checked)  'check2
            ' Any text entered in TextBox1 is written after "Conf_T=" with no escaping, so an "="
            ' in it is written through unchanged.
            sw.WriteLine("Conf_T=" & TextBox1.Text)
            sw.WriteLine("Conf_A=" & Conf_NumericUpDown1.Value)
            sw.WriteLine("Conf_B=" & Conf_NumericUpDown2.Value)
            sw.WriteLine("Conf_F=" & Conf_NumericUpDown3.Value)
            sw.WriteLine("Conf_FZ=" & Conf_NumericUpDown4.Value)
            sw.WriteLine("Pic4X=" & PictureBox4.Location.X)
            sw.WriteLine("Pic4Y=" & PictureBox4.Location.Y)
            sw.WriteLine("Conf_Name=" & Conf_TextBox1.Text)
            sw.WriteLine("Conf_Size=" & Conf_TextBox2.Text)
            sw.WriteLine("Conf_Color=" & Conf_TextBox3.Text)
            sw.WriteLine("Conf_Bold=" & Conf_TextBox4.Text)
            sw.WriteLine("Conf_Italic=" & Conf_TextBox5.Text)
            sw.WriteLine("Conf_Underline=" & Conf_TextBox6.Text)
            sw.WriteLine("Conf_Style=" & Conf_TextBox7.Text)
            sw.WriteLine("Conf_BackColor=" & Conf_TextBox8.Text)
            sw.WriteLine("Conf_FutiColor=" & Conf_TextBox9.Text)
            sw.WriteLine("Conf_Yobi=" & Conf_TextBox10.Text)

            sw.WriteLine("[EOF]")
            '------My CALL--PictureBox5---------------------
            sw.WriteLine("[Picture5]")
            ' This block has no _CH1 key. It starts at _CH2 and also writes _CH3, unlike the Conf
            ' section above.
            sw.WriteLine("MyCall_CH2=" & My_CheckBox2.Checked) 'check2
            sw.WriteLine("MyCall_CH3=" & My_CheckBox3.Checked)
            sw.WriteLine("MyCall_T1=" & MyT_TextBox1.Text)
            sw.WriteLine("MyCall_A=" & My_NumericUpDown1.Value)
            sw.WriteLine("MyCall_B=" & My_NumericUpDown2.Value)
            sw.WriteLine("MyCall_F=" & My_NumericUpDown3.Value)
            sw.WriteLine("MyCall_FZ=" & My_NumericUpDown4.Value)
            sw.WriteLine("Pic5X=" & PictureBox5.Location.X)
            sw.WriteLine("Pic5Y=" & PictureBox5.Location.Y)
            sw.WriteLine("MyCall_Name=" & My_TextBox1.Text)
            sw.WriteLine("MyCall_Size=" & My_TextBox2.Text)
            sw.WriteLine("MyCall_Color=" & My_TextBox3.Text)
            sw.WriteLine("MyCall_Bold=" & My_TextBox4.Text)
            sw.WriteLine("MyCall_Italic=" & My_TextBox5.Text)
            sw.WriteLine("MyCall_Underline=" & My_TextBox6.Text)
            sw.WriteLine("MyCall_Style=" & My_TextBox7.Text)
            sw.WriteLine("MyCall_BackColor=" & My_TextBox8.Text)
            sw.WriteLine("MyCall_FutiColor=" & My_TextBox9.Text)
            sw.WriteLine("MyCall_Yobi=" & My_TextBox10.Text)
            sw.WriteLine("[EOF]")

            '------ToUrCall--PictureBox6---------------------
            sw.WriteLine("[Picture6]")
            sw.WriteLine("ToUrCall_CH1=" & Ur_CheckBox1.Checked) 'check1
            sw.WriteLine("ToUrCall_CH2=" & Ur_CheckBox2.Checked) 'check2
            sw.WriteLine("ToUrCall_CH3=" & Ur_CheckBox3.Checked)
            ' The free text for this element comes from TextBox20, not from one of the Ur_
            ' prefixed boxes.
            sw.WriteLine("ToUrCall_T=" & TextBox20.Text)
            sw.WriteLine("ToUrCall_A=" & Ur_NumericUpDown1.Value)
            sw.WriteLine("ToUrCall_B=" & Ur_NumericUpDown2.Value)
            sw.WriteLine("ToUrCall_F=" & Ur_NumericUpDown3.Value)
            sw.WriteLine("ToUrCall_FZ=" & Ur_NumericUpDown4.Value)
            sw.WriteLine("Pic6X=" & PictureBox6.Location.X)
            sw.WriteLine("Pic6Y=" & PictureBox6.Location.Y)
            sw.WriteLine("ToUrCall_Name=" & Ur_TextBox1.Text)
            sw.WriteLine("ToUrCall_Size=" & Ur_TextBox2.Text)
            sw.WriteLine("ToUrCall_Color=" & Ur_TextBox3.Text)
            sw.WriteLine("ToUrCall_Bold=" & Ur_TextBox4.Text)
            sw.WriteLine("ToUrCall_Italic=" & Ur_TextBox5.Text)
            sw.WriteLine("ToUrCall_Underline=" & Ur_TextBox6.Text)
            sw.WriteLine("ToUrCall_Style=" & Ur_TextBox7.Text)
            sw.WriteLine("ToUrCall_BackColor=" & Ur_TextBox8.Text)
            sw.WriteLine("ToUrCall_FutiColor=" & Ur_TextBox9.Text)
            sw.WriteLine("ToUrCall_Yobi=" & Ur_TextBox10.Text)
            sw.WriteLine("[EOF]")


            '------Rem1------Rem2---PictureBox24,25----------------
            sw.WriteLine("[Picture24_25]")
            sw.WriteLine("Rem_CH1=" & Rem_CheckBox1.Checked) 'check1
            sw.WriteLine("Rem_CH2=" & Rem_CheckBox2.Checked) 'check2
            ' Two text values are written here, from TextBox118 and TextBox15, though the block
            ' stores a single location.
            sw.WriteLine("Rem_T1=" & TextBox118.Text)
            sw.WriteLine("Rem_T2=" & TextBox15.Text)
            sw.WriteLine("Rem_A=" & Rem_NumericUpDown1.Value)
            sw.WriteLine("Rem_B=" & Rem_NumericUpDown2.Value)
            sw.WriteLine("Rem_F=" & Rem_NumericUpDown3.Value)
            sw.WriteLine("Rem_FZ=" & Rem_NumericUpDown4.Value)
            ' Only PictureBox24's location is written in this block, under the keys Pic24X/Pic24Y.
            sw.WriteLine("Pic24X=" & PictureBox24.Location.X)
            sw.WriteLine("Pic24Y=" & PictureBox24.Location.Y)
            sw.WriteLine("Rem_Name=" & Rem_TextBox1.Text)
            sw.WriteLine("Rem_Size=" & Rem_TextBox2.Text)
            sw.WriteLine("Rem_Color=" & Rem_TextBox3.Text)
            sw.WriteLine("Rem_Bold=" & Rem_TextBox4.Text)
            sw.WriteLine("Rem_Italic=" & Rem_TextBox5.Text)
            sw.WriteLine("Rem_Underline=" & Rem_TextBox6.Text)
            sw.WriteLine("Rem_Style=" & Rem_TextBox7.Text)
            sw.WriteLine("Rem_BackColor=" & Rem_TextBox8.Text)
            sw.WriteLine("Rem_FutiColor=" & Rem_TextBox9.Text)
            sw.WriteLine("Rem_Yobi=" & Rem_TextBox10.Text)
            sw.WriteLine("[EOF]")


            '-----Rig_Ant1-----Rig_Ant2-- PictureBox26,27---------------
            sw.WriteLine("[Picture26_27]")
            sw.WriteLine("RigAnt_CH1=" & Rig_CheckBox1.Checked) 'check1
            sw.WriteLine("RigAnt_CH2=" & Rig_CheckBox2.Checked) 'check2
            sw.WriteLine("RigAnt_T=" & TextBox114.Text)
            sw.WriteLine("RigAnt_A=" & Rig_NumericUpDown1.Value)
            sw.WriteLine("RigAnt_B=" & Rig_NumericUpDown2.Value)
            sw.WriteLine("RigAnt_F=" & Rig_NumericUpDown3.Value)
            sw.WriteLine("RigAnt_FZ=" & Rig_NumericUpDown4.Value)
            ' The location for this block comes from PictureBox51, so its keys are Pic51X/Pic51Y,
            ' not Pic26 or Pic27.
            sw.WriteLine("Pic51X=" & PictureBox51.Location.X)
            sw.WriteLine("Pic51Y=" & PictureBox51.Location.Y)
            sw.WriteLine("RigAnt_Name=" & Rig_TextBox1.Text)
            sw.WriteLine("RigAnt_Size=" & Rig_TextBox2.Text)
            sw.WriteLine("RigAnt_Color=" & Rig_TextBox3.Text)
            sw.WriteLine("RigAnt_Bold=" & Rig_TextBox4.Text)
            sw.WriteLine("RigAnt_Italic=" & Rig_TextBox5.Text)
            sw.WriteLine("RigAnt_Underline=" & Rig_TextBox6.Text)
            sw.WriteLine("RigAnt_Style=" & Rig_TextBox7.Text)
            sw.WriteLine("RigAnt_BackColor=" & Rig_TextBox8.Text)
            sw.WriteLine("RigAnt_FutiColor=" & Rig_TextBox9.Text)
            sw.WriteLine("RigAnt_Yobi=" & Rig_TextBox10.Text)
            sw.WriteLine("[EOF]")
            '------QTH_QTH2----QRA1-QRA2 "-PictureBox28.29"---------------
            sw.WriteLine("[Picture28_29]")
            sw.WriteLine("QthQra_CH1=" & Qth_CheckBox1.Checked)   'check1
            sw.WriteLine("QthQra_CH2=" & Qth_CheckBox2.Checked)   'check2
            ' This block nests two sub-groups, HQ1_ and HQ2_, each with check states, a free text
            ' and four numeric values. These come before the QthQra style and location keys.
            sw.WriteLine("HQ1_CH1=" & HQ1_CheckBox1.Checked)      'check1
            sw.WriteLine("HQ1_CH2=" & HQ1_CheckBox2.Checked)      'check2
            sw.WriteLine("HQ1_Free1=" & HQ1_TextBox1.Text)        'free
            sw.WriteLine("HQ1_A=" & HQ1_NumericUpDown1.Value)
            sw.WriteLine("HQ1_B=" & HQ1_NumericUpDown2.Value)
            sw.WriteLine("HQ1_F=" & HQ1_NumericUpDown3.Value)
            sw.WriteLine("HQ1_FZ=" & HQ1_NumericUpDown4.Value)

            sw.WriteLine("HQ2_CH1=" & HQ2_CheckBox1.Checked)      'check1
            sw.WriteLine("HQ2_CH2=" & HQ2_CheckBox2.Checked)      'check2
            sw.WriteLine("HQ2_Free1=" & HQ2_TextBox1.Text)       'free

            sw.WriteLine("HQ2_A=" & HQ2_NumericUpDown1.Value)
            sw.WriteLine("HQ2_B=" & HQ2_NumericUpDown2.Value)
            sw.WriteLine("HQ2_F=" & HQ2_NumericUpDown3.Value)
            sw.WriteLine("HQ2_FZ=" & HQ2_NumericUpDown4.Value)
            ' This key is read from the same check box as HQ2_CH1, so the two lines always carry
            ' the same value.
            sw.WriteLine("Ur_QTH_CH=" & HQ2_CheckBox1.Checked)     'check1
            sw.WriteLine("QthQra_T=" & TextBox116.Text)
            sw.WriteLine("QthQra_A=" & Qth_NumericUpDown1.Value)
            sw.WriteLine("QthQra_B=" & Qth_NumericUpDown2.Value)
            sw.WriteLine("QthQra_F=" & Qth_NumericUpDown3.Value)
            sw.WriteLine("QthQra_FZ=" & Qth_NumericUpDown4.Value)
            ' The location for the QTH/QRA block comes from PictureBox53.
            sw.WriteLine("Pic53X=" & PictureBox53.Location.X)
            sw.WriteLine("Pic53Y=" & PictureBox53.Location.Y)
            sw.WriteLine("QthQra_Name=" & Qth_TextBox1.Text)
            sw.WriteLine("QthQra_Size=" & Qth_TextBox2.Text)
            sw.WriteLine("QthQra_Color=" & Qth_TextBox3.Text)
            sw.WriteLine("QthQra_Bold=" & Qth_TextBox4.Text)
            sw.WriteLine("QthQra_Italic=" & Qth_TextBox5.Text)
            sw.WriteLine("QthQra_Underline=" & Qth_TextBox6.Text)
            sw.WriteLine("QthQra_Style=" & Qth_TextBox7.Text)
            sw.WriteLine("QthQra_BackColor=" & Qth_TextBox8.Text)
            sw.WriteLine("QthQra_FutiColor=" & Qth_TextBox9.Text)
            sw.WriteLine("QthQra_Yobi=" & Qth_TextBox10.Text)
            sw.WriteLine("[EOF]")

            '-------FreeTextMsg1-----------------
            sw.WriteLine("[Picture38]")
            ' This block has no text key of its own. The message body is written later in the
            ' "[FreeTMsg_1]" section.
            sw.WriteLine("F1_CH1=" & F1_CheckBox1.Checked)    'check1
            sw.WriteLine("F1_CH2=" & F1_CheckBox2.Checked)    'check2
            sw.WriteLine("F1_A=" & F1_NumericUpDown1.Value)
            sw.WriteLine("F1_B=" & F1_NumericUpDown2.Value)
            sw.WriteLine("F1_F=" & F1_NumericUpDown3.Value)
            sw.WriteLine("F1_FZ=" & F1_NumericUpDown4.Value)
            sw.WriteLine("Pic38X=" & PictureBox38.Location.X)
            sw.WriteLine("Pic38Y=" & PictureBox38.Location.Y)
            sw.WriteLine("F1_Name=" & F1_TextBox1.Text)
            sw.WriteLine("F1_Size=" & F1_TextBox2.Text)
            sw.WriteLine("F1_Color=" & F1_TextBox3.Text)
            sw.WriteLine("F1_Bold=" & F1_TextBox4.Text)
            sw.WriteLine("F1_Italic=" & F1_TextBox5.Text)
            sw.WriteLine("F1_Underline=" & F1_TextBox6.Text)
            sw.WriteLine("F1_Style=" & F1_TextBox7.Text)
            sw.WriteLine("F1_BackColor=" & F1_TextBox8.Text)
            sw.WriteLine("F1_FutiColor=" & F1_TextBox9.Text)
            sw.WriteLine("F1_Yobi=" & F1_TextBox10.Text)
            sw.WriteLine("[EOF]")

            'QSO WAKU
            sw.WriteLine("[QsoWaku]")
            ' ComboBox3's current text is saved as shown, whether or not it matches an item in the
            ' list.
            sw.WriteLine("WakuABC=" & ComboBox3.Text)
            sw.WriteLine("Pic47X=" & PictureBox47.Location.X)
            sw.WriteLine("Pic47Y=" & PictureBox47.Location.Y)
            ' From here on the values come from form fields, not controls. There are six letter
            ' groups, A to F, each written as X, Y, F and C in that order, giving 24 lines after
            ' the PictureBox47 location.
            sw.WriteLine("A47X=" & A47X)
            sw.WriteLine("A47Y=" & A47Y)
            sw.WriteLine("A47F=" & A47F)
            sw.WriteLine("A47C=" & A47C)
            sw.WriteLine("B47X=" & B47X)
            sw.WriteLine("B47Y=" & B47Y)
            sw.WriteLine("B47F=" & B47F)
            sw.WriteLine("B47C=" & B47C)
            sw.WriteLine("C47X=" & C47X)
            sw.WriteLine("C47Y=" & C47Y)
            sw.WriteLine("C47F=" & C47F)
            sw.WriteLine("C47C=" & C47C)
            sw.WriteLine("D47X=" & D47X)
            sw.WriteLine("D47Y=" & D47Y)
            sw.WriteLine("D47F=" & D47F)
            sw.WriteLine("D47C=" & D47C)
            sw.WriteLine("E47X=" & E47X)
            sw.WriteLine("E47Y=" & E47Y)
            sw.WriteLine("E47F=" & E47F)
            sw.WriteLine("E47C=" & E47C)
            sw.WriteLine("F47X=" & F47X)
            sw.WriteLine("F47Y=" & F47Y)
            sw.WriteLine("F47F=" & F47F)
            sw.WriteLine("F47C=" & F47C)
            sw.WriteLine("[EOF]")
            '------QSL内容--------------
            sw.WriteLine("[QSO_Data]")
            ' The next six values are taken from the QSO data boxes exactly as typed, with no date
            ' or time formatting applied here.
            sw.WriteLine("ToRadio=" & Me.TextBox100.Text)
            sw.WriteLine("DATE=" & Me.TextBox102.Text)
            sw.WriteLine("TIME=" & Me.TextBox104.Text)
            sw.WriteLine("UrRST=" & Me.TextBox106.Text)
            sw.WriteLine("BAND=" & Me.TextBox110.Text)
            ' This key begins with a digit. The writer accepts that, since keys are plain text
            ' before "=".
            sw.WriteLine("2xMODE=" & Me.TextBox112.Text)
            sw.WriteLine("[EOF]")
            '------QSO 附内容--------------
            sw.WriteLine("[QSO_DataX]")
            ' SelectedIndex is zero-based, so the first tab is saved as 0. It is -1 when no tab is
            ' selected.
            sw.WriteLine("RIG_ANT_P=" & TabControl4.SelectedIndex)
            sw.WriteLine("QTH_QRA_P=" & TabControl5.SelectedIndex)
            sw.WriteLine("[EOF]")
            '-------QSLp_Tate_Yoko-----
            sw.WriteLine("[QSLp_Tate_Yoko]")
            ' Both orientation check states are saved separately. Nothing here forces exactly one
            ' of them to be True.
            sw.WriteLine("QSLp_Yoko_CH=" & CheckBox13.Checked)
            sw.WriteLine("QSLp_Tate_CH=" & CheckBox14.Checked)
            sw.WriteLine("[EOF]")
            '-------TempJpg-----------------------------
            sw.WriteLine("[TempJpg]")
            ' This block holds four independent check states, one per image or band option.
            sw.WriteLine("P2_CH=" & P2_CheckBox1.Checked)
            sw.WriteLine("P3_CH=" & P3_CheckBox1.Checked)
            sw.WriteLine("Obi1_CH=" & Obi1_CheckBox1.Checked)
            sw.WriteLine("Obi2_CH=" & Obi2_CheckBox1.Checked)
            sw.WriteLine("[EOF]")

            '-------QSLp边框-----------------------------
            sw.WriteLine("[QSLp_Waku]")
            ' The width values are Decimals and follow the same culture-dependent formatting as
            ' the other numeric keys. The colors are whatever text the three colour boxes hold.
            sw.WriteLine("MgazouWaku=" & CheckBox18.Checked)
            sw.WriteLine("MgazouWakuColor=" & TextBox210.Text)
            sw.WriteLine("MgazouWakuHaba=" & NumericUpDown1.Value)
            sw.WriteLine("P2_WakuColor=" & TextBox211.Text)
            sw.WriteLine("P2_WakuHaba=" & P2_NumericUpDown1.Value)
            sw.WriteLine("P3_WakuColor=" & TextBox212.Text)
            sw.WriteLine("P3_WakuHaba=" & P3_NumericUpDown1.Value)


            sw.WriteLine("[EOF]")

            '----------------------------
            'RIG_ANT_1_6
            sw.WriteLine("[RIG_ANT_1]")
            ' Each of the six RIG_ANT blocks ends its value with "#", so a box holding several
            ' lines stays one value up to that mark. Unlike FreeTMsg_1, the text is not scanned
            ' for "=".
            sw.WriteLine("RIG_ANT_1=" & Me.TextBoxRig1.Text & "#")
            sw.WriteLine("[EOF]")
            ' Every box gets its own section with a numbered header and a matching numbered key,
            ' here "[RIG_ANT_2]" with RIG_ANT_2.
            sw.WriteLine("[RIG_ANT_2]")
            sw.WriteLine("RIG_ANT_2=" & Me.TextBoxRig2.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[RIG_ANT_3]")
            sw.WriteLine("RIG_ANT_3=" & Me.TextBoxRig3.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[RIG_ANT_4]")
            sw.WriteLine("RIG_ANT_4=" & Me.TextBoxRig4.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[RIG_ANT_5]")
            sw.WriteLine("RIG_ANT_5=" & Me.TextBoxRig5.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[RIG_ANT_6]")
            ' The sixth and last rig/antenna box, TextBoxRig6, is written in the same
            ' "#"-terminated form.
            sw.WriteLine("RIG_ANT_6=" & Me.TextBoxRig6.Text & "#")
            sw.WriteLine("[EOF]")

            '----------------------------
            'Free_TextBox1

            sw.WriteLine("[FreeTMsg_1]")
            ' As with the RIG_ANT sections, a trailing "#" closes this value, so multi-line free
            ' text stays within one section. "=" is written as "≒", as Text_SearchA does, so the
            ' loader does not cut the text there.
            sw.WriteLine("FreeTMsg_1=" & Me.Free_TextBox1.Text.Replace("=", "≒") & "#")
            ' This closes the single free-text block. The QTH/QRA boxes follow in the same
            ' one-section-per-box form as the rig boxes.
            sw.WriteLine("[EOF]")

            '--------------------------
            'QTH_QRA_1_5_BOX
            sw.WriteLine("[QTH_QRA_1]")
            ' The five QTH/QRA values come from TextBox54–57 and then TextBox3, each closed with
            ' "#" like the rig blocks.
            sw.WriteLine("QTH_QRA_1=" & Me.TextBox54.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[QTH_QRA_2]")
            sw.WriteLine("QTH_QRA_2=" & Me.TextBox55.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[QTH_QRA_3]")
            sw.WriteLine("QTH_QRA_3=" & Me.TextBox56.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[QTH_QRA_4]")
            sw.WriteLine("QTH_QRA_4=" & Me.TextBox57.Text & "#")
            sw.WriteLine("[EOF]")
            sw.WriteLine("[QTH_QRA_5]")
            ' TextBox3 was cleared at the start of this method, so this line writes whatever the
            ' box holds after that.
            sw.WriteLine("QTH_QRA_5=" & Me.TextBox3.Text & "#")
            sw.WriteLine("[EOF]")

            ' Close flushes the buffered text to disk and releases the file. Until this runs, part
            ' of the output may still sit only in memory. Dispose after Close has no further
            ' effect on the file.
            sw.Close()
            sw.Dispose()
        Catch ex As Exception
            ' The message gives only the exception text. The method then returns normally, so
            ' callers get no sign that the save failed.
            MessageBox.Show("QSLp_SAVE_B        Error !!               " + vbCrLf + "Error:" + ex.Message)
            ' The file was truncated when the writer was created, so closing here leaves a partial
            ' file containing every section written before the failure.
            sw.Close()
            sw.Dispose()
        End Try
    End Sub
End Class
