Imports System.Drawing.Printing

Public Class Form3

    ''' <summary>
    ''' Reopens the window at the position saved in Form1's TextBox175 and TextBox176, using 20 when
    ''' either is empty, and shows the card that Form1 hands it when TextBox222 says "QSLp_Paste".
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Form1.TextBox175.Text = "" Then
            Form1.TextBox175.Text = "20"
        End If
        If Form1.TextBox176.Text = "" Then
            Form1.TextBox176.Text = "20"
        End If

        Me.Left = Form1.TextBox175.Text
        Me.Top = Form1.TextBox176.Text

        If Me.Left < 0 Then Me.Left = 20
        If Me.Top < 0 Then Me.Top = 20

        ' The card that QSLp_Check_Click has just drawn and put on the clipboard is still Form1's
        ' PictureBox1 picture while this runs, so it is copied from there.
        If Form1.TextBox222.Text = "QSLp_Paste" Then
            PictureBox1.Image = New Bitmap(Form1.PictureBox1.Image)
            Form1.TextBox222.Text = ""
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("Hagaki", 394, 583)
            PrintDocument1.DefaultPageSettings.Landscape = PictureBox1.Image.Width > PictureBox1.Image.Height
            PrintDocument1.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message & "          Print ")
        End Try
    End Sub

    ''' <summary>
    ''' Draws the card on the postcard (100 x 148 mm, turned with the card), moved in by the
    ''' W (TextBox125) and H (TextBox130) offsets in mm on each side.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim W As Single = Form1.TextBox125.Text
        Dim H As Single = Form1.TextBox130.Text
        Dim HagakiW As Single = 148
        Dim HagakiH As Single = 100

        If Not PrintDocument1.DefaultPageSettings.Landscape Then
            HagakiW = 100
            HagakiH = 148
        End If

        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        e.Graphics.DrawImage(PictureBox1.Image, W, H, HagakiW - W - W, HagakiH - H - H)

    End Sub

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.TextBox175.Text = Me.Left
        Form1.TextBox176.Text = Me.Top
    End Sub

End Class
