Imports System.Net
Imports System.Net.Sockets
Imports WindowsApplication1

''' <summary>Uploading the card by FTP (Button51) to the stubs/ server, and the My QSLp window (Button53).</summary>
Public Class FtpTests

    ''' <summary>
    ''' A Python FTP server is started on a free port. The saved card must arrive byte for byte in
    ''' QSLp, and an upload with a wrong password must leave no file.
    ''' </summary>
    <Fact>
    Public Sub FtpUp_UploadsTheSavedCardIntoQSLp_ARefusedLoginLeavesNoFile()
        Dim root = IO.Path.Combine(IO.Path.GetTempPath(), "qslp-ftp-" & Guid.NewGuid().ToString("N"))
        Dim cards = IO.Path.Combine(root, "QSLp")
        ' Port 0 lets the system choose a free port; the listener is stopped again so the server
        ' can bind to it.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        ' The script runs from the test output folder, and the root is quoted so a temp path with
        ' spaces stays one argument.
        Dim start As New ProcessStartInfo("/usr/bin/python3", "qslp_ftp.py --port " & port & " --root """ & root & """")
        start.UseShellExecute = False
        start.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        Using server = Process.Start(start)
            Try
                ' The form is not touched until the server accepts TCP connections.
                Assert.True(Ui.WaitFor(Function() Listening(port)))
                Dim f = Ui.Main()
                Dim saved = Ui.Run(Function()
                                       Ui.SetField(f, "FtpUrl", "ftp://127.0.0.1:" & port)
                                       ' Turning CheckBox1 off and then on makes its change
                                       ' handler run with True, whatever the state before.
                                       f.CheckBox1.Checked = False
                                       f.CheckBox1.Checked = True
                                       Ui.MouseClick(f.Button51)
                                       Return IO.Path.Combine(Ui.Field(Of String)(f, "MyPath_exe"), "QSLpSave", Ui.Field(Of String)(f, "F_QSLp_Name"))
                                   End Function)
                ' F_QSLp_Name is the card file name after Button51 ran, so local and uploaded
                ' copies are compared under the same name.
                Assert.Equal(IO.File.ReadAllBytes(saved), IO.File.ReadAllBytes(IO.Path.Combine(cards, IO.Path.GetFileName(saved))))

                ' The first copy is deleted, so the empty-folder check sees only the second
                ' attempt.
                IO.File.Delete(IO.Path.Combine(cards, IO.Path.GetFileName(saved)))
                Ui.Do(Sub()
                          ' The real password is put back afterwards, so the shared form works for
                          ' later tests.
                          Dim password = Ui.Field(Of String)(f, "FtpPassword")
                          Ui.SetField(f, "FtpPassword", "wrong")
                          Ui.MouseClick(f.Button51)
                          Ui.SetField(f, "FtpPassword", password)
                      End Sub)
                Assert.Empty(IO.Directory.GetFiles(cards))
            Finally
                ' Kill runs in Finally, so the server stops even when an assert fails.
                server.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A completed connect means the port is listening. Only SocketException counts as "not yet";
    ''' other errors escape to the caller.
    ''' </summary>
    Private Shared Function Listening(port As Integer) As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub MyQSLp_OpensTheWebWindow()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  Ui.MouseClick(f.Button53)
                  Assert.True(WindowsApplication1.My.MyProject.Forms.Form2.Visible)
                  WindowsApplication1.My.MyProject.Forms.Form2.Close()
              End Sub)
    End Sub

End Class
