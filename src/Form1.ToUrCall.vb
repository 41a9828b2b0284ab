' Draws the caption from TextBox5 onto PictureBox6, using a font, fill colour and second colour
' that are stored as text in the Ur_ boxes, and lets the user pick those values, drag the box and
' switch drawing modes. The Paint handler rebuilds everything from the control values on each
' repaint, so the handlers that change a setting only write to a text or numeric box and call
' PictureBox6.Invalidate. Ur_CheckBox2 chooses between a plain two-layer draw offset by
' Ur_NumericUpDown1/2 and an outlined draw shaped by Ur_NumericUpDown3/4, and Ur_CheckBox3 adds a
' "To " prefix to the caption. Font styles are kept as the strings "True"/"False" in Ur_TextBox4
' to 6, and colours are kept as names that Color.FromName can read, which is why the colour
' pickers map dialog results to names. After drawing, Paint resizes PictureBox6 to fit the
' measured caption.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the caption from the current control values on every paint. Any exception, such as a
    ''' non-numeric size in Ur_TextBox2, is caught and swallowed, so the box is drawn only as far as
    ''' the code got and is not resized.
    ''' </summary>
    Private Sub PictureBox6_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox6.Paint
        Try
            Dim fntstyle As FontStyle = FontStyle.Regular
            ' Only the exact text "True" sets a style, and anything else, including "true" or an
            ' empty box, clears it. Strikeout is never applied here, even when Ur_TextBox7 lists
            ' it.
            If Ur_TextBox4.Text = "True" Then fntstyle = fntstyle Or FontStyle.Bold Else fntstyle = fntstyle And Not FontStyle.Bold

            If Ur_TextBox5.Text = "True" Then fntstyle = fntstyle Or FontStyle.Italic Else fntstyle = fntstyle And Not FontStyle.Italic
            If Ur_TextBox6.Text = "True" Then fntstyle = fntstyle Or FontStyle.Underline Else fntstyle = fntstyle And Not FontStyle.Underline

            Dim fntName As String = Ur_TextBox1.Text
            ' Convert.ToSingle uses the current culture, as does Button15, which writes this box
            ' with Size.ToString().
            Dim fntSize As Single = Convert.ToSingle(Ur_TextBox2.Text)
            Dim myfont As New Font(fntName, fntSize, fntstyle)

            Dim ColorBrush As New SolidBrush(Color.FromName(Ur_TextBox3.Text))
            Dim ColorOutLine As New SolidBrush(Color.FromName(Ur_TextBox8.Text))
            ' Plain mode draws the Ur_TextBox8 colour copy at the origin and the main copy at (x,
            ' y) on top of it, so Ur_NumericUpDown1/2 set the offset between the two layers. For
            ' example, x = 2 and y = 2 leave a two-pixel band of the second colour showing below
            ' and to the right of the text.
            If Ur_CheckBox2.Checked = False Then
                Dim x As Integer = Convert.ToInt32(Ur_NumericUpDown1.Value)
                Dim y As Integer = Convert.ToInt32(Ur_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                If Ur_CheckBox3.Checked Then
                    e.Graphics.DrawString("To " & TextBox5.Text, myfont, ColorOutLine, 0, 0)
                    e.Graphics.DrawString("To " & TextBox5.Text, myfont, ColorBrush, x, y)
                Else
                    e.Graphics.DrawString(TextBox5.Text, myfont, ColorOutLine, 0, 0)
                    e.Graphics.DrawString(TextBox5.Text, myfont, ColorBrush, x, y)
                End If


            Else
                ' w and z give a fixed two-pixel base offset, so an outline that spreads left or
                ' up by up to two pixels still lands inside the box.
                Dim w As Integer = 2
                Dim z As Integer = 2
                Dim ColorOutLine2 As New SolidBrush(Color.FromName(Ur_TextBox9.Text))

                Dim w1 As Integer = Convert.ToInt32(Ur_NumericUpDown3.Value)
                Dim z1 As Integer = Convert.ToInt32(Ur_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using Myfont2 As New Font(fntName, fntSize, fntstyle)
                    ' Stamps the outline colour at every offset in a square of side 2*w1+1 around
                    ' (2, 2). For example, w1 = 1 gives 9 draws at x and y from 1 to 3, which form
                    ' a one-pixel border once the fill is drawn over them. w1 = 0 gives a single
                    ' draw under the text, and a negative w1 gives none because the loop range is
                    ' empty. The number of draws grows with the square of w1.
                    For x As Integer = -w1 To w1
                        For y As Integer = -w1 To w1
                            If Ur_CheckBox3.Checked Then
                                e.Graphics.DrawString("To " & TextBox5.Text, Myfont2, ColorOutLine2, w + x, z + y)
                            Else
                                e.Graphics.DrawString(TextBox5.Text, Myfont2, ColorOutLine2, w + x, z + y)
                            End If
                        Next y
                    Next x
                    ' The fill is moved by z1 (Ur_NumericUpDown4) on both axes, so a non-zero z1
                    ' shifts the text diagonally within its outline.
                    If Ur_CheckBox3.Checked Then
                        e.Graphics.DrawString("To " & TextBox5.Text, Myfont2, ColorBrush, w + z1, z + z1)
                    Else
                        e.Graphics.DrawString(TextBox5.Text, Myfont2, ColorBrush, w + z1, z + z1)
                    End If
                End Using
                ColorOutLine2.Dispose()
            End If
            myfont.Dispose()
            ColorBrush.Dispose()
            ColorOutLine.Dispose()

            ' The size is measured on an off-screen 580x580 bitmap. The black DrawString onto that
            ' bitmap is never displayed, and only the result of MeasureString is used.
            Dim font As New Font(fntName, fntSize, fntstyle)
            Dim controlBounds As New Bitmap(580, 580)
            Dim strFormat As New StringFormat()
            Dim maxWidth As Integer = 580
            Dim gr As Graphics = Graphics.FromImage(controlBounds)

            gr.DrawString(TextBox5.Text, font, Brushes.Black, 0, 0, strFormat)
            ' Measurement wraps at maxWidth, so text longer than 580 pixels makes the box taller,
            ' not wider. The measuring font has the caption's style but no "To" prefix.
            Dim sz As SizeF = gr.MeasureString(TextBox5.Text, font, maxWidth, strFormat)
            gr.Dispose()
            controlBounds.Dispose()
            font.Dispose()
            strFormat.Dispose()
            ' The "To " prefix is not part of the measured string, so checked mode adds a fixed 50
            ' pixels of width for it instead of 10. Height gets 3 extra pixels either way. Neither
            ' the outline spread nor the layer offsets are added to the size.
            If Ur_CheckBox3.Checked Then
                PictureBox6.Width = CInt(sz.Width + 50)
                PictureBox6.Height = CInt(sz.Height + 3)
            Else
                PictureBox6.Width = CInt(sz.Width + 10)
                PictureBox6.Height = CInt(sz.Height + 3)
            End If
            PictureBox6.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moves the caption box while the left button is held. Its location becomes the cursor
    ''' position in form client coordinates minus PictureBox6_NewSize, and the new coordinates are
    ''' stored in Pic6X/Pic6Y.
    ''' </summary>
    Private Sub PictureBox6_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox6.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox6_NewSize
                Pic6X = PictureBox6.Location.X
                Pic6Y = PictureBox6.Location.Y
            Catch ex As System.Exception
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Selects the tab at index 2 and colours GroupBox14 pink. It has no Handles clause, so it runs
    ''' only when attached with AddHandler or called directly.
    ''' </summary>
    Private Sub Pic6a_Click(sender As System.Object, e As System.EventArgs)
        TabControl1.SelectedIndex = 2
        GroupBox14.BackColor = Color.Pink
    End Sub

    ''' <summary>
    ''' Opens a font dialog seeded from the stored font settings and colour, writes the chosen
    ''' values back into the Ur_ boxes, and draws a one-off preview.
    ''' </summary>
    Private Sub Button15_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseClick
        Try
            Dim fntstyle As FontStyle = FontStyle.Regular

            Dim fntName As String = Ur_TextBox1.Text
            Dim fntSize As Single = Convert.ToSingle(Ur_TextBox2.Text)
            Dim fntColor As String = Ur_TextBox3.Text
            If Ur_TextBox4.Text = "True" Then fntstyle = fntstyle Or FontStyle.Bold Else fntstyle = fntstyle And Not FontStyle.Bold

            If Ur_TextBox5.Text = "True" Then fntstyle = fntstyle Or FontStyle.Italic Else fntstyle = fntstyle And Not FontStyle.Italic
            If Ur_TextBox6.Text = "True" Then fntstyle = fntstyle Or FontStyle.Underline Else fntstyle = fntstyle And Not FontStyle.Underline

            Dim fontDialog As New Windows.Forms.FontDialog()
            Dim initFont As New Font(fntName, fntSize, fntstyle)
            fontDialog.Font = initFont
            fontDialog.Color = Color.FromName(fntColor)
            fontDialog.ShowColor = True

            ' On Cancel the stored settings stay unchanged, and only the font and dialog objects
            ' are released.
            If fontDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then initFont.Dispose() : fontDialog.Dispose() : Exit Sub

            Dim myfont As Font = fontDialog.Font
            Ur_TextBox1.Text = myfont.Name
            Ur_TextBox2.Text = myfont.Size.ToString()

            ' Each style flag is written back as "True" or "False", the only strings the Paint
            ' handler recognises.
            If (myfont.Style And FontStyle.Bold) = FontStyle.Bold Then
                Ur_TextBox4.Text = "True"
                fntstyle = fntstyle Or FontStyle.Bold
            Else
                Ur_TextBox4.Text = "False"
                fntstyle = fntstyle And Not FontStyle.Bold
            End If

            If (myfont.Style And FontStyle.Italic) = FontStyle.Italic Then
                Ur_TextBox5.Text = "True"
                fntstyle = fntstyle Or FontStyle.Italic
            Else
                Ur_TextBox5.Text = "False"
                fntstyle = fntstyle And Not FontStyle.Italic
            End If

            If (myfont.Style And FontStyle.Underline) = FontStyle.Underline Then
                Ur_TextBox6.Text = "True"
                fntstyle = fntstyle Or FontStyle.Underline
            Else
                Ur_TextBox6.Text = "False"
                fntstyle = fntstyle And Not FontStyle.Underline
            End If


            ' The flag updates above are replaced here by the dialog's full style, which can
            ' include Strikeout. Ur_TextBox7 shows its text form, for example "Bold, Italic".
            fntstyle = myfont.Style
            Ur_TextBox7.Text = fntstyle.ToString()

            ' Color.Name gives a colour name for named colours and a hex ARGB string for others.
            ' Unlike in Button17 and Button34, no name mapping is applied here.
            Ur_TextBox3.Text = fontDialog.Color.Name
            Ur_TextBox3.BackColor = fontDialog.Color

            PictureBox6.Image = Nothing
            ' Reads back the values just written, so the preview uses the same round-tripped size
            ' string that Paint will parse.
            fntName = Ur_TextBox1.Text
            fntSize = Convert.ToSingle(Ur_TextBox2.Text)
            Dim myfont2 As New Font(fntName, fntSize, fntstyle)


            Dim ColorBrush As New SolidBrush(Color.FromName(Ur_TextBox3.Text))
            Dim ColorOutLine As New SolidBrush(Color.FromName(Ur_TextBox8.Text))

            Dim x As Integer = Convert.ToInt32(Ur_NumericUpDown1.Value)
            Dim y As Integer = Convert.ToInt32(Ur_NumericUpDown2.Value)
            ' Draws straight onto the control through CreateGraphics in the plain-mode layout,
            ' whatever Ur_CheckBox2 is set to. This drawing is not retained, and the next Paint
            ' replaces it.
            Dim gr As Graphics
            gr = PictureBox6.CreateGraphics
            If Ur_CheckBox3.Checked Then
                gr.DrawString("To " & TextBox5.Text, myfont2, ColorOutLine, 0, 0)
                gr.DrawString("To " & TextBox5.Text, myfont2, ColorBrush, x, y)
            Else
                gr.DrawString(TextBox5.Text, myfont2, ColorOutLine, 0, 0)
                gr.DrawString(TextBox5.Text, myfont2, ColorBrush, x, y)
            End If
            gr.Dispose()
            ColorBrush.Dispose()
            ColorOutLine.Dispose()
            myfont2.Dispose()
            myfont.Dispose()
            initFont.Dispose()
            fontDialog.Dispose()



        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Picks the second colour, stored in Ur_TextBox8, which is the back layer in plain mode.
    ''' BackColor shows the exact pick, but Text must be a name that Color.FromName can read, so the
    ''' hex names that Color.Name returns for unnamed colours are replaced by the known names listed
    ''' below.
    ''' </summary>
    Private Sub Button17_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseClick
        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                Ur_TextBox8.BackColor = ColorDialog1.Color
                Ur_TextBox8.Text = ColorDialog1.Color.Name
                ' The checks run in order against the current text. Each replacement is a name
                ' rather than a hex string, so one match cannot trigger a later one.
                If Ur_TextBox8.Text = "ffff8080" Then Ur_TextBox8.Text = "Orange"
                If Ur_TextBox8.Text = "ff804040" Then Ur_TextBox8.Text = "SaddleBrown"
                If Ur_TextBox8.Text = "ff400000" Then Ur_TextBox8.Text = "Brown"
                If Ur_TextBox8.Text = "ffffff80" Then Ur_TextBox8.Text = "Yellow"
                If Ur_TextBox8.Text = "ffff8040" Then Ur_TextBox8.Text = "Orange"
                If Ur_TextBox8.Text = "ffff8000" Then Ur_TextBox8.Text = "OrangeRed"
                If Ur_TextBox8.Text = "ff804000" Then Ur_TextBox8.Text = "Brown"

                If Ur_TextBox8.Text = "ff80ff80" Then Ur_TextBox8.Text = "Lime"
                If Ur_TextBox8.Text = "ff80ff00" Then Ur_TextBox8.Text = "LightGreen"
                If Ur_TextBox8.Text = "ff004000" Then Ur_TextBox8.Text = "Black"

                If Ur_TextBox8.Text = "ff808040" Then Ur_TextBox8.Text = "Gray"
                If Ur_TextBox8.Text = "ff00ff80" Then Ur_TextBox8.Text = "MediumSpringGreen"
                If Ur_TextBox8.Text = "ff00ff40" Then Ur_TextBox8.Text = "Lime"
                If Ur_TextBox8.Text = "ff008040" Then Ur_TextBox8.Text = "Teal"
                If Ur_TextBox8.Text = "ff004040" Then Ur_TextBox8.Text = "Black"

                If Ur_TextBox8.Text = "ff80ffff" Then Ur_TextBox8.Text = "Skyblue"
                If Ur_TextBox8.Text = "ff004080" Then Ur_TextBox8.Text = "DarkBlue"
                If Ur_TextBox8.Text = "ff408080" Then Ur_TextBox8.Text = "DarkOliveGreen"

                If Ur_TextBox8.Text = "ff0080ff" Then Ur_TextBox8.Text = "Blue"
                If Ur_TextBox8.Text = "ff0080c0" Then Ur_TextBox8.Text = "DeepSkyBlue"
                If Ur_TextBox8.Text = "ff8080ff" Then Ur_TextBox8.Text = "RoyalBlue"
                If Ur_TextBox8.Text = "ff000000" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ff000040" Then Ur_TextBox8.Text = "Black"

                If Ur_TextBox8.Text = "ffff80c0" Then Ur_TextBox8.Text = "Pink"
                If Ur_TextBox8.Text = "ff8080c0" Then Ur_TextBox8.Text = "MediumBlue"
                If Ur_TextBox8.Text = "ff800040" Then Ur_TextBox8.Text = "Maroon"
                If Ur_TextBox8.Text = "ff400040" Then Ur_TextBox8.Text = "Black"
                If Ur_TextBox8.Text = "ff400040" Then Ur_TextBox8.Text = "Black"

                If Ur_TextBox8.Text = "ffff80ff" Then Ur_TextBox8.Text = "Pink"
                If Ur_TextBox8.Text = "ffff0080" Then Ur_TextBox8.Text = "Red"
                If Ur_TextBox8.Text = "ff8000ff" Then Ur_TextBox8.Text = "Purple"
                If Ur_TextBox8.Text = "ff400080" Then Ur_TextBox8.Text = "Purple"
                ' Any value that is still not a known colour name, such as a custom colour absent
                ' from the table, is passed to QSLp_ColorName along with the dialog colour.
                If Not Color.FromName(Ur_TextBox8.Text).IsKnownColor Then Ur_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            ' Repaints even when the dialog was cancelled.
            PictureBox6.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same mapping as Button17, but for Ur_TextBox9, the outline colour that Paint reads
    ''' only in Ur_CheckBox2's outline mode.
    ''' </summary>
    Private Sub Button34_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button34.MouseClick
        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                Ur_TextBox9.BackColor = ColorDialog1.Color
                Ur_TextBox9.Text = ColorDialog1.Color.Name
                If Ur_TextBox9.Text = "ffff8080" Then Ur_TextBox9.Text = "Orange"
                If Ur_TextBox9.Text = "ff804040" Then Ur_TextBox9.Text = "SaddleBrown"
                If Ur_TextBox9.Text = "ff400000" Then Ur_TextBox9.Text = "Brown"
                If Ur_TextBox9.Text = "ffffff80" Then Ur_TextBox9.Text = "Yellow"
                If Ur_TextBox9.Text = "ffff8040" Then Ur_TextBox9.Text = "Orange"
                If Ur_TextBox9.Text = "ffff8000" Then Ur_TextBox9.Text = "OrangeRed"
                If Ur_TextBox9.Text = "ff804000" Then Ur_TextBox9.Text = "Brown"

                If Ur_TextBox9.Text = "ff80ff80" Then Ur_TextBox9.Text = "Lime"
                If Ur_TextBox9.Text = "ff80ff00" Then Ur_TextBox9.Text = "LightGreen"
                If Ur_TextBox9.Text = "ff004000" Then Ur_TextBox9.Text = "Black"

                If Ur_TextBox9.Text = "ff808040" Then Ur_TextBox9.Text = "Gray"
                If Ur_TextBox9.Text = "ff00ff80" Then Ur_TextBox9.Text = "MediumSpringGreen"
                If Ur_TextBox9.Text = "ff00ff40" Then Ur_TextBox9.Text = "Lime"
                If Ur_TextBox9.Text = "ff008040" Then Ur_TextBox9.Text = "Teal"
                If Ur_TextBox9.Text = "ff004040" Then Ur_TextBox9.Text = "Black"

                If Ur_TextBox9.Text = "ff80ffff" Then Ur_TextBox9.Text = "Skyblue"
                If Ur_TextBox9.Text = "ff004080" Then Ur_TextBox9.Text = "DarkBlue"
                If Ur_TextBox9.Text = "ff408080" Then Ur_TextBox9.Text = "DarkOliveGreen"

                If Ur_TextBox9.Text = "ff0080ff" Then Ur_TextBox9.Text = "Blue"
                If Ur_TextBox9.Text = "ff0080c0" Then Ur_TextBox9.Text = "DeepSkyBlue"
                If Ur_TextBox9.Text = "ff8080ff" Then Ur_TextBox9.Text = "RoyalBlue"
                If Ur_TextBox9.Text = "ff000000" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ff000040" Then Ur_TextBox9.Text = "Black"

                If Ur_TextBox9.Text = "ffff80c0" Then Ur_TextBox9.Text = "Pink"
                If Ur_TextBox9.Text = "ff8080c0" Then Ur_TextBox9.Text = "MediumBlue"
                If Ur_TextBox9.Text = "ff800040" Then Ur_TextBox9.Text = "Maroon"
                If Ur_TextBox9.Text = "ff400040" Then Ur_TextBox9.Text = "Black"
                If Ur_TextBox9.Text = "ff400040" Then Ur_TextBox9.Text = "Black"

                If Ur_TextBox9.Text = "ffff80ff" Then Ur_TextBox9.Text = "Pink"
                If Ur_TextBox9.Text = "ffff0080" Then Ur_TextBox9.Text = "Red"
                If Ur_TextBox9.Text = "ff8000ff" Then Ur_TextBox9.Text = "Purple"
                If Ur_TextBox9.Text = "ff400080" Then Ur_TextBox9.Text = "Purple"
                If Not Color.FromName(Ur_TextBox9.Text).IsKnownColor Then Ur_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            PictureBox6.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the caption box and labels the checkbox ON in red or OFF in black. If
    ''' anything throws, the catch forces the visible ON state.
    ''' </summary>
    Private Sub Ur_CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ur_CheckBox1.CheckedChanged
        Try
            Dim aaa As String = Ur_CheckBox1.Checked
            If aaa = "" Then Ur_CheckBox1.Checked = True
            If Ur_CheckBox1.Checked = True Then
                PictureBox6.Visible = True
                Ur_CheckBox1.Text = "ON"
                Ur_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox6.Visible = False
                Ur_CheckBox1.Text = "OFF"
                Ur_CheckBox1.ForeColor = Color.Black
            End If
            PictureBox6.Invalidate()
        Catch ex As Exception
            PictureBox6.Visible = True
            Ur_CheckBox1.Text = "ON"
            Ur_CheckBox1.ForeColor = Color.Red
        End Try
    End Sub


    ''' <summary>
    ''' Puts the active numeric pair at the same screen positions and hides the other, so only the
    ''' pair that Paint reads in the current mode is visible. Pair 1/2 holds the plain-mode offsets,
    ''' and pair 3/4 holds the outline width and fill shift.
    ''' </summary>
    Private Sub Ur_CheckBox2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Ur_CheckBox2.MouseClick
        Try
            If Ur_CheckBox2.Checked Then
                Ur_NumericUpDown3.Location = New Point(160, 46)
                Ur_NumericUpDown4.Location = New Point(197, 46)
                Ur_NumericUpDown3.Visible = True
                Ur_NumericUpDown4.Visible = True
                Ur_NumericUpDown1.Visible = False
                Ur_NumericUpDown2.Visible = False
            Else
                Ur_NumericUpDown1.Location = New Point(160, 46)
                Ur_NumericUpDown2.Location = New Point(197, 46)
                Ur_NumericUpDown1.Visible = True
                Ur_NumericUpDown2.Visible = True
                Ur_NumericUpDown3.Visible = False
                Ur_NumericUpDown4.Visible = False
            End If
            PictureBox6.Invalidate()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The label reads "To" in both states, and only its colour shows whether the prefix is on.
    ''' </summary>
    Private Sub Ur_CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Ur_CheckBox3.CheckedChanged
        Try
            Dim aaa As String = Ur_CheckBox3.Checked
            If aaa = "" Then Ur_CheckBox3.Checked = True
            If Ur_CheckBox3.Checked = True Then
                Ur_CheckBox3.Text = "To"
                Ur_CheckBox3.ForeColor = Color.Red
            Else
                Ur_CheckBox3.Text = "To"
                Ur_CheckBox3.ForeColor = Color.Black
            End If
        Catch ex As Exception
            Ur_CheckBox3.Checked = True
            Ur_CheckBox3.Text = "To"
            Ur_CheckBox3.ForeColor = Color.Red
        End Try
        ' Placed outside the Try, so the preview is refreshed after both the normal path and the
        ' fallback.
        PictureBox6.Invalidate()
    End Sub

    ''' <summary>
    ''' Each numeric box repaints the preview, so offsets and outline width take effect as they
    ''' change. Paint reads whichever pair matches the Ur_CheckBox2 mode.
    ''' </summary>
    Private Sub Ur_NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Ur_NumericUpDown1.ValueChanged
        PictureBox6.Invalidate()
    End Sub

    Private Sub Ur_NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Ur_NumericUpDown2.ValueChanged
        PictureBox6.Invalidate()
    End Sub

    Private Sub Ur_NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Ur_NumericUpDown3.ValueChanged
        PictureBox6.Invalidate()
    End Sub

    Private Sub Ur_NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Ur_NumericUpDown4.ValueChanged
        PictureBox6.Invalidate()
    End Sub

    ''' <summary>
    ''' Each key release blocks the UI thread for half a second. It then sets Timer2 to a two-second
    ''' interval and enables it, copies the caption to TextBox20 and repaints PictureBox1.
    ''' PictureBox6 is not invalidated here.
    ''' </summary>
    Private Sub TextBox5_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyUp
        Threading.Thread.Sleep(500)
        Timer2.Interval = 2000
        Timer2.Enabled = True
        TextBox20.Text = TextBox5.Text
        PictureBox1.Invalidate()

    End Sub
    ''' <summary>
    ''' Selecting all on each click means that typing right after a click replaces the whole
    ''' caption.
    ''' </summary>
    Private Sub TextBox5_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox5.MouseClick
        TextBox5.SelectAll()
    End Sub
End Class
