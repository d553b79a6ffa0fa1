Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtNewK2_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents TxtNewK2_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents Label603 As System.Windows.Forms.Label
    Friend WithEvents ライセンス認証ユーザーページToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblN As System.Windows.Forms.Label
    Friend WithEvents Label676 As System.Windows.Forms.Label
    Friend WithEvents Label677 As System.Windows.Forms.Label
    Friend WithEvents txtKesu3_Gmi変動 As System.Windows.Forms.TextBox
    Friend WithEvents よくあるご質問FAQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioFuDSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioFuDSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label678 As System.Windows.Forms.Label
    Friend WithEvents Txtg積KXH As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXG As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXF As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXE As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXD As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXC As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXB As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KXA As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KLH As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KLG As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KHH As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KHG As System.Windows.Forms.TextBox
    Friend WithEvents Label680 As System.Windows.Forms.Label
    Friend WithEvents Label681 As System.Windows.Forms.Label
    Friend WithEvents Txtg積KLF As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KLE As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KHF As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KHE As System.Windows.Forms.TextBox
    Friend WithEvents Label682 As System.Windows.Forms.Label
    Friend WithEvents Label701 As System.Windows.Forms.Label
    Friend WithEvents Txtg積KLD As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KLC As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KHD As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KHC As System.Windows.Forms.TextBox
    Friend WithEvents Label702 As System.Windows.Forms.Label
    Friend WithEvents Label703 As System.Windows.Forms.Label
    Friend WithEvents Txtg積KLB As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KLA As System.Windows.Forms.TextBox
End Class
