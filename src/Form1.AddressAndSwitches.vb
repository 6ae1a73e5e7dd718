' Event handlers on the main form that react to button and check-box clicks on the settings
' controls. One picks a color, turns it into a display name and stores it in one of six per-type
' fields chosen by ComboBox3. Another saves an email address to a per-callsign file. The rest
' toggle control colors, enabled states, password masking and picture-box visibility. Each handler
' runs on its own and catches its own exceptions, either showing a message or falling back to
' fixed values.
Imports System
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    'Button64 Backcolor SET
    Private Sub Button64_MouseClick(sender As Object, e As MouseEventArgs) Handles Button64.MouseClick

        Try

            ' Nothing below runs unless the dialog returns OK, so cancelling leaves the text box,
            ' PictureBox1 and the six color fields as they were.
            Dim Res As DialogResult = ColorDialog1.ShowDialog()
            If (Res = DialogResult.OK) Then

                TextBox213.BackColor = ColorDialog1.Color
                ' Color.Name gives a known color's name, or an eight-digit lowercase ARGB hex
                ' string when the color has no name; the If chain below turns some of those hex
                ' strings into color names.
                TextBox213.Text = ColorDialog1.Color.Name


                ' The checks are separate Ifs run in order, not an ElseIf chain. Once one matches,
                ' the text is a word that no later hex test can match, so at most one rename
                ' happens. For example, a pick whose Name is "ffff8000" ends as "OrangeRed". A hex
                ' string not listed stays as raw hex and is stored that way.
                If TextBox213.Text = "ffff8080" Then
                    TextBox213.Text = "Orange"
                End If
                If TextBox213.Text = "ff804040" Then
                    TextBox213.Text = "SaddleBrown"
                End If
                If TextBox213.Text = "ff400000" Then
                    TextBox213.Text = "Brown"
                End If


                If TextBox213.Text = "ffffff80" Then
                    TextBox213.Text = "Yellow"
                End If


                If TextBox213.Text = "ffff8040" Then
                    TextBox213.Text = "Orange"
                End If
                If TextBox213.Text = "ffff8000" Then
                    TextBox213.Text = "OrangeRed"
                End If
                If TextBox213.Text = "ff804000" Then
                    TextBox213.Text = "Brown"
                End If


                If TextBox213.Text = "ff80ff80" Then
                    TextBox213.Text = "Lime"
                End If
                If TextBox213.Text = "ff80ff00" Then
                    TextBox213.Text = "LightGreen"
                End If
                If TextBox213.Text = "ff004000" Then
                    TextBox213.Text = "Black"
                End If


                If TextBox213.Text = "ff808040" Then
                    TextBox213.Text = "Gray"
                End If
                If TextBox213.Text = "ff00ff80" Then
                    TextBox213.Text = "MediumSpringGreen"
                End If
                If TextBox213.Text = "ff00ff40" Then
                    TextBox213.Text = "Lime"
                End If
                If TextBox213.Text = "ff008040" Then
                    TextBox213.Text = "Teal"
                End If
                If TextBox213.Text = "ff004040" Then
                    TextBox213.Text = "Black"
                End If


                If TextBox213.Text = "ff80ffff" Then
                    TextBox213.Text = "Skyblue"
                End If
                If TextBox213.Text = "ff004080" Then
                    TextBox213.Text = "Navy"
                End If
                If TextBox213.Text = "ff408080" Then
                    TextBox213.Text = "DarkOliveGreen"
                End If


                If TextBox213.Text = "ff0080ff" Then
                    TextBox213.Text = "Blue"
                End If
                If TextBox213.Text = "ff0080c0" Then
                    TextBox213.Text = "DeepSkyBlue"
                End If
                If TextBox213.Text = "ff8080ff" Then
                    TextBox213.Text = "RoyalBlue"
                End If


                If TextBox213.Text = "ff000000" Then
                    TextBox213.Text = "Black"
                End If
                If TextBox213.Text = "ff000040" Then
                    TextBox213.Text = "Black"
                End If


                If TextBox213.Text = "ffff80c0" Then
                    TextBox213.Text = "Pink"
                End If
                If TextBox213.Text = "ff8080c0" Then
                    TextBox213.Text = "MediumBlue"
                End If
                If TextBox213.Text = "ff800040" Then
                    TextBox213.Text = "Maroon"
                End If


                If TextBox213.Text = "ff400040" Then
                    TextBox213.Text = "Black"
                End If
                If TextBox213.Text = "ff400040" Then
                    TextBox213.Text = "Black"
                End If
                If TextBox213.Text = "ffff80ff" Then
                    TextBox213.Text = "Pink"
                End If
                If TextBox213.Text = "ffff0080" Then
                    TextBox213.Text = "Red"
                End If
                If TextBox213.Text = "ff8000ff" Then
                    TextBox213.Text = "Purple"
                End If
                If TextBox213.Text = "ff400080" Then
                    TextBox213.Text = "Purple"
                End If



                ' Invalidate makes PictureBox1 repaint so its paint code can pick up the new color
                ' value.
                PictureBox1.Invalidate()

                ' Only the field for the type selected in ComboBox3 gets the name. If the combo
                ' text is not exactly one of Type_A to Type_F, the color is shown in the text box
                ' but not stored anywhere.
                If ComboBox3.Text = "Type_A" Then
                    A47C = TextBox213.Text
                End If
                If ComboBox3.Text = "Type_B" Then
                    B47C = TextBox213.Text
                End If
                If ComboBox3.Text = "Type_C" Then
                    C47C = TextBox213.Text
                End If
                If ComboBox3.Text = "Type_D" Then
                    D47C = TextBox213.Text
                End If
                If ComboBox3.Text = "Type_E" Then
                    E47C = TextBox213.Text
                End If
                If ComboBox3.Text = "Type_F" Then
                    F47C = TextBox213.Text
                End If

            End If

        Catch ex As Exception
            ' On any exception, all six type fields are reset to "Red", not only the selected one,
            ' so every type is left with a fixed value.
            A47C = "Red"
            B47C = "Red"
            C47C = "Red"
            D47C = "Red"
            E47C = "Red"
            F47C = "Red"
            TextBox213.Text = "Red"
            TextBox213.BackColor = Color.Red

        End Try

    End Sub


    'EMAIL ADDRESS SAVE
    Private Sub Button66_MouseClick(sender As Object, e As MouseEventArgs) Handles Button66.MouseClick

        ' The folder path is built from MyPath_exe and is not created here. If it does not exist,
        ' the StreamWriter throws and the Catch below shows the error.
        Dim Email_AD_folder As String = MyPath_exe & "\Email_AD\"

        ' The callsign in TextBox5 becomes the file name and TextBox16 holds the address, so both
        ' must be filled before anything is written.
        If TextBox5.Text = "" Then
            MessageBox.Show("Pse CALL !  " & vbCrLf &
                            "コールサインが記入されていません ！！")
            Exit Sub
        End If

        If TextBox16.Text = "" Then
            MessageBox.Show("Pse Email Address !  " & vbCrLf &
                            "メールアドレスが記入されていません ！！")
            Exit Sub
        End If

        Dim Email As Boolean
        ' A "/" in the callsign would be read as a path separator in the file name, so callsigns
        ' such as "JA9XYZ/3" are refused and only the base call can be saved.
        Email = TextBox5.Text.Contains("/")
        If Email = True Then
            MessageBox.Show("JA9XYZ/3 = NO!    Pse JA9XYZ " & vbCrLf &
                            "Email アドレス登録時 「 / 」 使用はできません。")
            Exit Sub
        End If


        Try
            Dim FileName As String = Email_AD_folder & TextBox5.Text
            ' Append is False, so saving again for the same callsign replaces the earlier address.
            ' The file holds only the address text, encoded in Shift_JIS.
            Dim objWriter As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("shift_jis"))
            objWriter.Write(TextBox16.Text)
            objWriter.Close()

        Catch ex As Exception
            MessageBox.Show("Email SAVE    Error !! Button66.MouseClick  " & vbCrLf &
                            "Error:" & "" & ex.Message)
        End Try

    End Sub


    '31ぷれす　CheckBox1_CheckedChanged
    Private Sub CheckBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox1.MouseClick

        Try

            ' The handler is wired to MouseClick, so it runs only on a user click. Setting Checked
            ' from code does not enable or disable Button50 and Button51.
            If CheckBox1.Checked = True Then
                CheckBox1.ForeColor = Color.Red
                Button50.Enabled = True
                Button50.BackColor = Color.Red
                Button51.Enabled = True
                Button51.BackColor = Color.Red

            Else
                CheckBox1.ForeColor = Color.Black
                Button50.BackColor = Color.LightGray
                Button50.Enabled = False
                Button51.BackColor = Color.LightGray
                Button51.Enabled = False
            End If


        Catch ex As Exception
            MessageBox.Show("CheckBox1.CheckedChanged    Error !!   " & vbCrLf &
                        "Error:" & "" & ex.Message)
        End Try

    End Sub



    'Show pswd
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        Try
            ' Checked is a Boolean, and assigning it to a String gives its text form, "True" or
            ' "False".
            Dim a As String = CheckBox5.Checked
            If a = "" Then
                CheckBox5.Checked = False
            End If
            ' When checked, TextBox23 shows each typed character as "X". When unchecked, the mask
            ' is cleared so the text shows as typed.
            If CheckBox5.Checked = True Then
                TextBox23.PasswordChar = "X"c
            Else
                TextBox23.PasswordChar = ""
            End If
        Catch ex As Exception
            ' If anything fails, the password box falls back to the masked state with the check
            ' box on.
            CheckBox5.Checked = True
            TextBox23.PasswordChar = "X"c
        End Try

    End Sub


    '&H1 PICT5    27 SE ON AIR API
    Private Sub CheckBox6_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox6.MouseClick
        ' The logic is kept in CH6ch, so other code can run the same ON/OFF update without a mouse
        ' event.
        CH6ch()
    End Sub

    Private Sub CH6ch()
        Try

            Dim a As String = CheckBox6.Checked
            If a = "" Then
                CheckBox6.Checked = True
                TextBox115.Text = "ON"
            End If

            ' TextBox115 mirrors the check state as "ON" or "OFF". TextBox16, the email box read
            ' by Button66, is emptied in both branches, so toggling this box throws away any
            ' address that was typed.
            If CheckBox6.Checked = True Then
                CheckBox6.ForeColor = Color.Red
                TextBox115.Text = "ON"
                TextBox16.Text = ""
            Else
                TextBox115.Text = "OFF"
                CheckBox6.ForeColor = Color.Black
                TextBox16.Text = ""
            End If

        Catch ex As Exception
            ' On error the state is forced to checked and "ON", matching the checked branch above.
            CheckBox6.Checked = True
            TextBox115.Text = "ON"
            CheckBox6.ForeColor = Color.Red
            TextBox16.Text = ""
        End Try
    End Sub


    Private Sub CheckBox7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox7.MouseClick

        Try

            ' When checked, PictureBox61 to PictureBox66 are shown and JARL_CALL_SET is called.
            ' When unchecked, the six boxes are only hidden, and their contents are not reset
            ' here.
            If CheckBox7.Checked Then
                CheckBox7.ForeColor = Color.Red
                PictureBox61.Visible = True
                PictureBox62.Visible = True
                PictureBox63.Visible = True
                PictureBox64.Visible = True
                PictureBox65.Visible = True
                PictureBox66.Visible = True
                JARL_CALL_SET()
            Else
                CheckBox7.ForeColor = Color.Black
                PictureBox61.Visible = False
                PictureBox62.Visible = False
                PictureBox63.Visible = False
                PictureBox64.Visible = False
                PictureBox65.Visible = False
                PictureBox66.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox7.MouseClick " & vbCrLf &
                            "Error:" & "" & ex.Message)
        End Try

    End Sub


End Class
