' Runs the form's timer work and a switch for balloon help. A mouse click on CheckBox12 either
' turns balloon help on and attaches a help text to most editing controls, or deactivates the
' tooltip. Timer1 builds a timestamp on every tick and rebuilds TextBox17 from it and
' MyT_TextBox1. Unless CheckBox11 is checked, Timer1 also copies the selected tabs of TabControl2
' and TabControl5 into the shared fields DX_Msg and DX_QTH. Timer2 and Timer3 switch themselves
' off, so they run once each time other code enables them. Each timer swallows exceptions, so a
' failure ends that tick quietly, keeping any updates already made.
Option Strict Off
Option Explicit On
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This uses MouseClick, not CheckedChanged, so by the time it runs the click has already
    ''' flipped Checked and the handler sees the new state. Toggling the box from the keyboard
    ''' raises no MouseClick, so the tooltip state only follows mouse clicks.
    ''' </summary>
    Private Sub CheckBox12_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox12.MouseClick

        ' When checked, the tooltip is switched on as a balloon and every help text is
        ' (re)assigned. SetToolTip replaces an existing text for the same control, so clicking on
        ' and off repeatedly registers nothing twice.
        If CheckBox12.Checked = True Then
            ToolTip1.Active = True
            ToolTip1.IsBalloon = True
            ' AutoPopDelay is in milliseconds, so each balloon stays up for 4 seconds while the
            ' pointer rests on the control.
            ToolTip1.AutoPopDelay = 4000
            ' The initial and reshow delays both come from THW_Get_CALL, so one value controls
            ' both how soon a balloon first appears and how soon it appears when moving to the
            ' next control.
            ToolTip1.InitialDelay = THW_Get_CALL
            ToolTip1.ReshowDelay = THW_Get_CALL

            ' From here on, each group pairs a layout area with its controls; the help texts are
            ' shown to the user in Japanese.
            ToolTip1.SetToolTip(Button4, "TOP画像外枠=色")
            ToolTip1.SetToolTip(NumericUpDown1, "TOP画像外枠=太さ")
            ToolTip1.SetToolTip(CheckBox18, "TOP画像外枠=ON/OFF")

            ' vbCrLf splits the balloon into two lines; the second line tells the user that a
            ' right-click on this picture box opens editing.
            ToolTip1.SetToolTip(PictureBox51, "RIG/ANT=移動" + vbCrLf + "右クリックで編集")
            ToolTip1.SetToolTip(CheckBox2, "RIG/ANT=ON/OFF")

            ToolTip1.SetToolTip(PictureBox53, "QTH/QRA=移動" + vbCrLf + "右クリックで編集")
            ToolTip1.SetToolTip(CheckBox3, "QTH/QRA=ON/OFF")


            ToolTip1.SetToolTip(PictureBox48, "P2画像=移動")
            ToolTip1.SetToolTip(P2_CheckBox1, "P2画像=ON/OFF")
            ToolTip1.SetToolTip(P2_NumericUpDown1, "P2画像外枠=太さ( 無し=0 )")

            ToolTip1.SetToolTip(PictureBox49, "P3画像 = 移動")
            ToolTip1.SetToolTip(P3_CheckBox1, "P3画像=ON/OFF")
            ToolTip1.SetToolTip(P3_NumericUpDown1, "P3画像外枠=太さ( 無し=0 )")

            ToolTip1.SetToolTip(PictureBox50, "Obi-1画像=移動" + vbCrLf + "右クリックで編集")
            ToolTip1.SetToolTip(Obi1_CheckBox1, "Obi-1画像=ON/OFF")
            ToolTip1.SetToolTip(Obi1_NumericUpDown1, "Obi-1透明度=UP/Down")

            ToolTip1.SetToolTip(PictureBox52, "Obi-2画像=移動" + vbCrLf + "右クリックで編集")
            ToolTip1.SetToolTip(Obi2_CheckBox1, "Obi-2画像=ON/OFF")
            ToolTip1.SetToolTip(Obi2_NumericUpDown1, "Obi-2透明度=UP/Down")

            ToolTip1.SetToolTip(PictureBox47, "交信情報枠=移動" + vbCrLf + "右クリックで編集")

            ToolTip1.SetToolTip(Button54, "QSL 画像 jpg/bmp 切り替え")

            ToolTip1.SetToolTip(TextBox17, "QSL 発行の名前" + vbCrLf + "変更できません！！")
            ToolTip1.SetToolTip(TextBox16, "Email アドレス記入" + vbCrLf + "FTPアップ時は不要")
            ToolTip1.SetToolTip(CheckBox6, "##@jarl.com のQSL発行時にチェック付ける")
            ToolTip1.SetToolTip(Button22, "Email アドレス削除")
            ToolTip1.SetToolTip(Button33, "Email アドレス = ペースト")
            ToolTip1.SetToolTip(Button66, "次回のQSL発行のためにEmailアドレスを保存")
            ToolTip1.SetToolTip(CheckBox48, "確認用のQSLを自分宛てにも送る")

            ToolTip1.SetToolTip(Button23, "Hamlog青マーク後１クリックGET")
            ToolTip1.SetToolTip(Button37, "Hamlog 交信情報ゲット操作をリセット")
            ToolTip1.SetToolTip(CheckBox7, "QSLのJARL経由用マーク添付 ON/OFF")
            ToolTip1.SetToolTip(Button50, "QSL をEmail で発行")
            ToolTip1.SetToolTip(Button51, "QSL を FTPアップで発行(FTPサーバーに預ける)")
            ToolTip1.SetToolTip(CheckBox1, "強制的にQSLの発行できる状態にする")
            ToolTip1.SetToolTip(Button53, "FTPアップされたQSLをダウンロードする")
            ToolTip1.SetToolTip(Button3, "FTPダウンロードされた自分のQSLを確認")
            ToolTip1.SetToolTip(Button25, "QSL発行マークをHamlogに送る")
            ToolTip1.SetToolTip(ComboBox1, "QSL発行マーク")
            ToolTip1.SetToolTip(ProgressBar1, "QSL発行インジケータ")

            ' The six title boxes share one text, and so do the six data boxes below them; each
            ' control still needs its own SetToolTip call.
            ToolTip1.SetToolTip(TextBox100, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox102, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox104, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox106, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox110, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox112, "QSOデーターのタイトル")

            ToolTip1.SetToolTip(TextBox4, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox5, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox6, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox7, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox8, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox11, "QSOデーター HamlogからGET(手入力も可)")

            ToolTip1.SetToolTip(Button36, "時間表示パターンを変更")
            ToolTip1.SetToolTip(Button14, "周波数表示パターンを変更")

            ToolTip1.SetToolTip(ALL_CheckBox2, "QSOデータのフォント形式変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown4, "フォント縁取りズレ変更")

            ToolTip1.SetToolTip(Button27, "QSOデータのフォント変更/色")
            ToolTip1.SetToolTip(Button65, "QSOデータのフォントバック色変更")
            ToolTip1.SetToolTip(Button26, "QSOデータのフォントバック色変更")

            ToolTip1.SetToolTip(Qsl_CheckBox1, "QSL発行ナンバーの添付 ON/OFF")
            ToolTip1.SetToolTip(NumericUpDown11, "QSL発行ナンバー")
            ToolTip1.SetToolTip(Jcc_CheckBox1, "JCCコード等の添付 ON/OFF")
            ToolTip1.SetToolTip(TextBox33, "JCCコード等の記入")
            ToolTip1.SetToolTip(TextBox26, "JCCコード等の記入")
            ToolTip1.SetToolTip(GL_CheckBox1, "GL: の添付 ON/OFF")
            ToolTip1.SetToolTip(TextBox27, "GL ナンバー")

            ToolTip1.SetToolTip(ComboBox3, "交信データ枠パターン A/B/C/D/E/F")
            ToolTip1.SetToolTip(Button42, "交信データ枠を太く")
            ToolTip1.SetToolTip(Button43, "交信データ枠を細く")
            ToolTip1.SetToolTip(Button64, "交信データ枠の色変更")

            ToolTip1.SetToolTip(Ur_CheckBox1, "Ur CALL ON/OFF")
            ToolTip1.SetToolTip(Ur_CheckBox2, "Ur CALL フォント形式変更")
            ToolTip1.SetToolTip(Ur_CheckBox3, "Ur CALL に To を添付　ON/OFF")
            ToolTip1.SetToolTip(Ur_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Ur_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Ur_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Ur_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button15, "Ur CALL のフォント変更/色")
            ToolTip1.SetToolTip(Button17, "Ur CALL のフォントバック色変更")
            ToolTip1.SetToolTip(Button34, "Ur CALL のフォントバック色変更")

            ToolTip1.SetToolTip(Conf_CheckBox1, "Confiming ON/OFF")
            ToolTip1.SetToolTip(Conf_CheckBox2, "Confiming フォント形式変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button8, "Confiming のフォント変更/色")
            ToolTip1.SetToolTip(Button16, "Confiming のフォントバック色変更")
            ToolTip1.SetToolTip(Button52, "Confiming のフォントバック色変更")

            ToolTip1.SetToolTip(Rem_CheckBox1, "Remarks ON/OFF")
            ToolTip1.SetToolTip(Rem_CheckBox2, "Remarks フォント形式変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button56, "Remarks のフォント変更/色")
            ToolTip1.SetToolTip(Button55, "Remarks のフォントバック色変更")
            ToolTip1.SetToolTip(Button71, "Remarks のフォントバック色変更")

            ToolTip1.SetToolTip(TextBox118, "Remarks")
            ToolTip1.SetToolTip(TextBox15, "Remarks メッセージ")

            ToolTip1.SetToolTip(RadioButton1, "Hamlog = Remarks1 GET")
            ToolTip1.SetToolTip(RadioButton2, "Hamlog = Remarks2 GET")
            ToolTip1.SetToolTip(RadioButton3, "Hamlog = Remarks GET 無し")
            ToolTip1.SetToolTip(RadioButton4, "IE")
            ToolTip1.SetToolTip(RadioButton5, "Fx")
            ToolTip1.SetToolTip(RadioButton6, "Googl")
            ToolTip1.SetToolTip(RadioButton7, "Edge")

            ToolTip1.SetToolTip(F1_CheckBox1, "Free Text  ON/OFF")
            ToolTip1.SetToolTip(F1_CheckBox2, "Free Text  フォント形式変更")
            ToolTip1.SetToolTip(F1_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(F1_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(F1_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(F1_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button30, "Free Text のフォント変更/色")
            ToolTip1.SetToolTip(Button29, "Free Text のフォントバック色変更")
            ToolTip1.SetToolTip(Button67, "Free Text のフォントバック色変更")

            ToolTip1.SetToolTip(CheckBox13, "QSL 横")
            ToolTip1.SetToolTip(CheckBox14, "QSL 縦")
            ' CheckBox12 also gets a help text describing itself, so the switch for help is
            ' explained while help is on.
            ToolTip1.SetToolTip(CheckBox12, "Help (各部品説明) ON/OFF")

            ToolTip1.SetToolTip(Rig_CheckBox1, "RIG/ANT ON/OFF")
            ToolTip1.SetToolTip(Rig_CheckBox2, "RIG/ANT  フォント形式変更")
            ToolTip1.SetToolTip(Rig_CheckBox3, "RIG/ANT の運用周波数による自動登録")
            ToolTip1.SetToolTip(Rig_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Rig_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Rig_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Rig_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button57, "Free Text のフォント変更/色")
            ToolTip1.SetToolTip(Button59, "Free Text のフォントバック色変更")
            ToolTip1.SetToolTip(Button69, "Free Text のフォントバック色変更")

            ToolTip1.SetToolTip(TabControl4, "QSL発行時にEmail に２個のメッセージが添付できます。")
            ' The example in each RIG/ANT text shows the expected format: frequencies separated by
            ' '#', with a trailing '#', such as 3.5#7.0#144#.
            ToolTip1.SetToolTip(TextBoxRig1A, "RIG/ANT-1 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig2A, "RIG/ANT-2 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig3A, "RIG/ANT-3 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig4A, "RIG/ANT-4 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig5A, "RIG/ANT-5 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig6A, "RIG/ANT-6 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig7A, "RIG/ANT-7 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")

            ToolTip1.SetToolTip(Qth_CheckBox1, "QTH/QRA  ON/OFF")
            ToolTip1.SetToolTip(Qth_CheckBox2, "QTH/QRA  フォント形式変更")
            ToolTip1.SetToolTip(Qth_CheckBox3, "DX局のMy QTH/QRA 表示　ON/OFF")
            ToolTip1.SetToolTip(Qth_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Qth_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Qth_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Qth_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button58, "QTH/QRA のフォント変更/色")
            ToolTip1.SetToolTip(Button60, "QTH/QRA のフォントバック色変更")
            ToolTip1.SetToolTip(Button70, "QTH/QRA のフォントバック色変更")

            ToolTip1.SetToolTip(HQ1_CheckBox1, "Hamlog E-QSL  Free1  ON/OFF")
            ToolTip1.SetToolTip(HQ2_CheckBox1, "Hamlog E-QSL  Free2  ON/OFF")
            ToolTip1.SetToolTip(HQ1_TextBox1, "HamlogQSL Free1")
            ToolTip1.SetToolTip(HQ2_TextBox1, "HamlogQSL Free2")

            ToolTip1.SetToolTip(TabControl5, "My QTH  ５個登録  DX=海外局用")
            ToolTip1.SetToolTip(My_CheckBox2, "MyCALL  フォント形式変更")
            ToolTip1.SetToolTip(My_CheckBox3, "MyCALL に de を添付  ON/OFF")
            ToolTip1.SetToolTip(My_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(My_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(My_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(My_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(My_Button1, "MyCALL のフォント変更/色")
            ToolTip1.SetToolTip(My_Button2, "MyCALLのフォントバック色変更")
            ToolTip1.SetToolTip(My_Button3, "MyCALL のフォントバック色変更")

            ToolTip1.SetToolTip(Button5, "オリジナルQSL の呼び出し")
            ToolTip1.SetToolTip(Button6, "オリジナルQSLを名前を付けて保存")
            ToolTip1.SetToolTip(Button21, "オリジナルQSLを全部削除")
            ToolTip1.SetToolTip(Button7, "発行済みのQSL 確認")
            ToolTip1.SetToolTip(Button2, "発行済みのQSL 削除")

            ToolTip1.SetToolTip(Button1, "Hamlog 起動テスト")
            ToolTip1.SetToolTip(Button12, "Hamlog 場所 確認")
            ToolTip1.SetToolTip(TextBox25, "Hamlog インストール場所")

            ToolTip1.SetToolTip(Button13, "Email 転送設定 保存")
            ToolTip1.SetToolTip(CheckBox31, "POP3  ON/OFF")
            ToolTip1.SetToolTip(CheckBox5, "パスワード目隠し  ON/OFF")
            ToolTip1.SetToolTip(CheckBox60, "Email Priorito  High  ON")
            ToolTip1.SetToolTip(CheckBox61, "Email Priorito  Nomal  ON")
            ToolTip1.SetToolTip(CheckBox62, "Email Priorito  Low  ON")
            ToolTip1.SetToolTip(ComboBox2, "Email SMTP Port")
            ToolTip1.SetToolTip(ComboBox9, "Email  POP3 Port")
            ToolTip1.SetToolTip(TextBox22, "自分のメールアドレス")
            ToolTip1.SetToolTip(TextBox21, "SMTP メールアドレス")
            ToolTip1.SetToolTip(TextBox169, "POP3 メールアドレス")
            ToolTip1.SetToolTip(TextBox28, "ユーザー名/アカウント名")
            ToolTip1.SetToolTip(TextBox23, "メールパスワード")
        Else
            ' Turning help off only deactivates the tooltip and drops the balloon style. The texts
            ' stay attached, so the next checked click shows them again with no loss.
            ToolTip1.Active = False
            ToolTip1.IsBalloon = False
        End If
    End Sub
    ''' <summary>
    ''' Runs on every Timer1 interval and keeps the timestamp fields and the issued-QSL name text
    ''' box current.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Try
            ' String.Format with no arguments returns the pattern unchanged, so this is
            ' Now.ToString("yyyyMMddHHmmss"): a 14-digit value running from year down to second,
            ' sortable as text.
            TimYMDHMS = System.DateTime.Now.ToString(String.Format("yyyyMMddHHmmss"))
            ' TextBox17 is rebuilt on every tick as MyT_TextBox1's text, an underscore, then the
            ' 14-digit stamp. Any manual edit to TextBox17 is therefore overwritten within one
            ' interval.
            TextBox17.Text = MyT_TextBox1.Text & "_" & TimYMDHMS
            ' TimYMD receives the same full 14-character string as TimYMDHMS, seconds included.
            TimYMD = TimYMDHMS
            ' TimS is the two-digit seconds taken from a fresh read of the clock, not cut from the
            ' stamp above.
            TimS = System.DateTime.Now.ToString(String.Format("ss"))

            ' When CheckBox11 is checked, DX_Msg and DX_QTH stop following the tabs and keep the
            ' last indices copied while it was unchecked.
            If CheckBox11.Checked = False Then
                DX_Msg = TabControl2.SelectedIndex
                DX_QTH = TabControl5.SelectedIndex
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Timer2 works as a one-shot: it copies TextBox5 into TextBox20, spreads its characters over
    ''' TextBox261 to TextBox266, then calls JARL_CALL_SET.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' The mirror into TextBox20 sits outside the Try block, so it happens before any of the
        ' character splitting.
        TextBox20.Text = TextBox5.Text

        Try
            Dim str As String = TextBox5.Text
            Dim length As Integer = str.Length

            ' Each If block below matches exactly one length, so only one of them runs. A text
            ' longer than six characters fills all six boxes with its first six characters and
            ' drops the rest; for example, "JA1ABCD" shows J, A, 1, A, B, C.
            If length > 5 Then
                TextBox261.Text = str.Chars(0)
                TextBox262.Text = str.Chars(1)
                TextBox263.Text = str.Chars(2)
                TextBox264.Text = str.Chars(3)
                TextBox265.Text = str.Chars(4)
                TextBox266.Text = str.Chars(5)
            End If

            ' For shorter texts the unused trailing boxes are cleared; for example, "JA1AB"
            ' (length 5) fills TextBox261 to TextBox265 and empties TextBox266.
            If length = 5 Then
                TextBox261.Text = str.Chars(0)
                TextBox262.Text = str.Chars(1)
                TextBox263.Text = str.Chars(2)
                TextBox264.Text = str.Chars(3)
                TextBox265.Text = str.Chars(4)
                TextBox266.Text = ""
            End If

            If length = 4 Then
                TextBox261.Text = str.Chars(0)
                TextBox262.Text = str.Chars(1)
                TextBox263.Text = str.Chars(2)
                TextBox264.Text = str.Chars(3)
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If

            If length = 3 Then
                TextBox261.Text = str.Chars(0)
                TextBox262.Text = str.Chars(1)
                TextBox263.Text = str.Chars(2)
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If

            If length = 2 Then
                TextBox261.Text = str.Chars(0)
                TextBox262.Text = str.Chars(1)
                TextBox263.Text = ""
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If

            If length = 1 Then
                TextBox261.Text = str.Chars(0)
                TextBox262.Text = ""
                TextBox263.Text = ""
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If

            ' An empty TextBox5 clears all six boxes, so no character from an earlier call sign
            ' remains.
            If length = 0 Then
                TextBox261.Text = ""
                TextBox262.Text = ""
                TextBox263.Text = ""
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If
            ' JARL_CALL_SET is called only after the six boxes are filled. If an exception occurs
            ' earlier in the Try block, the call is skipped for this tick.
            JARL_CALL_SET()
        Catch ex As Exception

        End Try
        ' Disabling the timer sits outside the Try, so it runs even after an exception. The tick
        ' therefore never repeats until other code re-enables Timer2.
        Timer2.Enabled = False
    End Sub
    ''' <summary>
    ''' Timer3 is a one-shot that re-applies the Obi-1 and Obi-2 image settings by switching each
    ''' checked box off and on again.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        ' The timer is disabled first because the sleeps below can take up to a full second.
        ' Disabling it keeps the timer from firing again while this tick is still running.
        Timer3.Enabled = False
        Try
            ' Only checked boxes are cycled; an unchecked Obi box is left alone. Each change to
            ' Checked raises the checkbox's CheckedChanged event, so the off-then-on sequence runs
            ' that handling twice.
            If Obi1_CheckBox1.Checked = True Then
                Obi1_CheckBox1.Checked = False
                ' Thread.Sleep runs on the UI thread. The form therefore stops responding for 500
                ' ms for each checked Obi box, up to 1 second when both are checked.
                System.Threading.Thread.Sleep(500)
                Obi1_CheckBox1.Checked = True
                ' After the box is checked again, PictureBox40 is repainted at once instead of
                ' waiting for the next paint message.
                PictureBox40.Refresh()
            End If
            ' Obi-2 follows the same off, wait, on, repaint sequence as Obi-1, but repaints
            ' PictureBox42.
            If Obi2_CheckBox1.Checked = True Then
                Obi2_CheckBox1.Checked = False
                System.Threading.Thread.Sleep(500)
                Obi2_CheckBox1.Checked = True
                PictureBox42.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
