<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_WindowDisp_data = New System.Windows.Forms.CheckBox()
        Me.TextBox_Kaisaibi = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button_Data = New System.Windows.Forms.Button()
        Me.ComboBox_Multi = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox_Keibajo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox_RaceNo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox_Baken = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox_Houshiki = New System.Windows.Forms.ComboBox()
        Me.TextBox_Kingaku = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_KumiBan = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button_Stat = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_Time = New System.Windows.Forms.TextBox()
        Me.TextBox_date = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_limit_vote_count = New System.Windows.Forms.TextBox()
        Me.TextBox_limit_vote_amount = New System.Windows.Forms.TextBox()
        Me.TextBox_daily_repayment = New System.Windows.Forms.TextBox()
        Me.TextBox_daily_vote_amount = New System.Windows.Forms.TextBox()
        Me.TextBox_total_repayment = New System.Windows.Forms.TextBox()
        Me.TextBox_total_vote_amount = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button_End = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_IPATID_hide = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_InetID = New System.Windows.Forms.TextBox()
        Me.TextBox_ParsNo = New System.Windows.Forms.TextBox()
        Me.TextBox_UserNo = New System.Windows.Forms.TextBox()
        Me.TextBox_PassNo = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_WindowDisp_file = New System.Windows.Forms.CheckBox()
        Me.CheckBox_WIN5_Option = New System.Windows.Forms.CheckBox()
        Me.Button_File = New System.Windows.Forms.Button()
        Me.TextBox_File = New System.Windows.Forms.TextBox()
        Me.Button_File_Select = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox_Nyukingaku = New System.Windows.Forms.TextBox()
        Me.Button_Deposit = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button_Withdraw = New System.Windows.Forms.Button()
        Me.Button_ipatgo_exe_version = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Radio_before = New System.Windows.Forms.RadioButton()
        Me.Radio_today = New System.Windows.Forms.RadioButton()
        Me.Radio_latest = New System.Windows.Forms.RadioButton()
        Me.Button_Result = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox_WindowDisp_data)
        Me.GroupBox3.Controls.Add(Me.TextBox_Kaisaibi)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Button_Data)
        Me.GroupBox3.Controls.Add(Me.ComboBox_Multi)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.ComboBox_Keibajo)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.ComboBox_RaceNo)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.ComboBox_Baken)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.ComboBox_Houshiki)
        Me.GroupBox3.Controls.Add(Me.TextBox_Kingaku)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TextBox_KumiBan)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(492, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(420, 432)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "投票【dataモード】"
        '
        'CheckBox_WindowDisp_data
        '
        Me.CheckBox_WindowDisp_data.AutoSize = True
        Me.CheckBox_WindowDisp_data.Location = New System.Drawing.Point(108, 336)
        Me.CheckBox_WindowDisp_data.Name = "CheckBox_WindowDisp_data"
        Me.CheckBox_WindowDisp_data.Size = New System.Drawing.Size(141, 19)
        Me.CheckBox_WindowDisp_data.TabIndex = 27
        Me.CheckBox_WindowDisp_data.Text = "進捗ウィンドウ表示"
        Me.CheckBox_WindowDisp_data.UseVisualStyleBackColor = True
        '
        'TextBox_Kaisaibi
        '
        Me.TextBox_Kaisaibi.Location = New System.Drawing.Point(104, 40)
        Me.TextBox_Kaisaibi.Name = "TextBox_Kaisaibi"
        Me.TextBox_Kaisaibi.Size = New System.Drawing.Size(140, 22)
        Me.TextBox_Kaisaibi.TabIndex = 26
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(56, 264)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 15)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "組番"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(52, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(42, 15)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "マルチ"
        '
        'Button_Data
        '
        Me.Button_Data.Location = New System.Drawing.Point(108, 372)
        Me.Button_Data.Name = "Button_Data"
        Me.Button_Data.Size = New System.Drawing.Size(100, 36)
        Me.Button_Data.TabIndex = 22
        Me.Button_Data.Text = "投票"
        Me.Button_Data.UseVisualStyleBackColor = True
        '
        'ComboBox_Multi
        '
        Me.ComboBox_Multi.FormattingEnabled = True
        Me.ComboBox_Multi.Items.AddRange(New Object() {"", "MULTI"})
        Me.ComboBox_Multi.Location = New System.Drawing.Point(104, 220)
        Me.ComboBox_Multi.Name = "ComboBox_Multi"
        Me.ComboBox_Multi.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox_Multi.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "開催年月日"
        '
        'ComboBox_Keibajo
        '
        Me.ComboBox_Keibajo.FormattingEnabled = True
        Me.ComboBox_Keibajo.Items.AddRange(New Object() {"", "SAPPORO", "HAKODATE", "FUKUSHIMA", "NIIGATA", "TOKYO", "NAKAYAMA", "CHUKYO", "KYOTO", "HANSHIN", "KOKURA"})
        Me.ComboBox_Keibajo.Location = New System.Drawing.Point(104, 76)
        Me.ComboBox_Keibajo.Name = "ComboBox_Keibajo"
        Me.ComboBox_Keibajo.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox_Keibajo.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(44, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "競馬場"
        '
        'ComboBox_RaceNo
        '
        Me.ComboBox_RaceNo.FormattingEnabled = True
        Me.ComboBox_RaceNo.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ComboBox_RaceNo.Location = New System.Drawing.Point(104, 112)
        Me.ComboBox_RaceNo.Name = "ComboBox_RaceNo"
        Me.ComboBox_RaceNo.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox_RaceNo.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "レース番号"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(252, 304)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 15)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "円"
        '
        'ComboBox_Baken
        '
        Me.ComboBox_Baken.FormattingEnabled = True
        Me.ComboBox_Baken.Items.AddRange(New Object() {"TANSYO", "FUKUSYO", "WAKUREN", "UMAREN", "WIDE", "UMATAN", "SANRENPUKU", "SANRENTAN", "WIN5"})
        Me.ComboBox_Baken.Location = New System.Drawing.Point(104, 148)
        Me.ComboBox_Baken.Name = "ComboBox_Baken"
        Me.ComboBox_Baken.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox_Baken.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(56, 304)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "金額"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "馬券式"
        '
        'ComboBox_Houshiki
        '
        Me.ComboBox_Houshiki.FormattingEnabled = True
        Me.ComboBox_Houshiki.Items.AddRange(New Object() {"", "NORMAL", "FORMATION", "BOX", "WHEEL", "WHEEL1B", "WHEEL2B", "WHEEL1", "WHEEL2", "WHEEL3", "WHEEL12", "WHEEL13", "WHEEL23"})
        Me.ComboBox_Houshiki.Location = New System.Drawing.Point(104, 184)
        Me.ComboBox_Houshiki.Name = "ComboBox_Houshiki"
        Me.ComboBox_Houshiki.Size = New System.Drawing.Size(140, 23)
        Me.ComboBox_Houshiki.TabIndex = 13
        '
        'TextBox_Kingaku
        '
        Me.TextBox_Kingaku.Location = New System.Drawing.Point(104, 300)
        Me.TextBox_Kingaku.Name = "TextBox_Kingaku"
        Me.TextBox_Kingaku.Size = New System.Drawing.Size(140, 22)
        Me.TextBox_Kingaku.TabIndex = 17
        Me.TextBox_Kingaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "投票方式"
        '
        'TextBox_KumiBan
        '
        Me.TextBox_KumiBan.Location = New System.Drawing.Point(104, 260)
        Me.TextBox_KumiBan.Name = "TextBox_KumiBan"
        Me.TextBox_KumiBan.Size = New System.Drawing.Size(304, 22)
        Me.TextBox_KumiBan.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(-48, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "組番"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Button_Stat)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox_Time)
        Me.GroupBox2.Controls.Add(Me.TextBox_date)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBox_limit_vote_count)
        Me.GroupBox2.Controls.Add(Me.TextBox_limit_vote_amount)
        Me.GroupBox2.Controls.Add(Me.TextBox_daily_repayment)
        Me.GroupBox2.Controls.Add(Me.TextBox_daily_vote_amount)
        Me.GroupBox2.Controls.Add(Me.TextBox_total_repayment)
        Me.GroupBox2.Controls.Add(Me.TextBox_total_vote_amount)
        Me.GroupBox2.Location = New System.Drawing.Point(924, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(276, 396)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "購入状況照会【statモード】"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(240, 300)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 15)
        Me.Label27.TabIndex = 28
        Me.Label27.Text = "件"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(240, 264)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 15)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "円"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(240, 228)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 15)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "円"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(240, 192)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 15)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "円"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(240, 156)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 15)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "円"
        '
        'Button_Stat
        '
        Me.Button_Stat.Location = New System.Drawing.Point(132, 344)
        Me.Button_Stat.Name = "Button_Stat"
        Me.Button_Stat.Size = New System.Drawing.Size(100, 36)
        Me.Button_Stat.TabIndex = 12
        Me.Button_Stat.Text = "照会"
        Me.Button_Stat.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(240, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 15)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "円"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(52, 84)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 15)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "照会時刻"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(40, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(82, 15)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "照会年月日"
        '
        'TextBox_Time
        '
        Me.TextBox_Time.Enabled = False
        Me.TextBox_Time.Location = New System.Drawing.Point(132, 80)
        Me.TextBox_Time.Name = "TextBox_Time"
        Me.TextBox_Time.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_Time.TabIndex = 14
        Me.TextBox_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_date
        '
        Me.TextBox_date.Enabled = False
        Me.TextBox_date.Location = New System.Drawing.Point(132, 44)
        Me.TextBox_date.Name = "TextBox_date"
        Me.TextBox_date.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_date.TabIndex = 13
        Me.TextBox_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 300)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(97, 15)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "購入可能件数"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(36, 264)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 15)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "購入限度額"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 228)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(107, 15)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "１日分払戻金額"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 15)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "１日分購入金額"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 15)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "累計払戻金額"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 15)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "累計購入金額"
        '
        'TextBox_limit_vote_count
        '
        Me.TextBox_limit_vote_count.Enabled = False
        Me.TextBox_limit_vote_count.Location = New System.Drawing.Point(132, 296)
        Me.TextBox_limit_vote_count.Name = "TextBox_limit_vote_count"
        Me.TextBox_limit_vote_count.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_limit_vote_count.TabIndex = 5
        Me.TextBox_limit_vote_count.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_limit_vote_amount
        '
        Me.TextBox_limit_vote_amount.Enabled = False
        Me.TextBox_limit_vote_amount.Location = New System.Drawing.Point(132, 260)
        Me.TextBox_limit_vote_amount.Name = "TextBox_limit_vote_amount"
        Me.TextBox_limit_vote_amount.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_limit_vote_amount.TabIndex = 4
        Me.TextBox_limit_vote_amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_daily_repayment
        '
        Me.TextBox_daily_repayment.Enabled = False
        Me.TextBox_daily_repayment.Location = New System.Drawing.Point(132, 224)
        Me.TextBox_daily_repayment.Name = "TextBox_daily_repayment"
        Me.TextBox_daily_repayment.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_daily_repayment.TabIndex = 3
        Me.TextBox_daily_repayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_daily_vote_amount
        '
        Me.TextBox_daily_vote_amount.Enabled = False
        Me.TextBox_daily_vote_amount.Location = New System.Drawing.Point(132, 188)
        Me.TextBox_daily_vote_amount.Name = "TextBox_daily_vote_amount"
        Me.TextBox_daily_vote_amount.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_daily_vote_amount.TabIndex = 2
        Me.TextBox_daily_vote_amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_total_repayment
        '
        Me.TextBox_total_repayment.Enabled = False
        Me.TextBox_total_repayment.Location = New System.Drawing.Point(132, 152)
        Me.TextBox_total_repayment.Name = "TextBox_total_repayment"
        Me.TextBox_total_repayment.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_total_repayment.TabIndex = 1
        Me.TextBox_total_repayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_total_vote_amount
        '
        Me.TextBox_total_vote_amount.Enabled = False
        Me.TextBox_total_vote_amount.Location = New System.Drawing.Point(132, 116)
        Me.TextBox_total_vote_amount.Name = "TextBox_total_vote_amount"
        Me.TextBox_total_vote_amount.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_total_vote_amount.TabIndex = 0
        Me.TextBox_total_vote_amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 444)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 96)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Button_End
        '
        Me.Button_End.Location = New System.Drawing.Point(1068, 600)
        Me.Button_End.Name = "Button_End"
        Me.Button_End.Size = New System.Drawing.Size(136, 36)
        Me.Button_End.TabIndex = 28
        Me.Button_End.Text = "保存して終了"
        Me.Button_End.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox_IPATID_hide)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox_InetID)
        Me.GroupBox1.Controls.Add(Me.TextBox_ParsNo)
        Me.GroupBox1.Controls.Add(Me.TextBox_UserNo)
        Me.GroupBox1.Controls.Add(Me.TextBox_PassNo)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 216)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IPATログイン情報"
        '
        'CheckBox_IPATID_hide
        '
        Me.CheckBox_IPATID_hide.AutoSize = True
        Me.CheckBox_IPATID_hide.Location = New System.Drawing.Point(108, 180)
        Me.CheckBox_IPATID_hide.Name = "CheckBox_IPATID_hide"
        Me.CheckBox_IPATID_hide.Size = New System.Drawing.Size(57, 19)
        Me.CheckBox_IPATID_hide.TabIndex = 29
        Me.CheckBox_IPATID_hide.Text = "隠す"
        Me.CheckBox_IPATID_hide.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "P-ARS番号"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "暗証番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "加入者番号"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "INET-ID"
        '
        'TextBox_InetID
        '
        Me.TextBox_InetID.Location = New System.Drawing.Point(108, 36)
        Me.TextBox_InetID.Name = "TextBox_InetID"
        Me.TextBox_InetID.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_InetID.TabIndex = 0
        '
        'TextBox_ParsNo
        '
        Me.TextBox_ParsNo.Location = New System.Drawing.Point(108, 144)
        Me.TextBox_ParsNo.Name = "TextBox_ParsNo"
        Me.TextBox_ParsNo.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_ParsNo.TabIndex = 3
        '
        'TextBox_UserNo
        '
        Me.TextBox_UserNo.Location = New System.Drawing.Point(108, 72)
        Me.TextBox_UserNo.Name = "TextBox_UserNo"
        Me.TextBox_UserNo.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_UserNo.TabIndex = 1
        '
        'TextBox_PassNo
        '
        Me.TextBox_PassNo.Location = New System.Drawing.Point(108, 108)
        Me.TextBox_PassNo.Name = "TextBox_PassNo"
        Me.TextBox_PassNo.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_PassNo.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox_WindowDisp_file)
        Me.GroupBox4.Controls.Add(Me.CheckBox_WIN5_Option)
        Me.GroupBox4.Controls.Add(Me.Button_File)
        Me.GroupBox4.Controls.Add(Me.TextBox_File)
        Me.GroupBox4.Controls.Add(Me.Button_File_Select)
        Me.GroupBox4.Location = New System.Drawing.Point(300, 468)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(612, 132)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "投票【fileモード】"
        '
        'CheckBox_WindowDisp_file
        '
        Me.CheckBox_WindowDisp_file.AutoSize = True
        Me.CheckBox_WindowDisp_file.Location = New System.Drawing.Point(144, 84)
        Me.CheckBox_WindowDisp_file.Name = "CheckBox_WindowDisp_file"
        Me.CheckBox_WindowDisp_file.Size = New System.Drawing.Size(141, 19)
        Me.CheckBox_WindowDisp_file.TabIndex = 5
        Me.CheckBox_WindowDisp_file.Text = "進捗ウィンドウ表示"
        Me.CheckBox_WindowDisp_file.UseVisualStyleBackColor = True
        '
        'CheckBox_WIN5_Option
        '
        Me.CheckBox_WIN5_Option.AutoSize = True
        Me.CheckBox_WIN5_Option.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox_WIN5_Option.Name = "CheckBox_WIN5_Option"
        Me.CheckBox_WIN5_Option.Size = New System.Drawing.Size(115, 19)
        Me.CheckBox_WIN5_Option.TabIndex = 3
        Me.CheckBox_WIN5_Option.Text = "WIN5オプション"
        Me.CheckBox_WIN5_Option.UseVisualStyleBackColor = True
        '
        'Button_File
        '
        Me.Button_File.Location = New System.Drawing.Point(492, 81)
        Me.Button_File.Name = "Button_File"
        Me.Button_File.Size = New System.Drawing.Size(96, 36)
        Me.Button_File.TabIndex = 2
        Me.Button_File.Text = "投票"
        Me.Button_File.UseVisualStyleBackColor = True
        '
        'TextBox_File
        '
        Me.TextBox_File.Location = New System.Drawing.Point(12, 36)
        Me.TextBox_File.Name = "TextBox_File"
        Me.TextBox_File.Size = New System.Drawing.Size(468, 22)
        Me.TextBox_File.TabIndex = 1
        '
        'Button_File_Select
        '
        Me.Button_File_Select.Location = New System.Drawing.Point(492, 28)
        Me.Button_File_Select.Name = "Button_File_Select"
        Me.Button_File_Select.Size = New System.Drawing.Size(96, 36)
        Me.Button_File_Select.TabIndex = 0
        Me.Button_File_Select.Text = "ファイル選択"
        Me.Button_File_Select.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.TextBox_Nyukingaku)
        Me.GroupBox5.Controls.Add(Me.Button_Deposit)
        Me.GroupBox5.Location = New System.Drawing.Point(252, 24)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 120)
        Me.GroupBox5.TabIndex = 33
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "即パット入金【depositモード】"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(120, 168)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 36)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "入金"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(48, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(52, 15)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "入金額"
        '
        'TextBox_Nyukingaku
        '
        Me.TextBox_Nyukingaku.Location = New System.Drawing.Point(110, 32)
        Me.TextBox_Nyukingaku.Name = "TextBox_Nyukingaku"
        Me.TextBox_Nyukingaku.Size = New System.Drawing.Size(100, 22)
        Me.TextBox_Nyukingaku.TabIndex = 30
        '
        'Button_Deposit
        '
        Me.Button_Deposit.Location = New System.Drawing.Point(112, 72)
        Me.Button_Deposit.Name = "Button_Deposit"
        Me.Button_Deposit.Size = New System.Drawing.Size(100, 36)
        Me.Button_Deposit.TabIndex = 29
        Me.Button_Deposit.Text = "入金"
        Me.Button_Deposit.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button_Withdraw)
        Me.GroupBox6.Location = New System.Drawing.Point(252, 168)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 72)
        Me.GroupBox6.TabIndex = 34
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "即パット出金【withdrawモード】"
        '
        'Button_Withdraw
        '
        Me.Button_Withdraw.Location = New System.Drawing.Point(113, 24)
        Me.Button_Withdraw.Name = "Button_Withdraw"
        Me.Button_Withdraw.Size = New System.Drawing.Size(100, 36)
        Me.Button_Withdraw.TabIndex = 33
        Me.Button_Withdraw.Text = "全額出金"
        Me.Button_Withdraw.UseVisualStyleBackColor = True
        '
        'Button_ipatgo_exe_version
        '
        Me.Button_ipatgo_exe_version.Location = New System.Drawing.Point(24, 540)
        Me.Button_ipatgo_exe_version.Name = "Button_ipatgo_exe_version"
        Me.Button_ipatgo_exe_version.Size = New System.Drawing.Size(252, 35)
        Me.Button_ipatgo_exe_version.TabIndex = 35
        Me.Button_ipatgo_exe_version.Text = "ipatgo.exeのバージョン確認"
        Me.Button_ipatgo_exe_version.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Radio_before)
        Me.GroupBox7.Controls.Add(Me.Radio_today)
        Me.GroupBox7.Controls.Add(Me.Radio_latest)
        Me.GroupBox7.Controls.Add(Me.Button_Result)
        Me.GroupBox7.Location = New System.Drawing.Point(924, 432)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(276, 144)
        Me.GroupBox7.TabIndex = 36
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "投票履歴照会【historyモード】"
        '
        'Radio_before
        '
        Me.Radio_before.AutoSize = True
        Me.Radio_before.Location = New System.Drawing.Point(12, 108)
        Me.Radio_before.Name = "Radio_before"
        Me.Radio_before.Size = New System.Drawing.Size(73, 19)
        Me.Radio_before.TabIndex = 5
        Me.Radio_before.Text = "前日分"
        Me.Radio_before.UseVisualStyleBackColor = True
        '
        'Radio_today
        '
        Me.Radio_today.AutoSize = True
        Me.Radio_today.Location = New System.Drawing.Point(12, 72)
        Me.Radio_today.Name = "Radio_today"
        Me.Radio_today.Size = New System.Drawing.Size(73, 19)
        Me.Radio_today.TabIndex = 4
        Me.Radio_today.Text = "当日分"
        Me.Radio_today.UseVisualStyleBackColor = True
        '
        'Radio_latest
        '
        Me.Radio_latest.AutoSize = True
        Me.Radio_latest.Location = New System.Drawing.Point(12, 36)
        Me.Radio_latest.Name = "Radio_latest"
        Me.Radio_latest.Size = New System.Drawing.Size(103, 19)
        Me.Radio_latest.TabIndex = 3
        Me.Radio_latest.Text = "最終受付分"
        Me.Radio_latest.UseVisualStyleBackColor = True
        '
        'Button_Result
        '
        Me.Button_Result.Location = New System.Drawing.Point(132, 60)
        Me.Button_Result.Name = "Button_Result"
        Me.Button_Result.Size = New System.Drawing.Size(108, 36)
        Me.Button_Result.TabIndex = 2
        Me.Button_Result.Text = "照会"
        Me.Button_Result.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 654)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Button_ipatgo_exe_version)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button_End)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "Form1"
        Me.Text = "IPATGO DEMO Ver 1.39"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Kaisaibi As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button_Data As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Multi As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Keibajo As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_RaceNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Baken As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Houshiki As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Kingaku As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_KumiBan As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button_Stat As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Time As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_date As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox_limit_vote_count As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_limit_vote_amount As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_daily_repayment As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_daily_vote_amount As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_total_repayment As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_total_vote_amount As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_End As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_InetID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ParsNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_UserNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PassNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_File As System.Windows.Forms.Button
    Friend WithEvents TextBox_File As System.Windows.Forms.TextBox
    Friend WithEvents Button_File_Select As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Nyukingaku As System.Windows.Forms.TextBox
    Friend WithEvents Button_Deposit As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Withdraw As System.Windows.Forms.Button
    Friend WithEvents CheckBox_WIN5_Option As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ipatgo_exe_version As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Result As System.Windows.Forms.Button
    Friend WithEvents Radio_before As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_today As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_latest As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_WindowDisp_data As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_WindowDisp_file As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_IPATID_hide As System.Windows.Forms.CheckBox

End Class
