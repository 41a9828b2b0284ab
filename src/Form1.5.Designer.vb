Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(THW_PTTON, 193)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(80, THW_TEISEIDATAUP)
        Me.TextBox106.TabIndex = 4
        Me.TextBox106.Text = "His"
        Me.TextBox106.WordWrap = False
        '
        'TextBox104
        '
        Me.TextBox104.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox104.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox104.ForeColor = System.Drawing.Color.Black
        Me.TextBox104.Location = New System.Drawing.Point(THW_PTTON, 148)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(80, THW_TEISEIDATAUP)
        Me.TextBox104.TabIndex = 2
        Me.TextBox104.Text = "TIME"
        Me.TextBox104.WordWrap = False
        '
        'TextBox102
        '
        Me.TextBox102.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox102.ForeColor = System.Drawing.Color.Black
        Me.TextBox102.Location = New System.Drawing.Point(THW_PTTON, THW_Get_TIME)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(80, THW_TEISEIDATAUP)
        Me.TextBox102.TabIndex = 0
        Me.TextBox102.Text = "DATE"
        Me.TextBox102.WordWrap = False
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Button9)
        Me.GroupBox49.Location = New System.Drawing.Point(5, 399)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(371, 52)
        Me.GroupBox49.TabIndex = 294
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Old File Delete"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(76, THW_SPOINT)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(209, THW_PTTON)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "Old File Del / 古い File 削除"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PictureBox46
        '
        Me.PictureBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox46.Location = New System.Drawing.Point(132, 210)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(83, 30)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox46.TabIndex = 1
        Me.PictureBox46.TabStop = False
        '
        'TextBox166
        '
        Me.TextBox166.BackColor = System.Drawing.Color.Yellow
        Me.TextBox166.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox166.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox166.Location = New System.Drawing.Point(THW_Get_ALL, 165)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox166.TabIndex = 317
        Me.TextBox166.Text = "2013/02/08"
        '
        'My_CheckBox4
        '
        Me.My_CheckBox4.AutoSize = True
        Me.My_CheckBox4.Location = New System.Drawing.Point(THW_DUP, THW_SAVE)
        Me.My_CheckBox4.Name = "My_CheckBox4"
        Me.My_CheckBox4.Size = New System.Drawing.Size(46, THW_DUP)
        Me.My_CheckBox4.TabIndex = 42
        Me.My_CheckBox4.Text = "OFF"
        Me.My_CheckBox4.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(589, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(387, 483)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 139
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.GroupBox2)
        Me.TabPage33.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(379, 457)
        Me.TabPage33.TabIndex = 7
        Me.TabPage33.Text = "TOP"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox45)
        Me.TabPage1.Controls.Add(Me.GroupBox46)
        Me.TabPage1.Controls.Add(Me.GroupBox15)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(379, 457)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "RIG/QTH"
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox45.Controls.Add(Me.Button70)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox2)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown3)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown4)
        Me.GroupBox45.Controls.Add(Me.Label95)
        Me.GroupBox45.Controls.Add(Me.Button58)
        Me.GroupBox45.Controls.Add(Me.TabControl5)
        Me.GroupBox45.Controls.Add(Me.TextBox116)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox1)
        Me.GroupBox45.Controls.Add(Me.Button60)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox3)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown1)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown2)
        Me.GroupBox45.Location = New System.Drawing.Point(6, 198)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(370, 138)
        Me.GroupBox45.TabIndex = 310
        Me.GroupBox45.TabStop = False
        '
        'Button70
        '
        Me.Button70.BackColor = System.Drawing.Color.Yellow
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.Location = New System.Drawing.Point(306, 45)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(54, 25)
        Me.Button70.TabIndex = 345
        Me.Button70.Text = "Futi"
        Me.Button70.UseVisualStyleBackColor = False
        '
        'Qth_CheckBox2
        '
        Me.Qth_CheckBox2.AutoSize = True
        Me.Qth_CheckBox2.Location = New System.Drawing.Point(278, THW_Get_NAME)
        Me.Qth_CheckBox2.Name = "Qth_CheckBox2"
        Me.Qth_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Qth_CheckBox2.TabIndex = 344
        Me.Qth_CheckBox2.UseVisualStyleBackColor = True
        '
        'Qth_NumericUpDown3
        '
        Me.Qth_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown3.Location = New System.Drawing.Point(299, THW_Get_CODE)
        Me.Qth_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Qth_NumericUpDown3.Name = "Qth_NumericUpDown3"
        Me.Qth_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown3.TabIndex = 342
        Me.Qth_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Qth_NumericUpDown4
        '
        Me.Qth_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown4.Location = New System.Drawing.Point(335, THW_Get_CODE)
        Me.Qth_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Qth_NumericUpDown4.Name = "Qth_NumericUpDown4"
        Me.Qth_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown4.TabIndex = 343
        Me.Qth_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(THW_Get_DATE, THW_ALL)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(37, THW_ALL)
        Me.Label95.TabIndex = 333
        Me.Label95.Text = "_OFF"
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.Color.Lime
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.Location = New System.Drawing.Point(254, THW_ALL)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(60, 25)
        Me.Button58.TabIndex = 306
        Me.Button58.Text = "Font"
        Me.Button58.UseVisualStyleBackColor = False
        '
        'TextBox116
        '
        Me.TextBox116.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox116.ForeColor = System.Drawing.Color.Black
        Me.TextBox116.Location = New System.Drawing.Point(25, THW_QTH)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(77, THW_TEISEI)
        Me.TextBox116.TabIndex = 291
        Me.TextBox116.Text = "QTH/QRA -"
        '
        'Qth_CheckBox1
        '
        Me.Qth_CheckBox1.AutoSize = True
        Me.Qth_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_CheckBox1.Location = New System.Drawing.Point(7, THW_ALL)
        Me.Qth_CheckBox1.Name = "Qth_CheckBox1"
        Me.Qth_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Qth_CheckBox1.TabIndex = 193
        Me.Qth_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.BackColor = System.Drawing.Color.Aqua
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(320, THW_REMARKS2)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(40, 25)
        Me.Button60.TabIndex = 310
        Me.Button60.Text = "Back"
        Me.Button60.UseVisualStyleBackColor = False
        '
        'Qth_CheckBox3
        '
        Me.Qth_CheckBox3.AutoSize = True
        Me.Qth_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_CheckBox3.Location = New System.Drawing.Point(164, THW_ALL)
        Me.Qth_CheckBox3.Name = "Qth_CheckBox3"
        Me.Qth_CheckBox3.Size = New System.Drawing.Size(70, THW_DUP)
        Me.Qth_CheckBox3.TabIndex = 294
        Me.Qth_CheckBox3.Text = "DX - OFF"
        Me.Qth_CheckBox3.UseVisualStyleBackColor = True
        '
        'Qth_NumericUpDown1
        '
        Me.Qth_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown1.Location = New System.Drawing.Point(268, 79)
        Me.Qth_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Qth_NumericUpDown1.Name = "Qth_NumericUpDown1"
        Me.Qth_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown1.TabIndex = 300
        Me.Qth_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Qth_NumericUpDown2
        '
        Me.Qth_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown2.Location = New System.Drawing.Point(304, 79)
        Me.Qth_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Qth_NumericUpDown2.Name = "Qth_NumericUpDown2"
        Me.Qth_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown2.TabIndex = 301
        Me.Qth_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox46
        '
        Me.GroupBox46.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox46.Controls.Add(Me.Button69)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox2)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown3)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown4)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig10A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig9A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig8A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig7A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig6A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig5A)
        Me.GroupBox46.Controls.Add(Me.Label94)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig4A)
        Me.GroupBox46.Controls.Add(Me.TabControl4)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig3A)
        Me.GroupBox46.Controls.Add(Me.TextBox114)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig2A)
        Me.GroupBox46.Controls.Add(Me.Button59)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox1)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox3)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig1A)
        Me.GroupBox46.Controls.Add(Me.Button57)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown2)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown1)
        Me.GroupBox46.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(370, 191)
        Me.GroupBox46.TabIndex = 311
        Me.GroupBox46.TabStop = False
        '
        'Button69
        '
        Me.Button69.BackColor = System.Drawing.Color.Yellow
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(306, 44)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(54, 25)
        Me.Button69.TabIndex = 342
        Me.Button69.Text = "Futi"
        Me.Button69.UseVisualStyleBackColor = False
        '
        'Rig_CheckBox2
        '
        Me.Rig_CheckBox2.AutoSize = True
        Me.Rig_CheckBox2.Location = New System.Drawing.Point(273, THW_Get_REMARKS2)
        Me.Rig_CheckBox2.Name = "Rig_CheckBox2"
        Me.Rig_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rig_CheckBox2.TabIndex = 341
        Me.Rig_CheckBox2.UseVisualStyleBackColor = True
        '
        'Rig_NumericUpDown3
        '
        Me.Rig_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown3.Location = New System.Drawing.Point(294, THW_Get_CODE)
        Me.Rig_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rig_NumericUpDown3.Name = "Rig_NumericUpDown3"
        Me.Rig_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown3.TabIndex = 339
        Me.Rig_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rig_NumericUpDown4
        '
        Me.Rig_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown4.Location = New System.Drawing.Point(330, THW_Get_CODE)
        Me.Rig_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rig_NumericUpDown4.Name = "Rig_NumericUpDown4"
        Me.Rig_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown4.TabIndex = 340
        Me.Rig_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxRig10A
        '
        Me.TextBoxRig10A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig10A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig10A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig10A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig10A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig10A.Name = "TextBoxRig10A"
        Me.TextBoxRig10A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig10A.TabIndex = 338
        Me.TextBoxRig10A.Visible = False
        Me.TextBoxRig10A.WordWrap = False
        '
        'TextBoxRig9A
        '
        Me.TextBoxRig9A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig9A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig9A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig9A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig9A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig9A.Name = "TextBoxRig9A"
        Me.TextBoxRig9A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig9A.TabIndex = 337
        Me.TextBoxRig9A.Visible = False
        Me.TextBoxRig9A.WordWrap = False
        '
        'TextBoxRig8A
        '
        Me.TextBoxRig8A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig8A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig8A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig8A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig8A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig8A.Name = "TextBoxRig8A"
        Me.TextBoxRig8A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig8A.TabIndex = 336
        Me.TextBoxRig8A.Visible = False
        Me.TextBoxRig8A.WordWrap = False
        '
        'TextBoxRig7A
        '
        Me.TextBoxRig7A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig7A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig7A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig7A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig7A.Name = "TextBoxRig7A"
        Me.TextBoxRig7A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig7A.TabIndex = 335
        Me.TextBoxRig7A.Visible = False
        Me.TextBoxRig7A.WordWrap = False
        '
        'TextBoxRig6A
        '
        Me.TextBoxRig6A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig6A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig6A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig6A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig6A.Name = "TextBoxRig6A"
        Me.TextBoxRig6A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig6A.TabIndex = 334
        Me.TextBoxRig6A.Visible = False
        Me.TextBoxRig6A.WordWrap = False
        '
        'TextBoxRig5A
        '
        Me.TextBoxRig5A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig5A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig5A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig5A.Location = New System.Drawing.Point(43, 160)
        Me.TextBoxRig5A.Name = "TextBoxRig5A"
        Me.TextBoxRig5A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig5A.TabIndex = 333
        Me.TextBoxRig5A.Visible = False
        Me.TextBoxRig5A.WordWrap = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(THW_Get_MODE, THW_REMARKS1)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(37, THW_ALL)
        Me.Label94.TabIndex = 332
        Me.Label94.Text = "_OFF"
        '
        'TextBoxRig4A
        '
        Me.TextBoxRig4A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig4A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig4A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig4A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig4A.Name = "TextBoxRig4A"
        Me.TextBoxRig4A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig4A.TabIndex = 331
        Me.TextBoxRig4A.Visible = False
        Me.TextBoxRig4A.WordWrap = False
        '
        'TextBoxRig3A
        '
        Me.TextBoxRig3A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig3A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig3A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig3A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig3A.Name = "TextBoxRig3A"
        Me.TextBoxRig3A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig3A.TabIndex = 330
        Me.TextBoxRig3A.Visible = False
        Me.TextBoxRig3A.WordWrap = False
        '
        'TextBox114
        '
        Me.TextBox114.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox114.ForeColor = System.Drawing.Color.Black
        Me.TextBox114.Location = New System.Drawing.Point(25, THW_QTH)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(81, THW_TEISEI)
        Me.TextBox114.TabIndex = 290
        Me.TextBox114.Text = "RIG/ANT -"
        '
        'TextBoxRig2A
        '
        Me.TextBoxRig2A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig2A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig2A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig2A.Location = New System.Drawing.Point(43, 161)
        Me.TextBoxRig2A.Name = "TextBoxRig2A"
        Me.TextBoxRig2A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig2A.TabIndex = 328
        Me.TextBoxRig2A.Visible = False
        Me.TextBoxRig2A.WordWrap = False
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.Aqua
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.Location = New System.Drawing.Point(320, THW_REMARKS1)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(40, 25)
        Me.Button59.TabIndex = 308
        Me.Button59.Text = "Back"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'Rig_CheckBox1
        '
        Me.Rig_CheckBox1.AutoSize = True
        Me.Rig_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_CheckBox1.Location = New System.Drawing.Point(8, THW_ALL)
        Me.Rig_CheckBox1.Name = "Rig_CheckBox1"
        Me.Rig_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rig_CheckBox1.TabIndex = 192
        Me.Rig_CheckBox1.Tag = ""
        Me.Rig_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.Lime
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.Location = New System.Drawing.Point(254, THW_REMARKS1)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(60, 25)
        Me.Button57.TabIndex = 304
        Me.Button57.Text = "Font"
        Me.Button57.UseVisualStyleBackColor = False
        '
        'Rig_NumericUpDown2
        '
        Me.Rig_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown2.Location = New System.Drawing.Point(294, 79)
        Me.Rig_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rig_NumericUpDown2.Name = "Rig_NumericUpDown2"
        Me.Rig_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown2.TabIndex = 297
        Me.Rig_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rig_NumericUpDown1
        '
        Me.Rig_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown1.Location = New System.Drawing.Point(261, 79)
        Me.Rig_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rig_NumericUpDown1.Name = "Rig_NumericUpDown1"
        Me.Rig_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown1.TabIndex = 296
        Me.Rig_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox31)
        Me.TabPage2.Controls.Add(Me.GroupBox30)
        Me.TabPage2.Controls.Add(Me.GroupBox23)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(379, 457)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Font Edit"
        '
        'TabPage20
        '
        Me.TabPage20.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage20.Controls.Add(Me.GroupBox10)
        Me.TabPage20.Controls.Add(Me.GroupBox28)
        Me.TabPage20.Controls.Add(Me.GroupBox27)
        Me.TabPage20.Controls.Add(Me.GroupBox26)
        Me.TabPage20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage20.ForeColor = System.Drawing.Color.Black
        Me.TabPage20.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(379, 457)
        Me.TabPage20.TabIndex = 3
        Me.TabPage20.Text = "Waku/Obi"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.Button74)
        Me.GroupBox10.Controls.Add(Me.Button73)
        Me.GroupBox10.Controls.Add(Me.Button72)
        Me.GroupBox10.Controls.Add(Me.Button4)
        Me.GroupBox10.Controls.Add(Me.TrackBar1)
        Me.GroupBox10.Controls.Add(Me.Label8)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Obi_CheckBox1)
        Me.GroupBox10.Controls.Add(Me.Label4)
        Me.GroupBox10.Controls.Add(Me.Obi_CheckBox2)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown17)
        Me.GroupBox10.Controls.Add(Me.Label10)
        Me.GroupBox10.Controls.Add(Me.TrackBar2)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown18)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown19)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox10.Location = New System.Drawing.Point(3, 307)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(373, 143)
        Me.GroupBox10.TabIndex = 198
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Obi"
        '
        'Button74
        '
        Me.Button74.Location = New System.Drawing.Point(289, 39)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(36, THW_PTTON)
        Me.Button74.TabIndex = 209
        Me.Button74.Text = "Pest"
        Me.Button74.UseVisualStyleBackColor = True
        '
        'Button73
        '
        Me.Button73.Location = New System.Drawing.Point(THW_Get_HIS, 39)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(36, THW_PTTON)
        Me.Button73.TabIndex = 208
        Me.Button73.Text = "Pest"
        Me.Button73.UseVisualStyleBackColor = True
        '
        'Button72
        '
        Me.Button72.Location = New System.Drawing.Point(216, 40)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(67, THW_PTTON)
        Me.Button72.TabIndex = 207
        Me.Button72.Text = "Pic_Load"
        Me.Button72.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(31, 39)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, THW_PTTON)
        Me.Button4.TabIndex = 206
        Me.Button4.Text = "Pic_Load"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(28, 93)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBar1.RightToLeftLayout = True
        Me.TrackBar1.Size = New System.Drawing.Size(131, 45)
        Me.TrackBar1.TabIndex = 199
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(155, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(THW_REMARKS1, THW_REMARKS1)
        Me.Label8.TabIndex = 198
        Me.Label8.Text = "h"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(332, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(THW_REMARKS1, THW_REMARKS1)
        Me.Label21.TabIndex = 205
        Me.Label21.Text = "h"
        '
        'Obi_CheckBox1
        '
        Me.Obi_CheckBox1.AutoSize = True
        Me.Obi_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi_CheckBox1.Location = New System.Drawing.Point(THW_REMARKS2, THW_SAVE)
        Me.Obi_CheckBox1.Name = "Obi_CheckBox1"
        Me.Obi_CheckBox1.Size = New System.Drawing.Size(83, THW_DUP)
        Me.Obi_CheckBox1.TabIndex = 194
        Me.Obi_CheckBox1.Text = "Obi - 1_OFF"
        Me.Obi_CheckBox1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(83, WM_COPYDATA)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS1)
        Me.Label4.TabIndex = 197
        Me.Label4.Text = "w"
        '
        'Obi_CheckBox2
        '
        Me.Obi_CheckBox2.AutoSize = True
        Me.Obi_CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi_CheckBox2.Location = New System.Drawing.Point(192, THW_TEISEI)
        Me.Obi_CheckBox2.Name = "Obi_CheckBox2"
        Me.Obi_CheckBox2.Size = New System.Drawing.Size(83, THW_DUP)
        Me.Obi_CheckBox2.TabIndex = 195
        Me.Obi_CheckBox2.Text = "Obi - 2_OFF"
        Me.Obi_CheckBox2.UseVisualStyleBackColor = True
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown16.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown16.Location = New System.Drawing.Point(34, 68)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown16.TabIndex = 195
        Me.NumericUpDown16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown16.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown17.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown17.Location = New System.Drawing.Point(THW_Get_HIS, 68)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown17.TabIndex = 196
        Me.NumericUpDown17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown17.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(263, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS1)
        Me.Label10.TabIndex = 203
        Me.Label10.Text = "w"
        '
        'TrackBar2
        '
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Location = New System.Drawing.Point(216, 94)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrackBar2.RightToLeftLayout = True
        Me.TrackBar2.Size = New System.Drawing.Size(127, 45)
        Me.TrackBar2.TabIndex = 201
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown18.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown18.Location = New System.Drawing.Point(217, 69)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown18.TabIndex = 197
        Me.NumericUpDown18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown18.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown19.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown19.Location = New System.Drawing.Point(286, 69)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown19.TabIndex = 198
        Me.NumericUpDown19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown19.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox28.Controls.Add(Me.Button77)
        Me.GroupBox28.Controls.Add(Me.Button78)
        Me.GroupBox28.Controls.Add(Me.Button63)
        Me.GroupBox28.Controls.Add(Me.TextBox165)
        Me.GroupBox28.Controls.Add(Me.Label46)
        Me.GroupBox28.Controls.Add(Me.CheckBox4)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox28.Controls.Add(Me.Button49)
        Me.GroupBox28.Controls.Add(Me.Label71)
        Me.GroupBox28.Controls.Add(Me.Button48)
        Me.GroupBox28.Controls.Add(Me.CheckBox20)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox28.Location = New System.Drawing.Point(3, 197)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(373, THW_Get_HIS)
        Me.GroupBox28.TabIndex = 197
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Pic-3"
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(87, 39)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(36, THW_PTTON)
        Me.Button77.TabIndex = 284
        Me.Button77.Text = "Pest"
        Me.Button77.UseVisualStyleBackColor = True
        '
        'Button78
        '
        Me.Button78.Location = New System.Drawing.Point(THW_REMARKS2, 39)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(67, THW_PTTON)
        Me.Button78.TabIndex = 283
        Me.Button78.Text = "Pic_Load"
        Me.Button78.UseVisualStyleBackColor = True
        '
        'Button63
        '
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button63.Location = New System.Drawing.Point(286, 16)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(77, THW_PTTON)
        Me.Button63.TabIndex = 283
        Me.Button63.Text = "WakuColor"
        Me.Button63.UseVisualStyleBackColor = True
        '
        'TextBox165
        '
        Me.TextBox165.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox165.ForeColor = System.Drawing.Color.Black
        Me.TextBox165.Location = New System.Drawing.Point(295, 68)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(30, THW_TEISEIDATAUP)
        Me.TextBox165.TabIndex = 281
        Me.TextBox165.Text = "2"
        Me.TextBox165.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button49
        '
        Me.Button49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button49.Location = New System.Drawing.Point(327, 66)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button49.TabIndex = 280
        Me.Button49.Text = "Slim"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.Location = New System.Drawing.Point(259, 67)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button48.TabIndex = 279
        Me.Button48.Text = "Big"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox20.ForeColor = System.Drawing.Color.Black
        Me.CheckBox20.Location = New System.Drawing.Point(202, THW_SPOINT)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(81, THW_DUP)
        Me.CheckBox20.TabIndex = 157
        Me.CheckBox20.Text = "Waku_OFF"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox27.Controls.Add(Me.Button62)
        Me.GroupBox27.Controls.Add(Me.Button75)
        Me.GroupBox27.Controls.Add(Me.Label44)
        Me.GroupBox27.Controls.Add(Me.Button76)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox27.Controls.Add(Me.CheckBox3)
        Me.GroupBox27.Controls.Add(Me.TextBox164)
        Me.GroupBox27.Controls.Add(Me.Label72)
        Me.GroupBox27.Controls.Add(Me.Button47)
        Me.GroupBox27.Controls.Add(Me.Button46)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox27.Controls.Add(Me.CheckBox19)
        Me.GroupBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox27.Location = New System.Drawing.Point(3, 87)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(373, THW_Get_HIS)
        Me.GroupBox27.TabIndex = 196
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Pic-2"
        '
        'Button62
        '
        Me.Button62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button62.Location = New System.Drawing.Point(286, 27)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(77, THW_PTTON)
        Me.Button62.TabIndex = 282
        Me.Button62.Text = "WakuColor"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Button75
        '
        Me.Button75.Location = New System.Drawing.Point(87, 41)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(36, THW_PTTON)
        Me.Button75.TabIndex = 286
        Me.Button75.Text = "Pest"
    End Sub

End Class
