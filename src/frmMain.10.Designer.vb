Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャはフォーム デザイナーで必要です。
    'フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Me.TxtYoPHyoGai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai2.Location = New System.Drawing.Point(77, 124)
        Me.TxtYoPHyoGai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai2.Name = "TxtYoPHyoGai2"
        Me.TxtYoPHyoGai2.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai2.TabIndex = 12
        '
        'TxtYoPHyoGai1
        '
        Me.TxtYoPHyoGai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai1.Location = New System.Drawing.Point(77, 96)
        Me.TxtYoPHyoGai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai1.Name = "TxtYoPHyoGai1"
        Me.TxtYoPHyoGai1.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai1.TabIndex = 11
        '
        'TxtYoPHyoNai0
        '
        Me.TxtYoPHyoNai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai0.Location = New System.Drawing.Point(148, 69)
        Me.TxtYoPHyoNai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai0.Name = "TxtYoPHyoNai0"
        Me.TxtYoPHyoNai0.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai0.TabIndex = 10
        '
        'TxtYoPHyoGai0
        '
        Me.TxtYoPHyoGai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai0.Location = New System.Drawing.Point(77, 69)
        Me.TxtYoPHyoGai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai0.Name = "TxtYoPHyoGai0"
        Me.TxtYoPHyoGai0.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai0.TabIndex = 9
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(145, 50)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 15)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "港内側"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(75, 50)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(52, 15)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "港外側"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(113, 24)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(49, 15)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "波の山"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 128)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 15)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "任意潮位"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 100)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 15)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "L.W.L"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 72)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(42, 15)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "H.W.L"
        '
        'GroupBox使用揚圧力標準
        '
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoNai14)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoNai13)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoGai14)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoGai13)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoNai12)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoGai12)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label45)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label46)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label47)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoNai10)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoNai9)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoGai10)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoGai9)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoNai8)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.TxtYoPHyoGai8)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label48)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label49)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label53)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label54)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label55)
        Me.GroupBox使用揚圧力標準.Controls.Add(Me.Label56)
        Me.GroupBox使用揚圧力標準.Location = New System.Drawing.Point(417, 21)
        Me.GroupBox使用揚圧力標準.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用揚圧力標準.Name = "GroupBox使用揚圧力標準"
        Me.GroupBox使用揚圧力標準.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用揚圧力標準.Size = New System.Drawing.Size(377, 165)
        Me.GroupBox使用揚圧力標準.TabIndex = 1
        Me.GroupBox使用揚圧力標準.TabStop = False
        Me.GroupBox使用揚圧力標準.Text = "使用性の揚圧力(kN/m2)－標準方向"
        '
        'TxtYoPHyoNai14
        '
        Me.TxtYoPHyoNai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai14.Location = New System.Drawing.Point(297, 124)
        Me.TxtYoPHyoNai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai14.Name = "TxtYoPHyoNai14"
        Me.TxtYoPHyoNai14.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai14.TabIndex = 26
        '
        'TxtYoPHyoNai13
        '
        Me.TxtYoPHyoNai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai13.Location = New System.Drawing.Point(297, 96)
        Me.TxtYoPHyoNai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai13.Name = "TxtYoPHyoNai13"
        Me.TxtYoPHyoNai13.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai13.TabIndex = 25
        '
        'TxtYoPHyoGai14
        '
        Me.TxtYoPHyoGai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai14.Location = New System.Drawing.Point(227, 124)
        Me.TxtYoPHyoGai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai14.Name = "TxtYoPHyoGai14"
        Me.TxtYoPHyoGai14.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai14.TabIndex = 24
        '
        'TxtYoPHyoGai13
        '
        Me.TxtYoPHyoGai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai13.Location = New System.Drawing.Point(227, 96)
        Me.TxtYoPHyoGai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai13.Name = "TxtYoPHyoGai13"
        Me.TxtYoPHyoGai13.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai13.TabIndex = 23
        '
        'TxtYoPHyoNai12
        '
        Me.TxtYoPHyoNai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai12.Location = New System.Drawing.Point(297, 69)
        Me.TxtYoPHyoNai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai12.Name = "TxtYoPHyoNai12"
        Me.TxtYoPHyoNai12.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai12.TabIndex = 22
        '
        'TxtYoPHyoGai12
        '
        Me.TxtYoPHyoGai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai12.Location = New System.Drawing.Point(227, 69)
        Me.TxtYoPHyoGai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai12.Name = "TxtYoPHyoGai12"
        Me.TxtYoPHyoGai12.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai12.TabIndex = 21
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(295, 50)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 15)
        Me.Label45.TabIndex = 20
        Me.Label45.Text = "港内側"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(224, 50)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(52, 15)
        Me.Label46.TabIndex = 19
        Me.Label46.Text = "港外側"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(263, 24)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(49, 15)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "波の谷"
        '
        'TxtYoPHyoNai10
        '
        Me.TxtYoPHyoNai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai10.Location = New System.Drawing.Point(148, 124)
        Me.TxtYoPHyoNai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai10.Name = "TxtYoPHyoNai10"
        Me.TxtYoPHyoNai10.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai10.TabIndex = 14
        '
        'TxtYoPHyoNai9
        '
        Me.TxtYoPHyoNai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai9.Location = New System.Drawing.Point(148, 96)
        Me.TxtYoPHyoNai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai9.Name = "TxtYoPHyoNai9"
        Me.TxtYoPHyoNai9.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai9.TabIndex = 13
        '
        'TxtYoPHyoGai10
        '
        Me.TxtYoPHyoGai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai10.Location = New System.Drawing.Point(77, 124)
        Me.TxtYoPHyoGai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai10.Name = "TxtYoPHyoGai10"
        Me.TxtYoPHyoGai10.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai10.TabIndex = 12
        '
        'TxtYoPHyoGai9
        '
        Me.TxtYoPHyoGai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai9.Location = New System.Drawing.Point(77, 96)
        Me.TxtYoPHyoGai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai9.Name = "TxtYoPHyoGai9"
        Me.TxtYoPHyoGai9.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai9.TabIndex = 11
        '
        'TxtYoPHyoNai8
        '
        Me.TxtYoPHyoNai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoNai8.Location = New System.Drawing.Point(148, 69)
        Me.TxtYoPHyoNai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoNai8.Name = "TxtYoPHyoNai8"
        Me.TxtYoPHyoNai8.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoNai8.TabIndex = 10
        '
        'TxtYoPHyoGai8
        '
        Me.TxtYoPHyoGai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPHyoGai8.Location = New System.Drawing.Point(77, 69)
        Me.TxtYoPHyoGai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPHyoGai8.Name = "TxtYoPHyoGai8"
        Me.TxtYoPHyoGai8.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPHyoGai8.TabIndex = 9
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(145, 50)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(52, 15)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "港内側"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(75, 50)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 15)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "港外側"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(113, 24)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(49, 15)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "波の山"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(8, 128)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 15)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "任意潮位"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(8, 100)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 15)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "L.W.L"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 72)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(42, 15)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "H.W.L"
        '
        'GroupBox終局揚圧力堤頭
        '
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai6)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai5)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai6)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai5)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai4)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai4)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label233)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label234)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label235)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai2)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai1)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai2)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai1)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai0)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai0)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label236)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label237)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label238)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label239)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label240)
        Me.GroupBox終局揚圧力堤頭.Controls.Add(Me.Label241)
        Me.GroupBox終局揚圧力堤頭.Location = New System.Drawing.Point(19, 204)
        Me.GroupBox終局揚圧力堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局揚圧力堤頭.Name = "GroupBox終局揚圧力堤頭"
        Me.GroupBox終局揚圧力堤頭.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局揚圧力堤頭.Size = New System.Drawing.Size(377, 165)
        Me.GroupBox終局揚圧力堤頭.TabIndex = 2
        Me.GroupBox終局揚圧力堤頭.TabStop = False
        Me.GroupBox終局揚圧力堤頭.Text = "断面破壊－揚圧力(kN/m2)－堤頭方向"
        '
        'TxtYoPTeiNai6
        '
        Me.TxtYoPTeiNai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai6.Location = New System.Drawing.Point(297, 124)
        Me.TxtYoPTeiNai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai6.Name = "TxtYoPTeiNai6"
        Me.TxtYoPTeiNai6.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai6.TabIndex = 26
        '
        'TxtYoPTeiNai5
        '
        Me.TxtYoPTeiNai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai5.Location = New System.Drawing.Point(297, 96)
        Me.TxtYoPTeiNai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai5.Name = "TxtYoPTeiNai5"
        Me.TxtYoPTeiNai5.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai5.TabIndex = 25
        '
        'TxtYoPTeiGai6
        '
        Me.TxtYoPTeiGai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai6.Location = New System.Drawing.Point(227, 124)
        Me.TxtYoPTeiGai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai6.Name = "TxtYoPTeiGai6"
        Me.TxtYoPTeiGai6.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai6.TabIndex = 24
        '
        'TxtYoPTeiGai5
        '
        Me.TxtYoPTeiGai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai5.Location = New System.Drawing.Point(227, 96)
        Me.TxtYoPTeiGai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai5.Name = "TxtYoPTeiGai5"
        Me.TxtYoPTeiGai5.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai5.TabIndex = 23
        '
        'TxtYoPTeiNai4
        '
        Me.TxtYoPTeiNai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai4.Location = New System.Drawing.Point(297, 69)
        Me.TxtYoPTeiNai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai4.Name = "TxtYoPTeiNai4"
        Me.TxtYoPTeiNai4.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai4.TabIndex = 22
        '
        'TxtYoPTeiGai4
        '
        Me.TxtYoPTeiGai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai4.Location = New System.Drawing.Point(227, 69)
        Me.TxtYoPTeiGai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai4.Name = "TxtYoPTeiGai4"
        Me.TxtYoPTeiGai4.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai4.TabIndex = 21
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(295, 50)
        Me.Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(52, 15)
        Me.Label233.TabIndex = 20
        Me.Label233.Text = "堤幹側"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(224, 50)
        Me.Label234.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(52, 15)
        Me.Label234.TabIndex = 19
        Me.Label234.Text = "堤頭側"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(263, 24)
        Me.Label235.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(49, 15)
        Me.Label235.TabIndex = 18
        Me.Label235.Text = "波の谷"
        '
        'TxtYoPTeiNai2
        '
        Me.TxtYoPTeiNai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai2.Location = New System.Drawing.Point(148, 124)
        Me.TxtYoPTeiNai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai2.Name = "TxtYoPTeiNai2"
        Me.TxtYoPTeiNai2.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai2.TabIndex = 14
        '
        'TxtYoPTeiNai1
        '
        Me.TxtYoPTeiNai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai1.Location = New System.Drawing.Point(148, 96)
        Me.TxtYoPTeiNai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai1.Name = "TxtYoPTeiNai1"
        Me.TxtYoPTeiNai1.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai1.TabIndex = 13
        '
        'TxtYoPTeiGai2
        '
        Me.TxtYoPTeiGai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai2.Location = New System.Drawing.Point(77, 124)
        Me.TxtYoPTeiGai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai2.Name = "TxtYoPTeiGai2"
        Me.TxtYoPTeiGai2.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai2.TabIndex = 12
        '
        'TxtYoPTeiGai1
        '
        Me.TxtYoPTeiGai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai1.Location = New System.Drawing.Point(77, 96)
        Me.TxtYoPTeiGai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai1.Name = "TxtYoPTeiGai1"
        Me.TxtYoPTeiGai1.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai1.TabIndex = 11
        '
        'TxtYoPTeiNai0
        '
        Me.TxtYoPTeiNai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai0.Location = New System.Drawing.Point(148, 69)
        Me.TxtYoPTeiNai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai0.Name = "TxtYoPTeiNai0"
        Me.TxtYoPTeiNai0.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai0.TabIndex = 10
        '
        'TxtYoPTeiGai0
        '
        Me.TxtYoPTeiGai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai0.Location = New System.Drawing.Point(77, 69)
        Me.TxtYoPTeiGai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai0.Name = "TxtYoPTeiGai0"
        Me.TxtYoPTeiGai0.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai0.TabIndex = 9
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(145, 50)
        Me.Label236.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(52, 15)
        Me.Label236.TabIndex = 6
        Me.Label236.Text = "堤幹側"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(75, 50)
        Me.Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(52, 15)
        Me.Label237.TabIndex = 5
        Me.Label237.Text = "堤頭側"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(113, 24)
        Me.Label238.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(49, 15)
        Me.Label238.TabIndex = 3
        Me.Label238.Text = "波の山"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(8, 128)
        Me.Label239.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(67, 15)
        Me.Label239.TabIndex = 2
        Me.Label239.Text = "任意潮位"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(8, 100)
        Me.Label240.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(40, 15)
        Me.Label240.TabIndex = 1
        Me.Label240.Text = "L.W.L"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(8, 72)
        Me.Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(42, 15)
        Me.Label241.TabIndex = 0
        Me.Label241.Text = "H.W.L"
        '
        'GroupBox使用揚圧力堤頭
        '
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai14)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai13)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai14)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai13)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai12)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai12)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label224)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label225)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label226)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai10)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai9)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai10)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai9)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiNai8)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.TxtYoPTeiGai8)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label227)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label228)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label229)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label230)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label231)
        Me.GroupBox使用揚圧力堤頭.Controls.Add(Me.Label232)
        Me.GroupBox使用揚圧力堤頭.Location = New System.Drawing.Point(417, 201)
        Me.GroupBox使用揚圧力堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用揚圧力堤頭.Name = "GroupBox使用揚圧力堤頭"
        Me.GroupBox使用揚圧力堤頭.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox使用揚圧力堤頭.Size = New System.Drawing.Size(377, 165)
        Me.GroupBox使用揚圧力堤頭.TabIndex = 3
        Me.GroupBox使用揚圧力堤頭.TabStop = False
        Me.GroupBox使用揚圧力堤頭.Text = "使用性－揚圧力(kN/m2)－堤頭方向"
        '
        'TxtYoPTeiNai14
        '
        Me.TxtYoPTeiNai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai14.Location = New System.Drawing.Point(297, 124)
        Me.TxtYoPTeiNai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai14.Name = "TxtYoPTeiNai14"
        Me.TxtYoPTeiNai14.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai14.TabIndex = 26
        '
        'TxtYoPTeiNai13
        '
        Me.TxtYoPTeiNai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai13.Location = New System.Drawing.Point(297, 96)
        Me.TxtYoPTeiNai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai13.Name = "TxtYoPTeiNai13"
        Me.TxtYoPTeiNai13.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai13.TabIndex = 25
        '
        'TxtYoPTeiGai14
        '
        Me.TxtYoPTeiGai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai14.Location = New System.Drawing.Point(227, 124)
        Me.TxtYoPTeiGai14.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai14.Name = "TxtYoPTeiGai14"
        Me.TxtYoPTeiGai14.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai14.TabIndex = 24
        '
        'TxtYoPTeiGai13
        '
        Me.TxtYoPTeiGai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai13.Location = New System.Drawing.Point(227, 96)
        Me.TxtYoPTeiGai13.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai13.Name = "TxtYoPTeiGai13"
        Me.TxtYoPTeiGai13.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai13.TabIndex = 23
        '
        'TxtYoPTeiNai12
        '
        Me.TxtYoPTeiNai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai12.Location = New System.Drawing.Point(297, 69)
        Me.TxtYoPTeiNai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai12.Name = "TxtYoPTeiNai12"
        Me.TxtYoPTeiNai12.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai12.TabIndex = 22
        '
        'TxtYoPTeiGai12
        '
        Me.TxtYoPTeiGai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai12.Location = New System.Drawing.Point(227, 69)
        Me.TxtYoPTeiGai12.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai12.Name = "TxtYoPTeiGai12"
        Me.TxtYoPTeiGai12.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai12.TabIndex = 21
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(295, 50)
        Me.Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(52, 15)
        Me.Label224.TabIndex = 20
        Me.Label224.Text = "堤幹側"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(224, 50)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(52, 15)
        Me.Label225.TabIndex = 19
        Me.Label225.Text = "堤頭側"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(263, 24)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(49, 15)
        Me.Label226.TabIndex = 18
        Me.Label226.Text = "波の谷"
        '
        'TxtYoPTeiNai10
        '
        Me.TxtYoPTeiNai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai10.Location = New System.Drawing.Point(148, 124)
        Me.TxtYoPTeiNai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai10.Name = "TxtYoPTeiNai10"
        Me.TxtYoPTeiNai10.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai10.TabIndex = 14
        '
        'TxtYoPTeiNai9
        '
        Me.TxtYoPTeiNai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai9.Location = New System.Drawing.Point(148, 96)
        Me.TxtYoPTeiNai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai9.Name = "TxtYoPTeiNai9"
        Me.TxtYoPTeiNai9.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai9.TabIndex = 13
        '
        'TxtYoPTeiGai10
        '
        Me.TxtYoPTeiGai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai10.Location = New System.Drawing.Point(77, 124)
        Me.TxtYoPTeiGai10.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai10.Name = "TxtYoPTeiGai10"
        Me.TxtYoPTeiGai10.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai10.TabIndex = 12
        '
        'TxtYoPTeiGai9
        '
        Me.TxtYoPTeiGai9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai9.Location = New System.Drawing.Point(77, 96)
        Me.TxtYoPTeiGai9.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai9.Name = "TxtYoPTeiGai9"
        Me.TxtYoPTeiGai9.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai9.TabIndex = 11
        '
        'TxtYoPTeiNai8
        '
        Me.TxtYoPTeiNai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiNai8.Location = New System.Drawing.Point(148, 69)
        Me.TxtYoPTeiNai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiNai8.Name = "TxtYoPTeiNai8"
        Me.TxtYoPTeiNai8.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiNai8.TabIndex = 10
        '
        'TxtYoPTeiGai8
        '
        Me.TxtYoPTeiGai8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYoPTeiGai8.Location = New System.Drawing.Point(77, 69)
        Me.TxtYoPTeiGai8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYoPTeiGai8.Name = "TxtYoPTeiGai8"
        Me.TxtYoPTeiGai8.Size = New System.Drawing.Size(64, 22)
        Me.TxtYoPTeiGai8.TabIndex = 9
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(145, 50)
        Me.Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(52, 15)
        Me.Label227.TabIndex = 6
        Me.Label227.Text = "堤幹側"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(75, 50)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(52, 15)
        Me.Label228.TabIndex = 5
        Me.Label228.Text = "堤頭側"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(113, 24)
        Me.Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(49, 15)
        Me.Label229.TabIndex = 3
        Me.Label229.Text = "波の山"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(8, 128)
        Me.Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(67, 15)
        Me.Label230.TabIndex = 2
        Me.Label230.Text = "任意潮位"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(8, 100)
        Me.Label231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(40, 15)
        Me.Label231.TabIndex = 1
        Me.Label231.Text = "L.W.L"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(8, 72)
        Me.Label232.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(42, 15)
        Me.Label232.TabIndex = 0
        Me.Label232.Text = "H.W.L"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.CheckYoDaiSw)
        Me.GroupBox73.Controls.Add(Me.Label244)
        Me.GroupBox73.Location = New System.Drawing.Point(436, 468)
        Me.GroupBox73.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox73.Size = New System.Drawing.Size(377, 105)
        Me.GroupBox73.TabIndex = 6
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "揚圧力の形状"
        '
        'CheckYoDaiSw
        '
        Me.CheckYoDaiSw.AutoSize = True
        Me.CheckYoDaiSw.Location = New System.Drawing.Point(11, 29)
        Me.CheckYoDaiSw.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckYoDaiSw.Name = "CheckYoDaiSw"
        Me.CheckYoDaiSw.Size = New System.Drawing.Size(208, 19)
        Me.CheckYoDaiSw.TabIndex = 6
        Me.CheckYoDaiSw.Text = "揚圧力を台形荷重で考慮する"
        Me.CheckYoDaiSw.UseVisualStyleBackColor = True
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.ForeColor = System.Drawing.Color.Blue
        Me.Label244.Location = New System.Drawing.Point(11, 55)
        Me.Label244.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(318, 15)
        Me.Label244.TabIndex = 5
        Me.Label244.Text = "※一般的には台形荷重で考慮する必要はありません"
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.Label243)
        Me.GroupBox72.Controls.Add(Me.RadioYoSw1)
        Me.GroupBox72.Controls.Add(Me.RadioYoSw0)
        Me.GroupBox72.Location = New System.Drawing.Point(37, 468)
        Me.GroupBox72.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox72.Size = New System.Drawing.Size(377, 105)
        Me.GroupBox72.TabIndex = 5
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "揚圧力の作用範囲"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.ForeColor = System.Drawing.Color.Blue
        Me.Label243.Location = New System.Drawing.Point(8, 74)
        Me.Label243.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(306, 15)
        Me.Label243.TabIndex = 5
        Me.Label243.Text = "※一般的にはフーチングに揚圧力は作用しません。"
        '
        'RadioYoSw1
        '
        Me.RadioYoSw1.AutoSize = True
        Me.RadioYoSw1.Location = New System.Drawing.Point(11, 50)
        Me.RadioYoSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioYoSw1.Name = "RadioYoSw1"
        Me.RadioYoSw1.Size = New System.Drawing.Size(179, 19)
        Me.RadioYoSw1.TabIndex = 1
        Me.RadioYoSw1.TabStop = True
        Me.RadioYoSw1.Text = "底版全体(フーチング含む)"
        Me.RadioYoSw1.UseVisualStyleBackColor = True
        '
        'RadioYoSw0
        '
        Me.RadioYoSw0.AutoSize = True
        Me.RadioYoSw0.Location = New System.Drawing.Point(11, 22)
        Me.RadioYoSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioYoSw0.Name = "RadioYoSw0"
        Me.RadioYoSw0.Size = New System.Drawing.Size(175, 19)
        Me.RadioYoSw0.TabIndex = 0
        Me.RadioYoSw0.TabStop = True
        Me.RadioYoSw0.Text = "隔壁全体(フーチング除く)"
        Me.RadioYoSw0.UseVisualStyleBackColor = True
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.ForeColor = System.Drawing.Color.Blue
        Me.Label242.Location = New System.Drawing.Point(17, 12)
        Me.Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(348, 15)
        Me.Label242.TabIndex = 4
        Me.Label242.Text = "※壁前面での作用力、上向き荷重　＋、下向き荷重　－"
        '
        'PanelYouK1
        '
        Me.PanelYouK1.Controls.Add(Me.GroupBox揚圧力HWL上載なし)
        Me.PanelYouK1.Controls.Add(Me.GroupBox揚圧力XWL上載あり)
        Me.PanelYouK1.Controls.Add(Me.GroupBox揚圧力LWL上載なし)
        Me.PanelYouK1.Controls.Add(Me.GroupBox揚圧力LWL上載あり)
        Me.PanelYouK1.Controls.Add(Me.GroupBox揚圧力XWL上載なし)
        Me.PanelYouK1.Controls.Add(Me.GroupBox揚圧力HWL上載あり)
        Me.PanelYouK1.Location = New System.Drawing.Point(396, 12)
        Me.PanelYouK1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelYouK1.Name = "PanelYouK1"
        Me.PanelYouK1.Size = New System.Drawing.Size(593, 414)
        Me.PanelYouK1.TabIndex = 9
        '
        'GroupBox揚圧力HWL上載なし
        '
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.Label585)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.TxtYKR002)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.TxtYKU002)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.TxtYKR001)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.TxtYKU001)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.Label640)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.Label641)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.Label648)
        Me.GroupBox揚圧力HWL上載なし.Controls.Add(Me.Label649)
        Me.GroupBox揚圧力HWL上載なし.Location = New System.Drawing.Point(19, 15)
        Me.GroupBox揚圧力HWL上載なし.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力HWL上載なし.Name = "GroupBox揚圧力HWL上載なし"
        Me.GroupBox揚圧力HWL上載なし.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力HWL上載なし.Size = New System.Drawing.Size(244, 112)
        Me.GroupBox揚圧力HWL上載なし.TabIndex = 1
        Me.GroupBox揚圧力HWL上載なし.TabStop = False
        Me.GroupBox揚圧力HWL上載なし.Text = "HWL上載なし(kN/m2)"
        '
        'Label585
        '
        Me.Label585.AutoSize = True
        Me.Label585.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label585.ForeColor = System.Drawing.Color.Red
        Me.Label585.Location = New System.Drawing.Point(8, 22)
        Me.Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(83, 12)
        Me.Label585.TabIndex = 14
        Me.Label585.Text = "※係船岸拡張"
        Me.Label585.Visible = False
        '
        'TxtYKR002
        '
        Me.TxtYKR002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR002.Location = New System.Drawing.Point(148, 71)
        Me.TxtYKR002.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR002.Name = "TxtYKR002"
        Me.TxtYKR002.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR002.TabIndex = 13
        '
        'TxtYKU002
        '
        Me.TxtYKU002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU002.Location = New System.Drawing.Point(77, 71)
        Me.TxtYKU002.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU002.Name = "TxtYKU002"
        Me.TxtYKU002.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU002.TabIndex = 11
        '
        'TxtYKR001
        '
        Me.TxtYKR001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR001.Location = New System.Drawing.Point(148, 44)
        Me.TxtYKR001.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR001.Name = "TxtYKR001"
        Me.TxtYKR001.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR001.TabIndex = 10
        '
        'TxtYKU001
        '
        Me.TxtYKU001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU001.Location = New System.Drawing.Point(77, 44)
        Me.TxtYKU001.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU001.Name = "TxtYKU001"
        Me.TxtYKU001.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU001.TabIndex = 9
        '
        'Label640
        '
        Me.Label640.AutoSize = True
        Me.Label640.Location = New System.Drawing.Point(145, 25)
        Me.Label640.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label640.Name = "Label640"
        Me.Label640.Size = New System.Drawing.Size(37, 15)
        Me.Label640.TabIndex = 6
        Me.Label640.Text = "陸側"
        '
        'Label641
        '
        Me.Label641.AutoSize = True
        Me.Label641.Location = New System.Drawing.Point(75, 25)
        Me.Label641.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label641.Name = "Label641"
        Me.Label641.Size = New System.Drawing.Size(37, 15)
        Me.Label641.TabIndex = 5
        Me.Label641.Text = "海側"
        '
        'Label648
        '
        Me.Label648.AutoSize = True
        Me.Label648.Location = New System.Drawing.Point(8, 75)
        Me.Label648.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(67, 15)
        Me.Label648.TabIndex = 1
        Me.Label648.Text = "使用引波"
        '
        'Label649
        '
        Me.Label649.AutoSize = True
        Me.Label649.Location = New System.Drawing.Point(8, 48)
        Me.Label649.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label649.Name = "Label649"
        Me.Label649.Size = New System.Drawing.Size(67, 15)
        Me.Label649.TabIndex = 0
        Me.Label649.Text = "断破引波"
        '
        'GroupBox揚圧力XWL上載あり
        '
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.TxtYKR212)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.TxtYKU212)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.TxtYKR211)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.TxtYKU211)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.Label656)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.Label657)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.Label658)
        Me.GroupBox揚圧力XWL上載あり.Controls.Add(Me.Label659)
        Me.GroupBox揚圧力XWL上載あり.Location = New System.Drawing.Point(300, 271)
        Me.GroupBox揚圧力XWL上載あり.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力XWL上載あり.Name = "GroupBox揚圧力XWL上載あり"
        Me.GroupBox揚圧力XWL上載あり.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力XWL上載あり.Size = New System.Drawing.Size(244, 112)
        Me.GroupBox揚圧力XWL上載あり.TabIndex = 6
        Me.GroupBox揚圧力XWL上載あり.TabStop = False
        Me.GroupBox揚圧力XWL上載あり.Text = "任意潮位上載あり(kN/m2)"
        '
        'TxtYKR212
        '
        Me.TxtYKR212.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR212.Location = New System.Drawing.Point(148, 71)
        Me.TxtYKR212.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR212.Name = "TxtYKR212"
        Me.TxtYKR212.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR212.TabIndex = 13
        '
        'TxtYKU212
        '
        Me.TxtYKU212.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU212.Location = New System.Drawing.Point(77, 71)
        Me.TxtYKU212.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU212.Name = "TxtYKU212"
        Me.TxtYKU212.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU212.TabIndex = 11
        '
        'TxtYKR211
        '
        Me.TxtYKR211.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR211.Location = New System.Drawing.Point(148, 44)
        Me.TxtYKR211.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR211.Name = "TxtYKR211"
        Me.TxtYKR211.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR211.TabIndex = 10
        '
        'TxtYKU211
        '
        Me.TxtYKU211.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU211.Location = New System.Drawing.Point(77, 44)
        Me.TxtYKU211.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU211.Name = "TxtYKU211"
        Me.TxtYKU211.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU211.TabIndex = 9
        '
        'Label656
        '
        Me.Label656.AutoSize = True
        Me.Label656.Location = New System.Drawing.Point(145, 25)
        Me.Label656.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(37, 15)
        Me.Label656.TabIndex = 6
        Me.Label656.Text = "陸側"
        '
        'Label657
        '
        Me.Label657.AutoSize = True
        Me.Label657.Location = New System.Drawing.Point(75, 25)
        Me.Label657.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(37, 15)
        Me.Label657.TabIndex = 5
        Me.Label657.Text = "海側"
        '
        'Label658
        '
        Me.Label658.AutoSize = True
        Me.Label658.Location = New System.Drawing.Point(8, 75)
        Me.Label658.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(67, 15)
        Me.Label658.TabIndex = 1
        Me.Label658.Text = "使用引波"
        '
        'Label659
        '
        Me.Label659.AutoSize = True
        Me.Label659.Location = New System.Drawing.Point(8, 48)
        Me.Label659.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(67, 15)
        Me.Label659.TabIndex = 0
        Me.Label659.Text = "断破引波"
        '
        'GroupBox揚圧力LWL上載なし
        '
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.TxtYKR102)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.TxtYKU102)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.TxtYKR101)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.TxtYKU101)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.Label637)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.Label638)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.Label639)
        Me.GroupBox揚圧力LWL上載なし.Controls.Add(Me.Label644)
        Me.GroupBox揚圧力LWL上載なし.Location = New System.Drawing.Point(19, 140)
        Me.GroupBox揚圧力LWL上載なし.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力LWL上載なし.Name = "GroupBox揚圧力LWL上載なし"
        Me.GroupBox揚圧力LWL上載なし.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力LWL上載なし.Size = New System.Drawing.Size(244, 112)
        Me.GroupBox揚圧力LWL上載なし.TabIndex = 2
        Me.GroupBox揚圧力LWL上載なし.TabStop = False
        Me.GroupBox揚圧力LWL上載なし.Text = "LWL上載なし(kN/m2)"
        '
        'TxtYKR102
        '
        Me.TxtYKR102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR102.Location = New System.Drawing.Point(148, 71)
        Me.TxtYKR102.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR102.Name = "TxtYKR102"
        Me.TxtYKR102.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR102.TabIndex = 13
        '
        'TxtYKU102
        '
        Me.TxtYKU102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU102.Location = New System.Drawing.Point(77, 71)
        Me.TxtYKU102.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU102.Name = "TxtYKU102"
        Me.TxtYKU102.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU102.TabIndex = 11
        '
        'TxtYKR101
        '
        Me.TxtYKR101.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR101.Location = New System.Drawing.Point(148, 44)
        Me.TxtYKR101.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR101.Name = "TxtYKR101"
        Me.TxtYKR101.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR101.TabIndex = 10
        '
        'TxtYKU101
        '
        Me.TxtYKU101.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU101.Location = New System.Drawing.Point(77, 44)
        Me.TxtYKU101.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU101.Name = "TxtYKU101"
        Me.TxtYKU101.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU101.TabIndex = 9
        '
        'Label637
        '
        Me.Label637.AutoSize = True
        Me.Label637.Location = New System.Drawing.Point(145, 25)
        Me.Label637.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label637.Name = "Label637"
        Me.Label637.Size = New System.Drawing.Size(37, 15)
        Me.Label637.TabIndex = 6
        Me.Label637.Text = "陸側"
        '
        'Label638
        '
        Me.Label638.AutoSize = True
        Me.Label638.Location = New System.Drawing.Point(75, 25)
        Me.Label638.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label638.Name = "Label638"
        Me.Label638.Size = New System.Drawing.Size(37, 15)
        Me.Label638.TabIndex = 5
        Me.Label638.Text = "海側"
        '
        'Label639
        '
        Me.Label639.AutoSize = True
        Me.Label639.Location = New System.Drawing.Point(8, 75)
        Me.Label639.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label639.Name = "Label639"
        Me.Label639.Size = New System.Drawing.Size(67, 15)
        Me.Label639.TabIndex = 1
        Me.Label639.Text = "使用引波"
        '
        'Label644
        '
        Me.Label644.AutoSize = True
        Me.Label644.Location = New System.Drawing.Point(8, 48)
        Me.Label644.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(67, 15)
        Me.Label644.TabIndex = 0
        Me.Label644.Text = "断破引波"
        '
        'GroupBox揚圧力LWL上載あり
        '
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.TxtYKR112)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.TxtYKU112)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.TxtYKR111)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.TxtYKU111)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.Label660)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.Label661)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.Label662)
        Me.GroupBox揚圧力LWL上載あり.Controls.Add(Me.Label663)
        Me.GroupBox揚圧力LWL上載あり.Location = New System.Drawing.Point(300, 140)
        Me.GroupBox揚圧力LWL上載あり.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力LWL上載あり.Name = "GroupBox揚圧力LWL上載あり"
        Me.GroupBox揚圧力LWL上載あり.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力LWL上載あり.Size = New System.Drawing.Size(244, 112)
        Me.GroupBox揚圧力LWL上載あり.TabIndex = 5
        Me.GroupBox揚圧力LWL上載あり.TabStop = False
        Me.GroupBox揚圧力LWL上載あり.Text = "LWL上載あり(kN/m2)"
        '
        'TxtYKR112
        '
        Me.TxtYKR112.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR112.Location = New System.Drawing.Point(148, 71)
        Me.TxtYKR112.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR112.Name = "TxtYKR112"
        Me.TxtYKR112.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR112.TabIndex = 13
        '
        'TxtYKU112
        '
        Me.TxtYKU112.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU112.Location = New System.Drawing.Point(77, 71)
        Me.TxtYKU112.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU112.Name = "TxtYKU112"
        Me.TxtYKU112.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU112.TabIndex = 11
        '
        'TxtYKR111
        '
        Me.TxtYKR111.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR111.Location = New System.Drawing.Point(148, 44)
        Me.TxtYKR111.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR111.Name = "TxtYKR111"
        Me.TxtYKR111.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR111.TabIndex = 10
        '
        'TxtYKU111
        '
        Me.TxtYKU111.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU111.Location = New System.Drawing.Point(77, 44)
        Me.TxtYKU111.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU111.Name = "TxtYKU111"
        Me.TxtYKU111.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU111.TabIndex = 9
        '
        'Label660
        '
        Me.Label660.AutoSize = True
        Me.Label660.Location = New System.Drawing.Point(145, 25)
        Me.Label660.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(37, 15)
        Me.Label660.TabIndex = 6
        Me.Label660.Text = "陸側"
        '
        'Label661
        '
        Me.Label661.AutoSize = True
        Me.Label661.Location = New System.Drawing.Point(75, 25)
        Me.Label661.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(37, 15)
        Me.Label661.TabIndex = 5
        Me.Label661.Text = "海側"
        '
        'Label662
        '
        Me.Label662.AutoSize = True
        Me.Label662.Location = New System.Drawing.Point(8, 75)
        Me.Label662.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(67, 15)
        Me.Label662.TabIndex = 1
        Me.Label662.Text = "使用引波"
        '
        'Label663
        '
        Me.Label663.AutoSize = True
        Me.Label663.Location = New System.Drawing.Point(8, 48)
    End Sub

End Class
