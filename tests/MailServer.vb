Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Threading

''' <summary>
''' A small SMTP (no login, STARTTLS with the test certificate localhost.pfx) or POP3 (USER /
''' PASS) server on this machine for the mail tests. It keeps every line it is sent, after TLS too;
''' the POP3 one takes only the given password.
''' </summary>
Public Class MailServer

    ''' <summary>
    ''' The certificate is loaded once, from the test output folder, and shared by every server
    ''' instance, so the STARTTLS handshake and the client-side hash check both use the same one.
    ''' </summary>
    Private Shared ReadOnly Certificate As New X509Certificate2(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "localhost.pfx"), "")

    ''' <summary>
    ''' Read back from the listener after Start, since port 0 lets the system pick a free loopback
    ''' port; this lets an SMTP and a POP3 server run side by side.
    ''' </summary>
    Public ReadOnly Port As Integer
    ''' <summary>
    ''' The serving thread adds to this list and test threads read it through Received, so both take
    ''' its lock.
    ''' </summary>
    Private ReadOnly Lines As New List(Of String)
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

    ''' <summary>
    ''' The validation callback is process-wide, so each new server replaces it; every server holds
    ''' the same certificate, so the check does not change.
    ''' </summary>
    Public Sub New(pop3 As Boolean, Optional password As String = "")
        ' The mail client trusts this server's own certificate and no other.
        ServicePointManager.ServerCertificateValidationCallback = Function(s, c, chain, errors) c IsNot Nothing AndAlso c.GetCertHashString() = Certificate.GetCertHashString()
        Listener.Start()
        Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
        ' A background thread, so the endless accept loop does not keep the test process alive
        ' once the tests end.
        Dim t As New Thread(Sub() Serve(pop3, password))
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>All that the clients sent so far, a line each.</summary>
    Public Function Received() As String
        SyncLock Lines
            Return String.Join(vbLf, Lines)
        End SyncLock
    End Function

    ''' <summary>
    ''' Serves one client at a time: a second connection waits in the accept queue until the first
    ''' sends QUIT or closes its stream.
    ''' </summary>
    Private Sub Serve(pop3 As Boolean, password As String)
        Do
            Using client = Listener.AcceptTcpClient()
                Dim r As New IO.StreamReader(client.GetStream())
                Dim w As New IO.StreamWriter(client.GetStream()) With {.NewLine = vbCrLf, .AutoFlush = True}
                w.WriteLine(If(pop3, "+OK ready", "220 ready"))
                Dim inData = False
                Do
                    Dim line = r.ReadLine()
                    ' Nothing means the client closed the stream; leaving the loop lets Using
                    ' dispose the client before the next accept.
                    If line Is Nothing Then Exit Do
                    ' Each line is recorded before it is read as a command, so body lines and the
                    ' commands sent after TLS are kept as well.
                    SyncLock Lines
                        Lines.Add(line)
                    End SyncLock
                    ' Inside DATA no command is parsed, so a body line such as QUIT does not end
                    ' the session; only a lone dot closes the message.
                    If inData Then
                        If line = "." Then
                            inData = False
                            w.WriteLine("250 queued")
                        End If
                        Continue Do
                    End If
                    ' The command is the first space-separated word in upper case, so "pass
                    ' secret" is handled as PASS.
                    Dim command = line.Split(" "c)(0).ToUpperInvariant()
                    If pop3 Then
                        Select Case command
                            Case "CAPA" : w.WriteLine("+OK" & vbCrLf & "USER" & vbCrLf & ".")
                            Case "USER", "QUIT" : w.WriteLine("+OK")
                            ' Substring(5) skips "PASS ", so "PASS secret" compares "secret" with
                            ' the password given to the constructor.
                            Case "PASS" : w.WriteLine(If(line.Substring(5) = password, "+OK", "-ERR refused"))
                            ' Reports an empty mailbox, which is enough for a client that logs in
                            ' only to open the SMTP window.
                            Case "STAT" : w.WriteLine("+OK 0 0")
                            Case Else : w.WriteLine("-ERR")
                        End Select
                    Else
                        Select Case command
                            ' A multi-line EHLO reply: "250-" marks a continuation line and "250 "
                            ' the last, which advertises STARTTLS.
                            Case "EHLO" : w.WriteLine("250-localhost" & vbCrLf & "250 STARTTLS")
                            Case "STARTTLS"
                                w.WriteLine("220 go on")
                                ' The handshake runs over the same network stream after the 220
                                ' reply; reader and writer are then replaced, so later lines are
                                ' read decrypted.
                                Dim tls As New SslStream(client.GetStream())
                                tls.AuthenticateAsServer(Certificate)
                                r = New IO.StreamReader(tls)
                                w = New IO.StreamWriter(tls) With {.NewLine = vbCrLf, .AutoFlush = True}
                            Case "DATA"
                                inData = True
                                w.WriteLine("354 go on")
                            Case "QUIT" : w.WriteLine("221 bye")
                            ' Every other command, such as MAIL FROM or RCPT TO, is accepted with
                            ' 250.
                            Case Else : w.WriteLine("250 OK")
                        End Select
                    End If
                    If command = "QUIT" Then Exit Do
                Loop
            End Using
        Loop
    End Sub

    ''' <summary>The bytes of the attachment whose name the mail carries, decoded from its base64 lines.</summary>
    Public Function Attachment(name As String) As Byte()
        ' Works on the recorded lines, so it can be called only after the client has sent the
        ' message.
        Dim all = Received().Split(CChar(vbLf))
        Dim i = Array.FindIndex(all, Function(l) l.Contains(name))
        ' Skips from the first line that mentions the name, in the part's headers, to the blank
        ' line that ends those headers.
        Do Until all(i) = ""
            i += 1
        Loop
        Dim base64 As New Text.StringBuilder()
        i += 1
        ' Base64 lines run until a blank line or a MIME boundary line starting with "--"; they are
        ' joined without breaks before decoding.
        Do Until all(i) = "" OrElse all(i).StartsWith("--")
            base64.Append(all(i))
            i += 1
        Loop
        Return Convert.FromBase64String(base64.ToString())
    End Function

End Class
