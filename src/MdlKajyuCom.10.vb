' Turns one load state of a member, given as values at an inner end, an outer end and an
' intermediate point, into values carried at the two ends. The three values are sorted by their
' signs. Where possible the total area is kept and redistributed as a straight line between the
' ends, either directly or through SanKen_Henkan when 底換算Sw is non-zero. Where the middle value
' sticks out, the rule selected by FSw is applied instead, and any part of opposite sign is split
' off into dP1/dP2. The results are written back into AFT.Z(SituNum): the ends go to P, the
' split-off parts go to PE, the middle value and L(2) are cleared, and flags are set. When FNum is
' positive, the working steps are also printed to file PdtFNo.
Partial Module MdlKajyuCom

    ''' <summary>
    ''' Returns 0 when it exits early or when no load is split off. Otherwise it returns dQ2, which
    ''' only the SanKen_Henkan calls in the mixed-sign branches can change from its initial 0. An
    ''' early exit leaves AFT untouched.
    ''' </summary>
    Public Function Tei換算(PdtFNo As Integer, AFT As HensuC.TKIBody, SituNum As Integer, FNum As Integer, KanSw As Integer) As Double

        '------------------------------------------------------------------------
        '　【Tei換算】　底換算処理(壁式を壁芯荷重に変換)
        '------------------------------------------------------------------------
        '    AFT : TKI型(壁式) .. In
        '                  TKI型 ......... Out(AFT.Z(SituNum).P(0〜2),.PE(0〜1),.L(2)を変更)
        ' SituNum : 荷重状態 ..... In
        '   PdtFNo : 出力No..... In
        '   KanSw : 関数内部での表示指示 1:する  0:しない
        '------------------------------------------------------------------------
        'AFT.Z(SituNum).P(0) : 内水側位置 ..... In/Out
        'AFT.Z(SituNum).P(1) : 外水側位置 ..... In/Out
        'AFT.Z(SituNum).P(2) : 外水位 ..... In
        'AFT.Z(SituNum).PE(0):内水側片持ち等分布 ..... Out
        'AFT.Z(SituNum).PE(1):外水側片持ち等分布 ..... Out

        Dim FSw As Integer, SituMax As Integer
        ' WKeta is the rounding setting passed to every funMarume call below.
        Dim WRet As Double, WKeta As Double, W3Keta As String, WFF As String
        Dim Py As Double, Px As Double, Pe As Double
        Dim dL1 As Double, dL2 As Double, dL3 As Double
        Dim S1 As Double, S2 As Double, S3 As Double
        ' TeiSw1 decides at the end whether PE, Flag2 and the return value are written; TeiRet
        ' only selects which form name is printed.
        Dim TeiSw1 As Integer, TeiRet As Integer
        ' dP1 holds the value split off on the outer (Px) side and dP2 the value on the inner (Py)
        ' side; they are stored in PE(1) and PE(0) respectively.
        Dim dP1 As Double, dP2 As Double
        ' dQ1 and dQ2 are passed to SanKen_Henkan. dQ1 is only printed, while dQ2 may become the
        ' return value.
        Dim dQ1 As Double, dQ2 As Double
        ' S5 is the end value that is kept as it is, and Pu is the recomputed value for the
        ' opposite end.
        Dim S5 As Double, Pu As Double

        ' Set_KMKeta fills WKeta before any area is rounded.
        Call MdlCalTool.Set_KMKeta(WKeta, WRet, W3Keta, WFF) '4.0SP-7

        ' States 0 and SituMax+1 are end states, controlled by gAtu.Futype(KanSw, 0) and
        ' gAtu.Futype(KanSw, 1); all other states are interior.
        SituMax = MdlEtc.Get_NMax(KanSw)
        ' An end state whose Futype flag is 0 is skipped entirely, so nothing is read or written.
        If SituNum = 0 And gAtu.Futype(KanSw, 0) = 0 Then Exit Function
        If SituNum = SituMax + 1 And gAtu.Futype(KanSw, 1) = 0 Then Exit Function
        ' FSw picks the rule for a protruding middle value: end states with flag 1 use 凸FSw, and
        ' interior states use 凸TSw. An end flag other than 0 or 1 leaves FSw at 0, and then none
        ' of the FSw-specific branches match.
        If SituNum = 0 And gAtu.Futype(KanSw, 0) = 1 Then
            FSw = 凸FSw
        ElseIf SituNum = SituMax + 1 And gAtu.Futype(KanSw, 1) = 1 Then
            FSw = 凸FSw
        ElseIf SituNum <> 0 And SituNum <> SituMax + 1 Then
            FSw = 凸TSw
        End If

        ' Py is P(0), Px is P(1) and Pe is P(2). They are treated as load intensities and
        ' integrated over the spans below.
        Py = AFT.Z(SituNum).P(0)
        Px = AFT.Z(SituNum).P(1)
        Pe = AFT.Z(SituNum).P(2)
        ' dL1 runs from the intermediate point L(2) to the outer end L(1), dL2 from the inner end
        ' L(0) to L(2), and dL3 is the full length, so dL3 = dL1 + dL2. Example: L(0)=0, L(2)=2,
        ' L(1)=5 gives dL1=3, dL2=2, dL3=5.
        dL1 = AFT.Z(SituNum).L(1) - AFT.Z(SituNum).L(2)
        dL2 = AFT.Z(SituNum).L(2) - AFT.Z(SituNum).L(0)
        dL3 = AFT.Z(SituNum).L(1) - AFT.Z(SituNum).L(0)
        ' Only branches that also assign dP1/dP2 set TeiSw1 to 1.
        TeiSw1 = 0
        dQ2 = 0.0#
        ' First case: all three values share a sign, with zero counting as either sign.
        If (Px >= 0.0# And Py >= 0.0# And Pe >= 0.0#) _
            Or (Px <= 0.0# And Py <= 0.0# And Pe <= 0.0#) Then

            ' Redistribute by area when at least one end is as large as the middle in magnitude.
            ' FSw 4 forces redistribution even when the middle protrudes.
            If System.Math.Abs(Px) >= System.Math.Abs(Pe) _
                Or System.Math.Abs(Py) >= System.Math.Abs(Pe) _
                Or FSw = 4 Then

                ' S1 and S2 are the trapezoid areas of the outer and inner spans, each rounded to
                ' WKeta, and S3 is the total to be preserved. With Px=10, Pe=6, Py=4, dL1=3, dL2=2
                ' this gives S1=24, S2=10, S3=34.
                S1 = Marume.funMarume((Px + Pe) * dL1 / 2.0#, WKeta, 0)
                S2 = Marume.funMarume((Pe + Py) * dL2 / 2.0#, WKeta, 0)
                S3 = S1 + S2
                ' When 底換算Sw is 0, the larger end is kept and the other end is solved for;
                ' otherwise SanKen_Henkan handles the conversion.
                If 底換算Sw = 0 Then
                    ' S5 is the end with the larger magnitude. On a tie the inner value Py is kept
                    ' and Px is recomputed.
                    If System.Math.Abs(Px) > System.Math.Abs(Py) Then
                        S5 = Px
                    Else
                        S5 = Py
                    End If
                    ' Pu makes the straight line from S5 to Pu over dL3 enclose S3, since (S5 +
                    ' Pu) * dL3 / 2 = S3. In the example, Pu = 2*34/5 - 10 = 3.6, and (10 + 3.6) *
                    ' 5 / 2 = 34.
                    Pu = Marume.funMarume(2.0# * S3 / dL3 - S5, WKeta, 0)

                    ' The smaller end is overwritten, so the two-piece profile becomes one
                    ' trapezoid with the same total; in the example Py becomes 3.6.
                    If System.Math.Abs(Px) > System.Math.Abs(Py) Then
                        Py = Pu
                    Else
                        Px = Pu
                    End If

                    ' Each printout is a "$0" record naming a form, followed by records keyed by
                    ' two-digit field numbers with values formatted by Format_DP.
                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  完底変1.pfm")

                        ' AFT.Z(SituNum).P still holds the original inputs here because the
                        ' write-back happens only at the end. A sign is printed as its own field
                        ' and the magnitude is printed separately.
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, AFT.Z(SituNum).P(0)))
                        If AFT.Z(SituNum).P(2) >= 0.0# Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If
                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, System.Math.Abs(AFT.Z(SituNum).P(2))))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, dL2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, S2))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, AFT.Z(SituNum).P(2)))
                        If AFT.Z(SituNum).P(1) >= 0.0# Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, System.Math.Abs(AFT.Z(SituNum).P(1))))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, dL1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, S1))

                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "11  " & Format_DP(8, KetaKSw, S5))
                        ' Negative totals are wrapped in parentheses in fields 12 and 14.
                        If S3 >= 0.0# Then
                            PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, S3))
                        Else
                            PrintLine(PdtFNo, "12  (" & Format_DP(8, KetaKSw, S3) & ")")
                        End If
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, dL3))
                        If S5 >= 0.0# Then
                            PrintLine(PdtFNo, "14  " & Format_DP(8, KetaKSw, S5))
                        Else
                            PrintLine(PdtFNo, "14  (" & Format_DP(8, KetaKSw, S5) & ")")
                        End If
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Pu))

                    End If

                Else
                    ' Mode 0 tells SanKen_Henkan this is the same-sign case. A TeiRet of 0 selects
                    ' form 3-A and any other value selects 3-B.
                    TeiRet = SanKen_Henkan(Px, Py, Pe, dL1, dL2, dL3, S1, S2, S3, dQ1, dQ2, Pu, 0)

                    If FNum > 0 Then
                        If TeiRet = 0 Then
                            PrintLine(PdtFNo, "$0  完底変3-A.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  完底変3-B.pfm")
                        End If
                        PrintLine(PdtFNo, "70  " & Format_DP(8, 3, dQ1))
                        PrintLine(PdtFNo, "71  " & Format_DP(8, 3, dL3))

                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, Py))
                        If Pe >= 0.0# Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If
                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, System.Math.Abs(Pe)))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, dL2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, S2))
                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, Pe))
                        If Px >= 0.0# Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, System.Math.Abs(Px)))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, dL1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, S1))

                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, dL3))
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Pu))

                    End If

                    ' Both ends take Pu, giving a uniform load. TeiSw1 stays 0 on this path, so PE
                    ' is left alone and the function returns 0.
                    Py = Pu
                    Px = Pu
                    dP1 = 0.0#
                    dP2 = 0.0#
                    dQ2 = 0.0#
                End If
            Else
                ' This point is reached only when Pe exceeds both ends in magnitude and FSw is not
                ' 4, so this test always holds. TeiSw1 stays 0 in every rule below.
                If System.Math.Abs(Py) < System.Math.Abs(Pe) _
                    Or System.Math.Abs(Px) < System.Math.Abs(Pe) Then
                    ' FSw 1 spreads the protruding middle value over both ends as a uniform load.
                    If FSw = 1 Then
                        Py = Pe
                        Px = Pe

                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分の等分布荷重とする")
                        End If
                    ElseIf FSw = 2 Then
                        ' FSw 2 moves the middle value to the nearer end. A shorter outer span dL1
                        ' sets Px, a shorter inner span dL2 sets Py, and equal spans set both.
                        If dL1 < dL2 Then
                            Px = Pe

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る")
                            End If
                        ElseIf dL1 > dL2 Then
                            Py = Pe

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る")
                            End If
                        Else
                            Py = Pe
                            Px = Pe

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする")
                            End If
                        End If
                    ElseIf FSw = 3 Then
                        ' FSw 3 keeps both ends as they are and drops the protrusion; only the
                        ' note is printed.
                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を無視する")
                        End If
                    End If
                End If
            End If

        ElseIf (Px >= 0.0# And Py < 0.0# And Pe >= 0.0#) _
            Or (Px <= 0.0# And Py > 0.0# And Pe <= 0.0#) Then
            ' Second case: the outer end and the middle share a sign while Py has the opposite
            ' sign. Area redistribution applies when |Px| >= |Pe|, or when FSw is 4.
            If System.Math.Abs(Px) >= System.Math.Abs(Pe) _
                Or FSw = 4 Then

                ' Only the part with Px's sign is integrated. S1 is the trapezoid over dL1.
                S1 = Marume.funMarume((Px + Pe) * dL1 / 2.0#, WKeta, 0)
                ' S2 treats the inner span as a triangle from Pe down to zero, leaving Py out of
                ' the total. Example: Px=8, Pe=4, Py=-3, dL1=3, dL2=2 gives S1=18, S2=4, S3=22.
                S2 = Marume.funMarume(Pe * dL2 / 2.0#, WKeta, 0)
                S3 = S1 + S2
                If 底換算Sw = 0 Then
                    ' Px is kept. With dL3=5 the example gives Pu = 2*22/5 - 8 = 0.8.
                    S5 = Px
                    Pu = Marume.funMarume(2.0# * S3 / dL3 - S5, WKeta, 0)
                    TeiSw1 = 1
                    ' For a positive Px the inner end becomes Pu and the original Py moves to dP2;
                    ' in the example Py becomes 0.8 and dP2 becomes -3. Otherwise Px is cleared,
                    ' its value goes to dP1, and Pu goes to dP2.
                    If Px > 0.0# Then
                        dP2 = Py
                        Py = Pu
                        dP1 = 0.0#
                    Else
                        dP1 = Px
                        Px = 0.0#
                        dP2 = Pu
                    End If

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  完底変2.pfm")

                        ' Field 00 prints 0 because the triangle assumes zero at the inner end.
                        ' Field 16 later prints the original P(0) that was split off.
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, 0.0#))
                        If AFT.Z(SituNum).P(2) >= 0.0# Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If
                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, System.Math.Abs(AFT.Z(SituNum).P(2))))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, dL2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, S2))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, AFT.Z(SituNum).P(2)))
                        If AFT.Z(SituNum).P(1) >= 0.0# Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, System.Math.Abs(AFT.Z(SituNum).P(1))))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, dL1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, S1))

                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "11  " & Format_DP(8, KetaKSw, S5))
                        If S3 >= 0.0# Then
                            PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, S3))
                        Else
                            PrintLine(PdtFNo, "12  (" & Format_DP(8, KetaKSw, S3) & ")")
                        End If
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, dL3))
                        If S5 >= 0.0# Then
                            PrintLine(PdtFNo, "14  " & Format_DP(8, KetaKSw, S5))
                        Else
                            PrintLine(PdtFNo, "14  (" & Format_DP(8, KetaKSw, S5) & ")")
                        End If
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Pu))
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, AFT.Z(SituNum).P(0)))

                    End If
                Else
                    ' Mode 1 marks this mixed-sign case. A non-zero TeiRet selects form 3-C, and
                    ' form 3-D follows with the inner end value.
                    TeiRet = SanKen_Henkan(Px, Py, Pe, dL1, dL2, dL3, S1, S2, S3, dQ1, dQ2, Pu, 1)

                    If FNum > 0 Then
                        If TeiRet = 0 Then
                            PrintLine(PdtFNo, "$0  完底変3-A.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  完底変3-C.pfm")
                        End If
                        PrintLine(PdtFNo, "70  " & Format_DP(8, 3, dQ1))
                        PrintLine(PdtFNo, "71  " & Format_DP(8, 3, dL3))

                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, Pe))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, dQ2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, S2))
                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, Pe))
                        If Px >= 0.0# Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, System.Math.Abs(Px)))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, dL1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, S1))

                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, dL3))
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Pu))

                        PrintLine(PdtFNo, "$0  完底変3-D.pfm")

                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, Py))
                    End If

                    ' The end assignment follows the 底換算Sw = 0 path, except that a positive Px
                    ' also becomes Pu, and in the other branch dP1 takes Pu instead of the old Px.
                    TeiSw1 = 1
                    If Px > 0.0# Then
                        Px = Pu
                        dP2 = Py
                        Py = Pu
                        dP1 = 0.0#
                    Else
                        dP1 = Pu
                        Px = 0.0#
                        dP2 = Pu
                    End If
                    ' dQ2 is negated here before it is returned, unlike the matching path in the
                    ' third case.
                    dQ2 = -dQ2
                End If
            Else
                ' In this branch the middle protrudes beyond Px while Py is opposite. Rules 1, 2
                ' and 3 each assign dP1/dP2, so TeiSw1 is set first.
                TeiSw1 = 1
                ' FSw 1: a negative Pe goes to both PE sides and Px is cleared. Otherwise both
                ' ends take Pe and the original Py moves to dP2.
                If FSw = 1 Then
                    If Pe < 0.0# Then
                        dP2 = Pe
                        dP1 = Pe
                        Px = 0.0#
                    Else
                        dP2 = Py
                        dP1 = 0.0#
                        Py = Pe
                        Px = Pe
                    End If

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は三角形荷重とする")
                    End If
                ElseIf FSw = 2 Then
                    ' FSw 2 with a negative Pe: Pe goes into the PE slot of the nearer side, or
                    ' both slots when the spans are equal, and one end is cleared.
                    If Pe < 0.0# Then
                        If dL1 < dL2 Then
                            dP1 = Pe
                            dP2 = 0.0#
                            Px = 0.0#
                            Py = Py

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        ElseIf dL1 > dL2 Then
                            dP1 = 0.0#
                            dP2 = Pe
                            Px = Px
                            Py = 0.0#

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        Else
                            dP1 = Pe
                            dP2 = Pe
                            Px = Px
                            Py = 0.0#

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                            End If
                        End If
                    Else

                        ' With a non-negative Pe, the nearer end takes Pe and the other end is
                        ' cleared. Equal spans give Pe at both ends.
                        If dL1 < dL2 Then
                            Px = Pe
                            dP2 = Py
                            Py = 0.0#
                            dP1 = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        ElseIf dL1 > dL2 Then
                            Px = 0.0#
                            Py = Pe
                            dP1 = Px
                            dP2 = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        Else
                            Px = Pe
                            Py = Pe
                            dP1 = Px
                            dP2 = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                            End If
                        End If
                    End If
                ElseIf FSw = 3 Then
                    ' FSw 3 ignores the middle. It moves Py to dP2 when Py is negative, otherwise
                    ' moves Px to dP1, and clears that end.
                    If Py < 0.0# Then
                        dP2 = Py
                        dP1 = 0.0#
                        Py = 0.0#
                    Else
                        dP2 = 0.0#
                        dP1 = Px
                        Px = 0.0#
                    End If
                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する、両側で向きが逆の三角形荷重とする")
                    End If
                End If

            End If

        ElseIf (Px >= 0.0# And Py < 0.0# And Pe < 0.0#) _
            Or (Px <= 0.0# And Py > 0.0# And Pe > 0.0#) Then
            ' Third case, the mirror of the second: the inner end and the middle share a sign
            ' while Px is strictly opposite. Redistribution applies when |Py| >= |Pe|, or when FSw
            ' is 4.
            If System.Math.Abs(Py) >= System.Math.Abs(Pe) _
                Or FSw = 4 Then

                ' The outer span becomes a triangle from Pe to zero and the inner span a
                ' trapezoid, so only the part with Py's sign counts toward S3.
                S1 = Marume.funMarume(Pe * dL1 / 2.0#, WKeta, 0)
                S2 = Marume.funMarume((Pe + Py) * dL2 / 2.0#, WKeta, 0)
                S3 = S1 + S2
                If 底換算Sw = 0 Then
                    ' Py is kept. For a positive Py the outer end gets Pu and the original Px
                    ' moves to dP1. Otherwise Py is cleared, its value goes to dP2, and Pu goes to
                    ' dP1.
                    S5 = Py
                    Pu = Marume.funMarume(2.0# * S3 / dL3 - S5, WKeta, 0)
                    TeiSw1 = 1
                    If Py > 0.0# Then
                        dP1 = Px
                        Px = Pu
                        dP2 = 0.0#
                    Else
                        dP2 = Py
                        Py = 0.0#
                        dP1 = Pu
                    End If

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  完底変2.pfm")

                        ' Field 07 prints 0 for the outer end assumed by the triangle. Field 16
                        ' prints the original P(1) that was split off.
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, AFT.Z(SituNum).P(0)))
                        If AFT.Z(SituNum).P(2) >= 0.0# Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If
                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, System.Math.Abs(AFT.Z(SituNum).P(2))))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, dL2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, S2))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, AFT.Z(SituNum).P(2)))
                        PrintLine(PdtFNo, "06   + ")
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, 0.0#))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, dL1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, S1))

                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "11  " & Format_DP(8, KetaKSw, S5))
                        If S3 >= 0.0# Then
                            PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, S3))
                        Else
                            PrintLine(PdtFNo, "12  (" & Format_DP(8, KetaKSw, S3) & ")")
                        End If
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, dL3))
                        If S5 >= 0.0# Then
                            PrintLine(PdtFNo, "14  " & Format_DP(8, KetaKSw, S5))
                        Else
                            PrintLine(PdtFNo, "14  (" & Format_DP(8, KetaKSw, S5) & ")")
                        End If
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Pu))
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, AFT.Z(SituNum).P(1)))

                    End If

                Else
                    ' Mode 2 marks this case. The dQ2 left by the call is returned without the
                    ' negation used in the second case.
                    TeiRet = SanKen_Henkan(Px, Py, Pe, dL1, dL2, dL3, S1, S2, S3, dQ1, dQ2, Pu, 2)

                    If FNum > 0 Then
                        If TeiRet = 0 Then
                            PrintLine(PdtFNo, "$0  完底変3-A.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  完底変3-C.pfm")
                        End If

                        PrintLine(PdtFNo, "70  " & Format_DP(8, 3, dQ1))
                        PrintLine(PdtFNo, "71  " & Format_DP(8, 3, dL3))
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, Pe))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, dQ2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, S1))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, Pe))
                        If Py >= 0.0# Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, System.Math.Abs(Py)))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, dL2))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, S2))

                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S3))

                        PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, S3))
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, dL3))
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Pu))
                        PrintLine(PdtFNo, "$0  完底変3-D.pfm")
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, Px))

                    End If

                    ' The end assignment is the same as in the second case, with the roles of Px
                    ' and Py swapped.
                    TeiSw1 = 1
                    If Py > 0.0# Then
                        Py = Pu
                        dP1 = Px
                        Px = Pu
                        dP2 = 0.0#
                    Else
                        dP2 = Pu
                        Py = 0.0#
                        dP1 = Pu
                    End If

                End If
            Else
                ' In this branch the middle protrudes beyond Py while Px is opposite. As in the
                ' second case, each of rules 1 to 3 assigns dP1/dP2.
                TeiSw1 = 1
                ' FSw 1: a negative Pe goes to both PE sides and Py is cleared. Otherwise both
                ' ends take Pe and the original Px moves to dP1.
                If FSw = 1 Then
                    If Pe < 0.0# Then
                        dP2 = Pe
                        dP1 = Pe
                        Py = 0.0#
                    Else
                        dP2 = 0.0#
                        dP1 = Px
                        Py = Pe
                        Px = Pe
                    End If

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は三角形荷重とする")
                    End If
                ElseIf FSw = 2 Then
                    ' A negative Pe under FSw 2 is placed exactly as in the second case.
                    If Pe < 0.0# Then
                        If dL1 < dL2 Then
                            dP1 = Pe
                            dP2 = 0.0#
                            Px = 0.0#
                            Py = Py

                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        ElseIf dL1 > dL2 Then
                            dP1 = 0.0#
                            dP2 = Pe
                            Px = Px
                            Py = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        Else
                            dP1 = Pe
                            dP2 = Pe
                            Px = Px
                            Py = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                            End If
                        End If
                    Else

                        If dL1 < dL2 Then
                            dP1 = Px
                            Px = Pe
                            Py = 0.0#
                            dP2 = Py
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        ElseIf dL1 > dL2 Then
                            Px = 0.0#
                            Py = Pe
                            dP1 = Px
                            dP2 = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        Else
                            Px = Pe
                            Py = Pe
                            dP1 = Px
                            dP2 = 0.0#
                            If FNum > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                            End If
                        End If
                    End If
                ElseIf FSw = 3 Then
                    ' FSw 3 uses the same end-clearing rule as in the second case.
                    If Py < 0.0# Then
                        dP2 = Py
                        dP1 = 0.0#
                        Py = 0.0#
                    Else
                        dP2 = 0.0#
                        dP1 = Px
                        Px = 0.0#
                    End If
                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する、両側で向きが逆の三角形荷重とする")
                    End If
                End If

            End If

        ElseIf (Px <= 0.0# And Py <= 0.0# And Pe >= 0.0#) _
            Or (Px >= 0.0# And Py >= 0.0# And Pe <= 0.0#) Then

            ' Fourth case: both ends share a sign and the middle is opposite. Pe is never zero
            ' here, because a zero middle falls into the first case, so the split depends only on
            ' Pe's sign.
            If Pe > 0.0# Then
                ' Positive Pe with FSw 1 or 4: both original ends move to dP1/dP2 and both ends
                ' take Pe.
                If FSw = 1 Or FSw = 4 Then
                    TeiSw1 = 1
                    dP1 = Px
                    dP2 = Py
                    Px = Pe
                    Py = Pe


                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                    End If
                ElseIf FSw = 2 Then
                    ' FSw 2 still moves the originals to PE, but only the nearer end takes Pe and
                    ' the other is cleared. Equal spans give Pe at both ends.
                    If dL1 < dL2 Then
                        TeiSw1 = 1
                        dP1 = Px
                        dP2 = Py
                        Px = Pe
                        Py = 0.0#

                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    ElseIf dL1 > dL2 Then
                        TeiSw1 = 1
                        dP1 = Px
                        dP2 = Py
                        Py = Pe
                        Px = 0.0#

                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If

                    Else

                        TeiSw1 = 1
                        dP1 = Px
                        dP2 = Py
                        Px = Pe
                        Py = Pe

                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                        End If

                    End If
                ElseIf FSw = 3 Then
                    ' FSw 3 changes nothing and leaves TeiSw1 at 0, so the middle value is simply
                    ' dropped at the write-back.
                    TeiSw1 = 0

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する")
                    End If
                End If
            Else
                ' Here Pe is negative. The ends stay as they are and the middle value goes into
                ' PE, on both sides for FSw 1 or 4.
                If FSw = 1 Or FSw = 4 Then
                    TeiSw1 = 1
                    dP1 = Pe
                    dP2 = Pe

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                    End If
                ElseIf FSw = 2 Then
                    ' FSw 2 puts Pe only into the PE slot of the nearer side, or both slots when
                    ' the spans are equal.
                    If dL1 < dL2 Then
                        TeiSw1 = 1
                        dP1 = Pe
                        dP2 = 0.0#

                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    ElseIf dL1 > dL2 Then
                        TeiSw1 = 1
                        dP2 = Pe
                        dP1 = 0.0#
                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    Else
                        TeiSw1 = 1
                        dP1 = Pe
                        dP2 = Pe
                        If FNum > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                        End If
                    End If
                ElseIf FSw = 3 Then
                    TeiSw1 = 0

                    If FNum > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する")
                    End If
                End If
            End If

        End If

        ' Every path that did not exit early comes here. The ends replace P(0) and P(1), the
        ' middle value is zeroed, and Flag is set to -10000.
        AFT.Z(SituNum).P(0) = Py
        AFT.Z(SituNum).P(1) = Px
        AFT.Z(SituNum).P(2) = 0.0#
        AFT.Flag = -10000
        ' PE and Flag2 are written only when a branch split load off. Otherwise any earlier PE
        ' values for this state stay as they were.
        If TeiSw1 = 1 Then
            AFT.Z(SituNum).PE(0) = dP2
            AFT.Z(SituNum).PE(1) = dP1
            AFT.Flag2 = SituNum

            ' The return value is assigned only here, so every other path returns 0.
            Tei換算 = dQ2

        End If
        ' L(2) is marked -10000 once its middle value has been folded into the end values.
        AFT.Z(SituNum).L(2) = -10000.0


    End Function

End Module
