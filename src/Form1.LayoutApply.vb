' Brings the form's controls into line with the current checkbox states and two class fields, in
' one pass. It first moves a fixed set of picture boxes and a label inside PictureBox1. It then
' settles which checkbox of each of two pairs is checked, and shows or hides overlay pictures,
' numeric inputs and buttons according to each feature's checkboxes. Along the way it cleans the
' counter field QSLpNo, maps the WakuABC field onto ComboBox3 and picks one of two label helpers
' for each of four overlays. It ends with QSLp_Tate_Yoko_SET and a forced repaint. Several stages
' sit in their own Try blocks, so a failure in one does not stop the stages after it.
Option Explicit On
Imports Microsoft
Imports System
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D.LineCap
Imports System.Drawing.Drawing2D.HatchStyle
Imports System.Drawing.Imaging

Imports System.Media
Imports System.EventArgs
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.ComponentModel.ByteConverter
Imports System.Windows.Forms
Imports System.Windows.Forms.Form

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs its steps in a fixed order. Reparenting comes first, so later visibility changes act on
    ''' controls that already live inside PictureBox1. QSLp_Tate_Yoko_SET and Refresh come last,
    ''' once every property has been set.
    ''' </summary>
    Private Sub QSLp_LOAD_ini_SET()

        Try

            ' Adding each control to PictureBox1's collection takes it out of its previous parent.
            ' Its Location is then measured from PictureBox1's top-left corner, and it paints only
            ' within PictureBox1's area. If one Add throws, the rest of the list is skipped and
            ' the message below is shown, but the method carries on.
            Me.PictureBox1.Controls.Add(Me.PictureBox2)
            Me.PictureBox1.Controls.Add(Me.PictureBox3)
            Me.PictureBox1.Controls.Add(Me.PictureBox4)
            Me.PictureBox1.Controls.Add(Me.PictureBox5)
            Me.PictureBox1.Controls.Add(Me.PictureBox6)
            Me.PictureBox1.Controls.Add(Me.PictureBox10)
            Me.PictureBox1.Controls.Add(Me.PictureBox11)
            Me.PictureBox1.Controls.Add(Me.PictureBox12)
            Me.PictureBox1.Controls.Add(Me.PictureBox13)
            Me.PictureBox1.Controls.Add(Me.PictureBox14)
            Me.PictureBox1.Controls.Add(Me.PictureBox15)
            Me.PictureBox1.Controls.Add(Me.PictureBox16)
            Me.PictureBox1.Controls.Add(Me.PictureBox17)
            Me.PictureBox1.Controls.Add(Me.PictureBox20)
            Me.PictureBox1.Controls.Add(Me.PictureBox21)
            Me.PictureBox1.Controls.Add(Me.PictureBox22)
            Me.PictureBox1.Controls.Add(Me.PictureBox23)
            Me.PictureBox1.Controls.Add(Me.PictureBox24)
            Me.PictureBox1.Controls.Add(Me.PictureBox25)
            Me.PictureBox1.Controls.Add(Me.PictureBox26)
            Me.PictureBox1.Controls.Add(Me.PictureBox27)
            Me.PictureBox1.Controls.Add(Me.PictureBox28)
            Me.PictureBox1.Controls.Add(Me.PictureBox29)
            Me.PictureBox1.Controls.Add(Me.PictureBox30)
            Me.PictureBox1.Controls.Add(Me.PictureBox31)
            Me.PictureBox1.Controls.Add(Me.PictureBox33)
            Me.PictureBox1.Controls.Add(Me.PictureBox34)
            Me.PictureBox1.Controls.Add(Me.PictureBox35)
            Me.PictureBox1.Controls.Add(Me.PictureBox36)
            Me.PictureBox1.Controls.Add(Me.PictureBox37)
            Me.PictureBox1.Controls.Add(Me.PictureBox38)
            Me.PictureBox1.Controls.Add(Me.PictureBox47)
            Me.PictureBox1.Controls.Add(Me.PictureBox48)
            Me.PictureBox1.Controls.Add(Me.PictureBox49)
            Me.PictureBox1.Controls.Add(Me.PictureBox50)
            Me.PictureBox1.Controls.Add(Me.PictureBox51)
            Me.PictureBox1.Controls.Add(Me.PictureBox52)
            Me.PictureBox1.Controls.Add(Me.PictureBox53)
            Me.PictureBox1.Controls.Add(Me.PictureBox40)
            Me.PictureBox1.Controls.Add(Me.PictureBox42)
            Me.PictureBox1.Controls.Add(Me.PictureBox61)
            Me.PictureBox1.Controls.Add(Me.PictureBox62)
            Me.PictureBox1.Controls.Add(Me.PictureBox63)
            Me.PictureBox1.Controls.Add(Me.PictureBox64)
            Me.PictureBox1.Controls.Add(Me.PictureBox65)
            Me.PictureBox1.Controls.Add(Me.PictureBox66)
            ' Label45 is the only control moved here that is not a picture box, so its text also
            ' ends up inside PictureBox1 with the overlay images.
            Me.PictureBox1.Controls.Add(Me.Label45)

        Catch ex As Exception
            ' The message names this method so a failure here can be told apart from the later
            ' stages' messages; execution continues with the format checkboxes.
            MessageBox.Show(" Error !!   QSLp_LOAD_ini_SET()      " & vbCrLf & "Error:" & ex.Message)
        End Try


        '------------------------------------------------------------------------------------------- BMP/JPG -------------------------------------------------
        Try
            ' CheckBox13 and CheckBox14 must not both be unchecked. When neither is checked,
            ' CheckBox13 becomes the default, marked red, with CheckBox14 black. When either is
            ' already checked, nothing here changes, colors included. Setting Checked can raise
            ' the checkbox's CheckedChanged event.
            If CheckBox13.Checked = False Then
                If CheckBox14.Checked = False Then

                    CheckBox13.Checked = True

                    CheckBox13.ForeColor = Color.Red
                    CheckBox14.ForeColor = Color.Black

                End If
            End If
        Catch ex As Exception

            ' The fallback applies the same default as the normal path, so even after an exception
            ' CheckBox13 ends up checked and red.
            CheckBox13.Checked = True

            CheckBox13.ForeColor = Color.Red
            CheckBox14.ForeColor = Color.Black
        End Try

        '------------------------------------------------------------------------------------------- BMP/JPG -------------------------------------------------

        Try
            ' Same default rule for CheckBox28 and CheckBox29, without color changes: if neither
            ' is checked, CheckBox28 is chosen.
            If CheckBox28.Checked = False Then
                If CheckBox29.Checked = False Then
                    CheckBox28.Checked = True
                End If
            End If
        Catch ex As Exception
            CheckBox28.Checked = True
        End Try


        ' From here exactly one of CheckBox28 and CheckBox29 is checked, and CheckBox28 wins ties.
        ' With both checked, CheckBox29 is cleared and Button54 shows "_QSL.jpg" on green-yellow.
        ' With only CheckBox29 checked, Button54 shows "_QSL.bmp" on violet.
        If CheckBox28.Checked = True Then
            CheckBox29.Checked = False
            Me.Button54.Text = "_QSL.jpg"
            Me.Button54.BackColor = Color.GreenYellow
        Else
            CheckBox29.Checked = True
            CheckBox28.Checked = False
            Me.Button54.Text = "_QSL.bmp"
            Me.Button54.BackColor = Color.Violet
        End If


        ' Several on/off features below follow one pattern. The checkbox state decides its caption
        ' (ON or OFF), its color (red when on, black when off) and whether its overlay picture is
        ' visible, so the picture and the checkbox agree after this runs. Conf_CheckBox1 drives
        ' PictureBox4.
        If Conf_CheckBox1.Checked Then

            Conf_CheckBox1.Text = "ON"
            Conf_CheckBox1.ForeColor = Color.Red
            PictureBox4.Visible = True
        Else
            Conf_CheckBox1.Text = "OFF"
            Conf_CheckBox1.ForeColor = Color.Black
            PictureBox4.Visible = False

        End If


        ' Ur_CheckBox1 follows the same ON/OFF pattern and drives PictureBox6.
        If Ur_CheckBox1.Checked Then
            Ur_CheckBox1.Text = "ON"
            Ur_CheckBox1.ForeColor = Color.Red
            PictureBox6.Visible = True
        Else
            Ur_CheckBox1.Text = "OFF"
            Ur_CheckBox1.ForeColor = Color.Black
            PictureBox6.Visible = False
        End If


        ' F1_CheckBox1 follows the same ON/OFF pattern and drives PictureBox38.
        If F1_CheckBox1.Checked Then
            F1_CheckBox1.Text = "ON"
            F1_CheckBox1.ForeColor = Color.Red
            PictureBox38.Visible = True
        Else
            F1_CheckBox1.Text = "OFF"
            F1_CheckBox1.ForeColor = Color.Black
            PictureBox38.Visible = False
        End If


        ' Rig_CheckBox1 is copied into CheckBox2 and controls PictureBox26, PictureBox27 and seven
        ' text boxes. When it is on, only the TextBoxRigNA box whose N is TabControl4's selected
        ' index plus one stays visible. For example, index 2 shows TextBoxRig3A and hides the
        ' other six.
        If Rig_CheckBox1.Checked Then
            CheckBox2.Checked = True
            PictureBox26.Visible = True
            PictureBox27.Visible = True


            ' Each index block sets all seven boxes, so the result does not depend on which box
            ' was visible before. An index outside 0 to 6, such as -1 when no tab is selected,
            ' matches no block and leaves the seven boxes as they were.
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


        Else
            ' When the feature is off, all seven boxes are hidden whatever tab is selected.
            CheckBox2.Checked = False
            PictureBox26.Visible = False
            PictureBox27.Visible = False
            TextBoxRig1A.Visible = False
            TextBoxRig2A.Visible = False
            TextBoxRig3A.Visible = False
            TextBoxRig4A.Visible = False
            TextBoxRig5A.Visible = False
            TextBoxRig6A.Visible = False
            TextBoxRig7A.Visible = False
        End If


        ' Rig_CheckBox3 only gets its color here; it shows or hides nothing.
        If Rig_CheckBox3.Checked Then

            Rig_CheckBox3.ForeColor = Color.Red

        Else
            Rig_CheckBox3.ForeColor = Color.Black

        End If



        ' Qth_CheckBox1 is copied into CheckBox3, as Rig_CheckBox1 is copied into CheckBox2, and
        ' it shows or hides PictureBox28 and PictureBox29 together.
        If Qth_CheckBox1.Checked Then
            CheckBox3.Checked = True

            PictureBox28.Visible = True
            PictureBox29.Visible = True
        Else
            CheckBox3.Checked = False

            PictureBox28.Visible = False
            PictureBox29.Visible = False
        End If

        ' Rem_CheckBox1 follows the ON/OFF caption pattern but drives two pictures, PictureBox24
        ' and PictureBox25.
        If Rem_CheckBox1.Checked Then
            Rem_CheckBox1.Text = "ON"
            Rem_CheckBox1.ForeColor = Color.Red
            PictureBox24.Visible = True
            PictureBox25.Visible = True
        Else
            Rem_CheckBox1.Text = "OFF"
            Rem_CheckBox1.ForeColor = Color.Black
            PictureBox24.Visible = False
            PictureBox25.Visible = False
        End If


        ' For P2, P3, Obi1 and Obi2, the checkbox shows or hides a picture together with its
        ' numeric input, so the input is offered only while its picture is shown. These checkboxes
        ' keep their caption and color.
        If P2_CheckBox1.Checked Then
            P2_NumericUpDown1.Visible = True
            PictureBox2.Visible = True

        Else
            PictureBox2.Visible = False
            P2_NumericUpDown1.Visible = False
        End If


        If P3_CheckBox1.Checked Then
            P3_NumericUpDown1.Visible = True
            PictureBox3.Visible = True
        Else
            PictureBox3.Visible = False
            P3_NumericUpDown1.Visible = False
        End If

        If Obi1_CheckBox1.Checked Then
            Obi1_NumericUpDown1.Visible = True
            PictureBox40.Visible = True
        Else
            Obi1_NumericUpDown1.Visible = False
            PictureBox40.Visible = False
        End If

        If Obi2_CheckBox1.Checked Then
            Obi2_NumericUpDown1.Visible = True
            PictureBox42.Visible = True
        Else
            Obi2_NumericUpDown1.Visible = False
            PictureBox42.Visible = False
        End If

        ' Qsl, Jcc, GL, HQ1 and HQ2 change only color and pictures, not captions. Qsl drives
        ' PictureBox30 and 31, Jcc drives 34 and 35, GL drives 37, HQ1 drives 33 and HQ2 drives
        ' 36.
        If Qsl_CheckBox1.Checked Then
            Qsl_CheckBox1.ForeColor = Color.Red
            PictureBox30.Visible = True
            PictureBox31.Visible = True
        Else
            Qsl_CheckBox1.ForeColor = Color.Black
            PictureBox30.Visible = False
            PictureBox31.Visible = False
        End If


        If Jcc_CheckBox1.Checked Then
            Jcc_CheckBox1.ForeColor = Color.Red
            PictureBox34.Visible = True
            PictureBox35.Visible = True
        Else
            Jcc_CheckBox1.ForeColor = Color.Black
            PictureBox34.Visible = False
            PictureBox35.Visible = False
        End If


        If GL_CheckBox1.Checked Then
            GL_CheckBox1.ForeColor = Color.Red
            PictureBox37.Visible = True
        Else
            GL_CheckBox1.ForeColor = Color.Black
            PictureBox37.Visible = False

        End If


        If HQ1_CheckBox1.Checked Then
            HQ1_CheckBox1.ForeColor = Color.Red
            PictureBox33.Visible = True
        Else
            HQ1_CheckBox1.ForeColor = Color.Black
            PictureBox33.Visible = False

        End If

        If HQ2_CheckBox1.Checked Then
            HQ2_CheckBox1.ForeColor = Color.Red
            PictureBox36.Visible = True

        Else
            HQ2_CheckBox1.ForeColor = Color.Black
            PictureBox36.Visible = False
        End If


        ' Each feature here has a second checkbox that chooses between two input sets. When it is
        ' checked, NumericUpDown3 and 4 plus one button are shown, and NumericUpDown1 and 2 plus
        ' another button are hidden; when unchecked, the reverse. An exception anywhere in this
        ' block is swallowed without a message and skips the groups after it.
        Try


            If My_CheckBox2.Checked = True Then
                My_NumericUpDown3.Visible = True
                My_NumericUpDown4.Visible = True
                My_NumericUpDown1.Visible = False
                My_NumericUpDown2.Visible = False
                My_Button3.Visible = True
                My_Button2.Visible = False
            Else
                My_NumericUpDown1.Visible = True
                My_NumericUpDown2.Visible = True
                My_NumericUpDown3.Visible = False
                My_NumericUpDown4.Visible = False
                My_Button2.Visible = True
                My_Button3.Visible = False
            End If


            ' For Rig, Button69 goes with the second set and Button59 with the first; the Qth,
            ' Conf, Ur, Rem, F1 and ALL groups below pair their own buttons the same way.
            If Rig_CheckBox2.Checked = True Then
                Rig_NumericUpDown3.Visible = True
                Rig_NumericUpDown4.Visible = True
                Rig_NumericUpDown1.Visible = False
                Rig_NumericUpDown2.Visible = False
                Button69.Visible = True
                Button59.Visible = False
            Else
                Rig_NumericUpDown1.Visible = True
                Rig_NumericUpDown2.Visible = True
                Rig_NumericUpDown3.Visible = False
                Rig_NumericUpDown4.Visible = False
                Button59.Visible = True
                Button69.Visible = False
            End If

            ' These blocks only make TextBoxRig1 to TextBoxRig6 visible, for tab indexes 0 to 5.
            ' Nothing here hides any of them, so a box that is already visible stays visible when
            ' a different tab is selected.
            If TabControl4.SelectedIndex = 0 Then
                TextBoxRig1.Visible = True
            End If
            If TabControl4.SelectedIndex = 1 Then
                TextBoxRig2.Visible = True
            End If
            If TabControl4.SelectedIndex = 2 Then
                TextBoxRig3.Visible = True
            End If
            If TabControl4.SelectedIndex = 3 Then
                TextBoxRig4.Visible = True
            End If
            If TabControl4.SelectedIndex = 4 Then
                TextBoxRig5.Visible = True
            End If
            If TabControl4.SelectedIndex = 5 Then
                TextBoxRig6.Visible = True
            End If


            If Qth_CheckBox2.Checked = True Then
                Qth_NumericUpDown3.Visible = True
                Qth_NumericUpDown4.Visible = True
                Qth_NumericUpDown1.Visible = False
                Qth_NumericUpDown2.Visible = False
                Button70.Visible = True
                Button60.Visible = False
            Else
                Qth_NumericUpDown1.Visible = True
                Qth_NumericUpDown2.Visible = True
                Qth_NumericUpDown3.Visible = False
                Qth_NumericUpDown4.Visible = False
                Button60.Visible = True
                Button70.Visible = False
            End If


            If Conf_CheckBox2.Checked = True Then
                Conf_NumericUpDown3.Visible = True
                Conf_NumericUpDown4.Visible = True
                Conf_NumericUpDown1.Visible = False
                Conf_NumericUpDown2.Visible = False
                Button52.Visible = True
                Button16.Visible = False
            Else
                Conf_NumericUpDown1.Visible = True
                Conf_NumericUpDown2.Visible = True
                Conf_NumericUpDown3.Visible = False
                Conf_NumericUpDown4.Visible = False
                Button16.Visible = True
                Button52.Visible = False
            End If


            If Ur_CheckBox2.Checked = True Then
                Ur_NumericUpDown3.Visible = True
                Ur_NumericUpDown4.Visible = True
                Ur_NumericUpDown1.Visible = False
                Ur_NumericUpDown2.Visible = False
                Button34.Visible = True
                Button17.Visible = False
            Else
                Ur_NumericUpDown1.Visible = True
                Ur_NumericUpDown2.Visible = True
                Ur_NumericUpDown3.Visible = False
                Ur_NumericUpDown4.Visible = False
                Button17.Visible = True
                Button34.Visible = False
            End If


            If Rem_CheckBox2.Checked = True Then
                Rem_NumericUpDown3.Visible = True
                Rem_NumericUpDown4.Visible = True
                Rem_NumericUpDown1.Visible = False
                Rem_NumericUpDown2.Visible = False
                Button71.Visible = True
                Button55.Visible = False
            Else
                Rem_NumericUpDown1.Visible = True
                Rem_NumericUpDown2.Visible = True
                Rem_NumericUpDown3.Visible = False
                Rem_NumericUpDown4.Visible = False
                Button55.Visible = True
                Button71.Visible = False
            End If


            If F1_CheckBox2.Checked = True Then
                F1_NumericUpDown3.Visible = True
                F1_NumericUpDown4.Visible = True
                F1_NumericUpDown1.Visible = False
                F1_NumericUpDown2.Visible = False
                Button67.Visible = True
                Button29.Visible = False
            Else
                F1_NumericUpDown1.Visible = True
                F1_NumericUpDown2.Visible = True
                F1_NumericUpDown3.Visible = False
                F1_NumericUpDown4.Visible = False
                Button29.Visible = True
                Button67.Visible = False
            End If


            If ALL_CheckBox2.Checked = True Then
                ALL_NumericUpDown3.Visible = True
                ALL_NumericUpDown4.Visible = True
                ALL_NumericUpDown1.Visible = False
                ALL_NumericUpDown2.Visible = False
                Button65.Visible = True
                Button26.Visible = False
            Else
                ALL_NumericUpDown1.Visible = True
                ALL_NumericUpDown2.Visible = True
                ALL_NumericUpDown3.Visible = False
                ALL_NumericUpDown4.Visible = False
                Button26.Visible = True
                Button65.Visible = False
            End If

        Catch ex As Exception

        End Try

        ' HQ1 and HQ2 use the same two-set switch with their own named buttons. They sit outside
        ' the Try block above, so they still run if that block fails.
        If HQ1_CheckBox2.Checked = True Then
            HQ1_NumericUpDown3.Visible = True
            HQ1_NumericUpDown4.Visible = True
            HQ1_NumericUpDown1.Visible = False
            HQ1_NumericUpDown2.Visible = False
            HQ1_Button3.Visible = True
            HQ1_Button2.Visible = False
        Else
            HQ1_NumericUpDown1.Visible = True
            HQ1_NumericUpDown2.Visible = True
            HQ1_NumericUpDown3.Visible = False
            HQ1_NumericUpDown4.Visible = False
            HQ1_Button2.Visible = True
            HQ1_Button3.Visible = False
        End If


        If HQ2_CheckBox2.Checked = True Then
            HQ2_NumericUpDown3.Visible = True
            HQ2_NumericUpDown4.Visible = True
            HQ2_NumericUpDown1.Visible = False
            HQ2_NumericUpDown2.Visible = False
            HQ2_Button3.Visible = True
            HQ2_Button2.Visible = False
        Else
            HQ2_NumericUpDown1.Visible = True
            HQ2_NumericUpDown2.Visible = True
            HQ2_NumericUpDown3.Visible = False
            HQ2_NumericUpDown4.Visible = False
            HQ2_Button2.Visible = True
            HQ2_Button3.Visible = False
        End If

        Try
            ' Convert.ToInt32 rounds the Decimal to the nearest integer, with halves going to the
            ' even neighbor: 12.5 becomes 12 and 13.5 becomes 14. A value beyond the Int32 range
            ' throws and ends at the message below.
            QSLpNo = Convert.ToInt32(NumericUpDown11.Value)
            ' A negative count such as -3 is reset to 1, while zero is kept as it is.
            If QSLpNo < 0 Then
                QSLpNo = 1
            End If
            If QSLpNo > 9999999999 Then
                QSLpNo = 1
            End If
            ' The cleaned number is written back to the control and copied into TextBox123 as
            ' text, so both show the same value. The write-back throws if the number lies outside
            ' NumericUpDown11's Minimum to Maximum range, which also ends at the message.
            NumericUpDown11.Value = QSLpNo
            TextBox123.Text = QSLpNo
        Catch ex As Exception
            MessageBox.Show("QSLp_LOAD_B_SET   No18                Error !!         " & vbCrLf & "Error:" & ex.Message)
        End Try


        ' WakuABC selects ComboBox3's entry by position, from Type_A at index 0 through Type_F at
        ' index 5, and also sets the displayed text to match. Any value not in this list leaves
        ' ComboBox3 unchanged. Setting SelectedIndex can raise the combo box's
        ' SelectedIndexChanged event.
        If WakuABC = "Type_A" Then
            ComboBox3.SelectedIndex = 0
            ComboBox3.Text = "Type_A"
        End If
        If WakuABC = "Type_B" Then
            ComboBox3.SelectedIndex = 1
            ComboBox3.Text = "Type_B"
        End If
        If WakuABC = "Type_C" Then
            ComboBox3.SelectedIndex = 2
            ComboBox3.Text = "Type_C"
        End If
        If WakuABC = "Type_D" Then
            ComboBox3.SelectedIndex = 3
            ComboBox3.Text = "Type_D"
        End If

        If WakuABC = "Type_E" Then
            ComboBox3.SelectedIndex = 4
            ComboBox3.Text = "Type_E"
        End If

        If WakuABC = "Type_F" Then
            ComboBox3.SelectedIndex = 5
            ComboBox3.Text = "Type_F"
        End If


        ' For each of P2, P3, Obi1 and Obi2, one of two helpers runs: the LabelPic_ form when its
        ' checkbox is checked, and the LabelPicX_ form when it is not. The four choices share one
        ' Try, so an exception in an earlier call skips the later ones and shows a single message.
        Try
            If P2_CheckBox1.Checked Then
                LabelPic_2()
            Else
                LabelPicX_2()
            End If
            If P3_CheckBox1.Checked Then
                LabelPic_3()
            Else
                LabelPicX_3()
            End If
            If Obi1_CheckBox1.Checked Then
                LabelPic_40()
            Else
                LabelPicX_40()
            End If
            If Obi2_CheckBox1.Checked Then
                LabelPic_42()
            Else
                LabelPicX_42()
            End If
        Catch ex As Exception
            MessageBox.Show("P2 / P3 / Obi1 / Obi2 / QRA / QTH     SET             Error !!         " & vbCrLf & "Error:" & ex.Message)
        End Try


        ' The scroll helpers run only for the Obi overlays that are switched on, and only after
        ' their label helpers above have run.
        If Obi1_CheckBox1.Checked Then
            Pic40T1_Scroll()
        End If
        If Obi2_CheckBox1.Checked Then
            Pic42T2_Scroll()
        End If

        ' QSLp_Tate_Yoko_SET runs after all the visibility, selection and counter changes, so it
        ' sees the final state of the controls set above.
        QSLp_Tate_Yoko_SET()

        ' Refresh invalidates the form and its child controls and repaints them at once, so the
        ' new visibility, captions and colors show without waiting for a later paint.
        Me.Refresh()
    End Sub
End Class
