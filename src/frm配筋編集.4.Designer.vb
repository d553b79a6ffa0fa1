Partial Class frm配筋編集
	Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart4()
		Me.Label62.Location = New System.Drawing.Point(13, 16)
		Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label62.Name = "Label62"
		Me.Label62.Size = New System.Drawing.Size(44, 15)
		Me.Label62.TabIndex = 439
		Me.Label62.Text = "(cm2)"
		'
		'Label63
		'
		Me.Label63.AutoSize = True
		Me.Label63.Location = New System.Drawing.Point(20, 1)
		Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label63.Name = "Label63"
		Me.Label63.Size = New System.Drawing.Size(31, 15)
		Me.Label63.TabIndex = 13
		Me.Label63.Text = "Asn"
		'
		'Panel142
		'
		Me.Panel142.BackColor = System.Drawing.Color.Ivory
		Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel142.Controls.Add(Me.Label68)
		Me.Panel142.Location = New System.Drawing.Point(8, 23)
		Me.Panel142.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel142.Name = "Panel142"
		Me.Panel142.Size = New System.Drawing.Size(78, 34)
		Me.Panel142.TabIndex = 377
		'
		'Label68
		'
		Me.Label68.AutoSize = True
		Me.Label68.Location = New System.Drawing.Point(3, 1)
		Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label68.Name = "Label68"
		Me.Label68.Size = New System.Drawing.Size(67, 15)
		Me.Label68.TabIndex = 13
		Me.Label68.Text = "荷重状態"
		'
		'Panel143
		'
		Me.Panel143.BackColor = System.Drawing.Color.Ivory
		Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel143.Controls.Add(Me.Label71)
		Me.Panel143.Controls.Add(Me.Label82)
		Me.Panel143.Location = New System.Drawing.Point(85, 23)
		Me.Panel143.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel143.Name = "Panel143"
		Me.Panel143.Size = New System.Drawing.Size(78, 34)
		Me.Panel143.TabIndex = 439
		'
		'Label71
		'
		Me.Label71.AutoSize = True
		Me.Label71.Location = New System.Drawing.Point(16, 16)
		Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label71.Name = "Label71"
		Me.Label71.Size = New System.Drawing.Size(53, 15)
		Me.Label71.TabIndex = 439
		Me.Label71.Text = "(kN/m)"
		'
		'Label82
		'
		Me.Label82.AutoSize = True
		Me.Label82.Location = New System.Drawing.Point(27, 1)
		Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label82.Name = "Label82"
		Me.Label82.Size = New System.Drawing.Size(23, 15)
		Me.Label82.TabIndex = 13
		Me.Label82.Text = "Td"
		'
		'GroupBoxInfo許容No
		'
		Me.GroupBoxInfo許容No.Controls.Add(Me.Panel21)
		Me.GroupBoxInfo許容No.Controls.Add(Me.Pnl軸方向許容)
		Me.GroupBoxInfo許容No.Controls.Add(Me.Panel57)
		Me.GroupBoxInfo許容No.Location = New System.Drawing.Point(237, 454)
		Me.GroupBoxInfo許容No.Margin = New System.Windows.Forms.Padding(4)
		Me.GroupBoxInfo許容No.Name = "GroupBoxInfo許容No"
		Me.GroupBoxInfo許容No.Padding = New System.Windows.Forms.Padding(4)
		Me.GroupBoxInfo許容No.Size = New System.Drawing.Size(668, 220)
		Me.GroupBoxInfo許容No.TabIndex = 452
		Me.GroupBoxInfo許容No.TabStop = False
		Me.GroupBoxInfo許容No.Text = "許容通常"
		'
		'Panel21
		'
		Me.Panel21.Controls.Add(Me.Panel75)
		Me.Panel21.Controls.Add(Me.Lbl許容No_Zc)
		Me.Panel21.Controls.Add(Me.Panel74)
		Me.Panel21.Controls.Add(Me.Lbl許容No_Zs)
		Me.Panel21.Controls.Add(Me.Panel22)
		Me.Panel21.Controls.Add(Me.Lbl許容No_As)
		Me.Panel21.Controls.Add(Me.Panel30)
		Me.Panel21.Controls.Add(Me.Lbl許容No_Pit)
		Me.Panel21.Controls.Add(Me.Lbl許容No_J)
		Me.Panel21.Controls.Add(Me.Lbl許容No_Asn)
		Me.Panel21.Controls.Add(Me.Panel38)
		Me.Panel21.Controls.Add(Me.Lbl許容No_d)
		Me.Panel21.Controls.Add(Me.Panel40)
		Me.Panel21.Controls.Add(Me.Lbl許容No_M)
		Me.Panel21.Controls.Add(Me.Panel41)
		Me.Panel21.Controls.Add(Me.Panel42)
		Me.Panel21.Controls.Add(Me.Panel47)
		Me.Panel21.Location = New System.Drawing.Point(8, 22)
		Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel21.Name = "Panel21"
		Me.Panel21.Size = New System.Drawing.Size(644, 91)
		Me.Panel21.TabIndex = 446
		'
		'Panel75
		'
		Me.Panel75.BackColor = System.Drawing.Color.Ivory
		Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel75.Controls.Add(Me.Label166)
		Me.Panel75.Controls.Add(Me.Label167)
		Me.Panel75.Location = New System.Drawing.Point(547, 27)
		Me.Panel75.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel75.Name = "Panel75"
		Me.Panel75.Size = New System.Drawing.Size(78, 34)
		Me.Panel75.TabIndex = 449
		'
		'Label166
		'
		Me.Label166.AutoSize = True
		Me.Label166.Location = New System.Drawing.Point(4, 16)
		Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label166.Name = "Label166"
		Me.Label166.Size = New System.Drawing.Size(65, 15)
		Me.Label166.TabIndex = 448
		Me.Label166.Text = "(N/mm2)"
		'
		'Label167
		'
		Me.Label167.AutoSize = True
		Me.Label167.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label167.Location = New System.Drawing.Point(21, 1)
		Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label167.Name = "Label167"
		Me.Label167.Size = New System.Drawing.Size(23, 12)
		Me.Label167.TabIndex = 13
		Me.Label167.Text = "σc"
		'
		'Lbl許容No_Zc
		'
		Me.Lbl許容No_Zc.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Zc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Zc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Zc.Location = New System.Drawing.Point(547, 60)
		Me.Lbl許容No_Zc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Zc.Name = "Lbl許容No_Zc"
		Me.Lbl許容No_Zc.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Zc.TabIndex = 448
		Me.Lbl許容No_Zc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel74
		'
		Me.Panel74.BackColor = System.Drawing.Color.Ivory
		Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel74.Controls.Add(Me.Label165)
		Me.Panel74.Controls.Add(Me.Label85)
		Me.Panel74.Location = New System.Drawing.Point(470, 27)
		Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel74.Name = "Panel74"
		Me.Panel74.Size = New System.Drawing.Size(78, 34)
		Me.Panel74.TabIndex = 447
		'
		'Label165
		'
		Me.Label165.AutoSize = True
		Me.Label165.Location = New System.Drawing.Point(4, 16)
		Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label165.Name = "Label165"
		Me.Label165.Size = New System.Drawing.Size(65, 15)
		Me.Label165.TabIndex = 448
		Me.Label165.Text = "(N/mm2)"
		'
		'Label85
		'
		Me.Label85.AutoSize = True
		Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label85.Location = New System.Drawing.Point(24, 1)
		Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label85.Name = "Label85"
		Me.Label85.Size = New System.Drawing.Size(23, 12)
		Me.Label85.TabIndex = 13
		Me.Label85.Text = "σs"
		'
		'Lbl許容No_Zs
		'
		Me.Lbl許容No_Zs.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Zs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Zs.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Zs.Location = New System.Drawing.Point(470, 60)
		Me.Lbl許容No_Zs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Zs.Name = "Lbl許容No_Zs"
		Me.Lbl許容No_Zs.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Zs.TabIndex = 446
		Me.Lbl許容No_Zs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel22
		'
		Me.Panel22.BackColor = System.Drawing.SystemColors.Info
		Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel22.Controls.Add(Me.Label83)
		Me.Panel22.Location = New System.Drawing.Point(8, 4)
		Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel22.Name = "Panel22"
		Me.Panel22.Size = New System.Drawing.Size(617, 24)
		Me.Panel22.TabIndex = 445
		'
		'Label83
		'
		Me.Label83.AutoSize = True
		Me.Label83.Location = New System.Drawing.Point(283, 4)
		Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label83.Name = "Label83"
		Me.Label83.Size = New System.Drawing.Size(34, 15)
		Me.Label83.TabIndex = 13
		Me.Label83.Text = "曲げ"
		'
		'Lbl許容No_As
		'
		Me.Lbl許容No_As.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_As.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_As.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_As.Location = New System.Drawing.Point(316, 60)
		Me.Lbl許容No_As.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_As.Name = "Lbl許容No_As"
		Me.Lbl許容No_As.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_As.TabIndex = 395
		Me.Lbl許容No_As.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel30
		'
		Me.Panel30.BackColor = System.Drawing.Color.Ivory
		Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel30.Controls.Add(Me.Label86)
		Me.Panel30.Location = New System.Drawing.Point(393, 27)
		Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel30.Name = "Panel30"
		Me.Panel30.Size = New System.Drawing.Size(78, 34)
		Me.Panel30.TabIndex = 444
		'
		'Label86
		'
		Me.Label86.AutoSize = True
		Me.Label86.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label86.Location = New System.Drawing.Point(27, 1)
		Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label86.Name = "Label86"
		Me.Label86.Size = New System.Drawing.Size(12, 12)
		Me.Label86.TabIndex = 13
		Me.Label86.Text = "J"
		'
		'Lbl許容No_Pit
		'
		Me.Lbl許容No_Pit.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Pit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Pit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Pit.Location = New System.Drawing.Point(239, 60)
		Me.Lbl許容No_Pit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Pit.Name = "Lbl許容No_Pit"
		Me.Lbl許容No_Pit.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Pit.TabIndex = 393
		Me.Lbl許容No_Pit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容No_J
		'
		Me.Lbl許容No_J.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_J.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_J.Location = New System.Drawing.Point(393, 60)
		Me.Lbl許容No_J.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_J.Name = "Lbl許容No_J"
		Me.Lbl許容No_J.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_J.TabIndex = 443
		Me.Lbl許容No_J.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容No_Asn
		'
		Me.Lbl許容No_Asn.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Asn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Asn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Asn.Location = New System.Drawing.Point(162, 60)
		Me.Lbl許容No_Asn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Asn.Name = "Lbl許容No_Asn"
		Me.Lbl許容No_Asn.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Asn.TabIndex = 391
		Me.Lbl許容No_Asn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel38
		'
		Me.Panel38.BackColor = System.Drawing.Color.Ivory
		Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel38.Controls.Add(Me.Label94)
		Me.Panel38.Controls.Add(Me.Label104)
		Me.Panel38.Location = New System.Drawing.Point(239, 27)
		Me.Panel38.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel38.Name = "Panel38"
		Me.Panel38.Size = New System.Drawing.Size(78, 34)
		Me.Panel38.TabIndex = 442
		'
		'Label94
		'
		Me.Label94.AutoSize = True
		Me.Label94.Location = New System.Drawing.Point(17, 16)
		Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(36, 15)
		Me.Label94.TabIndex = 439
		Me.Label94.Text = "(cm)"
		'
		'Label104
		'
		Me.Label104.AutoSize = True
		Me.Label104.Location = New System.Drawing.Point(16, 1)
		Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label104.Name = "Label104"
		Me.Label104.Size = New System.Drawing.Size(39, 15)
		Me.Label104.TabIndex = 13
		Me.Label104.Text = "ピッチ"
		'
		'Lbl許容No_d
		'
		Me.Lbl許容No_d.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_d.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_d.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_d.Location = New System.Drawing.Point(85, 60)
		Me.Lbl許容No_d.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_d.Name = "Lbl許容No_d"
		Me.Lbl許容No_d.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_d.TabIndex = 389
		Me.Lbl許容No_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel40
		'
		Me.Panel40.BackColor = System.Drawing.Color.Ivory
		Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel40.Controls.Add(Me.Label106)
		Me.Panel40.Controls.Add(Me.Label107)
		Me.Panel40.Location = New System.Drawing.Point(316, 27)
		Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel40.Name = "Panel40"
		Me.Panel40.Size = New System.Drawing.Size(78, 34)
		Me.Panel40.TabIndex = 441
		'
		'Label106
		'
		Me.Label106.AutoSize = True
		Me.Label106.Location = New System.Drawing.Point(13, 16)
		Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label106.Name = "Label106"
		Me.Label106.Size = New System.Drawing.Size(44, 15)
		Me.Label106.TabIndex = 439
		Me.Label106.Text = "(cm2)"
		'
		'Label107
		'
		Me.Label107.AutoSize = True
		Me.Label107.Location = New System.Drawing.Point(24, 1)
		Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label107.Name = "Label107"
		Me.Label107.Size = New System.Drawing.Size(23, 15)
		Me.Label107.TabIndex = 13
		Me.Label107.Text = "As"
		'
		'Lbl許容No_M
		'
		Me.Lbl許容No_M.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_M.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_M.Location = New System.Drawing.Point(8, 60)
		Me.Lbl許容No_M.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_M.Name = "Lbl許容No_M"
		Me.Lbl許容No_M.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_M.TabIndex = 376
		Me.Lbl許容No_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel41
		'
		Me.Panel41.BackColor = System.Drawing.Color.Ivory
		Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel41.Controls.Add(Me.Label109)
		Me.Panel41.Controls.Add(Me.Label110)
		Me.Panel41.Location = New System.Drawing.Point(162, 27)
		Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel41.Name = "Panel41"
		Me.Panel41.Size = New System.Drawing.Size(78, 34)
		Me.Panel41.TabIndex = 440
		'
		'Label109
		'
		Me.Label109.AutoSize = True
		Me.Label109.Location = New System.Drawing.Point(13, 16)
		Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label109.Name = "Label109"
		Me.Label109.Size = New System.Drawing.Size(44, 15)
		Me.Label109.TabIndex = 439
		Me.Label109.Text = "(cm2)"
		'
		'Label110
		'
		Me.Label110.AutoSize = True
		Me.Label110.Location = New System.Drawing.Point(20, 1)
		Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label110.Name = "Label110"
		Me.Label110.Size = New System.Drawing.Size(31, 15)
		Me.Label110.TabIndex = 13
		Me.Label110.Text = "Asn"
		'
		'Panel42
		'
		Me.Panel42.BackColor = System.Drawing.Color.Ivory
		Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel42.Controls.Add(Me.Label111)
		Me.Panel42.Controls.Add(Me.Label112)
		Me.Panel42.Location = New System.Drawing.Point(8, 27)
		Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel42.Name = "Panel42"
		Me.Panel42.Size = New System.Drawing.Size(78, 34)
		Me.Panel42.TabIndex = 377
		'
		'Label111
		'
		Me.Label111.AutoSize = True
		Me.Label111.Location = New System.Drawing.Point(13, 16)
		Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label111.Name = "Label111"
		Me.Label111.Size = New System.Drawing.Size(52, 15)
		Me.Label111.TabIndex = 439
		Me.Label111.Text = "(kN･m)"
		'
		'Label112
		'
		Me.Label112.AutoSize = True
		Me.Label112.Location = New System.Drawing.Point(28, 1)
		Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label112.Name = "Label112"
		Me.Label112.Size = New System.Drawing.Size(18, 15)
		Me.Label112.TabIndex = 13
		Me.Label112.Text = "M"
		'
		'Panel47
		'
		Me.Panel47.BackColor = System.Drawing.Color.Ivory
		Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel47.Controls.Add(Me.Label113)
		Me.Panel47.Controls.Add(Me.Label114)
		Me.Panel47.Location = New System.Drawing.Point(85, 27)
		Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel47.Name = "Panel47"
		Me.Panel47.Size = New System.Drawing.Size(78, 34)
		Me.Panel47.TabIndex = 439
		'
		'Label113
		'
		Me.Label113.AutoSize = True
		Me.Label113.Location = New System.Drawing.Point(16, 16)
		Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label113.Name = "Label113"
		Me.Label113.Size = New System.Drawing.Size(36, 15)
		Me.Label113.TabIndex = 439
		Me.Label113.Text = "(cm)"
		'
		'Label114
		'
		Me.Label114.AutoSize = True
		Me.Label114.Location = New System.Drawing.Point(27, 1)
		Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label114.Name = "Label114"
		Me.Label114.Size = New System.Drawing.Size(14, 15)
		Me.Label114.TabIndex = 13
		Me.Label114.Text = "d"
		'
		'Pnl軸方向許容
		'
		Me.Pnl軸方向許容.Controls.Add(Me.Panel49)
		Me.Pnl軸方向許容.Controls.Add(Me.Lbl許容No_Zst)
		Me.Pnl軸方向許容.Controls.Add(Me.Lbl許容No_T)
		Me.Pnl軸方向許容.Controls.Add(Me.Panel55)
		Me.Pnl軸方向許容.Controls.Add(Me.Panel56)
		Me.Pnl軸方向許容.Location = New System.Drawing.Point(8, 121)
		Me.Pnl軸方向許容.Margin = New System.Windows.Forms.Padding(4)
		Me.Pnl軸方向許容.Name = "Pnl軸方向許容"
		Me.Pnl軸方向許容.Size = New System.Drawing.Size(173, 91)
		Me.Pnl軸方向許容.TabIndex = 447
		'
		'Panel49
		'
		Me.Panel49.BackColor = System.Drawing.SystemColors.Info
		Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel49.Controls.Add(Me.Label115)
		Me.Panel49.Location = New System.Drawing.Point(8, 4)
		Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel49.Name = "Panel49"
		Me.Panel49.Size = New System.Drawing.Size(155, 24)
		Me.Panel49.TabIndex = 445
		'
		'Label115
		'
		Me.Label115.AutoSize = True
		Me.Label115.Location = New System.Drawing.Point(43, 4)
		Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label115.Name = "Label115"
		Me.Label115.Size = New System.Drawing.Size(60, 15)
		Me.Label115.TabIndex = 13
		Me.Label115.Text = "抜け出し"
		'
		'Lbl許容No_Zst
		'
		Me.Lbl許容No_Zst.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Zst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Zst.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Zst.Location = New System.Drawing.Point(85, 60)
		Me.Lbl許容No_Zst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Zst.Name = "Lbl許容No_Zst"
		Me.Lbl許容No_Zst.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Zst.TabIndex = 389
		Me.Lbl許容No_Zst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容No_T
		'
		Me.Lbl許容No_T.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_T.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_T.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_T.Location = New System.Drawing.Point(8, 60)
		Me.Lbl許容No_T.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_T.Name = "Lbl許容No_T"
		Me.Lbl許容No_T.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_T.TabIndex = 376
		Me.Lbl許容No_T.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel55
		'
		Me.Panel55.BackColor = System.Drawing.Color.Ivory
		Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel55.Controls.Add(Me.Label130)
		Me.Panel55.Controls.Add(Me.Label131)
		Me.Panel55.Location = New System.Drawing.Point(8, 27)
		Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel55.Name = "Panel55"
		Me.Panel55.Size = New System.Drawing.Size(78, 34)
		Me.Panel55.TabIndex = 377
		'
		'Label130
		'
		Me.Label130.AutoSize = True
		Me.Label130.Location = New System.Drawing.Point(13, 16)
		Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label130.Name = "Label130"
		Me.Label130.Size = New System.Drawing.Size(52, 15)
		Me.Label130.TabIndex = 439
		Me.Label130.Text = "(kN･m)"
		'
		'Label131
		'
		Me.Label131.AutoSize = True
		Me.Label131.Location = New System.Drawing.Point(29, 1)
		Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label131.Name = "Label131"
		Me.Label131.Size = New System.Drawing.Size(16, 15)
		Me.Label131.TabIndex = 13
		Me.Label131.Text = "T"
		'
		'Panel56
		'
		Me.Panel56.BackColor = System.Drawing.Color.Ivory
		Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel56.Controls.Add(Me.Label132)
		Me.Panel56.Controls.Add(Me.Label133)
		Me.Panel56.Location = New System.Drawing.Point(85, 27)
		Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel56.Name = "Panel56"
		Me.Panel56.Size = New System.Drawing.Size(78, 34)
		Me.Panel56.TabIndex = 439
		'
		'Label132
		'
		Me.Label132.AutoSize = True
		Me.Label132.Location = New System.Drawing.Point(4, 16)
		Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label132.Name = "Label132"
		Me.Label132.Size = New System.Drawing.Size(65, 15)
		Me.Label132.TabIndex = 439
		Me.Label132.Text = "(N/mm2)"
		'
		'Label133
		'
		Me.Label133.AutoSize = True
		Me.Label133.Location = New System.Drawing.Point(17, 1)
		Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label133.Name = "Label133"
		Me.Label133.Size = New System.Drawing.Size(34, 15)
		Me.Label133.TabIndex = 13
		Me.Label133.Text = "σst"
		'
		'Panel57
		'
		Me.Panel57.Controls.Add(Me.Panel58)
		Me.Panel57.Controls.Add(Me.Lbl許容No_Zca)
		Me.Panel57.Controls.Add(Me.Lbl許容No_Zsa)
		Me.Panel57.Controls.Add(Me.Lbl許容No_Ta)
		Me.Panel57.Controls.Add(Me.Panel59)
		Me.Panel57.Controls.Add(Me.Panel60)
		Me.Panel57.Controls.Add(Me.Panel62)
		Me.Panel57.Location = New System.Drawing.Point(394, 120)
		Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel57.Name = "Panel57"
		Me.Panel57.Size = New System.Drawing.Size(255, 91)
		Me.Panel57.TabIndex = 449
		'
		'Panel58
		'
		Me.Panel58.BackColor = System.Drawing.SystemColors.Info
		Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel58.Controls.Add(Me.Label134)
		Me.Panel58.Location = New System.Drawing.Point(8, 4)
		Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel58.Name = "Panel58"
		Me.Panel58.Size = New System.Drawing.Size(232, 24)
		Me.Panel58.TabIndex = 445
		'
		'Label134
		'
		Me.Label134.AutoSize = True
		Me.Label134.Location = New System.Drawing.Point(69, 4)
		Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label134.Name = "Label134"
		Me.Label134.Size = New System.Drawing.Size(82, 15)
		Me.Label134.TabIndex = 13
		Me.Label134.Text = "許容応力度"
		'
		'Lbl許容No_Zca
		'
		Me.Lbl許容No_Zca.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Zca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Zca.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Zca.Location = New System.Drawing.Point(162, 60)
		Me.Lbl許容No_Zca.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Zca.Name = "Lbl許容No_Zca"
		Me.Lbl許容No_Zca.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Zca.TabIndex = 391
		Me.Lbl許容No_Zca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容No_Zsa
		'
		Me.Lbl許容No_Zsa.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Zsa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Zsa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Zsa.Location = New System.Drawing.Point(85, 60)
		Me.Lbl許容No_Zsa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Zsa.Name = "Lbl許容No_Zsa"
		Me.Lbl許容No_Zsa.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Zsa.TabIndex = 389
		Me.Lbl許容No_Zsa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容No_Ta
		'
		Me.Lbl許容No_Ta.BackColor = System.Drawing.Color.White
		Me.Lbl許容No_Ta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容No_Ta.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容No_Ta.Location = New System.Drawing.Point(8, 60)
		Me.Lbl許容No_Ta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容No_Ta.Name = "Lbl許容No_Ta"
		Me.Lbl許容No_Ta.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容No_Ta.TabIndex = 376
		Me.Lbl許容No_Ta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel59
		'
		Me.Panel59.BackColor = System.Drawing.Color.Ivory
		Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel59.Controls.Add(Me.Label138)
		Me.Panel59.Controls.Add(Me.Label139)
		Me.Panel59.Location = New System.Drawing.Point(162, 27)
		Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel59.Name = "Panel59"
		Me.Panel59.Size = New System.Drawing.Size(78, 34)
		Me.Panel59.TabIndex = 440
		'
		'Label138
		'
		Me.Label138.AutoSize = True
		Me.Label138.Location = New System.Drawing.Point(5, 16)
		Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label138.Name = "Label138"
		Me.Label138.Size = New System.Drawing.Size(65, 15)
		Me.Label138.TabIndex = 439
		Me.Label138.Text = "(N/mm2)"
		'
		'Label139
		'
		Me.Label139.AutoSize = True
		Me.Label139.Location = New System.Drawing.Point(12, 1)
		Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label139.Name = "Label139"
		Me.Label139.Size = New System.Drawing.Size(37, 15)
		Me.Label139.TabIndex = 13
		Me.Label139.Text = "σca"
		'
		'Panel60
		'
		Me.Panel60.BackColor = System.Drawing.Color.Ivory
		Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel60.Controls.Add(Me.Label140)
		Me.Panel60.Controls.Add(Me.Label141)
		Me.Panel60.Location = New System.Drawing.Point(8, 27)
		Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel60.Name = "Panel60"
		Me.Panel60.Size = New System.Drawing.Size(78, 34)
		Me.Panel60.TabIndex = 377
		'
		'Label140
		'
		Me.Label140.AutoSize = True
		Me.Label140.Location = New System.Drawing.Point(7, 16)
		Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label140.Name = "Label140"
		Me.Label140.Size = New System.Drawing.Size(65, 15)
		Me.Label140.TabIndex = 439
		Me.Label140.Text = "(N/mm2)"
		'
		'Label141
		'
		Me.Label141.AutoSize = True
		Me.Label141.Location = New System.Drawing.Point(24, 1)
		Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label141.Name = "Label141"
		Me.Label141.Size = New System.Drawing.Size(29, 15)
		Me.Label141.TabIndex = 13
		Me.Label141.Text = "τa"
		'
		'Panel62
		'
		Me.Panel62.BackColor = System.Drawing.Color.Ivory
		Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel62.Controls.Add(Me.Label142)
		Me.Panel62.Controls.Add(Me.Label143)
		Me.Panel62.Location = New System.Drawing.Point(85, 27)
		Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel62.Name = "Panel62"
		Me.Panel62.Size = New System.Drawing.Size(78, 34)
		Me.Panel62.TabIndex = 439
		'
		'Label142
		'
		Me.Label142.AutoSize = True
		Me.Label142.Location = New System.Drawing.Point(8, 16)
		Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label142.Name = "Label142"
		Me.Label142.Size = New System.Drawing.Size(65, 15)
		Me.Label142.TabIndex = 439
		Me.Label142.Text = "(N/mm2)"
		'
		'Label143
		'
		Me.Label143.AutoSize = True
		Me.Label143.Location = New System.Drawing.Point(12, 1)
		Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label143.Name = "Label143"
		Me.Label143.Size = New System.Drawing.Size(36, 15)
		Me.Label143.TabIndex = 13
		Me.Label143.Text = "σsa"
		'
		'GroupBoxInfo許容Fu
		'
		Me.GroupBoxInfo許容Fu.Controls.Add(Me.Panel50)
		Me.GroupBoxInfo許容Fu.Controls.Add(Me.Panel69)
		Me.GroupBoxInfo許容Fu.Controls.Add(Me.Panel81)
		Me.GroupBoxInfo許容Fu.Location = New System.Drawing.Point(693, 108)
		Me.GroupBoxInfo許容Fu.Margin = New System.Windows.Forms.Padding(4)
		Me.GroupBoxInfo許容Fu.Name = "GroupBoxInfo許容Fu"
		Me.GroupBoxInfo許容Fu.Padding = New System.Windows.Forms.Padding(4)
		Me.GroupBoxInfo許容Fu.Size = New System.Drawing.Size(813, 335)
		Me.GroupBoxInfo許容Fu.TabIndex = 453
		Me.GroupBoxInfo許容Fu.TabStop = False
		Me.GroupBoxInfo許容Fu.Text = "許容フーチング"
		'
		'Panel50
		'
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_As)
		Me.Panel50.Controls.Add(Me.Panel144)
		Me.Panel50.Controls.Add(Me.Panel88)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_Tau)
		Me.Panel50.Controls.Add(Me.Panel51)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_Zc)
		Me.Panel50.Controls.Add(Me.Panel52)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_Zs)
		Me.Panel50.Controls.Add(Me.Panel53)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_Pit)
		Me.Panel50.Controls.Add(Me.Panel63)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_Asn)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_J)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_S)
		Me.Panel50.Controls.Add(Me.Panel64)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_d)
		Me.Panel50.Controls.Add(Me.Panel65)
		Me.Panel50.Controls.Add(Me.Lbl許容Fu_M)
		Me.Panel50.Controls.Add(Me.Panel66)
		Me.Panel50.Controls.Add(Me.Panel67)
		Me.Panel50.Controls.Add(Me.Panel68)
		Me.Panel50.Location = New System.Drawing.Point(8, 22)
		Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel50.Name = "Panel50"
		Me.Panel50.Size = New System.Drawing.Size(791, 91)
		Me.Panel50.TabIndex = 446
		'
		'Lbl許容Fu_As
		'
		Me.Lbl許容Fu_As.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_As.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_As.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_As.Location = New System.Drawing.Point(393, 60)
		Me.Lbl許容Fu_As.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_As.Name = "Lbl許容Fu_As"
		Me.Lbl許容Fu_As.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_As.TabIndex = 452
		Me.Lbl許容Fu_As.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel144
		'
		Me.Panel144.BackColor = System.Drawing.Color.Ivory
		Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel144.Controls.Add(Me.Label15)
		Me.Panel144.Controls.Add(Me.Label17)
		Me.Panel144.Location = New System.Drawing.Point(393, 27)
		Me.Panel144.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel144.Name = "Panel144"
		Me.Panel144.Size = New System.Drawing.Size(78, 34)
		Me.Panel144.TabIndex = 453
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(13, 16)
		Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(44, 15)
		Me.Label15.TabIndex = 439
		Me.Label15.Text = "(cm2)"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Location = New System.Drawing.Point(21, 1)
		Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(23, 15)
		Me.Label17.TabIndex = 13
		Me.Label17.Text = "As"
		'
		'Panel88
		'
		Me.Panel88.BackColor = System.Drawing.Color.Ivory
		Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel88.Controls.Add(Me.Label179)
		Me.Panel88.Controls.Add(Me.Label180)
		Me.Panel88.Location = New System.Drawing.Point(701, 27)
		Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel88.Name = "Panel88"
		Me.Panel88.Size = New System.Drawing.Size(78, 34)
		Me.Panel88.TabIndex = 451
		'
		'Label179
		'
		Me.Label179.AutoSize = True
		Me.Label179.Location = New System.Drawing.Point(4, 16)
		Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label179.Name = "Label179"
		Me.Label179.Size = New System.Drawing.Size(65, 15)
		Me.Label179.TabIndex = 448
		Me.Label179.Text = "(N/mm2)"
		'
		'Label180
		'
		Me.Label180.AutoSize = True
		Me.Label180.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label180.Location = New System.Drawing.Point(21, 1)
		Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label180.Name = "Label180"
		Me.Label180.Size = New System.Drawing.Size(17, 12)
		Me.Label180.TabIndex = 13
		Me.Label180.Text = "τ"
		'
		'Lbl許容Fu_Tau
		'
		Me.Lbl許容Fu_Tau.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_Tau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_Tau.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_Tau.Location = New System.Drawing.Point(701, 60)
		Me.Lbl許容Fu_Tau.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_Tau.Name = "Lbl許容Fu_Tau"
		Me.Lbl許容Fu_Tau.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_Tau.TabIndex = 450
		Me.Lbl許容Fu_Tau.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel51
		'
		Me.Panel51.BackColor = System.Drawing.Color.Ivory
		Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel51.Controls.Add(Me.Label116)
		Me.Panel51.Controls.Add(Me.Label117)
		Me.Panel51.Location = New System.Drawing.Point(624, 27)
		Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel51.Name = "Panel51"
		Me.Panel51.Size = New System.Drawing.Size(78, 34)
		Me.Panel51.TabIndex = 449
		'
		'Label116
		'
		Me.Label116.AutoSize = True
		Me.Label116.Location = New System.Drawing.Point(4, 16)
		Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label116.Name = "Label116"
		Me.Label116.Size = New System.Drawing.Size(65, 15)
		Me.Label116.TabIndex = 448
		Me.Label116.Text = "(N/mm2)"
		'
		'Label117
		'
		Me.Label117.AutoSize = True
		Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label117.Location = New System.Drawing.Point(21, 1)
		Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label117.Name = "Label117"
		Me.Label117.Size = New System.Drawing.Size(23, 12)
		Me.Label117.TabIndex = 13
		Me.Label117.Text = "σc"
		'
		'Lbl許容Fu_Zc
		'
		Me.Lbl許容Fu_Zc.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_Zc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_Zc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_Zc.Location = New System.Drawing.Point(624, 60)
		Me.Lbl許容Fu_Zc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_Zc.Name = "Lbl許容Fu_Zc"
		Me.Lbl許容Fu_Zc.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_Zc.TabIndex = 448
		Me.Lbl許容Fu_Zc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel52
		'
		Me.Panel52.BackColor = System.Drawing.Color.Ivory
		Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel52.Controls.Add(Me.Label119)
		Me.Panel52.Controls.Add(Me.Label120)
		Me.Panel52.Location = New System.Drawing.Point(547, 27)
		Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel52.Name = "Panel52"
		Me.Panel52.Size = New System.Drawing.Size(78, 34)
		Me.Panel52.TabIndex = 447
		'
		'Label119
		'
		Me.Label119.AutoSize = True
		Me.Label119.Location = New System.Drawing.Point(4, 16)
		Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label119.Name = "Label119"
		Me.Label119.Size = New System.Drawing.Size(65, 15)
		Me.Label119.TabIndex = 448
		Me.Label119.Text = "(N/mm2)"
		'
		'Label120
		'
		Me.Label120.AutoSize = True
		Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label120.Location = New System.Drawing.Point(24, 1)
		Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label120.Name = "Label120"
		Me.Label120.Size = New System.Drawing.Size(23, 12)
		Me.Label120.TabIndex = 13
		Me.Label120.Text = "σs"
		'
		'Lbl許容Fu_Zs
		'
		Me.Lbl許容Fu_Zs.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_Zs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_Zs.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_Zs.Location = New System.Drawing.Point(547, 60)
		Me.Lbl許容Fu_Zs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_Zs.Name = "Lbl許容Fu_Zs"
		Me.Lbl許容Fu_Zs.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_Zs.TabIndex = 446
		Me.Lbl許容Fu_Zs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel53
		'
		Me.Panel53.BackColor = System.Drawing.SystemColors.Info
		Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel53.Controls.Add(Me.Label122)
		Me.Panel53.Location = New System.Drawing.Point(8, 4)
		Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel53.Name = "Panel53"
		Me.Panel53.Size = New System.Drawing.Size(771, 24)
		Me.Panel53.TabIndex = 445
		'
		'Label122
		'
		Me.Label122.AutoSize = True
		Me.Label122.Location = New System.Drawing.Point(342, 4)
		Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label122.Name = "Label122"
		Me.Label122.Size = New System.Drawing.Size(89, 15)
		Me.Label122.TabIndex = 13
		Me.Label122.Text = "曲げ／せん断"
		'
		'Lbl許容Fu_Pit
		'
		Me.Lbl許容Fu_Pit.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_Pit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_Pit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_Pit.Location = New System.Drawing.Point(316, 60)
		Me.Lbl許容Fu_Pit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_Pit.Name = "Lbl許容Fu_Pit"
		Me.Lbl許容Fu_Pit.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_Pit.TabIndex = 395
		Me.Lbl許容Fu_Pit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel63
		'
		Me.Panel63.BackColor = System.Drawing.Color.Ivory
		Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel63.Controls.Add(Me.Label125)
		Me.Panel63.Location = New System.Drawing.Point(470, 27)
		Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel63.Name = "Panel63"
		Me.Panel63.Size = New System.Drawing.Size(78, 34)
		Me.Panel63.TabIndex = 444
		'
		'Label125
		'
		Me.Label125.AutoSize = True
		Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label125.Location = New System.Drawing.Point(27, 1)
		Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label125.Name = "Label125"
		Me.Label125.Size = New System.Drawing.Size(12, 12)
		Me.Label125.TabIndex = 13
		Me.Label125.Text = "J"
		'
		'Lbl許容Fu_Asn
		'
		Me.Lbl許容Fu_Asn.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_Asn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_Asn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_Asn.Location = New System.Drawing.Point(239, 60)
		Me.Lbl許容Fu_Asn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_Asn.Name = "Lbl許容Fu_Asn"
		Me.Lbl許容Fu_Asn.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_Asn.TabIndex = 393
		Me.Lbl許容Fu_Asn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容Fu_J
		'
		Me.Lbl許容Fu_J.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_J.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_J.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_J.Location = New System.Drawing.Point(470, 60)
		Me.Lbl許容Fu_J.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_J.Name = "Lbl許容Fu_J"
		Me.Lbl許容Fu_J.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_J.TabIndex = 443
		Me.Lbl許容Fu_J.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lbl許容Fu_S
		'
		Me.Lbl許容Fu_S.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_S.Location = New System.Drawing.Point(162, 60)
		Me.Lbl許容Fu_S.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_S.Name = "Lbl許容Fu_S"
		Me.Lbl許容Fu_S.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_S.TabIndex = 391
		Me.Lbl許容Fu_S.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel64
		'
		Me.Panel64.BackColor = System.Drawing.Color.Ivory
		Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel64.Controls.Add(Me.Label144)
		Me.Panel64.Controls.Add(Me.Label145)
		Me.Panel64.Location = New System.Drawing.Point(239, 27)
		Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel64.Name = "Panel64"
		Me.Panel64.Size = New System.Drawing.Size(78, 34)
		Me.Panel64.TabIndex = 442
		'
		'Label144
		'
		Me.Label144.AutoSize = True
		Me.Label144.Location = New System.Drawing.Point(13, 16)
		Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label144.Name = "Label144"
		Me.Label144.Size = New System.Drawing.Size(44, 15)
		Me.Label144.TabIndex = 439
		Me.Label144.Text = "(cm2)"
		'
		'Label145
		'
		Me.Label145.AutoSize = True
		Me.Label145.Location = New System.Drawing.Point(16, 1)
		Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label145.Name = "Label145"
		Me.Label145.Size = New System.Drawing.Size(31, 15)
		Me.Label145.TabIndex = 13
		Me.Label145.Text = "Asn"
		'
		'Lbl許容Fu_d
		'
		Me.Lbl許容Fu_d.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_d.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_d.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_d.Location = New System.Drawing.Point(85, 60)
		Me.Lbl許容Fu_d.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_d.Name = "Lbl許容Fu_d"
		Me.Lbl許容Fu_d.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_d.TabIndex = 389
		Me.Lbl許容Fu_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel65
		'
		Me.Panel65.BackColor = System.Drawing.Color.Ivory
		Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel65.Controls.Add(Me.Label147)
		Me.Panel65.Controls.Add(Me.Label148)
		Me.Panel65.Location = New System.Drawing.Point(316, 27)
		Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel65.Name = "Panel65"
		Me.Panel65.Size = New System.Drawing.Size(78, 34)
		Me.Panel65.TabIndex = 441
		'
		'Label147
		'
		Me.Label147.AutoSize = True
		Me.Label147.Location = New System.Drawing.Point(15, 16)
		Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label147.Name = "Label147"
		Me.Label147.Size = New System.Drawing.Size(36, 15)
		Me.Label147.TabIndex = 439
		Me.Label147.Text = "(cm)"
		'
		'Label148
		'
		Me.Label148.AutoSize = True
		Me.Label148.Location = New System.Drawing.Point(13, 1)
		Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label148.Name = "Label148"
		Me.Label148.Size = New System.Drawing.Size(39, 15)
		Me.Label148.TabIndex = 13
		Me.Label148.Text = "ピッチ"
		'
		'Lbl許容Fu_M
		'
		Me.Lbl許容Fu_M.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_M.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_M.Location = New System.Drawing.Point(8, 60)
		Me.Lbl許容Fu_M.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_M.Name = "Lbl許容Fu_M"
		Me.Lbl許容Fu_M.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_M.TabIndex = 376
		Me.Lbl許容Fu_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Panel66
		'
		Me.Panel66.BackColor = System.Drawing.Color.Ivory
		Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel66.Controls.Add(Me.Label150)
		Me.Panel66.Controls.Add(Me.Label151)
		Me.Panel66.Location = New System.Drawing.Point(162, 27)
		Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel66.Name = "Panel66"
		Me.Panel66.Size = New System.Drawing.Size(78, 34)
		Me.Panel66.TabIndex = 440
		'
		'Label150
		'
		Me.Label150.AutoSize = True
		Me.Label150.Location = New System.Drawing.Point(11, 16)
		Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label150.Name = "Label150"
		Me.Label150.Size = New System.Drawing.Size(53, 15)
		Me.Label150.TabIndex = 439
		Me.Label150.Text = "(kN/m)"
		'
		'Label151
		'
		Me.Label151.AutoSize = True
		Me.Label151.Location = New System.Drawing.Point(25, 1)
		Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label151.Name = "Label151"
		Me.Label151.Size = New System.Drawing.Size(16, 15)
		Me.Label151.TabIndex = 13
		Me.Label151.Text = "S"
		'
		'Panel67
		'
		Me.Panel67.BackColor = System.Drawing.Color.Ivory
		Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel67.Controls.Add(Me.Label153)
		Me.Panel67.Controls.Add(Me.Label154)
		Me.Panel67.Location = New System.Drawing.Point(8, 27)
		Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel67.Name = "Panel67"
		Me.Panel67.Size = New System.Drawing.Size(78, 34)
		Me.Panel67.TabIndex = 377
		'
		'Label153
		'
		Me.Label153.AutoSize = True
		Me.Label153.Location = New System.Drawing.Point(13, 16)
		Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label153.Name = "Label153"
		Me.Label153.Size = New System.Drawing.Size(52, 15)
		Me.Label153.TabIndex = 439
		Me.Label153.Text = "(kN･m)"
		'
		'Label154
		'
		Me.Label154.AutoSize = True
		Me.Label154.Location = New System.Drawing.Point(28, 1)
		Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label154.Name = "Label154"
		Me.Label154.Size = New System.Drawing.Size(18, 15)
		Me.Label154.TabIndex = 13
		Me.Label154.Text = "M"
		'
		'Panel68
		'
		Me.Panel68.BackColor = System.Drawing.Color.Ivory
		Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel68.Controls.Add(Me.Label155)
		Me.Panel68.Controls.Add(Me.Label156)
		Me.Panel68.Location = New System.Drawing.Point(85, 27)
		Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel68.Name = "Panel68"
		Me.Panel68.Size = New System.Drawing.Size(78, 34)
		Me.Panel68.TabIndex = 439
		'
		'Label155
		'
		Me.Label155.AutoSize = True
		Me.Label155.Location = New System.Drawing.Point(16, 16)
		Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label155.Name = "Label155"
		Me.Label155.Size = New System.Drawing.Size(36, 15)
		Me.Label155.TabIndex = 439
		Me.Label155.Text = "(cm)"
		'
		'Label156
		'
		Me.Label156.AutoSize = True
		Me.Label156.Location = New System.Drawing.Point(27, 1)
		Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label156.Name = "Label156"
		Me.Label156.Size = New System.Drawing.Size(14, 15)
		Me.Label156.TabIndex = 13
		Me.Label156.Text = "d"
		'
		'Panel69
		'
		Me.Panel69.Controls.Add(Me.Panel71)
		Me.Panel69.Controls.Add(Me.Lbl許容Fu_As補)
		Me.Panel69.Controls.Add(Me.Lbl許容Fu_Ab)
		Me.Panel69.Controls.Add(Me.Panel77)
		Me.Panel69.Controls.Add(Me.Panel78)
		Me.Panel69.Location = New System.Drawing.Point(8, 121)
		Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel69.Name = "Panel69"
		Me.Panel69.Size = New System.Drawing.Size(790, 91)
		Me.Panel69.TabIndex = 447
		'
		'Panel71
		'
		Me.Panel71.BackColor = System.Drawing.SystemColors.Info
		Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel71.Controls.Add(Me.Label157)
		Me.Panel71.Location = New System.Drawing.Point(624, 7)
		Me.Panel71.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel71.Name = "Panel71"
		Me.Panel71.Size = New System.Drawing.Size(155, 24)
		Me.Panel71.TabIndex = 445
		'
		'Label157
		'
		Me.Label157.AutoSize = True
		Me.Label157.Location = New System.Drawing.Point(24, 4)
		Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label157.Name = "Label157"
		Me.Label157.Size = New System.Drawing.Size(92, 15)
		Me.Label157.TabIndex = 13
		Me.Label157.Text = "せん断補強筋"
		'
		'Lbl許容Fu_As補
		'
		Me.Lbl許容Fu_As補.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_As補.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_As補.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_As補.Location = New System.Drawing.Point(624, 62)
		Me.Lbl許容Fu_As補.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_As補.Name = "Lbl許容Fu_As補"
		Me.Lbl許容Fu_As補.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_As補.TabIndex = 389
		Me.Lbl許容Fu_As補.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.Lbl許容Fu_As補, "使用鉄筋量")
		'
		'Lbl許容Fu_Ab
		'
		Me.Lbl許容Fu_Ab.BackColor = System.Drawing.Color.White
		Me.Lbl許容Fu_Ab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl許容Fu_Ab.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Lbl許容Fu_Ab.Location = New System.Drawing.Point(701, 62)
		Me.Lbl許容Fu_Ab.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Lbl許容Fu_Ab.Name = "Lbl許容Fu_Ab"
		Me.Lbl許容Fu_Ab.Size = New System.Drawing.Size(78, 24)
		Me.Lbl許容Fu_Ab.TabIndex = 376
		Me.Lbl許容Fu_Ab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.Lbl許容Fu_Ab, "必要鉄筋量")
		'
		'Panel77
		'
		Me.Panel77.BackColor = System.Drawing.Color.Ivory
		Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel77.Controls.Add(Me.Label160)
		Me.Panel77.Controls.Add(Me.Label161)
		Me.Panel77.Location = New System.Drawing.Point(624, 30)
		Me.Panel77.Margin = New System.Windows.Forms.Padding(4)
		Me.Panel77.Name = "Panel77"
	End Sub

End Class
