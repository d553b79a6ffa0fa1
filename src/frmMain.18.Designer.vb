Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        '
        'GroupBox底版標準
        '
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS71)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS68)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS67)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS64)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS63)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS60)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS59)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS56)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS55)
        Me.GroupBox底版標準.Controls.Add(Me.Label474)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS52)
        Me.GroupBox底版標準.Controls.Add(Me.ButtonTS51)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS7)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS6)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS5)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS4)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS3)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS2)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS1)
        Me.GroupBox底版標準.Controls.Add(Me.LblTS0)
        Me.GroupBox底版標準.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox底版標準.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox底版標準.Name = "GroupBox底版標準"
        Me.GroupBox底版標準.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox底版標準.Size = New System.Drawing.Size(986, 244)
        Me.GroupBox底版標準.TabIndex = 1
        Me.GroupBox底版標準.TabStop = False
        Me.GroupBox底版標準.Text = "底版"
        '
        'Btn戻す7
        '
        Me.Btn戻す7.Location = New System.Drawing.Point(916, 179)
        Me.Btn戻す7.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す7.Name = "Btn戻す7"
        Me.Btn戻す7.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す7.TabIndex = 77
        Me.Btn戻す7.Tag = "7"
        Me.Btn戻す7.Text = "戻す"
        Me.Btn戻す7.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映7
        '
        Me.Btn方向一括反映7.Location = New System.Drawing.Point(864, 179)
        Me.Btn方向一括反映7.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映7.Name = "Btn方向一括反映7"
        Me.Btn方向一括反映7.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映7.TabIndex = 76
        Me.Btn方向一括反映7.Tag = "7"
        Me.Btn方向一括反映7.Text = "反映"
        Me.Btn方向一括反映7.UseVisualStyleBackColor = True
        '
        'Btn戻す6
        '
        Me.Btn戻す6.Location = New System.Drawing.Point(916, 150)
        Me.Btn戻す6.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す6.Name = "Btn戻す6"
        Me.Btn戻す6.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す6.TabIndex = 75
        Me.Btn戻す6.Tag = "6"
        Me.Btn戻す6.Text = "戻す"
        Me.Btn戻す6.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映6
        '
        Me.Btn方向一括反映6.Location = New System.Drawing.Point(864, 150)
        Me.Btn方向一括反映6.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映6.Name = "Btn方向一括反映6"
        Me.Btn方向一括反映6.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映6.TabIndex = 74
        Me.Btn方向一括反映6.Tag = "6"
        Me.Btn方向一括反映6.Text = "反映"
        Me.Btn方向一括反映6.UseVisualStyleBackColor = True
        '
        'Btn戻す5
        '
        Me.Btn戻す5.Location = New System.Drawing.Point(916, 109)
        Me.Btn戻す5.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す5.Name = "Btn戻す5"
        Me.Btn戻す5.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す5.TabIndex = 73
        Me.Btn戻す5.Tag = "5"
        Me.Btn戻す5.Text = "戻す"
        Me.Btn戻す5.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映5
        '
        Me.Btn方向一括反映5.Location = New System.Drawing.Point(864, 109)
        Me.Btn方向一括反映5.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映5.Name = "Btn方向一括反映5"
        Me.Btn方向一括反映5.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映5.TabIndex = 72
        Me.Btn方向一括反映5.Tag = "5"
        Me.Btn方向一括反映5.Text = "反映"
        Me.Btn方向一括反映5.UseVisualStyleBackColor = True
        '
        'Label475
        '
        Me.Label475.AutoSize = True
        Me.Label475.ForeColor = System.Drawing.Color.Blue
        Me.Label475.Location = New System.Drawing.Point(59, 215)
        Me.Label475.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(143, 15)
        Me.Label475.TabIndex = 71
        Me.Label475.Text = "※港外側(海側)がA室"
        '
        'Btn戻す4
        '
        Me.Btn戻す4.Location = New System.Drawing.Point(916, 80)
        Me.Btn戻す4.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す4.Name = "Btn戻す4"
        Me.Btn戻す4.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す4.TabIndex = 70
        Me.Btn戻す4.Tag = "4"
        Me.Btn戻す4.Text = "戻す"
        Me.Btn戻す4.UseVisualStyleBackColor = True
        '
        'Label469
        '
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(812, 46)
        Me.Label469.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(37, 15)
        Me.Label469.TabIndex = 68
        Me.Label469.Text = "副筋"
        '
        'Cmb副7
        '
        Me.Cmb副7.FormattingEnabled = True
        Me.Cmb副7.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副7.Location = New System.Drawing.Point(807, 181)
        Me.Cmb副7.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副7.Name = "Cmb副7"
        Me.Cmb副7.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副7.TabIndex = 67
        '
        'Btn方向一括反映4
        '
        Me.Btn方向一括反映4.Location = New System.Drawing.Point(864, 80)
        Me.Btn方向一括反映4.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映4.Name = "Btn方向一括反映4"
        Me.Btn方向一括反映4.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映4.TabIndex = 69
        Me.Btn方向一括反映4.Tag = "4"
        Me.Btn方向一括反映4.Text = "反映"
        Me.Btn方向一括反映4.UseVisualStyleBackColor = True
        '
        'Cmb副6
        '
        Me.Cmb副6.FormattingEnabled = True
        Me.Cmb副6.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副6.Location = New System.Drawing.Point(807, 152)
        Me.Cmb副6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副6.Name = "Cmb副6"
        Me.Cmb副6.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副6.TabIndex = 66
        '
        'Cmb副5
        '
        Me.Cmb副5.FormattingEnabled = True
        Me.Cmb副5.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副5.Location = New System.Drawing.Point(807, 111)
        Me.Cmb副5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副5.Name = "Cmb副5"
        Me.Cmb副5.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副5.TabIndex = 65
        '
        'Cmb副4
        '
        Me.Cmb副4.FormattingEnabled = True
        Me.Cmb副4.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副4.Location = New System.Drawing.Point(807, 82)
        Me.Cmb副4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副4.Name = "Cmb副4"
        Me.Cmb副4.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副4.TabIndex = 64
        Me.Cmb副4.Text = "－"
        '
        'Label470
        '
        Me.Label470.AutoSize = True
        Me.Label470.Location = New System.Drawing.Point(756, 46)
        Me.Label470.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(37, 15)
        Me.Label470.TabIndex = 63
        Me.Label470.Text = "主筋"
        '
        'Cmb主7
        '
        Me.Cmb主7.FormattingEnabled = True
        Me.Cmb主7.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主7.Location = New System.Drawing.Point(751, 181)
        Me.Cmb主7.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主7.Name = "Cmb主7"
        Me.Cmb主7.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主7.TabIndex = 62
        '
        'Cmb主6
        '
        Me.Cmb主6.FormattingEnabled = True
        Me.Cmb主6.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主6.Location = New System.Drawing.Point(751, 152)
        Me.Cmb主6.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主6.Name = "Cmb主6"
        Me.Cmb主6.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主6.TabIndex = 61
        '
        'Cmb主5
        '
        Me.Cmb主5.FormattingEnabled = True
        Me.Cmb主5.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主5.Location = New System.Drawing.Point(751, 111)
        Me.Cmb主5.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主5.Name = "Cmb主5"
        Me.Cmb主5.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主5.TabIndex = 60
        '
        'Cmb主4
        '
        Me.Cmb主4.FormattingEnabled = True
        Me.Cmb主4.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主4.Location = New System.Drawing.Point(751, 82)
        Me.Cmb主4.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主4.Name = "Cmb主4"
        Me.Cmb主4.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主4.TabIndex = 13
        '
        'Chk倍7
        '
        Me.Chk倍7.AutoSize = True
        Me.Chk倍7.Location = New System.Drawing.Point(724, 186)
        Me.Chk倍7.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍7.Name = "Chk倍7"
        Me.Chk倍7.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍7.TabIndex = 59
        Me.Chk倍7.UseVisualStyleBackColor = True
        '
        'Chk倍6
        '
        Me.Chk倍6.AutoSize = True
        Me.Chk倍6.Location = New System.Drawing.Point(724, 156)
        Me.Chk倍6.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍6.Name = "Chk倍6"
        Me.Chk倍6.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍6.TabIndex = 58
        Me.Chk倍6.UseVisualStyleBackColor = True
        '
        'Chk倍5
        '
        Me.Chk倍5.AutoSize = True
        Me.Chk倍5.Location = New System.Drawing.Point(724, 115)
        Me.Chk倍5.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍5.Name = "Chk倍5"
        Me.Chk倍5.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍5.TabIndex = 57
        Me.Chk倍5.UseVisualStyleBackColor = True
        '
        'Chk倍4
        '
        Me.Chk倍4.AutoSize = True
        Me.Chk倍4.Location = New System.Drawing.Point(724, 85)
        Me.Chk倍4.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍4.Name = "Chk倍4"
        Me.Chk倍4.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍4.TabIndex = 56
        Me.Chk倍4.UseVisualStyleBackColor = True
        '
        'Label471
        '
        Me.Label471.AutoSize = True
        Me.Label471.Location = New System.Drawing.Point(697, 46)
        Me.Label471.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(54, 15)
        Me.Label471.TabIndex = 55
        Me.Label471.Text = "倍ピッチ"
        '
        'Label472
        '
        Me.Label472.AutoSize = True
        Me.Label472.Location = New System.Drawing.Point(721, 19)
        Me.Label472.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(82, 15)
        Me.Label472.TabIndex = 54
        Me.Label472.Text = "←方向一括"
        '
        'ButtonTS82
        '
        Me.ButtonTS82.Location = New System.Drawing.Point(616, 179)
        Me.ButtonTS82.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS82.Name = "ButtonTS82"
        Me.ButtonTS82.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS82.TabIndex = 53
        Me.ButtonTS82.Tag = "82"
        Me.ButtonTS82.Text = "下側"
        Me.ButtonTS82.UseVisualStyleBackColor = True
        '
        'ButtonTS81
        '
        Me.ButtonTS81.Location = New System.Drawing.Point(616, 150)
        Me.ButtonTS81.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS81.Name = "ButtonTS81"
        Me.ButtonTS81.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS81.TabIndex = 52
        Me.ButtonTS81.Tag = "81"
        Me.ButtonTS81.Text = "上側"
        Me.ButtonTS81.UseVisualStyleBackColor = True
        '
        'ButtonTS78
        '
        Me.ButtonTS78.Location = New System.Drawing.Point(536, 179)
        Me.ButtonTS78.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS78.Name = "ButtonTS78"
        Me.ButtonTS78.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS78.TabIndex = 51
        Me.ButtonTS78.Tag = "78"
        Me.ButtonTS78.Text = "下側"
        Me.ButtonTS78.UseVisualStyleBackColor = True
        '
        'ButtonTS77
        '
        Me.ButtonTS77.Location = New System.Drawing.Point(536, 150)
        Me.ButtonTS77.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS77.Name = "ButtonTS77"
        Me.ButtonTS77.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS77.TabIndex = 50
        Me.ButtonTS77.Tag = "77"
        Me.ButtonTS77.Text = "上側"
        Me.ButtonTS77.UseVisualStyleBackColor = True
        '
        'ButtonTS74
        '
        Me.ButtonTS74.Location = New System.Drawing.Point(456, 179)
        Me.ButtonTS74.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS74.Name = "ButtonTS74"
        Me.ButtonTS74.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS74.TabIndex = 49
        Me.ButtonTS74.Tag = "74"
        Me.ButtonTS74.Text = "下側"
        Me.ButtonTS74.UseVisualStyleBackColor = True
        '
        'ButtonTS73
        '
        Me.ButtonTS73.Location = New System.Drawing.Point(456, 150)
        Me.ButtonTS73.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS73.Name = "ButtonTS73"
        Me.ButtonTS73.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS73.TabIndex = 48
        Me.ButtonTS73.Tag = "73"
        Me.ButtonTS73.Text = "上側"
        Me.ButtonTS73.UseVisualStyleBackColor = True
        '
        'ButtonTS70
        '
        Me.ButtonTS70.Location = New System.Drawing.Point(376, 179)
        Me.ButtonTS70.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS70.Name = "ButtonTS70"
        Me.ButtonTS70.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS70.TabIndex = 47
        Me.ButtonTS70.Tag = "70"
        Me.ButtonTS70.Text = "下側"
        Me.ButtonTS70.UseVisualStyleBackColor = True
        '
        'ButtonTS69
        '
        Me.ButtonTS69.Location = New System.Drawing.Point(376, 150)
        Me.ButtonTS69.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS69.Name = "ButtonTS69"
        Me.ButtonTS69.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS69.TabIndex = 46
        Me.ButtonTS69.Tag = "69"
        Me.ButtonTS69.Text = "上側"
        Me.ButtonTS69.UseVisualStyleBackColor = True
        '
        'ButtonTS66
        '
        Me.ButtonTS66.Location = New System.Drawing.Point(300, 179)
        Me.ButtonTS66.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS66.Name = "ButtonTS66"
        Me.ButtonTS66.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS66.TabIndex = 45
        Me.ButtonTS66.Tag = "66"
        Me.ButtonTS66.Text = "下側"
        Me.ButtonTS66.UseVisualStyleBackColor = True
        '
        'ButtonTS65
        '
        Me.ButtonTS65.Location = New System.Drawing.Point(300, 150)
        Me.ButtonTS65.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS65.Name = "ButtonTS65"
        Me.ButtonTS65.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS65.TabIndex = 44
        Me.ButtonTS65.Tag = "65"
        Me.ButtonTS65.Text = "上側"
        Me.ButtonTS65.UseVisualStyleBackColor = True
        '
        'ButtonTS62
        '
        Me.ButtonTS62.Location = New System.Drawing.Point(220, 179)
        Me.ButtonTS62.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS62.Name = "ButtonTS62"
        Me.ButtonTS62.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS62.TabIndex = 43
        Me.ButtonTS62.Tag = "62"
        Me.ButtonTS62.Text = "下側"
        Me.ButtonTS62.UseVisualStyleBackColor = True
        '
        'ButtonTS61
        '
        Me.ButtonTS61.Location = New System.Drawing.Point(220, 150)
        Me.ButtonTS61.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS61.Name = "ButtonTS61"
        Me.ButtonTS61.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS61.TabIndex = 42
        Me.ButtonTS61.Tag = "61"
        Me.ButtonTS61.Text = "上側"
        Me.ButtonTS61.UseVisualStyleBackColor = True
        '
        'ButtonTS58
        '
        Me.ButtonTS58.Location = New System.Drawing.Point(140, 179)
        Me.ButtonTS58.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS58.Name = "ButtonTS58"
        Me.ButtonTS58.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS58.TabIndex = 41
        Me.ButtonTS58.Tag = "58"
        Me.ButtonTS58.Text = "下側"
        Me.ButtonTS58.UseVisualStyleBackColor = True
        '
        'ButtonTS57
        '
        Me.ButtonTS57.Location = New System.Drawing.Point(140, 150)
        Me.ButtonTS57.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS57.Name = "ButtonTS57"
        Me.ButtonTS57.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS57.TabIndex = 40
        Me.ButtonTS57.Tag = "57"
        Me.ButtonTS57.Text = "上側"
        Me.ButtonTS57.UseVisualStyleBackColor = True
        '
        'Label473
        '
        Me.Label473.Location = New System.Drawing.Point(8, 161)
        Me.Label473.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(49, 34)
        Me.Label473.TabIndex = 39
        Me.Label473.Text = "法平方向"
        '
        'ButtonTS54
        '
        Me.ButtonTS54.Location = New System.Drawing.Point(60, 179)
        Me.ButtonTS54.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS54.Name = "ButtonTS54"
        Me.ButtonTS54.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS54.TabIndex = 38
        Me.ButtonTS54.Tag = "54"
        Me.ButtonTS54.Text = "下側"
        Me.ButtonTS54.UseVisualStyleBackColor = True
        '
        'ButtonTS53
        '
        Me.ButtonTS53.Location = New System.Drawing.Point(60, 150)
        Me.ButtonTS53.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS53.Name = "ButtonTS53"
        Me.ButtonTS53.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS53.TabIndex = 37
        Me.ButtonTS53.Tag = "53"
        Me.ButtonTS53.Text = "上側"
        Me.ButtonTS53.UseVisualStyleBackColor = True
        '
        'ButtonTS80
        '
        Me.ButtonTS80.Location = New System.Drawing.Point(616, 109)
        Me.ButtonTS80.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS80.Name = "ButtonTS80"
        Me.ButtonTS80.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS80.TabIndex = 36
        Me.ButtonTS80.Tag = "80"
        Me.ButtonTS80.Text = "下側"
        Me.ButtonTS80.UseVisualStyleBackColor = True
        '
        'ButtonTS79
        '
        Me.ButtonTS79.Location = New System.Drawing.Point(616, 80)
        Me.ButtonTS79.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS79.Name = "ButtonTS79"
        Me.ButtonTS79.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS79.TabIndex = 35
        Me.ButtonTS79.Tag = "79"
        Me.ButtonTS79.Text = "上側"
        Me.ButtonTS79.UseVisualStyleBackColor = True
        '
        'ButtonTS76
        '
        Me.ButtonTS76.Location = New System.Drawing.Point(536, 109)
        Me.ButtonTS76.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS76.Name = "ButtonTS76"
        Me.ButtonTS76.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS76.TabIndex = 34
        Me.ButtonTS76.Tag = "76"
        Me.ButtonTS76.Text = "下側"
        Me.ButtonTS76.UseVisualStyleBackColor = True
        '
        'ButtonTS75
        '
        Me.ButtonTS75.Location = New System.Drawing.Point(536, 80)
        Me.ButtonTS75.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS75.Name = "ButtonTS75"
        Me.ButtonTS75.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS75.TabIndex = 33
        Me.ButtonTS75.Tag = "75"
        Me.ButtonTS75.Text = "上側"
        Me.ButtonTS75.UseVisualStyleBackColor = True
        '
        'ButtonTS72
        '
        Me.ButtonTS72.Location = New System.Drawing.Point(456, 109)
        Me.ButtonTS72.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS72.Name = "ButtonTS72"
        Me.ButtonTS72.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS72.TabIndex = 32
        Me.ButtonTS72.Tag = "72"
        Me.ButtonTS72.Text = "下側"
        Me.ButtonTS72.UseVisualStyleBackColor = True
        '
        'ButtonTS71
        '
        Me.ButtonTS71.Location = New System.Drawing.Point(456, 80)
        Me.ButtonTS71.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS71.Name = "ButtonTS71"
        Me.ButtonTS71.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS71.TabIndex = 31
        Me.ButtonTS71.Tag = "71"
        Me.ButtonTS71.Text = "上側"
        Me.ButtonTS71.UseVisualStyleBackColor = True
        '
        'ButtonTS68
        '
        Me.ButtonTS68.Location = New System.Drawing.Point(376, 109)
        Me.ButtonTS68.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS68.Name = "ButtonTS68"
        Me.ButtonTS68.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS68.TabIndex = 30
        Me.ButtonTS68.Tag = "68"
        Me.ButtonTS68.Text = "下側"
        Me.ButtonTS68.UseVisualStyleBackColor = True
        '
        'ButtonTS67
        '
        Me.ButtonTS67.Location = New System.Drawing.Point(376, 80)
        Me.ButtonTS67.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS67.Name = "ButtonTS67"
        Me.ButtonTS67.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS67.TabIndex = 29
        Me.ButtonTS67.Tag = "67"
        Me.ButtonTS67.Text = "上側"
        Me.ButtonTS67.UseVisualStyleBackColor = True
        '
        'ButtonTS64
        '
        Me.ButtonTS64.Location = New System.Drawing.Point(300, 109)
        Me.ButtonTS64.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS64.Name = "ButtonTS64"
        Me.ButtonTS64.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS64.TabIndex = 28
        Me.ButtonTS64.Tag = "64"
        Me.ButtonTS64.Text = "下側"
        Me.ButtonTS64.UseVisualStyleBackColor = True
        '
        'ButtonTS63
        '
        Me.ButtonTS63.Location = New System.Drawing.Point(300, 80)
        Me.ButtonTS63.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS63.Name = "ButtonTS63"
        Me.ButtonTS63.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS63.TabIndex = 27
        Me.ButtonTS63.Tag = "63"
        Me.ButtonTS63.Text = "上側"
        Me.ButtonTS63.UseVisualStyleBackColor = True
        '
        'ButtonTS60
        '
        Me.ButtonTS60.Location = New System.Drawing.Point(220, 109)
        Me.ButtonTS60.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS60.Name = "ButtonTS60"
        Me.ButtonTS60.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS60.TabIndex = 26
        Me.ButtonTS60.Tag = "60"
        Me.ButtonTS60.Text = "下側"
        Me.ButtonTS60.UseVisualStyleBackColor = True
        '
        'ButtonTS59
        '
        Me.ButtonTS59.Location = New System.Drawing.Point(220, 80)
        Me.ButtonTS59.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS59.Name = "ButtonTS59"
        Me.ButtonTS59.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS59.TabIndex = 25
        Me.ButtonTS59.Tag = "59"
        Me.ButtonTS59.Text = "上側"
        Me.ButtonTS59.UseVisualStyleBackColor = True
        '
        'ButtonTS56
        '
        Me.ButtonTS56.Location = New System.Drawing.Point(140, 109)
        Me.ButtonTS56.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS56.Name = "ButtonTS56"
        Me.ButtonTS56.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS56.TabIndex = 24
        Me.ButtonTS56.Tag = "56"
        Me.ButtonTS56.Text = "下側"
        Me.ButtonTS56.UseVisualStyleBackColor = True
        '
        'ButtonTS55
        '
        Me.ButtonTS55.Location = New System.Drawing.Point(140, 80)
        Me.ButtonTS55.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS55.Name = "ButtonTS55"
        Me.ButtonTS55.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS55.TabIndex = 23
        Me.ButtonTS55.Tag = "55"
        Me.ButtonTS55.Text = "上側"
        Me.ButtonTS55.UseVisualStyleBackColor = True
        '
        'Label474
        '
        Me.Label474.Location = New System.Drawing.Point(8, 90)
        Me.Label474.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(49, 32)
        Me.Label474.TabIndex = 22
        Me.Label474.Text = "法直方向"
        '
        'ButtonTS52
        '
        Me.ButtonTS52.Location = New System.Drawing.Point(60, 109)
        Me.ButtonTS52.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS52.Name = "ButtonTS52"
        Me.ButtonTS52.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS52.TabIndex = 21
        Me.ButtonTS52.Tag = "52"
        Me.ButtonTS52.Text = "下側"
        Me.ButtonTS52.UseVisualStyleBackColor = True
        '
        'ButtonTS51
        '
        Me.ButtonTS51.Location = New System.Drawing.Point(60, 80)
        Me.ButtonTS51.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS51.Name = "ButtonTS51"
        Me.ButtonTS51.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS51.TabIndex = 20
        Me.ButtonTS51.Tag = "51"
        Me.ButtonTS51.Text = "上側"
        Me.ButtonTS51.UseVisualStyleBackColor = True
        '
        'LblTS7
        '
        Me.LblTS7.AutoSize = True
        Me.LblTS7.Location = New System.Drawing.Point(628, 48)
        Me.LblTS7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS7.Name = "LblTS7"
        Me.LblTS7.Size = New System.Drawing.Size(32, 15)
        Me.LblTS7.TabIndex = 17
        Me.LblTS7.Text = "H室"
        '
        'LblTS6
        '
        Me.LblTS6.AutoSize = True
        Me.LblTS6.Location = New System.Drawing.Point(545, 48)
        Me.LblTS6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS6.Name = "LblTS6"
        Me.LblTS6.Size = New System.Drawing.Size(32, 15)
        Me.LblTS6.TabIndex = 14
        Me.LblTS6.Text = "G室"
        '
        'LblTS5
        '
        Me.LblTS5.AutoSize = True
        Me.LblTS5.Location = New System.Drawing.Point(468, 48)
        Me.LblTS5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS5.Name = "LblTS5"
        Me.LblTS5.Size = New System.Drawing.Size(30, 15)
        Me.LblTS5.TabIndex = 12
        Me.LblTS5.Text = "F室"
        '
        'LblTS4
        '
        Me.LblTS4.AutoSize = True
        Me.LblTS4.Location = New System.Drawing.Point(388, 48)
        Me.LblTS4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS4.Name = "LblTS4"
        Me.LblTS4.Size = New System.Drawing.Size(30, 15)
        Me.LblTS4.TabIndex = 10
        Me.LblTS4.Text = "E室"
        '
        'LblTS3
        '
        Me.LblTS3.AutoSize = True
        Me.LblTS3.Location = New System.Drawing.Point(309, 48)
        Me.LblTS3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS3.Name = "LblTS3"
        Me.LblTS3.Size = New System.Drawing.Size(32, 15)
        Me.LblTS3.TabIndex = 8
        Me.LblTS3.Text = "D室"
        '
        'LblTS2
        '
        Me.LblTS2.AutoSize = True
        Me.LblTS2.Location = New System.Drawing.Point(231, 48)
        Me.LblTS2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS2.Name = "LblTS2"
        Me.LblTS2.Size = New System.Drawing.Size(32, 15)
        Me.LblTS2.TabIndex = 6
        Me.LblTS2.Text = "C室"
        '
        'LblTS1
        '
        Me.LblTS1.AutoSize = True
        Me.LblTS1.Location = New System.Drawing.Point(152, 48)
        Me.LblTS1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS1.Name = "LblTS1"
        Me.LblTS1.Size = New System.Drawing.Size(32, 15)
        Me.LblTS1.TabIndex = 3
        Me.LblTS1.Text = "B室"
        '
        'LblTS0
        '
        Me.LblTS0.AutoSize = True
        Me.LblTS0.Location = New System.Drawing.Point(71, 48)
        Me.LblTS0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTS0.Name = "LblTS0"
        Me.LblTS0.Size = New System.Drawing.Size(31, 15)
        Me.LblTS0.TabIndex = 0
        Me.LblTS0.Text = "A室"
        '
        'TabPage配筋3
        '
        Me.TabPage配筋3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage配筋3.Controls.Add(Me.GroupBox108)
        Me.TabPage配筋3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage配筋3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage配筋3.Name = "TabPage配筋3"
        Me.TabPage配筋3.Size = New System.Drawing.Size(222, 36)
        Me.TabPage配筋3.TabIndex = 2
        Me.TabPage配筋3.Text = "配筋編集(3)"
        '
        'GroupBox108
        '
        Me.GroupBox108.Controls.Add(Me.Button23)
        Me.GroupBox108.Controls.Add(Me.Button22)
        Me.GroupBox108.Controls.Add(Me.Button21)
        Me.GroupBox108.Controls.Add(Me.Button20)
        Me.GroupBox108.Controls.Add(Me.Button19)
        Me.GroupBox108.Location = New System.Drawing.Point(19, 19)
        Me.GroupBox108.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox108.Name = "GroupBox108"
        Me.GroupBox108.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox108.Size = New System.Drawing.Size(444, 291)
        Me.GroupBox108.TabIndex = 22
        Me.GroupBox108.TabStop = False
        Me.GroupBox108.Text = "スリット部"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(36, 226)
        Me.Button23.Margin = New System.Windows.Forms.Padding(4)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(101, 28)
        Me.Button23.TabIndex = 25
        Me.Button23.Tag = "51"
        Me.Button23.Text = "下部梁"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(36, 180)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(101, 28)
        Me.Button22.TabIndex = 24
        Me.Button22.Tag = "51"
        Me.Button22.Text = "上部梁"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(36, 131)
        Me.Button21.Margin = New System.Windows.Forms.Padding(4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(101, 28)
        Me.Button21.TabIndex = 23
        Me.Button21.Tag = "51"
        Me.Button21.Text = "側壁スリット"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(36, 88)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(101, 28)
        Me.Button20.TabIndex = 22
        Me.Button20.Tag = "51"
        Me.Button20.Text = "隔壁スリット"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(36, 44)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(101, 28)
        Me.Button19.TabIndex = 21
        Me.Button19.Tag = "51"
        Me.Button19.Text = "スリット柱"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TabControl疲労
        '
        Me.TabControl疲労.Controls.Add(Me.TabPage最大波高)
        Me.TabControl疲労.Controls.Add(Me.TabPage疲労標準方向)
        Me.TabControl疲労.Controls.Add(Me.TabPage疲労堤頭方向)
        Me.TabControl疲労.Location = New System.Drawing.Point(1164, 544)
        Me.TabControl疲労.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl疲労.Name = "TabControl疲労"
        Me.TabControl疲労.SelectedIndex = 0
        Me.TabControl疲労.Size = New System.Drawing.Size(276, 72)
        Me.TabControl疲労.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl疲労.TabIndex = 24
        '
        'TabPage最大波高
        '
        Me.TabPage最大波高.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage最大波高.Controls.Add(Me.GroupBox56)
        Me.TabPage最大波高.Controls.Add(Me.GroupBox97)
        Me.TabPage最大波高.Controls.Add(Me.Button6)
        Me.TabPage最大波高.Controls.Add(Me.Label539)
        Me.TabPage最大波高.Location = New System.Drawing.Point(4, 25)
        Me.TabPage最大波高.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage最大波高.Name = "TabPage最大波高"
        Me.TabPage最大波高.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage最大波高.Size = New System.Drawing.Size(268, 43)
        Me.TabPage最大波高.TabIndex = 0
        Me.TabPage最大波高.Text = "疲労破壊"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.Label676)
        Me.GroupBox56.Controls.Add(Me.Radio疲労Sw2)
        Me.GroupBox56.Controls.Add(Me.Radio疲労Sw1)
        Me.GroupBox56.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox56.Size = New System.Drawing.Size(464, 95)
        Me.GroupBox56.TabIndex = 0
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "疲労破壊に使用する外力"
        '
        'Label676
        '
        Me.Label676.AutoSize = True
        Me.Label676.ForeColor = System.Drawing.Color.Blue
        Me.Label676.Location = New System.Drawing.Point(259, 29)
        Me.Label676.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(129, 15)
        Me.Label676.TabIndex = 2
        Me.Label676.Text = "※通常使用しません"
        '
        'Radio疲労Sw2
        '
        Me.Radio疲労Sw2.AutoSize = True
        Me.Radio疲労Sw2.Location = New System.Drawing.Point(25, 54)
        Me.Radio疲労Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio疲労Sw2.Name = "Radio疲労Sw2"
        Me.Radio疲労Sw2.Size = New System.Drawing.Size(274, 19)
        Me.Radio疲労Sw2.TabIndex = 1
        Me.Radio疲労Sw2.TabStop = True
        Me.Radio疲労Sw2.Text = "疲労破壊タブ(現タブ)の入力値を使用する"
        Me.Radio疲労Sw2.UseVisualStyleBackColor = True
        '
        'Radio疲労Sw1
        '
        Me.Radio疲労Sw1.AutoSize = True
        Me.Radio疲労Sw1.Location = New System.Drawing.Point(25, 26)
        Me.Radio疲労Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio疲労Sw1.Name = "Radio疲労Sw1"
        Me.Radio疲労Sw1.Size = New System.Drawing.Size(207, 19)
        Me.Radio疲労Sw1.TabIndex = 0
        Me.Radio疲労Sw1.TabStop = True
        Me.Radio疲労Sw1.Text = "使用性の設計荷重を使用する"
        Me.Radio疲労Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.Label558)
        Me.GroupBox97.Controls.Add(Me.Label552)
        Me.GroupBox97.Controls.Add(Me.Label550)
        Me.GroupBox97.Controls.Add(Me.txtHiItem積F3)
        Me.GroupBox97.Controls.Add(Me.txtHiItem積F2)
        Me.GroupBox97.Controls.Add(Me.txtHiItem積F1)
        Me.GroupBox97.Controls.Add(Me.Label555)
        Me.GroupBox97.Controls.Add(Me.txtHiItem積F0)
        Me.GroupBox97.Controls.Add(Me.Label556)
        Me.GroupBox97.Controls.Add(Me.Label557)
        Me.GroupBox97.Controls.Add(Me.txtHiItem積K)
        Me.GroupBox97.Location = New System.Drawing.Point(15, 199)
        Me.GroupBox97.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox97.Size = New System.Drawing.Size(457, 159)
        Me.GroupBox97.TabIndex = 11
        Me.GroupBox97.TabStop = False
        Me.GroupBox97.Text = "積載荷重(kN/m2)"
        '
        'Label558
        '
        Me.Label558.AutoSize = True
        Me.Label558.Location = New System.Drawing.Point(300, 102)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(67, 15)
        Me.Label558.TabIndex = 26
        Me.Label558.Text = "港内先端"
        '
        'Label552
        '
        Me.Label552.AutoSize = True
        Me.Label552.Location = New System.Drawing.Point(221, 102)
        Me.Label552.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label552.Name = "Label552"
        Me.Label552.Size = New System.Drawing.Size(67, 15)
        Me.Label552.TabIndex = 25
        Me.Label552.Text = "港内付根"
        '
        'Label550
        '
        Me.Label550.AutoSize = True
        Me.Label550.Location = New System.Drawing.Point(144, 101)
        Me.Label550.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(67, 15)
        Me.Label550.TabIndex = 24
        Me.Label550.Text = "港外付根"
        '
        'txtHiItem積F3
        '
        Me.txtHiItem積F3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiItem積F3.Location = New System.Drawing.Point(300, 120)
        Me.txtHiItem積F3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHiItem積F3.Name = "txtHiItem積F3"
        Me.txtHiItem積F3.Size = New System.Drawing.Size(68, 22)
        Me.txtHiItem積F3.TabIndex = 23
        '
        'txtHiItem積F2
        '
        Me.txtHiItem積F2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiItem積F2.Location = New System.Drawing.Point(223, 120)
        Me.txtHiItem積F2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHiItem積F2.Name = "txtHiItem積F2"
        Me.txtHiItem積F2.Size = New System.Drawing.Size(68, 22)
        Me.txtHiItem積F2.TabIndex = 22
        '
        'txtHiItem積F1
        '
        Me.txtHiItem積F1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiItem積F1.Location = New System.Drawing.Point(145, 120)
        Me.txtHiItem積F1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHiItem積F1.Name = "txtHiItem積F1"
        Me.txtHiItem積F1.Size = New System.Drawing.Size(68, 22)
        Me.txtHiItem積F1.TabIndex = 18
        '
        'Label555
        '
        Me.Label555.AutoSize = True
        Me.Label555.Location = New System.Drawing.Point(8, 24)
        Me.Label555.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label555.Name = "Label555"
        Me.Label555.Size = New System.Drawing.Size(37, 15)
        Me.Label555.TabIndex = 15
        Me.Label555.Text = "隔室"
        '
        'txtHiItem積F0
        '
        Me.txtHiItem積F0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiItem積F0.Location = New System.Drawing.Point(68, 120)
        Me.txtHiItem積F0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHiItem積F0.Name = "txtHiItem積F0"
        Me.txtHiItem積F0.Size = New System.Drawing.Size(68, 22)
        Me.txtHiItem積F0.TabIndex = 14
        '
        'Label556
        '
        Me.Label556.AutoSize = True
        Me.Label556.Location = New System.Drawing.Point(65, 101)
        Me.Label556.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(67, 15)
        Me.Label556.TabIndex = 12
        Me.Label556.Text = "港外先端"
        '
        'Label557
        '
        Me.Label557.AutoSize = True
        Me.Label557.Location = New System.Drawing.Point(8, 76)
        Me.Label557.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(64, 15)
        Me.Label557.TabIndex = 11
        Me.Label557.Text = "フーチング"
        '
        'txtHiItem積K
        '
        Me.txtHiItem積K.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiItem積K.Location = New System.Drawing.Point(68, 44)
        Me.txtHiItem積K.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHiItem積K.Name = "txtHiItem積K"
        Me.txtHiItem積K.Size = New System.Drawing.Size(68, 22)
        Me.txtHiItem積K.TabIndex = 10
        Me.txtHiItem積K.Text = "9999.999"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(216, 154)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 29)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "詳細"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label539
        '
        Me.Label539.AutoSize = True
        Me.Label539.Location = New System.Drawing.Point(31, 160)
        Me.Label539.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(94, 15)
        Me.Label539.TabIndex = 1
        Me.Label539.Text = "検討点の設定"
        '
        'TabPage疲労標準方向
        '
        Me.TabPage疲労標準方向.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage疲労標準方向.Controls.Add(Me.Btn各波高スリット)
        Me.TabPage疲労標準方向.Controls.Add(Me.GroupBox104)
        Me.TabPage疲労標準方向.Controls.Add(Me.Btn各波高標準)
        Me.TabPage疲労標準方向.Location = New System.Drawing.Point(4, 25)
        Me.TabPage疲労標準方向.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage疲労標準方向.Name = "TabPage疲労標準方向"
        Me.TabPage疲労標準方向.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage疲労標準方向.Size = New System.Drawing.Size(268, 43)
        Me.TabPage疲労標準方向.TabIndex = 1
        Me.TabPage疲労標準方向.Text = "標準方向"
        '
        'Btn各波高スリット
        '
        Me.Btn各波高スリット.Location = New System.Drawing.Point(267, 458)
        Me.Btn各波高スリット.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn各波高スリット.Name = "Btn各波高スリット"
        Me.Btn各波高スリット.Size = New System.Drawing.Size(336, 59)
        Me.Btn各波高スリット.TabIndex = 29
        Me.Btn各波高スリット.Tag = "2"
        Me.Btn各波高スリット.Text = "最大波高除く各波高－スリット部※非表示"
        Me.Btn各波高スリット.UseVisualStyleBackColor = True
        Me.Btn各波高スリット.Visible = False
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.Label540)
        Me.GroupBox104.Controls.Add(Me.GroupBox95)
        Me.GroupBox104.Controls.Add(Me.txtN0)
        Me.GroupBox104.Controls.Add(Me.txtMWL0)
        Me.GroupBox104.Controls.Add(Me.txtHDMax0)
        Me.GroupBox104.Controls.Add(Me.Label541)
        Me.GroupBox104.Controls.Add(Me.GroupBox96)
        Me.GroupBox104.Controls.Add(Me.Label542)
        Me.GroupBox104.Controls.Add(Me.GroupBox103)
        Me.GroupBox104.Location = New System.Drawing.Point(11, 9)
        Me.GroupBox104.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox104.Size = New System.Drawing.Size(995, 442)
        Me.GroupBox104.TabIndex = 28
        Me.GroupBox104.TabStop = False
        Me.GroupBox104.Text = "最大波高"
        '
        'Label540
        '
        Me.Label540.AutoSize = True
        Me.Label540.Location = New System.Drawing.Point(17, 32)
        Me.Label540.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(160, 15)
        Me.Label540.TabIndex = 3
        Me.Label540.Text = "疲労破壊の設計潮位(m)"
        '
        'GroupBox95
        '
        Me.GroupBox95.Controls.Add(Me.Label548)
        Me.GroupBox95.Controls.Add(Me.txtHHanHabaS0)
        Me.GroupBox95.Controls.Add(Me.txtHHanHabaT0)
        Me.GroupBox95.Controls.Add(Me.txtHHanHabaY0)
        Me.GroupBox95.Controls.Add(Me.Label547)
        Me.GroupBox95.Controls.Add(Me.txtHHanNaiS0)
        Me.GroupBox95.Controls.Add(Me.txtHHanNaiT0)
        Me.GroupBox95.Controls.Add(Me.txtHHanNaiY0)
        Me.GroupBox95.Controls.Add(Me.Label546)
        Me.GroupBox95.Controls.Add(Me.txtHHanGaiS0)
        Me.GroupBox95.Controls.Add(Me.txtHHanGaiT0)
        Me.GroupBox95.Controls.Add(Me.Label543)
        Me.GroupBox95.Controls.Add(Me.Label544)
        Me.GroupBox95.Controls.Add(Me.txtHHanGaiY0)
        Me.GroupBox95.Controls.Add(Me.Label545)
        Me.GroupBox95.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox95.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox95.Size = New System.Drawing.Size(335, 138)
        Me.GroupBox95.TabIndex = 9
        Me.GroupBox95.TabStop = False
        Me.GroupBox95.Text = "底版反力(kN/m2)"
        '
        'Label548
        '
        Me.Label548.AutoSize = True
        Me.Label548.Location = New System.Drawing.Point(229, 24)
        Me.Label548.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(43, 15)
        Me.Label548.TabIndex = 23
        Me.Label548.Text = "幅(m)"
        '
        'txtHHanHabaS0
        '
        Me.txtHHanHabaS0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanHabaS0.Location = New System.Drawing.Point(223, 101)
        Me.txtHHanHabaS0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanHabaS0.Name = "txtHHanHabaS0"
        Me.txtHHanHabaS0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanHabaS0.TabIndex = 22
        '
        'txtHHanHabaT0
        '
        Me.txtHHanHabaT0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanHabaT0.Location = New System.Drawing.Point(223, 72)
        Me.txtHHanHabaT0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanHabaT0.Name = "txtHHanHabaT0"
        Me.txtHHanHabaT0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanHabaT0.TabIndex = 21
        '
        'txtHHanHabaY0
        '
        Me.txtHHanHabaY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanHabaY0.Location = New System.Drawing.Point(223, 44)
        Me.txtHHanHabaY0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanHabaY0.Name = "txtHHanHabaY0"
        Me.txtHHanHabaY0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanHabaY0.TabIndex = 20
        Me.txtHHanHabaY0.Text = "9999.999"
        '
        'Label547
        '
        Me.Label547.AutoSize = True
        Me.Label547.Location = New System.Drawing.Point(152, 24)
        Me.Label547.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(52, 15)
        Me.Label547.TabIndex = 19
        Me.Label547.Text = "港内側"
        '
        'txtHHanNaiS0
        '
        Me.txtHHanNaiS0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanNaiS0.Location = New System.Drawing.Point(145, 101)
        Me.txtHHanNaiS0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanNaiS0.Name = "txtHHanNaiS0"
        Me.txtHHanNaiS0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanNaiS0.TabIndex = 18
        '
        'txtHHanNaiT0
        '
        Me.txtHHanNaiT0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanNaiT0.Location = New System.Drawing.Point(145, 72)
        Me.txtHHanNaiT0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanNaiT0.Name = "txtHHanNaiT0"
        Me.txtHHanNaiT0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanNaiT0.TabIndex = 17
        '
        'txtHHanNaiY0
        '
        Me.txtHHanNaiY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanNaiY0.Location = New System.Drawing.Point(145, 44)
        Me.txtHHanNaiY0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanNaiY0.Name = "txtHHanNaiY0"
        Me.txtHHanNaiY0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanNaiY0.TabIndex = 16
        Me.txtHHanNaiY0.Text = "9999.999"
        '
        'Label546
        '
        Me.Label546.AutoSize = True
        Me.Label546.Location = New System.Drawing.Point(75, 24)
        Me.Label546.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(52, 15)
        Me.Label546.TabIndex = 15
        Me.Label546.Text = "港外側"
        '
        'txtHHanGaiS0
        '
        Me.txtHHanGaiS0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanGaiS0.Location = New System.Drawing.Point(68, 101)
        Me.txtHHanGaiS0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanGaiS0.Name = "txtHHanGaiS0"
        Me.txtHHanGaiS0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanGaiS0.TabIndex = 14
        '
        'txtHHanGaiT0
        '
        Me.txtHHanGaiT0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanGaiT0.Location = New System.Drawing.Point(68, 72)
        Me.txtHHanGaiT0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanGaiT0.Name = "txtHHanGaiT0"
        Me.txtHHanGaiT0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanGaiT0.TabIndex = 13
        '
        'Label543
        '
        Me.Label543.AutoSize = True
        Me.Label543.Location = New System.Drawing.Point(8, 106)
        Me.Label543.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(52, 15)
        Me.Label543.TabIndex = 12
        Me.Label543.Text = "静穏時"
        '
        'Label544
        '
        Me.Label544.AutoSize = True
        Me.Label544.Location = New System.Drawing.Point(8, 76)
        Me.Label544.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(49, 15)
        Me.Label544.TabIndex = 11
        Me.Label544.Text = "波の谷"
        '
        'txtHHanGaiY0
        '
        Me.txtHHanGaiY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanGaiY0.Location = New System.Drawing.Point(68, 44)
        Me.txtHHanGaiY0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanGaiY0.Name = "txtHHanGaiY0"
        Me.txtHHanGaiY0.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanGaiY0.TabIndex = 10
        Me.txtHHanGaiY0.Text = "9999.999"
        '
        'Label545
        '
        Me.Label545.AutoSize = True
        Me.Label545.Location = New System.Drawing.Point(8, 48)
        Me.Label545.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(49, 15)
        Me.Label545.TabIndex = 9
        Me.Label545.Text = "波の山"
        '
        'txtN0
        '
        Me.txtN0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN0.Location = New System.Drawing.Point(203, 85)
        Me.txtN0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtN0.Name = "txtN0"
        Me.txtN0.Size = New System.Drawing.Size(104, 22)
        Me.txtN0.TabIndex = 8
        '
        'txtMWL0
        '
        Me.txtMWL0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMWL0.Location = New System.Drawing.Point(203, 29)
        Me.txtMWL0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMWL0.Name = "txtMWL0"
        Me.txtMWL0.Size = New System.Drawing.Size(104, 22)
        Me.txtMWL0.TabIndex = 4
        '
        'txtHDMax0
        '
        Me.txtHDMax0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHDMax0.Location = New System.Drawing.Point(203, 58)
        Me.txtHDMax0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHDMax0.Name = "txtHDMax0"
        Me.txtHDMax0.Size = New System.Drawing.Size(104, 22)
        Me.txtHDMax0.TabIndex = 7
        '
        'Label541
        '
        Me.Label541.AutoSize = True
        Me.Label541.Location = New System.Drawing.Point(17, 61)
        Me.Label541.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(78, 15)
        Me.Label541.TabIndex = 5
        Me.Label541.Text = "HD最大(m)"
        '
        'GroupBox96
        '
        Me.GroupBox96.Controls.Add(Me.Label746)
        Me.GroupBox96.Controls.Add(Me.txtHTYo2_0)
        Me.GroupBox96.Controls.Add(Me.txtHYYo2_0)
        Me.GroupBox96.Controls.Add(Me.Label549)
        Me.GroupBox96.Controls.Add(Me.Label551)
        Me.GroupBox96.Controls.Add(Me.txtHTYo_0)
        Me.GroupBox96.Controls.Add(Me.Label553)
        Me.GroupBox96.Controls.Add(Me.txtHYYo_0)
        Me.GroupBox96.Controls.Add(Me.Label554)
        Me.GroupBox96.Location = New System.Drawing.Point(7, 282)
        Me.GroupBox96.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox96.Size = New System.Drawing.Size(335, 138)
        Me.GroupBox96.TabIndex = 10
        Me.GroupBox96.TabStop = False
        Me.GroupBox96.Text = "揚圧力(kN/m2)"
        '
        'Label746
        '
        Me.Label746.AutoSize = True
        Me.Label746.Location = New System.Drawing.Point(152, 24)
        Me.Label746.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label746.Name = "Label746"
        Me.Label746.Size = New System.Drawing.Size(52, 15)
        Me.Label746.TabIndex = 19
        Me.Label746.Text = "港内側"
        '
        'txtHTYo2_0
        '
        Me.txtHTYo2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHTYo2_0.Location = New System.Drawing.Point(145, 72)
        Me.txtHTYo2_0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHTYo2_0.Name = "txtHTYo2_0"
        Me.txtHTYo2_0.Size = New System.Drawing.Size(68, 22)
        Me.txtHTYo2_0.TabIndex = 3
        '
        'txtHYYo2_0
        '
        Me.txtHYYo2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHYYo2_0.Location = New System.Drawing.Point(145, 44)
        Me.txtHYYo2_0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHYYo2_0.Name = "txtHYYo2_0"
        Me.txtHYYo2_0.Size = New System.Drawing.Size(68, 22)
        Me.txtHYYo2_0.TabIndex = 1
        Me.txtHYYo2_0.Text = "9999.999"
        '
        'Label549
        '
        Me.Label549.AutoSize = True
        Me.Label549.ForeColor = System.Drawing.Color.Blue
        Me.Label549.Location = New System.Drawing.Point(23, 106)
        Me.Label549.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(214, 15)
        Me.Label549.TabIndex = 16
        Me.Label549.Text = "※上向き荷重 ＋、下向き荷重 －"
        '
        'Label551
        '
        Me.Label551.AutoSize = True
        Me.Label551.Location = New System.Drawing.Point(75, 24)
        Me.Label551.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label551.Name = "Label551"
        Me.Label551.Size = New System.Drawing.Size(52, 15)
        Me.Label551.TabIndex = 15
        Me.Label551.Text = "港外側"
        '
        'txtHTYo_0
        '
        Me.txtHTYo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHTYo_0.Location = New System.Drawing.Point(68, 72)
        Me.txtHTYo_0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHTYo_0.Name = "txtHTYo_0"
        Me.txtHTYo_0.Size = New System.Drawing.Size(68, 22)
        Me.txtHTYo_0.TabIndex = 2
        '
        'Label553
        '
        Me.Label553.AutoSize = True
        Me.Label553.Location = New System.Drawing.Point(8, 76)
        Me.Label553.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label553.Name = "Label553"
        Me.Label553.Size = New System.Drawing.Size(49, 15)
        Me.Label553.TabIndex = 11
        Me.Label553.Text = "波の谷"
        '
        'txtHYYo_0
        '
        Me.txtHYYo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHYYo_0.Location = New System.Drawing.Point(68, 44)
        Me.txtHYYo_0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHYYo_0.Name = "txtHYYo_0"
        Me.txtHYYo_0.Size = New System.Drawing.Size(68, 22)
        Me.txtHYYo_0.TabIndex = 0
        Me.txtHYYo_0.Text = "9999.999"
        '
        'Label554
        '
        Me.Label554.AutoSize = True
        Me.Label554.Location = New System.Drawing.Point(8, 48)
        Me.Label554.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label554.Name = "Label554"
        Me.Label554.Size = New System.Drawing.Size(49, 15)
        Me.Label554.TabIndex = 9
        Me.Label554.Text = "波の山"
        '
        'Label542
        '
        Me.Label542.AutoSize = True
        Me.Label542.Location = New System.Drawing.Point(17, 89)
        Me.Label542.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(110, 15)
        Me.Label542.TabIndex = 6
        Me.Label542.Text = "n(単位：1000回)"
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.Panel19)
        Me.GroupBox103.Controls.Add(Me.Panel20)

    End Sub


End Class
