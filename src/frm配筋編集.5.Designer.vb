Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Panel77.Size = New System.Drawing.Size(78, 34)
        Me.Panel77.TabIndex = 377
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(16, 16)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(44, 15)
        Me.Label160.TabIndex = 439
        Me.Label160.Text = "(cm2)"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(27, 1)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(23, 15)
        Me.Label161.TabIndex = 13
        Me.Label161.Text = "As"
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.Ivory
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label162)
        Me.Panel78.Controls.Add(Me.Label163)
        Me.Panel78.Location = New System.Drawing.Point(701, 30)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(78, 34)
        Me.Panel78.TabIndex = 439
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(9, 16)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(44, 15)
        Me.Label162.TabIndex = 439
        Me.Label162.Text = "(cm2)"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(17, 1)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(23, 15)
        Me.Label163.TabIndex = 13
        Me.Label163.Text = "Ab"
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.Lbl許容Fu_Ta2)
        Me.Panel81.Controls.Add(Me.Panel6)
        Me.Panel81.Controls.Add(Me.Panel82)
        Me.Panel81.Controls.Add(Me.Lbl許容Fu_Zca)
        Me.Panel81.Controls.Add(Me.Lbl許容Fu_Zsa)
        Me.Panel81.Controls.Add(Me.Lbl許容Fu_Ta1)
        Me.Panel81.Controls.Add(Me.Panel85)
        Me.Panel81.Controls.Add(Me.Panel86)
        Me.Panel81.Controls.Add(Me.Panel87)
        Me.Panel81.Location = New System.Drawing.Point(470, 222)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(328, 91)
        Me.Panel81.TabIndex = 449
        '
        'Lbl許容Fu_Ta2
        '
        Me.Lbl許容Fu_Ta2.BackColor = System.Drawing.Color.White
        Me.Lbl許容Fu_Ta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl許容Fu_Ta2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl許容Fu_Ta2.Location = New System.Drawing.Point(239, 60)
        Me.Lbl許容Fu_Ta2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl許容Fu_Ta2.Name = "Lbl許容Fu_Ta2"
        Me.Lbl許容Fu_Ta2.Size = New System.Drawing.Size(78, 24)
        Me.Lbl許容Fu_Ta2.TabIndex = 446
        Me.Lbl許容Fu_Ta2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lbl許容Fu_Ta2, "せん断補強筋を考慮する場合")
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Ivory
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Location = New System.Drawing.Point(239, 27)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(78, 34)
        Me.Panel6.TabIndex = 447
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 16)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 15)
        Me.Label9.TabIndex = 439
        Me.Label9.Text = "(N/mm2)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(21, 1)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 15)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "τa2"
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.SystemColors.Info
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label169)
        Me.Panel82.Location = New System.Drawing.Point(8, 4)
        Me.Panel82.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(309, 24)
        Me.Panel82.TabIndex = 445
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(69, 4)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(82, 15)
        Me.Label169.TabIndex = 13
        Me.Label169.Text = "許容応力度"
        '
        'Lbl許容Fu_Zca
        '
        Me.Lbl許容Fu_Zca.BackColor = System.Drawing.Color.White
        Me.Lbl許容Fu_Zca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl許容Fu_Zca.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl許容Fu_Zca.Location = New System.Drawing.Point(85, 60)
        Me.Lbl許容Fu_Zca.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl許容Fu_Zca.Name = "Lbl許容Fu_Zca"
        Me.Lbl許容Fu_Zca.Size = New System.Drawing.Size(78, 24)
        Me.Lbl許容Fu_Zca.TabIndex = 391
        Me.Lbl許容Fu_Zca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl許容Fu_Zsa
        '
        Me.Lbl許容Fu_Zsa.BackColor = System.Drawing.Color.White
        Me.Lbl許容Fu_Zsa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl許容Fu_Zsa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl許容Fu_Zsa.Location = New System.Drawing.Point(8, 60)
        Me.Lbl許容Fu_Zsa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl許容Fu_Zsa.Name = "Lbl許容Fu_Zsa"
        Me.Lbl許容Fu_Zsa.Size = New System.Drawing.Size(78, 24)
        Me.Lbl許容Fu_Zsa.TabIndex = 389
        Me.Lbl許容Fu_Zsa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl許容Fu_Ta1
        '
        Me.Lbl許容Fu_Ta1.BackColor = System.Drawing.Color.White
        Me.Lbl許容Fu_Ta1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl許容Fu_Ta1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl許容Fu_Ta1.Location = New System.Drawing.Point(162, 60)
        Me.Lbl許容Fu_Ta1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl許容Fu_Ta1.Name = "Lbl許容Fu_Ta1"
        Me.Lbl許容Fu_Ta1.Size = New System.Drawing.Size(78, 24)
        Me.Lbl許容Fu_Ta1.TabIndex = 376
        Me.Lbl許容Fu_Ta1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lbl許容Fu_Ta1, "せん断補強筋を考慮しない場合")
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.Ivory
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label173)
        Me.Panel85.Controls.Add(Me.Label174)
        Me.Panel85.Location = New System.Drawing.Point(85, 27)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(78, 34)
        Me.Panel85.TabIndex = 440
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(5, 16)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(65, 15)
        Me.Label173.TabIndex = 439
        Me.Label173.Text = "(N/mm2)"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(12, 1)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(37, 15)
        Me.Label174.TabIndex = 13
        Me.Label174.Text = "σca"
        '
        'Panel86
        '
        Me.Panel86.BackColor = System.Drawing.Color.Ivory
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label175)
        Me.Panel86.Controls.Add(Me.Label176)
        Me.Panel86.Location = New System.Drawing.Point(162, 27)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(78, 34)
        Me.Panel86.TabIndex = 377
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(7, 16)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(65, 15)
        Me.Label175.TabIndex = 439
        Me.Label175.Text = "(N/mm2)"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(21, 1)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(37, 15)
        Me.Label176.TabIndex = 13
        Me.Label176.Text = "τa1"
        '
        'Panel87
        '
        Me.Panel87.BackColor = System.Drawing.Color.Ivory
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label177)
        Me.Panel87.Controls.Add(Me.Label178)
        Me.Panel87.Location = New System.Drawing.Point(8, 27)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(78, 34)
        Me.Panel87.TabIndex = 439
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(8, 16)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(65, 15)
        Me.Label177.TabIndex = 439
        Me.Label177.Text = "(N/mm2)"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(12, 1)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(36, 15)
        Me.Label178.TabIndex = 13
        Me.Label178.Text = "σsa"
        '
        'GroupBoxInfo限界Fu
        '
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Label297)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Label298)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Label299)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Label296)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Label294)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Label295)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Panel96)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Panel89)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Pnlフーチング終局曲げ地震時)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Panel105)
        Me.GroupBoxInfo限界Fu.Controls.Add(Me.Panel110)
        Me.GroupBoxInfo限界Fu.Location = New System.Drawing.Point(14, 592)
        Me.GroupBoxInfo限界Fu.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxInfo限界Fu.Name = "GroupBoxInfo限界Fu"
        Me.GroupBoxInfo限界Fu.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxInfo限界Fu.Size = New System.Drawing.Size(760, 452)
        Me.GroupBoxInfo限界Fu.TabIndex = 454
        Me.GroupBoxInfo限界Fu.TabStop = False
        Me.GroupBoxInfo限界Fu.Text = "限界フーチング"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(637, 236)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(73, 15)
        Me.Label297.TabIndex = 456
        Me.Label297.Text = "補強筋あり"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(573, 242)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(30, 15)
        Me.Label298.TabIndex = 455
        Me.Label298.Text = "Vyd"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label299.Location = New System.Drawing.Point(568, 228)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(34, 12)
        Me.Label299.TabIndex = 454
        Me.Label299.Text = "γiVd"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(637, 194)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(76, 15)
        Me.Label296.TabIndex = 453
        Me.Label296.Text = "補強筋なし"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(573, 200)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(31, 15)
        Me.Label294.TabIndex = 452
        Me.Label294.Text = "Vcd"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label295.Location = New System.Drawing.Point(568, 185)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(34, 12)
        Me.Label295.TabIndex = 451
        Me.Label295.Text = "γiVd"
        '
        'Panel96
        '
        Me.Panel96.Controls.Add(Me.Panel118)
        Me.Panel96.Controls.Add(Me.Lbl限界Fu_Mud)
        Me.Panel96.Controls.Add(Me.Panel119)
        Me.Panel96.Controls.Add(Me.Lbl限界Fu_As)
        Me.Panel96.Controls.Add(Me.Lbl限界Fu_GiMd_Mud)
        Me.Panel96.Controls.Add(Me.Lbl限界Fu_Asn)
        Me.Panel96.Controls.Add(Me.Panel120)
        Me.Panel96.Controls.Add(Me.Lbl限界Fu_d)
        Me.Panel96.Controls.Add(Me.Panel121)
        Me.Panel96.Controls.Add(Me.Lbl限界Fu_Md)
        Me.Panel96.Controls.Add(Me.Panel122)
        Me.Panel96.Controls.Add(Me.Panel123)
        Me.Panel96.Controls.Add(Me.Panel124)
        Me.Panel96.Location = New System.Drawing.Point(9, 174)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(484, 91)
        Me.Panel96.TabIndex = 450
        '
        'Panel118
        '
        Me.Panel118.BackColor = System.Drawing.SystemColors.Info
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label200)
        Me.Panel118.Location = New System.Drawing.Point(8, 4)
        Me.Panel118.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(463, 24)
        Me.Panel118.TabIndex = 445
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(164, 4)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(119, 15)
        Me.Label200.TabIndex = 13
        Me.Label200.Text = "終局－曲げ(常時)"
        '
        'Lbl限界Fu_Mud
        '
        Me.Lbl限界Fu_Mud.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_Mud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_Mud.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_Mud.Location = New System.Drawing.Point(316, 60)
        Me.Lbl限界Fu_Mud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_Mud.Name = "Lbl限界Fu_Mud"
        Me.Lbl限界Fu_Mud.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_Mud.TabIndex = 395
        Me.Lbl限界Fu_Mud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel119
        '
        Me.Panel119.BackColor = System.Drawing.Color.Ivory
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label250)
        Me.Panel119.Controls.Add(Me.Label251)
        Me.Panel119.Location = New System.Drawing.Point(393, 27)
        Me.Panel119.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(78, 34)
        Me.Panel119.TabIndex = 444
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(19, 16)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(33, 15)
        Me.Label250.TabIndex = 439
        Me.Label250.Text = "Mud"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label251.Location = New System.Drawing.Point(12, 1)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(35, 12)
        Me.Label251.TabIndex = 13
        Me.Label251.Text = "γiMd"
        '
        'Lbl限界Fu_As
        '
        Me.Lbl限界Fu_As.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_As.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_As.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_As.Location = New System.Drawing.Point(239, 60)
        Me.Lbl限界Fu_As.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_As.Name = "Lbl限界Fu_As"
        Me.Lbl限界Fu_As.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_As.TabIndex = 393
        Me.Lbl限界Fu_As.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_GiMd_Mud
        '
        Me.Lbl限界Fu_GiMd_Mud.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_GiMd_Mud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_GiMd_Mud.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_GiMd_Mud.Location = New System.Drawing.Point(393, 60)
        Me.Lbl限界Fu_GiMd_Mud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_GiMd_Mud.Name = "Lbl限界Fu_GiMd_Mud"
        Me.Lbl限界Fu_GiMd_Mud.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_GiMd_Mud.TabIndex = 443
        Me.Lbl限界Fu_GiMd_Mud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Asn
        '
        Me.Lbl限界Fu_Asn.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_Asn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_Asn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_Asn.Location = New System.Drawing.Point(162, 60)
        Me.Lbl限界Fu_Asn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_Asn.Name = "Lbl限界Fu_Asn"
        Me.Lbl限界Fu_Asn.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_Asn.TabIndex = 391
        Me.Lbl限界Fu_Asn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel120
        '
        Me.Panel120.BackColor = System.Drawing.Color.Ivory
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.Label255)
        Me.Panel120.Controls.Add(Me.Label256)
        Me.Panel120.Location = New System.Drawing.Point(239, 27)
        Me.Panel120.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(78, 34)
        Me.Panel120.TabIndex = 442
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(13, 16)
        Me.Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(44, 15)
        Me.Label255.TabIndex = 439
        Me.Label255.Text = "(cm2)"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(24, 1)
        Me.Label256.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(23, 15)
        Me.Label256.TabIndex = 13
        Me.Label256.Text = "As"
        '
        'Lbl限界Fu_d
        '
        Me.Lbl限界Fu_d.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_d.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_d.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_d.Location = New System.Drawing.Point(85, 60)
        Me.Lbl限界Fu_d.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_d.Name = "Lbl限界Fu_d"
        Me.Lbl限界Fu_d.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_d.TabIndex = 389
        Me.Lbl限界Fu_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel121
        '
        Me.Panel121.BackColor = System.Drawing.Color.Ivory
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.Label258)
        Me.Panel121.Controls.Add(Me.Label259)
        Me.Panel121.Location = New System.Drawing.Point(316, 27)
        Me.Panel121.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(78, 34)
        Me.Panel121.TabIndex = 441
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(13, 16)
        Me.Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(52, 15)
        Me.Label258.TabIndex = 439
        Me.Label258.Text = "(kN･m)"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(20, 1)
        Me.Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(33, 15)
        Me.Label259.TabIndex = 13
        Me.Label259.Text = "Mud"
        '
        'Lbl限界Fu_Md
        '
        Me.Lbl限界Fu_Md.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_Md.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_Md.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_Md.Location = New System.Drawing.Point(8, 60)
        Me.Lbl限界Fu_Md.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_Md.Name = "Lbl限界Fu_Md"
        Me.Lbl限界Fu_Md.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_Md.TabIndex = 376
        Me.Lbl限界Fu_Md.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel122
        '
        Me.Panel122.BackColor = System.Drawing.Color.Ivory
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label261)
        Me.Panel122.Controls.Add(Me.Label262)
        Me.Panel122.Location = New System.Drawing.Point(162, 27)
        Me.Panel122.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(78, 34)
        Me.Panel122.TabIndex = 440
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(13, 16)
        Me.Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(44, 15)
        Me.Label261.TabIndex = 439
        Me.Label261.Text = "(cm2)"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(20, 1)
        Me.Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(31, 15)
        Me.Label262.TabIndex = 13
        Me.Label262.Text = "Asn"
        '
        'Panel123
        '
        Me.Panel123.BackColor = System.Drawing.Color.Ivory
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label263)
        Me.Panel123.Controls.Add(Me.Label264)
        Me.Panel123.Location = New System.Drawing.Point(8, 27)
        Me.Panel123.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(78, 34)
        Me.Panel123.TabIndex = 377
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(13, 16)
        Me.Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(52, 15)
        Me.Label263.TabIndex = 439
        Me.Label263.Text = "(kN･m)"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(24, 1)
        Me.Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(25, 15)
        Me.Label264.TabIndex = 13
        Me.Label264.Text = "Md"
        '
        'Panel124
        '
        Me.Panel124.BackColor = System.Drawing.Color.Ivory
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label265)
        Me.Panel124.Controls.Add(Me.Label266)
        Me.Panel124.Location = New System.Drawing.Point(85, 27)
        Me.Panel124.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(78, 34)
        Me.Panel124.TabIndex = 439
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(16, 16)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(36, 15)
        Me.Label265.TabIndex = 439
        Me.Label265.Text = "(cm)"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(27, 1)
        Me.Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(14, 15)
        Me.Label266.TabIndex = 13
        Me.Label266.Text = "d"
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.Lbl07Vcd)
        Me.Panel89.Controls.Add(Me.Lbl使用Vd)
        Me.Panel89.Controls.Add(Me.Panel4)
        Me.Panel89.Controls.Add(Me.Panel5)
        Me.Panel89.Controls.Add(Me.Panel3)
        Me.Panel89.Controls.Add(Me.LblZseSeigenti)
        Me.Panel89.Controls.Add(Me.LblZwd)
        Me.Panel89.Controls.Add(Me.Panel1)
        Me.Panel89.Controls.Add(Me.Panel2)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_GiVd_Vyd3)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_GiVd_Vcd3)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_Vd3)
        Me.Panel89.Controls.Add(Me.Panel128)
        Me.Panel89.Controls.Add(Me.Panel129)
        Me.Panel89.Controls.Add(Me.Panel130)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_GiVd_Vyd1)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_GiVd_Vcd1)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_Vd1)
        Me.Panel89.Controls.Add(Me.Pnlフーチングせん断地震時)
        Me.Panel89.Controls.Add(Me.Panel125)
        Me.Panel89.Controls.Add(Me.Panel90)
        Me.Panel89.Controls.Add(Me.Panel126)
        Me.Panel89.Controls.Add(Me.Panel127)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_VdSiki3)
        Me.Panel89.Controls.Add(Me.Panel92)
        Me.Panel89.Controls.Add(Me.Lbl限界Fu_VdSiki1)
        Me.Panel89.Controls.Add(Me.Panel95)
        Me.Panel89.Location = New System.Drawing.Point(8, 22)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(641, 151)
        Me.Panel89.TabIndex = 446
        '
        'Lbl07Vcd
        '
        Me.Lbl07Vcd.BackColor = System.Drawing.Color.White
        Me.Lbl07Vcd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl07Vcd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl07Vcd.Location = New System.Drawing.Point(547, 60)
        Me.Lbl07Vcd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl07Vcd.Name = "Lbl07Vcd"
        Me.Lbl07Vcd.Size = New System.Drawing.Size(78, 24)
        Me.Lbl07Vcd.TabIndex = 477
        Me.Lbl07Vcd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl使用Vd
        '
        Me.Lbl使用Vd.BackColor = System.Drawing.Color.White
        Me.Lbl使用Vd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl使用Vd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl使用Vd.Location = New System.Drawing.Point(470, 60)
        Me.Lbl使用Vd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl使用Vd.Name = "Lbl使用Vd"
        Me.Lbl使用Vd.Size = New System.Drawing.Size(78, 24)
        Me.Lbl使用Vd.TabIndex = 475
        Me.Lbl使用Vd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Ivory
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label42)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Location = New System.Drawing.Point(470, 27)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(78, 34)
        Me.Panel4.TabIndex = 476
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(13, 16)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 15)
        Me.Label42.TabIndex = 439
        Me.Label42.Text = "(kN/m)"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(24, 1)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(23, 15)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "Vd"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Ivory
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label58)
        Me.Panel5.Controls.Add(Me.Label64)
        Me.Panel5.Location = New System.Drawing.Point(547, 27)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(78, 34)
        Me.Panel5.TabIndex = 478
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(11, 16)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 15)
        Me.Label58.TabIndex = 440
        Me.Label58.Text = "(kN/m)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(11, 1)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 12)
        Me.Label64.TabIndex = 13
        Me.Label64.Text = "0.7Vcd"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Location = New System.Drawing.Point(470, 4)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(155, 24)
        Me.Panel3.TabIndex = 474
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(19, 4)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 15)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "せん断－使用性"
        '
        'LblZseSeigenti
        '
        Me.LblZseSeigenti.BackColor = System.Drawing.Color.White
        Me.LblZseSeigenti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZseSeigenti.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblZseSeigenti.Location = New System.Drawing.Point(547, 116)
        Me.LblZseSeigenti.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblZseSeigenti.Name = "LblZseSeigenti"
        Me.LblZseSeigenti.Size = New System.Drawing.Size(78, 24)
        Me.LblZseSeigenti.TabIndex = 471
        Me.LblZseSeigenti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblZwd
        '
        Me.LblZwd.BackColor = System.Drawing.Color.White
        Me.LblZwd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblZwd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblZwd.Location = New System.Drawing.Point(470, 116)
        Me.LblZwd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblZwd.Name = "LblZwd"
        Me.LblZwd.Size = New System.Drawing.Size(78, 24)
        Me.LblZwd.TabIndex = 469
        Me.LblZwd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Ivory
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Location = New System.Drawing.Point(470, 83)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(78, 34)
        Me.Panel1.TabIndex = 470
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 16)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 15)
        Me.Label11.TabIndex = 439
        Me.Label11.Text = "(N/mm2)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 1)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 15)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "σwd"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Ivory
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Location = New System.Drawing.Point(547, 83)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(78, 34)
        Me.Panel2.TabIndex = 472
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 16)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 15)
        Me.Label13.TabIndex = 439
        Me.Label13.Text = "(N/mm2)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 1)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "制限値"
        '
        'Lbl限界Fu_GiVd_Vyd3
        '
        Me.Lbl限界Fu_GiVd_Vyd3.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_GiVd_Vyd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_GiVd_Vyd3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_GiVd_Vyd3.Location = New System.Drawing.Point(393, 116)
        Me.Lbl限界Fu_GiVd_Vyd3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_GiVd_Vyd3.Name = "Lbl限界Fu_GiVd_Vyd3"
        Me.Lbl限界Fu_GiVd_Vyd3.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_GiVd_Vyd3.TabIndex = 460
        Me.Lbl限界Fu_GiVd_Vyd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_GiVd_Vcd3
        '
        Me.Lbl限界Fu_GiVd_Vcd3.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_GiVd_Vcd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_GiVd_Vcd3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_GiVd_Vcd3.Location = New System.Drawing.Point(316, 116)
        Me.Lbl限界Fu_GiVd_Vcd3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_GiVd_Vcd3.Name = "Lbl限界Fu_GiVd_Vcd3"
        Me.Lbl限界Fu_GiVd_Vcd3.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_GiVd_Vcd3.TabIndex = 459
        Me.Lbl限界Fu_GiVd_Vcd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Vd3
        '
        Me.Lbl限界Fu_Vd3.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_Vd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_Vd3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_Vd3.Location = New System.Drawing.Point(239, 116)
        Me.Lbl限界Fu_Vd3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_Vd3.Name = "Lbl限界Fu_Vd3"
        Me.Lbl限界Fu_Vd3.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_Vd3.TabIndex = 457
        Me.Lbl限界Fu_Vd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel128
        '
        Me.Panel128.BackColor = System.Drawing.Color.Ivory
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label279)
        Me.Panel128.Controls.Add(Me.Label280)
        Me.Panel128.Location = New System.Drawing.Point(393, 83)
        Me.Panel128.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(78, 34)
        Me.Panel128.TabIndex = 462
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(15, 16)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(30, 15)
        Me.Label279.TabIndex = 439
        Me.Label279.Text = "Vyd"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label280.Location = New System.Drawing.Point(11, 1)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(34, 12)
        Me.Label280.TabIndex = 13
        Me.Label280.Text = "γiVd"
        '
        'Panel129
        '
        Me.Panel129.BackColor = System.Drawing.Color.Ivory
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.Label281)
        Me.Panel129.Controls.Add(Me.Label282)
        Me.Panel129.Location = New System.Drawing.Point(239, 83)
        Me.Panel129.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(78, 34)
        Me.Panel129.TabIndex = 458
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(13, 16)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(53, 15)
        Me.Label281.TabIndex = 439
        Me.Label281.Text = "(kN/m)"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(24, 1)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(23, 15)
        Me.Label282.TabIndex = 13
        Me.Label282.Text = "Vd"
        '
        'Panel130
        '
        Me.Panel130.BackColor = System.Drawing.Color.Ivory
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.LblVcd地震時)
        Me.Panel130.Controls.Add(Me.Label284)
        Me.Panel130.Location = New System.Drawing.Point(316, 83)
        Me.Panel130.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(78, 34)
        Me.Panel130.TabIndex = 461
        '
        'LblVcd地震時
        '
        Me.LblVcd地震時.AutoSize = True
        Me.LblVcd地震時.Location = New System.Drawing.Point(16, 16)
        Me.LblVcd地震時.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVcd地震時.Name = "LblVcd地震時"
        Me.LblVcd地震時.Size = New System.Drawing.Size(31, 15)
        Me.LblVcd地震時.TabIndex = 439
        Me.LblVcd地震時.Text = "Vcd"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label284.Location = New System.Drawing.Point(11, 1)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(34, 12)
        Me.Label284.TabIndex = 13
        Me.Label284.Text = "γiVd"
        '
        'Lbl限界Fu_GiVd_Vyd1
        '
        Me.Lbl限界Fu_GiVd_Vyd1.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_GiVd_Vyd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_GiVd_Vyd1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_GiVd_Vyd1.Location = New System.Drawing.Point(162, 116)
        Me.Lbl限界Fu_GiVd_Vyd1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_GiVd_Vyd1.Name = "Lbl限界Fu_GiVd_Vyd1"
        Me.Lbl限界Fu_GiVd_Vyd1.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_GiVd_Vyd1.TabIndex = 454
        Me.Lbl限界Fu_GiVd_Vyd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_GiVd_Vcd1
        '
        Me.Lbl限界Fu_GiVd_Vcd1.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_GiVd_Vcd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_GiVd_Vcd1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_GiVd_Vcd1.Location = New System.Drawing.Point(85, 116)
        Me.Lbl限界Fu_GiVd_Vcd1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_GiVd_Vcd1.Name = "Lbl限界Fu_GiVd_Vcd1"
        Me.Lbl限界Fu_GiVd_Vcd1.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_GiVd_Vcd1.TabIndex = 453
        Me.Lbl限界Fu_GiVd_Vcd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界Fu_Vd1
        '
        Me.Lbl限界Fu_Vd1.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_Vd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_Vd1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_Vd1.Location = New System.Drawing.Point(8, 116)
        Me.Lbl限界Fu_Vd1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_Vd1.Name = "Lbl限界Fu_Vd1"
        Me.Lbl限界Fu_Vd1.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界Fu_Vd1.TabIndex = 451
        Me.Lbl限界Fu_Vd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnlフーチングせん断地震時
        '
        Me.Pnlフーチングせん断地震時.BackColor = System.Drawing.SystemColors.Info
        Me.Pnlフーチングせん断地震時.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlフーチングせん断地震時.Controls.Add(Me.Label184)
        Me.Pnlフーチングせん断地震時.Location = New System.Drawing.Point(239, 4)
        Me.Pnlフーチングせん断地震時.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnlフーチングせん断地震時.Name = "Pnlフーチングせん断地震時"
        Me.Pnlフーチングせん断地震時.Size = New System.Drawing.Size(232, 24)
        Me.Pnlフーチングせん断地震時.TabIndex = 446
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(40, 4)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(137, 15)
        Me.Label184.TabIndex = 13
        Me.Label184.Text = "せん断－終局地震時"
        '
        'Panel125
        '
        Me.Panel125.BackColor = System.Drawing.Color.Ivory
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.Label270)
        Me.Panel125.Controls.Add(Me.Label271)
        Me.Panel125.Location = New System.Drawing.Point(162, 83)
        Me.Panel125.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(78, 34)
        Me.Panel125.TabIndex = 456
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(15, 16)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(30, 15)
        Me.Label270.TabIndex = 439
        Me.Label270.Text = "Vyd"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label271.Location = New System.Drawing.Point(11, 1)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(34, 12)
        Me.Label271.TabIndex = 13
        Me.Label271.Text = "γiVd"
        '
        'Panel90
        '
        Me.Panel90.BackColor = System.Drawing.SystemColors.Info
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label182)
        Me.Panel90.Location = New System.Drawing.Point(8, 4)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(232, 24)
        Me.Panel90.TabIndex = 445
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(52, 4)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(122, 15)
        Me.Label182.TabIndex = 13
        Me.Label182.Text = "せん断－終局常時"
        '
        'Panel126
        '
        Me.Panel126.BackColor = System.Drawing.Color.Ivory
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Label272)
        Me.Panel126.Controls.Add(Me.Label273)
        Me.Panel126.Location = New System.Drawing.Point(8, 83)
        Me.Panel126.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(78, 34)
        Me.Panel126.TabIndex = 452
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(13, 16)
        Me.Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(53, 15)
        Me.Label272.TabIndex = 439
        Me.Label272.Text = "(kN/m)"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(24, 1)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(23, 15)
        Me.Label273.TabIndex = 13
        Me.Label273.Text = "Vd"
        '
        'Panel127
        '
        Me.Panel127.BackColor = System.Drawing.Color.Ivory
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.LblVcd常時)
        Me.Panel127.Controls.Add(Me.Label275)
        Me.Panel127.Location = New System.Drawing.Point(85, 83)
        Me.Panel127.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(78, 34)
        Me.Panel127.TabIndex = 455
        '
        'LblVcd常時
        '
        Me.LblVcd常時.AutoSize = True
        Me.LblVcd常時.Location = New System.Drawing.Point(16, 16)
        Me.LblVcd常時.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVcd常時.Name = "LblVcd常時"
        Me.LblVcd常時.Size = New System.Drawing.Size(31, 15)
        Me.LblVcd常時.TabIndex = 439
        Me.LblVcd常時.Text = "Vcd"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label275.Location = New System.Drawing.Point(11, 1)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(34, 12)
        Me.Label275.TabIndex = 13
        Me.Label275.Text = "γiVd"
        '
        'Lbl限界Fu_VdSiki3
        '
        Me.Lbl限界Fu_VdSiki3.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_VdSiki3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_VdSiki3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_VdSiki3.Location = New System.Drawing.Point(239, 60)
        Me.Lbl限界Fu_VdSiki3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_VdSiki3.Name = "Lbl限界Fu_VdSiki3"
        Me.Lbl限界Fu_VdSiki3.Size = New System.Drawing.Size(232, 24)
        Me.Lbl限界Fu_VdSiki3.TabIndex = 393
        Me.Lbl限界Fu_VdSiki3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.Ivory
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label189)
        Me.Panel92.Controls.Add(Me.LblVyd地震時)
        Me.Panel92.Location = New System.Drawing.Point(239, 27)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(232, 34)
        Me.Panel92.TabIndex = 442
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(84, 16)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(53, 15)
        Me.Label189.TabIndex = 439
        Me.Label189.Text = "(kN/m)"
        '
        'LblVyd地震時
        '
        Me.LblVyd地震時.AutoSize = True
        Me.LblVyd地震時.Location = New System.Drawing.Point(47, 1)
        Me.LblVyd地震時.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVyd地震時.Name = "LblVyd地震時"
        Me.LblVyd地震時.Size = New System.Drawing.Size(113, 15)
        Me.LblVyd地震時.TabIndex = 13
        Me.LblVyd地震時.Text = "Vyd = Vcd + Vsd"
        '
        'Lbl限界Fu_VdSiki1
        '
        Me.Lbl限界Fu_VdSiki1.BackColor = System.Drawing.Color.White
        Me.Lbl限界Fu_VdSiki1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界Fu_VdSiki1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界Fu_VdSiki1.Location = New System.Drawing.Point(8, 60)
        Me.Lbl限界Fu_VdSiki1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界Fu_VdSiki1.Name = "Lbl限界Fu_VdSiki1"
        Me.Lbl限界Fu_VdSiki1.Size = New System.Drawing.Size(232, 24)
        Me.Lbl限界Fu_VdSiki1.TabIndex = 376
        Me.Lbl限界Fu_VdSiki1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel95
        '
        Me.Panel95.BackColor = System.Drawing.Color.Ivory
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label197)
        Me.Panel95.Controls.Add(Me.LblVyd常時)
        Me.Panel95.Location = New System.Drawing.Point(8, 27)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(232, 34)
        Me.Panel95.TabIndex = 377
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(87, 16)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(53, 15)
        Me.Label197.TabIndex = 439
        Me.Label197.Text = "(kN/m)"
        '
        'LblVyd常時
        '
        Me.LblVyd常時.AutoSize = True
        Me.LblVyd常時.Location = New System.Drawing.Point(52, 1)
        Me.LblVyd常時.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVyd常時.Name = "LblVyd常時"
        Me.LblVyd常時.Size = New System.Drawing.Size(113, 15)
        Me.LblVyd常時.TabIndex = 13
        Me.LblVyd常時.Text = "Vyd = Vcd + Vsd"
        '
        'Pnlフーチング終局曲げ地震時
        '
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel98)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Lbl限界Fu_Mudj)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel99)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Lbl限界Fu_Asj)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Lbl限界Fu_GiMd_Mudj)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Lbl限界Fu_Asnj)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel100)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Lbl限界Fu_dj)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel101)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Lbl限界Fu_Mdj)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel102)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel103)
        Me.Pnlフーチング終局曲げ地震時.Controls.Add(Me.Panel104)
        Me.Pnlフーチング終局曲げ地震時.Location = New System.Drawing.Point(9, 265)
        Me.Pnlフーチング終局曲げ地震時.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnlフーチング終局曲げ地震時.Name = "Pnlフーチング終局曲げ地震時"
        Me.Pnlフーチング終局曲げ地震時.Size = New System.Drawing.Size(484, 91)
        Me.Pnlフーチング終局曲げ地震時.TabIndex = 447
        '
        'Panel98
        '
        Me.Panel98.BackColor = System.Drawing.SystemColors.Info
    End Sub

End Class
