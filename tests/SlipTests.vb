Public Class SlipTests
    <Fact>
    Public Sub QSLpFileKeepsAllSixRigTextsAndTheFreeText()
        Ui.Run(Sub()
                   Dim rigs = {F1.TextBoxRig1, F1.TextBoxRig2, F1.TextBoxRig3, F1.TextBoxRig4, F1.TextBoxRig5, F1.TextBoxRig6}
                   Dim file = Path.Combine(Ui.Dir, "QSLpSave", "rigs.QSLp")
                   For i = 0 To 5
                       rigs(i).Text = "RIG" & (i + 1)
                   Next
                   F1.Free_TextBox1.Text = "FREE"
                   Ui.SetField(F1, "QSLpSaveAD", file)
                   Ui.Invoke(F1, "QSLp_SAVE_ini")
                   For Each t In rigs
                       t.Text = ""
                   Next
                   F1.Free_TextBox1.Text = ""
                   Ui.SetField(F1, "QSLpLoadAD", file)
                   Ui.Invoke(F1, "QSLp_LOAD_ini")
                   For i = 0 To 5
                       Assert.StartsWith("RIG" & (i + 1), rigs(i).Text)
                   Next
                   Assert.StartsWith("FREE", F1.Free_TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WavelengthUsesTheFractionalFrequency()
        Ui.Run(Sub()
                   Dim before = F1.TextBox10.Text
                   Try
                       For Each c In {New String() {"3.5 MHz", "86 m"}, New String() {"0.475 MHz", "632 m"}}
                           F1.TextBox10.Text = c(0)
                           F1.Button14.Text = "K"
                           Ui.Click(F1.Button14)
                           Assert.Equal("m", F1.Button14.Text)
                           Assert.Equal(c(1), F1.TextBox4.Text)
                       Next
                   Finally
                       F1.Button14.Text = "M"
                       F1.TextBox10.Text = before
                   End Try
               End Sub)
    End Sub
End Class
