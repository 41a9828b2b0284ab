Imports System.Reflection
Imports WindowsApplication1

''' <summary>The Obi strips' transparency sliders.</summary>
Public Class ObiStripTests

    <Fact>
    Public Sub Sliders_RedrawEachStripHalfTransparentFromItsSavedCopy()
        Dim f = Ui.Main()
        ' An opaque red 40 by 20 PNG in a fresh folder serves as the strip image for both strips.
        Dim file = IO.Path.Combine(Ui.NewAppFolder(), "strip.png")
        Using bm As New Bitmap(40, 20, Imaging.PixelFormat.Format32bppArgb)
            Graphics.FromImage(bm).Clear(Color.Red)
            bm.Save(file, Imaging.ImageFormat.Png)
        End Using
        For Each strip In {(f.Obi_CheckBox1, f.TrackBar1, f.PictureBox40, "Pic40_Load"), (f.Obi_CheckBox2, f.TrackBar2, f.PictureBox42, "Pic42_Load")}
            ' Queued before the menu item opens the dialog; the answering thread waits until the
            ' dialog shows.
            Ui.AnswerFileDialog(file)
            Ui.Do(Sub()
                      strip.Item1.Checked = True
                      Ui.Field(Of ToolStripMenuItem)(f, strip.Item4).PerformClick()
                      Dim loaded = strip.Item3.Image
                      strip.Item2.Value = 5
                      ' Setting Value does not raise Scroll, so OnScroll is invoked by reflection
                      ' to run the slider's handler.
                      GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(strip.Item2, {EventArgs.Empty})
                      Dim drawn = CType(strip.Item3.Image, Bitmap)
                      Assert.NotSame(loaded, drawn)
                      Assert.Equal(strip.Item3.Size, drawn.Size)
                      ' At value 5 the alpha should lie near half of the opaque 255; the range
                      ' allows for rounding.
                      Assert.InRange(CInt(drawn.GetPixel(1, 1).A), 118, 138)
                  End Sub)
        Next
    End Sub

End Class
