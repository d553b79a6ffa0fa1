<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm疲労各波高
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm疲労各波高))
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Pnl_Dmy0800 = New System.Windows.Forms.Panel()
        Me.Lbl_Dmy0800 = New System.Windows.Forms.Label()
        Me.Pnl_Dmy0811 = New System.Windows.Forms.Panel()
        Me.Lbl_Dmy0811 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.LblYGai = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Lbl山底外 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Lbl山底内 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Lbl谷底内 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Lbl谷底外 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LblYNai = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.LblTNai = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.LblTGai = New System.Windows.Forms.Label()
        Me.Lbl注釈揚圧力 = New System.Windows.Forms.Label()
        Me.AeC_GRIDHirou = New TorveLio.AEC_GRID()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel11.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Pnl_Dmy0800.SuspendLayout()
        Me.Pnl_Dmy0811.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        CType(Me.AeC_GRIDHirou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Location = New System.Drawing.Point(69, 86)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(89, 19)
        Me.Panel11.TabIndex = 274
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 12)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "作用力(kN/m2)"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.Cyan
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label45)
        Me.Panel40.Location = New System.Drawing.Point(12, 50)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(20, 469)
        Me.Panel40.TabIndex = 273
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(2, 225)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 56)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "波の山"
        '
        'Pnl_Dmy0800
        '
        Me.Pnl_Dmy0800.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0800.Controls.Add(Me.Lbl_Dmy0800)
        Me.Pnl_Dmy0800.Location = New System.Drawing.Point(31, 68)
        Me.Pnl_Dmy0800.Name = "Pnl_Dmy0800"
        Me.Pnl_Dmy0800.Size = New System.Drawing.Size(20, 361)
        Me.Pnl_Dmy0800.TabIndex = 258
        '
        'Lbl_Dmy0800
        '
        Me.Lbl_Dmy0800.Location = New System.Drawing.Point(1, 166)
        Me.Lbl_Dmy0800.Name = "Lbl_Dmy0800"
        Me.Lbl_Dmy0800.Size = New System.Drawing.Size(16, 28)
        Me.Lbl_Dmy0800.TabIndex = 3
        Me.Lbl_Dmy0800.Text = "波力"
        '
        'Pnl_Dmy0811
        '
        Me.Pnl_Dmy0811.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0811.Controls.Add(Me.Lbl_Dmy0811)
        Me.Pnl_Dmy0811.Location = New System.Drawing.Point(69, 68)
        Me.Pnl_Dmy0811.Name = "Pnl_Dmy0811"
        Me.Pnl_Dmy0811.Size = New System.Drawing.Size(89, 19)
        Me.Pnl_Dmy0811.TabIndex = 264
        '
        'Lbl_Dmy0811
        '
        Me.Lbl_Dmy0811.AutoSize = True
        Me.Lbl_Dmy0811.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_Dmy0811.Name = "Lbl_Dmy0811"
        Me.Lbl_Dmy0811.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_Dmy0811.TabIndex = 13
        Me.Lbl_Dmy0811.Text = "位置(m)"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(50, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 37)
        Me.Panel1.TabIndex = 277
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "①"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(50, 104)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 37)
        Me.Panel2.TabIndex = 280
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(1, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "②"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(69, 122)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(89, 19)
        Me.Panel3.TabIndex = 279
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 12)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "作用力(kN/m2)"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Location = New System.Drawing.Point(69, 104)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(89, 19)
        Me.Panel8.TabIndex = 278
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "位置(m)"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Location = New System.Drawing.Point(50, 176)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(20, 37)
        Me.Panel9.TabIndex = 286
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(1, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 21)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "④"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Location = New System.Drawing.Point(69, 194)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(89, 19)
        Me.Panel10.TabIndex = 285
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 12)
        Me.Label6.TabIndex = 182
        Me.Label6.Text = "作用力(kN/m2)"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Location = New System.Drawing.Point(69, 176)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(89, 19)
        Me.Panel12.TabIndex = 284
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "位置(m)"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label8)
        Me.Panel13.Location = New System.Drawing.Point(50, 140)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(20, 37)
        Me.Panel13.TabIndex = 283
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(1, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 21)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "③"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Location = New System.Drawing.Point(69, 158)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(89, 19)
        Me.Panel14.TabIndex = 282
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 12)
        Me.Label9.TabIndex = 182
        Me.Label9.Text = "作用力(kN/m2)"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label11)
        Me.Panel15.Location = New System.Drawing.Point(69, 140)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(89, 19)
        Me.Panel15.TabIndex = 281
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 12)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "位置(m)"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label12)
        Me.Panel16.Location = New System.Drawing.Point(50, 212)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(20, 37)
        Me.Panel16.TabIndex = 289
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(1, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 21)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "⑤"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label13)
        Me.Panel17.Location = New System.Drawing.Point(69, 230)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(89, 19)
        Me.Panel17.TabIndex = 288
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 12)
        Me.Label13.TabIndex = 182
        Me.Label13.Text = "作用力(kN/m2)"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label14)
        Me.Panel18.Location = New System.Drawing.Point(69, 212)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(89, 19)
        Me.Panel18.TabIndex = 287
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 12)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "位置(m)"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label15)
        Me.Panel19.Location = New System.Drawing.Point(50, 392)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(20, 37)
        Me.Panel19.TabIndex = 304
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(1, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 21)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "⑩"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label16)
        Me.Panel20.Location = New System.Drawing.Point(69, 410)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(89, 19)
        Me.Panel20.TabIndex = 303
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 12)
        Me.Label16.TabIndex = 182
        Me.Label16.Text = "作用力(kN/m2)"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label17)
        Me.Panel21.Location = New System.Drawing.Point(69, 392)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(89, 19)
        Me.Panel21.TabIndex = 302
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "位置(m)"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label18)
        Me.Panel22.Location = New System.Drawing.Point(50, 356)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(20, 37)
        Me.Panel22.TabIndex = 301
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(1, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 21)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "⑨"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label20)
        Me.Panel23.Location = New System.Drawing.Point(69, 374)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(89, 19)
        Me.Panel23.TabIndex = 300
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 12)
        Me.Label20.TabIndex = 182
        Me.Label20.Text = "作用力(kN/m2)"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label21)
        Me.Panel24.Location = New System.Drawing.Point(69, 356)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(89, 19)
        Me.Panel24.TabIndex = 299
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "位置(m)"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label22)
        Me.Panel25.Location = New System.Drawing.Point(50, 320)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(20, 37)
        Me.Panel25.TabIndex = 298
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(1, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 21)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "⑧"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label23)
        Me.Panel26.Location = New System.Drawing.Point(69, 338)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(89, 19)
        Me.Panel26.TabIndex = 297
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 12)
        Me.Label23.TabIndex = 182
        Me.Label23.Text = "作用力(kN/m2)"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label24)
        Me.Panel27.Location = New System.Drawing.Point(69, 320)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(89, 19)
        Me.Panel27.TabIndex = 296
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 12)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "位置(m)"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label25)
        Me.Panel28.Location = New System.Drawing.Point(50, 284)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(20, 37)
        Me.Panel28.TabIndex = 295
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(1, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 21)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "⑦"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label26)
        Me.Panel29.Location = New System.Drawing.Point(69, 302)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(89, 19)
        Me.Panel29.TabIndex = 294
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 12)
        Me.Label26.TabIndex = 182
        Me.Label26.Text = "作用力(kN/m2)"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label27)
        Me.Panel30.Location = New System.Drawing.Point(69, 284)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(89, 19)
        Me.Panel30.TabIndex = 293
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 12)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "位置(m)"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label28)
        Me.Panel31.Location = New System.Drawing.Point(50, 248)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(20, 37)
        Me.Panel31.TabIndex = 292
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(1, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 21)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "⑥"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label29)
        Me.Panel32.Location = New System.Drawing.Point(69, 266)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(89, 19)
        Me.Panel32.TabIndex = 291
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 12)
        Me.Label29.TabIndex = 182
        Me.Label29.Text = "作用力(kN/m2)"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label30)
        Me.Panel33.Location = New System.Drawing.Point(69, 248)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(89, 19)
        Me.Panel33.TabIndex = 290
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 12)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "位置(m)"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.LblYGai)
        Me.Panel34.Location = New System.Drawing.Point(93, 428)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(65, 19)
        Me.Panel34.TabIndex = 305
        '
        'LblYGai
        '
        Me.LblYGai.AutoSize = True
        Me.LblYGai.Location = New System.Drawing.Point(6, 3)
        Me.LblYGai.Name = "LblYGai"
        Me.LblYGai.Size = New System.Drawing.Size(41, 12)
        Me.LblYGai.TabIndex = 182
        Me.LblYGai.Text = "港外側"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label32)
        Me.Panel36.Location = New System.Drawing.Point(31, 464)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(20, 55)
        Me.Panel36.TabIndex = 306
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(1, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 56)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "底版反力"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Lbl山底外)
        Me.Panel38.Location = New System.Drawing.Point(50, 464)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(108, 19)
        Me.Panel38.TabIndex = 307
        '
        'Lbl山底外
        '
        Me.Lbl山底外.AutoSize = True
        Me.Lbl山底外.Location = New System.Drawing.Point(9, 2)
        Me.Lbl山底外.Name = "Lbl山底外"
        Me.Lbl山底外.Size = New System.Drawing.Size(84, 12)
        Me.Lbl山底外.TabIndex = 13
        Me.Lbl山底外.Text = "港外側(kN/m2)"
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl山底内)
        Me.Panel37.Location = New System.Drawing.Point(50, 482)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(108, 19)
        Me.Panel37.TabIndex = 308
        '
        'Lbl山底内
        '
        Me.Lbl山底内.AutoSize = True
        Me.Lbl山底内.Location = New System.Drawing.Point(9, 2)
        Me.Lbl山底内.Name = "Lbl山底内"
        Me.Lbl山底内.Size = New System.Drawing.Size(84, 12)
        Me.Lbl山底内.TabIndex = 13
        Me.Lbl山底内.Text = "港内側(kN/m2)"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label35)
        Me.Panel39.Location = New System.Drawing.Point(50, 500)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(108, 19)
        Me.Panel39.TabIndex = 309
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 2)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 12)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "幅(m)"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label36)
        Me.Panel41.Location = New System.Drawing.Point(50, 590)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(108, 19)
        Me.Panel41.TabIndex = 314
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(9, 2)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "幅(m)"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Lbl谷底内)
        Me.Panel42.Location = New System.Drawing.Point(50, 572)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(108, 19)
        Me.Panel42.TabIndex = 313
        '
        'Lbl谷底内
        '
        Me.Lbl谷底内.AutoSize = True
        Me.Lbl谷底内.Location = New System.Drawing.Point(9, 2)
        Me.Lbl谷底内.Name = "Lbl谷底内"
        Me.Lbl谷底内.Size = New System.Drawing.Size(84, 12)
        Me.Lbl谷底内.TabIndex = 13
        Me.Lbl谷底内.Text = "港内側(kN/m2)"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl谷底外)
        Me.Panel43.Location = New System.Drawing.Point(50, 554)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(108, 19)
        Me.Panel43.TabIndex = 312
        '
        'Lbl谷底外
        '
        Me.Lbl谷底外.AutoSize = True
        Me.Lbl谷底外.Location = New System.Drawing.Point(9, 2)
        Me.Lbl谷底外.Name = "Lbl谷底外"
        Me.Lbl谷底外.Size = New System.Drawing.Size(84, 12)
        Me.Lbl谷底外.TabIndex = 13
        Me.Lbl谷底外.Text = "港外側(kN/m2)"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label39)
        Me.Panel44.Location = New System.Drawing.Point(31, 554)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(20, 55)
        Me.Panel44.TabIndex = 311
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(1, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 56)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "底版反力"
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.Lime
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label41)
        Me.Panel46.Location = New System.Drawing.Point(12, 518)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(20, 91)
        Me.Panel46.TabIndex = 315
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(2, 27)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 56)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "波の谷"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Location = New System.Drawing.Point(31, 50)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(127, 19)
        Me.Panel4.TabIndex = 316
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 12)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "HD(m)"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Location = New System.Drawing.Point(12, 31)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(146, 20)
        Me.Panel5.TabIndex = 317
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(85, 12)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "n(単位：1000回)"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(763, 627)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 34)
        Me.Button1.TabIndex = 318
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(880, 627)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 34)
        Me.Button2.TabIndex = 319
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(16, 617)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(209, 12)
        Me.Label44.TabIndex = 321
        Me.Label44.Text = "※HDは左から降順に詰めて入力して下さい"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 663)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(232, 12)
        Me.Label43.TabIndex = 320
        Me.Label43.Text = "※スリット部の場合は揚圧力はいらない(非表示)"
        Me.Label43.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LblYNai)
        Me.Panel6.Location = New System.Drawing.Point(93, 446)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(65, 19)
        Me.Panel6.TabIndex = 322
        '
        'LblYNai
        '
        Me.LblYNai.AutoSize = True
        Me.LblYNai.Location = New System.Drawing.Point(6, 3)
        Me.LblYNai.Name = "LblYNai"
        Me.LblYNai.Size = New System.Drawing.Size(41, 12)
        Me.LblYNai.TabIndex = 182
        Me.LblYNai.Text = "港内側"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Location = New System.Drawing.Point(31, 428)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(63, 37)
        Me.Panel7.TabIndex = 323
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 12)
        Me.Label37.TabIndex = 324
        Me.Label37.Text = "(kN/m2)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "揚圧力"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label38)
        Me.Panel35.Controls.Add(Me.Label46)
        Me.Panel35.Location = New System.Drawing.Point(31, 518)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(63, 37)
        Me.Panel35.TabIndex = 326
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 12)
        Me.Label38.TabIndex = 324
        Me.Label38.Text = "(kN/m2)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "揚圧力"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.LblTNai)
        Me.Panel47.Location = New System.Drawing.Point(93, 536)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(65, 19)
        Me.Panel47.TabIndex = 325
        '
        'LblTNai
        '
        Me.LblTNai.AutoSize = True
        Me.LblTNai.Location = New System.Drawing.Point(6, 3)
        Me.LblTNai.Name = "LblTNai"
        Me.LblTNai.Size = New System.Drawing.Size(41, 12)
        Me.LblTNai.TabIndex = 182
        Me.LblTNai.Text = "港内側"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.LblTGai)
        Me.Panel48.Location = New System.Drawing.Point(93, 518)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(65, 19)
        Me.Panel48.TabIndex = 324
        '
        'LblTGai
        '
        Me.LblTGai.AutoSize = True
        Me.LblTGai.Location = New System.Drawing.Point(6, 3)
        Me.LblTGai.Name = "LblTGai"
        Me.LblTGai.Size = New System.Drawing.Size(41, 12)
        Me.LblTGai.TabIndex = 182
        Me.LblTGai.Text = "港外側"
        '
        'Lbl注釈揚圧力
        '
        Me.Lbl注釈揚圧力.AutoSize = True
        Me.Lbl注釈揚圧力.ForeColor = System.Drawing.Color.Blue
        Me.Lbl注釈揚圧力.Location = New System.Drawing.Point(16, 647)
        Me.Lbl注釈揚圧力.Name = "Lbl注釈揚圧力"
        Me.Lbl注釈揚圧力.Size = New System.Drawing.Size(77, 12)
        Me.Lbl注釈揚圧力.TabIndex = 327
        Me.Lbl注釈揚圧力.Text = "※揚圧力注釈"
        '
        'AeC_GRIDHirou
        '
        Me.AeC_GRIDHirou.AEC_Cell_EditFlg = True
        Me.AeC_GRIDHirou.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRIDHirou.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRIDHirou.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRIDHirou.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRIDHirou.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRIDHirou.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRIDHirou.AEC_EnterFlg = False
        Me.AeC_GRIDHirou.AEC_GridName = ""
        Me.AeC_GRIDHirou.AEC_Gyo_CFlg = False
        Me.AeC_GRIDHirou.AEC_Gyo_Nmax = 0
        Me.AeC_GRIDHirou.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRIDHirou.AEC_HelpMsgFlag = False
        Me.AeC_GRIDHirou.AEC_Img_Enb_Change = CType(0, Short)
        Me.AeC_GRIDHirou.AEC_KeyCmdDelFlg = False
        Me.AeC_GRIDHirou.AEC_LeaveEv_Flg = CType(0, Short)
        Me.AeC_GRIDHirou.AEC_LineMenuFlag = False
        Me.AeC_GRIDHirou.AEC_LineNoFlag = False
        Me.AeC_GRIDHirou.AEC_ReadOnly_Flg = False
        Me.AeC_GRIDHirou.AEC_RowCount = 0
        Me.AeC_GRIDHirou.AEC_SelectCellColor_Flg = False
        Me.AeC_GRIDHirou.AllowUserToAddRows = False
        Me.AeC_GRIDHirou.AllowUserToDeleteRows = False
        Me.AeC_GRIDHirou.AllowUserToResizeColumns = False
        Me.AeC_GRIDHirou.AllowUserToResizeRows = False
        Me.AeC_GRIDHirou.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRIDHirou.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRIDHirou.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRIDHirou.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRIDHirou.Location = New System.Drawing.Point(157, 31)
        Me.AeC_GRIDHirou.Name = "AeC_GRIDHirou"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRIDHirou.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRIDHirou.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRIDHirou.RowTemplate.Height = 18
        Me.AeC_GRIDHirou.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRIDHirou.ShowCellToolTips = False
        Me.AeC_GRIDHirou.Size = New System.Drawing.Size(302, 277)
        Me.AeC_GRIDHirou.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(16, 633)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(428, 12)
        Me.Label31.TabIndex = 328
        Me.Label31.Text = "※列を削除」する場合は、底版反力－幅に0.000を入力し本ダイアログを開き直してください"
        '
        'frm疲労各波高
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1007, 693)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Lbl注釈揚圧力)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.Panel47)
        Me.Controls.Add(Me.Panel48)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.AeC_GRIDHirou)
        Me.Controls.Add(Me.Pnl_Dmy0811)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Pnl_Dmy0800)
        Me.Controls.Add(Me.Panel29)
        Me.Controls.Add(Me.Panel46)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel40)
        Me.Controls.Add(Me.Panel30)
        Me.Controls.Add(Me.Panel41)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Panel42)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel43)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel44)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel39)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel37)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel38)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel34)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel5)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm疲労各波高"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "最大波高除く各波高詳細"
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Pnl_Dmy0800.ResumeLayout(False)
        Me.Pnl_Dmy0811.ResumeLayout(False)
        Me.Pnl_Dmy0811.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        CType(Me.AeC_GRIDHirou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AeC_GRIDHirou As TorveLio.AEC_GRID
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0800 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Dmy0800 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0811 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Dmy0811 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents LblYGai As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Lbl山底外 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Lbl山底内 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Lbl谷底内 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Lbl谷底外 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LblYNai As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents LblTNai As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents LblTGai As System.Windows.Forms.Label
    Friend WithEvents Lbl注釈揚圧力 As Label
    Friend WithEvents Label31 As Label
End Class
