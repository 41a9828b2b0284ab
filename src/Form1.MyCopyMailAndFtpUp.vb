' Holds two form routines that send a saved card file from the QSLpSave folder next to the
' executable: one by SMTP mail and one by FTP upload. TO_MAIL sends the file named by E_QSLp_Name
' to the address in TextBox22 over SSL. FTP_QSLpUP runs QSLp_Print_SET and then QSLp_SAVE_SET, and
' only then uploads the file named by F_QSLp_Name. Most failures show a message box instead of
' reaching the caller.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    Private Sub TO_MAIL()
        My.Application.DoEvents()
        Try
            Using message As New System.Net.Mail.MailMessage
                message.From = New System.Net.Mail.MailAddress(TextBox22.Text)
                ' Sender and recipient are the same address, so the mail goes back to the user's
                ' own mailbox.
                message.To.Add(New System.Net.Mail.MailAddress(TextBox22.Text, "My Check"))

                message.Subject = TextBox214.Text
                message.Body = TenpuTXT

                ' If this file is missing, the Attachment constructor throws and the outer handler
                ' reports it, so no mail is sent.
                Dim file3 As String = MyPath_exe & "\QSLpSave\" & E_QSLp_Name
                Dim attachment As System.Net.Mail.Attachment
                attachment = New System.Net.Mail.Attachment(file3)
                message.Attachments.Add(attachment)

                ' The checks run in order, so if several boxes are ticked the last one wins (Low
                ' over Normal over High). If none is ticked, the message keeps the default Normal
                ' priority.
                If CheckBox60.Checked = True Then
                    message.Priority = Net.Mail.MailPriority.High
                End If

                If CheckBox61.Checked = True Then
                    message.Priority = Net.Mail.MailPriority.Normal
                End If

                If CheckBox62.Checked = True Then
                    message.Priority = Net.Mail.MailPriority.Low
                End If

                message.DeliveryNotificationOptions = (System.Net.Mail.DeliveryNotificationOptions.OnFailure Or System.Net.Mail.DeliveryNotificationOptions.Delay)

                Using client As New System.Net.Mail.SmtpClient
                    client.Host = TextBox21.Text
                    ' A non-numeric port throws here and is caught by the outer handler.
                    client.Port = CInt(ComboBox2.Text)
                    client.Credentials = New System.Net.NetworkCredential(TextBox28.Text, TextBox23.Text)

                    client.EnableSsl = True
                    client.Timeout = 30000

                    ' A send failure shows a fixed message without the exception text, then
                    ' execution continues.
                    Try
                        client.Send(message)
                    Catch ex As Exception
                        MessageBox.Show("1/2_QSLp MyMail       Error ! ! TO_MAIL() ")
                    End Try
                End Using

                Threading.Thread.Sleep(500)
                message.Dispose()
            End Using

        Catch ex As Exception
            MessageBox.Show("Error:TO_MAIL()" & ex.Message)

        End Try

    End Sub




    Private Sub FTP_QSLpUP()
        ' The bar moves 4, 7, then THW_QSL, pausing THW_Get_CALL milliseconds between steps.
        ' Refresh forces a redraw because Sleep blocks the thread.
        ProgressBar1.Value = 4
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)

        QSLp_Print_SET()
        ProgressBar1.Value = 7
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)

        ' This call sits outside the Try, so its exceptions reach the caller.
        QSLp_SAVE_SET()
        Try
            My.Application.DoEvents()

            ftpCredential = New Net.NetworkCredential(Me.FtpUserName, Me.FtpPassword)
            ' The URL is plain concatenation, so any slashes must already be in FtpUrl and FtpDir.
            UploadFtpFile(MyPath_exe & "\QSLpSave\" & F_QSLp_Name, Me.FtpUrl & Me.FtpDir & F_QSLp_Name)
            DisconnectFtp(Me.FtpUrl)

            ProgressBar1.Value = THW_QSL
            Me.Refresh()

            Threading.Thread.Sleep(THW_Get_CALL)

        Catch ex As Exception
            MessageBox.Show(" FTP_QSLpUP  Error" & vbCrLf & "Error: FTP_QSLpUP() " & ex.Message)

        End Try

    End Sub


End Class
