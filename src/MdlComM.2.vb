' Sets LX and LY by reference from gYukoH, choosing the LY array by HekiSw.
Option Strict Off
Option Explicit On
Partial Module MdlComM

    Public Function SetLXLYS(ByRef LX As Double, ByRef LY As Double, ByVal HekiSw As Integer)
        LX = gYukoH.TateB
        ' HekiSw 0 or 3 reads YokoA; any other value reads Yoko1.
        If HekiSw = 0 Or HekiSw = 3 Then
            LY = gYukoH.YokoA(LySelNumA(LySelSw))
        Else
            LY = gYukoH.Yoko1(LySelNum1(LySelSw))
        End If
        Return 0
    End Function

End Module
