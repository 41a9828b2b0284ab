' Event handlers on Form1 for three rig controls. A colour button paints Rig_TextBox9 with a
' picked colour and writes a readable name into it. One checkbox switches an on/off state and
' shows one of ten TextBoxRigNA boxes, chosen by TabControl4's selected tab. A second checkbox
' swaps which pair of Rig_NumericUpDown controls sits in a shared slot at x 299 and 335. The
' colour and swap handlers end by invalidating PictureBox26 and PictureBox27 so they repaint from
' the new state, while the on/off handler shows or hides those same two picture boxes; the colour
' and swap handlers swallow every exception, and the on/off handler turns itself off when one
' occurs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lets the user pick a colour for Rig_TextBox9. BackColor always becomes the exact picked
    ''' colour, while Text gets a name. Text starts as Color.Name, which for a colour not built from
    ''' a name is its ARGB value as eight lowercase hex digits. The lookups below swap listed values
    ''' for fixed names, and the final check makes sure the text names a colour that Color.FromName
    ''' recognises.
    ''' </summary>
    Private Sub Button69_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Button69.MouseClick
        Try
            Dim myDialogResult As DialogResult

            ' Cancel or close skips the whole naming block, but the repaint below still runs.
            myDialogResult = ColorDialog1.ShowDialog()
            If myDialogResult = DialogResult.OK Then
                Rig_TextBox9.BackColor = ColorDialog1.Color
                ' The If blocks that follow are separate tests, not an Else chain, and each one
                ' reads the current Text. After one match, Text holds a name rather than a hex
                ' value, so no later test can match and at most one replacement happens. Example:
                ' a pick whose Name is ff0080ff fails every earlier test, becomes Blue at its own
                ' block, and every remaining test then compares against Blue and does nothing.
                Rig_TextBox9.Text = ColorDialog1.Color.Name
                ' Different values can map to the same name; this value and ffff8040 further down
                ' both become Orange. As a result, Text alone cannot rebuild the picked colour,
                ' and only BackColor keeps it exactly.
                If Rig_TextBox9.Text = "ffff8080" Then
                    Rig_TextBox9.Text = "Orange"
                End If
                If Rig_TextBox9.Text = "ff804040" Then
                    Rig_TextBox9.Text = "SaddleBrown"
                End If
                ' ff400000 and ff804000 both end as Brown, and ff804040 gets a different name,
                ' SaddleBrown.
                If Rig_TextBox9.Text = "ff400000" Then
                    Rig_TextBox9.Text = "Brown"
                End If
                If Rig_TextBox9.Text = "ffffff80" Then
                    Rig_TextBox9.Text = "Yellow"
                End If
                If Rig_TextBox9.Text = "ffff8040" Then
                    Rig_TextBox9.Text = "Orange"
                End If
                If Rig_TextBox9.Text = "ffff8000" Then
                    Rig_TextBox9.Text = "OrangeRed"
                End If
                If Rig_TextBox9.Text = "ff804000" Then
                    Rig_TextBox9.Text = "Brown"
                End If
                If Rig_TextBox9.Text = "ff80ff80" Then
                    Rig_TextBox9.Text = "Lime"
                End If
                If Rig_TextBox9.Text = "ff80ff00" Then
                    Rig_TextBox9.Text = "LightGreen"
                End If
                ' Black is the target for this value and four other listed values, so Text loses
                ' most of the difference between these dark picks.
                If Rig_TextBox9.Text = "ff004000" Then
                    Rig_TextBox9.Text = "Black"
                End If
                If Rig_TextBox9.Text = "ff808040" Then
                    Rig_TextBox9.Text = "Gray"
                End If
                If Rig_TextBox9.Text = "ff00ff80" Then
                    Rig_TextBox9.Text = "MediumSpringGreen"
                End If
                ' ff80ff80 and this value both become Lime, while ff80ff00 becomes LightGreen.
                If Rig_TextBox9.Text = "ff00ff40" Then
                    Rig_TextBox9.Text = "Lime"
                End If
                If Rig_TextBox9.Text = "ff008040" Then
                    Rig_TextBox9.Text = "Teal"
                End If
                If Rig_TextBox9.Text = "ff004040" Then
                    Rig_TextBox9.Text = "Black"
                End If
                If Rig_TextBox9.Text = "ff80ffff" Then
                    Rig_TextBox9.Text = "Skyblue"
                End If
                If Rig_TextBox9.Text = "ff004080" Then
                    Rig_TextBox9.Text = "DarkBlue"
                End If
                If Rig_TextBox9.Text = "ff408080" Then
                    Rig_TextBox9.Text = "DarkOliveGreen"
                End If
                ' The blue family is split over several names here: DarkBlue, Blue, DeepSkyBlue,
                ' RoyalBlue and MediumBlue each come from a single listed value.
                If Rig_TextBox9.Text = "ff0080ff" Then
                    Rig_TextBox9.Text = "Blue"
                End If
                If Rig_TextBox9.Text = "ff0080c0" Then
                    Rig_TextBox9.Text = "DeepSkyBlue"
                End If
                If Rig_TextBox9.Text = "ff8080ff" Then
                    Rig_TextBox9.Text = "RoyalBlue"
                End If
                If Rig_TextBox9.Text = "ff000000" Then
                    Rig_TextBox9.Text = "Black"
                End If
                If Rig_TextBox9.Text = "ff000040" Then
                    Rig_TextBox9.Text = "Black"
                End If
                If Rig_TextBox9.Text = "ffff80c0" Then
                    Rig_TextBox9.Text = "Pink"
                End If
                If Rig_TextBox9.Text = "ff8080c0" Then
                    Rig_TextBox9.Text = "MediumBlue"
                End If
                If Rig_TextBox9.Text = "ff800040" Then
                    Rig_TextBox9.Text = "Maroon"
                End If
                If Rig_TextBox9.Text = "ff400040" Then
                    Rig_TextBox9.Text = "Black"
                End If
                If Rig_TextBox9.Text = "ff400040" Then
                    Rig_TextBox9.Text = "Black"
                End If
                ' ffff80c0 and this value both end as Pink, and ff8000ff and ff400080 both end as
                ' Purple.
                If Rig_TextBox9.Text = "ffff80ff" Then
                    Rig_TextBox9.Text = "Pink"
                End If
                If Rig_TextBox9.Text = "ffff0080" Then
                    Rig_TextBox9.Text = "Red"
                End If
                If Rig_TextBox9.Text = "ff8000ff" Then
                    Rig_TextBox9.Text = "Purple"
                End If
                If Rig_TextBox9.Text = "ff400080" Then
                    Rig_TextBox9.Text = "Purple"
                End If
                ' Any text that Color.FromName does not resolve to a known colour is replaced by
                ' what QSLp_ColorName returns for the picked colour. This covers an unlisted hex
                ' value. A mapped name that does resolve is kept as it is.
                If Not Color.FromName(Rig_TextBox9.Text).IsKnownColor Then Rig_TextBox9.Text = QSLp_ColorName(ColorDialog1.Color)
            End If
            ' This repaint sits outside the OK test, so both picture boxes are invalidated after a
            ' cancel too. An exception anywhere above skips it, because the empty Catch returns at
            ' once.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns the rig display on or off. Both branches choose the visible box the same way:
    ''' SelectedIndex 0 to 9 shows TextBoxRig1A to TextBoxRig10A, in that order, and hides the other
    ''' nine, so one box is left visible. An index outside 0 to 9, such as -1 with no tab selected,
    ''' matches no Case and leaves every box as it was. The branches differ in the picture boxes,
    ''' the Label94 marker, and the chosen box's colour and Enabled state.
    ''' </summary>
    Private Sub Rig_CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rig_CheckBox1.CheckedChanged
        Try
            Dim checkedText As String = Rig_CheckBox1.Checked
            If checkedText = "" Then
                Rig_CheckBox1.Checked = True
            End If
            ' On state: both picture boxes are shown and Label94 reads _ON in red.
            If Rig_CheckBox1.Checked = True Then
                PictureBox26.Visible = True
                PictureBox27.Visible = True
                Label94.Text = "_ON"
                Label94.ForeColor = Color.Red
                ' Example: tab index 3 shows TextBoxRig4A, enables it, and colours it LightSkyBlue
                ' if Rig_CheckBox3 is ticked or White if not. Rig_CheckBox3 is read only when this
                ' handler runs, so the colour reflects its state at that moment.
                Select Case TabControl4.SelectedIndex
                    Case Is = 0
                        TextBoxRig1A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        ' Unlike cases 1 to 9, tab 0 never sets TextBoxRig1A.Enabled in either
                        ' branch, so that box keeps whatever Enabled state it already had.
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig1A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig1A.BackColor = Color.White
                        End If
                    Case Is = 1
                        TextBoxRig2A.Visible = True
                        TextBoxRig1A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        ' Re-enables the box that the off branch disables for this same tab, so
                        ' switching off and then on again leaves it editable (though still at the
                        ' moved location).
                        TextBoxRig2A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig2A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig2A.BackColor = Color.White
                        End If
                    Case Is = 2
                        TextBoxRig3A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig3A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig3A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig3A.BackColor = Color.White
                        End If
                    Case Is = 3
                        TextBoxRig4A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig4A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig4A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig4A.BackColor = Color.White
                        End If
                    Case Is = 4
                        TextBoxRig5A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig5A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig5A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig5A.BackColor = Color.White
                        End If
                    Case Is = 5
                        TextBoxRig6A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig6A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig6A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig6A.BackColor = Color.White
                        End If
                    Case Is = 6
                        TextBoxRig7A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig7A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig7A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig7A.BackColor = Color.White
                        End If
                    Case Is = 7
                        TextBoxRig8A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig8A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig8A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig8A.BackColor = Color.White
                        End If
                    Case Is = 8
                        TextBoxRig9A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig9A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig9A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig9A.BackColor = Color.White
                        End If
                    Case Is = 9
                        TextBoxRig10A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig10A.Enabled = True
                        If Rig_CheckBox3.Checked = True Then
                            TextBoxRig10A.BackColor = Color.LightSkyBlue
                        Else
                            TextBoxRig10A.BackColor = Color.White
                        End If
                End Select
            Else
                ' Off state: both picture boxes are hidden and Label94 reads _OFF in black. The
                ' chosen box always goes back to White, whatever Rig_CheckBox3 says.
                PictureBox26.Visible = False
                PictureBox27.Visible = False
                Label94.Text = "_OFF"
                Label94.ForeColor = Color.Black
                ' Same index-to-box mapping as the on branch, so the box that was visible while on
                ' stays the visible one after switching off, as long as the tab has not changed.
                Select Case TabControl4.SelectedIndex
                    Case Is = 0
                        TextBoxRig1A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        ' Only the colour changes for tab 0, so this box keeps its Enabled state
                        ' and its position.
                        TextBoxRig1A.BackColor = Color.White
                    Case Is = 1
                        TextBoxRig2A.Visible = True
                        TextBoxRig1A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig2A.BackColor = Color.White
                        ' Tabs 1 to 9 also disable the box and move it to (5, 152), while tab 0
                        ' keeps its Enabled state and position. The on branch sets Enabled back
                        ' to True, but no branch puts the box back in its old place.
                        TextBoxRig2A.Enabled = False
                        ' (5, 152) is a fixed spot inside the container; every case from 1 to 9
                        ' moves its own box to this same point.
                        TextBoxRig2A.Location = New Point(5, 152)
                    Case Is = 2
                        TextBoxRig3A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig3A.BackColor = Color.White
                        TextBoxRig3A.Enabled = False
                        TextBoxRig3A.Location = New Point(5, 152)
                    Case Is = 3
                        TextBoxRig4A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig4A.BackColor = Color.White
                        TextBoxRig4A.Enabled = False
                        TextBoxRig4A.Location = New Point(5, 152)
                    Case Is = 4
                        TextBoxRig5A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig5A.BackColor = Color.White
                        TextBoxRig5A.Enabled = False
                        TextBoxRig5A.Location = New Point(5, 152)
                    Case Is = 5
                        TextBoxRig6A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig6A.BackColor = Color.White
                        TextBoxRig6A.Enabled = False
                        TextBoxRig6A.Location = New Point(5, 152)
                    Case Is = 6
                        TextBoxRig7A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig7A.BackColor = Color.White
                        TextBoxRig7A.Enabled = False
                        TextBoxRig7A.Location = New Point(5, 152)
                    Case Is = 7
                        TextBoxRig8A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig8A.BackColor = Color.White
                        TextBoxRig8A.Enabled = False
                        TextBoxRig8A.Location = New Point(5, 152)
                    Case Is = 8
                        TextBoxRig9A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig10A.Visible = False
                        TextBoxRig9A.BackColor = Color.White
                        TextBoxRig9A.Enabled = False
                        TextBoxRig9A.Location = New Point(5, 152)
                    Case Is = 9
                        TextBoxRig10A.Visible = True
                        TextBoxRig2A.Visible = False
                        TextBoxRig3A.Visible = False
                        TextBoxRig4A.Visible = False
                        TextBoxRig5A.Visible = False
                        TextBoxRig6A.Visible = False
                        TextBoxRig7A.Visible = False
                        TextBoxRig8A.Visible = False
                        TextBoxRig9A.Visible = False
                        TextBoxRig1A.Visible = False
                        TextBoxRig10A.BackColor = Color.White
                        TextBoxRig10A.Enabled = False
                        ' Last case: TextBoxRig10A ends white, disabled and at (5, 152), the same
                        ' as cases 1 to 8.
                        TextBoxRig10A.Location = New Point(5, 152)
                End Select
            End If
        Catch ex As Exception
            ' An exception in either branch unticks the checkbox. If it was ticked, that change
            ' raises CheckedChanged again and the off branch runs. If it was already unticked,
            ' Checked does not change and no event follows, so a failing off branch cannot call
            ' this handler again.
            Rig_CheckBox1.Checked = False
        End Try
    End Sub

    ''' <summary>
    ''' Chooses which pair of numeric boxes fills the slot. Ticked shows Rig_NumericUpDown3 and 4,
    ''' unticked shows 1 and 2, and the other pair is hidden, so one pair is visible after each
    ''' change. Only the pair being shown is moved, and the hidden pair keeps its last location.
    ''' </summary>
    Private Sub Rig_CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Rig_CheckBox2.CheckedChanged
        Try
            If Rig_CheckBox2.Checked = True Then
                ' Each box of a pair goes to a fixed x, 299 or 335 (36 pixels apart). Both take
                ' their y from THW_Get_CODE, which is called once for each box rather than once
                ' for the pair.
                Rig_NumericUpDown3.Location = New Point(299, THW_Get_CODE)
                Rig_NumericUpDown4.Location = New Point(335, THW_Get_CODE)
                Rig_NumericUpDown3.Visible = True
                Rig_NumericUpDown4.Visible = True
                Rig_NumericUpDown1.Visible = False
                Rig_NumericUpDown2.Visible = False
            Else
                ' Mirror of the ticked branch with the pairs swapped. It uses the same two x
                ' positions, so the newly shown pair lands where the other pair was displayed.
                Rig_NumericUpDown1.Location = New Point(299, THW_Get_CODE)
                Rig_NumericUpDown2.Location = New Point(335, THW_Get_CODE)
                Rig_NumericUpDown1.Visible = True
                Rig_NumericUpDown2.Visible = True
                Rig_NumericUpDown3.Visible = False
                Rig_NumericUpDown4.Visible = False
            End If
            ' Repaint after the swap. If the code above throws, for example inside THW_Get_CODE,
            ' this step is skipped, because the empty Catch returns without invalidating the
            ' picture boxes.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
        Catch ex As Exception
        End Try
    End Sub
End Class
