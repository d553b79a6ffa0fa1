' DKC works out the lateral load on a wall for one load case and writes every step to the report
' file PdtFNo as template lines ("$0" picks a .pfm template, two-digit codes fill its fields). It
' picks a level/pressure profile into the shared arrays gH2/gP2. It then computes the slab load
' (U(1), U(2), U(12)), the internal water pressure (U(13)), the active earth pressure (SumDa) from
' the clipped, integrated profile, and the residual water pressure (U(33)). It combines these with
' the Keisu factors into net loads U(40)/U(41), and turns each into a two-ended distribution over
' width U(9). Later steps read U(2), U(4), U(24) and A2 from earlier ones, so the order of the
' blocks matters; U, gH2 and gP2 are changed in place.
Option Explicit On

Imports TorveLio.MdlCalTool
Partial Module MdlKajyuCom
    Function DKC(ByVal PdtFNo As Integer, ByVal 上載Flg As Integer, ByVal Syu As Integer, ByVal XWL As Double)
        Dim dmKMseisu As Double, dmKMshousu As Double, dmKMseisuStr As String, dmKMshousuStr As String
        ' Set_KMKeta fills dmKMseisu, which is the funMarume step for every force value below;
        ' lengths use 0.001 instead.
        Call Set_KMKeta(dmKMseisu, dmKMshousu, dmKMseisuStr, dmKMshousuStr)

        Dim HW As Double = gWL.InsideWL
        Dim MU1 As Double = gWL.RWL(1)
        Dim RSZ As Double
        Dim Keisu(10) As Double
        Dim Dass As Double, Daso As Double, Dass1 As Double, Daso1 As Double, A1 As Double, A2 As Double
        Dim SuiH, SuiP, SuiF
        Dim DaI As Double, SumDa As Double, TmpH As Double, TmpP As Double, KatanH As Double
        Dim ZanH As Double, ZanP As Double, ZanF As Double
        Dim i As Integer, k As Integer

        ' Maps (上載Flg, Syu) to a stored profile: (0,1)→gD(0), (1,1)→gD(1), (0,2)→gD(2),
        ' (1,2)→gD(3); any other combination leaves gH2/gP2 with their previous contents.
        For i = 0 To 9
            If 上載Flg = 0 And Syu = 1 Then
                gH2(i) = gD(0).Iti(i)
                gP2(i) = gD(0).P(i)
            ElseIf 上載Flg = 1 And Syu = 1 Then
                gH2(i) = gD(1).Iti(i)
                gP2(i) = gD(1).P(i)
            ElseIf 上載Flg = 0 And Syu = 2 Then
                gH2(i) = gD(2).Iti(i)
                gP2(i) = gD(2).P(i)
            ElseIf 上載Flg = 1 And Syu = 2 Then
                gH2(i) = gD(3).Iti(i)
                gP2(i) = gD(3).P(i)
            End If
        Next i

        If 幅Sw = 1 Then
            U(9) = gYukoH.TateA
        Else
            U(9) = gYukoH.TateB
        End If
        Dim JKai As Double
        ' The side value from JK_Jo_側 or JK_Ji_側 is taken only when 上載Flg is 0; otherwise the term
        ' adds nothing to U(1).
        If 上載Flg = 0 Then
            If Syu = 1 Then
                JKai = JK_Jo_側(1)
            Else
                JKai = JK_Ji_側(1)
            End If
        Else
            JKai = 0
        End If

        Dim W1a As Double = g積Soku(1, 1)

        ' Keisu holds factors in a fixed layout: for design case j, 2(j-1) and 2(j-1)+1 weight the
        ' inside terms U(12) and U(13), and 2(j-1)+4 and 2(j-1)+5 weight the outside terms SumDa
        ' and U(33); every factor is 1 outside the two 設計Sw=1, Syu=1 cases.
        If 上載Flg = 0 And Syu = 1 And 設計Sw = 1 Then
            Keisu(0) = Bo.H.Doatu2(0)
            Keisu(1) = Bo.H.Suiatu(0)
            Keisu(2) = Bo.H.Doatu2(1)
            Keisu(3) = Bo.H.Suiatu(1)
            Keisu(4) = 0.9
            Keisu(5) = 0.9
            Keisu(6) = 1
            Keisu(7) = 1
        ElseIf 上載Flg = 1 And Syu = 1 And 設計Sw = 1 Then
            Keisu(0) = Bo.H.Doatu1(0)
            Keisu(1) = 0.9
            Keisu(2) = Bo.H.Doatu1(1)
            Keisu(3) = 1
            Keisu(4) = 1.1
            Keisu(5) = 1.1
            Keisu(6) = 1
            Keisu(7) = 1
        Else
            Keisu(0) = 1
            Keisu(1) = 1
            Keisu(2) = 1
            Keisu(3) = 1
            Keisu(4) = 1
            Keisu(5) = 1
            Keisu(6) = 1
            Keisu(7) = 1
        End If

        ' Splits thickness gAtu.Futa at XWL: Dass (the part up to XWL) is weighted by
        ' TTJ(2)-TTJ(5), Daso (the rest) by TTJ(2). Example: InsideWL 2.0, Futa 0.5, XWL 2.2 gives
        ' Dass 0.2, Daso 0.3; ふたSw=2 forces the all-Daso case.
        If XWL <= gWL.InsideWL Or ふたSw = 2 Then
            Dass = 0
            Dass1 = 0
            Daso = gAtu.Futa
            Daso1 = TTJ(2)
        ElseIf XWL >= gWL.InsideWL + gAtu.Futa Then
            Dass = gAtu.Futa
            Dass1 = TTJ(2) - TTJ(5)
            Daso = 0
            Daso1 = 0
        ElseIf XWL > gWL.InsideWL And XWL < gWL.InsideWL + gAtu.Futa Then
            Dass = XWL - gWL.InsideWL
            Dass1 = TTJ(2) - TTJ(5)
            Daso = gAtu.Futa - Dass
            Daso1 = TTJ(2)
        End If
        ' RSZ is the last RSzA entry capped at TateA, so U(11), the part of TateA beyond RSZ, is
        ' never negative.
        RSZ = RSzA(RNumA - 1)
        If RSZ > gYukoH.TateA Then RSZ = gYukoH.TateA
        U(11) = funMarume(gYukoH.TateA - RSZ, 0.001, 0)
        ' U(1) and U(2) are the load intensities at the start and end of RSZ; U(12) is a trapezoid
        ' over RSZ plus a constant U(2) over U(11). Example: U(1)=10, U(2)=16, RSZ=2, U(11)=1
        ' gives 0.5*26*2 + 16*1 = 42.
        U(1) = funMarume((JKai + W1a + Dass * Dass1 + Daso * Daso1) * NDK, dmKMseisu, 0)
        U(2) = funMarume(U(1) + RSZ * TTJ(4) * NDK, dmKMseisu, 0)
        U(12) = funMarume(0.5 * (U(1) + U(2)) * RSZ + U(2) * U(11), dmKMseisu, 0)
        If Syu > 0 Then
            PrintLine(PdtFNo, "$0  D01.pfm")
            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            ' Repeats the three-way test on XWL so the template printed matches the split chosen
            ' above.
            If XWL <= gWL.InsideWL Or ふたSw = 2 Then
                PrintLine(PdtFNo, "$0  D2.pfm")
            ElseIf XWL >= gWL.InsideWL + gAtu.Futa Then
                PrintLine(PdtFNo, "$0  D1.pfm")
            ElseIf XWL > gWL.InsideWL And XWL < gWL.InsideWL + gAtu.Futa Then
                PrintLine(PdtFNo, "$0  D3.pfm")
            End If
            PrintLine(PdtFNo, "90  " & Format_DP(7, 3, JKai))
            PrintLine(PdtFNo, "91  " & Format_DP(7, 3, W1a))
            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            PrintLine(PdtFNo, "01  " & Format_DP(5, 3, Dass))
            PrintLine(PdtFNo, "02  " & Format_DP(6, 2, Dass1))
            PrintLine(PdtFNo, "60  " & Format_DP(5, 3, Daso))
            PrintLine(PdtFNo, "61  " & Format_DP(6, 2, Daso1))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, U(1)))
            PrintLine(PdtFNo, "04  " & Format_DP(6, 3, RSZ))
            PrintLine(PdtFNo, "05  " & Format_DP(6, 2, TTJ(4)))
            PrintLine(PdtFNo, "06  " & Format_DP(8, KetaKSw, U(2)))
            PrintLine(PdtFNo, "11  " & Format_DP(7, 3, U(11)))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, U(12)))
        End If

        ' Internal water height U(3)=InsideWL-XWL; U(13) is a triangle over |U(3)| plus a
        ' rectangle over the rest of TateA (U(7)). The raw values go into SuiH/SuiP/SuiF before
        ' the negative clamp, so the report can show both the computed and the zeroed values.
        U(10) = funMarume(gWL.InsideWL - XWL, 0.001, 0)
        U(3) = U(10)
        U(7) = funMarume(gYukoH.TateA - U(3), 0.001, 0)
        U(4) = funMarume(U(3) * TTJ(5), dmKMseisu, 0)
        U(13) = funMarume(0.5 * U(4) * Math.Abs(U(3)) + U(4) * U(7), dmKMseisu, 0)
        SuiH = U(3) : SuiP = U(4) : SuiF = U(13)
        If U(4) < 0 Then
            U(4) = 0
            U(13) = 0
        End If

        If Syu > 0 Then
            PrintLine(PdtFNo, "$0  S01.pfm")
            PrintLine(PdtFNo, "00  内部水圧")
            PrintLine(PdtFNo, "$0  S1.pfm")
            PrintLine(PdtFNo, "70  S")
            PrintLine(PdtFNo, "40  " & Format_DP2(8, KetaKSw, SuiP))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, SuiP))
            PrintLine(PdtFNo, "13  " & Format_DP2(8, 3, SuiH))
            PrintLine(PdtFNo, "60  " & Format_DP2(8, 3, Math.Abs(SuiH)))
            PrintLine(PdtFNo, "14  " & Format_DP(8, 3, U(7)))
            PrintLine(PdtFNo, "41  " & Format_DP(8, KetaKSw, SuiF))
            PrintLine(PdtFNo, "08  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(PdtFNo, "20  " & Format_DP2(8, 3, U(10)))
            ' The S3 block appears only when the raw pressure was negative, and shows the clamped
            ' U(4) and U(13) actually used.
            If SuiP < 0 Then
                PrintLine(PdtFNo, "$0  S3.pfm")
                PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, U(4)))
                PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, U(13)))
            End If
        End If

        '主働土圧
        If Syu > 0 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00         主働土圧")
        End If
        ' Bubble sort into descending level order, swapping gP2 with gH2 so each level keeps its
        ' pressure; entries at or below -990 sink to the end.
        For i = 9 To 1 Step -1
            For k = 0 To i - 1
                If gH2(k + 1) > gH2(k) Then
                    TmpH = gH2(k)
                    TmpP = gP2(k)
                    gH2(k) = gH2(k + 1)
                    gP2(k) = gP2(k + 1)
                    gH2(k + 1) = TmpH
                    gP2(k + 1) = TmpP
                End If
            Next k
        Next i
        SumDa = 0
        Dim NN As Integer = 0
        Dim NA As Integer = 0
        ' After sorting, the valid points (above -990) form a prefix and NA counts them. If gH2(1)
        ' is invalid, NA ends as 1, so the segment loop runs no iterations.
        For i = 0 To 9
            If gH2(i) > -990 Then
                NA = NA + 1
            Else
                If i = 1 Then NA = 1
            End If
        Next i

        NN = 0
        ' A1 and A2 stay -1 until a segment reaches Katsuou or KatanH; A2, the pressure at the
        ' lower limit, feeds the design-load step at the end.
        A1 = -1
        A2 = -1
        ' The lower limit is gKKatan plus half of gAtu.Tei, the same level the residual water
        ' block measures U(27) to.
        KatanH = gKKatan + gAtu.Tei * 0.5

        Dim Katsuou As Double
        If 幅Sw = 1 Then
            Katsuou = gWL.InsideWL : U(9) = gYukoH.TateA
        Else
            Katsuou = gKJotan : U(9) = gYukoH.TateB
        End If

        For i = 0 To NA - 2
            ' Skips segments lying wholly above Katsuou or wholly below KatanH; the next test also
            ' skips segments of zero height, avoiding a division by zero in the interpolation.
            If Not (gH2(i) >= Katsuou And gH2(i + 1) >= Katsuou Or gH2(i) <= KatanH And gH2(i + 1) <= KatanH) Then
                If Math.Abs(gH2(i) - gH2(i + 1)) >= 0.00001 Then
                    ' Linear interpolation of the upper end to Katsuou. Example: points (5.0, 10)
                    ' and (3.0, 30) with Katsuou 4.0 give 30 + (10-30)*(4-3)/(5-3) = 20.
                    If gH2(i) > Katsuou And gH2(i + 1) < Katsuou Then
                        A1 = gP2(i + 1) + (gP2(i) - gP2(i + 1)) * (Katsuou - gH2(i + 1)) / _
                            (gH2(i) - gH2(i + 1))
                        A1 = funMarume(A1, dmKMseisu, 0)
                        ' The clipped point is written back into gH2/gP2, so the area below uses
                        ' it and the globals keep the clipped profile after return.
                        gP2(i) = A1 : gH2(i) = Katsuou
                    End If
                    If Math.Abs(gH2(i) - Katsuou) < 0.00001 Then
                        A1 = gP2(i)
                    End If
                    ' Same interpolation for a segment crossing the lower limit, moving its lower
                    ' end up to KatanH.
                    If gH2(i) > KatanH And gH2(i + 1) < KatanH Then
                        A2 = gP2(i + 1) + (gP2(i) - gP2(i + 1)) * (KatanH - gH2(i + 1)) / _
                            (gH2(i) - gH2(i + 1))
                        A2 = funMarume(A2, dmKMseisu, 0)
                        gP2(i + 1) = A2 : gH2(i + 1) = KatanH
                    End If
                    If Math.Abs(gH2(i + 1) - KatanH) < 0.00001 Then A2 = gP2(i + 1)

                    ' Trapezoid area 0.5*(p_i+p_i+1)*(h_i-h_i+1); descending order keeps U(15)
                    ' positive. Example: pressures 20 and 30 over 1.0 give DaI 25.
                    U(14) = funMarume(gP2(i) + gP2(i + 1), dmKMseisu, 0)
                    U(15) = funMarume(gH2(i) - gH2(i + 1), 0.001, 0)
                    DaI = funMarume(0.5 * U(14) * U(15), dmKMseisu, 0)
                    SumDa = funMarume(DaI + SumDa, dmKMseisu, 0)
                    NN = NN + 1
                    If Syu > 0 Then
                        ' The template follows the segment's shape: equal ends print as a
                        ' rectangle (H_Da1), a near-zero end as a triangle (H_Da2), others as a
                        ' trapezoid (H_Da3); NN numbers only the segments that contributed.
                        If Math.Abs(gP2(i) - gP2(i + 1)) < 0.00001 Then
                            PrintLine(PdtFNo, "$0  H_Da1.pfm")
                            PrintLine(PdtFNo, "00   Da" & Format(NN, "0"))
                            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, gP2(i)))
                            PrintLine(PdtFNo, "02  " & Format_DP(8, 3, U(15)))
                            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, DaI))  ' = 0.5 * U(14) * U(15)
                        ElseIf gP2(i) < 0.00001 Or gP2(i + 1) < 0.00001 Then
                            PrintLine(PdtFNo, "$0  H_Da2.pfm")
                            PrintLine(PdtFNo, "00   Da" & Format(NN, "0"))
                            PrintLine(PdtFNo, "01  " & Format_DP(8, 3, U(14)))
                            PrintLine(PdtFNo, "02  " & Format_DP(8, 3, U(15)))
                            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, DaI))
                        Else
                            PrintLine(PdtFNo, "$0  H_Da3.pfm")
                            PrintLine(PdtFNo, "00   Da" & Format(NN, "0"))
                            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, gP2(i)))
                            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, gP2(i + 1)))
                            PrintLine(PdtFNo, "03  " & Format_DP(8, 3, U(15)))
                            PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, DaI))
                        End If
                    End If
                End If
            End If
        Next i
        ' The SumDa total is written whatever Syu is, unlike the blocks gated on Syu > 0.
        PrintLine(PdtFNo, "$0  H_Da0.pfm")
        PrintLine(PdtFNo, "00  Da")
        PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, SumDa))

        '残留水圧
        U(23) = funMarume(gWL.RWL(1) - gWL.LWL, 0.001, 0)
        ' U(23), set just above, is the head RWL(1)-LWL; U(27) runs from LWL down to the KatanH
        ' level, and U(33) uses the same triangle-plus-rectangle form as the internal water. The
        ' Zan* values keep the raw figures before the clamp.
        U(27) = funMarume(gWL.LWL - (gKKatan + 0.5 * gAtu.Tei), 0.001, 0)
        U(24) = funMarume(U(23) * TTJ(5), dmKMseisu, 0)
        U(33) = funMarume(0.5 * U(24) * U(23) + U(24) * U(27), dmKMseisu, 0)
        ZanH = U(23) : ZanP = U(24) : ZanF = U(33)
        If U(24) < 0 Then
            U(24) = 0
            U(33) = 0
        End If

        If Syu > 0 Then
            PrintLine(PdtFNo, "$0  S01.pfm")
            PrintLine(PdtFNo, "00  残留水圧")
            PrintLine(PdtFNo, "$0  S1.pfm")
            PrintLine(PdtFNo, "70  Sr")
            PrintLine(PdtFNo, "40  " & Format_DP2(8, KetaKSw, ZanP))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, ZanP))
            PrintLine(PdtFNo, "13  " & Format_DP2(8, 3, ZanH))
            PrintLine(PdtFNo, "14  " & Format_DP(8, 3, U(27)))
            PrintLine(PdtFNo, "60  " & Format_DP2(8, 3, Math.Abs(ZanH)))
            PrintLine(PdtFNo, "41  " & Format_DP(8, KetaKSw, ZanF))
            PrintLine(PdtFNo, "08  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(PdtFNo, "20  " & Format_DP2(8, 3, U(23)))
            If ZanP < 0 Then
                PrintLine(PdtFNo, "$0  S3.pfm")
                PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, U(24)))
                PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, U(33)))
            End If
        End If

        ' U(50)/U(51) are the factored inside loads for cases 1 and 2, U(52)/U(53) the outside
        ' loads, and U(40)/U(41) the nets. Example with all factors 1: U(12)=42, U(13)=10,
        ' SumDa=30, U(33)=5 give U(40)=52-35=17.
        U(50) = funMarume(Keisu(0) * U(12) + Keisu(1) * U(13), dmKMseisu, 0)
        U(51) = funMarume(Keisu(2) * U(12) + Keisu(3) * U(13), dmKMseisu, 0)
        U(52) = funMarume(Keisu(4) * SumDa + Keisu(5) * U(33), dmKMseisu, 0)
        U(53) = funMarume(Keisu(6) * SumDa + Keisu(7) * U(33), dmKMseisu, 0)
        U(40) = U(50) - U(52)
        U(41) = U(51) - U(53)

        Dim MAXi
        ' Two passes run only for 設計Sw=1 and Syu=1, headed safety (section failure) and
        ' serviceability; every other case runs once.
        If 設計Sw = 1 And Syu = 1 Then
            MAXi = 2
        Else
            MAXi = 1
        End If

        Dim j
        For j = 1 To MAXi
            If j = 1 And Syu = 1 And 設計Sw = 1 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00     安全性(断面破壊)")
            ElseIf j = 2 And Syu = 1 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00     使用性")
            End If

            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$0  H_Da4.pfm")
            Else
                PrintLine(PdtFNo, "$0  H_Da5.pfm")
            End If
            ' For j=1 the lines read Keisu 0,1,4,5 and U(50), U(52), U(40); for j=2 they read
            ' Keisu 2,3,6,7 and U(51), U(53), U(41).
            PrintLine(PdtFNo, "10  " & Format(Keisu(2 * (j - 1)), "0.0"))
            PrintLine(PdtFNo, "11  " & Format(Keisu(2 * (j - 1) + 1), "0.0"))
            PrintLine(PdtFNo, "12  " & Format(Keisu(2 * (j - 1) + 4), "0.0"))
            PrintLine(PdtFNo, "13  " & Format(Keisu(2 * (j - 1) + 5), "0.0"))
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, U(49 + j)))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, U(51 + j)))
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, U(39 + j)))

            Dim Mark As Integer
            ' Mark 1 means the net load acts from inside (zero counts as inside), 2 from outside;
            ' it drives the 幅Sw=3 width choice and the 壁換算Sw=3 test.
            If U(39 + j) >= 0 Then
                Mark = 1
                PrintLine(PdtFNo, "03  内側からの荷重")
            Else
                Mark = 2
                PrintLine(PdtFNo, "03  外側からの荷重")
            End If
            Dim ba = gYukoH.TateA
            Dim bb = gYukoH.TateB
            ' With 幅Sw outside 1 to 3, U(9) keeps the value set before the loop.
            If 幅Sw = 1 Then
                U(9) = ba
            ElseIf 幅Sw = 2 Then
                U(9) = bb
            ElseIf 幅Sw = 3 Then
                If U(39 + j) >= 0 Then
                    U(9) = ba
                Else
                    U(9) = bb
                End If
            End If

            PrintLine(PdtFNo, "$0  L5.pfm")
            PrintLine(PdtFNo, "01         設計荷重")
            PrintLine(PdtFNo, "02          合計荷重と荷重面積が等しくなるような等分布荷重及び三角形分布荷重に")
            PrintLine(PdtFNo, "03          換算して設計荷重とする")

            Dim W0(2)
            ' The Dim initializers run on every pass, so W0 and MinusFlg start fresh for each j.
            Dim MinusFlg As Integer = 0
            ' Uniform conversion: both ends equal net/U(9). Results go to U(70)/U(71) for j=1 and
            ' U(72)/U(73) for j=2.
            If 壁換算Sw = 1 Or (壁換算Sw = 3 And Mark = 1) Then
                U(68 + j * 2) = funMarume(U(39 + j) / U(9), dmKMseisu, 0)
                U(69 + j * 2) = U(68 + j * 2)
                W0(j) = U(69 + j * 2)
            Else
                ' Otherwise one end is taken from the factored end values of the earlier steps:
                ' slab U(2) plus water U(4), less earth A2 plus residual U(24).
                W0(j) = funMarume(U(2) * Keisu(2 * (j - 1)) + U(4) * Keisu(2 * (j - 1) + 1) - _
                    (A2 * Keisu(2 * (j - 1) + 4) + U(24) * Keisu(2 * (j - 1) + 5)), dmKMseisu, 0)

                U(69 + j * 2) = W0(j)
                ' If that end has the opposite sign to the net load, it is set to zero and
                ' MinusFlg adds the H_Da- note.
                If U(39 + j) * U(69 + j * 2) < -0.00001 Then
                    U(69 + j * 2) = 0
                    MinusFlg = 1
                End If
                ' The other end makes the trapezoid's area over U(9) equal the net load. Example:
                ' net 30, U(9)=3, end 12 gives 2*30/3-12 = 8, and 0.5*(12+8)*3 = 30.
                U(68 + j * 2) = funMarume(2 * U(39 + j) / U(9) - U(69 + j * 2), dmKMseisu, 0)
                If 設計Sw = 0 Then
                    PrintLine(PdtFNo, "$0  H_Da6.pfm")
                Else
                    PrintLine(PdtFNo, "$0  H_Da7.pfm")
                End If
                PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, U(2)))
                PrintLine(PdtFNo, "01  " & Format(Keisu(2 * (j - 1)), "0.0"))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, U(4)))
                PrintLine(PdtFNo, "03  " & Format(Keisu(2 * (j - 1) + 1), "0.0"))
                PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, A2))
                PrintLine(PdtFNo, "05  " & Format(Keisu(2 * (j - 1) + 4), "0.0"))
                PrintLine(PdtFNo, "06  " & Format_DP(8, KetaKSw, U(24)))
                PrintLine(PdtFNo, "07  " & Format(Keisu(2 * (j - 1) + 5), "0.0"))
                PrintLine(PdtFNo, "20  " & Format_DP(8, KetaKSw, W0(j)))
            End If
            If MinusFlg = 1 Then PrintLine(PdtFNo, "$0  H_Da-.pfm")

            If 壁換算Sw = 1 Or (壁換算Sw = 3 And Mark = 1) Then
                PrintLine(PdtFNo, "$0  側設等.pfm")
            Else
                PrintLine(PdtFNo, "$0  H_Da8.pfm")
            End If
            PrintLine(PdtFNo, "20  " & Format_DP2(10, KetaKSw, U(69 + j * 2)))
            PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(68 + j * 2)))
            PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, U(39 + j)))
            PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
            ' If the two ends still differ in sign, the note is printed and the U(68+2j) end is
            ' zeroed after its value was written.
            If U(69 + j * 2) * U(68 + j * 2) < -0.00001 Then
                PrintLine(PdtFNo, "$0  H_Da-.pfm")
                U(68 + j * 2) = 0
            End If
            ' For 設計Sw=0 with Syu=2, both ends are divided by 1.5; the lines before and after the
            ' division show both sets of values.
            If 設計Sw = 0 And Syu = 2 Then
                PrintLine(PdtFNo, "$0  H_DaJi.pfm")
                PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, U(69 + j * 2)))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, U(68 + j * 2)))
                U(69 + j * 2) = funMarume(U(69 + j * 2) / 1.5, dmKMseisu, 0)
                U(68 + j * 2) = funMarume(U(68 + j * 2) / 1.5, dmKMseisu, 0)
                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, U(69 + j * 2)))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, U(68 + j * 2)))
            End If
        Next j

    End Function
End Module
