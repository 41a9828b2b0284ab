Imports WindowsApplication1

Public Class StartTests

    <Fact>
    Public Sub Start_OpensTheMainWindowWithItsCardAndIcon()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  Assert.True(f.Visible)
                  Assert.Equal(" 0928-1010p", f.Text)
                  Assert.True(f.PictureBox1.Visible)
                  Assert.Equal(16, f.Icon.Width)
              End Sub)
    End Sub

End Class
