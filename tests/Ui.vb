Imports System.Reflection
Imports System.Threading
Imports WindowsApplication1

''' <summary>
''' Runs the program's forms on one UI thread with its own message loop, as the program does, so
''' that the default instances (Form1, Form3) are the ones the code joins. A call that leaves a
''' modal box open fails with the box's text instead of hanging.
''' </summary>
Public NotInheritable Class Ui

    Private Shared ReadOnly Pump As Control = Start()

    Private Shared Function Start() As Control
        Dim ready As New ManualResetEvent(False)
        Dim c As Control = Nothing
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

    ''' <summary>Runs the action on the UI thread and hands back its result or its error.</summary>
    Public Shared Function Run(Of T)(action As Func(Of T), Optional seconds As Integer = 30) As T
        Dim result As T = Nothing
        Dim err As Exception = Nothing
        Dim done = Pump.BeginInvoke(New MethodInvoker(Sub()
                                                          Try
                                                              result = action()
                                                          Catch ex As Exception
                                                              err = ex
                                                          End Try
                                                      End Sub))
        If Not done.AsyncWaitHandle.WaitOne(seconds * 1000) Then
            Dim boxes = CloseModal()
            done.AsyncWaitHandle.WaitOne(seconds * 1000)
            Throw New Exception("A modal window stayed open: " & boxes)
        End If
        If err IsNot Nothing Then Throw New Exception("UI thread: " & err.ToString(), err)
        Return result
    End Function

    Public Shared Sub [Do](action As Action)
        Run(Function()
                action()
                Return True
            End Function)
    End Sub

    ''' <summary>Closes the modal windows (its nested loop still serves Invoke) and gives their texts.</summary>
    Private Shared Function CloseModal() As String
        Return CStr(Pump.Invoke(New Func(Of String)(Function()
                                                         Dim texts = ""
                                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                             If f.Modal Then
                                                                 texts &= f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " | "
                                                                 f.Close()
                                                             End If
                                                         Next
                                                         Return texts
                                                     End Function)))
    End Function

    ''' <summary>
    ''' The running Form1 (the program's default instance), shown once. Its program folder
    ''' (MyPath, otherwise the test host's folder) is a fresh copy of the build output's data.
    ''' </summary>
    Public Shared Function Main() As Form1
        Return Run(Function()
                       Dim f = WindowsApplication1.My.MyProject.Forms.Form1
                       If Not f.Visible Then
                           f.GetType().GetField("MyPath", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, NewAppFolder())
                           f.Show()
                       End If
                       Return f
                   End Function)
    End Function

    ''' <summary>A new program folder holding what the build ships beside the exe.</summary>
    Public Shared Function NewAppFolder() As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "1010p-" & Guid.NewGuid().ToString("N"))
        Dim src = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        For Each file In IO.Directory.GetFiles(IO.Path.Combine(src, "QSLpBMP"), "*", IO.SearchOption.AllDirectories)
            Dim target = dir & file.Substring(src.Length)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        Return dir
    End Function

    ''' <summary>
    ''' Answers the next file dialog that opens on the UI thread with the given file, as a user
    ''' who types the name and presses Open.
    ''' </summary>
    Public Shared Sub AnswerFileDialog(file As String)
        Dim t As New Thread(Sub()
                                For i = 1 To 100
                                    Thread.Sleep(100)
                                    Dim answered = CBool(Pump.Invoke(New Func(Of Boolean)(
                                        Function()
                                            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                Dim open = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = "Open")
                                                If f.Modal AndAlso open IsNot Nothing Then
                                                    f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                                    open.PerformClick()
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
