Imports System.IO
Imports Xunit

''' <summary>003_demoumaca: its inputs in demo_umaca.ini and its ipatgo jobs, through its buttons.</summary>
Public Class UmacaTests

    ''' <summary>Opens the form, with no demo_umaca.ini, with a new card typed in, charged with the amount given.</summary>
    Private Shared Function WithCard(Optional charge As String = "") As Global.demo_umaca.Form1
        ' Deleting the ini first keeps a card or option saved by an earlier test from loading into
        ' the new form.
        File.Delete(Path.Combine(Folder, "demo_umaca.ini"))
        Dim form As New Global.demo_umaca.Form1()
        form.Show()
        form.TextBox_CardNo.Text = NewId()
        form.TextBox_BirthDay.Text = "19800101"
        form.TextBox_PassNo.Text = "1234"
        ' A card is charged at a terminal, not in this program: the stand-in's deposit does it.
        If charge <> "" Then Assert.Equal(0, Run(Path.Combine(Folder, "ipatgo.exe"), "deposit " & form.TextBox_CardNo.Text & " 19800101 1234 9999 " & charge))
        Return form
    End Function

    <Fact>
    Public Sub SaveAndEnd_ThenStartAgain_BringsBackTheCardAndTheWin5Option()
        Dim form As Global.demo_umaca.Form1 = WithCard()
        Dim card As String = form.TextBox_CardNo.Text
        form.CheckBox_WIN5_Option.Checked = True
        ' The End button both saves the inputs and closes the form, which the next assertion
        ' checks through IsDisposed.
        Press(form.Button_End)
        Assert.True(form.IsDisposed)
        ' None of the three card values may appear as a plain key=value line in the ini, yet the
        ' restart below must still restore them, so they are stored in some other form.
        Assert.Empty(File.ReadAllLines(Path.Combine(Folder, "demo_umaca.ini")).Intersect({"CardNo=" & card, "BirthDay=19800101", "PassNo=1234"}))

        form = New Global.demo_umaca.Form1()
        form.Show()
        ' A new Form1 reads the ini when shown, which fills the three boxes and the WIN5 box saved
        ' above.
        Assert.Equal({card, "19800101", "1234"}, {form.TextBox_CardNo.Text, form.TextBox_BirthDay.Text, form.TextBox_PassNo.Text})
        Assert.True(form.CheckBox_WIN5_Option.Checked)
        form.Close()
    End Sub

    <Fact>
    Public Sub FileVote_ThenStat_ShowsTheThreeBalances()
        Dim form As Global.demo_umaca.Form1 = WithCard("5000")
        Dim day As String = Date.Today.ToString("yyyyMMdd")
        form.TextBox_File.Text = Path.GetTempFileName()
        File.WriteAllLines(form.TextBox_File.Text, {day & ",NAKAYAMA,11,UMAREN,NORMAL,,03-07,300", day & ",HANSHIN,2,FUKUSYO,NORMAL,,08,200"})
        ' Passing OK answers the confirmation dialog, and Press returns every message shown, in
        ' order.
        Assert.Equal({"投票しますか？", "投票処理を実行しました"}, Press(form.Button_File, DialogResult.OK))
        Press(form.Button_Stat)
        ' 5000 charged minus the 300 and 200 bets leaves 4,500 both as the dedicated and the bet
        ' balance, with the settle balance at 0.
        Assert.Equal({"4,500", "0", "4,500"}, {form.TextBox_bet_dedicated_balance.Text, form.TextBox_settle_possible_balance.Text, form.TextBox_bet_balance.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub Win5Option_TakesOnlyAFileOfWin5Bets()
        Dim form As Global.demo_umaca.Form1 = WithCard("5000")
        form.TextBox_File.Text = Path.GetTempFileName()
        File.WriteAllLines(form.TextBox_File.Text, {Date.Today.ToString("yyyyMMdd") & ",TOKYO,11,TANSYO,NORMAL,,05,100"})
        form.CheckBox_WIN5_Option.Checked = True
        ' With the option on, a TANSYO line is rejected, while the same file goes through once it
        ' is off.
        Assert.Equal("投票中にエラーがありました", Press(form.Button_File, DialogResult.OK).Last())
        form.CheckBox_WIN5_Option.Checked = False
        Assert.Equal("投票処理を実行しました", Press(form.Button_File, DialogResult.OK).Last())
        form.Close()
    End Sub

    <Fact>
    Public Sub VersionButton_ShowsWhatIpatgoPrints()
        Dim form As Global.demo_umaca.Form1 = WithCard()
        Assert.Equal("ipatgo.exe stand-in version 1.0.0", Press(form.Button_ipatgo_exe_version).Single().Trim())
        form.Close()
    End Sub

    <Fact>
    Public Sub TheChecksBeforeIpatgo_StopAVoteOrAStat()
        Dim form As Global.demo_umaca.Form1 = WithCard()
        Assert.Equal({"投票ファイルが選択されていません"}, Press(form.Button_File))
        ' The file need not exist, since the card check stops the vote first.
        form.TextBox_File.Text = "bets.txt"
        form.TextBox_BirthDay.Text = ""
        Assert.Equal({"UMACAカード情報が設定されていません"}, Press(form.Button_File))
        Assert.Equal({"UMACAカード情報が設定されていません"}, Press(form.Button_Stat))
        File.Move(Path.Combine(Folder, "ipatgo.exe"), Path.Combine(Folder, "ipatgo.exe.away"))
        Try
            ' BirthDay is still empty here, so getting this message shows that the executable
            ' check runs before the card check.
            Assert.Equal({"ipatgo.exeが見つかりません"}, Press(form.Button_File))
            Assert.Equal({"ipatgo.exeが見つかりません"}, Press(form.Button_Stat))
        Finally
            ' Finally puts the executable back even when an assertion fails, so the other tests
            ' can still use it.
            File.Move(Path.Combine(Folder, "ipatgo.exe.away"), Path.Combine(Folder, "ipatgo.exe"))
        End Try
        form.Close()
    End Sub

    <Fact>
    Public Sub AVoteTheBalanceDoesNotCover_IsAnError()
        Dim form As Global.demo_umaca.Form1 = WithCard()
        form.TextBox_File.Text = Path.GetTempFileName()
        File.WriteAllLines(form.TextBox_File.Text, {Date.Today.ToString("yyyyMMdd") & ",TOKYO,11,TANSYO,NORMAL,,05,100"})
        ' The card was never charged, so even a 100 bet exceeds its balance.
        Assert.Equal("投票中にエラーがありました", Press(form.Button_File, DialogResult.OK).Last())
        form.Close()
    End Sub

End Class
