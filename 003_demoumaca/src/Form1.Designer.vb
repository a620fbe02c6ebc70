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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button_Stat = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_bet_balance = New System.Windows.Forms.TextBox()
        Me.TextBox_settle_possible_balance = New System.Windows.Forms.TextBox()
        Me.TextBox_bet_dedicated_balance = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button_End = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_CardNo = New System.Windows.Forms.TextBox()
        Me.TextBox_BirthDay = New System.Windows.Forms.TextBox()
        Me.TextBox_PassNo = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_WIN5_Option = New System.Windows.Forms.CheckBox()
        Me.Button_File = New System.Windows.Forms.Button()
        Me.TextBox_File = New System.Windows.Forms.TextBox()
        Me.Button_File_Select = New System.Windows.Forms.Button()
        Me.Button_ipatgo_exe_version = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Button_Stat)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextBox_bet_balance)
        Me.GroupBox2.Controls.Add(Me.TextBox_settle_possible_balance)
        Me.GroupBox2.Controls.Add(Me.TextBox_bet_dedicated_balance)
        Me.GroupBox2.Location = New System.Drawing.Point(293, 19)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(247, 163)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "購入状況照会【statモード】"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(201, 86)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "円"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(201, 57)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "円"
        '
        'Button_Stat
        '
        Me.Button_Stat.Location = New System.Drawing.Point(121, 121)
        Me.Button_Stat.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_Stat.Name = "Button_Stat"
        Me.Button_Stat.Size = New System.Drawing.Size(75, 29)
        Me.Button_Stat.TabIndex = 12
        Me.Button_Stat.Text = "照会"
        Me.Button_Stat.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(201, 28)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 12)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "円"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 86)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 12)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "投票可能残高(A+B)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 57)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 12)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "精算可能残高(B)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 28)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 12)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "投票専用残高(A)"
        '
        'TextBox_bet_balance
        '
        Me.TextBox_bet_balance.Enabled = False
        Me.TextBox_bet_balance.Location = New System.Drawing.Point(120, 84)
        Me.TextBox_bet_balance.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_bet_balance.Name = "TextBox_bet_balance"
        Me.TextBox_bet_balance.Size = New System.Drawing.Size(76, 19)
        Me.TextBox_bet_balance.TabIndex = 2
        Me.TextBox_bet_balance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_settle_possible_balance
        '
        Me.TextBox_settle_possible_balance.Enabled = False
        Me.TextBox_settle_possible_balance.Location = New System.Drawing.Point(120, 54)
        Me.TextBox_settle_possible_balance.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_settle_possible_balance.Name = "TextBox_settle_possible_balance"
        Me.TextBox_settle_possible_balance.Size = New System.Drawing.Size(76, 19)
        Me.TextBox_settle_possible_balance.TabIndex = 1
        Me.TextBox_settle_possible_balance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_bet_dedicated_balance
        '
        Me.TextBox_bet_dedicated_balance.Enabled = False
        Me.TextBox_bet_dedicated_balance.Location = New System.Drawing.Point(120, 22)
        Me.TextBox_bet_dedicated_balance.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_bet_dedicated_balance.Name = "TextBox_bet_dedicated_balance"
        Me.TextBox_bet_dedicated_balance.Size = New System.Drawing.Size(76, 19)
        Me.TextBox_bet_dedicated_balance.TabIndex = 0
        Me.TextBox_bet_dedicated_balance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(22, 312)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(95, 75)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Button_End
        '
        Me.Button_End.Location = New System.Drawing.Point(438, 358)
        Me.Button_End.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_End.Name = "Button_End"
        Me.Button_End.Size = New System.Drawing.Size(102, 29)
        Me.Button_End.TabIndex = 28
        Me.Button_End.Text = "保存して終了"
        Me.Button_End.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox_CardNo)
        Me.GroupBox1.Controls.Add(Me.TextBox_BirthDay)
        Me.GroupBox1.Controls.Add(Me.TextBox_PassNo)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 19)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(258, 126)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "UMACAカード情報"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(129, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "(数字4桁)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(160, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 12)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "(数字8桁)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(182, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 12)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "(数字12桁)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 90)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "暗証番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 61)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "生年月日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "カード番号"
        '
        'TextBox_CardNo
        '
        Me.TextBox_CardNo.Location = New System.Drawing.Point(81, 29)
        Me.TextBox_CardNo.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_CardNo.Name = "TextBox_CardNo"
        Me.TextBox_CardNo.Size = New System.Drawing.Size(96, 19)
        Me.TextBox_CardNo.TabIndex = 0
        '
        'TextBox_BirthDay
        '
        Me.TextBox_BirthDay.Location = New System.Drawing.Point(81, 58)
        Me.TextBox_BirthDay.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_BirthDay.Name = "TextBox_BirthDay"
        Me.TextBox_BirthDay.Size = New System.Drawing.Size(74, 19)
        Me.TextBox_BirthDay.TabIndex = 1
        '
        'TextBox_PassNo
        '
        Me.TextBox_PassNo.Location = New System.Drawing.Point(81, 86)
        Me.TextBox_PassNo.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_PassNo.Name = "TextBox_PassNo"
        Me.TextBox_PassNo.Size = New System.Drawing.Size(43, 19)
        Me.TextBox_PassNo.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox_WIN5_Option)
        Me.GroupBox4.Controls.Add(Me.Button_File)
        Me.GroupBox4.Controls.Add(Me.TextBox_File)
        Me.GroupBox4.Controls.Add(Me.Button_File_Select)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 195)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(529, 106)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "投票【fileモード】"
        '
        'CheckBox_WIN5_Option
        '
        Me.CheckBox_WIN5_Option.AutoSize = True
        Me.CheckBox_WIN5_Option.Location = New System.Drawing.Point(9, 67)
        Me.CheckBox_WIN5_Option.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_WIN5_Option.Name = "CheckBox_WIN5_Option"
        Me.CheckBox_WIN5_Option.Size = New System.Drawing.Size(368, 16)
        Me.CheckBox_WIN5_Option.TabIndex = 3
        Me.CheckBox_WIN5_Option.Text = "WIN5オプション（ファイル内の投票データは全てWIN5でなければなりません）"
        Me.CheckBox_WIN5_Option.UseVisualStyleBackColor = True
        '
        'Button_File
        '
        Me.Button_File.Location = New System.Drawing.Point(437, 67)
        Me.Button_File.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_File.Name = "Button_File"
        Me.Button_File.Size = New System.Drawing.Size(72, 29)
        Me.Button_File.TabIndex = 2
        Me.Button_File.Text = "投票"
        Me.Button_File.UseVisualStyleBackColor = True
        '
        'TextBox_File
        '
        Me.TextBox_File.Location = New System.Drawing.Point(9, 29)
        Me.TextBox_File.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_File.Name = "TextBox_File"
        Me.TextBox_File.Size = New System.Drawing.Size(424, 19)
        Me.TextBox_File.TabIndex = 1
        '
        'Button_File_Select
        '
        Me.Button_File_Select.Location = New System.Drawing.Point(437, 24)
        Me.Button_File_Select.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_File_Select.Name = "Button_File_Select"
        Me.Button_File_Select.Size = New System.Drawing.Size(72, 29)
        Me.Button_File_Select.TabIndex = 0
        Me.Button_File_Select.Text = "ファイル選択"
        Me.Button_File_Select.UseVisualStyleBackColor = True
        '
        'Button_ipatgo_exe_version
        '
        Me.Button_ipatgo_exe_version.Location = New System.Drawing.Point(121, 359)
        Me.Button_ipatgo_exe_version.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_ipatgo_exe_version.Name = "Button_ipatgo_exe_version"
        Me.Button_ipatgo_exe_version.Size = New System.Drawing.Size(189, 28)
        Me.Button_ipatgo_exe_version.TabIndex = 35
        Me.Button_ipatgo_exe_version.Text = "ipatgo.exeのバージョン確認"
        Me.Button_ipatgo_exe_version.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 406)
        Me.Controls.Add(Me.Button_ipatgo_exe_version)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button_End)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "IPATGO UMACA DEMO Ver 1.00"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button_Stat As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox_bet_balance As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_settle_possible_balance As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_bet_dedicated_balance As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_End As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CardNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BirthDay As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PassNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_File As System.Windows.Forms.Button
    Friend WithEvents TextBox_File As System.Windows.Forms.TextBox
    Friend WithEvents Button_File_Select As System.Windows.Forms.Button
    Friend WithEvents CheckBox_WIN5_Option As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ipatgo_exe_version As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
