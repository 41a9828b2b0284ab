' Draws two text captions in picture boxes that follow a small draggable box labelled "QTH", and
' lets the user choose their font, text colour and background colour. Font name, size, style flags
' and colour names live as text in the Qth_ text boxes, and each paint rebuilds its fonts and
' brushes from that text, so those boxes are the shared state between the buttons and the paint
' handlers. The label box's paint, drag and release handlers store its position in Pic53X/Pic53Y.
' They then place PictureBox28 THW_ALL pixels below it and PictureBox29 at the same height,
' directly right of PictureBox28's current width. PictureBox28_Paint and PictureBox29_Paint set
' those widths by measuring their text, and the buttons update the text boxes and then redraw or
' invalidate.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints TextBox116's text in the stored font and colours, then resizes PictureBox28 to fit
    ''' it. Everything sits in a Try whose empty Catch swallows errors, so size text that
    ''' Convert.ToSingle cannot parse, such as an empty box, simply leaves the caption unpainted and
    ''' unresized.
    ''' </summary>
    Private Sub PictureBox28_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox28.Paint
        Try
            'QTH 
            Pic53X = PictureBox53.Location.X
            Pic53Y = PictureBox53.Location.Y
            PictureBox53.Location = New System.Drawing.Point(Pic53X, Pic53Y)
            PictureBox28.Location = New System.Drawing.Point(Pic53X, Pic53Y + THW_ALL)
            PictureBox29.Location = New System.Drawing.Point(Pic53X + PictureBox28.Width, Pic53Y + THW_ALL)

            ' The uninitialised enum local starts at Regular (zero). A flag is set only when its
            ' box holds exactly "True"; any other text, including an empty box, clears it. For
            ' example, "True", "False", "True" gives Bold Or Underline.
            Dim FontStyle As FontStyle

            If Qth_TextBox4.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Bold
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Bold
            End If

            If Qth_TextBox5.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Italic
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Italic
            End If

            If Qth_TextBox6.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Underline
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Underline
            End If

            Dim fontName As String = Qth_TextBox1.Text
            ' Parsed with the current culture's number format, the same way Button58 writes it
            ' back with Single.ToString.
            Dim fontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
            Dim FD As New System.Drawing.Font(fontName, fontSize, FontStyle)
            ' Color.FromName resolves only known colour names. Any other text yields a colour
            ' whose ARGB components are all zero, so text drawn with that brush does not show.
            Dim myBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox3.Text))
            Dim BackBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox8.Text))
            ' Unchecked means a two-copy style. The first copy goes in the background colour at
            ' (0,0), and the foreground copy is offset by NumericUpDown1/2 on top of it. For
            ' example, A=2 and B=1 put the foreground copy at (2,1), leaving the background copy
            ' visible below and left of it.
            If Qth_CheckBox2.Checked = False Then
                Dim A As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                Dim B As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox116.Text, FD, BackBrush, 0, 0)
                e.Graphics.DrawString(TextBox116.Text, FD, myBrush, A, B)
            Else
                ' Checked means an outline style. The text is stamped in the Qth_TextBox9 colour
                ' at every integer offset in a square of radius A around (2,2), and the foreground
                ' copy then goes at (2+B, 2+B). A=1 gives 9 stamps and A=5 gives 121, since the
                ' count is (2A+1)². A negative A makes both loops run zero times.
                Dim x As Integer = 2
                Dim y As Integer = 2
                Dim myTransparentBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox9.Text))
                Dim A As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                Dim B As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(fontName, fontSize, FontStyle)
                    For ox As Integer = -A To A
                        For oy As Integer = -A To A
                            e.Graphics.DrawString(TextBox116.Text, f, myTransparentBrush, x + ox, y + oy)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox116.Text, f, myBrush, x + B, y + B)
                End Using
                myTransparentBrush.Dispose()
            End If

            ' The size is measured with the name, size and style, on a 580x580 scratch bitmap. The
            ' 580 width lets MeasureString wrap longer text. The box gets 3 pixels of slack on
            ' each axis.
            Dim ff As New Font(fontName, fontSize, FontStyle)
            Dim MyImagexx As Bitmap
            MyImagexx = New Bitmap(580, 580)
            Dim Sf1 As New StringFormat
            Dim ImageGraphicWidth1 As Integer = 580

            Dim G1 As Graphics = Graphics.FromImage(MyImagexx)
            G1.DrawString(TextBox116.Text, ff, System.Drawing.Brushes.Black, 0, 0, Sf1)
            Dim PictureBoxSize1 As SizeF = G1.MeasureString(TextBox116.Text, ff, ImageGraphicWidth1, Sf1)
            ' CInt rounds to the nearest integer, so a measured width of 57.6 becomes 60.6 and
            ' then 61 pixels. This width is what the layout code reads to place PictureBox29.
            PictureBox28.Width = CInt(PictureBoxSize1.Width + 3)
            PictureBox28.Height = CInt(PictureBoxSize1.Height + 3)
            G1.Dispose()
            MyImagexx.Dispose()
            Sf1.Dispose()
            ff.Dispose()
            FD.Dispose()
            myBrush.Dispose()
            BackBrush.Dispose()

            ' Raises the caption box in its parent's z-order on every paint.
            PictureBox28.BringToFront()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Does the same drawing and fitting as PictureBox28_Paint, but for the text chosen by
    ''' TabControl5's selected tab. It does not move any boxes, and errors are swallowed the same
    ''' way.
    ''' </summary>
    Private Sub PictureBox29_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox29.Paint
        Try
            Dim FontStyle As FontStyle
            If Qth_TextBox4.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Bold
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Bold
            End If

            If Qth_TextBox5.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Italic
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Italic
            End If

            If Qth_TextBox6.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Underline
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Underline
            End If

            Dim fontName As String = Qth_TextBox1.Text
            Dim fontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
            Dim FD As New System.Drawing.Font(fontName, fontSize, FontStyle)
            Dim myBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox3.Text))
            Dim BackBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox8.Text))

            ' Copies the selected tab's text box (TextBox54 to TextBox57) into Qth_TextBox10,
            ' which is then both drawn and measured. Index 2, for example, draws TextBox56's text.
            ' Any index outside 0 to 3 keeps whatever Qth_TextBox10 already held.
            Select Case TabControl5.SelectedIndex
                Case 0
                    Qth_TextBox10.Text = TextBox54.Text
                Case 1
                    Qth_TextBox10.Text = TextBox55.Text
                Case 2
                    Qth_TextBox10.Text = TextBox56.Text
                Case 3
                    Qth_TextBox10.Text = TextBox57.Text
            End Select
            If Qth_CheckBox2.Checked = False Then
                Dim A As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                Dim B As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(Qth_TextBox10.Text, FD, BackBrush, 0, 0)
                e.Graphics.DrawString(Qth_TextBox10.Text, FD, myBrush, A, B)
            Else
                Dim x As Integer = 2
                Dim y As Integer = 2
                Dim myTransparentBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox9.Text))
                Dim A As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                Dim B As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(fontName, fontSize, FontStyle)
                    For ox As Integer = -A To A
                        For oy As Integer = -A To A
                            e.Graphics.DrawString(Qth_TextBox10.Text, f, myTransparentBrush, x + ox, y + oy)
                        Next
                    Next
                    e.Graphics.DrawString(Qth_TextBox10.Text, f, myBrush, x + B, y + B)
                End Using
                myTransparentBrush.Dispose()
            End If

            Dim ff As New Font(fontName, fontSize, FontStyle)
            Dim MyImagexx As Bitmap
            MyImagexx = New Bitmap(580, 580)
            Dim Sf1 As New StringFormat
            Dim ImageGraphicWidth1 As Integer = 580

            Dim G1 As Graphics = Graphics.FromImage(MyImagexx)
            G1.DrawString(Qth_TextBox10.Text, ff, System.Drawing.Brushes.Black, 0, 0, Sf1)
            Dim PictureBoxSize1 As SizeF = G1.MeasureString(Qth_TextBox10.Text, ff, ImageGraphicWidth1, Sf1)
            ' Only this box is resized. Its left edge depends on PictureBox28's width, which is
            ' set in the other paint handler.
            PictureBox29.Width = CInt(PictureBoxSize1.Width + 3)
            PictureBox29.Height = CInt(PictureBoxSize1.Height + 3)
            G1.Dispose()
            MyImagexx.Dispose()
            Sf1.Dispose()
            ff.Dispose()
            FD.Dispose()
            myBrush.Dispose()
            BackBrush.Dispose()
            PictureBox29.BringToFront()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the label inside PictureBox1. A coordinate past the right or bottom edge minus 5 is
    ''' pulled back to that limit; for example, X=810 in an 800-wide PictureBox1 becomes 795. A
    ''' negative coordinate jumps to THW_QSL instead of 0. It then lays out the caption boxes and
    ''' writes "QTH" in red Arial 9 at (1,-1).
    ''' </summary>
    Private Sub PictureBox53_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox53.Paint
        Pic53X = PictureBox53.Location.X
        Pic53Y = PictureBox53.Location.Y
        If Pic53X > PictureBox1.Width - 5 Then
            Pic53X = PictureBox1.Width - 5
        End If
        If Pic53Y > PictureBox1.Height - 5 Then
            Pic53Y = PictureBox1.Height - 5
        End If
        If Pic53X < 0 Then
            Pic53X = THW_QSL
        End If
        If Pic53Y < 0 Then
            Pic53Y = THW_QSL
        End If

        PictureBox53.Location = New System.Drawing.Point(Pic53X, Pic53Y)
        PictureBox28.Location = New System.Drawing.Point(Pic53X, Pic53Y + THW_ALL)
        PictureBox29.Location = New System.Drawing.Point(Pic53X + PictureBox28.Width, Pic53Y + THW_ALL)

        Dim FontStyle As FontStyle
        FontStyle = System.Drawing.FontStyle.Regular

        Dim Font1 As New Font("Arial", 9, FontStyle)
        Dim myBrush1 As New SolidBrush(System.Drawing.Color.FromName("Red"))
        ' The font and brush made just above are used only for this string and are not disposed in
        ' this handler.
        e.Graphics.DrawString("QTH", Font1, myBrush1, 1, -1)

        PictureBox53.BringToFront()
        ' Queues PictureBox1 for repainting each time the label box paints.
        PictureBox1.Invalidate()
    End Sub


    ''' <summary>
    ''' While the left button is held, moves the sender to the cursor position in the form's client
    ''' coordinates, offset by PictureBox53_NewSize. It then lays the caption boxes out from
    ''' PictureBox53's position, which is the same box because only PictureBox53's event is handled.
    ''' No clamping happens here; PictureBox53_Paint does that.
    ''' </summary>
    Private Sub PictureBox53_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox53.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(System.Windows.Forms.Cursor.Position) - PictureBox53_NewSize
                Pic53X = PictureBox53.Location.X
                Pic53Y = PictureBox53.Location.Y
                PictureBox53.Location = New System.Drawing.Point(Pic53X, Pic53Y)
                PictureBox28.Location = New System.Drawing.Point(Pic53X, Pic53Y + THW_ALL)
                PictureBox29.Location = New System.Drawing.Point(Pic53X + PictureBox28.Width, Pic53Y + THW_ALL)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After release, re-applies the layout from the label's final position, again without
    ''' clamping.
    ''' </summary>
    Private Sub PictureBox53_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox53.MouseUp
        Pic53X = PictureBox53.Location.X
        Pic53Y = PictureBox53.Location.Y
        PictureBox53.Location = New System.Drawing.Point(Pic53X, Pic53Y)
        PictureBox28.Location = New System.Drawing.Point(Pic53X, Pic53Y + THW_ALL)
        PictureBox29.Location = New System.Drawing.Point(Pic53X + PictureBox28.Width, Pic53Y + THW_ALL)
    End Sub


    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached at run time. It switches TabControl1 to
    ''' its second tab and colours GroupBox45 pink.
    ''' </summary>
    Private Sub Pic28_29a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl1.SelectedIndex = 1
        GroupBox45.BackColor = Color.Pink
    End Sub


    ''' <summary>
    ''' Opens a FontDialog seeded from the stored font and colour. On OK it writes the chosen name,
    ''' size, style flags as "True"/"False" and colour back into the text boxes, then draws straight
    ''' onto PictureBox28. Cancel exits before any text box changes.
    ''' </summary>
    Private Sub Button58_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button58.MouseClick
        Try


            Dim FontStyle As FontStyle
            FontStyle = System.Drawing.FontStyle.Regular

            Dim fontName As String = Qth_TextBox1.Text
            Dim fontSize As Single = Convert.ToSingle(Qth_TextBox2.Text)
            Dim colorName As String = Qth_TextBox3.Text
            If Qth_TextBox4.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Bold
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Bold
            End If

            If Qth_TextBox5.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Italic
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Italic
            End If

            If Qth_TextBox6.Text = "True" Then
                FontStyle = FontStyle Or System.Drawing.FontStyle.Underline
            Else
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Underline
            End If


            Dim fontDialog1 As New FontDialog()
            fontDialog1.Font = New Font(fontName, fontSize, FontStyle)
            fontDialog1.Color = Color.FromName(colorName)

            fontDialog1.ShowColor = True


            If fontDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim MyFont As Font = fontDialog1.Font
            Qth_TextBox1.Text = MyFont.Name
            Qth_TextBox2.Text = MyFont.Size.ToString

            If (MyFont.Style And System.Drawing.FontStyle.Bold) = System.Drawing.FontStyle.Bold Then
                Qth_TextBox4.Text = "True"
                FontStyle = FontStyle Or System.Drawing.FontStyle.Bold
            Else
                Qth_TextBox4.Text = "False"
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Bold
            End If

            If (MyFont.Style And System.Drawing.FontStyle.Italic) = System.Drawing.FontStyle.Italic Then
                Qth_TextBox5.Text = "True"
                FontStyle = FontStyle Or System.Drawing.FontStyle.Italic
            Else
                Qth_TextBox5.Text = "False"
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Italic
            End If

            If (MyFont.Style And System.Drawing.FontStyle.Underline) = System.Drawing.FontStyle.Underline Then
                Qth_TextBox6.Text = "True"
                FontStyle = FontStyle Or System.Drawing.FontStyle.Underline
            Else
                Qth_TextBox6.Text = "False"
                FontStyle = FontStyle And Not System.Drawing.FontStyle.Underline
            End If
            ' The flag-by-flag style built above is replaced by the dialog's full style, which can
            ' also include Strikeout. Qth_TextBox7 gets its ToString text, such as "Bold, Italic",
            ' but the paint handlers read only the three flag boxes.
            FontStyle = MyFont.Style
            Qth_TextBox7.Text = FontStyle.ToString
            ' The dialog's colour name is stored as it is here. Unlike Button60, there is no
            ' mapping from hex text to a named colour.
            Qth_TextBox3.Text = fontDialog1.Color.Name
            Qth_TextBox3.BackColor = fontDialog1.Color

            PictureBox28.Image = Nothing
            PictureBox29.Image = Nothing

            fontName = Qth_TextBox1.Text
            fontSize = Convert.ToSingle(Qth_TextBox2.Text)
            Dim f As New System.Drawing.Font(fontName, fontSize, FontStyle)
            Dim myBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox3.Text))
            Dim BackBrush As New SolidBrush(System.Drawing.Color.FromName(Qth_TextBox8.Text))
            Dim X As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
            Dim Y As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)

            ' This CreateGraphics drawing is not kept. The next Paint of PictureBox28 redraws from
            ' the text boxes. Until then, TextBox116's text and the selected tab's text are drawn
            ' over each other in the same box at the same positions.
            Dim g As Graphics = PictureBox28.CreateGraphics()
            g.DrawString(TextBox116.Text, f, BackBrush, 0, 0)
            g.DrawString(TextBox116.Text, f, myBrush, X, Y)


            Select Case TabControl5.SelectedIndex
                Case 0
                    g.DrawString(TextBox54.Text, f, BackBrush, 0, 0)
                    g.DrawString(TextBox54.Text, f, myBrush, X, Y)

                Case 1
                    g.DrawString(TextBox55.Text, f, BackBrush, 0, 0)
                    g.DrawString(TextBox55.Text, f, myBrush, X, Y)

                Case 2
                    g.DrawString(TextBox56.Text, f, BackBrush, 0, 0)
                    g.DrawString(TextBox56.Text, f, myBrush, X, Y)

                Case 3
                    g.DrawString(TextBox57.Text, f, BackBrush, 0, 0)
                    g.DrawString(TextBox57.Text, f, myBrush, X, Y)

            End Select
            g.Dispose()
            f.Dispose()
            myBrush.Dispose()
            BackBrush.Dispose()
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Picks the background colour. On OK it colours Qth_TextBox8 and stores a name that
    ''' Color.FromName can resolve. Both caption boxes are invalidated afterwards, even after
    ''' Cancel, so they repaint with the stored background brush.
    ''' </summary>
    Private Sub Button60_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button60.MouseClick
        Try
            Dim DR01 As DialogResult = ColorDialog1.ShowDialog()
            If DR01 = System.Windows.Forms.DialogResult.OK Then
                Qth_TextBox8.BackColor = ColorDialog1.Color
                ' For a colour with no known name, ColorDialog reports hex text. The paint
                ' handlers rebuild the brush with Color.FromName, which resolves only known names,
                ' so the hex entries below are replaced with the named colour used in their place.
                ' A hex value not listed takes the nearest named colour.
                Qth_TextBox8.Text = ColorDialog1.Color.Name
                ' Each test reads the current text, so later tests see earlier replacements. Every
                ' replacement is a known name, so a replaced value never matches a later hex test;
                ' for example, "ffff8080" becomes "Orange" and stays that way.
                If Qth_TextBox8.Text = "ffff8080" Then Qth_TextBox8.Text = "Orange"
                If Qth_TextBox8.Text = "ff804040" Then Qth_TextBox8.Text = "SaddleBrown"
                If Qth_TextBox8.Text = "ff400000" Then Qth_TextBox8.Text = "Brown"
                If Qth_TextBox8.Text = "ffffff80" Then Qth_TextBox8.Text = "Yellow"
                If Qth_TextBox8.Text = "ffff8040" Then Qth_TextBox8.Text = "Orange"
                If Qth_TextBox8.Text = "ffff8000" Then Qth_TextBox8.Text = "OrangeRed"
                If Qth_TextBox8.Text = "ff804000" Then Qth_TextBox8.Text = "Brown"
                If Qth_TextBox8.Text = "ff80ff80" Then Qth_TextBox8.Text = "Lime"
                If Qth_TextBox8.Text = "ff80ff00" Then Qth_TextBox8.Text = "LightGreen"
                If Qth_TextBox8.Text = "ff004000" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ff808040" Then Qth_TextBox8.Text = "Gray"
                If Qth_TextBox8.Text = "ff00ff80" Then Qth_TextBox8.Text = "MediumSpringGreen"
                If Qth_TextBox8.Text = "ff00ff40" Then Qth_TextBox8.Text = "Lime"
                If Qth_TextBox8.Text = "ff008040" Then Qth_TextBox8.Text = "Teal"
                If Qth_TextBox8.Text = "ff004040" Then Qth_TextBox8.Text = "Black"

                If Qth_TextBox8.Text = "ff80ffff" Then Qth_TextBox8.Text = "Skyblue"
                If Qth_TextBox8.Text = "ff004080" Then Qth_TextBox8.Text = "DarkBlue"
                If Qth_TextBox8.Text = "ff408080" Then Qth_TextBox8.Text = "DarkOliveGreen"
                If Qth_TextBox8.Text = "ff0080ff" Then Qth_TextBox8.Text = "Blue"
                If Qth_TextBox8.Text = "ff0080c0" Then Qth_TextBox8.Text = "DeepSkyBlue"
                If Qth_TextBox8.Text = "ff8080ff" Then Qth_TextBox8.Text = "RoyalBlue"

                If Qth_TextBox8.Text = "ff000000" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ff000040" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ffff80c0" Then Qth_TextBox8.Text = "Pink"
                If Qth_TextBox8.Text = "ff8080c0" Then Qth_TextBox8.Text = "MediumBlue"
                If Qth_TextBox8.Text = "ff800040" Then Qth_TextBox8.Text = "Maroon"
                If Qth_TextBox8.Text = "ff400040" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ff400040" Then Qth_TextBox8.Text = "Black"
                If Qth_TextBox8.Text = "ffff80ff" Then Qth_TextBox8.Text = "Pink"
                If Qth_TextBox8.Text = "ffff0080" Then Qth_TextBox8.Text = "Red"
                If Qth_TextBox8.Text = "ff8000ff" Then Qth_TextBox8.Text = "Purple"
                If Qth_TextBox8.Text = "ff400080" Then Qth_TextBox8.Text = "Purple"
                ' Names the dialog already reports as known, such as "Red", pass every test above
                ' unchanged and are kept here because IsKnownColor is true.
                If Not Color.FromName(Qth_TextBox8.Text).IsKnownColor Then Qth_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)

            End If
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

End Class
