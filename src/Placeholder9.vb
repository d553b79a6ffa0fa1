' PLACEHOLDER (scaffolding only): replaced by issue 9 (KSNRead).
Partial Class frmMain
    Private Sub KSNRead(FileName As String, Sw As Integer)
    End Sub
End Class
