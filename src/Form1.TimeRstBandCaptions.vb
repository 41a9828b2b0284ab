' Five caption boxes (15, 16, 17, 20 and 21) are painted here, each showing one text box's
' contents in a shared style. The style comes from the ALL_ controls: font name and size, bold,
' italic and underline flags held as "True" text, and colour names for the foreground, background
' and outline. ALL_CheckBox2 picks between a plain two-layer mode and an outline mode. After
' drawing, each handler measures its text, resizes its own box to fit and brings it to the front.
' Boxes 16 and 20 also place their companions 17 and 21 beside or below them. The MouseMove
' handlers drag boxes 14, 16 and 20 and record where they end up.
Imports System.Drawing.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws TextBox7's text in the shared caption style and then fits the box to it. The other
    ''' Paint handlers below repeat these steps and differ only in the source text box and the box
    ''' they size.
    ''' </summary>
    Private Sub PictureBox15_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox15.Paint
        ' Any failure ends the handler in the empty Catch: a non-numeric or non-positive size, or
        ' a font the system cannot build. Whatever was drawn stays, and the box keeps its previous
        ' size.
        Try
            Dim mem As Bitmap
            Dim mem_g As Graphics
            Dim mem_sf As StringFormat
            Dim outp As SolidBrush
            Dim x As Integer
            Dim y As Integer
            Dim font As FontStyle = FontStyle.Regular
            Dim fontname As String
            Dim fontsize As Single
            Dim fonto As Font
            Dim foreb As SolidBrush
            Dim backb As SolidBrush
            Dim ab As Integer
            Dim ac As Integer
            Dim lm As Integer
            Dim lx As Integer
            Dim l As Integer
            Dim t As Integer
            Dim textsize2 As SizeF
            Dim font4 As Font
            Dim i As Integer
            ' A style flag is added only when its text box holds "True". Because the style starts
            ' as Regular, each Else branch simply leaves that flag cleared.
            If ALL_TextBox4.Text = "True" Then
                font = font Or FontStyle.Bold
            Else
                font = font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                font = font Or FontStyle.Italic
            Else
                font = font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                font = font Or FontStyle.Underline
            Else
                font = font And Not FontStyle.Underline
            End If
            fontname = ALL_TextBox1.Text
            ' A blank or non-numeric size throws at this point, so nothing at all is drawn for
            ' this paint.
            fontsize = Convert.ToSingle(ALL_TextBox2.Text)
            fonto = New Font(fontname, fontsize, font)
            ' Colour names go through Color.FromName. A name it does not recognise yields a colour
            ' with ARGB zero, so that layer paints nothing visible.
            foreb = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            backb = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' In plain mode, a background-coloured copy goes at the origin and the foreground copy
            ' goes at (x,y). For example, x=2 and y=2 leave a 2-pixel backing copy showing up and
            ' to the left of the foreground.
            If ALL_CheckBox2.Checked = False Then
                ' Convert.ToInt32 on a Decimal rounds halves to even, so 2.5 becomes 2 and 3.5
                ' becomes 4.
                x = Convert.ToInt32(ALL_NumericUpDown1.Value)
                y = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' The background copy must be drawn first so the foreground copy paints over it.
                e.Graphics.DrawString(TextBox7.Text, fonto, backb, 0, 0)
                e.Graphics.DrawString(TextBox7.Text, fonto, foreb, x, y)
            Else
                ' Outline mode anchors the text at (2,2) rather than at the origin, which leaves
                ' room for the outline at negative offsets.
                ab = 2
                ac = 2
                outp = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                lm = Convert.ToInt32(ALL_NumericUpDown3.Value)
                lx = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using font3 As New Font(fontname, fontsize, font)
                    ' The outline colour is stamped at every offset in a square of half-width lm
                    ' around the anchor. With lm=2 that is 25 draws covering x and y from 0 to 4.
                    ' With lm=0 it is a single draw at (2,2). A negative lm makes the loops empty,
                    ' so no outline is drawn. The cost grows as (2*lm+1) squared.
                    For l = -lm To lm
                        For t = -lm To lm
                            e.Graphics.DrawString(TextBox7.Text, font3, outp, ab + l, ac + t)
                        Next
                    Next
                    ' The foreground comes last so it sits on top of the outline. The same lx
                    ' shifts it on both axes, so lx=1 draws it at (3,3).
                    e.Graphics.DrawString(TextBox7.Text, font3, foreb, ab + lx, ac + lx)
                End Using
                ' The outline brush exists only in this branch, so it is released here, after the
                ' Using block has released font3.
                outp.Dispose()
            End If
            fonto.Dispose()
            foreb.Dispose()
            backb.Dispose()
            ' The box is sized from a measurement in the text's style. The outline width and the
            ' (x,y) or lx offsets do not count towards the size.
            font4 = New Font(fontname, fontsize, font)
            ' The 580-pixel scratch bitmap exists only to supply a Graphics for measuring, and it
            ' is released right after the measurement.
            mem = New Bitmap(580, 580)
            mem_sf = New StringFormat()
            i = 580
            mem_g = Graphics.FromImage(mem)
            mem_g.DrawString(TextBox7.Text, font4, Brushes.Black, 0, 0, mem_sf)
            ' Passing a width of 580 makes MeasureString wrap at 580 pixels. The fitted width
            ' therefore stays near 583 at most, while the height grows with the number of wrapped
            ' lines.
            textsize2 = mem_g.MeasureString(TextBox7.Text, font4, i, mem_sf)
            mem_g.Dispose()
            mem.Dispose()
            mem_sf.Dispose()
            font4.Dispose()
            ' The Single plus 3 is converted to Integer with rounding. A measured width of 120.6
            ' becomes 123.6 and then 124 pixels.
            PictureBox15.Width = textsize2.Width + 3
            PictureBox15.Height = textsize2.Height + 3
            ' Bringing the box to the front keeps the caption above any overlapping controls after
            ' each paint.
            PictureBox15.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Drags PictureBox14 while the left button is held. Moves with no button, or with another
    ''' button, are ignored.
    ''' </summary>
    Private Sub PictureBox14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' PointToClient here is the form's own, so the result is in the form's client
                ' coordinates. The box therefore follows the cursor correctly only when its parent
                ' is the form. Subtracting PictureBox14_NewSize keeps the grab point under the
                ' cursor instead of snapping the corner to it.
                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox14_NewSize
                ' Pic14X and Pic14Y are kept equal to the box's position after every successful
                ' move.
                Pic14X = PictureBox14.Location.X
                Pic14Y = PictureBox14.Location.Y
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Paints TextBox106's text and, before that, positions PictureBox17 relative to this box.
    ''' </summary>
    Private Sub PictureBox16_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox16.Paint
        Try
            ' The stored position is refreshed from the actual location on each paint, so the
            ' companion placement uses where the box really is.
            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y
            If CheckBox8.Checked = True Then
                ' With CheckBox8 checked, the companion goes a fixed 30 pixels below the top of
                ' this box, whatever this box's height is.
                PictureBox17.Location = New Point(Pic16X, Pic16Y + 30)
            End If
            If CheckBox9.Checked = True Then
                ' With CheckBox9 checked, the companion goes to the right with a 3-pixel gap. If
                ' both boxes are checked, this assignment runs last and wins. If neither is
                ' checked, the companion stays where it is.
                PictureBox17.Location = New Point(Pic16X + PictureBox16.Width + 3, Pic16Y)
            End If
            Dim mem As Bitmap
            Dim mem_g As Graphics
            Dim mem_sf As StringFormat
            Dim outp As SolidBrush
            Dim x As Integer
            Dim y As Integer
            Dim font As FontStyle = FontStyle.Regular
            Dim fontname As String
            Dim fontsize As Single
            Dim fonto As Font
            Dim foreb As SolidBrush
            Dim backb As SolidBrush
            Dim ab As Integer
            Dim ac As Integer
            Dim lm As Integer
            Dim lx As Integer
            Dim l As Integer
            Dim t As Integer
            Dim textsize2 As SizeF
            Dim font4 As Font
            Dim i As Integer
            If ALL_TextBox4.Text = "True" Then
                font = font Or FontStyle.Bold
            Else
                font = font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                font = font Or FontStyle.Italic
            Else
                font = font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                font = font Or FontStyle.Underline
            Else
                font = font And Not FontStyle.Underline
            End If
            fontname = ALL_TextBox1.Text
            fontsize = Convert.ToSingle(ALL_TextBox2.Text)
            fonto = New Font(fontname, fontsize, font)
            foreb = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            backb = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' The drawing modes work as in PictureBox15_Paint, with TextBox106 as the source text.
            If ALL_CheckBox2.Checked = False Then
                x = Convert.ToInt32(ALL_NumericUpDown1.Value)
                y = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox106.Text, fonto, backb, 0, 0)
                e.Graphics.DrawString(TextBox106.Text, fonto, foreb, x, y)
            Else
                ab = 2
                ac = 2
                outp = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                lm = Convert.ToInt32(ALL_NumericUpDown3.Value)
                lx = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using font3 As New Font(fontname, fontsize, font)
                    For l = -lm To lm
                        For t = -lm To lm
                            e.Graphics.DrawString(TextBox106.Text, font3, outp, ab + l, ac + t)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox106.Text, font3, foreb, ab + lx, ac + lx)
                End Using
                outp.Dispose()
            End If
            fonto.Dispose()
            foreb.Dispose()
            backb.Dispose()
            font4 = New Font(fontname, fontsize, font)
            mem = New Bitmap(580, 580)
            mem_sf = New StringFormat()
            i = 580
            mem_g = Graphics.FromImage(mem)
            mem_g.DrawString(TextBox106.Text, font4, Brushes.Black, 0, 0, mem_sf)
            textsize2 = mem_g.MeasureString(TextBox106.Text, font4, i, mem_sf)
            mem_g.Dispose()
            mem.Dispose()
            mem_sf.Dispose()
            font4.Dispose()
            ' The width set here changes where CheckBox9 places PictureBox17. The placement above
            ' used the width from the start of this paint, so the new width only takes effect at
            ' the next paint of this box.
            PictureBox16.Width = textsize2.Width + 3
            PictureBox16.Height = textsize2.Height + 3
            PictureBox16.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Paints TextBox8's text in the shared style. This box never positions itself;
    ''' PictureBox16_Paint moves it.
    ''' </summary>
    Private Sub PictureBox17_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox17.Paint
        Try
            Dim mem As Bitmap
            Dim mem_g As Graphics
            Dim mem_sf As StringFormat
            Dim outp As SolidBrush
            Dim x As Integer
            Dim y As Integer
            Dim font As FontStyle = FontStyle.Regular
            Dim fontname As String
            Dim fontsize As Single
            Dim fonto As Font
            Dim foreb As SolidBrush
            Dim backb As SolidBrush
            Dim ab As Integer
            Dim ac As Integer
            Dim lm As Integer
            Dim lx As Integer
            Dim l As Integer
            Dim t As Integer
            Dim textsize2 As SizeF
            Dim font4 As Font
            Dim i As Integer
            If ALL_TextBox4.Text = "True" Then
                font = font Or FontStyle.Bold
            Else
                font = font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                font = font Or FontStyle.Italic
            Else
                font = font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                font = font Or FontStyle.Underline
            Else
                font = font And Not FontStyle.Underline
            End If
            fontname = ALL_TextBox1.Text
            fontsize = Convert.ToSingle(ALL_TextBox2.Text)
            fonto = New Font(fontname, fontsize, font)
            foreb = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            backb = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' Plain mode and outline mode work exactly as in PictureBox15_Paint.
            If ALL_CheckBox2.Checked = False Then
                x = Convert.ToInt32(ALL_NumericUpDown1.Value)
                y = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox8.Text, fonto, backb, 0, 0)
                e.Graphics.DrawString(TextBox8.Text, fonto, foreb, x, y)
            Else
                ab = 2
                ac = 2
                outp = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                lm = Convert.ToInt32(ALL_NumericUpDown3.Value)
                lx = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using font3 As New Font(fontname, fontsize, font)
                    For l = -lm To lm
                        For t = -lm To lm
                            e.Graphics.DrawString(TextBox8.Text, font3, outp, ab + l, ac + t)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox8.Text, font3, foreb, ab + lx, ac + lx)
                End Using
                outp.Dispose()
            End If
            fonto.Dispose()
            foreb.Dispose()
            backb.Dispose()
            font4 = New Font(fontname, fontsize, font)
            mem = New Bitmap(580, 580)
            mem_sf = New StringFormat()
            i = 580
            mem_g = Graphics.FromImage(mem)
            mem_g.DrawString(TextBox8.Text, font4, Brushes.Black, 0, 0, mem_sf)
            textsize2 = mem_g.MeasureString(TextBox8.Text, font4, i, mem_sf)
            mem_g.Dispose()
            mem.Dispose()
            mem_sf.Dispose()
            font4.Dispose()
            ' Fitting uses the unwrapped outline-free measurement, as in the other handlers, so a
            ' large lm can spill past the box edge.
            PictureBox17.Width = textsize2.Width + 3
            PictureBox17.Height = textsize2.Height + 3
            PictureBox17.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Drags PictureBox16 the same way PictureBox14 is dragged. The companion PictureBox17 is
    ''' repositioned in PictureBox16_Paint, not here.
    ''' </summary>
    Private Sub PictureBox16_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox16.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The offset PictureBox16_NewSize is subtracted from the form-relative cursor
                ' point so the box keeps its grab point.
                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox16_NewSize
                Pic16X = PictureBox16.Location.X
                Pic16Y = PictureBox16.Location.Y
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Paints TextBox110's text and places PictureBox21 relative to this box, using the same
    ''' CheckBox8 and CheckBox9 rules as box 16.
    ''' </summary>
    Private Sub PictureBox20_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox20.Paint
        Try
            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y
            If CheckBox8.Checked = True Then
                PictureBox21.Location = New Point(Pic20X, Pic20Y + 30)
            End If
            If CheckBox9.Checked = True Then
                ' If both check boxes are checked, this right-hand placement overrides the one
                ' below the box.
                PictureBox21.Location = New Point(Pic20X + PictureBox20.Width + 3, Pic20Y)
            End If
            Dim mem As Bitmap
            Dim mem_g As Graphics
            Dim mem_sf As StringFormat
            Dim outp As SolidBrush
            Dim x As Integer
            Dim y As Integer
            Dim font As FontStyle = FontStyle.Regular
            Dim fontname As String
            Dim fontsize As Single
            Dim fonto As Font
            Dim foreb As SolidBrush
            Dim backb As SolidBrush
            Dim ab As Integer
            Dim ac As Integer
            Dim lm As Integer
            Dim lx As Integer
            Dim l As Integer
            Dim t As Integer
            Dim textsize2 As SizeF
            Dim font4 As Font
            Dim i As Integer
            If ALL_TextBox4.Text = "True" Then
                font = font Or FontStyle.Bold
            Else
                font = font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                font = font Or FontStyle.Italic
            Else
                font = font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                font = font Or FontStyle.Underline
            Else
                font = font And Not FontStyle.Underline
            End If
            fontname = ALL_TextBox1.Text
            fontsize = Convert.ToSingle(ALL_TextBox2.Text)
            fonto = New Font(fontname, fontsize, font)
            foreb = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            backb = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' The drawing modes work as in PictureBox15_Paint, with TextBox110 as the source text.
            If ALL_CheckBox2.Checked = False Then
                x = Convert.ToInt32(ALL_NumericUpDown1.Value)
                y = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox110.Text, fonto, backb, 0, 0)
                e.Graphics.DrawString(TextBox110.Text, fonto, foreb, x, y)
            Else
                ab = 2
                ac = 2
                outp = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                lm = Convert.ToInt32(ALL_NumericUpDown3.Value)
                lx = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using font3 As New Font(fontname, fontsize, font)
                    For l = -lm To lm
                        For t = -lm To lm
                            e.Graphics.DrawString(TextBox110.Text, font3, outp, ab + l, ac + t)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox110.Text, font3, foreb, ab + lx, ac + lx)
                End Using
                outp.Dispose()
            End If
            fonto.Dispose()
            foreb.Dispose()
            backb.Dispose()
            font4 = New Font(fontname, fontsize, font)
            mem = New Bitmap(580, 580)
            mem_sf = New StringFormat()
            i = 580
            mem_g = Graphics.FromImage(mem)
            mem_g.DrawString(TextBox110.Text, font4, Brushes.Black, 0, 0, mem_sf)
            textsize2 = mem_g.MeasureString(TextBox110.Text, font4, i, mem_sf)
            mem_g.Dispose()
            mem.Dispose()
            mem_sf.Dispose()
            font4.Dispose()
            ' As with box 16, the new width affects PictureBox21's right-hand placement only from
            ' the next paint onward.
            PictureBox20.Width = textsize2.Width + 3
            PictureBox20.Height = textsize2.Height + 3
            PictureBox20.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Paints TextBox10's text in the shared style. Its position is set by PictureBox20_Paint.
    ''' </summary>
    Private Sub PictureBox21_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox21.Paint
        Try
            Dim mem As Bitmap
            Dim mem_g As Graphics
            Dim mem_sf As StringFormat
            Dim outp As SolidBrush
            Dim x As Integer
            Dim y As Integer
            Dim font As FontStyle = FontStyle.Regular
            Dim fontname As String
            Dim fontsize As Single
            Dim fonto As Font
            Dim foreb As SolidBrush
            Dim backb As SolidBrush
            Dim ab As Integer
            Dim ac As Integer
            Dim lm As Integer
            Dim lx As Integer
            Dim l As Integer
            Dim t As Integer
            Dim textsize2 As SizeF
            Dim font4 As Font
            Dim i As Integer
            If ALL_TextBox4.Text = "True" Then
                font = font Or FontStyle.Bold
            Else
                font = font And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                font = font Or FontStyle.Italic
            Else
                font = font And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                font = font Or FontStyle.Underline
            Else
                font = font And Not FontStyle.Underline
            End If
            fontname = ALL_TextBox1.Text
            fontsize = Convert.ToSingle(ALL_TextBox2.Text)
            fonto = New Font(fontname, fontsize, font)
            foreb = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            backb = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' The same two drawing modes apply, reading offsets and outline settings from the
            ' shared ALL_NumericUpDown controls.
            If ALL_CheckBox2.Checked = False Then
                x = Convert.ToInt32(ALL_NumericUpDown1.Value)
                y = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox10.Text, fonto, backb, 0, 0)
                e.Graphics.DrawString(TextBox10.Text, fonto, foreb, x, y)
            Else
                ab = 2
                ac = 2
                outp = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                lm = Convert.ToInt32(ALL_NumericUpDown3.Value)
                lx = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using font3 As New Font(fontname, fontsize, font)
                    For l = -lm To lm
                        For t = -lm To lm
                            e.Graphics.DrawString(TextBox10.Text, font3, outp, ab + l, ac + t)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox10.Text, font3, foreb, ab + lx, ac + lx)
                End Using
                outp.Dispose()
            End If
            fonto.Dispose()
            foreb.Dispose()
            backb.Dispose()
            font4 = New Font(fontname, fontsize, font)
            mem = New Bitmap(580, 580)
            mem_sf = New StringFormat()
            i = 580
            mem_g = Graphics.FromImage(mem)
            mem_g.DrawString(TextBox10.Text, font4, Brushes.Black, 0, 0, mem_sf)
            textsize2 = mem_g.MeasureString(TextBox10.Text, font4, i, mem_sf)
            mem_g.Dispose()
            mem.Dispose()
            mem_sf.Dispose()
            font4.Dispose()
            ' The measured size plus 3 is rounded to whole pixels, as in the other handlers.
            PictureBox21.Width = textsize2.Width + 3
            PictureBox21.Height = textsize2.Height + 3
            PictureBox21.BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Drags PictureBox20 the same way PictureBox16 is dragged. The companion PictureBox21 is moved
    ''' only in PictureBox20_Paint.
    ''' </summary>
    Private Sub PictureBox20_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox20.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The result is in form client coordinates, so this is correct only while the box
                ' sits directly on the form.
                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox20_NewSize
                Pic20X = PictureBox20.Location.X
                Pic20Y = PictureBox20.Location.Y
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
