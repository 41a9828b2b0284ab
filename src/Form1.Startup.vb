' Sets up the main form at start-up. It fills controls with sample and default values, and copies
' bundled images and a template file from the QSLpBMP folder into the program folder when they are
' missing. It then loads those images into picture boxes, runs the settings loaders, starts a
' folder watcher and timers, and hides picture boxes whose check boxes are off. The work is split
' into separate Try blocks, so a failure shows a numbered message and start-up goes on with the
' next block. Later steps depend on earlier ones: the images load from the copies, and the watcher
' points at the QSLpSave folder created in the second block.
Imports System.IO

Partial Public Class Form1   'Part_1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start-up runs as a chain of separate Try blocks, so a failure in one shows its numbered
    ''' message and the later blocks still run. The ini, Timer and watcher steps are not inside
    ''' any Try that covers them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '①QSLpフォルダ、QSLフォルダ、HelpBMPフォルダ構築
        Try
            ' Derives the three folders from MyPath by appending a subfolder name; for MyPath
            ' "C:\App" the results are "C:\App\JARL_CALL", "C:\App" and "C:\App\QSLpBMP". Every
            ' later copy and load in this method builds on MyPath_exe and MyPath_BMP, so they must
            ' be set first.
            MyPath_JARL = MyPath + "\JARL_CALL"
            MyPath_exe = MyPath
            MyPath_BMP = MyPath + "\QSLpBMP"

            '基本のformサイズを設定 ==================================
            Me.Left = THW_QSL
            ' Left and Top both take THW_QSL, the same value later used as the maximum of both
            ' TrackBars, while the size is fixed at 1000 by 530 pixels.
            Me.Top = THW_QSL
            Me.Width = 1000
            Me.Height = 530

            ''基本の位置設定========
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            CheckBox1.Checked = False
            CheckBox1.ForeColor = Color.Black

            '    前回カーソルがあったリンクをクリックしたかどうか
            LinkLabel1.LinkVisited = False
            LinkLabel2.LinkVisited = False
            LinkLabel3.LinkVisited = False
            LinkLabel4.LinkVisited = False
            LinkLabel5.LinkVisited = False
            LinkLabel6.LinkVisited = False

            ' The eight message boxes get paired placeholder captions; TextBox45 to TextBox48
            ' repeat the captions of TextBox41 to TextBox44.
            TextBox41.Text = "E Mail Message1" & vbCrLf & "メールに添付されます。"
            TextBox42.Text = "E Mail Message2" & vbCrLf & "メールに添付されます。"
            TextBox43.Text = "E Mail Message3" & vbCrLf & "メールに添付されます。"
            TextBox44.Text = "E Mail Message4" & vbCrLf & "メールに添付されます。"
            TextBox45.Text = "E Mail Message1" & vbCrLf & "メールに添付されます。"
            TextBox46.Text = "E Mail Message2" & vbCrLf & "メールに添付されます。"
            TextBox47.Text = "E Mail Message3" & vbCrLf & "メールに添付されます。"
            TextBox48.Text = "E Mail Message4" & vbCrLf & "メールに添付されます。"

            ' The rig boxes and TextBox54 to TextBox57 are cleared first; within this block
            ' TextBoxRig1 and TextBox54 then receive sample multi-line text further down, so only
            ' the others stay empty here.
            TextBoxRig1.Text = ""
            TextBoxRig2.Text = ""
            TextBoxRig3.Text = ""
            TextBoxRig4.Text = ""
            TextBoxRig5.Text = ""
            TextBoxRig6.Text = ""
            TextBoxRig7.Text = ""
            TextBoxRig8.Text = ""
            TextBoxRig9.Text = ""
            TextBoxRig10.Text = ""
            TextBox54.Text = ""
            TextBox55.Text = ""
            TextBox56.Text = ""
            TextBox57.Text = ""

            ' Label45's design-time text is copied into EndVer, EndVerQSLp and Label67 before
            ' Label45 is moved to the corner at 0,0.
            EndVer = Label45.Text
            EndVerQSLp = Label45.Text
            Label67.Text = Label45.Text

            Label45.Location = New Point(0, 0)
            ' Each caption box is paired with a sample value, for example TextBox100 "ToRadio"
            ' with TextBox5 "URCALL". TextBox20 gets the same sample here and is overwritten from
            ' TextBox5 in the sixth block.
            TextBox100.Text = "ToRadio"
            TextBox5.Text = "URCALL"
            TextBox20.Text = "URCALL"

            TextBox102.Text = "Date"
            TextBox6.Text = "2012/01/23"
            TextBox166.Text = "2012/01/23"

            TextBox104.Text = "Time"
            TextBox7.Text = "23:59J"

            TextBox106.Text = "His"
            TextBox8.Text = "-15"

            TextBox110.Text = "Band"
            TextBox10.Text = "144.450"

            TextBox112.Text = "2xMode"
            TextBox11.Text = "JT65A"

            TextBox114.Text = "RIG/ANT -"
            '   Myリグ情報
            TextBoxRig1.Text = "YAESU FT-2000D (200W)" & vbCrLf _
                               & "12mH T2FD"

            TextBox116.Text = "QTH/QRA -"
            ' vbCrlfを使用してCR+LFを入力
            TextBox54.Text = "〒０００-００００" & vbCrLf _
                          & "１番地" & vbCrLf _
                          & "山田 太郎"

            TextBox118.Text = "Remarks"
            '   改行なし入力可
            TextBox15.Text = "Arigatou TNX FB QSO"

            MyT_TextBox2.Text = "Ur 移動地"
            TextBox122.Text = "QSLp#"
            TextBox123.Text = "1"
            TextBox124.Text = "GL#"
            TextBox27.Text = "PM75UA"
            TextBox33.Text = "JCC#"
            TextBox26.Text = "220108"
            ' TextBox261 to TextBox266 each hold one character of the sample call. TextBox210 to
            ' TextBox213 start as "Red", the same default the sixth block restores when any of
            ' them is empty.
            TextBox261.Text = "U"
            TextBox262.Text = "R"
            TextBox263.Text = "C"
            TextBox264.Text = "A"
            TextBox265.Text = "L"
            TextBox266.Text = "L"
            TextBox210.Text = "Red"
            TextBox211.Text = "Red"
            TextBox212.Text = "Red"
            TextBox213.Text = "Red"

            ' TabControl1 opens on its first tab and the other four on their second tab (index 1).
            TabControl1.SelectedIndex = 0
            TabControl3.SelectedIndex = 1
            TabControl4.SelectedIndex = 1
            TabControl5.SelectedIndex = 1
            TabControl6.SelectedIndex = 1

            ' CheckBox63 is the only one of the three checked, and its red text sets it apart from
            ' the black of CheckBox64 and CheckBox65; both tooltips start inactive.
            CheckBox63.Checked = True
            ToolTip1.Active = False
            ToolTip2.Active = False
            CheckBox63.ForeColor = Color.Red
            CheckBox64.ForeColor = Color.Black
            CheckBox65.ForeColor = Color.Black

            TrackBar1.Minimum = 0            ' 範囲の最小値設定
            ' When THW_QSL is below 5, setting Value to 5 on the next lines throws
            ' ArgumentOutOfRangeException. That jumps to the catch and skips TrackBar2 and the
            ' text clearing after it.
            TrackBar1.Maximum = THW_QSL      ' 範囲の最大値設定

            TrackBar1.Value = 5               ' つまみの位置設定
            TrackBar1.LargeChange = 1         ' つまみを移動した時の増減量

            TrackBar2.Minimum = 0         ' 範囲の最小値設定
            TrackBar2.Maximum = THW_QSL   ' 範囲の最大値設定

            TrackBar2.Value = 5           ' つまみの位置設定
            TrackBar2.LargeChange = 1     ' つまみを移動した時の増減量

            '===================================================
            'メールの説明文
            TextBox49.Text = ""
            '========================================
            TextBox3.Text = ""

        Catch ex As Exception
            ' The numbered prefix, 1_Try_1 to 1_Try_6, tells which block failed. The catch shows
            ' it, and start-up moves on with whatever lines ran before the exception.
            System.Windows.Forms.MessageBox.Show(" 1_Try_1           SetUP    Error ! !              " & vbCrLf _
                                             & vbCrLf _
                                             & " 初期設定①Error ! !  初期登録/設定時 Error !! です。" & vbCrLf _
                                             & " support@qslp.example   Mail PSE" & vbCrLf _
                                             & "Error:" & ex.Message)
        End Try

        Try
            ' Each folder and file is created or copied only when absent, so changes made to the
            ' copies in the program folder survive restarts. Deleting a copy makes the next start
            ' restore it from QSLpBMP.
            Dim exists_QSL As Boolean = Directory.Exists(MyPath_exe + "\QSL")
            If exists_QSL = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe + "\QSL")
                ' CopyDirectory copies the bundled QSL folder, so it stays in QSLpBMP for later
                ' starts, and the overwrite flag merges into the folder
                ' just created.
                My.Computer.FileSystem.CopyDirectory(MyPath_BMP + "\QSL", MyPath_exe + "\QSL", True)
            End If


            Dim exists_QSLpSave As Boolean = Directory.Exists(MyPath_exe + "\QSLpSave")
            If exists_QSLpSave = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe + "\QSLpSave")
            End If

            Dim exists_EmailAD As Boolean = Directory.Exists(MyPath_exe + "\Email_AD")
            If exists_EmailAD = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe + "\Email_AD")
            End If


            ' The template 1010p.QSLp and five bitmaps are copied one by one. The True flag lets
            ' CopyFile overwrite, though the check above means the target normally does not exist
            ' yet.
            Dim exists_qslp As Boolean = File.Exists(MyPath_exe + "\1010p.QSLp")
            If exists_qslp = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010p.QSLp", MyPath_exe + "\1010p.QSLp", True)
            End If

            'copyディレクトリへ　HELP用
            Dim exists_qslpM As Boolean = File.Exists(MyPath_exe + "\1010pM.bmp")
            If exists_qslpM = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pM.bmp", MyPath_exe + "\1010pM.bmp", True)
            End If

            'copyディレクトリへ　HELP用
            Dim exists_qslpT As Boolean = File.Exists(MyPath_exe + "\1010pT.bmp")
            If exists_qslpT = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pT.bmp", MyPath_exe + "\1010pT.bmp", True)
            End If


            'copyディレクトリへ　HELP用
            Dim exists_qslpH As Boolean = File.Exists(MyPath_exe + "\1010pH.bmp")
            If exists_qslpH = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pH.bmp", MyPath_exe + "\1010pH.bmp", True)
            End If

            'copyディレクトリへ　HELP用
            Dim exists_qslpD40 As Boolean = File.Exists(MyPath_exe + "\1010pD40.bmp")
            If exists_qslpD40 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pD40.bmp", MyPath_exe + "\1010pD40.bmp", True)
            End If

            'copyディレクトリへ　HELP用
            Dim exists_qslpD42 As Boolean = File.Exists(MyPath_exe + "\1010pD42.bmp")
            If exists_qslpD42 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pD42.bmp", MyPath_exe + "\1010pD42.bmp", True)
            End If

        Catch ex As Exception
            ' The Catch repeats the whole sequence; the existence checks skip steps that already
            ' succeeded. An exception thrown in here is caught, and the rest of Form1_Load still runs.
            System.Windows.Forms.MessageBox.Show("1_Try_2       SetUP Error ! !  If you see this message,please close this software once " & vbCrLf _
                                             & " Next, restart in administrator     " & vbCrLf _
                                             & vbCrLf _
                                             & "基本設定②で Error !! が出ました。基本画像の転送 Error !!です。" & vbCrLf _
                                             & "１度SOFTを終了して「 管理者の権限 」で起動してみて下さい。" & vbCrLf _
                                             & "Error:" & ex.Message)

            ' Any exception from this retry is discarded without a message, so a second failure
            ' leaves only the first message on screen and copying stops at the step that failed.
            Try
                Dim exists_QSL As Boolean = Directory.Exists(MyPath_exe + "\QSL")
                If exists_QSL = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe + "\QSL")
                    My.Computer.FileSystem.CopyDirectory(MyPath_BMP + "\QSL", MyPath_exe + "\QSL", True)
                End If

                Dim exists_QSLpSave As Boolean = Directory.Exists(MyPath_exe + "\QSLpSave")
                If exists_QSLpSave = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe + "\QSLpSave")
                End If

                Dim exists_EmailAD As Boolean = Directory.Exists(MyPath_exe + "\Email_AD")
                If exists_EmailAD = False Then
                    My.Computer.FileSystem.CreateDirectory(MyPath_exe + "\Email_AD")
                End If


                Dim exists_qslp As Boolean = File.Exists(MyPath_exe + "\1010p.QSLp")
                If exists_qslp = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010p.QSLp", MyPath_exe + "\1010p.QSLp", True)
                End If

                'copyディレクトリへ　HELP用
                Dim exists_qslpM As Boolean = File.Exists(MyPath_exe + "\1010pM.bmp")
                If exists_qslpM = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pM.bmp", MyPath_exe + "\1010pM.bmp", True)
                End If

                'copyディレクトリへ　HELP用
                Dim exists_qslpT As Boolean = File.Exists(MyPath_exe + "\1010pT.bmp")
                If exists_qslpT = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pT.bmp", MyPath_exe + "\1010pT.bmp", True)
                End If


                'copyディレクトリへ　HELP用
                Dim exists_qslpH As Boolean = File.Exists(MyPath_exe + "\1010pH.bmp")
                If exists_qslpH = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pH.bmp", MyPath_exe + "\1010pH.bmp", True)
                End If

                'copyディレクトリへ　HELP用
                Dim exists_qslpD40 As Boolean = File.Exists(MyPath_exe + "\1010pD40.bmp")
                If exists_qslpD40 = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pD40.bmp", MyPath_exe + "\1010pD40.bmp", True)
                End If

                'copyディレクトリへ　HELP用
                Dim exists_qslpD42 As Boolean = File.Exists(MyPath_exe + "\1010pD42.bmp")
                If exists_qslpD42 = False Then
                    My.Computer.FileSystem.CopyFile(MyPath_BMP + "\1010pD42.bmp", MyPath_exe + "\1010pD42.bmp", True)
                End If

            Catch ex2 As Exception
            End Try
        End Try



        Try
            ' Path.Combine joins with the platform's separator; for MyPath_exe "C:\App" the first
            ' path is "C:\App\1010pM.bmp".
            Dim SetTombo As String = Path.Combine(MyPath_exe, "1010pM.bmp")
            ' Load reads each image before returning, so a missing or unreadable copy raises an
            ' error here.
            PictureBox1.Load(SetTombo)
            Dim SetTombo2 As String = Path.Combine(MyPath_exe, "1010pT.bmp")
            PictureBox2.Load(SetTombo2)
            Dim SetTombo3 As String = Path.Combine(MyPath_exe, "1010pH.bmp")
            PictureBox3.Load(SetTombo3)
            Dim SetTombo4 As String = Path.Combine(MyPath_exe, "1010pD40.bmp")
            PictureBox40.Load(SetTombo4)
            Dim SetTombo5 As String = Path.Combine(MyPath_exe, "1010pD42.bmp")
            PictureBox42.Load(SetTombo5)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("1_Try_3      SetUP Error ! !  If you see this message,please close this software once " & vbCrLf _
                                             & " Next, restart in administrator     " & vbCrLf _
                                             & vbCrLf _
                                             & "基本設定③で Error !! が出ました。基本画像の転送 Error !!です。" & vbCrLf _
                                             & "１度softを終了して「 管理者の権限 」で起動してみて下さい。" & vbCrLf _
                                             & "Error:" & ex.Message)
            'copyディレクトリへ　HELP用
            Dim SetTombo As String = MyPath_BMP + "\1010pM.bmp"
            ' The fallback reads the bundled originals in QSLpBMP instead of the copies. LoadAsync
            ' returns at once and reports a load failure through the PictureBox LoadCompleted
            ' event instead of throwing, so nothing here catches it.
            PictureBox1.LoadAsync(SetTombo)

            'copyディレクトリへ　HELP用
            Dim SetTombo2 As String = MyPath_BMP + "\1010pT.bmp"
            PictureBox2.LoadAsync(SetTombo2)

            'copyディレクトリへ　HELP用
            Dim SetTombo3 As String = MyPath_BMP + "\1010pH.bmp"
            PictureBox3.LoadAsync(SetTombo3)

            'copyディレクトリへ　HELP用
            Dim SetTombo4 As String = MyPath_BMP + "\1010pD40.bmp"
            PictureBox40.LoadAsync(SetTombo4)

            'copyディレクトリへ　HELP用
            Dim SetTombo5 As String = MyPath_BMP + "\1010pD42.bmp"
            PictureBox42.LoadAsync(SetTombo5)
        End Try

        '04④INIファイルを開く
        LOAD_ini_File()
        ' LOAD_ini_File, this call and the loaders down to Text_SearchB sit outside every Try. An
        ' exception from any of them therefore ends Form1_Load, and none of the later blocks run.
        LOAD_ini_SET()
        'exe  QSLp  name
        Me.Text = "0928-1010p" + "                    QSLpFile = 1010p.QSLp"
        ' QSLpLoadAD points at the template copied in the second block and is set before the QSLp
        ' loaders below run.
        QSLpLoadAD = MyPath_exe + "\1010p.QSLp"     'QSLp Loadファイル名

        'キャレット（印字用）BMPファイルを開く
        QSLp_LOAD_ini()
        QSLp_LOAD_ini_SET()
        ALL_PicXY_LocationSET()

        'Rig_load   ファイルを開く
        QSLp_LOAD_FreeRigQthTXT_TxtColor()
        Text_SearchB()
        Try
            ' Events are limited to name changes and last-write changes of any file in the folder.
            ' Setting Path to a folder that does not exist throws ArgumentException; the catch
            ' then shows 1_Try_4, and the ListBox1 settings after it are skipped.
            With FileSystemWatcher1
                '監視を開始
                .EnableRaisingEvents = True
                '監視する対象
                .Filter = "*.*"
                '変更を監視するプロパティ
                .NotifyFilter = _
                    IO.NotifyFilters.FileName Or _
                    IO.NotifyFilters.DirectoryName Or _
                    IO.NotifyFilters.LastWrite

                '監視するパスを指定
                ' Path.Combine: Mono's watcher does not map a backslash path (MONO_IOMAP).
                .Path = Path.Combine(MyPath_exe, "QSLpSave")

            End With

            'ListBox1をスクロールさせる
            With Me.ListBox1
                ' With Sorted set, ListBox1 places each added item in alphabetical order rather
                ' than in the order it was added.
                .ScrollAlwaysVisible = True


                'ソート
                .Sorted = True
            End With

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("1_Try_4        Error:" & ex.Message)

        End Try

        '起動時にMyCallが入っていない場合の処理
        Try
            ' An empty MyT_TextBox1, as left after the settings loaders, prompts for setup. The
            ' message box has only an OK button, and when the result is OK, TabControl1 switches
            ' to its sixth tab (index 5).
            If MyT_TextBox1.Text = "" Then
                Dim answer As DialogResult = MessageBox.Show(" My CALL ?  Pse SeuUP MyCALL & Mail? FTPup? Check ! !  " & vbCrLf _
                                                             & vbCrLf _
                                                             & "My CALL の登録が必要です。後、Mail? FTPup? の選択をします。" & vbCrLf _
                                                             & "MyCALL は必ず記入して下さい。FTPup選択時はMail 設定不要です。", _
                                                             "SetUP", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Question, _
                                                             MessageBoxDefaultButton.Button1)
                If answer = DialogResult.OK Then
                    TabControl1.SelectedIndex = 5
                End If

            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("1_Try_5           Error:" & ex.Message)
        End Try


        Try
            '   色の初期化
            If TextBox210.Text = "" Then TextBox210.Text = "Red"
            ' TextBox210 to TextBox213 were already set to "Red" in the first block, so these
            ' checks only act when a call in between has emptied one of them.
            If TextBox211.Text = "" Then TextBox211.Text = "Red"
            If TextBox212.Text = "" Then TextBox212.Text = "Red"
            If TextBox213.Text = "" Then TextBox213.Text = "Red"

            ' Copies TextBox5 into TextBox20 so both carry the same value once the loaders have
            ' run.
            TextBox20.Text = TextBox5.Text

            'JARL略号の取得
            JARL_CALL_SET()

            Font_ZureFuti()
            QSLp_Tate_Yoko_SET()

            '3種のFTPパスワード
            E_QSLp_Name = ""
            ' These names and upload settings are fixed values assigned after every loader has
            ' run. They are the values in place when Form1_Load ends, whatever the loaders stored
            ' in the same fields.
            F_QSLp_Name = ""
            Url_QSLp = "http://www.qslp.example/QSLp/"
            FtpUserName = "<FTP_USER>"
            FtpPassword = "<FTP_PASSWORD>"
            FtpUrl = "ftp://ftp.qslp.example"
            FtpDir = "/QSLp/"


            '■1秒間隔の設定を明示設定
            'タイマー設定
            Timer1.Interval = 1000
            ' Timer1 ticks every second and Timer3 every three seconds, while Timer2 gets a
            ' three-second interval but stays off here. Tick events are raised on the UI thread
            ' only after Load returns and the message loop runs.
            Timer1.Enabled = True

            'TimerOFF設定
            Timer2.Interval = 3000
            Timer2.Enabled = False

            'FileUp確認用Time
            'タイマー設定
            Timer3.Interval = 3000
            Timer3.Enabled = True

            'フォームロード時、消す
            If My_CheckBox1.Checked = False Then
                ' Each check hides the picture boxes tied to an unchecked box. None is made
                ' visible here, so a box whose check box is on keeps the visibility it already
                ' has.
                PictureBox5.Visible = False    'MyCall
            End If

            If Conf_CheckBox1.Checked = False Then
                PictureBox4.Visible = False    'MyCall から
            End If

            If Ur_CheckBox1.Checked = False Then
                PictureBox6.Visible = False    'Urcall
            End If

            If F1_CheckBox1.Checked = False Then
                PictureBox38.Visible = False    'f1
            End If

            If F2_CheckBox1.Checked = False Then
                PictureBox39.Visible = False    'f2
            End If

            If Rig_CheckBox1.Checked = False Then
                PictureBox26.Visible = False    'RigQthTxt
                PictureBox27.Visible = False    'RigQthTxtPoint
            End If

            If Qth_CheckBox1.Checked = False Then
                PictureBox28.Visible = False    'QthRamTxt
                PictureBox29.Visible = False    'QthRamTxt
            End If

            If Rem_CheckBox1.Checked = False Then
                PictureBox24.Visible = False    'Rem QthTxt
                PictureBox25.Visible = False    'Rem QthTxtPoint
            End If

            If CheckBox3.Checked = False Then
                PictureBox2.Visible = False    'T_横
            End If

            If CheckBox4.Checked = False Then
                PictureBox3.Visible = False    'H縦
            End If

            If Obi_CheckBox1.Checked = False Then
                PictureBox40.Visible = False    'D40
            End If

            If Obi_CheckBox2.Checked = False Then
                PictureBox42.Visible = False    'D42
            End If

            If Qsl_CheckBox1.Checked = False Then
                PictureBox30.Visible = False    'QslCard
                PictureBox31.Visible = False    'QslnfoTxt
            End If

            If Jcc_CheckBox1.Checked = False Then
                PictureBox35.Visible = False    'Jcc_Num_Txt
                PictureBox35.Visible = False    'Jcc_Num_Point
            End If

            If GL_CheckBox1.Checked = False Then
                PictureBox36.Visible = False    'GL_Num_Txt
                PictureBox37.Visible = False    'GL_Num_Point
            End If

            ' Refresh invalidates the form and its child controls and repaints them immediately.
            Me.Refresh()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("1_Try_6     Start _END        Error:" & ex.Message)

        End Try
    End Sub
End Class
