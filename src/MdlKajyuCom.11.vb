' Fills every zone of a load table with one uniform pressure, labels it, clears the first or last
' zone when gAtu.Futype flags that end, and then hands the table to TKITool with mode 4. It also
' computes a hydrodynamic pressure from two water depths, rounded to the precision returned by
' Set_KMKeta.
Partial Module MdlKajyuCom

    Public Function SetFuyuu(ByVal FP As Double, ByRef FTei As HensuC.TKIBody, ByVal KanSw As Integer)

        Dim nMax As Integer, i As Integer, j As Integer

        nMax = Get_NMax(KanSw)

        ' Zones run from 0 to nMax+1, so nMax+2 entries get both pressure values set to FP.
        For i = 0 To nMax + 1
            For j = 0 To 1
                FTei.Z(i).P(j) = FP
            Next j
            FTei.Z(i).Zo = "浮:浮遊時"
            If (i = 0 And gAtu.Futype(KanSw, 0) = 1) Then

                For j = 0 To 1
                    FTei.Z(i).P(j) = 0#
                Next j
                FTei.Z(i).Zo = ""

            End If

            If (i = nMax + 1 And gAtu.Futype(KanSw, 1) = 1) Then

                For j = 0 To 1
                    FTei.Z(i).P(j) = 0#
                Next j
                FTei.Z(i).Zo = ""

            End If
        Next i

        Call TKITool(FTei, FTei, 4, KanSw)

    End Function

    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '関数名　：　CalcPdw（）
    '機能　：　ＣＢＲ規定の水平地震による動水圧を求む。≪道路橋示方書Ⅳ－24.2 ＣＢＲ≫
    '　引数：　（入）
    '　　　:　Ｈ１　　=　海水側の水深
    '　　　:　Ｈ２　　=　本構造物壁面（背面）の水深
    Public Function CalcPdw(ByVal H1 As Double, ByVal H2 As Double) As Double

        Dim keta As Double, KMKeta As Double, KMFKeta As String, KMFKeta2 As String
        Call Set_KMKeta(keta, KMKeta, KMFKeta, KMFKeta2)

        Dim PgCbr As Double, cbr As Double, FH As Double, FHo As Double

        PgCbr = gDoS
        cbr = TTJ(5)
        FH = H1 - gDoH
        FHo = H1 - H2

        ' Any negative depth difference, or H2 below gDoH, returns zero instead of taking a square
        ' root.
        If FH < 0 Or FHo < 0 Or H2 < gDoH Then
            CalcPdw = 0#
        Else
            ' With gDoS=10, TTJ(5)=0.2, FH=4 and FHo=1, the result is 0.875*10*0.2*2 = 3.5 before
            ' rounding.
            CalcPdw = 0.875 * PgCbr * cbr * (FH * FHo) ^ 0.5
            CalcPdw = funMarume(CalcPdw, keta, 0)
        End If

    End Function

End Module
