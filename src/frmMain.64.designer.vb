Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtJK_Jo_底XC As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底XB As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底XA As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LH As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LG As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LF As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LE As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LD As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LC As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LB As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底LA As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XH As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XG As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XF As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XE As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XD As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XC As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XB As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底XA As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LH As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LG As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LF As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LE As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LD As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LC As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LB As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Ji_底LA As System.Windows.Forms.TextBox
    Friend WithEvents Label743 As System.Windows.Forms.Label
    Friend WithEvents Label744 As System.Windows.Forms.Label
    Friend WithEvents GroupBox上載Jo引波Sw As System.Windows.Forms.GroupBox
    Friend WithEvents RadioJo引波Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioJo引波Sw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label745 As System.Windows.Forms.Label
    Friend WithEvents Label311 As System.Windows.Forms.Label
    Friend WithEvents txtHTYo2_0 As System.Windows.Forms.TextBox
    Friend WithEvents txtHYYo2_0 As System.Windows.Forms.TextBox
    Friend WithEvents Label746 As System.Windows.Forms.Label
    Friend WithEvents Label747 As System.Windows.Forms.Label
End Class
