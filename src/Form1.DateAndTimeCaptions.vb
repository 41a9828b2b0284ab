' Renders caption text into picture boxes using a chosen font, colors, and either an offset drop
' shadow or a surrounding outline, then resizes each box to fit its text. The style settings live
' in ALL_ text boxes, check boxes and numeric spinners. Changing a color or a spinner invalidates
' the boxes, so their Paint handlers rebuild fonts and brushes from those controls on every
' repaint. PictureBox12 and PictureBox14 also move a companion box (13 and 15) below or beside
' themselves while painting, and PictureBox12 can be dragged with the left mouse button.
Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick the outline color used when ALL_CheckBox2 is checked. The color is kept
    ''' as a name in ALL_TextBox9 because the Paint handlers rebuild that brush with Color.FromName
    ''' from the text.
    ''' </summary>
    Private Sub Button65_MouseClick(sender As Object, e As MouseEventArgs) Handles Button65.MouseClick
        ' Any exception from the dialog or from QSLp_ColorName is swallowed, which also skips the
        ' remaining steps, including the repaints.
        Try
            Dim dresult3 As DialogResult
            dresult3 = ColorDialog1.ShowDialog()

            If dresult3 = Windows.Forms.DialogResult.OK Then
                ' The background previews the exact chosen color, while Text holds the name the
                ' painters will read back.
                ALL_TextBox9.BackColor = ColorDialog1.Color
                ' Color.Name gives a known-color name for named colors and a hexadecimal ARGB
                ' string otherwise; the lines below test for those strings.
                ALL_TextBox9.Text = ColorDialog1.Color.Name
                ' Each line swaps one specific hex string for a known color name so FromName can
                ' resolve it. The lines run in order and test the possibly replaced text. No
                ' replacement name equals any of the hex strings, so at most one mapping takes
                ' effect.
                If ALL_TextBox9.Text = "ffff8080" Then ALL_TextBox9.Text = "Orange"
                If ALL_TextBox9.Text = "ff804040" Then ALL_TextBox9.Text = "SaddleBrown"
                If ALL_TextBox9.Text = "ff400000" Then ALL_TextBox9.Text = "Brown"
                If ALL_TextBox9.Text = "ffffff80" Then ALL_TextBox9.Text = "Yellow"
                If ALL_TextBox9.Text = "ffff8040" Then ALL_TextBox9.Text = "Orange"
                If ALL_TextBox9.Text = "ffff8000" Then ALL_TextBox9.Text = "OrangeRed"
                If ALL_TextBox9.Text = "ff804000" Then ALL_TextBox9.Text = "Brown"
                If ALL_TextBox9.Text = "ff80ff80" Then ALL_TextBox9.Text = "Lime"
                If ALL_TextBox9.Text = "ff80ff00" Then ALL_TextBox9.Text = "LightGreen"
                If ALL_TextBox9.Text = "ff004000" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff808040" Then ALL_TextBox9.Text = "Gray"
                If ALL_TextBox9.Text = "ff00ff80" Then ALL_TextBox9.Text = "MediumSpringGreen"
                If ALL_TextBox9.Text = "ff00ff40" Then ALL_TextBox9.Text = "Lime"
                If ALL_TextBox9.Text = "ff008040" Then ALL_TextBox9.Text = "Teal"
                If ALL_TextBox9.Text = "ff004040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff80ffff" Then ALL_TextBox9.Text = "Skyblue"
                If ALL_TextBox9.Text = "ff004080" Then ALL_TextBox9.Text = "DarkBlue"
                If ALL_TextBox9.Text = "ff408080" Then ALL_TextBox9.Text = "DarkOliveGreen"
                If ALL_TextBox9.Text = "ff0080ff" Then ALL_TextBox9.Text = "Blue"
                If ALL_TextBox9.Text = "ff0080c0" Then ALL_TextBox9.Text = "DeepSkyBlue"
                If ALL_TextBox9.Text = "ff8080ff" Then ALL_TextBox9.Text = "RoyalBlue"
                If ALL_TextBox9.Text = "ff000000" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff000040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ffff80c0" Then ALL_TextBox9.Text = "Pink"
                If ALL_TextBox9.Text = "ff8080c0" Then ALL_TextBox9.Text = "MediumBlue"
                If ALL_TextBox9.Text = "ff800040" Then ALL_TextBox9.Text = "Maroon"
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ffff80ff" Then ALL_TextBox9.Text = "Pink"
                If ALL_TextBox9.Text = "ffff0080" Then ALL_TextBox9.Text = "Red"
                If ALL_TextBox9.Text = "ff8000ff" Then ALL_TextBox9.Text = "Purple"
                If ALL_TextBox9.Text = "ff400080" Then ALL_TextBox9.Text = "Purple"
                ' Any text that still is not a known color name, such as an unlisted hex string,
                ' is replaced with QSLp_ColorName's result for the chosen color.
                If Not Color.FromName(ALL_TextBox9.Text).IsKnownColor Then ALL_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)

                ' Repaints the caption boxes so the new outline color shows at once. This list
                ' also includes PictureBox38 and PictureBox39, which the spinner handlers below do
                ' not invalidate.
                PictureBox10.Invalidate()
                PictureBox11.Invalidate()
                PictureBox12.Invalidate()
                PictureBox13.Invalidate()
                PictureBox14.Invalidate()
                PictureBox15.Invalidate()
                PictureBox16.Invalidate()
                PictureBox17.Invalidate()
                PictureBox20.Invalidate()
                PictureBox21.Invalidate()
                PictureBox22.Invalidate()
                PictureBox23.Invalidate()
                PictureBox24.Invalidate()
                PictureBox25.Invalidate()
                PictureBox26.Invalidate()
                PictureBox27.Invalidate()
                PictureBox28.Invalidate()
                PictureBox29.Invalidate()
                PictureBox30.Invalidate()
                PictureBox31.Invalidate()
                PictureBox32.Invalidate()
                PictureBox34.Invalidate()
                PictureBox35.Invalidate()
                PictureBox36.Invalidate()
                PictureBox37.Invalidate()
                PictureBox38.Invalidate()
                PictureBox39.Invalidate()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The spinners hold values read by the Paint handlers: 1 and 2 give the text offset over its
    ''' drop shadow, 3 the outline spread and 4 the text shift in outline mode. A change therefore
    ''' only has to invalidate the boxes, which queues a repaint instead of drawing immediately.
    ''' </summary>
    Private Sub ALL_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles ALL_NumericUpDown1.ValueChanged
        Try
            PictureBox10.Invalidate()
            PictureBox11.Invalidate()
            PictureBox12.Invalidate()
            PictureBox13.Invalidate()
            PictureBox14.Invalidate()
            PictureBox15.Invalidate()
            PictureBox16.Invalidate()
            PictureBox17.Invalidate()
            PictureBox20.Invalidate()
            PictureBox21.Invalidate()
            PictureBox22.Invalidate()
            PictureBox23.Invalidate()
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()
            PictureBox32.Invalidate()
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
            PictureBox36.Invalidate()
            PictureBox37.Invalidate()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same invalidation as ALL_NumericUpDown1, here for the vertical offset of the text over its
    ''' drop shadow.
    ''' </summary>
    Private Sub ALL_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles ALL_NumericUpDown2.ValueChanged
        Try
            PictureBox10.Invalidate()
            PictureBox11.Invalidate()
            PictureBox12.Invalidate()
            PictureBox13.Invalidate()
            PictureBox14.Invalidate()
            PictureBox15.Invalidate()
            PictureBox16.Invalidate()
            PictureBox17.Invalidate()
            PictureBox20.Invalidate()
            PictureBox21.Invalidate()
            PictureBox22.Invalidate()
            PictureBox23.Invalidate()
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()
            PictureBox32.Invalidate()
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
            PictureBox36.Invalidate()
            PictureBox37.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same invalidation for the outline spread, which the painters use as the range of offsets,
    ''' from minus to plus this value, at which they stamp the outline color.
    ''' </summary>
    Private Sub ALL_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles ALL_NumericUpDown3.ValueChanged
        Try
            PictureBox10.Invalidate()
            PictureBox11.Invalidate()
            PictureBox12.Invalidate()
            PictureBox13.Invalidate()
            PictureBox14.Invalidate()
            PictureBox15.Invalidate()
            PictureBox16.Invalidate()
            PictureBox17.Invalidate()
            PictureBox20.Invalidate()
            PictureBox21.Invalidate()
            PictureBox22.Invalidate()
            PictureBox23.Invalidate()
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()
            PictureBox32.Invalidate()
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
            PictureBox36.Invalidate()
            PictureBox37.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same invalidation for how far the main text is shifted right and down over its outline.
    ''' </summary>
    Private Sub ALL_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles ALL_NumericUpDown4.ValueChanged
        Try
            PictureBox10.Invalidate()
            PictureBox11.Invalidate()
            PictureBox12.Invalidate()
            PictureBox13.Invalidate()
            PictureBox14.Invalidate()
            PictureBox15.Invalidate()
            PictureBox16.Invalidate()
            PictureBox17.Invalidate()
            PictureBox20.Invalidate()
            PictureBox21.Invalidate()
            PictureBox22.Invalidate()
            PictureBox23.Invalidate()
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()
            PictureBox32.Invalidate()
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
            PictureBox36.Invalidate()
            PictureBox37.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each key release repaints PictureBox1 alone. PictureBox13, which draws TextBox6, repaints
    ''' only when something else invalidates it.
    ''' </summary>
    Private Sub TextBox6_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox6.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Selecting the whole text on click lets a new caption be typed straight over the old one.
    ''' </summary>
    Private Sub TextBox6_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox6.MouseClick
        TextBox6.SelectAll()
    End Sub


    ''' <summary>
    ''' Same as TextBox6: each key release repaints PictureBox1.
    ''' </summary>
    Private Sub TextBox7_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Selects all on click, so typing replaces the caption.
    ''' </summary>
    Private Sub TextBox7_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox7.MouseClick
        TextBox7.SelectAll()
    End Sub


    ''' <summary>
    ''' Same repaint of PictureBox1 after each key.
    ''' </summary>
    Private Sub TextBox8_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox8.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox8_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox8.MouseClick
        TextBox8.SelectAll()
    End Sub


    ''' <summary>
    ''' Same repaint of PictureBox1 after each key.
    ''' </summary>
    Private Sub TextBox10_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox10.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox10_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox10.MouseClick
        TextBox10.SelectAll()
    End Sub

    ''' <summary>
    ''' Same repaint of PictureBox1 after each key.
    ''' </summary>
    Private Sub TextBox11_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox11.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox11_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox11.MouseClick
        TextBox11.SelectAll()
    End Sub


    ''' <summary>
    ''' Draws TextBox102's caption, then sizes the box to the measured text. Size and companion
    ''' position are set inside Paint, so they only update when this box repaints.
    ''' </summary>
    Private Sub PictureBox12_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox12.Paint
        Try
            ' Pic12X and Pic12Y are shared with the drag handler and are read here to place
            ' PictureBox13.
            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y
            ' CheckBox8 puts PictureBox13 30 pixels below, and CheckBox9 puts it 3 pixels past the
            ' right edge. If both are checked, the second assignment wins and the box sits to the
            ' right; if neither is, it stays put. Example: at (100, 50) with width 120, below
            ' gives (100, 80) and beside gives (223, 50).
            If CheckBox8.Checked = True Then
                PictureBox13.Location = New Point(Pic12X, Pic12Y + 30)
            End If
            If CheckBox9.Checked = True Then
                PictureBox13.Location = New Point(Pic12X + PictureBox12.Width + 3, Pic12Y)
            End If
            '+++

            Dim _fs As FontStyle = FontStyle.Regular
            ' Each style flag is set only when its text box holds exactly "True"; any other text,
            ' including empty, clears it. Starting from Regular, "True", "False", "True" gives
            ' Bold Or Underline.
            If ALL_TextBox4.Text = "True" Then
                _fs = _fs Or FontStyle.Bold
            Else
                _fs = _fs And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                _fs = _fs Or FontStyle.Italic
            Else
                _fs = _fs And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                _fs = _fs Or FontStyle.Underline
            Else
                _fs = _fs And Not FontStyle.Underline
            End If

            Dim aaa As String
            Dim ddd As Single
            aaa = ALL_TextBox1.Text
            ' Text that Convert.ToSingle cannot parse throws here, and a size of zero or less
            ' makes the Font constructor throw. Either way the catch at the end stops painting
            ' silently, and the box is neither drawn nor resized.
            ddd = Convert.ToSingle(ALL_TextBox2.Text)
            Dim _font2 = New Font(aaa, ddd, _fs)

            ' The text color (ALL_TextBox3) and drop-shadow color (ALL_TextBox8) are resolved by
            ' name, so these boxes must hold color names rather than numeric values.
            Dim sbrhere2 = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim shadhere2 = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' Unchecked selects drop-shadow mode: the shadow copy sits at the box origin and the
            ' main text lands at (ALL_NumericUpDown1, ALL_NumericUpDown2). Values 2 and 3 shift
            ' the text 2 right and 3 down, leaving the shadow showing up and to the left.
            If ALL_CheckBox2.Checked = False Then

                Dim xxx1 = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yyy1 = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                ' The shadow is drawn first so the main text paints over it.
                e.Graphics.DrawString(TextBox102.Text, _font2, shadhere2, 0, 0)
                e.Graphics.DrawString(TextBox102.Text, _font2, sbrhere2, xxx1, yyy1)

            Else
                ' Checked selects outline mode, anchored at (2, 2) so the outline's leftward and
                ' upward stamps start close to the box edge.
                Dim xxx3 = 2
                Dim yyy3 = 2
                Dim shadhere3 = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                ' ALL_NumericUpDown3 sets the range for both nested loops below.
                ' ALL_NumericUpDown4 is used only as the diagonal shift of the main text.
                Dim shadowsizex3 = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim shadowsizey3 = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using _fontShadow As New Font(aaa, ddd, _fs)
                    ' Stamping the text at every offset in a square builds the outline. A spread
                    ' of 2 gives 5 × 5 = 25 draws at x and y from 0 to 4; the count grows as
                    ' (2n+1) squared. A spread of 0 gives one draw at (2, 2), and a negative value
                    ' runs the loops zero times.
                    For iix = -shadowsizex3 To shadowsizex3
                        For iiy = -shadowsizex3 To shadowsizex3
                            e.Graphics.DrawString(TextBox102.Text, _fontShadow, shadhere3, xxx3 + iix, yyy3 + iiy)
                        Next
                    Next
                    ' The main text is drawn last, shifted by ALL_NumericUpDown4 on both axes. A
                    ' value of 1 puts it at (3, 3), one pixel right and down from the outline's
                    ' center.
                    e.Graphics.DrawString(TextBox102.Text, _fontShadow, sbrhere2, xxx3 + shadowsizey3, yyy3 + shadowsizey3)
                End Using
                ' The outline brush exists only in this branch, so it is released here; the Using
                ' block has already released the shadow font.
                shadhere3.Dispose()
            End If


            '---
            Dim _font As Font = New Font(aaa, ddd, _fs)

            ' Measurement runs on an offscreen 580 × 580 bitmap, with 580 also used as the wrap
            ' width, so longer captions wrap and gain height. Only a 3-pixel margin is added, not
            ' the outline spread or text offsets. Example: a measured 120.4 × 25.7 becomes Width
            ' 123 and Height 29 after conversion to integers.
            Dim bmptemp1 As New Bitmap(580, 580)
            Dim sf4 As New StringFormat()
            Dim s33 = 580
            Dim g444 As Graphics = Graphics.FromImage(bmptemp1)
            g444.DrawString(TextBox102.Text, _font, Brushes.Black, 0, 0, sf4)
            Dim size444 As SizeF = g444.MeasureString(TextBox102.Text, _font, s33, sf4)
            PictureBox12.Width = size444.Width + 3
            PictureBox12.Height = size444.Height + 3
            ' Keeps the caption above any controls it overlaps, such as after being dragged onto
            ' them.
            PictureBox12.BringToFront()
            ' Releases the graphics objects and brushes this handler created outside the outline
            ' branch.
            g444.Dispose()
            bmptemp1.Dispose()
            sf4.Dispose()
            _font.Dispose()
            _font2.Dispose()
            sbrhere2.Dispose()
            shadhere2.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws TextBox6's caption with the same style, shadow or outline and sizing steps as
    ''' PictureBox12_Paint, but moves no other box. Its own position is set by PictureBox12_Paint.
    ''' </summary>
    Private Sub PictureBox13_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox13.Paint
        Try
            Dim _fs As FontStyle = FontStyle.Regular
            ' Same "True" test per flag as in PictureBox12_Paint.
            If ALL_TextBox4.Text = "True" Then
                _fs = _fs Or FontStyle.Bold
            Else
                _fs = _fs And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                _fs = _fs Or FontStyle.Italic
            Else
                _fs = _fs And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                _fs = _fs Or FontStyle.Underline
            Else
                _fs = _fs And Not FontStyle.Underline
            End If

            Dim aaa As String
            Dim ddd As Single
            aaa = ALL_TextBox1.Text
            ' An unparsable or non-positive size ends this paint through the catch, as in
            ' PictureBox12_Paint.
            ddd = Convert.ToSingle(ALL_TextBox2.Text)
            Dim _font2 = New Font(aaa, ddd, _fs)


            Dim sbrhere2 = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim shadhere2 = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' Same choice between drop shadow (unchecked) and outline (checked), so all caption
            ' boxes switch mode together.
            If ALL_CheckBox2.Checked = False Then

                Dim xxx1 = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yyy1 = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox6.Text, _font2, shadhere2, 0, 0)
                e.Graphics.DrawString(TextBox6.Text, _font2, sbrhere2, xxx1, yyy1)

            Else
                Dim xxx3 = 2
                Dim yyy3 = 2
                Dim shadhere3 = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim shadowsizex3 = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim shadowsizey3 = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using _fontShadow As New Font(aaa, ddd, _fs)
                    ' Outline loops with the same square of offsets as PictureBox12_Paint, both
                    ' driven by ALL_NumericUpDown3.
                    For iix = -shadowsizex3 To shadowsizex3
                        For iiy = -shadowsizex3 To shadowsizex3
                            e.Graphics.DrawString(TextBox6.Text, _fontShadow, shadhere3, xxx3 + iix, yyy3 + iiy)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox6.Text, _fontShadow, sbrhere2, xxx3 + shadowsizey3, yyy3 + shadowsizey3)
                End Using
                shadhere3.Dispose()
            End If


            '- - -
            Dim _font As Font = New Font(aaa, ddd, _fs)


            ' Sizing uses TextBox6's own text, so this box can differ in size from PictureBox12
            ' while staying aligned to it by its top-left corner.
            Dim bmptemp1 As New Bitmap(580, 580)
            Dim sf4 As New StringFormat()
            Dim s33 = 580
            Dim g444 As Graphics = Graphics.FromImage(bmptemp1)
            g444.DrawString(TextBox6.Text, _font, Brushes.Black, 0, 0, sf4)
            Dim size444 As SizeF = g444.MeasureString(TextBox6.Text, _font, s33, sf4)
            PictureBox13.Width = size444.Width + 3
            PictureBox13.Height = size444.Height + 3
            PictureBox13.BringToFront()
            g444.Dispose()
            bmptemp1.Dispose()
            sf4.Dispose()
            _font.Dispose()
            _font2.Dispose()
            sbrhere2.Dispose()
            shadhere2.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Drags PictureBox12 while the left button is held. The cursor is converted to form client
    ''' coordinates and PictureBox12_NewSize is subtracted, so the box's top-left corner sits that
    ''' far up and left of the cursor.
    ''' </summary>
    Private Sub PictureBox12_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox12.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox12_NewSize
                ' The new position is stored for PictureBox12_Paint; PictureBox13 follows only
                ' when PictureBox12 next paints.
                Pic12X = PictureBox12.Location.X
                Pic12Y = PictureBox12.Location.Y

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same drawing as PictureBox12_Paint for TextBox104. PictureBox15 is the companion placed
    ''' below or beside it, and Pic14X and Pic14Y hold this box's position.
    ''' </summary>
    Private Sub PictureBox14_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox14.Paint
        Try
            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y
            ' Same placement rule as for PictureBox13: CheckBox9 wins when both boxes are checked.
            If CheckBox8.Checked = True Then
                PictureBox15.Location = New Point(Pic14X, Pic14Y + 30)
            End If
            If CheckBox9.Checked = True Then
                PictureBox15.Location = New Point(Pic14X + PictureBox14.Width + 3, Pic14Y)
            End If
            '+++

            Dim _fs As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                _fs = _fs Or FontStyle.Bold
            Else
                _fs = _fs And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                _fs = _fs Or FontStyle.Italic
            Else
                _fs = _fs And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                _fs = _fs Or FontStyle.Underline
            Else
                _fs = _fs And Not FontStyle.Underline
            End If

            Dim aaa As String
            Dim ddd As Single
            aaa = ALL_TextBox1.Text
            ddd = Convert.ToSingle(ALL_TextBox2.Text)
            Dim _font2 = New Font(aaa, ddd, _fs)

            Dim sbrhere2 = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim shadhere2 = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' Same mode switch on ALL_CheckBox2 as the other caption painters.
            If ALL_CheckBox2.Checked = False Then

                Dim xxx1 = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim yyy1 = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox104.Text, _font2, shadhere2, 0, 0)
                e.Graphics.DrawString(TextBox104.Text, _font2, sbrhere2, xxx1, yyy1)

            Else
                Dim xxx3 = 2
                Dim yyy3 = 2
                Dim shadhere3 = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim shadowsizex3 = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim shadowsizey3 = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using _fontShadow As New Font(aaa, ddd, _fs)
                    ' Outline loops as in PictureBox12_Paint; a spread of n costs (2n+1) squared
                    ' text draws on every repaint.
                    For iix = -shadowsizex3 To shadowsizex3
                        For iiy = -shadowsizex3 To shadowsizex3
                            e.Graphics.DrawString(TextBox104.Text, _fontShadow, shadhere3, xxx3 + iix, yyy3 + iiy)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox104.Text, _fontShadow, sbrhere2, xxx3 + shadowsizey3, yyy3 + shadowsizey3)
                End Using
                shadhere3.Dispose()
            End If


            '---
            Dim _font As Font = New Font(aaa, ddd, _fs)

            Dim bmptemp1 As New Bitmap(580, 580)
            Dim sf4 As New StringFormat()
            Dim s33 = 580
            Dim g444 As Graphics = Graphics.FromImage(bmptemp1)
            g444.DrawString(TextBox104.Text, _font, Brushes.Black, 0, 0, sf4)
            Dim size444 As SizeF = g444.MeasureString(TextBox104.Text, _font, s33, sf4)
            ' The box fits TextBox104's text plus the 3-pixel margin, which in turn decides where
            ' PictureBox15 goes when it sits beside.
            PictureBox14.Width = size444.Width + 3
            PictureBox14.Height = size444.Height + 3
            PictureBox14.BringToFront()
            g444.Dispose()
            bmptemp1.Dispose()
            sf4.Dispose()
            _font.Dispose()
            _font2.Dispose()
            sbrhere2.Dispose()
            shadhere2.Dispose()
        Catch ex As Exception

        End Try
    End Sub

End Class
