Public Class Form3

    ' Show is not raised again on an open form, so the card is taken here on every call. On
    ' "QSLp_Paste" Form1.PictureBox1 holds the composed card only while Show runs.
    Public Shadows Sub Show()
        Try
            If Form1.TextBox222.Text = "QSLp_Paste" Then PictureBox1.Image = Form1.PictureBox1.Image
            If Form1.TextBox222.Text = "List1_Click" Then PictureBox1.Image = Form1.PictureBox46.Image
            MyBase.Show()
        Catch ex As Exception
            MessageBox.Show("Form3.Show" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Form1.TextBox175.Text = "" Then Form1.TextBox175.Text = "20"
            If Form1.TextBox176.Text = "" Then Form1.TextBox176.Text = "20"

            Me.Left = Form1.TextBox175.Text
            Me.Top = Form1.TextBox176.Text

            If Me.Left < 0 Then Me.Left = 20
            If Me.Top < 0 Then Me.Top = 20
        Catch ex As Exception
            MessageBox.Show("Form3_Load" & ControlChars.CrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) _
        Handles MyBase.FormClosing
        Try
            Form1.TextBox175.Text = Me.Left
            Form1.TextBox176.Text = Me.Top
            Me.Hide()
        Catch
            Form1.TextBox175.Text = Me.Left
            Form1.TextBox176.Text = Me.Top
        End Try
    End Sub

End Class
