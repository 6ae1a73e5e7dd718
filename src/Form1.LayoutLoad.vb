' Loads a saved layout file of key=value lines into this form, skipping "[" section lines and
' applying each known key to a field or control. Most keys set one value, but the RIG_ANT,
' FreeTMsg and QTH_QRA keys rebuild multi-line text through the shared Bmoji accumulator: each
' such key writes the lines gathered so far into a text box, then starts a new block with its own
' value. Lines that match no key are appended to Bmoji as continuation lines. When reading ends, a
' version label that differs from EndVerQSLp makes the code rename the old file in MyPath_exe and
' call QSLp_SAVE_ini to write a fresh one. A "file not found" error also leads to QSLp_SAVE_ini,
' while any other error quietly ends the load and keeps the values already applied.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "QSLp save_SSStv"

    Private Sub QSLp_LOAD_ini()

        ' Name that an outdated layout file is renamed to in the version-upgrade step; it is not
        ' used while reading.
        Dim MyPath_QSLp As String = "1010p_Ver2xxxxxxx.QSLp"
        ' Starts as Nothing so the Finally block can tell whether the constructor ever opened the
        ' file.
        Dim objReader As System.IO.StreamReader = Nothing
        Dim LineBuf As String
        ' The preset size does not matter, because Split replaces this array on each line; index 1
        ' exists only if the line contains "=".
        Dim StringList() As String = New String(256) {}
        ' Only the text between the first and second "=" becomes the value, so "ALL_Name=a=b"
        ' loads "a" and the rest is lost.
        Dim MyDelimiter As String = "="

        Try

            ' The path comes from QSLpLoadAD and is also kept in MyPath_QSLp_ini; a missing file
            ' throws here and is handled in the Catch below.
            MyPath_QSLp_ini = QSLpLoadAD
            objReader = New System.IO.StreamReader(MyPath_QSLp_ini)

            ' Peek returns -1 at end of stream, so ReadLine never returns Nothing inside the loop.
            Do While objReader.Peek() > -1
                LineBuf = objReader.ReadLine()

                ' Section header lines are skipped. An empty line is not skipped: it splits to one
                ' empty key, reaches Case Else, and adds an empty line to Bmoji.
                If Mid(LineBuf, 1, 1) = "[" Then
                    Continue Do
                End If

                ' A line without "=" gives a one-element array, so any named key below that reads
                ' StringList(1) throws and ends the whole load through the Catch; only Case Else
                ' can take such a line.
                StringList = LineBuf.Split(MyDelimiter)

                Select Case StringList(0)

                    ' The version read here stays in Label67 and is compared with EndVerQSLp after
                    ' the loop; if the key is missing, the label keeps its earlier text.
                    Case "VersionQSLp"
                        Label67.Text = StringList(1)

                    ' These Pic..X/Y pairs are only stored in fields, not applied to controls
                    ' here, and the text relies on implicit conversion to each field's type.
                    Case "Pic10X"
                        Pic10X = StringList(1)
                    Case "Pic10Y"
                        Pic10Y = StringList(1)
                    Case "Pic12X"
                        Pic12X = StringList(1)
                    Case "Pic12Y"
                        Pic12Y = StringList(1)
                    Case "Pic14X"
                        Pic14X = StringList(1)
                    Case "Pic14Y"
                        Pic14Y = StringList(1)
                    Case "Pic16X"
                        Pic16X = StringList(1)
                    Case "Pic16Y"
                        Pic16Y = StringList(1)

                    Case "Pic20X"
                        Pic20X = StringList(1)
                    Case "Pic20Y"
                        Pic20Y = StringList(1)
                    Case "Pic22X"
                        Pic22X = StringList(1)
                    Case "Pic22Y"
                        Pic22Y = StringList(1)
                    Case "Pic30X"
                        Pic30X = StringList(1)
                    Case "Pic30Y"
                        Pic30Y = StringList(1)
                    Case "Pic34X"
                        Pic34X = StringList(1)
                    Case "Pic34Y"
                        Pic34Y = StringList(1)
                    Case "Pic37X"
                        Pic37X = StringList(1)
                    Case "Pic37Y"
                        Pic37Y = StringList(1)
                    Case "Pic48X"
                        Pic48X = StringList(1)
                    Case "Pic48Y"
                        Pic48Y = StringList(1)

                    Case "Pic2SizeW"
                        ' Size keys act on the controls directly; text that is not a whole number
                        ' throws an InvalidCastException, which stops the load at this line.
                        PictureBox2.Width = StringList(1)
                    Case "Pic2SizeH"
                        PictureBox2.Height = StringList(1)

                    Case "Pic49X"
                        Pic49X = StringList(1)
                    Case "Pic49Y"
                        Pic49Y = StringList(1)

                    Case "Pic3SizeW"
                        PictureBox3.Width = StringList(1)
                    Case "Pic3SizeH"
                        PictureBox3.Height = StringList(1)

                    Case "Pic50X"
                        Pic50X = StringList(1)
                    Case "Pic50Y"
                        Pic50Y = StringList(1)

                    Case "Pic40W"
                        PictureBox40.Width = StringList(1)
                    Case "Pic40H"
                        PictureBox40.Height = StringList(1)

                    Case "S_Bar1"
                        ' CInt rounds a fractional value to even ("2.5" gives 2), and a value
                        ' outside the NumericUpDown Minimum..Maximum range throws
                        ' ArgumentOutOfRangeException.
                        Obi1_NumericUpDown1.Value = CInt(StringList(1))

                    Case "Pic52X"
                        Pic52X = StringList(1)
                    Case "Pic52Y"
                        Pic52Y = StringList(1)

                    Case "Pic42W"
                        PictureBox42.Width = StringList(1)
                    Case "Pic42H"
                        PictureBox42.Height = StringList(1)

                    Case "S_Bar2"
                        Obi2_NumericUpDown1.Value = CInt(StringList(1))

                        '\\\\\\\\\\ ALL
                    Case "ALL_CH2"
                        ' Checked needs text that converts to Boolean, such as "True" or "False";
                        ' other text throws and stops the load.
                        ALL_CheckBox2.Checked = StringList(1)
                    Case "ALL_A"
                        ' The A, B, F and FZ values of each group are converted implicitly to
                        ' Decimal and must lie within that control's Minimum and Maximum, or the
                        ' load stops here.
                        ALL_NumericUpDown1.Value = StringList(1)
                    Case "ALL_B"
                        ALL_NumericUpDown2.Value = StringList(1)
                    Case "ALL_F"
                        ALL_NumericUpDown3.Value = StringList(1)
                    Case "ALL_FZ"
                        ALL_NumericUpDown4.Value = StringList(1)

                    Case "ALL_Name"
                        ' Font attributes are kept as plain text in these ten boxes per group;
                        ' nothing here checks or converts them.
                        ALL_TextBox1.Text = StringList(1)
                    Case "ALL_Size"
                        ALL_TextBox2.Text = StringList(1)
                    Case "ALL_Color"
                        ALL_TextBox3.Text = StringList(1)
                    Case "ALL_Bold"
                        ALL_TextBox4.Text = StringList(1)
                    Case "ALL_Italic"
                        ALL_TextBox5.Text = StringList(1)
                    Case "ALL_Underline"
                        ALL_TextBox6.Text = StringList(1)
                    Case "ALL_Style"
                        ALL_TextBox7.Text = StringList(1)
                    Case "ALL_BackColor"
                        ALL_TextBox8.Text = StringList(1)
                    Case "ALL_FutiColor"
                        ALL_TextBox9.Text = StringList(1)
                    Case "ALL_Yobi"
                        ALL_TextBox10.Text = StringList(1)

                    Case "QSL_No"
                        ' The QSL_No, JCC_JCG and GL keys each set one check box, using the same
                        ' Boolean conversion as the other flags.
                        Qsl_CheckBox1.Checked = StringList(1)

                    Case "JCC_JCG"
                        Jcc_CheckBox1.Checked = StringList(1)

                    Case "GL"
                        GL_CheckBox1.Checked = StringList(1)

                    Case "Conf_CH1"
                        Conf_CheckBox1.Checked = StringList(1)
                    Case "Conf_CH2"
                        Conf_CheckBox2.Checked = StringList(1)
                    Case "Conf_T"
                        ' This unprefixed TextBox1 holds the Conf group's text, set apart from the
                        ' ten Conf_TextBox font fields below.
                        TextBox1.Text = StringList(1)

                    Case "Conf_A"
                        Conf_NumericUpDown1.Value = StringList(1)
                    Case "Conf_B"
                        Conf_NumericUpDown2.Value = StringList(1)
                    Case "Conf_F"
                        Conf_NumericUpDown3.Value = StringList(1)
                    Case "Conf_FZ"
                        Conf_NumericUpDown4.Value = StringList(1)

                    Case "Pic4X"
                        ' Stored in a field like the other Pic pairs; it is not applied to a
                        ' control here.
                        Pic4X = StringList(1)
                    Case "Pic4Y"
                        Pic4Y = StringList(1)

                    Case "Conf_Name"
                        Conf_TextBox1.Text = StringList(1)
                    Case "Conf_Size"
                        Conf_TextBox2.Text = StringList(1)
                    Case "Conf_Color"
                        Conf_TextBox3.Text = StringList(1)
                    Case "Conf_Bold"
                        Conf_TextBox4.Text = StringList(1)
                    Case "Conf_Italic"
                        Conf_TextBox5.Text = StringList(1)
                    Case "Conf_Underline"
                        Conf_TextBox6.Text = StringList(1)
                    Case "Conf_Style"
                        Conf_TextBox7.Text = StringList(1)
                    Case "Conf_BackColor"
                        Conf_TextBox8.Text = StringList(1)
                    Case "Conf_FutiColor"
                        Conf_TextBox9.Text = StringList(1)
                    Case "Conf_Yobi"
                        Conf_TextBox10.Text = StringList(1)

                    Case "MyCall_CH2"
                        ' The MyCall group has CH2 and CH3 flags but no CH1 key; an unknown key
                        ' such as "MyCall_CH1" would go to Case Else and become text in Bmoji.
                        My_CheckBox2.Checked = StringList(1)

                    Case "MyCall_CH3"
                        My_CheckBox3.Checked = StringList(1)

                    Case "MyCall_T1"
                        MyT_TextBox1.Text = StringList(1)

                    Case "MyCall_A"
                        My_NumericUpDown1.Value = StringList(1)
                    Case "MyCall_B"
                        My_NumericUpDown2.Value = StringList(1)
                    Case "MyCall_F"
                        My_NumericUpDown3.Value = StringList(1)
                    Case "MyCall_FZ"
                        My_NumericUpDown4.Value = StringList(1)

                    Case "Pic5X"
                        Pic5X = StringList(1)
                    Case "Pic5Y"
                        Pic5Y = StringList(1)

                    Case "MyCall_Name"
                        My_TextBox1.Text = StringList(1)
                    Case "MyCall_Size"
                        My_TextBox2.Text = StringList(1)
                    Case "MyCall_Color"
                        My_TextBox3.Text = StringList(1)
                    Case "MyCall_Bold"
                        My_TextBox4.Text = StringList(1)
                    Case "MyCall_Italic"
                        My_TextBox5.Text = StringList(1)
                    Case "MyCall_Underline"
                        My_TextBox6.Text = StringList(1)
                    Case "MyCall_Style"
                        My_TextBox7.Text = StringList(1)
                    Case "MyCall_BackColor"
                        My_TextBox8.Text = StringList(1)
                    Case "MyCall_FutiColor"
                        My_TextBox9.Text = StringList(1)
                    Case "MyCall_Yobi"
                        My_TextBox10.Text = StringList(1)

                    Case "ToUrCall_CH1"
                        Ur_CheckBox1.Checked = StringList(1)
                    Case "ToUrCall_CH2"
                        Ur_CheckBox2.Checked = StringList(1)
                    Case "ToUrCall_CH3"
                        Ur_CheckBox3.Checked = StringList(1)
                    Case "ToUrCall_T"
                        ' The ToUrCall text goes to TextBox20, which the group prefix does not
                        ' suggest.
                        TextBox20.Text = StringList(1)

                    Case "ToUrCall_A"
                        Ur_NumericUpDown1.Value = StringList(1)
                    Case "ToUrCall_B"
                        Ur_NumericUpDown2.Value = StringList(1)
                    Case "ToUrCall_F"
                        Ur_NumericUpDown3.Value = StringList(1)
                    Case "ToUrCall_FZ"
                        Ur_NumericUpDown4.Value = StringList(1)

                    Case "Pic6X"
                        Pic6X = StringList(1)
                    Case "Pic6Y"
                        Pic6Y = StringList(1)

                    Case "ToUrCall_Name"
                        Ur_TextBox1.Text = StringList(1)
                    Case "ToUrCall_Size"
                        Ur_TextBox2.Text = StringList(1)
                    Case "ToUrCall_Color"
                        Ur_TextBox3.Text = StringList(1)
                    Case "ToUrCall_Bold"
                        Ur_TextBox4.Text = StringList(1)
                    Case "ToUrCall_Italic"
                        Ur_TextBox5.Text = StringList(1)
                    Case "ToUrCall_Underline"
                        Ur_TextBox6.Text = StringList(1)
                    Case "ToUrCall_Style"
                        Ur_TextBox7.Text = StringList(1)
                    Case "ToUrCall_BackColor"
                        Ur_TextBox8.Text = StringList(1)
                    Case "ToUrCall_FutiColor"
                        Ur_TextBox9.Text = StringList(1)
                    Case "ToUrCall_Yobi"
                        Ur_TextBox10.Text = StringList(1)

                    Case "Rem_CH1"
                        Rem_CheckBox1.Checked = StringList(1)
                    Case "Rem_CH2"
                        Rem_CheckBox2.Checked = StringList(1)

                    Case "Rem_T1"
                        ' The Rem group loads two free texts, into TextBox118 and TextBox15.
                        TextBox118.Text = StringList(1)
                    Case "Rem_T2"
                        TextBox15.Text = StringList(1)

                    Case "Rem_A"
                        Rem_NumericUpDown1.Value = StringList(1)
                    Case "Rem_B"
                        Rem_NumericUpDown2.Value = StringList(1)
                    Case "Rem_F"
                        Rem_NumericUpDown3.Value = StringList(1)
                    Case "Rem_FZ"
                        Rem_NumericUpDown4.Value = StringList(1)

                    Case "Pic24X"
                        Pic24X = StringList(1)
                    Case "Pic24Y"
                        Pic24Y = StringList(1)

                    Case "Rem_Name"
                        Rem_TextBox1.Text = StringList(1)
                    Case "Rem_Size"
                        Rem_TextBox2.Text = StringList(1)
                    Case "Rem_Color"
                        Rem_TextBox3.Text = StringList(1)
                    Case "Rem_Bold"
                        Rem_TextBox4.Text = StringList(1)
                    Case "Rem_Italic"
                        Rem_TextBox5.Text = StringList(1)
                    Case "Rem_Underline"
                        Rem_TextBox6.Text = StringList(1)
                    Case "Rem_Style"
                        Rem_TextBox7.Text = StringList(1)
                    Case "Rem_BackColor"
                        Rem_TextBox8.Text = StringList(1)
                    Case "Rem_FutiColor"
                        Rem_TextBox9.Text = StringList(1)
                    Case "Rem_Yobi"
                        Rem_TextBox10.Text = StringList(1)

                    Case "RigAnt_CH1"
                        Rig_CheckBox1.Checked = StringList(1)
                    Case "RigAnt_CH2"
                        Rig_CheckBox2.Checked = StringList(1)

                    Case "RigAnt_T"
                        TextBox114.Text = StringList(1)

                    Case "RigAnt_A"
                        Rig_NumericUpDown1.Value = StringList(1)
                    Case "RigAnt_B"
                        Rig_NumericUpDown2.Value = StringList(1)
                    Case "RigAnt_F"
                        Rig_NumericUpDown3.Value = StringList(1)
                    Case "RigAnt_FZ"
                        Rig_NumericUpDown4.Value = StringList(1)

                    Case "Pic51X"
                        Pic51X = StringList(1)
                    Case "Pic51Y"
                        Pic51Y = StringList(1)

                    Case "RigAnt_Name"
                        Rig_TextBox1.Text = StringList(1)
                    Case "RigAnt_Size"
                        Rig_TextBox2.Text = StringList(1)
                    Case "RigAnt_Color"
                        Rig_TextBox3.Text = StringList(1)
                    Case "RigAnt_Bold"
                        Rig_TextBox4.Text = StringList(1)
                    Case "RigAnt_Italic"
                        Rig_TextBox5.Text = StringList(1)
                    Case "RigAnt_Underline"
                        Rig_TextBox6.Text = StringList(1)
                    Case "RigAnt_Style"
                        Rig_TextBox7.Text = StringList(1)
                    Case "RigAnt_BackColor"
                        Rig_TextBox8.Text = StringList(1)
                    Case "RigAnt_FutiColor"
                        Rig_TextBox9.Text = StringList(1)
                    Case "RigAnt_Yobi"
                        Rig_TextBox10.Text = StringList(1)

                    Case "QthQra_CH1"
                        Qth_CheckBox1.Checked = StringList(1)
                    Case "QthQra_CH2"
                        Qth_CheckBox2.Checked = StringList(1)

                    Case "HQ1_CH1"
                        ' HQ1 and HQ2 share the QthQra font settings, since they have no Name or
                        ' Color keys of their own here.
                        HQ1_CheckBox1.Checked = StringList(1)
                    Case "HQ1_CH2"
                        HQ1_CheckBox2.Checked = StringList(1)
                    Case "HQ1_Free1"
                        HQ1_TextBox1.Text = StringList(1)
                    Case "HQ1_A"
                        HQ1_NumericUpDown1.Value = StringList(1)
                    Case "HQ1_B"
                        HQ1_NumericUpDown2.Value = StringList(1)
                    Case "HQ1_F"
                        HQ1_NumericUpDown3.Value = StringList(1)
                    Case "HQ1_FZ"
                        HQ1_NumericUpDown4.Value = StringList(1)

                    Case "HQ2_CH1"
                        HQ2_CheckBox1.Checked = StringList(1)
                    Case "HQ2_CH2"
                        HQ2_CheckBox2.Checked = StringList(1)
                    Case "HQ2_Free1"
                        HQ2_TextBox1.Text = StringList(1)
                    Case "HQ2_A"
                        HQ2_NumericUpDown1.Value = StringList(1)
                    Case "HQ2_B"
                        HQ2_NumericUpDown2.Value = StringList(1)
                    Case "HQ2_F"
                        HQ2_NumericUpDown3.Value = StringList(1)
                    Case "HQ2_FZ"
                        HQ2_NumericUpDown4.Value = StringList(1)

                    Case "QthQra_T"
                        TextBox116.Text = StringList(1)

                    Case "QthQra_A"
                        Qth_NumericUpDown1.Value = StringList(1)
                    Case "QthQra_B"
                        Qth_NumericUpDown2.Value = StringList(1)
                    Case "QthQra_F"
                        Qth_NumericUpDown3.Value = StringList(1)
                    Case "QthQra_FZ"
                        Qth_NumericUpDown4.Value = StringList(1)

                    Case "Pic53X"
                        Pic53X = StringList(1)
                    Case "Pic53Y"
                        Pic53Y = StringList(1)


                    Case "QthQra_Name"
                        Qth_TextBox1.Text = StringList(1)
                    Case "QthQra_Size"
                        Qth_TextBox2.Text = StringList(1)
                    Case "QthQra_Color"
                        Qth_TextBox3.Text = StringList(1)
                    Case "QthQra_Bold"
                        Qth_TextBox4.Text = StringList(1)
                    Case "QthQra_Italic"
                        Qth_TextBox5.Text = StringList(1)
                    Case "QthQra_Underline"
                        Qth_TextBox6.Text = StringList(1)
                    Case "QthQra_Style"
                        Qth_TextBox7.Text = StringList(1)
                    Case "QthQra_BackColor"
                        Qth_TextBox8.Text = StringList(1)
                    Case "QthQra_FutiColor"
                        Qth_TextBox9.Text = StringList(1)
                    Case "QthQra_Yobi"
                        Qth_TextBox10.Text = StringList(1)

                    Case "F1_CH1"
                        F1_CheckBox1.Checked = StringList(1)
                    Case "F1_CH2"
                        F1_CheckBox2.Checked = StringList(1)

                    Case "F1_A"
                        F1_NumericUpDown1.Value = StringList(1)
                    Case "F1_B"
                        F1_NumericUpDown2.Value = StringList(1)
                    Case "F1_F"
                        F1_NumericUpDown3.Value = StringList(1)
                    Case "F1_FZ"
                        F1_NumericUpDown4.Value = StringList(1)

                    Case "Pic38X"
                        Pic38X = StringList(1)
                    Case "Pic38Y"
                        Pic38Y = StringList(1)

                    Case "F1_Name"
                        F1_TextBox1.Text = StringList(1)
                    Case "F1_Size"
                        F1_TextBox2.Text = StringList(1)
                    Case "F1_Color"
                        F1_TextBox3.Text = StringList(1)
                    Case "F1_Bold"
                        F1_TextBox4.Text = StringList(1)
                    Case "F1_Italic"
                        F1_TextBox5.Text = StringList(1)
                    Case "F1_Underline"
                        F1_TextBox6.Text = StringList(1)
                    Case "F1_Style"
                        F1_TextBox7.Text = StringList(1)
                    Case "F1_BackColor"
                        F1_TextBox8.Text = StringList(1)
                    Case "F1_FutiColor"
                        F1_TextBox9.Text = StringList(1)
                    Case "F1_Yobi"
                        F1_TextBox10.Text = StringList(1)

                    Case "WakuABC"
                        ' WakuABC is stored as text in a field, with its type conversion left to
                        ' the assignment.
                        WakuABC = StringList(1)

                    Case "Pic47X"
                        Pic47X = StringList(1)
                    Case "Pic47Y"
                        Pic47Y = StringList(1)

                    Case "A47X"
                        ' Six lettered sets, A47 to F47, each store X, Y, F and C values in fields
                        ' with no range check here.
                        A47X = StringList(1)
                    Case "A47Y"
                        A47Y = StringList(1)
                    Case "A47F"
                        A47F = StringList(1)
                    Case "A47C"
                        A47C = StringList(1)

                    Case "B47X"
                        B47X = StringList(1)
                    Case "B47Y"
                        B47Y = StringList(1)
                    Case "B47F"
                        B47F = StringList(1)
                    Case "B47C"
                        B47C = StringList(1)

                    Case "C47X"
                        C47X = StringList(1)
                    Case "C47Y"
                        C47Y = StringList(1)
                    Case "C47F"
                        C47F = StringList(1)
                    Case "C47C"
                        C47C = StringList(1)

                    Case "D47X"
                        D47X = StringList(1)
                    Case "D47Y"
                        D47Y = StringList(1)
                    Case "D47F"
                        D47F = StringList(1)
                    Case "D47C"
                        D47C = StringList(1)

                    Case "E47X"
                        E47X = StringList(1)
                    Case "E47Y"
                        E47Y = StringList(1)
                    Case "E47F"
                        E47F = StringList(1)
                    Case "E47C"
                        E47C = StringList(1)

                    Case "F47X"
                        F47X = StringList(1)
                    Case "F47Y"
                        F47Y = StringList(1)
                    Case "F47F"
                        F47F = StringList(1)
                    Case "F47C"
                        F47C = StringList(1)

                    Case "ToRadio"
                        ' Column heading texts are loaded into their own text boxes, one key per
                        ' heading.
                        TextBox100.Text = StringList(1)
                    Case "DATE"
                        TextBox102.Text = StringList(1)
                    Case "TIME"
                        TextBox104.Text = StringList(1)
                    Case "UrRST"
                        TextBox106.Text = StringList(1)
                    Case "BAND"
                        TextBox110.Text = StringList(1)
                    Case "2xMODE"
                        TextBox112.Text = StringList(1)


                    Case "RIG_ANT_P"
                        ' Text converted to a tab index; a value outside 0..TabCount-1 throws
                        ' ArgumentOutOfRangeException and ends the load.
                        TabControl4.SelectedIndex = StringList(1)

                    Case "QTH_QRA_P"
                        TabControl5.SelectedIndex = StringList(1)


                    Case "QSLp_Yoko_CH"
                        ' These two check boxes take the QSLp_Yoko_CH and QSLp_Tate_CH flags.
                        CheckBox13.Checked = StringList(1)
                    Case "QSLp_Tate_CH"
                        CheckBox14.Checked = StringList(1)

                    Case "P2_CH"
                        P2_CheckBox1.Checked = StringList(1)
                    Case "P3_CH"
                        P3_CheckBox1.Checked = StringList(1)

                    Case "Obi1_CH"
                        Obi1_CheckBox1.Checked = StringList(1)
                    Case "Obi2_CH"
                        Obi2_CheckBox1.Checked = StringList(1)

                    Case "MgazouWaku"
                        CheckBox18.Checked = StringList(1)

                    Case "MgazouWakuColor"
                        TextBox210.Text = StringList(1)

                    Case "MgazouWakuHaba"
                        ' The frame width must fit within NumericUpDown1's Minimum..Maximum, just
                        ' like the P2 and P3 widths below.
                        NumericUpDown1.Value = StringList(1)

                    Case "P2_WakuColor"
                        TextBox211.Text = StringList(1)
                    Case "P2_WakuHaba"
                        P2_NumericUpDown1.Value = StringList(1)

                    Case "P3_WakuColor"
                        TextBox212.Text = StringList(1)
                    Case "P3_WakuHaba"
                        P3_NumericUpDown1.Value = StringList(1)

                    Case "RIG_ANT_1"
                        ' Starts the first text block and discards whatever Bmoji held before,
                        ' including continuation lines read earlier in the file.
                        Bmoji = StringList(1) & vbCrLf

                    Case "RIG_ANT_2"
                        ' Writes the previous block, then starts a new one. For "RIG_ANT_1=abc",
                        ' "def", "RIG_ANT_2=ghi", TextBoxRig1 gets "abc" CRLF "def" CRLF and Bmoji
                        ' becomes "ghi" CRLF; each box's text ends with a CRLF.
                        TextBoxRig1.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf

                    Case "RIG_ANT_3"

                        ' The same flush-then-restart step repeats, so these blocks must appear in
                        ' order: a key that comes early writes whatever block is pending into its
                        ' box.
                        TextBoxRig2.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "RIG_ANT_4"

                        TextBoxRig3.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "RIG_ANT_5"

                        TextBoxRig4.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "RIG_ANT_6"

                        TextBoxRig5.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "RIG_ANT_7"

                        TextBoxRig6.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf

                        ' \\\\\\ Comment
                    Case "FreeTMsg_1"
                        ' Writes the pending block into TextBoxRig6, the same box RIG_ANT_7 wrote
                        ' to, then starts the block that QTH_QRA_1 will write.
                        TextBoxRig6.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf

                    Case "QTH_QRA_1"
                        ' From here on the blocks go to Free_TextBox1 and TextBox54 to TextBox57,
                        ' each key writing the block started by the key before it.
                        Free_TextBox1.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "QTH_QRA_2"
                        TextBox54.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "QTH_QRA_3"
                        TextBox55.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "QTH_QRA_4"
                        TextBox56.Text = Bmoji
                        Bmoji = StringList(1) & vbCrLf
                    Case "QTH_QRA_5"
                        TextBox57.Text = Bmoji
                        ' No later key writes the block started here, so after the loop its text
                        ' remains in Bmoji and this method does not put it into any control.
                        Bmoji = StringList(1) & vbCrLf


                    Case Else

                        ' TextBox3 gets the block as it stood before this line is appended, so
                        ' when reading stops it shows everything except the last continuation
                        ' line.
                        TextBox3.Text = Bmoji
                        ' Only the text before the first "=" is kept, so a continuation line "a=b"
                        ' adds just "a".
                        Dim MojiA As String = StringList(0)
                        Bmoji = Bmoji & MojiA & vbCrLf


                End Select
            Loop

            ' The reader is released before the file operations below, which could act on the file
            ' just read.
            objReader.Close()
            objReader.Dispose()

            ' An outdated file, or one with no version key where the label's earlier text differs,
            ' is moved aside and rewritten in the current format.
            If Label67.Text <> EndVerQSLp Then

                Dim MojiV As String = Label67.Text
                ' Both branches give the same backup name, so the chosen name does not depend on
                ' which version was read.
                Select Case MojiV
                    Case Label67.Text
                        MyPath_QSLp = "1010p_Ver2xxxxxxx.QSLp"
                    Case Else
                        MyPath_QSLp = "1010p_Ver2xxxxxxx.QSLp"
                End Select


                ' The label is set to the current version before saving, so the form now shows
                ' EndVerQSLp.
                Label67.Text = EndVerQSLp

                ' File.Delete does nothing when the file is missing, and removing an old backup
                ' first is needed because File.Move throws if the target exists.
                File.Delete(MyPath_exe & "\" & MyPath_QSLp)
                ' If 1010p.QSLp is not in the program folder, Move throws a file-not-found error,
                ' and the Catch then saves a new file instead.
                File.Move(MyPath_exe & "\1010p.QSLp", MyPath_exe & "\" & MyPath_QSLp)

                ' The save target is set to the standard name in the program folder just before
                ' QSLp_SAVE_ini, the step that follows the rename.
                QSLpSaveAD = MyPath_exe & "\" & "1010p.QSLp"

                QSLp_SAVE_ini()

            End If

        Catch ex As Exception
            ' Error 53 is the Visual Basic "file not found" number. In that case a file is written
            ' from the current form values; every other error is ignored, and values applied
            ' before the failure remain.
            If Err.Number = 53 Then
                QSLpSaveAD = MyPath_exe & "\" & "1010p.QSLp"
                QSLp_SAVE_ini()
            Else
            End If

        Finally
            ' The reader is closed again when an exception stopped the loop early; after a normal
            ' close, calling Close a second time has no effect.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
    End Sub

#End Region

End Class
