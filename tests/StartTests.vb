Imports WindowsApplication1

Public Class StartTests

    <Fact>
    Public Sub Start_OpensTheMainWindowWithItsCardAndIcon()
        Dim f = Ui.Main()
        ' The card image may arrive after Show returns, so WaitFor polls the UI thread for up to
        ' ten seconds instead of checking once.
        Assert.True(Ui.WaitFor(Function() f.PictureBox1.Image IsNot Nothing))
        Ui.Do(Sub()
                  Assert.True(f.Visible)
                  Assert.Equal("0928-1010p                    QSLpFile = 1010p.QSLp", f.Text)
                  Assert.Equal(16, f.Icon.Width)
                  Assert.True(IO.Directory.Exists(f.FileSystemWatcher1.Path))
              End Sub)
    End Sub

End Class
