' Builds the per-segment load distributions for one load case and combines them into design
' values. KTeiK_EX resets every shared global TKIBody to a default body. It then fills separate
' bodies for each load type: superimposed load (20), the U(21) load (21), static uplift (22),
' dynamic uplift (23), reaction (via Get_R), the 07 body (via Get_U) and other external forces.
' Finally it sums them with the factors K into gTKIGou(LSw, j) and copies the result into
' gTKISet(LSw, j). TKITool then records each body's Max and Min. Segment 0 and segment RNumA+1 are
' the two ends; interior segment i reads data index i-1.
Partial Module MdlKajyuCom

    Function KTeiK_EX(LSw As Integer, DLSw As Integer, JKSw As Integer)

        Dim KeitaA As Double, KeitaB As Double
        Dim MojiA As String, MojiB As String
        Call Set_KMKeta(KeitaA, KeitaB, MojiA, MojiB)

        Dim i As Integer, KanSw As Integer
        Dim j As Integer, TuBackSw As Integer
        Dim Ran As Integer, NS As Integer
        Dim ZituPKa1 As Double, ZituPKa2 As Double

        KanSw = 0
        Dim TTKI As TKIBody 'デフォルト状態にする
        ' KanSw is fixed at 0 here, so every Futype, Zensi, Kousi and g底全 lookup in this function
        ' uses row 0.
        TTKI.SetIti(gTKI0, gBKI0, KanSw)

        Dim TTKIArg As TKIBody
        TTKIArg.Clone(TTKI)

        ' Every shared output body is reset to the default before filling, so no value left from
        ' an earlier call with a different LSw or DLSw survives in a segment this call does not
        ' write.
        gTKI07.Clone(TTKI)
        gTKI20.Clone(TTKI)
        gTKI21.Clone(TTKI)
        gTKI22.Clone(TTKI)
        gTKI23.Clone(TTKI)
        gTKIETC.Clone(TTKI)
        gTKIGou(LSw, 1).Clone(TTKI)
        gTKIGou(LSw, 2).Clone(TTKI)
        gTKISet(LSw, 1).Clone(TTKI)
        gTKISet(LSw, 2).Clone(TTKI)
        '20 上載荷重 --------------------------
        Dim Pmat底 As Double = 0
        ' The Pmat底 term is added to U(20) and to U(30) to U(33) only when 摩完底Sw is 0; otherwise
        ' it stays 0 and drops out.
        If 摩完底Sw = 0 Then
            Pmat底 = gAtu.Mat * TTJ(8) '摩擦杭の上に底版が載っている場合
        End If
        U(20) = gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) _
            + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) _
            + gAtu.Tei * TTJ(1) + Pmat底
        ' The summed load is rounded to KeitaA and negated, so superimposed load is stored as a
        ' negative value; for example, a rounded sum of 123.4 gives U(20) = -123.4.
        U(20) = -1 * funMarume(U(20), KeitaA)

        ' U(30) to U(33) are set only when at least one end has Futype 1. That is exactly when the
        ' end branches below read them: U(30) and U(31) for the two values of end 0, and U(32) and
        ' U(33) for end RNumA+1.
        If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
            U(30) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 0) + Pmat底, KeitaA)
            U(31) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 0) + Pmat底, KeitaA)
            U(32) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 1) + Pmat底, KeitaA)
            U(33) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 1) + Pmat底, KeitaA)
        End If

        TTKIArg.Clone(TTKI)

        For i = 0 To RNumA + 1
            ZituPKa1 = 0 : ZituPKa2 = 0
            ' Interior segments subtract two per-segment deductions from the common U(20). For
            ' example, with U(20) = -100, g積K = 8 and Extra自重改 = 2, both P(0) and P(1) become
            ' -110.
            If i > 0 And i < RNumA + 1 Then
                ZituPKa1 = Extra自重改(i - 1, KanSw)
                ZituPKa2 = g積K(DLSw, i - 1, KanSw)
                TTKIArg.Z(i).P(0) = U(20) - ZituPKa2 - ZituPKa1
                TTKIArg.Z(i).P(1) = U(20) - ZituPKa2 - ZituPKa1
            End If
            If i = 0 Then
                ' An end with Futype 1 uses its own end load minus the rounded g積F entry: indices
                ' 0 and 1 belong to end 0, and indices 2 and 3 to the far end. An end without
                ' Futype 1 takes plain U(20).
                If gAtu.Futype(KanSw, 0) = 1 Then '削孔有
                    TTKIArg.Z(i).P(0) = U(30) - funMarume(g積F(DLSw, 0), KeitaA)
                    TTKIArg.Z(i).P(1) = U(31) - funMarume(g積F(DLSw, 1), KeitaA)
                Else
                    ZituPKa1 = 0
                    TTKIArg.Z(i).P(0) = U(20) - ZituPKa1
                    TTKIArg.Z(i).P(1) = U(20) - ZituPKa1
                End If
            End If
            If i = RNumA + 1 Then
                If gAtu.Futype(KanSw, 1) = 1 Then '削孔有
                    TTKIArg.Z(i).P(0) = U(32) - funMarume(g積F(DLSw, 2), KeitaA)
                    TTKIArg.Z(i).P(1) = U(33) - funMarume(g積F(DLSw, 3), KeitaA)
                Else
                    ZituPKa1 = 0
                    TTKIArg.Z(i).P(0) = U(20) - ZituPKa1
                    TTKIArg.Z(i).P(1) = U(20) - ZituPKa1
                End If
            End If
        Next i

        gTKI20.Clone(TTKIArg)

        '21 杭の自重 -------------------------
        U(21) = funMarume((gWL.RWL(DLSw) - gKKatan) * TTJ(5), KeitaA)
        '計算
        TTKIArg.Clone(TTKI)
        For i = 0 To RNumA + 1
            TTKIArg.Z(i).P(0) = U(21)
            TTKIArg.Z(i).P(1) = U(21)
            If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                TTKIArg.Z(i).P(0) = 0
                TTKIArg.Z(i).P(1) = 0
            End If
            If i = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                TTKIArg.Z(i).P(0) = 0
                TTKIArg.Z(i).P(1) = 0
            End If
        Next i
        gTKI21.Clone(TTKIArg)

        '22 引上力（静荷重）

        TTKIArg.Clone(TTKI)
        ' Static uplift loads are the negated JK_Jo_底 values, replaced by JK_Ji_底 when LSw is 1
        ' and Jo引波Sw is 1. The two ends reuse data index 0 and RNumA-1, the same entries as the
        ' first and last interior segments. When JKSw is not 1, every segment is 0.
        For i = 0 To RNumA + 1
            If i = 0 Then '支持力が働く
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -JK_Jo_底(DLSw, 0)
                    TTKIArg.Z(i).P(1) = -JK_Jo_底(DLSw, 0)
                    If LSw = 1 And Jo引波Sw = 1 Then
                        TTKIArg.Z(i).P(0) = -JK_Ji_底(DLSw, 0)
                        TTKIArg.Z(i).P(1) = -JK_Ji_底(DLSw, 0)
                    End If
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            ElseIf i = RNumA + 1 Then
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -JK_Jo_底(DLSw, RNumA - 1)
                    TTKIArg.Z(i).P(1) = -JK_Jo_底(DLSw, RNumA - 1)
                    If LSw = 1 And Jo引波Sw = 1 Then
                        TTKIArg.Z(i).P(0) = -JK_Ji_底(DLSw, RNumA - 1)
                        TTKIArg.Z(i).P(1) = -JK_Ji_底(DLSw, RNumA - 1)
                    End If
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            Else
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -JK_Jo_底(DLSw, i - 1)
                    TTKIArg.Z(i).P(1) = -JK_Jo_底(DLSw, i - 1)
                    If LSw = 1 And Jo引波Sw = 1 Then
                        TTKIArg.Z(i).P(0) = -JK_Ji_底(DLSw, i - 1)
                        TTKIArg.Z(i).P(1) = -JK_Ji_底(DLSw, i - 1)
                    End If
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            End If
            ' This check runs after the branch above, so an end with Futype 1 has its value
            ' overwritten by the g上JoF or g上JiF pair; the same rule applies to the far end below.
            If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                '上向杭力が働く
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -g上JoF(DLSw, 0)
                    TTKIArg.Z(i).P(1) = -g上JoF(DLSw, 1)
                    If LSw = 1 And Jo引波Sw = 1 Then
                        TTKIArg.Z(i).P(0) = -g上JiF(DLSw, 0)
                        TTKIArg.Z(i).P(1) = -g上JiF(DLSw, 1)
                    End If
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            End If
            If i = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                '上向杭力が働く
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -g上JoF(DLSw, 2)
                    TTKIArg.Z(i).P(1) = -g上JoF(DLSw, 3)
                    If LSw = 1 And Jo引波Sw = 1 Then
                        TTKIArg.Z(i).P(0) = -g上JiF(DLSw, 2)
                        TTKIArg.Z(i).P(1) = -g上JiF(DLSw, 3)
                    End If
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            End If
        Next i
        gTKI22.Clone(TTKIArg)


        '23 上揚力（動荷重）
        TTKIArg.Clone(TTKI)
        ' The dynamic case mirrors case 22 but always uses the Ji arrays, with no dependence on
        ' LSw or Jo引波Sw.
        For i = 0 To RNumA + 1
            If i = 0 Then
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -JK_Ji_底(DLSw, 0)
                    TTKIArg.Z(i).P(1) = -JK_Ji_底(DLSw, 0)
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            ElseIf i = RNumA + 1 Then
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -JK_Ji_底(DLSw, RNumA - 1)
                    TTKIArg.Z(i).P(1) = -JK_Ji_底(DLSw, RNumA - 1)
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            Else
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -JK_Ji_底(DLSw, i - 1)
                    TTKIArg.Z(i).P(1) = -JK_Ji_底(DLSw, i - 1)
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            End If
            If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -g上JiF(DLSw, 0)
                    TTKIArg.Z(i).P(1) = -g上JiF(DLSw, 1)
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            End If
            If i = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                If JKSw = 1 Then
                    TTKIArg.Z(i).P(0) = -g上JiF(DLSw, 2)
                    TTKIArg.Z(i).P(1) = -g上JiF(DLSw, 3)
                Else
                    TTKIArg.Z(i).P(0) = 0
                    TTKIArg.Z(i).P(1) = 0
                End If
            End If
        Next i
        gTKI23.Clone(TTKIArg)

        '反力 -------------------------------
        TTKIArg.Clone(TTKI)
        Dim HanNo As Integer
        ' The reaction table index is taken from DLSw and LSw. For example, DLSw = 1 with LSw = 1
        ' gives 6, while DLSw = 1 with LSw = 2 gives 5 + 2 + 1 = 8.
        If LSw = 0 Or LSw = 1 Then
            HanNo = 5 * DLSw + LSw
        ElseIf LSw = 2 Or 3 Then
            HanNo = 5 * DLSw + LSw + 1
        End If
        ' Get_R writes the reaction distribution into TTKIArg in place. It may also set a boundary
        ' segment in Flag and its P(2) and L(2), which the NS = 2 branch of the combination loop
        ' relies on.
        Call Get_R(gHanK(HanNo, JKSw).Max,
                    gHanK(HanNo, JKSw).Min,
                    gHanK(HanNo, JKSw).Haba,
                    gHanK(HanNo, JKSw).Muki, TTKIArg, KanSw)
        gTKIHan.Clone(TTKIArg)
        '----------------------------------------------

        '内空土沈下坑の土被り
        TuBackSw = 0
        ' The 07 body is filled only when 設計Sw is 0 and LSw is 1. In every other case gTKI07 stays
        ' at the default body and KE1 stays 0 in the sums below.
        If 設計Sw = 0 And LSw = 1 Then '第２時と第３で係数を開放する
            TuBackSw = 1
        End If
        gTKI07.Clone(TTKI)
        If TuBackSw = 1 Then
            Dim MWk1 As Double
            MWk1 = YoKei1(DLSw, JKSw, 1)
            Dim MWk2 As Double = 0
            ' The second coefficient is read only when YoDaiSw is 1; otherwise Get_U receives 0
            ' for it.
            If YoDaiSw = 1 Then
                MWk2 = YoKei2(DLSw, JKSw, 1)
            End If
            Call Get_U(MWk1, Zensi(KanSw), Kousi(KanSw), gTKI07, KanSw, MWk2)
        End If
        '--------------------------------------------------------------------------
        TTKIArg.Clone(TTKI) '他外力は直接杭に作用するの
        ' Other external forces are filled only when g他外力Name is non-empty. Ends without Futype 1
        ' keep the default values, and interior segments read the 底 arrays at index i-1.
        If g他外力Name <> "" Then
            For i = 0 To RNumA + 1
                If i = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                    TTKIArg.Z(i).P(0) = g他外力法直フ.P1(0)
                    TTKIArg.Z(i).P(1) = g他外力法直フ.P2(0)
                End If
                If i = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                    TTKIArg.Z(i).P(0) = g他外力法直フ.P1(1)
                    TTKIArg.Z(i).P(1) = g他外力法直フ.P2(1)
                End If
                If i > 0 And i < RNumA + 1 Then
                    TTKIArg.Z(i).P(0) = g他外力法直底.P1(i - 1)
                    TTKIArg.Z(i).P(1) = g他外力法直底.P2(i - 1)
                End If
            Next
        End If
        gTKIETC.Clone(TTKIArg)
        '--------------------------------------------------------------------------------------------------------------
        Dim K(10) As Double, KETC As Double
        KETC = 1
        If 設計Sw = 0 Then
            K(0) = 1 : K(1) = 1 : K(2) = 1 : K(3) = 1 : K(4) = 1
            K(5) = 1 : K(6) = 1 : K(7) = 1 : K(8) = 1 : K(9) = 1 : K(10) = 1
        Else
            If LSw = 0 Or LSw = 1 Then
                K(0) = Ke.J.JiJu(0) : K(1) = Ke.J.JiJu(1)
                K(2) = Ke.J.SeiSui(0) : K(3) = Ke.J.SeiSui(1)
                K(4) = Ke.J.Jyousai(0) : K(5) = Ke.J.Jyousai(1)
                K(6) = Ke.J.Han(0) : K(7) = Ke.J.Han(1)
                KETC = g他外力G1
            Else
                K(0) = Ke.Ji.JiJu
                K(2) = Ke.Ji.SeiSui
                K(4) = Ke.Ji.Jyousai
                K(6) = Ke.Ji.Han
            End If
        End If
        Dim KA As Double, KB As Double
        Dim KC As Double, KD As Double
        Dim KE1 As Double, KF As Double
        ' NS 0 and 1 are the two end values of a segment. NS 2 is the extra value at the reaction
        ' boundary.
        For Ran = 0 To RNumA + 1
            For NS = 0 To 2
                If LSw = 0 Or LSw = 1 Then
                    ' When the reaction body has a boundary position L(2) >= 0 in this segment,
                    ' each other load's value at that point is derived by HireiHaibun from its two
                    ' end values and the positions L(0), L(1) and L(2). This puts all terms at the
                    ' same location as the reaction's P(2). Load 21 is uniform, so its P(0) is
                    ' used directly.
                    If NS = 2 And gTKIHan.Z(Ran).L(NS) >= 0 Then
                        '反分布ならば底面でも杭の上面でも同じ
                        Call HireiHaibun(gTKI20.Z(Ran).P(0), gTKI20.Z(Ran).P(1), KA, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                        Call HireiHaibun(gTKI22.Z(Ran).P(0), gTKI22.Z(Ran).P(1), KB, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                        KC = gTKI21.Z(Ran).P(0)
                        KD = gTKIHan.Z(Ran).P(NS)
                        KE1 = 0
                        If TuBackSw = 1 Then
                            ' The 07 term is left out at an end segment with Futype 1 when YoSw is
                            ' 0. Everywhere else it is added whenever TuBackSw is 1.
                            If Not ((Ran = 0 And gAtu.Futype(KanSw, 0) = 1) And YoSw = 0 _
                               Or (Ran = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1) And YoSw = 0) Then
                                Call HireiHaibun(gTKI07.Z(Ran).P(0), gTKI07.Z(Ran).P(1), KE1, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                            End If
                        End If
                        Call HireiHaibun(gTKIETC.Z(Ran).P(0), gTKIETC.Z(Ran).P(1), KF, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                        ' The boundary position and Flag are copied from the reaction body into
                        ' both combinations, so the later Flag test and Tei換算 work on the segment
                        ' where the reaction boundary lies.
                        gTKIGou(LSw, 1).Z(Ran).L(2) = gTKIHan.Z(Ran).L(2)
                        gTKIGou(LSw, 2).Z(Ran).L(2) = gTKIHan.Z(Ran).L(2)
                        gTKIGou(LSw, 1).Flag = gTKIHan.Flag
                        gTKIGou(LSw, 2).Flag = gTKIHan.Flag
                    Else
                        KA = gTKI20.Z(Ran).P(NS)
                        KB = gTKI22.Z(Ran).P(NS)
                        KC = gTKI21.Z(Ran).P(NS)
                        KD = gTKIHan.Z(Ran).P(NS)
                        KE1 = 0
                        If TuBackSw = 1 Then
                            If Not ((Ran = 0 And gAtu.Futype(KanSw, 0) = 1) And YoSw = 0 _
                               Or (Ran = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1) And YoSw = 0) Then
                                KE1 = gTKI07.Z(Ran).P(NS)
                            End If
                        End If
                        KF = gTKIETC.Z(Ran).P(NS)
                    End If
                    ' Example with 設計Sw 0, where all factors are 1: KA = -50, KC = 30, KB = -10,
                    ' KD = 25, KE1 = 0 and KF = 0 give -5, then rounded to KeitaA. The 07 term is
                    ' always added with factor 1.
                    gTKIGou(LSw, 1).Z(Ran).P(NS) = funMarume((K(0) * KA + K(2) * KC + K(4) * KB + K(6) * KD + 1 * KE1 + KETC * KF), KeitaA)
                    gTKIGou(LSw, 2).Z(Ran).P(NS) = funMarume((K(1) * KA + K(3) * KC + K(5) * KB + K(7) * KD + 1 * KE1 + 1 * KF), KeitaA)
                ElseIf LSw = 2 Or LSw = 3 Then
                    If NS = 2 And gTKIHan.Z(Ran).L(NS) >= 0 Then
                        '反分布ならば底面でも杭の上面でも同じ
                        Call HireiHaibun(gTKI20.Z(Ran).P(0), gTKI20.Z(Ran).P(1), KA, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                        Call HireiHaibun(gTKI23.Z(Ran).P(0), gTKI23.Z(Ran).P(1), KB, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                        KC = gTKI21.Z(Ran).P(0)
                        KD = gTKIHan.Z(Ran).P(NS)
                        Call HireiHaibun(gTKIETC.Z(Ran).P(0), gTKIETC.Z(Ran).P(1), KF, gTKIHan.Z(Ran).L(0), gTKIHan.Z(Ran).L(1), gTKIHan.Z(Ran).L(2))
                        gTKIGou(LSw, 1).Z(Ran).L(2) = gTKIHan.Z(Ran).L(2)
                        gTKIGou(LSw, 1).Flag = gTKIHan.Flag
                    Else
                        KA = gTKI20.Z(Ran).P(NS)
                        KB = gTKI23.Z(Ran).P(NS)
                        KC = gTKI21.Z(Ran).P(NS)
                        KD = gTKIHan.Z(Ran).P(NS)
                        KF = gTKIETC.Z(Ran).P(NS)
                    End If
                    gTKIGou(LSw, 1).Z(Ran).P(NS) = funMarume((K(0) * KA + K(2) * KC + K(4) * KB + K(6) * KD + 1 * KF), KeitaA)
                End If
            Next NS
        Next Ran '上下流巣を足す
        '-------------------------------------------------------------------------------------------------------------
        '全応力度を求める
        Dim TSw2 As Integer
        ' TSw2 is the number of combinations carried into gTKISet. It is 2 only when 設計Sw is
        ' nonzero and LSw is 0 or 1. Otherwise only j = 1 is processed, and gTKISet(LSw, 2) keeps
        ' the default body set at the start.
        If 設計Sw = 0 Then
            TSw2 = 1
        ElseIf LSw <= 1 Then
            TSw2 = 2
        Else
            TSw2 = 1
        End If


        For j = 1 To TSw2
            TTKIArg.Clone(TTKI)
            TTKIArg.Clone(gTKIGou(LSw, j))
            ' A Flag of -1 or less means no boundary segment was set. When Flag is set, that
            ' segment's HH4 in gTKIGou is filled from Tei換算.
            If TTKIArg.Flag > -1 Then
                gTKIGou(LSw, j).Z(gTKIGou(LSw, j).Flag).HH4 _
                    = Tei換算(TTKIArg, TTKIArg.Flag, -1, KanSw)
            End If
            gTKISet(LSw, j).Clone(TTKIArg)
            ' When 設計Sw is 0 and LSw is 2, every end value is divided by 1.5 and rounded; for
            ' example, -30 becomes -20. PE values are scaled the same way when Flag2 is set.
            If 設計Sw = 0 And LSw = 2 Then                  '計算書でもっと切り下げ
                For Ran = 0 To RNumA + 1 '突貧か杭に集中入力している場合
                    For NS = 0 To 1
                        gTKISet(LSw, j).Z(Ran).P(NS) = funMarume(gTKISet(LSw, j).Z(Ran).P(NS) / 1.5, KeitaA)
                        If gTKISet(LSw, j).Flag2 > -1 Then
                            gTKISet(LSw, j).Z(Ran).PE(NS) = funMarume(gTKISet(LSw, j).Z(Ran).PE(NS) / 1.5, KeitaA)
                        End If
                    Next NS
                Next Ran
            End If
        Next j
        '-------------------------------------------------------------------------------------------------------------
        Call TKITool(gTKI07, gTKI07, 4, KanSw)
        Call TKITool(gTKI20, gTKI20, 4, KanSw)
        Call TKITool(gTKI21, gTKI21, 4, KanSw)
        Call TKITool(gTKI22, gTKI22, 4, KanSw)
        Call TKITool(gTKI23, gTKI23, 4, KanSw)
        Call TKITool(gTKIHan, gTKIHan, 4, KanSw)
        Call TKITool(gTKIETC, gTKIETC, 4, KanSw)
        For j = 1 To 2
            Call TKITool(gTKIGou(LSw, j), gTKIGou(LSw, j), 4, KanSw)
            Call TKITool(gTKISet(LSw, j), gTKISet(LSw, j), 4, KanSw)
        Next j
    End Function
    '----------------------------------------------------------------------------------
    '反力を求める
    '----------------------------------------------------------------------------------
    Function Get_R(PMax As Double, PMin As Double, H As Double,
                   Mu As Integer, ByRef TW As TKIBody, KanSw As Integer)

        ' Get_R fills P(0) and P(1) of each segment of TW with a value varying linearly between
        ' PMax and PMin over width H, measured from the segment positions L(j). The Mu = 2 branch
        ' measures from position 0; every other Mu value measures back from g底全. It then marks the
        ' segment chosen by GetSitu.
        Dim KeitaA As Double, KeitaB As Double
        Dim MojiA As String, MojiB As String
        Call Set_KMKeta(KeitaA, KeitaB, MojiA, MojiB)

        Dim N As Integer
        Dim j As Integer
        Dim Wk As Double
        Dim NMax As Integer, Ran As Integer
        NMax = Get_NMax(KanSw)
        For Ran = 0 To NMax + 1
            For j = 0 To 1
                If Mu = 2 Then  '反力を求める。反力は杭の大きさで修正しないが、必要ならばここでするべきである。
                    ' End positions beyond H, or a width below 0.001, leave TW's P unchanged, so
                    ' those ends keep whatever value the body held before the call.
                    If TW.Z(Ran).L(j) - H > 0.0001 Or H < 0.001 Then '上載荷重が作用しない
                        U(Ran) = 0
                    Else
                        ' Example: PMax = 100, PMin = 20, H = 4 and L = 1 give 80 * (4 - 1) / 4 +
                        ' 20 = 80. L = 0 gives PMax, and L = H gives PMin.
                        TW.Z(Ran).P(j) = funMarume((PMax - PMin) * (H - TW.Z(Ran).L(j)) / H + PMin, KeitaA)
                    End If
                Else
                    Wk = g底全(KanSw)
                    ' For other Mu values, the loaded band runs from g底全 - H up to g底全. For
                    ' example, with g底全 = 10, H = 4 and L = 8, the result is 100 - 80 * 2 / 4 =
                    ' 60. L = 10 gives PMax, and L = 6 gives PMin.
                    If Wk - H - TW.Z(Ran).L(j) > 0.0001 Or H < 0.001 Then
                        '底版下面の自重は考えない
                        U(Ran) = 0
                    Else
                        '杭と底版の取り付けは、少し飛び出していることがある.
                        TW.Z(Ran).P(j) = funMarume(PMax -
                                (PMax - PMin) * (Wk - TW.Z(Ran).L(j)) / H, KeitaA)
                    End If
                End If
            Next
        Next Ran
        N = GetSitu(H, Mu, KanSw)
        ' For a positive segment index from GetSitu, PMin is stored as the third value, with the
        ' band edge as its position. Flag records the segment for KTeiK_EX's boundary handling.
        If N > 0 Then
            TW.Z(N).P(2) = PMin
            If Mu = 2 Then
                TW.Z(N).L(2) = H
            Else
                TW.Z(N).L(2) = g底全(KanSw) - H
            End If
            TW.Flag = N
        End If

    End Function
    '------------------------------------------------------------------
    'TKIボデイの最大、最小、バランス点やMAX－MINの処理
    '-----------------------------------------------------
    Function TKITool(ByRef AAA As TKIBody, BBB As TKIBody, Sw As Integer, KanSw As Integer) As Integer

        ' The Integer result is set only in mode 3. Modes 1, 2 and 4 return 0 and work through
        ' AAA.
        Dim i As Integer, j As Integer, Wk As Double, Wa As Double
        Dim NMax As Integer, N As Integer
        NMax = Get_NMax(KanSw)
        ' Mode 1 copies BBB into AAA and clips negative end values to 0. In the Flag2 segment, a
        ' positive PE replaces P.
        If Sw = 1 Then '正に限る これの場合も杭に集中は 直接法と同じの負担にしようと思ったが計算書の都合で考える
            AAA.Clone(BBB)
            For i = 0 To NMax + 1
                For j = 0 To 1
                    If AAA.Z(i).P(j) < 0 Then AAA.Z(i).P(j) = 0
                    If AAA.Flag2 = i Then
                        If AAA.Z(i).PE(j) > 0 Then AAA.Z(i).P(j) = AAA.Z(i).PE(j)
                    End If
                Next j
            Next i
            AAA.Max = 0 '.Maxも直す
        ElseIf Sw = 2 Then '負に限る
            AAA.Clone(BBB)
            For i = 0 To NMax + 1
                For j = 0 To 1
                    If AAA.Z(i).P(j) > 0 Then AAA.Z(i).P(j) = 0
                    If AAA.Flag2 = i Then
                        If AAA.Z(i).PE(j) < 0 Then AAA.Z(i).P(j) = AAA.Z(i).PE(j)
                    End If
                Next j
            Next i
            AAA.Min = 0 '.Minも直す
        ElseIf Sw = 3 Then '10分布のUが正のとき最大がW,Uのとき最大のところW
            ' Only segments 1 to NMax are compared, and ties keep the earlier index. If NMax is
            ' below 2, the loop does not run and the result is 1.
            N = 1
            For i = 1 To NMax - 1
                ' N starts at 1 and becomes i+1 whenever the sum P(0)+P(1) of segment i+1 exceeds
                ' that of segment N.
                If AAA.Z(i + 1).P(0) + AAA.Z(i + 1).P(1) > AAA.Z(N).P(0) + AAA.Z(N).P(1) Then N = i + 1
            Next
            TKITool = N
        ElseIf Sw = 4 Then 'maxmin を求める
            ' Both accumulators start at 0, so Max is never below 0 and Min never above 0. For
            ' example, values that all lie between 5 and 12 give Max = 12 and Min = 0.
            Wk = 0 : Wa = 0
            For i = 0 To NMax + 1
                For j = 0 To 1
                    If AAA.Z(i).P(j) > Wk Then Wk = AAA.Z(i).P(j)
                    If AAA.Z(i).PE(j) > Wk Then Wk = AAA.Z(i).PE(j)
                    If AAA.Z(i).P(j) < Wa Then Wa = AAA.Z(i).P(j)
                    If AAA.Z(i).PE(j) < Wa Then Wa = AAA.Z(i).PE(j)
                Next
            Next
            AAA.Max = Wk : AAA.Min = Wa
        End If

    End Function
End Module
