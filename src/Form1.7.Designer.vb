Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'GroupBox40
        '
        GroupBox40.Location = New System.Drawing.Point(757, 129)
        GroupBox40.Name = "GroupBox40"
        GroupBox40.Size = New System.Drawing.Size(64, 173)
        GroupBox40.TabIndex = 325
        GroupBox40.TabStop = False
        GroupBox40.Text = "Form3"
        '
        'Label84
        '
        Label84.AutoSize = True
        Label84.Location = New System.Drawing.Point(THW_QSL, 128)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(THW_REMARKS1, THW_QTH)
        Label84.TabIndex = 189
        Label84.Text = "H"
        '
        'Label85
        '
        Label85.AutoSize = True
        Label85.Location = New System.Drawing.Point(9, 92)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(THW_REMARKS2, THW_QTH)
        Label85.TabIndex = 188
        Label85.Text = "W"
        '
        'TextBox125
        '
        TextBox125.Location = New System.Drawing.Point(9, THW_Get_FREQ)
        TextBox125.Name = "TextBox125"
        TextBox125.Size = New System.Drawing.Size(35, THW_SPOINT)
        TextBox125.TabIndex = 187
        TextBox125.Text = "5"
        '
        'TextBox130
        '
        TextBox130.Location = New System.Drawing.Point(THW_QSL, 144)
        TextBox130.Name = "TextBox130"
        TextBox130.Size = New System.Drawing.Size(35, THW_SPOINT)
        TextBox130.TabIndex = 186
        TextBox130.Text = "5"
        '
        'Label87
        '
        Label87.AutoSize = True
        Label87.Location = New System.Drawing.Point(7, 55)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(THW_PTTOFF, THW_QTH)
        Label87.TabIndex = 185
        Label87.Text = "Top"
        '
        'Label88
        '
        Label88.AutoSize = True
        Label88.Location = New System.Drawing.Point(6, THW_SPOINT)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(25, THW_QTH)
        Label88.TabIndex = 184
        Label88.Text = "Left"
        '
        'TextBox175
        '
        TextBox175.Location = New System.Drawing.Point(6, 69)
        TextBox175.Name = "TextBox175"
        TextBox175.Size = New System.Drawing.Size(35, THW_SPOINT)
        TextBox175.TabIndex = 183
        TextBox175.Text = "10"
        '
        'TextBox176
        '
        TextBox176.Location = New System.Drawing.Point(6, 33)
        TextBox176.Name = "TextBox176"
        TextBox176.Size = New System.Drawing.Size(35, THW_SPOINT)
        TextBox176.TabIndex = 182
        TextBox176.Text = "10"
        '
        'GroupBox38
        '
        GroupBox38.Controls.Add(TextBox168)
        GroupBox38.Controls.Add(Label86)
        GroupBox38.Controls.Add(TextBox172)
        GroupBox38.Controls.Add(Label83)
        GroupBox38.Controls.Add(TextBox171)
        GroupBox38.Controls.Add(Label82)
        GroupBox38.Controls.Add(TextBox170)
        GroupBox38.Controls.Add(Label53)
        GroupBox38.Location = New System.Drawing.Point(669, 92)
        GroupBox38.Name = "GroupBox38"
        GroupBox38.Size = New System.Drawing.Size(82, 210)
        GroupBox38.TabIndex = 323
        GroupBox38.TabStop = False
        GroupBox38.Text = "Form4"
        '
        'TextBox168
        '
        TextBox168.Location = New System.Drawing.Point(8, 141)
        TextBox168.Multiline = True
        TextBox168.Name = "TextBox168"
        TextBox168.Size = New System.Drawing.Size(64, 63)
        TextBox168.TabIndex = 192
        '
        'Label86
        '
        Label86.AutoSize = True
        Label86.Location = New System.Drawing.Point(6, 125)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(49, THW_QTH)
        Label86.TabIndex = 191
        Label86.Text = "FTP_List"
        '
        'TextBox172
        '
        TextBox172.Location = New System.Drawing.Point(THW_REMARKS1, 89)
        TextBox172.Name = "TextBox172"
        TextBox172.Size = New System.Drawing.Size(59, THW_SPOINT)
        TextBox172.TabIndex = 185
        '
        'Label83
        '
        Label83.AutoSize = True
        Label83.Location = New System.Drawing.Point(6, WM_COPYDATA)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(66, THW_QTH)
        Label83.TabIndex = 184
        Label83.Text = "QSLp SAVE"
        '
        'TextBox171
        '
        TextBox171.Location = New System.Drawing.Point(36, 42)
        TextBox171.Name = "TextBox171"
        TextBox171.Size = New System.Drawing.Size(36, THW_SPOINT)
        TextBox171.TabIndex = 183
        TextBox171.Text = "10"
        '
        'Label82
        '
        Label82.AutoSize = True
        Label82.Location = New System.Drawing.Point(6, 43)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(THW_PTTOFF, THW_QTH)
        Label82.TabIndex = 182
        Label82.Text = "Top"
        '
        'TextBox170
        '
        TextBox170.Location = New System.Drawing.Point(37, 16)
        TextBox170.Name = "TextBox170"
        TextBox170.Size = New System.Drawing.Size(35, THW_SPOINT)
        TextBox170.TabIndex = 181
        TextBox170.Text = "10"
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.Location = New System.Drawing.Point(6, THW_SAVE)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(25, THW_QTH)
        Label53.TabIndex = 180
        Label53.Text = "Left"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(466, 131)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(83, THW_QTH)
        Label24.TabIndex = 322
        Label24.Text = "RemarksFrre用"
        '
        'TextBox121
        '
        TextBox121.Location = New System.Drawing.Point(481, 146)
        TextBox121.Name = "TextBox121"
        TextBox121.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        TextBox121.TabIndex = 321
        TextBox121.Text = "Rem 3"
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label49.Location = New System.Drawing.Point(127, 194)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(THW_GetPTTONOFF, THW_QTH)
        Label49.TabIndex = 318
        Label49.Text = "発行済みＱＳＬｐ確認用"
        '
        'Label100
        '
        Label100.AutoSize = True
        Label100.Location = New System.Drawing.Point(THW_GetDUP, 149)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(65, THW_QTH)
        Label100.TabIndex = 316
        Label100.Text = "2013/01/23"
        '
        'Label80
        '
        Label80.AutoSize = True
        Label80.Location = New System.Drawing.Point(312, 222)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(THW_Get_MY, THW_QTH)
        Label80.TabIndex = 312
        Label80.Text = "予備 QRA用（必要）"
        '
        'TextBox115
        '
        TextBox115.Location = New System.Drawing.Point(5, 168)
        TextBox115.Name = "TextBox115"
        TextBox115.Size = New System.Drawing.Size(40, THW_SPOINT)
        TextBox115.TabIndex = 311
        '
        'Label79
        '
        Label79.AutoSize = True
        Label79.Location = New System.Drawing.Point(315, 197)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(THW_Get_HIS, THW_QTH)
        Label79.TabIndex = 310
        Label79.Text = "予備 QTH用（必要）"
        '
        'Label78
        '
        Label78.AutoSize = True
        Label78.Location = New System.Drawing.Point(7, 153)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(67, THW_QTH)
        Label78.TabIndex = 309
        Label78.Text = "jarl.com Ch?"
        '
        'Label77
        '
        Label77.AutoSize = True
        Label77.Location = New System.Drawing.Point(376, 151)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(46, THW_QTH)
        Label77.TabIndex = 308
        Label77.Text = "Remak2"
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.Location = New System.Drawing.Point(376, 126)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(43, THW_QTH)
        Label76.TabIndex = 307
        Label76.Text = "Rimak1"
        '
        'TextBox113
        '
        TextBox113.Location = New System.Drawing.Point(423, 171)
        TextBox113.Name = "TextBox113"
        TextBox113.Size = New System.Drawing.Size(40, THW_SPOINT)
        TextBox113.TabIndex = 306
        '
        'TextBox111
        '
        TextBox111.Location = New System.Drawing.Point(424, 148)
        TextBox111.Name = "TextBox111"
        TextBox111.Size = New System.Drawing.Size(40, THW_SPOINT)
        TextBox111.TabIndex = 305
        TextBox111.Text = "Rem 2"
        '
        'Label75
        '
        Label75.AutoSize = True
        Label75.Location = New System.Drawing.Point(358, 174)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(59, THW_QTH)
        Label75.TabIndex = 304
        Label75.Text = "DX-8JA-0"
        '
        'TextBox109
        '
        TextBox109.Location = New System.Drawing.Point(424, THW_GetPTTON)
        TextBox109.Name = "TextBox109"
        TextBox109.Size = New System.Drawing.Size(40, THW_SPOINT)
        TextBox109.TabIndex = 302
        TextBox109.Text = "Rem 1"
        '
        'TextBox107
        '
        TextBox107.Location = New System.Drawing.Point(424, 75)
        TextBox107.Name = "TextBox107"
        TextBox107.Size = New System.Drawing.Size(40, THW_SPOINT)
        TextBox107.TabIndex = 301
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Location = New System.Drawing.Point(373, THW_Get_PORTABLE)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(81, THW_QTH)
        Label74.TabIndex = 300
        Label74.Text = "UrQTH-Text12"
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Location = New System.Drawing.Point(377, 78)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(41, THW_QTH)
        Label73.TabIndex = 299
        Label73.Text = "UrQRA"
        '
        'Label60
        '
        Label60.AutoSize = True
        Label60.Location = New System.Drawing.Point(381, 57)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(38, THW_QTH)
        Label60.TabIndex = 298
        Label60.Text = "UrQSL"
        '
        'TextBox105
        '
        TextBox105.Location = New System.Drawing.Point(424, 53)
        TextBox105.Name = "TextBox105"
        TextBox105.Size = New System.Drawing.Size(40, THW_SPOINT)
        TextBox105.TabIndex = 297
        '
        'TextBox103
        '
        TextBox103.Location = New System.Drawing.Point(424, 32)
        TextBox103.Name = "TextBox103"
        TextBox103.Size = New System.Drawing.Size(39, THW_SPOINT)
        TextBox103.TabIndex = 296
        '
        'TextBox101
        '
        TextBox101.Location = New System.Drawing.Point(424, THW_QTH)
        TextBox101.Name = "TextBox101"
        TextBox101.Size = New System.Drawing.Size(39, THW_SPOINT)
        TextBox101.TabIndex = 295
        '
        'Label59
        '
        Label59.AutoSize = True
        Label59.Location = New System.Drawing.Point(380, 35)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(37, THW_QTH)
        Label59.TabIndex = 294
        Label59.Text = "UrGL#"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(342, THW_QTH)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(75, THW_QTH)
        Label55.TabIndex = 293
        Label55.Text = "UrJCC/JCG#"
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(438, 272)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(25, THW_QTH)
        Label43.TabIndex = 289
        Label43.Text = "GL#"
        '
        'TextBox124
        '
        TextBox124.Location = New System.Drawing.Point(476, 269)
        TextBox124.Name = "TextBox124"
        TextBox124.Size = New System.Drawing.Size(91, THW_SPOINT)
        TextBox124.TabIndex = 287
        TextBox124.Text = "GL:"
        '
        'TextBox122
        '
        TextBox122.Location = New System.Drawing.Point(476, 244)
        TextBox122.Name = "TextBox122"
        TextBox122.Size = New System.Drawing.Size(91, THW_SPOINT)
        TextBox122.TabIndex = 286
        TextBox122.Text = "QSLp#"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(438, 247)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(32, THW_QTH)
        Label40.TabIndex = 279
        Label40.Text = "QSL#"
        '
        'TextBox123
        '
        TextBox123.Location = New System.Drawing.Point(573, 244)
        TextBox123.Name = "TextBox123"
        TextBox123.Size = New System.Drawing.Size(42, THW_SPOINT)
        TextBox123.TabIndex = 278
        TextBox123.Text = "999"
        '
        'PictureBox43
        '
        PictureBox43.BackColor = System.Drawing.SystemColors.Control
        PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox43.Location = New System.Drawing.Point(504, 71)
        PictureBox43.Name = "PictureBox43"
        PictureBox43.Size = New System.Drawing.Size(25, 34)
        PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox43.TabIndex = 272
        PictureBox43.TabStop = False
        '
        'PictureBox41
        '
        PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox41.Location = New System.Drawing.Point(472, 71)
        PictureBox41.Name = "PictureBox41"
        PictureBox41.Size = New System.Drawing.Size(26, 33)
        PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox41.TabIndex = 271
        PictureBox41.TabStop = False
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(4, 241)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(91, THW_QTH)
        Label6.TabIndex = 207
        Label6.Text = "Hamlogデータ長さ"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(7, 192)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(THW_Get_FREQ, THW_QTH)
        Label5.TabIndex = 206
        Label5.Text = "Hamlogデータコマンド"
        '
        'TextBox128
        '
        TextBox128.Location = New System.Drawing.Point(0, 260)
        TextBox128.Name = "TextBox128"
        TextBox128.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        TextBox128.TabIndex = 205
        '
        'TextBox127
        '
        TextBox127.Location = New System.Drawing.Point(7, 210)
        TextBox127.Name = "TextBox127"
        TextBox127.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        TextBox127.TabIndex = 204
        '
        'TextBox3
        '
        TextBox3.Location = New System.Drawing.Point(425, 193)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(95, THW_SPOINT)
        TextBox3.TabIndex = 203
        '
        'TextBox49
        '
        TextBox49.Location = New System.Drawing.Point(419, 219)
        TextBox49.Name = "TextBox49"
        TextBox49.Size = New System.Drawing.Size(THW_Get_PORTABLE, THW_SPOINT)
        TextBox49.TabIndex = 202
        '
        'PictureBox9
        '
        PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox9.Location = New System.Drawing.Point(544, 68)
        PictureBox9.Name = "PictureBox9"
        PictureBox9.Size = New System.Drawing.Size(58, 55)
        PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox9.TabIndex = 201
        PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox8.Location = New System.Drawing.Point(534, THW_REMARKS1)
        PictureBox8.Name = "PictureBox8"
        PictureBox8.Size = New System.Drawing.Size(54, 53)
        PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox8.TabIndex = 200
        PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox7.Location = New System.Drawing.Point(472, THW_QTH)
        PictureBox7.Name = "PictureBox7"
        PictureBox7.Size = New System.Drawing.Size(56, 53)
        PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox7.TabIndex = 199
        PictureBox7.TabStop = False
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Location = New System.Drawing.Point(240, THW_ALL)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(83, THW_QTH)
        Label69.TabIndex = 186
        Label69.Text = "Hamlogデータ用"
        '
        'Label64
        '
        Label64.AutoSize = True
        Label64.Location = New System.Drawing.Point(THW_Get_DX, THW_Get_NAME)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(WM_COPYDATA, THW_QTH)
        Label64.TabIndex = 183
        Label64.Text = "Mailアドレス用"
        '
        'TextBox18
        '
        TextBox18.Location = New System.Drawing.Point(THW_Get_ALL, 126)
        TextBox18.Name = "TextBox18"
        TextBox18.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        TextBox18.TabIndex = 181
        '
        'GroupBox18
        '
        GroupBox18.Controls.Add(Conf_TextBox10)
        GroupBox18.Controls.Add(Conf_TextBox9)
        GroupBox18.Controls.Add(Conf_TextBox8)
        GroupBox18.Controls.Add(Conf_TextBox7)
        GroupBox18.Controls.Add(Conf_TextBox6)
        GroupBox18.Controls.Add(Conf_TextBox5)
        GroupBox18.Controls.Add(Conf_TextBox4)
        GroupBox18.Controls.Add(Conf_TextBox3)
        GroupBox18.Controls.Add(Conf_TextBox2)
        GroupBox18.Controls.Add(Conf_TextBox1)
        GroupBox18.Location = New System.Drawing.Point(1168, 7)
        GroupBox18.Name = "GroupBox18"
        GroupBox18.Size = New System.Drawing.Size(39, 217)
        GroupBox18.TabIndex = 192
        GroupBox18.TabStop = False
        GroupBox18.Text = "Confirming"
        GroupBox18.Visible = False
        '
        'Conf_TextBox10
        '
        Conf_TextBox10.Location = New System.Drawing.Point(8, 190)
        Conf_TextBox10.Name = "Conf_TextBox10"
        Conf_TextBox10.Size = New System.Drawing.Size(25, THW_SPOINT)
        Conf_TextBox10.TabIndex = 9
        '
        'Conf_TextBox9
        '
        Conf_TextBox9.Location = New System.Drawing.Point(8, 170)
        Conf_TextBox9.Name = "Conf_TextBox9"
        Conf_TextBox9.Size = New System.Drawing.Size(27, THW_SPOINT)
        Conf_TextBox9.TabIndex = 8
        Conf_TextBox9.Text = "Black"
        '
        'Conf_TextBox8
        '
        Conf_TextBox8.Location = New System.Drawing.Point(8, 149)
        Conf_TextBox8.Name = "Conf_TextBox8"
        Conf_TextBox8.Size = New System.Drawing.Size(25, THW_SPOINT)
        Conf_TextBox8.TabIndex = 7
        Conf_TextBox8.Text = "Yellow"
        '
        'Conf_TextBox7
        '
        Conf_TextBox7.Location = New System.Drawing.Point(8, 132)
        Conf_TextBox7.Name = "Conf_TextBox7"
        Conf_TextBox7.Size = New System.Drawing.Size(25, THW_SPOINT)
        Conf_TextBox7.TabIndex = 6
        Conf_TextBox7.Text = "Bold"
        '
        'Conf_TextBox6
        '
        Conf_TextBox6.Location = New System.Drawing.Point(8, THW_Get_REMARKS1)
        Conf_TextBox6.Name = "Conf_TextBox6"
        Conf_TextBox6.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Conf_TextBox6.TabIndex = 5
        Conf_TextBox6.Text = "False"
        '
        'Conf_TextBox5
        '
        Conf_TextBox5.Location = New System.Drawing.Point(7, 94)
        Conf_TextBox5.Name = "Conf_TextBox5"
        Conf_TextBox5.Size = New System.Drawing.Size(25, THW_SPOINT)
        Conf_TextBox5.TabIndex = 4
        Conf_TextBox5.Text = "False"
        '
        'Conf_TextBox4
        '
        Conf_TextBox4.Location = New System.Drawing.Point(7, 73)
        Conf_TextBox4.Name = "Conf_TextBox4"
        Conf_TextBox4.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Conf_TextBox4.TabIndex = 3
        Conf_TextBox4.Text = "True"
        '
        'Conf_TextBox3
        '
        Conf_TextBox3.Location = New System.Drawing.Point(7, 55)
        Conf_TextBox3.Name = "Conf_TextBox3"
        Conf_TextBox3.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Conf_TextBox3.TabIndex = 2
        Conf_TextBox3.Text = "Red"
        '
        'Conf_TextBox2
        '
        Conf_TextBox2.Location = New System.Drawing.Point(7, 34)
        Conf_TextBox2.Name = "Conf_TextBox2"
        Conf_TextBox2.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Conf_TextBox2.TabIndex = 1
        Conf_TextBox2.Text = "18"
        '
        'Conf_TextBox1
        '
        Conf_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS1)
        Conf_TextBox1.Name = "Conf_TextBox1"
        Conf_TextBox1.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Conf_TextBox1.TabIndex = 0
        Conf_TextBox1.Text = "Microsoft Sans Serif"
        '
        'GroupBox19
        '
        GroupBox19.Controls.Add(My_TextBox1)
        GroupBox19.Controls.Add(My_TextBox2)
        GroupBox19.Controls.Add(My_TextBox3)
        GroupBox19.Controls.Add(My_TextBox4)
        GroupBox19.Controls.Add(My_TextBox5)
        GroupBox19.Controls.Add(My_TextBox6)
        GroupBox19.Controls.Add(My_TextBox7)
        GroupBox19.Controls.Add(My_TextBox8)
        GroupBox19.Controls.Add(My_TextBox9)
        GroupBox19.Controls.Add(My_TextBox10)
        GroupBox19.Location = New System.Drawing.Point(1125, 5)
        GroupBox19.Name = "GroupBox19"
        GroupBox19.Size = New System.Drawing.Size(37, 222)
        GroupBox19.TabIndex = 193
        GroupBox19.TabStop = False
        GroupBox19.Text = "MyCALL"
        GroupBox19.Visible = False
        '
        'My_TextBox1
        '
        My_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        My_TextBox1.Name = "My_TextBox1"
        My_TextBox1.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox1.TabIndex = 9
        My_TextBox1.Text = "Microsoft Sans Serif"
        '
        'My_TextBox2
        '
        My_TextBox2.Location = New System.Drawing.Point(6, 34)
        My_TextBox2.Name = "My_TextBox2"
        My_TextBox2.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox2.TabIndex = 8
        My_TextBox2.Text = "36"
        '
        'My_TextBox3
        '
        My_TextBox3.Location = New System.Drawing.Point(6, 51)
        My_TextBox3.Name = "My_TextBox3"
        My_TextBox3.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox3.TabIndex = 7
        My_TextBox3.Text = "Red"
        '
        'My_TextBox4
        '
        My_TextBox4.Location = New System.Drawing.Point(6, 72)
        My_TextBox4.Name = "My_TextBox4"
        My_TextBox4.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox4.TabIndex = 6
        My_TextBox4.Text = "True"
        '
        'My_TextBox5
        '
        My_TextBox5.Location = New System.Drawing.Point(6, 92)
        My_TextBox5.Name = "My_TextBox5"
        My_TextBox5.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox5.TabIndex = 5
        My_TextBox5.Text = "False"
        '
        'My_TextBox6
        '
        My_TextBox6.Location = New System.Drawing.Point(6, THW_Get_ALL)
        My_TextBox6.Name = "My_TextBox6"
        My_TextBox6.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox6.TabIndex = 4
        My_TextBox6.Text = "False"
        '
        'My_TextBox7
        '
        My_TextBox7.Location = New System.Drawing.Point(6, 134)
        My_TextBox7.Name = "My_TextBox7"
        My_TextBox7.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox7.TabIndex = 3
        My_TextBox7.Text = "Bold"
        '
        'My_TextBox8
        '
        My_TextBox8.Location = New System.Drawing.Point(6, 155)
        My_TextBox8.Name = "My_TextBox8"
        My_TextBox8.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox8.TabIndex = 2
        My_TextBox8.Text = "Yellow"
        '
        'My_TextBox9
        '
        My_TextBox9.Location = New System.Drawing.Point(6, 173)
        My_TextBox9.Name = "My_TextBox9"
        My_TextBox9.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox9.TabIndex = 1
        My_TextBox9.Text = "Black"
        '
        'My_TextBox10
        '
        My_TextBox10.Location = New System.Drawing.Point(6, 192)
        My_TextBox10.Name = "My_TextBox10"
        My_TextBox10.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        My_TextBox10.TabIndex = 0
        '
        'GroupBox20
        '
        GroupBox20.Controls.Add(Ur_TextBox1)
        GroupBox20.Controls.Add(Ur_TextBox2)
        GroupBox20.Controls.Add(Ur_TextBox3)
        GroupBox20.Controls.Add(Ur_TextBox4)
        GroupBox20.Controls.Add(Ur_TextBox5)
        GroupBox20.Controls.Add(Ur_TextBox6)
        GroupBox20.Controls.Add(Ur_TextBox7)
        GroupBox20.Controls.Add(Ur_TextBox8)
        GroupBox20.Controls.Add(Ur_TextBox9)
        GroupBox20.Controls.Add(Ur_TextBox10)
        GroupBox20.Location = New System.Drawing.Point(1074, 7)
        GroupBox20.Name = "GroupBox20"
        GroupBox20.Size = New System.Drawing.Size(45, 220)
        GroupBox20.TabIndex = 194
        GroupBox20.TabStop = False
        GroupBox20.Text = "UrCALL"
        GroupBox20.Visible = False
        '
        'Ur_TextBox1
        '
        Ur_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS1)
        Ur_TextBox1.Name = "Ur_TextBox1"
        Ur_TextBox1.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox1.TabIndex = 9
        Ur_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Ur_TextBox2
        '
        Ur_TextBox2.Location = New System.Drawing.Point(6, 32)
        Ur_TextBox2.Name = "Ur_TextBox2"
        Ur_TextBox2.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox2.TabIndex = 8
        Ur_TextBox2.Text = "12"
        '
        'Ur_TextBox3
        '
        Ur_TextBox3.Location = New System.Drawing.Point(6, 54)
        Ur_TextBox3.Name = "Ur_TextBox3"
        Ur_TextBox3.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox3.TabIndex = 7
        Ur_TextBox3.Text = "Red"
        '
        'Ur_TextBox4
        '
        Ur_TextBox4.Location = New System.Drawing.Point(6, 71)
        Ur_TextBox4.Name = "Ur_TextBox4"
        Ur_TextBox4.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox4.TabIndex = 6
        Ur_TextBox4.Text = "True"
        '
        'Ur_TextBox5
        '
        Ur_TextBox5.Location = New System.Drawing.Point(6, 90)
        Ur_TextBox5.Name = "Ur_TextBox5"
        Ur_TextBox5.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox5.TabIndex = 5
        Ur_TextBox5.Text = "False"
        '
        'Ur_TextBox6
        '
        Ur_TextBox6.Location = New System.Drawing.Point(6, THW_Get_REMARKS1)
        Ur_TextBox6.Name = "Ur_TextBox6"
        Ur_TextBox6.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox6.TabIndex = 4
        Ur_TextBox6.Text = "False"
        '
        'Ur_TextBox7
        '
        Ur_TextBox7.Location = New System.Drawing.Point(6, 132)
        Ur_TextBox7.Name = "Ur_TextBox7"
        Ur_TextBox7.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox7.TabIndex = 3
        Ur_TextBox7.Text = "Bold"
        '
        'Ur_TextBox8
        '
        Ur_TextBox8.Location = New System.Drawing.Point(6, 152)
        Ur_TextBox8.Name = "Ur_TextBox8"
        Ur_TextBox8.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox8.TabIndex = 2
        Ur_TextBox8.Text = "Yellow"
        '
        'Ur_TextBox9
        '
        Ur_TextBox9.Location = New System.Drawing.Point(6, 170)
        Ur_TextBox9.Name = "Ur_TextBox9"
        Ur_TextBox9.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox9.TabIndex = 1
        Ur_TextBox9.Text = "Black"
        '
        'Ur_TextBox10
        '
        Ur_TextBox10.Location = New System.Drawing.Point(6, 191)
        Ur_TextBox10.Name = "Ur_TextBox10"
        Ur_TextBox10.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Ur_TextBox10.TabIndex = 0
        '
        'GroupBox22
        '
        GroupBox22.Controls.Add(ALL_TextBox1)
        GroupBox22.Controls.Add(ALL_TextBox2)
        GroupBox22.Controls.Add(ALL_TextBox3)
        GroupBox22.Controls.Add(ALL_TextBox4)
        GroupBox22.Controls.Add(ALL_TextBox5)
        GroupBox22.Controls.Add(ALL_TextBox6)
        GroupBox22.Controls.Add(ALL_TextBox7)
        GroupBox22.Controls.Add(ALL_TextBox8)
        GroupBox22.Controls.Add(ALL_TextBox9)
        GroupBox22.Controls.Add(ALL_TextBox10)
        GroupBox22.Location = New System.Drawing.Point(1034, THW_QTH)
        GroupBox22.Name = "GroupBox22"
        GroupBox22.Size = New System.Drawing.Size(34, 216)
        GroupBox22.TabIndex = 229
        GroupBox22.TabStop = False
        GroupBox22.Text = "ALL Text"
        GroupBox22.Visible = False
        '
        'ALL_TextBox1
        '
        ALL_TextBox1.Location = New System.Drawing.Point(6, THW_QTH)
        ALL_TextBox1.Name = "ALL_TextBox1"
        ALL_TextBox1.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox1.TabIndex = 9
        ALL_TextBox1.Text = "Microsoft Sans Serif"
        '
        'ALL_TextBox2
        '
        ALL_TextBox2.Location = New System.Drawing.Point(6, 31)
        ALL_TextBox2.Name = "ALL_TextBox2"
        ALL_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox2.TabIndex = 8
        ALL_TextBox2.Text = "12"
        '
        'ALL_TextBox3
        '
        ALL_TextBox3.Location = New System.Drawing.Point(6, 49)
        ALL_TextBox3.Name = "ALL_TextBox3"
        ALL_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox3.TabIndex = 7
        ALL_TextBox3.Text = "Red"
        '
        'ALL_TextBox4
        '
        ALL_TextBox4.Location = New System.Drawing.Point(6, 68)
        ALL_TextBox4.Name = "ALL_TextBox4"
        ALL_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox4.TabIndex = 6
        ALL_TextBox4.Text = "True"
        '
        'ALL_TextBox5
        '
        ALL_TextBox5.Location = New System.Drawing.Point(6, 87)
        ALL_TextBox5.Name = "ALL_TextBox5"
        ALL_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox5.TabIndex = 5
        ALL_TextBox5.Text = "False"
        '
        'ALL_TextBox6
        '
        ALL_TextBox6.Location = New System.Drawing.Point(6, THW_Get_GL)
        ALL_TextBox6.Name = "ALL_TextBox6"
        ALL_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox6.TabIndex = 4
        ALL_TextBox6.Text = "False"
        '
        'ALL_TextBox7
        '
        ALL_TextBox7.Location = New System.Drawing.Point(6, 127)
        ALL_TextBox7.Name = "ALL_TextBox7"
        ALL_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox7.TabIndex = 3
        ALL_TextBox7.Text = "Bold"
        '
        'ALL_TextBox8
        '
        ALL_TextBox8.Location = New System.Drawing.Point(6, 147)
        ALL_TextBox8.Name = "ALL_TextBox8"
        ALL_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox8.TabIndex = 2
        ALL_TextBox8.Text = "Yellow"
        '
        'ALL_TextBox9
        '
        ALL_TextBox9.Location = New System.Drawing.Point(6, 166)
        ALL_TextBox9.Name = "ALL_TextBox9"
        ALL_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox9.TabIndex = 1
        ALL_TextBox9.Text = "Black"
        '
        'ALL_TextBox10
        '
        ALL_TextBox10.Location = New System.Drawing.Point(6, 188)
        ALL_TextBox10.Name = "ALL_TextBox10"
        ALL_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        ALL_TextBox10.TabIndex = 0
        '
        'PictureBox1
        '
        PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PictureBox1.Location = New System.Drawing.Point(0, 0)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(583, 397)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 230
        PictureBox1.TabStop = False
        '
        'PictureBox37
        '
        PictureBox37.BackColor = System.Drawing.Color.Transparent
        PictureBox37.Location = New System.Drawing.Point(440, 212)
        PictureBox37.Name = "PictureBox37"
        PictureBox37.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox37.TabIndex = 264
        PictureBox37.TabStop = False
        '
        'PictureBox36
        '
        PictureBox36.BackColor = System.Drawing.Color.Transparent
        PictureBox36.Location = New System.Drawing.Point(354, 210)
        PictureBox36.Name = "PictureBox36"
        PictureBox36.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox36.TabIndex = 263
        PictureBox36.TabStop = False
        '
        'PictureBox35
        '
        PictureBox35.BackColor = System.Drawing.Color.Transparent
        PictureBox35.Location = New System.Drawing.Point(440, 187)
        PictureBox35.Name = "PictureBox35"
        PictureBox35.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox35.TabIndex = 262
        PictureBox35.TabStop = False
        '
        'PictureBox34
        '
        PictureBox34.BackColor = System.Drawing.Color.Transparent
        PictureBox34.Location = New System.Drawing.Point(354, 186)
        PictureBox34.Name = "PictureBox34"
        PictureBox34.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox34.TabIndex = 261
        PictureBox34.TabStop = False
        '
        'PictureBox32
        '
        PictureBox32.BackColor = System.Drawing.Color.Transparent
        PictureBox32.Location = New System.Drawing.Point(483, 77)
        PictureBox32.Name = "PictureBox32"
        PictureBox32.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox32.TabIndex = 259
        PictureBox32.TabStop = False
        PictureBox32.Visible = False
        '
        'PictureBox29
        '
        PictureBox29.BackColor = System.Drawing.Color.Transparent
        PictureBox29.Location = New System.Drawing.Point(THW_Get_TIME, 318)
        PictureBox29.Name = "PictureBox29"
        PictureBox29.Size = New System.Drawing.Size(166, 60)
        PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox29.TabIndex = 256
        PictureBox29.TabStop = False
        PictureBox29.Visible = False
        '
        'PictureBox31
        '
        PictureBox31.BackColor = System.Drawing.Color.Transparent
        PictureBox31.Location = New System.Drawing.Point(444, 160)
        PictureBox31.Name = "PictureBox31"
        PictureBox31.Size = New System.Drawing.Size(34, THW_TEISEI)
        PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox31.TabIndex = 258
        PictureBox31.TabStop = False
        '
        'PictureBox30
        '
        PictureBox30.BackColor = System.Drawing.Color.Transparent
        PictureBox30.Location = New System.Drawing.Point(354, 161)
        PictureBox30.Name = "PictureBox30"
        PictureBox30.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox30.TabIndex = 257
        PictureBox30.TabStop = False
        '
        'PictureBox28
        '
        PictureBox28.BackColor = System.Drawing.Color.Transparent
        PictureBox28.Location = New System.Drawing.Point(THW_SPOINT, 319)
        PictureBox28.Name = "PictureBox28"
        PictureBox28.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox28.TabIndex = 255
        PictureBox28.TabStop = False
        PictureBox28.Visible = False
        '
        'PictureBox27
        '
        PictureBox27.BackColor = System.Drawing.Color.Transparent
        PictureBox27.Location = New System.Drawing.Point(THW_Get_TIME, 293)
        PictureBox27.Name = "PictureBox27"
        PictureBox27.Size = New System.Drawing.Size(166, THW_TEISEI)
        PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox27.TabIndex = 254
        PictureBox27.TabStop = False
        PictureBox27.Visible = False
        '
        'PictureBox26
        '
        PictureBox26.BackColor = System.Drawing.Color.Transparent
        PictureBox26.Location = New System.Drawing.Point(16, 293)
        PictureBox26.Name = "PictureBox26"
        PictureBox26.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox26.TabIndex = 253
        PictureBox26.TabStop = False
        PictureBox26.Visible = False
        '
        'PictureBox25
        '
        PictureBox25.BackColor = System.Drawing.Color.Transparent
        PictureBox25.Location = New System.Drawing.Point(THW_Get_FREQ, 264)
        PictureBox25.Name = "PictureBox25"
        PictureBox25.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox25.TabIndex = 252
        PictureBox25.TabStop = False
        PictureBox25.Visible = False
        '
        'PictureBox24
        '
        PictureBox24.BackColor = System.Drawing.Color.Transparent
        PictureBox24.Location = New System.Drawing.Point(THW_TEISEI, 262)
        PictureBox24.Name = "PictureBox24"
        PictureBox24.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox24.TabIndex = 251
        PictureBox24.TabStop = False
        PictureBox24.Visible = False
        '
        'PictureBox23
        '
        PictureBox23.BackColor = System.Drawing.Color.Transparent
        PictureBox23.Location = New System.Drawing.Point(THW_Get_FREQ, 229)
        PictureBox23.Name = "PictureBox23"
        PictureBox23.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox23.TabIndex = 250
        PictureBox23.TabStop = False
        '
        'PictureBox22
        '
        PictureBox22.BackColor = System.Drawing.Color.Transparent
        PictureBox22.Location = New System.Drawing.Point(THW_TEISEI, 227)
        PictureBox22.Name = "PictureBox22"
        PictureBox22.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox22.TabIndex = 249
        PictureBox22.TabStop = False
        '
        'PictureBox17
        '
        PictureBox17.BackColor = System.Drawing.Color.Transparent
        PictureBox17.Location = New System.Drawing.Point(THW_Get_FREQ, 151)
        PictureBox17.Name = "PictureBox17"
        PictureBox17.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox17.TabIndex = 244
        PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        PictureBox16.BackColor = System.Drawing.Color.Transparent
        PictureBox16.Location = New System.Drawing.Point(THW_TEISEI, 151)
        PictureBox16.Name = "PictureBox16"
        PictureBox16.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox16.TabIndex = 243
        PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        PictureBox15.BackColor = System.Drawing.Color.Transparent
        PictureBox15.Location = New System.Drawing.Point(THW_Get_FREQ, 125)
        PictureBox15.Name = "PictureBox15"
        PictureBox15.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox15.TabIndex = 242
        PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        PictureBox14.BackColor = System.Drawing.Color.Transparent
        PictureBox14.Location = New System.Drawing.Point(THW_TEISEI, 125)
        PictureBox14.Name = "PictureBox14"
        PictureBox14.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox14.TabIndex = 241
        PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        PictureBox13.BackColor = System.Drawing.Color.Transparent
        PictureBox13.Location = New System.Drawing.Point(THW_Get_FREQ, 99)
        PictureBox13.Name = "PictureBox13"
        PictureBox13.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox13.TabIndex = 240
        PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        PictureBox12.BackColor = System.Drawing.Color.Transparent
        PictureBox12.Location = New System.Drawing.Point(THW_PTTON, THW_Get_CALL)
        PictureBox12.Name = "PictureBox12"
        PictureBox12.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox12.TabIndex = 239
        PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        PictureBox11.BackColor = System.Drawing.Color.Transparent
        PictureBox11.Location = New System.Drawing.Point(THW_Get_FREQ, 73)
        PictureBox11.Name = "PictureBox11"
        PictureBox11.Size = New System.Drawing.Size(96, THW_TEISEI)
        PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox11.TabIndex = 238
        PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        PictureBox10.BackColor = System.Drawing.Color.Transparent
        PictureBox10.Location = New System.Drawing.Point(THW_TEISEI, 73)
        PictureBox10.Name = "PictureBox10"
        PictureBox10.Size = New System.Drawing.Size(80, THW_TEISEI)
        PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox10.TabIndex = 237
        PictureBox10.TabStop = False
        '
        'PictureBox6
        '
        PictureBox6.BackColor = System.Drawing.Color.Transparent
        PictureBox6.Location = New System.Drawing.Point(THW_SPOINT, 43)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New System.Drawing.Size(182, THW_PTTOFF)
        PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox6.TabIndex = 236
        PictureBox6.TabStop = False
        '
        'PictureBox4
        '
        PictureBox4.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
