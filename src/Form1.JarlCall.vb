Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Media
Imports System.IO.Ports
Imports TKMP
Imports BEEP.CmnModule
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out six tiles, PictureBox61 to PictureBox66, for the call sign held one character each
    ''' in TextBox261 to TextBox266. The Nth text box drives the Nth tile. CheckBox13 picks the
    ''' column layout and CheckBox14 the row layout. If neither is checked, nothing is moved or
    ''' loaded.
    ''' </summary>
    Private Sub JARL_CALL_SET()
        ' Anything thrown here ends the whole method at once. Tiles that were already moved or
        ' given a load request keep that state, so one call can leave a partly updated display.
        Try
            ' The two checkboxes are tested separately rather than with Else. If both are checked,
            ' this block runs and then the row block below overwrites every position and size, so
            ' the row layout is what stays on screen.
            If CheckBox13.Checked = True Then  '縦設置の場合

                ' In the column layout all tiles share the X value THW_DUP. Each box is 40 wide
                ' and 28 high. The fixed Y values step by 34 (192, 158, then 90, 56), which leaves
                ' a 6 pixel gap between 28 pixel tall boxes. For example, the first tile spans Y
                ' 192 to 220 and the second spans 158 to 186.
                PictureBox61.Location = New Point(THW_DUP, 192)
                ' Width and Height are set as two separate assignments, so between them the box
                ' briefly has the new 40 pixel width with whatever height it had before. Each
                ' assignment changes the control's size by itself, so any resize handling on the
                ' box can run twice for each tile here.
                PictureBox61.Width = 40
                ' The 28 pixel height is what the 34 pixel step is built on: 34 minus 28 leaves
                ' the 6 pixel gap. Changing this height without changing the fixed Y values would
                ' widen or close the gaps, and any height above 34 makes neighbouring tiles
                ' overlap.
                PictureBox61.Height = 28
                ' The second tile sits 34 above the first, so the call sign reads upward. The
                ' first character is the lowest tile in the column.
                PictureBox62.Location = New Point(THW_DUP, 158)
                ' Tile 2 spans Y 158 to 186 and tile 1 starts at 192, so the gap between them is
                ' exactly 6 pixels. Moving either fixed Y by more than 6 toward the other makes
                ' the two boxes overlap.
                PictureBox62.Width = 40
                PictureBox62.Height = 28
                ' The third tile takes its Y from THW_GetPTTOFF instead of a fixed number, so its
                ' place depends on that field's value when this runs. With the 34 step used by the
                ' other rows, the gaps stay even only when it is 124.
                PictureBox63.Location = New Point(THW_DUP, THW_GetPTTOFF)
                ' Between tile 4's bottom edge at 118 and tile 2's top edge at 158 there are 40
                ' pixels. A 28 pixel tile placed from THW_GetPTTOFF therefore fits without
                ' overlapping either neighbour for any value from 118 to 130. For example, 130
                ' gives a span of 130 to 158, which just touches tile 2.
                PictureBox63.Width = 40
                ' The third tile keeps the same fixed 40 by 28 size as the others even though its
                ' position comes from a field, so only its Y can change from one call to the next.
                PictureBox63.Height = 28
                ' Tile 4 spans Y 90 to 118. That is 6 below tile 5's bottom edge at 84, and it
                ' leaves the 40 pixel slot above tile 2 open for the third tile.
                PictureBox64.Location = New Point(THW_DUP, 90)
                PictureBox64.Width = 40
                PictureBox64.Height = 28
                ' Tile 5 spans Y 56 to 84. It is the highest tile with a fixed place in the
                ' column; the only tile above it takes its Y from a field.
                PictureBox65.Location = New Point(THW_DUP, 56)
                PictureBox65.Width = 40
                PictureBox65.Height = 28
                ' The sixth tile takes its Y from THW_PTTONOFF. Following the same 34 step above
                ' 56, the column stays evenly spaced only when this is 22.
                PictureBox66.Location = New Point(THW_DUP, THW_PTTONOFF)
                ' The sixth tile clears tile 5 only while THW_PTTONOFF is 28 or less, because its
                ' bottom edge is at THW_PTTONOFF plus 28 and tile 5 starts at 56. With 22 the
                ' column runs from 22 to 220, a length of 198 pixels: six 28 pixel tiles plus five
                ' 6 pixel gaps.
                PictureBox66.Width = 40
                ' A negative THW_PTTONOFF is not rejected here. The tile would then start above
                ' its parent's top edge, and the part outside the parent is clipped, so only the
                ' lower slice of the top character would show.
                PictureBox66.Height = 28

                ' Each text is compared with a whole single letter A to Z or digit 0 to 9, and the
                ' matching file is "<character>y.jpg" in MyPath_JARL. Every name starts with a
                ' backslash, so MyPath_JARL is joined without one of its own. Text that matches no
                ' case, such as a space or two characters, loads nothing and the tile keeps
                ' whatever image it showed before.
                If TextBox261.Text = "A" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ay.jpg")
                ' Each comparison uses "=" on strings, which in Visual Basic follows the Option
                ' Compare setting. Under the default binary comparison a lowercase "a" matches
                ' none of these cases, so the tile keeps its earlier image just as it does for any
                ' other unmatched text.
                If TextBox261.Text = "B" Then PictureBox61.LoadAsync(MyPath_JARL + "\By.jpg")
                If TextBox261.Text = "C" Then PictureBox61.LoadAsync(MyPath_JARL + "\Cy.jpg")
                If TextBox261.Text = "D" Then PictureBox61.LoadAsync(MyPath_JARL + "\Dy.jpg")
                If TextBox261.Text = "E" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ey.jpg")
                If TextBox261.Text = "F" Then PictureBox61.LoadAsync(MyPath_JARL + "\Fy.jpg")
                If TextBox261.Text = "G" Then PictureBox61.LoadAsync(MyPath_JARL + "\Gy.jpg")
                If TextBox261.Text = "H" Then PictureBox61.LoadAsync(MyPath_JARL + "\Hy.jpg")
                If TextBox261.Text = "I" Then PictureBox61.LoadAsync(MyPath_JARL + "\Iy.jpg")
                If TextBox261.Text = "J" Then PictureBox61.LoadAsync(MyPath_JARL + "\Jy.jpg")
                ' All 37 comparisons for this tile run even after one of them has matched, because
                ' they are separate If statements and not an ElseIf chain or a Select Case. The
                ' compared strings all differ, so at most one can be true and the tile gets at
                ' most one load request from this block.
                If TextBox261.Text = "K" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ky.jpg")
                If TextBox261.Text = "L" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ly.jpg")
                If TextBox261.Text = "M" Then PictureBox61.LoadAsync(MyPath_JARL + "\My.jpg")
                If TextBox261.Text = "N" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ny.jpg")
                If TextBox261.Text = "O" Then PictureBox61.LoadAsync(MyPath_JARL + "\Oy.jpg")
                If TextBox261.Text = "P" Then PictureBox61.LoadAsync(MyPath_JARL + "\Py.jpg")
                If TextBox261.Text = "Q" Then PictureBox61.LoadAsync(MyPath_JARL + "\Qy.jpg")
                If TextBox261.Text = "R" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ry.jpg")
                ' LoadAsync only starts the load. A file that cannot be read is reported when the
                ' load finishes, not thrown from this call, so a character with no matching image
                ' on disk does not stop the later tiles from being positioned and loaded.
                If TextBox261.Text = "S" Then PictureBox61.LoadAsync(MyPath_JARL + "\Sy.jpg")
                If TextBox261.Text = "T" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ty.jpg")
                If TextBox261.Text = "U" Then PictureBox61.LoadAsync(MyPath_JARL + "\Uy.jpg")
                If TextBox261.Text = "V" Then PictureBox61.LoadAsync(MyPath_JARL + "\Vy.jpg")
                If TextBox261.Text = "W" Then PictureBox61.LoadAsync(MyPath_JARL + "\Wy.jpg")
                ' The letter "X" loads Xy.jpg, which is a different file from the Xx.jpg
                ' placeholder used for empty text. A call sign that contains X and also has a
                ' blank position therefore loads two different files for those tiles.
                If TextBox261.Text = "X" Then PictureBox61.LoadAsync(MyPath_JARL + "\Xy.jpg")
                If TextBox261.Text = "Y" Then PictureBox61.LoadAsync(MyPath_JARL + "\Yy.jpg")
                If TextBox261.Text = "Z" Then PictureBox61.LoadAsync(MyPath_JARL + "\Zy.jpg")
                ' The digits are checked after the letters, 1 through 9 and then 0. Because at
                ' most one comparison can succeed, the order of these lines has no effect on which
                ' file is chosen.
                If TextBox261.Text = "1" Then PictureBox61.LoadAsync(MyPath_JARL + "\1y.jpg")
                If TextBox261.Text = "2" Then PictureBox61.LoadAsync(MyPath_JARL + "\2y.jpg")
                If TextBox261.Text = "3" Then PictureBox61.LoadAsync(MyPath_JARL + "\3y.jpg")
                If TextBox261.Text = "4" Then PictureBox61.LoadAsync(MyPath_JARL + "\4y.jpg")
                If TextBox261.Text = "5" Then PictureBox61.LoadAsync(MyPath_JARL + "\5y.jpg")
                If TextBox261.Text = "6" Then PictureBox61.LoadAsync(MyPath_JARL + "\6y.jpg")
                If TextBox261.Text = "7" Then PictureBox61.LoadAsync(MyPath_JARL + "\7y.jpg")
                If TextBox261.Text = "8" Then PictureBox61.LoadAsync(MyPath_JARL + "\8y.jpg")
                If TextBox261.Text = "9" Then PictureBox61.LoadAsync(MyPath_JARL + "\9y.jpg")
                ' Zero and the letter O are kept apart by their file names: "0" loads 0y.jpg while
                ' "O" loads Oy.jpg, so the two characters load different files even if they look
                ' alike in the text box.
                If TextBox261.Text = "0" Then PictureBox61.LoadAsync(MyPath_JARL + "\0y.jpg")
                ' An empty text box gets the placeholder Xx.jpg. This is the same file in both
                ' layouts, even though the boxes are 40 by 28 here and 28 by 40 in the row layout.
                If TextBox261.Text = "" Then PictureBox61.LoadAsync(MyPath_JARL + "\Xx.jpg")

                ' This repaint runs right after LoadAsync has been started, so it can draw before
                ' the new image has arrived. The box shows the new picture once the asynchronous
                ' load completes.
                PictureBox61.Invalidate()


                ' The second character goes into PictureBox62 with the same cases. The matches are
                ' independent, so any mix of letters, digits and blanks across the six tiles is
                ' handled one tile at a time.
                If TextBox262.Text = "A" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ay.jpg")
                ' From here the same 37 cases repeat for the second text box and tile. A change to
                ' the naming scheme, such as a new suffix or extension, has to be made in all six
                ' column groups and all six row groups for the tiles to stay consistent.
                If TextBox262.Text = "B" Then PictureBox62.LoadAsync(MyPath_JARL + "\By.jpg")
                If TextBox262.Text = "C" Then PictureBox62.LoadAsync(MyPath_JARL + "\Cy.jpg")
                If TextBox262.Text = "D" Then PictureBox62.LoadAsync(MyPath_JARL + "\Dy.jpg")
                If TextBox262.Text = "E" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ey.jpg")
                If TextBox262.Text = "F" Then PictureBox62.LoadAsync(MyPath_JARL + "\Fy.jpg")
                If TextBox262.Text = "G" Then PictureBox62.LoadAsync(MyPath_JARL + "\Gy.jpg")
                If TextBox262.Text = "H" Then PictureBox62.LoadAsync(MyPath_JARL + "\Hy.jpg")
                If TextBox262.Text = "I" Then PictureBox62.LoadAsync(MyPath_JARL + "\Iy.jpg")
                If TextBox262.Text = "J" Then PictureBox62.LoadAsync(MyPath_JARL + "\Jy.jpg")
                If TextBox262.Text = "K" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ky.jpg")
                If TextBox262.Text = "L" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ly.jpg")
                If TextBox262.Text = "M" Then PictureBox62.LoadAsync(MyPath_JARL + "\My.jpg")
                ' Each group reads only its own text box. For example, a second character "N"
                ' loads Ny.jpg into PictureBox62 no matter what TextBox261 holds, so no tile's
                ' choice depends on any other position.
                If TextBox262.Text = "N" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ny.jpg")
                If TextBox262.Text = "O" Then PictureBox62.LoadAsync(MyPath_JARL + "\Oy.jpg")
                If TextBox262.Text = "P" Then PictureBox62.LoadAsync(MyPath_JARL + "\Py.jpg")
                If TextBox262.Text = "Q" Then PictureBox62.LoadAsync(MyPath_JARL + "\Qy.jpg")
                If TextBox262.Text = "R" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ry.jpg")
                If TextBox262.Text = "S" Then PictureBox62.LoadAsync(MyPath_JARL + "\Sy.jpg")
                If TextBox262.Text = "T" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ty.jpg")
                If TextBox262.Text = "U" Then PictureBox62.LoadAsync(MyPath_JARL + "\Uy.jpg")
                If TextBox262.Text = "V" Then PictureBox62.LoadAsync(MyPath_JARL + "\Vy.jpg")
                If TextBox262.Text = "W" Then PictureBox62.LoadAsync(MyPath_JARL + "\Wy.jpg")
                If TextBox262.Text = "X" Then PictureBox62.LoadAsync(MyPath_JARL + "\Xy.jpg")
                If TextBox262.Text = "Y" Then PictureBox62.LoadAsync(MyPath_JARL + "\Yy.jpg")
                If TextBox262.Text = "Z" Then PictureBox62.LoadAsync(MyPath_JARL + "\Zy.jpg")
                ' Digits reach the second tile the same way as letters: "1" in TextBox262 gives
                ' MyPath_JARL + "\1y.jpg" in the box at Y 158.
                If TextBox262.Text = "1" Then PictureBox62.LoadAsync(MyPath_JARL + "\1y.jpg")
                If TextBox262.Text = "2" Then PictureBox62.LoadAsync(MyPath_JARL + "\2y.jpg")
                If TextBox262.Text = "3" Then PictureBox62.LoadAsync(MyPath_JARL + "\3y.jpg")
                If TextBox262.Text = "4" Then PictureBox62.LoadAsync(MyPath_JARL + "\4y.jpg")
                If TextBox262.Text = "5" Then PictureBox62.LoadAsync(MyPath_JARL + "\5y.jpg")
                If TextBox262.Text = "6" Then PictureBox62.LoadAsync(MyPath_JARL + "\6y.jpg")
                If TextBox262.Text = "7" Then PictureBox62.LoadAsync(MyPath_JARL + "\7y.jpg")
                If TextBox262.Text = "8" Then PictureBox62.LoadAsync(MyPath_JARL + "\8y.jpg")
                If TextBox262.Text = "9" Then PictureBox62.LoadAsync(MyPath_JARL + "\9y.jpg")
                If TextBox262.Text = "0" Then PictureBox62.LoadAsync(MyPath_JARL + "\0y.jpg")
                ' A blank second character gets the placeholder, which keeps the column visibly
                ' six tiles long.
                If TextBox262.Text = "" Then PictureBox62.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' Like the first tile, this Invalidate only queues a repaint. Painting happens
                ' when the form's message loop next processes it, which is after this method
                ' returns, since the method runs straight through on the calling thread.
                PictureBox62.Invalidate()



                ' The third character goes into PictureBox63. Its position was set above from
                ' THW_GetPTTOFF, not from a fixed number.
                If TextBox263.Text = "A" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ay.jpg")
                ' The third tile's file is picked the same way whatever THW_GetPTTOFF holds. File
                ' choice and position are independent, so an unusual position value moves the tile
                ' but still loads the file for its character.
                If TextBox263.Text = "B" Then PictureBox63.LoadAsync(MyPath_JARL + "\By.jpg")
                If TextBox263.Text = "C" Then PictureBox63.LoadAsync(MyPath_JARL + "\Cy.jpg")
                If TextBox263.Text = "D" Then PictureBox63.LoadAsync(MyPath_JARL + "\Dy.jpg")
                If TextBox263.Text = "E" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ey.jpg")
                If TextBox263.Text = "F" Then PictureBox63.LoadAsync(MyPath_JARL + "\Fy.jpg")
                If TextBox263.Text = "G" Then PictureBox63.LoadAsync(MyPath_JARL + "\Gy.jpg")
                If TextBox263.Text = "H" Then PictureBox63.LoadAsync(MyPath_JARL + "\Hy.jpg")
                If TextBox263.Text = "I" Then PictureBox63.LoadAsync(MyPath_JARL + "\Iy.jpg")
                If TextBox263.Text = "J" Then PictureBox63.LoadAsync(MyPath_JARL + "\Jy.jpg")
                If TextBox263.Text = "K" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ky.jpg")
                If TextBox263.Text = "L" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ly.jpg")
                If TextBox263.Text = "M" Then PictureBox63.LoadAsync(MyPath_JARL + "\My.jpg")
                If TextBox263.Text = "N" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ny.jpg")
                If TextBox263.Text = "O" Then PictureBox63.LoadAsync(MyPath_JARL + "\Oy.jpg")
                If TextBox263.Text = "P" Then PictureBox63.LoadAsync(MyPath_JARL + "\Py.jpg")
                If TextBox263.Text = "Q" Then PictureBox63.LoadAsync(MyPath_JARL + "\Qy.jpg")
                If TextBox263.Text = "R" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ry.jpg")
                If TextBox263.Text = "S" Then PictureBox63.LoadAsync(MyPath_JARL + "\Sy.jpg")
                If TextBox263.Text = "T" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ty.jpg")
                If TextBox263.Text = "U" Then PictureBox63.LoadAsync(MyPath_JARL + "\Uy.jpg")
                If TextBox263.Text = "V" Then PictureBox63.LoadAsync(MyPath_JARL + "\Vy.jpg")
                If TextBox263.Text = "W" Then PictureBox63.LoadAsync(MyPath_JARL + "\Wy.jpg")
                ' A third character of "X" gives MyPath_JARL + "\Xy.jpg". It is a letter tile in
                ' the middle of the call sign, not the placeholder.
                If TextBox263.Text = "X" Then PictureBox63.LoadAsync(MyPath_JARL + "\Xy.jpg")
                If TextBox263.Text = "Y" Then PictureBox63.LoadAsync(MyPath_JARL + "\Yy.jpg")
                If TextBox263.Text = "Z" Then PictureBox63.LoadAsync(MyPath_JARL + "\Zy.jpg")
                If TextBox263.Text = "1" Then PictureBox63.LoadAsync(MyPath_JARL + "\1y.jpg")
                If TextBox263.Text = "2" Then PictureBox63.LoadAsync(MyPath_JARL + "\2y.jpg")
                If TextBox263.Text = "3" Then PictureBox63.LoadAsync(MyPath_JARL + "\3y.jpg")
                If TextBox263.Text = "4" Then PictureBox63.LoadAsync(MyPath_JARL + "\4y.jpg")
                If TextBox263.Text = "5" Then PictureBox63.LoadAsync(MyPath_JARL + "\5y.jpg")
                If TextBox263.Text = "6" Then PictureBox63.LoadAsync(MyPath_JARL + "\6y.jpg")
                If TextBox263.Text = "7" Then PictureBox63.LoadAsync(MyPath_JARL + "\7y.jpg")
                If TextBox263.Text = "8" Then PictureBox63.LoadAsync(MyPath_JARL + "\8y.jpg")
                If TextBox263.Text = "9" Then PictureBox63.LoadAsync(MyPath_JARL + "\9y.jpg")
                If TextBox263.Text = "0" Then PictureBox63.LoadAsync(MyPath_JARL + "\0y.jpg")
                ' A text box holding only spaces fails this empty check and every other case as
                ' well. Such a tile keeps its earlier picture rather than showing the placeholder.
                If TextBox263.Text = "" Then PictureBox63.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' All six positions were set before any load began. If one of the later groups
                ' throws, tiles 4 to 6 are already in the column layout but still show their
                ' earlier images.
                PictureBox63.Invalidate()


                ' The fourth character goes into PictureBox64, at Y 90 in the column.
                If TextBox264.Text = "A" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ay.jpg")
                ' For example, with the six text boxes holding "J", "A", "1", "X", "Y" and "Z" in
                ' order, this group loads Xy.jpg into the tile at Y 90, which sits between the
                ' third tile and the fifth tile at 56.
                If TextBox264.Text = "B" Then PictureBox64.LoadAsync(MyPath_JARL + "\By.jpg")
                If TextBox264.Text = "C" Then PictureBox64.LoadAsync(MyPath_JARL + "\Cy.jpg")
                If TextBox264.Text = "D" Then PictureBox64.LoadAsync(MyPath_JARL + "\Dy.jpg")
                If TextBox264.Text = "E" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ey.jpg")
                If TextBox264.Text = "F" Then PictureBox64.LoadAsync(MyPath_JARL + "\Fy.jpg")
                If TextBox264.Text = "G" Then PictureBox64.LoadAsync(MyPath_JARL + "\Gy.jpg")
                If TextBox264.Text = "H" Then PictureBox64.LoadAsync(MyPath_JARL + "\Hy.jpg")
                If TextBox264.Text = "I" Then PictureBox64.LoadAsync(MyPath_JARL + "\Iy.jpg")
                If TextBox264.Text = "J" Then PictureBox64.LoadAsync(MyPath_JARL + "\Jy.jpg")
                If TextBox264.Text = "K" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ky.jpg")
                If TextBox264.Text = "L" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ly.jpg")
                If TextBox264.Text = "M" Then PictureBox64.LoadAsync(MyPath_JARL + "\My.jpg")
                If TextBox264.Text = "N" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ny.jpg")
                If TextBox264.Text = "O" Then PictureBox64.LoadAsync(MyPath_JARL + "\Oy.jpg")
                If TextBox264.Text = "P" Then PictureBox64.LoadAsync(MyPath_JARL + "\Py.jpg")
                If TextBox264.Text = "Q" Then PictureBox64.LoadAsync(MyPath_JARL + "\Qy.jpg")
                If TextBox264.Text = "R" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ry.jpg")
                If TextBox264.Text = "S" Then PictureBox64.LoadAsync(MyPath_JARL + "\Sy.jpg")
                If TextBox264.Text = "T" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ty.jpg")
                If TextBox264.Text = "U" Then PictureBox64.LoadAsync(MyPath_JARL + "\Uy.jpg")
                If TextBox264.Text = "V" Then PictureBox64.LoadAsync(MyPath_JARL + "\Vy.jpg")
                If TextBox264.Text = "W" Then PictureBox64.LoadAsync(MyPath_JARL + "\Wy.jpg")
                ' In that example call sign J, A, 1, X, Y, Z this is the only line of the fourth
                ' group that matches, so PictureBox64 gets exactly one load request.
                If TextBox264.Text = "X" Then PictureBox64.LoadAsync(MyPath_JARL + "\Xy.jpg")
                If TextBox264.Text = "Y" Then PictureBox64.LoadAsync(MyPath_JARL + "\Yy.jpg")
                If TextBox264.Text = "Z" Then PictureBox64.LoadAsync(MyPath_JARL + "\Zy.jpg")
                If TextBox264.Text = "1" Then PictureBox64.LoadAsync(MyPath_JARL + "\1y.jpg")
                If TextBox264.Text = "2" Then PictureBox64.LoadAsync(MyPath_JARL + "\2y.jpg")
                If TextBox264.Text = "3" Then PictureBox64.LoadAsync(MyPath_JARL + "\3y.jpg")
                If TextBox264.Text = "4" Then PictureBox64.LoadAsync(MyPath_JARL + "\4y.jpg")
                If TextBox264.Text = "5" Then PictureBox64.LoadAsync(MyPath_JARL + "\5y.jpg")
                If TextBox264.Text = "6" Then PictureBox64.LoadAsync(MyPath_JARL + "\6y.jpg")
                If TextBox264.Text = "7" Then PictureBox64.LoadAsync(MyPath_JARL + "\7y.jpg")
                If TextBox264.Text = "8" Then PictureBox64.LoadAsync(MyPath_JARL + "\8y.jpg")
                If TextBox264.Text = "9" Then PictureBox64.LoadAsync(MyPath_JARL + "\9y.jpg")
                If TextBox264.Text = "0" Then PictureBox64.LoadAsync(MyPath_JARL + "\0y.jpg")
                ' A blank fourth box does not close the gap. Characters are never shifted between
                ' tiles, so a call sign typed with a blank in the middle shows the placeholder at
                ' that position and keeps the later characters where they are.
                If TextBox264.Text = "" Then PictureBox64.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' Invalidate with no arguments marks the whole client area of PictureBox64, so the
                ' full 40 by 28 box is redrawn on the next paint.
                PictureBox64.Invalidate()

                ' The fifth character goes into PictureBox65, at Y 56 in the column.
                If TextBox265.Text = "A" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ay.jpg")
                ' The fifth character goes to the tile spanning Y 56 to 84. In the J, A, 1, X, Y,
                ' Z example this group matches "Y".
                If TextBox265.Text = "B" Then PictureBox65.LoadAsync(MyPath_JARL + "\By.jpg")
                If TextBox265.Text = "C" Then PictureBox65.LoadAsync(MyPath_JARL + "\Cy.jpg")
                If TextBox265.Text = "D" Then PictureBox65.LoadAsync(MyPath_JARL + "\Dy.jpg")
                If TextBox265.Text = "E" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ey.jpg")
                If TextBox265.Text = "F" Then PictureBox65.LoadAsync(MyPath_JARL + "\Fy.jpg")
                If TextBox265.Text = "G" Then PictureBox65.LoadAsync(MyPath_JARL + "\Gy.jpg")
                If TextBox265.Text = "H" Then PictureBox65.LoadAsync(MyPath_JARL + "\Hy.jpg")
                If TextBox265.Text = "I" Then PictureBox65.LoadAsync(MyPath_JARL + "\Iy.jpg")
                If TextBox265.Text = "J" Then PictureBox65.LoadAsync(MyPath_JARL + "\Jy.jpg")
                If TextBox265.Text = "K" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ky.jpg")
                If TextBox265.Text = "L" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ly.jpg")
                If TextBox265.Text = "M" Then PictureBox65.LoadAsync(MyPath_JARL + "\My.jpg")
                If TextBox265.Text = "N" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ny.jpg")
                If TextBox265.Text = "O" Then PictureBox65.LoadAsync(MyPath_JARL + "\Oy.jpg")
                If TextBox265.Text = "P" Then PictureBox65.LoadAsync(MyPath_JARL + "\Py.jpg")
                If TextBox265.Text = "Q" Then PictureBox65.LoadAsync(MyPath_JARL + "\Qy.jpg")
                If TextBox265.Text = "R" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ry.jpg")
                If TextBox265.Text = "S" Then PictureBox65.LoadAsync(MyPath_JARL + "\Sy.jpg")
                If TextBox265.Text = "T" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ty.jpg")
                If TextBox265.Text = "U" Then PictureBox65.LoadAsync(MyPath_JARL + "\Uy.jpg")
                If TextBox265.Text = "V" Then PictureBox65.LoadAsync(MyPath_JARL + "\Vy.jpg")
                If TextBox265.Text = "W" Then PictureBox65.LoadAsync(MyPath_JARL + "\Wy.jpg")
                If TextBox265.Text = "X" Then PictureBox65.LoadAsync(MyPath_JARL + "\Xy.jpg")
                ' The letter Y gives the name Yy.jpg. The first Y is the character and the second
                ' is the y suffix that every column file carries, the same pattern as By.jpg or
                ' 3y.jpg.
                If TextBox265.Text = "Y" Then PictureBox65.LoadAsync(MyPath_JARL + "\Yy.jpg")
                If TextBox265.Text = "Z" Then PictureBox65.LoadAsync(MyPath_JARL + "\Zy.jpg")
                ' A digit in the fifth box, such as "2", loads 2y.jpg into the second tile from
                ' the top of the column.
                If TextBox265.Text = "1" Then PictureBox65.LoadAsync(MyPath_JARL + "\1y.jpg")
                If TextBox265.Text = "2" Then PictureBox65.LoadAsync(MyPath_JARL + "\2y.jpg")
                If TextBox265.Text = "3" Then PictureBox65.LoadAsync(MyPath_JARL + "\3y.jpg")
                If TextBox265.Text = "4" Then PictureBox65.LoadAsync(MyPath_JARL + "\4y.jpg")
                If TextBox265.Text = "5" Then PictureBox65.LoadAsync(MyPath_JARL + "\5y.jpg")
                If TextBox265.Text = "6" Then PictureBox65.LoadAsync(MyPath_JARL + "\6y.jpg")
                If TextBox265.Text = "7" Then PictureBox65.LoadAsync(MyPath_JARL + "\7y.jpg")
                If TextBox265.Text = "8" Then PictureBox65.LoadAsync(MyPath_JARL + "\8y.jpg")
                If TextBox265.Text = "9" Then PictureBox65.LoadAsync(MyPath_JARL + "\9y.jpg")
                If TextBox265.Text = "0" Then PictureBox65.LoadAsync(MyPath_JARL + "\0y.jpg")
                ' With a four-character call sign entered in the first four boxes, tiles 5 and 6
                ' both get the placeholder. In the column those are the two topmost tiles, so the
                ' blanks appear above the call sign.
                If TextBox265.Text = "" Then PictureBox65.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' This repaint request covers the fifth tile only. Each group invalidates just its
                ' own box, so the form itself is not asked to redraw.
                PictureBox65.Invalidate()


                ' The sixth character goes into PictureBox66, whose Y came from THW_PTTONOFF.
                If TextBox266.Text = "A" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ay.jpg")
                ' The sixth tile is the top of the column. In the J, A, 1, X, Y, Z example it
                ' loads Zy.jpg at Y THW_PTTONOFF.
                If TextBox266.Text = "B" Then PictureBox66.LoadAsync(MyPath_JARL + "\By.jpg")
                If TextBox266.Text = "C" Then PictureBox66.LoadAsync(MyPath_JARL + "\Cy.jpg")
                If TextBox266.Text = "D" Then PictureBox66.LoadAsync(MyPath_JARL + "\Dy.jpg")
                If TextBox266.Text = "E" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ey.jpg")
                If TextBox266.Text = "F" Then PictureBox66.LoadAsync(MyPath_JARL + "\Fy.jpg")
                If TextBox266.Text = "G" Then PictureBox66.LoadAsync(MyPath_JARL + "\Gy.jpg")
                If TextBox266.Text = "H" Then PictureBox66.LoadAsync(MyPath_JARL + "\Hy.jpg")
                If TextBox266.Text = "I" Then PictureBox66.LoadAsync(MyPath_JARL + "\Iy.jpg")
                If TextBox266.Text = "J" Then PictureBox66.LoadAsync(MyPath_JARL + "\Jy.jpg")
                If TextBox266.Text = "K" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ky.jpg")
                If TextBox266.Text = "L" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ly.jpg")
                If TextBox266.Text = "M" Then PictureBox66.LoadAsync(MyPath_JARL + "\My.jpg")
                If TextBox266.Text = "N" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ny.jpg")
                If TextBox266.Text = "O" Then PictureBox66.LoadAsync(MyPath_JARL + "\Oy.jpg")
                If TextBox266.Text = "P" Then PictureBox66.LoadAsync(MyPath_JARL + "\Py.jpg")
                If TextBox266.Text = "Q" Then PictureBox66.LoadAsync(MyPath_JARL + "\Qy.jpg")
                If TextBox266.Text = "R" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ry.jpg")
                If TextBox266.Text = "S" Then PictureBox66.LoadAsync(MyPath_JARL + "\Sy.jpg")
                If TextBox266.Text = "T" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ty.jpg")
                If TextBox266.Text = "U" Then PictureBox66.LoadAsync(MyPath_JARL + "\Uy.jpg")
                If TextBox266.Text = "V" Then PictureBox66.LoadAsync(MyPath_JARL + "\Vy.jpg")
                If TextBox266.Text = "W" Then PictureBox66.LoadAsync(MyPath_JARL + "\Wy.jpg")
                If TextBox266.Text = "X" Then PictureBox66.LoadAsync(MyPath_JARL + "\Xy.jpg")
                If TextBox266.Text = "Y" Then PictureBox66.LoadAsync(MyPath_JARL + "\Yy.jpg")
                ' For "Z" the name is Zy.jpg. This is the last letter case, followed by the ten
                ' digits and the empty check.
                If TextBox266.Text = "Z" Then PictureBox66.LoadAsync(MyPath_JARL + "\Zy.jpg")
                If TextBox266.Text = "1" Then PictureBox66.LoadAsync(MyPath_JARL + "\1y.jpg")
                If TextBox266.Text = "2" Then PictureBox66.LoadAsync(MyPath_JARL + "\2y.jpg")
                If TextBox266.Text = "3" Then PictureBox66.LoadAsync(MyPath_JARL + "\3y.jpg")
                If TextBox266.Text = "4" Then PictureBox66.LoadAsync(MyPath_JARL + "\4y.jpg")
                If TextBox266.Text = "5" Then PictureBox66.LoadAsync(MyPath_JARL + "\5y.jpg")
                If TextBox266.Text = "6" Then PictureBox66.LoadAsync(MyPath_JARL + "\6y.jpg")
                If TextBox266.Text = "7" Then PictureBox66.LoadAsync(MyPath_JARL + "\7y.jpg")
                If TextBox266.Text = "8" Then PictureBox66.LoadAsync(MyPath_JARL + "\8y.jpg")
                If TextBox266.Text = "9" Then PictureBox66.LoadAsync(MyPath_JARL + "\9y.jpg")
                If TextBox266.Text = "0" Then PictureBox66.LoadAsync(MyPath_JARL + "\0y.jpg")
                ' When all six boxes are empty, every tile in the column gets Xx.jpg, giving six
                ' identical placeholder tiles.
                If TextBox266.Text = "" Then PictureBox66.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' This is the last repaint request of the column block. If CheckBox14 is also
                ' checked, execution continues into the row block, which moves and reloads the
                ' same six boxes before any of these queued repaints are painted.
                PictureBox66.Invalidate()
            End If
            ' This block is checked on its own, not as an Else, so it also runs after the column
            ' block when both boxes are checked. Running last means its layout is the one that
            ' stays.
            If CheckBox14.Checked = True Then   '横設置の場合

                ' In the row layout all tiles share the Y value THW_DUP. Each box is 28 wide and
                ' 40 high, the column size turned on its side. X starts at 170 and steps by 34, so
                ' tile N sits at 170 + 34 × (N − 1). For example, the sixth tile is at 170 + 34 ×
                ' 5 = 340 and its right edge is at 368, with 6 pixel gaps between tiles.
                PictureBox61.Location = New Point(170, THW_DUP)
                ' THW_DUP is the X of every tile in the column but the Y of every tile in the row,
                ' so changing it moves the column sideways and the row up or down. The row's X
                ' values are all fixed numbers. THW_GetPTTOFF and THW_PTTONOFF are not read at all
                ' when only CheckBox14 is checked.
                PictureBox61.Width = 28
                ' Here the 40 pixel side runs along THW_DUP's axis, so the row covers Y from
                ' THW_DUP to THW_DUP + 40. For example, if THW_DUP were 10, the tiles would cover
                ' Y 10 to 50.
                PictureBox61.Height = 40
                ' The second tile is to the right of the first, so the call sign reads left to
                ' right.
                PictureBox62.Location = New Point(204, THW_DUP)
                ' Tile 2 spans X 204 to 232, which is 6 past tile 1's right edge at 198.
                PictureBox62.Width = 28
                PictureBox62.Height = 40
                ' Tile 3 spans X 238 to 266. Unlike in the column, its place here is a fixed
                ' number.
                PictureBox63.Location = New Point(238, THW_DUP)
                PictureBox63.Width = 28
                PictureBox63.Height = 40
                ' Tile 4 spans X 272 to 300.
                PictureBox64.Location = New Point(272, THW_DUP)
                PictureBox64.Width = 28
                PictureBox64.Height = 40
                ' Tile 5 spans X 306 to 334, 6 before the sixth tile begins.
                PictureBox65.Location = New Point(306, THW_DUP)
                PictureBox65.Width = 28
                PictureBox65.Height = 40
                ' The row runs from 170 to 368, a length of 198 pixels. That equals the column's
                ' length when THW_PTTONOFF is 22, so switching layouts keeps the same overall
                ' extent, turned by a quarter.
                PictureBox66.Location = New Point(340, THW_DUP)
                PictureBox66.Width = 28
                PictureBox66.Height = 40
                ' The row layout uses the files ending in "t.jpg" in place of "y.jpg", one per
                ' letter and digit. This way the image matches the turned 28 by 40 box. The same
                ' matching rules apply: an exact single character, or an empty string for the
                ' placeholder.
                If TextBox261.Text = "A" Then PictureBox61.LoadAsync(MyPath_JARL + "\At.jpg")
                ' For the example call sign J, A, 1, X, Y, Z the row loads Jt.jpg, At.jpg, 1t.jpg,
                ' Xt.jpg, Yt.jpg and Zt.jpg from left to right.
                If TextBox261.Text = "B" Then PictureBox61.LoadAsync(MyPath_JARL + "\Bt.jpg")
                If TextBox261.Text = "C" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ct.jpg")
                If TextBox261.Text = "D" Then PictureBox61.LoadAsync(MyPath_JARL + "\Dt.jpg")
                If TextBox261.Text = "E" Then PictureBox61.LoadAsync(MyPath_JARL + "\Et.jpg")
                If TextBox261.Text = "F" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ft.jpg")
                If TextBox261.Text = "G" Then PictureBox61.LoadAsync(MyPath_JARL + "\Gt.jpg")
                If TextBox261.Text = "H" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ht.jpg")
                If TextBox261.Text = "I" Then PictureBox61.LoadAsync(MyPath_JARL + "\It.jpg")
                If TextBox261.Text = "J" Then PictureBox61.LoadAsync(MyPath_JARL + "\Jt.jpg")
                If TextBox261.Text = "K" Then PictureBox61.LoadAsync(MyPath_JARL + "\Kt.jpg")
                If TextBox261.Text = "L" Then PictureBox61.LoadAsync(MyPath_JARL + "\Lt.jpg")
                If TextBox261.Text = "M" Then PictureBox61.LoadAsync(MyPath_JARL + "\Mt.jpg")
                If TextBox261.Text = "N" Then PictureBox61.LoadAsync(MyPath_JARL + "\Nt.jpg")
                If TextBox261.Text = "O" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ot.jpg")
                If TextBox261.Text = "P" Then PictureBox61.LoadAsync(MyPath_JARL + "\Pt.jpg")
                If TextBox261.Text = "Q" Then PictureBox61.LoadAsync(MyPath_JARL + "\Qt.jpg")
                If TextBox261.Text = "R" Then PictureBox61.LoadAsync(MyPath_JARL + "\Rt.jpg")
                If TextBox261.Text = "S" Then PictureBox61.LoadAsync(MyPath_JARL + "\St.jpg")
                ' The letter T gives Tt.jpg, where the second t is the row suffix. This is the
                ' same doubling that Yy.jpg shows in the column.
                If TextBox261.Text = "T" Then PictureBox61.LoadAsync(MyPath_JARL + "\Tt.jpg")
                If TextBox261.Text = "U" Then PictureBox61.LoadAsync(MyPath_JARL + "\Ut.jpg")
                If TextBox261.Text = "V" Then PictureBox61.LoadAsync(MyPath_JARL + "\Vt.jpg")
                If TextBox261.Text = "W" Then PictureBox61.LoadAsync(MyPath_JARL + "\Wt.jpg")
                ' In the row layout, too, "X" and the empty string map to different files: Xt.jpg
                ' for the letter and Xx.jpg for a blank.
                If TextBox261.Text = "X" Then PictureBox61.LoadAsync(MyPath_JARL + "\Xt.jpg")
                If TextBox261.Text = "Y" Then PictureBox61.LoadAsync(MyPath_JARL + "\Yt.jpg")
                If TextBox261.Text = "Z" Then PictureBox61.LoadAsync(MyPath_JARL + "\Zt.jpg")
                If TextBox261.Text = "1" Then PictureBox61.LoadAsync(MyPath_JARL + "\1t.jpg")
                If TextBox261.Text = "2" Then PictureBox61.LoadAsync(MyPath_JARL + "\2t.jpg")
                If TextBox261.Text = "3" Then PictureBox61.LoadAsync(MyPath_JARL + "\3t.jpg")
                If TextBox261.Text = "4" Then PictureBox61.LoadAsync(MyPath_JARL + "\4t.jpg")
                If TextBox261.Text = "5" Then PictureBox61.LoadAsync(MyPath_JARL + "\5t.jpg")
                If TextBox261.Text = "6" Then PictureBox61.LoadAsync(MyPath_JARL + "\6t.jpg")
                If TextBox261.Text = "7" Then PictureBox61.LoadAsync(MyPath_JARL + "\7t.jpg")
                If TextBox261.Text = "8" Then PictureBox61.LoadAsync(MyPath_JARL + "\8t.jpg")
                If TextBox261.Text = "9" Then PictureBox61.LoadAsync(MyPath_JARL + "\9t.jpg")
                ' "0" loads 0t.jpg and "O" loads Ot.jpg, keeping zero and the letter O apart as
                ' the column files do.
                If TextBox261.Text = "0" Then PictureBox61.LoadAsync(MyPath_JARL + "\0t.jpg")
                ' An empty text gets the same Xx.jpg placeholder as in the column layout. There is
                ' no separate turned placeholder file.
                If TextBox261.Text = "" Then PictureBox61.LoadAsync(MyPath_JARL + "\Xx.jpg")

                ' As in the column layout, this repaint can run before the asynchronous load has
                ' delivered the new image.
                PictureBox61.Invalidate()

                ' The second character goes into PictureBox62, at X 204.
                If TextBox262.Text = "A" Then PictureBox62.LoadAsync(MyPath_JARL + "\At.jpg")
                ' The second row tile reads only TextBox262. For example, "A" there loads At.jpg
                ' into the box at X 204, whatever the first character is.
                If TextBox262.Text = "B" Then PictureBox62.LoadAsync(MyPath_JARL + "\Bt.jpg")
                If TextBox262.Text = "C" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ct.jpg")
                If TextBox262.Text = "D" Then PictureBox62.LoadAsync(MyPath_JARL + "\Dt.jpg")
                If TextBox262.Text = "E" Then PictureBox62.LoadAsync(MyPath_JARL + "\Et.jpg")
                If TextBox262.Text = "F" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ft.jpg")
                If TextBox262.Text = "G" Then PictureBox62.LoadAsync(MyPath_JARL + "\Gt.jpg")
                If TextBox262.Text = "H" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ht.jpg")
                If TextBox262.Text = "I" Then PictureBox62.LoadAsync(MyPath_JARL + "\It.jpg")
                If TextBox262.Text = "J" Then PictureBox62.LoadAsync(MyPath_JARL + "\Jt.jpg")
                If TextBox262.Text = "K" Then PictureBox62.LoadAsync(MyPath_JARL + "\Kt.jpg")
                If TextBox262.Text = "L" Then PictureBox62.LoadAsync(MyPath_JARL + "\Lt.jpg")
                If TextBox262.Text = "M" Then PictureBox62.LoadAsync(MyPath_JARL + "\Mt.jpg")
                If TextBox262.Text = "N" Then PictureBox62.LoadAsync(MyPath_JARL + "\Nt.jpg")
                If TextBox262.Text = "O" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ot.jpg")
                If TextBox262.Text = "P" Then PictureBox62.LoadAsync(MyPath_JARL + "\Pt.jpg")
                If TextBox262.Text = "Q" Then PictureBox62.LoadAsync(MyPath_JARL + "\Qt.jpg")
                If TextBox262.Text = "R" Then PictureBox62.LoadAsync(MyPath_JARL + "\Rt.jpg")
                If TextBox262.Text = "S" Then PictureBox62.LoadAsync(MyPath_JARL + "\St.jpg")
                If TextBox262.Text = "T" Then PictureBox62.LoadAsync(MyPath_JARL + "\Tt.jpg")
                If TextBox262.Text = "U" Then PictureBox62.LoadAsync(MyPath_JARL + "\Ut.jpg")
                If TextBox262.Text = "V" Then PictureBox62.LoadAsync(MyPath_JARL + "\Vt.jpg")
                If TextBox262.Text = "W" Then PictureBox62.LoadAsync(MyPath_JARL + "\Wt.jpg")
                ' Both blocks compare against the same 37 strings and differ only in the file
                ' suffix, so a character matched in the column is matched here too.
                If TextBox262.Text = "X" Then PictureBox62.LoadAsync(MyPath_JARL + "\Xt.jpg")
                If TextBox262.Text = "Y" Then PictureBox62.LoadAsync(MyPath_JARL + "\Yt.jpg")
                If TextBox262.Text = "Z" Then PictureBox62.LoadAsync(MyPath_JARL + "\Zt.jpg")
                If TextBox262.Text = "1" Then PictureBox62.LoadAsync(MyPath_JARL + "\1t.jpg")
                If TextBox262.Text = "2" Then PictureBox62.LoadAsync(MyPath_JARL + "\2t.jpg")
                If TextBox262.Text = "3" Then PictureBox62.LoadAsync(MyPath_JARL + "\3t.jpg")
                If TextBox262.Text = "4" Then PictureBox62.LoadAsync(MyPath_JARL + "\4t.jpg")
                If TextBox262.Text = "5" Then PictureBox62.LoadAsync(MyPath_JARL + "\5t.jpg")
                If TextBox262.Text = "6" Then PictureBox62.LoadAsync(MyPath_JARL + "\6t.jpg")
                If TextBox262.Text = "7" Then PictureBox62.LoadAsync(MyPath_JARL + "\7t.jpg")
                If TextBox262.Text = "8" Then PictureBox62.LoadAsync(MyPath_JARL + "\8t.jpg")
                If TextBox262.Text = "9" Then PictureBox62.LoadAsync(MyPath_JARL + "\9t.jpg")
                If TextBox262.Text = "0" Then PictureBox62.LoadAsync(MyPath_JARL + "\0t.jpg")
                ' A blank second character loads the same Xx.jpg in this 28 by 40 box as it does
                ' in the column's 40 by 28 box. How that image fits the turned box depends on the
                ' box's SizeMode, which this method leaves as it is.
                If TextBox262.Text = "" Then PictureBox62.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' Each row group ends with its own Invalidate, as in the column, so six repaint
                ' requests are queued by the end of the block.
                PictureBox62.Invalidate()


                ' The third character goes into PictureBox63, at X 238.
                If TextBox263.Text = "A" Then PictureBox63.LoadAsync(MyPath_JARL + "\At.jpg")
                ' The third row tile sits at X 238, between tile 2 ending at 232 and tile 4
                ' starting at 272, with 6 pixels on each side.
                If TextBox263.Text = "B" Then PictureBox63.LoadAsync(MyPath_JARL + "\Bt.jpg")
                If TextBox263.Text = "C" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ct.jpg")
                If TextBox263.Text = "D" Then PictureBox63.LoadAsync(MyPath_JARL + "\Dt.jpg")
                If TextBox263.Text = "E" Then PictureBox63.LoadAsync(MyPath_JARL + "\Et.jpg")
                If TextBox263.Text = "F" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ft.jpg")
                If TextBox263.Text = "G" Then PictureBox63.LoadAsync(MyPath_JARL + "\Gt.jpg")
                If TextBox263.Text = "H" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ht.jpg")
                If TextBox263.Text = "I" Then PictureBox63.LoadAsync(MyPath_JARL + "\It.jpg")
                If TextBox263.Text = "J" Then PictureBox63.LoadAsync(MyPath_JARL + "\Jt.jpg")
                If TextBox263.Text = "K" Then PictureBox63.LoadAsync(MyPath_JARL + "\Kt.jpg")
                If TextBox263.Text = "L" Then PictureBox63.LoadAsync(MyPath_JARL + "\Lt.jpg")
                If TextBox263.Text = "M" Then PictureBox63.LoadAsync(MyPath_JARL + "\Mt.jpg")
                If TextBox263.Text = "N" Then PictureBox63.LoadAsync(MyPath_JARL + "\Nt.jpg")
                If TextBox263.Text = "O" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ot.jpg")
                If TextBox263.Text = "P" Then PictureBox63.LoadAsync(MyPath_JARL + "\Pt.jpg")
                If TextBox263.Text = "Q" Then PictureBox63.LoadAsync(MyPath_JARL + "\Qt.jpg")
                If TextBox263.Text = "R" Then PictureBox63.LoadAsync(MyPath_JARL + "\Rt.jpg")
                If TextBox263.Text = "S" Then PictureBox63.LoadAsync(MyPath_JARL + "\St.jpg")
                If TextBox263.Text = "T" Then PictureBox63.LoadAsync(MyPath_JARL + "\Tt.jpg")
                If TextBox263.Text = "U" Then PictureBox63.LoadAsync(MyPath_JARL + "\Ut.jpg")
                If TextBox263.Text = "V" Then PictureBox63.LoadAsync(MyPath_JARL + "\Vt.jpg")
                If TextBox263.Text = "W" Then PictureBox63.LoadAsync(MyPath_JARL + "\Wt.jpg")
                ' If both checkboxes are checked, this tile has already received a column load
                ' request for Xy.jpg and now also gets one for Xt.jpg. Both blocks issue a load
                ' for each matched tile.
                If TextBox263.Text = "X" Then PictureBox63.LoadAsync(MyPath_JARL + "\Xt.jpg")
                If TextBox263.Text = "Y" Then PictureBox63.LoadAsync(MyPath_JARL + "\Yt.jpg")
                If TextBox263.Text = "Z" Then PictureBox63.LoadAsync(MyPath_JARL + "\Zt.jpg")
                If TextBox263.Text = "1" Then PictureBox63.LoadAsync(MyPath_JARL + "\1t.jpg")
                If TextBox263.Text = "2" Then PictureBox63.LoadAsync(MyPath_JARL + "\2t.jpg")
                If TextBox263.Text = "3" Then PictureBox63.LoadAsync(MyPath_JARL + "\3t.jpg")
                If TextBox263.Text = "4" Then PictureBox63.LoadAsync(MyPath_JARL + "\4t.jpg")
                If TextBox263.Text = "5" Then PictureBox63.LoadAsync(MyPath_JARL + "\5t.jpg")
                If TextBox263.Text = "6" Then PictureBox63.LoadAsync(MyPath_JARL + "\6t.jpg")
                If TextBox263.Text = "7" Then PictureBox63.LoadAsync(MyPath_JARL + "\7t.jpg")
                If TextBox263.Text = "8" Then PictureBox63.LoadAsync(MyPath_JARL + "\8t.jpg")
                If TextBox263.Text = "9" Then PictureBox63.LoadAsync(MyPath_JARL + "\9t.jpg")
                If TextBox263.Text = "0" Then PictureBox63.LoadAsync(MyPath_JARL + "\0t.jpg")
                ' An empty third box gets Xx.jpg here too. Text that matches nothing, such as
                ' "AB", leaves the tile with whatever image it showed before, which may be a
                ' column y file now drawn in the turned 28 by 40 box.
                If TextBox263.Text = "" Then PictureBox63.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' If a throw happens after this point with both checkboxes checked, tiles 4 to 6
                ' already have their row positions but hold only the load requests from the column
                ' block.
                PictureBox63.Invalidate()

                ' The fourth character goes into PictureBox64, at X 272.
                If TextBox264.Text = "A" Then PictureBox64.LoadAsync(MyPath_JARL + "\At.jpg")
                ' The fourth row tile sits at X 272. Its 28 pixel width ends at 300.
                If TextBox264.Text = "B" Then PictureBox64.LoadAsync(MyPath_JARL + "\Bt.jpg")
                If TextBox264.Text = "C" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ct.jpg")
                If TextBox264.Text = "D" Then PictureBox64.LoadAsync(MyPath_JARL + "\Dt.jpg")
                If TextBox264.Text = "E" Then PictureBox64.LoadAsync(MyPath_JARL + "\Et.jpg")
                If TextBox264.Text = "F" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ft.jpg")
                If TextBox264.Text = "G" Then PictureBox64.LoadAsync(MyPath_JARL + "\Gt.jpg")
                If TextBox264.Text = "H" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ht.jpg")
                If TextBox264.Text = "I" Then PictureBox64.LoadAsync(MyPath_JARL + "\It.jpg")
                If TextBox264.Text = "J" Then PictureBox64.LoadAsync(MyPath_JARL + "\Jt.jpg")
                If TextBox264.Text = "K" Then PictureBox64.LoadAsync(MyPath_JARL + "\Kt.jpg")
                If TextBox264.Text = "L" Then PictureBox64.LoadAsync(MyPath_JARL + "\Lt.jpg")
                If TextBox264.Text = "M" Then PictureBox64.LoadAsync(MyPath_JARL + "\Mt.jpg")
                If TextBox264.Text = "N" Then PictureBox64.LoadAsync(MyPath_JARL + "\Nt.jpg")
                If TextBox264.Text = "O" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ot.jpg")
                If TextBox264.Text = "P" Then PictureBox64.LoadAsync(MyPath_JARL + "\Pt.jpg")
                If TextBox264.Text = "Q" Then PictureBox64.LoadAsync(MyPath_JARL + "\Qt.jpg")
                If TextBox264.Text = "R" Then PictureBox64.LoadAsync(MyPath_JARL + "\Rt.jpg")
                If TextBox264.Text = "S" Then PictureBox64.LoadAsync(MyPath_JARL + "\St.jpg")
                If TextBox264.Text = "T" Then PictureBox64.LoadAsync(MyPath_JARL + "\Tt.jpg")
                If TextBox264.Text = "U" Then PictureBox64.LoadAsync(MyPath_JARL + "\Ut.jpg")
                If TextBox264.Text = "V" Then PictureBox64.LoadAsync(MyPath_JARL + "\Vt.jpg")
                If TextBox264.Text = "W" Then PictureBox64.LoadAsync(MyPath_JARL + "\Wt.jpg")
                ' In the J, A, 1, X, Y, Z example this line matches, and the fourth row tile loads
                ' Xt.jpg.
                If TextBox264.Text = "X" Then PictureBox64.LoadAsync(MyPath_JARL + "\Xt.jpg")
                If TextBox264.Text = "Y" Then PictureBox64.LoadAsync(MyPath_JARL + "\Yt.jpg")
                If TextBox264.Text = "Z" Then PictureBox64.LoadAsync(MyPath_JARL + "\Zt.jpg")
                If TextBox264.Text = "1" Then PictureBox64.LoadAsync(MyPath_JARL + "\1t.jpg")
                If TextBox264.Text = "2" Then PictureBox64.LoadAsync(MyPath_JARL + "\2t.jpg")
                If TextBox264.Text = "3" Then PictureBox64.LoadAsync(MyPath_JARL + "\3t.jpg")
                If TextBox264.Text = "4" Then PictureBox64.LoadAsync(MyPath_JARL + "\4t.jpg")
                If TextBox264.Text = "5" Then PictureBox64.LoadAsync(MyPath_JARL + "\5t.jpg")
                If TextBox264.Text = "6" Then PictureBox64.LoadAsync(MyPath_JARL + "\6t.jpg")
                If TextBox264.Text = "7" Then PictureBox64.LoadAsync(MyPath_JARL + "\7t.jpg")
                If TextBox264.Text = "8" Then PictureBox64.LoadAsync(MyPath_JARL + "\8t.jpg")
                If TextBox264.Text = "9" Then PictureBox64.LoadAsync(MyPath_JARL + "\9t.jpg")
                If TextBox264.Text = "0" Then PictureBox64.LoadAsync(MyPath_JARL + "\0t.jpg")
                ' A blank fourth box shows the placeholder in the middle of the row. The tiles to
                ' its right keep their places because nothing is shifted.
                If TextBox264.Text = "" Then PictureBox64.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' This queues a repaint of the fourth row tile only; the boxes to either side are
                ' not invalidated by this call.
                PictureBox64.Invalidate()

                ' The fifth character goes into PictureBox65, at X 306.
                If TextBox265.Text = "A" Then PictureBox65.LoadAsync(MyPath_JARL + "\At.jpg")
                ' The fifth row tile sits at X 306. In the example call sign it receives "Y".
                If TextBox265.Text = "B" Then PictureBox65.LoadAsync(MyPath_JARL + "\Bt.jpg")
                If TextBox265.Text = "C" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ct.jpg")
                If TextBox265.Text = "D" Then PictureBox65.LoadAsync(MyPath_JARL + "\Dt.jpg")
                If TextBox265.Text = "E" Then PictureBox65.LoadAsync(MyPath_JARL + "\Et.jpg")
                If TextBox265.Text = "F" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ft.jpg")
                If TextBox265.Text = "G" Then PictureBox65.LoadAsync(MyPath_JARL + "\Gt.jpg")
                If TextBox265.Text = "H" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ht.jpg")
                If TextBox265.Text = "I" Then PictureBox65.LoadAsync(MyPath_JARL + "\It.jpg")
                If TextBox265.Text = "J" Then PictureBox65.LoadAsync(MyPath_JARL + "\Jt.jpg")
                If TextBox265.Text = "K" Then PictureBox65.LoadAsync(MyPath_JARL + "\Kt.jpg")
                If TextBox265.Text = "L" Then PictureBox65.LoadAsync(MyPath_JARL + "\Lt.jpg")
                If TextBox265.Text = "M" Then PictureBox65.LoadAsync(MyPath_JARL + "\Mt.jpg")
                If TextBox265.Text = "N" Then PictureBox65.LoadAsync(MyPath_JARL + "\Nt.jpg")
                If TextBox265.Text = "O" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ot.jpg")
                If TextBox265.Text = "P" Then PictureBox65.LoadAsync(MyPath_JARL + "\Pt.jpg")
                If TextBox265.Text = "Q" Then PictureBox65.LoadAsync(MyPath_JARL + "\Qt.jpg")
                If TextBox265.Text = "R" Then PictureBox65.LoadAsync(MyPath_JARL + "\Rt.jpg")
                If TextBox265.Text = "S" Then PictureBox65.LoadAsync(MyPath_JARL + "\St.jpg")
                If TextBox265.Text = "T" Then PictureBox65.LoadAsync(MyPath_JARL + "\Tt.jpg")
                If TextBox265.Text = "U" Then PictureBox65.LoadAsync(MyPath_JARL + "\Ut.jpg")
                If TextBox265.Text = "V" Then PictureBox65.LoadAsync(MyPath_JARL + "\Vt.jpg")
                If TextBox265.Text = "W" Then PictureBox65.LoadAsync(MyPath_JARL + "\Wt.jpg")
                If TextBox265.Text = "X" Then PictureBox65.LoadAsync(MyPath_JARL + "\Xt.jpg")
                ' The letter Y gives Yt.jpg here, where the column would load Yy.jpg for the same
                ' text.
                If TextBox265.Text = "Y" Then PictureBox65.LoadAsync(MyPath_JARL + "\Yt.jpg")
                If TextBox265.Text = "Z" Then PictureBox65.LoadAsync(MyPath_JARL + "\Zt.jpg")
                If TextBox265.Text = "1" Then PictureBox65.LoadAsync(MyPath_JARL + "\1t.jpg")
                If TextBox265.Text = "2" Then PictureBox65.LoadAsync(MyPath_JARL + "\2t.jpg")
                If TextBox265.Text = "3" Then PictureBox65.LoadAsync(MyPath_JARL + "\3t.jpg")
                If TextBox265.Text = "4" Then PictureBox65.LoadAsync(MyPath_JARL + "\4t.jpg")
                If TextBox265.Text = "5" Then PictureBox65.LoadAsync(MyPath_JARL + "\5t.jpg")
                If TextBox265.Text = "6" Then PictureBox65.LoadAsync(MyPath_JARL + "\6t.jpg")
                If TextBox265.Text = "7" Then PictureBox65.LoadAsync(MyPath_JARL + "\7t.jpg")
                If TextBox265.Text = "8" Then PictureBox65.LoadAsync(MyPath_JARL + "\8t.jpg")
                If TextBox265.Text = "9" Then PictureBox65.LoadAsync(MyPath_JARL + "\9t.jpg")
                If TextBox265.Text = "0" Then PictureBox65.LoadAsync(MyPath_JARL + "\0t.jpg")
                ' A four-character call sign in the first four boxes gives placeholders in tiles 5
                ' and 6, which in the row are the two rightmost tiles.
                If TextBox265.Text = "" Then PictureBox65.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' Like every Invalidate in this method, this marks the box for a later paint and
                ' does not draw anything during the call.
                PictureBox65.Invalidate()


                ' The sixth character goes into PictureBox66, at X 340, the last tile in the row.
                If TextBox266.Text = "A" Then PictureBox66.LoadAsync(MyPath_JARL + "\At.jpg")
                ' The sixth row tile sits at X 340, the right end of the row. In the example it
                ' receives "Z".
                If TextBox266.Text = "B" Then PictureBox66.LoadAsync(MyPath_JARL + "\Bt.jpg")
                If TextBox266.Text = "C" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ct.jpg")
                If TextBox266.Text = "D" Then PictureBox66.LoadAsync(MyPath_JARL + "\Dt.jpg")
                If TextBox266.Text = "E" Then PictureBox66.LoadAsync(MyPath_JARL + "\Et.jpg")
                If TextBox266.Text = "F" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ft.jpg")
                If TextBox266.Text = "G" Then PictureBox66.LoadAsync(MyPath_JARL + "\Gt.jpg")
                If TextBox266.Text = "H" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ht.jpg")
                If TextBox266.Text = "I" Then PictureBox66.LoadAsync(MyPath_JARL + "\It.jpg")
                If TextBox266.Text = "J" Then PictureBox66.LoadAsync(MyPath_JARL + "\Jt.jpg")
                If TextBox266.Text = "K" Then PictureBox66.LoadAsync(MyPath_JARL + "\Kt.jpg")
                If TextBox266.Text = "L" Then PictureBox66.LoadAsync(MyPath_JARL + "\Lt.jpg")
                If TextBox266.Text = "M" Then PictureBox66.LoadAsync(MyPath_JARL + "\Mt.jpg")
                If TextBox266.Text = "N" Then PictureBox66.LoadAsync(MyPath_JARL + "\Nt.jpg")
                If TextBox266.Text = "O" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ot.jpg")
                If TextBox266.Text = "P" Then PictureBox66.LoadAsync(MyPath_JARL + "\Pt.jpg")
                If TextBox266.Text = "Q" Then PictureBox66.LoadAsync(MyPath_JARL + "\Qt.jpg")
                If TextBox266.Text = "R" Then PictureBox66.LoadAsync(MyPath_JARL + "\Rt.jpg")
                If TextBox266.Text = "S" Then PictureBox66.LoadAsync(MyPath_JARL + "\St.jpg")
                If TextBox266.Text = "T" Then PictureBox66.LoadAsync(MyPath_JARL + "\Tt.jpg")
                If TextBox266.Text = "U" Then PictureBox66.LoadAsync(MyPath_JARL + "\Ut.jpg")
                If TextBox266.Text = "V" Then PictureBox66.LoadAsync(MyPath_JARL + "\Vt.jpg")
                If TextBox266.Text = "W" Then PictureBox66.LoadAsync(MyPath_JARL + "\Wt.jpg")
                If TextBox266.Text = "X" Then PictureBox66.LoadAsync(MyPath_JARL + "\Xt.jpg")
                If TextBox266.Text = "Y" Then PictureBox66.LoadAsync(MyPath_JARL + "\Yt.jpg")
                ' The letter Z loads Zt.jpg, the last letter case before the digits and the empty
                ' check.
                If TextBox266.Text = "Z" Then PictureBox66.LoadAsync(MyPath_JARL + "\Zt.jpg")
                If TextBox266.Text = "1" Then PictureBox66.LoadAsync(MyPath_JARL + "\1t.jpg")
                If TextBox266.Text = "2" Then PictureBox66.LoadAsync(MyPath_JARL + "\2t.jpg")
                If TextBox266.Text = "3" Then PictureBox66.LoadAsync(MyPath_JARL + "\3t.jpg")
                If TextBox266.Text = "4" Then PictureBox66.LoadAsync(MyPath_JARL + "\4t.jpg")
                If TextBox266.Text = "5" Then PictureBox66.LoadAsync(MyPath_JARL + "\5t.jpg")
                If TextBox266.Text = "6" Then PictureBox66.LoadAsync(MyPath_JARL + "\6t.jpg")
                If TextBox266.Text = "7" Then PictureBox66.LoadAsync(MyPath_JARL + "\7t.jpg")
                If TextBox266.Text = "8" Then PictureBox66.LoadAsync(MyPath_JARL + "\8t.jpg")
                If TextBox266.Text = "9" Then PictureBox66.LoadAsync(MyPath_JARL + "\9t.jpg")
                If TextBox266.Text = "0" Then PictureBox66.LoadAsync(MyPath_JARL + "\0t.jpg")
                ' A five-character call sign in the first five boxes leaves only this rightmost
                ' tile with the Xx.jpg placeholder.
                If TextBox266.Text = "" Then PictureBox66.LoadAsync(MyPath_JARL + "\Xx.jpg")
                ' After this the method ends with no return value. Its only effects are the six
                ' boxes' positions, sizes, pending loads and queued repaints.
                PictureBox66.Invalidate()
            End If


        Catch ex As Exception
            ' Only errors raised while setting positions, sizes or starting a load reach this
            ' point. The operator sees the method name and the exception text, and the tiles keep
            ' whatever state they had when the error was raised.
            MessageBox.Show("JARL CALL Print         Error  ! !  JARL_CALL_SET" + vbNewLine + "エラー内容:" + ex.Message)


        End Try
    End Sub

End Class
