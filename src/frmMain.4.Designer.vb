Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.GroupBox31.Controls.Add(Me.Radio荷重比較SSw2)
        Me.GroupBox31.Controls.Add(Me.Radio荷重比較SSw1)
        Me.GroupBox31.Location = New System.Drawing.Point(12, 235)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(475, 150)
        Me.GroupBox31.TabIndex = 2
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "側壁波圧作用時、各状態からの設計荷重の採用方法"
        '
        'Radio荷重比較SSw3
        '
        Me.Radio荷重比較SSw3.Location = New System.Drawing.Point(12, 100)
        Me.Radio荷重比較SSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio荷重比較SSw3.Name = "Radio荷重比較SSw3"
        Me.Radio荷重比較SSw3.Size = New System.Drawing.Size(457, 40)
        Me.Radio荷重比較SSw3.TabIndex = 2
        Me.Radio荷重比較SSw3.TabStop = True
        Me.Radio荷重比較SSw3.Text = "スパンの片側ごとに最大の状態を設計荷重とする、採用された状態が両側で違う場合は２状態を設計荷重とする"
        Me.Radio荷重比較SSw3.UseVisualStyleBackColor = True
        '
        'Radio荷重比較SSw2
        '
        Me.Radio荷重比較SSw2.AutoSize = True
        Me.Radio荷重比較SSw2.Location = New System.Drawing.Point(12, 72)
        Me.Radio荷重比較SSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio荷重比較SSw2.Name = "Radio荷重比較SSw2"
        Me.Radio荷重比較SSw2.Size = New System.Drawing.Size(457, 19)
        Me.Radio荷重比較SSw2.TabIndex = 1
        Me.Radio荷重比較SSw2.TabStop = True
        Me.Radio荷重比較SSw2.Text = "各状態から作用位置ごとに最大荷重を抽出し設計荷重とする"
        Me.Radio荷重比較SSw2.UseVisualStyleBackColor = True
        '
        'Radio荷重比較SSw1
        '
        Me.Radio荷重比較SSw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio荷重比較SSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio荷重比較SSw1.Name = "Radio荷重比較SSw1"
        Me.Radio荷重比較SSw1.Size = New System.Drawing.Size(431, 38)
        Me.Radio荷重比較SSw1.TabIndex = 0
        Me.Radio荷重比較SSw1.TabStop = True
        Me.Radio荷重比較SSw1.Text = "各状態をスパン両側の荷重の合計で比較、最大の１状態を設計荷重とする"
        Me.Radio荷重比較SSw1.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Radio幅Sw3)
        Me.GroupBox30.Controls.Add(Me.Radio幅Sw2)
        Me.GroupBox30.Controls.Add(Me.Radio幅Sw1)
        Me.GroupBox30.Location = New System.Drawing.Point(12, 123)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Size = New System.Drawing.Size(475, 100)
        Me.GroupBox30.TabIndex = 1
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "完成後側壁の換算作用幅"
        '
        'Radio幅Sw3
        '
        Me.Radio幅Sw3.AutoSize = True
        Me.Radio幅Sw3.Location = New System.Drawing.Point(12, 72)
        Me.Radio幅Sw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio幅Sw3.Name = "Radio幅Sw3"
        Me.Radio幅Sw3.Size = New System.Drawing.Size(377, 19)
        Me.Radio幅Sw3.TabIndex = 2
        Me.Radio幅Sw3.TabStop = True
        Me.Radio幅Sw3.Text = "内側からの荷重は①、外側からの荷重(波圧)は②"
        Me.Radio幅Sw3.UseVisualStyleBackColor = True
        '
        'Radio幅Sw2
        '
        Me.Radio幅Sw2.AutoSize = True
        Me.Radio幅Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio幅Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio幅Sw2.Name = "Radio幅Sw2"
        Me.Radio幅Sw2.Size = New System.Drawing.Size(265, 19)
        Me.Radio幅Sw2.TabIndex = 1
        Me.Radio幅Sw2.TabStop = True
        Me.Radio幅Sw2.Text = "②ケーソン天端から底版中心まで"
        Me.Radio幅Sw2.UseVisualStyleBackColor = True
        '
        'Radio幅Sw1
        '
        Me.Radio幅Sw1.AutoSize = True
        Me.Radio幅Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio幅Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio幅Sw1.Name = "Radio幅Sw1"
        Me.Radio幅Sw1.Size = New System.Drawing.Size(297, 19)
        Me.Radio幅Sw1.TabIndex = 0
        Me.Radio幅Sw1.TabStop = True
        Me.Radio幅Sw1.Text = "①完成後の内部水位から底版中心まで"
        Me.Radio幅Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Radio壁換算Sw3)
        Me.GroupBox29.Controls.Add(Me.Radio壁換算Sw2)
        Me.GroupBox29.Controls.Add(Me.Radio壁換算Sw1)
        Me.GroupBox29.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Size = New System.Drawing.Size(475, 100)
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "完成後側壁設計荷重の換算方法"
        '
        'Radio壁換算Sw3
        '
        Me.Radio壁換算Sw3.AutoSize = True
        Me.Radio壁換算Sw3.Location = New System.Drawing.Point(12, 72)
        Me.Radio壁換算Sw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio壁換算Sw3.Name = "Radio壁換算Sw3"
        Me.Radio壁換算Sw3.Size = New System.Drawing.Size(377, 19)
        Me.Radio壁換算Sw3.TabIndex = 2
        Me.Radio壁換算Sw3.TabStop = True
        Me.Radio壁換算Sw3.Text = "内側からの荷重は①、外側からの荷重(波圧)は②"
        Me.Radio壁換算Sw3.UseVisualStyleBackColor = True
        '
        'Radio壁換算Sw2
        '
        Me.Radio壁換算Sw2.AutoSize = True
        Me.Radio壁換算Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio壁換算Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio壁換算Sw2.Name = "Radio壁換算Sw2"
        Me.Radio壁換算Sw2.Size = New System.Drawing.Size(185, 19)
        Me.Radio壁換算Sw2.TabIndex = 1
        Me.Radio壁換算Sw2.TabStop = True
        Me.Radio壁換算Sw2.Text = "②台形分布荷重に換算"
        Me.Radio壁換算Sw2.UseVisualStyleBackColor = True
        '
        'Radio壁換算Sw1
        '
        Me.Radio壁換算Sw1.AutoSize = True
        Me.Radio壁換算Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio壁換算Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio壁換算Sw1.Name = "Radio壁換算Sw1"
        Me.Radio壁換算Sw1.Size = New System.Drawing.Size(169, 19)
        Me.Radio壁換算Sw1.TabIndex = 0
        Me.Radio壁換算Sw1.TabStop = True
        Me.Radio壁換算Sw1.Text = "①等分布荷重に換算"
        Me.Radio壁換算Sw1.UseVisualStyleBackColor = True
        '
        'TabPage設計4
        '
        Me.TabPage設計4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計4.Controls.Add(Me.GroupBox79)
        Me.TabPage設計4.Controls.Add(Me.GroupBox5)
        Me.TabPage設計4.Controls.Add(Me.GroupBox45)
        Me.TabPage設計4.Controls.Add(Me.GroupBox44)
        Me.TabPage設計4.Controls.Add(Me.GroupBox43)
        Me.TabPage設計4.Controls.Add(Me.GroupBox42)
        Me.TabPage設計4.Controls.Add(Me.GroupBox41)
        Me.TabPage設計4.Controls.Add(Me.GroupBox40)
        Me.TabPage設計4.Controls.Add(Me.GroupBox39)
        Me.TabPage設計4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計4.Name = "TabPage設計4"
        Me.TabPage設計4.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計4.TabIndex = 3
        Me.TabPage設計4.Text = "設計条件(4)"
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.Radio摩完底Sw1)
        Me.GroupBox79.Controls.Add(Me.Radio摩完底Sw0)
        Me.GroupBox79.Location = New System.Drawing.Point(504, 108)
        Me.GroupBox79.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox79.Size = New System.Drawing.Size(475, 76)
        Me.GroupBox79.TabIndex = 5
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "摩擦増大マット考慮時の完成後自重－底版"
        '
        'Radio摩完底Sw1
        '
        Me.Radio摩完底Sw1.AutoSize = True
        Me.Radio摩完底Sw1.Location = New System.Drawing.Point(12, 48)
        Me.Radio摩完底Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio摩完底Sw1.Name = "Radio摩完底Sw1"
        Me.Radio摩完底Sw1.Size = New System.Drawing.Size(265, 19)
        Me.Radio摩完底Sw1.TabIndex = 1
        Me.Radio摩完底Sw1.TabStop = True
        Me.Radio摩完底Sw1.Text = "摩擦増大マット重量を考慮しない"
        Me.Radio摩完底Sw1.UseVisualStyleBackColor = True
        '
        'Radio摩完底Sw0
        '
        Me.Radio摩完底Sw0.AutoSize = True
        Me.Radio摩完底Sw0.Location = New System.Drawing.Point(12, 24)
        Me.Radio摩完底Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio摩完底Sw0.Name = "Radio摩完底Sw0"
        Me.Radio摩完底Sw0.Size = New System.Drawing.Size(249, 19)
        Me.Radio摩完底Sw0.TabIndex = 0
        Me.Radio摩完底Sw0.TabStop = True
        Me.Radio摩完底Sw0.Text = "摩擦増大マット重量を考慮する"
        Me.Radio摩完底Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label678)
        Me.GroupBox5.Controls.Add(Me.RadioFuDSw1)
        Me.GroupBox5.Controls.Add(Me.RadioFuDSw0)
        Me.GroupBox5.Location = New System.Drawing.Point(504, 434)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(475, 100)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "フーチング有効高さ(傾き1:3超の場合)"
        '
        'Label678
        '
        Me.Label678.AutoSize = True
        Me.Label678.ForeColor = System.Drawing.Color.Blue
        Me.Label678.Location = New System.Drawing.Point(12, 72)
        Me.Label678.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label678.Name = "Label678"
        Me.Label678.Size = New System.Drawing.Size(295, 15)
        Me.Label678.TabIndex = 3
        Me.Label678.Text = "※フーチング形状が台形形状の場合のみ"
        '
        'RadioFuDSw1
        '
        Me.RadioFuDSw1.AutoSize = True
        Me.RadioFuDSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioFuDSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioFuDSw1.Name = "RadioFuDSw1"
        Me.RadioFuDSw1.Size = New System.Drawing.Size(153, 19)
        Me.RadioFuDSw1.TabIndex = 1
        Me.RadioFuDSw1.TabStop = True
        Me.RadioFuDSw1.Text = "フーチング付根高"
        Me.RadioFuDSw1.UseVisualStyleBackColor = True
        '
        'RadioFuDSw0
        '
        Me.RadioFuDSw0.AutoSize = True
        Me.RadioFuDSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioFuDSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioFuDSw0.Name = "RadioFuDSw0"
        Me.RadioFuDSw0.Size = New System.Drawing.Size(369, 19)
        Me.RadioFuDSw0.TabIndex = 0
        Me.RadioFuDSw0.TabStop = True
        Me.RadioFuDSw0.Text = "フーチング先端高+フーチング先端からの距離/3"
        Me.RadioFuDSw0.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.Radio凸FSw4)
        Me.GroupBox45.Controls.Add(Me.Radio凸FSw3)
        Me.GroupBox45.Controls.Add(Me.Radio凸FSw2)
        Me.GroupBox45.Controls.Add(Me.Radio凸FSw1)
        Me.GroupBox45.Location = New System.Drawing.Point(12, 316)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Size = New System.Drawing.Size(475, 124)
        Me.GroupBox45.TabIndex = 2
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "合成荷重に凸荷重が発生した場合の処理－フーチング"
        '
        'Radio凸FSw4
        '
        Me.Radio凸FSw4.AutoSize = True
        Me.Radio凸FSw4.Location = New System.Drawing.Point(12, 96)
        Me.Radio凸FSw4.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸FSw4.Name = "Radio凸FSw4"
        Me.Radio凸FSw4.Size = New System.Drawing.Size(265, 19)
        Me.Radio凸FSw4.TabIndex = 9
        Me.Radio凸FSw4.TabStop = True
        Me.Radio凸FSw4.Text = "凸部分にも通常の換算方法を適用"
        Me.Radio凸FSw4.UseVisualStyleBackColor = True
        '
        'Radio凸FSw3
        '
        Me.Radio凸FSw3.AutoSize = True
        Me.Radio凸FSw3.Location = New System.Drawing.Point(12, 72)
        Me.Radio凸FSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸FSw3.Name = "Radio凸FSw3"
        Me.Radio凸FSw3.Size = New System.Drawing.Size(153, 19)
        Me.Radio凸FSw3.TabIndex = 8
        Me.Radio凸FSw3.TabStop = True
        Me.Radio凸FSw3.Text = "凸部分を無視する"
        Me.Radio凸FSw3.UseVisualStyleBackColor = True
        '
        'Radio凸FSw2
        '
        Me.Radio凸FSw2.AutoSize = True
        Me.Radio凸FSw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio凸FSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸FSw2.Name = "Radio凸FSw2"
        Me.Radio凸FSw2.Size = New System.Drawing.Size(217, 19)
        Me.Radio凸FSw2.TabIndex = 1
        Me.Radio凸FSw2.TabStop = True
        Me.Radio凸FSw2.Text = "凸部分を近いスパンに振る"
        Me.Radio凸FSw2.UseVisualStyleBackColor = True
        '
        'Radio凸FSw1
        '
        Me.Radio凸FSw1.AutoSize = True
        Me.Radio凸FSw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio凸FSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸FSw1.Name = "Radio凸FSw1"
        Me.Radio凸FSw1.Size = New System.Drawing.Size(217, 19)
        Me.Radio凸FSw1.TabIndex = 0
        Me.Radio凸FSw1.TabStop = True
        Me.Radio凸FSw1.Text = "凸部分の等分布荷重に換算"
        Me.Radio凸FSw1.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.RadioFSSw3)
        Me.GroupBox44.Controls.Add(Me.RadioFSSw2)
        Me.GroupBox44.Controls.Add(Me.RadioFSSw1)
        Me.GroupBox44.Location = New System.Drawing.Point(504, 228)
        Me.GroupBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Size = New System.Drawing.Size(475, 100)
        Me.GroupBox44.TabIndex = 6
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "フーチングのせん断力の検討断面"
        '
        'RadioFSSw3
        '
        Me.RadioFSSw3.AutoSize = True
        Me.RadioFSSw3.Location = New System.Drawing.Point(12, 72)
        Me.RadioFSSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioFSSw3.Name = "RadioFSSw3"
        Me.RadioFSSw3.Size = New System.Drawing.Size(441, 19)
        Me.RadioFSSw3.TabIndex = 2
        Me.RadioFSSw3.TabStop = True
        Me.RadioFSSw3.Text = "壁前面から付根高/2離れた箇所(ｺﾝｸﾘｰﾄ標準示方書の方法)"
        Me.RadioFSSw3.UseVisualStyleBackColor = True
        '
        'RadioFSSw2
        '
        Me.RadioFSSw2.AutoSize = True
        Me.RadioFSSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioFSSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioFSSw2.Name = "RadioFSSw2"
        Me.RadioFSSw2.Size = New System.Drawing.Size(249, 19)
        Me.RadioFSSw2.TabIndex = 1
        Me.RadioFSSw2.TabStop = True
        Me.RadioFSSw2.Text = "壁前面から付根高/2離れた箇所"
        Me.RadioFSSw2.UseVisualStyleBackColor = True
        '
        'RadioFSSw1
        '
        Me.RadioFSSw1.AutoSize = True
        Me.RadioFSSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioFSSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioFSSw1.Name = "RadioFSSw1"
        Me.RadioFSSw1.Size = New System.Drawing.Size(73, 19)
        Me.RadioFSSw1.TabIndex = 0
        Me.RadioFSSw1.TabStop = True
        Me.RadioFSSw1.Text = "壁前面"
        Me.RadioFSSw1.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Radio摩Sw2)
        Me.GroupBox43.Controls.Add(Me.Radio摩Sw1)
        Me.GroupBox43.Location = New System.Drawing.Point(504, 12)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Size = New System.Drawing.Size(475, 76)
        Me.GroupBox43.TabIndex = 4
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "摩擦増大マット考慮時の浮遊時静水圧－底版"
        '
        'Radio摩Sw2
        '
        Me.Radio摩Sw2.AutoSize = True
        Me.Radio摩Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio摩Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio摩Sw2.Name = "Radio摩Sw2"
        Me.Radio摩Sw2.Size = New System.Drawing.Size(433, 19)
        Me.Radio摩Sw2.TabIndex = 1
        Me.Radio摩Sw2.TabStop = True
        Me.Radio摩Sw2.Text = "静水圧Sf=(喫水高+余裕高-摩擦増大マット厚)×海水単重"
        Me.Radio摩Sw2.UseVisualStyleBackColor = True
        '
        'Radio摩Sw1
        '
        Me.Radio摩Sw1.AutoSize = True
        Me.Radio摩Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio摩Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio摩Sw1.Name = "Radio摩Sw1"
        Me.Radio摩Sw1.Size = New System.Drawing.Size(297, 19)
        Me.Radio摩Sw1.TabIndex = 0
        Me.Radio摩Sw1.TabStop = True
        Me.Radio摩Sw1.Text = "静水圧Sf=(喫水高+余裕高)×海水単重"
        Me.Radio摩Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Label130)
        Me.GroupBox42.Controls.Add(Me.Radio底換算Sw1)
        Me.GroupBox42.Controls.Add(Me.Radio底換算Sw0)
        Me.GroupBox42.Location = New System.Drawing.Point(12, 453)
        Me.GroupBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox42.Size = New System.Drawing.Size(475, 100)
        Me.GroupBox42.TabIndex = 3
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "合成荷重に変化点がある場合の換算ルール－底版、フーチング"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.Color.Blue
        Me.Label130.Location = New System.Drawing.Point(12, 72)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(455, 15)
        Me.Label130.TabIndex = 2
        Me.Label130.Text = "※L'≧L/2→最大荷重の等分布荷重、L'＜L/2→換算等分布荷重"
        '
        'Radio底換算Sw1
        '
        Me.Radio底換算Sw1.AutoSize = True
        Me.Radio底換算Sw1.Location = New System.Drawing.Point(12, 48)
        Me.Radio底換算Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底換算Sw1.Name = "Radio底換算Sw1"
        Me.Radio底換算Sw1.Size = New System.Drawing.Size(249, 19)
        Me.Radio底換算Sw1.TabIndex = 1
        Me.Radio底換算Sw1.TabStop = True
        Me.Radio底換算Sw1.Text = "等分布荷重に換算(三建の内規)"
        Me.Radio底換算Sw1.UseVisualStyleBackColor = True
        '
        'Radio底換算Sw0
        '
        Me.Radio底換算Sw0.AutoSize = True
        Me.Radio底換算Sw0.Location = New System.Drawing.Point(12, 24)
        Me.Radio底換算Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底換算Sw0.Name = "Radio底換算Sw0"
        Me.Radio底換算Sw0.Size = New System.Drawing.Size(249, 19)
        Me.Radio底換算Sw0.TabIndex = 0
        Me.Radio底換算Sw0.TabStop = True
        Me.Radio底換算Sw0.Text = "台形荷重に換算(従来[事例集])"
        Me.Radio底換算Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Radio底配筋順Sw2)
        Me.GroupBox41.Controls.Add(Me.Radio底配筋順Sw1)
        Me.GroupBox41.Location = New System.Drawing.Point(504, 343)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Size = New System.Drawing.Size(475, 76)
        Me.GroupBox41.TabIndex = 7
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "底版鉄筋の配筋順"
        '
        'Radio底配筋順Sw2
        '
        Me.Radio底配筋順Sw2.AutoSize = True
        Me.Radio底配筋順Sw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio底配筋順Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底配筋順Sw2.Name = "Radio底配筋順Sw2"
        Me.Radio底配筋順Sw2.Size = New System.Drawing.Size(201, 19)
        Me.Radio底配筋順Sw2.TabIndex = 1
        Me.Radio底配筋順Sw2.TabStop = True
        Me.Radio底配筋順Sw2.Text = "法線平行方向鉄筋が外側"
        Me.Radio底配筋順Sw2.UseVisualStyleBackColor = True
        '
        'Radio底配筋順Sw1
        '
        Me.Radio底配筋順Sw1.AutoSize = True
        Me.Radio底配筋順Sw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio底配筋順Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底配筋順Sw1.Name = "Radio底配筋順Sw1"
        Me.Radio底配筋順Sw1.Size = New System.Drawing.Size(201, 19)
        Me.Radio底配筋順Sw1.TabIndex = 0
        Me.Radio底配筋順Sw1.TabStop = True
        Me.Radio底配筋順Sw1.Text = "法線直角方向鉄筋が外側"
        Me.Radio底配筋順Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Radio凸TSw4)
        Me.GroupBox40.Controls.Add(Me.Radio凸TSw3)
        Me.GroupBox40.Controls.Add(Me.Radio凸TSw2)
        Me.GroupBox40.Controls.Add(Me.Radio凸TSw1)
        Me.GroupBox40.Location = New System.Drawing.Point(12, 176)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Size = New System.Drawing.Size(475, 124)
        Me.GroupBox40.TabIndex = 1
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "合成荷重に凸荷重が発生した場合の処理－底版"
        '
        'Radio凸TSw4
        '
        Me.Radio凸TSw4.AutoSize = True
        Me.Radio凸TSw4.Location = New System.Drawing.Point(12, 96)
        Me.Radio凸TSw4.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸TSw4.Name = "Radio凸TSw4"
        Me.Radio凸TSw4.Size = New System.Drawing.Size(265, 19)
        Me.Radio凸TSw4.TabIndex = 9
        Me.Radio凸TSw4.TabStop = True
        Me.Radio凸TSw4.Text = "凸部分にも通常の換算方法を適用"
        Me.Radio凸TSw4.UseVisualStyleBackColor = True
        '
        'Radio凸TSw3
        '
        Me.Radio凸TSw3.AutoSize = True
        Me.Radio凸TSw3.Location = New System.Drawing.Point(12, 72)
        Me.Radio凸TSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸TSw3.Name = "Radio凸TSw3"
        Me.Radio凸TSw3.Size = New System.Drawing.Size(153, 19)
        Me.Radio凸TSw3.TabIndex = 8
        Me.Radio凸TSw3.TabStop = True
        Me.Radio凸TSw3.Text = "凸部分を無視する"
        Me.Radio凸TSw3.UseVisualStyleBackColor = True
        '
        'Radio凸TSw2
        '
        Me.Radio凸TSw2.AutoSize = True
        Me.Radio凸TSw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio凸TSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸TSw2.Name = "Radio凸TSw2"
        Me.Radio凸TSw2.Size = New System.Drawing.Size(217, 19)
        Me.Radio凸TSw2.TabIndex = 1
        Me.Radio凸TSw2.TabStop = True
        Me.Radio凸TSw2.Text = "凸部分を近いスパンに振る"
        Me.Radio凸TSw2.UseVisualStyleBackColor = True
        '
        'Radio凸TSw1
        '
        Me.Radio凸TSw1.AutoSize = True
        Me.Radio凸TSw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio凸TSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio凸TSw1.Name = "Radio凸TSw1"
        Me.Radio凸TSw1.Size = New System.Drawing.Size(217, 19)
        Me.Radio凸TSw1.TabIndex = 0
        Me.Radio凸TSw1.TabStop = True
        Me.Radio凸TSw1.Text = "凸部分の等分布荷重に換算"
        Me.Radio凸TSw1.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Radio荷重比較TSw3)
        Me.GroupBox39.Controls.Add(Me.Radio荷重比較TSw2)
        Me.GroupBox39.Controls.Add(Me.Radio荷重比較TSw1)
        Me.GroupBox39.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox39.Size = New System.Drawing.Size(475, 150)
        Me.GroupBox39.TabIndex = 0
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "底版各状態から設計荷重の採用方法"
        '
        'Radio荷重比較TSw3
        '
        Me.Radio荷重比較TSw3.Location = New System.Drawing.Point(12, 96)
        Me.Radio荷重比較TSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio荷重比較TSw3.Name = "Radio荷重比較TSw3"
        Me.Radio荷重比較TSw3.Size = New System.Drawing.Size(457, 39)
        Me.Radio荷重比較TSw3.TabIndex = 8
        Me.Radio荷重比較TSw3.TabStop = True
        Me.Radio荷重比較TSw3.Text = "スパンの片側ごとに最大の状態を設計荷重とする、採用された状態が両側で違う場合は２状態を設計荷重とする"
        Me.Radio荷重比較TSw3.UseVisualStyleBackColor = True
        '
        'Radio荷重比較TSw2
        '
        Me.Radio荷重比較TSw2.AutoSize = True
        Me.Radio荷重比較TSw2.Location = New System.Drawing.Point(12, 72)
        Me.Radio荷重比較TSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio荷重比較TSw2.Name = "Radio荷重比較TSw2"
        Me.Radio荷重比較TSw2.Size = New System.Drawing.Size(457, 19)
        Me.Radio荷重比較TSw2.TabIndex = 1
        Me.Radio荷重比較TSw2.TabStop = True
        Me.Radio荷重比較TSw2.Text = "各状態から作用位置ごとに最大荷重を抽出し設計荷重とする"
        Me.Radio荷重比較TSw2.UseVisualStyleBackColor = True
        '
        'Radio荷重比較TSw1
        '
        Me.Radio荷重比較TSw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio荷重比較TSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio荷重比較TSw1.Name = "Radio荷重比較TSw1"
        Me.Radio荷重比較TSw1.Size = New System.Drawing.Size(459, 39)
        Me.Radio荷重比較TSw1.TabIndex = 0
        Me.Radio荷重比較TSw1.TabStop = True
        Me.Radio荷重比較TSw1.Text = "各状態をスパン両端の荷重の合計で比較、最大の１状態を設計荷重とする"
        Me.Radio荷重比較TSw1.UseVisualStyleBackColor = True
        '
        'TabPage設計5
        '
        Me.TabPage設計5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計5.Controls.Add(Me.Label749)
        Me.TabPage設計5.Controls.Add(Me.GroupBox51)
        Me.TabPage設計5.Controls.Add(Me.GroupBox50)
        Me.TabPage設計5.Controls.Add(Me.GroupBox49)
        Me.TabPage設計5.Controls.Add(Me.GroupBox48)
        Me.TabPage設計5.Controls.Add(Me.GroupBox47)
        Me.TabPage設計5.Controls.Add(Me.GroupBox46)
        Me.TabPage設計5.Controls.Add(Me.GroupBox38)
        Me.TabPage設計5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計5.Name = "TabPage設計5"
        Me.TabPage設計5.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計5.TabIndex = 4
        Me.TabPage設計5.Text = "設計条件(5)"
        '
        'Label749
        '
        Me.Label749.AutoSize = True
        Me.Label749.ForeColor = System.Drawing.Color.Blue
        Me.Label749.Location = New System.Drawing.Point(827, 180)
        Me.Label749.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label749.Name = "Label749"
        Me.Label749.Size = New System.Drawing.Size(71, 15)
        Me.Label749.TabIndex = 22
        Me.Label749.Text = "※非表示"
        Me.Label749.Visible = False
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Radio内部水圧Sw1)
        Me.GroupBox51.Controls.Add(Me.Radio内部水圧Sw0)
        Me.GroupBox51.Location = New System.Drawing.Point(12, 382)
        Me.GroupBox51.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox51.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox51.TabIndex = 15
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "法線平行方向側壁陸側の内部水圧(係船岸のみ)"
        '
        'Radio内部水圧Sw1
        '
        Me.Radio内部水圧Sw1.AutoSize = True
        Me.Radio内部水圧Sw1.Location = New System.Drawing.Point(12, 48)
        Me.Radio内部水圧Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio内部水圧Sw1.Name = "Radio内部水圧Sw1"
        Me.Radio内部水圧Sw1.Size = New System.Drawing.Size(145, 19)
        Me.Radio内部水圧Sw1.TabIndex = 1
        Me.Radio内部水圧Sw1.TabStop = True
        Me.Radio内部水圧Sw1.Text = "R.W.Lとの水位差"
        Me.Radio内部水圧Sw1.UseVisualStyleBackColor = True
        '
        'Radio内部水圧Sw0
        '
        Me.Radio内部水圧Sw0.AutoSize = True
        Me.Radio内部水圧Sw0.Location = New System.Drawing.Point(12, 24)
        Me.Radio内部水圧Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio内部水圧Sw0.Name = "Radio内部水圧Sw0"
        Me.Radio内部水圧Sw0.Size = New System.Drawing.Size(145, 19)
        Me.Radio内部水圧Sw0.TabIndex = 0
        Me.Radio内部水圧Sw0.TabStop = True
        Me.Radio内部水圧Sw0.Text = "L.W.Lとの水位差"
        Me.Radio内部水圧Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Radio側MSw2)
        Me.GroupBox50.Controls.Add(Me.Radio側MSw1)
        Me.GroupBox50.Location = New System.Drawing.Point(12, 288)
        Me.GroupBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox50.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox50.TabIndex = 14
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "法線直角方向側壁の隅角部Ⅲのモーメント"
        '
        'Radio側MSw2
        '
        Me.Radio側MSw2.AutoSize = True
        Me.Radio側MSw2.Location = New System.Drawing.Point(12, 48)
        Me.Radio側MSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio側MSw2.Name = "Radio側MSw2"
        Me.Radio側MSw2.Size = New System.Drawing.Size(393, 19)
        Me.Radio側MSw2.TabIndex = 1
        Me.Radio側MSw2.TabStop = True
        Me.Radio側MSw2.Text = "法線平行方向の隅角部Ⅲの波圧(土圧)を考慮しない"
        Me.Radio側MSw2.UseVisualStyleBackColor = True
        '
        'Radio側MSw1
        '
        Me.Radio側MSw1.AutoSize = True
        Me.Radio側MSw1.Location = New System.Drawing.Point(12, 24)
        Me.Radio側MSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio側MSw1.Name = "Radio側MSw1"
        Me.Radio側MSw1.Size = New System.Drawing.Size(377, 19)
        Me.Radio側MSw1.TabIndex = 0
        Me.Radio側MSw1.TabStop = True
        Me.Radio側MSw1.Text = "法線平行方向の隅角部Ⅲの波圧(土圧)を考慮する"
        Me.Radio側MSw1.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.ComboBox27)
        Me.GroupBox49.Controls.Add(Me.Label561)
        Me.GroupBox49.Controls.Add(Me.Label560)
        Me.GroupBox49.Controls.Add(Me.Label536)
        Me.GroupBox49.Controls.Add(Me.ComboBox4)
        Me.GroupBox49.Controls.Add(Me.Label559)
        Me.GroupBox49.Controls.Add(Me.CheckNukeWLxAveSw)
        Me.GroupBox49.Controls.Add(Me.RadioNukeWLXYSw1)
        Me.GroupBox49.Controls.Add(Me.RadioNukeWLXYSw0)
        Me.GroupBox49.Location = New System.Drawing.Point(488, 211)
        Me.GroupBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Size = New System.Drawing.Size(451, 247)
        Me.GroupBox49.TabIndex = 13
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "隔壁－底版との抜け出しの作用幅(LX,LY)"
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {"A室", "B室", "C室", "D室", "E室", "F室", "G室", "H室"})
        Me.ComboBox27.Location = New System.Drawing.Point(263, 77)
        Me.ComboBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(68, 23)
        Me.ComboBox27.TabIndex = 29
        '
        'Label561
        '
        Me.Label561.AutoSize = True
        Me.Label561.Location = New System.Drawing.Point(27, 171)
        Me.Label561.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(391, 15)
        Me.Label561.TabIndex = 27
        Me.Label561.Text = "例.A室を選択した場合(A室とB室の平均スパンを採用)"
        '
        'Label560
        '
        Me.Label560.AutoSize = True
        Me.Label560.Location = New System.Drawing.Point(27, 150)
        Me.Label560.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(343, 15)
        Me.Label560.TabIndex = 26
        Me.Label560.Text = "平均スパンの場合選択室と次の室を採用します"
        '
        'Label536
        '
        Me.Label536.AutoSize = True
        Me.Label536.Location = New System.Drawing.Point(27, 113)
        Me.Label536.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(103, 15)
        Me.Label536.TabIndex = 25
        Me.Label536.Text = "法線平行方向"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"1室", "2室", "3室", "4室", "5室", "6室", "7室", "8室"})
        Me.ComboBox4.Location = New System.Drawing.Point(263, 110)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(68, 23)
        Me.ComboBox4.TabIndex = 24
        '
        'Label559
        '
        Me.Label559.AutoSize = True
        Me.Label559.Location = New System.Drawing.Point(27, 80)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(103, 15)
        Me.Label559.TabIndex = 23
        Me.Label559.Text = "法線直角方向"
        '
        'CheckNukeWLxAveSw
        '
        Me.CheckNukeWLxAveSw.AutoSize = True
        Me.CheckNukeWLxAveSw.Location = New System.Drawing.Point(19, 207)
        Me.CheckNukeWLxAveSw.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckNukeWLxAveSw.Name = "CheckNukeWLxAveSw"
        Me.CheckNukeWLxAveSw.Size = New System.Drawing.Size(186, 19)
        Me.CheckNukeWLxAveSw.TabIndex = 4
        Me.CheckNukeWLxAveSw.Text = "LXを平均スパンとする"
        Me.CheckNukeWLxAveSw.UseVisualStyleBackColor = True
        '
        'RadioNukeWLXYSw1
        '
        Me.RadioNukeWLXYSw1.AutoSize = True
        Me.RadioNukeWLXYSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioNukeWLXYSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeWLXYSw1.Name = "RadioNukeWLXYSw1"
        Me.RadioNukeWLXYSw1.Size = New System.Drawing.Size(105, 19)
        Me.RadioNukeWLXYSw1.TabIndex = 1
        Me.RadioNukeWLXYSw1.TabStop = True
        Me.RadioNukeWLXYSw1.Text = "個別に指定"
        Me.RadioNukeWLXYSw1.UseVisualStyleBackColor = True
        '
        'RadioNukeWLXYSw0
        '
        Me.RadioNukeWLXYSw0.AutoSize = True
        Me.RadioNukeWLXYSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioNukeWLXYSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeWLXYSw0.Name = "RadioNukeWLXYSw0"
        Me.RadioNukeWLXYSw0.Size = New System.Drawing.Size(89, 19)
        Me.RadioNukeWLXYSw0.TabIndex = 0
        Me.RadioNukeWLXYSw0.TabStop = True
        Me.RadioNukeWLXYSw0.Text = "自動計算"
        Me.RadioNukeWLXYSw0.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.Label131)
        Me.GroupBox48.Controls.Add(Me.RadioNukeL2Sw1)
        Me.GroupBox48.Controls.Add(Me.RadioNukeL2Sw0)
        Me.GroupBox48.Location = New System.Drawing.Point(12, 196)
        Me.GroupBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox48.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox48.TabIndex = 12
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "隔壁－側壁との抜け出しの作用力の検討位置"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.Color.Green
        Me.Label131.Location = New System.Drawing.Point(251, 51)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(175, 15)
        Me.Label131.TabIndex = 2
        Me.Label131.Text = "Lがなにか説明がいる!?"
        Me.Label131.Visible = False
        '
        'RadioNukeL2Sw1
        '
        Me.RadioNukeL2Sw1.AutoSize = True
        Me.RadioNukeL2Sw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioNukeL2Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeL2Sw1.Name = "RadioNukeL2Sw1"
        Me.RadioNukeL2Sw1.Size = New System.Drawing.Size(193, 19)
        Me.RadioNukeL2Sw1.TabIndex = 1
        Me.RadioNukeL2Sw1.TabStop = True
        Me.RadioNukeL2Sw1.Text = "底版中心線＋L/2の位置"
        Me.RadioNukeL2Sw1.UseVisualStyleBackColor = True
        '
        'RadioNukeL2Sw0
        '
        Me.RadioNukeL2Sw0.AutoSize = True
        Me.RadioNukeL2Sw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioNukeL2Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeL2Sw0.Name = "RadioNukeL2Sw0"
        Me.RadioNukeL2Sw0.Size = New System.Drawing.Size(105, 19)
        Me.RadioNukeL2Sw0.TabIndex = 0
        Me.RadioNukeL2Sw0.TabStop = True
        Me.RadioNukeL2Sw0.Text = "底版中心線"
        Me.RadioNukeL2Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.RadioNukeRSw2)
        Me.GroupBox47.Controls.Add(Me.RadioNukeRSw1)
        Me.GroupBox47.Location = New System.Drawing.Point(12, 104)
        Me.GroupBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox47.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox47.TabIndex = 11
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "隔壁－底版との抜け出しの作用範囲(鉛直筋)"
        '
        'RadioNukeRSw2
        '
        Me.RadioNukeRSw2.AutoSize = True
        Me.RadioNukeRSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioNukeRSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeRSw2.Name = "RadioNukeRSw2"
        Me.RadioNukeRSw2.Size = New System.Drawing.Size(89, 19)
        Me.RadioNukeRSw2.TabIndex = 1
        Me.RadioNukeRSw2.TabStop = True
        Me.RadioNukeRSw2.Text = "隔壁全体"
        Me.RadioNukeRSw2.UseVisualStyleBackColor = True
        '
        'RadioNukeRSw1
        '
        Me.RadioNukeRSw1.AutoSize = True
        Me.RadioNukeRSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioNukeRSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeRSw1.Name = "RadioNukeRSw1"
        Me.RadioNukeRSw1.Size = New System.Drawing.Size(169, 19)
        Me.RadioNukeRSw1.TabIndex = 0
        Me.RadioNukeRSw1.TabStop = True
        Me.RadioNukeRSw1.Text = "底版との付着部のみ"
        Me.RadioNukeRSw1.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.RadioNukeKSw2)
        Me.GroupBox46.Controls.Add(Me.RadioNukeKSw1)
        Me.GroupBox46.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox46.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox46.TabIndex = 10
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "隔壁－底版との抜け出し計算に使用する荷重"
        '
        'RadioNukeKSw2
        '
        Me.RadioNukeKSw2.AutoSize = True
        Me.RadioNukeKSw2.Location = New System.Drawing.Point(12, 48)
        Me.RadioNukeKSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeKSw2.Name = "RadioNukeKSw2"
        Me.RadioNukeKSw2.Size = New System.Drawing.Size(297, 19)
        Me.RadioNukeKSw2.TabIndex = 1
        Me.RadioNukeKSw2.TabStop = True
        Me.RadioNukeKSw2.Text = "スパンの両端の平均荷重の最大を採用"
        Me.RadioNukeKSw2.UseVisualStyleBackColor = True
        '
        'RadioNukeKSw1
        '
        Me.RadioNukeKSw1.AutoSize = True
        Me.RadioNukeKSw1.Location = New System.Drawing.Point(12, 24)
        Me.RadioNukeKSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioNukeKSw1.Name = "RadioNukeKSw1"
        Me.RadioNukeKSw1.Size = New System.Drawing.Size(185, 19)
        Me.RadioNukeKSw1.TabIndex = 0
        Me.RadioNukeKSw1.TabStop = True
        Me.RadioNukeKSw1.Text = "下向き最大荷重を採用"
        Me.RadioNukeKSw1.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Label75)
        Me.GroupBox38.Controls.Add(Me.ComboLy1_8Y)
        Me.GroupBox38.Controls.Add(Me.Label283)
        Me.GroupBox38.Controls.Add(Me.Label282)
        Me.GroupBox38.Controls.Add(Me.RadioLySelSw1)
        Me.GroupBox38.Controls.Add(Me.RadioLySelSw0)
        Me.GroupBox38.Controls.Add(Me.ComboLyA_H)
        Me.GroupBox38.Controls.Add(Me.ComboLy1_8)
        Me.GroupBox38.Controls.Add(Me.RadioLySelSw2)
        Me.GroupBox38.Location = New System.Drawing.Point(488, 12)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Size = New System.Drawing.Size(451, 180)
        Me.GroupBox38.TabIndex = 6
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "モーメント計算時のLyの採用ルール"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(27, 166)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(215, 15)
        Me.Label75.TabIndex = 21
        Me.Label75.Text = "法線直角方向検討時－遊水部"
        Me.Label75.Visible = False
        '
        'ComboLy1_8Y
        '
        Me.ComboLy1_8Y.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLy1_8Y.FormattingEnabled = True
        Me.ComboLy1_8Y.Items.AddRange(New Object() {"1室", "2室", "3室", "4室", "5室", "6室", "7室", "8室"})
        Me.ComboLy1_8Y.Location = New System.Drawing.Point(263, 163)
        Me.ComboLy1_8Y.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboLy1_8Y.Name = "ComboLy1_8Y"
        Me.ComboLy1_8Y.Size = New System.Drawing.Size(68, 23)
        Me.ComboLy1_8Y.TabIndex = 20
        Me.ComboLy1_8Y.Visible = False
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(27, 134)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(151, 15)
        Me.Label283.TabIndex = 18
        Me.Label283.Text = "法線平行方向検討時"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(27, 103)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(151, 15)
        Me.Label282.TabIndex = 17
        Me.Label282.Text = "法線直角方向検討時"
        '
        'RadioLySelSw1
        '
        Me.RadioLySelSw1.AutoSize = True
        Me.RadioLySelSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioLySelSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioLySelSw1.Name = "RadioLySelSw1"
        Me.RadioLySelSw1.Size = New System.Drawing.Size(153, 19)
        Me.RadioLySelSw1.TabIndex = 16
        Me.RadioLySelSw1.TabStop = True
        Me.RadioLySelSw1.Text = "最小の室幅を採用"
        Me.RadioLySelSw1.UseVisualStyleBackColor = True
        '
        'RadioLySelSw0
        '
        Me.RadioLySelSw0.AutoSize = True
        Me.RadioLySelSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioLySelSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioLySelSw0.Name = "RadioLySelSw0"
        Me.RadioLySelSw0.Size = New System.Drawing.Size(201, 19)
        Me.RadioLySelSw0.TabIndex = 15
        Me.RadioLySelSw0.TabStop = True
        Me.RadioLySelSw0.Text = "最大の室幅を採用(従来)"
        Me.RadioLySelSw0.UseVisualStyleBackColor = True
        '
        'ComboLyA_H
        '
        Me.ComboLyA_H.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLyA_H.FormattingEnabled = True
        Me.ComboLyA_H.Items.AddRange(New Object() {"A室", "B室", "C室", "D室", "E室", "F室", "G室", "H室"})
        Me.ComboLyA_H.Location = New System.Drawing.Point(263, 100)
        Me.ComboLyA_H.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboLyA_H.Name = "ComboLyA_H"
        Me.ComboLyA_H.Size = New System.Drawing.Size(68, 23)
        Me.ComboLyA_H.TabIndex = 14
        '
        'ComboLy1_8
        '
        Me.ComboLy1_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLy1_8.FormattingEnabled = True
        Me.ComboLy1_8.Items.AddRange(New Object() {"1室", "2室", "3室", "4室", "5室", "6室", "7室", "8室"})
        Me.ComboLy1_8.Location = New System.Drawing.Point(263, 131)
        Me.ComboLy1_8.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboLy1_8.Name = "ComboLy1_8"
        Me.ComboLy1_8.Size = New System.Drawing.Size(68, 23)
        Me.ComboLy1_8.TabIndex = 13
        '
        'RadioLySelSw2
        '
        Me.RadioLySelSw2.AutoSize = True
        Me.RadioLySelSw2.Location = New System.Drawing.Point(12, 72)
        Me.RadioLySelSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioLySelSw2.Name = "RadioLySelSw2"
        Me.RadioLySelSw2.Size = New System.Drawing.Size(105, 19)
        Me.RadioLySelSw2.TabIndex = 0
        Me.RadioLySelSw2.TabStop = True
        Me.RadioLySelSw2.Text = "個別に指定"
        Me.RadioLySelSw2.UseVisualStyleBackColor = True
        '
        'TabPage設計6
        '
        Me.TabPage設計6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計6.Controls.Add(Me.GroupBox25)
        Me.TabPage設計6.Controls.Add(Me.GroupBox66)
        Me.TabPage設計6.Controls.Add(Me.GroupBox55)
        Me.TabPage設計6.Controls.Add(Me.GroupBox54)
        Me.TabPage設計6.Controls.Add(Me.GroupBox53)
        Me.TabPage設計6.Controls.Add(Me.GroupBoxH3)
        Me.TabPage設計6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage設計6.Name = "TabPage設計6"
        Me.TabPage設計6.Size = New System.Drawing.Size(200, 31)
        Me.TabPage設計6.TabIndex = 5
        Me.TabPage設計6.Text = "設計条件(6)"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioTeiZuSw1)
        Me.GroupBox25.Controls.Add(Me.RadioTeiZuSw0)
        Me.GroupBox25.Location = New System.Drawing.Point(12, 505)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(474, 54)
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "配筋結果－底版の文字サイズ"
        '
        'RadioTeiZuSw1
        '
        Me.RadioTeiZuSw1.AutoSize = True
        Me.RadioTeiZuSw1.Location = New System.Drawing.Point(148, 24)
        Me.RadioTeiZuSw1.Name = "RadioTeiZuSw1"
        Me.RadioTeiZuSw1.Size = New System.Drawing.Size(121, 19)
        Me.RadioTeiZuSw1.TabIndex = 1
        Me.RadioTeiZuSw1.TabStop = True
        Me.RadioTeiZuSw1.Text = "大きめ(200%)"
        Me.RadioTeiZuSw1.UseVisualStyleBackColor = True
        '
        'RadioTeiZuSw0
        '
        Me.RadioTeiZuSw0.AutoSize = True
        Me.RadioTeiZuSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioTeiZuSw0.Name = "RadioTeiZuSw0"
        Me.RadioTeiZuSw0.Size = New System.Drawing.Size(105, 19)
        Me.RadioTeiZuSw0.TabIndex = 0
        Me.RadioTeiZuSw0.TabStop = True
        Me.RadioTeiZuSw0.Text = "標準(100%)"
        Me.RadioTeiZuSw0.UseVisualStyleBackColor = True
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.GroupBoxExtra1)
        Me.GroupBox66.Controls.Add(Me.GroupBoxExtraA)
        Me.GroupBox66.Location = New System.Drawing.Point(517, 275)
        Me.GroupBox66.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox66.Size = New System.Drawing.Size(451, 285)
        Me.GroupBox66.TabIndex = 5
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "隔室自重に追加する荷重(kN/m2)"
        '
        'GroupBoxExtra1
        '
        Me.GroupBoxExtra1.Controls.Add(Me.Label277)
        Me.GroupBoxExtra1.Controls.Add(Me.Label279)
        Me.GroupBoxExtra1.Controls.Add(Me.Label346)
        Me.GroupBoxExtra1.Controls.Add(Me.Label350)
        Me.GroupBoxExtra1.Controls.Add(Me.Label351)
        Me.GroupBoxExtra1.Controls.Add(Me.Label684)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra8)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra7)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra6)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra5)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra4)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra3)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra2)
        Me.GroupBoxExtra1.Controls.Add(Me.TxtExtra1)
        Me.GroupBoxExtra1.Controls.Add(Me.Label685)
        Me.GroupBoxExtra1.Controls.Add(Me.Label686)
        Me.GroupBoxExtra1.Location = New System.Drawing.Point(193, 28)
        Me.GroupBoxExtra1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxExtra1.Name = "GroupBoxExtra1"
        Me.GroupBoxExtra1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxExtra1.Size = New System.Drawing.Size(152, 245)
        Me.GroupBoxExtra1.TabIndex = 2
        Me.GroupBoxExtra1.TabStop = False
        Me.GroupBoxExtra1.Text = "法平方向"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(8, 212)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(31, 15)
        Me.Label277.TabIndex = 15
        Me.Label277.Text = "8室"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(8, 185)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(31, 15)
        Me.Label279.TabIndex = 14
        Me.Label279.Text = "7室"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(8, 159)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(31, 15)
        Me.Label346.TabIndex = 13
        Me.Label346.Text = "6室"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(8, 131)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(31, 15)
        Me.Label350.TabIndex = 12
        Me.Label350.Text = "5室"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(8, 105)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(31, 15)
        Me.Label351.TabIndex = 11
        Me.Label351.Text = "4室"
        '
        'Label684
        '
        Me.Label684.AutoSize = True
        Me.Label684.Location = New System.Drawing.Point(8, 78)
        Me.Label684.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(31, 15)
        Me.Label684.TabIndex = 10
        Me.Label684.Text = "3室"
        '
        'TxtExtra8
        '
        Me.TxtExtra8.Location = New System.Drawing.Point(49, 209)
        Me.TxtExtra8.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra8.Name = "TxtExtra8"
        Me.TxtExtra8.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra8.TabIndex = 9
        '
        'TxtExtra7
        '
        Me.TxtExtra7.Location = New System.Drawing.Point(49, 181)
        Me.TxtExtra7.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra7.Name = "TxtExtra7"
        Me.TxtExtra7.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra7.TabIndex = 8
        '
        'TxtExtra6
        '
        Me.TxtExtra6.Location = New System.Drawing.Point(49, 155)
        Me.TxtExtra6.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra6.Name = "TxtExtra6"
        Me.TxtExtra6.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra6.TabIndex = 7
        '
        'TxtExtra5
        '
        Me.TxtExtra5.Location = New System.Drawing.Point(49, 128)
        Me.TxtExtra5.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra5.Name = "TxtExtra5"
        Me.TxtExtra5.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra5.TabIndex = 6
        '
        'TxtExtra4
        '
        Me.TxtExtra4.Location = New System.Drawing.Point(49, 101)
        Me.TxtExtra4.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra4.Name = "TxtExtra4"
        Me.TxtExtra4.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra4.TabIndex = 5
        '
        'TxtExtra3
        '
        Me.TxtExtra3.Location = New System.Drawing.Point(49, 74)
        Me.TxtExtra3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra3.Name = "TxtExtra3"
        Me.TxtExtra3.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra3.TabIndex = 4
        '
        'TxtExtra2
        '
        Me.TxtExtra2.Location = New System.Drawing.Point(49, 48)
        Me.TxtExtra2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra2.Name = "TxtExtra2"
        Me.TxtExtra2.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra2.TabIndex = 3
        '
        'TxtExtra1
        '
        Me.TxtExtra1.Location = New System.Drawing.Point(49, 20)
        Me.TxtExtra1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtra1.Name = "TxtExtra1"
        Me.TxtExtra1.Size = New System.Drawing.Size(85, 22)
        Me.TxtExtra1.TabIndex = 2
        '
        'Label685
        '
        Me.Label685.AutoSize = True
        Me.Label685.Location = New System.Drawing.Point(8, 51)
        Me.Label685.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label685.Name = "Label685"
        Me.Label685.Size = New System.Drawing.Size(31, 15)
        Me.Label685.TabIndex = 1
        Me.Label685.Text = "2室"
        '
        'Label686
        '
        Me.Label686.AutoSize = True
        Me.Label686.Location = New System.Drawing.Point(8, 24)
        Me.Label686.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(31, 15)
        Me.Label686.TabIndex = 0
        Me.Label686.Text = "1室"
        '
        'GroupBoxExtraA
        '
        Me.GroupBoxExtraA.Controls.Add(Me.Label687)
        Me.GroupBoxExtraA.Controls.Add(Me.Label688)
        Me.GroupBoxExtraA.Controls.Add(Me.Label689)
        Me.GroupBoxExtraA.Controls.Add(Me.Label690)
        Me.GroupBoxExtraA.Controls.Add(Me.Label691)
        Me.GroupBoxExtraA.Controls.Add(Me.Label692)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraH)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraG)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraF)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraE)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraD)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraC)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraB)
        Me.GroupBoxExtraA.Controls.Add(Me.TxtExtraA)
        Me.GroupBoxExtraA.Controls.Add(Me.Label693)
        Me.GroupBoxExtraA.Controls.Add(Me.Label694)
        Me.GroupBoxExtraA.Location = New System.Drawing.Point(20, 28)
        Me.GroupBoxExtraA.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxExtraA.Name = "GroupBoxExtraA"
        Me.GroupBoxExtraA.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxExtraA.Size = New System.Drawing.Size(152, 245)
        Me.GroupBoxExtraA.TabIndex = 1
        Me.GroupBoxExtraA.TabStop = False
        Me.GroupBoxExtraA.Text = "法直方向"
        '
        'Label687
        '
        Me.Label687.AutoSize = True
        Me.Label687.Location = New System.Drawing.Point(9, 212)
        Me.Label687.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(31, 15)
        Me.Label687.TabIndex = 15
        Me.Label687.Text = "H室"
        '
        'Label688
        '
        Me.Label688.AutoSize = True
        Me.Label688.Location = New System.Drawing.Point(9, 185)
        Me.Label688.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label688.Name = "Label688"
        Me.Label688.Size = New System.Drawing.Size(31, 15)
        Me.Label688.TabIndex = 14
        Me.Label688.Text = "G室"
        '
        'Label689
        '
        Me.Label689.AutoSize = True
        Me.Label689.Location = New System.Drawing.Point(9, 159)
        Me.Label689.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label689.Name = "Label689"
        Me.Label689.Size = New System.Drawing.Size(31, 15)
        Me.Label689.TabIndex = 13
        Me.Label689.Text = "F室"
        '
        'Label690
        '
        Me.Label690.AutoSize = True
        Me.Label690.Location = New System.Drawing.Point(9, 135)
        Me.Label690.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label690.Name = "Label690"
        Me.Label690.Size = New System.Drawing.Size(31, 15)
        Me.Label690.TabIndex = 12
        Me.Label690.Text = "E室"
        '
        'Label691
        '
        Me.Label691.AutoSize = True
        Me.Label691.Location = New System.Drawing.Point(9, 105)
        Me.Label691.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label691.Name = "Label691"
        Me.Label691.Size = New System.Drawing.Size(31, 15)
        Me.Label691.TabIndex = 11
        Me.Label691.Text = "D室"
        '
        'Label692
        '
        Me.Label692.AutoSize = True
        Me.Label692.Location = New System.Drawing.Point(9, 78)
    End Sub

End Class
