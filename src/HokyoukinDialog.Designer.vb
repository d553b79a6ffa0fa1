<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmせん断補強筋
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmせん断補強筋))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblAs_本数 = New System.Windows.Forms.Label()
        Me.LblAb_Aw = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt間隔S = New System.Windows.Forms.TextBox()
        Me.TxtAs_本数 = New System.Windows.Forms.TextBox()
        Me.Txt角度α = New System.Windows.Forms.TextBox()
        Me.ComboBox補強筋 = New System.Windows.Forms.ComboBox()
        Me.LblAb = New System.Windows.Forms.Label()
        Me.LblAbValue = New System.Windows.Forms.Label()
        Me.LblAwValue = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(246, 178)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 26)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(246, 211)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 26)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "ｷｬﾝｾﾙ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "せん断補強筋"
        '
        'LblAs_本数
        '
        Me.LblAs_本数.AutoSize = True
        Me.LblAs_本数.Location = New System.Drawing.Point(16, 146)
        Me.LblAs_本数.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAs_本数.Name = "LblAs_本数"
        Me.LblAs_本数.Size = New System.Drawing.Size(94, 15)
        Me.LblAs_本数.TabIndex = 3
        Me.LblAs_本数.Text = "補強筋の本数"
        '
        'LblAb_Aw
        '
        Me.LblAb_Aw.AutoSize = True
        Me.LblAb_Aw.Location = New System.Drawing.Point(16, 184)
        Me.LblAb_Aw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAb_Aw.Name = "LblAb_Aw"
        Me.LblAb_Aw.Size = New System.Drawing.Size(66, 15)
        Me.LblAb_Aw.TabIndex = 5
        Me.LblAb_Aw.Text = "Aw(mm2)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 105)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "角度α"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 68)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "間隔S(mm)"
        '
        'Txt間隔S
        '
        Me.Txt間隔S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt間隔S.Location = New System.Drawing.Point(157, 64)
        Me.Txt間隔S.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt間隔S.Name = "Txt間隔S"
        Me.Txt間隔S.Size = New System.Drawing.Size(81, 22)
        Me.Txt間隔S.TabIndex = 1
        '
        'TxtAs_本数
        '
        Me.TxtAs_本数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtAs_本数.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAs_本数.Location = New System.Drawing.Point(157, 142)
        Me.TxtAs_本数.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAs_本数.Name = "TxtAs_本数"
        Me.TxtAs_本数.Size = New System.Drawing.Size(81, 22)
        Me.TxtAs_本数.TabIndex = 3
        Me.TxtAs_本数.Text = "12345"
        '
        'Txt角度α
        '
        Me.Txt角度α.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt角度α.Location = New System.Drawing.Point(157, 101)
        Me.Txt角度α.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt角度α.Name = "Txt角度α"
        Me.Txt角度α.Size = New System.Drawing.Size(81, 22)
        Me.Txt角度α.TabIndex = 2
        '
        'ComboBox補強筋
        '
        Me.ComboBox補強筋.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox補強筋.FormattingEnabled = True
        Me.ComboBox補強筋.Location = New System.Drawing.Point(157, 28)
        Me.ComboBox補強筋.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox補強筋.Name = "ComboBox補強筋"
        Me.ComboBox補強筋.Size = New System.Drawing.Size(81, 23)
        Me.ComboBox補強筋.TabIndex = 0
        '
        'LblAb
        '
        Me.LblAb.AutoSize = True
        Me.LblAb.Location = New System.Drawing.Point(16, 217)
        Me.LblAb.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAb.Name = "LblAb"
        Me.LblAb.Size = New System.Drawing.Size(138, 15)
        Me.LblAb.TabIndex = 14
        Me.LblAb.Text = "必要鉄筋量Ab(mm2)"
        '
        'LblAbValue
        '
        Me.LblAbValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAbValue.Location = New System.Drawing.Point(157, 217)
        Me.LblAbValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAbValue.Name = "LblAbValue"
        Me.LblAbValue.Size = New System.Drawing.Size(81, 22)
        Me.LblAbValue.TabIndex = 15
        Me.LblAbValue.Text = "123.456"
        '
        'LblAwValue
        '
        Me.LblAwValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblAwValue.ForeColor = System.Drawing.Color.Red
        Me.LblAwValue.Location = New System.Drawing.Point(157, 184)
        Me.LblAwValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAwValue.Name = "LblAwValue"
        Me.LblAwValue.Size = New System.Drawing.Size(81, 22)
        Me.LblAwValue.TabIndex = 16
        Me.LblAwValue.Text = "123.456"
        '
        'frmせん断補強筋
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 255)
        Me.Controls.Add(Me.LblAwValue)
        Me.Controls.Add(Me.LblAbValue)
        Me.Controls.Add(Me.LblAb)
        Me.Controls.Add(Me.ComboBox補強筋)
        Me.Controls.Add(Me.Txt角度α)
        Me.Controls.Add(Me.TxtAs_本数)
        Me.Controls.Add(Me.Txt間隔S)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblAb_Aw)
        Me.Controls.Add(Me.LblAs_本数)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmせん断補強筋"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "せん断補強筋"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblAs_本数 As System.Windows.Forms.Label
    Friend WithEvents LblAb_Aw As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt間隔S As System.Windows.Forms.TextBox
    Friend WithEvents TxtAs_本数 As System.Windows.Forms.TextBox
    Friend WithEvents Txt角度α As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox補強筋 As System.Windows.Forms.ComboBox
    Friend WithEvents LblAb As System.Windows.Forms.Label
    Friend WithEvents LblAbValue As System.Windows.Forms.Label
    Friend WithEvents LblAwValue As System.Windows.Forms.Label
End Class
