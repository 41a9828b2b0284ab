' Manages overlays laid over PictureBox1: two draggable labelled handles (PictureBox50 and
' PictureBox52), each towing an image box (PictureBox40 and PictureBox42) placed THW_ALL pixels
' below it, plus a draggable caption box (PictureBox4) that paints TextBox1's text using settings
' from the Conf_ controls. An image reaches a strip from a file dialog or from the clipboard. A
' file load also copies the file to a fixed name in MyPath_exe, and the trackbar handlers reread
' that copy to redraw the strip at a chosen opacity, so a file must be loaded before opacity
' changes show anything. Checkboxes show or hide each strip, and NumericUpDown pairs set its size.
' A separate button steps down one of six counters chosen by ComboBox3.
Imports System.IO
Imports System.Drawing.Imaging


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "QSO表"


    ''' <summary>
    ''' Lowers by one the counter picked by ComboBox3's index, echoes it in TextBox162 and queues a
    ''' repaint of PictureBox1; indices 0, 4 and 5 never drop below 1.
    ''' </summary>
    Private Sub Button43_MouseClick(sender As Object, e As MouseEventArgs) Handles Button43.MouseClick
        Try
            If ComboBox3.SelectedIndex = 0 Then
                QsoWakuF_A = QsoWakuF_A - 1
                ' Example: QsoWakuF_A at 1 becomes 0 and is put straight back to 1, so repeated
                ' clicks stay at 1.
                If QsoWakuF_A < 1 Then QsoWakuF_A = 1
                TextBox162.Text = QsoWakuF_A
            End If
            If ComboBox3.SelectedIndex = 1 Then
                QsoWakuF_B = QsoWakuF_B - 1
                If QsoWakuF_B < 0 Then QsoWakuF_B = 1
                TextBox162.Text = QsoWakuF_B
            End If
            If ComboBox3.SelectedIndex = 2 Then
                QsoWakuF_C = QsoWakuF_C - 1
                If QsoWakuF_C < 0 Then QsoWakuF_C = 1
                TextBox162.Text = QsoWakuF_C
            End If
            If ComboBox3.SelectedIndex = 3 Then
                QsoWakuF_D = QsoWakuF_D - 1
                If QsoWakuF_D < 0 Then QsoWakuF_D = 1
                TextBox162.Text = QsoWakuF_D
            End If
            If ComboBox3.SelectedIndex = 4 Then
                QsoWakuF_E = QsoWakuF_E - 1
                If QsoWakuF_E < 1 Then QsoWakuF_E = 1
                TextBox162.Text = QsoWakuF_E
            End If
            If ComboBox3.SelectedIndex = 5 Then
                QsoWakuF_F = QsoWakuF_F - 1
                If QsoWakuF_F < 1 Then QsoWakuF_F = 1
                TextBox162.Text = QsoWakuF_F
            End If
            ' Refresh repaints the text box at once, while Invalidate only queues PictureBox1's
            ' repaint for the next paint cycle.
            TextBox162.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
    End Sub

#End Region


#Region "PictureBox50,付せん 1"


    ''' <summary>
    ''' Doubles as the position guard for the first strip: on each paint it clamps the handle to
    ''' PictureBox1's size less 5 pixels, replaces negative coordinates with THW_QSL, writes the
    ''' result back and re-anchors PictureBox40 under it before drawing the "Obi1" label.
    ''' </summary>
    Private Sub PictureBox50_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox50.Paint
        Dim p As Font
        Dim b As SolidBrush
        Dim FontStyleX As FontStyle = New FontStyle
        Pic50X = PictureBox50.Location.X
        Pic50Y = PictureBox50.Location.Y
        ' Example: with PictureBox1 800 wide and the handle dropped at X = 900, Pic50X becomes
        ' 795.
        If Pic50X > PictureBox1.Width - 5 Then Pic50X = PictureBox1.Width - 5
        If Pic50Y > PictureBox1.Height - 5 Then Pic50Y = PictureBox1.Height - 5
        If Pic50X < 0 Then Pic50X = THW_QSL
        If Pic50Y < 0 Then Pic50Y = THW_QSL
        ' Writing the clamped point back is what pulls a handle dragged off the edge back into
        ' range.
        PictureBox50.Location = New Point(Pic50X, Pic50Y)
        ' The image box keeps the handle's X and sits THW_ALL below it, so the pair move as one.
        PictureBox40.Location = New Point(Pic50X, Pic50Y + THW_ALL)
        FontStyleX = FontStyle.Regular
        p = New Font("Arial", 9, FontStyleX)
        b = New SolidBrush(Color.FromName("Black"))
        e.Graphics.DrawString("Obi1", p, b, 1, -1)
        PictureBox50.BringToFront()
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Re-anchors PictureBox40 after a drag, then invalidates the handle so its Paint runs the
    ''' clamp on the drop position.
    ''' </summary>
    Private Sub PictureBox50_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox50.MouseUp
        Pic50X = PictureBox50.Location.X
        Pic50Y = PictureBox50.Location.Y
        PictureBox50.Location = New Point(Pic50X, Pic50Y)
        PictureBox40.Location = New Point(Pic50X, Pic50Y + THW_ALL)
        PictureBox50.Invalidate()
    End Sub

    ''' <summary>
    ''' Drags whichever box raised the event while the left button is held, and moves PictureBox40
    ''' along on each step; no clamping happens until the next paint.
    ''' </summary>
    Private Sub PictureBox50_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox50.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                ' A Point minus a Size gives a Point: cursor at (300, 200) in form coordinates
                ' with PictureBox50_NewSize of (10, 5) puts the handle at (290, 195), keeping the
                ' grab offset steady.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox50_NewSize
                Pic50X = PictureBox50.Location.X
                Pic50Y = PictureBox50.Location.Y
                PictureBox40.Location = New Point(Pic50X, Pic50Y + THW_ALL)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Switches TabControl1 to tab index 3 and marks GroupBox10 pink.
    ''' </summary>
    Private Sub Pic40a_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 3
        GroupBox10.BackColor = Color.Pink
    End Sub


    ''' <summary>
    ''' Same steps as Pic40_LoadA: pick an image, show it in PictureBox40 and keep a copy that
    ''' Pic40T1_Scroll reads later.
    ''' </summary>
    Private Sub Button4_MouseClick(sender As Object, e As MouseEventArgs) Handles Button4.MouseClick
        Try
            ' The dialog opens in the folder of the last image loaded into this strip.
            OpenFileDialog1.InitialDirectory = Pic40PicA
            OpenFileDialog1.FileName = "*.jpg;*.bmp;*png"
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            Dim btn As DialogResult = OpenFileDialog1.ShowDialog()
            ' Set after ShowDialog has returned, so it affects only later openings of the shared
            ' dialog.
            OpenFileDialog1.Multiselect = True
            If btn = Windows.Forms.DialogResult.OK Then
                ' The old image is disposed before it is replaced so its GDI+ resources are freed.
                If PictureBox40.Image IsNot Nothing Then
                    PictureBox40.Image.Dispose()
                    PictureBox40.Image = Nothing
                End If
                Pic40PicA = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)                '------------- Load PictureBox40
                Using newStream As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)          'SAVE 色紙
                    ' GDI+ needs the source stream open for the life of an image made from it, so
                    ' a Bitmap copy is taken; it stays valid after the Using block closes the
                    ' file.
                    PictureBox40.Image = New Bitmap(Image.FromStream(newStream))
                    ' Overwrites the previous copy. The bytes keep their original format under the
                    ' .bmp name; Image.FromFile reads the format from the content, not the
                    ' extension.
                    File.Copy(OpenFileDialog1.FileName, MyPath_exe & "\1010pD40.bmp", True)
                End Using
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic40_Load_Click(sender As Object, e As EventArgs)
        Pic40_LoadA()
    End Sub

    ''' <summary>
    ''' Shared by Pic40_Load_Click; if the dialog is cancelled, nothing changes, and any failure
    ''' during the load is swallowed, leaving the strip as it was.
    ''' </summary>
    Private Sub Pic40_LoadA()
        Try
            OpenFileDialog1.InitialDirectory = Pic40PicA
            OpenFileDialog1.FileName = "*.jpg;*.bmp;*png"
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            Dim btn As DialogResult = OpenFileDialog1.ShowDialog()
            OpenFileDialog1.Multiselect = True
            If btn = Windows.Forms.DialogResult.OK Then
                If PictureBox40.Image IsNot Nothing Then
                    PictureBox40.Image.Dispose()
                    PictureBox40.Image = Nothing
                End If
                Pic40PicA = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)                '------------- Load PictureBox40
                Using newStream As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)          'SAVE 色紙
                    PictureBox40.Image = New Bitmap(Image.FromStream(newStream))
                    File.Copy(OpenFileDialog1.FileName, MyPath_exe & "\1010pD40.bmp", True)
                End Using
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button73_MouseClick(sender As Object, e As MouseEventArgs) Handles Button73.MouseClick
        Pic40_PestA()
    End Sub

    Private Sub Pic40_Pest_Click(sender As Object, e As EventArgs)
        Pic40_PestA()
    End Sub

    ''' <summary>
    ''' Clears PictureBox40 first, so if the clipboard holds no bitmap the strip is left empty.
    ''' </summary>
    Private Sub Pic40_PestA()
        Try
            If PictureBox40.Image IsNot Nothing Then
                PictureBox40.Image.Dispose()
                PictureBox40.Image = Nothing
            End If
            Dim Dat As IDataObject = Clipboard.GetDataObject
            ' Only DataFormats.Bitmap data is accepted; text or file-list clipboard contents give
            ' Nothing here.
            Dim Img As Image = Dat.GetData(DataFormats.Bitmap)
            If Img IsNot Nothing Then
                PictureBox40.Image = Img
                ' Replacing the clipboard contents with an empty DataObject clears it after a
                ' successful paste. A pasted image is not written to 1010pD40.bmp, so a later
                ' opacity change redraws the last loaded file instead.
                Clipboard.SetDataObject(New DataObject)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reasserts the 5 to 2000 range on every change, then sets PictureBox40's width. The image is
    ''' not rescaled here; it is redrawn to the new size on the next Pic40T1_Scroll.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown16.ValueChanged
        Try
            NumericUpDown16.Maximum = 2000
            NumericUpDown16.Minimum = 5
            NumericUpDown16.Increment = 1
            PictureBox40.Width = Convert.ToInt32(NumericUpDown16.Value)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NumericUpDown17_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown17.ValueChanged
        Try
            NumericUpDown17.Maximum = 2000
            NumericUpDown17.Minimum = 5
            NumericUpDown17.Increment = 1
            PictureBox40.Height = Convert.ToInt32(NumericUpDown17.Value)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns the first strip on or off. ON shows PictureBox40, enables TrackBar1, applies the sizes
    ''' from NumericUpDown16 and 17, then redraws at the current opacity. OFF hides the strip and
    ''' disables the trackbar.
    ''' </summary>
    Private Sub Obi_CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Obi_CheckBox1.CheckedChanged
        Dim S1 As String
        Try
            ' Assigning a Boolean to a String gives "True" or "False".
            S1 = Obi_CheckBox1.Checked
            If S1 = "" Then Obi_CheckBox1.Checked = False
            If Obi_CheckBox1.Checked = True Then
                Obi_CheckBox1.Text = "Obi - 1_ON"
                Obi_CheckBox1.ForeColor = Color.Red
                TrackBar1.Enabled = True
                PictureBox40.Visible = True
                PictureBox40.Width = Convert.ToInt32(NumericUpDown16.Value)
                PictureBox40.Height = Convert.ToInt32(NumericUpDown17.Value)
                ' Running the opacity redraw here means a freshly shown strip gets the current
                ' trackbar setting and size at once.
                Pic40T1_Scroll()
            Else
                Obi_CheckBox1.Text = "Obi - 1_OFF"
                Obi_CheckBox1.ForeColor = Color.Black
                TrackBar1.Enabled = False
                PictureBox40.Visible = False
            End If
            PictureBox40.Invalidate()
        Catch ex As Exception
            ' Any failure leaves the strip in the OFF state; setting Checked to False here raises
            ' this handler again.
            Obi_CheckBox1.Checked = False
            Obi_CheckBox1.Text = "Obi - 1_OFF"
            Obi_CheckBox1.ForeColor = Color.Black
            TrackBar1.Enabled = False
            PictureBox40.Visible = False
        End Try
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        Pic40T1_Scroll()
    End Sub

    ''' <summary>
    ''' Rebuilds PictureBox40's image from the saved copy at an opacity taken from TrackBar1. The
    ''' trackbar value is divided by 10 and subtracted from 1 to give the alpha scale, so a value of
    ''' 3 gives 0.3 and alpha 0.7, and a value of 10 gives 0, fully transparent.
    ''' </summary>
    Private Sub Pic40T1_Scroll()
        Try
            Dim value As Single
            value = TrackBar1.Value
            value /= 10
            ' A new Bitmap starts fully transparent, so any area the image does not cover shows
            ' what lies behind the box.
            Dim bmp As New Bitmap(PictureBox40.Width, PictureBox40.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            ' Reads the copy written by the load routine; if no file has been loaded yet, this
            ' throws and the catch leaves the strip unchanged.
            Dim img As Image = Image.FromFile(IO.Path.Combine(MyPath_exe, "1010pD40.bmp"))
            Dim cm As New ColorMatrix
            ' Matrix33 is the alpha-to-alpha term of the 5×5 ColorMatrix, so it scales every
            ' pixel's alpha while the identity diagonal leaves the colours unchanged.
            cm.Matrix33 = 1 - value
            Dim ia As New ImageAttributes()
            ia.SetColorMatrix(cm)
            ' 透明度を指定して描画
            g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
            img.Dispose()
            g.Dispose()
            PictureBox40.Image = bmp
        Catch ex As Exception
        End Try
    End Sub


#End Region


#Region "PictureBox52,付せん 2"

    ''' <summary>
    ''' Mirrors PictureBox50_Paint for the second strip: clamps the handle inside PictureBox1,
    ''' anchors PictureBox42 THW_ALL below it and draws "Obi2".
    ''' </summary>
    Private Sub PictureBox52_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox52.Paint
        Dim p As Font
        Dim b As SolidBrush
        Dim FontStyleX As FontStyle = New FontStyle
        Pic52X = PictureBox52.Location.X
        Pic52Y = PictureBox52.Location.Y
        If Pic52X > PictureBox1.Width - 5 Then Pic52X = PictureBox1.Width - 5
        If Pic52Y > PictureBox1.Height - 5 Then Pic52Y = PictureBox1.Height - 5
        ' As for the first strip, a negative coordinate is replaced by THW_QSL, not by zero.
        If Pic52X < 0 Then Pic52X = THW_QSL
        If Pic52Y < 0 Then Pic52Y = THW_QSL
        PictureBox52.Location = New Point(Pic52X, Pic52Y)
        PictureBox42.Location = New Point(Pic52X, Pic52Y + THW_ALL)
        FontStyleX = FontStyle.Regular
        p = New Font("Arial", 9, FontStyleX)
        b = New SolidBrush(Color.FromName("Black"))
        e.Graphics.DrawString("Obi2", p, b, 1, -1)
        PictureBox52.BringToFront()
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Unlike the first strip, this handler does not re-anchor PictureBox42 itself; the invalidate
    ''' leads to PictureBox52_Paint, which clamps and re-anchors.
    ''' </summary>
    Private Sub PictureBox52_MouseUP(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseUp
        PictureBox52.Invalidate()
    End Sub

    Private Sub PictureBox52_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                ' Same grab-offset arithmetic as the first strip, using PictureBox52_NewSize.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox52_NewSize
                Pic52X = PictureBox52.Location.X
                Pic52Y = PictureBox52.Location.Y
                PictureBox42.Location = New Point(Pic52X, Pic52Y + THW_ALL)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Switches TabControl1 to tab index 3 and marks GroupBox10 pink, as Pic40a_Click does.
    ''' </summary>
    Private Sub Pic42a_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 3
        GroupBox10.BackColor = Color.Pink
    End Sub
    Private Sub Button72_MouseClick(sender As Object, e As MouseEventArgs) Handles Button72.MouseClick
        Pic42_LoadA()
    End Sub

    Private Sub Pic42_Load_Click(sender As Object, e As EventArgs)
        Pic42_LoadA()
    End Sub

    ''' <summary>
    ''' Loads the second strip's image the same way as Pic40_LoadA, tracking its own folder in
    ''' Pic42PicA and saving its copy as 1010pD42.bmp.
    ''' </summary>
    Private Sub Pic42_LoadA()
        Try
            OpenFileDialog1.InitialDirectory = Pic42PicA
            OpenFileDialog1.FileName = "*.jpg;*.bmp;*png"
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            Dim btn As DialogResult = OpenFileDialog1.ShowDialog()
            OpenFileDialog1.Multiselect = True
            If btn = Windows.Forms.DialogResult.OK Then
                If PictureBox42.Image IsNot Nothing Then
                    PictureBox42.Image.Dispose()
                    PictureBox42.Image = Nothing
                End If
                Pic42PicA = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)                '------------- Load PictureBox42
                Using newStream As New IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)          'SAVE 色紙
                    PictureBox42.Image = New Bitmap(Image.FromStream(newStream))
                    ' This copy is what Pic42T2_Scroll rereads on each opacity change.
                    File.Copy(OpenFileDialog1.FileName, MyPath_exe & "\1010pD42.bmp", True)
                End Using
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Button74_MouseClick(sender As Object, e As MouseEventArgs) Handles Button74.MouseClick
        Pic42_PestA()
    End Sub

    Private Sub Pic42_Pest_Click(sender As Object, e As EventArgs)
        Pic42_PestA()
    End Sub

    ''' <summary>
    ''' Clipboard paste for the second strip, following the same steps and leaving the same empty
    ''' result as Pic40_PestA.
    ''' </summary>
    Private Sub Pic42_PestA()
        Try
            If PictureBox42.Image IsNot Nothing Then
                PictureBox42.Image.Dispose()
                PictureBox42.Image = Nothing
            End If
            Dim Dat As IDataObject = Clipboard.GetDataObject
            Dim Img As Image = Dat.GetData(DataFormats.Bitmap)
            If Img IsNot Nothing Then
                PictureBox42.Image = Img
                Clipboard.SetDataObject(New DataObject)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the range to 5 to 2000 each time, then applies the value as PictureBox42's width.
    ''' </summary>
    Private Sub NumericUpDown18_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown18.ValueChanged
        Try
            NumericUpDown18.Maximum = 2000
            NumericUpDown18.Minimum = 5
            NumericUpDown18.Increment = 1
            PictureBox42.Width = Convert.ToInt32(NumericUpDown18.Value)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as above, applied to PictureBox42's height.
    ''' </summary>
    Private Sub NumericUpDown19_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown19.ValueChanged
        Try
            NumericUpDown19.Maximum = 2000
            NumericUpDown19.Minimum = 5
            NumericUpDown19.Increment = 1
            PictureBox42.Height = Convert.ToInt32(NumericUpDown19.Value)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns the second strip on or off. It does not enable or disable TrackBar2, and the
    ''' invalidate comes after the Try block, so it runs on the error path too.
    ''' </summary>
    Private Sub Obi_CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Obi_CheckBox2.CheckedChanged
        Dim S1 As String
        Try
            S1 = Obi_CheckBox2.Checked
            If S1 = "" Then Obi_CheckBox2.Checked = False
            If Obi_CheckBox2.Checked = True Then
                Obi_CheckBox2.Text = "Obi - 2_ON"
                Obi_CheckBox2.ForeColor = Color.Red
                PictureBox42.Width = Convert.ToInt32(NumericUpDown18.Value)
                PictureBox42.Height = Convert.ToInt32(NumericUpDown19.Value)
                PictureBox42.Visible = True
                ' Redraws the second strip at TrackBar2's opacity once the size is applied.
                Pic42T2_Scroll()
            Else
                Obi_CheckBox2.Text = "Obi - 2_OFF"
                Obi_CheckBox2.ForeColor = Color.Black
                PictureBox42.Visible = False
            End If
        Catch ex As Exception
            Obi_CheckBox2.Checked = False
            Obi_CheckBox2.Text = "Obi - 2_OFF"
            Obi_CheckBox2.ForeColor = Color.Black
            PictureBox42.Visible = False
        End Try
        PictureBox42.Invalidate()
    End Sub

    Private Sub TrackBar2_Scroll(sender As Object, e As EventArgs) Handles TrackBar2.Scroll
        Pic42T2_Scroll()
    End Sub

    ''' <summary>
    ''' Same opacity rebuild as Pic40T1_Scroll, using TrackBar2 and 1010pD42.bmp, but a failure is
    ''' reported in a message box, for instance when no file has been loaded for this strip yet.
    ''' </summary>
    Private Sub Pic42T2_Scroll()
        Try
            Dim value As Single
            value = TrackBar2.Value
            value /= 10
            Dim bmp As New Bitmap(PictureBox42.Width, PictureBox42.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            Dim img As Image = Image.FromFile(IO.Path.Combine(MyPath_exe, "1010pD42.bmp"))
            Dim cm As New ColorMatrix
            cm.Matrix33 = 1 - value
            Dim ia As New ImageAttributes()
            ia.SetColorMatrix(cm)
            g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
            img.Dispose()
            g.Dispose()
            PictureBox42.Image = bmp
        Catch ex As Exception
            MessageBox.Show("TrackBar2       Error:" & ex.Message)
        End Try
    End Sub

#End Region


#Region "PictureBox4"


    ''' <summary>
    ''' Paints TextBox1's text in either shadow or outline mode, then resizes PictureBox4 to fit the
    ''' measured text. A non-numeric font size makes Convert.ToSingle throw, and the catch skips the
    ''' rest of the paint.
    ''' </summary>
    Private Sub PictureBox4_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox4.Paint
        Dim myFont As Font
        Dim myFontColor As SolidBrush
        Dim myFontColor2 As SolidBrush
        Try
            Dim fStyle As FontStyle = FontStyle.Regular 'Regularは標準の意

            ' Only the exact text "True" turns a style on; any other text, including "true",
            ' clears that flag.
            If Conf_TextBox4.Text = "True" Then        '太字----------
                fStyle = fStyle Or FontStyle.Bold
            Else
                '太字を取り消し
                fStyle = fStyle And (Not FontStyle.Bold)
            End If
            If Conf_TextBox5.Text = "True" Then        '斜体--------
                fStyle = fStyle Or FontStyle.Italic
            Else
                '斜体を取り消し
                fStyle = fStyle And (Not FontStyle.Italic)
            End If
            If Conf_TextBox6.Text = "True" Then        '下線---------
                fStyle = fStyle Or FontStyle.Underline
            Else
                '下線を取り消し
                fStyle = fStyle And (Not FontStyle.Underline)
            End If
            Dim fName As String = Conf_TextBox1.Text           'フォント種----
            Dim fSize As Single = Convert.ToSingle(Conf_TextBox2.Text)      'フォントサイズ------
            myFont = New Font(fName, fSize, fStyle)
            myFontColor = New SolidBrush(Color.FromName(Conf_TextBox3.Text))          'フォントカラー----
            myFontColor2 = New SolidBrush(Color.FromName(Conf_TextBox8.Text))      'フォント縁色-----
            '-------------------------------------------------------------
            If Conf_CheckBox2.Checked = False Then
                Dim FP1 As Integer = Convert.ToInt32(Conf_NumericUpDown1.Value)            'フォント X-----------
                Dim FP2 As Integer = Convert.ToInt32(Conf_NumericUpDown2.Value)          'フォント Y-----------------

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' Shadow mode: the text is drawn first in the Conf_TextBox8 colour at the origin,
                ' then in the main colour offset by NumericUpDown1 and 2. Example: an offset of
                ' (2, 2) puts the main text 2 pixels right and down from its shadow.
                e.Graphics.DrawString(TextBox1.Text, myFont, myFontColor2, 0, 0)
                e.Graphics.DrawString(TextBox1.Text, myFont, myFontColor, FP1, FP2)
            Else
                Dim CPNo As Integer = 2      '縁取り太さ--------
                Dim CPNo2 As Integer = 2     '縁取り太さ--------
                Dim myFontColor3 As SolidBrush = New SolidBrush(Color.FromName(Conf_TextBox9.Text))      'フォント縁色-----
                Dim FP1 As Integer = Convert.ToInt32(Conf_NumericUpDown3.Value)
                Dim FP2 As Integer = Convert.ToInt32(Conf_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using myFont2 As Font = New Font(fName, fSize, fStyle)           '影
                    ' Outline mode stamps the text in the Conf_TextBox9 colour at every offset
                    ' from -FP1 to FP1 on both axes around (2, 2). FP1 = 2 gives 25 copies forming
                    ' a 2-pixel rim, FP1 = 0 gives one copy, and a negative FP1 skips the loop.
                    For x As Integer = (0 - FP1) To FP1
                        For y As Integer = (0 - FP1) To FP1
                            e.Graphics.DrawString(TextBox1.Text, myFont2, myFontColor3, CPNo + x, CPNo2 + y)
                        Next
                    Next
                    ' NumericUpDown4's value is used for both X and Y of the main text, so it can
                    ' only move diagonally.
                    e.Graphics.DrawString(TextBox1.Text, myFont2, myFontColor, CPNo + FP2, CPNo2 + FP2)
                End Using
            End If
            '-------------------------------------------------------------
            Dim myFont3 As Font = New Font(fName, fSize, fStyle)
            ' The text is measured on an off-screen 580×580 bitmap with a wrap width of 580, so
            ' long captions wrap and the box grows taller instead of wider.
            Dim bmp As New Bitmap(580, 580)
            Dim sf As New StringFormat()           'テキストを描画するためのオブジェクト
            Dim myTextWidth As Integer = 580           '描画する文字列の幅
            Dim g As Graphics = Graphics.FromImage(bmp) 'テキストを測定するためのオブジェクト
            g.DrawString(TextBox1.Text, myFont3, Brushes.Black, 0, 0, sf)

            Dim sz As SizeF = g.MeasureString(TextBox1.Text, myFont3, myTextWidth, sf) '描画された文字列の幅を計測する
            ' Adding 20 to the width and 3 to the height leaves room for the shadow or outline
            ' offsets beyond the measured text.
            PictureBox4.Width = CInt(sz.Width + 20)           'フォントサイズ（横）
            PictureBox4.Height = CInt(sz.Height + 3)           'フォントサイズ（高さ）
            PictureBox4.BringToFront()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Drags the caption box with the same cursor-minus-offset rule and records Pic4X and Pic4Y;
    ''' unlike the strips, no paint step clamps it inside PictureBox1.
    ''' </summary>
    Private Sub PictureBox4_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox4.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox4_NewSize
                Pic4X = PictureBox4.Location.X
                Pic4Y = PictureBox4.Location.Y
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Switches TabControl1 to tab index 2 and marks GroupBox7 pink.
    ''' </summary>
    Private Sub Pic4a_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 2
        GroupBox7.BackColor = Color.Pink
    End Sub

#End Region

End Class
