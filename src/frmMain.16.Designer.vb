Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(12, 15)
        Me.Label337.TabIndex = 1
        Me.Label337.Text = ")"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(55, 106)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(12, 15)
        Me.Label338.TabIndex = 117
        Me.Label338.Text = "("
        '
        'txtKesu1_1
        '
        Me.txtKesu1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_1.Location = New System.Drawing.Point(73, 101)
        Me.txtKesu1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_1.Name = "txtKesu1_1"
        Me.txtKesu1_1.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_1.TabIndex = 1
        Me.txtKesu1_1.Tag = "1"
        Me.txtKesu1_1.Text = "1.0"
        Me.txtKesu1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_0
        '
        Me.txtKesu1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_0.Location = New System.Drawing.Point(73, 76)
        Me.txtKesu1_0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_0.Name = "txtKesu1_0"
        Me.txtKesu1_0.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_0.TabIndex = 0
        Me.txtKesu1_0.Tag = "0"
        Me.txtKesu1_0.Text = "0.9"
        Me.txtKesu1_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(104, 316)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(12, 15)
        Me.Label347.TabIndex = 114
        Me.Label347.Text = ")"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(55, 316)
        Me.Label348.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(12, 15)
        Me.Label348.TabIndex = 113
        Me.Label348.Text = "("
        '
        'txtKesu1_21
        '
        Me.txtKesu1_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_21.Location = New System.Drawing.Point(73, 311)
        Me.txtKesu1_21.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_21.Name = "txtKesu1_21"
        Me.txtKesu1_21.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_21.TabIndex = 23
        Me.txtKesu1_21.Tag = "21"
        Me.txtKesu1_21.Text = "0.5"
        Me.txtKesu1_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_20
        '
        Me.txtKesu1_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_20.Location = New System.Drawing.Point(73, 286)
        Me.txtKesu1_20.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_20.Name = "txtKesu1_20"
        Me.txtKesu1_20.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_20.TabIndex = 22
        Me.txtKesu1_20.Tag = "20"
        Me.txtKesu1_20.Text = "0.9"
        Me.txtKesu1_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_13
        '
        Me.txtKesu1_13.Enabled = False
        Me.txtKesu1_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_13.Location = New System.Drawing.Point(73, 206)
        Me.txtKesu1_13.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_13.Name = "txtKesu1_13"
        Me.txtKesu1_13.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_13.TabIndex = 9
        Me.txtKesu1_13.Tag = "13"
        Me.txtKesu1_13.Text = "(-)"
        Me.txtKesu1_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_12
        '
        Me.txtKesu1_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_12.Location = New System.Drawing.Point(73, 181)
        Me.txtKesu1_12.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_12.Name = "txtKesu1_12"
        Me.txtKesu1_12.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_12.TabIndex = 8
        Me.txtKesu1_12.Tag = "12"
        Me.txtKesu1_12.Text = "1.0"
        Me.txtKesu1_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_15
        '
        Me.txtKesu1_15.Enabled = False
        Me.txtKesu1_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_15.Location = New System.Drawing.Point(136, 206)
        Me.txtKesu1_15.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_15.Name = "txtKesu1_15"
        Me.txtKesu1_15.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_15.TabIndex = 11
        Me.txtKesu1_15.Tag = "15"
        Me.txtKesu1_15.Text = "(-)"
        Me.txtKesu1_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_14
        '
        Me.txtKesu1_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_14.Location = New System.Drawing.Point(136, 181)
        Me.txtKesu1_14.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_14.Name = "txtKesu1_14"
        Me.txtKesu1_14.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_14.TabIndex = 10
        Me.txtKesu1_14.Tag = "14"
        Me.txtKesu1_14.Text = "1.0"
        Me.txtKesu1_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.ForeColor = System.Drawing.Color.Blue
        Me.Label373.Location = New System.Drawing.Point(19, 476)
        Me.Label373.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(253, 15)
        Me.Label373.TabIndex = 103
        Me.Label373.Text = "※常時－側壁は係数２の値を使用します"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(19, 455)
        Me.Label372.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(258, 15)
        Me.Label372.TabIndex = 102
        Me.Label372.Text = "()なし：安全性(断面破壊)  ()あり：使用性"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label495)
        Me.Panel87.Location = New System.Drawing.Point(723, 389)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(133, 53)
        Me.Panel87.TabIndex = 101
        '
        'Label495
        '
        Me.Label495.AutoSize = True
        Me.Label495.Location = New System.Drawing.Point(17, 18)
        Me.Label495.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(92, 15)
        Me.Label495.TabIndex = 17
        Me.Label495.Text = "隔壁(据付時)"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label494)
        Me.Panel88.Location = New System.Drawing.Point(723, 336)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(133, 54)
        Me.Panel88.TabIndex = 100
        '
        'Label494
        '
        Me.Label494.AutoSize = True
        Me.Label494.Location = New System.Drawing.Point(17, 18)
        Me.Label494.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(92, 15)
        Me.Label494.TabIndex = 17
        Me.Label494.Text = "側壁(浮遊時)"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label493)
        Me.Panel89.Location = New System.Drawing.Point(723, 284)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(133, 53)
        Me.Panel89.TabIndex = 99
        '
        'Label493
        '
        Me.Label493.AutoSize = True
        Me.Label493.Location = New System.Drawing.Point(17, 18)
        Me.Label493.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(92, 15)
        Me.Label493.TabIndex = 17
        Me.Label493.Text = "底版(浮遊時)"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label492)
        Me.Panel90.Location = New System.Drawing.Point(723, 231)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(133, 54)
        Me.Panel90.TabIndex = 98
        '
        'Label492
        '
        Me.Label492.AutoSize = True
        Me.Label492.Location = New System.Drawing.Point(43, 18)
        Me.Label492.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(37, 15)
        Me.Label492.TabIndex = 17
        Me.Label492.Text = "側壁"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label490)
        Me.Panel91.Controls.Add(Me.Label491)
        Me.Panel91.Location = New System.Drawing.Point(723, 179)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(133, 53)
        Me.Panel91.TabIndex = 97
        '
        'Label490
        '
        Me.Label490.AutoSize = True
        Me.Label490.Location = New System.Drawing.Point(5, 5)
        Me.Label490.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(115, 15)
        Me.Label490.TabIndex = 17
        Me.Label490.Text = "底版(上載荷重は"
        '
        'Label491
        '
        Me.Label491.AutoSize = True
        Me.Label491.Location = New System.Drawing.Point(5, 30)
        Me.Label491.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label491.Name = "Label491"
        Me.Label491.Size = New System.Drawing.Size(84, 15)
        Me.Label491.TabIndex = 16
        Me.Label491.Text = "地震時の値)"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label502)
        Me.Panel93.Controls.Add(Me.Label503)
        Me.Panel93.Location = New System.Drawing.Point(723, 73)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(133, 54)
        Me.Panel93.TabIndex = 95
        '
        'Label502
        '
        Me.Label502.AutoSize = True
        Me.Label502.Location = New System.Drawing.Point(4, 5)
        Me.Label502.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(115, 15)
        Me.Label502.TabIndex = 15
        Me.Label502.Text = "底版(上載荷重は"
        '
        'Label503
        '
        Me.Label503.AutoSize = True
        Me.Label503.Location = New System.Drawing.Point(4, 30)
        Me.Label503.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(102, 15)
        Me.Label503.TabIndex = 14
        Me.Label503.Text = "底版反力分含)"
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label504)
        Me.Panel94.Location = New System.Drawing.Point(723, 22)
        Me.Panel94.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(133, 52)
        Me.Panel94.TabIndex = 94
        '
        'Label504
        '
        Me.Label504.AutoSize = True
        Me.Label504.Location = New System.Drawing.Point(4, 19)
        Me.Label504.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(37, 15)
        Me.Label504.TabIndex = 0
        Me.Label504.Text = "備考"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label489)
        Me.Panel86.Location = New System.Drawing.Point(659, 22)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(65, 52)
        Me.Panel86.TabIndex = 86
        '
        'Label489
        '
        Me.Label489.AutoSize = True
        Me.Label489.Location = New System.Drawing.Point(4, 19)
        Me.Label489.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(52, 15)
        Me.Label489.TabIndex = 0
        Me.Label489.Text = "動水圧"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label407)
        Me.Panel43.Location = New System.Drawing.Point(531, 22)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(129, 27)
        Me.Panel43.TabIndex = 50
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(16, 6)
        Me.Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(82, 15)
        Me.Label407.TabIndex = 0
        Me.Label407.Text = "施工荷重時"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label405)
        Me.Panel42.Location = New System.Drawing.Point(531, 48)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(65, 26)
        Me.Panel42.TabIndex = 48
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(3, 6)
        Me.Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(52, 15)
        Me.Label405.TabIndex = 0
        Me.Label405.Text = "据付時"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label403)
        Me.Panel41.Location = New System.Drawing.Point(595, 48)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(65, 26)
        Me.Panel41.TabIndex = 49
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.Location = New System.Drawing.Point(4, 6)
        Me.Label403.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(52, 15)
        Me.Label403.TabIndex = 0
        Me.Label403.Text = "静水時"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label400)
        Me.Panel40.Controls.Add(Me.Label401)
        Me.Panel40.Location = New System.Drawing.Point(452, 22)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(80, 52)
        Me.Panel40.TabIndex = 48
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(4, 29)
        Me.Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(67, 15)
        Me.Label400.TabIndex = 1
        Me.Label400.Text = "底版反力"
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(4, 6)
        Me.Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(64, 15)
        Me.Label401.TabIndex = 0
        Me.Label401.Text = "地震時の"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label398)
        Me.Panel39.Controls.Add(Me.Label399)
        Me.Panel39.Location = New System.Drawing.Point(388, 22)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(65, 52)
        Me.Panel39.TabIndex = 47
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(8, 29)
        Me.Label398.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(37, 15)
        Me.Label398.TabIndex = 1
        Me.Label398.Text = "荷重"
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(8, 6)
        Me.Label399.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(37, 15)
        Me.Label399.TabIndex = 0
        Me.Label399.Text = "上載"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label354)
        Me.Panel17.Controls.Add(Me.Label355)
        Me.Panel17.Location = New System.Drawing.Point(245, 22)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(65, 52)
        Me.Panel17.TabIndex = 25
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(8, 29)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(37, 15)
        Me.Label354.TabIndex = 1
        Me.Label354.Text = "土圧"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(8, 6)
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(37, 15)
        Me.Label355.TabIndex = 0
        Me.Label355.Text = "内部"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label352)
        Me.Panel16.Controls.Add(Me.Label353)
        Me.Panel16.Location = New System.Drawing.Point(309, 22)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(80, 52)
        Me.Panel16.TabIndex = 24
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(4, 29)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(67, 15)
        Me.Label352.TabIndex = 1
        Me.Label352.Text = "底版反力"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(4, 6)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(67, 15)
        Me.Label353.TabIndex = 0
        Me.Label353.Text = "永久荷重"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label349)
        Me.Panel14.Location = New System.Drawing.Point(20, 284)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(34, 158)
        Me.Panel14.TabIndex = 20
        '
        'Label349
        '
        Me.Label349.Location = New System.Drawing.Point(4, 51)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(23, 55)
        Me.Label349.TabIndex = 3
        Me.Label349.Text = "施工時"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label342)
        Me.Panel10.Location = New System.Drawing.Point(20, 179)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(34, 106)
        Me.Panel10.TabIndex = 14
        '
        'Label342
        '
        Me.Label342.Location = New System.Drawing.Point(4, 26)
        Me.Label342.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(23, 55)
        Me.Label342.TabIndex = 3
        Me.Label342.Text = "地震時"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Label333)
        Me.Panel5.Location = New System.Drawing.Point(20, 73)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(34, 107)
        Me.Panel5.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label339)
        Me.Panel8.Controls.Add(Me.Label340)
        Me.Panel8.Controls.Add(Me.TextBox276)
        Me.Panel8.Controls.Add(Me.TextBox277)
        Me.Panel8.Location = New System.Drawing.Point(52, 54)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(65, 53)
        Me.Panel8.TabIndex = 17
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(49, 31)
        Me.Label339.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(12, 15)
        Me.Label339.TabIndex = 15
        Me.Label339.Text = ")"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(0, 31)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(12, 15)
        Me.Label340.TabIndex = 14
        Me.Label340.Text = "("
        '
        'TextBox276
        '
        Me.TextBox276.Location = New System.Drawing.Point(9, 26)
        Me.TextBox276.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox276.Name = "TextBox276"
        Me.TextBox276.Size = New System.Drawing.Size(39, 22)
        Me.TextBox276.TabIndex = 13
        Me.TextBox276.Text = "1.2"
        '
        'TextBox277
        '
        Me.TextBox277.Location = New System.Drawing.Point(9, 1)
        Me.TextBox277.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox277.Name = "TextBox277"
        Me.TextBox277.Size = New System.Drawing.Size(39, 22)
        Me.TextBox277.TabIndex = 12
        Me.TextBox277.Text = "1.1"
        '
        'Label333
        '
        Me.Label333.Location = New System.Drawing.Point(4, 30)
        Me.Label333.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(23, 40)
        Me.Label333.TabIndex = 3
        Me.Label333.Text = "常時"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label332)
        Me.Panel4.Controls.Add(Me.Label325)
        Me.Panel4.Location = New System.Drawing.Point(181, 22)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(65, 52)
        Me.Panel4.TabIndex = 5
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(8, 29)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(37, 15)
        Me.Label332.TabIndex = 1
        Me.Label332.Text = "水圧"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(8, 6)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(37, 15)
        Me.Label325.TabIndex = 0
        Me.Label325.Text = "内部"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label324)
        Me.Panel3.Location = New System.Drawing.Point(117, 22)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(65, 52)
        Me.Panel3.TabIndex = 4
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(5, 19)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(52, 15)
        Me.Label324.TabIndex = 0
        Me.Label324.Text = "静水圧"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label323)
        Me.Panel2.Location = New System.Drawing.Point(53, 22)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(65, 52)
        Me.Panel2.TabIndex = 3
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(11, 19)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(37, 15)
        Me.Label323.TabIndex = 0
        Me.Label323.Text = "自重"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label322)
        Me.Panel1.Location = New System.Drawing.Point(20, 22)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(34, 52)
        Me.Panel1.TabIndex = 2
        '
        'Label322
        '
        Me.Label322.Location = New System.Drawing.Point(4, 10)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(23, 38)
        Me.Label322.TabIndex = 3
        Me.Label322.Text = "状態"
        '
        'Panel92
        '
        Me.Panel92.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label500)
        Me.Panel92.Location = New System.Drawing.Point(723, 126)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(133, 54)
        Me.Panel92.TabIndex = 96
        '
        'Label500
        '
        Me.Label500.AutoSize = True
        Me.Label500.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label500.Location = New System.Drawing.Point(43, 20)
        Me.Label500.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(29, 12)
        Me.Label500.TabIndex = 16
        Me.Label500.Text = "側壁"
        '
        'txtKesu1_8
        '
        Me.txtKesu1_8.Enabled = False
        Me.txtKesu1_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_8.Location = New System.Drawing.Point(201, 129)
        Me.txtKesu1_8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_8.Name = "txtKesu1_8"
        Me.txtKesu1_8.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_8.TabIndex = 172
        Me.txtKesu1_8.Tag = "8"
        Me.txtKesu1_8.Text = "1.1"
        Me.txtKesu1_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl安全
        '
        Me.TabControl安全.Controls.Add(Me.TabPage係数1)
        Me.TabControl安全.Controls.Add(Me.TabPage係数2)
        Me.TabControl安全.Controls.Add(Me.TabPage係数3)
        Me.TabControl安全.Location = New System.Drawing.Point(17, 107)
        Me.TabControl安全.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl安全.Name = "TabControl安全"
        Me.TabControl安全.SelectedIndex = 0
        Me.TabControl安全.Size = New System.Drawing.Size(979, 674)
        Me.TabControl安全.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl安全.TabIndex = 19
        '
        'TabControl配筋
        '
        Me.TabControl配筋.Controls.Add(Me.TabPage配筋1)
        Me.TabControl配筋.Controls.Add(Me.TabPage配筋2)
        Me.TabControl配筋.Controls.Add(Me.TabPage配筋3)
        Me.TabControl配筋.Location = New System.Drawing.Point(1216, 285)
        Me.TabControl配筋.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl配筋.Name = "TabControl配筋"
        Me.TabControl配筋.SelectedIndex = 0
        Me.TabControl配筋.Size = New System.Drawing.Size(230, 65)
        Me.TabControl配筋.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl配筋.TabIndex = 22
        '
        'TabPage配筋1
        '
        Me.TabPage配筋1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage配筋1.Controls.Add(Me.Button3)
        Me.TabPage配筋1.Controls.Add(Me.Label603)
        Me.TabPage配筋1.Controls.Add(Me.Button5)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV底版堤頭側法平下側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV底版堤頭側法平上側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV底版法直下側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV底版法直上側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV側壁鉛直外側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV側壁鉛直内側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV側壁水平外側)
        Me.TabPage配筋1.Controls.Add(Me.BtnCSV側壁水平内側)
        Me.TabPage配筋1.Controls.Add(Me.Label468)
        Me.TabPage配筋1.Controls.Add(Me.Button49)
        Me.TabPage配筋1.Controls.Add(Me.txtしきい値)
        Me.TabPage配筋1.Controls.Add(Me.Label467)
        Me.TabPage配筋1.Controls.Add(Me.GroupBoxフーチング親)
        Me.TabPage配筋1.Controls.Add(Me.GroupBox隔壁親)
        Me.TabPage配筋1.Controls.Add(Me.GroupBox側壁親)
        Me.TabPage配筋1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage配筋1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage配筋1.Name = "TabPage配筋1"
        Me.TabPage配筋1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage配筋1.Size = New System.Drawing.Size(222, 36)
        Me.TabPage配筋1.TabIndex = 0
        Me.TabPage配筋1.Text = "配筋編集(1)"
        '
        'Label603
        '
        Me.Label603.AutoSize = True
        Me.Label603.ForeColor = System.Drawing.Color.Blue
        Me.Label603.Location = New System.Drawing.Point(32, 495)
        Me.Label603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(862, 15)
        Me.Label603.TabIndex = 68
        Me.Label603.Text = "※しきい値(%)：チェック用のしきい値を入力します。許容値＝許容値xしきい値(%)でOUT" & _
    "の箇所を緑色で表示します。計算結果には影響しません。"
        '
        'BtnCSV底版堤頭側法平下側
        '
        Me.BtnCSV底版堤頭側法平下側.Location = New System.Drawing.Point(796, 396)
        Me.BtnCSV底版堤頭側法平下側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV底版堤頭側法平下側.Name = "BtnCSV底版堤頭側法平下側"
        Me.BtnCSV底版堤頭側法平下側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV底版堤頭側法平下側.TabIndex = 67
        Me.BtnCSV底版堤頭側法平下側.Tag = "9"
        Me.BtnCSV底版堤頭側法平下側.Text = "底版堤頭側法平下側"
        Me.BtnCSV底版堤頭側法平下側.UseVisualStyleBackColor = True
        Me.BtnCSV底版堤頭側法平下側.Visible = False
        '
        'BtnCSV底版堤頭側法平上側
        '
        Me.BtnCSV底版堤頭側法平上側.Location = New System.Drawing.Point(796, 355)
        Me.BtnCSV底版堤頭側法平上側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV底版堤頭側法平上側.Name = "BtnCSV底版堤頭側法平上側"
        Me.BtnCSV底版堤頭側法平上側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV底版堤頭側法平上側.TabIndex = 66
        Me.BtnCSV底版堤頭側法平上側.Tag = "8"
        Me.BtnCSV底版堤頭側法平上側.Text = "底版堤頭側法平上側"
        Me.BtnCSV底版堤頭側法平上側.UseVisualStyleBackColor = True
        Me.BtnCSV底版堤頭側法平上側.Visible = False
        '
        'BtnCSV底版法直下側
        '
        Me.BtnCSV底版法直下側.Location = New System.Drawing.Point(796, 313)
        Me.BtnCSV底版法直下側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV底版法直下側.Name = "BtnCSV底版法直下側"
        Me.BtnCSV底版法直下側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV底版法直下側.TabIndex = 65
        Me.BtnCSV底版法直下側.Tag = "5"
        Me.BtnCSV底版法直下側.Text = "底版法直下側"
        Me.BtnCSV底版法直下側.UseVisualStyleBackColor = True
        Me.BtnCSV底版法直下側.Visible = False
        '
        'BtnCSV底版法直上側
        '
        Me.BtnCSV底版法直上側.Location = New System.Drawing.Point(796, 273)
        Me.BtnCSV底版法直上側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV底版法直上側.Name = "BtnCSV底版法直上側"
        Me.BtnCSV底版法直上側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV底版法直上側.TabIndex = 64
        Me.BtnCSV底版法直上側.Tag = "4"
        Me.BtnCSV底版法直上側.Text = "底版法直上側"
        Me.BtnCSV底版法直上側.UseVisualStyleBackColor = True
        Me.BtnCSV底版法直上側.Visible = False
        '
        'BtnCSV側壁鉛直外側
        '
        Me.BtnCSV側壁鉛直外側.Location = New System.Drawing.Point(602, 396)
        Me.BtnCSV側壁鉛直外側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV側壁鉛直外側.Name = "BtnCSV側壁鉛直外側"
        Me.BtnCSV側壁鉛直外側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV側壁鉛直外側.TabIndex = 63
        Me.BtnCSV側壁鉛直外側.Tag = "3"
        Me.BtnCSV側壁鉛直外側.Text = "側壁鉛直外側"
        Me.BtnCSV側壁鉛直外側.UseVisualStyleBackColor = True
        Me.BtnCSV側壁鉛直外側.Visible = False
        '
        'BtnCSV側壁鉛直内側
        '
        Me.BtnCSV側壁鉛直内側.Location = New System.Drawing.Point(602, 355)
        Me.BtnCSV側壁鉛直内側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV側壁鉛直内側.Name = "BtnCSV側壁鉛直内側"
        Me.BtnCSV側壁鉛直内側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV側壁鉛直内側.TabIndex = 62
        Me.BtnCSV側壁鉛直内側.Tag = "2"
        Me.BtnCSV側壁鉛直内側.Text = "※側壁鉛直内側"
        Me.BtnCSV側壁鉛直内側.UseVisualStyleBackColor = True
        Me.BtnCSV側壁鉛直内側.Visible = False
        '
        'BtnCSV側壁水平外側
        '
        Me.BtnCSV側壁水平外側.Location = New System.Drawing.Point(602, 313)
        Me.BtnCSV側壁水平外側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV側壁水平外側.Name = "BtnCSV側壁水平外側"
        Me.BtnCSV側壁水平外側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV側壁水平外側.TabIndex = 61
        Me.BtnCSV側壁水平外側.Tag = "1"
        Me.BtnCSV側壁水平外側.Text = "側壁水平外側"
        Me.BtnCSV側壁水平外側.UseVisualStyleBackColor = True
        Me.BtnCSV側壁水平外側.Visible = False
        '
        'BtnCSV側壁水平内側
        '
        Me.BtnCSV側壁水平内側.Location = New System.Drawing.Point(602, 273)
        Me.BtnCSV側壁水平内側.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCSV側壁水平内側.Name = "BtnCSV側壁水平内側"
        Me.BtnCSV側壁水平内側.Size = New System.Drawing.Size(185, 29)
        Me.BtnCSV側壁水平内側.TabIndex = 60
        Me.BtnCSV側壁水平内側.Tag = "0"
        Me.BtnCSV側壁水平内側.Text = "※側壁水平内側"
        Me.BtnCSV側壁水平内側.UseVisualStyleBackColor = True
        Me.BtnCSV側壁水平内側.Visible = False
        '
        'Label468
        '
        Me.Label468.AutoSize = True
        Me.Label468.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label468.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label468.Location = New System.Drawing.Point(16, 270)
        Me.Label468.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(327, 15)
        Me.Label468.TabIndex = 59
        Me.Label468.Text = "↑改行がエラーとなるのでFormLoad時に記載"
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(206, 455)
        Me.Button49.Margin = New System.Windows.Forms.Padding(4)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(121, 28)
        Me.Button49.TabIndex = 58
        Me.Button49.Text = "しきい値を反映"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'txtしきい値
        '
        Me.txtしきい値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtしきい値.Location = New System.Drawing.Point(124, 457)
        Me.txtしきい値.Margin = New System.Windows.Forms.Padding(4)
        Me.txtしきい値.Name = "txtしきい値"
        Me.txtしきい値.Size = New System.Drawing.Size(61, 22)
        Me.txtしきい値.TabIndex = 57
        Me.txtしきい値.Text = "100"
        '
        'Label467
        '
        Me.Label467.AutoSize = True
        Me.Label467.Location = New System.Drawing.Point(32, 461)
        Me.Label467.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(74, 15)
        Me.Label467.TabIndex = 56
        Me.Label467.Text = "しきい値(%)"
        '
        'GroupBoxフーチング親
        '
        Me.GroupBoxフーチング親.Controls.Add(Me.ButtonTS0)
        Me.GroupBoxフーチング親.Location = New System.Drawing.Point(452, 267)
        Me.GroupBoxフーチング親.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxフーチング親.Name = "GroupBoxフーチング親"
        Me.GroupBoxフーチング親.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxフーチング親.Size = New System.Drawing.Size(107, 82)
        Me.GroupBoxフーチング親.TabIndex = 2
        Me.GroupBoxフーチング親.TabStop = False
        Me.GroupBoxフーチング親.Text = "フーチング"
        '
        'ButtonTS0
        '
        Me.ButtonTS0.Location = New System.Drawing.Point(23, 34)
        Me.ButtonTS0.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS0.Name = "ButtonTS0"
        Me.ButtonTS0.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS0.TabIndex = 41
        Me.ButtonTS0.Tag = "0"
        Me.ButtonTS0.Text = "上下"
        Me.ButtonTS0.UseVisualStyleBackColor = True
        '
        'GroupBox隔壁親
        '
        Me.GroupBox隔壁親.Controls.Add(Me.Label465)
        Me.GroupBox隔壁親.Controls.Add(Me.ButtonTS46)
        Me.GroupBox隔壁親.Controls.Add(Me.ButtonTS45)
        Me.GroupBox隔壁親.Controls.Add(Me.Label466)
        Me.GroupBox隔壁親.Controls.Add(Me.ButtonTS44)
        Me.GroupBox隔壁親.Controls.Add(Me.ButtonTS43)
        Me.GroupBox隔壁親.Location = New System.Drawing.Point(230, 267)
        Me.GroupBox隔壁親.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox隔壁親.Name = "GroupBox隔壁親"
        Me.GroupBox隔壁親.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox隔壁親.Size = New System.Drawing.Size(193, 170)
        Me.GroupBox隔壁親.TabIndex = 1
        Me.GroupBox隔壁親.TabStop = False
        Me.GroupBox隔壁親.Text = "隔壁"
        '
        'Label465
        '
        Me.Label465.AutoSize = True
        Me.Label465.Location = New System.Drawing.Point(8, 119)
        Me.Label465.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(97, 15)
        Me.Label465.TabIndex = 45
        Me.Label465.Text = "平行方向隔壁"
        '
        'ButtonTS46
        '
        Me.ButtonTS46.Location = New System.Drawing.Point(119, 125)
        Me.ButtonTS46.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS46.Name = "ButtonTS46"
        Me.ButtonTS46.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS46.TabIndex = 44
        Me.ButtonTS46.Tag = "46"
        Me.ButtonTS46.Text = "鉛直"
        Me.ButtonTS46.UseVisualStyleBackColor = True
        '
        'ButtonTS45
        '
        Me.ButtonTS45.Location = New System.Drawing.Point(119, 96)
        Me.ButtonTS45.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS45.Name = "ButtonTS45"
        Me.ButtonTS45.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS45.TabIndex = 43
        Me.ButtonTS45.Tag = "45"
        Me.ButtonTS45.Text = "水平"
        Me.ButtonTS45.UseVisualStyleBackColor = True
        '
        'Label466
        '
        Me.Label466.AutoSize = True
        Me.Label466.Location = New System.Drawing.Point(8, 44)
        Me.Label466.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(97, 15)
        Me.Label466.TabIndex = 42
        Me.Label466.Text = "直角方向隔壁"
        '
        'ButtonTS44
        '
        Me.ButtonTS44.Location = New System.Drawing.Point(119, 54)
        Me.ButtonTS44.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS44.Name = "ButtonTS44"
        Me.ButtonTS44.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS44.TabIndex = 41
        Me.ButtonTS44.Tag = "44"
        Me.ButtonTS44.Text = "鉛直"
        Me.ButtonTS44.UseVisualStyleBackColor = True
        '
        'ButtonTS43
        '
        Me.ButtonTS43.Location = New System.Drawing.Point(119, 25)
        Me.ButtonTS43.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonTS43.Name = "ButtonTS43"
        Me.ButtonTS43.Size = New System.Drawing.Size(60, 28)
        Me.ButtonTS43.TabIndex = 40
        Me.ButtonTS43.Tag = "43"
        Me.ButtonTS43.Text = "水平"
        Me.ButtonTS43.UseVisualStyleBackColor = True
        '
        'GroupBox側壁親
        '
        Me.GroupBox側壁親.Controls.Add(Me.Btn戻す3)
        Me.GroupBox側壁親.Controls.Add(Me.Btn戻す2)
        Me.GroupBox側壁親.Controls.Add(Me.Btn戻す1)
        Me.GroupBox側壁親.Controls.Add(Me.Btn方向一括反映3)
        Me.GroupBox側壁親.Controls.Add(Me.Btn方向一括反映2)
        Me.GroupBox側壁親.Controls.Add(Me.Btn方向一括反映1)
        Me.GroupBox側壁親.Controls.Add(Me.Btn戻す0)
        Me.GroupBox側壁親.Controls.Add(Me.Label462)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb副3)
        Me.GroupBox側壁親.Controls.Add(Me.Btn方向一括反映0)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb副2)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb副1)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb副0)
        Me.GroupBox側壁親.Controls.Add(Me.Label461)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb主3)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb主2)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb主1)
        Me.GroupBox側壁親.Controls.Add(Me.Cmb主0)
        Me.GroupBox側壁親.Controls.Add(Me.Chk倍3)
        Me.GroupBox側壁親.Controls.Add(Me.Chk倍2)
        Me.GroupBox側壁親.Controls.Add(Me.Chk倍1)
        Me.GroupBox側壁親.Controls.Add(Me.Chk倍0)
        Me.GroupBox側壁親.Controls.Add(Me.Label458)
        Me.GroupBox側壁親.Controls.Add(Me.Label457)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS32)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS31)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS28)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS27)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS24)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS23)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS20)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS19)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS16)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS15)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS12)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS11)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS8)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS7)
        Me.GroupBox側壁親.Controls.Add(Me.Label456)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS4)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS3)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS30)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS29)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS26)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS25)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS22)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS21)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS18)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS17)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS14)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS13)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS10)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS9)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS6)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS5)
        Me.GroupBox側壁親.Controls.Add(Me.Label455)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS2)
        Me.GroupBox側壁親.Controls.Add(Me.ButtonTS1)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei6)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei5)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei4)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei102)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei3)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei2)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei101)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei1)
        Me.GroupBox側壁親.Controls.Add(Me.Label432)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei100)
        Me.GroupBox側壁親.Controls.Add(Me.LblSokutei0)
        Me.GroupBox側壁親.Controls.Add(Me.Label345)
        Me.GroupBox側壁親.Controls.Add(Me.PanelSokuTei)
        Me.GroupBox側壁親.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox側壁親.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox側壁親.Name = "GroupBox側壁親"
        Me.GroupBox側壁親.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox側壁親.Size = New System.Drawing.Size(983, 225)
        Me.GroupBox側壁親.TabIndex = 0
        Me.GroupBox側壁親.TabStop = False
        Me.GroupBox側壁親.Text = "側壁"
        '
        'Btn戻す3
        '
        Me.Btn戻す3.Location = New System.Drawing.Point(916, 179)
        Me.Btn戻す3.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す3.Name = "Btn戻す3"
        Me.Btn戻す3.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す3.TabIndex = 76
        Me.Btn戻す3.Tag = "3"
        Me.Btn戻す3.Text = "戻す"
        Me.Btn戻す3.UseVisualStyleBackColor = True
        '
        'Btn戻す2
        '
        Me.Btn戻す2.Location = New System.Drawing.Point(916, 150)
        Me.Btn戻す2.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す2.Name = "Btn戻す2"
        Me.Btn戻す2.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す2.TabIndex = 75
        Me.Btn戻す2.Tag = "2"
        Me.Btn戻す2.Text = "戻す"
        Me.Btn戻す2.UseVisualStyleBackColor = True
        '
        'Btn戻す1
        '
        Me.Btn戻す1.Location = New System.Drawing.Point(916, 109)
        Me.Btn戻す1.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す1.Name = "Btn戻す1"
        Me.Btn戻す1.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す1.TabIndex = 74
        Me.Btn戻す1.Tag = "1"
        Me.Btn戻す1.Text = "戻す"
        Me.Btn戻す1.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映3
        '
        Me.Btn方向一括反映3.Location = New System.Drawing.Point(864, 180)
        Me.Btn方向一括反映3.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映3.Name = "Btn方向一括反映3"
        Me.Btn方向一括反映3.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映3.TabIndex = 73
        Me.Btn方向一括反映3.Tag = "3"
        Me.Btn方向一括反映3.Text = "反映"
        Me.Btn方向一括反映3.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映2
        '
        Me.Btn方向一括反映2.Location = New System.Drawing.Point(864, 150)
        Me.Btn方向一括反映2.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映2.Name = "Btn方向一括反映2"
        Me.Btn方向一括反映2.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映2.TabIndex = 72
        Me.Btn方向一括反映2.Tag = "2"
        Me.Btn方向一括反映2.Text = "反映"
        Me.Btn方向一括反映2.UseVisualStyleBackColor = True
        '
        'Btn方向一括反映1
        '
        Me.Btn方向一括反映1.Location = New System.Drawing.Point(864, 109)
        Me.Btn方向一括反映1.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映1.Name = "Btn方向一括反映1"
        Me.Btn方向一括反映1.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映1.TabIndex = 71
        Me.Btn方向一括反映1.Tag = "1"
        Me.Btn方向一括反映1.Text = "反映"
        Me.Btn方向一括反映1.UseVisualStyleBackColor = True
        '
        'Btn戻す0
        '
        Me.Btn戻す0.Location = New System.Drawing.Point(916, 80)
        Me.Btn戻す0.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn戻す0.Name = "Btn戻す0"
        Me.Btn戻す0.Size = New System.Drawing.Size(51, 28)
        Me.Btn戻す0.TabIndex = 70
        Me.Btn戻す0.Tag = "0"
        Me.Btn戻す0.Text = "戻す"
        Me.Btn戻す0.UseVisualStyleBackColor = True
        '
        'Label462
        '
        Me.Label462.AutoSize = True
        Me.Label462.Location = New System.Drawing.Point(812, 46)
        Me.Label462.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(37, 15)
        Me.Label462.TabIndex = 68
        Me.Label462.Text = "副筋"
        '
        'Cmb副3
        '
        Me.Cmb副3.FormattingEnabled = True
        Me.Cmb副3.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副3.Location = New System.Drawing.Point(807, 181)
        Me.Cmb副3.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副3.Name = "Cmb副3"
        Me.Cmb副3.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副3.TabIndex = 67
        '
        'Btn方向一括反映0
        '
        Me.Btn方向一括反映0.Location = New System.Drawing.Point(864, 80)
        Me.Btn方向一括反映0.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn方向一括反映0.Name = "Btn方向一括反映0"
        Me.Btn方向一括反映0.Size = New System.Drawing.Size(51, 28)
        Me.Btn方向一括反映0.TabIndex = 69
        Me.Btn方向一括反映0.Tag = "0"
        Me.Btn方向一括反映0.Text = "反映"
        Me.Btn方向一括反映0.UseVisualStyleBackColor = True
        '
        'Cmb副2
        '
        Me.Cmb副2.FormattingEnabled = True
        Me.Cmb副2.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副2.Location = New System.Drawing.Point(807, 152)
        Me.Cmb副2.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副2.Name = "Cmb副2"
        Me.Cmb副2.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副2.TabIndex = 66
        '
        'Cmb副1
        '
        Me.Cmb副1.FormattingEnabled = True
        Me.Cmb副1.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副1.Location = New System.Drawing.Point(807, 111)
        Me.Cmb副1.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副1.Name = "Cmb副1"
        Me.Cmb副1.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副1.TabIndex = 65
        '
        'Cmb副0
        '
        Me.Cmb副0.FormattingEnabled = True
        Me.Cmb副0.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb副0.Location = New System.Drawing.Point(807, 82)
        Me.Cmb副0.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb副0.Name = "Cmb副0"
        Me.Cmb副0.Size = New System.Drawing.Size(51, 23)
        Me.Cmb副0.TabIndex = 64
        Me.Cmb副0.Text = "－"
        '
        'Label461
        '
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(756, 46)
        Me.Label461.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(37, 15)
        Me.Label461.TabIndex = 63
        Me.Label461.Text = "主筋"
        '
        'Cmb主3
        '
        Me.Cmb主3.FormattingEnabled = True
        Me.Cmb主3.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主3.Location = New System.Drawing.Point(751, 181)
        Me.Cmb主3.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主3.Name = "Cmb主3"
        Me.Cmb主3.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主3.TabIndex = 62
        '
        'Cmb主2
        '
        Me.Cmb主2.FormattingEnabled = True
        Me.Cmb主2.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主2.Location = New System.Drawing.Point(751, 152)
        Me.Cmb主2.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主2.Name = "Cmb主2"
        Me.Cmb主2.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主2.TabIndex = 61
        '
        'Cmb主1
        '
        Me.Cmb主1.FormattingEnabled = True
        Me.Cmb主1.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主1.Location = New System.Drawing.Point(751, 111)
        Me.Cmb主1.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主1.Name = "Cmb主1"
        Me.Cmb主1.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主1.TabIndex = 60
        '
        'Cmb主0
        '
        Me.Cmb主0.FormattingEnabled = True
        Me.Cmb主0.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Cmb主0.Location = New System.Drawing.Point(751, 82)
        Me.Cmb主0.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmb主0.Name = "Cmb主0"
        Me.Cmb主0.Size = New System.Drawing.Size(51, 23)
        Me.Cmb主0.TabIndex = 13
        '
        'Chk倍3
        '
        Me.Chk倍3.AutoSize = True
        Me.Chk倍3.Location = New System.Drawing.Point(724, 186)
        Me.Chk倍3.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍3.Name = "Chk倍3"
        Me.Chk倍3.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍3.TabIndex = 59
        Me.Chk倍3.UseVisualStyleBackColor = True
        '
        'Chk倍2
        '
        Me.Chk倍2.AutoSize = True
        Me.Chk倍2.Location = New System.Drawing.Point(724, 156)
        Me.Chk倍2.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍2.Name = "Chk倍2"
        Me.Chk倍2.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍2.TabIndex = 58
        Me.Chk倍2.UseVisualStyleBackColor = True
        '
        'Chk倍1
        '
        Me.Chk倍1.AutoSize = True
        Me.Chk倍1.Location = New System.Drawing.Point(724, 115)
        Me.Chk倍1.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍1.Name = "Chk倍1"
        Me.Chk倍1.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍1.TabIndex = 57
        Me.Chk倍1.UseVisualStyleBackColor = True
        '
        'Chk倍0
        '
        Me.Chk倍0.AutoSize = True
        Me.Chk倍0.Location = New System.Drawing.Point(724, 85)
        Me.Chk倍0.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk倍0.Name = "Chk倍0"
        Me.Chk倍0.Size = New System.Drawing.Size(15, 14)
        Me.Chk倍0.TabIndex = 56
        Me.Chk倍0.UseVisualStyleBackColor = True
        '
        'Label458
        '
        Me.Label458.AutoSize = True
        Me.Label458.Location = New System.Drawing.Point(697, 46)
        Me.Label458.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(54, 15)
        Me.Label458.TabIndex = 55
        Me.Label458.Text = "倍ピッチ"
        '
        'Label457
        '
        Me.Label457.AutoSize = True
        Me.Label457.Location = New System.Drawing.Point(721, 19)
        Me.Label457.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label457.Name = "Label457"
    End Sub

End Class
