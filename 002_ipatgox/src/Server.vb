' Gets the day's races and loads them into the shared Race table. RaceFileGet downloads a schedule
' and sets RaceDateFlg when a line equals TodayDateText, and only then downloads that day's file
' as Race_Today.txt. Race_Read must run afterwards, since it does nothing unless the flag is set.
' CheckFileExists sends a HEAD request to learn whether a file exists on a server.
Imports System.IO
Imports System.Net

Module Server
    Sub Race_Read()
        Dim Tmp() As String
        Dim Sp As Char = ","
        Dim SR As StreamReader
        Dim i As Integer

        ReDim Tmp(20)

        '当日開催データの読み込み（Race_Today.txt ）
        If RaceDateFlg = False Then
            Exit Sub
        End If

        ' RaceCnt is reset before the file check, so a missing file leaves an empty race table.
        RaceCnt = 0
        '　イベントアップデートの場合は読み込みファイルがない場合があるのでこの場合は処理を抜ける
        If Not System.IO.File.Exists(Application.StartupPath & "\Race_Today.txt") Then
            Exit Sub
        End If

        SR = New StreamReader(Application.StartupPath & "\Race_Today.txt", System.Text.Encoding.Default)

        Try
            i = 0
            ' Reading stops at the end of the file or once all 39 slots are filled, and any
            ' further lines are ignored.
            Do Until SR.Peek() < 0 OrElse i >= Race.Length
                Tmp = SR.ReadLine().Split(Sp)

                ' Lines with fewer than seven comma-separated fields are skipped and take no slot.
                If Tmp.Length > 6 Then
                    Race(i).JoName = Tmp(2)
                    Race(i).RaceNo = Left(Tmp(3), 2)
                    ' Field 0 holds yyyyMMdd and field 4 holds HHmm, with seconds added as "00". Any
                    ' other shape throws, as does a non-numeric field 6; Finally closes the file.
                    Race(i).HassouTime = Date.ParseExact(Tmp(0) & Tmp(4) & "00", "yyyyMMddHHmmss", Nothing)

                    Race(i).Tousu = CType(Tmp(6), Integer)

                    i = i + 1
                End If
            Loop
            RaceCnt = i
        Finally
            SR.Close()
        End Try

    End Sub

    Sub RaceFileGet()
        Dim wc As New WebClient()

        RaceDateFlg = False
        wc.DownloadFile("http://race-data.example/balloon/race/race_schedule.txt", Application.StartupPath & "\race_schedule.txt")

        Dim SR As StreamReader
        SR = New StreamReader(Application.StartupPath & "\race_schedule.txt", System.Text.Encoding.Default)

        Do Until SR.Peek() < 0
            ' The whole line must equal TodayDateText, so added spaces give no match.
            If SR.ReadLine() = TodayDateText Then
                RaceDateFlg = True
            End If
        Loop
        SR.Close()

        If File.Exists(Application.StartupPath & "\race_schedule.txt") Then
            File.Delete(Application.StartupPath & "\race_schedule.txt")
        End If
        ' The day's file is downloaded only on a scheduled day. An older Race_Today.txt can
        ' remain, but Race_Read ignores it while RaceDateFlg is False.
        If RaceDateFlg Then
            wc.DownloadFile("http://race-data.example/balloon/race/b" & TodayDateText & ".txt", Application.StartupPath & "\Race_Today.txt")
        End If

    End Sub

    Function CheckFileExists(ByVal url As String, ByVal fileName As String) As Boolean
        ' The two parts are joined with nothing between them, so url must end with its own
        ' separator.
        Dim u As String = url & fileName
        Dim req As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(u), System.Net.HttpWebRequest)

        req.Method = "HEAD"

        Try
            Using res As System.Net.HttpWebResponse = CType(req.GetResponse(), System.Net.HttpWebResponse)
                Return True
            End Using

        Catch ex As System.Net.WebException
            ' GetResponse throws on error statuses, so a 404 becomes False here while any other
            ' status is rethrown.
            Select Case CType(ex.Response, System.Net.HttpWebResponse).StatusCode
                Case System.Net.HttpStatusCode.NotFound
                    ex.Response.Close()
                    Return False
                Case Else
                    Throw ex
            End Select
        End Try
    End Function
End Module
