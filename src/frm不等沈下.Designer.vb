Partial Class frm不等沈下
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm不等沈下))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtZT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDN = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtW_ = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Radio方向2 = New System.Windows.Forms.RadioButton()
        Me.Radio方向1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioS1 = New System.Windows.Forms.RadioButton()
        Me.RadioS0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T限5 = New System.Windows.Forms.TextBox()
        Me.T限4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T限3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T限2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T限1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T限0 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T許4 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T許3 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T許1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T許0 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PanelHi = New System.Windows.Forms.Panel()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.PanelZAcnAs = New System.Windows.Forms.Panel()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.PanelnAs = New System.Windows.Forms.Panel()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.PanelZnAs = New System.Windows.Forms.Panel()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.PanelAs = New System.Windows.Forms.Panel()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.PanelAc = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Panel分割幅 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Panel段数 = New System.Windows.Forms.Panel()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Panel引張Ao = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel圧縮Ao = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel圧縮A = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel引張A = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtSecretM = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Lbli = New System.Windows.Forms.Label()
        Me.AeC_GRID不等沈下 = New AEC_GRID()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelHi.SuspendLayout()
        Me.PanelZAcnAs.SuspendLayout()
        Me.PanelnAs.SuspendLayout()
        Me.PanelZnAs.SuspendLayout()
        Me.PanelAs.SuspendLayout()
        Me.PanelAc.SuspendLayout()
        Me.Panel分割幅.SuspendLayout()
        Me.Panel段数.SuspendLayout()
        Me.Panel引張Ao.SuspendLayout()
        Me.Panel圧縮Ao.SuspendLayout()
        Me.Panel圧縮A.SuspendLayout()
        Me.Panel引張A.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.AeC_GRID不等沈下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "全高(cm)"
        '
        'txtZT
        '
        Me.txtZT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZT.Location = New System.Drawing.Point(92, 6)
        Me.txtZT.Name = "txtZT"
        Me.txtZT.Size = New System.Drawing.Size(72, 22)
        Me.txtZT.TabIndex = 1
        Me.txtZT.Text = "999999"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "分割数"
        '
        'txtDN
        '
        Me.txtDN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDN.Location = New System.Drawing.Point(92, 35)
        Me.txtDN.Name = "txtDN"
        Me.txtDN.Size = New System.Drawing.Size(72, 22)
        Me.txtDN.TabIndex = 3
        Me.txtDN.Text = "10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(8, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "重量(kN/m)"
        '
        'txtW_
        '
        Me.txtW_.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtW_.Location = New System.Drawing.Point(93, 65)
        Me.txtW_.Name = "txtW_"
        Me.txtW_.Size = New System.Drawing.Size(72, 22)
        Me.txtW_.TabIndex = 5
        Me.txtW_.Text = "1234.567"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Radio方向2)
        Me.GroupBox1.Controls.Add(Me.Radio方向1)
        Me.GroupBox1.Location = New System.Drawing.Point(179, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(161, 109)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "検討方向"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(13, 81)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(139, 15)
        Me.Label34.TabIndex = 114
        Me.Label34.Text = "※長手方向が初期値"
        '
        'Radio方向2
        '
        Me.Radio方向2.AutoSize = True
        Me.Radio方向2.Location = New System.Drawing.Point(16, 51)
        Me.Radio方向2.Name = "Radio方向2"
        Me.Radio方向2.Size = New System.Drawing.Size(115, 19)
        Me.Radio方向2.TabIndex = 1
        Me.Radio方向2.TabStop = True
        Me.Radio方向2.Text = "法線直角方向"
        Me.Radio方向2.UseVisualStyleBackColor = True
        '
        'Radio方向1
        '
        Me.Radio方向1.AutoSize = True
        Me.Radio方向1.Location = New System.Drawing.Point(16, 26)
        Me.Radio方向1.Name = "Radio方向1"
        Me.Radio方向1.Size = New System.Drawing.Size(115, 19)
        Me.Radio方向1.TabIndex = 0
        Me.Radio方向1.TabStop = True
        Me.Radio方向1.Text = "法線平行方向"
        Me.Radio方向1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioS1)
        Me.GroupBox2.Controls.Add(Me.RadioS0)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 98)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(158, 60)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "検討方法"
        '
        'RadioS1
        '
        Me.RadioS1.AutoSize = True
        Me.RadioS1.Location = New System.Drawing.Point(83, 26)
        Me.RadioS1.Name = "RadioS1"
        Me.RadioS1.Size = New System.Drawing.Size(55, 19)
        Me.RadioS1.TabIndex = 1
        Me.RadioS1.TabStop = True
        Me.RadioS1.Text = "限界"
        Me.RadioS1.UseVisualStyleBackColor = True
        '
        'RadioS0
        '
        Me.RadioS0.AutoSize = True
        Me.RadioS0.Location = New System.Drawing.Point(16, 26)
        Me.RadioS0.Name = "RadioS0"
        Me.RadioS0.Size = New System.Drawing.Size(55, 19)
        Me.RadioS0.TabIndex = 0
        Me.RadioS0.TabStop = True
        Me.RadioS0.Text = "許容"
        Me.RadioS0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.T限5)
        Me.GroupBox3.Controls.Add(Me.T限4)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.T限3)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.T限2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.T限1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.T限0)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(537, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(464, 193)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "限界状態設計法"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(303, 159)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(159, 15)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "f'ck^(2/3)/γc(N/mm2)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(303, 133)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(159, 15)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "f'ck^(2/3)/γc(N/mm2)"
        '
        'T限5
        '
        Me.T限5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T限5.Location = New System.Drawing.Point(250, 156)
        Me.T限5.Name = "T限5"
        Me.T限5.Size = New System.Drawing.Size(48, 22)
        Me.T限5.TabIndex = 19
        Me.T限5.Text = "0.23"
        '
        'T限4
        '
        Me.T限4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T限4.Location = New System.Drawing.Point(250, 130)
        Me.T限4.Name = "T限4"
        Me.T限4.Size = New System.Drawing.Size(48, 22)
        Me.T限4.TabIndex = 18
        Me.T限4.Text = "0.42"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 15)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "ftk:コンクリートの設計引張強度"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(303, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "(N/mm2)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(191, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "fbk:コンクリートの設計曲げ強度"
        '
        'T限3
        '
        Me.T限3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T限3.Location = New System.Drawing.Point(251, 104)
        Me.T限3.Name = "T限3"
        Me.T限3.Size = New System.Drawing.Size(48, 22)
        Me.T限3.TabIndex = 14
        Me.T限3.Text = "24.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(6, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "f'ck：ｺﾝｸﾘｰﾄの圧縮降伏強度(特性値)"
        '
        'T限2
        '
        Me.T限2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T限2.Location = New System.Drawing.Point(251, 78)
        Me.T限2.Name = "T限2"
        Me.T限2.Size = New System.Drawing.Size(48, 22)
        Me.T限2.TabIndex = 11
        Me.T限2.Text = "1.30"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "γc：材料係数"
        '
        'T限1
        '
        Me.T限1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T限1.Location = New System.Drawing.Point(250, 52)
        Me.T限1.Name = "T限1"
        Me.T限1.Size = New System.Drawing.Size(48, 22)
        Me.T限1.TabIndex = 9
        Me.T限1.Text = "1.10"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "γb：部材係数"
        '
        'T限0
        '
        Me.T限0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T限0.Location = New System.Drawing.Point(250, 26)
        Me.T限0.Name = "T限0"
        Me.T限0.Size = New System.Drawing.Size(48, 22)
        Me.T限0.TabIndex = 7
        Me.T限0.Text = "1.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "γi：構造物係数"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.T許4)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.T許3)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.T許1)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.T許0)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Location = New System.Drawing.Point(347, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(180, 193)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "許容応力度(N/mm2)"
        '
        'T許4
        '
        Me.T許4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T許4.Location = New System.Drawing.Point(123, 104)
        Me.T許4.Name = "T許4"
        Me.T許4.Size = New System.Drawing.Size(48, 22)
        Me.T許4.TabIndex = 14
        Me.T許4.Text = "0.05"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(6, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 15)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "σckにかかる係数"
        '
        'T許3
        '
        Me.T許3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T許3.Location = New System.Drawing.Point(123, 78)
        Me.T許3.Name = "T許3"
        Me.T許3.Size = New System.Drawing.Size(48, 22)
        Me.T許3.TabIndex = 11
        Me.T許3.Text = "24.0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(6, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 15)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "ｺﾝｸﾘｰﾄ(σck)"
        '
        'T許1
        '
        Me.T許1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T許1.Location = New System.Drawing.Point(122, 52)
        Me.T許1.Name = "T許1"
        Me.T許1.Size = New System.Drawing.Size(48, 22)
        Me.T許1.TabIndex = 9
        Me.T許1.Text = "9.0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(6, 54)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 15)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "ｺﾝｸﾘｰﾄ(σca)"
        '
        'T許0
        '
        Me.T許0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.T許0.Location = New System.Drawing.Point(122, 26)
        Me.T許0.Name = "T許0"
        Me.T許0.Size = New System.Drawing.Size(48, 22)
        Me.T許0.TabIndex = 7
        Me.T許0.Text = "196.0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 15)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "鉄筋(σsa)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(752, 659)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(119, 33)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "計算"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(877, 659)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(119, 33)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "戻る"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PanelHi
        '
        Me.PanelHi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelHi.Controls.Add(Me.Label400)
        Me.PanelHi.Controls.Add(Me.Label401)
        Me.PanelHi.Location = New System.Drawing.Point(485, 206)
        Me.PanelHi.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelHi.Name = "PanelHi"
        Me.PanelHi.Size = New System.Drawing.Size(100, 52)
        Me.PanelHi.TabIndex = 103
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(32, 29)
        Me.Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(36, 15)
        Me.Label400.TabIndex = 1
        Me.Label400.Text = "(cm)"
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(4, 6)
        Me.Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(93, 15)
        Me.Label401.TabIndex = 0
        Me.Label401.Text = "H(i)+H(i+1)/2"
        '
        'PanelZAcnAs
        '
        Me.PanelZAcnAs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelZAcnAs.Controls.Add(Me.Label398)
        Me.PanelZAcnAs.Controls.Add(Me.Label399)
        Me.PanelZAcnAs.Location = New System.Drawing.Point(386, 206)
        Me.PanelZAcnAs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelZAcnAs.Name = "PanelZAcnAs"
        Me.PanelZAcnAs.Size = New System.Drawing.Size(100, 52)
        Me.PanelZAcnAs.TabIndex = 101
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(26, 29)
        Me.Label398.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(44, 15)
        Me.Label398.TabIndex = 1
        Me.Label398.Text = "(cm2)"
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(8, 6)
        Me.Label399.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(81, 15)
        Me.Label399.TabIndex = 0
        Me.Label399.Text = "Σ(Ac+nAs)"
        '
        'PanelnAs
        '
        Me.PanelnAs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelnAs.Controls.Add(Me.Label354)
        Me.PanelnAs.Controls.Add(Me.Label355)
        Me.PanelnAs.Location = New System.Drawing.Point(244, 206)
        Me.PanelnAs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelnAs.Name = "PanelnAs"
        Me.PanelnAs.Size = New System.Drawing.Size(64, 52)
        Me.PanelnAs.TabIndex = 100
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(8, 29)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(44, 15)
        Me.Label354.TabIndex = 1
        Me.Label354.Text = "(cm2)"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(15, 6)
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(31, 15)
        Me.Label355.TabIndex = 0
        Me.Label355.Text = "nAs"
        '
        'PanelZnAs
        '
        Me.PanelZnAs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelZnAs.Controls.Add(Me.Label352)
        Me.PanelZnAs.Controls.Add(Me.Label353)
        Me.PanelZnAs.Location = New System.Drawing.Point(307, 206)
        Me.PanelZnAs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelZnAs.Name = "PanelZnAs"
        Me.PanelZnAs.Size = New System.Drawing.Size(80, 52)
        Me.PanelZnAs.TabIndex = 99
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(16, 29)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(44, 15)
        Me.Label352.TabIndex = 1
        Me.Label352.Text = "(cm2)"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(13, 6)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(46, 15)
        Me.Label353.TabIndex = 0
        Me.Label353.Text = "ΣnAs"
        '
        'PanelAs
        '
        Me.PanelAs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAs.Controls.Add(Me.Label332)
        Me.PanelAs.Controls.Add(Me.Label325)
        Me.PanelAs.Location = New System.Drawing.Point(181, 206)
        Me.PanelAs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelAs.Name = "PanelAs"
        Me.PanelAs.Size = New System.Drawing.Size(64, 52)
        Me.PanelAs.TabIndex = 98
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.ForeColor = System.Drawing.Color.Blue
        Me.Label332.Location = New System.Drawing.Point(8, 29)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(44, 15)
        Me.Label332.TabIndex = 1
        Me.Label332.Text = "(cm2)"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.ForeColor = System.Drawing.Color.Blue
        Me.Label325.Location = New System.Drawing.Point(19, 6)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(23, 15)
        Me.Label325.TabIndex = 0
        Me.Label325.Text = "As"
        '
        'PanelAc
        '
        Me.PanelAc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAc.Controls.Add(Me.Label14)
        Me.PanelAc.Controls.Add(Me.Label324)
        Me.PanelAc.Location = New System.Drawing.Point(118, 206)
        Me.PanelAc.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelAc.Name = "PanelAc"
        Me.PanelAc.Size = New System.Drawing.Size(64, 52)
        Me.PanelAc.TabIndex = 97
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(11, 29)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "(cm2)"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.ForeColor = System.Drawing.Color.Blue
        Me.Label324.Location = New System.Drawing.Point(20, 6)
        Me.Label324.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(24, 15)
        Me.Label324.TabIndex = 0
        Me.Label324.Text = "Ac"
        '
        'Panel分割幅
        '
        Me.Panel分割幅.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel分割幅.Controls.Add(Me.Label13)
        Me.Panel分割幅.Controls.Add(Me.Label323)
        Me.Panel分割幅.Location = New System.Drawing.Point(55, 206)
        Me.Panel分割幅.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel分割幅.Name = "Panel分割幅"
        Me.Panel分割幅.Size = New System.Drawing.Size(64, 52)
        Me.Panel分割幅.TabIndex = 96
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(8, 29)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "H(cm)"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.ForeColor = System.Drawing.Color.Blue
        Me.Label323.Location = New System.Drawing.Point(5, 6)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(52, 15)
        Me.Label323.TabIndex = 0
        Me.Label323.Text = "分割幅"
        '
        'Panel段数
        '
        Me.Panel段数.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel段数.Controls.Add(Me.Label322)
        Me.Panel段数.Location = New System.Drawing.Point(5, 206)
        Me.Panel段数.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel段数.Name = "Panel段数"
        Me.Panel段数.Size = New System.Drawing.Size(51, 52)
        Me.Panel段数.TabIndex = 95
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(7, 6)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(37, 15)
        Me.Label322.TabIndex = 3
        Me.Label322.Text = "段数"
        '
        'Panel引張Ao
        '
        Me.Panel引張Ao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel引張Ao.Controls.Add(Me.Label15)
        Me.Panel引張Ao.Controls.Add(Me.Label16)
        Me.Panel引張Ao.Location = New System.Drawing.Point(584, 206)
        Me.Panel引張Ao.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel引張Ao.Name = "Panel引張Ao"
        Me.Panel引張Ao.Size = New System.Drawing.Size(100, 52)
        Me.Panel引張Ao.TabIndex = 108
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(32, 29)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 15)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "(cm)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 6)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 15)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "引張側 Ao"
        '
        'Panel圧縮Ao
        '
        Me.Panel圧縮Ao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel圧縮Ao.Controls.Add(Me.Label17)
        Me.Panel圧縮Ao.Controls.Add(Me.Label22)
        Me.Panel圧縮Ao.Location = New System.Drawing.Point(683, 206)
        Me.Panel圧縮Ao.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel圧縮Ao.Name = "Panel圧縮Ao"
        Me.Panel圧縮Ao.Size = New System.Drawing.Size(100, 52)
        Me.Panel圧縮Ao.TabIndex = 109
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(32, 29)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "(cm)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 6)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 15)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "圧縮側 Ao"
        '
        'Panel圧縮A
        '
        Me.Panel圧縮A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel圧縮A.Controls.Add(Me.Label23)
        Me.Panel圧縮A.Controls.Add(Me.Label24)
        Me.Panel圧縮A.Location = New System.Drawing.Point(881, 206)
        Me.Panel圧縮A.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel圧縮A.Name = "Panel圧縮A"
        Me.Panel圧縮A.Size = New System.Drawing.Size(100, 52)
        Me.Panel圧縮A.TabIndex = 111
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(29, 29)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 15)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "(cm2)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 6)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 15)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "圧縮側 A"
        '
        'Panel引張A
        '
        Me.Panel引張A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel引張A.Controls.Add(Me.Label25)
        Me.Panel引張A.Controls.Add(Me.Label26)
        Me.Panel引張A.Location = New System.Drawing.Point(782, 206)
        Me.Panel引張A.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel引張A.Name = "Panel引張A"
        Me.Panel引張A.Size = New System.Drawing.Size(100, 52)
        Me.Panel引張A.TabIndex = 110
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(29, 29)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 15)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "(cm2)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 6)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "引張側 A"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(12, 659)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(731, 15)
        Me.Label27.TabIndex = 113
        Me.Label27.Text = "※青字の項目を入力してください。最初に分割数を決めてください。グリッド部分には分割数だけ分割幅、Ac,Asを入力します"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(13, 678)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(389, 15)
        Me.Label28.TabIndex = 114
        Me.Label28.Text = "※重量は検討方向のmあたりの堤体重量(浮力を考慮)となります"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(13, 700)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(423, 15)
        Me.Label30.TabIndex = 116
        Me.Label30.Text = "引張側連力線：Ao(i)=Ao(i-1)+{ΣnAsi×1/2×(Hi＋Hi＋1)}/10000"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(448, 700)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(505, 15)
        Me.Label29.TabIndex = 117
        Me.Label29.Text = "圧縮側連力線：Aoi=Aoi＋1＋{Σ(Ac＋nAs)i＋2×1/2×(Hi＋2＋Hi＋1)}/10000"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(22, 59)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(834, 15)
        Me.Label32.TabIndex = 119
        Me.Label32.Text = "※法線直角方向の検討時、フーチングや波返しのため、単純に重量が求められない場合に、検討断面に作用する" &
    "モーメントを直接入力します"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(22, 81)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(672, 15)
        Me.Label33.TabIndex = 120
        Me.Label33.Text = "※重量からのモーメント計算値を書き換えるので帳票の一枚目に矛盾が生じるため、エディター等で編集してくだ" &
    "さい"
        '
        'txtSecretM
        '
        Me.txtSecretM.Location = New System.Drawing.Point(87, 29)
        Me.txtSecretM.Name = "txtSecretM"
        Me.txtSecretM.Size = New System.Drawing.Size(108, 22)
        Me.txtSecretM.TabIndex = 121
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.txtSecretM)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 735)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(866, 112)
        Me.GroupBox5.TabIndex = 123
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "検討断面のモーメント値"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(22, 32)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(52, 15)
        Me.Label36.TabIndex = 125
        Me.Label36.Text = "入力値"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(201, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 15)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "(kN・m)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(95, 184)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(128, 15)
        Me.Label31.TabIndex = 124
        Me.Label31.Text = "(γiMd／Mud≦1.0)"
        '
        'Lbli
        '
        Me.Lbli.AutoSize = True
        Me.Lbli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbli.Location = New System.Drawing.Point(911, 767)
        Me.Lbli.Name = "Lbli"
        Me.Lbli.Size = New System.Drawing.Size(15, 15)
        Me.Lbli.TabIndex = 125
        Me.Lbli.Text = "n"
        '
        'AeC_GRID不等沈下
        '
        Me.AeC_GRID不等沈下.AEC_Cell_EditFlg = True
        Me.AeC_GRID不等沈下.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID不等沈下.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID不等沈下.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID不等沈下.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID不等沈下.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID不等沈下.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID不等沈下.AEC_EnterFlg = False
        Me.AeC_GRID不等沈下.AEC_GridName = ""
        Me.AeC_GRID不等沈下.AEC_Gyo_CFlg = False
        Me.AeC_GRID不等沈下.AEC_Gyo_Nmax = 0
        Me.AeC_GRID不等沈下.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID不等沈下.AEC_HelpMsgFlag = False
        Me.AeC_GRID不等沈下.AEC_Img_Enb_Change = 0
        Me.AeC_GRID不等沈下.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID不等沈下.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID不等沈下.AEC_LineMenuFlag = False
        Me.AeC_GRID不等沈下.AEC_LineNoFlag = False
        Me.AeC_GRID不等沈下.AEC_ReadOnly_Flg = False
        Me.AeC_GRID不等沈下.AEC_RowCount = 0
        Me.AeC_GRID不等沈下.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID不等沈下.AllowUserToAddRows = False
        Me.AeC_GRID不等沈下.AllowUserToDeleteRows = False
        Me.AeC_GRID不等沈下.AllowUserToResizeColumns = False
        Me.AeC_GRID不等沈下.AllowUserToResizeRows = False
        Me.AeC_GRID不等沈下.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID不等沈下.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID不等沈下.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID不等沈下.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID不等沈下.Location = New System.Drawing.Point(5, 257)
        Me.AeC_GRID不等沈下.Name = "AeC_GRID不等沈下"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID不等沈下.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID不等沈下.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID不等沈下.RowTemplate.Height = 18
        Me.AeC_GRID不等沈下.ShowCellToolTips = False
        Me.AeC_GRID不等沈下.Size = New System.Drawing.Size(1000, 385)
        Me.AeC_GRID不等沈下.TabIndex = 112
        '
        'frm不等沈下
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.Lbli)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.AeC_GRID不等沈下)
        Me.Controls.Add(Me.Panel圧縮A)
        Me.Controls.Add(Me.Panel引張A)
        Me.Controls.Add(Me.Panel圧縮Ao)
        Me.Controls.Add(Me.Panel引張Ao)
        Me.Controls.Add(Me.PanelHi)
        Me.Controls.Add(Me.PanelZAcnAs)
        Me.Controls.Add(Me.PanelnAs)
        Me.Controls.Add(Me.PanelZnAs)
        Me.Controls.Add(Me.PanelAs)
        Me.Controls.Add(Me.PanelAc)
        Me.Controls.Add(Me.Panel分割幅)
        Me.Controls.Add(Me.Panel段数)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtW_)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDN)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtZT)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm不等沈下"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "不等沈下"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelHi.ResumeLayout(False)
        Me.PanelHi.PerformLayout()
        Me.PanelZAcnAs.ResumeLayout(False)
        Me.PanelZAcnAs.PerformLayout()
        Me.PanelnAs.ResumeLayout(False)
        Me.PanelnAs.PerformLayout()
        Me.PanelZnAs.ResumeLayout(False)
        Me.PanelZnAs.PerformLayout()
        Me.PanelAs.ResumeLayout(False)
        Me.PanelAs.PerformLayout()
        Me.PanelAc.ResumeLayout(False)
        Me.PanelAc.PerformLayout()
        Me.Panel分割幅.ResumeLayout(False)
        Me.Panel分割幅.PerformLayout()
        Me.Panel段数.ResumeLayout(False)
        Me.Panel段数.PerformLayout()
        Me.Panel引張Ao.ResumeLayout(False)
        Me.Panel引張Ao.PerformLayout()
        Me.Panel圧縮Ao.ResumeLayout(False)
        Me.Panel圧縮Ao.PerformLayout()
        Me.Panel圧縮A.ResumeLayout(False)
        Me.Panel圧縮A.PerformLayout()
        Me.Panel引張A.ResumeLayout(False)
        Me.Panel引張A.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.AeC_GRID不等沈下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
