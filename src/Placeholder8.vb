' PLACEHOLDER (scaffolding only): replaced by issue 8 (forms).
Public Class frmSplash
    Inherits Form
End Class
Public Class frmAbout
    Inherits Form
End Class
Public Class frm疲労検討点
    Inherits Form
End Class
Partial Class frm配筋編集
    Private Sub Lblフーチング編集_ClickAction(sender As Object)
    End Sub
End Class
