' Paints caption text on picture boxes and sizes each box to fit its text: the tournament name on
' PictureBox10 and the footer on PictureBox11. Both Paint handlers rebuild the font and brushes on
' every paint from settings held as text in the ALL_ text boxes: font name, size, "True"/"False"
' style flags and colour names. The font and colour dialog handlers write those same text boxes,
' and the checkbox and colour handlers then invalidate the boxes so the Paint handlers redraw with
' the new settings. ALL_CheckBox2 chooses between a plain offset draw and a stamped
' outline-and-shadow draw. Dragging PictureBox10 moves it, and its next paint places PictureBox11
' beside it.
Imports System
Imports System.Net.Sockets
Imports System.Drawing
Imports System.Media
Imports Microsoft.VisualBasic

'******************************************************************************
'Form1クラスの始まり
'******************************************************************************
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region "発生イベント"

    ' 大会名イベント
    Private Sub PictureBox10_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox10.Paint
        ' Any exception ends the handler silently through the empty Catch. For example, a
        ' non-numeric ALL_TextBox2 makes Convert.ToSingle throw, so the box gets no text and keeps
        ' its previous size.
        Try
            ' Pic10X and Pic10Y are shared with the MouseMove handler. PictureBox11 is set to
            ' PictureBox10's right edge plus 3 pixels on the same row; e.g. location (100,50) and
            ' width 200 give PictureBox11 at (303,50).
            Pic10X = PictureBox10.Location.X
            Pic10Y = PictureBox10.Location.Y
            PictureBox11.Location = New Point(Pic10X + PictureBox10.Width + 3, Pic10Y)

            Dim MyFont As Font
            Dim FontStyles As FontStyle = FontStyle.Regular
            ' Each flag is stored as the literal text "True" or "False", and any other text clears
            ' the flag. Starting from Regular, each line sets or masks one bit, so
            ' "True","False","True" across the three boxes gives Bold|Underline.
            If ALL_TextBox4.Text = "True" Then FontStyles = FontStyles Or FontStyle.Bold Else FontStyles = FontStyles And Not FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then FontStyles = FontStyles Or FontStyle.Italic Else FontStyles = FontStyles And Not FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then FontStyles = FontStyles Or FontStyle.Underline Else FontStyles = FontStyles And Not FontStyle.Underline
            Dim MyFontName As String = ALL_TextBox1.Text
            Dim MyFontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            MyFont = New Font(MyFontName, MyFontSize, FontStyles)

            ' Color.FromName gives a fully transparent colour for a name it does not know, so an
            ' unrecognised entry draws invisibly instead of failing.
            Dim FontB As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '文字色
            ' Second colour, from ALL_TextBox8, is the background copy of the text; Button26
            ' writes this box.
            Dim FontBk As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' Unchecked is the plain mode, which uses spinners 1 and 2 as the foreground offset;
            ' checked is the stamped shadow mode, which uses spinners 3 and 4.
            If ALL_CheckBox2.Checked = False Then
                Dim MyLeft As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MyTop As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                ' Background copy goes first at the origin and the foreground copy is drawn over
                ' it at (MyLeft, MyTop). With 2 and 2 the back copy shows as a shadow one step up
                ' and left of the text.
                e.Graphics.DrawString(TextBox100.Text, MyFont, FontBk, 0, 0)
                e.Graphics.DrawString(TextBox100.Text, MyFont, FontB, MyLeft, MyTop)

            Else
                ' Fixed 2-pixel base offset keeps the negative stamps of the loop below inside the
                ' box; with shasax = 2 the x positions run from 0 to 4.
                Dim bx As Integer = 2 '太さ
                Dim by As Integer = 2 '太さ

                Dim rectShadowBrush As SolidBrush
                rectShadowBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text)) 'ADシャドウの色

                ' shasax is the stamping radius of the outline, and shasay is how far the
                ' foreground copy sits from the base offset.
                Dim shasax As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim shasay As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                ' ShadowFont repeats the same name, size and style and is disposed when the Using
                ' block ends. The final foreground copy goes at (bx+shasay, by+shasay), using one
                ' value for both axes; e.g. shasay = 1 puts it at (3,3).
                Using ShadowFont As New Font(MyFontName, MyFontSize, FontStyles)
                    Dim i, j As Integer
                    ' 文字影演算部　▽ポリゴンBX+1個分=(BX*2)^2
                    For i = -shasax To shasax
                        ' Two loops stamp the text in ALL_TextBox9's colour at every offset of a
                        ' square with side 2*shasax+1 around (bx,by), which thickens it into an
                        ' outline. shasax = 2 means 5×5 = 25 DrawString calls, so cost grows with
                        ' the square of the setting.
                        For j = -shasax To shasax
                            e.Graphics.DrawString(TextBox100.Text, ShadowFont, rectShadowBrush, bx + i, by + j)
                        Next
                    Next
                    ' 文字影、表示
                    e.Graphics.DrawString(TextBox100.Text, ShadowFont, FontB, bx + shasay, by + shasay)
                End Using
            End If

            'サイズを変更するために、何もペイントされていないPictureBoxを用意する
            Dim myDummyFont As New Font(MyFontName, MyFontSize, FontStyles)
            ' Measuring on an off-screen bitmap gives a Graphics that does not depend on the
            ' visible box, whose size is about to be changed from the result.
            Dim dbmp As New Bitmap(580, 580)
            Dim sf As New StringFormat()
            Dim dummyW As Integer = 580
            Dim dg As Graphics = Graphics.FromImage(dbmp)
            dg.DrawString(TextBox100.Text, myDummyFont, Brushes.Black, 0, 0, sf)
            ' The size is measured on an off-screen 580 x 580 bitmap with a wrap width of 580, so
            ' the measured width never goes past 580. The font used here carries the same style
            ' as the drawn text.
            Dim szf As SizeF = dg.MeasureString(TextBox100.Text, myDummyFont, dummyW, sf)
            ' Graphics is disposed before the bitmap it draws into, then the format and font.
            dg.Dispose()
            dbmp.Dispose()
            sf.Dispose()
            myDummyFont.Dispose()

            ' Size is the measured text plus a 3-pixel margin, with CInt rounding to the nearest
            ' integer; 211.4 × 30.6 becomes 214 × 34. Offsets or outline stamps that reach further
            ' than that margin fall outside the box and are clipped at the right and bottom.
            PictureBox10.Width = CInt(szf.Width + 3)
            PictureBox10.Height = CInt(szf.Height + 3)

            ' Raised above overlapping controls so the caption is not hidden by neighbours such as
            ' PictureBox11.
            PictureBox10.BringToFront()

        Catch ex As Exception
        End Try
    End Sub

    ' 大会名フッタイベント
    Private Sub PictureBox11_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox11.Paint
        ' Same drawing and sizing as PictureBox10 but for TextBox5's text. This box does not move
        ' anything; its position comes from PictureBox10's Paint.
        Try
            Dim MyFont As Font
            Dim FontStyles As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then FontStyles = FontStyles Or FontStyle.Bold Else FontStyles = FontStyles And Not FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then FontStyles = FontStyles Or FontStyle.Italic Else FontStyles = FontStyles And Not FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then FontStyles = FontStyles Or FontStyle.Underline Else FontStyles = FontStyles And Not FontStyle.Underline
            Dim MyFontName As String = ALL_TextBox1.Text
            Dim MyFontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            MyFont = New Font(MyFontName, MyFontSize, FontStyles)

            Dim FontB As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '文字色
            Dim FontBk As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            If ALL_CheckBox2.Checked = False Then
                Dim MyLeft As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim MyTop As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox5.Text, MyFont, FontBk, 0, 0)
                e.Graphics.DrawString(TextBox5.Text, MyFont, FontB, MyLeft, MyTop)

            Else
                Dim bx As Integer = 2 '太さ
                Dim by As Integer = 2 '太さ

                Dim rectShadowBrush As SolidBrush
                rectShadowBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text)) 'ADシャドウの色

                Dim shasax As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim shasay As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)

                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using ShadowFont As New Font(MyFontName, MyFontSize, FontStyles)
                    Dim i, j As Integer
                    ' 文字影演算部　▽ポリゴンBX+1個分=(BX*2)^2
                    For i = -shasax To shasax
                        For j = -shasax To shasax
                            e.Graphics.DrawString(TextBox5.Text, ShadowFont, rectShadowBrush, bx + i, by + j)
                        Next
                    Next
                    ' 文字影、表示
                    e.Graphics.DrawString(TextBox5.Text, ShadowFont, FontB, bx + shasay, by + shasay)
                End Using
                ' Shadow brush exists only in this branch, so it is disposed here after the Using
                ' block has released the shadow font.
                rectShadowBrush.Dispose()
            End If

            'サイズを変更するために、何もペイントされていないPictureBoxを用意する
            Dim myDummyFont As New Font(MyFontName, MyFontSize, FontStyles)
            Dim dbmp As New Bitmap(580, 580)
            Dim sf As New StringFormat()
            Dim dummyW As Integer = 580
            Dim dg As Graphics = Graphics.FromImage(dbmp)
            dg.DrawString(TextBox5.Text, myDummyFont, Brushes.Black, 0, 0, sf)
            ' Wrap width 580 caps the width; text longer than that wraps onto more lines and the
            ' measured height grows.
            Dim szf As SizeF = dg.MeasureString(TextBox5.Text, myDummyFont, dummyW, sf)
            dg.Dispose()
            dbmp.Dispose()
            sf.Dispose()
            myDummyFont.Dispose()

            PictureBox11.Width = CInt(szf.Width + 3)
            PictureBox11.Height = CInt(szf.Height + 3)

            PictureBox11.BringToFront()
            ' Font and brushes are disposed only after every DrawString that uses them has run.
            MyFont.Dispose()
            FontB.Dispose()
            FontBk.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    '大会名
    Private Sub PictureBox10_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseMove
        ' Box follows the cursor only while the left button is held during the move.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' クリックした位置を中心とした結果、座標を作成
            Try
                ' PointToClient turns the screen cursor position into form client coordinates, and
                ' subtracting the PictureBox10_NewSize Size shifts the result. For example, cursor
                ' (300,200) minus (20,10) places the box at (280,190). DirectCast throws if the
                ' sender is not a PictureBox.
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox10_NewSize

                ' Stored position is the same one the Paint handler uses, but PictureBox11 is only
                ' moved the next time PictureBox10 paints.
                Pic10X = PictureBox10.Location.X
                Pic10Y = PictureBox10.Location.Y

            Catch ex As Exception
            End Try
        End If
    End Sub

    ' 大会名ALL
    Private Sub QSO_ALLa_Click(sender As Object, e As EventArgs)
        ' Index 2 is the third tab, and the pink back colour marks GroupBox23 on it.
        TabControl1.SelectedIndex = 2
        GroupBox23.BackColor = Color.Pink
    End Sub

    ' 大会名フッタALL
    Private Sub ALL_CheckBox2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ALL_CheckBox2.MouseClick
        ' Both spinner pairs share the slots at x 160 and 197 on row THW_TEISEI, so only one pair
        ' is visible at a time. Checked shows spinners 3/4 (shadow radius and offset); unchecked
        ' shows 1/2 (plain left and top offset).
        Try
            If ALL_CheckBox2.Checked = True Then
                ALL_NumericUpDown3.Location = New Point(160, THW_TEISEI)
                ALL_NumericUpDown4.Location = New Point(197, THW_TEISEI)
                ALL_NumericUpDown3.Visible = True
                ALL_NumericUpDown4.Visible = True
                ALL_NumericUpDown1.Visible = False
                ALL_NumericUpDown2.Visible = False
            Else
                ALL_NumericUpDown1.Location = New Point(160, THW_TEISEI)
                ALL_NumericUpDown2.Location = New Point(197, THW_TEISEI)
                ALL_NumericUpDown1.Visible = True
                ALL_NumericUpDown2.Visible = True
                ALL_NumericUpDown3.Visible = False
                ALL_NumericUpDown4.Visible = False
            End If
            ' Queues a repaint of each listed box; the PictureBox10 and PictureBox11 handlers
            ' reread ALL_CheckBox2 when they paint and switch mode.
            Me.PictureBox10.Invalidate()
            Me.PictureBox11.Invalidate()
            Me.PictureBox12.Invalidate()
            Me.PictureBox13.Invalidate()
            Me.PictureBox14.Invalidate()
            Me.PictureBox15.Invalidate()
            Me.PictureBox16.Invalidate()
            Me.PictureBox17.Invalidate()
            Me.PictureBox20.Invalidate()
            Me.PictureBox21.Invalidate()
            Me.PictureBox22.Invalidate()
            Me.PictureBox23.Invalidate()
            Me.PictureBox24.Invalidate()
            Me.PictureBox25.Invalidate()
            Me.PictureBox26.Invalidate()
            Me.PictureBox27.Invalidate()
            Me.PictureBox28.Invalidate()
            Me.PictureBox29.Invalidate()
            Me.PictureBox30.Invalidate()
            Me.PictureBox31.Invalidate()
            Me.PictureBox32.Invalidate()
            Me.PictureBox34.Invalidate()
            Me.PictureBox35.Invalidate()
            Me.PictureBox36.Invalidate()
            Me.PictureBox37.Invalidate()
            Me.PictureBox38.Invalidate()
            Me.PictureBox39.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    '大会名GET FONT
    Private Sub Button27_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button27.MouseClick
        Try
            ' Builds the current font from the stored text settings so the dialog opens already
            ' showing the current choice.
            Dim FontStyles As FontStyle = FontStyle.Regular
            Dim MyFontName As String = ALL_TextBox1.Text
            Dim MyFontSize As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Dim FontColor As String = ALL_TextBox3.Text
            Dim MyFont As Font

            If ALL_TextBox4.Text = "True" Then FontStyles = FontStyles Or FontStyle.Bold Else FontStyles = FontStyles And Not FontStyle.Bold
            If ALL_TextBox5.Text = "True" Then FontStyles = FontStyles Or FontStyle.Italic Else FontStyles = FontStyles And Not FontStyle.Italic
            If ALL_TextBox6.Text = "True" Then FontStyles = FontStyles Or FontStyle.Underline Else FontStyles = FontStyles And Not FontStyle.Underline

            MyFont = New Font(MyFontName, MyFontSize, FontStyles)

            Dim fontDialog1 As New FontDialog()
            fontDialog1.Font = MyFont
            fontDialog1.Color = Color.FromName(FontColor)
            ' ShowColor adds the colour list to the dialog, seeded from the name in ALL_TextBox3.
            fontDialog1.ShowColor = True

            ' Cancel disposes the dialog and returns, leaving every stored setting unchanged.
            If fontDialog1.ShowDialog() = DialogResult.Cancel Then fontDialog1.Dispose() : Return

            ' Chosen font name and size are written back to the text boxes the Paint handlers
            ' read.
            MyFont = fontDialog1.Font
            ALL_TextBox1.Text = MyFont.Name
            '文字サイズミスマッチ
            ALL_TextBox2.Text = MyFont.Size.ToString()
            'True/Falseの文字でないとロード時にエラーになるから
            If (MyFont.Style And FontStyle.Bold) = FontStyle.Bold Then
                ' Each flag is written as exactly "True" or "False", the only values the Paint
                ' handlers' comparisons recognise.
                ALL_TextBox4.Text = "True"
                FontStyles = FontStyles Or FontStyle.Bold
            Else
                ALL_TextBox4.Text = "False"
                FontStyles = FontStyles And Not FontStyle.Bold
            End If
            If (MyFont.Style And FontStyle.Italic) = FontStyle.Italic Then
                ALL_TextBox5.Text = "True"
                FontStyles = FontStyles Or FontStyle.Italic
            Else
                ALL_TextBox5.Text = "False"
                FontStyles = FontStyles And Not FontStyle.Italic
            End If
            If (MyFont.Style And FontStyle.Underline) = FontStyle.Underline Then
                ALL_TextBox6.Text = "True"
                FontStyles = FontStyles Or FontStyle.Underline
            Else
                ALL_TextBox6.Text = "False"
                FontStyles = FontStyles And Not FontStyle.Underline
            End If
            ' Overwrites the result of the three blocks above with the dialog font's full Style,
            ' which can also carry Strikeout that the three boxes do not store. ALL_TextBox7
            ' receives the enum text, e.g. "Bold, Italic".
            FontStyles = MyFont.Style
            ALL_TextBox7.Text = FontStyles.ToString

            ALL_TextBox3.Text = fontDialog1.Color.Name
            ' BackColor shows the chosen colour itself as a swatch beside its name.
            ALL_TextBox3.BackColor = fontDialog1.Color

            ' Clears any Image these boxes hold so only the text drawn by their Paint handlers
            ' shows.
            PictureBox10.Image = Nothing
            PictureBox11.Image = Nothing
            PictureBox12.Image = Nothing
            PictureBox13.Image = Nothing
            PictureBox14.Image = Nothing
            PictureBox15.Image = Nothing
            PictureBox16.Image = Nothing
            PictureBox17.Image = Nothing
            PictureBox20.Image = Nothing
            PictureBox21.Image = Nothing
            PictureBox22.Image = Nothing
            PictureBox23.Image = Nothing
            PictureBox30.Image = Nothing
            PictureBox31.Image = Nothing
            PictureBox32.Image = Nothing
            PictureBox34.Image = Nothing
            PictureBox35.Image = Nothing
            PictureBox36.Image = Nothing
            PictureBox37.Image = Nothing
            PictureBox38.Image = Nothing
            PictureBox39.Image = Nothing

            MyFontName = ALL_TextBox1.Text
            MyFontSize = Convert.ToSingle(ALL_TextBox2.Text)

            ' Uses the style taken from the dialog font, so this preview matches the dialog choice
            ' exactly.
            Dim MyFont0 As New Font(MyFontName, MyFontSize, FontStyles)
            Dim FontB As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim FontBk As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Dim MyLeft As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
            Dim MyTop As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)

            ' Draws once, directly on PictureBox10's surface. Every caption text below lands on
            ' the same two positions, one on top of another; the next Paint of PictureBox10
            ' replaces this drawing.
            Dim DesktopView As Graphics = PictureBox10.CreateGraphics()

            '大会名
            DesktopView.DrawString(TextBox100.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox100.Text, MyFont0, FontB, MyLeft, MyTop)
            'Teifu名
            DesktopView.DrawString(TextBox102.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox102.Text, MyFont0, FontB, MyLeft, MyTop)
            '制作者
            DesktopView.DrawString(TextBox104.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox104.Text, MyFont0, FontB, MyLeft, MyTop)
            'WWW
            DesktopView.DrawString(TextBox106.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox106.Text, MyFont0, FontB, MyLeft, MyTop)
            '開催日時
            DesktopView.DrawString(TextBox110.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox110.Text, MyFont0, FontB, MyLeft, MyTop)
            '持ち時間
            DesktopView.DrawString(TextBox112.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox112.Text, MyFont0, FontB, MyLeft, MyTop)
            '秒外し
            DesktopView.DrawString(TextBox114.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox114.Text, MyFont0, FontB, MyLeft, MyTop)
            '使用コマ
            DesktopView.DrawString(TextBox116.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox116.Text, MyFont0, FontB, MyLeft, MyTop)
            'Myモード
            DesktopView.DrawString(MyT_TextBox2.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(MyT_TextBox2.Text, MyFont0, FontB, MyLeft, MyTop)
            '持ち点
            DesktopView.DrawString(TextBox122.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox122.Text, MyFont0, FontB, MyLeft, MyTop)
            '持ち点
            DesktopView.DrawString(TextBox124.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox124.Text, MyFont0, FontB, MyLeft, MyTop)
            '優勝者
            DesktopView.DrawString(TextBox33.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox33.Text, MyFont0, FontB, MyLeft, MyTop)
            '大会名BOTTOM
            DesktopView.DrawString(TextBox5.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox5.Text, MyFont0, FontB, MyLeft, MyTop)
            '大会名サブ１
            DesktopView.DrawString(TextBox6.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox6.Text, MyFont0, FontB, MyLeft, MyTop)
            '大会名サブ２
            DesktopView.DrawString(TextBox7.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox7.Text, MyFont0, FontB, MyLeft, MyTop)
            '大会名サブ３
            DesktopView.DrawString(TextBox8.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox8.Text, MyFont0, FontB, MyLeft, MyTop)
            '第１局
            DesktopView.DrawString(TextBox10.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox10.Text, MyFont0, FontB, MyLeft, MyTop)
            '第１局言語
            DesktopView.DrawString(TextBox11.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox11.Text, MyFont0, FontB, MyLeft, MyTop)
            '第２局
            DesktopView.DrawString(TextBox123.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox123.Text, MyFont0, FontB, MyLeft, MyTop)
            'スポンサー
            DesktopView.DrawString(TextBox27.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox27.Text, MyFont0, FontB, MyLeft, MyTop)

            DesktopView.DrawString(TextBox26.Text, MyFont0, FontBk, 0, 0)
            DesktopView.DrawString(TextBox26.Text, MyFont0, FontB, MyLeft, MyTop)
            ' Graphics from CreateGraphics and the GDI objects are released here; the dialog goes
            ' last because its Color was read above.
            DesktopView.Dispose()
            MyFont0.Dispose()
            FontB.Dispose()
            FontBk.Dispose()
            fontDialog1.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    'COLOR DIALOG の型に対応させる
    Private Sub Button26_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button26.MouseClick
        Try
            ' ColorDialog1 is a form component that keeps its Color between calls, so it reopens
            ' with the last colour chosen.
            Dim dlg As DialogResult = ColorDialog1.ShowDialog()

            If dlg = Windows.Forms.DialogResult.OK Then
                ' Swatch takes the exact dialog colour before the text is mapped, so it stays
                ' exact even when the stored name is an approximation.
                ALL_TextBox8.BackColor = ColorDialog1.Color
                ALL_TextBox8.Text = ColorDialog1.Color.Name
                ' Color.Name gives a hex string for a colour that has no name, and Color.FromName
                ' in the Paint handlers cannot turn that string back into the colour. These lines
                ' swap the listed hex names for colour names that FromName does resolve. Any hex
                ' name not listed takes the nearest named colour.
                If ALL_TextBox8.Text = "ffff8080" Then ALL_TextBox8.Text = ("Orange") '完全変
                If ALL_TextBox8.Text = "ff804040" Then ALL_TextBox8.Text = ("SaddleBrown")
                If ALL_TextBox8.Text = "ff400000" Then ALL_TextBox8.Text = ("Brown")
                If ALL_TextBox8.Text = "ffffff80" Then ALL_TextBox8.Text = ("Yellow")
                If ALL_TextBox8.Text = "ffff8040" Then ALL_TextBox8.Text = ("Orange")
                If ALL_TextBox8.Text = "ffff8000" Then ALL_TextBox8.Text = ("OrangeRed")
                If ALL_TextBox8.Text = "ff804000" Then ALL_TextBox8.Text = ("Brown")
                If ALL_TextBox8.Text = "ff80ff80" Then ALL_TextBox8.Text = ("Lime")
                If ALL_TextBox8.Text = "ff80ff00" Then ALL_TextBox8.Text = ("LightGreen")
                If ALL_TextBox8.Text = "ff004000" Then ALL_TextBox8.Text = ("Black")
                If ALL_TextBox8.Text = "ff808040" Then ALL_TextBox8.Text = ("Gray")
                If ALL_TextBox8.Text = "ff00ff80" Then ALL_TextBox8.Text = ("MediumSpringGreen")
                If ALL_TextBox8.Text = "ff00ff40" Then ALL_TextBox8.Text = ("Lime")
                If ALL_TextBox8.Text = "ff008040" Then ALL_TextBox8.Text = ("Teal")
                If ALL_TextBox8.Text = "ff004040" Then ALL_TextBox8.Text = ("Black")
                If ALL_TextBox8.Text = "ff80ffff" Then ALL_TextBox8.Text = ("Skyblue")
                If ALL_TextBox8.Text = "ff004080" Then ALL_TextBox8.Text = ("DarkBlue")
                If ALL_TextBox8.Text = "ff408080" Then ALL_TextBox8.Text = ("DarkOliveGreen")
                If ALL_TextBox8.Text = "ff0080ff" Then ALL_TextBox8.Text = ("Blue")
                If ALL_TextBox8.Text = "ff0080c0" Then ALL_TextBox8.Text = ("DeepSkyBlue")
                If ALL_TextBox8.Text = "ff8080ff" Then ALL_TextBox8.Text = ("RoyalBlue")
                If ALL_TextBox8.Text = "ff000000" Then ALL_TextBox8.Text = ("Black")
                If ALL_TextBox8.Text = "ff000040" Then ALL_TextBox8.Text = ("Black")
                If ALL_TextBox8.Text = "ffff80c0" Then ALL_TextBox8.Text = ("Pink")
                If ALL_TextBox8.Text = "ff8080c0" Then ALL_TextBox8.Text = ("MediumBlue")
                If ALL_TextBox8.Text = "ff800040" Then ALL_TextBox8.Text = ("Maroon")
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = ("Black")
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = ("Black")
                If ALL_TextBox8.Text = "ffff80ff" Then ALL_TextBox8.Text = ("Pink")
                If ALL_TextBox8.Text = "ffff0080" Then ALL_TextBox8.Text = ("Red")
                If ALL_TextBox8.Text = "ff8000ff" Then ALL_TextBox8.Text = ("Purple")
                If ALL_TextBox8.Text = "ff400080" Then ALL_TextBox8.Text = ("Purple")
                ' Runs after the table, so table entries take priority. Any name, mapped or not,
                ' that still fails IsKnownColor is replaced by QSLp_ColorName's result for the
                ' dialog colour, while colours picked by name pass unchanged.
                If Not Color.FromName(ALL_TextBox8.Text).IsKnownColor Then ALL_TextBox8.Text = QSLp_ColorName(ColorDialog1.Color)
                ' Queues a repaint so each box draws with the new background colour from
                ' ALL_TextBox8.
                Me.PictureBox10.Invalidate()
                Me.PictureBox11.Invalidate()
                Me.PictureBox12.Invalidate()
                Me.PictureBox13.Invalidate()
                Me.PictureBox14.Invalidate()
                Me.PictureBox15.Invalidate()
                Me.PictureBox16.Invalidate()
                Me.PictureBox17.Invalidate()
                Me.PictureBox20.Invalidate()
                Me.PictureBox21.Invalidate()
                Me.PictureBox22.Invalidate()
                Me.PictureBox23.Invalidate()
                Me.PictureBox24.Invalidate()
                Me.PictureBox25.Invalidate()
                Me.PictureBox26.Invalidate()
                Me.PictureBox27.Invalidate()
                Me.PictureBox28.Invalidate()
                Me.PictureBox29.Invalidate()
                Me.PictureBox30.Invalidate()
                Me.PictureBox31.Invalidate()
                Me.PictureBox32.Invalidate()
                Me.PictureBox34.Invalidate()
                Me.PictureBox35.Invalidate()
                Me.PictureBox36.Invalidate()
                Me.PictureBox37.Invalidate()
                Me.PictureBox38.Invalidate()
                Me.PictureBox39.Invalidate()
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
