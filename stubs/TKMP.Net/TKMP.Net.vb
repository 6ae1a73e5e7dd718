' Stand-in for the POP logon of the TKMP.Net mail library (POP-before-SMTP in Form1.POP3_MAIL):
' only the members the program uses; the POP3 USER/PASS login is done by MailKit's Pop3Client.
Namespace TKMP.Net
    Public Class BasicPopLogon
        Friend ReadOnly User As String, Password As String
        Public Sub New(user As String, password As String)
            Me.User = user : Me.Password = password
        End Sub
    End Class

    Public Class PopClient
        Private ReadOnly Logon As BasicPopLogon, Address As System.Net.IPAddress, Port As Integer
        Private ReadOnly Pop As New MailKit.Net.Pop3.Pop3Client

        Public Sub New(logon As BasicPopLogon, address As System.Net.IPAddress, port As Integer)
            Me.Logon = logon : Me.Address = address : Me.Port = port
        End Sub

        ''' <summary>Connects and logs in with USER/PASS; False when the server refuses.</summary>
        Public Function Connect() As Boolean
            Try
                Pop.Connect(Address.ToString(), Port, MailKit.Security.SecureSocketOptions.None)
                Pop.AuthenticationMechanisms.Clear()
                Pop.Authenticate(Logon.User, Logon.Password)
                Return True
            Catch ex As MailKit.Security.AuthenticationException
                Return False
            End Try
        End Function

        ''' <summary>Sends QUIT and closes the connection.</summary>
        Public Sub Close()
            If Pop.IsConnected Then Pop.Disconnect(True)
        End Sub
    End Class
End Namespace
