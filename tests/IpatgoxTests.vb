Imports System.IO
Imports Xunit
Imports ipatgox
Imports ipatgox.AppState

''' <summary>
''' 002_ipatgox, begun behind its version check: what Form1_Load and Form1 do after it, in the
''' order that they join it. The races come from the race-data server stand-in, the odds from the
''' JV-Link stand-in and the votes go to the ipatgo stand-in at c:\pelrolix\ipatgo.
''' </summary>
Public Class IpatgoxTests

    ''' <summary>
    ''' Shared by the served race file's name, the race lines, the odds record path and the expected
    ''' vote records.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Now.ToString("yyyyMMdd")
    Private Shared ReadOnly StandIn As String = "c:/pelrolix/ipatgo/ipatgo.exe"

    ''' <summary>A Form1 whose 130-second poll stays off while a test runs.</summary>
    Private Shared Function NewForm1() As Form1
        Dim form As New Form1()
        ' The tests call the form's private steps themselves, so no tick may run them in between.
        form.Timer1.Enabled = False
        Return form
    End Function

    ''' <summary>Serves the schedule and today's race file, then reads them as Form1_Load does.</summary>
    Private Shared Sub LoadRaces(schedule As String(), ParamArray races As String())
        Dim served As String = Path.Combine(Root, "stubs/race-data/balloon/race")
        File.WriteAllLines(Path.Combine(served, "race_schedule.txt"), schedule)
        File.WriteAllLines(Path.Combine(served, "b" & Today & ".txt"), races)
        TodayDateText = Today
        For idx As Integer = 0 To 37
            ' ReDim without Preserve gives each of slots 0 to 37 a new horse array with indices 0
            ' to 19, so no horse data from an earlier test remains.
            ReDim Race(idx).uma(19)
        Next idx
        Server.RaceFileGet()
        Server.Race_Read()
        ' Only the RaceCnt entries just read are sorted, and the slots beyond them stay in place.
        Array.Sort(Race, 0, RaceCnt, New Form1.RaceDataComparer())
    End Sub

    Private Shared Function RaceLine(course As String, race As String, start As Date) As String
        ' The fields are the date, a blank, the course, the race number, the start time as HHmm, a
        ' blank and a fixed last field.
        Return String.Join(",", Today, "", course, race, start.ToString("HHmm"), "", "16")
    End Function

    ''' <summary>An O1 record: its horses as number, odds in tenths and popularity, 8 digits each.</summary>
    Private Shared Function O1(runners As Integer, pool As Long, ParamArray horses As String()) As String
        ' The header is "O11" padded with zeros to 27 characters, then the time as MMddHHmm, the
        ' runner count in two digits and six zeros, 43 characters in all.
        Dim record As String = "O11".PadRight(27, "0"c) & Date.Now.ToString("MMddHHmm") & runners.ToString("00") & "000000"
        record &= String.Concat(horses).PadRight(18 * 8, "0"c)
        ' With 3 horses, the horse block of 24 characters is padded to 18 × 8 = 144, giving 187
        ' characters. The record is then padded to 927 and ends with the pool in 11 digits, 938
        ' characters in all.
        Return record.PadRight(927, "0"c) & pool.ToString("00000000000")
    End Function

    Private Shared Function Funded(amount As String) As String
        Dim id As String = NewId()
        Assert.Equal(0, Run(StandIn, "deposit " & id & " 12345678 1234 9999 " & amount))
        Return id
    End Function

    <Fact>
    Public Sub IniRead_OnTheFirstStart_WritesTheDefaults()
        ' With no ipatgox.ini, IniRead falls back to its defaults and writes them out.
        File.Delete(Path.Combine(Folder, "ipatgox.ini"))
        IniFile.IniRead()
        Assert.Equal({"IPAT", "100", "100", "True"}, {Vote_Kouza, Vote_Tansyo, Vote_Fukusyo, DispGendogaku.ToString()})
        Dim written As String() = File.ReadAllLines(Path.Combine(Folder, "ipatgox.ini"))
        Assert.Subset(New HashSet(Of String)(written), New HashSet(Of String) From {"[BetMoney]", "Tansyo=100", "Fukusyo=100", "DispGendogaku=True", "VoteKouza=IPAT"})
        ' An InetID line is written even when no login is known.
        Assert.Contains(written, Function(l) l.StartsWith("InetID="))
    End Sub

    ''' <summary>
    ''' In the first row, 50 is below 100 and abc is not a number, so both stakes read as 100, and
    ''' lowercase true does not count as True. The account type is read as written.
    ''' </summary>
    <Theory>
    <InlineData("50", "abc", "true", "UMACA", "100", "100", False)>
    <InlineData("300", "1200", "True", "IPAT", "300", "1200", True)>
    Public Sub IniRead_TakesAStakeOf100OrMore_AndDispGendogakuOnlyForTrue(tansyo As String, fukusyo As String, disp As String, kouza As String,
                                                                          readTansyo As String, readFukusyo As String, readDisp As Boolean)
        File.WriteAllLines(Path.Combine(Folder, "ipatgox.ini"),
                           {"[BetMoney]", "Tansyo=" & tansyo, "Fukusyo=" & fukusyo, "[System]", "DispGendogaku=" & disp, "VoteKouza=" & kouza})
        IniFile.IniRead()
        Assert.Equal({readTansyo, readFukusyo, kouza}, {Vote_Tansyo, Vote_Fukusyo, Vote_Kouza})
        Assert.Equal(readDisp, DispGendogaku)
    End Sub

    <Theory>
    <InlineData(True, "30000", True, "即パット購入限度額 30,000円")>
    <InlineData(False, "7000", True, "UMACA投票可能残高(A+B) 7,000円")>
    <InlineData(True, "", True, "即パット購入限度額 ------円")>
    <InlineData(True, "30000", False, "")>
    Public Sub SettingsDialog_Ok_SavesTheIni_AndRedrawsTheAmountFromIpatgo(ipat As Boolean, funds As String, show As Boolean, shown As String)
        IniFile.IniRead()
        Dim id As String = If(funds = "", "", Funded(funds))
        ' main is the default Form1 instance. It is never shown, so the config button is fired
        ' with Click rather than Press.
        Dim main As Form1 = Global.ipatgox.My.MyProject.Forms.Form1
        main.Timer1.Enabled = False
        Using dialogs As New Dialogs()
            dialogs.OnForm = Sub(f)
                                 Dim config As FormConfig = CType(f, FormConfig)
                                 config.TextBox_INETID.Text = id
                                 config.TextBox_USER.Text = "12345678"
                                 config.TextBox_PASS.Text = "1234"
                                 config.TextBox_PARS.Text = "9999"
                                 config.TextBox_CardNo.Text = id
                                 config.TextBox_BirhDay.Text = "12345678"
                                 config.TextBoxUmacaPass.Text = "1234"
                                 config.TextBox_TANSYO.Text = "200"
                                 config.CheckDispGendogaku.Checked = show
                                 config.RadioButton_SokuPat.Checked = ipat
                                 config.RadioButton_Umaca.Checked = Not ipat
                                 config.OKButton.PerformClick()
                             End Sub
            Click(main.ConfigButton)
            ' The only modal form opened is the one titled 設定, and no message box appears.
            Assert.Equal({"設定"}, dialogs.Messages)
        End Using
        ' The amount is drawn on a second line, and with the box unticked the text stays empty.
        Assert.Equal(If(shown = "", "", vbCrLf & shown), main.TextBoxGen.Text)
        Dim saved As String() = File.ReadAllLines(Path.Combine(Folder, "ipatgox.ini"))
        Assert.Subset(New HashSet(Of String)(saved), New HashSet(Of String) From {"Tansyo=200", "VoteKouza=" & If(ipat, "IPAT", "UMACA")})
        ' The login fields are kept encrypted, and read back as they were typed.
        Assert.Empty(saved.Intersect({"InetID=" & id, "PassNo=1234", "ParsNo=9999", "CardNo=" & id, "BirthDay=12345678"}))
        IniFile.IniRead()
        Assert.Equal({id, "12345678", "1234", "9999", id, "12345678", "1234"}, {Inet.InetID, Inet.UserNo, Inet.PassNo, Inet.ParsNo, Umaca.CardNo, Umaca.BirthDay, Umaca.PassNo})
        ' Assigning Nothing to the default instance disposes it, so the next test that uses it
        ' gets a new form.
        Global.ipatgox.My.MyProject.Forms.Form1 = Nothing
    End Sub

    <Fact>
    Public Sub Races_AreServed_ReadAndSortedIntoSlots_AndThoseOutsideTheBettingWindowGreyed()
        Dim now As Date = Date.Now
        ' The schedule lists yesterday and today. Of the five lines, too,short is skipped, leaving
        ' 4 races.
        LoadRaces({Date.Today.AddDays(-1).ToString("yyyyMMdd"), Today},
                  RaceLine("東京", "11", now.AddMinutes(90)), RaceLine("中山", "02", now.AddMinutes(30)), "too,short",
                  RaceLine("東京", "02", now.AddHours(3)), RaceLine("中山", "01", now.AddMinutes(-10)))
        Assert.True(RaceDateFlg)
        Assert.Equal(4, RaceCnt)
        Assert.Equal({"中山01", "中山02", "東京02", "東京11"}, Race.Take(4).Select(Function(r) r.JoName & r.RaceNo))

        Dim form As Form1 = NewForm1()
        CallPrivate(form, "TextBoxRace_init")
        CallPrivate(form, "button_Time_Disabled")
        ' Only as many slots as there are races are enabled.
        Assert.Equal({True, True, True, True, False}, {form.TextBoxA01.Enabled, form.TextBoxA02.Enabled, form.TextBoxA03.Enabled, form.TextBoxA04.Enabled, form.TextBoxA05.Enabled})
        Assert.Equal("中山02R " & now.AddMinutes(30).ToString("HH:mm"), form.TextBoxA02.Text)
        ' Slot 1 (中山01, started 10 minutes ago) and slot 3 (東京02, three hours away) are greyed.
        ' Slot 2, 30 minutes away, is not.
        Assert.Equal({Color.Gainsboro, Color.Gainsboro}, {form.TextBoxA01.BackColor, form.TextBoxA03.BackColor})
        Assert.NotEqual(Color.Gainsboro, form.TextBoxA02.BackColor)
        ' Both must be False, so neither greyed slot's buttons are on.
        Assert.False(form.ButtonAT01.Enabled Or form.ButtonAF03.Enabled)
        Assert.Equal(2, RaceZanCnt)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub Races_WhenTheScheduleLacksToday_StayAsTheyWere()
        LoadRaces({Today}, RaceLine("阪神", "05", Date.Now.AddMinutes(30)))
        ' This schedule lacks today, so the first load's single race must survive it.
        LoadRaces({Date.Today.AddDays(-1).ToString("yyyyMMdd")}, RaceLine("小倉", "01", Date.Now.AddMinutes(30)), RaceLine("小倉", "02", Date.Now.AddMinutes(60)))
        Assert.False(RaceDateFlg)
        Assert.Equal(1, RaceCnt)
        Assert.Equal("阪神05", Race(0).JoName & Race(0).RaceNo)
    End Sub

    <Fact>
    Public Sub TwoOddsPolls_PickTheAxisHorse_AndEnableItsSlot()
        Dim start As Date = Date.Now.AddMinutes(30)
        ' A new array clears any axis that earlier tests left in the slots.
        Race = New RaceData(38) {}
        LoadRaces({Today}, RaceLine("東京", "01", start))
        Dim form As Form1 = NewForm1()
        Dim records As String = Path.Combine(Folder, "JVData", "0B31", Today & "0501.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(records))
        File.WriteAllLines(records, {O1(5, 100000, "01002001", "03004002", "05005003")})
        Assert.True(CType(CallPrivate(form, "Odds_Get", Date.Now), Boolean))
        File.WriteAllLines(records, {O1(5, 120000, "01003001", "03004003", "05003002")})
        ' The second poll changes the horses' figures and raises the pool from 100000 to 120000.
        ' The surcharges and axis below are what the form makes of both polls.
        Assert.True(CType(CallPrivate(form, "Odds_Get", Date.Now), Boolean))

        Assert.Equal({0.0, 8000.0, 32000.0}, {Race(0).uma(1).Surcharge, Race(0).uma(3).Surcharge, Race(0).uma(5).Surcharge})
        Assert.Equal({5, 2}, {Race(0).Jiku_No, Race(0).Jiku_Ninki})
        CallPrivate(form, "button_chg")
        ' The axis is shown as the horse number with its popularity in brackets.
        Assert.Equal("東京01R " & start.ToString("HH:mm") & " 05(2)", form.TextBoxA01.Text)
        Assert.Equal(Color.Cyan, form.TextBoxA01.BackColor)
        Assert.True(form.ButtonAT01.Enabled And form.ButtonAF01.Enabled)

        ' With no records the open fails and every read returns an error code: the poll gives up.
        File.Delete(records)
        Dim poll As Task(Of Object) = Task.Run(Function() CallPrivate(form, "Odds_Get", Date.Now))
        ' The wait caps a poll that keeps retrying at 60 seconds, and the poll must end with
        ' False.
        Assert.True(poll.Wait(60000) AndAlso Not CBool(poll.Result))
        form.Dispose()
    End Sub

    ''' <summary>Slot 0 holds 東京1R with horse 5 (popularity 2) as its axis, as the odds polls leave it.</summary>
    Private Shared Function FormWithAxis() As Form1
        LoadRaces({Today}, RaceLine("東京", "01", Date.Now.AddMinutes(30)), RaceLine("東京", "02", Date.Now.AddMinutes(60)))
        ' Only slot 0 gets an axis, while slot 1, 東京02, has none.
        Race(0).Jiku_No = 5
        Race(0).Jiku_Ninki = 2
        ' Set so that the amount is redrawn after a vote.
        DispGendogaku = True
        Return NewForm1()
    End Function

    <Fact>
    Public Sub WinButton_OfAnIpatAccount_VotesTheAxisHorseInDataMode()
        Dim form As Form1 = FormWithAxis()
        Vote_Kouza = "IPAT"
        ' IPAT votes are kept in the ledger under InetID/UserNo.
        Inet = New IpatLogin With {.InetID = Funded("1000"), .UserNo = "12345678", .PassNo = "1234", .ParsNo = "9999"}
        Vote_Tansyo = "100"
        Dim said As List(Of String) = Click(form.ButtonAT01, DialogResult.OK)
        Assert.Equal({"東京01R 馬番 05(2)" & vbCrLf & " 単勝に 100円 を投票します", "投票処理を実行しました"}, said)
        ' The ledger's last line for the account must end with exactly the record built from the
        ' axis horse and the stake.
        Assert.EndsWith("," & Today & ",TOKYO,1,TANSYO,NORMAL,,05,100", Ledger(StandIn.Replace("ipatgo.exe", "ledger.csv"), Inet.InetID & "/12345678").Last())
        ' 1000 - 100 = 900.
        Assert.Equal(vbCrLf & "即パット購入限度額 900円", form.TextBoxGen.Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub PlaceButton_OfAUmacaCard_VotesTheAxisHorseThroughAFile()
        Dim form As Form1 = FormWithAxis()
        Vote_Kouza = "UMACA"
        ' A UMACA card's votes are kept in the ledger under CardNo/BirthDay.
        Umaca = New UmacaLogin With {.CardNo = Funded("1000"), .BirthDay = "12345678", .PassNo = "1234"}
        Vote_Fukusyo = "200"
        Assert.Equal("投票処理を実行しました", Click(form.ButtonAF01, DialogResult.OK).Last())
        Dim record As String = Today & ",TOKYO,1,FUKUSYO,NORMAL,,05,200"
        ' The single record goes into VoteData.txt, and the same record then appears in the
        ' ledger.
        Assert.Equal({record}, File.ReadAllLines(Path.Combine(Folder, "VoteData.txt")))
        Assert.EndsWith("," & record, Ledger(StandIn.Replace("ipatgo.exe", "ledger.csv"), Umaca.CardNo & "/12345678").Last())
        ' 1000 - 200 = 800, shown under the UMACA label.
        Assert.Equal(vbCrLf & "UMACA投票可能残高(A+B) 800円", form.TextBoxGen.Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub VoteButtons_OfASlotWithNoAxisHorse_SaySo()
        Dim form As Form1 = FormWithAxis()
        ' Slot 1 has no axis. The place button's message names the race, but the win button's does
        ' not.
        Assert.Equal("対象馬がいません", Click(form.ButtonAT02).First())
        Assert.Equal("東京02 対象馬がいません", Click(form.ButtonAF02).First())
        form.Dispose()
    End Sub

    <Fact>
    Public Sub Timer2_CountsDownFrom130_AndEndButton_ClosesJVLinkAndTheForm()
        Dim form As Form1 = NewForm1()
        ' Set through reflection to 130, so one tick should leave 129.
        SetPrivate(form, "TimeZanCnt", 130.0)
        CallPrivate(form, "Timer2_Tick", form.Timer2, EventArgs.Empty)
        Assert.Equal(vbCrLf & "129", form.TextBox_Cnt.Text)
        Assert.StartsWith(vbCrLf & Date.Now.ToString("yyyy/MM/dd"), form.TextBox_Time.Text)

        Dim records As String = Path.Combine(Folder, "JVData", "0B31", "20231203091.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(records))
        ' A record file is placed before the end button runs, and JVRead still returns -203
        ' afterwards.
        File.WriteAllLines(records, {"O11"})
        Click(form.EndButton)
        Assert.Equal(-203, form.AxJVLink1.JVRead("", 0, ""))
        Assert.True(form.IsDisposed)
    End Sub

End Class
