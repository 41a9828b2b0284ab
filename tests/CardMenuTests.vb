Imports WindowsApplication1

''' <summary>The right-click menus of the card's pictures and markers, and the card's picture buttons.</summary>
Public Class CardMenuTests

    <Fact>
    Public Sub RightClick_OpensTheMenuOfEachPictureAndMarker_AndEditMarksItsGroup()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  Dim menus = {(f.PictureBox1, "Pic1a"), (f.PictureBox2, "Pic2a"), (f.PictureBox48, "Pic2a"), (f.PictureBox3, "Pic3a"),
                               (f.PictureBox49, "Pic3a"), (f.PictureBox4, "Pic4a"), (f.PictureBox5, "Pic5a"), (f.PictureBox32, "Pic5a"),
                               (f.PictureBox6, "Pic6a"), (f.PictureBox10, "QSO_ALLa"), (f.PictureBox23, "QSO_ALLa"),
                               (f.PictureBox24, "Pic24_25a"), (f.PictureBox25, "Pic24_25a"), (f.PictureBox26, "Pic26_27a"),
                               (f.PictureBox51, "Pic26_27a"), (f.PictureBox28, "Pic28_29a"), (f.PictureBox53, "Pic28_29a"),
                               (f.PictureBox38, "Pic38a"), (f.PictureBox39, "Pic39a"), (f.PictureBox40, "Pic40a"), (f.PictureBox50, "Pic40a"),
                               (f.PictureBox42, "Pic42a"), (f.PictureBox52, "Pic42a"), (f.PictureBox47, "Pic47a")}
                  For Each m In menus
                      Ui.RightClick(m.Item1)
                      Assert.True(m.Item1.ContextMenuStrip.Visible, m.Item1.Name)
                      Assert.Same(Ui.Field(Of ToolStripMenuItem)(f, m.Item2), m.Item1.ContextMenuStrip.Items(0))
                      m.Item1.ContextMenuStrip.Close()
                  Next
                  Assert.Equal(8, f.PictureBox1.ContextMenuStrip.Items.Count)
                  Ui.RightClick(f.PictureBox48)
                  f.PictureBox48.ContextMenuStrip.Items(0).PerformClick()
                  Assert.Equal(3, f.TabControl1.SelectedIndex)
                  Assert.Equal(Color.Pink, f.GroupBox27.BackColor)
              End Sub)
    End Sub

    ''' <summary>
    ''' Two copies are made in turn: Copy1A gives a 583 x 388 picture from the 583 x 397 card, and
    ''' CopyHY gives 1024 x 682. The output size comes from the item clicked, not from the source
    ''' picture, and each click adds one to the QSLp count in NumericUpDown11.
    ''' </summary>
    <Fact>
    Public Sub CopyItems_RenderTheCardAtTheirSizeAndCountTheQSLp()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  ' CheckBox13 is the landscape choice; LayoutTests shows that it makes the card
                  ' 583 x 397.
                  f.CheckBox13.Checked = True
                  f.PictureBox1.Image = New Bitmap(583, 397)
                  Dim count = f.NumericUpDown11.Value
                  Ui.Field(Of ToolStripMenuItem)(f, "Copy1A").PerformClick()
                  Assert.Equal(New Size(583, 388), f.PictureBox46.Image.Size)
                  Ui.Field(Of ToolStripMenuItem)(f, "CopyHY").PerformClick()
                  Assert.Equal(New Size(1024, 682), f.PictureBox46.Image.Size)
                  ' The count is read before the first click, so two clicks raise it by exactly 2.
                  Assert.Equal(count + 2, f.NumericUpDown11.Value)
              End Sub)
    End Sub

    ''' <summary>
    ''' The card frame is drawn at width 1 in red on a landscape card, and then again with an
    ''' unreadable width.
    ''' </summary>
    <Fact>
    Public Sub CardFrame_OfWidthOneLiesOnTheCardEdges_AndABadWidthSkipsOnlyTheFrame()
        Dim f = Ui.Main()
        Dim boxes As New List(Of String)
        Ui.Do(Sub()
                  ' Landscape is on and portrait (CheckBox14) is off. CheckBox18 turns the frame
                  ' on, TextBox163 holds its width and TextBox210 holds its colour name.
                  f.CheckBox13.Checked = True
                  f.CheckBox14.Checked = False
                  f.CheckBox18.Checked = True
                  f.TextBox163.Text = "1"
                  f.TextBox210.Text = "Red"
                  f.PictureBox1.Image = New Bitmap(583, 397)
                  ' QSLp_Print_SET is not public, so it is called by name through Ui.Invoke.
                  Ui.Invoke(f, "QSLp_Print_SET")
                  Dim card = DirectCast(f.PictureBox1.Image, Bitmap)
                  ' Column 582 is the last one of a 583-wide card and row 396 is the last one of a
                  ' 397-high card. A width-1 frame must therefore land on the final pixels and not
                  ' just beyond them.
                  Assert.Equal(Color.Red.ToArgb(), card.GetPixel(582, 200).ToArgb())
                  Assert.Equal(Color.Red.ToArgb(), card.GetPixel(300, 396).ToArgb())
              End Sub)
        ' "x" cannot be read as a width. Running the step through Ui.Run collects into boxes the
        ' text of each message box it shows.
        Dim printed = Ui.Run(Function()
                                 f.TextBox163.Text = "x"
                                 f.PictureBox1.Image = New Bitmap(583, 397)
                                 Ui.Invoke(f, "QSLp_Print_SET")
                                 Return DirectCast(f.PictureBox1.Image, Bitmap)
                             End Function, boxes)
        ' Exactly one message appears, and it names the rectangle of Picture1, so only the frame
        ' step gave up.
        Assert.StartsWith("Picture1 Rectangle", Assert.Single(boxes))
        ' The last step still ran: Label45's text stands in the top left corner.
        Assert.Contains(Linq.Enumerable.Range(0, 400), Function(i) printed.GetPixel(i Mod 40, i \ 40).A > 0)
        ' The width goes back to 1 and the frame is turned off, because Ui.Main hands later tests
        ' the same form.
        Ui.Do(Sub()
                  f.TextBox163.Text = "1"
                  f.CheckBox18.Checked = False
              End Sub)
    End Sub

    ''' <summary>
    ''' A colour picked in the dialog that equals pure red is shown by its name, and ticking
    ''' CheckBox3 afterwards keeps it ticked.
    ''' </summary>
    <Fact>
    Public Sub PictureFrameColour_PureRedIsNamed_SoPictureTwoStaysOn()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  f.CheckBox3.Checked = False
                  ' FromArgb(&HFF, 0, 0) has the same ARGB value as Color.Red but is not the named
                  ' colour, so the "Red" text has to come from the code's own matching.
                  f.ColorDialog1.Color = Color.FromArgb(&HFF, 0, 0)
              End Sub)
        ' The answer is queued before Button62 opens the dialog, which would otherwise wait for
        ' input.
        Ui.AnswerDialog("OK")
        Ui.Do(Sub()
                  Ui.MouseClick(f.Button62)
                  Assert.Equal("Red", f.TextBox211.Text)
                  f.CheckBox3.Checked = True
                  Assert.True(f.CheckBox3.Checked)
                  ' The colour comes back as TextBox211's background; it is compared by ARGB
                  ' because a named colour and an ARGB colour are not Equal.
                  Assert.Equal(Color.Red.ToArgb(), f.TextBox211.BackColor.ToArgb())
                  f.CheckBox3.Checked = False
              End Sub)
    End Sub

    ''' <summary>
    ''' Button79 and the Pic2_Load item each load a picked bitmap into their picture box and keep
    ''' the file's folder. A file that is not a picture is then tried.
    ''' </summary>
    <Fact>
    Public Sub PicLoadButtonAndFileLoadItem_PutThePickedPictureOnTheCardAndKeepItsFolder()
        Dim f = Ui.Main()
        Dim dir = Ui.NewAppFolder()
        Dim file = IO.Path.Combine(dir, "card.bmp")
        Using bm As New Bitmap(320, 210)
            bm.Save(file)
        End Using
        ' Each file dialog takes one queued answer, so the answer is queued again before the
        ' second load.
        Ui.AnswerFileDialog(file)
        Ui.Do(Sub()
                  Ui.MouseClick(f.Button79)
                  Assert.Equal(New Size(320, 210), f.PictureBox1.Image.Size)
                  ' Pic1PicA holds the folder of the picked file, not the file path itself.
                  Assert.Equal(dir, Ui.Field(Of String)(f, "Pic1PicA"))
              End Sub)
        Ui.AnswerFileDialog(file)
        Ui.Do(Sub()
                  Ui.Field(Of ToolStripMenuItem)(f, "Pic2_Load").PerformClick()
                  Assert.Equal(New Size(320, 210), f.PictureBox2.Image.Size)
                  Assert.Equal(dir, Ui.Field(Of String)(f, "Pic2PicA"))
              End Sub)
        ' A file that is no picture loads nothing and is let go again.
        Dim notAPicture = IO.Path.Combine(dir, "note.jpg")
        ' The text "73" saved under a .jpg name cannot be read as an image.
        IO.File.WriteAllText(notAPicture, "73")
        Ui.AnswerFileDialog(notAPicture)
        Ui.Do(Sub() Ui.Field(Of ToolStripMenuItem)(f, "Pic2_Load").PerformClick())
        ' FileShare.None fails while any other handle to the file is still open, so this open
        ' succeeding shows that the failed load released the file.
        IO.File.Open(notAPicture, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Close()
    End Sub

    ''' <summary>
    ''' Button81 loads a colour picture onto the card, and Button80 then replaces it from the
    ''' clipboard.
    ''' </summary>
    <Fact>
    Public Sub SubLoadAndPestButtons_ReplaceTheCardPicture()
        Dim f = Ui.Main()
        ' White.bmp in the QSL folder is one of the files that the first start writes, as
        ' DesignTests checks.
        Dim colour = IO.Path.Combine(Ui.Run(Function() Ui.Field(Of String)(f, "MyPath_exe")), "QSL", "White.bmp")
        Ui.AnswerFileDialog(colour)
        Ui.Do(Sub()
                  Ui.MouseClick(f.Button81)
                  Assert.Equal(New Size(583, 397), f.PictureBox1.Image.Size)
                  ' Pic1ColorA records the folder the colour picture came from.
                  Assert.Equal(IO.Path.GetDirectoryName(colour), Ui.Field(Of String)(f, "Pic1ColorA"))
                  ' Mono's clipboard carries no bitmaps: Pest finds none and drops the picture, as the code does.
                  Clipboard.SetText("no picture")
                  Ui.MouseClick(f.Button80)
                  ' With only text on the clipboard, the card is left with no image at all rather
                  ' than the old one.
                  Assert.Null(f.PictureBox1.Image)
              End Sub)
    End Sub

End Class
