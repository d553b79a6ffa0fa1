Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtHanK3_U13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U12 As System.Windows.Forms.TextBox
    Friend WithEvents Label610 As System.Windows.Forms.Label
    Friend WithEvents Label611 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_B10 As System.Windows.Forms.TextBox
    Friend WithEvents Label612 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_R11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U10 As System.Windows.Forms.TextBox
    Friend WithEvents Label613 As System.Windows.Forms.Label
    Friend WithEvents Label614 As System.Windows.Forms.Label
    Friend WithEvents GroupBox118 As System.Windows.Forms.GroupBox
    Friend WithEvents Label615 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R09 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U09 As System.Windows.Forms.TextBox
    Friend WithEvents Label616 As System.Windows.Forms.Label
    Friend WithEvents Label617 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_B07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U08 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R07 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U07 As System.Windows.Forms.TextBox
    Friend WithEvents Label618 As System.Windows.Forms.Label
    Friend WithEvents Label619 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_B05 As System.Windows.Forms.TextBox
    Friend WithEvents Label620 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_R06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U06 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R05 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U05 As System.Windows.Forms.TextBox
    Friend WithEvents Label621 As System.Windows.Forms.Label
    Friend WithEvents Label622 As System.Windows.Forms.Label
    Friend WithEvents GroupBox119 As System.Windows.Forms.GroupBox
    Friend WithEvents Label623 As System.Windows.Forms.Label
    Friend WithEvents TxtHanK3_B04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_R04 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanK3_U04 As System.Windows.Forms.TextBox
End Class
