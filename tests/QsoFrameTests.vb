Imports WindowsApplication1

''' <summary>The QSO frame's Big and Color buttons, and the redraw of the RIG/ANT text and caption.</summary>
Public Class QsoFrameTests

    <Fact>
    Public Sub BigAndColor_ChangeTheFrameOfTheChosenLayoutOnly()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  f.ComboBox3.SelectedIndex = 1
                  Dim width = CInt(f.TextBox162.Text)
                  Ui.MouseClick(f.Button42)
                  Assert.Equal(width + 1, CInt(f.TextBox162.Text))
                  Assert.Equal(width + 1, Ui.Field(Of Integer)(f, "QsoWakuF_B"))
                  Ui.MouseClick(f.Button43)
                  Assert.Equal(width, CInt(f.TextBox162.Text))
                  f.ColorDialog1.Color = Color.FromArgb(&HFF, &HFF, &H80, &H80)
              End Sub)
        Ui.AnswerDialog("OK")
        Ui.Do(Sub()
                  Dim other = Ui.Field(Of String)(f, "QsoWakuColor_A")
                  Ui.MouseClick(f.Button64)
                  Assert.Equal("Orange", f.TextBox213.Text)
                  Assert.Equal(Color.FromArgb(&HFF, &HFF, &H80, &H80).ToArgb(), f.TextBox213.BackColor.ToArgb())
                  Assert.Equal("Orange", Ui.Field(Of String)(f, "QsoWakuColor_B"))
                  Assert.Equal(other, Ui.Field(Of String)(f, "QsoWakuColor_A"))
              End Sub)
    End Sub

    <Fact>
    Public Sub RigSpinnersAndRigCaption_RedrawTheirText()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  Dim rigPaints = 0
                  Dim cardPaints = 0
                  AddHandler f.PictureBox26.Paint, Sub(s, e) rigPaints += 1
                  AddHandler f.PictureBox1.Paint, Sub(s, e) cardPaints += 1
                  f.Rig_CheckBox1.Checked = True
                  For Each spinner In {f.Rig_NumericUpDown1, f.Rig_NumericUpDown2, f.Rig_NumericUpDown3, f.Rig_NumericUpDown4}
                      Application.DoEvents()
                      rigPaints = 0
                      spinner.Value = If(spinner.Value = spinner.Maximum, spinner.Minimum, spinner.Value + 1)
                      f.PictureBox26.Update()
                      Assert.True(rigPaints > 0, spinner.Name)
                  Next
                  Application.DoEvents()
                  cardPaints = 0
                  Ui.KeyUp(f.TextBox114)
                  f.PictureBox1.Update()
                  Assert.True(cardPaints > 0)
              End Sub)
    End Sub

End Class
