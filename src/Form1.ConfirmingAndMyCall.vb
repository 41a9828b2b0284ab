' Lets the user set up two text-styling previews: the Conf_ controls, whose font and colours are
' picked through a FontDialog and a ColorDialog and drawn on PictureBox4, and the My_ controls,
' which PictureBox5 paints as shadowed or outlined text. All style state lives as strings in text
' boxes: font name, size, "True"/"False" flags for bold, italic and underline, and colour names.
' Each draw reads these back with Convert.ToSingle and Color.FromName, so whatever a handler
' writes into a box decides the next render. Spinner, checkbox and colour changes call Invalidate
' to request a repaint rather than drawing directly. Most handlers catch exceptions silently, so
' bad input usually leaves the preview unchanged instead of raising an error.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the checkbox caption and colour in step with its state, ON in red or OFF in black, and
    ''' shows PictureBox4 only while it is checked.
    ''' </summary>
    Private Sub Conf_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Conf_CheckBox1.CheckedChanged
        Try
            Dim chkstat As String = Conf_CheckBox1.Checked
            If chkstat = "" Then Conf_CheckBox1.Checked = True
            If Conf_CheckBox1.Checked = True Then
                PictureBox4.Visible = True
                Conf_CheckBox1.Text = "ON"
                Conf_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox4.Visible = False
                Conf_CheckBox1.Text = "OFF"
                Conf_CheckBox1.ForeColor = Color.Black
            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
            ' Any failure while toggling falls back to the ON state, so PictureBox4 stays visible.
            Conf_CheckBox1.Checked = True
            PictureBox4.Visible = True
            Conf_CheckBox1.Text = "ON"
            Conf_CheckBox1.ForeColor = Color.Red
        End Try
    End Sub


    ''' <summary>
    ''' Builds a Font from the Conf_ text boxes and offers it in a FontDialog. Unless the user
    ''' cancels, it writes the chosen name, size, style flags, style text and colour back into those
    ''' boxes and then draws a two-colour preview of TextBox1 onto PictureBox4.
    ''' </summary>
    Private Sub Button8_MouseClick(sender As Object, e As MouseEventArgs) Handles Button8.MouseClick
        Try
            Dim FS As FontStyle = FontStyle.Regular

            Dim fontname, colorname As String
            Dim fontsize As Single
            fontname = Conf_TextBox1.Text
            ' A size box that is not a number makes this throw; the message box below reports it
            ' and nothing changes.
            fontsize = Convert.ToSingle(Conf_TextBox2.Text)
            colorname = Conf_TextBox3.Text
            ' Only the exact text "True" turns a style on; any other text, including an empty box,
            ' turns it off.
            If Conf_TextBox4.Text = "True" Then FS = FS Or FontStyle.Bold Else FS = FS And Not FontStyle.Bold
            If Conf_TextBox5.Text = "True" Then FS = FS Or FontStyle.Italic Else FS = FS And Not FontStyle.Italic
            If Conf_TextBox6.Text = "True" Then FS = FS Or FontStyle.Underline Else FS = FS And Not FontStyle.Underline

            '---과거 폰트 및 색상 설정
            Dim convertFont As Font = New Font(fontname, fontsize, FS)
            Dim convertFontDialog As FontDialog = New FontDialog()
            convertFontDialog.Font = convertFont
            ' Color.FromName returns a colour with an ARGB value of 0 when the name is not a
            ' predefined colour, so an unknown stored name starts the dialog on that colour.
            convertFontDialog.Color = Color.FromName(colorname)
            convertFontDialog.ShowColor = True
            ' On Cancel, every text box keeps its old value and the preview is not redrawn.
            If convertFontDialog.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            convertFont = convertFontDialog.Font
            Conf_TextBox1.Text = convertFont.Name
            ' The size goes back as text, and Convert.ToSingle parses it again a few lines below.
            Conf_TextBox2.Text = convertFont.Size.ToString
            ' Find selected font.
            If (convertFont.Style And FontStyle.Bold) = FontStyle.Bold Then
                Conf_TextBox4.Text = "True"
                FS = FS Or FontStyle.Bold
            Else
                Conf_TextBox4.Text = "False"
                FS = FS And Not FontStyle.Bold
            End If
            If (convertFont.Style And FontStyle.Italic) = FontStyle.Italic Then
                Conf_TextBox5.Text = "True"
                FS = FS Or FontStyle.Italic
            Else
                Conf_TextBox5.Text = "False"
                FS = FS And Not FontStyle.Italic
            End If
            If (convertFont.Style And FontStyle.Underline) = FontStyle.Underline Then
                Conf_TextBox6.Text = "True"
                FS = FS Or FontStyle.Underline
            Else
                Conf_TextBox6.Text = "False"
                FS = FS And Not FontStyle.Underline
            End If
            ' The drawing style is taken whole from the dialog's font, so it matches the flags
            ' just written and also keeps Strikeout, which has no flag box.
            FS = convertFont.Style
            ' Stores the combined style as text, for example "Bold, Italic", or "Regular" when no
            ' flag is set.
            Conf_TextBox7.Text = FS.ToString

            ' Color.Name gives the predefined name for named colours and an eight-digit hex string
            ' for any other colour.
            Conf_TextBox3.Text = convertFontDialog.Color.Name
            Conf_TextBox3.BackColor = convertFontDialog.Color

            PictureBox4.Image = Nothing
            Dim ff As Font
            Dim ss As SolidBrush
            Dim sb As SolidBrush
            Dim chX As Integer
            Dim chY As Integer
            Dim gg As Graphics
            fontname = Conf_TextBox1.Text
            fontsize = Convert.ToSingle(Conf_TextBox2.Text)
            ff = New Font(fontname, fontsize, FS)
            sb = New SolidBrush(Color.FromName(Conf_TextBox3.Text))
            ss = New SolidBrush(Color.FromName(Conf_TextBox8.Text))
            chX = CInt(Conf_NumericUpDown1.Value)
            chY = CInt(Conf_NumericUpDown2.Value)
            ' The preview is drawn through CreateGraphics rather than a Paint handler, so it lasts
            ' only until PictureBox4 next repaints.
            gg = Me.PictureBox4.CreateGraphics
            ' TextBox1 is drawn twice. The Conf_TextBox8 colour goes at the origin and the
            ' Conf_TextBox3 colour is drawn on top, shifted by the two spinners; with spinner
            ' values 3 and 3 the front copy sits at (3,3).
            gg.DrawString(TextBox1.Text, ff, ss, 0, 0)
            gg.DrawString(TextBox1.Text, ff, sb, chX, chY)
            gg.Dispose()
            ff.Dispose()
            sb.Dispose()
            ss.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick the second colour for Conf_TextBox8. Because later draws rebuild the
    ''' colour with Color.FromName on the box text, the text must end up as a name FromName
    ''' recognises.
    ''' </summary>
    Private Sub Button16_MouseClick(sender As Object, e As MouseEventArgs) Handles Button16.MouseClick
        Try
            Dim dr As DialogResult = Me.ColorDialog1.ShowDialog()
            If dr = System.Windows.Forms.DialogResult.OK Then
                ' BackColor shows the exact colour picked, while the text may be replaced below by
                ' a nearby predefined name, so the drawn colour can differ slightly from the
                ' swatch.
                Conf_TextBox8.BackColor = ColorDialog1.Color
                Conf_TextBox8.Text = ColorDialog1.Color.Name
                ' Each If tests the text as already updated. Once a hex string has been replaced
                ' by a name, no later hex test can match, so the chain acts as a first-match
                ' lookup.
                If Conf_TextBox8.Text = "ffff8080" Then Conf_TextBox8.Text = "Orange"
                If Conf_TextBox8.Text = "ff804040" Then Conf_TextBox8.Text = "SaddleBrown"
                If Conf_TextBox8.Text = "ff400000" Then Conf_TextBox8.Text = "Brown"
                If Conf_TextBox8.Text = "ffffff80" Then Conf_TextBox8.Text = "Yellow"
                If Conf_TextBox8.Text = "ffff8040" Then Conf_TextBox8.Text = "Orange"
                If Conf_TextBox8.Text = "ffff8000" Then Conf_TextBox8.Text = "OrangeRed"
                If Conf_TextBox8.Text = "ff804000" Then Conf_TextBox8.Text = "Brown"
                If Conf_TextBox8.Text = "ff80ff80" Then Conf_TextBox8.Text = "Lime"
                If Conf_TextBox8.Text = "ff80ff00" Then Conf_TextBox8.Text = "LightGreen"
                If Conf_TextBox8.Text = "ff004000" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff808040" Then Conf_TextBox8.Text = "Gray"
                If Conf_TextBox8.Text = "ff00ff80" Then Conf_TextBox8.Text = "MediumSpringGreen"
                If Conf_TextBox8.Text = "ff00ff40" Then Conf_TextBox8.Text = "Lime"
                If Conf_TextBox8.Text = "ff008040" Then Conf_TextBox8.Text = "Teal"
                If Conf_TextBox8.Text = "ff004040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff80ffff" Then Conf_TextBox8.Text = "Skyblue"
                If Conf_TextBox8.Text = "ff004080" Then Conf_TextBox8.Text = "DarkBlue"
                If Conf_TextBox8.Text = "ff408080" Then Conf_TextBox8.Text = "DarkOliveGreen"
                If Conf_TextBox8.Text = "ff0080ff" Then Conf_TextBox8.Text = "Blue"
                If Conf_TextBox8.Text = "ff0080c0" Then Conf_TextBox8.Text = "DeepSkyBlue"
                If Conf_TextBox8.Text = "ff8080ff" Then Conf_TextBox8.Text = "RoyalBlue"
                If Conf_TextBox8.Text = "ff000000" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff000040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ffff80c0" Then Conf_TextBox8.Text = "Pink"
                If Conf_TextBox8.Text = "ff8080c0" Then Conf_TextBox8.Text = "MediumBlue"
                If Conf_TextBox8.Text = "ff800040" Then Conf_TextBox8.Text = "Maroon"
                If Conf_TextBox8.Text = "ff400040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff400040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ffff80ff" Then Conf_TextBox8.Text = "Pink"
                If Conf_TextBox8.Text = "ffff0080" Then Conf_TextBox8.Text = "Red"
                If Conf_TextBox8.Text = "ff8000ff" Then Conf_TextBox8.Text = "Purple"
                If Conf_TextBox8.Text = "ff400080" Then Conf_TextBox8.Text = "Purple"
                ' A colour that is still not a predefined name, such as an unlisted hex string, is
                ' renamed by QSLp_ColorName. A picked named colour such as Red passes through
                ' untouched because its Name is already known.
                If Not Color.FromName(Conf_TextBox8.Text).IsKnownColor Then Conf_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            ' Requests the repaint whether the dialog was accepted or cancelled.
            PictureBox4.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same colour pick and name mapping as Button16_MouseClick, applied to Conf_TextBox9.
    ''' </summary>
    Private Sub Button52_MouseClick(sender As Object, e As MouseEventArgs) Handles Button52.MouseClick
        Try
            Dim dr As DialogResult = Me.ColorDialog1.ShowDialog()
            If dr = System.Windows.Forms.DialogResult.OK Then
                Conf_TextBox9.BackColor = ColorDialog1.Color
                Conf_TextBox9.Text = ColorDialog1.Color.Name
                If Conf_TextBox9.Text = "ffff8080" Then Conf_TextBox9.Text = "Orange"
                If Conf_TextBox9.Text = "ff804040" Then Conf_TextBox9.Text = "SaddleBrown"
                If Conf_TextBox9.Text = "ff400000" Then Conf_TextBox9.Text = "Brown"
                If Conf_TextBox9.Text = "ffffff80" Then Conf_TextBox9.Text = "Yellow"
                If Conf_TextBox9.Text = "ffff8040" Then Conf_TextBox9.Text = "Orange"
                If Conf_TextBox9.Text = "ffff8000" Then Conf_TextBox9.Text = "OrangeRed"
                If Conf_TextBox9.Text = "ff804000" Then Conf_TextBox9.Text = "Brown"
                If Conf_TextBox9.Text = "ff80ff80" Then Conf_TextBox9.Text = "Lime"
                If Conf_TextBox9.Text = "ff80ff00" Then Conf_TextBox9.Text = "LightGreen"
                If Conf_TextBox9.Text = "ff004000" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff808040" Then Conf_TextBox9.Text = "Gray"
                If Conf_TextBox9.Text = "ff00ff80" Then Conf_TextBox9.Text = "MediumSpringGreen"
                If Conf_TextBox9.Text = "ff00ff40" Then Conf_TextBox9.Text = "Lime"
                If Conf_TextBox9.Text = "ff008040" Then Conf_TextBox9.Text = "Teal"
                If Conf_TextBox9.Text = "ff004040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff80ffff" Then Conf_TextBox9.Text = "Skyblue"
                If Conf_TextBox9.Text = "ff004080" Then Conf_TextBox9.Text = "DarkBlue"
                If Conf_TextBox9.Text = "ff408080" Then Conf_TextBox9.Text = "DarkOliveGreen"
                If Conf_TextBox9.Text = "ff0080ff" Then Conf_TextBox9.Text = "Blue"
                If Conf_TextBox9.Text = "ff0080c0" Then Conf_TextBox9.Text = "DeepSkyBlue"
                If Conf_TextBox9.Text = "ff8080ff" Then Conf_TextBox9.Text = "RoyalBlue"
                If Conf_TextBox9.Text = "ff000000" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff000040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ffff80c0" Then Conf_TextBox9.Text = "Pink"
                If Conf_TextBox9.Text = "ff8080c0" Then Conf_TextBox9.Text = "MediumBlue"
                If Conf_TextBox9.Text = "ff800040" Then Conf_TextBox9.Text = "Maroon"
                If Conf_TextBox9.Text = "ff400040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff400040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ffff80ff" Then Conf_TextBox9.Text = "Pink"
                If Conf_TextBox9.Text = "ffff0080" Then Conf_TextBox9.Text = "Red"
                If Conf_TextBox9.Text = "ff8000ff" Then Conf_TextBox9.Text = "Purple"
                If Conf_TextBox9.Text = "ff400080" Then Conf_TextBox9.Text = "Purple"
                If Not Color.FromName(Conf_TextBox9.Text).IsKnownColor Then Conf_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each offset spinner only requests a repaint of PictureBox4; the new values are read when it
    ''' paints.
    ''' </summary>
    Private Sub Conf_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Conf_NumericUpDown1.ValueChanged
        PictureBox4.Invalidate()
    End Sub
    Private Sub Conf_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles Conf_NumericUpDown2.ValueChanged
        PictureBox4.Invalidate()
    End Sub
    Private Sub Conf_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles Conf_NumericUpDown3.ValueChanged
        PictureBox4.Invalidate()
    End Sub
    Private Sub Conf_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles Conf_NumericUpDown4.ValueChanged
        PictureBox4.Invalidate()
    End Sub

    ''' <summary>
    ''' Swaps which spinner pair is shown. Pair 1/2 appears when unchecked and pair 3/4 when
    ''' checked, and both pairs are moved to the same two positions so only one pair fills that
    ''' spot.
    ''' </summary>
    Private Sub Conf_Conf_CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Conf_CheckBox2.CheckedChanged
        Try
            If Conf_CheckBox2.Checked = True Then
                Conf_NumericUpDown3.Location = New Point(160, 49)
                Conf_NumericUpDown4.Location = New Point(197, 49)
                Conf_NumericUpDown3.Visible = True
                Conf_NumericUpDown4.Visible = True
                Conf_NumericUpDown1.Visible = False
                Conf_NumericUpDown2.Visible = False
            Else
                Conf_NumericUpDown1.Location = New Point(160, 49)
                Conf_NumericUpDown2.Location = New Point(197, 49)
                Conf_NumericUpDown1.Visible = True
                Conf_NumericUpDown2.Visible = True
                Conf_NumericUpDown3.Visible = False
                Conf_NumericUpDown4.Visible = False
            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every key release in TextBox1 requests a repaint of PictureBox1 so it can pick up the edited
    ''' text.
    ''' </summary>
    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Selecting all on click means the next keystroke replaces the whole preview text.
    ''' </summary>
    Private Sub TextBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseClick
        TextBox1.SelectAll()
    End Sub
    ''' <summary>
    ''' Paints MyT_TextBox1's text in one of two modes chosen by My_CheckBox2, adds a "de " prefix
    ''' when My_CheckBox3 is checked, and then resizes PictureBox5 to fit the measured text. A
    ''' failure anywhere, such as a non-numeric or zero size in My_TextBox2, is swallowed, leaving
    ''' the box unpainted and unresized.
    ''' </summary>
    Private Sub PictureBox5_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox5.Paint
        Try
            Dim FS As FontStyle = FontStyle.Regular

            If My_TextBox4.Text = "True" Then FS = FS Or FontStyle.Bold Else FS = FS And Not FontStyle.Bold
            If My_TextBox5.Text = "True" Then FS = FS Or FontStyle.Italic Else FS = FS And Not FontStyle.Italic
            If My_TextBox6.Text = "True" Then FS = FS Or FontStyle.Underline Else FS = FS And Not FontStyle.Underline

            Dim fontname As String = My_TextBox1.Text
            Dim fontsize As Single = Convert.ToSingle(My_TextBox2.Text)
            Dim ff As New Font(fontname, fontsize, FS)
            Dim sb As New SolidBrush(Color.FromName(My_TextBox3.Text))
            ' sb takes the main colour from My_TextBox3 and ss the second colour from My_TextBox8.
            ' Each is rebuilt from the box text on every paint.
            Dim ss As New SolidBrush(Color.FromName(My_TextBox8.Text))
            Dim PX As Integer
            Dim PY As Integer
            Dim xX As Integer
            Dim xY As Integer
            ' Unchecked draws a shadow: the second colour at the origin, then the main colour on
            ' top at the offset from spinners 1 and 2.
            If My_CheckBox2.Checked = False Then
                PX = CInt(My_NumericUpDown1.Value)
                PY = CInt(My_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                If My_CheckBox3.Checked = True Then
                    ' The prefix is added to both copies so the shadow and the front text stay
                    ' aligned.
                    e.Graphics.DrawString("de " & MyT_TextBox1.Text, ff, ss, 0, 0)
                    e.Graphics.DrawString("de " & MyT_TextBox1.Text, ff, sb, PX, PY)
                Else
                    e.Graphics.DrawString(MyT_TextBox1.Text, ff, ss, 0, 0)
                    e.Graphics.DrawString(MyT_TextBox1.Text, ff, sb, PX, PY)
                End If
            Else
                ' A fixed 2-pixel margin keeps the smallest outline steps from starting left of or
                ' above the box edge.
                xX = 2
                xY = 2
                Dim yb As New SolidBrush(Color.FromName(My_TextBox9.Text))
                ' In outline mode spinner 3 is the outline radius and spinner 4 is the shift of
                ' the main text.
                PX = CInt(My_NumericUpDown3.Value)
                PY = CInt(My_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using ff2 As New Font(fontname, fontsize, FS)
                    Dim m As Integer
                    Dim n As Integer
                    ' Draws the text in the outline colour at every offset in a square of side
                    ' 2×PX+1. With PX=2 that is 25 draws from x and y 0 to 4 around the 2,2
                    ' margin. PX=0 gives a single draw, and a negative PX makes both ranges empty,
                    ' so no outline is drawn.
                    For m = -PX To PX
                        For n = -PX To PX
                            If My_CheckBox3.Checked = False Then
                                e.Graphics.DrawString(MyT_TextBox1.Text, ff2, yb, xX + m, xY + n)
                            Else
                                e.Graphics.DrawString("de " & MyT_TextBox1.Text, ff2, yb, xX + m, xY + n)
                            End If
                        Next
                    Next
                    If My_CheckBox3.Checked = False Then
                        ' PY is added to both coordinates, so spinner 4 moves the main text
                        ' equally right and down over the outline.
                        e.Graphics.DrawString(MyT_TextBox1.Text, ff2, sb, xX + PY, xY + PY)
                    Else
                        e.Graphics.DrawString("de " & MyT_TextBox1.Text, ff2, sb, xX + PY, xY + PY)
                    End If
                End Using
                yb.Dispose()
            End If

            ' The box is sized from a measurement with the styled font, without the "de " prefix.
            ' The extra 80 pixels below make room for the prefix.
            Dim ff3 As New System.Drawing.Font(fontname, fontsize, FS)
            Dim bmp As New System.Drawing.Bitmap(Width:=580, Height:=580)
            Const MaxWidth As Integer = 580
            Dim sf As New System.Drawing.StringFormat

            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawString(MyT_TextBox1.Text, ff3, System.Drawing.Brushes.Black, x:=0, y:=0, format:=sf)
            ' The measurement wraps at MaxWidth, so text wider than 580 pixels comes back taller
            ' instead of wider.
            Dim sizF As System.Drawing.SizeF = g.MeasureString(MyT_TextBox1.Text, ff3, MaxWidth, sf)
            If My_CheckBox3.Checked = True Then
                PictureBox5.Width = CInt(sizF.Width + 80)
                PictureBox5.Height = CInt(sizF.Height + 3)
            Else
                PictureBox5.Width = CInt(sizF.Width + 10)
                PictureBox5.Height = CInt(sizF.Height + 3)
            End If
            g.Dispose()
            sf.Dispose()
            bmp.Dispose()
            ff3.Dispose()
            ff.Dispose()
            sb.Dispose()
            ss.Dispose()
            ' Keeps the resized preview on top of any controls it now overlaps.
            PictureBox5.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Dragging with the left button moves PictureBox5 with the cursor and records its new
    ''' position.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox5.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The cursor's screen position is converted to form client coordinates and then
                ' shifted by the Size held in PictureBox5_NewSize.
                CType(sender, PictureBox).Location = Me.PointToClient(Windows.Forms.Cursor.Position) - PictureBox5_NewSize
                ' Pic5X and Pic5Y keep the last dragged position for other code in the form to
                ' read.
                Pic5X = PictureBox5.Location.X
                Pic5Y = PictureBox5.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. It switches to the sixth
    ''' tab, index 5, and tints GroupBox1 pink.
    ''' </summary>
    Private Sub Pic5a_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 5
        GroupBox1.BackColor = Color.Pink
    End Sub

End Class
