' Computes the wave-force values that other code reads from the shared U array. Each routine loads
' a ten-point height/pressure profile into the shared arrays gH2 and gP2 before working on it.
' DCheck copies one of four stored profiles from gD and reports whether its pressures sum to
' effectively zero, clearing U(70) to U(73) if so. Get_XWL chooses the lowest of the enabled water
' levels, and Get_HekiName builds a label string. HKC computes the upper pressures U(1), U(2) and
' U(12), sorts and clips its profile, integrates it into Total_積, and derives U(16), U(70) and
' U(71); when Syu is positive it also writes template-driven report lines to file PdtFNo.
Partial Module MdlKajyuCom

    ''' <summary>
    ''' The pair (上載Flg, Syu) picks the gD entry: (0,1)→0, (1,1)→1, (0,2)→2, (1,2)→3. Any other pair
    ''' copies nothing, so the sum is taken over whatever gH2/gP2 already hold. Returns -1 for an
    ''' effectively empty profile and 1 otherwise.
    ''' </summary>
    Function DCheck(ByVal 上載Flg As Integer, ByVal Syu As Integer) As Integer

        Dim sP As Double
        Dim i As Integer

        sP = 0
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
            sP = sP + gP2(i)
        Next

        ' The test is on the signed sum, so pressures that cancel out or are net negative also
        ' count as empty and zero U(70) to U(73).
        If sP < 0.00001 Then
            U(70) = 0
            U(71) = 0
            U(72) = 0
            U(73) = 0
            DCheck = -1
        Else
            DCheck = 1
        End If

    End Function

    ''' <summary>
    ''' For HekiSw 0 and 3, when Get_SokuType(1) exceeds 1, the H3Name suffix (index 0 or 1) is
    ''' appended to the H1Name entry. For 1 and 2 the H1Name entry is returned unchanged. Any other
    ''' HekiSw leaves StW2 unassigned, so the result is Nothing.
    ''' </summary>
    Function Get_HekiName(ByVal HekiSw As Integer) As String

        Dim StW2 As String

        If HekiSw = 0 Then
            If Get_SokuType(1) <= 1 Then
                StW2 = H1Name(HekiSw)
            Else
                StW2 = H1Name(HekiSw) & H3Name(0)
            End If
        ElseIf HekiSw = 1 Then
            StW2 = H1Name(HekiSw)
        ElseIf HekiSw = 2 Then
            StW2 = H1Name(HekiSw)
        ElseIf HekiSw = 3 Then
            If Get_SokuType(1) <= 1 Then
                StW2 = H1Name(HekiSw)
            Else
                StW2 = H1Name(HekiSw) & H3Name(1)
            End If
        End If
        Get_HekiName = StW2

    End Function

    ''' <summary>
    ''' Row (Syu-1)*4 + 0, 1 or 2 of 検討潮位Sw, in column KanSw, enables HWL, LWL or XWL, and the
    ''' lowest enabled level wins. XWL also needs gkntFnl.XWL = 1. For example, Syu=2 reads rows 4,
    ''' 5 and 6.
    ''' </summary>
    Function Get_XWL(ByVal Syu As Integer, ByVal KanSw As Integer) As Double

        '//   比較水位設定

        If 係防Sw = 1 Then
            Get_XWL = gWL.LWL

        Else
            Get_XWL = 1000
            ' HWL is assigned outright rather than compared, because it is the first candidate to
            ' replace the 1000 start value.
            If 検討潮位Sw((Syu - 1) * 4, KanSw) = 1 Then Get_XWL = gWL.HWL
            If 検討潮位Sw((Syu - 1) * 4 + 1, KanSw) = 1 Then

                If gWL.LWL < Get_XWL Then Get_XWL = gWL.LWL

            End If

            '現行
            If gkntFnl.XWL = 1 Then
                If 検討潮位Sw((Syu - 1) * 4 + 2, KanSw) = 1 Then
                    If gWL.XWL < Get_XWL Then Get_XWL = gWL.XWL
                End If
            End If

            ' A value still above 999 is taken to mean that no level was enabled, so the result
            ' falls back to LWL.
            If Get_XWL > 999 Then Get_XWL = gWL.LWL

        End If

        Get_XWL = Get_XWL

    End Function


    ''' <summary>
    ''' The sign of Syu only switches report output (positive prints); its absolute value (1, 2 or
    ''' 3) picks the part being checked. Sw picks the water level and profile row, and KanSw picks
    ''' the stage. The routine overwrites gH2, gP2 and U(1), U(2), U(9), U(11), U(12), U(14) to
    ''' U(16), U(70) and U(71).
    ''' </summary>
    Function HKC(ByVal PdtFNo As Integer, ByVal Sw As Integer, ByVal Syu As Integer, ByVal KanSw As Integer)


        '////////////////////////////////////////////////////////////////////////////////
        '////  H計算元
        '////////////////////////////////////////////////////////////////////////////////

        '//data   Dim
        Dim 検討水位, 資料(10), PのＨ, Ｐ,
            Total_積, 自然1, 自然2, hUZ, hUK, 直立高hU, 壁高, tbl_高, gMの符号, gｋｔｎHの高さ, Wi As Double
        Dim i, Cnt, 対象Ｎ, ChoｋData As Integer

        Dim kMK, cMK As Double
        Dim cFo0, cFo1 As String

        ' kMK is the rounding unit passed to funMarume for every force value below; cMK, cFo0 and
        ' cFo1 are not read again here.
        Call Set_KMKeta(kMK, cMK, cFo0, cFo1)

        ' Clearing these first matters: when U(16) > 0 and 壁換算Sw is not 1, 2 or 3, nothing later
        ' assigns them.
        U(70) = 0
        U(71) = 0
        Total_積 = 0
        If Math.Abs(Syu) = 3 Then
            自然1 = Hi_Item(KanSw).積K
        Else
            ' Sw mod 4 gives the g積Soku row (0 to 2), and KanSw 0 or 2 selects column 1, otherwise
            ' column 0. For example, Sw=9 with KanSw=1 reads g積Soku(1,0). Sw values 3, 7, 11 and
            ' 15 leave 自然1 at 0.
            If Sw = 0 Or Sw = 4 Or Sw = 8 Or Sw = 12 Then
                If KanSw = 0 Or KanSw = 2 Then
                    自然1 = g積Soku(0, 1)
                Else
                    自然1 = g積Soku(0, 0)
                End If
            ElseIf Sw = 1 Or Sw = 5 Or Sw = 9 Or Sw = 13 Then
                If KanSw = 0 Or KanSw = 2 Then
                    自然1 = g積Soku(1, 1)
                Else
                    自然1 = g積Soku(1, 0)
                End If
            ElseIf Sw = 2 Or Sw = 6 Or Sw = 10 Or Sw = 14 Then
                If KanSw = 0 Or KanSw = 2 Then
                    自然1 = g積Soku(2, 1)
                Else
                    自然1 = g積Soku(2, 0)
                End If
            End If

        End If

        '/////////////////////////////////////////////////////////////////////////////////
        '//          世代別計算
        '/////////////////////////////////////////////////////////////////////////////////
        If Math.Abs(Syu) = 3 Then
            For i = 0 To 9
                gH2(i) = Hi_Item(KanSw).YHa(Sw).Iti(i)
                gP2(i) = Hi_Item(KanSw).YHa(Sw).P(i)
            Next
        Else
            ' These shared arrays are sorted and clipped in place below, so after the call they
            ' hold the processed profile, not the source data.
            For i = 0 To 9
                gH2(i) = gH_Soku(Sw, KanSw).Iti(i)
                gP2(i) = gH_Soku(Sw, KanSw).P(i)
            Next
        End If

        ' 資料(0) and 資料(1) weight Total_積 and U(12) in U(16). Parts 1 and 3 use 1 and 1. Part 2
        ' reads Bo.H index 0 for Sw 0–2/8–10 and index 1 for Sw 4–6/12–14. An unlisted Sw leaves
        ' 検討水位 at 0.
        If Math.Abs(Syu) = 1 Then       '//直立部
            If Sw = 0 Or Sw = 8 Then
                検討水位 = gWL.HWL
            ElseIf Sw = 1 Or Sw = 9 Then
                検討水位 = gWL.LWL
            ElseIf Sw = 2 Or Sw = 10 Then
                検討水位 = gWL.XWL
            End If
            資料(0) = 1
            資料(1) = 1
        ElseIf Math.Abs(Syu) = 2 Then         '//根固砕石配置部
            If Sw = 0 Or Sw = 8 Then
                検討水位 = gWL.HWL
                資料(0) = Bo.H.HA(0)
                資料(1) = Bo.H.Doatu1(0)
            ElseIf Sw = 1 Or Sw = 9 Then
                検討水位 = gWL.LWL
                資料(0) = Bo.H.HA(0)
                資料(1) = Bo.H.Doatu1(0)
            ElseIf Sw = 2 Or Sw = 10 Then
                検討水位 = gWL.XWL
                資料(0) = Bo.H.HA(0)
                資料(1) = Bo.H.Doatu1(0)
            ElseIf Sw = 4 Or Sw = 12 Then
                検討水位 = gWL.HWL
                資料(0) = Bo.H.HA(1)
                資料(1) = Bo.H.Doatu1(1)
            ElseIf Sw = 5 Or Sw = 13 Then
                検討水位 = gWL.LWL
                資料(0) = Bo.H.HA(1)
                資料(1) = Bo.H.Doatu1(1)
            ElseIf Sw = 6 Or Sw = 14 Then
                検討水位 = gWL.XWL
                資料(0) = Bo.H.HA(1)
                資料(1) = Bo.H.Doatu1(1)
            End If
        ElseIf Math.Abs(Syu) = 3 Then
            検討水位 = Hi_Item(KanSw).SMWL
            資料(0) = 1
            資料(1) = 1
        End If

        ' The Futa height is split at the water level. At or below InsideWL, all of it takes
        ' pressure TTJ(2); at or above the top, all of it takes TTJ(2)-TTJ(5). For example,
        ' InsideWL 1.0, Futa 2.0 and level 2.5 give hUZ 1.5 and 直立高hU 0.5. The D2/D1/D3 choice
        ' further down repeats these same tests.
        If 検討水位 <= gWL.InsideWL Or ふたSw = 2 Then
            hUZ = 0
            hUK = 0
            直立高hU = Hensu寸法潮位.gAtu.Futa
            Ｐ = TTJ(2)
        ElseIf 検討水位 >= gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
            hUZ = Hensu寸法潮位.gAtu.Futa
            hUK = TTJ(2) - TTJ(5)
            直立高hU = 0
            Ｐ = 0
        ElseIf 検討水位 > gWL.InsideWL And 検討水位 < gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
            hUZ = 検討水位 - gWL.InsideWL
            hUK = TTJ(2) - TTJ(5)
            直立高hU = Hensu寸法潮位.gAtu.Futa - hUZ
            Ｐ = TTJ(2)
        End If

        '⑦壁高      捨石マウンドの上面からモデル上面まで（III型,以外は防波堤のばあい）
        If KanSw = 0 Then              '//第一摩擦角推定時
            ' KanSw 0 takes RSzA(0) or RSzA(1) by SlitSw, 1 takes RSz1(0), and 2 takes the last
            ' RSzA element. Any other KanSw leaves 壁高 at 0.
            If SlitSw = 0 Then          'nasi sw
                壁高 = RSzA(0)
            Else                    'ari sw
                壁高 = RSzA(1)
            End If
        Else
            If KanSw = 1 Then              ' 第１世代
                壁高 = RSz1(0)
            ElseIf KanSw = 2 Then          ' 想定捨石高さ
                壁高 = RSzA(RNumA - 1)
            End If
        End If

        ' The cap is TateA, or the larger of TateA and TateY when KanSw=0 with SlitSw=1.
        If KanSw = 0 And SlitSw = 1 Then
            If 壁高 > Math.Max(gYukoH.TateA, gYukoH.TateY) Then  ' 検討対象=被覆
                壁高 = Math.Max(gYukoH.TateA, gYukoH.TateY)
            End If
        ElseIf 壁高 > gYukoH.TateA Then
            壁高 = gYukoH.TateA             ' 検討対象=消波 ' gYukoHは必ず被覆ブロック寸法
        End If

        ' This is the part of TateA above the capped wall height, rounded to 0.001.
        U(11) = funMarume(gYukoH.TateA - 壁高, 0.001, 0) '設計水位VS壁高の高低差

        '////////////////////////////////////////////////////////////////////////////////////
        '//a.H1計算:底面鉛直波力（式3.2.28-1)
        '////////////////////////////////////////////////////////////////////////////////////
        U(1) = funMarume((Total_積 + 自然1 + hUZ * hUK + 直立高hU * Ｐ) * NDK, kMK, 0)  ' 波圧強度ＰのＨ1
        ' Total_積 is still 0 here, so U(1) = (自然1 + hUZ·hUK + 直立高hU·Ｐ)·NDK. U(2) adds a rise over
        ' the wall: 壁高 2, TTJ(4) 10 and NDK 1 make U(2) = U(1) + 20.
        U(2) = funMarume(U(1) + 壁高 * TTJ(4) * NDK, kMK, 0)                     'ＰのＨ2

        ' This is the trapezoid over the wall height plus a rectangle above it. For example, U(1)
        ' 5, U(2) 25, 壁高 2 and U(11) 0.5 give 30 + 12.5 = 42.5.
        U(12) = funMarume(0.5 * (U(1) + U(2)) * 壁高 + U(2) * U(11), kMK, 0) '壁高から上の波力

        If Syu > 0 Then
            ' A "$0" line names a template, and the numbered lines that follow fill its fields in
            ' order.
            PrintLine(PdtFNo, "$0  D01.pfm")
            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            If 検討水位 <= gWL.InsideWL Or ふたSw = 2 Then
                PrintLine(PdtFNo, "$0  D2.pfm")
            ElseIf 検討水位 >= gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                PrintLine(PdtFNo, "$0  D1.pfm")
            ElseIf 検討水位 > gWL.InsideWL And 検討水位 < gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                PrintLine(PdtFNo, "$0  D3.pfm")
            End If
            PrintLine(PdtFNo, "90  " & Format_DP(7, 3, Total_積))
            PrintLine(PdtFNo, "91  " & Format_DP(7, 3, 自然1))

            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            PrintLine(PdtFNo, "01  " & Format_DP(5, 3, hUZ))
            PrintLine(PdtFNo, "02  " & Format_DP(6, 2, hUK))

            PrintLine(PdtFNo, "60  " & Format_DP(5, 3, 直立高hU))
            PrintLine(PdtFNo, "61  " & Format_DP(6, 2, Ｐ))

            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, U(1)))
            PrintLine(PdtFNo, "04  " & Format_DP(6, 3, 壁高))
            PrintLine(PdtFNo, "05  " & Format_DP(6, 2, TTJ(4)))
            PrintLine(PdtFNo, "06  " & Format_DP(8, KetaKSw, U(2)))
            PrintLine(PdtFNo, "11  " & Format_DP(7, 3, U(11)))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, U(12)))
        End If


        If Syu > 0 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00         波力")
        End If


        '/////////////////////////////////////////////////////////////////////////////
        '//  Ｈの区間波力の面積
        '/////////////////////////////////////////////////////////////////////////////
        For Cnt = 9 To 0 Step -1

            ' This bubble sort orders the profile by height, highest first, and swaps the
            ' pressures with their heights. It reuses Ｐ as a temporary, so Ｐ no longer holds the
            ' value used in U(1).
            For ChoｋData = 0 To Cnt - 1
                If gH2(ChoｋData + 1) > gH2(ChoｋData) Then

                    自然2 = gH2(ChoｋData)           ' //上と下の波高
                    Ｐ = gP2(ChoｋData)
                    gH2(ChoｋData) = gH2(ChoｋData + 1)   ' //波圧強度を入れ替え
                    gP2(ChoｋData) = gP2(ChoｋData + 1)
                    gH2(ChoｋData + 1) = 自然2             ' //上と下の波高
                    gP2(ChoｋData + 1) = Ｐ
                End If
            Next
        Next

        '///////////////////////////////////////////////////////////////////////////////
        '///  杭式の波力算定時
        '/////////////////////////////////////////////////////////////////////////////
        Total_積 = 0
        ' Rows with height at or below -990 are treated as absent; after the sort they sit at the
        ' end. If row 1 is absent the count becomes 1, so the segment loop below runs no times.
        i = 0
        対象Ｎ = 0
        For Cnt = 0 To 9    '実際受けているLineを数える
            If gH2(Cnt) > -990 Then
                対象Ｎ = 対象Ｎ + 1
            Else
                If Cnt = 1 Then 対象Ｎ = 1
            End If
        Next
        ' The -1 start values mark "not found"; gMの符号 is raised to 0 after the loop if no cut
        ' point set it.
        gMの符号 = -1
        PのＨ = -1
        ' tbl_高 is the lower cut. 幅Sw picks the upper cut and the divisor U(9), and the larger
        ' values are used when SlitSw=1 at KanSw 0.
        tbl_高 = Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5  ' gKKatan=沈下後肩幅
        If 幅Sw = 1 Then
            gｋｔｎHの高さ = gWL.InsideWL
            U(9) = Hensu寸法潮位.gYukoH.TateA
        Else
            gｋｔｎHの高さ = Hensu寸法潮位.gKJotan
            U(9) = Hensu寸法潮位.gYukoH.TateB
            If SlitSw = 1 And KanSw = 0 Then
                gｋｔｎHの高さ = Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan)
                U(9) = Math.Max(Hensu寸法潮位.gYukoH.TateB, Hensu寸法潮位.gYukoH.TateY)
            End If
        End If

        For Cnt = 0 To 対象Ｎ - 2  ' NNo…対象の記録数 の２段階目（上から１段目以降の値)
            ' Segments wholly above the upper cut, wholly below the lower cut, or of zero height
            ' add nothing.
            If (gH2(Cnt) >= gｋｔｎHの高さ And gH2(Cnt + 1) >= gｋｔｎHの高さ) _
                   Or (gH2(Cnt) <= tbl_高 And gH2(Cnt + 1) <= tbl_高) _
                   OrElse (Math.Abs(gH2(Cnt) - gH2(Cnt + 1)) < 0.00001) Then GoTo ｴﾝﾄﾞ区間処理

            ' Linear interpolation moves the top point onto the upper cut. For example, heights 5
            ' and 1 with pressures 10 and 30, cut at 4, give 30 + (10-30)·3/4 = 15.
            If gH2(Cnt) > gｋｔｎHの高さ And gH2(Cnt + 1) < gｋｔｎHの高さ Then    ' //上がデータがあり、下が無い！
                gMの符号 = gP2(Cnt + 1) + (gP2(Cnt) - gP2(Cnt + 1)) * (gｋｔｎHの高さ - gH2(Cnt + 1)) / (gH2(Cnt) - gH2(Cnt + 1))
                gMの符号 = funMarume(gMの符号, kMK, 0)
                gP2(Cnt) = gMの符号
                gH2(Cnt) = gｋｔｎHの高さ
            End If
            ' This keeps the pressure at the upper cut for U(70). Where several points lie on it,
            ' the last one processed wins.
            If Math.Abs(gH2(Cnt) - gｋｔｎHの高さ) < 0.00001 Then
                gMの符号 = gP2(Cnt)
            End If


            ' The bottom point is moved onto the lower cut in place. The next segment then starts
            ' at tbl_高 and is skipped as lying wholly below.
            If gH2(Cnt) > tbl_高 And gH2(Cnt + 1) < tbl_高 Then ' 上の項目と下の項目では
                PのＨ = gP2(Cnt + 1) + (gP2(Cnt) - gP2(Cnt + 1)) * (tbl_高 - gH2(Cnt + 1)) / (gH2(Cnt) - gH2(Cnt + 1))
                PのＨ = funMarume(PのＨ, kMK, 0)
                gP2(Cnt + 1) = PのＨ
                gH2(Cnt + 1) = tbl_高
            End If


            ' Each segment's area is the trapezoid 0.5·(p1+p2)·Δh; pressures 15 and 30 over 3 give
            ' 67.5. i numbers the integrated segments H1, H2 and so on.
            U(14) = funMarume(gP2(Cnt) + gP2(Cnt + 1), kMK, 0)
            U(15) = funMarume(gH2(Cnt) - gH2(Cnt + 1), 0.001, 0)
            Wi = funMarume(0.5 * U(14) * U(15), kMK, 0)           '区間の面積
            Total_積 = funMarume(Wi + Total_積, kMK, 0)           '全体積
            i = i + 1
            If Syu > 0 Then
                ' The template follows the shape: equal pressures print a rectangle, one near-zero
                ' end a triangle, anything else a trapezoid.
                If Math.Abs(gP2(Cnt) - gP2(Cnt + 1)) < 0.00001 Then
                    PrintLine(PdtFNo, "$0  H_Da1.pfm")
                    PrintLine(PdtFNo, "00   H" & Format(i, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, gP2(Cnt)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, 3, U(15)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, Wi))
                ElseIf gP2(Cnt) < 0.00001 Or gP2(Cnt + 1) < 0.00001 Then
                    PrintLine(PdtFNo, "$0  H_Da2.pfm")
                    PrintLine(PdtFNo, "00   H" & Format(i, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, U(14)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, 3, U(15)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, Wi))
                Else
                    PrintLine(PdtFNo, "$0  H_Da3.pfm")
                    PrintLine(PdtFNo, "00   H" & Format(i, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, gP2(Cnt)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, gP2(Cnt + 1)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, 3, U(15)))
                    PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Wi))
                End If
            End If

ｴﾝﾄﾞ区間処理:
        Next

        ' For example, 1·67.5 − 1·42.5 = 25.
        U(16) = funMarume(資料(0) * Total_積 - 資料(1) * U(12), kMK, 0)                  '上記の波力に対する波圧の面積
        If gMの符号 < 0 Then gMの符号 = 0

        'L1区間を使わないようにするため
        If U(16) <= 0 Then
            ' With no net force, 波荷重Sw=1 gives zero results. Otherwise U(70) is the upper-cut
            ' pressure scaled by 資料(0). 設計Sw=0 picks the K templates, any other value the G ones.
            If 波荷重Sw = 1 Then
                U(70) = 0
                U(71) = 0
                If 設計Sw = 0 And Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波設K－.pfm")
                ElseIf Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波設G－.pfm")
                End If
            Else
                U(70) = funMarume(資料(0) * gMの符号, kMK, 0)
                U(71) = 0
                If 設計Sw = 0 And Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波設K2.pfm")
                ElseIf Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波設G2.pfm")
                End If
            End If
            If Syu > 0 Then
                PrintLine(PdtFNo, "01  " & Format(資料(0), "0.0"))
                PrintLine(PdtFNo, "02  " & Format(資料(1), "0.0"))
                PrintLine(PdtFNo, "23  " & Format_DP(8, 3, U(12)))
                PrintLine(PdtFNo, "24  " & Format_DP(8, KetaKSw, Total_積))
                PrintLine(PdtFNo, "25  " & Format_DP(8, KetaKSw, U(16)))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, gMの符号))
                PrintLine(PdtFNo, "26  " & Format_DP(8, KetaKSw, U(70)))
                PrintLine(PdtFNo, "27  " & Format_DP(8, KetaKSw, U(71)))
            End If

        Else
            U(71) = 0
            ' 壁換算Sw 1 spreads U(16) evenly over U(9): 25 / 2.5 gives 10 at both U(70) and U(71).
            ' Other values besides 2 and 3 leave both at 0 and print nothing.
            If 壁換算Sw = 1 Then
                U(70) = funMarume(U(16) / U(9), kMK, 0)
                U(71) = U(70)
                If 設計Sw = 0 And Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波設等K.pfm")
                ElseIf Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波設等G.pfm")
                End If
                If Syu > 0 Then
                    PrintLine(PdtFNo, "01  " & Format(資料(0), "0.0"))
                    PrintLine(PdtFNo, "02  " & Format(資料(1), "0.0"))
                    PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
                    PrintLine(PdtFNo, "23  " & Format_DP(8, 3, U(12)))
                    PrintLine(PdtFNo, "24  " & Format_DP(8, KetaKSw, Total_積))
                    PrintLine(PdtFNo, "25  " & Format_DP(8, KetaKSw, U(16)))
                    PrintLine(PdtFNo, "26  " & Format_DP(8, KetaKSw, U(70)))
                End If

            ElseIf 壁換算Sw = 2 Or 壁換算Sw = 3 Then
                Dim Str0, Str1, Str2 As String

                ' 壁換算Sw 2 and 3 fit a trapezoid over U(9) with top U(70) and bottom U(71), so that
                ' 0.5·(U(70)+U(71))·U(9) = U(16). When 幅Sw=1 the top is reduced by 資料(1)·U(1).
                If 幅Sw = 1 Then
                    U(70) = funMarume(資料(0) * gMの符号 - 資料(1) * U(1), kMK, 0)
                    Str0 = " - "
                    Str1 = Format_DP(8, KetaKSw, U(1))
                    Str2 = Format_DP(8, KetaKSw, gMの符号)
                Else
                    U(70) = funMarume(資料(0) * gMの符号, kMK, 0)
                    Str0 = "-"
                    ' The zero text matches the two or three decimal places used for the other
                    ' values.
                    If KetaKSw = 2 Then Str1 = "0.00" Else Str1 = "0.000"
                    Str2 = Format_DP(8, KetaKSw, gMの符号)
                End If

                ' For example, U(16) 25, U(9) 2.5 and U(70) 4 give U(71) = 20 − 4 = 16.
                U(71) = funMarume(2 * U(16) / U(9) - U(70), kMK, 0)

                If Syu > 0 Then
                    If 設計Sw = 0 Then
                        PrintLine(PdtFNo, "$0  完波設台K.pfm")
                    Else
                        PrintLine(PdtFNo, "$0  完波設台G.pfm")
                    End If
                    PrintLine(PdtFNo, "00  " & Str0)
                    PrintLine(PdtFNo, "03  " & Str1)
                    PrintLine(PdtFNo, "04  " & Str2)
                    PrintLine(PdtFNo, "01  " & Format(資料(0), "0.0"))
                    PrintLine(PdtFNo, "02  " & Format(資料(1), "0.0"))
                    PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
                    PrintLine(PdtFNo, "23  " & Format_DP(8, 3, U(12)))
                    PrintLine(PdtFNo, "24  " & Format_DP(8, KetaKSw, Total_積))
                    PrintLine(PdtFNo, "25  " & Format_DP(8, KetaKSw, U(16)))
                    PrintLine(PdtFNo, "26  " & Format_DP(8, KetaKSw, U(70)))
                    PrintLine(PdtFNo, "30  " & Format_DP(8, KetaKSw, U(71)))
                End If

                ' A negative bottom value is raised to 0 and reported, after which the pair no
                ' longer integrates to U(16).
                If U(71) < 0 Then
                    U(71) = 0
                    If Syu > 0 Then
                        PrintLine(PdtFNo, "$0  完波補.pfm")
                        PrintLine(PdtFNo, "31  " & Format_DP(8, KetaKSw, U(71)))
                    End If
                End If
            End If
        End If

    End Function


End Module
