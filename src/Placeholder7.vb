' PLACEHOLDER (scaffolding only): replaced by issue 7 (CSV drawing helpers).
Module Placeholder7
    Public Function GetLXNumSoku(pos As Integer, a As Integer, b As Integer, nMax As Integer) As Integer
        Return 0
    End Function
    Public Function GetLXNumTei(j As Integer, sx As Double, ex As Double, sw As Integer) As Integer
        Return 0
    End Function
    Public Function GetLYNum(pos As Integer, a As Double, b As Double, sw As Integer) As Integer
        Return 0
    End Function
    Public Function BasePitchCheck(start As Integer, cur As Integer, pitch As Integer) As Integer
        Return 0
    End Function
End Module
