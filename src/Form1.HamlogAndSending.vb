Option Strict Off
Imports System.Net
Imports System.Threading
Imports TKMP.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '***** ＱＳＬ　ＨＡＭLＯＧのデータを探しにいく
#Region "HamLogからデータ取り込み関係"

    ''' <summary>
    ''' Clears the QSO fields, fetches one QSO record into TextBox19, splits it into lines, fills
    ''' the fields from them, works out the reply address and the tab pages, then calls HamData2.
    ''' The record comes either from the running Hamlog window through WM_COPYDATA (CheckBox46
    ''' checked) or from the clipboard by Paste. Every step sits in one Try, so any failure,
    ''' including a record with too few lines, ends in the single message box below.
    ''' </summary>
    Private Sub HamData()

        Try
            ' The fields are cleared before the fetch, so a failed parse leaves them empty instead
            ' of showing the previous QSO. Refresh repaints at once because the UI thread blocks
            ' in SendMessage and Sleep afterwards.
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox10.Text = ""
            TextBox11.Text = ""
            TextBox29.Text = ""
            TextBox19.Text = ""
            Me.Refresh()

            If CheckBox46.Checked = True Then
                Dim hWnd As Integer

                ' The window is found by class name only. A handle below 1 means no such window
                ' exists, so the method returns before anything is sent or parsed.
                hWnd = FindWindow32("TThwin", Nothing)
                If hWnd < 1 Then
                    MsgBox("'HamLog が起動されていませんので起動してください。" & vbCrLf & "このボタンの操作にはHamlogが必要です。")
                    Exit Sub
                End If

                ' HamlogwEdit_END sets HamlogEditON to "ON" when it finishes without an exception,
                ' so this step is skipped on later calls while the flag keeps that value.
                If HamlogEditON = "" Then
                    HamlogwEdit_END()
                End If

                Dim s As String = " "
                Dim t As String = vbCrLf

                Dim sYlinesS(32) As String
                ' The message number goes into TextBox127 and is read back by splitting on a
                ' space. With no space in "118", Split returns a one-element array, so sYlinesS(0)
                ' is "118" and the 33-slot array declared above is replaced.
                TextBox127.Text = "118"
                TextBox128.Text = "0"
                sYlinesS = TextBox127.Text.Split(CChar(s))

                Dim myCds As COPYDATASTRUCT
                myCds.dwData = Convert.ToInt32(sYlinesS(0))

                ' cbData comes from TextBox128 ("0"), and lpData is TextBox19.Text, which was
                ' emptied above, so the message carries no payload text.
                myCds.cbData = System.Convert.ToInt32(TextBox128.Text)
                myCds.lpData = TextBox19.Text

                ' SendMessage does not return until the Hamlog window has handled the message.
                ' Parsing then reads whatever TextBox19 holds.
                Dim retval As Integer = SendMessage(hWnd, WM_COPYDATA, Me.Handle, myCds)
            Else
                ' With the clipboard path, the record is whatever text was copied. Paste puts it
                ' into the just-emptied TextBox19.
                TextBox19.Paste()
            End If

            Dim Moji1 As String
            Dim Moji2 As String
            Dim Moji3 As String
            Dim Moji4 As String
            Dim Moji5 As String
            Dim Moji6 As String
            Dim Moji7 As String
            Dim Moji8 As String
            Dim Moji9 As String
            Dim Moji10 As String
            Dim Moji11 As String
            Dim Moji12 As String
            Dim Moji13 As String
            Dim Moji14 As String
            Dim idx1, idx2, idx3, idx4, idx5, idx6, idx7, idx8, idx9, idx10, idx11, idx12, idx13, idx14 As Integer
            Dim Data0 As String

            ' Each block below takes the text before the first CRLF and then removes that text
            ' plus the two CRLF characters. For "AB1CD/P" & vbCrLf & ..., idx1 is 7, Moji1 is
            ' "AB1CD/P", and Remove(0, 9) drops the whole line.
            Data0 = TextBox19.Text
            Data0 = Data0.Remove(0, 0)

            '相手コール()
            idx1 = Data0.IndexOf(vbCrLf)
            ' If no CRLF is left, IndexOf returns -1 and Substring throws. The record therefore
            ' needs fifteen CRLF-terminated lines in this fixed order, the last one included. Any
            ' text after the fifteenth line is ignored.
            Moji1 = Data0.Substring(0, idx1)
            TextBox5.Text = Moji1
            '1 行削除する
            Data0 = Data0.Remove(0, idx1 + 2)

            '相手日付()
            idx5 = Data0.IndexOf(vbCrLf)
            Moji5 = Data0.Substring(0, idx5)
            ' A date line in yy/mm/dd form becomes 20yy/mm/dd. HamData2 relies on that layout when
            ' it slices the year, month and day at offsets 0, 5 and 8.
            TextBox166.Text = "20" & Moji5
            '1 行削除する
            Data0 = Data0.Remove(0, idx5 + 2)

            '相手時刻()
            idx6 = Data0.IndexOf(vbCrLf)
            Moji6 = Data0.Substring(0, idx6)
            TextBox7.Text = Moji6
            '1 行削除する
            Data0 = Data0.Remove(0, idx6 + 2)

            '相手RST()
            idx7 = Data0.IndexOf(vbCrLf)
            Moji7 = Data0.Substring(0, idx7)
            ' Signal reports written with "DB" are shown with a lower-case "dB" before they reach
            ' TextBox8.
            Dim Rst1 As String = Moji7.Replace("DB", "dB")
            TextBox8.Text = Rst1
            '1 行削除する
            Data0 = Data0.Remove(0, idx7 + 2)

            '自分のRST()
            idx8 = Data0.IndexOf(vbCrLf)
            Moji8 = Data0.Substring(0, idx7)
            Dim Rst2 As String = Moji8.Replace("DB", "dB")
            '1 行削除する
            Data0 = Data0.Remove(0, idx8 + 2)

            '使用バンド()
            idx9 = Data0.IndexOf(vbCrLf)
            Moji9 = Data0.Substring(0, idx9)
            TextBox10.Text = Moji9
            '1 行削除する
            Data0 = Data0.Remove(0, idx9 + 2)

            'QSLp発行局()
            idx10 = Data0.IndexOf(vbCrLf)
            Moji10 = Data0.Substring(0, idx10)
            ' "EASYPAL" is rewritten as "EasyPal" before the QSL route is shown in TextBox11.
            Dim QSLp As String = Moji10.Replace("EASYPAL", "EasyPal")
            TextBox11.Text = QSLp
            '1 行削除する
            Data0 = Data0.Remove(0, idx10 + 2)

            'DX()
            idx11 = Data0.IndexOf(vbCrLf)
            Moji11 = Data0.Substring(0, idx11)
            TextBox101.Text = Moji11
            '1 行削除する
            Data0 = Data0.Remove(0, idx11 + 2)

            'COUNTRY()
            idx12 = Data0.IndexOf(vbCrLf)
            Moji12 = Data0.Substring(0, idx12)
            TextBox103.Text = Moji12
            '1 行削除する
            Data0 = Data0.Remove(0, idx12 + 2)

            'MEMO(メモ)()
            idx2 = Data0.IndexOf(vbCrLf)
            Moji2 = Data0.Substring(0, idx2)
            TextBox105.Text = Moji2
            '1 行削除する
            Data0 = Data0.Remove(0, idx2 + 2)

            'MEMO2()
            idx3 = Data0.IndexOf(vbCrLf)
            Moji3 = Data0.Substring(0, idx3)
            TextBox107.Text = Moji3
            '1 行削除する
            Data0 = Data0.Remove(0, idx3 + 2)

            '交信モード()
            idx4 = Data0.IndexOf(vbCrLf)
            Moji4 = Data0.Substring(0, idx4)
            TextBox2.Text = Moji4
            '1 行削除する
            Data0 = Data0.Remove(0, idx4 + 2)

            '相手QTH1()
            idx13 = Data0.IndexOf(vbCrLf)
            Moji13 = Data0.Substring(0, idx13)
            TextBox109.Text = Moji13
            '1 行削除する
            Data0 = Data0.Remove(0, idx13 + 2)

            '相手QTH2()
            idx14 = Data0.IndexOf(vbCrLf)
            Moji14 = Data0.Substring(0, idx14)
            TextBox111.Text = Moji14
            '1 行削除する
            Data0 = Data0.Remove(0, idx14 + 2)

            '相手QTH()
            idx6 = Data0.IndexOf(vbCrLf)
            ' idx6 and Moji6 are reused here for the fifteenth line. Its value in TextBox113
            ' decides the "8" branch below.
            Moji6 = Data0.Substring(0, idx6)
            TextBox113.Text = Moji6
            '1 行削除する
            Data0 = Data0.Remove(0, idx6 + 2)

            'コールサインの/で区切ってcheckboxに記入
            Dim haidan As Boolean
            ' Only the part of the callsign before the first "/" goes to TextBox29. For "AB1CD/P",
            ' IndexOf gives 6 and TextBox29 becomes "AB1CD". A call without "/" is copied
            ' unchanged.
            haidan = TextBox5.Text.Contains("/")

            If haidan = True Then
                Dim haidan2 As String
                ' haidan2 is a String holding the Integer index. Option Strict Off converts it to
                ' text here and back to Integer in the Substring call.
                haidan2 = TextBox5.Text.IndexOf("/")
                TextBox29.Text = TextBox5.Text.Substring(0, haidan2)
            Else
                TextBox29.Text = TextBox5.Text
            End If

            ' TextBox115 remembers whether CheckBox6 was on when a record with "8" cleared it. A
            ' later record without "8" can then switch it back on.
            If TextBox113.Text = "8" Then
                If CheckBox6.Checked = True Then
                    CheckBox6.Checked = False
                    CheckBox6.ForeColor = Color.Black
                    TextBox115.Text = "ON"
                Else
                    TextBox115.Text = "OFF"
                End If
                TextBox16.Text = ""
            Else
                TextBox16.Text = ""
                ' With CheckBox6 on, the address box gets the lower-cased base call, e.g. "AB1CD"
                ' becomes "ab1cd". QSLpEmailStart later appends "@jarl.com" to it.
                If CheckBox6.Checked = True Then
                    CheckBox6.ForeColor = Color.Red
                    TextBox16.Text = TextBox29.Text
                    ' Sleep blocks the UI thread for THW_Get_CALL milliseconds, so the form does
                    ' not respond during the pause.
                    System.Threading.Thread.Sleep(THW_Get_CALL)
                    Dim st As String = TextBox16.Text
                    Dim s2 As String = StrConv(st, VbStrConv.Lowercase, 0)

                    TextBox16.Text = s2
                ElseIf TextBox115.Text = "ON" Then
                    CheckBox6.Checked = True
                    CheckBox6.ForeColor = Color.Red
                    TextBox16.Text = TextBox5.Text
                    System.Threading.Thread.Sleep(THW_Get_CALL)
                    Dim st As String = TextBox16.Text
                    Dim s2 As String = StrConv(st, VbStrConv.Lowercase, 0)

                    TextBox16.Text = s2
                Else
                End If
            End If
            '自動で交信情報を記入する
            If CheckBox11.Checked = True Then
                If TextBox113.Text = "8" Then
                    TabControl5.SelectedTab = TabPage19
                    TabControl2.SelectedTab = TabPage7
                Else
                    ' DX_QTH 0 to 3 selects TabPage16 to TabPage19, and DX_Msg 0 to 3 selects
                    ' TabPage4 to TabPage7. Any other value leaves that tab control where it was.
                    If DX_QTH = 0 Then
                        TabControl5.SelectedTab = TabPage16
                    End If
                    If DX_QTH = 1 Then
                        TabControl5.SelectedTab = TabPage17
                    End If
                    If DX_QTH = 2 Then
                        TabControl5.SelectedTab = TabPage18
                    End If
                    If DX_QTH = 3 Then
                        TabControl5.SelectedTab = TabPage19
                    End If
                    If DX_Msg = 0 Then
                        TabControl2.SelectedTab = TabPage4
                    End If
                    If DX_Msg = 1 Then
                        TabControl2.SelectedTab = TabPage5
                    End If
                    If DX_Msg = 2 Then
                        TabControl2.SelectedTab = TabPage6
                    End If
                    If DX_Msg = 3 Then
                        TabControl2.SelectedTab = TabPage7
                    End If
                End If
            Else
                If DX_QTH = 0 Then
                    TabControl5.SelectedTab = TabPage16
                End If
                If DX_QTH = 1 Then
                    TabControl5.SelectedTab = TabPage17
                End If
                If DX_QTH = 2 Then
                    TabControl5.SelectedTab = TabPage18
                End If
                If DX_QTH = 3 Then
                    TabControl5.SelectedTab = TabPage19
                End If
                If DX_Msg = 0 Then
                    TabControl2.SelectedTab = TabPage4
                End If
                If DX_Msg = 1 Then
                    TabControl2.SelectedTab = TabPage5
                End If
                If DX_Msg = 2 Then
                    TabControl2.SelectedTab = TabPage6
                End If
                If DX_Msg = 3 Then
                    TabControl2.SelectedTab = TabPage7
                End If
            End If

            ' The three checks run in order, so the last checked box wins. With Rem_CheckBox3 and
            ' Rem_CheckBox5 both checked, TextBox15 gets TextBox121. With none checked, TextBox15
            ' keeps its previous text.
            If Rem_CheckBox1.Checked = True Then
                If Rem_CheckBox3.Checked = True Then
                    TextBox15.Text = TextBox109.Text
                End If
                If Rem_CheckBox4.Checked = True Then
                    TextBox15.Text = TextBox111.Text
                End If
                If Rem_CheckBox5.Checked = True Then
                    TextBox15.Text = TextBox121.Text
                End If
            Else
                TextBox15.Text = TextBox121.Text
            End If

            '相手情報の各パーツに貼り付け()
            HamData2()

        Catch ex As Exception
            ' One handler serves every failure in the fetch, the parse and the derivations. Fields
            ' filled before the failing line keep their new values.
            MessageBox.Show("Hamlog Data の取り込み時エラーが発生しました。このエラーは・・・" & vbCrLf &
"Win7 / Win8 では Hamlog の起動を「管理者の権限」で起動する必要がある場合があります。" & vbCrLf & vbCrLf &
            "また、Hamlog のバージョン違い等でうまく交信情報が取り込めない可能性があります。" & vbCrLf &
"また、「D/IN」以外に「C/P」にチェックを入れて" & vbCrLf &
"Hamlogのメイン画面のQSLp発行局の上で右クリックして「このデータをコピー」を選択して取り込んで見てください。" & vbCrLf &
 "Error:" & ex.Message)
        End Try

    End Sub

    '相手情報の各パーツに貼り付け()
    Private Sub HamData2()
        ' Formats the imported date into TextBox6 by the style letter on Button36, then greys out
        ' four download buttons. The two parts have separate Try blocks, so a date that is too
        ' short still lets the buttons be disabled.
        Try
            Dim TextBox166_TEXT As String

            TextBox6.Text = TextBox166.Text

            TextBox166_TEXT = TextBox6.Text

            Dim DATA0 As String = TextBox166_TEXT '文字列

            '年を取得()
            Dim DATA1 As String = DATA0.Substring(0, 4)
            '月を取得()
            Dim DATA2 As String = DATA0.Substring(5, 2)
            '日を取得()
            Dim DATA3 As String = DATA0.Substring(8, 2)

            ' Button36.Text selects the style. For 20yy/07/dd, "A" keeps it as it is, "B" gives
            ' 07/dd/20yy, "C" gives 20yy/Jul/dd and "D" gives Jul/dd/20yy. Any other letter leaves
            ' the raw copy.
            If Button36.Text = "A" Then
                TextBox6.Text = TextBox166_TEXT
            End If
            If Button36.Text = "B" Then
                TextBox6.Text = DATA2 & "/" & DATA3 & "/" & DATA1
            End If
            '月を英語に変換する
            If Button36.Text = "C" Then
                ' A month outside "01" to "12" matches no line, so TextBox6 keeps the full date
                ' copied above.
                If DATA2 = "01" Then TextBox6.Text = DATA1 & "/" & "Jan/" & DATA3
                If DATA2 = "02" Then TextBox6.Text = DATA1 & "/" & "Feb/" & DATA3
                If DATA2 = "03" Then TextBox6.Text = DATA1 & "/" & "Mar/" & DATA3
                If DATA2 = "04" Then TextBox6.Text = DATA1 & "/" & "Apr/" & DATA3
                If DATA2 = "05" Then TextBox6.Text = DATA1 & "/" & "May/" & DATA3
                If DATA2 = "06" Then TextBox6.Text = DATA1 & "/" & "Jun/" & DATA3
                If DATA2 = "07" Then TextBox6.Text = DATA1 & "/" & "Jul/" & DATA3
                If DATA2 = "08" Then TextBox6.Text = DATA1 & "/" & "Aug/" & DATA3
                If DATA2 = "09" Then TextBox6.Text = DATA1 & "/" & "Sep/" & DATA3
                If DATA2 = "10" Then TextBox6.Text = DATA1 & "/" & "Oct/" & DATA3
                If DATA2 = "11" Then TextBox6.Text = DATA1 & "/" & "Nov/" & DATA3
                If DATA2 = "12" Then TextBox6.Text = DATA1 & "/" & "Dec/" & DATA3
            End If
            '月を英語に変換する
            If Button36.Text = "D" Then
                If DATA2 = "01" Then TextBox6.Text = "Jan/" & DATA3 & "/" & DATA1
                If DATA2 = "02" Then TextBox6.Text = "Feb/" & DATA3 & "/" & DATA1
                If DATA2 = "03" Then TextBox6.Text = "Mar/" & DATA3 & "/" & DATA1
                If DATA2 = "04" Then TextBox6.Text = "Apr/" & DATA3 & "/" & DATA1
                If DATA2 = "05" Then TextBox6.Text = "May/" & DATA3 & "/" & DATA1
                If DATA2 = "06" Then TextBox6.Text = "Jun/" & DATA3 & "/" & DATA1
                If DATA2 = "07" Then TextBox6.Text = "Jul/" & DATA3 & "/" & DATA1
                If DATA2 = "08" Then TextBox6.Text = "Aug/" & DATA3 & "/" & DATA1
                If DATA2 = "09" Then TextBox6.Text = "Sep/" & DATA3 & "/" & DATA1
                If DATA2 = "10" Then TextBox6.Text = "Oct/" & DATA3 & "/" & DATA1
                If DATA2 = "11" Then TextBox6.Text = "Nov/" & DATA3 & "/" & DATA1
                If DATA2 = "12" Then TextBox6.Text = "Dec/" & DATA3 & "/" & DATA1
            End If

            ' The pause before Invalidate also blocks the UI thread. PictureBox13 is repainted
            ' only when messages are processed again.
            System.Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox13.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Error:HamData2()" & ex.Message)

        End Try
        ' Rig settings are updated only when Rig_CheckBox3 is checked.
        Try
            If Rig_CheckBox3.Checked = True Then
                'RIG設定へ交信情報を送る
                MusenSetubiTAB()
            End If
            'QRZJARL Download のボタンを押せなくする'
            Button50.BackColor = Color.LightGray
            ' Buttons 50, 51, 23 and 28 are disabled and greyed after every import. Nothing in
            ' this method enables them again.
            Button50.Enabled = False
            'QRZJARL Download の更新ボタンを押せなくする'
            Button51.BackColor = Color.LightGray
            Button51.Enabled = False
            ' eQRZJARL Download のボタンを押せなくする'
            Button23.BackColor = Color.LightGray
            Button23.Enabled = False
            ' eQRZJARL Download の更新ボタンを押せなくする'
            Button28.BackColor = Color.LightGray
            Button28.Enabled = False
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Error:HamData2()_2" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Waits 500 ms, sends message number 20 to the Hamlog window by WM_COPYDATA, brings a window
    ''' forward, and sends ESC as a keystroke. HamlogEditON is set to "ON" only when all of that
    ''' runs without an exception.
    ''' </summary>
    Private Sub HamlogwEdit_END()
        Thread.Sleep(500)
        Dim hWnd As Integer

        Try
            hWnd = FindWindow32("TThwin", Nothing)

            Dim s As String = " "
            Dim t As String = vbCrLf

            Dim sYlinesS(32) As String
            TextBox127.Text = "20"
            TextBox128.Text = "0"
            sYlinesS = TextBox127.Text.Split(CChar(s))
            Dim myCds As COPYDATASTRUCT
            myCds.dwData = Convert.ToInt32(sYlinesS(0))

            myCds.cbData = System.Convert.ToInt32(TextBox128.Text)

            myCds.lpData = TextBox19.Text

            Dim retval As Integer = SendMessage(hWnd, WM_COPYDATA, Me.Handle, myCds)
            SetForegroundWindow(retval)

            ' SendKeys delivers ESC to whichever window has the keyboard focus at that moment, so
            ' the result depends on SetForegroundWindow having taken effect.
            SendKeys.Send("{ESC}") 'HamLogのCALLでESCする

            HamlogEditON = "ON"

        Catch ex As Exception
            MessageBox.Show("Error:HamlogwEdit_END()" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mail settings are invalid if the account name in TextBox28 is empty. On failure MailTX_NO is
    ''' set to "NO", which QSLpEmai_SET checks before sending.
    ''' </summary>
    Private Sub SMTP_CH()
        If TextBox28.Text = "" Then
            MsgBox("SMTP SetUP ERROR ! !" & vbCrLf & "基本設定タブでＳＭＴＰの登録をしてください。")
            MailTX_NO = "NO"
        End If
    End Sub

    ''' <summary>
    ''' An empty address box blocks sending the same way, through MailTX_NO.
    ''' </summary>
    Private Sub Mail_CH1()
        If TextBox16.Text = "" Then
            MsgBox("Mail Addores SET error ! !" & vbCrLf & "メールアドレス記入枠（緑色枠）に送信者のアドレスを記入してください。" & vbCrLf &
"@jarl.com にチェックがある時は @jarl.com を省略することが出来ます。")
            MailTX_NO = "NO"
        End If
    End Sub

    Private Sub Mail_CH2()
        '@jarl.com にチェックがある時は @jarl.com を記入しないでください'
        If CheckBox6.Checked = True Then
            Dim ss1 As String = TextBox16.Text
            Dim ss2 As Boolean
            ss2 = ss1.Contains("@")

            If ss2 = True Then
                MsgBox("[NO ! !  xxxxxx@jarl.com ]でメール送信用のアドレスが指定されています。" & vbCrLf &
 "xxxxx@jarl.com でメール送る場合「@」以降の @jarl.com 記入は不要です。" & vbCrLf &
 "xxxxx@jarl.com でメールを送らない時は @jarl.com のチェックを外してください。")
                MailTX_NO = "NO"
            End If
        End If
    End Sub

#End Region

    Private Sub QSLpFTP_SET()
        ' The progress bar moves to a fixed step before each stage. Refresh and Sleep make each
        ' step visible, since the work runs on the UI thread.
        ProgressBar1.Value = 2
        ProgressBar1.Refresh()
        System.Threading.Thread.Sleep(THW_Get_CALL)

        Try
            '========================== QSLpをFTPでTX =======================================
            PictureBox7.Image = PictureBox1.Image
            ' The five displayed images are stored in spare boxes before the upload and put back
            ' afterwards. The same Image objects end up displayed whatever FTP_QSLpUP leaves in
            ' those boxes.
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image
            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image

            ProgressBar1.Value = 3
            ProgressBar1.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)

            FTP_QSLpUP()

            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image
            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image
            '========================== QSLpをFTPでTX =======================================

            ProgressBar1.Value = THW_QTH
            Me.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)

        Catch ex As Exception
            MessageBox.Show("QSLp FTP      TX       Error !! " & "QSLpFTP_SET()  " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' MailTX_NO is set to "Yes" first and the three checks can only turn it to "NO". A single
    ''' failed check therefore blocks sending, and all three run, so the user may see up to three
    ''' messages.
    ''' </summary>
    Private Sub QSLpEmai_SET()
        ProgressBar1.Value = 2
        ProgressBar1.Refresh()
        System.Threading.Thread.Sleep(THW_Get_CALL)

        'MailTX_NO = "Yes"でList#1のデータの送信へ()'
        MailTX_NO = "Yes"


        '========================== QSLpをMailでTX =======================================

        'SMTP SETUP CHECK()
        SMTP_CH()

        '現在のMail address のCHECK()
        Mail_CH1()

        '@jarl.com にチェックがある時は @jarl.com を記入しないでください'
        Mail_CH2()

        Try
            ' If QSLpEmailStart throws, the Catch below skips both the image restore and the tab
            ' reselection.
            If MailTX_NO = "Yes" Then
                PictureBox7.Image = PictureBox1.Image
                PictureBox8.Image = PictureBox2.Image
                PictureBox9.Image = PictureBox3.Image
                PictureBox41.Image = PictureBox40.Image
                PictureBox43.Image = PictureBox42.Image

                ProgressBar1.Value = 3
                ProgressBar1.Refresh()
                System.Threading.Thread.Sleep(THW_Get_CALL)

                QSLpEmailStart()

                PictureBox1.Image = PictureBox7.Image
                PictureBox2.Image = PictureBox8.Image
                PictureBox3.Image = PictureBox9.Image
                PictureBox40.Image = PictureBox41.Image
                PictureBox42.Image = PictureBox43.Image
            End If


            ' After sending, the tabs go back to the pages set by DX_QTH and DX_Msg, the same
            ' mapping HamData uses.
            If DX_QTH = 0 Then
                TabControl5.SelectedTab = TabPage16
            End If
            If DX_QTH = 1 Then
                TabControl5.SelectedTab = TabPage17
            End If
            If DX_QTH = 2 Then
                TabControl5.SelectedTab = TabPage18
            End If
            If DX_QTH = 3 Then
                TabControl5.SelectedTab = TabPage19
            End If
            If DX_Msg = 0 Then
                TabControl2.SelectedTab = TabPage4
            End If
            If DX_Msg = 1 Then
                TabControl2.SelectedTab = TabPage5
            End If
            If DX_Msg = 2 Then
                TabControl2.SelectedTab = TabPage6
            End If
            If DX_Msg = 3 Then
                TabControl2.SelectedTab = TabPage7
            End If

            ProgressBar1.Value = 15
            Me.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)
        Catch ex As Exception
            MessageBox.Show("2-QSLp Mail TX       Error !!  " & "QSLpEmai_SET() " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    '========================== QSLpをEmailでTX =======================================

    Private Sub QSLpEmailStart()

        ' QSLp_Print_SET and QSLp_SAVE_SET run outside this method's Try, so their exceptions go
        ' to the handler in QSLpEmai_SET.
        ProgressBar1.Value = 4
        ProgressBar1.Refresh()
        System.Threading.Thread.Sleep(THW_Get_CALL)

        QSLp_Print_SET()

        QSLp_SAVE_SET()

        Try
            'TEXT LIST#1の送信内容を記入するＴａｂを選択してその文字列をTEXT LIST#3（teikei_syosai.text）に書き出す （QSLp_SAVE_SET()より)
            If TabControl2.SelectedIndex = 0 Then
                ' The message text comes from the visible page of TabControl2 (TextBox41 to
                ' TextBox44). An index outside 0 to 3 keeps TeikeiTabText from the previous send.
                TeikeiTabText = TextBox41.Text
            End If
            If TabControl2.SelectedIndex = 1 Then
                TeikeiTabText = TextBox42.Text
            End If
            If TabControl2.SelectedIndex = 2 Then
                TeikeiTabText = TextBox43.Text
            End If
            If TabControl2.SelectedIndex = 3 Then
                TeikeiTabText = TextBox44.Text
            End If

            '受信したEmail Addoress から自動で書き込まれるテキストを読み込む()'
            If TabControl3.SelectedIndex = 0 Then
                ' TabControl3 picks the free text the same way, from TextBox45 to TextBox48.
                FreeTabText = TextBox45.Text
            End If
            If TabControl3.SelectedIndex = 1 Then
                FreeTabText = TextBox46.Text
            End If
            If TabControl3.SelectedIndex = 2 Then
                FreeTabText = TextBox47.Text
            End If

            If TabControl3.SelectedIndex = 3 Then
                FreeTabText = TextBox48.Text
            End If

            ProgressBar1.Value = THW_REMARKS1
            ProgressBar1.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)

            ' MailTenpTXT is cleared first so the choice below depends only on CheckBox24 and
            ' CheckBox25. "J" comes from CheckBox24, "T" from CheckBox25, and "JT" from both.
            MailTenpTXT = ""

            'TEXT LIST#1の中で「J」にチェックがある項目「TEXT LIST#2に書き込んだ項目」を貼り付ける()'
            If CheckBox24.Checked = True Then
                MailTenpTXT = "J"
            End If
            'TEXT LIST#1の中で「T」にチェックがある項目「TEXT LIST#3に書き込んだ定型文内容」をメールに貼り付ける()'
            If CheckBox25.Checked = True Then
                MailTenpTXT = "T"
            End If
            If CheckBox24.Checked = True Then
                If CheckBox25.Checked = True Then 'TEXT LIST#1の中で「T」にチェックがある項目「TEXT LIST#3に書き込んだ定型文内容」をメールに貼り付ける()'
                    MailTenpTXT = "JT"
                End If
            End If

            ' EndVerをメールに添付する()
            If MailTenpTXT = "JT" Then
                ' The body joins the parts with blank lines and a marker containing EndVer. With
                ' both boxes checked it is free text, blank line, "===<EndVer> ===", blank line,
                ' then the message text. With neither checked only the marker is sent.
                TenpuTXT = FreeTabText & vbCrLf & vbCrLf & "===" & EndVer & " ===" & vbCrLf & vbCrLf & TeikeiTabText
            End If
            If MailTenpTXT = "T" Then
                TenpuTXT = TeikeiTabText & vbCrLf & vbCrLf & "=== " & EndVer & " ==="
            End If
            If MailTenpTXT = "J" Then
                TenpuTXT = FreeTabText & vbCrLf & vbCrLf & "=== " & EndVer & " ==="
            End If
            If MailTenpTXT = "" Then
                TenpuTXT = "===" & EndVer & " ==="
            End If

            ProgressBar1.Value = THW_REMARKS2
            ProgressBar1.Refresh()
            System.Threading.Thread.Sleep(THW_Get_CALL)

            '選ばれてい Mail Addoressに返信する()'
            If CheckBox6.Checked = True Then
                TextBox18.Text = TextBox16.Text & "@jarl.com"
            Else
                TextBox18.Text = TextBox16.Text
            End If

        Catch ex As Exception
            MessageBox.Show("QSLp Email START            Error ! !" & "QSLpEmailStart()" & vbCrLf & "Error:" & ex.Message)
        End Try

        ' Sending runs after the Try even if building the body or the address failed. In that case
        ' the body or recipient from an earlier send is still in place.
        If CheckBox31.Checked = True Then
            POP3_MAIL()
        Else
            SMTP_MAIL()
        End If

        ProgressBar1.Value = THW_ALL
        Me.Refresh()
        System.Threading.Thread.Sleep(THW_Get_CALL)

    End Sub

    ''' <summary>
    ''' Connects to the POP3 server with the mail account's credentials and closes the connection at
    ''' once without reading mail. Only after that does it send through SMTP_MAIL. A failed
    ''' connection returns without sending.
    ''' </summary>
    Private Sub POP3_MAIL()

        'Create a pop client
        Try
            Dim HOSTNAME As String
            Dim MAIL_TX_PORT As Integer
            Dim UserName As String
            Dim PassWord As String

            HOSTNAME = TextBox169.Text 'POP3サーバー
            ' Under Option Strict Off the ComboBox text is converted to Integer. A non-numeric
            ' port throws, and the Catch below handles it.
            MAIL_TX_PORT = ComboBox9.Text 'ポート番号 

            UserName = TextBox28.Text 'ユーザー名
            PassWord = TextBox23.Text 'パスワード

            ' Only the first address that DNS returns for the host is tried.
            Dim rhost As IPAddress = Dns.GetHostEntry(HOSTNAME).AddressList(0)
            Dim cred As New BasicPopLogon(UserName, PassWord)
            Dim myPopClient As New PopClient(cred, rhost, MAIL_TX_PORT)

            If myPopClient.Connect() Then
                'Close the pop client when finished processing
                myPopClient.Close()
            Else
                'Connection failed
                MessageBox.Show("[POP3 Error ] 接続失敗")
                myPopClient.Close()
                Exit Sub
            End If
            System.Threading.Thread.Sleep(500)

            SMTP_MAIL()

        Catch ex As Exception
            MessageBox.Show("POP3_Mail             Error ! !" & "POP3_MAIL() " & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Sends the QSLp file as an attachment by SMTP over SSL. It optionally calls TO_MAIL, then
    ''' deletes a QSLpSave directory entry.
    ''' </summary>
    Private Sub SMTP_MAIL()
        ' DoEvents lets pending paint and input messages run before the blocking send, which can
        ' wait up to the 20-second timeout.
        My.Application.DoEvents()
        Try

            ' The MailMessage arguments are the sender (TextBox22), the recipient (TextBox18), the
            ' subject (TextBox214) and the body built in QSLpEmailStart.
            Using myMessage As New Net.Mail.MailMessage(TextBox22.Text, TextBox18.Text, TextBox214.Text, TenpuTXT)

                ' A missing attachment file throws here, before any send, and the outer Catch
                ' reports it.
                Dim file_qslp As String = MyPath_exe & "\QSLpSave\" & E_QSLp_Name
                Dim pdfdata As New System.Net.Mail.Attachment(file_qslp)
                myMessage.Attachments.Add(pdfdata)

                ' The priority checks run in order, so with several boxes checked the last one
                ' wins. Low overrides Normal, which overrides High.
                If CheckBox60.Checked = True Then
                    myMessage.Priority = System.Net.Mail.MailPriority.High
                End If
                If CheckBox61.Checked = True Then
                    myMessage.Priority = System.Net.Mail.MailPriority.Normal
                End If
                If CheckBox62.Checked = True Then
                    myMessage.Priority = System.Net.Mail.MailPriority.Low
                End If


                '配信通知用のメール？'
                myMessage.DeliveryNotificationOptions = Net.Mail.DeliveryNotificationOptions.OnFailure Or Net.Mail.DeliveryNotificationOptions.Delay

                Using smtp As New Net.Mail.SmtpClient
                    smtp.Host = TextBox21.Text
                    smtp.Port = ComboBox2.Text

                    'SMTP認証を行う
                    smtp.Credentials = New Net.NetworkCredential(TextBox28.Text, TextBox23.Text)
                    'SSLを利用する
                    smtp.EnableSsl = True
                    smtp.Timeout = 20000 ' 20秒
                    'メッセージを送信する
                    Try
                        ' A send failure is reported here and not passed on, so the code after the
                        ' Using blocks, including TO_MAIL, still runs.
                        smtp.Send(myMessage)
                    Catch exx As Exception
                        MessageBox.Show("SMTP Mail Error ! !  " & "SMTP_MAIL()")
                    End Try
                End Using

                '添付ファイルを破棄する()
                myMessage.Dispose()
            End Using
            System.Threading.Thread.Sleep(500)
            ' The copy to the user's own address goes through TO_MAIL only when CheckBox48 is
            ' checked.
            If CheckBox48.Checked = True Then
                TO_MAIL()
            End If
            '一時フォルダを削除する
        Catch ex As Exception
            MessageBox.Show("SMTP MAIL()          Error ! !" & "SMTP_MAIL()" & vbCrLf & "Error:" & ex.Message)
        End Try

        ' The cleanup has its own Try, so it runs even when sending failed.
        Try
            Dim checkFlag As Boolean

            checkFlag = IO.Directory.Exists(MyPath_exe & "\QSLpSave\" & E_QSLp_Name)
            If checkFlag = True Then
                IO.Directory.Delete(MyPath_exe & "\QSLpSave\" & E_QSLp_Name, True)
            End If

        Catch ex As Exception
            MessageBox.Show("SMTP MAIL()          Error ! !" & "SMTP_MAIL()" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

End Class
