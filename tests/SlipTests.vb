''' <summary>
''' Round-trips a QSLp file. The test fills all six rig boxes and the free text, saves through the
''' private QSLp_SAVE_ini with QSLpSaveAD pointing at rigs.QSLp, then clears them and loads through
''' QSLp_LOAD_ini from the same file. StartsWith lets the loaded text carry trailing characters.
''' </summary>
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
End Class
