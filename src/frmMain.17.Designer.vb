Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart21()
        Me.Label457.Size = New System.Drawing.Size(82, 15)
        Me.Label457.TabIndex = 54
        Me.Label457.Text = "←方向一括"
        '
        'ButtonTS32
        '
        Me.ButtonTS32.Location = New System.Drawing.Point(616, 179)
        Me.ButtonTS32.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS32.Name = "ButtonTS32"
        Me.ButtonTS32.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS32.TabIndex = 53
        Me.ButtonTS32.Tag = "32"
        Me.ButtonTS32.Text = "外側"
        Me.ButtonTS32.UseVisualStyleBackColor = True
        '
        'ButtonTS31
        '
        Me.ButtonTS31.Location = New System.Drawing.Point(616, 150)
        Me.ButtonTS31.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS31.Name = "ButtonTS31"
        Me.ButtonTS31.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS31.TabIndex = 52
        Me.ButtonTS31.Tag = "31"
        Me.ButtonTS31.Text = "内側"
        Me.ButtonTS31.UseVisualStyleBackColor = True
        '
        'ButtonTS28
        '
        Me.ButtonTS28.Location = New System.Drawing.Point(536, 179)
        Me.ButtonTS28.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS28.Name = "ButtonTS28"
        Me.ButtonTS28.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS28.TabIndex = 51
        Me.ButtonTS28.Tag = "28"
        Me.ButtonTS28.Text = "外側"
        Me.ButtonTS28.UseVisualStyleBackColor = True
        '
        'ButtonTS27
        '
        Me.ButtonTS27.Location = New System.Drawing.Point(536, 150)
        Me.ButtonTS27.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS27.Name = "ButtonTS27"
        Me.ButtonTS27.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS27.TabIndex = 50
        Me.ButtonTS27.Tag = "27"
        Me.ButtonTS27.Text = "内側"
        Me.ButtonTS27.UseVisualStyleBackColor = True
        '
        'ButtonTS24
        '
        Me.ButtonTS24.Location = New System.Drawing.Point(456, 179)
        Me.ButtonTS24.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS24.Name = "ButtonTS24"
        Me.ButtonTS24.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS24.TabIndex = 49
        Me.ButtonTS24.Tag = "24"
        Me.ButtonTS24.Text = "外側"
        Me.ButtonTS24.UseVisualStyleBackColor = True
        '
        'ButtonTS23
        '
        Me.ButtonTS23.Location = New System.Drawing.Point(456, 150)
        Me.ButtonTS23.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS23.Name = "ButtonTS23"
        Me.ButtonTS23.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS23.TabIndex = 48
        Me.ButtonTS23.Tag = "23"
        Me.ButtonTS23.Text = "内側"
        Me.ButtonTS23.UseVisualStyleBackColor = True
        '
        'ButtonTS20
        '
        Me.ButtonTS20.Location = New System.Drawing.Point(376, 179)
        Me.ButtonTS20.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS20.Name = "ButtonTS20"
        Me.ButtonTS20.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS20.TabIndex = 47
        Me.ButtonTS20.Tag = "20"
        Me.ButtonTS20.Text = "外側"
        Me.ButtonTS20.UseVisualStyleBackColor = True
        '
        'ButtonTS19
        '
        Me.ButtonTS19.Location = New System.Drawing.Point(376, 150)
        Me.ButtonTS19.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS19.Name = "ButtonTS19"
        Me.ButtonTS19.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS19.TabIndex = 46
        Me.ButtonTS19.Tag = "19"
        Me.ButtonTS19.Text = "内側"
        Me.ButtonTS19.UseVisualStyleBackColor = True
        '
        'ButtonTS16
        '
        Me.ButtonTS16.Location = New System.Drawing.Point(300, 179)
        Me.ButtonTS16.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS16.Name = "ButtonTS16"
        Me.ButtonTS16.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS16.TabIndex = 45
        Me.ButtonTS16.Tag = "16"
        Me.ButtonTS16.Text = "外側"
        Me.ButtonTS16.UseVisualStyleBackColor = True
        '
        'ButtonTS15
        '
        Me.ButtonTS15.Location = New System.Drawing.Point(300, 150)
        Me.ButtonTS15.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS15.Name = "ButtonTS15"
        Me.ButtonTS15.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS15.TabIndex = 44
        Me.ButtonTS15.Tag = "15"
        Me.ButtonTS15.Text = "内側"
        Me.ButtonTS15.UseVisualStyleBackColor = True
        '
        'ButtonTS12
        '
        Me.ButtonTS12.Location = New System.Drawing.Point(220, 179)
        Me.ButtonTS12.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS12.Name = "ButtonTS12"
        Me.ButtonTS12.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS12.TabIndex = 43
        Me.ButtonTS12.Tag = "12"
        Me.ButtonTS12.Text = "外側"
        Me.ButtonTS12.UseVisualStyleBackColor = True
        '
        'ButtonTS11
        '
        Me.ButtonTS11.Location = New System.Drawing.Point(220, 150)
        Me.ButtonTS11.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS11.Name = "ButtonTS11"
        Me.ButtonTS11.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS11.TabIndex = 42
        Me.ButtonTS11.Tag = "11"
        Me.ButtonTS11.Text = "内側"
        Me.ButtonTS11.UseVisualStyleBackColor = True
        '
        'ButtonTS8
        '
        Me.ButtonTS8.Location = New System.Drawing.Point(140, 179)
        Me.ButtonTS8.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS8.Name = "ButtonTS8"
        Me.ButtonTS8.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS8.TabIndex = 41
        Me.ButtonTS8.Tag = "8"
        Me.ButtonTS8.Text = "外側"
        Me.ButtonTS8.UseVisualStyleBackColor = True
        '
        'ButtonTS7
        '
        Me.ButtonTS7.Location = New System.Drawing.Point(140, 150)
        Me.ButtonTS7.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS7.Name = "ButtonTS7"
        Me.ButtonTS7.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS7.TabIndex = 40
        Me.ButtonTS7.Tag = "7"
        Me.ButtonTS7.Text = "内側"
        Me.ButtonTS7.UseVisualStyleBackColor = True
        '
        'Label456
        '
        Me.Label456.Location = New System.Drawing.Point(8, 161)
        Me.Label456.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(49, 34)
        Me.Label456.TabIndex = 39
        Me.Label456.Text = "鉛直方向"
        '
        'ButtonTS4
        '
        Me.ButtonTS4.Location = New System.Drawing.Point(60, 179)
        Me.ButtonTS4.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS4.Name = "ButtonTS4"
        Me.ButtonTS4.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS4.TabIndex = 38
        Me.ButtonTS4.Tag = "4"
        Me.ButtonTS4.Text = "外側"
        Me.ButtonTS4.UseVisualStyleBackColor = True
        '
        'ButtonTS3
        '
        Me.ButtonTS3.Location = New System.Drawing.Point(60, 150)
        Me.ButtonTS3.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS3.Name = "ButtonTS3"
        Me.ButtonTS3.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS3.TabIndex = 37
        Me.ButtonTS3.Tag = "3"
        Me.ButtonTS3.Text = "内側"
        Me.ButtonTS3.UseVisualStyleBackColor = True
        '
        'ButtonTS30
        '
        Me.ButtonTS30.Location = New System.Drawing.Point(616, 109)
        Me.ButtonTS30.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS30.Name = "ButtonTS30"
        Me.ButtonTS30.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS30.TabIndex = 36
        Me.ButtonTS30.Tag = "30"
        Me.ButtonTS30.Text = "外側"
        Me.ButtonTS30.UseVisualStyleBackColor = True
        '
        'ButtonTS29
        '
        Me.ButtonTS29.Location = New System.Drawing.Point(616, 80)
        Me.ButtonTS29.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS29.Name = "ButtonTS29"
        Me.ButtonTS29.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS29.TabIndex = 35
        Me.ButtonTS29.Tag = "29"
        Me.ButtonTS29.Text = "内側"
        Me.ButtonTS29.UseVisualStyleBackColor = True
        '
        'ButtonTS26
        '
        Me.ButtonTS26.Location = New System.Drawing.Point(536, 109)
        Me.ButtonTS26.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS26.Name = "ButtonTS26"
        Me.ButtonTS26.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS26.TabIndex = 34
        Me.ButtonTS26.Tag = "26"
        Me.ButtonTS26.Text = "外側"
        Me.ButtonTS26.UseVisualStyleBackColor = True
        '
        'ButtonTS25
        '
        Me.ButtonTS25.Location = New System.Drawing.Point(536, 80)
        Me.ButtonTS25.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS25.Name = "ButtonTS25"
        Me.ButtonTS25.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS25.TabIndex = 33
        Me.ButtonTS25.Tag = "25"
        Me.ButtonTS25.Text = "内側"
        Me.ButtonTS25.UseVisualStyleBackColor = True
        '
        'ButtonTS22
        '
        Me.ButtonTS22.Location = New System.Drawing.Point(456, 109)
        Me.ButtonTS22.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS22.Name = "ButtonTS22"
        Me.ButtonTS22.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS22.TabIndex = 32
        Me.ButtonTS22.Tag = "22"
        Me.ButtonTS22.Text = "外側"
        Me.ButtonTS22.UseVisualStyleBackColor = True
        '
        'ButtonTS21
        '
        Me.ButtonTS21.Location = New System.Drawing.Point(456, 80)
        Me.ButtonTS21.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS21.Name = "ButtonTS21"
        Me.ButtonTS21.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS21.TabIndex = 31
        Me.ButtonTS21.Tag = "21"
        Me.ButtonTS21.Text = "内側"
        Me.ButtonTS21.UseVisualStyleBackColor = True
        '
        'ButtonTS18
        '
        Me.ButtonTS18.Location = New System.Drawing.Point(376, 109)
        Me.ButtonTS18.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS18.Name = "ButtonTS18"
        Me.ButtonTS18.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS18.TabIndex = 30
        Me.ButtonTS18.Tag = "18"
        Me.ButtonTS18.Text = "外側"
        Me.ButtonTS18.UseVisualStyleBackColor = True
        '
        'ButtonTS17
        '
        Me.ButtonTS17.Location = New System.Drawing.Point(376, 80)
        Me.ButtonTS17.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS17.Name = "ButtonTS17"
        Me.ButtonTS17.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS17.TabIndex = 29
        Me.ButtonTS17.Tag = "17"
        Me.ButtonTS17.Text = "内側"
        Me.ButtonTS17.UseVisualStyleBackColor = True
        '
        'ButtonTS14
        '
        Me.ButtonTS14.Location = New System.Drawing.Point(300, 109)
        Me.ButtonTS14.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS14.Name = "ButtonTS14"
        Me.ButtonTS14.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS14.TabIndex = 28
        Me.ButtonTS14.Tag = "14"
        Me.ButtonTS14.Text = "外側"
        Me.ButtonTS14.UseVisualStyleBackColor = True
        '
        'ButtonTS13
        '
        Me.ButtonTS13.Location = New System.Drawing.Point(300, 80)
        Me.ButtonTS13.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS13.Name = "ButtonTS13"
        Me.ButtonTS13.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS13.TabIndex = 27
        Me.ButtonTS13.Tag = "13"
        Me.ButtonTS13.Text = "内側"
        Me.ButtonTS13.UseVisualStyleBackColor = True
        '
        'ButtonTS10
        '
        Me.ButtonTS10.Location = New System.Drawing.Point(220, 109)
        Me.ButtonTS10.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS10.Name = "ButtonTS10"
        Me.ButtonTS10.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS10.TabIndex = 26
        Me.ButtonTS10.Tag = "10"
        Me.ButtonTS10.Text = "外側"
        Me.ButtonTS10.UseVisualStyleBackColor = True
        '
        'ButtonTS9
        '
        Me.ButtonTS9.Location = New System.Drawing.Point(220, 80)
        Me.ButtonTS9.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS9.Name = "ButtonTS9"
        Me.ButtonTS9.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS9.TabIndex = 25
        Me.ButtonTS9.Tag = "9"
        Me.ButtonTS9.Text = "内側"
        Me.ButtonTS9.UseVisualStyleBackColor = True
        '
        'ButtonTS6
        '
        Me.ButtonTS6.Location = New System.Drawing.Point(140, 109)
        Me.ButtonTS6.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS6.Name = "ButtonTS6"
        Me.ButtonTS6.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS6.TabIndex = 24
        Me.ButtonTS6.Tag = "6"
        Me.ButtonTS6.Text = "外側"
        Me.ButtonTS6.UseVisualStyleBackColor = True
        '
        'ButtonTS5
        '
        Me.ButtonTS5.Location = New System.Drawing.Point(140, 80)
        Me.ButtonTS5.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS5.Name = "ButtonTS5"
        Me.ButtonTS5.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS5.TabIndex = 23
        Me.ButtonTS5.Tag = "5"
        Me.ButtonTS5.Text = "内側"
        Me.ButtonTS5.UseVisualStyleBackColor = True
        '
        'Label455
        '
        Me.Label455.Location = New System.Drawing.Point(8, 90)
        Me.Label455.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(49, 32)
        Me.Label455.TabIndex = 22
        Me.Label455.Text = "水平方向"
        '
        'ButtonTS2
        '
        Me.ButtonTS2.Location = New System.Drawing.Point(60, 109)
        Me.ButtonTS2.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS2.Name = "ButtonTS2"
        Me.ButtonTS2.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS2.TabIndex = 21
        Me.ButtonTS2.Tag = "2"
        Me.ButtonTS2.Text = "外側"
        Me.ButtonTS2.UseVisualStyleBackColor = True
        '
        'ButtonTS1
        '
        Me.ButtonTS1.Location = New System.Drawing.Point(60, 80)
        Me.ButtonTS1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS1.Name = "ButtonTS1"
        Me.ButtonTS1.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS1.TabIndex = 20
        Me.ButtonTS1.Tag = "1"
        Me.ButtonTS1.Text = "内側"
        Me.ButtonTS1.UseVisualStyleBackColor = True
        '
        'LblSokutei6
        '
        Me.LblSokutei6.AutoSize = True
        Me.LblSokutei6.Location = New System.Drawing.Point(616, 19)
        Me.LblSokutei6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei6.Name = "LblSokutei6"
        Me.LblSokutei6.Size = New System.Drawing.Size(37, 15)
        Me.LblSokutei6.TabIndex = 17
        Me.LblSokutei6.Text = "側壁"
        '
        'LblSokutei5
        '
        Me.LblSokutei5.AutoSize = True
        Me.LblSokutei5.Location = New System.Drawing.Point(533, 19)
        Me.LblSokutei5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei5.Name = "LblSokutei5"
        Me.LblSokutei5.Size = New System.Drawing.Size(37, 15)
        Me.LblSokutei5.TabIndex = 14
        Me.LblSokutei5.Text = "側壁"
        '
        'LblSokutei4
        '
        Me.LblSokutei4.AutoSize = True
        Me.LblSokutei4.Location = New System.Drawing.Point(456, 19)
        Me.LblSokutei4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei4.Name = "LblSokutei4"
        Me.LblSokutei4.Size = New System.Drawing.Size(37, 15)
        Me.LblSokutei4.TabIndex = 12
        Me.LblSokutei4.Text = "後壁"
        '
        'LblSokutei102
        '
        Me.LblSokutei102.AutoSize = True
        Me.LblSokutei102.Location = New System.Drawing.Point(376, 19)
        Me.LblSokutei102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei102.Name = "LblSokutei102"
        Me.LblSokutei102.Size = New System.Drawing.Size(37, 15)
        Me.LblSokutei102.TabIndex = 10
        Me.LblSokutei102.Text = "後壁"
        '
        'LblSokutei3
        '
        Me.LblSokutei3.AutoSize = True
        Me.LblSokutei3.Location = New System.Drawing.Point(297, 19)
        Me.LblSokutei3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei3.Name = "LblSokutei3"
        Me.LblSokutei3.Size = New System.Drawing.Size(37, 15)
        Me.LblSokutei3.TabIndex = 8
        Me.LblSokutei3.Text = "前壁"
        '
        'LblSokutei2
        '
        Me.LblSokutei2.AutoSize = True
        Me.LblSokutei2.Location = New System.Drawing.Point(219, 19)
        Me.LblSokutei2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei2.Name = "LblSokutei2"
        Me.LblSokutei2.Size = New System.Drawing.Size(37, 15)
        Me.LblSokutei2.TabIndex = 6
        Me.LblSokutei2.Text = "前壁"
        '
        'LblSokutei101
        '
        Me.LblSokutei101.AutoSize = True
        Me.LblSokutei101.Location = New System.Drawing.Point(140, 59)
        Me.LblSokutei101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei101.Name = "LblSokutei101"
        Me.LblSokutei101.Size = New System.Drawing.Size(62, 15)
        Me.LblSokutei101.TabIndex = 5
        Me.LblSokutei101.Text = "(港内側)"
        '
        'LblSokutei1
        '
        Me.LblSokutei1.AutoSize = True
        Me.LblSokutei1.Location = New System.Drawing.Point(140, 39)
        Me.LblSokutei1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei1.Name = "LblSokutei1"
        Me.LblSokutei1.Size = New System.Drawing.Size(52, 15)
        Me.LblSokutei1.TabIndex = 4
        Me.LblSokutei1.Text = "堤頭側"
        '
        'Label432
        '
        Me.Label432.AutoSize = True
        Me.Label432.Location = New System.Drawing.Point(140, 19)
        Me.Label432.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(37, 15)
        Me.Label432.TabIndex = 3
        Me.Label432.Text = "側壁"
        '
        'LblSokutei100
        '
        Me.LblSokutei100.AutoSize = True
        Me.LblSokutei100.Location = New System.Drawing.Point(59, 59)
        Me.LblSokutei100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei100.Name = "LblSokutei100"
        Me.LblSokutei100.Size = New System.Drawing.Size(62, 15)
        Me.LblSokutei100.TabIndex = 2
        Me.LblSokutei100.Text = "(港外側)"
        '
        'LblSokutei0
        '
        Me.LblSokutei0.AutoSize = True
        Me.LblSokutei0.Location = New System.Drawing.Point(59, 39)
        Me.LblSokutei0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSokutei0.Name = "LblSokutei0"
        Me.LblSokutei0.Size = New System.Drawing.Size(52, 15)
        Me.LblSokutei0.TabIndex = 1
        Me.LblSokutei0.Text = "堤頭側"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(59, 19)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(37, 15)
        Me.Label345.TabIndex = 0
        Me.Label345.Text = "側壁"
        '
        'PanelSokuTei
        '
        Me.PanelSokuTei.Controls.Add(Me.Label441)
        Me.PanelSokuTei.Controls.Add(Me.Label435)
        Me.PanelSokuTei.Controls.Add(Me.Label437)
        Me.PanelSokuTei.Controls.Add(Me.Label439)
        Me.PanelSokuTei.Controls.Add(Me.Label451)
        Me.PanelSokuTei.Controls.Add(Me.Label448)
        Me.PanelSokuTei.Controls.Add(Me.Label444)
        Me.PanelSokuTei.Controls.Add(Me.Label443)
        Me.PanelSokuTei.Location = New System.Drawing.Point(213, 34)
        Me.PanelSokuTei.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelSokuTei.Name = "PanelSokuTei"
        Me.PanelSokuTei.Size = New System.Drawing.Size(473, 45)
        Me.PanelSokuTei.TabIndex = 60
        '
        'Label441
        '
        Me.Label441.AutoSize = True
        Me.Label441.Location = New System.Drawing.Point(240, 25)
        Me.Label441.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(62, 15)
        Me.Label441.TabIndex = 13
        Me.Label441.Text = "(堤幹側)"
        '
        'Label435
        '
        Me.Label435.AutoSize = True
        Me.Label435.Location = New System.Drawing.Point(3, 25)
        Me.Label435.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(62, 15)
        Me.Label435.TabIndex = 7
        Me.Label435.Text = "(堤頭側)"
        '
        'Label437
        '
        Me.Label437.AutoSize = True
        Me.Label437.Location = New System.Drawing.Point(81, 25)
        Me.Label437.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(62, 15)
        Me.Label437.TabIndex = 9
        Me.Label437.Text = "(堤幹側)"
        '
        'Label439
        '
        Me.Label439.AutoSize = True
        Me.Label439.Location = New System.Drawing.Point(160, 25)
        Me.Label439.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(62, 15)
        Me.Label439.TabIndex = 11
        Me.Label439.Text = "(堤頭側)"
        '
        'Label451
        '
        Me.Label451.AutoSize = True
        Me.Label451.Location = New System.Drawing.Point(317, 5)
        Me.Label451.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(52, 15)
        Me.Label451.TabIndex = 15
        Me.Label451.Text = "堤幹側"
        '
        'Label448
        '
        Me.Label448.AutoSize = True
        Me.Label448.Location = New System.Drawing.Point(317, 25)
        Me.Label448.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(62, 15)
        Me.Label448.TabIndex = 16
        Me.Label448.Text = "(港外側)"
        '
        'Label444
        '
        Me.Label444.AutoSize = True
        Me.Label444.Location = New System.Drawing.Point(400, 5)
        Me.Label444.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(52, 15)
        Me.Label444.TabIndex = 18
        Me.Label444.Text = "堤幹側"
        '
        'Label443
        '
        Me.Label443.AutoSize = True
        Me.Label443.Location = New System.Drawing.Point(400, 25)
        Me.Label443.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(62, 15)
        Me.Label443.TabIndex = 19
        Me.Label443.Text = "(港内側)"
        '
        'TabPage配筋2
        '
        Me.TabPage配筋2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage配筋2.Controls.Add(Me.GroupBox底版堤頭)
        Me.TabPage配筋2.Controls.Add(Me.GroupBox底版標準)
        Me.TabPage配筋2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage配筋2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage配筋2.Name = "TabPage配筋2"
        Me.TabPage配筋2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage配筋2.Size = New System.Drawing.Size(222, 36)
        Me.TabPage配筋2.TabIndex = 1
        Me.TabPage配筋2.Text = "配筋編集(2)"
        '
        'GroupBox底版堤頭
        '
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn戻す11)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn方向一括反映11)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn戻す10)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn方向一括反映10)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn戻す9)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn方向一括反映9)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn戻す8)
        Me.GroupBox底版堤頭.Controls.Add(Me.Btn方向一括反映8)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label476)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label478)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb副11)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb副10)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb副9)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb副8)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label480)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb主11)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb主10)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb主9)
        Me.GroupBox底版堤頭.Controls.Add(Me.Cmb主8)
        Me.GroupBox底版堤頭.Controls.Add(Me.Chk倍11)
        Me.GroupBox底版堤頭.Controls.Add(Me.Chk倍10)
        Me.GroupBox底版堤頭.Controls.Add(Me.Chk倍9)
        Me.GroupBox底版堤頭.Controls.Add(Me.Chk倍8)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label482)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label484)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS122)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS121)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS118)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS117)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS114)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS113)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS110)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS109)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS106)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS105)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS102)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS101)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS98)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS97)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label486)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS94)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS93)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS120)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS119)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS116)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS115)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS112)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS111)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS108)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS107)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS104)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS103)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS100)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS99)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS96)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS95)
        Me.GroupBox底版堤頭.Controls.Add(Me.Label488)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS92)
        Me.GroupBox底版堤頭.Controls.Add(Me.ButtonTS91)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST7)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST6)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST5)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST4)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST3)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST2)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST1)
        Me.GroupBox底版堤頭.Controls.Add(Me.LblTST0)
        Me.GroupBox底版堤頭.Location = New System.Drawing.Point(8, 268)
        Me.GroupBox底版堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox底版堤頭.Name = "GroupBox底版堤頭"
        Me.GroupBox底版堤頭.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox底版堤頭.Size = New System.Drawing.Size(986, 239)
        Me.GroupBox底版堤頭.TabIndex = 2
        Me.GroupBox底版堤頭.TabStop = False
        Me.GroupBox底版堤頭.Text = "底版－堤頭方向"
        '
        'Btn戻す11
        '
        Me.Btn戻す11.Location = New System.Drawing.Point(919, 179)
        Me.Btn戻す11.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す11.Name = "Btn戻す11"
        Me.Btn戻す11.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す11.TabIndex = 85
        Me.Btn戻す11.Tag = "11"
        Me.Btn戻す11.Text = "戻す"
        Me.Btn戻す11.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映11
        '
        Me.Btn方向一括反映11.Location = New System.Drawing.Point(867, 179)
        Me.Btn方向一括反映11.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映11.Name = "Btn方向一括反映11"
        Me.Btn方向一括反映11.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映11.TabIndex = 84
        Me.Btn方向一括反映11.Tag = "11"
        Me.Btn方向一括反映11.Text = "反映"
        Me.Btn方向一括反映11.UseVisualStyleBackColor = True
        '
        'Btn戻す10
        '
        Me.Btn戻す10.Location = New System.Drawing.Point(919, 150)
        Me.Btn戻す10.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す10.Name = "Btn戻す10"
        Me.Btn戻す10.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す10.TabIndex = 83
        Me.Btn戻す10.Tag = "10"
        Me.Btn戻す10.Text = "戻す"
        Me.Btn戻す10.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映10
        '
        Me.Btn方向一括反映10.Location = New System.Drawing.Point(867, 150)
        Me.Btn方向一括反映10.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映10.Name = "Btn方向一括反映10"
        Me.Btn方向一括反映10.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映10.TabIndex = 82
        Me.Btn方向一括反映10.Tag = "10"
        Me.Btn方向一括反映10.Text = "反映"
        Me.Btn方向一括反映10.UseVisualStyleBackColor = True
        '
        'Btn戻す9
        '
        Me.Btn戻す9.Location = New System.Drawing.Point(919, 109)
        Me.Btn戻す9.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す9.Name = "Btn戻す9"
        Me.Btn戻す9.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す9.TabIndex = 81
        Me.Btn戻す9.Tag = "9"
        Me.Btn戻す9.Text = "戻す"
        Me.Btn戻す9.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映9
        '
        Me.Btn方向一括反映9.Location = New System.Drawing.Point(867, 109)
        Me.Btn方向一括反映9.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映9.Name = "Btn方向一括反映9"
        Me.Btn方向一括反映9.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映9.TabIndex = 80
        Me.Btn方向一括反映9.Tag = "9"
        Me.Btn方向一括反映9.Text = "反映"
        Me.Btn方向一括反映9.UseVisualStyleBackColor = True
        '
        'Btn戻す8
        '
        Me.Btn戻す8.Location = New System.Drawing.Point(919, 80)
        Me.Btn戻す8.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す8.Name = "Btn戻す8"
        Me.Btn戻す8.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す8.TabIndex = 79
        Me.Btn戻す8.Tag = "8"
        Me.Btn戻す8.Text = "戻す"
        Me.Btn戻す8.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映8
        '
        Me.Btn方向一括反映8.Location = New System.Drawing.Point(867, 80)
        Me.Btn方向一括反映8.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映8.Name = "Btn方向一括反映8"
        Me.Btn方向一括反映8.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映8.TabIndex = 78
        Me.Btn方向一括反映8.Tag = "8"
        Me.Btn方向一括反映8.Text = "反映"
        Me.Btn方向一括反映8.UseVisualStyleBackColor = True
        '
        'Label476
        '
        Me.Label476.AutoSize = True
        Me.Label476.ForeColor = System.Drawing.Color.Blue
        Me.Label476.Location = New System.Drawing.Point(59, 215)
        Me.Label476.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(104, 15)
        Me.Label476.TabIndex = 71
        Me.Label476.Text = "※堤頭側が１室"
        '
        'Label478
        '
        Me.Label478.AutoSize = True
        Me.Label478.Location = New System.Drawing.Point(812, 46)
        Me.Label478.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(37, 15)
        Me.Label478.TabIndex = 68
        Me.Label478.Text = "副筋"
        '
        'Cmb副11
        '
        Me.Cmb副11.FormattingEnabled = True
        Me.Cmb副11.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副11.Location = New System.Drawing.Point(807, 181)
        Me.Cmb副11.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副11.Name = "Cmb副11"
        Me.Cmb副11.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副11.TabIndex = 67
        '
        'Cmb副10
        '
        Me.Cmb副10.FormattingEnabled = True
        Me.Cmb副10.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副10.Location = New System.Drawing.Point(807, 152)
        Me.Cmb副10.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副10.Name = "Cmb副10"
        Me.Cmb副10.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副10.TabIndex = 66
        '
        'Cmb副9
        '
        Me.Cmb副9.FormattingEnabled = True
        Me.Cmb副9.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副9.Location = New System.Drawing.Point(807, 111)
        Me.Cmb副9.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副9.Name = "Cmb副9"
        Me.Cmb副9.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副9.TabIndex = 65
        '
        'Cmb副8
        '
        Me.Cmb副8.FormattingEnabled = True
        Me.Cmb副8.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副8.Location = New System.Drawing.Point(807, 82)
        Me.Cmb副8.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副8.Name = "Cmb副8"
        Me.Cmb副8.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副8.TabIndex = 64
        Me.Cmb副8.Text = "－"
        '
        'Label480
        '
        Me.Label480.AutoSize = True
        Me.Label480.Location = New System.Drawing.Point(756, 46)
        Me.Label480.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(37, 15)
        Me.Label480.TabIndex = 63
        Me.Label480.Text = "主筋"
        '
        'Cmb主11
        '
        Me.Cmb主11.FormattingEnabled = True
        Me.Cmb主11.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主11.Location = New System.Drawing.Point(751, 181)
        Me.Cmb主11.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主11.Name = "Cmb主11"
        Me.Cmb主11.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主11.TabIndex = 62
        '
        'Cmb主10
        '
        Me.Cmb主10.FormattingEnabled = True
        Me.Cmb主10.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主10.Location = New System.Drawing.Point(751, 152)
        Me.Cmb主10.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主10.Name = "Cmb主10"
        Me.Cmb主10.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主10.TabIndex = 61
        '
        'Cmb主9
        '
        Me.Cmb主9.FormattingEnabled = True
        Me.Cmb主9.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主9.Location = New System.Drawing.Point(751, 111)
        Me.Cmb主9.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主9.Name = "Cmb主9"
        Me.Cmb主9.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主9.TabIndex = 60
        '
        'Cmb主8
        '
        Me.Cmb主8.FormattingEnabled = True
        Me.Cmb主8.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主8.Location = New System.Drawing.Point(751, 82)
        Me.Cmb主8.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主8.Name = "Cmb主8"
        Me.Cmb主8.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主8.TabIndex = 13
        '
        'Chk倍11
        '
        Me.Chk倍11.AutoSize = True
        Me.Chk倍11.Location = New System.Drawing.Point(724, 186)
        Me.Chk倍11.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍11.Name = "Chk倍11"
        Me.Chk倍11.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍11.TabIndex = 59
        Me.Chk倍11.UseVisualStyleBackColor = True
        '
        'Chk倍10
        '
        Me.Chk倍10.AutoSize = True
        Me.Chk倍10.Location = New System.Drawing.Point(724, 156)
        Me.Chk倍10.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍10.Name = "Chk倍10"
        Me.Chk倍10.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍10.TabIndex = 58
        Me.Chk倍10.UseVisualStyleBackColor = True
        '
        'Chk倍9
        '
        Me.Chk倍9.AutoSize = True
        Me.Chk倍9.Location = New System.Drawing.Point(724, 115)
        Me.Chk倍9.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍9.Name = "Chk倍9"
        Me.Chk倍9.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍9.TabIndex = 57
        Me.Chk倍9.UseVisualStyleBackColor = True
        '
        'Chk倍8
        '
        Me.Chk倍8.AutoSize = True
        Me.Chk倍8.Location = New System.Drawing.Point(724, 85)
        Me.Chk倍8.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍8.Name = "Chk倍8"
        Me.Chk倍8.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍8.TabIndex = 56
        Me.Chk倍8.UseVisualStyleBackColor = True
        '
        'Label482
        '
        Me.Label482.AutoSize = True
        Me.Label482.Location = New System.Drawing.Point(697, 46)
        Me.Label482.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(54, 15)
        Me.Label482.TabIndex = 55
        Me.Label482.Text = "倍ピッチ"
        '
        'Label484
        '
        Me.Label484.AutoSize = True
        Me.Label484.Location = New System.Drawing.Point(721, 19)
        Me.Label484.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(82, 15)
        Me.Label484.TabIndex = 54
        Me.Label484.Text = "←方向一括"
        '
        'ButtonTS122
        '
        Me.ButtonTS122.Location = New System.Drawing.Point(616, 179)
        Me.ButtonTS122.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS122.Name = "ButtonTS122"
        Me.ButtonTS122.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS122.TabIndex = 53
        Me.ButtonTS122.Tag = "122"
        Me.ButtonTS122.Text = "下側"
        Me.ButtonTS122.UseVisualStyleBackColor = True
        '
        'ButtonTS121
        '
        Me.ButtonTS121.Location = New System.Drawing.Point(616, 150)
        Me.ButtonTS121.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS121.Name = "ButtonTS121"
        Me.ButtonTS121.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS121.TabIndex = 52
        Me.ButtonTS121.Tag = "121"
        Me.ButtonTS121.Text = "上側"
        Me.ButtonTS121.UseVisualStyleBackColor = True
        '
        'ButtonTS118
        '
        Me.ButtonTS118.Location = New System.Drawing.Point(536, 179)
        Me.ButtonTS118.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS118.Name = "ButtonTS118"
        Me.ButtonTS118.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS118.TabIndex = 51
        Me.ButtonTS118.Tag = "118"
        Me.ButtonTS118.Text = "下側"
        Me.ButtonTS118.UseVisualStyleBackColor = True
        '
        'ButtonTS117
        '
        Me.ButtonTS117.Location = New System.Drawing.Point(536, 150)
        Me.ButtonTS117.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS117.Name = "ButtonTS117"
        Me.ButtonTS117.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS117.TabIndex = 50
        Me.ButtonTS117.Tag = "117"
        Me.ButtonTS117.Text = "上側"
        Me.ButtonTS117.UseVisualStyleBackColor = True
        '
        'ButtonTS114
        '
        Me.ButtonTS114.Location = New System.Drawing.Point(456, 179)
        Me.ButtonTS114.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS114.Name = "ButtonTS114"
        Me.ButtonTS114.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS114.TabIndex = 49
        Me.ButtonTS114.Tag = "114"
        Me.ButtonTS114.Text = "下側"
        Me.ButtonTS114.UseVisualStyleBackColor = True
        '
        'ButtonTS113
        '
        Me.ButtonTS113.Location = New System.Drawing.Point(456, 150)
        Me.ButtonTS113.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS113.Name = "ButtonTS113"
        Me.ButtonTS113.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS113.TabIndex = 48
        Me.ButtonTS113.Tag = "113"
        Me.ButtonTS113.Text = "上側"
        Me.ButtonTS113.UseVisualStyleBackColor = True
        '
        'ButtonTS110
        '
        Me.ButtonTS110.Location = New System.Drawing.Point(376, 179)
        Me.ButtonTS110.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS110.Name = "ButtonTS110"
        Me.ButtonTS110.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS110.TabIndex = 47
        Me.ButtonTS110.Tag = "110"
        Me.ButtonTS110.Text = "下側"
        Me.ButtonTS110.UseVisualStyleBackColor = True
        '
        'ButtonTS109
        '
        Me.ButtonTS109.Location = New System.Drawing.Point(376, 150)
        Me.ButtonTS109.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS109.Name = "ButtonTS109"
        Me.ButtonTS109.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS109.TabIndex = 46
        Me.ButtonTS109.Tag = "109"
        Me.ButtonTS109.Text = "上側"
        Me.ButtonTS109.UseVisualStyleBackColor = True
        '
        'ButtonTS106
        '
        Me.ButtonTS106.Location = New System.Drawing.Point(300, 179)
        Me.ButtonTS106.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS106.Name = "ButtonTS106"
        Me.ButtonTS106.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS106.TabIndex = 45
        Me.ButtonTS106.Tag = "106"
        Me.ButtonTS106.Text = "下側"
        Me.ButtonTS106.UseVisualStyleBackColor = True
        '
        'ButtonTS105
        '
        Me.ButtonTS105.Location = New System.Drawing.Point(300, 150)
        Me.ButtonTS105.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS105.Name = "ButtonTS105"
        Me.ButtonTS105.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS105.TabIndex = 44
        Me.ButtonTS105.Tag = "105"
        Me.ButtonTS105.Text = "上側"
        Me.ButtonTS105.UseVisualStyleBackColor = True
        '
        'ButtonTS102
        '
        Me.ButtonTS102.Location = New System.Drawing.Point(220, 179)
        Me.ButtonTS102.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS102.Name = "ButtonTS102"
        Me.ButtonTS102.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS102.TabIndex = 43
        Me.ButtonTS102.Tag = "102"
        Me.ButtonTS102.Text = "下側"
        Me.ButtonTS102.UseVisualStyleBackColor = True
        '
        'ButtonTS101
        '
        Me.ButtonTS101.Location = New System.Drawing.Point(220, 150)
        Me.ButtonTS101.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS101.Name = "ButtonTS101"
        Me.ButtonTS101.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS101.TabIndex = 42
        Me.ButtonTS101.Tag = "101"
        Me.ButtonTS101.Text = "上側"
        Me.ButtonTS101.UseVisualStyleBackColor = True
        '
        'ButtonTS98
        '
        Me.ButtonTS98.Location = New System.Drawing.Point(140, 179)
        Me.ButtonTS98.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS98.Name = "ButtonTS98"
        Me.ButtonTS98.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS98.TabIndex = 41
        Me.ButtonTS98.Tag = "98"
        Me.ButtonTS98.Text = "下側"
        Me.ButtonTS98.UseVisualStyleBackColor = True
        '
        'ButtonTS97
        '
        Me.ButtonTS97.Location = New System.Drawing.Point(140, 150)
        Me.ButtonTS97.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS97.Name = "ButtonTS97"
        Me.ButtonTS97.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS97.TabIndex = 40
        Me.ButtonTS97.Tag = "97"
        Me.ButtonTS97.Text = "上側"
        Me.ButtonTS97.UseVisualStyleBackColor = True
        '
        'Label486
        '
        Me.Label486.Location = New System.Drawing.Point(8, 161)
        Me.Label486.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label486.Name = "Label486"
        Me.Label486.Size = New System.Drawing.Size(49, 34)
        Me.Label486.TabIndex = 39
        Me.Label486.Text = "法直方向"
        '
        'ButtonTS94
        '
        Me.ButtonTS94.Location = New System.Drawing.Point(60, 179)
        Me.ButtonTS94.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS94.Name = "ButtonTS94"
        Me.ButtonTS94.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS94.TabIndex = 38
        Me.ButtonTS94.Tag = "94"
        Me.ButtonTS94.Text = "下側"
        Me.ButtonTS94.UseVisualStyleBackColor = True
        '
        'ButtonTS93
        '
        Me.ButtonTS93.Location = New System.Drawing.Point(60, 150)
        Me.ButtonTS93.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS93.Name = "ButtonTS93"
        Me.ButtonTS93.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS93.TabIndex = 37
        Me.ButtonTS93.Tag = "93"
        Me.ButtonTS93.Text = "上側"
        Me.ButtonTS93.UseVisualStyleBackColor = True
        '
        'ButtonTS120
        '
        Me.ButtonTS120.Location = New System.Drawing.Point(616, 109)
        Me.ButtonTS120.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS120.Name = "ButtonTS120"
        Me.ButtonTS120.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS120.TabIndex = 36
        Me.ButtonTS120.Tag = "120"
        Me.ButtonTS120.Text = "下側"
        Me.ButtonTS120.UseVisualStyleBackColor = True
        '
        'ButtonTS119
        '
        Me.ButtonTS119.Location = New System.Drawing.Point(616, 80)
        Me.ButtonTS119.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS119.Name = "ButtonTS119"
        Me.ButtonTS119.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS119.TabIndex = 35
        Me.ButtonTS119.Tag = "119"
        Me.ButtonTS119.Text = "上側"
        Me.ButtonTS119.UseVisualStyleBackColor = True
        '
        'ButtonTS116
        '
        Me.ButtonTS116.Location = New System.Drawing.Point(536, 109)
        Me.ButtonTS116.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS116.Name = "ButtonTS116"
        Me.ButtonTS116.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS116.TabIndex = 34
        Me.ButtonTS116.Tag = "116"
        Me.ButtonTS116.Text = "下側"
        Me.ButtonTS116.UseVisualStyleBackColor = True
        '
        'ButtonTS115
        '
        Me.ButtonTS115.Location = New System.Drawing.Point(536, 80)
        Me.ButtonTS115.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS115.Name = "ButtonTS115"
        Me.ButtonTS115.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS115.TabIndex = 33
        Me.ButtonTS115.Tag = "115"
        Me.ButtonTS115.Text = "上側"
        Me.ButtonTS115.UseVisualStyleBackColor = True
        '
        'ButtonTS112
        '
        Me.ButtonTS112.Location = New System.Drawing.Point(456, 109)
        Me.ButtonTS112.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS112.Name = "ButtonTS112"
        Me.ButtonTS112.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS112.TabIndex = 32
        Me.ButtonTS112.Tag = "112"
        Me.ButtonTS112.Text = "下側"
        Me.ButtonTS112.UseVisualStyleBackColor = True
        '
        'ButtonTS111
        '
        Me.ButtonTS111.Location = New System.Drawing.Point(456, 80)
        Me.ButtonTS111.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS111.Name = "ButtonTS111"
        Me.ButtonTS111.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS111.TabIndex = 31
        Me.ButtonTS111.Tag = "111"
        Me.ButtonTS111.Text = "上側"
        Me.ButtonTS111.UseVisualStyleBackColor = True
        '
        'ButtonTS108
        '
        Me.ButtonTS108.Location = New System.Drawing.Point(376, 109)
        Me.ButtonTS108.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS108.Name = "ButtonTS108"
        Me.ButtonTS108.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS108.TabIndex = 30
        Me.ButtonTS108.Tag = "108"
        Me.ButtonTS108.Text = "下側"
        Me.ButtonTS108.UseVisualStyleBackColor = True
        '
        'ButtonTS107
        '
        Me.ButtonTS107.Location = New System.Drawing.Point(376, 80)
        Me.ButtonTS107.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS107.Name = "ButtonTS107"
        Me.ButtonTS107.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS107.TabIndex = 29
        Me.ButtonTS107.Tag = "107"
        Me.ButtonTS107.Text = "上側"
        Me.ButtonTS107.UseVisualStyleBackColor = True
        '
        'ButtonTS104
        '
        Me.ButtonTS104.Location = New System.Drawing.Point(300, 109)
        Me.ButtonTS104.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS104.Name = "ButtonTS104"
        Me.ButtonTS104.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS104.TabIndex = 28
        Me.ButtonTS104.Tag = "104"
        Me.ButtonTS104.Text = "下側"
        Me.ButtonTS104.UseVisualStyleBackColor = True
        '
        'ButtonTS103
        '
        Me.ButtonTS103.Location = New System.Drawing.Point(300, 80)
        Me.ButtonTS103.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS103.Name = "ButtonTS103"
        Me.ButtonTS103.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS103.TabIndex = 27
        Me.ButtonTS103.Tag = "103"
        Me.ButtonTS103.Text = "上側"
        Me.ButtonTS103.UseVisualStyleBackColor = True
        '
        'ButtonTS100
        '
        Me.ButtonTS100.Location = New System.Drawing.Point(220, 109)
        Me.ButtonTS100.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS100.Name = "ButtonTS100"
        Me.ButtonTS100.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS100.TabIndex = 26
        Me.ButtonTS100.Tag = "100"
        Me.ButtonTS100.Text = "下側"
        Me.ButtonTS100.UseVisualStyleBackColor = True
        '
        'ButtonTS99
        '
        Me.ButtonTS99.Location = New System.Drawing.Point(220, 80)
        Me.ButtonTS99.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS99.Name = "ButtonTS99"
        Me.ButtonTS99.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS99.TabIndex = 25
        Me.ButtonTS99.Tag = "99"
        Me.ButtonTS99.Text = "上側"
        Me.ButtonTS99.UseVisualStyleBackColor = True
        '
        'ButtonTS96
        '
        Me.ButtonTS96.Location = New System.Drawing.Point(140, 109)
        Me.ButtonTS96.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS96.Name = "ButtonTS96"
        Me.ButtonTS96.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS96.TabIndex = 24
        Me.ButtonTS96.Tag = "96"
        Me.ButtonTS96.Text = "下側"
        Me.ButtonTS96.UseVisualStyleBackColor = True
        '
        'ButtonTS95
        '
        Me.ButtonTS95.Location = New System.Drawing.Point(140, 80)
        Me.ButtonTS95.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS95.Name = "ButtonTS95"
        Me.ButtonTS95.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS95.TabIndex = 23
        Me.ButtonTS95.Tag = "95"
        Me.ButtonTS95.Text = "上側"
        Me.ButtonTS95.UseVisualStyleBackColor = True
        '
        'Label488
        '
        Me.Label488.Location = New System.Drawing.Point(8, 90)
        Me.Label488.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(49, 32)
        Me.Label488.TabIndex = 22
        Me.Label488.Text = "法平方向"
        '
        'ButtonTS92
        '
        Me.ButtonTS92.Location = New System.Drawing.Point(60, 109)
        Me.ButtonTS92.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS92.Name = "ButtonTS92"
        Me.ButtonTS92.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS92.TabIndex = 21
        Me.ButtonTS92.Tag = "92"
        Me.ButtonTS92.Text = "下側"
        Me.ButtonTS92.UseVisualStyleBackColor = True
        '
        'ButtonTS91
        '
        Me.ButtonTS91.Location = New System.Drawing.Point(60, 80)
        Me.ButtonTS91.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS91.Name = "ButtonTS91"
        Me.ButtonTS91.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS91.TabIndex = 20
        Me.ButtonTS91.Tag = "91"
        Me.ButtonTS91.Text = "上側"
        Me.ButtonTS91.UseVisualStyleBackColor = True
        '
        'LblTST7
        '
        Me.LblTST7.AutoSize = True
        Me.LblTST7.Location = New System.Drawing.Point(628, 48)
        Me.LblTST7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST7.Name = "LblTST7"
        Me.LblTST7.Size = New System.Drawing.Size(32, 15)
        Me.LblTST7.TabIndex = 17
        Me.LblTST7.Text = "８室"
        '
        'LblTST6
        '
        Me.LblTST6.AutoSize = True
        Me.LblTST6.Location = New System.Drawing.Point(545, 48)
        Me.LblTST6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST6.Name = "LblTST6"
        Me.LblTST6.Size = New System.Drawing.Size(32, 15)
        Me.LblTST6.TabIndex = 14
        Me.LblTST6.Text = "７室"
        '
        'LblTST5
        '
        Me.LblTST5.AutoSize = True
        Me.LblTST5.Location = New System.Drawing.Point(468, 48)
        Me.LblTST5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST5.Name = "LblTST5"
        Me.LblTST5.Size = New System.Drawing.Size(32, 15)
        Me.LblTST5.TabIndex = 12
        Me.LblTST5.Text = "６室"
        '
        'LblTST4
        '
        Me.LblTST4.AutoSize = True
        Me.LblTST4.Location = New System.Drawing.Point(388, 48)
        Me.LblTST4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST4.Name = "LblTST4"
        Me.LblTST4.Size = New System.Drawing.Size(32, 15)
        Me.LblTST4.TabIndex = 10
        Me.LblTST4.Text = "５室"
        '
        'LblTST3
        '
        Me.LblTST3.AutoSize = True
        Me.LblTST3.Location = New System.Drawing.Point(309, 48)
        Me.LblTST3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST3.Name = "LblTST3"
        Me.LblTST3.Size = New System.Drawing.Size(32, 15)
        Me.LblTST3.TabIndex = 8
        Me.LblTST3.Text = "４室"
        '
        'LblTST2
        '
        Me.LblTST2.AutoSize = True
        Me.LblTST2.Location = New System.Drawing.Point(231, 48)
        Me.LblTST2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST2.Name = "LblTST2"
        Me.LblTST2.Size = New System.Drawing.Size(32, 15)
        Me.LblTST2.TabIndex = 6
        Me.LblTST2.Text = "３室"
        '
        'LblTST1
        '
        Me.LblTST1.AutoSize = True
        Me.LblTST1.Location = New System.Drawing.Point(152, 48)
        Me.LblTST1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST1.Name = "LblTST1"
        Me.LblTST1.Size = New System.Drawing.Size(32, 15)
        Me.LblTST1.TabIndex = 3
        Me.LblTST1.Text = "２室"
        '
        'LblTST0
        '
        Me.LblTST0.AutoSize = True
        Me.LblTST0.Location = New System.Drawing.Point(71, 48)
        Me.LblTST0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTST0.Name = "LblTST0"
        Me.LblTST0.Size = New System.Drawing.Size(32, 15)
        Me.LblTST0.TabIndex = 0
        Me.LblTST0.Text = "１室"
        '
        'GroupBox底版標準
        '
        Me.GroupBox底版標準.Controls.Add(Me.Btn戻す7)
        Me.GroupBox底版標準.Controls.Add(Me.Btn方向一括反映7)
        Me.GroupBox底版標準.Controls.Add(Me.Btn戻す6)
        Me.GroupBox底版標準.Controls.Add(Me.Btn方向一括反映6)
        Me.GroupBox底版標準.Controls.Add(Me.Btn戻す5)
        Me.GroupBox底版標準.Controls.Add(Me.Btn方向一括反映5)
        Me.GroupBox底版標準.Controls.Add(Me.Label475)
        Me.GroupBox底版標準.Controls.Add(Me.Btn戻す4)
        Me.GroupBox底版標準.Controls.Add(Me.Label469)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb副7)
        Me.GroupBox底版標準.Controls.Add(Me.Btn方向一括反映4)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb副6)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb副5)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb副4)
        Me.GroupBox底版標準.Controls.Add(Me.Label470)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb主7)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb主6)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb主5)
        Me.GroupBox底版標準.Controls.Add(Me.Cmb主4)
        Me.GroupBox底版標準.Controls.Add(Me.Chk倍7)
        Me.GroupBox底版標準.Controls.Add(Me.Chk倍6)
        Me.GroupBox底版標準.Controls.Add(Me.Chk倍5)
        Me.GroupBox底版標準.Controls.Add(Me.Chk倍4)
        Me.GroupBox底版標準.Controls.Add(Me.Label471)
        Me.GroupBox底版標準.Controls.Add(Me.Label472)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS82)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS81)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS78)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS77)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS74)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS73)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS70)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS69)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS66)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS65)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS62)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS61)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS58)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS57)
        Me.GroupBox底版標準.Controls.Add(Me.Label473)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS54)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS53)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS80)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS79)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS76)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS75)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS72)
    End Sub

End Class
