<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm計算結果疲労破壊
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm計算結果疲労破壊))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblH2_11 = New System.Windows.Forms.Label()
        Me.LblH1_11 = New System.Windows.Forms.Label()
        Me.LblH2_1 = New System.Windows.Forms.Label()
        Me.LblH1_1 = New System.Windows.Forms.Label()
        Me.LblH2_2 = New System.Windows.Forms.Label()
        Me.LblH1_2 = New System.Windows.Forms.Label()
        Me.LblH2_3 = New System.Windows.Forms.Label()
        Me.LblH1_3 = New System.Windows.Forms.Label()
        Me.LblH2_7 = New System.Windows.Forms.Label()
        Me.LblH1_7 = New System.Windows.Forms.Label()
        Me.LblH2_6 = New System.Windows.Forms.Label()
        Me.LblH1_6 = New System.Windows.Forms.Label()
        Me.LblH2_5 = New System.Windows.Forms.Label()
        Me.LblH1_5 = New System.Windows.Forms.Label()
        Me.LblH2_4 = New System.Windows.Forms.Label()
        Me.LblH1_4 = New System.Windows.Forms.Label()
        Me.LblH2_9 = New System.Windows.Forms.Label()
        Me.LblH1_9 = New System.Windows.Forms.Label()
        Me.LblH2_0 = New System.Windows.Forms.Label()
        Me.LblH1_0 = New System.Windows.Forms.Label()
        Me.LblH2_8 = New System.Windows.Forms.Label()
        Me.LblH1_8 = New System.Windows.Forms.Label()
        Me.LblH4_9 = New System.Windows.Forms.Label()
        Me.LblH3_9 = New System.Windows.Forms.Label()
        Me.LblH4_0 = New System.Windows.Forms.Label()
        Me.LblH3_0 = New System.Windows.Forms.Label()
        Me.LblH4_8 = New System.Windows.Forms.Label()
        Me.LblH3_8 = New System.Windows.Forms.Label()
        Me.LblH4_7 = New System.Windows.Forms.Label()
        Me.LblH3_7 = New System.Windows.Forms.Label()
        Me.LblH4_6 = New System.Windows.Forms.Label()
        Me.LblH3_6 = New System.Windows.Forms.Label()
        Me.LblH4_5 = New System.Windows.Forms.Label()
        Me.LblH3_5 = New System.Windows.Forms.Label()
        Me.LblH4_4 = New System.Windows.Forms.Label()
        Me.LblH3_4 = New System.Windows.Forms.Label()
        Me.LblH4_3 = New System.Windows.Forms.Label()
        Me.LblH3_3 = New System.Windows.Forms.Label()
        Me.LblH4_2 = New System.Windows.Forms.Label()
        Me.LblH3_2 = New System.Windows.Forms.Label()
        Me.LblH4_1 = New System.Windows.Forms.Label()
        Me.LblH3_1 = New System.Windows.Forms.Label()
        Me.LblH4_11 = New System.Windows.Forms.Label()
        Me.LblH3_11 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(214, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "判定"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(16, 15)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(199, 48)
        Me.Panel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(214, 39)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "最大波"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Info
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(280, 39)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 24)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "各波高"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Info
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(16, 85)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 185)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "底版"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Info
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(148, 85)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 24)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "A"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(148, 108)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 24)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "B"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(148, 154)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 24)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "D"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Info
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(148, 131)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 24)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "C"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Info
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(148, 246)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 24)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "H"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Info
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(148, 223)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 24)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "G"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Info
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(148, 200)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 24)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "F"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Info
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(148, 177)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 24)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "E"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Info
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(16, 269)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 47)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "フーチング"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Info
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(16, 62)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(199, 24)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "法線平行方向側壁"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Info
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(148, 292)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 24)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "港内側"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Info
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(148, 269)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 24)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "港外側"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_11
        '
        Me.LblH2_11.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_11.Location = New System.Drawing.Point(280, 62)
        Me.LblH2_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_11.Name = "LblH2_11"
        Me.LblH2_11.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_11.TabIndex = 18
        Me.LblH2_11.Text = "---"
        Me.LblH2_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_11
        '
        Me.LblH1_11.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_11.Location = New System.Drawing.Point(214, 62)
        Me.LblH1_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_11.Name = "LblH1_11"
        Me.LblH1_11.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_11.TabIndex = 17
        Me.LblH1_11.Text = "---"
        Me.LblH1_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_1
        '
        Me.LblH2_1.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_1.Location = New System.Drawing.Point(280, 85)
        Me.LblH2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_1.Name = "LblH2_1"
        Me.LblH2_1.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_1.TabIndex = 20
        Me.LblH2_1.Text = "---"
        Me.LblH2_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_1
        '
        Me.LblH1_1.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_1.Location = New System.Drawing.Point(214, 85)
        Me.LblH1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_1.Name = "LblH1_1"
        Me.LblH1_1.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_1.TabIndex = 19
        Me.LblH1_1.Text = "---"
        Me.LblH1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_2
        '
        Me.LblH2_2.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_2.Location = New System.Drawing.Point(280, 108)
        Me.LblH2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_2.Name = "LblH2_2"
        Me.LblH2_2.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_2.TabIndex = 22
        Me.LblH2_2.Text = "---"
        Me.LblH2_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_2
        '
        Me.LblH1_2.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_2.Location = New System.Drawing.Point(214, 108)
        Me.LblH1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_2.Name = "LblH1_2"
        Me.LblH1_2.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_2.TabIndex = 21
        Me.LblH1_2.Text = "---"
        Me.LblH1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_3
        '
        Me.LblH2_3.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_3.Location = New System.Drawing.Point(280, 131)
        Me.LblH2_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_3.Name = "LblH2_3"
        Me.LblH2_3.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_3.TabIndex = 24
        Me.LblH2_3.Text = "---"
        Me.LblH2_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_3
        '
        Me.LblH1_3.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_3.Location = New System.Drawing.Point(214, 131)
        Me.LblH1_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_3.Name = "LblH1_3"
        Me.LblH1_3.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_3.TabIndex = 23
        Me.LblH1_3.Text = "---"
        Me.LblH1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_7
        '
        Me.LblH2_7.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_7.Location = New System.Drawing.Point(280, 223)
        Me.LblH2_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_7.Name = "LblH2_7"
        Me.LblH2_7.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_7.TabIndex = 32
        Me.LblH2_7.Text = "---"
        Me.LblH2_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_7
        '
        Me.LblH1_7.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_7.Location = New System.Drawing.Point(214, 223)
        Me.LblH1_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_7.Name = "LblH1_7"
        Me.LblH1_7.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_7.TabIndex = 31
        Me.LblH1_7.Text = "---"
        Me.LblH1_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_6
        '
        Me.LblH2_6.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_6.Location = New System.Drawing.Point(280, 200)
        Me.LblH2_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_6.Name = "LblH2_6"
        Me.LblH2_6.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_6.TabIndex = 30
        Me.LblH2_6.Text = "---"
        Me.LblH2_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_6
        '
        Me.LblH1_6.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_6.Location = New System.Drawing.Point(214, 200)
        Me.LblH1_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_6.Name = "LblH1_6"
        Me.LblH1_6.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_6.TabIndex = 29
        Me.LblH1_6.Text = "---"
        Me.LblH1_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_5
        '
        Me.LblH2_5.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_5.Location = New System.Drawing.Point(280, 177)
        Me.LblH2_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_5.Name = "LblH2_5"
        Me.LblH2_5.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_5.TabIndex = 28
        Me.LblH2_5.Text = "---"
        Me.LblH2_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_5
        '
        Me.LblH1_5.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_5.Location = New System.Drawing.Point(214, 177)
        Me.LblH1_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_5.Name = "LblH1_5"
        Me.LblH1_5.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_5.TabIndex = 27
        Me.LblH1_5.Text = "---"
        Me.LblH1_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_4
        '
        Me.LblH2_4.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_4.Location = New System.Drawing.Point(280, 154)
        Me.LblH2_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_4.Name = "LblH2_4"
        Me.LblH2_4.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_4.TabIndex = 26
        Me.LblH2_4.Text = "---"
        Me.LblH2_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_4
        '
        Me.LblH1_4.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_4.Location = New System.Drawing.Point(214, 154)
        Me.LblH1_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_4.Name = "LblH1_4"
        Me.LblH1_4.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_4.TabIndex = 25
        Me.LblH1_4.Text = "---"
        Me.LblH1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_9
        '
        Me.LblH2_9.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_9.Location = New System.Drawing.Point(280, 292)
        Me.LblH2_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_9.Name = "LblH2_9"
        Me.LblH2_9.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_9.TabIndex = 38
        Me.LblH2_9.Text = "---"
        Me.LblH2_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_9
        '
        Me.LblH1_9.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_9.Location = New System.Drawing.Point(214, 292)
        Me.LblH1_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_9.Name = "LblH1_9"
        Me.LblH1_9.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_9.TabIndex = 37
        Me.LblH1_9.Text = "---"
        Me.LblH1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_0
        '
        Me.LblH2_0.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_0.Location = New System.Drawing.Point(280, 269)
        Me.LblH2_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_0.Name = "LblH2_0"
        Me.LblH2_0.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_0.TabIndex = 36
        Me.LblH2_0.Text = "---"
        Me.LblH2_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_0
        '
        Me.LblH1_0.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_0.Location = New System.Drawing.Point(214, 269)
        Me.LblH1_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_0.Name = "LblH1_0"
        Me.LblH1_0.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_0.TabIndex = 35
        Me.LblH1_0.Text = "---"
        Me.LblH1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH2_8
        '
        Me.LblH2_8.BackColor = System.Drawing.SystemColors.Info
        Me.LblH2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH2_8.Location = New System.Drawing.Point(280, 246)
        Me.LblH2_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH2_8.Name = "LblH2_8"
        Me.LblH2_8.Size = New System.Drawing.Size(67, 24)
        Me.LblH2_8.TabIndex = 34
        Me.LblH2_8.Text = "---"
        Me.LblH2_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH1_8
        '
        Me.LblH1_8.BackColor = System.Drawing.SystemColors.Info
        Me.LblH1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH1_8.Location = New System.Drawing.Point(214, 246)
        Me.LblH1_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH1_8.Name = "LblH1_8"
        Me.LblH1_8.Size = New System.Drawing.Size(67, 24)
        Me.LblH1_8.TabIndex = 33
        Me.LblH1_8.Text = "---"
        Me.LblH1_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_9
        '
        Me.LblH4_9.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_9.Location = New System.Drawing.Point(636, 292)
        Me.LblH4_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_9.Name = "LblH4_9"
        Me.LblH4_9.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_9.TabIndex = 77
        Me.LblH4_9.Text = "---"
        Me.LblH4_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_9
        '
        Me.LblH3_9.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_9.Location = New System.Drawing.Point(570, 292)
        Me.LblH3_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_9.Name = "LblH3_9"
        Me.LblH3_9.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_9.TabIndex = 76
        Me.LblH3_9.Text = "---"
        Me.LblH3_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_0
        '
        Me.LblH4_0.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_0.Location = New System.Drawing.Point(636, 269)
        Me.LblH4_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_0.Name = "LblH4_0"
        Me.LblH4_0.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_0.TabIndex = 75
        Me.LblH4_0.Text = "---"
        Me.LblH4_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_0
        '
        Me.LblH3_0.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_0.Location = New System.Drawing.Point(570, 269)
        Me.LblH3_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_0.Name = "LblH3_0"
        Me.LblH3_0.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_0.TabIndex = 74
        Me.LblH3_0.Text = "---"
        Me.LblH3_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_8
        '
        Me.LblH4_8.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_8.Location = New System.Drawing.Point(636, 246)
        Me.LblH4_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_8.Name = "LblH4_8"
        Me.LblH4_8.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_8.TabIndex = 73
        Me.LblH4_8.Text = "---"
        Me.LblH4_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_8
        '
        Me.LblH3_8.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_8.Location = New System.Drawing.Point(570, 246)
        Me.LblH3_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_8.Name = "LblH3_8"
        Me.LblH3_8.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_8.TabIndex = 72
        Me.LblH3_8.Text = "---"
        Me.LblH3_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_7
        '
        Me.LblH4_7.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_7.Location = New System.Drawing.Point(636, 223)
        Me.LblH4_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_7.Name = "LblH4_7"
        Me.LblH4_7.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_7.TabIndex = 71
        Me.LblH4_7.Text = "---"
        Me.LblH4_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_7
        '
        Me.LblH3_7.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_7.Location = New System.Drawing.Point(570, 223)
        Me.LblH3_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_7.Name = "LblH3_7"
        Me.LblH3_7.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_7.TabIndex = 70
        Me.LblH3_7.Text = "---"
        Me.LblH3_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_6
        '
        Me.LblH4_6.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_6.Location = New System.Drawing.Point(636, 200)
        Me.LblH4_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_6.Name = "LblH4_6"
        Me.LblH4_6.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_6.TabIndex = 69
        Me.LblH4_6.Text = "---"
        Me.LblH4_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_6
        '
        Me.LblH3_6.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_6.Location = New System.Drawing.Point(570, 200)
        Me.LblH3_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_6.Name = "LblH3_6"
        Me.LblH3_6.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_6.TabIndex = 68
        Me.LblH3_6.Text = "---"
        Me.LblH3_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_5
        '
        Me.LblH4_5.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_5.Location = New System.Drawing.Point(636, 177)
        Me.LblH4_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_5.Name = "LblH4_5"
        Me.LblH4_5.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_5.TabIndex = 67
        Me.LblH4_5.Text = "---"
        Me.LblH4_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_5
        '
        Me.LblH3_5.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_5.Location = New System.Drawing.Point(570, 177)
        Me.LblH3_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_5.Name = "LblH3_5"
        Me.LblH3_5.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_5.TabIndex = 66
        Me.LblH3_5.Text = "---"
        Me.LblH3_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_4
        '
        Me.LblH4_4.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_4.Location = New System.Drawing.Point(636, 154)
        Me.LblH4_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_4.Name = "LblH4_4"
        Me.LblH4_4.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_4.TabIndex = 65
        Me.LblH4_4.Text = "---"
        Me.LblH4_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_4
        '
        Me.LblH3_4.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_4.Location = New System.Drawing.Point(570, 154)
        Me.LblH3_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_4.Name = "LblH3_4"
        Me.LblH3_4.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_4.TabIndex = 64
        Me.LblH3_4.Text = "---"
        Me.LblH3_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_3
        '
        Me.LblH4_3.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_3.Location = New System.Drawing.Point(636, 131)
        Me.LblH4_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_3.Name = "LblH4_3"
        Me.LblH4_3.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_3.TabIndex = 63
        Me.LblH4_3.Text = "---"
        Me.LblH4_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_3
        '
        Me.LblH3_3.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_3.Location = New System.Drawing.Point(570, 131)
        Me.LblH3_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_3.Name = "LblH3_3"
        Me.LblH3_3.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_3.TabIndex = 62
        Me.LblH3_3.Text = "---"
        Me.LblH3_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_2
        '
        Me.LblH4_2.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_2.Location = New System.Drawing.Point(636, 108)
        Me.LblH4_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_2.Name = "LblH4_2"
        Me.LblH4_2.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_2.TabIndex = 61
        Me.LblH4_2.Text = "---"
        Me.LblH4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_2
        '
        Me.LblH3_2.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_2.Location = New System.Drawing.Point(570, 108)
        Me.LblH3_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_2.Name = "LblH3_2"
        Me.LblH3_2.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_2.TabIndex = 60
        Me.LblH3_2.Text = "---"
        Me.LblH3_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_1
        '
        Me.LblH4_1.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_1.Location = New System.Drawing.Point(636, 85)
        Me.LblH4_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_1.Name = "LblH4_1"
        Me.LblH4_1.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_1.TabIndex = 59
        Me.LblH4_1.Text = "---"
        Me.LblH4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_1
        '
        Me.LblH3_1.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_1.Location = New System.Drawing.Point(570, 85)
        Me.LblH3_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_1.Name = "LblH3_1"
        Me.LblH3_1.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_1.TabIndex = 58
        Me.LblH3_1.Text = "---"
        Me.LblH3_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH4_11
        '
        Me.LblH4_11.BackColor = System.Drawing.SystemColors.Info
        Me.LblH4_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH4_11.Location = New System.Drawing.Point(636, 62)
        Me.LblH4_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH4_11.Name = "LblH4_11"
        Me.LblH4_11.Size = New System.Drawing.Size(67, 24)
        Me.LblH4_11.TabIndex = 57
        Me.LblH4_11.Text = "---"
        Me.LblH4_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblH3_11
        '
        Me.LblH3_11.BackColor = System.Drawing.SystemColors.Info
        Me.LblH3_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblH3_11.Location = New System.Drawing.Point(570, 62)
        Me.LblH3_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblH3_11.Name = "LblH3_11"
        Me.LblH3_11.Size = New System.Drawing.Size(67, 24)
        Me.LblH3_11.TabIndex = 56
        Me.LblH3_11.Text = "---"
        Me.LblH3_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.SystemColors.Info
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Location = New System.Drawing.Point(504, 292)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 24)
        Me.Label61.TabIndex = 55
        Me.Label61.Text = "---"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.Info
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(504, 269)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(67, 24)
        Me.Label62.TabIndex = 54
        Me.Label62.Text = "---"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.SystemColors.Info
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(372, 62)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(199, 24)
        Me.Label63.TabIndex = 53
        Me.Label63.Text = "法線平行方向側壁"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.SystemColors.Info
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(372, 269)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(134, 47)
        Me.Label64.TabIndex = 52
        Me.Label64.Text = "フーチング"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.Info
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(504, 246)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(67, 24)
        Me.Label65.TabIndex = 51
        Me.Label65.Text = "8"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.SystemColors.Info
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Location = New System.Drawing.Point(504, 223)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(67, 24)
        Me.Label66.TabIndex = 50
        Me.Label66.Text = "7"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.SystemColors.Info
        Me.Label67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label67.Location = New System.Drawing.Point(504, 200)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(67, 24)
        Me.Label67.TabIndex = 49
        Me.Label67.Text = "6"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.Info
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(504, 177)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(67, 24)
        Me.Label68.TabIndex = 48
        Me.Label68.Text = "5"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.Info
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Location = New System.Drawing.Point(504, 154)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(67, 24)
        Me.Label69.TabIndex = 47
        Me.Label69.Text = "4"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.SystemColors.Info
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Location = New System.Drawing.Point(504, 131)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(67, 24)
        Me.Label70.TabIndex = 46
        Me.Label70.Text = "3"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.SystemColors.Info
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Location = New System.Drawing.Point(504, 108)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(67, 24)
        Me.Label71.TabIndex = 45
        Me.Label71.Text = "2"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.SystemColors.Info
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(504, 85)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(67, 24)
        Me.Label72.TabIndex = 44
        Me.Label72.Text = "1"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.SystemColors.Info
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(372, 85)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(134, 185)
        Me.Label73.TabIndex = 43
        Me.Label73.Text = "底版"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.Info
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(636, 39)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(67, 24)
        Me.Label74.TabIndex = 42
        Me.Label74.Text = "各波高"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.SystemColors.Info
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Location = New System.Drawing.Point(570, 39)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(67, 24)
        Me.Label75.TabIndex = 41
        Me.Label75.Text = "最大波"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(372, 15)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(199, 48)
        Me.Panel2.TabIndex = 40
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.SystemColors.Info
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(570, 15)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(134, 25)
        Me.Label76.TabIndex = 39
        Me.Label76.Text = "判定"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(29, 343)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(202, 15)
        Me.Label77.TabIndex = 78
        Me.Label77.Text = "※詳細は帳票で確認してください"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(600, 331)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 38)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm計算結果疲労破壊
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(727, 382)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.LblH4_9)
        Me.Controls.Add(Me.LblH3_9)
        Me.Controls.Add(Me.LblH4_0)
        Me.Controls.Add(Me.LblH3_0)
        Me.Controls.Add(Me.LblH4_8)
        Me.Controls.Add(Me.LblH3_8)
        Me.Controls.Add(Me.LblH4_7)
        Me.Controls.Add(Me.LblH3_7)
        Me.Controls.Add(Me.LblH4_6)
        Me.Controls.Add(Me.LblH3_6)
        Me.Controls.Add(Me.LblH4_5)
        Me.Controls.Add(Me.LblH3_5)
        Me.Controls.Add(Me.LblH4_4)
        Me.Controls.Add(Me.LblH3_4)
        Me.Controls.Add(Me.LblH4_3)
        Me.Controls.Add(Me.LblH3_3)
        Me.Controls.Add(Me.LblH4_2)
        Me.Controls.Add(Me.LblH3_2)
        Me.Controls.Add(Me.LblH4_1)
        Me.Controls.Add(Me.LblH3_1)
        Me.Controls.Add(Me.LblH4_11)
        Me.Controls.Add(Me.LblH3_11)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.LblH2_9)
        Me.Controls.Add(Me.LblH1_9)
        Me.Controls.Add(Me.LblH2_0)
        Me.Controls.Add(Me.LblH1_0)
        Me.Controls.Add(Me.LblH2_8)
        Me.Controls.Add(Me.LblH1_8)
        Me.Controls.Add(Me.LblH2_7)
        Me.Controls.Add(Me.LblH1_7)
        Me.Controls.Add(Me.LblH2_6)
        Me.Controls.Add(Me.LblH1_6)
        Me.Controls.Add(Me.LblH2_5)
        Me.Controls.Add(Me.LblH1_5)
        Me.Controls.Add(Me.LblH2_4)
        Me.Controls.Add(Me.LblH1_4)
        Me.Controls.Add(Me.LblH2_3)
        Me.Controls.Add(Me.LblH1_3)
        Me.Controls.Add(Me.LblH2_2)
        Me.Controls.Add(Me.LblH1_2)
        Me.Controls.Add(Me.LblH2_1)
        Me.Controls.Add(Me.LblH1_1)
        Me.Controls.Add(Me.LblH2_11)
        Me.Controls.Add(Me.LblH1_11)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frm計算結果疲労破壊"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "疲労強度の照査"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblH2_11 As System.Windows.Forms.Label
    Friend WithEvents LblH1_11 As System.Windows.Forms.Label
    Friend WithEvents LblH2_1 As System.Windows.Forms.Label
    Friend WithEvents LblH1_1 As System.Windows.Forms.Label
    Friend WithEvents LblH2_2 As System.Windows.Forms.Label
    Friend WithEvents LblH1_2 As System.Windows.Forms.Label
    Friend WithEvents LblH2_3 As System.Windows.Forms.Label
    Friend WithEvents LblH1_3 As System.Windows.Forms.Label
    Friend WithEvents LblH2_7 As System.Windows.Forms.Label
    Friend WithEvents LblH1_7 As System.Windows.Forms.Label
    Friend WithEvents LblH2_6 As System.Windows.Forms.Label
    Friend WithEvents LblH1_6 As System.Windows.Forms.Label
    Friend WithEvents LblH2_5 As System.Windows.Forms.Label
    Friend WithEvents LblH1_5 As System.Windows.Forms.Label
    Friend WithEvents LblH2_4 As System.Windows.Forms.Label
    Friend WithEvents LblH1_4 As System.Windows.Forms.Label
    Friend WithEvents LblH2_9 As System.Windows.Forms.Label
    Friend WithEvents LblH1_9 As System.Windows.Forms.Label
    Friend WithEvents LblH2_0 As System.Windows.Forms.Label
    Friend WithEvents LblH1_0 As System.Windows.Forms.Label
    Friend WithEvents LblH2_8 As System.Windows.Forms.Label
    Friend WithEvents LblH1_8 As System.Windows.Forms.Label
    Friend WithEvents LblH4_9 As System.Windows.Forms.Label
    Friend WithEvents LblH3_9 As System.Windows.Forms.Label
    Friend WithEvents LblH4_0 As System.Windows.Forms.Label
    Friend WithEvents LblH3_0 As System.Windows.Forms.Label
    Friend WithEvents LblH4_8 As System.Windows.Forms.Label
    Friend WithEvents LblH3_8 As System.Windows.Forms.Label
    Friend WithEvents LblH4_7 As System.Windows.Forms.Label
    Friend WithEvents LblH3_7 As System.Windows.Forms.Label
    Friend WithEvents LblH4_6 As System.Windows.Forms.Label
    Friend WithEvents LblH3_6 As System.Windows.Forms.Label
    Friend WithEvents LblH4_5 As System.Windows.Forms.Label
    Friend WithEvents LblH3_5 As System.Windows.Forms.Label
    Friend WithEvents LblH4_4 As System.Windows.Forms.Label
    Friend WithEvents LblH3_4 As System.Windows.Forms.Label
    Friend WithEvents LblH4_3 As System.Windows.Forms.Label
    Friend WithEvents LblH3_3 As System.Windows.Forms.Label
    Friend WithEvents LblH4_2 As System.Windows.Forms.Label
    Friend WithEvents LblH3_2 As System.Windows.Forms.Label
    Friend WithEvents LblH4_1 As System.Windows.Forms.Label
    Friend WithEvents LblH3_1 As System.Windows.Forms.Label
    Friend WithEvents LblH4_11 As System.Windows.Forms.Label
    Friend WithEvents LblH3_11 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
