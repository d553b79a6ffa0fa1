Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Label783
        '
        Me.Label783.Name = "Label783"
        Me.Label783.Size = New System.Drawing.Size(30, 15)
        Me.Label783.TabIndex = 0
        Me.Label783.Text = "4室"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label784)
        Me.Panel51.Location = New System.Drawing.Point(395, 25)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(79, 24)
        Me.Panel51.TabIndex = 26
        '
        'Label784
        '
        Me.Label784.AutoSize = True
        Me.Label784.Location = New System.Drawing.Point(20, 4)
        Me.Label784.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label784.Name = "Label784"
        Me.Label784.Size = New System.Drawing.Size(30, 15)
        Me.Label784.TabIndex = 0
        Me.Label784.Text = "3室"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label785)
        Me.Panel52.Location = New System.Drawing.Point(317, 25)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(79, 24)
        Me.Panel52.TabIndex = 25
        '
        'Label785
        '
        Me.Label785.AutoSize = True
        Me.Label785.Location = New System.Drawing.Point(20, 4)
        Me.Label785.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label785.Name = "Label785"
        Me.Label785.Size = New System.Drawing.Size(30, 15)
        Me.Label785.TabIndex = 0
        Me.Label785.Text = "2室"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label786)
        Me.Panel53.Location = New System.Drawing.Point(239, 25)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(79, 24)
        Me.Panel53.TabIndex = 24
        '
        'Label786
        '
        Me.Label786.AutoSize = True
        Me.Label786.Location = New System.Drawing.Point(20, 4)
        Me.Label786.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label786.Name = "Label786"
        Me.Label786.Size = New System.Drawing.Size(30, 15)
        Me.Label786.TabIndex = 0
        Me.Label786.Text = "1室"
        '
        'Label789
        '
        Me.Label789.AutoSize = True
        Me.Label789.ForeColor = System.Drawing.Color.Blue
        Me.Label789.Location = New System.Drawing.Point(27, 511)
        Me.Label789.Name = "Label789"
        Me.Label789.Size = New System.Drawing.Size(263, 15)
        Me.Label789.TabIndex = 36
        Me.Label789.Text = "※作用力の符号：下向きが－、上向きが＋"
        '
        'Label754
        '
        Me.Label754.AutoSize = True
        Me.Label754.Location = New System.Drawing.Point(20, 20)
        Me.Label754.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label754.Name = "Label754"
        Me.Label754.Size = New System.Drawing.Size(82, 15)
        Me.Label754.TabIndex = 36
        Me.Label754.Text = "他外力名称"
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Panel54)
        Me.GroupBox71.Controls.Add(Me.Panel55)
        Me.GroupBox71.Controls.Add(Me.Panel58)
        Me.GroupBox71.Controls.Add(Me.Panel65)
        Me.GroupBox71.Controls.Add(Me.Panel31)
        Me.GroupBox71.Controls.Add(Me.Panel66)
        Me.GroupBox71.Controls.Add(Me.Panel35)
        Me.GroupBox71.Controls.Add(Me.AeC_GRID他外力法直フ)
        Me.GroupBox71.Controls.Add(Me.Panel32)
        Me.GroupBox71.Controls.Add(Me.Panel27)
        Me.GroupBox71.Controls.Add(Me.Panel28)
        Me.GroupBox71.Controls.Add(Me.Panel29)
        Me.GroupBox71.Controls.Add(Me.Panel30)
        Me.GroupBox71.Controls.Add(Me.Panel26)
        Me.GroupBox71.Controls.Add(Me.Panel25)
        Me.GroupBox71.Controls.Add(Me.Panel7)
        Me.GroupBox71.Controls.Add(Me.Panel他外力室名)
        Me.GroupBox71.Controls.Add(Me.AeC_GRID他外力法直底)
        Me.GroupBox71.Location = New System.Drawing.Point(23, 163)
        Me.GroupBox71.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox71.Size = New System.Drawing.Size(886, 202)
        Me.GroupBox71.TabIndex = 2
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "法直方向"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label787)
        Me.Panel54.Location = New System.Drawing.Point(18, 135)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(222, 24)
        Me.Panel54.TabIndex = 31
        '
        'Label787
        '
        Me.Label787.AutoSize = True
        Me.Label787.Location = New System.Drawing.Point(7, 4)
        Me.Label787.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label787.Name = "Label787"
        Me.Label787.Size = New System.Drawing.Size(151, 15)
        Me.Label787.TabIndex = 0
        Me.Label787.Text = "作用力港外側(kN/m2)"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label790)
        Me.Panel55.Location = New System.Drawing.Point(18, 112)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(222, 24)
        Me.Panel55.TabIndex = 35
        '
        'Label790
        '
        Me.Label790.AutoSize = True
        Me.Label790.Location = New System.Drawing.Point(37, 4)
        Me.Label790.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label790.Name = "Label790"
        Me.Label790.Size = New System.Drawing.Size(64, 15)
        Me.Label790.TabIndex = 0
        Me.Label790.Text = "フーチング"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label793)
        Me.Panel58.Location = New System.Drawing.Point(18, 158)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(222, 24)
        Me.Panel58.TabIndex = 32
        '
        'Label793
        '
        Me.Label793.AutoSize = True
        Me.Label793.Location = New System.Drawing.Point(7, 4)
        Me.Label793.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label793.Name = "Label793"
        Me.Label793.Size = New System.Drawing.Size(151, 15)
        Me.Label793.TabIndex = 0
        Me.Label793.Text = "作用力港内側(kN/m2)"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label800)
        Me.Panel65.Location = New System.Drawing.Point(317, 112)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(79, 24)
        Me.Panel65.TabIndex = 25
        '
        'Label800
        '
        Me.Label800.AutoSize = True
        Me.Label800.Location = New System.Drawing.Point(20, 4)
        Me.Label800.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label800.Name = "Label800"
        Me.Label800.Size = New System.Drawing.Size(37, 15)
        Me.Label800.TabIndex = 0
        Me.Label800.Text = "陸側"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label760)
        Me.Panel31.Location = New System.Drawing.Point(18, 51)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(222, 24)
        Me.Panel31.TabIndex = 31
        '
        'Label760
        '
        Me.Label760.AutoSize = True
        Me.Label760.Location = New System.Drawing.Point(7, 4)
        Me.Label760.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label760.Name = "Label760"
        Me.Label760.Size = New System.Drawing.Size(151, 15)
        Me.Label760.TabIndex = 0
        Me.Label760.Text = "作用力港外側(kN/m2)"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label801)
        Me.Panel66.Location = New System.Drawing.Point(239, 112)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(79, 24)
        Me.Panel66.TabIndex = 24
        '
        'Label801
        '
        Me.Label801.AutoSize = True
        Me.Label801.Location = New System.Drawing.Point(20, 4)
        Me.Label801.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label801.Name = "Label801"
        Me.Label801.Size = New System.Drawing.Size(37, 15)
        Me.Label801.TabIndex = 0
        Me.Label801.Text = "海側"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label781)
        Me.Panel35.Location = New System.Drawing.Point(18, 28)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(222, 24)
        Me.Panel35.TabIndex = 35
        '
        'Label781
        '
        Me.Label781.AutoSize = True
        Me.Label781.Location = New System.Drawing.Point(37, 4)
        Me.Label781.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label781.Name = "Label781"
        Me.Label781.Size = New System.Drawing.Size(37, 15)
        Me.Label781.TabIndex = 0
        Me.Label781.Text = "底版"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label753)
        Me.Panel32.Location = New System.Drawing.Point(18, 74)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(222, 24)
        Me.Panel32.TabIndex = 32
        '
        'Label753
        '
        Me.Label753.AutoSize = True
        Me.Label753.Location = New System.Drawing.Point(7, 4)
        Me.Label753.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label753.Name = "Label753"
        Me.Label753.Size = New System.Drawing.Size(151, 15)
        Me.Label753.TabIndex = 0
        Me.Label753.Text = "作用力港内側(kN/m2)"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label756)
        Me.Panel27.Location = New System.Drawing.Point(785, 28)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(79, 24)
        Me.Panel27.TabIndex = 29
        '
        'Label756
        '
        Me.Label756.AutoSize = True
        Me.Label756.Location = New System.Drawing.Point(20, 4)
        Me.Label756.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label756.Name = "Label756"
        Me.Label756.Size = New System.Drawing.Size(32, 15)
        Me.Label756.TabIndex = 0
        Me.Label756.Text = "H室"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label757)
        Me.Panel28.Location = New System.Drawing.Point(707, 28)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(79, 24)
        Me.Panel28.TabIndex = 30
        '
        'Label757
        '
        Me.Label757.AutoSize = True
        Me.Label757.Location = New System.Drawing.Point(20, 4)
        Me.Label757.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label757.Name = "Label757"
        Me.Label757.Size = New System.Drawing.Size(32, 15)
        Me.Label757.TabIndex = 0
        Me.Label757.Text = "G室"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label758)
        Me.Panel29.Location = New System.Drawing.Point(629, 28)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(79, 24)
        Me.Panel29.TabIndex = 28
        '
        'Label758
        '
        Me.Label758.AutoSize = True
        Me.Label758.Location = New System.Drawing.Point(20, 4)
        Me.Label758.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label758.Name = "Label758"
        Me.Label758.Size = New System.Drawing.Size(30, 15)
        Me.Label758.TabIndex = 0
        Me.Label758.Text = "F室"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label759)
        Me.Panel30.Location = New System.Drawing.Point(551, 28)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(79, 24)
        Me.Panel30.TabIndex = 27
        '
        'Label759
        '
        Me.Label759.AutoSize = True
        Me.Label759.Location = New System.Drawing.Point(20, 4)
        Me.Label759.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label759.Name = "Label759"
        Me.Label759.Size = New System.Drawing.Size(30, 15)
        Me.Label759.TabIndex = 0
        Me.Label759.Text = "E室"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label752)
        Me.Panel26.Location = New System.Drawing.Point(473, 28)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(79, 24)
        Me.Panel26.TabIndex = 26
        '
        'Label752
        '
        Me.Label752.AutoSize = True
        Me.Label752.Location = New System.Drawing.Point(20, 4)
        Me.Label752.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label752.Name = "Label752"
        Me.Label752.Size = New System.Drawing.Size(32, 15)
        Me.Label752.TabIndex = 0
        Me.Label752.Text = "D室"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label750)
        Me.Panel25.Location = New System.Drawing.Point(395, 28)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(79, 24)
        Me.Panel25.TabIndex = 26
        '
        'Label750
        '
        Me.Label750.AutoSize = True
        Me.Label750.Location = New System.Drawing.Point(20, 4)
        Me.Label750.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label750.Name = "Label750"
        Me.Label750.Size = New System.Drawing.Size(32, 15)
        Me.Label750.TabIndex = 0
        Me.Label750.Text = "C室"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label779)
        Me.Panel7.Location = New System.Drawing.Point(317, 28)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(79, 24)
        Me.Panel7.TabIndex = 25
        '
        'Label779
        '
        Me.Label779.AutoSize = True
        Me.Label779.Location = New System.Drawing.Point(20, 4)
        Me.Label779.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label779.Name = "Label779"
        Me.Label779.Size = New System.Drawing.Size(32, 15)
        Me.Label779.TabIndex = 0
        Me.Label779.Text = "B室"
        '
        'Panel他外力室名
        '
        Me.Panel他外力室名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel他外力室名.Controls.Add(Me.Label751)
        Me.Panel他外力室名.Location = New System.Drawing.Point(239, 28)
        Me.Panel他外力室名.Name = "Panel他外力室名"
        Me.Panel他外力室名.Size = New System.Drawing.Size(79, 24)
        Me.Panel他外力室名.TabIndex = 24
        '
        'Label751
        '
        Me.Label751.AutoSize = True
        Me.Label751.Location = New System.Drawing.Point(20, 4)
        Me.Label751.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label751.Name = "Label751"
        Me.Label751.Size = New System.Drawing.Size(31, 15)
        Me.Label751.TabIndex = 0
        Me.Label751.Text = "A室"
        '
        'Txt他外力Name
        '
        Me.Txt他外力Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt他外力Name.Location = New System.Drawing.Point(110, 17)
        Me.Txt他外力Name.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt他外力Name.Name = "Txt他外力Name"
        Me.Txt他外力Name.Size = New System.Drawing.Size(99, 22)
        Me.Txt他外力Name.TabIndex = 0
        Me.Txt他外力Name.Text = "他外力名称"
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.Label12)
        Me.GroupBox111.Controls.Add(Me.TxtGH_SlitHikiDL_Nai6)
        Me.GroupBox111.Controls.Add(Me.TxtGH_SlitHikiDL_Gai6)
        Me.GroupBox111.Controls.Add(Me.Label13)
        Me.GroupBox111.Controls.Add(Me.TxtGH_SlitHikiDL_Gai5)
        Me.GroupBox111.Controls.Add(Me.TxtGH_SlitHikiDL_Gai4)
        Me.GroupBox111.Controls.Add(Me.TxtGH_SlitHikiDL_Nai5)
        Me.GroupBox111.Controls.Add(Me.Label562)
        Me.GroupBox111.Controls.Add(Me.Label564)
        Me.GroupBox111.Controls.Add(Me.Label565)
        Me.GroupBox111.Controls.Add(Me.TxtGH_SlitHikiDL_Nai4)
        Me.GroupBox111.Location = New System.Drawing.Point(398, 53)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Size = New System.Drawing.Size(174, 106)
        Me.GroupBox111.TabIndex = 269
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "使用潮位(m)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "任意潮位"
        '
        'TxtGH_SlitHikiDL_Nai6
        '
        Me.TxtGH_SlitHikiDL_Nai6.Location = New System.Drawing.Point(65, 80)
        Me.TxtGH_SlitHikiDL_Nai6.Name = "TxtGH_SlitHikiDL_Nai6"
        Me.TxtGH_SlitHikiDL_Nai6.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Nai6.TabIndex = 29
        '
        'TxtGH_SlitHikiDL_Gai6
        '
        Me.TxtGH_SlitHikiDL_Gai6.Location = New System.Drawing.Point(120, 80)
        Me.TxtGH_SlitHikiDL_Gai6.Name = "TxtGH_SlitHikiDL_Gai6"
        Me.TxtGH_SlitHikiDL_Gai6.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Gai6.TabIndex = 29
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 12)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "L.W.L"
        '
        'TxtGH_SlitHikiDL_Gai5
        '
        Me.TxtGH_SlitHikiDL_Gai5.Location = New System.Drawing.Point(120, 57)
        Me.TxtGH_SlitHikiDL_Gai5.Name = "TxtGH_SlitHikiDL_Gai5"
        Me.TxtGH_SlitHikiDL_Gai5.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Gai5.TabIndex = 13
        '
        'TxtGH_SlitHikiDL_Gai4
        '
        Me.TxtGH_SlitHikiDL_Gai4.Location = New System.Drawing.Point(120, 35)
        Me.TxtGH_SlitHikiDL_Gai4.Name = "TxtGH_SlitHikiDL_Gai4"
        Me.TxtGH_SlitHikiDL_Gai4.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Gai4.TabIndex = 10
        '
        'TxtGH_SlitHikiDL_Nai5
        '
        Me.TxtGH_SlitHikiDL_Nai5.Location = New System.Drawing.Point(65, 57)
        Me.TxtGH_SlitHikiDL_Nai5.Name = "TxtGH_SlitHikiDL_Nai5"
        Me.TxtGH_SlitHikiDL_Nai5.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Nai5.TabIndex = 13
        '
        'Label562
        '
        Me.Label562.AutoSize = True
        Me.Label562.Location = New System.Drawing.Point(127, 20)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(29, 12)
        Me.Label562.TabIndex = 6
        Me.Label562.Text = "前面"
        '
        'Label564
        '
        Me.Label564.AutoSize = True
        Me.Label564.Location = New System.Drawing.Point(65, 20)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(53, 12)
        Me.Label564.TabIndex = 5
        Me.Label564.Text = "遊水部内"
        '
        'Label565
        '
        Me.Label565.AutoSize = True
        Me.Label565.Location = New System.Drawing.Point(6, 38)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(32, 12)
        Me.Label565.TabIndex = 0
        Me.Label565.Text = "H.W.L"
        '
        'TxtGH_SlitHikiDL_Nai4
        '
        Me.TxtGH_SlitHikiDL_Nai4.Location = New System.Drawing.Point(65, 35)
        Me.TxtGH_SlitHikiDL_Nai4.Name = "TxtGH_SlitHikiDL_Nai4"
        Me.TxtGH_SlitHikiDL_Nai4.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Nai4.TabIndex = 10
        '
        'GroupBox110
        '
        Me.GroupBox110.Controls.Add(Me.Label563)
        Me.GroupBox110.Controls.Add(Me.TxtGH_SlitHikiDL_Nai2)
        Me.GroupBox110.Controls.Add(Me.TxtGH_SlitHikiDL_Gai2)
        Me.GroupBox110.Controls.Add(Me.Label566)
        Me.GroupBox110.Controls.Add(Me.TxtGH_SlitHikiDL_Nai1)
        Me.GroupBox110.Controls.Add(Me.TxtGH_SlitHikiDL_Nai0)
        Me.GroupBox110.Controls.Add(Me.TxtGH_SlitHikiDL_Gai1)
        Me.GroupBox110.Controls.Add(Me.Label570)
        Me.GroupBox110.Controls.Add(Me.Label571)
        Me.GroupBox110.Controls.Add(Me.TxtGH_SlitHikiDL_Gai0)
        Me.GroupBox110.Controls.Add(Me.Label572)
        Me.GroupBox110.Location = New System.Drawing.Point(208, 53)
        Me.GroupBox110.Name = "GroupBox110"
        Me.GroupBox110.Size = New System.Drawing.Size(174, 106)
        Me.GroupBox110.TabIndex = 268
        Me.GroupBox110.TabStop = False
        Me.GroupBox110.Text = "終局潮位(m)"
        '
        'Label563
        '
        Me.Label563.AutoSize = True
        Me.Label563.Location = New System.Drawing.Point(6, 83)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(53, 12)
        Me.Label563.TabIndex = 36
        Me.Label563.Text = "任意潮位"
        '
        'TxtGH_SlitHikiDL_Nai2
        '
        Me.TxtGH_SlitHikiDL_Nai2.Location = New System.Drawing.Point(67, 80)
        Me.TxtGH_SlitHikiDL_Nai2.Name = "TxtGH_SlitHikiDL_Nai2"
        Me.TxtGH_SlitHikiDL_Nai2.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Nai2.TabIndex = 28
        '
        'TxtGH_SlitHikiDL_Gai2
        '
        Me.TxtGH_SlitHikiDL_Gai2.Location = New System.Drawing.Point(119, 80)
        Me.TxtGH_SlitHikiDL_Gai2.Name = "TxtGH_SlitHikiDL_Gai2"
        Me.TxtGH_SlitHikiDL_Gai2.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Gai2.TabIndex = 28
        '
        'Label566
        '
        Me.Label566.AutoSize = True
        Me.Label566.Location = New System.Drawing.Point(6, 60)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(30, 12)
        Me.Label566.TabIndex = 27
        Me.Label566.Text = "L.W.L"
        '
        'TxtGH_SlitHikiDL_Nai1
        '
        Me.TxtGH_SlitHikiDL_Nai1.Location = New System.Drawing.Point(67, 57)
        Me.TxtGH_SlitHikiDL_Nai1.Name = "TxtGH_SlitHikiDL_Nai1"
        Me.TxtGH_SlitHikiDL_Nai1.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Nai1.TabIndex = 11
        '
        'TxtGH_SlitHikiDL_Nai0
        '
        Me.TxtGH_SlitHikiDL_Nai0.Location = New System.Drawing.Point(67, 35)
        Me.TxtGH_SlitHikiDL_Nai0.Name = "TxtGH_SlitHikiDL_Nai0"
        Me.TxtGH_SlitHikiDL_Nai0.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Nai0.TabIndex = 9
        '
        'TxtGH_SlitHikiDL_Gai1
        '
        Me.TxtGH_SlitHikiDL_Gai1.Location = New System.Drawing.Point(119, 57)
        Me.TxtGH_SlitHikiDL_Gai1.Name = "TxtGH_SlitHikiDL_Gai1"
        Me.TxtGH_SlitHikiDL_Gai1.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Gai1.TabIndex = 11
        '
        'Label570
        '
        Me.Label570.AutoSize = True
        Me.Label570.Location = New System.Drawing.Point(127, 20)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(29, 12)
        Me.Label570.TabIndex = 6
        Me.Label570.Text = "前面"
        '
        'Label571
        '
        Me.Label571.AutoSize = True
        Me.Label571.Location = New System.Drawing.Point(65, 20)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(53, 12)
        Me.Label571.TabIndex = 5
        Me.Label571.Text = "遊水部内"
        '
        'TxtGH_SlitHikiDL_Gai0
        '
        Me.TxtGH_SlitHikiDL_Gai0.Location = New System.Drawing.Point(119, 35)
        Me.TxtGH_SlitHikiDL_Gai0.Name = "TxtGH_SlitHikiDL_Gai0"
        Me.TxtGH_SlitHikiDL_Gai0.Size = New System.Drawing.Size(49, 19)
        Me.TxtGH_SlitHikiDL_Gai0.TabIndex = 9
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(6, 38)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(32, 12)
        Me.Label572.TabIndex = 0
        Me.Label572.Text = "H.W.L"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label219)
        Me.Panel12.Location = New System.Drawing.Point(18, 157)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(41, 42)
        Me.Panel12.TabIndex = 265
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(2, 3)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(19, 12)
        Me.Label219.TabIndex = 12
        Me.Label219.Text = "No"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label215)
        Me.Panel9.Controls.Add(Me.Label216)
        Me.Panel9.Location = New System.Drawing.Point(106, 157)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(50, 42)
        Me.Panel9.TabIndex = 264
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(4, 3)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(41, 12)
        Me.Label216.TabIndex = 12
        Me.Label216.Text = "作用力"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label217)
        Me.Panel11.Controls.Add(Me.Label218)
        Me.Panel11.Location = New System.Drawing.Point(57, 157)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(50, 42)
        Me.Panel11.TabIndex = 263
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(14, 22)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(22, 12)
        Me.Label217.TabIndex = 13
        Me.Label217.Text = "(m)"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(9, 3)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(29, 12)
        Me.Label218.TabIndex = 12
        Me.Label218.Text = "位置"
        '
        'RadioHaryokuSlitOshi6
        '
        Me.RadioHaryokuSlitOshi6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuSlitOshi6.Location = New System.Drawing.Point(124, 96)
        Me.RadioHaryokuSlitOshi6.Name = "RadioHaryokuSlitOshi6"
        Me.RadioHaryokuSlitOshi6.Size = New System.Drawing.Size(50, 39)
        Me.RadioHaryokuSlitOshi6.TabIndex = 68
        Me.RadioHaryokuSlitOshi6.Tag = "6"
        Me.RadioHaryokuSlitOshi6.Text = "使用 H.H.W.L"
        Me.RadioHaryokuSlitOshi6.UseVisualStyleBackColor = True
        '
        'RadioHaryokuSlitOshi5
        '
        Me.RadioHaryokuSlitOshi5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuSlitOshi5.Location = New System.Drawing.Point(71, 96)
        Me.RadioHaryokuSlitOshi5.Name = "RadioHaryokuSlitOshi5"
        Me.RadioHaryokuSlitOshi5.Size = New System.Drawing.Size(50, 39)
        Me.RadioHaryokuSlitOshi5.TabIndex = 67
        Me.RadioHaryokuSlitOshi5.Tag = "5"
        Me.RadioHaryokuSlitOshi5.Text = "使用 L.W.L"
        Me.RadioHaryokuSlitOshi5.UseVisualStyleBackColor = True
        '
        'RadioHaryokuSlitOshi4
        '
        Me.RadioHaryokuSlitOshi4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuSlitOshi4.Location = New System.Drawing.Point(18, 96)
        Me.RadioHaryokuSlitOshi4.Name = "RadioHaryokuSlitOshi4"
        Me.RadioHaryokuSlitOshi4.Size = New System.Drawing.Size(50, 39)
        Me.RadioHaryokuSlitOshi4.TabIndex = 66
        Me.RadioHaryokuSlitOshi4.Tag = "4"
        Me.RadioHaryokuSlitOshi4.Text = "使用 H.W.L"
        Me.RadioHaryokuSlitOshi4.UseVisualStyleBackColor = True
        '
        'RadioHaryokuSlitOshi2
        '
        Me.RadioHaryokuSlitOshi2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuSlitOshi2.Location = New System.Drawing.Point(124, 53)
        Me.RadioHaryokuSlitOshi2.Name = "RadioHaryokuSlitOshi2"
        Me.RadioHaryokuSlitOshi2.Size = New System.Drawing.Size(50, 39)
        Me.RadioHaryokuSlitOshi2.TabIndex = 65
        Me.RadioHaryokuSlitOshi2.Tag = "2"
        Me.RadioHaryokuSlitOshi2.Text = "終局 H.H.W.L"
        Me.RadioHaryokuSlitOshi2.UseVisualStyleBackColor = True
        '
        'RadioHaryokuSlitOshi1
        '
        Me.RadioHaryokuSlitOshi1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuSlitOshi1.Location = New System.Drawing.Point(71, 53)
        Me.RadioHaryokuSlitOshi1.Name = "RadioHaryokuSlitOshi1"
        Me.RadioHaryokuSlitOshi1.Size = New System.Drawing.Size(50, 39)
        Me.RadioHaryokuSlitOshi1.TabIndex = 64
        Me.RadioHaryokuSlitOshi1.Tag = "1"
        Me.RadioHaryokuSlitOshi1.Text = "終局 L.W.L"
        Me.RadioHaryokuSlitOshi1.UseVisualStyleBackColor = True
        '
        'Label537
        '
        Me.Label537.AutoSize = True
        Me.Label537.Location = New System.Drawing.Point(206, 30)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(50, 12)
        Me.Label537.TabIndex = 63
        Me.Label537.Text = "引き波時"
        '
        'Label538
        '
        Me.Label538.AutoSize = True
        Me.Label538.Location = New System.Drawing.Point(14, 30)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(50, 12)
        Me.Label538.TabIndex = 62
        Me.Label538.Text = "押し波時"
        '
        'RadioHaryokuSlitOshi0
        '
        Me.RadioHaryokuSlitOshi0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaryokuSlitOshi0.Location = New System.Drawing.Point(18, 53)
        Me.RadioHaryokuSlitOshi0.Name = "RadioHaryokuSlitOshi0"
        Me.RadioHaryokuSlitOshi0.Size = New System.Drawing.Size(50, 39)
        Me.RadioHaryokuSlitOshi0.TabIndex = 61
        Me.RadioHaryokuSlitOshi0.Tag = "0"
        Me.RadioHaryokuSlitOshi0.Text = "終局 H.W.L"
        Me.RadioHaryokuSlitOshi0.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(243, 165)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(353, 220)
        Me.PictureBox4.TabIndex = 54
        Me.PictureBox4.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label220)
        Me.Panel13.Location = New System.Drawing.Point(55, 115)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(41, 42)
        Me.Panel13.TabIndex = 269
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(2, 3)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(19, 12)
        Me.Label220.TabIndex = 12
        Me.Label220.Text = "No"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label221)
        Me.Panel15.Controls.Add(Me.Label222)
        Me.Panel15.Location = New System.Drawing.Point(143, 115)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(50, 42)
        Me.Panel15.TabIndex = 268
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(4, 3)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(41, 12)
        Me.Label222.TabIndex = 12
        Me.Label222.Text = "作用力"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label223)
        Me.Panel18.Controls.Add(Me.Label276)
        Me.Panel18.Location = New System.Drawing.Point(94, 115)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(50, 42)
        Me.Panel18.TabIndex = 267
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(14, 22)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(22, 12)
        Me.Label223.TabIndex = 13
        Me.Label223.Text = "(m)"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(9, 3)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(29, 12)
        Me.Label276.TabIndex = 12
        Me.Label276.Text = "位置"
        '
        'RadioHaimenDo3
        '
        Me.RadioHaimenDo3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaimenDo3.Location = New System.Drawing.Point(184, 28)
        Me.RadioHaimenDo3.Name = "RadioHaimenDo3"
        Me.RadioHaimenDo3.Size = New System.Drawing.Size(50, 51)
        Me.RadioHaimenDo3.TabIndex = 4
        Me.RadioHaimenDo3.Tag = "3"
        Me.RadioHaimenDo3.Text = "地震時 上載 あり"
        Me.RadioHaimenDo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioHaimenDo3.UseVisualStyleBackColor = True
        '
        'RadioHaimenDo1
        '
        Me.RadioHaimenDo1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaimenDo1.Location = New System.Drawing.Point(72, 28)
        Me.RadioHaimenDo1.Name = "RadioHaimenDo1"
        Me.RadioHaimenDo1.Size = New System.Drawing.Size(50, 51)
        Me.RadioHaimenDo1.TabIndex = 3
        Me.RadioHaimenDo1.Tag = "1"
        Me.RadioHaimenDo1.Text = "常時 上載 あり"
        Me.RadioHaimenDo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioHaimenDo1.UseVisualStyleBackColor = True
        '
        'RadioHaimenDo2
        '
        Me.RadioHaimenDo2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaimenDo2.Location = New System.Drawing.Point(128, 28)
        Me.RadioHaimenDo2.Name = "RadioHaimenDo2"
        Me.RadioHaimenDo2.Size = New System.Drawing.Size(50, 51)
        Me.RadioHaimenDo2.TabIndex = 2
        Me.RadioHaimenDo2.Tag = "2"
        Me.RadioHaimenDo2.Text = "地震時 上載 なし"
        Me.RadioHaimenDo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioHaimenDo2.UseVisualStyleBackColor = True
        '
        'RadioHaimenDo0
        '
        Me.RadioHaimenDo0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioHaimenDo0.Location = New System.Drawing.Point(16, 28)
        Me.RadioHaimenDo0.Name = "RadioHaimenDo0"
        Me.RadioHaimenDo0.Size = New System.Drawing.Size(50, 51)
        Me.RadioHaimenDo0.TabIndex = 1
        Me.RadioHaimenDo0.Tag = "0"
        Me.RadioHaimenDo0.Text = "常時 上載 なし"
        Me.RadioHaimenDo0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioHaimenDo0.UseVisualStyleBackColor = True
        '
        'TabPage係数3
        '
        Me.TabPage係数3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage係数3.Controls.Add(Me.GroupBox81)
        Me.TabPage係数3.Controls.Add(Me.GroupBox88)
        Me.TabPage係数3.Controls.Add(Me.GroupBox87)
        Me.TabPage係数3.Controls.Add(Me.GroupBox86)
        Me.TabPage係数3.Controls.Add(Me.GroupBox85)
        Me.TabPage係数3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage係数3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage係数3.Name = "TabPage係数3"
        Me.TabPage係数3.Size = New System.Drawing.Size(971, 645)
        Me.TabPage係数3.TabIndex = 2
        Me.TabPage係数3.Text = "係数3"
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.Label408)
        Me.GroupBox88.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox88.Location = New System.Drawing.Point(491, 437)
        Me.GroupBox88.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox88.Size = New System.Drawing.Size(428, 119)
        Me.GroupBox88.TabIndex = 5
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "※H11基準とH19/H30基準の変更点"
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label408.ForeColor = System.Drawing.Color.Blue
        Me.Label408.Location = New System.Drawing.Point(16, 19)
        Me.Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(391, 90)
        Me.Label408.TabIndex = 4
        Me.Label408.Text = "荷重係数(γf)                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 防波堤－底版－揚圧力        1.3[0.7]→1.2[0.8]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 防波堤－側壁－波力          1.3→1.2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "部分係数(γb)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 曲げ常時[地震時]            1.15[1.0]→1.1[1.1]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " せん断補強筋なし常時[地震時]1.3[1.15]→1.3[1.3]"
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.txtKesu3_Gmm5)
        Me.GroupBox87.Controls.Add(Me.txtKesu3_Gmm2)
        Me.GroupBox87.Controls.Add(Me.Label397)
        Me.GroupBox87.Controls.Add(Me.txtKesu3_Gmm4)
        Me.GroupBox87.Controls.Add(Me.txtKesu3_Gmm1)
        Me.GroupBox87.Controls.Add(Me.txtKesu3_Gmm3)
        Me.GroupBox87.Controls.Add(Me.txtKesu3_Gmm0)
        Me.GroupBox87.Controls.Add(Me.Label404)
        Me.GroupBox87.Controls.Add(Me.Label406)
        Me.GroupBox87.Controls.Add(Me.Label414)
        Me.GroupBox87.Controls.Add(Me.Label415)
        Me.GroupBox87.Location = New System.Drawing.Point(9, 428)
        Me.GroupBox87.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox87.Size = New System.Drawing.Size(424, 132)
        Me.GroupBox87.TabIndex = 2
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "材料係数(γm)"
        '
        'txtKesu3_Gmm5
        '
        Me.txtKesu3_Gmm5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmm5.Location = New System.Drawing.Point(281, 95)
        Me.txtKesu3_Gmm5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmm5.Name = "txtKesu3_Gmm5"
        Me.txtKesu3_Gmm5.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmm5.TabIndex = 5
        '
        'txtKesu3_Gmm2
        '
        Me.txtKesu3_Gmm2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmm2.Location = New System.Drawing.Point(168, 95)
        Me.txtKesu3_Gmm2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmm2.Name = "txtKesu3_Gmm2"
        Me.txtKesu3_Gmm2.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmm2.TabIndex = 4
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(23, 99)
        Me.Label397.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(67, 15)
        Me.Label397.TabIndex = 13
        Me.Label397.Text = "疲労破壊"
        '
        'txtKesu3_Gmm4
        '
        Me.txtKesu3_Gmm4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmm4.Location = New System.Drawing.Point(281, 66)
        Me.txtKesu3_Gmm4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmm4.Name = "txtKesu3_Gmm4"
        Me.txtKesu3_Gmm4.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmm4.TabIndex = 3
        '
        'txtKesu3_Gmm1
        '
        Me.txtKesu3_Gmm1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmm1.Location = New System.Drawing.Point(168, 66)
        Me.txtKesu3_Gmm1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmm1.Name = "txtKesu3_Gmm1"
        Me.txtKesu3_Gmm1.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmm1.TabIndex = 2
        '
        'txtKesu3_Gmm3
        '
        Me.txtKesu3_Gmm3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmm3.Location = New System.Drawing.Point(281, 38)
        Me.txtKesu3_Gmm3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmm3.Name = "txtKesu3_Gmm3"
        Me.txtKesu3_Gmm3.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmm3.TabIndex = 1
        '
        'txtKesu3_Gmm0
        '
        Me.txtKesu3_Gmm0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmm0.Location = New System.Drawing.Point(168, 38)
        Me.txtKesu3_Gmm0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmm0.Name = "txtKesu3_Gmm0"
        Me.txtKesu3_Gmm0.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmm0.TabIndex = 0
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.Location = New System.Drawing.Point(23, 70)
        Me.Label404.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(52, 15)
        Me.Label404.TabIndex = 7
        Me.Label404.Text = "使用性"
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(23, 41)
        Me.Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(67, 15)
        Me.Label406.TabIndex = 6
        Me.Label406.Text = "断面破壊"
        '
        'Label414
        '
        Me.Label414.AutoSize = True
        Me.Label414.Location = New System.Drawing.Point(279, 19)
        Me.Label414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(69, 15)
        Me.Label414.TabIndex = 1
        Me.Label414.Text = "鉄筋(γs)"
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Location = New System.Drawing.Point(165, 19)
        Me.Label415.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(103, 15)
        Me.Label415.TabIndex = 0
        Me.Label415.Text = "コンクリート(γc)"
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.Label677)
        Me.GroupBox86.Controls.Add(Me.txtKesu3_Gmi変動)
        Me.GroupBox86.Controls.Add(Me.Label390)
        Me.GroupBox86.Controls.Add(Me.txtKesu3_Gmi3)
        Me.GroupBox86.Controls.Add(Me.txtKesu3_Gmi2)
        Me.GroupBox86.Controls.Add(Me.Label391)
        Me.GroupBox86.Controls.Add(Me.txtKesu3_Gmi永続)
        Me.GroupBox86.Controls.Add(Me.txtKesu3_Gmi地震)
        Me.GroupBox86.Controls.Add(Me.Label392)
        Me.GroupBox86.Controls.Add(Me.Label393)
        Me.GroupBox86.Controls.Add(Me.Label396)
        Me.GroupBox86.Location = New System.Drawing.Point(8, 210)
        Me.GroupBox86.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox86.Size = New System.Drawing.Size(424, 191)
        Me.GroupBox86.TabIndex = 1
        Me.GroupBox86.TabStop = False
        Me.GroupBox86.Text = "構造物係数(γi)"
        '
        'Label677
        '
        Me.Label677.AutoSize = True
        Me.Label677.Location = New System.Drawing.Point(100, 60)
        Me.Label677.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(37, 15)
        Me.Label677.TabIndex = 21
        Me.Label677.Text = "変動"
        '
        'txtKesu3_Gmi変動
        '
        Me.txtKesu3_Gmi変動.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmi変動.Location = New System.Drawing.Point(168, 56)
        Me.txtKesu3_Gmi変動.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmi変動.Name = "txtKesu3_Gmi変動"
        Me.txtKesu3_Gmi変動.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmi変動.TabIndex = 1
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(23, 148)
        Me.Label390.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(67, 15)
        Me.Label390.TabIndex = 26
        Me.Label390.Text = "疲労破壊"
        '
        'txtKesu3_Gmi3
        '
        Me.txtKesu3_Gmi3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmi3.Location = New System.Drawing.Point(168, 146)
        Me.txtKesu3_Gmi3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmi3.Name = "txtKesu3_Gmi3"
        Me.txtKesu3_Gmi3.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmi3.TabIndex = 4
        '
        'txtKesu3_Gmi2
        '
        Me.txtKesu3_Gmi2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmi2.Location = New System.Drawing.Point(168, 116)
        Me.txtKesu3_Gmi2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmi2.Name = "txtKesu3_Gmi2"
        Me.txtKesu3_Gmi2.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmi2.TabIndex = 3
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(23, 119)
        Me.Label391.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(52, 15)
        Me.Label391.TabIndex = 23
        Me.Label391.Text = "使用性"
        '
        'txtKesu3_Gmi永続
        '
        Me.txtKesu3_Gmi永続.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmi永続.Location = New System.Drawing.Point(168, 26)
        Me.txtKesu3_Gmi永続.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmi永続.Name = "txtKesu3_Gmi永続"
        Me.txtKesu3_Gmi永続.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmi永続.TabIndex = 0
        '
        'txtKesu3_Gmi地震
        '
        Me.txtKesu3_Gmi地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_Gmi地震.Location = New System.Drawing.Point(168, 86)
        Me.txtKesu3_Gmi地震.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_Gmi地震.Name = "txtKesu3_Gmi地震"
        Me.txtKesu3_Gmi地震.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_Gmi地震.TabIndex = 2
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(101, 30)
        Me.Label392.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(37, 15)
        Me.Label392.TabIndex = 20
        Me.Label392.Text = "永続"
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(100, 90)
        Me.Label393.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(52, 15)
        Me.Label393.TabIndex = 19
        Me.Label393.Text = "地震時"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(23, 30)
        Me.Label396.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(67, 15)
        Me.Label396.TabIndex = 18
        Me.Label396.Text = "断面破壊"
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.Label389)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB3)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB2)
        Me.GroupBox85.Controls.Add(Me.Label388)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB7)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB5)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB1)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB6)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB4)
        Me.GroupBox85.Controls.Add(Me.txtKesu3_GmB0)
        Me.GroupBox85.Controls.Add(Me.Label385)
        Me.GroupBox85.Controls.Add(Me.Label384)
        Me.GroupBox85.Controls.Add(Me.Label383)
        Me.GroupBox85.Controls.Add(Me.Label382)
        Me.GroupBox85.Controls.Add(Me.Label379)
        Me.GroupBox85.Controls.Add(Me.Label378)
        Me.GroupBox85.Controls.Add(Me.Label377)
        Me.GroupBox85.Controls.Add(Me.Label376)
        Me.GroupBox85.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox85.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox85.Size = New System.Drawing.Size(425, 195)
        Me.GroupBox85.TabIndex = 0
        Me.GroupBox85.TabStop = False
        Me.GroupBox85.Text = "部材係数(γb)"
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(21, 160)
        Me.Label389.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(67, 15)
        Me.Label389.TabIndex = 17
        Me.Label389.Text = "疲労破壊"
        '
        'txtKesu3_GmB3
        '
        Me.txtKesu3_GmB3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB3.Location = New System.Drawing.Point(167, 156)
        Me.txtKesu3_GmB3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB3.Name = "txtKesu3_GmB3"
        Me.txtKesu3_GmB3.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB3.TabIndex = 7
        '
        'txtKesu3_GmB2
        '
        Me.txtKesu3_GmB2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB2.Location = New System.Drawing.Point(167, 128)
        Me.txtKesu3_GmB2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB2.Name = "txtKesu3_GmB2"
        Me.txtKesu3_GmB2.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB2.TabIndex = 6
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(21, 131)
        Me.Label388.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(52, 15)
        Me.Label388.TabIndex = 14
        Me.Label388.Text = "使用性"
        '
        'txtKesu3_GmB7
        '
        Me.txtKesu3_GmB7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB7.Location = New System.Drawing.Point(339, 96)
        Me.txtKesu3_GmB7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB7.Name = "txtKesu3_GmB7"
        Me.txtKesu3_GmB7.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB7.TabIndex = 5
        '
        'txtKesu3_GmB5
        '
        Me.txtKesu3_GmB5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB5.Location = New System.Drawing.Point(251, 96)
        Me.txtKesu3_GmB5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB5.Name = "txtKesu3_GmB5"
        Me.txtKesu3_GmB5.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB5.TabIndex = 4
        '
        'txtKesu3_GmB1
        '
        Me.txtKesu3_GmB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB1.Location = New System.Drawing.Point(167, 96)
        Me.txtKesu3_GmB1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB1.Name = "txtKesu3_GmB1"
        Me.txtKesu3_GmB1.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB1.TabIndex = 3
        '
        'txtKesu3_GmB6
        '
        Me.txtKesu3_GmB6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB6.Location = New System.Drawing.Point(339, 68)
        Me.txtKesu3_GmB6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB6.Name = "txtKesu3_GmB6"
        Me.txtKesu3_GmB6.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB6.TabIndex = 2
        '
        'txtKesu3_GmB4
        '
        Me.txtKesu3_GmB4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB4.Location = New System.Drawing.Point(251, 68)
        Me.txtKesu3_GmB4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB4.Name = "txtKesu3_GmB4"
        Me.txtKesu3_GmB4.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB4.TabIndex = 1
        '
        'txtKesu3_GmB0
        '
        Me.txtKesu3_GmB0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKesu3_GmB0.Location = New System.Drawing.Point(167, 68)
        Me.txtKesu3_GmB0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKesu3_GmB0.Name = "txtKesu3_GmB0"
        Me.txtKesu3_GmB0.Size = New System.Drawing.Size(63, 22)
        Me.txtKesu3_GmB0.TabIndex = 0
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(100, 100)
        Me.Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(52, 15)
        Me.Label385.TabIndex = 7
        Me.Label385.Text = "地震時"
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(100, 71)
        Me.Label384.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(37, 15)
        Me.Label384.TabIndex = 6
        Me.Label384.Text = "常時"
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(21, 71)
        Me.Label383.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(67, 15)
        Me.Label383.TabIndex = 5
        Me.Label383.Text = "断面破壊"
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Location = New System.Drawing.Point(336, 41)
        Me.Label382.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(73, 15)
        Me.Label382.TabIndex = 4
        Me.Label382.Text = "補強筋あり"
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(336, 19)
        Me.Label379.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(47, 15)
        Me.Label379.TabIndex = 3
        Me.Label379.Text = "せん断"
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(248, 41)
        Me.Label378.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(76, 15)
        Me.Label378.TabIndex = 2
        Me.Label378.Text = "補強筋なし"
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(248, 19)
        Me.Label377.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(47, 15)
        Me.Label377.TabIndex = 1
        Me.Label377.Text = "せん断"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(164, 19)
        Me.Label376.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(34, 15)
        Me.Label376.TabIndex = 0
        Me.Label376.Text = "曲げ"
        '
        'TabPage係数2
        '
        Me.TabPage係数2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage係数2.Controls.Add(Me.GroupBox84)
        Me.TabPage係数2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage係数2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage係数2.Name = "TabPage係数2"
        Me.TabPage係数2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage係数2.Size = New System.Drawing.Size(971, 645)
        Me.TabPage係数2.TabIndex = 1
        Me.TabPage係数2.Text = "係数2"
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.txtKesu2_24)
    End Sub

End Class
