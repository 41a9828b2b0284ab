' Switches the form's hover help to English and records what the user types into two combo boxes.
' Checking CheckBox65 clears the other two choices, CheckBox63 and CheckBox64, turns ToolTip1 off
' and ToolTip2 on, and tunes ToolTip2's timing. It then gives each listed control an English
' string. ComboBox1 and ComboBox2 each work in two steps that share a form field:
' SelectedIndexChanged saves the chosen index (HamlogQSL or SmtpPortNo), and KeyUp later copies
' the box's current text into whichever of five numbered string fields, 0 to 4, matches that saved
' index. The KeyUp handlers therefore depend on a selection made earlier; until one is made, the
' index fields keep whatever value they already held.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Makes the English tips current: CheckBox65 is marked red, CheckBox63 and CheckBox64 are
    ''' cleared and set back to black, ToolTip1 is switched off and ToolTip2 is filled with English
    ''' text. These steps run only when CheckBox65 becomes checked; unchecking it changes nothing here.
    ''' </summary>
    Private Sub CheckBox65_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox65.CheckedChanged

        ' Setting Checked from code also raises CheckedChanged, so any code that unchecks
        ' CheckBox65 runs this handler too and leaves at this line without touching the tooltips.
        If Not CheckBox65.Checked Then Exit Sub

        ' An exception in any step below skips every later step, so the controls after the failing
        ' call keep the tooltip text they had before; the error is only reported in a message box.
        Try
            ' Checked takes a Boolean, so 0 becomes False through implicit conversion. If
            ' CheckBox63 or CheckBox64 was checked, unchecking it raises its CheckedChanged event,
            ' so any handler attached to it runs at this point, before ToolTip2 is set up.
            CheckBox63.Checked = 0
            CheckBox63.ForeColor = Color.Black
            ' With ToolTip1 inactive, none of the text it holds for these controls is shown, so
            ' ToolTip2 is the only source of hover text while this choice stands.
            ToolTip1.Active = 0
            ToolTip1.IsBalloon = 0

            CheckBox64.Checked = 0
            CheckBox64.ForeColor = Color.Black
            ' 1 converts to True, so ToolTip2 becomes active and balloon-shaped, while ToolTip1
            ' was set to the plain rectangular style above.
            ToolTip2.Active = 1
            ToolTip2.IsBalloon = 1
            ' Red marks the selected one of the three choices CheckBox63, CheckBox64 and
            ' CheckBox65; the other two were set back to black above, so after this handler only
            ' this one shows red.
            CheckBox65.ForeColor = Color.Red

            ' Setting AutomaticDelay also sets the other delays from it: AutoPopDelay becomes
            ' 30000 ms, InitialDelay 3000 ms and ReshowDelay 600 ms. The next two lines must come
            ' after it, because they overwrite InitialDelay with THW_Get_CALL and ReshowDelay with
            ' 500, while AutoPopDelay keeps the 30000 ms derived here; placed first, they would be
            ' overwritten.
            ToolTip2.AutomaticDelay = 3000
            ToolTip2.InitialDelay = THW_Get_CALL
            ToolTip2.ReshowDelay = 500

            ' Each SetToolTip call replaces the text ToolTip2 holds for that control, so checking
            ' CheckBox65 again rewrites the same strings instead of adding more.
            ToolTip2.SetToolTip(Button1, "Test Start Hamlog")
            ToolTip2.SetToolTip(Button2, "Delete all the saved image QSLp")
            ToolTip2.SetToolTip(Button3, "FTP UP ALL Picture")
            ToolTip2.SetToolTip(Button5, "Change the type of save QSLp")
            ToolTip2.SetToolTip(Button6, "Save the creation QSLp")
            ToolTip2.SetToolTip(Button7, "View the published QSLp")
            ToolTip2.SetToolTip(Button8, "Change TextBox font")
            ToolTip2.SetToolTip(Button10, "E-mail erased window")
            ToolTip2.SetToolTip(Button11, "E-mail erased window")
            ToolTip2.SetToolTip(Button12, "Search Hamlog EXE file")
            ToolTip2.SetToolTip(Button13, "Confirm E-mail settings")
            ToolTip2.SetToolTip(My_Button1, "Change Font MyCALL")
            ToolTip2.SetToolTip(Button15, "Change Font UrCALL")
            ToolTip2.SetToolTip(Button16, "Change Font Confirming")
            ToolTip2.SetToolTip(Button17, "UrCALL Font Backcolor change")
            ToolTip2.SetToolTip(My_Button2, "MyCALL font Backcolor change")
            ToolTip2.SetToolTip(Button19, "Clear windows mail")
            ToolTip2.SetToolTip(Button20, "Clear windows mail")
            ToolTip2.SetToolTip(Button21, "Delete all QSLp")
            ToolTip2.SetToolTip(Button22, "Clear E-mail address")
            ToolTip2.SetToolTip(Button23, "QSO Data GET-1")
            ToolTip2.SetToolTip(Button25, "Hamlog QSL send the initial frame")
            ToolTip2.SetToolTip(Button26, "ALL QSO Data Font BackColor Change")
            ToolTip2.SetToolTip(Button27, "ALL QSO Data Font change")
            ToolTip2.SetToolTip(Button28, "QSO Data GET-2")
            ToolTip2.SetToolTip(Button29, "Free-1 Backcolor Change")
            ToolTip2.SetToolTip(Button30, "Free-1 Font Change")
            ToolTip2.SetToolTip(Button31, "Free-2 Backcolor Change")
            ToolTip2.SetToolTip(Button32, "Free-2 Font Change")
            ToolTip2.SetToolTip(Button33, "Paste E-mail Address")
            ToolTip2.SetToolTip(Button35, "Free Message SAVE")
            ToolTip2.SetToolTip(Button36, "Date Edit")
            ToolTip2.SetToolTip(Button37, "QSO Data SET Reset")
            ToolTip2.SetToolTip(Button42, "Thick Frame Width")
            ToolTip2.SetToolTip(Button43, "Narrow Frame Width")
            ToolTip2.SetToolTip(Button44, "Top frame width thick")
            ToolTip2.SetToolTip(Button45, "Slender frame TOP")
            ToolTip2.SetToolTip(Button46, "Thick outer frame Image1")
            ToolTip2.SetToolTip(Button47, "Narrow outer frame Image1")
            ToolTip2.SetToolTip(Button48, "Thick outer frame Image2")
            ToolTip2.SetToolTip(Button49, "Narrow outer frame Image2")
            ToolTip2.SetToolTip(Button50, "E-Mail TX")
            ToolTip2.SetToolTip(Button51, "FTP UP TX")
            ToolTip2.SetToolTip(Button53, "FTP_MyQSLp CH")
            ToolTip2.SetToolTip(Button54, "JPG/Bmp SW")
            ToolTip2.SetToolTip(Button55, "Remarks  FontBackColor Change ")
            ToolTip2.SetToolTip(Button56, "Remarks  Font Change")
            ToolTip2.SetToolTip(Button57, "RIG/ANT Font  Change")
            ToolTip2.SetToolTip(Button58, "QTH/QRA Font  Change")
            ToolTip2.SetToolTip(Button59, "RIG/ANT  FontBackColor Change")
            ToolTip2.SetToolTip(Button60, "QTH/QRA  FontBackColor Change")
            ToolTip2.SetToolTip(Button61, "TOP WakuColor Change")
            ToolTip2.SetToolTip(Button62, "Picture-2 Frame Color")
            ToolTip2.SetToolTip(Button63, "Picture-3 Frame Color")
            ToolTip2.SetToolTip(Button64, "QSO Data Frame Color")
            ToolTip2.SetToolTip(Button66, "Email Address Save")
            ToolTip2.SetToolTip(CheckBox1, "QSLp TX ON")
            ToolTip2.SetToolTip(My_CheckBox4, "Test Appended ON/OFF")
            ToolTip2.SetToolTip(CheckBox3, "Appended Picture-1 ON/OFF")
            ToolTip2.SetToolTip(CheckBox4, "Appended Picture-2 ON/OFF ON/OFF")
            ToolTip2.SetToolTip(CheckBox5, "Display Password ON/OFF")
            ToolTip2.SetToolTip(CheckBox6, "jarl.com Mail TX ON/OFF")
            ToolTip2.SetToolTip(CheckBox7, "JARL CALL SET")
            ToolTip2.SetToolTip(CheckBox8, "FullQSO text of the vertical")
            ToolTip2.SetToolTip(CheckBox9, "ALL QSO DataText Vertical direction")
            ToolTip2.SetToolTip(Rig_CheckBox3, "RIG/ANT Automatic change")
            ToolTip2.SetToolTip(CheckBox11, "JA/DX Automatic change")
            ToolTip2.SetToolTip(Obi_CheckBox2, "Obi-4 ON/OFF")
            ToolTip2.SetToolTip(CheckBox13, "QSLp Sideways")
            ToolTip2.SetToolTip(CheckBox14, "QSLp Portrait")
            ToolTip2.SetToolTip(CheckBox17, "Information frame ON/OFF")
            ToolTip2.SetToolTip(CheckBox18, "Top Picture Display border ON/OFF")
            ToolTip2.SetToolTip(CheckBox19, "Picture-1 Display borde ON/OFF")
            ToolTip2.SetToolTip(CheckBox20, "Picture-2 Display borde ON/OFF")
            ToolTip2.SetToolTip(F1_CheckBox1, "Free text-1 ON/OFF")
            ToolTip2.SetToolTip(F2_CheckBox1, "Free text-2 ON/OFF")
            ToolTip2.SetToolTip(CheckBox24, "Mail Message-1 ON/OFF")
            ToolTip2.SetToolTip(CheckBox25, "Mail Message-2 ON/OFF")
            'Group 5 e-mail Title2 e-mail Title1 FTP 
            ToolTip2.SetToolTip(CheckBox28, "QSLp_jpg")
            ToolTip2.SetToolTip(CheckBox29, "QSLp_BMP")
            'Group 1 QSO Data
            ToolTip2.SetToolTip(CheckBox31, "Mail POP ON/OFF")
            ToolTip2.SetToolTip(Qsl_CheckBox1, "QSLp No ON/OFF")
            ToolTip2.SetToolTip(Rem_CheckBox1, "Remarks ON/OFF")
            ToolTip2.SetToolTip(Rig_CheckBox1, "RIG/ANT ON/OFF")
            ToolTip2.SetToolTip(Qth_CheckBox1, "QTH/QRA ON/OFF")
            ToolTip2.SetToolTip(GL_CheckBox1, "GL: ON/OFF")
            ToolTip2.SetToolTip(Jcc_CheckBox1, "JCC/JCG ON/OFF")
            ToolTip2.SetToolTip(Obi_CheckBox1, "Obi-3 ON/OFF")
            ToolTip2.SetToolTip(My_CheckBox3, "MyCALL de ON/OFF")
            ToolTip2.SetToolTip(Conf_CheckBox1, "Confirming ON/OFF")
            ToolTip2.SetToolTip(Ur_CheckBox1, "UrCALL ON/OFF")
            ToolTip2.SetToolTip(My_CheckBox1, "MyCALL ON/OFF")
            ToolTip2.SetToolTip(Ur_CheckBox3, "UrCALL To ON/OFF")
            ToolTip2.SetToolTip(CheckBox46, "Hamlog Data GET= Data IN")
            ToolTip2.SetToolTip(CheckBox47, "Hamlog Data GET= Copy & Paste")
            ToolTip2.SetToolTip(CheckBox48, "My Mail ON")
            ToolTip2.SetToolTip(Qth_CheckBox3, "JA/DX Automatic change")
            ToolTip2.SetToolTip(CheckBox60, "Email Priority Hi")
            ToolTip2.SetToolTip(CheckBox61, "Email Priority Normal")
            ToolTip2.SetToolTip(CheckBox62, "Email Priority Low")
            ' The three choice boxes get hover text of their own, so the user can see which
            ' language each one selects while ToolTip2 is active.
            ToolTip2.SetToolTip(CheckBox63, "Explain OFF")
            ToolTip2.SetToolTip(CheckBox64, "Explain (Japan)")
            ToolTip2.SetToolTip(CheckBox65, "Explain (Eeglish)")
            ToolTip2.SetToolTip(Rem_CheckBox3, "Hamlog Remarks1 ON")
            ToolTip2.SetToolTip(Rem_CheckBox4, "Hamlog Remarks2 ON")
            ToolTip2.SetToolTip(Rem_CheckBox5, "Free Message")
            ' Grop 2 Combobox----- Group 5 
            ToolTip2.SetToolTip(ComboBox1, "Hamlog QSL Displays the initials")
            ToolTip2.SetToolTip(ComboBox2, "Mail SMTP")
            ' Grop 3 Combobox----- Group 1 QSO Data 
            ToolTip2.SetToolTip(ComboBox3, "QSO Data Waku_A/B/C/D/E/F")
            ToolTip2.SetToolTip(ComboBox9, "Mail POP")
            'Group 1 QSO Data
            ToolTip2.SetToolTip(Conf_NumericUpDown1, "Confirming Slide Up and Down")
            ToolTip2.SetToolTip(Conf_NumericUpDown2, "Confirming Slide Right and Left")
            ToolTip2.SetToolTip(Rem_NumericUpDown1, "Remarks XY")
            ToolTip2.SetToolTip(My_NumericUpDown1, "MyCALL Slide Up and Down")
            ToolTip2.SetToolTip(My_NumericUpDown2, "MyCALL Slide Right and Left")
            'Group 2 OTHER QSO Data
            ToolTip2.SetToolTip(ALL_NumericUpDown1, "ALL QSO Text Slide Up and Down")
            ToolTip2.SetToolTip(NumericUpDown7, "Picture-1 Width Adjust")
            ToolTip2.SetToolTip(NumericUpDown8, "Picture-1 Height Adjust")
            'Group 3 
            ToolTip2.SetToolTip(NumericUpDown9, "Picture-2 Width Adjust")
            ToolTip2.SetToolTip(NumericUpDown10, "Picture-2 Height Adjust")
            'OTHER QSLp TEST POP TX
            ToolTip2.SetToolTip(NumericUpDown11, "QSLp No#")
            ToolTip2.SetToolTip(Ur_NumericUpDown1, "UrCALL Width Adjust")
            ToolTip2.SetToolTip(Ur_NumericUpDown2, "UrCALL Height Adjust")
            ToolTip2.SetToolTip(ALL_NumericUpDown2, "ALL QSO Text Slide Right and Left")
            ToolTip2.SetToolTip(NumericUpDown15, "QSLp SaveDate Max=999 Eternity=0")
            ToolTip2.SetToolTip(NumericUpDown16, "Obi-3 Width Adjust")
            ToolTip2.SetToolTip(NumericUpDown17, "Obi-3 Height Adjust")
            ToolTip2.SetToolTip(NumericUpDown18, "Obi-4 Width Adjust")
            ToolTip2.SetToolTip(NumericUpDown19, "Obi-4 Height Adjust")
            'Group 4
            ToolTip2.SetToolTip(Rem_NumericUpDown2, "Remarks XY")
            ToolTip2.SetToolTip(Rig_NumericUpDown1, "QTH/QRA XY")
            ToolTip2.SetToolTip(F1_NumericUpDown1, "Free Text-1 Slide Ap and Down")
            ToolTip2.SetToolTip(F1_NumericUpDown2, "Free Text-1 Slide Right and Left")
            ToolTip2.SetToolTip(F2_NumericUpDown1, "Free Text-2 Slide up and down")
            ToolTip2.SetToolTip(F2_NumericUpDown2, "Free Text-2 Slide Right and Left")
            ToolTip2.SetToolTip(Rig_NumericUpDown2, "RIG/ANT XY")
            ToolTip2.SetToolTip(Qth_NumericUpDown1, "QTH/QRA XY")
            ToolTip2.SetToolTip(Qth_NumericUpDown2, "QTH/QRA XY")
            'GROUP １ 
            ToolTip2.SetToolTip(PictureBox2, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox3, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox4, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox5, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox6, "Left Click = Move / Right Click = Menu")
            'GROUP 2 
            ToolTip2.SetToolTip(PictureBox10, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox12, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox14, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox16, "Left Click = Move / Right Click = Menu")
            'GROUP 3 
            ToolTip2.SetToolTip(PictureBox20, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox22, "Left Click = Move / Right Click = Menu")
            'GROUP 4
            ToolTip2.SetToolTip(PictureBox24, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox26, "Left Click = Move / Right Click = Menu")
            'GROUP 5 
            ToolTip2.SetToolTip(PictureBox28, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox30, "Left Click = Move / Right Click = Menu")
            'GROUP 3
            ToolTip2.SetToolTip(PictureBox32, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox34, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox36, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox38, "Left Click = Move / Right Click = Menu")
            'GROUP　2 OTHER
            ToolTip2.SetToolTip(PictureBox39, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox40, "Left Click = Move / Right Click = Menu")
            'GROUP 3　
            ToolTip2.SetToolTip(PictureBox42, "Left Click = Move / Right Click = Menu")
            ToolTip2.SetToolTip(PictureBox47, "Left Click = Move /Right Click = Menu (QSO Waku)")
            ToolTip2.SetToolTip(PictureBox48, "Left Click = Move / Right Click = Menu (Picture 2)")
            ToolTip2.SetToolTip(PictureBox49, "Left Click = Move / Right Click = Menu (Picture 3)")
            ToolTip2.SetToolTip(PictureBox50, "Left Click = Move /Right Click = Menu (Obi 1)")
            ToolTip2.SetToolTip(PictureBox51, "Left Click = Move / Right Click = Menu (RIG/ANT)")
            ToolTip2.SetToolTip(PictureBox52, "Left Click = Move / Right Click = Menu (Obi 2)")
            ToolTip2.SetToolTip(PictureBox53, "Left Click = Move /Right Click = Menu (QTH/QRA)")
            'GROUP 1  
            ToolTip2.SetToolTip(ListBox1, "QSLp List / ClickPicture Load")
            ToolTip2.SetToolTip(TabControl2, "Mail Message-1 1/2/3/4")
            ToolTip2.SetToolTip(TabControl3, "Mail Message-2 1/2/3/4")
            ToolTip2.SetToolTip(TabControl4, "RIG/ANT 1/2/3/4")
            ToolTip2.SetToolTip(TabControl5, "QTH/QRA 1/2/3/4")
            ''TextBox
            ToolTip2.SetToolTip(TextBox1, "Free Text")
            'Group 3
            ToolTip2.SetToolTip(TextBoxRig1A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig2A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig3A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig4A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig5A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig6A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig7A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig8A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig9A, "RIG-1 for example 50.#144#430#")
            ToolTip2.SetToolTip(TextBoxRig10A, "RIG-1 for example 50.#144#430#")
            'Group 4
            ToolTip2.SetToolTip(TextBox5, "QSO Data UrCALL TextEntry")
            ToolTip2.SetToolTip(TextBox6, "QSO Data TextEntry")
            ToolTip2.SetToolTip(TextBox7, "QSO Data TextEntry")
            ToolTip2.SetToolTip(TextBox8, "QSO Data TextEntry")
            ToolTip2.SetToolTip(TextBox10, "QSO Data TextEntry")
            ToolTip2.SetToolTip(TextBox11, "QSO Data TextEntry")
            ToolTip2.SetToolTip(TextBox15, "Remarks TextEntry")
            ToolTip2.SetToolTip(TextBox16, "To Email Address")
            'Group5
            ToolTip2.SetToolTip(TextBox21, "Email SMTP (be sure that Write)")
            ToolTip2.SetToolTip(TextBox22, "My Email Address (be sure that Write)")
            ToolTip2.SetToolTip(TextBox23, "My Email Password (be sure that Write)")
            ToolTip2.SetToolTip(MyT_TextBox1, "MyCALL (be sure that Write)")
            ToolTip2.SetToolTip(TextBox25, "TuroHAMLOG/Win")
            ToolTip2.SetToolTip(TextBox26, "Free Text")
            ToolTip2.SetToolTip(TextBox27, "GL: No#")
            ToolTip2.SetToolTip(TextBox28, "My Email UserName (be sure that Write)")
            ToolTip2.SetToolTip(TextBox33, "Free Text")
            'GROUP 2
            ToolTip2.SetToolTip(TextBox100, "ToRadio (Change Possible)")
            ToolTip2.SetToolTip(TextBox102, "Date (Change Possible)")
            ToolTip2.SetToolTip(TextBox104, "Time (Change Possible)")
            ToolTip2.SetToolTip(TextBox106, "His (Change Possible)")
            ToolTip2.SetToolTip(TextBox110, "Band (Change Possible)")
            ToolTip2.SetToolTip(TextBox112, "2xMode (Change Possible)")
            ToolTip2.SetToolTip(TextBox118, "Remarks(Change Possible)")
            ToolTip2.SetToolTip(MyT_TextBox2, "Move Text")
            'TextBox Color
            ToolTip2.SetToolTip(TextBox211, "Picture-1 Frame")
            ToolTip2.SetToolTip(TextBox212, "Picture-1 Frame")
            ToolTip2.SetToolTip(TextBox213, "QSO Data Frame")
            ToolTip2.SetToolTip(Free_TextBox1, "Free Text")
            ToolTip2.SetToolTip(Free_TextBox2, "Free Text")
            ToolTip2.SetToolTip(Free_TextBox2, "Free Text")
            'Group 5
            ToolTip2.SetToolTip(TextBox169, "Mail POP")
            '変更
            ToolTip2.SetToolTip(TextBoxRig2A, "RIG-2 for example 1.9#7.0#7.1#21.#")
            ToolTip2.SetToolTip(TextBoxRig3A, "RIG-3 for example 129#")
            ToolTip2.SetToolTip(TextBoxRig4A, "RIG-4 for example 10.#14.#")
            'TextBox Color
            ToolTip2.SetToolTip(TextBox210, "Top Picture Frame")
            ToolTip2.SetToolTip(TextBox211, "Picture-1 Frame")

        Catch ex As Exception
            ' The message names this handler so that a failure here can be told apart from the
            ' similar messages shown by the ComboBox handlers.
            MessageBox.Show("Error !! CheckBox65.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Stores the position of the chosen item for ComboBox1_KeyUp, which uses it to decide which of
    ''' HamlogQSL_0 to HamlogQSL_4 receives typed text. SelectedIndex is -1 when no item is
    ''' selected, and that value is stored as well.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        HamlogQSL = ComboBox1.SelectedIndex

    End Sub

    ''' <summary>
    ''' Copies the whole current text of ComboBox1, not just the released key, into the slot picked
    ''' by HamlogQSL, so the slot follows the text after every keystroke. For example, after the
    ''' third item is chosen HamlogQSL is 2, and typing ABC leaves HamlogQSL_2 equal to ABC. When
    ''' HamlogQSL is -1 or above 4, no test matches and nothing is stored.
    ''' </summary>
    Private Sub ComboBox1_KeyUp(sender As Object, e As EventArgs) Handles ComboBox1.KeyUp
        Try
            ' HamlogQSL does not change inside this handler, so at most one of these five separate
            ' tests matches, even though they are not chained with ElseIf.
            If HamlogQSL = 0 Then HamlogQSL_0 = ComboBox1.Text
            If HamlogQSL = 1 Then HamlogQSL_1 = ComboBox1.Text
            If HamlogQSL = 2 Then HamlogQSL_2 = ComboBox1.Text
            If HamlogQSL = 3 Then HamlogQSL_3 = ComboBox1.Text
            If HamlogQSL = 4 Then HamlogQSL_4 = ComboBox1.Text

        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox1.KeyUp " & vbCrLf & "Error:" & ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stores the chosen position of ComboBox2 for ComboBox2_KeyUp, just as HamlogQSL serves
    ''' ComboBox1; -1 is stored when nothing is selected.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        SmtpPortNo = ComboBox2.SelectedIndex

    End Sub

    ''' <summary>
    ''' Works like ComboBox1_KeyUp: the current text of ComboBox2 goes into one of SmtpPortNo_0 to
    ''' SmtpPortNo_4, chosen by SmtpPortNo. Choosing the first item and typing 587 leaves
    ''' SmtpPortNo_0 equal to 587. Any other index leaves all five fields untouched.
    ''' </summary>
    Private Sub ComboBox2_KeyUp(sender As Object, e As EventArgs) Handles ComboBox2.KeyUp
        Try
            If SmtpPortNo = 0 Then SmtpPortNo_0 = ComboBox2.Text
            If SmtpPortNo = 1 Then SmtpPortNo_1 = ComboBox2.Text
            If SmtpPortNo = 2 Then SmtpPortNo_2 = ComboBox2.Text
            If SmtpPortNo = 3 Then SmtpPortNo_3 = ComboBox2.Text
            If SmtpPortNo = 4 Then SmtpPortNo_4 = ComboBox2.Text

        Catch ex As Exception
            ' A failed assignment is reported here. The five fields keep the values they had
            ' before this key release, and the next key release tries again with the full text.
            MessageBox.Show("Error !! ComboBox2.KeyUp " & vbCrLf & "Error:" & ex.Message)
            Exit Sub
        End Try
    End Sub

End Class
