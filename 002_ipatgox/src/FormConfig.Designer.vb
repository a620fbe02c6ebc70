<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConfig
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConfig))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_PARS = New System.Windows.Forms.TextBox()
        Me.TextBox_INETID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_PASS = New System.Windows.Forms.TextBox()
        Me.TextBox_USER = New System.Windows.Forms.TextBox()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_FUKUSYO = New System.Windows.Forms.TextBox()
        Me.TextBox_TANSYO = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckDispGendogaku = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxUmacaPass = New System.Windows.Forms.TextBox()
        Me.TextBox_BirhDay = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_CardNo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RadioButton_SokuPat = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Umaca = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.TextBox_PARS)
        Me.GroupBox6.Controls.Add(Me.TextBox_INETID)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.TextBox_PASS)
        Me.GroupBox6.Controls.Add(Me.TextBox_USER)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(18, 20)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(210, 152)
        Me.GroupBox6.TabIndex = 45
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "即パット情報"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "INET-ID"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "加入者番号"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 89)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "暗証番号"
        '
        'TextBox_PARS
        '
        Me.TextBox_PARS.Location = New System.Drawing.Point(105, 116)
        Me.TextBox_PARS.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_PARS.MaxLength = 4
        Me.TextBox_PARS.Name = "TextBox_PARS"
        Me.TextBox_PARS.Size = New System.Drawing.Size(55, 23)
        Me.TextBox_PARS.TabIndex = 4
        '
        'TextBox_INETID
        '
        Me.TextBox_INETID.Location = New System.Drawing.Point(105, 30)
        Me.TextBox_INETID.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_INETID.MaxLength = 8
        Me.TextBox_INETID.Name = "TextBox_INETID"
        Me.TextBox_INETID.Size = New System.Drawing.Size(91, 23)
        Me.TextBox_INETID.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 119)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "P-ARS番号"
        '
        'TextBox_PASS
        '
        Me.TextBox_PASS.Location = New System.Drawing.Point(105, 86)
        Me.TextBox_PASS.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_PASS.MaxLength = 4
        Me.TextBox_PASS.Name = "TextBox_PASS"
        Me.TextBox_PASS.Size = New System.Drawing.Size(55, 23)
        Me.TextBox_PASS.TabIndex = 3
        '
        'TextBox_USER
        '
        Me.TextBox_USER.Location = New System.Drawing.Point(105, 59)
        Me.TextBox_USER.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_USER.MaxLength = 8
        Me.TextBox_USER.Name = "TextBox_USER"
        Me.TextBox_USER.Size = New System.Drawing.Size(91, 23)
        Me.TextBox_USER.TabIndex = 2
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OKButton.Location = New System.Drawing.Point(552, 20)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(78, 26)
        Me.OKButton.TabIndex = 46
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextBox_FUKUSYO)
        Me.GroupBox1.Controls.Add(Me.TextBox_TANSYO)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(292, 179)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 111)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "投票額"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(158, 66)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "円"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(158, 37)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "円"
        '
        'TextBox_FUKUSYO
        '
        Me.TextBox_FUKUSYO.Location = New System.Drawing.Point(63, 63)
        Me.TextBox_FUKUSYO.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_FUKUSYO.MaxLength = 8
        Me.TextBox_FUKUSYO.Name = "TextBox_FUKUSYO"
        Me.TextBox_FUKUSYO.Size = New System.Drawing.Size(91, 23)
        Me.TextBox_FUKUSYO.TabIndex = 5
        '
        'TextBox_TANSYO
        '
        Me.TextBox_TANSYO.Location = New System.Drawing.Point(63, 33)
        Me.TextBox_TANSYO.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_TANSYO.MaxLength = 8
        Me.TextBox_TANSYO.Name = "TextBox_TANSYO"
        Me.TextBox_TANSYO.Size = New System.Drawing.Size(91, 23)
        Me.TextBox_TANSYO.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "複勝"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 37)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "単勝"
        '
        'CheckDispGendogaku
        '
        Me.CheckDispGendogaku.AutoSize = True
        Me.CheckDispGendogaku.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckDispGendogaku.Location = New System.Drawing.Point(239, 125)
        Me.CheckDispGendogaku.Name = "CheckDispGendogaku"
        Me.CheckDispGendogaku.Size = New System.Drawing.Size(391, 20)
        Me.CheckDispGendogaku.TabIndex = 48
        Me.CheckDispGendogaku.Text = "即パット購入限度額／UMACA投票可能残高(A+B)表示"
        Me.CheckDispGendogaku.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBoxUmacaPass)
        Me.GroupBox2.Controls.Add(Me.TextBox_BirhDay)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBox_CardNo)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(18, 190)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(255, 136)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "UMACA情報"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(29, 99)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "暗証番号"
        '
        'TextBoxUmacaPass
        '
        Me.TextBoxUmacaPass.Location = New System.Drawing.Point(105, 96)
        Me.TextBoxUmacaPass.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxUmacaPass.MaxLength = 4
        Me.TextBoxUmacaPass.Name = "TextBoxUmacaPass"
        Me.TextBoxUmacaPass.Size = New System.Drawing.Size(55, 23)
        Me.TextBoxUmacaPass.TabIndex = 7
        '
        'TextBox_BirhDay
        '
        Me.TextBox_BirhDay.Location = New System.Drawing.Point(105, 65)
        Me.TextBox_BirhDay.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_BirhDay.MaxLength = 8
        Me.TextBox_BirhDay.Name = "TextBox_BirhDay"
        Me.TextBox_BirhDay.Size = New System.Drawing.Size(91, 23)
        Me.TextBox_BirhDay.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(29, 65)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "生年月日"
        '
        'TextBox_CardNo
        '
        Me.TextBox_CardNo.Location = New System.Drawing.Point(105, 35)
        Me.TextBox_CardNo.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_CardNo.MaxLength = 12
        Me.TextBox_CardNo.Name = "TextBox_CardNo"
        Me.TextBox_CardNo.Size = New System.Drawing.Size(128, 23)
        Me.TextBox_CardNo.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 35)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "カード番号"
        '
        'RadioButton_SokuPat
        '
        Me.RadioButton_SokuPat.AutoSize = True
        Me.RadioButton_SokuPat.Location = New System.Drawing.Point(22, 28)
        Me.RadioButton_SokuPat.Name = "RadioButton_SokuPat"
        Me.RadioButton_SokuPat.Size = New System.Drawing.Size(75, 20)
        Me.RadioButton_SokuPat.TabIndex = 50
        Me.RadioButton_SokuPat.TabStop = True
        Me.RadioButton_SokuPat.Text = "即パット"
        Me.RadioButton_SokuPat.UseVisualStyleBackColor = True
        '
        'RadioButton_Umaca
        '
        Me.RadioButton_Umaca.AutoSize = True
        Me.RadioButton_Umaca.Location = New System.Drawing.Point(22, 50)
        Me.RadioButton_Umaca.Name = "RadioButton_Umaca"
        Me.RadioButton_Umaca.Size = New System.Drawing.Size(79, 20)
        Me.RadioButton_Umaca.TabIndex = 51
        Me.RadioButton_Umaca.TabStop = True
        Me.RadioButton_Umaca.Text = "UMACA"
        Me.RadioButton_Umaca.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton_Umaca)
        Me.GroupBox3.Controls.Add(Me.RadioButton_SokuPat)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(292, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(139, 85)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "投票口座"
        '
        'FormConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 345)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CheckDispGendogaku)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.GroupBox6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.Name = "FormConfig"
        Me.Text = "設定"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PARS As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_INETID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_PASS As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_USER As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_FUKUSYO As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_TANSYO As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckDispGendogaku As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUmacaPass As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_BirhDay As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CardNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_SokuPat As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Umaca As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
