''' <summary>
''' Shared helper routines that keep no state: a check for whether a named process is running, an
''' appender that writes timestamped lines to a log file, a formatter for the date three days back,
''' and lookup functions that turn fixed code strings or Japanese venue names into display text.
''' Each lookup except TrackName matches the whole input string against its listed cases and returns
''' an empty string when none match, so callers should treat an empty result as "not found".
''' TrackName instead parses its input as an integer and matches numeric ranges.
''' </summary>
Module common
    Public Function IsProcessRunning(ByVal processName As String) As Boolean
        ' GetProcessesByName takes the bare process name, without path or extension; one or more
        ' matching instances give True.
        Dim ps() = System.Diagnostics.Process.GetProcessesByName(processName)
        Return ps.Length > 0
    End Function
    Public Sub logwrite(ByVal filePath As String, ByVal vdata As String)
        ' Append mode creates the file if it is missing and otherwise adds to its end, using the
        ' platform's default text encoding.
        Dim writer As New System.IO.StreamWriter(filePath, True, System.Text.Encoding.Default)
        ' Each line is the local time as year/month/day, the abbreviated day name in parentheses
        ' and 24-hour time, then " : " and the message; the "/" and the day name follow the
        ' current culture.
        writer.WriteLine(Date.Now.ToString("yyyy/MM/dd (ddd) HH:mm:ss") & " : " & vdata)
        writer.Close()
    End Sub
    Public Function GetDateThreeDaysAgo() As String
        ' Counts back from the local current date and keeps only eight digits, so month and year
        ' boundaries are handled and the time of day is dropped.
        Return Date.Now.AddDays(-3).ToString("yyyyMMdd")
    End Function
    ''' <summary>
    ''' 場名 → 場コード変換
    ''' </summary>
    Public Function JoNameToJocd(ByVal Name As String) As String
        ' Covers the same ten names as JoNameToJoEng; JocdToJoName reverses this mapping for every
        ' name listed here.
        Select Case Name
            Case "札幌"
                Return "01"
            Case "函館"
                Return "02"
            Case "福島"
                Return "03"
            Case "新潟"
                Return "04"
            Case "東京"
                Return "05"
            Case "中山"
                Return "06"
            Case "中京"
                Return "07"
            Case "京都"
                Return "08"
            Case "阪神"
                Return "09"
            Case "小倉"
                Return "10"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' 場名 → 場名英語変換
    ''' </summary>
    Public Function JoNameToJoEng(ByVal Name As String) As String
        ' The English names are upper-case romanizations of the same ten venues that JoNameToJocd
        ' accepts.
        Select Case Name
            Case "札幌"
                Return "SAPPORO"
            Case "函館"
                Return "HAKODATE"
            Case "福島"
                Return "FUKUSHIMA"
            Case "新潟"
                Return "NIIGATA"
            Case "東京"
                Return "TOKYO"
            Case "中山"
                Return "NAKAYAMA"
            Case "中京"
                Return "CHUKYO"
            Case "京都"
                Return "KYOTO"
            Case "阪神"
                Return "HANSHIN"
            Case "小倉"
                Return "KOKURA"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' 場コード → 場名変換
    ''' </summary>
    Public Function JocdToJoName(ByVal cd As String) As String
        ' Codes must be two digits with a leading zero, so "1" returns an empty string while "01"
        ' does not.
        Select Case cd
            Case "01"
                Return "札幌"
            Case "02"
                Return "函館"
            Case "03"
                Return "福島"
            Case "04"
                Return "新潟"
            Case "05"
                Return "東京"
            Case "06"
                Return "中山"
            Case "07"
                Return "中京"
            Case "08"
                Return "京都"
            Case "09"
                Return "阪神"
            Case "10"
                Return "小倉"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' レース番号コード → レース番号
    ''' </summary>
    Public Function RaceNoCnv(ByVal cd As String) As String
        ' Removes the leading zero from "01" to "09" and passes "10" to "12" through; other
        ' values, such as "1" or "13", return an empty string.
        Select Case cd
            Case "01"
                Return "1"
            Case "02"
                Return "2"
            Case "03"
                Return "3"
            Case "04"
                Return "4"
            Case "05"
                Return "5"
            Case "06"
                Return "6"
            Case "07"
                Return "7"
            Case "08"
                Return "8"
            Case "09"
                Return "9"
            Case "10"
                Return "10"
            Case "11"
                Return "11"
            Case "12"
                Return "12"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' 種別コード → 種別名称
    ''' </summary>
    Public Function SyubetsuName(ByVal cd As String) As String
        ' Only the six listed codes have names; any code between them, such as "15", returns an
        ' empty string.
        Select Case cd
            Case "11"
                Return "サ2才"
            Case "12"
                Return "サ3才"
            Case "13"
                Return "サ3上"
            Case "14"
                Return "サ4上"
            Case "18"
                Return "障3上"
            Case "19"
                Return "障4上"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' トラックコード → トラック名称
    ''' </summary>
    Public Function TrackName(ByVal cd As String) As String
        ' Integer.Parse throws on empty or non-numeric text, unlike the other lookups. Leading
        ' zeros parse, so "024" becomes 24 and gives "ダ". The values 27 and 28 reach Case Else.
        Select Case Integer.Parse(cd)
            Case 10 To 22
                Return "芝"
            Case 23 To 26
                Return "ダ"
            Case 29
                Return "ダ"
            Case 51 To 59
                Return "障"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' 重量コード → 重量名称
    ''' </summary>
    Public Function JyuryouName(ByVal cd As String) As String
        ' Codes here are single characters, so a padded form such as "01" gives an empty string.
        Select Case cd
            Case "1"
                Return "ハンデ"
            Case "2"
                Return "別定"
            Case "3"
                Return "馬齢"
            Case "4"
                Return "定量"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' 条件コード → 条件名称
    ''' </summary>
    Public Function JyoukenName(ByVal cd As String) As String
        ' Codes are three digits with leading zeros; "5" finds no match, while "005" does.
        Select Case cd
            Case "005"
                Return "1勝クラス"
            Case "010"
                Return "2勝クラス"
            Case "016"
                Return "3勝クラス"
            Case "701"
                Return "新馬"
            Case "703"
                Return "未勝利"
            Case "999"
                Return "オープン"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' グレードコード → グレード
    ''' </summary>
    Public Function GradeName(ByVal cd As String) As String
        ' The seven single letters listed are the only codes that map to a grade; any other code
        ' returns an empty string.
        Select Case cd
            Case "A"
                Return "G1"
            Case "B"
                Return "G2"
            Case "C"
                Return "G3"
            Case "F"
                Return "JG1"
            Case "G"
                Return "JG2"
            Case "H"
                Return "JG3"
            Case "L"
                Return "L"
        End Select
        Return ""
    End Function

End Module
