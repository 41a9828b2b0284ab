' Refreshes display boxes on timer ticks and tidies up when the main form closes. Timer2 is a
' one-shot refresh: it spreads TextBox5's text one character per box over six boxes, then calls
' JARL_CALL_SET and repaints PictureBox1. Timer3 is also one-shot and toggles any checked Obi box
' off and back on. On closing, the form stops Timer1 and the file watcher, makes sure the QSLp
' folders exist, corrects its position, saves through QSLp_SAVE_ini and SAVE_ini_File, prunes old
' files from QSLpSave and ends the application.
Imports TKMP.net
Imports System
Imports System.IO
Imports System.Net.Sockets
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' TextBox20 is mirrored before the Try, so it is still updated if the split below fails.
        TextBox20.Text = TextBox5.Text
        Try
            Dim Txt01Str As String
            Txt01Str = TextBox5.Text
            ' Each of the six boxes gets the character at its position, or is blanked when the
            ' text is shorter, and text over six characters shows only its first six. For example,
            ' "JA1AB" has length 5, so boxes 261 to 265 get J, A, 1, A and B, and box 266 is
            ' cleared.
            Select Case Txt01Str.Length
                Case Is > 5
                    TextBox261.Text = Txt01Str.Chars(0)
                    TextBox262.Text = Txt01Str.Chars(1)
                    TextBox263.Text = Txt01Str.Chars(2)
                    TextBox264.Text = Txt01Str.Chars(3)
                    TextBox265.Text = Txt01Str.Chars(4)
                    TextBox266.Text = Txt01Str.Chars(5)
                Case 5
                    TextBox261.Text = Txt01Str.Chars(0)
                    TextBox262.Text = Txt01Str.Chars(1)
                    TextBox263.Text = Txt01Str.Chars(2)
                    TextBox264.Text = Txt01Str.Chars(3)
                    TextBox265.Text = Txt01Str.Chars(4)
                    TextBox266.Text = ""
                Case 4
                    TextBox261.Text = Txt01Str.Chars(0)
                    TextBox262.Text = Txt01Str.Chars(1)
                    TextBox263.Text = Txt01Str.Chars(2)
                    TextBox264.Text = Txt01Str.Chars(3)
                    TextBox265.Text = ""
                    TextBox266.Text = ""
                Case 3
                    TextBox261.Text = Txt01Str.Chars(0)
                    TextBox262.Text = Txt01Str.Chars(1)
                    TextBox263.Text = Txt01Str.Chars(2)
                    TextBox264.Text = ""
                    TextBox265.Text = ""
                    TextBox266.Text = ""
                Case 2
                    TextBox261.Text = Txt01Str.Chars(0)
                    TextBox262.Text = Txt01Str.Chars(1)
                    TextBox263.Text = ""
                    TextBox264.Text = ""
                    TextBox265.Text = ""
                    TextBox266.Text = ""
                Case 1
                    TextBox261.Text = Txt01Str.Chars(0)
                    TextBox262.Text = ""
                    TextBox263.Text = ""
                    TextBox264.Text = ""
                    TextBox265.Text = ""
                    TextBox266.Text = ""
                Case 0
                    TextBox261.Text = ""
                    TextBox262.Text = ""
                    TextBox263.Text = ""
                    TextBox264.Text = ""
                    TextBox265.Text = ""
                    TextBox266.Text = ""
            End Select
            JARL_CALL_SET()
            PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
        ' Disabling the timer here means each start of Timer2 gives exactly one refresh. This line
        ' runs even when the work above threw, because the Catch swallows the error.
        Timer2.Enabled = False
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        Try
            If Obi_CheckBox1.Checked = True Then
                Obi_CheckBox1.Checked = False
                ' The pause runs on the UI thread and holds the form for half a second for each
                ' checked box before the box is set back on and its picture is redrawn.
                System.Threading.Thread.Sleep(500)
                Obi_CheckBox1.Checked = True
                PictureBox40.Refresh()
            End If
            If Obi_CheckBox2.Checked = True Then
                Obi_CheckBox2.Checked = False
                System.Threading.Thread.Sleep(500)
                Obi_CheckBox2.Checked = True
                PictureBox42.Refresh()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim FileExsistTestQQ As Boolean
        Dim FileExsistTestPP As Boolean
        Try
            Timer1.Enabled = False
            TextBox49.Text = ""
            TextBox3.Text = ""
            Me.FileSystemWatcher1.EnableRaisingEvents = False
            FileExsistTestQQ = Directory.Exists(MyPath_exe & "\QSLp")
            If FileExsistTestQQ = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLp")
            End If
            System.Threading.Thread.Sleep(500)
            FileExsistTestPP = Directory.Exists(MyPath_exe & "\QSLpSave")
            If FileExsistTestPP = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If
        Catch ex As Exception
            ' A failure here is only reported, and the saving steps below still run.
            MessageBox.Show("END       Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        QSLpSaveAD = MyPath_exe & "\1010p.QSLp"
        QSLp_SAVE_ini()
        System.Threading.Thread.Sleep(500)
        Try
            ' A Left or Top of magnitude 32000, below zero, or past MaxFormL or MaxFormT is
            ' replaced with THW_QSL before SAVE_ini_File is called. If any check throws, the Catch
            ' resets both coordinates.
            If System.Math.Abs(Me.Left) = 32000 Then Me.Left = THW_QSL
            If Me.Left < 0 Then Me.Left = THW_QSL
            If Me.Left > MaxFormL Then Me.Left = THW_QSL
            If System.Math.Abs(Me.Top) = 32000 Then Me.Top = THW_QSL
            If Me.Top < 0 Then Me.Top = THW_QSL
            If Me.Top > MaxFormT Then Me.Top = THW_QSL
        Catch ex As Exception
            Me.Left = THW_QSL
            Me.Top = THW_QSL
        End Try
        SAVE_ini_File()

        ' QSLファイル　自動削除　処理
        Try
            ' Zero means no retention limit, so the user is only warned and nothing is deleted. In
            ' both branches the End that follows ends the application at once, unless an exception
            ' in the loop skips it.
            If NumericUpDown15.Value = 0 Then
                MsgBox("QSLpファイルの保存日数が無限大の「０（ゼロ）」にセットされています。" & vbCrLf & _
                     "パソコンの保存場所を多く使う可能性がありますので自動的に削除される事をお勧めします。" & vbCrLf & _
                    "保存管理方法は「QSLp File Delete -」のアップダウンカウンターで指定します。（１０＝１０日間で削除）")
            Else
                Dim System_Day_Year As Integer
                Dim System_Day_Month As Integer
                Dim System_Day_Day As Integer
                Dim System_SUB_Days As Integer
                ' Only files directly inside QSLpSave are listed; subfolders are not searched.
                Dim csvPaths As String() = System.IO.Directory.GetFiles(MyPath_exe & "\QSLpSave", "*.*")
                For Each csvPath As String In csvPaths
                    Dim FileLastWriteTime As DateTime = System.IO.File.GetLastWriteTime(csvPath)      ' ファイルの更新日時を取得
                    System_Day_Year = FileLastWriteTime.Year
                    System_Day_Month = FileLastWriteTime.Month
                    System_Day_Day = FileLastWriteTime.Day
                    Dim today As DateTime = DateTime.Today
                    Dim this_Year As Integer = today.Year
                    Dim this_Month As Integer = today.Month
                    Dim this_Day As Integer = today.Day
                    ' Both dates are rebuilt from year, month and day alone, so the gap counts
                    ' whole calendar days whatever the time of day. With a limit of 10, a file
                    ' written 11 days ago gives 11 and is deleted, while one written 10 days ago
                    ' is kept. A future write date gives a negative count, so that file is kept
                    ' too.
                    Dim DayA As New DateTime(this_Year, this_Month, this_Day)
                    Dim DayB As New DateTime(System_Day_Year, System_Day_Month, System_Day_Day)
                    Dim diff As TimeSpan = DayA - DayB
                    System_SUB_Days = diff.Days
                    If System_SUB_Days > NumericUpDown15.Value Then
                        System.IO.File.Delete(csvPath)
                    End If
                Next
            End If
            End
        Catch ex As Exception
        End Try
    End Sub

End Class
