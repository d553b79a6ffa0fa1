Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtFKajyuSekiLwl2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuSekiHwl2 As System.Windows.Forms.TextBox
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuSekiXwl1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuSekiLwl1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuSekiHwl1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox80 As System.Windows.Forms.GroupBox
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents TxtSokuJyo3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSokuJyo2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSokuJyo1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSokuJyo0 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox上載フーチング As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFKajyuJoL3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoL2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoH3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoH2 As System.Windows.Forms.TextBox
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label327 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuJoL1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoL0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoH1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoH0 As System.Windows.Forms.TextBox
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label330 As System.Windows.Forms.Label
    Friend WithEvents Label331 As System.Windows.Forms.Label
    Friend WithEvents GroupBox上載底版 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtJK_Ji_底HH As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底HG As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底HH As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底HG As System.Windows.Forms.TextBox
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents TxtJK_Ji_底HF As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底HE As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底HF As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底HE As System.Windows.Forms.TextBox
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents Label319 As System.Windows.Forms.Label
End Class
