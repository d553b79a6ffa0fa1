Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txtg積KL8 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KH5 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KH6 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KL7 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KL5 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KL6 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積KH8 As System.Windows.Forms.TextBox
    Friend WithEvents Label720 As System.Windows.Forms.Label
    Friend WithEvents Label721 As System.Windows.Forms.Label
    Friend WithEvents Txtg積KH7 As System.Windows.Forms.TextBox
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label734 As System.Windows.Forms.Label
    Friend WithEvents Label738 As System.Windows.Forms.Label
    Friend WithEvents Label740 As System.Windows.Forms.Label
    Friend WithEvents Label741 As System.Windows.Forms.Label
    Friend WithEvents Label742 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuJiH3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiH2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoX3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoX2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiH1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiH0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoX1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJoX0 As System.Windows.Forms.TextBox
    Friend WithEvents Label739 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuJiX3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiX2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiL3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiL2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiX1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiX0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiL1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuJiL0 As System.Windows.Forms.TextBox
    Friend WithEvents Label722 As System.Windows.Forms.Label
    Friend WithEvents Label725 As System.Windows.Forms.Label
    Friend WithEvents Label732 As System.Windows.Forms.Label
    Friend WithEvents Label735 As System.Windows.Forms.Label
    Friend WithEvents Label736 As System.Windows.Forms.Label
    Friend WithEvents Label737 As System.Windows.Forms.Label
    Friend WithEvents TxtJK_Jo_底XH As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底XG As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底XF As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底XE As System.Windows.Forms.TextBox
    Friend WithEvents TxtJK_Jo_底XD As System.Windows.Forms.TextBox
End Class
