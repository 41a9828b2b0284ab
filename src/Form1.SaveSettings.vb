' Writes the form's current settings to a settings file under the folder held in MyPath_exe, one
' section at a time. SAVE_ini_File first calls Text_SearchA and empties two text boxes. It then
' opens a StreamWriter that replaces the file and writes each group as a bracketed header, its
' key=value lines and a closing [EOF] line. Values come from controls and form-level fields by
' string concatenation, so Booleans appear as True or False and numbers in their default text
' form. The mail password is protected for the current Windows user, and any failure while writing
' is reported in a message box rather than rethrown.
Imports System.Net.Mail
Imports System.IO
Imports System.Security.Permissions
Imports System.Drawing.Printing
Imports System.Text.Encoding
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '======================================================================================枠の背景色
    '======================================================================================ます目PICUTURE
    '======================================================================================ﾀﾌﾞｺﾝﾄﾛｰﾙ
    '======================================================================================フォーム位置
    '======================================================================================QSL
    '======================================================================================メール--------------------------------------------------------

    Private Sub SAVE_ini_File()
        '===============================================================================SAVE_INI_FILE
        Text_SearchA()
        TextBox49.Text = ""
        TextBox3.Text = ""

        ' The writer is created before the Try, so a failure to open the file, such as a missing
        ' or read-only folder, is not caught here and reaches the caller. Created with only a
        ' path, it overwrites any existing file and writes UTF-8.
        Dim SWa As New System.IO.StreamWriter(MyPath_exe & "\0928-1010p.ini")
        '     ==================================================
        Try
            ' Every section has the same shape: a [Name] header, its key=value lines, then an
            ' [EOF] line. The sections are always written in this fixed order.
            SWa.WriteLine("[Version]")  '----------------------------------------------------Version
            SWa.WriteLine("Version=" & Label45.Text)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Window Position]")  '-------------------------------------------Window Position
            ' Left, Top, Width and Height are the form's bounds at save time. MaxLeft and MaxTop
            ' come from the fields MaxFormL and MaxFormT, which are kept apart from the live
            ' position.
            SWa.WriteLine("Left=" & Me.Left)
            SWa.WriteLine("Top=" & Me.Top)
            SWa.WriteLine("MaxLeft=" & MaxFormL)
            SWa.WriteLine("MaxTop=" & MaxFormT)
            SWa.WriteLine("Width=" & Me.Width)
            SWa.WriteLine("Height=" & Me.Height)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[HamlogAD]") '---------------------------------------------------HamlogAD
            SWa.WriteLine("HamlogAD=" & TextBox25.Text)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Form2 Position]")       '-------------------------------------------Form2 Position
            ' The Form2 to Form4 positions are read from text boxes on this form, not from those
            ' forms, so whatever the boxes hold is saved as is, empty text included.
            SWa.WriteLine("Form2_Left=" & TextBox119.Text)
            SWa.WriteLine("Form2_Top=" & TextBox35.Text)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Form3 Position]")       '-------------------------------------------Form3 Position
            SWa.WriteLine("Form3_Left=" & TextBox175.Text)
            SWa.WriteLine("Form3_Top=" & TextBox176.Text)
            SWa.WriteLine("Form3_Hagaki_W=" & TextBox125.Text)
            SWa.WriteLine("Form3_Hagaki_H=" & TextBox130.Text)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Form4 Position]")       '-------------------------------------------Form4 Position
            SWa.WriteLine("Form4_Left=" & TextBox170.Text)
            SWa.WriteLine("Form4_Top=" & TextBox171.Text)
            SWa.WriteLine("Form4_QSLpAD=" & TextBox172.Text)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[MyData]")       '-------------------------------------------MyData
            ' Mail account values are taken straight from their controls. The two ports use each
            ' combo box's Text, so a typed entry is saved exactly as typed rather than as a list
            ' index.
            SWa.WriteLine("MyCALL=" & MyT_TextBox1.Text)
            SWa.WriteLine("EmailAD=" & TextBox22.Text)
            SWa.WriteLine("EmailSMTP=" & TextBox21.Text)
            SWa.WriteLine("EmailPOP3=" & TextBox169.Text)
            SWa.WriteLine("EmailPort=" & ComboBox2.Text)
            SWa.WriteLine("POP3Port=" & ComboBox9.Text)
            SWa.WriteLine("EmailUser=" & TextBox28.Text)
            ' The password is kept encrypted for this user of this machine (DPAPI), not in clear.
            SWa.WriteLine("Pass=" & System.Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(TextBox23.Text), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser)))
            ' Check box states are concatenated as Booleans, so each line ends in True or False.
            SWa.WriteLine("PassXX=" & CheckBox5.Checked)
            SWa.WriteLine("Pop3CH=" & CheckBox31.Checked)
            ' ABCD stores a button's caption, so the saved value follows whatever text the button
            ' shows at that moment.
            SWa.WriteLine("ABCD=" & Button36.Text)
            SWa.WriteLine("GL=" & TextBox27.Text)
            SWa.WriteLine("JCC_JCG=" & TextBox33.Text)
            SWa.WriteLine("JCC_JCG_No=" & TextBox26.Text)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Tab_Page]")  '----------------------------------------------------Tab1_Page
            ' Tab1_Page is a form-level field, while the other three are live SelectedIndex
            ' values. For example, the first page gives 0, and no selection gives -1.
            SWa.WriteLine("Tab1_Page=" & Tab1_Page)
            SWa.WriteLine("Teikei_M=" & TabControl2.SelectedIndex)
            SWa.WriteLine("Free_M=" & TabControl3.SelectedIndex)
            SWa.WriteLine("Mail_M=" & TabControl6.SelectedIndex)
            SWa.WriteLine("[EOF]")
            '==============================================================================================================================QSLp Hamlog_Get
            SWa.WriteLine("[HamlogQSL]")  '----------------------------------------------------HamlogQSL
            ' This section and the two port sections below each write one current value plus five
            ' numbered slots, _0 to _4, all taken from form-level fields rather than controls.
            SWa.WriteLine("HamlogQSL=" & HamlogQSL)
            SWa.WriteLine("HamlogQSL_0=" & HamlogQSL_0)
            SWa.WriteLine("HamlogQSL_1=" & HamlogQSL_1)
            SWa.WriteLine("HamlogQSL_2=" & HamlogQSL_2)
            SWa.WriteLine("HamlogQSL_3=" & HamlogQSL_3)
            SWa.WriteLine("HamlogQSL_4=" & HamlogQSL_4)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[SmtpPortNo]")  '----------------------------------------------------SmtpPortNo
            SWa.WriteLine("SmtpPortNo=" & SmtpPortNo)
            SWa.WriteLine("SmtpPortNo_0=" & SmtpPortNo_0)
            SWa.WriteLine("SmtpPortNo_1=" & SmtpPortNo_1)
            SWa.WriteLine("SmtpPortNo_2=" & SmtpPortNo_2)
            SWa.WriteLine("SmtpPortNo_3=" & SmtpPortNo_3)
            SWa.WriteLine("SmtpPortNo_4=" & SmtpPortNo_4)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Pop3PortNo]")  '----------------------------------------------------Pop3PortNo
            SWa.WriteLine("Pop3PortNo=" & Pop3PortNo)
            SWa.WriteLine("Pop3PortNo_0=" & Pop3PortNo_0)
            SWa.WriteLine("Pop3PortNo_1=" & Pop3PortNo_1)
            SWa.WriteLine("Pop3PortNo_2=" & Pop3PortNo_2)
            SWa.WriteLine("Pop3PortNo_3=" & Pop3PortNo_3)
            SWa.WriteLine("Pop3PortNo_4=" & Pop3PortNo_4)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Picture_Directory]")  '----------------------------------------------------Picture_Directory
            ' The picture and color entries are also form-level fields, written with their default
            ' string conversion.
            SWa.WriteLine("Pic1PicA=" & Pic1PicA)
            SWa.WriteLine("Pic1ColorA=" & Pic1ColorA)
            SWa.WriteLine("Pic2PicA=" & Pic2PicA)
            SWa.WriteLine("Pic3PicA=" & Pic3PicA)
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[RigAuto]")  '--------------------------------------------RigAuto
            ' Ten rig entries are written one per key, RigAuto1 to RigAuto10. They are followed by
            ' the start flag under the unnumbered key RigAuto, which must not be confused with the
            ' numbered ones.
            SWa.WriteLine("RigAuto1=" & TextBoxRig1A.Text)
            SWa.WriteLine("RigAuto2=" & TextBoxRig2A.Text)
            SWa.WriteLine("RigAuto3=" & TextBoxRig3A.Text)
            SWa.WriteLine("RigAuto4=" & TextBoxRig4A.Text)
            SWa.WriteLine("RigAuto5=" & TextBoxRig5A.Text)
            SWa.WriteLine("RigAuto6=" & TextBoxRig6A.Text)
            SWa.WriteLine("RigAuto7=" & TextBoxRig7A.Text)
            SWa.WriteLine("RigAuto8=" & TextBoxRig8A.Text)
            SWa.WriteLine("RigAuto9=" & TextBoxRig9A.Text)
            SWa.WriteLine("RigAuto10=" & TextBoxRig10A.Text)
            SWa.WriteLine("RigAuto=" & Rig_CheckBox3.Checked)   'RigAutoｽﾀｰﾄ
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[HamLog_Get]")  '------------------------------------------HamLog_Get
            ' All four flags in this section are plain check box states.
            SWa.WriteLine("HamlogCopy=" & CheckBox47.Checked)       'HamlogQSLバックアップ
            SWa.WriteLine("HamlogData=" & CheckBox46.Checked)       'HamlogQSLデータ取得
            SWa.WriteLine("QSLp_jpg=" & CheckBox28.Checked)         'QSL jpg
            SWa.WriteLine("QSLp_bmp=" & CheckBox29.Checked)         'QSL bmp
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[QSLp_Radio_CH]")
            ' The three remark flags are saved together with FreeTxt, the free comment text.
            SWa.WriteLine("Remk1=" & Rem_CheckBox3.Checked)
            SWa.WriteLine("Remk2=" & Rem_CheckBox4.Checked)
            SWa.WriteLine("FreeR=" & Rem_CheckBox5.Checked)
            SWa.WriteLine("FreeTxt=" & TextBox121.Text)             'Freeコメント
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[Email_CH]")  '------------------------------------------Email_CH
            ' The mail options are saved as independent Booleans. Nothing here enforces that only
            ' one of them is True.
            SWa.WriteLine("JiyuuTXT=" & CheckBox24.Checked)         'フリーメール送信入力
            SWa.WriteLine("TeikeiTXT=" & CheckBox25.Checked)        '定形メール送信入力
            SWa.WriteLine("JARLcom=" & CheckBox6.Checked)           'JARLメールサーバー設定
            SWa.WriteLine("MyMAIL=" & CheckBox48.Checked)           '任意のメールサーバーの設定
            SWa.WriteLine("DX=" & CheckBox11.Checked)               'DX通知
            SWa.WriteLine("Mail_H=" & CheckBox60.Checked)           'Mail_HTML
            SWa.WriteLine("Mail_N=" & CheckBox61.Checked)           'Mail_Non_HTML
            SWa.WriteLine("Mail_L=" & CheckBox62.Checked)           'Mail_LINK
            ' NumericUpDown values are Decimal and are written in the current culture's number
            ' format. For example, a value of 20 gives QSLpNo=20.
            SWa.WriteLine("QSLpNo=" & NumericUpDown11.Value)        'QSLpNo送信用
            SWa.WriteLine("QSLpSaveMAX=" & NumericUpDown15.Value)        'QSLpSAVE 最大
            SWa.WriteLine("[EOF]")


            SWa.WriteLine("[QSL]")  '------------------------------------------QSL
            ' This section holds a single flag.
            SWa.WriteLine("QSL=" & CheckBox7.Checked)               'QSL都度開局
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[TeikeiText1]")  '----------------------------------------------------TeikeiText1
            ' Each template text gets a trailing #. WriteLine writes line breaks inside the text
            ' as they are, so a multi-line value spreads over several file lines and still ends
            ' with a visible #. An empty box gives TeikeiText1=#.
            SWa.WriteLine("TeikeiText1=" & TextBox41.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[TeikeiText2]")  '----------------------------------------------------TeikeiText2
            SWa.WriteLine("TeikeiText2=" & TextBox42.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[TeikeiText3]")  '----------------------------------------------------TeikeiText3
            SWa.WriteLine("TeikeiText3=" & TextBox43.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[TeikeiText4]")  '----------------------------------------------------TeikeiText4
            SWa.WriteLine("TeikeiText4=" & TextBox44.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[FreeText1]")  '----------------------------------------------------FreeText1
            ' The five free texts follow the same key=value# pattern as the four template texts
            ' above.
            SWa.WriteLine("FreeText1=" & TextBox45.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[FreeText2]")  '----------------------------------------------------FreeText2
            SWa.WriteLine("FreeText2=" & TextBox46.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[FreeText3]")  '----------------------------------------------------FreeText3
            SWa.WriteLine("FreeText3=" & TextBox47.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[FreeText4]")  '----------------------------------------------------FreeText4
            SWa.WriteLine("FreeText4=" & TextBox48.Text & "#")
            SWa.WriteLine("[EOF]")

            SWa.WriteLine("[FreeText5]")  '----------------------------------------------------FreeText5
            SWa.WriteLine("FreeText5=" & TextBox49.Text & "#")
            SWa.WriteLine("[EOF]")


            ' Closing flushes the buffered lines to disk and releases the file. Until this point,
            ' the written lines may still sit in the writer's buffer.
            SWa.Close()
        Catch ex As System.Exception
            ' On failure the writer is still closed, so the file handle is released. Because
            ' opening the file already emptied it, the file keeps only the lines written before
            ' the error.
            SWa.Close()
            ' The error is shown to the user and not rethrown, so the caller continues as if the
            ' save had finished.
            MessageBox.Show("0928-1010p.ini    Save                          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try
        '===============================================================================SAVE_INI_FILE
    End Sub

End Class
