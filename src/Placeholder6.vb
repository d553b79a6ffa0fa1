' PLACEHOLDER (scaffolding only): replaced by issue 6 (calculation routines).
Module CalTool
    Public Sub funCal_vrt(x1 As Double, y1 As Double, x2 As Double, y2 As Double, dist As Double, ByRef outX As Single, ByRef outY As Single)
    End Sub
    Public Sub funCal_hrz(x1 As Double, y1 As Double, x2 As Double, y2 As Double, dist As Double, ByRef outX As Single, ByRef outY As Single)
    End Sub
    Public Function DateTimeforPrn2(pdtName As String) As String
        Return ""
    End Function
End Module
Module Placeholder6
    Public Enum E_Round
        Junsa = 0
    End Enum
    Public Enum j_hunrui
        Huncyu = 1
        Zureseigen = 2
        Koubou = 3
    End Enum
    Public DanG(2, 2, 2) As Double
    Public DanGh(2, 2, 2) As Integer
    Public Const ComentVcd参考値 As String = ""
    Public Sub SokatuTAll(PdtFno As Integer, Part As Integer, RNum1 As Integer, RNumA As Integer, Title As String, Dir As Integer, T As Integer, Face As Integer, Syu As Integer)
    End Sub
    Public Sub GHTeiBo(JR As Integer, KanSw As Integer)
    End Sub
    Public Sub GKTeiBo(k As Integer, d As Integer)
    End Sub
    Public Sub Get_NiSFu(J As Integer, I As Integer, Kin1 As Integer, Kin2 As Integer, Kin3 As Integer)
    End Sub
    Public Function IsZenkakuCount(s As String) As Integer
        Return 0
    End Function
    Public Sub Print_r(f As Integer, s As String)
    End Sub
    Public Sub Sleep(ms As Integer)
    End Sub
End Module
