Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtHanBTeiNai17 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai17 As System.Windows.Forms.TextBox
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiHaba16 As System.Windows.Forms.TextBox
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBTeiNai16 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBTeiGai16 As System.Windows.Forms.TextBox
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents GroupBox77 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioHaimenDo3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHaimenDo1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHaimenDo2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHaimenDo0 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents GroupBox78 As System.Windows.Forms.GroupBox
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDoSw3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoSw2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoSw1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDoSw0 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtDoS As System.Windows.Forms.TextBox
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Lblケーソン下端参考値 As System.Windows.Forms.Label
    Friend WithEvents TxtDoH As System.Windows.Forms.TextBox
    Friend WithEvents TabPage上載荷重 As System.Windows.Forms.TabPage
    Friend WithEvents Txtg積K2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtg積K1 As System.Windows.Forms.TextBox
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents Txtg積K0 As System.Windows.Forms.TextBox
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuSekiXwl0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuSekiLwl0 As System.Windows.Forms.TextBox
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuSekiHwl0 As System.Windows.Forms.TextBox
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuSekiXwl3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuSekiLwl3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtFKajyuSekiHwl3 As System.Windows.Forms.TextBox
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents TxtFKajyuSekiXwl2 As System.Windows.Forms.TextBox

End Class
