Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtHanBTeiNai13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai9 As System.Windows.Forms.TextBox
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiHaba12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiHaba8 As System.Windows.Forms.TextBox
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiNai12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiNai8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai8 As System.Windows.Forms.TextBox
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents GroupBox使用反力標準 As System.Windows.Forms.GroupBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBHyoHaba14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoHaba10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai10 As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBHyoHaba13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoHaba9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai9 As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBHyoHaba12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoHaba8 As System.Windows.Forms.TextBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBHyoNai12 As System.Windows.Forms.TextBox
End Class
