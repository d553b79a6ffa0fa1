' Checks wave-loaded members for fatigue (疲労) and writes the report to file PdtFNo as PrintLine
' template lines. Hirou_New puts the member named Bname in slot 11, the bottom-slab rooms in slots
' 1..Ni_M and any footings in slots 0 and Ni_M+1. For each slot it fills HP2 with the crest,
' trough and calm cases, runs Put_HK, Get_HM, Get_Ni and Put_HM (or the footing variants), and
' records in HirouR the smallest positive Ni not above 2×10^6. Slots under that bound are flagged
' in ZAtu0 and rechecked per wave-height rank, setting Ni判定Max and Ni判定Kaku. All results pass
' through module-level arrays.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module mdl疲労

    '****************************************************************
    '*　疲労に対する押し引き応力度の検討
    '****************************************************************
    Function Hirou_New(ByVal PdtFNo As Integer, ByVal KanSw As Integer)

        Dim K, J, I, D, JR As Integer
        ' ZAtu keeps HP2 snapshots per member slot D and rank. Rank 1 holds the baseline from the
        ' first pass; ranks 2..15 hold the per-rank crest and trough loads. Later steps restore
        ' these snapshots into HP2, because HP2 itself is overwritten on every pass.
        Dim ZAtu(2, 2, 3, 11, 15) As Double
        '代表ケースとして30度方向の検討を行う
        JR = 1
        ' Zrd and Nlim hold the running minimum of Ni for the concrete and rebar searches; Ndis
        ' does the same for the footing shear search.
        Dim Zrd, Nlim, Ndis As Double
        Dim TKI0 As TKIBody

        ' TKI0 is prepared from gTKI0, gBKI0 and KanSw before any TKITool call below. Those calls
        ' read their load values back out of TKI0.Z(D).P.
        TKI0.SetIti(gTKI0, gBKI0, KanSw)

        ' buf(room, KanSw) gives the printed room label: column 0 has letter labels for KanSw = 0
        ' and column 1 has numeral labels for KanSw = 1. Row 0 is never set, and slab rooms are
        ' printed for D = 1..Ni_M, so Ni_M must not exceed 8.
        Dim buf(8, 1), Bname As String
        ' Bname is the heading used for slot 11. KanSw = 0 uses H1Name(1) alone; any other value
        ' joins H1Name(0) and H3Name(0).
        If KanSw = 0 Then
            Bname = H1Name(1)
        Else
            Bname = H1Name(0) + H3Name(0)
        End If
        Dim iHsp As Integer
        ' iHsp is only passed on to SKZ: 1 when KanSw = 0, else 0.
        If KanSw = 0 Then
            iHsp = 1
        Else
            iHsp = 0
        End If

        'H23 ※津波対応 これ以降でHi_Item(KanSw).SMWLは使用している
        Dim TunamiC8 As Double = Hi_Item(KanSw).SMWL

        buf(1, 0) = "Ａ室"
        buf(2, 0) = "Ｂ室"
        buf(3, 0) = "Ｃ室"
        buf(4, 0) = "Ｄ室"
        buf(5, 0) = "Ｅ室"
        buf(6, 0) = "Ｆ室"
        buf(7, 0) = "Ｇ室"
        buf(8, 0) = "Ｈ室"

        buf(1, 1) = "１室"
        buf(2, 1) = "２室"
        buf(3, 1) = "３室"
        buf(4, 1) = "４室"
        buf(5, 1) = "５室"
        buf(6, 1) = "６室"
        buf(7, 1) = "７室"
        buf(8, 1) = "８室"

        '計算結果の初期化
        For K = 1 To 4
            For J = 1 To 2
                Hirou(K, J).ini()
            Next
        Next

        For K = 1 To 2
            For J = 1 To 2
                Hirou2(K, J).ini()
            Next
        Next

        For K = 0 To 11
            HirouR(K).ini()
        Next

        For K = 1 To 2
            For J = 1 To 2
                SendanH(K, J).ini()
            Next
        Next

        ' The report opens with the Hirou00 template line, then a heading that lists footings only
        ' when KanSw = 0 and at least one Futype entry is positive.
        PrintLine(PdtFNo, "$1  Hirou00.pfm")

        If KanSw = 0 Then
            If gAtu.Futype(KanSw, 0) > 0 Or gAtu.Futype(KanSw, 1) > 0 Then
                PrintLine(PdtFNo, "00   波力を受ける部材(" & Bname & "、底版、フーチング)について検討する")
            Else
                PrintLine(PdtFNo, "00   波力を受ける部材(" & Bname & "、底版)について検討する")
            End If
        Else
            PrintLine(PdtFNo, "00   波力を受ける部材(" & Bname & "、底版)について検討する")
        End If

        ' Slot 11 is the member named Bname (printed under the 側壁 heading later), kept apart from
        ' the slab slots 1..Ni_M and the footing slots 0 and Ni_M+1.
        D = 11

        ' With 疲労Sw = 1 (marked 新設部材 further down), the slot-11 loads come straight from SSK(2)
        ' and no load derivation is printed. Otherwise they are computed and printed for the three
        ' cases i), ii), iii).
        If 疲労Sw = 1 Then
            PrintLine(PdtFNo, "$0  Hirou01.pfm")

            PrintLine(PdtFNo, "$M1 " & Bname)
            PrintLine(PdtFNo, "$0  L1.pfm")

            If KanSw = 0 Then
                ' HP2(K, J, case, D): case 1 is crest, 2 is trough, 3 is calm. In the crest case
                ' only the K = 1 row is filled; in trough and calm only K = 2. J = 1 takes the PS
                ' values and J = 2 the PU values.
                HP2(1, 1, 1, D) = SSK(2).H1(1).PS
                HP2(1, 2, 1, D) = SSK(2).H1(1).PU
                HP2(2, 1, 1, D) = 0
                HP2(2, 2, 1, D) = 0

                HP2(1, 1, 2, D) = 0
                HP2(1, 2, 2, D) = 0
                HP2(2, 1, 2, D) = SSK(2).U(1).PS
                HP2(2, 2, 2, D) = SSK(2).U(1).PU

                HP2(1, 1, 3, D) = 0
                HP2(1, 2, 3, D) = 0
                HP2(2, 1, 3, D) = SSK(2).U(2).PS
                HP2(2, 2, 3, D) = SSK(2).U(2).PU

                ' With K2007Sw = 1 the calm case takes SSK(2).S values in place of the SSK(2).U
                ' values set just above. The index is S(1) for KanSw = 0 and S(0) otherwise.
                If K2007Sw = 1 Then
                    HP2(2, 1, 3, D) = SSK(2).S(1).PS
                    HP2(2, 2, 3, D) = SSK(2).S(1).PU
                End If
            Else
                HP2(1, 1, 1, D) = SSK(2).H1(0).PS
                HP2(1, 2, 1, D) = SSK(2).H1(0).PU
                HP2(2, 1, 1, D) = 0
                HP2(2, 2, 1, D) = 0
                HP2(1, 1, 2, D) = 0
                HP2(1, 2, 2, D) = 0
                HP2(2, 1, 2, D) = SSK(2).U(0).PS
                HP2(2, 2, 2, D) = SSK(2).U(0).PU
                HP2(1, 1, 3, D) = 0
                HP2(1, 2, 3, D) = 0
                HP2(2, 1, 3, D) = SSK(2).U(3).PS
                HP2(2, 2, 3, D) = SSK(2).U(3).PU

                If K2007Sw = 1 Then
                    HP2(2, 1, 3, D) = SSK(2).S(0).PS
                    HP2(2, 2, 3, D) = SSK(2).S(0).PU
                End If
            End If

        Else
            PrintLine(PdtFNo, "$0  Hirou02.pfm")
            PrintLine(PdtFNo, "10  " & Format_DP(8, 2, TunamiC8))
            PrintLine(PdtFNo, "11  " & Format_DP(8, 2, Hi_Item(KanSw).Hmax(1)))
            PrintLine(PdtFNo, "$M1 " & Bname)
            PrintLine(PdtFNo, "$0  L2.pfm")

            PrintLine(PdtFNo, "01     設計荷重の計算")
            PrintLine(PdtFNo, "$0  L1.pfm")

            PrintLine(PdtFNo, "00     i) " & Mj波の山M & "作用時")
            ' HKC and HKZ run only when HCheck is positive, but the HP2 assignments below read
            ' U(71) and U(70) either way.
            If HCheck(JR, 3, KanSw) > 0 Then
                HKC(PdtFNo, JR, 3, KanSw)
                HKZ(PdtFNo, U(1), U(2), U(70), U(71), 10, KanSw)
            End If

            HP2(1, 1, 1, D) = U(71)
            HP2(1, 2, 1, D) = U(70)
            HP2(2, 1, 1, D) = 0
            HP2(2, 2, 1, D) = 0

            PrintLine(PdtFNo, "$1  L2.pfm")

            PrintLine(PdtFNo, "01     ii) " & Mj波の谷M & "作用時")
            ' The trough case passes JR and Hmax(JR) through KS and SKZ; the calm case below
            ' passes 0 for both and selector 9 in place of 8. Its HP2 values are the negatives of
            ' U(71) and U(70), placed in the K = 2 row.
            KS(PdtFNo, JR, 3, TunamiC8, 0.0#, KanSw)
            SKZ(PdtFNo, HensuC.d(0).Top, HensuC.d(0).Btm, S(0).Btm, S2(0).Btm, 0.0#, U(70), U(71), 0.0#, 0.0#, U(9), 8, TunamiC8, Hi_Item(KanSw).Hmax(JR), iHsp, 0.0#)

            HP2(1, 1, 2, D) = 0
            HP2(1, 2, 2, D) = 0
            HP2(2, 1, 2, D) = -U(71)
            HP2(2, 2, 2, D) = -U(70)
            PrintLine(PdtFNo, "$1  L2.pfm")

            PrintLine(PdtFNo, "01     iii) 静穏時")
            KS(PdtFNo, 0, 3, TunamiC8, 0.0#, KanSw)
            SKZ(PdtFNo, HensuC.d(0).Top, HensuC.d(0).Btm, S(0).Btm, S2(0).Btm, 0.0#, U(70), U(71), 0.0#, 0.0#, U(9), 9, TunamiC8, 0.0#, iHsp, 0.0#)

            HP2(1, 1, 3, D) = 0
            HP2(1, 2, 3, D) = 0
            HP2(2, 1, 3, D) = -U(71)
            HP2(2, 2, 3, D) = -U(70)
        End If

        ' D is reset to slot 11 before the analysis calls. The output switch picks the L1 template
        ' variant, matching the page state each branch left.
        D = 11
        If 疲労Sw = 1 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
        Else
            PrintLine(PdtFNo, "$1  L1.pfm")
        End If

        ' The min search below reads Hirou2 right after this sequence for slot D, so these four
        ' calls must keep this order and run before it.
        Put_HK(PdtFNo, D, KanSw)

        Get_HM(PdtFNo, D, 1, KanSw)

        Get_Ni(D, KanSw)

        Put_HM(PdtFNo, D, KanSw)

        '2006 フーチング追加
        '上側で最小の応力度を求める 
        Zrd = 2000000.0
        Nlim = 2000000.0

        Dim BSw As Integer = 0
        Dim LSw As Integer = 0

        For K = 1 To 2
            For J = 1 To 2
                For I = 1 To 4
                    ' I = 1, 2 are the strain (concrete) entries and fill the C fields; I = 3, 4
                    ' are the rebar entries and fill the T fields, which also keep HALfa. BSw and
                    ' LSw show whether each side found any qualifying entry.
                    If I < 3 Then         'ひずみ
                        If Hirou2(K, J).HNi(I) > 0.0# And Hirou2(K, J).HNi(I) <= Zrd Then
                            Zrd = Hirou2(K, J).HNi(I)
                            HirouR(D).CRunk = 1
                            HirouR(D).Ci = K
                            HirouR(D).CJ = J
                            HirouR(D).CK = I
                            HirouR(D).CZrd(1) = Hirou2(K, J).HZrd(I)
                            HirouR(D).CZsp = Hirou2(K, J).HZp(I)
                            HirouR(D).CNi(1) = Hirou2(K, J).HNi(I)
                            BSw = 1
                        End If
                    Else      '鉄筋
                        If Hirou2(K, J).HNi(I) > 0.0# And Hirou2(K, J).HNi(I) <= Nlim Then
                            Nlim = Hirou2(K, J).HNi(I)
                            HirouR(D).TRunk = 1
                            HirouR(D).Ti = K
                            HirouR(D).TJ = J
                            HirouR(D).TK = I
                            HirouR(D).TALfa = Hirou2(K, J).HALfa(I)
                            HirouR(D).TZrd(1) = Hirou2(K, J).HZrd(I)
                            HirouR(D).TZsp = Hirou2(K, J).HZp(I)
                            HirouR(D).TNi(1) = Hirou2(K, J).HNi(I)
                            LSw = 1
                        End If
                    End If
                Next
            Next
        Next

        ' If only one side qualified, its location is copied to the other so both index triples
        ' point at a valid entry. Concrete I = 1, 2 maps to rebar I = 3, 4: for example CK = 2
        ' gives TK = 4, and TK = 3 gives CK = 1.
        If BSw = 1 And LSw = 0 Then
            HirouR(D).Ti = HirouR(D).Ci
            HirouR(D).TJ = HirouR(D).CJ
            HirouR(D).TK = HirouR(D).CK + 2
        ElseIf BSw = 0 And LSw = 1 Then
            HirouR(D).Ci = HirouR(D).Ti
            HirouR(D).CJ = HirouR(D).TJ
            HirouR(D).CK = HirouR(D).TK - 2
        End If

        '底版とフーチングに発生したNiのうち、小さい疲労度となった位置で設計断面力との再配分計算を行う

        Dim Ni_M As Integer = Get_NMax(KanSw)

        ' FuS and FuE bound the footing loop: 1 is the seaward or outer footing (slot 0) and 2 the
        ' landward or inner one (slot Ni_M+1).
        Dim FuS, FuE As Integer

        ' And binds tighter than Or, so this reads KanSw = 0 Or (KanSw = 1 And 堤頭側底版省略Sw <> 1).
        ' When KanSw = 1 and that switch is 1, the slab and footing checks are skipped and their
        ' HirouR slots keep their initialised values.
        If KanSw = 0 Or KanSw = 1 And 堤頭側底版省略Sw <> 1 Then
            If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                PrintLine(PdtFNo, "$M1 底版、フーチング")
                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01    設計荷重の計算")
            Else
                PrintLine(PdtFNo, "$M1 底版")
                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01    設計荷重の計算")
            End If

            ' With 疲労Sw = 1 the slab loads come from TKITool over the stored sets 9 (crest), 13
            ' (trough) and gPTKISEI/gBTKISEI(0,0) (calm). The P-prefixed arrays are used for KanSw
            ' = 0 and the B-prefixed ones otherwise. The third argument 1 or 2 fills the K = 1 or
            ' K = 2 row.
            If 疲労Sw = 1 Then
                If KanSw = 0 Then
                    TKITool(TKI0, gPTKI(9), 1, KanSw)
                Else
                    TKITool(TKI0, gBTKI(9), 1, KanSw)
                End If
                ' D runs over 0..Ni_M+1 so that both footing slots get loads along with the slab
                ' rooms. P(0) goes to J = 1 and P(1) to J = 2.
                For D = 0 To Ni_M + 1
                    HP2(1, 1, 1, D) = TKI0.Z(D).P(0)
                    HP2(1, 2, 1, D) = TKI0.Z(D).P(1)
                Next

                If KanSw = 0 Then
                    TKITool(TKI0, gPTKI(9), 2, KanSw)
                Else
                    TKITool(TKI0, gBTKI(9), 2, KanSw)
                End If
                For D = 0 To Ni_M + 1
                    HP2(2, 1, 1, D) = TKI0.Z(D).P(0)
                    HP2(2, 2, 1, D) = TKI0.Z(D).P(1)
                Next

                If KanSw = 0 Then
                    TKITool(TKI0, gPTKI(13), 1, KanSw)
                Else
                    TKITool(TKI0, gBTKI(13), 1, KanSw)
                End If
                For D = 0 To Ni_M + 1
                    HP2(1, 1, 2, D) = TKI0.Z(D).P(0)
                    HP2(1, 2, 2, D) = TKI0.Z(D).P(1)
                Next

                If KanSw = 0 Then
                    TKITool(TKI0, gPTKI(13), 2, KanSw)
                Else
                    TKITool(TKI0, gBTKI(13), 2, KanSw)
                End If
                For D = 0 To Ni_M + 1
                    HP2(2, 1, 2, D) = TKI0.Z(D).P(0)
                    HP2(2, 2, 2, D) = TKI0.Z(D).P(1)
                Next

                If KanSw = 0 Then
                    TKITool(TKI0, gPTKISEI(0, 0), 1, KanSw)
                Else
                    TKITool(TKI0, gBTKISEI(0, 0), 1, KanSw)
                End If
                For D = 0 To Ni_M + 1
                    HP2(1, 1, 3, D) = TKI0.Z(D).P(0)
                    HP2(1, 2, 3, D) = TKI0.Z(D).P(1)
                Next

                If KanSw = 0 Then
                    TKITool(TKI0, gPTKISEI(0, 0), 2, KanSw)
                Else
                    TKITool(TKI0, gBTKISEI(0, 0), 2, KanSw)
                End If
                For D = 0 To Ni_M + 1
                    HP2(2, 1, 3, D) = TKI0.Z(D).P(0)
                    HP2(2, 2, 3, D) = TKI0.Z(D).P(1)
                Next
            Else
                PrintLine(PdtFNo, "$0  L2.pfm")
                PrintLine(PdtFNo, "00     i) " & Mj波の山M & "作用時")
                ' In the computed branch, GHTeiBo takes +JR for crest, -JR for trough and 0 for
                ' calm before each TKITool pass over gTKI09. Each TKITool call therefore reads
                ' whatever GHTeiBo last produced, so the call order matters.
                GHTeiBo(JR, KanSw)
                HTei_View(PdtFNo, JR, KanSw)

                TKITool(TKI0, gTKI09, 1, KanSw)
                For D = 0 To Ni_M + 1
                    HP2(1, 1, 1, D) = TKI0.Z(D).P(0)
                    HP2(1, 2, 1, D) = TKI0.Z(D).P(1)
                Next

                TKITool(TKI0, gTKI09, 2, KanSw)
                For D = 0 To Ni_M + 1
                    HP2(2, 1, 1, D) = TKI0.Z(D).P(0)
                    HP2(2, 2, 1, D) = TKI0.Z(D).P(1)
                Next

                PrintLine(PdtFNo, "$1  L3.pfm")
                PrintLine(PdtFNo, "01     ii) " & Mj波の谷M & "作用時")
                GHTeiBo(-JR, KanSw)
                HTei_View(PdtFNo, -JR, KanSw)

                TKITool(TKI0, gTKI09, 1, KanSw)
                For D = 0 To Ni_M + 1
                    HP2(1, 1, 2, D) = TKI0.Z(D).P(0)
                    HP2(1, 2, 2, D) = TKI0.Z(D).P(1)
                Next

                TKITool(TKI0, gTKI09, 2, KanSw)
                For D = 0 To Ni_M + 1
                    HP2(2, 1, 2, D) = TKI0.Z(D).P(0)
                    HP2(2, 2, 2, D) = TKI0.Z(D).P(1)
                Next

                PrintLine(PdtFNo, "$1  L3.pfm")
                PrintLine(PdtFNo, "01     iii) 静穏時")
                GHTeiBo(0, KanSw)
                HTei_View(PdtFNo, 0, KanSw)

                TKITool(TKI0, gTKI09, 1, KanSw)
                For D = 0 To Ni_M + 1
                    HP2(1, 1, 3, D) = TKI0.Z(D).P(0)
                    HP2(1, 2, 3, D) = TKI0.Z(D).P(1)
                Next

                TKITool(TKI0, gTKI09, 2, KanSw)
                For D = 0 To Ni_M + 1
                    HP2(2, 1, 3, D) = TKI0.Z(D).P(0)
                    HP2(2, 2, 3, D) = TKI0.Z(D).P(1)
                Next
            End If

            ' Each slab room is analysed in turn with the same four-call sequence as slot 11. Its
            ' baseline loads are then frozen into ZAtu rank 1 before the per-room min search.
            For D = 1 To Ni_M
                ' With 疲労Sw = 1 the first room continues under the current page template; every
                ' other room starts a new L3 block.
                If D = 1 And 疲労Sw = 1 Then
                    PrintLine(PdtFNo, "$0  L2.pfm")
                    PrintLine(PdtFNo, "01  底版" & buf(D, KanSw))
                Else
                    PrintLine(PdtFNo, "$1  L3.pfm")
                    PrintLine(PdtFNo, "02  底版" & buf(D, KanSw))
                End If

                Put_HK(PdtFNo, D, KanSw)
                Get_HM(PdtFNo, D, 1, KanSw)
                Get_Ni(D, KanSw)
                Put_HM(PdtFNo, D, KanSw)

                For K = 1 To 2
                    For J = 1 To 2
                        For I = 1 To 3
                            ZAtu(K, J, I, D, 1) = HP2(K, J, I, D)
                        Next
                    Next
                Next

                ' The minima and flags are reset for each room, so every slab slot D gets its own
                ' governing entry and mirroring.
                Zrd = 2000000.0
                Nlim = 2000000.0
                BSw = 0
                LSw = 0

                For K = 1 To 2
                    For J = 1 To 2
                        For I = 1 To 4
                            If I < 3 Then         'ひずみ
                                If Hirou2(K, J).HNi(I) > 0.0# And Hirou2(K, J).HNi(I) <= Zrd Then
                                    Zrd = Hirou2(K, J).HNi(I)
                                    HirouR(D).CRunk = 1
                                    HirouR(D).Ci = K
                                    HirouR(D).CJ = J
                                    HirouR(D).CK = I
                                    HirouR(D).CZrd(1) = Hirou2(K, J).HZrd(I)
                                    HirouR(D).CZsp = Hirou2(K, J).HZp(I)
                                    HirouR(D).CNi(1) = Hirou2(K, J).HNi(I)
                                    BSw = 1
                                End If
                            Else      '鉄筋
                                If Hirou2(K, J).HNi(I) > 0.0# And Hirou2(K, J).HNi(I) <= Nlim Then
                                    Nlim = Hirou2(K, J).HNi(I)
                                    HirouR(D).TRunk = 1
                                    HirouR(D).Ti = K
                                    HirouR(D).TJ = J
                                    HirouR(D).TK = I
                                    HirouR(D).TALfa = Hirou2(K, J).HALfa(I)
                                    HirouR(D).TZrd(1) = Hirou2(K, J).HZrd(I)
                                    HirouR(D).TZsp = Hirou2(K, J).HZp(I)
                                    HirouR(D).TNi(1) = Hirou2(K, J).HNi(I)
                                    LSw = 1
                                End If
                            End If
                        Next
                    Next
                Next

                If BSw = 1 And LSw = 0 Then
                    HirouR(D).Ti = HirouR(D).Ci
                    HirouR(D).TJ = HirouR(D).CJ
                    HirouR(D).TK = HirouR(D).CK + 2
                ElseIf BSw = 0 And LSw = 1 Then
                    HirouR(D).Ci = HirouR(D).Ti
                    HirouR(D).CJ = HirouR(D).TJ
                    HirouR(D).CK = HirouR(D).TK - 2
                End If
            Next

            ' The outer If guarantees at least one Futype entry equals 1, so one of the three
            ' branches always assigns FuS and FuE. For example, only the inner footing gives FuS =
            ' FuE = 2.
            If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                If gAtu.Futype(KanSw, 0) = 1 And gAtu.Futype(KanSw, 1) = 1 Then
                    FuS = 1
                    FuE = 2
                ElseIf gAtu.Futype(KanSw, 0) = 1 Then
                    FuS = 1
                    FuE = 1
                ElseIf gAtu.Futype(KanSw, 1) = 1 Then
                    FuS = 2
                    FuE = 2
                End If

                PrintLine(PdtFNo, "$M1 フーチング")
                PrintLine(PdtFNo, "$1  L1.pfm")
                If gAtu.Futype(KanSw, 0) = 1 Then
                    Put_HK(PdtFNo, 0, KanSw)
                End If
                If gAtu.Futype(KanSw, 1) = 1 Then
                    Put_HK(PdtFNo, Ni_M + 1, KanSw)
                End If

                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01   断面力の計算")

                ' The Mﾌ templates depend on FSSw: Mﾌ5 is added unless FSSw = 1, and Mﾌ3 only when
                ' FSSw = 3. FSSw = 3 also switches the later L3/L2 lines from $0 to $1.
                PrintLine(PdtFNo, "$0  Mﾌ1.pfm")
                If FSSw <> 1 Then
                    PrintLine(PdtFNo, "$0  Mﾌ5.pfm")
                End If
                If FSSw = 3 Then
                    PrintLine(PdtFNo, "$0  Mﾌ3.pfm")
                End If

                If gAtu.Futype(KanSw, 0) = 1 Then
                    If FSSw <> 3 Then
                        PrintLine(PdtFNo, "$0  L3.pfm")
                    Else
                        PrintLine(PdtFNo, "$1  L3.pfm")
                    End If
                    ' 係防Sw = 2 selects the 港外側/港内側 wording; any other value prints 海側/陸側. The
                    ' footing slot is the same either way.
                    If 係防Sw = 2 Then
                        PrintLine(PdtFNo, "01   港外側フーチング")
                    Else
                        PrintLine(PdtFNo, "01   海側フーチング")
                    End If
                    PrintLine(PdtFNo, "02    " & Mj波の山M)
                    ' Get_HMSFu is called for cases 1, 2 and 3 in order for the outer footing
                    ' (slot 0), then the same for the inner footing (slot Ni_M+1).
                    Get_HMSFu(PdtFNo, 1, 0)
                    If FSSw <> 3 Then
                        PrintLine(PdtFNo, "$0  L2.pfm")
                    Else
                        PrintLine(PdtFNo, "$1  L2.pfm")
                    End If
                    PrintLine(PdtFNo, "01    " & Mj波の谷M)
                    Get_HMSFu(PdtFNo, 2, 0)
                    If FSSw <> 3 Then
                        PrintLine(PdtFNo, "$0  L2.pfm")
                    Else
                        PrintLine(PdtFNo, "$1  L2.pfm")
                    End If
                    PrintLine(PdtFNo, "01    静穏時")
                    Get_HMSFu(PdtFNo, 3, 0)
                End If

                If gAtu.Futype(KanSw, 1) = 1 Then
                    If FSSw <> 3 Then
                        PrintLine(PdtFNo, "$0  L3.pfm")
                    Else
                        PrintLine(PdtFNo, "$1  L3.pfm")
                    End If
                    If 係防Sw = 2 Then
                        PrintLine(PdtFNo, "01   港内側フーチング")
                    Else
                        PrintLine(PdtFNo, "01   陸側フーチング")
                    End If
                    PrintLine(PdtFNo, "02    " & Mj波の山M)
                    Get_HMSFu(PdtFNo, 1, Ni_M + 1)
                    If FSSw <> 3 Then
                        PrintLine(PdtFNo, "$0  L2.pfm")
                    Else
                        PrintLine(PdtFNo, "$1  L2.pfm")
                    End If
                    PrintLine(PdtFNo, "01    " & Mj波の谷M)
                    Get_HMSFu(PdtFNo, 2, Ni_M + 1)
                    If FSSw <> 3 Then
                        PrintLine(PdtFNo, "$0  L2.pfm")
                    Else
                        PrintLine(PdtFNo, "$1  L2.pfm")
                    End If
                    PrintLine(PdtFNo, "01    静穏時")
                    Get_HMSFu(PdtFNo, 3, Ni_M + 1)
                End If

                PrintLine(PdtFNo, "$1  L3.pfm")
                PrintLine(PdtFNo, "01   断面力のまとめ")
                If gAtu.Futype(KanSw, 0) = 1 Then
                    Put_HMFu(PdtFNo, 0)
                End If
                If gAtu.Futype(KanSw, 1) = 1 Then
                    Put_HMFu(PdtFNo, Ni_M + 1)
                End If

                If gAtu.Futype(KanSw, 0) = 1 Then
                    Get_NiMFu(0)
                End If
                If gAtu.Futype(KanSw, 1) = 1 Then
                    Get_NiMFu(Ni_M + 1)
                End If

                If gAtu.Futype(KanSw, 0) = 1 Then
                    Put_NiMFu(PdtFNo, 0)
                End If
                If gAtu.Futype(KanSw, 1) = 1 Then
                    Put_NiMFu(PdtFNo, Ni_M + 1)
                End If

                ' When shear fatigue is not assessed, Ni2 for every face of each checked footing
                ' is set to 2.0E+300. That is far above the 2×10^6 bound, so the Ni2 half of the
                ' shear search test below can never pass.
                If せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 0 Then
                    PrintLine(PdtFNo, "$0  L3.pfm")
                    PrintLine(PdtFNo, "01   せん断力に対する疲労寿命")
                    PrintLine(PdtFNo, "02    ディープビームのため、せん断力に対する疲労寿命の照査は実施していません")
                    For I = FuS To FuE
                        For J = 1 To 2
                            SendanH(J, I).Ni2 = 2.0E+300
                        Next
                    Next
                Else
                    For I = FuS To FuE
                        For J = 1 To 2
                            If J = 1 And I = 1 Then
                                PrintLine(PdtFNo, "$1  L2.pfm")
                                If I = FuS Then
                                    PrintLine(PdtFNo, "01   せん断力に対する疲労寿命")
                                    If せん断Sw = 2 Then
                                        PrintLine(PdtFNo, "$0  L1.pfm")
                                        PrintLine(PdtFNo, "00   " & ComentVcd参考値)
                                    End If
                                End If
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00    港外側フーチング上側")
                            ElseIf J = 2 And I = 1 Then
                                PrintLine(PdtFNo, "$1  L2.pfm")
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00    港外側フーチング下側")
                            ElseIf J = 1 And I = 2 Then
                                PrintLine(PdtFNo, "$1  L2.pfm")
                                If I = FuS Then
                                    PrintLine(PdtFNo, "01   せん断力に対する疲労寿命")
                                    If せん断Sw = 2 Then
                                        PrintLine(PdtFNo, "$0  L1.pfm")
                                        PrintLine(PdtFNo, "00   " & ComentVcd参考値)
                                    End If
                                End If
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00    港内側フーチング上側")
                            ElseIf J = 2 And I = 2 Then
                                PrintLine(PdtFNo, "$1  L2.pfm")
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00    港内側フーチング下側")
                            End If

                            ' SendanH is indexed (face, footing), the reverse of the loop variable
                            ' order here. The per-rank shear tracking later reads it the same way,
                            ' as SendanH(SK, SJ).
                            Get_NiSFu(J, I, HKK1(J, I, 0, KanSw), HKK2(J, I, 0, KanSw), Hokyou(I).Kin)
                            Put_NiSFu(PdtFNo, J, I)
                        Next
                    Next
                End If

                ' The rank-1 snapshot is taken again for every slot, including footings 0 and
                ' Ni_M+1. The per-rank passes later restore the calm case from this snapshot.
                For D = 0 To Ni_M + 1
                    For K = 1 To 2
                        For J = 1 To 2
                            For I = 1 To 3
                                ZAtu(K, J, I, D, 1) = HP2(K, J, I, D)
                            Next
                        Next
                    Next
                Next

                Zrd = 2000000.0
                Nlim = 2000000.0
                BSw = 0
                LSw = 0
                ' Only the K = 1 row is searched for footings. Each footing J maps to slot D = 0
                ' or Ni_M+1.
                K = 1

                For J = FuS To FuE
                    If J = 1 Then
                        D = 0
                    Else
                        D = Ni_M + 1
                    End If
                    For I = 1 To 4
                        If I < 3 Then         'ひずみ
                            If Hirou2(K, J).HNi(I) > 0.0# And Hirou2(K, J).HNi(I) <= 2000000.0# Then
                                If Hirou2(K, J).HNi(I) <= Zrd Then
                                    Zrd = Hirou2(K, J).HNi(I)
                                End If
                                Zrd = Hirou2(K, J).HNi(I)
                                HirouR(D).CRunk = 1
                                HirouR(D).Ci = K
                                HirouR(D).CJ = J
                                HirouR(D).CK = I
                                HirouR(D).CZrd(1) = Hirou2(K, J).HZrd(I)
                                HirouR(D).CZsp = Hirou2(K, J).HZp(I)
                                HirouR(D).CNi(1) = Hirou2(K, J).HNi(I)
                                BSw = 1
                            End If
                        Else      '鉄筋
                            If Hirou2(K, J).HNi(I) > 0.0# And Hirou2(K, J).HNi(I) <= 2000000.0# Then
                                If Hirou2(K, J).HNi(I) <= Nlim Then
                                    Nlim = Hirou2(K, J).HNi(I)
                                End If
                                HirouR(D).TRunk = 1
                                HirouR(D).Ti = K
                                HirouR(D).TJ = J
                                HirouR(D).TK = I
                                HirouR(D).TALfa = Hirou2(K, J).HALfa(I)
                                HirouR(D).TZrd(1) = Hirou2(K, J).HZrd(I)
                                HirouR(D).TZsp = Hirou2(K, J).HZp(I)
                                HirouR(D).TNi(1) = Hirou2(K, J).HNi(I)
                                LSw = 1
                            End If
                        End If
                    Next
                Next

                ' BSw and LSw accumulate over both footings, and D still holds the slot from the
                ' last loop pass. The mirroring is therefore applied to that last footing only.
                If BSw = 1 And LSw = 0 Then
                    HirouR(D).Ti = HirouR(D).Ci
                    HirouR(D).TJ = HirouR(D).CJ
                    HirouR(D).TK = HirouR(D).CK + 2
                ElseIf BSw = 0 And LSw = 1 Then
                    HirouR(D).Ci = HirouR(D).Ti
                    HirouR(D).CJ = HirouR(D).TJ
                    HirouR(D).CK = HirouR(D).TK - 2
                End If

                Ndis = 2000000.0

                For I = FuS To FuE
                    If I = 1 Then
                        D = 0
                    Else
                        D = Ni_M + 1
                    End If
                    For J = 1 To 2
                        ' And binds tighter than Or: (Ni1 > 0 And Ni1 <= Ndis) Or (Ni2 > 0 And Ni2
                        ' <= 2×10^6). Ndis is taken from Ni1 even when only the Ni2 part passed.
                        If SendanH(J, I).Ni1 > 0.0# And SendanH(J, I).Ni1 <= Ndis Or SendanH(J, I).Ni2 > 0.0# And SendanH(J, I).Ni2 <= 2000000.0# Then
                            Ndis = SendanH(J, I).Ni1
                            HirouR(D).SRunk = 1
                            ' Si is always 1. SJ stores the footing index (1 outer, 2 inner) and
                            ' SK the face (1 upper, 2 lower).
                            HirouR(D).Si = 1
                            HirouR(D).SJ = I
                            HirouR(D).SK = J
                            HirouR(D).SVrd(1) = SendanH(J, I).Vrd
                            HirouR(D).SVpd = SendanH(J, I).Vpd
                            HirouR(D).SVcd = SendanH(J, I).Vcd
                            HirouR(D).SNi(1) = SendanH(J, I).Ni1
                        End If
                    Next
                Next
            End If
        End If

        ' ZAtu0(D, KanSw) is a bit set per slot: 1 means the concrete Ni needs checking, 2 rebar,
        ' 4 shear. Bit 8 is added for slot 11 when the equivalent-count result exceeds 1. The
        ' array only has KanSw columns 0 and 1.
        Dim ZAtu0(11, 1) As Integer

        'フーチングを計算
        Dim AF1, AF2, AF3, IK1, IK2 As Integer
        AF1 = 0
        AF2 = 0
        AF3 = 0

        ' Before flags are set, Ni判定Max is 0 for every slot and Ni判定Kaku is 2. Slots that are
        ' never re-judged keep 2.
        For D = 0 To 11
            ZAtu0(D, KanSw) = 0
            Ni判定Max(D, KanSw) = 0
            Ni判定Kaku(D, KanSw) = 2
        Next

        ' Slot 11 is never given a shear record here (SRunk is only set for footing slots), so
        ' only bits 1 and 2 apply. Any flag sets AF1.
        D = 11

        If HirouR(D).CRunk > 0 Then
            ZAtu0(D, KanSw) = ZAtu0(D, KanSw) + 1
        End If

        If HirouR(D).TRunk > 0 Then
            ZAtu0(D, KanSw) = ZAtu0(D, KanSw) + 2
        End If

        If ZAtu0(D, KanSw) > 0 Then
            Ni判定Max(D, KanSw) = 1
            AF1 = 1
        End If
        '上側で最小の応力度を求める 
        Zrd = 2000000.0
        Nlim = 2000000.0

        ' IK1..IK2 covers the slab rooms and adds slot 0 or Ni_M+1 only when that footing exists
        ' (Futype = 1).
        If gAtu.Futype(KanSw, 0) = 1 Then
            IK1 = 0
        Else
            IK1 = 1
        End If

        If gAtu.Futype(KanSw, 1) = 1 Then
            IK2 = Ni_M + 1
        Else
            IK2 = Ni_M
        End If

        For D = IK1 To IK2
            If HirouR(D).CRunk > 0 Then
                ZAtu0(D, KanSw) = ZAtu0(D, KanSw) + 1
            End If

            If HirouR(D).TRunk > 0 Then
                ZAtu0(D, KanSw) = ZAtu0(D, KanSw) + 2
            End If

            If HirouR(D).SRunk > 0 Then
                ZAtu0(D, KanSw) = ZAtu0(D, KanSw) + 4
            End If

            If ZAtu0(D, KanSw) > 0 Then
                Ni判定Max(D, KanSw) = 1
                ' Flagged footings set AF3 and flagged slab rooms set AF2. Together with AF1 these
                ' three choose which per-rank sections are printed.
                If D = 0 Or D = Ni_M + 1 Then
                    AF3 = 1
                Else
                    AF2 = 1
                End If
            End If
        Next

        Dim UpperSw As Integer
        Dim LowerSw As Integer
        Dim SomeSw As Integer

        ' If no slot has a qualifying Ni, every member is above 2×10^6 and the report says no
        ' fatigue check is needed.
        If AF1 = 0 And AF2 = 0 And AF3 = 0 Then
            PrintLine(PdtFNo, "$1  L2.pfm")
            PrintLine(PdtFNo, "01  すべての部材で2×10$U6$Zを上回り、安全性(疲労破壊)に対する検討は不要である。")
        Else
            '各波高ランクのＮi計算

            For JR = 2 To 15
                ' This finds the first rank with Kn(JR) > 0. If none exists, the For loop finishes
                ' with JR = 16, so the JR > 15 test jumps to the end with no per-rank output.
                If Hi_Item(KanSw).Kn(JR) > 0 Then Exit For
            Next
            If JR > 15 Then GoTo NIEnd1

            ' With 疲労Sw = 1 the per-rank recheck is skipped entirely, even when slots were
            ' flagged.
            If 疲労Sw = 1 Then GoTo NIEnd1      '新設部材

            PrintLine(PdtFNo, "$M1 各波高ランクの検討")
            PrintLine(PdtFNo, "$1  L3.pfm")
            PrintLine(PdtFNo, "01  疲労破壊各波高ランクでの検討")
            PrintLine(PdtFNo, "02    最大波高で2×10$U6$Z以下になった、")
            ' Lists every flagged member by bits in ZAtu0 before the per-rank checks.
            If ZAtu0(11, KanSw) > 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00    " & Bname)
            End If
            For D = 1 To Ni_M
                If ZAtu0(D, KanSw) > 0 Then
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00    底版" & buf(D, KanSw))
                End If
            Next

            If ZAtu0(0, KanSw) > 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00    港外側フーチング")
            End If

            If ZAtu0(Ni_M + 1, KanSw) > 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00    港内側フーチング")
            End If
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00    について等価繰り返し回数を用いて検討を行う。")

110:        D = 11

            ' For slot 11 each active rank recomputes only the crest and trough loads. The calm
            ' case HP2(…, 3, 11) keeps the value from the first pass.
            If AF1 > 0 Then
                PrintLine(PdtFNo, "$M2 側壁")
                For JR = 2 To 15
                    If Hi_Item(KanSw).Kn(JR) > 0 Then

                        PrintLine(PdtFNo, "$1  L3.pfm")
                        If JR = 2 Then
                            PrintLine(PdtFNo, "00   " & Bname)
                        End If
                        PrintLine(PdtFNo, "01    波高ランク  " & Format_DP(7, 3, Hi_Item(KanSw).Hmax(JR)) & "m")

                        PrintLine(PdtFNo, "02      i) " & Mj波の山M & "作用時")
                        If HCheck(JR, 3, KanSw) > 0 Then
                            HKC(PdtFNo, JR, 3, KanSw)
                            HKZ(PdtFNo, U(1), U(2), U(70), U(71), 10, KanSw)
                        End If

                        HP2(1, 1, 1, D) = U(71)
                        HP2(1, 2, 1, D) = U(70)
                        HP2(2, 1, 1, D) = 0
                        HP2(2, 2, 1, D) = 0
                        PrintLine(PdtFNo, "$1  L3.pfm")

                        PrintLine(PdtFNo, "02     ii) " & Mj波の谷M & "作用時")
                        KS(PdtFNo, JR, 3, TunamiC8, 0.0#, KanSw)
                        SKZ(PdtFNo, HensuC.d(0).Top, HensuC.d(0).Btm, S(0).Btm, S2(0).Btm, 0.0#, U(70), U(71), 0.0#, 0.0#, U(9), 8, TunamiC8, Hi_Item(KanSw).Hmax(JR), iHsp, 0.0#)

                        HP2(1, 1, 2, D) = 0
                        HP2(1, 2, 2, D) = 0
                        HP2(2, 1, 2, D) = -U(71)
                        HP2(2, 2, 2, D) = -U(70)

                        PrintLine(PdtFNo, "$1  L1.pfm")
                        Put_HK(PdtFNo, D, KanSw)

                        ' Get_HM gets -1 here and 1 in the baseline passes, which sets the
                        ' per-rank calls apart from the first analysis.
                        Get_HM(PdtFNo, D, -1, KanSw)

                        Get_Ni(D, KanSw)

                        Put_HM(PdtFNo, D, KanSw)

                        ' Tracks the governing concrete entry across ranks. While Ni stays at or
                        ' below 2×10^6, CRunk moves to JR. At the first rank above the bound,
                        ' UpperSw latches and COK = CRunk + 1. Example: ranks 2 and 3 pass and
                        ' rank 4 fails, so CRunk = 3 and COK = 4, and only rank 4's values are
                        ' stored. Later ranks never match COK again.
                        K = HirouR(D).Ci
                        J = HirouR(D).CJ
                        I = HirouR(D).CK
                        If Hirou2(K, J).HNi(I) <= 2000000.0# And UpperSw = 0 Then
                            HirouR(D).CRunk = JR
                            HirouR(D).CZrd(JR) = Hirou2(K, J).HZrd(I)
                            HirouR(D).CNi(JR) = Hirou2(K, J).HNi(I)
                        Else
                            UpperSw = 1
                            HirouR(D).COK = HirouR(D).CRunk + 1
                            If JR = HirouR(D).COK Then
                                HirouR(D).CZrd(JR) = Hirou2(K, J).HZrd(I)
                                HirouR(D).CNi(JR) = Hirou2(K, J).HNi(I)
                            End If
                        End If

                        K = HirouR(D).Ti
                        J = HirouR(D).TJ
                        I = HirouR(D).TK
                        If Hirou2(K, J).HNi(I) <= 2000000.0# And LowerSw = 0 Then
                            HirouR(D).TRunk = JR
                            HirouR(D).TZrd(JR) = Hirou2(K, J).HZrd(I)
                            HirouR(D).TNi(JR) = Hirou2(K, J).HNi(I)
                        Else
                            LowerSw = 1
                            HirouR(D).TOK = HirouR(D).TRunk + 1
                            If JR = HirouR(D).TOK Then
                                HirouR(D).TZrd(JR) = Hirou2(K, J).HZrd(I)
                                HirouR(D).TNi(JR) = Hirou2(K, J).HNi(I)
                            End If
                        End If

                        ' UpperSw and LowerSw start at 0 from their Dim and are not reset before
                        ' the slab loop. Once both latch for slot 11, it is marked and no further
                        ' ranks are run.
                        If UpperSw = 1 And LowerSw = 1 Then
                            Ni判定Kaku(D, KanSw) = 1
                            Exit For
                        End If

                    End If
                Next

                ' And on Integer is bitwise here, so each test picks out one flag. The
                ' equivalent-count routines run only for the sides flagged at baseline.
                If (ZAtu0(D, KanSw) And 1) > 0 Then
                    PrintLine(PdtFNo, "$M3 等価繰り返し回数コンクリート")
                    Get等価Ni_C(PdtFNo, D, 1, KanSw)
                End If

                If (ZAtu0(D, KanSw) And 2) > 0 Then
                    PrintLine(PdtFNo, "$M3 等価繰り返し回数鉄筋")
                    Get等価Ni_T(PdtFNo, D, 1, KanSw)
                End If

                ' Bit 8 records that CHNT or THNT exceeds 1. Ni判定Kaku then becomes 1, otherwise 0.
                If HirouR(D).CHNT > 1.0# Or HirouR(D).THNT > 1.0# Then
                    ZAtu0(D, KanSw) = ZAtu0(D, KanSw) + 8
                    Ni判定Kaku(D, KanSw) = 1
                Else
                    Ni判定Kaku(D, KanSw) = 0
                End If
            End If

            If AF2 > 0 Or AF3 > 0 Then
                If AF2 > 0 And AF3 > 0 Then
                    PrintLine(PdtFNo, "$M2 底版、フーチング荷重")
                ElseIf AF2 > 0 And AF3 = 0 Then
                    PrintLine(PdtFNo, "$M2 底版荷重")
                ElseIf AF2 = 0 And AF3 > 0 Then
                    PrintLine(PdtFNo, "$M2 フーチング荷重")
                End If

                '各波高ランクでの面外せん断力を求める

                For JR = 2 To 15
                    ' For every active rank, the crest and trough loads of all slots 0..Ni_M+1 are
                    ' computed once. They are stored in ZAtu under that rank so each slab room and
                    ' footing can restore them later without calling GHTeiBo again.
                    If Hi_Item(KanSw).Kn(JR) > 0 Then
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        If JR = 2 Then
                            If AF2 > 0 And AF3 = 0 Then
                                PrintLine(PdtFNo, "00   底版")
                            ElseIf AF2 = 0 And AF3 > 0 Then
                                PrintLine(PdtFNo, "00   フーチング")
                            ElseIf AF2 > 0 And AF3 > 0 Then
                                PrintLine(PdtFNo, "00   底版、フーチング")
                            End If
                            PrintLine(PdtFNo, "01    各波高ランクの荷重計算を行う")
                        End If
                        PrintLine(PdtFNo, "02    波高ランク  " & Format_DP(7, 3, Hi_Item(KanSw).Hmax(JR)) & "m")

                        PrintLine(PdtFNo, "03     i) " & Mj波の山M & "作用時")
                        GHTeiBo(JR, KanSw)
                        HTei_View(PdtFNo, JR, KanSw)

                        TKITool(TKI0, gTKI09, 1, KanSw)

                        For D = 0 To Ni_M + 1
                            HP2(1, 1, 1, D) = TKI0.Z(D).P(0)
                            HP2(1, 2, 1, D) = TKI0.Z(D).P(1)
                        Next

                        TKITool(TKI0, gTKI09, 2, KanSw)

                        For D = 0 To Ni_M + 1
                            HP2(2, 1, 1, D) = TKI0.Z(D).P(0)
                            HP2(2, 2, 1, D) = TKI0.Z(D).P(1)
                        Next

                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "02     ii) " & Mj波の谷M & "作用時")
                        GHTeiBo(-JR, KanSw)
                        HTei_View(PdtFNo, -JR, KanSw)

                        TKITool(TKI0, gTKI09, 1, KanSw)

                        For D = 0 To Ni_M + 1
                            HP2(1, 1, 2, D) = TKI0.Z(D).P(0)
                            HP2(1, 2, 2, D) = TKI0.Z(D).P(1)
                        Next

                        TKITool(TKI0, gTKI09, 2, KanSw)

                        For D = 0 To Ni_M + 1
                            HP2(2, 1, 2, D) = TKI0.Z(D).P(0)
                            HP2(2, 2, 2, D) = TKI0.Z(D).P(1)
                        Next

                        ' Only cases 1 and 2 are snapshotted per rank. Case 3 (calm) is always
                        ' restored from rank 1.
                        For K = 1 To 2
                            For J = 1 To 2
                                For I = 1 To 2
                                    For D = 0 To Ni_M + 1
                                        ZAtu(K, J, I, D, JR) = HP2(K, J, I, D)
                                    Next
                                Next
                            Next
                        Next
                    End If
                Next

                If AF2 > 0 Then
                    For D = 1 To Ni_M
                        UpperSw = 0
                        LowerSw = 0

                        ' The switches are reset per room, so each slab slot ends its rank loop on
                        ' its own flags.
                        If ZAtu0(D, KanSw) > 0 Then

                            PrintLine(PdtFNo, "$M2 底版" & buf(D, KanSw) & "の検討")
                            For JR = 2 To 15
                                If Hi_Item(KanSw).Kn(JR) > 0 Then
                                    For K = 1 To 2
                                        For J = 1 To 2
                                            ' HP2 for this slot is rebuilt from the rank-JR crest
                                            ' and trough snapshots plus the rank-1 calm case
                                            ' before the four-call analysis.
                                            For I = 1 To 3
                                                If I < 3 Then
                                                    HP2(K, J, I, D) = ZAtu(K, J, I, D, JR)
                                                ElseIf I = 3 Then
                                                    HP2(K, J, I, D) = ZAtu(K, J, I, D, 1)
                                                End If
                                            Next
                                        Next

                                    Next

                                    PrintLine(PdtFNo, "$1  L2.pfm")
                                    If JR = 2 Then
                                        PrintLine(PdtFNo, "00   底版")
                                    End If
                                    PrintLine(PdtFNo, "01    波高ランク  " & Format_DP(7, 3, Hi_Item(KanSw).Hmax(JR)) & "mの検討")

                                    Put_HK(PdtFNo, D, KanSw)
                                    Get_HM(PdtFNo, D, -1, KanSw)
                                    Get_Ni(D, KanSw)

                                    Put_HM(PdtFNo, D, KanSw)

                                    If (ZAtu0(D, KanSw) And 1) > 0 Then
                                        K = HirouR(D).Ci
                                        J = HirouR(D).CJ
                                        I = HirouR(D).CK
                                        ' Unlike the slot-11 loop, this test has no UpperSw gate.
                                        ' A later rank back under 2×10^6 still moves CRunk
                                        ' forward, while COK stays at the value from the last
                                        ' failing rank.
                                        If Hirou2(K, J).HNi(I) <= 2000000.0# Then
                                            HirouR(D).CRunk = JR
                                            HirouR(D).CZrd(JR) = Hirou2(K, J).HZrd(I)
                                            HirouR(D).CNi(JR) = Hirou2(K, J).HNi(I)
                                        Else
                                            UpperSw = 1
                                            HirouR(D).COK = HirouR(D).CRunk + 1
                                            If JR = HirouR(D).COK Then
                                                HirouR(D).CZrd(JR) = Hirou2(K, J).HZrd(I)
                                                HirouR(D).CNi(JR) = Hirou2(K, J).HNi(I)
                                            End If
                                        End If

                                    Else
                                        ' A side not flagged at baseline is latched at once, so
                                        ' the loop stops when the flagged side alone first exceeds
                                        ' the bound.
                                        UpperSw = 1
                                    End If

                                    If (ZAtu0(D, KanSw) And 2) > 0 Then
                                        K = HirouR(D).Ti
                                        J = HirouR(D).TJ
                                        I = HirouR(D).TK
                                        If Hirou2(K, J).HNi(I) <= 2000000.0# Then
                                            HirouR(D).TRunk = JR
                                            HirouR(D).TZrd(JR) = Hirou2(K, J).HZrd(I)
                                            HirouR(D).TNi(JR) = Hirou2(K, J).HNi(I)
                                        Else
                                            LowerSw = 1
                                            HirouR(D).TOK = HirouR(D).TRunk + 1
                                            If JR = HirouR(D).TOK Then
                                                HirouR(D).TZrd(JR) = Hirou2(K, J).HZrd(I)
                                                HirouR(D).TNi(JR) = Hirou2(K, J).HNi(I)
                                            End If
                                        End If

                                    Else
                                        LowerSw = 1
                                    End If
                                    If UpperSw = 1 And LowerSw = 1 Then
                                        Exit For
                                    End If

                                End If
                            Next

                            If (ZAtu0(D, KanSw) And 1) > 0 Then
                                PrintLine(PdtFNo, "$M3 等価繰り返し回数コンクリート")
                                Get等価Ni_C(PdtFNo, D, 1, KanSw)
                            End If

                            If (ZAtu0(D, KanSw) And 2) > 0 Then
                                PrintLine(PdtFNo, "$M3 等価繰り返し回数鉄筋")
                                Get等価Ni_T(PdtFNo, D, 1, KanSw)
                            End If

                            ' For slab rooms, Ni判定Kaku is set from CHNT and THNT only. Unlike slot
                            ' 11, no bit 8 is added to ZAtu0.
                            If HirouR(D).CHNT > 1.0# Or HirouR(D).THNT > 1.0# Then
                                Ni判定Kaku(D, KanSw) = 1
                            Else
                                Ni判定Kaku(D, KanSw) = 0
                            End If

                        End If

                    Next

                End If

                ' Step Ni_M+1 visits only the two footing slots. For example, Ni_M = 3 gives D = 0
                ' then D = 4.
                For D = 0 To Ni_M + 1 Step Ni_M + 1
                    If ZAtu0(D, KanSw) > 0 Then

                        If AF3 > 0 Then
                            If D = 0 Then
                                PrintLine(PdtFNo, "$M2 港外側フーチングの検討")
                            Else
                                PrintLine(PdtFNo, "$M2 港内側フーチングの検討")
                            End If
                        End If

                        '波高ランクごとに設計断面力を求める
                        UpperSw = 0
                        LowerSw = 0
                        SomeSw = 0

                        ' Each active rank restores the footing loads, reruns the footing moment
                        ' and shear routines for cases 1 and 2 only, and then tracks the concrete,
                        ' rebar and shear sides in separate switches.
                        For JR = 2 To 15
                            If Hi_Item(KanSw).Kn(JR) > 0 Then
                                For K = 1 To 2
                                    For J = 1 To 2
                                        For I = 1 To 3
                                            If I < 3 Then
                                                HP2(K, J, I, D) = ZAtu(K, J, I, D, JR)
                                            ElseIf I = 3 Then
                                                HP2(K, J, I, D) = ZAtu(K, J, I, D, 1)
                                            End If
                                        Next
                                    Next

                                Next

                                PrintLine(PdtFNo, "$1  L2.pfm")
                                If JR = 2 Then
                                    PrintLine(PdtFNo, "00   フーチング")
                                End If
                                PrintLine(PdtFNo, "01    波高ランク  " & Format_DP(7, 3, Hi_Item(KanSw).Hmax(JR)) & "mの検討")

                                Put_HK(PdtFNo, D, KanSw)

                                PrintLine(PdtFNo, "$1  L2.pfm")
                                PrintLine(PdtFNo, "01   断面力の計算")

                                PrintLine(PdtFNo, "$0  Mﾌ1.pfm")
                                If FSSw <> 1 Then
                                    PrintLine(PdtFNo, "$0  Mﾌ5.pfm")
                                End If
                                If FSSw = 3 Then
                                    PrintLine(PdtFNo, "$0  Mﾌ3.pfm")
                                End If

                                ' FSSw = 3 switches these headings to the $1 template form, the
                                ' same rule as in the baseline footing section.
                                If FSSw <> 3 Then
                                    PrintLine(PdtFNo, "$0  L3.pfm")
                                Else
                                    PrintLine(PdtFNo, "$1  L3.pfm")
                                End If

                                PrintLine(PdtFNo, "01    " & Mj波の山M)
                                PrintLine(PdtFNo, "02      モーメント、せん断力")
                                Get_HMSFu(PdtFNo, 1, D)
                                If FSSw <> 3 Then
                                    PrintLine(PdtFNo, "$0  L3.pfm")
                                Else
                                    PrintLine(PdtFNo, "$1  L3.pfm")
                                End If

                                PrintLine(PdtFNo, "01    " & Mj波の谷M)
                                PrintLine(PdtFNo, "02      モーメント、せん断力")
                                Get_HMSFu(PdtFNo, 2, D)
                                PrintLine(PdtFNo, "$1  L3.pfm")
                                PrintLine(PdtFNo, "01   断面力のまとめ")
                                Put_HMFu(PdtFNo, D)

                                ' Get_NiMFu and Put_NiMFu run whenever either bending flag is set.
                                ' The tracking below then reads the C or T location only for the
                                ' bits actually present.
                                If (ZAtu0(D, KanSw) And 1) > 0 Or (ZAtu0(D, KanSw) And 2) > 0 Then
                                    Get_NiMFu(D)
                                    Put_NiMFu(PdtFNo, D)
                                End If

                                ' The shear heading is chosen from the footing (SJ) and face (SK)
                                ' stored in the baseline shear search.
                                If (ZAtu0(D, KanSw) And 4) > 0 Then
                                    I = HirouR(D).SJ
                                    J = HirouR(D).SK
                                    If J = 1 And I = 1 Then

                                        PrintLine(PdtFNo, "$1  L4.pfm")
                                        PrintLine(PdtFNo, "02   せん断力に対する疲労寿命")
                                        PrintLine(PdtFNo, "03    港外側フーチング上側")

                                    ElseIf J = 2 And I = 1 Then

                                        PrintLine(PdtFNo, "$1  L3.pfm")
                                        PrintLine(PdtFNo, "02    港外側フーチング下側")
                                    ElseIf J = 1 And I = 2 Then

                                        PrintLine(PdtFNo, "$1  L3.pfm")
                                        PrintLine(PdtFNo, "02    港内側フーチング上側")

                                    ElseIf J = 2 And I = 2 Then

                                        PrintLine(PdtFNo, "$1  L3.pfm")
                                        PrintLine(PdtFNo, "02    港内側フーチング下側")

                                    End If

                                    Get_NiSFu(J, I, HKK1(J, I, 0, KanSw), HKK2(J, I, 0, KanSw), Hokyou(I).Kin)

                                    Put_NiSFu(PdtFNo, J, I)
                                End If
                                '引っ張り側のNiが２つ出た場合は上側のものとする

                                K = 1

                                ' Footing tracking always reads row 1 of Hirou2, so only
                                ' upper-side Ni is used even when both sides give a tension Ni.
                                If (ZAtu0(D, KanSw) And 1) > 0 Then
                                    J = HirouR(D).CJ
                                    I = HirouR(D).CK
                                    If Hirou2(1, J).HNi(I) <= 2000000.0# Then
                                        HirouR(D).CRunk = JR
                                        HirouR(D).CZrd(JR) = Hirou2(1, J).HZrd(I)
                                        HirouR(D).CNi(JR) = Hirou2(1, J).HNi(I)
                                    Else
                                        UpperSw = 1
                                        HirouR(D).COK = HirouR(D).CRunk + 1
                                        If JR = HirouR(D).COK Then
                                            HirouR(D).CZrd(JR) = Hirou2(1, J).HZrd(I)
                                            HirouR(D).CNi(JR) = Hirou2(1, J).HNi(I)
                                        End If
                                    End If
                                Else
                                    UpperSw = 1
                                End If

                                If (ZAtu0(D, KanSw) And 2) > 0 Then
                                    J = HirouR(D).TJ
                                    I = HirouR(D).TK
                                    If Hirou2(1, J).HNi(I) <= 2000000.0# Then
                                        HirouR(D).TRunk = JR
                                        HirouR(D).TZrd(JR) = Hirou2(1, J).HZrd(I)
                                        HirouR(D).TNi(JR) = Hirou2(1, J).HNi(I)
                                    Else
                                        LowerSw = 1
                                        HirouR(D).TOK = HirouR(D).TRunk + 1
                                        If JR = HirouR(D).TOK Then
                                            HirouR(D).TZrd(JR) = Hirou2(1, J).HZrd(I)
                                            HirouR(D).TNi(JR) = Hirou2(1, J).HNi(I)
                                        End If
                                    End If
                                Else
                                    LowerSw = 1
                                End If

                                If (ZAtu0(D, KanSw) And 4) > 0 Then
                                    J = HirouR(D).SJ
                                    I = HirouR(D).SK
                                    ' SendanH(SK, SJ) is read as (face, footing), matching how
                                    ' Get_NiSFu filled it. Only Ni1 is compared against 2×10^6.
                                    If SendanH(I, J).Ni1 <= 2000000.0# Then
                                        HirouR(D).SRunk = JR
                                        HirouR(D).SVrd(JR) = SendanH(I, J).Vrd
                                        HirouR(D).SNi(JR) = SendanH(I, J).Ni1
                                    Else
                                        SomeSw = 1
                                        HirouR(D).SOK = HirouR(D).SRunk + 1
                                        If JR = HirouR(D).SOK Then
                                            HirouR(D).SVrd(JR) = SendanH(I, J).Vrd
                                            HirouR(D).SNi(JR) = SendanH(I, J).Ni1
                                        End If
                                    End If
                                Else
                                    SomeSw = 1
                                End If

                            End If

                            ' The rank loop stops only when the concrete, rebar and shear sides
                            ' have all latched; unflagged sides latch at once.
                            If UpperSw = 1 And LowerSw = 1 And SomeSw = 1 Then Exit For
                        Next

                        If (ZAtu0(D, KanSw) And 1) > 0 Then
                            PrintLine(PdtFNo, "$M3 等価繰り返し回数コンクリート")
                            Get等価Ni_C(PdtFNo, D, 1, KanSw)
                        End If

                        If (ZAtu0(D, KanSw) And 2) > 0 Then
                            PrintLine(PdtFNo, "$M3 等価繰り返し回数鉄筋")
                            Get等価Ni_T(PdtFNo, D, 1, KanSw)
                        End If

                        If (ZAtu0(D, KanSw) And 4) > 0 Then
                            PrintLine(PdtFNo, "$M3 等価繰り返し回数せん断")
                            Get等価Ni_S(PdtFNo, D, 1)
                        End If

                        ' Any of CHNT, THNT or SHNT above 1 gives Ni判定Kaku = 1. With せん断Sw = 2 the
                        ' shear value is ignored and only the bending results decide.
                        If HirouR(D).CHNT > 1.0# Or HirouR(D).THNT > 1.0# Or HirouR(D).SHNT > 1.0# Then
                            Ni判定Kaku(D, KanSw) = 1
                            If せん断Sw = 2 Then
                                If HirouR(D).CHNT > 1.0# Or HirouR(D).THNT > 1.0# Then
                                    Ni判定Kaku(D, KanSw) = 1
                                Else
                                    Ni判定Kaku(D, KanSw) = 0
                                End If
                            End If
                        Else
                            Ni判定Kaku(D, KanSw) = 0
                        End If

                    End If

                Next
            End If
        End If
' Every path ends here, including the jumps for no active rank and for 疲労Sw = 1.
NIEnd1:

        ' The function has no As clause, so it returns Object, and Nothing is always returned. Its
        ' results exist only in the module arrays and the report file.
        Return Nothing
    End Function

End Module
