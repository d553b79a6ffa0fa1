<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm疲労検討点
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
        Me.GroupBox側壁 = New System.Windows.Forms.GroupBox()
        Me.Lbl側壁スパン = New System.Windows.Forms.Label()
        Me.Lbl側壁支点 = New System.Windows.Forms.Label()
        Me.Lbl側壁1 = New System.Windows.Forms.Label()
        Me.Lbl側壁2 = New System.Windows.Forms.Label()
        Me.Cmb側壁11 = New System.Windows.Forms.ComboBox()
        Me.Cmb側壁12 = New System.Windows.Forms.ComboBox()
        Me.Cmb側壁21 = New System.Windows.Forms.ComboBox()
        Me.Cmb側壁22 = New System.Windows.Forms.ComboBox()
        Me.GroupBox底版 = New System.Windows.Forms.GroupBox()
        Me.Lbl底版スパン = New System.Windows.Forms.Label()
        Me.Lbl底版支点 = New System.Windows.Forms.Label()
        Me.Lbl底版1 = New System.Windows.Forms.Label()
        Me.Lbl底版2 = New System.Windows.Forms.Label()
        Me.Cmb底版11 = New System.Windows.Forms.ComboBox()
        Me.Cmb底版12 = New System.Windows.Forms.ComboBox()
        Me.Cmb底版21 = New System.Windows.Forms.ComboBox()
        Me.Cmb底版22 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox側壁.SuspendLayout()
        Me.GroupBox底版.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl側壁スパン
        '
        Me.Lbl側壁スパン.AutoSize = True
        Me.Lbl側壁スパン.Location = New System.Drawing.Point(130, 24)
        Me.Lbl側壁スパン.Name = "Lbl側壁スパン"
        Me.Lbl側壁スパン.TabIndex = 0
        Me.Lbl側壁スパン.Text = "スパン部"
        '
        'Lbl側壁支点
        '
        Me.Lbl側壁支点.AutoSize = True
        Me.Lbl側壁支点.Location = New System.Drawing.Point(240, 24)
        Me.Lbl側壁支点.Name = "Lbl側壁支点"
        Me.Lbl側壁支点.TabIndex = 1
        Me.Lbl側壁支点.Text = "支点部"
        '
        'Lbl側壁1
        '
        Me.Lbl側壁1.AutoSize = True
        Me.Lbl側壁1.Location = New System.Drawing.Point(12, 51)
        Me.Lbl側壁1.Name = "Lbl側壁1"
        Me.Lbl側壁1.TabIndex = 2
        Me.Lbl側壁1.Text = "鉛直方向"
        '
        'Lbl側壁2
        '
        Me.Lbl側壁2.AutoSize = True
        Me.Lbl側壁2.Location = New System.Drawing.Point(12, 81)
        Me.Lbl側壁2.Name = "Lbl側壁2"
        Me.Lbl側壁2.TabIndex = 3
        Me.Lbl側壁2.Text = "平行方向"
        '
        'Cmb側壁11
        '
        Me.Cmb側壁11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb側壁11.Location = New System.Drawing.Point(120, 47)
        Me.Cmb側壁11.Name = "Cmb側壁11"
        Me.Cmb側壁11.Size = New System.Drawing.Size(100, 23)
        Me.Cmb側壁11.TabIndex = 4
        '
        'Cmb側壁12
        '
        Me.Cmb側壁12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb側壁12.Location = New System.Drawing.Point(230, 47)
        Me.Cmb側壁12.Name = "Cmb側壁12"
        Me.Cmb側壁12.Size = New System.Drawing.Size(100, 23)
        Me.Cmb側壁12.TabIndex = 5
        '
        'Cmb側壁21
        '
        Me.Cmb側壁21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb側壁21.Location = New System.Drawing.Point(120, 77)
        Me.Cmb側壁21.Name = "Cmb側壁21"
        Me.Cmb側壁21.Size = New System.Drawing.Size(100, 23)
        Me.Cmb側壁21.TabIndex = 6
        '
        'Cmb側壁22
        '
        Me.Cmb側壁22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb側壁22.Location = New System.Drawing.Point(230, 77)
        Me.Cmb側壁22.Name = "Cmb側壁22"
        Me.Cmb側壁22.Size = New System.Drawing.Size(100, 23)
        Me.Cmb側壁22.TabIndex = 7
        '
        'GroupBox側壁
        '
        Me.GroupBox側壁.Controls.Add(Me.Cmb側壁22)
        Me.GroupBox側壁.Controls.Add(Me.Cmb側壁21)
        Me.GroupBox側壁.Controls.Add(Me.Cmb側壁12)
        Me.GroupBox側壁.Controls.Add(Me.Cmb側壁11)
        Me.GroupBox側壁.Controls.Add(Me.Lbl側壁2)
        Me.GroupBox側壁.Controls.Add(Me.Lbl側壁1)
        Me.GroupBox側壁.Controls.Add(Me.Lbl側壁支点)
        Me.GroupBox側壁.Controls.Add(Me.Lbl側壁スパン)
        Me.GroupBox側壁.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox側壁.Name = "GroupBox側壁"
        Me.GroupBox側壁.Size = New System.Drawing.Size(345, 112)
        Me.GroupBox側壁.TabIndex = 8
        Me.GroupBox側壁.TabStop = False
        Me.GroupBox側壁.Text = "側壁"
        '
        'Lbl底版スパン
        '
        Me.Lbl底版スパン.AutoSize = True
        Me.Lbl底版スパン.Location = New System.Drawing.Point(130, 24)
        Me.Lbl底版スパン.Name = "Lbl底版スパン"
        Me.Lbl底版スパン.TabIndex = 9
        Me.Lbl底版スパン.Text = "スパン部"
        '
        'Lbl底版支点
        '
        Me.Lbl底版支点.AutoSize = True
        Me.Lbl底版支点.Location = New System.Drawing.Point(240, 24)
        Me.Lbl底版支点.Name = "Lbl底版支点"
        Me.Lbl底版支点.TabIndex = 10
        Me.Lbl底版支点.Text = "支点部"
        '
        'Lbl底版1
        '
        Me.Lbl底版1.AutoSize = True
        Me.Lbl底版1.Location = New System.Drawing.Point(12, 51)
        Me.Lbl底版1.Name = "Lbl底版1"
        Me.Lbl底版1.TabIndex = 11
        Me.Lbl底版1.Text = "法線直角方向"
        '
        'Lbl底版2
        '
        Me.Lbl底版2.AutoSize = True
        Me.Lbl底版2.Location = New System.Drawing.Point(12, 81)
        Me.Lbl底版2.Name = "Lbl底版2"
        Me.Lbl底版2.TabIndex = 12
        Me.Lbl底版2.Text = "法線平行方向"
        '
        'Cmb底版11
        '
        Me.Cmb底版11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb底版11.Location = New System.Drawing.Point(120, 47)
        Me.Cmb底版11.Name = "Cmb底版11"
        Me.Cmb底版11.Size = New System.Drawing.Size(100, 23)
        Me.Cmb底版11.TabIndex = 13
        '
        'Cmb底版12
        '
        Me.Cmb底版12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb底版12.Location = New System.Drawing.Point(230, 47)
        Me.Cmb底版12.Name = "Cmb底版12"
        Me.Cmb底版12.Size = New System.Drawing.Size(100, 23)
        Me.Cmb底版12.TabIndex = 14
        '
        'Cmb底版21
        '
        Me.Cmb底版21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb底版21.Location = New System.Drawing.Point(120, 77)
        Me.Cmb底版21.Name = "Cmb底版21"
        Me.Cmb底版21.Size = New System.Drawing.Size(100, 23)
        Me.Cmb底版21.TabIndex = 15
        '
        'Cmb底版22
        '
        Me.Cmb底版22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb底版22.Location = New System.Drawing.Point(230, 77)
        Me.Cmb底版22.Name = "Cmb底版22"
        Me.Cmb底版22.Size = New System.Drawing.Size(100, 23)
        Me.Cmb底版22.TabIndex = 16
        '
        'GroupBox底版
        '
        Me.GroupBox底版.Controls.Add(Me.Cmb底版22)
        Me.GroupBox底版.Controls.Add(Me.Cmb底版21)
        Me.GroupBox底版.Controls.Add(Me.Cmb底版12)
        Me.GroupBox底版.Controls.Add(Me.Cmb底版11)
        Me.GroupBox底版.Controls.Add(Me.Lbl底版2)
        Me.GroupBox底版.Controls.Add(Me.Lbl底版1)
        Me.GroupBox底版.Controls.Add(Me.Lbl底版支点)
        Me.GroupBox底版.Controls.Add(Me.Lbl底版スパン)
        Me.GroupBox底版.Location = New System.Drawing.Point(12, 118)
        Me.GroupBox底版.Name = "GroupBox底版"
        Me.GroupBox底版.Size = New System.Drawing.Size(345, 112)
        Me.GroupBox底版.TabIndex = 17
        Me.GroupBox底版.TabStop = False
        Me.GroupBox底版.Text = "底版"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(145, 240)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 26)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(254, 240)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 26)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frm疲労検討点
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(370, 280)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox底版)
        Me.Controls.Add(Me.GroupBox側壁)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm疲労検討点"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検討点の設定"
        Me.GroupBox側壁.ResumeLayout(False)
        Me.GroupBox側壁.PerformLayout()
        Me.GroupBox底版.ResumeLayout(False)
        Me.GroupBox底版.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox側壁 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl側壁スパン As System.Windows.Forms.Label
    Friend WithEvents Lbl側壁支点 As System.Windows.Forms.Label
    Friend WithEvents Lbl側壁1 As System.Windows.Forms.Label
    Friend WithEvents Lbl側壁2 As System.Windows.Forms.Label
    Friend WithEvents Cmb側壁11 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb側壁12 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb側壁21 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb側壁22 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox底版 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl底版スパン As System.Windows.Forms.Label
    Friend WithEvents Lbl底版支点 As System.Windows.Forms.Label
    Friend WithEvents Lbl底版1 As System.Windows.Forms.Label
    Friend WithEvents Lbl底版2 As System.Windows.Forms.Label
    Friend WithEvents Cmb底版11 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb底版12 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb底版21 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb底版22 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
