Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label692.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label692.Name = "Label692"
        Me.Label692.Size = New System.Drawing.Size(31, 15)
        Me.Label692.TabIndex = 10
        Me.Label692.Text = "C室"
        '
        'TxtExtraH
        '
        Me.TxtExtraH.Location = New System.Drawing.Point(49, 209)
        Me.TxtExtraH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraH.Name = "TxtExtraH"
        Me.TxtExtraH.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraH.TabIndex = 9
        '
        'TxtExtraG
        '
        Me.TxtExtraG.Location = New System.Drawing.Point(49, 181)
        Me.TxtExtraG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraG.Name = "TxtExtraG"
        Me.TxtExtraG.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraG.TabIndex = 8
        '
        'TxtExtraF
        '
        Me.TxtExtraF.Location = New System.Drawing.Point(49, 155)
        Me.TxtExtraF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraF.Name = "TxtExtraF"
        Me.TxtExtraF.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraF.TabIndex = 7
        '
        'TxtExtraE
        '
        Me.TxtExtraE.Location = New System.Drawing.Point(49, 128)
        Me.TxtExtraE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraE.Name = "TxtExtraE"
        Me.TxtExtraE.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraE.TabIndex = 6
        '
        'TxtExtraD
        '
        Me.TxtExtraD.Location = New System.Drawing.Point(49, 101)
        Me.TxtExtraD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraD.Name = "TxtExtraD"
        Me.TxtExtraD.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraD.TabIndex = 5
        '
        'TxtExtraC
        '
        Me.TxtExtraC.Location = New System.Drawing.Point(49, 74)
        Me.TxtExtraC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraC.Name = "TxtExtraC"
        Me.TxtExtraC.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraC.TabIndex = 4
        '
        'TxtExtraB
        '
        Me.TxtExtraB.Location = New System.Drawing.Point(49, 48)
        Me.TxtExtraB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraB.Name = "TxtExtraB"
        Me.TxtExtraB.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraB.TabIndex = 3
        '
        'TxtExtraA
        '
        Me.TxtExtraA.Location = New System.Drawing.Point(49, 20)
        Me.TxtExtraA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtraA.Name = "TxtExtraA"
        Me.TxtExtraA.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtraA.TabIndex = 2
        '
        'Label693
        '
        Me.Label693.AutoSize = True
        Me.Label693.Location = New System.Drawing.Point(9, 51)
        Me.Label693.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label693.Name = "Label693"
        Me.Label693.Size = New System.Drawing.Size(31, 15)
        Me.Label693.TabIndex = 1
        Me.Label693.Text = "B室"
        '
        'Label694
        '
        Me.Label694.AutoSize = True
        Me.Label694.Location = New System.Drawing.Point(9, 25)
        Me.Label694.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label694.Name = "Label694"
        Me.Label694.Size = New System.Drawing.Size(31, 15)
        Me.Label694.TabIndex = 0
        Me.Label694.Text = "A室"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.RadioYokoSw1)
        Me.GroupBox55.Controls.Add(Me.RadioYokoSw0)
        Me.GroupBox55.Location = New System.Drawing.Point(517, 188)
        Me.GroupBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox55.TabIndex = 4
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "横表示の図(底版－法直/法平方向の検討、配筋結果)の向き"
        '
        'RadioYokoSw1
        '
        Me.RadioYokoSw1.AutoSize = True
        Me.RadioYokoSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioYokoSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioYokoSw1.Name = "RadioYokoSw1"
        Me.RadioYokoSw1.Size = New System.Drawing.Size(297, 19)
        Me.RadioYokoSw1.TabIndex = 1
        Me.RadioYokoSw1.TabStop = True
        Me.RadioYokoSw1.Text = "180度回転、タイトル右、文字－上/右"
        Me.RadioYokoSw1.UseVisualStyleBackColor = True
        '
        'RadioYokoSw0
        '
        Me.RadioYokoSw0.AutoSize = True
        Me.RadioYokoSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioYokoSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioYokoSw0.Name = "RadioYokoSw0"
        Me.RadioYokoSw0.Size = New System.Drawing.Size(273, 19)
        Me.RadioYokoSw0.TabIndex = 0
        Me.RadioYokoSw0.TabStop = True
        Me.RadioYokoSw0.Text = "従来、タイトル－左、文字－下/左"
        Me.RadioYokoSw0.UseVisualStyleBackColor = True
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.RadioMojiSw2)
        Me.GroupBox54.Controls.Add(Me.RadioMojiSw1)
        Me.GroupBox54.Location = New System.Drawing.Point(517, 99)
        Me.GroupBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox54.TabIndex = 3
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "荷重図－荷重値の文字サイズ"
        '
        'RadioMojiSw2
        '
        Me.RadioMojiSw2.AutoSize = True
        Me.RadioMojiSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioMojiSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMojiSw2.Name = "RadioMojiSw2"
        Me.RadioMojiSw2.Size = New System.Drawing.Size(153, 19)
        Me.RadioMojiSw2.TabIndex = 1
        Me.RadioMojiSw2.TabStop = True
        Me.RadioMojiSw2.Text = "やや大きめ(120%)"
        Me.RadioMojiSw2.UseVisualStyleBackColor = True
        '
        'RadioMojiSw1
        '
        Me.RadioMojiSw1.AutoSize = True
        Me.RadioMojiSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioMojiSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMojiSw1.Name = "RadioMojiSw1"
        Me.RadioMojiSw1.Size = New System.Drawing.Size(105, 19)
        Me.RadioMojiSw1.TabIndex = 0
        Me.RadioMojiSw1.TabStop = True
        Me.RadioMojiSw1.Text = "標準(100%)"
        Me.RadioMojiSw1.UseVisualStyleBackColor = True
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.RadioZoSw2)
        Me.GroupBox53.Controls.Add(Me.RadioZoSw1)
        Me.GroupBox53.Location = New System.Drawing.Point(517, 12)
        Me.GroupBox53.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox53.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox53.TabIndex = 2
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "モーメント総括に状態を表示する"
        '
        'RadioZoSw2
        '
        Me.RadioZoSw2.AutoSize = True
        Me.RadioZoSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioZoSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioZoSw2.Name = "RadioZoSw2"
        Me.RadioZoSw2.Size = New System.Drawing.Size(105, 19)
        Me.RadioZoSw2.TabIndex = 1
        Me.RadioZoSw2.TabStop = True
        Me.RadioZoSw2.Text = "表示しない"
        Me.RadioZoSw2.UseVisualStyleBackColor = True
        '
        'RadioZoSw1
        '
        Me.RadioZoSw1.AutoSize = True
        Me.RadioZoSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioZoSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioZoSw1.Name = "RadioZoSw1"
        Me.RadioZoSw1.Size = New System.Drawing.Size(89, 19)
        Me.RadioZoSw1.TabIndex = 0
        Me.RadioZoSw1.TabStop = True
        Me.RadioZoSw1.Text = "表示する"
        Me.RadioZoSw1.UseVisualStyleBackColor = True
        '
        'GroupBoxH3
        '
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw19)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw18)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw17)
        Me.GroupBoxH3.Controls.Add(Me.Label521)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw16)
        Me.GroupBoxH3.Controls.Add(Me.Label138)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw15)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw14)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw13)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw12)
        Me.GroupBoxH3.Controls.Add(Me.Label137)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw11)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw10)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw9)
        Me.GroupBoxH3.Controls.Add(Me.Label136)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw8)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw7)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw6)
        Me.GroupBoxH3.Controls.Add(Me.Label135)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw5)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw4)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw3)
        Me.GroupBoxH3.Controls.Add(Me.Label134)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw2)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw1)
        Me.GroupBoxH3.Controls.Add(Me.CheckH3Sw0)
        Me.GroupBoxH3.Controls.Add(Me.Label133)
        Me.GroupBoxH3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxH3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxH3.Name = "GroupBoxH3"
        Me.GroupBoxH3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxH3.Size = New System.Drawing.Size(474, 486)
        Me.GroupBoxH3.TabIndex = 0
        Me.GroupBoxH3.TabStop = False
        Me.GroupBoxH3.Text = "有効厚にハンチ/3を考慮する箇所"
        '
        'CheckH3Sw19
        '
        Me.CheckH3Sw19.AutoSize = True
        Me.CheckH3Sw19.Location = New System.Drawing.Point(256, 406)
        Me.CheckH3Sw19.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw19.Name = "CheckH3Sw19"
        Me.CheckH3Sw19.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw19.TabIndex = 26
        Me.CheckH3Sw19.Text = "Ⅲ－２～４"
        Me.CheckH3Sw19.UseVisualStyleBackColor = True
        '
        'CheckH3Sw18
        '
        Me.CheckH3Sw18.AutoSize = True
        Me.CheckH3Sw18.Location = New System.Drawing.Point(37, 406)
        Me.CheckH3Sw18.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw18.Name = "CheckH3Sw18"
        Me.CheckH3Sw18.Size = New System.Drawing.Size(138, 19)
        Me.CheckH3Sw18.TabIndex = 25
        Me.CheckH3Sw18.Text = "Ⅲ－１、Ⅲ－５"
        Me.CheckH3Sw18.UseVisualStyleBackColor = True
        '
        'CheckH3Sw17
        '
        Me.CheckH3Sw17.AutoSize = True
        Me.CheckH3Sw17.Location = New System.Drawing.Point(37, 379)
        Me.CheckH3Sw17.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw17.Name = "CheckH3Sw17"
        Me.CheckH3Sw17.Size = New System.Drawing.Size(266, 19)
        Me.CheckH3Sw17.TabIndex = 24
        Me.CheckH3Sw17.Text = "Ⅰ－１、Ⅰ－５、Ⅱ－１、Ⅱ－５"
        Me.CheckH3Sw17.UseVisualStyleBackColor = True
        '
        'Label521
        '
        Me.Label521.AutoSize = True
        Me.Label521.Location = New System.Drawing.Point(23, 354)
        Me.Label521.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(439, 15)
        Me.Label521.TabIndex = 23
        Me.Label521.Text = "底版MX方向：法線直角方向(通常時)、法線平行方向(堤頭時)"
        '
        'CheckH3Sw16
        '
        Me.CheckH3Sw16.AutoSize = True
        Me.CheckH3Sw16.Location = New System.Drawing.Point(37, 326)
        Me.CheckH3Sw16.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw16.Name = "CheckH3Sw16"
        Me.CheckH3Sw16.Size = New System.Drawing.Size(138, 19)
        Me.CheckH3Sw16.TabIndex = 22
        Me.CheckH3Sw16.Text = "Ⅲ－１、Ⅲ－５"
        Me.CheckH3Sw16.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(23, 434)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(87, 15)
        Me.Label138.TabIndex = 21
        Me.Label138.Text = "フーチング"
        '
        'CheckH3Sw15
        '
        Me.CheckH3Sw15.AutoSize = True
        Me.CheckH3Sw15.Location = New System.Drawing.Point(173, 456)
        Me.CheckH3Sw15.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw15.Name = "CheckH3Sw15"
        Me.CheckH3Sw15.Size = New System.Drawing.Size(122, 19)
        Me.CheckH3Sw15.TabIndex = 20
        Me.CheckH3Sw15.Text = "下側(せん断)"
        Me.CheckH3Sw15.UseVisualStyleBackColor = True
        '
        'CheckH3Sw14
        '
        Me.CheckH3Sw14.AutoSize = True
        Me.CheckH3Sw14.Location = New System.Drawing.Point(37, 456)
        Me.CheckH3Sw14.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw14.Name = "CheckH3Sw14"
        Me.CheckH3Sw14.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw14.TabIndex = 19
        Me.CheckH3Sw14.Text = "下側(曲げ)"
        Me.CheckH3Sw14.UseVisualStyleBackColor = True
        '
        'CheckH3Sw13
        '
        Me.CheckH3Sw13.AutoSize = True
        Me.CheckH3Sw13.Location = New System.Drawing.Point(256, 326)
        Me.CheckH3Sw13.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw13.Name = "CheckH3Sw13"
        Me.CheckH3Sw13.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw13.TabIndex = 18
        Me.CheckH3Sw13.Text = "Ⅲ－２～４"
        Me.CheckH3Sw13.UseVisualStyleBackColor = True
        '
        'CheckH3Sw12
        '
        Me.CheckH3Sw12.AutoSize = True
        Me.CheckH3Sw12.Location = New System.Drawing.Point(37, 295)
        Me.CheckH3Sw12.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw12.Name = "CheckH3Sw12"
        Me.CheckH3Sw12.Size = New System.Drawing.Size(266, 19)
        Me.CheckH3Sw12.TabIndex = 17
        Me.CheckH3Sw12.Text = "Ⅰ－１、Ⅰ－５、Ⅱ－１、Ⅱ－５"
        Me.CheckH3Sw12.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(23, 270)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(439, 15)
        Me.Label137.TabIndex = 16
        Me.Label137.Text = "底版MY方向：法線平行方向(通常時)、法線直角方向(堤頭時)"
        '
        'CheckH3Sw11
        '
        Me.CheckH3Sw11.AutoSize = True
        Me.CheckH3Sw11.Location = New System.Drawing.Point(256, 235)
        Me.CheckH3Sw11.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw11.Name = "CheckH3Sw11"
        Me.CheckH3Sw11.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw11.TabIndex = 15
        Me.CheckH3Sw11.Text = "Ⅲ－２以降"
        Me.CheckH3Sw11.UseVisualStyleBackColor = True
        '
        'CheckH3Sw10
        '
        Me.CheckH3Sw10.AutoSize = True
        Me.CheckH3Sw10.Location = New System.Drawing.Point(173, 235)
        Me.CheckH3Sw10.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw10.Name = "CheckH3Sw10"
        Me.CheckH3Sw10.Size = New System.Drawing.Size(74, 19)
        Me.CheckH3Sw10.TabIndex = 14
        Me.CheckH3Sw10.Text = "Ⅲ－１"
        Me.CheckH3Sw10.UseVisualStyleBackColor = True
        '
        'CheckH3Sw9
        '
        Me.CheckH3Sw9.AutoSize = True
        Me.CheckH3Sw9.Location = New System.Drawing.Point(37, 235)
        Me.CheckH3Sw9.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw9.Name = "CheckH3Sw9"
        Me.CheckH3Sw9.Size = New System.Drawing.Size(138, 19)
        Me.CheckH3Sw9.TabIndex = 13
        Me.CheckH3Sw9.Text = "Ⅰ－１、Ⅱ－１"
        Me.CheckH3Sw9.UseVisualStyleBackColor = True
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(23, 210)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(103, 15)
        Me.Label136.TabIndex = 12
        Me.Label136.Text = "隔壁鉛直方向"
        '
        'CheckH3Sw8
        '
        Me.CheckH3Sw8.AutoSize = True
        Me.CheckH3Sw8.Location = New System.Drawing.Point(256, 178)
        Me.CheckH3Sw8.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw8.Name = "CheckH3Sw8"
        Me.CheckH3Sw8.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw8.TabIndex = 11
        Me.CheckH3Sw8.Text = "Ⅲ－２以降"
        Me.CheckH3Sw8.UseVisualStyleBackColor = True
        '
        'CheckH3Sw7
        '
        Me.CheckH3Sw7.AutoSize = True
        Me.CheckH3Sw7.Location = New System.Drawing.Point(173, 178)
        Me.CheckH3Sw7.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw7.Name = "CheckH3Sw7"
        Me.CheckH3Sw7.Size = New System.Drawing.Size(74, 19)
        Me.CheckH3Sw7.TabIndex = 10
        Me.CheckH3Sw7.Text = "Ⅲ－１"
        Me.CheckH3Sw7.UseVisualStyleBackColor = True
        '
        'CheckH3Sw6
        '
        Me.CheckH3Sw6.AutoSize = True
        Me.CheckH3Sw6.Location = New System.Drawing.Point(37, 178)
        Me.CheckH3Sw6.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw6.Name = "CheckH3Sw6"
        Me.CheckH3Sw6.Size = New System.Drawing.Size(138, 19)
        Me.CheckH3Sw6.TabIndex = 9
        Me.CheckH3Sw6.Text = "Ⅰ－１、Ⅱ－１"
        Me.CheckH3Sw6.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(23, 152)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(103, 15)
        Me.Label135.TabIndex = 8
        Me.Label135.Text = "隔壁水平方向"
        '
        'CheckH3Sw5
        '
        Me.CheckH3Sw5.AutoSize = True
        Me.CheckH3Sw5.Location = New System.Drawing.Point(256, 116)
        Me.CheckH3Sw5.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw5.Name = "CheckH3Sw5"
        Me.CheckH3Sw5.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw5.TabIndex = 7
        Me.CheckH3Sw5.Text = "Ⅲ－２以降"
        Me.CheckH3Sw5.UseVisualStyleBackColor = True
        '
        'CheckH3Sw4
        '
        Me.CheckH3Sw4.AutoSize = True
        Me.CheckH3Sw4.Location = New System.Drawing.Point(173, 116)
        Me.CheckH3Sw4.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw4.Name = "CheckH3Sw4"
        Me.CheckH3Sw4.Size = New System.Drawing.Size(74, 19)
        Me.CheckH3Sw4.TabIndex = 6
        Me.CheckH3Sw4.Text = "Ⅲ－１"
        Me.CheckH3Sw4.UseVisualStyleBackColor = True
        '
        'CheckH3Sw3
        '
        Me.CheckH3Sw3.AutoSize = True
        Me.CheckH3Sw3.Location = New System.Drawing.Point(37, 116)
        Me.CheckH3Sw3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw3.Name = "CheckH3Sw3"
        Me.CheckH3Sw3.Size = New System.Drawing.Size(138, 19)
        Me.CheckH3Sw3.TabIndex = 5
        Me.CheckH3Sw3.Text = "Ⅰ－１、Ⅱ－１"
        Me.CheckH3Sw3.UseVisualStyleBackColor = True
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(23, 91)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(103, 15)
        Me.Label134.TabIndex = 4
        Me.Label134.Text = "側壁鉛直方向"
        '
        'CheckH3Sw2
        '
        Me.CheckH3Sw2.AutoSize = True
        Me.CheckH3Sw2.Location = New System.Drawing.Point(256, 55)
        Me.CheckH3Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw2.Name = "CheckH3Sw2"
        Me.CheckH3Sw2.Size = New System.Drawing.Size(106, 19)
        Me.CheckH3Sw2.TabIndex = 3
        Me.CheckH3Sw2.Text = "Ⅲ－２以降"
        Me.CheckH3Sw2.UseVisualStyleBackColor = True
        '
        'CheckH3Sw1
        '
        Me.CheckH3Sw1.AutoSize = True
        Me.CheckH3Sw1.Location = New System.Drawing.Point(173, 55)
        Me.CheckH3Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw1.Name = "CheckH3Sw1"
        Me.CheckH3Sw1.Size = New System.Drawing.Size(74, 19)
        Me.CheckH3Sw1.TabIndex = 2
        Me.CheckH3Sw1.Text = "Ⅲ－１"
        Me.CheckH3Sw1.UseVisualStyleBackColor = True
        '
        'CheckH3Sw0
        '
        Me.CheckH3Sw0.AutoSize = True
        Me.CheckH3Sw0.Location = New System.Drawing.Point(37, 55)
        Me.CheckH3Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckH3Sw0.Name = "CheckH3Sw0"
        Me.CheckH3Sw0.Size = New System.Drawing.Size(138, 19)
        Me.CheckH3Sw0.TabIndex = 1
        Me.CheckH3Sw0.Text = "Ⅰ－１、Ⅱ－１"
        Me.CheckH3Sw0.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(23, 30)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(103, 15)
        Me.Label133.TabIndex = 0
        Me.Label133.Text = "側壁水平方向"
        '
        'TabPage設計スリット
        '
        Me.TabPage設計スリット.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計スリット.Controls.Add(Me.GroupBox24)
        Me.TabPage設計スリット.Controls.Add(Me.GroupBox94)
        Me.TabPage設計スリット.Controls.Add(Me.GroupBox18)
        Me.TabPage設計スリット.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計スリット.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計スリット.Name = "TabPage設計スリット"
        Me.TabPage設計スリット.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計スリット.TabIndex = 9
        Me.TabPage設計スリット.Text = "スリット※非表示"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label696)
        Me.GroupBox24.Controls.Add(Me.Label524)
        Me.GroupBox24.Controls.Add(Me.Label132)
        Me.GroupBox24.Controls.Add(Me.TxtSyogekiP2)
        Me.GroupBox24.Controls.Add(Me.ChkSyogekiTankiSw)
        Me.GroupBox24.Controls.Add(Me.TxtSyogekiP1)
        Me.GroupBox24.Controls.Add(Me.ChkSyoGekiSw)
        Me.GroupBox24.Controls.Add(Me.Label523)
        Me.GroupBox24.Location = New System.Drawing.Point(319, 88)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(313, 200)
        Me.GroupBox24.TabIndex = 2
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "流木などによる衝撃荷重(kN/本)※非表示"
        '
        'Label696
        '
        Me.Label696.AutoSize = True
        Me.Label696.ForeColor = System.Drawing.Color.Red
        Me.Label696.Location = New System.Drawing.Point(21, 170)
        Me.Label696.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label696.Name = "Label696"
        Me.Label696.Size = New System.Drawing.Size(215, 15)
        Me.Label696.TabIndex = 9
        Me.Label696.Text = "※Ver2未使用変数定義もまだ"
        '
        'Label524
        '
        Me.Label524.AutoSize = True
        Me.Label524.Location = New System.Drawing.Point(180, 34)
        Me.Label524.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(39, 15)
        Me.Label524.TabIndex = 8
        Me.Label524.Text = "使用"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(104, 34)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(39, 15)
        Me.Label132.TabIndex = 7
        Me.Label132.Text = "終局"
        '
        'TxtSyogekiP2
        '
        Me.TxtSyogekiP2.Location = New System.Drawing.Point(183, 52)
        Me.TxtSyogekiP2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSyogekiP2.Name = "TxtSyogekiP2"
        Me.TxtSyogekiP2.Size = New System.Drawing.Size(73, 22)
        Me.TxtSyogekiP2.TabIndex = 6
        Me.TxtSyogekiP2.Text = "78.4"
        '
        'ChkSyogekiTankiSw
        '
        Me.ChkSyogekiTankiSw.AutoSize = True
        Me.ChkSyogekiTankiSw.Location = New System.Drawing.Point(24, 109)
        Me.ChkSyogekiTankiSw.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSyogekiTankiSw.Name = "ChkSyogekiTankiSw"
        Me.ChkSyogekiTankiSw.Size = New System.Drawing.Size(298, 19)
        Me.ChkSyogekiTankiSw.TabIndex = 5
        Me.ChkSyogekiTankiSw.Text = "長期荷重(Ｐ＝Ｐ／１．５)に換算する"
        Me.ChkSyogekiTankiSw.UseVisualStyleBackColor = True
        '
        'TxtSyogekiP1
        '
        Me.TxtSyogekiP1.Location = New System.Drawing.Point(100, 52)
        Me.TxtSyogekiP1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSyogekiP1.Name = "TxtSyogekiP1"
        Me.TxtSyogekiP1.Size = New System.Drawing.Size(73, 22)
        Me.TxtSyogekiP1.TabIndex = 3
        Me.TxtSyogekiP1.Text = "78.4"
        '
        'ChkSyoGekiSw
        '
        Me.ChkSyoGekiSw.AutoSize = True
        Me.ChkSyoGekiSw.Location = New System.Drawing.Point(24, 136)
        Me.ChkSyoGekiSw.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkSyoGekiSw.Name = "ChkSyoGekiSw"
        Me.ChkSyoGekiSw.Size = New System.Drawing.Size(170, 19)
        Me.ChkSyoGekiSw.TabIndex = 2
        Me.ChkSyoGekiSw.Text = "衝撃荷重を考慮する"
        Me.ChkSyoGekiSw.UseVisualStyleBackColor = True
        '
        'Label523
        '
        Me.Label523.AutoSize = True
        Me.Label523.Location = New System.Drawing.Point(21, 56)
        Me.Label523.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(71, 15)
        Me.Label523.TabIndex = 0
        Me.Label523.Text = "偶発荷重"
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.Label697)
        Me.GroupBox94.Controls.Add(Me.RadioButton4)
        Me.GroupBox94.Controls.Add(Me.RadioButton3)
        Me.GroupBox94.Location = New System.Drawing.Point(24, 312)
        Me.GroupBox94.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox94.Size = New System.Drawing.Size(387, 128)
        Me.GroupBox94.TabIndex = 1
        Me.GroupBox94.TabStop = False
        Me.GroupBox94.Text = "遊水部後壁の波圧作用時に考慮する荷重※非表示"
        '
        'Label697
        '
        Me.Label697.AutoSize = True
        Me.Label697.ForeColor = System.Drawing.Color.Red
        Me.Label697.Location = New System.Drawing.Point(20, 92)
        Me.Label697.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label697.Name = "Label697"
        Me.Label697.Size = New System.Drawing.Size(215, 15)
        Me.Label697.TabIndex = 9
        Me.Label697.Text = "※Ver2未使用変数定義もまだ"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(23, 61)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(89, 19)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "波圧のみ"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(23, 30)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(105, 19)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "波圧と土圧"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label695)
        Me.GroupBox18.Controls.Add(Me.Label519)
        Me.GroupBox18.Controls.Add(Me.Label520)
        Me.GroupBox18.Controls.Add(Me.TextBox20)
        Me.GroupBox18.Controls.Add(Me.Label518)
        Me.GroupBox18.Controls.Add(Me.Label517)
        Me.GroupBox18.Controls.Add(Me.TextBox19)
        Me.GroupBox18.Controls.Add(Me.RadioButton2)
        Me.GroupBox18.Controls.Add(Me.RadioButton1)
        Me.GroupBox18.Location = New System.Drawing.Point(24, 88)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(271, 200)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "下部版の検討※非表示"
        '
        'Label695
        '
        Me.Label695.AutoSize = True
        Me.Label695.ForeColor = System.Drawing.Color.Red
        Me.Label695.Location = New System.Drawing.Point(20, 170)
        Me.Label695.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label695.Name = "Label695"
        Me.Label695.Size = New System.Drawing.Size(215, 15)
        Me.Label695.TabIndex = 8
        Me.Label695.Text = "※Ver2未使用変数定義もまだ"
        '
        'Label519
        '
        Me.Label519.AutoSize = True
        Me.Label519.Location = New System.Drawing.Point(197, 134)
        Me.Label519.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(15, 15)
        Me.Label519.TabIndex = 7
        Me.Label519.Text = "m"
        '
        'Label520
        '
        Me.Label520.AutoSize = True
        Me.Label520.Location = New System.Drawing.Point(197, 102)
        Me.Label520.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(15, 15)
        Me.Label520.TabIndex = 6
        Me.Label520.Text = "m"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(103, 130)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(85, 22)
        Me.TextBox20.TabIndex = 5
        '
        'Label518
        '
        Me.Label518.AutoSize = True
        Me.Label518.Location = New System.Drawing.Point(44, 134)
        Me.Label518.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(39, 15)
        Me.Label518.TabIndex = 4
        Me.Label518.Text = "上端"
        '
        'Label517
        '
        Me.Label517.AutoSize = True
        Me.Label517.Location = New System.Drawing.Point(44, 102)
        Me.Label517.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(39, 15)
        Me.Label517.TabIndex = 3
        Me.Label517.Text = "下端"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(103, 99)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(85, 22)
        Me.TextBox19.TabIndex = 2
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(23, 68)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(89, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "検討する"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(23, 36)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(105, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "検討しない"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TabPage設計許容
        '
        Me.TabPage設計許容.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計許容.Controls.Add(Me.GroupBox58)
        Me.TabPage設計許容.Controls.Add(Me.GroupBox57)
        Me.TabPage設計許容.Controls.Add(Me.GroupKOK)
        Me.TabPage設計許容.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計許容.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計許容.Name = "TabPage設計許容"
        Me.TabPage設計許容.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計許容.TabIndex = 6
        Me.TabPage設計許容.Text = "許容"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Radio静Sw2)
        Me.GroupBox58.Controls.Add(Me.Radio静Sw1)
        Me.GroupBox58.Location = New System.Drawing.Point(12, 247)
        Me.GroupBox58.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox58.Size = New System.Drawing.Size(424, 76)
        Me.GroupBox58.TabIndex = 19
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "静穏時の検討(底版、フーチング)をする(防波堤のみ)"
        '
        'Radio静Sw2
        '
        Me.Radio静Sw2.AutoSize = True
        Me.Radio静Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio静Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio静Sw2.Name = "Radio静Sw2"
        Me.Radio静Sw2.Size = New System.Drawing.Size(105, 19)
        Me.Radio静Sw2.TabIndex = 1
        Me.Radio静Sw2.TabStop = True
        Me.Radio静Sw2.Text = "検討しない"
        Me.Radio静Sw2.UseVisualStyleBackColor = True
        '
        'Radio静Sw1
        '
        Me.Radio静Sw1.AutoSize = True
        Me.Radio静Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio静Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio静Sw1.Name = "Radio静Sw1"
        Me.Radio静Sw1.Size = New System.Drawing.Size(89, 19)
        Me.Radio静Sw1.TabIndex = 0
        Me.Radio静Sw1.TabStop = True
        Me.Radio静Sw1.Text = "検討する"
        Me.Radio静Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.Radio据付Sw2)
        Me.GroupBox57.Controls.Add(Me.Radio据付Sw1)
        Me.GroupBox57.Location = New System.Drawing.Point(12, 156)
        Me.GroupBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Size = New System.Drawing.Size(424, 76)
        Me.GroupBox57.TabIndex = 18
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "据付時隔壁の荷重"
        '
        'Radio据付Sw2
        '
        Me.Radio据付Sw2.AutoSize = True
        Me.Radio据付Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio据付Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio据付Sw2.Name = "Radio据付Sw2"
        Me.Radio据付Sw2.Size = New System.Drawing.Size(281, 19)
        Me.Radio据付Sw2.TabIndex = 1
        Me.Radio据付Sw2.TabStop = True
        Me.Radio据付Sw2.Text = "短期荷重(Ｐをそのまま使用)とする"
        Me.Radio据付Sw2.UseVisualStyleBackColor = True
        '
        'Radio据付Sw1
        '
        Me.Radio据付Sw1.AutoSize = True
        Me.Radio据付Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio据付Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio据付Sw1.Name = "Radio据付Sw1"
        Me.Radio据付Sw1.Size = New System.Drawing.Size(297, 19)
        Me.Radio据付Sw1.TabIndex = 0
        Me.Radio据付Sw1.TabStop = True
        Me.Radio据付Sw1.Text = "長期荷重(Ｐ＝Ｐ／１．５)に換算する"
        Me.Radio据付Sw1.UseVisualStyleBackColor = True
        '
        'GroupKOK
        '
        Me.GroupKOK.Controls.Add(Me.TxtKOK4)
        Me.GroupKOK.Controls.Add(Me.Label782)
        Me.GroupKOK.Controls.Add(Me.TxtKOK3)
        Me.GroupKOK.Controls.Add(Me.Label141)
        Me.GroupKOK.Controls.Add(Me.TxtKOK2)
        Me.GroupKOK.Controls.Add(Me.Label140)
        Me.GroupKOK.Controls.Add(Me.TxtKOK1)
        Me.GroupKOK.Controls.Add(Me.Label139)
        Me.GroupKOK.Location = New System.Drawing.Point(12, 4)
        Me.GroupKOK.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupKOK.Name = "GroupKOK"
        Me.GroupKOK.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupKOK.Size = New System.Drawing.Size(424, 140)
        Me.GroupKOK.TabIndex = 17
        Me.GroupKOK.TabStop = False
        Me.GroupKOK.Text = "許容応力度(N/mm2)"
        '
        'TxtKOK4
        '
        Me.TxtKOK4.Location = New System.Drawing.Point(352, 104)
        Me.TxtKOK4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKOK4.Name = "TxtKOK4"
        Me.TxtKOK4.Size = New System.Drawing.Size(64, 22)
        Me.TxtKOK4.TabIndex = 3
        Me.TxtKOK4.Text = "2.00"
        '
        'Label782
        '
        Me.Label782.AutoSize = True
        Me.Label782.Location = New System.Drawing.Point(8, 107)
        Me.Label782.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label782.Name = "Label782"
        Me.Label782.Size = New System.Drawing.Size(327, 15)
        Me.Label782.TabIndex = 6
        Me.Label782.Text = "せん断－せん断補強筋を考慮する場合(τa2)"
        '
        'TxtKOK3
        '
        Me.TxtKOK3.Location = New System.Drawing.Point(352, 77)
        Me.TxtKOK3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKOK3.Name = "TxtKOK3"
        Me.TxtKOK3.Size = New System.Drawing.Size(64, 22)
        Me.TxtKOK3.TabIndex = 2
        Me.TxtKOK3.Text = "0.90"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(8, 80)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(343, 15)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "せん断－せん断補強筋を考慮しない場合(τa1)"
        '
        'TxtKOK2
        '
        Me.TxtKOK2.Location = New System.Drawing.Point(352, 50)
        Me.TxtKOK2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKOK2.Name = "TxtKOK2"
        Me.TxtKOK2.Size = New System.Drawing.Size(64, 22)
        Me.TxtKOK2.TabIndex = 1
        Me.TxtKOK2.Text = "9.0"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(8, 53)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(151, 15)
        Me.Label140.TabIndex = 2
        Me.Label140.Text = "コンクリート(σca)"
        '
        'TxtKOK1
        '
        Me.TxtKOK1.Location = New System.Drawing.Point(352, 23)
        Me.TxtKOK1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKOK1.Name = "TxtKOK1"
        Me.TxtKOK1.Size = New System.Drawing.Size(64, 22)
        Me.TxtKOK1.TabIndex = 0
        Me.TxtKOK1.Text = "196.0"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(8, 26)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(87, 15)
        Me.Label139.TabIndex = 0
        Me.Label139.Text = "鉄筋(σsa)"
        '
        'TabPage設計限界1
        '
        Me.TabPage設計限界1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox60)
        Me.TabPage設計限界1.Controls.Add(Me.TxtZseSeigenti)
        Me.TabPage設計限界1.Controls.Add(Me.Label210)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox4)
        Me.TabPage設計限界1.Controls.Add(Me.Label683)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox65)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox64)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox63)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox62)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox61)
        Me.TabPage設計限界1.Controls.Add(Me.GroupBox59)
        Me.TabPage設計限界1.Controls.Add(Me.txtWkUti)
        Me.TabPage設計限界1.Controls.Add(Me.Label146)
        Me.TabPage設計限界1.Controls.Add(Me.txtWkSoto)
        Me.TabPage設計限界1.Controls.Add(Me.Label145)
        Me.TabPage設計限界1.Controls.Add(Me.txtFck)
        Me.TabPage設計限界1.Controls.Add(Me.Label144)
        Me.TabPage設計限界1.Controls.Add(Me.txtFuk)
        Me.TabPage設計限界1.Controls.Add(Me.Label143)
        Me.TabPage設計限界1.Controls.Add(Me.txtFyk)
        Me.TabPage設計限界1.Controls.Add(Me.Label142)
        Me.TabPage設計限界1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計限界1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計限界1.Name = "TabPage設計限界1"
        Me.TabPage設計限界1.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計限界1.TabIndex = 7
        Me.TabPage設計限界1.Text = "限界(1)"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.LblN)
        Me.GroupBox60.Controls.Add(Me.Label158)
        Me.GroupBox60.Controls.Add(Me.txtEc)
        Me.GroupBox60.Controls.Add(Me.Label157)
        Me.GroupBox60.Controls.Add(Me.txtEs)
        Me.GroupBox60.Controls.Add(Me.Label156)
        Me.GroupBox60.Controls.Add(Me.Label155)
        Me.GroupBox60.Controls.Add(Me.Label154)
        Me.GroupBox60.Location = New System.Drawing.Point(20, 318)
        Me.GroupBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Size = New System.Drawing.Size(424, 94)
        Me.GroupBox60.TabIndex = 6
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "ヤング係数(kN/mm2)"
        '
        'LblN
        '
        Me.LblN.AutoSize = True
        Me.LblN.Location = New System.Drawing.Point(344, 55)
        Me.LblN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblN.Name = "LblN"
        Me.LblN.Size = New System.Drawing.Size(31, 15)
        Me.LblN.TabIndex = 18
        Me.LblN.Text = "7.1"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(321, 55)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(15, 15)
        Me.Label158.TabIndex = 17
        Me.Label158.Text = "="
        '
        'txtEc
        '
        Me.txtEc.Location = New System.Drawing.Point(256, 51)
        Me.txtEc.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEc.Name = "txtEc"
        Me.txtEc.Size = New System.Drawing.Size(56, 22)
        Me.txtEc.TabIndex = 16
        Me.txtEc.Text = "28.0"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(239, 55)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(15, 15)
        Me.Label157.TabIndex = 15
        Me.Label157.Text = "/"
        '
        'txtEs
        '
        Me.txtEs.Location = New System.Drawing.Point(179, 51)
        Me.txtEs.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEs.Name = "txtEs"
        Me.txtEs.Size = New System.Drawing.Size(56, 22)
        Me.txtEs.TabIndex = 14
        Me.txtEs.Text = "200.0"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(8, 55)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(167, 15)
        Me.Label156.TabIndex = 13
        Me.Label156.Text = "ヤング係数比 n=Es/Ec"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(253, 24)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(79, 15)
        Me.Label155.TabIndex = 12
        Me.Label155.Text = "Ec:ｺﾝｸﾘｰﾄ"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(177, 24)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(63, 15)
        Me.Label154.TabIndex = 11
        Me.Label154.Text = "Es:鉄筋"
        '
        'TxtZseSeigenti
        '
        Me.TxtZseSeigenti.Location = New System.Drawing.Point(830, 17)
        Me.TxtZseSeigenti.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtZseSeigenti.Name = "TxtZseSeigenti"
        Me.TxtZseSeigenti.Size = New System.Drawing.Size(93, 22)
        Me.TxtZseSeigenti.TabIndex = 8
        Me.TxtZseSeigenti.Text = "100.0"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(479, 20)
        Me.Label210.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(335, 15)
        Me.Label210.TabIndex = 31
        Me.Label210.Text = "使用性－鉄筋応力度の増加量の制限値(N/mm2)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtNewK2_1)
        Me.GroupBox4.Controls.Add(Me.Label211)
        Me.GroupBox4.Controls.Add(Me.TxtNewK2_0)
        Me.GroupBox4.Controls.Add(Me.Label284)
        Me.GroupBox4.Location = New System.Drawing.Point(471, 55)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(461, 81)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "使用性－変動荷重の頻度の影響を考慮するための係数k2"
        '
        'TxtNewK2_1
        '
        Me.TxtNewK2_1.Location = New System.Drawing.Point(359, 49)
        Me.TxtNewK2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNewK2_1.Name = "TxtNewK2_1"
        Me.TxtNewK2_1.Size = New System.Drawing.Size(93, 22)
        Me.TxtNewK2_1.TabIndex = 1
        Me.TxtNewK2_1.Text = "1.0"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(12, 52)
        Me.Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(287, 15)
        Me.Label211.TabIndex = 2
        Me.Label211.Text = "港内側(陸側)フーチングのk2 0.5～1.0"
        '
        'TxtNewK2_0
        '
        Me.TxtNewK2_0.Location = New System.Drawing.Point(359, 23)
        Me.TxtNewK2_0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNewK2_0.Name = "TxtNewK2_0"
        Me.TxtNewK2_0.Size = New System.Drawing.Size(93, 22)
        Me.TxtNewK2_0.TabIndex = 0
        Me.TxtNewK2_0.Text = "1.0"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(12, 26)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(287, 15)
        Me.Label284.TabIndex = 0
        Me.Label284.Text = "港外側(海側)フーチングのk2 0.5～1.0"
        '
        'Label683
        '
        Me.Label683.AutoSize = True
        Me.Label683.ForeColor = System.Drawing.Color.Green
        Me.Label683.Location = New System.Drawing.Point(28, 558)
        Me.Label683.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label683.Name = "Label683"
        Me.Label683.Size = New System.Drawing.Size(255, 15)
        Me.Label683.TabIndex = 29
        Me.Label683.Text = "※塩化物イオンは2では検討しない"
        Me.Label683.Visible = False
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Label161)
        Me.GroupBox65.Controls.Add(Me.Label160)
        Me.GroupBox65.Controls.Add(Me.Radio鉄Sw2)
        Me.GroupBox65.Controls.Add(Me.Radio鉄Sw1)
        Me.GroupBox65.Location = New System.Drawing.Point(471, 449)
        Me.GroupBox65.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox65.Size = New System.Drawing.Size(461, 128)
        Me.GroupBox65.TabIndex = 13
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "下記計算式中の鉄筋径Φの採用値"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(12, 48)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(239, 15)
        Me.Label161.TabIndex = 15
        Me.Label161.Text = "疲労破壊：α=k0(0.81-0.003Φ)"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(12, 24)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(343, 15)
        Me.Label160.TabIndex = 14
        Me.Label160.Text = "使用性：W=k1{4C+0.7(CΦ-Φ)}[σse/Es+εΦ]"
        '
        'Radio鉄Sw2
        '
        Me.Radio鉄Sw2.AutoSize = True
        Me.Radio鉄Sw2.Location = New System.Drawing.Point(12, 96)
        Me.Radio鉄Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio鉄Sw2.Name = "Radio鉄Sw2"
        Me.Radio鉄Sw2.Size = New System.Drawing.Size(121, 19)
        Me.Radio鉄Sw2.TabIndex = 1
        Me.Radio鉄Sw2.TabStop = True
        Me.Radio鉄Sw2.Text = "呼び径を使用"
        Me.Radio鉄Sw2.UseVisualStyleBackColor = True
        '
        'Radio鉄Sw1
        '
        Me.Radio鉄Sw1.AutoSize = True
        Me.Radio鉄Sw1.Location = New System.Drawing.Point(12, 72)
        Me.Radio鉄Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio鉄Sw1.Name = "Radio鉄Sw1"
        Me.Radio鉄Sw1.Size = New System.Drawing.Size(137, 19)
        Me.Radio鉄Sw1.TabIndex = 0
        Me.Radio鉄Sw1.TabStop = True
        Me.Radio鉄Sw1.Text = "公称直径を使用"
        Me.Radio鉄Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.RadioΦSw3)
        Me.GroupBox64.Controls.Add(Me.RadioΦSw2)
        Me.GroupBox64.Controls.Add(Me.RadioΦSw1)
        Me.GroupBox64.Location = New System.Drawing.Point(471, 340)
        Me.GroupBox64.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox64.Size = New System.Drawing.Size(461, 100)
        Me.GroupBox64.TabIndex = 12
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "疲労破壊－径の異なる交互配筋の場合のΦの採用ルール"
        '
        'RadioΦSw3
        '
        Me.RadioΦSw3.AutoSize = True
        Me.RadioΦSw3.Location = New System.Drawing.Point(12, 72)
        Me.RadioΦSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioΦSw3.Name = "RadioΦSw3"
        Me.RadioΦSw3.Size = New System.Drawing.Size(137, 19)
        Me.RadioΦSw3.TabIndex = 2
        Me.RadioΦSw3.TabStop = True
        Me.RadioΦSw3.Text = "主筋の径を採用"
        Me.RadioΦSw3.UseVisualStyleBackColor = True
        '
        'RadioΦSw2
        '
        Me.RadioΦSw2.AutoSize = True
        Me.RadioΦSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioΦSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioΦSw2.Name = "RadioΦSw2"
        Me.RadioΦSw2.Size = New System.Drawing.Size(169, 19)
        Me.RadioΦSw2.TabIndex = 1
        Me.RadioΦSw2.TabStop = True
        Me.RadioΦSw2.Text = "大きい方の径を採用"
        Me.RadioΦSw2.UseVisualStyleBackColor = True
        '
        'RadioΦSw1
        '
        Me.RadioΦSw1.AutoSize = True
        Me.RadioΦSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioΦSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioΦSw1.Name = "RadioΦSw1"
        Me.RadioΦSw1.Size = New System.Drawing.Size(169, 19)
        Me.RadioΦSw1.TabIndex = 0
        Me.RadioΦSw1.TabStop = True
        Me.RadioΦSw1.Text = "小さい方の径を採用"
        Me.RadioΦSw1.UseVisualStyleBackColor = True
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.Radio交Sw2)
        Me.GroupBox63.Controls.Add(Me.Radio交Sw1)
        Me.GroupBox63.Location = New System.Drawing.Point(471, 255)
        Me.GroupBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Size = New System.Drawing.Size(461, 76)
        Me.GroupBox63.TabIndex = 11
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "疲労破壊－コンクリート応力度(σc)が交番する場合"
        '
        'Radio交Sw2
        '
        Me.Radio交Sw2.AutoSize = True
        Me.Radio交Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio交Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio交Sw2.Name = "Radio交Sw2"
        Me.Radio交Sw2.Size = New System.Drawing.Size(321, 19)
        Me.Radio交Sw2.TabIndex = 1
        Me.Radio交Sw2.TabStop = True
        Me.Radio交Sw2.Text = "永久荷重による応力度(σp)を０としない"
        Me.Radio交Sw2.UseVisualStyleBackColor = True
        '
        'Radio交Sw1
        '
        Me.Radio交Sw1.AutoSize = True
        Me.Radio交Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio交Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio交Sw1.Name = "Radio交Sw1"
        Me.Radio交Sw1.Size = New System.Drawing.Size(305, 19)
        Me.Radio交Sw1.TabIndex = 0
        Me.Radio交Sw1.TabStop = True
        Me.Radio交Sw1.Text = "永久荷重による応力度(σp)を０とする"
        Me.Radio交Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.Label159)
        Me.GroupBox62.Controls.Add(Me.RadioCSw2)
        Me.GroupBox62.Controls.Add(Me.RadioCSw1)
        Me.GroupBox62.Location = New System.Drawing.Point(471, 146)
        Me.GroupBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Size = New System.Drawing.Size(461, 100)
        Me.GroupBox62.TabIndex = 10
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "使用性WlimのかぶりC"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.Color.Blue
        Me.Label159.Location = New System.Drawing.Point(28, 75)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(279, 15)
        Me.Label159.TabIndex = 17
        Me.Label159.Text = "※隔壁はどちらを選択しても隔壁厚/2"
        '
        'RadioCSw2
        '
        Me.RadioCSw2.AutoSize = True
        Me.RadioCSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioCSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioCSw2.Name = "RadioCSw2"
        Me.RadioCSw2.Size = New System.Drawing.Size(297, 19)
        Me.RadioCSw2.TabIndex = 1
        Me.RadioCSw2.TabStop = True
        Me.RadioCSw2.Text = "最小かぶり(外側7cm、内側5cm)を使用"
        Me.RadioCSw2.UseVisualStyleBackColor = True
        '
        'RadioCSw1
        '
        Me.RadioCSw1.AutoSize = True
        Me.RadioCSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioCSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioCSw1.Name = "RadioCSw1"
        Me.RadioCSw1.Size = New System.Drawing.Size(121, 19)
        Me.RadioCSw1.TabIndex = 0
        Me.RadioCSw1.TabStop = True
        Me.RadioCSw1.Text = "入力値を使用"
        Me.RadioCSw1.UseVisualStyleBackColor = True
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Radio米Sw2)
        Me.GroupBox61.Controls.Add(Me.Radio米Sw1)
        Me.GroupBox61.Controls.Add(Me.Radio米Sw0)
        Me.GroupBox61.Location = New System.Drawing.Point(20, 444)
        Me.GroupBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Size = New System.Drawing.Size(424, 100)
        Me.GroupBox61.TabIndex = 7
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "※マークの表示方法"
        '
        'Radio米Sw2
        '
        Me.Radio米Sw2.AutoSize = True
        Me.Radio米Sw2.Location = New System.Drawing.Point(12, 72)
        Me.Radio米Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio米Sw2.Name = "Radio米Sw2"
        Me.Radio米Sw2.Size = New System.Drawing.Size(105, 19)
        Me.Radio米Sw2.TabIndex = 2
        Me.Radio米Sw2.TabStop = True
        Me.Radio米Sw2.Text = "表示しない"
        Me.Radio米Sw2.UseVisualStyleBackColor = True
        '
        'Radio米Sw1
        '
        Me.Radio米Sw1.AutoSize = True
        Me.Radio米Sw1.Location = New System.Drawing.Point(12, 48)
        Me.Radio米Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio米Sw1.Name = "Radio米Sw1"
        Me.Radio米Sw1.Size = New System.Drawing.Size(409, 19)
        Me.Radio米Sw1.TabIndex = 1
        Me.Radio米Sw1.TabStop = True
        Me.Radio米Sw1.Text = "断面破壊の安全率＜使用性のひび割れ比の箇所に表示"
        Me.Radio米Sw1.UseVisualStyleBackColor = True
        '
        'Radio米Sw0
        '
        Me.Radio米Sw0.AutoSize = True
        Me.Radio米Sw0.Location = New System.Drawing.Point(12, 24)
        Me.Radio米Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio米Sw0.Name = "Radio米Sw0"
        Me.Radio米Sw0.Size = New System.Drawing.Size(281, 19)
        Me.Radio米Sw0.TabIndex = 0
        Me.Radio米Sw0.TabStop = True
        Me.Radio米Sw0.Text = "使用性で決定した箇所に表示(従来)"
        Me.Radio米Sw0.UseVisualStyleBackColor = True
        '
    End Sub

End Class
