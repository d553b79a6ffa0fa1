Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart24()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle83.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle83.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID3.DefaultCellStyle = DataGridViewCellStyle83
        Me.AeC_GRID3.Location = New System.Drawing.Point(4, 134)
        Me.AeC_GRID3.Margin = New System.Windows.Forms.Padding(4)
        Me.AeC_GRID3.Name = "AeC_GRID3"
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle84.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle84.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID3.RowHeadersDefaultCellStyle = DataGridViewCellStyle84
        Me.AeC_GRID3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID3.RowTemplate.Height = 18
        Me.AeC_GRID3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID3.ShowCellToolTips = False
        Me.AeC_GRID3.Size = New System.Drawing.Size(184, 224)
        Me.AeC_GRID3.TabIndex = 262
        '
        'AeC_GRID1
        '
        Me.AeC_GRID1.AEC_Cell_EditFlg = True
        Me.AeC_GRID1.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID1.AEC_Cell_MIN_Value = 0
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
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle85.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle85.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle85
        Me.AeC_GRID1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle86.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle86.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID1.DefaultCellStyle = DataGridViewCellStyle86
        Me.AeC_GRID1.Location = New System.Drawing.Point(4, 168)
        Me.AeC_GRID1.Name = "AeC_GRID1"
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle87.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle87.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.RowHeadersDefaultCellStyle = DataGridViewCellStyle87
        Me.AeC_GRID1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID1.RowTemplate.Height = 18
        Me.AeC_GRID1.ShowCellToolTips = False
        Me.AeC_GRID1.Size = New System.Drawing.Size(306, 169)
        Me.AeC_GRID1.TabIndex = 5
        '
        'AeC_GRID波圧スリット
        '
        Me.AeC_GRID波圧スリット.AEC_Cell_EditFlg = True
        Me.AeC_GRID波圧スリット.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID波圧スリット.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID波圧スリット.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID波圧スリット.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID波圧スリット.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID波圧スリット.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID波圧スリット.AEC_EnterFlg = False
        Me.AeC_GRID波圧スリット.AEC_GridName = ""
        Me.AeC_GRID波圧スリット.AEC_Gyo_CFlg = False
        Me.AeC_GRID波圧スリット.AEC_Gyo_Nmax = 0
        Me.AeC_GRID波圧スリット.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID波圧スリット.AEC_HelpMsgFlag = False
        Me.AeC_GRID波圧スリット.AEC_Img_Enb_Change = 0
        Me.AeC_GRID波圧スリット.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID波圧スリット.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID波圧スリット.AEC_LineMenuFlag = False
        Me.AeC_GRID波圧スリット.AEC_LineNoFlag = False
        Me.AeC_GRID波圧スリット.AEC_ReadOnly_Flg = False
        Me.AeC_GRID波圧スリット.AEC_RowCount = 0
        Me.AeC_GRID波圧スリット.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID波圧スリット.AllowUserToAddRows = False
        Me.AeC_GRID波圧スリット.AllowUserToDeleteRows = False
        Me.AeC_GRID波圧スリット.AllowUserToResizeColumns = False
        Me.AeC_GRID波圧スリット.AllowUserToResizeRows = False
        Me.AeC_GRID波圧スリット.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle88.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID波圧スリット.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle88
        Me.AeC_GRID波圧スリット.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle89.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID波圧スリット.DefaultCellStyle = DataGridViewCellStyle89
        Me.AeC_GRID波圧スリット.Location = New System.Drawing.Point(18, 198)
        Me.AeC_GRID波圧スリット.Name = "AeC_GRID波圧スリット"
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle90.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle90.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID波圧スリット.RowHeadersDefaultCellStyle = DataGridViewCellStyle90
        Me.AeC_GRID波圧スリット.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID波圧スリット.RowTemplate.Height = 18
        Me.AeC_GRID波圧スリット.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID波圧スリット.ShowCellToolTips = False
        Me.AeC_GRID波圧スリット.Size = New System.Drawing.Size(138, 179)
        Me.AeC_GRID波圧スリット.TabIndex = 262
        '
        'AeC_GRID土圧
        '
        Me.AeC_GRID土圧.AEC_Cell_EditFlg = True
        Me.AeC_GRID土圧.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID土圧.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID土圧.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID土圧.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID土圧.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID土圧.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID土圧.AEC_EnterFlg = False
        Me.AeC_GRID土圧.AEC_GridName = ""
        Me.AeC_GRID土圧.AEC_Gyo_CFlg = False
        Me.AeC_GRID土圧.AEC_Gyo_Nmax = 0
        Me.AeC_GRID土圧.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID土圧.AEC_HelpMsgFlag = False
        Me.AeC_GRID土圧.AEC_Img_Enb_Change = 0
        Me.AeC_GRID土圧.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID土圧.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID土圧.AEC_LineMenuFlag = False
        Me.AeC_GRID土圧.AEC_LineNoFlag = False
        Me.AeC_GRID土圧.AEC_ReadOnly_Flg = False
        Me.AeC_GRID土圧.AEC_RowCount = 0
        Me.AeC_GRID土圧.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID土圧.AllowUserToAddRows = False
        Me.AeC_GRID土圧.AllowUserToDeleteRows = False
        Me.AeC_GRID土圧.AllowUserToResizeColumns = False
        Me.AeC_GRID土圧.AllowUserToResizeRows = False
        Me.AeC_GRID土圧.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle91.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle91.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID土圧.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle91
        Me.AeC_GRID土圧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle92.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID土圧.DefaultCellStyle = DataGridViewCellStyle92
        Me.AeC_GRID土圧.Location = New System.Drawing.Point(55, 156)
        Me.AeC_GRID土圧.Name = "AeC_GRID土圧"
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID土圧.RowHeadersDefaultCellStyle = DataGridViewCellStyle93
        Me.AeC_GRID土圧.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID土圧.RowTemplate.Height = 18
        Me.AeC_GRID土圧.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID土圧.ShowCellToolTips = False
        Me.AeC_GRID土圧.Size = New System.Drawing.Size(138, 179)
        Me.AeC_GRID土圧.TabIndex = 266
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.Label815)
        Me.GroupBox81.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox81.Location = New System.Drawing.Point(491, 236)
        Me.GroupBox81.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox81.Size = New System.Drawing.Size(428, 188)
        Me.GroupBox81.TabIndex = 6
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "※フーチングのせん断力の検討と部材係数γbについて"
        '
        'Label815
        '
        Me.Label815.AutoSize = True
        Me.Label815.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label815.ForeColor = System.Drawing.Color.Blue
        Me.Label815.Location = New System.Drawing.Point(16, 19)
        Me.Label815.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label815.Name = "Label815"
        Me.Label815.Size = New System.Drawing.Size(359, 150)
        Me.Label815.TabIndex = 4
        Me.Label815.Text = "部分係数(γb)の断面破壊の標準値" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "▼棒部材及び、ディープビーム(示方書2007)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断補強筋なし  1.30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断補強筋あり  1.10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "▼ディープビーム(示方書2022)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断補強筋なし  1.30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断補強筋あり  1.20" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "参考：2022制定コンクリート標準示方書[設計編]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      P198-199、P204-205"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(5125, 1421)
        Me.Controls.Add(Me.TabControl外力)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.TabControl模式)
        Me.Controls.Add(Me.TabControl疲労)
        Me.Controls.Add(Me.TabControl安全)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl寸法)
        Me.Controls.Add(Me.TabControl設計)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl配筋)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.TabControl設計.ResumeLayout(False)
        Me.TabPage設計1.ResumeLayout(False)
        Me.TabPage設計1.PerformLayout()
        CType(Me.PicWL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxWL.ResumeLayout(False)
        Me.GroupBoxWL.PerformLayout()
        Me.GroupBox堤頭函の方向.ResumeLayout(False)
        Me.GroupBox堤頭函の方向.PerformLayout()
        Me.GroupBox函の検討方法.ResumeLayout(False)
        Me.GroupBox函の検討方法.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage設計2.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.Group名称.ResumeLayout(False)
        Me.Group名称.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBoxTan.ResumeLayout(False)
        Me.GroupBoxTan.PerformLayout()
        Me.TabPage設計3.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.TabPage設計4.ResumeLayout(False)
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.TabPage設計5.ResumeLayout(False)
        Me.TabPage設計5.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.TabPage設計6.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBoxExtra1.ResumeLayout(False)
        Me.GroupBoxExtra1.PerformLayout()
        Me.GroupBoxExtraA.ResumeLayout(False)
        Me.GroupBoxExtraA.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBoxH3.ResumeLayout(False)
        Me.GroupBoxH3.PerformLayout()
        Me.TabPage設計スリット.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox94.ResumeLayout(False)
        Me.GroupBox94.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabPage設計許容.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupKOK.ResumeLayout(False)
        Me.GroupKOK.PerformLayout()
        Me.TabPage設計限界1.ResumeLayout(False)
        Me.TabPage設計限界1.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.TabPage設計限界2.ResumeLayout(False)
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox92.ResumeLayout(False)
        Me.GroupBox92.PerformLayout()
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox93.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox99.ResumeLayout(False)
        Me.GroupBox99.PerformLayout()
        Me.GroupBox100.ResumeLayout(False)
        Me.GroupBox100.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage寸法2.ResumeLayout(False)
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GrpR1Y.ResumeLayout(False)
        Me.GrpR1Y.PerformLayout()
        Me.GrpR1.ResumeLayout(False)
        Me.GrpR1.PerformLayout()
        Me.GrpRA.ResumeLayout(False)
        Me.GrpRA.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage寸法1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox109.ResumeLayout(False)
        Me.GroupBox109.PerformLayout()
        Me.TabControl寸法.ResumeLayout(False)
        Me.TabPage寸法3.ResumeLayout(False)
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        Me.GroupBox交差側純かぶり.ResumeLayout(False)
        Me.GroupBox交差側純かぶり.PerformLayout()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl外力.ResumeLayout(False)
        Me.TabPage底版反力.ResumeLayout(False)
        Me.TabPage底版反力.PerformLayout()
        Me.PanelTeiK1.ResumeLayout(False)
        Me.PanelTeiK1.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.PanelTeiB1.ResumeLayout(False)
        Me.GroupBox終局反力標準.ResumeLayout(False)
        Me.GroupBox終局反力標準.PerformLayout()
        Me.GroupBox静穏反力堤頭.ResumeLayout(False)
        Me.GroupBox静穏反力堤頭.PerformLayout()
        Me.GroupBox終局反力堤頭.ResumeLayout(False)
        Me.GroupBox終局反力堤頭.PerformLayout()
        Me.GroupBox静穏反力標準.ResumeLayout(False)
        Me.GroupBox静穏反力標準.PerformLayout()
        Me.GroupBox使用反力堤頭.ResumeLayout(False)
        Me.GroupBox使用反力堤頭.PerformLayout()
        Me.GroupBox使用反力標準.ResumeLayout(False)
        Me.GroupBox使用反力標準.PerformLayout()
        Me.PanelTeiK2.ResumeLayout(False)
        Me.PanelTeiK2.PerformLayout()
        Me.GroupBox113.ResumeLayout(False)
        Me.GroupBox113.PerformLayout()
        Me.GroupBox112.ResumeLayout(False)
        Me.GroupBox112.PerformLayout()
        Me.GroupBox117.ResumeLayout(False)
        Me.GroupBox117.PerformLayout()
        Me.GroupBox115.ResumeLayout(False)
        Me.GroupBox115.PerformLayout()
        Me.GroupBox118.ResumeLayout(False)
        Me.GroupBox118.PerformLayout()
        Me.GroupBox116.ResumeLayout(False)
        Me.GroupBox116.PerformLayout()
        Me.GroupBox119.ResumeLayout(False)
        Me.GroupBox119.PerformLayout()
        Me.TabPage揚圧力.ResumeLayout(False)
        Me.TabPage揚圧力.PerformLayout()
        Me.PanelYouB1.ResumeLayout(False)
        Me.GroupBox終局揚圧力標準.ResumeLayout(False)
        Me.GroupBox終局揚圧力標準.PerformLayout()
        Me.GroupBox使用揚圧力標準.ResumeLayout(False)
        Me.GroupBox使用揚圧力標準.PerformLayout()
        Me.GroupBox終局揚圧力堤頭.ResumeLayout(False)
        Me.GroupBox終局揚圧力堤頭.PerformLayout()
        Me.GroupBox使用揚圧力堤頭.ResumeLayout(False)
        Me.GroupBox使用揚圧力堤頭.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.PanelYouK1.ResumeLayout(False)
        Me.GroupBox揚圧力HWL上載なし.ResumeLayout(False)
        Me.GroupBox揚圧力HWL上載なし.PerformLayout()
        Me.GroupBox揚圧力XWL上載あり.ResumeLayout(False)
        Me.GroupBox揚圧力XWL上載あり.PerformLayout()
        Me.GroupBox揚圧力LWL上載なし.ResumeLayout(False)
        Me.GroupBox揚圧力LWL上載なし.PerformLayout()
        Me.GroupBox揚圧力LWL上載あり.ResumeLayout(False)
        Me.GroupBox揚圧力LWL上載あり.PerformLayout()
        Me.GroupBox揚圧力XWL上載なし.ResumeLayout(False)
        Me.GroupBox揚圧力XWL上載なし.PerformLayout()
        Me.GroupBox揚圧力HWL上載あり.ResumeLayout(False)
        Me.GroupBox揚圧力HWL上載あり.PerformLayout()
        Me.GroupBoxYouBase.ResumeLayout(False)
        Me.GroupBoxYouBase.PerformLayout()
        Me.TabPage波圧.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox波圧強度詳細.ResumeLayout(False)
        Me.GroupBox波圧強度詳細.PerformLayout()
        Me.Panel波圧No.ResumeLayout(False)
        Me.Panel波圧No.PerformLayout()
        Me.Panel波圧P.ResumeLayout(False)
        Me.Panel波圧P.PerformLayout()
        Me.Panel波圧Y.ResumeLayout(False)
        Me.Panel波圧Y.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage波圧スリット.ResumeLayout(False)
        Me.TabPage土圧.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage積載荷重.ResumeLayout(False)
        Me.TabPage積載荷重.PerformLayout()
        Me.GroupBox積載1_8室.ResumeLayout(False)
        Me.GroupBox積載1_8室.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage上載荷重.ResumeLayout(False)
        Me.GroupBox上載Jo引波Sw.ResumeLayout(False)
        Me.GroupBox上載Jo引波Sw.PerformLayout()
        Me.GroupBox上載フーチング.ResumeLayout(False)
        Me.GroupBox上載フーチング.PerformLayout()
        Me.GroupBox上載底版.ResumeLayout(False)
        Me.GroupBox上載底版.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.TabPage動水圧.ResumeLayout(False)
        Me.TabPage動水圧.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.TabPage他外力.ResumeLayout(False)
        Me.TabPage他外力.PerformLayout()
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel他外力室名.ResumeLayout(False)
        Me.Panel他外力室名.PerformLayout()
        Me.GroupBox111.ResumeLayout(False)
        Me.GroupBox111.PerformLayout()
        Me.GroupBox110.ResumeLayout(False)
        Me.GroupBox110.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabPage係数3.ResumeLayout(False)
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox88.PerformLayout()
        Me.GroupBox87.ResumeLayout(False)
        Me.GroupBox87.PerformLayout()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox85.PerformLayout()
        Me.TabPage係数2.ResumeLayout(False)
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox84.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel148.ResumeLayout(False)
        Me.Panel148.PerformLayout()
        Me.Panel198.ResumeLayout(False)
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel147.ResumeLayout(False)
        Me.Panel147.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel97.ResumeLayout(False)
        Me.Panel97.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel100.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel173.ResumeLayout(False)
        Me.Panel173.PerformLayout()
        Me.Panel177.ResumeLayout(False)
        Me.Panel183.ResumeLayout(False)
        Me.Panel184.ResumeLayout(False)
        Me.Panel184.PerformLayout()
        Me.Panel185.ResumeLayout(False)
        Me.Panel185.PerformLayout()
        Me.Panel186.ResumeLayout(False)
        Me.Panel186.PerformLayout()
        Me.Panel187.ResumeLayout(False)
        Me.Panel187.PerformLayout()
        Me.Panel188.ResumeLayout(False)
        Me.TabPage係数1.ResumeLayout(False)
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox83.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.TabControl安全.ResumeLayout(False)
        Me.TabControl配筋.ResumeLayout(False)
        Me.TabPage配筋1.ResumeLayout(False)
        Me.TabPage配筋1.PerformLayout()
        Me.GroupBoxフーチング親.ResumeLayout(False)
        Me.GroupBox隔壁親.ResumeLayout(False)
        Me.GroupBox隔壁親.PerformLayout()
        Me.GroupBox側壁親.ResumeLayout(False)
        Me.GroupBox側壁親.PerformLayout()
        Me.PanelSokuTei.ResumeLayout(False)
        Me.PanelSokuTei.PerformLayout()
        Me.TabPage配筋2.ResumeLayout(False)
        Me.GroupBox底版堤頭.ResumeLayout(False)
        Me.GroupBox底版堤頭.PerformLayout()
        Me.GroupBox底版標準.ResumeLayout(False)
        Me.GroupBox底版標準.PerformLayout()
        Me.TabPage配筋3.ResumeLayout(False)
        Me.GroupBox108.ResumeLayout(False)
        Me.TabControl疲労.ResumeLayout(False)
        Me.TabPage最大波高.ResumeLayout(False)
        Me.TabPage最大波高.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox97.ResumeLayout(False)
        Me.GroupBox97.PerformLayout()
        Me.TabPage疲労標準方向.ResumeLayout(False)
        Me.GroupBox104.ResumeLayout(False)
        Me.GroupBox104.PerformLayout()
        Me.GroupBox95.ResumeLayout(False)
        Me.GroupBox95.PerformLayout()
        Me.GroupBox96.ResumeLayout(False)
        Me.GroupBox96.PerformLayout()
        Me.GroupBox103.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage疲労堤頭方向.ResumeLayout(False)
        Me.GroupBox98.ResumeLayout(False)
        Me.GroupBox98.PerformLayout()
        Me.GroupBox105.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox106.ResumeLayout(False)
        Me.GroupBox106.PerformLayout()
        Me.GroupBox107.ResumeLayout(False)
        Me.GroupBox107.PerformLayout()
        Me.TabControl模式.ResumeLayout(False)
        Me.TabPageHei.ResumeLayout(False)
        Me.PanelToolHei.ResumeLayout(False)
        CType(Me.PicHei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageHeiSlit.ResumeLayout(False)
        Me.PanelToolHeiSlit.ResumeLayout(False)
        CType(Me.PicHeiSlit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDan.ResumeLayout(False)
        Me.PanelToolDan.ResumeLayout(False)
        CType(Me.PicDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID波圧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力法平底, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力法直フ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力法直底, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID波圧スリット, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID土圧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
