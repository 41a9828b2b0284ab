' Lets the user style free text and preview it on two picture boxes, keeping every setting as text
' in the F1_ and F2_ text boxes. Font name and size are stored as text, bold, italic and underline
' as the strings "True" or "False", and colours as names read back with Color.FromName. Button30
' runs a FontDialog, writes the choice back into the F1_ boxes and draws a preview straight onto
' PictureBox38; the colour buttons, check boxes and up-down controls only change settings and call
' Invalidate, so the new values show at the next paint. PictureBox39 rebuilds its font and brushes
' from the F2_ boxes on every Paint, draws either a shadowed or an outlined string, resizes itself
' to the measured text, and can be dragged with the left mouse button. Most handlers swallow every
' exception, so bad input such as a non-numeric size leaves the display unchanged instead of
' raising an error.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a FontDialog set to the current F1_ settings. The three style flags are rebuilt from
    ''' their boxes, and only the exact text "True" turns a flag on, so "true" in lower case counts
    ''' as off.
    ''' </summary>
    Private Sub Button30_MouseClick(sender As Object, e As MouseEventArgs) Handles Button30.MouseClick
        Try
            Dim MyfontStyle As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular
            Dim FName As String = F1_TextBox1.Text
            ' Convert.ToSingle throws on empty or non-numeric text, and a size of zero or less
            ' makes the Font constructor throw; either way the Catch ends the handler silently and
            ' no dialog opens.
            Dim FSize As Single = Convert.ToSingle(F1_TextBox2.Text)
            Dim FColor As String = F1_TextBox3.Text
            If F1_TextBox4.Text = "True" Then
                MyfontStyle = MyfontStyle Or FontStyle.Bold
            Else : MyfontStyle = MyfontStyle And Not FontStyle.Bold
            End If
            If F1_TextBox5.Text = "True" Then
                MyfontStyle = MyfontStyle Or FontStyle.Italic
            Else : MyfontStyle = MyfontStyle And Not FontStyle.Italic
            End If
            If F1_TextBox6.Text = "True" Then
                MyfontStyle = MyfontStyle Or FontStyle.Underline
            Else : MyfontStyle = MyfontStyle And Not FontStyle.Underline
            End If
            Dim ex As New System.Drawing.Font(FName, FSize, MyfontStyle)
            Dim font As FontDialog = New FontDialog
            font.Font = ex
            'select color
            font.Color = Color.FromName(FColor)
            font.ShowColor = True
            ' Cancelling leaves every F1_ box and the preview as they were.
            If font.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ex = font.Font
            F1_TextBox1.Text = ex.Name
            F1_TextBox2.Text = ex.Size.ToString
            ' The style boxes are rewritten from the dialog's style bits; e.g. a Bold Italic pick
            ' sets boxes 4 and 5 to "True" and box 6 to "False".
            If (ex.Style And FontStyle.Bold) = FontStyle.Bold Then
                F1_TextBox4.Text = "True"
                MyfontStyle = MyfontStyle Or FontStyle.Bold
            Else : F1_TextBox4.Text = "False"
                MyfontStyle = MyfontStyle And Not FontStyle.Bold
            End If
            If (ex.Style And FontStyle.Italic) = FontStyle.Italic Then
                F1_TextBox5.Text = "True"
                MyfontStyle = MyfontStyle Or FontStyle.Italic
            Else : F1_TextBox5.Text = "False"
                MyfontStyle = MyfontStyle And Not FontStyle.Italic
            End If
            If (ex.Style And FontStyle.Underline) = FontStyle.Underline Then
                F1_TextBox6.Text = "True"
                MyfontStyle = MyfontStyle Or FontStyle.Underline
            Else : F1_TextBox6.Text = "False"
                MyfontStyle = MyfontStyle And Not FontStyle.Underline
            End If
            ' Taking the style whole from the dialog font makes F1_TextBox7 show the enum text of
            ' the flags, e.g. "Bold, Italic", or "Regular" when none is set.
            MyfontStyle = ex.Style
            F1_TextBox7.Text = MyfontStyle.ToString()
            ' The dialog colour's Name goes in as is, so a colour without a known name is stored
            ' as its hex text.
            F1_TextBox3.Text = font.Color.Name
            F1_TextBox3.BackColor = font.Color
            'Ad
            PictureBox38.Image = Nothing
            ' The preview font is rebuilt from the boxes just written, so it matches what the
            ' dialog returned.
            FName = F1_TextBox1.Text
            FSize = Convert.ToSingle(F1_TextBox2.Text)
            Dim Fa As New System.Drawing.Font(FName, FSize, MyfontStyle)
            Dim bTextfrontColor As SolidBrush = New SolidBrush(Color.FromName(F1_TextBox3.Text))
            Dim bTextbackColor As SolidBrush = New SolidBrush(Color.FromName(F1_TextBox8.Text))
            Dim strADx As Integer = Convert.ToInt32(F1_NumericUpDown1.Value)
            Dim strADy As Integer = Convert.ToInt32(F1_NumericUpDown2.Value)
            ' Drawing made through CreateGraphics is not kept, so the next repaint of PictureBox38
            ' draws over this preview.
            Dim gr1 As Graphics = PictureBox38.CreateGraphics()
            ' Back-colour text goes down first at the origin and front-colour text on top at the
            ' up-down offset; offsets 2 and 3 put the front text 2 px right and 3 px down, leaving
            ' the back colour showing as a shadow.
            gr1.DrawString(Free_TextBox1.Text, Fa, bTextbackColor, 0, 0)
            gr1.DrawString(Free_TextBox1.Text, Fa, bTextfrontColor, strADx, strADy)
            gr1.Dispose()
            Fa.Dispose()
            bTextfrontColor.Dispose()
            bTextbackColor.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Picks the colour stored in F1_TextBox8, which Button30 reads as its back brush. The box
    ''' shows the exact pick in BackColor, while its Text holds a name that Color.FromName can read
    ''' back.
    ''' </summary>
    Private Sub Button29_MouseClick(sender As Object, e As MouseEventArgs) Handles Button29.MouseClick
        Try
            Dim colord As DialogResult
            colord = ColorDialog1.ShowDialog()
            If colord = Windows.Forms.DialogResult.OK Then
                F1_TextBox8.BackColor = ColorDialog1.Color
                F1_TextBox8.Text = ColorDialog1.Color.Name
                ' ColorDialog gives Color.Name as a hex ARGB string for colours without a known
                ' name, and Color.FromName would not turn that text back into the picked colour.
                ' Each listed value is replaced with a named colour, so the box's text stays
                ' usable for brushes. Colours not listed take the nearest named colour, while BackColor still
                ' shows the exact pick.
                If F1_TextBox8.Text = "ffff8080" Then F1_TextBox8.Text = "Orange"
                If F1_TextBox8.Text = "ff804040" Then F1_TextBox8.Text = "SaddleBrown"
                If F1_TextBox8.Text = "ff400000" Then F1_TextBox8.Text = "Brown"
                If F1_TextBox8.Text = "ffffff80" Then F1_TextBox8.Text = "Yellow"
                If F1_TextBox8.Text = "ffff8040" Then F1_TextBox8.Text = "Orange"
                If F1_TextBox8.Text = "ffff8000" Then F1_TextBox8.Text = "OrangeRed"
                If F1_TextBox8.Text = "ff804000" Then F1_TextBox8.Text = "Brown"
                If F1_TextBox8.Text = "ff80ff80" Then F1_TextBox8.Text = "Lime"
                If F1_TextBox8.Text = "ff80ff00" Then F1_TextBox8.Text = "LightGreen"
                If F1_TextBox8.Text = "ff004000" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff808040" Then F1_TextBox8.Text = "Gray"
                If F1_TextBox8.Text = "ff00ff80" Then F1_TextBox8.Text = "MediumSpringGreen"
                If F1_TextBox8.Text = "ff00ff40" Then F1_TextBox8.Text = "Lime"
                If F1_TextBox8.Text = "ff008040" Then F1_TextBox8.Text = "Teal"
                If F1_TextBox8.Text = "ff004040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff80ffff" Then F1_TextBox8.Text = "Skyblue"
                If F1_TextBox8.Text = "ff004080" Then F1_TextBox8.Text = "DarkBlue"
                If F1_TextBox8.Text = "ff408080" Then F1_TextBox8.Text = "DarkOliveGreen"
                If F1_TextBox8.Text = "ff0080ff" Then F1_TextBox8.Text = "Blue"
                If F1_TextBox8.Text = "ff0080c0" Then F1_TextBox8.Text = "DeepSkyBlue"
                If F1_TextBox8.Text = "ff8080ff" Then F1_TextBox8.Text = "RoyalBlue"
                If F1_TextBox8.Text = "ff000000" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff000040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ffff80c0" Then F1_TextBox8.Text = "Pink"
                If F1_TextBox8.Text = "ff8080c0" Then F1_TextBox8.Text = "MediumBlue"
                If F1_TextBox8.Text = "ff800040" Then F1_TextBox8.Text = "Maroon"
                If F1_TextBox8.Text = "ff400040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff400040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ffff80ff" Then F1_TextBox8.Text = "Pink"
                If F1_TextBox8.Text = "ffff0080" Then F1_TextBox8.Text = "Red"
                If F1_TextBox8.Text = "ff8000ff" Then F1_TextBox8.Text = "Purple"
                If F1_TextBox8.Text = "ff400080" Then F1_TextBox8.Text = "Purple"
                ' Any text that is still not a known colour name after the table is replaced by
                ' what QSLp_ColorName returns for the picked colour.
                If Not Color.FromName(F1_TextBox8.Text).IsKnownColor Then F1_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            ' Only requests a repaint, so the new colour shows once PictureBox38 paints again.
            PictureBox38.Invalidate()


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses the same pick and name table as Button29, but for F1_TextBox9. The two lists are kept
    ''' in step by hand, so a change to one belongs in the other.
    ''' </summary>
    Private Sub Button67_MouseClick(sender As Object, e As MouseEventArgs) Handles Button67.MouseClick
        Try
            Dim colord As DialogResult
            colord = ColorDialog1.ShowDialog()
            If colord = Windows.Forms.DialogResult.OK Then
                F1_TextBox9.BackColor = ColorDialog1.Color
                F1_TextBox9.Text = ColorDialog1.Color.Name
                If F1_TextBox9.Text = "ffff8080" Then F1_TextBox9.Text = "Orange"
                If F1_TextBox9.Text = "ff804040" Then F1_TextBox9.Text = "SaddleBrown"
                If F1_TextBox9.Text = "ff400000" Then F1_TextBox9.Text = "Brown"
                If F1_TextBox9.Text = "ffffff80" Then F1_TextBox9.Text = "Yellow"
                If F1_TextBox9.Text = "ffff8040" Then F1_TextBox9.Text = "Orange"
                If F1_TextBox9.Text = "ffff8000" Then F1_TextBox9.Text = "OrangeRed"
                If F1_TextBox9.Text = "ff804000" Then F1_TextBox9.Text = "Brown"
                If F1_TextBox9.Text = "ff80ff80" Then F1_TextBox9.Text = "Lime"
                If F1_TextBox9.Text = "ff80ff00" Then F1_TextBox9.Text = "LightGreen"
                If F1_TextBox9.Text = "ff004000" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff808040" Then F1_TextBox9.Text = "Gray"
                If F1_TextBox9.Text = "ff00ff80" Then F1_TextBox9.Text = "MediumSpringGreen"
                If F1_TextBox9.Text = "ff00ff40" Then F1_TextBox9.Text = "Lime"
                If F1_TextBox9.Text = "ff008040" Then F1_TextBox9.Text = "Teal"
                If F1_TextBox9.Text = "ff004040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff80ffff" Then F1_TextBox9.Text = "Skyblue"
                If F1_TextBox9.Text = "ff004080" Then F1_TextBox9.Text = "DarkBlue"
                If F1_TextBox9.Text = "ff408080" Then F1_TextBox9.Text = "DarkOliveGreen"
                If F1_TextBox9.Text = "ff0080ff" Then F1_TextBox9.Text = "Blue"
                If F1_TextBox9.Text = "ff0080c0" Then F1_TextBox9.Text = "DeepSkyBlue"
                If F1_TextBox9.Text = "ff8080ff" Then F1_TextBox9.Text = "RoyalBlue"
                If F1_TextBox9.Text = "ff000000" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff000040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ffff80c0" Then F1_TextBox9.Text = "Pink"
                If F1_TextBox9.Text = "ff8080c0" Then F1_TextBox9.Text = "MediumBlue"
                If F1_TextBox9.Text = "ff800040" Then F1_TextBox9.Text = "Maroon"
                If F1_TextBox9.Text = "ff400040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff400040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ffff80ff" Then F1_TextBox9.Text = "Pink"
                If F1_TextBox9.Text = "ffff0080" Then F1_TextBox9.Text = "Red"
                If F1_TextBox9.Text = "ff8000ff" Then F1_TextBox9.Text = "Purple"
                If F1_TextBox9.Text = "ff400080" Then F1_TextBox9.Text = "Purple"
                If Not Color.FromName(F1_TextBox9.Text).IsKnownColor Then F1_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            PictureBox38.Invalidate()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides PictureBox38 and labels the check box ON in red or OFF in black.
    ''' </summary>
    Private Sub F1_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles F1_CheckBox1.CheckedChanged
        Try
            Dim strCheck As String = CStr(F1_CheckBox1.Checked)
            If strCheck = "" Then F1_CheckBox1.Checked = False 'else do nothing
            If F1_CheckBox1.Checked = True Then
                PictureBox38.Visible = True
                F1_CheckBox1.Text = "ON"
                F1_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox38.Visible = False
                F1_CheckBox1.Text = "OFF"
                F1_CheckBox1.ForeColor = Color.Black
            End If
        Catch ex As Exception
            ' On any failure the control falls back to the off state. Setting Checked from True to
            ' False raises CheckedChanged again, and that second call takes the normal Else path.
            F1_CheckBox1.Checked = False
            PictureBox38.Visible = False
            F1_CheckBox1.Text = "OFF"
            F1_CheckBox1.ForeColor = Color.Black
        End Try
    End Sub

    ''' <summary>
    ''' Two pairs of up-downs share the positions (160, 59) and (197, 59), and only one pair is
    ''' visible at a time: checked shows 3 and 4, unchecked shows 1 and 2.
    ''' </summary>
    Private Sub F1_CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles F1_CheckBox2.CheckedChanged
        Try
            If F1_CheckBox2.Checked = True Then
                F1_NumericUpDown3.Location = New Drawing.Point(160, 59)
                F1_NumericUpDown4.Location = New Drawing.Point(197, 59)
                F1_NumericUpDown3.Visible = True
                F1_NumericUpDown4.Visible = True
                F1_NumericUpDown1.Visible = False
                F1_NumericUpDown2.Visible = False
            Else
                F1_NumericUpDown1.Location = New Drawing.Point(160, 59)
                F1_NumericUpDown2.Location = New Drawing.Point(197, 59)
                F1_NumericUpDown1.Visible = True
                F1_NumericUpDown2.Visible = True
                F1_NumericUpDown3.Visible = False
                F1_NumericUpDown4.Visible = False
            End If
            PictureBox38.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each of the four up-down handlers only asks PictureBox38 to repaint, so a new value takes
    ''' effect at its next paint.
    ''' </summary>
    Private Sub F1_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles F1_NumericUpDown1.ValueChanged
        Try
            PictureBox38.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F1_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles F1_NumericUpDown2.ValueChanged
        Try
            PictureBox38.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F1_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles F1_NumericUpDown3.ValueChanged
        Try
            PictureBox38.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub F1_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles F1_NumericUpDown4.ValueChanged
        Try
            PictureBox38.Invalidate()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each key release in Free_TextBox1 asks PictureBox1 to repaint.
    ''' </summary>
    Private Sub TextBox134_KeyUp(sender As Object, e As KeyEventArgs) Handles Free_TextBox1.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Rebuilds the font and brushes from the F2_ boxes on every paint, so any edit followed by an
    ''' Invalidate shows up with no cached state. A bad size or font argument throws, and the Catch
    ''' leaves the box unpainted.
    ''' </summary>
    Private Sub PictureBox39_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox39.Paint

        Try

            Dim MyfontStyle As System.Drawing.FontStyle = System.Drawing.FontStyle.Regular

            ' As in Button30, only the exact text "True" turns a style on.
            If F2_TextBox4.Text = "True" Then
                MyfontStyle = MyfontStyle Or FontStyle.Bold
            Else : MyfontStyle = MyfontStyle And Not FontStyle.Bold
            End If
            If F2_TextBox5.Text = "True" Then
                MyfontStyle = MyfontStyle Or FontStyle.Italic
            Else : MyfontStyle = MyfontStyle And Not FontStyle.Italic
            End If
            If F2_TextBox6.Text = "True" Then
                MyfontStyle = MyfontStyle Or FontStyle.Underline
            Else : MyfontStyle = MyfontStyle And Not FontStyle.Underline
            End If

            Dim FName As String = F2_TextBox1.Text
            Dim FSize As Single = Convert.ToSingle(F2_TextBox2.Text)
            Dim myFont As New System.Drawing.Font(FName, FSize, MyfontStyle)


            ' Colour names are resolved with Color.FromName, so text that is not a known name
            ' gives a colour that is not a known colour, as in Button30.
            Dim bTextfrontColor As SolidBrush = New SolidBrush(Color.FromName(F2_TextBox3.Text))
            Dim bTextbackColor As SolidBrush = New SolidBrush(Color.FromName(F2_TextBox8.Text))

            ' Unchecked gives shadow mode, with the same layout as Button30's preview: back colour
            ' at the origin and front colour at the F2_NumericUpDown1/2 offset.
            If Not F2_CheckBox2.Checked = True Then
                Dim strADx As Integer = Convert.ToInt32(F2_NumericUpDown1.Value)
                Dim strADy As Integer = Convert.ToInt32(F2_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(Free_TextBox2.Text, myFont, bTextbackColor, 0, 0)
                e.Graphics.DrawString(Free_TextBox2.Text, myFont, bTextfrontColor, strADx, strADy)
            Else
                ' Checked gives outline mode from a fixed origin of (2, 2), so an outline up to 2
                ' px wide still starts inside the left and top edges; with 2 the leftmost stamp
                ' lands at x = 0.
                Dim strADx As Integer = 2
                Dim strADy As Integer = 2
                ' The outline colour comes from F2_TextBox9, the box Button67's counterpart would
                ' fill for this preview set.
                Dim bBackgroundColor As SolidBrush = New SolidBrush(Color.FromName(F2_TextBox9.Text))
                Dim strAtx As Integer = Convert.ToInt32(F2_NumericUpDown3.Value)
                Dim strAty As Integer = Convert.ToInt32(F2_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using BackgroundText As New System.Drawing.Font(FName, FSize, MyfontStyle)
                    ' The outline colour is stamped at every offset in a square of half-width t =
                    ' F2_NumericUpDown3, (2t+1)² draws in all: t = 1 gives 9 and t = 2 gives 25. A
                    ' negative t makes the start exceed the end, so no outline is drawn.
                    For m As Integer = -strAtx To strAtx
                        For n As Integer = -strAtx To strAtx
                            e.Graphics.DrawString(Free_TextBox2.Text, BackgroundText, bBackgroundColor, strADx + m, strADy + n)
                        Next
                    Next
                    ' The front text is drawn last, on top of the outline, and shifted by
                    ' F2_NumericUpDown4 on both axes; a value of 1 puts it at (3, 3).
                    e.Graphics.DrawString(Free_TextBox2.Text, BackgroundText, bTextfrontColor, strADx + strAty, strADy + strAty)
                End Using
                bBackgroundColor.Dispose()
            End If
            myFont.Dispose()
            bTextfrontColor.Dispose()
            bTextbackColor.Dispose()

            ' The box is sized from a measurement that uses the font name, size and style, plus a 3
            ' px margin. A wide outline can take more room than this.
            Dim f As Font = New Font(FName, FSize, MyfontStyle) ' フォント
            ' The bitmap exists only to give a Graphics to measure with, and it is disposed at
            ' once.
            Dim bmp As New Bitmap(580, 580)    '仮画像
            Dim fmt As New StringFormat() '文字フォーマット
            '文字列描画幅
            Dim w As Integer = 580
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.DrawString(Free_TextBox2.Text, f, Brushes.Black, 0, 0, fmt)

            ' The 580 px layout width makes longer text wrap, so very long text grows the measured
            ' height by lines instead of widening past 580.
            Dim MyStringSize As SizeF = g.MeasureString(Free_TextBox2.Text, f, w, fmt)
            g.Dispose()
            bmp.Dispose()
            f.Dispose()
            fmt.Dispose()

            ' CInt rounds the measured size plus the margin; a measured 120.4 by 30.6 becomes 123
            ' by 34. BringToFront keeps the box above any controls it overlaps.
            PictureBox39.Width = CInt(MyStringSize.Width + 3)
            PictureBox39.Height = CInt(MyStringSize.Height + 3)
            PictureBox39.BringToFront()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' During a left-button drag the box's top-left is set to the cursor position less the
    ''' PictureBox39_NewSize offset. PointToClient here is the form's, so the position is in the
    ''' form's client coordinates, and the result is saved in Pic39X and Pic39Y.
    ''' </summary>
    Private Sub PictureBox39_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox39.MouseMove
        If e.Button = MouseButtons.Left Then
            Try
                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox39_NewSize
                Pic39X = PictureBox39.Location.X
                Pic39Y = PictureBox39.Location.Y
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Switches TabControl1 to its third tab (index 2, counting from zero) and colours GroupBox31
    ''' pink. It has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub Pic39a_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 2
        GroupBox31.BackColor = Color.Pink
    End Sub
End Class
