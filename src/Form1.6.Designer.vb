Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Button75
        '
        Me.Button75.UseVisualStyleBackColor = True
        '
        'Button76
        '
        Me.Button76.Location = New System.Drawing.Point(THW_REMARKS2, 41)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(67, THW_PTTON)
        Me.Button76.TabIndex = 285
        Me.Button76.Text = "Pic_Load"
        Me.Button76.UseVisualStyleBackColor = True
        '
        'TextBox164
        '
        Me.TextBox164.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox164.Location = New System.Drawing.Point(295, 72)
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(30, THW_TEISEIDATAUP)
        Me.TextBox164.TabIndex = 280
        Me.TextBox164.Text = "2"
        Me.TextBox164.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button47
        '
        Me.Button47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.Black
        Me.Button47.Location = New System.Drawing.Point(327, 70)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button47.TabIndex = 279
        Me.Button47.Text = "Slim"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button46.Location = New System.Drawing.Point(259, 70)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button46.TabIndex = 278
        Me.Button46.Text = "Big"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.ForeColor = System.Drawing.Color.Black
        Me.CheckBox19.Location = New System.Drawing.Point(202, 31)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(81, THW_DUP)
        Me.CheckBox19.TabIndex = 156
        Me.CheckBox19.Text = "Waku_OFF"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox26.Controls.Add(Me.Button81)
        Me.GroupBox26.Controls.Add(Me.Button80)
        Me.GroupBox26.Controls.Add(Me.Button79)
        Me.GroupBox26.Controls.Add(Me.Button61)
        Me.GroupBox26.Controls.Add(Me.TextBox163)
        Me.GroupBox26.Controls.Add(Me.Button45)
        Me.GroupBox26.Controls.Add(Me.Button44)
        Me.GroupBox26.Controls.Add(Me.CheckBox18)
        Me.GroupBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox26.Location = New System.Drawing.Point(3, 7)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(373, 75)
        Me.GroupBox26.TabIndex = 0
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "TOP_Waku"
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(40, 47)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(77, THW_PTTON)
        Me.Button81.TabIndex = 288
        Me.Button81.Text = "SUB_Load"
        Me.Button81.UseVisualStyleBackColor = True
        '
        'Button80
        '
        Me.Button80.Location = New System.Drawing.Point(81, THW_TEISEI)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(36, THW_PTTON)
        Me.Button80.TabIndex = 287
        Me.Button80.Text = "Pest"
        Me.Button80.UseVisualStyleBackColor = True
        '
        'Button79
        '
        Me.Button79.Location = New System.Drawing.Point(8, THW_TEISEIDATAUP)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(67, THW_PTTON)
        Me.Button79.TabIndex = 286
        Me.Button79.Text = "Pic_Load"
        Me.Button79.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button61.Location = New System.Drawing.Point(286, THW_REMARKS1)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(77, THW_PTTON)
        Me.Button61.TabIndex = 281
        Me.Button61.Text = "WakuColor"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'TextBox163
        '
        Me.TextBox163.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox163.ForeColor = System.Drawing.Color.Black
        Me.TextBox163.Location = New System.Drawing.Point(295, 45)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(30, THW_TEISEIDATAUP)
        Me.TextBox163.TabIndex = 279
        Me.TextBox163.Text = "2"
        Me.TextBox163.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button45
        '
        Me.Button45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.Location = New System.Drawing.Point(327, 44)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button45.TabIndex = 278
        Me.Button45.Text = "Slim"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(259, 44)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button44.TabIndex = 277
        Me.Button44.Text = "Big"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.Location = New System.Drawing.Point(202, THW_ALL)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(81, THW_DUP)
        Me.CheckBox18.TabIndex = 155
        Me.CheckBox18.Text = "Waku_OFF"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'TabPage21
        '
        Me.TabPage21.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage21.Controls.Add(Me.GroupBox49)
        Me.TabPage21.Controls.Add(Me.GroupBox29)
        Me.TabPage21.Controls.Add(Me.GroupBox34)
        Me.TabPage21.Controls.Add(Me.GroupBox5)
        Me.TabPage21.Controls.Add(Me.GroupBox3)
        Me.TabPage21.Controls.Add(Me.GroupBox21)
        Me.TabPage21.Controls.Add(Me.GroupBox24)
        Me.TabPage21.ForeColor = System.Drawing.Color.Black
        Me.TabPage21.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(379, 457)
        Me.TabPage21.TabIndex = 4
        Me.TabPage21.Text = "QSLp Set"
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox29.Controls.Add(Me.Button21)
        Me.GroupBox29.Controls.Add(Me.Button5)
        Me.GroupBox29.Controls.Add(Me.Button6)
        Me.GroupBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox29.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(373, 58)
        Me.GroupBox29.TabIndex = 187
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "QSLp-File"
        '
        'GroupBox34
        '
        Me.GroupBox34.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox34.Controls.Add(Me.CheckBox65)
        Me.GroupBox34.Controls.Add(Me.CheckBox63)
        Me.GroupBox34.Controls.Add(Me.CheckBox64)
        Me.GroupBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox34.Location = New System.Drawing.Point(3, 350)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(373, 42)
        Me.GroupBox34.TabIndex = 200
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Mouse-Help"
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(208, THW_SPOINT)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(93, THW_DUP)
        Me.CheckBox65.TabIndex = 207
        Me.CheckBox65.Text = "English (英語)"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(THW_DUP, THW_SPOINT)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(46, THW_DUP)
        Me.CheckBox63.TabIndex = 205
        Me.CheckBox63.Text = "OFF"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(THW_Get_PORTABLE, THW_SPOINT)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(THW_Get_CALL, THW_DUP)
        Me.CheckBox64.TabIndex = 206
        Me.CheckBox64.Text = "Japan (日本語)"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.GroupBox25)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(379, 457)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "SetUp"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label48)
        Me.GroupBox11.Controls.Add(Me.TextBox25)
        Me.GroupBox11.Controls.Add(Me.Button1)
        Me.GroupBox11.Controls.Add(Me.Button12)
        Me.GroupBox11.Location = New System.Drawing.Point(5, 386)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox11.TabIndex = 202
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Hamlog.exe"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(9, THW_TEISEI)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(THW_GetPTTON, THW_REMARKS2)
        Me.Label48.TabIndex = 205
        Me.Label48.Text = "C:\Hamlog\Hamlogw.exe"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Black
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(51, 40)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(310, THW_TEISEI)
        Me.TextBox25.TabIndex = 202
        Me.TextBox25.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(228, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, THW_TEISEI)
        Me.Button1.TabIndex = 204
        Me.Button1.Text = "Hamlog-exe Test"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(329, THW_DUP)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, THW_SAVE)
        Me.Button12.TabIndex = 203
        Me.Button12.Text = "/"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyT_TextBox1)
        Me.GroupBox1.Controls.Add(Me.GroupBox36)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox2)
        Me.GroupBox1.Controls.Add(Me.My_Button3)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown3)
        Me.GroupBox1.Controls.Add(Me.My_Button2)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown4)
        Me.GroupBox1.Controls.Add(Me.My_Button1)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox1)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox3)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown2)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 128)
        Me.GroupBox1.TabIndex = 201
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MyCALL"
        '
        'MyT_TextBox1
        '
        Me.MyT_TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyT_TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyT_TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyT_TextBox1.ForeColor = System.Drawing.Color.Black
        Me.MyT_TextBox1.Location = New System.Drawing.Point(THW_GetDUP, THW_REMARKS1)
        Me.MyT_TextBox1.Name = "MyT_TextBox1"
        Me.MyT_TextBox1.Size = New System.Drawing.Size(93, THW_PTTONOFF)
        Me.MyT_TextBox1.TabIndex = 41
        Me.MyT_TextBox1.Text = "MY CALL"
        Me.MyT_TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MyT_TextBox1.WordWrap = False
        '
        'GroupBox36
        '
        Me.GroupBox36.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox36.Controls.Add(Me.MyT_TextBox2)
        Me.GroupBox36.Controls.Add(Me.My_CheckBox4)
        Me.GroupBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox36.Location = New System.Drawing.Point(70, 80)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(296, 42)
        Me.GroupBox36.TabIndex = 295
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "My Text2"
        '
        'MyT_TextBox2
        '
        Me.MyT_TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.MyT_TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyT_TextBox2.ForeColor = System.Drawing.Color.Black
        Me.MyT_TextBox2.Location = New System.Drawing.Point(65, 16)
        Me.MyT_TextBox2.Name = "MyT_TextBox2"
        Me.MyT_TextBox2.Size = New System.Drawing.Size(225, THW_TEISEI)
        Me.MyT_TextBox2.TabIndex = THW_REMARKS2
        Me.MyT_TextBox2.Text = "My Text2"
        Me.MyT_TextBox2.WordWrap = False
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox25.Controls.Add(Me.GroupBox17)
        Me.GroupBox25.Controls.Add(Me.Label39)
        Me.GroupBox25.Controls.Add(Me.Label7)
        Me.GroupBox25.Controls.Add(Me.ComboBox9)
        Me.GroupBox25.Controls.Add(Me.Button13)
        Me.GroupBox25.Controls.Add(Me.CheckBox31)
        Me.GroupBox25.Controls.Add(Me.TextBox169)
        Me.GroupBox25.Controls.Add(Me.ComboBox2)
        Me.GroupBox25.Controls.Add(Me.Label31)
        Me.GroupBox25.Controls.Add(Me.TextBox28)
        Me.GroupBox25.Controls.Add(Me.Label68)
        Me.GroupBox25.Controls.Add(Me.TextBox21)
        Me.GroupBox25.Controls.Add(Me.TextBox22)
        Me.GroupBox25.Controls.Add(Me.TextBox23)
        Me.GroupBox25.Controls.Add(Me.CheckBox5)
        Me.GroupBox25.Controls.Add(Me.Label33)
        Me.GroupBox25.Controls.Add(Me.Label34)
        Me.GroupBox25.Controls.Add(Me.Label56)
        Me.GroupBox25.Controls.Add(Me.Label57)
        Me.GroupBox25.Controls.Add(Me.Label58)
        Me.GroupBox25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox25.Location = New System.Drawing.Point(5, 137)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(367, 243)
        Me.GroupBox25.TabIndex = 199
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Email SET"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.Controls.Add(Me.CheckBox62)
        Me.GroupBox17.Controls.Add(Me.CheckBox60)
        Me.GroupBox17.Controls.Add(Me.CheckBox61)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(264, 153)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(97, 83)
        Me.GroupBox17.TabIndex = 273
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Mail-Priority"
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(THW_PTTOFF, 56)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(49, THW_SPOINT)
        Me.CheckBox62.TabIndex = 204
        Me.CheckBox62.Text = "Low"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox60.Location = New System.Drawing.Point(THW_PTTOFF, THW_TEISEI)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(52, THW_SPOINT)
        Me.CheckBox60.TabIndex = 202
        Me.CheckBox60.Text = "High"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox61.Location = New System.Drawing.Point(THW_PTTOFF, 38)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(63, THW_SPOINT)
        Me.CheckBox61.TabIndex = 203
        Me.CheckBox61.Text = "Nomal"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(5, 195)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(THW_Get_QTH, THW_REMARKS1)
        Me.Label39.TabIndex = 213
        Me.Label39.Text = "パスワード( Password )"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(196, THW_Get_GL)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, THW_REMARKS1)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "POP3/Port"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.White
        Me.ComboBox9.Enabled = False
        Me.ComboBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox9.Location = New System.Drawing.Point(193, THW_GetPTTOFF)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(68, THW_TEISEIDATAUP)
        Me.ComboBox9.TabIndex = 211
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(288, 16)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(73, 26)
        Me.Button13.TabIndex = 189
        Me.Button13.Text = "Save SET"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(5, THW_Get_FREQ)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(THW_Get_QTH, THW_DUP)
        Me.CheckBox31.TabIndex = 210
        Me.CheckBox31.Text = "RX-Email ( POP3 )"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'TextBox169
        '
        Me.TextBox169.BackColor = System.Drawing.Color.White
        Me.TextBox169.Enabled = False
        Me.TextBox169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox169.ForeColor = System.Drawing.Color.Black
        Me.TextBox169.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox169.Location = New System.Drawing.Point(5, 125)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox169.TabIndex = 209
        Me.TextBox169.WordWrap = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.PaleGreen
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Location = New System.Drawing.Point(193, 81)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(68, THW_TEISEIDATAUP)
        Me.ComboBox2.TabIndex = 201
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(5, 151)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(THW_Get_CALL, THW_REMARKS1)
        Me.Label31.TabIndex = 166
        Me.Label31.Text = "アカウント名 ( User )"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Black
        Me.TextBox28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox28.Location = New System.Drawing.Point(5, 167)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox28.TabIndex = 155
        Me.TextBox28.WordWrap = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(196, 66)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(61, THW_REMARKS1)
        Me.Label68.TabIndex = 200
        Me.Label68.Text = "SMTP/Port"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Black
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(5, 81)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox21.TabIndex = 167
        Me.TextBox21.WordWrap = False
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Black
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox22.Location = New System.Drawing.Point(5, 40)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox22.TabIndex = 168
        Me.TextBox22.WordWrap = False
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Black
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox23.Location = New System.Drawing.Point(5, 210)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox23.TabIndex = 169
        Me.TextBox23.WordWrap = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(THW_GetPTTON, 192)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(46, THW_DUP)
        Me.CheckBox5.TabIndex = 191
        Me.CheckBox5.Text = "xxxx"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(5, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, THW_REMARKS1)
        Me.Label33.TabIndex = 172
        Me.Label33.Text = "TX-Email ( SMTP )"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(5, THW_PTTOFF)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(THW_Get_DX, THW_REMARKS1)
        Me.Label34.TabIndex = 173
        Me.Label34.Text = "My Mail Address (From)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(25, 151)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(0, THW_ALL)
        Me.Label56.TabIndex = 179
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(25, 39)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(0, THW_ALL)
        Me.Label57.TabIndex = 180
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(25, 92)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(0, THW_ALL)
        Me.Label58.TabIndex = 181
        '
        'TextBox212
        '
        Me.TextBox212.BackColor = System.Drawing.Color.White
        Me.TextBox212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox212.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox212.ForeColor = System.Drawing.Color.Black
        Me.TextBox212.Location = New System.Drawing.Point(THW_REMARKS1, THW_Get_HIS)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.ReadOnly = True
        Me.TextBox212.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox212.TabIndex = 284
        Me.TextBox212.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox211
        '
        Me.TextBox211.BackColor = System.Drawing.Color.White
        Me.TextBox211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox211.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox211.ForeColor = System.Drawing.Color.Black
        Me.TextBox211.Location = New System.Drawing.Point(THW_REMARKS2, 67)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.ReadOnly = True
        Me.TextBox211.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox211.TabIndex = 281
        Me.TextBox211.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox210
        '
        Me.TextBox210.BackColor = System.Drawing.Color.White
        Me.TextBox210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox210.ForeColor = System.Drawing.Color.Black
        Me.TextBox210.Location = New System.Drawing.Point(THW_QTH, 31)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.ReadOnly = True
        Me.TextBox210.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEIDATAUP)
        Me.TextBox210.TabIndex = 280
        Me.TextBox210.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(221, 30)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(87, 95)
        Me.TextBox19.TabIndex = 143
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 53)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(86, THW_QTH)
        Me.Label30.TabIndex = 165
        Me.Label30.Text = "/なしコールサイン"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(6, 29)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox14.TabIndex = 177
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(THW_Get_PORTABLE, THW_QTH)
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "FTP UP File Name"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TextBox161)
        Me.GroupBox4.Controls.Add(Me.TextBox160)
        Me.GroupBox4.Controls.Add(Me.GroupBox35)
        Me.GroupBox4.Controls.Add(Me.TextBox266)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TextBox265)
        Me.GroupBox4.Controls.Add(Me.TextBox222)
        Me.GroupBox4.Controls.Add(Me.TextBox264)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.TextBox263)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.TextBox262)
        Me.GroupBox4.Controls.Add(Me.TextBox216)
        Me.GroupBox4.Controls.Add(Me.TextBox261)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.TextBox215)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox214)
        Me.GroupBox4.Controls.Add(Me.GroupBox40)
        Me.GroupBox4.Controls.Add(Me.GroupBox38)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.TextBox121)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.TextBox166)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.PictureBox46)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Controls.Add(Me.TextBox115)
        Me.GroupBox4.Controls.Add(Me.Label79)
        Me.GroupBox4.Controls.Add(Me.Label78)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.TextBox113)
        Me.GroupBox4.Controls.Add(Me.TextBox111)
        Me.GroupBox4.Controls.Add(Me.Label75)
        Me.GroupBox4.Controls.Add(Me.TextBox109)
        Me.GroupBox4.Controls.Add(Me.TextBox107)
        Me.GroupBox4.Controls.Add(Me.Label74)
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.TextBox105)
        Me.GroupBox4.Controls.Add(Me.TextBox103)
        Me.GroupBox4.Controls.Add(Me.TextBox101)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Controls.Add(Me.TextBox124)
        Me.GroupBox4.Controls.Add(Me.TextBox122)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.TextBox123)
        Me.GroupBox4.Controls.Add(Me.PictureBox43)
        Me.GroupBox4.Controls.Add(Me.PictureBox41)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBox128)
        Me.GroupBox4.Controls.Add(Me.TextBox127)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.TextBox49)
        Me.GroupBox4.Controls.Add(Me.PictureBox9)
        Me.GroupBox4.Controls.Add(Me.PictureBox8)
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.Label69)
        Me.GroupBox4.Controls.Add(Me.TextBox29)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(4, 412)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(968, 308)
        Me.GroupBox4.TabIndex = 181
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(458, THW_Get_PORTABLE)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.TextBox2.TabIndex = 378
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(315, 284)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, THW_QTH)
        Me.Label15.TabIndex = 377
        Me.Label15.Text = "QsoDataY"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(315, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, THW_QTH)
        Me.Label14.TabIndex = 376
        Me.Label14.Text = "QsoDataX"
        '
        'TextBox161
        '
        Me.TextBox161.BackColor = System.Drawing.Color.White
        Me.TextBox161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox161.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox161.ForeColor = System.Drawing.Color.Black
        Me.TextBox161.Location = New System.Drawing.Point(375, 275)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.ReadOnly = True
        Me.TextBox161.Size = New System.Drawing.Size(42, THW_TEISEIDATAUP)
        Me.TextBox161.TabIndex = 375
        Me.TextBox161.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox160
        '
        Me.TextBox160.BackColor = System.Drawing.Color.White
        Me.TextBox160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox160.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox160.ForeColor = System.Drawing.Color.Black
        Me.TextBox160.Location = New System.Drawing.Point(316, 262)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.ReadOnly = True
        Me.TextBox160.Size = New System.Drawing.Size(42, THW_TEISEIDATAUP)
        Me.TextBox160.TabIndex = 374
        Me.TextBox160.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label38)
        Me.GroupBox35.Controls.Add(Me.Label50)
        Me.GroupBox35.Controls.Add(Me.TextBox35)
        Me.GroupBox35.Controls.Add(Me.TextBox119)
        Me.GroupBox35.Location = New System.Drawing.Point(587, 130)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(64, THW_Get_CALL)
        Me.GroupBox35.TabIndex = 373
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Form2"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(THW_PTTOFF, THW_QTH)
        Me.Label38.TabIndex = 185
        Me.Label38.Text = "Top"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, THW_SPOINT)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(25, THW_QTH)
        Me.Label50.TabIndex = 184
        Me.Label50.Text = "Left"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(6, 69)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox35.TabIndex = 183
        Me.TextBox35.Text = "10"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(6, 33)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox119.TabIndex = 182
        Me.TextBox119.Text = "10"
        '
        'TextBox266
        '
        Me.TextBox266.Location = New System.Drawing.Point(316, 164)
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox266.TabIndex = 372
        Me.TextBox266.Text = "A"
        Me.TextBox266.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(314, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, THW_QTH)
        Me.Label22.TabIndex = 340
        Me.Label22.Text = "JARL CALL"
        '
        'TextBox265
        '
        Me.TextBox265.Location = New System.Drawing.Point(316, 142)
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox265.TabIndex = 371
        Me.TextBox265.Text = "C"
        Me.TextBox265.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox222
        '
        Me.TextBox222.Location = New System.Drawing.Point(6, THW_GetSPOINT)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(82, THW_SPOINT)
        Me.TextBox222.TabIndex = 339
        '
        'TextBox264
        '
        Me.TextBox264.Location = New System.Drawing.Point(316, THW_GetSPOINT)
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox264.TabIndex = 370
        Me.TextBox264.Text = "E"
        Me.TextBox264.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, THW_Get_PORTABLE)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, THW_QTH)
        Me.Label19.TabIndex = 338
        Me.Label19.Text = "QSLp一時表示用"
        '
        'TextBox263
        '
        Me.TextBox263.Location = New System.Drawing.Point(316, 94)
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox263.TabIndex = 369
        Me.TextBox263.Text = "3"
        Me.TextBox263.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(THW_Get_DX, 54)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(90, THW_QTH)
        Me.Label93.TabIndex = 337
        Me.Label93.Text = "QSLpSave Name"
        '
        'TextBox262
        '
        Me.TextBox262.Location = New System.Drawing.Point(316, 71)
        Me.TextBox262.Name = "TextBox262"
        Me.TextBox262.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox262.TabIndex = 368
        Me.TextBox262.Text = "H"
        Me.TextBox262.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox216
        '
        Me.TextBox216.Location = New System.Drawing.Point(THW_Get_ALL, 68)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox216.TabIndex = 336
        '
        'TextBox261
        '
        Me.TextBox261.Location = New System.Drawing.Point(316, 46)
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox261.TabIndex = 367
        Me.TextBox261.Text = "J"
        Me.TextBox261.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(222, 138)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(44, THW_QTH)
        Me.Label67.TabIndex = 335
        Me.Label67.Text = "Label67"
        '
        'TextBox215
        '
        Me.TextBox215.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox215.Location = New System.Drawing.Point(286, 257)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(THW_TEISEI, THW_PTTONOFF)
        Me.TextBox215.TabIndex = 333
        Me.TextBox215.Text = "F"
        Me.TextBox215.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(THW_Get_REMARKS1, 263)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(167, THW_QTH)
        Me.Label16.TabIndex = 334
        Me.Label16.Text = "QSO Data Waku A/B/C/D/E/F"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(THW_Get_DX, THW_ALL)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, THW_QTH)
        Me.Label13.TabIndex = 331
        Me.Label13.Text = "Email File Name"
        '
        'TextBox214
        '
        Me.TextBox214.Location = New System.Drawing.Point(THW_Get_ALL, 29)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox214.TabIndex = 330
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label84)
        Me.GroupBox40.Controls.Add(Me.Label85)
        Me.GroupBox40.Controls.Add(Me.TextBox125)
        Me.GroupBox40.Controls.Add(Me.TextBox130)
        Me.GroupBox40.Controls.Add(Me.Label87)
        Me.GroupBox40.Controls.Add(Me.Label88)
        Me.GroupBox40.Controls.Add(Me.TextBox175)
        Me.GroupBox40.Controls.Add(Me.TextBox176)
    End Sub
End Class
