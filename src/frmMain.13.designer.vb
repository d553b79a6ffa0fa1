Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Me.Label331.TabIndex = 0
        Me.Label331.Text = "海側先端"
        '
        'GroupBox上載底版
        '
        Me.GroupBox上載底版.Controls.Add(Me.Label722)
        Me.GroupBox上載底版.Controls.Add(Me.Label744)
        Me.GroupBox上載底版.Controls.Add(Me.Label725)
        Me.GroupBox上載底版.Controls.Add(Me.Label732)
        Me.GroupBox上載底版.Controls.Add(Me.Label735)
        Me.GroupBox上載底版.Controls.Add(Me.Label736)
        Me.GroupBox上載底版.Controls.Add(Me.Label737)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XH)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XG)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XF)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XE)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XD)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XC)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XB)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底XA)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LH)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LG)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LF)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LE)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LD)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LC)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LB)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底LA)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XH)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XG)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XF)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XE)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XD)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XC)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XB)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底XA)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LH)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LG)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LF)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LE)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LD)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LC)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LB)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底LA)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HH)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HG)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HH)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HG)
        Me.GroupBox上載底版.Controls.Add(Me.Label320)
        Me.GroupBox上載底版.Controls.Add(Me.Label321)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HF)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HE)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HF)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HE)
        Me.GroupBox上載底版.Controls.Add(Me.Label318)
        Me.GroupBox上載底版.Controls.Add(Me.Label319)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HD)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HC)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HD)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HC)
        Me.GroupBox上載底版.Controls.Add(Me.Label316)
        Me.GroupBox上載底版.Controls.Add(Me.Label317)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HB)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Ji_底HA)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HB)
        Me.GroupBox上載底版.Controls.Add(Me.TxtJK_Jo_底HA)
        Me.GroupBox上載底版.Controls.Add(Me.Label312)
        Me.GroupBox上載底版.Controls.Add(Me.Label313)
        Me.GroupBox上載底版.Controls.Add(Me.Label314)
        Me.GroupBox上載底版.Controls.Add(Me.Label315)
        Me.GroupBox上載底版.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox上載底版.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox上載底版.Name = "GroupBox上載底版"
        Me.GroupBox上載底版.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox上載底版.Size = New System.Drawing.Size(929, 216)
        Me.GroupBox上載底版.TabIndex = 2
        Me.GroupBox上載底版.TabStop = False
        Me.GroupBox上載底版.Text = "底版検討時"
        '
        'Label722
        '
        Me.Label722.AutoSize = True
        Me.Label722.Location = New System.Drawing.Point(81, 165)
        Me.Label722.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label722.Name = "Label722"
        Me.Label722.Size = New System.Drawing.Size(67, 15)
        Me.Label722.TabIndex = 62
        Me.Label722.Text = "任意潮位"
        '
        'Label744
        '
        Me.Label744.AutoSize = True
        Me.Label744.ForeColor = System.Drawing.Color.Blue
        Me.Label744.Location = New System.Drawing.Point(12, 191)
        Me.Label744.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label744.Name = "Label744"
        Me.Label744.Size = New System.Drawing.Size(491, 15)
        Me.Label744.TabIndex = 6
        Me.Label744.Text = "※係船岸通常(「検討パターンを拡張」が未チェック)の場合はLWLの値を使用します"
        '
        'Label725
        '
        Me.Label725.AutoSize = True
        Me.Label725.Location = New System.Drawing.Point(80, 141)
        Me.Label725.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label725.Name = "Label725"
        Me.Label725.Size = New System.Drawing.Size(40, 15)
        Me.Label725.TabIndex = 61
        Me.Label725.Text = "L.W.L"
        '
        'Label732
        '
        Me.Label732.AutoSize = True
        Me.Label732.Location = New System.Drawing.Point(80, 117)
        Me.Label732.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label732.Name = "Label732"
        Me.Label732.Size = New System.Drawing.Size(42, 15)
        Me.Label732.TabIndex = 60
        Me.Label732.Text = "H.W.L"
        '
        'Label735
        '
        Me.Label735.AutoSize = True
        Me.Label735.Location = New System.Drawing.Point(80, 87)
        Me.Label735.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label735.Name = "Label735"
        Me.Label735.Size = New System.Drawing.Size(67, 15)
        Me.Label735.TabIndex = 59
        Me.Label735.Text = "任意潮位"
        '
        'Label736
        '
        Me.Label736.AutoSize = True
        Me.Label736.Location = New System.Drawing.Point(80, 63)
        Me.Label736.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label736.Name = "Label736"
        Me.Label736.Size = New System.Drawing.Size(40, 15)
        Me.Label736.TabIndex = 58
        Me.Label736.Text = "L.W.L"
        '
        'Label737
        '
        Me.Label737.AutoSize = True
        Me.Label737.Location = New System.Drawing.Point(80, 39)
        Me.Label737.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label737.Name = "Label737"
        Me.Label737.Size = New System.Drawing.Size(42, 15)
        Me.Label737.TabIndex = 57
        Me.Label737.Text = "H.W.L"
        '
        'TxtJK_Jo_底XH
        '
        Me.TxtJK_Jo_底XH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XH.Location = New System.Drawing.Point(816, 84)
        Me.TxtJK_Jo_底XH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XH.Name = "TxtJK_Jo_底XH"
        Me.TxtJK_Jo_底XH.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XH.TabIndex = 23
        '
        'TxtJK_Jo_底XG
        '
        Me.TxtJK_Jo_底XG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XG.Location = New System.Drawing.Point(725, 84)
        Me.TxtJK_Jo_底XG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XG.Name = "TxtJK_Jo_底XG"
        Me.TxtJK_Jo_底XG.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XG.TabIndex = 22
        '
        'TxtJK_Jo_底XF
        '
        Me.TxtJK_Jo_底XF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XF.Location = New System.Drawing.Point(634, 84)
        Me.TxtJK_Jo_底XF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XF.Name = "TxtJK_Jo_底XF"
        Me.TxtJK_Jo_底XF.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XF.TabIndex = 21
        '
        'TxtJK_Jo_底XE
        '
        Me.TxtJK_Jo_底XE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XE.Location = New System.Drawing.Point(543, 84)
        Me.TxtJK_Jo_底XE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XE.Name = "TxtJK_Jo_底XE"
        Me.TxtJK_Jo_底XE.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XE.TabIndex = 20
        '
        'TxtJK_Jo_底XD
        '
        Me.TxtJK_Jo_底XD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XD.Location = New System.Drawing.Point(452, 84)
        Me.TxtJK_Jo_底XD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XD.Name = "TxtJK_Jo_底XD"
        Me.TxtJK_Jo_底XD.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XD.TabIndex = 19
        '
        'TxtJK_Jo_底XC
        '
        Me.TxtJK_Jo_底XC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XC.Location = New System.Drawing.Point(361, 84)
        Me.TxtJK_Jo_底XC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XC.Name = "TxtJK_Jo_底XC"
        Me.TxtJK_Jo_底XC.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XC.TabIndex = 18
        '
        'TxtJK_Jo_底XB
        '
        Me.TxtJK_Jo_底XB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XB.Location = New System.Drawing.Point(270, 84)
        Me.TxtJK_Jo_底XB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XB.Name = "TxtJK_Jo_底XB"
        Me.TxtJK_Jo_底XB.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XB.TabIndex = 17
        '
        'TxtJK_Jo_底XA
        '
        Me.TxtJK_Jo_底XA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底XA.Location = New System.Drawing.Point(179, 84)
        Me.TxtJK_Jo_底XA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底XA.Name = "TxtJK_Jo_底XA"
        Me.TxtJK_Jo_底XA.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底XA.TabIndex = 16
        '
        'TxtJK_Jo_底LH
        '
        Me.TxtJK_Jo_底LH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LH.Location = New System.Drawing.Point(816, 60)
        Me.TxtJK_Jo_底LH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LH.Name = "TxtJK_Jo_底LH"
        Me.TxtJK_Jo_底LH.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LH.TabIndex = 15
        '
        'TxtJK_Jo_底LG
        '
        Me.TxtJK_Jo_底LG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LG.Location = New System.Drawing.Point(725, 60)
        Me.TxtJK_Jo_底LG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LG.Name = "TxtJK_Jo_底LG"
        Me.TxtJK_Jo_底LG.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LG.TabIndex = 14
        '
        'TxtJK_Jo_底LF
        '
        Me.TxtJK_Jo_底LF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LF.Location = New System.Drawing.Point(634, 60)
        Me.TxtJK_Jo_底LF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LF.Name = "TxtJK_Jo_底LF"
        Me.TxtJK_Jo_底LF.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LF.TabIndex = 13
        '
        'TxtJK_Jo_底LE
        '
        Me.TxtJK_Jo_底LE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LE.Location = New System.Drawing.Point(543, 60)
        Me.TxtJK_Jo_底LE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LE.Name = "TxtJK_Jo_底LE"
        Me.TxtJK_Jo_底LE.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LE.TabIndex = 12
        '
        'TxtJK_Jo_底LD
        '
        Me.TxtJK_Jo_底LD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LD.Location = New System.Drawing.Point(452, 60)
        Me.TxtJK_Jo_底LD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LD.Name = "TxtJK_Jo_底LD"
        Me.TxtJK_Jo_底LD.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LD.TabIndex = 11
        '
        'TxtJK_Jo_底LC
        '
        Me.TxtJK_Jo_底LC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LC.Location = New System.Drawing.Point(361, 60)
        Me.TxtJK_Jo_底LC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LC.Name = "TxtJK_Jo_底LC"
        Me.TxtJK_Jo_底LC.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LC.TabIndex = 10
        '
        'TxtJK_Jo_底LB
        '
        Me.TxtJK_Jo_底LB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LB.Location = New System.Drawing.Point(270, 60)
        Me.TxtJK_Jo_底LB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LB.Name = "TxtJK_Jo_底LB"
        Me.TxtJK_Jo_底LB.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LB.TabIndex = 9
        '
        'TxtJK_Jo_底LA
        '
        Me.TxtJK_Jo_底LA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底LA.Location = New System.Drawing.Point(179, 60)
        Me.TxtJK_Jo_底LA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底LA.Name = "TxtJK_Jo_底LA"
        Me.TxtJK_Jo_底LA.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底LA.TabIndex = 8
        '
        'TxtJK_Ji_底XH
        '
        Me.TxtJK_Ji_底XH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XH.Location = New System.Drawing.Point(816, 162)
        Me.TxtJK_Ji_底XH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XH.Name = "TxtJK_Ji_底XH"
        Me.TxtJK_Ji_底XH.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XH.TabIndex = 47
        '
        'TxtJK_Ji_底XG
        '
        Me.TxtJK_Ji_底XG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XG.Location = New System.Drawing.Point(725, 162)
        Me.TxtJK_Ji_底XG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XG.Name = "TxtJK_Ji_底XG"
        Me.TxtJK_Ji_底XG.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XG.TabIndex = 46
        '
        'TxtJK_Ji_底XF
        '
        Me.TxtJK_Ji_底XF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XF.Location = New System.Drawing.Point(634, 162)
        Me.TxtJK_Ji_底XF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XF.Name = "TxtJK_Ji_底XF"
        Me.TxtJK_Ji_底XF.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XF.TabIndex = 45
        '
        'TxtJK_Ji_底XE
        '
        Me.TxtJK_Ji_底XE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XE.Location = New System.Drawing.Point(543, 162)
        Me.TxtJK_Ji_底XE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XE.Name = "TxtJK_Ji_底XE"
        Me.TxtJK_Ji_底XE.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XE.TabIndex = 44
        '
        'TxtJK_Ji_底XD
        '
        Me.TxtJK_Ji_底XD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XD.Location = New System.Drawing.Point(452, 162)
        Me.TxtJK_Ji_底XD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XD.Name = "TxtJK_Ji_底XD"
        Me.TxtJK_Ji_底XD.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XD.TabIndex = 43
        '
        'TxtJK_Ji_底XC
        '
        Me.TxtJK_Ji_底XC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XC.Location = New System.Drawing.Point(361, 162)
        Me.TxtJK_Ji_底XC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XC.Name = "TxtJK_Ji_底XC"
        Me.TxtJK_Ji_底XC.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XC.TabIndex = 42
        '
        'TxtJK_Ji_底XB
        '
        Me.TxtJK_Ji_底XB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XB.Location = New System.Drawing.Point(270, 162)
        Me.TxtJK_Ji_底XB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XB.Name = "TxtJK_Ji_底XB"
        Me.TxtJK_Ji_底XB.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XB.TabIndex = 41
        '
        'TxtJK_Ji_底XA
        '
        Me.TxtJK_Ji_底XA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底XA.Location = New System.Drawing.Point(179, 162)
        Me.TxtJK_Ji_底XA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底XA.Name = "TxtJK_Ji_底XA"
        Me.TxtJK_Ji_底XA.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底XA.TabIndex = 40
        '
        'TxtJK_Ji_底LH
        '
        Me.TxtJK_Ji_底LH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LH.Location = New System.Drawing.Point(816, 138)
        Me.TxtJK_Ji_底LH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LH.Name = "TxtJK_Ji_底LH"
        Me.TxtJK_Ji_底LH.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LH.TabIndex = 39
        '
        'TxtJK_Ji_底LG
        '
        Me.TxtJK_Ji_底LG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LG.Location = New System.Drawing.Point(725, 138)
        Me.TxtJK_Ji_底LG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LG.Name = "TxtJK_Ji_底LG"
        Me.TxtJK_Ji_底LG.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LG.TabIndex = 38
        '
        'TxtJK_Ji_底LF
        '
        Me.TxtJK_Ji_底LF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LF.Location = New System.Drawing.Point(634, 138)
        Me.TxtJK_Ji_底LF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LF.Name = "TxtJK_Ji_底LF"
        Me.TxtJK_Ji_底LF.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LF.TabIndex = 37
        '
        'TxtJK_Ji_底LE
        '
        Me.TxtJK_Ji_底LE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LE.Location = New System.Drawing.Point(543, 138)
        Me.TxtJK_Ji_底LE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LE.Name = "TxtJK_Ji_底LE"
        Me.TxtJK_Ji_底LE.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LE.TabIndex = 36
        '
        'TxtJK_Ji_底LD
        '
        Me.TxtJK_Ji_底LD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LD.Location = New System.Drawing.Point(452, 138)
        Me.TxtJK_Ji_底LD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LD.Name = "TxtJK_Ji_底LD"
        Me.TxtJK_Ji_底LD.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LD.TabIndex = 35
        '
        'TxtJK_Ji_底LC
        '
        Me.TxtJK_Ji_底LC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LC.Location = New System.Drawing.Point(361, 138)
        Me.TxtJK_Ji_底LC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LC.Name = "TxtJK_Ji_底LC"
        Me.TxtJK_Ji_底LC.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LC.TabIndex = 34
        '
        'TxtJK_Ji_底LB
        '
        Me.TxtJK_Ji_底LB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LB.Location = New System.Drawing.Point(270, 138)
        Me.TxtJK_Ji_底LB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LB.Name = "TxtJK_Ji_底LB"
        Me.TxtJK_Ji_底LB.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LB.TabIndex = 33
        '
        'TxtJK_Ji_底LA
        '
        Me.TxtJK_Ji_底LA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底LA.Location = New System.Drawing.Point(179, 138)
        Me.TxtJK_Ji_底LA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底LA.Name = "TxtJK_Ji_底LA"
        Me.TxtJK_Ji_底LA.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底LA.TabIndex = 32
        '
        'TxtJK_Ji_底HH
        '
        Me.TxtJK_Ji_底HH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HH.Location = New System.Drawing.Point(816, 114)
        Me.TxtJK_Ji_底HH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HH.Name = "TxtJK_Ji_底HH"
        Me.TxtJK_Ji_底HH.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HH.TabIndex = 31
        '
        'TxtJK_Ji_底HG
        '
        Me.TxtJK_Ji_底HG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HG.Location = New System.Drawing.Point(725, 114)
        Me.TxtJK_Ji_底HG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HG.Name = "TxtJK_Ji_底HG"
        Me.TxtJK_Ji_底HG.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HG.TabIndex = 30
        '
        'TxtJK_Jo_底HH
        '
        Me.TxtJK_Jo_底HH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HH.Location = New System.Drawing.Point(816, 36)
        Me.TxtJK_Jo_底HH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HH.Name = "TxtJK_Jo_底HH"
        Me.TxtJK_Jo_底HH.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HH.TabIndex = 7
        '
        'TxtJK_Jo_底HG
        '
        Me.TxtJK_Jo_底HG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HG.Location = New System.Drawing.Point(725, 36)
        Me.TxtJK_Jo_底HG.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HG.Name = "TxtJK_Jo_底HG"
        Me.TxtJK_Jo_底HG.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HG.TabIndex = 6
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(827, 14)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(32, 15)
        Me.Label320.TabIndex = 20
        Me.Label320.Text = "H室"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(735, 14)
        Me.Label321.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(32, 15)
        Me.Label321.TabIndex = 19
        Me.Label321.Text = "G室"
        '
        'TxtJK_Ji_底HF
        '
        Me.TxtJK_Ji_底HF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HF.Location = New System.Drawing.Point(634, 114)
        Me.TxtJK_Ji_底HF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HF.Name = "TxtJK_Ji_底HF"
        Me.TxtJK_Ji_底HF.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HF.TabIndex = 29
        '
        'TxtJK_Ji_底HE
        '
        Me.TxtJK_Ji_底HE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HE.Location = New System.Drawing.Point(543, 114)
        Me.TxtJK_Ji_底HE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HE.Name = "TxtJK_Ji_底HE"
        Me.TxtJK_Ji_底HE.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HE.TabIndex = 28
        '
        'TxtJK_Jo_底HF
        '
        Me.TxtJK_Jo_底HF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HF.Location = New System.Drawing.Point(634, 36)
        Me.TxtJK_Jo_底HF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HF.Name = "TxtJK_Jo_底HF"
        Me.TxtJK_Jo_底HF.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HF.TabIndex = 5
        '
        'TxtJK_Jo_底HE
        '
        Me.TxtJK_Jo_底HE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HE.Location = New System.Drawing.Point(543, 36)
        Me.TxtJK_Jo_底HE.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HE.Name = "TxtJK_Jo_底HE"
        Me.TxtJK_Jo_底HE.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HE.TabIndex = 4
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.Location = New System.Drawing.Point(646, 14)
        Me.Label318.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(30, 15)
        Me.Label318.TabIndex = 14
        Me.Label318.Text = "F室"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(554, 14)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(30, 15)
        Me.Label319.TabIndex = 13
        Me.Label319.Text = "E室"
        '
        'TxtJK_Ji_底HD
        '
        Me.TxtJK_Ji_底HD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HD.Location = New System.Drawing.Point(452, 114)
        Me.TxtJK_Ji_底HD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HD.Name = "TxtJK_Ji_底HD"
        Me.TxtJK_Ji_底HD.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HD.TabIndex = 27
        '
        'TxtJK_Ji_底HC
        '
        Me.TxtJK_Ji_底HC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HC.Location = New System.Drawing.Point(361, 114)
        Me.TxtJK_Ji_底HC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HC.Name = "TxtJK_Ji_底HC"
        Me.TxtJK_Ji_底HC.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HC.TabIndex = 26
        '
        'TxtJK_Jo_底HD
        '
        Me.TxtJK_Jo_底HD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HD.Location = New System.Drawing.Point(452, 36)
        Me.TxtJK_Jo_底HD.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HD.Name = "TxtJK_Jo_底HD"
        Me.TxtJK_Jo_底HD.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HD.TabIndex = 3
        '
        'TxtJK_Jo_底HC
        '
        Me.TxtJK_Jo_底HC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HC.Location = New System.Drawing.Point(361, 36)
        Me.TxtJK_Jo_底HC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HC.Name = "TxtJK_Jo_底HC"
        Me.TxtJK_Jo_底HC.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HC.TabIndex = 2
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(462, 14)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(32, 15)
        Me.Label316.TabIndex = 8
        Me.Label316.Text = "D室"
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(370, 14)
        Me.Label317.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(32, 15)
        Me.Label317.TabIndex = 7
        Me.Label317.Text = "C室"
        '
        'TxtJK_Ji_底HB
        '
        Me.TxtJK_Ji_底HB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HB.Location = New System.Drawing.Point(270, 114)
        Me.TxtJK_Ji_底HB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HB.Name = "TxtJK_Ji_底HB"
        Me.TxtJK_Ji_底HB.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HB.TabIndex = 25
        '
        'TxtJK_Ji_底HA
        '
        Me.TxtJK_Ji_底HA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Ji_底HA.Location = New System.Drawing.Point(179, 114)
        Me.TxtJK_Ji_底HA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Ji_底HA.Name = "TxtJK_Ji_底HA"
        Me.TxtJK_Ji_底HA.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Ji_底HA.TabIndex = 24
        '
        'TxtJK_Jo_底HB
        '
        Me.TxtJK_Jo_底HB.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HB.Location = New System.Drawing.Point(270, 36)
        Me.TxtJK_Jo_底HB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HB.Name = "TxtJK_Jo_底HB"
        Me.TxtJK_Jo_底HB.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HB.TabIndex = 1
        '
        'TxtJK_Jo_底HA
        '
        Me.TxtJK_Jo_底HA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtJK_Jo_底HA.Location = New System.Drawing.Point(179, 36)
        Me.TxtJK_Jo_底HA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtJK_Jo_底HA.Name = "TxtJK_Jo_底HA"
        Me.TxtJK_Jo_底HA.Size = New System.Drawing.Size(77, 22)
        Me.TxtJK_Jo_底HA.TabIndex = 0
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(12, 118)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(52, 15)
        Me.Label312.TabIndex = 3
        Me.Label312.Text = "地震時"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(12, 39)
        Me.Label313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(37, 15)
        Me.Label313.TabIndex = 2
        Me.Label313.Text = "常時"
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(279, 14)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(32, 15)
        Me.Label314.TabIndex = 1
        Me.Label314.Text = "B室"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(187, 14)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(31, 15)
        Me.Label315.TabIndex = 0
        Me.Label315.Text = "A室"
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.TxtSokuJyo3)
        Me.GroupBox80.Controls.Add(Me.TxtSokuJyo2)
        Me.GroupBox80.Controls.Add(Me.TxtSokuJyo1)
        Me.GroupBox80.Controls.Add(Me.TxtSokuJyo0)
        Me.GroupBox80.Controls.Add(Me.Label310)
        Me.GroupBox80.Controls.Add(Me.Label309)
        Me.GroupBox80.Controls.Add(Me.Label308)
        Me.GroupBox80.Controls.Add(Me.Label307)
        Me.GroupBox80.Location = New System.Drawing.Point(599, 20)
        Me.GroupBox80.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox80.Size = New System.Drawing.Size(277, 100)
        Me.GroupBox80.TabIndex = 1
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "側壁検討時"
        '
        'TxtSokuJyo3
        '
        Me.TxtSokuJyo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSokuJyo3.Location = New System.Drawing.Point(177, 60)
        Me.TxtSokuJyo3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSokuJyo3.Name = "TxtSokuJyo3"
        Me.TxtSokuJyo3.Size = New System.Drawing.Size(77, 22)
        Me.TxtSokuJyo3.TabIndex = 3
        '
        'TxtSokuJyo2
        '
        Me.TxtSokuJyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSokuJyo2.Location = New System.Drawing.Point(93, 60)
        Me.TxtSokuJyo2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSokuJyo2.Name = "TxtSokuJyo2"
        Me.TxtSokuJyo2.Size = New System.Drawing.Size(77, 22)
        Me.TxtSokuJyo2.TabIndex = 2
        '
        'TxtSokuJyo1
        '
        Me.TxtSokuJyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSokuJyo1.Location = New System.Drawing.Point(177, 36)
        Me.TxtSokuJyo1.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSokuJyo1.Name = "TxtSokuJyo1"
        Me.TxtSokuJyo1.Size = New System.Drawing.Size(77, 22)
        Me.TxtSokuJyo1.TabIndex = 1
        '
        'TxtSokuJyo0
        '
        Me.TxtSokuJyo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtSokuJyo0.Location = New System.Drawing.Point(93, 36)
        Me.TxtSokuJyo0.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSokuJyo0.Name = "TxtSokuJyo0"
        Me.TxtSokuJyo0.Size = New System.Drawing.Size(77, 22)
        Me.TxtSokuJyo0.TabIndex = 0
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(12, 63)
        Me.Label310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(52, 15)
        Me.Label310.TabIndex = 3
        Me.Label310.Text = "地震時"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(12, 39)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(37, 15)
        Me.Label309.TabIndex = 2
        Me.Label309.Text = "常時"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(183, 14)
        Me.Label308.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(67, 15)
        Me.Label308.TabIndex = 1
        Me.Label308.Text = "法平側壁"
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(97, 14)
        Me.Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(67, 15)
        Me.Label307.TabIndex = 0
        Me.Label307.Text = "法直側壁"
        '
        'TabPage動水圧
        '
        Me.TabPage動水圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage動水圧.Controls.Add(Me.GroupBox21)
        Me.TabPage動水圧.Controls.Add(Me.TxtDoS)
        Me.TabPage動水圧.Controls.Add(Me.Label293)
        Me.TabPage動水圧.Controls.Add(Me.Label292)
        Me.TabPage動水圧.Controls.Add(Me.Label291)
        Me.TabPage動水圧.Controls.Add(Me.Lblケーソン下端参考値)
        Me.TabPage動水圧.Controls.Add(Me.TxtDoH)
        Me.TabPage動水圧.Controls.Add(Me.Label289)
        Me.TabPage動水圧.Controls.Add(Me.GroupBox78)
        Me.TabPage動水圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage動水圧.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage動水圧.Name = "TabPage動水圧"
        Me.TabPage動水圧.Size = New System.Drawing.Size(231, 52)
        Me.TabPage動水圧.TabIndex = 5
        Me.TabPage動水圧.Text = "動水圧"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Lblケーソン天端参考値)
        Me.GroupBox21.Controls.Add(Me.TxtgDoJogenHM)
        Me.GroupBox21.Controls.Add(Me.RadiogDoJogenSw1)
        Me.GroupBox21.Controls.Add(Me.RadiogDoJogenSw0)
        Me.GroupBox21.Location = New System.Drawing.Point(35, 369)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(457, 80)
        Me.GroupBox21.TabIndex = 8
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "作用範囲 上限高(m)"
        '
        'Lblケーソン天端参考値
        '
        Me.Lblケーソン天端参考値.AutoSize = True
        Me.Lblケーソン天端参考値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblケーソン天端参考値.Location = New System.Drawing.Point(280, 26)
        Me.Lblケーソン天端参考値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblケーソン天端参考値.Name = "Lblケーソン天端参考値"
        Me.Lblケーソン天端参考値.Size = New System.Drawing.Size(151, 15)
        Me.Lblケーソン天端参考値.TabIndex = 6
        Me.Lblケーソン天端参考値.Text = "ケーソン天端参考値"
        '
        'TxtgDoJogenHM
        '
        Me.TxtgDoJogenHM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtgDoJogenHM.Location = New System.Drawing.Point(283, 47)
        Me.TxtgDoJogenHM.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtgDoJogenHM.Name = "TxtgDoJogenHM"
        Me.TxtgDoJogenHM.Size = New System.Drawing.Size(99, 22)
        Me.TxtgDoJogenHM.TabIndex = 2
        '
        'RadiogDoJogenSw1
        '
        Me.RadiogDoJogenSw1.AutoSize = True
        Me.RadiogDoJogenSw1.Location = New System.Drawing.Point(12, 48)
        Me.RadiogDoJogenSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadiogDoJogenSw1.Name = "RadiogDoJogenSw1"
        Me.RadiogDoJogenSw1.Size = New System.Drawing.Size(110, 19)
        Me.RadiogDoJogenSw1.TabIndex = 1
        Me.RadiogDoJogenSw1.TabStop = True
        Me.RadiogDoJogenSw1.Text = "入力値(標高)"
        Me.RadiogDoJogenSw1.UseVisualStyleBackColor = True
        '
        'RadiogDoJogenSw0
        '
        Me.RadiogDoJogenSw0.AutoSize = True
        Me.RadiogDoJogenSw0.Location = New System.Drawing.Point(12, 24)
        Me.RadiogDoJogenSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.RadiogDoJogenSw0.Name = "RadiogDoJogenSw0"
        Me.RadiogDoJogenSw0.Size = New System.Drawing.Size(141, 19)
        Me.RadiogDoJogenSw0.TabIndex = 0
        Me.RadiogDoJogenSw0.TabStop = True
        Me.RadiogDoJogenSw0.Text = "自動(ケーソン天端)"
        Me.RadiogDoJogenSw0.UseVisualStyleBackColor = True
        '
        'TxtDoS
        '
        Me.TxtDoS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDoS.Location = New System.Drawing.Point(235, 315)
        Me.TxtDoS.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDoS.Name = "TxtDoS"
        Me.TxtDoS.Size = New System.Drawing.Size(99, 22)
        Me.TxtDoS.TabIndex = 7
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.ForeColor = System.Drawing.Color.Blue
        Me.Label293.Location = New System.Drawing.Point(88, 288)
        Me.Label293.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(245, 15)
        Me.Label293.TabIndex = 6
        Me.Label293.Text = "H = 設計潮位 - 水深Hにおける地盤高"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(56, 319)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(79, 15)
        Me.Label292.TabIndex = 5
        Me.Label292.Text = "設計震度 k"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.ForeColor = System.Drawing.Color.Blue
        Me.Label291.Location = New System.Drawing.Point(88, 255)
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(192, 15)
        Me.Label291.TabIndex = 4
        Me.Label291.Text = "※Pdw = 7/8･k･γw･√(H･y)"
        '
        'Lblケーソン下端参考値
        '
        Me.Lblケーソン下端参考値.AutoSize = True
        Me.Lblケーソン下端参考値.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblケーソン下端参考値.Location = New System.Drawing.Point(356, 223)
        Me.Lblケーソン下端参考値.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblケーソン下端参考値.Name = "Lblケーソン下端参考値"
        Me.Lblケーソン下端参考値.Size = New System.Drawing.Size(151, 15)
        Me.Lblケーソン下端参考値.TabIndex = 3
        Me.Lblケーソン下端参考値.Text = "ケーソン下端参考値"
        '
        'TxtDoH
        '
        Me.TxtDoH.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtDoH.Location = New System.Drawing.Point(235, 219)
        Me.TxtDoH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDoH.Name = "TxtDoH"
        Me.TxtDoH.Size = New System.Drawing.Size(99, 22)
        Me.TxtDoH.TabIndex = 2
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(56, 223)
        Me.Label289.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(160, 15)
        Me.Label289.TabIndex = 1
        Me.Label289.Text = "水深Hにおける地盤高(m)"
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.Label288)
        Me.GroupBox78.Controls.Add(Me.CheckBoxDoSw3)
        Me.GroupBox78.Controls.Add(Me.CheckBoxDoSw2)
        Me.GroupBox78.Controls.Add(Me.CheckBoxDoSw1)
        Me.GroupBox78.Controls.Add(Me.CheckBoxDoSw0)
        Me.GroupBox78.Location = New System.Drawing.Point(35, 25)
        Me.GroupBox78.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox78.Size = New System.Drawing.Size(457, 176)
        Me.GroupBox78.TabIndex = 0
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "検討する壁"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.ForeColor = System.Drawing.Color.Blue
        Me.Label288.Location = New System.Drawing.Point(21, 143)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(389, 15)
        Me.Label288.TabIndex = 4
        Me.Label288.Text = "※チェックの有無に関わらず設計震度が0ならば検討は行いません"
        '
        'CheckBoxDoSw3
        '
        Me.CheckBoxDoSw3.AutoSize = True
        Me.CheckBoxDoSw3.Location = New System.Drawing.Point(24, 112)
        Me.CheckBoxDoSw3.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxDoSw3.Name = "CheckBoxDoSw3"
        Me.CheckBoxDoSw3.Size = New System.Drawing.Size(191, 19)
        Me.CheckBoxDoSw3.TabIndex = 3
        Me.CheckBoxDoSw3.Text = "法線直角方向堤幹側側壁"
        Me.CheckBoxDoSw3.UseVisualStyleBackColor = True
        '
        'CheckBoxDoSw2
        '
        Me.CheckBoxDoSw2.AutoSize = True
        Me.CheckBoxDoSw2.Location = New System.Drawing.Point(24, 88)
        Me.CheckBoxDoSw2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxDoSw2.Name = "CheckBoxDoSw2"
        Me.CheckBoxDoSw2.Size = New System.Drawing.Size(191, 19)
        Me.CheckBoxDoSw2.TabIndex = 2
        Me.CheckBoxDoSw2.Text = "法線平行方向港内側側壁"
        Me.CheckBoxDoSw2.UseVisualStyleBackColor = True
        '
        'CheckBoxDoSw1
        '
        Me.CheckBoxDoSw1.AutoSize = True
        Me.CheckBoxDoSw1.Location = New System.Drawing.Point(24, 62)
        Me.CheckBoxDoSw1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxDoSw1.Name = "CheckBoxDoSw1"
        Me.CheckBoxDoSw1.Size = New System.Drawing.Size(191, 19)
        Me.CheckBoxDoSw1.TabIndex = 1
        Me.CheckBoxDoSw1.Text = "法線平行方向港外側側壁"
        Me.CheckBoxDoSw1.UseVisualStyleBackColor = True
        '
        'CheckBoxDoSw0
        '
        Me.CheckBoxDoSw0.AutoSize = True
        Me.CheckBoxDoSw0.Location = New System.Drawing.Point(24, 36)
        Me.CheckBoxDoSw0.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxDoSw0.Name = "CheckBoxDoSw0"
        Me.CheckBoxDoSw0.Size = New System.Drawing.Size(146, 19)
        Me.CheckBoxDoSw0.TabIndex = 0
        Me.CheckBoxDoSw0.Text = "法線直角方向側壁"
        Me.CheckBoxDoSw0.UseVisualStyleBackColor = True
        '
        'TabPage他外力
        '
        Me.TabPage他外力.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage他外力.Controls.Add(Me.Label755)
        Me.TabPage他外力.Controls.Add(Me.GroupBox75)
        Me.TabPage他外力.Controls.Add(Me.Label788)
        Me.TabPage他外力.Controls.Add(Me.GroupBox74)
        Me.TabPage他外力.Controls.Add(Me.Label789)
        Me.TabPage他外力.Controls.Add(Me.Label754)
        Me.TabPage他外力.Controls.Add(Me.GroupBox71)
        Me.TabPage他外力.Controls.Add(Me.Txt他外力Name)
        Me.TabPage他外力.Location = New System.Drawing.Point(4, 25)
        Me.TabPage他外力.Name = "TabPage他外力"
        Me.TabPage他外力.Size = New System.Drawing.Size(231, 52)
        Me.TabPage他外力.TabIndex = 8
        Me.TabPage他外力.Text = "他外力"
        '
        'Label755
        '
        Me.Label755.AutoSize = True
        Me.Label755.ForeColor = System.Drawing.Color.Blue
        Me.Label755.Location = New System.Drawing.Point(25, 47)
        Me.Label755.Name = "Label755"
        Me.Label755.Size = New System.Drawing.Size(284, 15)
        Me.Label755.TabIndex = 38
        Me.Label755.Text = "※名称が空白の場合は他外力は作用しません"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.Label763)
        Me.GroupBox75.Controls.Add(Me.Label762)
        Me.GroupBox75.Controls.Add(Me.Txt他外力G2)
        Me.GroupBox75.Controls.Add(Me.Txt他外力G1)
        Me.GroupBox75.Controls.Add(Me.Label792)
        Me.GroupBox75.Controls.Add(Me.Label791)
        Me.GroupBox75.Location = New System.Drawing.Point(376, 17)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(459, 136)
        Me.GroupBox75.TabIndex = 1
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "荷重係数(γf)－安全性(断面破壊)"
        '
        'Label763
        '
        Me.Label763.AutoSize = True
        Me.Label763.ForeColor = System.Drawing.Color.Blue
        Me.Label763.Location = New System.Drawing.Point(14, 87)
        Me.Label763.Name = "Label763"
        Me.Label763.Size = New System.Drawing.Size(333, 15)
        Me.Label763.TabIndex = 40
        Me.Label763.Text = "※向きを考慮する場合は係船岸通常では使用しません"
        '
        'Label762
        '
        Me.Label762.AutoSize = True
        Me.Label762.ForeColor = System.Drawing.Color.Blue
        Me.Label762.Location = New System.Drawing.Point(15, 109)
        Me.Label762.Name = "Label762"
        Me.Label762.Size = New System.Drawing.Size(230, 15)
        Me.Label762.TabIndex = 39
        Me.Label762.Text = "※地震時、使用性は1.0を適用します"
        '
        'Txt他外力G2
        '
        Me.Txt他外力G2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt他外力G2.Location = New System.Drawing.Point(155, 56)
        Me.Txt他外力G2.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt他外力G2.Name = "Txt他外力G2"
        Me.Txt他外力G2.Size = New System.Drawing.Size(77, 22)
        Me.Txt他外力G2.TabIndex = 1
        '
        'Txt他外力G1
        '
        Me.Txt他外力G1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt他外力G1.Location = New System.Drawing.Point(155, 27)
        Me.Txt他外力G1.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt他外力G1.Name = "Txt他外力G1"
        Me.Txt他外力G1.Size = New System.Drawing.Size(77, 22)
        Me.Txt他外力G1.TabIndex = 0
        '
        'Label792
        '
        Me.Label792.AutoSize = True
        Me.Label792.Location = New System.Drawing.Point(14, 30)
        Me.Label792.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label792.Name = "Label792"
        Me.Label792.Size = New System.Drawing.Size(37, 15)
        Me.Label792.TabIndex = 0
        Me.Label792.Text = "通常"
        '
        'Label791
        '
        Me.Label791.AutoSize = True
        Me.Label791.Location = New System.Drawing.Point(15, 59)
        Me.Label791.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label791.Name = "Label791"
        Me.Label791.Size = New System.Drawing.Size(128, 15)
        Me.Label791.TabIndex = 0
        Me.Label791.Text = "向きを考慮する場合"
        '
        'Label788
        '
        Me.Label788.AutoSize = True
        Me.Label788.ForeColor = System.Drawing.Color.Blue
        Me.Label788.Location = New System.Drawing.Point(308, 511)
        Me.Label788.Name = "Label788"
        Me.Label788.Size = New System.Drawing.Size(348, 15)
        Me.Label788.TabIndex = 37
        Me.Label788.Text = "※同室内の作用力は同符号(「+,+」か「-,-」)としてください"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Panel36)
        Me.GroupBox74.Controls.Add(Me.Panel37)
        Me.GroupBox74.Controls.Add(Me.Panel45)
        Me.GroupBox74.Controls.Add(Me.Panel46)
        Me.GroupBox74.Controls.Add(Me.Panel47)
        Me.GroupBox74.Controls.Add(Me.Panel48)
        Me.GroupBox74.Controls.Add(Me.Panel49)
        Me.GroupBox74.Controls.Add(Me.Panel50)
        Me.GroupBox74.Controls.Add(Me.Panel51)
        Me.GroupBox74.Controls.Add(Me.Panel52)
        Me.GroupBox74.Controls.Add(Me.Panel53)
        Me.GroupBox74.Controls.Add(Me.AeC_GRID他外力法平底)
        Me.GroupBox74.Location = New System.Drawing.Point(23, 378)
        Me.GroupBox74.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox74.Size = New System.Drawing.Size(886, 115)
        Me.GroupBox74.TabIndex = 3
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "法平方向"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label761)
        Me.Panel36.Location = New System.Drawing.Point(18, 48)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(222, 24)
        Me.Panel36.TabIndex = 31
        '
        'Label761
        '
        Me.Label761.AutoSize = True
        Me.Label761.Location = New System.Drawing.Point(7, 4)
        Me.Label761.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label761.Name = "Label761"
        Me.Label761.Size = New System.Drawing.Size(151, 15)
        Me.Label761.TabIndex = 0
        Me.Label761.Text = "作用力港外側(kN/m2)"
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label764)
        Me.Panel37.Location = New System.Drawing.Point(18, 25)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(222, 24)
        Me.Panel37.TabIndex = 35
        '
        'Label764
        '
        Me.Label764.AutoSize = True
        Me.Label764.Location = New System.Drawing.Point(37, 4)
        Me.Label764.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label764.Name = "Label764"
        Me.Label764.Size = New System.Drawing.Size(37, 15)
        Me.Label764.TabIndex = 0
        Me.Label764.Text = "底版"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label767)
        Me.Panel45.Location = New System.Drawing.Point(18, 71)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(222, 24)
        Me.Panel45.TabIndex = 32
        '
        'Label767
        '
        Me.Label767.AutoSize = True
        Me.Label767.Location = New System.Drawing.Point(7, 4)
        Me.Label767.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label767.Name = "Label767"
        Me.Label767.Size = New System.Drawing.Size(151, 15)
        Me.Label767.TabIndex = 0
        Me.Label767.Text = "作用力港内側(kN/m2)"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label768)
        Me.Panel46.Location = New System.Drawing.Point(785, 25)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(79, 24)
        Me.Panel46.TabIndex = 29
        '
        'Label768
        '
        Me.Label768.AutoSize = True
        Me.Label768.Location = New System.Drawing.Point(20, 4)
        Me.Label768.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label768.Name = "Label768"
        Me.Label768.Size = New System.Drawing.Size(30, 15)
        Me.Label768.TabIndex = 0
        Me.Label768.Text = "8室"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label769)
        Me.Panel47.Location = New System.Drawing.Point(707, 25)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(79, 24)
        Me.Panel47.TabIndex = 30
        '
        'Label769
        '
        Me.Label769.AutoSize = True
        Me.Label769.Location = New System.Drawing.Point(20, 4)
        Me.Label769.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label769.Name = "Label769"
        Me.Label769.Size = New System.Drawing.Size(30, 15)
        Me.Label769.TabIndex = 0
        Me.Label769.Text = "7室"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label770)
        Me.Panel48.Location = New System.Drawing.Point(629, 25)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(79, 24)
        Me.Panel48.TabIndex = 28
        '
        'Label770
        '
        Me.Label770.AutoSize = True
        Me.Label770.Location = New System.Drawing.Point(20, 4)
        Me.Label770.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label770.Name = "Label770"
        Me.Label770.Size = New System.Drawing.Size(30, 15)
        Me.Label770.TabIndex = 0
        Me.Label770.Text = "6室"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label771)
        Me.Panel49.Location = New System.Drawing.Point(551, 25)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(79, 24)
        Me.Panel49.TabIndex = 27
        '
        'Label771
        '
        Me.Label771.AutoSize = True
        Me.Label771.Location = New System.Drawing.Point(20, 4)
        Me.Label771.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label771.Name = "Label771"
        Me.Label771.Size = New System.Drawing.Size(30, 15)
        Me.Label771.TabIndex = 0
        Me.Label771.Text = "5室"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label783)
        Me.Panel50.Location = New System.Drawing.Point(473, 25)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(79, 24)
        Me.Panel50.TabIndex = 26
        '
        'Label783
        '
        Me.Label783.AutoSize = True
        Me.Label783.Location = New System.Drawing.Point(20, 4)
        Me.Label783.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
