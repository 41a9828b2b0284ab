' Event handlers for a set of check boxes that mark the chosen option in red and switch related
' buttons and tooltips. CheckBox46 and CheckBox47 act as a pair that is blocked while TextBox25 is
' empty, and the pair decides which of Button23 and Button28 is enabled. CheckBox60, CheckBox61
' and CheckBox62 form a group where checking one clears the other two, and CheckBox63 clears
' CheckBox64 and CheckBox65 in the same way. CheckBox48 only changes its own colour.
Imports System.IO.Ports
Imports System.Security.Permissions


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' MouseClick runs after the box has toggled itself, so the handler sets Checked explicitly and
    ''' the outcome depends only on CheckBox47. If CheckBox47 was checked, CheckBox46 mode is
    ''' selected; otherwise CheckBox47 mode is selected. Repeated clicks on CheckBox46 therefore
    ''' alternate between the two modes.
    ''' </summary>
    Private Sub CheckBox46_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox46.MouseClick
        Try
            '0930-1230 hamlog
            If Me.TextBox25.Text = "" Then
                MessageBox.Show("Hamlog.exe のアドレスが未登録です。" & vbNewLine & vbNewLine & "Hamlog.exe 未登録")
                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black
                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black

            Else
                If CheckBox47.Checked = True Then
                    CheckBox47.Checked = False
                    CheckBox47.ForeColor = Color.Black

                    ' CheckBox46 mode: Button23 is enabled in red and Button28 is disabled in
                    ' grey.
                    CheckBox46.Checked = True
                    CheckBox46.ForeColor = Color.Red
                    Button28.Enabled = False
                    Button28.BackColor = Color.LightGray
                    Button23.Enabled = True
                    Button23.BackColor = Color.Red


                Else
                    ' CheckBox47 mode: CheckBox46 is greyed and unchecked, Button28 is enabled and
                    ' Button23 is disabled, the reverse of the branch above.
                    CheckBox47.Checked = True
                    CheckBox47.ForeColor = Color.Red
                    CheckBox46.Checked = False
                    CheckBox46.ForeColor = Color.LightGray
                    Button28.Enabled = True
                    Button28.BackColor = Color.Red
                    Button23.Enabled = False
                    Button23.BackColor = Color.LightGray


                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox46.MouseClick " & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike CheckBox46, a click here always selects CheckBox47 mode, even when CheckBox47 was
    ''' already checked, so clicking it never deselects it.
    ''' </summary>
    Private Sub CheckBox47_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox47.MouseClick
        ' These two colour variables are never read.
        Dim colorChecked As Color
        Dim colorUnChecked As Color

        Try
            '0930-1230 hamlog
            If Me.TextBox25.Text = "" Then
                MessageBox.Show("Hamlog.exe のアドレスが未登録です。" & vbNewLine & vbNewLine & "Hamlog.exe 未登録")
                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black
                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black

            Else

                CheckBox47.Checked = True
                CheckBox47.ForeColor = Color.Red
                CheckBox46.ForeColor = Color.Black
                CheckBox46.Checked = False
                Button23.BackColor = Color.LightGray
                Button23.Enabled = False
                Button28.Enabled = True
                Button28.BackColor = Color.Red

            End If
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox47.MouseClick " & vbNewLine & "Error:" & ex.Message)
        End Try
    End Sub


    Private Sub CheckBox48_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox48.CheckedChanged
        Dim colorChecked As Color
        Dim colorUnChecked As Color

        Try

            If CheckBox48.Checked Then
                CheckBox48.ForeColor = Color.Red
            Else

                CheckBox48.ForeColor = Color.Blue

            End If
        Catch ex As Exception
            ' If recolouring fails, the box is unchecked and reset to blue.
            CheckBox48.Checked = False
            CheckBox48.ForeColor = Color.Blue

        End Try

    End Sub


    ''' <summary>
    ''' Checking this box raises CheckedChanged on CheckBox61 and CheckBox62 only if they were
    ''' checked. Their handlers then take the unchecked path, which recolours and exits, so the
    ''' mutual clearing cannot loop.
    ''' </summary>
    Private Sub CheckBox60_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox60.CheckedChanged '20170401
        Try
            ' Unchecking only restores black, so all three boxes in the group can be unchecked
            ' together.
            If Not CheckBox60.Checked Then
                CheckBox60.ForeColor = Color.Black
                Exit Sub
            End If
            CheckBox60.ForeColor = Color.Red
            '20170305
            CheckBox61.Checked = False
            CheckBox61.ForeColor = Color.Black
            CheckBox62.Checked = False
            CheckBox62.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox60.CheckedChanged " & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same exclusive-group rule as CheckBox60, with CheckBox60 and CheckBox62 cleared.
    ''' </summary>
    Private Sub CheckBox61_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox61.CheckedChanged  '20170320
        Try
            If Not CheckBox61.Checked Then
                CheckBox61.ForeColor = Color.Black
                Exit Sub
            End If
            CheckBox61.ForeColor = Color.Red
            CheckBox60.Checked = False
            CheckBox60.ForeColor = Color.Black
            CheckBox62.Checked = False
            CheckBox62.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox61.CheckedChanged " & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same exclusive-group rule, with CheckBox60 and CheckBox61 cleared.
    ''' </summary>
    Private Sub CheckBox62_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox62.CheckedChanged  '20170401
        Try
            If Not CheckBox62.Checked Then
                CheckBox62.ForeColor = Color.Black
                Exit Sub
            End If
            CheckBox62.ForeColor = Color.Red
            CheckBox61.Checked = False
            CheckBox61.ForeColor = Color.Black
            CheckBox60.Checked = False
            CheckBox60.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox62.CheckedChanged " & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub CheckBox63_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox63.CheckedChanged '20170410
        Try
            If Not CheckBox63.Checked Then
                CheckBox63.ForeColor = Color.Black
                Exit Sub
            End If
            '20170401 change
            CheckBox63.ForeColor = Color.Red
            ' Checking CheckBox63 turns off both ToolTip1 and ToolTip2. Unchecking it does not
            ' turn them back on.
            ToolTip1.Active = False
            CheckBox64.Checked = False
            CheckBox64.ForeColor = Color.Black
            ToolTip2.Active = False
            CheckBox65.Checked = False
            CheckBox65.ForeColor = Color.Black
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox63.CheckedChanged " & vbNewLine & "Error:" & ex.Message)
        End Try

    End Sub


End Class
