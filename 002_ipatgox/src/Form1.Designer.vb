Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ConfigButton = New System.Windows.Forms.Button()
        Me.EndButton = New System.Windows.Forms.Button()
        Me.TextBox_Time = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonAT01 = New System.Windows.Forms.Button()
        Me.ButtonAF01 = New System.Windows.Forms.Button()
        Me.TextBoxGen = New System.Windows.Forms.TextBox()
        Me.TextBoxA01 = New System.Windows.Forms.TextBox()
        Me.TextBoxA02 = New System.Windows.Forms.TextBox()
        Me.TextBoxA03 = New System.Windows.Forms.TextBox()
        Me.TextBoxA04 = New System.Windows.Forms.TextBox()
        Me.TextBoxA05 = New System.Windows.Forms.TextBox()
        Me.TextBoxA06 = New System.Windows.Forms.TextBox()
        Me.TextBoxA12 = New System.Windows.Forms.TextBox()
        Me.TextBoxA11 = New System.Windows.Forms.TextBox()
        Me.TextBoxA10 = New System.Windows.Forms.TextBox()
        Me.TextBoxA09 = New System.Windows.Forms.TextBox()
        Me.TextBoxA08 = New System.Windows.Forms.TextBox()
        Me.TextBoxA07 = New System.Windows.Forms.TextBox()
        Me.TextBoxB12 = New System.Windows.Forms.TextBox()
        Me.TextBoxB11 = New System.Windows.Forms.TextBox()
        Me.TextBoxB10 = New System.Windows.Forms.TextBox()
        Me.TextBoxB09 = New System.Windows.Forms.TextBox()
        Me.TextBoxB08 = New System.Windows.Forms.TextBox()
        Me.TextBoxB07 = New System.Windows.Forms.TextBox()
        Me.TextBoxB06 = New System.Windows.Forms.TextBox()
        Me.TextBoxB05 = New System.Windows.Forms.TextBox()
        Me.TextBoxB04 = New System.Windows.Forms.TextBox()
        Me.TextBoxB03 = New System.Windows.Forms.TextBox()
        Me.TextBoxB02 = New System.Windows.Forms.TextBox()
        Me.TextBoxB01 = New System.Windows.Forms.TextBox()
        Me.ButtonAF02 = New System.Windows.Forms.Button()
        Me.ButtonAT02 = New System.Windows.Forms.Button()
        Me.ButtonAF03 = New System.Windows.Forms.Button()
        Me.ButtonAT03 = New System.Windows.Forms.Button()
        Me.ButtonAF04 = New System.Windows.Forms.Button()
        Me.ButtonAT04 = New System.Windows.Forms.Button()
        Me.ButtonAF08 = New System.Windows.Forms.Button()
        Me.ButtonAT08 = New System.Windows.Forms.Button()
        Me.ButtonAF07 = New System.Windows.Forms.Button()
        Me.ButtonAT07 = New System.Windows.Forms.Button()
        Me.ButtonAF06 = New System.Windows.Forms.Button()
        Me.ButtonAT06 = New System.Windows.Forms.Button()
        Me.ButtonAF05 = New System.Windows.Forms.Button()
        Me.ButtonAT05 = New System.Windows.Forms.Button()
        Me.ButtonAF12 = New System.Windows.Forms.Button()
        Me.ButtonAT12 = New System.Windows.Forms.Button()
        Me.ButtonAF11 = New System.Windows.Forms.Button()
        Me.ButtonAT11 = New System.Windows.Forms.Button()
        Me.ButtonAF10 = New System.Windows.Forms.Button()
        Me.ButtonAT10 = New System.Windows.Forms.Button()
        Me.ButtonAF09 = New System.Windows.Forms.Button()
        Me.ButtonAT09 = New System.Windows.Forms.Button()
        Me.ButtonBF12 = New System.Windows.Forms.Button()
        Me.ButtonBT12 = New System.Windows.Forms.Button()
        Me.ButtonBF11 = New System.Windows.Forms.Button()
        Me.ButtonBT11 = New System.Windows.Forms.Button()
        Me.ButtonBF10 = New System.Windows.Forms.Button()
        Me.ButtonBT10 = New System.Windows.Forms.Button()
        Me.ButtonBF09 = New System.Windows.Forms.Button()
        Me.ButtonBT09 = New System.Windows.Forms.Button()
        Me.ButtonBF08 = New System.Windows.Forms.Button()
        Me.ButtonBT08 = New System.Windows.Forms.Button()
        Me.ButtonBF07 = New System.Windows.Forms.Button()
        Me.ButtonBT07 = New System.Windows.Forms.Button()
        Me.ButtonBF06 = New System.Windows.Forms.Button()
        Me.ButtonBT06 = New System.Windows.Forms.Button()
        Me.ButtonBF05 = New System.Windows.Forms.Button()
        Me.ButtonBT05 = New System.Windows.Forms.Button()
        Me.ButtonBF04 = New System.Windows.Forms.Button()
        Me.ButtonBT04 = New System.Windows.Forms.Button()
        Me.ButtonBF03 = New System.Windows.Forms.Button()
        Me.ButtonBT03 = New System.Windows.Forms.Button()
        Me.ButtonBF02 = New System.Windows.Forms.Button()
        Me.ButtonBT02 = New System.Windows.Forms.Button()
        Me.ButtonBF01 = New System.Windows.Forms.Button()
        Me.ButtonBT01 = New System.Windows.Forms.Button()
        Me.ButtonCF12 = New System.Windows.Forms.Button()
        Me.ButtonCT12 = New System.Windows.Forms.Button()
        Me.ButtonCF11 = New System.Windows.Forms.Button()
        Me.ButtonCT11 = New System.Windows.Forms.Button()
        Me.ButtonCF10 = New System.Windows.Forms.Button()
        Me.ButtonCT10 = New System.Windows.Forms.Button()
        Me.ButtonCF09 = New System.Windows.Forms.Button()
        Me.ButtonCT09 = New System.Windows.Forms.Button()
        Me.ButtonCF08 = New System.Windows.Forms.Button()
        Me.ButtonCT08 = New System.Windows.Forms.Button()
        Me.ButtonCF07 = New System.Windows.Forms.Button()
        Me.ButtonCT07 = New System.Windows.Forms.Button()
        Me.ButtonCF06 = New System.Windows.Forms.Button()
        Me.ButtonCT06 = New System.Windows.Forms.Button()
        Me.ButtonCF05 = New System.Windows.Forms.Button()
        Me.ButtonCT05 = New System.Windows.Forms.Button()
        Me.ButtonCF04 = New System.Windows.Forms.Button()
        Me.ButtonCT04 = New System.Windows.Forms.Button()
        Me.ButtonCF03 = New System.Windows.Forms.Button()
        Me.ButtonCT03 = New System.Windows.Forms.Button()
        Me.ButtonCF02 = New System.Windows.Forms.Button()
        Me.ButtonCT02 = New System.Windows.Forms.Button()
        Me.ButtonCF01 = New System.Windows.Forms.Button()
        Me.ButtonCT01 = New System.Windows.Forms.Button()
        Me.TextBoxC12 = New System.Windows.Forms.TextBox()
        Me.TextBoxC11 = New System.Windows.Forms.TextBox()
        Me.TextBoxC10 = New System.Windows.Forms.TextBox()
        Me.TextBoxC09 = New System.Windows.Forms.TextBox()
        Me.TextBoxC08 = New System.Windows.Forms.TextBox()
        Me.TextBoxC07 = New System.Windows.Forms.TextBox()
        Me.TextBoxC06 = New System.Windows.Forms.TextBox()
        Me.TextBoxC05 = New System.Windows.Forms.TextBox()
        Me.TextBoxC04 = New System.Windows.Forms.TextBox()
        Me.TextBoxC03 = New System.Windows.Forms.TextBox()
        Me.TextBoxC02 = New System.Windows.Forms.TextBox()
        Me.TextBoxC01 = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_Cnt = New System.Windows.Forms.TextBox()
        Me.AxJVLink1 = New AxJVDTLabLib.AxJVLink()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxJVLink1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 130000
        '
        'ConfigButton
        '
        Me.ConfigButton.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ConfigButton.Location = New System.Drawing.Point(779, 49)
        Me.ConfigButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ConfigButton.Name = "ConfigButton"
        Me.ConfigButton.Size = New System.Drawing.Size(65, 23)
        Me.ConfigButton.TabIndex = 1
        Me.ConfigButton.Text = "設定"
        Me.ConfigButton.UseVisualStyleBackColor = True
        '
        'EndButton
        '
        Me.EndButton.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.EndButton.Location = New System.Drawing.Point(779, 15)
        Me.EndButton.Margin = New System.Windows.Forms.Padding(4)
        Me.EndButton.Name = "EndButton"
        Me.EndButton.Size = New System.Drawing.Size(65, 24)
        Me.EndButton.TabIndex = 2
        Me.EndButton.Text = "終了"
        Me.EndButton.UseVisualStyleBackColor = True
        '
        'TextBox_Time
        '
        Me.TextBox_Time.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox_Time.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_Time.ForeColor = System.Drawing.SystemColors.Info
        Me.TextBox_Time.Location = New System.Drawing.Point(83, 16)
        Me.TextBox_Time.Margin = New System.Windows.Forms.Padding(7)
        Me.TextBox_Time.Multiline = True
        Me.TextBox_Time.Name = "TextBox_Time"
        Me.TextBox_Time.Size = New System.Drawing.Size(261, 54)
        Me.TextBox_Time.TabIndex = 6
        Me.TextBox_Time.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(57, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 47
        Me.PictureBox1.TabStop = False
        '
        'ButtonAT01
        '
        Me.ButtonAT01.Location = New System.Drawing.Point(190, 95)
        Me.ButtonAT01.Name = "ButtonAT01"
        Me.ButtonAT01.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT01.TabIndex = 48
        Me.ButtonAT01.Text = "単"
        Me.ButtonAT01.UseVisualStyleBackColor = True
        '
        'ButtonAF01
        '
        Me.ButtonAF01.Location = New System.Drawing.Point(232, 95)
        Me.ButtonAF01.Name = "ButtonAF01"
        Me.ButtonAF01.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF01.TabIndex = 49
        Me.ButtonAF01.Text = "複"
        Me.ButtonAF01.UseVisualStyleBackColor = True
        '
        'TextBoxGen
        '
        Me.TextBoxGen.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBoxGen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxGen.ForeColor = System.Drawing.SystemColors.Info
        Me.TextBoxGen.Location = New System.Drawing.Point(412, 16)
        Me.TextBoxGen.Multiline = True
        Me.TextBoxGen.Name = "TextBoxGen"
        Me.TextBoxGen.Size = New System.Drawing.Size(360, 54)
        Me.TextBoxGen.TabIndex = 50
        Me.TextBoxGen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxA01
        '
        Me.TextBoxA01.BackColor = System.Drawing.Color.White
        Me.TextBoxA01.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA01.Location = New System.Drawing.Point(16, 95)
        Me.TextBoxA01.Name = "TextBoxA01"
        Me.TextBoxA01.ReadOnly = True
        Me.TextBoxA01.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA01.TabIndex = 76
        '
        'TextBoxA02
        '
        Me.TextBoxA02.BackColor = System.Drawing.Color.White
        Me.TextBoxA02.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA02.Location = New System.Drawing.Point(16, 128)
        Me.TextBoxA02.Name = "TextBoxA02"
        Me.TextBoxA02.ReadOnly = True
        Me.TextBoxA02.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA02.TabIndex = 77
        '
        'TextBoxA03
        '
        Me.TextBoxA03.BackColor = System.Drawing.Color.White
        Me.TextBoxA03.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA03.Location = New System.Drawing.Point(16, 163)
        Me.TextBoxA03.Name = "TextBoxA03"
        Me.TextBoxA03.ReadOnly = True
        Me.TextBoxA03.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA03.TabIndex = 78
        '
        'TextBoxA04
        '
        Me.TextBoxA04.BackColor = System.Drawing.Color.White
        Me.TextBoxA04.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA04.Location = New System.Drawing.Point(16, 196)
        Me.TextBoxA04.Name = "TextBoxA04"
        Me.TextBoxA04.ReadOnly = True
        Me.TextBoxA04.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA04.TabIndex = 79
        '
        'TextBoxA05
        '
        Me.TextBoxA05.BackColor = System.Drawing.Color.White
        Me.TextBoxA05.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA05.Location = New System.Drawing.Point(16, 230)
        Me.TextBoxA05.Name = "TextBoxA05"
        Me.TextBoxA05.ReadOnly = True
        Me.TextBoxA05.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA05.TabIndex = 80
        '
        'TextBoxA06
        '
        Me.TextBoxA06.BackColor = System.Drawing.Color.White
        Me.TextBoxA06.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA06.Location = New System.Drawing.Point(16, 263)
        Me.TextBoxA06.Name = "TextBoxA06"
        Me.TextBoxA06.ReadOnly = True
        Me.TextBoxA06.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA06.TabIndex = 81
        '
        'TextBoxA12
        '
        Me.TextBoxA12.BackColor = System.Drawing.Color.White
        Me.TextBoxA12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA12.Location = New System.Drawing.Point(16, 468)
        Me.TextBoxA12.Name = "TextBoxA12"
        Me.TextBoxA12.ReadOnly = True
        Me.TextBoxA12.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA12.TabIndex = 87
        '
        'TextBoxA11
        '
        Me.TextBoxA11.BackColor = System.Drawing.Color.White
        Me.TextBoxA11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA11.Location = New System.Drawing.Point(16, 435)
        Me.TextBoxA11.Name = "TextBoxA11"
        Me.TextBoxA11.ReadOnly = True
        Me.TextBoxA11.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA11.TabIndex = 86
        '
        'TextBoxA10
        '
        Me.TextBoxA10.BackColor = System.Drawing.Color.White
        Me.TextBoxA10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA10.Location = New System.Drawing.Point(16, 398)
        Me.TextBoxA10.Name = "TextBoxA10"
        Me.TextBoxA10.ReadOnly = True
        Me.TextBoxA10.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA10.TabIndex = 85
        '
        'TextBoxA09
        '
        Me.TextBoxA09.BackColor = System.Drawing.Color.White
        Me.TextBoxA09.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA09.Location = New System.Drawing.Point(16, 365)
        Me.TextBoxA09.Name = "TextBoxA09"
        Me.TextBoxA09.ReadOnly = True
        Me.TextBoxA09.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA09.TabIndex = 84
        '
        'TextBoxA08
        '
        Me.TextBoxA08.BackColor = System.Drawing.Color.White
        Me.TextBoxA08.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA08.Location = New System.Drawing.Point(16, 330)
        Me.TextBoxA08.Name = "TextBoxA08"
        Me.TextBoxA08.ReadOnly = True
        Me.TextBoxA08.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA08.TabIndex = 83
        '
        'TextBoxA07
        '
        Me.TextBoxA07.BackColor = System.Drawing.Color.White
        Me.TextBoxA07.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxA07.Location = New System.Drawing.Point(16, 297)
        Me.TextBoxA07.Name = "TextBoxA07"
        Me.TextBoxA07.ReadOnly = True
        Me.TextBoxA07.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxA07.TabIndex = 82
        '
        'TextBoxB12
        '
        Me.TextBoxB12.BackColor = System.Drawing.Color.White
        Me.TextBoxB12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB12.Location = New System.Drawing.Point(293, 468)
        Me.TextBoxB12.Name = "TextBoxB12"
        Me.TextBoxB12.ReadOnly = True
        Me.TextBoxB12.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB12.TabIndex = 123
        '
        'TextBoxB11
        '
        Me.TextBoxB11.BackColor = System.Drawing.Color.White
        Me.TextBoxB11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB11.Location = New System.Drawing.Point(293, 435)
        Me.TextBoxB11.Name = "TextBoxB11"
        Me.TextBoxB11.ReadOnly = True
        Me.TextBoxB11.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB11.TabIndex = 122
        '
        'TextBoxB10
        '
        Me.TextBoxB10.BackColor = System.Drawing.Color.White
        Me.TextBoxB10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB10.Location = New System.Drawing.Point(293, 398)
        Me.TextBoxB10.Name = "TextBoxB10"
        Me.TextBoxB10.ReadOnly = True
        Me.TextBoxB10.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB10.TabIndex = 121
        '
        'TextBoxB09
        '
        Me.TextBoxB09.BackColor = System.Drawing.Color.White
        Me.TextBoxB09.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB09.Location = New System.Drawing.Point(293, 365)
        Me.TextBoxB09.Name = "TextBoxB09"
        Me.TextBoxB09.ReadOnly = True
        Me.TextBoxB09.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB09.TabIndex = 120
        '
        'TextBoxB08
        '
        Me.TextBoxB08.BackColor = System.Drawing.Color.White
        Me.TextBoxB08.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB08.Location = New System.Drawing.Point(293, 330)
        Me.TextBoxB08.Name = "TextBoxB08"
        Me.TextBoxB08.ReadOnly = True
        Me.TextBoxB08.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB08.TabIndex = 119
        '
        'TextBoxB07
        '
        Me.TextBoxB07.BackColor = System.Drawing.Color.White
        Me.TextBoxB07.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB07.Location = New System.Drawing.Point(293, 297)
        Me.TextBoxB07.Name = "TextBoxB07"
        Me.TextBoxB07.ReadOnly = True
        Me.TextBoxB07.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB07.TabIndex = 118
        '
        'TextBoxB06
        '
        Me.TextBoxB06.BackColor = System.Drawing.Color.White
        Me.TextBoxB06.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB06.Location = New System.Drawing.Point(293, 263)
        Me.TextBoxB06.Name = "TextBoxB06"
        Me.TextBoxB06.ReadOnly = True
        Me.TextBoxB06.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB06.TabIndex = 117
        '
        'TextBoxB05
        '
        Me.TextBoxB05.BackColor = System.Drawing.Color.White
        Me.TextBoxB05.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB05.Location = New System.Drawing.Point(293, 230)
        Me.TextBoxB05.Name = "TextBoxB05"
        Me.TextBoxB05.ReadOnly = True
        Me.TextBoxB05.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB05.TabIndex = 116
        '
        'TextBoxB04
        '
        Me.TextBoxB04.BackColor = System.Drawing.Color.White
        Me.TextBoxB04.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB04.Location = New System.Drawing.Point(293, 196)
        Me.TextBoxB04.Name = "TextBoxB04"
        Me.TextBoxB04.ReadOnly = True
        Me.TextBoxB04.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB04.TabIndex = 115
        '
        'TextBoxB03
        '
        Me.TextBoxB03.BackColor = System.Drawing.Color.White
        Me.TextBoxB03.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB03.Location = New System.Drawing.Point(293, 163)
        Me.TextBoxB03.Name = "TextBoxB03"
        Me.TextBoxB03.ReadOnly = True
        Me.TextBoxB03.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB03.TabIndex = 114
        '
        'TextBoxB02
        '
        Me.TextBoxB02.BackColor = System.Drawing.Color.White
        Me.TextBoxB02.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB02.Location = New System.Drawing.Point(293, 128)
        Me.TextBoxB02.Name = "TextBoxB02"
        Me.TextBoxB02.ReadOnly = True
        Me.TextBoxB02.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB02.TabIndex = 113
        '
        'TextBoxB01
        '
        Me.TextBoxB01.BackColor = System.Drawing.Color.White
        Me.TextBoxB01.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxB01.Location = New System.Drawing.Point(293, 95)
        Me.TextBoxB01.Name = "TextBoxB01"
        Me.TextBoxB01.ReadOnly = True
        Me.TextBoxB01.Size = New System.Drawing.Size(168, 23)
        Me.TextBoxB01.TabIndex = 112
        '
        'ButtonAF02
        '
        Me.ButtonAF02.Location = New System.Drawing.Point(232, 128)
        Me.ButtonAF02.Name = "ButtonAF02"
        Me.ButtonAF02.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF02.TabIndex = 125
        Me.ButtonAF02.Text = "複"
        Me.ButtonAF02.UseVisualStyleBackColor = True
        '
        'ButtonAT02
        '
        Me.ButtonAT02.Location = New System.Drawing.Point(190, 128)
        Me.ButtonAT02.Name = "ButtonAT02"
        Me.ButtonAT02.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT02.TabIndex = 124
        Me.ButtonAT02.Text = "単"
        Me.ButtonAT02.UseVisualStyleBackColor = True
        '
        'ButtonAF03
        '
        Me.ButtonAF03.Location = New System.Drawing.Point(232, 163)
        Me.ButtonAF03.Name = "ButtonAF03"
        Me.ButtonAF03.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF03.TabIndex = 127
        Me.ButtonAF03.Text = "複"
        Me.ButtonAF03.UseVisualStyleBackColor = True
        '
        'ButtonAT03
        '
        Me.ButtonAT03.Location = New System.Drawing.Point(190, 163)
        Me.ButtonAT03.Name = "ButtonAT03"
        Me.ButtonAT03.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT03.TabIndex = 126
        Me.ButtonAT03.Text = "単"
        Me.ButtonAT03.UseVisualStyleBackColor = True
        '
        'ButtonAF04
        '
        Me.ButtonAF04.Location = New System.Drawing.Point(232, 196)
        Me.ButtonAF04.Name = "ButtonAF04"
        Me.ButtonAF04.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF04.TabIndex = 129
        Me.ButtonAF04.Text = "複"
        Me.ButtonAF04.UseVisualStyleBackColor = True
        '
        'ButtonAT04
        '
        Me.ButtonAT04.Location = New System.Drawing.Point(190, 196)
        Me.ButtonAT04.Name = "ButtonAT04"
        Me.ButtonAT04.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT04.TabIndex = 128
        Me.ButtonAT04.Text = "単"
        Me.ButtonAT04.UseVisualStyleBackColor = True
        '
        'ButtonAF08
        '
        Me.ButtonAF08.Location = New System.Drawing.Point(232, 331)
        Me.ButtonAF08.Name = "ButtonAF08"
        Me.ButtonAF08.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF08.TabIndex = 137
        Me.ButtonAF08.Text = "複"
        Me.ButtonAF08.UseVisualStyleBackColor = True
        '
        'ButtonAT08
        '
        Me.ButtonAT08.Location = New System.Drawing.Point(190, 331)
        Me.ButtonAT08.Name = "ButtonAT08"
        Me.ButtonAT08.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT08.TabIndex = 136
        Me.ButtonAT08.Text = "単"
        Me.ButtonAT08.UseVisualStyleBackColor = True
        '
        'ButtonAF07
        '
        Me.ButtonAF07.Location = New System.Drawing.Point(232, 298)
        Me.ButtonAF07.Name = "ButtonAF07"
        Me.ButtonAF07.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF07.TabIndex = 135
        Me.ButtonAF07.Text = "複"
        Me.ButtonAF07.UseVisualStyleBackColor = True
        '
        'ButtonAT07
        '
        Me.ButtonAT07.Location = New System.Drawing.Point(190, 298)
        Me.ButtonAT07.Name = "ButtonAT07"
        Me.ButtonAT07.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT07.TabIndex = 134
        Me.ButtonAT07.Text = "単"
        Me.ButtonAT07.UseVisualStyleBackColor = True
        '
        'ButtonAF06
        '
        Me.ButtonAF06.Location = New System.Drawing.Point(232, 263)
        Me.ButtonAF06.Name = "ButtonAF06"
        Me.ButtonAF06.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF06.TabIndex = 133
        Me.ButtonAF06.Text = "複"
        Me.ButtonAF06.UseVisualStyleBackColor = True
        '
        'ButtonAT06
        '
        Me.ButtonAT06.Location = New System.Drawing.Point(190, 263)
        Me.ButtonAT06.Name = "ButtonAT06"
        Me.ButtonAT06.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT06.TabIndex = 132
        Me.ButtonAT06.Text = "単"
        Me.ButtonAT06.UseVisualStyleBackColor = True
        '
        'ButtonAF05
        '
        Me.ButtonAF05.Location = New System.Drawing.Point(232, 230)
        Me.ButtonAF05.Name = "ButtonAF05"
        Me.ButtonAF05.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF05.TabIndex = 131
        Me.ButtonAF05.Text = "複"
        Me.ButtonAF05.UseVisualStyleBackColor = True
        '
        'ButtonAT05
        '
        Me.ButtonAT05.Location = New System.Drawing.Point(190, 230)
        Me.ButtonAT05.Name = "ButtonAT05"
        Me.ButtonAT05.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT05.TabIndex = 130
        Me.ButtonAT05.Text = "単"
        Me.ButtonAT05.UseVisualStyleBackColor = True
        '
        'ButtonAF12
        '
        Me.ButtonAF12.Location = New System.Drawing.Point(232, 468)
        Me.ButtonAF12.Name = "ButtonAF12"
        Me.ButtonAF12.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF12.TabIndex = 145
        Me.ButtonAF12.Text = "複"
        Me.ButtonAF12.UseVisualStyleBackColor = True
        '
        'ButtonAT12
        '
        Me.ButtonAT12.Location = New System.Drawing.Point(190, 468)
        Me.ButtonAT12.Name = "ButtonAT12"
        Me.ButtonAT12.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT12.TabIndex = 144
        Me.ButtonAT12.Text = "単"
        Me.ButtonAT12.UseVisualStyleBackColor = True
        '
        'ButtonAF11
        '
        Me.ButtonAF11.Location = New System.Drawing.Point(232, 435)
        Me.ButtonAF11.Name = "ButtonAF11"
        Me.ButtonAF11.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF11.TabIndex = 143
        Me.ButtonAF11.Text = "複"
        Me.ButtonAF11.UseVisualStyleBackColor = True
        '
        'ButtonAT11
        '
        Me.ButtonAT11.Location = New System.Drawing.Point(190, 435)
        Me.ButtonAT11.Name = "ButtonAT11"
        Me.ButtonAT11.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT11.TabIndex = 142
        Me.ButtonAT11.Text = "単"
        Me.ButtonAT11.UseVisualStyleBackColor = True
        '
        'ButtonAF10
        '
        Me.ButtonAF10.Location = New System.Drawing.Point(232, 400)
        Me.ButtonAF10.Name = "ButtonAF10"
        Me.ButtonAF10.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF10.TabIndex = 141
        Me.ButtonAF10.Text = "複"
        Me.ButtonAF10.UseVisualStyleBackColor = True
        '
        'ButtonAT10
        '
        Me.ButtonAT10.Location = New System.Drawing.Point(190, 400)
        Me.ButtonAT10.Name = "ButtonAT10"
        Me.ButtonAT10.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT10.TabIndex = 140
        Me.ButtonAT10.Text = "単"
        Me.ButtonAT10.UseVisualStyleBackColor = True
        '
        'ButtonAF09
        '
        Me.ButtonAF09.Location = New System.Drawing.Point(232, 367)
        Me.ButtonAF09.Name = "ButtonAF09"
        Me.ButtonAF09.Size = New System.Drawing.Size(35, 23)
        Me.ButtonAF09.TabIndex = 139
        Me.ButtonAF09.Text = "複"
        Me.ButtonAF09.UseVisualStyleBackColor = True
        '
        'ButtonAT09
        '
        Me.ButtonAT09.Location = New System.Drawing.Point(190, 367)
        Me.ButtonAT09.Name = "ButtonAT09"
        Me.ButtonAT09.Size = New System.Drawing.Size(36, 23)
        Me.ButtonAT09.TabIndex = 138
        Me.ButtonAT09.Text = "単"
        Me.ButtonAT09.UseVisualStyleBackColor = True
        '
        'ButtonBF12
        '
        Me.ButtonBF12.Location = New System.Drawing.Point(511, 468)
        Me.ButtonBF12.Name = "ButtonBF12"
        Me.ButtonBF12.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF12.TabIndex = 169
        Me.ButtonBF12.Text = "複"
        Me.ButtonBF12.UseVisualStyleBackColor = True
        '
        'ButtonBT12
        '
        Me.ButtonBT12.Location = New System.Drawing.Point(469, 468)
        Me.ButtonBT12.Name = "ButtonBT12"
        Me.ButtonBT12.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT12.TabIndex = 168
        Me.ButtonBT12.Text = "単"
        Me.ButtonBT12.UseVisualStyleBackColor = True
        '
        'ButtonBF11
        '
        Me.ButtonBF11.Location = New System.Drawing.Point(511, 435)
        Me.ButtonBF11.Name = "ButtonBF11"
        Me.ButtonBF11.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF11.TabIndex = 167
        Me.ButtonBF11.Text = "複"
        Me.ButtonBF11.UseVisualStyleBackColor = True
        '
        'ButtonBT11
        '
        Me.ButtonBT11.Location = New System.Drawing.Point(469, 435)
        Me.ButtonBT11.Name = "ButtonBT11"
        Me.ButtonBT11.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT11.TabIndex = 166
        Me.ButtonBT11.Text = "単"
        Me.ButtonBT11.UseVisualStyleBackColor = True
        '
        'ButtonBF10
        '
        Me.ButtonBF10.Location = New System.Drawing.Point(511, 400)
        Me.ButtonBF10.Name = "ButtonBF10"
        Me.ButtonBF10.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF10.TabIndex = 165
        Me.ButtonBF10.Text = "複"
        Me.ButtonBF10.UseVisualStyleBackColor = True
        '
        'ButtonBT10
        '
        Me.ButtonBT10.Location = New System.Drawing.Point(469, 400)
        Me.ButtonBT10.Name = "ButtonBT10"
        Me.ButtonBT10.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT10.TabIndex = 164
        Me.ButtonBT10.Text = "単"
        Me.ButtonBT10.UseVisualStyleBackColor = True
        '
        'ButtonBF09
        '
        Me.ButtonBF09.Location = New System.Drawing.Point(511, 367)
        Me.ButtonBF09.Name = "ButtonBF09"
        Me.ButtonBF09.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF09.TabIndex = 163
        Me.ButtonBF09.Text = "複"
        Me.ButtonBF09.UseVisualStyleBackColor = True
        '
        'ButtonBT09
        '
        Me.ButtonBT09.Location = New System.Drawing.Point(469, 367)
        Me.ButtonBT09.Name = "ButtonBT09"
        Me.ButtonBT09.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT09.TabIndex = 162
        Me.ButtonBT09.Text = "単"
        Me.ButtonBT09.UseVisualStyleBackColor = True
        '
        'ButtonBF08
        '
        Me.ButtonBF08.Location = New System.Drawing.Point(511, 331)
        Me.ButtonBF08.Name = "ButtonBF08"
        Me.ButtonBF08.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF08.TabIndex = 161
        Me.ButtonBF08.Text = "複"
        Me.ButtonBF08.UseVisualStyleBackColor = True
        '
        'ButtonBT08
        '
        Me.ButtonBT08.Location = New System.Drawing.Point(469, 331)
        Me.ButtonBT08.Name = "ButtonBT08"
        Me.ButtonBT08.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT08.TabIndex = 160
        Me.ButtonBT08.Text = "単"
        Me.ButtonBT08.UseVisualStyleBackColor = True
        '
        'ButtonBF07
        '
        Me.ButtonBF07.Location = New System.Drawing.Point(511, 298)
        Me.ButtonBF07.Name = "ButtonBF07"
        Me.ButtonBF07.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF07.TabIndex = 159
        Me.ButtonBF07.Text = "複"
        Me.ButtonBF07.UseVisualStyleBackColor = True
        '
        'ButtonBT07
        '
        Me.ButtonBT07.Location = New System.Drawing.Point(469, 298)
        Me.ButtonBT07.Name = "ButtonBT07"
        Me.ButtonBT07.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT07.TabIndex = 158
        Me.ButtonBT07.Text = "単"
        Me.ButtonBT07.UseVisualStyleBackColor = True
        '
        'ButtonBF06
        '
        Me.ButtonBF06.Location = New System.Drawing.Point(511, 263)
        Me.ButtonBF06.Name = "ButtonBF06"
        Me.ButtonBF06.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF06.TabIndex = 157
        Me.ButtonBF06.Text = "複"
        Me.ButtonBF06.UseVisualStyleBackColor = True
        '
        'ButtonBT06
        '
        Me.ButtonBT06.Location = New System.Drawing.Point(469, 263)
        Me.ButtonBT06.Name = "ButtonBT06"
        Me.ButtonBT06.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT06.TabIndex = 156
        Me.ButtonBT06.Text = "単"
        Me.ButtonBT06.UseVisualStyleBackColor = True
        '
        'ButtonBF05
        '
        Me.ButtonBF05.Location = New System.Drawing.Point(511, 230)
        Me.ButtonBF05.Name = "ButtonBF05"
        Me.ButtonBF05.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF05.TabIndex = 155
        Me.ButtonBF05.Text = "複"
        Me.ButtonBF05.UseVisualStyleBackColor = True
        '
        'ButtonBT05
        '
        Me.ButtonBT05.Location = New System.Drawing.Point(469, 230)
        Me.ButtonBT05.Name = "ButtonBT05"
        Me.ButtonBT05.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT05.TabIndex = 154
        Me.ButtonBT05.Text = "単"
        Me.ButtonBT05.UseVisualStyleBackColor = True
        '
        'ButtonBF04
        '
        Me.ButtonBF04.Location = New System.Drawing.Point(511, 196)
        Me.ButtonBF04.Name = "ButtonBF04"
        Me.ButtonBF04.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF04.TabIndex = 153
        Me.ButtonBF04.Text = "複"
        Me.ButtonBF04.UseVisualStyleBackColor = True
        '
        'ButtonBT04
        '
        Me.ButtonBT04.Location = New System.Drawing.Point(469, 196)
        Me.ButtonBT04.Name = "ButtonBT04"
        Me.ButtonBT04.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT04.TabIndex = 152
        Me.ButtonBT04.Text = "単"
        Me.ButtonBT04.UseVisualStyleBackColor = True
        '
        'ButtonBF03
        '
        Me.ButtonBF03.Location = New System.Drawing.Point(511, 163)
        Me.ButtonBF03.Name = "ButtonBF03"
        Me.ButtonBF03.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF03.TabIndex = 151
        Me.ButtonBF03.Text = "複"
        Me.ButtonBF03.UseVisualStyleBackColor = True
        '
        'ButtonBT03
        '
        Me.ButtonBT03.Location = New System.Drawing.Point(469, 163)
        Me.ButtonBT03.Name = "ButtonBT03"
        Me.ButtonBT03.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT03.TabIndex = 150
        Me.ButtonBT03.Text = "単"
        Me.ButtonBT03.UseVisualStyleBackColor = True
        '
        'ButtonBF02
        '
        Me.ButtonBF02.Location = New System.Drawing.Point(511, 128)
        Me.ButtonBF02.Name = "ButtonBF02"
        Me.ButtonBF02.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF02.TabIndex = 149
        Me.ButtonBF02.Text = "複"
        Me.ButtonBF02.UseVisualStyleBackColor = True
        '
        'ButtonBT02
        '
        Me.ButtonBT02.Location = New System.Drawing.Point(469, 128)
        Me.ButtonBT02.Name = "ButtonBT02"
        Me.ButtonBT02.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT02.TabIndex = 148
        Me.ButtonBT02.Text = "単"
        Me.ButtonBT02.UseVisualStyleBackColor = True
        '
        'ButtonBF01
        '
        Me.ButtonBF01.Location = New System.Drawing.Point(511, 95)
        Me.ButtonBF01.Name = "ButtonBF01"
        Me.ButtonBF01.Size = New System.Drawing.Size(35, 23)
        Me.ButtonBF01.TabIndex = 147
        Me.ButtonBF01.Text = "複"
        Me.ButtonBF01.UseVisualStyleBackColor = True
        '
        'ButtonBT01
        '
        Me.ButtonBT01.Location = New System.Drawing.Point(469, 95)
        Me.ButtonBT01.Name = "ButtonBT01"
        Me.ButtonBT01.Size = New System.Drawing.Size(36, 23)
        Me.ButtonBT01.TabIndex = 146
        Me.ButtonBT01.Text = "単"
        Me.ButtonBT01.UseVisualStyleBackColor = True
        '
        'ButtonCF12
        '
        Me.ButtonCF12.Location = New System.Drawing.Point(793, 468)
        Me.ButtonCF12.Name = "ButtonCF12"
        Me.ButtonCF12.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF12.TabIndex = 205
        Me.ButtonCF12.Text = "複"
        Me.ButtonCF12.UseVisualStyleBackColor = True
        '
        'ButtonCT12
        '
        Me.ButtonCT12.Location = New System.Drawing.Point(751, 468)
        Me.ButtonCT12.Name = "ButtonCT12"
        Me.ButtonCT12.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT12.TabIndex = 204
        Me.ButtonCT12.Text = "単"
        Me.ButtonCT12.UseVisualStyleBackColor = True
        '
        'ButtonCF11
        '
        Me.ButtonCF11.Location = New System.Drawing.Point(793, 435)
        Me.ButtonCF11.Name = "ButtonCF11"
        Me.ButtonCF11.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF11.TabIndex = 203
        Me.ButtonCF11.Text = "複"
        Me.ButtonCF11.UseVisualStyleBackColor = True
        '
        'ButtonCT11
        '
        Me.ButtonCT11.Location = New System.Drawing.Point(751, 435)
        Me.ButtonCT11.Name = "ButtonCT11"
        Me.ButtonCT11.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT11.TabIndex = 202
        Me.ButtonCT11.Text = "単"
        Me.ButtonCT11.UseVisualStyleBackColor = True
        '
        'ButtonCF10
        '
        Me.ButtonCF10.Location = New System.Drawing.Point(793, 400)
        Me.ButtonCF10.Name = "ButtonCF10"
        Me.ButtonCF10.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF10.TabIndex = 201
        Me.ButtonCF10.Text = "複"
        Me.ButtonCF10.UseVisualStyleBackColor = True
        '
        'ButtonCT10
        '
        Me.ButtonCT10.Location = New System.Drawing.Point(751, 400)
        Me.ButtonCT10.Name = "ButtonCT10"
        Me.ButtonCT10.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT10.TabIndex = 200
        Me.ButtonCT10.Text = "単"
        Me.ButtonCT10.UseVisualStyleBackColor = True
        '
        'ButtonCF09
        '
        Me.ButtonCF09.Location = New System.Drawing.Point(793, 367)
        Me.ButtonCF09.Name = "ButtonCF09"
        Me.ButtonCF09.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF09.TabIndex = 199
        Me.ButtonCF09.Text = "複"
        Me.ButtonCF09.UseVisualStyleBackColor = True
        '
        'ButtonCT09
        '
        Me.ButtonCT09.Location = New System.Drawing.Point(751, 367)
        Me.ButtonCT09.Name = "ButtonCT09"
        Me.ButtonCT09.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT09.TabIndex = 198
        Me.ButtonCT09.Text = "単"
        Me.ButtonCT09.UseVisualStyleBackColor = True
        '
        'ButtonCF08
        '
        Me.ButtonCF08.Location = New System.Drawing.Point(793, 331)
        Me.ButtonCF08.Name = "ButtonCF08"
        Me.ButtonCF08.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF08.TabIndex = 197
        Me.ButtonCF08.Text = "複"
        Me.ButtonCF08.UseVisualStyleBackColor = True
        '
        'ButtonCT08
        '
        Me.ButtonCT08.Location = New System.Drawing.Point(751, 331)
        Me.ButtonCT08.Name = "ButtonCT08"
        Me.ButtonCT08.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT08.TabIndex = 196
        Me.ButtonCT08.Text = "単"
        Me.ButtonCT08.UseVisualStyleBackColor = True
        '
        'ButtonCF07
        '
        Me.ButtonCF07.Location = New System.Drawing.Point(793, 298)
        Me.ButtonCF07.Name = "ButtonCF07"
        Me.ButtonCF07.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF07.TabIndex = 195
        Me.ButtonCF07.Text = "複"
        Me.ButtonCF07.UseVisualStyleBackColor = True
        '
        'ButtonCT07
        '
        Me.ButtonCT07.Location = New System.Drawing.Point(751, 298)
        Me.ButtonCT07.Name = "ButtonCT07"
        Me.ButtonCT07.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT07.TabIndex = 194
        Me.ButtonCT07.Text = "単"
        Me.ButtonCT07.UseVisualStyleBackColor = True
        '
        'ButtonCF06
        '
        Me.ButtonCF06.Location = New System.Drawing.Point(793, 263)
        Me.ButtonCF06.Name = "ButtonCF06"
        Me.ButtonCF06.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF06.TabIndex = 193
        Me.ButtonCF06.Text = "複"
        Me.ButtonCF06.UseVisualStyleBackColor = True
        '
        'ButtonCT06
        '
        Me.ButtonCT06.Location = New System.Drawing.Point(751, 263)
        Me.ButtonCT06.Name = "ButtonCT06"
        Me.ButtonCT06.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT06.TabIndex = 192
        Me.ButtonCT06.Text = "単"
        Me.ButtonCT06.UseVisualStyleBackColor = True
        '
        'ButtonCF05
        '
        Me.ButtonCF05.Location = New System.Drawing.Point(793, 230)
        Me.ButtonCF05.Name = "ButtonCF05"
        Me.ButtonCF05.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF05.TabIndex = 191
        Me.ButtonCF05.Text = "複"
        Me.ButtonCF05.UseVisualStyleBackColor = True
        '
        'ButtonCT05
        '
        Me.ButtonCT05.Location = New System.Drawing.Point(751, 230)
        Me.ButtonCT05.Name = "ButtonCT05"
        Me.ButtonCT05.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT05.TabIndex = 190
        Me.ButtonCT05.Text = "単"
        Me.ButtonCT05.UseVisualStyleBackColor = True
        '
        'ButtonCF04
        '
        Me.ButtonCF04.Location = New System.Drawing.Point(793, 196)
        Me.ButtonCF04.Name = "ButtonCF04"
        Me.ButtonCF04.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF04.TabIndex = 189
        Me.ButtonCF04.Text = "複"
        Me.ButtonCF04.UseVisualStyleBackColor = True
        '
        'ButtonCT04
        '
        Me.ButtonCT04.Location = New System.Drawing.Point(751, 196)
        Me.ButtonCT04.Name = "ButtonCT04"
        Me.ButtonCT04.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT04.TabIndex = 188
        Me.ButtonCT04.Text = "単"
        Me.ButtonCT04.UseVisualStyleBackColor = True
        '
        'ButtonCF03
        '
        Me.ButtonCF03.Location = New System.Drawing.Point(793, 163)
        Me.ButtonCF03.Name = "ButtonCF03"
        Me.ButtonCF03.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF03.TabIndex = 187
        Me.ButtonCF03.Text = "複"
        Me.ButtonCF03.UseVisualStyleBackColor = True
        '
        'ButtonCT03
        '
        Me.ButtonCT03.Location = New System.Drawing.Point(751, 163)
        Me.ButtonCT03.Name = "ButtonCT03"
        Me.ButtonCT03.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT03.TabIndex = 186
        Me.ButtonCT03.Text = "単"
        Me.ButtonCT03.UseVisualStyleBackColor = True
        '
        'ButtonCF02
        '
        Me.ButtonCF02.Location = New System.Drawing.Point(793, 128)
        Me.ButtonCF02.Name = "ButtonCF02"
        Me.ButtonCF02.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF02.TabIndex = 185
        Me.ButtonCF02.Text = "複"
        Me.ButtonCF02.UseVisualStyleBackColor = True
        '
        'ButtonCT02
        '
        Me.ButtonCT02.Location = New System.Drawing.Point(751, 128)
        Me.ButtonCT02.Name = "ButtonCT02"
        Me.ButtonCT02.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT02.TabIndex = 184
        Me.ButtonCT02.Text = "単"
        Me.ButtonCT02.UseVisualStyleBackColor = True
        '
        'ButtonCF01
        '
        Me.ButtonCF01.Location = New System.Drawing.Point(793, 95)
        Me.ButtonCF01.Name = "ButtonCF01"
        Me.ButtonCF01.Size = New System.Drawing.Size(35, 23)
        Me.ButtonCF01.TabIndex = 183
        Me.ButtonCF01.Text = "複"
        Me.ButtonCF01.UseVisualStyleBackColor = True
        '
        'ButtonCT01
        '
        Me.ButtonCT01.Location = New System.Drawing.Point(751, 95)
        Me.ButtonCT01.Name = "ButtonCT01"
        Me.ButtonCT01.Size = New System.Drawing.Size(36, 23)
        Me.ButtonCT01.TabIndex = 182
        Me.ButtonCT01.Text = "単"
        Me.ButtonCT01.UseVisualStyleBackColor = True
        '
        'TextBoxC12
        '
        Me.TextBoxC12.BackColor = System.Drawing.Color.White
        Me.TextBoxC12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC12.Location = New System.Drawing.Point(573, 468)
        Me.TextBoxC12.Name = "TextBoxC12"
        Me.TextBoxC12.ReadOnly = True
        Me.TextBoxC12.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC12.TabIndex = 181
        '
        'TextBoxC11
        '
        Me.TextBoxC11.BackColor = System.Drawing.Color.White
        Me.TextBoxC11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC11.Location = New System.Drawing.Point(573, 435)
        Me.TextBoxC11.Name = "TextBoxC11"
        Me.TextBoxC11.ReadOnly = True
        Me.TextBoxC11.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC11.TabIndex = 180
        '
        'TextBoxC10
        '
        Me.TextBoxC10.BackColor = System.Drawing.Color.White
        Me.TextBoxC10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC10.Location = New System.Drawing.Point(573, 398)
        Me.TextBoxC10.Name = "TextBoxC10"
        Me.TextBoxC10.ReadOnly = True
        Me.TextBoxC10.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC10.TabIndex = 179
        '
        'TextBoxC09
        '
        Me.TextBoxC09.BackColor = System.Drawing.Color.White
        Me.TextBoxC09.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC09.Location = New System.Drawing.Point(573, 365)
        Me.TextBoxC09.Name = "TextBoxC09"
        Me.TextBoxC09.ReadOnly = True
        Me.TextBoxC09.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC09.TabIndex = 178
        '
        'TextBoxC08
        '
        Me.TextBoxC08.BackColor = System.Drawing.Color.White
        Me.TextBoxC08.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC08.Location = New System.Drawing.Point(573, 330)
        Me.TextBoxC08.Name = "TextBoxC08"
        Me.TextBoxC08.ReadOnly = True
        Me.TextBoxC08.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC08.TabIndex = 177
        '
        'TextBoxC07
        '
        Me.TextBoxC07.BackColor = System.Drawing.Color.White
        Me.TextBoxC07.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC07.Location = New System.Drawing.Point(573, 297)
        Me.TextBoxC07.Name = "TextBoxC07"
        Me.TextBoxC07.ReadOnly = True
        Me.TextBoxC07.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC07.TabIndex = 176
        '
        'TextBoxC06
        '
        Me.TextBoxC06.BackColor = System.Drawing.Color.White
        Me.TextBoxC06.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC06.Location = New System.Drawing.Point(573, 263)
        Me.TextBoxC06.Name = "TextBoxC06"
        Me.TextBoxC06.ReadOnly = True
        Me.TextBoxC06.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC06.TabIndex = 175
        '
        'TextBoxC05
        '
        Me.TextBoxC05.BackColor = System.Drawing.Color.White
        Me.TextBoxC05.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC05.Location = New System.Drawing.Point(573, 230)
        Me.TextBoxC05.Name = "TextBoxC05"
        Me.TextBoxC05.ReadOnly = True
        Me.TextBoxC05.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC05.TabIndex = 174
        '
        'TextBoxC04
        '
        Me.TextBoxC04.BackColor = System.Drawing.Color.White
        Me.TextBoxC04.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC04.Location = New System.Drawing.Point(573, 196)
        Me.TextBoxC04.Name = "TextBoxC04"
        Me.TextBoxC04.ReadOnly = True
        Me.TextBoxC04.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC04.TabIndex = 173
        '
        'TextBoxC03
        '
        Me.TextBoxC03.BackColor = System.Drawing.Color.White
        Me.TextBoxC03.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC03.Location = New System.Drawing.Point(573, 163)
        Me.TextBoxC03.Name = "TextBoxC03"
        Me.TextBoxC03.ReadOnly = True
        Me.TextBoxC03.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC03.TabIndex = 172
        '
        'TextBoxC02
        '
        Me.TextBoxC02.BackColor = System.Drawing.Color.White
        Me.TextBoxC02.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC02.Location = New System.Drawing.Point(573, 128)
        Me.TextBoxC02.Name = "TextBoxC02"
        Me.TextBoxC02.ReadOnly = True
        Me.TextBoxC02.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC02.TabIndex = 171
        '
        'TextBoxC01
        '
        Me.TextBoxC01.BackColor = System.Drawing.Color.White
        Me.TextBoxC01.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBoxC01.Location = New System.Drawing.Point(573, 95)
        Me.TextBoxC01.Name = "TextBoxC01"
        Me.TextBoxC01.ReadOnly = True
        Me.TextBoxC01.Size = New System.Drawing.Size(166, 23)
        Me.TextBoxC01.TabIndex = 170
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'TextBox_Cnt
        '
        Me.TextBox_Cnt.BackColor = System.Drawing.SystemColors.InfoText
        Me.TextBox_Cnt.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_Cnt.ForeColor = System.Drawing.SystemColors.Info
        Me.TextBox_Cnt.Location = New System.Drawing.Point(352, 16)
        Me.TextBox_Cnt.Margin = New System.Windows.Forms.Padding(7)
        Me.TextBox_Cnt.Multiline = True
        Me.TextBox_Cnt.Name = "TextBox_Cnt"
        Me.TextBox_Cnt.Size = New System.Drawing.Size(53, 54)
        Me.TextBox_Cnt.TabIndex = 206
        Me.TextBox_Cnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AxJVLink1
        '
        Me.AxJVLink1.Enabled = True
        Me.AxJVLink1.Location = New System.Drawing.Point(905, 190)
        Me.AxJVLink1.Margin = New System.Windows.Forms.Padding(4)
        Me.AxJVLink1.Name = "AxJVLink1"
        Me.AxJVLink1.OcxState = CType(resources.GetObject("AxJVLink1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxJVLink1.Size = New System.Drawing.Size(84, 76)
        Me.AxJVLink1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(857, 516)
        Me.Controls.Add(Me.TextBox_Cnt)
        Me.Controls.Add(Me.ButtonCF12)
        Me.Controls.Add(Me.ButtonCT12)
        Me.Controls.Add(Me.ButtonCF11)
        Me.Controls.Add(Me.ButtonCT11)
        Me.Controls.Add(Me.ButtonCF10)
        Me.Controls.Add(Me.ButtonCT10)
        Me.Controls.Add(Me.ButtonCF09)
        Me.Controls.Add(Me.ButtonCT09)
        Me.Controls.Add(Me.ButtonCF08)
        Me.Controls.Add(Me.ButtonCT08)
        Me.Controls.Add(Me.ButtonCF07)
        Me.Controls.Add(Me.ButtonCT07)
        Me.Controls.Add(Me.ButtonCF06)
        Me.Controls.Add(Me.ButtonCT06)
        Me.Controls.Add(Me.ButtonCF05)
        Me.Controls.Add(Me.ButtonCT05)
        Me.Controls.Add(Me.ButtonCF04)
        Me.Controls.Add(Me.ButtonCT04)
        Me.Controls.Add(Me.ButtonCF03)
        Me.Controls.Add(Me.ButtonCT03)
        Me.Controls.Add(Me.ButtonCF02)
        Me.Controls.Add(Me.ButtonCT02)
        Me.Controls.Add(Me.ButtonCF01)
        Me.Controls.Add(Me.ButtonCT01)
        Me.Controls.Add(Me.TextBoxC12)
        Me.Controls.Add(Me.TextBoxC11)
        Me.Controls.Add(Me.TextBoxC10)
        Me.Controls.Add(Me.TextBoxC09)
        Me.Controls.Add(Me.TextBoxC08)
        Me.Controls.Add(Me.TextBoxC07)
        Me.Controls.Add(Me.TextBoxC06)
        Me.Controls.Add(Me.TextBoxC05)
        Me.Controls.Add(Me.TextBoxC04)
        Me.Controls.Add(Me.TextBoxC03)
        Me.Controls.Add(Me.TextBoxC02)
        Me.Controls.Add(Me.TextBoxC01)
        Me.Controls.Add(Me.ButtonBF12)
        Me.Controls.Add(Me.ButtonBT12)
        Me.Controls.Add(Me.ButtonBF11)
        Me.Controls.Add(Me.ButtonBT11)
        Me.Controls.Add(Me.ButtonBF10)
        Me.Controls.Add(Me.ButtonBT10)
        Me.Controls.Add(Me.ButtonBF09)
        Me.Controls.Add(Me.ButtonBT09)
        Me.Controls.Add(Me.ButtonBF08)
        Me.Controls.Add(Me.ButtonBT08)
        Me.Controls.Add(Me.ButtonBF07)
        Me.Controls.Add(Me.ButtonBT07)
        Me.Controls.Add(Me.ButtonBF06)
        Me.Controls.Add(Me.ButtonBT06)
        Me.Controls.Add(Me.ButtonBF05)
        Me.Controls.Add(Me.ButtonBT05)
        Me.Controls.Add(Me.ButtonBF04)
        Me.Controls.Add(Me.ButtonBT04)
        Me.Controls.Add(Me.ButtonBF03)
        Me.Controls.Add(Me.ButtonBT03)
        Me.Controls.Add(Me.ButtonBF02)
        Me.Controls.Add(Me.ButtonBT02)
        Me.Controls.Add(Me.ButtonBF01)
        Me.Controls.Add(Me.ButtonBT01)
        Me.Controls.Add(Me.ButtonAF12)
        Me.Controls.Add(Me.ButtonAT12)
        Me.Controls.Add(Me.ButtonAF11)
        Me.Controls.Add(Me.ButtonAT11)
        Me.Controls.Add(Me.ButtonAF10)
        Me.Controls.Add(Me.ButtonAT10)
        Me.Controls.Add(Me.ButtonAF09)
        Me.Controls.Add(Me.ButtonAT09)
        Me.Controls.Add(Me.ButtonAF08)
        Me.Controls.Add(Me.ButtonAT08)
        Me.Controls.Add(Me.ButtonAF07)
        Me.Controls.Add(Me.ButtonAT07)
        Me.Controls.Add(Me.ButtonAF06)
        Me.Controls.Add(Me.ButtonAT06)
        Me.Controls.Add(Me.ButtonAF05)
        Me.Controls.Add(Me.ButtonAT05)
        Me.Controls.Add(Me.ButtonAF04)
        Me.Controls.Add(Me.ButtonAT04)
        Me.Controls.Add(Me.ButtonAF03)
        Me.Controls.Add(Me.ButtonAT03)
        Me.Controls.Add(Me.ButtonAF02)
        Me.Controls.Add(Me.ButtonAT02)
        Me.Controls.Add(Me.TextBoxB12)
        Me.Controls.Add(Me.TextBoxB11)
        Me.Controls.Add(Me.TextBoxB10)
        Me.Controls.Add(Me.TextBoxB09)
        Me.Controls.Add(Me.TextBoxB08)
        Me.Controls.Add(Me.TextBoxB07)
        Me.Controls.Add(Me.TextBoxB06)
        Me.Controls.Add(Me.TextBoxB05)
        Me.Controls.Add(Me.TextBoxB04)
        Me.Controls.Add(Me.TextBoxB03)
        Me.Controls.Add(Me.TextBoxB02)
        Me.Controls.Add(Me.TextBoxB01)
        Me.Controls.Add(Me.TextBoxA12)
        Me.Controls.Add(Me.TextBoxA11)
        Me.Controls.Add(Me.TextBoxA10)
        Me.Controls.Add(Me.TextBoxA09)
        Me.Controls.Add(Me.TextBoxA08)
        Me.Controls.Add(Me.TextBoxA07)
        Me.Controls.Add(Me.TextBoxA06)
        Me.Controls.Add(Me.TextBoxA05)
        Me.Controls.Add(Me.TextBoxA04)
        Me.Controls.Add(Me.TextBoxA03)
        Me.Controls.Add(Me.TextBoxA02)
        Me.Controls.Add(Me.TextBoxA01)
        Me.Controls.Add(Me.TextBoxGen)
        Me.Controls.Add(Me.ButtonAF01)
        Me.Controls.Add(Me.ButtonAT01)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox_Time)
        Me.Controls.Add(Me.EndButton)
        Me.Controls.Add(Me.ConfigButton)
        Me.Controls.Add(Me.AxJVLink1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "IPATGOX"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxJVLink1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxJVLink1 As AxJVDTLabLib.AxJVLink
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ConfigButton As Button
    Friend WithEvents EndButton As Button
    Friend WithEvents TextBox_Time As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ButtonAT01 As Button
    Friend WithEvents ButtonAF01 As Button
    Friend WithEvents TextBoxGen As TextBox
    Friend WithEvents TextBoxA01 As TextBox
    Friend WithEvents TextBoxA02 As TextBox
    Friend WithEvents TextBoxA03 As TextBox
    Friend WithEvents TextBoxA04 As TextBox
    Friend WithEvents TextBoxA05 As TextBox
    Friend WithEvents TextBoxA06 As TextBox
    Friend WithEvents TextBoxA12 As TextBox
    Friend WithEvents TextBoxA11 As TextBox
    Friend WithEvents TextBoxA10 As TextBox
    Friend WithEvents TextBoxA09 As TextBox
    Friend WithEvents TextBoxA08 As TextBox
    Friend WithEvents TextBoxA07 As TextBox
    Friend WithEvents TextBoxB12 As TextBox
    Friend WithEvents TextBoxB11 As TextBox
    Friend WithEvents TextBoxB10 As TextBox
    Friend WithEvents TextBoxB09 As TextBox
    Friend WithEvents TextBoxB08 As TextBox
    Friend WithEvents TextBoxB07 As TextBox
    Friend WithEvents TextBoxB06 As TextBox
    Friend WithEvents TextBoxB05 As TextBox
    Friend WithEvents TextBoxB04 As TextBox
    Friend WithEvents TextBoxB03 As TextBox
    Friend WithEvents TextBoxB02 As TextBox
    Friend WithEvents TextBoxB01 As TextBox
    Friend WithEvents ButtonAF02 As Button
    Friend WithEvents ButtonAT02 As Button
    Friend WithEvents ButtonAF03 As Button
    Friend WithEvents ButtonAT03 As Button
    Friend WithEvents ButtonAF04 As Button
    Friend WithEvents ButtonAT04 As Button
    Friend WithEvents ButtonAF08 As Button
    Friend WithEvents ButtonAT08 As Button
    Friend WithEvents ButtonAF07 As Button
    Friend WithEvents ButtonAT07 As Button
    Friend WithEvents ButtonAF06 As Button
    Friend WithEvents ButtonAT06 As Button
    Friend WithEvents ButtonAF05 As Button
    Friend WithEvents ButtonAT05 As Button
    Friend WithEvents ButtonAF12 As Button
    Friend WithEvents ButtonAT12 As Button
    Friend WithEvents ButtonAF11 As Button
    Friend WithEvents ButtonAT11 As Button
    Friend WithEvents ButtonAF10 As Button
    Friend WithEvents ButtonAT10 As Button
    Friend WithEvents ButtonAF09 As Button
    Friend WithEvents ButtonAT09 As Button
    Friend WithEvents ButtonBF12 As Button
    Friend WithEvents ButtonBT12 As Button
    Friend WithEvents ButtonBF11 As Button
    Friend WithEvents ButtonBT11 As Button
    Friend WithEvents ButtonBF10 As Button
    Friend WithEvents ButtonBT10 As Button
    Friend WithEvents ButtonBF09 As Button
    Friend WithEvents ButtonBT09 As Button
    Friend WithEvents ButtonBF08 As Button
    Friend WithEvents ButtonBT08 As Button
    Friend WithEvents ButtonBF07 As Button
    Friend WithEvents ButtonBT07 As Button
    Friend WithEvents ButtonBF06 As Button
    Friend WithEvents ButtonBT06 As Button
    Friend WithEvents ButtonBF05 As Button
    Friend WithEvents ButtonBT05 As Button
    Friend WithEvents ButtonBF04 As Button
    Friend WithEvents ButtonBT04 As Button
    Friend WithEvents ButtonBF03 As Button
    Friend WithEvents ButtonBT03 As Button
    Friend WithEvents ButtonBF02 As Button
    Friend WithEvents ButtonBT02 As Button
    Friend WithEvents ButtonBF01 As Button
    Friend WithEvents ButtonBT01 As Button
    Friend WithEvents ButtonCF12 As Button
    Friend WithEvents ButtonCT12 As Button
    Friend WithEvents ButtonCF11 As Button
    Friend WithEvents ButtonCT11 As Button
    Friend WithEvents ButtonCF10 As Button
    Friend WithEvents ButtonCT10 As Button
    Friend WithEvents ButtonCF09 As Button
    Friend WithEvents ButtonCT09 As Button
    Friend WithEvents ButtonCF08 As Button
    Friend WithEvents ButtonCT08 As Button
    Friend WithEvents ButtonCF07 As Button
    Friend WithEvents ButtonCT07 As Button
    Friend WithEvents ButtonCF06 As Button
    Friend WithEvents ButtonCT06 As Button
    Friend WithEvents ButtonCF05 As Button
    Friend WithEvents ButtonCT05 As Button
    Friend WithEvents ButtonCF04 As Button
    Friend WithEvents ButtonCT04 As Button
    Friend WithEvents ButtonCF03 As Button
    Friend WithEvents ButtonCT03 As Button
    Friend WithEvents ButtonCF02 As Button
    Friend WithEvents ButtonCT02 As Button
    Friend WithEvents ButtonCF01 As Button
    Friend WithEvents ButtonCT01 As Button
    Friend WithEvents TextBoxC12 As TextBox
    Friend WithEvents TextBoxC11 As TextBox
    Friend WithEvents TextBoxC10 As TextBox
    Friend WithEvents TextBoxC09 As TextBox
    Friend WithEvents TextBoxC08 As TextBox
    Friend WithEvents TextBoxC07 As TextBox
    Friend WithEvents TextBoxC06 As TextBox
End Class
