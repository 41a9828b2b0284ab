Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(310, 46)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(54, 25)
        Me.Button52.TabIndex = 205
        Me.Button52.Text = "Futi"
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Conf_CheckBox1
        '
        Me.Conf_CheckBox1.AutoSize = True
        Me.Conf_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conf_CheckBox1.Location = New System.Drawing.Point(7, THW_TEISEI)
        Me.Conf_CheckBox1.Name = "Conf_CheckBox1"
        Me.Conf_CheckBox1.Size = New System.Drawing.Size(53, THW_TEISEI)
        Me.Conf_CheckBox1.TabIndex = 204
        Me.Conf_CheckBox1.Text = "OFF"
        Me.Conf_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Aqua
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(322, THW_ALL)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(40, 25)
        Me.Button16.TabIndex = 192
        Me.Button16.Text = "Back"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Lime
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(256, THW_REMARKS2)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 25)
        Me.Button8.TabIndex = THW_GetTEISEIDATAUP
        Me.Button8.Text = "Font"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'My_CheckBox2
        '
        Me.My_CheckBox2.AutoSize = True
        Me.My_CheckBox2.Location = New System.Drawing.Point(143, 57)
        Me.My_CheckBox2.Name = "My_CheckBox2"
        Me.My_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.My_CheckBox2.TabIndex = 209
        Me.My_CheckBox2.UseVisualStyleBackColor = True
        '
        'My_NumericUpDown3
        '
        Me.My_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.My_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown3.Location = New System.Drawing.Point(160, 53)
        Me.My_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown3.Name = "My_NumericUpDown3"
        Me.My_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown3.TabIndex = 207
        Me.My_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'My_NumericUpDown4
        '
        Me.My_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.My_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown4.Location = New System.Drawing.Point(197, 53)
        Me.My_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown4.Name = "My_NumericUpDown4"
        Me.My_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown4.TabIndex = 208
        Me.My_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'My_Button3
        '
        Me.My_Button3.BackColor = System.Drawing.Color.Yellow
        Me.My_Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button3.Location = New System.Drawing.Point(308, 46)
        Me.My_Button3.Name = "My_Button3"
        Me.My_Button3.Size = New System.Drawing.Size(54, 25)
        Me.My_Button3.TabIndex = 205
        Me.My_Button3.Text = "Futi"
        Me.My_Button3.UseVisualStyleBackColor = False
        '
        'My_CheckBox1
        '
        Me.My_CheckBox1.AutoSize = True
        Me.My_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_CheckBox1.Location = New System.Drawing.Point(5, THW_SAVE)
        Me.My_CheckBox1.Name = "My_CheckBox1"
        Me.My_CheckBox1.Size = New System.Drawing.Size(53, THW_TEISEI)
        Me.My_CheckBox1.TabIndex = 204
        Me.My_CheckBox1.Text = "OFF"
        Me.My_CheckBox1.UseVisualStyleBackColor = True
        '
        'My_CheckBox3
        '
        Me.My_CheckBox3.AutoSize = True
        Me.My_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_CheckBox3.Location = New System.Drawing.Point(78, THW_DUP)
        Me.My_CheckBox3.Name = "My_CheckBox3"
        Me.My_CheckBox3.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.My_CheckBox3.TabIndex = 203
        Me.My_CheckBox3.Text = "de"
        Me.My_CheckBox3.UseVisualStyleBackColor = True
        '
        'My_Button2
        '
        Me.My_Button2.BackColor = System.Drawing.Color.Aqua
        Me.My_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button2.Location = New System.Drawing.Point(322, THW_ALL)
        Me.My_Button2.Name = "My_Button2"
        Me.My_Button2.Size = New System.Drawing.Size(40, 25)
        Me.My_Button2.TabIndex = 193
        Me.My_Button2.Text = "Back"
        Me.My_Button2.UseVisualStyleBackColor = False
        '
        'My_Button1
        '
        Me.My_Button1.BackColor = System.Drawing.Color.Lime
        Me.My_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button1.Location = New System.Drawing.Point(256, THW_ALL)
        Me.My_Button1.Name = "My_Button1"
        Me.My_Button1.Size = New System.Drawing.Size(60, 25)
        Me.My_Button1.TabIndex = THW_GetPTTOFF
        Me.My_Button1.Text = "Font"
        Me.My_Button1.UseVisualStyleBackColor = False
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage16)
        Me.TabControl5.Controls.Add(Me.TabPage17)
        Me.TabControl5.Controls.Add(Me.TabPage18)
        Me.TabControl5.Controls.Add(Me.TabPage19)
        Me.TabControl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl5.Location = New System.Drawing.Point(6, 35)
        Me.TabControl5.Multiline = True
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(254, 97)
        Me.TabControl5.TabIndex = 0
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage16.Controls.Add(Me.TextBox54)
        Me.TabPage16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage16.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(246, 71)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "QTH-1"
        '
        'TextBox54
        '
        Me.TextBox54.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.ForeColor = System.Drawing.Color.Black
        Me.TextBox54.Location = New System.Drawing.Point(2, 2)
        Me.TextBox54.MaxLength = 500
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox54.Size = New System.Drawing.Size(243, 68)
        Me.TextBox54.TabIndex = 126
        Me.TextBox54.WordWrap = False
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage17.Controls.Add(Me.TextBox55)
        Me.TabPage17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage17.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(246, 71)
        Me.TabPage17.TabIndex = 1
        Me.TabPage17.Text = "QTH-2"
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.ForeColor = System.Drawing.Color.Black
        Me.TextBox55.Location = New System.Drawing.Point(2, 2)
        Me.TextBox55.MaxLength = 500
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox55.Size = New System.Drawing.Size(243, 68)
        Me.TextBox55.TabIndex = 126
        Me.TextBox55.WordWrap = False
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage18.Controls.Add(Me.TextBox56)
        Me.TabPage18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage18.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(246, 71)
        Me.TabPage18.TabIndex = 2
        Me.TabPage18.Text = "QTH-3"
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox56.ForeColor = System.Drawing.Color.Black
        Me.TextBox56.Location = New System.Drawing.Point(2, 2)
        Me.TextBox56.MaxLength = 500
        Me.TextBox56.Multiline = True
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox56.Size = New System.Drawing.Size(243, 68)
        Me.TextBox56.TabIndex = 126
        Me.TextBox56.WordWrap = False
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage19.Controls.Add(Me.TextBox57)
        Me.TabPage19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage19.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(246, 71)
        Me.TabPage19.TabIndex = 3
        Me.TabPage19.Text = "  DX"
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.ForeColor = System.Drawing.Color.Black
        Me.TextBox57.Location = New System.Drawing.Point(2, 2)
        Me.TextBox57.MaxLength = 500
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox57.Size = New System.Drawing.Size(243, 68)
        Me.TextBox57.TabIndex = 126
        Me.TextBox57.WordWrap = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(174, 70)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(THW_REMARKS2, THW_ALL)
        Me.Label46.TabIndex = 141
        Me.Label46.Text = "h"
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown10.Location = New System.Drawing.Point(THW_GetPTTON, 69)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown10.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown10.TabIndex = THW_GetPTTONOFF
        Me.NumericUpDown10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown10.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(THW_ALL, 16)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(84, THW_SPOINT)
        Me.CheckBox4.TabIndex = 151
        Me.CheckBox4.Text = "Pic-3_OFF"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(THW_Get_PORTABLE, 75)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(16, THW_ALL)
        Me.Label72.TabIndex = 153
        Me.Label72.Text = "w"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(174, 75)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(THW_REMARKS2, THW_ALL)
        Me.Label44.TabIndex = 141
        Me.Label44.Text = "h"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown8.Location = New System.Drawing.Point(THW_GetPTTON, 70)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown8.TabIndex = THW_GetPTTON
        Me.NumericUpDown8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown8.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown7.Location = New System.Drawing.Point(52, 71)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown7.TabIndex = THW_GetPTTONOFF
        Me.NumericUpDown7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown7.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(THW_REMARKS2, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(84, THW_SPOINT)
        Me.CheckBox3.TabIndex = 150
        Me.CheckBox3.Text = "Pic-2_OFF"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(THW_Get_PORTABLE, 72)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(16, THW_ALL)
        Me.Label71.TabIndex = 152
        Me.Label71.Text = "w"
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown9.Location = New System.Drawing.Point(52, 69)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown9.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(45, THW_TEISEIDATAUP)
        Me.NumericUpDown9.TabIndex = THW_GetPTTON
        Me.NumericUpDown9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown9.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'GroupBox31
        '
        Me.GroupBox31.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox31.Controls.Add(Me.F2_CheckBox2)
        Me.GroupBox31.Controls.Add(Me.F2_NumericUpDown3)
        Me.GroupBox31.Controls.Add(Me.F2_NumericUpDown4)
        Me.GroupBox31.Controls.Add(Me.Button68)
        Me.GroupBox31.Controls.Add(Me.Button31)
        Me.GroupBox31.Controls.Add(Me.Button32)
        Me.GroupBox31.Controls.Add(Me.Free_TextBox2)
        Me.GroupBox31.Controls.Add(Me.F2_CheckBox1)
        Me.GroupBox31.Controls.Add(Me.F2_NumericUpDown2)
        Me.GroupBox31.Controls.Add(Me.F2_NumericUpDown1)
        Me.GroupBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox31.Location = New System.Drawing.Point(5, 365)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(370, 88)
        Me.GroupBox31.TabIndex = 201
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "FreeText-2"
        '
        'F2_CheckBox2
        '
        Me.F2_CheckBox2.AutoSize = True
        Me.F2_CheckBox2.Location = New System.Drawing.Point(140, 64)
        Me.F2_CheckBox2.Name = "F2_CheckBox2"
        Me.F2_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.F2_CheckBox2.TabIndex = 215
        Me.F2_CheckBox2.UseVisualStyleBackColor = True
        '
        'F2_NumericUpDown3
        '
        Me.F2_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.F2_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.F2_NumericUpDown3.Location = New System.Drawing.Point(161, 58)
        Me.F2_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F2_NumericUpDown3.Name = "F2_NumericUpDown3"
        Me.F2_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F2_NumericUpDown3.TabIndex = 213
        Me.F2_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F2_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'F2_NumericUpDown4
        '
        Me.F2_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.F2_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.F2_NumericUpDown4.Location = New System.Drawing.Point(197, 58)
        Me.F2_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F2_NumericUpDown4.Name = "F2_NumericUpDown4"
        Me.F2_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F2_NumericUpDown4.TabIndex = 214
        Me.F2_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F2_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button68
        '
        Me.Button68.BackColor = System.Drawing.Color.Yellow
        Me.Button68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button68.Location = New System.Drawing.Point(310, 46)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(54, 25)
        Me.Button68.TabIndex = 201
        Me.Button68.Text = "Futi"
        Me.Button68.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.Aqua
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(322, THW_ALL)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(40, 25)
        Me.Button31.TabIndex = 192
        Me.Button31.Text = "Back"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.Lime
        Me.Button32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(256, THW_ALL)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(60, 25)
        Me.Button32.TabIndex = THW_GetTEISEIDATAUP
        Me.Button32.Text = "Font"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Free_TextBox2
        '
        Me.Free_TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.Free_TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Free_TextBox2.ForeColor = System.Drawing.Color.Black
        Me.Free_TextBox2.Location = New System.Drawing.Point(6, THW_REMARKS2)
        Me.Free_TextBox2.Multiline = True
        Me.Free_TextBox2.Name = "Free_TextBox2"
        Me.Free_TextBox2.Size = New System.Drawing.Size(221, 36)
        Me.Free_TextBox2.TabIndex = 40
        Me.Free_TextBox2.Text = "Free Text 2"
        Me.Free_TextBox2.WordWrap = False
        '
        'F2_CheckBox1
        '
        Me.F2_CheckBox1.AutoSize = True
        Me.F2_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2_CheckBox1.Location = New System.Drawing.Point(7, 53)
        Me.F2_CheckBox1.Name = "F2_CheckBox1"
        Me.F2_CheckBox1.Size = New System.Drawing.Size(53, THW_TEISEI)
        Me.F2_CheckBox1.TabIndex = 198
        Me.F2_CheckBox1.Text = "OFF"
        Me.F2_CheckBox1.UseVisualStyleBackColor = True
        '
        'F2_NumericUpDown2
        '
        Me.F2_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.F2_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.F2_NumericUpDown2.Location = New System.Drawing.Point(98, 56)
        Me.F2_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F2_NumericUpDown2.Name = "F2_NumericUpDown2"
        Me.F2_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F2_NumericUpDown2.TabIndex = THW_GetSPOINT
        Me.F2_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F2_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'F2_NumericUpDown1
        '
        Me.F2_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.F2_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.F2_NumericUpDown1.Location = New System.Drawing.Point(62, 59)
        Me.F2_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F2_NumericUpDown1.Name = "F2_NumericUpDown1"
        Me.F2_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F2_NumericUpDown1.TabIndex = THW_GetSAVE
        Me.F2_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F2_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox30.Controls.Add(Me.F1_CheckBox2)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown3)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown4)
        Me.GroupBox30.Controls.Add(Me.Button67)
        Me.GroupBox30.Controls.Add(Me.Button29)
        Me.GroupBox30.Controls.Add(Me.Button30)
        Me.GroupBox30.Controls.Add(Me.Free_TextBox1)
        Me.GroupBox30.Controls.Add(Me.F1_CheckBox1)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown2)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown1)
        Me.GroupBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox30.Location = New System.Drawing.Point(5, 275)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(370, 88)
        Me.GroupBox30.TabIndex = 200
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "FreeText-1"
        '
        'F1_CheckBox2
        '
        Me.F1_CheckBox2.AutoSize = True
        Me.F1_CheckBox2.Location = New System.Drawing.Point(140, 65)
        Me.F1_CheckBox2.Name = "F1_CheckBox2"
        Me.F1_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.F1_CheckBox2.TabIndex = 212
        Me.F1_CheckBox2.UseVisualStyleBackColor = True
        '
        'F1_NumericUpDown3
        '
        Me.F1_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown3.Location = New System.Drawing.Point(161, 59)
        Me.F1_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown3.Name = "F1_NumericUpDown3"
        Me.F1_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown3.TabIndex = 210
        Me.F1_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'F1_NumericUpDown4
        '
        Me.F1_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown4.Location = New System.Drawing.Point(197, 60)
        Me.F1_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown4.Name = "F1_NumericUpDown4"
        Me.F1_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown4.TabIndex = 211
        Me.F1_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button67
        '
        Me.Button67.BackColor = System.Drawing.Color.Yellow
        Me.Button67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button67.Location = New System.Drawing.Point(310, 44)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(54, 25)
        Me.Button67.TabIndex = 204
        Me.Button67.Text = "Futi"
        Me.Button67.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.Aqua
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(322, THW_REMARKS1)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(40, 25)
        Me.Button29.TabIndex = 192
        Me.Button29.Text = "Back"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.Lime
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(256, THW_REMARKS1)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(60, 25)
        Me.Button30.TabIndex = THW_GetTEISEIDATAUP
        Me.Button30.Text = "Font"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Free_TextBox1
        '
        Me.Free_TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.Free_TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Free_TextBox1.ForeColor = System.Drawing.Color.Black
        Me.Free_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        Me.Free_TextBox1.Multiline = True
        Me.Free_TextBox1.Name = "Free_TextBox1"
        Me.Free_TextBox1.Size = New System.Drawing.Size(223, 36)
        Me.Free_TextBox1.TabIndex = 40
        Me.Free_TextBox1.Text = "Free Text 1"
        Me.Free_TextBox1.WordWrap = False
        '
        'F1_CheckBox1
        '
        Me.F1_CheckBox1.AutoSize = True
        Me.F1_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_CheckBox1.Location = New System.Drawing.Point(7, 54)
        Me.F1_CheckBox1.Name = "F1_CheckBox1"
        Me.F1_CheckBox1.Size = New System.Drawing.Size(53, THW_TEISEI)
        Me.F1_CheckBox1.TabIndex = 197
        Me.F1_CheckBox1.Text = "OFF"
        Me.F1_CheckBox1.UseVisualStyleBackColor = True
        '
        'F1_NumericUpDown2
        '
        Me.F1_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown2.Location = New System.Drawing.Point(98, 59)
        Me.F1_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown2.Name = "F1_NumericUpDown2"
        Me.F1_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown2.TabIndex = THW_GetSPOINT
        Me.F1_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'F1_NumericUpDown1
        '
        Me.F1_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown1.Location = New System.Drawing.Point(62, 58)
        Me.F1_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown1.Name = "F1_NumericUpDown1"
        Me.F1_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown1.TabIndex = THW_GetSAVE
        Me.F1_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox23.Controls.Add(Me.GroupBox13)
        Me.GroupBox23.Controls.Add(Me.ALL_CheckBox2)
        Me.GroupBox23.Controls.Add(Me.ALL_NumericUpDown3)
        Me.GroupBox23.Controls.Add(Me.ALL_NumericUpDown4)
        Me.GroupBox23.Controls.Add(Me.Button65)
        Me.GroupBox23.Controls.Add(Me.Button27)
        Me.GroupBox23.Controls.Add(Me.Button26)
        Me.GroupBox23.Controls.Add(Me.ALL_NumericUpDown2)
        Me.GroupBox23.Controls.Add(Me.ALL_NumericUpDown1)
        Me.GroupBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox23.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(370, THW_Get_NAME)
        Me.GroupBox23.TabIndex = 199
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "ALL QsoData"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.Jcc_CheckBox1)
        Me.GroupBox13.Controls.Add(Me.GL_CheckBox1)
        Me.GroupBox13.Controls.Add(Me.TextBox26)
        Me.GroupBox13.Controls.Add(Me.TextBox33)
        Me.GroupBox13.Controls.Add(Me.TextBox27)
        Me.GroupBox13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox13.Location = New System.Drawing.Point(THW_NAME, 47)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(275, 56)
        Me.GroupBox13.TabIndex = 199
        Me.GroupBox13.TabStop = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(79, 30)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(THW_REMARKS1, THW_REMARKS1)
        Me.Label47.TabIndex = 191
        Me.Label47.Text = "+"
        '
        'Jcc_CheckBox1
        '
        Me.Jcc_CheckBox1.AutoSize = True
        Me.Jcc_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Jcc_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.Jcc_CheckBox1.Location = New System.Drawing.Point(7, THW_QTH)
        Me.Jcc_CheckBox1.Name = "Jcc_CheckBox1"
        Me.Jcc_CheckBox1.Size = New System.Drawing.Size(THW_GetSAVE, THW_DUP)
        Me.Jcc_CheckBox1.TabIndex = 190
        Me.Jcc_CheckBox1.Text = "JCC/JCG   +   No# "
        Me.Jcc_CheckBox1.UseVisualStyleBackColor = True
        '
        'GL_CheckBox1
        '
        Me.GL_CheckBox1.AutoSize = True
        Me.GL_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GL_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.GL_CheckBox1.Location = New System.Drawing.Point(184, THW_QTH)
        Me.GL_CheckBox1.Name = "GL_CheckBox1"
        Me.GL_CheckBox1.Size = New System.Drawing.Size(43, THW_DUP)
        Me.GL_CheckBox1.TabIndex = 189
        Me.GL_CheckBox1.Text = "GL:"
        Me.GL_CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.Black
        Me.TextBox26.Location = New System.Drawing.Point(93, 29)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(68, THW_TEISEI)
        Me.TextBox26.TabIndex = 182
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.Color.Black
        Me.TextBox33.Location = New System.Drawing.Point(5, 29)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(72, THW_TEISEI)
        Me.TextBox33.TabIndex = 186
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Black
        Me.TextBox27.Location = New System.Drawing.Point(184, 29)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(64, THW_TEISEI)
        Me.TextBox27.TabIndex = 183
        '
        'ALL_CheckBox2
        '
        Me.ALL_CheckBox2.AutoSize = True
        Me.ALL_CheckBox2.Location = New System.Drawing.Point(140, THW_PTTOFF)
        Me.ALL_CheckBox2.Name = "ALL_CheckBox2"
        Me.ALL_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.ALL_CheckBox2.TabIndex = 218
        Me.ALL_CheckBox2.UseVisualStyleBackColor = True
        '
        'ALL_NumericUpDown3
        '
        Me.ALL_NumericUpDown3.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown3.Location = New System.Drawing.Point(161, THW_TEISEI)
        Me.ALL_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown3.Name = "ALL_NumericUpDown3"
        Me.ALL_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown3.TabIndex = 216
        Me.ALL_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_NumericUpDown4
        '
        Me.ALL_NumericUpDown4.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown4.Location = New System.Drawing.Point(197, THW_TEISEI)
        Me.ALL_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown4.Name = "ALL_NumericUpDown4"
        Me.ALL_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown4.TabIndex = 217
        Me.ALL_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button65
        '
        Me.Button65.BackColor = System.Drawing.Color.Yellow
        Me.Button65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button65.Location = New System.Drawing.Point(310, 43)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(54, 25)
        Me.Button65.TabIndex = 209
        Me.Button65.Text = "Futi"
        Me.Button65.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.Lime
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(256, THW_QSL)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(60, 25)
        Me.Button27.TabIndex = 198
        Me.Button27.Text = "Font"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Aqua
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(322, THW_QTH)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 25)
        Me.Button26.TabIndex = 197
        Me.Button26.Text = "Back"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'ALL_NumericUpDown2
        '
        Me.ALL_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown2.Location = New System.Drawing.Point(94, THW_PTTONOFF)
        Me.ALL_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown2.Name = "ALL_NumericUpDown2"
        Me.ALL_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown2.TabIndex = THW_GetTEISEI
        Me.ALL_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_NumericUpDown1
        '
        Me.ALL_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown1.Location = New System.Drawing.Point(58, THW_PTTONOFF)
        Me.ALL_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown1.Name = "ALL_NumericUpDown1"
        Me.ALL_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown1.TabIndex = THW_GetSPOINT
        Me.ALL_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.CheckBox13)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(3, 68)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(184, 75)
        Me.GroupBox3.TabIndex = 198
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tate/Yoko"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(78, 46)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(81, THW_DUP)
        Me.CheckBox14.TabIndex = 176
        Me.CheckBox14.Text = "Tate_QSLp"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(THW_TEISEIDATAUP, THW_PTTONOFF)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(84, THW_DUP)
        Me.CheckBox13.TabIndex = 175
        Me.CheckBox13.Text = "Yoko_QSLp"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox24.Controls.Add(Me.CheckBox9)
    End Sub


End Class
