' Handles the card-editing controls of the main form: copying the composed card to the clipboard
' at a fixed size, sending it to Form3, loading or pasting the card picture (PictureBox1) and the
' overlay picture (PictureBox2), setting the frame colour and width, and dragging the P2 marker
' that carries PictureBox2. The copy handlers follow one pattern. They save the images of
' PictureBoxes 1, 2, 3, 40 and 42 into PictureBoxes 7, 8, 9, 41 and 43, call QSLp_Print_SET, take
' the resulting image, and then put the saved images back. Whatever QSLp_Print_SET leaves in those
' boxes is therefore dropped once the copy is made. Most handlers end by invalidating PictureBox1
' so that it redraws with the new settings.
Imports System
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports TKMP
Imports System.Net.Mail
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '2018/10/11

    '2018/10/21

    Private Sub Copy1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Copies the card as a landscape 583 x 388 image when CheckBox13 is checked, or as a
        ' portrait 388 x 583 image when CheckBox14 is checked. The copy goes to the clipboard, and
        ' the copy counter in NumericUpDown11 is then advanced.
        Try

            '2015/10/06
            PictureBox7.Image = PictureBox1.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó
            ' These assignments keep the current images so that they can be restored after
            ' QSLp_Print_SET and the clipboard copy.
            PictureBox8.Image = PictureBox2.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            '2015/10/11
            PictureBox9.Image = PictureBox3.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            '2016/11/17
            PictureBox41.Image = PictureBox40.Image

            '2017/08/10
            PictureBox43.Image = PictureBox42.Image

            ' Must run after the images are saved and before the bitmap is taken from PictureBox1.
            QSLp_Print_SET() 'QSL Print Set

            '½Ã¥ê¥µ¥¤¥º ¥µ¥¤¥º »þ¥²¥¿

            '2018/01/18
            If CheckBox13.Checked = True Then

                ' The Bitmap(Image, width, height) constructor stretches the image to exactly that
                ' size and does not keep the aspect ratio. For example, a 1166 x 776 card becomes
                ' 583 x 388, half of each side.
                Dim bm As New Bitmap(PictureBox1.Image)

                Dim bm1 As New System.Drawing.Bitmap(bm, 583, 388)

                PictureBox46.Image = bm1

            End If

            ' If both boxes are checked, this block runs last, so the portrait size wins. If
            ' neither is checked, PictureBox46 keeps whatever image it already had, and that image
            ' is what gets copied.
            If CheckBox14.Checked = True Then

                Dim bm As New Bitmap(PictureBox1.Image)

                Dim bm1 As New System.Drawing.Bitmap(bm, 388, 583)

                PictureBox46.Image = bm1

            End If

            ' Passing True to SetDataObject keeps the bitmap on the clipboard after the program
            ' exits.
            Dim bm5 As New System.Drawing.Bitmap(PictureBox46.Image)
            Clipboard.SetDataObject(bm5, True) '²èÁüClip
            bm5.Dispose()

            ' Puts back the images saved before QSLp_Print_SET.
            PictureBox1.Image = PictureBox7.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó
            PictureBox2.Image = PictureBox8.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            PictureBox3.Image = PictureBox9.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            '2016/11/17
            PictureBox40.Image = PictureBox41.Image

            '2017/08/10
            PictureBox42.Image = PictureBox43.Image

            '2015/11/11 ÃÖ´¹¸å¤Î(No)
            If NumericUpDown11.Value = 0 Then
                ' A counter at 0 starts at 1; any other value goes up by one. Setting a value
                ' above the control's Maximum throws, and the Catch then shows the message.
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value = NumericUpDown11.Value + 1
            End If

            ' Clears the progress bar after a successful copy.
            ProgressBar1.Value = 0
            Exit Sub

        Catch ex As Exception
            ' Any exception, for example when PictureBox1 has no image and the Bitmap constructor
            ' fails, ends here. On this path the restore lines above do not run.
            MessageBox.Show(ex.Message & "          Copy    583 x 388 or 388 x 583 ")
            ProgressBar1.Value = 0
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as Copy1A_Click, but at the larger sizes of 1024 x 682 (CheckBox13) or
    ''' 682 x 1024 (CheckBox14).
    ''' </summary>
    Private Sub CopyHY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            '2015/10/06
            PictureBox7.Image = PictureBox1.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó
            PictureBox8.Image = PictureBox2.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            '2015/10/11
            PictureBox9.Image = PictureBox3.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            '2016/11/17
            PictureBox41.Image = PictureBox40.Image

            '2017/08/10
            PictureBox43.Image = PictureBox42.Image

            QSLp_Print_SET() 'QSL Print Set

            '2018/01/18
            If CheckBox13.Checked = True Then

                Dim bm As New Bitmap(PictureBox1.Image)

                ' For example, a 2048 x 1364 card is halved to 1024 x 682, and a 3000 x 2000 card
                ' is squeezed to the same size whatever its ratio.
                Dim bm1 As New System.Drawing.Bitmap(bm, 1024, 682)

                PictureBox46.Image = bm1

            End If

            If CheckBox14.Checked = True Then

                Dim bm As New Bitmap(PictureBox1.Image)

                Dim bm1 As New System.Drawing.Bitmap(bm, 682, 1024)

                PictureBox46.Image = bm1

            End If

            Dim bm5 As New System.Drawing.Bitmap(PictureBox46.Image)
            Clipboard.SetDataObject(bm5, True) '²èÁüClip
            bm5.Dispose()

            PictureBox1.Image = PictureBox7.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó
            PictureBox2.Image = PictureBox8.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            PictureBox3.Image = PictureBox9.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

            '2016/11/17
            PictureBox40.Image = PictureBox41.Image

            '2017/08/10
            PictureBox42.Image = PictureBox43.Image

            '2015/11/11 ÃÖ´¹¸å¤Î(No)
            If NumericUpDown11.Value = 0 Then
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value = NumericUpDown11.Value + 1
            End If

            ProgressBar1.Value = 0
            Exit Sub

        Catch ex As Exception
            ' On failure, the images saved into PictureBoxes 7, 8, 9, 41 and 43 are not copied
            ' back.
            MessageBox.Show(ex.Message & "          Copy Hybrid 1024 x 682  or  682 x 1024 ")
            ProgressBar1.Value = 0
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills Form3's two text boxes from the text box that belongs to the selected tab, copies the
    ''' printed card to the clipboard at its own size, and shows Form3. Every exception is swallowed
    ''' silently.
    ''' </summary>
    Private Sub QSLp_Check_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        TextBox222.Text = "QSLp_Paste"
        ' Both boxes are cleared first, so an unchecked CheckBox24 or CheckBox25, or a tab index
        ' outside 0 to 3, leaves that Form3 box empty.
        Form3.TextBox1.Text = ""
        Form3.TextBox2.Text = ""

        If CheckBox24.Checked = True Then

            ' Pages 0 to 3 of TabControl3 map to TextBox45 through TextBox48.
            If TabControl3.SelectedIndex = 0 Then
                Form3.TextBox1.Text = TextBox45.Text
            End If

            If TabControl3.SelectedIndex = 1 Then
                Form3.TextBox1.Text = TextBox46.Text
            End If

            If TabControl3.SelectedIndex = 2 Then
                Form3.TextBox1.Text = TextBox47.Text
            End If

            If TabControl3.SelectedIndex = 3 Then
                Form3.TextBox1.Text = TextBox48.Text
            End If

        End If

        If CheckBox25.Checked = True Then

            ' Pages 0 to 3 of TabControl2 map to TextBox41 through TextBox44.
            If TabControl2.SelectedIndex = 0 Then
                Form3.TextBox2.Text = TextBox41.Text
            End If

            If TabControl2.SelectedIndex = 1 Then
                Form3.TextBox2.Text = TextBox42.Text
            End If

            If TabControl2.SelectedIndex = 2 Then
                Form3.TextBox2.Text = TextBox43.Text
            End If

            If TabControl2.SelectedIndex = 3 Then
                Form3.TextBox2.Text = TextBox44.Text
            End If

        End If

        '2015/10/06
        PictureBox7.Image = PictureBox1.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó
        PictureBox8.Image = PictureBox2.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

        '2015/10/11
        PictureBox9.Image = PictureBox3.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

        '2016/11/17
        PictureBox41.Image = PictureBox40.Image

        '2017/08/10
        PictureBox43.Image = PictureBox42.Image

        QSLp_Print_SET() 'QSL Print Set

        ' Unlike the Copy buttons, no resize is applied here, so the clipboard gets the card at
        ' PictureBox1's own size.
        Dim bm As New Bitmap(PictureBox1.Image)
        Clipboard.SetDataObject(bm, True)
        bm.Dispose()

        '2016/02/22

        Form3.Show()

        ' Restores the saved images after Form3 has been shown.
        PictureBox1.Image = PictureBox7.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó
        PictureBox2.Image = PictureBox8.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

        PictureBox3.Image = PictureBox9.Image '½ÃȯãÐÒ¥¯¥â¥Ï¥ó

        '2016/11/17
        PictureBox40.Image = PictureBox41.Image

        '2017/08/10
        PictureBox42.Image = PictureBox43.Image

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Today's QSLp list: each card file that appears in the watched QSLpSave folder is listed,
    ''' and a click on a name shows that card in Form3.
    ''' </summary>
    Private Sub FileSystemWatcher1_Created(sender As Object, e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Created
        ' e.Name is relative to the watched folder. The list only grows, and a file created again
        ' under the same name is added a second time.
        ListBox1.Items.Add(e.Name)
    End Sub

    Private Sub ListBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick
        Try
            ' A click on the empty part of the list selects nothing.
            If ListBox1.SelectedItem Is Nothing Then Exit Sub

            ' Copying the decoded image into a new Bitmap detaches it from the stream. The file is
            ' therefore closed when Using ends and is not held open by Form3's picture.
            Using fs As New System.IO.FileStream(FileSystemWatcher1.Path + "\" + ListBox1.SelectedItem, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Form3.PictureBox1.Image = New Bitmap(Image.FromStream(fs))
            End Using

            Form3.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message & "          QSLp List ")
        End Try
    End Sub

    '***ShoWA Fonto ***************************************************
    Private Sub Button61_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button61.MouseClick

        ' Both the button and the menu entry use the same routine.
        Pic1WakuColorA() '2019/10/02
    End Sub
    Private Sub Pic1WakuColor_Click(sender As System.Object, e As System.EventArgs)
        Pic1WakuColorA() '2019/10/02
    End Sub
    Private Sub Pic1WakuColorA()
        Try


            ' WAKU Š Ú°À° *****

            Dim result As DialogResult

            ' On Cancel, both the colour and the text of TextBox210 stay as they were.
            result = ColorDialog1.ShowDialog()

            If result = Windows.Forms.DialogResult.OK Then
                ' The background shows the exact colour picked, while the text may end up as a
                ' different but nearby named colour.
                TextBox210.BackColor = ColorDialog1.Color '2015/8/5

                ' A color picked from the custom area has its hex ARGB string as Name, for example
                ' "ffff8080". The lines below map these to known color names so that CheckBox18
                ' can rebuild the color with Color.FromName. Each test reads the current text, so
                ' once a name has replaced the hex string, later lines no longer match. Hex
                ' strings not listed take the nearest named colour.
                TextBox210.Text = ColorDialog1.Color.Name
                If TextBox210.Text = "ffff8080" Then TextBox210.Text = "Orange"
                If TextBox210.Text = "ff804040" Then TextBox210.Text = "SaddleBrown"
                If TextBox210.Text = "ff400000" Then TextBox210.Text = "Brown"
                If TextBox210.Text = "ffffff80" Then TextBox210.Text = "Yellow"
                If TextBox210.Text = "ffff8040" Then TextBox210.Text = "Orange"
                If TextBox210.Text = "ffff8000" Then TextBox210.Text = "OrangeRed"
                If TextBox210.Text = "ff804000" Then TextBox210.Text = "Brown"
                If TextBox210.Text = "ff80ff80" Then TextBox210.Text = "Lime"
                If TextBox210.Text = "ff80ff00" Then TextBox210.Text = "LightGreen"
                If TextBox210.Text = "ff004000" Then TextBox210.Text = "Black" '---
                If TextBox210.Text = "ff808040" Then TextBox210.Text = "Gray"
                If TextBox210.Text = "ff00ff80" Then TextBox210.Text = "MediumSpringGreen"
                If TextBox210.Text = "ff00ff40" Then TextBox210.Text = "Lime"
                If TextBox210.Text = "ff008040" Then TextBox210.Text = "Teal"
                If TextBox210.Text = "ff004040" Then TextBox210.Text = "Black" '----
                If TextBox210.Text = "ff80ffff" Then TextBox210.Text = "Skyblue"
                If TextBox210.Text = "ff004080" Then TextBox210.Text = "DarkBlue"
                If TextBox210.Text = "ff408080" Then TextBox210.Text = "DarkOliveGreen"
                If TextBox210.Text = "ff0080ff" Then TextBox210.Text = "Blue"
                If TextBox210.Text = "ff0080c0" Then TextBox210.Text = "DeepSkyBlue"
                If TextBox210.Text = "ff8080ff" Then TextBox210.Text = "RoyalBlue"
                If TextBox210.Text = "ff000000" Then TextBox210.Text = "Black" '---
                If TextBox210.Text = "ff000040" Then TextBox210.Text = "Black" '---
                If TextBox210.Text = "ffff80c0" Then TextBox210.Text = "Pink"
                If TextBox210.Text = "ff8080c0" Then TextBox210.Text = "MediumBlue"
                If TextBox210.Text = "ff800040" Then TextBox210.Text = "Maroon"
                If TextBox210.Text = "ff400040" Then TextBox210.Text = "Black" '----
                If TextBox210.Text = "ff400040" Then TextBox210.Text = "Black" '----
                If TextBox210.Text = "ffff80ff" Then TextBox210.Text = "Pink"
                If TextBox210.Text = "ffff0080" Then TextBox210.Text = "Red"
                If TextBox210.Text = "ff8000ff" Then TextBox210.Text = "Purple"
                If TextBox210.Text = "ff400080" Then TextBox210.Text = "Purple"
                ' Any text that Color.FromName does not recognise is replaced by what
                ' QSLp_ColorName returns for the picked colour. This includes a hex string that
                ' none of the lines above mapped.
                If Not Color.FromName(TextBox210.Text).IsKnownColor Then TextBox210.Text = QSLp_ColorName(ColorDialog1.Color)

                ' Redraws the card so that the frame uses the new colour.
                PictureBox1.Invalidate()
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Raises the frame value held in TextBox163. A value above THW_REMARKS2 is set to THW_ALL; any
    ''' other value goes up by one. Text that is not a whole number makes the Integer conversion
    ''' throw, and the value is left unchanged.
    ''' </summary>
    Private Sub Button44_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button44.MouseClick
        Try
            ' WAKU Š Ú°À° *****

            Dim c As Integer = TextBox163.Text
            If c > THW_REMARKS2 Then
                c = THW_ALL
                TextBox163.Text = c
            Else
                TextBox163.Text = c + 1
            End If
            ' Refresh repaints the text box at once instead of waiting for the next paint cycle.
            TextBox163.Refresh()
            PictureBox1.Invalidate()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Lowers TextBox163 with a floor of 1. For example, "4" becomes "3", while "1", "0" or "-3"
    ''' all become "1".
    ''' </summary>
    Private Sub Button45_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button45.MouseClick
        Try
            ' WAKU Š Ú°À° *****

            Dim cd As Integer = TextBox163.Text
            If cd < 2 Then
                cd = 1
                TextBox163.Text = cd
            Else
                TextBox163.Text = cd - 1
            End If
            TextBox163.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Switches the frame on or off, sets the check box label and colour to match, and rebuilds
    ''' TextBox210's background from the colour name stored in its text.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Try


            Dim A1 As String
            A1 = CheckBox18.Checked

            If A1 = "" Then CheckBox18.Checked = False

            ' Color.FromName does not throw on an unknown name. It returns a colour with all ARGB
            ' parts zero, so an unrecognised name gives a transparent black background.
            If CheckBox18.Checked = True Then
                CheckBox18.Text = "Waku_ON"
                CheckBox18.ForeColor = Color.Red

                '2015/8/5
                TextBox210.BackColor = System.Drawing.Color.FromName(TextBox210.Text)
                PictureBox1.Invalidate()
            Else
                CheckBox18.Text = "Waku_OFF"
                CheckBox18.ForeColor = Color.Black

                '2015/8/5
                '2019/10/02
                TextBox210.BackColor = System.Drawing.Color.FromName(TextBox210.Text)

                PictureBox1.Invalidate()

            End If


        Catch ex As Exception

            '**************************************************
            CheckBox18.Checked = False
            ' On any error, the frame is turned off and the background is set to red. Unchecking
            ' here raises CheckedChanged again if the box was checked.
            CheckBox18.Text = "Waku_OFF"
            CheckBox18.ForeColor = Color.Black

            '2015/8/5
            TextBox210.BackColor = System.Drawing.Color.FromName("Red") '2019/10/02

            PictureBox1.Invalidate()

        End Try

    End Sub

    'Moji
    '2015/8/7
    Private Sub PictureBox48_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox48.Paint
        ' Keeps the P2 marker inside PictureBox1, moves PictureBox2 to 15 px below it, and draws
        ' the "P2" label. For example, with PictureBox1 600 px wide, a marker at X 620 is pulled
        ' back to 595. A negative X is set to 10, not to 0.
        Try


            '2015/8/7 ²òÁüš“ö ±Êß²ÄÇ¤Ê¥Õ¥©¥ó¥È
            '2018/4/26

            Pic48X = PictureBox48.Location.X           ' ² / ²¹ - Pic48X
            Pic48Y = PictureBox48.Location.Y         ' Pic48Y

            If Pic48X > PictureBox1.Width - 5 Then
                Pic48X = PictureBox1.Width - 5
            End If

            If Pic48Y > PictureBox1.Height - 5 Then
                Pic48Y = PictureBox1.Height - 5
            End If

            If Pic48X < 0 Then
                Pic48X = 10
            End If
            If Pic48Y < 0 Then
                Pic48Y = 10
            End If

            PictureBox48.Location = New Point(Pic48X, Pic48Y)

            ' PictureBox2 follows the marker, offset 15 px down.
            PictureBox2.Location = New Point(Pic48X, Pic48Y + 15) '2015/10/02

            Dim gESTALT1 As FontStyle = FontStyle.Regular
            Dim objFont1 As New Font("Arial", 9, gESTALT1)
            Dim objBrush1 As New SolidBrush(Color.FromName("Blue"))
            e.Graphics.DrawString(
                                    "P2",
                                     objFont1,
                                     objBrush1, 1, -1)

            ' Bringing the marker to the front keeps it above PictureBox2 and the card.
            PictureBox48.BringToFront() '2018/10/03

            PictureBox1.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When CheckBox3 and CheckBox19 are checked and P2waku is "ON", the card is redrawn and P2waku
    ''' is set to "OFF". After that, later clicks skip this block until P2waku is "ON" again.
    ''' </summary>
    Private Sub PictureBox48_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox48.MouseClick

        ' 2018/10/13
        If CheckBox3.Checked = True Then
            If CheckBox19.Checked = True Then
                If P2waku = "ON" Then
                    CheckBox19.Checked = True
                    PictureBox1.Invalidate()
                    P2waku = "OFF"
                End If
            End If
        End If


        Pic48X = PictureBox48.Location.X           ' â / â¹ - Pic48X
        Pic48Y = PictureBox48.Location.Y         ' Pic48Y

        ' Realigns PictureBox2 at 15 px below the marker's final position.
        PictureBox2.Location = New Point(Pic48X, Pic48Y + 15)

    End Sub

    Private Sub PictureBox48_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox48.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' PointToClient turns the screen cursor position into form coordinates. The marker
                ' is placed there minus the offset PictureBox48_NewSize.
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox48_NewSize
                Pic48X = PictureBox48.Location.X           ' â / â¹ - Pic48X
                Pic48Y = PictureBox48.Location.Y         ' Pic48Y

                ' While dragging, PictureBox2 sits 2 px to the left of the marker. On click and on
                ' release it lines up with the marker's X.
                PictureBox2.Location = New Point(Pic48X - 2, Pic48Y + 15)

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike the click handler, this block needs only CheckBox3 to be checked. It checks
    ''' CheckBox19 and sets P2waku to "OFF".
    ''' </summary>
    Private Sub PictureBox48_MouseUP(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox48.MouseUp
        ' 2018/10/13
        If CheckBox3.Checked = True Then
            If P2waku = "ON" Then
                CheckBox19.Checked = True
                PictureBox1.Invalidate()
                P2waku = "OFF"
            End If
        End If

        Pic48X = PictureBox48.Location.X           ' â / â¹ - Pic48X
        Pic48Y = PictureBox48.Location.Y         ' Pic48Y

        PictureBox2.Location = New Point(Pic48X, Pic48Y + 15)
    End Sub

    '****************2015/8/12 ********************************


    Private Sub Button76_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button76.MouseClick
        Pic2_LoadA() '2019/10/02
    End Sub
    Private Sub Pic2_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Pic2_LoadA()
    End Sub
    Private Sub Pic2_LoadA()
        Try
            ' Opens in the folder used last, which is stored in Pic2PicA below.
            OpenFileDialog1.InitialDirectory = Pic2PicA  '2015/12/28

            ' In the pattern "*png" there is no dot, so it matches any name ending in "png".
            OpenFileDialog1.FileName = "*.jpg;*.bmp;*png"
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"

            Dim returnvalue As DialogResult
            returnvalue = OpenFileDialog1.ShowDialog()

            ' Set after the dialog has closed, so it takes effect the next time the dialog opens.
            ' FileName still returns the first picked file.
            OpenFileDialog1.Multiselect = True
            If returnvalue = Windows.Forms.DialogResult.OK Then
                ' The old image is disposed only once a file has been chosen, so Cancel keeps the
                ' current overlay.
                If PictureBox2.Image IsNot Nothing Then
                    PictureBox2.Image.Dispose()
                    PictureBox2.Image = Nothing
                End If

                Pic2PicA = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) '2015/12/28 "Path2
                Using fs As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                    ' The Bitmap copy lets the stream close when Using ends. The stream is opened
                    ' for reading with FileShare.Read, so File.Copy can read the same file while
                    ' it is still open.
                    PictureBox2.Image = New Bitmap(Image.FromStream(fs))

                    ' The copy is always written as 1010pT.bmp in the program folder, overwriting
                    ' the previous one. File.Copy copies the bytes as they are, so a JPEG or PNG
                    ' keeps its own format despite the .bmp name.
                    System.IO.File.Copy(OpenFileDialog1.FileName, MyPath_exe + "\1010pT.bmp", True)

                End Using 'ÌßÚ²Ýè-ÌßÚ³ª¯Ìß°»ª. Destructor
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button75_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button75.MouseClick
        Pic2_PestA() '2019/10/02
    End Sub
    Private Sub Pic2_Pest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Pic2_PestA()
    End Sub
    Private Sub Pic2_PestA()
        Try


            ' The current overlay is disposed before the clipboard is read. If the clipboard holds
            ' no bitmap, PictureBox2 is left empty.
            If PictureBox2.Image IsNot Nothing Then
                PictureBox2.Image.Dispose()
                PictureBox2.Image = Nothing
            End If

            Dim myData As IDataObject = Clipboard.GetDataObject()
            Dim myBitmap As Image = CType(myData.GetData(DataFormats.Bitmap), Image)
            If Not myBitmap Is Nothing Then
                PictureBox2.Image = myBitmap
                ' Replaces the clipboard contents with an empty DataObject. A second paste then
                ' finds no bitmap and leaves PictureBox2 empty.
                Clipboard.SetDataObject(New DataObject()) 'Ô²ÁüClip½üÍÑChange Clipboard content

            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Pic2a_Click(sender As Object, e As EventArgs)
        ' Opens tab 3 and highlights the group box for picture 2.
        TabControl1.SelectedIndex = 3
        GroupBox27.BackColor = Color.Pink
    End Sub


    Private Sub Pic2_LainX_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Pic1a_Click(sender As Object, e As EventArgs)
        ' Opens tab 3 and highlights the group box for picture 1.
        TabControl1.SelectedIndex = 3
        GroupBox26.BackColor = Color.Pink
    End Sub

    Private Sub LoadPic1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Keeps the folder of the picked file, so the next File Load opens there.
        Pic1PicA = Pic1_LoadA(Pic1PicA)
    End Sub

    Private Sub LoadColor1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' While the colour folder still equals MyPath, it is redirected to the QSL folder inside
        ' the program folder.
        If Pic1ColorA = MyPath Then Pic1ColorA = MyPath_exe + "\QSL"
        Pic1ColorA = Pic1_LoadA(Pic1ColorA)
    End Sub

    ''' <summary>
    ''' Shared by the File Load and Color Load items: the picked picture becomes the card
    ''' (PictureBox1) and its copy 1010pM.bmp. Returns the folder of the picked file, to be kept in
    ''' Pic1PicA or Pic1ColorA; Color Load starts in the QSL folder of colour images.
    ''' </summary>
    Private Function Pic1_LoadA(ByVal Pic1Folder As String) As String
        ' On Cancel or on any exception, the incoming folder is returned unchanged, so the
        ' caller's stored folder stays as it was.
        Try
            OpenFileDialog1.InitialDirectory = Pic1Folder

            OpenFileDialog1.FileName = "*.jpg;*.bmp;*png"
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If PictureBox1.Image IsNot Nothing Then
                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                End If

                Pic1Folder = Path.GetDirectoryName(OpenFileDialog1.FileName)
                Using fs As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                    PictureBox1.Image = New Bitmap(Image.FromStream(fs))

                    ' Overwrites 1010pM.bmp in the program folder with the raw bytes of the picked
                    ' file, whatever its format.
                    System.IO.File.Copy(OpenFileDialog1.FileName, MyPath_exe + "\1010pM.bmp", True)

                End Using
            End If

        Catch ex As Exception

        End Try
        Return Pic1Folder
    End Function

    Private Sub PestPic1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Pic1_PestA()
    End Sub
    ''' <summary>
    ''' Works like Pic2_PestA but for the card picture: PictureBox1 is cleared first, then filled
    ''' from the clipboard bitmap, and the clipboard is emptied.
    ''' </summary>
    Private Sub Pic1_PestA()
        Try
            If PictureBox1.Image IsNot Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If

            Dim myData As IDataObject = Clipboard.GetDataObject()
            Dim myBitmap As Image = CType(myData.GetData(DataFormats.Bitmap), Image)
            If Not myBitmap Is Nothing Then
                PictureBox1.Image = myBitmap
                Clipboard.SetDataObject(New DataObject())
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raises TextBox164 with a ceiling of 5. For example, "3" becomes "4", and "5" or "9" both
    ''' become "5".
    ''' </summary>
    Private Sub Button46_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button46.MouseClick
        Try
            ' WAKU Š Ú°À° *****

            Dim c As Integer = TextBox164.Text
            If c > 4 Then
                c = 5
                TextBox164.Text = c
            Else
                TextBox164.Text = c + 1
            End If
            TextBox164.Refresh()
            PictureBox1.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lowers TextBox164 with a floor of 0. For example, "2" becomes "1", and "0" or "-1" both
    ''' become "0".
    ''' </summary>
    Private Sub Button47_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button47.MouseClick
        Try
            ' WAKU Š Ú°À° *****

            Dim cd As Integer = TextBox164.Text
            If cd < 1 Then
                cd = 0
                TextBox164.Text = cd
            Else
                TextBox164.Text = cd - 1
            End If
            TextBox164.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception

        End Try
    End Sub

End Class
