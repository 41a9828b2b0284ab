Imports System.Reflection
Imports System.Threading
Imports WindowsApplication1

' All forms live on the one UI thread below, so the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread with its own message loop, as the program does, so
''' that the default instances (Form1, Form3) are the ones the code joins. A call that leaves a
''' modal box open fails with the box's text instead of hanging.
''' </summary>
Public NotInheritable Class Ui

    Private Shared ReadOnly Pump As Control = StartPump()

    ' An error in a UI event would otherwise end the program (Application.Exit, then Form1's End).
    Private Shared UiError As Exception

    Private Shared Function StartPump() As Control
        Dim ready As New ManualResetEvent(False)
        Dim c As Control = Nothing
        AddHandler Application.ThreadException, Sub(s, e) UiError = e.Exception
        Dim t As New Thread(Sub()
                                c = New Control()
                                Dim h = c.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        Return c
    End Function

    ''' <summary>
    ''' Runs the action on the UI thread and hands back its result or its error. A modal box that
    ''' opens meanwhile is closed; its text is added to boxes, or, with no list given, fails the call.
    ''' </summary>
    Public Shared Function Run(Of T)(action As Func(Of T), Optional boxes As List(Of String) = Nothing) As T
        Dim result As T = Nothing
        Dim err As Exception = Nothing
        Dim done = Pump.BeginInvoke(New MethodInvoker(Sub()
                                                          Try
                                                              result = action()
                                                          Catch ex As Exception
                                                              err = ex
                                                          End Try
                                                      End Sub))
        Dim seen As New List(Of String)
        Dim until = DateTime.Now.AddSeconds(60)
        Do Until done.AsyncWaitHandle.WaitOne(100)
            seen.AddRange(CloseModal())
            If DateTime.Now > until Then Throw New TimeoutException("The UI thread did not come back")
        Loop
        If boxes IsNot Nothing Then
            boxes.AddRange(seen)
        ElseIf seen.Count > 0 Then
            Throw New Exception("A modal window opened: " & String.Join(" | ", seen))
        End If
        If err Is Nothing Then err = Interlocked.Exchange(UiError, Nothing)
        If err IsNot Nothing Then Throw New Exception("UI thread: " & err.ToString(), err)
        Return result
    End Function

    Public Shared Sub [Do](action As Action)
        Run(Function()
                action()
                Return True
            End Function)
    End Sub

    ''' <summary>Closes the message boxes open on the UI thread (its nested loop still serves Invoke).</summary>
    Private Shared Function CloseModal() As List(Of String)
        Return CType(Pump.Invoke(New Func(Of List(Of String))(
            Function()
                Dim texts As New List(Of String)
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal AndAlso f.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                        f.Close()
                    End If
                Next
                Return texts
            End Function)), List(Of String))
    End Function

    ''' <summary>The running Form1 (the program's default instance), started once.</summary>
    Public Shared Function Main() As Form1
        Return Run(Function()
                       Dim f = WindowsApplication1.My.MyProject.Forms.Form1
                       If Not f.Visible Then Start(f, NewAppFolder())
                       Return f
                   End Function)
    End Function

    ''' <summary>
    ''' Starts a Form1 whose program folder (MyPath, otherwise the test host's folder) is the
    ''' given one, with an ini of this version and a call sign there unless one exists, so
    ''' that the start shows no first-run message. Call on the UI thread.
    ''' </summary>
    Public Shared Function Start(f As Form1, folder As String) As Form1
        Dim ini = IO.Path.Combine(folder, "0928-1010p.ini")
        If Not IO.File.Exists(ini) Then IO.File.WriteAllText(ini, "Version=" & f.Label45.Text & vbCrLf & "MyCALL=JA1ZZZ" & vbCrLf)
        f.GetType().GetField("MyPath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, folder)
        f.Show()
        Return f
    End Function

    ''' <summary>A new program folder holding what the build ships beside the exe.</summary>
    Public Shared Function NewAppFolder() As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "1010p-" & Guid.NewGuid().ToString("N"))
        Dim src = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\/".ToCharArray())
        For Each shipped In {"QSLpBMP", "JARL_CALL"}
            For Each file In IO.Directory.GetFiles(IO.Path.Combine(src, shipped), "*", IO.SearchOption.AllDirectories)
                Dim target = dir & file.Substring(src.Length)
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
                IO.File.Copy(file, target)
            Next
        Next
        Return dir
    End Function

    ''' <summary>Calls one of the form's own private methods, as the program's code does.</summary>
    Public Shared Sub Invoke(target As Object, name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, Nothing)
    End Sub

    Public Shared Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(target, value)
    End Sub

    ''' <summary>Brings the tab pages that hold the control to the front, so that it can be seen.</summary>
    Public Shared Sub ShowTab(c As Control)
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        Loop
    End Sub

    ''' <summary>A key released in the control, which raises its KeyUp handlers.</summary>
    Public Shared Sub KeyUp(c As Control)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(Keys.A)})
    End Sub

    ''' <summary>
    ''' Answers the next file dialog that opens on the UI thread with the given file, as a user
    ''' who types the name and presses Open.
    ''' </summary>
    Public Shared Sub AnswerFileDialog(file As String)
        AnswerDialog("Open", Sub(d) d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file)
    End Sub

    ''' <summary>
    ''' Presses the named button of the next modal dialog that opens, after filling it in. Mono keeps
    ''' a file dialog's form after it closes, hidden, so only a shown one counts, and it is answered
    ''' on the next look, once the dialog has had time to list its folder.
    ''' </summary>
    Public Shared Sub AnswerDialog(button As String, Optional fill As Action(Of Form) = Nothing)
        Dim t As New Thread(Sub()
                                Dim seen As Form = Nothing
                                For i = 1 To 100
                                    Thread.Sleep(100)
                                    Dim answered = CBool(Pump.Invoke(New Func(Of Boolean)(
                                        Function()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                Dim press = FindButton(f, button)
                                                If f.Modal AndAlso f.Visible AndAlso press IsNot Nothing Then
                                                    If f IsNot seen Then
                                                        seen = f
                                                        Return False
                                                    End If
                                                    If fill IsNot Nothing Then fill(f)
                                                    press.PerformClick()
                                                    Return True
                                                End If
                                            Next
                                            Return False
                                        End Function)))
                                    If answered Then Exit For
                                Next
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Shared Function FindButton(parent As Control, text As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then Return CType(c, Button)
            Dim inner = FindButton(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Public Shared Function Form3() As Form3
        Return Run(Function() WindowsApplication1.My.MyProject.Forms.Form3)
    End Function

    ''' <summary>Reads a private field of the form (a menu item, a path).</summary>
    Public Shared Function Field(Of T)(target As Object, name As String) As T
        Return CType(target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target), T)
    End Function

    ''' <summary>Clicks a control with the mouse, which raises its MouseClick and Click handlers.</summary>
    Public Shared Sub MouseClick(c As Control)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>A right click on the control (WM_CONTEXTMENU), which opens its right-click menu.</summary>
    Public Shared Sub RightClick(c As Control)
        Dim p = c.PointToScreen(New Point(2, 2))
        Dim m = Message.Create(c.Handle, &H7B, c.Handle, New IntPtr((p.Y << 16) Or p.X))
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {m})
    End Sub

    ''' <summary>Lets the UI thread work until the condition holds or the time is up.</summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Thread.Sleep(50)
        Loop While DateTime.Now < until
        Return False
    End Function

End Class
