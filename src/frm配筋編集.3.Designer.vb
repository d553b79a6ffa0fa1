Partial Class frm配筋編集
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        '
        'Panel14
        '
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(78, 34)
        Me.Panel14.TabIndex = 377
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 16)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 15)
        Me.Label19.TabIndex = 439
        Me.Label19.Text = "(kN･m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 15)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Md"
        '
        'Lbl限界No_Md
        '
        Me.Lbl限界No_Md.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Md.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Md.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Md.Location = New System.Drawing.Point(8, 56)
        Me.Lbl限界No_Md.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Md.Name = "Lbl限界No_Md"
        Me.Lbl限界No_Md.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Md.TabIndex = 376
        Me.Lbl限界No_Md.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_d
        '
        Me.Lbl限界No_d.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_d.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_d.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_d.Location = New System.Drawing.Point(85, 56)
        Me.Lbl限界No_d.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_d.Name = "Lbl限界No_d"
        Me.Lbl限界No_d.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_d.TabIndex = 389
        Me.Lbl限界No_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_Asn1
        '
        Me.Lbl限界No_Asn1.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Asn1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Asn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Asn1.Location = New System.Drawing.Point(162, 56)
        Me.Lbl限界No_Asn1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Asn1.Name = "Lbl限界No_Asn1"
        Me.Lbl限界No_Asn1.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Asn1.TabIndex = 391
        Me.Lbl限界No_Asn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_As
        '
        Me.Lbl限界No_As.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_As.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_As.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_As.Location = New System.Drawing.Point(239, 56)
        Me.Lbl限界No_As.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_As.Name = "Lbl限界No_As"
        Me.Lbl限界No_As.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_As.TabIndex = 393
        Me.Lbl限界No_As.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_Mud
        '
        Me.Lbl限界No_Mud.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Mud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Mud.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Mud.Location = New System.Drawing.Point(316, 56)
        Me.Lbl限界No_Mud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Mud.Name = "Lbl限界No_Mud"
        Me.Lbl限界No_Mud.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Mud.TabIndex = 395
        Me.Lbl限界No_Mud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Ivory
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label20)
        Me.Panel15.Controls.Add(Me.Label21)
        Me.Panel15.Location = New System.Drawing.Point(85, 23)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(78, 34)
        Me.Panel15.TabIndex = 439
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 16)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 15)
        Me.Label20.TabIndex = 439
        Me.Label20.Text = "(cm)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(27, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "d"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Ivory
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label22)
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Panel16.Location = New System.Drawing.Point(316, 23)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(78, 34)
        Me.Panel16.TabIndex = 441
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(13, 16)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 15)
        Me.Label22.TabIndex = 439
        Me.Label22.Text = "(kN･m)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 1)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 15)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Mud"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Ivory
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label24)
        Me.Panel17.Controls.Add(Me.Label25)
        Me.Panel17.Location = New System.Drawing.Point(162, 23)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(78, 34)
        Me.Panel17.TabIndex = 440
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(13, 16)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 15)
        Me.Label24.TabIndex = 439
        Me.Label24.Text = "(cm2)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 1)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 15)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Asn"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Ivory
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label26)
        Me.Panel18.Controls.Add(Me.Label27)
        Me.Panel18.Location = New System.Drawing.Point(239, 23)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(78, 34)
        Me.Panel18.TabIndex = 442
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(13, 16)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 15)
        Me.Label26.TabIndex = 439
        Me.Label26.Text = "(cm2)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(24, 1)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 15)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "As"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Ivory
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label28)
        Me.Panel19.Controls.Add(Me.Label29)
        Me.Panel19.Location = New System.Drawing.Point(393, 23)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(78, 34)
        Me.Panel19.TabIndex = 444
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 16)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 15)
        Me.Label28.TabIndex = 439
        Me.Label28.Text = "Mud"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(12, 1)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 12)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "γiMd"
        '
        'Lbl限界No_GiMd_Mud
        '
        Me.Lbl限界No_GiMd_Mud.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_GiMd_Mud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_GiMd_Mud.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_GiMd_Mud.Location = New System.Drawing.Point(393, 56)
        Me.Lbl限界No_GiMd_Mud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_GiMd_Mud.Name = "Lbl限界No_GiMd_Mud"
        Me.Lbl限界No_GiMd_Mud.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_GiMd_Mud.TabIndex = 443
        Me.Lbl限界No_GiMd_Mud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.SystemColors.Info
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label32)
        Me.Panel20.Location = New System.Drawing.Point(8, 0)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(463, 24)
        Me.Panel20.TabIndex = 445
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(164, 4)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(119, 15)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "終局－曲げ(常時)"
        '
        'Panel終局曲げ常時
        '
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel20)
        Me.Panel終局曲げ常時.Controls.Add(Me.Lbl限界No_Mud)
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel19)
        Me.Panel終局曲げ常時.Controls.Add(Me.Lbl限界No_As)
        Me.Panel終局曲げ常時.Controls.Add(Me.Lbl限界No_GiMd_Mud)
        Me.Panel終局曲げ常時.Controls.Add(Me.Lbl限界No_Asn1)
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel18)
        Me.Panel終局曲げ常時.Controls.Add(Me.Lbl限界No_d)
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel16)
        Me.Panel終局曲げ常時.Controls.Add(Me.Lbl限界No_Md)
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel17)
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel14)
        Me.Panel終局曲げ常時.Controls.Add(Me.Panel15)
        Me.Panel終局曲げ常時.Location = New System.Drawing.Point(8, 10)
        Me.Panel終局曲げ常時.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel終局曲げ常時.Name = "Panel終局曲げ常時"
        Me.Panel終局曲げ常時.Size = New System.Drawing.Size(484, 84)
        Me.Panel終局曲げ常時.TabIndex = 446
        '
        'Pnl終局曲げ地震時
        '
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel23)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Lbl限界No_Mudj)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel24)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Lbl限界No_Asj)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Lbl限界No_GiMd_Mudj)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Lbl限界No_Asnj)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel25)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Lbl限界No_dj)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel26)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Lbl限界No_Mdj)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel27)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel28)
        Me.Pnl終局曲げ地震時.Controls.Add(Me.Panel29)
        Me.Pnl終局曲げ地震時.Location = New System.Drawing.Point(8, 95)
        Me.Pnl終局曲げ地震時.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl終局曲げ地震時.Name = "Pnl終局曲げ地震時"
        Me.Pnl終局曲げ地震時.Size = New System.Drawing.Size(484, 84)
        Me.Pnl終局曲げ地震時.TabIndex = 447
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.SystemColors.Info
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label31)
        Me.Panel23.Location = New System.Drawing.Point(8, 0)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(463, 24)
        Me.Panel23.TabIndex = 445
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(164, 4)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(134, 15)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "終局－曲げ(地震時)"
        '
        'Lbl限界No_Mudj
        '
        Me.Lbl限界No_Mudj.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Mudj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Mudj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Mudj.Location = New System.Drawing.Point(316, 56)
        Me.Lbl限界No_Mudj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Mudj.Name = "Lbl限界No_Mudj"
        Me.Lbl限界No_Mudj.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Mudj.TabIndex = 395
        Me.Lbl限界No_Mudj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Ivory
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label34)
        Me.Panel24.Controls.Add(Me.Label35)
        Me.Panel24.Location = New System.Drawing.Point(393, 23)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(78, 34)
        Me.Panel24.TabIndex = 444
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(19, 16)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(33, 15)
        Me.Label34.TabIndex = 439
        Me.Label34.Text = "Mud"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 1)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 12)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "γiMd"
        '
        'Lbl限界No_Asj
        '
        Me.Lbl限界No_Asj.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Asj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Asj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Asj.Location = New System.Drawing.Point(239, 56)
        Me.Lbl限界No_Asj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Asj.Name = "Lbl限界No_Asj"
        Me.Lbl限界No_Asj.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Asj.TabIndex = 393
        Me.Lbl限界No_Asj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_GiMd_Mudj
        '
        Me.Lbl限界No_GiMd_Mudj.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_GiMd_Mudj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_GiMd_Mudj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_GiMd_Mudj.Location = New System.Drawing.Point(393, 56)
        Me.Lbl限界No_GiMd_Mudj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_GiMd_Mudj.Name = "Lbl限界No_GiMd_Mudj"
        Me.Lbl限界No_GiMd_Mudj.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_GiMd_Mudj.TabIndex = 443
        Me.Lbl限界No_GiMd_Mudj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_Asnj
        '
        Me.Lbl限界No_Asnj.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Asnj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Asnj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Asnj.Location = New System.Drawing.Point(162, 56)
        Me.Lbl限界No_Asnj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Asnj.Name = "Lbl限界No_Asnj"
        Me.Lbl限界No_Asnj.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Asnj.TabIndex = 391
        Me.Lbl限界No_Asnj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Ivory
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label39)
        Me.Panel25.Controls.Add(Me.Label40)
        Me.Panel25.Location = New System.Drawing.Point(239, 23)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(78, 34)
        Me.Panel25.TabIndex = 442
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 16)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 15)
        Me.Label39.TabIndex = 439
        Me.Label39.Text = "(cm2)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(24, 1)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(23, 15)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "As"
        '
        'Lbl限界No_dj
        '
        Me.Lbl限界No_dj.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_dj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_dj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_dj.Location = New System.Drawing.Point(85, 56)
        Me.Lbl限界No_dj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_dj.Name = "Lbl限界No_dj"
        Me.Lbl限界No_dj.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_dj.TabIndex = 389
        Me.Lbl限界No_dj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Ivory
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label43)
        Me.Panel26.Controls.Add(Me.Label44)
        Me.Panel26.Location = New System.Drawing.Point(316, 23)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(78, 34)
        Me.Panel26.TabIndex = 441
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(13, 16)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 15)
        Me.Label43.TabIndex = 439
        Me.Label43.Text = "(kN･m)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(20, 1)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(33, 15)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "Mud"
        '
        'Lbl限界No_Mdj
        '
        Me.Lbl限界No_Mdj.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Mdj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Mdj.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Mdj.Location = New System.Drawing.Point(8, 56)
        Me.Lbl限界No_Mdj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Mdj.Name = "Lbl限界No_Mdj"
        Me.Lbl限界No_Mdj.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Mdj.TabIndex = 376
        Me.Lbl限界No_Mdj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Ivory
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label47)
        Me.Panel27.Controls.Add(Me.Label49)
        Me.Panel27.Location = New System.Drawing.Point(162, 23)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(78, 34)
        Me.Panel27.TabIndex = 440
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(13, 16)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(44, 15)
        Me.Label47.TabIndex = 439
        Me.Label47.Text = "(cm2)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(20, 1)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 15)
        Me.Label49.TabIndex = 13
        Me.Label49.Text = "Asn"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Ivory
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label50)
        Me.Panel28.Controls.Add(Me.Label51)
        Me.Panel28.Location = New System.Drawing.Point(8, 23)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(78, 34)
        Me.Panel28.TabIndex = 377
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 16)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(52, 15)
        Me.Label50.TabIndex = 439
        Me.Label50.Text = "(kN･m)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(24, 1)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(25, 15)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "Md"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Ivory
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label53)
        Me.Panel29.Controls.Add(Me.Label55)
        Me.Panel29.Location = New System.Drawing.Point(85, 23)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(78, 34)
        Me.Panel29.TabIndex = 439
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 16)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 15)
        Me.Label53.TabIndex = 439
        Me.Label53.Text = "(cm)"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(27, 1)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(14, 15)
        Me.Label55.TabIndex = 13
        Me.Label55.Text = "d"
        '
        'Panel使用ひび割れ
        '
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel31)
        Me.Panel使用ひび割れ.Controls.Add(Me.Lbl限界No_W)
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel32)
        Me.Panel使用ひび割れ.Controls.Add(Me.Lbl限界No_Zse)
        Me.Panel使用ひび割れ.Controls.Add(Me.Lbl限界No_Wlim)
        Me.Panel使用ひび割れ.Controls.Add(Me.Lbl限界No_Ass)
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel33)
        Me.Panel使用ひび割れ.Controls.Add(Me.Lbl限界No_ds)
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel34)
        Me.Panel使用ひび割れ.Controls.Add(Me.Lbl限界No_Ms)
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel35)
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel36)
        Me.Panel使用ひび割れ.Controls.Add(Me.Panel37)
        Me.Panel使用ひび割れ.Location = New System.Drawing.Point(8, 181)
        Me.Panel使用ひび割れ.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel使用ひび割れ.Name = "Panel使用ひび割れ"
        Me.Panel使用ひび割れ.Size = New System.Drawing.Size(484, 84)
        Me.Panel使用ひび割れ.TabIndex = 448
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.Info
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label56)
        Me.Panel31.Location = New System.Drawing.Point(8, 0)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(463, 24)
        Me.Panel31.TabIndex = 445
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(164, 4)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(104, 15)
        Me.Label56.TabIndex = 13
        Me.Label56.Text = "使用－ひび割れ"
        '
        'Lbl限界No_W
        '
        Me.Lbl限界No_W.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_W.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_W.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_W.Location = New System.Drawing.Point(316, 56)
        Me.Lbl限界No_W.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_W.Name = "Lbl限界No_W"
        Me.Lbl限界No_W.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_W.TabIndex = 395
        Me.Lbl限界No_W.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Ivory
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label59)
        Me.Panel32.Controls.Add(Me.Label61)
        Me.Panel32.Location = New System.Drawing.Point(393, 23)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(78, 34)
        Me.Panel32.TabIndex = 444
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(19, 16)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(36, 15)
        Me.Label59.TabIndex = 439
        Me.Label59.Text = "(cm)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(12, 1)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 13
        Me.Label61.Text = "Wlim"
        '
        'Lbl限界No_Zse
        '
        Me.Lbl限界No_Zse.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Zse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Zse.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Zse.Location = New System.Drawing.Point(239, 56)
        Me.Lbl限界No_Zse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Zse.Name = "Lbl限界No_Zse"
        Me.Lbl限界No_Zse.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Zse.TabIndex = 393
        Me.Lbl限界No_Zse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_Wlim
        '
        Me.Lbl限界No_Wlim.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Wlim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Wlim.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Wlim.Location = New System.Drawing.Point(393, 56)
        Me.Lbl限界No_Wlim.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Wlim.Name = "Lbl限界No_Wlim"
        Me.Lbl限界No_Wlim.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Wlim.TabIndex = 443
        Me.Lbl限界No_Wlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_Ass
        '
        Me.Lbl限界No_Ass.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Ass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Ass.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Ass.Location = New System.Drawing.Point(162, 56)
        Me.Lbl限界No_Ass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Ass.Name = "Lbl限界No_Ass"
        Me.Lbl限界No_Ass.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Ass.TabIndex = 391
        Me.Lbl限界No_Ass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Ivory
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label66)
        Me.Panel33.Controls.Add(Me.Label67)
        Me.Panel33.Location = New System.Drawing.Point(239, 23)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(78, 34)
        Me.Panel33.TabIndex = 442
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(7, 16)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(65, 15)
        Me.Label66.TabIndex = 439
        Me.Label66.Text = "(N/mm2)"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(15, 1)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(37, 15)
        Me.Label67.TabIndex = 13
        Me.Label67.Text = "σse"
        '
        'Lbl限界No_ds
        '
        Me.Lbl限界No_ds.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_ds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_ds.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_ds.Location = New System.Drawing.Point(85, 56)
        Me.Lbl限界No_ds.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_ds.Name = "Lbl限界No_ds"
        Me.Lbl限界No_ds.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_ds.TabIndex = 389
        Me.Lbl限界No_ds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Ivory
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label69)
        Me.Panel34.Controls.Add(Me.Label70)
        Me.Panel34.Location = New System.Drawing.Point(316, 23)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(78, 34)
        Me.Panel34.TabIndex = 441
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(19, 16)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(36, 15)
        Me.Label69.TabIndex = 439
        Me.Label69.Text = "(cm)"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(27, 1)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(18, 15)
        Me.Label70.TabIndex = 13
        Me.Label70.Text = "W"
        '
        'Lbl限界No_Ms
        '
        Me.Lbl限界No_Ms.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Ms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Ms.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Ms.Location = New System.Drawing.Point(8, 56)
        Me.Lbl限界No_Ms.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Ms.Name = "Lbl限界No_Ms"
        Me.Lbl限界No_Ms.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Ms.TabIndex = 376
        Me.Lbl限界No_Ms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Ivory
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label73)
        Me.Panel35.Controls.Add(Me.Label74)
        Me.Panel35.Location = New System.Drawing.Point(162, 23)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(78, 34)
        Me.Panel35.TabIndex = 440
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(13, 16)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(44, 15)
        Me.Label73.TabIndex = 439
        Me.Label73.Text = "(cm2)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(20, 1)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(23, 15)
        Me.Label74.TabIndex = 13
        Me.Label74.Text = "As"
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.Ivory
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label75)
        Me.Panel36.Controls.Add(Me.Label76)
        Me.Panel36.Location = New System.Drawing.Point(8, 23)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(78, 34)
        Me.Panel36.TabIndex = 377
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(13, 16)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(52, 15)
        Me.Label75.TabIndex = 439
        Me.Label75.Text = "(kN･m)"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(24, 1)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(25, 15)
        Me.Label76.TabIndex = 13
        Me.Label76.Text = "Ms"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.Ivory
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label79)
        Me.Panel37.Controls.Add(Me.Label80)
        Me.Panel37.Location = New System.Drawing.Point(85, 23)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(78, 34)
        Me.Panel37.TabIndex = 439
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(16, 16)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(36, 15)
        Me.Label79.TabIndex = 439
        Me.Label79.Text = "(cm)"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(27, 1)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(14, 15)
        Me.Label80.TabIndex = 13
        Me.Label80.Text = "d"
        '
        'Pnl使用圧縮応力
        '
        Me.Pnl使用圧縮応力.Controls.Add(Me.Panel39)
        Me.Pnl使用圧縮応力.Controls.Add(Me.Lbl限界No_GiZc)
        Me.Pnl使用圧縮応力.Controls.Add(Me.Lbl限界No_04fdck)
        Me.Pnl使用圧縮応力.Controls.Add(Me.Lbl限界No_MsA)
        Me.Pnl使用圧縮応力.Controls.Add(Me.Panel43)
        Me.Pnl使用圧縮応力.Controls.Add(Me.Panel45)
        Me.Pnl使用圧縮応力.Controls.Add(Me.Panel46)
        Me.Pnl使用圧縮応力.Location = New System.Drawing.Point(500, 181)
        Me.Pnl使用圧縮応力.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl使用圧縮応力.Name = "Pnl使用圧縮応力"
        Me.Pnl使用圧縮応力.Size = New System.Drawing.Size(247, 91)
        Me.Pnl使用圧縮応力.TabIndex = 449
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.SystemColors.Info
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label81)
        Me.Panel39.Location = New System.Drawing.Point(8, 0)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(232, 24)
        Me.Panel39.TabIndex = 445
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(55, 4)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(112, 15)
        Me.Label81.TabIndex = 13
        Me.Label81.Text = "使用－圧縮応力"
        '
        'Lbl限界No_GiZc
        '
        Me.Lbl限界No_GiZc.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_GiZc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_GiZc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_GiZc.Location = New System.Drawing.Point(162, 56)
        Me.Lbl限界No_GiZc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_GiZc.Name = "Lbl限界No_GiZc"
        Me.Lbl限界No_GiZc.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_GiZc.TabIndex = 391
        Me.Lbl限界No_GiZc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_04fdck
        '
        Me.Lbl限界No_04fdck.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_04fdck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_04fdck.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_04fdck.Location = New System.Drawing.Point(85, 56)
        Me.Lbl限界No_04fdck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_04fdck.Name = "Lbl限界No_04fdck"
        Me.Lbl限界No_04fdck.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_04fdck.TabIndex = 389
        Me.Lbl限界No_04fdck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_MsA
        '
        Me.Lbl限界No_MsA.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_MsA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_MsA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_MsA.Location = New System.Drawing.Point(8, 56)
        Me.Lbl限界No_MsA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_MsA.Name = "Lbl限界No_MsA"
        Me.Lbl限界No_MsA.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_MsA.TabIndex = 376
        Me.Lbl限界No_MsA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.Ivory
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label98)
        Me.Panel43.Controls.Add(Me.Label99)
        Me.Panel43.Location = New System.Drawing.Point(162, 23)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(78, 34)
        Me.Panel43.TabIndex = 440
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(5, 16)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(65, 15)
        Me.Label98.TabIndex = 439
        Me.Label98.Text = "(N/mm2)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(12, 1)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 15)
        Me.Label99.TabIndex = 13
        Me.Label99.Text = "γiσc"
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.Ivory
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label100)
        Me.Panel45.Controls.Add(Me.Label101)
        Me.Panel45.Location = New System.Drawing.Point(8, 23)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(78, 34)
        Me.Panel45.TabIndex = 377
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(13, 16)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(52, 15)
        Me.Label100.TabIndex = 439
        Me.Label100.Text = "(kN･m)"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(24, 1)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(25, 15)
        Me.Label101.TabIndex = 13
        Me.Label101.Text = "Ms"
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.Ivory
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label102)
        Me.Panel46.Controls.Add(Me.Label103)
        Me.Panel46.Location = New System.Drawing.Point(85, 23)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(78, 34)
        Me.Panel46.TabIndex = 439
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(8, 16)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(65, 15)
        Me.Label102.TabIndex = 439
        Me.Label102.Text = "(N/mm2)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(12, 1)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(49, 15)
        Me.Label103.TabIndex = 13
        Me.Label103.Text = "0.4f'ck"
        '
        'GroupBoxInfo限界No
        '
        Me.GroupBoxInfo限界No.Controls.Add(Me.Pnl軸方向限界)
        Me.GroupBoxInfo限界No.Controls.Add(Me.Panel終局曲げ常時)
        Me.GroupBoxInfo限界No.Controls.Add(Me.Pnl終局曲げ地震時)
        Me.GroupBoxInfo限界No.Controls.Add(Me.Pnl使用圧縮応力)
        Me.GroupBoxInfo限界No.Controls.Add(Me.Panel使用ひび割れ)
        Me.GroupBoxInfo限界No.Location = New System.Drawing.Point(111, 527)
        Me.GroupBoxInfo限界No.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxInfo限界No.Name = "GroupBoxInfo限界No"
        Me.GroupBoxInfo限界No.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxInfo限界No.Size = New System.Drawing.Size(761, 358)
        Me.GroupBoxInfo限界No.TabIndex = 451
        Me.GroupBoxInfo限界No.TabStop = False
        Me.GroupBoxInfo限界No.Text = "限界通常"
        '
        'Pnl軸方向限界
        '
        Me.Pnl軸方向限界.Controls.Add(Me.Panel8)
        Me.Pnl軸方向限界.Controls.Add(Me.Lbl限界No_Nud)
        Me.Pnl軸方向限界.Controls.Add(Me.Panel136)
        Me.Pnl軸方向限界.Controls.Add(Me.Lbl限界No_As軸)
        Me.Pnl軸方向限界.Controls.Add(Me.Lbl限界No_GiTd_Nud)
        Me.Pnl軸方向限界.Controls.Add(Me.Lbl限界No_Asn軸)
        Me.Pnl軸方向限界.Controls.Add(Me.Panel139)
        Me.Pnl軸方向限界.Controls.Add(Me.Lbl限界No_Td)
        Me.Pnl軸方向限界.Controls.Add(Me.Panel140)
        Me.Pnl軸方向限界.Controls.Add(Me.Lbl限界No_荷重状態)
        Me.Pnl軸方向限界.Controls.Add(Me.Panel141)
        Me.Pnl軸方向限界.Controls.Add(Me.Panel142)
        Me.Pnl軸方向限界.Controls.Add(Me.Panel143)
        Me.Pnl軸方向限界.Location = New System.Drawing.Point(8, 267)
        Me.Pnl軸方向限界.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl軸方向限界.Name = "Pnl軸方向限界"
        Me.Pnl軸方向限界.Size = New System.Drawing.Size(484, 84)
        Me.Pnl軸方向限界.TabIndex = 458
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.Info
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Location = New System.Drawing.Point(8, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(463, 24)
        Me.Panel8.TabIndex = 445
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(164, 4)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 15)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "終局－軸方向"
        '
        'Lbl限界No_Nud
        '
        Me.Lbl限界No_Nud.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Nud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Nud.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Nud.Location = New System.Drawing.Point(316, 56)
        Me.Lbl限界No_Nud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Nud.Name = "Lbl限界No_Nud"
        Me.Lbl限界No_Nud.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Nud.TabIndex = 395
        Me.Lbl限界No_Nud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel136
        '
        Me.Panel136.BackColor = System.Drawing.Color.Ivory
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Label36)
        Me.Panel136.Controls.Add(Me.Label37)
        Me.Panel136.Location = New System.Drawing.Point(393, 23)
        Me.Panel136.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(78, 34)
        Me.Panel136.TabIndex = 444
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 16)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 15)
        Me.Label36.TabIndex = 439
        Me.Label36.Text = "Nud"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(12, 1)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(33, 12)
        Me.Label37.TabIndex = 13
        Me.Label37.Text = "γiTd"
        '
        'Lbl限界No_As軸
        '
        Me.Lbl限界No_As軸.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_As軸.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_As軸.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_As軸.Location = New System.Drawing.Point(239, 56)
        Me.Lbl限界No_As軸.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_As軸.Name = "Lbl限界No_As軸"
        Me.Lbl限界No_As軸.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_As軸.TabIndex = 393
        Me.Lbl限界No_As軸.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_GiTd_Nud
        '
        Me.Lbl限界No_GiTd_Nud.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_GiTd_Nud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_GiTd_Nud.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_GiTd_Nud.Location = New System.Drawing.Point(393, 56)
        Me.Lbl限界No_GiTd_Nud.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_GiTd_Nud.Name = "Lbl限界No_GiTd_Nud"
        Me.Lbl限界No_GiTd_Nud.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_GiTd_Nud.TabIndex = 443
        Me.Lbl限界No_GiTd_Nud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl限界No_Asn軸
        '
        Me.Lbl限界No_Asn軸.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Asn軸.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Asn軸.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Asn軸.Location = New System.Drawing.Point(162, 56)
        Me.Lbl限界No_Asn軸.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Asn軸.Name = "Lbl限界No_Asn軸"
        Me.Lbl限界No_Asn軸.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Asn軸.TabIndex = 391
        Me.Lbl限界No_Asn軸.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel139
        '
        Me.Panel139.BackColor = System.Drawing.Color.Ivory
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.Label45)
        Me.Panel139.Controls.Add(Me.Label46)
        Me.Panel139.Location = New System.Drawing.Point(239, 23)
        Me.Panel139.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(78, 34)
        Me.Panel139.TabIndex = 442
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(13, 16)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 15)
        Me.Label45.TabIndex = 439
        Me.Label45.Text = "(cm2)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(24, 1)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 15)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = "As"
        '
        'Lbl限界No_Td
        '
        Me.Lbl限界No_Td.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_Td.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_Td.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_Td.Location = New System.Drawing.Point(85, 56)
        Me.Lbl限界No_Td.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_Td.Name = "Lbl限界No_Td"
        Me.Lbl限界No_Td.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_Td.TabIndex = 389
        Me.Lbl限界No_Td.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel140
        '
        Me.Panel140.BackColor = System.Drawing.Color.Ivory
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.Label52)
        Me.Panel140.Controls.Add(Me.Label57)
        Me.Panel140.Location = New System.Drawing.Point(316, 23)
        Me.Panel140.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(78, 34)
        Me.Panel140.TabIndex = 441
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(13, 16)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 15)
        Me.Label52.TabIndex = 439
        Me.Label52.Text = "(kN･m)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(20, 1)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(32, 15)
        Me.Label57.TabIndex = 13
        Me.Label57.Text = "Nud"
        '
        'Lbl限界No_荷重状態
        '
        Me.Lbl限界No_荷重状態.BackColor = System.Drawing.Color.White
        Me.Lbl限界No_荷重状態.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl限界No_荷重状態.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl限界No_荷重状態.Location = New System.Drawing.Point(8, 56)
        Me.Lbl限界No_荷重状態.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl限界No_荷重状態.Name = "Lbl限界No_荷重状態"
        Me.Lbl限界No_荷重状態.Size = New System.Drawing.Size(78, 24)
        Me.Lbl限界No_荷重状態.TabIndex = 376
        Me.Lbl限界No_荷重状態.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel141
        '
        Me.Panel141.BackColor = System.Drawing.Color.Ivory
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Label62)
        Me.Panel141.Controls.Add(Me.Label63)
        Me.Panel141.Location = New System.Drawing.Point(162, 23)
        Me.Panel141.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(78, 34)
        Me.Panel141.TabIndex = 440
        '
        'Label62
        '
        Me.Label62.AutoSize = True
    End Sub

End Class
