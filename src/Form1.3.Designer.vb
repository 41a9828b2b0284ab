Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.GroupBox24.Controls.Add(Me.CheckBox8)
        Me.GroupBox24.Controls.Add(Me.Label66)
        Me.GroupBox24.Controls.Add(Me.Label63)
        Me.GroupBox24.Controls.Add(Me.Label62)
        Me.GroupBox24.Controls.Add(Me.Label61)
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(193, 69)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(183, 75)
        Me.GroupBox24.TabIndex = 165
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "QsoData (表示例)"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(55, 50)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox9.TabIndex = 174
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(16, THW_PTTONOFF)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox8.TabIndex = 173
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(THW_Get_HIS, 50)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(61, THW_REMARKS2)
        Me.Label66.TabIndex = 170
        Me.Label66.Text = "2014/01/23"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(71, 50)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(33, THW_REMARKS2)
        Me.Label63.TabIndex = 169
        Me.Label63.Text = "DATE"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(32, THW_DUP)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(33, THW_REMARKS2)
        Me.Label62.TabIndex = 168
        Me.Label62.Text = "DATE"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(32, 30)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(61, THW_REMARKS2)
        Me.Label61.TabIndex = 167
        Me.Label61.Text = "2014/01/23"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox2)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown3)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown4)
        Me.GroupBox14.Controls.Add(Me.Button34)
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox3)
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox1)
        Me.GroupBox14.Controls.Add(Me.Button17)
        Me.GroupBox14.Controls.Add(Me.Button15)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown1)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown2)
        Me.GroupBox14.Controls.Add(Me.TextBox20)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox14.Location = New System.Drawing.Point(5, 200)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(370, 73)
        Me.GroupBox14.TabIndex = 147
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "To UrCALL"
        '
        'Ur_CheckBox2
        '
        Me.Ur_CheckBox2.AutoSize = True
        Me.Ur_CheckBox2.Location = New System.Drawing.Point(140, 50)
        Me.Ur_CheckBox2.Name = "Ur_CheckBox2"
        Me.Ur_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Ur_CheckBox2.TabIndex = 212
        Me.Ur_CheckBox2.UseVisualStyleBackColor = True
        '
        'Ur_NumericUpDown3
        '
        Me.Ur_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown3.Location = New System.Drawing.Point(161, 46)
        Me.Ur_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown3.Name = "Ur_NumericUpDown3"
        Me.Ur_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown3.TabIndex = 210
        Me.Ur_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_NumericUpDown4
        '
        Me.Ur_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown4.Location = New System.Drawing.Point(197, 46)
        Me.Ur_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown4.Name = "Ur_NumericUpDown4"
        Me.Ur_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown4.TabIndex = 211
        Me.Ur_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.Yellow
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(308, 43)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(54, 25)
        Me.Button34.TabIndex = 206
        Me.Button34.Text = "Futi"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Ur_CheckBox3
        '
        Me.Ur_CheckBox3.AutoSize = True
        Me.Ur_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_CheckBox3.Location = New System.Drawing.Point(64, THW_TEISEI)
        Me.Ur_CheckBox3.Name = "Ur_CheckBox3"
        Me.Ur_CheckBox3.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.Ur_CheckBox3.TabIndex = 205
        Me.Ur_CheckBox3.Text = "To"
        Me.Ur_CheckBox3.UseVisualStyleBackColor = True
        '
        'Ur_CheckBox1
        '
        Me.Ur_CheckBox1.AutoSize = True
        Me.Ur_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_CheckBox1.Location = New System.Drawing.Point(7, THW_SPOINT)
        Me.Ur_CheckBox1.Name = "Ur_CheckBox1"
        Me.Ur_CheckBox1.Size = New System.Drawing.Size(53, THW_TEISEI)
        Me.Ur_CheckBox1.TabIndex = 204
        Me.Ur_CheckBox1.Text = "OFF"
        Me.Ur_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Aqua
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(320, THW_QTH)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 25)
        Me.Button17.TabIndex = 193
        Me.Button17.Text = "Back"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Lime
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(256, THW_QTH)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(60, 25)
        Me.Button15.TabIndex = 146
        Me.Button15.Text = "Font"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Ur_NumericUpDown1
        '
        Me.Ur_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown1.Location = New System.Drawing.Point(47, 45)
        Me.Ur_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown1.Name = "Ur_NumericUpDown1"
        Me.Ur_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown1.TabIndex = THW_GetTEISEIDATAUP
        Me.Ur_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_NumericUpDown2
        '
        Me.Ur_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown2.Location = New System.Drawing.Point(83, 46)
        Me.Ur_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown2.Name = "Ur_NumericUpDown2"
        Me.Ur_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown2.TabIndex = THW_GetPTTONOFF
        Me.Ur_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.Black
        Me.TextBox20.Location = New System.Drawing.Point(THW_Get_MY, THW_SPOINT)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(THW_GetPTTON, THW_TEISEI)
        Me.TextBox20.TabIndex = 144
        Me.TextBox20.Text = "UR CALL"
        Me.TextBox20.WordWrap = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Location = New System.Drawing.Point(297, THW_PTTONOFF)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(66, 29)
        Me.Button21.TabIndex = THW_GetSAVE
        Me.Button21.Text = "ALL_Del"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox21.Controls.Add(Me.Label11)
        Me.GroupBox21.Controls.Add(Me.ComboBox3)
        Me.GroupBox21.Controls.Add(Me.Button64)
        Me.GroupBox21.Controls.Add(Me.TextBox162)
        Me.GroupBox21.Controls.Add(Me.Button43)
        Me.GroupBox21.Controls.Add(Me.Button42)
        Me.GroupBox21.Controls.Add(Me.CheckBox17)
        Me.GroupBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox21.Location = New System.Drawing.Point(3, 149)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(373, 85)
        Me.GroupBox21.TabIndex = 195
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "QSO Data Waku"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(THW_Get_FREQ, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, THW_REMARKS1)
        Me.Label11.TabIndex = 287
        Me.Label11.Text = "Type"
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(THW_Get_MY, 48)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(126, THW_PTTON)
        Me.ComboBox3.TabIndex = 151
        '
        'Button64
        '
        Me.Button64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button64.Location = New System.Drawing.Point(245, THW_TEISEIDATAUP)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(THW_Get_CALL, THW_PTTON)
        Me.Button64.TabIndex = 285
        Me.Button64.Text = "Color"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'TextBox162
        '
        Me.TextBox162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox162.ForeColor = System.Drawing.Color.Black
        Me.TextBox162.Location = New System.Drawing.Point(280, 51)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.ReadOnly = True
        Me.TextBox162.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox162.TabIndex = 278
        Me.TextBox162.Text = "2"
        Me.TextBox162.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button43
        '
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(311, 50)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button43.TabIndex = 277
        Me.Button43.Text = "Slim"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(245, 50)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button42.TabIndex = 276
        Me.Button42.Text = "Big"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.Location = New System.Drawing.Point(THW_DUP, 26)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(53, THW_TEISEI)
        Me.CheckBox17.TabIndex = 205
        Me.CheckBox17.Text = "OFF"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'TextBox213
        '
        Me.TextBox213.BackColor = System.Drawing.Color.White
        Me.TextBox213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox213.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox213.ForeColor = System.Drawing.Color.Black
        Me.TextBox213.Location = New System.Drawing.Point(THW_NAME, 143)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.ReadOnly = True
        Me.TextBox213.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox213.TabIndex = 286
        Me.TextBox213.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(3, 270)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(373, 74)
        Me.GroupBox5.TabIndex = 186
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "SAVE QSLp CH"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(332, 49)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(26, THW_REMARKS1)
        Me.Label70.TabIndex = 274
        Me.Label70.Text = "Day"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(267, 27)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, THW_REMARKS1)
        Me.Label52.TabIndex = 190
        Me.Label52.Text = "( NO Delete = 0 )"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(227, THW_QTH)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, THW_REMARKS1)
        Me.Label1.TabIndex = 188
        Me.Label1.Text = "Save File Max = 999 Day"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(THW_QSL, THW_PTTON)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(84, 40)
        Me.Button7.TabIndex = 187
        Me.Button7.Text = "QSLp Check"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(THW_Get_PORTABLE, 27)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 25)
        Me.Button2.TabIndex = 186
        Me.Button2.Text = "ALL Del"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(184, 46)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(93, THW_REMARKS1)
        Me.Label65.TabIndex = 185
        Me.Label65.Text = "QSLp File Delete -"
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown15.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown15.Location = New System.Drawing.Point(278, 43)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(51, THW_TEISEI)
        Me.NumericUpDown15.TabIndex = 184
        Me.NumericUpDown15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown15.Value = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox16.Controls.Add(Me.CheckBox29)
        Me.GroupBox16.Controls.Add(Me.CheckBox28)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(994, 478)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(128, 74)
        Me.GroupBox16.TabIndex = 273
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "QSLp  JPG/PNG"
        Me.GroupBox16.Visible = False
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(60, 47)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(47, 16)
        Me.CheckBox29.TabIndex = 180
        Me.CheckBox29.Text = "PNG"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(THW_TEISEI, THW_PTTOFF)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(46, 16)
        Me.CheckBox28.TabIndex = 179
        Me.CheckBox28.Text = "JPG"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Controls.Add(Me.TabPage14)
        Me.TabControl4.Controls.Add(Me.TabPage15)
        Me.TabControl4.Controls.Add(Me.TabPage25)
        Me.TabControl4.Controls.Add(Me.TabPage27)
        Me.TabControl4.Controls.Add(Me.TabPage28)
        Me.TabControl4.Controls.Add(Me.TabPage29)
        Me.TabControl4.Controls.Add(Me.TabPage30)
        Me.TabControl4.Controls.Add(Me.TabPage31)
        Me.TabControl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl4.Location = New System.Drawing.Point(6, 33)
        Me.TabControl4.Multiline = True
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(249, 98)
        Me.TabControl4.TabIndex = 149
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage12.Controls.Add(Me.TextBoxRig1)
        Me.TabPage12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage12.Location = New System.Drawing.Point(4, 40)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(241, 54)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "RIG-1"
        '
        'TextBoxRig1
        '
        Me.TextBoxRig1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig1.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig1.MaxLength = THW_Get_CALL
        Me.TextBoxRig1.Multiline = True
        Me.TextBoxRig1.Name = "TextBoxRig1"
        Me.TextBoxRig1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig1.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig1.TabIndex = 1
        Me.TextBoxRig1.WordWrap = False
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage13.Controls.Add(Me.TextBoxRig2)
        Me.TabPage13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage13.Location = New System.Drawing.Point(4, 40)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(241, 54)
        Me.TabPage13.TabIndex = 1
        Me.TabPage13.Text = "RIG-2"
        '
        'TextBoxRig2
        '
        Me.TextBoxRig2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig2.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig2.MaxLength = THW_Get_CALL
        Me.TextBoxRig2.Multiline = True
        Me.TextBoxRig2.Name = "TextBoxRig2"
        Me.TextBoxRig2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig2.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig2.TabIndex = 1
        Me.TextBoxRig2.WordWrap = False
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage14.Controls.Add(Me.TextBoxRig3)
        Me.TabPage14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage14.Location = New System.Drawing.Point(4, 40)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(241, 54)
        Me.TabPage14.TabIndex = 2
        Me.TabPage14.Text = "RIG-3"
        '
        'TextBoxRig3
        '
        Me.TextBoxRig3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig3.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig3.MaxLength = THW_Get_CALL
        Me.TextBoxRig3.Multiline = True
        Me.TextBoxRig3.Name = "TextBoxRig3"
        Me.TextBoxRig3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig3.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig3.TabIndex = 1
        Me.TextBoxRig3.WordWrap = False
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage15.Controls.Add(Me.TextBoxRig4)
        Me.TabPage15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage15.Location = New System.Drawing.Point(4, 40)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(241, 54)
        Me.TabPage15.TabIndex = 3
        Me.TabPage15.Text = "RIG-4"
        '
        'TextBoxRig4
        '
        Me.TextBoxRig4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig4.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig4.MaxLength = THW_Get_CALL
        Me.TextBoxRig4.Multiline = True
        Me.TextBoxRig4.Name = "TextBoxRig4"
        Me.TextBoxRig4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig4.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig4.TabIndex = 1
        Me.TextBoxRig4.WordWrap = False
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.TextBoxRig5)
        Me.TabPage25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage25.Location = New System.Drawing.Point(4, 40)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(241, 54)
        Me.TabPage25.TabIndex = 4
        Me.TabPage25.Text = "RIG-5"
        '
        'TextBoxRig5
        '
        Me.TextBoxRig5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig5.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig5.MaxLength = THW_Get_CALL
        Me.TextBoxRig5.Multiline = True
        Me.TextBoxRig5.Name = "TextBoxRig5"
        Me.TextBoxRig5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig5.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig5.TabIndex = 2
        Me.TextBoxRig5.WordWrap = False
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.TextBoxRig6)
        Me.TabPage27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage27.Location = New System.Drawing.Point(4, 40)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(241, 54)
        Me.TabPage27.TabIndex = 5
        Me.TabPage27.Text = "RIG-6"
        '
        'TextBoxRig6
        '
        Me.TextBoxRig6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig6.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig6.MaxLength = THW_Get_CALL
        Me.TextBoxRig6.Multiline = True
        Me.TextBoxRig6.Name = "TextBoxRig6"
        Me.TextBoxRig6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig6.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig6.TabIndex = 2
        Me.TextBoxRig6.WordWrap = False
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.TextBoxRig7)
        Me.TabPage28.Location = New System.Drawing.Point(4, 40)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(241, 54)
        Me.TabPage28.TabIndex = 6
        Me.TabPage28.Text = "RIG-7"
        '
        'TextBoxRig7
        '
        Me.TextBoxRig7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig7.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig7.MaxLength = THW_Get_CALL
        Me.TextBoxRig7.Multiline = True
        Me.TextBoxRig7.Name = "TextBoxRig7"
        Me.TextBoxRig7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig7.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig7.TabIndex = 2
        Me.TextBoxRig7.WordWrap = False
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.TextBoxRig8)
        Me.TabPage29.Location = New System.Drawing.Point(4, 40)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(241, 54)
        Me.TabPage29.TabIndex = 7
        Me.TabPage29.Text = "RIG-8"
        '
        'TextBoxRig8
        '
        Me.TextBoxRig8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig8.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig8.MaxLength = THW_Get_CALL
        Me.TextBoxRig8.Multiline = True
        Me.TextBoxRig8.Name = "TextBoxRig8"
        Me.TextBoxRig8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig8.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig8.TabIndex = 2
        Me.TextBoxRig8.WordWrap = False
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.TextBoxRig9)
        Me.TabPage30.Location = New System.Drawing.Point(4, 40)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(241, 54)
        Me.TabPage30.TabIndex = 8
        Me.TabPage30.Text = "RIG-9"
        '
        'TextBoxRig9
        '
        Me.TextBoxRig9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig9.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig9.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig9.MaxLength = THW_Get_CALL
        Me.TextBoxRig9.Multiline = True
        Me.TextBoxRig9.Name = "TextBoxRig9"
        Me.TextBoxRig9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig9.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig9.TabIndex = 2
        Me.TextBoxRig9.WordWrap = False
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.TextBoxRig10)
        Me.TabPage31.Location = New System.Drawing.Point(4, 40)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(241, 54)
        Me.TabPage31.TabIndex = 9
        Me.TabPage31.Text = "RIG-10"
        '
        'TextBoxRig10
        '
        Me.TextBoxRig10.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig10.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig10.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig10.MaxLength = THW_Get_CALL
        Me.TextBoxRig10.Multiline = True
        Me.TextBoxRig10.Name = "TextBoxRig10"
        Me.TextBoxRig10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig10.Size = New System.Drawing.Size(236, 50)
        Me.TextBoxRig10.TabIndex = 2
        Me.TextBoxRig10.WordWrap = False
        '
        'Rig_CheckBox3
        '
        Me.Rig_CheckBox3.AutoSize = True
        Me.Rig_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_CheckBox3.Location = New System.Drawing.Point(THW_TEISEIDATAUP, 142)
        Me.Rig_CheckBox3.Name = "Rig_CheckBox3"
        Me.Rig_CheckBox3.Size = New System.Drawing.Size(296, THW_DUP)
        Me.Rig_CheckBox3.TabIndex = 197
        Me.Rig_CheckBox3.Text = "Rig/Ant-AUTO ( 3.5#7.0#7.1#21.#28.#144#430#129# )"
        Me.Rig_CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBoxRig1A
        '
        Me.TextBoxRig1A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig1A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig1A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig1A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig1A.Name = "TextBoxRig1A"
        Me.TextBoxRig1A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig1A.TabIndex = 193
        Me.TextBoxRig1A.Visible = False
        Me.TextBoxRig1A.WordWrap = False
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox3)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox4)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox5)
        Me.GroupBox15.Controls.Add(Me.GroupBox41)
        Me.GroupBox15.Controls.Add(Me.Button35)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox1)
        Me.GroupBox15.Controls.Add(Me.TextBox15)
        Me.GroupBox15.Controls.Add(Me.TextBox118)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox15.Location = New System.Drawing.Point(6, 341)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(369, THW_Get_CODE)
        Me.GroupBox15.TabIndex = 148
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Remarks"
        '
        'Rem_CheckBox3
        '
        Me.Rem_CheckBox3.AutoSize = True
        Me.Rem_CheckBox3.Location = New System.Drawing.Point(THW_PTTONOFF, 38)
        Me.Rem_CheckBox3.Name = "Rem_CheckBox3"
        Me.Rem_CheckBox3.Size = New System.Drawing.Size(94, THW_DUP)
        Me.Rem_CheckBox3.TabIndex = 286
        Me.Rem_CheckBox3.Text = "Remarks1 Get"
        Me.Rem_CheckBox3.UseVisualStyleBackColor = True
        '
        'Rem_CheckBox4
        '
        Me.Rem_CheckBox4.AutoSize = True
        Me.Rem_CheckBox4.Location = New System.Drawing.Point(THW_GetPTTON, 38)
        Me.Rem_CheckBox4.Name = "Rem_CheckBox4"
        Me.Rem_CheckBox4.Size = New System.Drawing.Size(94, THW_DUP)
        Me.Rem_CheckBox4.TabIndex = 287
        Me.Rem_CheckBox4.Text = "Remarks2 Get"
        Me.Rem_CheckBox4.UseVisualStyleBackColor = True
        '
        'Rem_CheckBox5
        '
        Me.Rem_CheckBox5.AutoSize = True
        Me.Rem_CheckBox5.Location = New System.Drawing.Point(304, 38)
        Me.Rem_CheckBox5.Name = "Rem_CheckBox5"
        Me.Rem_CheckBox5.Size = New System.Drawing.Size(47, THW_DUP)
        Me.Rem_CheckBox5.TabIndex = 288
        Me.Rem_CheckBox5.Text = "Free"
        Me.Rem_CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox41
        '
        Me.GroupBox41.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox41.Controls.Add(Me.Button71)
        Me.GroupBox41.Controls.Add(Me.Rem_CheckBox2)
        Me.GroupBox41.Controls.Add(Me.Rem_NumericUpDown3)
        Me.GroupBox41.Controls.Add(Me.Rem_NumericUpDown4)
        Me.GroupBox41.Controls.Add(Me.Button55)
        Me.GroupBox41.Controls.Add(Me.Button56)
        Me.GroupBox41.Controls.Add(Me.Rem_NumericUpDown1)
        Me.GroupBox41.Controls.Add(Me.Rem_NumericUpDown2)
        Me.GroupBox41.Location = New System.Drawing.Point(5, 62)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(360, 40)
        Me.GroupBox41.TabIndex = 27
        Me.GroupBox41.TabStop = False
        '
        'Button71
        '
        Me.Button71.BackColor = System.Drawing.Color.Yellow
        Me.Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button71.Location = New System.Drawing.Point(298, THW_REMARKS1)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(54, THW_TEISEIDATAUP)
        Me.Button71.TabIndex = 348
        Me.Button71.Text = "Futi"
        Me.Button71.UseVisualStyleBackColor = False
        '
        'Rem_CheckBox2
        '
        Me.Rem_CheckBox2.AutoSize = True
        Me.Rem_CheckBox2.Location = New System.Drawing.Point(76, THW_DUP)
        Me.Rem_CheckBox2.Name = "Rem_CheckBox2"
        Me.Rem_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rem_CheckBox2.TabIndex = 347
        Me.Rem_CheckBox2.UseVisualStyleBackColor = True
        '
        'Rem_NumericUpDown3
        '
        Me.Rem_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown3.Location = New System.Drawing.Point(97, THW_REMARKS2)
        Me.Rem_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rem_NumericUpDown3.Name = "Rem_NumericUpDown3"
        Me.Rem_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown3.TabIndex = 345
        Me.Rem_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_NumericUpDown4
        '
        Me.Rem_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown4.Location = New System.Drawing.Point(133, THW_ALL)
        Me.Rem_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rem_NumericUpDown4.Name = "Rem_NumericUpDown4"
        Me.Rem_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown4.TabIndex = 346
        Me.Rem_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.Aqua
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.Location = New System.Drawing.Point(252, THW_REMARKS1)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(40, THW_TEISEIDATAUP)
        Me.Button55.TabIndex = 209
        Me.Button55.Text = "Back"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Button56
        '
        Me.Button56.BackColor = System.Drawing.Color.Lime
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button56.Location = New System.Drawing.Point(186, THW_REMARKS2)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.Button56.TabIndex = 208
        Me.Button56.Text = "Font"
        Me.Button56.UseVisualStyleBackColor = False
        '
        'Rem_NumericUpDown1
        '
        Me.Rem_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown1.Location = New System.Drawing.Point(4, THW_REMARKS2)
        Me.Rem_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rem_NumericUpDown1.Name = "Rem_NumericUpDown1"
        Me.Rem_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown1.TabIndex = 204
        Me.Rem_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_NumericUpDown2
        '
        Me.Rem_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown2.Location = New System.Drawing.Point(40, THW_REMARKS2)
        Me.Rem_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rem_NumericUpDown2.Name = "Rem_NumericUpDown2"
        Me.Rem_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown2.TabIndex = 205
        Me.Rem_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(260, 34)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(41, THW_TEISEI)
        Me.Button35.TabIndex = 26
        Me.Button35.Text = "Save"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Rem_CheckBox1
        '
        Me.Rem_CheckBox1.AutoSize = True
        Me.Rem_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_CheckBox1.Location = New System.Drawing.Point(5, THW_ALL)
        Me.Rem_CheckBox1.Name = "Rem_CheckBox1"
        Me.Rem_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.Rem_CheckBox1.TabIndex = 1
        Me.Rem_CheckBox1.Text = "OFF"
        Me.Rem_CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Black
        Me.TextBox15.Location = New System.Drawing.Point(THW_Get_GL, THW_QTH)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(206, THW_TEISEI)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.Text = "Tnx FB QSO"
        Me.TextBox15.WordWrap = False
        '
        'TextBox118
        '
        Me.TextBox118.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox118.ForeColor = System.Drawing.Color.Black
        Me.TextBox118.Location = New System.Drawing.Point(51, THW_QTH)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(54, THW_TEISEI)
        Me.TextBox118.TabIndex = THW_PTTONOFF
        Me.TextBox118.Text = "Remarks"
        Me.TextBox118.WordWrap = False
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(8, 68)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(80, THW_SPOINT)
        Me.TextBox29.TabIndex = 41
        Me.TextBox29.Text = "N0CALL"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox47)
        Me.GroupBox2.Controls.Add(Me.GroupBox48)
        Me.GroupBox2.Controls.Add(Me.Button36)
        Me.GroupBox2.Controls.Add(Me.Qsl_CheckBox1)
        Me.GroupBox2.Controls.Add(Me.TabControl6)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
    End Sub

End Class
