Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '===================================================================== 右クリックメニュー

    ''' <summary>
    ''' Gives each picture of the card and its drag marker the right-click menu of its items
    ''' (Form1.2.vb). The card's own menu is ContextMenuStrip1. Called once, when the form is made.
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

End Class
