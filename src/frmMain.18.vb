Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()

        '
        'GroupBox使用反力堤頭
        '
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiGai8)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label267)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label268)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label269)
        Me.GroupBox使用反力堤頭.Location = New System.Drawing.Point(342, 256)
        Me.GroupBox使用反力堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用反力堤頭.Name = "GroupBox使用反力堤頭"
        Me.GroupBox使用反力堤頭.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用反力堤頭.Size = New System.Drawing.Size(331, 219)
        Me.GroupBox使用反力堤頭.TabIndex = 4
        Me.GroupBox使用反力堤頭.TabStop = False
        Me.GroupBox使用反力堤頭.Text = "使用性－底版反力(kN/m2)－堤頭方向"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(58, 187)
        Me.Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(49, 15)
        Me.Label258.TabIndex = 44
        Me.Label258.Text = "波の谷"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(58, 158)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(49, 15)
        Me.Label259.TabIndex = 43
        Me.Label259.Text = "波の山"
        '
        'TxtHanBTeiHaba14
        '
        Me.TxtHanBTeiHaba14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba14.Location = New System.Drawing.Point(253, 184)
        Me.TxtHanBTeiHaba14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba14.Name = "TxtHanBTeiHaba14"
        Me.TxtHanBTeiHaba14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba14.TabIndex = 17
        '
        'TxtHanBTeiHaba10
        '
        Me.TxtHanBTeiHaba10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba10.Location = New System.Drawing.Point(253, 156)
        Me.TxtHanBTeiHaba10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba10.Name = "TxtHanBTeiHaba10"
        Me.TxtHanBTeiHaba10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba10.TabIndex = 14
        '
        'TxtHanBTeiNai14
        '
        Me.TxtHanBTeiNai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai14.Location = New System.Drawing.Point(183, 184)
        Me.TxtHanBTeiNai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai14.Name = "TxtHanBTeiNai14"
        Me.TxtHanBTeiNai14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai14.TabIndex = 16
        '
        'TxtHanBTeiGai14
        '
        Me.TxtHanBTeiGai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai14.Location = New System.Drawing.Point(113, 184)
        Me.TxtHanBTeiGai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai14.Name = "TxtHanBTeiGai14"
        Me.TxtHanBTeiGai14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai14.TabIndex = 15
        '
        'TxtHanBTeiNai10
        '
        Me.TxtHanBTeiNai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai10.Location = New System.Drawing.Point(183, 156)
        Me.TxtHanBTeiNai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai10.Name = "TxtHanBTeiNai10"
        Me.TxtHanBTeiNai10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai10.TabIndex = 13
        '
        'TxtHanBTeiGai10
        '
        Me.TxtHanBTeiGai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai10.Location = New System.Drawing.Point(113, 156)
        Me.TxtHanBTeiGai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai10.Name = "TxtHanBTeiGai10"
        Me.TxtHanBTeiGai10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai10.TabIndex = 12
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(3, 159)
        Me.Label260.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(67, 15)
        Me.Label260.TabIndex = 36
        Me.Label260.Text = "任意潮位"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(58, 131)
        Me.Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(49, 15)
        Me.Label261.TabIndex = 35
        Me.Label261.Text = "波の谷"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(58, 103)
        Me.Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(49, 15)
        Me.Label262.TabIndex = 34
        Me.Label262.Text = "波の山"
        '
        'TxtHanBTeiHaba13
        '
        Me.TxtHanBTeiHaba13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba13.Location = New System.Drawing.Point(253, 128)
        Me.TxtHanBTeiHaba13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba13.Name = "TxtHanBTeiHaba13"
        Me.TxtHanBTeiHaba13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba13.TabIndex = 11
        '
        'TxtHanBTeiHaba9
        '
        Me.TxtHanBTeiHaba9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba9.Location = New System.Drawing.Point(253, 100)
        Me.TxtHanBTeiHaba9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba9.Name = "TxtHanBTeiHaba9"
        Me.TxtHanBTeiHaba9.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba9.TabIndex = 8
        '
        'TxtHanBTeiNai13
        '
        Me.TxtHanBTeiNai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai13.Location = New System.Drawing.Point(183, 128)
        Me.TxtHanBTeiNai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai13.Name = "TxtHanBTeiNai13"
        Me.TxtHanBTeiNai13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai13.TabIndex = 10
        '
        'TxtHanBTeiGai13
        '
        Me.TxtHanBTeiGai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai13.Location = New System.Drawing.Point(113, 128)
        Me.TxtHanBTeiGai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai13.Name = "TxtHanBTeiGai13"
        Me.TxtHanBTeiGai13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai13.TabIndex = 9
        '
        'TxtHanBTeiNai9
        '
        Me.TxtHanBTeiNai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai9.Location = New System.Drawing.Point(183, 100)
        Me.TxtHanBTeiNai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai9.Name = "TxtHanBTeiNai9"
        Me.TxtHanBTeiNai9.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai9.TabIndex = 7
        '
        'TxtHanBTeiGai9
        '
        Me.TxtHanBTeiGai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai9.Location = New System.Drawing.Point(113, 100)
        Me.TxtHanBTeiGai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai9.Name = "TxtHanBTeiGai9"
        Me.TxtHanBTeiGai9.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai9.TabIndex = 6
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(3, 103)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(40, 15)
        Me.Label263.TabIndex = 27
        Me.Label263.Text = "L.W.L"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(58, 75)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(49, 15)
        Me.Label264.TabIndex = 26
        Me.Label264.Text = "波の谷"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(58, 49)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(49, 15)
        Me.Label265.TabIndex = 25
        Me.Label265.Text = "波の山"
        '
        'TxtHanBTeiHaba12
        '
        Me.TxtHanBTeiHaba12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba12.Location = New System.Drawing.Point(253, 71)
        Me.TxtHanBTeiHaba12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba12.Name = "TxtHanBTeiHaba12"
        Me.TxtHanBTeiHaba12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba12.TabIndex = 5
        '
        'TxtHanBTeiHaba8
        '
        Me.TxtHanBTeiHaba8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba8.Location = New System.Drawing.Point(253, 44)
        Me.TxtHanBTeiHaba8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba8.Name = "TxtHanBTeiHaba8"
        Me.TxtHanBTeiHaba8.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba8.TabIndex = 2
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(253, 25)
        Me.Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(73, 15)
        Me.Label266.TabIndex = 19
        Me.Label266.Text = "作用幅(m)"
        '
        'TxtHanBTeiNai12
        '
        Me.TxtHanBTeiNai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai12.Location = New System.Drawing.Point(183, 71)
        Me.TxtHanBTeiNai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai12.Name = "TxtHanBTeiNai12"
        Me.TxtHanBTeiNai12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai12.TabIndex = 4
        '
        'TxtHanBTeiGai12
        '
        Me.TxtHanBTeiGai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai12.Location = New System.Drawing.Point(113, 72)
        Me.TxtHanBTeiGai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai12.Name = "TxtHanBTeiGai12"
        Me.TxtHanBTeiGai12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai12.TabIndex = 3
        '
        'TxtHanBTeiNai8
        '
        Me.TxtHanBTeiNai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai8.Location = New System.Drawing.Point(183, 44)
        Me.TxtHanBTeiNai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai8.Name = "TxtHanBTeiNai8"
        Me.TxtHanBTeiNai8.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai8.TabIndex = 1
        '
        'TxtHanBTeiGai8
        '
        Me.TxtHanBTeiGai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai8.Location = New System.Drawing.Point(113, 44)
        Me.TxtHanBTeiGai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai8.Name = "TxtHanBTeiGai8"
        Me.TxtHanBTeiGai8.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai8.TabIndex = 0
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(181, 25)
        Me.Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(52, 15)
        Me.Label267.TabIndex = 6
        Me.Label267.Text = "堤幹側"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(111, 25)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(52, 15)
        Me.Label268.TabIndex = 5
        Me.Label268.Text = "堤頭側"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(3, 49)
        Me.Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(42, 15)
        Me.Label269.TabIndex = 0
        Me.Label269.Text = "H.W.L"
        '
        'GroupBox使用反力標準
        '
        Me.GroupBox使用反力標準.Controls.Add(Me.Label102)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label107)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoHaba14)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoHaba10)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoNai14)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoGai14)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoNai10)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoGai10)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label108)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label109)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label110)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoHaba13)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoHaba9)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoNai13)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoGai13)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoNai9)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoGai9)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label117)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label118)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label184)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoHaba12)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoHaba8)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label185)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoNai12)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoGai12)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoNai8)
        Me.GroupBox使用反力標準.Controls.Add(Me.TxtHanBHyoGai8)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label187)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label192)
        Me.GroupBox使用反力標準.Controls.Add(Me.Label194)
        Me.GroupBox使用反力標準.Location = New System.Drawing.Point(342, 12)
        Me.GroupBox使用反力標準.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用反力標準.Name = "GroupBox使用反力標準"
        Me.GroupBox使用反力標準.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用反力標準.Size = New System.Drawing.Size(331, 219)
        Me.GroupBox使用反力標準.TabIndex = 1
        Me.GroupBox使用反力標準.TabStop = False
        Me.GroupBox使用反力標準.Text = "使用性－底版反力(kN/m2)－標準方向"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(58, 187)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(49, 15)
        Me.Label102.TabIndex = 44
        Me.Label102.Text = "波の谷"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(58, 158)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(49, 15)
        Me.Label107.TabIndex = 43
        Me.Label107.Text = "波の山"
        '
        'TxtHanBHyoHaba14
        '
        Me.TxtHanBHyoHaba14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba14.Location = New System.Drawing.Point(253, 184)
        Me.TxtHanBHyoHaba14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba14.Name = "TxtHanBHyoHaba14"
        Me.TxtHanBHyoHaba14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba14.TabIndex = 17
        '
        'TxtHanBHyoHaba10
        '
        Me.TxtHanBHyoHaba10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba10.Location = New System.Drawing.Point(253, 156)
        Me.TxtHanBHyoHaba10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba10.Name = "TxtHanBHyoHaba10"
        Me.TxtHanBHyoHaba10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba10.TabIndex = 14
        '
        'TxtHanBHyoNai14
        '
        Me.TxtHanBHyoNai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai14.Location = New System.Drawing.Point(183, 184)
        Me.TxtHanBHyoNai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai14.Name = "TxtHanBHyoNai14"
        Me.TxtHanBHyoNai14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai14.TabIndex = 16
        '
        'TxtHanBHyoGai14
        '
        Me.TxtHanBHyoGai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai14.Location = New System.Drawing.Point(113, 184)
        Me.TxtHanBHyoGai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai14.Name = "TxtHanBHyoGai14"
        Me.TxtHanBHyoGai14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai14.TabIndex = 15
        '
        'TxtHanBHyoNai10
        '
        Me.TxtHanBHyoNai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai10.Location = New System.Drawing.Point(183, 156)
        Me.TxtHanBHyoNai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai10.Name = "TxtHanBHyoNai10"
        Me.TxtHanBHyoNai10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai10.TabIndex = 13
        '
        'TxtHanBHyoGai10
        '
        Me.TxtHanBHyoGai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai10.Location = New System.Drawing.Point(113, 156)
        Me.TxtHanBHyoGai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai10.Name = "TxtHanBHyoGai10"
        Me.TxtHanBHyoGai10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai10.TabIndex = 12
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(3, 159)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(67, 15)
        Me.Label108.TabIndex = 36
        Me.Label108.Text = "任意潮位"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(58, 131)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(49, 15)
        Me.Label109.TabIndex = 35
        Me.Label109.Text = "波の谷"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(58, 103)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(49, 15)
        Me.Label110.TabIndex = 34
        Me.Label110.Text = "波の山"
        '
        'TxtHanBHyoHaba13
        '
        Me.TxtHanBHyoHaba13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba13.Location = New System.Drawing.Point(253, 128)
        Me.TxtHanBHyoHaba13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba13.Name = "TxtHanBHyoHaba13"
        Me.TxtHanBHyoHaba13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba13.TabIndex = 11
        '
        'TxtHanBHyoHaba9
        '
        Me.TxtHanBHyoHaba9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba9.Location = New System.Drawing.Point(253, 100)
        Me.TxtHanBHyoHaba9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba9.Name = "TxtHanBHyoHaba9"
        Me.TxtHanBHyoHaba9.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba9.TabIndex = 8
        '
        'TxtHanBHyoNai13
        '
        Me.TxtHanBHyoNai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai13.Location = New System.Drawing.Point(183, 128)
        Me.TxtHanBHyoNai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai13.Name = "TxtHanBHyoNai13"
        Me.TxtHanBHyoNai13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai13.TabIndex = 10
        '
        'TxtHanBHyoGai13
        '
        Me.TxtHanBHyoGai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai13.Location = New System.Drawing.Point(113, 128)
        Me.TxtHanBHyoGai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai13.Name = "TxtHanBHyoGai13"
        Me.TxtHanBHyoGai13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai13.TabIndex = 9
        '
        'TxtHanBHyoNai9
        '
        Me.TxtHanBHyoNai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai9.Location = New System.Drawing.Point(183, 100)
        Me.TxtHanBHyoNai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai9.Name = "TxtHanBHyoNai9"
        Me.TxtHanBHyoNai9.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai9.TabIndex = 7
        '
        'TxtHanBHyoGai9
        '
        Me.TxtHanBHyoGai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai9.Location = New System.Drawing.Point(113, 100)
        Me.TxtHanBHyoGai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai9.Name = "TxtHanBHyoGai9"
        Me.TxtHanBHyoGai9.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai9.TabIndex = 6
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(3, 103)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(40, 15)
        Me.Label117.TabIndex = 27
        Me.Label117.Text = "L.W.L"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(58, 75)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(49, 15)
        Me.Label118.TabIndex = 26
        Me.Label118.Text = "波の谷"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(58, 49)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(49, 15)
        Me.Label184.TabIndex = 25
        Me.Label184.Text = "波の山"
        '
        'TxtHanBHyoHaba12
        '
        Me.TxtHanBHyoHaba12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba12.Location = New System.Drawing.Point(253, 71)
        Me.TxtHanBHyoHaba12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba12.Name = "TxtHanBHyoHaba12"
        Me.TxtHanBHyoHaba12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba12.TabIndex = 5
        '
        'TxtHanBHyoHaba8
        '
        Me.TxtHanBHyoHaba8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba8.Location = New System.Drawing.Point(253, 44)
        Me.TxtHanBHyoHaba8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba8.Name = "TxtHanBHyoHaba8"
        Me.TxtHanBHyoHaba8.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba8.TabIndex = 2
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(253, 25)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(73, 15)
        Me.Label185.TabIndex = 19
        Me.Label185.Text = "作用幅(m)"
        '
        'TxtHanBHyoNai12
        '
        Me.TxtHanBHyoNai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai12.Location = New System.Drawing.Point(183, 71)
        Me.TxtHanBHyoNai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai12.Name = "TxtHanBHyoNai12"
        Me.TxtHanBHyoNai12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai12.TabIndex = 4
        '
        'TxtHanBHyoGai12
        '
        Me.TxtHanBHyoGai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai12.Location = New System.Drawing.Point(113, 72)
        Me.TxtHanBHyoGai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai12.Name = "TxtHanBHyoGai12"
        Me.TxtHanBHyoGai12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai12.TabIndex = 3
        '
        'TxtHanBHyoNai8
        '
        Me.TxtHanBHyoNai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai8.Location = New System.Drawing.Point(183, 44)
        Me.TxtHanBHyoNai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai8.Name = "TxtHanBHyoNai8"
        Me.TxtHanBHyoNai8.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai8.TabIndex = 1
        '
        'TxtHanBHyoGai8
        '
        Me.TxtHanBHyoGai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai8.Location = New System.Drawing.Point(113, 44)
        Me.TxtHanBHyoGai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai8.Name = "TxtHanBHyoGai8"
        Me.TxtHanBHyoGai8.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai8.TabIndex = 0
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(181, 25)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(52, 15)
        Me.Label187.TabIndex = 6
        Me.Label187.Text = "港内側"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(111, 25)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(52, 15)
        Me.Label192.TabIndex = 5
        Me.Label192.Text = "港外側"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(3, 49)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(42, 15)
        Me.Label194.TabIndex = 0
        Me.Label194.Text = "H.W.L"
        '
        'PanelTeiK2
        '
        Me.PanelTeiK2.Controls.Add(Me.GroupBox113)
        Me.PanelTeiK2.Controls.Add(Me.Label733)
        Me.PanelTeiK2.Controls.Add(Me.GroupBox112)
        Me.PanelTeiK2.Controls.Add(Me.GroupBox117)
        Me.PanelTeiK2.Controls.Add(Me.GroupBox115)
        Me.PanelTeiK2.Controls.Add(Me.GroupBox118)
        Me.PanelTeiK2.Controls.Add(Me.GroupBox116)
        Me.PanelTeiK2.Controls.Add(Me.GroupBox119)
        Me.PanelTeiK2.Location = New System.Drawing.Point(26, 190)
        Me.PanelTeiK2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTeiK2.Name = "PanelTeiK2"
        Me.PanelTeiK2.Size = New System.Drawing.Size(908, 518)
        Me.PanelTeiK2.TabIndex = 10
        '
        'GroupBox113
        '
        Me.GroupBox113.Controls.Add(Me.Label731)
        Me.GroupBox113.Controls.Add(Me.ChkKeiKento21)
        Me.GroupBox113.Controls.Add(Me.ChkKeiKento20)
        Me.GroupBox113.Controls.Add(Me.ChkKeiKento11)
        Me.GroupBox113.Controls.Add(Me.ChkKeiKento10)
        Me.GroupBox113.Controls.Add(Me.ChkKeiKento01)
        Me.GroupBox113.Controls.Add(Me.ChkKeiKento00)
        Me.GroupBox113.Controls.Add(Me.Label584)
        Me.GroupBox113.Controls.Add(Me.Label587)
        Me.GroupBox113.Controls.Add(Me.Label593)
        Me.GroupBox113.Controls.Add(Me.Label594)
        Me.GroupBox113.Controls.Add(Me.Label595)
        Me.GroupBox113.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox113.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox113.Name = "GroupBox113"
        Me.GroupBox113.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox113.Size = New System.Drawing.Size(264, 166)
        Me.GroupBox113.TabIndex = 0
        Me.GroupBox113.TabStop = False
        Me.GroupBox113.Text = "検討潮位"
        '
        'Label731
        '
        Me.Label731.AutoSize = True
        Me.Label731.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label731.ForeColor = System.Drawing.Color.Red
        Me.Label731.Location = New System.Drawing.Point(12, 135)
        Me.Label731.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label731.Name = "Label731"
        Me.Label731.Size = New System.Drawing.Size(264, 12)
        Me.Label731.TabIndex = 10
        Me.Label731.Text = "※枠外オプションの検討潮位に統合してもいいかも"
        Me.Label731.Visible = False
        '
        'ChkKeiKento21
        '
        Me.ChkKeiKento21.AutoSize = True
        Me.ChkKeiKento21.Location = New System.Drawing.Point(200, 104)
        Me.ChkKeiKento21.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKeiKento21.Name = "ChkKeiKento21"
        Me.ChkKeiKento21.Size = New System.Drawing.Size(15, 14)
        Me.ChkKeiKento21.TabIndex = 5
        Me.ChkKeiKento21.UseVisualStyleBackColor = True
        '
        'ChkKeiKento20
        '
        Me.ChkKeiKento20.AutoSize = True
        Me.ChkKeiKento20.Location = New System.Drawing.Point(129, 104)
        Me.ChkKeiKento20.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKeiKento20.Name = "ChkKeiKento20"
        Me.ChkKeiKento20.Size = New System.Drawing.Size(15, 14)
        Me.ChkKeiKento20.TabIndex = 2
        Me.ChkKeiKento20.UseVisualStyleBackColor = True
        '
        'ChkKeiKento11
        '
        Me.ChkKeiKento11.AutoSize = True
        Me.ChkKeiKento11.Location = New System.Drawing.Point(200, 75)
        Me.ChkKeiKento11.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKeiKento11.Name = "ChkKeiKento11"
        Me.ChkKeiKento11.Size = New System.Drawing.Size(15, 14)
        Me.ChkKeiKento11.TabIndex = 4
        Me.ChkKeiKento11.UseVisualStyleBackColor = True
        '
        'ChkKeiKento10
        '
        Me.ChkKeiKento10.AutoSize = True
        Me.ChkKeiKento10.Location = New System.Drawing.Point(129, 75)
        Me.ChkKeiKento10.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKeiKento10.Name = "ChkKeiKento10"
        Me.ChkKeiKento10.Size = New System.Drawing.Size(15, 14)
        Me.ChkKeiKento10.TabIndex = 1
        Me.ChkKeiKento10.UseVisualStyleBackColor = True
        '
        'ChkKeiKento01
        '
        Me.ChkKeiKento01.AutoSize = True
        Me.ChkKeiKento01.Location = New System.Drawing.Point(200, 46)
        Me.ChkKeiKento01.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKeiKento01.Name = "ChkKeiKento01"
        Me.ChkKeiKento01.Size = New System.Drawing.Size(15, 14)
        Me.ChkKeiKento01.TabIndex = 3
        Me.ChkKeiKento01.UseVisualStyleBackColor = True
        '
        'ChkKeiKento00
        '
        Me.ChkKeiKento00.AutoSize = True
        Me.ChkKeiKento00.Location = New System.Drawing.Point(129, 46)
        Me.ChkKeiKento00.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkKeiKento00.Name = "ChkKeiKento00"
        Me.ChkKeiKento00.Size = New System.Drawing.Size(15, 14)
        Me.ChkKeiKento00.TabIndex = 0
        Me.ChkKeiKento00.UseVisualStyleBackColor = True
        '
        'Label584
        '
        Me.Label584.AutoSize = True
        Me.Label584.Location = New System.Drawing.Point(8, 104)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(67, 15)
        Me.Label584.TabIndex = 36
        Me.Label584.Text = "任意潮位"
        '
        'Label587
        '
        Me.Label587.AutoSize = True
        Me.Label587.Location = New System.Drawing.Point(8, 75)
        Me.Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(40, 15)
        Me.Label587.TabIndex = 27
        Me.Label587.Text = "L.W.L"
        '
        'Label593
        '
        Me.Label593.AutoSize = True
        Me.Label593.Location = New System.Drawing.Point(183, 24)
        Me.Label593.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(58, 15)
        Me.Label593.TabIndex = 6
        Me.Label593.Text = "上載あり"
        '
        'Label594
        '
        Me.Label594.AutoSize = True
        Me.Label594.Location = New System.Drawing.Point(109, 24)
        Me.Label594.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(61, 15)
        Me.Label594.TabIndex = 5
        Me.Label594.Text = "上載なし"
        '
        'Label595
        '
        Me.Label595.AutoSize = True
        Me.Label595.Location = New System.Drawing.Point(8, 48)
        Me.Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(42, 15)
        Me.Label595.TabIndex = 0
        Me.Label595.Text = "H.W.L"
        '
        'Label733
        '
        Me.Label733.AutoSize = True
        Me.Label733.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label733.ForeColor = System.Drawing.Color.Red
        Me.Label733.Location = New System.Drawing.Point(14, 184)
        Me.Label733.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label733.Name = "Label733"
        Me.Label733.Size = New System.Drawing.Size(112, 12)
        Me.Label733.TabIndex = 13
        Me.Label733.Text = "※係船岸拡張タイプ"
        Me.Label733.Visible = False
        '
        'GroupBox112
        '
        Me.GroupBox112.Controls.Add(Me.Label568)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_B04)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_R04)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_U04)
        Me.GroupBox112.Controls.Add(Me.Label573)
        Me.GroupBox112.Controls.Add(Me.Label574)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_B03)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_B02)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_R03)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_U03)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_R02)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_U02)
        Me.GroupBox112.Controls.Add(Me.Label576)
        Me.GroupBox112.Controls.Add(Me.Label577)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_B01)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_B00)
        Me.GroupBox112.Controls.Add(Me.Label578)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_R01)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_U01)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_R00)
        Me.GroupBox112.Controls.Add(Me.TxtHanK2_U00)
        Me.GroupBox112.Controls.Add(Me.Label579)
        Me.GroupBox112.Controls.Add(Me.Label580)
        Me.GroupBox112.Location = New System.Drawing.Point(283, 12)
        Me.GroupBox112.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox112.Name = "GroupBox112"
        Me.GroupBox112.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox112.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox112.TabIndex = 1
        Me.GroupBox112.TabStop = False
        Me.GroupBox112.Text = "底版反力－H.W.L上載なし(kN/m2)"
        '
        'Label568
        '
        Me.Label568.AutoSize = True
        Me.Label568.Location = New System.Drawing.Point(6, 134)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(68, 15)
        Me.Label568.TabIndex = 43
        Me.Label568.Text = "L2地震動"
        '
        'TxtHanK2_B04
        '
        Me.TxtHanK2_B04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B04.Location = New System.Drawing.Point(217, 132)
        Me.TxtHanK2_B04.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B04.Name = "TxtHanK2_B04"
        Me.TxtHanK2_B04.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B04.TabIndex = 14
        '
        'TxtHanK2_R04
        '
        Me.TxtHanK2_R04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R04.Location = New System.Drawing.Point(145, 132)
        Me.TxtHanK2_R04.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R04.Name = "TxtHanK2_R04"
        Me.TxtHanK2_R04.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R04.TabIndex = 13
        '
        'TxtHanK2_U04
        '
        Me.TxtHanK2_U04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U04.Location = New System.Drawing.Point(74, 132)
        Me.TxtHanK2_U04.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U04.Name = "TxtHanK2_U04"
        Me.TxtHanK2_U04.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U04.TabIndex = 12
        '
        'Label573
        '
        Me.Label573.AutoSize = True
        Me.Label573.Location = New System.Drawing.Point(6, 112)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(68, 15)
        Me.Label573.TabIndex = 35
        Me.Label573.Text = "L1地震動"
        '
        'Label574
        '
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(6, 89)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(67, 15)
        Me.Label574.TabIndex = 34
        Me.Label574.Text = "使用引波"
        '
        'TxtHanK2_B03
        '
        Me.TxtHanK2_B03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B03.Location = New System.Drawing.Point(217, 109)
        Me.TxtHanK2_B03.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B03.Name = "TxtHanK2_B03"
        Me.TxtHanK2_B03.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B03.TabIndex = 11
        '
        'TxtHanK2_B02
        '
        Me.TxtHanK2_B02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B02.Location = New System.Drawing.Point(217, 86)
        Me.TxtHanK2_B02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B02.Name = "TxtHanK2_B02"
        Me.TxtHanK2_B02.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B02.TabIndex = 8
        '
        'TxtHanK2_R03
        '
        Me.TxtHanK2_R03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R03.Location = New System.Drawing.Point(145, 109)
        Me.TxtHanK2_R03.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R03.Name = "TxtHanK2_R03"
        Me.TxtHanK2_R03.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R03.TabIndex = 10
        '
        'TxtHanK2_U03
        '
        Me.TxtHanK2_U03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U03.Location = New System.Drawing.Point(74, 109)
        Me.TxtHanK2_U03.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U03.Name = "TxtHanK2_U03"
        Me.TxtHanK2_U03.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U03.TabIndex = 9
        '
        'TxtHanK2_R02
        '
        Me.TxtHanK2_R02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R02.Location = New System.Drawing.Point(145, 86)
        Me.TxtHanK2_R02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R02.Name = "TxtHanK2_R02"
        Me.TxtHanK2_R02.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R02.TabIndex = 7
        '
        'TxtHanK2_U02
        '
        Me.TxtHanK2_U02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U02.Location = New System.Drawing.Point(74, 86)
        Me.TxtHanK2_U02.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U02.Name = "TxtHanK2_U02"
        Me.TxtHanK2_U02.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U02.TabIndex = 6
        '
        'Label576
        '
        Me.Label576.AutoSize = True
        Me.Label576.Location = New System.Drawing.Point(6, 66)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(67, 15)
        Me.Label576.TabIndex = 26
        Me.Label576.Text = "安全引波"
        '
        'Label577
        '
        Me.Label577.AutoSize = True
        Me.Label577.Location = New System.Drawing.Point(6, 43)
        Me.Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(52, 15)
        Me.Label577.TabIndex = 25
        Me.Label577.Text = "静穏時"
        '
        'TxtHanK2_B01
        '
        Me.TxtHanK2_B01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B01.Location = New System.Drawing.Point(217, 63)
        Me.TxtHanK2_B01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B01.Name = "TxtHanK2_B01"
        Me.TxtHanK2_B01.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B01.TabIndex = 5
        '
        'TxtHanK2_B00
        '
        Me.TxtHanK2_B00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_B00.Location = New System.Drawing.Point(217, 40)
        Me.TxtHanK2_B00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_B00.Name = "TxtHanK2_B00"
        Me.TxtHanK2_B00.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_B00.TabIndex = 2
        '
        'Label578
        '
        Me.Label578.AutoSize = True
        Me.Label578.Location = New System.Drawing.Point(213, 21)
        Me.Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(73, 15)
        Me.Label578.TabIndex = 19
        Me.Label578.Text = "作用幅(m)"
        '
        'TxtHanK2_R01
        '
        Me.TxtHanK2_R01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R01.Location = New System.Drawing.Point(145, 63)
        Me.TxtHanK2_R01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R01.Name = "TxtHanK2_R01"
        Me.TxtHanK2_R01.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R01.TabIndex = 4
        '
        'TxtHanK2_U01
        '
        Me.TxtHanK2_U01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U01.Location = New System.Drawing.Point(74, 63)
        Me.TxtHanK2_U01.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U01.Name = "TxtHanK2_U01"
        Me.TxtHanK2_U01.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U01.TabIndex = 3
        '
        'TxtHanK2_R00
        '
        Me.TxtHanK2_R00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_R00.Location = New System.Drawing.Point(145, 40)
        Me.TxtHanK2_R00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_R00.Name = "TxtHanK2_R00"
        Me.TxtHanK2_R00.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_R00.TabIndex = 1
        '
        'TxtHanK2_U00
        '
        Me.TxtHanK2_U00.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK2_U00.Location = New System.Drawing.Point(74, 40)
        Me.TxtHanK2_U00.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK2_U00.Name = "TxtHanK2_U00"
        Me.TxtHanK2_U00.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK2_U00.TabIndex = 0
        Me.TxtHanK2_U00.Text = "-999.999"
        '
        'Label579
        '
        Me.Label579.AutoSize = True
        Me.Label579.Location = New System.Drawing.Point(141, 21)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(67, 15)
        Me.Label579.TabIndex = 6
        Me.Label579.Text = "陸側反力"
        '
        'Label580
        '
        Me.Label580.AutoSize = True
        Me.Label580.Location = New System.Drawing.Point(71, 21)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(67, 15)
        Me.Label580.TabIndex = 5
        Me.Label580.Text = "海側反力"
        '
        'GroupBox117
        '
        Me.GroupBox117.Controls.Add(Me.Label607)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_B14)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_R14)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_U14)
        Me.GroupBox117.Controls.Add(Me.Label608)
        Me.GroupBox117.Controls.Add(Me.Label609)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_B13)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_B12)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_R13)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_U13)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_R12)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_U12)
        Me.GroupBox117.Controls.Add(Me.Label610)
        Me.GroupBox117.Controls.Add(Me.Label611)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_B11)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_B10)
        Me.GroupBox117.Controls.Add(Me.Label612)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_R11)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_U11)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_R10)
        Me.GroupBox117.Controls.Add(Me.TxtHanK3_U10)
        Me.GroupBox117.Controls.Add(Me.Label613)
        Me.GroupBox117.Controls.Add(Me.Label614)
        Me.GroupBox117.Location = New System.Drawing.Point(599, 348)
        Me.GroupBox117.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Name = "GroupBox117"
        Me.GroupBox117.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox117.TabIndex = 6
        Me.GroupBox117.TabStop = False
        Me.GroupBox117.Text = "底版反力－任意潮位上載あり(kN/m2)"
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(6, 134)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(68, 15)
        Me.Label607.TabIndex = 43
        Me.Label607.Text = "L2地震動"
        '
        'TxtHanK3_B14
        '
        Me.TxtHanK3_B14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B14.Location = New System.Drawing.Point(217, 132)
        Me.TxtHanK3_B14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B14.Name = "TxtHanK3_B14"
        Me.TxtHanK3_B14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B14.TabIndex = 14
        '
        'TxtHanK3_R14
        '
        Me.TxtHanK3_R14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R14.Location = New System.Drawing.Point(145, 132)
        Me.TxtHanK3_R14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R14.Name = "TxtHanK3_R14"
        Me.TxtHanK3_R14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R14.TabIndex = 13
        '
        'TxtHanK3_U14
        '
        Me.TxtHanK3_U14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U14.Location = New System.Drawing.Point(74, 132)
        Me.TxtHanK3_U14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U14.Name = "TxtHanK3_U14"
        Me.TxtHanK3_U14.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U14.TabIndex = 12
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(6, 112)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(68, 15)
        Me.Label608.TabIndex = 35
        Me.Label608.Text = "L1地震動"
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(6, 89)
        Me.Label609.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(67, 15)
        Me.Label609.TabIndex = 34
        Me.Label609.Text = "使用引波"
        '
        'TxtHanK3_B13
        '
        Me.TxtHanK3_B13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B13.Location = New System.Drawing.Point(217, 109)
        Me.TxtHanK3_B13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B13.Name = "TxtHanK3_B13"
        Me.TxtHanK3_B13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B13.TabIndex = 11
        '
        'TxtHanK3_B12
        '
        Me.TxtHanK3_B12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B12.Location = New System.Drawing.Point(217, 86)
        Me.TxtHanK3_B12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B12.Name = "TxtHanK3_B12"
        Me.TxtHanK3_B12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B12.TabIndex = 8
        '
        'TxtHanK3_R13
        '
        Me.TxtHanK3_R13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R13.Location = New System.Drawing.Point(145, 109)
        Me.TxtHanK3_R13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R13.Name = "TxtHanK3_R13"
        Me.TxtHanK3_R13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R13.TabIndex = 10
        '
        'TxtHanK3_U13
        '
        Me.TxtHanK3_U13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U13.Location = New System.Drawing.Point(74, 109)
        Me.TxtHanK3_U13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U13.Name = "TxtHanK3_U13"
        Me.TxtHanK3_U13.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U13.TabIndex = 9
        '
        'TxtHanK3_R12
        '
        Me.TxtHanK3_R12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R12.Location = New System.Drawing.Point(145, 86)
        Me.TxtHanK3_R12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R12.Name = "TxtHanK3_R12"
        Me.TxtHanK3_R12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R12.TabIndex = 7
        '
        'TxtHanK3_U12
        '
        Me.TxtHanK3_U12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U12.Location = New System.Drawing.Point(74, 86)
        Me.TxtHanK3_U12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U12.Name = "TxtHanK3_U12"
        Me.TxtHanK3_U12.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U12.TabIndex = 6
        '
        'Label610
        '
        Me.Label610.AutoSize = True
        Me.Label610.Location = New System.Drawing.Point(6, 66)
        Me.Label610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label610.Name = "Label610"
        Me.Label610.Size = New System.Drawing.Size(67, 15)
        Me.Label610.TabIndex = 26
        Me.Label610.Text = "断破引波"
        '
        'Label611
        '
        Me.Label611.AutoSize = True
        Me.Label611.Location = New System.Drawing.Point(6, 43)
        Me.Label611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label611.Name = "Label611"
        Me.Label611.Size = New System.Drawing.Size(52, 15)
        Me.Label611.TabIndex = 25
        Me.Label611.Text = "静穏時"
        '
        'TxtHanK3_B11
        '
        Me.TxtHanK3_B11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B11.Location = New System.Drawing.Point(217, 63)
        Me.TxtHanK3_B11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B11.Name = "TxtHanK3_B11"
        Me.TxtHanK3_B11.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B11.TabIndex = 5
        '
        'TxtHanK3_B10
        '
        Me.TxtHanK3_B10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_B10.Location = New System.Drawing.Point(217, 40)
        Me.TxtHanK3_B10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_B10.Name = "TxtHanK3_B10"
        Me.TxtHanK3_B10.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_B10.TabIndex = 2
        '
        'Label612
        '
        Me.Label612.AutoSize = True
        Me.Label612.Location = New System.Drawing.Point(213, 21)
        Me.Label612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(73, 15)
        Me.Label612.TabIndex = 19
        Me.Label612.Text = "作用幅(m)"
        '
        'TxtHanK3_R11
        '
        Me.TxtHanK3_R11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_R11.Location = New System.Drawing.Point(145, 63)
        Me.TxtHanK3_R11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_R11.Name = "TxtHanK3_R11"
        Me.TxtHanK3_R11.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_R11.TabIndex = 4
        '
        'TxtHanK3_U11
        '
        Me.TxtHanK3_U11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK3_U11.Location = New System.Drawing.Point(74, 63)
        Me.TxtHanK3_U11.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK3_U11.Name = "TxtHanK3_U11"
        Me.TxtHanK3_U11.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanK3_U11.TabIndex = 3
    End Sub

End Class
