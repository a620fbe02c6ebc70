' Manages the per-race rows of the form (a caption text box plus a "T" and an "F" button for each
' race) and provides small HTTP helpers. Each race index in AppState.Race maps to a fixed row:
' indexes 0 to 11 go to the A rows, 12 to 23 to the B rows and 24 to 35 to the C rows.
' button_Time_Disabled greys out races outside the betting window and recounts
' AppState.RaceZanCnt. button_chg then refreshes the races in their last hour with their
' axis-horse data. The F-button click handlers pass their row's race index to Vote_Go_Fukusyo.
Imports System.IO
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '****************************
    '　ウィンドウ内のボタン・各種変数設定
    '****************************
    Private Sub ButtonBF12_Click(sender As Object, e As EventArgs) Handles ButtonBF12.Click
        ' The argument is the race index of this row, not the button's number: the B rows start at
        ' 12, so B12 is 12 + 12 - 1 = 23. It must stay in step with the same mapping used in
        ' button_Time_Disabled and button_chg.
        Vote_Go_Fukusyo(23)
    End Sub

    Private Sub ButtonCF01_Click(sender As Object, e As EventArgs) Handles ButtonCF01.Click
        ' The C rows start at index 24, so C01 passes 24 and each later C button adds one, up to
        ' C12 passing 35. That makes this handler and the row that button_chg fills for
        ' AppState.Race(24) refer to the same race.
        Vote_Go_Fukusyo(24)
    End Sub

    Private Sub ButtonCF02_Click(sender As Object, e As EventArgs) Handles ButtonCF02.Click
        Vote_Go_Fukusyo(25)
    End Sub

    Private Sub ButtonCF03_Click(sender As Object, e As EventArgs) Handles ButtonCF03.Click
        Vote_Go_Fukusyo(26)
    End Sub

    Private Sub ButtonCF04_Click(sender As Object, e As EventArgs) Handles ButtonCF04.Click
        Vote_Go_Fukusyo(27)
    End Sub

    Private Sub ButtonCF05_Click(sender As Object, e As EventArgs) Handles ButtonCF05.Click
        ' Worked example of the mapping: C05 is 24 + 5 - 1 = 28, which is the index whose row is
        ' TextBoxC05 in both state methods below.
        Vote_Go_Fukusyo(28)
    End Sub

    Private Sub ButtonCF06_Click(sender As Object, e As EventArgs) Handles ButtonCF06.Click
        Vote_Go_Fukusyo(29)
    End Sub

    Private Sub ButtonCF07_Click(sender As Object, e As EventArgs) Handles ButtonCF07.Click
        Vote_Go_Fukusyo(30)
    End Sub

    Private Sub ButtonCF08_Click(sender As Object, e As EventArgs) Handles ButtonCF08.Click
        Vote_Go_Fukusyo(31)
    End Sub

    Private Sub ButtonCF09_Click(sender As Object, e As EventArgs) Handles ButtonCF09.Click
        Vote_Go_Fukusyo(32)
    End Sub

    Private Sub ButtonCF10_Click(sender As Object, e As EventArgs) Handles ButtonCF10.Click
        Vote_Go_Fukusyo(33)
    End Sub

    Private Sub ButtonCF11_Click(sender As Object, e As EventArgs) Handles ButtonCF11.Click
        Vote_Go_Fukusyo(34)
    End Sub

    Private Sub ButtonCF12_Click(sender As Object, e As EventArgs) Handles ButtonCF12.Click
        ' C12 passes 35, the largest index any row handles. Races at index 36 or above get no
        ' button at all.
        Vote_Go_Fukusyo(35)
    End Sub

    ''' <summary>
    ''' Disables the row of every race that is already closed or is more than two hours away. It
    ''' also sets AppState.RaceZanCnt to the number of races still inside that window. It only ever
    ''' disables rows and never re-enables them, so a row switched off here stays off until other
    ''' code sets Enabled again.
    ''' </summary>
    Private Sub button_Time_Disabled()
        Dim RaceNumber As Integer
        Dim MainCaption As String
        Dim NowTime As Date

        ' The time is read once so every race in this pass is judged against the same instant, and
        ' the remaining count cannot mix two clock readings.
        NowTime = DateTime.Now

        ' The count starts at the full race total and is decremented once per excluded race. For
        ' example, 30 races with 4 closed and 6 more than two hours out leaves RaceZanCnt = 20.
        ' Races at index 36 or higher are still counted here even though they have no row.
        AppState.RaceZanCnt = AppState.RaceCnt
        For RaceNumber = 0 To AppState.RaceCnt - 1
            ' The caption joins the venue name, race number, "R " and the start time. A race named
            ' X, numbered 5 and starting at 14:30 shows "X5R 14:30". Greyed rows keep this text so
            ' the user still sees which race was closed.
            MainCaption = AppState.Race(RaceNumber).JoName + AppState.Race(RaceNumber).RaceNo + "R " + AppState.Race(RaceNumber).HassouTime.ToString("HH:mm")

            '** 締め切り後、または発走2時間より前なら無効化
            If AppState.Race(RaceNumber).HassouTime.AddMinutes(-1) < NowTime Or AppState.Race(RaceNumber).HassouTime.AddHours(-2) > NowTime Then
                ' A race is excluded when now is later than one minute before its start, or
                ' earlier than two hours before it. With a 15:00 start, 14:59:30 is excluded
                ' because 14:59 is before now. 12:30 is excluded because 13:00 is after now. 13:30
                ' stays active. Or evaluates both comparisons, and either one being true is
                ' enough.
                AppState.RaceZanCnt = AppState.RaceZanCnt - 1

                ' The ElseIf chain turns the race index into its row: 0 to 11 are A01 to A12, 12
                ' to 23 are B01 to B12, 24 to 35 are C01 to C12. Any higher index matches no
                ' branch and changes nothing on screen.
                If RaceNumber = 0 Then
                    TextBoxA01.Text = MainCaption
                    TextBoxA01.BackColor = Color.Gainsboro
                    ButtonAT01.Enabled = False
                    ButtonAF01.Enabled = False
                ElseIf RaceNumber = 1 Then
                    TextBoxA02.Text = MainCaption
                    TextBoxA02.BackColor = Color.Gainsboro
                    ButtonAT02.Enabled = False
                    ButtonAF02.Enabled = False
                ElseIf RaceNumber = 2 Then
                    TextBoxA03.Text = MainCaption
                    TextBoxA03.BackColor = Color.Gainsboro
                    ButtonAT03.Enabled = False
                    ButtonAF03.Enabled = False
                ElseIf RaceNumber = 3 Then
                    TextBoxA04.Text = MainCaption
                    TextBoxA04.BackColor = Color.Gainsboro
                    ButtonAT04.Enabled = False
                    ButtonAF04.Enabled = False
                ElseIf RaceNumber = 4 Then
                    TextBoxA05.Text = MainCaption
                    TextBoxA05.BackColor = Color.Gainsboro
                    ButtonAT05.Enabled = False
                    ButtonAF05.Enabled = False
                ElseIf RaceNumber = 5 Then
                    TextBoxA06.Text = MainCaption
                    TextBoxA06.BackColor = Color.Gainsboro
                    ButtonAT06.Enabled = False
                    ButtonAF06.Enabled = False
                ElseIf RaceNumber = 6 Then
                    TextBoxA07.Text = MainCaption
                    TextBoxA07.BackColor = Color.Gainsboro
                    ButtonAT07.Enabled = False
                    ButtonAF07.Enabled = False
                ElseIf RaceNumber = 7 Then
                    TextBoxA08.Text = MainCaption
                    TextBoxA08.BackColor = Color.Gainsboro
                    ButtonAT08.Enabled = False
                    ButtonAF08.Enabled = False
                ElseIf RaceNumber = 8 Then
                    TextBoxA09.Text = MainCaption
                    TextBoxA09.BackColor = Color.Gainsboro
                    ButtonAT09.Enabled = False
                    ButtonAF09.Enabled = False
                ElseIf RaceNumber = 9 Then
                    TextBoxA10.Text = MainCaption
                    TextBoxA10.BackColor = Color.Gainsboro
                    ButtonAT10.Enabled = False
                    ButtonAF10.Enabled = False
                ElseIf RaceNumber = 10 Then
                    TextBoxA11.Text = MainCaption
                    TextBoxA11.BackColor = Color.Gainsboro
                    ButtonAT11.Enabled = False
                    ButtonAF11.Enabled = False
                ElseIf RaceNumber = 11 Then
                    TextBoxA12.Text = MainCaption
                    TextBoxA12.BackColor = Color.Gainsboro
                    ButtonAT12.Enabled = False
                    ButtonAF12.Enabled = False
                ElseIf RaceNumber = 12 Then
                    TextBoxB01.Text = MainCaption
                    TextBoxB01.BackColor = Color.Gainsboro
                    ButtonBT01.Enabled = False
                    ButtonBF01.Enabled = False
                ElseIf RaceNumber = 13 Then
                    TextBoxB02.Text = MainCaption
                    TextBoxB02.BackColor = Color.Gainsboro
                    ButtonBT02.Enabled = False
                    ButtonBF02.Enabled = False
                ElseIf RaceNumber = 14 Then
                    TextBoxB03.Text = MainCaption
                    TextBoxB03.BackColor = Color.Gainsboro
                    ButtonBT03.Enabled = False
                    ButtonBF03.Enabled = False
                ElseIf RaceNumber = 15 Then
                    TextBoxB04.Text = MainCaption
                    TextBoxB04.BackColor = Color.Gainsboro
                    ButtonBT04.Enabled = False
                    ButtonBF04.Enabled = False
                ElseIf RaceNumber = 16 Then
                    TextBoxB05.Text = MainCaption
                    TextBoxB05.BackColor = Color.Gainsboro
                    ButtonBT05.Enabled = False
                    ButtonBF05.Enabled = False
                ElseIf RaceNumber = 17 Then
                    TextBoxB06.Text = MainCaption
                    TextBoxB06.BackColor = Color.Gainsboro
                    ButtonBT06.Enabled = False
                    ButtonBF06.Enabled = False
                ElseIf RaceNumber = 18 Then
                    TextBoxB07.Text = MainCaption
                    TextBoxB07.BackColor = Color.Gainsboro
                    ButtonBT07.Enabled = False
                    ButtonBF07.Enabled = False
                ElseIf RaceNumber = 19 Then
                    TextBoxB08.Text = MainCaption
                    TextBoxB08.BackColor = Color.Gainsboro
                    ButtonBT08.Enabled = False
                    ButtonBF08.Enabled = False
                ElseIf RaceNumber = 20 Then
                    TextBoxB09.Text = MainCaption
                    TextBoxB09.BackColor = Color.Gainsboro
                    ButtonBT09.Enabled = False
                    ButtonBF09.Enabled = False
                ElseIf RaceNumber = 21 Then
                    TextBoxB10.Text = MainCaption
                    TextBoxB10.BackColor = Color.Gainsboro
                    ButtonBT10.Enabled = False
                    ButtonBF10.Enabled = False
                ElseIf RaceNumber = 22 Then
                    TextBoxB11.Text = MainCaption
                    TextBoxB11.BackColor = Color.Gainsboro
                    ButtonBT11.Enabled = False
                    ButtonBF11.Enabled = False
                ElseIf RaceNumber = 23 Then
                    TextBoxB12.Text = MainCaption
                    TextBoxB12.BackColor = Color.Gainsboro
                    ButtonBT12.Enabled = False
                    ButtonBF12.Enabled = False
                ElseIf RaceNumber = 24 Then
                    TextBoxC01.Text = MainCaption
                    TextBoxC01.BackColor = Color.Gainsboro
                    ButtonCT01.Enabled = False
                    ButtonCF01.Enabled = False
                ElseIf RaceNumber = 25 Then
                    TextBoxC02.Text = MainCaption
                    TextBoxC02.BackColor = Color.Gainsboro
                    ButtonCT02.Enabled = False
                    ButtonCF02.Enabled = False
                ElseIf RaceNumber = 26 Then
                    TextBoxC03.Text = MainCaption
                    TextBoxC03.BackColor = Color.Gainsboro
                    ButtonCT03.Enabled = False
                    ButtonCF03.Enabled = False
                ElseIf RaceNumber = 27 Then
                    TextBoxC04.Text = MainCaption
                    TextBoxC04.BackColor = Color.Gainsboro
                    ButtonCT04.Enabled = False
                    ButtonCF04.Enabled = False
                ElseIf RaceNumber = 28 Then
                    TextBoxC05.Text = MainCaption
                    TextBoxC05.BackColor = Color.Gainsboro
                    ButtonCT05.Enabled = False
                    ButtonCF05.Enabled = False
                ElseIf RaceNumber = 29 Then
                    TextBoxC06.Text = MainCaption
                    TextBoxC06.BackColor = Color.Gainsboro
                    ButtonCT06.Enabled = False
                    ButtonCF06.Enabled = False
                ElseIf RaceNumber = 30 Then
                    TextBoxC07.Text = MainCaption
                    TextBoxC07.BackColor = Color.Gainsboro
                    ButtonCT07.Enabled = False
                    ButtonCF07.Enabled = False
                ElseIf RaceNumber = 31 Then
                    TextBoxC08.Text = MainCaption
                    TextBoxC08.BackColor = Color.Gainsboro
                    ButtonCT08.Enabled = False
                    ButtonCF08.Enabled = False
                ElseIf RaceNumber = 32 Then
                    TextBoxC09.Text = MainCaption
                    TextBoxC09.BackColor = Color.Gainsboro
                    ButtonCT09.Enabled = False
                    ButtonCF09.Enabled = False
                ElseIf RaceNumber = 33 Then
                    TextBoxC10.Text = MainCaption
                    TextBoxC10.BackColor = Color.Gainsboro
                    ButtonCT10.Enabled = False
                    ButtonCF10.Enabled = False
                ElseIf RaceNumber = 34 Then
                    TextBoxC11.Text = MainCaption
                    TextBoxC11.BackColor = Color.Gainsboro
                    ButtonCT11.Enabled = False
                    ButtonCF11.Enabled = False
                ElseIf RaceNumber = 35 Then
                    TextBoxC12.Text = MainCaption
                    TextBoxC12.BackColor = Color.Gainsboro
                    ButtonCT12.Enabled = False
                    ButtonCF12.Enabled = False
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Refreshes only the races whose start is between one hour and one minute away. Rows outside
    ''' that range are skipped, not reset, so a row greyed by button_Time_Disabled, or one between
    ''' two hours and one hour out, keeps whatever state it already had.
    ''' </summary>
    Private Sub button_chg()
        Dim RaceNumber As Integer
        Dim MainCaption As String
        Dim ButtonColor As Color
        Dim Enable As Boolean


        ' DateTime.Now is read again in each comparison instead of once per pass. Two races with
        ' the same start time are therefore checked against slightly different instants.
        For RaceNumber = 0 To AppState.RaceCnt - 1
            '** 締め切り後、または発走1時間より前ならスキップ
            If AppState.Race(RaceNumber).HassouTime.AddMinutes(-1) < DateTime.Now Or AppState.Race(RaceNumber).HassouTime.AddHours(-1) > DateTime.Now Then
            Else
                ' A Jiku_No of zero is treated as "no axis horse chosen". The row shows the plain
                ' caption on white, and both of its buttons are disabled, so no vote can be
                ' started for that race.
                If AppState.Race(RaceNumber).Jiku_No = 0 Then
                    ' The time format here has a trailing space, so the plain caption looks like
                    ' "X5R 14:30 ". The one in button_Time_Disabled has none.
                    MainCaption = AppState.Race(RaceNumber).JoName + AppState.Race(RaceNumber).RaceNo + "R " + AppState.Race(RaceNumber).HassouTime.ToString("HH:mm ")
                    ButtonColor = Color.White
                    Enable = False
                Else
                    ' The custom numeric formats copy "(" and ")" literally. A Jiku_No of 7
                    ' becomes "07(" and a Jiku_Ninki of 2 becomes "2)", so the caption reads "X5R
                    ' 14:30 07(2)". Numbers of 100 or more simply print more digits.
                    MainCaption = AppState.Race(RaceNumber).JoName + AppState.Race(RaceNumber).RaceNo + "R " + AppState.Race(RaceNumber).HassouTime.ToString("HH:mm ") + AppState.Race(RaceNumber).Jiku_No.ToString("00(") + AppState.Race(RaceNumber).Jiku_Ninki.ToString("0)")
                    ' Cyan marks a race that has an axis horse and whose T and F buttons are
                    ' enabled for voting.
                    ButtonColor = Color.Cyan
                    Enable = True
                End If

                ' The same index-to-row mapping as in button_Time_Disabled. Here both buttons get
                ' the computed Enable value, so this is the only place in this code that can
                ' switch a row back on.
                If RaceNumber = 0 Then
                    TextBoxA01.Text = MainCaption
                    TextBoxA01.BackColor = ButtonColor
                    ButtonAT01.Enabled = Enable
                    ButtonAF01.Enabled = Enable
                ElseIf RaceNumber = 1 Then
                    TextBoxA02.Text = MainCaption
                    TextBoxA02.BackColor = ButtonColor
                    ButtonAT02.Enabled = Enable
                    ButtonAF02.Enabled = Enable
                ElseIf RaceNumber = 2 Then
                    TextBoxA03.Text = MainCaption
                    TextBoxA03.BackColor = ButtonColor
                    ButtonAT03.Enabled = Enable
                    ButtonAF03.Enabled = Enable
                ElseIf RaceNumber = 3 Then
                    TextBoxA04.Text = MainCaption
                    TextBoxA04.BackColor = ButtonColor
                    ButtonAT04.Enabled = Enable
                    ButtonAF04.Enabled = Enable
                ElseIf RaceNumber = 4 Then
                    TextBoxA05.Text = MainCaption
                    TextBoxA05.BackColor = ButtonColor
                    ButtonAT05.Enabled = Enable
                    ButtonAF05.Enabled = Enable
                ElseIf RaceNumber = 5 Then
                    TextBoxA06.Text = MainCaption
                    TextBoxA06.BackColor = ButtonColor
                    ButtonAT06.Enabled = Enable
                    ButtonAF06.Enabled = Enable
                ElseIf RaceNumber = 6 Then
                    TextBoxA07.Text = MainCaption
                    TextBoxA07.BackColor = ButtonColor
                    ButtonAT07.Enabled = Enable
                    ButtonAF07.Enabled = Enable
                ElseIf RaceNumber = 7 Then
                    TextBoxA08.Text = MainCaption
                    TextBoxA08.BackColor = ButtonColor
                    ButtonAT08.Enabled = Enable
                    ButtonAF08.Enabled = Enable
                ElseIf RaceNumber = 8 Then
                    TextBoxA09.Text = MainCaption
                    TextBoxA09.BackColor = ButtonColor
                    ButtonAT09.Enabled = Enable
                    ButtonAF09.Enabled = Enable
                ElseIf RaceNumber = 9 Then
                    TextBoxA10.Text = MainCaption
                    TextBoxA10.BackColor = ButtonColor
                    ButtonAT10.Enabled = Enable
                    ButtonAF10.Enabled = Enable
                ElseIf RaceNumber = 10 Then
                    TextBoxA11.Text = MainCaption
                    TextBoxA11.BackColor = ButtonColor
                    ButtonAT11.Enabled = Enable
                    ButtonAF11.Enabled = Enable
                ElseIf RaceNumber = 11 Then
                    TextBoxA12.Text = MainCaption
                    TextBoxA12.BackColor = ButtonColor
                    ButtonAT12.Enabled = Enable
                    ButtonAF12.Enabled = Enable
                ElseIf RaceNumber = 12 Then
                    TextBoxB01.Text = MainCaption
                    TextBoxB01.BackColor = ButtonColor
                    ButtonBT01.Enabled = Enable
                    ButtonBF01.Enabled = Enable
                ElseIf RaceNumber = 13 Then
                    TextBoxB02.Text = MainCaption
                    TextBoxB02.BackColor = ButtonColor
                    ButtonBT02.Enabled = Enable
                    ButtonBF02.Enabled = Enable
                ElseIf RaceNumber = 14 Then
                    TextBoxB03.Text = MainCaption
                    TextBoxB03.BackColor = ButtonColor
                    ButtonBT03.Enabled = Enable
                    ButtonBF03.Enabled = Enable
                ElseIf RaceNumber = 15 Then
                    TextBoxB04.Text = MainCaption
                    TextBoxB04.BackColor = ButtonColor
                    ButtonBT04.Enabled = Enable
                    ButtonBF04.Enabled = Enable
                ElseIf RaceNumber = 16 Then
                    TextBoxB05.Text = MainCaption
                    TextBoxB05.BackColor = ButtonColor
                    ButtonBT05.Enabled = Enable
                    ButtonBF05.Enabled = Enable
                ElseIf RaceNumber = 17 Then
                    TextBoxB06.Text = MainCaption
                    TextBoxB06.BackColor = ButtonColor
                    ButtonBT06.Enabled = Enable
                    ButtonBF06.Enabled = Enable
                ElseIf RaceNumber = 18 Then
                    TextBoxB07.Text = MainCaption
                    TextBoxB07.BackColor = ButtonColor
                    ButtonBT07.Enabled = Enable
                    ButtonBF07.Enabled = Enable
                ElseIf RaceNumber = 19 Then
                    TextBoxB08.Text = MainCaption
                    TextBoxB08.BackColor = ButtonColor
                    ButtonBT08.Enabled = Enable
                    ButtonBF08.Enabled = Enable
                ElseIf RaceNumber = 20 Then
                    TextBoxB09.Text = MainCaption
                    TextBoxB09.BackColor = ButtonColor
                    ButtonBT09.Enabled = Enable
                    ButtonBF09.Enabled = Enable
                ElseIf RaceNumber = 21 Then
                    TextBoxB10.Text = MainCaption
                    TextBoxB10.BackColor = ButtonColor
                    ButtonBT10.Enabled = Enable
                    ButtonBF10.Enabled = Enable
                ElseIf RaceNumber = 22 Then
                    TextBoxB11.Text = MainCaption
                    TextBoxB11.BackColor = ButtonColor
                    ButtonBT11.Enabled = Enable
                    ButtonBF11.Enabled = Enable
                ElseIf RaceNumber = 23 Then
                    TextBoxB12.Text = MainCaption
                    TextBoxB12.BackColor = ButtonColor
                    ButtonBT12.Enabled = Enable
                    ButtonBF12.Enabled = Enable
                ElseIf RaceNumber = 24 Then
                    TextBoxC01.Text = MainCaption
                    TextBoxC01.BackColor = ButtonColor
                    ButtonCT01.Enabled = Enable
                    ButtonCF01.Enabled = Enable
                ElseIf RaceNumber = 25 Then
                    TextBoxC02.Text = MainCaption
                    TextBoxC02.BackColor = ButtonColor
                    ButtonCT02.Enabled = Enable
                    ButtonCF02.Enabled = Enable
                ElseIf RaceNumber = 26 Then
                    TextBoxC03.Text = MainCaption
                    TextBoxC03.BackColor = ButtonColor
                    ButtonCT03.Enabled = Enable
                    ButtonCF03.Enabled = Enable
                ElseIf RaceNumber = 27 Then
                    TextBoxC04.Text = MainCaption
                    TextBoxC04.BackColor = ButtonColor
                    ButtonCT04.Enabled = Enable
                    ButtonCF04.Enabled = Enable
                ElseIf RaceNumber = 28 Then
                    TextBoxC05.Text = MainCaption
                    TextBoxC05.BackColor = ButtonColor
                    ButtonCT05.Enabled = Enable
                    ButtonCF05.Enabled = Enable
                ElseIf RaceNumber = 29 Then
                    TextBoxC06.Text = MainCaption
                    TextBoxC06.BackColor = ButtonColor
                    ButtonCT06.Enabled = Enable
                    ButtonCF06.Enabled = Enable
                ElseIf RaceNumber = 30 Then
                    TextBoxC07.Text = MainCaption
                    TextBoxC07.BackColor = ButtonColor
                    ButtonCT07.Enabled = Enable
                    ButtonCF07.Enabled = Enable
                ElseIf RaceNumber = 31 Then
                    TextBoxC08.Text = MainCaption
                    TextBoxC08.BackColor = ButtonColor
                    ButtonCT08.Enabled = Enable
                    ButtonCF08.Enabled = Enable
                ElseIf RaceNumber = 32 Then
                    TextBoxC09.Text = MainCaption
                    TextBoxC09.BackColor = ButtonColor
                    ButtonCT09.Enabled = Enable
                    ButtonCF09.Enabled = Enable
                ElseIf RaceNumber = 33 Then
                    TextBoxC10.Text = MainCaption
                    TextBoxC10.BackColor = ButtonColor
                    ButtonCT10.Enabled = Enable
                    ButtonCF10.Enabled = Enable
                ElseIf RaceNumber = 34 Then
                    TextBoxC11.Text = MainCaption
                    TextBoxC11.BackColor = ButtonColor
                    ButtonCT11.Enabled = Enable
                    ButtonCF11.Enabled = Enable
                ElseIf RaceNumber = 35 Then
                    TextBoxC12.Text = MainCaption
                    TextBoxC12.BackColor = ButtonColor
                    ButtonCT12.Enabled = Enable
                    ButtonCF12.Enabled = Enable
                End If

            End If
        Next
    End Sub

    ''' <summary>
    ''' Reports whether url plus fileName answers a HEAD request with status 200. The two strings
    ''' are joined directly, so url must already end with the separator. Any other outcome is
    ''' reported as False, including error statuses, which GetResponse raises as WebException, as
    ''' well as timeouts and network errors.
    ''' </summary>
    Public Function CheckFileExists(url As String, fileName As String) As Boolean
        ' Create runs before the Try, so a malformed address raises to the caller instead of
        ' returning False. The result is assigned to HttpWebRequest without an explicit cast,
        ' which relies on implicit narrowing.
        Dim request As HttpWebRequest = WebRequest.Create(url + fileName)
        'HEADリクエスト
        request.Method = "HEAD"
        Try
            Using response As HttpWebResponse = request.GetResponse()
                ' Only 200 counts as present. Other success codes such as 204 or 206 return False,
                ' while redirects that HttpWebRequest follows are judged by their final status.
                Return response.StatusCode = HttpStatusCode.OK
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Downloads url plus fileName with a GET request and returns the whole body as text. On any
    ''' failure it returns an empty string, so a caller cannot tell an empty file from a failed
    ''' download. Checking CheckFileExists first is one way to separate the two cases.
    ''' </summary>
    Public Function GetFileContents(url As String, fileName As String) As String
        Dim request As HttpWebRequest = WebRequest.Create(url + fileName)
        'GETリクエスト
        request.Method = "GET"
        Try
            ' The nested Using blocks close the reader and then the response, even when ReadToEnd
            ' throws. This releases the connection back to the pool.
            Using response As HttpWebResponse = request.GetResponse()
                ' StreamReader decodes with UTF-8 by default and switches only if the body starts
                ' with a byte-order mark. A body in another encoding without a BOM would come back
                ' garbled.
                Using stream As New StreamReader(response.GetResponseStream())
                    'ファイルの内容を読み込んで返す
                    Return stream.ReadToEnd()
                End Using
            End Using
        Catch ex As Exception
            ' Any exception, whether an HTTP error status, a timeout or a read failure, ends up
            ' here.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' This is the standard Windows Forms disposal pattern. The designer's components container is
    ''' disposed only on an explicit Dispose call (disposing is True), not during finalization.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base Form still releases its window handle and resources even
            ' if disposing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
