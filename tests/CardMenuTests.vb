Imports WindowsApplication1

''' <summary>The card's own menu items (PictureBox1): Edit, Paste Load, File Load, Color Load.</summary>
Public Class CardMenuTests

    <Fact>
    Public Sub Pic1Edit_SelectsTheWakuTabAndMarksItsGroup()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  Ui.Field(Of ToolStripMenuItem)(f, "Pic1a").PerformClick()
                  Assert.Equal(3, f.TabControl1.SelectedIndex)
                  Assert.Equal(Color.Pink, f.GroupBox26.BackColor)
              End Sub)
    End Sub

    <Fact>
    Public Sub Pic1FileLoad_PutsThePickedPictureOnTheCardAndKeepsItsFolder()
        Dim f = Ui.Main()
        Dim dir = Ui.NewAppFolder()
        Dim file = IO.Path.Combine(dir, "card.bmp")
        Using bm As New Bitmap(320, 210)
            bm.Save(file)
        End Using
        Ui.AnswerFileDialog(file)
        Ui.Do(Sub()
                  Ui.Field(Of ToolStripMenuItem)(f, "LoadPic1A").PerformClick()
                  Assert.Equal(New Size(320, 210), f.PictureBox1.Image.Size)
                  Assert.Equal(dir, Ui.Field(Of String)(f, "Pic1PicA"))
              End Sub)
    End Sub

    <Fact>
    Public Sub PicLoadAndSubLoadButtons_LoadTheCardAndKeepTheirFolders()
        Dim f = Ui.Main()
        Dim dir = Ui.NewAppFolder()
        Dim file = IO.Path.Combine(dir, "card.bmp")
        Using bm As New Bitmap(330, 220)
            bm.Save(file)
        End Using
        Ui.AnswerFileDialog(file)
        Ui.Do(Sub()
                  Ui.MouseClick(f.Button79)
                  Assert.Equal(New Size(330, 220), f.PictureBox1.Image.Size)
                  Assert.Equal(dir, Ui.Field(Of String)(f, "Pic1PicA"))
              End Sub)
        Dim colour = IO.Path.Combine(Ui.Run(Function() Ui.Field(Of String)(f, "MyPath_exe")), "QSL", "White.bmp")
        Ui.AnswerFileDialog(colour)
        Ui.Do(Sub()
                  Ui.MouseClick(f.Button81)
                  Assert.Equal(New Size(583, 397), f.PictureBox1.Image.Size)
                  Assert.Equal(IO.Path.GetDirectoryName(colour), Ui.Field(Of String)(f, "Pic1ColorA"))
              End Sub)
    End Sub

End Class
