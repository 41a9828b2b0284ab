Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.TextBox112)
        Me.GroupBox2.Controls.Add(Me.GroupBox12)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.TextBox100)
        Me.GroupBox2.Controls.Add(Me.TextBox110)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox106)
        Me.GroupBox2.Controls.Add(Me.TextBox104)
        Me.GroupBox2.Controls.Add(Me.TextBox102)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(366, 449)
        Me.GroupBox2.TabIndex = 138
        Me.GroupBox2.TabStop = False
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.Button3)
        Me.GroupBox47.Controls.Add(Me.Button53)
        Me.GroupBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox47.Location = New System.Drawing.Point(6, 331)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(96, THW_Get_FREQ)
        Me.GroupBox47.TabIndex = 292
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "QSLp Check"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 69)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 25)
        Me.Button3.TabIndex = 292
        Me.Button3.Text = "ALL QSLp"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.Location = New System.Drawing.Point(8, THW_SPOINT)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(82, 40)
        Me.Button53.TabIndex = 274
        Me.Button53.Text = "My QSLp"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox48.Controls.Add(Me.ComboBox1)
        Me.GroupBox48.Controls.Add(Me.Button25)
        Me.GroupBox48.Controls.Add(Me.ProgressBar1)
        Me.GroupBox48.Controls.Add(Me.CheckBox7)
        Me.GroupBox48.Controls.Add(Me.CheckBox47)
        Me.GroupBox48.Controls.Add(Me.Button37)
        Me.GroupBox48.Controls.Add(Me.CheckBox1)
        Me.GroupBox48.Controls.Add(Me.CheckBox46)
        Me.GroupBox48.Controls.Add(Me.Button28)
        Me.GroupBox48.Controls.Add(Me.Button51)
        Me.GroupBox48.Controls.Add(Me.Button23)
        Me.GroupBox48.Controls.Add(Me.Button50)
        Me.GroupBox48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox48.Location = New System.Drawing.Point(THW_Get_NAME, 58)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(251, 155)
        Me.GroupBox48.TabIndex = 329
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Hamlog Data Get"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(207, 125)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(38, THW_PTTON)
        Me.ComboBox1.TabIndex = 150
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(127, 125)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(75, THW_PTTON)
        Me.Button25.TabIndex = 153
        Me.Button25.Text = "Hamlog QSL"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(131, 82)
        Me.ProgressBar1.Maximum = THW_ALL
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(THW_Get_REMARKS2, THW_PTTON)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 292
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(56, 132)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(52, THW_DUP)
        Me.CheckBox7.TabIndex = 291
        Me.CheckBox7.Text = "JARL"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox47.Location = New System.Drawing.Point(THW_QSL, 43)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(97, THW_DUP)
        Me.CheckBox47.TabIndex = 290
        Me.CheckBox47.Text = "Copy_Pest Get"
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Black
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.White
        Me.Button37.Location = New System.Drawing.Point(178, THW_REMARKS2)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(67, 49)
        Me.Button37.TabIndex = 279
        Me.Button37.Text = "Reset"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(9, THW_Get_QTH)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(78, THW_DUP)
        Me.CheckBox1.TabIndex = 280
        Me.CheckBox1.Text = "QSL_ON !!"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox46.Location = New System.Drawing.Point(THW_QSL, THW_TEISEI)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(69, THW_DUP)
        Me.CheckBox46.TabIndex = 289
        Me.CheckBox46.Text = "Click Get"
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.LightGray
        Me.Button28.Enabled = False
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.White
        Me.Button28.Location = New System.Drawing.Point(THW_Get_REMARKS1, 40)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(59, THW_PTTON)
        Me.Button28.TabIndex = 278
        Me.Button28.Text = "GET-2"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.LightGray
        Me.Button51.Enabled = False
        Me.Button51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button51.ForeColor = System.Drawing.Color.White
        Me.Button51.Location = New System.Drawing.Point(68, 66)
        Me.Button51.Name = "Button51"
        Me.Button51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button51.Size = New System.Drawing.Size(54, 41)
        Me.Button51.TabIndex = 145
        Me.Button51.Text = "FTP-Up"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Red
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.Location = New System.Drawing.Point(85, 16)
        Me.Button23.Name = "Button23"
        Me.Button23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button23.Size = New System.Drawing.Size(87, THW_PTTON)
        Me.Button23.TabIndex = 277
        Me.Button23.Text = "GET-1"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.LightGray
        Me.Button50.Enabled = False
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.ForeColor = System.Drawing.Color.White
        Me.Button50.Location = New System.Drawing.Point(8, 66)
        Me.Button50.Name = "Button50"
        Me.Button50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button50.Size = New System.Drawing.Size(54, 41)
        Me.Button50.TabIndex = 144
        Me.Button50.Text = "E-mail"
        Me.Button50.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(3, THW_Get_TIME)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.Button36.TabIndex = 274
        Me.Button36.Text = "A"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Qsl_CheckBox1
        '
        Me.Qsl_CheckBox1.AutoSize = True
        Me.Qsl_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qsl_CheckBox1.Location = New System.Drawing.Point(THW_NAME, THW_NAME)
        Me.Qsl_CheckBox1.Name = "Qsl_CheckBox1"
        Me.Qsl_CheckBox1.Size = New System.Drawing.Size(83, THW_SPOINT)
        Me.Qsl_CheckBox1.TabIndex = 163
        Me.Qsl_CheckBox1.Text = "QSLp No#"
        Me.Qsl_CheckBox1.UseVisualStyleBackColor = True
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage22)
        Me.TabControl6.Controls.Add(Me.TabPage23)
        Me.TabControl6.Controls.Add(Me.TabPage26)
        Me.TabControl6.Controls.Add(Me.TabPage24)
        Me.TabControl6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl6.Location = New System.Drawing.Point(THW_Get_QSL, 296)
        Me.TabControl6.Multiline = True
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(253, 147)
        Me.TabControl6.TabIndex = 273
        '
        'TabPage22
        '
        Me.TabPage22.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage22.Controls.Add(Me.CheckBox24)
        Me.TabPage22.Controls.Add(Me.TabControl3)
        Me.TabPage22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage22.ForeColor = System.Drawing.Color.Black
        Me.TabPage22.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(245, THW_GetTEISEI)
        Me.TabPage22.TabIndex = 0
        Me.TabPage22.Text = "Mail-1"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox24.Location = New System.Drawing.Point(5, 4)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(86, THW_DUP)
        Me.CheckBox24.TabIndex = 189
        Me.CheckBox24.Text = "Email-1_OFF"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.Location = New System.Drawing.Point(2, THW_PTTONOFF)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(241, 98)
        Me.TabControl3.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl3.TabIndex = 148
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.Button10)
        Me.TabPage8.Controls.Add(Me.TextBox45)
        Me.TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage8.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(233, 72)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "1"
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(193, 45)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "X"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox45
        '
        Me.TextBox45.AcceptsReturn = True
        Me.TextBox45.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Black
        Me.TextBox45.Location = New System.Drawing.Point(3, 3)
        Me.TextBox45.MaxLength = 1000
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox45.Size = New System.Drawing.Size(228, 67)
        Me.TextBox45.TabIndex = 2
        Me.TextBox45.Text = " "
        Me.TextBox45.WordWrap = False
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.Controls.Add(Me.Button11)
        Me.TabPage9.Controls.Add(Me.TextBox46)
        Me.TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage9.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(233, 72)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "2"
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(193, 45)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "X"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TextBox46
        '
        Me.TextBox46.AcceptsReturn = True
        Me.TextBox46.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Black
        Me.TextBox46.Location = New System.Drawing.Point(3, 3)
        Me.TextBox46.MaxLength = 1000
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox46.Size = New System.Drawing.Size(228, 67)
        Me.TextBox46.TabIndex = 2
        Me.TextBox46.Text = " "
        Me.TextBox46.WordWrap = False
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage10.Controls.Add(Me.Button19)
        Me.TabPage10.Controls.Add(Me.TextBox47)
        Me.TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage10.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(233, 72)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "3"
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(193, 45)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button19.TabIndex = 4
        Me.Button19.Text = "X"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox47
        '
        Me.TextBox47.AcceptsReturn = True
        Me.TextBox47.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.Black
        Me.TextBox47.Location = New System.Drawing.Point(3, 3)
        Me.TextBox47.MaxLength = 1000
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox47.Size = New System.Drawing.Size(228, 67)
        Me.TextBox47.TabIndex = 2
        Me.TextBox47.Text = " "
        Me.TextBox47.WordWrap = False
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage11.Controls.Add(Me.Button20)
        Me.TabPage11.Controls.Add(Me.TextBox48)
        Me.TabPage11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage11.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(233, 72)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "4"
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(193, 45)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "X"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'TextBox48
        '
        Me.TextBox48.AcceptsReturn = True
        Me.TextBox48.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.ForeColor = System.Drawing.Color.Black
        Me.TextBox48.Location = New System.Drawing.Point(3, 3)
        Me.TextBox48.MaxLength = 1000
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox48.Size = New System.Drawing.Size(228, 67)
        Me.TextBox48.TabIndex = 2
        Me.TextBox48.Text = " "
        Me.TextBox48.WordWrap = False
        '
        'TabPage23
        '
        Me.TabPage23.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage23.Controls.Add(Me.TabControl2)
        Me.TabPage23.Controls.Add(Me.CheckBox11)
        Me.TabPage23.Controls.Add(Me.CheckBox25)
        Me.TabPage23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage23.ForeColor = System.Drawing.Color.Black
        Me.TabPage23.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(245, THW_GetTEISEI)
        Me.TabPage23.TabIndex = 1
        Me.TabPage23.Text = "Mail-2"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(2, THW_PTTONOFF)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(241, 98)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl2.TabIndex = 147
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.TextBox41)
        Me.TabPage4.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(233, 72)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "1"
        '
        'TextBox41
        '
        Me.TextBox41.AcceptsReturn = True
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Black
        Me.TextBox41.Location = New System.Drawing.Point(3, 3)
        Me.TextBox41.MaxLength = 1000
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox41.Size = New System.Drawing.Size(228, 67)
        Me.TextBox41.TabIndex = 2
        Me.TextBox41.Text = " "
        Me.TextBox41.WordWrap = False
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.TextBox42)
        Me.TabPage5.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(233, 72)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "2"
        '
        'TextBox42
        '
        Me.TextBox42.AcceptsReturn = True
        Me.TextBox42.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Black
        Me.TextBox42.Location = New System.Drawing.Point(3, 3)
        Me.TextBox42.MaxLength = 1000
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox42.Size = New System.Drawing.Size(228, 67)
        Me.TextBox42.TabIndex = 2
        Me.TextBox42.Text = " "
        Me.TextBox42.WordWrap = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.TextBox43)
        Me.TabPage6.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(233, 72)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "3"
        '
        'TextBox43
        '
        Me.TextBox43.AcceptsReturn = True
        Me.TextBox43.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.Black
        Me.TextBox43.Location = New System.Drawing.Point(3, 3)
        Me.TextBox43.MaxLength = 1000
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox43.Size = New System.Drawing.Size(228, 67)
        Me.TextBox43.TabIndex = 2
        Me.TextBox43.Text = " "
        Me.TextBox43.WordWrap = False
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.TextBox44)
        Me.TabPage7.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(233, 72)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "DX"
        '
        'TextBox44
        '
        Me.TextBox44.AcceptsReturn = True
        Me.TextBox44.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.Black
        Me.TextBox44.Location = New System.Drawing.Point(3, 3)
        Me.TextBox44.MaxLength = 1000
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox44.Size = New System.Drawing.Size(228, 67)
        Me.TextBox44.TabIndex = 2
        Me.TextBox44.Text = " "
        Me.TextBox44.WordWrap = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(165, 5)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(70, THW_DUP)
        Me.CheckBox11.TabIndex = 157
        Me.CheckBox11.Text = "DX - OFF"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox25.Location = New System.Drawing.Point(5, 4)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(86, THW_DUP)
        Me.CheckBox25.TabIndex = 190
        Me.CheckBox25.Text = "Email-2_OFF"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.ListBox1)
        Me.TabPage26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        Me.TabPage26.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(245, THW_GetTEISEI)
        Me.TabPage26.TabIndex = 3
        Me.TabPage26.Text = "QSLp CH"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(4, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(237, THW_Get_CODE)
        Me.ListBox1.TabIndex = 0
        '
        'TabPage24
        '
        Me.TabPage24.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage24.Controls.Add(Me.LinkLabel7)
        Me.TabPage24.Controls.Add(Me.LinkLabel4)
        Me.TabPage24.Controls.Add(Me.LinkLabel3)
        Me.TabPage24.Controls.Add(Me.LinkLabel1)
        Me.TabPage24.Controls.Add(Me.LinkLabel6)
        Me.TabPage24.Controls.Add(Me.LinkLabel5)
        Me.TabPage24.Controls.Add(Me.LinkLabel2)
        Me.TabPage24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage24.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(245, THW_GetTEISEI)
        Me.TabPage24.TabIndex = 5
        Me.TabPage24.Text = "INFO"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel7.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel7.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel7.Location = New System.Drawing.Point(47, 55)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(192, THW_DUP)
        Me.LinkLabel7.TabIndex = 205
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "# www.host.example/home/tool/QSLp"
        Me.LinkLabel7.UseCompatibleTextRendering = True
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.Location = New System.Drawing.Point(137, 95)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(98, THW_DUP)
        Me.LinkLabel4.TabIndex = 203
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "# operator@host.example"
        Me.LinkLabel4.UseCompatibleTextRendering = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel3.Location = New System.Drawing.Point(75, 77)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(166, THW_DUP)
        Me.LinkLabel3.TabIndex = 201
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "# http://www.host.example/~operator"
        Me.LinkLabel3.UseCompatibleTextRendering = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 8)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(66, THW_DUP)
        Me.LinkLabel1.TabIndex = 199
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "# JARL.com"
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel6.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel6.Location = New System.Drawing.Point(94, 25)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(145, THW_DUP)
        Me.LinkLabel6.TabIndex = 204
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "# 0928-1010p/Help(English)"
        Me.LinkLabel6.UseCompatibleTextRendering = True
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.Location = New System.Drawing.Point(THW_Get_CALL, 8)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(139, THW_DUP)
        Me.LinkLabel5.TabIndex = 202
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "# 0928-1010p/Help(Japan)"
        Me.LinkLabel5.UseCompatibleTextRendering = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 25)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(62, THW_DUP)
        Me.LinkLabel2.TabIndex = 200
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "# QRZ.com"
        Me.LinkLabel2.UseCompatibleTextRendering = True
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDown11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown11.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown11.Location = New System.Drawing.Point(8, 31)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDown11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(95, THW_PTTONOFF)
        Me.NumericUpDown11.TabIndex = 44
        Me.NumericUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Yellow
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(7, 79)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox5.TabIndex = 43
        Me.TextBox5.Text = "URCALL"
        Me.TextBox5.WordWrap = False
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Yellow
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(7, 304)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox11.TabIndex = THW_PTTON
        Me.TextBox11.Text = "JT65A"
        Me.TextBox11.WordWrap = False
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Yellow
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(7, 259)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox10.TabIndex = 31
        Me.TextBox10.Text = "7.026"
        Me.TextBox10.WordWrap = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Yellow
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(7, THW_GetPTTOFF)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Text = "2013/02/08"
        Me.TextBox6.WordWrap = False
        '
        'TextBox112
        '
        Me.TextBox112.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox112.ForeColor = System.Drawing.Color.Black
        Me.TextBox112.Location = New System.Drawing.Point(THW_PTTON, 283)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(80, THW_TEISEIDATAUP)
        Me.TextBox112.TabIndex = THW_REMARKS1
        Me.TextBox112.Text = "2xMODE"
        Me.TextBox112.WordWrap = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button54)
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox12.Location = New System.Drawing.Point(THW_Get_QSL, 8)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(252, 46)
        Me.GroupBox12.TabIndex = 142
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "File Name"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.Location = New System.Drawing.Point(177, THW_REMARKS2)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(72, THW_PTTON)
        Me.Button54.TabIndex = 154
        Me.Button54.Text = "_QSLp.bmp"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Black
        Me.TextBox17.Location = New System.Drawing.Point(6, THW_ALL)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(168, THW_TEISEIDATAUP)
        Me.TextBox17.TabIndex = 45
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox17.WordWrap = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.Button66)
        Me.GroupBox9.Controls.Add(Me.CheckBox48)
        Me.GroupBox9.Controls.Add(Me.Button33)
        Me.GroupBox9.Controls.Add(Me.Button22)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.TextBox16)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(THW_Get_NAME, 219)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(249, 71)
        Me.GroupBox9.TabIndex = 141
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "E-mail Address"
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.Color.Black
        Me.Button66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button66.ForeColor = System.Drawing.Color.White
        Me.Button66.Location = New System.Drawing.Point(80, 39)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(40, THW_PTTONOFF)
        Me.Button66.TabIndex = 52
        Me.Button66.Text = "Save"
        Me.Button66.UseVisualStyleBackColor = False
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox48.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox48.Location = New System.Drawing.Point(154, 44)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(91, THW_DUP)
        Me.CheckBox48.TabIndex = 51
        Me.CheckBox48.Text = "Test MyQSLp"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(38, 39)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(41, THW_PTTONOFF)
        Me.Button33.TabIndex = 50
        Me.Button33.Text = "Paste"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(5, 39)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(31, THW_PTTONOFF)
        Me.Button22.TabIndex = 49
        Me.Button22.Text = "Del"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(171, THW_SPOINT)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(73, THW_DUP)
        Me.CheckBox6.TabIndex = 48
        Me.CheckBox6.Text = "@jarl.com"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Black
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(5, 16)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(160, THW_TEISEIDATAUP)
        Me.TextBox16.TabIndex = 45
        Me.TextBox16.WordWrap = False
        '
        'TextBox100
        '
        Me.TextBox100.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox100.ForeColor = System.Drawing.Color.Black
        Me.TextBox100.Location = New System.Drawing.Point(THW_PTTON, 58)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(80, THW_TEISEIDATAUP)
        Me.TextBox100.TabIndex = THW_QSL
        Me.TextBox100.Text = "ToRadio"
        Me.TextBox100.WordWrap = False
        '
        'TextBox110
        '
        Me.TextBox110.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox110.ForeColor = System.Drawing.Color.Black
        Me.TextBox110.Location = New System.Drawing.Point(THW_PTTON, 238)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(80, THW_TEISEIDATAUP)
        Me.TextBox110.TabIndex = 8
        Me.TextBox110.Text = "BAND"
        Me.TextBox110.WordWrap = False
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Yellow
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(7, 169)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox7.TabIndex = 27
        Me.TextBox7.Text = "23:59J"
        Me.TextBox7.WordWrap = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Yellow
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(7, 214)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox8.TabIndex = 25
        Me.TextBox8.Text = "-15"
        Me.TextBox8.WordWrap = False
        '
        'TextBox106
        '
        Me.TextBox106.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox106.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
