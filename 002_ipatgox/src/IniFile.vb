' Loads and saves the program's settings in ipatgox.ini beside the executable through the Windows
' private-profile API. IniRead first resets every setting to a default, then either creates the
' file from those defaults or overwrites them with stored values, and IniWrite saves the current
' values back. Login fields pass through Protect on the way out and Unprotect on the way in, while
' bet amounts, the display flag and the account type stay plain text.
Imports System.Security.Cryptography

Module IniFile

    Sub IniRead()
        ' Every key reuses one 1024-character buffer, and the API ends each value with a null
        ' character, so cutting at the first null drops any tail left by a longer earlier value.
        Dim str As String = New String(" ", 1024)
        Dim ret As Int32
        Dim sPath As String

        sPath = Application.StartupPath & "\ipatgox.ini"

        '設定値初期化
        Inet.InetID = ""
        Inet.UserNo = ""
        Inet.PassNo = ""
        Inet.ParsNo = ""

        Umaca.CardNo = ""
        Umaca.BirthDay = ""
        Umaca.PassNo = ""

        Vote_Kouza = "IPAT"
        Vote_Tansyo = "100"
        Vote_Fukusyo = "100"

        DispGendogaku = True

        If Not System.IO.File.Exists(sPath) Then
            ' 初回起動時にiniファイルが存在しない場合は作成
            IniWrite()
        Else
            ' With Nothing as the default, a missing key yields an empty value.
            ret = GetPrivateProfileString("IpatLogin", "InetID", Nothing, str, str.Length, sPath)
            Inet.InetID = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))
            ret = GetPrivateProfileString("IpatLogin", "UserNo", Nothing, str, str.Length, sPath)
            Inet.UserNo = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))
            ret = GetPrivateProfileString("IpatLogin", "PassNo", Nothing, str, str.Length, sPath)
            Inet.PassNo = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))
            ret = GetPrivateProfileString("IpatLogin", "ParsNo", Nothing, str, str.Length, sPath)
            Inet.ParsNo = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))

            ret = GetPrivateProfileString("UmacaLogin", "CardNo", Nothing, str, str.Length, sPath)
            Umaca.CardNo = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))
            ret = GetPrivateProfileString("UmacaLogin", "BirthDay", Nothing, str, str.Length, sPath)
            Umaca.BirthDay = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))
            ret = GetPrivateProfileString("UmacaLogin", "PassNo", Nothing, str, str.Length, sPath)
            Umaca.PassNo = Unprotect(str.Substring(0, str.IndexOf(vbNullChar)))

            Dim amount As Integer
            ret = GetPrivateProfileString("BetMoney", "Tansyo", "100", str, str.Length, sPath)
            Vote_Tansyo = str.Substring(0, str.IndexOf(vbNullChar))
            ' A value that is not an integer, or is below 100, falls back to "100": "50" and "abc"
            ' both become "100", while "300" is kept as written.
            If Not Integer.TryParse(Vote_Tansyo, amount) OrElse amount < 100 Then
                Vote_Tansyo = "100"
            End If
            ret = GetPrivateProfileString("BetMoney", "Fukusyo", "100", str, str.Length, sPath)
            Vote_Fukusyo = str.Substring(0, str.IndexOf(vbNullChar))
            If Not Integer.TryParse(Vote_Fukusyo, amount) OrElse amount < 100 Then
                Vote_Fukusyo = "100"
            End If

            '残額確認表示フラグ
            GetPrivateProfileString("System", "DispGendogaku", "True", str, str.Length, sPath)
            ' Only the exact text "True" counts as true, so "true" or "1" in the file turns the
            ' display off.
            DispGendogaku = TrueFalseCnv(str.Substring(0, str.IndexOf(vbNullChar)))

            ret = GetPrivateProfileString("System", "VoteKouza", Nothing, str, str.Length, sPath)
            ' Without a VoteKouza key this becomes empty, which ipatgo handles like any value
            ' other than "IPAT".
            Vote_Kouza = str.Substring(0, str.IndexOf(vbNullChar))
        End If
    End Sub

    Function TrueFalseCnv(ByVal tf As String) As Boolean
        If tf = "True" Then
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Writes every setting back, including all login fields (encrypted with Protect), to the same
    ''' file IniRead uses.
    ''' </summary>
    Sub IniWrite()
        Dim ret As Int32
        Dim sPath As String
        sPath = Application.StartupPath & "\ipatgox.ini"

        ret = WritePrivateProfileString("IpatLogin", "InetID", Protect(Inet.InetID), sPath)
        ret = WritePrivateProfileString("IpatLogin", "UserNo", Protect(Inet.UserNo), sPath)
        ret = WritePrivateProfileString("IpatLogin", "PassNo", Protect(Inet.PassNo), sPath)
        ret = WritePrivateProfileString("IpatLogin", "ParsNo", Protect(Inet.ParsNo), sPath)

        ret = WritePrivateProfileString("UmacaLogin", "CardNo", Protect(Umaca.CardNo), sPath)
        ret = WritePrivateProfileString("UmacaLogin", "BirthDay", Protect(Umaca.BirthDay), sPath)
        ret = WritePrivateProfileString("UmacaLogin", "PassNo", Protect(Umaca.PassNo), sPath)

        ret = WritePrivateProfileString("BetMoney", "Tansyo", Vote_Tansyo, sPath)
        ret = WritePrivateProfileString("BetMoney", "Fukusyo", Vote_Fukusyo, sPath)
        ' The Boolean is turned into the text "True" or "False", which TrueFalseCnv reads back.
        ret = WritePrivateProfileString("System", "DispGendogaku", DispGendogaku, sPath)

        ret = WritePrivateProfileString("System", "VoteKouza", Vote_Kouza, sPath)
    End Sub

    ''' <summary>
    ''' Encrypts a login field with the Windows user's key, so that the ini holds no plain text.
    ''' </summary>
    Private Function Protect(ByVal text As String) As String
        ' Uses the Windows data protection API with CurrentUser scope, so only the same Windows
        ' user account can decrypt the value, and Base64 keeps the result on one ini line.
        Return Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(text), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Decrypts what Protect wrote. A value saved in plain text before comes back as it is.
    ''' </summary>
    Private Function Unprotect(ByVal text As String) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(text), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return text
        Catch ex As CryptographicException
            Return text
        End Try
    End Function
End Module
