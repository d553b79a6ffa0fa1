Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TxtHanBHyoHaba5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoHaba1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoNai1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtHanBHyoGai1 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents TxtCHakou0 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents TxtCHakou7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCHakou6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCHakou5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCHakou4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCHakou3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCHakou2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCHakou1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox使用揚圧力堤頭 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtYoPTeiNai14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiNai13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiGai14 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiGai13 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiNai12 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiGai12 As System.Windows.Forms.TextBox
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents TxtYoPTeiNai10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiNai9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiGai10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiGai9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiNai8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtYoPTeiGai8 As System.Windows.Forms.TextBox
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents Label228 As System.Windows.Forms.Label
End Class
