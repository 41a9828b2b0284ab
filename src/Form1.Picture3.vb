' Handles the second and third overlay pictures (PictureBox2 and PictureBox3) that sit over
' PictureBox1. It covers frame colours picked into TextBox211 and TextBox212, on/off and frame
' checkboxes, size spinners, and the image load and paste for PictureBox3. It also handles a
' draggable "P3" label (PictureBox49) that PictureBox3 follows, and a 0–5 counter in TextBox165.
' The colour boxes keep their colour as a name in Text, and every checkbox handler rebuilds
' BackColor from that name. Most handlers end by invalidating PictureBox1 so the main picture
' repaints with the new state.
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports System.IO

Imports trmHandle

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Button62_MouseClick(sender As Object, e As MouseEventArgs) Handles Button62.MouseClick
        Try
            ' Cancel leaves both the text and the back colour of TextBox211 unchanged.
            Dim result As DialogResult = Me.ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                TextBox211.BackColor = ColorDialog1.Color
                TextBox211.Text = ColorDialog1.Color.Name
                ' Color.Name gives hex ARGB text when a colour has no known name. These lines swap
                ' such codes for a colour name, because the checkbox handlers rebuild the back
                ' colour with Color.FromName(Text), which only reads names. Codes not listed take
                ' the nearest named colour.
                If TextBox211.Text = "ffff8080" Then TextBox211.Text = "Orange"
                ' The checks run in order on the current Text, so at most one of them matches a
                ' given hex code; for example, a pick whose Name is "ff0080ff" ends as "Blue".
                If TextBox211.Text = "ff804040" Then TextBox211.Text = "SaddleBrown"
                If TextBox211.Text = "ff400000" Then TextBox211.Text = "Brown"
                If TextBox211.Text = "ffffff80" Then TextBox211.Text = "Yellow"
                If TextBox211.Text = "ffff8040" Then TextBox211.Text = "Orange"
                If TextBox211.Text = "ffff8000" Then TextBox211.Text = "OrangeRed"
                If TextBox211.Text = "ff804000" Then TextBox211.Text = "Brown"
                If TextBox211.Text = "ff80ff80" Then TextBox211.Text = "Lime"
                If TextBox211.Text = "ff80ff00" Then TextBox211.Text = "LightGreen"
                If TextBox211.Text = "ff004000" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff808040" Then TextBox211.Text = "Gray"
                If TextBox211.Text = "ff00ff80" Then TextBox211.Text = "MediumSpringGreen"
                If TextBox211.Text = "ff00ff40" Then TextBox211.Text = "Lime"
                If TextBox211.Text = "ff008040" Then TextBox211.Text = "Teal"
                If TextBox211.Text = "ff004040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff80ffff" Then TextBox211.Text = "Skyblue"
                If TextBox211.Text = "ff004080" Then TextBox211.Text = "DarkBlue"
                If TextBox211.Text = "ff408080" Then TextBox211.Text = "DarkOliveGreen"
                If TextBox211.Text = "ff0080ff" Then TextBox211.Text = "Blue"
                If TextBox211.Text = "ff0080c0" Then TextBox211.Text = "DeepSkyBlue"
                If TextBox211.Text = "ff8080ff" Then TextBox211.Text = "RoyalBlue"
                If TextBox211.Text = "ff000000" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff000040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ffff80c0" Then TextBox211.Text = "Pink"
                If TextBox211.Text = "ff8080c0" Then TextBox211.Text = "MediumBlue"
                If TextBox211.Text = "ff800040" Then TextBox211.Text = "Maroon"
                If TextBox211.Text = "ff400040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff400040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ffff80ff" Then TextBox211.Text = "Pink"
                If TextBox211.Text = "ffff0080" Then TextBox211.Text = "Red"
                If TextBox211.Text = "ff8000ff" Then TextBox211.Text = "Purple"
                If TextBox211.Text = "ff400080" Then TextBox211.Text = "Purple"
                ' Names that Color.Name already gave, such as "Red", are known colours and pass
                ' unchanged; only text still unknown after the table goes to QSLp_ColorName.
                If Not Color.FromName(TextBox211.Text).IsKnownColor Then TextBox211.Text = QSLp_ColorName(ColorDialog1.Color)
                ' BackColor still holds the exact picked colour here; the next checkbox handler
                ' replaces it with the colour of the stored name.
                PictureBox1.Invalidate()

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox19.CheckedChanged
        Try

            ' Ticking the frame box acts only while CheckBox3 is on; otherwise the box stays
            ' ticked with its fore colour and the back colour untouched.
            If CheckBox19.Checked = True Then
                If CheckBox3.Checked = True Then
                    ' The box is already ticked, so this assignment does not raise CheckedChanged
                    ' again.
                    CheckBox19.Checked = True
                    CheckBox19.ForeColor = Color.Red
                    ' Color.FromName on an unknown name returns a colour with alpha zero, which a
                    ' TextBox does not accept as BackColor. So hex text from an older design ends in
                    ' the Catch.
                    TextBox211.BackColor = Drawing.Color.FromName(TextBox211.Text)
                    PictureBox2.Invalidate()
                    PictureBox1.Invalidate()
                End If
            Else
                ' This branch also runs when CheckBox3's handler unticks this box while hiding
                ' Pic-2.
                CheckBox19.Checked = False
                CheckBox19.ForeColor = Color.Black
                TextBox211.BackColor = Drawing.Color.FromName(TextBox211.Text)
                PictureBox2.Invalidate()
                PictureBox1.Invalidate()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns Pic-2 on or off: showing it takes its size from NumericUpDown7 and NumericUpDown8, and
    ''' hiding it also clears the Pic-2 frame box.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Try
            Dim aa As String = CheckBox3.Checked
            If aa = "" Then CheckBox3.Checked = False

            If CheckBox3.Checked = True Then

                CheckBox3.Text = "Pic-2_ON"
                CheckBox3.ForeColor = Color.Red

                ' Size is read from the spinners only at the moment the picture is shown; later
                ' changes come through their ValueChanged handlers.
                PictureBox2.Visible = True
                PictureBox2.Width = NumericUpDown7.Value
                PictureBox2.Height = NumericUpDown8.Value

                If CheckBox19.Checked = True Then
                    TextBox211.BackColor = Drawing.Color.FromName(TextBox211.Text)
                Else
                    TextBox211.BackColor = Drawing.Color.FromName(TextBox211.Text)
                End If

            Else
                CheckBox3.Text = "Pic-2_OFF"
                CheckBox3.ForeColor = Color.Black

                PictureBox2.Visible = False

                ' If the frame box was ticked, unticking it runs CheckBox19_CheckedChanged's Else
                ' branch before the text below is set.
                CheckBox19.Checked = False
                CheckBox19.Text = "Waku_OFF"
                CheckBox19.ForeColor = Color.Black

                TextBox211.BackColor = Drawing.Color.FromName(TextBox211.Text)

            End If

            PictureBox2.Invalidate()
            PictureBox1.Invalidate()

        Catch ex As Exception
            ' Any failure above lands here and forces Pic-2 off; if the box was ticked, this
            ' re-enters the handler once through its Else branch. The red back colour marks the
            ' failed state.
            CheckBox3.Checked = False
            CheckBox3.Text = "Pic-2_OFF"
            CheckBox3.ForeColor = Color.Black
            PictureBox2.Visible = False
            CheckBox19.Checked = False
            CheckBox19.Text = "Waku_OFF"
            CheckBox19.ForeColor = Color.Black
            TextBox211.BackColor = Drawing.Color.FromName("Red")
            PictureBox1.Invalidate()
        End Try


    End Sub
    Private Sub NumericUpDown7_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown7.ValueChanged
        Try
            ' The limits are set inside the handler, so they take hold only after the first
            ' change. Raising Minimum above the current value pulls the value up, which raises
            ' ValueChanged once more.
            NumericUpDown7.Maximum = 1000
            NumericUpDown7.Minimum = 5
            NumericUpDown7.Increment = 1
            ' The Decimal Value is narrowed to the Integer Width by implicit conversion.
            PictureBox2.Width = NumericUpDown7.Value
            PictureBox2.Invalidate()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub NumericUpDown8_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown8.ValueChanged
        Try
            NumericUpDown8.Maximum = 1000
            NumericUpDown8.Minimum = 5
            NumericUpDown8.Increment = 1
            ' Same as the width handler, driving PictureBox2's height within 5 to 1000.
            PictureBox2.Height = NumericUpDown8.Value
            PictureBox2.Invalidate()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps the "P3" label inside PictureBox1's size, moves PictureBox3 under it and draws the
    ''' label text, on every repaint of the label.
    ''' </summary>
    Private Sub PictureBox49_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox49.Paint
        Pic49X = PictureBox49.Location.X
        Pic49Y = PictureBox49.Location.Y
        ' Example: with PictureBox1 600 wide, a label at X = 620 is pulled back to 595, so at
        ' least 5 pixels of it stay over the picture.
        If Pic49X > PictureBox1.Width - 5 Then Pic49X = PictureBox1.Width - 5
        If Pic49Y > PictureBox1.Height - 5 Then Pic49Y = PictureBox1.Height - 5
        ' A negative coordinate is replaced with THW_QSL, not with zero.
        If Pic49X < 0 Then Pic49X = THW_QSL
        If Pic49Y < 0 Then Pic49Y = THW_QSL
        PictureBox49.Location = New Point(Pic49X, Pic49Y)
        ' PictureBox3 takes the label's X and sits THW_ALL pixels lower, so the picture always
        ' hangs below its label.
        PictureBox3.Location = New Point(Pic49X, Pic49Y + THW_ALL)

        Dim F3 As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular
        Dim FONTA3 As New System.Drawing.Font("Arial", 9, F3)
        Dim OverAA3 As New SolidBrush(Color.FromName("Blue"))

        ' Drawn at (1, -1) inside the label, with a new font and brush on each paint.
        e.Graphics.DrawString("P3", FONTA3, OverAA3, 1, -2 + 1)
        PictureBox49.BringToFront()
        ' Each repaint of the label also asks PictureBox1 to repaint.
        PictureBox1.Invalidate()

    End Sub
    Private Sub PictureBox49_MouseUP(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseUp
        ' P3waku works as a one-shot flag: the first release while Pic-3 is on ticks the frame box
        ' (running CheckBox20's handler) and then sets the flag to "OFF".
        If CheckBox4.Checked = True Then
            If P3waku = "ON" Then
                CheckBox20.Checked = True
                PictureBox1.Invalidate()
                P3waku = "OFF"
            End If
        End If
        ' The final drop position is copied into the shared Pic49X and Pic49Y so PictureBox3 lines
        ' up with where the label came to rest.
        Pic49X = PictureBox49.Location.X
        Pic49Y = PictureBox49.Location.Y
        PictureBox3.Location = New Point(Pic49X, Pic49Y + THW_ALL)
    End Sub
    Private Sub PictureBox49_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then 'motion
            Try
                ' While the left button is held, the label's top-left corner becomes the cursor
                ' position in form coordinates minus PictureBox49_NewSize. A sender that is not a
                ' PictureBox makes CType throw, and the Catch ignores it.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox49_NewSize
                Pic49X = PictureBox49.Location.X
                Pic49Y = PictureBox49.Location.Y
                PictureBox3.Location = New Point(Pic49X, Pic49Y + THW_ALL)
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Carries no Handles clause, so it runs only when attached with AddHandler or called directly;
    ''' it switches to tab index 3 and tints GroupBox28 pink.
    ''' </summary>
    Private Sub Pic3a_Click(sender As Object, e As EventArgs)

        TabControl1.SelectedIndex = 3   'PIC-3 TAB    
        GroupBox28.BackColor = Drawing.Color.Pink

    End Sub
    Private Sub Button63_MouseClick(sender As Object, e As MouseEventArgs) Handles Button63.MouseClick
        Try
            ' Same colour pick as for TextBox211, writing the frame colour of Pic-3 into
            ' TextBox212 through the same name table.
            Dim result As DialogResult = Me.ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                TextBox212.BackColor = ColorDialog1.Color
                TextBox212.Text = ColorDialog1.Color.Name
                If TextBox212.Text = "ffff8080" Then TextBox212.Text = "Orange"
                If TextBox212.Text = "ff804040" Then TextBox212.Text = "SaddleBrown"
                If TextBox212.Text = "ff400000" Then TextBox212.Text = "Brown"
                If TextBox212.Text = "ffffff80" Then TextBox212.Text = "Yellow"
                If TextBox212.Text = "ffff8040" Then TextBox212.Text = "Orange"
                If TextBox212.Text = "ffff8000" Then TextBox212.Text = "OrangeRed"
                If TextBox212.Text = "ff804000" Then TextBox212.Text = "Brown"
                If TextBox212.Text = "ff80ff80" Then TextBox212.Text = "Lime"
                If TextBox212.Text = "ff80ff00" Then TextBox212.Text = "LightGreen"
                If TextBox212.Text = "ff004000" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff808040" Then TextBox212.Text = "Gray"
                If TextBox212.Text = "ff00ff80" Then TextBox212.Text = "MediumSpringGreen"
                If TextBox212.Text = "ff00ff40" Then TextBox212.Text = "Lime"
                If TextBox212.Text = "ff008040" Then TextBox212.Text = "Teal"
                If TextBox212.Text = "ff004040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff80ffff" Then TextBox212.Text = "Skyblue"
                If TextBox212.Text = "ff004080" Then TextBox212.Text = "DarkBlue"
                If TextBox212.Text = "ff408080" Then TextBox212.Text = "DarkOliveGreen"
                If TextBox212.Text = "ff0080ff" Then TextBox212.Text = "Blue"
                If TextBox212.Text = "ff0080c0" Then TextBox212.Text = "DeepSkyBlue"
                If TextBox212.Text = "ff8080ff" Then TextBox212.Text = "RoyalBlue"
                If TextBox212.Text = "ff000000" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff000040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ffff80c0" Then TextBox212.Text = "Pink"
                If TextBox212.Text = "ff8080c0" Then TextBox212.Text = "MediumBlue"
                If TextBox212.Text = "ff800040" Then TextBox212.Text = "Maroon"
                If TextBox212.Text = "ff400040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff400040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ffff80ff" Then TextBox212.Text = "Pink"
                If TextBox212.Text = "ffff0080" Then TextBox212.Text = "Red"
                If TextBox212.Text = "ff8000ff" Then TextBox212.Text = "Purple"
                If TextBox212.Text = "ff400080" Then TextBox212.Text = "Purple"
                ' Hex codes left unknown after the table get their name from QSLp_ColorName, as
                ' for Pic-2.
                If Not Color.FromName(TextBox212.Text).IsKnownColor Then TextBox212.Text = QSLp_ColorName(ColorDialog1.Color)
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button48_MouseClick(sender As Object, e As MouseEventArgs) Handles Button48.MouseClick
        Try
            Dim w_syurui As Integer
            ' The text is converted implicitly to Integer; non-numeric text throws, and the Catch
            ' leaves everything as it was.
            w_syurui = TextBox165.Text
            ' Caps the value at 5: "3" becomes 4, "4" becomes 5, and "5" or "7" both end as 5.
            If w_syurui > 4 Then
                w_syurui = 5
                TextBox165.Text = w_syurui
            Else
                TextBox165.Text = w_syurui + 1
            End If
            TextBox165.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button49_MouseClick(sender As Object, e As MouseEventArgs) Handles Button49.MouseClick
        Try

            Dim w_syurui As Integer
            w_syurui = TextBox165.Text
            ' Floors the value at 0: "2" becomes 1, "0" stays 0, and "-3" becomes 0.
            If w_syurui < 1 Then
                w_syurui = 0
                TextBox165.Text = w_syurui
            Else
                TextBox165.Text = w_syurui - 1
            End If
            TextBox165.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button78_MouseClick(sender As Object, e As MouseEventArgs) Handles Button78.MouseClick
        Pic3_LoadA()
    End Sub
    Private Sub Pic3_Load_Click(sender As Object, e As EventArgs)
        Pic3_LoadA()

    End Sub
    ''' <summary>
    ''' Both the button and the menu-style click route here, so picture loading for Pic-3 has one
    ''' code path.
    ''' </summary>
    Private Sub Pic3_LoadA()
        Try
            ' Pic3PicA holds the folder of the previous load, so the dialog reopens where the user
            ' last picked a file.
            OpenFileDialog1.InitialDirectory = Pic3PicA
            OpenFileDialog1.FileName = "*.jpg;*.bmp;*png"
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"

            Dim result As DialogResult = OpenFileDialog1.ShowDialog() ' 表示するダイアログボックスを選択して、'戻り値を取得します

            OpenFileDialog1.Multiselect = True

            If (result = DialogResult.OK) Then

                ' The old image is freed before the new file is read, so a failed load leaves
                ' PictureBox3 empty.
                If PictureBox3.Image IsNot Nothing Then
                    PictureBox3.Image.Dispose()
                    PictureBox3.Image = Nothing
                End If

                Pic3PicA = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)

                Using Myfile As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    ' Image.FromStream needs its stream open for the image's lifetime; copying
                    ' into a new Bitmap lets the Using block close the file safely.
                    PictureBox3.Image = New Bitmap(Image.FromStream(Myfile))
                    ' File.Copy copies the bytes as they are, so the fixed name holds whatever
                    ' format was picked, and an earlier copy is overwritten.
                    System.IO.File.Copy(OpenFileDialog1.FileName, MyPath_exe + "\1010pH.bmp", True)
                End Using
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button77_MouseClick(sender As Object, e As MouseEventArgs) Handles Button77.MouseClick
        Pic3_PestA()
    End Sub
    Private Sub Pic3_Pest_Click(sender As Object, e As EventArgs)
        Pic3_PestA()

    End Sub
    ''' <summary>
    ''' Replaces PictureBox3's image with the clipboard bitmap; since the old image is freed first,
    ''' a clipboard without a bitmap leaves the box empty.
    ''' </summary>
    Private Sub Pic3_PestA()
        Try
            If Not PictureBox3.Image Is Nothing Then                                'ピクチャが生成されている場合は
                PictureBox3.Image.Dispose()                                         'メモリを解放してから
                PictureBox3.Image = Nothing                                         'ビットマップを破棄
            End If

            Dim d As IDataObject = Clipboard.GetDataObject()
            ' GetData returns Nothing when the clipboard holds no Bitmap format, which the next
            ' check skips.
            Dim img As Image = CType(d.GetData(DataFormats.Bitmap), Image)
            If img IsNot Nothing Then
                PictureBox3.Image = img
                ' The clipboard is emptied only after a successful paste, so the same image is not
                ' pasted twice.
                Clipboard.SetDataObject(New DataObject()) 'クリップボードを空にする
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns Pic-3 on or off like CheckBox3 does for Pic-2, sizing from NumericUpDown9 and
    ''' NumericUpDown10 and clearing the Pic-3 frame box on hide.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        Try


            Dim aa As String = CheckBox4.Checked
            If aa = "" Then CheckBox4.Checked = False

            If CheckBox4.Checked = True Then

                CheckBox4.Text = "Pic-3_ON"
                CheckBox4.ForeColor = Color.Red

                PictureBox3.Visible = True
                PictureBox3.Width = NumericUpDown9.Value
                PictureBox3.Height = NumericUpDown10.Value

                If CheckBox20.Checked = True Then
                    TextBox212.BackColor = Drawing.Color.FromName(TextBox212.Text)
                Else
                    TextBox212.BackColor = Drawing.Color.FromName(TextBox212.Text)
                End If

            Else
                CheckBox4.Text = "Pic-3_OFF"
                CheckBox4.ForeColor = Color.Black

                PictureBox3.Visible = False

                ' If the frame box was ticked, this runs CheckBox20_CheckedChanged's Else branch
                ' first.
                CheckBox20.Checked = False
                CheckBox20.Text = "Waku_OFF"
                CheckBox20.ForeColor = Color.Black

                TextBox212.BackColor = Drawing.Color.FromName(TextBox212.Text)

            End If

            PictureBox3.Invalidate()
            PictureBox1.Invalidate()

        Catch ex As Exception
            ' The same fallback as Pic-2: any failure forces Pic-3 off and marks TextBox212 red.
            CheckBox4.Checked = False
            CheckBox4.Text = "Pic-3_OFF"
            CheckBox4.ForeColor = Color.Black
            PictureBox3.Visible = False
            CheckBox20.Checked = False
            CheckBox20.Text = "Waku_OFF"
            CheckBox20.ForeColor = Color.Black
            TextBox212.BackColor = Drawing.Color.FromName("Red")
            PictureBox1.Invalidate()
        End Try
    End Sub
    Private Sub CheckBox20_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox20.CheckedChanged
        Try
            If CheckBox20.Checked = True Then
                ' Unlike the Pic-2 frame box, the red fore colour is set before the Pic-3 test, so
                ' the box turns red even while Pic-3 is off.
                CheckBox20.ForeColor = Color.Red
                If CheckBox4.Checked = True Then
                    CheckBox20.Checked = True
                    TextBox212.BackColor = Drawing.Color.FromName(TextBox212.Text)
                    PictureBox3.Invalidate()
                    PictureBox1.Invalidate()
                End If

            Else
                ' This branch also runs when CheckBox4's handler hides Pic-3.
                CheckBox20.Checked = False
                CheckBox20.ForeColor = Color.Black
                TextBox212.BackColor = Drawing.Color.FromName(TextBox212.Text)
                PictureBox3.Invalidate()
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub NumericUpDown9_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown9.ValueChanged
        Try
            ' Pic-3 is limited to 500 pixels, half the Pic-2 limit, and these limits also only
            ' take hold after the first change.
            NumericUpDown9.Maximum = 500
            NumericUpDown9.Minimum = 5
            NumericUpDown9.Increment = 1
            PictureBox3.Width = NumericUpDown9.Value
            PictureBox3.Invalidate()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub NumericUpDown10_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown10.ValueChanged
        Try
            NumericUpDown10.Maximum = 500
            NumericUpDown10.Minimum = 5
            NumericUpDown10.Increment = 1
            ' Same as the width handler, driving PictureBox3's height within 5 to 500.
            PictureBox3.Height = NumericUpDown10.Value
            PictureBox3.Invalidate()
        Catch ex As Exception

        End Try
    End Sub


End Class
