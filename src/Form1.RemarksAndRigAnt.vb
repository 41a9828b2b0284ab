' Handles the remark and rig-text controls of the main form: colour pickers, an ON/OFF switch,
' three source boxes that decide what TextBox15 shows, position spinners, and the painting of
' TextBox114's text into PictureBox26. TextBox15 takes its text from TextBox109, TextBox111 or
' TextBox121, depending on which of Rem_CheckBox3, 4 or 5 is checked, and Button35 copies
' TextBox15 back into TextBox121. Most handlers end by invalidating PictureBox24 and PictureBox25
' so they repaint with the new settings. Exceptions are caught and dropped, so a failure partway
' leaves earlier changes in place and reports nothing.
Option Explicit On
Imports TKMP
Imports System.IO.Ports
Imports System.Security.AccessControl
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick a colour for Rem_TextBox8, which shows it as its background and a colour
    ''' name as its text. A pick whose Name is already a known colour, such as "Red", passes every
    ''' test below unchanged. A hex name in the table becomes a known name, for example "ff80ff80"
    ''' becomes "Lime", so QSLp_ColorName is not called.
    ''' </summary>
    Private Sub Button55_MouseClick(sender As Object, e As MouseEventArgs) Handles Button55.MouseClick
        Dim MyDialogResult As DialogResult
        Try
            ' If the dialog is cancelled, the text and background stay as they were.
            MyDialogResult = ColorDialog1.ShowDialog()
            If MyDialogResult = Windows.Forms.DialogResult.OK Then
                Rem_TextBox8.BackColor = ColorDialog1.Color
                Rem_TextBox8.Text = ColorDialog1.Color.Name
                ' Color.Name gives a known colour's name, or eight hex digits for any other pick.
                ' These lines swap some hex names for readable names. Unlisted picks take the
                ' nearest named colour. A replacement name never matches a later hex test, so only one swap
                ' applies.
                If Rem_TextBox8.Text = "ffff8080" Then Rem_TextBox8.Text = "Orange"
                If Rem_TextBox8.Text = "ff804040" Then Rem_TextBox8.Text = "SaddleBrown"
                If Rem_TextBox8.Text = "ff400000" Then Rem_TextBox8.Text = "Brown"
                If Rem_TextBox8.Text = "ffffff80" Then Rem_TextBox8.Text = "Yellow"
                If Rem_TextBox8.Text = "ffff8040" Then Rem_TextBox8.Text = "Orange"
                If Rem_TextBox8.Text = "ffff8000" Then Rem_TextBox8.Text = "OrangeRed"
                If Rem_TextBox8.Text = "ff804000" Then Rem_TextBox8.Text = "Brown"
                If Rem_TextBox8.Text = "ff80ff80" Then Rem_TextBox8.Text = "Lime"
                If Rem_TextBox8.Text = "ff80ff00" Then Rem_TextBox8.Text = "LightGreen"
                If Rem_TextBox8.Text = "ff004000" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff808040" Then Rem_TextBox8.Text = "Gray"
                If Rem_TextBox8.Text = "ff00ff80" Then Rem_TextBox8.Text = "MediumSpringGreen"
                If Rem_TextBox8.Text = "ff00ff40" Then Rem_TextBox8.Text = "Lime"
                If Rem_TextBox8.Text = "ff008040" Then Rem_TextBox8.Text = "Teal"
                If Rem_TextBox8.Text = "ff004040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff80ffff" Then Rem_TextBox8.Text = "Skyblue"
                If Rem_TextBox8.Text = "ff004080" Then Rem_TextBox8.Text = "DarkBlue"
                If Rem_TextBox8.Text = "ff408080" Then Rem_TextBox8.Text = "DarkOliveGreen"
                If Rem_TextBox8.Text = "ff0080ff" Then Rem_TextBox8.Text = "Blue"
                If Rem_TextBox8.Text = "ff0080c0" Then Rem_TextBox8.Text = "DeepSkyBlue"
                If Rem_TextBox8.Text = "ff8080ff" Then Rem_TextBox8.Text = "RoyalBlue"
                If Rem_TextBox8.Text = "ff000000" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff000040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ffff80c0" Then Rem_TextBox8.Text = "Pink"
                If Rem_TextBox8.Text = "ff8080c0" Then Rem_TextBox8.Text = "MediumBlue"
                If Rem_TextBox8.Text = "ff800040" Then Rem_TextBox8.Text = "Maroon"
                If Rem_TextBox8.Text = "ff400040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff400040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ffff80ff" Then Rem_TextBox8.Text = "Pink"
                If Rem_TextBox8.Text = "ffff0080" Then Rem_TextBox8.Text = "Red"
                If Rem_TextBox8.Text = "ff8000ff" Then Rem_TextBox8.Text = "Purple"
                If Rem_TextBox8.Text = "ff400080" Then Rem_TextBox8.Text = "Purple"
                ' Color.FromName gives IsKnownColor False for any name it does not recognise,
                ' which covers every hex string not swapped above.
                If Not Color.FromName(Rem_TextBox8.Text).IsKnownColor Then Rem_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)
            End If


            ' This repaint runs whether or not the dialog was confirmed.
            PictureBox24.Invalidate()

            PictureBox25.Invalidate()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as Button55 for Rem_TextBox9, with the same table in the same order. An edit
    ''' to one table should be made in both so the two boxes name colours alike.
    ''' </summary>
    Private Sub Button71_MouseClick(sender As Object, e As MouseEventArgs) Handles Button71.MouseClick
        Dim MyDialogResult As DialogResult
        Try
            MyDialogResult = ColorDialog1.ShowDialog()
            If MyDialogResult = Windows.Forms.DialogResult.OK Then
                Rem_TextBox9.BackColor = ColorDialog1.Color
                Rem_TextBox9.Text = ColorDialog1.Color.Name
                If Rem_TextBox9.Text = "ffff8080" Then Rem_TextBox9.Text = "Orange"
                If Rem_TextBox9.Text = "ff804040" Then Rem_TextBox9.Text = "SaddleBrown"
                If Rem_TextBox9.Text = "ff400000" Then Rem_TextBox9.Text = "Brown"
                If Rem_TextBox9.Text = "ffffff80" Then Rem_TextBox9.Text = "Yellow"
                If Rem_TextBox9.Text = "ffff8040" Then Rem_TextBox9.Text = "Orange"
                If Rem_TextBox9.Text = "ffff8000" Then Rem_TextBox9.Text = "OrangeRed"
                If Rem_TextBox9.Text = "ff804000" Then Rem_TextBox9.Text = "Brown"
                If Rem_TextBox9.Text = "ff80ff80" Then Rem_TextBox9.Text = "Lime"
                If Rem_TextBox9.Text = "ff80ff00" Then Rem_TextBox9.Text = "LightGreen"
                If Rem_TextBox9.Text = "ff004000" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff808040" Then Rem_TextBox9.Text = "Gray"
                If Rem_TextBox9.Text = "ff00ff80" Then Rem_TextBox9.Text = "MediumSpringGreen"
                If Rem_TextBox9.Text = "ff00ff40" Then Rem_TextBox9.Text = "Lime"
                If Rem_TextBox9.Text = "ff008040" Then Rem_TextBox9.Text = "Teal"
                If Rem_TextBox9.Text = "ff004040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff80ffff" Then Rem_TextBox9.Text = "Skyblue"
                If Rem_TextBox9.Text = "ff004080" Then Rem_TextBox9.Text = "DarkBlue"
                If Rem_TextBox9.Text = "ff408080" Then Rem_TextBox9.Text = "DarkOliveGreen"
                If Rem_TextBox9.Text = "ff0080ff" Then Rem_TextBox9.Text = "Blue"
                If Rem_TextBox9.Text = "ff0080c0" Then Rem_TextBox9.Text = "DeepSkyBlue"
                If Rem_TextBox9.Text = "ff8080ff" Then Rem_TextBox9.Text = "RoyalBlue"
                If Rem_TextBox9.Text = "ff000000" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff000040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ffff80c0" Then Rem_TextBox9.Text = "Pink"
                If Rem_TextBox9.Text = "ff8080c0" Then Rem_TextBox9.Text = "MediumBlue"
                If Rem_TextBox9.Text = "ff800040" Then Rem_TextBox9.Text = "Maroon"
                If Rem_TextBox9.Text = "ff400040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff400040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ffff80ff" Then Rem_TextBox9.Text = "Pink"
                If Rem_TextBox9.Text = "ffff0080" Then Rem_TextBox9.Text = "Red"
                If Rem_TextBox9.Text = "ff8000ff" Then Rem_TextBox9.Text = "Purple"
                If Rem_TextBox9.Text = "ff400080" Then Rem_TextBox9.Text = "Purple"
                If Not Color.FromName(Rem_TextBox9.Text).IsKnownColor Then Rem_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)
            End If


            PictureBox24.Invalidate()

            PictureBox25.Invalidate()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves TextBox15 into TextBox121. Both Rem_CheckBox5 and the OFF state of Rem_CheckBox1 copy
    ''' that text back into TextBox15.
    ''' </summary>
    Private Sub Button35_MouseClick(sender As Object, e As MouseEventArgs) Handles Button35.MouseClick
        TextBox121.Text = TextBox15.Text
    End Sub

    ''' <summary>
    ''' ON shows PictureBox24 and PictureBox25 and re-applies the highlight and text of whichever
    ''' source box is checked. OFF hides both boxes and restores TextBox15 from TextBox121.
    ''' </summary>
    Private Sub Rem_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Rem_CheckBox1.CheckedChanged
        Dim s As String
        Try
            s = CStr(Rem_CheckBox1.Checked)
            If s = "" Then
                Rem_CheckBox1.Checked = True
            End If

            If Rem_CheckBox1.Checked Then
                Rem_CheckBox1.Text = "ON"
                Rem_CheckBox1.ForeColor = Color.Red
                PictureBox24.Visible = True
                PictureBox25.Visible = True
                If Rem_CheckBox3.Checked Then
                    Rem_CheckBox3.ForeColor = Color.Red
                    Rem_CheckBox4.ForeColor = Color.Black
                    Rem_CheckBox5.ForeColor = Color.Black
                    ' When switching ON with box 3 or 4 checked, TextBox15 is cleared rather than
                    ' loaded from TextBox109 or TextBox111. Only box 5 reloads its source text
                    ' here.
                    TextBox15.Text = ""
                End If
                If Rem_CheckBox4.Checked Then
                    Rem_CheckBox4.ForeColor = Color.Red
                    Rem_CheckBox3.ForeColor = Color.Black
                    Rem_CheckBox5.ForeColor = Color.Black
                    TextBox15.Text = ""
                End If
                If Rem_CheckBox5.Checked Then
                    Rem_CheckBox5.ForeColor = Color.Red
                    TextBox15.Text = TextBox121.Text
                    Rem_CheckBox3.ForeColor = Color.Black
                    Rem_CheckBox4.ForeColor = Color.Black
                End If
            Else
                ' Setting Checked to False when it is already False raises no further
                ' CheckedChanged, so this does not re-enter the handler.
                Rem_CheckBox1.Checked = False
                PictureBox24.Visible = False
                PictureBox25.Visible = False
                Rem_CheckBox1.Text = "OFF"
                Rem_CheckBox1.ForeColor = Color.Black
                TextBox15.Text = TextBox121.Text
            End If

        Catch ex As Exception
            ' On any exception the switch falls back to ON with both boxes visible. If Checked was
            ' False, setting it raises this handler once more.
            Rem_CheckBox1.Checked = True
            PictureBox24.Visible = True
            PictureBox25.Visible = True
            Rem_CheckBox1.Text = "ON"
            Rem_CheckBox1.ForeColor = Color.Red
        End Try

        ' Runs after either branch and after the fallback, so both boxes always repaint.
        PictureBox24.Invalidate()

        PictureBox25.Invalidate()
    End Sub

    ''' <summary>
    ''' Swaps which pair of spinners is shown. Each pair is moved to x 97 and 133 on row
    ''' THW_REMARKS2 before it is shown, so both pairs occupy the same spots and only one pair is
    ''' visible at a time.
    ''' </summary>
    Private Sub Rem_CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Rem_CheckBox2.CheckedChanged
        Try
            If Rem_CheckBox2.Checked Then
                Rem_NumericUpDown3.Location = New Point(97, THW_REMARKS2)
                Rem_NumericUpDown4.Location = New Point(133, THW_REMARKS2)
                Rem_NumericUpDown3.Visible = True
                Rem_NumericUpDown4.Visible = True
                Rem_NumericUpDown1.Visible = False
                Rem_NumericUpDown2.Visible = False

            Else
                Rem_NumericUpDown1.Location = New Point(97, THW_REMARKS2)
                Rem_NumericUpDown2.Location = New Point(133, THW_REMARKS2)

                Rem_NumericUpDown1.Visible = True
                Rem_NumericUpDown2.Visible = True
                Rem_NumericUpDown3.Visible = False
                Rem_NumericUpDown4.Visible = False
            End If
            PictureBox24.Invalidate()

            PictureBox25.Invalidate()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rem_CheckBox3, 4 and 5 act as a radio group: checking one unchecks the other two. Each
    ''' unchecked box raises its own CheckedChanged, which only re-enables PictureBox25. Unchecking
    ''' the current box directly leaves none checked and TextBox15 unchanged.
    ''' </summary>
    Private Sub Rem_CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles Rem_CheckBox3.CheckedChanged
        Try
            PictureBox25.Enabled = True
            If Rem_CheckBox3.Checked Then
                Rem_CheckBox3.ForeColor = Color.Red
                Rem_CheckBox4.Checked = False
                Rem_CheckBox5.Checked = False
                Rem_CheckBox4.ForeColor = Color.Black
                Rem_CheckBox5.ForeColor = Color.Black
                ' Button35 is red only while box 5 is selected, because box 5 reads TextBox121,
                ' which Button35 writes.
                Button35.ForeColor = Color.Black
                ' Box 3 loads TextBox15 from TextBox109.
                TextBox15.Text = TextBox109.Text
                PictureBox25.Invalidate()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Rem_CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles Rem_CheckBox4.CheckedChanged
        Try
            PictureBox25.Enabled = True
            If Rem_CheckBox4.Checked Then
                Rem_CheckBox4.ForeColor = Color.Red
                Rem_CheckBox3.Checked = False
                Rem_CheckBox5.Checked = False
                Rem_CheckBox3.ForeColor = Color.Black
                Rem_CheckBox5.ForeColor = Color.Black
                Button35.ForeColor = Color.Black
                ' Box 4 loads TextBox15 from TextBox111.
                TextBox15.Text = TextBox111.Text
                PictureBox25.Invalidate()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Rem_CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles Rem_CheckBox5.CheckedChanged
        Try
            PictureBox25.Enabled = True
            If Rem_CheckBox5.Checked Then
                Rem_CheckBox5.ForeColor = Color.Red
                Button35.ForeColor = Color.Red
                Rem_CheckBox3.Checked = False
                Rem_CheckBox4.Checked = False
                Rem_CheckBox3.ForeColor = Color.Black
                Rem_CheckBox4.ForeColor = Color.Black
                ' Box 5 loads TextBox15 from TextBox121, the text last saved with Button35.
                TextBox15.Text = TextBox121.Text
                PictureBox25.Invalidate()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The spinners only request a repaint. Their values are read when the boxes paint.
    ''' </summary>
    Private Sub Rem_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown1.ValueChanged
        PictureBox24.Invalidate()

        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown2.ValueChanged
        PictureBox24.Invalidate()

        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown3.ValueChanged
        PictureBox24.Invalidate()

        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown4.ValueChanged
        PictureBox24.Invalidate()

        PictureBox25.Invalidate()
    End Sub

    ''' <summary>
    ''' Each key release repaints PictureBox1 so it follows the typing.
    ''' </summary>
    Private Sub TextBox118_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox118.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox15_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox15.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox15_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox15.MouseClick
        ' Selecting everything on click lets new typing replace the old text.
        TextBox15.SelectAll()
    End Sub

    Private Sub PictureBox26_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox26.Paint
        Dim b As Bitmap
        Dim aFont As Font
        Dim graph As Graphics
        Dim rectf As SizeF
        Dim sFormat As StringFormat
        Dim w As Int32
        Dim x As Int32
        Try
            ' On every paint, PictureBox26 is moved THW_ALL below PictureBox51 and PictureBox27 is
            ' placed directly to its right. The Pic51X and Pic51Y fields are refreshed here.
            Pic51X = PictureBox51.Location.X
            Pic51Y = PictureBox51.Location.Y
            PictureBox26.Location = New Point(Pic51X, Pic51Y + THW_ALL)
            PictureBox27.Location = New Point(Pic51X + PictureBox26.Width, Pic51Y + THW_ALL)

            Dim myFontStyle As FontStyle = FontStyle.Regular
            ' Rig_TextBox4, 5 and 6 turn bold, italic and underline on only when their text is
            ' exactly "True"; any other text leaves that style off.
            If Rig_TextBox4.Text = "True" Then
                myFontStyle = myFontStyle Or FontStyle.Bold
            Else
                myFontStyle = myFontStyle And (Not FontStyle.Bold)
            End If
            If Rig_TextBox5.Text = "True" Then
                myFontStyle = myFontStyle Or FontStyle.Italic
            Else
                myFontStyle = myFontStyle And (Not FontStyle.Italic)
            End If
            If Rig_TextBox6.Text = "True" Then
                myFontStyle = myFontStyle Or FontStyle.Underline
            Else
                myFontStyle = myFontStyle And (Not FontStyle.Underline)
            End If

            Dim MyFont1 As String = Rig_TextBox1.Text
            ' Non-numeric size text, or a size of zero or less, throws here or at the Font
            ' constructor. The exception is swallowed, so nothing is drawn and the box keeps its
            ' old size.
            Dim MySize1 As Single = Convert.ToSingle(Rig_TextBox2.Text)
            Dim fnt As New Font(MyFont1, MySize1, myFontStyle)
            ' Rig_TextBox3 names the text colour and Rig_TextBox8 the shadow colour. An
            ' unrecognised name gives a colour whose ARGB value is all zero, which is fully
            ' transparent, so that layer does not show.
            Dim Brush1 As New SolidBrush(Color.FromName(Rig_TextBox3.Text))
            Dim Brush2 As New SolidBrush(Color.FromName(Rig_TextBox8.Text))
            ' Plain mode draws the shadow at the origin, then the text on top at the offset from
            ' spinners 1 and 2. For example, 2 and 2 shift the text 2 px right and down, leaving
            ' the shadow visible at its lower right.
            If Rig_CheckBox2.Checked = False Then
                Dim Pos_X As Int32 = Convert.ToInt32(Rig_NumericUpDown1.Value)
                Dim Pos_Y As Int32 = Convert.ToInt32(Rig_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox114.Text, fnt, Brush2, 0, 0)
                e.Graphics.DrawString(TextBox114.Text, fnt, Brush1, Pos_X, Pos_Y)
            Else


                Dim PosX As Integer = 2
                Dim PosY As Integer = 2
                Dim Brush3 As New SolidBrush(Color.FromName(Rig_TextBox9.Text))
                Dim Pos_X2 As Int32 = Convert.ToInt32(Rig_NumericUpDown3.Value)
                Dim Pos_Y2 As Int32 = Convert.ToInt32(Rig_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using Font1 As New Font(MyFont1, MySize1, myFontStyle)
                    ' Outline mode stamps the text in Rig_TextBox9's colour at every offset from
                    ' -N to N on both axes around (2,2), where N is Rig_NumericUpDown3. This
                    ' builds a border N px thick. N = 2 gives 25 draws and N = 0 gives one. A
                    ' negative N makes the loops run zero times, so there is no outline.
                    For w = -Pos_X2 To Pos_X2
                        For x = -Pos_X2 To Pos_X2
                            e.Graphics.DrawString(TextBox114.Text, Font1, Brush3, PosX + w, PosY + x)
                        Next
                    Next


                    ' The main text is drawn last, over the outline. Rig_NumericUpDown4's value is
                    ' added to both X and Y, so it moves the text diagonally.
                    e.Graphics.DrawString(TextBox114.Text, Font1, Brush1, PosX + Pos_Y2, PosY + Pos_Y2)
                End Using
                Brush3.Dispose()

            End If
            fnt.Dispose()
            Brush1.Dispose()
            Brush2.Dispose()

            ' The size is measured with the same style and size, with a 580-pixel wrap
            ' width. Outline spread and offsets are not added, only the 3-pixel margin.
            aFont = New Font(MyFont1, MySize1, myFontStyle)
            b = New Bitmap(580, 580)
            sFormat = New StringFormat
            Dim MaxWidth As Integer = 580
            graph = Graphics.FromImage(b)
            graph.DrawString(TextBox114.Text, aFont, Brushes.Black, 0, 0, sFormat)
            rectf = graph.MeasureString(TextBox114.Text, aFont, MaxWidth, sFormat)
            graph.Dispose()
            b.Dispose()
            aFont.Dispose()
            sFormat.Dispose()
            ' The box is sized to the measured text plus 3, with CInt rounding half to even. For
            ' example, 120.4 by 18.6 becomes 123 by 22. A size change makes the box paint again,
            ' and that pass measures the same size, so the repainting settles.
            PictureBox26.Width = CInt(rectf.Width + 3)
            PictureBox26.Height = CInt(rectf.Height + 3)
            ' Keeps PictureBox26 above its sibling controls after each move and resize.
            PictureBox26.BringToFront()
        Catch ex As Exception

        End Try
    End Sub

End Class
