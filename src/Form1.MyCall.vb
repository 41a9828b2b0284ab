' Event handlers for a form that styles a text caption and previews it in two picture boxes. Text
' boxes are the shared store for the style: the font name, the size, the text colour name,
' "True"/"False" flags for bold, italic and underline, and the background and outline colour
' names. The font dialog and the colour buttons write those boxes, and each drawing pass rebuilds
' its Font and brushes from them, so they must hold a size Convert.ToSingle can parse and colour
' names Color.FromName knows. PictureBox5 is drawn straight from the font button. PictureBox32 is
' redrawn in its Paint handler in shadow or outline mode, then resized to fit the text and can be
' dragged. Handlers that parse or draw catch every exception and drop it, so bad input leaves the
' previews as they were.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seeds a FontDialog from the text boxes, writes the user's choice back into them, then draws
    ''' the caption once on PictureBox5 in two passes. If the size text does not parse or the font
    ''' cannot be built, the empty Catch ends the click with nothing changed.
    ''' </summary>
    Private Sub My_Button1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles My_Button1.MouseClick
        Try
            ' Podlaga
            Dim FontName, FontColor_Text As String
            Dim Size_Text As Single
            Dim Index_Style As FontStyle
            Index_Style = FontStyle.Regular
            FontName = My_TextBox1.Text
            ' Convert.ToSingle uses the current culture, the same one Size.ToString uses when it
            ' writes the value back, so a size written by this handler parses again later.
            Size_Text = Convert.ToSingle(My_TextBox2.Text)
            FontColor_Text = My_TextBox3.Text
            ' Flags are compared as exact strings, so only "True" sets a style; any other text,
            ' including "true", clears it.
            If My_TextBox4.Text = "True" Then
                Index_Style = Index_Style Or FontStyle.Bold
            Else
                Index_Style = Index_Style And (Not FontStyle.Bold)
            End If
            If My_TextBox5.Text = "True" Then
                Index_Style = Index_Style Or FontStyle.Italic
            Else
                Index_Style = Index_Style And (Not FontStyle.Italic)
            End If
            If My_TextBox6.Text = "True" Then
                Index_Style = Index_Style Or FontStyle.Underline
            Else
                Index_Style = Index_Style And (Not FontStyle.Underline)
            End If
            Dim myFNT As New Font(FontName, Size_Text, Index_Style)
            ' The dialog opens on the current font and colour, so Cancel leaves every box as it
            ' was.
            Dim fontdlg As New FontDialog()
            fontdlg.Font = myFNT
            fontdlg.Color = Color.FromName(FontColor_Text)
            fontdlg.ShowColor = True
            If fontdlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' From here on the dialog's font is the source; the flags are rewritten as "True" or
            ' "False" so that the same comparisons above and in PictureBox32_Paint read them back.
            myFNT = fontdlg.Font
            My_TextBox1.Text = myFNT.Name
            My_TextBox2.Text = myFNT.Size.ToString
            If (myFNT.Style And FontStyle.Bold) = FontStyle.Bold Then
                My_TextBox4.Text = ("True")
                Index_Style = Index_Style Or FontStyle.Bold
            Else
                My_TextBox4.Text = ("False")
                Index_Style = Index_Style And (Not FontStyle.Bold)
            End If
            If (myFNT.Style And FontStyle.Italic) = FontStyle.Italic Then
                My_TextBox5.Text = ("True")
                Index_Style = Index_Style Or FontStyle.Italic
            Else
                My_TextBox5.Text = ("False")
                Index_Style = Index_Style And (Not FontStyle.Italic)
            End If
            If (myFNT.Style And FontStyle.Underline) = FontStyle.Underline Then
                My_TextBox6.Text = ("True")
                Index_Style = Index_Style Or FontStyle.Underline
            Else
                My_TextBox6.Text = ("False")
                Index_Style = Index_Style And (Not FontStyle.Underline)
            End If
            ' The dialog font's whole style replaces the flags built above, so styles such as
            ' Strikeout, which have no box, are still drawn here.
            Index_Style = myFNT.Style
            ' FontStyle.ToString lists the set flags, for example "Bold, Italic", or "Regular"
            ' when none are set.
            My_TextBox7.Text = Index_Style.ToString
            My_TextBox3.Text = fontdlg.Color.Name
            My_TextBox3.BackColor = fontdlg.Color

            ' PictureBox5 is cleared so no earlier image remains behind the new text.
            PictureBox5.Image = Nothing
            ' Font and size are read back from the boxes just written, so the drawn size goes
            ' through the same text round trip as every later repaint.
            FontName = My_TextBox1.Text
            Size_Text = Convert.ToSingle(My_TextBox2.Text)
            Dim myFNT2 As New Font(FontName, Size_Text, Index_Style)
            Dim FontColor = New SolidBrush(System.Drawing.Color.FromName(My_TextBox3.Text))
            Dim Index_BackColor = New SolidBrush(System.Drawing.Color.FromName(My_TextBox8.Text))
            ' NumericUpDown.Value is Decimal; assigning it to Integer rounds it to a whole pixel
            ' offset.
            Dim NewX As Integer = My_NumericUpDown1.Value
            Dim NewY As Integer = My_NumericUpDown2.Value

            ' Text drawn through CreateGraphics is not kept by the control, so the next repaint of
            ' PictureBox5 replaces it.
            Dim g As Graphics = PictureBox5.CreateGraphics()
            ' When My_CheckBox3 is checked the prefix "de " is put before the caption in both
            ' passes.
            If My_CheckBox3.Checked = True Then
                ' The background-colour copy goes at the origin and the text-colour copy at the
                ' offset, giving a shadow; with offsets 3 and 2 the shadow sits at (0,0) and the
                ' text at (3,2).
                g.DrawString("de " + MyT_TextBox1.Text, myFNT2, Index_BackColor, 0, 0)
                g.DrawString("de " + MyT_TextBox1.Text, myFNT2, FontColor, NewX, NewY)
            Else
                g.DrawString(MyT_TextBox1.Text, myFNT2, Index_BackColor, 0, 0)
                g.DrawString(MyT_TextBox1.Text, myFNT2, FontColor, NewX, NewY)
            End If
            ' Graphics, font and brushes made in this handler are disposed here; an exception
            ' before this point skips these calls.
            g.Dispose()
            myFNT2.Dispose()
            FontColor.Dispose()
            Index_BackColor.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Picks the caption's background colour and stores it in My_TextBox8 as a colour name, which
    ''' both preview paths read through Color.FromName.
    ''' </summary>
    Private Sub My_Button2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles My_Button2.MouseClick
        Try
            Dim result As DialogResult
            result = ColorDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                ' BackColor keeps the exact pick for display, while the text may become a nearby
                ' named colour.
                My_TextBox8.BackColor = ColorDialog1.Color
                ' Color.Name gives a predefined name when the colour is one, and otherwise eight
                ' lowercase hex digits of ARGB, which is the form the table below compares
                ' against.
                My_TextBox8.Text = ColorDialog1.Color.Name
                ' The table maps those hex names to predefined names, because the paint code
                ' rebuilds brushes with Color.FromName. A hex string left unmapped would give an ARGB
                ' value of 0 there, which is transparent, so the last line names any other pick by the
                ' nearest named colour. Once a
                ' row matches, the text is a colour name that no later hex key can match, so at
                ' most one replacement takes effect.
                If My_TextBox8.Text = "ffff8080" Then : My_TextBox8.Text = "Orange" : End If
                If My_TextBox8.Text = "ff804040" Then : My_TextBox8.Text = "SaddleBrown" : End If
                If My_TextBox8.Text = "ff400000" Then : My_TextBox8.Text = "Brown" : End If
                If My_TextBox8.Text = "ffffff80" Then : My_TextBox8.Text = "Yellow" : End If
                If My_TextBox8.Text = "ffff8040" Then : My_TextBox8.Text = "Orange" : End If
                If My_TextBox8.Text = "ffff8000" Then : My_TextBox8.Text = "OrangeRed" : End If
                If My_TextBox8.Text = "ff804000" Then : My_TextBox8.Text = "Brown" : End If
                If My_TextBox8.Text = "ff80ff80" Then : My_TextBox8.Text = "Lime" : End If
                If My_TextBox8.Text = "ff80ff00" Then : My_TextBox8.Text = "LightGreen" : End If
                If My_TextBox8.Text = "ff004000" Then : My_TextBox8.Text = "Black" : End If
                If My_TextBox8.Text = "ff808040" Then : My_TextBox8.Text = "Gray" : End If
                If My_TextBox8.Text = "ff00ff80" Then : My_TextBox8.Text = "MediumSpringGreen" : End If
                If My_TextBox8.Text = "ff00ff40" Then : My_TextBox8.Text = "Lime" : End If
                If My_TextBox8.Text = "ff008040" Then : My_TextBox8.Text = "Teal" : End If
                If My_TextBox8.Text = "ff004040" Then : My_TextBox8.Text = "Black" : End If
                If My_TextBox8.Text = "ff80ffff" Then : My_TextBox8.Text = "Skyblue" : End If
                If My_TextBox8.Text = "ff004080" Then : My_TextBox8.Text = "DarkBlue" : End If
                If My_TextBox8.Text = "ff408080" Then : My_TextBox8.Text = "DarkOliveGreen" : End If
                If My_TextBox8.Text = "ff0080ff" Then : My_TextBox8.Text = "Blue" : End If
                If My_TextBox8.Text = "ff0080c0" Then : My_TextBox8.Text = "DeepSkyBlue" : End If
                If My_TextBox8.Text = "ff8080ff" Then : My_TextBox8.Text = "RoyalBlue" : End If
                If My_TextBox8.Text = "ff000000" Then : My_TextBox8.Text = "Black" : End If
                If My_TextBox8.Text = "ff000040" Then : My_TextBox8.Text = "Black" : End If
                If My_TextBox8.Text = "ffff80c0" Then : My_TextBox8.Text = "Pink" : End If
                If My_TextBox8.Text = "ff8080c0" Then : My_TextBox8.Text = "MediumBlue" : End If
                If My_TextBox8.Text = "ff800040" Then : My_TextBox8.Text = "Maroon" : End If
                If My_TextBox8.Text = "ff400040" Then : My_TextBox8.Text = "Black" : End If
                If My_TextBox8.Text = "ff400040" Then : My_TextBox8.Text = "Black" : End If
                If My_TextBox8.Text = "ffff80ff" Then : My_TextBox8.Text = "Pink" : End If
                If My_TextBox8.Text = "ffff0080" Then : My_TextBox8.Text = "Red" : End If
                If My_TextBox8.Text = "ff8000ff" Then : My_TextBox8.Text = "Purple" : End If
                If My_TextBox8.Text = "ff400080" Then : My_TextBox8.Text = "Purple" : End If
                If Not Color.FromName(My_TextBox8.Text).IsKnownColor Then My_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)
                ' Only PictureBox5 is invalidated, although PictureBox32_Paint also reads
                ' My_TextBox8.
                PictureBox5.Invalidate()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does the same as My_Button2 but fills My_TextBox9, the colour PictureBox32_Paint uses for
    ''' the outline copies in outline mode.
    ''' </summary>
    Private Sub My_Button3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles My_Button3.MouseClick
        Try
            Dim result As DialogResult
            result = ColorDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                ' As with the background button, the swatch keeps the exact pick while the text is
                ' turned into a colour name.
                My_TextBox9.BackColor = ColorDialog1.Color
                My_TextBox9.Text = ColorDialog1.Color.Name
                If My_TextBox9.Text = "ffff8080" Then : My_TextBox9.Text = "Orange" : End If
                If My_TextBox9.Text = "ff804040" Then : My_TextBox9.Text = "SaddleBrown" : End If
                If My_TextBox9.Text = "ff400000" Then : My_TextBox9.Text = "Brown" : End If
                If My_TextBox9.Text = "ffffff80" Then : My_TextBox9.Text = "Yellow" : End If
                If My_TextBox9.Text = "ffff8040" Then : My_TextBox9.Text = "Orange" : End If
                If My_TextBox9.Text = "ffff8000" Then : My_TextBox9.Text = "OrangeRed" : End If
                If My_TextBox9.Text = "ff804000" Then : My_TextBox9.Text = "Brown" : End If
                If My_TextBox9.Text = "ff80ff80" Then : My_TextBox9.Text = "Lime" : End If
                If My_TextBox9.Text = "ff80ff00" Then : My_TextBox9.Text = "LightGreen" : End If
                If My_TextBox9.Text = "ff004000" Then : My_TextBox9.Text = "Black" : End If
                If My_TextBox9.Text = "ff808040" Then : My_TextBox9.Text = "Gray" : End If
                If My_TextBox9.Text = "ff00ff80" Then : My_TextBox9.Text = "MediumSpringGreen" : End If
                If My_TextBox9.Text = "ff00ff40" Then : My_TextBox9.Text = "Lime" : End If
                If My_TextBox9.Text = "ff008040" Then : My_TextBox9.Text = "Teal" : End If
                If My_TextBox9.Text = "ff004040" Then : My_TextBox9.Text = "Black" : End If
                If My_TextBox9.Text = "ff80ffff" Then : My_TextBox9.Text = "Skyblue" : End If
                If My_TextBox9.Text = "ff004080" Then : My_TextBox9.Text = "DarkBlue" : End If
                If My_TextBox9.Text = "ff408080" Then : My_TextBox9.Text = "DarkOliveGreen" : End If
                If My_TextBox9.Text = "ff0080ff" Then : My_TextBox9.Text = "Blue" : End If
                If My_TextBox9.Text = "ff0080c0" Then : My_TextBox9.Text = "DeepSkyBlue" : End If
                If My_TextBox9.Text = "ff8080ff" Then : My_TextBox9.Text = "RoyalBlue" : End If
                If My_TextBox9.Text = "ff000000" Then : My_TextBox9.Text = "Black" : End If
                If My_TextBox9.Text = "ff000040" Then : My_TextBox9.Text = "Black" : End If
                If My_TextBox9.Text = "ffff80c0" Then : My_TextBox9.Text = "Pink" : End If
                If My_TextBox9.Text = "ff8080c0" Then : My_TextBox9.Text = "MediumBlue" : End If
                If My_TextBox9.Text = "ff800040" Then : My_TextBox9.Text = "Maroon" : End If
                If My_TextBox9.Text = "ff400040" Then : My_TextBox9.Text = "Black" : End If
                If My_TextBox9.Text = "ff400040" Then : My_TextBox9.Text = "Black" : End If
                If My_TextBox9.Text = "ffff80ff" Then : My_TextBox9.Text = "Pink" : End If
                If My_TextBox9.Text = "ffff0080" Then : My_TextBox9.Text = "Red" : End If
                If My_TextBox9.Text = "ff8000ff" Then : My_TextBox9.Text = "Purple" : End If
                If My_TextBox9.Text = "ff400080" Then : My_TextBox9.Text = "Purple" : End If
                ' A pick not matched by the table is named by QSLp_ColorName from the dialog
                ' colour, so the text is always meant to be a name Color.FromName accepts.
                If Not Color.FromName(My_TextBox9.Text).IsKnownColor Then My_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)
                PictureBox5.Invalidate()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides PictureBox5 and relabels the check box "ON" in red or "OFF" in black to
    ''' match.
    ''' </summary>
    Private Sub My_CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_CheckBox1.CheckedChanged
        Try
            Dim TB_Text As String
            ' Assigning a Boolean to a String gives "True" or "False".
            TB_Text = My_CheckBox1.Checked
            If TB_Text = "" Then : My_CheckBox1.Checked = True : End If
            If My_CheckBox1.Checked Then
                PictureBox5.Visible = True
                My_CheckBox1.Text = "ON"
                My_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox5.Visible = False
                My_CheckBox1.Text = "OFF"
                My_CheckBox1.ForeColor = Color.Black
            End If
            ' Both PictureBox5 and PictureBox1 are invalidated so they repaint with the new state.
            PictureBox5.Invalidate()
            PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Picks the PictureBox32 drawing mode. Checked means outline mode, which uses
    ''' My_NumericUpDown3 and 4; unchecked means shadow mode, which uses 1 and 2. The pair in use is
    ''' shown with a yellow background.
    ''' </summary>
    Private Sub My_CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_CheckBox2.CheckedChanged
        Try
            If My_CheckBox2.Checked Then
                My_NumericUpDown3.BackColor = Color.Yellow
                My_NumericUpDown4.BackColor = Color.Yellow

                My_NumericUpDown1.BackColor = SystemColors.Window
                My_NumericUpDown2.BackColor = SystemColors.Window
            Else
                My_NumericUpDown1.BackColor = Color.Yellow
                My_NumericUpDown2.BackColor = Color.Yellow

                My_NumericUpDown3.BackColor = SystemColors.Window
                My_NumericUpDown4.BackColor = SystemColors.Window
            End If
            ' PictureBox32_Paint tests My_CheckBox2 on each paint, so this repaint is what
            ' switches the mode on screen.
            PictureBox5.Invalidate()
            PictureBox32.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns the "de " prefix used by the font button on or off; the label stays "de " and only its
    ''' colour, red or black, shows the state.
    ''' </summary>
    Private Sub My_CheckBox3_MouseClick(sender As Object, e As MouseEventArgs) Handles My_CheckBox3.MouseClick
        Try
            Dim TB_Text As String
            TB_Text = My_CheckBox3.Checked
            If TB_Text = "" Then : My_CheckBox3.Checked = True : End If
            If My_CheckBox3.Checked Then
                My_CheckBox3.Text = "de "
                My_CheckBox3.ForeColor = Color.Red
            Else
                My_CheckBox3.Checked = False
                My_CheckBox3.Text = "de "
                My_CheckBox3.ForeColor = Color.Black
            End If
        Catch ex As Exception
            ' If anything above throws, the prefix is turned on and the label set to "de" without
            ' the trailing space.
            My_CheckBox3.Checked = True
            My_CheckBox3.Text = "de"
            My_CheckBox3.ForeColor = Color.Red
        End Try
        ' This runs after the Try as well as after the Catch, so PictureBox5 is repainted either
        ' way.
        PictureBox5.Invalidate()
    End Sub
    ''' <summary>
    ''' Shows or hides PictureBox32. The same flag decides in PictureBox32_Paint whether the
    ''' shadow-mode text is drawn and whether the box is resized to fit the text.
    ''' </summary>
    Private Sub My_CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_CheckBox4.CheckedChanged
        Try
            Dim TB_Text As String
            TB_Text = My_CheckBox4.Checked
            If TB_Text = "" Then : My_CheckBox4.Checked = False : End If
            If My_CheckBox4.Checked Then
                PictureBox32.Visible = True
                My_CheckBox4.Text = "ON"
                My_CheckBox4.ForeColor = Color.Red
            Else
                PictureBox32.Visible = False
                My_CheckBox4.Text = "OFF"
                My_CheckBox4.ForeColor = Color.Black
            End If
            PictureBox32.Invalidate()
        Catch ex As Exception
            ' On an exception the preview is forced off, and the label "OFF -" marks that this
            ' path ran.
            My_CheckBox4.Checked = False
            PictureBox32.Visible = False
            My_CheckBox4.Text = "OFF -"
            My_CheckBox4.ForeColor = Color.Black
        End Try
    End Sub
    ''' <summary>
    ''' Each offset control repaints both previews, so PictureBox32 follows the value as it changes.
    ''' </summary>
    Private Sub My_NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_NumericUpDown1.ValueChanged
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub
    Private Sub My_NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_NumericUpDown2.ValueChanged
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub
    Private Sub My_NumericUpDown3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_NumericUpDown3.ValueChanged
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub
    Private Sub My_NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My_NumericUpDown4.ValueChanged
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub
    ''' <summary>
    ''' Repaints PictureBox5 after each key release in its caption box.
    ''' </summary>
    Private Sub MyT_TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyT_TextBox1.KeyUp
        PictureBox5.Invalidate()
    End Sub
    ''' <summary>
    ''' Redraws the PictureBox32 caption from the text boxes on each paint and then sizes the box to
    ''' fit the text. A parse or font error skips the rest of the handler, including the resize.
    ''' </summary>
    Private Sub PictureBox32_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox32.Paint
        Try
            Dim FontName As String
            Dim Size_Text As Single
            Dim Index_Style As FontStyle
            Index_Style = FontStyle.Regular
            If My_TextBox4.Text = "True" Then
                Index_Style = Index_Style Or FontStyle.Bold
            Else
                Index_Style = Index_Style And (Not FontStyle.Bold)
            End If
            If My_TextBox5.Text = "True" Then
                Index_Style = Index_Style Or FontStyle.Italic
            Else
                Index_Style = Index_Style And (Not FontStyle.Italic)
            End If
            If My_TextBox6.Text = "True" Then
                Index_Style = Index_Style Or FontStyle.Underline
            Else
                Index_Style = Index_Style And (Not FontStyle.Underline)
            End If
            FontName = My_TextBox1.Text
            Size_Text = Convert.ToSingle(My_TextBox2.Text)
            Dim myFNT As New Font(FontName, Size_Text, Index_Style)
            Dim FontColor = New SolidBrush(System.Drawing.Color.FromName(My_TextBox3.Text))
            ' The background brush is built in both modes but drawn only in shadow mode; outline
            ' mode draws the surround with My_TextBox9's colour.
            Dim Index_BackColor = New SolidBrush(System.Drawing.Color.FromName(My_TextBox8.Text))
            ' Shadow mode works like the font button's pass, offset by My_NumericUpDown1 and 2,
            ' and draws only while My_CheckBox4 is checked.
            If Not My_CheckBox2.Checked Then
                Dim NewX As Integer = My_NumericUpDown1.Value
                Dim NewY As Integer = My_NumericUpDown2.Value
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias
                If My_CheckBox4.Checked Then
                    e.Graphics.DrawString(MyT_TextBox2.Text, myFNT, Index_BackColor, 0, 0)
                    e.Graphics.DrawString(MyT_TextBox2.Text, myFNT, FontColor, NewX, NewY)
                End If
            Else
                ' Outline mode draws from a base point of (2,2) so that copies at small negative
                ' offsets still fall inside the box.
                Dim Iks As Integer = 2
                Dim Igrek As Integer = 2
                Dim Index_BackColor2 = New SolidBrush(System.Drawing.Color.FromName(My_TextBox9.Text))
                Dim NewX As Integer = My_NumericUpDown3.Value
                Dim NewY As Integer = My_NumericUpDown4.Value
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias
                Using MyFont2 As New Font(FontName, Size_Text, Index_Style)
                    ' Both loops run from -NewX to NewX, so My_NumericUpDown3 sets the outline
                    ' radius on both axes and one paint draws (2N+1)^2 copies; with N=1 that is 9
                    ' copies at x and y from 1 to 3, and with N=5 it is 121.
                    For xi As Integer = -NewX To NewX
                        For yi As Integer = -NewX To NewX
                            e.Graphics.DrawString(MyT_TextBox2.Text, MyFont2, Index_BackColor2, Iks + xi, Igrek + yi)
                        Next
                    Next
                    ' The text-colour copy goes on top at the base point moved diagonally by
                    ' My_NumericUpDown4; with a value of 0 it sits at (2,2), the centre of the
                    ' outline.
                    e.Graphics.DrawString(MyT_TextBox2.Text, MyFont2, FontColor, Iks + NewY, Igrek + NewY)
                End Using
                Index_BackColor2.Dispose()
            End If

            ' The measuring font uses the same style as the drawn text, so bold or italic text is
            ' measured at its real width.
            Dim myFNT2 As New Font(FontName, Size_Text, Index_Style)
            Dim objBitmap As Bitmap
            Dim objString As StringFormat
            Dim objGraphic As Graphics
            Dim Velikost_XY As Integer
            ' A 580-pixel square bitmap gives a scratch surface to measure on, and the same 580 is
            ' used as the wrap width when measuring.
            Velikost_XY = 580
            objBitmap = New Bitmap(Velikost_XY, Velikost_XY)
            objString = New StringFormat
            'Zapišemo v test UP
            objGraphic = Graphics.FromImage(objBitmap)
            ' Text drawn on the scratch bitmap is never shown; the bitmap is disposed a few lines
            ' down.
            objGraphic.DrawString(MyT_TextBox2.Text, myFNT2, Brushes.Black, 0, 0, objString)

            ' MeasureString wraps at 580 pixels, so a long caption gets a taller size instead of a
            ' wider one.
            Dim oSize As SizeF = objGraphic.MeasureString(MyT_TextBox2.Text, myFNT2, Velikost_XY, objString)
            objGraphic.Dispose()
            objBitmap.Dispose()
            objString.Dispose()
            myFNT2.Dispose()
            myFNT.Dispose()
            FontColor.Dispose()
            Index_BackColor.Dispose()
            ' The box is resized only while the preview is on. The margins add 10 pixels of width
            ' and 5 of height; a measure of 120.4 by 25.2 gives a width of 130 and a height of 30
            ' after rounding.
            If My_CheckBox4.Checked Then
                PictureBox32.Width = CInt(oSize.Width + 10)
                PictureBox32.Height = (oSize.Height + 5)
            End If
            ' BringToFront keeps the caption box above the form's other controls.
            PictureBox32.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' While the left button is held, PictureBox32 follows the cursor so it can be dragged.
    ''' </summary>
    Private Sub PictureBox32_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox32.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The cursor is turned into form client coordinates, then PictureBox32_NewSize is
                ' subtracted to set the box's top-left corner.
                CType(sender, PictureBox).Location = PointToClient(System.Windows.Forms.Cursor.Position) - PictureBox32_NewSize
                ' The new location is copied to Pic32X and Pic32Y each time the mouse moves.
                Pic32X = PictureBox32.Location.X
                Pic32Y = PictureBox32.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Repaints PictureBox1 and PictureBox32 after each key release, since both use this caption
    ''' text.
    ''' </summary>
    Private Sub MyT_TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyT_TextBox2.KeyUp
        PictureBox1.Invalidate()
        PictureBox32.Invalidate()
    End Sub
    ''' <summary>
    ''' Selects the whole caption on click, so typing replaces it.
    ''' </summary>
    Private Sub MyT_TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyT_TextBox2.MouseClick
        MyT_TextBox2.SelectAll()
    End Sub

#Region "Designere"

#End Region

End Class
