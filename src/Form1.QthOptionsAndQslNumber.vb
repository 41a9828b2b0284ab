' These handlers keep two pairs of on-form text previews in step with their option controls. A
' colour pick stores the colour in Qth_TextBox9 as both a back colour and a name. Checkboxes show
' or hide PictureBox28/29 and PictureBox30/31, and choose which pair of numeric up-downs is shown.
' Every setting change ends by invalidating the affected previews so they repaint. PictureBox30
' and PictureBox31 draw TextBox122 and TextBox123 with font, colour and shadow settings taken from
' the ALL_ controls, then resize to fit the text. PictureBox30 can be dragged, and Pic30X/Pic30Y
' record its position, with PictureBox31 placed beside it.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



#Region " TH FORM - Qth settings, Qsl settings "
    '= CFG_TH_Qth_preview_TH_Qsl =============================================================================

    '= CFG_TH_Qth_preview_TH_Qsl =============================================================================


#End Region


    ''' <summary>
    ''' Color.Name gives the hex ARGB text for colours that are not named colours. The list below
    ''' swaps selected values for a friendly name. The comparison is exact and case-sensitive, and
    ''' values not listed take the nearest named colour. No replacement name matches a later key, so only one
    ''' rename can apply.
    ''' </summary>
    Private Sub Button70_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button70.MouseClick
        ' An exception anywhere in this block jumps past the rest, including the two invalidations
        ' at the end, and leaves Qth_TextBox9 holding whatever was last assigned.
        Try

            ' On Cancel the text box is left unchanged, but both previews are still invalidated
            ' below.
            Dim result As DialogResult = ColorDialog1.ShowDialog()

            If result = DialogResult.OK Then
                ' The back colour is set from the dialog colour itself, so the box shows the true
                ' swatch even when its text is later replaced by a coarser name.
                Qth_TextBox9.BackColor = ColorDialog1.Color
                Qth_TextBox9.Text = ColorDialog1.Color.Name

                ' Example: picking RGB 255,128,128 yields "ffff8080", which becomes "Orange". A
                ' colour the dialog returns as a known colour keeps its own name, such as "Red",
                ' and matches none of these keys.
                If Qth_TextBox9.Text = "ffff8080" Then Qth_TextBox9.Text = "Orange"
                If Qth_TextBox9.Text = "ff804040" Then Qth_TextBox9.Text = "SaddleBrown"
                If Qth_TextBox9.Text = "ff400000" Then Qth_TextBox9.Text = "Brown"
                If Qth_TextBox9.Text = "ffffff80" Then Qth_TextBox9.Text = "Yellow"
                If Qth_TextBox9.Text = "ffff8040" Then Qth_TextBox9.Text = "Orange"
                If Qth_TextBox9.Text = "ffff8000" Then Qth_TextBox9.Text = "OrangeRed"
                If Qth_TextBox9.Text = "ff804000" Then Qth_TextBox9.Text = "Brown"
                If Qth_TextBox9.Text = "ff80ff80" Then Qth_TextBox9.Text = "Lime"
                If Qth_TextBox9.Text = "ff80ff00" Then Qth_TextBox9.Text = "LightGreen"
                If Qth_TextBox9.Text = "ff004000" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff808040" Then Qth_TextBox9.Text = "Gray"
                If Qth_TextBox9.Text = "ff00ff80" Then Qth_TextBox9.Text = "MediumSpringGreen"
                If Qth_TextBox9.Text = "ff00ff40" Then Qth_TextBox9.Text = "Lime"
                If Qth_TextBox9.Text = "ff008040" Then Qth_TextBox9.Text = "Teal"
                If Qth_TextBox9.Text = "ff004040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff80ffff" Then Qth_TextBox9.Text = "Skyblue"
                If Qth_TextBox9.Text = "ff004080" Then Qth_TextBox9.Text = "DarkBlue"
                If Qth_TextBox9.Text = "ff408080" Then Qth_TextBox9.Text = "DarkOliveGreen"
                If Qth_TextBox9.Text = "ff0080ff" Then Qth_TextBox9.Text = "Blue"
                If Qth_TextBox9.Text = "ff0080c0" Then Qth_TextBox9.Text = "DeepSkyBlue"
                If Qth_TextBox9.Text = "ff8080ff" Then Qth_TextBox9.Text = "RoyalBlue"
                If Qth_TextBox9.Text = "ff000000" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff000040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ffff80c0" Then Qth_TextBox9.Text = "Pink"
                If Qth_TextBox9.Text = "ff8080c0" Then Qth_TextBox9.Text = "MediumBlue"
                If Qth_TextBox9.Text = "ff800040" Then Qth_TextBox9.Text = "Maroon"
                If Qth_TextBox9.Text = "ff400040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ff400040" Then Qth_TextBox9.Text = "Black"
                If Qth_TextBox9.Text = "ffff80ff" Then Qth_TextBox9.Text = "Pink"
                If Qth_TextBox9.Text = "ffff0080" Then Qth_TextBox9.Text = "Red"
                If Qth_TextBox9.Text = "ff8000ff" Then Qth_TextBox9.Text = "Purple"
                If Qth_TextBox9.Text = "ff400080" Then Qth_TextBox9.Text = "Purple"
                ' Color.FromName on leftover hex text gives a colour that is not a known colour,
                ' so only unmapped values reach QSLp_ColorName. It is passed the dialog colour,
                ' not the text. Names set by the list above, such as "Orange", pass this check and
                ' are kept.
                If Not Color.FromName(Qth_TextBox9.Text).IsKnownColor Then Qth_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)

            End If
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides both Qth previews, and the _ON/_OFF status label, from the checkbox state.
    ''' </summary>
    Private Sub Qth_CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qth_CheckBox1.CheckedChanged
        Try
            If Qth_CheckBox1.Checked = True Then

                PictureBox28.Visible = True
                PictureBox29.Visible = True
                Label95.Text = "_ON"
                Label95.ForeColor = Color.Red

            Else


                PictureBox28.Visible = False
                PictureBox29.Visible = False
                Label95.Text = "_OFF"
                Label95.ForeColor = Color.Black


            End If

        Catch ex As Exception
            ' Any failure forces the off state. Setting Checked to False from True raises
            ' CheckedChanged again, so this handler re-enters and takes the Else branch.
            Qth_CheckBox1.Checked = False
            PictureBox28.Visible = False
            PictureBox29.Visible = False
            Label95.Text = "_OFF"
            Label95.ForeColor = Color.Black

        End Try

    End Sub

    ''' <summary>
    ''' Only one pair of up-downs is visible at a time. The pair being shown is moved to x 299 and
    ''' 335 at height THW_Get_CODE, so either pair appears in the same spot.
    ''' </summary>
    Private Sub Qth_CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qth_CheckBox2.CheckedChanged
        Try


            If Qth_CheckBox2.Checked = True Then

                Qth_NumericUpDown3.Location = New Point(299, THW_Get_CODE)
                Qth_NumericUpDown4.Location = New Point(335, THW_Get_CODE)
                Qth_NumericUpDown3.Visible = True
                Qth_NumericUpDown4.Visible = True

                Qth_NumericUpDown1.Visible = False
                Qth_NumericUpDown2.Visible = False

            Else
                Qth_NumericUpDown1.Location = New Point(299, THW_Get_CODE)
                Qth_NumericUpDown2.Location = New Point(335, THW_Get_CODE)
                Qth_NumericUpDown1.Visible = True
                Qth_NumericUpDown2.Visible = True

                Qth_NumericUpDown3.Visible = False
                Qth_NumericUpDown4.Visible = False


            End If

            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handled on MouseClick rather than CheckedChanged, so changing Qth_CheckBox3.Checked in code
    ''' does not mirror its state into CheckBox11. Only a user click does.
    ''' </summary>
    Private Sub Qth_CheckBox3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Qth_CheckBox3.MouseClick
        Try

            ' CheckBox11 is set to the same checked state, text and colour as Qth_CheckBox3, so
            ' the two always agree after a click.
            If Qth_CheckBox3.Checked = True Then
                CheckBox11.Checked = True
                CheckBox11.Text = "DX - ON"
                CheckBox11.ForeColor = Color.Red

                Qth_CheckBox3.Text = "DX - ON"
                Qth_CheckBox3.ForeColor = Color.Red
            Else
                CheckBox11.Checked = False
                CheckBox11.Text = "DX - OFF"
                CheckBox11.ForeColor = Color.Black

                Qth_CheckBox3.Text = "DX - OFF"
                Qth_CheckBox3.ForeColor = Color.Black

            End If

        Catch ex As Exception
            ' On failure both boxes are forced to the off state together, keeping them matched.
            Qth_CheckBox3.Checked = False

            CheckBox11.Checked = False
            CheckBox11.Text = "DX - OFF"
            CheckBox11.ForeColor = Color.Black

            Qth_CheckBox3.Text = "DX - OFF"
            Qth_CheckBox3.ForeColor = Color.Black

        End Try
    End Sub

    ''' <summary>
    ''' The four up-down handlers store nothing. Each only queues a repaint of both Qth previews.
    ''' </summary>
    Private Sub Qth_NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qth_NumericUpDown1.ValueChanged
        Try
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Qth_NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qth_NumericUpDown2.ValueChanged
        Try
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Qth_NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qth_NumericUpDown3.ValueChanged
        Try
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Qth_NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qth_NumericUpDown4.ValueChanged
        Try
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

#Region "Qth_Box"



    ''' <summary>
    ''' Thread.Sleep blocks the UI thread for THW_Get_CALL milliseconds before PictureBox1 is
    ''' invalidated, so the form does not respond during that time. There is no Try here, so an
    ''' invalid sleep value raises out of the handler.
    ''' </summary>
    Private Sub TabControl5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl5.MouseClick
        Threading.Thread.Sleep(THW_Get_CALL)
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Each key release in these text boxes queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox116_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox116.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox54_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox55_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox56_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox56.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox57_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox57.KeyUp
        PictureBox1.Invalidate()
    End Sub

#End Region

    ''' <summary>
    ''' Draws TextBox122 with the shared ALL_ style settings, then resizes itself to the measured
    ''' text. PictureBox31_Paint repeats the same steps for TextBox123.
    ''' </summary>
    Private Sub PictureBox30_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox30.Paint

        Try
            ' PictureBox31 is placed 3 pixels to the right of PictureBox30, with the same top. For
            ' example, X=100 and Width=50 put PictureBox31 at X=153. This runs on every paint, so
            ' the pair stays side by side after a drag or resize.
            Pic30X = PictureBox30.Location.X
            Pic30Y = PictureBox30.Location.Y
            PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)

            ' Each style flag is on only when its text box holds exactly "True". Any other text,
            ' including "true" or empty, leaves the flag off.
            Dim font_style As FontStyle = FontStyle.Regular
            If Me.ALL_TextBox4.Text = "True" Then
                font_style = font_style Or FontStyle.Bold
            Else
                font_style = font_style And Not FontStyle.Bold
            End If
            If Me.ALL_TextBox5.Text = "True" Then
                font_style = font_style Or FontStyle.Italic
            Else
                font_style = font_style And Not FontStyle.Italic
            End If
            If Me.ALL_TextBox6.Text = "True" Then
                font_style = font_style Or FontStyle.Underline
            Else
                font_style = font_style And Not FontStyle.Underline
            End If

            Dim nameText As String = ALL_TextBox1.Text
            ' Convert.ToSingle throws on empty or non-numeric text, and the Font constructor
            ' throws on a size of zero or less. Either error lands in the Catch, so nothing more
            ' is drawn and the box is not resized.
            Dim sizeText As Single = Convert.ToSingle(ALL_TextBox2.Text)

            Dim fontQth As New Font(nameText, sizeText, font_style)
            ' Color.FromName with an unrecognised name gives a colour whose ARGB value is zero, so
            ' that layer draws nothing visible.
            Dim colorFont As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim colorFontBack As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' In plain mode the text is drawn twice. It is drawn first at 0,0 in the back colour,
            ' then at the offset from up-downs 1 and 2 in the front colour. With an offset of 2,2,
            ' the back copy shows 2 pixels up and to the left of the main text.
            If ALL_CheckBox2.Checked = False Then
                Dim locX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim locY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox122.Text, fontQth, colorFontBack, 0, 0)
                e.Graphics.DrawString(TextBox122.Text, fontQth, colorFont, locX, locY)

            Else

                ' In shadow mode the shadow colour is drawn once for every offset pair in
                ' -shadow..shadow around 2,2, which forms an outline. With shadow=1 that is 9
                ' draws covering 1..3 on each axis. With shadow=0 there is one draw at 2,2, and a
                ' negative value skips the loops.
                Dim px As Integer = 2
                Dim py As Integer = 2
                Dim colorFontShadow As New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim shadow As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias


                Using fnt As Font = New Font(nameText, sizeText, font_style)
                    For i = -shadow To shadow
                        For j = -shadow To shadow
                            e.Graphics.DrawString(TextBox122.Text, fnt, colorFontShadow, px + i, py + j)
                        Next
                    Next

                    ' The main text is drawn at 2 plus the NumericUpDown4 value on both axes. With
                    ' a value of 1 it sits at 3,3, on top of the shadow.
                    e.Graphics.DrawString(TextBox122.Text, fnt, colorFont, px + ALL_NumericUpDown4.Value, py + ALL_NumericUpDown4.Value)

                End Using
                colorFontShadow.Dispose()

            End If
            fontQth.Dispose()
            colorFont.Dispose()
            colorFontBack.Dispose()



            'measure QTH
            Dim f As Font
            ' This font is built with font_style, so the measured size reflects the styled face.
            f = New Font(nameText, sizeText, font_style)

            ' Measuring uses a 580-pixel layout width, so longer text wraps and the measured
            ' height grows instead of the width.
            Dim bm As New Bitmap(580, 580)
            Dim frmt As New StringFormat
            Dim Wid As Integer = 580
            Dim gr As Graphics = Graphics.FromImage(bm)
            gr.DrawString(TextBox122.Text, f, Brushes.Black, 0, 0, frmt)

            Dim size As SizeF
            size = gr.MeasureString(TextBox122.Text, f, Wid, frmt)
            gr.Dispose()
            bm.Dispose()
            frmt.Dispose()
            f.Dispose()
            ' CInt rounds to the nearest integer. For example, a measured width of 47.6 plus the
            ' 3-pixel margin becomes 51.
            PictureBox30.Width = CInt(size.Width + 3)
            PictureBox30.Height = CInt(size.Height + 3)

            ' BringToFront runs on every paint, so this preview stays above overlapping controls.
            PictureBox30.BringToFront()

        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' This does not set its own location. PictureBox30's Paint handler positions it.
    ''' </summary>
    Private Sub PictureBox31_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox31.Paint
        Try
            Dim font_style As FontStyle = FontStyle.Regular
            If Me.ALL_TextBox4.Text = "True" Then
                font_style = font_style Or FontStyle.Bold
            Else
                font_style = font_style And Not FontStyle.Bold
            End If
            If Me.ALL_TextBox5.Text = "True" Then
                font_style = font_style Or FontStyle.Italic
            Else
                font_style = font_style And Not FontStyle.Italic
            End If
            If Me.ALL_TextBox6.Text = "True" Then
                font_style = font_style Or FontStyle.Underline
            Else
                font_style = font_style And Not FontStyle.Underline
            End If

            Dim nameText As String = ALL_TextBox1.Text
            Dim sizeText As Single = Convert.ToSingle(ALL_TextBox2.Text)

            Dim fontQsl As New Font(nameText, sizeText, font_style)
            Dim colorFont As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim colorFontBack As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            If ALL_CheckBox2.Checked = False Then
                Dim locX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim locY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox123.Text, fontQsl, colorFontBack, 0, 0)
                e.Graphics.DrawString(TextBox123.Text, fontQsl, colorFont, locX, locY)

            Else

                Dim px As Integer = 2
                Dim py As Integer = 2
                Dim colorFontShadow As New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim shadow As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                ' The offset for the main text is converted once here, while PictureBox30_Paint
                ' adds the NumericUpDown4 value directly.
                Dim ns As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias


                Using fnt As Font = New Font(nameText, sizeText, font_style)
                    For i = -shadow To shadow
                        For j = -shadow To shadow
                            e.Graphics.DrawString(TextBox123.Text, fnt, colorFontShadow, px + i, py + j)
                        Next
                    Next

                    e.Graphics.DrawString(TextBox123.Text, fnt, colorFont, px + ns, py + ns)

                End Using
                colorFontShadow.Dispose()

            End If
            fontQsl.Dispose()
            colorFont.Dispose()
            colorFontBack.Dispose()

            'measure Qsl
            Dim f As Font
            f = New Font(nameText, sizeText, font_style)

            Dim bm As New Bitmap(580, 580)
            Dim frmt As New StringFormat
            Dim Wid As Integer = 580
            Dim gr As Graphics = Graphics.FromImage(bm)
            gr.DrawString(TextBox123.Text, f, Brushes.Black, 0, 0, frmt)

            Dim size As SizeF
            size = gr.MeasureString(TextBox123.Text, f, Wid, frmt)
            gr.Dispose()
            bm.Dispose()
            frmt.Dispose()
            f.Dispose()



            ' Only the size changes here. Because position comes from PictureBox30's handler,
            ' resizing this box never moves PictureBox30.
            PictureBox31.Width = CInt(size.Width + 3)
            PictureBox31.Height = CInt(size.Height + 3)

            PictureBox31.BringToFront()


        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Dragging with the left button moves the box so that the cursor, converted to form client
    ''' coordinates, stays PictureBox30_NewSize away from the box's top-left corner.
    ''' </summary>
    Private Sub PictureBox30_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox30.MouseMove
        If e.Button() = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox30_NewSize
                ' Pic30X/Pic30Y are updated here, but PictureBox31 only follows when PictureBox30
                ' next paints.
                Pic30X = PictureBox30.Location.X
                Pic30Y = PictureBox30.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Enables NumericUpDown11 and shows both Qsl previews only while the box is checked.
    ''' </summary>
    Private Sub Qsl_CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qsl_CheckBox1.CheckedChanged
        Try

            If Qsl_CheckBox1.Checked = True Then
                Qsl_CheckBox1.ForeColor = Color.Red
                NumericUpDown11.Enabled = True
                PictureBox30.Visible = True
                PictureBox31.Visible = True
            Else
                Qsl_CheckBox1.Checked = False
                Qsl_CheckBox1.ForeColor = Color.Black
                NumericUpDown11.Enabled = False
                PictureBox30.Visible = False
                PictureBox31.Visible = False

            End If

            ' Both previews are invalidated in either branch, so when they are shown they repaint
            ' and resize to the current text.
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()

        Catch ex As Exception
            ' Unlike the Qth checkbox, the fallback here forces the checked state. Setting Checked
            ' to True from False raises CheckedChanged again, which re-enters this handler through
            ' the True branch.
            Qsl_CheckBox1.Checked = True
            Qsl_CheckBox1.ForeColor = Color.Red
            NumericUpDown11.Enabled = True
            PictureBox30.Visible = True
            PictureBox31.Visible = True
        End Try
    End Sub
End Class
