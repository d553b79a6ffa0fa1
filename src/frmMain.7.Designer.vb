Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.疲労破壊ToolStripButton.Image = CType(resources.GetObject("疲労破壊ToolStripButton.Image"), System.Drawing.Image)
        Me.疲労破壊ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.疲労破壊ToolStripButton.Name = "疲労破壊ToolStripButton"
        Me.疲労破壊ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.疲労破壊ToolStripButton.Text = "疲労破壊"
        Me.疲労破壊ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '模式図ToolStripButton
        '
        Me.模式図ToolStripButton.AutoSize = False
        Me.模式図ToolStripButton.Image = CType(resources.GetObject("模式図ToolStripButton.Image"), System.Drawing.Image)
        Me.模式図ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.模式図ToolStripButton.Name = "模式図ToolStripButton"
        Me.模式図ToolStripButton.Size = New System.Drawing.Size(60, 38)
        Me.模式図ToolStripButton.Text = "模式図"
        Me.模式図ToolStripButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabPage寸法スリット
        '
        Me.TabPage寸法スリット.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage寸法スリット.Location = New System.Drawing.Point(4, 25)
        Me.TabPage寸法スリット.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage寸法スリット.Name = "TabPage寸法スリット"
        Me.TabPage寸法スリット.Size = New System.Drawing.Size(291, 35)
        Me.TabPage寸法スリット.TabIndex = 5
        Me.TabPage寸法スリット.Text = "スリット部※非表示"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Black
        Me.PictureBox9.Location = New System.Drawing.Point(573, 12)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(197, 400)
        Me.PictureBox9.TabIndex = 22
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.WaitOnLoad = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label163)
        Me.GroupBox19.Controls.Add(Me.Label19)
        Me.GroupBox19.Controls.Add(Me.Button2)
        Me.GroupBox19.Controls.Add(Me.Label106)
        Me.GroupBox19.Controls.Add(Me.Label105)
        Me.GroupBox19.Controls.Add(Me.Label104)
        Me.GroupBox19.Controls.Add(Me.txtSisuibanGZ)
        Me.GroupBox19.Controls.Add(Me.txtSisuibanGY)
        Me.GroupBox19.Controls.Add(Me.txtSisuibanGX)
        Me.GroupBox19.Controls.Add(Me.txtSisuibanW)
        Me.GroupBox19.Controls.Add(Me.Label99)
        Me.GroupBox19.Controls.Add(Me.Label98)
        Me.GroupBox19.Controls.Add(Me.Label97)
        Me.GroupBox19.Controls.Add(Me.Label95)
        Me.GroupBox19.Location = New System.Drawing.Point(316, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(251, 147)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "止水板"
        Me.GroupBox19.Visible = False
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.Red
        Me.Label163.Location = New System.Drawing.Point(134, 80)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(109, 12)
        Me.Label163.TabIndex = 18
        Me.Label163.Text = "※細部設計では不要"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 12)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "重心位置(m)"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(80, 117)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 24)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "参考値"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(80, 99)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(48, 12)
        Me.Label106.TabIndex = 15
        Me.Label106.Text = "Z参考値"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(80, 80)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 12)
        Me.Label105.TabIndex = 14
        Me.Label105.Text = "Y参考値"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(80, 59)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 12)
        Me.Label104.TabIndex = 13
        Me.Label104.Text = "X参考値"
        '
        'txtSisuibanGZ
        '
        Me.txtSisuibanGZ.Location = New System.Drawing.Point(25, 98)
        Me.txtSisuibanGZ.Name = "txtSisuibanGZ"
        Me.txtSisuibanGZ.Size = New System.Drawing.Size(49, 19)
        Me.txtSisuibanGZ.TabIndex = 8
        '
        'txtSisuibanGY
        '
        Me.txtSisuibanGY.Location = New System.Drawing.Point(25, 75)
        Me.txtSisuibanGY.Name = "txtSisuibanGY"
        Me.txtSisuibanGY.Size = New System.Drawing.Size(49, 19)
        Me.txtSisuibanGY.TabIndex = 7
        '
        'txtSisuibanGX
        '
        Me.txtSisuibanGX.Location = New System.Drawing.Point(25, 53)
        Me.txtSisuibanGX.Name = "txtSisuibanGX"
        Me.txtSisuibanGX.Size = New System.Drawing.Size(49, 19)
        Me.txtSisuibanGX.TabIndex = 6
        '
        'txtSisuibanW
        '
        Me.txtSisuibanW.Location = New System.Drawing.Point(86, 17)
        Me.txtSisuibanW.Name = "txtSisuibanW"
        Me.txtSisuibanW.Size = New System.Drawing.Size(49, 19)
        Me.txtSisuibanW.TabIndex = 5
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(7, 101)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(12, 12)
        Me.Label99.TabIndex = 4
        Me.Label99.Text = "Z"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(7, 80)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(12, 12)
        Me.Label98.TabIndex = 3
        Me.Label98.Text = "Y"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(7, 59)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(12, 12)
        Me.Label97.TabIndex = 2
        Me.Label97.Text = "X"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(6, 20)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(51, 12)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "重量(kN)"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Button27)
        Me.GroupBox14.Controls.Add(Me.Label79)
        Me.GroupBox14.Controls.Add(Me.TxtSlitKyori)
        Me.GroupBox14.Controls.Add(Me.Button1)
        Me.GroupBox14.Controls.Add(Me.TxtSlitKankaku)
        Me.GroupBox14.Controls.Add(Me.Label74)
        Me.GroupBox14.Controls.Add(Me.TxtSlitB)
        Me.GroupBox14.Controls.Add(Me.TxtSlitN)
        Me.GroupBox14.Controls.Add(Me.Label77)
        Me.GroupBox14.Controls.Add(Me.Label78)
        Me.GroupBox14.Location = New System.Drawing.Point(155, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(155, 147)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "一括指定(室単位)"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(14, 112)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(39, 23)
        Me.Button27.TabIndex = 11
        Me.Button27.Text = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(6, 46)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(98, 12)
        Me.Label79.TabIndex = 10
        Me.Label79.Text = "スリット間距離Ａ(m)"
        '
        'TxtSlitKyori
        '
        Me.TxtSlitKyori.Location = New System.Drawing.Point(105, 43)
        Me.TxtSlitKyori.Name = "TxtSlitKyori"
        Me.TxtSlitKyori.Size = New System.Drawing.Size(39, 19)
        Me.TxtSlitKyori.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(61, 110)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "グリッドに反映"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtSlitKankaku
        '
        Me.TxtSlitKankaku.Location = New System.Drawing.Point(105, 85)
        Me.TxtSlitKankaku.Name = "TxtSlitKankaku"
        Me.TxtSlitKankaku.Size = New System.Drawing.Size(39, 19)
        Me.TxtSlitKankaku.TabIndex = 5
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(6, 88)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(98, 12)
        Me.Label74.TabIndex = 6
        Me.Label74.Text = "スリット間距離Ｂ(m)"
        '
        'TxtSlitB
        '
        Me.TxtSlitB.Location = New System.Drawing.Point(105, 64)
        Me.TxtSlitB.Name = "TxtSlitB"
        Me.TxtSlitB.Size = New System.Drawing.Size(39, 19)
        Me.TxtSlitB.TabIndex = 4
        '
        'TxtSlitN
        '
        Me.TxtSlitN.Location = New System.Drawing.Point(105, 22)
        Me.TxtSlitN.Name = "TxtSlitN"
        Me.TxtSlitN.Size = New System.Drawing.Size(39, 19)
        Me.TxtSlitN.TabIndex = 2
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(6, 67)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(65, 12)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = "スリット幅(m)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 25)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(48, 12)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "スリット数"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label91)
        Me.GroupBox13.Controls.Add(Me.TxtDnHariH)
        Me.GroupBox13.Controls.Add(Me.TxtUpHariH)
        Me.GroupBox13.Controls.Add(Me.Label501)
        Me.GroupBox13.Controls.Add(Me.Label429)
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Controls.Add(Me.TxtSlitKatan)
        Me.GroupBox13.Controls.Add(Me.TxtSlitH)
        Me.GroupBox13.Controls.Add(Me.Label70)
        Me.GroupBox13.Controls.Add(Me.Label69)
        Me.GroupBox13.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(145, 147)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "共通項目(m)"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Blue
        Me.Label91.Location = New System.Drawing.Point(4, 132)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(130, 12)
        Me.Label91.TabIndex = 11
        Me.Label91.Text = "※ケーソン下端からの距離"
        '
        'TxtDnHariH
        '
        Me.TxtDnHariH.Location = New System.Drawing.Point(95, 109)
        Me.TxtDnHariH.Name = "TxtDnHariH"
        Me.TxtDnHariH.Size = New System.Drawing.Size(39, 19)
        Me.TxtDnHariH.TabIndex = 10
        '
        'TxtUpHariH
        '
        Me.TxtUpHariH.Location = New System.Drawing.Point(95, 85)
        Me.TxtUpHariH.Name = "TxtUpHariH"
        Me.TxtUpHariH.Size = New System.Drawing.Size(39, 19)
        Me.TxtUpHariH.TabIndex = 9
        '
        'Label501
        '
        Me.Label501.AutoSize = True
        Me.Label501.Location = New System.Drawing.Point(6, 112)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(41, 12)
        Me.Label501.TabIndex = 8
        Me.Label501.Text = "下部梁"
        '
        'Label429
        '
        Me.Label429.AutoSize = True
        Me.Label429.Location = New System.Drawing.Point(6, 88)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(41, 12)
        Me.Label429.TabIndex = 7
        Me.Label429.Text = "上部梁"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(4, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 12)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "※ケーソン下端からの距離"
        '
        'TxtSlitKatan
        '
        Me.TxtSlitKatan.Location = New System.Drawing.Point(95, 43)
        Me.TxtSlitKatan.Name = "TxtSlitKatan"
        Me.TxtSlitKatan.Size = New System.Drawing.Size(39, 19)
        Me.TxtSlitKatan.TabIndex = 1
        '
        'TxtSlitH
        '
        Me.TxtSlitH.Location = New System.Drawing.Point(95, 22)
        Me.TxtSlitH.Name = "TxtSlitH"
        Me.TxtSlitH.Size = New System.Drawing.Size(39, 19)
        Me.TxtSlitH.TabIndex = 0
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 46)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(84, 12)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = "スリット下端位置"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 25)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(76, 12)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "スリット長さ(縦)"
        '
        'TabPage寸法2
        '
        Me.TabPage寸法2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage寸法2.Controls.Add(Me.GroupBox68)
        Me.TabPage寸法2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage寸法2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage寸法2.Name = "TabPage寸法2"
        Me.TabPage寸法2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage寸法2.Size = New System.Drawing.Size(291, 35)
        Me.TabPage寸法2.TabIndex = 1
        Me.TabPage寸法2.Text = "寸法(2)"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Label780)
        Me.GroupBox68.Controls.Add(Me.Label778)
        Me.GroupBox68.Controls.Add(Me.Button25)
        Me.GroupBox68.Controls.Add(Me.Lbl1AllY)
        Me.GroupBox68.Controls.Add(Me.LblRAll)
        Me.GroupBox68.Controls.Add(Me.Lbl1AllN)
        Me.GroupBox68.Controls.Add(Me.txtTeiHabaTitle)
        Me.GroupBox68.Controls.Add(Me.Label35)
        Me.GroupBox68.Controls.Add(Me.GrpR1Y)
        Me.GroupBox68.Controls.Add(Me.GrpR1)
        Me.GroupBox68.Controls.Add(Me.GrpRA)
        Me.GroupBox68.Controls.Add(Me.Label183)
        Me.GroupBox68.Controls.Add(Me.Label186)
        Me.GroupBox68.Controls.Add(Me.GroupBox70)
        Me.GroupBox68.Controls.Add(Me.Label193)
        Me.GroupBox68.Controls.Add(Me.Label195)
        Me.GroupBox68.Controls.Add(Me.Label199)
        Me.GroupBox68.Controls.Add(Me.Label208)
        Me.GroupBox68.Controls.Add(Me.PictureBox6)
        Me.GroupBox68.Location = New System.Drawing.Point(9, 9)
        Me.GroupBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Size = New System.Drawing.Size(1040, 519)
        Me.GroupBox68.TabIndex = 1
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "室寸法(m)"
        '
        'Label780
        '
        Me.Label780.AutoSize = False
        Me.Label780.BackColor = System.Drawing.Color.Black
        Me.Label780.ForeColor = System.Drawing.Color.Cyan
        Me.Label780.Location = New System.Drawing.Point(667, 29)
        Me.Label780.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label780.Name = "Label780"
        Me.Label780.Size = New System.Drawing.Size(112, 15)
        Me.Label780.TabIndex = 39
        Me.Label780.Text = "堤頭側／堤幹側"
        '
        'Label778
        '
        Me.Label778.AutoSize = False
        Me.Label778.BackColor = System.Drawing.Color.Black
        Me.Label778.ForeColor = System.Drawing.Color.Cyan
        Me.Label778.Location = New System.Drawing.Point(667, 484)
        Me.Label778.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label778.Name = "Label778"
        Me.Label778.Size = New System.Drawing.Size(112, 15)
        Me.Label778.TabIndex = 38
        Me.Label778.Text = "堤頭側／堤幹側"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(302, 408)
        Me.Button25.Margin = New System.Windows.Forms.Padding(4)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(112, 28)
        Me.Button25.TabIndex = 37
        Me.Button25.Text = "更新"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Lbl1AllY
        '
        Me.Lbl1AllY.AutoSize = True
        Me.Lbl1AllY.Location = New System.Drawing.Point(201, 458)
        Me.Lbl1AllY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl1AllY.Name = "Lbl1AllY"
        Me.Lbl1AllY.Size = New System.Drawing.Size(217, 15)
        Me.Lbl1AllY.TabIndex = 36
        Me.Lbl1AllY.Text = "法線平行方向－遊水部※非表示"
        Me.Lbl1AllY.Visible = False
        '
        'LblRAll
        '
        Me.LblRAll.AutoSize = True
        Me.LblRAll.Location = New System.Drawing.Point(17, 431)
        Me.LblRAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRAll.Name = "LblRAll"
        Me.LblRAll.Size = New System.Drawing.Size(97, 15)
        Me.LblRAll.TabIndex = 35
        Me.LblRAll.Text = "法線直角方向"
        '
        'Lbl1AllN
        '
        Me.Lbl1AllN.AutoSize = True
        Me.Lbl1AllN.Location = New System.Drawing.Point(17, 458)
        Me.Lbl1AllN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl1AllN.Name = "Lbl1AllN"
        Me.Lbl1AllN.Size = New System.Drawing.Size(142, 15)
        Me.Lbl1AllN.TabIndex = 34
        Me.Lbl1AllN.Text = "法線平行方向－通常"
        '
        'txtTeiHabaTitle
        '
        Me.txtTeiHabaTitle.AutoSize = True
        Me.txtTeiHabaTitle.Location = New System.Drawing.Point(17, 406)
        Me.txtTeiHabaTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtTeiHabaTitle.Name = "txtTeiHabaTitle"
        Me.txtTeiHabaTitle.Size = New System.Drawing.Size(103, 15)
        Me.txtTeiHabaTitle.TabIndex = 33
        Me.txtTeiHabaTitle.Text = "底版全体幅(m)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(13, 481)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(253, 15)
        Me.Label35.TabIndex = 32
        Me.Label35.Text = "※室寸法は内のり寸法で入力してください"
        '
        'GrpR1Y
        '
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y8)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y7)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y6)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y5)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y4)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y3)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y2)
        Me.GrpR1Y.Controls.Add(Me.TxtRSz1Y1)
        Me.GrpR1Y.Controls.Add(Me.Label14)
        Me.GrpR1Y.Controls.Add(Me.Label15)
        Me.GrpR1Y.Controls.Add(Me.Label16)
        Me.GrpR1Y.Controls.Add(Me.Label50)
        Me.GrpR1Y.Controls.Add(Me.Label51)
        Me.GrpR1Y.Controls.Add(Me.Label52)
        Me.GrpR1Y.Controls.Add(Me.Label65)
        Me.GrpR1Y.Controls.Add(Me.Label66)
        Me.GrpR1Y.Location = New System.Drawing.Point(291, 128)
        Me.GrpR1Y.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpR1Y.Name = "GrpR1Y"
        Me.GrpR1Y.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpR1Y.Size = New System.Drawing.Size(127, 255)
        Me.GrpR1Y.TabIndex = 31
        Me.GrpR1Y.TabStop = False
        Me.GrpR1Y.Text = "法線平行方向－遊水部※非表示"
        Me.GrpR1Y.Visible = False
        '
        'TxtRSz1Y8
        '
        Me.TxtRSz1Y8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y8.Location = New System.Drawing.Point(52, 222)
        Me.TxtRSz1Y8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y8.Name = "TxtRSz1Y8"
        Me.TxtRSz1Y8.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y8.TabIndex = 7
        '
        'TxtRSz1Y7
        '
        Me.TxtRSz1Y7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y7.Location = New System.Drawing.Point(52, 196)
        Me.TxtRSz1Y7.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y7.Name = "TxtRSz1Y7"
        Me.TxtRSz1Y7.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y7.TabIndex = 6
        '
        'TxtRSz1Y6
        '
        Me.TxtRSz1Y6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y6.Location = New System.Drawing.Point(52, 170)
        Me.TxtRSz1Y6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y6.Name = "TxtRSz1Y6"
        Me.TxtRSz1Y6.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y6.TabIndex = 5
        '
        'TxtRSz1Y5
        '
        Me.TxtRSz1Y5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y5.Location = New System.Drawing.Point(52, 144)
        Me.TxtRSz1Y5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y5.Name = "TxtRSz1Y5"
        Me.TxtRSz1Y5.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y5.TabIndex = 4
        '
        'TxtRSz1Y4
        '
        Me.TxtRSz1Y4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y4.Location = New System.Drawing.Point(52, 118)
        Me.TxtRSz1Y4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y4.Name = "TxtRSz1Y4"
        Me.TxtRSz1Y4.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y4.TabIndex = 3
        '
        'TxtRSz1Y3
        '
        Me.TxtRSz1Y3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y3.Location = New System.Drawing.Point(52, 91)
        Me.TxtRSz1Y3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y3.Name = "TxtRSz1Y3"
        Me.TxtRSz1Y3.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y3.TabIndex = 2
        '
        'TxtRSz1Y2
        '
        Me.TxtRSz1Y2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y2.Location = New System.Drawing.Point(52, 65)
        Me.TxtRSz1Y2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y2.Name = "TxtRSz1Y2"
        Me.TxtRSz1Y2.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y2.TabIndex = 1
        '
        'TxtRSz1Y1
        '
        Me.TxtRSz1Y1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz1Y1.Location = New System.Drawing.Point(52, 39)
        Me.TxtRSz1Y1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz1Y1.Name = "TxtRSz1Y1"
        Me.TxtRSz1Y1.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz1Y1.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 226)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 15)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "８室"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 200)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 15)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "７室"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 174)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 15)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "６室"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 148)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 15)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "５室"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(8, 121)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(32, 15)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "４室"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(8, 95)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 15)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "３室"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 69)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(32, 15)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２室"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 42)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(32, 15)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "１室"
        '
        'GrpR1
        '
        Me.GrpR1.Controls.Add(Me.TxtRSz18)
        Me.GrpR1.Controls.Add(Me.TxtRSz17)
        Me.GrpR1.Controls.Add(Me.TxtRSz16)
        Me.GrpR1.Controls.Add(Me.TxtRSz15)
        Me.GrpR1.Controls.Add(Me.TxtRSz14)
        Me.GrpR1.Controls.Add(Me.TxtRSz13)
        Me.GrpR1.Controls.Add(Me.TxtRSz12)
        Me.GrpR1.Controls.Add(Me.TxtRSz11)
        Me.GrpR1.Controls.Add(Me.Label27)
        Me.GrpR1.Controls.Add(Me.Label28)
        Me.GrpR1.Controls.Add(Me.Label29)
        Me.GrpR1.Controls.Add(Me.Label30)
        Me.GrpR1.Controls.Add(Me.Label31)
        Me.GrpR1.Controls.Add(Me.Label32)
        Me.GrpR1.Controls.Add(Me.Label33)
        Me.GrpR1.Controls.Add(Me.Label34)
        Me.GrpR1.Location = New System.Drawing.Point(152, 128)
        Me.GrpR1.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpR1.Name = "GrpR1"
        Me.GrpR1.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpR1.Size = New System.Drawing.Size(131, 255)
        Me.GrpR1.TabIndex = 30
        Me.GrpR1.TabStop = False
        Me.GrpR1.Text = "法線平行方向"
        '
        'TxtRSz18
        '
        Me.TxtRSz18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz18.Location = New System.Drawing.Point(56, 222)
        Me.TxtRSz18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz18.Name = "TxtRSz18"
        Me.TxtRSz18.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz18.TabIndex = 7
        '
        'TxtRSz17
        '
        Me.TxtRSz17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz17.Location = New System.Drawing.Point(56, 196)
        Me.TxtRSz17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz17.Name = "TxtRSz17"
        Me.TxtRSz17.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz17.TabIndex = 6
        '
        'TxtRSz16
        '
        Me.TxtRSz16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz16.Location = New System.Drawing.Point(56, 170)
        Me.TxtRSz16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz16.Name = "TxtRSz16"
        Me.TxtRSz16.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz16.TabIndex = 5
        '
        'TxtRSz15
        '
        Me.TxtRSz15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz15.Location = New System.Drawing.Point(56, 144)
        Me.TxtRSz15.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz15.Name = "TxtRSz15"
        Me.TxtRSz15.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz15.TabIndex = 4
        '
        'TxtRSz14
        '
        Me.TxtRSz14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz14.Location = New System.Drawing.Point(56, 118)
        Me.TxtRSz14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz14.Name = "TxtRSz14"
        Me.TxtRSz14.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz14.TabIndex = 3
        '
        'TxtRSz13
        '
        Me.TxtRSz13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz13.Location = New System.Drawing.Point(56, 91)
        Me.TxtRSz13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz13.Name = "TxtRSz13"
        Me.TxtRSz13.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz13.TabIndex = 2
        '
        'TxtRSz12
        '
        Me.TxtRSz12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz12.Location = New System.Drawing.Point(56, 65)
        Me.TxtRSz12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz12.Name = "TxtRSz12"
        Me.TxtRSz12.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz12.TabIndex = 1
        '
        'TxtRSz11
        '
        Me.TxtRSz11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSz11.Location = New System.Drawing.Point(56, 39)
        Me.TxtRSz11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSz11.Name = "TxtRSz11"
        Me.TxtRSz11.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSz11.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 226)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 15)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "８室"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 200)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 15)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "７室"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(13, 174)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 15)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "６室"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(13, 148)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 15)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "５室"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(13, 121)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 15)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "４室"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 95)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 15)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "３室"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(13, 69)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 15)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "２室"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(13, 42)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 15)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "１室"
        '
        'GrpRA
        '
        Me.GrpRA.Controls.Add(Me.TxtRSzA8)
        Me.GrpRA.Controls.Add(Me.TxtRSzA7)
        Me.GrpRA.Controls.Add(Me.TxtRSzA6)
        Me.GrpRA.Controls.Add(Me.TxtRSzA5)
        Me.GrpRA.Controls.Add(Me.TxtRSzA4)
        Me.GrpRA.Controls.Add(Me.TxtRSzA3)
        Me.GrpRA.Controls.Add(Me.TxtRSzA2)
        Me.GrpRA.Controls.Add(Me.TxtRSzA1)
        Me.GrpRA.Controls.Add(Me.Label26)
        Me.GrpRA.Controls.Add(Me.Label25)
        Me.GrpRA.Controls.Add(Me.Label24)
        Me.GrpRA.Controls.Add(Me.Label23)
        Me.GrpRA.Controls.Add(Me.Label22)
        Me.GrpRA.Controls.Add(Me.Label21)
        Me.GrpRA.Controls.Add(Me.Label20)
        Me.GrpRA.Controls.Add(Me.Label17)
        Me.GrpRA.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GrpRA.Location = New System.Drawing.Point(12, 128)
        Me.GrpRA.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpRA.Name = "GrpRA"
        Me.GrpRA.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpRA.Size = New System.Drawing.Size(125, 255)
        Me.GrpRA.TabIndex = 29
        Me.GrpRA.TabStop = False
        Me.GrpRA.Text = "法線直角方向"
        '
        'TxtRSzA8
        '
        Me.TxtRSzA8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA8.Location = New System.Drawing.Point(51, 222)
        Me.TxtRSzA8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA8.Name = "TxtRSzA8"
        Me.TxtRSzA8.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA8.TabIndex = 7
        '
        'TxtRSzA7
        '
        Me.TxtRSzA7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA7.Location = New System.Drawing.Point(51, 196)
        Me.TxtRSzA7.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA7.Name = "TxtRSzA7"
        Me.TxtRSzA7.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA7.TabIndex = 6
        '
        'TxtRSzA6
        '
        Me.TxtRSzA6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA6.Location = New System.Drawing.Point(51, 170)
        Me.TxtRSzA6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA6.Name = "TxtRSzA6"
        Me.TxtRSzA6.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA6.TabIndex = 5
        '
        'TxtRSzA5
        '
        Me.TxtRSzA5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA5.Location = New System.Drawing.Point(51, 144)
        Me.TxtRSzA5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA5.Name = "TxtRSzA5"
        Me.TxtRSzA5.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA5.TabIndex = 4
        '
        'TxtRSzA4
        '
        Me.TxtRSzA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA4.Location = New System.Drawing.Point(51, 118)
        Me.TxtRSzA4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA4.Name = "TxtRSzA4"
        Me.TxtRSzA4.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA4.TabIndex = 3
        '
        'TxtRSzA3
        '
        Me.TxtRSzA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA3.Location = New System.Drawing.Point(51, 91)
        Me.TxtRSzA3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA3.Name = "TxtRSzA3"
        Me.TxtRSzA3.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA3.TabIndex = 2
        '
        'TxtRSzA2
        '
        Me.TxtRSzA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA2.Location = New System.Drawing.Point(51, 65)
        Me.TxtRSzA2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA2.Name = "TxtRSzA2"
        Me.TxtRSzA2.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA2.TabIndex = 1
        '
        'TxtRSzA1
        '
        Me.TxtRSzA1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtRSzA1.Location = New System.Drawing.Point(51, 39)
        Me.TxtRSzA1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRSzA1.Name = "TxtRSzA1"
        Me.TxtRSzA1.Size = New System.Drawing.Size(60, 22)
        Me.TxtRSzA1.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 226)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 15)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Ｈ室"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 200)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 15)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Ｇ室"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 174)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 15)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Ｆ室"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 148)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 15)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Ｅ室"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 121)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 15)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Ｄ室"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 95)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 15)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Ｃ室"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 69)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 15)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Ｂ室"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(8, 42)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Ａ室"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Black
        Me.Label183.ForeColor = System.Drawing.Color.Yellow
        Me.Label183.Location = New System.Drawing.Point(923, 484)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(32, 15)
        Me.Label183.TabIndex = 27
        Me.Label183.Text = "Ｙ←"
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.Black
        Me.Label186.ForeColor = System.Drawing.Color.Yellow
        Me.Label186.Location = New System.Drawing.Point(949, 458)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(19, 34)
        Me.Label186.TabIndex = 28
        Me.Label186.Text = "Ｘ↑"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.ComboRNA)
        Me.GroupBox70.Controls.Add(Me.ComboRN1)
        Me.GroupBox70.Controls.Add(Me.Label188)
        Me.GroupBox70.Controls.Add(Me.Label189)
        Me.GroupBox70.Controls.Add(Me.Label190)
        Me.GroupBox70.Controls.Add(Me.Label191)
        Me.GroupBox70.Location = New System.Drawing.Point(12, 22)
        Me.GroupBox70.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox70.Size = New System.Drawing.Size(188, 90)
        Me.GroupBox70.TabIndex = 0
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "室数"
        '
        'ComboRNA
        '
        Me.ComboRNA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRNA.FormattingEnabled = True
        Me.ComboRNA.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboRNA.Location = New System.Drawing.Point(116, 22)
        Me.ComboRNA.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboRNA.Name = "ComboRNA"
        Me.ComboRNA.Size = New System.Drawing.Size(60, 23)
        Me.ComboRNA.TabIndex = 0
        Me.ComboRNA.Tag = "RNA"
        '
        'ComboRN1
        '
        Me.ComboRN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRN1.FormattingEnabled = True
        Me.ComboRN1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboRN1.Location = New System.Drawing.Point(116, 55)
        Me.ComboRN1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboRN1.Name = "ComboRN1"
        Me.ComboRN1.Size = New System.Drawing.Size(60, 23)
        Me.ComboRN1.TabIndex = 1
        Me.ComboRN1.Tag = "RN1"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.ForeColor = System.Drawing.Color.DeepPink
        Me.Label188.Location = New System.Drawing.Point(197, 59)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(120, 15)
        Me.Label188.TabIndex = 8
        Me.Label188.Text = "最大８室：１～８室"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.ForeColor = System.Drawing.Color.DeepPink
        Me.Label189.Location = New System.Drawing.Point(197, 26)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(123, 15)
        Me.Label189.TabIndex = 9
        Me.Label189.Text = "最大８室：Ａ～Ｈ室"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(5, 26)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(97, 15)
        Me.Label190.TabIndex = 1
        Me.Label190.Text = "法線直角方向"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(5, 59)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(97, 15)
        Me.Label191.TabIndex = 0
        Me.Label191.Text = "法線平行方向"
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.Black
        Me.Label193.ForeColor = System.Drawing.Color.Cyan
        Me.Label193.Location = New System.Drawing.Point(951, 229)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(27, 126)
        Me.Label193.TabIndex = 25
        Me.Label193.Text = "陸側／港内側"
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Black
        Me.Label195.ForeColor = System.Drawing.Color.Cyan
        Me.Label195.Location = New System.Drawing.Point(439, 231)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(27, 126)
        Me.Label195.TabIndex = 24
        Me.Label195.Text = "海側／港外側"
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Black
        Me.Label199.ForeColor = System.Drawing.Color.Lime
        Me.Label199.Location = New System.Drawing.Point(439, 386)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(27, 104)
        Me.Label199.TabIndex = 22
        Me.Label199.Text = "法線平行方向"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.BackColor = System.Drawing.Color.Black
        Me.Label208.ForeColor = System.Drawing.Color.Lime
        Me.Label208.Location = New System.Drawing.Point(473, 484)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(97, 15)
        Me.Label208.TabIndex = 21
        Me.Label208.Text = "法線直角方向"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Black
        Me.PictureBox6.Location = New System.Drawing.Point(435, 20)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(543, 492)
        Me.PictureBox6.TabIndex = 19
        Me.PictureBox6.TabStop = False
        '
        'TabPage寸法1
        '
        Me.TabPage寸法1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage寸法1.Controls.Add(Me.BtnKOpt)
        Me.TabPage寸法1.Controls.Add(Me.GroupBox2)
        Me.TabPage寸法1.Controls.Add(Me.PictureBox5)
        Me.TabPage寸法1.Controls.Add(Me.GroupBox67)
        Me.TabPage寸法1.Controls.Add(Me.GroupBox3)
        Me.TabPage寸法1.Controls.Add(Me.GroupBox1)
        Me.TabPage寸法1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage寸法1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage寸法1.Name = "TabPage寸法1"
        Me.TabPage寸法1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage寸法1.Size = New System.Drawing.Size(291, 35)
        Me.TabPage寸法1.TabIndex = 0
        Me.TabPage寸法1.Text = "寸法(1)"
        '
        'BtnKOpt
        '
        Me.BtnKOpt.Location = New System.Drawing.Point(230, 494)
        Me.BtnKOpt.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnKOpt.Name = "BtnKOpt"
        Me.BtnKOpt.Size = New System.Drawing.Size(228, 36)
        Me.BtnKOpt.TabIndex = 9
        Me.BtnKOpt.Text = "オプション※スリット用のため非表示"
        Me.BtnKOpt.UseVisualStyleBackColor = True
        Me.BtnKOpt.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtBallast1Y)
        Me.GroupBox2.Controls.Add(Me.txtFutaY)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtBallast2Y)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtSunaY)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtKouY)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtKakuY)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 497)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(198, 202)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "厚さ-遊水部(m)※非表示"
        Me.GroupBox2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 138)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 15)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "バラスト材１"
        '
        'txtBallast1Y
        '
        Me.txtBallast1Y.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBallast1Y.Location = New System.Drawing.Point(109, 132)
        Me.txtBallast1Y.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBallast1Y.Name = "txtBallast1Y"
        Me.txtBallast1Y.Size = New System.Drawing.Size(71, 22)
        Me.txtBallast1Y.TabIndex = 41
        '
        'txtFutaY
        '
        Me.txtFutaY.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFutaY.Location = New System.Drawing.Point(109, 78)
        Me.txtFutaY.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFutaY.Name = "txtFutaY"
        Me.txtFutaY.Size = New System.Drawing.Size(71, 22)
        Me.txtFutaY.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 84)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 15)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "ふた"
        '
        'txtBallast2Y
        '
        Me.txtBallast2Y.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBallast2Y.Location = New System.Drawing.Point(109, 159)
        Me.txtBallast2Y.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBallast2Y.Name = "txtBallast2Y"
        Me.txtBallast2Y.Size = New System.Drawing.Size(71, 22)
        Me.txtBallast2Y.TabIndex = 42
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 110)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "中詰砂"
        '
        'txtSunaY
        '
        Me.txtSunaY.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSunaY.Location = New System.Drawing.Point(109, 104)
        Me.txtSunaY.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSunaY.Name = "txtSunaY"
        Me.txtSunaY.Size = New System.Drawing.Size(71, 22)
        Me.txtSunaY.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 165)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 15)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "バラスト材２"
        '
        'txtKouY
        '
        Me.txtKouY.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouY.Location = New System.Drawing.Point(109, 20)
        Me.txtKouY.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKouY.Name = "txtKouY"
        Me.txtKouY.Size = New System.Drawing.Size(71, 22)
        Me.txtKouY.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 52)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "隔壁"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 26)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "後壁"
        '
        'txtKakuY
        '
        Me.txtKakuY.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKakuY.Location = New System.Drawing.Point(109, 50)
        Me.txtKakuY.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKakuY.Name = "txtKakuY"
        Me.txtKakuY.Size = New System.Drawing.Size(71, 22)
        Me.txtKakuY.TabIndex = 6
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Black
        Me.PictureBox5.ImageLocation = ""
        Me.PictureBox5.Location = New System.Drawing.Point(543, 38)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(400, 415)
        Me.PictureBox5.TabIndex = 7
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.WaitOnLoad = True
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.Label174)
        Me.GroupBox67.Controls.Add(Me.Label175)
        Me.GroupBox67.Controls.Add(Me.Label176)
        Me.GroupBox67.Controls.Add(Me.Label177)
        Me.GroupBox67.Controls.Add(Me.txtFuHanti1)
        Me.GroupBox67.Controls.Add(Me.txtFuTuke1)
    End Sub


End Class
