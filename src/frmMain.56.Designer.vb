Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label624 As System.Windows.Forms.Label
    Friend WithEvents Label625 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_B02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U03 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R02 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U02 As System.Windows.Forms.TextBox
    Friend WithEvents Label628 As System.Windows.Forms.Label
    Friend WithEvents Label629 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_B00 As System.Windows.Forms.TextBox
    Friend WithEvents Label630 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_R01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R00 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U00 As System.Windows.Forms.TextBox
    Friend WithEvents Label631 As System.Windows.Forms.Label
    Friend WithEvents Label636 As System.Windows.Forms.Label
    Friend WithEvents GroupBox116 As System.Windows.Forms.GroupBox
    Friend WithEvents Label590 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_B14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U14 As System.Windows.Forms.TextBox
    Friend WithEvents Label596 As System.Windows.Forms.Label
    Friend WithEvents Label597 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_B13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_B12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U12 As System.Windows.Forms.TextBox
    Friend WithEvents Label600 As System.Windows.Forms.Label
    Friend WithEvents Label602 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_B11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_B10 As System.Windows.Forms.TextBox
    Friend WithEvents Label604 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK2_R11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_R10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK2_U10 As System.Windows.Forms.TextBox
    Friend WithEvents Label605 As System.Windows.Forms.Label
    Friend WithEvents Label606 As System.Windows.Forms.Label
End Class
