' Lays out groups of picture boxes on the form, keeps their stored coordinates within the visible
' area, rotates PictureBox1's image, and switches the form between two side-panel sizes. Timer4
' places PictureBox47 and the boxes around it at an anchor that depends on the ComboBox3 layout
' type, and copies that anchor into Pic47X/Pic47Y. Timer5 clamps many stored PicNX/PicNY pairs to
' bounds chosen by CheckBox13 or CheckBox14, then moves the controls to those pairs. It also
' writes PictureBox47's final position back into the anchor fields for the current type, so the
' next Timer4 run starts from the clamped point. CheckBox8 being checked stops Timer5 from
' clamping or moving several of the groups.
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once each time Timer4 is enabled, because it switches itself off first. Any exception
    ''' is discarded without a message, and the timer stays off.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
        Try

            ' Each layout type compares the exact text. Only one value can match at a time, and
            ' any other text, including an empty one, leaves every control where it is.
            If ComboBox3.Text = "Type_A" Then
                ' Records the type in WakuABC and its letter in TextBox215, then moves the anchor
                ' box. It copies the anchor into Pic47X/Pic47Y so that Timer5 clamps and later
                ' restores this same point.
                WakuABC = ComboBox3.Text : TextBox215.Text = "A" : PictureBox47.Location = New Point(A47X, A47Y) : Pic47X = A47X : Pic47Y = A47Y
                ' Every box is offset from the anchor. For example, with A47X=100 and A47Y=50,
                ' PictureBox12 goes to (105,85) and PictureBox13 to (105,115): two rows 30 px
                ' apart, with columns at fixed x offsets.
                PictureBox10.Location = New Point(A47X + THW_TEISEI, A47Y + 5)
                PictureBox11.Location = New Point(A47X + THW_Get_CALL, A47Y + 5)
                PictureBox12.Location = New Point(A47X + 5, A47Y + 35)
                PictureBox13.Location = New Point(A47X + 5, A47Y + 65)
                PictureBox14.Location = New Point(A47X + THW_Get_QSL, A47Y + 35)
                PictureBox15.Location = New Point(A47X + THW_Get_MY, A47Y + 65)
                PictureBox16.Location = New Point(A47X + 205, A47Y + 35)
                PictureBox17.Location = New Point(A47X + 205, A47Y + 65)
                PictureBox20.Location = New Point(A47X + 290, A47Y + 35)
                PictureBox21.Location = New Point(A47X + 290, A47Y + 65)
                PictureBox22.Location = New Point(A47X + 415, A47Y + 35)
                PictureBox23.Location = New Point(A47X + 415, A47Y + 65)
            End If
            ' Type_B uses the same column offsets as Type_A, but its first row sits at THW_ALL
            ' below the anchor and its second row at +45. PictureBox10 and PictureBox11 are raised
            ' above the anchor by subtracting THW_PTTON.
            If ComboBox3.Text = "Type_B" Then
                WakuABC = ComboBox3.Text : TextBox215.Text = "B" : PictureBox47.Location = New Point(B47X, B47Y) : Pic47X = B47X : Pic47Y = B47Y
                PictureBox10.Location = New Point(B47X + THW_QSL, B47Y - THW_PTTON)
                PictureBox11.Location = New Point(B47X + 85, B47Y - THW_PTTON)
                PictureBox12.Location = New Point(B47X + 5, B47Y + THW_ALL)
                PictureBox13.Location = New Point(B47X + 5, B47Y + 45)
                PictureBox14.Location = New Point(B47X + THW_Get_QSL, B47Y + THW_ALL)
                PictureBox15.Location = New Point(B47X + THW_Get_MY, B47Y + 45)
                PictureBox16.Location = New Point(B47X + 205, B47Y + THW_ALL)
                PictureBox17.Location = New Point(B47X + 205, B47Y + 45)
                PictureBox20.Location = New Point(B47X + 290, B47Y + THW_ALL)
                PictureBox21.Location = New Point(B47X + 290, B47Y + 45)
                PictureBox22.Location = New Point(B47X + 415, B47Y + THW_ALL)
                PictureBox23.Location = New Point(B47X + 415, B47Y + 45)
            End If
            ' Type_C is a two-column layout, with x offsets of 2 and 85. Its rows run down the
            ' form at +45, +75, THW_Get_MY, +135 and +165, one pair of boxes per row.
            If ComboBox3.Text = "Type_C" Then
                WakuABC = ComboBox3.Text : TextBox215.Text = "C" : PictureBox47.Location = New Point(C47X, C47Y) : Pic47X = C47X : Pic47Y = C47Y
                PictureBox10.Location = New Point(C47X + THW_TEISEI, C47Y + THW_QSL)
                PictureBox11.Location = New Point(C47X + THW_Get_CALL, C47Y + THW_QSL)
                PictureBox12.Location = New Point(C47X + 2, C47Y + 45)
                PictureBox13.Location = New Point(C47X + 85, C47Y + 45)
                PictureBox14.Location = New Point(C47X + 2, C47Y + 75)
                PictureBox15.Location = New Point(C47X + 85, C47Y + 75)
                PictureBox16.Location = New Point(C47X + 2, C47Y + THW_Get_MY)
                PictureBox17.Location = New Point(C47X + 85, C47Y + THW_Get_MY)
                PictureBox20.Location = New Point(C47X + 2, C47Y + 135)
                PictureBox21.Location = New Point(C47X + 85, C47Y + 135)
                PictureBox22.Location = New Point(C47X + 2, C47Y + 165)
                PictureBox23.Location = New Point(C47X + 85, C47Y + 165)
            End If
            ' Uses exactly the Type_C offsets, measured from the separate D anchor, so the two
            ' types differ only in where the anchor sits.
            If ComboBox3.Text = "Type_D" Then
                WakuABC = ComboBox3.Text : TextBox215.Text = "D" : PictureBox47.Location = New Point(D47X, D47Y) : Pic47X = D47X : Pic47Y = D47Y
                PictureBox10.Location = New Point(D47X + THW_TEISEI, D47Y + THW_QSL)
                PictureBox11.Location = New Point(D47X + THW_Get_CALL, D47Y + THW_QSL)
                PictureBox12.Location = New Point(D47X + 2, D47Y + 45)
                PictureBox13.Location = New Point(D47X + 85, D47Y + 45)
                PictureBox14.Location = New Point(D47X + 2, D47Y + 75)
                PictureBox15.Location = New Point(D47X + 85, D47Y + 75)
                PictureBox16.Location = New Point(D47X + 2, D47Y + THW_Get_MY)
                PictureBox17.Location = New Point(D47X + 85, D47Y + THW_Get_MY)
                PictureBox20.Location = New Point(D47X + 2, D47Y + 135)
                PictureBox21.Location = New Point(D47X + 85, D47Y + 135)
                PictureBox22.Location = New Point(D47X + 2, D47Y + 165)
                PictureBox23.Location = New Point(D47X + 85, D47Y + 165)
            End If
            ' In Type_E, PictureBox10 and PictureBox11 sit 25 px above the anchor. Its lower-row x
            ' offsets differ slightly from the upper row (210 against 205, 280 against 290, 400
            ' against 390), so the two rows do not line up exactly.
            If ComboBox3.Text = "Type_E" Then
                WakuABC = ComboBox3.Text : TextBox215.Text = "E" : PictureBox47.Location = New Point(E47X, E47Y) : Pic47X = E47X : Pic47Y = E47Y
                PictureBox10.Location = New Point(E47X + THW_TEISEI, E47Y - 25)
                PictureBox11.Location = New Point(E47X + THW_Get_CALL, E47Y - 25)
                PictureBox12.Location = New Point(E47X + THW_QTH, E47Y + THW_ALL)
                PictureBox13.Location = New Point(E47X + THW_QTH, E47Y + 45)

                PictureBox14.Location = New Point(E47X + THW_Get_ALL, E47Y + THW_ALL)
                PictureBox15.Location = New Point(E47X + THW_Get_QSL, E47Y + 45)
                PictureBox16.Location = New Point(E47X + 205, E47Y + THW_ALL)
                PictureBox17.Location = New Point(E47X + 210, E47Y + 45)
                PictureBox20.Location = New Point(E47X + 290, E47Y + THW_ALL)
                PictureBox21.Location = New Point(E47X + 280, E47Y + 45)
                PictureBox22.Location = New Point(E47X + 390, E47Y + THW_ALL)
                PictureBox23.Location = New Point(E47X + 400, E47Y + 45)
            End If
            ' Type_F uses rows at +50 and +70, which is only 20 px apart, with columns that are
            ' staggered between the rows.
            If ComboBox3.Text = "Type_F" Then
                WakuABC = ComboBox3.Text : TextBox215.Text = "F" : PictureBox47.Location = New Point(F47X, F47Y) : Pic47X = F47X : Pic47Y = F47Y
                PictureBox10.Location = New Point(F47X + THW_TEISEI, F47Y + THW_QSL)
                PictureBox11.Location = New Point(F47X + 90, F47Y + THW_QSL)
                PictureBox12.Location = New Point(F47X + 30, F47Y + 50)
                PictureBox13.Location = New Point(F47X + THW_ALL, F47Y + 70)

                PictureBox14.Location = New Point(F47X + 130, F47Y + 50)
                PictureBox15.Location = New Point(F47X + THW_Get_ALL, F47Y + 70)
                PictureBox16.Location = New Point(F47X + 225, F47Y + 50)
                PictureBox17.Location = New Point(F47X + 220, F47Y + 70)
                PictureBox20.Location = New Point(F47X + 330, F47Y + 50)
                PictureBox21.Location = New Point(F47X + 305, F47Y + 70)
                PictureBox22.Location = New Point(F47X + 425, F47Y + 50)
                PictureBox23.Location = New Point(F47X + 425, F47Y + 70)
            End If

        Catch ex As Exception
        End Try

    End Sub
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick

        ' The timer is switched off while it works and switched back on at the end with a 5000 ms
        ' interval. Ticks therefore never overlap, and each later tick comes 5 s after the
        ' previous one finished. Neither Catch rethrows, so the timer is always re-armed.
        Timer5.Enabled = False
        Try

            ' Clamping rule used for every pair below: a negative value becomes THW_TEISEI. Under
            ' CheckBox13, x above 545 becomes 540 and y above 380 becomes 375. Under CheckBox14, x
            ' above 360 becomes 350 and y above 555 becomes 550. A clamped box is pulled back 5 to
            ' 10 px inside the limit.
            If Pic48X < 0 Then Pic48X = THW_TEISEI
            If Pic48Y < 0 Then Pic48Y = THW_TEISEI
            ' The CheckBox13 limits fit the 440-high form, and the CheckBox14 limits fit the
            ' 630-high form set in CheckBox15_MouseClick. If both boxes are checked, both rules
            ' run in order: for example, an x of 600 becomes 540 and then 350. If neither is
            ' checked, there is no upper limit.
            If CheckBox13.Checked = True Then
                If Pic48X > 545 Then Pic48X = 540
                If Pic48Y > 380 Then Pic48Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic48X > 360 Then Pic48X = 350
                If Pic48Y > 555 Then Pic48Y = 550
            End If

            If Pic49X < 0 Then Pic49X = THW_TEISEI
            If Pic49Y < 0 Then Pic49Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic49X > 545 Then Pic49X = 540
                If Pic49Y > 380 Then Pic49Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic49X > 360 Then Pic49X = 350
                If Pic49Y > 555 Then Pic49Y = 550
            End If

            If Pic4X < 0 Then Pic4X = THW_TEISEI
            If Pic4Y < 0 Then Pic4Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic4X > 545 Then Pic4X = 540
                If Pic4Y > 380 Then Pic4Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic4X > 360 Then Pic4X = 350
                If Pic4Y > 555 Then Pic4Y = 550
            End If

            If Pic5X < 0 Then Pic5X = THW_TEISEI
            If Pic5Y < 0 Then Pic5Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic5X > 545 Then Pic5X = 540
                If Pic5Y > 380 Then Pic5Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic5X > 360 Then Pic5X = 350
                If Pic5Y > 555 Then Pic5Y = 550
            End If

            ' While CheckBox8 is checked, the Pic6 through Pic22 pairs are neither clamped nor
            ' changed. These pairs are only clamped in this file; the placement block below does
            ' not move any control from them.
            If CheckBox8.Checked = False Then

                If Pic6X < 0 Then Pic6X = THW_TEISEI
                If Pic6Y < 0 Then Pic6Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic6X > 545 Then Pic6X = 540
                    If Pic6Y > 380 Then Pic6Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic6X > 360 Then Pic6X = 350
                    If Pic6Y > 555 Then Pic6Y = 550
                End If

                If Pic10X < 0 Then Pic10X = THW_TEISEI
                If Pic10Y < 0 Then Pic10Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic10X > 545 Then Pic10X = 540
                    If Pic10Y > 380 Then Pic10Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic10X > 360 Then Pic10X = 350
                    If Pic10Y > 555 Then Pic10Y = 550
                End If

                If Pic12X < 0 Then Pic12X = THW_TEISEI
                If Pic12Y < 0 Then Pic12Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic12X > 545 Then Pic12X = 540
                    If Pic12Y > 380 Then Pic12Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic12X > 360 Then Pic12X = 350
                    If Pic12Y > 555 Then Pic12Y = 550
                End If

                If Pic14X < 0 Then Pic14X = THW_TEISEI
                If Pic14Y < 0 Then Pic14Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic14X > 545 Then Pic14X = 540
                    If Pic14Y > 380 Then Pic14Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic14X > 360 Then Pic14X = 350
                    If Pic14Y > 555 Then Pic14Y = 550
                End If

                If Pic16X < 0 Then Pic16X = THW_TEISEI
                If Pic16Y < 0 Then Pic16Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic16X > 545 Then Pic16X = 540
                    If Pic16Y > 380 Then Pic16Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic16X > 360 Then Pic16X = 350
                    If Pic16Y > 555 Then Pic16Y = 550
                End If

                If Pic18X < 0 Then Pic18X = THW_TEISEI
                If Pic18Y < 0 Then Pic18Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic18X > 545 Then Pic18X = 540
                    If Pic18Y > 380 Then Pic18Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic18X > 360 Then Pic18X = 350
                    If Pic18Y > 555 Then Pic18Y = 550
                End If

                If Pic20X < 0 Then Pic20X = THW_TEISEI
                If Pic20Y < 0 Then Pic20Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic20X > 545 Then Pic20X = 540
                    If Pic20Y > 380 Then Pic20Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic20X > 360 Then Pic20X = 350
                    If Pic20Y > 555 Then Pic20Y = 550
                End If

                If Pic22X < 0 Then Pic22X = THW_TEISEI
                If Pic22Y < 0 Then Pic22Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic22X > 545 Then Pic22X = 540
                    If Pic22Y > 380 Then Pic22Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic22X > 360 Then Pic22X = 350
                    If Pic22Y > 555 Then Pic22Y = 550
                End If
            End If

            ' Pic24 is clamped whatever the state of CheckBox8, and PictureBox24 is always moved
            ' to it below.
            If Pic24X < 0 Then Pic24X = THW_TEISEI
            If Pic24Y < 0 Then Pic24Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic24X > 545 Then Pic24X = 540
                If Pic24Y > 380 Then Pic24Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic24X > 360 Then Pic24X = 350
                If Pic24Y > 555 Then Pic24Y = 550
            End If

            ' Under CheckBox8, the Pic51 pair is skipped here, and so are PictureBox51,
            ' PictureBox26, PictureBox27 and CheckBox2 in the placement block. The value and the
            ' controls therefore stay as they were.
            If CheckBox8.Checked = False Then

                If Pic51X < 0 Then Pic51X = THW_TEISEI
                If Pic51Y < 0 Then Pic51Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic51X > 545 Then Pic51X = 540
                    If Pic51Y > 380 Then Pic51Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic51X > 360 Then Pic51X = 350
                    If Pic51Y > 555 Then Pic51Y = 550
                End If
            End If

            If Pic53X < 0 Then Pic53X = THW_TEISEI
            If Pic53Y < 0 Then Pic53Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic53X > 545 Then Pic53X = 540
                If Pic53Y > 380 Then Pic53Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic53X > 360 Then Pic53X = 350
                If Pic53Y > 555 Then Pic53Y = 550
            End If

            ' Pic30 follows the same CheckBox8 gating as its placement of PictureBox30 and
            ' PictureBox31 below.
            If CheckBox8.Checked = False Then

                If Pic30X < 0 Then Pic30X = THW_TEISEI
                If Pic30Y < 0 Then Pic30Y = THW_TEISEI
                If CheckBox13.Checked = True Then
                    If Pic30X > 545 Then Pic30X = 540
                    If Pic30Y > 380 Then Pic30Y = 375
                End If
                If CheckBox14.Checked = True Then
                    If Pic30X > 360 Then Pic30X = 350
                    If Pic30Y > 555 Then Pic30Y = 550
                End If
            End If

            If Pic33X < 0 Then Pic33X = THW_TEISEI
            If Pic33Y < 0 Then Pic33Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic33X > 545 Then Pic33X = 540
                If Pic33Y > 380 Then Pic33Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic33X > 360 Then Pic33X = 350
                If Pic33Y > 555 Then Pic33Y = 550
            End If

            If Pic34X < 0 Then Pic34X = THW_TEISEI
            If Pic34Y < 0 Then Pic34Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic34X > 545 Then Pic34X = 540
                If Pic34Y > 380 Then Pic34Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic34X > 360 Then Pic34X = 350
                If Pic34Y > 555 Then Pic34Y = 550
            End If

            If Pic36X < 0 Then Pic36X = THW_TEISEI
            If Pic36Y < 0 Then Pic36Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic36X > 545 Then Pic36X = 540
                If Pic36Y > 380 Then Pic36Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic36X > 360 Then Pic36X = 350
                If Pic36Y > 555 Then Pic36Y = 550
            End If

            If Pic37X < 0 Then Pic37X = THW_TEISEI
            If Pic37Y < 0 Then Pic37Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic37X > 545 Then Pic37X = 540
                If Pic37Y > 380 Then Pic37Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic37X > 360 Then Pic37X = 350
                If Pic37Y > 555 Then Pic37Y = 550
            End If

            If Pic38X < 0 Then Pic38X = THW_TEISEI
            If Pic38Y < 0 Then Pic38Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic38X > 545 Then Pic38X = 540
                If Pic38Y > 380 Then Pic38Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic38X > 360 Then Pic38X = 350
                If Pic38Y > 555 Then Pic38Y = 550
            End If

            ' Pic50 and Pic52 are only reset below -10, so these boxes may sit up to 10 px past
            ' the left or top edge. For example, Pic50X=-8 is kept, while -11 becomes THW_TEISEI.
            If Pic50X < -10 Then Pic50X = THW_TEISEI
            If Pic50Y < -10 Then Pic50Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic50X > 545 Then Pic50X = 540
                If Pic50Y > 380 Then Pic50Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic50X > 360 Then Pic50X = 350
                If Pic50Y > 555 Then Pic50Y = 550
            End If

            If Pic52X < -10 Then Pic52X = THW_TEISEI
            If Pic52Y < -10 Then Pic52Y = THW_TEISEI
            If CheckBox13.Checked = True Then
                If Pic52X > 545 Then Pic52X = 540
                If Pic52Y > 380 Then Pic52Y = 375
            End If
            If CheckBox14.Checked = True Then
                If Pic52X > 360 Then Pic52X = 350
                If Pic52Y > 555 Then Pic52Y = 550
            End If

            If CheckBox8.Checked = False Then

                ' Pic47 uses different resets from the other pairs. Any x out of range goes back
                ' to THW_TEISEI, not just inside the limit. A y that is negative or above 380
                ' under CheckBox13 becomes 200, and a y above 555 under CheckBox14 becomes 400.
                ' For example, Pic47Y=390 under CheckBox13 becomes 200.
                If Pic47X < 0 Then Pic47X = THW_TEISEI
                If Pic47Y < 0 Then Pic47Y = 200
                If CheckBox13.Checked = True Then
                    If Pic47X > 545 Then Pic47X = THW_TEISEI
                    If Pic47Y > 380 Then Pic47Y = 200
                End If
                If CheckBox14.Checked = True Then
                    If Pic47X > 360 Then Pic47X = THW_TEISEI
                    If Pic47Y > 555 Then Pic47Y = 400
                End If
            End If

        Catch ex As Exception
            ' An exception here stops the remaining clamps. The placement block still runs, using
            ' whatever values had been clamped by then.
            MessageBox.Show(" Error !!   ALL_PicXY_LocationSET()      " + vbCrLf + "Error:" + ex.Message)
        End Try


        ' Placement is kept in its own Try so that a clamping failure does not stop the controls
        ' from being moved, and a placement failure is reported on its own.
        Try
            ' PictureBox2 and PictureBox48 share one point, so they overlap. The matching checkbox
            ' sits THW_ALL above that point and the numeric box 30 px to its right. The same
            ' pattern repeats for Pic49, Pic50 and Pic52.
            PictureBox2.Location = New Point(Pic48X, Pic48Y) : PictureBox48.Location = New Point(Pic48X, Pic48Y)
            P2_CheckBox1.Location = New Point(Pic48X, Pic48Y - THW_ALL) : P2_NumericUpDown1.Location = New Point(Pic48X + 30, Pic48Y)
            PictureBox3.Location = New Point(Pic49X, Pic49Y) : PictureBox49.Location = New Point(Pic49X, Pic49Y)
            P3_CheckBox1.Location = New Point(Pic49X, Pic49Y - THW_ALL) : P3_NumericUpDown1.Location = New Point(Pic49X + 30, Pic49Y)
            PictureBox4.Location = New Point(Pic4X, Pic4Y)
            PictureBox5.Location = New Point(Pic5X, Pic5Y)
            PictureBox24.Location = New Point(Pic24X, Pic24Y)
            If CheckBox8.Checked = False Then
                PictureBox51.Location = New Point(Pic51X, Pic51Y)
                ' PictureBox27 is placed after PictureBox26's current width plus a 5 px gap. For
                ' example, with Pic51X=100 and a width of 40, it lands at 145 + THW_ALL. Resizing
                ' PictureBox26 therefore shifts PictureBox27.
                PictureBox26.Location = New Point(Pic51X + THW_ALL, Pic51Y) : PictureBox27.Location = New Point(Pic51X + THW_ALL + PictureBox26.Width + 5, Pic51Y)
                CheckBox2.Location = New Point(Pic51X, Pic51Y - THW_ALL)
            End If
            PictureBox53.Location = New Point(Pic53X, Pic53Y)
            PictureBox28.Location = New Point(Pic53X + THW_ALL, Pic53Y) : PictureBox29.Location = New Point(Pic53X + THW_ALL + PictureBox28.Width + 5, Pic53Y)
            CheckBox3.Location = New Point(Pic53X, Pic53Y - THW_ALL)
            PictureBox33.Location = New Point(Pic33X, Pic33Y)
            PictureBox36.Location = New Point(Pic36X, Pic36Y)
            If CheckBox8.Checked = False Then
                ' The second box of the pair follows the first box's width plus a 3 px gap.
                ' PictureBox35 is placed after PictureBox34 the same way.
                PictureBox30.Location = New Point(Pic30X, Pic30Y) : PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)
            End If
            PictureBox34.Location = New Point(Pic34X, Pic34Y) : PictureBox35.Location = New Point(Pic34X + PictureBox34.Width + 3, Pic34Y)
            PictureBox37.Location = New Point(Pic37X, Pic37Y)
            PictureBox38.Location = New Point(Pic38X, Pic38Y)

            PictureBox50.Location = New Point(Pic50X, Pic50Y) : PictureBox40.Location = New Point(Pic50X, Pic50Y)
            Obi1_CheckBox1.Location = New Point(Pic50X, Pic50Y - THW_ALL) : Obi1_NumericUpDown1.Location = New Point(Pic50X + 30, Pic50Y)
            PictureBox52.Location = New Point(Pic52X, Pic52Y) : PictureBox42.Location = New Point(Pic52X, Pic52Y)
            Obi2_CheckBox1.Location = New Point(Pic52X, Pic52Y - THW_ALL) : Obi2_NumericUpDown1.Location = New Point(Pic52X + 30, Pic52Y)
            If CheckBox8.Checked = False Then
                ' Writes the possibly clamped position back into the anchor of the selected type.
                ' Timer4 then uses it the next time that type is laid out, so a clamp lasts across
                ' type switches. The value is read back from Location, not from Pic47X.
                PictureBox47.Location = New Point(Pic47X, Pic47Y)
                If ComboBox3.Text = "Type_A" Then
                    TextBox215.Text = "A" : A47X = PictureBox47.Location.X : A47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_B" Then
                    TextBox215.Text = "B" : B47X = PictureBox47.Location.X : B47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_C" Then
                    TextBox215.Text = "C" : C47X = PictureBox47.Location.X : C47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_D" Then
                    TextBox215.Text = "D" : D47X = PictureBox47.Location.X : D47Y = PictureBox47.Location.Y
                End If
                ' In a single-line If, every statement after Then that is joined by colons belongs
                ' to the If. These two lines therefore behave the same as the block forms above.
                If ComboBox3.Text = "Type_E" Then TextBox215.Text = "E" : E47X = PictureBox47.Location.X : E47Y = PictureBox47.Location.Y
                If ComboBox3.Text = "Type_F" Then TextBox215.Text = "F" : F47X = PictureBox47.Location.X : F47Y = PictureBox47.Location.Y
            End If


        Catch ex As Exception
            MessageBox.Show(" Error !!   ALL_PicXY_LocationSET() _3     " + vbCrLf + "Error:" + ex.Message)
        End Try
        ' A fixed 5000 ms replaces whatever interval the timer had before, starting from the
        ' second tick.
        Timer5.Interval = 5000 ' interval
        Timer5.Enabled = True
    End Sub

    ''' <summary>
    ''' Rotates PictureBox1's image 90° clockwise, which swaps the bitmap's width and height.
    ''' </summary>
    Private Sub Pic1_R90_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            With PictureBox1
                ' A 32-bit copy is rotated: rotating the shown 24-bit bitmap in place aborts
                ' libgdiplus (Mono).
                .Image = New Bitmap(.Image)
                ' RotateFlip changes the copy's pixels in place and gives it new dimensions.
                .Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
                ' Assigning the image again makes the PictureBox pick up the changed bitmap,
                ' including its swapped size.
                .Image = .Image
                ' Puts the box back at the origin, since the rotated image may change its extent.
                .Location = New Point(0, 0)
            End With
        Catch ex As Exception
            MessageBox.Show("Pic1_Right-90_Click" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The counterpart of Pic1_R90_Click: Rotate270FlipNone turns the image 90° counter-clockwise
    ''' after making the same fresh Bitmap copy.
    ''' </summary>
    Private Sub Pic1_L90_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            With PictureBox1
                .Image = New Bitmap(.Image)
                .Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
                .Image = .Image
                .Location = New Point(0, 0)
            End With
        Catch ex As Exception
            MessageBox.Show("Pic1_Left-90_Click" + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows either TabControl1 or GroupBox10 at the same spot, and widens the form when the tab
    ''' control is shown: 1015 against 885 under CheckBox13, and 830 against 705 under CheckBox14.
    ''' If neither layout box is checked, nothing changes. If both are checked, the CheckBox14
    ''' branch runs last and its sizes win.
    ''' </summary>
    Private Sub CheckBox15_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox15.MouseClick
        If CheckBox13.Checked = True Then
            If CheckBox15.Checked = True Then
                ' In the CheckBox13 layout, the side panel sits at x=589 and the height stays 440,
                ' which matches the y limit of 380 used by Timer5.
                Me.Width = 1015 : Me.Height = 440 : TabControl1.Visible = True : TabControl1.Location = New Point(589, 2) : GroupBox10.Visible = False
            End If
            If CheckBox15.Checked = False Then
                Me.Width = 885 : Me.Height = 440 : GroupBox10.Visible = True : GroupBox10.Location = New Point(589, 2) : TabControl1.Visible = False
            End If
        End If

        If CheckBox14.Checked = True Then
            If CheckBox15.Checked = True Then
                ' In the CheckBox14 layout, the panel moves in to x=404 and the form is 630 high,
                ' which matches Timer5's limits of 360 for x and 555 for y.
                Me.Width = 830 : Me.Height = 630 : TabControl1.Visible = True : TabControl1.Location = New Point(404, 2) : GroupBox10.Visible = False
            End If
            If CheckBox15.Checked = False Then
                Me.Width = 705 : Me.Height = 630 : GroupBox10.Visible = True : GroupBox10.Location = New Point(404, 2) : TabControl1.Visible = False
            End If
        End If
    End Sub


End Class
