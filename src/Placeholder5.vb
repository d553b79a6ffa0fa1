' PLACEHOLDER (scaffolding only): replaced by issue 5 (licence modules).
Module Placeholder5
    Public LMDate As String
    Public TDDate As String
    Public g_ModeFlag As Integer
    Public oSuperPro As Superpro
    Public Function funLogin() As Integer
        Return -1
    End Function
    Public Function funLogout(mode As Integer) As Integer
        Return -1
    End Function
    Public Sub Sp_Pro_Env()
    End Sub
    Public Sub Sp_Pro_Menu_Check()
    End Sub
    Public Sub SetProSw()
    End Sub
    Public Sub Expiry_Msg(owner As Form)
    End Sub
End Module
