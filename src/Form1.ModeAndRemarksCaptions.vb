' Draws two pairs of caption picture boxes from user-set style controls: PictureBox22 and
' PictureBox23 take their font, colours and effect from the ALL_ controls, and PictureBox24 and
' PictureBox25 take theirs from the Rem_ controls. Each Paint handler draws its text either with a
' shadow or with an outline, then resizes its box to fit the measured text. PictureBox22 and
' PictureBox24 lead their pairs: their Paint handlers save their own location into Pic22X/Pic22Y
' or Pic24X/Pic24Y and move the partner box next to them, and left-button drags move them and
' update the same fields. Bold, italic and underline are kept as the text "True" or "False" in
' text boxes; Button56 writes them from a FontDialog and every Paint handler reads them back.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the style, font and colours afresh from the ALL_ controls on every paint, so a change
    ''' to those controls shows only on the next repaint. Any failure in parsing, font creation or
    ''' drawing falls into the empty Catch, which leaves the box with whatever was drawn so far and
    ''' with its old size.
    ''' </summary>
    Private Sub PictureBox22_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox22.Paint
        Try
            ' These fields are shared with PictureBox22_MouseMove, and they anchor PictureBox23 on
            ' each repaint.
            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y

            ' With PictureBox22 at (100, 50) and 80 wide, CheckBox8 puts PictureBox23 at (100, 80)
            ' and CheckBox9 puts it at (183, 50). If both are checked, CheckBox9 wins because it
            ' is applied last. If neither is checked, PictureBox23 is not moved.
            If CheckBox8.Checked = True Then
                PictureBox23.Location = New Point(Pic22X, Pic22Y + 30)
            End If
            If CheckBox9.Checked = True Then
                PictureBox23.Location = New Point(Pic22X + PictureBox22.Width + 3, Pic22Y)
            End If

            ' Only the exact text True sets a flag. Any other text, including empty, leaves it
            ' clear, so the style starts from Regular and gains only the flags marked True.
            Dim Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If

            Dim F As String = ALL_TextBox1.Text
            ' The size is parsed from text. Non-numeric text throws here, before anything is
            ' drawn.
            Dim i As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fa As Font = New Font(F, i, Style)
            ' Color.FromName gives a colour with all ARGB components zero for a name it does not
            ' know, so a misspelled colour draws invisibly instead of failing.
            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' Shadow mode draws the b2 copy at the box origin and the b1 text on top of it at (s1,
            ' s2). With s1 = 3 and s2 = 2, the main text sits 3 pixels right and 2 down from its
            ' shadow.
            If ALL_CheckBox2.Checked = False Then
                Dim s1 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim s2 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint =
                       System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox112.Text, fa, b2, 0, 0)
                e.Graphics.DrawString(TextBox112.Text, fa, b1, s1, s2)
            Else
                ' Outline mode anchors both the outline and the text at (2, 2), not at the origin.
                Dim w1 As Integer = 2
                Dim w2 As Integer = 2
                Dim bb As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim w3 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim w4 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using fw As New Font(F, i, Style)
                    ' The outline is made by stamping the text at every offset in a square of side
                    ' 2*w3+1 around (2, 2). With w3 = 2 that is 25 draws covering x and y from 0
                    ' to 4. With w3 = 0 it is one copy hidden under the text. The cost grows with
                    ' the square of w3.
                    For n As Integer = -w3 To w3
                        For ii As Integer = -w3 To w3
                            e.Graphics.DrawString(TextBox112.Text, fw, bb, w1 + n, w2 + ii)
                        Next
                    Next
                    ' The fill is drawn last so it sits over the outline. w4 shifts it diagonally
                    ' against the outline, and w4 = 0 centres it inside the outline.
                    e.Graphics.DrawString(TextBox112.Text, fw, b1, w1 + w4, w2 + w4)

                End Using
                bb.Dispose()
            End If
            ' The size is measured with family, size and Style; the shadow offset and the
            ' outline width do not enter the box size.
            Dim z As New Font(F, i, Style)
            ' The bitmap only supplies a Graphics for measuring. Passing maxWidth 580 to
            ' MeasureString wraps longer text, so the measured width stays within 580.
            Dim bitMap As New Bitmap(580, 580)
            Dim stringFormat As New StringFormat()
            Dim maxWidth As Integer = 580
            Dim G As Graphics = Graphics.FromImage(bitMap)
            G.DrawString(TextBox112.Text, z, Brushes.Black, 0, 0, stringFormat)
            Dim e1 As SizeF = G.MeasureString(TextBox112.Text, z, maxWidth, stringFormat)
            ' The box is the measured size plus 3 pixels each way. For example, 120.4 by 18.6
            ' becomes 123 by 22 after CInt rounds 123.4 and 21.6.
            PictureBox22.Width = CInt(e1.Width + 3)
            PictureBox22.Height = CInt(e1.Height + 3)
            G.Dispose()
            bitMap.Dispose()
            stringFormat.Dispose()
            z.Dispose()
            fa.Dispose()
            b1.Dispose()
            b2.Dispose()
            ' BringToFront keeps the caption above any controls that overlap it.
            PictureBox22.BringToFront()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Uses the same ALL_ settings as PictureBox22 but draws TextBox11. It saves no location and
    ''' moves no other box, so only PictureBox22's paint handler places it.
    ''' </summary>
    Private Sub PictureBox23_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox23.Paint
        Try

            Dim Style As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If

            Dim F As String = ALL_TextBox1.Text
            Dim i As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fa As Font = New Font(F, i, Style)
            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            If ALL_CheckBox2.Checked = False Then
                Dim s1 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim s2 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox11.Text, fa, b2, 0, 0)
                e.Graphics.DrawString(TextBox11.Text, fa, b1, s1, s2)
            Else
                Dim w1 As Integer = 2
                Dim w2 As Integer = 2
                Dim bb As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim w3 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim w4 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using fw As New Font(F, i, Style)
                    For n As Integer = -w3 To w3
                        For ii As Integer = -w3 To w3
                            e.Graphics.DrawString(TextBox11.Text, fw, bb, w1 + n, w2 + ii)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox11.Text, fw, b1, w1 + w4, w2 + w4)

                End Using
                bb.Dispose()
            End If
            Dim z As New Font(F, i, Style)
            Dim bitMap As New Bitmap(580, 580)
            Dim stringFormat As New StringFormat()
            Dim maxWidth As Integer = 580
            Dim G As Graphics = Graphics.FromImage(bitMap)
            G.DrawString(TextBox11.Text, z, Brushes.Black, 0, 0, stringFormat)
            Dim e1 As SizeF = G.MeasureString(TextBox11.Text, z, maxWidth, stringFormat)
            PictureBox23.Width = CInt(e1.Width + 3)
            PictureBox23.Height = CInt(e1.Height + 3)
            G.Dispose()
            bitMap.Dispose()
            stringFormat.Dispose()
            z.Dispose()
            fa.Dispose()
            b1.Dispose()
            b2.Dispose()
            PictureBox23.BringToFront()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Handles only left-button moves, so hovering or dragging with another button does nothing.
    ''' </summary>
    Private Sub PictureBox22_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox22.MouseMove
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        Try
            With CType(sender, PictureBox)
                ' Puts the box at the cursor position, taken in the form's client coordinates,
                ' minus PictureBox22_NewSize.
                .Location = PointToClient(Cursor.Position) - PictureBox22_NewSize
            End With
            ' Updating the shared fields here keeps them equal to the box position. PictureBox23
            ' follows only when PictureBox22 next paints.
            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each key release in these text boxes invalidates PictureBox1, which queues a repaint of that
    ''' box only, not of the caption boxes.
    ''' </summary>
    Private Sub TextBox100_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox100.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox102_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox102.KeyUp
        PictureBox1.Invalidate()

    End Sub

    Private Sub TextBox104_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox104.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox106_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox106.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox110_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox110.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' TextBox112 holds the text PictureBox22 draws, yet this key-up invalidates PictureBox1 rather
    ''' than PictureBox22.
    ''' </summary>
    Private Sub TextBox112_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox112.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Works like PictureBox22_Paint, but takes its settings from the Rem_ controls and draws
    ''' TextBox118.
    ''' </summary>
    Private Sub PictureBox24_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox24.Paint
        Try
            Pic24X = PictureBox24.Location.X
            Pic24Y = PictureBox24.Location.Y

            ' PictureBox25 is always placed to the right with a 3-pixel gap. There is no checkbox
            ' choice here as there is for PictureBox23. With PictureBox24 at (40, 200) and 150
            ' wide, PictureBox25 goes to (193, 200).
            PictureBox25.Location = New Point(Pic24X + PictureBox24.Width + 3, Pic24Y)

            Dim Style As FontStyle = FontStyle.Regular
            If Rem_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If
            If Rem_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If
            If Rem_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If

            Dim F As String = Rem_TextBox1.Text
            Dim i As Single = Convert.ToSingle(Rem_TextBox2.Text)
            Dim fa As Font = New Font(F, i, Style)
            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox8.Text))
            ' As with the ALL_ boxes, Rem_CheckBox2 chooses between shadow (unchecked) and outline
            ' (checked).
            If Rem_CheckBox2.Checked = False Then
                Dim s1 As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                Dim s2 As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint =
                       System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox118.Text, fa, b2, 0, 0)
                e.Graphics.DrawString(TextBox118.Text, fa, b1, s1, s2)
            Else
                Dim w1 As Integer = 2
                Dim w2 As Integer = 2
                Dim bb As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox9.Text))
                Dim w3 As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                Dim w4 As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using fw As New Font(F, i, Style)

                    ' With Rem_NumericUpDown3 at 1, this draws 9 outline copies at offsets from 1
                    ' to 3 on each axis.
                    For n As Integer = -w3 To w3
                        For ii As Integer = -w3 To w3
                            e.Graphics.DrawString(TextBox118.Text, fw, bb, w1 + n, w2 + ii)
                        Next
                    Next

                    e.Graphics.DrawString(TextBox118.Text, fw, b1, w1 + w4, w2 + w4)

                End Using
                bb.Dispose()

            End If
            ' Sizing ignores the shadow offset and the outline width, just as for PictureBox22.
            Dim z As New Font(F, i, Style)
            Dim bitMap As New Bitmap(580, 580)
            Dim stringFormat As New StringFormat()
            Dim maxWidth As Integer = 580
            Dim G As Graphics = Graphics.FromImage(bitMap)
            G.DrawString(TextBox118.Text, z, Brushes.Black, 0, 0, stringFormat)
            Dim e1 As SizeF = G.MeasureString(TextBox118.Text, z, maxWidth, stringFormat)
            PictureBox24.Width = CInt(e1.Width + 3)
            PictureBox24.Height = CInt(e1.Height + 3)
            G.Dispose()
            bitMap.Dispose()
            stringFormat.Dispose()
            z.Dispose()
            fa.Dispose()
            b1.Dispose()
            b2.Dispose()
            PictureBox24.BringToFront()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same drawing as PictureBox24_Paint with TextBox15 as its text. Its location comes only from
    ''' PictureBox24's paint handler.
    ''' </summary>
    Private Sub PictureBox25_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox25.Paint
        Try

            Dim Style As FontStyle = FontStyle.Regular
            If Rem_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If
            If Rem_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If
            If Rem_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If

            Dim F As String = Rem_TextBox1.Text
            Dim i As Single = Convert.ToSingle(Rem_TextBox2.Text)
            Dim fa As Font = New Font(F, i, Style)
            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox8.Text))
            If Rem_CheckBox2.Checked = False Then
                Dim s1 As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                Dim s2 As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint =
                       System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox15.Text, fa, b2, 0, 0)
                e.Graphics.DrawString(TextBox15.Text, fa, b1, s1, s2)
            Else
                Dim w1 As Integer = 2
                Dim w2 As Integer = 2
                Dim bb As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox9.Text))
                Dim w3 As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                Dim w4 As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using fw As New Font(F, i, Style)
                    For n As Integer = -w3 To w3
                        For ii As Integer = -w3 To w3
                            e.Graphics.DrawString(TextBox15.Text, fw, bb, w1 + n, w2 + ii)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox15.Text, fw, b1, w1 + w4, w2 + w4)

                End Using
                bb.Dispose()
            End If
            Dim z As New Font(F, i, Style)
            Dim bitMap As New Bitmap(580, 580)
            Dim stringFormat As New StringFormat()
            Dim maxWidth As Integer = 580
            Dim G As Graphics = Graphics.FromImage(bitMap)
            G.DrawString(TextBox15.Text, z, Brushes.Black, 0, 0, stringFormat)
            Dim e1 As SizeF = G.MeasureString(TextBox15.Text, z, maxWidth, stringFormat)
            PictureBox25.Width = CInt(e1.Width + 3)
            PictureBox25.Height = CInt(e1.Height + 3)
            G.Dispose()
            bitMap.Dispose()
            stringFormat.Dispose()
            z.Dispose()
            fa.Dispose()
            b1.Dispose()
            b2.Dispose()
            PictureBox25.BringToFront()
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Drags PictureBox24 the same way PictureBox22 is dragged, using PictureBox24_NewSize as the
    ''' subtracted offset.
    ''' </summary>
    Private Sub PictureBox24_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox24.MouseMove
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        Try
            With CType(sender, PictureBox)
                .Location = PointToClient(Cursor.Position) - PictureBox24_NewSize
            End With
            ' PictureBox24_Paint reads these fields the next time it paints, to place PictureBox25
            ' beside the moved box.
            Pic24X = PictureBox24.Location.X
            Pic24Y = PictureBox24.Location.Y

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches TabControl1 to its second tab and tints GroupBox15 pink.
    ''' </summary>
    Private Sub Pic24_25a_Click(sender As System.Object, e As System.EventArgs)
        TabControl1.SelectedIndex = 1
        GroupBox15.BackColor = System.Drawing.Color.Pink

    End Sub

    ''' <summary>
    ''' Lets the user pick the remarks font and colour through a FontDialog. It stores the choice
    ''' back into the Rem_ text boxes in the text form the Paint handlers parse, then draws a
    ''' preview once on PictureBox24.
    ''' </summary>
    Private Sub Button56_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button56.MouseClick
        Try
            Dim Style As FontStyle = FontStyle.Regular
            Dim F As String = Rem_TextBox1.Text
            Dim i As Single = Convert.ToSingle(Rem_TextBox2.Text)
            Dim CO As String = Rem_TextBox3.Text
            ' The dialog opens with the current saved style, built the same way the Paint handlers
            ' build it.
            If Rem_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If
            If Rem_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If
            If Rem_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If


            Dim BM_CO As SolidBrush
            Dim BM_CO2 As SolidBrush

            ' Display FontDialog control to user.
            Dim A As New Font(F, i, Style)
            ' The dialog starts with the current font and colour. ShowColor adds the colour
            ' picker, so FD.Color comes back set.
            Dim FD As New FontDialog
            FD.Font = A
            FD.Color = Color.FromName(CO)
            FD.ShowColor = True
            ' On Cancel, the Rem_ fields are left unchanged and both objects are disposed before
            ' leaving.
            If FD.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                FD.Dispose()
                A.Dispose()
                Exit Sub
            End If
            A.Dispose()
            ' A now holds the dialog's Font. It is disposed together with FD at the end.
            A = FD.Font
            Rem_TextBox1.Text = A.Name
            Rem_TextBox2.Text = A.Size.ToString
            ' Each flag is written back as True or False, which is the form every Paint handler
            ' tests.
            If (A.Style And FontStyle.Bold) = FontStyle.Bold Then
                Rem_TextBox4.Text = "True"
                Style = Style Or FontStyle.Bold
            Else
                Rem_TextBox4.Text = "False"
                Style = Style And Not FontStyle.Bold
            End If
            If (A.Style And FontStyle.Italic) = FontStyle.Italic Then
                Rem_TextBox5.Text = "True"
                Style = Style Or FontStyle.Italic
            Else
                Rem_TextBox5.Text = "False"
                Style = Style And Not FontStyle.Italic
            End If
            If (A.Style And FontStyle.Underline) = FontStyle.Underline Then
                Rem_TextBox6.Text = "True"
                Style = Style Or FontStyle.Underline
            Else
                Rem_TextBox6.Text = "False"
                Style = Style And Not FontStyle.Underline
            End If
            ' This replaces the Style assembled above with the dialog's own style, so flags the
            ' checks above do not cover, such as Strikeout, still reach the preview font.
            Style = A.Style
            ' Stores the style's enum text, for example "Bold, Italic".
            Rem_TextBox7.Text = Style.ToString
            ' The colour is saved by name because the Paint handlers rebuild it with
            ' Color.FromName. The text box background shows the chosen colour.
            Rem_TextBox3.Text = FD.Color.Name
            Rem_TextBox3.BackColor = FD.Color
            PictureBox24.Image = Nothing
            PictureBox25.Image = Nothing
            F = Rem_TextBox1.Text
            i = Convert.ToSingle(Rem_TextBox2.Text)
            Dim az As New Font(F, i, Style)
            BM_CO = New SolidBrush(Color.FromName(Rem_TextBox3.Text))
            BM_CO2 = New SolidBrush(Color.FromName(Rem_TextBox8.Text))
            Dim s1 As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
            Dim s2 As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)

            ' The preview draws straight onto PictureBox24 through CreateGraphics, so it lasts
            ' only until the next Paint. It always uses the shadow style whatever Rem_CheckBox2
            ' says, and it draws both TextBox118 and TextBox15 at the same spot on this one box.
            Dim P As Graphics = PictureBox24.CreateGraphics()
            P.DrawString(TextBox118.Text, az, BM_CO2, 0, 0)
            P.DrawString(TextBox118.Text, az, BM_CO, s1, s2)
            P.DrawString(TextBox15.Text, az, BM_CO2, 0, 0)
            P.DrawString(TextBox15.Text, az, BM_CO, s1, s2)
            ' The Graphics and the pens and fonts made here are disposed at once, because the
            ' preview is not kept.
            P.Dispose()
            az.Dispose()
            BM_CO.Dispose()
            BM_CO2.Dispose()
            A.Dispose()
            FD.Dispose()
        Catch ex As Exception
        End Try

    End Sub

End Class
