Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Me.Txtg積K0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積K0.Name = "Txtg積K0"
        Me.Txtg積K0.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積K0.TabIndex = 0
        '
        'Txtg積K1
        '
        Me.Txtg積K1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積K1.Location = New System.Drawing.Point(83, 60)
        Me.Txtg積K1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積K1.Name = "Txtg積K1"
        Me.Txtg積K1.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積K1.TabIndex = 2
        '
        'Txtg積Y2
        '
        Me.Txtg積Y2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積Y2.Location = New System.Drawing.Point(180, 84)
        Me.Txtg積Y2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積Y2.Name = "Txtg積Y2"
        Me.Txtg積Y2.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積Y2.TabIndex = 5
        Me.Txtg積Y2.Visible = False
        '
        'Txtg積K2
        '
        Me.Txtg積K2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積K2.Location = New System.Drawing.Point(83, 84)
        Me.Txtg積K2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積K2.Name = "Txtg積K2"
        Me.Txtg積K2.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積K2.TabIndex = 4
        '
        'Txtg積Y1
        '
        Me.Txtg積Y1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積Y1.Location = New System.Drawing.Point(180, 60)
        Me.Txtg積Y1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積Y1.Name = "Txtg積Y1"
        Me.Txtg積Y1.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積Y1.TabIndex = 3
        Me.Txtg積Y1.Visible = False
        '
        'Label535
        '
        Me.Label535.AutoSize = True
        Me.Label535.Location = New System.Drawing.Point(199, 14)
        Me.Label535.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(52, 15)
        Me.Label535.TabIndex = 1
        Me.Label535.Text = "遊水部"
        Me.Label535.Visible = False
        '
        'Label528
        '
        Me.Label528.AutoSize = True
        Me.Label528.Location = New System.Drawing.Point(12, 87)
        Me.Label528.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(67, 15)
        Me.Label528.TabIndex = 32
        Me.Label528.Text = "任意潮位"
        Me.Label528.Visible = False
        '
        'Txtg積Y0
        '
        Me.Txtg積Y0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積Y0.Location = New System.Drawing.Point(180, 36)
        Me.Txtg積Y0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積Y0.Name = "Txtg積Y0"
        Me.Txtg積Y0.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積Y0.TabIndex = 1
        Me.Txtg積Y0.Visible = False
        '
        'Label529
        '
        Me.Label529.AutoSize = True
        Me.Label529.Location = New System.Drawing.Point(12, 63)
        Me.Label529.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(40, 15)
        Me.Label529.TabIndex = 31
        Me.Label529.Text = "L.W.L"
        Me.Label529.Visible = False
        '
        'Label530
        '
        Me.Label530.AutoSize = True
        Me.Label530.Location = New System.Drawing.Point(12, 39)
        Me.Label530.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(42, 15)
        Me.Label530.TabIndex = 30
        Me.Label530.Text = "H.W.L"
        Me.Label530.Visible = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label299)
        Me.GroupBox20.Controls.Add(Me.Txtg積KSokuAH)
        Me.GroupBox20.Controls.Add(Me.Txtg積KSokuAL)
        Me.GroupBox20.Controls.Add(Me.Txtg積KSoku1X)
        Me.GroupBox20.Controls.Add(Me.Txtg積KSokuAX)
        Me.GroupBox20.Controls.Add(Me.Txtg積KSoku1L)
        Me.GroupBox20.Controls.Add(Me.Label704)
        Me.GroupBox20.Controls.Add(Me.Label705)
        Me.GroupBox20.Controls.Add(Me.Txtg積KSoku1H)
        Me.GroupBox20.Controls.Add(Me.Label708)
        Me.GroupBox20.Controls.Add(Me.Label709)
        Me.GroupBox20.Location = New System.Drawing.Point(24, 12)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(285, 116)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "側壁検討時"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(108, 14)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(67, 15)
        Me.Label299.TabIndex = 29
        Me.Label299.Text = "法直側壁"
        '
        'Txtg積KSokuAH
        '
        Me.Txtg積KSokuAH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KSokuAH.Location = New System.Drawing.Point(105, 36)
        Me.Txtg積KSokuAH.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KSokuAH.Name = "Txtg積KSokuAH"
        Me.Txtg積KSokuAH.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KSokuAH.TabIndex = 0
        Me.Txtg積KSokuAH.Text = "9999.999"
        '
        'Txtg積KSokuAL
        '
        Me.Txtg積KSokuAL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KSokuAL.Location = New System.Drawing.Point(105, 60)
        Me.Txtg積KSokuAL.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KSokuAL.Name = "Txtg積KSokuAL"
        Me.Txtg積KSokuAL.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KSokuAL.TabIndex = 2
        '
        'Txtg積KSoku1X
        '
        Me.Txtg積KSoku1X.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KSoku1X.Location = New System.Drawing.Point(197, 84)
        Me.Txtg積KSoku1X.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KSoku1X.Name = "Txtg積KSoku1X"
        Me.Txtg積KSoku1X.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KSoku1X.TabIndex = 5
        '
        'Txtg積KSokuAX
        '
        Me.Txtg積KSokuAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KSokuAX.Location = New System.Drawing.Point(105, 84)
        Me.Txtg積KSokuAX.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KSokuAX.Name = "Txtg積KSokuAX"
        Me.Txtg積KSokuAX.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KSokuAX.TabIndex = 4
        '
        'Txtg積KSoku1L
        '
        Me.Txtg積KSoku1L.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KSoku1L.Location = New System.Drawing.Point(197, 60)
        Me.Txtg積KSoku1L.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KSoku1L.Name = "Txtg積KSoku1L"
        Me.Txtg積KSoku1L.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KSoku1L.TabIndex = 3
        '
        'Label704
        '
        Me.Label704.AutoSize = True
        Me.Label704.Location = New System.Drawing.Point(202, 14)
        Me.Label704.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label704.Name = "Label704"
        Me.Label704.Size = New System.Drawing.Size(67, 15)
        Me.Label704.TabIndex = 1
        Me.Label704.Text = "法平側壁"
        '
        'Label705
        '
        Me.Label705.AutoSize = True
        Me.Label705.Location = New System.Drawing.Point(12, 87)
        Me.Label705.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label705.Name = "Label705"
        Me.Label705.Size = New System.Drawing.Size(67, 15)
        Me.Label705.TabIndex = 32
        Me.Label705.Text = "任意潮位"
        '
        'Txtg積KSoku1H
        '
        Me.Txtg積KSoku1H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KSoku1H.Location = New System.Drawing.Point(197, 36)
        Me.Txtg積KSoku1H.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KSoku1H.Name = "Txtg積KSoku1H"
        Me.Txtg積KSoku1H.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KSoku1H.TabIndex = 1
        '
        'Label708
        '
        Me.Label708.AutoSize = True
        Me.Label708.Location = New System.Drawing.Point(12, 63)
        Me.Label708.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label708.Name = "Label708"
        Me.Label708.Size = New System.Drawing.Size(40, 15)
        Me.Label708.TabIndex = 31
        Me.Label708.Text = "L.W.L"
        '
        'Label709
        '
        Me.Label709.AutoSize = True
        Me.Label709.Location = New System.Drawing.Point(12, 39)
        Me.Label709.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label709.Name = "Label709"
        Me.Label709.Size = New System.Drawing.Size(42, 15)
        Me.Label709.TabIndex = 30
        Me.Label709.Text = "H.W.L"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label305)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiHwl0)
        Me.GroupBox7.Controls.Add(Me.Label302)
        Me.GroupBox7.Controls.Add(Me.Label301)
        Me.GroupBox7.Controls.Add(Me.Label300)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiLwl0)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiXwl0)
        Me.GroupBox7.Controls.Add(Me.Label303)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiHwl1)
        Me.GroupBox7.Controls.Add(Me.Label306)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiLwl1)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiXwl3)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiXwl1)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiLwl3)
        Me.GroupBox7.Controls.Add(Me.Label304)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiHwl3)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiHwl2)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiLwl2)
        Me.GroupBox7.Controls.Add(Me.TxtFKajyuSekiXwl2)
        Me.GroupBox7.Location = New System.Drawing.Point(24, 405)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(476, 124)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "フーチング検討時"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(293, 22)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(67, 15)
        Me.Label305.TabIndex = 23
        Me.Label305.Text = "港内付根"
        '
        'TxtFKajyuSekiHwl0
        '
        Me.TxtFKajyuSekiHwl0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiHwl0.Location = New System.Drawing.Point(105, 44)
        Me.TxtFKajyuSekiHwl0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiHwl0.Name = "TxtFKajyuSekiHwl0"
        Me.TxtFKajyuSekiHwl0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiHwl0.TabIndex = 6
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(12, 47)
        Me.Label302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(42, 15)
        Me.Label302.TabIndex = 10
        Me.Label302.Text = "H.W.L"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(12, 71)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(40, 15)
        Me.Label301.TabIndex = 11
        Me.Label301.Text = "L.W.L"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(12, 95)
        Me.Label300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(67, 15)
        Me.Label300.TabIndex = 12
        Me.Label300.Text = "任意潮位"
        '
        'TxtFKajyuSekiLwl0
        '
        Me.TxtFKajyuSekiLwl0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiLwl0.Location = New System.Drawing.Point(105, 68)
        Me.TxtFKajyuSekiLwl0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiLwl0.Name = "TxtFKajyuSekiLwl0"
        Me.TxtFKajyuSekiLwl0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiLwl0.TabIndex = 10
        '
        'TxtFKajyuSekiXwl0
        '
        Me.TxtFKajyuSekiXwl0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiXwl0.Location = New System.Drawing.Point(105, 92)
        Me.TxtFKajyuSekiXwl0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiXwl0.Name = "TxtFKajyuSekiXwl0"
        Me.TxtFKajyuSekiXwl0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiXwl0.TabIndex = 14
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(110, 22)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(67, 15)
        Me.Label303.TabIndex = 15
        Me.Label303.Text = "港外先端"
        '
        'TxtFKajyuSekiHwl1
        '
        Me.TxtFKajyuSekiHwl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiHwl1.Location = New System.Drawing.Point(197, 44)
        Me.TxtFKajyuSekiHwl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiHwl1.Name = "TxtFKajyuSekiHwl1"
        Me.TxtFKajyuSekiHwl1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiHwl1.TabIndex = 7
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(385, 22)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(67, 15)
        Me.Label306.TabIndex = 27
        Me.Label306.Text = "港内先端"
        '
        'TxtFKajyuSekiLwl1
        '
        Me.TxtFKajyuSekiLwl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiLwl1.Location = New System.Drawing.Point(197, 68)
        Me.TxtFKajyuSekiLwl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiLwl1.Name = "TxtFKajyuSekiLwl1"
        Me.TxtFKajyuSekiLwl1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiLwl1.TabIndex = 11
        '
        'TxtFKajyuSekiXwl3
        '
        Me.TxtFKajyuSekiXwl3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiXwl3.Location = New System.Drawing.Point(380, 92)
        Me.TxtFKajyuSekiXwl3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiXwl3.Name = "TxtFKajyuSekiXwl3"
        Me.TxtFKajyuSekiXwl3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiXwl3.TabIndex = 17
        '
        'TxtFKajyuSekiXwl1
        '
        Me.TxtFKajyuSekiXwl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiXwl1.Location = New System.Drawing.Point(197, 92)
        Me.TxtFKajyuSekiXwl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiXwl1.Name = "TxtFKajyuSekiXwl1"
        Me.TxtFKajyuSekiXwl1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiXwl1.TabIndex = 15
        '
        'TxtFKajyuSekiLwl3
        '
        Me.TxtFKajyuSekiLwl3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiLwl3.Location = New System.Drawing.Point(380, 68)
        Me.TxtFKajyuSekiLwl3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiLwl3.Name = "TxtFKajyuSekiLwl3"
        Me.TxtFKajyuSekiLwl3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiLwl3.TabIndex = 13
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(202, 22)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(67, 15)
        Me.Label304.TabIndex = 19
        Me.Label304.Text = "港外付根"
        '
        'TxtFKajyuSekiHwl3
        '
        Me.TxtFKajyuSekiHwl3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiHwl3.Location = New System.Drawing.Point(380, 44)
        Me.TxtFKajyuSekiHwl3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiHwl3.Name = "TxtFKajyuSekiHwl3"
        Me.TxtFKajyuSekiHwl3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiHwl3.TabIndex = 9
        '
        'TxtFKajyuSekiHwl2
        '
        Me.TxtFKajyuSekiHwl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiHwl2.Location = New System.Drawing.Point(288, 44)
        Me.TxtFKajyuSekiHwl2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiHwl2.Name = "TxtFKajyuSekiHwl2"
        Me.TxtFKajyuSekiHwl2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiHwl2.TabIndex = 8
        '
        'TxtFKajyuSekiLwl2
        '
        Me.TxtFKajyuSekiLwl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiLwl2.Location = New System.Drawing.Point(288, 68)
        Me.TxtFKajyuSekiLwl2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiLwl2.Name = "TxtFKajyuSekiLwl2"
        Me.TxtFKajyuSekiLwl2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiLwl2.TabIndex = 12
        '
        'TxtFKajyuSekiXwl2
        '
        Me.TxtFKajyuSekiXwl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuSekiXwl2.Location = New System.Drawing.Point(288, 92)
        Me.TxtFKajyuSekiXwl2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuSekiXwl2.Name = "TxtFKajyuSekiXwl2"
        Me.TxtFKajyuSekiXwl2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuSekiXwl2.TabIndex = 16
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label682)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXH)
        Me.GroupBox6.Controls.Add(Me.Label707)
        Me.GroupBox6.Controls.Add(Me.Label706)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXG)
        Me.GroupBox6.Controls.Add(Me.Label296)
        Me.GroupBox6.Controls.Add(Me.Label297)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXF)
        Me.GroupBox6.Controls.Add(Me.Label298)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHA)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXE)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHB)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLA)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXD)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLB)
        Me.GroupBox6.Controls.Add(Me.Label703)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXC)
        Me.GroupBox6.Controls.Add(Me.Label702)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHC)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXB)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHD)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLC)
        Me.GroupBox6.Controls.Add(Me.Txtg積KXA)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLD)
        Me.GroupBox6.Controls.Add(Me.Label701)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLH)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHE)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHF)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLG)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLE)
        Me.GroupBox6.Controls.Add(Me.Txtg積KLF)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHH)
        Me.GroupBox6.Controls.Add(Me.Label681)
        Me.GroupBox6.Controls.Add(Me.Label680)
        Me.GroupBox6.Controls.Add(Me.Txtg積KHG)
        Me.GroupBox6.Location = New System.Drawing.Point(24, 137)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(837, 124)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "底版検討時－法直方向"
        '
        'Label682
        '
        Me.Label682.AutoSize = True
        Me.Label682.Location = New System.Drawing.Point(584, 20)
        Me.Label682.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(30, 15)
        Me.Label682.TabIndex = 14
        Me.Label682.Text = "F室"
        '
        'Txtg積KXH
        '
        Me.Txtg積KXH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXH.Location = New System.Drawing.Point(745, 92)
        Me.Txtg積KXH.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXH.Name = "Txtg積KXH"
        Me.Txtg積KXH.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXH.TabIndex = 28
        '
        'Label707
        '
        Me.Label707.AutoSize = True
        Me.Label707.Location = New System.Drawing.Point(125, 20)
        Me.Label707.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label707.Name = "Label707"
        Me.Label707.Size = New System.Drawing.Size(31, 15)
        Me.Label707.TabIndex = 0
        Me.Label707.Text = "A室"
        '
        'Label706
        '
        Me.Label706.AutoSize = True
        Me.Label706.Location = New System.Drawing.Point(217, 20)
        Me.Label706.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label706.Name = "Label706"
        Me.Label706.Size = New System.Drawing.Size(32, 15)
        Me.Label706.TabIndex = 1
        Me.Label706.Text = "B室"
        '
        'Txtg積KXG
        '
        Me.Txtg積KXG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXG.Location = New System.Drawing.Point(653, 92)
        Me.Txtg積KXG.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXG.Name = "Txtg積KXG"
        Me.Txtg積KXG.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXG.TabIndex = 27
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(12, 47)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(42, 15)
        Me.Label296.TabIndex = 3
        Me.Label296.Text = "H.W.L"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(12, 71)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(40, 15)
        Me.Label297.TabIndex = 4
        Me.Label297.Text = "L.W.L"
        '
        'Txtg積KXF
        '
        Me.Txtg積KXF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXF.Location = New System.Drawing.Point(564, 92)
        Me.Txtg積KXF.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXF.Name = "Txtg積KXF"
        Me.Txtg積KXF.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXF.TabIndex = 26
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(12, 95)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(67, 15)
        Me.Label298.TabIndex = 5
        Me.Label298.Text = "任意潮位"
        '
        'Txtg積KHA
        '
        Me.Txtg積KHA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHA.Location = New System.Drawing.Point(105, 44)
        Me.Txtg積KHA.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHA.Name = "Txtg積KHA"
        Me.Txtg積KHA.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHA.TabIndex = 0
        '
        'Txtg積KXE
        '
        Me.Txtg積KXE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXE.Location = New System.Drawing.Point(472, 92)
        Me.Txtg積KXE.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXE.Name = "Txtg積KXE"
        Me.Txtg積KXE.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXE.TabIndex = 25
        '
        'Txtg積KHB
        '
        Me.Txtg積KHB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHB.Location = New System.Drawing.Point(197, 44)
        Me.Txtg積KHB.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHB.Name = "Txtg積KHB"
        Me.Txtg積KHB.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHB.TabIndex = 1
        '
        'Txtg積KLA
        '
        Me.Txtg積KLA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLA.Location = New System.Drawing.Point(105, 68)
        Me.Txtg積KLA.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLA.Name = "Txtg積KLA"
        Me.Txtg積KLA.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLA.TabIndex = 8
        '
        'Txtg積KXD
        '
        Me.Txtg積KXD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXD.Location = New System.Drawing.Point(380, 92)
        Me.Txtg積KXD.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXD.Name = "Txtg積KXD"
        Me.Txtg積KXD.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXD.TabIndex = 24
        '
        'Txtg積KLB
        '
        Me.Txtg積KLB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLB.Location = New System.Drawing.Point(197, 68)
        Me.Txtg積KLB.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLB.Name = "Txtg積KLB"
        Me.Txtg積KLB.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLB.TabIndex = 9
        '
        'Label703
        '
        Me.Label703.AutoSize = True
        Me.Label703.Location = New System.Drawing.Point(308, 20)
        Me.Label703.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label703.Name = "Label703"
        Me.Label703.Size = New System.Drawing.Size(32, 15)
        Me.Label703.TabIndex = 7
        Me.Label703.Text = "C室"
        '
        'Txtg積KXC
        '
        Me.Txtg積KXC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXC.Location = New System.Drawing.Point(288, 92)
        Me.Txtg積KXC.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXC.Name = "Txtg積KXC"
        Me.Txtg積KXC.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXC.TabIndex = 23
        '
        'Label702
        '
        Me.Label702.AutoSize = True
        Me.Label702.Location = New System.Drawing.Point(400, 20)
        Me.Label702.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label702.Name = "Label702"
        Me.Label702.Size = New System.Drawing.Size(32, 15)
        Me.Label702.TabIndex = 8
        Me.Label702.Text = "D室"
        '
        'Txtg積KHC
        '
        Me.Txtg積KHC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHC.Location = New System.Drawing.Point(288, 44)
        Me.Txtg積KHC.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHC.Name = "Txtg積KHC"
        Me.Txtg積KHC.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHC.TabIndex = 2
        '
        'Txtg積KXB
        '
        Me.Txtg積KXB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXB.Location = New System.Drawing.Point(197, 92)
        Me.Txtg積KXB.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXB.Name = "Txtg積KXB"
        Me.Txtg積KXB.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXB.TabIndex = 22
        '
        'Txtg積KHD
        '
        Me.Txtg積KHD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHD.Location = New System.Drawing.Point(380, 44)
        Me.Txtg積KHD.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHD.Name = "Txtg積KHD"
        Me.Txtg積KHD.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHD.TabIndex = 3
        '
        'Txtg積KLC
        '
        Me.Txtg積KLC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLC.Location = New System.Drawing.Point(288, 68)
        Me.Txtg積KLC.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLC.Name = "Txtg積KLC"
        Me.Txtg積KLC.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLC.TabIndex = 10
        '
        'Txtg積KXA
        '
        Me.Txtg積KXA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KXA.Location = New System.Drawing.Point(105, 92)
        Me.Txtg積KXA.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KXA.Name = "Txtg積KXA"
        Me.Txtg積KXA.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KXA.TabIndex = 21
        '
        'Txtg積KLD
        '
        Me.Txtg積KLD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLD.Location = New System.Drawing.Point(380, 68)
        Me.Txtg積KLD.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLD.Name = "Txtg積KLD"
        Me.Txtg積KLD.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLD.TabIndex = 11
        '
        'Label701
        '
        Me.Label701.AutoSize = True
        Me.Label701.Location = New System.Drawing.Point(492, 20)
        Me.Label701.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label701.Name = "Label701"
        Me.Label701.Size = New System.Drawing.Size(30, 15)
        Me.Label701.TabIndex = 13
        Me.Label701.Text = "E室"
        '
        'Txtg積KLH
        '
        Me.Txtg積KLH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLH.Location = New System.Drawing.Point(745, 68)
        Me.Txtg積KLH.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLH.Name = "Txtg積KLH"
        Me.Txtg積KLH.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLH.TabIndex = 15
        '
        'Txtg積KHE
        '
        Me.Txtg積KHE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHE.Location = New System.Drawing.Point(472, 44)
        Me.Txtg積KHE.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHE.Name = "Txtg積KHE"
        Me.Txtg積KHE.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHE.TabIndex = 4
        '
        'Txtg積KHF
        '
        Me.Txtg積KHF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHF.Location = New System.Drawing.Point(564, 44)
        Me.Txtg積KHF.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHF.Name = "Txtg積KHF"
        Me.Txtg積KHF.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHF.TabIndex = 5
        '
        'Txtg積KLG
        '
        Me.Txtg積KLG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLG.Location = New System.Drawing.Point(653, 68)
        Me.Txtg積KLG.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLG.Name = "Txtg積KLG"
        Me.Txtg積KLG.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLG.TabIndex = 14
        '
        'Txtg積KLE
        '
        Me.Txtg積KLE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLE.Location = New System.Drawing.Point(472, 68)
        Me.Txtg積KLE.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLE.Name = "Txtg積KLE"
        Me.Txtg積KLE.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLE.TabIndex = 12
        '
        'Txtg積KLF
        '
        Me.Txtg積KLF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KLF.Location = New System.Drawing.Point(564, 68)
        Me.Txtg積KLF.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KLF.Name = "Txtg積KLF"
        Me.Txtg積KLF.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KLF.TabIndex = 13
        '
        'Txtg積KHH
        '
        Me.Txtg積KHH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHH.Location = New System.Drawing.Point(745, 44)
        Me.Txtg積KHH.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHH.Name = "Txtg積KHH"
        Me.Txtg積KHH.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHH.TabIndex = 7
        '
        'Label681
        '
        Me.Label681.AutoSize = True
        Me.Label681.Location = New System.Drawing.Point(673, 20)
        Me.Label681.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label681.Name = "Label681"
        Me.Label681.Size = New System.Drawing.Size(32, 15)
        Me.Label681.TabIndex = 19
        Me.Label681.Text = "G室"
        '
        'Label680
        '
        Me.Label680.AutoSize = True
        Me.Label680.Location = New System.Drawing.Point(765, 20)
        Me.Label680.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label680.Name = "Label680"
        Me.Label680.Size = New System.Drawing.Size(32, 15)
        Me.Label680.TabIndex = 20
        Me.Label680.Text = "H室"
        '
        'Txtg積KHG
        '
        Me.Txtg積KHG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtg積KHG.Location = New System.Drawing.Point(653, 44)
        Me.Txtg積KHG.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtg積KHG.Name = "Txtg積KHG"
        Me.Txtg積KHG.Size = New System.Drawing.Size(77, 22)
        Me.Txtg積KHG.TabIndex = 6
        '
        'TabPage上載荷重
        '
        Me.TabPage上載荷重.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage上載荷重.Controls.Add(Me.GroupBox上載Jo引波Sw)
        Me.TabPage上載荷重.Controls.Add(Me.GroupBox上載フーチング)
        Me.TabPage上載荷重.Controls.Add(Me.GroupBox上載底版)
        Me.TabPage上載荷重.Controls.Add(Me.GroupBox80)
        Me.TabPage上載荷重.Location = New System.Drawing.Point(4, 25)
        Me.TabPage上載荷重.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage上載荷重.Name = "TabPage上載荷重"
        Me.TabPage上載荷重.Size = New System.Drawing.Size(231, 52)
        Me.TabPage上載荷重.TabIndex = 6
        Me.TabPage上載荷重.Text = "上載荷重"
        '
        'GroupBox上載Jo引波Sw
        '
        Me.GroupBox上載Jo引波Sw.Controls.Add(Me.Label745)
        Me.GroupBox上載Jo引波Sw.Controls.Add(Me.RadioJo引波Sw1)
        Me.GroupBox上載Jo引波Sw.Controls.Add(Me.RadioJo引波Sw0)
        Me.GroupBox上載Jo引波Sw.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox上載Jo引波Sw.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox上載Jo引波Sw.Name = "GroupBox上載Jo引波Sw"
        Me.GroupBox上載Jo引波Sw.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox上載Jo引波Sw.Size = New System.Drawing.Size(445, 100)
        Me.GroupBox上載Jo引波Sw.TabIndex = 0
        Me.GroupBox上載Jo引波Sw.TabStop = False
        Me.GroupBox上載Jo引波Sw.Text = "引波時の上載荷重"
        '
        'Label745
        '
        Me.Label745.AutoSize = True
        Me.Label745.ForeColor = System.Drawing.Color.Blue
        Me.Label745.Location = New System.Drawing.Point(12, 72)
        Me.Label745.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label745.Name = "Label745"
        Me.Label745.Size = New System.Drawing.Size(383, 15)
        Me.Label745.TabIndex = 7
        Me.Label745.Text = "※係船岸拡張(「検討パターンを拡張」にチェック)のみの項目です"
        '
        'RadioJo引波Sw1
        '
        Me.RadioJo引波Sw1.AutoSize = True
        Me.RadioJo引波Sw1.Location = New System.Drawing.Point(12, 48)
        Me.RadioJo引波Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioJo引波Sw1.Name = "RadioJo引波Sw1"
        Me.RadioJo引波Sw1.Size = New System.Drawing.Size(193, 19)
        Me.RadioJo引波Sw1.TabIndex = 1
        Me.RadioJo引波Sw1.TabStop = True
        Me.RadioJo引波Sw1.Text = "地震時(異常時)の値を使用"
        Me.RadioJo引波Sw1.UseVisualStyleBackColor = True
        '
        'RadioJo引波Sw0
        '
        Me.RadioJo引波Sw0.AutoSize = True
        Me.RadioJo引波Sw0.Location = New System.Drawing.Point(12, 24)
        Me.RadioJo引波Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioJo引波Sw0.Name = "RadioJo引波Sw0"
        Me.RadioJo引波Sw0.Size = New System.Drawing.Size(123, 19)
        Me.RadioJo引波Sw0.TabIndex = 0
        Me.RadioJo引波Sw0.TabStop = True
        Me.RadioJo引波Sw0.Text = "常時の値を使用"
        Me.RadioJo引波Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox上載フーチング
        '
        Me.GroupBox上載フーチング.Controls.Add(Me.Label311)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label328)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label734)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label738)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label740)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label741)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label742)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiH3)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiH2)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoX3)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoX2)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiH1)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiH0)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoX1)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoX0)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label739)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiX3)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiX2)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiL3)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiL2)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiX1)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiX0)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiL1)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJiL0)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoL3)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoL2)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoH3)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoH2)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label326)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label327)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoL1)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoL0)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoH1)
        Me.GroupBox上載フーチング.Controls.Add(Me.TxtFKajyuJoH0)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label329)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label330)
        Me.GroupBox上載フーチング.Controls.Add(Me.Label331)
        Me.GroupBox上載フーチング.Location = New System.Drawing.Point(12, 355)
        Me.GroupBox上載フーチング.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox上載フーチング.Name = "GroupBox上載フーチング"
        Me.GroupBox上載フーチング.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox上載フーチング.Size = New System.Drawing.Size(568, 216)
        Me.GroupBox上載フーチング.TabIndex = 3
        Me.GroupBox上載フーチング.TabStop = False
        Me.GroupBox上載フーチング.Text = "フーチング検討時"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.ForeColor = System.Drawing.Color.Blue
        Me.Label311.Location = New System.Drawing.Point(12, 191)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(491, 15)
        Me.Label311.TabIndex = 69
        Me.Label311.Text = "※係船岸通常(「検討パターンを拡張」が未チェック)の場合はLWLの値を使用します"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(81, 165)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(67, 15)
        Me.Label328.TabIndex = 68
        Me.Label328.Text = "任意潮位"
        '
        'Label734
        '
        Me.Label734.AutoSize = True
        Me.Label734.Location = New System.Drawing.Point(80, 141)
        Me.Label734.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label734.Name = "Label734"
        Me.Label734.Size = New System.Drawing.Size(40, 15)
        Me.Label734.TabIndex = 67
        Me.Label734.Text = "L.W.L"
        '
        'Label738
        '
        Me.Label738.AutoSize = True
        Me.Label738.Location = New System.Drawing.Point(80, 117)
        Me.Label738.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label738.Name = "Label738"
        Me.Label738.Size = New System.Drawing.Size(42, 15)
        Me.Label738.TabIndex = 66
        Me.Label738.Text = "H.W.L"
        '
        'Label740
        '
        Me.Label740.AutoSize = True
        Me.Label740.Location = New System.Drawing.Point(80, 87)
        Me.Label740.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label740.Name = "Label740"
        Me.Label740.Size = New System.Drawing.Size(67, 15)
        Me.Label740.TabIndex = 65
        Me.Label740.Text = "任意潮位"
        '
        'Label741
        '
        Me.Label741.AutoSize = True
        Me.Label741.Location = New System.Drawing.Point(80, 63)
        Me.Label741.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label741.Name = "Label741"
        Me.Label741.Size = New System.Drawing.Size(40, 15)
        Me.Label741.TabIndex = 64
        Me.Label741.Text = "L.W.L"
        '
        'Label742
        '
        Me.Label742.AutoSize = True
        Me.Label742.Location = New System.Drawing.Point(80, 39)
        Me.Label742.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label742.Name = "Label742"
        Me.Label742.Size = New System.Drawing.Size(42, 15)
        Me.Label742.TabIndex = 63
        Me.Label742.Text = "H.W.L"
        '
        'TxtFKajyuJiH3
        '
        Me.TxtFKajyuJiH3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiH3.Location = New System.Drawing.Point(452, 114)
        Me.TxtFKajyuJiH3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiH3.Name = "TxtFKajyuJiH3"
        Me.TxtFKajyuJiH3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiH3.TabIndex = 15
        '
        'TxtFKajyuJiH2
        '
        Me.TxtFKajyuJiH2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiH2.Location = New System.Drawing.Point(361, 114)
        Me.TxtFKajyuJiH2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiH2.Name = "TxtFKajyuJiH2"
        Me.TxtFKajyuJiH2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiH2.TabIndex = 14
        '
        'TxtFKajyuJoX3
        '
        Me.TxtFKajyuJoX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoX3.Location = New System.Drawing.Point(452, 84)
        Me.TxtFKajyuJoX3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoX3.Name = "TxtFKajyuJoX3"
        Me.TxtFKajyuJoX3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoX3.TabIndex = 11
        '
        'TxtFKajyuJoX2
        '
        Me.TxtFKajyuJoX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoX2.Location = New System.Drawing.Point(361, 84)
        Me.TxtFKajyuJoX2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoX2.Name = "TxtFKajyuJoX2"
        Me.TxtFKajyuJoX2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoX2.TabIndex = 10
        '
        'TxtFKajyuJiH1
        '
        Me.TxtFKajyuJiH1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiH1.Location = New System.Drawing.Point(270, 114)
        Me.TxtFKajyuJiH1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiH1.Name = "TxtFKajyuJiH1"
        Me.TxtFKajyuJiH1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiH1.TabIndex = 13
        '
        'TxtFKajyuJiH0
        '
        Me.TxtFKajyuJiH0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiH0.Location = New System.Drawing.Point(179, 114)
        Me.TxtFKajyuJiH0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiH0.Name = "TxtFKajyuJiH0"
        Me.TxtFKajyuJiH0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiH0.TabIndex = 12
        '
        'TxtFKajyuJoX1
        '
        Me.TxtFKajyuJoX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoX1.Location = New System.Drawing.Point(270, 84)
        Me.TxtFKajyuJoX1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoX1.Name = "TxtFKajyuJoX1"
        Me.TxtFKajyuJoX1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoX1.TabIndex = 9
        '
        'TxtFKajyuJoX0
        '
        Me.TxtFKajyuJoX0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoX0.Location = New System.Drawing.Point(179, 84)
        Me.TxtFKajyuJoX0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoX0.Name = "TxtFKajyuJoX0"
        Me.TxtFKajyuJoX0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoX0.TabIndex = 8
        '
        'Label739
        '
        Me.Label739.AutoSize = True
        Me.Label739.Location = New System.Drawing.Point(12, 118)
        Me.Label739.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label739.Name = "Label739"
        Me.Label739.Size = New System.Drawing.Size(52, 15)
        Me.Label739.TabIndex = 24
        Me.Label739.Text = "地震時"
        '
        'TxtFKajyuJiX3
        '
        Me.TxtFKajyuJiX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiX3.Location = New System.Drawing.Point(452, 162)
        Me.TxtFKajyuJiX3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiX3.Name = "TxtFKajyuJiX3"
        Me.TxtFKajyuJiX3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiX3.TabIndex = 23
        '
        'TxtFKajyuJiX2
        '
        Me.TxtFKajyuJiX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiX2.Location = New System.Drawing.Point(361, 162)
        Me.TxtFKajyuJiX2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiX2.Name = "TxtFKajyuJiX2"
        Me.TxtFKajyuJiX2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiX2.TabIndex = 22
        '
        'TxtFKajyuJiL3
        '
        Me.TxtFKajyuJiL3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiL3.Location = New System.Drawing.Point(452, 138)
        Me.TxtFKajyuJiL3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiL3.Name = "TxtFKajyuJiL3"
        Me.TxtFKajyuJiL3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiL3.TabIndex = 19
        '
        'TxtFKajyuJiL2
        '
        Me.TxtFKajyuJiL2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiL2.Location = New System.Drawing.Point(361, 138)
        Me.TxtFKajyuJiL2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiL2.Name = "TxtFKajyuJiL2"
        Me.TxtFKajyuJiL2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiL2.TabIndex = 18
        '
        'TxtFKajyuJiX1
        '
        Me.TxtFKajyuJiX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiX1.Location = New System.Drawing.Point(270, 162)
        Me.TxtFKajyuJiX1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiX1.Name = "TxtFKajyuJiX1"
        Me.TxtFKajyuJiX1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiX1.TabIndex = 21
        '
        'TxtFKajyuJiX0
        '
        Me.TxtFKajyuJiX0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiX0.Location = New System.Drawing.Point(179, 162)
        Me.TxtFKajyuJiX0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiX0.Name = "TxtFKajyuJiX0"
        Me.TxtFKajyuJiX0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiX0.TabIndex = 20
        '
        'TxtFKajyuJiL1
        '
        Me.TxtFKajyuJiL1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiL1.Location = New System.Drawing.Point(270, 138)
        Me.TxtFKajyuJiL1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiL1.Name = "TxtFKajyuJiL1"
        Me.TxtFKajyuJiL1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiL1.TabIndex = 17
        '
        'TxtFKajyuJiL0
        '
        Me.TxtFKajyuJiL0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJiL0.Location = New System.Drawing.Point(179, 138)
        Me.TxtFKajyuJiL0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJiL0.Name = "TxtFKajyuJiL0"
        Me.TxtFKajyuJiL0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJiL0.TabIndex = 16
        '
        'TxtFKajyuJoL3
        '
        Me.TxtFKajyuJoL3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoL3.Location = New System.Drawing.Point(452, 60)
        Me.TxtFKajyuJoL3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoL3.Name = "TxtFKajyuJoL3"
        Me.TxtFKajyuJoL3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoL3.TabIndex = 7
        '
        'TxtFKajyuJoL2
        '
        Me.TxtFKajyuJoL2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoL2.Location = New System.Drawing.Point(361, 60)
        Me.TxtFKajyuJoL2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoL2.Name = "TxtFKajyuJoL2"
        Me.TxtFKajyuJoL2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoL2.TabIndex = 6
        '
        'TxtFKajyuJoH3
        '
        Me.TxtFKajyuJoH3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoH3.Location = New System.Drawing.Point(452, 36)
        Me.TxtFKajyuJoH3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoH3.Name = "TxtFKajyuJoH3"
        Me.TxtFKajyuJoH3.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoH3.TabIndex = 3
        '
        'TxtFKajyuJoH2
        '
        Me.TxtFKajyuJoH2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoH2.Location = New System.Drawing.Point(361, 36)
        Me.TxtFKajyuJoH2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoH2.Name = "TxtFKajyuJoH2"
        Me.TxtFKajyuJoH2.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoH2.TabIndex = 2
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(456, 14)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(67, 15)
        Me.Label326.TabIndex = 8
        Me.Label326.Text = "陸側先端"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(364, 14)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(67, 15)
        Me.Label327.TabIndex = 7
        Me.Label327.Text = "陸側付根"
        '
        'TxtFKajyuJoL1
        '
        Me.TxtFKajyuJoL1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoL1.Location = New System.Drawing.Point(270, 60)
        Me.TxtFKajyuJoL1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoL1.Name = "TxtFKajyuJoL1"
        Me.TxtFKajyuJoL1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoL1.TabIndex = 5
        '
        'TxtFKajyuJoL0
        '
        Me.TxtFKajyuJoL0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoL0.Location = New System.Drawing.Point(179, 60)
        Me.TxtFKajyuJoL0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoL0.Name = "TxtFKajyuJoL0"
        Me.TxtFKajyuJoL0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoL0.TabIndex = 4
        '
        'TxtFKajyuJoH1
        '
        Me.TxtFKajyuJoH1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoH1.Location = New System.Drawing.Point(270, 36)
        Me.TxtFKajyuJoH1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoH1.Name = "TxtFKajyuJoH1"
        Me.TxtFKajyuJoH1.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoH1.TabIndex = 1
        '
        'TxtFKajyuJoH0
        '
        Me.TxtFKajyuJoH0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtFKajyuJoH0.Location = New System.Drawing.Point(179, 36)
        Me.TxtFKajyuJoH0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFKajyuJoH0.Name = "TxtFKajyuJoH0"
        Me.TxtFKajyuJoH0.Size = New System.Drawing.Size(77, 22)
        Me.TxtFKajyuJoH0.TabIndex = 0
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(12, 39)
        Me.Label329.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(37, 15)
        Me.Label329.TabIndex = 2
        Me.Label329.Text = "常時"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(273, 14)
        Me.Label330.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(67, 15)
        Me.Label330.TabIndex = 1
        Me.Label330.Text = "海側付根"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(181, 14)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(67, 15)
    End Sub
End Class
