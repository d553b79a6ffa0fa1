''' <summary>
''' Writes two report data files and builds the bottom-slab load tables that feed them. 帳票2 writes
''' K20荷重.pdt in a fixed order: floating state, installation, completed-state side-wall internal
''' loads, wave pressure, dynamic water pressure, and then the governing bottom-slab loads. Along
''' the way it stores results in the shared arrays SSK, GP, gPTKI, gBTKI and gPTKISEI. For each wave
''' state it calls KKTeiBo, which fills gTKI04 to gTKI21 and gTKIETC, sums them into gTKI08, and
''' leaves a copy in gTKI09 for 帳票2 to clone. 帳票3 writes K30モーメント.pdt, corrects corner moments held
''' in A1X, and reads gPTKI(21) to gPTKI(24), which 帳票2 fills. Much of the data between calls passes
''' through the shared scratch array U, especially U(70) and U(71).
''' </summary>
Module MdlKajyuK
    '---------------------------------------------------------------------------------
    '
    '   [機能]    堤軸方向計算書　荷重
    '
    '   [IN]      OutFlg      出力フラグ
    '
    '   [OUT]     なし
    '
    '   [RETRUN]  なし
    '
    '---------------------------------------------------------------------------------
    Public Sub 帳票2(ByVal OutFlg As Integer)
        ' Wall or slot index, reused section by section. It selects the SSK(1).U, SSK(1).H1 and
        ' SSK(1).H2 slot, the CHakou column and the H1Name entry for the wall being written.
        Dim i2 As Integer
        ' Filled by Set_KMKeta. Every funMarume call in this routine passes KMKeta as its rounding
        ' argument, so all stored loads share one rounding.
        Dim KMKeta As Double
        Dim KMKeta2 As Double
        Dim KMFmt As String
        Dim KMFmt2 As String

        ' KM係数丸め桁数設定
        Call Set_KMKeta(KMKeta, KMKeta2, KMFmt, KMFmt2)

        ' 幾何量再設定
        Call Set_PHi()

        ' Shared loop counter, also reused for the ZAX1 resets, the label splits and the
        ' accumulator clears further down.
        Dim j As Integer

        'テキストファイルのオープン
        Dim fno As Integer = FreeFile()
        ' Output mode replaces any earlier K20荷重.pdt.
        FileOpen(fno, APP_PATH & "\K20荷重.pdt", OpenMode.Output)

        ' SlitSw only changes the title wording; with SlitSw other than 0 the title carries the
        ' 標準部 suffix.
        If SlitSw = 0 Then
            PrintLine(fno, "設計荷重")
        Else
            PrintLine(fno, "設計荷重－標準部")
        End If
        ' The second line of the file is the stamp line that DateTimeforPrn2 builds from the file
        ' name.
        PrintLine(fno, DateTimeforPrn2("K20荷重.pdt"))

        ' The whole floating-state block, including its own $M0 heading, is written only when
        ' gkntFnl.Fu is 1. The installation block below relies on this when it decides whether to
        ' print $M0.
        If gkntFnl.Fu = 1 Then
            '浮遊時

            If SlitSw = 0 Then
                PrintLine(fno, "$M0 設計荷重")
            Else
                PrintLine(fno, "$M0 設計荷重－標準部")
            End If
            ' Lines starting with "$" carry headings or template names; lines starting with a
            ' two-digit code carry one formatted value each.
            PrintLine(fno, "$1  L1.pfm")
            PrintLine(fno, "$M1 浮遊時")

            '摩擦無時
            If 摩Sw = 1 Then
                ' The template name must follow 摩Sw so that it matches the two U(1) formulas
                ' below, which differ in whether the mat is deducted.
                PrintLine(fno, "$0  浮K1.pfm")

            Else
                PrintLine(fno, "$0  浮K2.pfm")
            End If
            ' Extra height above the draft that is added to the water column in both U(0) and
            ' U(1).
            Dim Kinohi As Double
            ' The allowance above draft is the remaining height, capped at 1.0 and not floored.
            ' Example: top 10, bottom 0, draft 8.5 gives 1.5, capped to 1.0; draft 9.4 gives 0.6.
            If (gKJotan - gKKatan - gWL.Kissui) < 1 Then
                Kinohi = (gKJotan - gKKatan - gWL.Kissui)
            Else
                Kinohi = 1.0
            End If

            ' The floating state stores its load only in PS; PU is cleared so that no earlier
            ' value survives in SSK(1).Fu.
            SSK(1).Fu.PU = 0

            ' Example with TTJ(5)=10: draft 8.5, allowance 1.0, Tei 0.6, Mat 0.1 gives (8.5 + 1.0
            ' − 0.3 − 0.1) × 10 = 91.0.
            U(0) = funMarume((gWL.Kissui + Kinohi - gAtu.Tei * 0.5 - gAtu.Mat) * TTJ(5), KMKeta, 0)
            ' SSK(1).Fu keeps the floating result together with the label 浮遊時 for later reports,
            ' and GP(1) mirrors the same value.
            SSK(1).Fu.PS = U(0)
            SSK(1).Fu.Z = "浮遊時"
            PrintLine(fno, "10  " & Format_DP(8, KetaKSw, SSK(1).Fu.PS))
            GP(1) = SSK(1).Fu.PS

            ' With 摩Sw=1 the mat thickness is not deducted, matching the 浮K1 template chosen
            ' above.
            If 摩Sw = 1 Then
                ' U(1) is the upward water term. With the earlier example and 摩Sw=1 it is (8.5 +
                ' 1.0) × 10 = 95.0; with a 0.1 mat deducted it is 94.0.
                U(1) = funMarume((gWL.Kissui + Kinohi) * TTJ(5), KMKeta, 0)
            Else
                U(1) = funMarume((gWL.Kissui + Kinohi - gAtu.Mat) * TTJ(5), KMKeta, 0)
            End If
            ' U(2) totals the slab and ballast weights plus the mat weight. Example: Tei 0.6 ×
            ' TTJ(1)=24 gives 14.4, no ballast, and Mat 0.1 × TTJ(8)=20 gives 2.0, a total of 16.4
            ' that is negated to -16.4 on the next line.
            U(2) = funMarume(gAtu.Tei * TTJ(1) + gAtu.Ballast1 * TTJ(6) + _
            gAtu.Ballast2 * TTJ(9) + gAtu.Mat * TTJ(8), KMKeta, 0)
            U(2) = -U(2)

            ' The net floating load is the rounded sum of the water term and the negated weights.
            ' Example: 94.0 + (-16.4) = 77.6, printed under code 34.
            GP(3) = funMarume(U(1) + U(2), KMKeta, 0)

            PrintLine(fno, "00  " & Format_DP(6, 3, gWL.Kissui))
            PrintLine(fno, "20  " & Format_DP(5, 3, Kinohi))
            PrintLine(fno, "02  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(fno, "13  " & Format_DP(8, KetaKSw, U(1)))
            PrintLine(fno, "01  " & Format_DP(6, 3, gAtu.Tei))
            PrintLine(fno, "03  " & Format_DP(6, 3, -gAtu.Tei))
            PrintLine(fno, "04  " & Format_DP(6, 2, TTJ(1)))
            PrintLine(fno, "06  " & Format_DP(6, 3, -gAtu.Ballast1))
            PrintLine(fno, "07  " & Format_DP(6, 2, TTJ(6)))
            PrintLine(fno, "60  " & Format_DP(6, 3, -gAtu.Ballast2))
            PrintLine(fno, "61  " & Format_DP(6, 2, TTJ(9)))
            PrintLine(fno, "14  " & Format_DP(8, KetaKSw, U(2)))
            PrintLine(fno, "50  " & Format_DP(6, 3, gAtu.Mat))
            PrintLine(fno, "05  " & Format_DP(6, 3, -gAtu.Mat))
            PrintLine(fno, "40  " & Format_DP(6, 2, TTJ(8)))
            PrintLine(fno, "34  " & Format_DP(8, KetaKSw, GP(3)))
            ' Only the floating figure depends on OutFlg; the installation figure further down is
            ' always written.
            If OutFlg > 0 Then
                Call Zu浮遊時(fno, 設計Sw)
            End If

        End If

        ' The $M0 heading is printed here only when the floating section did not already print it.
        If gkntFnl.Fu = 1 Then
            ' Without a floating block the $M0 and $1 lines come from the Else branch; with one
            ' they are already printed, so only the $M1 and $1 lines are written here.
            If 据付Sw = 1 Then
                PrintLine(fno, "$M1 据付時")
                PrintLine(fno, "$1  L1.pfm")
            Else
                PrintLine(fno, "$M1 据付時(短期荷重)")
                PrintLine(fno, "$1  L1.pfm")
            End If
        Else
            PrintLine(fno, "$M0 設計荷重")
            PrintLine(fno, "$1  L1.pfm")
            PrintLine(fno, "$M1 据付時")
        End If
        If 据付Sw = 1 Then
            ' With 据付Sw=1 the load is divided by 1.5; otherwise the full value is used and the
            ' heading is marked as short-term. Example: TTJ(5)=10 gives 6.667 or 10.
            GP(5) = funMarume(1 * TTJ(5) / 1.5, KMKeta, 0)
            ' The template chosen here, 据付a or 据付b, must agree with the divisor applied to GP(5).
            PrintLine(fno, "$0  据付a.pfm")
            PrintLine(fno, "02  " & Format_DP(8, KetaKSw, GP(5)))
        Else
            GP(5) = funMarume(1 * TTJ(5), KMKeta, 0)
            PrintLine(fno, "$0  据付b.pfm")
            PrintLine(fno, "02  " & Format_DP(8, KetaKSw, GP(5)))
        End If

        ' Code 00 and code 01 both print TTJ(5), undivided, whichever 据付Sw branch was taken.
        PrintLine(fno, "00  " & Format_DP(6, 2, TTJ(5)))
        PrintLine(fno, "01  " & Format_DP(7, KetaKSw, 1 * TTJ(5)))

        ' Zu据付時 is called unconditionally, after both the GP(5) lines and the TTJ(5) lines have
        ' been written.
        Call Zu据付時(fno, 設計Sw)

        ' The completed-state section begins here. An empty 00 record is written before the
        ' side-wall internal-load subsection.
        PrintLine(fno, "$M1 完成後")
        PrintLine(fno, "$1  L1.pfm")
        PrintLine(fno, "00  ")
        Dim EWL2 As Double

        EWL2 = 0.0                                  '副検等地震波作用状態WL(検討用)
        PrintLine(fno, "$M2 側壁－内部荷重")
        PrintLine(fno, "$0  L0.pfm")

        Dim i As Integer
        Dim KS_ExHe As Integer
        Dim XWL As Double
        Dim RSz21 As Double

        ' Wall 0 is handled first. KS_ExHe starts equal to that wall index and replaces it as the
        ' second argument to KS.
        i2 = 0
        KS_ExHe = i2
        '#####2010   端部スパンが異なる場合に大きい方採用    full2008    2010 07 28
        '肉厚部でない振計算
        RSz21 = 0.0
        ' When 函Sw=0 and the end spans differ, the larger end span is used. KS_ExHe becomes 3 only
        ' when the last end span is the larger one.
        If (函Sw = 0 And SpanFlg(1) = 1) Then

            If RSz1(0) < RSz1(RNum1 - 1) Then
                KS_ExHe = 3
            End If
            ' RSz21 remains 0 unless 函Sw=0 and SpanFlg(1)=1, so SKZ for wall 0 receives a nonzero
            ' end-span size only in that case. Example: end spans 4.2 and 4.5 give 4.5 and set
            ' KS_ExHe to 3.
            RSz21 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
        End If
        ' The completed-state water level for walls 0, 1 and 2 comes from Get_XWL(1, 0). Wall 3
        ' uses Get_XWL(1, 1) instead.
        XWL = Get_XWL(1, 0)
        '#####2010   端部スパンが異なる場合に大きい方採用    full2008    2010 07 28
        If (函Sw = 0 And SpanFlg(1) = 1) Then
            ' The note about differing end spans is printed only in this case.
            RSz21 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
            PrintLine(fno, "$0  L1.pfm")
            PrintLine(fno, "00    端室のスパンが異なるため" & "大きい方の" & Format(RSz21, "0.000") & "mを採用する")
        End If
        ' U(70) and U(71) are read right after KS and before SKZ; keep that order.
        Call KS(fno, KS_ExHe, 1, XWL, 0.0, 0)
        ' GP(10) and GP(11) keep wall 0's pair for later use, and SSK(1).U(0) keeps the same pair
        ' as the baseline that the dynamic-water section compares against.
        GP(10) = U(70)
        GP(11) = U(71)
        SSK(1).U(i2).PU = U(70)
        SSK(1).U(i2).PS = U(71)
        SSK(1).U(i2).Z = "完成後内から"

        ' A CHakou value below 0.0001 counts as none: mode 11 is used and 0 is passed instead of
        ' the value.
        If CHakou(0, i2) < 0.0001 Then
            ' Wall 0 and wall 3 use SKZ modes 11 and 13, while walls 1 and 2 use 12 and 14. Wall 0
            ' is the only one that receives RSz21.
            Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 11, XWL, 0, i2, RSz21)
        Else
            Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 13, XWL, CHakou(0, i2), i2, RSz21)
        End If

        ' Slot 3 is seeded from slot 0 so it holds values when 函Sw=0; it is recomputed just below
        ' when 函Sw=1.
        i2 = 3
        SSK(1).U(i2).PU = SSK(1).U(0).PU
        SSK(1).U(i2).PS = SSK(1).U(0).PS
        SSK(1).U(i2).Z = SSK(1).U(0).Z
        ' With 函Sw=1, wall 3 gets its own KS and SKZ pass, which overwrites the slot-3 values
        ' copied from wall 0 above.
        If 函Sw = 1 Then
            i2 = 3
            EWL2 = 0.0                                  '副検等地震波作用状態WL(検討用)
            ' Wall 3 reads the second Get_XWL variant, unlike walls 0, 1 and 2.
            XWL = Get_XWL(1, 1)
            PrintLine(fno, "$1  L1.pfm")
            Call KS(fno, i2, 1, XWL, 0.0, 0)
            SSK(1).U(i2).PU = U(70)
            SSK(1).U(i2).PS = U(71)
            SSK(1).U(i2).Z = "完成後内から"

            If CHakou(0, i2) < 0.0001 Then
                Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 11, XWL, 0, i2, 0.0)
            Else
                Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 13, XWL, CHakou(0, i2), i2, 0.0)
            End If
        End If

        ' Wall 1 follows the same sequence: KS, store U(70) and U(71), then SKZ. Its pair is also
        ' kept in GP(14) and GP(15).
        i2 = 1

        EWL2 = 0.0                                  '副検等地震波作用状態WL(検討用)
        XWL = Get_XWL(1, 0)
        PrintLine(fno, "$1  L1.pfm")
        Call KS(fno, i2, 1, XWL, 0.0, 0)
        GP(14) = U(70)
        GP(15) = U(71)
        SSK(1).U(i2).PU = U(70)
        SSK(1).U(i2).PS = U(71)
        SSK(1).U(i2).Z = "完成後内から"

        If CHakou(0, i2) < 0.0001 Then
            ' Mode 12 applies without CHakou and mode 14 with it. The same threshold of 0.0001
            ' used for wall 0 decides between them.
            Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 12, XWL, 0, i2, 0.0)
        Else
            Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 14, XWL, CHakou(0, i2), i2, 0.0)
        End If

        ' Wall 2 keeps its pair in GP(18) and GP(19). It is the only wall whose water level can
        ' switch to gWL.RWL(1).
        i2 = 2
        EWL2 = 0.0                                  '副検等地震波作用状態WL(検討用)
        XWL = Get_XWL(1, 0)
        ' Only this wall switches to gWL.RWL(1), and only when both 係防Sw=1 and 内部水圧Sw=1.
        If 係防Sw = 1 And 内部水圧Sw = 1 Then
            XWL = gWL.RWL(1)
        End If
        PrintLine(fno, "$1  L1.pfm")
        Call KS(fno, i2, 1, XWL, 0.0, 0)
        GP(18) = U(70)
        GP(19) = U(71)
        SSK(1).U(i2).PU = U(70)
        SSK(1).U(i2).PS = U(71)
        SSK(1).U(i2).Z = "完成後内から"

        If CHakou(0, i2) < 0.0001 Then
            Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 12, XWL, 0, i2, 0.0)
        Else
            Call SKZ(fno, d(0).Top, d(0).Btm, S(0).Btm, S2(0).Btm, ΔS(0).Btm, U(70), U(71), 0, 0, U(9), 14, XWL, CHakou(0, i2), i2, 0.0)
        End If


        '副検等地震作用状態
        If 係防Sw = 2 Then
            ' GPnum is shared by every wall group below, so a single 側壁－波圧 heading covers all of
            ' them.
            Dim GPnum As Integer = 0
            Dim HNo As Integer
            ' ZAX1 holds an (upper, lower) pair for each tide index at positions 2i and 2i+1. Only
            ' the first six entries are passed to Set_HGP, so position 6 to 7 is cleared but never
            ' read.
            Dim ZAX1(4 * 2 - 1) As Double
            ' ZoBW0 gives the state labels that are printed in headings and passed to Set_HGP. The
            ' third label is built from gWL.XWLName.
            Dim ZoBW0(3) As String
            '副設計荷重作用状態   H.W.L時：0   L.W.L時：1   地震W.L. : 2   経年変化状態荷重No.3
            ZoBW0(0) = "H.W.L時"
            ZoBW0(1) = "L.W.L時"
            ZoBW0(2) = gWL.XWLName & "時"
            ZoBW0(3) = "予備"

            i2 = 1

            ' For this wall the tide switches and HCheck are read with column 0, while the header
            ' and the SSK slot use index 1.
            HNo = 0
            ' ZAX1 is cleared before each wall group so that pairs from the previous group do not
            ' leak into Set_HGP.
            For j = 0 To 7
                ZAX1(j) = 0.0
            Next
            For i = 0 To 2 '副設計荷重作用状態   H.W.L時：0   L.W.L時：1   地震W.L. : 2   経年変化状態荷重No.3
                ' A tide index is computed only when its switch is 1 and HCheck for it is
                ' positive. HNo selects the switch column and the HCheck plane.
                If 検討潮位Sw(i, HNo) = 1 Then
                    If HCheck(i, 1, HNo) > 0 Then
                        ' GPnum makes the wave-pressure heading print once, before the first
                        ' computed state of any wall group.
                        If GPnum = 0 Then
                            PrintLine(fno, "$M2 側壁－波圧")
                            GPnum = 1
                        End If
                        ' Each computed state writes a $N3 index line and an 01 title line, both
                        ' built as the wall name plus the state label.
                        PrintLine(fno, "$1  L0.pfm")
                        PrintLine(fno, "$N3 " & H1Name(i2) & " " & ZoBW0(i))
                        PrintLine(fno, "$0  L2.pfm")
                        PrintLine(fno, "01   " & H1Name(i2) & " " & ZoBW0(i))

                        ' HKC runs first and HKZ second for the same tide index and column. The
                        ' pair that HKZ leaves in U(70) and U(71) is what gets stored.
                        Call HKC(fno, i, 1, HNo)
                        Call HKZ(fno, U(1), U(2), U(70), U(71), i, HNo)
                    End If
                End If
                ' In this group the pair is stored for every tide index, including skipped ones,
                ' so a skipped index carries whatever U(70)/U(71) held from the previous call.
                ZAX1(i * 2) = U(70)
                ZAX1(i * 2 + 1) = U(71)
            Next

            ' Set_HGP writes GP(22), GP(23), GP(40), GP(41), ZoS(1) and ZoS(2), and every wall
            ' group reuses these. They must be copied into SSK before the next Set_HGP call.
            Call Set_HGP(GP(22), GP(23), GP(40), GP(41), ZoS(1), ZoS(2), ZAX1(0), ZAX1(1), ZAX1(2), ZAX1(3), ZAX1(4), ZAX1(5), ZoBW0(0), ZoBW0(1), ZoBW0(2), 荷重比較SSw)

            ' H1 takes the GP(22)/GP(23) pair and label ZoS(1); H2 takes the GP(40)/GP(41) pair
            ' and label ZoS(2). Both go into the slot of the wall just processed.
            SSK(1).H1(i2).PU = GP(22)
            SSK(1).H1(i2).PS = GP(23)
            SSK(1).H1(i2).Z = ZoS(1)
            SSK(1).H2(i2).PU = GP(40)
            SSK(1).H2(i2).PS = GP(41)
            SSK(1).H2(i2).Z = ZoS(2)

            ' Wall 2 uses i2 both for its switch column and for its SSK slot. In the first group
            ' these two indices differ.
            i2 = 2

            For j = 0 To 7
                ZAX1(j) = 0.0
            Next
            For i = 0 To 2 '副設計荷重作用状態   H.W.L時：0   L.W.L時：1   地震W.L. : 2   経年変化状態荷重No.3
                If 検討潮位Sw(i, i2) = 1 Then
                    If HCheck(i, 1, i2) > 0 Then
                        If GPnum = 0 Then
                            PrintLine(fno, "$M2 側壁－波圧")
                            GPnum = 1
                        End If
                        PrintLine(fno, "$1  L0.pfm")
                        PrintLine(fno, "$N3 " & H1Name(i2) & " " & ZoBW0(i))
                        PrintLine(fno, "$0  L2.pfm")
                        PrintLine(fno, "01   " & H1Name(i2) & " " & ZoBW0(i))

                        Call HKC(fno, i, 1, i2)
                        Call HKZ(fno, U(1), U(2), U(70), U(71), i, i2)
                        ' In this group the pair is stored only when the tide index was computed,
                        ' so a skipped index stays at the zero set just above.
                        ZAX1(i * 2) = U(70)
                        ZAX1(i * 2 + 1) = U(71)
                    End If
                End If
            Next
            Call Set_HGP(GP(22), GP(23), GP(40), GP(41), ZoS(1), ZoS(2), ZAX1(0), ZAX1(1), ZAX1(2), ZAX1(3), ZAX1(4), ZAX1(5), ZoBW0(0), ZoBW0(1), ZoBW0(2), 荷重比較SSw)
            SSK(1).H1(i2).PU = GP(22)
            SSK(1).H1(i2).PS = GP(23)
            SSK(1).H1(i2).Z = ZoS(1)
            SSK(1).H2(i2).PU = GP(40)
            SSK(1).H2(i2).PS = GP(41)
            SSK(1).H2(i2).Z = ZoS(2)

            ' The third wave-pressure group runs only with 函Sw=1 and writes SSK slot 0. After this
            ' group, SSK(1).H1 and H2 hold entries for slots 1 and 2, plus slot 0 when 函Sw=1.
            If 函Sw = 1 Then
                i2 = 0

                For j = 0 To 7
                    ZAX1(j) = 0.0
                Next
                For i = 0 To 2 '副設計荷重作用状態   H.W.L時：0   L.W.L時：1   地震W.L. : 2   経年変化状態荷重No.3
                    ' This group fills SSK slot 0 but reads the tide switches from column 1 and
                    ' appends H3Name(0) to the wall name.
                    If 検討潮位Sw(i, i2 + 1) = 1 Then
                        If HCheck(i, 1, i2 + 1) > 0 Then
                            If GPnum = 0 Then
                                PrintLine(fno, "$M2 側壁－波圧")
                                GPnum = 1
                            End If
                            PrintLine(fno, "$1  L0.pfm")
                            PrintLine(fno, "$N3 " & H1Name(i2) & H3Name(0) & " " & ZoBW0(i))
                            PrintLine(fno, "$0  L2.pfm")
                            PrintLine(fno, "01   " & H1Name(i2) & H3Name(0) & " " & ZoBW0(i))

                            Call HKC(fno, i, 1, i2 + 1)
                            Call HKZ(fno, U(1), U(2), U(70), U(71), i, i2 + 1)
                        End If
                    End If
                    ' Like the first group, and unlike wall 2's group, this stores the pair for
                    ' every tide index, including one that was skipped.
                    ZAX1(i * 2) = U(70)
                    ZAX1(i * 2 + 1) = U(71)
                Next
                Call Set_HGP(GP(22), GP(23), GP(40), GP(41), ZoS(1), ZoS(2), ZAX1(0), ZAX1(1), ZAX1(2), ZAX1(3), ZAX1(4), ZAX1(5), ZoBW0(0), ZoBW0(1), ZoBW0(2), 荷重比較SSw)
                SSK(1).H1(i2).PU = GP(22)
                SSK(1).H1(i2).PS = GP(23)
                SSK(1).H1(i2).Z = ZoS(1)
                SSK(1).H2(i2).PU = GP(40)
                SSK(1).H2(i2).PS = GP(41)
                SSK(1).H2(i2).Z = ZoS(2)
            End If

        End If

        ' The dynamic-water section is written only when gDoS exceeds 1e-6.
        If gDoS > 0.000001 Then
            '移動時に作用する水圧
            PrintLine(fno, "$M2 側壁－動水圧")
            ' The $1 L1.pfm line follows the 側壁－動水圧 heading once. Each wall then adds its own $0
            ' or $1 line through HakFlg.
            PrintLine(fno, "$1  L1.pfm")

            ' HakFlg is 0 until the first wall with gDoSw=1 is printed, so the walls may be
            ' switched off in any combination.
            Dim HakFlg As Integer

            HakFlg = 0

            'なんと、外力計算においてpdtなし(T_C不要)
            i2 = 0
            Dim HekiName As String
            Dim GpPR2 As Double
            Dim GpPL2 As Double

            EWL2 = 0.0      '副検等地震波作用状態WL(検討用)
            ' Wall 0's dynamic-water pass uses the same water level and end-span rule as its
            ' completed-state pass, so the two results can be compared.
            XWL = Get_XWL(1, 0)
            '#####2010   端部スパンが異なる場合に大きい方採用    full2008    2010 07 28
            RSz21 = 0.0
            If (函Sw = 0 And SpanFlg(1) = 1) Then
                If RSz1(0) < RSz1(RNum1 - 1) Then
                    KS_ExHe = 3
                End If
                RSz21 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
            End If

            ' Each of the four walls is written only when its gDoSw entry is 1. Wall 3 also needs
            ' 函Sw=1.
            If gDoSw(i2) = 1 Then
                ' Wall 0 takes its printed name from Get_HekiName, while walls 1 to 3 use H1Name,
                ' with wall 3 adding H3Name(1).
                HekiName = Get_HekiName(i2)
                PrintLine(fno, "$N3 " & HekiName)
                ' The first wall printed gets "$0 L1.pfm" and later walls get "$1 L1.pfm".
                If HakFlg = 0 Then
                    PrintLine(fno, "$0  L1.pfm")
                    HakFlg = 1
                Else
                    PrintLine(fno, "$1  L1.pfm")
                End If
                PrintLine(fno, "00     " & HekiName)
                '#####2010   端部スパンが異なる場合に大きい方採用    full2008    2010 07 28
                If (函Sw = 0 And SpanFlg(1) = 1) Then
                    RSz21 = Math.Max(RSz1(0), RSz1(RNum1 - 1))
                    PrintLine(fno, "$0  L1.pfm")
                    PrintLine(fno, "00    端室のスパンが異なるため" & "大きい方の" & Format(RSz21, "0.000") & "mを採用する")
                End If
                ' KSD_Kai runs before SKZ_Pdw for the same wall and water level. The comparison
                ' below reads the pair from U(70) and U(71) after SKZ_Pdw.
                Call KSD_Kai(fno, i2, XWL, 1)

                Call SKZ_Pdw(fno, i2, U(70), U(71), U(9), XWL, CHakou(0, i2), RSz21)

                ' Dynamic-water results are divided by 1.5 before comparison. They replace the
                ' stored internal load only when their sum is larger: U(70)=30, U(71)=15 gives
                ' 20+10=30, which replaces a stored 12+13=25.
                GpPR2 = funMarume(U(70) / 1.5, KMKeta, 0)
                GpPL2 = funMarume(U(71) / 1.5, KMKeta, 0)
                ' When the sums are equal the completed-state values stay. When dynamic water
                ' wins, the slot label becomes 動水圧, so later readers can tell which state governs.
                If SSK(1).U(i2).PU + SSK(1).U(i2).PS < GpPR2 + GpPL2 Then
                    SSK(1).U(i2).PU = GpPR2
                    SSK(1).U(i2).PS = GpPL2
                    SSK(1).U(i2).Z = "動水圧"
                End If

            End If

            i2 = 1
            EWL2 = 0.0      '副検等地震波作用状態WL(検討用)
            ' Wall 1 uses the plain completed-state water level, with no RWL switch and no
            ' end-span note.
            XWL = Get_XWL(1, 0)

            ' Walls 1 to 3 pass 0 as the end-span size to SKZ_Pdw; only wall 0 can use the larger
            ' end span.
            RSz21 = 0.0


            If gDoSw(i2) = 1 Then
                HekiName = H1Name(i2)
                PrintLine(fno, "$N3 " & HekiName)
                If HakFlg = 0 Then
                    PrintLine(fno, "$0  L1.pfm")
                    HakFlg = 1
                Else
                    PrintLine(fno, "$1  L1.pfm")
                End If
                PrintLine(fno, "00     " & HekiName)
                Call KSD_Kai(fno, i2, XWL, 1)

                Call SKZ_Pdw(fno, i2, U(70), U(71), U(9), XWL, CHakou(0, i2), RSz21)

                GpPR2 = funMarume(U(70) / 1.5, KMKeta, 0)
                GpPL2 = funMarume(U(71) / 1.5, KMKeta, 0)
                If SSK(1).U(i2).PU + SSK(1).U(i2).PS < GpPR2 + GpPL2 Then
                    SSK(1).U(i2).PU = GpPR2
                    SSK(1).U(i2).PS = GpPL2
                    SSK(1).U(i2).Z = "動水圧"
                End If

            End If

            i2 = 2
            RSz21 = 0.0
            EWL2 = 0.0      '副検等地震波作用状態WL(検討用)
            ' The same 係防Sw and 内部水圧Sw test as in the completed-state pass picks wall 2's water
            ' level, so both passes use the same level.
            If 係防Sw = 1 And 内部水圧Sw = 1 Then
                XWL = gWL.RWL(1)
            Else
                XWL = Get_XWL(1, 0)
            End If
            If gDoSw(i2) = 1 Then
                HekiName = H1Name(i2)
                PrintLine(fno, "$N3 " & HekiName)
                If HakFlg = 0 Then
                    PrintLine(fno, "$0  L1.pfm")
                    HakFlg = 1
                Else
                    PrintLine(fno, "$1  L1.pfm")
                End If
                PrintLine(fno, "00     " & HekiName)
                Call KSD_Kai(fno, i2, XWL, 1)

                Call SKZ_Pdw(fno, i2, U(70), U(71), U(9), XWL, CHakou(0, i2), RSz21)

                GpPR2 = funMarume(U(70) / 1.5, KMKeta, 0)
                GpPL2 = funMarume(U(71) / 1.5, KMKeta, 0)
                If SSK(1).U(i2).PU + SSK(1).U(i2).PS < GpPR2 + GpPL2 Then
                    SSK(1).U(i2).PU = GpPR2
                    SSK(1).U(i2).PS = GpPL2
                    SSK(1).U(i2).Z = "動水圧"
                End If
            End If

            i2 = 3
            RSz21 = 0.0
            ' Wall 3 exists only when 函Sw=1.
            If 函Sw = 1 And gDoSw(i2) = 1 Then
                XWL = Get_XWL(1, 0)
                HekiName = H1Name(i2) & H3Name(1)
                PrintLine(fno, "$N3 " & HekiName)
                If HakFlg = 0 Then
                    PrintLine(fno, "$0  L1.pfm")
                    HakFlg = 1
                Else
                    PrintLine(fno, "$1  L1.pfm")
                End If
                PrintLine(fno, "00     " & HekiName)
                Call KSD_Kai(fno, i2, XWL, 1)

                Call SKZ_Pdw(fno, i2, U(70), U(71), U(9), XWL, CHakou(0, i2), RSz21)

                GpPR2 = funMarume(U(70) / 1.5, KMKeta, 0)
                GpPL2 = funMarume(U(71) / 1.5, KMKeta, 0)
                If SSK(1).U(i2).PU + SSK(1).U(i2).PS < GpPR2 + GpPL2 Then
                    SSK(1).U(i2).PU = GpPR2
                    SSK(1).U(i2).PS = GpPL2
                    SSK(1).U(i2).Z = "動水圧"
                End If

            End If

        End If

        ' SSM runs after all side-wall sections and before the bottom-slab headings.
        Call SSM(fno, 函Sw)

        ' The heading names a footing when either end of section 0 has Futype 1. With 函Sw=1 the
        ' heading also says that this is the 法線直角 section.
        If 函Sw = 0 Then
            If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then
                PrintLine(fno, "$M2 底版・フーチング")
            Else
                PrintLine(fno, "$M2 底版")
            End If
        Else
            If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then
                PrintLine(fno, "$M2 底版・フーチング－法線直角方向断面")
            Else
                PrintLine(fno, "$M2 底版－法線直角方向断面")
            End If
        End If

        '#5010006(St)プログラムで指摘された部分を修正
        Dim GPH1(1) As Double
        ' The accumulators hold index 0 and 1 for the two ends, P(0) and P(1), of one point. GPH1
        ' and GPHh1 take the first and second candidates from TKII1, and GPH2 and GPHh2 take those
        ' from ΔTKI.
        Dim GPH2(1) As Double
        Dim GPHh1(1) As Double
        Dim GPHh2(1) As Double
        For j = 0 To 1
            GPH1(j) = 0.0
            GPH2(j) = 0.0
            GPHh1(j) = 0.0
            GPHh2(j) = 0.0
        Next
        ' These are the matching labels for the four accumulators. Set_TGP updates them together
        ' with the values.
        Dim ZoH1 As String
        Dim ZoH2 As String
        Dim ZoHh1 As String
        Dim ZoHh2 As String
        ZoH1 = ""
        ZoH2 = ""
        ZoHh1 = ""
        ZoHh2 = ""

        ' WZA1 and WZB1 hold the short and long halves of each ZoA label, indexed the same way as
        ' the states. Each branch fills only the entries it uses.
        Dim WZA1(19) As String
        Dim WZB1(19) As String

        ' All 37 gPTKI slots are reset from the section-0 base and all 37 gBTKI slots from the
        ' section-1 base. This stops results from an earlier run surviving into slots that this
        ' run leaves unfilled.
        For i = 0 To 36
            gPTKI(i).ini()
            gPTKI(i).Clone(gTKI0)
        Next
        For i = 0 To 36
            gBTKI(i).ini()
            gBTKI(i).Clone(gBKI0)
        Next

        ' The static-state tables gPTKISEI and gBTKISEI are reset in the same way, for 4 tide
        ' indices by 3 columns. Only column 0 is written below.
        For i = 0 To 3
            For j = 0 To 2
                gPTKISEI(i, j).ini()
                gPTKISEI(i, j).Clone(gTKI0)
            Next
        Next
        For i = 0 To 3
            For j = 0 To 2
                gBTKISEI(i, j).ini()
                gBTKISEI(i, j).Clone(gBKI0)
            Next
        Next


        ' 係防Sw=1 takes the first branch, and every other value takes the standard wave-state
        ' branch. Both branches end with the governing values in gPTKI(21) to gPTKI(24).
        If 係防Sw = 1 Then
            '標準部

            Dim NMAX As Integer

            Dim TKII1 As TKIBody
            Dim ΔTKI As TKIBody

            Dim Vcflg As Integer

            ' Section 0 is the 法線直角 section. NMAX comes from it, and the point loops run from 0 to
            ' NMAX+1 to include both end cells.
            i = 0
            NMAX = Get_NMax(i)

            ' SetIti positions each working table on section i's base geometry before TKITool or
            ' the routines above write into them.
            TKII1.SetIti(gTKI0, gBKI0, i)
            ΔTKI.SetIti(gTKI0, gBKI0, i)
            gTKIHan.SetIti(gTKI0, gBKI0, i)

            ' gTKIGou and gTKISet are reset here for 4 by 3 entries, before KTeiK or KTeiK_EX
            ' runs.
            For j = 0 To 3
                For Vcflg = 0 To 2
                    gTKIGou(j, Vcflg).SetIti(gTKI0, gBKI0, i)
                    gTKISet(j, Vcflg).SetIti(gTKI0, gBKI0, i)
                Next
            Next

            ' gPFTKI1 rows 0 to 18 by columns 0 to 3 are reset. KeiExtendSw=1 fills rows 1 to 18
            ' in column 1.
            For j = 0 To 18
                For Vcflg = 0 To 3
                    gPFTKI1(j, Vcflg).SetIti(gTKI0, gBKI0, i)
                Next
            Next

            '#### 2011 堤体伸縮部位置も肉厚位置の荷重をとる    full2011    2011 06 17
            If KeiExtendSw = 0 Then

                ' Only ZoA(1) and ZoA(2) are used in this branch. They label the two states drawn
                ' from gTKISet rows 0 and 2.
                ZoA(1) = gNameL1 & ":" & gNameL1
                ZoA(2) = "地震時:地震時"

                For j = 1 To 2
                    ' Each "short:long" label is split at the first colon; with 荷重比較TSw=2, or with
                    ' no colon, both parts are blank. Example: "地震時:地震時" gives "地震時" and "地震時".
                    If (InStr(ZoA(j), ":") > 0) And (荷重比較TSw <> 2) Then
                        WZA1(j) = Left(ZoA(j), InStr(ZoA(j), ":") - 1)
                        WZB1(j) = Mid(ZoA(j), InStr(ZoA(j), ":") + 1)
                    Else
                        WZA1(j) = ""
                        WZB1(j) = ""
                    End If
                Next

                ' KTeiK runs before both views and before gTKISet is read in the point loop.
                Call KTeiK(i)

                '2014/03/03
                Call KeiJyou_View(0, 1, 0, fno)
                Call KeiJisin_View(2, 1, 0, fno)

                ' Points 0 and NMAX+1 are the two end cells; KKTeiBo treats them as footings when
                ' Futype is 1.
                For k3 = 0 To NMAX + 1
                    ' State j=1 reads gTKISet row 0 and state j=2 reads row 2. Each is paired with
                    ' the ZoA label of the same index, ZoA(1) or ZoA(2).
                    For j = 1 To 2
                        If j = 1 Then
                            ' Mode 1 and mode 2 of TKITool fill TKII1 and ΔTKI from the same
                            ' source. The loop then takes their values at point k3.
                            Call TKITool(TKII1, gTKISet(0, 1), 1, i)
                            Call TKITool(ΔTKI, gTKISet(0, 1), 2, i)
                        Else
                            Call TKITool(TKII1, gTKISet(2, 1), 1, i)
                            Call TKITool(ΔTKI, gTKISet(2, 1), 2, i)
                        End If
                        ' The flag 0 in this call and the flag 1 in the next separate the TKII1
                        ' series, stored in slots 21 and 22, from the ΔTKI series, stored in slots
                        ' 23 and 24.
                        Call Set_TGP(GPH1(0), GPH1(1), GPHh1(0), GPHh1(1), ZoH1, ZoHh1, _
                             TKII1.Z(k3).P(0), TKII1.Z(k3).P(1), WZA1(j), WZB1(j), _
                              荷重比較TSw, 0, 1)
                        Call Set_TGP(GPH2(0), GPH2(1), GPHh2(0), GPHh2(1), ZoH2, ZoHh2, _
                             ΔTKI.Z(k3).P(0), ΔTKI.Z(k3).P(1), WZA1(j), WZB1(j), _
                              荷重比較TSw, 1, 1)

                        ' Set_TGP accumulates over j=1 and 2. The governing values are stored only
                        ' after j=2, then cleared so the next point k3 starts empty.
                        If j = 2 Then

                            gPTKI(21).Z(k3).P(0) = GPH1(0)
                            gPTKI(21).Z(k3).P(1) = GPH1(1)
                            gPTKI(21).Z(k3).Zo = ZoH1
                            gPTKI(23).Z(k3).P(0) = GPH2(0)
                            gPTKI(23).Z(k3).P(1) = GPH2(1)
                            gPTKI(23).Z(k3).Zo = ZoH2
                            ' With 荷重比較TSw=3, the second candidate from Set_TGP is kept only when
                            ' it differs from the first by more than 0.0001. If the first
                            ' candidate is zero, the second replaces it in slot 21/23; otherwise
                            ' it goes to the companion slot 22/24.
                            If 荷重比較TSw = 3 Then
                                ' Both ends are checked. A candidate that differs from the first
                                ' one at either end by more than 0.0001 counts as distinct.
                                If Math.Abs(GPH1(0) - GPHh1(0)) > 0.0001 Or Math.Abs(GPH1(1) - GPHh1(1)) > 0.0001 Then
                                    If Math.Abs(GPH1(0)) < 0.0001 And Math.Abs(GPH1(1)) < 0.0001 Then
                                        gPTKI(21).Z(k3).P(0) = GPHh1(0)
                                        gPTKI(21).Z(k3).P(1) = GPHh1(1)
                                        gPTKI(21).Z(k3).Zo = ZoHh1
                                    Else
                                        gPTKI(22).Z(k3).P(0) = GPHh1(0)
                                        gPTKI(22).Z(k3).P(1) = GPHh1(1)
                                        gPTKI(22).Z(k3).Zo = ZoHh1
                                    End If
                                End If
                                If Math.Abs(GPH2(0) - GPHh2(0)) > 0.0001 Or Math.Abs(GPH2(1) - GPHh2(1)) > 0.0001 Then
                                    If Math.Abs(GPH2(0)) < 0.0001 And Math.Abs(GPH2(1)) < 0.0001 Then
                                        gPTKI(23).Z(k3).P(0) = GPHh2(0)
                                        gPTKI(23).Z(k3).P(1) = GPHh2(1)
                                        gPTKI(23).Z(k3).Zo = ZoHh2
                                    Else
                                        gPTKI(24).Z(k3).P(0) = GPHh2(0)
                                        gPTKI(24).Z(k3).P(1) = GPHh2(1)
                                        gPTKI(24).Z(k3).Zo = ZoHh2
                                    End If
                                End If
                            End If

                            For k = 0 To 1
                                GPH1(k) = 0
                                GPH2(k) = 0
                                GPHh1(k) = 0
                                GPHh2(k) = 0
                            Next

                            ZoH1 = ""
                            ZoH2 = ""
                            ZoHh1 = ""
                            ZoHh2 = ""

                        End If

                    Next
                Next

                ' The mode-4 pass runs over slots 21 to 32 only after every point has been filled.
                For k = 21 To 32
                    Call TKITool(gPTKI(k), gPTKI(k), 4, i)
                Next
                ' The output for this branch goes through W2_View only, after the mode-4 pass.
                Call W2_View(fno, 1, i)  'モーメント用W計算結果出力

                '#### 2011 堤体伸縮部位置も肉厚位置の荷重をとる    full2011    2011 06 17
            ElseIf KeiExtendSw = 1 Then
                Dim FF As Integer

                ' i1 0 to 2 are the H.W.L, L.W.L and 任意 W.L tide indices that ZoA(1) to ZoA(18)
                ' label in groups of six.
                For i1 = 0 To 2
                    ' Tide index i1 = 2 (任意 W.L.) is examined only when gkntFnl.XWL is not 0.
                    If Not (i1 = 2 And gkntFnl.XWL = 0) Then
                        ' FF 0 and FF 1 match the 上載なし and 上載あり halves of each group of six
                        ' labels.
                        For FF = 0 To 1

                            ' A tide and surcharge case is built only when KeiKento marks it.
                            ' Unmarked slots in gPFTKI1 keep their reset content and still join
                            ' the comparison below.
                            If KeiKento(i1, FF) <> 0 Then

                                For EXHE = 0 To 2

                                    ' KTeiK_EX must run before the view and the clones, because
                                    ' they read gTKISet immediately after it.
                                    Call KTeiK_EX(EXHE, i1, FF)
                                    ' EXHE 0 and 1 are printed by KeiJyou_View and EXHE 2 by
                                    ' KeiJisin_View. The three gTKISet rows are then copied into
                                    ' the state slots.
                                    If EXHE = 0 Or EXHE = 1 Then
                                        Call KeiJyou_View(EXHE, i1, FF, fno)
                                    Else
                                        Call KeiJisin_View(EXHE, i1, FF, fno)
                                    End If
                                    ' Slot index 6*i1 + 3*FF + 1..3 lines up with ZoA(1..18). For
                                    ' example i1=1 (L.W.L) with FF=1 (上載あり) fills slots 10, 11 and
                                    ' 12, which are 常LW○, 引LW○ and 地LW○.
                                    gPFTKI1(6 * i1 + 3 * FF + 1, 1).Clone(gTKISet(0, 1)) '常曲
                                    gPFTKI1(6 * i1 + 3 * FF + 2, 1).Clone(gTKISet(1, 1)) '引曲
                                    gPFTKI1(6 * i1 + 3 * FF + 3, 1).Clone(gTKISet(2, 1)) '地曲

                                Next

                            End If

                        Next
                    End If
                Next

                ' The label index matches the gPFTKI1 row index. For example, ZoA(4) labels row 4,
                ' which is i1=0, FF=1, 常曲.
                ZoA(1) = "常HW×:常時H.W.L時上載なし"
                ZoA(2) = "引HW×:引波時H.W.L時上載なし"
                ZoA(3) = "地HW×:地震時H.W.L時上載なし"
                ZoA(4) = "常HW○:常時H.W.L時上載あり"
                ZoA(5) = "引HW○:引波時H.W.L時上載あり"
                ZoA(6) = "地HW○:地震時H.W.L時上載あり"
                ZoA(7) = "常LW×:常時L.W.L時上載なし"
                ZoA(8) = "引LW×:引波時L.W.L時上載なし"
                ZoA(9) = "地LW×:地震時L.W.L時上載なし"
                ZoA(10) = "常LW○:常時L.W.L時上載あり"
                ZoA(11) = "引LW○:引波時L.W.L時上載あり"
                ZoA(12) = "地LW○:地震時L.W.L時上載あり"
                ZoA(13) = "常XW×:常時" & gWL.XWLName & "時上載なし"
                ZoA(14) = "引XW×:引波時" & gWL.XWLName & "時上載なし"
                ZoA(15) = "地XW×:地震時" & gWL.XWLName & "時上載なし"
                ZoA(16) = "常XW○:常時" & gWL.XWLName & "時上載あり"
                ZoA(17) = "引XW○:引波時" & gWL.XWLName & "時上載あり"
                ZoA(18) = "地XW○:地震時" & gWL.XWLName & "時上載あり"

                Dim ZMNum As Integer

                ' All 18 labels are split here, after the slots are filled. The split is the same
                ' first-colon rule used in the other branch.
                For j = 1 To 18
                    If (InStr(ZoA(j), ":") > 0) And (荷重比較TSw <> 2) Then
                        WZA1(j) = Left(ZoA(j), InStr(ZoA(j), ":") - 1)
                        WZB1(j) = Mid(ZoA(j), InStr(ZoA(j), ":") + 1)
                    Else
                        WZA1(j) = ""
                        WZB1(j) = ""
                    End If
                Next


                ' NMAX is fetched again for section i before the point loop.
                NMAX = Get_NMax(i)

                For k3 = 0 To NMAX + 1
                    ' In this branch the accumulators are cleared at the start of each point,
                    ' before the 18 states are compared.
                    For j = 0 To 1
                        GPH1(j) = 0
                        GPH2(j) = 0
                        GPHh1(j) = 0
                        GPHh2(j) = 0
                    Next
                    ZoH1 = ""
                    ZoH2 = ""
                    ZoHh1 = ""
                    ZoHh2 = ""
                    For ZMNum = 1 To 18
                        ' The XW states (13–18) are skipped when gkntFnl.XWL=0, matching the skip
                        ' of i1=2 when they are built above.
                        If Not (gkntFnl.XWL = 0 And ZMNum >= 13) Then
                            ' Every point takes the same 18 candidate states in order, so the
                            ' governing value and its label come from a full comparison at that
                            ' point.
                            Call TKITool(TKII1, gPFTKI1(ZMNum, 1), 1, i)
                            Call TKITool(ΔTKI, gPFTKI1(ZMNum, 1), 2, i)
                            Call Set_TGP(GPH1(0), GPH1(1), GPHh1(0), GPHh1(1), ZoH1, ZoHh1, _
                             TKII1.Z(k3).P(0), TKII1.Z(k3).P(1), WZA1(ZMNum), WZB1(ZMNum), _
                              荷重比較TSw, 0, 1)
                            Call Set_TGP(GPH2(0), GPH2(1), GPHh2(0), GPHh2(1), ZoH2, ZoHh2, _
                             ΔTKI.Z(k3).P(0), ΔTKI.Z(k3).P(1), WZA1(ZMNum), WZB1(ZMNum), _
                              荷重比較TSw, 1, 1)

                        End If
                    Next

                    ' The first candidate is stored only after all 18 states have been compared.
                    ' The 荷重比較TSw=3 rule then applies exactly as in the KeiExtendSw=0 branch.
                    gPTKI(21).Z(k3).P(0) = GPH1(0)
                    gPTKI(21).Z(k3).P(1) = GPH1(1)
                    gPTKI(21).Z(k3).Zo = ZoH1
                    gPTKI(23).Z(k3).P(0) = GPH2(0)
                    gPTKI(23).Z(k3).P(1) = GPH2(1)
                    gPTKI(23).Z(k3).Zo = ZoH2
                    If 荷重比較TSw = 3 Then
                        If Math.Abs(GPH1(0) - GPHh1(0)) > 0.0001 Or Math.Abs(GPH1(1) - GPHh1(1)) > 0.0001 Then
                            If Math.Abs(GPH1(0)) < 0.0001 And Math.Abs(GPH1(1)) < 0.0001 Then
                                gPTKI(21).Z(k3).P(0) = GPHh1(0)
                                gPTKI(21).Z(k3).P(1) = GPHh1(1)
                                gPTKI(21).Z(k3).Zo = ZoHh1
                            Else
                                gPTKI(22).Z(k3).P(0) = GPHh1(0)
                                gPTKI(22).Z(k3).P(1) = GPHh1(1)
                                gPTKI(22).Z(k3).Zo = ZoHh1
                            End If
                        End If
                        If Math.Abs(GPH2(0) - GPHh2(0)) > 0.0001 Or Math.Abs(GPH2(1) - GPHh2(1)) > 0.0001 Then
                            If Math.Abs(GPH2(0)) < 0.0001 And Math.Abs(GPH2(1)) < 0.0001 Then
                                gPTKI(23).Z(k3).P(0) = GPHh2(0)
                                gPTKI(23).Z(k3).P(1) = GPHh2(1)
                                gPTKI(23).Z(k3).Zo = ZoHh2
                            Else
                                gPTKI(24).Z(k3).P(0) = GPHh2(0)
                                gPTKI(24).Z(k3).P(1) = GPHh2(1)
                                gPTKI(24).Z(k3).Zo = ZoHh2
                            End If
                        End If
                    End If
                Next

                ' The mode-4 pass runs on slots 21 to 32 after every point is stored, as in the
                ' other branch.
                For k = 21 To 32
                    Call TKITool(gPTKI(k), gPTKI(k), 4, i)
                Next
                Call W2_View(fno, 1, i)  'モーメント用W計算結果出力

            End If

        Else
            '標準部

            Dim NMAX As Integer

            Dim TKII1 As TKIBody
            Dim ΔTKI As TKIBody

            Dim Vcflg As Integer

            ' KANum1 is passed to the first view call of either kind, D0_View or KyoBo_View,
            ' whichever prints first.
            Dim KANum1 As Integer = 1

            Dim HFlg As Integer
            ' The standard branch works on section 0 first. Section 1, the 法線平行 section, follows
            ' only when 函Sw=1.
            i = 0
            NMAX = Get_NMax(i)

            TKII1.SetIti(gTKI0, gBKI0, i)
            ΔTKI.SetIti(gTKI0, gBKI0, i)
            gTKIHan.SetIti(gTKI0, gBKI0, i)

            For j = 0 To 3
                For Vcflg = 0 To 2
                    gTKIGou(j, Vcflg).SetIti(gTKI0, gBKI0, i)
                    gTKISet(j, Vcflg).SetIti(gTKI0, gBKI0, i)
                Next
            Next

            For j = 0 To 18
                For Vcflg = 0 To 3
                    gPFTKI1(j, Vcflg).SetIti(gTKI0, gBKI0, i)
                Next
            Next

            ' KANum1 starts at 1 and is cleared after the first printed block, so only that block
            ' gets the leading flag. It is not reset for the 法線平行 section.
            If 静Sw = 1 Then

                ' The static states are computed for HFlg 0 to 2 under the same switch and XWL
                ' rules that the wave states use. gPTKISEI(3, 0) keeps its reset content.
                For HFlg = 0 To 2

                    If Not (HFlg = 2 And gkntFnl.XWL = 0) Then
                        If 検討潮位Sw(HFlg, i) = 1 Then

                            ' KTeiBoEizoku runs before D0_View, and the static result is then
                            ' cloned from gTKI03 into gPTKISEI(HFlg, 0).
                            Call KTeiBoEizoku(HFlg, -1, i)
                            Call D0_View(fno, HFlg, KANum1, i, -1)
                            KANum1 = 0
                            gPTKISEI(HFlg, 0).Clone(gTKI03)

                        End If
                    End If

                Next

            End If

            ' HFlg 0–3 and 4–7 are the two wave sides of ZoA(1–4) and ZoA(5–8); HFlg Mod 4 is the
            ' tide index. Index 3 is always skipped and index 2 is skipped when gkntFnl.XWL=0.
            ' Results land in gPTKI(HFlg+1), so slots 4 and 8 keep their reset content.
            For HFlg = 0 To 7

                If Not (HFlg Mod 4 = 3) Then
                    If Not (HFlg Mod 4 = 2 And gkntFnl.XWL = 0) Then
                        If 検討潮位Sw(HFlg Mod 4, i) = 1 Then
                            ' KKTeiBo rebuilds its tables for this state. The view prints them,
                            ' and gPTKI(HFlg+1) then keeps the gTKI09 sum. The clone must come
                            ' after KKTeiBo, because the next call resets gTKI09.
                            Call KKTeiBo(HFlg, i)
                            Call KyoBo_View(fno, HFlg, KANum1, i)  'モーメント用B計算結果出力

                            KANum1 = 0
                            gPTKI(HFlg + 1).Clone(gTKI09)
                        End If
                    End If
                End If
            Next

            'PTKI(1~23)
            '地震波の山側………地震時H.W.L時：0   加算しない
            '地震波の山側………地震時L.W.L時：0   加算しない
            '地震波の山側………地震時任意W.L時：0   加算しない
            '地震波の山側………地震時W.L. : 2 加算しない
            '地震波の谷側………地震時H.W.L時：0   加算しない
            '地震波の谷側………地震時L.W.L時：0   加算しない
            '地震波の谷側………地震時任意W.L時：0   加算しない
            '地震波の谷側………地震時W.L. : 2 加算しない

            ZoA(1) = Mj波の山S & "HWL:" & Mj波の山M & "H.W.L時"
            ' Entries 1 to 3 label the wave-crest side and entries 5 to 7 the trough side. They
            ' line up with gPTKI(1) to gPTKI(8) as filled above.
            ZoA(2) = Mj波の山S & "LWL:" & Mj波の山M & "L.W.L時"
            ZoA(3) = Mj波の山S & "任意:" & Mj波の山M & gWL.XWLName & "時"
            ZoA(4) = ""
            ZoA(5) = Mj波の谷S & "HWL:" & Mj波の谷M & "H.W.L時"
            ZoA(6) = Mj波の谷S & "LWL:" & Mj波の谷M & "L.W.L時"
            ZoA(7) = Mj波の谷S & "任意:" & Mj波の谷M & gWL.XWLName & "時"
            ZoA(8) = ""

            ' Entries 4 and 8 are empty, so their labels split to blanks. Index 0 is also split,
            ' although only entries 1 to 8 are read.
            For j = 0 To 8
                If (InStr(ZoA(j), ":") > 0) And (荷重比較TSw <> 2) Then
                    WZA1(j) = Left(ZoA(j), InStr(ZoA(j), ":") - 1)
                    WZB1(j) = Mid(ZoA(j), InStr(ZoA(j), ":") + 1)
                Else
                    WZA1(j) = ""
                    WZB1(j) = ""
                End If
            Next

            ' For each point, the eight wave slots and then, when 静Sw=1, the four static slots
            ' feed one Set_TGP accumulation. The result is stored and cleared at ZMNum=8.
            For k3 = 0 To NMAX + 1
                Dim ZMNum As Integer
                For ZMNum = 1 To 8
                    ' Slots for skipped states, including 4 and 8, still pass through here with
                    ' their reset content. They take part in the comparison with blank labels.
                    Call TKITool(TKII1, gPTKI(ZMNum), 1, i)
                    Call TKITool(ΔTKI, gPTKI(ZMNum), 2, i)
                    Call Set_TGP(GPH1(0), GPH1(1), GPHh1(0), GPHh1(1), ZoH1, ZoHh1, _
                                 TKII1.Z(k3).P(0), TKII1.Z(k3).P(1), WZA1(ZMNum), WZB1(ZMNum), _
                                  荷重比較TSw, 0, 1)
                    Call Set_TGP(GPH2(0), GPH2(1), GPHh2(0), GPHh2(1), ZoH2, ZoHh2, _
                                 ΔTKI.Z(k3).P(0), ΔTKI.Z(k3).P(1), WZA1(ZMNum), WZB1(ZMNum), _
                                  荷重比較TSw, 1, 1)

                    ' The static (静穏時) states join the same Set_TGP accumulation once per point,
                    ' after the eighth wave state and before the results are stored. They compete
                    ' with the wave states for the governing value.
                    If ZMNum = 8 Then

                        If 静Sw = 1 Then
                            ' The static labels are rebuilt at every point with the same
                            ' first-colon rule. WZA0(3) is empty, so gPTKISEI(3, 0) gets blank
                            ' labels.
                            Dim WZA0(3) As String

                            WZA0(0) = "静HWL:静穏時H.W.L時"
                            WZA0(1) = "静LWL:静穏時L.W.L時"
                            WZA0(2) = "静任意:静穏時" & gWL.XWLName & "時"
                            WZA0(3) = ""
                            Dim WZA2(3) As String
                            Dim WZB2(3) As String
                            For j = 0 To 3
                                If (InStr(WZA0(j), ":") > 0) And (荷重比較TSw <> 2) Then
                                    WZA2(j) = Left(WZA0(j), InStr(WZA0(j), ":") - 1)
                                    WZB2(j) = Mid(WZA0(j), InStr(WZA0(j), ":") + 1)
                                Else
                                    WZA2(j) = ""
                                    WZB2(j) = ""
                                End If
                            Next

                            ' All four static slots are compared, including index 3 and any tide
                            ' index whose switch was off. Those slots keep their reset content.
                            For j = 0 To 3
                                Call TKITool(TKII1, gPTKISEI(j, 0), 1, i)
                                Call TKITool(ΔTKI, gPTKISEI(j, 0), 2, i)
                                Call Set_TGP(GPH1(0), GPH1(1), GPHh1(0), GPHh1(1), ZoH1, ZoHh1, _
                                             TKII1.Z(k3).P(0), TKII1.Z(k3).P(1), WZA2(j), WZB2(j), _
                                              荷重比較TSw, 0, 1)
                                Call Set_TGP(GPH2(0), GPH2(1), GPHh2(0), GPHh2(1), ZoH2, ZoHh2, _
                                             ΔTKI.Z(k3).P(0), ΔTKI.Z(k3).P(1), WZA2(j), WZB2(j), _
                                              荷重比較TSw, 1, 1)
                            Next

                        End If

                        '地震wl用計算0   L.W.L時：1   地震W.L. : 2

                        gPTKI(21).Z(k3).P(0) = GPH1(0)
                        gPTKI(21).Z(k3).P(1) = GPH1(1)
                        gPTKI(21).Z(k3).Zo = ZoH1
                        gPTKI(23).Z(k3).P(0) = GPH2(0)
                        gPTKI(23).Z(k3).P(1) = GPH2(1)
                        gPTKI(23).Z(k3).Zo = ZoH2
                        ' The same second-candidate rule as in the 係防Sw=1 branches places the
                        ' distinct second result in slot 22 or 24, or into slot 21 or 23 when the
                        ' first result is zero.
                        If 荷重比較TSw = 3 Then
                            If Math.Abs(GPH1(0) - GPHh1(0)) > 0.0001 Or Math.Abs(GPH1(1) - GPHh1(1)) > 0.0001 Then
                                If Math.Abs(GPH1(0)) < 0.0001 And Math.Abs(GPH1(1)) < 0.0001 Then
                                    gPTKI(21).Z(k3).P(0) = GPHh1(0)
                                    gPTKI(21).Z(k3).P(1) = GPHh1(1)
                                    gPTKI(21).Z(k3).Zo = ZoHh1
                                Else
                                    gPTKI(22).Z(k3).P(0) = GPHh1(0)
                                    gPTKI(22).Z(k3).P(1) = GPHh1(1)
                                    gPTKI(22).Z(k3).Zo = ZoHh1
                                End If
                            End If
                            If Math.Abs(GPH2(0) - GPHh2(0)) > 0.0001 Or Math.Abs(GPH2(1) - GPHh2(1)) > 0.0001 Then
                                If Math.Abs(GPH2(0)) < 0.0001 And Math.Abs(GPH2(1)) < 0.0001 Then
                                    gPTKI(23).Z(k3).P(0) = GPHh2(0)
                                    gPTKI(23).Z(k3).P(1) = GPHh2(1)
                                    gPTKI(23).Z(k3).Zo = ZoHh2
                                Else
                                    gPTKI(24).Z(k3).P(0) = GPHh2(0)
                                    gPTKI(24).Z(k3).P(1) = GPHh2(1)
                                    gPTKI(24).Z(k3).Zo = ZoHh2
                                End If
                            End If
                        End If


                        ' Clearing here, inside the ZMNum=8 step, gives the next point empty
                        ' accumulators. Without it, values would carry over between points.
                        For j = 0 To 1
                            GPH1(j) = 0
                            GPH2(j) = 0
                            GPHh1(j) = 0
                            GPHh2(j) = 0
                        Next

                        ZoH1 = ""
                        ZoH2 = ""
                        ZoHh1 = ""
                        ZoHh2 = ""

                    End If

                Next
            Next

            ' The mode-4 pass runs over slots 21 to 32 for section 0 before Bo_View prints them.
            For k = 21 To 32
                Call TKITool(gPTKI(k), gPTKI(k), 4, i)
            Next
            ' Bo_View is always written for this branch. W2_View is added only under the condition
            ' below.
            Call Bo_View(fno, 1, i)  'モーメント用W計算結果出力

            ' W2_View is also written when 荷重比較TSw=3, or when 係防Sw=2 with gkntFnl.XWL=1.
            If 荷重比較TSw = 3 Or (係防Sw = 2 And gkntFnl.XWL = 1) Then
                Call W2_View(fno, 1, i)  'モーメント用W計算結果出力
            End If

            '標準部・フーチング

            If 函Sw = 1 And Not (堤頭側底版省略Sw = 1) Then
                '函長手

                i = 1
                ' Section 1, the 法線平行 section, reuses TKII1 and ΔTKI after repositioning them on
                ' its own geometry. Its results go to gBTKI instead of gPTKI.
                NMAX = Get_NMax(i)

                TKII1.SetIti(gTKI0, gBKI0, i)
                ΔTKI.SetIti(gTKI0, gBKI0, i)
                gTKIHan.SetIti(gTKI0, gBKI0, i)

                ' The footing wording depends on section 1's own Futype flags, not on section 0's.
                If gAtu.Futype(i, 0) = 1 Or gAtu.Futype(i, 1) = 1 Then
                    PrintLine(fno, "$M2 底版・フーチング－法線平行方向断面")
                Else
                    PrintLine(fno, "$M2 底版－法線平行方向断面")
                End If

                '#5010006(St)プログラムで指摘された部分を修正
                For j = 0 To 1
                    ' The accumulators are cleared again here, because the last section-0 point
                    ' has already cleared them but the order must not depend on that.
                    GPH1(j) = 0
                    GPH2(j) = 0
                    GPHh1(j) = 0
                    GPHh2(j) = 0
                Next
                ZoH1 = ""
                ZoH2 = ""
                ZoHh1 = ""
                ZoHh2 = ""


                If 静Sw = 1 Then

                    ' This is the same static-state pass as for section 0, writing gBTKISEI(HFlg,
                    ' 0) instead.
                    For HFlg = 0 To 2
                        If Not (HFlg = 2 And gkntFnl.XWL = 0) Then
                            If 検討潮位Sw(HFlg, i) = 1 Then
                                Call KTeiBoEizoku(HFlg, -1, i)
                                Call D0_View(fno, HFlg, KANum1, i, -1)
                                KANum1 = 0
                                gBTKISEI(HFlg, 0).Clone(gTKI03)
                            End If
                        End If


                    Next

                End If

                ' This is the same wave-state pass as for section 0. 検討潮位Sw is read with column 1,
                ' and gBTKI(HFlg+1) keeps each gTKI09 sum.
                For HFlg = 0 To 7

                    If Not (HFlg Mod 4 = 3) Then
                        If Not (HFlg Mod 4 = 2 And gkntFnl.XWL = 0) Then
                            If 検討潮位Sw(HFlg Mod 4, i) = 1 Then
                                Call KKTeiBo(HFlg, i)
                                Call KyoBo_View(fno, HFlg, KANum1, i)  'モーメント用B計算結果出力
                                KANum1 = 0
                                gBTKI(HFlg + 1).Clone(gTKI09)
                            End If
                        End If
                    End If
                Next

                ' The point loop mirrors the section-0 loop but reads gBTKI and gBTKISEI and
                ' stores into gBTKI(21) to gBTKI(24).
                For k3 = 0 To NMAX + 1
                    Dim ZMNum As Integer
                    For ZMNum = 1 To 8
                        Call TKITool(TKII1, gBTKI(ZMNum), 1, i)
                        Call TKITool(ΔTKI, gBTKI(ZMNum), 2, i)
                        ' The parallel section reuses the WZA1/WZB1 labels built for the first
                        ' section.
                        Call Set_TGP(GPH1(0), GPH1(1), GPHh1(0), GPHh1(1), ZoH1, ZoHh1, _
                                     TKII1.Z(k3).P(0), TKII1.Z(k3).P(1), WZA1(ZMNum), WZB1(ZMNum), _
                                      荷重比較TSw, 0, 1)
                        Call Set_TGP(GPH2(0), GPH2(1), GPHh2(0), GPHh2(1), ZoH2, ZoHh2, _
                                     ΔTKI.Z(k3).P(0), ΔTKI.Z(k3).P(1), WZA1(ZMNum), WZB1(ZMNum), _
                                      荷重比較TSw, 1, 1)

                        If ZMNum = 8 Then

                            ' The static labels are the same strings as for section 0 and are
                            ' rebuilt at each point.
                            If 静Sw = 1 Then
                                Dim WZA0(3) As String
                                WZA0(0) = "静HWL:静穏時H.W.L時"
                                WZA0(1) = "静LWL:静穏時L.W.L時"
                                WZA0(2) = "静任意:静穏時" & gWL.XWLName & "時"
                                WZA0(3) = ""
                                Dim WZA2(3) As String
                                Dim WZB2(3) As String
                                For j = 0 To 3
                                    If (InStr(WZA0(j), ":") > 0) And (荷重比較TSw <> 2) Then
                                        WZA2(j) = Left(WZA0(j), InStr(WZA0(j), ":") - 1)
                                        WZB2(j) = Mid(WZA0(j), InStr(WZA0(j), ":") + 1)
                                    Else
                                        WZA2(j) = ""
                                        WZB2(j) = ""
                                    End If
                                Next
                                For j = 0 To 3
                                    Call TKITool(TKII1, gBTKISEI(j, 0), 1, i)
                                    Call TKITool(ΔTKI, gBTKISEI(j, 0), 2, i)
                                    Call Set_TGP(GPH1(0), GPH1(1), GPHh1(0), GPHh1(1), ZoH1, ZoHh1, _
                                                 TKII1.Z(k3).P(0), TKII1.Z(k3).P(1), WZA2(j), WZB2(j), _
                                                  荷重比較TSw, 0, 1)
                                    Call Set_TGP(GPH2(0), GPH2(1), GPHh2(0), GPHh2(1), ZoH2, ZoHh2, _
                                                 ΔTKI.Z(k3).P(0), ΔTKI.Z(k3).P(1), WZA2(j), WZB2(j), _
                                                  荷重比較TSw, 1, 1)
                                Next

                            End If

                            '地震wl用計算0   L.W.L時：1   地震W.L. : 2
                            gBTKI(21).Z(k3).P(0) = GPH1(0)
                            gBTKI(21).Z(k3).P(1) = GPH1(1)
                            gBTKI(21).Z(k3).Zo = ZoH1
                            gBTKI(23).Z(k3).P(0) = GPH2(0)
                            gBTKI(23).Z(k3).P(1) = GPH2(1)
                            gBTKI(23).Z(k3).Zo = ZoH2
                            If 荷重比較TSw = 3 Then
                                If Math.Abs(GPH1(0) - GPHh1(0)) > 0.0001 Or Math.Abs(GPH1(1) - GPHh1(1)) > 0.0001 Then
                                    If Math.Abs(GPH1(0)) < 0.0001 And Math.Abs(GPH1(1)) < 0.0001 Then
                                        gBTKI(21).Z(k3).P(0) = GPHh1(0)
                                        gBTKI(21).Z(k3).P(1) = GPHh1(1)
                                        gBTKI(21).Z(k3).Zo = ZoHh1
                                    Else
                                        gBTKI(22).Z(k3).P(0) = GPHh1(0)
                                        gBTKI(22).Z(k3).P(1) = GPHh1(1)
                                        gBTKI(22).Z(k3).Zo = ZoHh1
                                    End If
                                End If
                                If Math.Abs(GPH2(0) - GPHh2(0)) > 0.0001 Or Math.Abs(GPH2(1) - GPHh2(1)) > 0.0001 Then
                                    If Math.Abs(GPH2(0)) < 0.0001 And Math.Abs(GPH2(1)) < 0.0001 Then
                                        gBTKI(23).Z(k3).P(0) = GPHh2(0)
                                        gBTKI(23).Z(k3).P(1) = GPHh2(1)
                                        gBTKI(23).Z(k3).Zo = ZoHh2
                                    Else
                                        gBTKI(24).Z(k3).P(0) = GPHh2(0)
                                        gBTKI(24).Z(k3).P(1) = GPHh2(1)
                                        gBTKI(24).Z(k3).Zo = ZoHh2
                                    End If
                                End If
                            End If


                            For j = 0 To 1
                                GPH1(j) = 0
                                GPH2(j) = 0
                                GPHh1(j) = 0
                                GPHh2(j) = 0
                            Next

                            ZoH1 = ""
                            ZoH2 = ""
                            ZoHh1 = ""
                            ZoHh2 = ""

                        End If

                    Next
                Next

                ' The mode-4 pass for section 1 runs on gBTKI slots 21 to 32 before Bo_View prints
                ' section 1.
                For k = 21 To 32
                    Call TKITool(gBTKI(k), gBTKI(k), 4, i)
                Next
                Call Bo_View(fno, 1, i)  'モーメント用W計算結果出力

                ' The extra W2_View output uses the same condition as section 0.
                If 荷重比較TSw = 3 Or (係防Sw = 2 And gkntFnl.XWL = 1) Then
                    Call W2_View(fno, 1, i)  'モーメント用W計算結果出力
                End If

            End If

        End If
        '隔壁抜け出し
        If Not (RNum1 = 1 And RNumA = 1) Then
            ' The partition-wall subsection is written unless RNum1 and RNumA are both 1.
            PrintLine(fno, "$M2 隔壁の抜け出し")
            Call Nuke_K(fno, 1)
        End If
        'ファイルのクローズ
        FileClose(fno)

    End Sub

    '-----------------------------------------------------------------------------
    '
    '   [機能]   モーメント計算出力                        2009/05/06 INS START
    '
    '   [IN]      
    '
    '   [OUT]     なし
    '
    '   [RETRUN]  なし
    '
    '-----------------------------------------------------------------------------
    Public Function 帳票3()
        ' MoSyokika runs before the file is opened and before MOS, so every later step starts from
        ' its state.
        Call MoSyokika()

        'テキストファイルのオープン
        Dim fno3 As Integer = FreeFile()
        ' Output mode replaces any earlier K30モーメント.pdt.
        FileOpen(fno3, APP_PATH & "\K30モーメント.pdt", OpenMode.Output)

        ' The file opens with a title line and a stamp line, in the same layout as K20荷重.pdt.
        PrintLine(fno3, "各部材に作用する部材力計算")
        PrintLine(fno3, DateTimeforPrn2("K30モーメント.pdt"))

        PrintLine(fno3, "$M0 各部材に作用する部材力計算")
        PrintLine(fno3, "$1  k3-ALL.pfm")
        PrintLine(fno3, "$M1 側壁")
        PrintLine(fno3, "$0  k3-S.pfm")

        ' MOS writes the side-wall member forces. Set_MHosei is called afterwards, and the MHosei
        ' flags and titles read in the corner loop below come from it.
        Call MOS(fno3, 1)

        '2015/02/09 追加
        Call Set_MHosei()
        PrintLine(fno3, "$M1 側壁隅角部における不つり合い曲げモーメントの修正")
        ' M補正前説2012 writes the explanatory part once, before the four corner blocks.
        Call M補正前説2012(fno3)

        Dim H1Nb As String
        Dim H1Nb2 As String
        Dim jA As Integer
        Dim jB As Integer
        Dim iA As Integer
        Dim iB As Integer
        Dim KAPU As Integer
        ' jikanKK is assigned only for KKK 1 and 3, in the branches that copy values. Its title
        ' names the corner whose values are reused.
        Dim jikanKK As Integer
        ' KKK picks the corner pair: jA/jB is the wall table and iA/iB is the meeting member. KKK
        ' 0 and 1 use member 1, and KKK 2 and 3 use member 2.
        For KKK = 0 To 3
            ' Worked mapping: KKK=1 gives wall table (3, 0) against member (1, 1), and KKK=3 gives
            ' (3, 1) against (2, 1).
            If KKK = 0 Then
                jA = 0
                jB = 0
                iA = 1
                iB = 0
            ElseIf KKK = 1 Then
                jA = 3
                jB = 0
                iA = 1
                iB = 1
            ElseIf KKK = 2 Then
                jA = 0
                jB = 1
                iA = 2
                iB = 0
            ElseIf KKK = 3 Then
                jA = 3
                jB = 1
                iA = 2
                iB = 1
            End If
            ' The H3Name(0) suffix is added only when Get_SokuType(1) exceeds 1.
            If Get_SokuType(1) <= 1 Then
                H1Nb = H1Name(jA)
                H1Nb2 = H1Name(iA)
            Else
                H1Nb = H1Name(jA) & H3Name(0)
                H1Nb2 = H1Name(iA)
            End If
            ' Each corner gets its own $M2 heading with its MHosei title, followed by an optional
            ' floating block and a completed-state block.
            PrintLine(fno3, "$M2 " & MHosei.Ttl(KKK))
            ' The floating block, KAPU=0, is written only when the floating check was made, which
            ' is the same gkntFnl.Fu test used in 帳票2.
            If gkntFnl.Fu = 1 Then
                KAPU = 0

                ' When the correction flag is set, M補正Dash2012 writes the correction for the
                ' corner pair. M補正2Dash then receives the wall table and its jB=1 partner.
                If MHosei.FlgFu(KKK, 0) = 1 Then
                    Call M補正Dash2012(fno3, A1X(jA, jB, KAPU), A1X(iA, iB, KAPU), H1Nb, H1Nb2, "  浮遊時", KKK, 1)
                    PrintLine(fno3, "$0  L1.pfm")
                    Call M補正2Dash(A1X(jA, jB, KAPU), A1X(jA, 1, KAPU))
                Else
                    ' When the flag is off, no correction is computed. The block prints the corner
                    ' title and a note saying which corner's values are used.
                    PrintLine(fno3, "$0  L2.pfm")
                    PrintLine(fno3, "01  ▼" & MHosei.Ttl(KKK))
                    ' Copies are made only for KKK 1 and 3, from the pairs used by KKK 0 and 2;
                    ' the source title comes from MHosei.Ttl(jikanKK).
                    If KKK = 1 Then
                        ' For KKK=1 the tables (3, 0) and (1, 1) take copies of (0, 0) and (1, 0),
                        ' which are the pair handled when KKK=0.
                        jikanKK = 0 : A1X(jA, jB, KAPU).Clone(A1X(0, 0, KAPU)) : A1X(iA, iB, KAPU).Clone(A1X(1, 0, KAPU))
                    ElseIf KKK = 3 Then
                        ' For KKK=3 the tables (3, 1) and (2, 1) take copies of (0, 1) and (2, 0),
                        ' which are the pair handled when KKK=2.
                        jikanKK = 2 : A1X(jA, jB, KAPU).Clone(A1X(0, 1, KAPU)) : A1X(iA, iB, KAPU).Clone(A1X(2, 0, KAPU))
                    End If
                    PrintLine(fno3, "$0  L1.pfm")
                    PrintLine(fno3, "00   " & MHosei.Ttl(jikanKK) & "－浮遊時の値を用いる")
                End If
            End If

            ' KAPU 0 holds floating results and KAPU 1 holds completed-state results.
            KAPU = 1

            ' The completed-state block uses FlgTa and KAPU=1 in the same pattern. Its note says
            ' 静穏時 where the floating block says 浮遊時.
            If MHosei.FlgTa(KKK, 0) = 1 Then
                Call M補正Dash2012(fno3, A1X(jA, jB, KAPU), A1X(iA, iB, KAPU), H1Nb, H1Nb2, "  完成後", KKK, 1)
                PrintLine(fno3, "$0  L1.pfm")
                Call M補正2Dash(A1X(jA, jB, KAPU), A1X(jA, 1, KAPU))
            Else
                PrintLine(fno3, "$0  L2.pfm")
                PrintLine(fno3, "01  ▼" & MHosei.Ttl(KKK))
                If KKK = 1 Then
                    jikanKK = 0 : A1X(jA, jB, KAPU).Clone(A1X(0, 0, KAPU)) : A1X(iA, iB, KAPU).Clone(A1X(1, 0, KAPU))
                ElseIf KKK = 3 Then
                    jikanKK = 2 : A1X(jA, jB, KAPU).Clone(A1X(0, 1, KAPU)) : A1X(iA, iB, KAPU).Clone(A1X(2, 0, KAPU))
                End If
                PrintLine(fno3, "$0  L1.pfm")
                PrintLine(fno3, "00   " & MHosei.Ttl(jikanKK) & "－静穏時の値を用いる")
            End If

        Next

        '函体抜け出し検討ありの場合 一条件じゃないと意味がない気がする
        If 函Sw = 0 Then

            ' For each corner pair, at every point j and each of the five entries i, the jA
            ' member's Mo(2) is replaced by the iA member's Mo(2) when the latter is larger in
            ' magnitude. The sign comes from the iA value: MA=-12, MC=15 gives 15, while MA=20,
            ' MC=-15 stays 20.
            For KAPU = 0 To (1)

                ' The merge runs only with 函Sw=0. It covers KAPU 0 when the floating check was
                ' made, and KAPU 1 always.
                If KAPU = 0 Then
                    If gkntFnl.Fu = 0 Then
                        ' The floating corrections are skipped when no floating check is made.
                        GoTo KukuriFu
                    End If
                    ' The pairs merged are (0, 0) from (3, 0) and (1, 0) from (1, 1), gated by
                    ' corner flag 1, and (0, 1) from (3, 1) and (2, 0) from (2, 1), gated by
                    ' corner flag 3.
                    jA = 0
                    jB = 0
                    iA = 3
                    iB = 0
                    If MHosei.FlgFu(1, 0) = 1 Then
                        ' The points run from 1 to MomentVN+1, and the five entries per point are
                        ' 1 to 5. Only Mo(2) changes; the other moment entries are left as they
                        ' are.
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
                    jA = 0
                    jB = 1
                    iA = 3
                    iB = 1
                    If MHosei.FlgFu(3, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
                    jA = 1
                    jB = 0
                    iA = 1
                    iB = 1
                    If MHosei.FlgFu(1, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
                    jA = 2
                    jB = 0
                    iA = 2
                    iB = 1
                    If MHosei.FlgFu(3, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
KukuriFu:

                End If
                ' The completed-state merge repeats the four pairs with the FlgTa flags in place
                ' of FlgFu.
                If KAPU = 1 Then
                    jA = 0
                    jB = 0
                    iA = 3
                    iB = 0
                    If MHosei.FlgTa(1, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
                    jA = 0
                    jB = 1
                    iA = 3
                    iB = 1
                    If MHosei.FlgTa(3, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
                    jA = 1
                    jB = 0
                    iA = 1
                    iB = 1
                    If MHosei.FlgTa(1, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If
                    jA = 2
                    jB = 0
                    iA = 2
                    iB = 1
                    If MHosei.FlgTa(3, 0) = 1 Then
                        For j = 1 To (MomentVN + 1)
                            For i = 1 To 5 '符号無しの大きい方 M
                                Dim MA As Double = A1X(jA, jB, KAPU).V(j, i).Mo(2)   '下腕外しM
                                Dim MC As Double = A1X(iA, iB, KAPU).V(j, i).Mo(2)   '側壁M
                                If Math.Abs(MA) < Math.Abs(MC) Then
                                    MA = A1X(jA, jB, KAPU).V(j, i).Mo(2)
                                    MC = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                    A1X(jA, jB, KAPU).V(j, i).Mo(2) = A1X(iA, iB, KAPU).V(j, i).Mo(2)
                                End If
                            Next
                        Next
                    End If

                End If
            Next
        End If

        ' The side-wall summary is written after the corner corrections and the Mo(2) merge, so it
        ' reflects both.
        PrintLine(fno3, "$M1 側壁総括")
        Call M総括SDash(fno3, 1)

        ' KA starts at 0. Each MOT call returns it and the next call receives it.
        Dim KA As Integer
        KA = 0
        PrintLine(fno3, "$M1 底版")
        PrintLine(fno3, "$1  K3-T.pfm")
        ' The 法線直角方向断面 subheading is printed only when a second slab section can follow.
        If 函Sw = 1 Then PrintLine(fno3, "$M2 法線直角方向断面")

        KA = MOT(fno3, 1, 0, KA)

        ' With 函Sw=0 there is only one slab section, so its summary heading carries no section
        ' name.
        If 函Sw = 0 Then
            PrintLine(fno3, "$M1 底版総括")
        Else
            PrintLine(fno3, "$M2 底版(法線直角方向断面)総括")
        End If
        Call M総T(fno3, 1, 0)

        ' The parallel section appears only with 函Sw=1 and when 堤頭側底版省略Sw is not 1, the same
        ' condition 帳票2 uses for building gBTKI.
        If 函Sw = 1 And Not (堤頭側底版省略Sw = 1) Then

            PrintLine(fno3, "$M2 法線平行方向断面")

            ' KA returned by the first MOT call is passed on so the second call continues from it.
            KA = MOT(fno3, 1, 1, KA)

            PrintLine(fno3, "$M2 底版(法線平行方向断面)総括")
            Call M総T(fno3, 1, 1)

        End If

        ' Here any positive Futype counts, whereas the 帳票2 heading tests for 1.
        If gAtu.Futype(0, 0) > 0 Or gAtu.Futype(0, 1) > 0 Then

            PrintLine(fno3, "$M1 フーチング")
            PrintLine(fno3, "$1  K3-F.pfm")
            ' MOFu receives the governing slab tables in the order 23, 24, 21, 22, which puts the
            ' ΔTKI series before the TKII1 series.
            Call MOFu(fno3, gPTKI(23), gPTKI(24), gPTKI(21), gPTKI(22), 1)

        End If

        '隔壁抜け出し
        If Not (RNum1 = 1 And RNumA = 1) Then
            PrintLine(fno3, "$M1 隔壁")
            ' MOK follows the same RNum1/RNumA test as the partition-wall subsection in 帳票2.
            Call MOK(fno3, 1)
        End If

        'ファイルのクローズ
        FileClose(fno3)


    End Function

    '-----------------------------------------------------------------------------
    '
    '   [機能]    底版荷重計算
    '
    '   [IN]      Sw          作用状態区分
    '             KanSw       断面区分
    '
    '   [OUT]     なし
    '
    '   [RETRUN]  なし
    '
    '-----------------------------------------------------------------------------
    Public Function KKTeiBo(ByVal Sw As Integer, ByVal KanSw As Integer)
        ' Builds the bottom-slab load tables for state Sw and section KanSw: reaction, surcharge,
        ' self-weight, water and other loads. Their sum goes to gTKI08, and gTKI09 is a copy of
        ' it.
        Dim KMKeta As Double
        ' funMarume calls below read KMKeta; the other outputs of Set_KMKeta are filled but not
        ' read in this function.
        Dim KMKeta2 As Double
        Dim KMFmt As String
        Dim KMFmt2 As String

        ' KM係数丸め桁数設定
        Call Set_KMKeta(KMKeta, KMKeta2, KMFmt, KMFmt2)

        ' Cells run from 0 to NMAX+1. Cells 0 and NMAX+1 are the end cells, treated as footings
        ' when Futype is 1.
        Dim NMAX As Integer = Get_NMax(KanSw)

        ' Every table is reset for this section before any branch. A call with a reaction width
        ' too small to compute still leaves tables in their base state and no stale values from an
        ' earlier Sw.
        gTKI01.SetIti(gTKI0, gBKI0, KanSw)
        gTKI02.SetIti(gTKI0, gBKI0, KanSw)
        gTKI03.SetIti(gTKI0, gBKI0, KanSw)
        gTKI04.SetIti(gTKI0, gBKI0, KanSw)
        gTKI05.SetIti(gTKI0, gBKI0, KanSw)
        gTKI06.SetIti(gTKI0, gBKI0, KanSw)
        gTKI07.SetIti(gTKI0, gBKI0, KanSw)
        gTKI08.SetIti(gTKI0, gBKI0, KanSw)
        gTKI09.SetIti(gTKI0, gBKI0, KanSw)
        gTKIETC.SetIti(gTKI0, gBKI0, KanSw)
        gTKI20.SetIti(gTKI0, gBKI0, KanSw)
        gTKI21.SetIti(gTKI0, gBKI0, KanSw)
        gTKI22.SetIti(gTKI0, gBKI0, KanSw)
        gTKI23.SetIti(gTKI0, gBKI0, KanSw)

        ' TKIW is a scratch table reused in turn for self-weight, water and other loads. It is
        ' reset before each use and cloned out afterwards.
        Dim TKIW As TKIBody
        Dim YoP As Double
        Dim YoP2 As Double
        Dim MatP As Double
        Dim ExtraP As Double
        Dim SekiP As Double
        Dim PHan As Double
        Dim PYo As Double
        Dim PSui As Double
        Dim PJi As Double
        Dim PEtc As Double

        ' Everything below is skipped when the reaction width is below 0.001. The tables reset
        ' above then stay at their SetIti state, and that is what callers clone.
        If Not (gHanB(Sw, KanSw).Haba < 0.001) Then
            ' gTKI04 is reset again just before Get_R fills it from the reaction maximum, minimum,
            ' width and direction for this state.
            gTKI04.SetIti(gTKI0, gBKI0, KanSw)
            Call Get_R(gHanB(Sw, KanSw).Max, gHanB(Sw, KanSw).Min, gHanB(Sw, KanSw).Haba, gHanB(Sw, KanSw).Muki, gTKI04, KanSw)
            ' The surcharge table starts from the base that matches the section: gTKI0 for section
            ' 0, gBKI0 for section 1.
            If KanSw = 0 Then
                gTKI07.Clone(gTKI0)
            Else
                gTKI07.Clone(gBKI0)
            End If
            YoP = 0.0
            YoP2 = 0.0
            YoP = gYoP(Sw, KanSw)
            ' With YoDaiSw other than 1, YoP2 stays 0, and Get_U receives a zero second surcharge
            ' value.
            If YoDaiSw = 1 Then
                YoP2 = gYoP2(Sw, KanSw)
            End If
            Call Get_U(YoP, Zensi(KanSw), Kousi(KanSw), gTKI07, KanSw, YoP2)
            ' gTKI04.Flag holds the index of the cell where the reaction splits; a value below 0
            ' means no cell is split.
            If gTKI04.Flag > -1 Then
                ' The surcharge split value is skipped when the split cell is a footing end and
                ' YoSw=0, because such a cell carries no surcharge in the sum.
                If Not ((gTKI04.Flag = 0 And gAtu.Futype(KanSw, 0) = 1 And YoSw = 0) Or (gTKI04.Flag = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 And YoSw = 0)) Then
                    ' Linear drop of the surcharge from YoP at Zensi to YoP2 at Kousi, taken at
                    ' the split point L(2). Example: YoP=20, YoP2=5, Zensi=0, Kousi=10, L(2)=4
                    ' gives 20 − 15×0.4 = 14. Kousi and Zensi must differ or the ratio divides by
                    ' zero.
                    gTKI07.Z(gTKI04.Flag).P(2) = funMarume(YoP2 + (YoP - YoP2) - (YoP - YoP2) * ((gTKI04.Z(gTKI04.Flag).L(2) - Zensi(KanSw)) / (Kousi(KanSw) - Zensi(KanSw))), KMKeta, 0)
                    ' The surcharge table takes the same split position and Flag as the reaction
                    ' table, so both describe the same cell.
                    gTKI07.Z(gTKI04.Flag).L(2) = gTKI04.Z(gTKI04.Flag).L(2)
                    gTKI07.Flag = gTKI04.Flag
                End If
            End If

            MatP = 0.0
            ' The mat weight is added only when 摩完底Sw=0.
            If 摩完底Sw = 0 Then
                MatP = gAtu.Mat * TTJ(8)
            End If
            ' U(20) totals the unit-area weights of the layers and the slab. Example: Futa 0.5 ×
            ' 24 = 12, Suna 1.0 × 18 = 18, Tei 0.6 × 24 = 14.4, and no ballast or mat give 44.4,
            ' stored as -44.4.
            U(20) = gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + MatP
            ' Weights are stored negative, as downward loads.
            U(20) = -1 * funMarume(U(20), KMKeta, 0)
            ' U(36) uses the Y-suffixed thicknesses and subtracts TTJ(5) from the unit weights for
            ' Futa and Tei. It replaces U(20) only in the slit cell.
            U(36) = gAtu.FutaY * (TTJ(2) - TTJ(5)) + gAtu.SunaY * TTJ(4) + gAtu.Ballast1Y * TTJ(6) + gAtu.Ballast2Y * TTJ(9) + gAtu.Tei * (TTJ(1) - TTJ(5))
            U(36) = -1 * funMarume(U(36), KMKeta, 0)
            ' Footing weights are computed only when at least one end is a footing. U(30)/U(31)
            ' give the two ends of footing 0, and U(32)/U(33) give the two ends of footing 1.
            If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                U(30) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 0) + MatP, KMKeta, 0)
                U(31) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 0) + MatP, KMKeta, 0)
                U(32) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 1) + MatP, KMKeta, 0)
                U(33) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 1) + MatP, KMKeta, 0)
            End If

            TKIW.SetIti(gTKI0, gBKI0, KanSw)
            ' Self-weight is set for every cell and then overridden for the slit cell and the
            ' footing ends. The order of these overrides decides which value wins.
            For k3 = 0 To NMAX + 1
                ExtraP = 0.0
                SekiP = 0.0
                ' Only interior cells 1 to RNumA get extra self-weight and the accumulated load.
                ' Sw Mod 4 = 3 leaves the accumulated load at 0.
                If k3 > 0 And k3 < RNumA + 1 Then
                    ExtraP = Extra自重改(k3 - 1, KanSw)
                    ' The accumulated load is taken from the g積K row equal to Sw Mod 4, so wave
                    ' states 0–2 and 4–6 share rows.
                    If Sw Mod 4 = 0 Then
                        SekiP = g積K(0, k3 - 1, KanSw)
                    ElseIf Sw Mod 4 = 1 Then
                        SekiP = g積K(1, k3 - 1, KanSw)
                    ElseIf Sw Mod 4 = 2 Then
                        SekiP = g積K(2, k3 - 1, KanSw)
                    End If
                End If
                ' An interior cell gets the same value at both ends. Example: U(20)=-44.4, SekiP
                ' 3.0, ExtraP 1.5 gives -48.9.
                TKIW.Z(k3).P(0) = U(20) - SekiP - ExtraP
                TKIW.Z(k3).P(1) = U(20) - SekiP - ExtraP
                ' The slit cell 1 of section 0 uses U(36) and takes no accumulated load.
                If SlitSw = 1 And KanSw = 0 And k3 = 1 Then
                    TKIW.Z(k3).P(0) = U(36) - ExtraP
                    TKIW.Z(k3).P(1) = U(36) - ExtraP
                End If
                ' Footing ends subtract the g積F entry for the state row. Entries 0 and 1 belong to
                ' footing 0's two ends and entries 2 and 3 to footing 1's, each rounded
                ' separately.
                If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                    If Sw Mod 4 = 0 Then
                        If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                            TKIW.Z(k3).P(0) = U(30) - funMarume(g積F(0, 0), KMKeta, 0)
                            TKIW.Z(k3).P(1) = U(31) - funMarume(g積F(0, 1), KMKeta, 0)
                        ElseIf k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                            TKIW.Z(k3).P(0) = U(32) - funMarume(g積F(0, 2), KMKeta, 0)
                            TKIW.Z(k3).P(1) = U(33) - funMarume(g積F(0, 3), KMKeta, 0)
                        End If
                    ElseIf Sw Mod 4 = 1 Then
                        If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                            TKIW.Z(k3).P(0) = U(30) - funMarume(g積F(1, 0), KMKeta, 0)
                            TKIW.Z(k3).P(1) = U(31) - funMarume(g積F(1, 1), KMKeta, 0)
                        ElseIf k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                            TKIW.Z(k3).P(0) = U(32) - funMarume(g積F(1, 2), KMKeta, 0)
                            TKIW.Z(k3).P(1) = U(33) - funMarume(g積F(1, 3), KMKeta, 0)
                        End If
                    ElseIf Sw Mod 4 = 2 Then
                        If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                            TKIW.Z(k3).P(0) = U(30) - funMarume(g積F(2, 0), KMKeta, 0)
                            TKIW.Z(k3).P(1) = U(31) - funMarume(g積F(2, 1), KMKeta, 0)
                        ElseIf k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                            TKIW.Z(k3).P(0) = U(32) - funMarume(g積F(2, 2), KMKeta, 0)
                            TKIW.Z(k3).P(1) = U(33) - funMarume(g積F(2, 3), KMKeta, 0)
                        End If
                    End If
                End If
            Next
            ' gTKI20 keeps the finished self-weight table before TKIW is reset for the water load.
            gTKI20.Clone(TKIW)

            ' Sw with Mod 4 = 3 is not passed by the callers in this module; U(21) would keep its
            ' previous value.
            If Sw = 0 Or Sw = 4 Then
                ' Water is the head from the slab bottom times TTJ(5), positive against the
                ' negative weights. Example: HWL 5.0, gKKatan -3.0, TTJ(5)=10 gives 80.0.
                U(21) = funMarume((gWL.HWL - gKKatan) * TTJ(5), KMKeta, 0)
            ElseIf Sw = 1 Or Sw = 5 Then
                U(21) = funMarume((gWL.LWL - gKKatan) * TTJ(5), KMKeta, 0)
            ElseIf Sw = 2 Or Sw = 6 Then
                U(21) = funMarume((gWL.XWL - gKKatan) * TTJ(5), KMKeta, 0)
            End If

            TKIW.SetIti(gTKI0, gBKI0, KanSw)
            ' Every cell receives the same water value U(21). Only footing ends and the slit cell
            ' are then zeroed.
            For k3 = 0 To NMAX + 1
                TKIW.Z(k3).P(0) = U(21)
                TKIW.Z(k3).P(1) = U(21)
                ' Footing ends and the slit cell get no water load.
                If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                    TKIW.Z(k3).P(0) = 0.0
                    TKIW.Z(k3).P(1) = 0.0
                End If
                If k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                    TKIW.Z(k3).P(0) = 0.0
                    TKIW.Z(k3).P(1) = 0.0
                End If
                If SlitSw = 1 And KanSw = 0 And k3 = 1 Then
                    TKIW.Z(k3).P(0) = 0.0
                    TKIW.Z(k3).P(1) = 0.0
                End If
            Next
            ' gTKI21 keeps the water table for the combining loop below.
            gTKI21.Clone(TKIW)

            TKIW.SetIti(gTKI0, gBKI0, KanSw)
            ' Other external loads are applied only when a name is set. Section 0 uses RNumA and
            ' footing ends; section 1 uses RNum1 and leaves the ends at zero.
            If g他外力Name <> "" Then
                ' Section 0 takes footing ends from g他外力法直フ and interior cells from g他外力法直底.
                ' Section 1 reads only interior cells from g他外力法平底.
                If KanSw = 0 Then
                    For k3 = 0 To RNumA + 1
                        If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                            TKIW.Z(k3).P(0) = g他外力法直フ.P1(0)
                            TKIW.Z(k3).P(1) = g他外力法直フ.P2(0)
                        End If
                        If k3 = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                            TKIW.Z(k3).P(0) = g他外力法直フ.P1(1)
                            TKIW.Z(k3).P(1) = g他外力法直フ.P2(1)
                        End If
                        If k3 > 0 And k3 < RNumA + 1 Then
                            TKIW.Z(k3).P(0) = g他外力法直底.P1(k3 - 1)
                            TKIW.Z(k3).P(1) = g他外力法直底.P2(k3 - 1)
                        End If
                    Next
                Else
                    For k3 = 0 To RNum1 + 1
                        If Not (k3 = 0 Or k3 = RNum1 + 1) Then
                            If k3 > 0 And k3 < RNum1 + 1 Then
                                TKIW.Z(k3).P(0) = g他外力法平底.P1(k3 - 1)
                                TKIW.Z(k3).P(1) = g他外力法平底.P2(k3 - 1)
                            End If
                        End If
                    Next
                End If
            End If
            ' gTKIETC is cloned even when no name is set, so it then holds zeros.
            gTKIETC.Clone(TKIW)

            TKIW.SetIti(gTKI0, gBKI0, KanSw)
            ' For each cell, k=0 and k=1 are the two ends and k=2 is the split value. Only the
            ' split cell has L(2) at or above 0.
            For k3 = 0 To NMAX + 1
                For k = 0 To 2
                    ' At the split cell (L(2) ≥ 0 for k=2) the self-weight and other-load ends are
                    ' interpolated to the split point. The water load is uniform, so P(0) is used
                    ' directly.
                    If k = 2 And gTKI04.Z(k3).L(k) >= 0 Then
                        ' Reaction and surcharge already hold their split values in P(2), so these
                        ' are read directly, without interpolation.
                        PHan = gTKI04.Z(k3).P(k)
                        PYo = gTKI07.Z(k3).P(k)
                        Call HireiHaibun(gTKI20.Z(k3).P(0), gTKI20.Z(k3).P(1), PJi, gTKI04.Z(k3).L(0), gTKI04.Z(k3).L(1), gTKI04.Z(k3).L(2))
                        PSui = gTKI21.Z(k3).P(0)
                        Call HireiHaibun(gTKIETC.Z(k3).P(0), gTKIETC.Z(k3).P(1), PEtc, gTKI04.Z(k3).L(0), gTKI04.Z(k3).L(1), gTKI04.Z(k3).L(2))
                        ' The interpolated self-weight is written back only when the two ends
                        ' differ by more than 0.0001; a uniform cell keeps no split point in
                        ' gTKI20.
                        If Math.Abs(gTKI20.Z(k3).P(0) - gTKI20.Z(k3).P(1)) > 0.0001 Then
                            gTKI20.Z(k3).P(2) = PJi
                            gTKI20.Z(k3).L(2) = gTKI04.Z(k3).L(2)
                            gTKI20.Flag = gTKI04.Flag
                        End If
                        ' gTKI08 always takes the split position and Flag, even when gTKI20 keeps
                        ' none.
                        gTKI08.Z(k3).L(2) = gTKI04.Z(k3).L(2)
                        gTKI08.Flag = gTKI04.Flag
                    Else
                        ' Away from the split cell, each load contributes its own entry k
                        ' unchanged.
                        PHan = gTKI04.Z(k3).P(k)
                        PYo = gTKI07.Z(k3).P(k)
                        PJi = gTKI20.Z(k3).P(k)
                        PSui = gTKI21.Z(k3).P(k)
                        PEtc = gTKIETC.Z(k3).P(k)
                    End If
                    ' Example for one end: reaction 120.0, surcharge -10.0, self-weight -48.9,
                    ' water 80.0, other 0 gives 141.1.
                    gTKI08.Z(k3).P(k) = funMarume(PHan + PYo + PJi + PSui + PEtc, KMKeta, 0)
                    ' Footing end cells with YoSw=0 leave the surcharge out of the sum, which
                    ' matches the skip of the split-point surcharge above.
                    If (k3 = 0 And gAtu.Futype(KanSw, 0) = 1 And YoSw = 0) Or (k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 And YoSw = 0) Then
                        gTKI08.Z(k3).P(k) = funMarume(PHan + PJi + PSui + PEtc, KMKeta, 0)
                    End If
                Next
            Next

            ' gTKI09 is cloned before HH4 is set and before the mode-4 pass on gTKI08, so only
            ' gTKI08 carries this HH4 value. Callers take gTKI09 after KKTeiBo returns.
            gTKI09.Clone(gTKI08)
            ' HH4 is set only on the split cell, from Tei換算 evaluated on gTKI09 at that cell.
            If gTKI08.Flag > -1 Then
                gTKI08.Z(gTKI08.Flag).HH4 = Tei換算(gTKI09, gTKI08.Flag, -1, KanSw)
            End If
            ' The mode-4 pass runs on every table that is cloned or printed later, after the sums
            ' and the copy are complete.
            Call TKITool(gTKI04, gTKI04, 4, KanSw)
            Call TKITool(gTKI07, gTKI07, 4, KanSw)
            Call TKITool(gTKI08, gTKI08, 4, KanSw)
            Call TKITool(gTKI09, gTKI09, 4, KanSw)
            Call TKITool(gTKI20, gTKI20, 4, KanSw)
            Call TKITool(gTKI21, gTKI21, 4, KanSw)
            Call TKITool(gTKIETC, gTKIETC, 4, KanSw)
        End If

    End Function
End Module
