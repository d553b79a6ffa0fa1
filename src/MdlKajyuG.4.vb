' Computes the forces on a foundation slab for one load case. It builds four point-by-point
' TKIBody results: the completed-state dead load, the water-fill load, the slab reaction from
' Get_R, and any named other external force. It then adds them once plainly and once with load
' factors. Sw Mod 4 picks one of three sets of water level, stacked load and slab row, and BbnSw
' picks the factor set. All results go into shared module-level gTKI variables, which are first
' reset from a common base.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module MdlKajyuG

    ''' <summary>
    ''' Sw selects the case through Sw Mod 4, but the width test uses the slab row 16 + Sw directly.
    ''' KanSw is forwarded to every lookup and helper.
    ''' </summary>
    Function KTeiBoEizoku(ByVal Sw As Integer, ByVal BbnSw As Integer, ByVal KanSw As Integer)
        Dim d1 As Double, d3 As Double, KeiF As Double
        Dim sI As String, sO As String
        ' Set_KMKeta fills d1, d3, sI and sO. d1 is the rounding argument passed to every
        ' funMarume call here, and sO is later overwritten with the load-combination label.
        Call Set_KMKeta(d1, d3, sI, sO)
        Dim Nmax As Integer

        Dim WK0 As TKIBody
        Dim WK_C As TKIBody
        Dim i As Integer
        Dim P1 As Double, P2 As Double
        Dim Pa As Double, Pw As Double, fuka As Double

        Dim DIN As Integer
        Dim D0 As Double
        Dim D1Km As Double

        '****************************
        '   "基礎に加わる力"の計算
        '       TKI01=TKI20+TKI_CW
        '****************************

        Nmax = Get_NMax(KanSw)

        '初期化
        WK0.SetIti(gTKI0, gBKI0, KanSw) 'WK0=TKI0(共通部分)
        WK_C.Clone(WK0)

        ' Every shared result starts as a copy of the base. If the slab width test below fails,
        ' callers still find base-only bodies rather than values left from an earlier call.
        gTKI01.Clone(WK0)
        gTKI02.Clone(WK0)
        gTKI03.Clone(WK0)
        gTKI20.Clone(WK0)
        gTKI21.Clone(WK0)
        gTKIETC.Clone(WK0)

        '************************
        '   荷重の計算（１）
        '       TKI20 完設時
        '************************
        '-----底版----------
        If gHanB(16 + Sw, KanSw).Haba >= 0.001 Then
            ' fuka adds the Mat term only when 摩完底Sw is 0. It then enters both the interior value
            ' U(20) and each end value U(30) to U(33).
            fuka = 0
            If 摩完底Sw = 0 Then
                fuka = gAtu.Mat * TTJ(8)
            End If
            U(20) = gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + fuka
            U(20) = -funMarume(U(20), d1, 0)
            ' U(36) uses the Y-suffixed weights and replaces U(20) only at point 1 when SlitSw is
            ' 1 and KanSw is 0.
            U(36) = gAtu.FutaY * (TTJ(2) - TTJ(5)) + gAtu.SunaY * TTJ(4) + gAtu.Ballast1Y * TTJ(6) + gAtu.Ballast2Y * TTJ(9) + gAtu.Tei * (TTJ(1) - TTJ(5))
            U(36) = -funMarume(U(36), d1, 0)
            ' The end values are computed only if either end has Futype 1. The start end uses
            ' index 0 of FuSen/FuTuke and the far end uses index 1.
            If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                U(30) = -funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 0) + fuka, d1, 0)
                U(31) = -funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 0) + fuka, d1, 0)
                U(32) = -funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 1) + fuka, d1, 0)
                U(33) = -funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 1) + fuka, d1, 0)
            End If

            WK_C.Clone(WK0)
            ' Points 0 and Nmax+1 are the two ends. Interior points subtract the per-point extra
            ' self weight and the stacked load for the case, and the stacked load stays 0 when Sw
            ' Mod 4 is 3. The interior bounds come from RNumA rather than Nmax, so a point outside
            ' 1..RNumA keeps U(20) alone.
            For i = 0 To Nmax + 1
                Pa = 0
                Pw = 0
                If i > 0 And i < RNumA + 1 Then
                    Pa = Extra自重改(i - 1, KanSw)
                    If Sw Mod 4 = 0 Then
                        Pw = g積K(0, i - 1, KanSw)
                    ElseIf Sw Mod 4 = 1 Then
                        Pw = g積K(1, i - 1, KanSw)
                    ElseIf Sw Mod 4 = 2 Then
                        Pw = g積K(2, i - 1, KanSw)
                    End If
                End If
                WK_C.Z(i).P(0) = U(20) - Pw - Pa
                WK_C.Z(i).P(1) = U(20) - Pw - Pa

                If SlitSw = 1 And KanSw = 0 And i = 1 Then
                    WK_C.Z(i).P(0) = U(36) - Pa - Pw
                    WK_C.Z(i).P(1) = U(36) - Pa - Pw
                End If

                ' End overrides take the case as the first index of g積F. The second index is 0-1
                ' for the start end and 2-3 for the far end, pairing with U(30)/U(31) and
                ' U(32)/U(33).
                If Sw Mod 4 = 0 Then
                    If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                        WK_C.Z(i).P(0) = U(30) - funMarume(g積F(0, 0), d1, 0)
                        WK_C.Z(i).P(1) = U(31) - funMarume(g積F(0, 1), d1, 0)
                    ElseIf i = Nmax + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                        WK_C.Z(i).P(0) = U(32) - funMarume(g積F(0, 2), d1, 0)
                        WK_C.Z(i).P(1) = U(33) - funMarume(g積F(0, 3), d1, 0)
                    End If
                ElseIf Sw Mod 4 = 1 Then
                    If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                        WK_C.Z(i).P(0) = U(30) - funMarume(g積F(1, 0), d1, 0)
                        WK_C.Z(i).P(1) = U(31) - funMarume(g積F(1, 1), d1, 0)
                    ElseIf i = Nmax + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                        WK_C.Z(i).P(0) = U(32) - funMarume(g積F(1, 2), d1, 0)
                        WK_C.Z(i).P(1) = U(33) - funMarume(g積F(1, 3), d1, 0)
                    End If
                ElseIf Sw Mod 4 = 2 Then
                    If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                        WK_C.Z(i).P(0) = U(30) - funMarume(g積F(2, 0), d1, 0)
                        WK_C.Z(i).P(1) = U(31) - funMarume(g積F(2, 1), d1, 0)
                    ElseIf i = Nmax + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                        WK_C.Z(i).P(0) = U(32) - funMarume(g積F(2, 2), d1, 0)
                        WK_C.Z(i).P(1) = U(33) - funMarume(g積F(2, 3), d1, 0)
                    End If
                End If
            Next
            gTKI20.Clone(WK_C)

            '------注水----------
            If Sw Mod 4 = 0 Then
                ' The fill load is the water height above gKKatan times TTJ(5), using HWL, LWL or
                ' XWL by case. Unlike U(20), it is not negated.
                U(21) = funMarume((gWL.HWL - gKKatan) * TTJ(5), d1, 0)
            ElseIf Sw Mod 4 = 1 Then
                U(21) = funMarume((gWL.LWL - gKKatan) * TTJ(5), d1, 0)
            ElseIf Sw Mod 4 = 2 Then
                U(21) = funMarume((gWL.XWL - gKKatan) * TTJ(5), d1, 0)
            End If

            WK_C.Clone(WK0)
            For i = 0 To Nmax + 1
                WK_C.Z(i).P(0) = U(21)
                WK_C.Z(i).P(1) = U(21)

                ' Ends with Futype 1 carry no fill load.
                If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                    WK_C.Z(i).P(0) = 0
                    WK_C.Z(i).P(1) = 0
                End If
                If i = Nmax + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                    WK_C.Z(i).P(0) = 0
                    WK_C.Z(i).P(1) = 0
                End If
            Next
            gTKI21.Clone(WK_C)

            WK_C.Clone(WK0)

            '************************
            '   荷重の計算（２）　底版荷重
            '       TKI01
            '************************
            '-----自重----------
            If Sw Mod 4 = 0 Then
                ' Get_R writes gTKI01 directly from slab row 16, 17 or 18 for the case, not
                ' through WK_C.
                Get_R(gHanB(16, KanSw).Max, gHanB(16, KanSw).Min, gHanB(16, KanSw).Haba, gHanB(16, KanSw).Muki, gTKI01, KanSw)
            ElseIf Sw Mod 4 = 1 Then
                Get_R(gHanB(17, KanSw).Max, gHanB(17, KanSw).Min, gHanB(17, KanSw).Haba, gHanB(17, KanSw).Muki, gTKI01, KanSw)
            ElseIf Sw Mod 4 = 2 Then
                Get_R(gHanB(18, KanSw).Max, gHanB(18, KanSw).Min, gHanB(18, KanSw).Haba, gHanB(18, KanSw).Muki, gTKI01, KanSw)
            End If

            WK_C.Clone(WK0)

            '******************
            '   荷重の計算（３）
            '       他外力     ※設定した場合の荷重
            '*****************
            If g他外力Name <> "" Then
                ' With KanSw 0, the ends take the per-end normal-direction values and interior
                ' points take per-point slab values, bounded by RNumA. Otherwise only interior
                ' points up to RNum1 get the planar slab values, and the ends stay at the base.
                If KanSw = 0 Then
                    For i = 0 To RNumA + 1
                        If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                            WK_C.Z(i).P(0) = g他外力法直フ.P1(0)
                            WK_C.Z(i).P(1) = g他外力法直フ.P2(0)
                        End If
                        If i = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                            WK_C.Z(i).P(0) = g他外力法直フ.P1(1)
                            WK_C.Z(i).P(1) = g他外力法直フ.P2(1)
                        End If
                        If i > 0 And i < RNumA + 1 Then
                            WK_C.Z(i).P(0) = g他外力法直底.P1(i - 1)
                            WK_C.Z(i).P(1) = g他外力法直底.P2(i - 1)
                        End If
                    Next
                Else
                    For i = 0 To RNum1 + 1
                        If (i = 0 Or i = RNum1 + 1) Then
                            '   何もしない
                        ElseIf i > 0 And i < RNum1 + 1 Then
                            WK_C.Z(i).P(0) = g他外力法平底.P1(i - 1)
                            WK_C.Z(i).P(1) = g他外力法平底.P2(i - 1)
                        End If
                    Next
                End If
            End If

            gTKIETC.Clone(WK_C)

            '************************
            '   荷重の合算と荷重組合せ
            '       TKI02, TKI03
            '************************
            Dim M1 As Double          '自重      不静定力
            Dim M2 As Double          '注水      不静定力
            Dim m3 As Double          '積載荷重
            Dim M As Double           '他外力
            M1 = 1                   '自重
            M2 = 1                   '注水
            m3 = 1                   '積載荷重
            M = 1                    '他外力

            ' All four factors default to 1. A negative BbnSw keeps them at 1 and skips the label
            ' below, and the other-force factor comes from g他外力G1 only when BbnSw is 0.
            If BbnSw >= 0 Then

                M1 = Bo.J.JiJu(BbnSw)
                M2 = Bo.J.SeiSui(BbnSw)
                m3 = Bo.J.Han(BbnSw)

            End If

            If BbnSw = 0 Then
                M = g他外力G1
            End If


            WK_C.Clone(WK0)
            For i = 0 To Nmax + 1
                For DIN = 0 To 2
                    ' For the third component at a point where gTKI01 has L(2) >= 0, the dead and
                    ' other-force values are not read from P(2). HireiHaibun derives them from the
                    ' end values P(0) and P(1) using gTKI01's L(0) to L(2). The fill value uses
                    ' P(0), since it is equal at both ends. L(2) and Flag are copied so that both
                    ' combined bodies share gTKI01's layout.
                    If DIN = 2 And gTKI01.Z(i).L(DIN) >= 0 Then       '軸力以外で水平成分あり
                        Call HireiHaibun(gTKI20.Z(i).P(0), gTKI20.Z(i).P(1), P1, gTKI01.Z(i).L(0), gTKI01.Z(i).L(1), gTKI01.Z(i).L(2))
                        P2 = gTKI21.Z(i).P(0)
                        D0 = gTKI01.Z(i).P(DIN)
                        Call HireiHaibun(gTKIETC.Z(i).P(0), gTKIETC.Z(i).P(1), D1Km, gTKI01.Z(i).L(0), gTKI01.Z(i).L(1), gTKI01.Z(i).L(2))

                        gTKI02.Z(i).L(2) = gTKI01.Z(i).L(2)
                        gTKI02.Flag = gTKI01.Flag

                        gTKI03.Z(i).L(2) = gTKI01.Z(i).L(2)
                        gTKI03.Flag = gTKI01.Flag
                    Else
                        P1 = gTKI20.Z(i).P(DIN)
                        P2 = gTKI21.Z(i).P(DIN)
                        D0 = gTKI01.Z(i).P(DIN)
                        D1Km = gTKIETC.Z(i).P(DIN)
                    End If

                    ' gTKI02 holds the unfactored sum and gTKI03 the factored one. For example,
                    ' P1=-10, P2=3, D0=-5, D1Km=0 with factors 1.2, 1.0, 1.5 and 1 give -12 and
                    ' -12+3-7.5=-16.5 before rounding.
                    gTKI02.Z(i).P(DIN) = funMarume(P1 + P2 + D0 + D1Km, d1, 0)
                    gTKI03.Z(i).P(DIN) = funMarume(M1 * P1 + M2 * P2 + m3 * D0 + M * D1Km, d1, 0)

                    If BbnSw >= 0 Then
                        ' The label records the factors, for example 1.2D+1.0F+1.5R, with +1.0E
                        ' appended when an other force is named.
                        sO = Format(M1, "0.0") & "D+" & Format(M2, "0.0") & "F+" & Format(m3, "0.0") & "R"

                        If g他外力Name <> "" Then
                            sO = sO & "+" & Format(M, "0.0") & "E"
                        End If
                        gTKI03.Z(i).M(DIN) = sO
                    End If
                Next
            Next
            ' When gTKI03.Flag marks a point, that point's HH4 is recomputed by Tei換算 from the
            ' combined values.
            If gTKI03.Flag > -1 Then  'Tei
                gTKI03.Z(gTKI03.Flag).HH4 = Tei換算(gTKI03, gTKI03.Flag, -1, KanSw)
            End If

            ' Each body is post-processed in place with TKITool mode 4 only after the combination,
            ' so the sums above are built from the values as they stood before this step.
            Call TKITool(gTKI01, gTKI01, 4, KanSw)
            Call TKITool(gTKI02, gTKI02, 4, KanSw)
            Call TKITool(gTKI03, gTKI03, 4, KanSw)
            Call TKITool(gTKI20, gTKI20, 4, KanSw)
            Call TKITool(gTKI21, gTKI21, 4, KanSw)
            Call TKITool(gTKIETC, gTKIETC, 4, KanSw)
        End If

    End Function

End Module
