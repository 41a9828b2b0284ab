Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports TKMP


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------
    'MouseHover ON / OFF

    Private Sub CheckBox64_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox64.CheckedChanged
        ' Switches hover help to Japanese: ToolTip1 carries the Japanese text and ToolTip2 is
        ' turned off. The body runs only when CheckBox64 becomes checked; clearing the box does
        ' nothing here. It can run many times, since each SetToolTip
        ' call replaces that control's earlier text rather than adding another.
        If Not CheckBox64.Checked Then Exit Sub
        ' The help mode is switched first and the tip texts are set after that. A tip call that
        ' fails therefore does not undo the switch to Japanese help.
        Try
            ' Clearing a box that was checked raises its own CheckedChanged event, so CheckBox63's
            ' handler runs before the rest of this one. Setting it when it is already False raises
            ' nothing.
            CheckBox63.Checked = False
            ' The black colour is set whether or not CheckBox63's handler ran, so that box always
            ' ends up unmarked.
            CheckBox63.ForeColor = Color.Black
            ' Active lets ToolTip1 show its texts on hover, and IsBalloon draws them as
            ' speech-balloon shapes.
            ToolTip1.Active = True
            ToolTip1.IsBalloon = True

            ' Red marks the selected help mode; the other two boxes are set back to black.
            CheckBox64.ForeColor = Color.Red

            ' ToolTip2 is disabled so that only ToolTip1 shows tips while this mode is on.
            ToolTip2.Active = False
            ' Turning balloon style off has no visible effect while ToolTip2 is inactive.
            ToolTip2.IsBalloon = False

            ' Like CheckBox63 above, clearing this box raises CheckBox65's CheckedChanged only if
            ' it was checked.
            CheckBox65.Checked = False
            CheckBox65.ForeColor = Color.Black

            '//ツール チップが表示される時間をToolTipコンポーネントの
            ToolTip1.AutomaticDelay = 3000
            '//ToolTipが表示される間隔をToolTipコンポーネントの
            ToolTip1.InitialDelay = THW_Get_CALL
            ' AutomaticDelay must be set before InitialDelay and ReshowDelay, because setting it
            ' overwrites both. With 3000 it sets AutoPopDelay to 30000 ms, InitialDelay to 3000
            ' and ReshowDelay to 600. The next two assignments then replace InitialDelay with
            ' THW_Get_CALL and ReshowDelay with 500, and AutoPopDelay stays at 30000. THW_Get_CALL
            ' is converted implicitly under Option Strict Off. A value that cannot convert to
            ' Integer, or a negative one, throws, and the Catch handles it before any tip text is
            ' set.
            ToolTip1.ReshowDelay = 500
            '//ボタンにToolTip1というToolTipを設定する
            ToolTip1.SetToolTip(Button1, "Hamlog をテスト起動")
            ' From here on, each call gives one control its Japanese hover text. The tips only
            ' show while ToolTip1 is active.
            ToolTip1.SetToolTip(Button2, "メール発行済みの保存されたQSLp画像を全部削除")
            ' Each control holds one text per ToolTip, and controls not named in these calls keep
            ' whatever ToolTip1 text they already had.
            ToolTip1.SetToolTip(Button3, "FTPアップされた全てのQSLpの確認")
            ToolTip1.SetToolTip(Button5, "保存しておいた QSLp の種類を変更")
            ToolTip1.SetToolTip(Button6, "現在作成の QSLp を名前を付けて保存")
            ToolTip1.SetToolTip(Button7, "発行済みのQSLpを閲覧")
            ToolTip1.SetToolTip(Button8, "左のTextBoxのフォント 変更")
            ToolTip1.SetToolTip(Button10, "メール添付用の書込み窓 消去")
            ToolTip1.SetToolTip(Button11, "メール添付用の書込み窓 消去")
            ToolTip1.SetToolTip(Button12, "Hamlog EXEファイル 検索")
            ToolTip1.SetToolTip(Button13, "メール設定 確定")
            ToolTip1.SetToolTip(My_Button1, "MyCALL フォント変更")
            ToolTip1.SetToolTip(Button15, "UrCALL フォント変更")
            ToolTip1.SetToolTip(Button16, "Confirming フォント変更")
            ToolTip1.SetToolTip(Button17, "UrCALL バックフォント色変更")
            ToolTip1.SetToolTip(My_Button2, "MyCALL バックフォント色変更")
            ToolTip1.SetToolTip(Button19, "メール添付用の書込み窓の消去")
            ToolTip1.SetToolTip(Button20, "メール添付用の書込み窓の消去")
            ToolTip1.SetToolTip(Button21, "保存したQSLp 全部削除")
            ToolTip1.SetToolTip(Button22, "記入されてる メールアドレス 消去")
            ' Buttons 23 and 28 here, and 50 and 51 below, are the buttons HamData2 disables and
            ' greys after a Hamlog import.
            ToolTip1.SetToolTip(Button23, "QSO 情報ゲット１")
            ToolTip1.SetToolTip(Button25, "Hamlog QSL枠にQSLp発行のイニシャルを送る")
            ToolTip1.SetToolTip(Button26, "全ての交信情報表示テキスト バック色変更")
            ToolTip1.SetToolTip(Button27, "全ての交信情報表示テキスト 変更")
            ToolTip1.SetToolTip(Button28, "QSO 情報ゲット２")
            ToolTip1.SetToolTip(Button29, "自由テキスト１ バック色変更")
            ToolTip1.SetToolTip(Button30, "自由テキスト１ フォント変更")
            ToolTip1.SetToolTip(Button31, "自由テキスト２ バックフォント色変更")
            ToolTip1.SetToolTip(Button32, "自由テキスト２ フォント変更")
            ToolTip1.SetToolTip(Button33, "コピーした メールアドレス ペースト")
            ToolTip1.SetToolTip(Button35, "Free メッセージ記憶")
            ' Button36's caption ("A" to "D") chooses the date layout HamData2 writes into
            ' TextBox6.
            ToolTip1.SetToolTip(Button36, "年月日の表示形式の変更")
            ToolTip1.SetToolTip(Button37, "QSO Data SET をリセット")
            ToolTip1.SetToolTip(Button42, "交信表示枠 幅 太く")
            ToolTip1.SetToolTip(Button43, "交信表示枠 幅 細く")
            ToolTip1.SetToolTip(Button44, "トップ画面の外枠 帯幅 太く")
            ToolTip1.SetToolTip(Button45, "トップ画面の外枠 帯幅 細く")
            ToolTip1.SetToolTip(Button46, "添付画像１ 外枠の幅 太く")
            ToolTip1.SetToolTip(Button47, "添付画像１ 外枠の幅 細く")
            ToolTip1.SetToolTip(Button48, "添付画像２ 外枠の幅 太く")
            ToolTip1.SetToolTip(Button49, "添付画像２ 外枠の幅 細く")
            ToolTip1.SetToolTip(Button50, "E-Mail で QSLp を発行")
            ToolTip1.SetToolTip(Button51, "FTP UP で QSLp を発行")
            ToolTip1.SetToolTip(Button53, "FTP_MyQSLp 確認")
            ToolTip1.SetToolTip(Button54, "JPG/Bmp 切り替え")
            ToolTip1.SetToolTip(Button55, "Remarks  FontBackColor 変更")
            ToolTip1.SetToolTip(Button56, "Remarks  Font 変更")
            ToolTip1.SetToolTip(Button57, "RIG/ANT Font 変更")
            ToolTip1.SetToolTip(Button58, "QTH/QRA Font 変更")
            ToolTip1.SetToolTip(Button59, "RIG/ANT  FontBackColor 変更")
            ToolTip1.SetToolTip(Button60, "QTH/QRA  FontBackColor 変更")
            ToolTip1.SetToolTip(Button61, "TOP  枠Color 変更")
            ToolTip1.SetToolTip(Button62, "添付画像１ 外枠色")
            ToolTip1.SetToolTip(Button63, "添付画像２ 外枠色")
            ToolTip1.SetToolTip(Button64, "交信情報 枠色")
            ToolTip1.SetToolTip(Button66, "Email アドレス登録")
            ' The check-box tips follow.
            ToolTip1.SetToolTip(CheckBox1, "QSLp 強制発行  ON")
            ToolTip1.SetToolTip(My_CheckBox4, "移動情報添付(自由に変更可)  ON/OFF")
            ToolTip1.SetToolTip(CheckBox3, "添付画像１ 表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox4, "添付画像２ 表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox5, "パスワード表示 ON/OFF")
            ' When CheckBox6 is checked, HamData lower-cases the callsign into TextBox16 and
            ' QSLpEmailStart appends "@jarl.com" to build the recipient.
            ToolTip1.SetToolTip(CheckBox6, "jarl.com メール送信 ON/OFF")
            ToolTip1.SetToolTip(CheckBox7, "JARL 転送枠表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox8, "ALL 交信情報テキスト 縦並びに")
            ToolTip1.SetToolTip(CheckBox9, "ALL 交信情報テキスト 横並びに")
            ' When Rig_CheckBox3 is checked, HamData2 passes the imported QSO to the rig settings
            ' through MusenSetubiTAB.
            ToolTip1.SetToolTip(Rig_CheckBox3, "Hamlog 情報ゲット時 無線設備 周波数に合わせ自動変更")
            ' CheckBox11 makes HamData choose the QTH and message tab pages from the imported
            ' record.
            ToolTip1.SetToolTip(CheckBox11, "Hamlog 情報ゲット時 JA?orDX? を判別して QTH とメールメッセージを自動で変更")
            ToolTip1.SetToolTip(Obi_CheckBox2, "帯２ 表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox13, "QSLpを横向きで作成")
            ToolTip1.SetToolTip(CheckBox14, "QSLpを縦向きで作成")
            ToolTip1.SetToolTip(CheckBox17, "交信情報 枠表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox18, "TOP画像 外枠表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox19, "添付画像１ 外枠表示 ON/OFF")
            ToolTip1.SetToolTip(CheckBox20, "添付画像２ 外枠表示 ON/OFF")
            ToolTip1.SetToolTip(F1_CheckBox1, "自由テキスト１ 表示 ON/OFF")
            ToolTip1.SetToolTip(F2_CheckBox1, "自由テキスト２ 表示 ON/OFF")
            ' CheckBox24 and CheckBox25 decide whether QSLpEmailStart puts the free text, the
            ' message text or both into the mail body.
            ToolTip1.SetToolTip(CheckBox24, "Email 添付メッセージ１ ON/OFF")
            ToolTip1.SetToolTip(CheckBox25, "Email 添付メッセージ２ ON/OFF")
            ToolTip1.SetToolTip(CheckBox28, "QSLp を jpg で送る")
            ToolTip1.SetToolTip(CheckBox29, "QSLp を bmp で送る")
            ' When CheckBox31 is checked, QSLpEmailStart goes through POP3_MAIL before sending by
            ' SMTP.
            ToolTip1.SetToolTip(CheckBox31, "Email 送信時の POP設定 ON/OFF")
            ToolTip1.SetToolTip(Qsl_CheckBox1, "QSLpナンバー添付 ON/OFF")
            ToolTip1.SetToolTip(Rem_CheckBox1, "Remarks 添付(自由に変更可) ON/OFF")
            ToolTip1.SetToolTip(Rig_CheckBox1, "RIG/ANT 添付 ON/OFF")
            ToolTip1.SetToolTip(Qth_CheckBox1, "QTH/QRA 添付 ON/OFF")
            ToolTip1.SetToolTip(GL_CheckBox1, "GL: 添付 ON/OFF")
            ToolTip1.SetToolTip(Jcc_CheckBox1, "JCC/JCG 添付(自由に変更可) ON/OFF")
            ToolTip1.SetToolTip(Obi_CheckBox1, "帯１ 表示 ON/OFF")
            ToolTip1.SetToolTip(My_CheckBox3, "MyCALL 頭に de 添付 ON/OFF")
            ToolTip1.SetToolTip(Conf_CheckBox1, "Confirming 添付(自由に変更可) ON/OFF")
            ToolTip1.SetToolTip(Ur_CheckBox1, "UrCALL 添付 ON/OFF")
            ToolTip1.SetToolTip(My_CheckBox1, "MyCALL 添付 ON/OFF")
            ToolTip1.SetToolTip(Ur_CheckBox3, "UrCALL の頭に To 添付 ON/OFF")
            ' When CheckBox46 is checked, HamData fetches the QSO from the Hamlog window by
            ' WM_COPYDATA; otherwise it pastes from the clipboard.
            ToolTip1.SetToolTip(CheckBox46, "Hamlog 情報ゲット Data IN")
            ToolTip1.SetToolTip(CheckBox47, "Hamlog 情報ゲット Copy & Paste")
            ' CheckBox48 makes SMTP_MAIL call TO_MAIL after the main send.
            ToolTip1.SetToolTip(CheckBox48, "自分宛にもメールを送る(QSLp確認用)")
            ToolTip1.SetToolTip(Qth_CheckBox3, "Hamlog 情報ゲット時 JA?orDX? を判別して QTH とメールメッセージを自動で変更")
            ' SMTP_MAIL reads these three boxes in order, so if several are checked the last one,
            ' low, decides the priority.
            ToolTip1.SetToolTip(CheckBox60, "Email 優先度 高")
            ToolTip1.SetToolTip(CheckBox61, "Email 優先度 中")
            ToolTip1.SetToolTip(CheckBox62, "Email 優先度 低")
            ' The three help-mode boxes get tips too, so the current mode can be read by hovering.
            ToolTip1.SetToolTip(CheckBox63, "マウスポイント位置 操作説明 無し")
            ToolTip1.SetToolTip(CheckBox64, "マウスポイント位置 操作説明 (日本語)")
            ToolTip1.SetToolTip(CheckBox65, "マウスポイント位置 操作説明 (英語)")
            ' HamData copies Remarks1 (TextBox109), Remarks2 (TextBox111) or the free message
            ' (TextBox121) into TextBox15, and the last checked box wins.
            ToolTip1.SetToolTip(Rem_CheckBox3, "Hamlog Remarks1 を添付")
            ToolTip1.SetToolTip(Rem_CheckBox4, "Hamlog Remarks2 を添付")
            ToolTip1.SetToolTip(Rem_CheckBox5, "Free メッセージ添付")
            ToolTip1.SetToolTip(ComboBox1, "Hamlog QSL枠に QSLp発行のイニシャル表示")
            ' The SMTP and POP port texts in ComboBox2 and ComboBox9 are converted to numbers when
            ' mail is sent. Non-numeric text makes that send fail with an error message.
            ToolTip1.SetToolTip(ComboBox2, "SMTP ポート番号")
            ToolTip1.SetToolTip(ComboBox3, "交信情報表示用 枠パターン A/B/C/D/E/F")
            ToolTip1.SetToolTip(ComboBox9, "POP ポート番号")
            ToolTip1.SetToolTip(Conf_NumericUpDown1, "Confirming テキスト位置 上下にずらす")
            ToolTip1.SetToolTip(Conf_NumericUpDown2, "Confirming テキスト位置 左右にずらす")
            ToolTip1.SetToolTip(Rem_NumericUpDown1, "Remarks Font ずれ")
            ToolTip1.SetToolTip(My_NumericUpDown1, "MyCALL テキスト位置 上下にずらす")
            ToolTip1.SetToolTip(My_NumericUpDown2, "MyCALL テキスト位置 左右にずらす")
            ToolTip1.SetToolTip(ALL_NumericUpDown1, "全ての交信情報 テキスト位置 上下にずらす")
            ToolTip1.SetToolTip(NumericUpDown7, "添付画像１ 横幅 調整")
            ToolTip1.SetToolTip(NumericUpDown8, "添付画像１ 高さ 調整")
            ToolTip1.SetToolTip(NumericUpDown9, "添付画像２ 横幅 調整")
            ToolTip1.SetToolTip(NumericUpDown10, "添付画像２ 高さ 調整")
            ToolTip1.SetToolTip(NumericUpDown11, "QSLp 発行ナンバー (自由に変更可)")
            ToolTip1.SetToolTip(Ur_NumericUpDown1, "UrCALL 横幅 調整")
            ToolTip1.SetToolTip(Ur_NumericUpDown2, "UrCALL 高さ 調整")
            ToolTip1.SetToolTip(ALL_NumericUpDown2, "全ての交信情報 テキスト 位置 左右にずらす")
            ToolTip1.SetToolTip(NumericUpDown15, "発行済みの QSLp 保存日数 Max = 999 永久 = 0")
            ToolTip1.SetToolTip(NumericUpDown16, "帯１ 横幅 調整")
            ToolTip1.SetToolTip(NumericUpDown17, "帯１ 高さ 調整")
            ToolTip1.SetToolTip(NumericUpDown18, "帯２ 横幅 調整")
            ToolTip1.SetToolTip(NumericUpDown19, "帯２ 高さ 調整")
            ToolTip1.SetToolTip(Rem_NumericUpDown2, "Remarks Font ずれ")
            ToolTip1.SetToolTip(Rig_NumericUpDown1, "RIG/ANT Font ずれ")
            ToolTip1.SetToolTip(F1_NumericUpDown1, "自由文１ テキスト位置 上下にずらす")
            ToolTip1.SetToolTip(F1_NumericUpDown2, "自由文１ テキスト位置 左右にずらす")
            ToolTip1.SetToolTip(F2_NumericUpDown1, "自由文２ テキスト位置 上下にずらす")
            ToolTip1.SetToolTip(F2_NumericUpDown2, "自由文２ テキスト位置 左右にずらす")
            ToolTip1.SetToolTip(Rig_NumericUpDown2, "RIG/ANT Font ずれ")
            ToolTip1.SetToolTip(Qth_NumericUpDown1, "QTH/QRA Font ずれ")
            ToolTip1.SetToolTip(Qth_NumericUpDown2, "QTH/QRA Font ずれ")
            ' The picture boxes all get the same move-and-menu hint. PictureBox47 to PictureBox53
            ' add a note naming which element they hold.
            ToolTip1.SetToolTip(PictureBox2, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox3, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox4, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox5, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox6, "左クリック 移動 / 右クリックメニュー")
            ToolTip1.SetToolTip(PictureBox10, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox12, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox14, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox16, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox20, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox22, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox24, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox26, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox28, "左クリック 移動 / 右クリックメニュー")
            ToolTip1.SetToolTip(PictureBox30, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox32, "左クリック = つまんで移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox34, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox36, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox38, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox39, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox40, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox42, "左クリック 移動 / 右クリック メニュー")
            ToolTip1.SetToolTip(PictureBox47, "左クリック 移動 / 右クリック メニュー(交信情報枠)")
            ToolTip1.SetToolTip(PictureBox48, "左クリック 移動 / 右クリック メニュー(添付画像大)")
            ToolTip1.SetToolTip(PictureBox49, "左クリック 移動 / 右クリック メニュー(添付画像小)")
            ToolTip1.SetToolTip(PictureBox50, "左クリック 移動 / 右クリック メニュー(帯１)")
            ToolTip1.SetToolTip(PictureBox51, "左クリック 移動 / 右クリック メニュー(RIG/ANT)")
            ToolTip1.SetToolTip(PictureBox52, "左クリック 移動 / 右クリック メニュー(帯２)")
            ToolTip1.SetToolTip(PictureBox53, "左クリック 移動 / 右クリック メニュー(QTH/QRA)")
            ' The list, tab-control and free-text tips come next. Each hover text describes what
            ' the control holds.
            ToolTip1.SetToolTip(ListBox1, "本日 QSLp 発行リスト / クリックで画像表示")
            ToolTip1.SetToolTip(TabControl2, "Email 添付メッセージ - 1/2/3/4")
            ToolTip1.SetToolTip(TabControl3, "Email 添付メッセージ - 1/2/3/4")
            ToolTip1.SetToolTip(TabControl4, "RIG/ANT - 1/2/3/4")
            ToolTip1.SetToolTip(TabControl5, "QTH/QRA - 1/2/3/4")
            ToolTip1.SetToolTip(TextBox1, "テキスト記入 (自由に変更可)")
            ' TextBoxRig2A to TextBoxRig10A get the RIG-1 text here as well. For TextBoxRig2A, 3A
            ' and 4A it is replaced below, and the last SetToolTip for a control is the one shown.
            ToolTip1.SetToolTip(TextBoxRig1A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig2A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig3A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig4A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig5A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig6A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig7A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig8A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig9A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ToolTip1.SetToolTip(TextBoxRig10A, "RIG-1 の運用周波数  例-  50.#144#430#")
            ' HamData fills TextBox5 from the first line of the Hamlog record. Only the part
            ' before "/" is used for the jarl.com address.
            ToolTip1.SetToolTip(TextBox5, "交信情報 UrCALL (自動取得/手入力も可)")
            ' HamData fills TextBox6 (date, reformatted by HamData2), TextBox7 (time), TextBox8
            ' (report, with "DB" shown as "dB"), TextBox10 (band) and TextBox11 (QSL route, with
            ' "EASYPAL" shown as "EasyPal").
            ToolTip1.SetToolTip(TextBox6, "交信情報 Data (自動取得/手入力も可)")
            ToolTip1.SetToolTip(TextBox7, "交信情報 Data (自動取得/手入力も可)")
            ToolTip1.SetToolTip(TextBox8, "交信情報 Data (自動取得/手入力も可)")
            ToolTip1.SetToolTip(TextBox10, "交信情報 Data (自動取得/手入力も可)")
            ToolTip1.SetToolTip(TextBox11, "交信情報 Data (自動取得/手入力も可)")
            ' HamData may overwrite TextBox15 on each import, depending on the Remarks check
            ' boxes.
            ToolTip1.SetToolTip(TextBox15, "Remarks 記入 (自由に変更可)")
            ' TextBox16 holds the address or bare call. With CheckBox6 checked, Mail_CH2 blocks
            ' sending if it contains "@".
            ToolTip1.SetToolTip(TextBox16, "QSLp 発行局 メールアドレス記入")
            ' SMTP_MAIL uses TextBox21 as the server host. TextBox22 is the sender address, and
            ' TextBox23 with TextBox28 are the login used for both SMTP and POP3. SMTP_CH blocks
            ' sending when TextBox28 is empty.
            ToolTip1.SetToolTip(TextBox21, "Email 設定 SMTP (必ず記入)")
            ToolTip1.SetToolTip(TextBox22, "自分のメールアドレス 記入(必ず記入)")
            ToolTip1.SetToolTip(TextBox23, "Email 設定 パスワード (必ず記入)")
            ToolTip1.SetToolTip(MyT_TextBox1, "MyCALL 記入(必ず記入)")
            ToolTip1.SetToolTip(TextBox25, "TuroHAMLOG/Win 番地")
            ToolTip1.SetToolTip(TextBox26, "JCC/JCG ナンバー記入 (自由に変更可)")
            ToolTip1.SetToolTip(TextBox27, "GL: ナンバー記入")
            ToolTip1.SetToolTip(TextBox28, "Email 設定 アカウント名 (必ず記入)")
            ToolTip1.SetToolTip(TextBox33, "JCC/JCG 記入 (自由に変更可)")
            ToolTip1.SetToolTip(TextBox100, "交信情報 ToRadio (変更可)")
            ToolTip1.SetToolTip(TextBox102, "交信情報 Date (変更可)")
            ToolTip1.SetToolTip(TextBox104, "交信情報 Time (変更可)")
            ToolTip1.SetToolTip(TextBox106, "交信情報 His (変更可)")
            ToolTip1.SetToolTip(TextBox110, "交信情報 Band (変更可)")
            ToolTip1.SetToolTip(TextBox112, "交信情報 2xMode (変更可)")
            ToolTip1.SetToolTip(TextBox118, "Remarks 記入 (自由に変更可)")
            ToolTip1.SetToolTip(MyT_TextBox2, "移動地記入 (自由変更可)")
            ToolTip1.SetToolTip(Free_TextBox1, "自由テキスト記入")
            ToolTip1.SetToolTip(Free_TextBox2, "自由テキスト記入")
            ' POP3_MAIL resolves this host name through DNS and connects to the first address
            ' returned.
            ToolTip1.SetToolTip(TextBox169, "Email 設定 POP (必要な場合記入)")
            ' These overwrite the RIG-1 text set above for the same three boxes, so their final
            ' tips name RIG-2, RIG-3 and RIG-4.
            ToolTip1.SetToolTip(TextBoxRig2A, "RIG-2 運用周波数 例- 1.9#7.0#7.1#21.#")
            ToolTip1.SetToolTip(TextBoxRig3A, "RIG-3 運用周波数 例- 129#")
            ToolTip1.SetToolTip(TextBoxRig4A, "RIG-4 運用周波数 例- 10.#14.#")
            ' The last four tips name the boxes that hold the frame colours for the top image, the
            ' two attached images and the QSO frame.
            ToolTip1.SetToolTip(TextBox210, "トップ画像 外枠色")
            ToolTip1.SetToolTip(TextBox211, "添付画像１ 外枠色")
            ToolTip1.SetToolTip(TextBox212, "添付画像２ 外枠色")
            ToolTip1.SetToolTip(TextBox213, "交信情報 枠色")


        Catch ex As Exception
            ' An exception stops the run at the failing call. Check box states, colours, delays
            ' and any tips set before that point stay as they are, and the remaining controls keep
            ' whatever text they had before.
            MessageBox.Show("Error !! CheckBox64.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub




End Class
