' Runs the option check boxes of the card layout screen and the helpers they use to size the card,
' place the frame and load the JARL boxes. CheckBox8 and CheckBox9 are an either-or pair that
' places the second picture box of each pair. CheckBox13 and CheckBox14 are an either-or pair for
' landscape or portrait, both handled by QSLp_Tate_Yoko_SET. CheckBox17 moves PictureBox47 and the
' picture boxes to the frame style that QsoWakuPo picks, and it ticks CheckBox8 or CheckBox9, so
' their handlers run in the middle of its layout. The form-level Pic..X/Pic..Y and QsoWaku fields
' are shared between these handlers and the rest of the form.
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stacked layout: each partner box (13, 15, 17, 21, 23) takes its lead box's X and sits 30 px
    ''' below it, e.g. PictureBox12 at (40,100) puts PictureBox13 at (40,130). The red colour marks
    ''' this option and its two labels as the active ones.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged

        ' Only ticking the box sets the stacked layout. Clearing CheckBox9 then raises its
        ' handler, which leaves this box ticked because CheckBox9 is no longer ticked.
        If CheckBox8.Checked = False Then Exit Sub
        CheckBox9.Checked = False

        Try
            CheckBox8.ForeColor = Color.Red
            Label61.ForeColor = Color.Red
            Label62.ForeColor = Color.Red
            CheckBox9.ForeColor = Color.Black
            Label63.ForeColor = Color.Black
            Label66.ForeColor = Color.Black

            ' The partner follows the lead box only where it stands now. If PictureBox12 and the
            ' others move later, the partners stay behind until this handler runs again. The
            ' Pic..X/Pic..Y fields keep the last positions read.
            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y
            PictureBox13.Location = New Point(Pic12X, Pic12Y + 30)
            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y
            PictureBox15.Location = New Point(Pic14X, Pic14Y + 30)
            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y
            PictureBox17.Location = New Point(Pic16X, Pic16Y + 30)
            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y
            PictureBox21.Location = New Point(Pic20X, Pic20Y + 30)
            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y
            PictureBox23.Location = New Point(Pic22X, Pic22Y + 30)
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox8.CheckedChanged " + vbNewLine + "Error:" + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Side-by-side layout: each partner box keeps its lead box's Y and starts 3 px past the lead
    ''' box's right edge.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged

        ' Only ticking the box sets the side-by-side layout. Clearing CheckBox8 then raises its
        ' handler, which leaves this box ticked because CheckBox8 is no longer ticked.
        If CheckBox9.Checked = False Then Exit Sub
        CheckBox8.Checked = False
        Try
            CheckBox9.ForeColor = Color.Red
            Label63.ForeColor = Color.Red
            Label66.ForeColor = Color.Red
            CheckBox8.ForeColor = Color.Black
            Label61.ForeColor = Color.Black
            Label62.ForeColor = Color.Black

            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y
            ' Example: PictureBox12 at (40,100) with width 80 puts PictureBox13 at (123,100).
            PictureBox13.Location = New Point(Pic12X + PictureBox12.Width + 3, Pic12Y)
            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y
            PictureBox15.Location = New Point(Pic14X + PictureBox14.Width + 3, Pic14Y)
            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y
            PictureBox17.Location = New Point(Pic16X + PictureBox16.Width + 3, Pic16Y)
            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y
            PictureBox21.Location = New Point(Pic20X + PictureBox20.Width + 3, Pic20Y)
            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y
            PictureBox23.Location = New Point(Pic22X + PictureBox22.Width + 3, Pic22Y)

        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox9.CheckedChanged " + vbNewLine + "Error:" + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors the DX toggle onto Qth_CheckBox3: checked state, "DX - ON"/"DX - OFF" text, and red
    ''' or black colour. Changing Qth_CheckBox3.Checked raises that box's own CheckedChanged event
    ''' when its state actually changes.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Try
            Dim STR As String = CheckBox11.Checked
            If STR = "" Then
                CheckBox11.Checked = False
            End If
            If CheckBox11.Checked Then
                Qth_CheckBox3.Checked = True
                CheckBox11.Text = "DX - ON"
                CheckBox11.ForeColor = Color.Red
                Qth_CheckBox3.Text = "DX - ON"
                Qth_CheckBox3.ForeColor = Color.Red
            Else
                Qth_CheckBox3.Checked = False
                CheckBox11.Text = "DX - OFF"
                CheckBox11.ForeColor = Color.Black
                Qth_CheckBox3.Text = "DX - OFF"
                Qth_CheckBox3.ForeColor = Color.Black
            End If
        Catch ex As Exception
            ' Any failure leaves both boxes in the OFF state. Clearing CheckBox11 here re-enters
            ' this handler when the box was ticked.
            CheckBox11.Checked = False
            Qth_CheckBox3.Checked = False
            CheckBox11.Text = "DX - OFF"
            CheckBox11.ForeColor = Color.Black
            Qth_CheckBox3.Text = "DX - OFF"
            Qth_CheckBox3.ForeColor = Color.Black
        End Try
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        Try
            ' Only a ticked box clears the other, so the other's handler, run by that change,
            ' leaves this one ticked. QSLp_Tate_Yoko_SET then runs twice for one click.
            If CheckBox13.Checked = True Then CheckBox14.Checked = False
            ' This call runs on untick too, so a card with both boxes cleared still gets resized.
            ' QSLp_Tate_Yoko_SET then takes its landscape branch.
            QSLp_Tate_Yoko_SET()
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox13.CheckedChanged " + vbNewLine + "Error:" + ex.Message)
        End Try

    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        Try
            If CheckBox14.Checked = True Then CheckBox13.Checked = False
            QSLp_Tate_Yoko_SET()
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox14.CheckedChanged " + vbNewLine + "Error:" + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Frame toggle. When ticked, ComboBox3 takes the stored style index (0 to 5 for styles A to
    ''' F). Missing values for the styles are then defaulted: a negative X or Y, an F of 0, an empty
    ''' colour. For the chosen style, its values go into TextBox161/160/162/213 and its letter into
    ''' TextBox215. PictureBox47 moves to the style's (X,Y), and PictureBox10, 12, 14, 16, 20 and 22
    ''' are placed at offsets from that point.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        Try
            Dim STDDS1 As String = CheckBox17.Checked
            If STDDS1 = "" Then
                CheckBox17.Checked = False
            End If
            If CheckBox17.Checked Then
                CheckBox17.Text = "ON"
                CheckBox17.ForeColor = Color.Red
                If TextBox213.Text = "" Then
                    TextBox213.Text = "Red"
                End If
                ' An index outside ComboBox3's item range throws. The Catch block then falls back
                ' to style A at (50,50).
                ComboBox3.SelectedIndex = QsoWakuPo
                If ComboBox3.SelectedIndex = 0 Then
                    ' Style A is defaulted only when it is the selected style. Styles B to F below
                    ' are defaulted on every tick, whatever is selected.
                    If QsoWakuX_A < 0 Then
                        QsoWakuX_A = 50
                    End If
                    If QsoWakuY_A < 0 Then
                        QsoWakuY_A = 50
                    End If
                    If QsoWakuF_A = 0 Then
                        QsoWakuF_A = 2
                    End If
                    If QsoWakuColor_A = "" Then
                        QsoWakuColor_A = "Red"
                    End If
                    TextBox161.Text = QsoWakuX_A
                    TextBox160.Text = QsoWakuY_A
                    TextBox162.Text = QsoWakuF_A
                    TextBox213.Text = QsoWakuColor_A
                    ' The text box's background previews the colour named in its text.
                    TextBox213.BackColor = Color.FromName(TextBox213.Text)
                    TextBox215.Text = "A"

                    Pic47X = QsoWakuX_A
                    Pic47Y = QsoWakuY_A
                    PictureBox47.Location = New Point(Pic47X, Pic47Y)

                    ' Styles A, B, E and F use the stacked layout, and C and D the side-by-side
                    ' one. Ticking raises CheckBox8's handler, which places the partners from
                    ' where PictureBox12 and the others stand at that moment, before the lines
                    ' below move them. If CheckBox8 is already ticked, no event is raised and its
                    ' handler does not run.
                    CheckBox8.Checked = True
                    CheckBox9.Checked = False

                    PictureBox10.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 5)
                    ' Style A: one row 34 px below the frame top (20+10+4). Example: frame at
                    ' (50,50) puts PictureBox14 at (180,84), PictureBox16 at (270,84),
                    ' PictureBox20 at (350,84) and PictureBox22 at (460,84).
                    PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + (20 + 10 + 4))
                    PictureBox14.Location = New Point(Pic47X + (80 + 50), Pic47Y + (20 + 10 + 4))
                    PictureBox16.Location = New Point(Pic47X + (80 + 50 + 90), Pic47Y + (20 + 10 + 4))
                    PictureBox20.Location = New Point(Pic47X + (80 + 50 + 90 + 80), Pic47Y + (20 + 10 + 4))
                    PictureBox22.Location = New Point(Pic47X + (80 + 50 + 90 + 80 + 110), Pic47Y + (20 + 10 + 4))
                End If
                If QsoWakuX_B < 0 Then
                    QsoWakuX_B = 50
                End If
                If QsoWakuY_B < 0 Then
                    QsoWakuY_B = 50
                End If
                If QsoWakuF_B = 0 Then
                    QsoWakuF_B = 2
                End If
                If QsoWakuColor_B = "" Then
                    QsoWakuColor_B = "Red"
                End If
                If ComboBox3.SelectedIndex = 1 Then
                    TextBox161.Text = QsoWakuX_B
                    TextBox160.Text = QsoWakuY_B
                    TextBox162.Text = QsoWakuF_B
                    TextBox213.Text = QsoWakuColor_B
                    TextBox213.BackColor = Color.FromName(TextBox213.Text)
                    TextBox215.Text = "B"

                    Pic47X = QsoWakuX_B
                    Pic47Y = QsoWakuY_B
                    PictureBox47.Location = New Point(Pic47X, Pic47Y)

                    CheckBox8.Checked = True
                    CheckBox9.Checked = False

                    ' Style B: PictureBox10 sits 25 px above the frame top. The row uses the same
                    ' X offsets as style A, at the vertical offset THW_ALL.
                    PictureBox10.Location = New Point(Pic47X + 5, Pic47Y - 25)
                    PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + THW_ALL)
                    PictureBox14.Location = New Point(Pic47X + (80 + 50), Pic47Y + THW_ALL)
                    PictureBox16.Location = New Point(Pic47X + (80 + 50 + 90), Pic47Y + THW_ALL)
                    PictureBox20.Location = New Point(Pic47X + (80 + 50 + 90 + 80), Pic47Y + THW_ALL)
                    PictureBox22.Location = New Point(Pic47X + (80 + 50 + 90 + 80 + 110), Pic47Y + THW_ALL)
                End If
                If QsoWakuX_C < 0 Then
                    QsoWakuX_C = 50
                End If
                If QsoWakuY_C < 0 Then
                    QsoWakuY_C = 50
                End If
                If QsoWakuF_C = 0 Then
                    QsoWakuF_C = 2
                End If
                If QsoWakuColor_C = "" Then
                    QsoWakuColor_C = "Red"
                End If
                If ComboBox3.SelectedIndex = 2 Then
                    TextBox161.Text = QsoWakuX_C
                    TextBox160.Text = QsoWakuY_C
                    TextBox162.Text = QsoWakuF_C
                    TextBox213.Text = QsoWakuColor_C
                    TextBox213.BackColor = Color.FromName(TextBox213.Text)
                    TextBox215.Text = "C"

                    Pic47X = QsoWakuX_C
                    Pic47Y = QsoWakuY_C
                    PictureBox47.Location = New Point(Pic47X, Pic47Y)

                    CheckBox9.Checked = True
                    CheckBox8.Checked = False

                    ' Style C: one column at X + THW_TEISEI. The rows are 30 px apart from 45 to
                    ' 165, and PictureBox10 and PictureBox16 take their rows from the THW_ fields.
                    PictureBox10.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + THW_ALL)
                    PictureBox12.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 45)
                    PictureBox14.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 75)
                    PictureBox16.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + THW_Get_MY)
                    PictureBox20.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 135)
                    PictureBox22.Location = New Point(Pic47X + THW_TEISEI, Pic47Y + 165)

                End If

                If QsoWakuX_D < 0 Then
                    QsoWakuX_D = 50
                End If
                If QsoWakuY_D < 0 Then
                    QsoWakuY_D = 50
                End If
                If QsoWakuF_D = 0 Then
                    QsoWakuF_D = 2
                End If
                If QsoWakuColor_D = "" Then
                    QsoWakuColor_D = "Red"
                End If
                If ComboBox3.SelectedIndex = 3 Then
                    TextBox161.Text = QsoWakuX_D
                    TextBox160.Text = QsoWakuY_D
                    TextBox162.Text = QsoWakuF_D
                    TextBox213.Text = QsoWakuColor_D
                    TextBox213.BackColor = Color.FromName(TextBox213.Text)
                    TextBox215.Text = "D"

                    Pic47X = QsoWakuX_D
                    Pic47Y = QsoWakuY_D
                    PictureBox47.Location = New Point(Pic47X, Pic47Y)

                    CheckBox9.Checked = True
                    CheckBox8.Checked = False

                    PictureBox10.Location = New Point(Pic47X + THW_QSL, Pic47Y + THW_ALL)

                    ' Style D: the same rows as style C, but each box has its own X offset, e.g.
                    ' PictureBox12 at X+38 and PictureBox14 at X+41.
                    PictureBox12.Location = New Point(Pic47X + 33 + 5, Pic47Y + 45)
                    PictureBox14.Location = New Point(Pic47X + 41, Pic47Y + 75)
                    PictureBox16.Location = New Point(Pic47X + 56, Pic47Y + THW_Get_MY)
                    PictureBox20.Location = New Point(Pic47X + 35, Pic47Y + 135)
                    PictureBox22.Location = New Point(Pic47X + THW_ALL, Pic47Y + 165)
                End If

                If QsoWakuX_E < 0 Then
                    QsoWakuX_E = 50
                End If
                If QsoWakuY_E < 0 Then
                    QsoWakuY_E = 50
                End If
                If QsoWakuF_E = 0 Then
                    QsoWakuF_E = 2
                End If
                If QsoWakuColor_E = "" Then
                    QsoWakuColor_E = "Red"
                End If
                If ComboBox3.SelectedIndex = 4 Then
                    TextBox161.Text = QsoWakuX_E
                    TextBox160.Text = QsoWakuY_E
                    TextBox162.Text = QsoWakuF_E
                    TextBox213.Text = QsoWakuColor_E
                    TextBox213.BackColor = Color.FromName(TextBox213.Text)
                    TextBox215.Text = "E"

                    Pic47X = QsoWakuX_E
                    Pic47Y = QsoWakuY_E
                    PictureBox47.Location = New Point(Pic47X, Pic47Y)

                    CheckBox8.Checked = True
                    CheckBox9.Checked = False

                    PictureBox10.Location = New Point(Pic47X + 30, Pic47Y + THW_QSL)
                    ' Style E: one row 43 px below the frame top (20+10+4+5+1+3), with X offsets
                    ' 133, 245, 330 and 430. Example: frame at (50,50) puts PictureBox14 at
                    ' (183,93) and PictureBox22 at (480,93).
                    PictureBox12.Location = New Point(Pic47X + THW_PTTONOFF, Pic47Y + (20 + 10 + 4 + 5 + 1 + 3))
                    PictureBox14.Location = New Point(Pic47X + (88 + 45), Pic47Y + (20 + 10 + 4 + 5 + 1 + 3))
                    PictureBox16.Location = New Point(Pic47X + (88 + 45) + 112, Pic47Y + (20 + 10 + 4 + 5 + 1 + 3))
                    PictureBox20.Location = New Point(Pic47X + (88 + 45) + 112 + 85, Pic47Y + (20 + 10 + 4 + 5 + 1 + 3))
                    PictureBox22.Location = New Point(Pic47X + (88 + 45) + 112 + 85 + 100, Pic47Y + (20 + 10 + 4 + 5 + 1 + 3))
                End If

                If QsoWakuX_F < 0 Then
                    ' Style F alone defaults a negative X or Y to THW_QSL instead of 50.
                    QsoWakuX_F = THW_QSL
                End If
                If QsoWakuY_F < 0 Then
                    QsoWakuY_F = THW_QSL
                End If
                If QsoWakuF_F = 0 Then
                    QsoWakuF_F = 2
                End If
                If QsoWakuColor_F = "" Then
                    QsoWakuColor_F = "Red"
                End If
                If ComboBox3.SelectedIndex = 5 Then
                    TextBox161.Text = QsoWakuX_F
                    TextBox160.Text = QsoWakuY_F
                    TextBox162.Text = QsoWakuF_F
                    TextBox213.Text = QsoWakuColor_F
                    TextBox213.BackColor = Color.FromName(TextBox213.Text)
                    TextBox215.Text = "F"
                    Pic47X = QsoWakuX_F
                    Pic47Y = QsoWakuY_F
                    PictureBox47.Location = New Point(Pic47X, Pic47Y)

                    CheckBox8.Checked = True
                    CheckBox9.Checked = False

                    ' Style F: PictureBox10 sits THW_PTTONOFF above the frame top. The row is at Y
                    ' + THW_SAVE with X offsets 125, 205, 275 and 385.
                    PictureBox10.Location = New Point(Pic47X + THW_QSL, Pic47Y - THW_PTTONOFF)

                    PictureBox12.Location = New Point(Pic47X + THW_ALL, Pic47Y + THW_SAVE)
                    PictureBox14.Location = New Point(Pic47X + 128 - 3, Pic47Y + THW_SAVE)
                    PictureBox16.Location = New Point(Pic47X + 128 - 3 + 80, Pic47Y + THW_SAVE)
                    PictureBox20.Location = New Point(Pic47X + 128 - 3 + 80 + 70, Pic47Y + THW_SAVE)
                    PictureBox22.Location = New Point(Pic47X + 128 - 3 + 80 + 70 + 110, Pic47Y + THW_SAVE)
                End If

                ' Queues a repaint of the card so it is drawn with the new frame position.
                PictureBox1.Invalidate()

            Else
                ' Unticking only relabels and repaints. The stored QsoWaku values and box
                ' positions are kept for the next tick.
                CheckBox17.Text = "OFF"
                CheckBox17.ForeColor = Color.Black
                PictureBox1.Invalidate()
            End If


        Catch ex As Exception
            ' Any failure resets the frame to style A at (50,50) with F 2 in red, then clears the
            ' box. Clearing re-enters this handler, which then takes the OFF branch.
            TextBox160.Text = 50
            TextBox161.Text = 50
            TextBox162.Text = 2
            TextBox213.Text = "Red"
            TextBox213.BackColor = Color.FromName("Red")
            ComboBox3.SelectedIndex = 0
            TextBox215.Text = "A"

            PictureBox47.Location = New Point(50, 50)

            CheckBox17.Checked = False
            CheckBox17.Text = "OFF"
            CheckBox17.ForeColor = Color.Black
            PictureBox1.Invalidate()

        End Try

    End Sub
    ''' <summary>
    ''' TabControl3 is visible and enabled only while this box is ticked. The Catch forces the OFF
    ''' state.
    ''' </summary>
    Private Sub CheckBox24_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        'EMAIL-1
        Try
            If CheckBox24.Checked = True Then
                TabControl3.Enabled = True
                CheckBox24.Text = "Email-1_ON"
                CheckBox24.ForeColor = Color.Red
                TabControl3.Visible = True
            Else
                TabControl3.Enabled = False
                CheckBox24.Text = "Email-1_OFF"
                CheckBox24.ForeColor = Color.Black
                TabControl3.Visible = False
            End If
        Catch ex As Exception
            CheckBox24.Checked = False
            TabControl3.Enabled = False
            CheckBox24.Text = "Email-1_OFF"
            CheckBox24.ForeColor = Color.Black
            TabControl3.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' TabControl2 and the DX toggle CheckBox11 are shown only while this box is ticked. Hiding
    ''' CheckBox11 does not change its checked state.
    ''' </summary>
    Private Sub CheckBox25_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox25.CheckedChanged
        'EMAIL-2
        Try
            If CheckBox25.Checked = True Then
                TabControl2.Enabled = True
                CheckBox25.Text = "Email-2_ON"
                CheckBox25.ForeColor = Color.Red
                TabControl2.Visible = True
                CheckBox11.Visible = True
            Else
                TabControl2.Enabled = False
                CheckBox25.Text = "Email-2_OFF"
                CheckBox25.ForeColor = Color.Black
                TabControl2.Visible = False
                CheckBox11.Visible = False
            End If
        Catch ex As Exception
            CheckBox25.Checked = False
            TabControl2.Enabled = False
            CheckBox25.Text = "Email-2_OFF"
            CheckBox25.ForeColor = Color.Black
            TabControl2.Visible = False
            CheckBox11.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' TextBox169 and ComboBox9 accept input, shown in pale green, only while this box is ticked.
    ''' Otherwise they are disabled on white.
    ''' </summary>
    Private Sub CheckBox31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        Try
            Dim STR31 As String = CheckBox31.Checked
            If STR31 = "" Then
                CheckBox31.Checked = True
            End If
            If CheckBox31.Checked = True Then
                TextBox169.BackColor = Color.PaleGreen
                TextBox169.Enabled = True
                ComboBox9.BackColor = Color.PaleGreen
                ComboBox9.Enabled = True
            Else
                TextBox169.BackColor = Color.White
                TextBox169.Enabled = False
                ComboBox9.BackColor = Color.White
                ComboBox9.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox31.CheckedChanged " + vbNewLine + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After the start, lays out each text group's shadow ("Zure") or outline ("Futi") spinners
    ''' for its *_CheckBox2 as loaded, as the handler does when the box is clicked.
    ''' </summary>
    Private Sub Font_ZureFuti()
        Conf_Conf_CheckBox2_CheckedChanged(Nothing, Nothing)
        My_CheckBox2_CheckedChanged(Nothing, Nothing)
        Ur_CheckBox2_MouseClick(Nothing, Nothing)
        ALL_CheckBox2_MouseClick(Nothing, Nothing)
        Rem_CheckBox2_CheckedChanged(Nothing, Nothing)
        Rig_CheckBox2_CheckedChanged(Nothing, Nothing)
        Qth_CheckBox2_CheckedChanged(Nothing, Nothing)
        F1_CheckBox2_CheckedChanged(Nothing, Nothing)
        F2_CheckBox2_CheckedChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Portrait card (CheckBox14, Tate, 397 x 583) or landscape card (CheckBox13, Yoko, 583 x 397):
    ''' the card size, the ticked box in red, and the six JARL boxes, 28 x 40 in a row along the
    ''' top or 40 x 28 in a column up the left side, call sign letter 1 (PictureBox61) first.
    ''' </summary>
    Private Sub QSLp_Tate_Yoko_SET()
        ' The array order sets each box's slot: index i is call sign letter i+1.
        Dim JARL() As PictureBox = {PictureBox61, PictureBox62, PictureBox63, PictureBox64, PictureBox65, PictureBox66}

        ' With neither CheckBox13 nor CheckBox14 ticked, the Else branch runs, so the card is
        ' landscape.
        If CheckBox14.Checked = True Then
            PictureBox1.Size = New Size(397, 583)
            For i As Integer = 0 To 5
                JARL(i).Size = New Size(28, 40)
                ' Portrait: the boxes run left to right at y 6 and x 6, 42, 78, 114, 150, 186. At
                ' 28 px wide, that leaves 8 px between them.
                JARL(i).Location = New Point(6 + 36 * i, 6)
            Next
        Else
            PictureBox1.Size = New Size(583, 397)
            For i As Integer = 0 To 5
                JARL(i).Size = New Size(40, 28)
                ' Landscape: one column at x 6 with y 200, 164, 128, 92, 56, 20. Letter 1 is at
                ' the bottom and the call reads upward, with 8 px gaps between the 28 px tall
                ' boxes.
                JARL(i).Location = New Point(6, 200 - 36 * i)
            Next
        End If

        ' Each box shows red only while ticked, so both are black when neither is ticked.
        If CheckBox13.Checked = True Then CheckBox13.ForeColor = Color.Red Else CheckBox13.ForeColor = Color.Black
        If CheckBox14.Checked = True Then CheckBox14.ForeColor = Color.Red Else CheckBox14.ForeColor = Color.Black
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' JARL forwarding frame: each of PictureBox61 to PictureBox66 gets the picture of its letter
    ''' of the recipient's call (TextBox261 to TextBox266) from the JARL_CALL folder, e.g. A.bmp
    ''' or 1.bmp. An empty box, or a sign with no picture, stays blank.
    ''' </summary>
    Private Sub JARL_CALL_SET()
        Dim JARL() As PictureBox = {PictureBox61, PictureBox62, PictureBox63, PictureBox64, PictureBox65, PictureBox66}
        ' This array runs parallel to JARL, so TextBox261 feeds PictureBox61 and so on.
        Dim Moji() As TextBox = {TextBox261, TextBox262, TextBox263, TextBox264, TextBox265, TextBox266}

        For i As Integer = 0 To 5
            ' The text is used as it stands to form the file name, e.g. "A" gives
            ' MyPath_JARL\A.bmp. A longer entry looks up that whole name.
            Dim FileName As String = MyPath_JARL + "\" + Moji(i).Text + ".bmp"
            If Moji(i).Text <> "" AndAlso IO.File.Exists(FileName) Then
                ' The picture is copied into a new Bitmap so that the stream can be closed. An
                ' image made by Image.FromStream needs its stream kept open for as long as it is
                ' used.
                Dim fs As New IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
                JARL(i).Image = New Bitmap(Image.FromStream(fs))
                fs.Close()
            Else
                ' The blank bitmap takes the box's size at this moment. If the box is resized
                ' later, for example by QSLp_Tate_Yoko_SET, the bitmap keeps the old size.
                JARL(i).Image = New Bitmap(JARL(i).Width, JARL(i).Height)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rig auto choice: selects the first RIG tab whose band list (TextBoxRig1A to TextBoxRig10A,
    ''' e.g. "50.#144#430#") has a band that the QSO's band (TextBox10) starts with. With no match
    ''' the tab stays as it is.
    ''' </summary>
    Private Sub MusenSetubiTAB()
        ' Index i of this array matches tab i of TabControl4, so TextBoxRig1A selects the first
        ' tab.
        Dim RigA() As TextBox = {TextBoxRig1A, TextBoxRig2A, TextBoxRig3A, TextBoxRig4A, TextBoxRig5A,
                                 TextBoxRig6A, TextBoxRig7A, TextBoxRig8A, TextBoxRig9A, TextBoxRig10A}

        For i As Integer = 0 To 9
            ' Example: "50.#144#430#" splits into "50.", "144", "430" and an empty piece, which
            ' the check below skips. A band of "430.1" matches "430", and "50" alone does not
            ' match "50.".
            For Each Band As String In RigA(i).Text.Split("#"c)
                If Band <> "" AndAlso TextBox10.Text.StartsWith(Band) Then
                    TabControl4.SelectedIndex = i
                    ' The match is a prefix test and the search stops at the first hit, so an
                    ' earlier tab wins. For example, a "14" listed on tab 1 would take "144"
                    ' before a later tab listing "144".
                    Exit Sub
                End If
            Next
        Next
    End Sub

End Class
