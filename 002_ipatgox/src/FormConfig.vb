''' <summary>
''' Edits the shared login, UMACA card, per-bet amount and display settings in a dialog. On load the
''' current shared values fill the controls. On OK they are copied back, saved, and the limit or
''' balance from GendoGaku is optionally written to Form1's text box before the dialog closes.
''' </summary>
Public Class FormConfig
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Dim Gendo As Long
        ' Controls are copied into the shared settings first, so IniWrite and GendoGaku below see
        ' the values just entered.
        TextboxToValue()
        IniWrite()

        If DispGendogaku = True Then
            Gendo = GendoGaku()
            If Vote_Kouza = "IPAT" Then
                ' A result of -1 is shown as dashes instead of an amount; otherwise N0 adds group
                ' separators, e.g. 12345 shows as 12,345 under a comma-grouping culture.
                If Gendo = -1 Then
                    Form1.TextBoxGen.Text = vbCrLf & "即パット購入限度額 ------" & "円"
                Else
                    Form1.TextBoxGen.Text = vbCrLf & "即パット購入限度額 " & Gendo.ToString("N0") & "円"
                End If
            Else
                If Gendo = -1 Then
                    Form1.TextBoxGen.Text = vbCrLf & "UMACA投票可能残高(A+B) ------" & "円"
                Else
                    Form1.TextBoxGen.Text = vbCrLf & "UMACA投票可能残高(A+B) " & Gendo.ToString("N0") & "円"
                End If
            End If
        Else
            ' Clearing the box when the option is off removes any amount shown earlier.
            Form1.TextBoxGen.Text = ""
        End If


        Me.Close()
    End Sub

    Private Sub TextboxToValue()
        Inet.InetID = TextBox_INETID.Text
        Inet.UserNo = TextBox_USER.Text
        Inet.PassNo = TextBox_PASS.Text
        Inet.ParsNo = TextBox_PARS.Text

        Umaca.CardNo = TextBox_CardNo.Text
        Umaca.BirthDay = TextBox_BirhDay.Text
        Umaca.PassNo = TextBoxUmacaPass.Text

        Vote_Tansyo = TextBox_TANSYO.Text
        Vote_Fukusyo = TextBox_FUKUSYO.Text
        DispGendogaku = CheckDispGendogaku.Checked

        ' Only two accounts are stored: anything other than the IPAT button being checked saves
        ' "UMACA".
        If RadioButton_SokuPat.Checked = True Then
            Vote_Kouza = "IPAT"
        Else
            Vote_Kouza = "UMACA"
        End If

    End Sub
    Private Sub FormConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox_INETID.Text = Inet.InetID
        TextBox_USER.Text = Inet.UserNo
        TextBox_PASS.Text = Inet.PassNo
        TextBox_PARS.Text = Inet.ParsNo

        TextBox_CardNo.Text = Umaca.CardNo
        TextBox_BirhDay.Text = Umaca.BirthDay
        TextBoxUmacaPass.Text = Umaca.PassNo

        TextBox_TANSYO.Text = Vote_Tansyo
        TextBox_FUKUSYO.Text = Vote_Fukusyo
        CheckDispGendogaku.Checked = DispGendogaku
        ' Any stored value other than "IPAT" selects the UMACA button, matching how TextboxToValue
        ' saves it.
        If Vote_Kouza = "IPAT" Then
            RadioButton_SokuPat.Checked = True
        Else
            RadioButton_Umaca.Checked = True
        End If
    End Sub


End Class
