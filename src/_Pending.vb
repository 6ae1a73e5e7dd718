' TEMPORARY: empty placeholders so the build runs while the real members are written. Each helper deletes its own lines here.
Partial Public Class Form1
    Private Sub HamQSL_800x509_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic4a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic4_lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic4b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic4c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic4d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic5a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic5_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic5b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic5c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic5d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic6a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic6_lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic6b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic6c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic6d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic51a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic51_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic51b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic51c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic51d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic26a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic26_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic26b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic26c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic26d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic27a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic27_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic27b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic27c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic27d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic53a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic53_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic53b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic53c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic53d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic28a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic28_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic28b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic28c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic28d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic29a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic29_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic29b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic29c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic29d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic33b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic33c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic33d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic36a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic36_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic36b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic36c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic36d_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic37a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic38a_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic38_Lain1A_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic38b_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic38c_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Pic38d_Click(sender As Object, e As EventArgs)
    End Sub
End Class
' issue 3: Form3 (delete when src/Form3.vb exists)
Public Class Form3
    Inherits System.Windows.Forms.Form
    Friend TextBox1 As New TextBox, TextBox2 As New TextBox
End Class
' issue 4: TKMP.Net (delete when stubs/ exists)
Namespace TKMP.Net
    Public Class BasicPopLogon
        Public Sub New(u As String, p As String)
        End Sub
    End Class
    Public Class PopClient
        Public Sub New(l As BasicPopLogon, a As System.Net.IPAddress, p As Integer)
        End Sub
        Public Function Connect() As Boolean
            Return False
        End Function
        Public Sub Close()
        End Sub
    End Class
End Namespace
