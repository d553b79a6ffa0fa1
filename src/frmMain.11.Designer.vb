Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label663.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(67, 15)
        Me.Label663.TabIndex = 0
        Me.Label663.Text = "断破引波"
        '
        'GroupBox揚圧力XWL上載なし
        '
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.TxtYKR202)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.TxtYKU202)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.TxtYKR201)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.TxtYKU201)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.Label645)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.Label650)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.Label651)
        Me.GroupBox揚圧力XWL上載なし.Controls.Add(Me.Label655)
        Me.GroupBox揚圧力XWL上載なし.Location = New System.Drawing.Point(19, 271)
        Me.GroupBox揚圧力XWL上載なし.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力XWL上載なし.Name = "GroupBox揚圧力XWL上載なし"
        Me.GroupBox揚圧力XWL上載なし.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力XWL上載なし.Size = New System.Drawing.Size(244, 112)
        Me.GroupBox揚圧力XWL上載なし.TabIndex = 3
        Me.GroupBox揚圧力XWL上載なし.TabStop = False
        Me.GroupBox揚圧力XWL上載なし.Text = "任意潮位上載なし(kN/m2)"
        '
        'TxtYKR202
        '
        Me.TxtYKR202.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR202.Location = New System.Drawing.Point(148, 71)
        Me.TxtYKR202.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR202.Name = "TxtYKR202"
        Me.TxtYKR202.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR202.TabIndex = 13
        '
        'TxtYKU202
        '
        Me.TxtYKU202.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU202.Location = New System.Drawing.Point(77, 71)
        Me.TxtYKU202.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU202.Name = "TxtYKU202"
        Me.TxtYKU202.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU202.TabIndex = 11
        '
        'TxtYKR201
        '
        Me.TxtYKR201.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR201.Location = New System.Drawing.Point(148, 44)
        Me.TxtYKR201.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR201.Name = "TxtYKR201"
        Me.TxtYKR201.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR201.TabIndex = 10
        '
        'TxtYKU201
        '
        Me.TxtYKU201.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU201.Location = New System.Drawing.Point(77, 44)
        Me.TxtYKU201.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU201.Name = "TxtYKU201"
        Me.TxtYKU201.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU201.TabIndex = 9
        '
        'Label645
        '
        Me.Label645.AutoSize = True
        Me.Label645.Location = New System.Drawing.Point(145, 25)
        Me.Label645.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label645.Name = "Label645"
        Me.Label645.Size = New System.Drawing.Size(37, 15)
        Me.Label645.TabIndex = 6
        Me.Label645.Text = "陸側"
        '
        'Label650
        '
        Me.Label650.AutoSize = True
        Me.Label650.Location = New System.Drawing.Point(75, 25)
        Me.Label650.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label650.Name = "Label650"
        Me.Label650.Size = New System.Drawing.Size(37, 15)
        Me.Label650.TabIndex = 5
        Me.Label650.Text = "海側"
        '
        'Label651
        '
        Me.Label651.AutoSize = True
        Me.Label651.Location = New System.Drawing.Point(8, 75)
        Me.Label651.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(67, 15)
        Me.Label651.TabIndex = 1
        Me.Label651.Text = "使用引波"
        '
        'Label655
        '
        Me.Label655.AutoSize = True
        Me.Label655.Location = New System.Drawing.Point(8, 48)
        Me.Label655.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(67, 15)
        Me.Label655.TabIndex = 0
        Me.Label655.Text = "断破引波"
        '
        'GroupBox揚圧力HWL上載あり
        '
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.TxtYKR012)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.TxtYKU012)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.TxtYKR011)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.TxtYKU011)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.Label672)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.Label673)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.Label674)
        Me.GroupBox揚圧力HWL上載あり.Controls.Add(Me.Label675)
        Me.GroupBox揚圧力HWL上載あり.Location = New System.Drawing.Point(300, 15)
        Me.GroupBox揚圧力HWL上載あり.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力HWL上載あり.Name = "GroupBox揚圧力HWL上載あり"
        Me.GroupBox揚圧力HWL上載あり.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox揚圧力HWL上載あり.Size = New System.Drawing.Size(244, 112)
        Me.GroupBox揚圧力HWL上載あり.TabIndex = 4
        Me.GroupBox揚圧力HWL上載あり.TabStop = False
        Me.GroupBox揚圧力HWL上載あり.Text = "HWL上載あり(kN/m2)"
        '
        'TxtYKR012
        '
        Me.TxtYKR012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR012.Location = New System.Drawing.Point(148, 71)
        Me.TxtYKR012.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR012.Name = "TxtYKR012"
        Me.TxtYKR012.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR012.TabIndex = 13
        '
        'TxtYKU012
        '
        Me.TxtYKU012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU012.Location = New System.Drawing.Point(77, 71)
        Me.TxtYKU012.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU012.Name = "TxtYKU012"
        Me.TxtYKU012.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU012.TabIndex = 11
        '
        'TxtYKR011
        '
        Me.TxtYKR011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKR011.Location = New System.Drawing.Point(148, 44)
        Me.TxtYKR011.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKR011.Name = "TxtYKR011"
        Me.TxtYKR011.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKR011.TabIndex = 10
        '
        'TxtYKU011
        '
        Me.TxtYKU011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtYKU011.Location = New System.Drawing.Point(77, 44)
        Me.TxtYKU011.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtYKU011.Name = "TxtYKU011"
        Me.TxtYKU011.Size = New System.Drawing.Size(64, 22)
        Me.TxtYKU011.TabIndex = 9
        '
        'Label672
        '
        Me.Label672.AutoSize = True
        Me.Label672.Location = New System.Drawing.Point(145, 25)
        Me.Label672.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(37, 15)
        Me.Label672.TabIndex = 6
        Me.Label672.Text = "陸側"
        '
        'Label673
        '
        Me.Label673.AutoSize = True
        Me.Label673.Location = New System.Drawing.Point(75, 25)
        Me.Label673.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(37, 15)
        Me.Label673.TabIndex = 5
        Me.Label673.Text = "海側"
        '
        'Label674
        '
        Me.Label674.AutoSize = True
        Me.Label674.Location = New System.Drawing.Point(8, 75)
        Me.Label674.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(67, 15)
        Me.Label674.TabIndex = 1
        Me.Label674.Text = "使用引波"
        '
        'Label675
        '
        Me.Label675.AutoSize = True
        Me.Label675.Location = New System.Drawing.Point(8, 48)
        Me.Label675.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(67, 15)
        Me.Label675.TabIndex = 0
        Me.Label675.Text = "断破引波"
        '
        'GroupBoxYouBase
        '
        Me.GroupBoxYouBase.Controls.Add(Me.Label126)
        Me.GroupBoxYouBase.Controls.Add(Me.Label84)
        Me.GroupBoxYouBase.Location = New System.Drawing.Point(19, 36)
        Me.GroupBoxYouBase.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxYouBase.Name = "GroupBoxYouBase"
        Me.GroupBoxYouBase.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxYouBase.Size = New System.Drawing.Size(412, 161)
        Me.GroupBoxYouBase.TabIndex = 15
        Me.GroupBoxYouBase.TabStop = False
        Me.GroupBoxYouBase.Visible = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.Color.Blue
        Me.Label126.Location = New System.Drawing.Point(16, 29)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(272, 15)
        Me.Label126.TabIndex = 16
        Me.Label126.Text = "※係船岸－通常では揚圧力は考慮しません"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Red
        Me.Label84.Location = New System.Drawing.Point(16, 126)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(169, 12)
        Me.Label84.TabIndex = 15
        Me.Label84.Text = "※配置基準用かつ係船岸通常"
        Me.Label84.Visible = False
        '
        'TabPage波圧
        '
        Me.TabPage波圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage波圧.Controls.Add(Me.GroupBox11)
        Me.TabPage波圧.Controls.Add(Me.GroupBox波圧強度詳細)
        Me.TabPage波圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage波圧.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage波圧.Name = "TabPage波圧"
        Me.TabPage波圧.Size = New System.Drawing.Size(231, 52)
        Me.TabPage波圧.TabIndex = 2
        Me.TabPage波圧.Text = "波圧"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label212)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou7)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou6)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou5)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou4)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou3)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou2)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou1)
        Me.GroupBox11.Controls.Add(Me.TxtCHakou0)
        Me.GroupBox11.Controls.Add(Me.Label204)
        Me.GroupBox11.Controls.Add(Me.Label203)
        Me.GroupBox11.Controls.Add(Me.Label201)
        Me.GroupBox11.Controls.Add(Me.Label200)
        Me.GroupBox11.Controls.Add(Me.Label197)
        Me.GroupBox11.Controls.Add(Me.Label196)
        Me.GroupBox11.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(301, 186)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "設計波高HD(H1/3 or Hmax)(m)"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.ForeColor = System.Drawing.Color.Blue
        Me.Label212.Location = New System.Drawing.Point(25, 159)
        Me.Label212.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(221, 15)
        Me.Label212.TabIndex = 1
        Me.Label212.Text = "※側壁の内部水圧計算にのみ使用"
        '
        'TxtCHakou7
        '
        Me.TxtCHakou7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou7.Location = New System.Drawing.Point(225, 122)
        Me.TxtCHakou7.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou7.Name = "TxtCHakou7"
        Me.TxtCHakou7.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou7.TabIndex = 13
        Me.TxtCHakou7.Text = "99.999"
        '
        'TxtCHakou6
        '
        Me.TxtCHakou6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou6.Location = New System.Drawing.Point(225, 95)
        Me.TxtCHakou6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou6.Name = "TxtCHakou6"
        Me.TxtCHakou6.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou6.TabIndex = 12
        Me.TxtCHakou6.Text = "99.999"
        '
        'TxtCHakou5
        '
        Me.TxtCHakou5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou5.Location = New System.Drawing.Point(225, 69)
        Me.TxtCHakou5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou5.Name = "TxtCHakou5"
        Me.TxtCHakou5.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou5.TabIndex = 11
        Me.TxtCHakou5.Text = "99.999"
        '
        'TxtCHakou4
        '
        Me.TxtCHakou4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou4.Location = New System.Drawing.Point(225, 42)
        Me.TxtCHakou4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou4.Name = "TxtCHakou4"
        Me.TxtCHakou4.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou4.TabIndex = 10
        Me.TxtCHakou4.Text = "99.999"
        '
        'TxtCHakou3
        '
        Me.TxtCHakou3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou3.Location = New System.Drawing.Point(161, 122)
        Me.TxtCHakou3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou3.Name = "TxtCHakou3"
        Me.TxtCHakou3.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou3.TabIndex = 9
        Me.TxtCHakou3.Text = "99.999"
        '
        'TxtCHakou2
        '
        Me.TxtCHakou2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou2.Location = New System.Drawing.Point(161, 95)
        Me.TxtCHakou2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou2.Name = "TxtCHakou2"
        Me.TxtCHakou2.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou2.TabIndex = 8
        Me.TxtCHakou2.Text = "99.999"
        '
        'TxtCHakou1
        '
        Me.TxtCHakou1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou1.Location = New System.Drawing.Point(161, 69)
        Me.TxtCHakou1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou1.Name = "TxtCHakou1"
        Me.TxtCHakou1.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou1.TabIndex = 7
        Me.TxtCHakou1.Text = "99.999"
        '
        'TxtCHakou0
        '
        Me.TxtCHakou0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtCHakou0.Location = New System.Drawing.Point(161, 42)
        Me.TxtCHakou0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCHakou0.Name = "TxtCHakou0"
        Me.TxtCHakou0.Size = New System.Drawing.Size(59, 22)
        Me.TxtCHakou0.TabIndex = 6
        Me.TxtCHakou0.Text = "99.999"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(223, 24)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(37, 15)
        Me.Label204.TabIndex = 5
        Me.Label204.Text = "使用"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(159, 24)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(37, 15)
        Me.Label203.TabIndex = 4
        Me.Label203.Text = "終局"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(8, 126)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(142, 15)
        Me.Label201.TabIndex = 3
        Me.Label201.Text = "法線直角方向堤幹側"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(8, 99)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(142, 15)
        Me.Label200.TabIndex = 2
        Me.Label200.Text = "法線平行方向港内側"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(8, 72)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(142, 15)
        Me.Label197.TabIndex = 1
        Me.Label197.Text = "法線平行方向港外側"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(8, 46)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(142, 15)
        Me.Label196.TabIndex = 0
        Me.Label196.Text = "法線直角方向堤頭側"
        '
        'GroupBox波圧強度詳細
        '
        Me.GroupBox波圧強度詳細.Controls.Add(Me.Panel波圧No)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.LblHaryokuKou)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuKou1)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.LblHaryokuTei)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuKou0)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuTei0)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuKou2)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuKou4)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.LblHaryokuHyo)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuKou5)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuTei1)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuKou6)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuHyo1)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuTei6)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuTei2)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuTei5)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuHyo0)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuTei4)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuHyo2)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuHyo4)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuHyo5)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.Panel波圧P)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.RadioHaryokuHyo6)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.Panel波圧Y)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.PictureBox2)
        Me.GroupBox波圧強度詳細.Controls.Add(Me.AeC_GRID波圧)
        Me.GroupBox波圧強度詳細.Location = New System.Drawing.Point(316, 5)
        Me.GroupBox波圧強度詳細.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox波圧強度詳細.Name = "GroupBox波圧強度詳細"
        Me.GroupBox波圧強度詳細.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox波圧強度詳細.Size = New System.Drawing.Size(921, 630)
        Me.GroupBox波圧強度詳細.TabIndex = 1
        Me.GroupBox波圧強度詳細.TabStop = False
        Me.GroupBox波圧強度詳細.Text = "波圧強度詳細"
        '
        'Panel波圧No
        '
        Me.Panel波圧No.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel波圧No.Controls.Add(Me.Label213)
        Me.Panel波圧No.Location = New System.Drawing.Point(16, 208)
        Me.Panel波圧No.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel波圧No.Name = "Panel波圧No"
        Me.Panel波圧No.Size = New System.Drawing.Size(54, 52)
        Me.Panel波圧No.TabIndex = 259
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(3, 4)
        Me.Label213.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(25, 15)
        Me.Label213.TabIndex = 12
        Me.Label213.Text = "No"
        '
        'LblHaryokuKou
        '
        Me.LblHaryokuKou.AutoSize = True
        Me.LblHaryokuKou.Location = New System.Drawing.Point(469, 33)
        Me.LblHaryokuKou.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHaryokuKou.Name = "LblHaryokuKou"
        Me.LblHaryokuKou.Size = New System.Drawing.Size(37, 15)
        Me.LblHaryokuKou.TabIndex = 267
        Me.LblHaryokuKou.Text = "後壁"
        '
        'RadioHaryokuKou1
        '
        Me.RadioHaryokuKou1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuKou1.Location = New System.Drawing.Point(542, 58)
        Me.RadioHaryokuKou1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuKou1.Name = "RadioHaryokuKou1"
        Me.RadioHaryokuKou1.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuKou1.TabIndex = 7
        Me.RadioHaryokuKou1.Tag = "21"
        Me.RadioHaryokuKou1.Text = "終局 L.W.L"
        Me.RadioHaryokuKou1.UseVisualStyleBackColor = True
        '
        'LblHaryokuTei
        '
        Me.LblHaryokuTei.AutoSize = True
        Me.LblHaryokuTei.Location = New System.Drawing.Point(241, 33)
        Me.LblHaryokuTei.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHaryokuTei.Name = "LblHaryokuTei"
        Me.LblHaryokuTei.Size = New System.Drawing.Size(82, 15)
        Me.LblHaryokuTei.TabIndex = 266
        Me.LblHaryokuTei.Text = "堤頭側側壁"
        '
        'RadioHaryokuKou0
        '
        Me.RadioHaryokuKou0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuKou0.Location = New System.Drawing.Point(472, 58)
        Me.RadioHaryokuKou0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuKou0.Name = "RadioHaryokuKou0"
        Me.RadioHaryokuKou0.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuKou0.TabIndex = 0
        Me.RadioHaryokuKou0.Tag = "20"
        Me.RadioHaryokuKou0.Text = "終局 H.W.L"
        Me.RadioHaryokuKou0.UseVisualStyleBackColor = True
        '
        'RadioHaryokuTei0
        '
        Me.RadioHaryokuTei0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuTei0.Location = New System.Drawing.Point(243, 58)
        Me.RadioHaryokuTei0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuTei0.Name = "RadioHaryokuTei0"
        Me.RadioHaryokuTei0.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuTei0.TabIndex = 55
        Me.RadioHaryokuTei0.Tag = "10"
        Me.RadioHaryokuTei0.Text = "終局 H.W.L"
        Me.RadioHaryokuTei0.UseVisualStyleBackColor = True
        '
        'RadioHaryokuKou2
        '
        Me.RadioHaryokuKou2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuKou2.Location = New System.Drawing.Point(613, 58)
        Me.RadioHaryokuKou2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuKou2.Name = "RadioHaryokuKou2"
        Me.RadioHaryokuKou2.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuKou2.TabIndex = 8
        Me.RadioHaryokuKou2.Tag = "22"
        Me.RadioHaryokuKou2.Text = "終局 H.H.W.L"
        Me.RadioHaryokuKou2.UseVisualStyleBackColor = True
        '
        'RadioHaryokuKou4
        '
        Me.RadioHaryokuKou4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuKou4.Location = New System.Drawing.Point(472, 112)
        Me.RadioHaryokuKou4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuKou4.Name = "RadioHaryokuKou4"
        Me.RadioHaryokuKou4.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuKou4.TabIndex = 10
        Me.RadioHaryokuKou4.Tag = "24"
        Me.RadioHaryokuKou4.Text = "使用 H.W.L"
        Me.RadioHaryokuKou4.UseVisualStyleBackColor = True
        '
        'LblHaryokuHyo
        '
        Me.LblHaryokuHyo.AutoSize = True
        Me.LblHaryokuHyo.Location = New System.Drawing.Point(13, 33)
        Me.LblHaryokuHyo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblHaryokuHyo.Name = "LblHaryokuHyo"
        Me.LblHaryokuHyo.Size = New System.Drawing.Size(37, 15)
        Me.LblHaryokuHyo.TabIndex = 265
        Me.LblHaryokuHyo.Text = "前壁"
        '
        'RadioHaryokuKou5
        '
        Me.RadioHaryokuKou5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuKou5.Location = New System.Drawing.Point(542, 112)
        Me.RadioHaryokuKou5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuKou5.Name = "RadioHaryokuKou5"
        Me.RadioHaryokuKou5.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuKou5.TabIndex = 11
        Me.RadioHaryokuKou5.Tag = "25"
        Me.RadioHaryokuKou5.Text = "使用 L.W.L"
        Me.RadioHaryokuKou5.UseVisualStyleBackColor = True
        '
        'RadioHaryokuTei1
        '
        Me.RadioHaryokuTei1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuTei1.Location = New System.Drawing.Point(314, 58)
        Me.RadioHaryokuTei1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuTei1.Name = "RadioHaryokuTei1"
        Me.RadioHaryokuTei1.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuTei1.TabIndex = 56
        Me.RadioHaryokuTei1.Tag = "11"
        Me.RadioHaryokuTei1.Text = "終局 L.W.L"
        Me.RadioHaryokuTei1.UseVisualStyleBackColor = True
        '
        'RadioHaryokuKou6
        '
        Me.RadioHaryokuKou6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuKou6.Location = New System.Drawing.Point(613, 112)
        Me.RadioHaryokuKou6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuKou6.Name = "RadioHaryokuKou6"
        Me.RadioHaryokuKou6.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuKou6.TabIndex = 12
        Me.RadioHaryokuKou6.Tag = "26"
        Me.RadioHaryokuKou6.Text = "使用 H.H.W.L"
        Me.RadioHaryokuKou6.UseVisualStyleBackColor = True
        '
        'RadioHaryokuHyo1
        '
        Me.RadioHaryokuHyo1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuHyo1.Location = New System.Drawing.Point(86, 58)
        Me.RadioHaryokuHyo1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuHyo1.Name = "RadioHaryokuHyo1"
        Me.RadioHaryokuHyo1.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuHyo1.TabIndex = 7
        Me.RadioHaryokuHyo1.Tag = "1"
        Me.RadioHaryokuHyo1.Text = "終局 L.W.L"
        Me.RadioHaryokuHyo1.UseVisualStyleBackColor = True
        '
        'RadioHaryokuTei6
        '
        Me.RadioHaryokuTei6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuTei6.Location = New System.Drawing.Point(385, 112)
        Me.RadioHaryokuTei6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuTei6.Name = "RadioHaryokuTei6"
        Me.RadioHaryokuTei6.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuTei6.TabIndex = 60
        Me.RadioHaryokuTei6.Tag = "16"
        Me.RadioHaryokuTei6.Text = "使用 H.H.W.L"
        Me.RadioHaryokuTei6.UseVisualStyleBackColor = True
        '
        'RadioHaryokuTei2
        '
        Me.RadioHaryokuTei2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuTei2.Location = New System.Drawing.Point(385, 58)
        Me.RadioHaryokuTei2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuTei2.Name = "RadioHaryokuTei2"
        Me.RadioHaryokuTei2.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuTei2.TabIndex = 57
        Me.RadioHaryokuTei2.Tag = "12"
        Me.RadioHaryokuTei2.Text = "終局 H.H.W.L"
        Me.RadioHaryokuTei2.UseVisualStyleBackColor = True
        '
        'RadioHaryokuTei5
        '
        Me.RadioHaryokuTei5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuTei5.Location = New System.Drawing.Point(314, 112)
        Me.RadioHaryokuTei5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuTei5.Name = "RadioHaryokuTei5"
        Me.RadioHaryokuTei5.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuTei5.TabIndex = 59
        Me.RadioHaryokuTei5.Tag = "15"
        Me.RadioHaryokuTei5.Text = "使用 L.W.L"
        Me.RadioHaryokuTei5.UseVisualStyleBackColor = True
        '
        'RadioHaryokuHyo0
        '
        Me.RadioHaryokuHyo0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuHyo0.Location = New System.Drawing.Point(15, 58)
        Me.RadioHaryokuHyo0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuHyo0.Name = "RadioHaryokuHyo0"
        Me.RadioHaryokuHyo0.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuHyo0.TabIndex = 0
        Me.RadioHaryokuHyo0.Tag = "0"
        Me.RadioHaryokuHyo0.Text = "終局 H.W.L"
        Me.RadioHaryokuHyo0.UseVisualStyleBackColor = True
        '
        'RadioHaryokuTei4
        '
        Me.RadioHaryokuTei4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuTei4.Location = New System.Drawing.Point(243, 112)
        Me.RadioHaryokuTei4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuTei4.Name = "RadioHaryokuTei4"
        Me.RadioHaryokuTei4.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuTei4.TabIndex = 58
        Me.RadioHaryokuTei4.Tag = "14"
        Me.RadioHaryokuTei4.Text = "使用 H.W.L"
        Me.RadioHaryokuTei4.UseVisualStyleBackColor = True
        '
        'RadioHaryokuHyo2
        '
        Me.RadioHaryokuHyo2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuHyo2.Location = New System.Drawing.Point(157, 58)
        Me.RadioHaryokuHyo2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuHyo2.Name = "RadioHaryokuHyo2"
        Me.RadioHaryokuHyo2.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuHyo2.TabIndex = 8
        Me.RadioHaryokuHyo2.Tag = "2"
        Me.RadioHaryokuHyo2.Text = "終局 H.H.W.L"
        Me.RadioHaryokuHyo2.UseVisualStyleBackColor = True
        '
        'RadioHaryokuHyo4
        '
        Me.RadioHaryokuHyo4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuHyo4.Location = New System.Drawing.Point(15, 112)
        Me.RadioHaryokuHyo4.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuHyo4.Name = "RadioHaryokuHyo4"
        Me.RadioHaryokuHyo4.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuHyo4.TabIndex = 10
        Me.RadioHaryokuHyo4.Tag = "4"
        Me.RadioHaryokuHyo4.Text = "使用 H.W.L"
        Me.RadioHaryokuHyo4.UseVisualStyleBackColor = True
        '
        'RadioHaryokuHyo5
        '
        Me.RadioHaryokuHyo5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuHyo5.Location = New System.Drawing.Point(86, 112)
        Me.RadioHaryokuHyo5.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuHyo5.Name = "RadioHaryokuHyo5"
        Me.RadioHaryokuHyo5.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuHyo5.TabIndex = 11
        Me.RadioHaryokuHyo5.Tag = "5"
        Me.RadioHaryokuHyo5.Text = "使用 L.W.L"
        Me.RadioHaryokuHyo5.UseVisualStyleBackColor = True
        '
        'Panel波圧P
        '
        Me.Panel波圧P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel波圧P.Controls.Add(Me.Label162)
        Me.Panel波圧P.Controls.Add(Me.Label214)
        Me.Panel波圧P.Location = New System.Drawing.Point(134, 208)
        Me.Panel波圧P.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel波圧P.Name = "Panel波圧P"
        Me.Panel波圧P.Size = New System.Drawing.Size(66, 52)
        Me.Panel波圧P.TabIndex = 261
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(5, 4)
        Me.Label214.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(52, 15)
        Me.Label214.TabIndex = 12
        Me.Label214.Text = "作用力"
        '
        'RadioHaryokuHyo6
        '
        Me.RadioHaryokuHyo6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuHyo6.Location = New System.Drawing.Point(157, 112)
        Me.RadioHaryokuHyo6.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioHaryokuHyo6.Name = "RadioHaryokuHyo6"
        Me.RadioHaryokuHyo6.Size = New System.Drawing.Size(67, 49)
        Me.RadioHaryokuHyo6.TabIndex = 12
        Me.RadioHaryokuHyo6.Tag = "6"
        Me.RadioHaryokuHyo6.Text = "使用 H.H.W.L"
        Me.RadioHaryokuHyo6.UseVisualStyleBackColor = True
        '
        'Panel波圧Y
        '
        Me.Panel波圧Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel波圧Y.Controls.Add(Me.Lbl_Dmy0811)
        Me.Panel波圧Y.Controls.Add(Me.Lbl_Dmy0810)
        Me.Panel波圧Y.Location = New System.Drawing.Point(69, 208)
        Me.Panel波圧Y.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel波圧Y.Name = "Panel波圧Y"
        Me.Panel波圧Y.Size = New System.Drawing.Size(66, 52)
        Me.Panel波圧Y.TabIndex = 258
        '
        'Lbl_Dmy0811
        '
        Me.Lbl_Dmy0811.AutoSize = True
        Me.Lbl_Dmy0811.Location = New System.Drawing.Point(19, 28)
        Me.Lbl_Dmy0811.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Dmy0811.Name = "Lbl_Dmy0811"
        Me.Lbl_Dmy0811.Size = New System.Drawing.Size(28, 15)
        Me.Lbl_Dmy0811.TabIndex = 13
        Me.Lbl_Dmy0811.Text = "(m)"
        '
        'Lbl_Dmy0810
        '
        Me.Lbl_Dmy0810.AutoSize = True
        Me.Lbl_Dmy0810.Location = New System.Drawing.Point(12, 4)
        Me.Lbl_Dmy0810.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Dmy0810.Name = "Lbl_Dmy0810"
        Me.Lbl_Dmy0810.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_Dmy0810.TabIndex = 12
        Me.Lbl_Dmy0810.Text = "位置"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(209, 208)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(471, 275)
        Me.PictureBox2.TabIndex = 54
        Me.PictureBox2.TabStop = False
        '
        'TabPage波圧スリット
        '
        Me.TabPage波圧スリット.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage波圧スリット.Controls.Add(Me.GroupBox52)
        Me.TabPage波圧スリット.Location = New System.Drawing.Point(4, 25)
        Me.TabPage波圧スリット.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage波圧スリット.Name = "TabPage波圧スリット"
        Me.TabPage波圧スリット.Size = New System.Drawing.Size(231, 52)
        Me.TabPage波圧スリット.TabIndex = 7
        Me.TabPage波圧スリット.Text = "波圧－スリット※非表示"
        '
        'GroupBox52
        '
        Me.GroupBox52.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox52.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox52.Size = New System.Drawing.Size(856, 502)
        Me.GroupBox52.TabIndex = 2
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "波圧強度詳細"
        '
        'TabPage土圧
        '
        Me.TabPage土圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage土圧.Controls.Add(Me.PictureBox3)
        Me.TabPage土圧.Controls.Add(Me.GroupBox77)
        Me.TabPage土圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage土圧.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage土圧.Name = "TabPage土圧"
        Me.TabPage土圧.Size = New System.Drawing.Size(231, 52)
        Me.TabPage土圧.TabIndex = 3
        Me.TabPage土圧.Text = "土圧※非表示"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(432, 109)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(512, 282)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'GroupBox77
        '
        Me.GroupBox77.Location = New System.Drawing.Point(20, 22)
        Me.GroupBox77.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox77.Size = New System.Drawing.Size(352, 479)
        Me.GroupBox77.TabIndex = 2
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "土圧強度詳細"
        '
        'TabPage積載荷重
        '
        Me.TabPage積載荷重.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage積載荷重.Controls.Add(Me.Label743)
        Me.TabPage積載荷重.Controls.Add(Me.GroupBox積載1_8室)
        Me.TabPage積載荷重.Controls.Add(Me.GroupBox8)
        Me.TabPage積載荷重.Controls.Add(Me.GroupBox20)
        Me.TabPage積載荷重.Controls.Add(Me.GroupBox7)
        Me.TabPage積載荷重.Controls.Add(Me.GroupBox6)
        Me.TabPage積載荷重.Location = New System.Drawing.Point(4, 25)
        Me.TabPage積載荷重.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage積載荷重.Name = "TabPage積載荷重"
        Me.TabPage積載荷重.Size = New System.Drawing.Size(231, 52)
        Me.TabPage積載荷重.TabIndex = 4
        Me.TabPage積載荷重.Text = "積載荷重"
        '
        'Label743
        '
        Me.Label743.AutoSize = True
        Me.Label743.ForeColor = System.Drawing.Color.Blue
        Me.Label743.Location = New System.Drawing.Point(28, 538)
        Me.Label743.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label743.Name = "Label743"
        Me.Label743.Size = New System.Drawing.Size(491, 15)
        Me.Label743.TabIndex = 5
        Me.Label743.Text = "※係船岸通常(「検討パターンを拡張」が未チェック)の場合はLWLの値を使用します"
        '
        'GroupBox積載1_8室
        '
        Me.GroupBox積載1_8室.Controls.Add(Me.Label710)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX8)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label711)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label712)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX7)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label713)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label714)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX6)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label715)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH1)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX5)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH2)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL1)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX4)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL2)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label716)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX3)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label718)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH3)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX2)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH4)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL3)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KX1)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL4)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label719)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL8)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH5)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH6)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL7)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL5)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KL6)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH8)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label720)
        Me.GroupBox積載1_8室.Controls.Add(Me.Label721)
        Me.GroupBox積載1_8室.Controls.Add(Me.Txtg積KH7)
        Me.GroupBox積載1_8室.Location = New System.Drawing.Point(24, 269)
        Me.GroupBox積載1_8室.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox積載1_8室.Name = "GroupBox積載1_8室"
        Me.GroupBox積載1_8室.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox積載1_8室.Size = New System.Drawing.Size(837, 124)
        Me.GroupBox積載1_8室.TabIndex = 3
        Me.GroupBox積載1_8室.TabStop = False
        Me.GroupBox積載1_8室.Text = "底版検討時－法平方向"
        '
        'Label710
        '
        Me.Label710.AutoSize = True
        Me.Label710.Location = New System.Drawing.Point(584, 22)
        Me.Label710.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label710.Name = "Label710"
        Me.Label710.Size = New System.Drawing.Size(30, 15)
        Me.Label710.TabIndex = 14
        Me.Label710.Text = "6室"
        '
        'Txtg積KX8
        '
        Me.Txtg積KX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX8.Location = New System.Drawing.Point(745, 92)
        Me.Txtg積KX8.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX8.Name = "Txtg積KX8"
        Me.Txtg積KX8.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX8.TabIndex = 28
        '
        'Label711
        '
        Me.Label711.AutoSize = True
        Me.Label711.Location = New System.Drawing.Point(125, 22)
        Me.Label711.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label711.Name = "Label711"
        Me.Label711.Size = New System.Drawing.Size(30, 15)
        Me.Label711.TabIndex = 0
        Me.Label711.Text = "1室"
        '
        'Label712
        '
        Me.Label712.AutoSize = True
        Me.Label712.Location = New System.Drawing.Point(217, 22)
        Me.Label712.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label712.Name = "Label712"
        Me.Label712.Size = New System.Drawing.Size(30, 15)
        Me.Label712.TabIndex = 1
        Me.Label712.Text = "2室"
        '
        'Txtg積KX7
        '
        Me.Txtg積KX7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX7.Location = New System.Drawing.Point(653, 92)
        Me.Txtg積KX7.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX7.Name = "Txtg積KX7"
        Me.Txtg積KX7.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX7.TabIndex = 27
        '
        'Label713
        '
        Me.Label713.AutoSize = True
        Me.Label713.Location = New System.Drawing.Point(12, 47)
        Me.Label713.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label713.Name = "Label713"
        Me.Label713.Size = New System.Drawing.Size(42, 15)
        Me.Label713.TabIndex = 3
        Me.Label713.Text = "H.W.L"
        '
        'Label714
        '
        Me.Label714.AutoSize = True
        Me.Label714.Location = New System.Drawing.Point(12, 71)
        Me.Label714.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label714.Name = "Label714"
        Me.Label714.Size = New System.Drawing.Size(40, 15)
        Me.Label714.TabIndex = 4
        Me.Label714.Text = "L.W.L"
        '
        'Txtg積KX6
        '
        Me.Txtg積KX6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX6.Location = New System.Drawing.Point(564, 92)
        Me.Txtg積KX6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX6.Name = "Txtg積KX6"
        Me.Txtg積KX6.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX6.TabIndex = 26
        '
        'Label715
        '
        Me.Label715.AutoSize = True
        Me.Label715.Location = New System.Drawing.Point(12, 95)
        Me.Label715.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label715.Name = "Label715"
        Me.Label715.Size = New System.Drawing.Size(67, 15)
        Me.Label715.TabIndex = 5
        Me.Label715.Text = "任意潮位"
        '
        'Txtg積KH1
        '
        Me.Txtg積KH1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH1.Location = New System.Drawing.Point(105, 44)
        Me.Txtg積KH1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH1.Name = "Txtg積KH1"
        Me.Txtg積KH1.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH1.TabIndex = 0
        '
        'Txtg積KX5
        '
        Me.Txtg積KX5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX5.Location = New System.Drawing.Point(472, 92)
        Me.Txtg積KX5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX5.Name = "Txtg積KX5"
        Me.Txtg積KX5.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX5.TabIndex = 25
        '
        'Txtg積KH2
        '
        Me.Txtg積KH2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH2.Location = New System.Drawing.Point(197, 44)
        Me.Txtg積KH2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH2.Name = "Txtg積KH2"
        Me.Txtg積KH2.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH2.TabIndex = 1
        '
        'Txtg積KL1
        '
        Me.Txtg積KL1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL1.Location = New System.Drawing.Point(105, 68)
        Me.Txtg積KL1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL1.Name = "Txtg積KL1"
        Me.Txtg積KL1.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL1.TabIndex = 8
        '
        'Txtg積KX4
        '
        Me.Txtg積KX4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX4.Location = New System.Drawing.Point(380, 92)
        Me.Txtg積KX4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX4.Name = "Txtg積KX4"
        Me.Txtg積KX4.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX4.TabIndex = 24
        '
        'Txtg積KL2
        '
        Me.Txtg積KL2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL2.Location = New System.Drawing.Point(197, 68)
        Me.Txtg積KL2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL2.Name = "Txtg積KL2"
        Me.Txtg積KL2.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL2.TabIndex = 9
        '
        'Label716
        '
        Me.Label716.AutoSize = True
        Me.Label716.Location = New System.Drawing.Point(308, 22)
        Me.Label716.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label716.Name = "Label716"
        Me.Label716.Size = New System.Drawing.Size(30, 15)
        Me.Label716.TabIndex = 7
        Me.Label716.Text = "3室"
        '
        'Txtg積KX3
        '
        Me.Txtg積KX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX3.Location = New System.Drawing.Point(288, 92)
        Me.Txtg積KX3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX3.Name = "Txtg積KX3"
        Me.Txtg積KX3.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX3.TabIndex = 23
        '
        'Label718
        '
        Me.Label718.AutoSize = True
        Me.Label718.Location = New System.Drawing.Point(400, 22)
        Me.Label718.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label718.Name = "Label718"
        Me.Label718.Size = New System.Drawing.Size(30, 15)
        Me.Label718.TabIndex = 8
        Me.Label718.Text = "4室"
        '
        'Txtg積KH3
        '
        Me.Txtg積KH3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH3.Location = New System.Drawing.Point(288, 44)
        Me.Txtg積KH3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH3.Name = "Txtg積KH3"
        Me.Txtg積KH3.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH3.TabIndex = 2
        '
        'Txtg積KX2
        '
        Me.Txtg積KX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX2.Location = New System.Drawing.Point(197, 92)
        Me.Txtg積KX2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX2.Name = "Txtg積KX2"
        Me.Txtg積KX2.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX2.TabIndex = 22
        '
        'Txtg積KH4
        '
        Me.Txtg積KH4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH4.Location = New System.Drawing.Point(380, 44)
        Me.Txtg積KH4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH4.Name = "Txtg積KH4"
        Me.Txtg積KH4.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH4.TabIndex = 3
        '
        'Txtg積KL3
        '
        Me.Txtg積KL3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL3.Location = New System.Drawing.Point(288, 68)
        Me.Txtg積KL3.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL3.Name = "Txtg積KL3"
        Me.Txtg積KL3.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL3.TabIndex = 10
        '
        'Txtg積KX1
        '
        Me.Txtg積KX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KX1.Location = New System.Drawing.Point(105, 92)
        Me.Txtg積KX1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KX1.Name = "Txtg積KX1"
        Me.Txtg積KX1.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KX1.TabIndex = 21
        '
        'Txtg積KL4
        '
        Me.Txtg積KL4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL4.Location = New System.Drawing.Point(380, 68)
        Me.Txtg積KL4.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL4.Name = "Txtg積KL4"
        Me.Txtg積KL4.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL4.TabIndex = 11
        '
        'Label719
        '
        Me.Label719.AutoSize = True
        Me.Label719.Location = New System.Drawing.Point(492, 22)
        Me.Label719.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label719.Name = "Label719"
        Me.Label719.Size = New System.Drawing.Size(30, 15)
        Me.Label719.TabIndex = 13
        Me.Label719.Text = "5室"
        '
        'Txtg積KL8
        '
        Me.Txtg積KL8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL8.Location = New System.Drawing.Point(745, 68)
        Me.Txtg積KL8.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL8.Name = "Txtg積KL8"
        Me.Txtg積KL8.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL8.TabIndex = 15
        '
        'Txtg積KH5
        '
        Me.Txtg積KH5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH5.Location = New System.Drawing.Point(472, 44)
        Me.Txtg積KH5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH5.Name = "Txtg積KH5"
        Me.Txtg積KH5.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH5.TabIndex = 4
        '
        'Txtg積KH6
        '
        Me.Txtg積KH6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH6.Location = New System.Drawing.Point(564, 44)
        Me.Txtg積KH6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH6.Name = "Txtg積KH6"
        Me.Txtg積KH6.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH6.TabIndex = 5
        '
        'Txtg積KL7
        '
        Me.Txtg積KL7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL7.Location = New System.Drawing.Point(653, 68)
        Me.Txtg積KL7.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL7.Name = "Txtg積KL7"
        Me.Txtg積KL7.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL7.TabIndex = 14
        '
        'Txtg積KL5
        '
        Me.Txtg積KL5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL5.Location = New System.Drawing.Point(472, 68)
        Me.Txtg積KL5.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL5.Name = "Txtg積KL5"
        Me.Txtg積KL5.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL5.TabIndex = 12
        '
        'Txtg積KL6
        '
        Me.Txtg積KL6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KL6.Location = New System.Drawing.Point(564, 68)
        Me.Txtg積KL6.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KL6.Name = "Txtg積KL6"
        Me.Txtg積KL6.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KL6.TabIndex = 13
        '
        'Txtg積KH8
        '
        Me.Txtg積KH8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH8.Location = New System.Drawing.Point(745, 44)
        Me.Txtg積KH8.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH8.Name = "Txtg積KH8"
        Me.Txtg積KH8.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH8.TabIndex = 7
        '
        'Label720
        '
        Me.Label720.AutoSize = True
        Me.Label720.Location = New System.Drawing.Point(673, 22)
        Me.Label720.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label720.Name = "Label720"
        Me.Label720.Size = New System.Drawing.Size(30, 15)
        Me.Label720.TabIndex = 19
        Me.Label720.Text = "7室"
        '
        'Label721
        '
        Me.Label721.AutoSize = True
        Me.Label721.Location = New System.Drawing.Point(765, 22)
        Me.Label721.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label721.Name = "Label721"
        Me.Label721.Size = New System.Drawing.Size(30, 15)
        Me.Label721.TabIndex = 20
        Me.Label721.Text = "8室"
        '
        'Txtg積KH7
        '
        Me.Txtg積KH7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KH7.Location = New System.Drawing.Point(653, 44)
        Me.Txtg積KH7.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KH7.Name = "Txtg積KH7"
        Me.Txtg積KH7.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KH7.TabIndex = 6
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label294)
        Me.GroupBox8.Controls.Add(Me.Txtg積K0)
        Me.GroupBox8.Controls.Add(Me.Txtg積K1)
        Me.GroupBox8.Controls.Add(Me.Txtg積Y2)
        Me.GroupBox8.Controls.Add(Me.Txtg積K2)
        Me.GroupBox8.Controls.Add(Me.Txtg積Y1)
        Me.GroupBox8.Controls.Add(Me.Label535)
        Me.GroupBox8.Controls.Add(Me.Label528)
        Me.GroupBox8.Controls.Add(Me.Txtg積Y0)
        Me.GroupBox8.Controls.Add(Me.Label529)
        Me.GroupBox8.Controls.Add(Me.Label530)
        Me.GroupBox8.Location = New System.Drawing.Point(357, 12)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(301, 116)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "オリジナル"
        Me.GroupBox8.Visible = False
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(103, 14)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(37, 15)
        Me.Label294.TabIndex = 29
        Me.Label294.Text = "隔室"
        '
        'Txtg積K0
        '
        Me.Txtg積K0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積K0.Location = New System.Drawing.Point(83, 36)
    End Sub

End Class
