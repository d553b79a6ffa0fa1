Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'Label60
        '
        Me.Label60.Size = New System.Drawing.Size(15, 15)
        Me.Label60.TabIndex = 22
        Me.Label60.Text = "7"
        '
        'PanelT0
        '
        Me.PanelT0.BackColor = System.Drawing.SystemColors.Info
        Me.PanelT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelT0.Controls.Add(Me.Lbl1)
        Me.PanelT0.Location = New System.Drawing.Point(44, 12)
        Me.PanelT0.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelT0.Name = "PanelT0"
        Me.PanelT0.Size = New System.Drawing.Size(78, 24)
        Me.PanelT0.TabIndex = 282
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Location = New System.Drawing.Point(27, 4)
        Me.Lbl1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(22, 15)
        Me.Lbl1.TabIndex = 13
        Me.Lbl1.Text = "Ⅰ"
        '
        'lblT8
        '
        Me.lblT8.BackColor = System.Drawing.Color.White
        Me.lblT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT8.Location = New System.Drawing.Point(44, 35)
        Me.lblT8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT8.Name = "lblT8"
        Me.lblT8.Size = New System.Drawing.Size(78, 24)
        Me.lblT8.TabIndex = 12
        Me.lblT8.Tag = "8"
        Me.lblT8.Text = "D8"
        Me.lblT8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.SystemColors.Info
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Location = New System.Drawing.Point(19, 242)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(26, 24)
        Me.Panel70.TabIndex = 296
        '
        'PanelNo8
        '
        Me.PanelNo8.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo8.Controls.Add(Me.Label72)
        Me.PanelNo8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo8.Location = New System.Drawing.Point(19, 35)
        Me.PanelNo8.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo8.Name = "PanelNo8"
        Me.PanelNo8.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo8.TabIndex = 287
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(9, 4)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(15, 15)
        Me.Label72.TabIndex = 20
        Me.Label72.Text = "9"
        '
        'PanelNo2
        '
        Me.PanelNo2.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo2.Controls.Add(Me.Label77)
        Me.PanelNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo2.Location = New System.Drawing.Point(19, 173)
        Me.PanelNo2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo2.Name = "PanelNo2"
        Me.PanelNo2.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo2.TabIndex = 293
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(9, 4)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(15, 15)
        Me.Label77.TabIndex = 26
        Me.Label77.Text = "3"
        '
        'PanelNo3
        '
        Me.PanelNo3.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo3.Controls.Add(Me.Label78)
        Me.PanelNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo3.Location = New System.Drawing.Point(19, 150)
        Me.PanelNo3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo3.Name = "PanelNo3"
        Me.PanelNo3.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo3.TabIndex = 288
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(9, 4)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(15, 15)
        Me.Label78.TabIndex = 25
        Me.Label78.Text = "4"
        '
        'PanelNo4
        '
        Me.PanelNo4.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo4.Controls.Add(Me.Label87)
        Me.PanelNo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo4.Location = New System.Drawing.Point(19, 127)
        Me.PanelNo4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo4.Name = "PanelNo4"
        Me.PanelNo4.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo4.TabIndex = 292
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(9, 4)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(15, 15)
        Me.Label87.TabIndex = 24
        Me.Label87.Text = "5"
        '
        'PanelNo1
        '
        Me.PanelNo1.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo1.Controls.Add(Me.Label88)
        Me.PanelNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo1.Location = New System.Drawing.Point(19, 196)
        Me.PanelNo1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo1.Name = "PanelNo1"
        Me.PanelNo1.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo1.TabIndex = 295
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(9, 2)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(15, 15)
        Me.Label88.TabIndex = 24
        Me.Label88.Text = "2"
        '
        'PanelNo0
        '
        Me.PanelNo0.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo0.Controls.Add(Me.Label96)
        Me.PanelNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo0.Location = New System.Drawing.Point(19, 219)
        Me.PanelNo0.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo0.Name = "PanelNo0"
        Me.PanelNo0.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo0.TabIndex = 294
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(9, 4)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(15, 15)
        Me.Label96.TabIndex = 25
        Me.Label96.Text = "1"
        '
        'PanelNo5
        '
        Me.PanelNo5.BackColor = System.Drawing.SystemColors.Info
        Me.PanelNo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNo5.Controls.Add(Me.Label97)
        Me.PanelNo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelNo5.Location = New System.Drawing.Point(19, 104)
        Me.PanelNo5.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelNo5.Name = "PanelNo5"
        Me.PanelNo5.Size = New System.Drawing.Size(26, 24)
        Me.PanelNo5.TabIndex = 291
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(9, 4)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(15, 15)
        Me.Label97.TabIndex = 23
        Me.Label97.Text = "6"
        '
        'PanelTKado
        '
        Me.PanelTKado.BackColor = System.Drawing.SystemColors.Info
        Me.PanelTKado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTKado.Controls.Add(Me.Label5)
        Me.PanelTKado.Location = New System.Drawing.Point(19, 12)
        Me.PanelTKado.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTKado.Name = "PanelTKado"
        Me.PanelTKado.Size = New System.Drawing.Size(26, 24)
        Me.PanelTKado.TabIndex = 304
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "No"
        '
        'lblT18
        '
        Me.lblT18.BackColor = System.Drawing.Color.White
        Me.lblT18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT18.Location = New System.Drawing.Point(121, 35)
        Me.lblT18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT18.Name = "lblT18"
        Me.lblT18.Size = New System.Drawing.Size(78, 24)
        Me.lblT18.TabIndex = 305
        Me.lblT18.Tag = "18"
        Me.lblT18.Text = "D18"
        Me.lblT18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelT1
        '
        Me.PanelT1.BackColor = System.Drawing.SystemColors.Info
        Me.PanelT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelT1.Controls.Add(Me.Lbl2)
        Me.PanelT1.Location = New System.Drawing.Point(121, 12)
        Me.PanelT1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelT1.Name = "PanelT1"
        Me.PanelT1.Size = New System.Drawing.Size(78, 24)
        Me.PanelT1.TabIndex = 306
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Location = New System.Drawing.Point(27, 4)
        Me.Lbl2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(22, 15)
        Me.Lbl2.TabIndex = 13
        Me.Lbl2.Text = "Ⅱ"
        '
        'lblT38
        '
        Me.lblT38.BackColor = System.Drawing.Color.White
        Me.lblT38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT38.Location = New System.Drawing.Point(275, 35)
        Me.lblT38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT38.Name = "lblT38"
        Me.lblT38.Size = New System.Drawing.Size(78, 24)
        Me.lblT38.TabIndex = 309
        Me.lblT38.Tag = "38"
        Me.lblT38.Text = "D38"
        Me.lblT38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelT3
        '
        Me.PanelT3.BackColor = System.Drawing.SystemColors.Info
        Me.PanelT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelT3.Controls.Add(Me.Lbl1Dash)
        Me.PanelT3.Location = New System.Drawing.Point(275, 12)
        Me.PanelT3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelT3.Name = "PanelT3"
        Me.PanelT3.Size = New System.Drawing.Size(78, 24)
        Me.PanelT3.TabIndex = 310
        '
        'Lbl1Dash
        '
        Me.Lbl1Dash.AutoSize = True
        Me.Lbl1Dash.Location = New System.Drawing.Point(27, 4)
        Me.Lbl1Dash.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl1Dash.Name = "Lbl1Dash"
        Me.Lbl1Dash.Size = New System.Drawing.Size(25, 15)
        Me.Lbl1Dash.TabIndex = 13
        Me.Lbl1Dash.Text = "Ⅰ'"
        '
        'lblT28
        '
        Me.lblT28.BackColor = System.Drawing.Color.White
        Me.lblT28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT28.Location = New System.Drawing.Point(198, 35)
        Me.lblT28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT28.Name = "lblT28"
        Me.lblT28.Size = New System.Drawing.Size(78, 24)
        Me.lblT28.TabIndex = 307
        Me.lblT28.Tag = "28"
        Me.lblT28.Text = "D28"
        Me.lblT28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelT2
        '
        Me.PanelT2.BackColor = System.Drawing.SystemColors.Info
        Me.PanelT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelT2.Controls.Add(Me.Lbl3)
        Me.PanelT2.Location = New System.Drawing.Point(198, 12)
        Me.PanelT2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelT2.Name = "PanelT2"
        Me.PanelT2.Size = New System.Drawing.Size(78, 24)
        Me.PanelT2.TabIndex = 308
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Location = New System.Drawing.Point(27, 4)
        Me.Lbl3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(22, 15)
        Me.Lbl3.TabIndex = 13
        Me.Lbl3.Text = "Ⅲ"
        '
        'lblT48
        '
        Me.lblT48.BackColor = System.Drawing.Color.White
        Me.lblT48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT48.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT48.Location = New System.Drawing.Point(352, 35)
        Me.lblT48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT48.Name = "lblT48"
        Me.lblT48.Size = New System.Drawing.Size(78, 24)
        Me.lblT48.TabIndex = 311
        Me.lblT48.Tag = "48"
        Me.lblT48.Text = "D48"
        Me.lblT48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelT4
        '
        Me.PanelT4.BackColor = System.Drawing.SystemColors.Info
        Me.PanelT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelT4.Controls.Add(Me.Lbl3Dash)
        Me.PanelT4.Location = New System.Drawing.Point(352, 12)
        Me.PanelT4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelT4.Name = "PanelT4"
        Me.PanelT4.Size = New System.Drawing.Size(78, 24)
        Me.PanelT4.TabIndex = 312
        '
        'Lbl3Dash
        '
        Me.Lbl3Dash.AutoSize = True
        Me.Lbl3Dash.Location = New System.Drawing.Point(27, 4)
        Me.Lbl3Dash.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl3Dash.Name = "Lbl3Dash"
        Me.Lbl3Dash.Size = New System.Drawing.Size(25, 15)
        Me.Lbl3Dash.TabIndex = 13
        Me.Lbl3Dash.Text = "Ⅲ'"
        '
        'lblT47
        '
        Me.lblT47.BackColor = System.Drawing.Color.White
        Me.lblT47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT47.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT47.Location = New System.Drawing.Point(352, 58)
        Me.lblT47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT47.Name = "lblT47"
        Me.lblT47.Size = New System.Drawing.Size(78, 24)
        Me.lblT47.TabIndex = 317
        Me.lblT47.Tag = "47"
        Me.lblT47.Text = "D16-D13*"
        Me.lblT47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT37
        '
        Me.lblT37.BackColor = System.Drawing.Color.White
        Me.lblT37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT37.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT37.Location = New System.Drawing.Point(275, 58)
        Me.lblT37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT37.Name = "lblT37"
        Me.lblT37.Size = New System.Drawing.Size(78, 24)
        Me.lblT37.TabIndex = 316
        Me.lblT37.Tag = "37"
        Me.lblT37.Text = "D16-D13*"
        Me.lblT37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT27
        '
        Me.lblT27.BackColor = System.Drawing.Color.White
        Me.lblT27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT27.Location = New System.Drawing.Point(198, 58)
        Me.lblT27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT27.Name = "lblT27"
        Me.lblT27.Size = New System.Drawing.Size(78, 24)
        Me.lblT27.TabIndex = 315
        Me.lblT27.Tag = "27"
        Me.lblT27.Text = "D16-D13*"
        Me.lblT27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT17
        '
        Me.lblT17.BackColor = System.Drawing.Color.White
        Me.lblT17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT17.Location = New System.Drawing.Point(121, 58)
        Me.lblT17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT17.Name = "lblT17"
        Me.lblT17.Size = New System.Drawing.Size(78, 24)
        Me.lblT17.TabIndex = 314
        Me.lblT17.Tag = "17"
        Me.lblT17.Text = "D16-D13*"
        Me.lblT17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT7
        '
        Me.lblT7.BackColor = System.Drawing.Color.White
        Me.lblT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT7.Location = New System.Drawing.Point(44, 58)
        Me.lblT7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT7.Name = "lblT7"
        Me.lblT7.Size = New System.Drawing.Size(78, 24)
        Me.lblT7.TabIndex = 313
        Me.lblT7.Tag = "7"
        Me.lblT7.Text = "D16-D13*"
        Me.lblT7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT45
        '
        Me.lblT45.BackColor = System.Drawing.Color.White
        Me.lblT45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT45.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT45.Location = New System.Drawing.Point(352, 104)
        Me.lblT45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT45.Name = "lblT45"
        Me.lblT45.Size = New System.Drawing.Size(78, 24)
        Me.lblT45.TabIndex = 327
        Me.lblT45.Tag = "45"
        Me.lblT45.Text = "D16-D13*"
        Me.lblT45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT35
        '
        Me.lblT35.BackColor = System.Drawing.Color.White
        Me.lblT35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT35.Location = New System.Drawing.Point(275, 104)
        Me.lblT35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT35.Name = "lblT35"
        Me.lblT35.Size = New System.Drawing.Size(78, 24)
        Me.lblT35.TabIndex = 326
        Me.lblT35.Tag = "35"
        Me.lblT35.Text = "D16-D13*"
        Me.lblT35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT25
        '
        Me.lblT25.BackColor = System.Drawing.Color.White
        Me.lblT25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT25.Location = New System.Drawing.Point(198, 104)
        Me.lblT25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT25.Name = "lblT25"
        Me.lblT25.Size = New System.Drawing.Size(78, 24)
        Me.lblT25.TabIndex = 325
        Me.lblT25.Tag = "25"
        Me.lblT25.Text = "D16-D13*"
        Me.lblT25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT15
        '
        Me.lblT15.BackColor = System.Drawing.Color.White
        Me.lblT15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT15.Location = New System.Drawing.Point(121, 104)
        Me.lblT15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT15.Name = "lblT15"
        Me.lblT15.Size = New System.Drawing.Size(78, 24)
        Me.lblT15.TabIndex = 324
        Me.lblT15.Tag = "15"
        Me.lblT15.Text = "D16-D13*"
        Me.lblT15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT5
        '
        Me.lblT5.BackColor = System.Drawing.Color.White
        Me.lblT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT5.Location = New System.Drawing.Point(44, 104)
        Me.lblT5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT5.Name = "lblT5"
        Me.lblT5.Size = New System.Drawing.Size(78, 24)
        Me.lblT5.TabIndex = 323
        Me.lblT5.Tag = "5"
        Me.lblT5.Text = "D16-D13*"
        Me.lblT5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT46
        '
        Me.lblT46.BackColor = System.Drawing.Color.White
        Me.lblT46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT46.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT46.Location = New System.Drawing.Point(352, 81)
        Me.lblT46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT46.Name = "lblT46"
        Me.lblT46.Size = New System.Drawing.Size(78, 24)
        Me.lblT46.TabIndex = 322
        Me.lblT46.Tag = "46"
        Me.lblT46.Text = "D16-D13*"
        Me.lblT46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT36
        '
        Me.lblT36.BackColor = System.Drawing.Color.White
        Me.lblT36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT36.Location = New System.Drawing.Point(275, 81)
        Me.lblT36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT36.Name = "lblT36"
        Me.lblT36.Size = New System.Drawing.Size(78, 24)
        Me.lblT36.TabIndex = 321
        Me.lblT36.Tag = "36"
        Me.lblT36.Text = "D16-D13*"
        Me.lblT36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT26
        '
        Me.lblT26.BackColor = System.Drawing.Color.White
        Me.lblT26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT26.Location = New System.Drawing.Point(198, 81)
        Me.lblT26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT26.Name = "lblT26"
        Me.lblT26.Size = New System.Drawing.Size(78, 24)
        Me.lblT26.TabIndex = 320
        Me.lblT26.Tag = "26"
        Me.lblT26.Text = "D16-D13*"
        Me.lblT26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT16
        '
        Me.lblT16.BackColor = System.Drawing.Color.White
        Me.lblT16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT16.Location = New System.Drawing.Point(121, 81)
        Me.lblT16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT16.Name = "lblT16"
        Me.lblT16.Size = New System.Drawing.Size(78, 24)
        Me.lblT16.TabIndex = 319
        Me.lblT16.Tag = "16"
        Me.lblT16.Text = "D16-D13*"
        Me.lblT16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT6
        '
        Me.lblT6.BackColor = System.Drawing.Color.White
        Me.lblT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT6.Location = New System.Drawing.Point(44, 81)
        Me.lblT6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT6.Name = "lblT6"
        Me.lblT6.Size = New System.Drawing.Size(78, 24)
        Me.lblT6.TabIndex = 318
        Me.lblT6.Tag = "6"
        Me.lblT6.Text = "D16-D13*"
        Me.lblT6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT41
        '
        Me.lblT41.BackColor = System.Drawing.Color.White
        Me.lblT41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT41.Location = New System.Drawing.Point(352, 196)
        Me.lblT41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT41.Name = "lblT41"
        Me.lblT41.Size = New System.Drawing.Size(78, 24)
        Me.lblT41.TabIndex = 347
        Me.lblT41.Tag = "41"
        Me.lblT41.Text = "D16-D13*"
        Me.lblT41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT31
        '
        Me.lblT31.BackColor = System.Drawing.Color.White
        Me.lblT31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT31.Location = New System.Drawing.Point(275, 196)
        Me.lblT31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT31.Name = "lblT31"
        Me.lblT31.Size = New System.Drawing.Size(78, 24)
        Me.lblT31.TabIndex = 346
        Me.lblT31.Tag = "31"
        Me.lblT31.Text = "D16-D13*"
        Me.lblT31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT21
        '
        Me.lblT21.BackColor = System.Drawing.Color.White
        Me.lblT21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT21.Location = New System.Drawing.Point(198, 196)
        Me.lblT21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT21.Name = "lblT21"
        Me.lblT21.Size = New System.Drawing.Size(78, 24)
        Me.lblT21.TabIndex = 345
        Me.lblT21.Tag = "21"
        Me.lblT21.Text = "D16-D13*"
        Me.lblT21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT11
        '
        Me.lblT11.BackColor = System.Drawing.Color.White
        Me.lblT11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT11.Location = New System.Drawing.Point(121, 196)
        Me.lblT11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT11.Name = "lblT11"
        Me.lblT11.Size = New System.Drawing.Size(78, 24)
        Me.lblT11.TabIndex = 344
        Me.lblT11.Tag = "11"
        Me.lblT11.Text = "D16-D13*"
        Me.lblT11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT1
        '
        Me.lblT1.BackColor = System.Drawing.Color.White
        Me.lblT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT1.Location = New System.Drawing.Point(44, 196)
        Me.lblT1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(78, 24)
        Me.lblT1.TabIndex = 343
        Me.lblT1.Tag = "1"
        Me.lblT1.Text = "D16-D13*"
        Me.lblT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT42
        '
        Me.lblT42.BackColor = System.Drawing.Color.White
        Me.lblT42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT42.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT42.Location = New System.Drawing.Point(352, 173)
        Me.lblT42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT42.Name = "lblT42"
        Me.lblT42.Size = New System.Drawing.Size(78, 24)
        Me.lblT42.TabIndex = 342
        Me.lblT42.Tag = "42"
        Me.lblT42.Text = "D16-D13*"
        Me.lblT42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT32
        '
        Me.lblT32.BackColor = System.Drawing.Color.White
        Me.lblT32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT32.Location = New System.Drawing.Point(275, 173)
        Me.lblT32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT32.Name = "lblT32"
        Me.lblT32.Size = New System.Drawing.Size(78, 24)
        Me.lblT32.TabIndex = 341
        Me.lblT32.Tag = "32"
        Me.lblT32.Text = "D16-D13*"
        Me.lblT32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT22
        '
        Me.lblT22.BackColor = System.Drawing.Color.White
        Me.lblT22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT22.Location = New System.Drawing.Point(198, 173)
        Me.lblT22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT22.Name = "lblT22"
        Me.lblT22.Size = New System.Drawing.Size(78, 24)
        Me.lblT22.TabIndex = 340
        Me.lblT22.Tag = "22"
        Me.lblT22.Text = "D16-D13*"
        Me.lblT22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT12
        '
        Me.lblT12.BackColor = System.Drawing.Color.White
        Me.lblT12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT12.Location = New System.Drawing.Point(121, 173)
        Me.lblT12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT12.Name = "lblT12"
        Me.lblT12.Size = New System.Drawing.Size(78, 24)
        Me.lblT12.TabIndex = 339
        Me.lblT12.Tag = "12"
        Me.lblT12.Text = "D16-D13*"
        Me.lblT12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT2
        '
        Me.lblT2.BackColor = System.Drawing.Color.White
        Me.lblT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT2.Location = New System.Drawing.Point(44, 173)
        Me.lblT2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(78, 24)
        Me.lblT2.TabIndex = 338
        Me.lblT2.Tag = "2"
        Me.lblT2.Text = "D16-D13*"
        Me.lblT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT43
        '
        Me.lblT43.BackColor = System.Drawing.Color.White
        Me.lblT43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT43.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT43.Location = New System.Drawing.Point(352, 150)
        Me.lblT43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT43.Name = "lblT43"
        Me.lblT43.Size = New System.Drawing.Size(78, 24)
        Me.lblT43.TabIndex = 337
        Me.lblT43.Tag = "43"
        Me.lblT43.Text = "D16-D13*"
        Me.lblT43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT33
        '
        Me.lblT33.BackColor = System.Drawing.Color.White
        Me.lblT33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT33.Location = New System.Drawing.Point(275, 150)
        Me.lblT33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT33.Name = "lblT33"
        Me.lblT33.Size = New System.Drawing.Size(78, 24)
        Me.lblT33.TabIndex = 336
        Me.lblT33.Tag = "33"
        Me.lblT33.Text = "D16-D13*"
        Me.lblT33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT23
        '
        Me.lblT23.BackColor = System.Drawing.Color.White
        Me.lblT23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT23.Location = New System.Drawing.Point(198, 150)
        Me.lblT23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT23.Name = "lblT23"
        Me.lblT23.Size = New System.Drawing.Size(78, 24)
        Me.lblT23.TabIndex = 335
        Me.lblT23.Tag = "23"
        Me.lblT23.Text = "D16-D13*"
        Me.lblT23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT13
        '
        Me.lblT13.BackColor = System.Drawing.Color.White
        Me.lblT13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT13.Location = New System.Drawing.Point(121, 150)
        Me.lblT13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT13.Name = "lblT13"
        Me.lblT13.Size = New System.Drawing.Size(78, 24)
        Me.lblT13.TabIndex = 334
        Me.lblT13.Tag = "13"
        Me.lblT13.Text = "D16-D13*"
        Me.lblT13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT3
        '
        Me.lblT3.BackColor = System.Drawing.Color.White
        Me.lblT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT3.Location = New System.Drawing.Point(44, 150)
        Me.lblT3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(78, 24)
        Me.lblT3.TabIndex = 333
        Me.lblT3.Tag = "3"
        Me.lblT3.Text = "D16-D13*"
        Me.lblT3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT44
        '
        Me.lblT44.BackColor = System.Drawing.Color.White
        Me.lblT44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT44.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT44.Location = New System.Drawing.Point(352, 127)
        Me.lblT44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT44.Name = "lblT44"
        Me.lblT44.Size = New System.Drawing.Size(78, 24)
        Me.lblT44.TabIndex = 332
        Me.lblT44.Tag = "44"
        Me.lblT44.Text = "D16-D13*"
        Me.lblT44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT34
        '
        Me.lblT34.BackColor = System.Drawing.Color.White
        Me.lblT34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT34.Location = New System.Drawing.Point(275, 127)
        Me.lblT34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT34.Name = "lblT34"
        Me.lblT34.Size = New System.Drawing.Size(78, 24)
        Me.lblT34.TabIndex = 331
        Me.lblT34.Tag = "34"
        Me.lblT34.Text = "D16-D13*"
        Me.lblT34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT24
        '
        Me.lblT24.BackColor = System.Drawing.Color.White
        Me.lblT24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT24.Location = New System.Drawing.Point(198, 127)
        Me.lblT24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT24.Name = "lblT24"
        Me.lblT24.Size = New System.Drawing.Size(78, 24)
        Me.lblT24.TabIndex = 330
        Me.lblT24.Tag = "24"
        Me.lblT24.Text = "D16-D13*"
        Me.lblT24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT14
        '
        Me.lblT14.BackColor = System.Drawing.Color.White
        Me.lblT14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT14.Location = New System.Drawing.Point(121, 127)
        Me.lblT14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT14.Name = "lblT14"
        Me.lblT14.Size = New System.Drawing.Size(78, 24)
        Me.lblT14.TabIndex = 329
        Me.lblT14.Tag = "14"
        Me.lblT14.Text = "D16-D13*"
        Me.lblT14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT4
        '
        Me.lblT4.BackColor = System.Drawing.Color.White
        Me.lblT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT4.Location = New System.Drawing.Point(44, 127)
        Me.lblT4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(78, 24)
        Me.lblT4.TabIndex = 328
        Me.lblT4.Tag = "4"
        Me.lblT4.Text = "D16-D13*"
        Me.lblT4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT40
        '
        Me.lblT40.BackColor = System.Drawing.Color.White
        Me.lblT40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT40.Location = New System.Drawing.Point(352, 219)
        Me.lblT40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT40.Name = "lblT40"
        Me.lblT40.Size = New System.Drawing.Size(78, 24)
        Me.lblT40.TabIndex = 352
        Me.lblT40.Tag = "40"
        Me.lblT40.Text = "D16-D13*"
        Me.lblT40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT30
        '
        Me.lblT30.BackColor = System.Drawing.Color.White
        Me.lblT30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT30.Location = New System.Drawing.Point(275, 219)
        Me.lblT30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT30.Name = "lblT30"
        Me.lblT30.Size = New System.Drawing.Size(78, 24)
        Me.lblT30.TabIndex = 351
        Me.lblT30.Tag = "30"
        Me.lblT30.Text = "D16-D13*"
        Me.lblT30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT20
        '
        Me.lblT20.BackColor = System.Drawing.Color.White
        Me.lblT20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT20.Location = New System.Drawing.Point(198, 219)
        Me.lblT20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT20.Name = "lblT20"
        Me.lblT20.Size = New System.Drawing.Size(78, 24)
        Me.lblT20.TabIndex = 350
        Me.lblT20.Tag = "20"
        Me.lblT20.Text = "D16-D13*"
        Me.lblT20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT10
        '
        Me.lblT10.BackColor = System.Drawing.Color.White
        Me.lblT10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT10.Location = New System.Drawing.Point(121, 219)
        Me.lblT10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT10.Name = "lblT10"
        Me.lblT10.Size = New System.Drawing.Size(78, 24)
        Me.lblT10.TabIndex = 349
        Me.lblT10.Tag = "10"
        Me.lblT10.Text = "D16-D13*"
        Me.lblT10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblT0
        '
        Me.lblT0.BackColor = System.Drawing.Color.White
        Me.lblT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblT0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblT0.Location = New System.Drawing.Point(44, 219)
        Me.lblT0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblT0.Name = "lblT0"
        Me.lblT0.Size = New System.Drawing.Size(78, 24)
        Me.lblT0.TabIndex = 348
        Me.lblT0.Tag = "0"
        Me.lblT0.Text = "D16-D13*"
        Me.lblT0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelT5
        '
        Me.PanelT5.BackColor = System.Drawing.SystemColors.Info
        Me.PanelT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelT5.Location = New System.Drawing.Point(429, 12)
        Me.PanelT5.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelT5.Name = "PanelT5"
        Me.PanelT5.Size = New System.Drawing.Size(78, 24)
        Me.PanelT5.TabIndex = 353
        '
        'LblLeft8
        '
        Me.LblLeft8.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft8.Location = New System.Drawing.Point(429, 35)
        Me.LblLeft8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft8.Name = "LblLeft8"
        Me.LblLeft8.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft8.TabIndex = 354
        Me.LblLeft8.Tag = "8"
        Me.LblLeft8.Text = "<<"
        Me.LblLeft8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft7
        '
        Me.LblLeft7.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft7.Location = New System.Drawing.Point(429, 58)
        Me.LblLeft7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft7.Name = "LblLeft7"
        Me.LblLeft7.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft7.TabIndex = 355
        Me.LblLeft7.Tag = "7"
        Me.LblLeft7.Text = "<<"
        Me.LblLeft7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft6
        '
        Me.LblLeft6.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft6.Location = New System.Drawing.Point(429, 81)
        Me.LblLeft6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft6.Name = "LblLeft6"
        Me.LblLeft6.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft6.TabIndex = 356
        Me.LblLeft6.Tag = "6"
        Me.LblLeft6.Text = "<<"
        Me.LblLeft6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft3
        '
        Me.LblLeft3.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft3.Location = New System.Drawing.Point(429, 150)
        Me.LblLeft3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft3.Name = "LblLeft3"
        Me.LblLeft3.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft3.TabIndex = 359
        Me.LblLeft3.Tag = "3"
        Me.LblLeft3.Text = "<<"
        Me.LblLeft3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft4
        '
        Me.LblLeft4.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft4.Location = New System.Drawing.Point(429, 127)
        Me.LblLeft4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft4.Name = "LblLeft4"
        Me.LblLeft4.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft4.TabIndex = 358
        Me.LblLeft4.Tag = "4"
        Me.LblLeft4.Text = "<<"
        Me.LblLeft4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft5
        '
        Me.LblLeft5.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft5.Location = New System.Drawing.Point(429, 104)
        Me.LblLeft5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft5.Name = "LblLeft5"
        Me.LblLeft5.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft5.TabIndex = 357
        Me.LblLeft5.Tag = "5"
        Me.LblLeft5.Text = "<<"
        Me.LblLeft5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft0
        '
        Me.LblLeft0.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft0.Location = New System.Drawing.Point(429, 219)
        Me.LblLeft0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft0.Name = "LblLeft0"
        Me.LblLeft0.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft0.TabIndex = 362
        Me.LblLeft0.Tag = "0"
        Me.LblLeft0.Text = "<<"
        Me.LblLeft0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft1
        '
        Me.LblLeft1.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft1.Location = New System.Drawing.Point(429, 196)
        Me.LblLeft1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft1.Name = "LblLeft1"
        Me.LblLeft1.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft1.TabIndex = 361
        Me.LblLeft1.Tag = "1"
        Me.LblLeft1.Text = "<<"
        Me.LblLeft1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeft2
        '
        Me.LblLeft2.BackColor = System.Drawing.SystemColors.Control
        Me.LblLeft2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeft2.Location = New System.Drawing.Point(429, 173)
        Me.LblLeft2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeft2.Name = "LblLeft2"
        Me.LblLeft2.Size = New System.Drawing.Size(78, 24)
        Me.LblLeft2.TabIndex = 360
        Me.LblLeft2.Tag = "2"
        Me.LblLeft2.Text = "<<"
        Me.LblLeft2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUp0
        '
        Me.LblUp0.BackColor = System.Drawing.SystemColors.Control
        Me.LblUp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUp0.Location = New System.Drawing.Point(44, 242)
        Me.LblUp0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUp0.Name = "LblUp0"
        Me.LblUp0.Size = New System.Drawing.Size(78, 24)
        Me.LblUp0.TabIndex = 363
        Me.LblUp0.Tag = "0"
        Me.LblUp0.Text = "<<"
        Me.LblUp0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUp10
        '
        Me.LblUp10.BackColor = System.Drawing.SystemColors.Control
        Me.LblUp10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUp10.Location = New System.Drawing.Point(121, 242)
        Me.LblUp10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUp10.Name = "LblUp10"
        Me.LblUp10.Size = New System.Drawing.Size(78, 24)
        Me.LblUp10.TabIndex = 365
        Me.LblUp10.Tag = "10"
        Me.LblUp10.Text = "<<"
        Me.LblUp10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUp20
        '
        Me.LblUp20.BackColor = System.Drawing.SystemColors.Control
        Me.LblUp20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUp20.Location = New System.Drawing.Point(198, 242)
        Me.LblUp20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUp20.Name = "LblUp20"
        Me.LblUp20.Size = New System.Drawing.Size(78, 24)
        Me.LblUp20.TabIndex = 366
        Me.LblUp20.Tag = "20"
        Me.LblUp20.Text = "<<"
        Me.LblUp20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUp30
        '
        Me.LblUp30.BackColor = System.Drawing.SystemColors.Control
        Me.LblUp30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUp30.Location = New System.Drawing.Point(275, 242)
        Me.LblUp30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUp30.Name = "LblUp30"
        Me.LblUp30.Size = New System.Drawing.Size(78, 24)
        Me.LblUp30.TabIndex = 367
        Me.LblUp30.Tag = "30"
        Me.LblUp30.Text = "<<"
        Me.LblUp30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUp40
        '
        Me.LblUp40.BackColor = System.Drawing.SystemColors.Control
        Me.LblUp40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUp40.Location = New System.Drawing.Point(352, 242)
        Me.LblUp40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUp40.Name = "LblUp40"
        Me.LblUp40.Size = New System.Drawing.Size(78, 24)
        Me.LblUp40.TabIndex = 368
        Me.LblUp40.Tag = "40"
        Me.LblUp40.Text = "<<"
        Me.LblUp40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAll
        '
        Me.LblAll.BackColor = System.Drawing.SystemColors.Control
        Me.LblAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAll.Location = New System.Drawing.Point(429, 242)
        Me.LblAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAll.Name = "LblAll"
        Me.LblAll.Size = New System.Drawing.Size(78, 24)
        Me.LblAll.TabIndex = 369
        Me.LblAll.Tag = "70"
        Me.LblAll.Text = "全指定"
        Me.LblAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.Info
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label8)
        Me.Panel13.Location = New System.Drawing.Point(12, 68)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(78, 24)
        Me.Panel13.TabIndex = 326
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 4)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "陸側"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.Info
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Location = New System.Drawing.Point(12, 45)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(78, 24)
        Me.Panel9.TabIndex = 325
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "海側"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.Info
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Location = New System.Drawing.Point(12, 22)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(78, 24)
        Me.Panel10.TabIndex = 317
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "フーチング"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.SystemColors.Info
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Location = New System.Drawing.Point(89, 22)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(78, 24)
        Me.Panel11.TabIndex = 319
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 4)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "上側"
        '
        'LblF0
        '
        Me.LblF0.BackColor = System.Drawing.Color.White
        Me.LblF0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblF0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblF0.Location = New System.Drawing.Point(89, 45)
        Me.LblF0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblF0.Name = "LblF0"
        Me.LblF0.Size = New System.Drawing.Size(78, 24)
        Me.LblF0.TabIndex = 318
        Me.LblF0.Tag = "0"
        Me.LblF0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.SystemColors.Info
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Location = New System.Drawing.Point(166, 22)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(78, 24)
        Me.Panel12.TabIndex = 321
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 4)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 15)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "下側"
        '
        'LblF1
        '
        Me.LblF1.BackColor = System.Drawing.Color.White
        Me.LblF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblF1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblF1.Location = New System.Drawing.Point(166, 45)
        Me.LblF1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblF1.Name = "LblF1"
        Me.LblF1.Size = New System.Drawing.Size(78, 24)
        Me.LblF1.TabIndex = 320
        Me.LblF1.Tag = "1"
        Me.LblF1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblF2
        '
        Me.LblF2.BackColor = System.Drawing.Color.White
        Me.LblF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblF2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblF2.Location = New System.Drawing.Point(89, 68)
        Me.LblF2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblF2.Name = "LblF2"
        Me.LblF2.Size = New System.Drawing.Size(78, 24)
        Me.LblF2.TabIndex = 323
        Me.LblF2.Tag = "2"
        Me.LblF2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLF3
        '
        Me.LbLF3.BackColor = System.Drawing.Color.White
        Me.LbLF3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLF3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LbLF3.Location = New System.Drawing.Point(166, 68)
        Me.LbLF3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LbLF3.Name = "LbLF3"
        Me.LbLF3.Size = New System.Drawing.Size(78, 24)
        Me.LbLF3.TabIndex = 324
        Me.LbLF3.Tag = "3"
        Me.LbLF3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Ivory
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label19)
        Me.Panel14.Controls.Add(Me.Label16)
        Me.Panel14.Location = New System.Drawing.Point(8, 23)
    End Sub

End Class
