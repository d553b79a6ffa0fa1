Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox67.Controls.Add(Me.txtFuSen1)
        Me.GroupBox67.Controls.Add(Me.txtFuHaba1)
        Me.GroupBox67.Controls.Add(Me.Label178)
        Me.GroupBox67.Controls.Add(Me.txtFuHanti0)
        Me.GroupBox67.Controls.Add(Me.txtFuTuke0)
        Me.GroupBox67.Controls.Add(Me.txtFuSen0)
        Me.GroupBox67.Controls.Add(Me.txtFuHaba0)
        Me.GroupBox67.Controls.Add(Me.Label179)
        Me.GroupBox67.Controls.Add(Me.Label180)
        Me.GroupBox67.Controls.Add(Me.Label181)
        Me.GroupBox67.Controls.Add(Me.Label182)
        Me.GroupBox67.Location = New System.Drawing.Point(229, 226)
        Me.GroupBox67.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox67.Size = New System.Drawing.Size(267, 254)
        Me.GroupBox67.TabIndex = 3
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "フーチング(m)"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.ForeColor = System.Drawing.Color.Blue
        Me.Label174.Location = New System.Drawing.Point(6, 174)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(223, 15)
        Me.Label174.TabIndex = 16
        Me.Label174.Text = "※フーチングがない場合は幅0を入力"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.ForeColor = System.Drawing.Color.Blue
        Me.Label175.Location = New System.Drawing.Point(6, 226)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(224, 15)
        Me.Label175.TabIndex = 15
        Me.Label175.Text = "※ﾌｰﾁﾝｸﾞﾊﾝﾁは水平形状のみ有効"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.ForeColor = System.Drawing.Color.Blue
        Me.Label176.Location = New System.Drawing.Point(6, 200)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(210, 15)
        Me.Label176.TabIndex = 14
        Me.Label176.Text = "※付根高＝先端高なら水平形状"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(179, 26)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(37, 15)
        Me.Label177.TabIndex = 13
        Me.Label177.Text = "陸側"
        '
        'txtFuHanti1
        '
        Me.txtFuHanti1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuHanti1.Location = New System.Drawing.Point(168, 134)
        Me.txtFuHanti1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuHanti1.Name = "txtFuHanti1"
        Me.txtFuHanti1.Size = New System.Drawing.Size(71, 22)
        Me.txtFuHanti1.TabIndex = 7
        '
        'txtFuTuke1
        '
        Me.txtFuTuke1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuTuke1.Location = New System.Drawing.Point(168, 106)
        Me.txtFuTuke1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuTuke1.Name = "txtFuTuke1"
        Me.txtFuTuke1.Size = New System.Drawing.Size(71, 22)
        Me.txtFuTuke1.TabIndex = 5
        '
        'txtFuSen1
        '
        Me.txtFuSen1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuSen1.Location = New System.Drawing.Point(168, 80)
        Me.txtFuSen1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuSen1.Name = "txtFuSen1"
        Me.txtFuSen1.Size = New System.Drawing.Size(71, 22)
        Me.txtFuSen1.TabIndex = 3
        '
        'txtFuHaba1
        '
        Me.txtFuHaba1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuHaba1.Location = New System.Drawing.Point(168, 54)
        Me.txtFuHaba1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuHaba1.Name = "txtFuHaba1"
        Me.txtFuHaba1.Size = New System.Drawing.Size(71, 22)
        Me.txtFuHaba1.TabIndex = 1
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(95, 26)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(37, 15)
        Me.Label178.TabIndex = 8
        Me.Label178.Text = "海側"
        '
        'txtFuHanti0
        '
        Me.txtFuHanti0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuHanti0.Location = New System.Drawing.Point(91, 134)
        Me.txtFuHanti0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuHanti0.Name = "txtFuHanti0"
        Me.txtFuHanti0.Size = New System.Drawing.Size(71, 22)
        Me.txtFuHanti0.TabIndex = 6
        '
        'txtFuTuke0
        '
        Me.txtFuTuke0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuTuke0.Location = New System.Drawing.Point(91, 106)
        Me.txtFuTuke0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuTuke0.Name = "txtFuTuke0"
        Me.txtFuTuke0.Size = New System.Drawing.Size(71, 22)
        Me.txtFuTuke0.TabIndex = 4
        '
        'txtFuSen0
        '
        Me.txtFuSen0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuSen0.Location = New System.Drawing.Point(91, 80)
        Me.txtFuSen0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuSen0.Name = "txtFuSen0"
        Me.txtFuSen0.Size = New System.Drawing.Size(71, 22)
        Me.txtFuSen0.TabIndex = 2
        '
        'txtFuHaba0
        '
        Me.txtFuHaba0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuHaba0.Location = New System.Drawing.Point(91, 54)
        Me.txtFuHaba0.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuHaba0.Name = "txtFuHaba0"
        Me.txtFuHaba0.Size = New System.Drawing.Size(71, 22)
        Me.txtFuHaba0.TabIndex = 0
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(8, 138)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(81, 15)
        Me.Label179.TabIndex = 7
        Me.Label179.Text = "ﾌｰﾁﾝｸﾞﾊﾝﾁ"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(8, 110)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(52, 15)
        Me.Label180.TabIndex = 6
        Me.Label180.Text = "付根高"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(8, 84)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(52, 15)
        Me.Label181.TabIndex = 5
        Me.Label181.Text = "先端高"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(8, 58)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(22, 15)
        Me.Label182.TabIndex = 4
        Me.Label182.Text = "幅"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label170)
        Me.GroupBox3.Controls.Add(Me.txtBallast1)
        Me.GroupBox3.Controls.Add(Me.txtFuta)
        Me.GroupBox3.Controls.Add(Me.TxtSoku)
        Me.GroupBox3.Controls.Add(Me.Label171)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtBallast2)
        Me.GroupBox3.Controls.Add(Me.txtMat)
        Me.GroupBox3.Controls.Add(Me.Label173)
        Me.GroupBox3.Controls.Add(Me.txtSuna)
        Me.GroupBox3.Controls.Add(Me.Label172)
        Me.GroupBox3.Controls.Add(Me.txtTei)
        Me.GroupBox3.Controls.Add(Me.txtHanti)
        Me.GroupBox3.Controls.Add(Me.txtKaku)
        Me.GroupBox3.Controls.Add(Me.txtKou)
        Me.GroupBox3.Controls.Add(Me.txtMae)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label165)
        Me.GroupBox3.Controls.Add(Me.Label166)
        Me.GroupBox3.Controls.Add(Me.Label167)
        Me.GroupBox3.Controls.Add(Me.Label168)
        Me.GroupBox3.Controls.Add(Me.Label169)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 141)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(201, 345)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "厚さ(m)"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(7, 225)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(77, 15)
        Me.Label170.TabIndex = 36
        Me.Label170.Text = "バラスト材１"
        '
        'txtBallast1
        '
        Me.txtBallast1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBallast1.Location = New System.Drawing.Point(112, 221)
        Me.txtBallast1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBallast1.Name = "txtBallast1"
        Me.txtBallast1.Size = New System.Drawing.Size(71, 22)
        Me.txtBallast1.TabIndex = 7
        '
        'txtFuta
        '
        Me.txtFuta.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuta.Location = New System.Drawing.Point(112, 168)
        Me.txtFuta.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuta.Name = "txtFuta"
        Me.txtFuta.Size = New System.Drawing.Size(71, 22)
        Me.txtFuta.TabIndex = 5
        '
        'TxtSoku
        '
        Me.TxtSoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSoku.Location = New System.Drawing.Point(112, 82)
        Me.TxtSoku.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSoku.Name = "TxtSoku"
        Me.TxtSoku.Size = New System.Drawing.Size(71, 22)
        Me.TxtSoku.TabIndex = 2
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(7, 172)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(31, 15)
        Me.Label171.TabIndex = 35
        Me.Label171.Text = "ふた"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 86)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "側壁"
        '
        'txtBallast2
        '
        Me.txtBallast2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBallast2.Location = New System.Drawing.Point(112, 249)
        Me.txtBallast2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBallast2.Name = "txtBallast2"
        Me.txtBallast2.Size = New System.Drawing.Size(71, 22)
        Me.txtBallast2.TabIndex = 8
        '
        'txtMat
        '
        Me.txtMat.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMat.Location = New System.Drawing.Point(112, 305)
        Me.txtMat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMat.Name = "txtMat"
        Me.txtMat.Size = New System.Drawing.Size(71, 22)
        Me.txtMat.TabIndex = 10
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(7, 198)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(52, 15)
        Me.Label173.TabIndex = 29
        Me.Label173.Text = "中詰砂"
        '
        'txtSuna
        '
        Me.txtSuna.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSuna.Location = New System.Drawing.Point(112, 194)
        Me.txtSuna.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSuna.Name = "txtSuna"
        Me.txtSuna.Size = New System.Drawing.Size(71, 22)
        Me.txtSuna.TabIndex = 6
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(7, 252)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(77, 15)
        Me.Label172.TabIndex = 30
        Me.Label172.Text = "バラスト材２"
        '
        'txtTei
        '
        Me.txtTei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTei.Location = New System.Drawing.Point(112, 278)
        Me.txtTei.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTei.Name = "txtTei"
        Me.txtTei.Size = New System.Drawing.Size(71, 22)
        Me.txtTei.TabIndex = 9
        '
        'txtHanti
        '
        Me.txtHanti.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHanti.Location = New System.Drawing.Point(112, 140)
        Me.txtHanti.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHanti.Name = "txtHanti"
        Me.txtHanti.Size = New System.Drawing.Size(71, 22)
        Me.txtHanti.TabIndex = 4
        '
        'txtKaku
        '
        Me.txtKaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaku.Location = New System.Drawing.Point(112, 111)
        Me.txtKaku.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKaku.Name = "txtKaku"
        Me.txtKaku.Size = New System.Drawing.Size(71, 22)
        Me.txtKaku.TabIndex = 3
        '
        'txtKou
        '
        Me.txtKou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKou.Location = New System.Drawing.Point(112, 51)
        Me.txtKou.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKou.Name = "txtKou"
        Me.txtKou.Size = New System.Drawing.Size(71, 22)
        Me.txtKou.TabIndex = 1
        '
        'txtMae
        '
        Me.txtMae.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMae.Location = New System.Drawing.Point(112, 22)
        Me.txtMae.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMae.Name = "txtMae"
        Me.txtMae.Size = New System.Drawing.Size(71, 22)
        Me.txtMae.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 309)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 15)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "摩擦増大マット"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(7, 281)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(37, 15)
        Me.Label165.TabIndex = 5
        Me.Label165.Text = "底版"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(7, 144)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(43, 15)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "ハンチ"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(9, 115)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(37, 15)
        Me.Label167.TabIndex = 3
        Me.Label167.Text = "隔壁"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(7, 55)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(37, 15)
        Me.Label168.TabIndex = 1
        Me.Label168.Text = "後壁"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(7, 26)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(37, 15)
        Me.Label169.TabIndex = 0
        Me.Label169.Text = "前壁"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtKKatan)
        Me.GroupBox1.Controls.Add(Me.txtYJotan)
        Me.GroupBox1.Controls.Add(Me.txtKJotan)
        Me.GroupBox1.Controls.Add(Me.Label164)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(201, 121)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "堤体-標高(m)"
        '
        'txtKKatan
        '
        Me.txtKKatan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKKatan.Location = New System.Drawing.Point(112, 86)
        Me.txtKKatan.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKKatan.Name = "txtKKatan"
        Me.txtKKatan.Size = New System.Drawing.Size(71, 22)
        Me.txtKKatan.TabIndex = 2
        Me.txtKKatan.Text = "-999.999"
        '
        'txtYJotan
        '
        Me.txtYJotan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYJotan.Location = New System.Drawing.Point(112, 56)
        Me.txtYJotan.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYJotan.Name = "txtYJotan"
        Me.txtYJotan.Size = New System.Drawing.Size(71, 22)
        Me.txtYJotan.TabIndex = 1
        Me.txtYJotan.Visible = False
        '
        'txtKJotan
        '
        Me.txtKJotan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKJotan.Location = New System.Drawing.Point(112, 26)
        Me.txtKJotan.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKJotan.Name = "txtKJotan"
        Me.txtKJotan.Size = New System.Drawing.Size(71, 22)
        Me.txtKJotan.TabIndex = 0
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(8, 91)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(83, 15)
        Me.Label164.TabIndex = 2
        Me.Label164.Text = "ケーソン下端"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 60)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "遊水部高さ※非表示"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ケーソン天端"
        '
        'GroupBox109
        '
        Me.GroupBox109.Controls.Add(Me.txtFuUp)
        Me.GroupBox109.Controls.Add(Me.txtTeiDn)
        Me.GroupBox109.Controls.Add(Me.Label487)
        Me.GroupBox109.Controls.Add(Me.Label499)
        Me.GroupBox109.Controls.Add(Me.txtFuDn)
        Me.GroupBox109.Controls.Add(Me.txtTeiUp)
        Me.GroupBox109.Controls.Add(Me.txtSokuUt)
        Me.GroupBox109.Controls.Add(Me.txtSokuSt)
        Me.GroupBox109.Controls.Add(Me.Label531)
        Me.GroupBox109.Controls.Add(Me.Label532)
        Me.GroupBox109.Controls.Add(Me.Label533)
        Me.GroupBox109.Controls.Add(Me.Label534)
        Me.GroupBox109.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox109.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox109.Name = "GroupBox109"
        Me.GroupBox109.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox109.Size = New System.Drawing.Size(215, 220)
        Me.GroupBox109.TabIndex = 0
        Me.GroupBox109.TabStop = False
        Me.GroupBox109.Text = "純かぶり(cm)"
        '
        'txtFuUp
        '
        Me.txtFuUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuUp.Location = New System.Drawing.Point(115, 167)
        Me.txtFuUp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuUp.Name = "txtFuUp"
        Me.txtFuUp.Size = New System.Drawing.Size(71, 22)
        Me.txtFuUp.TabIndex = 5
        '
        'txtTeiDn
        '
        Me.txtTeiDn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeiDn.Location = New System.Drawing.Point(115, 80)
        Me.txtTeiDn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeiDn.Name = "txtTeiDn"
        Me.txtTeiDn.Size = New System.Drawing.Size(71, 22)
        Me.txtTeiDn.TabIndex = 2
        '
        'Label487
        '
        Me.Label487.AutoSize = True
        Me.Label487.Location = New System.Drawing.Point(9, 170)
        Me.Label487.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label487.Name = "Label487"
        Me.Label487.Size = New System.Drawing.Size(94, 15)
        Me.Label487.TabIndex = 35
        Me.Label487.Text = "フーチング上側"
        '
        'Label499
        '
        Me.Label499.AutoSize = True
        Me.Label499.Location = New System.Drawing.Point(9, 83)
        Me.Label499.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(67, 15)
        Me.Label499.TabIndex = 15
        Me.Label499.Text = "底版下側"
        '
        'txtFuDn
        '
        Me.txtFuDn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuDn.Location = New System.Drawing.Point(115, 138)
        Me.txtFuDn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFuDn.Name = "txtFuDn"
        Me.txtFuDn.Size = New System.Drawing.Size(71, 22)
        Me.txtFuDn.TabIndex = 4
        '
        'txtTeiUp
        '
        Me.txtTeiUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeiUp.Location = New System.Drawing.Point(115, 109)
        Me.txtTeiUp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeiUp.Name = "txtTeiUp"
        Me.txtTeiUp.Size = New System.Drawing.Size(71, 22)
        Me.txtTeiUp.TabIndex = 3
        '
        'txtSokuUt
        '
        Me.txtSokuUt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSokuUt.Location = New System.Drawing.Point(115, 51)
        Me.txtSokuUt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSokuUt.Name = "txtSokuUt"
        Me.txtSokuUt.Size = New System.Drawing.Size(71, 22)
        Me.txtSokuUt.TabIndex = 1
        '
        'txtSokuSt
        '
        Me.txtSokuSt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSokuSt.Location = New System.Drawing.Point(115, 22)
        Me.txtSokuSt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSokuSt.Name = "txtSokuSt"
        Me.txtSokuSt.Size = New System.Drawing.Size(71, 22)
        Me.txtSokuSt.TabIndex = 0
        '
        'Label531
        '
        Me.Label531.AutoSize = True
        Me.Label531.Location = New System.Drawing.Point(9, 141)
        Me.Label531.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(94, 15)
        Me.Label531.TabIndex = 4
        Me.Label531.Text = "フーチング下側"
        '
        'Label532
        '
        Me.Label532.AutoSize = True
        Me.Label532.Location = New System.Drawing.Point(9, 112)
        Me.Label532.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label532.Name = "Label532"
        Me.Label532.Size = New System.Drawing.Size(67, 15)
        Me.Label532.TabIndex = 3
        Me.Label532.Text = "底版上側"
        '
        'Label533
        '
        Me.Label533.AutoSize = True
        Me.Label533.Location = New System.Drawing.Point(9, 54)
        Me.Label533.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(67, 15)
        Me.Label533.TabIndex = 1
        Me.Label533.Text = "側壁内側"
        '
        'Label534
        '
        Me.Label534.AutoSize = True
        Me.Label534.Location = New System.Drawing.Point(9, 25)
        Me.Label534.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(67, 15)
        Me.Label534.TabIndex = 0
        Me.Label534.Text = "側壁外側"
        '
        'TabControl寸法
        '
        Me.TabControl寸法.Controls.Add(Me.TabPage寸法1)
        Me.TabControl寸法.Controls.Add(Me.TabPage寸法2)
        Me.TabControl寸法.Controls.Add(Me.TabPage寸法3)
        Me.TabControl寸法.Controls.Add(Me.TabPage寸法スリット)
        Me.TabControl寸法.Location = New System.Drawing.Point(1145, 721)
        Me.TabControl寸法.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl寸法.Name = "TabControl寸法"
        Me.TabControl寸法.SelectedIndex = 0
        Me.TabControl寸法.Size = New System.Drawing.Size(299, 64)
        Me.TabControl寸法.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl寸法.TabIndex = 1
        '
        'TabPage寸法3
        '
        Me.TabPage寸法3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage寸法3.Controls.Add(Me.GroupBox82)
        Me.TabPage寸法3.Controls.Add(Me.GroupBox交差側純かぶり)
        Me.TabPage寸法3.Controls.Add(Me.GroupBox109)
        Me.TabPage寸法3.Controls.Add(Me.GroupBox76)
        Me.TabPage寸法3.Controls.Add(Me.PictureBox1)
        Me.TabPage寸法3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage寸法3.Name = "TabPage寸法3"
        Me.TabPage寸法3.Size = New System.Drawing.Size(291, 35)
        Me.TabPage寸法3.TabIndex = 6
        Me.TabPage寸法3.Text = "寸法(3)"
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.RadiogKaburiKousaSw1)
        Me.GroupBox82.Controls.Add(Me.RadiogKaburiKousaSw0)
        Me.GroupBox82.Location = New System.Drawing.Point(235, 12)
        Me.GroupBox82.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox82.Size = New System.Drawing.Size(215, 73)
        Me.GroupBox82.TabIndex = 1
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "交差側純かぶり"
        '
        'RadiogKaburiKousaSw1
        '
        Me.RadiogKaburiKousaSw1.AutoSize = True
        Me.RadiogKaburiKousaSw1.Location = New System.Drawing.Point(17, 44)
        Me.RadiogKaburiKousaSw1.Name = "RadiogKaburiKousaSw1"
        Me.RadiogKaburiKousaSw1.Size = New System.Drawing.Size(70, 19)
        Me.RadiogKaburiKousaSw1.TabIndex = 1
        Me.RadiogKaburiKousaSw1.TabStop = True
        Me.RadiogKaburiKousaSw1.Text = "入力値"
        Me.RadiogKaburiKousaSw1.UseVisualStyleBackColor = True
        '
        'RadiogKaburiKousaSw0
        '
        Me.RadiogKaburiKousaSw0.AutoSize = True
        Me.RadiogKaburiKousaSw0.Location = New System.Drawing.Point(16, 23)
        Me.RadiogKaburiKousaSw0.Name = "RadiogKaburiKousaSw0"
        Me.RadiogKaburiKousaSw0.Size = New System.Drawing.Size(197, 19)
        Me.RadiogKaburiKousaSw0.TabIndex = 0
        Me.RadiogKaburiKousaSw0.TabStop = True
        Me.RadiogKaburiKousaSw0.Text = "純かぶり＋加算値Ax2(従来)"
        Me.RadiogKaburiKousaSw0.UseVisualStyleBackColor = True
        '
        'GroupBox交差側純かぶり
        '
        Me.GroupBox交差側純かぶり.Controls.Add(Me.txtTeiDn_Kousa)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.Label794)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.txtTeiUp_Kousa)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.txtSokuUt_Kousa)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.txtSokuSt_Kousa)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.Label803)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.Label804)
        Me.GroupBox交差側純かぶり.Controls.Add(Me.Label805)
        Me.GroupBox交差側純かぶり.Location = New System.Drawing.Point(235, 93)
        Me.GroupBox交差側純かぶり.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox交差側純かぶり.Name = "GroupBox交差側純かぶり"
        Me.GroupBox交差側純かぶり.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox交差側純かぶり.Size = New System.Drawing.Size(215, 139)
        Me.GroupBox交差側純かぶり.TabIndex = 2
        Me.GroupBox交差側純かぶり.TabStop = False
        Me.GroupBox交差側純かぶり.Text = "交差側純かぶり(cm)"
        '
        'txtTeiDn_Kousa
        '
        Me.txtTeiDn_Kousa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeiDn_Kousa.Location = New System.Drawing.Point(115, 80)
        Me.txtTeiDn_Kousa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeiDn_Kousa.Name = "txtTeiDn_Kousa"
        Me.txtTeiDn_Kousa.Size = New System.Drawing.Size(71, 22)
        Me.txtTeiDn_Kousa.TabIndex = 2
        '
        'Label794
        '
        Me.Label794.AutoSize = True
        Me.Label794.Location = New System.Drawing.Point(9, 83)
        Me.Label794.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label794.Name = "Label794"
        Me.Label794.Size = New System.Drawing.Size(67, 15)
        Me.Label794.TabIndex = 2
        Me.Label794.Text = "底版下側"
        '
        'txtTeiUp_Kousa
        '
        Me.txtTeiUp_Kousa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeiUp_Kousa.Location = New System.Drawing.Point(115, 109)
        Me.txtTeiUp_Kousa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeiUp_Kousa.Name = "txtTeiUp_Kousa"
        Me.txtTeiUp_Kousa.Size = New System.Drawing.Size(71, 22)
        Me.txtTeiUp_Kousa.TabIndex = 3
        '
        'txtSokuUt_Kousa
        '
        Me.txtSokuUt_Kousa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSokuUt_Kousa.Location = New System.Drawing.Point(115, 51)
        Me.txtSokuUt_Kousa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSokuUt_Kousa.Name = "txtSokuUt_Kousa"
        Me.txtSokuUt_Kousa.Size = New System.Drawing.Size(71, 22)
        Me.txtSokuUt_Kousa.TabIndex = 1
        '
        'txtSokuSt_Kousa
        '
        Me.txtSokuSt_Kousa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSokuSt_Kousa.Location = New System.Drawing.Point(115, 22)
        Me.txtSokuSt_Kousa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSokuSt_Kousa.Name = "txtSokuSt_Kousa"
        Me.txtSokuSt_Kousa.Size = New System.Drawing.Size(71, 22)
        Me.txtSokuSt_Kousa.TabIndex = 0
        '
        'Label803
        '
        Me.Label803.AutoSize = True
        Me.Label803.Location = New System.Drawing.Point(9, 112)
        Me.Label803.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label803.Name = "Label803"
        Me.Label803.Size = New System.Drawing.Size(67, 15)
        Me.Label803.TabIndex = 3
        Me.Label803.Text = "底版上側"
        '
        'Label804
        '
        Me.Label804.AutoSize = True
        Me.Label804.Location = New System.Drawing.Point(9, 54)
        Me.Label804.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label804.Name = "Label804"
        Me.Label804.Size = New System.Drawing.Size(67, 15)
        Me.Label804.TabIndex = 1
        Me.Label804.Text = "側壁内側"
        '
        'Label805
        '
        Me.Label805.AutoSize = True
        Me.Label805.Location = New System.Drawing.Point(9, 25)
        Me.Label805.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label805.Name = "Label805"
        Me.Label805.Size = New System.Drawing.Size(67, 15)
        Me.Label805.TabIndex = 3
        Me.Label805.Text = "側壁外側"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.Label798)
        Me.GroupBox76.Controls.Add(Me.Label799)
        Me.GroupBox76.Controls.Add(Me.Txtかぶりフーチング上)
        Me.GroupBox76.Controls.Add(Me.Txtかぶりフーチング下)
        Me.GroupBox76.Controls.Add(Me.Label797)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり後壁内1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり後壁外1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり後壁内0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり後壁外0)
        Me.GroupBox76.Controls.Add(Me.Btn芯かぶり初期化)
        Me.GroupBox76.Controls.Add(Me.Label795)
        Me.GroupBox76.Controls.Add(Me.Label796)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤幹側内1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤幹側外1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤頭側内1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤頭側外1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤幹側内0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤幹側外0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤頭側内0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり側壁堤頭側外0)
        Me.GroupBox76.Controls.Add(Me.Lbl側壁堤幹側内側)
        Me.GroupBox76.Controls.Add(Me.Lbl側壁堤幹側外側)
        Me.GroupBox76.Controls.Add(Me.Lbl側壁堤頭側内側)
        Me.GroupBox76.Controls.Add(Me.Lbl側壁堤頭側外側)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり底版上1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり底版下1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり前壁内1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり前壁外1)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり底版上0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり底版下0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり前壁内0)
        Me.GroupBox76.Controls.Add(Me.Txtかぶり前壁外0)
        Me.GroupBox76.Controls.Add(Me.Label765)
        Me.GroupBox76.Controls.Add(Me.Label766)
        Me.GroupBox76.Controls.Add(Me.Label772)
        Me.GroupBox76.Controls.Add(Me.Label773)
        Me.GroupBox76.Controls.Add(Me.Label774)
        Me.GroupBox76.Controls.Add(Me.Label775)
        Me.GroupBox76.Controls.Add(Me.Label776)
        Me.GroupBox76.Controls.Add(Me.Label777)
        Me.GroupBox76.Location = New System.Drawing.Point(471, 12)
        Me.GroupBox76.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox76.Size = New System.Drawing.Size(420, 558)
        Me.GroupBox76.TabIndex = 3
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "芯かぶり(cm)"
        '
        'Label798
        '
        Me.Label798.AutoSize = True
        Me.Label798.Location = New System.Drawing.Point(14, 419)
        Me.Label798.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label798.Name = "Label798"
        Me.Label798.Size = New System.Drawing.Size(94, 15)
        Me.Label798.TabIndex = 46
        Me.Label798.Text = "フーチング上側"
        '
        'Label799
        '
        Me.Label799.AutoSize = True
        Me.Label799.Location = New System.Drawing.Point(14, 388)
        Me.Label799.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label799.Name = "Label799"
        Me.Label799.Size = New System.Drawing.Size(94, 15)
        Me.Label799.TabIndex = 45
        Me.Label799.Text = "フーチング下側"
        '
        'Txtかぶりフーチング上
        '
        Me.Txtかぶりフーチング上.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶりフーチング上.Location = New System.Drawing.Point(137, 416)
        Me.Txtかぶりフーチング上.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶりフーチング上.Name = "Txtかぶりフーチング上"
        Me.Txtかぶりフーチング上.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶりフーチング上.TabIndex = 22
        '
        'Txtかぶりフーチング下
        '
        Me.Txtかぶりフーチング下.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶりフーチング下.Location = New System.Drawing.Point(137, 385)
        Me.Txtかぶりフーチング下.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶりフーチング下.Name = "Txtかぶりフーチング下"
        Me.Txtかぶりフーチング下.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶりフーチング下.TabIndex = 21
        '
        'Label797
        '
        Me.Label797.AutoSize = True
        Me.Label797.ForeColor = System.Drawing.Color.Blue
        Me.Label797.Location = New System.Drawing.Point(15, 454)
        Me.Label797.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label797.Name = "Label797"
        Me.Label797.Size = New System.Drawing.Size(397, 15)
        Me.Label797.TabIndex = 40
        Me.Label797.Text = "※芯かぶりそのものではなく純かぶりに加算する値を入力してください"
        '
        'Txtかぶり後壁内1
        '
        Me.Txtかぶり後壁内1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり後壁内1.Location = New System.Drawing.Point(261, 169)
        Me.Txtかぶり後壁内1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり後壁内1.Name = "Txtかぶり後壁内1"
        Me.Txtかぶり後壁内1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり後壁内1.TabIndex = 8
        '
        'Txtかぶり後壁外1
        '
        Me.Txtかぶり後壁外1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり後壁外1.Location = New System.Drawing.Point(261, 139)
        Me.Txtかぶり後壁外1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり後壁外1.Name = "Txtかぶり後壁外1"
        Me.Txtかぶり後壁外1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり後壁外1.TabIndex = 6
        '
        'Txtかぶり後壁内0
        '
        Me.Txtかぶり後壁内0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり後壁内0.Location = New System.Drawing.Point(137, 169)
        Me.Txtかぶり後壁内0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり後壁内0.Name = "Txtかぶり後壁内0"
        Me.Txtかぶり後壁内0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり後壁内0.TabIndex = 7
        '
        'Txtかぶり後壁外0
        '
        Me.Txtかぶり後壁外0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり後壁外0.Location = New System.Drawing.Point(137, 138)
        Me.Txtかぶり後壁外0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり後壁外0.Name = "Txtかぶり後壁外0"
        Me.Txtかぶり後壁外0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり後壁外0.TabIndex = 5
        '
        'Btn芯かぶり初期化
        '
        Me.Btn芯かぶり初期化.Location = New System.Drawing.Point(243, 490)
        Me.Btn芯かぶり初期化.Name = "Btn芯かぶり初期化"
        Me.Btn芯かぶり初期化.Size = New System.Drawing.Size(124, 40)
        Me.Btn芯かぶり初期化.TabIndex = 23
        Me.Btn芯かぶり初期化.Text = "初期化"
        Me.Btn芯かぶり初期化.UseVisualStyleBackColor = True
        '
        'Label795
        '
        Me.Label795.AutoSize = True
        Me.Label795.Location = New System.Drawing.Point(14, 358)
        Me.Label795.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label795.Name = "Label795"
        Me.Label795.Size = New System.Drawing.Size(67, 15)
        Me.Label795.TabIndex = 30
        Me.Label795.Text = "底版上側"
        '
        'Label796
        '
        Me.Label796.AutoSize = True
        Me.Label796.Location = New System.Drawing.Point(14, 327)
        Me.Label796.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label796.Name = "Label796"
        Me.Label796.Size = New System.Drawing.Size(67, 15)
        Me.Label796.TabIndex = 29
        Me.Label796.Text = "底版下側"
        '
        'Txtかぶり側壁堤幹側内1
        '
        Me.Txtかぶり側壁堤幹側内1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤幹側内1.Location = New System.Drawing.Point(261, 293)
        Me.Txtかぶり側壁堤幹側内1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤幹側内1.Name = "Txtかぶり側壁堤幹側内1"
        Me.Txtかぶり側壁堤幹側内1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤幹側内1.TabIndex = 16
        '
        'Txtかぶり側壁堤幹側外1
        '
        Me.Txtかぶり側壁堤幹側外1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤幹側外1.Location = New System.Drawing.Point(261, 262)
        Me.Txtかぶり側壁堤幹側外1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤幹側外1.Name = "Txtかぶり側壁堤幹側外1"
        Me.Txtかぶり側壁堤幹側外1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤幹側外1.TabIndex = 14
        '
        'Txtかぶり側壁堤頭側内1
        '
        Me.Txtかぶり側壁堤頭側内1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤頭側内1.Location = New System.Drawing.Point(261, 231)
        Me.Txtかぶり側壁堤頭側内1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤頭側内1.Name = "Txtかぶり側壁堤頭側内1"
        Me.Txtかぶり側壁堤頭側内1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤頭側内1.TabIndex = 12
        '
        'Txtかぶり側壁堤頭側外1
        '
        Me.Txtかぶり側壁堤頭側外1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤頭側外1.Location = New System.Drawing.Point(261, 200)
        Me.Txtかぶり側壁堤頭側外1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤頭側外1.Name = "Txtかぶり側壁堤頭側外1"
        Me.Txtかぶり側壁堤頭側外1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤頭側外1.TabIndex = 10
        '
        'Txtかぶり側壁堤幹側内0
        '
        Me.Txtかぶり側壁堤幹側内0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤幹側内0.Location = New System.Drawing.Point(137, 293)
        Me.Txtかぶり側壁堤幹側内0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤幹側内0.Name = "Txtかぶり側壁堤幹側内0"
        Me.Txtかぶり側壁堤幹側内0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤幹側内0.TabIndex = 15
        '
        'Txtかぶり側壁堤幹側外0
        '
        Me.Txtかぶり側壁堤幹側外0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤幹側外0.Location = New System.Drawing.Point(137, 262)
        Me.Txtかぶり側壁堤幹側外0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤幹側外0.Name = "Txtかぶり側壁堤幹側外0"
        Me.Txtかぶり側壁堤幹側外0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤幹側外0.TabIndex = 13
        '
        'Txtかぶり側壁堤頭側内0
        '
        Me.Txtかぶり側壁堤頭側内0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤頭側内0.Location = New System.Drawing.Point(137, 231)
        Me.Txtかぶり側壁堤頭側内0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤頭側内0.Name = "Txtかぶり側壁堤頭側内0"
        Me.Txtかぶり側壁堤頭側内0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤頭側内0.TabIndex = 11
        '
        'Txtかぶり側壁堤頭側外0
        '
        Me.Txtかぶり側壁堤頭側外0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり側壁堤頭側外0.Location = New System.Drawing.Point(137, 200)
        Me.Txtかぶり側壁堤頭側外0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり側壁堤頭側外0.Name = "Txtかぶり側壁堤頭側外0"
        Me.Txtかぶり側壁堤頭側外0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり側壁堤頭側外0.TabIndex = 9
        '
        'Lbl側壁堤幹側内側
        '
        Me.Lbl側壁堤幹側内側.AutoSize = True
        Me.Lbl側壁堤幹側内側.Location = New System.Drawing.Point(14, 296)
        Me.Lbl側壁堤幹側内側.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl側壁堤幹側内側.Name = "Lbl側壁堤幹側内側"
        Me.Lbl側壁堤幹側内側.Size = New System.Drawing.Size(112, 15)
        Me.Lbl側壁堤幹側内側.TabIndex = 20
        Me.Lbl側壁堤幹側内側.Text = "側壁堤幹側内側"
        '
        'Lbl側壁堤幹側外側
        '
        Me.Lbl側壁堤幹側外側.AutoSize = True
        Me.Lbl側壁堤幹側外側.Location = New System.Drawing.Point(14, 267)
        Me.Lbl側壁堤幹側外側.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl側壁堤幹側外側.Name = "Lbl側壁堤幹側外側"
        Me.Lbl側壁堤幹側外側.Size = New System.Drawing.Size(112, 15)
        Me.Lbl側壁堤幹側外側.TabIndex = 19
        Me.Lbl側壁堤幹側外側.Text = "側壁堤幹側外側"
        '
        'Lbl側壁堤頭側内側
        '
        Me.Lbl側壁堤頭側内側.AutoSize = True
        Me.Lbl側壁堤頭側内側.Location = New System.Drawing.Point(14, 236)
        Me.Lbl側壁堤頭側内側.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl側壁堤頭側内側.Name = "Lbl側壁堤頭側内側"
        Me.Lbl側壁堤頭側内側.Size = New System.Drawing.Size(112, 15)
        Me.Lbl側壁堤頭側内側.TabIndex = 18
        Me.Lbl側壁堤頭側内側.Text = "側壁堤頭側内側"
        '
        'Lbl側壁堤頭側外側
        '
        Me.Lbl側壁堤頭側外側.AutoSize = True
        Me.Lbl側壁堤頭側外側.Location = New System.Drawing.Point(14, 205)
        Me.Lbl側壁堤頭側外側.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl側壁堤頭側外側.Name = "Lbl側壁堤頭側外側"
        Me.Lbl側壁堤頭側外側.Size = New System.Drawing.Size(112, 15)
        Me.Lbl側壁堤頭側外側.TabIndex = 17
        Me.Lbl側壁堤頭側外側.Text = "側壁堤頭側外側"
        '
        'Txtかぶり底版上1
        '
        Me.Txtかぶり底版上1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり底版上1.Location = New System.Drawing.Point(261, 355)
        Me.Txtかぶり底版上1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり底版上1.Name = "Txtかぶり底版上1"
        Me.Txtかぶり底版上1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり底版上1.TabIndex = 20
        '
        'Txtかぶり底版下1
        '
        Me.Txtかぶり底版下1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり底版下1.Location = New System.Drawing.Point(261, 324)
        Me.Txtかぶり底版下1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり底版下1.Name = "Txtかぶり底版下1"
        Me.Txtかぶり底版下1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり底版下1.TabIndex = 18
        '
        'Txtかぶり前壁内1
        '
        Me.Txtかぶり前壁内1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり前壁内1.Location = New System.Drawing.Point(261, 107)
        Me.Txtかぶり前壁内1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり前壁内1.Name = "Txtかぶり前壁内1"
        Me.Txtかぶり前壁内1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり前壁内1.TabIndex = 4
        '
        'Txtかぶり前壁外1
        '
        Me.Txtかぶり前壁外1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり前壁外1.Location = New System.Drawing.Point(261, 76)
        Me.Txtかぶり前壁外1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり前壁外1.Name = "Txtかぶり前壁外1"
        Me.Txtかぶり前壁外1.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり前壁外1.TabIndex = 2
        '
        'Txtかぶり底版上0
        '
        Me.Txtかぶり底版上0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり底版上0.Location = New System.Drawing.Point(137, 355)
        Me.Txtかぶり底版上0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり底版上0.Name = "Txtかぶり底版上0"
        Me.Txtかぶり底版上0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり底版上0.TabIndex = 19
        '
        'Txtかぶり底版下0
        '
        Me.Txtかぶり底版下0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり底版下0.Location = New System.Drawing.Point(137, 324)
        Me.Txtかぶり底版下0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり底版下0.Name = "Txtかぶり底版下0"
        Me.Txtかぶり底版下0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり底版下0.TabIndex = 17
        '
        'Txtかぶり前壁内0
        '
        Me.Txtかぶり前壁内0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり前壁内0.Location = New System.Drawing.Point(137, 107)
        Me.Txtかぶり前壁内0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり前壁内0.Name = "Txtかぶり前壁内0"
        Me.Txtかぶり前壁内0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり前壁内0.TabIndex = 3
        '
        'Txtかぶり前壁外0
        '
        Me.Txtかぶり前壁外0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtかぶり前壁外0.Location = New System.Drawing.Point(137, 76)
        Me.Txtかぶり前壁外0.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtかぶり前壁外0.Name = "Txtかぶり前壁外0"
        Me.Txtかぶり前壁外0.Size = New System.Drawing.Size(71, 22)
        Me.Txtかぶり前壁外0.TabIndex = 1
        '
        'Label765
        '
        Me.Label765.AutoSize = True
        Me.Label765.Location = New System.Drawing.Point(14, 174)
        Me.Label765.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label765.Name = "Label765"
        Me.Label765.Size = New System.Drawing.Size(67, 15)
        Me.Label765.TabIndex = 8
        Me.Label765.Text = "後壁内側"
        '
        'Label766
        '
        Me.Label766.AutoSize = True
        Me.Label766.Location = New System.Drawing.Point(14, 142)
        Me.Label766.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label766.Name = "Label766"
        Me.Label766.Size = New System.Drawing.Size(67, 15)
        Me.Label766.TabIndex = 7
        Me.Label766.Text = "後壁外側"
        '
        'Label772
        '
        Me.Label772.AutoSize = True
        Me.Label772.Location = New System.Drawing.Point(14, 111)
        Me.Label772.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label772.Name = "Label772"
        Me.Label772.Size = New System.Drawing.Size(67, 15)
        Me.Label772.TabIndex = 6
        Me.Label772.Text = "前壁内側"
        '
        'Label773
        '
        Me.Label773.AutoSize = True
        Me.Label773.Location = New System.Drawing.Point(14, 80)
        Me.Label773.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label773.Name = "Label773"
        Me.Label773.Size = New System.Drawing.Size(67, 15)
        Me.Label773.TabIndex = 5
        Me.Label773.Text = "前壁外側"
        '
        'Label774
        '
        Me.Label774.AutoSize = True
        Me.Label774.Location = New System.Drawing.Point(258, 46)
        Me.Label774.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label774.Name = "Label774"
        Me.Label774.Size = New System.Drawing.Size(62, 15)
        Me.Label774.TabIndex = 4
        Me.Label774.Text = "加算値B"
        '
        'Label775
        '
        Me.Label775.AutoSize = True
        Me.Label775.Location = New System.Drawing.Point(134, 46)
        Me.Label775.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label775.Name = "Label775"
        Me.Label775.Size = New System.Drawing.Size(61, 15)
        Me.Label775.TabIndex = 3
        Me.Label775.Text = "加算値A"
        '
        'Label776
        '
        Me.Label776.AutoSize = True
        Me.Label776.Location = New System.Drawing.Point(258, 25)
        Me.Label776.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label776.Name = "Label776"
        Me.Label776.Size = New System.Drawing.Size(82, 15)
        Me.Label776.TabIndex = 2
        Me.Label776.Text = "交差側鉄筋"
        '
        'Label777
        '
        Me.Label777.AutoSize = True
        Me.Label777.Location = New System.Drawing.Point(134, 25)
        Me.Label777.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label777.Name = "Label777"
        Me.Label777.Size = New System.Drawing.Size(67, 15)
        Me.Label777.TabIndex = 1
        Me.Label777.Text = "外側鉄筋"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 239)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(438, 330)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(80, 117)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(59, 24)
        Me.Button16.TabIndex = 16
        Me.Button16.Text = "参考値"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(0, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(100, 23)
        Me.Label73.TabIndex = 0
        '
        'TabControl外力
        '
        Me.TabControl外力.Controls.Add(Me.TabPage底版反力)
        Me.TabControl外力.Controls.Add(Me.TabPage揚圧力)
        Me.TabControl外力.Controls.Add(Me.TabPage波圧)
        Me.TabControl外力.Controls.Add(Me.TabPage波圧スリット)
        Me.TabControl外力.Controls.Add(Me.TabPage土圧)
        Me.TabControl外力.Controls.Add(Me.TabPage積載荷重)
        Me.TabControl外力.Controls.Add(Me.TabPage上載荷重)
        Me.TabControl外力.Controls.Add(Me.TabPage動水圧)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力)
        Me.TabControl外力.Location = New System.Drawing.Point(1152, 626)
        Me.TabControl外力.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl外力.Name = "TabControl外力"
        Me.TabControl外力.SelectedIndex = 0
        Me.TabControl外力.Size = New System.Drawing.Size(239, 81)
        Me.TabControl外力.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl外力.TabIndex = 0
        '
        'TabPage底版反力
        '
        Me.TabPage底版反力.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage底版反力.Controls.Add(Me.PanelTeiK1)
        Me.TabPage底版反力.Controls.Add(Me.PanelTeiB1)
        Me.TabPage底版反力.Controls.Add(Me.PanelTeiK2)
        Me.TabPage底版反力.Controls.Add(Me.GroupBoxTeiBase)
        Me.TabPage底版反力.Controls.Add(Me.Lbl底版全体幅)
        Me.TabPage底版反力.Location = New System.Drawing.Point(4, 25)
        Me.TabPage底版反力.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage底版反力.Name = "TabPage底版反力"
        Me.TabPage底版反力.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage底版反力.Size = New System.Drawing.Size(231, 52)
        Me.TabPage底版反力.TabIndex = 1
        Me.TabPage底版反力.Text = "底版反力"
        '
        'PanelTeiK1
        '
        Me.PanelTeiK1.Controls.Add(Me.Label730)
        Me.PanelTeiK1.Controls.Add(Me.GroupBox37)
        Me.PanelTeiK1.Location = New System.Drawing.Point(335, 22)
        Me.PanelTeiK1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTeiK1.Name = "PanelTeiK1"
        Me.PanelTeiK1.Size = New System.Drawing.Size(384, 219)
        Me.PanelTeiK1.TabIndex = 12
        '
        'Label730
        '
        Me.Label730.AutoSize = True
        Me.Label730.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label730.ForeColor = System.Drawing.Color.Red
        Me.Label730.Location = New System.Drawing.Point(18, 8)
    End Sub

End Class
