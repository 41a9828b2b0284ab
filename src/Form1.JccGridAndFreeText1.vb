' Draws five draggable text panels (PictureBox34 to PictureBox38) that show the contents of linked
' text boxes in a chosen font and colours, using either a drop-shadow look or an outline look.
' Each Paint handler reads its settings from a group of controls: ALL_ controls for
' PictureBox34–37 and F1_ controls for PictureBox38. It draws the text, then measures it and
' resizes its own box to fit. PictureBox34 places PictureBox35 just to its right, and PictureBox36
' does the same for PictureBox37, so each pair moves together on the leader's next repaint.
' MouseMove handlers drag the leaders and PictureBox38, using grab offsets and position fields
' shared with the rest of the form, and checkboxes show or hide each pair together.
Partial Public Class Form1
    Inherits Form

    '------------------------------------------------
    'Pic3 选中 请使用 PictureBox15.Invalidate
    '生成照片 请使用 PictureBox14.Invalidate
    '------------------------------------------------
#Region "1.1.1.1.第1区(共6区)"
    Private Sub PictureBox34_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox34.Paint
        ' Each paint first stores PictureBox34's position in Pic34X/Pic34Y, the same fields the
        ' drag handler updates. It then puts PictureBox35 3 px past PictureBox34's right edge on
        ' the same top line. Example: PictureBox34 at (100, 50) and 123 wide places PictureBox35
        ' at (226, 50), so PictureBox35 follows PictureBox34 only when PictureBox34 repaints.
        Try
            '第1区面板,以照片形式设置
            Pic34X = PictureBox34.Location.X
            Pic34Y = PictureBox34.Location.Y

            '隐藏第2区 与第1区相一致
            PictureBox35.Location = New Point(Pic34X + PictureBox34.Width + 3, Pic34Y)

            '---------------------
            'FONT
            Dim FS As FontStyle '字体联合风格
            ' The style flags come from text boxes holding "True" or something else, compared as
            ' exact, case-sensitive strings. Starting from Regular, each Else branch only keeps
            ' its flag cleared. So "True","False","True" gives Bold Or Underline.
            FS = FontStyle.Regular '设置正常
            If ALL_TextBox4.Text = "True" Then
                FS = FS Or FontStyle.Bold '加粗
            Else
                FS = FS And Not FontStyle.Bold '取消
            End If
            If ALL_TextBox5.Text = "True" Then
                FS = FS Or FontStyle.Italic '斜体
            Else
                FS = FS And Not FontStyle.Italic '取消
            End If
            If ALL_TextBox6.Text = "True" Then
                FS = FS Or FontStyle.Underline   '下划线
            Else
                FS = FS And Not FontStyle.Underline '取消
            End If
            Dim F1Name As String = ALL_TextBox1.Text
            ' A size text that isn't a number, or a bad font size, throws here. The empty Catch
            ' then skips all drawing and resizing, so the box keeps its last size and shows
            ' nothing from this paint.
            Dim F1Size As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Using F As New Font(F1Name, F1Size, FS)
                ' Color.FromName on a name that isn't a known colour gives a colour whose ARGB
                ' parts are all zero, so text drawn with that brush is fully transparent.
                Using BP_Black As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '黑色
                    Using B_White As New SolidBrush(Color.FromName(ALL_TextBox8.Text)) '白色
                        '-----------------------------------------
                        '-----------------------------------------
                        If ALL_CheckBox2.Checked = False Then '信封
                            'PictureBox34外轮廓  (非空心)
                            Dim SX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '数字菜单
                            Dim SY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                            ' The hint is set on every paint because e.Graphics is a new object
                            ' for each Paint event, and anti-aliasing makes the layered copies
                            ' below blend at their edges.
                            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                            ' Shadow mode draws the text twice: first in the ALL_TextBox8 colour
                            ' at the origin, then in the ALL_TextBox3 colour moved by the two
                            ' up-down values. The second copy covers the first except for a rim.
                            ' Example: offsets 2 and 2 leave a 2 px band of the first colour along
                            ' the top and left edges.
                            e.Graphics.DrawString(TextBox33.Text, F, B_White, 0, 0) '文字 白色
                            e.Graphics.DrawString(TextBox33.Text, F, BP_Black, SX, SY) '文字 黑色
                        Else
                            'PictureBox34外轮廓  (空心)
                            Dim SX = 2
                            ' Outline mode fixes the base point at (2, 2), so outline copies
                            ' spread up to SX1 pixels left and up from it. With SX1 = 2 the copies
                            ' start at x = 0, right at the box edge.
                            Dim SY = 2
                            Using BP_Black_0 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) '空心颜色
                                ' NumericUpDown3 sets the outline spread (SX1). NumericUpDown4
                                ' (SY1) shifts the main text on both axes, so the X up-down value
                                ' isn't used for position in this branch.
                                Dim SX1 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '数字菜单
                                Dim SY1 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                                Using F_0 As New Font(F1Name, F1Size, FS) '空心
                                    ' The nested loops stamp the text in the outline colour at
                                    ' every whole-pixel offset in a square from -SX1 to SX1. That
                                    ' is (2*SX1+1)^2 draws: SX1 = 2 gives 25 copies, SX1 = 0 gives
                                    ' one copy under the text, and a negative SX1 makes both loops
                                    ' run zero times, so no outline is drawn.
                                    For i As Integer = -SX1 To SX1
                                        For j As Integer = -SX1 To SX1
                                            e.Graphics.DrawString(TextBox33.Text, F_0, BP_Black_0, SX + i, SY + j)
                                        Next
                                    Next
                                    ' The main text goes on top of the outline stamps at (2+SY1,
                                    ' 2+SY1). SY1 = 0 centres it on the square of copies; SY1 = 2
                                    ' with SX1 = 2 puts it at (4, 4), flush with the far edge of
                                    ' the outline.
                                    e.Graphics.DrawString(TextBox33.Text, F_0, BP_Black, SX + SY1, SY + SY1) '文字 黑色
                                End Using
                            End Using
                        End If
                        Using F2 As Font = New Font(F1Name, F1Size, FS)
                            ' The 580 x 580 bitmap exists only to get a Graphics object for
                            ' measuring. Nothing drawn on it reaches the screen, and all three
                            ' Using objects are disposed as soon as the size is set.
                            Using bmp As Bitmap = New Bitmap(580, 580) '定义一个绘图区域
                                Using sf As StringFormat = New StringFormat() ' stringformate类
                                    Dim FW As Integer = 580 ' 矩形框宽
                                    Using g As Graphics = Graphics.FromImage(bmp) ' 创建Graphics类
                                        g.DrawString(TextBox33.Text, F2, Brushes.Black, 0, 0, sf)
                                        ' The panel is sized from this measurement. It uses the text's style and wraps at
                                        ' FW = 580 px, and only the fixed 3 px margin below has to cover the
                                        ' shadow offset or the outline spread. Example: a measured 120.4 x 18.6 gives a
                                        ' 123 x 22 panel.
                                        Dim SZ As SizeF = g.MeasureString(TextBox33.Text, F2, FW, sf)
                                        PictureBox34.Width = CInt(SZ.Width + 3) '自适应宽度
                                        PictureBox34.Height = CInt(SZ.Height + 3) '自适应宽度
                                        ' After the resize, PictureBox14 is raised above
                                        ' PictureBox34 rather than the panel itself, so it stays
                                        ' on top even where the panel grows under it. The other
                                        ' panels raise themselves instead.
                                        PictureBox14.BringToFront() '生成键 置上
                                    End Using
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub
    '第1区面板位置,第2区同样
    Private Sub PictureBox34_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox34.MouseMove
        ' Dragging happens only while the left button is held. Moves with no button or another
        ' button leave the box where it is.
        If e.Button = Windows.Forms.MouseButtons.Left Then '按下左键
            Try
                '鼠标在整个窗体上的X pos1
                Dim pos1 As Point = Me.PointToClient(Cursor.Position)
                'PictureBox上的位置 pos2
                Dim pos2 As Size = PictureBox34_NewSize '预先记录鼠标在PictureBox中的位置，当然也可以是别的控件
                ' The new location is the cursor position in the form's client coordinates minus
                ' the grab offset in PictureBox34_NewSize. Example: cursor (300, 200) with offset
                ' (20, 10) gives (280, 190). This lines up only while the box's parent uses the
                ' form's client coordinates.
                Dim c As PictureBox = CType(sender, PictureBox)
                c.Location = pos1 - pos2
                ' Storing the position keeps Pic34X/Pic34Y in step during the drag. PictureBox35
                ' doesn't move here; it is repositioned in PictureBox34's Paint handler.
                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The checkbox shows or hides PictureBox34 and PictureBox35 as one unit, and colours its own
    ''' label red while they are shown.
    ''' </summary>
    Private Sub Jcc_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Jcc_CheckBox1.CheckedChanged
        Try
            Dim KC As String = Jcc_CheckBox1.Checked
            If KC = "" Then '防止启动时没有值时报错
                Jcc_CheckBox1.Checked = True
            End If
            If Jcc_CheckBox1.Checked = True Then
                PictureBox34.Visible = True
                PictureBox35.Visible = True
                Jcc_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox34.Visible = False
                PictureBox35.Visible = False
                Jcc_CheckBox1.ForeColor = Color.Black
            End If
            ' Both boxes are invalidated whichever way the box was toggled, so a newly shown pair
            ' paints at once with the current text and settings.
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
        Catch ex As Exception
            ' On any error the pair is forced back to shown. Setting Checked inside this handler
            ' raises CheckedChanged again if the value actually changes.
            Jcc_CheckBox1.Checked = True
            PictureBox34.Visible = True
            PictureBox35.Visible = True
            Jcc_CheckBox1.ForeColor = Color.Red
        End Try
    End Sub

    Private Sub TextBox26_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox26.KeyUp
        ' KeyUp fires once per released key, so a repaint of PictureBox1 is requested after each
        ' keystroke but not when the text changes without a key, such as a mouse paste.
        PictureBox1.Invalidate() '第2区推荐 请使用 PictureBox1.Invalidate
    End Sub
    Private Sub TextBox26_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox26.MouseClick
        ' Selecting everything on click lets the next keystroke replace the whole entry instead of
        ' inserting at the caret.
        TextBox26.SelectAll()
    End Sub
#End Region

#Region "1.1.2.第1区画面板(2/3) Name ZQMC"
    ''' <summary>
    ''' The text typed here is what PictureBox34 draws. The key-up repaint goes to PictureBox1 only.
    ''' </summary>
    Private Sub TextBox33_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox33.KeyUp
        PictureBox1.Invalidate() '第2区推荐 请使用 PictureBox1.Invalidate
    End Sub

    Private Sub TextBox33_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox33.MouseClick
        TextBox33.SelectAll()
    End Sub
#End Region

#Region "1.2.第2区(共3区)局域,联系方式"
    ''' <summary>
    ''' Works the same as PictureBox34's Paint but draws TextBox26 and doesn't store or set any
    ''' location, because PictureBox34's Paint places this box. After resizing, it raises itself to
    ''' the front.
    ''' </summary>
    Private Sub PictureBox35_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox35.Paint
        Try
            '---------------------
            'FONT
            Dim FS As FontStyle '字体联合风格
            FS = FontStyle.Regular '设置正常
            If ALL_TextBox4.Text = "True" Then
                FS = FS Or FontStyle.Bold '加粗
            Else
                FS = FS And Not FontStyle.Bold '取消
            End If
            If ALL_TextBox5.Text = "True" Then
                FS = FS Or FontStyle.Italic '斜体
            Else
                FS = FS And Not FontStyle.Italic '取消
            End If
            If ALL_TextBox6.Text = "True" Then
                FS = FS Or FontStyle.Underline   '下划线
            Else
                FS = FS And Not FontStyle.Underline '取消
            End If
            Dim F1Name As String = ALL_TextBox1.Text
            Dim F1Size As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Using F As New Font(F1Name, F1Size, FS)
                Using BP_Black As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '黑色
                    Using B_White As New SolidBrush(Color.FromName(ALL_TextBox8.Text)) '白色
                        '-----------------------------------------
                        '-----------------------------------------
                        If ALL_CheckBox2.Checked = False Then '信封
                            'PictureBox34外轮廓  (非空心)
                            Dim SX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '数字菜单
                            ' The shadow offsets come from the same ALL_NumericUpDown1/2 as
                            ' PictureBox34, so the pair always has matching shadows.
                            Dim SY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                            e.Graphics.DrawString(TextBox26.Text, F, B_White, 0, 0) '文字 白色
                            e.Graphics.DrawString(TextBox26.Text, F, BP_Black, SX, SY) '文字 黑色
                        Else
                            'PictureBox34外轮廓  (空心)
                            Dim SX = 2
                            Dim SY = 2
                            Using BP_Black_0 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) '空心颜色
                                Dim SX1 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '数字菜单
                                Dim SY1 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                                Using F_0 As New Font(F1Name, F1Size, FS) '空心
                                    For i As Integer = -SX1 To SX1
                                        For j As Integer = -SX1 To SX1
                                            e.Graphics.DrawString(TextBox26.Text, F_0, BP_Black_0, SX + i, SY + j)
                                        Next
                                    Next
                                    e.Graphics.DrawString(TextBox26.Text, F_0, BP_Black, SX + SY1, SY + SY1) '文字 黑色
                                End Using
                            End Using
                        End If
                        Using F2 As Font = New Font(F1Name, F1Size, FS)
                            Using bmp As Bitmap = New Bitmap(580, 580) '定义一个绘图区域
                                Using sf As StringFormat = New StringFormat() ' stringformate类
                                    Dim FW As Integer = 580 ' 矩形框宽
                                    Using g As Graphics = Graphics.FromImage(bmp) ' 创建Graphics类
                                        g.DrawString(TextBox26.Text, F2, Brushes.Black, 0, 0, sf)
                                        ' Measuring with the shared ALL_ font settings but this
                                        ' box's own text lets the pair have different widths while
                                        ' PictureBox34's paint keeps them 3 px apart.
                                        Dim SZ As SizeF = g.MeasureString(TextBox26.Text, F2, FW, sf)
                                        PictureBox35.Width = CInt(SZ.Width + 3) '自适应宽度
                                        PictureBox35.Height = CInt(SZ.Height + 3) '自适应宽度
                                        PictureBox35.BringToFront()
                                    End Using
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "1.2.第3区(共3区)局域,联系方式"
    Private Sub PictureBox36_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox36.Paint
        ' PictureBox36 leads the second pair: it stores its position in Pic36X/Pic36Y and places
        ' PictureBox37 3 px past its right edge before drawing TextBox124 with the shared ALL_
        ' settings.
        Try
            '第10区面板,以照片形式设置
            Pic36X = PictureBox36.Location.X
            Pic36Y = PictureBox36.Location.Y

            '隐藏第11区 与第10区相一致
            PictureBox37.Location = New Point(Pic36X + PictureBox36.Width + 3, Pic36Y)

            '---------------------
            'FONT
            Dim FS As FontStyle '字体联合风格
            FS = FontStyle.Regular '设置正常
            If ALL_TextBox4.Text = "True" Then
                FS = FS Or FontStyle.Bold '加粗
            Else
                FS = FS And Not FontStyle.Bold '取消
            End If
            If ALL_TextBox5.Text = "True" Then
                FS = FS Or FontStyle.Italic '斜体
            Else
                FS = FS And Not FontStyle.Italic '取消
            End If
            If ALL_TextBox6.Text = "True" Then
                FS = FS Or FontStyle.Underline   '下划线
            Else
                FS = FS And Not FontStyle.Underline '取消
            End If
            Dim F1Name As String = ALL_TextBox1.Text
            Dim F1Size As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Using F As New Font(F1Name, F1Size, FS)
                Using BP_Black As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '黑色
                    Using B_White As New SolidBrush(Color.FromName(ALL_TextBox8.Text)) '白色
                        '-----------------------------------------
                        '-----------------------------------------
                        If ALL_CheckBox2.Checked = False Then '信封
                            'PictureBox34外轮廓  (非空心)
                            Dim SX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '数字菜单
                            Dim SY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                            ' PictureBox36 draws TextBox124, not the TextBox27 handled in this
                            ' region, so edits to TextBox124 change this panel's content and size.
                            e.Graphics.DrawString(TextBox124.Text, F, B_White, 0, 0) '文字 白色
                            e.Graphics.DrawString(TextBox124.Text, F, BP_Black, SX, SY) '文字 黑色
                        Else
                            'PictureBox34外轮廓  (空心)
                            Dim SX = 2
                            Dim SY = 2
                            Using BP_Black_0 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) '空心颜色
                                Dim SX1 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '数字菜单
                                Dim SY1 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                                Using F_0 As New Font(F1Name, F1Size, FS) '空心
                                    For i As Integer = -SX1 To SX1
                                        For j As Integer = -SX1 To SX1
                                            e.Graphics.DrawString(TextBox124.Text, F_0, BP_Black_0, SX + i, SY + j)
                                        Next
                                    Next
                                    e.Graphics.DrawString(TextBox124.Text, F_0, BP_Black, SX + SY1, SY + SY1) '文字 黑色
                                End Using
                            End Using
                        End If
                        Using F2 As Font = New Font(F1Name, F1Size, FS)
                            Using bmp As Bitmap = New Bitmap(580, 580) '定义一个绘图区域
                                Using sf As StringFormat = New StringFormat() ' stringformate类
                                    Dim FW As Integer = 580 ' 矩形框宽
                                    Using g As Graphics = Graphics.FromImage(bmp) ' 创建Graphics类
                                        g.DrawString(TextBox124.Text, F2, Brushes.Black, 0, 0, sf)
                                        Dim SZ As SizeF = g.MeasureString(TextBox124.Text, F2, FW, sf)
                                        PictureBox36.Width = CInt(SZ.Width + 3) '自适应宽度
                                        PictureBox36.Height = CInt(SZ.Height + 3) '自适应宽度
                                        PictureBox36.BringToFront()
                                    End Using
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follower of PictureBox36. It draws TextBox27 with the ALL_ settings, resizes itself and
    ''' raises itself to the front, but never sets its own location.
    ''' </summary>
    Private Sub PictureBox37_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox37.Paint
        Try
            '---------------------
            'FONT
            Dim FS As FontStyle '字体联合风格
            FS = FontStyle.Regular '设置正常
            If ALL_TextBox4.Text = "True" Then
                FS = FS Or FontStyle.Bold '加粗
            Else
                FS = FS And Not FontStyle.Bold '取消
            End If
            If ALL_TextBox5.Text = "True" Then
                FS = FS Or FontStyle.Italic '斜体
            Else
                FS = FS And Not FontStyle.Italic '取消
            End If
            If ALL_TextBox6.Text = "True" Then
                FS = FS Or FontStyle.Underline   '下划线
            Else
                FS = FS And Not FontStyle.Underline '取消
            End If
            Dim F1Name As String = ALL_TextBox1.Text
            Dim F1Size As Single = Convert.ToSingle(ALL_TextBox2.Text)
            Using F As New Font(F1Name, F1Size, FS)
                Using BP_Black As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '黑色
                    Using B_White As New SolidBrush(Color.FromName(ALL_TextBox8.Text)) '白色
                        '-----------------------------------------
                        '-----------------------------------------
                        If ALL_CheckBox2.Checked = False Then '信封
                            'PictureBox34外轮廓  (非空心)
                            Dim SX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '数字菜单
                            Dim SY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                            e.Graphics.DrawString(TextBox27.Text, F, B_White, 0, 0) '文字 白色
                            e.Graphics.DrawString(TextBox27.Text, F, BP_Black, SX, SY) '文字 黑色
                        Else
                            'PictureBox34外轮廓  (空心)
                            Dim SX = 2
                            Dim SY = 2
                            Using BP_Black_0 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) '空心颜色
                                Dim SX1 As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '数字菜单
                                Dim SY1 As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                                Using F_0 As New Font(F1Name, F1Size, FS) '空心
                                    For i As Integer = -SX1 To SX1
                                        For j As Integer = -SX1 To SX1
                                            e.Graphics.DrawString(TextBox27.Text, F_0, BP_Black_0, SX + i, SY + j)
                                        Next
                                    Next
                                    ' The main text lands at (2+SY1, 2+SY1) as in the other
                                    ' panels, so all four ALL_ panels shift together when
                                    ' NumericUpDown4 changes.
                                    e.Graphics.DrawString(TextBox27.Text, F_0, BP_Black, SX + SY1, SY + SY1) '文字 黑色
                                End Using
                            End Using
                        End If
                        Using F2 As Font = New Font(F1Name, F1Size, FS)
                            Using bmp As Bitmap = New Bitmap(580, 580) '定义一个绘图区域
                                Using sf As StringFormat = New StringFormat() ' stringformate类
                                    Dim FW As Integer = 580 ' 矩形框宽
                                    Using g As Graphics = Graphics.FromImage(bmp) ' 创建Graphics类
                                        g.DrawString(TextBox27.Text, F2, Brushes.Black, 0, 0, sf)
                                        Dim SZ As SizeF = g.MeasureString(TextBox27.Text, F2, FW, sf)
                                        PictureBox37.Width = CInt(SZ.Width + 3) '自适应宽度
                                        PictureBox37.Height = CInt(SZ.Height + 3) '自适应宽度
                                        PictureBox37.BringToFront()
                                    End Using
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    '第2区面板位置,第3区同样
    Private Sub PictureBox36_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox36.MouseMove
        ' Same drag rule as PictureBox34, using the grab offset in PictureBox36_NewSize.
        ' PictureBox37 catches up on PictureBox36's next repaint.
        If e.Button = Windows.Forms.MouseButtons.Left Then '按下左键
            Try
                '鼠标在整个窗体上的X pos1
                Dim pos1 As Point = Me.PointToClient(Cursor.Position)
                'PictureBox上的位置 pos2
                Dim pos2 As Size = PictureBox36_NewSize '预先记录鼠标在PictureBox中的位置，当然也可以是别的控件
                Dim c As PictureBox = CType(sender, PictureBox)
                ' Only PictureBox36 is wired to this handler, so sender is always that box and the
                ' cast holds.
                c.Location = pos1 - pos2
                Pic36X = PictureBox36.Location.X
                Pic36Y = PictureBox36.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides PictureBox36 and PictureBox37 together, with a red label while they are
    ''' shown.
    ''' </summary>
    Private Sub GL_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles GL_CheckBox1.CheckedChanged
        Try
            Dim KC As String = GL_CheckBox1.Checked
            If KC = "" Then '防止启动时没有值时报错
                GL_CheckBox1.Checked = True
            End If
            If GL_CheckBox1.Checked = True Then
                PictureBox36.Visible = True
                PictureBox37.Visible = True
                GL_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox36.Visible = False
                PictureBox37.Visible = False
                GL_CheckBox1.ForeColor = Color.Black
            End If
            PictureBox36.Invalidate()
            PictureBox37.Invalidate()
        Catch ex As Exception
            ' Unlike Jcc_CheckBox1, an error here forces the pair hidden and the box unchecked,
            ' and that change can raise CheckedChanged again.
            GL_CheckBox1.Checked = False
            PictureBox36.Visible = False
            PictureBox37.Visible = False
            GL_CheckBox1.ForeColor = Color.Black
        End Try
    End Sub

    ''' <summary>
    ''' TextBox27 feeds PictureBox37, yet each key release here repaints PictureBox1.
    ''' </summary>
    Private Sub TextBox27_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox27.KeyUp
        PictureBox1.Invalidate() '第2区推荐 请使用 PictureBox1.Invalidate
    End Sub

    Private Sub TextBox27_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox27.MouseClick
        TextBox27.SelectAll()
    End Sub
#End Region

#Region "1.5.第3区 自由文本 1/3"
    ''' <summary>
    ''' The free-text panel has its own F1_ group of font, colour, effect and offset controls, so it
    ''' can be styled separately from the four ALL_ panels. It draws Free_TextBox1 and has no
    ''' partner box to place.
    ''' </summary>
    Private Sub PictureBox38_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox38.Paint
        Try
            '---------------------
            'FONT
            Dim FS As FontStyle '字体联合风格
            FS = FontStyle.Regular '设置正常
            ' The same "True" string test as the ALL_ panels, read from F1_TextBox4–6.
            If F1_TextBox4.Text = "True" Then
                FS = FS Or FontStyle.Bold '加粗
            Else
                FS = FS And Not FontStyle.Bold '取消
            End If
            If F1_TextBox5.Text = "True" Then
                FS = FS Or FontStyle.Italic '斜体
            Else
                FS = FS And Not FontStyle.Italic '取消
            End If
            If F1_TextBox6.Text = "True" Then
                FS = FS Or FontStyle.Underline   '下划线
            Else
                FS = FS And Not FontStyle.Underline '取消
            End If
            Dim F1Name As String = F1_TextBox1.Text
            Dim F1Size As Single = Convert.ToSingle(F1_TextBox2.Text)
            Using F As New Font(F1Name, F1Size, FS)
                Using BP_Black As New SolidBrush(Color.FromName(F1_TextBox3.Text)) '黑色
                    Using B_White As New SolidBrush(Color.FromName(F1_TextBox8.Text)) '白色
                        '-----------------------------------------
                        '-----------------------------------------
                        If F1_CheckBox2.Checked = False Then '信封
                            'PictureBox34外轮廓  (非空心)
                            Dim SX As Integer = Convert.ToInt32(F1_NumericUpDown1.Value) '数字菜单
                            Dim SY As Integer = Convert.ToInt32(F1_NumericUpDown2.Value)
                            e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                            e.Graphics.DrawString(Free_TextBox1.Text, F, B_White, 0, 0) '文字 白色
                            e.Graphics.DrawString(Free_TextBox1.Text, F, BP_Black, SX, SY) '文字 黑色
                        Else
                            'PictureBox34外轮廓  (空心)
                            Dim SX = 2
                            Dim SY = 2
                            ' The outline colour comes from F1_TextBox9 and the spread and shift
                            ' from F1_NumericUpDown3/4, all independent of the ALL_ outline
                            ' settings.
                            Using BP_Black_0 As New SolidBrush(Color.FromName(F1_TextBox9.Text)) '空心颜色
                                Dim SX1 As Integer = Convert.ToInt32(F1_NumericUpDown3.Value) '数字菜单
                                Dim SY1 As Integer = Convert.ToInt32(F1_NumericUpDown4.Value)
                                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '抗拒齿
                                Using F_0 As New Font(F1Name, F1Size, FS) '空心
                                    For i As Integer = -SX1 To SX1
                                        For j As Integer = -SX1 To SX1
                                            e.Graphics.DrawString(Free_TextBox1.Text, F_0, BP_Black_0, SX + i, SY + j)
                                        Next
                                    Next
                                    e.Graphics.DrawString(Free_TextBox1.Text, F_0, BP_Black, SX + SY1, SY + SY1) '文字 黑色
                                End Using
                            End Using
                        End If
                        Using F2 As Font = New Font(F1Name, F1Size, FS)
                            Using bmp As Bitmap = New Bitmap(580, 580) '定义一个绘图区域
                                Using sf As StringFormat = New StringFormat() ' stringformate类
                                    Dim FW As Integer = 580 ' 矩形框宽
                                    Using g As Graphics = Graphics.FromImage(bmp) ' 创建Graphics类
                                        g.DrawString(Free_TextBox1.Text, F2, Brushes.Black, 0, 0, sf)
                                        ' The size is measured with the same font and the same 580
                                        ' px wrap width as the other panels. Text that wraps past
                                        ' 580 px grows the box taller, not wider.
                                        Dim SZ As SizeF = g.MeasureString(Free_TextBox1.Text, F2, FW, sf)
                                        PictureBox38.Width = CInt(SZ.Width + 3) '自适应宽度
                                        PictureBox38.Height = CInt(SZ.Height + 3) '自适应宽度
                                        PictureBox38.BringToFront()
                                    End Using
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    '第2区面板位置,第3区同样
    Private Sub PictureBox38_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox38.MouseMove
        ' Drags PictureBox38 by the grab offset in PictureBox38_NewSize and stores the result in
        ' Pic38X/Pic38Y.
        If e.Button = Windows.Forms.MouseButtons.Left Then '按下左键
            Try
                '鼠标在整个窗体上的X pos1
                Dim pos1 As Point = Me.PointToClient(Cursor.Position)
                'PictureBox上的位置 pos2
                Dim pos2 As Size = PictureBox38_NewSize '预先记录鼠标在PictureBox中的位置，当然也可以是别的控件
                Dim c As PictureBox = CType(sender, PictureBox)
                c.Location = pos1 - pos2
                Pic38X = PictureBox38.Location.X
                Pic38Y = PictureBox38.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause is attached, so this runs only when AddHandler wires it to an event.
    ''' </summary>
    Private Sub Pic38a_Click(sender As Object, e As EventArgs)
        ' SelectedIndex counts from zero, so 2 opens the third tab. It throws
        ' ArgumentOutOfRangeException if TabControl1 has fewer than three pages, before GroupBox30
        ' is turned pink.
        TabControl1.SelectedIndex = 2 '选择第3页
        GroupBox30.BackColor = Color.Pink
    End Sub
#End Region

End Class
