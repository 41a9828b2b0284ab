' Handlers in this part of Form1 drive two features: a free-text preview drawn onto PictureBox39,
' and a draggable frame, PictureBox47, whose position is kept in one of six slots. The font,
' colours and style flags for the preview live as strings in F2_TextBox1 to F2_TextBox9, with
' "True"/"False" for the style flags and colour names for the colours. The font button reads these
' strings, lets the user edit them, writes them back and draws a preview at once. The colour
' buttons and numeric controls only update those strings or offsets and invalidate PictureBox39.
' For PictureBox47, MouseMove moves the frame using an offset set at mouse down, and Paint copies
' the frame's current position into the X/Y pair chosen by ComboBox3 and labels the frame with
' that slot's letter.
Imports System
Imports System.IO.Directory
Imports System.Collections.Generic ' listを使うときに必要
Imports System.Windows.Forms
Imports TKMP
Imports System.Drawing.Drawing2D   'LinearGradientBrush
Imports System.Security.Cryptography
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "PictureBox47 QsoWaku47"

    ''' <summary>
    ''' Builds a Font from the stored settings, opens a FontDialog preset to it, stores the result
    ''' back into the text boxes and draws a preview straight away.
    ''' </summary>
    Private Sub Button32_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button32.MouseClick

        Try
            Dim ff As System.Drawing.FontStyle
            Dim myFont As Font
            Dim myBrush As SolidBrush
            Dim myBrush2 As SolidBrush
            Dim gr As Graphics
            Dim Str_FontFamily As String
            Dim Str_FontSize As Single
            Dim Str_FontColor As String
            Dim Str_FontX As Integer
            Dim Str_FontY As Integer
            ' ff starts Regular, and each flag is set or cleared from its text box. For example,
            ' TextBox4 "True" with TextBox5 and TextBox6 "False" gives ff = Bold. Only the exact
            ' text "True" sets a flag, so "true" clears it.
            ff = FontStyle.Regular '0=Regular; 1=Bold; 2=Italic; 4=Underline; 8=Strikeout
            Str_FontFamily = F2_TextBox1.Text
            ' A size that is not a number makes Convert.ToSingle throw, and the empty Catch ends
            ' the handler before the dialog opens.
            Str_FontSize = Convert.ToSingle(F2_TextBox2.Text)
            Str_FontColor = F2_TextBox3.Text
            If F2_TextBox4.Text = "True" Then
                ff = ff Or FontStyle.Bold
            Else
                ff = ff And Not FontStyle.Bold
            End If
            If F2_TextBox5.Text = "True" Then
                ff = ff Or FontStyle.Italic
            Else
                ff = ff And Not FontStyle.Italic
            End If
            If F2_TextBox6.Text = "True" Then
                ff = ff Or FontStyle.Underline
            Else
                ff = ff And Not FontStyle.Underline
            End If

            myFont = New Font(Str_FontFamily, Str_FontSize, ff)

            Dim dia As New FontDialog
            dia.Font = myFont
            dia.Color = System.Drawing.Color.FromName(Str_FontColor)
            dia.ShowColor = True

            ' On Cancel, nothing is written back and the preview is not redrawn.
            If dia.ShowDialog = DialogResult.Cancel Then Exit Sub

            myFont = dia.Font
            F2_TextBox1.Text = myFont.Name
            F2_TextBox2.Text = myFont.Size.ToString
            ' Writing "True"/"False" back keeps the text boxes in the form the opening lines
            ' expect, so the next click rebuilds the same style.
            If (myFont.Style And FontStyle.Bold) = FontStyle.Bold Then
                F2_TextBox4.Text = "True"
                ff = ff Or FontStyle.Bold
            Else
                F2_TextBox4.Text = "False"
                ff = ff And Not FontStyle.Bold
            End If

            If (myFont.Style And FontStyle.Italic) = FontStyle.Italic Then
                F2_TextBox5.Text = "True"
                ff = ff Or FontStyle.Italic
            Else
                F2_TextBox5.Text = "False"
                ff = ff And Not FontStyle.Italic
            End If

            If (myFont.Style And FontStyle.Underline) = FontStyle.Underline Then
                F2_TextBox6.Text = "True"
                ff = ff Or FontStyle.Underline
            Else
                F2_TextBox6.Text = "False"
                ff = ff And Not FontStyle.Underline
            End If
            ' The three flag branches above are overridden here by the dialog's full style, which
            ' can also include Strikeout. TextBox7 gets the enum's text, for example "Bold,
            ' Italic".
            ff = myFont.Style
            F2_TextBox7.Text = ff.ToString
            F2_TextBox3.Text = dia.Color.Name
            F2_TextBox3.BackColor = dia.Color
            ' The preview is drawn through CreateGraphics, not stored in Image. It therefore lasts
            ' only until the control next repaints.
            PictureBox39.Image = Nothing
            Str_FontFamily = F2_TextBox1.Text
            Str_FontSize = Convert.ToSingle(F2_TextBox2.Text)

            myFont = New Font(Str_FontFamily, Str_FontSize, ff)
            myBrush = New SolidBrush(System.Drawing.Color.FromName(F2_TextBox3.Text))
            myBrush2 = New SolidBrush(System.Drawing.Color.FromName(F2_TextBox8.Text))
            ' The offsets always come from NumericUpDown1/2, whichever pair F2_CheckBox2 currently
            ' shows.
            Str_FontX = Convert.ToInt32(F2_NumericUpDown1.Value)
            Str_FontY = Convert.ToInt32(F2_NumericUpDown2.Value)
            gr = PictureBox39.CreateGraphics
            ' The text is drawn first at the origin in the F2_TextBox8 colour, then at the offset
            ' in the chosen font colour on top. With X=2 and Y=2, the top copy sits 2 pixels right
            ' of and below the first one.
            gr.DrawString(Free_TextBox2.Text, myFont, myBrush2, 0, 0)
            gr.DrawString(Free_TextBox2.Text, myFont, myBrush, Str_FontX, Str_FontY)  'place the text on the picturebox
            gr.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks the colour stored in F2_TextBox8, which the font preview uses for its first copy of
    ''' the text.
    ''' </summary>
    Private Sub Button31_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button31.MouseClick
        Try
            'BackColor の変更
            Dim tempResult As DialogResult = ColorDialog1.ShowDialog
            If tempResult = Windows.Forms.DialogResult.OK Then
                F2_TextBox8.BackColor = ColorDialog1.Color
                ' Color.Name gives a lowercase ARGB hex string when the colour has no name. The
                ' chain below swaps listed hex strings for known colour names so that
                ' Color.FromName can later resolve them. Once a swap happens, no later hex test
                ' can match, so at most one swap applies.
                F2_TextBox8.Text = ColorDialog1.Color.Name

                If F2_TextBox8.Text = "ffff8080" Then F2_TextBox8.Text = "Orange"
                If F2_TextBox8.Text = "ff804040" Then F2_TextBox8.Text = "SaddleBrown"
                If F2_TextBox8.Text = "ff400000" Then F2_TextBox8.Text = "Brown"
                If F2_TextBox8.Text = "ffffff80" Then F2_TextBox8.Text = "Yellow"
                If F2_TextBox8.Text = "ffff8040" Then F2_TextBox8.Text = "Orange"
                If F2_TextBox8.Text = "ffff8000" Then F2_TextBox8.Text = "OrangeRed"
                If F2_TextBox8.Text = "ff804000" Then F2_TextBox8.Text = "Brown"
                If F2_TextBox8.Text = "ff80ff80" Then F2_TextBox8.Text = "Lime"
                If F2_TextBox8.Text = "ff80ff00" Then F2_TextBox8.Text = "LightGreen"
                If F2_TextBox8.Text = "ff004000" Then F2_TextBox8.Text = "Black"

                If F2_TextBox8.Text = "ff808040" Then F2_TextBox8.Text = "Gray"
                If F2_TextBox8.Text = "ff00ff80" Then F2_TextBox8.Text = "MediumSpringGreen"
                If F2_TextBox8.Text = "ff00ff40" Then F2_TextBox8.Text = "Lime"
                If F2_TextBox8.Text = "ff008040" Then F2_TextBox8.Text = "Teal"
                If F2_TextBox8.Text = "ff004040" Then F2_TextBox8.Text = "Black"
                If F2_TextBox8.Text = "ff80ffff" Then F2_TextBox8.Text = "Skyblue"
                If F2_TextBox8.Text = "ff004080" Then F2_TextBox8.Text = "DarkBlue"
                If F2_TextBox8.Text = "ff408080" Then F2_TextBox8.Text = "DarkOliveGreen"
                If F2_TextBox8.Text = "ff0080ff" Then F2_TextBox8.Text = "Blue"
                If F2_TextBox8.Text = "ff0080c0" Then F2_TextBox8.Text = "DeepSkyBlue"
                If F2_TextBox8.Text = "ff8080ff" Then F2_TextBox8.Text = "RoyalBlue"
                If F2_TextBox8.Text = "ff000000" Then F2_TextBox8.Text = "Black"
                If F2_TextBox8.Text = "ff000040" Then F2_TextBox8.Text = "Black"
                If F2_TextBox8.Text = "ffff80c0" Then F2_TextBox8.Text = "Pink"
                If F2_TextBox8.Text = "ff8080c0" Then F2_TextBox8.Text = "MediumBlue"
                If F2_TextBox8.Text = "ff800040" Then F2_TextBox8.Text = "Maroon"
                If F2_TextBox8.Text = "ff400040" Then F2_TextBox8.Text = "Black"
                If F2_TextBox8.Text = "ff400040" Then F2_TextBox8.Text = "Black"
                If F2_TextBox8.Text = "ffff80ff" Then F2_TextBox8.Text = "Pink"
                If F2_TextBox8.Text = "ffff0080" Then F2_TextBox8.Text = "Red"
                If F2_TextBox8.Text = "ff8000ff" Then F2_TextBox8.Text = "Purple"
                If F2_TextBox8.Text = "ff400080" Then F2_TextBox8.Text = "Purple"
                ' Any text that is still not a known colour name is replaced by whatever
                ' QSLp_ColorName returns for the picked colour.
                If Not Color.FromName(F2_TextBox8.Text).IsKnownColor Then F2_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)

            End If

            ' This runs even after Cancel, so PictureBox39 is always asked to repaint.
            PictureBox39.Invalidate()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as Button31, but the result goes into F2_TextBox9.
    ''' </summary>
    Private Sub Button68_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button68.MouseClick
        Try
            'BackColor の変更
            Dim tempResult As DialogResult = ColorDialog1.ShowDialog
            If tempResult = Windows.Forms.DialogResult.OK Then
                F2_TextBox9.BackColor = ColorDialog1.Color
                F2_TextBox9.Text = ColorDialog1.Color.Name

                If F2_TextBox9.Text = "ffff8080" Then F2_TextBox9.Text = "Orange"
                If F2_TextBox9.Text = "ff804040" Then F2_TextBox9.Text = "SaddleBrown"
                If F2_TextBox9.Text = "ff400000" Then F2_TextBox9.Text = "Brown"
                If F2_TextBox9.Text = "ffffff80" Then F2_TextBox9.Text = "Yellow"
                If F2_TextBox9.Text = "ffff8040" Then F2_TextBox9.Text = "Orange"
                If F2_TextBox9.Text = "ffff8000" Then F2_TextBox9.Text = "OrangeRed"
                If F2_TextBox9.Text = "ff804000" Then F2_TextBox9.Text = "Brown"
                If F2_TextBox9.Text = "ff80ff80" Then F2_TextBox9.Text = "Lime"
                If F2_TextBox9.Text = "ff80ff00" Then F2_TextBox9.Text = "LightGreen"
                If F2_TextBox9.Text = "ff004000" Then F2_TextBox9.Text = "Black"

                If F2_TextBox9.Text = "ff808040" Then F2_TextBox9.Text = "Gray"
                If F2_TextBox9.Text = "ff00ff80" Then F2_TextBox9.Text = "MediumSpringGreen"
                If F2_TextBox9.Text = "ff00ff40" Then F2_TextBox9.Text = "Lime"
                If F2_TextBox9.Text = "ff008040" Then F2_TextBox9.Text = "Teal"
                If F2_TextBox9.Text = "ff004040" Then F2_TextBox9.Text = "Black"
                If F2_TextBox9.Text = "ff80ffff" Then F2_TextBox9.Text = "Skyblue"
                If F2_TextBox9.Text = "ff004080" Then F2_TextBox9.Text = "DarkBlue"
                If F2_TextBox9.Text = "ff408080" Then F2_TextBox9.Text = "DarkOliveGreen"
                If F2_TextBox9.Text = "ff0080ff" Then F2_TextBox9.Text = "Blue"
                If F2_TextBox9.Text = "ff0080c0" Then F2_TextBox9.Text = "DeepSkyBlue"
                If F2_TextBox9.Text = "ff8080ff" Then F2_TextBox9.Text = "RoyalBlue"
                If F2_TextBox9.Text = "ff000000" Then F2_TextBox9.Text = "Black"
                If F2_TextBox9.Text = "ff000040" Then F2_TextBox9.Text = "Black"
                If F2_TextBox9.Text = "ffff80c0" Then F2_TextBox9.Text = "Pink"
                If F2_TextBox9.Text = "ff8080c0" Then F2_TextBox9.Text = "MediumBlue"
                If F2_TextBox9.Text = "ff800040" Then F2_TextBox9.Text = "Maroon"
                If F2_TextBox9.Text = "ff400040" Then F2_TextBox9.Text = "Black"
                If F2_TextBox9.Text = "ff400040" Then F2_TextBox9.Text = "Black"
                If F2_TextBox9.Text = "ffff80ff" Then F2_TextBox9.Text = "Pink"
                If F2_TextBox9.Text = "ffff0080" Then F2_TextBox9.Text = "Red"
                If F2_TextBox9.Text = "ff8000ff" Then F2_TextBox9.Text = "Purple"
                If F2_TextBox9.Text = "ff400080" Then F2_TextBox9.Text = "Purple"
                ' The known-name check and QSLp_ColorName fallback work as in Button31.
                If Not Color.FromName(F2_TextBox9.Text).IsKnownColor Then F2_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)

            End If
            PictureBox39.Invalidate()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows or hides PictureBox39 and labels the box ON in red or OFF in black.
    ''' </summary>
    Private Sub F2_CheckBox1_CheckedChanged(sender As Object, e As System.EventArgs) Handles F2_CheckBox1.CheckedChanged
        Try
            Dim str_CheckBox1 As String
            ' Assigning the Boolean to a String gives "True" or "False".
            str_CheckBox1 = F2_CheckBox1.Checked
            If str_CheckBox1 = "" Then
                F2_CheckBox1.Checked = False
            End If
            If F2_CheckBox1.Checked Then
                PictureBox39.Visible = True
                F2_CheckBox1.Text = "ON"
                F2_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox39.Visible = False
                F2_CheckBox1.Text = "OFF"
                F2_CheckBox1.ForeColor = Color.Black

            End If
        Catch ex As Exception
            ' On any error, the preview is forced to the OFF state. If the box was checked,
            ' setting Checked to False raises this event again.
            F2_CheckBox1.Checked = False
            PictureBox39.Visible = False
            F2_CheckBox1.Text = "OFF"
            F2_CheckBox1.ForeColor = Color.Black
        End Try

    End Sub

    ''' <summary>
    ''' Both numeric pairs share the spots (160,59) and (197,59), so only one pair is visible at a
    ''' time. Checked shows NumericUpDown3/4 and unchecked shows NumericUpDown1/2.
    ''' </summary>
    Private Sub F2_CheckBox2_CheckedChanged(sender As Object, e As System.EventArgs) Handles F2_CheckBox2.CheckedChanged
        Try
            If F2_CheckBox2.Checked Then
                F2_NumericUpDown3.Location = New Point(160, 59)
                F2_NumericUpDown4.Location = New Point(197, 59)
                F2_NumericUpDown3.Visible = True
                F2_NumericUpDown4.Visible = True
                F2_NumericUpDown1.Visible = False
                F2_NumericUpDown2.Visible = False
            Else
                F2_NumericUpDown1.Location = New Point(160, 59)
                F2_NumericUpDown2.Location = New Point(197, 59)
                F2_NumericUpDown1.Visible = True
                F2_NumericUpDown2.Visible = True
                F2_NumericUpDown3.Visible = False
                F2_NumericUpDown4.Visible = False
            End If
            PictureBox39.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each offset change invalidates PictureBox39 so it repaints with the new value.
    ''' </summary>
    Private Sub F2_NumericUpDown1_ValueChanged(sender As Object, e As System.EventArgs) Handles F2_NumericUpDown1.ValueChanged
        Try
            PictureBox39.Invalidate()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub F2_NumericUpDown2_ValueChanged(sender As Object, e As System.EventArgs) Handles F2_NumericUpDown2.ValueChanged
        Try
            PictureBox39.Invalidate()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub F2_NumericUpDown3_ValueChanged(sender As Object, e As System.EventArgs) Handles F2_NumericUpDown3.ValueChanged
        Try
            PictureBox39.Invalidate()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub F2_NumericUpDown4_ValueChanged(sender As Object, e As System.EventArgs) Handles F2_NumericUpDown4.ValueChanged
        Try
            PictureBox39.Invalidate()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Key presses in Free_TextBox2 invalidate PictureBox1, not PictureBox39.
    ''' </summary>
    Private Sub TextBox137_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Free_TextBox2.KeyUp
        PictureBox1.Invalidate()

    End Sub

    ''' <summary>
    ''' Runs on every repaint of the frame. It records the frame's position into the slot chosen in
    ''' ComboBox3, shows that position in text boxes and draws the slot letter.
    ''' </summary>
    Private Sub PictureBox47_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox47.Paint

        Try
            Pic47X = PictureBox47.Location.X
            Pic47Y = PictureBox47.Location.Y
            PictureBox47.Location = New Point(Pic47X, Pic47Y)
            '///////////////////////////////////////////////////////////////
            ''''QsoWaku'''

            If ComboBox3.SelectedIndex = 0 Then TextBox215.Text = "A"
            ' Indexes 0 to 5 map to letters A to F. Any other index, such as -1 with nothing
            ' selected, leaves the letter unchanged, and none of the slot lines below store
            ' anything.
            If ComboBox3.SelectedIndex = 1 Then TextBox215.Text = "B"
            If ComboBox3.SelectedIndex = 2 Then TextBox215.Text = "C"
            If ComboBox3.SelectedIndex = 3 Then TextBox215.Text = "D"
            If ComboBox3.SelectedIndex = 4 Then TextBox215.Text = "E"
            If ComboBox3.SelectedIndex = 5 Then TextBox215.Text = "F"



            If ComboBox3.SelectedIndex = 0 Then QsoWakuX_A = Pic47X
            If ComboBox3.SelectedIndex = 1 Then QsoWakuX_B = Pic47X
            If ComboBox3.SelectedIndex = 2 Then QsoWakuX_C = Pic47X
            If ComboBox3.SelectedIndex = 3 Then QsoWakuX_D = Pic47X
            If ComboBox3.SelectedIndex = 4 Then QsoWakuX_E = Pic47X
            If ComboBox3.SelectedIndex = 5 Then QsoWakuX_F = Pic47X

            If ComboBox3.SelectedIndex = 0 Then QsoWakuY_A = Pic47Y
            If ComboBox3.SelectedIndex = 1 Then QsoWakuY_B = Pic47Y
            If ComboBox3.SelectedIndex = 2 Then QsoWakuY_C = Pic47Y
            If ComboBox3.SelectedIndex = 3 Then QsoWakuY_D = Pic47Y
            If ComboBox3.SelectedIndex = 4 Then QsoWakuY_E = Pic47Y
            If ComboBox3.SelectedIndex = 5 Then QsoWakuY_F = Pic47Y

            ' The X value goes to TextBox161 and the Y value to TextBox160, each converted
            ' implicitly to text.
            If ComboBox3.SelectedIndex = 0 Then TextBox161.Text = QsoWakuX_A
            If ComboBox3.SelectedIndex = 1 Then TextBox161.Text = QsoWakuX_B
            If ComboBox3.SelectedIndex = 2 Then TextBox161.Text = QsoWakuX_C
            If ComboBox3.SelectedIndex = 3 Then TextBox161.Text = QsoWakuX_D
            If ComboBox3.SelectedIndex = 4 Then TextBox161.Text = QsoWakuX_E
            If ComboBox3.SelectedIndex = 5 Then TextBox161.Text = QsoWakuX_F

            If ComboBox3.SelectedIndex = 0 Then TextBox160.Text = QsoWakuY_A
            If ComboBox3.SelectedIndex = 1 Then TextBox160.Text = QsoWakuY_B
            If ComboBox3.SelectedIndex = 2 Then TextBox160.Text = QsoWakuY_C
            If ComboBox3.SelectedIndex = 3 Then TextBox160.Text = QsoWakuY_D
            If ComboBox3.SelectedIndex = 4 Then TextBox160.Text = QsoWakuY_E
            If ComboBox3.SelectedIndex = 5 Then TextBox160.Text = QsoWakuY_F


            ' Each repaint of the frame also invalidates PictureBox1, so PictureBox1 repaints
            ' whenever the frame does.
            PictureBox1.Invalidate()

            Dim ff As System.Drawing.FontStyle
            Dim myFont As Font
            Dim myBrush As SolidBrush
            ff = FontStyle.Regular '0=Regular; 1=Bold; 2=Italic; 4=Underline; 8=Strikeout
            ' The font and brush are created on each paint and disposed right after drawing. The
            ' letter is drawn in red 9-point Arial at (1,-1).
            myFont = New Font("Arial", 9, ff)
            myBrush = New SolidBrush(Color.FromName("Red"))
            e.Graphics.DrawString(TextBox215.Text, myFont, myBrush, 1, -1)
            myFont.Dispose()
            myBrush.Dispose()
            ' Keeps the frame above the other controls after every paint.
            PictureBox47.BringToFront()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Moves the frame only while the left button is held.
    ''' </summary>
    Private Sub PictureBox47_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox47.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' マウス座標に移動　※ PictureBox47_NewSize -> 前もってマウス下降時にセットしてます
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox47_NewSize
                ' The new position is saved for the Paint handler, which copies it into the
                ' selected slot.
                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
            Catch ex As Exception
            End Try
        End If

    End Sub

#End Region '//////LOG（同時交信）PictureBox47////////////


End Class
