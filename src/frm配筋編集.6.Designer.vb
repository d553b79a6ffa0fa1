Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'Panel98
        '
        Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel98.Controls.Add(Label201)
        Panel98.Location = New System.Drawing.Point(8, 4)
        Panel98.Margin = New System.Windows.Forms.Padding(4)
        Panel98.Name = "Panel98"
        Panel98.Size = New System.Drawing.Size(463, 24)
        Panel98.TabIndex = 445
        '
        'Label201
        '
        Label201.AutoSize = True
        Label201.Location = New System.Drawing.Point(164, 4)
        Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(134, 15)
        Label201.TabIndex = 13
        Label201.Text = "終局－曲げ(地震時)"
        '
        'Lbl限界Fu_Mudj
        '
        Lbl限界Fu_Mudj.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Mudj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Mudj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Mudj.Location = New System.Drawing.Point(316, 60)
        Lbl限界Fu_Mudj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Mudj.Name = "Lbl限界Fu_Mudj"
        Lbl限界Fu_Mudj.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Mudj.TabIndex = 395
        Lbl限界Fu_Mudj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel99
        '
        Panel99.BackColor = System.Drawing.Color.Ivory
        Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel99.Controls.Add(Label203)
        Panel99.Controls.Add(Label204)
        Panel99.Location = New System.Drawing.Point(393, 27)
        Panel99.Margin = New System.Windows.Forms.Padding(4)
        Panel99.Name = "Panel99"
        Panel99.Size = New System.Drawing.Size(78, 34)
        Panel99.TabIndex = 444
        '
        'Label203
        '
        Label203.AutoSize = True
        Label203.Location = New System.Drawing.Point(19, 16)
        Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(33, 15)
        Label203.TabIndex = 439
        Label203.Text = "Mud"
        '
        'Label204
        '
        Label204.AutoSize = True
        Label204.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label204.Location = New System.Drawing.Point(12, 1)
        Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(35, 12)
        Label204.TabIndex = 13
        Label204.Text = "γiMd"
        '
        'Lbl限界Fu_Asj
        '
        Lbl限界Fu_Asj.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Asj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Asj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Asj.Location = New System.Drawing.Point(239, 60)
        Lbl限界Fu_Asj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Asj.Name = "Lbl限界Fu_Asj"
        Lbl限界Fu_Asj.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Asj.TabIndex = 393
        Lbl限界Fu_Asj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_GiMd_Mudj
        '
        Lbl限界Fu_GiMd_Mudj.BackColor = System.Drawing.Color.White
        Lbl限界Fu_GiMd_Mudj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_GiMd_Mudj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_GiMd_Mudj.Location = New System.Drawing.Point(393, 60)
        Lbl限界Fu_GiMd_Mudj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_GiMd_Mudj.Name = "Lbl限界Fu_GiMd_Mudj"
        Lbl限界Fu_GiMd_Mudj.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_GiMd_Mudj.TabIndex = 443
        Lbl限界Fu_GiMd_Mudj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Asnj
        '
        Lbl限界Fu_Asnj.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Asnj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Asnj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Asnj.Location = New System.Drawing.Point(162, 60)
        Lbl限界Fu_Asnj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Asnj.Name = "Lbl限界Fu_Asnj"
        Lbl限界Fu_Asnj.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Asnj.TabIndex = 391
        Lbl限界Fu_Asnj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel100
        '
        Panel100.BackColor = System.Drawing.Color.Ivory
        Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel100.Controls.Add(Label208)
        Panel100.Controls.Add(Label209)
        Panel100.Location = New System.Drawing.Point(239, 27)
        Panel100.Margin = New System.Windows.Forms.Padding(4)
        Panel100.Name = "Panel100"
        Panel100.Size = New System.Drawing.Size(78, 34)
        Panel100.TabIndex = 442
        '
        'Label208
        '
        Label208.AutoSize = True
        Label208.Location = New System.Drawing.Point(13, 16)
        Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(44, 15)
        Label208.TabIndex = 439
        Label208.Text = "(cm2)"
        '
        'Label209
        '
        Label209.AutoSize = True
        Label209.Location = New System.Drawing.Point(24, 1)
        Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(23, 15)
        Label209.TabIndex = 13
        Label209.Text = "As"
        '
        'Lbl限界Fu_dj
        '
        Lbl限界Fu_dj.BackColor = System.Drawing.Color.White
        Lbl限界Fu_dj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_dj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_dj.Location = New System.Drawing.Point(85, 60)
        Lbl限界Fu_dj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_dj.Name = "Lbl限界Fu_dj"
        Lbl限界Fu_dj.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_dj.TabIndex = 389
        Lbl限界Fu_dj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel101
        '
        Panel101.BackColor = System.Drawing.Color.Ivory
        Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel101.Controls.Add(Label211)
        Panel101.Controls.Add(Label212)
        Panel101.Location = New System.Drawing.Point(316, 27)
        Panel101.Margin = New System.Windows.Forms.Padding(4)
        Panel101.Name = "Panel101"
        Panel101.Size = New System.Drawing.Size(78, 34)
        Panel101.TabIndex = 441
        '
        'Label211
        '
        Label211.AutoSize = True
        Label211.Location = New System.Drawing.Point(13, 16)
        Label211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(52, 15)
        Label211.TabIndex = 439
        Label211.Text = "(kN･m)"
        '
        'Label212
        '
        Label212.AutoSize = True
        Label212.Location = New System.Drawing.Point(20, 1)
        Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(33, 15)
        Label212.TabIndex = 13
        Label212.Text = "Mud"
        '
        'Lbl限界Fu_Mdj
        '
        Lbl限界Fu_Mdj.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Mdj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Mdj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Mdj.Location = New System.Drawing.Point(8, 60)
        Lbl限界Fu_Mdj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Mdj.Name = "Lbl限界Fu_Mdj"
        Lbl限界Fu_Mdj.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Mdj.TabIndex = 376
        Lbl限界Fu_Mdj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel102
        '
        Panel102.BackColor = System.Drawing.Color.Ivory
        Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel102.Controls.Add(Label214)
        Panel102.Controls.Add(Label215)
        Panel102.Location = New System.Drawing.Point(162, 27)
        Panel102.Margin = New System.Windows.Forms.Padding(4)
        Panel102.Name = "Panel102"
        Panel102.Size = New System.Drawing.Size(78, 34)
        Panel102.TabIndex = 440
        '
        'Label214
        '
        Label214.AutoSize = True
        Label214.Location = New System.Drawing.Point(13, 16)
        Label214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(44, 15)
        Label214.TabIndex = 439
        Label214.Text = "(cm2)"
        '
        'Label215
        '
        Label215.AutoSize = True
        Label215.Location = New System.Drawing.Point(20, 1)
        Label215.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(31, 15)
        Label215.TabIndex = 13
        Label215.Text = "Asn"
        '
        'Panel103
        '
        Panel103.BackColor = System.Drawing.Color.Ivory
        Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel103.Controls.Add(Label216)
        Panel103.Controls.Add(Label217)
        Panel103.Location = New System.Drawing.Point(8, 27)
        Panel103.Margin = New System.Windows.Forms.Padding(4)
        Panel103.Name = "Panel103"
        Panel103.Size = New System.Drawing.Size(78, 34)
        Panel103.TabIndex = 377
        '
        'Label216
        '
        Label216.AutoSize = True
        Label216.Location = New System.Drawing.Point(13, 16)
        Label216.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(52, 15)
        Label216.TabIndex = 439
        Label216.Text = "(kN･m)"
        '
        'Label217
        '
        Label217.AutoSize = True
        Label217.Location = New System.Drawing.Point(24, 1)
        Label217.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(25, 15)
        Label217.TabIndex = 13
        Label217.Text = "Md"
        '
        'Panel104
        '
        Panel104.BackColor = System.Drawing.Color.Ivory
        Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel104.Controls.Add(Label218)
        Panel104.Controls.Add(Label219)
        Panel104.Location = New System.Drawing.Point(85, 27)
        Panel104.Margin = New System.Windows.Forms.Padding(4)
        Panel104.Name = "Panel104"
        Panel104.Size = New System.Drawing.Size(78, 34)
        Panel104.TabIndex = 439
        '
        'Label218
        '
        Label218.AutoSize = True
        Label218.Location = New System.Drawing.Point(16, 16)
        Label218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(36, 15)
        Label218.TabIndex = 439
        Label218.Text = "(cm)"
        '
        'Label219
        '
        Label219.AutoSize = True
        Label219.Location = New System.Drawing.Point(27, 1)
        Label219.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(14, 15)
        Label219.TabIndex = 13
        Label219.Text = "d"
        '
        'Panel105
        '
        Panel105.Controls.Add(Panel106)
        Panel105.Controls.Add(Lbl限界Fu_GiZc)
        Panel105.Controls.Add(Lbl限界Fu_04fck)
        Panel105.Controls.Add(Lbl限界Fu_Ms圧縮)
        Panel105.Controls.Add(Panel107)
        Panel105.Controls.Add(Panel108)
        Panel105.Controls.Add(Panel109)
        Panel105.Location = New System.Drawing.Point(501, 356)
        Panel105.Margin = New System.Windows.Forms.Padding(4)
        Panel105.Name = "Panel105"
        Panel105.Size = New System.Drawing.Size(252, 91)
        Panel105.TabIndex = 449
        '
        'Panel106
        '
        Panel106.BackColor = System.Drawing.SystemColors.Info
        Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel106.Controls.Add(Label220)
        Panel106.Location = New System.Drawing.Point(8, 4)
        Panel106.Margin = New System.Windows.Forms.Padding(4)
        Panel106.Name = "Panel106"
        Panel106.Size = New System.Drawing.Size(232, 24)
        Panel106.TabIndex = 445
        '
        'Label220
        '
        Label220.AutoSize = True
        Label220.Location = New System.Drawing.Point(20, 4)
        Label220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(112, 15)
        Label220.TabIndex = 13
        Label220.Text = "使用－圧縮応力"
        '
        'Lbl限界Fu_GiZc
        '
        Lbl限界Fu_GiZc.BackColor = System.Drawing.Color.White
        Lbl限界Fu_GiZc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_GiZc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_GiZc.Location = New System.Drawing.Point(162, 60)
        Lbl限界Fu_GiZc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_GiZc.Name = "Lbl限界Fu_GiZc"
        Lbl限界Fu_GiZc.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_GiZc.TabIndex = 391
        Lbl限界Fu_GiZc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_04fck
        '
        Lbl限界Fu_04fck.BackColor = System.Drawing.Color.White
        Lbl限界Fu_04fck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_04fck.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_04fck.Location = New System.Drawing.Point(85, 60)
        Lbl限界Fu_04fck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_04fck.Name = "Lbl限界Fu_04fck"
        Lbl限界Fu_04fck.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_04fck.TabIndex = 389
        Lbl限界Fu_04fck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Ms圧縮
        '
        Lbl限界Fu_Ms圧縮.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Ms圧縮.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Ms圧縮.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Ms圧縮.Location = New System.Drawing.Point(8, 60)
        Lbl限界Fu_Ms圧縮.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Ms圧縮.Name = "Lbl限界Fu_Ms圧縮"
        Lbl限界Fu_Ms圧縮.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Ms圧縮.TabIndex = 376
        Lbl限界Fu_Ms圧縮.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel107
        '
        Panel107.BackColor = System.Drawing.Color.Ivory
        Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel107.Controls.Add(Label224)
        Panel107.Controls.Add(Label225)
        Panel107.Location = New System.Drawing.Point(162, 27)
        Panel107.Margin = New System.Windows.Forms.Padding(4)
        Panel107.Name = "Panel107"
        Panel107.Size = New System.Drawing.Size(78, 34)
        Panel107.TabIndex = 440
        '
        'Label224
        '
        Label224.AutoSize = True
        Label224.Location = New System.Drawing.Point(5, 16)
        Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(65, 15)
        Label224.TabIndex = 439
        Label224.Text = "(N/mm2)"
        '
        'Label225
        '
        Label225.AutoSize = True
        Label225.Location = New System.Drawing.Point(12, 1)
        Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(48, 15)
        Label225.TabIndex = 13
        Label225.Text = "γiσc"
        '
        'Panel108
        '
        Panel108.BackColor = System.Drawing.Color.Ivory
        Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel108.Controls.Add(Label226)
        Panel108.Controls.Add(Label227)
        Panel108.Location = New System.Drawing.Point(8, 27)
        Panel108.Margin = New System.Windows.Forms.Padding(4)
        Panel108.Name = "Panel108"
        Panel108.Size = New System.Drawing.Size(78, 34)
        Panel108.TabIndex = 377
        '
        'Label226
        '
        Label226.AutoSize = True
        Label226.Location = New System.Drawing.Point(13, 16)
        Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(52, 15)
        Label226.TabIndex = 439
        Label226.Text = "(kN･m)"
        '
        'Label227
        '
        Label227.AutoSize = True
        Label227.Location = New System.Drawing.Point(24, 1)
        Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(25, 15)
        Label227.TabIndex = 13
        Label227.Text = "Ms"
        '
        'Panel109
        '
        Panel109.BackColor = System.Drawing.Color.Ivory
        Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel109.Controls.Add(Label228)
        Panel109.Controls.Add(Label229)
        Panel109.Location = New System.Drawing.Point(85, 27)
        Panel109.Margin = New System.Windows.Forms.Padding(4)
        Panel109.Name = "Panel109"
        Panel109.Size = New System.Drawing.Size(78, 34)
        Panel109.TabIndex = 439
        '
        'Label228
        '
        Label228.AutoSize = True
        Label228.Location = New System.Drawing.Point(8, 16)
        Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(65, 15)
        Label228.TabIndex = 439
        Label228.Text = "(N/mm2)"
        '
        'Label229
        '
        Label229.AutoSize = True
        Label229.Location = New System.Drawing.Point(12, 1)
        Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(49, 15)
        Label229.TabIndex = 13
        Label229.Text = "0.4f'ck"
        '
        'Panel110
        '
        Panel110.Controls.Add(Panel111)
        Panel110.Controls.Add(Lbl限界Fu_W)
        Panel110.Controls.Add(Panel112)
        Panel110.Controls.Add(Lbl限界Fu_Zse)
        Panel110.Controls.Add(Lbl限界Fu_Wlim)
        Panel110.Controls.Add(Lbl限界Fu_Ass)
        Panel110.Controls.Add(Panel113)
        Panel110.Controls.Add(Lbl限界Fu_ds)
        Panel110.Controls.Add(Panel114)
        Panel110.Controls.Add(Lbl限界Fu_Ms)
        Panel110.Controls.Add(Panel115)
        Panel110.Controls.Add(Panel116)
        Panel110.Controls.Add(Panel117)
        Panel110.Location = New System.Drawing.Point(9, 356)
        Panel110.Margin = New System.Windows.Forms.Padding(4)
        Panel110.Name = "Panel110"
        Panel110.Size = New System.Drawing.Size(484, 91)
        Panel110.TabIndex = 448
        '
        'Panel111
        '
        Panel111.BackColor = System.Drawing.SystemColors.Info
        Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel111.Controls.Add(Label230)
        Panel111.Location = New System.Drawing.Point(8, 4)
        Panel111.Margin = New System.Windows.Forms.Padding(4)
        Panel111.Name = "Panel111"
        Panel111.Size = New System.Drawing.Size(463, 24)
        Panel111.TabIndex = 445
        '
        'Label230
        '
        Label230.AutoSize = True
        Label230.Location = New System.Drawing.Point(164, 4)
        Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(104, 15)
        Label230.TabIndex = 13
        Label230.Text = "使用－ひび割れ"
        '
        'Lbl限界Fu_W
        '
        Lbl限界Fu_W.BackColor = System.Drawing.Color.White
        Lbl限界Fu_W.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_W.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_W.Location = New System.Drawing.Point(316, 60)
        Lbl限界Fu_W.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_W.Name = "Lbl限界Fu_W"
        Lbl限界Fu_W.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_W.TabIndex = 395
        Lbl限界Fu_W.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel112
        '
        Panel112.BackColor = System.Drawing.Color.Ivory
        Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel112.Controls.Add(Label232)
        Panel112.Controls.Add(Label233)
        Panel112.Location = New System.Drawing.Point(393, 27)
        Panel112.Margin = New System.Windows.Forms.Padding(4)
        Panel112.Name = "Panel112"
        Panel112.Size = New System.Drawing.Size(78, 34)
        Panel112.TabIndex = 444
        '
        'Label232
        '
        Label232.AutoSize = True
        Label232.Location = New System.Drawing.Point(19, 16)
        Label232.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(36, 15)
        Label232.TabIndex = 439
        Label232.Text = "(cm)"
        '
        'Label233
        '
        Label233.AutoSize = True
        Label233.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label233.Location = New System.Drawing.Point(12, 1)
        Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(29, 12)
        Label233.TabIndex = 13
        Label233.Text = "Wlim"
        '
        'Lbl限界Fu_Zse
        '
        Lbl限界Fu_Zse.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Zse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Zse.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Zse.Location = New System.Drawing.Point(239, 60)
        Lbl限界Fu_Zse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Zse.Name = "Lbl限界Fu_Zse"
        Lbl限界Fu_Zse.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Zse.TabIndex = 393
        Lbl限界Fu_Zse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Wlim
        '
        Lbl限界Fu_Wlim.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Wlim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Wlim.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Wlim.Location = New System.Drawing.Point(393, 60)
        Lbl限界Fu_Wlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Wlim.Name = "Lbl限界Fu_Wlim"
        Lbl限界Fu_Wlim.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Wlim.TabIndex = 443
        Lbl限界Fu_Wlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Ass
        '
        Lbl限界Fu_Ass.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Ass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Ass.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Ass.Location = New System.Drawing.Point(162, 60)
        Lbl限界Fu_Ass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Ass.Name = "Lbl限界Fu_Ass"
        Lbl限界Fu_Ass.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Ass.TabIndex = 391
        Lbl限界Fu_Ass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel113
        '
        Panel113.BackColor = System.Drawing.Color.Ivory
        Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel113.Controls.Add(Label237)
        Panel113.Controls.Add(Label238)
        Panel113.Location = New System.Drawing.Point(239, 27)
        Panel113.Margin = New System.Windows.Forms.Padding(4)
        Panel113.Name = "Panel113"
        Panel113.Size = New System.Drawing.Size(78, 34)
        Panel113.TabIndex = 442
        '
        'Label237
        '
        Label237.AutoSize = True
        Label237.Location = New System.Drawing.Point(7, 16)
        Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(65, 15)
        Label237.TabIndex = 439
        Label237.Text = "(N/mm2)"
        '
        'Label238
        '
        Label238.AutoSize = True
        Label238.Location = New System.Drawing.Point(15, 1)
        Label238.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(37, 15)
        Label238.TabIndex = 13
        Label238.Text = "σse"
        '
        'Lbl限界Fu_ds
        '
        Lbl限界Fu_ds.BackColor = System.Drawing.Color.White
        Lbl限界Fu_ds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_ds.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_ds.Location = New System.Drawing.Point(85, 60)
        Lbl限界Fu_ds.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_ds.Name = "Lbl限界Fu_ds"
        Lbl限界Fu_ds.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_ds.TabIndex = 389
        Lbl限界Fu_ds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel114
        '
        Panel114.BackColor = System.Drawing.Color.Ivory
        Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel114.Controls.Add(Label240)
        Panel114.Controls.Add(Label241)
        Panel114.Location = New System.Drawing.Point(316, 27)
        Panel114.Margin = New System.Windows.Forms.Padding(4)
        Panel114.Name = "Panel114"
        Panel114.Size = New System.Drawing.Size(78, 34)
        Panel114.TabIndex = 441
        '
        'Label240
        '
        Label240.AutoSize = True
        Label240.Location = New System.Drawing.Point(19, 16)
        Label240.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(36, 15)
        Label240.TabIndex = 439
        Label240.Text = "(cm)"
        '
        'Label241
        '
        Label241.AutoSize = True
        Label241.Location = New System.Drawing.Point(27, 1)
        Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label241.Name = "Label241"
        Label241.Size = New System.Drawing.Size(18, 15)
        Label241.TabIndex = 13
        Label241.Text = "W"
        '
        'Lbl限界Fu_Ms
        '
        Lbl限界Fu_Ms.BackColor = System.Drawing.Color.White
        Lbl限界Fu_Ms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Lbl限界Fu_Ms.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Lbl限界Fu_Ms.Location = New System.Drawing.Point(8, 60)
        Lbl限界Fu_Ms.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl限界Fu_Ms.Name = "Lbl限界Fu_Ms"
        Lbl限界Fu_Ms.Size = New System.Drawing.Size(78, 24)
        Lbl限界Fu_Ms.TabIndex = 376
        Lbl限界Fu_Ms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel115
        '
        Panel115.BackColor = System.Drawing.Color.Ivory
        Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel115.Controls.Add(Label243)
        Panel115.Controls.Add(Label244)
        Panel115.Location = New System.Drawing.Point(162, 27)
        Panel115.Margin = New System.Windows.Forms.Padding(4)
        Panel115.Name = "Panel115"
        Panel115.Size = New System.Drawing.Size(78, 34)
        Panel115.TabIndex = 440
        '
        'Label243
        '
        Label243.AutoSize = True
        Label243.Location = New System.Drawing.Point(13, 16)
        Label243.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label243.Name = "Label243"
        Label243.Size = New System.Drawing.Size(44, 15)
        Label243.TabIndex = 439
        Label243.Text = "(cm2)"
        '
        'Label244
        '
        Label244.AutoSize = True
        Label244.Location = New System.Drawing.Point(20, 1)
        Label244.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label244.Name = "Label244"
        Label244.Size = New System.Drawing.Size(23, 15)
        Label244.TabIndex = 13
        Label244.Text = "As"
        '
        'Panel116
        '
        Panel116.BackColor = System.Drawing.Color.Ivory
        Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel116.Controls.Add(Label245)
        Panel116.Controls.Add(Label246)
        Panel116.Location = New System.Drawing.Point(8, 27)
        Panel116.Margin = New System.Windows.Forms.Padding(4)
        Panel116.Name = "Panel116"
        Panel116.Size = New System.Drawing.Size(78, 34)
        Panel116.TabIndex = 377
        '
        'Label245
        '
        Label245.AutoSize = True
        Label245.Location = New System.Drawing.Point(13, 16)
        Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label245.Name = "Label245"
        Label245.Size = New System.Drawing.Size(52, 15)
        Label245.TabIndex = 439
        Label245.Text = "(kN･m)"
        '
        'Label246
        '
        Label246.AutoSize = True
        Label246.Location = New System.Drawing.Point(24, 1)
        Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label246.Name = "Label246"
        Label246.Size = New System.Drawing.Size(25, 15)
        Label246.TabIndex = 13
        Label246.Text = "Ms"
        '
        'Panel117
        '
        Panel117.BackColor = System.Drawing.Color.Ivory
        Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel117.Controls.Add(Label247)
        Panel117.Controls.Add(Label248)
        Panel117.Location = New System.Drawing.Point(85, 27)
        Panel117.Margin = New System.Windows.Forms.Padding(4)
        Panel117.Name = "Panel117"
        Panel117.Size = New System.Drawing.Size(78, 34)
        Panel117.TabIndex = 439
        '
        'Label247
        '
        Label247.AutoSize = True
        Label247.Location = New System.Drawing.Point(16, 16)
        Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label247.Name = "Label247"
        Label247.Size = New System.Drawing.Size(36, 15)
        Label247.TabIndex = 439
        Label247.Text = "(cm)"
        '
        'Label248
        '
        Label248.AutoSize = True
        Label248.Location = New System.Drawing.Point(27, 1)
        Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label248.Name = "Label248"
        Label248.Size = New System.Drawing.Size(14, 15)
        Label248.TabIndex = 13
        Label248.Text = "d"
        '
        'PanelPwPb
        '
        PanelPwPb.Controls.Add(Label304)
        PanelPwPb.Controls.Add(LblPb75)
        PanelPwPb.Controls.Add(LblPw)
        PanelPwPb.Controls.Add(Panel137)
        PanelPwPb.Controls.Add(PanelPb75)
        PanelPwPb.Location = New System.Drawing.Point(631, 358)
        PanelPwPb.Margin = New System.Windows.Forms.Padding(4)
        PanelPwPb.Name = "PanelPwPb"
        PanelPwPb.Size = New System.Drawing.Size(177, 91)
        PanelPwPb.TabIndex = 457
        '
        'Label304
        '
        Label304.AutoSize = True
        Label304.Location = New System.Drawing.Point(9, 9)
        Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label304.Name = "Label304"
        Label304.Size = New System.Drawing.Size(112, 15)
        Label304.TabIndex = 457
        Label304.Text = "※許容限界共通"
        Label304.Visible = False
        '
        'LblPb75
        '
        LblPb75.BackColor = System.Drawing.Color.White
        LblPb75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblPb75.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        LblPb75.Location = New System.Drawing.Point(85, 61)
        LblPb75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        LblPb75.Name = "LblPb75"
        LblPb75.Size = New System.Drawing.Size(78, 24)
        LblPb75.TabIndex = 389
        LblPb75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPw
        '
        LblPw.BackColor = System.Drawing.Color.White
        LblPw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LblPw.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        LblPw.Location = New System.Drawing.Point(8, 61)
        LblPw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        LblPw.Name = "LblPw"
        LblPw.Size = New System.Drawing.Size(78, 24)
        LblPw.TabIndex = 376
        LblPw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel137
        '
        Panel137.BackColor = System.Drawing.SystemColors.Info
        Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel137.Controls.Add(Label307)
        Panel137.Location = New System.Drawing.Point(8, 28)
        Panel137.Margin = New System.Windows.Forms.Padding(4)
        Panel137.Name = "Panel137"
        Panel137.Size = New System.Drawing.Size(78, 34)
        Panel137.TabIndex = 377
        '
        'Label307
        '
        Label307.AutoSize = True
        Label307.Location = New System.Drawing.Point(24, 1)
        Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label307.Name = "Label307"
        Label307.Size = New System.Drawing.Size(26, 15)
        Label307.TabIndex = 13
        Label307.Text = "Pw"
        '
        'PanelPb75
        '
        PanelPb75.BackColor = System.Drawing.SystemColors.Info
        PanelPb75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelPb75.Controls.Add(Label309)
        PanelPb75.Location = New System.Drawing.Point(85, 28)
        PanelPb75.Margin = New System.Windows.Forms.Padding(4)
        PanelPb75.Name = "PanelPb75"
        PanelPb75.Size = New System.Drawing.Size(78, 34)
        PanelPb75.TabIndex = 439
        '
        'Label309
        '
        Label309.AutoSize = True
        Label309.Location = New System.Drawing.Point(12, 1)
        Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label309.Name = "Label309"
        Label309.Size = New System.Drawing.Size(58, 15)
        Label309.TabIndex = 13
        Label309.Text = "Pb*0.75"
        '
        'Lbl注意事項2
        '
        Lbl注意事項2.AutoSize = True
        Lbl注意事項2.ForeColor = System.Drawing.Color.Blue
        Lbl注意事項2.Location = New System.Drawing.Point(10, 57)
        Lbl注意事項2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl注意事項2.Name = "Lbl注意事項2"
        Lbl注意事項2.Size = New System.Drawing.Size(303, 15)
        Lbl注意事項2.TabIndex = 458
        Lbl注意事項2.Text = "斜線太字－倍ピッチ配筋、「*」－使用性より決定"
        '
        'Lbl注意事項1
        '
        Lbl注意事項1.AutoSize = True
        Lbl注意事項1.ForeColor = System.Drawing.Color.Blue
        Lbl注意事項1.Location = New System.Drawing.Point(10, 76)
        Lbl注意事項1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Lbl注意事項1.Name = "Lbl注意事項1"
        Lbl注意事項1.Size = New System.Drawing.Size(198, 15)
        Lbl注意事項1.TabIndex = 459
        Lbl注意事項1.Text = "Ⅰ'、Ⅲ'隅角部モーメント修正後"
        '
        'ButtonCancel
        '
        ButtonCancel.Location = New System.Drawing.Point(907, 686)
        ButtonCancel.Margin = New System.Windows.Forms.Padding(4)
        ButtonCancel.Name = "ButtonCancel"
        ButtonCancel.Size = New System.Drawing.Size(88, 30)
        ButtonCancel.TabIndex = 623
        ButtonCancel.Text = "キャンセル"
        ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        ButtonOK.Location = New System.Drawing.Point(810, 686)
        ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        ButtonOK.Name = "ButtonOK"
        ButtonOK.Size = New System.Drawing.Size(88, 30)
        ButtonOK.TabIndex = 622
        ButtonOK.Text = "OK"
        ButtonOK.UseVisualStyleBackColor = True
        '
        'Panel135
        '
        Panel135.BackColor = System.Drawing.SystemColors.Info
        Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel135.Controls.Add(Label305)
        Panel135.Location = New System.Drawing.Point(243, 22)
        Panel135.Margin = New System.Windows.Forms.Padding(4)
        Panel135.Name = "Panel135"
        Panel135.Size = New System.Drawing.Size(115, 24)
        Panel135.TabIndex = 327
        '
        'Label305
        '
        Label305.AutoSize = True
        Label305.Location = New System.Drawing.Point(8, 4)
        Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label305.Name = "Label305"
        Label305.Size = New System.Drawing.Size(92, 15)
        Label305.TabIndex = 13
        Label305.Text = "せん断補強筋"
        '
        'GroupBox編集領域Fu
        '
        GroupBox編集領域Fu.Controls.Add(Panel10)
        GroupBox編集領域Fu.Controls.Add(Panel135)
        GroupBox編集領域Fu.Controls.Add(Panel13)
        GroupBox編集領域Fu.Controls.Add(LbLF3)
        GroupBox編集領域Fu.Controls.Add(Panel9)
        GroupBox編集領域Fu.Controls.Add(LblF2)
        GroupBox編集領域Fu.Controls.Add(LblF1)
        GroupBox編集領域Fu.Controls.Add(Panel11)
        GroupBox編集領域Fu.Controls.Add(Panel12)
        GroupBox編集領域Fu.Controls.Add(LblF0)
        GroupBox編集領域Fu.Controls.Add(Btn補強筋海側)
        GroupBox編集領域Fu.Controls.Add(Btn補強筋陸側)
        GroupBox編集領域Fu.Location = New System.Drawing.Point(261, 108)
        GroupBox編集領域Fu.Margin = New System.Windows.Forms.Padding(4)
        GroupBox編集領域Fu.Name = "GroupBox編集領域Fu"
        GroupBox編集領域Fu.Padding = New System.Windows.Forms.Padding(4)
        GroupBox編集領域Fu.Size = New System.Drawing.Size(372, 106)
        GroupBox編集領域Fu.TabIndex = 624
        GroupBox編集領域Fu.TabStop = False
        GroupBox編集領域Fu.Text = "編集領域フーチング"
        '
        'Btn補強筋海側
        '
        Btn補強筋海側.Location = New System.Drawing.Point(243, 45)
        Btn補強筋海側.Margin = New System.Windows.Forms.Padding(4)
        Btn補強筋海側.Name = "Btn補強筋海側"
        Btn補強筋海側.Size = New System.Drawing.Size(116, 25)
        Btn補強筋海側.TabIndex = 628
        Btn補強筋海側.Tag = "1"
        Btn補強筋海側.Text = "補強筋の設定"
        Btn補強筋海側.UseVisualStyleBackColor = True
        '
        'Btn補強筋陸側
        '
        Btn補強筋陸側.Location = New System.Drawing.Point(243, 68)
        Btn補強筋陸側.Margin = New System.Windows.Forms.Padding(4)
        Btn補強筋陸側.Name = "Btn補強筋陸側"
        Btn補強筋陸側.Size = New System.Drawing.Size(116, 25)
        Btn補強筋陸側.TabIndex = 629
        Btn補強筋陸側.Tag = "2"
        Btn補強筋陸側.Text = "補強筋の設定"
        Btn補強筋陸側.UseVisualStyleBackColor = True
        '
        'GroupBox編集領域No
        '
        GroupBox編集領域No.Controls.Add(PanelT0)
        GroupBox編集領域No.Controls.Add(PanelTKado)
        GroupBox編集領域No.Controls.Add(LblAll)
        GroupBox編集領域No.Controls.Add(lblT24)
        GroupBox編集領域No.Controls.Add(PanelNo5)
        GroupBox編集領域No.Controls.Add(lblT34)
        GroupBox編集領域No.Controls.Add(LblUp40)
        GroupBox編集領域No.Controls.Add(lblT14)
        GroupBox編集領域No.Controls.Add(PanelNo0)
        GroupBox編集領域No.Controls.Add(lblT44)
        GroupBox編集領域No.Controls.Add(LblUp30)
        GroupBox編集領域No.Controls.Add(lblT4)
        GroupBox編集領域No.Controls.Add(PanelNo1)
        GroupBox編集領域No.Controls.Add(lblT3)
        GroupBox編集領域No.Controls.Add(LblUp20)
        GroupBox編集領域No.Controls.Add(lblT45)
        GroupBox編集領域No.Controls.Add(PanelNo4)
        GroupBox編集領域No.Controls.Add(lblT13)
        GroupBox編集領域No.Controls.Add(LblUp10)
        GroupBox編集領域No.Controls.Add(lblT35)
        GroupBox編集領域No.Controls.Add(PanelNo3)
        GroupBox編集領域No.Controls.Add(lblT23)
        GroupBox編集領域No.Controls.Add(LblUp0)
        GroupBox編集領域No.Controls.Add(lblT25)
        GroupBox編集領域No.Controls.Add(PanelNo2)
        GroupBox編集領域No.Controls.Add(lblT33)
        GroupBox編集領域No.Controls.Add(LblLeft0)
        GroupBox編集領域No.Controls.Add(lblT15)
        GroupBox編集領域No.Controls.Add(PanelNo8)
        GroupBox編集領域No.Controls.Add(lblT43)
        GroupBox編集領域No.Controls.Add(LblLeft1)
        GroupBox編集領域No.Controls.Add(lblT5)
        GroupBox編集領域No.Controls.Add(Panel70)
        GroupBox編集領域No.Controls.Add(lblT2)
        GroupBox編集領域No.Controls.Add(LblLeft2)
        GroupBox編集領域No.Controls.Add(lblT46)
        GroupBox編集領域No.Controls.Add(PanelNo6)
        GroupBox編集領域No.Controls.Add(lblT12)
        GroupBox編集領域No.Controls.Add(LblLeft3)
        GroupBox編集領域No.Controls.Add(lblT36)
        GroupBox編集領域No.Controls.Add(PanelNo7)
        GroupBox編集領域No.Controls.Add(lblT22)
        GroupBox編集領域No.Controls.Add(LblLeft4)
        GroupBox編集領域No.Controls.Add(lblT26)
        GroupBox編集領域No.Controls.Add(lblT32)
        GroupBox編集領域No.Controls.Add(LblLeft5)
        GroupBox編集領域No.Controls.Add(lblT16)
        GroupBox編集領域No.Controls.Add(lblT8)
        GroupBox編集領域No.Controls.Add(lblT42)
        GroupBox編集領域No.Controls.Add(LblLeft6)
        GroupBox編集領域No.Controls.Add(lblT6)
        GroupBox編集領域No.Controls.Add(PanelT1)
        GroupBox編集領域No.Controls.Add(lblT1)
        GroupBox編集領域No.Controls.Add(LblLeft7)
        GroupBox編集領域No.Controls.Add(lblT47)
        GroupBox編集領域No.Controls.Add(lblT18)
        GroupBox編集領域No.Controls.Add(lblT11)
        GroupBox編集領域No.Controls.Add(LblLeft8)
        GroupBox編集領域No.Controls.Add(lblT37)
        GroupBox編集領域No.Controls.Add(PanelT2)
        GroupBox編集領域No.Controls.Add(lblT21)
        GroupBox編集領域No.Controls.Add(PanelT5)
        GroupBox編集領域No.Controls.Add(lblT27)
        GroupBox編集領域No.Controls.Add(lblT28)
        GroupBox編集領域No.Controls.Add(lblT31)
        GroupBox編集領域No.Controls.Add(lblT40)
        GroupBox編集領域No.Controls.Add(lblT17)
        GroupBox編集領域No.Controls.Add(PanelT3)
        GroupBox編集領域No.Controls.Add(lblT41)
        GroupBox編集領域No.Controls.Add(lblT30)
        GroupBox編集領域No.Controls.Add(lblT7)
        GroupBox編集領域No.Controls.Add(lblT38)
        GroupBox編集領域No.Controls.Add(lblT0)
        GroupBox編集領域No.Controls.Add(lblT20)
        GroupBox編集領域No.Controls.Add(lblT48)
        GroupBox編集領域No.Controls.Add(PanelT4)
        GroupBox編集領域No.Controls.Add(lblT10)
        GroupBox編集領域No.Location = New System.Drawing.Point(111, 155)
        GroupBox編集領域No.Margin = New System.Windows.Forms.Padding(4)
        GroupBox編集領域No.Name = "GroupBox編集領域No"
        GroupBox編集領域No.Padding = New System.Windows.Forms.Padding(4)
        GroupBox編集領域No.Size = New System.Drawing.Size(514, 274)
        GroupBox編集領域No.TabIndex = 625
        GroupBox編集領域No.TabStop = False
        GroupBox編集領域No.Text = "編集領域側壁／隔壁／底版"
        '
        'GroupBox編集領域G0
        '
        GroupBox編集領域G0.Location = New System.Drawing.Point(8, 95)
        GroupBox編集領域G0.Margin = New System.Windows.Forms.Padding(4)
        GroupBox編集領域G0.Name = "GroupBox編集領域G0"
        GroupBox編集領域G0.Padding = New System.Windows.Forms.Padding(4)
        GroupBox編集領域G0.Size = New System.Drawing.Size(183, 62)
        GroupBox編集領域G0.TabIndex = 626
        GroupBox編集領域G0.TabStop = False
        GroupBox編集領域G0.Text = "編集領域原点"
        '
        'GroupBoxInfoG0No
        '
        GroupBoxInfoG0No.Location = New System.Drawing.Point(8, 367)
        GroupBoxInfoG0No.Margin = New System.Windows.Forms.Padding(4)
        GroupBoxInfoG0No.Name = "GroupBoxInfoG0No"
        GroupBoxInfoG0No.Padding = New System.Windows.Forms.Padding(4)
        GroupBoxInfoG0No.Size = New System.Drawing.Size(183, 62)
        GroupBoxInfoG0No.TabIndex = 627
    End Sub
End Class
