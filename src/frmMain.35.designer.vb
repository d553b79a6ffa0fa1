Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtHanBHyoGai12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai8 As System.Windows.Forms.TextBox
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents GroupBox終局反力堤頭 As System.Windows.Forms.GroupBox
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiHaba6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiHaba2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai2 As System.Windows.Forms.TextBox
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiHaba5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiHaba1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai1 As System.Windows.Forms.TextBox
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiHaba4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiHaba0 As System.Windows.Forms.TextBox
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiNai4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai0 As System.Windows.Forms.TextBox
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents GroupBox静穏反力堤頭 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtHanBTeiHaba18 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai18 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai18 As System.Windows.Forms.TextBox
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiHaba17 As System.Windows.Forms.TextBox
End Class
