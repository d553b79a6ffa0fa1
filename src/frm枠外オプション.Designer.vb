<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm枠外オプション
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm枠外オプション))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Radio底版全出力Sw1 = New System.Windows.Forms.RadioButton()
        Me.Radio底版全出力Sw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Radio陸側載荷重1 = New System.Windows.Forms.RadioButton()
        Me.Radio陸側載荷重0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioTKikaku1 = New System.Windows.Forms.RadioButton()
        Me.RadioTKikaku0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Radio背面土圧Sw1 = New System.Windows.Forms.RadioButton()
        Me.Radio背面土圧Sw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chk検討潮位62 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位52 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位42 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位22 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位12 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位02 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Chk検討潮位61 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位51 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位41 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位21 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位11 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位01 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Chk検討潮位60 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位50 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位40 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位20 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位10 = New System.Windows.Forms.CheckBox()
        Me.Chk検討潮位00 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Radio補正2Sw2 = New System.Windows.Forms.RadioButton()
        Me.Radio補正2Sw1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Radio堤頭函側壁省略Sw1 = New System.Windows.Forms.RadioButton()
        Me.Radio堤頭函側壁省略Sw0 = New System.Windows.Forms.RadioButton()
        Me.Radioせん断ひび割れと疲労評価Sw1 = New System.Windows.Forms.RadioButton()
        Me.Radioせん断ひび割れと疲労評価Sw0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(854, 572)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 30)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(758, 572)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 30)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Radio底版全出力Sw1
        '
        Me.Radio底版全出力Sw1.AutoSize = True
        Me.Radio底版全出力Sw1.Location = New System.Drawing.Point(11, 52)
        Me.Radio底版全出力Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底版全出力Sw1.Name = "Radio底版全出力Sw1"
        Me.Radio底版全出力Sw1.Size = New System.Drawing.Size(230, 19)
        Me.Radio底版全出力Sw1.TabIndex = 7
        Me.Radio底版全出力Sw1.TabStop = True
        Me.Radio底版全出力Sw1.Text = "すべての格子を出力(ピッチは省略)"
        Me.Radio底版全出力Sw1.UseVisualStyleBackColor = True
        '
        'Radio底版全出力Sw0
        '
        Me.Radio底版全出力Sw0.AutoSize = True
        Me.Radio底版全出力Sw0.Location = New System.Drawing.Point(11, 25)
        Me.Radio底版全出力Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio底版全出力Sw0.Name = "Radio底版全出力Sw0"
        Me.Radio底版全出力Sw0.Size = New System.Drawing.Size(118, 19)
        Me.Radio底版全出力Sw0.TabIndex = 6
        Me.Radio底版全出力Sw0.TabStop = True
        Me.Radio底版全出力Sw0.Text = "間引く(初期値)"
        Me.Radio底版全出力Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Radio底版全出力Sw1)
        Me.GroupBox1.Controls.Add(Me.Radio底版全出力Sw0)
        Me.GroupBox1.Location = New System.Drawing.Point(459, 240)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(483, 86)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "配筋結果の出力－底版"
        '
        'Radio陸側載荷重1
        '
        Me.Radio陸側載荷重1.AutoSize = True
        Me.Radio陸側載荷重1.Location = New System.Drawing.Point(11, 50)
        Me.Radio陸側載荷重1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio陸側載荷重1.Name = "Radio陸側載荷重1"
        Me.Radio陸側載荷重1.Size = New System.Drawing.Size(160, 19)
        Me.Radio陸側載荷重1.TabIndex = 2
        Me.Radio陸側載荷重1.TabStop = True
        Me.Radio陸側載荷重1.Text = "施工時と考え無視する"
        Me.Radio陸側載荷重1.UseVisualStyleBackColor = True
        '
        'Radio陸側載荷重0
        '
        Me.Radio陸側載荷重0.AutoSize = True
        Me.Radio陸側載荷重0.Location = New System.Drawing.Point(11, 24)
        Me.Radio陸側載荷重0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio陸側載荷重0.Name = "Radio陸側載荷重0"
        Me.Radio陸側載荷重0.Size = New System.Drawing.Size(151, 19)
        Me.Radio陸側載荷重0.TabIndex = 1
        Me.Radio陸側載荷重0.TabStop = True
        Me.Radio陸側載荷重0.Text = "入力値を使用(従来)"
        Me.Radio陸側載荷重0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Radio陸側載荷重1)
        Me.GroupBox2.Controls.Add(Me.Radio陸側載荷重0)
        Me.GroupBox2.Location = New System.Drawing.Point(459, 135)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(483, 86)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "法線平行方向陸側側壁－完成後(主働土圧非考慮時)の載荷重"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(16, 52)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(305, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "※変更すると、以前の計算結果は無効となります。"
        '
        'RadioTKikaku1
        '
        Me.RadioTKikaku1.AutoSize = True
        Me.RadioTKikaku1.Location = New System.Drawing.Point(72, 22)
        Me.RadioTKikaku1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTKikaku1.Name = "RadioTKikaku1"
        Me.RadioTKikaku1.Size = New System.Drawing.Size(63, 19)
        Me.RadioTKikaku1.TabIndex = 2
        Me.RadioTKikaku1.TabStop = True
        Me.RadioTKikaku1.Text = "TCVN"
        Me.RadioTKikaku1.UseVisualStyleBackColor = True
        '
        'RadioTKikaku0
        '
        Me.RadioTKikaku0.AutoSize = True
        Me.RadioTKikaku0.Location = New System.Drawing.Point(11, 22)
        Me.RadioTKikaku0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioTKikaku0.Name = "RadioTKikaku0"
        Me.RadioTKikaku0.Size = New System.Drawing.Size(46, 19)
        Me.RadioTKikaku0.TabIndex = 1
        Me.RadioTKikaku0.TabStop = True
        Me.RadioTKikaku0.Text = "JIS"
        Me.RadioTKikaku0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.RadioTKikaku1)
        Me.GroupBox3.Controls.Add(Me.RadioTKikaku0)
        Me.GroupBox3.Location = New System.Drawing.Point(459, 15)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(483, 105)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "鉄筋の規格"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(31, 72)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(191, 15)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "再度自動配筋を行って下さい。"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Radio背面土圧Sw1)
        Me.GroupBox4.Controls.Add(Me.Radio背面土圧Sw0)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 365)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(415, 114)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "背面土圧作用時の後壁の設計荷重※非表示"
        Me.GroupBox4.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Green
        Me.Label14.Location = New System.Drawing.Point(8, 81)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(248, 15)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "※Ver2では背面土圧廃止のため非表示"
        Me.Label14.Visible = False
        '
        'Radio背面土圧Sw1
        '
        Me.Radio背面土圧Sw1.AutoSize = True
        Me.Radio背面土圧Sw1.Location = New System.Drawing.Point(11, 52)
        Me.Radio背面土圧Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio背面土圧Sw1.Name = "Radio背面土圧Sw1"
        Me.Radio背面土圧Sw1.Size = New System.Drawing.Size(310, 19)
        Me.Radio背面土圧Sw1.TabIndex = 8
        Me.Radio背面土圧Sw1.TabStop = True
        Me.Radio背面土圧Sw1.Text = "完成後内部荷重(背面土圧非考慮)を無視する"
        Me.Radio背面土圧Sw1.UseVisualStyleBackColor = True
        '
        'Radio背面土圧Sw0
        '
        Me.Radio背面土圧Sw0.AutoSize = True
        Me.Radio背面土圧Sw0.Location = New System.Drawing.Point(11, 25)
        Me.Radio背面土圧Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio背面土圧Sw0.Name = "Radio背面土圧Sw0"
        Me.Radio背面土圧Sw0.Size = New System.Drawing.Size(348, 19)
        Me.Radio背面土圧Sw0.TabIndex = 7
        Me.Radio背面土圧Sw0.TabStop = True
        Me.Radio背面土圧Sw0.Text = "完成後内部荷重(背面土圧非考慮)と比較する(従来)"
        Me.Radio背面土圧Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位62)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位52)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位42)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位22)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位12)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位02)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位61)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位51)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位41)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位21)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位11)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位01)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位60)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位50)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位40)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位20)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位10)
        Me.GroupBox6.Controls.Add(Me.Chk検討潮位00)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(415, 181)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "検討潮位－防波堤"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(105, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "標準方向"
        '
        'Chk検討潮位62
        '
        Me.Chk検討潮位62.AutoSize = True
        Me.Chk検討潮位62.Location = New System.Drawing.Point(349, 148)
        Me.Chk検討潮位62.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位62.Name = "Chk検討潮位62"
        Me.Chk検討潮位62.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位62.TabIndex = 30
        Me.Chk検討潮位62.UseVisualStyleBackColor = True
        '
        'Chk検討潮位52
        '
        Me.Chk検討潮位52.AutoSize = True
        Me.Chk検討潮位52.Location = New System.Drawing.Point(349, 122)
        Me.Chk検討潮位52.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位52.Name = "Chk検討潮位52"
        Me.Chk検討潮位52.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位52.TabIndex = 29
        Me.Chk検討潮位52.UseVisualStyleBackColor = True
        '
        'Chk検討潮位42
        '
        Me.Chk検討潮位42.AutoSize = True
        Me.Chk検討潮位42.Location = New System.Drawing.Point(349, 96)
        Me.Chk検討潮位42.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位42.Name = "Chk検討潮位42"
        Me.Chk検討潮位42.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位42.TabIndex = 28
        Me.Chk検討潮位42.UseVisualStyleBackColor = True
        '
        'Chk検討潮位22
        '
        Me.Chk検討潮位22.AutoSize = True
        Me.Chk検討潮位22.Location = New System.Drawing.Point(301, 148)
        Me.Chk検討潮位22.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位22.Name = "Chk検討潮位22"
        Me.Chk検討潮位22.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位22.TabIndex = 27
        Me.Chk検討潮位22.UseVisualStyleBackColor = True
        '
        'Chk検討潮位12
        '
        Me.Chk検討潮位12.AutoSize = True
        Me.Chk検討潮位12.Location = New System.Drawing.Point(301, 122)
        Me.Chk検討潮位12.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位12.Name = "Chk検討潮位12"
        Me.Chk検討潮位12.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位12.TabIndex = 26
        Me.Chk検討潮位12.UseVisualStyleBackColor = True
        '
        'Chk検討潮位02
        '
        Me.Chk検討潮位02.AutoSize = True
        Me.Chk検討潮位02.Location = New System.Drawing.Point(301, 96)
        Me.Chk検討潮位02.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位02.Name = "Chk検討潮位02"
        Me.Chk検討潮位02.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位02.TabIndex = 25
        Me.Chk検討潮位02.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(340, 69)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 15)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "使用"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(292, 69)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "終局"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(293, 46)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 15)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "後壁波圧"
        '
        'Chk検討潮位61
        '
        Me.Chk検討潮位61.AutoSize = True
        Me.Chk検討潮位61.Location = New System.Drawing.Point(251, 148)
        Me.Chk検討潮位61.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位61.Name = "Chk検討潮位61"
        Me.Chk検討潮位61.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位61.TabIndex = 21
        Me.Chk検討潮位61.UseVisualStyleBackColor = True
        '
        'Chk検討潮位51
        '
        Me.Chk検討潮位51.AutoSize = True
        Me.Chk検討潮位51.Location = New System.Drawing.Point(251, 122)
        Me.Chk検討潮位51.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位51.Name = "Chk検討潮位51"
        Me.Chk検討潮位51.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位51.TabIndex = 20
        Me.Chk検討潮位51.UseVisualStyleBackColor = True
        '
        'Chk検討潮位41
        '
        Me.Chk検討潮位41.AutoSize = True
        Me.Chk検討潮位41.Location = New System.Drawing.Point(251, 96)
        Me.Chk検討潮位41.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位41.Name = "Chk検討潮位41"
        Me.Chk検討潮位41.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位41.TabIndex = 19
        Me.Chk検討潮位41.UseVisualStyleBackColor = True
        '
        'Chk検討潮位21
        '
        Me.Chk検討潮位21.AutoSize = True
        Me.Chk検討潮位21.Location = New System.Drawing.Point(203, 148)
        Me.Chk検討潮位21.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位21.Name = "Chk検討潮位21"
        Me.Chk検討潮位21.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位21.TabIndex = 18
        Me.Chk検討潮位21.UseVisualStyleBackColor = True
        '
        'Chk検討潮位11
        '
        Me.Chk検討潮位11.AutoSize = True
        Me.Chk検討潮位11.Location = New System.Drawing.Point(203, 122)
        Me.Chk検討潮位11.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位11.Name = "Chk検討潮位11"
        Me.Chk検討潮位11.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位11.TabIndex = 17
        Me.Chk検討潮位11.UseVisualStyleBackColor = True
        '
        'Chk検討潮位01
        '
        Me.Chk検討潮位01.AutoSize = True
        Me.Chk検討潮位01.Location = New System.Drawing.Point(203, 96)
        Me.Chk検討潮位01.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位01.Name = "Chk検討潮位01"
        Me.Chk検討潮位01.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位01.TabIndex = 16
        Me.Chk検討潮位01.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(241, 69)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 15)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "使用"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(193, 69)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 15)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "終局"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(200, 24)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 15)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "堤頭方向"
        '
        'Chk検討潮位60
        '
        Me.Chk検討潮位60.AutoSize = True
        Me.Chk検討潮位60.Location = New System.Drawing.Point(155, 146)
        Me.Chk検討潮位60.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位60.Name = "Chk検討潮位60"
        Me.Chk検討潮位60.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位60.TabIndex = 12
        Me.Chk検討潮位60.UseVisualStyleBackColor = True
        '
        'Chk検討潮位50
        '
        Me.Chk検討潮位50.AutoSize = True
        Me.Chk検討潮位50.Location = New System.Drawing.Point(155, 121)
        Me.Chk検討潮位50.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位50.Name = "Chk検討潮位50"
        Me.Chk検討潮位50.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位50.TabIndex = 11
        Me.Chk検討潮位50.UseVisualStyleBackColor = True
        '
        'Chk検討潮位40
        '
        Me.Chk検討潮位40.AutoSize = True
        Me.Chk検討潮位40.Location = New System.Drawing.Point(155, 95)
        Me.Chk検討潮位40.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位40.Name = "Chk検討潮位40"
        Me.Chk検討潮位40.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位40.TabIndex = 10
        Me.Chk検討潮位40.UseVisualStyleBackColor = True
        '
        'Chk検討潮位20
        '
        Me.Chk検討潮位20.AutoSize = True
        Me.Chk検討潮位20.Location = New System.Drawing.Point(107, 146)
        Me.Chk検討潮位20.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位20.Name = "Chk検討潮位20"
        Me.Chk検討潮位20.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位20.TabIndex = 9
        Me.Chk検討潮位20.UseVisualStyleBackColor = True
        '
        'Chk検討潮位10
        '
        Me.Chk検討潮位10.AutoSize = True
        Me.Chk検討潮位10.Location = New System.Drawing.Point(107, 121)
        Me.Chk検討潮位10.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位10.Name = "Chk検討潮位10"
        Me.Chk検討潮位10.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位10.TabIndex = 8
        Me.Chk検討潮位10.UseVisualStyleBackColor = True
        '
        'Chk検討潮位00
        '
        Me.Chk検討潮位00.AutoSize = True
        Me.Chk検討潮位00.Location = New System.Drawing.Point(107, 95)
        Me.Chk検討潮位00.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk検討潮位00.Name = "Chk検討潮位00"
        Me.Chk検討潮位00.Size = New System.Drawing.Size(15, 14)
        Me.Chk検討潮位00.TabIndex = 7
        Me.Chk検討潮位00.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(145, 69)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 15)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "使用"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(99, 69)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 15)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "終局"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(107, 46)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "前壁波圧"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 149)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 15)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "任意潮位"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 121)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 15)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "L.W.L"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 96)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "H.W.L"
        '
        'Radio補正2Sw2
        '
        Me.Radio補正2Sw2.Location = New System.Drawing.Point(11, 49)
        Me.Radio補正2Sw2.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio補正2Sw2.Name = "Radio補正2Sw2"
        Me.Radio補正2Sw2.Size = New System.Drawing.Size(456, 56)
        Me.Radio補正2Sw2.TabIndex = 1
        Me.Radio補正2Sw2.TabStop = True
        Me.Radio補正2Sw2.Text = "港外側(海側)の補正後、法直側壁港内側(陸側)スパン(Ⅰ)の値を補正後の法直側壁港外側(海側)の値で置き換え港内側(陸側)の補正を行う"
        Me.Radio補正2Sw2.UseVisualStyleBackColor = True
        '
        'Radio補正2Sw1
        '
        Me.Radio補正2Sw1.AutoSize = True
        Me.Radio補正2Sw1.Location = New System.Drawing.Point(11, 25)
        Me.Radio補正2Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio補正2Sw1.Name = "Radio補正2Sw1"
        Me.Radio補正2Sw1.Size = New System.Drawing.Size(132, 19)
        Me.Radio補正2Sw1.TabIndex = 0
        Me.Radio補正2Sw1.TabStop = True
        Me.Radio補正2Sw1.Text = "通常の補正を行う"
        Me.Radio補正2Sw1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Radio補正2Sw2)
        Me.GroupBox7.Controls.Add(Me.Radio補正2Sw1)
        Me.GroupBox7.Location = New System.Drawing.Point(459, 340)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(483, 120)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "側壁隅角部の不釣合モーメント補正(法直方向室数が１室の場合)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.RadioButton1)
        Me.GroupBox8.Controls.Add(Me.RadioButton2)
        Me.GroupBox8.Location = New System.Drawing.Point(13, 501)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(438, 111)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "配筋結果の出力－側壁－算数字1の隅角部※非表示"
        Me.GroupBox8.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(8, 79)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(420, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "※未実装のため非表示　SokatuST()内のJ1KakkoFlgにリンクさせる！"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 52)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(224, 19)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "算数字2以降と同様に2段で出力"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(11, 25)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(166, 19)
        Me.RadioButton2.TabIndex = 6
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Ⅰ'、Ⅲ'のみ出力(従来)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Radio堤頭函側壁省略Sw1)
        Me.GroupBox9.Controls.Add(Me.Radio堤頭函側壁省略Sw0)
        Me.GroupBox9.Location = New System.Drawing.Point(459, 478)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(483, 86)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "堤頭函での側壁部材の省略"
        '
        'Radio堤頭函側壁省略Sw1
        '
        Me.Radio堤頭函側壁省略Sw1.AutoSize = True
        Me.Radio堤頭函側壁省略Sw1.Location = New System.Drawing.Point(11, 52)
        Me.Radio堤頭函側壁省略Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio堤頭函側壁省略Sw1.Name = "Radio堤頭函側壁省略Sw1"
        Me.Radio堤頭函側壁省略Sw1.Size = New System.Drawing.Size(315, 19)
        Me.Radio堤頭函側壁省略Sw1.TabIndex = 7
        Me.Radio堤頭函側壁省略Sw1.TabStop = True
        Me.Radio堤頭函側壁省略Sw1.Text = "法直堤頭側と法直堤幹側が等しい時に省略する"
        Me.Radio堤頭函側壁省略Sw1.UseVisualStyleBackColor = True
        '
        'Radio堤頭函側壁省略Sw0
        '
        Me.Radio堤頭函側壁省略Sw0.AutoSize = True
        Me.Radio堤頭函側壁省略Sw0.Location = New System.Drawing.Point(11, 25)
        Me.Radio堤頭函側壁省略Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radio堤頭函側壁省略Sw0.Name = "Radio堤頭函側壁省略Sw0"
        Me.Radio堤頭函側壁省略Sw0.Size = New System.Drawing.Size(91, 19)
        Me.Radio堤頭函側壁省略Sw0.TabIndex = 6
        Me.Radio堤頭函側壁省略Sw0.TabStop = True
        Me.Radio堤頭函側壁省略Sw0.Text = "省略しない"
        Me.Radio堤頭函側壁省略Sw0.UseVisualStyleBackColor = True
        '
        'Radioせん断ひび割れと疲労評価Sw1
        '
        Me.Radioせん断ひび割れと疲労評価Sw1.AutoSize = True
        Me.Radioせん断ひび割れと疲労評価Sw1.Location = New System.Drawing.Point(11, 50)
        Me.Radioせん断ひび割れと疲労評価Sw1.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioせん断ひび割れと疲労評価Sw1.Name = "Radioせん断ひび割れと疲労評価Sw1"
        Me.Radioせん断ひび割れと疲労評価Sw1.Size = New System.Drawing.Size(293, 19)
        Me.Radioせん断ひび割れと疲労評価Sw1.TabIndex = 2
        Me.Radioせん断ひび割れと疲労評価Sw1.TabStop = True
        Me.Radioせん断ひび割れと疲労評価Sw1.Text = "棒部材式(Vcd基準)による参考値を表示する"
        Me.Radioせん断ひび割れと疲労評価Sw1.UseVisualStyleBackColor = True
        '
        'Radioせん断ひび割れと疲労評価Sw0
        '
        Me.Radioせん断ひび割れと疲労評価Sw0.AutoSize = True
        Me.Radioせん断ひび割れと疲労評価Sw0.Location = New System.Drawing.Point(11, 24)
        Me.Radioせん断ひび割れと疲労評価Sw0.Margin = New System.Windows.Forms.Padding(4)
        Me.Radioせん断ひび割れと疲労評価Sw0.Name = "Radioせん断ひび割れと疲労評価Sw0"
        Me.Radioせん断ひび割れと疲労評価Sw0.Size = New System.Drawing.Size(91, 19)
        Me.Radioせん断ひび割れと疲労評価Sw0.TabIndex = 1
        Me.Radioせん断ひび割れと疲労評価Sw0.TabStop = True
        Me.Radioせん断ひび割れと疲労評価Sw0.Text = "実施しない"
        Me.Radioせん断ひび割れと疲労評価Sw0.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Radioせん断ひび割れと疲労評価Sw1)
        Me.GroupBox5.Controls.Add(Me.Radioせん断ひび割れと疲労評価Sw0)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 207)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(419, 137)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "せん断ひび割れ、及びせん断力に対する疲労寿命評価"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(8, 85)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(403, 34)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "※「フーチングのせん断力の検討」オプションで「ディープビーム(コンクリート標準示" &
    "方書2022)として検討」選択時のみ有効"
        '
        'frm枠外オプション
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 618)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button2)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm枠外オプション"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "枠外オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Radio底版全出力Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio底版全出力Sw0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio陸側載荷重1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio陸側載荷重0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioTKikaku1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTKikaku0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio背面土圧Sw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Radio背面土圧Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk検討潮位61 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位51 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位41 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位21 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位11 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位01 As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Chk検討潮位60 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位50 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位40 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位20 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位00 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Chk検討潮位62 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位52 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位42 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位22 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位12 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk検討潮位02 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Radio補正2Sw2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio補正2Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio堤頭函側壁省略Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio堤頭函側壁省略Sw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Radioせん断ひび割れと疲労評価Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radioせん断ひび割れと疲労評価Sw0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
