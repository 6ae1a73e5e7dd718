' Saves the application's settings as an INI-style text file in the folder named by MyPath_exe, so
' they can be restored on a later run. SAVE_ini_File reads each value from the form's controls or
' from fields of Form1, turns it into text and writes it as a Key=value line. Keys are grouped
' under bracketed section headers, and each group is closed by an [EOF] line. The file is rebuilt
' from scratch on every call, so the order of the sections below is the order on disk.
#Region "Imports"
Imports Microsoft.Win32
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Text.Encoding
Imports System.Threading.Timer
Imports System.Math
Imports System.Object

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

#End Region


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls Text_SearchA and clears two text boxes first, then writes the whole file in one pass;
    ''' the settings are not merged with an existing file.
    ''' </summary>
    Private Sub SAVE_ini_File()
        Text_SearchA()
        TextBox49.Text = "" : TextBox3.Text = ""
        ' This StreamWriter constructor creates the file or overwrites it, and writes UTF-8 text;
        ' the folder path and the fixed file name are joined with a backslash.
        Dim sw As New StreamWriter(MyPath_exe & "\" & "0928-1010p" & ".ini")
        Try
            ' Every section follows the same pattern of a [Name] header, its Key=value lines, and
            ' then [EOF]. Code that reads the file back needs these exact key names.
            sw.WriteLine("[Version]")
            sw.WriteLine("Version=" & Label45.Text)
            sw.WriteLine("[EOF]")

            ' Form1's current bounds are stored along with the MaxFormL and MaxFormT fields, so
            ' both the current placement and that stored pair can be restored.
            sw.WriteLine("[Window Position]")
            sw.WriteLine("Left=" & CStr(Me.Left))  'Form1
            sw.WriteLine("Top=" & CStr(Me.Top))
            sw.WriteLine("MaxLeft=" & CStr(MaxFormL))
            sw.WriteLine("MaxTop=" & CStr(MaxFormT))
            sw.WriteLine("Width=" & CStr(Me.Width))
            sw.WriteLine("Height=" & CStr(Me.Height))
            sw.WriteLine("[EOF]")

            sw.WriteLine("[HamlogAD]")
            sw.WriteLine("HamlogAD=" & TextBox25.Text)
            sw.WriteLine("eQSL_No=" & CStr(eQSL_No))
            sw.WriteLine("[EOF]")


            sw.WriteLine("[Form2 Position]")
            ' Form2 and Form3 positions come from text boxes rather than from live forms, so they
            ' are saved exactly as those boxes hold them, even when empty.
            sw.WriteLine("Form2_Left=" & TextBox170.Text)
            sw.WriteLine("Form2_Top=" & TextBox171.Text)
            sw.WriteLine("[EOF]")


            sw.WriteLine("[Form3 Position]")
            sw.WriteLine("Form3_Left=" & TextBox175.Text)
            sw.WriteLine("Form3_Top=" & TextBox176.Text)
            sw.WriteLine("Form3_Hagaki_W=" & TextBox125.Text)
            sw.WriteLine("Form3_Hagaki_H=" & TextBox130.Text)
            sw.WriteLine("[EOF]")

            sw.WriteLine("[FTP]")
            sw.WriteLine("FtpUser=" & FtpUserName)
            sw.WriteLine("FtpPass=" & FtpPassword)
            sw.WriteLine("FtpUrl=" & FtpUrl)
            sw.WriteLine("FtpDir=" & FtpDir)
            sw.WriteLine("[EOF]")


            sw.WriteLine("[MyData]")
            sw.WriteLine("MyCALL=" & MyT_TextBox1.Text)
            sw.WriteLine("EmailAD=" & TextBox22.Text)
            sw.WriteLine("EmailSMTP=" & TextBox21.Text)
            sw.WriteLine("EmailPOP3=" & TextBox169.Text)
            sw.WriteLine("SMTP_No=" & ComboBox2.Text)
            sw.WriteLine("POP_No=" & ComboBox9.Text)
            sw.WriteLine("EmailUser=" & TextBox28.Text)
            sw.WriteLine("Pass=" & TextBox23.Text)
            ' CStr on a Boolean gives "True" or "False", so every check box and radio button value
            ' in this file is saved as one of those two words.
            sw.WriteLine("PassXX=" & CStr(CheckBox5.Checked))
            sw.WriteLine("Pop3CH=" & CStr(CheckBox31.Checked))
            ' The button captions are saved as values, so whatever text a button currently shows
            ' becomes the stored setting.
            sw.WriteLine("ABCD=" & Button36.Text)
            sw.WriteLine("MKm=" & Button14.Text)
            sw.WriteLine("GL=" & TextBox27.Text)
            sw.WriteLine("JCC_JCG=" & TextBox33.Text)
            sw.WriteLine("JCC_JCG_No=" & TextBox26.Text)
            sw.WriteLine("[EOF]")

            sw.WriteLine("[Tab_Page]")
            ' Tab1_Page is a saved field, while the other two entries are the live SelectedIndex
            ' of their tab controls. An index of -1 is saved as-is when nothing is selected.
            sw.WriteLine("Tab1_Page=" & CStr(Tab1_Page))
            sw.WriteLine("Teikei_M=" & CStr(TabControl2.SelectedIndex))
            sw.WriteLine("Free_M=" & CStr(TabControl3.SelectedIndex))
            sw.WriteLine("[EOF]")


            ' This block and the two port blocks after it each save one current value plus five
            ' numbered entries, _0 through _4.
            sw.WriteLine("[HamlogQSL]")
            sw.WriteLine("HamlogQSL=" & CStr(HamlogQSL))
            sw.WriteLine("HamlogQSL_0=" & HamlogQSL_0)
            sw.WriteLine("HamlogQSL_1=" & HamlogQSL_1)
            sw.WriteLine("HamlogQSL_2=" & HamlogQSL_2)
            sw.WriteLine("HamlogQSL_3=" & HamlogQSL_3)
            sw.WriteLine("HamlogQSL_4=" & HamlogQSL_4)
            sw.WriteLine("[EOF]")


            sw.WriteLine("[SmtpPortNo]")
            sw.WriteLine("SmtpPortNo=" & CStr(SmtpPortNo))
            sw.WriteLine("SmtpPortNo_0=" & SmtpPortNo_0)
            sw.WriteLine("SmtpPortNo_1=" & SmtpPortNo_1)
            sw.WriteLine("SmtpPortNo_2=" & SmtpPortNo_2)
            sw.WriteLine("SmtpPortNo_3=" & SmtpPortNo_3)
            sw.WriteLine("SmtpPortNo_4=" & SmtpPortNo_4)
            sw.WriteLine("[EOF]")

            sw.WriteLine("[Pop3PortNo]")
            sw.WriteLine("Pop3PortNo=" & CStr(Pop3PortNo))
            sw.WriteLine("Pop3PortNo_0=" & Pop3PortNo_0)
            sw.WriteLine("Pop3PortNo_1=" & Pop3PortNo_1)
            sw.WriteLine("Pop3PortNo_2=" & Pop3PortNo_2)
            sw.WriteLine("Pop3PortNo_3=" & Pop3PortNo_3)
            sw.WriteLine("Pop3PortNo_4=" & Pop3PortNo_4)
            sw.WriteLine("[EOF]")

            ' These picture entries are written straight after the previous [EOF] with no header
            ' of their own, so they end up outside any named section.
            sw.WriteLine("Pic1_AD=" & Pic1_AD)
            sw.WriteLine("Pic1_Jpg=" & Pic1_Jpg)
            sw.WriteLine("Pic2_AD=" & Pic2_AD)
            sw.WriteLine("Pic2_Jpg=" & Pic2_Jpg)
            sw.WriteLine("Pic3_AD=" & Pic3_AD)
            sw.WriteLine("Pic3_Jpg=" & Pic3_Jpg)
            sw.WriteLine("Pic40_AD=" & Pic40_AD)
            sw.WriteLine("Pic40_Jpg=" & Pic40_Jpg)
            sw.WriteLine("Pic42_AD=" & Pic42_AD)
            sw.WriteLine("Pic42_Jpg=" & Pic42_Jpg)
            sw.WriteLine("[EOF]")


            sw.WriteLine("[RigAuto]")
            sw.WriteLine("RigAuto1=" & TextBoxRig1A.Text)
            sw.WriteLine("RigAuto2=" & TextBoxRig2A.Text)
            sw.WriteLine("RigAuto3=" & TextBoxRig3A.Text)
            sw.WriteLine("RigAuto4=" & TextBoxRig4A.Text)
            sw.WriteLine("RigAuto5=" & TextBoxRig5A.Text)
            sw.WriteLine("RigAuto6=" & TextBoxRig6A.Text)
            sw.WriteLine("RigAuto7=" & TextBoxRig7A.Text)
            ' Seven rig text boxes are saved in numeric order, followed by the on/off state of the
            ' rig check box.
            sw.WriteLine("RigAuto=" & CStr(Rig_CheckBox3.Checked))
            sw.WriteLine("[EOF]")

            sw.WriteLine("[HamLog_Get]")
            sw.WriteLine("QSLp_jpg=" & CStr(CheckBox28.Checked))
            sw.WriteLine("QSLp_bmp=" & CStr(CheckBox29.Checked))
            sw.WriteLine("[EOF]")

            sw.WriteLine("[Email_CH]")
            sw.WriteLine("JiyuuTXT=" & CStr(CheckBox24.Checked))
            sw.WriteLine("TeikeiTXT=" & CStr(CheckBox25.Checked))
            sw.WriteLine("JARLcom=" & CStr(CheckBox6.Checked))
            sw.WriteLine("MyMAIL=" & CStr(CheckBox48.Checked))
            sw.WriteLine("DX=" & CStr(CheckBox11.Checked))
            sw.WriteLine("Mail_H=" & CStr(CheckBox60.Checked))
            sw.WriteLine("Mail_N=" & CStr(CheckBox61.Checked))
            sw.WriteLine("Mail_L=" & CStr(CheckBox62.Checked))
            ' The NumericUpDown value is a Decimal, so CStr formats it using the current culture's
            ' number format.
            sw.WriteLine("QSLpNo=" & CStr(NumericUpDown11.Value))
            sw.WriteLine("[EOF]")

            sw.WriteLine("[HamQSL1_2]")
            ' Saves the on-screen X and Y pixel positions of two picture boxes relative to their
            ' containers.
            sw.WriteLine("Pic33X=" & CStr(PictureBox33.Location.X))
            sw.WriteLine("Pic33Y=" & CStr(PictureBox33.Location.Y))
            sw.WriteLine("Pic36X=" & CStr(PictureBox36.Location.X))
            sw.WriteLine("Pic36Y=" & CStr(PictureBox36.Location.Y))
            sw.WriteLine("[EOF]")

            sw.WriteLine("[QSL]")
            sw.WriteLine("QSL=" & CStr(CheckBox7.Checked))
            sw.WriteLine("[EOF]")

            sw.WriteLine("[QRZ_QSL_ON]")
            sw.WriteLine("QRZ=" & CStr(CheckBox4.Checked))
            sw.WriteLine("QSL_CH=" & CStr(CheckBox10.Checked))
            sw.WriteLine("[EOF]")

            ' The four radio-button states are each stored separately rather than as one selected
            ' index, so a reader can tell which one was checked by finding the "True" entry.
            sw.WriteLine("[IE]")
            sw.WriteLine("IE=" & CStr(RadioButton4.Checked))
            sw.WriteLine("FX=" & CStr(RadioButton5.Checked))
            sw.WriteLine("GO=" & CStr(RadioButton6.Checked))
            sw.WriteLine("EG=" & CStr(RadioButton7.Checked))
            sw.WriteLine("[EOF]")


            ' For each template and free text, a # is added after the value. Any line breaks
            ' inside the text are written as-is, so a value can run over several lines before that
            ' mark.
            sw.WriteLine("[TeikeiText1]")
            sw.WriteLine("TeikeiText1=" & TextBox41.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[TeikeiText2]")
            sw.WriteLine("TeikeiText2=" & TextBox42.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[TeikeiText3]")
            sw.WriteLine("TeikeiText3=" & TextBox43.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[TeikeiText4]")
            sw.WriteLine("TeikeiText4=" & TextBox44.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[FreeText1]")
            sw.WriteLine("FreeText1=" & TextBox45.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[FreeText2]")
            sw.WriteLine("FreeText2=" & TextBox46.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[FreeText3]")
            sw.WriteLine("FreeText3=" & TextBox47.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[FreeText4]")
            sw.WriteLine("FreeText4=" & TextBox48.Text & "#")
            sw.WriteLine("[EOF]")

            sw.WriteLine("[FreeText5]")
            sw.WriteLine("FreeText5=" & TextBox49.Text & "#")
            sw.WriteLine("[EOF]")


            ' Closing the writer flushes its buffer, so the file is complete on disk only after
            ' this call succeeds.
            sw.Close()
        Catch ex As Exception
            ' If a write fails, the writer is still closed and the error is shown in a message
            ' box. Any lines written before the failure stay in the file, and the caller gets no
            ' exception.
            sw.Close()
            MessageBox.Show("0928-1010p.ini    Save                          Error ! !     " & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub


End Class
