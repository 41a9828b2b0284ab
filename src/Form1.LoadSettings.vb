' Reads the settings file kept beside the executable, line by line, and spreads its key=value
' pairs over the form's controls and fields. Multi-line template texts are rebuilt through the
' shared Amoji field. A TeikeiText or FreeText key starts a block, following lines that match no
' key are appended to it, and the next such key hands the finished block to its text box. When the
' stored Version differs from EndVer, the old file is renamed and SAVE_ini_File writes a new one;
' when no file exists, first-run defaults are set and SAVE_ini_File creates it.
Imports System.IO '20151011
Imports System.IO.Ports
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception stops reading at the failing line. Keys read before it keep their effect, and
    ''' beyond that only the file-not-found case is handled.
    ''' </summary>
    Private Sub LOAD_ini_File() ' iniファイルの読み込み

        ' Backup name, used only when the version differs; the old file is moved to it.
        Dim fn As String = "0928-1010p_Ver2xxxxxxx.ini"
        Dim cs As StreamReader = Nothing
        ' Replaced by the result of Split at the first line read, so this size sets no limit on
        ' the number of fields.
        Dim setA(256) As String

        Try
            MyPath_ini = MyPath_exe & "\0928-1010p.ini"
            cs = New StreamReader(MyPath_ini)

            Dim setY As String
            Dim setX As String = "="
            Dim setW As String

            ' Peek returns -1 at end of stream, so a last line without a line ending is still
            ' read.
            While cs.Peek() > -1

                setY = cs.ReadLine

                ' Lines starting with "[" are section headers and are skipped. An empty line
                ' passes this test, since Mid returns an empty string, and reaches Case Else as a
                ' blank line.
                If Mid(setY, 1, 1) <> "[" Then
                    ' Splits at every "=", so a value is only the text between the first and
                    ' second "=". A line with no "=" yields one element, and reading setA(1) for a
                    ' known key on such a line throws.
                    setA = setY.Split(setX)

                    Select Case setA(0)

                        Case "Version"   'ソフトVersionチェック
                            Label45.Text = setA(1)
                        Case "Left"
                            ' Values are assigned as strings and converted implicitly. A number
                            ' field with non-numeric text, or a check box value other than True or
                            ' False, throws and leaves all later keys unread.
                            Me.Left = setA(1)
                        Case "Top"
                            Me.Top = setA(1)

                        Case "MaxLeft"
                            MaxFormL = setA(1)
                        Case "MaxTop"
                            MaxFormT = setA(1)
                        Case "Width"
                            Me.Width = setA(1)
                        Case "Height"
                            Me.Height = setA(1)
                        Case "HamlogAD"
                            TextBox25.Text = setA(1)

                        Case "Form2_Left"
                            TextBox119.Text = setA(1)
                        Case "Form2_Top"
                            TextBox35.Text = setA(1)
                        Case "Form3_Left"
                            TextBox175.Text = setA(1)
                        Case "Form3_Top"
                            TextBox176.Text = setA(1)
                        Case "Form3_Hagaki_W"
                            TextBox125.Text = setA(1)
                        Case "Form3_Hagaki_H"
                            TextBox130.Text = setA(1)
                        Case "Form4_Left"
                            TextBox170.Text = setA(1)
                        Case "Form4_Top"
                            TextBox171.Text = setA(1)
                        Case "Form4_QSLpAD"
                            TextBox172.Text = setA(1)

                        Case "MyCALL"
                            MyT_TextBox1.Text = setA(1)
                        Case "EmailAD"
                            TextBox22.Text = setA(1)
                        Case "EmailSMTP"
                            TextBox21.Text = setA(1)
                        Case "EmailPOP3"
                            TextBox169.Text = setA(1)
                        Case "EmailPort"
                            ComboBox2.Text = setA(1)
                        Case "POP3Port"
                            ComboBox9.Text = setA(1)
                        Case "EmailUser"
                            TextBox28.Text = setA(1)

                        Case "Pass"
                            ' Read from the whole line, as the encrypted text can end in "=". A
                            ' password saved in clear by an older version is taken as it stands.
                            Try
                                ' Unprotect with CurrentUser scope succeeds only for the Windows
                                ' account that protected the data. Any failure, including text
                                ' that is not Base64, falls to the split value. Substring(5) skips
                                ' exactly "Pass=".
                                TextBox23.Text = System.Text.Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(setY.Substring(5)), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
                            Catch ex As Exception
                                TextBox23.Text = setA(1)
                            End Try
                        Case "PassXX"
                            CheckBox5.Checked = setA(1)
                        Case "Pop3CH"
                            CheckBox31.Checked = setA(1)

                        Case "ABCD"
                            Button36.Text = setA(1)
                        Case "GL"
                            TextBox27.Text = setA(1)
                        Case "JCC_JCG"

                            TextBox33.Text = setA(1)
                        Case "JCC_JCG_No"
                            TextBox26.Text = setA(1)

                        Case "Tab1_Page"
                            Tab1_Page = setA(1)
                        Case "Teikei_M"
                            ' An index outside the tab range throws and ends the reading, like a
                            ' failed conversion.
                            TabControl2.SelectedIndex = setA(1)
                        Case "Free_M"
                            TabControl3.SelectedIndex = setA(1)
                        Case "Mail_M"
                            TabControl6.SelectedIndex = setA(1)

                        Case "HamlogQSL"
                            HamlogQSL = setA(1)
                        Case "HamlogQSL_0"
                            HamlogQSL_0 = setA(1)
                        Case "HamlogQSL_1"
                            HamlogQSL_1 = setA(1)
                        Case "HamlogQSL_2"
                            HamlogQSL_2 = setA(1)
                        Case "HamlogQSL_3"
                            HamlogQSL_3 = setA(1)
                        Case "HamlogQSL_4"
                            HamlogQSL_4 = setA(1)

                        Case "SmtpPortNo"
                            SmtpPortNo = setA(1)
                        Case "SmtpPortNo_0"
                            SmtpPortNo_0 = setA(1)
                        Case "SmtpPortNo_1"
                            SmtpPortNo_1 = setA(1)
                        Case "SmtpPortNo_2"
                            SmtpPortNo_2 = setA(1)
                        Case "SmtpPortNo_3"
                            SmtpPortNo_3 = setA(1)
                        Case "SmtpPortNo_4"
                            SmtpPortNo_4 = setA(1)

                        Case "Pop3PortNo"
                            Pop3PortNo = setA(1)
                        Case "Pop3PortNo_0"
                            Pop3PortNo_0 = setA(1)
                        Case "Pop3PortNo_1"
                            Pop3PortNo_1 = setA(1)
                        Case "Pop3PortNo_2"
                            Pop3PortNo_2 = setA(1)
                        Case "Pop3PortNo_3"
                            Pop3PortNo_3 = setA(1)
                        Case "Pop3PortNo_4"
                            Pop3PortNo_4 = setA(1)

                        Case "Pic1PicA"
                            Pic1PicA = setA(1)
                        Case "Pic1ColorA"
                            Pic1ColorA = setA(1)
                        Case "Pic2PicA"
                            Pic2PicA = setA(1)
                        Case "Pic3PicA"
                            Pic3PicA = setA(1)

                        Case "RigAuto1"
                            TextBoxRig1A.Text = setA(1)
                        Case "RigAuto2"
                            TextBoxRig2A.Text = setA(1)
                        Case "RigAuto3"
                            TextBoxRig3A.Text = setA(1)
                        Case "RigAuto4"
                            TextBoxRig4A.Text = setA(1)
                        Case "RigAuto5"
                            TextBoxRig5A.Text = setA(1)
                        Case "RigAuto6"
                            TextBoxRig6A.Text = setA(1)
                        Case "RigAuto7"
                            TextBoxRig7A.Text = setA(1)
                        Case "RigAuto8"
                            TextBoxRig8A.Text = setA(1)
                        Case "RigAuto9"
                            TextBoxRig9A.Text = setA(1)
                        Case "RigAuto10"
                            TextBoxRig10A.Text = setA(1)

                        Case "RigAuto"
                            Rig_CheckBox3.Checked = setA(1)

                        Case "HamlogCopy"
                            CheckBox47.Checked = setA(1)
                        Case "HamlogData"
                            CheckBox46.Checked = setA(1)
                        Case "QSLp_jpg"
                            CheckBox28.Checked = setA(1)
                        Case "QSLp_bmp"
                            CheckBox29.Checked = setA(1)

                        Case "Remk1"
                            Rem_CheckBox3.Checked = setA(1)
                        Case "Remk2"
                            Rem_CheckBox4.Checked = setA(1)
                        Case "FreeR"
                            Rem_CheckBox5.Checked = setA(1)


                        Case "FreeTxt"
                            TextBox121.Text = setA(1)
                        Case "JiyuuTXT"
                            CheckBox24.Checked = setA(1)
                        Case "TeikeiTXT"
                            CheckBox25.Checked = setA(1)

                        Case "JARLcom"
                            CheckBox6.Checked = setA(1)
                        Case "MyMAIL"
                            CheckBox48.Checked = setA(1)
                        Case "DX"
                            CheckBox11.Checked = setA(1)
                        Case "Mail_H"
                            CheckBox60.Checked = setA(1)
                        Case "Mail_N"
                            CheckBox61.Checked = setA(1)
                        Case "Mail_L"
                            CheckBox62.Checked = setA(1)

                        Case "QSLpNo"
                            ' A value outside the control's Minimum to Maximum range throws
                            ' ArgumentOutOfRangeException.
                            NumericUpDown11.Value = setA(1)
                        Case "QSLpSaveMAX"   '20160922
                            ' CInt rounds halves to even, so "2.5" gives 2 and "3.5" gives 4.
                            NumericUpDown15.Value = CInt(setA(1))

                        Case "QSL"
                            CheckBox7.Checked = setA(1)

                        Case "TeikeiText1" '20151011
                            ' Starts the first block, so Amoji holds this value plus CRLF and
                            ' anything left in the field is dropped.
                            Amoji = setA(1) & vbCrLf

                        Case "TeikeiText2" '20151011
                            ' Each later key first hands the block collected so far to the
                            ' previous key's box, then starts its own. Example:
                            ' "TeikeiText1=Hello", "World", "TeikeiText2=Bye" leave TextBox41 as
                            ' Hello and World, each ending in CRLF, and Amoji as Bye plus CRLF.
                            ' The keys must come in this order, or a block lands in the wrong box.
                            TextBox41.Text = Amoji
                            Amoji = setA(1) & vbCrLf

                        Case "TeikeiText3" '20151011
                            TextBox42.Text = Amoji
                            Amoji = setA(1) & vbCrLf

                        Case "TeikeiText4" '20151011

                            TextBox43.Text = Amoji
                            Amoji = setA(1) & vbCrLf

                        Case "FreeText1" '20151011
                            ' This hands over the TeikeiText4 block. The shift of one runs on, so
                            ' TextBox48 ends up with the FreeText4 block.
                            TextBox44.Text = Amoji
                            Amoji = setA(1) & vbCrLf
                        Case "FreeText2" '20151011
                            TextBox45.Text = Amoji
                            Amoji = setA(1) & vbCrLf
                        Case "FreeText3" '20151011
                            TextBox46.Text = Amoji
                            Amoji = setA(1) & vbCrLf
                        Case "FreeText4" '20151011
                            TextBox47.Text = Amoji
                            Amoji = setA(1) & vbCrLf

                        Case "FreeText5" '20151011
                            ' FreeText5's own block has no later key to hand it over. It reaches
                            ' TextBox49 only through Case Else, which refreshes that box with each
                            ' appended line.
                            TextBox48.Text = Amoji
                            Amoji = setA(1) & vbCrLf


                        Case Else
                            ' Any line whose text before the first "=" is no known key is taken as
                            ' a continuation of the current block, and only that text is kept, so
                            ' "a=b" adds "a".
                            setY = setA(0)
                            Amoji = Amoji & setY & vbCrLf
                            TextBox49.Text = Amoji

                    End Select

                End If

            End While

            ' Closed here, before the version check, so the file is not held open when File.Move
            ' renames it.
            cs.Close()
            cs.Dispose()

            ' Label45 holds the Version read from the file, or its own initial text if the file
            ' had no Version line.
            If Label45.Text = EndVer Then

            Else

                setW = Label45.Text
                If setW = Label45.Text Then
                    fn = "0928-1010p_Ver2xxxxxxx.ini"
                Else
                    fn = "0928-1010p_Ver2xxxxxxx.ini"

                End If

                ' The values loaded above stay in the controls and fields while SAVE_ini_File runs
                ' after the old file is moved aside.
                Label45.Text = EndVer

                MsgBox(" New Version UP is 0928-1010p ! !   ( Auto Change Setting File )" & vbCrLf & vbCrLf & "0928-1010p の バージョンアップに伴い 設定ファイルを更新します。" & vbCrLf & "古いファイルを " & fn & " に変更します。")

                ' File.Move throws if the target exists, so an earlier backup is deleted first;
                ' File.Delete does nothing when that file is missing.
                File.Delete(MyPath_exe & "\" & fn)
                File.Move(MyPath_exe & "\" & "0928-1010p.ini", MyPath_exe & "\" & fn)
                MyPath_ini = MyPath_exe & "\0928-1010p.ini"
                SAVE_ini_File()

            End If

        Catch ex As Exception

            ' Err is filled from the caught exception, and 53 is the file-not-found code, so this
            ' branch runs only when the settings file is absent. Other errors end the method with
            ' no message.
            If Err.Number = 53 Then ' ファイルがないとき
                ' First-run defaults are set here: these check boxes, a size of 1000 by 530 and
                ' tab index 5, all before SAVE_ini_File creates the file.
                CheckBox13.Checked = True
                CheckBox13.ForeColor = Color.Red
                CheckBox14.Checked = False
                CheckBox14.ForeColor = Color.Black

                Me.Width = 1000
                Me.Height = 530

                MsgBox(" 0928-1010p.ini " & "   File ? ? " & " Pse Ur CALL & Mail ? FTPup ? Check ! ! " & vbCrLf & vbCrLf & "基本設定でコールサイン の記入が必要です。" & vbCrLf & vbCrLf & "Email ? FTPup ? " & " QSLpの発行を選択します。" & vbCrLf & "FTPupはEmail の設定は不要です。" & vbCrLf & "設定登録後 「Save SET」のボタンで登録をしてください。" & vbCrLf & vbCrLf & "( Pse OK Next )")
                TabControl1.SelectedIndex = 5
                MyPath_ini = MyPath_exe & "\0928-1010p.ini"
                SAVE_ini_File()

            Else

            End If

        Finally
            ' Closes the reader when an exception left it open; after a normal run it is already
            ' closed, and closing again has no effect. When the file was missing, the constructor
            ' threw, so cs is still Nothing.
            If cs IsNot Nothing Then
                cs.Close()
            End If
        End Try
    End Sub


End Class
