Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.Label730.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label730.Name = "Label730"
        Me.Label730.Size = New System.Drawing.Size(112, 12)
        Me.Label730.TabIndex = 12
        Me.Label730.Text = "※係船岸通常タイプ"
        Me.Label730.Visible = False
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_B4)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_R4)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_U4)
        Me.GroupBox37.Controls.Add(Me.Label723)
        Me.GroupBox37.Controls.Add(Me.Label724)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_B3)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_B0)
        Me.GroupBox37.Controls.Add(Me.Label726)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_R3)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_U3)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_R0)
        Me.GroupBox37.Controls.Add(Me.TxtHanK1_U0)
        Me.GroupBox37.Controls.Add(Me.Label727)
        Me.GroupBox37.Controls.Add(Me.Label728)
        Me.GroupBox37.Controls.Add(Me.Label729)
        Me.GroupBox37.Location = New System.Drawing.Point(20, 26)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Size = New System.Drawing.Size(348, 145)
        Me.GroupBox37.TabIndex = 9
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "底版反力(kN/m2)"
        '
        'TxtHanK1_B4
        '
        Me.TxtHanK1_B4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_B4.Location = New System.Drawing.Point(272, 100)
        Me.TxtHanK1_B4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_B4.Name = "TxtHanK1_B4"
        Me.TxtHanK1_B4.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_B4.TabIndex = 8
        '
        'TxtHanK1_R4
        '
        Me.TxtHanK1_R4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_R4.Location = New System.Drawing.Point(200, 100)
        Me.TxtHanK1_R4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_R4.Name = "TxtHanK1_R4"
        Me.TxtHanK1_R4.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_R4.TabIndex = 7
        '
        'TxtHanK1_U4
        '
        Me.TxtHanK1_U4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_U4.Location = New System.Drawing.Point(129, 100)
        Me.TxtHanK1_U4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_U4.Name = "TxtHanK1_U4"
        Me.TxtHanK1_U4.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_U4.TabIndex = 6
        '
        'Label723
        '
        Me.Label723.AutoSize = True
        Me.Label723.Location = New System.Drawing.Point(8, 104)
        Me.Label723.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label723.Name = "Label723"
        Me.Label723.Size = New System.Drawing.Size(68, 15)
        Me.Label723.TabIndex = 27
        Me.Label723.Text = "L2地震動"
        '
        'Label724
        '
        Me.Label724.AutoSize = True
        Me.Label724.Location = New System.Drawing.Point(8, 75)
        Me.Label724.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label724.Name = "Label724"
        Me.Label724.Size = New System.Drawing.Size(68, 15)
        Me.Label724.TabIndex = 26
        Me.Label724.Text = "L1地震動"
        '
        'TxtHanK1_B3
        '
        Me.TxtHanK1_B3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_B3.Location = New System.Drawing.Point(272, 71)
        Me.TxtHanK1_B3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_B3.Name = "TxtHanK1_B3"
        Me.TxtHanK1_B3.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_B3.TabIndex = 5
        '
        'TxtHanK1_B0
        '
        Me.TxtHanK1_B0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_B0.Location = New System.Drawing.Point(272, 44)
        Me.TxtHanK1_B0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_B0.Name = "TxtHanK1_B0"
        Me.TxtHanK1_B0.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_B0.TabIndex = 2
        '
        'Label726
        '
        Me.Label726.AutoSize = True
        Me.Label726.Location = New System.Drawing.Point(269, 25)
        Me.Label726.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label726.Name = "Label726"
        Me.Label726.Size = New System.Drawing.Size(73, 15)
        Me.Label726.TabIndex = 19
        Me.Label726.Text = "作用幅(m)"
        '
        'TxtHanK1_R3
        '
        Me.TxtHanK1_R3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_R3.Location = New System.Drawing.Point(200, 71)
        Me.TxtHanK1_R3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_R3.Name = "TxtHanK1_R3"
        Me.TxtHanK1_R3.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_R3.TabIndex = 4
        '
        'TxtHanK1_U3
        '
        Me.TxtHanK1_U3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_U3.Location = New System.Drawing.Point(129, 71)
        Me.TxtHanK1_U3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_U3.Name = "TxtHanK1_U3"
        Me.TxtHanK1_U3.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_U3.TabIndex = 3
        '
        'TxtHanK1_R0
        '
        Me.TxtHanK1_R0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_R0.Location = New System.Drawing.Point(200, 44)
        Me.TxtHanK1_R0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_R0.Name = "TxtHanK1_R0"
        Me.TxtHanK1_R0.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_R0.TabIndex = 1
        '
        'TxtHanK1_U0
        '
        Me.TxtHanK1_U0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanK1_U0.Location = New System.Drawing.Point(129, 44)
        Me.TxtHanK1_U0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanK1_U0.Name = "TxtHanK1_U0"
        Me.TxtHanK1_U0.Size = New System.Drawing.Size(64, 22)
        Me.TxtHanK1_U0.TabIndex = 0
        '
        'Label727
        '
        Me.Label727.AutoSize = True
        Me.Label727.Location = New System.Drawing.Point(197, 25)
        Me.Label727.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label727.Name = "Label727"
        Me.Label727.Size = New System.Drawing.Size(37, 15)
        Me.Label727.TabIndex = 6
        Me.Label727.Text = "陸側"
        '
        'Label728
        '
        Me.Label728.AutoSize = True
        Me.Label728.Location = New System.Drawing.Point(127, 25)
        Me.Label728.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label728.Name = "Label728"
        Me.Label728.Size = New System.Drawing.Size(37, 15)
        Me.Label728.TabIndex = 5
        Me.Label728.Text = "海側"
        '
        'Label729
        '
        Me.Label729.AutoSize = True
        Me.Label729.Location = New System.Drawing.Point(8, 48)
        Me.Label729.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label729.Name = "Label729"
        Me.Label729.Size = New System.Drawing.Size(37, 15)
        Me.Label729.TabIndex = 0
        Me.Label729.Text = "常時"
        '
        'PanelTeiB1
        '
        Me.PanelTeiB1.Controls.Add(Me.GroupBox終局反力標準)
        Me.PanelTeiB1.Controls.Add(Me.GroupBox静穏反力堤頭)
        Me.PanelTeiB1.Controls.Add(Me.GroupBox終局反力堤頭)
        Me.PanelTeiB1.Controls.Add(Me.GroupBox静穏反力標準)
        Me.PanelTeiB1.Controls.Add(Me.GroupBox使用反力堤頭)
        Me.PanelTeiB1.Controls.Add(Me.GroupBox使用反力標準)
        Me.PanelTeiB1.Location = New System.Drawing.Point(136, 98)
        Me.PanelTeiB1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTeiB1.Name = "PanelTeiB1"
        Me.PanelTeiB1.Size = New System.Drawing.Size(980, 519)
        Me.PanelTeiB1.TabIndex = 11
        '
        'GroupBox終局反力標準
        '
        Me.GroupBox終局反力標準.Controls.Add(Me.Label717)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label94)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label100)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoHaba6)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoHaba2)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoNai6)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoGai6)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoNai2)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoGai2)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label101)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label72)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label81)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoHaba5)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoHaba1)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoNai5)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoGai5)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoNai1)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoGai1)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label82)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label67)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label57)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoHaba4)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoHaba0)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label58)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoNai4)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoGai4)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoNai0)
        Me.GroupBox終局反力標準.Controls.Add(Me.TxtHanBHyoGai0)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label68)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label71)
        Me.GroupBox終局反力標準.Controls.Add(Me.Label90)
        Me.GroupBox終局反力標準.Location = New System.Drawing.Point(3, 12)
        Me.GroupBox終局反力標準.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局反力標準.Name = "GroupBox終局反力標準"
        Me.GroupBox終局反力標準.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局反力標準.Size = New System.Drawing.Size(331, 219)
        Me.GroupBox終局反力標準.TabIndex = 0
        Me.GroupBox終局反力標準.TabStop = False
        Me.GroupBox終局反力標準.Text = "断面破壊－底版反力(kN/m2)－標準方向"
        '
        'Label717
        '
        Me.Label717.AutoSize = True
        Me.Label717.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label717.ForeColor = System.Drawing.Color.Red
        Me.Label717.Location = New System.Drawing.Point(21, 28)
        Me.Label717.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label717.Name = "Label717"
        Me.Label717.Size = New System.Drawing.Size(70, 12)
        Me.Label717.TabIndex = 11
        Me.Label717.Text = "※防波堤用"
        Me.Label717.Visible = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(58, 187)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(49, 15)
        Me.Label94.TabIndex = 44
        Me.Label94.Text = "波の谷"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(58, 158)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(49, 15)
        Me.Label100.TabIndex = 43
        Me.Label100.Text = "波の山"
        '
        'TxtHanBHyoHaba6
        '
        Me.TxtHanBHyoHaba6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba6.Location = New System.Drawing.Point(253, 184)
        Me.TxtHanBHyoHaba6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba6.Name = "TxtHanBHyoHaba6"
        Me.TxtHanBHyoHaba6.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba6.TabIndex = 17
        '
        'TxtHanBHyoHaba2
        '
        Me.TxtHanBHyoHaba2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba2.Location = New System.Drawing.Point(253, 156)
        Me.TxtHanBHyoHaba2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba2.Name = "TxtHanBHyoHaba2"
        Me.TxtHanBHyoHaba2.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba2.TabIndex = 14
        '
        'TxtHanBHyoNai6
        '
        Me.TxtHanBHyoNai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai6.Location = New System.Drawing.Point(183, 184)
        Me.TxtHanBHyoNai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai6.Name = "TxtHanBHyoNai6"
        Me.TxtHanBHyoNai6.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai6.TabIndex = 16
        '
        'TxtHanBHyoGai6
        '
        Me.TxtHanBHyoGai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai6.Location = New System.Drawing.Point(113, 184)
        Me.TxtHanBHyoGai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai6.Name = "TxtHanBHyoGai6"
        Me.TxtHanBHyoGai6.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai6.TabIndex = 15
        '
        'TxtHanBHyoNai2
        '
        Me.TxtHanBHyoNai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai2.Location = New System.Drawing.Point(183, 156)
        Me.TxtHanBHyoNai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai2.Name = "TxtHanBHyoNai2"
        Me.TxtHanBHyoNai2.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai2.TabIndex = 13
        '
        'TxtHanBHyoGai2
        '
        Me.TxtHanBHyoGai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai2.Location = New System.Drawing.Point(113, 156)
        Me.TxtHanBHyoGai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai2.Name = "TxtHanBHyoGai2"
        Me.TxtHanBHyoGai2.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai2.TabIndex = 12
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(3, 159)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(55, 15)
        Me.Label101.TabIndex = 36
        Me.Label101.Text = "H.H.W.L"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(58, 131)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(49, 15)
        Me.Label72.TabIndex = 35
        Me.Label72.Text = "波の谷"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(58, 103)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(49, 15)
        Me.Label81.TabIndex = 34
        Me.Label81.Text = "波の山"
        '
        'TxtHanBHyoHaba5
        '
        Me.TxtHanBHyoHaba5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba5.Location = New System.Drawing.Point(253, 128)
        Me.TxtHanBHyoHaba5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba5.Name = "TxtHanBHyoHaba5"
        Me.TxtHanBHyoHaba5.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba5.TabIndex = 11
        '
        'TxtHanBHyoHaba1
        '
        Me.TxtHanBHyoHaba1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba1.Location = New System.Drawing.Point(253, 100)
        Me.TxtHanBHyoHaba1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba1.Name = "TxtHanBHyoHaba1"
        Me.TxtHanBHyoHaba1.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba1.TabIndex = 8
        '
        'TxtHanBHyoNai5
        '
        Me.TxtHanBHyoNai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai5.Location = New System.Drawing.Point(183, 128)
        Me.TxtHanBHyoNai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai5.Name = "TxtHanBHyoNai5"
        Me.TxtHanBHyoNai5.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai5.TabIndex = 10
        '
        'TxtHanBHyoGai5
        '
        Me.TxtHanBHyoGai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai5.Location = New System.Drawing.Point(113, 128)
        Me.TxtHanBHyoGai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai5.Name = "TxtHanBHyoGai5"
        Me.TxtHanBHyoGai5.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai5.TabIndex = 9
        '
        'TxtHanBHyoNai1
        '
        Me.TxtHanBHyoNai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai1.Location = New System.Drawing.Point(183, 100)
        Me.TxtHanBHyoNai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai1.Name = "TxtHanBHyoNai1"
        Me.TxtHanBHyoNai1.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai1.TabIndex = 7
        '
        'TxtHanBHyoGai1
        '
        Me.TxtHanBHyoGai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai1.Location = New System.Drawing.Point(113, 100)
        Me.TxtHanBHyoGai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai1.Name = "TxtHanBHyoGai1"
        Me.TxtHanBHyoGai1.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai1.TabIndex = 6
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(3, 103)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 15)
        Me.Label82.TabIndex = 27
        Me.Label82.Text = "L.W.L"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(58, 75)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(49, 15)
        Me.Label67.TabIndex = 26
        Me.Label67.Text = "波の谷"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(58, 49)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(49, 15)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "波の山"
        '
        'TxtHanBHyoHaba4
        '
        Me.TxtHanBHyoHaba4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba4.Location = New System.Drawing.Point(253, 71)
        Me.TxtHanBHyoHaba4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba4.Name = "TxtHanBHyoHaba4"
        Me.TxtHanBHyoHaba4.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba4.TabIndex = 5
        '
        'TxtHanBHyoHaba0
        '
        Me.TxtHanBHyoHaba0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba0.Location = New System.Drawing.Point(253, 44)
        Me.TxtHanBHyoHaba0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba0.Name = "TxtHanBHyoHaba0"
        Me.TxtHanBHyoHaba0.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba0.TabIndex = 2
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(253, 25)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(73, 15)
        Me.Label58.TabIndex = 19
        Me.Label58.Text = "作用幅(m)"
        '
        'TxtHanBHyoNai4
        '
        Me.TxtHanBHyoNai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai4.Location = New System.Drawing.Point(183, 71)
        Me.TxtHanBHyoNai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai4.Name = "TxtHanBHyoNai4"
        Me.TxtHanBHyoNai4.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai4.TabIndex = 4
        '
        'TxtHanBHyoGai4
        '
        Me.TxtHanBHyoGai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai4.Location = New System.Drawing.Point(113, 72)
        Me.TxtHanBHyoGai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai4.Name = "TxtHanBHyoGai4"
        Me.TxtHanBHyoGai4.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai4.TabIndex = 3
        '
        'TxtHanBHyoNai0
        '
        Me.TxtHanBHyoNai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai0.Location = New System.Drawing.Point(183, 44)
        Me.TxtHanBHyoNai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai0.Name = "TxtHanBHyoNai0"
        Me.TxtHanBHyoNai0.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai0.TabIndex = 1
        '
        'TxtHanBHyoGai0
        '
        Me.TxtHanBHyoGai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai0.Location = New System.Drawing.Point(113, 44)
        Me.TxtHanBHyoGai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai0.Name = "TxtHanBHyoGai0"
        Me.TxtHanBHyoGai0.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai0.TabIndex = 0
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(181, 25)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(52, 15)
        Me.Label68.TabIndex = 6
        Me.Label68.Text = "港内側"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(111, 25)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(52, 15)
        Me.Label71.TabIndex = 5
        Me.Label71.Text = "港外側"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(3, 49)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(42, 15)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "H.W.L"
        '
        'GroupBox静穏反力堤頭
        '
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiHaba18)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiNai18)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiGai18)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.Label270)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiHaba17)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiNai17)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiGai17)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.Label271)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiHaba16)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.Label272)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiNai16)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.TxtHanBTeiGai16)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.Label273)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.Label274)
        Me.GroupBox静穏反力堤頭.Controls.Add(Me.Label275)
        Me.GroupBox静穏反力堤頭.Location = New System.Drawing.Point(686, 256)
        Me.GroupBox静穏反力堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox静穏反力堤頭.Name = "GroupBox静穏反力堤頭"
        Me.GroupBox静穏反力堤頭.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox静穏反力堤頭.Size = New System.Drawing.Size(278, 219)
        Me.GroupBox静穏反力堤頭.TabIndex = 5
        Me.GroupBox静穏反力堤頭.TabStop = False
        Me.GroupBox静穏反力堤頭.Text = "静穏時ー底版反力(kN/m2)－堤頭方向"
        '
        'TxtHanBTeiHaba18
        '
        Me.TxtHanBTeiHaba18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba18.Location = New System.Drawing.Point(198, 158)
        Me.TxtHanBTeiHaba18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba18.Name = "TxtHanBTeiHaba18"
        Me.TxtHanBTeiHaba18.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba18.TabIndex = 8
        '
        'TxtHanBTeiNai18
        '
        Me.TxtHanBTeiNai18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai18.Location = New System.Drawing.Point(128, 158)
        Me.TxtHanBTeiNai18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai18.Name = "TxtHanBTeiNai18"
        Me.TxtHanBTeiNai18.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai18.TabIndex = 7
        '
        'TxtHanBTeiGai18
        '
        Me.TxtHanBTeiGai18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai18.Location = New System.Drawing.Point(58, 158)
        Me.TxtHanBTeiGai18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai18.Name = "TxtHanBTeiGai18"
        Me.TxtHanBTeiGai18.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai18.TabIndex = 6
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(3, 159)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(67, 15)
        Me.Label270.TabIndex = 36
        Me.Label270.Text = "任意潮位"
        '
        'TxtHanBTeiHaba17
        '
        Me.TxtHanBTeiHaba17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba17.Location = New System.Drawing.Point(198, 102)
        Me.TxtHanBTeiHaba17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba17.Name = "TxtHanBTeiHaba17"
        Me.TxtHanBTeiHaba17.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba17.TabIndex = 5
        '
        'TxtHanBTeiNai17
        '
        Me.TxtHanBTeiNai17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai17.Location = New System.Drawing.Point(128, 102)
        Me.TxtHanBTeiNai17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai17.Name = "TxtHanBTeiNai17"
        Me.TxtHanBTeiNai17.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai17.TabIndex = 4
        '
        'TxtHanBTeiGai17
        '
        Me.TxtHanBTeiGai17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai17.Location = New System.Drawing.Point(58, 102)
        Me.TxtHanBTeiGai17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai17.Name = "TxtHanBTeiGai17"
        Me.TxtHanBTeiGai17.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai17.TabIndex = 3
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(3, 103)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(40, 15)
        Me.Label271.TabIndex = 27
        Me.Label271.Text = "L.W.L"
        '
        'TxtHanBTeiHaba16
        '
        Me.TxtHanBTeiHaba16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba16.Location = New System.Drawing.Point(198, 46)
        Me.TxtHanBTeiHaba16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba16.Name = "TxtHanBTeiHaba16"
        Me.TxtHanBTeiHaba16.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba16.TabIndex = 2
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(196, 25)
        Me.Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(73, 15)
        Me.Label272.TabIndex = 19
        Me.Label272.Text = "作用幅(m)"
        '
        'TxtHanBTeiNai16
        '
        Me.TxtHanBTeiNai16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai16.Location = New System.Drawing.Point(128, 46)
        Me.TxtHanBTeiNai16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai16.Name = "TxtHanBTeiNai16"
        Me.TxtHanBTeiNai16.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai16.TabIndex = 1
        '
        'TxtHanBTeiGai16
        '
        Me.TxtHanBTeiGai16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai16.Location = New System.Drawing.Point(58, 46)
        Me.TxtHanBTeiGai16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai16.Name = "TxtHanBTeiGai16"
        Me.TxtHanBTeiGai16.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai16.TabIndex = 0
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(130, 25)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(52, 15)
        Me.Label273.TabIndex = 6
        Me.Label273.Text = "堤幹側"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(60, 25)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(52, 15)
        Me.Label274.TabIndex = 5
        Me.Label274.Text = "堤頭側"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(3, 49)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(42, 15)
        Me.Label275.TabIndex = 0
        Me.Label275.Text = "H.W.L"
        '
        'GroupBox終局反力堤頭
        '
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label246)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label247)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiHaba6)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiHaba2)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiNai6)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiGai6)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiNai2)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiGai2)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label248)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label249)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label250)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiHaba5)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiHaba1)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiNai5)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiGai5)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiNai1)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiGai1)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label251)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label252)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label253)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiHaba4)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiHaba0)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label254)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiNai4)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiGai4)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiNai0)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.TxtHanBTeiGai0)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label255)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label256)
        Me.GroupBox終局反力堤頭.Controls.Add(Me.Label257)
        Me.GroupBox終局反力堤頭.Location = New System.Drawing.Point(3, 256)
        Me.GroupBox終局反力堤頭.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局反力堤頭.Name = "GroupBox終局反力堤頭"
        Me.GroupBox終局反力堤頭.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox終局反力堤頭.Size = New System.Drawing.Size(331, 219)
        Me.GroupBox終局反力堤頭.TabIndex = 3
        Me.GroupBox終局反力堤頭.TabStop = False
        Me.GroupBox終局反力堤頭.Text = "断面破壊－底版反力(kN/m2)－堤頭方向"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(58, 187)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(49, 15)
        Me.Label246.TabIndex = 44
        Me.Label246.Text = "波の谷"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(58, 158)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(49, 15)
        Me.Label247.TabIndex = 43
        Me.Label247.Text = "波の山"
        '
        'TxtHanBTeiHaba6
        '
        Me.TxtHanBTeiHaba6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba6.Location = New System.Drawing.Point(253, 184)
        Me.TxtHanBTeiHaba6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba6.Name = "TxtHanBTeiHaba6"
        Me.TxtHanBTeiHaba6.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba6.TabIndex = 17
        '
        'TxtHanBTeiHaba2
        '
        Me.TxtHanBTeiHaba2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba2.Location = New System.Drawing.Point(253, 156)
        Me.TxtHanBTeiHaba2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba2.Name = "TxtHanBTeiHaba2"
        Me.TxtHanBTeiHaba2.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba2.TabIndex = 14
        '
        'TxtHanBTeiNai6
        '
        Me.TxtHanBTeiNai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai6.Location = New System.Drawing.Point(183, 184)
        Me.TxtHanBTeiNai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai6.Name = "TxtHanBTeiNai6"
        Me.TxtHanBTeiNai6.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai6.TabIndex = 16
        '
        'TxtHanBTeiGai6
        '
        Me.TxtHanBTeiGai6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai6.Location = New System.Drawing.Point(113, 184)
        Me.TxtHanBTeiGai6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai6.Name = "TxtHanBTeiGai6"
        Me.TxtHanBTeiGai6.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai6.TabIndex = 15
        '
        'TxtHanBTeiNai2
        '
        Me.TxtHanBTeiNai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai2.Location = New System.Drawing.Point(183, 156)
        Me.TxtHanBTeiNai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai2.Name = "TxtHanBTeiNai2"
        Me.TxtHanBTeiNai2.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai2.TabIndex = 13
        '
        'TxtHanBTeiGai2
        '
        Me.TxtHanBTeiGai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai2.Location = New System.Drawing.Point(113, 156)
        Me.TxtHanBTeiGai2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai2.Name = "TxtHanBTeiGai2"
        Me.TxtHanBTeiGai2.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai2.TabIndex = 12
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(3, 158)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(67, 15)
        Me.Label248.TabIndex = 36
        Me.Label248.Text = "任意潮位"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(58, 131)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(49, 15)
        Me.Label249.TabIndex = 35
        Me.Label249.Text = "波の谷"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(58, 103)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(49, 15)
        Me.Label250.TabIndex = 34
        Me.Label250.Text = "波の山"
        '
        'TxtHanBTeiHaba5
        '
        Me.TxtHanBTeiHaba5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba5.Location = New System.Drawing.Point(253, 128)
        Me.TxtHanBTeiHaba5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba5.Name = "TxtHanBTeiHaba5"
        Me.TxtHanBTeiHaba5.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba5.TabIndex = 11
        '
        'TxtHanBTeiHaba1
        '
        Me.TxtHanBTeiHaba1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba1.Location = New System.Drawing.Point(253, 100)
        Me.TxtHanBTeiHaba1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba1.Name = "TxtHanBTeiHaba1"
        Me.TxtHanBTeiHaba1.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba1.TabIndex = 8
        '
        'TxtHanBTeiNai5
        '
        Me.TxtHanBTeiNai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai5.Location = New System.Drawing.Point(183, 128)
        Me.TxtHanBTeiNai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai5.Name = "TxtHanBTeiNai5"
        Me.TxtHanBTeiNai5.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai5.TabIndex = 10
        '
        'TxtHanBTeiGai5
        '
        Me.TxtHanBTeiGai5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai5.Location = New System.Drawing.Point(113, 128)
        Me.TxtHanBTeiGai5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai5.Name = "TxtHanBTeiGai5"
        Me.TxtHanBTeiGai5.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai5.TabIndex = 9
        '
        'TxtHanBTeiNai1
        '
        Me.TxtHanBTeiNai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai1.Location = New System.Drawing.Point(183, 100)
        Me.TxtHanBTeiNai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai1.Name = "TxtHanBTeiNai1"
        Me.TxtHanBTeiNai1.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai1.TabIndex = 7
        '
        'TxtHanBTeiGai1
        '
        Me.TxtHanBTeiGai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai1.Location = New System.Drawing.Point(113, 100)
        Me.TxtHanBTeiGai1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai1.Name = "TxtHanBTeiGai1"
        Me.TxtHanBTeiGai1.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai1.TabIndex = 6
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(3, 103)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(40, 15)
        Me.Label251.TabIndex = 27
        Me.Label251.Text = "L.W.L"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(58, 75)
        Me.Label252.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(49, 15)
        Me.Label252.TabIndex = 26
        Me.Label252.Text = "波の谷"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(58, 49)
        Me.Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(49, 15)
        Me.Label253.TabIndex = 25
        Me.Label253.Text = "波の山"
        '
        'TxtHanBTeiHaba4
        '
        Me.TxtHanBTeiHaba4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba4.Location = New System.Drawing.Point(253, 72)
        Me.TxtHanBTeiHaba4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba4.Name = "TxtHanBTeiHaba4"
        Me.TxtHanBTeiHaba4.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba4.TabIndex = 5
        '
        'TxtHanBTeiHaba0
        '
        Me.TxtHanBTeiHaba0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiHaba0.Location = New System.Drawing.Point(253, 44)
        Me.TxtHanBTeiHaba0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiHaba0.Name = "TxtHanBTeiHaba0"
        Me.TxtHanBTeiHaba0.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiHaba0.TabIndex = 2
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(253, 25)
        Me.Label254.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(73, 15)
        Me.Label254.TabIndex = 19
        Me.Label254.Text = "作用幅(m)"
        '
        'TxtHanBTeiNai4
        '
        Me.TxtHanBTeiNai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai4.Location = New System.Drawing.Point(183, 72)
        Me.TxtHanBTeiNai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai4.Name = "TxtHanBTeiNai4"
        Me.TxtHanBTeiNai4.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai4.TabIndex = 4
        '
        'TxtHanBTeiGai4
        '
        Me.TxtHanBTeiGai4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai4.Location = New System.Drawing.Point(113, 72)
        Me.TxtHanBTeiGai4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai4.Name = "TxtHanBTeiGai4"
        Me.TxtHanBTeiGai4.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai4.TabIndex = 3
        '
        'TxtHanBTeiNai0
        '
        Me.TxtHanBTeiNai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiNai0.Location = New System.Drawing.Point(183, 44)
        Me.TxtHanBTeiNai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiNai0.Name = "TxtHanBTeiNai0"
        Me.TxtHanBTeiNai0.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiNai0.TabIndex = 1
        '
        'TxtHanBTeiGai0
        '
        Me.TxtHanBTeiGai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBTeiGai0.Location = New System.Drawing.Point(113, 44)
        Me.TxtHanBTeiGai0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBTeiGai0.Name = "TxtHanBTeiGai0"
        Me.TxtHanBTeiGai0.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBTeiGai0.TabIndex = 0
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(181, 25)
        Me.Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(52, 15)
        Me.Label255.TabIndex = 6
        Me.Label255.Text = "堤幹側"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(111, 25)
        Me.Label256.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(52, 15)
        Me.Label256.TabIndex = 5
        Me.Label256.Text = "堤頭側"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(3, 49)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(42, 15)
        Me.Label257.TabIndex = 0
        Me.Label257.Text = "H.W.L"
        '
        'GroupBox静穏反力標準
        '
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoHaba18)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoNai18)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoGai18)
        Me.GroupBox静穏反力標準.Controls.Add(Me.Label198)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoHaba17)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoNai17)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoGai17)
        Me.GroupBox静穏反力標準.Controls.Add(Me.Label202)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoHaba16)
        Me.GroupBox静穏反力標準.Controls.Add(Me.Label205)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoNai16)
        Me.GroupBox静穏反力標準.Controls.Add(Me.TxtHanBHyoGai16)
        Me.GroupBox静穏反力標準.Controls.Add(Me.Label206)
        Me.GroupBox静穏反力標準.Controls.Add(Me.Label207)
        Me.GroupBox静穏反力標準.Controls.Add(Me.Label209)
        Me.GroupBox静穏反力標準.Location = New System.Drawing.Point(686, 12)
        Me.GroupBox静穏反力標準.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox静穏反力標準.Name = "GroupBox静穏反力標準"
        Me.GroupBox静穏反力標準.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox静穏反力標準.Size = New System.Drawing.Size(278, 219)
        Me.GroupBox静穏反力標準.TabIndex = 2
        Me.GroupBox静穏反力標準.TabStop = False
        Me.GroupBox静穏反力標準.Text = "静穏時－底版反力(kN/m2)－標準方向"
        '
        'TxtHanBHyoHaba18
        '
        Me.TxtHanBHyoHaba18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba18.Location = New System.Drawing.Point(198, 156)
        Me.TxtHanBHyoHaba18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba18.Name = "TxtHanBHyoHaba18"
        Me.TxtHanBHyoHaba18.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba18.TabIndex = 8
        '
        'TxtHanBHyoNai18
        '
        Me.TxtHanBHyoNai18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai18.Location = New System.Drawing.Point(128, 156)
        Me.TxtHanBHyoNai18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai18.Name = "TxtHanBHyoNai18"
        Me.TxtHanBHyoNai18.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai18.TabIndex = 7
        '
        'TxtHanBHyoGai18
        '
        Me.TxtHanBHyoGai18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai18.Location = New System.Drawing.Point(58, 156)
        Me.TxtHanBHyoGai18.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai18.Name = "TxtHanBHyoGai18"
        Me.TxtHanBHyoGai18.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai18.TabIndex = 6
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(3, 159)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(67, 15)
        Me.Label198.TabIndex = 36
        Me.Label198.Text = "任意潮位"
        '
        'TxtHanBHyoHaba17
        '
        Me.TxtHanBHyoHaba17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba17.Location = New System.Drawing.Point(198, 100)
        Me.TxtHanBHyoHaba17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba17.Name = "TxtHanBHyoHaba17"
        Me.TxtHanBHyoHaba17.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba17.TabIndex = 5
        '
        'TxtHanBHyoNai17
        '
        Me.TxtHanBHyoNai17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai17.Location = New System.Drawing.Point(128, 100)
        Me.TxtHanBHyoNai17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai17.Name = "TxtHanBHyoNai17"
        Me.TxtHanBHyoNai17.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai17.TabIndex = 4
        '
        'TxtHanBHyoGai17
        '
        Me.TxtHanBHyoGai17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai17.Location = New System.Drawing.Point(58, 100)
        Me.TxtHanBHyoGai17.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai17.Name = "TxtHanBHyoGai17"
        Me.TxtHanBHyoGai17.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai17.TabIndex = 3
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(3, 103)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(40, 15)
        Me.Label202.TabIndex = 27
        Me.Label202.Text = "L.W.L"
        '
        'TxtHanBHyoHaba16
        '
        Me.TxtHanBHyoHaba16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoHaba16.Location = New System.Drawing.Point(198, 44)
        Me.TxtHanBHyoHaba16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoHaba16.Name = "TxtHanBHyoHaba16"
        Me.TxtHanBHyoHaba16.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoHaba16.TabIndex = 2
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(196, 25)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(73, 15)
        Me.Label205.TabIndex = 19
        Me.Label205.Text = "作用幅(m)"
        '
        'TxtHanBHyoNai16
        '
        Me.TxtHanBHyoNai16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoNai16.Location = New System.Drawing.Point(128, 44)
        Me.TxtHanBHyoNai16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoNai16.Name = "TxtHanBHyoNai16"
        Me.TxtHanBHyoNai16.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoNai16.TabIndex = 1
        '
        'TxtHanBHyoGai16
        '
        Me.TxtHanBHyoGai16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtHanBHyoGai16.Location = New System.Drawing.Point(58, 44)
        Me.TxtHanBHyoGai16.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHanBHyoGai16.Name = "TxtHanBHyoGai16"
        Me.TxtHanBHyoGai16.Size = New System.Drawing.Size(68, 22)
        Me.TxtHanBHyoGai16.TabIndex = 0
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(130, 25)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(52, 15)
        Me.Label206.TabIndex = 6
        Me.Label206.Text = "港内側"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(60, 25)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(52, 15)
        Me.Label207.TabIndex = 5
        Me.Label207.Text = "港外側"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(3, 49)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(42, 15)
        Me.Label209.TabIndex = 0
        Me.Label209.Text = "H.W.L"
        '
        'GroupBox使用反力堤頭
        '
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label258)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label259)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiHaba14)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiHaba10)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiNai14)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiGai14)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiNai10)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiGai10)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label260)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label261)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label262)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiHaba13)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiHaba9)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiNai13)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiGai13)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiNai9)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiGai9)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label263)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label264)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label265)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiHaba12)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiHaba8)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.Label266)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiNai12)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiGai12)
        Me.GroupBox使用反力堤頭.Controls.Add(Me.TxtHanBTeiNai8)


    End Sub

End Class
