' Draws and lays out the rig caption on the form: a draggable "RIG" marker box carries two other
' boxes with it, and one of them paints the caption text chosen by the selected tab. The caption's
' styling is kept as plain text in the Rig_ text boxes: a font name, a size, "True"/"False" flags
' and colour names. The two button handlers write these through font and colour dialogs, and the
' paint handler parses them back on every repaint. The marker's Paint, MouseMove and MouseUp
' handlers each rewrite the shared Pic51X and Pic51Y fields and then place the other two boxes
' relative to the marker. Most handlers swallow any exception, so bad stored text leaves the
' caption unpainted instead of failing.
Imports System.IO.Ports
Imports System.Media
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Net.Sockets

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints the caption box. It rebuilds the font and brushes from the stored text, picks the
    ''' caption for the selected tab, and draws it either as offset text over a shadow or as
    ''' outlined text. It then resizes the box to fit the measured text. Any parse or font failure
    ''' jumps to the Catch, and the rest of the paint is skipped.
    ''' </summary>
    Private Sub PictureBox27_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox27.Paint

        Try
            ' Each style flag is set only when its text box holds exactly "True"; anything else,
            ' including "true" or an empty string, clears that flag.
            Dim fontstyle1 As FontStyle = FontStyle.Regular

            If Rig_TextBox4.Text = "True" Then
                fontstyle1 = fontstyle1 Or FontStyle.Bold
            Else
                fontstyle1 = fontstyle1 And Not FontStyle.Bold
            End If

            If Rig_TextBox5.Text = "True" Then
                fontstyle1 = fontstyle1 Or FontStyle.Italic
            Else
                fontstyle1 = fontstyle1 And Not FontStyle.Italic
            End If

            If Rig_TextBox6.Text = "True" Then
                fontstyle1 = fontstyle1 Or FontStyle.Underline
            Else
                fontstyle1 = fontstyle1 And Not FontStyle.Underline
            End If

            Dim LBfontx As String = Rig_TextBox1.Text
            ' Empty or non-numeric size text throws here, which ends the paint in the Catch.
            Dim sizex As Single = Convert.ToSingle(Rig_TextBox2.Text)

            Dim usedfont As New Font(LBfontx, sizex, fontstyle1)

            ' Color.FromName gives an all-zero, fully transparent colour for a name it does not
            ' know, so an unrecognised name draws nothing visible.
            Dim fontcolor As New SolidBrush(Color.FromName(Rig_TextBox3.Text))
            Dim shadowcolor As New SolidBrush(Color.FromName(Rig_TextBox8.Text))

            ' Copies the caption for tabs 0 to 9 into Rig_TextBox10, which the drawing and
            ' measuring steps below read; any other index keeps the previous caption.
            Select Case TabControl4.SelectedIndex

                Case 0
                    Rig_TextBox10.Text = TextBoxRig1.Text
                Case 1
                    Rig_TextBox10.Text = TextBoxRig2.Text
                Case 2
                    Rig_TextBox10.Text = TextBoxRig3.Text
                Case 3
                    Rig_TextBox10.Text = TextBoxRig4.Text
                Case 4
                    Rig_TextBox10.Text = TextBoxRig5.Text
                Case 5
                    Rig_TextBox10.Text = TextBoxRig6.Text
                Case 6
                    Rig_TextBox10.Text = TextBoxRig7.Text
                Case 7
                    Rig_TextBox10.Text = TextBoxRig8.Text
                Case 8
                    Rig_TextBox10.Text = TextBoxRig9.Text
                Case 9
                    Rig_TextBox10.Text = TextBoxRig10.Text
            End Select

            ' Plain mode draws the shadow fixed at 0,0 and the coloured text at the offset from
            ' the first two spinners, so spinner values of 1,1 give a one-pixel shadow down and to
            ' the right.
            If Rig_CheckBox2.Checked = False Then
                Dim LBxpos As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                Dim LBypos As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(Rig_TextBox10.Text, usedfont, shadowcolor, 0, 0)
                e.Graphics.DrawString(Rig_TextBox10.Text, usedfont, fontcolor, LBxpos, LBypos)
            Else
                ' Outline mode uses the Rig_TextBox9 colour for the outline and the
                ' Rig_NumericUpDown3 value as the outline thickness.
                Dim shadowxpos As Integer = 2
                Dim shadowypos As Integer = 2

                Dim shadowshowncolor As New SolidBrush(Color.FromName(Rig_TextBox9.Text))
                Dim shadowmove As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)

                Dim LBxpos As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                Using shadowFont As New Font(LBfontx, sizex, fontstyle1)

                    ' Stamps the text at every offset in a square of half-width shadowmove around
                    ' 2,2. A value of 1 gives 9 stamps from 1,1 to 3,3 and a value of 2 gives 25,
                    ' so the work grows as (2n+1) squared. A value of 0 gives a single stamp at
                    ' 2,2 behind the text.
                    For i As Integer = -shadowmove To shadowmove
                        For j As Integer = -shadowmove To shadowmove
                            e.Graphics.DrawString(Rig_TextBox10.Text, shadowFont, shadowshowncolor, shadowxpos + i, shadowypos + j)
                        Next
                    Next
                    ' The main text sits at 2 plus the Rig_NumericUpDown4 value on both axes, on
                    ' top of all the stamps.
                    e.Graphics.DrawString(Rig_TextBox10.Text, shadowFont, fontcolor, shadowxpos + LBxpos, shadowypos + LBxpos)
                End Using
                shadowshowncolor.Dispose()

            End If

            ' The label box is sized from the styled text measured against a 580 pixel width, so
            ' longer text wraps and grows the height. For example, a measured size of 120.4 x 18.2
            ' gives a box of CInt(126.4) = 126 by CInt(21.2) = 21.
            Dim DrawFont As New Font(LBfontx, sizex, fontstyle1)
            Dim bitmap As New Bitmap(580, 580)
            Dim stringFormat As New StringFormat()
            ' Specify constraining width for text.
            Dim width As Integer = 580
            ' The bitmap serves only as a surface for measuring; whatever is drawn into it is
            ' thrown away when it is disposed below.
            Dim g As Graphics = Graphics.FromImage(bitmap)
            ' Draw string without word wrap.
            g.DrawString(Rig_TextBox10.Text, DrawFont, Brushes.Black, 0, 0, stringFormat)
            Dim size As SizeF = g.MeasureString(Rig_TextBox10.Text, DrawFont, width, stringFormat)
            PictureBox27.Width = CInt(size.Width + 6)
            PictureBox27.Height = CInt(size.Height + 3)
            g.Dispose()
            bitmap.Dispose()
            stringFormat.Dispose()
            DrawFont.Dispose()
            usedfont.Dispose()
            fontcolor.Dispose()
            shadowcolor.Dispose()

            ' Keeps the caption above any controls it overlaps after it has been moved or resized.
            PictureBox27.BringToFront()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clamps the marker to the area of PictureBox1, places the other two boxes relative to it, and
    ''' labels the marker "RIG" in red.
    ''' </summary>
    Private Sub PictureBox51_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox51.Paint

        Pic51X = PictureBox51.Location.X
        Pic51Y = PictureBox51.Location.Y

        ' Keeps at least 5 pixels of the marker inside the right and bottom edges of PictureBox1.
        ' For example, with a width of 600 an X of 640 becomes 595. Negative coordinates are
        ' replaced by THW_QSL rather than 0.
        If Pic51X > PictureBox1.Width - 5 Then Pic51X = PictureBox1.Width - 5
        If Pic51Y > PictureBox1.Height - 5 Then Pic51Y = PictureBox1.Height - 5
        If Pic51X < 0 Then Pic51X = THW_QSL
        If Pic51Y < 0 Then Pic51Y = THW_QSL

        PictureBox51.Location = New Point(Pic51X, Pic51Y)
        ' PictureBox26 sits THW_ALL pixels below the marker and PictureBox27 directly to its
        ' right, so a change to PictureBox26's width shifts the caption.
        PictureBox26.Location = New Point(Pic51X, Pic51Y + THW_ALL)
        PictureBox27.Location = New Point(Pic51X + PictureBox26.Width, Pic51Y + THW_ALL)

        Dim myFontfox0 As FontStyle = FontStyle.Regular
        Dim myFont3 As Font = New Font("Arial", 9, myFontfox0)
        Dim myBrush4 As New SolidBrush(Color.FromName("Red"))
        ' A Y of -1 draws the label one pixel above the marker's top edge.
        Dim TextY As Single = -1

        e.Graphics.DrawString("RIG", myFont3, myBrush4, 1, TextY)
        myFont3.Dispose()
        myBrush4.Dispose()

        PictureBox51.BringToFront()

        ' Asks PictureBox1 to repaint once the marker has been positioned and drawn.
        PictureBox1.Invalidate()

    End Sub

    Private Sub PictureBox51_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox51.MouseMove

        ' Only a drag with the left button moves the marker; hovering or other buttons are
        ' ignored.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return

        Try
            ' The new position is the cursor in form client coordinates minus the
            ' PictureBox51_NewSize offset. No clamping happens here; bounds are applied only in
            ' the marker's Paint handler.
            CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox51_NewSize

            Pic51X = PictureBox51.Location.X
            Pic51Y = PictureBox51.Location.Y

            PictureBox51.Location = New Point(Pic51X, Pic51Y)
            PictureBox26.Location = New Point(Pic51X, Pic51Y + THW_ALL)
            PictureBox27.Location = New Point(Pic51X + PictureBox26.Width, Pic51Y + THW_ALL)


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Once the drag ends, re-places the two companion boxes at the marker's final position using
    ''' the same layout as the Paint handler.
    ''' </summary>
    Private Sub PictureBox51_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox51.MouseUp

        Pic51X = PictureBox51.Location.X
        Pic51Y = PictureBox51.Location.Y

        PictureBox51.Location = New Point(Pic51X, Pic51Y)
        PictureBox26.Location = New Point(Pic51X, Pic51Y + THW_ALL)
        PictureBox27.Location = New Point(Pic51X + PictureBox26.Width, Pic51Y + THW_ALL)

    End Sub


    ''' <summary>
    ''' This handler has no Handles clause, so it runs only when attached to an event at run time.
    ''' It opens the second page of TabControl1 and marks GroupBox46 pink.
    ''' </summary>
    Private Sub Pic26_27A_Click(sender As Object, e As EventArgs)

        TabControl1.SelectedIndex = 1
        GroupBox46.BackColor = Color.Pink

    End Sub


    ''' <summary>
    ''' Lets the user pick the caption font and text colour in a FontDialog seeded from the stored
    ''' settings. It writes the choice back into the Rig_ text boxes that the paint handler reads,
    ''' then draws a preview straight onto PictureBox26.
    ''' </summary>
    Private Sub Button57_MouseClick(sender As Object, e As MouseEventArgs) Handles Button57.MouseClick
        Try

            Dim fontstyle1 As FontStyle = FontStyle.Regular

            Dim LBfontx As String = Rig_TextBox1.Text
            Dim sizex As Single = Convert.ToSingle(Rig_TextBox2.Text)
            Dim colorx As String = Rig_TextBox3.Text

            If Rig_TextBox4.Text = "True" Then
                fontstyle1 = fontstyle1 Or FontStyle.Bold
            Else
                fontstyle1 = fontstyle1 And Not FontStyle.Bold
            End If

            If Rig_TextBox5.Text = "True" Then
                fontstyle1 = fontstyle1 Or FontStyle.Italic
            Else
                fontstyle1 = fontstyle1 And Not FontStyle.Italic
            End If

            If Rig_TextBox6.Text = "True" Then
                fontstyle1 = fontstyle1 Or FontStyle.Underline
            Else
                fontstyle1 = fontstyle1 And Not FontStyle.Underline
            End If

            Dim DefaultFont As Font = New Font(LBfontx, sizex, fontstyle1)

            Dim Fontview As New FontDialog()
            Fontview.Font = DefaultFont
            Fontview.Color = Color.FromName(colorx)
            Fontview.ShowColor = True

            ' On Cancel, disposes the dialog and the seed font and leaves every stored setting
            ' unchanged.
            If Fontview.ShowDialog() = DialogResult.Cancel Then
                Fontview.Dispose()
                DefaultFont.Dispose()
                Exit Sub
            End If

            Dim SelFont As Font = Fontview.Font
            Rig_TextBox1.Text = SelFont.Name
            Rig_TextBox2.Text = SelFont.Size.ToString

            ' The flags are stored as "True"/"False" strings because PictureBox27_Paint compares
            ' against exactly those strings.
            If (SelFont.Style And FontStyle.Bold) = FontStyle.Bold Then
                Rig_TextBox4.Text = "True"
                fontstyle1 = fontstyle1 Or FontStyle.Bold
            Else
                Rig_TextBox4.Text = "False"
                fontstyle1 = fontstyle1 And Not FontStyle.Bold
            End If

            If (SelFont.Style And FontStyle.Italic) = FontStyle.Italic Then
                Rig_TextBox5.Text = "True"
                fontstyle1 = fontstyle1 Or FontStyle.Italic
            Else
                Rig_TextBox5.Text = "False"
                fontstyle1 = fontstyle1 And Not FontStyle.Italic
            End If

            If (SelFont.Style And FontStyle.Underline) = FontStyle.Underline Then
                Rig_TextBox6.Text = "True"
                fontstyle1 = fontstyle1 Or FontStyle.Underline
            Else
                Rig_TextBox6.Text = "False"
                fontstyle1 = fontstyle1 And Not FontStyle.Underline
            End If

            ' The style bits set above are replaced by the dialog's full style, which can also
            ' carry Strikeout. Rig_TextBox7 stores its text form, for example "Bold, Italic".
            fontstyle1 = SelFont.Style
            Rig_TextBox7.Text = fontstyle1.ToString  '******* need this
            ' Color.Name is a known name such as "Red" for listed colours but a hex string for
            ' custom ones, and FromName cannot turn that hex string back into the colour.
            Rig_TextBox3.Text = Fontview.Color.Name
            Rig_TextBox3.BackColor = Fontview.Color

            PictureBox26.Image = Nothing
            PictureBox27.Image = Nothing

            '  Start write button 19

            '  Start write button 19
            LBfontx = Rig_TextBox1.Text
            sizex = Convert.ToSingle(Rig_TextBox2.Text)

            Dim usedfont As New Font(LBfontx, sizex, fontstyle1)

            Dim fontcolor As New SolidBrush(Color.FromName(Rig_TextBox3.Text))
            Dim shadowcolor As New SolidBrush(Color.FromName(Rig_TextBox8.Text))

            Dim LBxpos As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
            Dim LBypos As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)

            Dim LBgfx As Graphics

            ' Drawing through CreateGraphics is not retained, so the next repaint of PictureBox26
            ' erases it. TextBox114's text is drawn first and the selected tab's caption on top,
            ' both with the shadow at 0,0 and the text at the first two spinner offsets.
            LBgfx = PictureBox26.CreateGraphics() 'with or without this code, the font has the same position
            LBgfx.DrawString(TextBox114.Text, usedfont, shadowcolor, 0, 0)
            LBgfx.DrawString(TextBox114.Text, usedfont, fontcolor, LBxpos, LBypos)

            ' Unlike the paint handler, this reads TextBoxRig1 to TextBoxRig10 directly and leaves
            ' Rig_TextBox10 untouched.
            Select Case TabControl4.SelectedIndex

                Case 0
                    LBgfx.DrawString(TextBoxRig1.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig1.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 1
                    LBgfx.DrawString(TextBoxRig2.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig2.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 2
                    LBgfx.DrawString(TextBoxRig3.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig3.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 3
                    LBgfx.DrawString(TextBoxRig4.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig4.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 4
                    LBgfx.DrawString(TextBoxRig5.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig5.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 5
                    LBgfx.DrawString(TextBoxRig6.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig6.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 6
                    LBgfx.DrawString(TextBoxRig7.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig7.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 7
                    LBgfx.DrawString(TextBoxRig8.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig8.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 8
                    LBgfx.DrawString(TextBoxRig9.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig9.Text, usedfont, fontcolor, LBxpos, LBypos)
                Case 9
                    LBgfx.DrawString(TextBoxRig10.Text, usedfont, shadowcolor, 0, 0)
                    LBgfx.DrawString(TextBoxRig10.Text, usedfont, fontcolor, LBxpos, LBypos)
            End Select
            LBgfx.Dispose()
            usedfont.Dispose()
            fontcolor.Dispose()
            shadowcolor.Dispose()
            Fontview.Dispose()
            DefaultFont.Dispose()


            '  End write button 19

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Picks the plain-mode shadow colour kept in Rig_TextBox8 through ColorDialog1 and stores it
    ''' as a name the paint handler can rebuild.
    ''' </summary>
    Private Sub Button59_MouseClick(sender As Object, e As MouseEventArgs) Handles Button59.MouseClick
        Try


            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                Rig_TextBox8.BackColor = ColorDialog1.Color
                Rig_TextBox8.Text = ColorDialog1.Color.Name

                ' ColorDialog returns a hex ARGB name for any colour that is not a known colour.
                ' The paint handler rebuilds the brush with Color.FromName, which only resolves
                ' colour names, so listed hex names are swapped for a nearby named colour. Any other hex
                ' name takes the nearest named colour.
                If Rig_TextBox8.Text = "ffff8080" Then Rig_TextBox8.Text = "Orange"
                If Rig_TextBox8.Text = "ff804040" Then Rig_TextBox8.Text = "SaddleBrown"
                If Rig_TextBox8.Text = "ff400000" Then Rig_TextBox8.Text = "Brown"
                If Rig_TextBox8.Text = "ffffff80" Then Rig_TextBox8.Text = "Yellow"
                If Rig_TextBox8.Text = "ffff8040" Then Rig_TextBox8.Text = "Orange"
                If Rig_TextBox8.Text = "ffff8000" Then Rig_TextBox8.Text = "OrangeRed"
                If Rig_TextBox8.Text = "ff804000" Then Rig_TextBox8.Text = "Brown"
                If Rig_TextBox8.Text = "ff80ff80" Then Rig_TextBox8.Text = "Lime"
                If Rig_TextBox8.Text = "ff80ff00" Then Rig_TextBox8.Text = "LightGreen"
                If Rig_TextBox8.Text = "ff004000" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff808040" Then Rig_TextBox8.Text = "Gray"
                If Rig_TextBox8.Text = "ff00ff80" Then Rig_TextBox8.Text = "MediumSpringGreen"
                If Rig_TextBox8.Text = "ff00ff40" Then Rig_TextBox8.Text = "Lime"
                If Rig_TextBox8.Text = "ff008040" Then Rig_TextBox8.Text = "Teal"
                If Rig_TextBox8.Text = "ff004040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff80ffff" Then Rig_TextBox8.Text = "Skyblue"
                If Rig_TextBox8.Text = "ff004080" Then Rig_TextBox8.Text = "DarkBlue"
                If Rig_TextBox8.Text = "ff408080" Then Rig_TextBox8.Text = "DarkOliveGreen"
                If Rig_TextBox8.Text = "ff0080ff" Then Rig_TextBox8.Text = "Blue"
                If Rig_TextBox8.Text = "ff0080c0" Then Rig_TextBox8.Text = "DeepSkyBlue"
                If Rig_TextBox8.Text = "ff8080ff" Then Rig_TextBox8.Text = "RoyalBlue"
                If Rig_TextBox8.Text = "ff000000" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff000040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ffff80c0" Then Rig_TextBox8.Text = "Pink"
                If Rig_TextBox8.Text = "ff8080c0" Then Rig_TextBox8.Text = "MediumBlue"
                If Rig_TextBox8.Text = "ff800040" Then Rig_TextBox8.Text = "Maroon"
                If Rig_TextBox8.Text = "ff400040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff400040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ffff80ff" Then Rig_TextBox8.Text = "Pink"
                If Rig_TextBox8.Text = "ffff0080" Then Rig_TextBox8.Text = "Red"
                If Rig_TextBox8.Text = "ff8000ff" Then Rig_TextBox8.Text = "Purple"
                If Rig_TextBox8.Text = "ff400080" Then Rig_TextBox8.Text = "Purple"
                ' This check runs after the table, so listed entries keep their table name; for
                ' example, "ff8080ff" stays "RoyalBlue". A colour the dialog already returns by
                ' name, such as "Red", passes through unchanged.
                If Not Color.FromName(Rig_TextBox8.Text).IsKnownColor Then Rig_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)


            End If

            ' Both boxes are invalidated even when the dialog is cancelled, so the caption
            ' repaints from the stored settings either way.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()

        Catch ex As Exception

        End Try

    End Sub

End Class
