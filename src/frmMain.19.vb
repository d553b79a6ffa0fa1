Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.TxtHanK3_R10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R10.Location = New System.Drawing.Point(145, 40)
        Me.TxtHanK3_R10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R10.Name = "TxtHanK3_R10"
        Me.TxtHanK3_R10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R10.TabIndex = 1
        '
        'TxtHanK3_U10
        '
        Me.TxtHanK3_U10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U10.Location = New System.Drawing.Point(74, 40)
        Me.TxtHanK3_U10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U10.Name = "TxtHanK3_U10"
        Me.TxtHanK3_U10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U10.TabIndex = 0
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(141, 21)
        Me.Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(67, 15)
        Me.Label613.TabIndex = 6
        Me.Label613.Text = "陸側反力"
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(71, 21)
        Me.Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(67, 15)
        Me.Label614.TabIndex = 5
        Me.Label614.Text = "海側反力"
        '
        'GroupBox115
        '
        Me.GroupBox115.Controls.Add(Me.Label567)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_B09)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_R09)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_U09)
        Me.GroupBox115.Controls.Add(Me.Label569)
        Me.GroupBox115.Controls.Add(Me.Label575)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_B08)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_B07)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_R08)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_U08)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_R07)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_U07)
        Me.GroupBox115.Controls.Add(Me.Label581)
        Me.GroupBox115.Controls.Add(Me.Label582)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_B06)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_B05)
        Me.GroupBox115.Controls.Add(Me.Label583)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_R06)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_U06)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_R05)
        Me.GroupBox115.Controls.Add(Me.TxtHanK2_U05)
        Me.GroupBox115.Controls.Add(Me.Label586)
        Me.GroupBox115.Controls.Add(Me.Label588)
        Me.GroupBox115.Location = New System.Drawing.Point(283, 178)
        Me.GroupBox115.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Name = "GroupBox115"
        Me.GroupBox115.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox115.TabIndex = 2
        Me.GroupBox115.TabStop = False
        Me.GroupBox115.Text = "底版反力－L.W.L上載なし(kN/m2)"
        '
        'Label567
        '
        Me.Label567.AutoSize = True
        Me.Label567.Location = New System.Drawing.Point(6, 134)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(68, 15)
        Me.Label567.TabIndex = 43
        Me.Label567.Text = "L2地震動"
        '
        'TxtHanK2_B09
        '
        Me.TxtHanK2_B09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B09.Location = New System.Drawing.Point(217, 132)
        Me.TxtHanK2_B09.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B09.Name = "TxtHanK2_B09"
        Me.TxtHanK2_B09.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B09.TabIndex = 14
        '
        'TxtHanK2_R09
        '
        Me.TxtHanK2_R09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R09.Location = New System.Drawing.Point(145, 132)
        Me.TxtHanK2_R09.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R09.Name = "TxtHanK2_R09"
        Me.TxtHanK2_R09.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R09.TabIndex = 13
        '
        'TxtHanK2_U09
        '
        Me.TxtHanK2_U09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U09.Location = New System.Drawing.Point(74, 132)
        Me.TxtHanK2_U09.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U09.Name = "TxtHanK2_U09"
        Me.TxtHanK2_U09.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U09.TabIndex = 12
        '
        'Label569
        '
        Me.Label569.AutoSize = True
        Me.Label569.Location = New System.Drawing.Point(6, 112)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(68, 15)
        Me.Label569.TabIndex = 35
        Me.Label569.Text = "L1地震動"
        '
        'Label575
        '
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(6, 89)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(67, 15)
        Me.Label575.TabIndex = 34
        Me.Label575.Text = "使用引波"
        '
        'TxtHanK2_B08
        '
        Me.TxtHanK2_B08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B08.Location = New System.Drawing.Point(217, 109)
        Me.TxtHanK2_B08.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B08.Name = "TxtHanK2_B08"
        Me.TxtHanK2_B08.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B08.TabIndex = 11
        '
        'TxtHanK2_B07
        '
        Me.TxtHanK2_B07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B07.Location = New System.Drawing.Point(217, 86)
        Me.TxtHanK2_B07.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B07.Name = "TxtHanK2_B07"
        Me.TxtHanK2_B07.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B07.TabIndex = 8
        '
        'TxtHanK2_R08
        '
        Me.TxtHanK2_R08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R08.Location = New System.Drawing.Point(145, 109)
        Me.TxtHanK2_R08.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R08.Name = "TxtHanK2_R08"
        Me.TxtHanK2_R08.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R08.TabIndex = 10
        '
        'TxtHanK2_U08
        '
        Me.TxtHanK2_U08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U08.Location = New System.Drawing.Point(74, 109)
        Me.TxtHanK2_U08.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U08.Name = "TxtHanK2_U08"
        Me.TxtHanK2_U08.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U08.TabIndex = 9
        '
        'TxtHanK2_R07
        '
        Me.TxtHanK2_R07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R07.Location = New System.Drawing.Point(145, 86)
        Me.TxtHanK2_R07.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R07.Name = "TxtHanK2_R07"
        Me.TxtHanK2_R07.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R07.TabIndex = 7
        '
        'TxtHanK2_U07
        '
        Me.TxtHanK2_U07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U07.Location = New System.Drawing.Point(74, 86)
        Me.TxtHanK2_U07.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U07.Name = "TxtHanK2_U07"
        Me.TxtHanK2_U07.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U07.TabIndex = 6
        '
        'Label581
        '
        Me.Label581.AutoSize = True
        Me.Label581.Location = New System.Drawing.Point(6, 66)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(67, 15)
        Me.Label581.TabIndex = 26
        Me.Label581.Text = "安全引波"
        '
        'Label582
        '
        Me.Label582.AutoSize = True
        Me.Label582.Location = New System.Drawing.Point(6, 43)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(52, 15)
        Me.Label582.TabIndex = 25
        Me.Label582.Text = "静穏時"
        '
        'TxtHanK2_B06
        '
        Me.TxtHanK2_B06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B06.Location = New System.Drawing.Point(217, 63)
        Me.TxtHanK2_B06.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B06.Name = "TxtHanK2_B06"
        Me.TxtHanK2_B06.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B06.TabIndex = 5
        '
        'TxtHanK2_B05
        '
        Me.TxtHanK2_B05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B05.Location = New System.Drawing.Point(217, 40)
        Me.TxtHanK2_B05.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B05.Name = "TxtHanK2_B05"
        Me.TxtHanK2_B05.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B05.TabIndex = 2
        '
        'Label583
        '
        Me.Label583.AutoSize = True
        Me.Label583.Location = New System.Drawing.Point(213, 21)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(73, 15)
        Me.Label583.TabIndex = 19
        Me.Label583.Text = "作用幅(m)"
        '
        'TxtHanK2_R06
        '
        Me.TxtHanK2_R06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R06.Location = New System.Drawing.Point(145, 63)
        Me.TxtHanK2_R06.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R06.Name = "TxtHanK2_R06"
        Me.TxtHanK2_R06.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R06.TabIndex = 4
        '
        'TxtHanK2_U06
        '
        Me.TxtHanK2_U06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U06.Location = New System.Drawing.Point(74, 63)
        Me.TxtHanK2_U06.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U06.Name = "TxtHanK2_U06"
        Me.TxtHanK2_U06.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U06.TabIndex = 3
        '
        'TxtHanK2_R05
        '
        Me.TxtHanK2_R05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R05.Location = New System.Drawing.Point(145, 40)
        Me.TxtHanK2_R05.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R05.Name = "TxtHanK2_R05"
        Me.TxtHanK2_R05.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R05.TabIndex = 1
        '
        'TxtHanK2_U05
        '
        Me.TxtHanK2_U05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U05.Location = New System.Drawing.Point(74, 40)
        Me.TxtHanK2_U05.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U05.Name = "TxtHanK2_U05"
        Me.TxtHanK2_U05.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U05.TabIndex = 0
        '
        'Label586
        '
        Me.Label586.AutoSize = True
        Me.Label586.Location = New System.Drawing.Point(141, 21)
        Me.Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(67, 15)
        Me.Label586.TabIndex = 6
        Me.Label586.Text = "陸側反力"
        '
        'Label588
        '
        Me.Label588.AutoSize = True
        Me.Label588.Location = New System.Drawing.Point(71, 21)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(67, 15)
        Me.Label588.TabIndex = 5
        Me.Label588.Text = "海側反力"
        '
        'GroupBox118
        '
        Me.GroupBox118.Controls.Add(Me.Label615)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_B09)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_R09)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_U09)
        Me.GroupBox118.Controls.Add(Me.Label616)
        Me.GroupBox118.Controls.Add(Me.Label617)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_B08)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_B07)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_R08)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_U08)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_R07)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_U07)
        Me.GroupBox118.Controls.Add(Me.Label618)
        Me.GroupBox118.Controls.Add(Me.Label619)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_B06)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_B05)
        Me.GroupBox118.Controls.Add(Me.Label620)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_R06)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_U06)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_R05)
        Me.GroupBox118.Controls.Add(Me.TxtHanK3_U05)
        Me.GroupBox118.Controls.Add(Me.Label621)
        Me.GroupBox118.Controls.Add(Me.Label622)
        Me.GroupBox118.Location = New System.Drawing.Point(599, 178)
        Me.GroupBox118.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Name = "GroupBox118"
        Me.GroupBox118.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox118.TabIndex = 5
        Me.GroupBox118.TabStop = False
        Me.GroupBox118.Text = "底版反力－L.W.L上載あり(kN/m2)"
        '
        'Label615
        '
        Me.Label615.AutoSize = True
        Me.Label615.Location = New System.Drawing.Point(6, 134)
        Me.Label615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(68, 15)
        Me.Label615.TabIndex = 43
        Me.Label615.Text = "L2地震動"
        '
        'TxtHanK3_B09
        '
        Me.TxtHanK3_B09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B09.Location = New System.Drawing.Point(217, 132)
        Me.TxtHanK3_B09.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B09.Name = "TxtHanK3_B09"
        Me.TxtHanK3_B09.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B09.TabIndex = 14
        '
        'TxtHanK3_R09
        '
        Me.TxtHanK3_R09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R09.Location = New System.Drawing.Point(145, 132)
        Me.TxtHanK3_R09.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R09.Name = "TxtHanK3_R09"
        Me.TxtHanK3_R09.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R09.TabIndex = 13
        '
        'TxtHanK3_U09
        '
        Me.TxtHanK3_U09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U09.Location = New System.Drawing.Point(74, 132)
        Me.TxtHanK3_U09.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U09.Name = "TxtHanK3_U09"
        Me.TxtHanK3_U09.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U09.TabIndex = 12
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(6, 112)
        Me.Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(68, 15)
        Me.Label616.TabIndex = 35
        Me.Label616.Text = "L1地震動"
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(6, 89)
        Me.Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(67, 15)
        Me.Label617.TabIndex = 34
        Me.Label617.Text = "使用引波"
        '
        'TxtHanK3_B08
        '
        Me.TxtHanK3_B08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B08.Location = New System.Drawing.Point(217, 109)
        Me.TxtHanK3_B08.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B08.Name = "TxtHanK3_B08"
        Me.TxtHanK3_B08.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B08.TabIndex = 11
        '
        'TxtHanK3_B07
        '
        Me.TxtHanK3_B07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B07.Location = New System.Drawing.Point(217, 86)
        Me.TxtHanK3_B07.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B07.Name = "TxtHanK3_B07"
        Me.TxtHanK3_B07.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B07.TabIndex = 8
        '
        'TxtHanK3_R08
        '
        Me.TxtHanK3_R08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R08.Location = New System.Drawing.Point(145, 109)
        Me.TxtHanK3_R08.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R08.Name = "TxtHanK3_R08"
        Me.TxtHanK3_R08.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R08.TabIndex = 10
        '
        'TxtHanK3_U08
        '
        Me.TxtHanK3_U08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U08.Location = New System.Drawing.Point(74, 109)
        Me.TxtHanK3_U08.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U08.Name = "TxtHanK3_U08"
        Me.TxtHanK3_U08.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U08.TabIndex = 9
        '
        'TxtHanK3_R07
        '
        Me.TxtHanK3_R07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R07.Location = New System.Drawing.Point(145, 86)
        Me.TxtHanK3_R07.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R07.Name = "TxtHanK3_R07"
        Me.TxtHanK3_R07.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R07.TabIndex = 7
        '
        'TxtHanK3_U07
        '
        Me.TxtHanK3_U07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U07.Location = New System.Drawing.Point(74, 86)
        Me.TxtHanK3_U07.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U07.Name = "TxtHanK3_U07"
        Me.TxtHanK3_U07.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U07.TabIndex = 6
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(6, 66)
        Me.Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(67, 15)
        Me.Label618.TabIndex = 26
        Me.Label618.Text = "安全引波"
        '
        'Label619
        '
        Me.Label619.AutoSize = True
        Me.Label619.Location = New System.Drawing.Point(6, 43)
        Me.Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(52, 15)
        Me.Label619.TabIndex = 25
        Me.Label619.Text = "静穏時"
        '
        'TxtHanK3_B06
        '
        Me.TxtHanK3_B06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B06.Location = New System.Drawing.Point(217, 63)
        Me.TxtHanK3_B06.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B06.Name = "TxtHanK3_B06"
        Me.TxtHanK3_B06.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B06.TabIndex = 5
        '
        'TxtHanK3_B05
        '
        Me.TxtHanK3_B05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B05.Location = New System.Drawing.Point(217, 40)
        Me.TxtHanK3_B05.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B05.Name = "TxtHanK3_B05"
        Me.TxtHanK3_B05.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B05.TabIndex = 2
        '
        'Label620
        '
        Me.Label620.AutoSize = True
        Me.Label620.Location = New System.Drawing.Point(213, 21)
        Me.Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(73, 15)
        Me.Label620.TabIndex = 19
        Me.Label620.Text = "作用幅(m)"
        '
        'TxtHanK3_R06
        '
        Me.TxtHanK3_R06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R06.Location = New System.Drawing.Point(145, 63)
        Me.TxtHanK3_R06.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R06.Name = "TxtHanK3_R06"
        Me.TxtHanK3_R06.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R06.TabIndex = 4
        '
        'TxtHanK3_U06
        '
        Me.TxtHanK3_U06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U06.Location = New System.Drawing.Point(74, 63)
        Me.TxtHanK3_U06.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U06.Name = "TxtHanK3_U06"
        Me.TxtHanK3_U06.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U06.TabIndex = 3
        '
        'TxtHanK3_R05
        '
        Me.TxtHanK3_R05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R05.Location = New System.Drawing.Point(145, 40)
        Me.TxtHanK3_R05.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R05.Name = "TxtHanK3_R05"
        Me.TxtHanK3_R05.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R05.TabIndex = 1
        '
        'TxtHanK3_U05
        '
        Me.TxtHanK3_U05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U05.Location = New System.Drawing.Point(74, 40)
        Me.TxtHanK3_U05.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U05.Name = "TxtHanK3_U05"
        Me.TxtHanK3_U05.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U05.TabIndex = 0
        '
        'Label621
        '
        Me.Label621.AutoSize = True
        Me.Label621.Location = New System.Drawing.Point(141, 21)
        Me.Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(67, 15)
        Me.Label621.TabIndex = 6
        Me.Label621.Text = "陸側反力"
        '
        'Label622
        '
        Me.Label622.AutoSize = True
        Me.Label622.Location = New System.Drawing.Point(71, 21)
        Me.Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(67, 15)
        Me.Label622.TabIndex = 5
        Me.Label622.Text = "海側反力"
        '
        'GroupBox116
        '
        Me.GroupBox116.Controls.Add(Me.Label590)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_B14)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_R14)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_U14)
        Me.GroupBox116.Controls.Add(Me.Label596)
        Me.GroupBox116.Controls.Add(Me.Label597)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_B13)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_B12)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_R13)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_U13)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_R12)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_U12)
        Me.GroupBox116.Controls.Add(Me.Label600)
        Me.GroupBox116.Controls.Add(Me.Label602)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_B11)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_B10)
        Me.GroupBox116.Controls.Add(Me.Label604)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_R11)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_U11)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_R10)
        Me.GroupBox116.Controls.Add(Me.TxtHanK2_U10)
        Me.GroupBox116.Controls.Add(Me.Label605)
        Me.GroupBox116.Controls.Add(Me.Label606)
        Me.GroupBox116.Location = New System.Drawing.Point(283, 348)
        Me.GroupBox116.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Name = "GroupBox116"
        Me.GroupBox116.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox116.TabIndex = 3
        Me.GroupBox116.TabStop = False
        Me.GroupBox116.Text = "底版反力－任意潮位上載なし(kN/m2)"
        '
        'Label590
        '
        Me.Label590.AutoSize = True
        Me.Label590.Location = New System.Drawing.Point(6, 134)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(68, 15)
        Me.Label590.TabIndex = 43
        Me.Label590.Text = "L2地震動"
        '
        'TxtHanK2_B14
        '
        Me.TxtHanK2_B14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B14.Location = New System.Drawing.Point(217, 132)
        Me.TxtHanK2_B14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B14.Name = "TxtHanK2_B14"
        Me.TxtHanK2_B14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B14.TabIndex = 14
        '
        'TxtHanK2_R14
        '
        Me.TxtHanK2_R14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R14.Location = New System.Drawing.Point(145, 132)
        Me.TxtHanK2_R14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R14.Name = "TxtHanK2_R14"
        Me.TxtHanK2_R14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R14.TabIndex = 13
        '
        'TxtHanK2_U14
        '
        Me.TxtHanK2_U14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U14.Location = New System.Drawing.Point(74, 132)
        Me.TxtHanK2_U14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U14.Name = "TxtHanK2_U14"
        Me.TxtHanK2_U14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U14.TabIndex = 12
        '
        'Label596
        '
        Me.Label596.AutoSize = True
        Me.Label596.Location = New System.Drawing.Point(6, 112)
        Me.Label596.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(68, 15)
        Me.Label596.TabIndex = 35
        Me.Label596.Text = "L1地震動"
        '
        'Label597
        '
        Me.Label597.AutoSize = True
        Me.Label597.Location = New System.Drawing.Point(6, 89)
        Me.Label597.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(67, 15)
        Me.Label597.TabIndex = 34
        Me.Label597.Text = "使用引波"
        '
        'TxtHanK2_B13
        '
        Me.TxtHanK2_B13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B13.Location = New System.Drawing.Point(217, 109)
        Me.TxtHanK2_B13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B13.Name = "TxtHanK2_B13"
        Me.TxtHanK2_B13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B13.TabIndex = 11
        '
        'TxtHanK2_B12
        '
        Me.TxtHanK2_B12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B12.Location = New System.Drawing.Point(217, 86)
        Me.TxtHanK2_B12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B12.Name = "TxtHanK2_B12"
        Me.TxtHanK2_B12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B12.TabIndex = 8
        '
        'TxtHanK2_R13
        '
        Me.TxtHanK2_R13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R13.Location = New System.Drawing.Point(145, 109)
        Me.TxtHanK2_R13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R13.Name = "TxtHanK2_R13"
        Me.TxtHanK2_R13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R13.TabIndex = 10
        '
        'TxtHanK2_U13
        '
        Me.TxtHanK2_U13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U13.Location = New System.Drawing.Point(74, 109)
        Me.TxtHanK2_U13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U13.Name = "TxtHanK2_U13"
        Me.TxtHanK2_U13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U13.TabIndex = 9
        '
        'TxtHanK2_R12
        '
        Me.TxtHanK2_R12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R12.Location = New System.Drawing.Point(145, 86)
        Me.TxtHanK2_R12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R12.Name = "TxtHanK2_R12"
        Me.TxtHanK2_R12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R12.TabIndex = 7
        '
        'TxtHanK2_U12
        '
        Me.TxtHanK2_U12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U12.Location = New System.Drawing.Point(74, 86)
        Me.TxtHanK2_U12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U12.Name = "TxtHanK2_U12"
        Me.TxtHanK2_U12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U12.TabIndex = 6
        '
        'Label600
        '
        Me.Label600.AutoSize = True
        Me.Label600.Location = New System.Drawing.Point(6, 66)
        Me.Label600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label600.Name = "Label600"
        Me.Label600.Size = New System.Drawing.Size(67, 15)
        Me.Label600.TabIndex = 26
        Me.Label600.Text = "断破引波"
        '
        'Label602
        '
        Me.Label602.AutoSize = True
        Me.Label602.Location = New System.Drawing.Point(6, 43)
        Me.Label602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label602.Name = "Label602"
        Me.Label602.Size = New System.Drawing.Size(52, 15)
        Me.Label602.TabIndex = 25
        Me.Label602.Text = "静穏時"
        '
        'TxtHanK2_B11
        '
        Me.TxtHanK2_B11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B11.Location = New System.Drawing.Point(217, 63)
        Me.TxtHanK2_B11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B11.Name = "TxtHanK2_B11"
        Me.TxtHanK2_B11.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B11.TabIndex = 5
        '
        'TxtHanK2_B10
        '
        Me.TxtHanK2_B10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B10.Location = New System.Drawing.Point(217, 40)
        Me.TxtHanK2_B10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B10.Name = "TxtHanK2_B10"
        Me.TxtHanK2_B10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B10.TabIndex = 2
        '
        'Label604
        '
        Me.Label604.AutoSize = True
        Me.Label604.Location = New System.Drawing.Point(213, 21)
        Me.Label604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label604.Name = "Label604"
        Me.Label604.Size = New System.Drawing.Size(73, 15)
        Me.Label604.TabIndex = 19
        Me.Label604.Text = "作用幅(m)"
        '
        'TxtHanK2_R11
        '
        Me.TxtHanK2_R11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R11.Location = New System.Drawing.Point(145, 63)
        Me.TxtHanK2_R11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R11.Name = "TxtHanK2_R11"
        Me.TxtHanK2_R11.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R11.TabIndex = 4
        '
        'TxtHanK2_U11
        '
        Me.TxtHanK2_U11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U11.Location = New System.Drawing.Point(74, 63)
        Me.TxtHanK2_U11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U11.Name = "TxtHanK2_U11"
        Me.TxtHanK2_U11.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U11.TabIndex = 3
        '
        'TxtHanK2_R10
        '
        Me.TxtHanK2_R10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R10.Location = New System.Drawing.Point(145, 40)
        Me.TxtHanK2_R10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R10.Name = "TxtHanK2_R10"
        Me.TxtHanK2_R10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R10.TabIndex = 1
        '
        'TxtHanK2_U10
        '
        Me.TxtHanK2_U10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U10.Location = New System.Drawing.Point(74, 40)
        Me.TxtHanK2_U10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U10.Name = "TxtHanK2_U10"
        Me.TxtHanK2_U10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U10.TabIndex = 0
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.Location = New System.Drawing.Point(141, 21)
        Me.Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(67, 15)
        Me.Label605.TabIndex = 6
        Me.Label605.Text = "陸側反力"
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.Location = New System.Drawing.Point(71, 21)
        Me.Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(67, 15)
        Me.Label606.TabIndex = 5
        Me.Label606.Text = "海側反力"
        '
        'GroupBox119
        '
        Me.GroupBox119.Controls.Add(Me.Label623)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_B04)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_R04)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_U04)
        Me.GroupBox119.Controls.Add(Me.Label624)
        Me.GroupBox119.Controls.Add(Me.Label625)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_B03)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_B02)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_R03)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_U03)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_R02)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_U02)
        Me.GroupBox119.Controls.Add(Me.Label628)
        Me.GroupBox119.Controls.Add(Me.Label629)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_B01)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_B00)
        Me.GroupBox119.Controls.Add(Me.Label630)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_R01)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_U01)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_R00)
        Me.GroupBox119.Controls.Add(Me.TxtHanK3_U00)
        Me.GroupBox119.Controls.Add(Me.Label631)
        Me.GroupBox119.Controls.Add(Me.Label636)
        Me.GroupBox119.Location = New System.Drawing.Point(599, 12)
        Me.GroupBox119.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox119.Name = "GroupBox119"
        Me.GroupBox119.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox119.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox119.TabIndex = 4
        Me.GroupBox119.TabStop = False
        Me.GroupBox119.Text = "底版反力－H.W.L上載あり(kN/m2)"
        '
        'Label623
        '
        Me.Label623.AutoSize = True
        Me.Label623.Location = New System.Drawing.Point(6, 134)
        Me.Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(68, 15)
        Me.Label623.TabIndex = 43
        Me.Label623.Text = "L2地震動"
        '
        'TxtHanK3_B04
        '
        Me.TxtHanK3_B04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B04.Location = New System.Drawing.Point(217, 132)
        Me.TxtHanK3_B04.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B04.Name = "TxtHanK3_B04"
        Me.TxtHanK3_B04.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B04.TabIndex = 14
        '
        'TxtHanK3_R04
        '
        Me.TxtHanK3_R04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R04.Location = New System.Drawing.Point(145, 132)
        Me.TxtHanK3_R04.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R04.Name = "TxtHanK3_R04"
        Me.TxtHanK3_R04.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R04.TabIndex = 13
        '
        'TxtHanK3_U04
        '
        Me.TxtHanK3_U04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U04.Location = New System.Drawing.Point(74, 132)
        Me.TxtHanK3_U04.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U04.Name = "TxtHanK3_U04"
        Me.TxtHanK3_U04.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U04.TabIndex = 12
        '
        'Label624
        '
        Me.Label624.AutoSize = True
        Me.Label624.Location = New System.Drawing.Point(6, 112)
        Me.Label624.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label624.Name = "Label624"
        Me.Label624.Size = New System.Drawing.Size(68, 15)
        Me.Label624.TabIndex = 35
        Me.Label624.Text = "L1地震動"
        '
        'Label625
        '
        Me.Label625.AutoSize = True
        Me.Label625.Location = New System.Drawing.Point(6, 89)
        Me.Label625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(67, 15)
        Me.Label625.TabIndex = 34
        Me.Label625.Text = "使用引波"
        '
        'TxtHanK3_B03
        '
        Me.TxtHanK3_B03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B03.Location = New System.Drawing.Point(217, 109)
        Me.TxtHanK3_B03.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B03.Name = "TxtHanK3_B03"
        Me.TxtHanK3_B03.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B03.TabIndex = 11
        '
        'TxtHanK3_B02
        '
        Me.TxtHanK3_B02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B02.Location = New System.Drawing.Point(217, 86)
        Me.TxtHanK3_B02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B02.Name = "TxtHanK3_B02"
        Me.TxtHanK3_B02.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B02.TabIndex = 8
        '
        'TxtHanK3_R03
        '
        Me.TxtHanK3_R03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R03.Location = New System.Drawing.Point(145, 109)
        Me.TxtHanK3_R03.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R03.Name = "TxtHanK3_R03"
        Me.TxtHanK3_R03.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R03.TabIndex = 10
        '
        'TxtHanK3_U03
        '
        Me.TxtHanK3_U03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U03.Location = New System.Drawing.Point(74, 109)
        Me.TxtHanK3_U03.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U03.Name = "TxtHanK3_U03"
        Me.TxtHanK3_U03.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U03.TabIndex = 9
        '
        'TxtHanK3_R02
        '
        Me.TxtHanK3_R02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R02.Location = New System.Drawing.Point(145, 86)
        Me.TxtHanK3_R02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R02.Name = "TxtHanK3_R02"
        Me.TxtHanK3_R02.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R02.TabIndex = 7
        '
        'TxtHanK3_U02
        '
        Me.TxtHanK3_U02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U02.Location = New System.Drawing.Point(74, 86)
        Me.TxtHanK3_U02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U02.Name = "TxtHanK3_U02"
        Me.TxtHanK3_U02.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U02.TabIndex = 6
        '
        'Label628
        '
        Me.Label628.AutoSize = True
        Me.Label628.Location = New System.Drawing.Point(6, 66)
        Me.Label628.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(67, 15)
        Me.Label628.TabIndex = 26
        Me.Label628.Text = "安全引波"
        '
        'Label629
        '
        Me.Label629.AutoSize = True
        Me.Label629.Location = New System.Drawing.Point(6, 43)
        Me.Label629.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(52, 15)
        Me.Label629.TabIndex = 25
        Me.Label629.Text = "静穏時"
        '
        'TxtHanK3_B01
        '
        Me.TxtHanK3_B01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B01.Location = New System.Drawing.Point(217, 63)
        Me.TxtHanK3_B01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B01.Name = "TxtHanK3_B01"
        Me.TxtHanK3_B01.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B01.TabIndex = 5
        '
        'TxtHanK3_B00
        '
        Me.TxtHanK3_B00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B00.Location = New System.Drawing.Point(217, 40)
        Me.TxtHanK3_B00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B00.Name = "TxtHanK3_B00"
        Me.TxtHanK3_B00.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B00.TabIndex = 2
        '
        'Label630
        '
        Me.Label630.AutoSize = True
        Me.Label630.Location = New System.Drawing.Point(213, 21)
        Me.Label630.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label630.Name = "Label630"
        Me.Label630.Size = New System.Drawing.Size(73, 15)
        Me.Label630.TabIndex = 19
        Me.Label630.Text = "作用幅(m)"
        '
        'TxtHanK3_R01
        '
        Me.TxtHanK3_R01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R01.Location = New System.Drawing.Point(145, 63)
        Me.TxtHanK3_R01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R01.Name = "TxtHanK3_R01"
        Me.TxtHanK3_R01.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R01.TabIndex = 4
        '
        'TxtHanK3_U01
        '
        Me.TxtHanK3_U01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U01.Location = New System.Drawing.Point(74, 63)
        Me.TxtHanK3_U01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U01.Name = "TxtHanK3_U01"
        Me.TxtHanK3_U01.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U01.TabIndex = 3
        '
        'TxtHanK3_R00
        '
        Me.TxtHanK3_R00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R00.Location = New System.Drawing.Point(145, 40)
        Me.TxtHanK3_R00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R00.Name = "TxtHanK3_R00"
        Me.TxtHanK3_R00.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R00.TabIndex = 1
        '
        'TxtHanK3_U00
        '
        Me.TxtHanK3_U00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U00.Location = New System.Drawing.Point(74, 40)
        Me.TxtHanK3_U00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U00.Name = "TxtHanK3_U00"
        Me.TxtHanK3_U00.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U00.TabIndex = 0
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(141, 21)
        Me.Label631.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(67, 15)
        Me.Label631.TabIndex = 6
        Me.Label631.Text = "陸側反力"
        '
        'Label636
        '
        Me.Label636.AutoSize = True
        Me.Label636.Location = New System.Drawing.Point(71, 21)
        Me.Label636.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label636.Name = "Label636"
        Me.Label636.Size = New System.Drawing.Size(67, 15)
        Me.Label636.TabIndex = 5
        Me.Label636.Text = "海側反力"
        '
        'GroupBoxTeiBase
        '
        Me.GroupBoxTeiBase.Location = New System.Drawing.Point(12, 30)
        Me.GroupBoxTeiBase.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTeiBase.Name = "GroupBoxTeiBase"
        Me.GroupBoxTeiBase.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxTeiBase.Size = New System.Drawing.Size(130, 47)
        Me.GroupBoxTeiBase.TabIndex = 14
        Me.GroupBoxTeiBase.TabStop = False
        Me.GroupBoxTeiBase.Text = "配置基準用"
        Me.GroupBoxTeiBase.Visible = False
        '
        'Lbl底版全体幅
        '
        Me.Lbl底版全体幅.AutoSize = True
        Me.Lbl底版全体幅.Location = New System.Drawing.Point(100, 12)
        Me.Lbl底版全体幅.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl底版全体幅.Name = "Lbl底版全体幅"
        Me.Lbl底版全体幅.Size = New System.Drawing.Size(133, 15)
        Me.Lbl底版全体幅.TabIndex = 4
        Me.Lbl底版全体幅.Text = "底版全体幅 0.000m"
        '
        'TabPage揚圧力
        '
        Me.TabPage揚圧力.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage揚圧力.Controls.Add(Me.PanelYouB1)
        Me.TabPage揚圧力.Controls.Add(Me.GroupBox73)
        Me.TabPage揚圧力.Controls.Add(Me.GroupBox72)
        Me.TabPage揚圧力.Controls.Add(Me.Label242)
        Me.TabPage揚圧力.Controls.Add(Me.PanelYouK1)
        Me.TabPage揚圧力.Controls.Add(Me.GroupBoxYouBase)
        Me.TabPage揚圧力.Location = New System.Drawing.Point(4, 25)
        Me.TabPage揚圧力.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage揚圧力.Name = "TabPage揚圧力"
        Me.TabPage揚圧力.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage揚圧力.Size = New System.Drawing.Size(231, 52)
        Me.TabPage揚圧力.TabIndex = 0
        Me.TabPage揚圧力.Text = "揚圧力"
        '
        'PanelYouB1
        '
        Me.PanelYouB1.Controls.Add(Me.GroupBox終局揚圧力標準)
        Me.PanelYouB1.Controls.Add(Me.GroupBox使用揚圧力標準)
        Me.PanelYouB1.Controls.Add(Me.GroupBox終局揚圧力堤頭)
        Me.PanelYouB1.Controls.Add(Me.GroupBox使用揚圧力堤頭)
        Me.PanelYouB1.Location = New System.Drawing.Point(134, 246)
        Me.PanelYouB1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelYouB1.Name = "PanelYouB1"
        Me.PanelYouB1.Size = New System.Drawing.Size(820, 410)
        Me.PanelYouB1.TabIndex = 7
        '
        'GroupBox終局揚圧力標準
        '
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label589)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoNai6)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoNai5)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoGai6)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoGai5)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoNai4)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoGai4)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label40)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label43)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label44)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoNai2)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoNai1)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoGai2)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoGai1)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoNai0)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.TxtYoPHyoGai0)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label42)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label41)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label39)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label38)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label37)
        Me.GroupBox終局揚圧力標準.Controls.Add(Me.Label36)
        Me.GroupBox終局揚圧力標準.Location = New System.Drawing.Point(19, 21)
        Me.GroupBox終局揚圧力標準.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局揚圧力標準.Name = "GroupBox終局揚圧力標準"
        Me.GroupBox終局揚圧力標準.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局揚圧力標準.Size = New System.Drawing.Size(377, 165)
        Me.GroupBox終局揚圧力標準.TabIndex = 0
        Me.GroupBox終局揚圧力標準.TabStop = False
        Me.GroupBox終局揚圧力標準.Text = "断面破壊－揚圧力(kN/m2)－標準方向"
        '
        'Label589
        '
        Me.Label589.AutoSize = True
        Me.Label589.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label589.ForeColor = System.Drawing.Color.Red
        Me.Label589.Location = New System.Drawing.Point(18, 24)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(57, 12)
        Me.Label589.TabIndex = 13
        Me.Label589.Text = "※防波堤"
        Me.Label589.Visible = False
        '
        'TxtYoPHyoNai6
        '
        Me.TxtYoPHyoNai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai6.Location = New System.Drawing.Point(297, 124)
        Me.TxtYoPHyoNai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai6.Name = "TxtYoPHyoNai6"
        Me.TxtYoPHyoNai6.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai6.TabIndex = 26
        '
        'TxtYoPHyoNai5
        '
        Me.TxtYoPHyoNai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai5.Location = New System.Drawing.Point(297, 96)
        Me.TxtYoPHyoNai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai5.Name = "TxtYoPHyoNai5"
        Me.TxtYoPHyoNai5.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai5.TabIndex = 25
        '
        'TxtYoPHyoGai6
        '
        Me.TxtYoPHyoGai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai6.Location = New System.Drawing.Point(227, 124)
        Me.TxtYoPHyoGai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai6.Name = "TxtYoPHyoGai6"
        Me.TxtYoPHyoGai6.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai6.TabIndex = 24
        '
        'TxtYoPHyoGai5
        '
        Me.TxtYoPHyoGai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai5.Location = New System.Drawing.Point(227, 96)
        Me.TxtYoPHyoGai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai5.Name = "TxtYoPHyoGai5"
        Me.TxtYoPHyoGai5.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai5.TabIndex = 23
        '
        'TxtYoPHyoNai4
        '
        Me.TxtYoPHyoNai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai4.Location = New System.Drawing.Point(297, 69)
        Me.TxtYoPHyoNai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai4.Name = "TxtYoPHyoNai4"
        Me.TxtYoPHyoNai4.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai4.TabIndex = 22
        '
        'TxtYoPHyoGai4
        '
        Me.TxtYoPHyoGai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai4.Location = New System.Drawing.Point(227, 69)
        Me.TxtYoPHyoGai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai4.Name = "TxtYoPHyoGai4"
        Me.TxtYoPHyoGai4.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai4.TabIndex = 21
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(295, 50)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(52, 15)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "港内側"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(224, 50)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 15)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "港外側"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(263, 24)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 15)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "波の谷"
        '
        'TxtYoPHyoNai2
        '
        Me.TxtYoPHyoNai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai2.Location = New System.Drawing.Point(148, 124)
        Me.TxtYoPHyoNai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai2.Name = "TxtYoPHyoNai2"
        Me.TxtYoPHyoNai2.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai2.TabIndex = 14
        '
        'TxtYoPHyoNai1
        '
        Me.TxtYoPHyoNai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai1.Location = New System.Drawing.Point(148, 96)
        Me.TxtYoPHyoNai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai1.Name = "TxtYoPHyoNai1"
        Me.TxtYoPHyoNai1.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai1.TabIndex = 13
    End Sub

End Class
