Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label809.Location = New System.Drawing.Point(108, 80)
        Me.Label809.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label809.Name = "Label809"
        Me.Label809.Size = New System.Drawing.Size(71, 15)
        Me.Label809.TabIndex = 30
        Me.Label809.Text = "　堤頭側"
        '
        'Label808
        '
        Me.Label808.AutoSize = True
        Me.Label808.ForeColor = System.Drawing.Color.Black
        Me.Label808.Location = New System.Drawing.Point(108, 65)
        Me.Label808.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label808.Name = "Label808"
        Me.Label808.Size = New System.Drawing.Size(87, 15)
        Me.Label808.TabIndex = 29
        Me.Label808.Text = "壁■■■壁"
        '
        'RadioPtnB
        '
        Me.RadioPtnB.AutoSize = True
        Me.RadioPtnB.Location = New System.Drawing.Point(205, 45)
        Me.RadioPtnB.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPtnB.Name = "RadioPtnB"
        Me.RadioPtnB.Size = New System.Drawing.Size(97, 19)
        Me.RadioPtnB.TabIndex = 1
        Me.RadioPtnB.TabStop = True
        Me.RadioPtnB.Text = "パターンB"
        Me.RadioPtnB.UseVisualStyleBackColor = True
        '
        'Label807
        '
        Me.Label807.AutoSize = True
        Me.Label807.ForeColor = System.Drawing.Color.Black
        Me.Label807.Location = New System.Drawing.Point(108, 49)
        Me.Label807.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label807.Name = "Label807"
        Me.Label807.Size = New System.Drawing.Size(71, 15)
        Me.Label807.TabIndex = 28
        Me.Label807.Text = "　■■■"
        '
        'RadioPtnA
        '
        Me.RadioPtnA.AutoSize = True
        Me.RadioPtnA.Location = New System.Drawing.Point(8, 45)
        Me.RadioPtnA.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPtnA.Name = "RadioPtnA"
        Me.RadioPtnA.Size = New System.Drawing.Size(97, 19)
        Me.RadioPtnA.TabIndex = 0
        Me.RadioPtnA.TabStop = True
        Me.RadioPtnA.Text = "パターンA"
        Me.RadioPtnA.UseVisualStyleBackColor = True
        '
        'Label806
        '
        Me.Label806.AutoSize = True
        Me.Label806.ForeColor = System.Drawing.Color.Black
        Me.Label806.Location = New System.Drawing.Point(108, 34)
        Me.Label806.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label806.Name = "Label806"
        Me.Label806.Size = New System.Drawing.Size(87, 15)
        Me.Label806.TabIndex = 27
        Me.Label806.Text = "前■■■後"
        '
        'Label802
        '
        Me.Label802.AutoSize = True
        Me.Label802.ForeColor = System.Drawing.Color.Black
        Me.Label802.Location = New System.Drawing.Point(109, 19)
        Me.Label802.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label802.Name = "Label802"
        Me.Label802.Size = New System.Drawing.Size(71, 15)
        Me.Label802.TabIndex = 26
        Me.Label802.Text = "　堤幹側"
        '
        'GroupBox函の検討方法
        '
        Me.GroupBox函の検討方法.Controls.Add(Me.CheckCutTei)
        Me.GroupBox函の検討方法.Controls.Add(Me.Radio堤頭函)
        Me.GroupBox函の検討方法.Controls.Add(Me.Radio標準函)
        Me.GroupBox函の検討方法.Location = New System.Drawing.Point(24, 296)
        Me.GroupBox函の検討方法.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox函の検討方法.Name = "GroupBox函の検討方法"
        Me.GroupBox函の検討方法.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox函の検討方法.Size = New System.Drawing.Size(424, 81)
        Me.GroupBox函の検討方法.TabIndex = 3
        Me.GroupBox函の検討方法.TabStop = False
        Me.GroupBox函の検討方法.Text = "函の検討方法 ※防波堤のみ有効"
        '
        'CheckCutTei
        '
        Me.CheckCutTei.AutoSize = True
        Me.CheckCutTei.Location = New System.Drawing.Point(161, 52)
        Me.CheckCutTei.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckCutTei.Name = "CheckCutTei"
        Me.CheckCutTei.Size = New System.Drawing.Size(250, 19)
        Me.CheckCutTei.TabIndex = 3
        Me.CheckCutTei.Text = "堤頭方向の底版検討を省略する"
        Me.CheckCutTei.UseVisualStyleBackColor = True
        '
        'Radio堤頭函
        '
        Me.Radio堤頭函.AutoSize = True
        Me.Radio堤頭函.Location = New System.Drawing.Point(8, 51)
        Me.Radio堤頭函.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio堤頭函.Name = "Radio堤頭函"
        Me.Radio堤頭函.Size = New System.Drawing.Size(153, 19)
        Me.Radio堤頭函.TabIndex = 1
        Me.Radio堤頭函.TabStop = True
        Me.Radio堤頭函.Text = "堤頭函として検討"
        Me.Radio堤頭函.UseVisualStyleBackColor = True
        '
        'Radio標準函
        '
        Me.Radio標準函.AutoSize = True
        Me.Radio標準函.Location = New System.Drawing.Point(8, 24)
        Me.Radio標準函.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio標準函.Name = "Radio標準函"
        Me.Radio標準函.Size = New System.Drawing.Size(153, 19)
        Me.Radio標準函.TabIndex = 0
        Me.Radio標準函.TabStop = True
        Me.Radio標準函.Text = "標準函として検討"
        Me.Radio標準函.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ChkKPtn)
        Me.GroupBox12.Controls.Add(Me.CheckSlit)
        Me.GroupBox12.Controls.Add(Me.RadioBou)
        Me.GroupBox12.Controls.Add(Me.RadioKei)
        Me.GroupBox12.Location = New System.Drawing.Point(24, 200)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(424, 81)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "施設"
        '
        'ChkKPtn
        '
        Me.ChkKPtn.AutoSize = True
        Me.ChkKPtn.Location = New System.Drawing.Point(161, 24)
        Me.ChkKPtn.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKPtn.Name = "ChkKPtn"
        Me.ChkKPtn.Size = New System.Drawing.Size(202, 19)
        Me.ChkKPtn.TabIndex = 0
        Me.ChkKPtn.Text = "検討パターンを拡張する"
        Me.ChkKPtn.UseVisualStyleBackColor = True
        '
        'CheckSlit
        '
        Me.CheckSlit.AutoSize = True
        Me.CheckSlit.Location = New System.Drawing.Point(161, 51)
        Me.CheckSlit.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckSlit.Name = "CheckSlit"
        Me.CheckSlit.Size = New System.Drawing.Size(218, 19)
        Me.CheckSlit.TabIndex = 1
        Me.CheckSlit.Text = "スリットケーソン※非表示"
        Me.CheckSlit.UseVisualStyleBackColor = True
        Me.CheckSlit.Visible = False
        '
        'RadioBou
        '
        Me.RadioBou.AutoSize = True
        Me.RadioBou.Location = New System.Drawing.Point(8, 51)
        Me.RadioBou.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBou.Name = "RadioBou"
        Me.RadioBou.Size = New System.Drawing.Size(73, 19)
        Me.RadioBou.TabIndex = 1
        Me.RadioBou.TabStop = True
        Me.RadioBou.Text = "防波堤"
        Me.RadioBou.UseVisualStyleBackColor = True
        '
        'RadioKei
        '
        Me.RadioKei.AutoSize = True
        Me.RadioKei.Location = New System.Drawing.Point(8, 24)
        Me.RadioKei.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKei.Name = "RadioKei"
        Me.RadioKei.Size = New System.Drawing.Size(121, 19)
        Me.RadioKei.TabIndex = 0
        Me.RadioKei.TabStop = True
        Me.RadioKei.Text = "係船岸(護岸)"
        Me.RadioKei.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label127)
        Me.GroupBox9.Controls.Add(Me.RadioGen)
        Me.GroupBox9.Controls.Add(Me.RadioKyo)
        Me.GroupBox9.Location = New System.Drawing.Point(24, 99)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(424, 90)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "設計法"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.Color.Green
        Me.Label127.Location = New System.Drawing.Point(223, 62)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(175, 15)
        Me.Label127.TabIndex = 25
        Me.Label127.Text = "※H19基準ボタンは廃止"
        Me.Label127.Visible = False
        '
        'RadioGen
        '
        Me.RadioGen.AutoSize = True
        Me.RadioGen.Location = New System.Drawing.Point(8, 59)
        Me.RadioGen.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGen.Name = "RadioGen"
        Me.RadioGen.Size = New System.Drawing.Size(209, 19)
        Me.RadioGen.TabIndex = 1
        Me.RadioGen.TabStop = True
        Me.RadioGen.Text = "限界状態設計法(H30基準)"
        Me.RadioGen.UseVisualStyleBackColor = True
        '
        'RadioKyo
        '
        Me.RadioKyo.AutoSize = True
        Me.RadioKyo.Location = New System.Drawing.Point(8, 28)
        Me.RadioKyo.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKyo.Name = "RadioKyo"
        Me.RadioKyo.Size = New System.Drawing.Size(121, 19)
        Me.RadioKyo.TabIndex = 0
        Me.RadioKyo.TabStop = True
        Me.RadioKyo.Text = "許容応力度法"
        Me.RadioKyo.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(100, 25)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(348, 22)
        Me.TextBox11.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TextBox11, "入力した業務名称は入力項目一覧(チェックシート)にのみ反映されます。")
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(21, 29)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(71, 15)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "業務名称"
        '
        'TabPage設計2
        '
        Me.TabPage設計2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計2.Controls.Add(Me.GroupBox15)
        Me.TabPage設計2.Controls.Add(Me.GroupBox26)
        Me.TabPage設計2.Controls.Add(Me.GroupBox10)
        Me.TabPage設計2.Controls.Add(Me.GroupBox28)
        Me.TabPage設計2.Controls.Add(Me.GroupBox17)
        Me.TabPage設計2.Controls.Add(Me.GroupBox27)
        Me.TabPage設計2.Controls.Add(Me.Group名称)
        Me.TabPage設計2.Controls.Add(Me.GroupBox23)
        Me.TabPage設計2.Controls.Add(Me.GroupBox22)
        Me.TabPage設計2.Controls.Add(Me.GroupBoxTan)
        Me.TabPage設計2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計2.Name = "TabPage設計2"
        Me.TabPage設計2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage設計2.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計2.TabIndex = 1
        Me.TabPage設計2.Text = "設計条件(2)"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TxtMj波の谷S)
        Me.GroupBox15.Controls.Add(Me.txtMj波の谷M)
        Me.GroupBox15.Controls.Add(Me.Label295)
        Me.GroupBox15.Controls.Add(Me.TxtMj波の山S)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.txtMj波の山M)
        Me.GroupBox15.Controls.Add(Me.Label11)
        Me.GroupBox15.Location = New System.Drawing.Point(341, 242)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(387, 114)
        Me.GroupBox15.TabIndex = 9
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "状態の名称"
        '
        'TxtMj波の谷S
        '
        Me.TxtMj波の谷S.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtMj波の谷S.Location = New System.Drawing.Point(281, 79)
        Me.TxtMj波の谷S.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMj波の谷S.Name = "TxtMj波の谷S"
        Me.TxtMj波の谷S.Size = New System.Drawing.Size(83, 22)
        Me.TxtMj波の谷S.TabIndex = 18
        Me.TxtMj波の谷S.Tag = "Tan1"
        Me.TxtMj波の谷S.Text = "谷"
        '
        'txtMj波の谷M
        '
        Me.txtMj波の谷M.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMj波の谷M.Location = New System.Drawing.Point(184, 79)
        Me.txtMj波の谷M.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMj波の谷M.Name = "txtMj波の谷M"
        Me.txtMj波の谷M.Size = New System.Drawing.Size(83, 22)
        Me.txtMj波の谷M.TabIndex = 17
        Me.txtMj波の谷M.Tag = "Tan1"
        Me.txtMj波の谷M.Text = "波の谷"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(8, 82)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(167, 15)
        Me.Label295.TabIndex = 16
        Me.Label295.Text = "波の谷が作用する場合"
        '
        'TxtMj波の山S
        '
        Me.TxtMj波の山S.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtMj波の山S.Location = New System.Drawing.Point(281, 49)
        Me.TxtMj波の山S.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMj波の山S.Name = "TxtMj波の山S"
        Me.TxtMj波の山S.Size = New System.Drawing.Size(83, 22)
        Me.TxtMj波の山S.TabIndex = 15
        Me.TxtMj波の山S.Tag = "Tan1"
        Me.TxtMj波の山S.Text = "山"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(285, 24)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(47, 15)
        Me.Label60.TabIndex = 14
        Me.Label60.Text = "1文字"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(188, 24)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 15)
        Me.Label59.TabIndex = 13
        Me.Label59.Text = "通常"
        '
        'txtMj波の山M
        '
        Me.txtMj波の山M.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMj波の山M.Location = New System.Drawing.Point(184, 49)
        Me.txtMj波の山M.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMj波の山M.Name = "txtMj波の山M"
        Me.txtMj波の山M.Size = New System.Drawing.Size(83, 22)
        Me.txtMj波の山M.TabIndex = 12
        Me.txtMj波の山M.Tag = "Tan1"
        Me.txtMj波の山M.Text = "波の山"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 52)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 15)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "波の山が作用する場合"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.RadioKetaK3)
        Me.GroupBox26.Controls.Add(Me.RadioKetaK2)
        Me.GroupBox26.Location = New System.Drawing.Point(341, 374)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(276, 89)
        Me.GroupBox26.TabIndex = 7
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "小数点以下桁数－荷重"
        '
        'RadioKetaK3
        '
        Me.RadioKetaK3.AutoSize = True
        Me.RadioKetaK3.Location = New System.Drawing.Point(11, 46)
        Me.RadioKetaK3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKetaK3.Name = "RadioKetaK3"
        Me.RadioKetaK3.Size = New System.Drawing.Size(169, 19)
        Me.RadioKetaK3.TabIndex = 4
        Me.RadioKetaK3.TabStop = True
        Me.RadioKetaK3.Text = "小数点以下３桁まで"
        Me.RadioKetaK3.UseVisualStyleBackColor = True
        '
        'RadioKetaK2
        '
        Me.RadioKetaK2.AutoSize = True
        Me.RadioKetaK2.Location = New System.Drawing.Point(11, 22)
        Me.RadioKetaK2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKetaK2.Name = "RadioKetaK2"
        Me.RadioKetaK2.Size = New System.Drawing.Size(169, 19)
        Me.RadioKetaK2.TabIndex = 3
        Me.RadioKetaK2.TabStop = True
        Me.RadioKetaK2.Text = "小数点以下２桁まで"
        Me.RadioKetaK2.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtNDK)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 345)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(150, 59)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "中詰静止土圧係数"
        '
        'txtNDK
        '
        Me.txtNDK.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNDK.Location = New System.Drawing.Point(52, 26)
        Me.txtNDK.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNDK.Name = "txtNDK"
        Me.txtNDK.Size = New System.Drawing.Size(83, 22)
        Me.txtNDK.TabIndex = 0
        Me.txtNDK.Text = "0.60"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RadioMDiv8)
        Me.GroupBox28.Controls.Add(Me.RadioMDiv6)
        Me.GroupBox28.Location = New System.Drawing.Point(166, 345)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(151, 59)
        Me.GroupBox28.TabIndex = 2
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "モーメント分割数"
        '
        'RadioMDiv8
        '
        Me.RadioMDiv8.AutoSize = True
        Me.RadioMDiv8.Location = New System.Drawing.Point(68, 29)
        Me.RadioMDiv8.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMDiv8.Name = "RadioMDiv8"
        Me.RadioMDiv8.Size = New System.Drawing.Size(33, 19)
        Me.RadioMDiv8.TabIndex = 1
        Me.RadioMDiv8.TabStop = True
        Me.RadioMDiv8.Text = "8"
        Me.RadioMDiv8.UseVisualStyleBackColor = True
        '
        'RadioMDiv6
        '
        Me.RadioMDiv6.AutoSize = True
        Me.RadioMDiv6.Location = New System.Drawing.Point(16, 29)
        Me.RadioMDiv6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMDiv6.Name = "RadioMDiv6"
        Me.RadioMDiv6.Size = New System.Drawing.Size(33, 19)
        Me.RadioMDiv6.TabIndex = 0
        Me.RadioMDiv6.TabStop = True
        Me.RadioMDiv6.Text = "6"
        Me.RadioMDiv6.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadioMaruSw0)
        Me.GroupBox17.Controls.Add(Me.RadioMaruSw1)
        Me.GroupBox17.Location = New System.Drawing.Point(757, 242)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(233, 110)
        Me.GroupBox17.TabIndex = 6
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "丸めの方法"
        '
        'RadioMaruSw0
        '
        Me.RadioMaruSw0.AutoSize = True
        Me.RadioMaruSw0.Location = New System.Drawing.Point(8, 28)
        Me.RadioMaruSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMaruSw0.Name = "RadioMaruSw0"
        Me.RadioMaruSw0.Size = New System.Drawing.Size(217, 19)
        Me.RadioMaruSw0.TabIndex = 0
        Me.RadioMaruSw0.TabStop = True
        Me.RadioMaruSw0.Text = "四捨五入(JISの丸め規則B)"
        Me.RadioMaruSw0.UseVisualStyleBackColor = True
        '
        'RadioMaruSw1
        '
        Me.RadioMaruSw1.AutoSize = True
        Me.RadioMaruSw1.Location = New System.Drawing.Point(8, 57)
        Me.RadioMaruSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMaruSw1.Name = "RadioMaruSw1"
        Me.RadioMaruSw1.Size = New System.Drawing.Size(217, 19)
        Me.RadioMaruSw1.TabIndex = 1
        Me.RadioMaruSw1.TabStop = True
        Me.RadioMaruSw1.Text = "五捨五入(JISの丸め規則A)"
        Me.RadioMaruSw1.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioKetaM3)
        Me.GroupBox27.Controls.Add(Me.RadioKetaM2)
        Me.GroupBox27.Location = New System.Drawing.Point(649, 374)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(272, 88)
        Me.GroupBox27.TabIndex = 8
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "小数点以下桁数－モーメント"
        '
        'RadioKetaM3
        '
        Me.RadioKetaM3.AutoSize = True
        Me.RadioKetaM3.Location = New System.Drawing.Point(11, 45)
        Me.RadioKetaM3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKetaM3.Name = "RadioKetaM3"
        Me.RadioKetaM3.Size = New System.Drawing.Size(169, 19)
        Me.RadioKetaM3.TabIndex = 6
        Me.RadioKetaM3.TabStop = True
        Me.RadioKetaM3.Text = "小数点以下３桁まで"
        Me.RadioKetaM3.UseVisualStyleBackColor = True
        '
        'RadioKetaM2
        '
        Me.RadioKetaM2.AutoSize = True
        Me.RadioKetaM2.Location = New System.Drawing.Point(11, 22)
        Me.RadioKetaM2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioKetaM2.Name = "RadioKetaM2"
        Me.RadioKetaM2.Size = New System.Drawing.Size(169, 19)
        Me.RadioKetaM2.TabIndex = 5
        Me.RadioKetaM2.TabStop = True
        Me.RadioKetaM2.Text = "小数点以下２桁まで"
        Me.RadioKetaM2.UseVisualStyleBackColor = True
        '
        'Group名称
        '
        Me.Group名称.Controls.Add(Me.BtnKe)
        Me.Group名称.Controls.Add(Me.BtnKeOld)
        Me.Group名称.Controls.Add(Me.BtnBo)
        Me.Group名称.Controls.Add(Me.txtSName7)
        Me.Group名称.Controls.Add(Me.txtSName6)
        Me.Group名称.Controls.Add(Me.Label121)
        Me.Group名称.Controls.Add(Me.txtSName5)
        Me.Group名称.Controls.Add(Me.txtSName4)
        Me.Group名称.Controls.Add(Me.Label120)
        Me.Group名称.Controls.Add(Me.txtSName8)
        Me.Group名称.Controls.Add(Me.Label119)
        Me.Group名称.Controls.Add(Me.txtSName3)
        Me.Group名称.Controls.Add(Me.txtSName2)
        Me.Group名称.Controls.Add(Me.txtSName1)
        Me.Group名称.Controls.Add(Me.txtSName0)
        Me.Group名称.Controls.Add(Me.Label116)
        Me.Group名称.Controls.Add(Me.Label115)
        Me.Group名称.Controls.Add(Me.Label114)
        Me.Group名称.Controls.Add(Me.Label113)
        Me.Group名称.Controls.Add(Me.Label112)
        Me.Group名称.Location = New System.Drawing.Point(341, 14)
        Me.Group名称.Margin = New System.Windows.Forms.Padding(4)
        Me.Group名称.Name = "Group名称"
        Me.Group名称.Padding = New System.Windows.Forms.Padding(4)
        Me.Group名称.Size = New System.Drawing.Size(649, 217)
        Me.Group名称.TabIndex = 5
        Me.Group名称.TabStop = False
        Me.Group名称.Text = "壁の名称等"
        '
        'BtnKe
        '
        Me.BtnKe.Location = New System.Drawing.Point(463, 129)
        Me.BtnKe.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnKe.Name = "BtnKe"
        Me.BtnKe.Size = New System.Drawing.Size(177, 28)
        Me.BtnKe.TabIndex = 19
        Me.BtnKe.Text = "係船岸で初期化"
        Me.BtnKe.UseVisualStyleBackColor = True
        '
        'BtnKeOld
        '
        Me.BtnKeOld.Location = New System.Drawing.Point(463, 94)
        Me.BtnKeOld.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnKeOld.Name = "BtnKeOld"
        Me.BtnKeOld.Size = New System.Drawing.Size(177, 28)
        Me.BtnKeOld.TabIndex = 18
        Me.BtnKeOld.Text = "係船岸(従来)で初期化"
        Me.BtnKeOld.UseVisualStyleBackColor = True
        '
        'BtnBo
        '
        Me.BtnBo.Location = New System.Drawing.Point(463, 60)
        Me.BtnBo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBo.Name = "BtnBo"
        Me.BtnBo.Size = New System.Drawing.Size(177, 28)
        Me.BtnBo.TabIndex = 17
        Me.BtnBo.Text = "防波堤で初期化"
        Me.BtnBo.UseVisualStyleBackColor = True
        '
        'txtSName7
        '
        Me.txtSName7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName7.Location = New System.Drawing.Point(256, 148)
        Me.txtSName7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName7.Name = "txtSName7"
        Me.txtSName7.Size = New System.Drawing.Size(196, 22)
        Me.txtSName7.TabIndex = 16
        Me.txtSName7.Text = "堤幹側"
        '
        'txtSName6
        '
        Me.txtSName6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName6.Location = New System.Drawing.Point(256, 122)
        Me.txtSName6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName6.Name = "txtSName6"
        Me.txtSName6.Size = New System.Drawing.Size(196, 22)
        Me.txtSName6.TabIndex = 15
        Me.txtSName6.Text = "堤頭側"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(255, 100)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(119, 15)
        Me.Label121.TabIndex = 14
        Me.Label121.Text = "堤頭側・堤幹側"
        '
        'txtSName5
        '
        Me.txtSName5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName5.Location = New System.Drawing.Point(257, 70)
        Me.txtSName5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName5.Name = "txtSName5"
        Me.txtSName5.Size = New System.Drawing.Size(196, 22)
        Me.txtSName5.TabIndex = 13
        Me.txtSName5.Text = "港内側"
        '
        'txtSName4
        '
        Me.txtSName4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName4.Location = New System.Drawing.Point(257, 45)
        Me.txtSName4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName4.Name = "txtSName4"
        Me.txtSName4.Size = New System.Drawing.Size(196, 22)
        Me.txtSName4.TabIndex = 12
        Me.txtSName4.Text = "港外側"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(255, 21)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(215, 15)
        Me.Label120.TabIndex = 11
        Me.Label120.Text = "海側・陸側／港外側・港内側"
        '
        'txtSName8
        '
        Me.txtSName8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName8.Location = New System.Drawing.Point(39, 178)
        Me.txtSName8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName8.Name = "txtSName8"
        Me.txtSName8.Size = New System.Drawing.Size(196, 22)
        Me.txtSName8.TabIndex = 10
        Me.txtSName8.Text = "法線平行方向側壁"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(36, 155)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(215, 15)
        Me.Label119.TabIndex = 9
        Me.Label119.Text = "②と③をまとめる場合の名称"
        '
        'txtSName3
        '
        Me.txtSName3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName3.Location = New System.Drawing.Point(39, 122)
        Me.txtSName3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName3.Name = "txtSName3"
        Me.txtSName3.Size = New System.Drawing.Size(196, 22)
        Me.txtSName3.TabIndex = 8
        Me.txtSName3.Text = "法線直角方向側壁"
        '
        'txtSName2
        '
        Me.txtSName2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName2.Location = New System.Drawing.Point(39, 96)
        Me.txtSName2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName2.Name = "txtSName2"
        Me.txtSName2.Size = New System.Drawing.Size(196, 22)
        Me.txtSName2.TabIndex = 7
        Me.txtSName2.Text = "法線平行方向側壁港内側"
        '
        'txtSName1
        '
        Me.txtSName1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName1.Location = New System.Drawing.Point(39, 70)
        Me.txtSName1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName1.Name = "txtSName1"
        Me.txtSName1.Size = New System.Drawing.Size(196, 22)
        Me.txtSName1.TabIndex = 6
        Me.txtSName1.Text = "法線平行方向側壁港外側"
        '
        'txtSName0
        '
        Me.txtSName0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSName0.Location = New System.Drawing.Point(39, 45)
        Me.txtSName0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSName0.Name = "txtSName0"
        Me.txtSName0.Size = New System.Drawing.Size(196, 22)
        Me.txtSName0.TabIndex = 5
        Me.txtSName0.Text = "法線直角方向側壁"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(8, 126)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(23, 15)
        Me.Label116.TabIndex = 4
        Me.Label116.Text = "④"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(8, 100)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(23, 15)
        Me.Label115.TabIndex = 3
        Me.Label115.Text = "③"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(8, 74)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(23, 15)
        Me.Label114.TabIndex = 2
        Me.Label114.Text = "②"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(8, 49)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(23, 15)
        Me.Label113.TabIndex = 1
        Me.Label113.Text = "①"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(8, 21)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(71, 15)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "壁の名称"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Combo下限)
        Me.GroupBox23.Controls.Add(Me.Combo上限)
        Me.GroupBox23.Controls.Add(Me.Label124)
        Me.GroupBox23.Controls.Add(Me.Label123)
        Me.GroupBox23.Location = New System.Drawing.Point(166, 414)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Size = New System.Drawing.Size(151, 131)
        Me.GroupBox23.TabIndex = 4
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "使用鉄筋径"
        '
        'Combo下限
        '
        Me.Combo下限.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo下限.FormattingEnabled = True
        Me.Combo下限.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Combo下限.Location = New System.Drawing.Point(54, 58)
        Me.Combo下限.Margin = New System.Windows.Forms.Padding(4)
        Me.Combo下限.Name = "Combo下限"
        Me.Combo下限.Size = New System.Drawing.Size(68, 23)
        Me.Combo下限.TabIndex = 13
        '
        'Combo上限
        '
        Me.Combo上限.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo上限.FormattingEnabled = True
        Me.Combo上限.Items.AddRange(New Object() {"6", "10", "13", "16", "19", "22", "25", "29", "32", "35", "38", "41"})
        Me.Combo上限.Location = New System.Drawing.Point(54, 26)
        Me.Combo上限.Margin = New System.Windows.Forms.Padding(4)
        Me.Combo上限.Name = "Combo上限"
        Me.Combo上限.Size = New System.Drawing.Size(68, 23)
        Me.Combo上限.TabIndex = 12
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(13, 62)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(39, 15)
        Me.Label124.TabIndex = 11
        Me.Label124.Text = "下限"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(13, 29)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(39, 15)
        Me.Label123.TabIndex = 10
        Me.Label123.Text = "上限"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.RadioPitch30)
        Me.GroupBox22.Controls.Add(Me.Label122)
        Me.GroupBox22.Controls.Add(Me.RadioPitch25)
        Me.GroupBox22.Controls.Add(Me.RadioPitch20)
        Me.GroupBox22.Location = New System.Drawing.Point(8, 414)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(150, 131)
        Me.GroupBox22.TabIndex = 3
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "鉄筋ピッチ(cm)"
        '
        'RadioPitch30
        '
        Me.RadioPitch30.AutoSize = True
        Me.RadioPitch30.Location = New System.Drawing.Point(11, 78)
        Me.RadioPitch30.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPitch30.Name = "RadioPitch30"
        Me.RadioPitch30.Size = New System.Drawing.Size(89, 19)
        Me.RadioPitch30.TabIndex = 3
        Me.RadioPitch30.TabStop = True
        Me.RadioPitch30.Text = "15/30/60"
        Me.RadioPitch30.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.Color.Blue
        Me.Label122.Location = New System.Drawing.Point(8, 106)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(87, 15)
        Me.Label122.TabIndex = 12
        Me.Label122.Text = "※副/主/倍"
        '
        'RadioPitch25
        '
        Me.RadioPitch25.AutoSize = True
        Me.RadioPitch25.Location = New System.Drawing.Point(11, 50)
        Me.RadioPitch25.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPitch25.Name = "RadioPitch25"
        Me.RadioPitch25.Size = New System.Drawing.Size(105, 19)
        Me.RadioPitch25.TabIndex = 2
        Me.RadioPitch25.TabStop = True
        Me.RadioPitch25.Text = "12.5/25/50"
        Me.RadioPitch25.UseVisualStyleBackColor = True
        '
        'RadioPitch20
        '
        Me.RadioPitch20.AutoSize = True
        Me.RadioPitch20.Location = New System.Drawing.Point(11, 22)
        Me.RadioPitch20.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPitch20.Name = "RadioPitch20"
        Me.RadioPitch20.Size = New System.Drawing.Size(89, 19)
        Me.RadioPitch20.TabIndex = 1
        Me.RadioPitch20.TabStop = True
        Me.RadioPitch20.Text = "10/20/40"
        Me.RadioPitch20.UseVisualStyleBackColor = True
        '
        'GroupBoxTan
        '
        Me.GroupBoxTan.Controls.Add(Me.txtTan10)
        Me.GroupBoxTan.Controls.Add(Me.txtTan9)
        Me.GroupBoxTan.Controls.Add(Me.txtTan8)
        Me.GroupBoxTan.Controls.Add(Me.txtTan7)
        Me.GroupBoxTan.Controls.Add(Me.txtTan6)
        Me.GroupBoxTan.Controls.Add(Me.txtTan5)
        Me.GroupBoxTan.Controls.Add(Me.txtTan4)
        Me.GroupBoxTan.Controls.Add(Me.txtTan3)
        Me.GroupBoxTan.Controls.Add(Me.txtTan2)
        Me.GroupBoxTan.Controls.Add(Me.Label111)
        Me.GroupBoxTan.Controls.Add(Me.Label103)
        Me.GroupBoxTan.Controls.Add(Me.Label96)
        Me.GroupBoxTan.Controls.Add(Me.Label93)
        Me.GroupBoxTan.Controls.Add(Me.Label92)
        Me.GroupBoxTan.Controls.Add(Me.Label89)
        Me.GroupBoxTan.Controls.Add(Me.Label88)
        Me.GroupBoxTan.Controls.Add(Me.Label87)
        Me.GroupBoxTan.Controls.Add(Me.Label86)
        Me.GroupBoxTan.Controls.Add(Me.txtTan1)
        Me.GroupBoxTan.Controls.Add(Me.Label85)
        Me.GroupBoxTan.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxTan.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTan.Name = "GroupBoxTan"
        Me.GroupBoxTan.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTan.Size = New System.Drawing.Size(309, 329)
        Me.GroupBoxTan.TabIndex = 0
        Me.GroupBoxTan.TabStop = False
        Me.GroupBoxTan.Text = "単位体積重量(kN/m3)"
        '
        'txtTan10
        '
        Me.txtTan10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan10.Location = New System.Drawing.Point(201, 264)
        Me.txtTan10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan10.Name = "txtTan10"
        Me.txtTan10.Size = New System.Drawing.Size(83, 22)
        Me.txtTan10.TabIndex = 8
        Me.txtTan10.Tag = "Tan8"
        '
        'txtTan9
        '
        Me.txtTan9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan9.Location = New System.Drawing.Point(201, 234)
        Me.txtTan9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan9.Name = "txtTan9"
        Me.txtTan9.Size = New System.Drawing.Size(83, 22)
        Me.txtTan9.TabIndex = 7
        Me.txtTan9.Tag = "Tan10"
        '
        'txtTan8
        '
        Me.txtTan8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan8.Location = New System.Drawing.Point(201, 294)
        Me.txtTan8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan8.Name = "txtTan8"
        Me.txtTan8.Size = New System.Drawing.Size(83, 22)
        Me.txtTan8.TabIndex = 9
        Me.txtTan8.Tag = "Tan9"
        '
        'txtTan7
        '
        Me.txtTan7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan7.Location = New System.Drawing.Point(201, 204)
        Me.txtTan7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan7.Name = "txtTan7"
        Me.txtTan7.Size = New System.Drawing.Size(83, 22)
        Me.txtTan7.TabIndex = 6
        Me.txtTan7.Tag = "Tan7"
        '
        'txtTan6
        '
        Me.txtTan6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan6.Location = New System.Drawing.Point(201, 172)
        Me.txtTan6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan6.Name = "txtTan6"
        Me.txtTan6.Size = New System.Drawing.Size(83, 22)
        Me.txtTan6.TabIndex = 5
        Me.txtTan6.Tag = "Tan6"
        '
        'txtTan5
        '
        Me.txtTan5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan5.Location = New System.Drawing.Point(201, 142)
        Me.txtTan5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan5.Name = "txtTan5"
        Me.txtTan5.Size = New System.Drawing.Size(83, 22)
        Me.txtTan5.TabIndex = 4
        Me.txtTan5.Tag = "Tan5"
        '
        'txtTan4
        '
        Me.txtTan4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan4.Location = New System.Drawing.Point(201, 112)
        Me.txtTan4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan4.Name = "txtTan4"
        Me.txtTan4.Size = New System.Drawing.Size(83, 22)
        Me.txtTan4.TabIndex = 3
        Me.txtTan4.Tag = "Tan4"
        '
        'txtTan3
        '
        Me.txtTan3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan3.Location = New System.Drawing.Point(201, 82)
        Me.txtTan3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan3.Name = "txtTan3"
        Me.txtTan3.Size = New System.Drawing.Size(83, 22)
        Me.txtTan3.TabIndex = 2
        Me.txtTan3.Tag = "Tan3"
        '
        'txtTan2
        '
        Me.txtTan2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan2.Location = New System.Drawing.Point(201, 52)
        Me.txtTan2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan2.Name = "txtTan2"
        Me.txtTan2.Size = New System.Drawing.Size(83, 22)
        Me.txtTan2.TabIndex = 1
        Me.txtTan2.Tag = "Tan2"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(15, 268)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(143, 15)
        Me.Label111.TabIndex = 10
        Me.Label111.Text = "ﾊﾞﾗｽﾄ材２(完成後)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(15, 238)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(143, 15)
        Me.Label103.TabIndex = 9
        Me.Label103.Text = "ﾊﾞﾗｽﾄ材２(浮遊時)"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(15, 298)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(119, 15)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "摩擦増大マット"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(15, 208)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(143, 15)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "ﾊﾞﾗｽﾄ材１(完成後)"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(15, 178)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(143, 15)
        Me.Label92.TabIndex = 6
        Me.Label92.Text = "ﾊﾞﾗｽﾄ材１(浮遊時)"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(15, 146)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(39, 15)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "海水"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(15, 119)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(103, 15)
        Me.Label88.TabIndex = 4
        Me.Label88.Text = "中詰砂(水中)"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(15, 86)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(103, 15)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "中詰砂(空中)"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(15, 56)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(39, 15)
        Me.Label86.TabIndex = 2
        Me.Label86.Text = "ふた"
        '
        'txtTan1
        '
        Me.txtTan1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTan1.Location = New System.Drawing.Point(201, 22)
        Me.txtTan1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTan1.Name = "txtTan1"
        Me.txtTan1.Size = New System.Drawing.Size(83, 22)
        Me.txtTan1.TabIndex = 0
        Me.txtTan1.Tag = "Tan1"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(15, 26)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(135, 15)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "鉄筋コンクリート"
        '
        'TabPage設計3
        '
        Me.TabPage設計3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計3.Controls.Add(Me.GroupBox36)
        Me.TabPage設計3.Controls.Add(Me.GroupBox35)
        Me.TabPage設計3.Controls.Add(Me.GroupBox34)
        Me.TabPage設計3.Controls.Add(Me.GroupBox33)
        Me.TabPage設計3.Controls.Add(Me.GroupBox32)
        Me.TabPage設計3.Controls.Add(Me.GroupBox31)
        Me.TabPage設計3.Controls.Add(Me.GroupBox30)
        Me.TabPage設計3.Controls.Add(Me.GroupBox29)
        Me.TabPage設計3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計3.Name = "TabPage設計3"
        Me.TabPage設計3.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計3.TabIndex = 2
        Me.TabPage設計3.Text = "設計条件(3)"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Radio補正Sw2)
        Me.GroupBox36.Controls.Add(Me.Radio補正Sw1)
        Me.GroupBox36.Location = New System.Drawing.Point(503, 293)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Size = New System.Drawing.Size(450, 110)
        Me.GroupBox36.TabIndex = 7
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "側壁隅角部の不釣合モーメント補正(Ⅲ軸について)"
        '
        'Radio補正Sw2
        '
        Me.Radio補正Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio補正Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio補正Sw2.Name = "Radio補正Sw2"
        Me.Radio補正Sw2.Size = New System.Drawing.Size(354, 56)
        Me.Radio補正Sw2.TabIndex = 1
        Me.Radio補正Sw2.TabStop = True
        Me.Radio補正Sw2.Text = "内側筋－補正するが大きいほうは減らさない外側筋－補正しない大きい方を用いる"
        Me.Radio補正Sw2.UseVisualStyleBackColor = True
        '
        'Radio補正Sw1
        '
        Me.Radio補正Sw1.AutoSize = True
        Me.Radio補正Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio補正Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio補正Sw1.Name = "Radio補正Sw1"
        Me.Radio補正Sw1.Size = New System.Drawing.Size(153, 19)
        Me.Radio補正Sw1.TabIndex = 0
        Me.Radio補正Sw1.TabStop = True
        Me.Radio補正Sw1.Text = "通常の補正を行う"
        Me.Radio補正Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label125)
        Me.GroupBox35.Controls.Add(Me.Radio四辺Sw5)
        Me.GroupBox35.Controls.Add(Me.Radio四辺Sw4)
        Me.GroupBox35.Controls.Add(Me.Radio四辺Sw3)
        Me.GroupBox35.Controls.Add(Me.Radio四辺Sw2)
        Me.GroupBox35.Controls.Add(Me.Radio四辺Sw1)
        Me.GroupBox35.Location = New System.Drawing.Point(503, 107)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(450, 170)
        Me.GroupBox35.TabIndex = 6
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "完成後側壁外側からの荷重作用時(波圧)のモーメント計算"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.Color.Blue
        Me.Label125.Location = New System.Drawing.Point(10, 141)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(359, 15)
        Me.Label125.TabIndex = 13
        Me.Label125.Text = "※三辺(三辺固定一辺自由版)、四辺(四辺固定板)"
        '
        'Radio四辺Sw5
        '
        Me.Radio四辺Sw5.AutoSize = True
        Me.Radio四辺Sw5.Location = New System.Drawing.Point(12, 118)
        Me.Radio四辺Sw5.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio四辺Sw5.Name = "Radio四辺Sw5"
        Me.Radio四辺Sw5.Size = New System.Drawing.Size(313, 19)
        Me.Radio四辺Sw5.TabIndex = 4
        Me.Radio四辺Sw5.TabStop = True
        Me.Radio四辺Sw5.Text = "四辺(係数表は計算で求める)のみで計算"
        Me.Radio四辺Sw5.UseVisualStyleBackColor = True
        '
        'Radio四辺Sw4
        '
        Me.Radio四辺Sw4.AutoSize = True
        Me.Radio四辺Sw4.Location = New System.Drawing.Point(12, 96)
        Me.Radio四辺Sw4.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio四辺Sw4.Name = "Radio四辺Sw4"
        Me.Radio四辺Sw4.Size = New System.Drawing.Size(361, 19)
        Me.Radio四辺Sw4.TabIndex = 3
        Me.Radio四辺Sw4.TabStop = True
        Me.Radio四辺Sw4.Text = "四辺(係数表は四等分から比例配分)のみで計算"
        Me.Radio四辺Sw4.UseVisualStyleBackColor = True
        '
        'Radio四辺Sw3
        '
        Me.Radio四辺Sw3.AutoSize = True
        Me.Radio四辺Sw3.Location = New System.Drawing.Point(12, 72)
        Me.Radio四辺Sw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio四辺Sw3.Name = "Radio四辺Sw3"
        Me.Radio四辺Sw3.Size = New System.Drawing.Size(329, 19)
        Me.Radio四辺Sw3.TabIndex = 2
        Me.Radio四辺Sw3.TabStop = True
        Me.Radio四辺Sw3.Text = "三辺＋四辺(係数表は計算で求める)で計算"
        Me.Radio四辺Sw3.UseVisualStyleBackColor = True
        '
        'Radio四辺Sw2
        '
        Me.Radio四辺Sw2.AutoSize = True
        Me.Radio四辺Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio四辺Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio四辺Sw2.Name = "Radio四辺Sw2"
        Me.Radio四辺Sw2.Size = New System.Drawing.Size(377, 19)
        Me.Radio四辺Sw2.TabIndex = 1
        Me.Radio四辺Sw2.TabStop = True
        Me.Radio四辺Sw2.Text = "三辺＋四辺(係数表は四等分から比例配分)で計算"
        Me.Radio四辺Sw2.UseVisualStyleBackColor = True
        '
        'Radio四辺Sw1
        '
        Me.Radio四辺Sw1.AutoSize = True
        Me.Radio四辺Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio四辺Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio四辺Sw1.Name = "Radio四辺Sw1"
        Me.Radio四辺Sw1.Size = New System.Drawing.Size(137, 19)
        Me.Radio四辺Sw1.TabIndex = 0
        Me.Radio四辺Sw1.TabStop = True
        Me.Radio四辺Sw1.Text = "三辺のみで計算"
        Me.Radio四辺Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.RadioλSw2)
        Me.GroupBox34.Controls.Add(Me.RadioλSw1)
        Me.GroupBox34.Location = New System.Drawing.Point(503, 12)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Size = New System.Drawing.Size(450, 76)
        Me.GroupBox34.TabIndex = 5
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "辺長比λとモーメント係数"
        '
        'RadioλSw2
        '
        Me.RadioλSw2.AutoSize = True
        Me.RadioλSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioλSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioλSw2.Name = "RadioλSw2"
        Me.RadioλSw2.Size = New System.Drawing.Size(393, 19)
        Me.RadioλSw2.TabIndex = 1
        Me.RadioλSw2.TabStop = True
        Me.RadioλSw2.Text = "λ(計算値)の近似値(係数表値から比例配分)を採用"
        Me.RadioλSw2.UseVisualStyleBackColor = True
        '
        'RadioλSw1
        '
        Me.RadioλSw1.AutoSize = True
        Me.RadioλSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioλSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioλSw1.Name = "RadioλSw1"
        Me.RadioλSw1.Size = New System.Drawing.Size(297, 19)
        Me.RadioλSw1.TabIndex = 0
        Me.RadioλSw1.TabStop = True
        Me.RadioλSw1.Text = "λ(計算値)に最も近い係数表値を採用"
        Me.RadioλSw1.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.RadioふたSw2)
        Me.GroupBox33.Controls.Add(Me.RadioふたSw1)
        Me.GroupBox33.Location = New System.Drawing.Point(12, 489)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Size = New System.Drawing.Size(475, 85)
        Me.GroupBox33.TabIndex = 4
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "完成後側壁内部荷重計算時、前面水位＞ふた下標高の場合"
        '
        'RadioふたSw2
        '
        Me.RadioふたSw2.AutoSize = True
        Me.RadioふたSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioふたSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioふたSw2.Name = "RadioふたSw2"
        Me.RadioふたSw2.Size = New System.Drawing.Size(249, 19)
        Me.RadioふたSw2.TabIndex = 1
        Me.RadioふたSw2.TabStop = True
        Me.RadioふたSw2.Text = "ふた重量を空中重量で計算する"
        Me.RadioふたSw2.UseVisualStyleBackColor = True
        '
        'RadioふたSw1
        '
        Me.RadioふたSw1.AutoSize = True
        Me.RadioふたSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioふたSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioふたSw1.Name = "RadioふたSw1"
        Me.RadioふたSw1.Size = New System.Drawing.Size(249, 19)
        Me.RadioふたSw1.TabIndex = 0
        Me.RadioふたSw1.TabStop = True
        Me.RadioふたSw1.Text = "ふた重量を水中重量で計算する"
        Me.RadioふたSw1.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Radio波荷重Sw2)
        Me.GroupBox32.Controls.Add(Me.Radio波荷重Sw1)
        Me.GroupBox32.Location = New System.Drawing.Point(12, 398)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(475, 76)
        Me.GroupBox32.TabIndex = 3
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "側壁波圧作用時において合計荷重がマイナス値になった場合"
        '
        'Radio波荷重Sw2
        '
        Me.Radio波荷重Sw2.AutoSize = True
        Me.Radio波荷重Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio波荷重Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio波荷重Sw2.Name = "Radio波荷重Sw2"
        Me.Radio波荷重Sw2.Size = New System.Drawing.Size(385, 19)
        Me.Radio波荷重Sw2.TabIndex = 1
        Me.Radio波荷重Sw2.TabStop = True
        Me.Radio波荷重Sw2.Text = "上端＝波圧上端、下端＝0の三角形分布荷重とする"
        Me.Radio波荷重Sw2.UseVisualStyleBackColor = True
        '
        'Radio波荷重Sw1
        '
        Me.Radio波荷重Sw1.AutoSize = True
        Me.Radio波荷重Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio波荷重Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio波荷重Sw1.Name = "Radio波荷重Sw1"
        Me.Radio波荷重Sw1.Size = New System.Drawing.Size(201, 19)
        Me.Radio波荷重Sw1.TabIndex = 0
        Me.Radio波荷重Sw1.TabStop = True
        Me.Radio波荷重Sw1.Text = "波圧作用時の荷重は無視"
        Me.Radio波荷重Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Radio荷重比較SSw3)

    End Sub

End Class
