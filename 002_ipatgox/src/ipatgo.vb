' Runs the external ipatgo.exe tool without a window and waits for it to finish. The account
' setting decides which credentials go on its command line: "IPAT" uses the Inet fields, and any
' other value uses the Umaca fields plus the fixed argument "9999". Vote_data sends bet data and
' returns the tool's exit code. Get_Stat runs a status query, then reads the result from stat.ini
' in the tool's folder.
Imports System.IO

Module ipatgo
    Function Vote_data(vd As String) As Long
        Dim psi As New System.Diagnostics.ProcessStartInfo()

        psi.FileName = "c:\pelrolix\ipatgo\ipatgo.exe"
        psi.CreateNoWindow = True
        psi.UseShellExecute = False

        If Vote_Kouza = "IPAT" Then
            psi.Arguments = "data " & Inet.InetID & " " & Inet.UserNo & " " & Inet.PassNo & " " & Inet.ParsNo & " " & vd
        Else
            ' For non-IPAT accounts the bet data goes through VoteData.txt. The file is
            ' overwritten each call, and its path goes in double quotes so that it stays one argument.
            Dim stw As New System.IO.StreamWriter(Application.StartupPath & "\VoteData.txt", False, System.Text.Encoding.Default)
            stw.WriteLine(vd)
            stw.Close()
            psi.Arguments = "file " & Umaca.CardNo & " " & Umaca.BirthDay & " " & Umaca.PassNo & " " & "9999" & " " & """" & Application.StartupPath & "\VoteData.txt" & """"
        End If
        'ipatgoを実行する
        Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)
        p.WaitForExit()

        ' The exit code is returned unchanged; this function does not interpret it.
        Vote_data = p.ExitCode
        p.Close()

    End Function

    Function GendoGaku() As Long
        Dim St As StatInfo
        If Get_Stat(St) = 0 Then
            ' Long.Parse throws if the stored text is not a number.
            GendoGaku = Long.Parse(St.limit_vote_amount)
        Else
            ' -1 is returned whenever Get_Stat reports a nonzero code.
            GendoGaku = -1
        End If
    End Function

    Structure StatInfo
        Dim limit_vote_amount As String
    End Structure

    Function Get_Stat(ByRef ST As StatInfo) As Long
        Dim ret As Integer
        Dim str As String = New String(" ", 1024)
        Dim psi As New System.Diagnostics.ProcessStartInfo()

        psi.FileName = "c:\pelrolix\ipatgo\ipatgo.exe"
        psi.CreateNoWindow = True
        psi.UseShellExecute = False

        If Vote_Kouza = "IPAT" Then
            psi.Arguments = "stat " & Inet.InetID & " " & Inet.UserNo & " " & Inet.PassNo & " " & Inet.ParsNo
        Else
            psi.Arguments = "stat " & Umaca.CardNo & " " & Umaca.BirthDay & " " & Umaca.PassNo & " " & "9999"
        End If
        Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)
        p.WaitForExit()

        ' A nonzero exit code is returned as it is, and stat.ini is not read.
        If p.ExitCode <> 0 Then
            Get_Stat = p.ExitCode
            p.Close()
            Exit Function
        End If
        p.Close()

        If Vote_Kouza = "IPAT" Then
            ret = GetPrivateProfileString("stat", "limit_vote_amount", Nothing, str, str.Length, "c:\pelrolix\ipatgo\stat.ini")
        Else
            ' Non-IPAT accounts read bet_balance, but it goes into the same limit_vote_amount
            ' field, so GendoGaku handles both kinds alike.
            ret = GetPrivateProfileString("stat", "bet_balance", Nothing, str, str.Length, "c:\pelrolix\ipatgo\stat.ini")
        End If
        ST.limit_vote_amount = str.Substring(0, str.IndexOf(vbNullChar))
        Get_Stat = 0
    End Function
End Module
