Imports WindowsApplication1

''' <summary>The QSO frame's Big and Color buttons, and the redraw of the RIG/ANT text and caption.</summary>
Public Class QsoFrameTests

    <Fact>
    Public Sub BigAndColor_ChangeTheFrameOfTheChosenLayoutOnly()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  ' Layout index 1 is the one whose frame settings are stored in the fields ending
                  ' in B.
                  f.ComboBox3.SelectedIndex = 1
                  Dim width = CInt(f.TextBox162.Text)
                  ' Button42 widens the frame by one and Button43 narrows it back, both in the
                  ' text box and in the field.
                  Ui.MouseClick(f.Button42)
                  Assert.Equal(width + 1, CInt(f.TextBox162.Text))
                  Assert.Equal(width + 1, Ui.Field(Of Integer)(f, "QsoWakuF_B"))
                  Ui.MouseClick(f.Button43)
                  Assert.Equal(width, CInt(f.TextBox162.Text))
                  ' The colour is set before the dialog opens, so pressing OK makes the dialog
                  ' return it.
                  f.ColorDialog1.Color = Color.FromArgb(&HFF, &HFF, &H80, &H80)
              End Sub)
        ' Started outside Ui.Do so its thread can poll while the UI thread waits in the modal
        ' colour dialog.
        Ui.AnswerDialog("OK")
        Ui.Do(Sub()
                  Dim other = Ui.Field(Of String)(f, "QsoWakuColor_A")
                  Ui.MouseClick(f.Button64)
                  Assert.Equal("Orange", f.TextBox213.Text)
                  Assert.Equal(Color.FromArgb(&HFF, &HFF, &H80, &H80).ToArgb(), f.TextBox213.BackColor.ToArgb())
                  Assert.Equal("Orange", Ui.Field(Of String)(f, "QsoWakuColor_B"))
                  ' The colour of layout A must stay unchanged, which shows that only the chosen
                  ' layout was changed.
                  Assert.Equal(other, Ui.Field(Of String)(f, "QsoWakuColor_A"))
              End Sub)
    End Sub

    <Fact>
    Public Sub LayoutSix_DrawsItsRulesFromStartToEnd_WhereverTheGridIs()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  ' The form is shared by every test, so its frame switch and layout are saved
                  ' here and restored at the end.
                  Dim frameOn = f.CheckBox17.Checked
                  Dim layout = f.ComboBox3.SelectedIndex
                  f.CheckBox17.Checked = True
                  f.ComboBox3.SelectedIndex = 5
                  ' These values place the grid so that its corner lands where the comment below
                  ' gives it; width 1, colour red.
                  f.TextBox160.Text = "100"
                  f.TextBox161.Text = "50"
                  f.TextBox162.Text = "1"
                  f.TextBox213.Text = "Red"
                  ' A blank card, so only the red pixels this drawing makes are counted.
                  f.PictureBox1.Image = New Bitmap(583, 397)
                  Ui.Invoke(f, "QSLp_Print_SET")
                  Dim card = DirectCast(f.PictureBox1.Image, Bitmap)
                  Dim red = Function(x As Integer, y As Integer) card.GetPixel(x, y).ToArgb() = Color.Red.ToArgb()
                  ' The grid's corner is at x 51, y 102; the second rule runs from x 61 to 161 at y 142.
                  Assert.True(red(110, 142))
                  ' x 166 lies past the rule's end at 161.
                  Assert.False(red(166, 142))
                  ' Read as width and height, the end point made that rule an ellipse reaching down to y 284.
                  Assert.DoesNotContain(Linq.Enumerable.Range(0, 99), Function(i) red(136 + i Mod 11, 280 + i \ 11))
                  ' Restores the layout and the frame switch saved at the start.
                  f.ComboBox3.SelectedIndex = layout
                  f.CheckBox17.Checked = frameOn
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
                      ' Flushes pending paints, so the count starts from this spinner's change
                      ' alone.
                      Application.DoEvents()
                      rigPaints = 0
                      ' At the maximum it wraps to the minimum, so the value always changes and
                      ' raises its change event.
                      spinner.Value = If(spinner.Value = spinner.Maximum, spinner.Minimum, spinner.Value + 1)
                      ' Update paints any invalidated area at once, so a count above zero shows
                      ' the change invalidated the box.
                      f.PictureBox26.Update()
                      Assert.True(rigPaints > 0, spinner.Name)
                  Next
                  Application.DoEvents()
                  cardPaints = 0
                  ' A key released in the caption box should redraw the card.
                  Ui.KeyUp(f.TextBox114)
                  f.PictureBox1.Update()
                  Assert.True(cardPaints > 0)
              End Sub)
    End Sub

End Class
