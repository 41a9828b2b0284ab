' When the mouse is released over PictureBox47, its current position is stored for the frame style
' chosen in ComboBox3, one of six slots A to F, each with its own saved X and Y. When CheckBox17
' is checked, six other picture boxes are also laid out around that point in a row or column
' pattern for the style, and CheckBox8 or CheckBox9 is toggled to match. Clicks on the tab control
' reset group box colours to the default. Text that another window sends with WM_COPYDATA is shown
' in TextBox19.
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows message number for WM_COPYDATA, which another process sends to pass a block of data
    ''' to this window; WndProc below watches for it.
    ''' </summary>
    Private Const WM_COPYDATA As Integer = &H4A


    Private Sub PictureBox47_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox47.MouseUp
        ' Reads the marker's position into the shared Pic47X and Pic47Y fields; the location is
        ' then set to that same point, so the marker does not move here.
        Pic47X = PictureBox47.Location.X
        Pic47Y = PictureBox47.Location.Y
        PictureBox47.Location = New Point(Pic47X, Pic47Y)

        ' Maps the ComboBox3 index to a slot letter, 0 to A through 5 to F; any other index, such
        ' as -1 with nothing selected, leaves TextBox215 holding its previous letter.
        If ComboBox3.SelectedIndex = 0 Then TextBox215.Text = "A"
        If ComboBox3.SelectedIndex = 1 Then TextBox215.Text = "B"
        If ComboBox3.SelectedIndex = 2 Then TextBox215.Text = "C"
        If ComboBox3.SelectedIndex = 3 Then TextBox215.Text = "D"
        If ComboBox3.SelectedIndex = 4 Then TextBox215.Text = "E"
        If ComboBox3.SelectedIndex = 5 Then TextBox215.Text = "F"

        ' Saves the position into the slot picked by the index, so each style keeps its own X and
        ' Y; with index 2 and the marker at (100, 50), QsoWakuX_C becomes 100 and QsoWakuY_C
        ' becomes 50.
        If ComboBox3.SelectedIndex = 0 Then QsoWakuX_A = Pic47X
        If ComboBox3.SelectedIndex = 1 Then QsoWakuX_B = Pic47X
        If ComboBox3.SelectedIndex = 2 Then QsoWakuX_C = Pic47X
        If ComboBox3.SelectedIndex = 3 Then QsoWakuX_D = Pic47X
        If ComboBox3.SelectedIndex = 4 Then QsoWakuX_E = Pic47X
        If ComboBox3.SelectedIndex = 5 Then QsoWakuX_F = Pic47X

        If ComboBox3.SelectedIndex = 0 Then QsoWakuY_A = Pic47Y
        If ComboBox3.SelectedIndex = 1 Then QsoWakuY_B = Pic47Y
        If ComboBox3.SelectedIndex = 2 Then QsoWakuY_C = Pic47Y
        If ComboBox3.SelectedIndex = 3 Then QsoWakuY_D = Pic47Y
        If ComboBox3.SelectedIndex = 4 Then QsoWakuY_E = Pic47Y
        If ComboBox3.SelectedIndex = 5 Then QsoWakuY_F = Pic47Y


        ' Copies the stored slot values into TextBox161 (X) and TextBox160 (Y), converting them to
        ' text, so the boxes show what was just saved.
        If ComboBox3.SelectedIndex = 0 Then TextBox161.Text = QsoWakuX_A
        If ComboBox3.SelectedIndex = 1 Then TextBox161.Text = QsoWakuX_B
        If ComboBox3.SelectedIndex = 2 Then TextBox161.Text = QsoWakuX_C
        If ComboBox3.SelectedIndex = 3 Then TextBox161.Text = QsoWakuX_D
        If ComboBox3.SelectedIndex = 4 Then TextBox161.Text = QsoWakuX_E
        If ComboBox3.SelectedIndex = 5 Then TextBox161.Text = QsoWakuX_F

        If ComboBox3.SelectedIndex = 0 Then TextBox160.Text = QsoWakuY_A
        If ComboBox3.SelectedIndex = 1 Then TextBox160.Text = QsoWakuY_B
        If ComboBox3.SelectedIndex = 2 Then TextBox160.Text = QsoWakuY_C
        If ComboBox3.SelectedIndex = 3 Then TextBox160.Text = QsoWakuY_D
        If ComboBox3.SelectedIndex = 4 Then TextBox160.Text = QsoWakuY_E
        If ComboBox3.SelectedIndex = 5 Then TextBox160.Text = QsoWakuY_F


        ' Layout runs only when CheckBox17 is checked, and it follows the letter in TextBox215
        ' rather than the index, so an out-of-range index reapplies the previous letter's layout
        ' without saving new coordinates.
        If CheckBox17.Checked = True Then

            ' Styles A, B, E and F set CheckBox8 and put PictureBox12 to PictureBox22 in one
            ' horizontal row at a shared Y offset, with PictureBox10 placed apart; A puts the row
            ' 34 pixels below the marker.
            If TextBox215.Text = "A" Then
                CheckBox8.Checked = True
                CheckBox9.Checked = False
                PictureBox10.Location = New Point(Pic47X + 20, Pic47Y + 5)
                PictureBox12.Location = New Point(Pic47X + 20, Pic47Y + 34)
                PictureBox14.Location = New Point(Pic47X + 130, Pic47Y + 34)
                PictureBox16.Location = New Point(Pic47X + 220, Pic47Y + 34)
                PictureBox20.Location = New Point(Pic47X + 300, Pic47Y + 34)
                PictureBox22.Location = New Point(Pic47X + 410, Pic47Y + 34)

            End If

            If TextBox215.Text = "B" Then
                CheckBox8.Checked = True
                CheckBox9.Checked = False
                PictureBox10.Location = New Point(Pic47X + 5, Pic47Y - 25)
                PictureBox12.Location = New Point(Pic47X + 20, Pic47Y + 15)
                PictureBox14.Location = New Point(Pic47X + 130, Pic47Y + 15)
                PictureBox16.Location = New Point(Pic47X + 220, Pic47Y + 15)
                PictureBox20.Location = New Point(Pic47X + 300, Pic47Y + 15)
                PictureBox22.Location = New Point(Pic47X + 410, Pic47Y + 15)

            End If

            ' Styles C and D set CheckBox9 instead and stack the six boxes vertically 30 pixels
            ' apart; with the marker at (100, 50), C puts PictureBox10 at (120, 65) and
            ' PictureBox22 at (120, 215).
            If TextBox215.Text = "C" Then
                CheckBox9.Checked = True
                CheckBox8.Checked = False
                PictureBox10.Location = New Point(Pic47X + 20, Pic47Y + 15)
                PictureBox12.Location = New Point(Pic47X + 20, Pic47Y + 45)
                PictureBox14.Location = New Point(Pic47X + 20, Pic47Y + 75)
                PictureBox16.Location = New Point(Pic47X + 20, Pic47Y + 105)
                PictureBox20.Location = New Point(Pic47X + 20, Pic47Y + 135)
                PictureBox22.Location = New Point(Pic47X + 20, Pic47Y + 165)

            End If

            ' D uses the same vertical steps as C but a different X offset for each box.
            If TextBox215.Text = "D" Then
                CheckBox9.Checked = True
                CheckBox8.Checked = False
                PictureBox10.Location = New Point(Pic47X + 10, Pic47Y + 15)
                PictureBox12.Location = New Point(Pic47X + 38, Pic47Y + 45)
                PictureBox14.Location = New Point(Pic47X + 41, Pic47Y + 75)
                PictureBox16.Location = New Point(Pic47X + 56, Pic47Y + 105)
                PictureBox20.Location = New Point(Pic47X + 35, Pic47Y + 135)
                PictureBox22.Location = New Point(Pic47X + 15, Pic47Y + 165)
            End If

            If TextBox215.Text = "E" Then
                CheckBox8.Checked = True
                CheckBox9.Checked = False
                PictureBox10.Location = New Point(Pic47X + 30, Pic47Y + 10)
                PictureBox12.Location = New Point(Pic47X + 22, Pic47Y + 43)
                PictureBox14.Location = New Point(Pic47X + 133, Pic47Y + 43)
                PictureBox16.Location = New Point(Pic47X + 245, Pic47Y + 43)
                PictureBox20.Location = New Point(Pic47X + 330, Pic47Y + 43)
                PictureBox22.Location = New Point(Pic47X + 430, Pic47Y + 43)
            End If

            If TextBox215.Text = "F" Then
                CheckBox8.Checked = True
                CheckBox9.Checked = False
                PictureBox10.Location = New Point(Pic47X + 10, Pic47Y - 22)
                PictureBox12.Location = New Point(Pic47X + 15, Pic47Y + 18)
                PictureBox14.Location = New Point(Pic47X + 125, Pic47Y + 18)
                PictureBox16.Location = New Point(Pic47X + 205, Pic47Y + 18)
                PictureBox20.Location = New Point(Pic47X + 275, Pic47Y + 18)
                PictureBox22.Location = New Point(Pic47X + 385, Pic47Y + 18)

            End If
            ' Repaints the main picture and the marker so the moved boxes show at once.
            PictureBox1.Invalidate()
            PictureBox47.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Switches to the fifth tab (index 4) and highlights GroupBox21 in pink.
    ''' </summary>
    Private Sub Pic47a_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TabControl1.SelectedIndex = 4
        GroupBox21.BackColor = Color.Pink
    End Sub

    ''' <summary>
    ''' Any click on the tab control returns these group boxes to the system control colour,
    ''' clearing highlight colours set elsewhere.
    ''' </summary>
    Private Sub TabControl1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseClick
        GroupBox1.BackColor = SystemColors.Control
        GroupBox46.BackColor = SystemColors.Control
        GroupBox45.BackColor = SystemColors.Control
        GroupBox15.BackColor = SystemColors.Control
        GroupBox23.BackColor = SystemColors.Control
        GroupBox7.BackColor = SystemColors.Control
        GroupBox14.BackColor = SystemColors.Control
        GroupBox30.BackColor = SystemColors.Control
        GroupBox31.BackColor = SystemColors.Control
        GroupBox26.BackColor = SystemColors.Control
        GroupBox27.BackColor = SystemColors.Control
        GroupBox28.BackColor = SystemColors.Control
        GroupBox10.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' Counts bytes under code page 932 rather than characters, so a double-byte character counts
    ''' as 2; for example, two such characters give 4.
    ''' </summary>
    Private Shared Function LenB(ByVal str As String) As Integer
        Return System.Text.Encoding.GetEncoding(932).GetByteCount(str)
    End Function

    Protected Overrides Sub WndProc(ByRef m As Message)

        If m.Msg = WM_COPYDATA Then
            'Messageを受信した時の処理

            Dim CDS As New COPYDATASTRUCT
            ' Copies the structure that the sender points to through LParam into a managed
            ' COPYDATASTRUCT, marshaling the string from lpData.
            CDS = Runtime.InteropServices.Marshal.PtrToStructure _
                (m.LParam, GetType(COPYDATASTRUCT))

            'メッセージを表示する
            TextBox19.Text = CDS.lpData
            ' A non-zero result tells the sender that the message was handled.
            m.Result = New IntPtr(1)

        Else
            'Messageの処理を元に戻す
            MyBase.WndProc(m)
        End If

    End Sub

    'Messageを受信するための構造体
    Public Structure COPYDATASTRUCT
        ''' <summary>
        ''' The field order and types must match the native layout that PtrToStructure reads: dwData
        ''' is a value the sender defines, and cbData is the byte count of the data.
        ''' </summary>
        Public dwData As IntPtr
        Public cbData As Integer
        Public lpData As String
    End Structure

End Class
