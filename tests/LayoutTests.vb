Imports WindowsApplication1

''' <summary>The card layout helpers: JARL frame, portrait / landscape, rig auto choice, Zure/Futi.</summary>
Public Class LayoutTests

    ''' <summary>
    ''' Six one-colour bitmaps named after the letters of JA1ZYX are put in JARL_CALL. Typing that
    ''' call must put each letter's picture into the matching JARL box.
    ''' </summary>
    <Fact>
    Public Sub TypedCall_FillsTheSixJarlBoxesWithTheirLetterPictures()
        Dim folder = Ui.NewAppFolder()
        Dim colours = {Color.Red, Color.Green, Color.Blue, Color.Yellow, Color.Cyan, Color.Magenta}
        For i = 0 To 5
            Using bm As New Bitmap(28, 40)
                Graphics.FromImage(bm).Clear(colours(i))
                bm.Save(IO.Path.Combine(folder, "JARL_CALL", "JA1ZYX".Chars(i) & ".bmp"), Imaging.ImageFormat.Bmp)
            End Using
        Next
        ' The form starts only after the bitmaps exist in the folder.
        Dim f = Ui.Run(Function() Ui.Start(New Form1(), folder))
        Ui.Do(Sub()
                  f.TextBox5.Text = "JA1ZYX"
                  Ui.KeyUp(f.TextBox5)
              End Sub)
        ' The boxes fill after KeyUp without further input, so the test waits for the last letter,
        ' X, to show in TextBox266.
        Assert.True(Ui.WaitFor(Function() f.TextBox266.Text = "X"))
        Ui.Do(Sub()
                  Dim boxes = {f.PictureBox61, f.PictureBox62, f.PictureBox63, f.PictureBox64, f.PictureBox65, f.PictureBox66}
                  For i = 0 To 5
                      ' Pixel (5, 5) lies inside each 28 x 40 letter picture, and its colour
                      ' identifies which file was loaded.
                      Assert.Equal(colours(i).ToArgb(), CType(boxes(i).Image, Bitmap).GetPixel(5, 5).ToArgb())
                  Next
                  f.Hide()
              End Sub)
    End Sub

    ''' <summary>
    ''' Ticking portrait unticks landscape and swaps the card and the JARL boxes to upright sizes,
    ''' with a red label. Ticking landscape swaps them back, with a black label.
    ''' </summary>
    <Fact>
    Public Sub Portrait_TurnsTheCardAndTheJarlBoxes_LandscapeTurnsThemBack()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  f.CheckBox14.Checked = True
                  Assert.False(f.CheckBox13.Checked)
                  Assert.Equal(New Size(397, 583), f.PictureBox1.Size)
                  Assert.Equal(New Size(28, 40), f.PictureBox61.Size)
                  Assert.Equal(Color.Red, f.CheckBox14.ForeColor)
                  f.CheckBox13.Checked = True
                  Assert.Equal(New Size(583, 397), f.PictureBox1.Size)
                  Assert.Equal(New Size(40, 28), f.PictureBox66.Size)
                  Assert.Equal(Color.Black, f.CheckBox14.ForeColor)
              End Sub)
    End Sub

    ''' <summary>
    ''' The rig whose band list holds an entry that the band starts with is selected. With no match,
    ''' the tab stays where it was.
    ''' </summary>
    <Fact>
    Public Sub RigAutoChoice_SelectsTheRigWhoseBandListTheBandStartsWith_OrLeavesTheTab()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  f.TextBoxRig1A.Text = "7.#14.#"
                  f.TextBoxRig2A.Text = ""
                  f.TextBoxRig3A.Text = "144#430#"
                  f.TabControl4.SelectedIndex = 0
                  ' "144.450" starts with the "144" entry but not with "14.", so rig 3 is chosen
                  ' and its list is highlighted LightSkyBlue.
                  f.TextBox10.Text = "144.450"
                  f.Rig_CheckBox3.Checked = False
                  ' The box is switched off and on again, so the automatic choice runs afresh for
                  ' the new band.
                  f.Rig_CheckBox3.Checked = True
                  Assert.Equal(2, f.TabControl4.SelectedIndex)
                  Assert.Equal(Color.LightSkyBlue, f.TextBoxRig3A.BackColor)
                  ' "1200.1" starts with none of "7.", "14.", "144" or "430", so the tab stays at
                  ' 2.
                  f.TextBox10.Text = "1200.1"
                  f.Rig_CheckBox3.Checked = False
                  f.Rig_CheckBox3.Checked = True
                  Assert.Equal(2, f.TabControl4.SelectedIndex)
              End Sub)
    End Sub

    <Fact>
    Public Sub StartWithOutlineSaved_ShowsTheOutlineSpinners()
        Dim folder = Ui.NewAppFolder()
        Dim design = IO.Path.Combine(folder, "QSLpBMP", "1010p.QSLp")
        ' The design file is edited before the start, so Load reads Ur_CheckBox2 as True.
        IO.File.WriteAllText(design, IO.File.ReadAllText(design).Replace("Ur_CheckBox2=False", "Ur_CheckBox2=True"))
        Dim f = Ui.Run(Function() Ui.Start(New Form1(), folder))
        Ui.Do(Sub()
                  ' A control on a tab page that is not shown reports Visible False, so its tab is
                  ' brought forward first.
                  Ui.ShowTab(f.Ur_NumericUpDown3)
                  Assert.True(f.Ur_NumericUpDown3.Visible)
                  Assert.False(f.Ur_NumericUpDown1.Visible)
                  f.Hide()
              End Sub)
    End Sub

    ''' <summary>
    ''' Several on/off boxes are switched in both directions. Where boxes exclude each other
    ''' (CheckBox8/9 and the help modes 64/65), ticking one unticks the other and moves or switches
    ''' what it controls.
    ''' </summary>
    <Fact>
    Public Sub OnOffBoxes_SwitchBothWays_AndTheHelpModeBoxesKeepTheOneTicked()
        Dim f = Ui.Main()
        Ui.Do(Sub()
                  f.Qth_CheckBox1.Checked = False
                  f.Qth_CheckBox1.Checked = True
                  ' Turning Qth_CheckBox1 on writes "_ON" into Label95.
                  Assert.Equal("_ON", f.Label95.Text)
                  f.Qsl_CheckBox1.Checked = True
                  f.Qsl_CheckBox1.Checked = False
                  Assert.False(f.Qsl_CheckBox1.Checked)
                  ' Unticking Qsl_CheckBox1 also disables the count spinner NumericUpDown11.
                  Assert.False(f.NumericUpDown11.Enabled)
                  f.Qsl_CheckBox1.Checked = True
                  f.Qth_CheckBox3.Checked = True
                  ' Checked is set to a known value before each click, so the click handler starts
                  ' from that state.
                  Ui.MouseClick(f.Qth_CheckBox3)
                  Assert.True(f.CheckBox11.Checked)
                  f.Qth_CheckBox3.Checked = False
                  Ui.MouseClick(f.Qth_CheckBox3)
                  Assert.False(f.CheckBox11.Checked)
                  f.CheckBox8.Checked = True
                  f.CheckBox9.Checked = True
                  Assert.True(f.CheckBox9.Checked)
                  Assert.False(f.CheckBox8.Checked)
                  ' With CheckBox9, PictureBox13 sits 3 px to the right of PictureBox12 at the
                  ' same top.
                  Assert.Equal(New Point(f.PictureBox12.Right + 3, f.PictureBox12.Top), f.PictureBox13.Location)
                  f.CheckBox8.Checked = True
                  Assert.True(f.CheckBox8.Checked)
                  Assert.False(f.CheckBox9.Checked)
                  ' With CheckBox8, PictureBox13 sits 30 px below PictureBox12 at the same left.
                  Assert.Equal(New Point(f.PictureBox12.Left, f.PictureBox12.Top + 30), f.PictureBox13.Location)
                  f.TabControl4.SelectedIndex = 1
                  f.Rig_CheckBox1.Checked = False
                  f.Rig_CheckBox1.Checked = True
                  ' On rig tab 1, turning Rig_CheckBox1 on enables rig 2's band list.
                  Assert.True(f.TextBoxRig2A.Enabled)
                  f.CheckBox63.Checked = True
                  f.CheckBox64.Checked = True
                  Assert.True(f.CheckBox64.Checked)
                  Assert.True(f.ToolTip1.Active)
                  f.CheckBox65.Checked = True
                  Assert.True(f.CheckBox65.Checked)
                  Assert.False(f.CheckBox64.Checked)
                  Assert.True(f.ToolTip2.Active)
                  ' Only the tooltip of the ticked help mode stays active.
                  Assert.False(f.ToolTip1.Active)
              End Sub)
    End Sub

End Class
