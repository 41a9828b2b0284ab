Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '===================================================================== 右クリックメニュー

    ''' <summary>
    ''' Gives each picture of the card and its drag marker the right-click menu of its items
    ''' (Form1.Fields.vb). The card's own menu is ContextMenuStrip1. Called once, when the form is made.
    ''' </summary>
    Private Sub QSLp_ContextMenu_SET()
        ContextMenuStrip1.Items.AddRange({Pic1a, QSLp_Check, Copy1A, CopyHY, Pic1_LainX, LoadPic1A, PestPic1A, LoadColor1A})
        PictureBox1.ContextMenuStrip = ContextMenuStrip1

        QSLp_Menu({Pic2a, Pic2_Load, Pic2_Pest}, PictureBox2, PictureBox48)
        QSLp_Menu({Pic3a, Pic3_Load, Pic3_Pest}, PictureBox3, PictureBox49)
        QSLp_Menu({Pic4a}, PictureBox4)
        QSLp_Menu({Pic5a}, PictureBox5, PictureBox32)
        QSLp_Menu({Pic6a}, PictureBox6)
        QSLp_Menu({QSO_ALLa}, PictureBox10, PictureBox11, PictureBox12, PictureBox13, PictureBox14, PictureBox15,
                  PictureBox16, PictureBox17, PictureBox20, PictureBox21, PictureBox22, PictureBox23)
        QSLp_Menu({Pic24_25a}, PictureBox24, PictureBox25)
        QSLp_Menu({Pic26_27a}, PictureBox26, PictureBox27, PictureBox51)
        QSLp_Menu({Pic28_29a}, PictureBox28, PictureBox29, PictureBox53)
        QSLp_Menu({Pic38a}, PictureBox38)
        QSLp_Menu({Pic39a}, PictureBox39)
        QSLp_Menu({Pic40a, Pic40_Load, Pic40_Pest}, PictureBox40, PictureBox50)
        QSLp_Menu({Pic42a, Pic42_Load, Pic42_Pest}, PictureBox42, PictureBox52)
        QSLp_Menu({Pic47a}, PictureBox47)
    End Sub

    ''' <summary>One right-click menu with these items, shared by these boxes.</summary>
    Private Sub QSLp_Menu(Items() As ToolStripItem, ParamArray Boxes() As Control)
        Dim Menu As New ContextMenuStrip(components)
        Menu.Items.AddRange(Items)
        For Each Box As Control In Boxes
            Box.ContextMenuStrip = Menu
        Next
    End Sub

    '===================================================================== TOP_Waku (GroupBox26) の画像ボタン

    Private Sub Button79_MouseClick(sender As Object, e As MouseEventArgs) Handles Button79.MouseClick
        LoadPic1A_Click(sender, e)
    End Sub

    Private Sub Button80_MouseClick(sender As Object, e As MouseEventArgs) Handles Button80.MouseClick
        Pic1_PestA()
    End Sub

    Private Sub Button81_MouseClick(sender As Object, e As MouseEventArgs) Handles Button81.MouseClick
        LoadColor1A_Click(sender, e)
    End Sub

    '===================================================================== QSLp 発行 (E-mail)

    ''' <summary>QSL_ON !!: the E-mail and FTP-Up buttons can be pressed only while it is ticked.</summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox1.ForeColor = Color.Red
            Button50.BackColor = Color.Red
            Button50.Enabled = True
            Button51.BackColor = Color.Red
            Button51.Enabled = True
        Else
            CheckBox1.ForeColor = Color.Black
            Button50.BackColor = Color.LightGray
            Button50.Enabled = False
            Button51.BackColor = Color.LightGray
            Button51.Enabled = False
        End If
    End Sub

    Private Sub Button50_MouseClick(sender As Object, e As MouseEventArgs) Handles Button50.MouseClick
        QSLpEmai_SET()
    End Sub

    Private Sub Button22_MouseClick(sender As Object, e As MouseEventArgs) Handles Button22.MouseClick
        TextBox16.Text = ""
    End Sub

    Private Sub Button33_MouseClick(sender As Object, e As MouseEventArgs) Handles Button33.MouseClick
        TextBox16.Paste()
    End Sub

    ''' <summary>The card is sent as _QSLp.bmp (CheckBox29) or _QSLp.jpg (CheckBox28); each click switches.</summary>
    Private Sub Button54_MouseClick(sender As Object, e As MouseEventArgs) Handles Button54.MouseClick
        If CheckBox28.Checked = True Then
            CheckBox28.Checked = False
            CheckBox29.Checked = True
            Button54.Text = "_QSLp.bmp"
        Else
            CheckBox28.Checked = True
            CheckBox29.Checked = False
            Button54.Text = "_QSLp.jpg"
        End If
    End Sub

    ''' <summary>
    ''' Saves the card just drawn by QSLp_Print_SET (PictureBox1) into QSLpSave as TextBox17 &amp;
    ''' "_QSLp.jpg" or ".bmp": the file that the mail attaches (E_QSLp_Name) and FTP uploads (F_QSLp_Name).
    ''' </summary>
    Private Sub QSLp_SAVE_SET()
        Try
            Dim Kind As Imaging.ImageFormat = Imaging.ImageFormat.Bmp
            Dim Ext As String = ".bmp"
            If CheckBox28.Checked = True Then
                Kind = Imaging.ImageFormat.Jpeg
                Ext = ".jpg"
            End If
            E_QSLp_Name = TextBox17.Text & "_QSLp" & Ext
            F_QSLp_Name = E_QSLp_Name
            PictureBox1.Image.Save(IO.Path.Combine(MyPath_exe, "QSLpSave", E_QSLp_Name), Kind)
        Catch ex As Exception
            MessageBox.Show("QSLp SAVE          Error ! !" & "QSLp_SAVE_SET()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    '===================================================================== HAMLOG から QSO 取り込み

    ''' <summary>GET-1 and GET-2 take the QSO from HAMLOG (CheckBox46: WM_COPYDATA, else the clipboard).</summary>
    Private Sub Button23_MouseClick(sender As Object, e As MouseEventArgs) Handles Button23.MouseClick
        HamData()
    End Sub

    Private Sub Button28_MouseClick(sender As Object, e As MouseEventArgs) Handles Button28.MouseClick
        HamData()
    End Sub

    ''' <summary>The date format that HamData2 writes: A, B, C, D and back to A.</summary>
    Private Sub Button36_MouseClick(sender As Object, e As MouseEventArgs) Handles Button36.MouseClick
        Select Case Button36.Text
            Case "A" : Button36.Text = "B"
            Case "B" : Button36.Text = "C"
            Case "C" : Button36.Text = "D"
            Case Else : Button36.Text = "A"
        End Select
    End Sub

    ''' <summary>Rig/Ant-AUTO: while ticked, the RIG tab follows the band of the QSO (MusenSetubiTAB).</summary>
    Private Sub Rig_CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles Rig_CheckBox3.CheckedChanged
        If Rig_CheckBox3.Checked = True Then
            Rig_CheckBox3.ForeColor = Color.Red
            MusenSetubiTAB()
        Else
            Rig_CheckBox3.ForeColor = Color.Black
        End If
        Rig_CheckBox1_CheckedChanged(sender, e)
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub

    '===================================================================== QSLp 発行 (FTP) / My QSLp

    Private Sub Button51_MouseClick(sender As Object, e As MouseEventArgs) Handles Button51.MouseClick
        QSLpFTP_SET()
    End Sub

    Private Sub Button53_MouseClick(sender As Object, e As MouseEventArgs) Handles Button53.MouseClick
        Form2.Show()
    End Sub

    '===================================================================== QSO表の枠 / RIG 文字

    ''' <summary>The QSO frame of the chosen layout (ComboBox3, A-F) one step thicker: the mirror of Button43.</summary>
    Private Sub Button42_MouseClick(sender As Object, e As MouseEventArgs) Handles Button42.MouseClick
        Try
            If ComboBox3.SelectedIndex = 0 Then
                QsoWakuF_A = QsoWakuF_A + 1
                TextBox162.Text = QsoWakuF_A
            End If
            If ComboBox3.SelectedIndex = 1 Then
                QsoWakuF_B = QsoWakuF_B + 1
                TextBox162.Text = QsoWakuF_B
            End If
            If ComboBox3.SelectedIndex = 2 Then
                QsoWakuF_C = QsoWakuF_C + 1
                TextBox162.Text = QsoWakuF_C
            End If
            If ComboBox3.SelectedIndex = 3 Then
                QsoWakuF_D = QsoWakuF_D + 1
                TextBox162.Text = QsoWakuF_D
            End If
            If ComboBox3.SelectedIndex = 4 Then
                QsoWakuF_E = QsoWakuF_E + 1
                TextBox162.Text = QsoWakuF_E
            End If
            If ComboBox3.SelectedIndex = 5 Then
                QsoWakuF_F = QsoWakuF_F + 1
                TextBox162.Text = QsoWakuF_F
            End If
            TextBox162.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>The QSO frame colour of the chosen layout, by name as Button62 names its colour.</summary>
    Private Sub Button64_MouseClick(sender As Object, e As MouseEventArgs) Handles Button64.MouseClick
        Try
            If Me.ColorDialog1.ShowDialog() = DialogResult.OK Then
                TextBox213.BackColor = ColorDialog1.Color
                TextBox213.Text = QSLp_ColorName(ColorDialog1.Color)
                If ComboBox3.SelectedIndex = 0 Then QsoWakuColor_A = TextBox213.Text
                If ComboBox3.SelectedIndex = 1 Then QsoWakuColor_B = TextBox213.Text
                If ComboBox3.SelectedIndex = 2 Then QsoWakuColor_C = TextBox213.Text
                If ComboBox3.SelectedIndex = 3 Then QsoWakuColor_D = TextBox213.Text
                If ComboBox3.SelectedIndex = 4 Then QsoWakuColor_E = TextBox213.Text
                If ComboBox3.SelectedIndex = 5 Then QsoWakuColor_F = TextBox213.Text
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The name of a picked colour; the ColorDialog's custom colours, which have no name, get the
    ''' name that Button62 gives them, or else the name of the nearest named colour, since the frame
    ''' is drawn with Color.FromName.
    ''' </summary>
    Private Shared Function QSLp_ColorName(ByVal c As Color) As String
        Select Case c.Name
            Case "ffff8080", "ffff8040" : Return "Orange"
            Case "ff804040" : Return "SaddleBrown"
            Case "ff400000", "ff804000" : Return "Brown"
            Case "ffffff80" : Return "Yellow"
            Case "ffff8000" : Return "OrangeRed"
            Case "ff80ff80", "ff00ff40" : Return "Lime"
            Case "ff80ff00" : Return "LightGreen"
            Case "ff004000", "ff004040", "ff000000", "ff000040", "ff400040" : Return "Black"
            Case "ff808040" : Return "Gray"
            Case "ff00ff80" : Return "MediumSpringGreen"
            Case "ff008040" : Return "Teal"
            Case "ff80ffff" : Return "Skyblue"
            Case "ff004080" : Return "DarkBlue"
            Case "ff408080" : Return "DarkOliveGreen"
            Case "ff0080ff" : Return "Blue"
            Case "ff0080c0" : Return "DeepSkyBlue"
            Case "ff8080ff" : Return "RoyalBlue"
            Case "ffff80c0", "ffff80ff" : Return "Pink"
            Case "ff8080c0" : Return "MediumBlue"
            Case "ff800040" : Return "Maroon"
            Case "ffff0080" : Return "Red"
            Case "ff8000ff", "ff400080" : Return "Purple"
        End Select
        If c.IsKnownColor Then Return c.Name
        Dim Nearest As String = c.Name
        Dim Best As Integer = Integer.MaxValue
        For Each k As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim n As Color = Color.FromKnownColor(k)
            Dim d As Integer = (CInt(n.R) - c.R) * (CInt(n.R) - c.R) + (CInt(n.G) - c.G) * (CInt(n.G) - c.G) + (CInt(n.B) - c.B) * (CInt(n.B) - c.B)
            If Not n.IsSystemColor AndAlso n.A = 255 AndAlso d < Best Then
                Best = d
                Nearest = n.Name
            End If
        Next
        Return Nearest
    End Function

    ''' <summary>The RIG/ANT text's offsets: redraw it, as the QTH spinners do.</summary>
    Private Sub Rig_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Rig_NumericUpDown1.ValueChanged, Rig_NumericUpDown2.ValueChanged, Rig_NumericUpDown3.ValueChanged, Rig_NumericUpDown4.ValueChanged
        Try
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox114_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox114.KeyUp
        PictureBox1.Invalidate()
    End Sub

End Class
