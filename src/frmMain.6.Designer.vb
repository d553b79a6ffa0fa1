Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox59.Controls.Add(Me.txtEΦF)
        Me.GroupBox59.Controls.Add(Me.Label748)
        Me.GroupBox59.Controls.Add(Me.Label245)
        Me.GroupBox59.Controls.Add(Me.Label290)
        Me.GroupBox59.Controls.Add(Me.txtEΦT1)
        Me.GroupBox59.Controls.Add(Me.txtEΦS1)
        Me.GroupBox59.Controls.Add(Me.Label153)
        Me.GroupBox59.Controls.Add(Me.Label152)
        Me.GroupBox59.Controls.Add(Me.Label150)
        Me.GroupBox59.Controls.Add(Me.Label149)
        Me.GroupBox59.Controls.Add(Me.txtEΦK)
        Me.GroupBox59.Controls.Add(Me.Label148)
        Me.GroupBox59.Controls.Add(Me.txtEΦT0)
        Me.GroupBox59.Controls.Add(Me.Label147)
        Me.GroupBox59.Controls.Add(Me.txtEΦS0)
        Me.GroupBox59.Controls.Add(Me.Label151)
        Me.GroupBox59.Location = New System.Drawing.Point(20, 155)
        Me.GroupBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Size = New System.Drawing.Size(424, 146)
        Me.GroupBox59.TabIndex = 5
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "コンクリートの収縮およびクリープ等によるひび割れ幅の増加を考慮するための数値ε" & _
            "Φ"
        '
        'txtEΦF
        '
        Me.txtEΦF.Location = New System.Drawing.Point(259, 55)
        Me.txtEΦF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEΦF.Name = "txtEΦF"
        Me.txtEΦF.Size = New System.Drawing.Size(63, 22)
        Me.txtEΦF.TabIndex = 4
        Me.txtEΦF.Text = "0.0"
        '
        'Label748
        '
        Me.Label748.AutoSize = True
        Me.Label748.Location = New System.Drawing.Point(256, 38)
        Me.Label748.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label748.Name = "Label748"
        Me.Label748.Size = New System.Drawing.Size(87, 15)
        Me.Label748.TabIndex = 28
        Me.Label748.Text = "フーチング"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(121, 86)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(39, 15)
        Me.Label245.TabIndex = 27
        Me.Label245.Text = "上側"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(121, 59)
        Me.Label290.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(39, 15)
        Me.Label290.TabIndex = 26
        Me.Label290.Text = "下側"
        '
        'txtEΦT1
        '
        Me.txtEΦT1.Location = New System.Drawing.Point(168, 82)
        Me.txtEΦT1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEΦT1.Name = "txtEΦT1"
        Me.txtEΦT1.Size = New System.Drawing.Size(63, 22)
        Me.txtEΦT1.TabIndex = 3
        Me.txtEΦT1.Text = "0.0"
        '
        'txtEΦS1
        '
        Me.txtEΦS1.Location = New System.Drawing.Point(51, 82)
        Me.txtEΦS1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEΦS1.Name = "txtEΦS1"
        Me.txtEΦS1.Size = New System.Drawing.Size(63, 22)
        Me.txtEΦS1.TabIndex = 1
        Me.txtEΦS1.Text = "0.0"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(11, 86)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(39, 15)
        Me.Label153.TabIndex = 22
        Me.Label153.Text = "内側"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(11, 59)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(39, 15)
        Me.Label152.TabIndex = 21
        Me.Label152.Text = "外側"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ForeColor = System.Drawing.Color.Blue
        Me.Label150.Location = New System.Drawing.Point(105, 121)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(279, 15)
        Me.Label150.TabIndex = 16
        Me.Label150.Text = "※一般の場合100×10 　(0.0001)程度"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(347, 36)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(39, 15)
        Me.Label149.TabIndex = 15
        Me.Label149.Text = "隔壁"
        '
        'txtEΦK
        '
        Me.txtEΦK.Location = New System.Drawing.Point(349, 55)
        Me.txtEΦK.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEΦK.Name = "txtEΦK"
        Me.txtEΦK.Size = New System.Drawing.Size(63, 22)
        Me.txtEΦK.TabIndex = 5
        Me.txtEΦK.Text = "0.0"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(172, 38)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(39, 15)
        Me.Label148.TabIndex = 13
        Me.Label148.Text = "底版"
        '
        'txtEΦT0
        '
        Me.txtEΦT0.Location = New System.Drawing.Point(168, 55)
        Me.txtEΦT0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEΦT0.Name = "txtEΦT0"
        Me.txtEΦT0.Size = New System.Drawing.Size(63, 22)
        Me.txtEΦT0.TabIndex = 2
        Me.txtEΦT0.Text = "0.0"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(48, 38)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(39, 15)
        Me.Label147.TabIndex = 11
        Me.Label147.Text = "側壁"
        '
        'txtEΦS0
        '
        Me.txtEΦS0.Location = New System.Drawing.Point(51, 55)
        Me.txtEΦS0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEΦS0.Name = "txtEΦS0"
        Me.txtEΦS0.Size = New System.Drawing.Size(63, 22)
        Me.txtEΦS0.TabIndex = 0
        Me.txtEΦS0.Text = "0.00015"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Blue
        Me.Label151.Location = New System.Drawing.Point(253, 111)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(17, 11)
        Me.Label151.TabIndex = 20
        Me.Label151.Text = "-6"
        '
        'txtWkUti
        '
        Me.txtWkUti.Location = New System.Drawing.Point(328, 121)
        Me.txtWkUti.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWkUti.Name = "txtWkUti"
        Me.txtWkUti.Size = New System.Drawing.Size(101, 22)
        Me.txtWkUti.TabIndex = 4
        Me.txtWkUti.Text = "0.0040"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(17, 125)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(279, 15)
        Me.Label146.TabIndex = 10
        Me.Label146.Text = "上(内)筋の許容ひび割れ幅Wlimの係数"
        '
        'txtWkSoto
        '
        Me.txtWkSoto.Location = New System.Drawing.Point(328, 95)
        Me.txtWkSoto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWkSoto.Name = "txtWkSoto"
        Me.txtWkSoto.Size = New System.Drawing.Size(101, 22)
        Me.txtWkSoto.TabIndex = 3
        Me.txtWkSoto.Text = "0.0035"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(17, 99)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(279, 15)
        Me.Label145.TabIndex = 8
        Me.Label145.Text = "下(外)筋の許容ひび割れ幅Wlimの係数"
        '
        'txtFck
        '
        Me.txtFck.Location = New System.Drawing.Point(328, 69)
        Me.txtFck.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFck.Name = "txtFck"
        Me.txtFck.Size = New System.Drawing.Size(101, 22)
        Me.txtFck.TabIndex = 2
        Me.txtFck.Text = "490.0"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(17, 72)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(311, 15)
        Me.Label144.TabIndex = 6
        Me.Label144.Text = "コンクリートの圧縮降伏強度 f'ck(N/mm2)"
        '
        'txtFuk
        '
        Me.txtFuk.Location = New System.Drawing.Point(328, 42)
        Me.txtFuk.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuk.Name = "txtFuk"
        Me.txtFuk.Size = New System.Drawing.Size(101, 22)
        Me.txtFuk.TabIndex = 1
        Me.txtFuk.Text = "490.0"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(17, 46)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(207, 15)
        Me.Label143.TabIndex = 4
        Me.Label143.Text = "鉄筋の引張強度 fuk(N/mm2)"
        '
        'txtFyk
        '
        Me.txtFyk.Location = New System.Drawing.Point(328, 16)
        Me.txtFyk.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFyk.Name = "txtFyk"
        Me.txtFyk.Size = New System.Drawing.Size(101, 22)
        Me.txtFyk.TabIndex = 0
        Me.txtFyk.Text = "345.0"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(17, 20)
        Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(247, 15)
        Me.Label142.TabIndex = 2
        Me.Label142.Text = "鉄筋の引張降伏強度 f'yk(N/mm2)"
        '
        'TabPage設計限界2
        '
        Me.TabPage設計限界2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計限界2.Controls.Add(Me.GroupBox69)
        Me.TabPage設計限界2.Controls.Add(Me.GroupBox92)
        Me.TabPage設計限界2.Controls.Add(Me.GroupBox93)
        Me.TabPage設計限界2.Controls.Add(Me.GroupBox16)
        Me.TabPage設計限界2.Controls.Add(Me.GroupBox99)
        Me.TabPage設計限界2.Controls.Add(Me.GroupBox100)
        Me.TabPage設計限界2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計限界2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計限界2.Name = "TabPage設計限界2"
        Me.TabPage設計限界2.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計限界2.TabIndex = 8
        Me.TabPage設計限界2.Text = "限界(2)"
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Radio底永続検討Sw0)
        Me.GroupBox69.Controls.Add(Me.Radio底永続検討Sw1)
        Me.GroupBox69.Location = New System.Drawing.Point(12, 321)
        Me.GroupBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Size = New System.Drawing.Size(427, 76)
        Me.GroupBox69.TabIndex = 3
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "永続状態の検討(底版、フーチング)をする(防波堤のみ)"
        '
        'Radio底永続検討Sw0
        '
        Me.Radio底永続検討Sw0.AutoSize = True
        Me.Radio底永続検討Sw0.Location = New System.Drawing.Point(12, 48)
        Me.Radio底永続検討Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底永続検討Sw0.Name = "Radio底永続検討Sw0"
        Me.Radio底永続検討Sw0.Size = New System.Drawing.Size(105, 19)
        Me.Radio底永続検討Sw0.TabIndex = 1
        Me.Radio底永続検討Sw0.TabStop = True
        Me.Radio底永続検討Sw0.Text = "検討しない"
        Me.Radio底永続検討Sw0.UseVisualStyleBackColor = True
        '
        'Radio底永続検討Sw1
        '
        Me.Radio底永続検討Sw1.AutoSize = True
        Me.Radio底永続検討Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio底永続検討Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底永続検討Sw1.Name = "Radio底永続検討Sw1"
        Me.Radio底永続検討Sw1.Size = New System.Drawing.Size(89, 19)
        Me.Radio底永続検討Sw1.TabIndex = 0
        Me.Radio底永続検討Sw1.TabStop = True
        Me.Radio底永続検討Sw1.Text = "検討する"
        Me.Radio底永続検討Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.Label280)
        Me.GroupBox92.Controls.Add(Me.RadioHD_HSw1)
        Me.GroupBox92.Controls.Add(Me.RadioHD_HSw0)
        Me.GroupBox92.Location = New System.Drawing.Point(12, 218)
        Me.GroupBox92.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox92.Size = New System.Drawing.Size(427, 76)
        Me.GroupBox92.TabIndex = 2
        Me.GroupBox92.TabStop = False
        Me.GroupBox92.Text = "側壁の前面水位に考慮する波高－疲労破壊"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.ForeColor = System.Drawing.Color.Green
        Me.Label280.Location = New System.Drawing.Point(253, 26)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(143, 15)
        Me.Label280.TabIndex = 4
        Me.Label280.Text = "※旧H19オプション"
        Me.Label280.Visible = False
        '
        'RadioHD_HSw1
        '
        Me.RadioHD_HSw1.AutoSize = True
        Me.RadioHD_HSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioHD_HSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHD_HSw1.Name = "RadioHD_HSw1"
        Me.RadioHD_HSw1.Size = New System.Drawing.Size(137, 19)
        Me.RadioHD_HSw1.TabIndex = 2
        Me.RadioHD_HSw1.TabStop = True
        Me.RadioHD_HSw1.Text = "HMax／３を考慮"
        Me.RadioHD_HSw1.UseVisualStyleBackColor = True
        '
        'RadioHD_HSw0
        '
        Me.RadioHD_HSw0.AutoSize = True
        Me.RadioHD_HSw0.Location = New System.Drawing.Point(11, 24)
        Me.RadioHD_HSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHD_HSw0.Name = "RadioHD_HSw0"
        Me.RadioHD_HSw0.Size = New System.Drawing.Size(137, 19)
        Me.RadioHD_HSw0.TabIndex = 1
        Me.RadioHD_HSw0.TabStop = True
        Me.RadioHD_HSw0.Text = "H1/3／２を考慮"
        Me.RadioHD_HSw0.UseVisualStyleBackColor = True
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.Label281)
        Me.GroupBox93.Controls.Add(Me.RadioHDSw1)
        Me.GroupBox93.Controls.Add(Me.RadioHDSw0)
        Me.GroupBox93.Location = New System.Drawing.Point(12, 115)
        Me.GroupBox93.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox93.Size = New System.Drawing.Size(427, 76)
        Me.GroupBox93.TabIndex = 1
        Me.GroupBox93.TabStop = False
        Me.GroupBox93.Text = "側壁の前面水位に考慮する波高"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.ForeColor = System.Drawing.Color.Green
        Me.Label281.Location = New System.Drawing.Point(253, 26)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(143, 15)
        Me.Label281.TabIndex = 4
        Me.Label281.Text = "※旧H19オプション"
        Me.Label281.Visible = False
        '
        'RadioHDSw1
        '
        Me.RadioHDSw1.AutoSize = True
        Me.RadioHDSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioHDSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHDSw1.Name = "RadioHDSw1"
        Me.RadioHDSw1.Size = New System.Drawing.Size(137, 19)
        Me.RadioHDSw1.TabIndex = 2
        Me.RadioHDSw1.TabStop = True
        Me.RadioHDSw1.Text = "HMax／３を考慮"
        Me.RadioHDSw1.UseVisualStyleBackColor = True
        '
        'RadioHDSw0
        '
        Me.RadioHDSw0.AutoSize = True
        Me.RadioHDSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioHDSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHDSw0.Name = "RadioHDSw0"
        Me.RadioHDSw0.Size = New System.Drawing.Size(137, 19)
        Me.RadioHDSw0.TabIndex = 1
        Me.RadioHDSw0.TabStop = True
        Me.RadioHDSw0.Text = "H1/3／２を考慮"
        Me.RadioHDSw0.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label129)
        Me.GroupBox16.Controls.Add(Me.Label128)
        Me.GroupBox16.Controls.Add(Me.RadioMHoseiSw2)
        Me.GroupBox16.Controls.Add(Me.Label278)
        Me.GroupBox16.Controls.Add(Me.RadioMHoseiSw1)
        Me.GroupBox16.Controls.Add(Me.RadioMHoseiSw0)
        Me.GroupBox16.Location = New System.Drawing.Point(459, 12)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(493, 202)
        Me.GroupBox16.TabIndex = 4
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "不釣り合いモーメントの補正について"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.Color.Green
        Me.Label129.Location = New System.Drawing.Point(161, 26)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(143, 15)
        Me.Label129.TabIndex = 6
        Me.Label129.Text = "※旧H19オプション"
        Me.Label129.Visible = False
        '
        'Label128
        '
        Me.Label128.ForeColor = System.Drawing.Color.Blue
        Me.Label128.Location = New System.Drawing.Point(8, 158)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(387, 36)
        Me.Label128.TabIndex = 7
        Me.Label128.Text = "例．前壁のみに[波の谷作用時]があり、側壁にはない場合、[波の谷作用時]の補正はし" & _
            "ない"
        '
        'RadioMHoseiSw2
        '
        Me.RadioMHoseiSw2.Location = New System.Drawing.Point(11, 78)
        Me.RadioMHoseiSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMHoseiSw2.Name = "RadioMHoseiSw2"
        Me.RadioMHoseiSw2.Size = New System.Drawing.Size(403, 44)
        Me.RadioMHoseiSw2.TabIndex = 5
        Me.RadioMHoseiSw2.TabStop = True
        Me.RadioMHoseiSw2.Text = "施工時[浮遊時]、永続状態[静穏時]、波浪に関する変動状態[波の谷作用時]について補" & _
            "正する"
        Me.RadioMHoseiSw2.UseVisualStyleBackColor = True
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.ForeColor = System.Drawing.Color.Blue
        Me.Label278.Location = New System.Drawing.Point(8, 129)
        Me.Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(375, 15)
        Me.Label278.TabIndex = 4
        Me.Label278.Text = "※だたし、状態が片側にしかない場合は補正しない"
        '
        'RadioMHoseiSw1
        '
        Me.RadioMHoseiSw1.AutoSize = True
        Me.RadioMHoseiSw1.Location = New System.Drawing.Point(11, 50)
        Me.RadioMHoseiSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMHoseiSw1.Name = "RadioMHoseiSw1"
        Me.RadioMHoseiSw1.Size = New System.Drawing.Size(409, 19)
        Me.RadioMHoseiSw1.TabIndex = 2
        Me.RadioMHoseiSw1.TabStop = True
        Me.RadioMHoseiSw1.Text = "施工時[浮遊時]、永続状態[静穏時]について補正する"
        Me.RadioMHoseiSw1.UseVisualStyleBackColor = True
        '
        'RadioMHoseiSw0
        '
        Me.RadioMHoseiSw0.AutoSize = True
        Me.RadioMHoseiSw0.Location = New System.Drawing.Point(11, 24)
        Me.RadioMHoseiSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMHoseiSw0.Name = "RadioMHoseiSw0"
        Me.RadioMHoseiSw0.Size = New System.Drawing.Size(105, 19)
        Me.RadioMHoseiSw0.TabIndex = 1
        Me.RadioMHoseiSw0.TabStop = True
        Me.RadioMHoseiSw0.Text = "補正しない"
        Me.RadioMHoseiSw0.UseVisualStyleBackColor = True
        '
        'GroupBox99
        '
        Me.GroupBox99.Controls.Add(Me.TxtK2Value)
        Me.GroupBox99.Controls.Add(Me.Label285)
        Me.GroupBox99.Controls.Add(Me.RadioK2Sw1)
        Me.GroupBox99.Controls.Add(Me.RadioK2Sw0)
        Me.GroupBox99.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox99.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox99.Size = New System.Drawing.Size(427, 76)
        Me.GroupBox99.TabIndex = 0
        Me.GroupBox99.TabStop = False
        Me.GroupBox99.Text = "ひび割れ幅の算定式中のK2"
        '
        'TxtK2Value
        '
        Me.TxtK2Value.Location = New System.Drawing.Point(261, 47)
        Me.TxtK2Value.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtK2Value.Name = "TxtK2Value"
        Me.TxtK2Value.Size = New System.Drawing.Size(97, 22)
        Me.TxtK2Value.TabIndex = 5
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.ForeColor = System.Drawing.Color.Green
        Me.Label285.Location = New System.Drawing.Point(242, 26)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(143, 15)
        Me.Label285.TabIndex = 4
        Me.Label285.Text = "※旧H19オプション"
        Me.Label285.Visible = False
        '
        'RadioK2Sw1
        '
        Me.RadioK2Sw1.AutoSize = True
        Me.RadioK2Sw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioK2Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioK2Sw1.Name = "RadioK2Sw1"
        Me.RadioK2Sw1.Size = New System.Drawing.Size(121, 19)
        Me.RadioK2Sw1.TabIndex = 2
        Me.RadioK2Sw1.TabStop = True
        Me.RadioK2Sw1.Text = "入力値を使用"
        Me.RadioK2Sw1.UseVisualStyleBackColor = True
        '
        'RadioK2Sw0
        '
        Me.RadioK2Sw0.AutoSize = True
        Me.RadioK2Sw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioK2Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioK2Sw0.Name = "RadioK2Sw0"
        Me.RadioK2Sw0.Size = New System.Drawing.Size(217, 19)
        Me.RadioK2Sw0.TabIndex = 1
        Me.RadioK2Sw0.TabStop = True
        Me.RadioK2Sw0.Text = "K2=15/(f'c+20)+0.7を使用"
        Me.RadioK2Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.Label286)
        Me.GroupBox100.Controls.Add(Me.Label287)
        Me.GroupBox100.Controls.Add(Me.Radioせん断Sw2)
        Me.GroupBox100.Controls.Add(Me.Radioせん断Sw1)
        Me.GroupBox100.Controls.Add(Me.Radioせん断Sw0)
        Me.GroupBox100.Location = New System.Drawing.Point(459, 233)
        Me.GroupBox100.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox100.Size = New System.Drawing.Size(493, 149)
        Me.GroupBox100.TabIndex = 5
        Me.GroupBox100.TabStop = False
        Me.GroupBox100.Text = "フーチングのせん断力の検討"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.ForeColor = System.Drawing.Color.Blue
        Me.Label286.Location = New System.Drawing.Point(8, 111)
        Me.Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(359, 15)
        Me.Label286.TabIndex = 5
        Me.Label286.Text = "※ディープビームの適用範囲 長さ／付根高＜2.0"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.ForeColor = System.Drawing.Color.Green
        Me.Label287.Location = New System.Drawing.Point(277, 23)
        Me.Label287.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(143, 15)
        Me.Label287.TabIndex = 6
        Me.Label287.Text = "※旧H19オプション"
        Me.Label287.Visible = False
        '
        'Radioせん断Sw2
        '
        Me.Radioせん断Sw2.AutoSize = True
        Me.Radioせん断Sw2.Location = New System.Drawing.Point(11, 78)
        Me.Radioせん断Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioせん断Sw2.Name = "Radioせん断Sw2"
        Me.Radioせん断Sw2.Size = New System.Drawing.Size(441, 19)
        Me.Radioせん断Sw2.TabIndex = 5
        Me.Radioせん断Sw2.TabStop = True
        Me.Radioせん断Sw2.Text = "ディープビーム(コンクリート標準示方書2022)として検討"
        Me.Radioせん断Sw2.UseVisualStyleBackColor = True
        '
        'Radioせん断Sw1
        '
        Me.Radioせん断Sw1.AutoSize = True
        Me.Radioせん断Sw1.Location = New System.Drawing.Point(11, 50)
        Me.Radioせん断Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioせん断Sw1.Name = "Radioせん断Sw1"
        Me.Radioせん断Sw1.Size = New System.Drawing.Size(441, 19)
        Me.Radioせん断Sw1.TabIndex = 2
        Me.Radioせん断Sw1.TabStop = True
        Me.Radioせん断Sw1.Text = "ディープビーム(コンクリート標準示方書2002)として検討"
        Me.Radioせん断Sw1.UseVisualStyleBackColor = True
        '
        'Radioせん断Sw0
        '
        Me.Radioせん断Sw0.AutoSize = True
        Me.Radioせん断Sw0.Location = New System.Drawing.Point(11, 24)
        Me.Radioせん断Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioせん断Sw0.Name = "Radioせん断Sw0"
        Me.Radioせん断Sw0.Size = New System.Drawing.Size(153, 19)
        Me.Radioせん断Sw0.TabIndex = 1
        Me.Radioせん断Sw0.TabStop = True
        Me.Radioせん断Sw0.Text = "棒部材として検討"
        Me.Radioせん断Sw0.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(390, 455)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(287, 29)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "配筋一覧Excel出力"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(1, 28)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(61, 15)
        Me.Label162.TabIndex = 182
        Me.Label162.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label162, "土圧の鉛直成分を考慮")
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(1, 22)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(48, 12)
        Me.Label215.TabIndex = 182
        Me.Label215.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label215, "土圧の鉛直成分を考慮")
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(1, 22)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(48, 12)
        Me.Label221.TabIndex = 182
        Me.Label221.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label221, "土圧の鉛直成分を考慮")
        '
        'Label436
        '
        Me.Label436.AutoSize = True
        Me.Label436.Location = New System.Drawing.Point(1, 28)
        Me.Label436.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(61, 15)
        Me.Label436.TabIndex = 182
        Me.Label436.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label436, "土圧の鉛直成分を考慮")
        '
        'Label452
        '
        Me.Label452.AutoSize = True
        Me.Label452.Location = New System.Drawing.Point(1, 28)
        Me.Label452.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(61, 15)
        Me.Label452.TabIndex = 182
        Me.Label452.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label452, "土圧の鉛直成分を考慮")
        '
        'CheckBoxGrid_Hei
        '
        Me.CheckBoxGrid_Hei.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxGrid_Hei.Checked = True
        Me.CheckBoxGrid_Hei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGrid_Hei.Image = CType(resources.GetObject("CheckBoxGrid_Hei.Image"), System.Drawing.Image)
        Me.CheckBoxGrid_Hei.Location = New System.Drawing.Point(109, 0)
        Me.CheckBoxGrid_Hei.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxGrid_Hei.Name = "CheckBoxGrid_Hei"
        Me.CheckBoxGrid_Hei.Size = New System.Drawing.Size(32, 30)
        Me.CheckBoxGrid_Hei.TabIndex = 87
        Me.CheckBoxGrid_Hei.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CheckBoxGrid_Hei, "グリッドの表示／非表示")
        Me.CheckBoxGrid_Hei.UseVisualStyleBackColor = True
        '
        'Btn全表示Hei
        '
        Me.Btn全表示Hei.Image = CType(resources.GetObject("Btn全表示Hei.Image"), System.Drawing.Image)
        Me.Btn全表示Hei.Location = New System.Drawing.Point(69, 0)
        Me.Btn全表示Hei.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn全表示Hei.Name = "Btn全表示Hei"
        Me.Btn全表示Hei.Size = New System.Drawing.Size(32, 30)
        Me.Btn全表示Hei.TabIndex = 75
        Me.Btn全表示Hei.TabStop = False
        Me.Btn全表示Hei.Tag = "0"
        Me.ToolTip1.SetToolTip(Me.Btn全表示Hei, "全表示")
        Me.Btn全表示Hei.UseVisualStyleBackColor = True
        '
        'Btn縮小Hei
        '
        Me.Btn縮小Hei.BackColor = System.Drawing.Color.Black
        Me.Btn縮小Hei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn縮小Hei.Image = CType(resources.GetObject("Btn縮小Hei.Image"), System.Drawing.Image)
        Me.Btn縮小Hei.Location = New System.Drawing.Point(36, 0)
        Me.Btn縮小Hei.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn縮小Hei.Name = "Btn縮小Hei"
        Me.Btn縮小Hei.Size = New System.Drawing.Size(32, 30)
        Me.Btn縮小Hei.TabIndex = 74
        Me.Btn縮小Hei.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Btn縮小Hei, "縮小／範囲縮小")
        Me.Btn縮小Hei.UseVisualStyleBackColor = False
        '
        'Btn拡大Hei
        '
        Me.Btn拡大Hei.Image = CType(resources.GetObject("Btn拡大Hei.Image"), System.Drawing.Image)
        Me.Btn拡大Hei.Location = New System.Drawing.Point(3, 0)
        Me.Btn拡大Hei.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn拡大Hei.Name = "Btn拡大Hei"
        Me.Btn拡大Hei.Size = New System.Drawing.Size(32, 30)
        Me.Btn拡大Hei.TabIndex = 73
        Me.Btn拡大Hei.TabStop = False
        Me.Btn拡大Hei.Tag = "0"
        Me.ToolTip1.SetToolTip(Me.Btn拡大Hei, "拡大／範囲拡大")
        Me.Btn拡大Hei.UseVisualStyleBackColor = True
        '
        'CheckBoxGrid_Dan
        '
        Me.CheckBoxGrid_Dan.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxGrid_Dan.Checked = True
        Me.CheckBoxGrid_Dan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGrid_Dan.Image = CType(resources.GetObject("CheckBoxGrid_Dan.Image"), System.Drawing.Image)
        Me.CheckBoxGrid_Dan.Location = New System.Drawing.Point(109, 0)
        Me.CheckBoxGrid_Dan.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxGrid_Dan.Name = "CheckBoxGrid_Dan"
        Me.CheckBoxGrid_Dan.Size = New System.Drawing.Size(32, 30)
        Me.CheckBoxGrid_Dan.TabIndex = 87
        Me.CheckBoxGrid_Dan.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CheckBoxGrid_Dan, "グリッドの表示／非表示")
        Me.CheckBoxGrid_Dan.UseVisualStyleBackColor = True
        '
        'Btn全表示Dan
        '
        Me.Btn全表示Dan.Image = CType(resources.GetObject("Btn全表示Dan.Image"), System.Drawing.Image)
        Me.Btn全表示Dan.Location = New System.Drawing.Point(69, 0)
        Me.Btn全表示Dan.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn全表示Dan.Name = "Btn全表示Dan"
        Me.Btn全表示Dan.Size = New System.Drawing.Size(32, 30)
        Me.Btn全表示Dan.TabIndex = 75
        Me.Btn全表示Dan.TabStop = False
        Me.Btn全表示Dan.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.Btn全表示Dan, "全表示")
        Me.Btn全表示Dan.UseVisualStyleBackColor = True
        '
        'Btn縮小Dan
        '
        Me.Btn縮小Dan.BackColor = System.Drawing.Color.Black
        Me.Btn縮小Dan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn縮小Dan.Image = CType(resources.GetObject("Btn縮小Dan.Image"), System.Drawing.Image)
        Me.Btn縮小Dan.Location = New System.Drawing.Point(36, 0)
        Me.Btn縮小Dan.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn縮小Dan.Name = "Btn縮小Dan"
        Me.Btn縮小Dan.Size = New System.Drawing.Size(32, 30)
        Me.Btn縮小Dan.TabIndex = 74
        Me.Btn縮小Dan.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Btn縮小Dan, "縮小／範囲縮小")
        Me.Btn縮小Dan.UseVisualStyleBackColor = False
        '
        'Btn拡大Dan
        '
        Me.Btn拡大Dan.Image = CType(resources.GetObject("Btn拡大Dan.Image"), System.Drawing.Image)
        Me.Btn拡大Dan.Location = New System.Drawing.Point(3, 0)
        Me.Btn拡大Dan.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn拡大Dan.Name = "Btn拡大Dan"
        Me.Btn拡大Dan.Size = New System.Drawing.Size(32, 30)
        Me.Btn拡大Dan.TabIndex = 73
        Me.Btn拡大Dan.TabStop = False
        Me.Btn拡大Dan.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.Btn拡大Dan, "拡大／範囲拡大")
        Me.Btn拡大Dan.UseVisualStyleBackColor = True
        '
        'CheckBoxGrid_HeiSlit
        '
        Me.CheckBoxGrid_HeiSlit.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBoxGrid_HeiSlit.Checked = True
        Me.CheckBoxGrid_HeiSlit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGrid_HeiSlit.Image = CType(resources.GetObject("CheckBoxGrid_HeiSlit.Image"), System.Drawing.Image)
        Me.CheckBoxGrid_HeiSlit.Location = New System.Drawing.Point(108, 0)
        Me.CheckBoxGrid_HeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxGrid_HeiSlit.Name = "CheckBoxGrid_HeiSlit"
        Me.CheckBoxGrid_HeiSlit.Size = New System.Drawing.Size(32, 30)
        Me.CheckBoxGrid_HeiSlit.TabIndex = 87
        Me.CheckBoxGrid_HeiSlit.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CheckBoxGrid_HeiSlit, "グリッドの表示／非表示")
        Me.CheckBoxGrid_HeiSlit.UseVisualStyleBackColor = True
        '
        'Btn全表示HeiSlit
        '
        Me.Btn全表示HeiSlit.Image = CType(resources.GetObject("Btn全表示HeiSlit.Image"), System.Drawing.Image)
        Me.Btn全表示HeiSlit.Location = New System.Drawing.Point(68, 0)
        Me.Btn全表示HeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn全表示HeiSlit.Name = "Btn全表示HeiSlit"
        Me.Btn全表示HeiSlit.Size = New System.Drawing.Size(32, 30)
        Me.Btn全表示HeiSlit.TabIndex = 75
        Me.Btn全表示HeiSlit.TabStop = False
        Me.Btn全表示HeiSlit.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.Btn全表示HeiSlit, "全表示")
        Me.Btn全表示HeiSlit.UseVisualStyleBackColor = True
        '
        'Btn縮小HeiSlit
        '
        Me.Btn縮小HeiSlit.BackColor = System.Drawing.Color.Black
        Me.Btn縮小HeiSlit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn縮小HeiSlit.Image = CType(resources.GetObject("Btn縮小HeiSlit.Image"), System.Drawing.Image)
        Me.Btn縮小HeiSlit.Location = New System.Drawing.Point(35, 0)
        Me.Btn縮小HeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn縮小HeiSlit.Name = "Btn縮小HeiSlit"
        Me.Btn縮小HeiSlit.Size = New System.Drawing.Size(32, 30)
        Me.Btn縮小HeiSlit.TabIndex = 74
        Me.Btn縮小HeiSlit.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Btn縮小HeiSlit, "縮小／範囲縮小")
        Me.Btn縮小HeiSlit.UseVisualStyleBackColor = False
        '
        'Btn拡大HeiSlit
        '
        Me.Btn拡大HeiSlit.Image = CType(resources.GetObject("Btn拡大HeiSlit.Image"), System.Drawing.Image)
        Me.Btn拡大HeiSlit.Location = New System.Drawing.Point(1, 0)
        Me.Btn拡大HeiSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn拡大HeiSlit.Name = "Btn拡大HeiSlit"
        Me.Btn拡大HeiSlit.Size = New System.Drawing.Size(32, 30)
        Me.Btn拡大HeiSlit.TabIndex = 73
        Me.Btn拡大HeiSlit.TabStop = False
        Me.Btn拡大HeiSlit.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.Btn拡大HeiSlit, "拡大／範囲拡大")
        Me.Btn拡大HeiSlit.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(684, 455)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(297, 29)
        Me.Button3.TabIndex = 69
        Me.Button3.Text = "CSV作図データ出力"
        Me.ToolTip1.SetToolTip(Me.Button3, "V-nasでインポート可能なCSV作図データを出力します。V-nas側で【ファイル－インポート－CSV作図】で読" & _
                "み込めます。")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.入力IToolStripMenuItem, Me.配筋計算帳票作成CToolStripMenuItem, Me.配筋編集RootToolStripMenuItem, Me.検討ToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(5125, 24)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規作成ToolStripMenuItem, Me.開くToolStripMenuItem, Me.旧データを開くToolStripMenuItem, Me.重力式からデータをインポートToolStripMenuItem, Me.重力式から堤頭方向の外力をインポートToolStripMenuItem, Me.荷重ファイルのインポートToolStripMenuItem, Me.ToolStripSeparator1, Me.上書き保存ToolStripMenuItem, Me.名前を付けて保存ToolStripMenuItem, Me.ToolStripSeparator2, Me.帳票印刷ToolStripMenuItem, Me.ToolStripSeparator3, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.MenuItem_RecentFile05, Me.ToolStripSeparator4, Me.システムの終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '新規作成ToolStripMenuItem
        '
        Me.新規作成ToolStripMenuItem.Name = "新規作成ToolStripMenuItem"
        Me.新規作成ToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.新規作成ToolStripMenuItem.Text = "新規作成(&N)"
        '
        '開くToolStripMenuItem
        '
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.開くToolStripMenuItem.Text = "開く(&O)"
        '
        '旧データを開くToolStripMenuItem
        '
        Me.旧データを開くToolStripMenuItem.Name = "旧データを開くToolStripMenuItem"
        Me.旧データを開くToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.旧データを開くToolStripMenuItem.Text = "旧データを開く"
        '
        '重力式からデータをインポートToolStripMenuItem
        '
        Me.重力式からデータをインポートToolStripMenuItem.Name = "重力式からデータをインポートToolStripMenuItem"
        Me.重力式からデータをインポートToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.重力式からデータをインポートToolStripMenuItem.Tag = "0"
        Me.重力式からデータをインポートToolStripMenuItem.Text = "重力式からデータをインポート(&G)"
        '
        '重力式から堤頭方向の外力をインポートToolStripMenuItem
        '
        Me.重力式から堤頭方向の外力をインポートToolStripMenuItem.Name = "重力式から堤頭方向の外力をインポートToolStripMenuItem"
        Me.重力式から堤頭方向の外力をインポートToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.重力式から堤頭方向の外力をインポートToolStripMenuItem.Tag = "1"
        Me.重力式から堤頭方向の外力をインポートToolStripMenuItem.Text = "重力式から堤頭方向の外力をインポート(&J)"
        '
        '荷重ファイルのインポートToolStripMenuItem
        '
        Me.荷重ファイルのインポートToolStripMenuItem.Name = "荷重ファイルのインポートToolStripMenuItem"
        Me.荷重ファイルのインポートToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.荷重ファイルのインポートToolStripMenuItem.Text = "荷重ファイルのインポート(&K)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(273, 6)
        '
        '上書き保存ToolStripMenuItem
        '
        Me.上書き保存ToolStripMenuItem.Name = "上書き保存ToolStripMenuItem"
        Me.上書き保存ToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.上書き保存ToolStripMenuItem.Text = "上書き保存(&S)"
        '
        '名前を付けて保存ToolStripMenuItem
        '
        Me.名前を付けて保存ToolStripMenuItem.Name = "名前を付けて保存ToolStripMenuItem"
        Me.名前を付けて保存ToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.名前を付けて保存ToolStripMenuItem.Text = "名前を付けて保存(&A)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(273, 6)
        '
        '帳票印刷ToolStripMenuItem
        '
        Me.帳票印刷ToolStripMenuItem.Name = "帳票印刷ToolStripMenuItem"
        Me.帳票印刷ToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.帳票印刷ToolStripMenuItem.Text = "帳票印刷(&P)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(273, 6)
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(276, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile"
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(276, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile"
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(276, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile"
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(276, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile"
        '
        'MenuItem_RecentFile05
        '
        Me.MenuItem_RecentFile05.Name = "MenuItem_RecentFile05"
        Me.MenuItem_RecentFile05.Size = New System.Drawing.Size(276, 22)
        Me.MenuItem_RecentFile05.Text = "RecentFile"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(273, 6)
        '
        'システムの終了XToolStripMenuItem
        '
        Me.システムの終了XToolStripMenuItem.Name = "システムの終了XToolStripMenuItem"
        Me.システムの終了XToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.システムの終了XToolStripMenuItem.Text = "システムの終了(&X)"
        '
        '入力IToolStripMenuItem
        '
        Me.入力IToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設計条件ToolStripMenuItem, Me.堤体寸法ToolStripMenuItem, Me.外力ToolStripMenuItem, Me.安全係数ToolStripMenuItem, Me.疲労破壊ToolStripMenuItem, Me.模式図ToolStripMenuItem})
        Me.入力IToolStripMenuItem.Name = "入力IToolStripMenuItem"
        Me.入力IToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.入力IToolStripMenuItem.Text = "入力(&I)"
        '
        '設計条件ToolStripMenuItem
        '
        Me.設計条件ToolStripMenuItem.Name = "設計条件ToolStripMenuItem"
        Me.設計条件ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.設計条件ToolStripMenuItem.Text = "設計条件(&S)"
        '
        '堤体寸法ToolStripMenuItem
        '
        Me.堤体寸法ToolStripMenuItem.Name = "堤体寸法ToolStripMenuItem"
        Me.堤体寸法ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.堤体寸法ToolStripMenuItem.Text = "堤体寸法(&T))"
        '
        '外力ToolStripMenuItem
        '
        Me.外力ToolStripMenuItem.Name = "外力ToolStripMenuItem"
        Me.外力ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.外力ToolStripMenuItem.Text = "外力(&G)"
        '
        '安全係数ToolStripMenuItem
        '
        Me.安全係数ToolStripMenuItem.Name = "安全係数ToolStripMenuItem"
        Me.安全係数ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.安全係数ToolStripMenuItem.Text = "安全係数(&A)"
        '
        '疲労破壊ToolStripMenuItem
        '
        Me.疲労破壊ToolStripMenuItem.Name = "疲労破壊ToolStripMenuItem"
        Me.疲労破壊ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.疲労破壊ToolStripMenuItem.Text = "疲労破壊(&H)"
        '
        '模式図ToolStripMenuItem
        '
        Me.模式図ToolStripMenuItem.Name = "模式図ToolStripMenuItem"
        Me.模式図ToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.模式図ToolStripMenuItem.Text = "模式図(&G)"
        '
        '配筋計算帳票作成CToolStripMenuItem
        '
        Me.配筋計算帳票作成CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.自動配筋ルール付加ToolStripMenuItem, Me.自動配筋ToolStripMenuItem, Me.修正配筋ToolStripMenuItem})
        Me.配筋計算帳票作成CToolStripMenuItem.Name = "配筋計算帳票作成CToolStripMenuItem"
        Me.配筋計算帳票作成CToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.配筋計算帳票作成CToolStripMenuItem.Text = "配筋計算帳票作成(&C)"
        '
        '自動配筋ルール付加ToolStripMenuItem
        '
        Me.自動配筋ルール付加ToolStripMenuItem.Name = "自動配筋ルール付加ToolStripMenuItem"
        Me.自動配筋ルール付加ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.自動配筋ルール付加ToolStripMenuItem.Tag = "0"
        Me.自動配筋ルール付加ToolStripMenuItem.Text = "自動配筋ルール付加(&B)"
        '
        '自動配筋ToolStripMenuItem
        '
        Me.自動配筋ToolStripMenuItem.Name = "自動配筋ToolStripMenuItem"
        Me.自動配筋ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.自動配筋ToolStripMenuItem.Tag = "0"
        Me.自動配筋ToolStripMenuItem.Text = "自動配筋(&A)"
        '
        '修正配筋ToolStripMenuItem
        '
        Me.修正配筋ToolStripMenuItem.Name = "修正配筋ToolStripMenuItem"
        Me.修正配筋ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.修正配筋ToolStripMenuItem.Tag = "1"
        Me.修正配筋ToolStripMenuItem.Text = "修正配筋(&R)"
        '
        '配筋編集RootToolStripMenuItem
        '
        Me.配筋編集RootToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.配筋編集ToolStripMenuItem})
        Me.配筋編集RootToolStripMenuItem.Name = "配筋編集RootToolStripMenuItem"
        Me.配筋編集RootToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.配筋編集RootToolStripMenuItem.Text = "配筋編集(E)"
        '
        '配筋編集ToolStripMenuItem
        '
        Me.配筋編集ToolStripMenuItem.Name = "配筋編集ToolStripMenuItem"
        Me.配筋編集ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.配筋編集ToolStripMenuItem.Text = "配筋編集(E)"
        '
        '検討ToolStripMenuItem
        '
        Me.検討ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.不等沈下FToolStripMenuItem})
        Me.検討ToolStripMenuItem.Name = "検討ToolStripMenuItem"
        Me.検討ToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.検討ToolStripMenuItem.Text = "検討(&K)"
        '
        '不等沈下FToolStripMenuItem
        '
        Me.不等沈下FToolStripMenuItem.Name = "不等沈下FToolStripMenuItem"
        Me.不等沈下FToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.不等沈下FToolStripMenuItem.Text = "不等沈下(&F)"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.操作説明HToolStripMenuItem, Me.商品概説GToolStripMenuItem, Me.よくあるご質問FAQToolStripMenuItem, Me.ToolStripSeparator5, Me.バージョン情報VToolStripMenuItem, Me.ToolStripSeparator6, Me.ライセンス認証ユーザーページToolStripMenuItem, Me.更新履歴の確認ToolStripMenuItem, Me.最新バージョンの確認ToolStripMenuItem, Me.起動時に最新バージョンをチェックToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        '操作説明HToolStripMenuItem
        '
        Me.操作説明HToolStripMenuItem.Name = "操作説明HToolStripMenuItem"
        Me.操作説明HToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.操作説明HToolStripMenuItem.Text = "操作説明(&H)"
        '
        '商品概説GToolStripMenuItem
        '
        Me.商品概説GToolStripMenuItem.Name = "商品概説GToolStripMenuItem"
        Me.商品概説GToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.商品概説GToolStripMenuItem.Text = "商品概説(&G)"
        '
        'よくあるご質問FAQToolStripMenuItem
        '
        Me.よくあるご質問FAQToolStripMenuItem.Name = "よくあるご質問FAQToolStripMenuItem"
        Me.よくあるご質問FAQToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.よくあるご質問FAQToolStripMenuItem.Text = "よくあるご質問(FAQ)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(227, 6)
        '
        'バージョン情報VToolStripMenuItem
        '
        Me.バージョン情報VToolStripMenuItem.Name = "バージョン情報VToolStripMenuItem"
        Me.バージョン情報VToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.バージョン情報VToolStripMenuItem.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(227, 6)
        '
        'ライセンス認証ユーザーページToolStripMenuItem
        '
        Me.ライセンス認証ユーザーページToolStripMenuItem.Name = "ライセンス認証ユーザーページToolStripMenuItem"
        Me.ライセンス認証ユーザーページToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ライセンス認証ユーザーページToolStripMenuItem.Text = "ライセンス認証ユーザーページ"
        '
        '更新履歴の確認ToolStripMenuItem
        '
        Me.更新履歴の確認ToolStripMenuItem.Name = "更新履歴の確認ToolStripMenuItem"
        Me.更新履歴の確認ToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.更新履歴の確認ToolStripMenuItem.Text = "更新履歴の確認"
        '
        '最新バージョンの確認ToolStripMenuItem
        '
        Me.最新バージョンの確認ToolStripMenuItem.Name = "最新バージョンの確認ToolStripMenuItem"
        Me.最新バージョンの確認ToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.最新バージョンの確認ToolStripMenuItem.Text = "最新バージョンの確認"
        '
        '起動時に最新バージョンをチェックToolStripMenuItem
        '
        Me.起動時に最新バージョンをチェックToolStripMenuItem.Name = "起動時に最新バージョンをチェックToolStripMenuItem"
        Me.起動時に最新バージョンをチェックToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.起動時に最新バージョンをチェックToolStripMenuItem.Text = "起動時の最新バージョンをチェック"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規作成ToolStripButton, Me.開くToolStripButton, Me.上書き保存ToolStripButton, Me.ToolStripSeparator8, Me.自動配筋ルール付加ToolStripButton, Me.自動配筋ToolStripButton, Me.修正配筋ToolStripButton, Me.ToolStripSeparator7, Me.帳票印刷ToolStripButton, Me.ToolStripSeparator9, Me.操作説明ToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(5125, 25)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        '新規作成ToolStripButton
        '
        Me.新規作成ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.新規作成ToolStripButton.Image = CType(resources.GetObject("新規作成ToolStripButton.Image"), System.Drawing.Image)
        Me.新規作成ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.新規作成ToolStripButton.Name = "新規作成ToolStripButton"
        Me.新規作成ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.新規作成ToolStripButton.Text = "ToolStripButton1"
        Me.新規作成ToolStripButton.ToolTipText = "新規"
        '
        '開くToolStripButton
        '
        Me.開くToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.開くToolStripButton.Image = CType(resources.GetObject("開くToolStripButton.Image"), System.Drawing.Image)
        Me.開くToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.開くToolStripButton.Name = "開くToolStripButton"
        Me.開くToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.開くToolStripButton.Text = "ToolStripButton2"
        Me.開くToolStripButton.ToolTipText = "開く"
        '
        '上書き保存ToolStripButton
        '
        Me.上書き保存ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.上書き保存ToolStripButton.Image = CType(resources.GetObject("上書き保存ToolStripButton.Image"), System.Drawing.Image)
        Me.上書き保存ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.上書き保存ToolStripButton.Name = "上書き保存ToolStripButton"
        Me.上書き保存ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.上書き保存ToolStripButton.Text = "ToolStripButton3"
        Me.上書き保存ToolStripButton.ToolTipText = "上書き保存"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        '自動配筋ルール付加ToolStripButton
        '
        Me.自動配筋ルール付加ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.自動配筋ルール付加ToolStripButton.Image = CType(resources.GetObject("自動配筋ルール付加ToolStripButton.Image"), System.Drawing.Image)
        Me.自動配筋ルール付加ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.自動配筋ルール付加ToolStripButton.Name = "自動配筋ルール付加ToolStripButton"
        Me.自動配筋ルール付加ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.自動配筋ルール付加ToolStripButton.Text = "ToolStripButton4"
        Me.自動配筋ルール付加ToolStripButton.ToolTipText = "自動配筋ルール付加"
        '
        '自動配筋ToolStripButton
        '
        Me.自動配筋ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.自動配筋ToolStripButton.Image = CType(resources.GetObject("自動配筋ToolStripButton.Image"), System.Drawing.Image)
        Me.自動配筋ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.自動配筋ToolStripButton.Name = "自動配筋ToolStripButton"
        Me.自動配筋ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.自動配筋ToolStripButton.Tag = "0"
        Me.自動配筋ToolStripButton.Text = "ToolStripButton5"
        Me.自動配筋ToolStripButton.ToolTipText = "自動配筋"
        '
        '修正配筋ToolStripButton
        '
        Me.修正配筋ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.修正配筋ToolStripButton.Image = CType(resources.GetObject("修正配筋ToolStripButton.Image"), System.Drawing.Image)
        Me.修正配筋ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.修正配筋ToolStripButton.Name = "修正配筋ToolStripButton"
        Me.修正配筋ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.修正配筋ToolStripButton.Tag = "1"
        Me.修正配筋ToolStripButton.Text = "ToolStripButton6"
        Me.修正配筋ToolStripButton.ToolTipText = "修正配筋"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        '帳票印刷ToolStripButton
        '
        Me.帳票印刷ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.帳票印刷ToolStripButton.Image = CType(resources.GetObject("帳票印刷ToolStripButton.Image"), System.Drawing.Image)
        Me.帳票印刷ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.帳票印刷ToolStripButton.Name = "帳票印刷ToolStripButton"
        Me.帳票印刷ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.帳票印刷ToolStripButton.Text = "ToolStripButton7"
        Me.帳票印刷ToolStripButton.ToolTipText = "印刷"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        '操作説明ToolStripButton
        '
        Me.操作説明ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.操作説明ToolStripButton.Image = CType(resources.GetObject("操作説明ToolStripButton.Image"), System.Drawing.Image)
        Me.操作説明ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.操作説明ToolStripButton.Name = "操作説明ToolStripButton"
        Me.操作説明ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.操作説明ToolStripButton.Text = "ToolStripButton8"
        Me.操作説明ToolStripButton.ToolTipText = "ヘルプ"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1392)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(5125, 29)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 24)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(200, 24)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設計条件ToolStripButton, Me.堤体寸法ToolStripButton, Me.外力ToolStripButton, Me.配筋編集ToolStripButton, Me.安全ToolStripButton, Me.疲労破壊ToolStripButton, Me.模式図ToolStripButton})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(5125, 41)
        Me.ToolStrip2.TabIndex = 16
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        '設計条件ToolStripButton
        '
        Me.設計条件ToolStripButton.AutoSize = False
        Me.設計条件ToolStripButton.CheckOnClick = True
        Me.設計条件ToolStripButton.Image = CType(resources.GetObject("設計条件ToolStripButton.Image"), System.Drawing.Image)
        Me.設計条件ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.設計条件ToolStripButton.Name = "設計条件ToolStripButton"
        Me.設計条件ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.設計条件ToolStripButton.Text = "設計条件"
        Me.設計条件ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '堤体寸法ToolStripButton
        '
        Me.堤体寸法ToolStripButton.AutoSize = False
        Me.堤体寸法ToolStripButton.CheckOnClick = True
        Me.堤体寸法ToolStripButton.Image = CType(resources.GetObject("堤体寸法ToolStripButton.Image"), System.Drawing.Image)
        Me.堤体寸法ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.堤体寸法ToolStripButton.Name = "堤体寸法ToolStripButton"
        Me.堤体寸法ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.堤体寸法ToolStripButton.Text = "堤体寸法"
        Me.堤体寸法ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '外力ToolStripButton
        '
        Me.外力ToolStripButton.AutoSize = False
        Me.外力ToolStripButton.CheckOnClick = True
        Me.外力ToolStripButton.Image = CType(resources.GetObject("外力ToolStripButton.Image"), System.Drawing.Image)
        Me.外力ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.外力ToolStripButton.Name = "外力ToolStripButton"
        Me.外力ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.外力ToolStripButton.Text = "外力"
        Me.外力ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '配筋編集ToolStripButton
        '
        Me.配筋編集ToolStripButton.AutoSize = False
        Me.配筋編集ToolStripButton.CheckOnClick = True
        Me.配筋編集ToolStripButton.Image = CType(resources.GetObject("配筋編集ToolStripButton.Image"), System.Drawing.Image)
        Me.配筋編集ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.配筋編集ToolStripButton.Name = "配筋編集ToolStripButton"
        Me.配筋編集ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.配筋編集ToolStripButton.Text = "配筋編集"
        Me.配筋編集ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '安全ToolStripButton
        '
        Me.安全ToolStripButton.AutoSize = False
        Me.安全ToolStripButton.CheckOnClick = True
        Me.安全ToolStripButton.Image = CType(resources.GetObject("安全ToolStripButton.Image"), System.Drawing.Image)
        Me.安全ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.安全ToolStripButton.Name = "安全ToolStripButton"
        Me.安全ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.安全ToolStripButton.Text = "安全係数"
        Me.安全ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '疲労破壊ToolStripButton
        '
        Me.疲労破壊ToolStripButton.AutoSize = False
        Me.疲労破壊ToolStripButton.CheckOnClick = True
    End Sub

End Class
