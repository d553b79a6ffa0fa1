Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label570 As System.Windows.Forms.Label
    Friend WithEvents Label571 As System.Windows.Forms.Label
    Friend WithEvents Label572 As System.Windows.Forms.Label
    Friend WithEvents GroupBox113 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkKeiKento21 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkKeiKento20 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkKeiKento11 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkKeiKento10 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkKeiKento01 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkKeiKento00 As System.Windows.Forms.CheckBox
    Friend WithEvents Label584 As System.Windows.Forms.Label
    Friend WithEvents Label587 As System.Windows.Forms.Label
    Friend WithEvents Label593 As System.Windows.Forms.Label
    Friend WithEvents Label594 As System.Windows.Forms.Label
    Friend WithEvents Label595 As System.Windows.Forms.Label
    Friend WithEvents GroupBox112 As System.Windows.Forms.GroupBox
    Friend WithEvents Label568 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_B04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U04 As System.Windows.Forms.TextBox
    Friend WithEvents Label573 As System.Windows.Forms.Label
    Friend WithEvents Label574 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_B03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_B02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U02 As System.Windows.Forms.TextBox
    Friend WithEvents Label576 As System.Windows.Forms.Label
    Friend WithEvents Label577 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_B01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_B00 As System.Windows.Forms.TextBox
    Friend WithEvents Label578 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_R01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U00 As System.Windows.Forms.TextBox
    Friend WithEvents Label579 As System.Windows.Forms.Label
    Friend WithEvents Label580 As System.Windows.Forms.Label
    Friend WithEvents GroupBox117 As System.Windows.Forms.GroupBox
    Friend WithEvents Label607 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U14 As System.Windows.Forms.TextBox
    Friend WithEvents Label608 As System.Windows.Forms.Label
    Friend WithEvents Label609 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_B12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R13 As System.Windows.Forms.TextBox

End Class
