' Stand-in for ipatgo.exe, the command-line betting tool that logs in to a betting service, which
' can't be had here. It keeps each account's money and bets in ledger.csv beside itself, writes
' stat.ini and result.csv there, and exits non-zero on any failure. No race is settled here, so
' repayments stay 0.
Module Ipatgo

    ReadOnly Folder As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetEntryAssembly().Location)
    ReadOnly LedgerPath As String = System.IO.Path.Combine(Folder, "ledger.csv")

    ReadOnly Courses As String() = {"SAPPORO", "HAKODATE", "FUKUSHIMA", "NIIGATA", "TOKYO", "NAKAYAMA", "CHUKYO", "KYOTO", "HANSHIN", "KOKURA"}
    ReadOnly BetTypes As String() = {"TANSYO", "FUKUSYO", "WAKUREN", "UMAREN", "WIDE", "UMATAN", "SANRENPUKU", "SANRENTAN", "WIN5"}
    ReadOnly Methods As String() = {"NORMAL", "FORMATION", "BOX", "WHEEL", "WHEEL1B", "WHEEL2B", "WHEEL1", "WHEEL2", "WHEEL3", "WHEEL12", "WHEEL13", "WHEEL23"}

    ''' <summary>One ledger line: time, account, DEPOSIT/WITHDRAW/BET, amount, receipt, bet record.</summary>
    Structure Entry
        Dim Time As Date
        Dim Account As String
        Dim Kind As String
        Dim Amount As Long
        Dim Receipt As String
        Dim Record As String()
    End Structure

    Function Main(ByVal args As String()) As Integer
        If args.Length = 1 AndAlso args(0) = "version" Then
            Console.WriteLine("ipatgo.exe stand-in version 1.0.0")
            Return 0
        End If
        If args.Length < 5 OrElse args.Skip(1).Take(4).Contains("") Then Return 1

        Dim account As String = args(1) & "/" & args(2)
        Dim rest As String() = args.Skip(5).ToArray()
        Dim entries As List(Of Entry) = ReadLedger().Where(Function(en) en.Account = account).ToList()
        Dim balance As Long = entries.Sum(Function(en) If(en.Kind = "DEPOSIT", en.Amount, -en.Amount))
        Dim amount As Long

        Select Case args(0)
            Case "deposit"
                If rest.Length = 0 OrElse Not Long.TryParse(rest(0), amount) OrElse amount <= 0 Then Return 1
                AddEntry(account, "DEPOSIT", amount, "", "")
            Case "withdraw"
                AddEntry(account, "WITHDRAW", balance, "", "")
            Case "data"
                If rest.Length = 0 Then Return 1
                Return Vote(account, {rest(0)}, False, entries, balance)
            Case "file"
                If rest.Length = 0 OrElse Not System.IO.File.Exists(rest(0)) Then Return 1
                Return Vote(account, System.IO.File.ReadAllLines(rest(0), System.Text.Encoding.Default), rest.Contains("--win5"), entries, balance)
            Case "stat"
                WriteStat(entries, balance)
            Case "history"
                WriteHistory(entries, rest)
            Case Else
                Return 1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Takes every record under one new receipt number, or none when one is not well formed or
    ''' the balance does not cover them all.
    ''' </summary>
    Function Vote(ByVal account As String, ByVal lines As String(), ByVal win5 As Boolean, ByVal entries As List(Of Entry), ByVal balance As Long) As Integer
        Dim records As String()() = lines.Where(Function(l) l.Trim() <> "").Select(Function(l) l.Trim().Split(","c)).ToArray()
        If records.Length = 0 OrElse Not records.All(Function(r) WellFormed(r) AndAlso (Not win5 OrElse r(3) = "WIN5")) Then Return 1
        If records.Sum(Function(r) Long.Parse(r(7))) > balance Then Return 1

        Dim receipt As String = (entries.Where(Function(en) en.Kind = "BET" AndAlso en.Time.Date = Date.Today).
                                 Select(Function(en) en.Receipt).Distinct().Count() + 1).ToString("0000")
        For Each r As String() In records
            AddEntry(account, "BET", Long.Parse(r(7)), receipt, String.Join(",", r))
        Next
        Return 0
    End Function

    ''' <summary>date,course,race,bet type,method,multi,numbers,amount as the programs build it.</summary>
    Function WellFormed(ByVal r As String()) As Boolean
        Dim day As Date
        Dim race, amount As Long
        Return r.Length = 8 AndAlso
            Date.TryParseExact(r(0), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, day) AndAlso
            Courses.Contains(r(1)) AndAlso Long.TryParse(r(2), race) AndAlso race >= 1 AndAlso race <= 12 AndAlso
            BetTypes.Contains(r(3)) AndAlso Methods.Contains(r(4)) AndAlso (r(5) = "" OrElse r(5) = "MULTI") AndAlso
            r(6) <> "" AndAlso Long.TryParse(r(7), amount) AndAlso amount >= 100 AndAlso amount Mod 100 = 0
    End Function

    Sub WriteStat(ByVal entries As List(Of Entry), ByVal balance As Long)
        Dim path As String = System.IO.Path.Combine(Folder, "stat.ini")
        Dim bets = entries.Where(Function(en) en.Kind = "BET")
        WritePrivateProfileString("stat", "date", Date.Now.ToString("yyyy/MM/dd"), path)
        WritePrivateProfileString("stat", "time", Date.Now.ToString("HH:mm:ss"), path)
        WritePrivateProfileString("stat", "total_vote_amount", bets.Sum(Function(en) en.Amount).ToString(), path)
        WritePrivateProfileString("stat", "total_repayment", "0", path)
        WritePrivateProfileString("stat", "daily_vote_amount", bets.Where(Function(en) en.Time.Date = Date.Today).Sum(Function(en) en.Amount).ToString(), path)
        WritePrivateProfileString("stat", "daily_repayment", "0", path)
        WritePrivateProfileString("stat", "limit_vote_amount", balance.ToString(), path)
        ' The number of 100-yen bets that the balance still covers.
        WritePrivateProfileString("stat", "limit_vote_count", (balance \ 100).ToString(), path)
        ' A card's money is all bet-only money (A); with nothing repaid nothing is settleable (B).
        WritePrivateProfileString("stat", "bet_dedicated_balance", balance.ToString(), path)
        WritePrivateProfileString("stat", "settle_possible_balance", "0", path)
        WritePrivateProfileString("stat", "bet_balance", balance.ToString(), path)
    End Sub

    ''' <summary>
    ''' result.csv in Shift-JIS: receipt, count within it, race, bet type, numbers, combinations,
    ''' amount, result code (1: not yet settled). Each record counts as one combination. --latest
    ''' writes every bet of the day's last receipt, in order; --before yesterday's bets; else today's.
    ''' </summary>
    Sub WriteHistory(ByVal entries As List(Of Entry), ByVal options As String())
        Dim day As Date = If(options.Contains("--before"), Date.Today.AddDays(-1), Date.Today)
        Dim bets As List(Of Entry) = entries.Where(Function(o) o.Kind = "BET" AndAlso o.Time.Date = day).ToList()
        If options.Contains("--latest") AndAlso bets.Count > 0 Then bets = bets.Where(Function(o) o.Receipt = bets.Last().Receipt).ToList()
        Dim counts As New Dictionary(Of String, Integer)
        Dim lines As New List(Of String)
        For Each en As Entry In bets
            counts(en.Receipt) = If(counts.ContainsKey(en.Receipt), counts(en.Receipt), 0) + 1
            Dim r As String() = en.Record
            lines.Add(String.Join(",", en.Receipt, counts(en.Receipt), r(1) & " " & r(2) & "R", r(3) & " " & r(4), r(6), 1, en.Amount, 1))
        Next
        System.IO.File.WriteAllLines(System.IO.Path.Combine(Folder, "result.csv"), lines, System.Text.Encoding.GetEncoding(932))
    End Sub

    Function ReadLedger() As List(Of Entry)
        Dim entries As New List(Of Entry)
        If Not System.IO.File.Exists(LedgerPath) Then Return entries
        For Each line As String In System.IO.File.ReadAllLines(LedgerPath)
            Dim f As String() = line.Split(New Char() {","c}, 6)
            entries.Add(New Entry With {.Time = Date.ParseExact(f(0), "yyyyMMddHHmmss", Nothing), .Account = f(1),
                        .Kind = f(2), .Amount = Long.Parse(f(3)), .Receipt = f(4), .Record = f(5).Split(","c)})
        Next
        Return entries
    End Function

    Sub AddEntry(ByVal account As String, ByVal kind As String, ByVal amount As Long, ByVal receipt As String, ByVal record As String)
        System.IO.File.AppendAllText(LedgerPath, String.Join(",", Date.Now.ToString("yyyyMMddHHmmss"), account, kind, amount, receipt, record) & vbLf)
    End Sub

End Module
