Option Explicit On
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints every enabled element of the card onto the bitmap held in PictureBox1.Image through
    ''' the shared Graphics g. The order is fixed: background, pictures, frames, text, stamp boxes,
    ''' log grid, then Label45. Each later draw covers what is already there, so moving a block
    ''' changes which element ends up on top. Most elements sit in their own Try, so a failure shows
    ''' a message box for that one element and the next element is still drawn.
    ''' </summary>
    Private Sub QSLp_Print_SET()

        ' The bar is set and repainted before any drawing because the whole method runs on the UI
        ' thread. Without Refresh the new value would not show until the method returned.
        ProgressBar1.Value = 5
        ' The bar value of 5 is assigned just above, outside any Try. If the bar's Minimum to
        ' Maximum range does not include 5, that assignment throws and the whole method stops
        ' before the resize or any drawing. This Refresh is only reached once the assignment has
        ' succeeded, and it repaints only the bar, not the rest of the form.
        ProgressBar1.Refresh()
        ' Blocks the UI thread for THW_Get_CALL milliseconds before drawing starts. The form does
        ' not respond during this pause.
        Threading.Thread.Sleep(THW_Get_CALL)


        ' Rule: g must hold a live Graphics once this block ends. It is only reassigned when
        ' CheckBox13 or CheckBox14 is checked, or when the resize throws. With neither box
        ' checked, g keeps its value from the previous call, and every call disposes g at the end,
        ' so the draws below would then fail.
        Try
            ' CheckBox13 and CheckBox14 are tested one after the other, not as alternatives. The
            ' frame block and the stamp block test the same two boxes again further down. So the
            ' choice made here sets the bitmap size, and the later tests pick the frame sizes and
            ' stamp sizes meant to match that bitmap.
            If CheckBox13.Checked = True Then
                ' The Bitmap(Image, width, height) constructor scales the current picture into a
                ' new 583 x 397 bitmap. The card is therefore always drawn at this fixed pixel
                ' size, whatever size the loaded picture had. g is then rebound to the new bitmap,
                ' so every draw below lands on it and not on the old image.
                PictureBox1.Image = New Bitmap(PictureBox1.Image, 583, 397)
                ' After this assignment the control shows the new bitmap and g draws into it, so
                ' every element below changes what the preview displays. The image that was shown
                ' before this call is no longer the target of any draw. Each call with CheckBox13
                ' checked starts again from whatever the previous call left in PictureBox1.
                g = Graphics.FromImage(PictureBox1.Image)
            End If
            ' Same scaling with the sides swapped, giving 397 x 583. If both boxes are checked
            ' this runs second and rescales the already scaled 583 x 397 bitmap, so the card ends
            ' up 397 x 583.
            If CheckBox14.Checked = True Then
                ' Scaling a 583 x 397 image into 397 x 583 only changes the stretch on each axis.
                ' The content is squeezed horizontally and stretched vertically, not turned, so a
                ' landscape picture ends up distorted rather than rotated into portrait.
                PictureBox1.Image = New Bitmap(PictureBox1.Image, 397, 583)
                ' From here on every size-dependent draw has to assume the tall bitmap. The tall
                ' frame sizes such as 396 by 582, and the 28 x 40 stamp boxes, are laid out to fit
                ' a 397 x 583 image.
                g = Graphics.FromImage(PictureBox1.Image)
            End If
        Catch ex As Exception
            ' Any failure while resizing falls back to the 583 x 397 size. An exception raised
            ' inside this Catch is not handled here. It leaves the method and skips every element
            ' below.
            PictureBox1.Image = New Bitmap(PictureBox1.Image, 583, 397)
            ' The fallback always picks 583 x 397, even when only CheckBox14 was checked. The
            ' frame and stamp blocks below still follow the checkboxes, so after a failed resize
            ' with CheckBox14 set they use tall-card sizes on a wide bitmap. Anything drawn beyond
            ' the bitmap's edge is clipped by GDI+ without an error.
            g = Graphics.FromImage(PictureBox1.Image)

        End Try

        ' Pic1X and Pic1Y are never assigned in this method, so this draw and every card frame
        ' below use whatever values those fields hold when the method starts. A change made to
        ' them elsewhere moves the background and the card frame together.
        Try
            ' g was created from PictureBox1.Image, so this paints that bitmap onto itself. It is
            ' placed at Pic1X, Pic1Y and stretched to the control's current size, which need not
            ' be the bitmap's own size.
            g.DrawImage(Me.PictureBox1.Image, Pic1X, Pic1Y, PictureBox1.Size.Width, PictureBox1.Size.Height)
        Catch ex As Exception
            ' Reports the error and carries on, so the rest of the card is still drawn over
            ' whatever the background step left.
            MessageBox.Show("PictureBox1        Error !! " &
                            "QSLp_Print_SET()  " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        ' The picture elements are drawn in this order: PictureBox2, PictureBox3, then the three
        ' frames, then PictureBox40 and PictureBox42. Where two of them overlap on the card, the
        ' later draw covers the earlier one.
        Try
            If CheckBox3.Checked = True Then
                ' The +2 places the drawn picture two pixels right of and below the preview
                ' control's corner. Pic2X and Pic2Y are fields, so they keep this position after
                ' the call. The PictureBox2 frame block below overwrites them again.
                Pic2X = PictureBox2.Location.X + 2
                Pic2Y = PictureBox2.Location.Y + 2
                ' The preview control is resized to the numeric values so the screen shows the
                ' same size as the card. Convert.ToInt32 on a Decimal rounds to the nearest whole
                ' number, with halves going to the even neighbour, so 40.5 gives 40 and 41.5 gives
                ' 42.
                PictureBox2.Width = Convert.ToInt32(NumericUpDown7.Value)
                ' The control is resized before the draw, so the preview on the form changes size
                ' even when the DrawImage below throws and the picture itself is not drawn.
                PictureBox2.Height = Convert.ToInt32(NumericUpDown8.Value)
                ' A missing image makes DrawImage throw. The Catch reports it, and only this
                ' picture is skipped.
                g.DrawImage(Me.PictureBox2.Image, Pic2X, Pic2Y, Convert.ToInt32(NumericUpDown7.Value), Convert.ToInt32(NumericUpDown8.Value))

            End If
        Catch ex As Exception
            ' MessageBox.Show is modal, so drawing pauses until the user closes the box. If
            ' several elements fail in one call, the user sees one box after another before the
            ' card is finished, each naming its element.
            MessageBox.Show("PictureBox2          Error !! " &
                            " QSLp_Print_SET()  " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' CheckBox4 is independent of CheckBox3, so either picture can be drawn alone. The
            ' PictureBox3 frame further down has its own enable box, CheckBox20, as well.
            If CheckBox4.Checked = True Then
                ' Same steps as PictureBox2, with NumericUpDown9 and NumericUpDown10 giving the
                ' width and height.
                Pic3X = PictureBox3.Location.X + 2
                Pic3Y = PictureBox3.Location.Y + 2
                ' Setting Width and Height leaves Location untouched, so the position just copied
                ' into Pic3X and Pic3Y stays valid for the draw below.
                PictureBox3.Width = Convert.ToInt32(NumericUpDown9.Value)
                PictureBox3.Height = Convert.ToInt32(NumericUpDown10.Value)
                ' DrawImage with a destination size stretches the picture to exactly that box and
                ' ignores its aspect ratio. For example, a 100 x 100 image with NumericUpDown9 =
                ' 80 and NumericUpDown10 = 40 is squashed to 80 x 40.
                g.DrawImage(Me.PictureBox3.Image, Pic3X, Pic3Y, Convert.ToInt32(NumericUpDown9.Value), Convert.ToInt32(NumericUpDown10.Value))

            End If
        Catch ex As Exception
            ' After this message the frame blocks still run. A picture that failed to draw can
            ' therefore still get the card frame and its own frame if CheckBox20 is checked.
            MessageBox.Show("PictureBox3          Error !! " &
                            "QSLp_Print_SET() " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        ' Frame around the whole card. The pen stroke is centred on the rectangle's edge. Each
        ' branch therefore moves the corner in by half the pen width, rounded down, and shrinks
        ' the size by the whole width, so the stroke stays inside the bitmap. Example for width 4:
        ' corner at Pic1X + 2, Pic1Y + 2, size 584 - 4 = 580 by 398 - 4 = 394.
        Try
            ' The pen width is compared only inside the size branches that follow, and those
            ' branches repeat the CheckBox13 and CheckBox14 tests from the top. With neither box
            ' checked, the pen is built and released without anything being drawn.
            If CheckBox18.Checked Then  '' CheckBox18 Picture1  Rectangle
                ' The pen width comes from TextBox163 and the colour name from TextBox210. Like the
                ' picture and text elements, this block sits in a Try. Text that CType cannot turn
                ' into an Integer skips only this frame, with a message.
                Dim c As New Pen(New SolidBrush(Color.FromName(TextBox210.Text)), CType(TextBox163.Text, Integer))
                ' Widths 2 to 9 follow the rule in the block comment: inset w \ 2 and size 584 - w
                ' by 398 - w. Width 1 is the exception. It uses 582 by 396, the same size as width
                ' 2, which is one less than the rule would give.
                If CheckBox13.Checked = True Then
                    ' Only the widths listed in these branches draw a frame. Any other width draws
                    ' nothing, and the pen is simply disposed.
                    If c.Width = 1 Then
                        ' Worked example with Pic1X and Pic1Y at 0: the one-pixel stroke runs
                        ' along column 0 and row 0, and along column 582 and row 396. Those are
                        ' the last column and row of a 583 x 397 bitmap, so the frame sits on the
                        ' very edge.
                        g.DrawRectangle(
                            c,
                            Pic1X,
                            Pic1Y,
                            582,
                            396)
                    End If
                    ' For width 2 the left stroke is centred one pixel in, at Pic1X + 1. The
                    ' opposite stroke is centred at Pic1X + 1 + 582 = Pic1X + 583, so the frame
                    ' keeps the same margin on both sides.
                    If c.Width = 2 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 1,
                            Pic1Y + 1,
                            582,
                            396)
                    End If
                    ' Odd widths share the inset of the even width below them (3 with 2, 5 with 4,
                    ' and so on) because half the width is rounded down. The size still shrinks by
                    ' the full width, so width 3 ends one pixel short of width 2 on the right and
                    ' at the bottom.
                    If c.Width = 3 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 1,
                            Pic1Y + 1,
                            581,
                            395)
                    End If
                    If c.Width = 4 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 2,
                            Pic1Y + 2,
                            580,
                            394)
                    End If
                    If c.Width = 5 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 2,
                            Pic1Y + 2,
                            579,
                            393)
                    End If
                    ' Width 6 uses inset 3 and size 578 by 392. The pattern continues with one
                    ' more pixel of inset for every two pixels of width, up to the last literal
                    ' case at 9.
                    If c.Width = 6 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 3,
                            Pic1Y + 3,
                            578,
                            392)
                    End If
                    If c.Width = 7 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 3,
                            Pic1Y + 3,
                            577,
                            391)
                    End If
                    If c.Width = 8 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 4,
                            Pic1Y + 4,
                            576,
                            390)
                    End If
                    ' Width 9 is the last literal case. A wider pen only draws a frame if its
                    ' width equals one of the named values tested next.
                    If c.Width = 9 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 4,
                            Pic1Y + 4,
                            575,
                            389)
                    End If

                    ' From here on, the width is compared with named values instead of literals. These
                    ' branches use offsets 5 to 7 and sizes 574 down to 569, and each one draws only
                    ' when the pen width equals its named value.
                    If c.Width = THW_QSL Then
                        ' The named values are class fields tested with plain If, not ElseIf. If
                        ' one of them equals a width from 1 to 9, or two of them are equal, a
                        ' single pen width matches more than one branch and several frames are
                        ' drawn over each other.
                        g.DrawRectangle(
                            c,
                            Pic1X + 5,
                            Pic1Y + 5,
                            574,
                            388)
                    End If
                    ' Compared with the THW_QSL branch, this one keeps the inset and shrinks the
                    ' size by one. That is the same step the odd literal widths take after the
                    ' even ones.
                    If c.Width = THW_NAME Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 5,
                            Pic1Y + 5,
                            573,
                            387)
                    End If
                    ' Inset 6 with size 572 by 386 is one more step of the inset pattern. As in
                    ' every branch here, only the pen width decides which rectangle is drawn.
                    If c.Width = THW_QTH Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 6,
                            Pic1Y + 6,
                            572,
                            386)
                    End If
                    If c.Width = THW_REMARKS1 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 6,
                            Pic1Y + 6,
                            571,
                            385)
                    End If
                    ' Inset 7 with size 570 by 384. THW_REMARKS2 and THW_ALL share this inset and
                    ' differ only by one pixel of size.
                    If c.Width = THW_REMARKS2 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 7,
                            Pic1Y + 7,
                            570,
                            384)
                    End If
                    ' This is the last wide-card case. A pen width that matches none of the tested
                    ' values draws no frame and shows no message, because nothing throws.
                    If c.Width = THW_ALL Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 7,
                            Pic1Y + 7,
                            569,
                            383)
                    End If

                End If
                ' Same frame for the 397 x 583 card, with width and height swapped. If both CheckBox13
                ' and CheckBox14 are checked, both frames are drawn, one over the other.
                If CheckBox14.Checked = True Then

                    ' Example for width 1: corner at Pic1X, Pic1Y and size 396 by 582, so the stroke
                    ' covers the bitmap's outermost rows and columns with no inset.
                    If c.Width = 1 Then
                        g.DrawRectangle(
                            c,
                            Pic1X,
                            Pic1Y,
                            396,
                            582)
                    End If
                    ' This mirrors the wide-card width-2 branch with width and height exchanged. A
                    ' change to one orientation's table normally has to be made in the other as
                    ' well, or the two card shapes will be framed differently for the same width.
                    If c.Width = 2 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 1,
                            Pic1Y + 1,
                            396,
                            582)
                    End If
                    ' Width 3 in the tall layout uses inset 1 and size 395 by 581. That is 398 - 3
                    ' across and 584 - 3 down: the wide rule with the axes swapped.
                    If c.Width = 3 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 1,
                            Pic1Y + 1,
                            395,
                            581)
                    End If
                    If c.Width = 4 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 2,
                            Pic1Y + 2,
                            394,
                            580)
                    End If
                    If c.Width = 5 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 2,
                            Pic1Y + 2,
                            393,
                            579)
                    End If
                    If c.Width = 6 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 3,
                            Pic1Y + 3,
                            392,
                            578)
                    End If
                    If c.Width = 7 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 3,
                            Pic1Y + 3,
                            391,
                            577)
                    End If
                    If c.Width = 8 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 4,
                            Pic1Y + 4,
                            390,
                            576)
                    End If
                    ' Width 9 uses inset 4 and size 389 by 575. It is the last literal case for
                    ' the tall card, and the named values follow as in the wide branch.
                    If c.Width = 9 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 4,
                            Pic1Y + 4,
                            389,
                            575)
                    End If

                    ' These are the same named-value comparisons as in the wide branch, so the
                    ' same overlap applies. A width that matches several of these values draws
                    ' several tall frames on top of each other.
                    If c.Width = THW_QSL Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 5,
                            Pic1Y + 5,
                            388,
                            574)
                    End If
                    If c.Width = THW_NAME Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 5,
                            Pic1Y + 5,
                            387,
                            573)
                    End If
                    If c.Width = THW_QTH Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 6,
                            Pic1Y + 6,
                            386,
                            572)
                    End If
                    If c.Width = THW_REMARKS1 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 6,
                            Pic1Y + 6,
                            385,
                            571)
                    End If
                    If c.Width = THW_REMARKS2 Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 7,
                            Pic1Y + 7,
                            384,
                            570)
                    End If
                    If c.Width = THW_ALL Then
                        g.DrawRectangle(
                            c,
                            Pic1X + 7,
                            Pic1Y + 7,
                            383,
                            569)
                    End If
                End If
                ' The pen is released only after both size branches, because with CheckBox13 and
                ' CheckBox14 both checked it draws in each of them.
                c.Dispose()
            End If
        Catch ex As Exception
            ' A bad colour name never reaches this handler. Color.FromName returns a colour with
            ' all ARGB components zero for a name it does not know, so the frame is drawn fully
            ' transparent and no error is raised.
            MessageBox.Show("Picture1 Rectangle        Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        ' Frame around PictureBox2. Pic2X and Pic2Y are reset to the control corner, without the
        ' +2 used when the picture was drawn. Here the frame grows with the pen width rather than
        ' shrinking as the card frame does.
        Try
            ' CheckBox19 is independent of CheckBox3, so this frame can be drawn where PictureBox2
            ' sits even when its picture was not drawn.
            If CheckBox19.Checked = True Then  ''2015

                Pic2X = PictureBox2.Location.X
                Pic2Y = PictureBox2.Location.Y
                ' The pen width is parsed here and again in each If below. All of them read the
                ' same text, so they agree. Text that cannot be parsed already fails here, before
                ' any comparison runs.
                Dim c As New Pen(New SolidBrush(Color.FromName(TextBox211.Text)), CType(TextBox164.Text, Integer))

                ' Rule for pen width w from 1 to 5: x moves left by (w - 1) \ 2, y stays put, and
                ' width and height each grow by w - 1. Example w = 5: x - 2, size NumericUpDown7 + 4
                ' by NumericUpDown8 + 4. Any width outside 1 to 5 draws no frame. Each comparison
                ' parses TextBox164 again; text that CType cannot convert skips only this frame,
                ' with a message.
                If CType(TextBox164.Text, Integer) = 1 Then
                    ' Width 1 uses the numeric values unchanged, which is the same size the
                    ' PictureBox2 block gave to the control and to the picture.
                    g.DrawRectangle(
                        c,
                        Pic2X,
                        Pic2Y,
                        Convert.ToSingle(NumericUpDown7.Value),
                        Convert.ToSingle(NumericUpDown8.Value))
                End If
                ' Width 2 keeps the corner and grows the size by 1. With NumericUpDown7 = 100 and
                ' NumericUpDown8 = 60, the rectangle is 101 by 61.
                If CType(TextBox164.Text, Integer) = 2 Then
                    g.DrawRectangle(
                        c,
                        Pic2X,
                        Pic2Y,
                        Convert.ToSingle(NumericUpDown7.Value + 1),
                        Convert.ToSingle(NumericUpDown8.Value + 1))
                End If
                ' From width 3 onward the corner also moves left: by one pixel for widths 3 and 4,
                ' and by two for width 5. The y coordinate never moves in this table.
                If CType(TextBox164.Text, Integer) = 3 Then
                    g.DrawRectangle(
                        c,
                        Pic2X - 1,
                        Pic2Y,
                        Convert.ToSingle(NumericUpDown7.Value + 2),
                        Convert.ToSingle(NumericUpDown8.Value + 2))
                End If
                If CType(TextBox164.Text, Integer) = 4 Then
                    g.DrawRectangle(
                        c,
                        Pic2X - 1,
                        Pic2Y,
                        Convert.ToSingle(NumericUpDown7.Value + 3),
                        Convert.ToSingle(NumericUpDown8.Value + 3))
                End If
                ' Worked example for width 5 with the control at (30, 40) and values 100 and 60:
                ' the rectangle sits at (28, 40) with size 104 by 64.
                If CType(TextBox164.Text, Integer) = 5 Then
                    g.DrawRectangle(
                        c,
                        Pic2X - 2,
                        Pic2Y,
                        Convert.ToSingle(NumericUpDown7.Value + 4),
                        Convert.ToSingle(NumericUpDown8.Value + 4))
                End If

                c.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Picture2 Rectangle        Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        ' Same frame rule as PictureBox2, applied to PictureBox3. TextBox165 gives the width,
        ' TextBox212 the colour, and NumericUpDown9 and NumericUpDown10 the size.
        Try
            ' This has the same shape as the PictureBox2 frame table. An edit to one usually
            ' belongs in the other too, or the two frames will differ for the same pen width.
            If CheckBox20.Checked = True Then
                Pic3X = PictureBox3.Location.X
                Pic3Y = PictureBox3.Location.Y
                Dim c As New Pen(New SolidBrush(Color.FromName(TextBox212.Text)), CType(TextBox165.Text, Integer))

                ' Width 1 frames exactly the NumericUpDown9 by NumericUpDown10 area that the
                ' PictureBox3 block gave to the control.
                If CType(TextBox165.Text, Integer) = 1 Then
                    g.DrawRectangle(
                        c,
                        Pic3X,
                        Pic3Y,
                        Convert.ToSingle(NumericUpDown9.Value),
                        Convert.ToSingle(NumericUpDown10.Value))
                End If
                If CType(TextBox165.Text, Integer) = 2 Then
                    g.DrawRectangle(
                        c,
                        Pic3X,
                        Pic3Y,
                        Convert.ToSingle(NumericUpDown9.Value + 1),
                        Convert.ToSingle(NumericUpDown10.Value + 1))
                End If
                If CType(TextBox165.Text, Integer) = 3 Then
                    g.DrawRectangle(
                        c,
                        Pic3X - 1,
                        Pic3Y,
                        Convert.ToSingle(NumericUpDown9.Value + 2),
                        Convert.ToSingle(NumericUpDown10.Value + 2))
                End If
                If CType(TextBox165.Text, Integer) = 4 Then
                    g.DrawRectangle(
                        c,
                        Pic3X - 1,
                        Pic3Y,
                        Convert.ToSingle(NumericUpDown9.Value + 3),
                        Convert.ToSingle(NumericUpDown10.Value + 3))
                End If
                ' Worked example for width 5 with the control at (200, 10) and values 80 and 50:
                ' the rectangle sits at (198, 10) with size 84 by 54.
                If CType(TextBox165.Text, Integer) = 5 Then
                    g.DrawRectangle(
                        c,
                        Pic3X - 2,
                        Pic3Y,
                        Convert.ToSingle(NumericUpDown9.Value + 4),
                        Convert.ToSingle(NumericUpDown10.Value + 4))
                End If
                c.Dispose()

            End If
        Catch ex As Exception
            MessageBox.Show("Picture3 Rectangle        Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try


        ' Unlike PictureBox2 and PictureBox3, these two pictures get no frame in this method. They
        ' are drawn after the card frame, so they cover it where they overlap.
        Try
            ' Same steps as PictureBox2: the position is offset by 2, the control is resized from
            ' NumericUpDown16 and NumericUpDown17, and the picture is drawn at that size.
            If Obi_CheckBox1.Checked = True Then
                Pic40X = PictureBox40.Location.X + 2
                Pic40Y = PictureBox40.Location.Y + 2
                ' The control is resized before the draw, as with PictureBox2, so the preview
                ' changes size even if the draw below fails.
                PictureBox40.Width = Convert.ToInt32(NumericUpDown16.Value)
                PictureBox40.Height = Convert.ToInt32(NumericUpDown17.Value)
                ' As with the other pictures, a PictureBox40 with no image makes DrawImage throw.
                ' The message names PictureBox40, and only this picture is skipped.
                g.DrawImage(Me.PictureBox40.Image, Pic40X, Pic40Y, Convert.ToInt32(NumericUpDown16.Value), Convert.ToInt32(NumericUpDown17.Value))

            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox40         Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Same steps for PictureBox42, using NumericUpDown18 and NumericUpDown19.
            If Obi_CheckBox2.Checked = True Then
                ' Pic42X and Pic42Y keep this offset position after the call, like the other
                ' picture fields set in this method.
                Pic42X = PictureBox42.Location.X + 2
                Pic42Y = PictureBox42.Location.Y + 2
                PictureBox42.Width = Convert.ToInt32(NumericUpDown18.Value)
                PictureBox42.Height = Convert.ToInt32(NumericUpDown19.Value)
                ' DrawImage stretches the picture to NumericUpDown18 by NumericUpDown19 whatever
                ' its own size, so an image of a different shape is distorted rather than cropped.
                g.DrawImage(Me.PictureBox42.Image, Pic42X, Pic42Y, Convert.ToInt32(NumericUpDown18.Value), Convert.ToInt32(NumericUpDown19.Value))

            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox42          Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try


        ' Text elements come after every picture and frame, so text always lies on top of them.
        ' Among the text elements, a later block covers an earlier one where they overlap.
        Try
            ' Text element for TextBox1. Every text element below follows the same steps. It
            ' builds a Font from a face name, a size and three style flags, then draws in shadow
            ' mode or outline mode, chosen by the element's CheckBox2.
            If Conf_CheckBox1.Checked = True Then

                ' str1 is the font face name passed to the Font constructor. The string actually
                ' drawn on the card comes from TextBox1.
                Dim str1 As String = Conf_TextBox1.Text
                ' Convert.ToSingle parses with the current culture, so empty or non-numeric text
                ' throws. The Font constructor also refuses a size of zero or less. In both cases
                ' only this element is skipped, with a message.
                Dim fsize1 As Single = Convert.ToSingle(Conf_TextBox2.Text)
                ' Regular is 0, while Bold, Italic and Underline are the separate bits 1, 2 and 4,
                ' so the three tests below can combine freely. For example, Bold and Underline
                ' together give 5.
                Dim fostyle1 As FontStyle = FontStyle.Regular

                ' Only the text "True" turns a style on. Any other text, empty text included,
                ' leaves that style off.
                If Conf_TextBox4.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Conf_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Conf_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                ' F1 is used in shadow mode. Outline mode builds F2 from the same settings and
                ' releases it at End Using.
                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                ' b1 fills the text itself and b2 paints the shadow behind it.
                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Conf_TextBox3.Text))
                ' Color.FromName gives a colour with all ARGB components zero for a name it does
                ' not know. A mistyped shadow or text colour therefore makes that layer invisible
                ' rather than raising an error.
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Conf_TextBox8.Text))

                ' Pic4X and Pic4Y are fields and keep this drawn position after the call.
                Pic4X = PictureBox4.Location.X + 2
                ' For PictureBox4 at (100, 50) this gives Pic4X = 102 and Pic4Y = 52. That is the
                ' corner used by the shadow in one mode and by the outline centre in the other.
                Pic4Y = PictureBox4.Location.Y + 2

                ' Shadow mode. The shadow is drawn at the element's corner first and the text on
                ' top of it, moved by LineX and LineY. Swapping the two draws would put the shadow
                ' over the text. Example LineX = 2, LineY = 2: the shadow is at (Pic4X, Pic4Y) and
                ' the text at (Pic4X + 2, Pic4Y + 2). Negative values move the text up or left, so
                ' the shadow then shows on the other side.
                If Conf_CheckBox2.Checked = False Then

                    ' LineX and LineY here come from Conf_NumericUpDown1 and Conf_NumericUpDown2.
                    ' Outline mode reads two other controls, so each mode keeps its own offsets
                    ' and switching modes does not carry values across.
                    Dim LineX As Integer = Convert.ToInt32(Conf_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Conf_NumericUpDown2.Value)

                    g.DrawString(TextBox1.Text, F1, b2, Pic4X, Pic4Y)
                    ' Worked example with Pic4X = 102, Pic4Y = 52, LineX = 3 and LineY = 1: the
                    ' shadow is at (102, 52) and the text at (105, 53). The shadow therefore shows
                    ' three pixels to the left of the text and one pixel above it.
                    g.DrawString(TextBox1.Text, F1, b1, Pic4X + LineX, Pic4Y + LineY)
                Else
                    Dim XXX As Integer = 2
                    Dim YYY As Integer = 2
                    ' b3 paints the outline. Its colour name comes from Conf_TextBox9.
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Conf_TextBox9.Text))

                    ' In outline mode, Conf_NumericUpDown3 sets the outline reach and
                    ' Conf_NumericUpDown4 sets the fill offset.
                    Dim LineX As Integer = Convert.ToInt32(Conf_NumericUpDown3.Value)
                    ' Example: with Conf_NumericUpDown3 = 1 and Conf_NumericUpDown4 = 1, the
                    ' outline is nine draws around (Pic4X, Pic4Y) and the fill lands at (Pic4X +
                    ' 1, Pic4Y + 1), pressed against the lower right side of the outline.
                    Dim LineY As Integer = Convert.ToInt32(Conf_NumericUpDown4.Value)

                    ' F2 is disposed at End Using even if a draw inside throws. The other font and
                    ' the brushes are released only by the explicit Dispose calls after the
                    ' branch.
                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        ' Outline mode stamps the text in b3 at every offset from -LineX to LineX
                        ' on both axes. That is (2 x LineX + 1)^2 draws, for example 25 for LineX
                        ' = 2, so the cost grows with the square of the value. LineX = 0 gives a
                        ' single draw. A negative LineX makes both loops run no passes, leaving
                        ' only the filled text.
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' With a reach of 1, the nine passes cover offsets (-1, -1) to (1,
                                ' 1). Once the fill is drawn over the centre, each glyph is left
                                ' with a band about one pixel wide in the outline colour.
                                g.DrawString(TextBox1.Text, F2, b3, Pic4X + xx, Pic4Y + yy)
                            Next
                        Next
                        ' The fill is drawn after the loops so it sits on top of the outline. It
                        ' is moved by LineY on both axes, so LineY = 0 centres the fill inside the
                        ' outline and any other value shifts it diagonally.
                        g.DrawString(TextBox1.Text, F2, b1, Pic4X + LineY, Pic4Y + LineY)
                    End Using
                    ' b3 exists only in outline mode, so it is released inside this branch. b1 and
                    ' b2 are created before the mode test and are released after the If.
                    b3.Dispose()

                End If
                ' F1 is created before the mode test, so it is released here whichever mode ran.
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            Else
            End If


        Catch ex As Exception

            MessageBox.Show("PictureBox4            Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try


        ' The face name, size, style and colours come from the My_ controls, while the text comes
        ' from MyT_TextBox1. Keep the two prefixes apart when changing this block, because they
        ' feed different parts of the element.
        Try
            ' Own call sign from MyT_TextBox1. It uses the same shadow and outline steps as the
            ' TextBox1 element, with the My_ controls.
            If My_CheckBox1.Checked = True Then

                Dim str1 As String = My_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(My_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If My_TextBox4.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If My_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If My_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(My_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(My_TextBox8.Text))

                ' The position follows PictureBox5 on the form, so moving that control moves the
                ' call sign on the card by the same number of pixels.
                Pic5X = PictureBox5.Location.X + 2
                Pic5Y = PictureBox5.Location.Y + 2

                If My_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(My_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(My_NumericUpDown2.Value)

                    ' My_CheckBox3 adds the "de " prefix. Both draws use the same string, so
                    ' shadow and text stay aligned.
                    If My_CheckBox3.Checked = True Then
                        ' Worked example with PictureBox5 at (40, 20) and My_NumericUpDown1 =
                        ' My_NumericUpDown2 = 2: the prefixed shadow is drawn at (42, 22) and the
                        ' prefixed text at (44, 24).
                        g.DrawString("de " + MyT_TextBox1.Text, F1, b2, Pic5X, Pic5Y)
                        g.DrawString("de " + MyT_TextBox1.Text, F1, b1, Pic5X + LineX, Pic5Y + LineY)

                    Else
                        g.DrawString(MyT_TextBox1.Text, F1, b2, Pic5X, Pic5Y)
                        g.DrawString(MyT_TextBox1.Text, F1, b1, Pic5X + LineX, Pic5Y + LineY)
                    End If


                Else
                    Dim XXX As Integer = 2
                    Dim YYY As Integer = 2
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(My_TextBox9.Text))

                    ' Outline mode uses My_NumericUpDown3 and My_NumericUpDown4. The shadow
                    ' offsets in My_NumericUpDown1 and My_NumericUpDown2 are not read in this
                    ' branch.
                    Dim LineX As Integer = Convert.ToInt32(My_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(My_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        ' With My_NumericUpDown3 = 2, this pair of loops runs 25 passes. Each pass
                        ' tests My_CheckBox3 and draws one full string, so the prefix adds no
                        ' extra draws, only the repeated test.
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX


                                ' The prefix check is repeated on every outline pass and again for
                                ' the fill, so outline and fill always show the same string.
                                If My_CheckBox3.Checked = True Then
                                    g.DrawString("de " + MyT_TextBox1.Text, F2, b3, Pic5X + xx, Pic5Y + yy)

                                Else
                                    g.DrawString(MyT_TextBox1.Text, F2, b3, Pic5X + xx, Pic5Y + yy)
                                End If
                            Next
                        Next
                        If My_CheckBox3.Checked = True Then
                            g.DrawString("de " + MyT_TextBox1.Text, F2, b1, Pic5X + LineY, Pic5Y + LineY)
                        Else
                            g.DrawString(MyT_TextBox1.Text, F2, b1, Pic5X + LineY, Pic5Y + LineY)
                        End If

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            Else
            End If


        Catch ex As Exception

            MessageBox.Show("PictureBox5        Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Other station's call sign from TextBox5, with a "To " prefix when Ur_CheckBox3 is
            ' checked.
            If Ur_CheckBox1.Checked = True Then

                ' Ur_TextBox1 supplies the font face name. The text drawn for this element comes
                ' from TextBox5, with or without the prefix.
                Dim str1 As String = Ur_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(Ur_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Ur_TextBox4.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Ur_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Ur_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Ur_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Ur_TextBox8.Text))

                Pic6X = PictureBox6.Location.X + 2
                Pic6Y = PictureBox6.Location.Y + 2

                If Ur_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Ur_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Ur_NumericUpDown2.Value)
                    ' Both draws use the same string, so shadow and text stay aligned.
                    If Ur_CheckBox3.Checked = True Then
                        ' Worked example with PictureBox6 at (300, 120) and Ur_NumericUpDown1 =
                        ' Ur_NumericUpDown2 = 1: the shadow of "To " plus the TextBox5 text is
                        ' drawn at (302, 122), and the text itself at (303, 123).
                        g.DrawString("To " + TextBox5.Text, F1, b2, Pic6X, Pic6Y)
                        g.DrawString("To " + TextBox5.Text, F1, b1, Pic6X + LineX, Pic6Y + LineY)
                    Else
                        g.DrawString(TextBox5.Text, F1, b2, Pic6X, Pic6Y)
                        g.DrawString(TextBox5.Text, F1, b1, Pic6X + LineX, Pic6Y + LineY)

                    End If

                Else
                    Dim XXX As Integer = 2
                    Dim YYY As Integer = 2
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Ur_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Ur_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Ur_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        ' With Ur_NumericUpDown3 = 3, the outline takes 49 draws of the prefixed
                        ' or plain string. Each one is a full DrawString call, so large reach
                        ' values add up quickly.
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' The prefix check runs on every pass, so the outline matches the
                                ' fill drawn after the loops.
                                If Ur_CheckBox3.Checked = True Then
                                    g.DrawString("To " + TextBox5.Text, F2, b3, Pic6X + xx, Pic6Y + yy)
                                Else
                                    g.DrawString(TextBox5.Text, F2, b3, Pic6X + xx, Pic6Y + yy)
                                End If
                            Next

                        Next
                        If Ur_CheckBox3.Checked = True Then
                            g.DrawString("To " + TextBox5.Text, F2, b1, Pic6X + LineY, Pic6Y + LineY)
                        Else
                            g.DrawString(TextBox5.Text, F2, b1, Pic6X + LineY, Pic6Y + LineY)
                        End If


                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            Else

            End If

        Catch ex As Exception

            MessageBox.Show("PictureBox6    Ur CALL      Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try


        ' From here, each text element uses the ALL_ settings. The elements from PictureBox10 to
        ' PictureBox23 have no enable check, so they are always drawn. Changing an ALL_ control
        ' changes all of them at once. Each block rebuilds its own Font from the same settings, so
        ' a bad size in ALL_TextBox2 produces one message per element.
        Try

            ' Nineteen text elements in this method read the ALL_ settings: the twelve from
            ' PictureBox10 to PictureBox23, which always run, and seven more behind Qsl_CheckBox1,
            ' My_CheckBox4, Jcc_CheckBox1 and GL_CheckBox1.
            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            ' ALL_TextBox4 to ALL_TextBox6 set bold, italic and underline for every ALL_ element.
            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            ' The ALL_ style is built from ALL_TextBox1 as the face name and ALL_TextBox2 as the
            ' size. There is no per-element size, so every ALL_ element is drawn at one shared
            ' font size.
            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox10 supplies the position. Each ALL_ element has its own control and its
            ' own pair of Pic fields, so between elements only the position and the text differ.
            Pic10X = PictureBox10.Location.X + 2
            Pic10Y = PictureBox10.Location.Y + 2

            ' ALL_CheckBox2 switches every ALL_ element between shadow and outline mode together.
            If ALL_CheckBox2.Checked = False Then       ''2015
                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' Worked example with PictureBox10 at (60, 200), ALL_NumericUpDown1 = 2 and
                ' ALL_NumericUpDown2 = 0: the shadow is at (62, 202) and the TextBox100 text at
                ' (64, 202), so the shadow shows only on the left.
                g.DrawString(TextBox100.Text, F1, b2, Pic10X, Pic10Y)
                g.DrawString(TextBox100.Text, F1, b1, Pic10X + LineX, Pic10Y + LineY)

            Else
                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                ' ALL_NumericUpDown3 is the outline reach and ALL_NumericUpDown4 is the fill
                ' offset for every ALL_ element.
                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            g.DrawString(TextBox100.Text, F2, b3, Pic10X + xx, Pic10Y + yy)
                        Next
                    Next
                    ' A negative fill offset is allowed. With ALL_NumericUpDown4 = -1, the fill
                    ' lands at (Pic10X - 1, Pic10Y - 1), up and to the left of the outline's
                    ' centre.
                    g.DrawString(TextBox100.Text, F2, b1, Pic10X + LineY, Pic10Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            ' The message names the control and a short label. That is the only way to tell apart
            ' the twelve always-run handlers, which all rebuild the same ALL_ font and fail for
            ' the same reasons.
            MessageBox.Show("PictureBox10   ToRadio_1     Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        ' TextBox5 is also the text drawn by the Ur_ call-sign element, so the same string appears
        ' again here, in the ALL_ style at PictureBox11.
        Try  '''2014-12-23

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic11X = PictureBox11.Location.X + 2
            Pic11Y = PictureBox11.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' Shadow first, then the text offset by LineX and LineY, as in the other elements.
                g.DrawString(TextBox5.Text, F1, b2, Pic11X, Pic11Y)
                ' Worked example with PictureBox11 at (300, 200) and both ALL_ shadow offsets at
                ' 1: the shadow is at (302, 202) and the TextBox5 text at (303, 203).
                g.DrawString(TextBox5.Text, F1, b1, Pic11X + LineX, Pic11Y + LineY)


            Else
                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            ' Cost example: with ALL_NumericUpDown3 = 3, each ALL_ element makes
                            ' 49 outline draws. If all nineteen ALL_ elements are active, one call
                            ' makes 931 outline draws before counting the fills.
                            g.DrawString(TextBox5.Text, F2, b3, Pic11X + xx, Pic11Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox5.Text, F2, b1, Pic11X + LineY, Pic11Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox11      ToRadio_2        Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try  '''2014-12-23

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox12 and PictureBox13 place two separate elements. Each follows its own
            ' control, so moving one on the form does not move the other on the card.
            Pic12X = PictureBox12.Location.X + 2
            Pic12Y = PictureBox12.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' TextBox102 at PictureBox12, in the same ALL_ style.
                g.DrawString(TextBox102.Text, F1, b2, Pic12X, Pic12Y)
                ' An empty TextBox102 makes both DrawString calls draw nothing, and no error is
                ' raised, so the element simply disappears from the card.
                g.DrawString(TextBox102.Text, F1, b1, Pic12X + LineX, Pic12Y + LineY)


            Else
                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            g.DrawString(TextBox102.Text, F2, b3, Pic12X + xx, Pic12Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox102.Text, F2, b1, Pic12X + LineY, Pic12Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()

        Catch ex As Exception

            MessageBox.Show("PictureBox12       Date_1       Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If


            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' TextBox6 feeds this element. Its font and colours are the shared ALL_ ones, so
            ' changing its look also changes every other ALL_ element.
            Pic13X = PictureBox13.Location.X + 2
            Pic13Y = PictureBox13.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' TextBox6 at PictureBox13.
                g.DrawString(TextBox6.Text, F1, b2, Pic13X, Pic13Y)
                g.DrawString(TextBox6.Text, F1, b1, Pic13X + LineX, Pic13Y + LineY)


            Else
                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            ' If TextBox6 holds line breaks, DrawString at a point draws each line
                            ' below the previous one from the same corner. Every outline pass then
                            ' repeats all of the lines.
                            g.DrawString(TextBox6.Text, F2, b3, Pic13X + xx, Pic13Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox6.Text, F2, b1, Pic13X + LineY, Pic13Y + LineY)
                End Using
                b3.Dispose()


            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox13        Dtate_2       Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' For PictureBox14 at (120, 260) the corner becomes (122, 262). The shadow goes there,
            ' and TextBox104 is drawn at that corner plus the ALL_ offsets.
            Pic14X = PictureBox14.Location.X + 2
            Pic14Y = PictureBox14.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then       '''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' TextBox104 at PictureBox14.
                g.DrawString(TextBox104.Text, F1, b2, Pic14X, Pic14Y)
                g.DrawString(TextBox104.Text, F1, b1, Pic14X + LineX, Pic14Y + LineY)


            Else
                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    ' The reach comes from ALL_NumericUpDown3 as for every ALL_ element. A reach
                    ' of 0 makes one outline draw at the corner, and the fill then covers it
                    ' unless ALL_NumericUpDown4 moves the fill away.
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            g.DrawString(TextBox104.Text, F2, b3, Pic14X + xx, Pic14Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox104.Text, F2, b1, Pic14X + LineY, Pic14Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox14         Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic15X = PictureBox15.Location.X + 2
            Pic15Y = PictureBox15.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                ' Offsets are rounded to whole pixels with halves going to the even neighbour. An
                ' ALL_NumericUpDown1 showing 1.5 moves the text by 2, and one showing 2.5 also
                ' moves it by 2.
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' TextBox7 at PictureBox15.
                g.DrawString(TextBox7.Text, F1, b2, Pic15X, Pic15Y)
                g.DrawString(TextBox7.Text, F1, b1, Pic15X + LineX, Pic15Y + LineY)

            Else
                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            g.DrawString(TextBox7.Text, F2, b3, Pic15X + xx, Pic15Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox7.Text, F2, b1, Pic15X + LineY, Pic15Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            ' After this message the next ALL_ element is still tried. With the same faulty ALL_
            ' settings it usually fails the same way and shows its own message.
            MessageBox.Show("PictureBox15        Time_1       Error !!      " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try


            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' The Pic16 fields keep this position after the call, so any other code that reads
            ' them sees the position of the last drawn card.
            Pic16X = PictureBox16.Location.X + 2
            Pic16Y = PictureBox16.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' TextBox106 at PictureBox16.
                g.DrawString(TextBox106.Text, F1, b2, Pic16X, Pic16Y)
                g.DrawString(TextBox106.Text, F1, b1, Pic16X + LineX, Pic16Y + LineY)


            Else

                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            g.DrawString(TextBox106.Text, F2, b3, Pic16X + xx, Pic16Y + yy)
                        Next
                    Next
                    ' The fill is drawn with the same F2 font as the outline, so outline and fill
                    ' always share face, size and style. Only the brush and the offset differ.
                    g.DrawString(TextBox106.Text, F2, b1, Pic16X + LineY, Pic16Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox16       UrRST_1         Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox17 sets the position of the TextBox8 element. Like the other always-drawn
            ' ALL_ elements, it has no checkbox that can hide it.
            Pic17X = PictureBox17.Location.X + 2
            Pic17Y = PictureBox17.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' TextBox8 at PictureBox17.
                g.DrawString(TextBox8.Text, F1, b2, Pic17X, Pic17Y)
                g.DrawString(TextBox8.Text, F1, b1, Pic17X + LineX, Pic17Y + LineY)
            Else

                Dim XXX As Integer = 2
                Dim YYY As Integer = 2
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            ' With ALL_NumericUpDown3 negative, this pair of loops runs no passes,
                            ' so TextBox8 appears only as the filled text without any outline.
                            g.DrawString(TextBox8.Text, F2, b3, Pic17X + xx, Pic17Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox8.Text, F2, b1, Pic17X + LineY, Pic17Y + LineY)
                End Using
                b3.Dispose()
            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox17         UrRST_2          Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' For PictureBox20 at (400, 300) the drawn corner is (402, 302). On the 397-wide card
            ' that corner lies beyond the right edge, and the text is clipped away without an
            ' error.
            Pic20X = PictureBox20.Location.X + 2
            Pic20Y = PictureBox20.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015
                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' TextBox110 at PictureBox20.
                g.DrawString(TextBox110.Text, F1, b2, Pic20X, Pic20Y)
                g.DrawString(TextBox110.Text, F1, b1, Pic20X + LineX, Pic20Y + LineY)
            Else


                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            ' Each outline pass re-reads TextBox110.Text from the control. The
                            ' text does not change during the method, so every pass draws the same
                            ' string.
                            g.DrawString(TextBox110.Text, F2, b3, Pic20X + xx, Pic20Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox110.Text, F2, b1, Pic20X + LineY, Pic20Y + LineY)
                End Using
                b3.Dispose()
            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox20        BAND_1        Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox21 places the TextBox10 element. Its position and the PictureBox20
            ' position are set independently, even though the two elements share all ALL_ styling.
            Pic21X = PictureBox21.Location.X + 2
            Pic21Y = PictureBox21.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' TextBox10 at PictureBox21.
                g.DrawString(TextBox10.Text, F1, b2, Pic21X, Pic21Y)
                g.DrawString(TextBox10.Text, F1, b1, Pic21X + LineX, Pic21Y + LineY)

            Else

                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            ' The outline offsets are added to the corner as whole numbers and
                            ' then passed to DrawString as Single coordinates, so every pass lands
                            ' on a whole-pixel position.
                            g.DrawString(TextBox10.Text, F2, b3, Pic21X + xx, Pic21Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox10.Text, F2, b1, Pic21X + LineY, Pic21Y + LineY)
                End Using
                b3.Dispose()
            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox21        BAND_2        Error !!     " & vbCrLf &
                        "Error:" & ex.Message)
        End Try

        Try
            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If

            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox22 gives the corner for the TextBox112 element. Its shadow and text follow
            ' the same two-step order as the other elements.
            Pic22X = PictureBox22.Location.X + 2
            Pic22Y = PictureBox22.Location.Y + 2


            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' TextBox112 at PictureBox22.
                g.DrawString(TextBox112.Text, F1, b2, Pic22X, Pic22Y)
                g.DrawString(TextBox112.Text, F1, b1, Pic22X + LineX, Pic22Y + LineY)


            Else

                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            ' A large ALL_NumericUpDown3 costs draws here as in every other ALL_
                            ' element, because the reach is shared and is not capped anywhere in
                            ' this method.
                            g.DrawString(TextBox112.Text, F2, b3, Pic22X + xx, Pic22Y + yy)
                        Next
                    Next
                    g.DrawString(TextBox112.Text, F2, b1, Pic22X + LineY, Pic22Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox22       MODE_1       Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try

            Dim str1 As String = ALL_TextBox1.Text
            Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim fostyle1 As FontStyle = FontStyle.Regular

            If ALL_TextBox4.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Bold
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Bold)
            End If

            If ALL_TextBox5.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Italic
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Italic)
            End If

            If ALL_TextBox6.Text = "True" Then     '2015
                fostyle1 = fostyle1 Or FontStyle.Underline
            Else
                fostyle1 = fostyle1 And Not (FontStyle.Underline)
            End If


            Dim F1 As New Font(str1, fsize1, fostyle1)

            Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox23 is the last of the twelve always-drawn ALL_ elements. Elements drawn
            ' after it come from their own enable boxes.
            Pic23X = PictureBox23.Location.X + 2
            Pic23Y = PictureBox23.Location.Y + 2

            If ALL_CheckBox2.Checked = False Then          ''''2015

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                ' TextBox11 at PictureBox23.
                g.DrawString(TextBox11.Text, F1, b2, Pic23X, Pic23Y)
                g.DrawString(TextBox11.Text, F1, b1, Pic23X + LineX, Pic23Y + LineY)


            Else
                ''2015
                Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                Using F2 As New Font(str1, fsize1, fostyle1)
                    For xx = -LineX To LineX
                        For yy = -LineX To LineX
                            g.DrawString(TextBox11.Text, F2, b3, Pic23X + xx, Pic23Y + yy)
                        Next
                    Next
                    ' The fill offset from ALL_NumericUpDown4 applies the same amount on both
                    ' axes, so the fill can only be moved along the diagonal relative to the
                    ' outline.
                    g.DrawString(TextBox11.Text, F2, b1, Pic23X + LineY, Pic23Y + LineY)
                End Using
                b3.Dispose()

            End If
            F1.Dispose()
            b1.Dispose()
            b2.Dispose()
        Catch ex As Exception

            MessageBox.Show("PictureBox23        MODE_2       Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Both remarks elements depend on Rem_CheckBox1 and share the Rem_ settings, so one
            ' checkbox shows or hides both.
            If Rem_CheckBox1.Checked = True Then

                ' Rem_TextBox1 holds the face name and Rem_TextBox2 the size for both remarks
                ' elements. The two elements differ only in their text box and their position
                ' control.
                Dim str1 As String = Rem_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(Rem_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Rem_TextBox4.Text = "True" Then     ''''2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Rem_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Rem_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox8.Text))

                ' For PictureBox24 at (20, 330) the corner becomes (22, 332). That is where the
                ' shadow or outline centre of the TextBox118 text is placed.
                Pic24X = PictureBox24.Location.X + 2
                Pic24Y = PictureBox24.Location.Y + 2

                If Rem_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)

                    ' TextBox118 is drawn at PictureBox24.
                    g.DrawString(TextBox118.Text, F1, b2, Pic24X, Pic24Y)
                    g.DrawString(TextBox118.Text, F1, b1, Pic24X + LineX, Pic24Y + LineY)
                Else


                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        ' The reach comes from Rem_NumericUpDown3, so the remarks elements can
                        ' have an outline width different from the ALL_ group.
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox118.Text, F2, b3, Pic24X + xx, Pic24Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox118.Text, F2, b1, Pic24X + LineY, Pic24Y + LineY)
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If

        Catch ex As Exception

            MessageBox.Show("PictureBox24         Remarks-1      Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' The second remarks element tests Rem_CheckBox1 again on its own. It is shown or
            ' hidden together with the first, but it fails independently and reports with its own
            ' message.
            If Rem_CheckBox1.Checked = True Then


                Dim str1 As String = Rem_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(Rem_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Rem_TextBox4.Text = "True" Then     ''''2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Rem_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Rem_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox8.Text))

                ' PictureBox25 places the TextBox15 text. Moving the PictureBox24 control does not
                ' move this one.
                Pic25X = PictureBox25.Location.X + 2
                Pic25Y = PictureBox25.Location.Y + 2

                If Rem_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rem_NumericUpDown2.Value)

                    ' TextBox15 is drawn at PictureBox25.
                    g.DrawString(TextBox15.Text, F1, b2, Pic25X, Pic25Y)
                    g.DrawString(TextBox15.Text, F1, b1, Pic25X + LineX, Pic25Y + LineY)
                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Rem_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rem_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox15.Text, F2, b3, Pic25X + xx, Pic25Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox15.Text, F2, b1, Pic25X + LineY, Pic25Y + LineY)
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If

        Catch ex As Exception

            MessageBox.Show("PictureBox25        Remarks-2         Error !!   " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Both rig elements depend on Rig_CheckBox1 and share the Rig_ settings.
            If Rig_CheckBox1.Checked = True Then

                ' Rig_TextBox1 names the face and Rig_TextBox2 sets the size for both rig
                ' elements. TextBox114 supplies the first element's text.
                Dim str1 As String = Rig_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(Rig_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Rig_TextBox4.Text = "True" Then     ''''2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Rig_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Rig_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If


                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox8.Text))

                ' For PictureBox26 at (30, 250) the corner becomes (32, 252). Each outline pass is
                ' placed around that point.
                Pic26X = PictureBox26.Location.X + 2
                Pic26Y = PictureBox26.Location.Y + 2

                If Rig_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)


                    ' TextBox114 is drawn at PictureBox26.
                    g.DrawString(TextBox114.Text, F1, b2, Pic26X, Pic26Y)
                    g.DrawString(TextBox114.Text, F1, b1, Pic26X + LineX, Pic26Y + LineY)
                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' Each outline pass draws TextBox114 with the Rig_ outline brush.
                                ' The fill follows with b1 after both loops.
                                g.DrawString(TextBox114.Text, F2, b3, Pic26X + xx, Pic26Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox114.Text, F2, b1, Pic26X + LineY, Pic26Y + LineY)
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If


        Catch ex As Exception

            MessageBox.Show("PictureBox26        RIG/ANT_1          Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try


        Try
            ' Rig_CheckBox1 gates this element together with PictureBox26. Both share the Rig_
            ' font and colours; apart from the position, only the source of the text differs.
            If Rig_CheckBox1.Checked = True Then

                Dim str1 As String = Rig_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(Rig_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Rig_TextBox4.Text = "True" Then     ''''2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Rig_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Rig_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If


                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox8.Text))

                Pic27X = PictureBox27.Location.X + 2
                Pic27Y = PictureBox27.Location.Y + 2


                If Rig_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)

                    '' 選択中のタブのインデックスの取得
                    Dim selectPage As Integer = Me.TabControl4.SelectedIndex '選択中のタブ
                    ' The text comes from whichever TextBoxRig page is selected in TabControl4,
                    ' pages 0 to 9. Any other index, including -1 when no page is selected, draws
                    ' nothing for this element.
                    If selectPage = 0 Then

                        ' Example: with page 2 selected, only the TextBoxRig3 branch runs. Its
                        ' shadow goes to (Pic27X, Pic27Y) and its text to (Pic27X + LineX, Pic27Y
                        ' + LineY), and the other nine text boxes are not read.
                        g.DrawString(TextBoxRig1.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig1.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                    If selectPage = 1 Then

                        g.DrawString(TextBoxRig2.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig2.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                    If selectPage = 2 Then

                        g.DrawString(TextBoxRig3.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig3.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                    If selectPage = 3 Then

                        g.DrawString(TextBoxRig4.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig4.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                    If selectPage = 4 Then

                        g.DrawString(TextBoxRig5.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig5.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                    If selectPage = 5 Then

                        g.DrawString(TextBoxRig6.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig6.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                    If selectPage = 6 Then

                        g.DrawString(TextBoxRig7.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig7.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If
                    If selectPage = 7 Then

                        g.DrawString(TextBoxRig8.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig8.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If
                    If selectPage = 8 Then

                        g.DrawString(TextBoxRig9.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig9.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If
                    If selectPage = 9 Then

                        g.DrawString(TextBoxRig10.Text, F1, b2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig10.Text, F1, b1, Pic27X + LineX, Pic27Y + LineY)

                    End If

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)

                    '' 選択中のタブのインデックスの取得
                    Dim selectPage As Integer = Me.TabControl4.SelectedIndex '選択中のタブ

                    ' selectPage is read once, before the loops, so every outline pass and the
                    ' fill use the page that was selected at that moment.
                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX

                                ' The page is tested again on every outline pass. Only one branch
                                ' can match, so each pass draws a single string.
                                If selectPage = 0 Then
                                    g.DrawString(TextBoxRig1.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If

                                If selectPage = 1 Then
                                    g.DrawString(TextBoxRig2.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 2 Then
                                    g.DrawString(TextBoxRig3.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 3 Then
                                    g.DrawString(TextBoxRig4.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 4 Then
                                    g.DrawString(TextBoxRig5.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 5 Then
                                    g.DrawString(TextBoxRig6.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 6 Then
                                    g.DrawString(TextBoxRig7.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 7 Then
                                    g.DrawString(TextBoxRig8.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 8 Then
                                    g.DrawString(TextBoxRig9.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If
                                If selectPage = 9 Then
                                    g.DrawString(TextBoxRig10.Text, F2, b3, Pic27X + xx, Pic27Y + yy)
                                End If

                            Next
                        Next
                        ' The fill uses the same page test, so it always matches the outline drawn
                        ' above.
                        If selectPage = 0 Then
                            ' With page 9 selected, only the last fill branch draws, with
                            ' TextBoxRig10. The nine tests before it each fail and draw nothing.
                            g.DrawString(TextBoxRig1.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 1 Then
                            g.DrawString(TextBoxRig2.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 2 Then
                            g.DrawString(TextBoxRig3.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 3 Then
                            g.DrawString(TextBoxRig4.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 4 Then
                            g.DrawString(TextBoxRig5.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 5 Then
                            g.DrawString(TextBoxRig6.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 6 Then
                            g.DrawString(TextBoxRig7.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 7 Then
                            g.DrawString(TextBoxRig8.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 8 Then
                            g.DrawString(TextBoxRig9.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If
                        If selectPage = 9 Then
                            g.DrawString(TextBoxRig10.Text, F2, b1, Pic27X + LineY, Pic27Y + LineY)
                        End If

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If

        Catch ex As Exception

            MessageBox.Show("PictureBox27       RIG/ANT          Error !!     " & vbCrLf &
                            "Error:" & ex.Message)

        End Try

        Try
            ' Both QTH elements depend on Qth_CheckBox1 and share the Qth_ settings.
            If Qth_CheckBox1.Checked = True Then

                ' Qth_TextBox1 and Qth_TextBox2 give the face and size for both QTH elements.
                ' TextBox116 supplies the first element's text.
                Dim str1 As String = Qth_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(Qth_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Qth_TextBox4.Text = "True" Then     ''''2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Qth_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Qth_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox8.Text))

                ' For PictureBox28 at (20, 60) the corner becomes (22, 62). That corner is used
                ' for the shadow, or as the centre of the outline passes.
                Pic28X = PictureBox28.Location.X + 2
                Pic28Y = PictureBox28.Location.Y + 2

                If Qth_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    ' TextBox116 is drawn at PictureBox28.
                    g.DrawString(TextBox116.Text, F1, b2, Pic28X, Pic28Y)
                    g.DrawString(TextBox116.Text, F1, b1, Pic28X + LineX, Pic28Y + LineY)
                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' The reach comes from Qth_NumericUpDown3. A reach of 1 gives nine
                                ' outline draws of TextBox116 around the corner.
                                g.DrawString(TextBox116.Text, F2, b3, Pic28X + xx, Pic28Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox116.Text, F2, b1, Pic28X + LineY, Pic28Y + LineY)
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If

        Catch ex As Exception

            MessageBox.Show("PictureBox28         QTH/QRA        Error !!      " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' The second QTH element tests Qth_CheckBox1 on its own. It shares the Qth_ styling
            ' with PictureBox28, but its text depends on the selected page of TabControl5.
            If Qth_CheckBox1.Checked = True Then

                Dim str1 As String = Qth_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(Qth_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If Qth_TextBox4.Text = "True" Then     ''''2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If Qth_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If Qth_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If


                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox8.Text))

                Pic29X = PictureBox29.Location.X + 2
                Pic29Y = PictureBox29.Location.Y + 2


                If Qth_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    '' 選択中のタブのインデックスの取得
                    Dim selectPage As Integer = Me.TabControl5.SelectedIndex '選択中のタブ
                    ' TabControl5 pages 0 to 3 map to TextBox54 to TextBox57. Any other index
                    ' draws nothing for this element.
                    If selectPage = 0 Then
                        ' Example: with page 1 selected, only TextBox55 is drawn, as a shadow at
                        ' (Pic29X, Pic29Y) and as text at the Qth_ offset. TextBox54, TextBox56
                        ' and TextBox57 are not read.
                        g.DrawString(TextBox54.Text, F1, b2, Pic29X, Pic29Y)
                        g.DrawString(TextBox54.Text, F1, b1, Pic29X + LineX, Pic29Y + LineY)
                    End If

                    If selectPage = 1 Then
                        g.DrawString(TextBox55.Text, F1, b2, Pic29X, Pic29Y)
                        g.DrawString(TextBox55.Text, F1, b1, Pic29X + LineX, Pic29Y + LineY)
                    End If


                    If selectPage = 2 Then
                        g.DrawString(TextBox56.Text, F1, b2, Pic29X, Pic29Y)
                        g.DrawString(TextBox56.Text, F1, b1, Pic29X + LineX, Pic29Y + LineY)
                    End If

                    If selectPage = 3 Then
                        g.DrawString(TextBox57.Text, F1, b2, Pic29X, Pic29Y)
                        g.DrawString(TextBox57.Text, F1, b1, Pic29X + LineX, Pic29Y + LineY)
                    End If

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)

                    '' 選択中のタブのインデックスの取得
                    Dim selectPage As Integer = Me.TabControl5.SelectedIndex '選択中のタブ
                    ' selectPage is read once before the Using block, so the outline passes and
                    ' the fill all take their text from the same page.
                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX


                                ' Same page test as the shadow branch, repeated on every pass.
                                If selectPage = 0 Then
                                    g.DrawString(TextBox54.Text, F2, b3, Pic29X + xx, Pic29Y + yy)
                                End If

                                If selectPage = 1 Then
                                    g.DrawString(TextBox55.Text, F2, b3, Pic29X + xx, Pic29Y + yy)
                                End If

                                If selectPage = 2 Then
                                    g.DrawString(TextBox56.Text, F2, b3, Pic29X + xx, Pic29Y + yy)
                                End If

                                If selectPage = 3 Then
                                    g.DrawString(TextBox57.Text, F2, b3, Pic29X + xx, Pic29Y + yy)
                                End If

                            Next
                        Next
                        If selectPage = 0 Then
                            g.DrawString(TextBox54.Text, F2, b1, Pic29X + LineY, Pic29Y + LineY)
                        End If
                        If selectPage = 1 Then
                            g.DrawString(TextBox55.Text, F2, b1, Pic29X + LineY, Pic29Y + LineY)
                        End If
                        If selectPage = 2 Then
                            g.DrawString(TextBox56.Text, F2, b1, Pic29X + LineY, Pic29Y + LineY)
                        End If
                        If selectPage = 3 Then
                            g.DrawString(TextBox57.Text, F2, b1, Pic29X + LineY, Pic29Y + LineY)
                        End If
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If

        Catch ex As Exception

            MessageBox.Show("PictureBox29        QTH/QRA            Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Both QSL number elements are shown only when Qsl_CheckBox1 is checked. Like the
            ' always-drawn group, they use the ALL_ settings.
            If Qsl_CheckBox1.Checked = True Then      ''2015

                ' The enable test is Qsl_CheckBox1, but the face, size, style flags, colours and
                ' mode all come from the ALL_ controls. Changing those settings for the
                ' always-drawn elements changes these too.
                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                ' For PictureBox30 at (450, 20) the corner becomes (452, 22). On the 397-wide card
                ' that lies past the right edge, so nothing of it is visible there.
                Pic30X = PictureBox30.Location.X + 2
                Pic30Y = PictureBox30.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    ' TextBox122 is drawn at PictureBox30.
                    g.DrawString(TextBox122.Text, F1, b2, Pic30X, Pic30Y)
                    ' Worked example with both ALL_ shadow offsets at 2: the TextBox122 shadow
                    ' goes to (Pic30X, Pic30Y) and the text to (Pic30X + 2, Pic30Y + 2).
                    g.DrawString(TextBox122.Text, F1, b1, Pic30X + LineX, Pic30Y + LineY)

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox122.Text, F2, b3, Pic30X + xx, Pic30Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox122.Text, F2, b1, Pic30X + LineY, Pic30Y + LineY)

                    End Using
                    b3.Dispose()
                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox30         QSL_No#_1         Error !!      " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' This tests Qsl_CheckBox1 a second time. Nothing in the method changes the box
            ' between the two tests, so both QSL elements are always shown or hidden together.
            If Qsl_CheckBox1.Checked = True Then      ''2015

                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic31X = PictureBox31.Location.X + 2
                Pic31Y = PictureBox31.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)


                    ' TextBox123 is drawn at PictureBox31.
                    g.DrawString(TextBox123.Text, F1, b2, Pic31X, Pic31Y)

                    ' The text is drawn after its shadow, so where the two overlap the text colour
                    ' from ALL_TextBox3 shows and the shadow colour from ALL_TextBox8 stays behind
                    ' it.
                    g.DrawString(TextBox123.Text, F1, b1, Pic31X + LineX, Pic31Y + LineY)


                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox123.Text, F2, b3, Pic31X + xx, Pic31Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox123.Text, F2, b1, Pic31X + LineY, Pic31Y + LineY)

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox31           QSL#_2          Error !!      " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' MyT_TextBox2 is drawn at PictureBox32 when My_CheckBox4 is checked, in the ALL_
            ' style rather than the My_ style.
            If My_CheckBox4.Checked = True Then      ''2015

                ' ALL_TextBox1 supplies the face here, not My_TextBox1, so the MyT_TextBox2 text
                ' follows the ALL_ font rather than the font of the PictureBox5 call sign.
                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                ' The corner comes from PictureBox32, which is independent of PictureBox5. The two
                ' call-sign texts can be placed anywhere relative to each other.
                Pic32X = PictureBox32.Location.X + 2
                Pic32Y = PictureBox32.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.DrawString(MyT_TextBox2.Text, F1, b2, Pic32X, Pic32Y)
                    g.DrawString(MyT_TextBox2.Text, F1, b1, Pic32X + LineX, Pic32Y + LineY)

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' With ALL_CheckBox2 checked, this element is outlined just like
                                ' the always-drawn ALL_ elements, because the mode box is shared.
                                g.DrawString(MyT_TextBox2.Text, F2, b3, Pic32X + xx, Pic32Y + yy)
                            Next
                        Next
                        g.DrawString(MyT_TextBox2.Text, F2, b1, Pic32X + LineY, Pic32Y + LineY)

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox32      MyCALL / P       Error !!        " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Both elements under Jcc_CheckBox1 use the ALL_ settings: TextBox33 at PictureBox34
            ' and TextBox26 at PictureBox35.
            If Jcc_CheckBox1.Checked = True Then      ''2015

                ' The ALL_ settings are read again here. Jcc_CheckBox1 only decides whether the
                ' element is drawn, not how it looks.
                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                ' For PictureBox34 at (300, 340) the corner becomes (302, 342). On the 397 x 583
                ' card that is inside the bitmap; on the 583 x 397 card it is near the bottom
                ' edge.
                Pic34X = PictureBox34.Location.X + 2
                Pic34Y = PictureBox34.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.DrawString(TextBox33.Text, F1, b2, Pic34X, Pic34Y)
                    g.DrawString(TextBox33.Text, F1, b1, Pic34X + LineX, Pic34Y + LineY)

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' Each outline pass draws TextBox33 with the ALL_ outline brush
                                ' from ALL_TextBox9.
                                g.DrawString(TextBox33.Text, F2, b3, Pic34X + xx, Pic34Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox33.Text, F2, b1, Pic34X + LineY, Pic34Y + LineY)

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox34         Error !!      " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' The second element behind Jcc_CheckBox1 repeats the test and the whole font setup. A
            ' bad ALL_ size therefore shows a second message here.
            If Jcc_CheckBox1.Checked = True Then      ''2015

                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                ' PictureBox35 places the TextBox26 text, independently of PictureBox34.
                Pic35X = PictureBox35.Location.X + 2
                Pic35Y = PictureBox35.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.DrawString(TextBox26.Text, F1, b2, Pic35X, Pic35Y)
                    g.DrawString(TextBox26.Text, F1, b1, Pic35X + LineX, Pic35Y + LineY)

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox26.Text, F2, b3, Pic35X + xx, Pic35Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox26.Text, F2, b1, Pic35X + LineY, Pic35Y + LineY)

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox35            Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Both elements under GL_CheckBox1 use the ALL_ settings: TextBox124 at PictureBox36
            ' and TextBox27 at PictureBox37.
            If GL_CheckBox1.Checked = True Then      ''2015

                ' GL_CheckBox1 gates two more ALL_-styled elements. With this box checked and the
                ' twelve always-drawn ones, fourteen elements share the ALL_ font.
                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                ' For PictureBox36 at (200, 150) the corner becomes (202, 152). TextBox124 is
                ' drawn there and at the shadow offset.
                Pic36X = PictureBox36.Location.X + 2
                Pic36Y = PictureBox36.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.DrawString(TextBox124.Text, F1, b2, Pic36X, Pic36Y)
                    g.DrawString(TextBox124.Text, F1, b1, Pic36X + LineX, Pic36Y + LineY)

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox124.Text, F2, b3, Pic36X + xx, Pic36Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox124.Text, F2, b1, Pic36X + LineY, Pic36Y + LineY)

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox36          GL_1         Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' The second element behind GL_CheckBox1 repeats the test. Nothing between the two
            ' tests changes the box, so both elements appear or disappear together.
            If GL_CheckBox1.Checked = True Then      ''2015

                Dim str1 As String = ALL_TextBox1.Text
                Dim fsize1 As Single = Convert.ToSingle(ALL_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If ALL_TextBox5.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If ALL_TextBox6.Text = "True" Then     '2015
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                ' PictureBox37 places the TextBox27 text, independently of PictureBox36.
                Pic37X = PictureBox37.Location.X + 2
                Pic37Y = PictureBox37.Location.Y + 2

                If ALL_CheckBox2.Checked = False Then          ''''2015

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.DrawString(TextBox27.Text, F1, b2, Pic37X, Pic37Y)
                    g.DrawString(TextBox27.Text, F1, b1, Pic37X + LineX, Pic37Y + LineY)

                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    Using F2 As New Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(TextBox27.Text, F2, b3, Pic37X + xx, Pic37Y + yy)
                            Next
                        Next
                        g.DrawString(TextBox27.Text, F2, b1, Pic37X + LineY, Pic37Y + LineY)

                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox37       GL_2           Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' The first free-text element has its own F1_ settings for font, colours, shadow and
            ' outline, separate from the ALL_ group.
            If F1_CheckBox1.Checked = True Then

                ' F1_TextBox1 holds the face name and Free_TextBox1 the drawn text. The F1_
                ' control prefix has nothing to do with the local Font variable F1 declared below.
                Dim str1 As String = F1_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(F1_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If F1_TextBox4.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If F1_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If F1_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(F1_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(F1_TextBox8.Text))

                ' For PictureBox38 at (50, 80) the corner becomes (52, 82), the anchor for the
                ' free text.
                Pic38X = PictureBox38.Location.X + 2
                Pic38Y = PictureBox38.Location.Y + 2

                If F1_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(F1_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(F1_NumericUpDown2.Value)

                    g.DrawString(Free_TextBox1.Text, F1, b2, Pic38X, Pic38Y)
                    ' Worked example with F1_NumericUpDown1 = -2 and F1_NumericUpDown2 = 0: the
                    ' shadow is at (Pic38X, Pic38Y) and the text two pixels to its left, so the
                    ' shadow shows on the right.
                    g.DrawString(Free_TextBox1.Text, F1, b1, Pic38X + LineX, Pic38Y + LineY)
                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(F1_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(F1_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(F1_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        ' The reach comes from F1_NumericUpDown3, so this free text can have an
                        ' outline width of its own. A reach of 2 makes 25 draws.
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                g.DrawString(Free_TextBox1.Text, F2, b3, Pic38X + xx, Pic38Y + yy)
                            Next
                        Next
                        g.DrawString(Free_TextBox1.Text, F2, b1, Pic38X + LineY, Pic38Y + LineY)
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If


        Catch ex As Exception

            MessageBox.Show("PictureBox38         FreeText_1          Error !!      " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' The second free-text element uses the F2_ settings, independent of the first.
            If F2_CheckBox1.Checked = True Then

                ' F2_TextBox1 gives the face name. The local Font variable F2 in the outline
                ' branch is unrelated to the F2_ controls; it is built from the F2_ settings like
                ' the other fonts.
                Dim str1 As String = F2_TextBox1.Text

                Dim fsize1 As Single = Convert.ToSingle(F2_TextBox2.Text)
                Dim fostyle1 As FontStyle = FontStyle.Regular

                If F2_TextBox4.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Bold
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Bold)
                End If

                If F2_TextBox5.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Italic
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Italic)
                End If

                If F2_TextBox6.Text = "True" Then
                    fostyle1 = fostyle1 Or FontStyle.Underline
                Else
                    fostyle1 = fostyle1 And Not (FontStyle.Underline)
                End If

                Dim F1 As New System.Drawing.Font(str1, fsize1, fostyle1)

                Dim b1 As SolidBrush = New SolidBrush(Color.FromName(F2_TextBox3.Text))
                Dim b2 As SolidBrush = New SolidBrush(Color.FromName(F2_TextBox8.Text))

                ' For PictureBox39 at (50, 120) the corner becomes (52, 122). Free_TextBox2 is
                ' drawn there.
                Pic39X = PictureBox39.Location.X + 2
                Pic39Y = PictureBox39.Location.Y + 2

                If F2_CheckBox2.Checked = False Then

                    Dim LineX As Integer = Convert.ToInt32(F2_NumericUpDown1.Value)
                    Dim LineY As Integer = Convert.ToInt32(F2_NumericUpDown2.Value)

                    g.DrawString(Free_TextBox2.Text, F1, b2, Pic39X, Pic39Y)
                    g.DrawString(Free_TextBox2.Text, F1, b1, Pic39X + LineX, Pic39Y + LineY)


                Else
                    ''2015
                    Dim b3 As SolidBrush = New SolidBrush(Color.FromName(F2_TextBox9.Text))

                    Dim LineX As Integer = Convert.ToInt32(F2_NumericUpDown3.Value)
                    Dim LineY As Integer = Convert.ToInt32(F2_NumericUpDown4.Value)

                    Using F2 As New System.Drawing.Font(str1, fsize1, fostyle1)
                        For xx = -LineX To LineX
                            For yy = -LineX To LineX
                                ' Each outline pass draws Free_TextBox2 with the colour named in
                                ' F2_TextBox9. The fill follows after both loops.
                                g.DrawString(Free_TextBox2.Text, F2, b3, Pic39X + xx, Pic39Y + yy)
                            Next
                        Next
                        g.DrawString(Free_TextBox2.Text, F2, b1, Pic39X + LineY, Pic39Y + LineY)
                    End Using
                    b3.Dispose()

                End If
                F1.Dispose()
                b1.Dispose()
                b2.Dispose()
            End If
        Catch ex As Exception

            MessageBox.Show("PictureBox39         FreeText_2       Error !!     " & vbCrLf &
                            "Error:" & ex.Message)
        End Try
        Try
            ' Six stamp boxes, PictureBox61 to PictureBox66. They are drawn at a fixed 40 x 28 on
            ' the 583 x 397 card and 28 x 40 on the 397 x 583 card, whatever size the controls
            ' have. If both size boxes are checked, both sets are drawn.
            If CheckBox7.Checked = True Then
                ' Pic61X to Pic66Y are fields filled here from the control corners and then used
                ' for both picture and frame. If both size boxes are checked, the tall branch sets
                ' them again to the same values.
                If CheckBox13.Checked = True Then
                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y
                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y
                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y
                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y
                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y
                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y

                    ' Each picture sits one pixel right of and two below its control's corner. The
                    ' frames below start at the control's x with the same y.
                    g.DrawImage(Me.PictureBox61.Image, Pic61X + 1, Pic61Y + 2, 40, 28)
                    g.DrawImage(Me.PictureBox62.Image, Pic62X + 1, Pic62Y + 2, 40, 28)
                    g.DrawImage(Me.PictureBox63.Image, Pic63X + 1, Pic63Y + 2, 40, 28)
                    g.DrawImage(Me.PictureBox64.Image, Pic64X + 1, Pic64Y + 2, 40, 28)
                    g.DrawImage(Me.PictureBox65.Image, Pic65X + 1, Pic65Y + 2, 40, 28)
                    g.DrawImage(Me.PictureBox66.Image, Pic66X + 1, Pic66Y + 2, 40, 28)

                    ' The red 2-pixel frames are drawn after all six pictures so they stay on top
                    ' of the picture edges.
                    Dim c As New Pen(Color.Red, 2)
                    ' The stamp frames use a fixed red, 2-pixel pen, unlike the card and picture
                    ' frames, whose colour and width come from text boxes.
                    g.DrawRectangle(c, Pic61X, Pic61Y + 2, 40, 28)
                    g.DrawRectangle(c, Pic62X, Pic62Y + 2, 40, 28)
                    g.DrawRectangle(c, Pic63X, Pic63Y + 2, 40, 28)
                    g.DrawRectangle(c, Pic64X, Pic64Y + 2, 40, 28)
                    g.DrawRectangle(c, Pic65X, Pic65Y + 2, 40, 28)
                    g.DrawRectangle(c, Pic66X, Pic66Y + 2, 40, 28)

                    c.Dispose()
                End If

                If CheckBox14.Checked = True Then ''Tate
                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y
                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y
                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y
                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y
                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y
                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y

                    ' In the 397 x 583 layout, picture and frame share the same corner, two pixels
                    ' right of the control.
                    g.DrawImage(Me.PictureBox61.Image, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawImage(Me.PictureBox62.Image, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawImage(Me.PictureBox63.Image, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawImage(Me.PictureBox64.Image, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawImage(Me.PictureBox65.Image, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawImage(Me.PictureBox66.Image, Pic66X + 2, Pic66Y, 28, 40)


                    Dim c As New Pen(Color.Red, 2)
                    g.DrawRectangle(c, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawRectangle(c, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawRectangle(c, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawRectangle(c, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawRectangle(c, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawRectangle(c, Pic66X + 2, Pic66Y, 28, 40)

                    c.Dispose()
                End If


            End If

        Catch ex As Exception

            ' All six stamps share one Try. A failure on any of them, such as an empty image,
            ' skips the remaining stamps of that layout and every one of its frames, since the
            ' frames are drawn only after all six pictures.
            MessageBox.Show("PictureBox61/62/63/64/65/66     JARL           Error !!    " & vbCrLf &
                            "Error:" & ex.Message)
        End Try

        Try
            ' Log grid. ComboBox3 picks one of six layouts, and any other index draws no grid.
            ' Every layout takes its position from TextBox160 and TextBox161, its pen width from
            ' TextBox162 and its colour name from TextBox213.
            If CheckBox17.Checked = True Then
                ' Each layout repeats the same preamble: parse the two position boxes, add the
                ' offsets, and build the brush and pen. Only the shapes drawn afterwards differ
                ' between layouts.
                If ComboBox3.SelectedIndex = 0 Then     ''' Card 1

                    ' TextBox160 and TextBox161 are turned into Integer by implicit conversion, so
                    ' non-numeric text throws. The Catch at the end of this block then also skips
                    ' Label45 and the refresh, because they sit in the same Try, and releases g
                    ' itself.
                    Dim TX70 As Integer = TextBox160.Text
                    Dim TY70 As Integer = TextBox161.Text
                    ' TY7 goes in the x slot and TX7 in the y slot of every call below. So
                    ' TextBox160 moves the grid down and TextBox161 moves it right. Example:
                    ' TextBox160 = 100 and TextBox161 = 50 put the grid's top-left corner at x 51,
                    ' y 102.
                    Dim TX7 As Integer = TX70 + 2
                    Dim TY7 As Integer = TY70 + 1

                    Dim CardC As SolidBrush = New SolidBrush(Color.FromName(TextBox213.Text))
                    ' Card1 draws every shape of the layout. Its width comes from TextBox162
                    ' through the same CType conversion as the frame widths, so "2.5" becomes 2
                    ' and "3.5" becomes 4.
                    Dim Card1 As New Pen(CardC, CType(TextBox162.Text, Integer))
                    ' Layout 1 is a 500 x 90 box cut into three rows by rules at 30 and 60. The
                    ' column rules run only from 30 to 90, so the top row stays one open cell.
                    g.DrawRectangle(Card1, TY7, TX7 + 0, 500, 90)

                    ' Worked example with TY7 = 51 and TX7 = 102: the box spans x 51 to 551 and y
                    ' 102 to 192, and the two row rules run across it at y 132 and 162.
                    g.DrawLine(Card1, TY7, TX7 + 30, TY7 + 500, TX7 + 30)
                    g.DrawLine(Card1, TY7, TX7 + 60, TY7 + 500, TX7 + 60)
                    ' The first column rule sits THW_GetTEISEI from the left edge. The others sit
                    ' at 200, 280 and 400.
                    g.DrawLine(Card1, TY7 + THW_GetTEISEI, TX7 + 30, TY7 + THW_GetTEISEI, TX7 + 90)
                    ' In the same example, the column rules at 200, 280 and 400 become x 251, 331
                    ' and 451. Each runs from y 132 down to 192, leaving the top row undivided.
                    g.DrawLine(Card1, TY7 + 200, TX7 + 30, TY7 + 200, TX7 + 90)
                    g.DrawLine(Card1, TY7 + 280, TX7 + 30, TY7 + 280, TX7 + 90)
                    g.DrawLine(Card1, TY7 + 400, TX7 + 30, TY7 + 400, TX7 + 90)


                    Card1.Dispose()
                End If

                ' Layout 2 reads the same position boxes, so switching ComboBox3 to another layout
                ' keeps the grid's reference corner where it was.
                If ComboBox3.SelectedIndex = 1 Then     ''' Card 2

                    Dim TX70 As Integer = TextBox160.Text
                    Dim TY70 As Integer = TextBox161.Text
                    Dim TX7 As Integer = TX70 + 2
                    Dim TY7 As Integer = TY70 + 1
                    Dim CardC As SolidBrush = New SolidBrush(Color.FromName(TextBox213.Text))
                    Dim Card1 As New Pen(CardC, CType(TextBox162.Text, Integer))

                    ''横線
                    g.DrawLine(Card1, TY7, TX7, TY7 + 200, TX7)

                    ' Layout 2 has a 200-wide line at the very top, then a 500 x 60 box starting
                    ' THW_QSL lower. It has one row rule at 40 and column rules running down to
                    ' 70.
                    g.DrawRectangle(Card1, TY7, TX7 + THW_QSL, 500, 60)
                    ' Worked example with TY7 = 51 and TX7 = 102: the top line runs from (51, 102)
                    ' to (251, 102), the row rule from (51, 142) to (551, 142), and the column
                    ' rules end at y 172.
                    g.DrawLine(Card1, TY7, TX7 + 40, TY7 + 500, TX7 + 40)
                    g.DrawLine(Card1, TY7 + THW_GetTEISEI, TX7 + THW_QSL, TY7 + THW_GetTEISEI, TX7 + 70)
                    g.DrawLine(Card1, TY7 + 200, TX7 + THW_QSL, TY7 + 200, TX7 + 70)
                    g.DrawLine(Card1, TY7 + 280, TX7 + THW_QSL, TY7 + 280, TX7 + 70)
                    g.DrawLine(Card1, TY7 + 400, TX7 + THW_QSL, TY7 + 400, TX7 + 70)

                    Card1.Dispose()
                End If

                ' Layouts 3 and 4 are 200 wide and 190 tall. With a small enough position, they
                ' fit on the 397-wide card as well as on the wide one; layouts 1 and 2, at 500
                ' wide, cannot.
                If ComboBox3.SelectedIndex = 2 Then     ''Card3

                    Dim TX70 As Integer = TextBox160.Text
                    Dim TY70 As Integer = TextBox161.Text
                    Dim TX7 As Integer = TX70 + 2
                    Dim TY7 As Integer = TY70 + 1

                    Dim CardC As SolidBrush = New SolidBrush(Color.FromName(TextBox213.Text))
                    Dim Card1 As New Pen(CardC, CType(TextBox162.Text, Integer))

                    ' Layout 3 is a 200 x 190 box with row rules at 40, 70, THW_Get_CALL, 130 and
                    ' 160.
                    g.DrawRectangle(Card1, TY7, TX7 + 0, 200, 190)
                    ' Worked example with TY7 = 51 and TX7 = 102: the box spans x 51 to 251 and y
                    ' 102 to 292. Rules cross it at y 142, 172, 232 and 262, plus one at 102 +
                    ' THW_Get_CALL.
                    g.DrawLine(Card1, TY7, TX7 + 40, TY7 + 200, TX7 + 40)
                    g.DrawLine(Card1, TY7, TX7 + 70, TY7 + 200, TX7 + 70)
                    g.DrawLine(Card1, TY7, TX7 + THW_Get_CALL, TY7 + 200, TX7 + THW_Get_CALL)
                    g.DrawLine(Card1, TY7, TX7 + 130, TY7 + 200, TX7 + 130)
                    g.DrawLine(Card1, TY7, TX7 + 160, TY7 + 200, TX7 + 160)
                    Card1.Dispose()
                End If

                ' Layout 4 redraws everything that layout 3 draws instead of sharing it. A change
                ' to layout 3's rules has to be repeated here to keep the two alike.
                If ComboBox3.SelectedIndex = 3 Then     ''Card4

                    Dim TX70 As Integer = TextBox160.Text
                    Dim TY70 As Integer = TextBox161.Text
                    Dim TX7 As Integer = TX70 + 2
                    Dim TY7 As Integer = TY70 + 1
                    Dim CardC As SolidBrush = New SolidBrush(Color.FromName(TextBox213.Text))
                    Dim Card1 As New Pen(CardC, CType(TextBox162.Text, Integer))

                    ' Layout 4 starts as the same box and rules as layout 3.
                    g.DrawRectangle(Card1, TY7, TX7 + 0, 200, 190)
                    g.DrawLine(Card1, TY7, TX7 + 40, TY7 + 200, TX7 + 40)
                    g.DrawLine(Card1, TY7, TX7 + 70, TY7 + 200, TX7 + 70)
                    g.DrawLine(Card1, TY7, TX7 + THW_Get_CALL, TY7 + 200, TX7 + THW_Get_CALL)
                    g.DrawLine(Card1, TY7, TX7 + 130, TY7 + 200, TX7 + 130)
                    g.DrawLine(Card1, TY7, TX7 + 160, TY7 + 200, TX7 + 160)

                    ' This column rule, 88 from the left, runs from row 40 to the bottom at 190.
                    ' It is the only difference from layout 3.
                    g.DrawLine(Card1, TY7 + 88, TX7 + 40, TY7 + 88, TX7 + 190)

                    Card1.Dispose()
                End If


                ' Layout 5 places each ellipse inside a bounding box given by corner, width and
                ' height. The ellipse touches the middle of each side of that box but never
                ' reaches its corners.
                If ComboBox3.SelectedIndex = 4 Then     'Card 5

                    Dim TX70 As Integer = TextBox160.Text
                    Dim TY70 As Integer = TextBox161.Text
                    Dim TX7 As Integer = TX70 + 2
                    Dim TY7 As Integer = TY70 + 1

                    Dim CardC As SolidBrush = New SolidBrush(Color.FromName(TextBox213.Text))
                    Dim Card1 As New Pen(CardC, CType(TextBox162.Text, Integer))

                    ' Layout 5 uses ellipses instead of lines. One 200 x 40 ellipse spans the top,
                    ' and five THW_GetTEISEI-wide ellipses sit 40 lower at x offsets 0,
                    ' THW_Get_CALL, 200, 300 and 400.
                    g.DrawEllipse(Card1, TY7 + 0, TX7 + 0, 200, 40)
                    ' With TY7 = 51 and TX7 = 102, the top ellipse fills the box from (51, 102) to
                    ' (251, 142). The lower row of ellipses starts at y 142 and ends at y 202.
                    g.DrawEllipse(Card1, TY7 + 0, TX7 + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(Card1, TY7 + THW_Get_CALL, TX7 + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(Card1, TY7 + 200, TX7 + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(Card1, TY7 + 300, TX7 + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(Card1, TY7 + 400, TX7 + 40, THW_GetTEISEI, 60)

                    Card1.Dispose()
                End If

                ' Layout 6. DrawEllipse takes the corner and then width and height, so each call
                ' gives the span from its start to its end point: flat ellipses, drawn as rules,
                ' that keep their size wherever the grid is moved.
                If ComboBox3.SelectedIndex = 5 Then     '' Card 6

                    ' The layout 6 preamble is the same as in the other layouts. In the usual
                    ' example, the first flat ellipse below runs from x 51 to 251 at y 102.
                    Dim TX70 As Integer = TextBox160.Text
                    Dim TY70 As Integer = TextBox161.Text
                    Dim TX7 As Integer = TX70 + 2
                    Dim TY7 As Integer = TY70 + 1
                    Dim CardC As SolidBrush = New SolidBrush(Color.FromName(TextBox213.Text))
                    Dim Card1 As New Pen(CardC, CType(TextBox162.Text, Integer))

                    ''1
                    g.DrawEllipse(Card1, TY7, TX7, 200, 0)
                    '''2
                    g.DrawEllipse(Card1, TY7 + THW_QSL, TX7 + 40, THW_Get_QSL - THW_QSL, 0)
                    ' The width THW_Get_QSL - THW_QSL makes this line start THW_QSL and end
                    ' THW_Get_QSL from the grid's left edge, whatever the two values are.
                    g.DrawEllipse(Card1, TY7 + THW_QSL, TX7 + 70, THW_Get_QSL - THW_QSL, 0)
                    ''3
                    g.DrawEllipse(Card1, TY7 + THW_GetTEISEI, TX7 + 40, 190 - THW_GetTEISEI, 0)
                    ' In the same way, this spans from THW_GetTEISEI to 190 measured from the
                    ' grid's left edge, at the two row heights 40 and 70.
                    g.DrawEllipse(Card1, TY7 + THW_GetTEISEI, TX7 + 70, 190 - THW_GetTEISEI, 0)
                    '''4
                    g.DrawEllipse(Card1, TY7 + 200, TX7 + 40, 60, 0)
                    ' Example with TY7 = 51 and TX7 = 102: this one runs from x 251 to 311 at y 172.
                    g.DrawEllipse(Card1, TY7 + 200, TX7 + 70, 60, 0)
                    '''5
                    g.DrawEllipse(Card1, TY7 + 270, TX7 + 40, 100, 0)
                    ' These span 270 to 370 from the left edge, which is x 321 to 421 in the
                    ' example with TY7 = 51.
                    g.DrawEllipse(Card1, TY7 + 270, TX7 + 70, 100, 0)
                    '''6
                    g.DrawEllipse(Card1, TY7 + 380, TX7 + 40, 100, 0)
                    ' These span 380 to 480 from the left edge, which is x 431 to 531 in the
                    ' example. They are the rightmost rules of layout 6.
                    g.DrawEllipse(Card1, TY7 + 380, TX7 + 70, 100, 0)

                    Card1.Dispose()
                End If

            End If

            ' Label45 is drawn last, at the bitmap's top-left corner in a fixed 8.25-point font,
            ' so it covers anything placed there.
            Dim F3 As New Font("Microsoft Sans Serif", 8.25)
            ' Brushes.Black is a shared brush owned by the framework, so it is not disposed here.
            ' Only F3, which this method created, is released.
            g.DrawString(Label45.Text, F3, Brushes.Black, 0, 0)
            F3.Dispose()

            ' g is released here, after the last draw. The next call only gets a new Graphics
            ' through the size branches at the top.
            g.Dispose()

            ' Repaints the form so PictureBox1 shows the bitmap that was just drawn on.
            Me.Refresh()   ''2017-02-28
        Catch ex As Exception
            ' Reached for any failure in the grid, the label, the dispose or the refresh. Every
            ' statement after the failing one in this Try is skipped, so g is released here.
            MessageBox.Show("PictureBox1 Copy          Error ! !     " & vbCrLf &
                            "Error:" & ex.Message)
            ' On this path Me.Refresh is skipped, so the preview may not show the last drawn
            ' elements until the form repaints for another reason. Everything drawn before the
            ' failure stays in the bitmap.
            g.Dispose()
        End Try

    End Sub

End Class
