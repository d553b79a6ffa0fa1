Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.txtKesu2_21)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_18)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_15)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_12)
        Me.GroupBox84.Controls.Add(Me.lblTate2_9)
        Me.GroupBox84.Controls.Add(Me.lblTate2_6)
        Me.GroupBox84.Controls.Add(Me.lblTate2_5)
        Me.GroupBox84.Controls.Add(Me.lblTate2_3)
        Me.GroupBox84.Controls.Add(Me.lblTate2_1)
        Me.GroupBox84.Controls.Add(Me.lblTate2_8)
        Me.GroupBox84.Controls.Add(Me.lblTate2_7)
        Me.GroupBox84.Controls.Add(Me.lblTate2_4)
        Me.GroupBox84.Controls.Add(Me.lblTate2_2)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_8)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_7)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_6)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_5)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_4)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_3)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_2)
        Me.GroupBox84.Controls.Add(Me.lblYoko2_1)
        Me.GroupBox84.Controls.Add(Me.Label362)
        Me.GroupBox84.Controls.Add(Me.Label363)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_42)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_41)
        Me.GroupBox84.Controls.Add(Me.Label632)
        Me.GroupBox84.Controls.Add(Me.Label633)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_40)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_39)
        Me.GroupBox84.Controls.Add(Me.Label634)
        Me.GroupBox84.Controls.Add(Me.Label635)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_38)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_37)
        Me.GroupBox84.Controls.Add(Me.Label652)
        Me.GroupBox84.Controls.Add(Me.Label653)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_36)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_35)
        Me.GroupBox84.Controls.Add(Me.Label409)
        Me.GroupBox84.Controls.Add(Me.Label410)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_34)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_33)
        Me.GroupBox84.Controls.Add(Me.Label453)
        Me.GroupBox84.Controls.Add(Me.Label454)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_32)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_31)
        Me.GroupBox84.Controls.Add(Me.Label459)
        Me.GroupBox84.Controls.Add(Me.Label460)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_30)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_29)
        Me.GroupBox84.Controls.Add(Me.Label463)
        Me.GroupBox84.Controls.Add(Me.Label464)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_26)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_25)
        Me.GroupBox84.Controls.Add(Me.Label386)
        Me.GroupBox84.Controls.Add(Me.Label387)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_28)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_27)
        Me.GroupBox84.Controls.Add(Me.Label366)
        Me.GroupBox84.Controls.Add(Me.Label367)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_23)
        Me.GroupBox84.Controls.Add(Me.Label370)
        Me.GroupBox84.Controls.Add(Me.Label371)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_22)
        Me.GroupBox84.Controls.Add(Me.Label356)
        Me.GroupBox84.Controls.Add(Me.Label357)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_20)
        Me.GroupBox84.Controls.Add(Me.Label364)
        Me.GroupBox84.Controls.Add(Me.Label365)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_19)
        Me.GroupBox84.Controls.Add(Me.Label334)
        Me.GroupBox84.Controls.Add(Me.Label335)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_17)
        Me.GroupBox84.Controls.Add(Me.Label430)
        Me.GroupBox84.Controls.Add(Me.Label431)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_16)
        Me.GroupBox84.Controls.Add(Me.Label336)
        Me.GroupBox84.Controls.Add(Me.Label341)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_14)
        Me.GroupBox84.Controls.Add(Me.Label343)
        Me.GroupBox84.Controls.Add(Me.Label344)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_13)
        Me.GroupBox84.Controls.Add(Me.Label416)
        Me.GroupBox84.Controls.Add(Me.Label424)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_11)
        Me.GroupBox84.Controls.Add(Me.Label425)
        Me.GroupBox84.Controls.Add(Me.Label428)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_10)
        Me.GroupBox84.Controls.Add(Me.Label591)
        Me.GroupBox84.Controls.Add(Me.Label592)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_9)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_8)
        Me.GroupBox84.Controls.Add(Me.Label626)
        Me.GroupBox84.Controls.Add(Me.Label627)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_7)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_6)
        Me.GroupBox84.Controls.Add(Me.Label358)
        Me.GroupBox84.Controls.Add(Me.Label359)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_5)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_4)
        Me.GroupBox84.Controls.Add(Me.Label642)
        Me.GroupBox84.Controls.Add(Me.Label643)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_3)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_2)
        Me.GroupBox84.Controls.Add(Me.Label402)
        Me.GroupBox84.Controls.Add(Me.Label413)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_1)
        Me.GroupBox84.Controls.Add(Me.txtKesu2_0)
        Me.GroupBox84.Controls.Add(Me.Label374)
        Me.GroupBox84.Controls.Add(Me.Label375)
        Me.GroupBox84.Controls.Add(Me.Panel143)
        Me.GroupBox84.Controls.Add(Me.Panel148)
        Me.GroupBox84.Controls.Add(Me.Panel198)
        Me.GroupBox84.Controls.Add(Me.Panel124)
        Me.GroupBox84.Controls.Add(Me.Panel146)
        Me.GroupBox84.Controls.Add(Me.Panel147)
        Me.GroupBox84.Controls.Add(Me.Panel172)
        Me.GroupBox84.Controls.Add(Me.Panel95)
        Me.GroupBox84.Controls.Add(Me.Panel96)
        Me.GroupBox84.Controls.Add(Me.Panel97)
        Me.GroupBox84.Controls.Add(Me.Panel100)
        Me.GroupBox84.Controls.Add(Me.Panel101)
        Me.GroupBox84.Controls.Add(Me.Panel102)
        Me.GroupBox84.Controls.Add(Me.Panel149)
        Me.GroupBox84.Controls.Add(Me.Panel150)
        Me.GroupBox84.Controls.Add(Me.Panel173)
        Me.GroupBox84.Controls.Add(Me.Panel177)
        Me.GroupBox84.Controls.Add(Me.Panel183)
        Me.GroupBox84.Controls.Add(Me.Panel185)
        Me.GroupBox84.Controls.Add(Me.Panel186)
        Me.GroupBox84.Controls.Add(Me.Panel187)
        Me.GroupBox84.Controls.Add(Me.Panel188)
        Me.GroupBox84.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox84.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox84.Size = New System.Drawing.Size(964, 554)
        Me.GroupBox84.TabIndex = 1
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "荷重の組合せと荷重係数(γf)－防波堤"
        '
        'txtKesu2_24
        '
        Me.txtKesu2_24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_24.Location = New System.Drawing.Point(553, 181)
        Me.txtKesu2_24.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_24.Name = "txtKesu2_24"
        Me.txtKesu2_24.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_24.TabIndex = 54
        Me.txtKesu2_24.Text = "1.0"
        Me.txtKesu2_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_21
        '
        Me.txtKesu2_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_21.Location = New System.Drawing.Point(474, 181)
        Me.txtKesu2_21.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_21.Name = "txtKesu2_21"
        Me.txtKesu2_21.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_21.TabIndex = 51
        Me.txtKesu2_21.Text = "1.0"
        Me.txtKesu2_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_18
        '
        Me.txtKesu2_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_18.Location = New System.Drawing.Point(317, 181)
        Me.txtKesu2_18.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_18.Name = "txtKesu2_18"
        Me.txtKesu2_18.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_18.TabIndex = 48
        Me.txtKesu2_18.Text = "1.2"
        Me.txtKesu2_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_15
        '
        Me.txtKesu2_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_15.Location = New System.Drawing.Point(173, 181)
        Me.txtKesu2_15.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_15.Name = "txtKesu2_15"
        Me.txtKesu2_15.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_15.TabIndex = 45
        Me.txtKesu2_15.Text = "1.0"
        Me.txtKesu2_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_12
        '
        Me.txtKesu2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_12.Location = New System.Drawing.Point(97, 181)
        Me.txtKesu2_12.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_12.Name = "txtKesu2_12"
        Me.txtKesu2_12.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_12.TabIndex = 42
        Me.txtKesu2_12.Text = "1.0"
        Me.txtKesu2_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTate2_9
        '
        Me.lblTate2_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_9.Location = New System.Drawing.Point(732, 74)
        Me.lblTate2_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_9.Name = "lblTate2_9"
        Me.lblTate2_9.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_9.TabIndex = 315
        Me.lblTate2_9.Text = "縦線"
        '
        'lblTate2_6
        '
        Me.lblTate2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_6.Location = New System.Drawing.Point(511, 74)
        Me.lblTate2_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_6.Name = "lblTate2_6"
        Me.lblTate2_6.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_6.TabIndex = 312
        Me.lblTate2_6.Text = "縦線"
        '
        'lblTate2_5
        '
        Me.lblTate2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_5.Location = New System.Drawing.Point(432, 74)
        Me.lblTate2_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_5.Name = "lblTate2_5"
        Me.lblTate2_5.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_5.TabIndex = 311
        Me.lblTate2_5.Text = "縦線"
        '
        'lblTate2_3
        '
        Me.lblTate2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_3.Location = New System.Drawing.Point(275, 74)
        Me.lblTate2_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_3.Name = "lblTate2_3"
        Me.lblTate2_3.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_3.TabIndex = 309
        Me.lblTate2_3.Text = "縦線"
        '
        'lblTate2_1
        '
        Me.lblTate2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_1.Location = New System.Drawing.Point(132, 74)
        Me.lblTate2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_1.Name = "lblTate2_1"
        Me.lblTate2_1.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_1.TabIndex = 307
        Me.lblTate2_1.Text = "縦線"
        '
        'lblTate2_8
        '
        Me.lblTate2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_8.Location = New System.Drawing.Point(668, 74)
        Me.lblTate2_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_8.Name = "lblTate2_8"
        Me.lblTate2_8.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_8.TabIndex = 314
        Me.lblTate2_8.Text = "縦線"
        '
        'lblTate2_7
        '
        Me.lblTate2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_7.Location = New System.Drawing.Point(589, 74)
        Me.lblTate2_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_7.Name = "lblTate2_7"
        Me.lblTate2_7.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_7.TabIndex = 313
        Me.lblTate2_7.Text = "縦線"
        '
        'lblTate2_4
        '
        Me.lblTate2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_4.Location = New System.Drawing.Point(353, 74)
        Me.lblTate2_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_4.Name = "lblTate2_4"
        Me.lblTate2_4.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_4.TabIndex = 310
        Me.lblTate2_4.Text = "縦線"
        '
        'lblTate2_2
        '
        Me.lblTate2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTate2_2.Location = New System.Drawing.Point(211, 74)
        Me.lblTate2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTate2_2.Name = "lblTate2_2"
        Me.lblTate2_2.Size = New System.Drawing.Size(21, 421)
        Me.lblTate2_2.TabIndex = 308
        Me.lblTate2_2.Text = "縦線"
        '
        'lblYoko2_8
        '
        Me.lblYoko2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_8.Location = New System.Drawing.Point(53, 494)
        Me.lblYoko2_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_8.Name = "lblYoko2_8"
        Me.lblYoko2_8.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_8.TabIndex = 306
        Me.lblYoko2_8.Text = "横線"
        '
        'lblYoko2_7
        '
        Me.lblYoko2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_7.Location = New System.Drawing.Point(53, 441)
        Me.lblYoko2_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_7.Name = "lblYoko2_7"
        Me.lblYoko2_7.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_7.TabIndex = 305
        Me.lblYoko2_7.Text = "横線"
        '
        'lblYoko2_6
        '
        Me.lblYoko2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_6.Location = New System.Drawing.Point(53, 389)
        Me.lblYoko2_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_6.Name = "lblYoko2_6"
        Me.lblYoko2_6.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_6.TabIndex = 304
        Me.lblYoko2_6.Text = "横線"
        '
        'lblYoko2_5
        '
        Me.lblYoko2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_5.Location = New System.Drawing.Point(53, 336)
        Me.lblYoko2_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_5.Name = "lblYoko2_5"
        Me.lblYoko2_5.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_5.TabIndex = 303
        Me.lblYoko2_5.Text = "横線"
        '
        'lblYoko2_4
        '
        Me.lblYoko2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_4.Location = New System.Drawing.Point(53, 284)
        Me.lblYoko2_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_4.Name = "lblYoko2_4"
        Me.lblYoko2_4.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_4.TabIndex = 302
        Me.lblYoko2_4.Text = "横線"
        '
        'lblYoko2_3
        '
        Me.lblYoko2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_3.Location = New System.Drawing.Point(53, 231)
        Me.lblYoko2_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_3.Name = "lblYoko2_3"
        Me.lblYoko2_3.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_3.TabIndex = 301
        Me.lblYoko2_3.Text = "横線"
        '
        'lblYoko2_2
        '
        Me.lblYoko2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_2.Location = New System.Drawing.Point(53, 179)
        Me.lblYoko2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_2.Name = "lblYoko2_2"
        Me.lblYoko2_2.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_2.TabIndex = 300
        Me.lblYoko2_2.Text = "横線"
        '
        'lblYoko2_1
        '
        Me.lblYoko2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYoko2_1.Location = New System.Drawing.Point(53, 126)
        Me.lblYoko2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYoko2_1.Name = "lblYoko2_1"
        Me.lblYoko2_1.Size = New System.Drawing.Size(758, 12)
        Me.lblYoko2_1.TabIndex = 299
        Me.lblYoko2_1.Text = "横線"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(789, 474)
        Me.Label362.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(12, 15)
        Me.Label362.TabIndex = 298
        Me.Label362.Text = ")"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(740, 474)
        Me.Label363.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(12, 15)
        Me.Label363.TabIndex = 297
        Me.Label363.Text = "("
        '
        'txtKesu2_42
        '
        Me.txtKesu2_42.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_42.Location = New System.Drawing.Point(759, 469)
        Me.txtKesu2_42.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_42.Name = "txtKesu2_42"
        Me.txtKesu2_42.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_42.TabIndex = 72
        Me.txtKesu2_42.Text = "0.5"
        Me.txtKesu2_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_41
        '
        Me.txtKesu2_41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_41.Location = New System.Drawing.Point(759, 444)
        Me.txtKesu2_41.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_41.Name = "txtKesu2_41"
        Me.txtKesu2_41.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_41.TabIndex = 71
        Me.txtKesu2_41.Text = "1.1"
        Me.txtKesu2_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label632
        '
        Me.Label632.AutoSize = True
        Me.Label632.Location = New System.Drawing.Point(189, 421)
        Me.Label632.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label632.Name = "Label632"
        Me.Label632.Size = New System.Drawing.Size(12, 15)
        Me.Label632.TabIndex = 286
        Me.Label632.Text = ")"
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(140, 421)
        Me.Label633.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(12, 15)
        Me.Label633.TabIndex = 285
        Me.Label633.Text = "("
        '
        'txtKesu2_40
        '
        Me.txtKesu2_40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_40.Location = New System.Drawing.Point(159, 416)
        Me.txtKesu2_40.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_40.Name = "txtKesu2_40"
        Me.txtKesu2_40.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_40.TabIndex = 70
        Me.txtKesu2_40.Text = "0.5"
        Me.txtKesu2_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_39
        '
        Me.txtKesu2_39.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_39.Location = New System.Drawing.Point(159, 391)
        Me.txtKesu2_39.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_39.Name = "txtKesu2_39"
        Me.txtKesu2_39.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_39.TabIndex = 69
        Me.txtKesu2_39.Text = "1.1"
        Me.txtKesu2_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(189, 369)
        Me.Label634.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(12, 15)
        Me.Label634.TabIndex = 278
        Me.Label634.Text = ")"
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(140, 369)
        Me.Label635.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(12, 15)
        Me.Label635.TabIndex = 277
        Me.Label635.Text = "("
        '
        'txtKesu2_38
        '
        Me.txtKesu2_38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_38.Location = New System.Drawing.Point(159, 364)
        Me.txtKesu2_38.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_38.Name = "txtKesu2_38"
        Me.txtKesu2_38.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_38.TabIndex = 68
        Me.txtKesu2_38.Text = "0.5"
        Me.txtKesu2_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_37
        '
        Me.txtKesu2_37.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_37.Location = New System.Drawing.Point(159, 339)
        Me.txtKesu2_37.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_37.Name = "txtKesu2_37"
        Me.txtKesu2_37.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_37.TabIndex = 67
        Me.txtKesu2_37.Text = "1.1"
        Me.txtKesu2_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label652
        '
        Me.Label652.AutoSize = True
        Me.Label652.Location = New System.Drawing.Point(111, 369)
        Me.Label652.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(12, 15)
        Me.Label652.TabIndex = 274
        Me.Label652.Text = ")"
        '
        'Label653
        '
        Me.Label653.AutoSize = True
        Me.Label653.Location = New System.Drawing.Point(61, 369)
        Me.Label653.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label653.Name = "Label653"
        Me.Label653.Size = New System.Drawing.Size(12, 15)
        Me.Label653.TabIndex = 273
        Me.Label653.Text = "("
        '
        'txtKesu2_36
        '
        Me.txtKesu2_36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_36.Location = New System.Drawing.Point(80, 364)
        Me.txtKesu2_36.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_36.Name = "txtKesu2_36"
        Me.txtKesu2_36.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_36.TabIndex = 66
        Me.txtKesu2_36.Text = "0.5"
        Me.txtKesu2_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_35
        '
        Me.txtKesu2_35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_35.Location = New System.Drawing.Point(80, 339)
        Me.txtKesu2_35.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_35.Name = "txtKesu2_35"
        Me.txtKesu2_35.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_35.TabIndex = 65
        Me.txtKesu2_35.Text = "0.9"
        Me.txtKesu2_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Location = New System.Drawing.Point(647, 316)
        Me.Label409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(12, 15)
        Me.Label409.TabIndex = 270
        Me.Label409.Text = ")"
        '
        'Label410
        '
        Me.Label410.AutoSize = True
        Me.Label410.Location = New System.Drawing.Point(597, 316)
        Me.Label410.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(12, 15)
        Me.Label410.TabIndex = 269
        Me.Label410.Text = "("
        '
        'txtKesu2_34
        '
        Me.txtKesu2_34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_34.Location = New System.Drawing.Point(616, 311)
        Me.txtKesu2_34.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_34.Name = "txtKesu2_34"
        Me.txtKesu2_34.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_34.TabIndex = 64
        Me.txtKesu2_34.Text = "1.0"
        Me.txtKesu2_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_33
        '
        Me.txtKesu2_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_33.Location = New System.Drawing.Point(616, 286)
        Me.txtKesu2_33.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_33.Name = "txtKesu2_33"
        Me.txtKesu2_33.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_33.TabIndex = 63
        Me.txtKesu2_33.Text = "1.2"
        Me.txtKesu2_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label453
        '
        Me.Label453.AutoSize = True
        Me.Label453.Location = New System.Drawing.Point(411, 315)
        Me.Label453.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(12, 15)
        Me.Label453.TabIndex = 262
        Me.Label453.Text = ")"
        '
        'Label454
        '
        Me.Label454.AutoSize = True
        Me.Label454.Location = New System.Drawing.Point(365, 316)
        Me.Label454.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(12, 15)
        Me.Label454.TabIndex = 261
        Me.Label454.Text = "("
        '
        'txtKesu2_32
        '
        Me.txtKesu2_32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_32.Location = New System.Drawing.Point(380, 311)
        Me.txtKesu2_32.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_32.Name = "txtKesu2_32"
        Me.txtKesu2_32.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_32.TabIndex = 62
        Me.txtKesu2_32.Text = "1.0"
        Me.txtKesu2_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_31
        '
        Me.txtKesu2_31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_31.Location = New System.Drawing.Point(380, 286)
        Me.txtKesu2_31.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_31.Name = "txtKesu2_31"
        Me.txtKesu2_31.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_31.TabIndex = 61
        Me.txtKesu2_31.Text = "1.1"
        Me.txtKesu2_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.Location = New System.Drawing.Point(263, 316)
        Me.Label459.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(12, 15)
        Me.Label459.TabIndex = 258
        Me.Label459.Text = ")"
        '
        'Label460
        '
        Me.Label460.AutoSize = True
        Me.Label460.Location = New System.Drawing.Point(213, 316)
        Me.Label460.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(12, 15)
        Me.Label460.TabIndex = 257
        Me.Label460.Text = "("
        '
        'txtKesu2_30
        '
        Me.txtKesu2_30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_30.Location = New System.Drawing.Point(231, 311)
        Me.txtKesu2_30.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_30.Name = "txtKesu2_30"
        Me.txtKesu2_30.Size = New System.Drawing.Size(31, 22)
        Me.txtKesu2_30.TabIndex = 60
        Me.txtKesu2_30.Text = "1.0"
        Me.txtKesu2_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_29
        '
        Me.txtKesu2_29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_29.Location = New System.Drawing.Point(231, 286)
        Me.txtKesu2_29.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_29.Name = "txtKesu2_29"
        Me.txtKesu2_29.Size = New System.Drawing.Size(31, 22)
        Me.txtKesu2_29.TabIndex = 59
        Me.txtKesu2_29.Text = "1.1"
        Me.txtKesu2_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label463
        '
        Me.Label463.AutoSize = True
        Me.Label463.Location = New System.Drawing.Point(261, 264)
        Me.Label463.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(12, 15)
        Me.Label463.TabIndex = 254
        Me.Label463.Text = ")"
        '
        'Label464
        '
        Me.Label464.AutoSize = True
        Me.Label464.Location = New System.Drawing.Point(212, 264)
        Me.Label464.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(12, 15)
        Me.Label464.TabIndex = 253
        Me.Label464.Text = "("
        '
        'txtKesu2_26
        '
        Me.txtKesu2_26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_26.Location = New System.Drawing.Point(231, 259)
        Me.txtKesu2_26.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_26.Name = "txtKesu2_26"
        Me.txtKesu2_26.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_26.TabIndex = 56
        Me.txtKesu2_26.Text = "1.0"
        Me.txtKesu2_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_25
        '
        Me.txtKesu2_25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_25.Location = New System.Drawing.Point(231, 234)
        Me.txtKesu2_25.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_25.Name = "txtKesu2_25"
        Me.txtKesu2_25.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_25.TabIndex = 55
        Me.txtKesu2_25.Text = "0.9"
        Me.txtKesu2_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(719, 264)
        Me.Label386.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(12, 15)
        Me.Label386.TabIndex = 250
        Me.Label386.Text = ")"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(669, 264)
        Me.Label387.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(12, 15)
        Me.Label387.TabIndex = 249
        Me.Label387.Text = "("
        '
        'txtKesu2_28
        '
        Me.txtKesu2_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_28.Location = New System.Drawing.Point(688, 259)
        Me.txtKesu2_28.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_28.Name = "txtKesu2_28"
        Me.txtKesu2_28.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_28.TabIndex = 58
        Me.txtKesu2_28.Text = "1.0"
        Me.txtKesu2_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_27
        '
        Me.txtKesu2_27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_27.Location = New System.Drawing.Point(688, 234)
        Me.txtKesu2_27.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_27.Name = "txtKesu2_27"
        Me.txtKesu2_27.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_27.TabIndex = 57
        Me.txtKesu2_27.Text = "1.2"
        Me.txtKesu2_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(579, 186)
        Me.Label366.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(12, 15)
        Me.Label366.TabIndex = 242
        Me.Label366.Text = "]"
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label367.Location = New System.Drawing.Point(542, 186)
        Me.Label367.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(15, 15)
        Me.Label367.TabIndex = 241
        Me.Label367.Text = "["
        '
        'txtKesu2_23
        '
        Me.txtKesu2_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_23.Location = New System.Drawing.Point(539, 206)
        Me.txtKesu2_23.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_23.Name = "txtKesu2_23"
        Me.txtKesu2_23.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_23.TabIndex = 53
        Me.txtKesu2_23.Text = "0.8"
        Me.txtKesu2_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(568, 211)
        Me.Label370.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(12, 15)
        Me.Label370.TabIndex = 239
        Me.Label370.Text = ")"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(519, 211)
        Me.Label371.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(12, 15)
        Me.Label371.TabIndex = 238
        Me.Label371.Text = "("
        '
        'txtKesu2_22
        '
        Me.txtKesu2_22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_22.Location = New System.Drawing.Point(513, 181)
        Me.txtKesu2_22.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_22.Name = "txtKesu2_22"
        Me.txtKesu2_22.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_22.TabIndex = 52
        Me.txtKesu2_22.Text = "1.2"
        Me.txtKesu2_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(501, 186)
        Me.Label356.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(12, 15)
        Me.Label356.TabIndex = 228
        Me.Label356.Text = "]"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(463, 186)
        Me.Label357.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(12, 15)
        Me.Label357.TabIndex = 227
        Me.Label357.Text = "["
        '
        'txtKesu2_20
        '
        Me.txtKesu2_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_20.Location = New System.Drawing.Point(461, 208)
        Me.txtKesu2_20.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_20.Name = "txtKesu2_20"
        Me.txtKesu2_20.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_20.TabIndex = 50
        Me.txtKesu2_20.Text = "0.8"
        Me.txtKesu2_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(489, 211)
        Me.Label364.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(12, 15)
        Me.Label364.TabIndex = 225
        Me.Label364.Text = ")"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(440, 211)
        Me.Label365.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(12, 15)
        Me.Label365.TabIndex = 224
        Me.Label365.Text = "("
        '
        'txtKesu2_19
        '
        Me.txtKesu2_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_19.Location = New System.Drawing.Point(434, 181)
        Me.txtKesu2_19.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_19.Name = "txtKesu2_19"
        Me.txtKesu2_19.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_19.TabIndex = 49
        Me.txtKesu2_19.Text = "1.2"
        Me.txtKesu2_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(343, 186)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(12, 15)
        Me.Label334.TabIndex = 214
        Me.Label334.Text = "]"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(306, 186)
        Me.Label335.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(12, 15)
        Me.Label335.TabIndex = 213
        Me.Label335.Text = "["
        '
        'txtKesu2_17
        '
        Me.txtKesu2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_17.Location = New System.Drawing.Point(305, 206)
        Me.txtKesu2_17.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_17.Name = "txtKesu2_17"
        Me.txtKesu2_17.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_17.TabIndex = 47
        Me.txtKesu2_17.Text = "0.9"
        Me.txtKesu2_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.Location = New System.Drawing.Point(332, 211)
        Me.Label430.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(12, 15)
        Me.Label430.TabIndex = 211
        Me.Label430.Text = ")"
        '
        'Label431
        '
        Me.Label431.AutoSize = True
        Me.Label431.Location = New System.Drawing.Point(283, 211)
        Me.Label431.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(12, 15)
        Me.Label431.TabIndex = 210
        Me.Label431.Text = "("
        '
        'txtKesu2_16
        '
        Me.txtKesu2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_16.Location = New System.Drawing.Point(277, 181)
        Me.txtKesu2_16.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_16.Name = "txtKesu2_16"
        Me.txtKesu2_16.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_16.TabIndex = 46
        Me.txtKesu2_16.Text = "1.1"
        Me.txtKesu2_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(201, 186)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(12, 15)
        Me.Label336.TabIndex = 207
        Me.Label336.Text = "]"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(163, 186)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(12, 15)
        Me.Label341.TabIndex = 206
        Me.Label341.Text = "["
        '
        'txtKesu2_14
        '
        Me.txtKesu2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_14.Location = New System.Drawing.Point(161, 206)
        Me.txtKesu2_14.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_14.Name = "txtKesu2_14"
        Me.txtKesu2_14.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_14.TabIndex = 44
        Me.txtKesu2_14.Text = "0.9"
        Me.txtKesu2_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(189, 211)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(12, 15)
        Me.Label343.TabIndex = 204
        Me.Label343.Text = ")"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(140, 211)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(12, 15)
        Me.Label344.TabIndex = 203
        Me.Label344.Text = "("
        '
        'txtKesu2_13
        '
        Me.txtKesu2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_13.Location = New System.Drawing.Point(134, 181)
        Me.txtKesu2_13.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_13.Name = "txtKesu2_13"
        Me.txtKesu2_13.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_13.TabIndex = 43
        Me.txtKesu2_13.Tag = "10"
        Me.txtKesu2_13.Text = "1.1"
        Me.txtKesu2_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label416
        '
        Me.Label416.AutoSize = True
        Me.Label416.Location = New System.Drawing.Point(124, 186)
        Me.Label416.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(12, 15)
        Me.Label416.TabIndex = 200
        Me.Label416.Text = "]"
        '
        'Label424
        '
        Me.Label424.AutoSize = True
        Me.Label424.Location = New System.Drawing.Point(86, 186)
        Me.Label424.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(12, 15)
        Me.Label424.TabIndex = 199
        Me.Label424.Text = "["
        '
        'txtKesu2_11
        '
        Me.txtKesu2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_11.Location = New System.Drawing.Point(83, 206)
        Me.txtKesu2_11.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_11.Name = "txtKesu2_11"
        Me.txtKesu2_11.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_11.TabIndex = 41
        Me.txtKesu2_11.Text = "0.9"
        Me.txtKesu2_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label425
        '
        Me.Label425.AutoSize = True
        Me.Label425.Location = New System.Drawing.Point(113, 211)
        Me.Label425.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(12, 15)
        Me.Label425.TabIndex = 197
        Me.Label425.Text = ")"
        '
        'Label428
        '
        Me.Label428.AutoSize = True
        Me.Label428.Location = New System.Drawing.Point(64, 211)
        Me.Label428.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(12, 15)
        Me.Label428.TabIndex = 196
        Me.Label428.Text = "("
        '
        'txtKesu2_10
        '
        Me.txtKesu2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_10.Location = New System.Drawing.Point(56, 181)
        Me.txtKesu2_10.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_10.Name = "txtKesu2_10"
        Me.txtKesu2_10.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_10.TabIndex = 40
        Me.txtKesu2_10.Tag = "10"
        Me.txtKesu2_10.Text = "1.1"
        Me.txtKesu2_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label591
        '
        Me.Label591.AutoSize = True
        Me.Label591.Location = New System.Drawing.Point(411, 159)
        Me.Label591.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(12, 15)
        Me.Label591.TabIndex = 193
        Me.Label591.Text = ")"
        '
        'Label592
        '
        Me.Label592.AutoSize = True
        Me.Label592.Location = New System.Drawing.Point(361, 159)
        Me.Label592.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(12, 15)
        Me.Label592.TabIndex = 192
        Me.Label592.Text = "("
        '
        'txtKesu2_9
        '
        Me.txtKesu2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_9.Location = New System.Drawing.Point(380, 154)
        Me.txtKesu2_9.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_9.Name = "txtKesu2_9"
        Me.txtKesu2_9.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_9.TabIndex = 39
        Me.txtKesu2_9.Tag = "9"
        Me.txtKesu2_9.Text = "1.0"
        Me.txtKesu2_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_8
        '
        Me.txtKesu2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_8.Location = New System.Drawing.Point(380, 129)
        Me.txtKesu2_8.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_8.Name = "txtKesu2_8"
        Me.txtKesu2_8.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_8.TabIndex = 38
        Me.txtKesu2_8.Tag = "8"
        Me.txtKesu2_8.Text = "1.1"
        Me.txtKesu2_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label626
        '
        Me.Label626.AutoSize = True
        Me.Label626.Location = New System.Drawing.Point(261, 159)
        Me.Label626.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(12, 15)
        Me.Label626.TabIndex = 189
        Me.Label626.Text = ")"
        '
        'Label627
        '
        Me.Label627.AutoSize = True
        Me.Label627.Location = New System.Drawing.Point(212, 159)
        Me.Label627.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(12, 15)
        Me.Label627.TabIndex = 188
        Me.Label627.Text = "("
        '
        'txtKesu2_7
        '
        Me.txtKesu2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_7.Location = New System.Drawing.Point(231, 154)
        Me.txtKesu2_7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_7.Name = "txtKesu2_7"
        Me.txtKesu2_7.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_7.TabIndex = 37
        Me.txtKesu2_7.Tag = "7"
        Me.txtKesu2_7.Text = "1.0"
        Me.txtKesu2_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_6
        '
        Me.txtKesu2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_6.Location = New System.Drawing.Point(231, 129)
        Me.txtKesu2_6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_6.Name = "txtKesu2_6"
        Me.txtKesu2_6.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_6.TabIndex = 36
        Me.txtKesu2_6.Tag = "6"
        Me.txtKesu2_6.Text = "1.1"
        Me.txtKesu2_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(332, 106)
        Me.Label358.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(12, 15)
        Me.Label358.TabIndex = 185
        Me.Label358.Text = ")"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(283, 106)
        Me.Label359.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(12, 15)
        Me.Label359.TabIndex = 184
        Me.Label359.Text = "("
        '
        'txtKesu2_5
        '
        Me.txtKesu2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_5.Location = New System.Drawing.Point(301, 101)
        Me.txtKesu2_5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_5.Name = "txtKesu2_5"
        Me.txtKesu2_5.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_5.TabIndex = 35
        Me.txtKesu2_5.Tag = "5"
        Me.txtKesu2_5.Text = "1.0"
        Me.txtKesu2_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_4
        '
        Me.txtKesu2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_4.Location = New System.Drawing.Point(301, 76)
        Me.txtKesu2_4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_4.Name = "txtKesu2_4"
        Me.txtKesu2_4.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_4.TabIndex = 34
        Me.txtKesu2_4.Tag = "4"
        Me.txtKesu2_4.Text = "1.1"
        Me.txtKesu2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label642
        '
        Me.Label642.AutoSize = True
        Me.Label642.Location = New System.Drawing.Point(189, 106)
        Me.Label642.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label642.Name = "Label642"
        Me.Label642.Size = New System.Drawing.Size(12, 15)
        Me.Label642.TabIndex = 181
        Me.Label642.Text = ")"
        '
        'Label643
        '
        Me.Label643.AutoSize = True
        Me.Label643.Location = New System.Drawing.Point(140, 106)
        Me.Label643.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label643.Name = "Label643"
        Me.Label643.Size = New System.Drawing.Size(12, 15)
        Me.Label643.TabIndex = 180
        Me.Label643.Text = "("
        '
        'txtKesu2_3
        '
        Me.txtKesu2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_3.Location = New System.Drawing.Point(159, 101)
        Me.txtKesu2_3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_3.Name = "txtKesu2_3"
        Me.txtKesu2_3.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_3.TabIndex = 33
        Me.txtKesu2_3.Tag = "3"
        Me.txtKesu2_3.Text = "1.0"
        Me.txtKesu2_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_2
        '
        Me.txtKesu2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_2.Location = New System.Drawing.Point(159, 76)
        Me.txtKesu2_2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_2.Name = "txtKesu2_2"
        Me.txtKesu2_2.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_2.TabIndex = 32
        Me.txtKesu2_2.Tag = "2"
        Me.txtKesu2_2.Text = "1.1"
        Me.txtKesu2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.Location = New System.Drawing.Point(111, 106)
        Me.Label402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(12, 15)
        Me.Label402.TabIndex = 177
        Me.Label402.Text = ")"
        '
        'Label413
        '
        Me.Label413.AutoSize = True
        Me.Label413.Location = New System.Drawing.Point(61, 106)
        Me.Label413.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(12, 15)
        Me.Label413.TabIndex = 176
        Me.Label413.Text = "("
        '
        'txtKesu2_1
        '
        Me.txtKesu2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_1.Location = New System.Drawing.Point(80, 101)
        Me.txtKesu2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu2_1.Name = "txtKesu2_1"
        Me.txtKesu2_1.Size = New System.Drawing.Size(29, 22)
        Me.txtKesu2_1.TabIndex = 31
        Me.txtKesu2_1.Tag = "1"
        Me.txtKesu2_1.Text = "1.0"
        Me.txtKesu2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKesu2_0
        '
        Me.txtKesu2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu2_0.Location = New System.Drawing.Point(80, 76)
    End Sub

End Class
