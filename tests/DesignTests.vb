Imports WindowsApplication1

''' <summary>Start and close: the settings file (0928-1010p.ini) and the card design (1010p.QSLp).</summary>
Public Class DesignTests

    ''' <summary>What Form1_FormClosing saves before it ends the program (its End would end the tests too).</summary>
    Private Shared Sub SaveAsOnClose(f As Form1)
        ' The design path is built with a backslash and the file name, and QSLp_SAVE_ini writes
        ' the design there. SAVE_ini_File then writes the settings file.
        Ui.SetField(f, "QSLpSaveAD", Ui.Field(Of String)(f, "MyPath_exe") & "\1010p.QSLp")
        Ui.Invoke(f, "QSLp_SAVE_ini")
        Ui.Invoke(f, "SAVE_ini_File")
        ' Hide takes the form off screen without raising FormClosing.
        f.Hide()
    End Sub

    ''' <summary>Starts a Form1 in the folder as it is (no ini prepared), noting the boxes it shows.</summary>
    Private Shared Function StartAsIs(folder As String, boxes As List(Of String)) As Form1
        ' MyPath is set before Show, so the Load handler works in the test folder. Any message
        ' boxes shown during the start are added to boxes.
        Return Ui.Run(Function()
                          Dim f As New Form1()
                          Ui.SetField(f, "MyPath", folder)
                          f.Show()
                          Return f
                      End Function, boxes)
    End Function

    ''' <summary>
    ''' A start in an empty folder shows one message, and writes the settings file, the White.bmp
    ''' pictures and the save folders. A second start in that folder shows nothing and gets the
    ''' saved call sign back.
    ''' </summary>
    <Fact>
    Public Sub FirstStart_ShowsItsMessagesWritesIniAndFolders_SecondStartShowsNone()
        Dim folder = Ui.NewAppFolder()
        Dim boxes As New List(Of String)
        Dim f = StartAsIs(folder, boxes)
        ' Assert.Single fails unless exactly one message box was shown, and that one must mention
        ' the ini file.
        Assert.Contains("0928-1010p.ini", Assert.Single(boxes))
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "0928-1010p.ini")))
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "QSL", "White.bmp")))
        ' White.bmp is written both to QSL and to QSLpBMP\QSL.
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "QSLpBMP", "QSL", "White.bmp")))
        Assert.True(IO.Directory.Exists(IO.Path.Combine(folder, "QSLpSave")))
        Assert.True(IO.Directory.Exists(IO.Path.Combine(folder, "Email_AD")))
        Ui.Do(Sub()
                  ' The first start opens tab index 5.
                  Assert.Equal(5, f.TabControl1.SelectedIndex)
                  f.MyT_TextBox1.Text = "JA1ZZZ"
                  SaveAsOnClose(f)
              End Sub)

        boxes.Clear()
        Dim again = StartAsIs(folder, boxes)
        ' With the settings file now present, the same start shows no message box.
        Assert.Empty(boxes)
        Ui.Do(Sub()
                  Assert.Equal("JA1ZZZ", again.MyT_TextBox1.Text)
                  again.Hide()
              End Sub)
    End Sub

    ''' <summary>
    ''' Card changes are saved as on closing, and a new Form1 in the same folder must show them.
    ''' </summary>
    <Fact>
    Public Sub ChangedCard_ComesBackAfterARestart()
        Dim folder = Ui.NewAppFolder()
        Ui.Do(Sub()
                  Dim f = Ui.Start(New Form1(), folder)
                  f.PictureBox5.Location = New Point(200, 150)
                  f.TextBox100.Text = "To Radio"
                  f.My_TextBox3.Text = "Blue"
                  f.Free_TextBox1.Text = "Line 1" & vbCrLf & "Line 2"
                  ' The box is flipped whatever its state; the file check at the end expects True.
                  f.CheckBox18.Checked = Not f.CheckBox18.Checked
                  f.TextBox163.Text = "4"
                  SaveAsOnClose(f)
              End Sub)
        Ui.Do(Sub()
                  Dim f = Ui.Start(New Form1(), folder)
                  Assert.Equal(New Point(200, 150), f.PictureBox5.Location)
                  Assert.Equal("To Radio", f.TextBox100.Text)
                  ' The colour name typed into My_TextBox3 comes back as that box's BackColor.
                  Assert.Equal(Color.Blue.ToArgb(), f.My_TextBox3.BackColor.ToArgb())
                  ' The CRLF between the two lines must survive saving and loading.
                  Assert.Equal("Line 1" & vbCrLf & "Line 2", f.Free_TextBox1.Text)
                  Assert.Equal("4", f.TextBox163.Text)
                  f.Hide()
              End Sub)
        ' The file is read after both forms are hidden, from the folder itself.
        Assert.Contains("CheckBox18=True", IO.File.ReadAllText(IO.Path.Combine(folder, "1010p.QSLp")))
    End Sub

    ''' <summary>
    ''' A design saved under another name is brought back by the four load steps after the values
    ''' were changed.
    ''' </summary>
    <Fact>
    Public Sub DesignSavedUnderAnotherName_IsBroughtBackWhenLoaded()
        Dim folder = Ui.NewAppFolder()
        Dim other = IO.Path.Combine(folder, "Other.QSLp")
        Ui.Do(Sub()
                  Dim f = Ui.Start(New Form1(), folder)
                  f.PictureBox6.Location = New Point(120, 90)
                  f.TextBox118.Text = "Notes"
                  ' Saving under Other.QSLp first and then changing both values means only the
                  ' load can make the checks pass.
                  Ui.SetField(f, "QSLpSaveAD", other)
                  Ui.Invoke(f, "QSLp_SAVE_ini")
                  f.PictureBox6.Location = New Point(30, 30)
                  f.TextBox118.Text = "Remarks"
                  Ui.SetField(f, "QSLpLoadAD", other)
                  ' The test runs the four load steps in this order and checks only after the last
                  ' one.
                  For Each stepName In {"QSLp_LOAD_ini", "QSLp_LOAD_ini_SET", "ALL_PicXY_LocationSET", "QSLp_LOAD_FreeRigQthTXT_TxtColor"}
                      Ui.Invoke(f, stepName)
                  Next
                  Assert.Equal(New Point(120, 90), f.PictureBox6.Location)
                  Assert.Equal("Notes", f.TextBox118.Text)
                  f.Hide()
              End Sub)
    End Sub

    ''' <summary>
    ''' Mail settings are saved and loaded twice, and each time they must come back unchanged. The
    ''' password must not appear in the ini file as typed, and a clear-text password must still
    ''' load.
    ''' </summary>
    <Fact>
    Public Sub MailSettingsAndTexts_ComeBackWithoutAGrowingEndMarker()
        Dim folder = Ui.NewAppFolder()
        Ui.Do(Sub()
                  Dim f = Ui.Start(New Form1(), folder)
                  f.TextBox21.Text = "smtp.example.jp"
                  f.ComboBox2.Text = "587"
                  f.TextBox41.Text = "73 TNX" & vbCrLf & "de JA1ZZZ"
                  f.TextBox23.Text = "secret"
                  SaveAsOnClose(f)
              End Sub)
        Dim ini = IO.Path.Combine(folder, "0928-1010p.ini")
        ' The password typed is not found anywhere in the saved ini text.
        Assert.DoesNotContain("secret", IO.File.ReadAllText(ini))
        ' Each of the two rounds loads and saves again. Five ComboBox2 items and the unchanged
        ' text show that repeated saves add nothing.
        For i = 1 To 2
            Ui.Do(Sub()
                      Dim f = Ui.Start(New Form1(), folder)
                      Assert.Equal("smtp.example.jp", f.TextBox21.Text)
                      Assert.Equal("587", f.ComboBox2.Text)
                      Assert.Equal(5, f.ComboBox2.Items.Count)
                      Assert.Equal("73 TNX" & vbCrLf & "de JA1ZZZ", f.TextBox41.Text)
                      Assert.Equal("secret", f.TextBox23.Text)
                      SaveAsOnClose(f)
                  End Sub)
        Next
        ' A password that an older version saved in clear still loads.
        IO.File.WriteAllText(ini, Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(ini), "Pass=.*", "Pass=old"))
        ' Regex "." does not match a line break, so the replacement changes only the rest of the
        ' Pass line, leaving it as Pass=old.
        Ui.Do(Sub()
                  Dim f = Ui.Start(New Form1(), folder)
                  Assert.Equal("old", f.TextBox23.Text)
                  f.Hide()
              End Sub)
    End Sub

    ''' <summary>
    ''' A design file is written with values that cannot be read as their types. The start must
    ''' still finish and apply the readable TextBox100 line.
    ''' </summary>
    <Fact>
    Public Sub UnreadableValuesInTheDesign_DoNotStopTheStart()
        Dim folder = Ui.NewAppFolder()
        IO.File.WriteAllText(IO.Path.Combine(folder, "QSLpBMP", "1010p.QSLp"),
                             "[Card]" & vbCrLf & "My_NumericUpDown1=abc" & vbCrLf & "CheckBox13=maybe" & vbCrLf & "QsoWakuPo=9" & vbCrLf & "Pic5X=x" & vbCrLf & "TextBox100=Hello" & vbCrLf)
        Ui.Do(Sub()
                  Dim f = Ui.Start(New Form1(), folder)
                  Assert.Equal("Hello", f.TextBox100.Text)
                  f.Hide()
              End Sub)
    End Sub

End Class
