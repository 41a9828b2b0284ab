' Stand-in for the TKMP mail library's POP3 client, which no package registry serves: only the
' members the program calls (POP before SMTP in Form1.POP3_MAIL). It hands the work on to
' MailKit's Pop3Client, which connects and logs in for real.
Imports System.Net
Imports MailKit.Net.Pop3
Imports MailKit.Security

Namespace TKMP.Net

    ''' <summary>The user name and password of a plain POP3 login.</summary>
    Public Class BasicPopLogon
        Friend ReadOnly UserName As String
        Friend ReadOnly Password As String

        Public Sub New(ByVal UserName As String, ByVal Password As String)
            Me.UserName = UserName
            Me.Password = Password
        End Sub
    End Class

    ''' <summary>A POP3 session with one server: Connect logs in, Close logs out.</summary>
    Public Class PopClient
        Private ReadOnly Logon As BasicPopLogon
        Private ReadOnly Host As IPAddress
        Private ReadOnly Port As Integer
        Private ReadOnly Client As New Pop3Client()

        Public Sub New(ByVal Logon As BasicPopLogon, ByVal Host As IPAddress, ByVal Port As Integer)
            Me.Logon = Logon
            Me.Host = Host
            Me.Port = Port
        End Sub

        ''' <summary>Connects and logs in; False when the server cannot be reached or refuses the login.</summary>
        Public Function Connect() As Boolean
            Try
                Client.Connect(Host.ToString(), Port, SecureSocketOptions.Auto)
                Client.Authenticate(Logon.UserName, Logon.Password)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub Close()
            If Client.IsConnected Then Client.Disconnect(True)
            Client.Dispose()
        End Sub
    End Class

End Namespace
