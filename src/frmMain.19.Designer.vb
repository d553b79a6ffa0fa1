Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox103.Controls.Add(Me.Panel21)
        Me.GroupBox103.Controls.Add(Me.AeC_GRID2)
        Me.GroupBox103.Controls.Add(Me.RadioHirouHaryokuHyoujyunSlitHiki)
        Me.GroupBox103.Controls.Add(Me.RadioHirouHaryokuHyoujyunSlitOshi)
        Me.GroupBox103.Controls.Add(Me.RadioHirouHaryokuHyoujyunMae)
        Me.GroupBox103.Controls.Add(Me.PictureBox8)
        Me.GroupBox103.Location = New System.Drawing.Point(351, 44)
        Me.GroupBox103.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox103.Size = New System.Drawing.Size(599, 376)
        Me.GroupBox103.TabIndex = 27
        Me.GroupBox103.TabStop = False
        Me.GroupBox103.Text = "波圧強度詳細"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label436)
        Me.Panel19.Controls.Add(Me.Label438)
        Me.Panel19.Location = New System.Drawing.Point(121, 82)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(66, 52)
        Me.Panel19.TabIndex = 265
        '
        'Label438
        '
        Me.Label438.AutoSize = True
        Me.Label438.Location = New System.Drawing.Point(5, 4)
        Me.Label438.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(52, 15)
        Me.Label438.TabIndex = 12
        Me.Label438.Text = "作用力"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label440)
        Me.Panel20.Location = New System.Drawing.Point(4, 82)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(54, 52)
        Me.Panel20.TabIndex = 264
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(3, 4)
        Me.Label440.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(25, 15)
        Me.Label440.TabIndex = 12
        Me.Label440.Text = "No"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label442)
        Me.Panel21.Controls.Add(Me.Label447)
        Me.Panel21.Location = New System.Drawing.Point(56, 82)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(66, 52)
        Me.Panel21.TabIndex = 263
        '
        'Label442
        '
        Me.Label442.AutoSize = True
        Me.Label442.Location = New System.Drawing.Point(19, 28)
        Me.Label442.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(28, 15)
        Me.Label442.TabIndex = 13
        Me.Label442.Text = "(m)"
        '
        'Label447
        '
        Me.Label447.AutoSize = True
        Me.Label447.Location = New System.Drawing.Point(12, 4)
        Me.Label447.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(37, 15)
        Me.Label447.TabIndex = 12
        Me.Label447.Text = "位置"
        '
        'RadioHirouHaryokuHyoujyunSlitHiki
        '
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Location = New System.Drawing.Point(288, 24)
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Name = "RadioHirouHaryokuHyoujyunSlitHiki"
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Size = New System.Drawing.Size(132, 36)
        Me.RadioHirouHaryokuHyoujyunSlitHiki.TabIndex = 58
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Tag = "2"
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Text = "スリット 引き波時"
        Me.RadioHirouHaryokuHyoujyunSlitHiki.UseVisualStyleBackColor = True
        Me.RadioHirouHaryokuHyoujyunSlitHiki.Visible = False
        '
        'RadioHirouHaryokuHyoujyunSlitOshi
        '
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Location = New System.Drawing.Point(148, 24)
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Name = "RadioHirouHaryokuHyoujyunSlitOshi"
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Size = New System.Drawing.Size(132, 36)
        Me.RadioHirouHaryokuHyoujyunSlitOshi.TabIndex = 57
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Tag = "1"
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Text = "スリット 押し波時"
        Me.RadioHirouHaryokuHyoujyunSlitOshi.UseVisualStyleBackColor = True
        Me.RadioHirouHaryokuHyoujyunSlitOshi.Visible = False
        '
        'RadioHirouHaryokuHyoujyunMae
        '
        Me.RadioHirouHaryokuHyoujyunMae.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHirouHaryokuHyoujyunMae.Checked = True
        Me.RadioHirouHaryokuHyoujyunMae.Location = New System.Drawing.Point(8, 24)
        Me.RadioHirouHaryokuHyoujyunMae.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHirouHaryokuHyoujyunMae.Name = "RadioHirouHaryokuHyoujyunMae"
        Me.RadioHirouHaryokuHyoujyunMae.Size = New System.Drawing.Size(132, 36)
        Me.RadioHirouHaryokuHyoujyunMae.TabIndex = 56
        Me.RadioHirouHaryokuHyoujyunMae.TabStop = True
        Me.RadioHirouHaryokuHyoujyunMae.Tag = "0"
        Me.RadioHirouHaryokuHyoujyunMae.Text = "前壁 波の山"
        Me.RadioHirouHaryokuHyoujyunMae.UseVisualStyleBackColor = True
        Me.RadioHirouHaryokuHyoujyunMae.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(203, 108)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(384, 250)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 54
        Me.PictureBox8.TabStop = False
        '
        'Btn各波高標準
        '
        Me.Btn各波高標準.Location = New System.Drawing.Point(8, 458)
        Me.Btn各波高標準.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn各波高標準.Name = "Btn各波高標準"
        Me.Btn各波高標準.Size = New System.Drawing.Size(251, 59)
        Me.Btn各波高標準.TabIndex = 13
        Me.Btn各波高標準.Tag = "0"
        Me.Btn各波高標準.Text = "最大波高除く各波高"
        Me.Btn各波高標準.UseVisualStyleBackColor = True
        '
        'TabPage疲労堤頭方向
        '
        Me.TabPage疲労堤頭方向.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage疲労堤頭方向.Controls.Add(Me.GroupBox98)
        Me.TabPage疲労堤頭方向.Controls.Add(Me.Btn各波高堤頭)
        Me.TabPage疲労堤頭方向.Location = New System.Drawing.Point(4, 25)
        Me.TabPage疲労堤頭方向.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage疲労堤頭方向.Name = "TabPage疲労堤頭方向"
        Me.TabPage疲労堤頭方向.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage疲労堤頭方向.Size = New System.Drawing.Size(268, 43)
        Me.TabPage疲労堤頭方向.TabIndex = 2
        Me.TabPage疲労堤頭方向.Text = "堤頭方向"
        '
        'GroupBox98
        '
        Me.GroupBox98.Controls.Add(Me.GroupBox105)
        Me.GroupBox98.Controls.Add(Me.Label505)
        Me.GroupBox98.Controls.Add(Me.GroupBox106)
        Me.GroupBox98.Controls.Add(Me.txtN1)
        Me.GroupBox98.Controls.Add(Me.txtMWL1)
        Me.GroupBox98.Controls.Add(Me.txtHDMax1)
        Me.GroupBox98.Controls.Add(Me.Label515)
        Me.GroupBox98.Controls.Add(Me.GroupBox107)
        Me.GroupBox98.Controls.Add(Me.Label527)
        Me.GroupBox98.Location = New System.Drawing.Point(11, 9)
        Me.GroupBox98.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox98.Size = New System.Drawing.Size(995, 442)
        Me.GroupBox98.TabIndex = 30
        Me.GroupBox98.TabStop = False
        Me.GroupBox98.Text = "最大波高"
        '
        'GroupBox105
        '
        Me.GroupBox105.Controls.Add(Me.Panel22)
        Me.GroupBox105.Controls.Add(Me.Panel23)
        Me.GroupBox105.Controls.Add(Me.Panel24)
        Me.GroupBox105.Controls.Add(Me.AeC_GRID3)
        Me.GroupBox105.Controls.Add(Me.PictureBox7)
        Me.GroupBox105.Location = New System.Drawing.Point(351, 44)
        Me.GroupBox105.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox105.Size = New System.Drawing.Size(599, 376)
        Me.GroupBox105.TabIndex = 27
        Me.GroupBox105.TabStop = False
        Me.GroupBox105.Text = "波圧強度詳細"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label452)
        Me.Panel22.Controls.Add(Me.Label477)
        Me.Panel22.Location = New System.Drawing.Point(121, 82)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(66, 52)
        Me.Panel22.TabIndex = 265
        '
        'Label477
        '
        Me.Label477.AutoSize = True
        Me.Label477.Location = New System.Drawing.Point(5, 4)
        Me.Label477.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(52, 15)
        Me.Label477.TabIndex = 12
        Me.Label477.Text = "作用力"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label481)
        Me.Panel23.Location = New System.Drawing.Point(4, 82)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(54, 52)
        Me.Panel23.TabIndex = 264
        '
        'Label481
        '
        Me.Label481.AutoSize = True
        Me.Label481.Location = New System.Drawing.Point(3, 4)
        Me.Label481.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(25, 15)
        Me.Label481.TabIndex = 12
        Me.Label481.Text = "No"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label483)
        Me.Panel24.Controls.Add(Me.Label485)
        Me.Panel24.Location = New System.Drawing.Point(56, 82)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(66, 52)
        Me.Panel24.TabIndex = 263
        '
        'Label483
        '
        Me.Label483.AutoSize = True
        Me.Label483.Location = New System.Drawing.Point(19, 28)
        Me.Label483.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(28, 15)
        Me.Label483.TabIndex = 13
        Me.Label483.Text = "(m)"
        '
        'Label485
        '
        Me.Label485.AutoSize = True
        Me.Label485.Location = New System.Drawing.Point(12, 4)
        Me.Label485.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(37, 15)
        Me.Label485.TabIndex = 12
        Me.Label485.Text = "位置"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(203, 108)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(384, 250)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 54
        Me.PictureBox7.TabStop = False
        '
        'Label505
        '
        Me.Label505.AutoSize = True
        Me.Label505.Location = New System.Drawing.Point(17, 32)
        Me.Label505.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(160, 15)
        Me.Label505.TabIndex = 3
        Me.Label505.Text = "疲労破壊の設計潮位(m)"
        '
        'GroupBox106
        '
        Me.GroupBox106.Controls.Add(Me.Label507)
        Me.GroupBox106.Controls.Add(Me.txtHHanHabaS1)
        Me.GroupBox106.Controls.Add(Me.txtHHanHabaT1)
        Me.GroupBox106.Controls.Add(Me.txtHHanHabaY1)
        Me.GroupBox106.Controls.Add(Me.Label510)
        Me.GroupBox106.Controls.Add(Me.txtHHanNaiS1)
        Me.GroupBox106.Controls.Add(Me.txtHHanNaiT1)
        Me.GroupBox106.Controls.Add(Me.txtHHanNaiY1)
        Me.GroupBox106.Controls.Add(Me.Label511)
        Me.GroupBox106.Controls.Add(Me.txtHHanGaiS1)
        Me.GroupBox106.Controls.Add(Me.txtHHanGaiT1)
        Me.GroupBox106.Controls.Add(Me.Label512)
        Me.GroupBox106.Controls.Add(Me.Label513)
        Me.GroupBox106.Controls.Add(Me.txtHHanGaiY1)
        Me.GroupBox106.Controls.Add(Me.Label514)
        Me.GroupBox106.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox106.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox106.Name = "GroupBox106"
        Me.GroupBox106.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox106.Size = New System.Drawing.Size(335, 138)
        Me.GroupBox106.TabIndex = 9
        Me.GroupBox106.TabStop = False
        Me.GroupBox106.Text = "底版反力(kN/m2)"
        '
        'Label507
        '
        Me.Label507.AutoSize = True
        Me.Label507.Location = New System.Drawing.Point(229, 24)
        Me.Label507.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(43, 15)
        Me.Label507.TabIndex = 23
        Me.Label507.Text = "幅(m)"
        '
        'txtHHanHabaS1
        '
        Me.txtHHanHabaS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanHabaS1.Location = New System.Drawing.Point(223, 101)
        Me.txtHHanHabaS1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanHabaS1.Name = "txtHHanHabaS1"
        Me.txtHHanHabaS1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanHabaS1.TabIndex = 22
        '
        'txtHHanHabaT1
        '
        Me.txtHHanHabaT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanHabaT1.Location = New System.Drawing.Point(223, 72)
        Me.txtHHanHabaT1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanHabaT1.Name = "txtHHanHabaT1"
        Me.txtHHanHabaT1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanHabaT1.TabIndex = 21
        '
        'txtHHanHabaY1
        '
        Me.txtHHanHabaY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanHabaY1.Location = New System.Drawing.Point(223, 44)
        Me.txtHHanHabaY1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanHabaY1.Name = "txtHHanHabaY1"
        Me.txtHHanHabaY1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanHabaY1.TabIndex = 20
        Me.txtHHanHabaY1.Text = "9999.999"
        '
        'Label510
        '
        Me.Label510.AutoSize = True
        Me.Label510.Location = New System.Drawing.Point(152, 24)
        Me.Label510.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(52, 15)
        Me.Label510.TabIndex = 19
        Me.Label510.Text = "堤幹側"
        '
        'txtHHanNaiS1
        '
        Me.txtHHanNaiS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanNaiS1.Location = New System.Drawing.Point(145, 101)
        Me.txtHHanNaiS1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanNaiS1.Name = "txtHHanNaiS1"
        Me.txtHHanNaiS1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanNaiS1.TabIndex = 18
        '
        'txtHHanNaiT1
        '
        Me.txtHHanNaiT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanNaiT1.Location = New System.Drawing.Point(145, 72)
        Me.txtHHanNaiT1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanNaiT1.Name = "txtHHanNaiT1"
        Me.txtHHanNaiT1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanNaiT1.TabIndex = 17
        '
        'txtHHanNaiY1
        '
        Me.txtHHanNaiY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanNaiY1.Location = New System.Drawing.Point(145, 44)
        Me.txtHHanNaiY1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanNaiY1.Name = "txtHHanNaiY1"
        Me.txtHHanNaiY1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanNaiY1.TabIndex = 16
        Me.txtHHanNaiY1.Text = "9999.999"
        '
        'Label511
        '
        Me.Label511.AutoSize = True
        Me.Label511.Location = New System.Drawing.Point(75, 24)
        Me.Label511.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(52, 15)
        Me.Label511.TabIndex = 15
        Me.Label511.Text = "堤頭側"
        '
        'txtHHanGaiS1
        '
        Me.txtHHanGaiS1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanGaiS1.Location = New System.Drawing.Point(68, 101)
        Me.txtHHanGaiS1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanGaiS1.Name = "txtHHanGaiS1"
        Me.txtHHanGaiS1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanGaiS1.TabIndex = 14
        '
        'txtHHanGaiT1
        '
        Me.txtHHanGaiT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanGaiT1.Location = New System.Drawing.Point(68, 72)
        Me.txtHHanGaiT1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanGaiT1.Name = "txtHHanGaiT1"
        Me.txtHHanGaiT1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanGaiT1.TabIndex = 13
        '
        'Label512
        '
        Me.Label512.AutoSize = True
        Me.Label512.Location = New System.Drawing.Point(8, 106)
        Me.Label512.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(52, 15)
        Me.Label512.TabIndex = 12
        Me.Label512.Text = "静穏時"
        '
        'Label513
        '
        Me.Label513.AutoSize = True
        Me.Label513.Location = New System.Drawing.Point(8, 76)
        Me.Label513.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(49, 15)
        Me.Label513.TabIndex = 11
        Me.Label513.Text = "波の谷"
        '
        'txtHHanGaiY1
        '
        Me.txtHHanGaiY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHHanGaiY1.Location = New System.Drawing.Point(68, 44)
        Me.txtHHanGaiY1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHHanGaiY1.Name = "txtHHanGaiY1"
        Me.txtHHanGaiY1.Size = New System.Drawing.Size(68, 22)
        Me.txtHHanGaiY1.TabIndex = 10
        Me.txtHHanGaiY1.Text = "9999.999"
        '
        'Label514
        '
        Me.Label514.AutoSize = True
        Me.Label514.Location = New System.Drawing.Point(8, 48)
        Me.Label514.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(49, 15)
        Me.Label514.TabIndex = 9
        Me.Label514.Text = "波の山"
        '
        'txtN1
        '
        Me.txtN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtN1.Location = New System.Drawing.Point(203, 85)
        Me.txtN1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtN1.Name = "txtN1"
        Me.txtN1.Size = New System.Drawing.Size(104, 22)
        Me.txtN1.TabIndex = 8
        '
        'txtMWL1
        '
        Me.txtMWL1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMWL1.Location = New System.Drawing.Point(203, 29)
        Me.txtMWL1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMWL1.Name = "txtMWL1"
        Me.txtMWL1.Size = New System.Drawing.Size(104, 22)
        Me.txtMWL1.TabIndex = 4
        '
        'txtHDMax1
        '
        Me.txtHDMax1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHDMax1.Location = New System.Drawing.Point(203, 58)
        Me.txtHDMax1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHDMax1.Name = "txtHDMax1"
        Me.txtHDMax1.Size = New System.Drawing.Size(104, 22)
        Me.txtHDMax1.TabIndex = 7
        '
        'Label515
        '
        Me.Label515.AutoSize = True
        Me.Label515.Location = New System.Drawing.Point(17, 61)
        Me.Label515.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(78, 15)
        Me.Label515.TabIndex = 5
        Me.Label515.Text = "HD最大(m)"
        '
        'GroupBox107
        '
        Me.GroupBox107.Controls.Add(Me.Label747)
        Me.GroupBox107.Controls.Add(Me.txtHTYo2_1)
        Me.GroupBox107.Controls.Add(Me.txtHYYo2_1)
        Me.GroupBox107.Controls.Add(Me.Label516)
        Me.GroupBox107.Controls.Add(Me.Label522)
        Me.GroupBox107.Controls.Add(Me.txtHTYo_1)
        Me.GroupBox107.Controls.Add(Me.Label525)
        Me.GroupBox107.Controls.Add(Me.txtHYYo_1)
        Me.GroupBox107.Controls.Add(Me.Label526)
        Me.GroupBox107.Location = New System.Drawing.Point(7, 282)
        Me.GroupBox107.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox107.Name = "GroupBox107"
        Me.GroupBox107.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox107.Size = New System.Drawing.Size(335, 138)
        Me.GroupBox107.TabIndex = 10
        Me.GroupBox107.TabStop = False
        Me.GroupBox107.Text = "揚圧力(kN/m2)"
        '
        'Label747
        '
        Me.Label747.AutoSize = True
        Me.Label747.Location = New System.Drawing.Point(152, 24)
        Me.Label747.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label747.Name = "Label747"
        Me.Label747.Size = New System.Drawing.Size(52, 15)
        Me.Label747.TabIndex = 19
        Me.Label747.Text = "堤幹側"
        '
        'txtHTYo2_1
        '
        Me.txtHTYo2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHTYo2_1.Location = New System.Drawing.Point(145, 72)
        Me.txtHTYo2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHTYo2_1.Name = "txtHTYo2_1"
        Me.txtHTYo2_1.Size = New System.Drawing.Size(68, 22)
        Me.txtHTYo2_1.TabIndex = 3
        '
        'txtHYYo2_1
        '
        Me.txtHYYo2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHYYo2_1.Location = New System.Drawing.Point(145, 44)
        Me.txtHYYo2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHYYo2_1.Name = "txtHYYo2_1"
        Me.txtHYYo2_1.Size = New System.Drawing.Size(68, 22)
        Me.txtHYYo2_1.TabIndex = 1
        Me.txtHYYo2_1.Text = "9999.999"
        '
        'Label516
        '
        Me.Label516.AutoSize = True
        Me.Label516.ForeColor = System.Drawing.Color.Blue
        Me.Label516.Location = New System.Drawing.Point(23, 106)
        Me.Label516.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(214, 15)
        Me.Label516.TabIndex = 16
        Me.Label516.Text = "※上向き荷重 ＋、下向き荷重 －"
        '
        'Label522
        '
        Me.Label522.AutoSize = True
        Me.Label522.Location = New System.Drawing.Point(75, 24)
        Me.Label522.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(52, 15)
        Me.Label522.TabIndex = 15
        Me.Label522.Text = "堤頭側"
        '
        'txtHTYo_1
        '
        Me.txtHTYo_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHTYo_1.Location = New System.Drawing.Point(68, 72)
        Me.txtHTYo_1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHTYo_1.Name = "txtHTYo_1"
        Me.txtHTYo_1.Size = New System.Drawing.Size(68, 22)
        Me.txtHTYo_1.TabIndex = 2
        '
        'Label525
        '
        Me.Label525.AutoSize = True
        Me.Label525.Location = New System.Drawing.Point(8, 76)
        Me.Label525.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(49, 15)
        Me.Label525.TabIndex = 11
        Me.Label525.Text = "波の谷"
        '
        'txtHYYo_1
        '
        Me.txtHYYo_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHYYo_1.Location = New System.Drawing.Point(68, 44)
        Me.txtHYYo_1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHYYo_1.Name = "txtHYYo_1"
        Me.txtHYYo_1.Size = New System.Drawing.Size(68, 22)
        Me.txtHYYo_1.TabIndex = 0
        Me.txtHYYo_1.Text = "9999.999"
        '
        'Label526
        '
        Me.Label526.AutoSize = True
        Me.Label526.Location = New System.Drawing.Point(8, 48)
        Me.Label526.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(49, 15)
        Me.Label526.TabIndex = 9
        Me.Label526.Text = "波の山"
        '
        'Label527
        '
        Me.Label527.AutoSize = True
        Me.Label527.Location = New System.Drawing.Point(17, 89)
        Me.Label527.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(110, 15)
        Me.Label527.TabIndex = 6
        Me.Label527.Text = "n(単位：1000回)"
        '
        'Btn各波高堤頭
        '
        Me.Btn各波高堤頭.Location = New System.Drawing.Point(8, 458)
        Me.Btn各波高堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn各波高堤頭.Name = "Btn各波高堤頭"
        Me.Btn各波高堤頭.Size = New System.Drawing.Size(251, 59)
        Me.Btn各波高堤頭.TabIndex = 29
        Me.Btn各波高堤頭.Tag = "1"
        Me.Btn各波高堤頭.Text = "最大波高除く各波高"
        Me.Btn各波高堤頭.UseVisualStyleBackColor = True
        '
        'TabControl模式
        '
        Me.TabControl模式.Controls.Add(Me.TabPageHei)
        Me.TabControl模式.Controls.Add(Me.TabPageHeiSlit)
        Me.TabControl模式.Controls.Add(Me.TabPageDan)
        Me.TabControl模式.Location = New System.Drawing.Point(1181, 451)
        Me.TabControl模式.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl模式.Name = "TabControl模式"
        Me.TabControl模式.SelectedIndex = 0
        Me.TabControl模式.Size = New System.Drawing.Size(255, 67)
        Me.TabControl模式.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl模式.TabIndex = 28
        '
        'TabPageHei
        '
        Me.TabPageHei.Controls.Add(Me.PanelToolHei)
        Me.TabPageHei.Controls.Add(Me.PicHei)
        Me.TabPageHei.Location = New System.Drawing.Point(4, 25)
        Me.TabPageHei.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageHei.Name = "TabPageHei"
        Me.TabPageHei.Size = New System.Drawing.Size(247, 38)
        Me.TabPageHei.TabIndex = 3
        Me.TabPageHei.Text = "平面図"
        Me.TabPageHei.UseVisualStyleBackColor = True
        '
        'PanelToolHei
        '
        Me.PanelToolHei.BackColor = System.Drawing.Color.Black
        Me.PanelToolHei.Controls.Add(Me.CheckBoxGrid_Hei)
        Me.PanelToolHei.Controls.Add(Me.Btn全表示Hei)
        Me.PanelToolHei.Controls.Add(Me.Btn縮小Hei)
        Me.PanelToolHei.Controls.Add(Me.Btn拡大Hei)
        Me.PanelToolHei.Location = New System.Drawing.Point(20, 548)
        Me.PanelToolHei.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelToolHei.Name = "PanelToolHei"
        Me.PanelToolHei.Size = New System.Drawing.Size(143, 30)
        Me.PanelToolHei.TabIndex = 86
        '
        'PicHei
        '
        Me.PicHei.BackColor = System.Drawing.Color.Black
        Me.PicHei.Location = New System.Drawing.Point(0, 4)
        Me.PicHei.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHei.Name = "PicHei"
        Me.PicHei.Size = New System.Drawing.Size(1000, 580)
        Me.PicHei.TabIndex = 13
        Me.PicHei.TabStop = False
        Me.PicHei.Tag = "0"
        '
        'TabPageHeiSlit
        '
        Me.TabPageHeiSlit.Controls.Add(Me.PanelToolHeiSlit)
        Me.TabPageHeiSlit.Controls.Add(Me.PicHeiSlit)
        Me.TabPageHeiSlit.Location = New System.Drawing.Point(4, 25)
        Me.TabPageHeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageHeiSlit.Name = "TabPageHeiSlit"
        Me.TabPageHeiSlit.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageHeiSlit.Size = New System.Drawing.Size(247, 38)
        Me.TabPageHeiSlit.TabIndex = 1
        Me.TabPageHeiSlit.Text = "平面図スリット※非表示"
        Me.TabPageHeiSlit.UseVisualStyleBackColor = True
        '
        'PanelToolHeiSlit
        '
        Me.PanelToolHeiSlit.BackColor = System.Drawing.Color.Black
        Me.PanelToolHeiSlit.Controls.Add(Me.CheckBoxGrid_HeiSlit)
        Me.PanelToolHeiSlit.Controls.Add(Me.Btn全表示HeiSlit)
        Me.PanelToolHeiSlit.Controls.Add(Me.Btn縮小HeiSlit)
        Me.PanelToolHeiSlit.Controls.Add(Me.Btn拡大HeiSlit)
        Me.PanelToolHeiSlit.Location = New System.Drawing.Point(20, 548)
        Me.PanelToolHeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelToolHeiSlit.Name = "PanelToolHeiSlit"
        Me.PanelToolHeiSlit.Size = New System.Drawing.Size(143, 30)
        Me.PanelToolHeiSlit.TabIndex = 87
        '
        'PicHeiSlit
        '
        Me.PicHeiSlit.BackColor = System.Drawing.Color.Black
        Me.PicHeiSlit.Location = New System.Drawing.Point(0, 4)
        Me.PicHeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeiSlit.Name = "PicHeiSlit"
        Me.PicHeiSlit.Size = New System.Drawing.Size(1000, 580)
        Me.PicHeiSlit.TabIndex = 0
        Me.PicHeiSlit.TabStop = False
        Me.PicHeiSlit.Tag = "1"
        '
        'TabPageDan
        '
        Me.TabPageDan.Controls.Add(Me.PanelToolDan)
        Me.TabPageDan.Controls.Add(Me.PicDan)
        Me.TabPageDan.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDan.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageDan.Name = "TabPageDan"
        Me.TabPageDan.Size = New System.Drawing.Size(247, 38)
        Me.TabPageDan.TabIndex = 2
        Me.TabPageDan.Text = "断面図"
        Me.TabPageDan.UseVisualStyleBackColor = True
        '
        'PanelToolDan
        '
        Me.PanelToolDan.BackColor = System.Drawing.Color.Black
        Me.PanelToolDan.Controls.Add(Me.CheckBoxGrid_Dan)
        Me.PanelToolDan.Controls.Add(Me.Btn全表示Dan)
        Me.PanelToolDan.Controls.Add(Me.Btn縮小Dan)
        Me.PanelToolDan.Controls.Add(Me.Btn拡大Dan)
        Me.PanelToolDan.Location = New System.Drawing.Point(20, 548)
        Me.PanelToolDan.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelToolDan.Name = "PanelToolDan"
        Me.PanelToolDan.Size = New System.Drawing.Size(143, 30)
        Me.PanelToolDan.TabIndex = 87
        '
        'PicDan
        '
        Me.PicDan.BackColor = System.Drawing.Color.Black
        Me.PicDan.Location = New System.Drawing.Point(0, 4)
        Me.PicDan.Margin = New System.Windows.Forms.Padding(4)
        Me.PicDan.Name = "PicDan"
        Me.PicDan.Size = New System.Drawing.Size(1000, 580)
        Me.PicDan.TabIndex = 0
        Me.PicDan.TabStop = False
        Me.PicDan.Tag = "2"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(22, 894)
        Me.Button28.Margin = New System.Windows.Forms.Padding(4)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(225, 28)
        Me.Button28.TabIndex = 29
        Me.Button28.Text = "枠外オプション"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'XlsxCreator1
        '
        Me.XlsxCreator1.ChangeNameAddressMode = False
        Me.XlsxCreator1.ChangeRefSheetAddressMode = False
        Me.XlsxCreator1.TemporaryPath = ""
        '
        'AeC_GRID波圧
        '
        Me.AeC_GRID波圧.AEC_Cell_EditFlg = True
        Me.AeC_GRID波圧.AEC_Cell_MAX_Value = 0.0!
        Me.AeC_GRID波圧.AEC_Cell_MIN_Value = 0.0!
        Me.AeC_GRID波圧.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID波圧.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID波圧.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID波圧.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID波圧.AEC_EnterFlg = False
        Me.AeC_GRID波圧.AEC_GridName = ""
        Me.AeC_GRID波圧.AEC_Gyo_CFlg = False
        Me.AeC_GRID波圧.AEC_Gyo_Nmax = 0
        Me.AeC_GRID波圧.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID波圧.AEC_HelpMsgFlag = False
        Me.AeC_GRID波圧.AEC_Img_Enb_Change = 0
        Me.AeC_GRID波圧.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID波圧.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID波圧.AEC_LineMenuFlag = False
        Me.AeC_GRID波圧.AEC_LineNoFlag = False
        Me.AeC_GRID波圧.AEC_ReadOnly_Flg = False
        Me.AeC_GRID波圧.AEC_RowCount = 0
        Me.AeC_GRID波圧.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID波圧.AllowUserToAddRows = False
        Me.AeC_GRID波圧.AllowUserToDeleteRows = False
        Me.AeC_GRID波圧.AllowUserToResizeColumns = False
        Me.AeC_GRID波圧.AllowUserToResizeRows = False
        Me.AeC_GRID波圧.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID波圧.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.AeC_GRID波圧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID波圧.DefaultCellStyle = DataGridViewCellStyle38
        Me.AeC_GRID波圧.Location = New System.Drawing.Point(16, 259)
        Me.AeC_GRID波圧.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID波圧.Name = "AeC_GRID波圧"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID波圧.RowHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.AeC_GRID波圧.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID波圧.RowTemplate.Height = 18
        Me.AeC_GRID波圧.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID波圧.ShowCellToolTips = False
        Me.AeC_GRID波圧.Size = New System.Drawing.Size(184, 224)
        Me.AeC_GRID波圧.TabIndex = 1
        '
        'AeC_GRID他外力法平底
        '
        Me.AeC_GRID他外力法平底.AEC_Cell_EditFlg = True
        Me.AeC_GRID他外力法平底.AEC_Cell_MAX_Value = 0.0!
        Me.AeC_GRID他外力法平底.AEC_Cell_MIN_Value = 0.0!
        Me.AeC_GRID他外力法平底.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID他外力法平底.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID他外力法平底.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID他外力法平底.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID他外力法平底.AEC_EnterFlg = False
        Me.AeC_GRID他外力法平底.AEC_GridName = ""
        Me.AeC_GRID他外力法平底.AEC_Gyo_CFlg = False
        Me.AeC_GRID他外力法平底.AEC_Gyo_Nmax = 0
        Me.AeC_GRID他外力法平底.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID他外力法平底.AEC_HelpMsgFlag = False
        Me.AeC_GRID他外力法平底.AEC_Img_Enb_Change = 0
        Me.AeC_GRID他外力法平底.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID他外力法平底.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID他外力法平底.AEC_LineMenuFlag = False
        Me.AeC_GRID他外力法平底.AEC_LineNoFlag = False
        Me.AeC_GRID他外力法平底.AEC_ReadOnly_Flg = False
        Me.AeC_GRID他外力法平底.AEC_RowCount = 0
        Me.AeC_GRID他外力法平底.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID他外力法平底.AllowUserToAddRows = False
        Me.AeC_GRID他外力法平底.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力法平底.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力法平底.AllowUserToResizeRows = False
        Me.AeC_GRID他外力法平底.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力法平底.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.AeC_GRID他外力法平底.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID他外力法平底.DefaultCellStyle = DataGridViewCellStyle41
        Me.AeC_GRID他外力法平底.Location = New System.Drawing.Point(238, 47)
        Me.AeC_GRID他外力法平底.Name = "AeC_GRID他外力法平底"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力法平底.RowHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.AeC_GRID他外力法平底.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力法平底.RowTemplate.Height = 18
        Me.AeC_GRID他外力法平底.ShowCellToolTips = False
        Me.AeC_GRID他外力法平底.Size = New System.Drawing.Size(149, 48)
        Me.AeC_GRID他外力法平底.TabIndex = 23
        Me.AeC_GRID他外力法平底.Tag = "1"
        '
        'AeC_GRID他外力法直フ
        '
        Me.AeC_GRID他外力法直フ.AEC_Cell_EditFlg = True
        Me.AeC_GRID他外力法直フ.AEC_Cell_MAX_Value = 0.0!
        Me.AeC_GRID他外力法直フ.AEC_Cell_MIN_Value = 0.0!
        Me.AeC_GRID他外力法直フ.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID他外力法直フ.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID他外力法直フ.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID他外力法直フ.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID他外力法直フ.AEC_EnterFlg = False
        Me.AeC_GRID他外力法直フ.AEC_GridName = ""
        Me.AeC_GRID他外力法直フ.AEC_Gyo_CFlg = False
        Me.AeC_GRID他外力法直フ.AEC_Gyo_Nmax = 0
        Me.AeC_GRID他外力法直フ.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID他外力法直フ.AEC_HelpMsgFlag = False
        Me.AeC_GRID他外力法直フ.AEC_Img_Enb_Change = 0
        Me.AeC_GRID他外力法直フ.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID他外力法直フ.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID他外力法直フ.AEC_LineMenuFlag = False
        Me.AeC_GRID他外力法直フ.AEC_LineNoFlag = False
        Me.AeC_GRID他外力法直フ.AEC_ReadOnly_Flg = False
        Me.AeC_GRID他外力法直フ.AEC_RowCount = 0
        Me.AeC_GRID他外力法直フ.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID他外力法直フ.AllowUserToAddRows = False
        Me.AeC_GRID他外力法直フ.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力法直フ.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力法直フ.AllowUserToResizeRows = False
        Me.AeC_GRID他外力法直フ.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力法直フ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.AeC_GRID他外力法直フ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID他外力法直フ.DefaultCellStyle = DataGridViewCellStyle44
        Me.AeC_GRID他外力法直フ.Location = New System.Drawing.Point(238, 134)
        Me.AeC_GRID他外力法直フ.Name = "AeC_GRID他外力法直フ"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle45.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力法直フ.RowHeadersDefaultCellStyle = DataGridViewCellStyle45
        Me.AeC_GRID他外力法直フ.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力法直フ.RowTemplate.Height = 18
        Me.AeC_GRID他外力法直フ.ShowCellToolTips = False
        Me.AeC_GRID他外力法直フ.Size = New System.Drawing.Size(149, 48)
        Me.AeC_GRID他外力法直フ.TabIndex = 1
        Me.AeC_GRID他外力法直フ.Tag = "2"
        '
        'AeC_GRID他外力法直底
        '
        Me.AeC_GRID他外力法直底.AEC_Cell_EditFlg = True
        Me.AeC_GRID他外力法直底.AEC_Cell_MAX_Value = 0.0!
        Me.AeC_GRID他外力法直底.AEC_Cell_MIN_Value = 0.0!
        Me.AeC_GRID他外力法直底.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID他外力法直底.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID他外力法直底.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID他外力法直底.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID他外力法直底.AEC_EnterFlg = False
        Me.AeC_GRID他外力法直底.AEC_GridName = ""
        Me.AeC_GRID他外力法直底.AEC_Gyo_CFlg = False
        Me.AeC_GRID他外力法直底.AEC_Gyo_Nmax = 0
        Me.AeC_GRID他外力法直底.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID他外力法直底.AEC_HelpMsgFlag = False
        Me.AeC_GRID他外力法直底.AEC_Img_Enb_Change = 0
        Me.AeC_GRID他外力法直底.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID他外力法直底.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID他外力法直底.AEC_LineMenuFlag = False
        Me.AeC_GRID他外力法直底.AEC_LineNoFlag = False
        Me.AeC_GRID他外力法直底.AEC_ReadOnly_Flg = False
        Me.AeC_GRID他外力法直底.AEC_RowCount = 0
        Me.AeC_GRID他外力法直底.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID他外力法直底.AllowUserToAddRows = False
        Me.AeC_GRID他外力法直底.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力法直底.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力法直底.AllowUserToResizeRows = False
        Me.AeC_GRID他外力法直底.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力法直底.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.AeC_GRID他外力法直底.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle47.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID他外力法直底.DefaultCellStyle = DataGridViewCellStyle47
        Me.AeC_GRID他外力法直底.Location = New System.Drawing.Point(238, 50)
        Me.AeC_GRID他外力法直底.Name = "AeC_GRID他外力法直底"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力法直底.RowHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.AeC_GRID他外力法直底.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力法直底.RowTemplate.Height = 18
        Me.AeC_GRID他外力法直底.ShowCellToolTips = False
        Me.AeC_GRID他外力法直底.Size = New System.Drawing.Size(149, 48)
        Me.AeC_GRID他外力法直底.TabIndex = 0
        Me.AeC_GRID他外力法直底.Tag = "0"
        '
        'AeC_GRID2
        '
        Me.AeC_GRID2.AEC_Cell_EditFlg = True
        Me.AeC_GRID2.AEC_Cell_MAX_Value = 0.0!
        Me.AeC_GRID2.AEC_Cell_MIN_Value = 0.0!
        Me.AeC_GRID2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID2.AEC_EnterFlg = False
        Me.AeC_GRID2.AEC_GridName = ""
        Me.AeC_GRID2.AEC_Gyo_CFlg = False
        Me.AeC_GRID2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID2.AEC_HelpMsgFlag = False
        Me.AeC_GRID2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID2.AEC_LineMenuFlag = False
        Me.AeC_GRID2.AEC_LineNoFlag = False
        Me.AeC_GRID2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID2.AEC_RowCount = 0
        Me.AeC_GRID2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID2.AllowUserToAddRows = False
        Me.AeC_GRID2.AllowUserToDeleteRows = False
        Me.AeC_GRID2.AllowUserToResizeColumns = False
        Me.AeC_GRID2.AllowUserToResizeRows = False
        Me.AeC_GRID2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle49.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.AeC_GRID2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle50.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID2.DefaultCellStyle = DataGridViewCellStyle50
        Me.AeC_GRID2.Location = New System.Drawing.Point(4, 134)
        Me.AeC_GRID2.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID2.Name = "AeC_GRID2"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID2.RowHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.AeC_GRID2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID2.RowTemplate.Height = 18
        Me.AeC_GRID2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID2.ShowCellToolTips = False
        Me.AeC_GRID2.Size = New System.Drawing.Size(184, 224)
        Me.AeC_GRID2.TabIndex = 262
        '
        'AeC_GRID3
        '
        Me.AeC_GRID3.AEC_Cell_EditFlg = True
        Me.AeC_GRID3.AEC_Cell_MAX_Value = 0.0!
        Me.AeC_GRID3.AEC_Cell_MIN_Value = 0.0!
        Me.AeC_GRID3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID3.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID3.AEC_EnterFlg = False
        Me.AeC_GRID3.AEC_GridName = ""
        Me.AeC_GRID3.AEC_Gyo_CFlg = False
        Me.AeC_GRID3.AEC_Gyo_Nmax = 0
        Me.AeC_GRID3.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID3.AEC_HelpMsgFlag = False
        Me.AeC_GRID3.AEC_Img_Enb_Change = 0
        Me.AeC_GRID3.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID3.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID3.AEC_LineMenuFlag = False
        Me.AeC_GRID3.AEC_LineNoFlag = False
        Me.AeC_GRID3.AEC_ReadOnly_Flg = False
        Me.AeC_GRID3.AEC_RowCount = 0
        Me.AeC_GRID3.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID3.AllowUserToAddRows = False
        Me.AeC_GRID3.AllowUserToDeleteRows = False
        Me.AeC_GRID3.AllowUserToResizeColumns = False
        Me.AeC_GRID3.AllowUserToResizeRows = False
        Me.AeC_GRID3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle52.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle52
        Me.AeC_GRID3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub
End Class
