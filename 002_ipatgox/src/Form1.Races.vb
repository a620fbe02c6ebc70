' Runs a desktop tool that loads the day's races, polls JVLink for real-time odds, picks one horse
' per race and places win or place bets after the user confirms. Form1_Load checks that the JVLink
' agent, the external ipatgo.exe and a matching remote version file are all present, then fills
' the shared Race array, sorts it and builds the race grid. Timer1 drives the work cycle: Odds_Get
' reads each race that is inside its polling window, Hyo_TANSYO turns the odds into per-horse
' Surcharge values, and Axis stores the highest one as Jiku_No. The vote buttons read Jiku_No
' through Vote_Go_Tansyo or Vote_Go_Fukusyo. Timer2 only counts TimeZanCnt down toward the next
' Timer1 cycle.
Imports System.IO
Imports System.DateTime

Partial Public Class Form1
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Startup runs in a fixed order. Each check that fails ends the app before any later step
    ''' runs. Races must be read and sorted before TextBoxRace_init, because the grid is filled from
    ''' Race in array order.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The same agent check runs again on every Timer1 tick, so the app also exits if the agent
        ' stops later.
        If Not IsProcessRunning("JVLinkagent") Then
            MsgBox("JVLinkが常駐していません" & vbCrLf & "Windowsを再起動してみるか" & vbCrLf & "JVLinkを再インストールしてみてください")
            Application.Exit()
            ' Application.Exit does not stop this method, so Exit Sub is still needed to skip the
            ' remaining setup.
            Exit Sub
        End If

        ' Odds_Get sets this again on every poll, so vote records built after midnight carry the
        ' new date.
        TodayDateText = DateTime.Now.ToString("yyyyMMdd")

        ' =======================================================================
        '   前回実行時ファイルが残っていれば削除する
        ' ===========================================================================
        Dim f As String = "C:\pelrolix\ipatgo\.pelrolix"
        ' Removes a leftover file from an earlier run so that it does not carry over into this
        ' session.
        If System.IO.File.Exists(f) Then
            System.IO.File.Delete(f)
        End If


        Dim ver = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Build is appended with no separator, so version 1.2.3 gives the title "IPATGOX Ver1.23".
        ' The same text is passed to JVInit below.
        Me.Text = "IPATGOX Ver" & String.Format("{0}.{1}{2}", ver.Major, ver.Minor, ver.Build)


        Dim ret As Long

        ' JVInit 　（サービスキーはセットアップ時に登録済みなのでここでは未設定）
        ret = AxJVLink1.JVInit("YOUR_SA_ID/YOUR_SD_ID/IPATGOX/Ver" & String.Format("{0}.{1}{2}", ver.Major, ver.Minor, ver.Build))

        ' 	戻り値が 0 以外（エラー）だった場合
        If ret <> 0 Then
            ' Any non-zero JVInit result is fatal, and its code is shown to the user before the
            ' app exits.
            MsgBox("*JVInitエラー コード：" & ret & "：", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Application.Exit()
            Exit Sub
        End If

        ret = AxJVLink1.JVRTOpen("0B31", "20231203091")


        'JVCloseは呼ばないと次が開かないので！！
        ret = AxJVLink1.JVClose()

        ' Makes 38 Race entries (0 to 37), each with uma slots 0 to 19. Horse numbers from the
        ' odds record index uma directly, so slot 0 is not used for a horse.
        Dim idx As Integer ' ワーク
        For idx = 0 To 37
            ReDim Race(idx).uma(19)
        Next idx


        ' RaceFileGet must run before Race_Read, because Race_Read fills Race and RaceCnt, which
        ' the sort below depends on.
        Server.RaceFileGet()


        Server.Race_Read()
        'Race配列をHasou順にソート
        Dim comp As New RaceDataComparer()

        ' Only the first RaceCnt entries are sorted, so the empty entries at the end keep their
        ' places.
        Array.Sort(Race, 0, RaceCnt, comp)

        Dim file As String = "c:\pelrolix\ipatgo\ipatgo.exe"
        ' Startup stops here if the external program is missing.
        If System.IO.File.Exists(file) = False Then
            MsgBox("c:\pelrolix\ipatgo\ipatgo.exe" & vbCrLf & "が見つかりません")
            Application.Exit()
            Exit Sub
        End If


        ' 130 is the starting value of the countdown shown by Timer2. Timer1 resets it to the same
        ' value each cycle.
        TimeZanCnt = 130
        Dim dtime As DateTime = DateTime.Now
        strToday = dtime.ToString("yyyyMMdd")

        Dim strAppVersion As String
        Dim s_blance As String
        Dim sUrl As String
        Dim sFileName As String

        '　＝＝＝＝＝＝＝＝＝　Verチェックロジック start　＝＝＝＝＝＝＝＝⇓⇓⇓⇓
        strAppVersion = Replace(My.Application.Info.Version.ToString(), ".", "")
        s_blance = (Int32.Parse(strAppVersion) / 10).ToString

        '１．まずは存在チェック
        sUrl = "http://updates.example/ipatgox/Version/"
        sFileName = "Ver" & s_blance & ".txt"

        ' If no file exists for this version, the app refuses to run.
        If CheckFileExists(sUrl, sFileName) = False Then
            MsgBox("このバージョンは動作しません。最新のIPATGOXをインストールしてください")
            Application.Exit()
            Exit Sub
        End If

        '2.読込　と　表示
        Dim msg0 As String = GetFileContents(sUrl, sFileName)
        ' The version file may also carry a message, which is shown only when its text is not
        ' empty.
        If Not String.IsNullOrEmpty(msg0) Then
            MsgBox(msg0)
        End If
        '　＝＝＝＝＝＝＝＝＝　Verチェックロジック end　＝＝⇑⇑⇑⇑⇑⇑⇑⇑⇑⇑⇑

        Call IniRead()

        '出馬表初期設定
        TextBoxRace_init()

        ' The betting limit is shown only when DispGendogaku is set. GendoGaku returns -1 when it
        ' cannot get the amount, and dashes are shown instead. Otherwise "N0" adds thousands
        ' separators, so 12345 shows as "12,345円".
        If DispGendogaku = True Then
            '即パット購入限度額表示　
            Dim genzangaku As Long
            Dim gzgname As String

            genzangaku = GendoGaku()

            ' Vote_Kouza only chooses the label. Any value other than "IPAT" gets the balance
            ' label.
            If Vote_Kouza = "IPAT" Then
                gzgname = "即パット購入限度額 "
            Else
                gzgname = "UMACA投票可能残高(A+B) "
            End If

            If genzangaku = -1 Then
                TextBoxGen.Text = vbCrLf & gzgname & "------円"
            Else
                TextBoxGen.Text = vbCrLf & gzgname & genzangaku.ToString("N0") & "円"
            End If
        Else
            TextBoxGen.Text = ""
        End If
        '時間無効
        Call button_Time_Disabled()


        'キータッチを無効にする
        '==================
        Me.ActiveControl = Nothing
    End Sub


    ''' <summary>
    ''' Places a win bet on the current axis horse of race rn after an OK/Cancel confirmation.
    ''' Jiku_No comes from Axis, and 0 there means no horse has been chosen yet.
    ''' </summary>
    Private Sub Vote_Go_Tansyo(rn As Integer)
        Dim res As DialogResult
        Dim voterecode As String
        Dim msgstr As String
        Dim ret As Long

        ' Jiku_No is 0 before any odds have been processed, and also when every Surcharge is 0, so
        ' no bet is possible in either case.
        If Race(rn).Jiku_No = 0 Then
            MsgBox("対象馬がいません")
            Exit Sub
        End If

        ' The "00(" and "0)" formats give text like "07(3)" for horse 7 at popularity 3.
        msgstr = Race(rn).JoName & Race(rn).RaceNo _
            & "R 馬番 " & Race(rn).Jiku_No.ToString("00(") & Race(rn).Jiku_Ninki.ToString("0)") _
            & vbCrLf & " 単勝に " & Vote_Tansyo & "円 を投票します"
        res = MessageBox.Show(msgstr, "投票確認", MessageBoxButtons.OKCancel)

        If res = DialogResult.OK Then
            ' Builds the comma-separated record passed to Vote_data: date, course code, race
            ' number, bet type, NORMAL, an empty field, the two-digit horse number and the amount.
            ' For horse 7 and amount 100, the record ends with ",TANSYO,NORMAL,,07,100".
            voterecode = TodayDateText + "," + common.JoNameToJoEng(Race(rn).JoName) + "," + common.RaceNoCnv(Race(rn).RaceNo) + ",TANSYO,NORMAL,," + Race(rn).Jiku_No.ToString("00") + "," + Vote_Tansyo
            ret = Vote_data(voterecode)

            ' Vote_data returns 0 on success, and any other value gets the same failure message.
            If ret = 0 Then
                MsgBox("投票処理を実行しました")
            Else
                MsgBox("投票が締め切られたか、または失敗しました")
            End If
        End If

        ' The limit is refreshed even when the user cancels, so the display stays current after
        ' any button press.
        If DispGendogaku = True Then
            '即パット購入限度額表示　
            Dim genzangaku As Long
            Dim gzgname As String
            genzangaku = GendoGaku()
            If Vote_Kouza = "IPAT" Then
                gzgname = "即パット購入限度額 "
            Else
                gzgname = "UMACA投票可能残高(A+B) "
            End If

            If genzangaku = -1 Then
                TextBoxGen.Text = vbCrLf & gzgname & "------円"
            Else
                TextBoxGen.Text = vbCrLf & gzgname & genzangaku.ToString("N0") & "円"
            End If
        Else
            TextBoxGen.Text = ""
        End If
        'キータッチを無効にする
        '==================
        Me.ActiveControl = Nothing
    End Sub

    ''' <summary>
    ''' Does the same as Vote_Go_Tansyo but places a place bet (FUKUSYO) using Vote_Fukusyo as the
    ''' amount. Its no-horse message also names the race.
    ''' </summary>
    Private Sub Vote_Go_Fukusyo(rn As Integer)
        Dim res As DialogResult
        Dim voterecode As String
        Dim msgstr As String
        Dim ret As Long

        If Race(rn).Jiku_No = 0 Then
            MsgBox(Race(rn).JoName & Race(rn).RaceNo & " 対象馬がいません")
            Exit Sub
        End If

        msgstr = Race(rn).JoName & Race(rn).RaceNo _
            & "R 馬番 " & Race(rn).Jiku_No.ToString("00(") & Race(rn).Jiku_Ninki.ToString("0)") _
            & vbCrLf & " 複勝に " & Vote_Fukusyo & "円 を投票します"
        res = MessageBox.Show(msgstr, "投票確認", MessageBoxButtons.OKCancel)
        If res = DialogResult.OK Then
            ' Has the same record layout as the win bet. Only the bet type and the amount differ.
            voterecode = TodayDateText + "," + common.JoNameToJoEng(Race(rn).JoName) + "," + common.RaceNoCnv(Race(rn).RaceNo) + ",FUKUSYO,NORMAL,," + Race(rn).Jiku_No.ToString("00") + "," + Vote_Fukusyo
            ret = Vote_data(voterecode)

            If ret = 0 Then
                MsgBox("投票処理を実行しました")
            Else
                MsgBox("投票が締め切られたか、または失敗しました")
            End If
        End If

        If DispGendogaku = True Then
            '即パット購入限度額表示　
            Dim genzangaku As Long
            Dim gzgname As String
            genzangaku = GendoGaku()
            If Vote_Kouza = "IPAT" Then
                gzgname = "即パット購入限度額 "
            Else
                gzgname = "UMACA投票可能残高(A+B) "
            End If

            If genzangaku = -1 Then
                TextBoxGen.Text = vbCrLf & gzgname & "------円"
            Else
                TextBoxGen.Text = vbCrLf & gzgname & genzangaku.ToString("N0") & "円"
            End If
        Else
            TextBoxGen.Text = ""
        End If
        'キータッチを無効にする
        '==================
        Me.ActiveControl = Nothing
    End Sub

    'タイマーコントロール　1秒タイマー
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Runs once a second. It updates the clock and counts TimeZanCnt down by 1, but shows 0
        ' instead of a negative number if a Timer1 cycle runs late.
        Dim timer2time As DateTime = DateTime.Now
        TextBox_Time.Text = vbCrLf & timer2time.ToString("yyyy/MM/dd (ddd) HH:mm:ss")
        TimeZanCnt -= 1
        If TimeZanCnt < 0 Then
            TextBox_Cnt.Text = vbCrLf & "0"
        Else
            TextBox_Cnt.Text = vbCrLf & TimeZanCnt.ToString("0")
        End If
    End Sub

    ' --------------------------------------------------------------
    ' タイマーコントロール　30秒タイマー
    ' -------------------------------------------------------------
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim dtime As DateTime

        ' Checking the agent on every cycle keeps the polling from running against a JVLink that
        ' is not there.
        If Not IsProcessRunning("JVLinkagent") Then
            MsgBox("JVLinkが常駐していません" & vbCrLf & "Windowsを再起動してみるか" & vbCrLf & "JVLinkを再インストールしてみてください")
            Application.Exit()
            Exit Sub
        End If

        TextBox_Cnt.Text = vbCrLf & "0"
        ' Blue marks the busy part of the cycle, and the color goes back to black before the odds
        ' poll starts. Me.Refresh paints the change at once, because the work that follows blocks
        ' the UI thread.
        TextBox_Time.BackColor = Color.Blue
        ' Resets the countdown that Timer2 shows, to match the start of a new cycle.
        TimeZanCnt = 130


        ' ----------------------------------------------------
        Me.Refresh()

        '現在時刻を取得

        dtime = DateTime.Now
        ' These button-state routines run on every cycle, before the limit and odds are refreshed.
        Call button_Time_Disabled()
        Call button_chg()

        If DispGendogaku = True Then
            '即パット購入限度額表示　
            Dim genzangaku As Long
            Dim gzgname As String
            genzangaku = GendoGaku()
            If Vote_Kouza = "IPAT" Then
                gzgname = "即パット購入限度額 "
            Else
                gzgname = "UMACA投票可能残高(A+B) "
            End If

            If genzangaku = -1 Then
                TextBoxGen.Text = vbCrLf & gzgname & "------円"
            Else
                TextBoxGen.Text = vbCrLf & gzgname & genzangaku.ToString("N0") & "円"
            End If
        Else
            TextBoxGen.Text = ""
        End If

        TextBox_Time.BackColor = Color.Black
        ' The form is repainted after the poll whether it succeeded or not. Only the return value
        ' differs.
        If Odds_Get(dtime) = False Then
            Me.Refresh()
        Else
            'オッズ取得成功   ここが正常
            '明示的に再描画　
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Polls the odds for every race inside its time window and updates each race's axis horse. It
    ''' returns False as soon as one race gives no usable record within the read limit, and any
    ''' later races wait until the next cycle. It returns True otherwise, including when no race is
    ''' in the window.
    ''' </summary>
    Private Function Odds_Get(nowdt As DateTime) As Boolean

        Dim r As Integer
        Dim ret As Long
        Dim buf As String = ""
        Dim filename As String = ""
        Dim k As Integer
        TodayDateText = nowdt.ToString("yyyyMMdd")


        For r = 0 To RaceCnt - 1

            ' Skips races that start within one minute or have already started. For a race at
            ' 10:30, when it is 10:29:30, 10:29 is earlier than now, so the race is skipped.
            If Race(r).HassouTime.AddMinutes(-1) < DateTime.Now Then
                Continue For
            End If


            ' Skips races more than two hours away. For a race at 12:00, it is skipped at 9:59
            ' (10:00 is later than now) and polled from 10:01.
            If Race(r).HassouTime.AddHours(-2) > DateTime.Now Then
                Continue For
            End If


            ' -------------------------------------------------------------------------
            '  該当のデータがある場合のみ　オッズの再取得開始
            '  該当データがない場合、ただリフレッシュ
            ' -------------------------------------------------------------------------
            System.Threading.Thread.Sleep(500)


            ' Takes the half-second sleep off the countdown, so the countdown still tracks the
            ' time spent on each race that is polled.
            TimeZanCnt -= 0.5
            '==================================
            ' RT_ODDS API にてオッズの取得ループ
            ret = AxJVLink1.JVRTOpen("0B31", TodayDateText + JoNameToJocd(Race(r).JoName) + Race(r).RaceNo) ' S + 月日 + JyoCD + RN
            ' The read counter starts again for each race, so one slow race does not use up the
            ' attempts of the next.
            k = 0


            ' データを読み込む
            Do
                ' JVRead fills buf and filename. The loop stops only on a record whose first three
                ' characters are "O11", or after the counter reaches its limit.
                ret = AxJVLink1.JVRead(buf, 90000, filename)

                ' 入力が無く、空の読み込みを行った場合　
                If ret > -3 Then

                    ' 対象レースがなす場合　レース終了を検知
                    ' =================================================
                    If Not buf Is Nothing Then
                        ' The length test keeps Substring from throwing on a short or empty
                        ' buffer.
                        If buf.Length >= 3 Then
                            If buf.Substring(0, 3) = "O11" Then
                                Exit Do
                            End If
                        End If
                    End If
                End If

                ' Every read counts, an error code too, so that a failed open ends the loop.
                k = k + 1

                ' Closes the stream before giving up, because JVLink will not open the next stream
                ' until the current one is closed.
                If k > 10 Then
                    ret = AxJVLink1.JVClose()
                    Return False
                End If

            Loop

            'JVLink オッズデータ読込が終了する
            ret = AxJVLink1.JVClose()
            ' -------------------------------------------------------------------------------------
            '  単勝オッズと投票数のセットとCfg_Kajoの計算
            ' -------------------------------------------------------------------------------------

            Race(r).Tousu = Integer.Parse(buf.Substring(35, 2))

            ' HappyoTime is one shared field, so after a cycle it holds the value from the last
            ' race that was polled.
            HappyoTime = buf.Substring(27, 8)

            ' Hyo_TANSYO must run before Axis, because Axis ranks the Surcharge values that
            ' Hyo_TANSYO writes.
            Hyo_TANSYO(r, buf)

            Axis(r)

        Next

        Return True

    End Function

    ''' <summary>
    ''' Reads the total and up to 18 horse entries from one odds record for race r. Each entry is 8
    ''' characters long and starts at offset 43: a 2-digit horse number, a 4-digit value with one
    ''' implied decimal place, and a 2-digit popularity.
    ''' </summary>
    Public Sub Hyo_TANSYO(r As Integer, buf As String)
        Dim i As Integer
        Dim tmpstr As String

        ' Moves the previous poll's total into A before reading the new one into B, so each
        ' Surcharge compares two polls in a row.
        Race(r).TotalHyousuA = Race(r).TotalHyousuB
        ' The 11-character total is parsed as a Double and then rounded to an Integer by CInt.
        Race(r).TotalHyousuB = CInt(Double.Parse(buf.Substring(927, 11)))

        For i = 1 To 18
            tmpstr = buf.Substring(43 + (i - 1) * 8 + 2, 4)
            ' Blanks and placeholders are skipped. Skipping "0000" also prevents the division by
            ' zero in the share formula below.
            If tmpstr <> "0000" AndAlso tmpstr <> "----" AndAlso tmpstr <> "****" AndAlso tmpstr <> "    " Then
                Dim uma_no As Integer = Integer.Parse(buf.Substring(43 + (i - 1) * 8, 2))
                Race(r).uma(uma_no).TanNinki = Integer.Parse(buf.Substring(49 + (i - 1) * 8, 2))

                Race(r).uma(uma_no).ShareA = Race(r).uma(uma_no).ShareB
                ' The value is divided by 10 and then divided into 80% of the total. For a total
                ' of 100000 and "0025" (2.5), ShareB is 100000 × 0.8 / 2.5 = 32000.
                Race(r).uma(uma_no).ShareB = Race(r).TotalHyousuB * 0.8 / (Double.Parse(tmpstr) / 10.0)

                ' No Surcharge is computed until two polls have both given a positive total, so a
                ' horse keeps its old Surcharge on the first poll.
                If Race(r).TotalHyousuA > 0 And Race(r).TotalHyousuB > 0 Then
                    If Race(r).TotalHyousuA = 0 Or Race(r).TotalHyousuB = 0 Or Race(r).TotalHyousuA = Race(r).TotalHyousuB Then
                        Race(r).uma(uma_no).Surcharge = 0
                    Else
                        ' Example: totals A=90000 and B=100000, shares 28800 then 32000. That
                        ' gives (−10000) × (−3200) / 10000 = 3200. The result is positive when the
                        ' total and the horse's share move the same way, and negative results are
                        ' set to 0.
                        Race(r).uma(uma_no).Surcharge = (Race(r).TotalHyousuA - Race(r).TotalHyousuB) * _
                            (Race(r).uma(uma_no).ShareA - Race(r).uma(uma_no).ShareB) / 10000

                        If Race(r).uma(uma_no).Surcharge < 0 Then
                            Race(r).uma(uma_no).Surcharge = 0
                        End If
                    End If
                End If

            End If
        Next i
    End Sub

    ''' <summary>
    ''' Chooses race r's axis horse: the horse from 1 to Tousu with the largest positive Surcharge.
    ''' The strict comparison means ties go to the lower horse number. If every Surcharge is 0,
    ''' axnum stays 0 and Jiku_No = 0 tells the vote routines there is no horse.
    ''' </summary>
    Public Sub Axis(r As Integer)
        Dim i As Integer
        Dim axnum As Integer
        Dim axKajo As Double
        axnum = 0
        axKajo = 0
        For i = 1 To Race(r).Tousu
            If axKajo < Race(r).uma(i).Surcharge Then
                axKajo = Race(r).uma(i).Surcharge
                axnum = i
            End If
        Next
        Race(r).Jiku_No = axnum
        Race(r).Jiku_Kajo = axKajo
        ' When axnum is 0 this reads slot 0, which Hyo_TANSYO never fills from the odds record.
        Race(r).Jiku_Ninki = Race(r).uma(axnum).TanNinki
    End Sub

    Private Sub ConfigButton_Click(sender As Object, e As EventArgs) Handles ConfigButton.Click
        Dim sform As New FormConfig
        ' The settings dialog is modal, so the main form waits until it closes. Dispose is called
        ' afterwards because ShowDialog does not dispose the form.
        sform.ShowDialog(Me)
        sform.Dispose()
    End Sub

    ''' <summary>
    ''' Opens and then closes the real-time stream so that no JVLink stream is left open when the
    ''' app exits.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim ret As Long

        ' 前回実行時最後に読込中のデータがあれば
        ' そのデータの次から読込を行う　という設定を
        ' 行っておけば（デフォルト設定）、いつJVCloseを
        ' 呼んでも構いません
        ret = AxJVLink1.JVRTOpen("0B31", "20231203091")

        'JVCloseは呼ばないと次が開かないので！！
        ret = AxJVLink1.JVClose()

    End Sub

    Private Sub EndButton_Click(sender As Object, e As EventArgs) Handles EndButton.Click
        Dim ret As Long

        ' 前回実行時最後に読込中のデータがあれば
        ' そのデータの次から読込を行う　という設定を
        ' 行っておけば（デフォルト設定）、いつJVCloseを
        ' 呼んでも構いません
        ret = AxJVLink1.JVRTOpen("0B31", "20231203091")

        'JVCloseは呼ばないと次が開かないので！！
        ret = AxJVLink1.JVClose()

        ' Close raises FormClosing, so the open/close pair above runs a second time on this path.
        Close()
    End Sub

    ''' <summary>
    ''' Sets up the 36-row race grid (rows A, B and C with 12 each). Every row's text box and both
    ''' vote buttons are disabled first. Then only the text boxes for the first RaceCnt races are
    ''' enabled and filled. The vote buttons stay disabled here.
    ''' </summary>
    Private Sub TextBoxRace_init()
        TextBoxA01.Enabled = False
        ButtonAT01.Enabled = False
        ButtonAF01.Enabled = False

        TextBoxA02.Enabled = False
        ButtonAT02.Enabled = False
        ButtonAF02.Enabled = False

        TextBoxA03.Enabled = False
        ButtonAT03.Enabled = False
        ButtonAF03.Enabled = False

        TextBoxA04.Enabled = False
        ButtonAT04.Enabled = False
        ButtonAF04.Enabled = False

        TextBoxA05.Enabled = False
        ButtonAT05.Enabled = False
        ButtonAF05.Enabled = False

        TextBoxA06.Enabled = False
        ButtonAT06.Enabled = False
        ButtonAF06.Enabled = False

        TextBoxA07.Enabled = False
        ButtonAT07.Enabled = False
        ButtonAF07.Enabled = False

        TextBoxA08.Enabled = False
        ButtonAT08.Enabled = False
        ButtonAF08.Enabled = False

        TextBoxA09.Enabled = False
        ButtonAT09.Enabled = False
        ButtonAF09.Enabled = False

        TextBoxA10.Enabled = False
        ButtonAT10.Enabled = False
        ButtonAF10.Enabled = False

        TextBoxA11.Enabled = False
        ButtonAT11.Enabled = False
        ButtonAF11.Enabled = False

        TextBoxA12.Enabled = False
        ButtonAT12.Enabled = False
        ButtonAF12.Enabled = False

        TextBoxB01.Enabled = False
        ButtonBT01.Enabled = False
        ButtonBF01.Enabled = False

        TextBoxB02.Enabled = False
        ButtonBT02.Enabled = False
        ButtonBF02.Enabled = False

        TextBoxB03.Enabled = False
        ButtonBT03.Enabled = False
        ButtonBF03.Enabled = False

        TextBoxB04.Enabled = False
        ButtonBT04.Enabled = False
        ButtonBF04.Enabled = False

        TextBoxB05.Enabled = False
        ButtonBT05.Enabled = False
        ButtonBF05.Enabled = False

        TextBoxB06.Enabled = False
        ButtonBT06.Enabled = False
        ButtonBF06.Enabled = False

        TextBoxB07.Enabled = False
        ButtonBT07.Enabled = False
        ButtonBF07.Enabled = False

        TextBoxB08.Enabled = False
        ButtonBT08.Enabled = False
        ButtonBF08.Enabled = False

        TextBoxB09.Enabled = False
        ButtonBT09.Enabled = False
        ButtonBF09.Enabled = False

        TextBoxB10.Enabled = False
        ButtonBT10.Enabled = False
        ButtonBF10.Enabled = False

        TextBoxB11.Enabled = False
        ButtonBT11.Enabled = False
        ButtonBF11.Enabled = False

        TextBoxB12.Enabled = False
        ButtonBT12.Enabled = False
        ButtonBF12.Enabled = False

        TextBoxC01.Enabled = False
        ButtonCT01.Enabled = False
        ButtonCF01.Enabled = False

        TextBoxC02.Enabled = False
        ButtonCT02.Enabled = False
        ButtonCF02.Enabled = False

        TextBoxC03.Enabled = False
        ButtonCT03.Enabled = False
        ButtonCF03.Enabled = False

        TextBoxC04.Enabled = False
        ButtonCT04.Enabled = False
        ButtonCF04.Enabled = False

        TextBoxC05.Enabled = False
        ButtonCT05.Enabled = False
        ButtonCF05.Enabled = False

        TextBoxC06.Enabled = False
        ButtonCT06.Enabled = False
        ButtonCF06.Enabled = False

        TextBoxC07.Enabled = False
        ButtonCT07.Enabled = False
        ButtonCF07.Enabled = False

        TextBoxC08.Enabled = False
        ButtonCT08.Enabled = False
        ButtonCF08.Enabled = False

        TextBoxC09.Enabled = False
        ButtonCT09.Enabled = False
        ButtonCF09.Enabled = False

        TextBoxC10.Enabled = False
        ButtonCT10.Enabled = False
        ButtonCF10.Enabled = False

        TextBoxC11.Enabled = False
        ButtonCT11.Enabled = False
        ButtonCF11.Enabled = False

        TextBoxC12.Enabled = False
        ButtonCT12.Enabled = False
        ButtonCF12.Enabled = False

        Dim i As Integer
        Dim s As String

        ' The grid position follows the sorted Race order, so index 0 is row A01 and index 35 is
        ' C12. Races with an index above 35 get no text box.
        For i = 0 To RaceCnt - 1
            ' Each row reads as course name, race number, "R" and the start time, for example
            ' "…11R 15:40".
            s = Race(i).JoName & Race(i).RaceNo & "R " & Race(i).HassouTime.ToString("HH:mm")
            Select Case i
                Case 0
                    TextBoxA01.Enabled = True
                    TextBoxA01.Text = s
                Case 1
                    TextBoxA02.Enabled = True
                    TextBoxA02.Text = s
                Case 2
                    TextBoxA03.Enabled = True
                    TextBoxA03.Text = s
                Case 3
                    TextBoxA04.Enabled = True
                    TextBoxA04.Text = s
                Case 4
                    TextBoxA05.Enabled = True
                    TextBoxA05.Text = s
                Case 5
                    TextBoxA06.Enabled = True
                    TextBoxA06.Text = s
                Case 6
                    TextBoxA07.Enabled = True
                    TextBoxA07.Text = s
                Case 7
                    TextBoxA08.Enabled = True
                    TextBoxA08.Text = s
                Case 8
                    TextBoxA09.Enabled = True
                    TextBoxA09.Text = s
                Case 9
                    TextBoxA10.Enabled = True
                    TextBoxA10.Text = s
                Case 10
                    TextBoxA11.Enabled = True
                    TextBoxA11.Text = s
                Case 11
                    TextBoxA12.Enabled = True
                    TextBoxA12.Text = s
                Case 12
                    TextBoxB01.Enabled = True
                    TextBoxB01.Text = s
                Case 13
                    TextBoxB02.Enabled = True
                    TextBoxB02.Text = s
                Case 14
                    TextBoxB03.Enabled = True
                    TextBoxB03.Text = s
                Case 15
                    TextBoxB04.Enabled = True
                    TextBoxB04.Text = s
                Case 16
                    TextBoxB05.Enabled = True
                    TextBoxB05.Text = s
                Case 17
                    TextBoxB06.Enabled = True
                    TextBoxB06.Text = s
                Case 18
                    TextBoxB07.Enabled = True
                    TextBoxB07.Text = s
                Case 19
                    TextBoxB08.Enabled = True
                    TextBoxB08.Text = s
                Case 20
                    TextBoxB09.Enabled = True
                    TextBoxB09.Text = s
                Case 21
                    TextBoxB10.Enabled = True
                    TextBoxB10.Text = s
                Case 22
                    TextBoxB11.Enabled = True
                    TextBoxB11.Text = s
                Case 23
                    TextBoxB12.Enabled = True
                    TextBoxB12.Text = s
                Case 24
                    TextBoxC01.Enabled = True
                    TextBoxC01.Text = s
                Case 25
                    TextBoxC02.Enabled = True
                    TextBoxC02.Text = s
                Case 26
                    TextBoxC03.Enabled = True
                    TextBoxC03.Text = s
                Case 27
                    TextBoxC04.Enabled = True
                    TextBoxC04.Text = s
                Case 28
                    TextBoxC05.Enabled = True
                    TextBoxC05.Text = s
                Case 29
                    TextBoxC06.Enabled = True
                    TextBoxC06.Text = s
                Case 30
                    TextBoxC07.Enabled = True
                    TextBoxC07.Text = s
                Case 31
                    TextBoxC08.Enabled = True
                    TextBoxC08.Text = s
                Case 32
                    TextBoxC09.Enabled = True
                    TextBoxC09.Text = s
                Case 33
                    TextBoxC10.Enabled = True
                    TextBoxC10.Text = s
                Case 34
                    TextBoxC11.Enabled = True
                    TextBoxC11.Text = s
                Case 35
                    TextBoxC12.Enabled = True
                    TextBoxC12.Text = s
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Win buttons map to race indexes by position: row A is 0 to 11, row B is 12 to 23 and row C
    ''' is 24 to 35, matching the grid built in TextBoxRace_init.
    ''' </summary>
    Private Sub ButtonAT01_Click(sender As Object, e As EventArgs) Handles ButtonAT01.Click
        Vote_Go_Tansyo(0)
    End Sub

    Private Sub ButtonAT02_Click(sender As Object, e As EventArgs) Handles ButtonAT02.Click
        Vote_Go_Tansyo(1)
    End Sub

    Private Sub ButtonAT03_Click(sender As Object, e As EventArgs) Handles ButtonAT03.Click
        Vote_Go_Tansyo(2)
    End Sub

    Private Sub ButtonAT04_Click(sender As Object, e As EventArgs) Handles ButtonAT04.Click
        Vote_Go_Tansyo(3)
    End Sub

    Private Sub ButtonAT05_Click(sender As Object, e As EventArgs) Handles ButtonAT05.Click
        Vote_Go_Tansyo(4)
    End Sub

    Private Sub ButtonAT06_Click(sender As Object, e As EventArgs) Handles ButtonAT06.Click
        Vote_Go_Tansyo(5)
    End Sub

    Private Sub ButtonAT07_Click(sender As Object, e As EventArgs) Handles ButtonAT07.Click
        Vote_Go_Tansyo(6)
    End Sub

    Private Sub ButtonAT08_Click(sender As Object, e As EventArgs) Handles ButtonAT08.Click
        Vote_Go_Tansyo(7)
    End Sub

    Private Sub ButtonAT09_Click(sender As Object, e As EventArgs) Handles ButtonAT09.Click
        Vote_Go_Tansyo(8)
    End Sub

    Private Sub ButtonAT10_Click(sender As Object, e As EventArgs) Handles ButtonAT10.Click
        Vote_Go_Tansyo(9)
    End Sub

    Private Sub ButtonAT11_Click(sender As Object, e As EventArgs) Handles ButtonAT11.Click
        Vote_Go_Tansyo(10)
    End Sub

    Private Sub ButtonAT12_Click(sender As Object, e As EventArgs) Handles ButtonAT12.Click
        Vote_Go_Tansyo(11)
    End Sub

    Private Sub ButtonBT01_Click(sender As Object, e As EventArgs) Handles ButtonBT01.Click
        Vote_Go_Tansyo(12)
    End Sub

    Private Sub ButtonBT02_Click(sender As Object, e As EventArgs) Handles ButtonBT02.Click
        Vote_Go_Tansyo(13)
    End Sub

    Private Sub ButtonBT03_Click(sender As Object, e As EventArgs) Handles ButtonBT03.Click
        Vote_Go_Tansyo(14)
    End Sub

    Private Sub ButtonBT04_Click(sender As Object, e As EventArgs) Handles ButtonBT04.Click
        Vote_Go_Tansyo(15)
    End Sub

    Private Sub ButtonBT05_Click(sender As Object, e As EventArgs) Handles ButtonBT05.Click
        Vote_Go_Tansyo(16)
    End Sub

    Private Sub ButtonBT06_Click(sender As Object, e As EventArgs) Handles ButtonBT06.Click
        Vote_Go_Tansyo(17)
    End Sub

    Private Sub ButtonBT07_Click(sender As Object, e As EventArgs) Handles ButtonBT07.Click
        Vote_Go_Tansyo(18)
    End Sub

    Private Sub ButtonBT08_Click(sender As Object, e As EventArgs) Handles ButtonBT08.Click
        Vote_Go_Tansyo(19)
    End Sub

    Private Sub ButtonBT09_Click(sender As Object, e As EventArgs) Handles ButtonBT09.Click
        Vote_Go_Tansyo(20)
    End Sub

    Private Sub ButtonBT10_Click(sender As Object, e As EventArgs) Handles ButtonBT10.Click
        Vote_Go_Tansyo(21)
    End Sub

    Private Sub ButtonBT11_Click(sender As Object, e As EventArgs) Handles ButtonBT11.Click
        Vote_Go_Tansyo(22)
    End Sub

    Private Sub ButtonBT12_Click(sender As Object, e As EventArgs) Handles ButtonBT12.Click
        Vote_Go_Tansyo(23)
    End Sub

    Private Sub ButtonCT01_Click(sender As Object, e As EventArgs) Handles ButtonCT01.Click
        Vote_Go_Tansyo(24)
    End Sub

    Private Sub ButtonCT02_Click(sender As Object, e As EventArgs) Handles ButtonCT02.Click
        Vote_Go_Tansyo(25)
    End Sub

    Private Sub ButtonCT03_Click(sender As Object, e As EventArgs) Handles ButtonCT03.Click
        Vote_Go_Tansyo(26)
    End Sub

    Private Sub ButtonCT04_Click(sender As Object, e As EventArgs) Handles ButtonCT04.Click
        Vote_Go_Tansyo(27)
    End Sub

    Private Sub ButtonCT05_Click(sender As Object, e As EventArgs) Handles ButtonCT05.Click
        Vote_Go_Tansyo(28)
    End Sub

    Private Sub ButtonCT06_Click(sender As Object, e As EventArgs) Handles ButtonCT06.Click
        Vote_Go_Tansyo(29)
    End Sub

    Private Sub ButtonCT07_Click(sender As Object, e As EventArgs) Handles ButtonCT07.Click
        Vote_Go_Tansyo(30)
    End Sub

    Private Sub ButtonCT08_Click(sender As Object, e As EventArgs) Handles ButtonCT08.Click
        Vote_Go_Tansyo(31)
    End Sub

    Private Sub ButtonCT09_Click(sender As Object, e As EventArgs) Handles ButtonCT09.Click
        Vote_Go_Tansyo(32)
    End Sub

    Private Sub ButtonCT10_Click(sender As Object, e As EventArgs) Handles ButtonCT10.Click
        Vote_Go_Tansyo(33)
    End Sub

    Private Sub ButtonCT11_Click(sender As Object, e As EventArgs) Handles ButtonCT11.Click
        Vote_Go_Tansyo(34)
    End Sub

    Private Sub ButtonCT12_Click(sender As Object, e As EventArgs) Handles ButtonCT12.Click
        Vote_Go_Tansyo(35)
    End Sub

    ''' <summary>
    ''' Place buttons use the same mapping as the win buttons, so ButtonAF01 and ButtonAT01 act on
    ''' the same race.
    ''' </summary>
    Private Sub ButtonAF01_Click(sender As Object, e As EventArgs) Handles ButtonAF01.Click
        Vote_Go_Fukusyo(0)
    End Sub

    Private Sub ButtonAF02_Click(sender As Object, e As EventArgs) Handles ButtonAF02.Click
        Vote_Go_Fukusyo(1)
    End Sub

    Private Sub ButtonAF03_Click(sender As Object, e As EventArgs) Handles ButtonAF03.Click
        Vote_Go_Fukusyo(2)
    End Sub

    Private Sub ButtonAF04_Click(sender As Object, e As EventArgs) Handles ButtonAF04.Click
        Vote_Go_Fukusyo(3)
    End Sub

    Private Sub ButtonAF05_Click(sender As Object, e As EventArgs) Handles ButtonAF05.Click
        Vote_Go_Fukusyo(4)
    End Sub

    Private Sub ButtonAF06_Click(sender As Object, e As EventArgs) Handles ButtonAF06.Click
        Vote_Go_Fukusyo(5)
    End Sub

    Private Sub ButtonAF07_Click(sender As Object, e As EventArgs) Handles ButtonAF07.Click
        Vote_Go_Fukusyo(6)
    End Sub

    Private Sub ButtonAF08_Click(sender As Object, e As EventArgs) Handles ButtonAF08.Click
        Vote_Go_Fukusyo(7)
    End Sub

    Private Sub ButtonAF09_Click(sender As Object, e As EventArgs) Handles ButtonAF09.Click
        Vote_Go_Fukusyo(8)
    End Sub

    Private Sub ButtonAF10_Click(sender As Object, e As EventArgs) Handles ButtonAF10.Click
        Vote_Go_Fukusyo(9)
    End Sub

    Private Sub ButtonAF11_Click(sender As Object, e As EventArgs) Handles ButtonAF11.Click
        Vote_Go_Fukusyo(10)
    End Sub

    Private Sub ButtonAF12_Click(sender As Object, e As EventArgs) Handles ButtonAF12.Click
        Vote_Go_Fukusyo(11)
    End Sub

    Private Sub ButtonBF01_Click(sender As Object, e As EventArgs) Handles ButtonBF01.Click
        Vote_Go_Fukusyo(12)
    End Sub

    Private Sub ButtonBF02_Click(sender As Object, e As EventArgs) Handles ButtonBF02.Click
        Vote_Go_Fukusyo(13)
    End Sub

    Private Sub ButtonBF03_Click(sender As Object, e As EventArgs) Handles ButtonBF03.Click
        Vote_Go_Fukusyo(14)
    End Sub

    Private Sub ButtonBF04_Click(sender As Object, e As EventArgs) Handles ButtonBF04.Click
        Vote_Go_Fukusyo(15)
    End Sub

    Private Sub ButtonBF05_Click(sender As Object, e As EventArgs) Handles ButtonBF05.Click
        Vote_Go_Fukusyo(16)
    End Sub

    Private Sub ButtonBF06_Click(sender As Object, e As EventArgs) Handles ButtonBF06.Click
        Vote_Go_Fukusyo(17)
    End Sub

    Private Sub ButtonBF07_Click(sender As Object, e As EventArgs) Handles ButtonBF07.Click
        Vote_Go_Fukusyo(18)
    End Sub

    Private Sub ButtonBF08_Click(sender As Object, e As EventArgs) Handles ButtonBF08.Click
        Vote_Go_Fukusyo(19)
    End Sub

    Private Sub ButtonBF09_Click(sender As Object, e As EventArgs) Handles ButtonBF09.Click
        Vote_Go_Fukusyo(20)
    End Sub

    Private Sub ButtonBF10_Click(sender As Object, e As EventArgs) Handles ButtonBF10.Click
        Vote_Go_Fukusyo(21)
    End Sub

    ''' <summary>
    ''' ButtonBF11 is the 23rd place button, so it maps to race index 22.
    ''' </summary>
    Private Sub ButtonBF11_Click(sender As Object, e As EventArgs) Handles ButtonBF11.Click
        Vote_Go_Fukusyo(22)
    End Sub
End Class
