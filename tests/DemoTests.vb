Imports System.IO
Imports Xunit

''' <summary>001_demo: its inputs in demo.ini and its ipatgo jobs, through the form's own buttons.</summary>
Public Class DemoTests

    Private Shared Function Open() As Global.demo.Form1
        ' Showing the form raises its Load event. Press depends on PerformClick, which only clicks
        ' a button that can be selected, meaning one on a visible form; the Click helper is for
        ' forms that stay hidden.
        Dim form As New Global.demo.Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Opens the form, with no demo.ini, with a new account's login typed in, and funds it when asked.</summary>
    Private Shared Function LoggedIn(Optional deposit As String = "") As Global.demo.Form1
        ' With demo.ini gone, the form starts from its own defaults rather than from what an
        ' earlier test saved. File.Delete does nothing when the file is absent.
        File.Delete(Path.Combine(Folder, "demo.ini"))
        Dim form As Global.demo.Form1 = Open()
        form.TextBox_InetID.Text = NewId()
        form.TextBox_UserNo.Text = "12345678"
        form.TextBox_PassNo.Text = "1234"
        form.TextBox_ParsNo.Text = "5678"
        If deposit <> "" Then
            form.TextBox_Nyukingaku.Text = deposit
            Assert.Equal("即パット入金処理を実行しました", Press(form.Button_Deposit, DialogResult.Yes).Last())
        End If
        Return form
    End Function

    Private Shared Sub FillVote(form As Global.demo.Form1, course As String, race As String, bet As String, numbers As String, amount As String)
        form.TextBox_Kaisaibi.Text = Date.Today.ToString("yyyyMMdd")
        form.ComboBox_Keibajo.SelectedItem = course
        form.ComboBox_RaceNo.SelectedItem = race
        form.ComboBox_Baken.SelectedItem = bet
        form.ComboBox_Houshiki.SelectedItem = "NORMAL"
        form.ComboBox_Multi.SelectedItem = ""
        form.TextBox_KumiBan.Text = numbers
        form.TextBox_Kingaku.Text = amount
    End Sub

    ''' <summary>The rows of Form2 that the history button opens with the given choice.</summary>
    Private Shared Function History(form As Global.demo.Form1, choice As RadioButton) As List(Of String)
        Dim rows As New List(Of String)
        ' The choice is set before the click, since the rows that come back depend on it: the
        ' latest receipt, today or yesterday.
        choice.Checked = True
        Using dialogs As New Dialogs()
            ' Form2 is modal, so its rows are read inside OnForm while it is still open.
            ' Afterwards Dialogs closes it with Cancel if OnForm left it visible.
            dialogs.OnForm = Sub(f)
                                 Dim grid As DataGridView = CType(f, Global.demo.Form2).DataGridView1
                                 ' The first string is the title of the chosen view, such as 当日分.
                                 ' Each grid row then follows, with its cells from the second one
                                 ' on joined by '|'.
                                 rows.Add(CType(f, Global.demo.Form2).ResultName.Trim())
                                 For Each row As DataGridViewRow In grid.Rows
                                     rows.Add(String.Join("|", row.Cells.Cast(Of DataGridViewCell)().Skip(1).Select(Function(c) c.FormattedValue)))
                                 Next
                             End Sub
            ' PerformClick returns only after Form2 has been closed, because Dialogs' timer keeps
            ' ticking inside the modal message loop.
            form.Button_Result.PerformClick()
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub SaveAndEnd_ThenStartAgain_BringsBackEveryInput()
        Dim form As Global.demo.Form1 = Open()
        form.TextBox_InetID.Text = "INET01"
        form.TextBox_UserNo.Text = "11112222"
        form.TextBox_PassNo.Text = "3333"
        form.TextBox_ParsNo.Text = "4444"
        form.CheckBox_IPATID_hide.Checked = True
        FillVote(form, "KYOTO", "11", "UMAREN", "01-02", "300")
        form.ComboBox_Multi.SelectedItem = "MULTI"
        form.CheckBox_WindowDisp_data.Checked = False
        form.CheckBox_WIN5_Option.Checked = True
        form.CheckBox_WindowDisp_file.Checked = False
        form.Radio_before.Checked = True
        Press(form.Button_End)
        Assert.True(form.IsDisposed)
        ' None of the four login values may appear as a plain key=value line in demo.ini, yet the
        ' restart below brings them back, so they are stored in some other form.
        Assert.Empty(File.ReadAllLines(Path.Combine(Folder, "demo.ini")).Intersect({"InetID=INET01", "UserNo=11112222", "PassNo=3333", "ParsNo=4444"}))

        form = Open()
        Assert.Equal({"INET01", "11112222", "3333", "4444"}, {form.TextBox_InetID.Text, form.TextBox_UserNo.Text, form.TextBox_PassNo.Text, form.TextBox_ParsNo.Text})
        Assert.Equal({Date.Today.ToString("yyyyMMdd"), "KYOTO", "11", "UMAREN", "NORMAL", "MULTI", "01-02", "300"},
                     {form.TextBox_Kaisaibi.Text, form.ComboBox_Keibajo.SelectedItem, form.ComboBox_RaceNo.SelectedItem, form.ComboBox_Baken.SelectedItem,
                      form.ComboBox_Houshiki.SelectedItem, form.ComboBox_Multi.SelectedItem, form.TextBox_KumiBan.Text, form.TextBox_Kingaku.Text})
        ' In order: hide, data window, WIN5, file window, then the three history choices, of which
        ' only Radio_before was left checked.
        Assert.Equal({True, False, True, False, False, False, True},
                     {form.CheckBox_IPATID_hide.Checked, form.CheckBox_WindowDisp_data.Checked, form.CheckBox_WIN5_Option.Checked,
                      form.CheckBox_WindowDisp_file.Checked, form.Radio_latest.Checked, form.Radio_today.Checked, form.Radio_before.Checked})
        ' Restoring the hide box also masks the fields again, not only its own check.
        Assert.Equal("*"c, form.TextBox_PassNo.PasswordChar)
        form.Close()
    End Sub

    <Fact>
    Public Sub HideCheckBox_MasksTheFourLoginFields_AndUnmasksThem()
        Dim form As Global.demo.Form1 = LoggedIn()
        Dim fields As TextBox() = {form.TextBox_InetID, form.TextBox_UserNo, form.TextBox_PassNo, form.TextBox_ParsNo}
        form.CheckBox_IPATID_hide.Checked = True
        Assert.All(fields, Sub(f) Assert.Equal("*"c, f.PasswordChar))
        form.CheckBox_IPATID_hide.Checked = False
        ' vbNullChar is the PasswordChar value for no masking.
        Assert.All(fields, Sub(f) Assert.Equal(vbNullChar, f.PasswordChar))
        form.Close()
    End Sub

    <Fact>
    Public Sub Deposit_ThenStat_ShowsTheLimit()
        Dim form As Global.demo.Form1 = LoggedIn("10000")
        Press(form.Button_Stat)
        Assert.Equal({Date.Now.ToString("yyyy/MM/dd"), "0", "0", "10,000", "100"},
                     {form.TextBox_date.Text, form.TextBox_total_vote_amount.Text, form.TextBox_total_repayment.Text, form.TextBox_limit_vote_amount.Text, form.TextBox_limit_vote_count.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub DataVote_TakesTheBetFromTheLimit()
        Dim form As Global.demo.Form1 = LoggedIn("10000")
        FillVote(form, "TOKYO", "1", "TANSYO", "05", "100")
        ' The form itself refuses a date with slashes, with a single message and no confirmation.
        form.TextBox_Kaisaibi.Text = Date.Today.ToString("yyyy/MM/dd")
        Assert.Equal({"開催年月日をyyyymmddの形で入力してください"}, Press(form.Button_Data))
        form.TextBox_Kaisaibi.Text = Date.Today.ToString("yyyyMMdd")
        Dim said As List(Of String) = Press(form.Button_Data, DialogResult.OK)
        ' The confirmation quotes the record as it is passed to ipatgo, with the empty multi field
        ' showing as two commas in a row.
        Assert.StartsWith("投票データ【 " & Date.Today.ToString("yyyyMMdd") & ",TOKYO,1,TANSYO,NORMAL,,05,100 】", said(0))
        Assert.Equal("投票処理を実行しました", said(1))
        Press(form.Button_Stat)
        ' Both vote totals count the 100-yen bet, and the limit is 10000 - 100 = 9900.
        Assert.Equal({"100", "100", "9,900"}, {form.TextBox_total_vote_amount.Text, form.TextBox_daily_vote_amount.Text, form.TextBox_limit_vote_amount.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub FileVote_TakesEveryLineOfTheFile()
        Dim form As Global.demo.Form1 = LoggedIn("10000")
        Dim day As String = Date.Today.ToString("yyyyMMdd")
        ' GetTempFileName creates an empty file, so the name already exists before the two lines
        ' are written into it.
        form.TextBox_File.Text = Path.GetTempFileName()
        File.WriteAllLines(form.TextBox_File.Text, {day & ",NAKAYAMA,11,UMAREN,NORMAL,,03-07,300", day & ",HANSHIN,2,FUKUSYO,NORMAL,,08,200"})
        Assert.Equal({"投票しますか？", "投票処理を実行しました"}, Press(form.Button_File, DialogResult.OK))
        Press(form.Button_Stat)
        ' Both lines go under one receipt: 300 + 200 = 500 taken, leaving 10000 - 500 = 9500.
        Assert.Equal({"500", "9,500"}, {form.TextBox_total_vote_amount.Text, form.TextBox_limit_vote_amount.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub History_OpensForm2_WithTheLastReceiptsTodaysOrYesterdaysBets()
        Dim form As Global.demo.Form1 = LoggedIn("10000")
        FillVote(form, "TOKYO", "1", "TANSYO", "05", "100")
        ' The data vote is today's first receipt, 0001. The file vote below becomes 0002, one more
        ' than the number of distinct receipts already made today.
        Press(form.Button_Data, DialogResult.OK)
        ' One receipt of two bets, voted from a file.
        Dim day As String = Date.Today.ToString("yyyyMMdd")
        form.TextBox_File.Text = Path.GetTempFileName()
        File.WriteAllLines(form.TextBox_File.Text, {day & ",KOKURA,12,FUKUSYO,NORMAL,,07,200", day & ",HANSHIN,11,UMAREN,NORMAL,,03-08,300"})
        Press(form.Button_File, DialogResult.OK)
        ' A bet accepted yesterday, as the stand-in would have recorded it then.
        Dim yesterday As String = Date.Today.AddDays(-1).ToString("yyyyMMdd")
        ' The line follows the ledger layout time,account,BET,amount,receipt,record. ReadLedger
        ' splits each line into six fields only, so the record keeps its own commas. The account
        ' is InetID/UserNo.
        File.AppendAllText(Path.Combine(Folder, "ledger.csv"), yesterday & "120000," & form.TextBox_InetID.Text & "/12345678,BET,300,0001," & yesterday & ",KYOTO,9,WIDE,NORMAL,,01-02,300" & vbLf)

        Dim receipt As String() = {"1|KOKURA 12R|FUKUSYO NORMAL|07|1組|200円|確定前", "2|HANSHIN 11R|UMAREN NORMAL|03-08|1組|300円|確定前"}
        ' The latest view keeps only the bets whose receipt matches today's last bet, so the data
        ' vote's receipt 0001 drops out.
        Assert.Equal({"最終受付分"}.Concat(receipt), History(form, form.Radio_latest))
        Assert.Equal({"当日分", "1|TOKYO 1R|TANSYO NORMAL|05|1組|100円|確定前"}.Concat(receipt), History(form, form.Radio_today))
        Assert.Equal({"前日分", "1|KYOTO 9R|WIDE NORMAL|01-02|1組|300円|確定前"}, History(form, form.Radio_before))
        form.Close()
    End Sub

    <Fact>
    Public Sub Withdraw_EmptiesTheLimit()
        Dim form As Global.demo.Form1 = LoggedIn("10000")
        ' Withdraw records the whole balance as taken, so the limit falls to 0.
        Assert.Equal("即パット出金処理を実行しました", Press(form.Button_Withdraw, DialogResult.Yes).Last())
        Press(form.Button_Stat)
        Assert.Equal("0", form.TextBox_limit_vote_amount.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub VersionButton_ShowsWhatIpatgoPrints()
        Dim form As Global.demo.Form1 = Open()
        Assert.Equal("ipatgo.exe stand-in version 1.0.0", Press(form.Button_ipatgo_exe_version).Single().Trim())
        form.Close()
    End Sub

    <Fact>
    Public Sub EveryIpatgoButton_WithAnEmptyLoginField_AsksForTheLogin()
        Dim form As Global.demo.Form1 = LoggedIn()
        ' Only the password is blanked. A file name is set so that the file button's check for an
        ' empty name does not answer first.
        form.TextBox_PassNo.Text = ""
        form.TextBox_File.Text = "bets.txt"
        For Each button As Button In {form.Button_Deposit, form.Button_Withdraw, form.Button_Data, form.Button_File, form.Button_Stat, form.Button_Result}
            ' No answers are queued, so a single message shows that each handler stops at the
            ' login check before any confirmation.
            Assert.Equal({"IPATログイン情報が設定されていません"}, Press(button))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub EveryIpatgoButton_WithoutIpatgoExe_SaysItIsMissing()
        Dim form As Global.demo.Form1 = LoggedIn()
        ' With ipatgo.exe renamed, each handler must stop at its own check. The Finally puts the
        ' file back even when an assert fails, because later tests run it from the same folder.
        File.Move(Path.Combine(Folder, "ipatgo.exe"), Path.Combine(Folder, "ipatgo.exe.away"))
        Try
            For Each button As Button In {form.Button_Deposit, form.Button_Withdraw, form.Button_Data, form.Button_File, form.Button_Stat, form.Button_Result}
                Assert.Equal({"ipatgo.exeが見つかりません"}, Press(button))
            Next
        Finally
            File.Move(Path.Combine(Folder, "ipatgo.exe.away"), Path.Combine(Folder, "ipatgo.exe"))
        End Try
        form.Close()
    End Sub

    <Fact>
    Public Sub FileVote_WithNoFileChosen_SaysSo()
        Dim form As Global.demo.Form1 = LoggedIn()
        form.TextBox_File.Text = ""
        Assert.Equal({"投票ファイルが選択されていません"}, Press(form.Button_File))
        form.Close()
    End Sub

    <Fact>
    Public Sub WhenIpatgoFails_EachHandlerReportsAnError_AndNothingIsTaken()
        Dim form As Global.demo.Form1 = LoggedIn("1000")
        form.TextBox_Nyukingaku.Text = "many"
        Assert.Equal("即パット入金処理にエラーがありました", Press(form.Button_Deposit, DialogResult.Yes).Last())
        FillVote(form, "TOKYO", "1", "TANSYO", "05", "1100")
        Assert.Equal("投票中にエラーがありました", Press(form.Button_Data, DialogResult.OK).Last())
        form.TextBox_File.Text = Path.GetTempFileName()
        File.WriteAllLines(form.TextBox_File.Text, {Date.Today.ToString("yyyyMMdd") & ",TOKYO,1,TANSYO,NORMAL,,05,100", "not a bet"})
        Assert.Equal("投票中にエラーがありました", Press(form.Button_File, DialogResult.OK).Last())
        Press(form.Button_Stat)
        ' None of the three failed jobs took anything, so the limit is still the 1000 deposited.
        Assert.Equal({"0", "1,000"}, {form.TextBox_total_vote_amount.Text, form.TextBox_limit_vote_amount.Text})
        form.Close()
    End Sub

End Class
