Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Me.txtKesu2_0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_0.Name = "txtKesu2_0"
        Me.txtKesu2_0.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_0.TabIndex = 30
        Me.txtKesu2_0.Tag = "0"
        Me.txtKesu2_0.Text = "0.9"
        Me.txtKesu2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.ForeColor = System.Drawing.Color.Blue
        Me.Label374.Location = New System.Drawing.Point(21, 529)
        Me.Label374.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(253, 15)
        Me.Label374.TabIndex = 173
        Me.Label374.Text = "※常時－側壁は係数２の値を使用します"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(21, 508)
        Me.Label375.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(541, 15)
        Me.Label375.TabIndex = 172
        Me.Label375.Text = "()なし：安全性(断面破壊)  ()：使用性  []：安全性(断面破壊)向きを考慮する場合(底版" &
    ")"
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label433)
        Me.Panel143.Location = New System.Drawing.Point(811, 231)
        Me.Panel143.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(133, 106)
        Me.Panel143.TabIndex = 154
        '
        'Label433
        '
        Me.Label433.AutoSize = True
        Me.Label433.Location = New System.Drawing.Point(43, 44)
        Me.Label433.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(37, 15)
        Me.Label433.TabIndex = 17
        Me.Label433.Text = "側壁"
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.Label434)
        Me.Panel148.Location = New System.Drawing.Point(811, 179)
        Me.Panel148.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(133, 53)
        Me.Panel148.TabIndex = 153
        '
        'Label434
        '
        Me.Label434.AutoSize = True
        Me.Label434.Location = New System.Drawing.Point(43, 19)
        Me.Label434.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(37, 15)
        Me.Label434.TabIndex = 17
        Me.Label434.Text = "底版"
        '
        'Panel198
        '
        Me.Panel198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel198.Controls.Add(Me.Label479)
        Me.Panel198.Location = New System.Drawing.Point(20, 179)
        Me.Panel198.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(34, 158)
        Me.Panel198.TabIndex = 134
        '
        'Label479
        '
        Me.Label479.Location = New System.Drawing.Point(4, 39)
        Me.Label479.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(23, 79)
        Me.Label479.TabIndex = 3
        Me.Label479.Text = "波圧作用時"
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label419)
        Me.Panel124.Controls.Add(Me.Label420)
        Me.Panel124.Location = New System.Drawing.Point(732, 22)
        Me.Panel124.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(80, 52)
        Me.Panel124.TabIndex = 112
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.Location = New System.Drawing.Point(4, 29)
        Me.Label419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(67, 15)
        Me.Label419.TabIndex = 1
        Me.Label419.Text = "静水圧差"
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.Location = New System.Drawing.Point(4, 6)
        Me.Label420.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(52, 15)
        Me.Label420.TabIndex = 0
        Me.Label420.Text = "隔室間"
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label421)
        Me.Panel146.Location = New System.Drawing.Point(668, 22)
        Me.Panel146.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(65, 52)
        Me.Panel146.TabIndex = 111
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.Location = New System.Drawing.Point(7, 19)
        Me.Label421.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(37, 15)
        Me.Label421.TabIndex = 0
        Me.Label421.Text = "波力"
        '
        'Panel147
        '
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.Label422)
        Me.Panel147.Controls.Add(Me.Label423)
        Me.Panel147.Location = New System.Drawing.Point(589, 22)
        Me.Panel147.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(80, 52)
        Me.Panel147.TabIndex = 110
        '
        'Label422
        '
        Me.Label422.AutoSize = True
        Me.Label422.Location = New System.Drawing.Point(4, 29)
        Me.Label422.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(52, 15)
        Me.Label422.TabIndex = 1
        Me.Label422.Text = "変動分"
        '
        'Label423
        '
        Me.Label423.AutoSize = True
        Me.Label423.Location = New System.Drawing.Point(3, 6)
        Me.Label423.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(67, 15)
        Me.Label423.TabIndex = 0
        Me.Label423.Text = "内部水圧"
        '
        'Panel172
        '
        Me.Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel172.Controls.Add(Me.Label360)
        Me.Panel172.Controls.Add(Me.Label361)
        Me.Panel172.Location = New System.Drawing.Point(275, 22)
        Me.Panel172.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(79, 52)
        Me.Panel172.TabIndex = 102
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(4, 29)
        Me.Label360.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(67, 15)
        Me.Label360.TabIndex = 1
        Me.Label360.Text = "底版反力"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(17, 6)
        Me.Label361.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(37, 15)
        Me.Label361.TabIndex = 0
        Me.Label361.Text = "常時"
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label496)
        Me.Panel95.Location = New System.Drawing.Point(811, 441)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(133, 53)
        Me.Panel95.TabIndex = 101
        '
        'Label496
        '
        Me.Label496.AutoSize = True
        Me.Label496.Location = New System.Drawing.Point(17, 18)
        Me.Label496.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(92, 15)
        Me.Label496.TabIndex = 17
        Me.Label496.Text = "隔壁(据付時)"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label497)
        Me.Panel96.Location = New System.Drawing.Point(811, 389)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(133, 53)
        Me.Panel96.TabIndex = 100
        '
        'Label497
        '
        Me.Label497.AutoSize = True
        Me.Label497.Location = New System.Drawing.Point(17, 18)
        Me.Label497.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(92, 15)
        Me.Label497.TabIndex = 17
        Me.Label497.Text = "側壁(浮遊時)"
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label498)
        Me.Panel97.Location = New System.Drawing.Point(811, 336)
        Me.Panel97.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(133, 54)
        Me.Panel97.TabIndex = 99
        '
        'Label498
        '
        Me.Label498.AutoSize = True
        Me.Label498.Location = New System.Drawing.Point(17, 18)
        Me.Label498.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(92, 15)
        Me.Label498.TabIndex = 17
        Me.Label498.Text = "底版(浮遊時)"
        '
        'Panel100
        '
        Me.Panel100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label506)
        Me.Panel100.Location = New System.Drawing.Point(811, 126)
        Me.Panel100.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(133, 54)
        Me.Panel100.TabIndex = 96
        '
        'Label506
        '
        Me.Label506.AutoSize = True
        Me.Label506.Location = New System.Drawing.Point(43, 20)
        Me.Label506.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(37, 15)
        Me.Label506.TabIndex = 16
        Me.Label506.Text = "側壁"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label508)
        Me.Panel101.Location = New System.Drawing.Point(811, 73)
        Me.Panel101.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(133, 54)
        Me.Panel101.TabIndex = 95
        '
        'Label508
        '
        Me.Label508.AutoSize = True
        Me.Label508.Location = New System.Drawing.Point(43, 20)
        Me.Label508.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(37, 15)
        Me.Label508.TabIndex = 14
        Me.Label508.Text = "底版"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Label509)
        Me.Panel102.Location = New System.Drawing.Point(811, 22)
        Me.Panel102.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(133, 52)
        Me.Panel102.TabIndex = 94
        '
        'Label509
        '
        Me.Label509.AutoSize = True
        Me.Label509.Location = New System.Drawing.Point(43, 19)
        Me.Label509.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(37, 15)
        Me.Label509.TabIndex = 0
        Me.Label509.Text = "備考"
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Label598)
        Me.Panel149.Controls.Add(Me.Label599)
        Me.Panel149.Location = New System.Drawing.Point(511, 22)
        Me.Panel149.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(79, 52)
        Me.Panel149.TabIndex = 48
        '
        'Label598
        '
        Me.Label598.AutoSize = True
        Me.Label598.Location = New System.Drawing.Point(8, 29)
        Me.Label598.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label598.Name = "Label598"
        Me.Label598.Size = New System.Drawing.Size(52, 15)
        Me.Label598.TabIndex = 1
        Me.Label598.Text = "変動分"
        '
        'Label599
        '
        Me.Label599.AutoSize = True
        Me.Label599.Location = New System.Drawing.Point(4, 6)
        Me.Label599.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(67, 15)
        Me.Label599.TabIndex = 0
        Me.Label599.Text = "底版反力"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Label601)
        Me.Panel150.Location = New System.Drawing.Point(432, 22)
        Me.Panel150.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(80, 52)
        Me.Panel150.TabIndex = 47
        '
        'Label601
        '
        Me.Label601.AutoSize = True
        Me.Label601.Location = New System.Drawing.Point(4, 19)
        Me.Label601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(52, 15)
        Me.Label601.TabIndex = 0
        Me.Label601.Text = "揚圧力"
        '
        'Panel173
        '
        Me.Panel173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel173.Controls.Add(Me.Label646)
        Me.Panel173.Controls.Add(Me.Label647)
        Me.Panel173.Location = New System.Drawing.Point(353, 22)
        Me.Panel173.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(80, 52)
        Me.Panel173.TabIndex = 24
        '
        'Label646
        '
        Me.Label646.AutoSize = True
        Me.Label646.Location = New System.Drawing.Point(4, 29)
        Me.Label646.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(67, 15)
        Me.Label646.TabIndex = 1
        Me.Label646.Text = "内部水圧"
        '
        'Label647
        '
        Me.Label647.AutoSize = True
        Me.Label647.Location = New System.Drawing.Point(17, 6)
        Me.Label647.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(37, 15)
        Me.Label647.TabIndex = 0
        Me.Label647.Text = "常時"
        '
        'Panel177
        '
        Me.Panel177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel177.Controls.Add(Me.Label654)
        Me.Panel177.Location = New System.Drawing.Point(20, 336)
        Me.Panel177.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(34, 158)
        Me.Panel177.TabIndex = 20
        '
        'Label654
        '
        Me.Label654.Location = New System.Drawing.Point(4, 51)
        Me.Label654.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label654.Name = "Label654"
        Me.Label654.Size = New System.Drawing.Size(23, 55)
        Me.Label654.TabIndex = 3
        Me.Label654.Text = "施工時"
        '
        'Panel183
        '
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.Panel184)
        Me.Panel183.Controls.Add(Me.Label666)
        Me.Panel183.Location = New System.Drawing.Point(20, 73)
        Me.Panel183.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(34, 107)
        Me.Panel183.TabIndex = 6
        '
        'Panel184
        '
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.Label664)
        Me.Panel184.Controls.Add(Me.Label665)
        Me.Panel184.Controls.Add(Me.TextBox562)
        Me.Panel184.Controls.Add(Me.TextBox563)
        Me.Panel184.Location = New System.Drawing.Point(52, 54)
        Me.Panel184.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(65, 53)
        Me.Panel184.TabIndex = 17
        '
        'Label664
        '
        Me.Label664.AutoSize = True
        Me.Label664.Location = New System.Drawing.Point(49, 31)
        Me.Label664.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(12, 15)
        Me.Label664.TabIndex = 15
        Me.Label664.Text = ")"
        '
        'Label665
        '
        Me.Label665.AutoSize = True
        Me.Label665.Location = New System.Drawing.Point(0, 31)
        Me.Label665.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label665.Name = "Label665"
        Me.Label665.Size = New System.Drawing.Size(12, 15)
        Me.Label665.TabIndex = 14
        Me.Label665.Text = "("
        '
        'TextBox562
        '
        Me.TextBox562.Location = New System.Drawing.Point(9, 26)
        Me.TextBox562.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox562.Name = "TextBox562"
        Me.TextBox562.Size = New System.Drawing.Size(39, 22)
        Me.TextBox562.TabIndex = 13
        Me.TextBox562.Text = "1.2"
        '
        'TextBox563
        '
        Me.TextBox563.Location = New System.Drawing.Point(9, 1)
        Me.TextBox563.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox563.Name = "TextBox563"
        Me.TextBox563.Size = New System.Drawing.Size(39, 22)
        Me.TextBox563.TabIndex = 12
        Me.TextBox563.Text = "1.1"
        '
        'Label666
        '
        Me.Label666.Location = New System.Drawing.Point(4, 30)
        Me.Label666.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(23, 40)
        Me.Label666.TabIndex = 3
        Me.Label666.Text = "常時"
        '
        'Panel185
        '
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.Label667)
        Me.Panel185.Controls.Add(Me.Label668)
        Me.Panel185.Location = New System.Drawing.Point(211, 22)
        Me.Panel185.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(65, 52)
        Me.Panel185.TabIndex = 5
        '
        'Label667
        '
        Me.Label667.AutoSize = True
        Me.Label667.Location = New System.Drawing.Point(8, 29)
        Me.Label667.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(37, 15)
        Me.Label667.TabIndex = 1
        Me.Label667.Text = "土圧"
        '
        'Label668
        '
        Me.Label668.AutoSize = True
        Me.Label668.Location = New System.Drawing.Point(8, 6)
        Me.Label668.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(37, 15)
        Me.Label668.TabIndex = 0
        Me.Label668.Text = "内部"
        '
        'Panel186
        '
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.Label669)
        Me.Panel186.Location = New System.Drawing.Point(132, 22)
        Me.Panel186.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(80, 52)
        Me.Panel186.TabIndex = 4
        '
        'Label669
        '
        Me.Label669.AutoSize = True
        Me.Label669.Location = New System.Drawing.Point(5, 19)
        Me.Label669.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label669.Name = "Label669"
        Me.Label669.Size = New System.Drawing.Size(52, 15)
        Me.Label669.TabIndex = 0
        Me.Label669.Text = "静水圧"
        '
        'Panel187
        '
        Me.Panel187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel187.Controls.Add(Me.Label670)
        Me.Panel187.Location = New System.Drawing.Point(53, 22)
        Me.Panel187.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(80, 52)
        Me.Panel187.TabIndex = 3
        '
        'Label670
        '
        Me.Label670.AutoSize = True
        Me.Label670.Location = New System.Drawing.Point(11, 19)
        Me.Label670.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label670.Name = "Label670"
        Me.Label670.Size = New System.Drawing.Size(37, 15)
        Me.Label670.TabIndex = 0
        Me.Label670.Text = "自重"
        '
        'Panel188
        '
        Me.Panel188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel188.Controls.Add(Me.Label671)
        Me.Panel188.Location = New System.Drawing.Point(20, 22)
        Me.Panel188.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(34, 52)
        Me.Panel188.TabIndex = 2
        '
        'Label671
        '
        Me.Label671.Location = New System.Drawing.Point(4, 10)
        Me.Label671.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label671.Name = "Label671"
        Me.Label671.Size = New System.Drawing.Size(23, 38)
        Me.Label671.TabIndex = 3
        Me.Label671.Text = "状態"
        '
        'TabPage係数1
        '
        Me.TabPage係数1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage係数1.Controls.Add(Me.GroupBox83)
        Me.TabPage係数1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage係数1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage係数1.Name = "TabPage係数1"
        Me.TabPage係数1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage係数1.Size = New System.Drawing.Size(971, 645)
        Me.TabPage係数1.TabIndex = 0
        Me.TabPage係数1.Text = "係数1"
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.lblYoko1_1)
        Me.GroupBox83.Controls.Add(Me.lblYoko1_2)
        Me.GroupBox83.Controls.Add(Me.lblYoko1_3)
        Me.GroupBox83.Controls.Add(Me.lblYoko1_4)
        Me.GroupBox83.Controls.Add(Me.lblYoko1_5)
        Me.GroupBox83.Controls.Add(Me.lblYoko1_6)
        Me.GroupBox83.Controls.Add(Me.lblTate1_9)
        Me.GroupBox83.Controls.Add(Me.lblTate1_8)
        Me.GroupBox83.Controls.Add(Me.lblTate1_7)
        Me.GroupBox83.Controls.Add(Me.lblTate1_6)
        Me.GroupBox83.Controls.Add(Me.lblTate1_5)
        Me.GroupBox83.Controls.Add(Me.lblTate1_4)
        Me.GroupBox83.Controls.Add(Me.lblTate1_3)
        Me.GroupBox83.Controls.Add(Me.lblTate1_2)
        Me.GroupBox83.Controls.Add(Me.Label380)
        Me.GroupBox83.Controls.Add(Me.Label381)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_11)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_10)
        Me.GroupBox83.Controls.Add(Me.Label394)
        Me.GroupBox83.Controls.Add(Me.Label395)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_9)
        Me.GroupBox83.Controls.Add(Me.Label417)
        Me.GroupBox83.Controls.Add(Me.Label418)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_5)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_4)
        Me.GroupBox83.Controls.Add(Me.Label445)
        Me.GroupBox83.Controls.Add(Me.Label446)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_7)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_6)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_17)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_16)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_19)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_18)
        Me.GroupBox83.Controls.Add(Me.Label426)
        Me.GroupBox83.Controls.Add(Me.Label427)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_27)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_26)
        Me.GroupBox83.Controls.Add(Me.Label449)
        Me.GroupBox83.Controls.Add(Me.Label450)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_25)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_24)
        Me.GroupBox83.Controls.Add(Me.Label411)
        Me.GroupBox83.Controls.Add(Me.Label412)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_23)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_22)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_33)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_32)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_31)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_30)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_29)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_28)
        Me.GroupBox83.Controls.Add(Me.lblYoko1_7)
        Me.GroupBox83.Controls.Add(Me.Label368)
        Me.GroupBox83.Controls.Add(Me.lblTate1_1)
        Me.GroupBox83.Controls.Add(Me.Label369)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_3)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_2)
        Me.GroupBox83.Controls.Add(Me.Label337)
        Me.GroupBox83.Controls.Add(Me.Label338)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_1)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_0)
        Me.GroupBox83.Controls.Add(Me.Label347)
        Me.GroupBox83.Controls.Add(Me.Label348)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_21)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_20)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_13)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_12)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_15)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_14)
        Me.GroupBox83.Controls.Add(Me.Label373)
        Me.GroupBox83.Controls.Add(Me.Label372)
        Me.GroupBox83.Controls.Add(Me.Panel87)
        Me.GroupBox83.Controls.Add(Me.Panel88)
        Me.GroupBox83.Controls.Add(Me.Panel89)
        Me.GroupBox83.Controls.Add(Me.Panel90)
        Me.GroupBox83.Controls.Add(Me.Panel91)
        Me.GroupBox83.Controls.Add(Me.Panel93)
        Me.GroupBox83.Controls.Add(Me.Panel94)
        Me.GroupBox83.Controls.Add(Me.Panel86)
        Me.GroupBox83.Controls.Add(Me.Panel43)
        Me.GroupBox83.Controls.Add(Me.Panel42)
        Me.GroupBox83.Controls.Add(Me.Panel41)
        Me.GroupBox83.Controls.Add(Me.Panel40)
        Me.GroupBox83.Controls.Add(Me.Panel39)
        Me.GroupBox83.Controls.Add(Me.Panel17)
        Me.GroupBox83.Controls.Add(Me.Panel16)
        Me.GroupBox83.Controls.Add(Me.Panel14)
        Me.GroupBox83.Controls.Add(Me.Panel10)
        Me.GroupBox83.Controls.Add(Me.Panel5)
        Me.GroupBox83.Controls.Add(Me.Panel4)
        Me.GroupBox83.Controls.Add(Me.Panel3)
        Me.GroupBox83.Controls.Add(Me.Panel2)
        Me.GroupBox83.Controls.Add(Me.Panel1)
        Me.GroupBox83.Controls.Add(Me.Panel92)
        Me.GroupBox83.Controls.Add(Me.txtKesu1_8)
        Me.GroupBox83.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox83.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox83.Size = New System.Drawing.Size(987, 508)
        Me.GroupBox83.TabIndex = 0
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "荷重の組合せと荷重係数(γf)－係船岸"
        '
        'lblYoko1_1
        '
        Me.lblYoko1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_1.Location = New System.Drawing.Point(53, 126)
        Me.lblYoko1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_1.Name = "lblYoko1_1"
        Me.lblYoko1_1.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_1.TabIndex = 193
        Me.lblYoko1_1.Text = "横線"
        '
        'lblYoko1_2
        '
        Me.lblYoko1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_2.Location = New System.Drawing.Point(53, 179)
        Me.lblYoko1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_2.Name = "lblYoko1_2"
        Me.lblYoko1_2.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_2.TabIndex = 192
        Me.lblYoko1_2.Text = "横線"
        '
        'lblYoko1_3
        '
        Me.lblYoko1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_3.Location = New System.Drawing.Point(53, 231)
        Me.lblYoko1_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_3.Name = "lblYoko1_3"
        Me.lblYoko1_3.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_3.TabIndex = 191
        Me.lblYoko1_3.Text = "横線"
        '
        'lblYoko1_4
        '
        Me.lblYoko1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_4.Location = New System.Drawing.Point(53, 284)
        Me.lblYoko1_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_4.Name = "lblYoko1_4"
        Me.lblYoko1_4.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_4.TabIndex = 190
        Me.lblYoko1_4.Text = "横線"
        '
        'lblYoko1_5
        '
        Me.lblYoko1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_5.Location = New System.Drawing.Point(53, 336)
        Me.lblYoko1_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_5.Name = "lblYoko1_5"
        Me.lblYoko1_5.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_5.TabIndex = 189
        Me.lblYoko1_5.Text = "横線"
        '
        'lblYoko1_6
        '
        Me.lblYoko1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_6.Location = New System.Drawing.Point(53, 389)
        Me.lblYoko1_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_6.Name = "lblYoko1_6"
        Me.lblYoko1_6.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_6.TabIndex = 188
        Me.lblYoko1_6.Text = "横線"
        '
        'lblTate1_9
        '
        Me.lblTate1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_9.Location = New System.Drawing.Point(659, 74)
        Me.lblTate1_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_9.Name = "lblTate1_9"
        Me.lblTate1_9.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_9.TabIndex = 187
        Me.lblTate1_9.Text = "縦線"
        '
        'lblTate1_8
        '
        Me.lblTate1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_8.Location = New System.Drawing.Point(595, 74)
        Me.lblTate1_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_8.Name = "lblTate1_8"
        Me.lblTate1_8.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_8.TabIndex = 186
        Me.lblTate1_8.Text = "縦線"
        '
        'lblTate1_7
        '
        Me.lblTate1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_7.Location = New System.Drawing.Point(531, 74)
        Me.lblTate1_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_7.Name = "lblTate1_7"
        Me.lblTate1_7.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_7.TabIndex = 185
        Me.lblTate1_7.Text = "縦線"
        '
        'lblTate1_6
        '
        Me.lblTate1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_6.Location = New System.Drawing.Point(452, 74)
        Me.lblTate1_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_6.Name = "lblTate1_6"
        Me.lblTate1_6.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_6.TabIndex = 184
        Me.lblTate1_6.Text = "縦線"
        '
        'lblTate1_5
        '
        Me.lblTate1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_5.Location = New System.Drawing.Point(388, 74)
        Me.lblTate1_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_5.Name = "lblTate1_5"
        Me.lblTate1_5.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_5.TabIndex = 183
        Me.lblTate1_5.Text = "縦線"
        '
        'lblTate1_4
        '
        Me.lblTate1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_4.Location = New System.Drawing.Point(309, 74)
        Me.lblTate1_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_4.Name = "lblTate1_4"
        Me.lblTate1_4.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_4.TabIndex = 182
        Me.lblTate1_4.Text = "縦線"
        '
        'lblTate1_3
        '
        Me.lblTate1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_3.Location = New System.Drawing.Point(245, 74)
        Me.lblTate1_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_3.Name = "lblTate1_3"
        Me.lblTate1_3.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_3.TabIndex = 181
        Me.lblTate1_3.Text = "縦線"
        '
        'lblTate1_2
        '
        Me.lblTate1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_2.Location = New System.Drawing.Point(181, 74)
        Me.lblTate1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_2.Name = "lblTate1_2"
        Me.lblTate1_2.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_2.TabIndex = 180
        Me.lblTate1_2.Text = "縦線"
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(296, 159)
        Me.Label380.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(12, 15)
        Me.Label380.TabIndex = 179
        Me.Label380.Text = ")"
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(247, 159)
        Me.Label381.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(12, 15)
        Me.Label381.TabIndex = 178
        Me.Label381.Text = "("
        '
        'txtKesu1_11
        '
        Me.txtKesu1_11.Enabled = False
        Me.txtKesu1_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_11.Location = New System.Drawing.Point(265, 154)
        Me.txtKesu1_11.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_11.Name = "txtKesu1_11"
        Me.txtKesu1_11.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_11.TabIndex = 177
        Me.txtKesu1_11.Tag = "11"
        Me.txtKesu1_11.Text = "1.0"
        Me.txtKesu1_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_10
        '
        Me.txtKesu1_10.Enabled = False
        Me.txtKesu1_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_10.Location = New System.Drawing.Point(265, 129)
        Me.txtKesu1_10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_10.Name = "txtKesu1_10"
        Me.txtKesu1_10.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_10.TabIndex = 176
        Me.txtKesu1_10.Tag = "10"
        Me.txtKesu1_10.Text = "1.1"
        Me.txtKesu1_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(232, 159)
        Me.Label394.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(12, 15)
        Me.Label394.TabIndex = 175
        Me.Label394.Text = ")"
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(183, 159)
        Me.Label395.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(12, 15)
        Me.Label395.TabIndex = 174
        Me.Label395.Text = "("
        '
        'txtKesu1_9
        '
        Me.txtKesu1_9.Enabled = False
        Me.txtKesu1_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_9.Location = New System.Drawing.Point(201, 154)
        Me.txtKesu1_9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_9.Name = "txtKesu1_9"
        Me.txtKesu1_9.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_9.TabIndex = 173
        Me.txtKesu1_9.Tag = "9"
        Me.txtKesu1_9.Text = "1.0"
        Me.txtKesu1_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.Location = New System.Drawing.Point(367, 106)
        Me.Label417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(12, 15)
        Me.Label417.TabIndex = 171
        Me.Label417.Text = ")"
        '
        'Label418
        '
        Me.Label418.AutoSize = True
        Me.Label418.Location = New System.Drawing.Point(317, 106)
        Me.Label418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(12, 15)
        Me.Label418.TabIndex = 170
        Me.Label418.Text = "("
        '
        'txtKesu1_5
        '
        Me.txtKesu1_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_5.Location = New System.Drawing.Point(336, 101)
        Me.txtKesu1_5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_5.Name = "txtKesu1_5"
        Me.txtKesu1_5.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_5.TabIndex = 5
        Me.txtKesu1_5.Tag = "5"
        Me.txtKesu1_5.Text = "1.0"
        Me.txtKesu1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_4
        '
        Me.txtKesu1_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_4.Location = New System.Drawing.Point(336, 76)
        Me.txtKesu1_4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_4.Name = "txtKesu1_4"
        Me.txtKesu1_4.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_4.TabIndex = 4
        Me.txtKesu1_4.Tag = "4"
        Me.txtKesu1_4.Text = "1.1"
        Me.txtKesu1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label445
        '
        Me.Label445.AutoSize = True
        Me.Label445.Location = New System.Drawing.Point(440, 106)
        Me.Label445.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(12, 15)
        Me.Label445.TabIndex = 163
        Me.Label445.Text = ")"
        '
        'Label446
        '
        Me.Label446.AutoSize = True
        Me.Label446.Location = New System.Drawing.Point(391, 106)
        Me.Label446.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(12, 15)
        Me.Label446.TabIndex = 162
        Me.Label446.Text = "("
        '
        'txtKesu1_7
        '
        Me.txtKesu1_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_7.Location = New System.Drawing.Point(409, 101)
        Me.txtKesu1_7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_7.Name = "txtKesu1_7"
        Me.txtKesu1_7.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_7.TabIndex = 7
        Me.txtKesu1_7.Tag = "7"
        Me.txtKesu1_7.Text = "0.5"
        Me.txtKesu1_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_6
        '
        Me.txtKesu1_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_6.Location = New System.Drawing.Point(409, 76)
        Me.txtKesu1_6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_6.Name = "txtKesu1_6"
        Me.txtKesu1_6.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_6.TabIndex = 6
        Me.txtKesu1_6.Tag = "6"
        Me.txtKesu1_6.Text = "0.8"
        Me.txtKesu1_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_17
        '
        Me.txtKesu1_17.Enabled = False
        Me.txtKesu1_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_17.Location = New System.Drawing.Point(409, 206)
        Me.txtKesu1_17.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_17.Name = "txtKesu1_17"
        Me.txtKesu1_17.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_17.TabIndex = 13
        Me.txtKesu1_17.Tag = "19"
        Me.txtKesu1_17.Text = "(-)"
        Me.txtKesu1_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_16
        '
        Me.txtKesu1_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_16.Location = New System.Drawing.Point(409, 181)
        Me.txtKesu1_16.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_16.Name = "txtKesu1_16"
        Me.txtKesu1_16.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_16.TabIndex = 12
        Me.txtKesu1_16.Tag = "18"
        Me.txtKesu1_16.Text = "1.0"
        Me.txtKesu1_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_19
        '
        Me.txtKesu1_19.Enabled = False
        Me.txtKesu1_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_19.Location = New System.Drawing.Point(479, 206)
        Me.txtKesu1_19.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_19.Name = "txtKesu1_19"
        Me.txtKesu1_19.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_19.TabIndex = 15
        Me.txtKesu1_19.Tag = "19"
        Me.txtKesu1_19.Text = "(-)"
        Me.txtKesu1_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_18
        '
        Me.txtKesu1_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_18.Location = New System.Drawing.Point(479, 181)
        Me.txtKesu1_18.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_18.Name = "txtKesu1_18"
        Me.txtKesu1_18.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_18.TabIndex = 14
        Me.txtKesu1_18.Tag = "18"
        Me.txtKesu1_18.Text = "1.0"
        Me.txtKesu1_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label426
        '
        Me.Label426.AutoSize = True
        Me.Label426.Location = New System.Drawing.Point(581, 421)
        Me.Label426.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(12, 15)
        Me.Label426.TabIndex = 153
        Me.Label426.Text = ")"
        '
        'Label427
        '
        Me.Label427.AutoSize = True
        Me.Label427.Location = New System.Drawing.Point(532, 421)
        Me.Label427.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(12, 15)
        Me.Label427.TabIndex = 152
        Me.Label427.Text = "("
        '
        'txtKesu1_27
        '
        Me.txtKesu1_27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_27.Location = New System.Drawing.Point(551, 416)
        Me.txtKesu1_27.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_27.Name = "txtKesu1_27"
        Me.txtKesu1_27.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_27.TabIndex = 29
        Me.txtKesu1_27.Tag = "25"
        Me.txtKesu1_27.Text = "0.5"
        Me.txtKesu1_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_26
        '
        Me.txtKesu1_26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_26.Location = New System.Drawing.Point(551, 391)
        Me.txtKesu1_26.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_26.Name = "txtKesu1_26"
        Me.txtKesu1_26.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_26.TabIndex = 28
        Me.txtKesu1_26.Tag = "24"
        Me.txtKesu1_26.Text = "1.1"
        Me.txtKesu1_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label449
        '
        Me.Label449.AutoSize = True
        Me.Label449.Location = New System.Drawing.Point(645, 369)
        Me.Label449.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(12, 15)
        Me.Label449.TabIndex = 141
        Me.Label449.Text = ")"
        '
        'Label450
        '
        Me.Label450.AutoSize = True
        Me.Label450.Location = New System.Drawing.Point(596, 369)
        Me.Label450.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(12, 15)
        Me.Label450.TabIndex = 140
        Me.Label450.Text = "("
        '
        'txtKesu1_25
        '
        Me.txtKesu1_25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_25.Location = New System.Drawing.Point(615, 364)
        Me.txtKesu1_25.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_25.Name = "txtKesu1_25"
        Me.txtKesu1_25.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_25.TabIndex = 27
        Me.txtKesu1_25.Tag = "25"
        Me.txtKesu1_25.Text = "0.5"
        Me.txtKesu1_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_24
        '
        Me.txtKesu1_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_24.Location = New System.Drawing.Point(615, 339)
        Me.txtKesu1_24.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_24.Name = "txtKesu1_24"
        Me.txtKesu1_24.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_24.TabIndex = 26
        Me.txtKesu1_24.Tag = "24"
        Me.txtKesu1_24.Text = "1.1"
        Me.txtKesu1_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label411
        '
        Me.Label411.AutoSize = True
        Me.Label411.Location = New System.Drawing.Point(645, 316)
        Me.Label411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(12, 15)
        Me.Label411.TabIndex = 133
        Me.Label411.Text = ")"
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.Location = New System.Drawing.Point(596, 316)
        Me.Label412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(12, 15)
        Me.Label412.TabIndex = 132
        Me.Label412.Text = "("
        '
        'txtKesu1_23
        '
        Me.txtKesu1_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_23.Location = New System.Drawing.Point(615, 311)
        Me.txtKesu1_23.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_23.Name = "txtKesu1_23"
        Me.txtKesu1_23.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_23.TabIndex = 25
        Me.txtKesu1_23.Tag = "25"
        Me.txtKesu1_23.Text = "0.5"
        Me.txtKesu1_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_22
        '
        Me.txtKesu1_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_22.Location = New System.Drawing.Point(615, 286)
        Me.txtKesu1_22.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_22.Name = "txtKesu1_22"
        Me.txtKesu1_22.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_22.TabIndex = 24
        Me.txtKesu1_22.Tag = "24"
        Me.txtKesu1_22.Text = "1.1"
        Me.txtKesu1_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_33
        '
        Me.txtKesu1_33.Enabled = False
        Me.txtKesu1_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_33.Location = New System.Drawing.Point(679, 259)
        Me.txtKesu1_33.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_33.Name = "txtKesu1_33"
        Me.txtKesu1_33.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_33.TabIndex = 21
        Me.txtKesu1_33.Tag = "31"
        Me.txtKesu1_33.Text = "(-)"
        Me.txtKesu1_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_32
        '
        Me.txtKesu1_32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_32.Location = New System.Drawing.Point(679, 234)
        Me.txtKesu1_32.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_32.Name = "txtKesu1_32"
        Me.txtKesu1_32.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_32.TabIndex = 20
        Me.txtKesu1_32.Tag = "30"
        Me.txtKesu1_32.Text = "1.0"
        Me.txtKesu1_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_31
        '
        Me.txtKesu1_31.Enabled = False
        Me.txtKesu1_31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_31.Location = New System.Drawing.Point(265, 259)
        Me.txtKesu1_31.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_31.Name = "txtKesu1_31"
        Me.txtKesu1_31.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_31.TabIndex = 19
        Me.txtKesu1_31.Tag = "31"
        Me.txtKesu1_31.Text = "(-)"
        Me.txtKesu1_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_30
        '
        Me.txtKesu1_30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_30.Location = New System.Drawing.Point(265, 234)
        Me.txtKesu1_30.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_30.Name = "txtKesu1_30"
        Me.txtKesu1_30.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_30.TabIndex = 18
        Me.txtKesu1_30.Tag = "30"
        Me.txtKesu1_30.Text = "1.0"
        Me.txtKesu1_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_29
        '
        Me.txtKesu1_29.Enabled = False
        Me.txtKesu1_29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_29.Location = New System.Drawing.Point(201, 259)
        Me.txtKesu1_29.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_29.Name = "txtKesu1_29"
        Me.txtKesu1_29.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_29.TabIndex = 17
        Me.txtKesu1_29.Tag = "29"
        Me.txtKesu1_29.Text = "(-)"
        Me.txtKesu1_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_28
        '
        Me.txtKesu1_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_28.Location = New System.Drawing.Point(201, 234)
        Me.txtKesu1_28.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_28.Name = "txtKesu1_28"
        Me.txtKesu1_28.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_28.TabIndex = 16
        Me.txtKesu1_28.Tag = "28"
        Me.txtKesu1_28.Text = "1.0"
        Me.txtKesu1_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblYoko1_7
        '
        Me.lblYoko1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko1_7.Location = New System.Drawing.Point(53, 441)
        Me.lblYoko1_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko1_7.Name = "lblYoko1_7"
        Me.lblYoko1_7.Size = New System.Drawing.Size(670, 12)
        Me.lblYoko1_7.TabIndex = 123
        Me.lblYoko1_7.Text = "横線"
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(167, 106)
        Me.Label368.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(12, 15)
        Me.Label368.TabIndex = 122
        Me.Label368.Text = ")"
        '
        'lblTate1_1
        '
        Me.lblTate1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate1_1.Location = New System.Drawing.Point(117, 74)
        Me.lblTate1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate1_1.Name = "lblTate1_1"
        Me.lblTate1_1.Size = New System.Drawing.Size(21, 368)
        Me.lblTate1_1.TabIndex = 106
        Me.lblTate1_1.Text = "縦線"
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(117, 106)
        Me.Label369.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(12, 15)
        Me.Label369.TabIndex = 121
        Me.Label369.Text = "("
        '
        'txtKesu1_3
        '
        Me.txtKesu1_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_3.Location = New System.Drawing.Point(136, 101)
        Me.txtKesu1_3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_3.Name = "txtKesu1_3"
        Me.txtKesu1_3.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_3.TabIndex = 3
        Me.txtKesu1_3.Tag = "3"
        Me.txtKesu1_3.Text = "1.0"
        Me.txtKesu1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu1_2
        '
        Me.txtKesu1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu1_2.Location = New System.Drawing.Point(136, 76)
        Me.txtKesu1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu1_2.Name = "txtKesu1_2"
        Me.txtKesu1_2.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu1_2.TabIndex = 2
        Me.txtKesu1_2.Tag = "2"
        Me.txtKesu1_2.Text = "1.1"
        Me.txtKesu1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(104, 106)
        Me.Label337.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
