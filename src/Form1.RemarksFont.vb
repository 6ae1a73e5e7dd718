' Lets the user pick the remark font and its two shadow colours, previews the remark text with a
' shadow on PictureBox24, and lets both preview picture boxes be dragged with the left mouse
' button. The font settings are kept only as text in Rem_TextBox1 to Rem_TextBox7: name, size,
' colour, three "True"/"False" style flags and the full style. Each font handler therefore
' rebuilds a Font from those boxes to seed a FontDialog, writes the chosen font back into the same
' boxes, and builds the drawing font from them again. The shadow pickers store a colour name or
' hex code in Rem_TextBox8 or Rem_TextBox9 and queue a repaint of both boxes. The drag handlers
' record each box's new location in Pic24X/Pic24Y and Pic25X/Pic25Y.
Imports TKMP
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the stored remark font from the text boxes and lets the user change it in a
    ''' FontDialog. It then writes the choice back to the boxes and draws the remark text with a
    ''' shadow on PictureBox24. Any failure, such as non-numeric size text, is shown in a message
    ''' box instead of being thrown.
    ''' </summary>
    Private Sub Pic24b_Click(sender As Object, e As EventArgs)

        Try
            'https://ja.stackoverflow.com/questions/44138/picturebox%E3%81%AE%E7%A7%BB%E5%8B%95%E6%99%82%E3%81%AE%E6%B1%BA%E3%81%BE%E3%82%8A%E6%96%87%E5%8F%A5-drag%E6%96%B9%E6%B3%95

            'FontDialogのフォントスタイル指定  http://www.atmarkit.co.jp/bbs/phpBB/viewtopic.php?topic=83052&forum=7

            'フォント変更時の更新  2018-09-29

            'フォントをデフォルトに設定
            Dim fs As FontStyle = FontStyle.Regular
            'Rem_TextBoxのデフォルトフォント設定  https://msdn.microsoft.com/ja-jp/library/2cs3yh8c(v=vs.80).aspx
            Dim strFontname As String = Rem_TextBox1.Text       ' "Microsoft Sans Serif"
            ' Convert.ToSingle parses with the current culture, so empty or non-numeric text
            ' throws into the Catch before any box has been changed. A size of zero or below makes
            ' the Font constructor below throw as well.
            Dim fSize As Single = Convert.ToSingle(Rem_TextBox2.Text)

            Dim fColorName As String = Rem_TextBox3.Text

            ' Only the exact, case-sensitive text "True" sets a style bit, and "true", "False",
            ' empty or anything else clears it. Starting from Regular, with Bold "True", Italic
            ' "False" and Underline "True", this gives Bold Or Underline.
            If Rem_TextBox4.Text = "True" Then
                fs = fs Or FontStyle.Bold                        ' FontStyleのBold指定あり
            Else
                fs = fs And Not FontStyle.Bold                   ' Bold指定なし
            End If
            If Rem_TextBox5.Text = "True" Then
                fs = fs Or FontStyle.Italic                      ' イタリック指定あり
            Else
                fs = fs And Not FontStyle.Italic                 ' イタリック指定なし
            End If
            If Rem_TextBox6.Text = "True" Then
                fs = fs Or FontStyle.Underline                   ' 下線指定あり
            Else
                fs = fs And Not FontStyle.Underline              ' 下線指定なし
            End If

            ' DefFont only seeds the dialog, so that it opens on the stored settings.
            Dim DefFont As New Font(strFontname, fSize, fs)      ' 引数にFontStyleを指定する

            'デフォルトフォントをFontDialog1に設定
            Dim getfontDlg As New FontDialog()
            getfontDlg.Font = DefFont
            ' Pre-selects the stored font colour. ShowColor must be True for the dialog to offer
            ' its colour list and hand back a chosen Color.
            getfontDlg.Color = ColorFromText(fColorName)
            getfontDlg.ShowColor = True                          '色設定コントロールを表示

            ' Cancel leaves every text box and picture untouched, because the Exit Sub skips all
            ' of the write-back and drawing below.
            If getfontDlg.ShowDialog() = DialogResult.Cancel Then
                Exit Sub                                         '処理中断
            End If
            ' From here on, the dialog's font replaces the stored one. Its Size is in points, and
            ' ToString uses the current culture, so the Convert.ToSingle further down reads the
            ' same value back; for example, 9.75 becomes "9.75" and then 9.75 again.
            DefFont = getfontDlg.Font
            Rem_TextBox1.Text = DefFont.Name
            Rem_TextBox2.Text = DefFont.Size.ToString()
            ' Each flag box is set by masking its one bit. A style of Bold Or Italic therefore
            ' writes "True", "True", "False" to Rem_TextBox4 to Rem_TextBox6, which is the form
            ' the next call's "True" tests expect.
            If (DefFont.Style And FontStyle.Bold) = FontStyle.Bold Then     'And演算でboldかを判定(変数にloadしたFontStyleでなく、ボックスのFontStyleでないと判定できない？))
                Rem_TextBox4.Text = "True"                       'ボールド
                fs = fs Or FontStyle.Bold                        ' FontStyleのBold指定あり
            Else
                Rem_TextBox4.Text = "False"                      'ボールドでない
                fs = fs And Not FontStyle.Bold                   ' Bold指定検出されない
            End If
            If (DefFont.Style And FontStyle.Italic) = FontStyle.Italic Then     'And演算でitalicかを判定
                Rem_TextBox5.Text = "True"                      'イタリック
                fs = fs Or FontStyle.Italic                      ' イタリック指定あり
            Else
                Rem_TextBox5.Text = "False"                     'イタリックでない
                fs = fs And Not FontStyle.Italic                 ' イタリック指定なし
            End If
            If (DefFont.Style And FontStyle.Underline) = FontStyle.Underline Then     'And演算でunderlineかを判定
                Rem_TextBox6.Text = "True"                      'アンダーライン
                fs = fs Or FontStyle.Underline                   ' 下線指定あり
            Else
                Rem_TextBox6.Text = "False"                     ''アンダーラインでない
                fs = fs And Not FontStyle.Underline              ' 下線指定なし
            End If

            ' fs takes the dialog's whole style, so a bit the three flag boxes do not store, such
            ' as Strikeout, still reaches the drawn font. Rem_TextBox7 shows the enum text, for
            ' example "Bold, Italic".
            fs = DefFont.Style
            Rem_TextBox7.Text = fs.ToString
            ' For a colour without a predefined name, Color.Name is a hex ARGB string, which
            ' ColorFromText turns back into the colour for myBrush1 below.
            Rem_TextBox3.Text = getfontDlg.Color.Name
            Rem_TextBox3.BackColor = getfontDlg.Color

            'ここでPictureBox内のイメージをリセット
            PictureBox24.Image = Nothing
            ' Clearing both images removes any picture set on the boxes before the text is painted
            ' straight onto PictureBox24.
            PictureBox25.Image = Nothing

            '上で設定したフォントをもとにFontオブジェクトを作成
            strFontname = Rem_TextBox1.Text
            ' The drawing font is rebuilt from the boxes just written, not taken from the dialog,
            ' so the preview goes through the same text round trip that later reads of these
            ' settings use.
            fSize = Convert.ToSingle(Rem_TextBox2.Text)
            Dim newFont As New Font(strFontname, fSize, fs)

            'ブラシの色を定義
            Dim myBrush1 As SolidBrush = New SolidBrush(ColorFromText(Rem_TextBox3.Text))
            ' Rem_TextBox8 holds the shadow colour, which the colour handlers fill with a name or
            ' hex code.
            Dim myBrush2 As SolidBrush = New SolidBrush(ColorFromText(Rem_TextBox8.Text))
            '文字列を描く座標を定義
            Dim myPositionX As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
            ' The up-down values set the offset of the main text from its shadow, which is always
            ' drawn at (0, 0). With 2 and 3, the coloured text sits 2 pixels right of its shadow
            ' and 3 pixels below it.
            Dim myPositionY As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
            ' CreateGraphics paints directly on the control's current surface and stores nothing.
            ' A later repaint of PictureBox24, such as the one queued by the colour handlers, does
            ' not keep this text.
            Dim myGraphics As Graphics = PictureBox24.CreateGraphics()
            '文字列変更反映 2018-09-29
            myGraphics.DrawString(TextBox118.Text, newFont, myBrush2, 0, 0)                                   'Form1のパネルでサイズ確認(記憶、保存)するまで必要
            ' The shadow is drawn first and the main colour on top, so where the two overlap, the
            ' main text covers the shadow.
            myGraphics.DrawString(TextBox118.Text, newFont, myBrush1, CType(myPositionX, Single), CType(myPositionY, Single))
            ' TextBox15 is drawn with the same font, brushes and positions as TextBox118, so the
            ' two strings land on the same spot and overlap.
            myGraphics.DrawString(TextBox15.Text, newFont, myBrush2, 0, 0)                                   'Form1のパネルでサイズ確認(記憶、保存)するまで必要
            myGraphics.DrawString(TextBox15.Text, newFont, myBrush1, CType(myPositionX, Single), CType(myPositionY, Single))
            ' The Graphics, both brushes and the font are all created in this method, so they are
            ' released here once drawing is done.
            myGraphics.Dispose()
            myBrush2.Dispose()
            myBrush1.Dispose()
            newFont.Dispose()

        Catch ex As Exception
            MessageBox.Show("Handles Button56.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a shadow colour with ColorDialog1. It stores the colour in Rem_TextBox8
    ''' as the text that the font handlers pass to ColorFromText for the shadow brush.
    ''' </summary>
    Private Sub Pic24c_Click(sender As Object, e As EventArgs)

        Try
            ' ColorDialog1 is shared by all the shadow pickers, so it opens on the last colour
            ' chosen in any of them.
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                ' BackColor keeps the exact chosen colour, even when the text below is replaced by
                ' a name.
                Rem_TextBox8.BackColor = ColorDialog1.Color
                ' Color.Name gives a known colour's name; for any other colour it gives the ARGB
                ' value as eight lowercase hex digits. The checks below compare against that
                ' lowercase form.
                Rem_TextBox8.Text = ColorDialog1.Color.Name
                'カラー名を変換させる必要がある  https://ja.wikipedia.org/wiki/Web%E8%89%B2
                If Rem_TextBox8.Text = "ffff8080" Then
                    'https://e-words.jp/w/LightSalmon.html
                    Rem_TextBox8.Text = "Orange"
                End If
                ' The checks are independent rather than ElseIf, but every replacement is a colour
                ' name and never hex text. So at most one replacement applies, and a code that is
                ' not listed stays as hex text.
                If Rem_TextBox8.Text = "ff804040" Then
                    Rem_TextBox8.Text = "SaddleBrown"
                End If
                If Rem_TextBox8.Text = "ff400000" Then
                    Rem_TextBox8.Text = "Brown"
                End If
                If Rem_TextBox8.Text = "ffffff80" Then
                    Rem_TextBox8.Text = "Yellow"
                End If
                If Rem_TextBox8.Text = "ffff8040" Then
                    Rem_TextBox8.Text = "Orange"
                End If
                If Rem_TextBox8.Text = "ffff8000" Then
                    Rem_TextBox8.Text = "OrangeRed"
                End If
                If Rem_TextBox8.Text = "ff804000" Then
                    Rem_TextBox8.Text = "Brown"
                End If
                If Rem_TextBox8.Text = "ff80ff80" Then
                    Rem_TextBox8.Text = "Lime"
                End If
                If Rem_TextBox8.Text = "ff80ff00" Then
                    Rem_TextBox8.Text = "LightGreen"
                End If
                If Rem_TextBox8.Text = "ff004000" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff808040" Then
                    Rem_TextBox8.Text = "Gray"
                End If
                If Rem_TextBox8.Text = "ff00ff80" Then
                    Rem_TextBox8.Text = "MediumSpringGreen"
                End If
                If Rem_TextBox8.Text = "ff00ff40" Then
                    Rem_TextBox8.Text = "Lime"
                End If
                If Rem_TextBox8.Text = "ff008040" Then
                    Rem_TextBox8.Text = "Teal"
                End If
                If Rem_TextBox8.Text = "ff004040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff80ffff" Then
                    Rem_TextBox8.Text = "Skyblue"
                End If
                If Rem_TextBox8.Text = "ff004080" Then
                    Rem_TextBox8.Text = "Navy"
                End If
                If Rem_TextBox8.Text = "ff408080" Then
                    Rem_TextBox8.Text = "DarkOliveGreen"
                End If
                If Rem_TextBox8.Text = "ff0080ff" Then
                    Rem_TextBox8.Text = "Blue"
                End If
                If Rem_TextBox8.Text = "ff0080c0" Then
                    Rem_TextBox8.Text = "DeepSkyBlue"
                End If
                If Rem_TextBox8.Text = "ff8080ff" Then
                    Rem_TextBox8.Text = "RoyalBlue"
                End If
                If Rem_TextBox8.Text = "ff000000" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff000040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ffff80c0" Then
                    Rem_TextBox8.Text = "Pink"
                End If
                If Rem_TextBox8.Text = "ff8080c0" Then
                    Rem_TextBox8.Text = "MediumBlue"
                End If
                If Rem_TextBox8.Text = "ff800040" Then
                    Rem_TextBox8.Text = "Maroon"
                End If
                If Rem_TextBox8.Text = "ff400040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff400040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ffff80ff" Then
                    Rem_TextBox8.Text = "Pink"
                End If
                If Rem_TextBox8.Text = "ffff0080" Then
                    Rem_TextBox8.Text = "Red"
                End If
                If Rem_TextBox8.Text = "ff8000ff" Then
                    Rem_TextBox8.Text = "Purple"
                End If
                If Rem_TextBox8.Text = "ff400080" Then
                    Rem_TextBox8.Text = "Purple"
                End If
            End If
            ' These lines run even after Cancel. They only queue a repaint of both boxes and do
            ' not draw the remark text themselves.
            PictureBox24.Invalidate()                                          ' 図形の再描画
            PictureBox25.Invalidate()                                          ' 図形の再描画
        Catch ex As Exception
            MessageBox.Show("Handles Button55.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same picker and name table as the Rem_TextBox8 one, but it stores into Rem_TextBox9. None of
    ''' the drawing here reads Rem_TextBox9.
    ''' </summary>
    Private Sub Pic24d_Click(sender As Object, e As EventArgs)

        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                Rem_TextBox9.BackColor = ColorDialog1.Color
                ' Gives the same lowercase hex text for an unnamed colour, which the table below
                ' may turn into a name.
                Rem_TextBox9.Text = ColorDialog1.Color.Name
                'カラー名を変換させる必要がある  https://ja.wikipedia.org/wiki/Web%E8%89%B2
                If Rem_TextBox9.Text = "ffff8080" Then
                    'https://e-words.jp/w/LightSalmon.html
                    Rem_TextBox9.Text = "Orange"
                End If
                ' As in the other picker, each replacement yields a name that no later hex check
                ' can match, so the result is decided by the first match.
                If Rem_TextBox9.Text = "ff804040" Then
                    Rem_TextBox9.Text = "SaddleBrown"
                End If
                If Rem_TextBox9.Text = "ff400000" Then
                    Rem_TextBox9.Text = "Brown"
                End If
                If Rem_TextBox9.Text = "ffffff80" Then
                    Rem_TextBox9.Text = "Yellow"
                End If
                If Rem_TextBox9.Text = "ffff8040" Then
                    Rem_TextBox9.Text = "Orange"
                End If
                If Rem_TextBox9.Text = "ffff8000" Then
                    Rem_TextBox9.Text = "OrangeRed"
                End If
                If Rem_TextBox9.Text = "ff804000" Then
                    Rem_TextBox9.Text = "Brown"
                End If
                If Rem_TextBox9.Text = "ff80ff80" Then
                    Rem_TextBox9.Text = "Lime"
                End If
                If Rem_TextBox9.Text = "ff80ff00" Then
                    Rem_TextBox9.Text = "LightGreen"
                End If
                If Rem_TextBox9.Text = "ff004000" Then
                    Rem_TextBox9.Text = "Black"
                End If
                If Rem_TextBox9.Text = "ff808040" Then
                    Rem_TextBox9.Text = "Gray"
                End If
                If Rem_TextBox9.Text = "ff00ff80" Then
                    Rem_TextBox9.Text = "MediumSpringGreen"
                End If
                If Rem_TextBox9.Text = "ff00ff40" Then
                    Rem_TextBox9.Text = "Lime"
                End If
                If Rem_TextBox9.Text = "ff008040" Then
                    Rem_TextBox9.Text = "Teal"
                End If
                If Rem_TextBox9.Text = "ff004040" Then
                    Rem_TextBox9.Text = "Black"
                End If
                If Rem_TextBox9.Text = "ff80ffff" Then
                    Rem_TextBox9.Text = "Skyblue"
                End If
                If Rem_TextBox9.Text = "ff004080" Then
                    Rem_TextBox9.Text = "Navy"
                End If
                If Rem_TextBox9.Text = "ff408080" Then
                    Rem_TextBox9.Text = "DarkOliveGreen"
                End If
                If Rem_TextBox9.Text = "ff0080ff" Then
                    Rem_TextBox9.Text = "Blue"
                End If
                If Rem_TextBox9.Text = "ff0080c0" Then
                    Rem_TextBox9.Text = "DeepSkyBlue"
                End If
                If Rem_TextBox9.Text = "ff8080ff" Then
                    Rem_TextBox9.Text = "RoyalBlue"
                End If
                If Rem_TextBox9.Text = "ff000000" Then
                    Rem_TextBox9.Text = "Black"
                End If
                If Rem_TextBox9.Text = "ff000040" Then
                    Rem_TextBox9.Text = "Black"
                End If
                If Rem_TextBox9.Text = "ffff80c0" Then
                    Rem_TextBox9.Text = "Pink"
                End If
                If Rem_TextBox9.Text = "ff8080c0" Then
                    Rem_TextBox9.Text = "MediumBlue"
                End If
                If Rem_TextBox9.Text = "ff800040" Then
                    Rem_TextBox9.Text = "Maroon"
                End If
                If Rem_TextBox9.Text = "ff400040" Then
                    Rem_TextBox9.Text = "Black"
                End If
                If Rem_TextBox9.Text = "ff400040" Then
                    Rem_TextBox9.Text = "Black"
                End If
                If Rem_TextBox9.Text = "ffff80ff" Then
                    Rem_TextBox9.Text = "Pink"
                End If
                If Rem_TextBox9.Text = "ffff0080" Then
                    Rem_TextBox9.Text = "Red"
                End If
                If Rem_TextBox9.Text = "ff8000ff" Then
                    Rem_TextBox9.Text = "Purple"
                End If
                If Rem_TextBox9.Text = "ff400080" Then
                    Rem_TextBox9.Text = "Purple"
                End If
            End If
            ' These lines run whether or not a colour was chosen, and only ask both boxes to
            ' repaint.
            PictureBox24.Invalidate()                                          ' 図形の再描画
            PictureBox25.Invalidate()                                          ' 図形の再描画
        Catch ex As Exception
            MessageBox.Show("Handles Button71.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drags PictureBox24 while the left button is held. Moves with no button, or with another
    ''' button, are ignored.
    ''' </summary>
    Private Sub PictureBox24_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox24.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                'サイズ変更時の問題の回避、マウス位置と画面サイズ処理 2018-09-29
                CType(sender, PictureBox).Location = PointToClient(Control.MousePosition) - PictureBox24_NewSize
                ' Records the new location on every move, not only when the drag ends.
                Pic24X = PictureBox24.Location.X
                Pic24Y = PictureBox24.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox24.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same drag as for PictureBox24, using PictureBox25_NewSize and recording the position in
    ''' Pic25X and Pic25Y.
    ''' </summary>
    Private Sub PictureBox25_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox25.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                'サイズ変更時の問題の回避、マウス位置と画面サイズ処理 2018-09-29
                CType(sender, PictureBox).Location = PointToClient(Control.MousePosition) - PictureBox25_NewSize
                Pic25X = PictureBox25.Location.X
                Pic25Y = PictureBox25.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox25.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Performs the same font selection and shadowed preview as Pic24b_Click, started by a mouse
    ''' click on Button56.
    ''' </summary>
    Private Sub Button56_MouseClick(sender As Object, e As MouseEventArgs) Handles Button56.MouseClick

        Try
            'https://ja.stackoverflow.com/questions/44138/picturebox%E3%81%AE%E7%A7%BB%E5%8B%95%E6%99%82%E3%81%AE%E6%B1%BA%E3%81%BE%E3%82%8A%E6%96%87%E5%8F%A5-drag%E6%96%B9%E6%B3%95

            'FontDialogのフォントスタイル指定  http://www.atmarkit.co.jp/bbs/phpBB/viewtopic.php?topic=83052&forum=7

            'フォント変更時の更新  2018-09-29

            'フォントをデフォルトに設定
            Dim fs As FontStyle = FontStyle.Regular
            'Rem_TextBoxのデフォルトフォント設定  https://msdn.microsoft.com/ja-jp/library/2cs3yh8c(v=vs.80).aspx
            Dim strFontname As String = Rem_TextBox1.Text       ' "Microsoft Sans Serif"
            ' Empty or non-numeric size text throws into the Catch at this point, before anything
            ' has been written back.
            Dim fSize As Single = Convert.ToSingle(Rem_TextBox2.Text)

            Dim fColorName As String = Rem_TextBox3.Text

            ' Exact "True" sets the bit. The other branch clears it, which, starting from Regular,
            ' is already clear.
            If Rem_TextBox4.Text = "True" Then
                fs = fs Or FontStyle.Bold                        ' FontStyleのBold指定あり
            Else
                fs = fs And Not FontStyle.Bold                   ' Bold指定なし
            End If
            If Rem_TextBox5.Text = "True" Then
                fs = fs Or FontStyle.Italic                      ' イタリック指定あり
            Else
                fs = fs And Not FontStyle.Italic                 ' イタリック指定なし
            End If
            If Rem_TextBox6.Text = "True" Then
                fs = fs Or FontStyle.Underline                   ' 下線指定あり
            Else
                fs = fs And Not FontStyle.Underline              ' 下線指定なし
            End If

            ' Built only to open the dialog on the stored name, size and style.
            Dim DefFont As New Font(strFontname, fSize, fs)      ' 引数にFontStyleを指定する

            'デフォルトフォントをFontDialog1に設定
            Dim getfontDlg As New FontDialog()
            getfontDlg.Font = DefFont
            ' The stored colour text goes through ColorFromText, so the dialog opens on the colour
            ' that the last preview used.
            getfontDlg.Color = ColorFromText(fColorName)
            getfontDlg.ShowColor = True                          '色設定コントロールを表示

            ' On Cancel, nothing below runs and the stored settings stay as they were.
            If getfontDlg.ShowDialog() = DialogResult.Cancel Then
                Exit Sub                                         '処理中断
            End If
            ' The chosen font's name, point size and flags become the new stored settings in the
            ' boxes.
            DefFont = getfontDlg.Font
            Rem_TextBox1.Text = DefFont.Name
            Rem_TextBox2.Text = DefFont.Size.ToString()
            If (DefFont.Style And FontStyle.Bold) = FontStyle.Bold Then     'And演算でboldかを判定(変数にloadしたFontStyleでなく、ボックスのFontStyleでないと判定できない？))
                Rem_TextBox4.Text = "True"                       'ボールド
                fs = fs Or FontStyle.Bold                        ' FontStyleのBold指定あり
            Else
                Rem_TextBox4.Text = "False"                      'ボールドでない
                fs = fs And Not FontStyle.Bold                   ' Bold指定検出されない
            End If
            If (DefFont.Style And FontStyle.Italic) = FontStyle.Italic Then     'And演算でitalicかを判定
                Rem_TextBox5.Text = "True"                      'イタリック
                fs = fs Or FontStyle.Italic                      ' イタリック指定あり
            Else
                Rem_TextBox5.Text = "False"                     'イタリックでない
                fs = fs And Not FontStyle.Italic                 ' イタリック指定なし
            End If
            If (DefFont.Style And FontStyle.Underline) = FontStyle.Underline Then     'And演算でunderlineかを判定
                Rem_TextBox6.Text = "True"                      'アンダーライン
                fs = fs Or FontStyle.Underline                   ' 下線指定あり
            Else
                Rem_TextBox6.Text = "False"                     ''アンダーラインでない
                fs = fs And Not FontStyle.Underline              ' 下線指定なし
            End If

            ' The whole dialog style, including bits without a flag box, is used for drawing and
            ' is shown in Rem_TextBox7.
            fs = DefFont.Style
            Rem_TextBox7.Text = fs.ToString
            ' Unlike the shadow pickers, no name table is applied here. BackColor shows the chosen
            ' colour exactly.
            Rem_TextBox3.Text = getfontDlg.Color.Name
            Rem_TextBox3.BackColor = getfontDlg.Color

            'ここでPictureBox内のイメージをリセット
            PictureBox24.Image = Nothing
            PictureBox25.Image = Nothing

            '上で設定したフォントをもとにFontオブジェクトを作成
            strFontname = Rem_TextBox1.Text
            fSize = Convert.ToSingle(Rem_TextBox2.Text)
            ' Rebuilt from the freshly written boxes, so a size that does not survive the text
            ' round trip fails here and not at the next load.
            Dim newFont As New Font(strFontname, fSize, fs)

            'ブラシの色を定義
            Dim myBrush1 As SolidBrush = New SolidBrush(ColorFromText(Rem_TextBox3.Text))
            ' The shadow brush reads only Rem_TextBox8, whichever of the two Rem_TextBox8 pickers
            ' filled it.
            Dim myBrush2 As SolidBrush = New SolidBrush(ColorFromText(Rem_TextBox8.Text))
            '文字列を描く座標を定義
            Dim myPositionX As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
            ' The offset of the main text from the shadow at (0, 0), in pixels.
            Dim myPositionY As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
            ' Draws straight onto PictureBox24's surface; a later repaint of the box does not keep
            ' this drawing.
            Dim myGraphics As Graphics = PictureBox24.CreateGraphics()
            '文字列変更反映 2018-09-29
            myGraphics.DrawString(TextBox118.Text, newFont, myBrush2, 0, 0)                                   'Form1のパネルでサイズ確認(記憶、保存)するまで必要
            ' The main colour is drawn after the shadow, so it stays on top where the two overlap.
            myGraphics.DrawString(TextBox118.Text, newFont, myBrush1, CType(myPositionX, Single), CType(myPositionY, Single))
            myGraphics.DrawString(TextBox15.Text, newFont, myBrush2, 0, 0)                                   'Form1のパネルでサイズ確認(記憶、保存)するまで必要
            myGraphics.DrawString(TextBox15.Text, newFont, myBrush1, CType(myPositionX, Single), CType(myPositionY, Single))
            ' Releases the Graphics obtained from CreateGraphics above.
            myGraphics.Dispose()

        Catch ex As Exception
            MessageBox.Show("Handles Button56.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Identical to Pic24c_Click, run by a mouse click on Button55. Both write the shadow colour to
    ''' Rem_TextBox8.
    ''' </summary>
    Private Sub Button55_MouseClick(sender As Object, e As MouseEventArgs) Handles Button55.MouseClick

        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                Rem_TextBox8.BackColor = ColorDialog1.Color
                ' Gives the colour's name, or lowercase ARGB hex for an unnamed colour, which the
                ' checks below match.
                Rem_TextBox8.Text = ColorDialog1.Color.Name
                'カラー名を変換させる必要がある  https://ja.wikipedia.org/wiki/Web%E8%89%B2
                If Rem_TextBox8.Text = "ffff8080" Then
                    'https://e-words.jp/w/LightSalmon.html
                    Rem_TextBox8.Text = "Orange"
                End If
                ' A match here cannot be undone by a later check, since no replacement name equals
                ' any of the hex codes.
                If Rem_TextBox8.Text = "ff804040" Then
                    Rem_TextBox8.Text = "SaddleBrown"
                End If
                If Rem_TextBox8.Text = "ff400000" Then
                    Rem_TextBox8.Text = "Brown"
                End If
                If Rem_TextBox8.Text = "ffffff80" Then
                    Rem_TextBox8.Text = "Yellow"
                End If
                If Rem_TextBox8.Text = "ffff8040" Then
                    Rem_TextBox8.Text = "Orange"
                End If
                If Rem_TextBox8.Text = "ffff8000" Then
                    Rem_TextBox8.Text = "OrangeRed"
                End If
                If Rem_TextBox8.Text = "ff804000" Then
                    Rem_TextBox8.Text = "Brown"
                End If
                If Rem_TextBox8.Text = "ff80ff80" Then
                    Rem_TextBox8.Text = "Lime"
                End If
                If Rem_TextBox8.Text = "ff80ff00" Then
                    Rem_TextBox8.Text = "LightGreen"
                End If
                If Rem_TextBox8.Text = "ff004000" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff808040" Then
                    Rem_TextBox8.Text = "Gray"
                End If
                If Rem_TextBox8.Text = "ff00ff80" Then
                    Rem_TextBox8.Text = "MediumSpringGreen"
                End If
                If Rem_TextBox8.Text = "ff00ff40" Then
                    Rem_TextBox8.Text = "Lime"
                End If
                If Rem_TextBox8.Text = "ff008040" Then
                    Rem_TextBox8.Text = "Teal"
                End If
                If Rem_TextBox8.Text = "ff004040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff80ffff" Then
                    Rem_TextBox8.Text = "Skyblue"
                End If
                If Rem_TextBox8.Text = "ff004080" Then
                    Rem_TextBox8.Text = "Navy"
                End If
                If Rem_TextBox8.Text = "ff408080" Then
                    Rem_TextBox8.Text = "DarkOliveGreen"
                End If
                If Rem_TextBox8.Text = "ff0080ff" Then
                    Rem_TextBox8.Text = "Blue"
                End If
                If Rem_TextBox8.Text = "ff0080c0" Then
                    Rem_TextBox8.Text = "DeepSkyBlue"
                End If
                If Rem_TextBox8.Text = "ff8080ff" Then
                    Rem_TextBox8.Text = "RoyalBlue"
                End If
                If Rem_TextBox8.Text = "ff000000" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff000040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ffff80c0" Then
                    Rem_TextBox8.Text = "Pink"
                End If
                If Rem_TextBox8.Text = "ff8080c0" Then
                    Rem_TextBox8.Text = "MediumBlue"
                End If
                If Rem_TextBox8.Text = "ff800040" Then
                    Rem_TextBox8.Text = "Maroon"
                End If
                If Rem_TextBox8.Text = "ff400040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ff400040" Then
                    Rem_TextBox8.Text = "Black"
                End If
                If Rem_TextBox8.Text = "ffff80ff" Then
                    Rem_TextBox8.Text = "Pink"
                End If
                If Rem_TextBox8.Text = "ffff0080" Then
                    Rem_TextBox8.Text = "Red"
                End If
                If Rem_TextBox8.Text = "ff8000ff" Then
                    Rem_TextBox8.Text = "Purple"
                End If
                If Rem_TextBox8.Text = "ff400080" Then
                    Rem_TextBox8.Text = "Purple"
                End If
            End If
            ' Queues a repaint of both boxes whether or not a colour was chosen.
            PictureBox24.Invalidate()                                          ' 図形の再描画
            PictureBox25.Invalidate()                                          ' 図形の再描画
        Catch ex As Exception
            MessageBox.Show("Handles Button55.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
End Class
