' Handlers on Form1 that load one of six stored frame slots into the editor and lay out the linked
' picture boxes, record POP3 port entries, react to numeric controls, open external pages, talk to
' an FTP server, and stamp the time on each timer tick. Frame slots A to F are chosen by
' ComboBox3, and the matching X, Y, F and colour values feed the text boxes and the position of
' PictureBox47. The FTP helpers each build their own FtpWebRequest and use the shared
' ftpCredential when it is set. Timer1 refreshes the timestamp fields and, unless CheckBox11 is
' checked, copies the two tab selections into DX_Msg and DX_QTH.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports TKMP
Imports System.IO.Ports
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 to 5 selects slot A to F, and only the block for that index runs. Any other index,
    ''' such as -1 when nothing is selected, changes nothing except the final Refresh.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Try
            ' Each block stores the index in QsoWakuPo, copies the slot's Y, X, F and colour into
            ' the editor boxes, moves PictureBox47 to the slot's X,Y and keeps that origin in
            ' Pic47X/Pic47Y. The six dependent boxes are then placed relative to that origin.
            If ComboBox3.SelectedIndex = 0 Then
                QsoWakuPo = ComboBox3.SelectedIndex
                TextBox160.Text = QsoWakuY_A
                TextBox161.Text = QsoWakuX_A
                TextBox162.Text = QsoWakuF_A
                TextBox213.Text = QsoWakuColor_A
                TextBox213.BackColor = Color.FromName(TextBox213.Text)
                TextBox215.Text = "A"
                PictureBox47.Location = New Point(QsoWakuX_A, QsoWakuY_A)
                Pic47X = QsoWakuX_A
                Pic47Y = QsoWakuY_A
                ' With CheckBox17 on, slots A, B, E and F set CheckBox8 and clear CheckBox9, then
                ' place the boxes along one row. For example, with Pic47X = 100 and Pic47Y = 60 in
                ' slot A, PictureBox14 goes to (230, 94) and PictureBox22 to (510, 94).
                If CheckBox17.Checked = True Then
                    CheckBox8.Checked = True
                    CheckBox9.Checked = False
                    PictureBox10.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 5)
                    PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 34)
                    PictureBox14.Location = New Point(Pic47X + 130, Pic47Y + 34)
                    PictureBox16.Location = New Point(Pic47X + 220, Pic47Y + 34)
                    PictureBox20.Location = New Point(Pic47X + 300, Pic47Y + 34)
                    PictureBox22.Location = New Point(Pic47X + 410, Pic47Y + 34)
                End If
            End If
            If ComboBox3.SelectedIndex = 1 Then
                QsoWakuPo = ComboBox3.SelectedIndex
                TextBox160.Text = QsoWakuY_B
                TextBox161.Text = QsoWakuX_B
                TextBox162.Text = QsoWakuF_B
                TextBox213.Text = QsoWakuColor_B
                TextBox213.BackColor = Color.FromName(TextBox213.Text)
                TextBox215.Text = "B"
                PictureBox47.Location = New Point(QsoWakuX_B, QsoWakuY_B)
                Pic47X = QsoWakuX_B
                Pic47Y = QsoWakuY_B
                If CheckBox17.Checked = True Then
                    CheckBox8.Checked = True
                    CheckBox9.Checked = False
                    ' In slot B, PictureBox10 is placed 25 pixels above the frame's top edge,
                    ' while the other five share the row at Pic47Y + THW_ALL.
                    PictureBox10.Location = New Point(Pic47X + 5, Pic47Y - 25)
                    PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + THW_ALL)
                    PictureBox14.Location = New Point(Pic47X + 130, Pic47Y + THW_ALL)
                    PictureBox16.Location = New Point(Pic47X + 220, Pic47Y + THW_ALL)
                    PictureBox20.Location = New Point(Pic47X + 300, Pic47Y + THW_ALL)
                    PictureBox22.Location = New Point(Pic47X + 410, Pic47Y + THW_ALL)
                End If
            End If
            If ComboBox3.SelectedIndex = 2 Then
                QsoWakuPo = ComboBox3.SelectedIndex
                TextBox160.Text = QsoWakuY_C
                TextBox161.Text = QsoWakuX_C
                TextBox162.Text = QsoWakuF_C
                TextBox213.Text = QsoWakuColor_C
                TextBox213.BackColor = Color.FromName(TextBox213.Text)
                TextBox215.Text = "C"
                PictureBox47.Location = New Point(QsoWakuX_C, QsoWakuY_C)
                Pic47X = QsoWakuX_C
                Pic47Y = QsoWakuY_C
                ' Slots C and D set CheckBox9 instead of CheckBox8 and stack the boxes in a
                ' column. The Y offsets grow down the frame (45, 75, 135, 165), with PictureBox16
                ' at the THW_Get_MY offset.
                If CheckBox17.Checked = True Then
                    CheckBox9.Checked = True
                    CheckBox8.Checked = False
                    PictureBox10.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + THW_ALL)
                    PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 45)
                    PictureBox14.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 75)
                    PictureBox16.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + THW_Get_MY)
                    PictureBox20.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 135)
                    PictureBox22.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 165)
                End If
            End If
            If ComboBox3.SelectedIndex = 3 Then
                QsoWakuPo = ComboBox3.SelectedIndex
                TextBox160.Text = QsoWakuY_D
                TextBox161.Text = QsoWakuX_D
                TextBox162.Text = QsoWakuF_D
                TextBox213.Text = QsoWakuColor_D
                TextBox213.BackColor = Color.FromName(TextBox213.Text)
                TextBox215.Text = "D"
                PictureBox47.Location = New Point(QsoWakuX_D, QsoWakuY_D)
                Pic47X = QsoWakuX_D
                Pic47Y = QsoWakuY_D
                If CheckBox17.Checked = True Then
                    CheckBox9.Checked = True
                    CheckBox8.Checked = False
                    ' Slot D gives each box its own X offset, so the column is not aligned on one
                    ' edge as it is in slot C.
                    PictureBox10.Location = New Point(Pic47X + THW_QSL, Pic47Y + THW_ALL)
                    PictureBox12.Location = New Point(Pic47X + 38, Pic47Y + 45)
                    PictureBox14.Location = New Point(Pic47X + 41, Pic47Y + 75)
                    PictureBox16.Location = New Point(Pic47X + 56, Pic47Y + THW_Get_MY)
                    PictureBox20.Location = New Point(Pic47X + 35, Pic47Y + 135)
                    PictureBox22.Location = New Point(Pic47X + THW_ALL, Pic47Y + 165)
                End If
            End If
            If ComboBox3.SelectedIndex = 4 Then
                QsoWakuPo = ComboBox3.SelectedIndex
                TextBox160.Text = QsoWakuY_E
                TextBox161.Text = QsoWakuX_E
                TextBox162.Text = QsoWakuF_E
                TextBox213.Text = QsoWakuColor_E
                TextBox213.BackColor = Color.FromName(TextBox213.Text)
                TextBox215.Text = "E"
                PictureBox47.Location = New Point(QsoWakuX_E, QsoWakuY_E)
                Pic47X = QsoWakuX_E
                Pic47Y = QsoWakuY_E
                If CheckBox17.Checked = True Then
                    CheckBox8.Checked = True
                    CheckBox9.Checked = False
                    PictureBox10.Location = New Point(Pic47X + 30, Pic47Y + THW_QSL)
                    PictureBox12.Location = New Point(Pic47X + THW_PTTONOFF, Pic47Y + 43)
                    PictureBox14.Location = New Point(Pic47X + 133, Pic47Y + 43)
                    PictureBox16.Location = New Point(Pic47X + 245, Pic47Y + 43)
                    PictureBox20.Location = New Point(Pic47X + 330, Pic47Y + 43)
                    PictureBox22.Location = New Point(Pic47X + 430, Pic47Y + 43)
                End If
            End If
            If ComboBox3.SelectedIndex = 5 Then
                QsoWakuPo = ComboBox3.SelectedIndex
                TextBox160.Text = QsoWakuY_F
                TextBox161.Text = QsoWakuX_F
                TextBox162.Text = QsoWakuF_F
                TextBox213.Text = QsoWakuColor_F
                TextBox213.BackColor = Color.FromName(TextBox213.Text)
                TextBox215.Text = "F"
                PictureBox47.Location = New Point(QsoWakuX_F, QsoWakuY_F)
                Pic47X = QsoWakuX_F
                Pic47Y = QsoWakuY_F
                If CheckBox17.Checked = True Then
                    CheckBox8.Checked = True
                    CheckBox9.Checked = False
                    ' Slot F places PictureBox10 above the frame by THW_PTTONOFF, and the row of
                    ' the other five sits at Pic47Y + THW_SAVE.
                    PictureBox10.Location = New Point(Pic47X + THW_QSL, Pic47Y - THW_PTTONOFF)
                    PictureBox12.Location = New Point(Pic47X + THW_ALL, Pic47Y + THW_SAVE)
                    PictureBox14.Location = New Point(Pic47X + 125, Pic47Y + THW_SAVE)
                    PictureBox16.Location = New Point(Pic47X + 205, Pic47Y + THW_SAVE)
                    PictureBox20.Location = New Point(Pic47X + 275, Pic47Y + THW_SAVE)
                    PictureBox22.Location = New Point(Pic47X + 385, Pic47Y + THW_SAVE)
                End If
            End If
            ' Repaints the form so the moved picture boxes and the recoloured TextBox213 show at
            ' once.
            Refresh()
        Catch ex As Exception
            ' On any failure, all six slot colours are reset to Red and the editor shows a 50,50
            ' position with F = 2. Only the colours are written back to the slot fields.
            QsoWakuColor_A = "Red"
            QsoWakuColor_B = "Red"
            QsoWakuColor_C = "Red"
            QsoWakuColor_D = "Red"
            QsoWakuColor_E = "Red"
            QsoWakuColor_F = "Red"
            TextBox160.Text = 50
            TextBox161.Text = 50
            TextBox162.Text = 2
            TextBox213.Text = "Red"
            TextBox213.BackColor = Color.FromName("Red")
            ' When the index was not already 0, this assignment raises this handler again, so slot
            ' A is reloaded before the lines below place PictureBox47 at 50,50.
            ComboBox3.SelectedIndex = 0
            PictureBox47.Location = New Point(50, 50)
            Pic47X = 50
            Pic47Y = 50
            ' Uses the same slot A layout as the normal path, but relative to the 50,50 origin.
            If CheckBox17.Checked = True Then
                CheckBox8.Checked = True
                CheckBox9.Checked = False
                PictureBox10.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 5)
                PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 34)
                PictureBox14.Location = New Point(Pic47X + 130, Pic47Y + 34)
                PictureBox16.Location = New Point(Pic47X + 220, Pic47Y + 34)
                PictureBox20.Location = New Point(Pic47X + 300, Pic47Y + 34)
                PictureBox22.Location = New Point(Pic47X + 410, Pic47Y + 34)
            End If
            Refresh()
        End Try
    End Sub

    ''' <summary>
    ''' Records which of the five POP3 port slots the combo box is showing. The KeyUp handler below
    ''' relies on this to know which slot the typed text belongs to.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        Pop3PortNo = ComboBox9.SelectedIndex
    End Sub

    ''' <summary>
    ''' Writes the text typed into the combo box into the Pop3PortNo_n field for the currently
    ''' selected slot. An index outside 0 to 4, including -1, stores nothing.
    ''' </summary>
    Private Sub ComboBox9_KeyUp(sender As Object, e As EventArgs) Handles ComboBox9.KeyUp
        Try
            If Pop3PortNo = 0 Then
                Pop3PortNo_0 = ComboBox9.Text
            End If
            If Pop3PortNo = 1 Then
                Pop3PortNo_1 = ComboBox9.Text
            End If
            If Pop3PortNo = 2 Then
                Pop3PortNo_2 = ComboBox9.Text
            End If
            If Pop3PortNo = 3 Then
                Pop3PortNo_3 = ComboBox9.Text
            End If
            If Pop3PortNo = 4 Then
                Pop3PortNo_4 = ComboBox9.Text
            End If
        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox9.KeyUp " + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the new value into TextBox123, waits THW_Get_CALL milliseconds on the UI thread,
    ''' then invalidates PictureBox1 so it repaints with the new value.
    ''' </summary>
    Private Sub NumericUpDown11_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown11.ValueChanged
        Try
            TextBox123.Text = NumericUpDown11.Value
            Thread.Sleep(THW_Get_CALL)
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Error !! NumericUpDown11.ValueChanged " + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the 0 to 999 range and the step of 1 each time the value changes.
    ''' </summary>
    Private Sub NumericUpDown15_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown15.ValueChanged
        Try
            NumericUpDown15.Maximum = 999
            NumericUpDown15.Minimum = 0
            NumericUpDown15.Increment = 1
        Catch ex As Exception
            MessageBox.Show("Error !! NumericUpDown15.ValueChanged " + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each link label opens its target with the shell's default handler through Process.Start. The
    ''' label is marked visited only after the launch returns; when Start throws, the error is shown
    ''' and the label stays unvisited.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://www.jarl.com/Page/Email/EmailSearch.aspx")
            LinkLabel1.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error:LinkLabel1.LinkClicked" + ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.qrz.com/")
            LinkLabel2.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel2.LinkClicked" + ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://stationhome.example/~station")
            LinkLabel3.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel3.LinkClicked" + ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Try
            ' A mailto target opens the default mail client instead of a browser.
            System.Diagnostics.Process.Start("mailto:station@mailhost.example")
            LinkLabel4.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel4.LinkClicked" + ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://stationhome.example/~station/New0928_1010p.html")
            LinkLabel5.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel5.LinkClicked" + ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://stationhome.example/~station/0928_1010p_EnglishEXE.html")
            LinkLabel6.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel6.LinkClicked" + ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://cardpages.example/home/QSLp/")
            LinkLabel7.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel7.LinkClicked" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the server's detailed listing of dirUri, one raw text line per entry, without
    ''' parsing. If any step throws, the lines read so far are returned, which may be an empty
    ''' array; the result is never Nothing.
    ''' </summary>
    Private Function GetFtpDirectoryList(ByVal dirUri As String) As String()
        Dim enumList As New List(Of String)()
        Try

            Dim request = CType(WebRequest.Create(dirUri), FtpWebRequest)

            ' When ftpCredential is Nothing, the request keeps its default credentials.
            If ftpCredential IsNot Nothing Then
                request.Credentials = ftpCredential
            End If
            request.Method = WebRequestMethods.Ftp.ListDirectoryDetails
            ' Passive mode makes the client open the data connection, which is the usual choice
            ' when the client is behind a firewall or NAT.
            request.UsePassive = True

            Using response = CType(request.GetResponse(), FtpWebResponse)
                Using reader = New StreamReader(response.GetResponseStream())
                    Do
                        Dim line = reader.ReadLine()

                        ' ReadLine returns Nothing only at end of stream, which ends the loop.
                        ' Blank lines are added as empty strings.
                        If line Is Nothing Then
                            Exit Do
                        End If

                        enumList.Add(line)
                    Loop
                End Using
            End Using
        Catch ex As Exception
        End Try
        Return enumList.ToArray()
    End Function

    ''' <summary>
    ''' Uploads the local file at upfilePath to fileUri. Errors at any step, such as a missing local
    ''' file or a refused login, are swallowed, so the caller gets no sign of failure.
    ''' </summary>
    Private Sub UploadFtpFile(ByVal upfilePath As String, ByVal fileUri As String)
        Try
            Dim request = CType(WebRequest.Create(fileUri), FtpWebRequest)

            If ftpCredential IsNot Nothing Then
                request.Credentials = ftpCredential
            End If
            request.Method = WebRequestMethods.Ftp.UploadFile
            Using upStream = request.GetRequestStream()
                Using fileStream = New FileStream(upfilePath, FileMode.Open, FileAccess.Read)

                    ' The 1024-byte buffer is reused for each read, and only the bytes actually
                    ' read are written. A 2500-byte file goes out as 1024, 1024 and 452 bytes, so
                    ' the last chunk is not padded.
                    Dim mbyt(1023) As Byte
                    Dim size As Integer

                    Do
                        size = fileStream.Read(mbyt, 0, mbyt.Length)
                        If size = 0 Then Exit Do
                        upStream.Write(mbyt, 0, size)
                    Loop

                    fileStream.Close()
                    upStream.Close()
                End Using
            End Using

            ' The request stream has been closed by this point, so fetching the response completes
            ' the transfer and waits for the server's reply. The response itself is only disposed.
            Using response = CType(request.GetResponse(), FtpWebResponse)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends a harmless PWD command with KeepAlive off, so the FTP connection to this server is
    ''' closed after the reply instead of being kept for reuse. Failures are ignored.
    ''' </summary>
    Private Sub DisconnectFtp(ByVal uri As String)

        Try
            Dim request = CType(WebRequest.Create(uri), FtpWebRequest)

            If ftpCredential IsNot Nothing Then
                request.Credentials = ftpCredential
            End If
            request.Method = WebRequestMethods.Ftp.PrintWorkingDirectory
            request.KeepAlive = False
            Using response = CType(request.GetResponse(), FtpWebResponse)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on each Timer1 tick and builds a 14-digit local timestamp (four-digit year, then two
    ''' digits each for month, day, hour, minute and second). String.Format with no arguments
    ''' returns the pattern unchanged.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            TimYMDHMS = DateTime.Now.ToString(String.Format("yyyyMMddHHmmss"))
            ' TextBox17 shows the text of MyT_TextBox1, an underscore, then the timestamp. TimYMD
            ' receives the same full 14-digit string.
            TextBox17.Text = MyT_TextBox1.Text & "_" & TimYMDHMS
            TimYMD = TimYMDHMS
            ' While CheckBox11 is unchecked, the selected tab indexes of TabControl2 and
            ' TabControl5 are copied on every tick; checking it keeps the last copied values.
            ' Errors are ignored, so the next tick simply tries again.
            If CheckBox11.Checked = False Then
                DX_Msg = TabControl2.SelectedIndex
                DX_QTH = TabControl5.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
