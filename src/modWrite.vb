' Writes the G-member check-report tables (bending, crack width, an optional compressive-stress
' check, then shear for each footing) to the already-open file number wFNPdt as tagged text lines.
' A line starting with "$" names a .pfm form. A line with a two-digit prefix fills that numbered
' field of the current form. A table opens with "$H  name" then "$0  name" for its header, gets
' one block per face, and is closed by a bare "$H". The values come from module-level result
' arrays indexed by face (1 = 上, 2 = 下), member K, a fixed index aa = 0 and a load-case index n.
' So the calculations that fill STA, GB2, Sendan, Hokyou and the rest must run before Put_GF.
Partial Module mdl照査G

    '**********************************************************************************
    '　関数名　：Put_GF()
    '　機能　　：照査表（設計計算書　Ｇ部材）出力処理
    '　返り値　：なし
    '　備考　　：
    '**********************************************************************************
    Public Function Put_GF(ByVal wFNPdt As Integer)
        Dim i As Integer
        Dim K As Integer

        ' Roman-numeral prefixes for the numbered section headings, indexed by the running counter
        ' JII. With K2007Sw = 1 the four sections are headed i) to iv). Without it the shear
        ' section becomes iii).
        Dim JHK(9) As String
        JHK(0) = " i)"
        JHK(1) = " ii)"
        JHK(2) = " iii)"
        JHK(3) = " iv)"
        JHK(4) = " v)"
        JHK(5) = " vi)"
        JHK(6) = " vii)"
        JHK(7) = " viii)"
        JHK(8) = " ix)"
        JHK(9) = " x)"
        Dim JII As Integer = 0 '節（小）の番号

        Dim TB As String
        ' Index 0 is left unused so that HH(i) and FNAME(K) can be read straight with the 1-based
        ' face index i and member index K used by every loop below.
        Dim HH(2) As String
        HH(1) = "上"
        HH(2) = "下"

        Dim FNAME(2) As String
        FNAME(1) = H2Name(0)
        FNAME(2) = H2Name(1)

        Dim KSS(3) As String
        ' Sets which columns KSS names and how many load cases the bending table covers. With 係防Sw
        ' = 1, wKs = 3 and the Step 2 loop visits n = 1 and n = 3. Otherwise wKs = 1 and only n =
        ' 1 is printed.
        Dim wKs As Integer
        If 係防Sw = 1 Then
            KSS(1) = gNameL1
            KSS(2) = "使用性"
            KSS(3) = "地震時"
            wKs = 3
        Else
            KSS(1) = "断面破壊"
            KSS(2) = "使用性"
            wKs = 1
        End If

        '2017/04/13---------
        Dim stepu1, stepu2 As Integer
        ' Picks the range of members K to report from the two Futype flags. Both set gives K = 1
        ' to 2, only the first gives 1 to 1, and only the second gives 2 to 2.
        If gAtu.Futype(0, 0) = 1 And gAtu.Futype(0, 1) = 1 Then
            stepu1 = 1 : stepu2 = 2
        ElseIf gAtu.Futype(0, 0) = 1 Then
            stepu1 = 1 : stepu2 = 1
        ElseIf gAtu.Futype(0, 1) = 1 Then
            stepu1 = 2 : stepu2 = 2
        End If

        Dim j, aa, n, memo1 As Integer
        ' memo1 becomes 1 if any face of any reported member is flagged, so the bending table
        ' header gets the "使用性より決定" note once rather than per row.
        aa = 0 : memo1 = 0
        '米桁Sw:0:米桁の設計なし　STAの判定
        '米桁Sw:1:米桁の設計あり　許容値の判定
        If 米Sw = 0 Then
            ' With 米Sw = 0 the flag is bit 0 of STA (And 1 tests the lowest bit). With 米Sw = 1 the
            ' flag comes from Chk_米Sw1 returning 1.
            For n = stepu1 To stepu2
                For j = 1 To 2
                    If STA(j, n, aa, 0) And 1 Then '2011.08.10
                        memo1 = 1
                    End If
                Next
            Next
        ElseIf 米Sw = 1 Then
            For n = stepu1 To stepu2
                For j = 1 To 2
                    If Chk_米Sw1(j, n, aa, 0) = 1 Then memo1 = 1
                Next
            Next
        End If

        ' Each section heading is emitted through a form line followed by its field line, and JII
        ' is advanced right after so that the next heading takes the next numeral.
        PrintLine(wFNPdt, "$1  L1.pfm")
        PrintLine(wFNPdt, "$0  L1.pfm")
        PrintLine(wFNPdt, "$0  L1.pfm")
        PrintLine(wFNPdt, "00  " & JHK(JII) & "断面破壊―曲げに対する検討")  '2017/05/29 追加
        JII = JII + 1

        '2017/04/13---------
        For n = 1 To wKs Step 2
            ' Runs once per selected load case n (1, or 1 and 3). With 係防Sw = 1 it prints the
            ' KSS(n) column name as a sub-heading before the table.
            PrintLine(wFNPdt, "$0  L1.pfm")
            If 係防Sw = 1 Then
                PrintLine(wFNPdt, "$0  L1.pfm")
                PrintLine(wFNPdt, "00    " & KSS(n))
            End If

            'ここから判断される照査結果
            PrintLine(wFNPdt, "$H  G配筋終H.pfm")
            PrintLine(wFNPdt, "$0  G配筋終H.pfm")
            If memo1 = 1 Then PrintLine(wFNPdt, "77  ※  使用性より決定")

            For K = stepu1 To stepu2
                For i = 1 To 2
                    ' Builds the rebar text so that both layouts stay seven characters wide for
                    ' two-digit diameters. For example, HKK1 = 22 with HKK2 = 0 gives "  D22  ",
                    ' while HKK1 = 22 with HKK2 = 19 gives "D22,D19".
                    TB = "       "
                    If HKK2(i, K, aa, 0) = 0 Then
                        TB = "  D" & Format$(HKK1(i, K, aa, 0), "0") & "  "
                    Else
                        TB = "D" & Format$(HKK1(i, K, aa, 0), "0") & ",D" & Format$(HKK2(i, K, aa, 0), "0")
                    End If

                    PrintLine(wFNPdt, "$0  G配筋終.pfm")
                    ' The first face row carries the member name plus 上. The second carries
                    ' LenB(FNAME(K)) spaces plus 下, so the member name appears only once per
                    ' member.
                    If i = 1 Then
                        PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                    Else
                        PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                    End If
                    ' Load-dependent values (GB2, HTR, SDT, HNT) are read at load case n. Section
                    ' properties (YKA, HKP, TKR, HKK) have no load-case index and are the same in
                    ' every case.
                    PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, GB2(i, K, aa, n, 0)))
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, YKA(i, K, aa, 0)))
                    PrintLine(wFNPdt, "04  " & Format_DP(5, 2, HTR(i, K, aa, n, 0)))
                    PrintLine(wFNPdt, "05  " & TB)
                    PrintLine(wFNPdt, "06  " & Format_DP(4, 1, HKP(i, K, aa, 0)))
                    PrintLine(wFNPdt, "07  " & Format_DP(5, 2, TKR(i, K, aa, 0)))
                    PrintLine(wFNPdt, "08  " & Format_DP(8, 3, SDT(i, K, aa, n, 0)))
                    ' A moment below 0.001 in magnitude prints "---" in field 20 instead of a
                    ' factor. Otherwise n = 1 reads the per-row GBI, and the n = 3 pass prints the
                    ' single value HensuG.GmI.SuJi for every row.
                    If Math.Abs(GB2(i, K, aa, n, 0)) < 0.001 Then
                        PrintLine(wFNPdt, "20  ---")
                    ElseIf n = 1 Then
                        PrintLine(wFNPdt, "20  " & Format_DP(4, 2, GBI(i, K, aa, 0)))
                    Else
                        PrintLine(wFNPdt, "20  " & Format_DP(4, 2, HensuG.GmI.SuJi))       'GmI.SuJi
                    End If
                    PrintLine(wFNPdt, "09  " & Format_DP(4, 2, HNT(i, K, aa, n, 0)))
                    ' The ※ mark in field 10 uses the same test as memo1 above, applied to this
                    ' single face and member. Any 米Sw other than 0 or 1 leaves the mark blank.
                    If 米Sw = 0 Then
                        If STA(i, K, aa, 0) And 1 Then '2011.08.10
                            PrintLine(wFNPdt, "10  ※")
                        Else
                            PrintLine(wFNPdt, "10    ")
                        End If
                    ElseIf 米Sw = 1 Then
                        If Chk_米Sw1(i, K, aa, 0) = 1 Then
                            PrintLine(wFNPdt, "10  ※")
                        Else
                            PrintLine(wFNPdt, "10    ")
                        End If
                    Else
                        PrintLine(wFNPdt, "10    ")
                    End If
                Next i
            Next K

        Next n
        PrintLine(wFNPdt, "$H")

        '2011/12/08 作成　使用性
        n = 2
        ' The crack-width table always uses load case n = 2 for GB2, no matter which cases the
        ' bending table printed.
        PrintLine(wFNPdt, "$0  L2.pfm")
        PrintLine(wFNPdt, "01  " & JHK(JII) & "使用性―ひび割れに対する検討")
        JII = JII + 1

        'ここから判断される照査結果
        PrintLine(wFNPdt, "$0  G配筋使H.pfm")
        PrintLine(wFNPdt, "00  c")
        ' The modular ratio Es/Ec is passed through Marume.funMarume with a step of 0.1 before
        ' printing, so the report shows one decimal place.
        PrintLine(wFNPdt, "60  " & Format_DP(5, 1, Marume.funMarume(Es / Ec, 0.1, 0)))
        For K = stepu1 To stepu2
            For i = 1 To 2
                TB = "       "
                If HKK2(i, K, aa, 0) = 0 Then
                    TB = "  D" & Format$(HKK1(i, K, aa, 0), "0") & "  "
                Else
                    TB = "D" & Format$(HKK1(i, K, aa, 0), "0") & ",D" & Format$(HKK2(i, K, aa, 0), "0")
                End If

                PrintLine(wFNPdt, "$0  G配筋使.pfm")
                If i = 1 Then
                    PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                Else
                    PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                End If
                PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, GB2(i, K, aa, n, 0)))
                PrintLine(wFNPdt, "03  " & Format_DP(5, 1, YKA(i, K, aa, 0)))
                PrintLine(wFNPdt, "05  " & TB)
                PrintLine(wFNPdt, "06  " & Format_DP(4, 1, HKP(i, K, aa, 0)))
                PrintLine(wFNPdt, "07  " & Format_DP(5, 2, TKR(i, K, aa, 0)))
                PrintLine(wFNPdt, "08  " & Format_DP(8, 3, Zse(i, K, aa, 0)))
                PrintLine(wFNPdt, "09  " & Format_DP(6, 4, WWW(i, K, aa, 0)))
                Dim di As Double
                ' With CSw = 1 the face value di is the upper or lower cover from gKaburi.
                ' Otherwise both faces get 0.07.
                If CSw = 1 Then
                    If i = 1 Then
                        di = gKaburi.FuUp
                    Else
                        di = gKaburi.FuDn
                    End If
                Else
                    If i = 1 Then
                        di = 0.07
                    Else
                        di = 0.07
                    End If
                End If

                ' The crack-width limit is the Get_Wlim factor times di capped at 0.1, scaled by
                ' 100. For example, a factor of 0.0050 with di = 0.07 gives 0.0050 x 7.0 = 0.0350.
                ' A di of 0.12 is capped to give 0.0050 x 10.0. WL(aa, 0) is overwritten for each
                ' face, so the ratio just below always uses the current face's limit.
                WL(aa, 0) = Get_Wlim(aa) * Math.Min(di, 0.1) * 100
                PrintLine(wFNPdt, "10  " & Format$(Get_Wlim(aa), "0.0000") & "x" & Format$((Math.Min(di, 0.1) * 100), "0.0"))

                ' Field 11 is the check ratio, the computed width WWW over the limit WL. A value
                ' above 1.00 means the width exceeds the limit.
                PrintLine(wFNPdt, "11  " & Format_DP(4, 2, WWW(i, K, aa, 0) / WL(aa, 0)))

                ' A second G配筋使 block per face carries the resulting limit and the uncapped cover
                ' di x 100. So a 0.12 cover shows 12.0 here, while the limit above was built from
                ' 10.0.
                PrintLine(wFNPdt, "$0  G配筋使.pfm")
                PrintLine(wFNPdt, "10  =" & Format$(WL(aa, 0), "0.0000"))
                PrintLine(wFNPdt, "03  " & Format$((di * 100), "0.0"))

            Next i
        Next K


        PrintLine(wFNPdt, "$H")

        ' The compressive-stress table is written only when K2007Sw = 1. It reads load case n = 4
        ' and takes the next heading numeral.
        If K2007Sw = 1 Then
            '2012/11　作成　使用性
            PrintLine(wFNPdt, "$0  L1.pfm")
            n = 4   'K2007n

            PrintLine(wFNPdt, "$0  L1.pfm")
            PrintLine(wFNPdt, "00  " & JHK(JII) & "使用性－圧縮応力度の検討")  '2017/05/29 追加
            JII = JII + 1
            'ここから判断される結果
            PrintLine(wFNPdt, "$H  G配筋表GcH.pfm")
            PrintLine(wFNPdt, "$0  G配筋表GcH.pfm")
            PrintLine(wFNPdt, "50  " & Format_DP(4, 2, HensuG.GmI.Si)) 'GmI.Si
            PrintLine(wFNPdt, "60  " & Format_DP(5, 1, Marume.funMarume(Es / Ec, 0.1, 0)))

            For K = stepu1 To stepu2
                For i = 1 To 2
                    TB = "       "
                    If HKK2(i, K, aa, 0) = 0 Then
                        TB = "  D" & Format$(HKK1(i, K, aa, 0), "0") & "  "
                    Else
                        TB = "D" & Format$(HKK1(i, K, aa, 0), "0") & ",D" & Format$(HKK2(i, K, aa, 0), "0")
                    End If

                    PrintLine(wFNPdt, "$0  G配筋表Gc.pfm")
                    If i = 1 Then
                        PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                    Else
                        PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                    End If
                    PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, GB2(i, K, aa, n, 0)))
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, YKA(i, K, aa, 0)))
                    PrintLine(wFNPdt, "05  " & TB)
                    PrintLine(wFNPdt, "06  " & Format_DP(4, 1, HKP(i, K, aa, 0)))
                    PrintLine(wFNPdt, "07  " & Format_DP(5, 2, TKR(i, K, aa, 0)))
                    PrintLine(wFNPdt, "08  " & Format_DP(5, 3, JJJ(i, K, aa, 0)))
                    ' Field 09 shows GiGc divided by HensuG.GmI.Si. When Si is zero the division
                    ' is skipped and the raw GiGc is printed instead.
                    If HensuG.GmI.Si <> 0 Then
                        PrintLine(wFNPdt, "09  " & Format_DP(6, 2, GiGc(i, K, aa, 0) / HensuG.GmI.Si))
                    Else
                        PrintLine(wFNPdt, "09  " & Format_DP(6, 2, GiGc(i, K, aa, 0)))
                    End If
                    PrintLine(wFNPdt, "10  " & Format_DP(6, 2, GiGc(i, K, aa, 0)))
                    ' Compares the stress with 0.4 times FCK and prints ≦ or ＞ to match. For
                    ' example, FCK = 24 gives a limit of 9.6, so a GiGc of 10.0 prints ＞.
                    If GiGc(i, K, aa, 0) <= 0.4 * FCK Then
                        PrintLine(wFNPdt, "11  ≦")
                    Else
                        PrintLine(wFNPdt, "11  ＞")
                    End If
                    PrintLine(wFNPdt, "12  " & Format_DP(6, 2, 0.4 * FCK))

                Next i
            Next K

            PrintLine(wFNPdt, "$H")
        End If

        PrintLine(wFNPdt, "$0  L1.pfm")

        ' Reassigns the KSS column names for the shear tables. Index 1 becomes the ultimate case
        ' (gNameL1 or 永続状態), 2 the serviceability case and 3 the seismic case. Column j of the
        ' Sendan data is read under these names.
        If 係防Sw = 1 Then
            KSS(1) = gNameL1
        Else
            KSS(1) = "永続状態"
        End If
        KSS(3) = "地震時"
        KSS(2) = "使用性"

        PrintLine(wFNPdt, "$1  L3.pfm")   '2017/05/29 追加 7.1→11.1
        PrintLine(wFNPdt, "02  " & JHK(JII) & "せん断に対する検討")  '2017/05/29 追加 7.1→11.1
        JII = JII + 1

        For K = stepu1 To stepu2
            ' When member 2 is printed and both members have shear reinforcement with せん断Sw at
            ' most 1, the member heading goes through L5.pfm field 04 instead of L2.pfm field 01.
            If K = 2 And Hokyou(1).Kin > 0 And Hokyou(2).Kin > 0 And せん断Sw <= 1 Then
                PrintLine(wFNPdt, "$1  L5.pfm")   '2011/12/08 追加 部材名称出力
                PrintLine(wFNPdt, "04   " & FNAME(K) & "フーチング")
            Else
                PrintLine(wFNPdt, "$0  L2.pfm")   '2011/12/08 追加 部材名称出力
                PrintLine(wFNPdt, "01   " & FNAME(K) & "フーチング")
            End If

            ' A Kin above zero marks shear reinforcement for member K. Only then is its bar data
            ' (diameter, count, S, Aw, αs) written.
            If Hokyou(K).Kin > 0 Then
                PrintLine(wFNPdt, "$0  GSen2.pfm")
                PrintLine(wFNPdt, "00  D" & Format$(Hokyou(K).Kin, "0"))
                PrintLine(wFNPdt, "01  " & Format$(Hokyou(K).Hon, "0") & "本")
                PrintLine(wFNPdt, "02  " & Format_DP(4, 0, Hokyou(K).S))
                PrintLine(wFNPdt, "03  " & Format_DP(5, 1, Hokyou(K).Aw))
                PrintLine(wFNPdt, "04  " & Format$(Hokyou(K).αs, "0"))
            End If

            PrintLine(wFNPdt, "$0  L2.pfm")   '2011/12/08 追加 L3.pfm->L4.pfm
            PrintLine(wFNPdt, "01    断面破壊")  '2017/05/29 追加 7.1→11.1
            ' Case 2 is skipped here because serviceability gets its own table further down. Case
            ' 3 is skipped when 係防Sw = 2, so only j = 1 remains in that case.
            For n = 1 To 3
                If n <> 2 AndAlso Not (n = 3 And 係防Sw = 2) Then
                    j = n
                    PrintLine(wFNPdt, "$0  GSenA1.pfm")
                    PrintLine(wFNPdt, "00  " & KSS(j))
                    'ほんとはここは荷重条件は関係ない
                    If Hokyou(K).Kin > 0 And せん断Sw = 2 Then
                        ' The per-case summary line takes Gb_S only for reinforced members under
                        ' せん断Sw = 2, and Gb_C otherwise. It prints fvcd for せん断Sw = 0 and fdd for
                        ' any other value.
                        PrintLine(wFNPdt, "02  " & Format_DP(4, 2, Sendan(1, K, j).Gb_S))
                    Else
                        PrintLine(wFNPdt, "02  " & Format_DP(4, 2, Sendan(1, K, j).Gb_C))
                    End If

                    If せん断Sw = 0 Then
                        PrintLine(wFNPdt, "03  fvcd = " & Format_DP(6, 3, Sendan(1, K, j).Fvcd))
                    Else
                        PrintLine(wFNPdt, "03  fdd = " & Format_DP(6, 3, Sendan(1, K, j).Fdd))
                    End If
                End If
            Next n

            'ここから判断される照査結果
            For n = 1 To 3
                If n <> 2 AndAlso Not (n = 3 And 係防Sw = 2) Then
                    j = n
                    ' The table header is written only at j = 1, the first case always printed, so
                    ' later cases add their rows under the same header. せん断Sw picks the form
                    ' family: 0 uses GSen2 (Vcd), 1 uses GSen, and 2 uses GSen3 when reinforced or
                    ' GSen otherwise.
                    If j = 1 Then
                        If せん断Sw = 0 Then
                            PrintLine(wFNPdt, "$H  GSen2H.pfm")
                            PrintLine(wFNPdt, "$0  GSen2H.pfm")
                            PrintLine(wFNPdt, "00  γi・Vd")
                            PrintLine(wFNPdt, "01  /Vcd")
                        ElseIf せん断Sw = 1 Then
                            PrintLine(wFNPdt, "$H  GSenH.pfm")
                            PrintLine(wFNPdt, "$0  GSenH.pfm")
                            PrintLine(wFNPdt, "00  γi・Vd")
                            PrintLine(wFNPdt, "01  /Vdd")
                        Else
                            If Hokyou(K).Kin > 0 Then
                                PrintLine(wFNPdt, "$H  GSen3H.pfm")
                                PrintLine(wFNPdt, "$0  GSen3H.pfm")
                                PrintLine(wFNPdt, "00  γi・Vd")
                                PrintLine(wFNPdt, "01  /Vdd")
                            Else
                                PrintLine(wFNPdt, "$H  GSenH.pfm")
                                PrintLine(wFNPdt, "$0  GSenH.pfm")
                                PrintLine(wFNPdt, "00  γi・Vd")
                                PrintLine(wFNPdt, "01  /Vdd")
                            End If
                        End If
                    End If
                    If せん断Sw = 0 Then
                        PrintLine(wFNPdt, "$0  GSen2BT.pfm")
                        PrintLine(wFNPdt, "00  " & KSS(j))
                    ElseIf せん断Sw = 1 Then
                        PrintLine(wFNPdt, "$0  GSenBT.pfm")
                        PrintLine(wFNPdt, "00  " & KSS(j))
                    Else
                        If Hokyou(K).Kin > 0 Then
                            PrintLine(wFNPdt, "$0  GSen3BT.pfm")
                            PrintLine(wFNPdt, "00  " & KSS(j)) '2015/06/12 add
                        Else
                            PrintLine(wFNPdt, "$0  GSenBT.pfm")
                            PrintLine(wFNPdt, "00  " & KSS(j))
                        End If
                    End If
                    ' The second face's form line gets a "/F" suffix. Its fields are the same as
                    ' the first face's.
                    For i = 1 To 2
                        If せん断Sw = 0 Then
                            If i = 1 Then
                                PrintLine(wFNPdt, "$0  GSen2B.pfm")
                            Else
                                PrintLine(wFNPdt, "$0  GSen2B.pfm /F")
                            End If
                        ElseIf せん断Sw = 1 Then
                            If i = 1 Then
                                PrintLine(wFNPdt, "$0  GSenB.pfm")
                            Else
                                PrintLine(wFNPdt, "$0  GSenB.pfm /F")
                            End If
                        Else
                            If Hokyou(K).Kin > 0 Then
                                If i = 1 Then
                                    PrintLine(wFNPdt, "$0  GSen3B.pfm")
                                Else
                                    PrintLine(wFNPdt, "$0  GSen3B.pfm /F")
                                End If
                            Else
                                If i = 1 Then
                                    PrintLine(wFNPdt, "$0  GSenB.pfm")
                                Else
                                    PrintLine(wFNPdt, "$0  GSenB.pfm /F")
                                End If
                            End If
                        End If
                        If i = 1 Then
                            PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                        Else
                            PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                        End If
                        PrintLine(wFNPdt, "01  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vd))

                        ' Shear rows read YKA at indices i + 2, that is 3 and 4, where the bending
                        ' rows use 1 and 2.
                        PrintLine(wFNPdt, "02  " & Format_DP(5, 1, YKA(i + 2, K, aa, 0)))

                        PrintLine(wFNPdt, "09  " & Format_DP(7, 5, Sendan(i, K, j).Pv))
                        PrintLine(wFNPdt, "03  " & Format_DP(7, 5, Sendan(i, K, j).Bd))
                        ' Field 10 (Bw) exists only in the せん断Sw = 2 layout, and field 05 (Ba) is
                        ' omitted for the せん断Sw = 0 layout.
                        If せん断Sw = 2 Then
                            PrintLine(wFNPdt, "10  " & Format_DP(7, 5, Sendan(i, K, j).Bw))
                        End If
                        PrintLine(wFNPdt, "04  " & Format_DP(7, 5, Sendan(i, K, j).Bp))
                        If せん断Sw <> 0 Then
                            PrintLine(wFNPdt, "05  " & Format_DP(7, 5, Sendan(i, K, j).Ba))
                        End If
                        PrintLine(wFNPdt, "07  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vcd))
                        ' A shear force below 0.0001 in magnitude prints "---" instead of the Gi
                        ' factor.
                        If (Math.Abs(Sendan(i, K, j).Vd) < 0.0001) Then
                            PrintLine(wFNPdt, "20  ---")
                        Else
                            PrintLine(wFNPdt, "20  " & Format_DP(4, 2, Sendan(i, K, j).Gi))
                        End If
                        PrintLine(wFNPdt, "08  " & Format_DP(5, 2, Sendan(i, K, j).HNT))
                    Next i
                End If
            Next n

            PrintLine(wFNPdt, "$H")


            ' The separate reinforcement-considered table is written only for reinforced members
            ' when せん断Sw is not 2. Under 2 the reinforcement is already in the GSen3 forms above.
            If Hokyou(K).Kin > 0 And せん断Sw <> 2 Then
                PrintLine(wFNPdt, "$0  L2.pfm")   '2011/12/08 追加 L3.pfm->L4.pfm
                PrintLine(wFNPdt, "01    断面破壊－せん断補強筋を考慮")  '2017/05/29 追加 7.1→11.1
                For n = 1 To 3
                    If n <> 2 AndAlso Not (n = 3 And 係防Sw = 2) Then
                        j = n
                        PrintLine(wFNPdt, "$0  GSenA1.pfm")
                        PrintLine(wFNPdt, "00  " & KSS(j))  '2015/05/28 add
                        PrintLine(wFNPdt, "01  " & Format_DP(4, 2, Sendan(1, K, j).Gi))
                        PrintLine(wFNPdt, "02  " & Format_DP(4, 2, Sendan(1, K, j).Gb_S))
                        PrintLine(wFNPdt, "03  fwyd = " & Format_DP(4, 2, Sendan(1, K, j).Fwyd))
                    End If
                Next n

                'ここから判断される照査結果
                For n = 1 To 3
                    If n <> 2 AndAlso Not (n = 3 And 係防Sw = 2) Then
                        j = n
                        ' The header labels switch between Vcd/Vsd for せん断Sw = 0 and Vdd/φ･Vsd for
                        ' any other value.
                        If j = 1 Then
                            PrintLine(wFNPdt, "$H  GSenH2.pfm")
                            PrintLine(wFNPdt, "$0  GSenH2.pfm")
                            If せん断Sw = 0 Then
                                PrintLine(wFNPdt, "70  Vcd")
                                PrintLine(wFNPdt, "80  Vsd")
                            Else
                                PrintLine(wFNPdt, "70  Vdd")
                                PrintLine(wFNPdt, "80  φ･Vsd")
                            End If
                        End If
                        PrintLine(wFNPdt, "$0  GSenBT2.pfm")
                        PrintLine(wFNPdt, "00  " & KSS(j))
                        For i = 1 To 2
                            If i = 1 Then
                                PrintLine(wFNPdt, "$0  GSenB2.pfm")
                            Else
                                PrintLine(wFNPdt, "$0  GSenB2.pfm /F")
                            End If
                            If i = 1 Then
                                PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                            Else
                                ' This row uses the same alignment as the other lower-face rows.
                                PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                            End If
                            PrintLine(wFNPdt, "12  " & Format_DP(4, 2, Sendan(i, K, j).Fwyd))
                            PrintLine(wFNPdt, "14  " & Format_DP(5, 1, Sendan(i, K, j).Z))
                            PrintLine(wFNPdt, "20  " & Format_DP(4, 2, Sendan(i, K, j).Gb_S))
                            PrintLine(wFNPdt, "07  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vcd))
                            PrintLine(wFNPdt, "15  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vsd))
                            PrintLine(wFNPdt, "16  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vyd))
                            PrintLine(wFNPdt, "17  " & Format_DP(5, 2, Sendan(i, K, j).HNT2))
                            ' HNT2I is mapped as 1 to OK and 0 to OUT. Any other value prints
                            ' "---".
                            If Sendan(i, K, j).HNT2I = 1 Then
                                PrintLine(wFNPdt, "20  OK")
                            ElseIf Sendan(i, K, j).HNT2I = 0 Then
                                PrintLine(wFNPdt, "20  OUT")
                            Else
                                PrintLine(wFNPdt, "20  ---")
                            End If

                        Next i
                    End If
                Next n

                PrintLine(wFNPdt, "$H")
            End If

            ' The shear serviceability tables always read Sendan column j = 2.
            j = 2

            PrintLine(wFNPdt, "$0  2行.pfm")
            PrintLine(wFNPdt, "01    使用性－せん断ひび割れの検討")  '2017/05/29 追加 7.1→11.1

            ' When せん断Sw = 2 and せん断ひび割れと疲労評価Sw = 0, only a note saying the check was not done is
            ' written, and both serviceability tables are skipped for this member.
            If せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 0 Then
                PrintLine(wFNPdt, "$0  1行.pfm")
                PrintLine(wFNPdt, "00      ディープビームのため、せん断ひび割れの使用性照査は実施していません")
            Else
                ' When せん断Sw = 2 and the flag is 1, the ComentVcd参考値 note is printed first, and
                ' the table then uses the same GSen2 forms and fvcd field as せん断Sw = 0.
                If せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 1 Then
                    PrintLine(wFNPdt, "$0  1行.pfm")
                    PrintLine(wFNPdt, "00     " & ComentVcd参考値)
                End If
                If せん断Sw = 0 Or (せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 1) Then
                    PrintLine(wFNPdt, "$H  GSen2H.pfm")
                    PrintLine(wFNPdt, "$0  GSen2H.pfm")
                    PrintLine(wFNPdt, "00  Vd")
                    PrintLine(wFNPdt, "01  /0.7Vcd")
                ElseIf せん断Sw = 1 Then
                    PrintLine(wFNPdt, "$H  GSenH.pfm")
                    PrintLine(wFNPdt, "$0  GSenH.pfm")
                    PrintLine(wFNPdt, "00  Vd")
                    PrintLine(wFNPdt, "01  /0.7Vdd")
                Else

                End If

                For i = 1 To 2
                    If せん断Sw = 0 Or (せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 1) Then
                        If i = 1 Then
                            PrintLine(wFNPdt, "$0  GSen2B.pfm")
                        Else
                            PrintLine(wFNPdt, "$0  GSen2B.pfm /F")
                        End If

                    ElseIf せん断Sw = 1 Then
                        If i = 1 Then
                            PrintLine(wFNPdt, "$0  GSenB.pfm")
                        Else
                            PrintLine(wFNPdt, "$0  GSenB.pfm /F")
                        End If
                    Else

                    End If
                    If i = 1 Then
                        PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                    Else
                        PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                    End If

                    PrintLine(wFNPdt, "09  " & Format_DP(7, 5, Sendan(i, K, j).Pv))
                    PrintLine(wFNPdt, "01  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vd))
                    PrintLine(wFNPdt, "02  " & Format_DP(5, 1, YKA(i + 2, K, aa, 0)))
                    PrintLine(wFNPdt, "03  " & Format_DP(7, 5, Sendan(i, K, j).Bd))
                    PrintLine(wFNPdt, "04  " & Format_DP(7, 5, Sendan(i, K, j).Bp))
                    ' The Vcd-style layout prints fvcd in field 06. The other layout adds Ba in
                    ' field 05 and puts fdd in field 06.
                    If せん断Sw = 0 Or (せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 1) Then
                        PrintLine(wFNPdt, "06  " & Format_DP(6, 3, Sendan(i, K, j).Fvcd))
                    Else
                        PrintLine(wFNPdt, "05  " & Format_DP(7, 5, Sendan(i, K, j).Ba))
                        PrintLine(wFNPdt, "06  " & Format_DP(6, 3, Sendan(i, K, j).Fdd))
                    End If
                    PrintLine(wFNPdt, "07  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vcd))
                    If (Math.Abs(Sendan(i, K, j).Vd) < 0.0001) Then
                        PrintLine(wFNPdt, "20  ---")
                    Else
                        PrintLine(wFNPdt, "20  " & Format_DP(4, 2, Sendan(i, K, j).Gi))
                    End If
                    PrintLine(wFNPdt, "08  " & Format_DP(5, 2, Sendan(i, K, j).HNT))
                Next i

                PrintLine(wFNPdt, "$H")

                ' The reinforcement table is written only when member K has shear reinforcement.
                ' It judges whether reinforcement is needed (Hnt3I) and whether the result passes
                ' (Hnt4I).
                If Hokyou(K).Kin > 0 Then
                    PrintLine(wFNPdt, "$0  2行.pfm")
                    PrintLine(wFNPdt, "01    使用性－せん断ひび割れの検討－せん断補強筋を考慮")  '2017/05/29 追加 7.1→11.1
                    If せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 1 Then
                        PrintLine(wFNPdt, "$0  1行.pfm")
                        PrintLine(wFNPdt, "00     " & ComentVcd参考値)
                    End If
                    PrintLine(wFNPdt, "$H  GSenH34.pfm")
                    PrintLine(wFNPdt, "$0  GSenH34.pfm")
                    If せん断Sw = 0 Or (せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 1) Then
                        PrintLine(wFNPdt, "00  No")
                        PrintLine(wFNPdt, "02  0.7Vcd")
                    ElseIf せん断Sw = 1 Then
                        PrintLine(wFNPdt, "00  No")
                        PrintLine(wFNPdt, "02  0.7Vdd")
                    End If

                    For i = 1 To 2
                        If i = 1 Then
                            PrintLine(wFNPdt, "$0  GSenB34.pfm")
                        Else
                            PrintLine(wFNPdt, "$0  GSenB34.pfm /F")
                        End If

                        If i = 1 Then
                            PrintLine(wFNPdt, "00  " & FNAME(K) & HH(i))
                        Else
                            PrintLine(wFNPdt, "00  " & Space(LenB(FNAME(K))) & HH(i))
                        End If
                        PrintLine(wFNPdt, "11  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vd))
                        PrintLine(wFNPdt, "12  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vcd07))
                        ' Hnt3I is mapped as 1 to 不要 and 0 to 必要. Any other value prints "----".
                        If Sendan(i, K, j).Hnt3I = 1 Then
                            PrintLine(wFNPdt, "13  不要")
                        ElseIf Sendan(i, K, j).Hnt3I = 0 Then
                            PrintLine(wFNPdt, "13  必要")
                        Else
                            PrintLine(wFNPdt, "13  ----")
                        End If

                        ' Vpd and Zwd are shown only for faces marked 必要. Every other face gets
                        ' "---" in fields 14 and 16.
                        If Sendan(i, K, j).Hnt3I = 0 And Hokyou(K).Kin > 0 Then
                            PrintLine(wFNPdt, "14  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Vpd))
                            PrintLine(wFNPdt, "16  " & Format_DP(8, KetaMSw, Sendan(i, K, j).Zwd))
                        Else
                            PrintLine(wFNPdt, "14  ---")
                            PrintLine(wFNPdt, "16  ---")
                        End If
                        ' NewK2 is zero-based, so member K reads element K - 1. ZseSeigenti in
                        ' field 17 is one value printed on every row.
                        PrintLine(wFNPdt, "15  " & Format_DP(4, 1, NewK2(K - 1)))
                        PrintLine(wFNPdt, "17  " & Format_DP(8, KetaMSw, ZseSeigenti))

                        If Sendan(i, K, j).Hnt4I = 1 Then
                            PrintLine(wFNPdt, "18  OK")
                        ElseIf Sendan(i, K, j).Hnt4I = 0 Then
                            PrintLine(wFNPdt, "18  OUT")
                        Else
                            PrintLine(wFNPdt, "18  ---")
                        End If
                    Next i

                    PrintLine(wFNPdt, "$H")
                End If
            End If
        Next K

        ' The function has no declared return type, and its only return value is Nothing. Callers
        ' get the report only through the lines written to wFNPdt.
        Return Nothing

    End Function

End Module
