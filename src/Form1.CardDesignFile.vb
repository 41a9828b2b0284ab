Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '===================================================================== QSLp カード設計ファイル (1010p.QSLp)

    ''' <summary>
    ''' The card design as QSLp_LOAD_ini read it, key by key, until the QSLp_LOAD_* steps apply it.
    ''' A key that the file lacks is not here, and its element stays where it is.
    ''' </summary>
    Private QSLpData As New Dictionary(Of String, String)

    ''' <summary>The handle boxes whose drag positions (Pic{n}X / Pic{n}Y) the design keeps.</summary>
    Private ReadOnly QSLpPicXY() As Integer = {4, 5, 6, 10, 12, 14, 16, 20, 22, 24, 30, 32, 34, 36, 38, 39, 47, 48, 49, 50, 51, 52, 53}

    ''' <summary>
    ''' The card's check boxes, spinners and one-line font, colour and caption boxes. CheckBox17
    ''' (the QSO frame) comes last, after ComboBox3 has its layout.
    ''' </summary>
    Private ReadOnly QSLpCardNames() As String = QSLpNames()

    ''' <summary>The card's multi-line texts, each saved as Key=lines ended by "#".</summary>
    Private ReadOnly QSLpTextNames() As String = {"TextBox1", "Free_TextBox1", "Free_TextBox2",
        "TextBoxRig1", "TextBoxRig2", "TextBoxRig3", "TextBoxRig4", "TextBoxRig5",
        "TextBoxRig6", "TextBoxRig7", "TextBoxRig8", "TextBoxRig9", "TextBoxRig10",
        "TextBox54", "TextBox55", "TextBox56", "TextBox57"}

    ''' <summary>The prefixes of the card's text groups, each with its spinners 1-4 and font and colour boxes 1-9.</summary>
    Private Shared ReadOnly QSLpGroups() As String = {"My_", "Ur_", "Conf_", "F1_", "F2_", "Rem_", "Rig_", "Qth_", "ALL_"}

    Private Shared Function QSLpNames() As String()
        Dim Names As New List(Of String) From {
            "My_CheckBox1", "My_CheckBox2", "My_CheckBox3", "My_CheckBox4", "Ur_CheckBox1", "Ur_CheckBox2", "Ur_CheckBox3",
            "Conf_CheckBox1", "Conf_CheckBox2", "F1_CheckBox1", "F1_CheckBox2", "F2_CheckBox1", "F2_CheckBox2",
            "Rem_CheckBox1", "Rem_CheckBox2", "Rig_CheckBox1", "Rig_CheckBox2", "Qth_CheckBox1", "Qth_CheckBox2",
            "ALL_CheckBox2", "Qsl_CheckBox1", "Jcc_CheckBox1", "GL_CheckBox1", "Obi_CheckBox1", "Obi_CheckBox2",
            "CheckBox3", "CheckBox4", "CheckBox8", "CheckBox9", "CheckBox13", "CheckBox14", "CheckBox18", "CheckBox19", "CheckBox20",
            "NumericUpDown7", "NumericUpDown8", "NumericUpDown9", "NumericUpDown10",
            "NumericUpDown16", "NumericUpDown17", "NumericUpDown18", "NumericUpDown19",
            "TextBox163", "TextBox164", "TextBox165", "TextBox210", "TextBox211", "TextBox212", "TextBox213", "MyT_TextBox2"}

        For Each Group As String In QSLpGroups
            For No As Integer = 1 To 4
                Names.Add(Group & "NumericUpDown" & No)
            Next
            For No As Integer = 1 To 9
                Names.Add(Group & "TextBox" & No)
            Next
        Next
        Names.AddRange({"TextBox100", "TextBox102", "TextBox104", "TextBox106", "TextBox110", "TextBox112", "TextBox114", "TextBox116", "TextBox118"})
        Names.Add("CheckBox17")
        Return Names.ToArray()
    End Function

    Private Function QSLpControl(Name As String) As Control
        Return Me.Controls.Find(Name, True)(0)
    End Function

    ''' <summary>The private field that holds a drag position or a QSO frame setting.</summary>
    Private Function QSLpField(Name As String) As Reflection.FieldInfo
        Return GetType(Form1).GetField(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
    End Function

    ''' <summary>QsoWakuPo and the six QSO frame layouts A to F: X, Y, width and colour.</summary>
    Private Function QsoWakuNames() As List(Of String)
        Dim Names As New List(Of String) From {"QsoWakuPo"}
        For Each Letter As String In {"A", "B", "C", "D", "E", "F"}
            For Each Item As String In {"X_", "Y_", "F_", "Color_"}
                Names.Add("QsoWaku" & Item & Letter)
            Next
        Next
        Return Names
    End Function

    ''' <summary>Writes the whole card design to QSLpSaveAD.</summary>
    Private Sub QSLp_SAVE_ini()
        Try
            Dim SWa As New StreamWriter(QSLpSaveAD)
            Try
                SWa.WriteLine("[PicXY]")
                For Each No As Integer In QSLpPicXY
                    SWa.WriteLine("Pic" & No & "X=" & QSLpControl("PictureBox" & No).Location.X)
                    SWa.WriteLine("Pic" & No & "Y=" & QSLpControl("PictureBox" & No).Location.Y)
                Next
                SWa.WriteLine("[EOF]")

                SWa.WriteLine("[QsoWaku]")
                For Each Name As String In QsoWakuNames()
                    SWa.WriteLine(Name & "=" & QSLpField(Name).GetValue(Me))
                Next
                SWa.WriteLine("[EOF]")

                SWa.WriteLine("[Card]")
                For Each Name As String In QSLpCardNames
                    Dim Item As Control = QSLpControl(Name)
                    If TypeOf Item Is CheckBox Then
                        SWa.WriteLine(Name & "=" & CType(Item, CheckBox).Checked)
                    ElseIf TypeOf Item Is NumericUpDown Then
                        SWa.WriteLine(Name & "=" & CType(Item, NumericUpDown).Value)
                    Else
                        SWa.WriteLine(Name & "=" & Item.Text)
                    End If
                Next
                SWa.WriteLine("[EOF]")

                SWa.WriteLine("[CardText]")
                For Each Name As String In QSLpTextNames
                    SWa.WriteLine(Name & "=" & QSLpControl(Name).Text & "#")
                Next
                SWa.WriteLine("[EOF]")
            Finally
                SWa.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show("QSLp File    Save    Error ! !     " & vbCrLf & QSLpSaveAD & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the card design in QSLpLoadAD into QSLpData. A multi-line text runs from its
    ''' Key= line to the line that ends with its "#".
    ''' </summary>
    Private Sub QSLp_LOAD_ini()
        QSLpData.Clear()
        Try
            Dim Lines() As String = File.ReadAllLines(QSLpLoadAD)
            Dim i As Integer = 0
            Do While i < Lines.Length
                Dim Eq As Integer = Lines(i).IndexOf("=")
                If Mid(Lines(i), 1, 1) <> "[" AndAlso Eq > 0 Then
                    Dim Key As String = Lines(i).Substring(0, Eq)
                    Dim Value As String = Lines(i).Substring(Eq + 1)
                    If Array.IndexOf(QSLpTextNames, Key) >= 0 Then
                        Do While Not Value.EndsWith("#") AndAlso i + 1 < Lines.Length
                            i += 1
                            Value = Value & vbCrLf & Lines(i)
                        Loop
                        If Value.EndsWith("#") Then Value = Value.Substring(0, Value.Length - 1)
                    End If
                    QSLpData(Key) = Value
                End If
                i += 1
            Loop
        Catch ex As Exception
            MessageBox.Show("QSLp File    Load    Error ! !     " & vbCrLf & QSLpLoadAD & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the design's QSO frame settings, gives ComboBox3 its six layouts A to F and
    ''' selects the saved one, then sets the card's boxes. A value that does not fit is skipped.
    ''' </summary>
    Private Sub QSLp_LOAD_ini_SET()
        For Each Name As String In QsoWakuNames()
            Try
                If QSLpData.ContainsKey(Name) Then
                    QSLpField(Name).SetValue(Me, Convert.ChangeType(QSLpData(Name), QSLpField(Name).FieldType))
                End If
            Catch ex As Exception
            End Try
        Next

        ComboBox3.Items.Clear()
        ComboBox3.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F"})
        If QsoWakuPo >= 0 AndAlso QsoWakuPo <= 5 Then ComboBox3.SelectedIndex = QsoWakuPo

        For Each Name As String In QSLpCardNames
            Try
                If QSLpData.ContainsKey(Name) Then
                    Dim Item As Control = QSLpControl(Name)
                    If TypeOf Item Is CheckBox Then
                        CType(Item, CheckBox).Checked = QSLpData(Name)
                    ElseIf TypeOf Item Is NumericUpDown Then
                        CType(Item, NumericUpDown).Value = QSLpData(Name)
                    Else
                        Item.Text = QSLpData(Name)
                    End If
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>Puts every handle box at its stored position Pic{n}X / Pic{n}Y.</summary>
    Private Sub ALL_PicXY_LocationSET()
        For Each No As Integer In QSLpPicXY
            Try
                If QSLpData.ContainsKey("Pic" & No & "X") AndAlso QSLpData.ContainsKey("Pic" & No & "Y") Then
                    Dim X As Integer = QSLpData("Pic" & No & "X")
                    Dim Y As Integer = QSLpData("Pic" & No & "Y")
                    QSLpField("Pic" & No & "X").SetValue(Me, X)
                    QSLpField("Pic" & No & "Y").SetValue(Me, Y)
                    QSLpControl("PictureBox" & No).Location = New Point(X, Y)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Restores the multi-line card texts (free texts, RIG and QTH texts) and shows each colour
    ''' box's colour, named in its text, as its background.
    ''' </summary>
    Private Sub QSLp_LOAD_FreeRigQthTXT_TxtColor()
        For Each Name As String In QSLpTextNames
            If QSLpData.ContainsKey(Name) Then QSLpControl(Name).Text = QSLpData(Name)
        Next

        Dim Swatches As New List(Of String) From {"TextBox210", "TextBox211", "TextBox212", "TextBox213"}
        For Each Group As String In QSLpGroups
            Swatches.AddRange({Group & "TextBox3", Group & "TextBox8", Group & "TextBox9"})
        Next
        For Each Name As String In Swatches
            Try
                QSLpControl(Name).BackColor = Color.FromName(QSLpControl(Name).Text)
            Catch ex As Exception
            End Try
        Next
    End Sub

    '===================================================================== メール文の "#" 終端

    ''' <summary>
    ''' Takes the "#" end marker that SAVE_ini_File writes after each mail text (and LOAD_ini_File
    ''' reads back with a line break) off TextBox41 to TextBox48, so that it does not pile up.
    ''' </summary>
    Private Sub Text_SearchA()
        For Each Mail As TextBox In {TextBox41, TextBox42, TextBox43, TextBox44, TextBox45, TextBox46, TextBox47, TextBox48}
            Dim Txt As String = Mail.Text.TrimEnd(vbCr(0), vbLf(0))
            If Txt.EndsWith("#") Then Mail.Text = Txt.Substring(0, Txt.Length - 1)
        Next
    End Sub

    ''' <summary>After LOAD_ini_File: the same as Text_SearchA.</summary>
    Private Sub Text_SearchB()
        Text_SearchA()
    End Sub

    '===================================================================== ComboBox1 / 2 / 9

    ''' <summary>
    ''' Fills ComboBox1 (HAMLOG QSL letters), ComboBox2 (SMTP ports) and ComboBox9 (POP3 ports)
    ''' with their five saved slots and selects the saved one; the port texts read from the ini
    ''' (EmailPort, POP3Port) stay as they were.
    ''' </summary>
    Private Sub LOAD_ini_SET()
        Dim EmailPort As String = ComboBox2.Text
        Dim POP3Port As String = ComboBox9.Text

        Try
            ComboBox1.Items.Clear()
            ComboBox2.Items.Clear()
            ComboBox9.Items.Clear()
            For Each Slot As String In {HamlogQSL_0, HamlogQSL_1, HamlogQSL_2, HamlogQSL_3, HamlogQSL_4}
                ComboBox1.Items.Add(Slot & "")
            Next
            For Each Slot As String In {SmtpPortNo_0, SmtpPortNo_1, SmtpPortNo_2, SmtpPortNo_3, SmtpPortNo_4}
                ComboBox2.Items.Add(Slot & "")
            Next
            For Each Slot As String In {Pop3PortNo_0, Pop3PortNo_1, Pop3PortNo_2, Pop3PortNo_3, Pop3PortNo_4}
                ComboBox9.Items.Add(Slot & "")
            Next
            ComboBox1.SelectedIndex = HamlogQSL
            ComboBox2.SelectedIndex = SmtpPortNo
            ComboBox9.SelectedIndex = Pop3PortNo
        Catch ex As Exception
        End Try

        ComboBox2.Text = EmailPort
        ComboBox9.Text = POP3Port
    End Sub

End Class
