Imports System.Runtime.InteropServices
Imports WindowsApplication1

''' <summary>Taking a QSO from HAMLOG: GET-2 from the clipboard, GET-1 by WM_COPYDATA, the date format.</summary>
Public Class HamlogTests

    ' HAMLOG's copy of a QSO: call, date, time, his RST, my RST, band, QSL, DX, country, memo,
    ' memo 2, mode, QTH 1, QTH 2, QTH code; one a line.
    Private Const Qso As String = "JA1YYY/1" & vbCrLf & "26/12/14" & vbCrLf & "09:30J" & vbCrLf & "59" & vbCrLf & "57" & vbCrLf &
        "144.50" & vbCrLf & "J" & vbCrLf & "" & vbCrLf & "Japan" & vbCrLf & "Memo" & vbCrLf & "Memo2" & vbCrLf & "FM" & vbCrLf &
        "Tokyo" & vbCrLf & "Minato" & vbCrLf & "1001" & vbCrLf

    ''' <summary>
    ''' Four rounds each step the date format with Button36 and then read the same clipboard QSO
    ''' through Button28. The dates collected must run through all four formats, and the band must
    ''' choose rig 3.
    ''' </summary>
    <Fact>
    Public Sub Get2_FillsTheCardFromTheClipboardInEachDateFormat_AndTheRigFollowsTheBand()
        Dim f = Ui.Main()
        Dim dates As New List(Of String)
        Ui.Do(Sub()
                  f.TextBoxRig1A.Text = "7.#14.#"
                  ' Band lists are separated by '#'; "144.50" starts with "144", which is in rig
                  ' 3's list.
                  f.TextBoxRig3A.Text = "144#430#"
                  f.TabControl4.SelectedIndex = 0
                  f.Rig_CheckBox3.Checked = True
                  f.Button36.Text = "D"
                  ' A program path is set before Button28 is expected to be enabled.
                  f.TextBox25.Text = "C:\Hamlog\Hamlogw.exe"
                  For i = 1 To 4
                      Ui.MouseClick(f.Button36)
                      Ui.MouseClick(f.CheckBox47)
                      Assert.True(f.Button28.Enabled)
                      ' The clipboard is filled just before each Button28 click, because reading
                      ' may consume or change it.
                      Clipboard.SetText(Qso)
                      Ui.MouseClick(f.Button28)
                      dates.Add(f.TextBox6.Text)
                  Next
                  Assert.Equal("JA1YYY/1", f.TextBox5.Text)
                  Assert.Equal("09:30J", f.TextBox7.Text)
                  Assert.Equal("59", f.TextBox8.Text)
                  Assert.Equal("144.50", f.TextBox10.Text)
                  Assert.Equal("FM", f.TextBox2.Text)
                  Assert.Equal("Tokyo", f.TextBox109.Text)
                  Assert.Equal("1001", f.TextBox113.Text)
                  ' With Rig_CheckBox3 on, the band 144.50 selects rig 3, which is tab index 2.
                  Assert.Equal(2, f.TabControl4.SelectedIndex)
                  Assert.False(f.Button28.Enabled)
              End Sub)
        ' "26/12/14" is read as year 2026, month 12, day 14 and written in four formats, one after
        ' each Button36 click.
        Assert.Equal({"2026/12/14", "12/14/2026", "2026/Dec/14", "Dec/14/2026"}, dates)
    End Sub

    ''' <summary>
    ''' Button23 can only report that the log program gave no data, by one message. A WM_COPYDATA
    ''' message sent straight to WndProc must then put its text into TextBox19 and return 1.
    ''' </summary>
    <Fact>
    Public Sub Get1_AsksHamlogWhichMonoCannotReach_AndTheCopyDataAnswerLandsInTheQsoBox()
        Dim f = Ui.Main()
        Dim boxes As New List(Of String)
        Ui.Run(Function()
                   f.CheckBox46.Checked = True
                   Ui.MouseClick(f.Button23)
                   Return True
               End Function, boxes)
        Assert.Single(boxes)
        Assert.StartsWith("Hamlog Data", boxes(0))
        Ui.Do(Sub()
                  ' WndProc is protected, so it is reached by reflection; &H4A is WM_COPYDATA, and
                  ' its lParam points at the marshalled structure.
                  Dim data As New Form1.COPYDATASTRUCT With {.dwData = 118, .lpData = "JA1YYY" & vbCrLf & "26/12/14"}
                  Dim p = Marshal.AllocHGlobal(Marshal.SizeOf(data))
                  Marshal.StructureToPtr(data, p, False)
                  Dim m = Message.Create(f.Handle, &H4A, IntPtr.Zero, p)
                  GetType(Form1).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {m})
                  Marshal.FreeHGlobal(p)
                  Assert.Equal("JA1YYY" & vbCrLf & "26/12/14", f.TextBox19.Text)
                  ' What Windows hands a process of this bitness: dwData is pointer-sized, then cbData, then lpData.
                  Assert.Equal(IntPtr.Size * 3, Marshal.SizeOf(GetType(Form1.COPYDATASTRUCT)))
                  ' The second message is built by hand at the layout just asserted. On 64-bit
                  ' this puts dwData at 0, cbData at 8 and lpData at 16.
                  Dim text = Marshal.StringToHGlobalAnsi("JA1XXX")
                  p = Marshal.AllocHGlobal(IntPtr.Size * 3)
                  Marshal.WriteIntPtr(p, 0, New IntPtr(118))
                  ' cbData of 7 is the 6 ANSI bytes of "JA1XXX" plus the terminating zero.
                  Marshal.WriteInt32(p, IntPtr.Size, 7)
                  Marshal.WriteIntPtr(p, IntPtr.Size * 2, text)
                  ' The Message is kept in an array because Invoke copies back the structure that
                  ' WndProc changed, and that copy is where Result is read.
                  Dim args = {CObj(Message.Create(f.Handle, &H4A, IntPtr.Zero, p))}
                  GetType(Form1).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, args)
                  Marshal.FreeHGlobal(p)
                  Marshal.FreeHGlobal(text)
                  Assert.Equal("JA1XXX", f.TextBox19.Text)
                  ' A result of 1 tells the sender that the message was handled.
                  Assert.Equal(New IntPtr(1), DirectCast(args(0), Message).Result)
                  f.CheckBox46.Checked = False
              End Sub)
    End Sub

End Class
