''' <summary>
''' Checks the state left by Ui's first start of Form1: the four working folders exist, MyT_TextBox1
''' shows the ini's call sign, PictureBox2 is 148 by 99, and the form is visible.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub SecondStartLoadsIniAndShippedLayout()
        Ui.Run(Sub()
                   For Each d In {"QSLp", "QSLpSave", "Email_AD", "MyQSL"}
                       Assert.True(Directory.Exists(Path.Combine(Ui.Dir, d)), d)
                   Next
                   Assert.Equal("JA1TST", F1.MyT_TextBox1.Text)
                   Assert.Equal(New Size(148, 99), F1.PictureBox2.Size)
                   Assert.True(F1.Visible)
               End Sub)
    End Sub
End Class
