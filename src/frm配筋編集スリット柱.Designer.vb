<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm配筋編集スリット柱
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm配筋編集スリット柱))
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Pnl_Dmy0811 = New System.Windows.Forms.Panel()
        Me.Lbl_Dmy0811 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.AeC_GRID4 = New AEC_GRID()
        Me.AeC_GRID1 = New AEC_GRID()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Pnl_Dmy0811.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel32.SuspendLayout()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label59)
        Me.Panel57.Location = New System.Drawing.Point(29, 202)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(106, 19)
        Me.Panel57.TabIndex = 535
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(3, 2)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 12)
        Me.Label59.TabIndex = 13
        Me.Label59.Text = "間隔S(mm)"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label60)
        Me.Panel58.Location = New System.Drawing.Point(29, 220)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(106, 19)
        Me.Panel58.TabIndex = 536
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(3, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(51, 12)
        Me.Label60.TabIndex = 182
        Me.Label60.Text = "As(mm2)"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label52)
        Me.Panel51.Location = New System.Drawing.Point(1200, 39)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(59, 19)
        Me.Panel51.TabIndex = 533
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 13
        Me.Label52.Text = "中点"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label22)
        Me.Panel21.Location = New System.Drawing.Point(307, 58)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(59, 19)
        Me.Panel21.TabIndex = 509
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "中点"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label25)
        Me.Panel22.Location = New System.Drawing.Point(249, 40)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(117, 19)
        Me.Panel22.TabIndex = 508
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 12)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "B2=0.85m"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label28)
        Me.Panel25.Location = New System.Drawing.Point(249, 58)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(59, 19)
        Me.Panel25.TabIndex = 507
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(-1, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(59, 12)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "上側/下側"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label41)
        Me.Panel19.Location = New System.Drawing.Point(191, 58)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(59, 19)
        Me.Panel19.TabIndex = 500
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(15, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "中点"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Location = New System.Drawing.Point(133, 40)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(117, 19)
        Me.Panel5.TabIndex = 499
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 12)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "B1=0.85m"
        '
        'Pnl_Dmy0811
        '
        Me.Pnl_Dmy0811.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0811.Controls.Add(Me.Lbl_Dmy0811)
        Me.Pnl_Dmy0811.Location = New System.Drawing.Point(29, 76)
        Me.Pnl_Dmy0811.Name = "Pnl_Dmy0811"
        Me.Pnl_Dmy0811.Size = New System.Drawing.Size(106, 19)
        Me.Pnl_Dmy0811.TabIndex = 476
        '
        'Lbl_Dmy0811
        '
        Me.Lbl_Dmy0811.AutoSize = True
        Me.Lbl_Dmy0811.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_Dmy0811.Name = "Lbl_Dmy0811"
        Me.Lbl_Dmy0811.Size = New System.Drawing.Size(23, 12)
        Me.Lbl_Dmy0811.TabIndex = 13
        Me.Lbl_Dmy0811.Text = "径1"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Location = New System.Drawing.Point(133, 58)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(59, 19)
        Me.Panel4.TabIndex = 498
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(-1, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "上側/下側"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label24)
        Me.Panel27.Location = New System.Drawing.Point(48, 328)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(87, 19)
        Me.Panel27.TabIndex = 492
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 12)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Asn(cm2)"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label23)
        Me.Panel26.Location = New System.Drawing.Point(10, 238)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(125, 19)
        Me.Panel26.TabIndex = 493
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 12)
        Me.Label23.TabIndex = 182
        Me.Label23.Text = "h(cm)"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Location = New System.Drawing.Point(29, 94)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(106, 19)
        Me.Panel11.TabIndex = 477
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "本数"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(10, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 91)
        Me.Panel1.TabIndex = 478
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 38)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "配筋"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label21)
        Me.Panel24.Location = New System.Drawing.Point(10, 256)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(125, 19)
        Me.Panel24.TabIndex = 494
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "b(cm)"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Location = New System.Drawing.Point(29, 112)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(106, 19)
        Me.Panel8.TabIndex = 479
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "径2"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(29, 130)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(106, 19)
        Me.Panel3.TabIndex = 480
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "本数"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label11)
        Me.Panel15.Location = New System.Drawing.Point(29, 166)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(106, 19)
        Me.Panel15.TabIndex = 481
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "径"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label14)
        Me.Panel18.Location = New System.Drawing.Point(10, 292)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(125, 19)
        Me.Panel18.TabIndex = 486
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 12)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "As(cm2)"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Location = New System.Drawing.Point(29, 184)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(106, 19)
        Me.Panel14.TabIndex = 482
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "本数"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label8)
        Me.Panel13.Location = New System.Drawing.Point(10, 166)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(20, 73)
        Me.Panel13.TabIndex = 483
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(1, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 51)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "補強筋"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label6)
        Me.Panel12.Location = New System.Drawing.Point(10, 274)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(125, 19)
        Me.Panel12.TabIndex = 485
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 12)
        Me.Label6.TabIndex = 182
        Me.Label6.Text = "d(cm)"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label7)
        Me.Panel35.Location = New System.Drawing.Point(48, 310)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(87, 19)
        Me.Panel35.TabIndex = 484
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Md(kN･m)"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(588, 549)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(66, 24)
        Me.ButtonOK.TabIndex = 475
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label61)
        Me.Panel59.Location = New System.Drawing.Point(10, 310)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(20, 181)
        Me.Panel59.TabIndex = 537
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(1, 38)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(18, 73)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "終局  常時"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label62)
        Me.Panel60.Location = New System.Drawing.Point(48, 346)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(87, 19)
        Me.Panel60.TabIndex = 538
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(3, 2)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(62, 12)
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "Mud(kN･m)"
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label63)
        Me.Panel61.Location = New System.Drawing.Point(48, 364)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(87, 19)
        Me.Panel61.TabIndex = 539
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(3, 2)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(62, 12)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "γiMd/Mud"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label69)
        Me.Panel67.Location = New System.Drawing.Point(416, 310)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(87, 19)
        Me.Panel67.TabIndex = 549
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(3, 2)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 12)
        Me.Label69.TabIndex = 13
        Me.Label69.Text = "Wlim(cm)"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label70)
        Me.Panel68.Location = New System.Drawing.Point(416, 292)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(87, 19)
        Me.Panel68.TabIndex = 548
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(3, 2)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(37, 12)
        Me.Label70.TabIndex = 13
        Me.Label70.Text = "W(cm)"
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label71)
        Me.Panel69.Location = New System.Drawing.Point(397, 256)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(20, 73)
        Me.Panel69.TabIndex = 547
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(1, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(18, 63)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "ひび割れ"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label72)
        Me.Panel70.Location = New System.Drawing.Point(416, 274)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(87, 19)
        Me.Panel70.TabIndex = 546
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(-2, 2)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(75, 12)
        Me.Label72.TabIndex = 13
        Me.Label72.Text = "σse(N/mm2)"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label73)
        Me.Panel71.Location = New System.Drawing.Point(416, 256)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(87, 19)
        Me.Panel71.TabIndex = 545
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(3, 2)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(56, 12)
        Me.Label73.TabIndex = 13
        Me.Label73.Text = "Ms(kN･m)"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label75)
        Me.Panel73.Location = New System.Drawing.Point(416, 472)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(87, 19)
        Me.Panel73.TabIndex = 553
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(3, 2)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(84, 12)
        Me.Label75.TabIndex = 13
        Me.Label75.Text = "γiσc(N/mm2)"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label76)
        Me.Panel74.Location = New System.Drawing.Point(397, 436)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(20, 55)
        Me.Panel74.TabIndex = 552
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(1, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(18, 49)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "圧縮応力"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label77)
        Me.Panel75.Location = New System.Drawing.Point(416, 454)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(87, 19)
        Me.Panel75.TabIndex = 551
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(3, 2)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(83, 12)
        Me.Label77.TabIndex = 13
        Me.Label77.Text = "0.4f'ck(N/mm2)"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label78)
        Me.Panel76.Location = New System.Drawing.Point(416, 436)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(87, 19)
        Me.Panel76.TabIndex = 550
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(3, 2)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(56, 12)
        Me.Label78.TabIndex = 13
        Me.Label78.Text = "Ms(kN･m)"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label74)
        Me.Panel72.Location = New System.Drawing.Point(29, 310)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(20, 73)
        Me.Panel72.TabIndex = 554
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(1, 25)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(18, 25)
        Me.Label74.TabIndex = 3
        Me.Label74.Text = "曲げ"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label79)
        Me.Panel77.Location = New System.Drawing.Point(29, 382)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(20, 109)
        Me.Panel77.TabIndex = 560
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(1, 16)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(18, 44)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "せん断"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label80)
        Me.Panel78.Location = New System.Drawing.Point(48, 436)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(87, 19)
        Me.Panel78.TabIndex = 559
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(3, 2)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(56, 12)
        Me.Label80.TabIndex = 13
        Me.Label80.Text = "Vd(kN/m)"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label81)
        Me.Panel79.Location = New System.Drawing.Point(48, 418)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(87, 19)
        Me.Panel79.TabIndex = 558
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(3, 2)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(62, 12)
        Me.Label81.TabIndex = 13
        Me.Label81.Text = "Vsd(kN/m)"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label82)
        Me.Panel80.Location = New System.Drawing.Point(48, 400)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(87, 19)
        Me.Panel80.TabIndex = 557
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(3, 2)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(62, 12)
        Me.Label82.TabIndex = 13
        Me.Label82.Text = "Vcd(kN/m)"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label83)
        Me.Panel81.Location = New System.Drawing.Point(48, 382)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(87, 19)
        Me.Panel81.TabIndex = 556
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(3, 2)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(62, 12)
        Me.Label83.TabIndex = 13
        Me.Label83.Text = "Vyd(kN/m)"
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label84)
        Me.Panel82.Location = New System.Drawing.Point(48, 472)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(87, 19)
        Me.Panel82.TabIndex = 562
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(3, 2)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(60, 12)
        Me.Label84.TabIndex = 13
        Me.Label84.Text = "γiVd/Vyd"
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label85)
        Me.Panel83.Location = New System.Drawing.Point(48, 454)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(87, 19)
        Me.Panel83.TabIndex = 561
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(3, 2)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(60, 12)
        Me.Label85.TabIndex = 13
        Me.Label85.Text = "γiVd/Vcd"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label86)
        Me.Panel84.Location = New System.Drawing.Point(416, 238)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(87, 19)
        Me.Panel84.TabIndex = 575
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(3, 2)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(60, 12)
        Me.Label86.TabIndex = 13
        Me.Label86.Text = "γiVd/Vyd"
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label87)
        Me.Panel85.Location = New System.Drawing.Point(416, 220)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(87, 19)
        Me.Panel85.TabIndex = 574
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(3, 2)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(60, 12)
        Me.Label87.TabIndex = 13
        Me.Label87.Text = "γiVd/Vcd"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label88)
        Me.Panel86.Location = New System.Drawing.Point(397, 148)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(20, 109)
        Me.Panel86.TabIndex = 573
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(1, 16)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(18, 44)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "せん断"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label89)
        Me.Panel87.Location = New System.Drawing.Point(416, 202)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(87, 19)
        Me.Panel87.TabIndex = 572
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(3, 2)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(56, 12)
        Me.Label89.TabIndex = 13
        Me.Label89.Text = "Vd(kN/m)"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label90)
        Me.Panel88.Location = New System.Drawing.Point(416, 184)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(87, 19)
        Me.Panel88.TabIndex = 571
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(3, 2)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 12)
        Me.Label90.TabIndex = 13
        Me.Label90.Text = "Vsd(kN/m)"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label91)
        Me.Panel89.Location = New System.Drawing.Point(416, 166)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(87, 19)
        Me.Panel89.TabIndex = 570
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(3, 2)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(62, 12)
        Me.Label91.TabIndex = 13
        Me.Label91.Text = "Vcd(kN/m)"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label92)
        Me.Panel90.Location = New System.Drawing.Point(416, 148)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(87, 19)
        Me.Panel90.TabIndex = 569
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(3, 2)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(62, 12)
        Me.Label92.TabIndex = 13
        Me.Label92.Text = "Vyd(kN/m)"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label93)
        Me.Panel91.Location = New System.Drawing.Point(397, 76)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(20, 73)
        Me.Panel91.TabIndex = 568
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(1, 25)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(18, 25)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "曲げ"
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label94)
        Me.Panel92.Location = New System.Drawing.Point(416, 130)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(87, 19)
        Me.Panel92.TabIndex = 567
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(3, 2)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(62, 12)
        Me.Label94.TabIndex = 13
        Me.Label94.Text = "γiMd/Mud"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label95)
        Me.Panel93.Location = New System.Drawing.Point(416, 112)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(87, 19)
        Me.Panel93.TabIndex = 566
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(3, 2)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 12)
        Me.Label95.TabIndex = 13
        Me.Label95.Text = "Mud(kN･m)"
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label96)
        Me.Panel94.Location = New System.Drawing.Point(378, 76)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(20, 181)
        Me.Panel94.TabIndex = 565
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(1, 38)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(18, 73)
        Me.Label96.TabIndex = 3
        Me.Label96.Text = "終局  地震時"
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label97)
        Me.Panel95.Location = New System.Drawing.Point(416, 94)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(87, 19)
        Me.Panel95.TabIndex = 564
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(3, 2)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(54, 12)
        Me.Label97.TabIndex = 13
        Me.Label97.Text = "Asn(cm2)"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label98)
        Me.Panel96.Location = New System.Drawing.Point(416, 76)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(87, 19)
        Me.Panel96.TabIndex = 563
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(3, 2)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(56, 12)
        Me.Label98.TabIndex = 13
        Me.Label98.Text = "Md(kN･m)"
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label99)
        Me.Panel97.Location = New System.Drawing.Point(378, 256)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(20, 235)
        Me.Panel97.TabIndex = 576
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(1, 92)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(18, 73)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "使用"
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label100)
        Me.Panel98.Location = New System.Drawing.Point(416, 418)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(87, 19)
        Me.Panel98.TabIndex = 583
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(3, 2)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(60, 12)
        Me.Label100.TabIndex = 13
        Me.Label100.Text = "γiVd/Vyd"
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Label101)
        Me.Panel99.Location = New System.Drawing.Point(416, 400)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(87, 19)
        Me.Panel99.TabIndex = 582
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(3, 2)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(60, 12)
        Me.Label101.TabIndex = 13
        Me.Label101.Text = "γiVd/Vcd"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label102)
        Me.Panel100.Location = New System.Drawing.Point(397, 328)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(20, 109)
        Me.Panel100.TabIndex = 581
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(1, 35)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(18, 44)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "せん断"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label103)
        Me.Panel101.Location = New System.Drawing.Point(416, 382)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(87, 19)
        Me.Panel101.TabIndex = 580
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(3, 2)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(56, 12)
        Me.Label103.TabIndex = 13
        Me.Label103.Text = "Vd(kN/m)"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Label104)
        Me.Panel102.Location = New System.Drawing.Point(416, 364)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(87, 19)
        Me.Panel102.TabIndex = 579
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(3, 2)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(62, 12)
        Me.Label104.TabIndex = 13
        Me.Label104.Text = "Vsd(kN/m)"
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Label105)
        Me.Panel103.Location = New System.Drawing.Point(416, 346)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(87, 19)
        Me.Panel103.TabIndex = 578
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(3, 2)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(62, 12)
        Me.Label105.TabIndex = 13
        Me.Label105.Text = "Vcd(kN/m)"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label106)
        Me.Panel104.Location = New System.Drawing.Point(416, 328)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(87, 19)
        Me.Panel104.TabIndex = 577
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(3, 2)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(62, 12)
        Me.Label106.TabIndex = 13
        Me.Label106.Text = "Vyd(kN/m)"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(134, 76)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox1.TabIndex = 591
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(134, 94)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(116, 19)
        Me.TextBox1.TabIndex = 592
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(134, 130)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(116, 19)
        Me.TextBox2.TabIndex = 594
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(134, 112)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox2.TabIndex = 593
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(134, 184)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(116, 19)
        Me.TextBox3.TabIndex = 596
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(134, 166)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox3.TabIndex = 595
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(134, 202)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(116, 19)
        Me.TextBox4.TabIndex = 597
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(250, 202)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(116, 19)
        Me.TextBox5.TabIndex = 604
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(250, 184)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(116, 19)
        Me.TextBox6.TabIndex = 603
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(250, 166)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox4.TabIndex = 602
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(250, 130)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(116, 19)
        Me.TextBox7.TabIndex = 601
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(250, 112)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox5.TabIndex = 600
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(250, 94)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(116, 19)
        Me.TextBox8.TabIndex = 599
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(250, 76)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox6.TabIndex = 598
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(676, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(59, 19)
        Me.Panel2.TabIndex = 612
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "中点"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Location = New System.Drawing.Point(618, 40)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(117, 19)
        Me.Panel6.TabIndex = 611
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 12)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "B2=0.85m"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Location = New System.Drawing.Point(618, 58)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(59, 19)
        Me.Panel7.TabIndex = 610
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(-1, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 12)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "上側/下側"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Location = New System.Drawing.Point(560, 58)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(59, 19)
        Me.Panel9.TabIndex = 609
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "中点"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Location = New System.Drawing.Point(502, 40)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(117, 19)
        Me.Panel10.TabIndex = 608
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 12)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "B1=0.85m"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label17)
        Me.Panel16.Location = New System.Drawing.Point(502, 58)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(59, 19)
        Me.Panel16.TabIndex = 607
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(-1, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "上側/下側"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(669, 549)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(66, 24)
        Me.Button7.TabIndex = 614
        Me.Button7.Text = "キャンセル"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label18)
        Me.Panel17.Location = New System.Drawing.Point(29, 148)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(106, 19)
        Me.Panel17.TabIndex = 615
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 182
        Me.Label18.Text = "段数"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(250, 147)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox7.TabIndex = 617
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(134, 147)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(116, 20)
        Me.ComboBox8.TabIndex = 616
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(380, 508)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 12)
        Me.Label20.TabIndex = 631
        Me.Label20.Text = "※上部梁／下部梁は中点列は""－"""
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(584, 8)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(76, 27)
        Me.Button9.TabIndex = 639
        Me.Button9.Text = "スリット8"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(502, 8)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(76, 27)
        Me.Button8.TabIndex = 638
        Me.Button8.Text = "スリット7"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(420, 8)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(76, 27)
        Me.Button6.TabIndex = 637
        Me.Button6.Text = "スリット6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(338, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(76, 27)
        Me.Button5.TabIndex = 636
        Me.Button5.Text = "下部梁E室"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(256, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 27)
        Me.Button4.TabIndex = 635
        Me.Button4.Text = "上部梁D室"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(174, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(76, 27)
        Me.Button3.TabIndex = 634
        Me.Button3.Text = "側壁スリット3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(92, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 27)
        Me.Button2.TabIndex = 633
        Me.Button2.Text = "隔壁スリット2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 27)
        Me.Button1.TabIndex = 632
        Me.Button1.Text = "スリット柱1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(470, 525)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(108, 48)
        Me.Button10.TabIndex = 640
        Me.Button10.Text = "現在の配筋を他のXXにも定期用"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label26)
        Me.Panel20.Location = New System.Drawing.Point(29, 490)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(20, 91)
        Me.Panel20.TabIndex = 646
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(1, 26)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 51)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "軸方向"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label27)
        Me.Panel23.Location = New System.Drawing.Point(48, 544)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(87, 19)
        Me.Panel23.TabIndex = 645
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 12)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Nud(kN･m)"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label29)
        Me.Panel28.Location = New System.Drawing.Point(48, 526)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(87, 19)
        Me.Panel28.TabIndex = 644
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 12)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Asn(cm2)"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label31)
        Me.Panel30.Location = New System.Drawing.Point(48, 508)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(87, 19)
        Me.Panel30.TabIndex = 642
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(3, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 12)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Td(kN/m)"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label32)
        Me.Panel31.Location = New System.Drawing.Point(48, 490)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(87, 19)
        Me.Panel31.TabIndex = 641
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "荷重状態"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label30)
        Me.Panel29.Location = New System.Drawing.Point(48, 562)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(87, 19)
        Me.Panel29.TabIndex = 647
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 12)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "γiTd/Nud"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label33)
        Me.Panel32.Location = New System.Drawing.Point(10, 490)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(20, 91)
        Me.Panel32.TabIndex = 648
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(1, 34)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(18, 34)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "終局"
        '
        'AeC_GRID4
        '
        Me.AeC_GRID4.AEC_Cell_EditFlg = True
        Me.AeC_GRID4.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID4.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID4.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID4.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID4.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID4.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID4.AEC_EnterFlg = False
        Me.AeC_GRID4.AEC_GridName = ""
        Me.AeC_GRID4.AEC_Gyo_CFlg = False
        Me.AeC_GRID4.AEC_Gyo_Nmax = 0
        Me.AeC_GRID4.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID4.AEC_HelpMsgFlag = False
        Me.AeC_GRID4.AEC_Img_Enb_Change = 0
        Me.AeC_GRID4.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID4.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID4.AEC_LineMenuFlag = False
        Me.AeC_GRID4.AEC_LineNoFlag = False
        Me.AeC_GRID4.AEC_ReadOnly_Flg = False
        Me.AeC_GRID4.AEC_RowCount = 0
        Me.AeC_GRID4.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID4.AllowUserToAddRows = False
        Me.AeC_GRID4.AllowUserToDeleteRows = False
        Me.AeC_GRID4.AllowUserToResizeColumns = False
        Me.AeC_GRID4.AllowUserToResizeRows = False
        Me.AeC_GRID4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID4.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID4.Location = New System.Drawing.Point(502, 76)
        Me.AeC_GRID4.Name = "AeC_GRID4"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID4.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID4.RowTemplate.Height = 18
        Me.AeC_GRID4.ShowCellToolTips = False
        Me.AeC_GRID4.Size = New System.Drawing.Size(233, 415)
        Me.AeC_GRID4.TabIndex = 613
        '
        'AeC_GRID1
        '
        Me.AeC_GRID1.AEC_Cell_EditFlg = True
        Me.AeC_GRID1.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID1.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID1.AEC_EnterFlg = False
        Me.AeC_GRID1.AEC_GridName = ""
        Me.AeC_GRID1.AEC_Gyo_CFlg = False
        Me.AeC_GRID1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID1.AEC_HelpMsgFlag = False
        Me.AeC_GRID1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID1.AEC_LineMenuFlag = False
        Me.AeC_GRID1.AEC_LineNoFlag = False
        Me.AeC_GRID1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID1.AEC_RowCount = 0
        Me.AeC_GRID1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID1.AllowUserToAddRows = False
        Me.AeC_GRID1.AllowUserToDeleteRows = False
        Me.AeC_GRID1.AllowUserToResizeColumns = False
        Me.AeC_GRID1.AllowUserToResizeRows = False
        Me.AeC_GRID1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID1.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID1.Location = New System.Drawing.Point(134, 220)
        Me.AeC_GRID1.Name = "AeC_GRID1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID1.RowTemplate.Height = 18
        Me.AeC_GRID1.ShowCellToolTips = False
        Me.AeC_GRID1.Size = New System.Drawing.Size(232, 361)
        Me.AeC_GRID1.TabIndex = 605
        '
        'frm配筋編集スリット柱
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 589)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel29)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel30)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.AeC_GRID4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.AeC_GRID1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Panel98)
        Me.Controls.Add(Me.Panel99)
        Me.Controls.Add(Me.Panel100)
        Me.Controls.Add(Me.Panel101)
        Me.Controls.Add(Me.Panel102)
        Me.Controls.Add(Me.Panel103)
        Me.Controls.Add(Me.Panel104)
        Me.Controls.Add(Me.Panel97)
        Me.Controls.Add(Me.Panel84)
        Me.Controls.Add(Me.Panel85)
        Me.Controls.Add(Me.Panel86)
        Me.Controls.Add(Me.Panel87)
        Me.Controls.Add(Me.Panel88)
        Me.Controls.Add(Me.Panel89)
        Me.Controls.Add(Me.Panel90)
        Me.Controls.Add(Me.Panel91)
        Me.Controls.Add(Me.Panel92)
        Me.Controls.Add(Me.Panel93)
        Me.Controls.Add(Me.Panel94)
        Me.Controls.Add(Me.Panel95)
        Me.Controls.Add(Me.Panel96)
        Me.Controls.Add(Me.Panel82)
        Me.Controls.Add(Me.Panel83)
        Me.Controls.Add(Me.Panel77)
        Me.Controls.Add(Me.Panel78)
        Me.Controls.Add(Me.Panel79)
        Me.Controls.Add(Me.Panel80)
        Me.Controls.Add(Me.Panel81)
        Me.Controls.Add(Me.Panel72)
        Me.Controls.Add(Me.Panel73)
        Me.Controls.Add(Me.Panel74)
        Me.Controls.Add(Me.Panel75)
        Me.Controls.Add(Me.Panel76)
        Me.Controls.Add(Me.Panel67)
        Me.Controls.Add(Me.Panel68)
        Me.Controls.Add(Me.Panel69)
        Me.Controls.Add(Me.Panel70)
        Me.Controls.Add(Me.Panel71)
        Me.Controls.Add(Me.Panel61)
        Me.Controls.Add(Me.Panel60)
        Me.Controls.Add(Me.Panel59)
        Me.Controls.Add(Me.Panel57)
        Me.Controls.Add(Me.Panel58)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Pnl_Dmy0811)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.ButtonOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm配筋編集スリット柱"
        Me.Text = "スリット柱－限界状態設計法"
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Pnl_Dmy0811.ResumeLayout(False)
        Me.Pnl_Dmy0811.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel97.ResumeLayout(False)
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0811 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Dmy0811 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Panel99 As System.Windows.Forms.Panel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Panel100 As System.Windows.Forms.Panel
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Panel102 As System.Windows.Forms.Panel
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Panel104 As System.Windows.Forms.Panel
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents AeC_GRID1 As TorveLio.AEC_GRID
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID4 As TorveLio.AEC_GRID
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
End Class
