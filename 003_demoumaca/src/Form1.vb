' Keeps three card fields and a WIN5 flag in demo_umaca.ini beside the executable, and drives
' ipatgo.exe from that same folder. Loading the form reads the ini and decrypts each card field
' with the current Windows user's DPAPI key. The end button encrypts the fields again, writes them
' back and closes the form. The vote and status buttons build a command line from the text boxes,
' start ipatgo.exe without a window and wait for its exit code. A zero exit in stat mode is
' followed by reading three balances from stat.ini, while the version button runs ipatgo through
' cmd and shows its captured output.
Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Form that keeps card details, encrypted, in demo_umaca.ini and runs ipatgo.exe in file, stat
''' and version modes.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs before any button can be pressed, so the card fields and WIN5 box already hold the
        ' saved values when a vote or status call builds its arguments.
        Call IniRead()

    End Sub

    Private Sub Button_File_Click(sender As Object, e As EventArgs) Handles Button_File.Click

        If File.Exists(Application.StartupPath + "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        ' The card number, birthday and password are positional arguments, so each must hold text
        ' before anything is started.
        If (TextBox_CardNo.Text = "" Or TextBox_BirthDay.Text = "" Or TextBox_PassNo.Text = "") Then
            MsgBox("UMACAカード情報が設定されていません")
            Exit Sub
        End If
        If TextBox_File.Text = "" Then
            MsgBox("投票ファイルが選択されていません")
            Exit Sub
        End If
        ' Only an explicit OK goes on; Cancel or closing the dialog returns without starting
        ' ipatgo.
        If MsgBoxResult.Ok <> MsgBox("投票しますか？", MsgBoxStyle.OkCancel) Then
            Exit Sub
        End If

        ' With card 1234, birthday 0101, password 5678 and file C:\v.csv this gives ` file 1234
        ' 0101 5678 9999 "C:\v.csv"`; the quotes keep a path with spaces as one argument.
        Dim Args As String = " file " + TextBox_CardNo.Text + " " + TextBox_BirthDay.Text + " " +
                             TextBox_PassNo.Text + " 9999 " + """" + TextBox_File.Text + """"
        If CheckBox_WIN5_Option.Checked = True Then
            Args = Args + " --win5"
        End If

        '外部プログラム呼び出し
        Dim psi As New System.Diagnostics.ProcessStartInfo
        psi.FileName = Application.StartupPath + "\ipatgo.exe"
        psi.CreateNoWindow = True '白いコンソール画面を非表示に
        psi.UseShellExecute = False '.NET的にUseShellExecuteを無効にする（ipatgoが標準入力（キーボード）出力を無効にするため）
        psi.Arguments = Args

        Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)

        ' The form waits here until ipatgo ends, so ExitCode below is read only after exit;
        ' reading it while the process still runs would throw.
        proc.WaitForExit()

        '戻り値のチェック。
        If proc.ExitCode = 0 Then
            MsgBox("投票処理を実行しました")
        Else
            MsgBox("投票中にエラーがありました")
        End If
        ' Releases the process handle once the exit code has been used.
        proc.Close()

    End Sub

    Private Sub Button_File_Select_Click(sender As Object, e As EventArgs) Handles Button_File_Select.Click

        Dim openFileDialog1 As System.Windows.Forms.OpenFileDialog
        openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        openFileDialog1.Title = "読み込む投票ファイルを選択してください"
        If openFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TextBox_File.Text = openFileDialog1.FileName
        End If
    End Sub

    Private Sub Button_Stat_Click(sender As Object, e As EventArgs) Handles Button_Stat.Click

        If File.Exists(Application.StartupPath + "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        If (TextBox_CardNo.Text = "" Or TextBox_BirthDay.Text = "" Or TextBox_PassNo.Text = "") Then
            MsgBox("UMACAカード情報が設定されていません")
            Exit Sub
        End If

        ' Same argument order as file mode, without a file path or WIN5 switch.
        Dim Args As String = " stat " + TextBox_CardNo.Text + " " + TextBox_BirthDay.Text + " " + TextBox_PassNo.Text + " 9999"

        '外部プログラム呼び出し
        Dim psi As New System.Diagnostics.ProcessStartInfo
        psi.FileName = Application.StartupPath + "\ipatgo.exe"
        psi.CreateNoWindow = True '白いコンソール画面を非表示に
        psi.UseShellExecute = False '.NET的にUseShellExecuteを無効にする（ipatgoが標準入力（キーボード）出力を無効にするため）
        psi.Arguments = Args

        Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)

        proc.WaitForExit()

        '戻り値のチェック。
        If proc.ExitCode = 0 Then
            ' Balances are read only after a zero exit, so a failed run leaves the earlier figures
            ' in the boxes.
            Call statIniRead()
        Else
            MsgBox("購入状況を取得中にエラーがありました")
        End If
        proc.Close()
    End Sub

    '購入状況を照会
    Private Sub statIniRead()
        Dim ret As Integer
        ' One buffer serves all three reads; each value is taken only up to the first null
        ' character, so text left from a longer earlier value is ignored.
        Dim RtnStr As New String(" "c, 1024)
        Dim path As String = Application.StartupPath + "\stat.ini"

        ret = GetPrivateProfileString("stat", "bet_dedicated_balance", Nothing, RtnStr, RtnStr.Length, path)
        TextBox_bet_dedicated_balance.Text =
            Long.Parse(RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar))).ToString("#,0")
        ret = GetPrivateProfileString("stat", "settle_possible_balance", Nothing, RtnStr, RtnStr.Length, path)
        TextBox_settle_possible_balance.Text =
            Long.Parse(RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar))).ToString("#,0")
        ret = GetPrivateProfileString("stat", "bet_balance", Nothing, RtnStr, RtnStr.Length, path)
        TextBox_bet_balance.Text = Long.Parse(RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar))).ToString(
            "#,0")

    End Sub

    Private Sub IniRead()

        Dim ret As Integer
        Dim RtnStr As New String(" "c, 1024)
        Dim path As String = Application.StartupPath + "\demo_umaca.ini"

        ret = GetPrivateProfileString("UmacaCard", "CardNo", Nothing, RtnStr, RtnStr.Length, path)
        TextBox_CardNo.Text = Unprotect(RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar)))
        ret = GetPrivateProfileString("UmacaCard", "BirthDay", Nothing, RtnStr, RtnStr.Length, path)
        TextBox_BirthDay.Text = Unprotect(RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar)))

        ret = GetPrivateProfileString("UmacaCard", "PassNo", Nothing, RtnStr, RtnStr.Length, path)
        TextBox_PassNo.Text = Unprotect(RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar)))

        'WIN5オプション指定
        ret = GetPrivateProfileString("VoteFile", "WIN5Option", Nothing, RtnStr, RtnStr.Length, path)

        ' Button_End writes the Boolean as "True" or "False", so only the exact text "True" ticks
        ' the box.
        If (RtnStr.Substring(0, RtnStr.IndexOf(vbNullChar)) = "True") Then
            CheckBox_WIN5_Option.Checked = True
        Else
            CheckBox_WIN5_Option.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Encrypts a card detail with the Windows user's key, so that the ini holds no plain text.
    ''' </summary>
    Private Function Protect(ByVal text As String) As String
        ' The encrypted bytes are stored as Base64 so they fit in an ini text value; only the same
        ' Windows user can decrypt them.
        Return Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(text), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Decrypts what Protect wrote. A value saved in plain text before comes back as it is.
    ''' </summary>
    Private Function Unprotect(ByVal text As String) As String
        Try
            ' A value that is not Base64 raises FormatException, and one that this user cannot
            ' decrypt raises CryptographicException; either way the stored text is shown
            ' unchanged.
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(text), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return text
        Catch ex As CryptographicException
            Return text
        End Try
    End Function

    Private Sub Button_End_Click(sender As Object, e As EventArgs) Handles Button_End.Click

        Dim ret As Integer
        Dim path As String = Application.StartupPath + "\demo_umaca.ini"

        ' Each field is encrypted again on every save, so a plain value read from an older ini is
        ' written back encrypted.
        ret = WritePrivateProfileString("UmacaCard", "CardNo", Protect(TextBox_CardNo.Text), path)
        ret = WritePrivateProfileString("UmacaCard", "BirthDay", Protect(TextBox_BirthDay.Text), path)
        ret = WritePrivateProfileString("UmacaCard", "PassNo", Protect(TextBox_PassNo.Text), path)

        'JRA WIN5オプション
        ret = WritePrivateProfileString("VoteFile", "WIN5Option", CheckBox_WIN5_Option.Checked, path)

        ' The ini is written before Close, so the values are stored by the time the form shuts.
        Close()

    End Sub

    Private Sub Button_ipatgo_exe_version_Click(sender As Object, e As EventArgs) _
        Handles Button_ipatgo_exe_version.Click

        Dim p As New Process()
        p.StartInfo.FileName = System.Environment.GetEnvironmentVariable("ComSpec")
        p.StartInfo.UseShellExecute = False
        p.StartInfo.RedirectStandardOutput = True
        p.StartInfo.RedirectStandardInput = False
        p.StartInfo.CreateNoWindow = True
        ' cmd looks for ipatgo.exe in the working directory first, which is set to
        ' Application.StartupPath, where the other calls find it.
        p.StartInfo.WorkingDirectory = Application.StartupPath
        p.StartInfo.Arguments = "/c ipatgo.exe version"
        p.Start()
        ' Output is read to the end before WaitForExit; waiting first could stall if ipatgo filled
        ' the redirected pipe.
        Dim results As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        p.Close()
        ' Shows whatever ipatgo printed, or an empty box if it printed nothing.
        MsgBox(results)
    End Sub
End Class
