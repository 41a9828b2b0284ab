Imports WindowsApplication1

''' <summary>Sending the card by e-mail (Button50, QSL_ON, POP before SMTP) and the address box buttons.</summary>
Public Class MailTests

    ''' <summary>Fills the mail settings for the servers on this machine and ticks QSL_ON.</summary>
    Private Shared Sub SetUp(f As Form1, smtp As MailServer, Optional pop3 As MailServer = Nothing)
        f.TextBox22.Text = "ja1zzz@example.com"
        ' The SMTP host is loopback and the port comes from the test server, so the client's mail
        ' lands in MailServer.
        f.TextBox21.Text = "127.0.0.1"
        f.ComboBox2.Text = smtp.Port.ToString()
        f.TextBox28.Text = "ja1zzz"
        f.TextBox23.Text = "secret"
        f.TextBox16.Text = "ja1yyy@example.com"
        f.TextBox214.Text = "QSLp from JA1ZZZ"
        f.CheckBox6.Checked = False
        f.CheckBox48.Checked = False
        ' POP before SMTP is ticked only when a POP3 server is given, and its host and port then
        ' point at that server.
        f.CheckBox31.Checked = pop3 IsNot Nothing
        If pop3 IsNot Nothing Then
            f.TextBox169.Text = "127.0.0.1"
            f.ComboBox9.Text = pop3.Port.ToString()
        End If
        ' Unticking and then ticking raises the change even when the box was already ticked, so
        ' its handlers run with the settings above.
        f.CheckBox1.Checked = False
        f.CheckBox1.Checked = True
    End Sub

    <Fact>
    Public Sub EMail_SendsTheSavedCardOfTheChosenKindToTheAddress()
        Dim f = Ui.Main()
        Dim smtp As New MailServer(False)
        Ui.Do(Sub()
                  f.CheckBox1.Checked = False
                  Assert.False(f.Button50.Enabled)
                  SetUp(f, smtp)
                  Assert.True(f.Button50.Enabled)
                  Assert.True(f.Button51.Enabled)
                  ' Button54 switches the card kind; it is clicked only when it shows bmp, so the
                  ' test always sends the jpg card.
                  If f.Button54.Text = "_QSLp.bmp" Then Ui.MouseClick(f.Button54)
                  Assert.Equal("_QSLp.jpg", f.Button54.Text)
                  ' The priority boxes act as one group: ticking High clears Normal and stays ticked.
                  f.CheckBox61.Checked = True
                  f.CheckBox60.Checked = True
                  Assert.True(f.CheckBox60.Checked)
                  Assert.False(f.CheckBox61.Checked)
                  Ui.MouseClick(f.Button50)
              End Sub)
        ' The file name of the card that was sent is read from the form's private field after the
        ' click.
        Dim name = Ui.Run(Function() Ui.Field(Of String)(f, "E_QSLp_Name"))
        Assert.EndsWith("_QSLp.jpg", name)
        Dim saved = IO.File.ReadAllBytes(IO.Path.Combine(Ui.Run(Function() Ui.Field(Of String)(f, "MyPath_exe")), "QSLpSave", name))
        ' A JPEG file begins with byte FF, so this shows the saved card really is a jpg.
        Assert.Equal(&HFF, saved(0))
        Dim mail = smtp.Received()
        ' The client turns TLS on first, so the login and the card never go over the line in clear.
        Assert.Matches("^EHLO [^\n]*\nSTARTTLS\n", mail)
        Assert.Contains("RCPT TO:<ja1yyy@example.com>", mail)
        Assert.Contains("Subject: QSLp from JA1ZZZ", mail)
        ' X-Priority 1 comes from the High box that stayed ticked above.
        Assert.Contains("X-Priority: 1", mail)
        ' The attachment, decoded from the base64 lines the server recorded, must equal the saved
        ' file byte for byte.
        Assert.Equal(saved, smtp.Attachment(name))
    End Sub

    <Fact>
    Public Sub PopBeforeSmtp_SendsOnlyAfterThePop3LoginIsTaken()
        Dim f = Ui.Main()
        Dim smtp As New MailServer(False)
        ' This POP3 server accepts only "secret", so the first try below is refused.
        Dim pop3 As New MailServer(True, "secret")
        Dim boxes As New List(Of String)
        ' A boxes list is passed so the message box of the failed login is collected instead of
        ' failing the call.
        Ui.Run(Function()
                   SetUp(f, smtp, pop3)
                   f.TextBox23.Text = "wrong"
                   Ui.MouseClick(f.Button50)
                   Return True
               End Function, boxes)
        Assert.Equal({"[POP3 Error ] 接続失敗"}, boxes)
        Assert.Contains("PASS wrong", pop3.Received())
        ' No RCPT TO shows the SMTP send was skipped after the refused POP3 login.
        Assert.DoesNotContain("RCPT TO", smtp.Received())
        Ui.Do(Sub()
                  f.TextBox23.Text = "secret"
                  Ui.MouseClick(f.Button50)
              End Sub)
        Assert.Contains("RCPT TO:<ja1yyy@example.com>", smtp.Received())
    End Sub

    <Fact>
    Public Sub DelAndPasteButtons_ClearAndFillTheAddress()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  f.TextBox16.Text = "old@example.com"
                  Ui.MouseClick(f.Button22)
                  Assert.Equal("", f.TextBox16.Text)
                  ' The clipboard needs an STA thread, which the UI thread is.
                  Clipboard.SetText("ja1yyy")
                  Ui.MouseClick(f.Button33)
                  Assert.Equal("ja1yyy", f.TextBox16.Text)
              End Sub)
    End Sub

End Class
