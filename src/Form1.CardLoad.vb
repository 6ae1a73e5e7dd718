' Lays out a card-editing screen and loads one card's images into it. The Pic coordinate fields
' and THW_ALL place every picture box, check box and number box, and each overlay box is placed at
' the same point as its partner. The base name of QSLpLoadAD selects five BMP files in the QSLp
' folder under the program path. QSLp_SetPic decodes each stream into a separate Bitmap, so the
' box does not depend on a file stream that closes right after the call. The two ini loads run
' before any Pic field is read, and QSLp_LOAD_ini_SET runs last.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "QSL PICTURE LOAD Pic set LOAD"

    '----------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------
    ' PICTURE LOAD Pic set LOAD
    Private Sub QSLp_LOAD_A()
        ' Positions every card control from the Pic fields, shows the chosen card's five images,
        ' then copies them beside the program under fixed 1010p names. Each box's previous image
        ' is disposed only after its new image is in place.
        LOAD_ini_File()
        QSLp_LOAD_ini()
        ' PictureBox2 and PictureBox48 share one point, so one is drawn over the other; the pairs
        ' 3/49, 40/50 and 42/52 below do the same.
        PictureBox2.Location = New Point(Pic48X, Pic48Y)
        PictureBox48.Location = New Point(Pic48X, Pic48Y)
        ' The check box sits THW_ALL pixels above the box and the number box 30 pixels to its
        ' right; with Pic48X=100, Pic48Y=200 and THW_ALL=20, the check box goes to (100,180) and
        ' the number box to (130,200).
        P2_CheckBox1.Location = New Point(Pic48X, Pic48Y - THW_ALL)
        P2_NumericUpDown1.Location = New Point(Pic48X + 30, Pic48Y)
        ' The check box state decides which of the two label routines runs for this picture.
        If P2_CheckBox1.Checked = True Then LabelPic_2() Else LabelPicX_2()

        PictureBox3.Location = New Point(Pic49X, Pic49Y)
        PictureBox49.Location = New Point(Pic49X, Pic49Y)
        P3_CheckBox1.Location = New Point(Pic49X, Pic49Y - THW_ALL)
        P3_NumericUpDown1.Location = New Point(Pic49X + 30, Pic49Y)
        If P3_CheckBox1.Checked = True Then LabelPic_3() Else LabelPicX_3()

        PictureBox4.Location = New Point(Pic4X, Pic4Y)
        PictureBox5.Location = New Point(Pic5X, Pic5Y)
        PictureBox6.Location = New Point(Pic6X, Pic6Y)
        PictureBox10.Location = New Point(Pic10X, Pic10Y)
        PictureBox12.Location = New Point(Pic12X, Pic12Y)
        PictureBox14.Location = New Point(Pic14X, Pic14Y)
        PictureBox16.Location = New Point(Pic16X, Pic16Y)
        PictureBox20.Location = New Point(Pic20X, Pic20Y)
        PictureBox22.Location = New Point(Pic22X, Pic22Y)
        PictureBox24.Location = New Point(Pic24X, Pic24Y)


        PictureBox51.Location = New Point(Pic51X, Pic51Y)
        ' The three boxes form a row: PictureBox51 at the origin, PictureBox26 THW_ALL to its
        ' right, and PictureBox27 after PictureBox26's width plus an 8-pixel gap; with Pic51X=10,
        ' THW_ALL=20 and a width of 50, they land at x=10, 30 and 88.
        PictureBox26.Location = New Point(Pic51X + THW_ALL, Pic51Y)
        PictureBox27.Location = New Point(Pic51X + THW_ALL + PictureBox26.Width + 8, Pic51Y)

        CheckBox2.Location = New Point(Pic51X, Pic51Y - THW_ALL)

        PictureBox53.Location = New Point(Pic53X, Pic53Y)
        PictureBox28.Location = New Point(Pic53X + THW_ALL, Pic53Y)
        PictureBox29.Location = New Point(Pic53X + THW_ALL + PictureBox28.Width + 8, Pic53Y)
        CheckBox3.Location = New Point(Pic53X, Pic53Y - THW_ALL)


        PictureBox33.Location = New Point(Pic33X, Pic33Y)
        PictureBox36.Location = New Point(Pic36X, Pic36Y)
        PictureBox30.Location = New Point(Pic30X, Pic30Y)
        ' PictureBox31 takes no field of its own; it follows PictureBox30's current width plus 3
        ' pixels, so resizing PictureBox30 moves it.
        PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)
        PictureBox34.Location = New Point(Pic34X, Pic34Y)
        PictureBox35.Location = New Point(Pic34X + PictureBox34.Width + 3, Pic34Y)
        PictureBox37.Location = New Point(Pic37X, Pic37Y)
        PictureBox38.Location = New Point(Pic38X, Pic38Y)

        'Pic50X, Pic50Y Pic52X, Pic52Y Pic47X, Pic47Y
        PictureBox50.Location = New Point(Pic50X, Pic50Y)
        PictureBox40.Location = New Point(Pic50X, Pic50Y)
        Obi1_CheckBox1.Location = New Point(Pic50X, Pic50Y - THW_ALL)
        Obi1_NumericUpDown1.Location = New Point(Pic50X + 30, Pic50Y)
        If Obi1_CheckBox1.Checked = True Then LabelPic_40() Else LabelPicX_40()

        PictureBox52.Location = New Point(Pic52X, Pic52Y)
        PictureBox42.Location = New Point(Pic52X, Pic52Y)
        Obi2_CheckBox1.Location = New Point(Pic52X, Pic52Y - THW_ALL)
        Obi2_NumericUpDown1.Location = New Point(Pic52X + 30, Pic52Y)
        If Obi2_CheckBox1.Checked = True Then LabelPic_42() Else LabelPicX_42()

        PictureBox47.Location = New Point(Pic47X, Pic47Y)

        Try
            ' For QSLpLoadAD "abc.txt", sfname is "abc" and the files read are abcM.bmp, abcT.bmp,
            ' abcH.bmp, abcD40.bmp and abcD42.bmp.
            Dim sfname As String = Path.GetFileNameWithoutExtension(QSLpLoadAD) ' 目录中取出文件名
            Dim pFile As String = Path.GetFileName(QSLpLoadAD) ' 目录中取出文件名 + 副檔名
            Me.Text = ("0928-1010p                    QSLpFile =  " & pFile) ' 视窗档名
            '--------------------------------------------------------------- Screenload 
            Using fs_Qs As New FileStream(MyPath_exe + "\QSLp\" + sfname + "M.bmp", FileMode.Open)
                QSLp_SetPic(PictureBox1, fs_Qs)
            End Using
            '--------------------------------------------------------------- Screenload 
            Using fs_Qs2 As New FileStream(MyPath_exe + "\QSLp\" + sfname + "T.bmp", FileMode.Open)
                QSLp_SetPic(PictureBox2, fs_Qs2)
            End Using
            '--------------------------------------------------------------- Screenload 
            Using fs_Qs3 As New FileStream(MyPath_exe + "\QSLp\" + sfname + "H.bmp", FileMode.Open)
                QSLp_SetPic(PictureBox3, fs_Qs3)
            End Using
            '--------------------------------------------------------------- Screenload 
            Using fs_Qs4 As New FileStream(MyPath_exe + "\QSLp\" + sfname + "D40.bmp", FileMode.Open)
                QSLp_SetPic(PictureBox40, fs_Qs4)
            End Using
            '--------------------------------------------------------------- Screenload 
            Using fs_Qs5 As New FileStream(MyPath_exe + "\QSLp\" + sfname + "D42.bmp", FileMode.Open)
                QSLp_SetPic(PictureBox42, fs_Qs5)
            End Using
        Catch ex As Exception
            MessageBox.Show("QSL_LOAD_A   No1              Error !!           " & vbCrLf & "Error:" & ex.Message)
        End Try
        ' This Try is separate from the loads, so copying is attempted even if a load failed. Each
        ' copy overwrites its target, and the first failing copy skips the copies after it.
        Try
            Dim sfname As String = Path.GetFileNameWithoutExtension(QSLpLoadAD)
            File.Copy(MyPath_exe + "\QSLp\" + sfname + "M.bmp", MyPath_exe + "\1010pM.bmp", True)
            File.Copy(MyPath_exe + "\QSLp\" + sfname + "T.bmp", MyPath_exe + "\1010pT.bmp", True)
            File.Copy(MyPath_exe + "\QSLp\" + sfname + "H.bmp", MyPath_exe + "\1010pH.bmp", True)
            File.Copy(MyPath_exe + "\QSLp\" + sfname + "D40.bmp", MyPath_exe + "\1010pD40.bmp", True)
            File.Copy(MyPath_exe + "\QSLp\" + sfname + "D42.bmp", MyPath_exe + "\1010pD42.bmp", True)
        Catch ex As Exception
            MessageBox.Show("QSL_LOAD_A      No2            Error ! !         " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' These run whether or not the loads and copies succeeded. The texts read back with
        ' "≒" show "=" again, as after Form1_Load.
        QSLp_LOAD_ini_SET()
        QSLp_LOAD_FreeRigQthTXT_TxtColor()
        Text_SearchB()
    End Sub

    Private Shared Sub QSLp_SetPic(ByVal pb As PictureBox, ByVal fs As Stream)
        ' The old image is captured before assignment, so it can be disposed only after the box
        ' already holds its replacement.
        Dim oldImg As Image = pb.Image
        Using img As Image = Image.FromStream(fs)
            ' Image.FromStream needs its stream kept open for the image's lifetime. Copying into a
            ' new Bitmap lets both the decoded image and the caller's stream be closed safely.
            pb.Image = New Bitmap(img)
        End Using
        ' On the first load a box may have no image yet, so Nothing is skipped.
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub
#End Region
End Class
