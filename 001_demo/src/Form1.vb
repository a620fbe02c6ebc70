Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' A Windows Forms front end that drives the external ipatgo.exe kept in the program folder. The
''' deposit, withdraw, both vote, status and history buttons each check that the executable exists
''' and that all four login boxes are filled. Each then builds a space-separated command line whose
''' first word selects the mode, runs the helper without a window, waits for it and reports by exit
''' code, with 0 counted as success. Login values and form settings persist in demo.ini next to the
''' executable, read when the form loads and written by the end button before it closes the form;
''' the four login values are stored encrypted per Windows user as Base64, while older plain values
''' still load. The status query reads its figures from stat.ini after a successful run, and the
''' history query opens a second form only after one.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' フォームロード時にiniファイルからの入力値読込処理を呼ぶ
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '入力値復元
        IniRead()

    End Sub


    ''' <summary>
    ''' IPATID非表示チェックボックス操作時にID非表示に切り替え
    ''' </summary>
    Private Sub CheckBox_IPATID_hide_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox_IPATID_hide.CheckedChanged

        'ID非表示ONの場合、
        If Me.CheckBox_IPATID_hide.Checked = True Then
            '非表示
            Me.TextBox_InetID.PasswordChar = "*"
            ' The four login boxes are masked or shown together by this one check box, and its
            ' state is saved under the hide key, so the mask is restored on the next start.
            Me.TextBox_UserNo.PasswordChar = "*"
            Me.TextBox_PassNo.PasswordChar = "*"
            Me.TextBox_ParsNo.PasswordChar = "*"
        Else
            '表示
            Me.TextBox_InetID.PasswordChar = ""
            Me.TextBox_UserNo.PasswordChar = ""
            Me.TextBox_PassNo.PasswordChar = ""
            Me.TextBox_ParsNo.PasswordChar = ""
        End If

    End Sub


    ''' <summary>
    ''' 即パット入金ボタンクリックeventhandler
    ''' </summary>
    Private Sub Button_Deposit_Click1(sender As System.Object, e As System.EventArgs) Handles Button_Deposit.Click

        '即パット入金

        'ipatgo.exeの存在を確認（exe化してbinに直接おいてある想定）
        If System.IO.File.Exists(Application.StartupPath & "\ipatgo.exe") = False Then
            ' The path comes from Application.StartupPath, so the helper must sit beside this
            ' program's executable; the same check opens every helper-running handler and stops
            ' before any dialog or process.
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        '値空白の場合は先に進まない
        If Me.TextBox_InetID.Text = "" Or Me.TextBox_UserNo.Text = "" Or Me.TextBox_PassNo.Text = "" Or Me.TextBox_ParsNo.Text = "" Then
            ' Any one empty login box blocks the action; the amount box is not part of this check.
            MsgBox("IPATログイン情報が設定されていません")
            Exit Sub
        End If

        'arg作成
        Dim arg As String
        ' Arguments are joined by single spaces in the order mode, InetID, UserNo, PassNo, ParsNo,
        ' amount; with login values A, B, C, D and an amount of 1000 this gives " deposit A B C D
        ' 1000". The values are not quoted, so each stays one argument only while it holds no
        ' space.
        arg = " deposit " + Me.TextBox_InetID.Text + " " + Me.TextBox_UserNo.Text + " " + Me.TextBox_PassNo.Text + " " + Me.TextBox_ParsNo.Text + " " + Me.TextBox_Nyukingaku.Text

        'デフォルトのYes/No指定
        Dim result As DialogResult = MessageBox.Show("" + Me.TextBox_Nyukingaku.Text + "円を登録口座からIPAT口座に入金しますか？" + ControlChars.CrLf + ControlChars.CrLf + "※注 1日あたり3回目以降は手数料がかかります", _
                           "即パット入金", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.None, _
                           MessageBoxDefaultButton.Button2)
        ' Button2, the No button, is the default, so pressing Enter on the prompt cancels; only an
        ' explicit Yes passes this check and starts the deposit.
        If result = DialogResult.No Then
            Exit Sub
        End If

        'Process開始準備
        Dim processStartInfo As New ProcessStartInfo
        processStartInfo.FileName = Application.StartupPath & "\ipatgo.exe"
        processStartInfo.CreateNoWindow = True
        ' CreateNoWindow only takes effect with UseShellExecute set to False, so both settings are
        ' needed to run the helper without a console window.
        processStartInfo.UseShellExecute = False

        '引数セット
        processStartInfo.Arguments = arg

        'Process開始
        Dim pro As Process = Process.Start(processStartInfo)

        'Process終了待ち
        pro.WaitForExit()

        '終了コード確認    
        If pro.ExitCode = 0 Then
            ' WaitForExit blocks the UI thread until the helper ends, so the form does not respond
            ' during the run; ExitCode can be read only after exit, and 0 is treated as success,
            ' anything else as failure.
            MsgBox("即パット入金処理を実行しました")
        Else
            MsgBox("即パット入金処理にエラーがありました")
        End If
        ' Close releases the Process object's resources; the helper has already exited at this
        ' point.
        pro.Close()

    End Sub


    ''' <summary>
    ''' Follows the deposit sequence with mode withdraw and no amount, so the command carries
    ''' exactly the four login values after the mode word.
    ''' </summary>
    Private Sub Button_Withdraw_Click(sender As System.Object, e As System.EventArgs) Handles Button_Withdraw.Click

        '即パット出金

        'ipatgo.exeの存在を確認（exe化してbinに直接おいてある想定）
        If System.IO.File.Exists(Application.StartupPath & "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        '値空白の場合は先に進まない
        If Me.TextBox_InetID.Text = "" Or Me.TextBox_UserNo.Text = "" Or Me.TextBox_PassNo.Text = "" Or Me.TextBox_ParsNo.Text = "" Then
            MsgBox("IPATログイン情報が設定されていません")
            Exit Sub
        End If

        'arg作成
        Dim arg As String
        arg = " withdraw " + Me.TextBox_InetID.Text + " " + Me.TextBox_UserNo.Text + " " + Me.TextBox_PassNo.Text + " " + Me.TextBox_ParsNo.Text

        'デフォルトのYes/No指定
        Dim result As DialogResult = MessageBox.Show("IPAT口座から登録口座に全額出金しますか？", _
                           "即パット出金", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.None, _
                           MessageBoxDefaultButton.Button2)
        ' No is again the default button, so only an explicit Yes withdraws.
        If result = DialogResult.No Then
            Exit Sub
        End If

        'Process開始準備
        Dim processStartInfo As New ProcessStartInfo
        processStartInfo.FileName = Application.StartupPath & "\ipatgo.exe"
        processStartInfo.CreateNoWindow = True
        processStartInfo.UseShellExecute = False

        '引数セット
        processStartInfo.Arguments = arg


        'Process開始
        Dim pro As Process = Process.Start(processStartInfo)

        'Process終了待ち
        pro.WaitForExit()

        '終了コード確認    
        If pro.ExitCode = 0 Then
            MsgBox("即パット出金処理を実行しました")
        Else
            MsgBox("即パット出金処理にエラーがありました")
        End If
        pro.Close()

    End Sub


    ''' <summary>
    ''' Handles Button_Data despite the method name, and builds a single bet from the form fields
    ''' for the helper's data mode.
    ''' </summary>
    Private Sub Button_Vote_Click(sender As System.Object, e As System.EventArgs) Handles Button_Data.Click

        '投票（dataモード）

        'ipatgo.exeの存在を確認（exe化してbinに直接おいてある想定）
        If System.IO.File.Exists(Application.StartupPath & "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        '値空白の場合は先に進まない
        If Me.TextBox_InetID.Text = "" Or Me.TextBox_UserNo.Text = "" Or Me.TextBox_PassNo.Text = "" Or Me.TextBox_ParsNo.Text = "" Then
            MsgBox("IPATログイン情報が設定されていません")
            Exit Sub
        End If

        '開催年月日はyyyymmdd（区切りなし）の日付であること
        Dim kaisaibi As DateTime
        ' TryParseExact with format yyyyMMdd and Nothing as provider uses the current culture and
        ' needs exactly eight digits forming a real calendar date, so a separated or impossible
        ' date stops here; the parsed value is kept to show its weekday in the confirmation.
        If DateTime.TryParseExact(Me.TextBox_Kaisaibi.Text, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, kaisaibi) = False Then
            MsgBox("開催年月日をyyyymmddの形で入力してください")
            Exit Sub
        End If

        'arg作成
        Dim arg1 As Object
        ' The bet becomes one comma-joined token in the order date, venue, race number, bet type,
        ' method, multi, combination, amount; a combo with no selection adds nothing, leaving two
        ' adjacent commas, so every field keeps its position.
        arg1 = Me.TextBox_Kaisaibi.Text & "," & Me.ComboBox_Keibajo.SelectedItem & _
                "," & Me.ComboBox_RaceNo.SelectedItem & "," & Me.ComboBox_Baken.SelectedItem & _
                "," & Me.ComboBox_Houshiki.SelectedItem & "," & Me.ComboBox_Multi.SelectedItem & _
                "," & Me.TextBox_KumiBan.Text & "," & Me.TextBox_Kingaku.Text

        Dim arg As Object
        ' The bet token follows the four login values as the last positional argument; the token
        ' itself holds no quoting, so a space in the combination or amount box would split it.
        arg = " data " + Me.TextBox_InetID.Text + " " + Me.TextBox_UserNo.Text + " " + Me.TextBox_PassNo.Text + " " + Me.TextBox_ParsNo.Text + " " & arg1

        ' An unchecked window option appends --nosplash after the positional arguments; the
        ' option's starting state comes from WindowDisp in the VoteData section.
        If Me.CheckBox_WindowDisp_data.Checked = False Then
            arg = arg & " --nosplash"
        End If

        '投票確認メッセージ
        If MsgBoxResult.Ok = MsgBox("投票データ【 " & arg1 & " 】" & ControlChars.CrLf & ControlChars.CrLf & _
                      "投票対象は" & kaisaibi.ToString("dddd") & "です" _
                      & ControlChars.CrLf & ControlChars.CrLf & "投票しますか？" _
                      , MsgBoxStyle.OkCancel) Then

            'Process開始準備
            Dim processStartInfo As New ProcessStartInfo
            ' Only an Ok on the confirmation reaches this block; that dialog showed the bet token
            ' and the weekday of the parsed date, formatted with dddd in the current culture, so
            ' the user can see which day is targeted.
            processStartInfo.FileName = Application.StartupPath & "\ipatgo.exe"
            processStartInfo.CreateNoWindow = True
            processStartInfo.UseShellExecute = False

            '引数セット
            processStartInfo.Arguments = arg

            'Process開始
            Dim pro As Process = Process.Start(processStartInfo)

            'Process終了待ち
            pro.WaitForExit()

            '終了コード確認    
            If pro.ExitCode = 0 Then
                MsgBox("投票処理を実行しました")
            Else
                MsgBox("投票中にエラーがありました")
            End If
            pro.Close()
        End If

    End Sub

    ''' <summary>
    ''' File mode hands a bet file to the helper instead of building the bet from the form fields,
    ''' and adds no date check.
    ''' </summary>
    Private Sub Button_File_Click(sender As System.Object, e As System.EventArgs) Handles Button_File.Click

        '投票（fileモード）

        'ipatgo.exeの存在を確認（exe化してbinに直接おいてある想定）
        If System.IO.File.Exists(Application.StartupPath & "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        '値空白の場合は先に進まない
        If Me.TextBox_InetID.Text = "" Or Me.TextBox_UserNo.Text = "" Or Me.TextBox_PassNo.Text = "" Or Me.TextBox_ParsNo.Text = "" Then
            MsgBox("IPATログイン情報が設定されていません")
            Exit Sub
        End If

        '投票ファイル選択済み確認
        If Me.TextBox_File.Text = "" Then
            ' Only emptiness is tested here; whether the path exists is not checked before the
            ' helper runs.
            MsgBox("投票ファイルが選択されていません")
            Exit Sub
        End If

        '投票確認メッセージ
        If MsgBoxResult.Ok <> MsgBox("投票しますか？" _
              , MsgBoxStyle.OkCancel) Then
            ' Unlike the data mode, confirmation comes before the command is built and shows no
            ' bet details.
            Exit Sub
        End If


        'arg作成（ファイルパスは空白を含んでもよいよう引用符で囲む）
        Dim arg As String
        ' The file path is wrapped in double quotes so a path containing spaces still reaches the
        ' helper as one argument, placed last among the positional values.
        arg = " file " + Me.TextBox_InetID.Text + " " + Me.TextBox_UserNo.Text + " " + Me.TextBox_PassNo.Text + " " + Me.TextBox_ParsNo.Text + " " + """" + Me.TextBox_File.Text + """"

        ' When both options apply, --win5 is appended before --nosplash, so the helper receives
        ' them in that order.
        If Me.CheckBox_WIN5_Option.Checked = True Then
            arg = arg & " --win5"
        End If

        If Me.CheckBox_WindowDisp_file.Checked = False Then
            arg = arg & " --nosplash"
        End If

        'Process開始準備
        Dim processStartInfo As New ProcessStartInfo
        processStartInfo.FileName = Application.StartupPath & "\ipatgo.exe"
        processStartInfo.CreateNoWindow = True
        processStartInfo.UseShellExecute = False

        '引数セット
        processStartInfo.Arguments = arg

        'Process開始
        Dim pro As Process = Process.Start(processStartInfo)

        'Process終了待ち
        pro.WaitForExit()

        '終了コード確認    
        If pro.ExitCode = 0 Then
            MsgBox("投票処理を実行しました")
        Else
            MsgBox("投票中にエラーがありました")
        End If
        pro.Close()

    End Sub

    ''' <summary>
    ''' Only fills the path box; a cancelled dialog leaves the earlier path in place, and with no
    ''' filter set any file can be chosen.
    ''' </summary>
    Private Sub Button_File_Select_Click(sender As System.Object, e As System.EventArgs) Handles Button_File_Select.Click

        'ファイル選択処理

        'インスタンスをつくる
        Dim ofd As New OpenFileDialog()

        'タイトルを設定する
        ofd.Title = "読み込む投票ファイルを選択してください"

        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            Me.TextBox_File.Text = ofd.FileName

        End If

    End Sub

    ''' <summary>
    ''' Status query: runs the stat mode and, only on exit code 0, fills the status boxes from
    ''' stat.ini in the program folder.
    ''' </summary>
    Private Sub Button_Stat_Click(sender As System.Object, e As System.EventArgs) Handles Button_Stat.Click

        '購入状況照会

        'ipatgo.exeの存在を確認（exe化してbinに直接おいてある想定）
        If System.IO.File.Exists(Application.StartupPath & "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        '値空白の場合は先に進まない
        If Me.TextBox_InetID.Text = "" Or Me.TextBox_UserNo.Text = "" Or Me.TextBox_PassNo.Text = "" Or Me.TextBox_ParsNo.Text = "" Then
            MsgBox("IPATログイン情報が設定されていません")
            Exit Sub
        End If

        'パス文字列作成
        Dim arg As String = " stat " + Me.TextBox_InetID.Text + " " + Me.TextBox_UserNo.Text + " " + Me.TextBox_PassNo.Text + " " + Me.TextBox_ParsNo.Text

        'Process開始準備
        Dim processStartInfo As New ProcessStartInfo
        processStartInfo.FileName = Application.StartupPath & "\ipatgo.exe"
        processStartInfo.CreateNoWindow = True
        processStartInfo.UseShellExecute = False

        '引数セット
        processStartInfo.Arguments = arg

        'Process開始
        Dim pro As Process = Process.Start(processStartInfo)

        'Process終了待ち
        pro.WaitForExit()

        '終了コード確認    
        If pro.ExitCode = 0 Then

            'stat.ini読み込み
            statIniRead()

            'stat処理終了
        Else
            ' On failure stat.ini is not read, so the status boxes keep what they showed before.
            MsgBox("購入状況を取得中にエラーがありました")
        End If
        pro.Close()

    End Sub


    ''' <summary>
    ''' 照会結果保存用stat.iniからの入力値読込処理
    ''' </summary>
    Private Sub statIniRead()


        'ini読込バッファ
        Dim result As Integer

        'サイズ情報付きのバッファを作る　（1024バイト)

        Dim buf As String = New String(" "c, 1024)

        'iniファイルパス名
        Dim filepath As String = Application.StartupPath() & "\stat.ini"

        ' ini ファイルから相当するキー名の値を読込 ----------------------------------------------------------------------------------------
        result = GetPrivateProfileString("stat", "date", Nothing, buf, buf.Length, filepath)
        ' The buffer is 1024 characters; GetPrivateProfileString writes the value from the start
        ' followed by a null character, and the text before the first null is taken. Reusing buf
        ' is fine because each call ends its own value with a new null, so leftovers from a longer
        ' earlier value are ignored.
        Me.TextBox_date.Text = buf.Substring(0, buf.IndexOf(vbNullChar))

        result = GetPrivateProfileString("stat", "time", Nothing, buf, buf.Length, filepath)
        Me.TextBox_Time.Text = buf.Substring(0, buf.IndexOf(vbNullChar))

        result = GetPrivateProfileString("stat", "total_vote_amount", Nothing, buf, buf.Length, filepath)
        ' Long.Parse needs a plain integer; a missing key or non-numeric text throws
        ' FormatException, which this method does not catch, so the remaining boxes would keep
        ' their old values.
        Dim total_vote_amount As Long = Long.Parse(buf.Substring(0, buf.IndexOf(vbNullChar)))
        ' The "#,0" format inserts the current culture's group separator and drops any fraction;
        ' with a comma separator 1234567 shows as 1,234,567.
        Me.TextBox_total_vote_amount.Text = total_vote_amount.ToString("#,0") 'カンマ表示

        result = GetPrivateProfileString("stat", "total_repayment", Nothing, buf, buf.Length, filepath)
        Dim total_repayment As Long = Long.Parse(buf.Substring(0, buf.IndexOf(vbNullChar)))
        Me.TextBox_total_repayment.Text = total_repayment.ToString("#,0") 'カンマ表示

        result = GetPrivateProfileString("stat", "daily_vote_amount", Nothing, buf, buf.Length, filepath)
        Dim daily_vote_amount As Long = Long.Parse(buf.Substring(0, buf.IndexOf(vbNullChar)))
        Me.TextBox_daily_vote_amount.Text = daily_vote_amount.ToString("#,0") 'カンマ表示

        result = GetPrivateProfileString("stat", "daily_repayment", Nothing, buf, buf.Length, filepath)
        Dim daily_repayment As Long = Long.Parse(buf.Substring(0, buf.IndexOf(vbNullChar)))
        Me.TextBox_daily_repayment.Text = daily_repayment.ToString("#,0") 'カンマ表示

        result = GetPrivateProfileString("stat", "limit_vote_amount", Nothing, buf, buf.Length, filepath)
        Dim limit_vote_amount As Long = Long.Parse(buf.Substring(0, buf.IndexOf(vbNullChar)))
        Me.TextBox_limit_vote_amount.Text = limit_vote_amount.ToString("#,0") 'カンマ表示

        result = GetPrivateProfileString("stat", "limit_vote_count", Nothing, buf, buf.Length, filepath)
        Dim limit_vote_count As Long = Long.Parse(buf.Substring(0, buf.IndexOf(vbNullChar)))
        ' The count uses the same grouping format as the amounts, so a count of 1200 shows as
        ' 1,200.
        Me.TextBox_limit_vote_count.Text = limit_vote_count.ToString("#,0") 'カンマ表示


    End Sub

    ''' <summary>
    ''' 保存した入力項目を読み込み（INIファイルから）
    ''' </summary>
    Private Sub IniRead()

        'ini読込バッファ
        Dim result As Integer

        'サイズ情報付きのバッファを作る　（1024バイト)

        Dim buf As String = New String(" "c, 1024)

        'iniファイルパス名
        Dim filepath As String = Application.StartupPath() & "\demo.ini"

        ' ini ファイルから相当するキー名の値を読込 ----------------------------------------------------------------------------------------
        result = GetPrivateProfileString("IpatLogin", "InetID", Nothing, buf, buf.Length, filepath)
        ' Each login value goes through Unprotect, which decrypts values written by Protect and
        ' passes older plain values through unchanged.
        Me.TextBox_InetID.Text = Unprotect(buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("IpatLogin", "UserNo", Nothing, buf, buf.Length, filepath)
        Me.TextBox_UserNo.Text = Unprotect(buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("IpatLogin", "PassNo", Nothing, buf, buf.Length, filepath)
        Me.TextBox_PassNo.Text = Unprotect(buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("IpatLogin", "ParsNo", Nothing, buf, buf.Length, filepath)
        Me.TextBox_ParsNo.Text = Unprotect(buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("IpatLogin", "hide", Nothing, buf, buf.Length, filepath)
        ' Booleans were saved as the text True or False, so only the exact text True checks the
        ' box, and a missing key leaves it unchecked.
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "True" Then
            ' Setting Checked raises CheckedChanged when the state changes, so the masking handler
            ' also runs during load.
            Me.CheckBox_IPATID_hide.Checked = True
        Else
            Me.CheckBox_IPATID_hide.Checked = False
        End If


        result = GetPrivateProfileString("VoteData", "Kaisaibi", Nothing, buf, buf.Length, filepath)
        Me.TextBox_Kaisaibi.Text = buf.Substring(0, buf.IndexOf(vbNullChar))

        result = GetPrivateProfileString("VoteData", "Keibajo", Nothing, buf, buf.Length, filepath)
        ' The stored text is looked up among the combo's items by assigning SelectedItem, the same
        ' value Button_End wrote.
        Me.ComboBox_Keibajo.SelectedItem = (buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("VoteData", "Raceno", Nothing, buf, buf.Length, filepath)
        Me.ComboBox_RaceNo.SelectedItem = (buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("VoteData", "Baken", Nothing, buf, buf.Length, filepath)
        Me.ComboBox_Baken.SelectedItem = (buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("VoteData", "Houshiki", Nothing, buf, buf.Length, filepath)
        Me.ComboBox_Houshiki.SelectedItem = (buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("VoteData", "Multi", Nothing, buf, buf.Length, filepath)
        Me.ComboBox_Multi.SelectedItem = (buf.Substring(0, buf.IndexOf(vbNullChar)))

        result = GetPrivateProfileString("VoteData", "Kumiban", Nothing, buf, buf.Length, filepath)
        Me.TextBox_KumiBan.Text = buf.Substring(0, buf.IndexOf(vbNullChar))

        result = GetPrivateProfileString("VoteData", "Kingaku", Nothing, buf, buf.Length, filepath)
        Me.TextBox_Kingaku.Text = buf.Substring(0, buf.IndexOf(vbNullChar))

        result = GetPrivateProfileString("VoteData", "WindowDisp", Nothing, buf, buf.Length, filepath)
        ' The test is against False, so a missing key leaves the window option checked, whereas
        ' WIN5Option below stays unchecked when missing.
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "False" Then
            Me.CheckBox_WindowDisp_data.Checked = False
        Else
            Me.CheckBox_WindowDisp_data.Checked = True
        End If

        result = GetPrivateProfileString("VoteFile", "WIN5Option", Nothing, buf, buf.Length, filepath)
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "True" Then
            Me.CheckBox_WIN5_Option.Checked = True
        Else
            Me.CheckBox_WIN5_Option.Checked = False
        End If

        result = GetPrivateProfileString("VoteFile", "WindowDisp", Nothing, buf, buf.Length, filepath)
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "False" Then
            Me.CheckBox_WindowDisp_file.Checked = False
        Else
            Me.CheckBox_WindowDisp_file.Checked = True
        End If

        result = GetPrivateProfileString("History", "latest", Nothing, buf, buf.Length, filepath)
        ' The three history options are read independently, and each becomes checked only on the
        ' text True.
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "True" Then
            Me.Radio_latest.Checked = True
        Else
            Me.Radio_latest.Checked = False
        End If

        result = GetPrivateProfileString("History", "today", Nothing, buf, buf.Length, filepath)
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "True" Then
            Me.Radio_today.Checked = True
        Else
            Me.Radio_today.Checked = False
        End If


        result = GetPrivateProfileString("History", "before", Nothing, buf, buf.Length, filepath)
        If buf.Substring(0, buf.IndexOf(vbNullChar)) = "True" Then
            Me.Radio_before.Checked = True
        Else
            Me.Radio_before.Checked = False
        End If

        '後方互換　未設定時
        If Me.Radio_latest.Checked = False And Me.Radio_today.Checked = False And Me.Radio_before.Checked = False Then
            ' When none of the three keys holds True, as with a file lacking the History section,
            ' latest is selected so the history query always has a period to send.
            Me.Radio_latest.Checked = True
        End If


    End Sub

    ''' <summary>
    ''' IPATログイン情報をこのWindowsユーザーの鍵で暗号化する（iniに平文で残さない）
    ''' </summary>
    Private Function Protect(ByVal text As String) As String
        ' The text is UTF-8 encoded, encrypted with the Windows data protection API in CurrentUser
        ' scope with no extra entropy, and turned into Base64 so it fits on one INI line;
        ' decrypting needs the same Windows user.
        Return Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(text), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Protectで暗号化した値を戻す（以前に平文で保存された値はそのまま）
    ''' </summary>
    Private Function Unprotect(ByVal text As String) As String
        Try
            ' Reverses Protect step by step: Base64 decode, decrypt under the current user, then
            ' UTF-8 decode.
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(text), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            ' Text that is not valid Base64, such as a value saved before encryption, is returned
            ' as it is.
            Return text
        Catch ex As CryptographicException
            ' Base64 that this user cannot decrypt, for example a file written under another
            ' account, is also returned unchanged, so the raw Base64 text appears in the box.
            Return text
        End Try
    End Function

    ''' <summary>
    ''' 最後に閉じてデータを保存する
    ''' </summary>
    Private Sub Button_End_Click(sender As System.Object, e As System.EventArgs) Handles Button_End.Click

        '入力をINIに吐き出し
        'ini書込結果
        Dim result As Integer

        'iniファイルパス名
        Dim filepath As String = Application.StartupPath() & "\demo.ini"

        ' ini ファイルに値を設定 ----------------------------------------------------------------------------------------
        result = WritePrivateProfileString("IpatLogin", "InetID", Protect(Me.TextBox_InetID.Text), filepath)
        ' Each login value passes through Protect before writing, matching the Unprotect calls in
        ' IniRead; sections and keys here mirror the ones IniRead reads.
        result = WritePrivateProfileString("IpatLogin", "UserNo", Protect(Me.TextBox_UserNo.Text), filepath)
        result = WritePrivateProfileString("IpatLogin", "PassNo", Protect(Me.TextBox_PassNo.Text), filepath)
        result = WritePrivateProfileString("IpatLogin", "ParsNo", Protect(Me.TextBox_ParsNo.Text), filepath)
        ' The Boolean is converted to the text True or False, which is what IniRead compares
        ' against.
        result = WritePrivateProfileString("IpatLogin", "hide", Me.CheckBox_IPATID_hide.Checked, filepath)

        result = WritePrivateProfileString("VoteData", "Kaisaibi", Me.TextBox_Kaisaibi.Text, filepath)
        result = WritePrivateProfileString("VoteData", "Keibajo", Me.ComboBox_Keibajo.SelectedItem, filepath)
        result = WritePrivateProfileString("VoteData", "Raceno", Me.ComboBox_RaceNo.SelectedItem, filepath)
        result = WritePrivateProfileString("VoteData", "Baken", Me.ComboBox_Baken.SelectedItem, filepath)
        result = WritePrivateProfileString("VoteData", "Houshiki", Me.ComboBox_Houshiki.SelectedItem, filepath)
        result = WritePrivateProfileString("VoteData", "Multi", Me.ComboBox_Multi.SelectedItem, filepath)
        result = WritePrivateProfileString("VoteData", "Kumiban", Me.TextBox_KumiBan.Text, filepath)
        result = WritePrivateProfileString("VoteData", "Kingaku", Me.TextBox_Kingaku.Text, filepath)
        result = WritePrivateProfileString("VoteData", "WindowDisp", Me.CheckBox_WindowDisp_data.Checked, filepath)

        result = WritePrivateProfileString("VoteFile", "WIN5Option", Me.CheckBox_WIN5_Option.Checked, filepath)
        result = WritePrivateProfileString("VoteFile", "WindowDisp", Me.CheckBox_WindowDisp_file.Checked, filepath)

        result = WritePrivateProfileString("History", "latest", Me.Radio_latest.Checked, filepath)
        result = WritePrivateProfileString("History", "today", Me.Radio_today.Checked, filepath)
        result = WritePrivateProfileString("History", "before", Me.Radio_before.Checked, filepath)

        ' The settings are written before Close, so they are on disk by the time the form closes.
        Me.Close()

    End Sub


    ''' <summary>
    ''' History query: option1 picks the period passed to the helper, and form2 gets a matching
    ''' label before it is shown.
    ''' </summary>
    Private Sub Button_Result_Click(sender As System.Object, e As System.EventArgs) Handles Button_Result.Click

        '投票履歴照会

        Dim form2 As New Form2()

        'option作成
        Dim option1 As String = ""

        'ipatgo.exeの存在を確認（exe化してbinに直接おいてある想定）
        If System.IO.File.Exists(Application.StartupPath & "\ipatgo.exe") = False Then
            MsgBox("ipatgo.exeが見つかりません")
            Exit Sub
        End If

        '値空白の場合は先に進まない
        If Me.TextBox_InetID.Text = "" Or Me.TextBox_UserNo.Text = "" Or Me.TextBox_PassNo.Text = "" Or Me.TextBox_ParsNo.Text = "" Then
            MsgBox("IPATログイン情報が設定されていません")
            Exit Sub
        End If

        If Me.Radio_latest.Checked = True Then
            option1 = " --latest"
            form2.ResultName = "最終受付分"
        ElseIf Me.Radio_today.Checked = True Then
            ' Today sends no option, so the helper's own default period applies, while latest and
            ' before add --latest and --before.
            option1 = ""
            form2.ResultName = "当日分　　"
        ElseIf Me.Radio_before.Checked = True Then
            option1 = " --before"
            form2.ResultName = "前日分　　"
        End If

        'arg作成
        Dim arg As String = " history " + Me.TextBox_InetID.Text + " " + Me.TextBox_UserNo.Text + " " + Me.TextBox_PassNo.Text + " " + Me.TextBox_ParsNo.Text + option1

        'Process開始準備
        Dim processStartInfo As New ProcessStartInfo
        processStartInfo.FileName = Application.StartupPath & "\ipatgo.exe"
        processStartInfo.CreateNoWindow = True
        processStartInfo.UseShellExecute = False

        '引数セット
        processStartInfo.Arguments = arg

        'Process開始
        Dim pro As Process = Process.Start(processStartInfo)

        'Process終了待ち
        pro.WaitForExit()

        '終了コード確認    
        If pro.ExitCode <> 0 Then
            ' On failure the process is closed here and the method returns without showing form2.
            MsgBox("投票履歴を照会にエラーがありました")
            pro.Close()
            Exit Sub
        End If
        ' form2 is shown modally only after a zero exit code.
        pro.Close()

        'resultダイアログ表示
        form2.ShowDialog()

    End Sub

    ''' <summary>
    ''' ipatgo.exeのversion確認
    ''' </summary>
    Private Sub Button_ipatgo_exe_version_Click(sender As System.Object, e As System.EventArgs) Handles Button_ipatgo_exe_version.Click

        ' Runs the helper through the command interpreter from ComSpec; /c makes cmd exit after
        ' the command, and ipatgo.exe is found because the working directory is set to the program
        ' folder.
        Dim p As New System.Diagnostics.Process()

        'ComSpec(cmd.exe)のパスを取得して、FileNameプロパティに指定
        p.StartInfo.FileName = System.Environment.GetEnvironmentVariable("ComSpec")

        'ShellExecuteをfalseに設定
        p.StartInfo.UseShellExecute = False
        'リダイレクトする
        p.StartInfo.RedirectStandardOutput = True
        '標準入力を受け付けるかどうか
        p.StartInfo.RedirectStandardInput = False
        '起動するプロセスのウィンドウを表示しない
        p.StartInfo.CreateNoWindow = True

        'コマンドラインを指定（ipatgo.exeはこのプログラムのフォルダから探す）
        p.StartInfo.WorkingDirectory = Application.StartupPath
        p.StartInfo.Arguments = "/c ipatgo.exe version"
        ' Redirecting standard output requires UseShellExecute False, set above, and all output is
        ' read before WaitForExit so a full output pipe cannot block the child while this thread
        ' waits for it.
        p.Start()

        'すべての出力を読み取る
        Dim results As String = p.StandardOutput.ReadToEnd()
        '出力を読み取ったら、閉じる
        p.WaitForExit()
        p.Close()

        ' Shows only what the helper wrote to standard output; standard error is not redirected
        ' and so is not included.
        MsgBox(results)

    End Sub


End Class
