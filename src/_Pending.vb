' TEMPORARY: empty placeholders so the build runs while the real members are written. Each helper deletes its own lines here.
Partial Public Class Form1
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
