Imports System.Drawing.Printing
Imports WindowsApplication1

''' <summary>The check and print window (Form3) and today's QSLp list.</summary>
Public Class Form3Tests

    ''' <summary>Takes the page that a print draws, at 1/100 inch a pixel, with no printer.</summary>
    Private Class PageCatcher
        Inherits PrintController
        ''' <summary>
        ''' The bitmap is replaced at each page start, so it holds the last page printed.
        ''' </summary>
        Public Page As Bitmap
        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            Page = New Bitmap(600, 600)
            ' At 100 dots per inch, one pixel is 1/100 inch, the unit the print graphics draw in.
            Page.SetResolution(100, 100)
            Dim g = Graphics.FromImage(Page)
            ' The white background lets the margin be told apart from the navy card.
            g.Clear(Color.White)
            Return g
        End Function
    End Class

    ''' <summary>
    ''' Any open Form3 is closed first. A navy landscape card and a mail text are set up, and
    ''' QSLp_Check then opens the check window.
    ''' </summary>
    Private Shared Function OpenCheck(f As Form1) As Form3
        Ui.Do(Sub()
                  WindowsApplication1.My.MyProject.Forms.Form3.Close()
                  f.CheckBox13.Checked = True
                  Dim card As New Bitmap(583, 397)
                  Graphics.FromImage(card).Clear(Color.Navy)
                  f.PictureBox1.Image = card
                  f.CheckBox24.Checked = True
                  f.TabControl3.SelectedIndex = 1
                  f.TextBox46.Text = "TNX QSO"
                  Ui.Field(Of ToolStripMenuItem)(f, "QSLp_Check").PerformClick()
              End Sub)
        Return Ui.Form3()
    End Function

    <Fact>
    Public Sub QSLpCheck_OpensForm3WithTheCardAndTheMailText()
        Dim f = Ui.Main()
        Dim f3 = OpenCheck(f)
        Ui.Do(Sub()
                  Assert.True(f3.Visible)
                  Assert.Equal("TNX QSO", f3.TextBox1.Text)
                  Assert.Equal(New Size(583, 397), f3.PictureBox1.Image.Size)
                  ' Form3 is placed at the coordinates held in TextBox175 and TextBox176.
                  Assert.Equal(New Point(CInt(f.TextBox175.Text), CInt(f.TextBox176.Text)), f3.Location)
              End Sub)
    End Sub

    ''' <summary>
    ''' A print from Form3 with a 10 mm offset leaves white to the left and draws the navy card
    ''' after it.
    ''' </summary>
    <Fact>
    Public Sub Form3Print_DrawsTheCardOnThePostcardInsideTheOffset()
        Dim f = Ui.Main()
        Dim f3 = OpenCheck(f)
        Dim catcher As New PageCatcher()
        Ui.Do(Sub()
                  f.TextBox125.Text = "10"
                  f3.PrintDocument1.PrintController = catcher
                  ' Button1's print goes to the catcher, so no printer is needed.
                  f3.Button1.PerformClick()
              End Sub)
        ' A landscape card on a 148 x 100 mm postcard starts 10 mm (39 px) in from the left.
        Assert.Equal(Color.White.ToArgb(), catcher.Page.GetPixel(30, 200).ToArgb())
        ' 10 mm is 10 / 25.4 x 100 = about 39.4 pixels, so column 30 lies in the margin and column
        ' 45 on the card, and row 200 is inside the card's height.
        Assert.Equal(Color.Navy.ToArgb(), catcher.Page.GetPixel(45, 200).ToArgb())
    End Sub

    ''' <summary>
    ''' A bitmap saved into QSLpSave shows up in ListBox1, and clicking it opens Form3 with that
    ''' picture.
    ''' </summary>
    <Fact>
    Public Sub NewCardFile_IsListedAndOpensInForm3OnAClick()
        Dim f = Ui.Main()
        Dim dir = IO.Path.Combine(Ui.Run(Function() Ui.Field(Of String)(f, "MyPath_exe")), "QSLpSave")
        Using bm As New Bitmap(200, 100)
            bm.Save(IO.Path.Combine(dir, "JA1ZZZ_QSLp.bmp"))
        End Using
        ' The file appears in the list without any UI action, so the test polls instead of
        ' checking once.
        Assert.True(Ui.WaitFor(Function() f.ListBox1.Items.Contains("JA1ZZZ_QSLp.bmp")))
        Ui.Do(Sub()
                  f.ListBox1.SelectedItem = "JA1ZZZ_QSLp.bmp"
                  Ui.MouseClick(f.ListBox1)
                  Dim f3 = WindowsApplication1.My.MyProject.Forms.Form3
                  Assert.True(f3.Visible)
                  ' The picture is shown at the file's own 200 x 100 size.
                  Assert.Equal(New Size(200, 100), f3.PictureBox1.Image.Size)
              End Sub)
    End Sub

End Class
