' Derives the acting widths of slit columns from the SlitPar rows and turns floating, wave and
' drawdown pressures into line loads per width, storing them in SlitK by load case, while impact,
' partition-wall and side-wall loads are only written to the report. Widths are built first:
' column spacings are grouped, each spacing gets an acting width B/2 + l + B/2, and the widest
' entry of each group is flagged for printing; concrete widths between rows and the two outer
' margins feed the wall sections. For each load case and water level HKC_Slit is called and the
' pressures are then read from U(70) and U(71), so that call must come before those reads. Report
' output interleaves control records, keyed value lines and diagram files named from gMCounter,
' which advances once per diagram.
Partial Module MdlKajyuCom

    ''' <summary>
    ''' Computes slit-column, partition-wall and side-wall loads, stores them in SlitK, and writes
    ''' report lines and diagrams to file PdtFNo. The floating and column wave blocks print only
    ''' when PdtFNo &gt; 0; the impact, partition-wall wave and side-wall blocks run only then.
    ''' </summary>
    Public Sub Set_Slit_W(ByVal PdtFNo As Integer)
        Dim Wa As Double
        Dim Wb As Double
        Dim KetaK As String
        Dim KetaKS As String
        ' Set_KMKeta supplies Wa, the rounding step passed to Marume.funMarume for every rounded
        ' load below, while acting widths are rounded with a fixed 0.001 instead.
        Call Set_KMKeta(Wa, Wb, KetaK, KetaKS)

        ' Once-only heading switches: PdtSwitch_FM keeps the "$M1 スリット柱" outline record to a
        ' single appearance however many of the floating, wave and impact blocks run, and the
        ' other two guard the partition-wall and side-wall headings.
        Dim PdtSwitch_FM As Integer = 0
        Dim PdtSwitch_LYo As Integer = 0
        Dim PdtSwitch_LTbs As Integer = 0

        '隣接間隔
        Dim Kankaku1(0 To 28) As Double
        ' Kankaku1 gathers Kankaku(j) for j = 1 to n - 1 of every row, one entry per pair of
        ' neighbouring columns, so a row with n = 1 adds nothing; all rows together must fit in
        ' the 29 slots (0 To 28).
        Dim KankakuN1 As Integer = 0
        Dim Kankaku2(0 To 28) As Double
        Dim KankakuN2 As Integer = 0
        For i = 0 To RNum1 - 1
            For j = 1 To SlitPar(i).n - 1
                Kankaku1(KankakuN1) = SlitPar(i).Kankaku(j)
                KankakuN1 = KankakuN1 + 1
            Next
        Next
        ' Kankaku2 and KankakuN2 come back from SakujyoDaburiDouble, and every later loop treats
        ' each Kankaku2 entry as one spacing group, matching column pairs to it with a 0.001
        ' tolerance.
        Call SakujyoDaburiDouble(Kankaku1, KankakuN1, Kankaku2, KankakuN2)

        Dim PF1(0 To 28) As PointF
        Dim PFN1 As Integer = 0
        Dim PF2(0 To 28) As PointF
        Dim PFN2 As Integer = 0
        Dim iLMaxSw(0 To 28) As Integer
        For i = 0 To RNum1 - 1
            For j = 1 To SlitPar(i).n - 1
                PF1(PFN1).X = SlitPar(i).Kankaku(j)
                ' Y is the acting width of one column pair: half the left width, the clear spacing
                ' and half the right width. Example: B(j-1) = 0.6, Kankaku(j) = 1.2, B(j) = 0.8
                ' gives 0.3 + 1.2 + 0.4 = 1.9, rounded to 0.001 before SakujyoDaburiPF sees it.
                PF1(PFN1).Y = SlitPar(i).B(j - 1) / 2 + SlitPar(i).Kankaku(j) + SlitPar(i).B(j) / 2
                PF1(PFN1).Y = Marume.funMarume(PF1(PFN1).Y, 0.001, 0)
                PFN1 = PFN1 + 1
            Next
        Next
        ' PF2 and PFN2 define the index j used by every later loop; SlitK rows and iLMaxSw share
        ' that same j, so the order of PF2 must not change between here and the end of the sub.
        Call SakujyoDaburiPF(PF1, PFN1, PF2, PFN2)
        ' For each spacing group, the PF2 point with the largest acting width Y among those whose
        ' X is within 0.001 of the spacing gets iLMaxSw = 1, and only flagged points are printed
        ' and drawn later. Ties keep the first point because the test is strict. Example: spacing
        ' 1.2 with widths 1.9 and 2.1 flags the 2.1 point. If no point matches, TmpKanBn stays 0
        ' and index 0 is flagged.
        For i = 0 To KankakuN2 - 1
            Dim TmpKankaku As Double = Kankaku2(i)
            Dim TmpMaxB As Double = -999.999
            Dim TmpKanBn As Integer = 0
            For j = 0 To PFN2 - 1
                If Math.Abs(TmpKankaku - PF2(j).X) <= 0.001 Then
                    '同一隣接間隔に幅違いがある場合、大きい側を採用する。
                    If TmpMaxB < PF2(j).Y Then
                        TmpMaxB = PF2(j).Y
                        TmpKanBn = j
                    End If
                End If
            Next
            iLMaxSw(TmpKanBn) = 1
        Next

        'コンクリートの幅
        Dim N4 As Integer = RNum1 - 1
        Dim BS1(0 To N4 - 1) As Double
        Dim BSN2 As Integer = N4
        Dim BS2(0 To BSN2 - 1) As Double
        For i = 0 To N4 - 1
            Dim TmpIn As Double
            TmpIn = SlitPar(i).BSoutai(SlitPar(i).n - 1) + SlitPar(i).B(SlitPar(i).n - 1)

            Dim TmpOt As Double
            TmpOt = SlitPar(i + 1).BSoutai(0)

            BS1(i) = TmpOt - TmpIn
        Next
        ' BS2 and BSN2 after this call set both the number of value lines from key 03 onward and
        ' the KSlit<BSN2>.pfm template chosen in the partition-wall report.
        Call SakujyoDaburiDouble(BS1, N4, BS2, BSN2)

        'BYの幅
        Dim BY1N As Integer = 2
        ' BY1 holds the two outer margins: BY1(0) is the first column's offset in the first row
        ' and BY1(1) is the width left from the end of the last row up to g底全(1). With a single
        ' row the i = 0 branch is taken, so BY1(1) stays 0.
        Dim BY1(0 To BY1N - 1) As Double
        For i = 0 To RNum1 - 1
            If i = 0 Or i = RNum1 - 1 Then
                If i = 0 Then
                    BY1(0) = SlitPar(i).BSoutai(0)
                ElseIf i = RNum1 - 1 Then
                    BY1(1) = g底全(1) - (SlitPar(i).BSoutai(SlitPar(i).n - 1) + SlitPar(i).B(SlitPar(i).n - 1))
                End If
            End If
        Next
        ' Margins equal within 0.001 collapse to one value, which makes the side-wall report use
        ' KSlit1.pfm and print only BY1(0).
        If Math.Abs(BY1(0) - BY1(1)) < 0.001 Then
            BY1N = 1
        End If

        'Ｌ１荷重
        Dim RTankiS As Integer = 1
        If 設計Sw = 1 Then
            RTankiS = 2
        End If
        ' Floating-load block, run only when gkntFnl.Fu = 1; within this sub it is the only place
        ' that sets BChu, BSayo, PFuUp, PFuDn, Soe1, Soe2 and MaxFlg in SlitK, and its drawing
        ' part reads MaxFlg back from SlitK.
        If gkntFnl.Fu = 1 Then
            '浮遊時荷重
            Dim KetaK1(0 To 2) As Double            'Fm^20131022 入力用・出力用で配列の添字を０～２に変更(Wall用と共通)
            Dim PFu1(0 To 2) As Double
            Dim PFu2(0 To 2) As Double
            Dim HSA1 As Double
            Dim HSA2 As Double
            Dim HSA3 As Double
            ' All three heights are reduced by half of gAtu.Tei: HSA1 is the column top, HSA2 the
            ' column bottom and HSA3 the height at which the floating pressure reaches zero in the
            ' formula below.
            HSA1 = SlitCom.UpHariH - gAtu.Tei / 2     '上端位置
            HSA2 = SlitCom.DnHariH - gAtu.Tei / 2     '下端位置
            HSA3 = gUsedYJotan - gKKatan - gAtu.Tei / 2
            If SlitFuyuOpt = 1 Then
                '浮遊物が敷地に達しない場合は地盤面で計算する。
                HSA3 = gWL.Kissui + 1 - gAtu.Tei / 2  'Fm^20130814地盤面の時、絶対値ではなくて厚さの分を差し引かない値とする（「配筋」と考え方を統一）
            End If
            Dim CLB As Double
            ' CLB is the clear height between the upper and lower beams and is the height handed
            ' to each floating-load diagram.
            CLB = SlitCom.UpHariH - SlitCom.DnHariH
            For RTanki = 1 To RTankiS
                KetaK1(RTanki) = SSK(RTanki).Fu.PS          '最大浮力（上向き）

                ' Pressure falls linearly from PS at height 0 to zero at HSA3, PFu = PS * (HSA3 -
                ' h) / HSA3, and is set to 0 above HSA3. Example: PS = 10, HSA3 = 5, HSA1 = 3,
                ' HSA2 = 1 gives 4 at the top and 8 at the bottom.
                PFu1(RTanki) = KetaK1(RTanki) * (HSA3 - HSA1) / HSA3
                If HSA1 > HSA3 Then
                    PFu1(RTanki) = 0
                End If
                PFu2(RTanki) = KetaK1(RTanki) * (HSA3 - HSA2) / HSA3
                If HSA2 > HSA3 Then
                    PFu2(RTanki) = 0
                End If

                ' Each PF2 point whose spacing matches group i gets its pressure times its acting
                ' width as a line load, together with its spacing, width, group number Soe1 and
                ' its ordinal Soe2 within the group (0, 1, ... in PF2 order). Points that match no
                ' group leave their SlitK row untouched.
                For i = 0 To KankakuN2 - 1
                    Dim TmpKanKa As Double = Kankaku2(i)
                    Dim TmpKanBn As Integer = 0

                    For j = 0 To PFN2 - 1
                        If Math.Abs(TmpKanKa - PF2(j).X) <= 0.001 Then
                            Dim PFu1K As Double = PFu1(RTanki) * PF2(j).Y
                            Dim PFu2K As Double = PFu2(RTanki) * PF2(j).Y
                            SlitK(j, RTanki).BChu = PF2(j).X
                            SlitK(j, RTanki).BSayo = PF2(j).Y
                            SlitK(j, RTanki).PFuUp = PFu1K
                            SlitK(j, RTanki).PFuDn = PFu2K
                            SlitK(j, RTanki).Soe1 = i
                            SlitK(j, RTanki).Soe2 = TmpKanBn

                            SlitK(j, RTanki).MaxFlg = iLMaxSw(j)

                            TmpKanBn = TmpKanBn + 1
                        End If
                    Next
                Next
            Next

            '作図用
            If PdtFNo > 0 Then
                ' PDnMax is the largest bottom line load among flagged points over all load cases;
                ' the same value goes to every SlitKajuZuA call in this block, so all floating
                ' diagrams share one reference.
                Dim PDnMax As Double = -999.999
                For RTanki = 1 To RTankiS
                    For TmpIn = 0 To PFN2 - 1
                        If SlitK(TmpIn, RTanki).MaxFlg = 1 Then
                            If PDnMax < SlitK(TmpIn, RTanki).PFuDn Then
                                PDnMax = SlitK(TmpIn, RTanki).PFuDn
                            End If
                        End If
                    Next
                Next
                ' For each load case one section with the overall pressure figure is printed,
                ' followed by one page per flagged width.
                For RTanki = 1 To RTankiS
                    '作図用
                    If PdtSwitch_FM = 0 Then
                        PrintLine(PdtFNo, "$M1 スリット柱")       'アウトライン
                        PrintLine(PdtFNo, "$1  L1.pfm")
                        PdtSwitch_FM = 1
                    End If

                    PrintLine(PdtFNo, "$M2 浮遊時")                 '負担幅の図
                    PrintLine(PdtFNo, "$0  L1.pfm")


                    ' SDZ_Fu is called before the SlitFu0 record; the keyed lines that follow
                    ' carry PS, HSA3, HSA1, HSA2 and the two pressures, with loads formatted using
                    ' KetaKSw where heights use 3.
                    SDZ_Fu(PdtFNo, 0, KetaK1(RTanki), PFu1(RTanki), PFu2(RTanki), 1, HSA3)  'Fm^20131022 ＳＤファイル出力   'Fm^20131202 Form_FU1の代わり
                    '作図
                    PrintLine(PdtFNo, "$0  SlitFu0.pfm")
                    PrintLine(PdtFNo, "01  " & Format_DP(7, KetaKSw, KetaK1(RTanki)))
                    PrintLine(PdtFNo, "02  " & Format_DP(7, 3, HSA3))                           '地下水位
                    PrintLine(PdtFNo, "03  " & Format_DP(7, 3, HSA1))                           '上端の地下水位からの浸水深
                    PrintLine(PdtFNo, "05  " & Format_DP(7, 3, HSA2))                           '下端の地下水位からの浸水深
                    PrintLine(PdtFNo, "04  " & Format_DP(7, KetaKSw, PFu1(RTanki)))             '上端の圧力
                    PrintLine(PdtFNo, "06  " & Format_DP(7, KetaKSw, PFu2(RTanki)))             '下端の圧力

                    ' The note is printed only for the first load case and only when some spacing
                    ' group has more than one width, that is, more PF2 points than groups.
                    If RTanki = 1 And KankakuN2 < PFN2 Then
                        PrintLine(PdtFNo, "$0  L2.pfm")                         '負担幅の図-３段
                        PrintLine(PdtFNo, "00    同一のスリット柱幅Bで作用幅Lが複数ある場合、最大のLを採用する")
                    End If
                    For TmpIn = 0 To PFN2 - 1
                        If SlitK(TmpIn, RTanki).MaxFlg = 1 Then
                            PrintLine(PdtFNo, "$R  5")          '出力範囲に収めるための改頁

                            ' The diagram name KSP<gMCounter>.pzk is written into the report and
                            ' passed to SlitKajuZuA; gMCounter is then incremented so the next
                            ' diagram gets a new name, and every later diagram in this sub follows
                            ' the same pattern.
                            Dim ZuFname As String = "KSP" & Format(gMCounter, "0") & ".pzk"
                            PrintLine(PdtFNo, "$0  SlitFu1.pfm       " & ZuFname)
                            PrintLine(PdtFNo, "01  " & Format(SlitK(TmpIn, RTanki).Soe1 + 1, "0"))          '位置番号
                            PrintLine(PdtFNo, "02  " & Format_DP(7, 3, SlitK(TmpIn, RTanki).BChu))          '隣接間隔B/2+l+B/2

                            PrintLine(PdtFNo, "04  " & Format_DP(7, KetaKSw, PFu1(RTanki)))             '上端の圧力
                            PrintLine(PdtFNo, "06  " & Format_DP(7, KetaKSw, PFu2(RTanki)))             '下端の圧力

                            PrintLine(PdtFNo, "10  " & Format_DP(7, 3, SlitK(TmpIn, RTanki).BSayo))     'スリット柱幅(m)
                            PrintLine(PdtFNo, "11  " & Format_DP(7, KetaKSw, SlitK(TmpIn, RTanki).PFuUp))    '上端の圧力
                            PrintLine(PdtFNo, "12  " & Format_DP(7, KetaKSw, SlitK(TmpIn, RTanki).PFuDn))    '下端の圧力

                            SlitKajuZuA(SlitK(TmpIn, RTanki).PFuUp, SlitK(TmpIn, RTanki).PFuDn, PDnMax, CLB, ZuFname)

                            gMCounter = gMCounter + 1                           '計算書№のインクリメント
                        End If
                    Next
                Next
            End If


        End If
        ' Wave block: for each load case and each water level (0 H.W.L, 1 L.W.L, 2 the named level
        ' only when gkntFnl.XWL = 1) HKC_Slit is called and the top and bottom pressures are then
        ' taken from U(70) and U(71).
        If 係防Sw = 2 Then
            '波圧
            If PdtFNo > 0 Then
                If PdtSwitch_FM = 0 Then
                    PrintLine(PdtFNo, "$M1 スリット柱")       'アウトライン
                    PrintLine(PdtFNo, "$1  L1.pfm")
                    PdtSwitch_FM = 1

                    PrintLine(PdtFNo, "$M2 波圧作用時")         'ＭＥＭＯ
                    PrintLine(PdtFNo, "$0  L1.pfm")
                Else
                    PrintLine(PdtFNo, "$M2 波圧作用時")         'ＭＥＭＯ
                    PrintLine(PdtFNo, "$1  L1.pfm")
                End If
            End If

            For RTanki = 1 To RTankiS
                If PdtFNo > 0 Then
                    If 設計Sw = 1 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")         '負担幅の図
                        If RTanki = 1 Then
                            PrintLine(PdtFNo, "00   終局")
                        Else
                            PrintLine(PdtFNo, "00   使用")
                        End If
                    End If
                End If

                Dim HWLr As Integer = 1
                If gkntFnl.XWL = 1 Then '常時考慮
                    HWLr = 2
                End If
                For HWL = 0 To HWLr
                    If PdtFNo > 0 Then
                        If HWL = 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00    H.W.L")
                        ElseIf HWL = 1 Then
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    L.W.L")
                        Else
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    " & gWL.XWLName)
                        End If
                    End If

                    Call HKC_Slit(PdtFNo, HWL, RTanki, 0, 0, 0)
                    '準備波圧
                    Dim P21(0 To 2) As Double
                    Dim H21(0 To 2) As Double
                    Dim HUp As Double
                    Dim HDn As Double
                    Dim CHA As Double
                    HUp = gKKatan + SlitCom.UpHariH
                    HDn = gKKatan + SlitCom.DnHariH
                    CHA = SlitCom.UpHariH - SlitCom.DnHariH
                    P21(RTanki) = U(70)
                    H21(RTanki) = U(71)
                    ' gP2 and gH2 are passed as they stand after HKC_Slit; this block does not
                    ' reset them, unlike the drawdown block below.
                    SDZ_Ha(PdtFNo, HUp, HDn, gP2, gH2, P21(RTanki), H21(RTanki), 1, 0, 0, 0, 0)

                    '隣接間隔
                    '同じくくりでも、B,L隣接で切り分ける
                    For i = 0 To KankakuN2 - 1
                        Dim TmpKanKa As Double = Kankaku2(i)

                        ' Line loads at top and bottom are the pressures times the acting width Y;
                        ' for example a pressure of 12 on Y = 1.9 gives 22.8.
                        For j = 0 To PFN2 - 1
                            If Math.Abs(TmpKanKa - PF2(j).X) <= 0.001 Then
                                'Fm^20131022 設計条件の標高変更に従い、単位変更。向き反対。
                                '上泥土排出(上2点)
                                Dim PHa1K As Double = P21(RTanki) * PF2(j).Y
                                '下泥土排出(下2点)
                                Dim PHa3K As Double = H21(RTanki) * PF2(j).Y

                                ' iLMaxSw(j) is an Integer used as a Boolean, so only the widest
                                ' point of each spacing group gets a report page and diagram,
                                ' while the SlitK store below runs for every matching point.
                                If PdtFNo > 0 And iLMaxSw(j) Then
                                    '波圧高さの判定（浮遊があれば浮遊の面積とする）
                                    PrintLine(PdtFNo, "$R  6")          '出力範囲に収めるための改頁

                                    Dim ZuFname As String = "KSP" & Format(gMCounter, "0") & ".pzk"
                                    PrintLine(PdtFNo, "$0  SlitFu1.pfm       " & ZuFname)
                                    PrintLine(PdtFNo, "01  " & Format(i + 1, "0"))          '位置番号
                                    PrintLine(PdtFNo, "02  " & Format_DP(7, 3, TmpKanKa))      '隣接間隔B/2+l+B/2

                                    PrintLine(PdtFNo, "04  " & Format_DP(7, KetaKSw, P21(RTanki)))      'Fm^20131022 単位変更
                                    PrintLine(PdtFNo, "06  " & Format_DP(7, KetaKSw, H21(RTanki)))      'Fm^20131022 単位変更

                                    PrintLine(PdtFNo, "10  " & Format_DP(7, 3, PF2(j).Y))                                           'Fm^20131105スリット柱幅(m)
                                    PrintLine(PdtFNo, "11  " & Format_DP(7, KetaKSw, PHa1K))      '上端の圧力
                                    PrintLine(PdtFNo, "12  " & Format_DP(7, KetaKSw, PHa3K))      '下端の圧力

                                    ' Unlike the floating diagrams, the third argument here is the
                                    ' fixed value 106 rather than a maximum taken from the loads.
                                    SlitKajuZuA(PHa1K, PHa3K, 106, CHA, ZuFname)

                                    gMCounter = gMCounter + 1                           '計算書№のインクリメント
                                End If


                                'B,L隣接で切り分ける
                                SlitK(j, RTanki).PHaUp = PHa1K
                                ' PHaUp and PHaDn are overwritten on every water level and again
                                ' by the drawdown loop, so when the sub returns they hold the
                                ' drawdown values of the last level of each load case.
                                SlitK(j, RTanki).PHaDn = PHa3K
                            End If
                        Next
                    Next
                Next
            Next

            '引き波---------------------------------------------------------------------------------
            For RTanki = 1 To RTankiS
                ' Drawdown block: same load cases and water levels as the wave block, but the
                ' pressure profile in gH2/gP2 is built here from the inner and outer levels before
                ' HKC_Slit is called with its fifth argument set to 1.
                If PdtFNo > 0 Then
                    If 設計Sw = 1 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")         '負担幅の図
                        If RTanki = 1 Then
                            PrintLine(PdtFNo, "00   終局")
                        Else
                            PrintLine(PdtFNo, "00   使用")
                        End If
                    End If

                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00   引き波時")
                End If

                Dim HWLr As Integer = 1
                If gkntFnl.XWL = 1 Then '常時考慮
                    HWLr = 2
                End If
                For HWL = 0 To HWLr
                    If PdtFNo > 0 Then
                        If HWL = 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00    H.W.L")
                        ElseIf HWL = 1 Then
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    L.W.L")
                        Else
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    " & gWL.XWLName)
                        End If
                    End If

                    Dim PHa1 As Double
                    Dim PHa2 As Double
                    ' Levels are read with a stride of 4 per load case: RTanki 1 uses indices 0 to
                    ' 2 and RTanki 2 uses 4 to 6; PHa1 comes from the _Nai table and PHa2 from the
                    ' _Gai table.
                    PHa1 = gH_SlitHikiDL_Nai(HWL + (RTanki - 1) * 4)
                    PHa2 = gH_SlitHikiDL_Gai(HWL + (RTanki - 1) * 4)

                    Dim HUp As Double
                    Dim HDn As Double
                    HUp = gKKatan + SlitCom.UpHariH
                    HDn = gKKatan + SlitCom.DnHariH

                    'Fm^20141010
                    Dim iPHa_Kai As Integer = 0
                    ' All ten profile slots are reset first (height -999, pressure 0) so no point
                    ' from an earlier level or block survives; points are then appended with
                    ' iPHa_Kai as the next free index.
                    For tmpi As Integer = 0 To 9
                        gH2(tmpi) = -999
                        gP2(tmpi) = 0
                    Next
                    gH2(iPHa_Kai) = PHa1
                    gP2(iPHa_Kai) = 0
                    iPHa_Kai = iPHa_Kai + 1

                    gH2(iPHa_Kai) = PHa2
                    ' The second point's pressure is the level difference times TTJ(5), rounded
                    ' with Wa; for example PHa1 = 5 and PHa2 = 1 give 4 times TTJ(5).
                    gP2(iPHa_Kai) = Marume.funMarume((PHa1 - PHa2) * TTJ(5), Wa, 0)
                    iPHa_Kai = iPHa_Kai + 1
                    'UPPERHaの階段作製'Fm^20120710
                    If PHa2 > HDn + 0.00001 Then
                        gH2(iPHa_Kai) = gKKatan
                        gP2(iPHa_Kai) = Marume.funMarume((PHa1 - PHa2) * TTJ(5), Wa, 0)
                        iPHa_Kai = iPHa_Kai + 1

                    End If
                    ' The pressures read from U right after this call reach only SDZ_Ha; both are
                    ' then replaced by the trapezoid equivalent computed below.
                    Call HKC_Slit(PdtFNo, HWL, RTanki, 0, 1, 0)

                    '波圧計算
                    Dim P21(0 To 2) As Double
                    Dim H21(0 To 2) As Double
                    Dim CHA As Double
                    CHA = SlitCom.UpHariH - SlitCom.DnHariH
                    P21(RTanki) = U(70)
                    H21(RTanki) = U(71)

                    SDZ_Ha(PdtFNo, HUp, HDn, gP2, gH2, P21(RTanki), H21(RTanki), 1, 0, 0, 0, 0)

                    '隣接間隔
                    Dim RImpHPLw As Double      '衝撃範囲上段
                    Dim RImpPUp As Double       '衝撃圧力上段
                    Dim RImpPDn As Double       '衝撃圧力下段
                    Dim RVImp As Double         '衝撃圧力平均
                    Dim RImpHhiki As Double      '引き波範囲
                    Dim RImpPDn2 As Double      '引き波中の圧力
                    Dim RVHhiki As Double

                    ' RImpHPLw is the pressure at the column top, nonzero only when the inner
                    ' level is above HUp; otherwise the loaded zone starts at PHa1 itself, held in
                    ' RImpPUp.
                    If PHa1 > HUp + 0.000001 Then
                        RImpHPLw = Marume.funMarume((PHa1 - HUp) * TTJ(5), Wa, 0)     'Fm^20131022 圧力の単位変換
                        RImpPUp = HUp
                    Else
                        RImpHPLw = 0
                        RImpPUp = PHa1
                    End If

                    ' RImpHhiki is the height between the column bottom and the outer level, and
                    ' zero when the outer level is below HDn.
                    If PHa2 + 0.000001 < HDn Then
                        RImpHhiki = 0
                    Else
                        RImpHhiki = PHa2 - HDn
                    End If
                    ' RImpPDn2 is the pressure at the foot of the sloping part and RImpPDn its
                    ' height; RVImp is the trapezoid area above and RVHhiki the rectangle of
                    ' constant pressure below it.
                    RImpPDn2 = Marume.funMarume(((PHa1 - HDn - RImpHhiki) * TTJ(5)), Wa, 0)   'Fm^20131022 圧力の単位変換
                    RImpPDn = RImpPUp - HDn - RImpHhiki
                    RVImp = Marume.funMarume(((RImpHPLw + RImpPDn2) * RImpPDn * 0.5), Wa, 0)
                    RVHhiki = Marume.funMarume((RImpPDn2 * RImpHhiki), Wa, 0) '「上限波圧－下部隅」を引く場合は三角形として加える

                    'UPPERHA'波圧の合計する'Fm^20120710
                    H21(RTanki) = RImpPDn2

                    ' P21 is chosen so that a straight trapezoid with top P21 and bottom H21 over
                    ' the full height CHA has the same area: (P21 + H21) * CHA / 2 = RVImp +
                    ' RVHhiki. Example with t = TTJ(5), HUp = 4, HDn = 0, PHa1 = 5, PHa2 = 1:
                    ' RImpHPLw = t, RImpHhiki = 1, RImpPDn2 = 4t, RImpPDn = 3, RVImp = 7.5t,
                    ' RVHhiki = 4t, so H21 = 4t and P21 = 2 * 11.5t / 4 - 4t = 1.75t, ignoring
                    ' rounding. Results below 0.000001 become 0.
                    P21(RTanki) = 2 * (RVImp + RVHhiki) / CHA - H21(RTanki)
                    If P21(RTanki) < 0.000001 Then
                        P21(RTanki) = 0
                    End If

                    'UPPERHA'波圧の合計する'Fm^20120710
                    SDZ_Ha_Hiki(PdtFNo, RImpPUp, HDn, RImpHhiki, RImpHPLw, RImpPDn2, HUp, HDn, P21(RTanki), H21(RTanki), 1, 0, 0, 0, 0)

                    '距離順に並べたスリット柱の隣接間隔
                    '同じくくりでも、B,L隣接で切り分ける
                    For i = 0 To KankakuN2 - 1
                        Dim TmpKanKa As Double = Kankaku2(i)

                        For j = 0 To PFN2 - 1
                            If Math.Abs(TmpKanKa - PF2(j).X) <= 0.001 Then
                                Dim PHa1K As Double = P21(RTanki) * PF2(j).Y
                                Dim PHa3K As Double = H21(RTanki) * PF2(j).Y

                                ' As in the wave block, only the widest point of each spacing
                                ' group is printed and drawn, but every matching point is stored.
                                If PdtFNo > 0 And iLMaxSw(j) Then
                                    '波圧高さの判定（浮遊があれば浮遊の面積とする）
                                    PrintLine(PdtFNo, "$R  6")          '出力範囲に収めるための改頁

                                    Dim ZuFname As String = "KSP" & Format(gMCounter, "0") & ".pzk"
                                    PrintLine(PdtFNo, "$0  SlitFu1.pfm       " & ZuFname)
                                    PrintLine(PdtFNo, "01  " & Format(i + 1, "0"))          '位置番号
                                    PrintLine(PdtFNo, "02  " & Format_DP(7, 3, TmpKanKa))      '隣接間隔B/2+l+B/2

                                    PrintLine(PdtFNo, "04  " & Format_DP(7, KetaKSw, P21(RTanki)))      '単位変更
                                    PrintLine(PdtFNo, "06  " & Format_DP(7, KetaKSw, H21(RTanki)))      '単位変更

                                    PrintLine(PdtFNo, "10  " & Format_DP(7, 3, PF2(j).Y))                                           'Fm^20131105スリット柱幅(m)
                                    PrintLine(PdtFNo, "11  " & Format_DP(7, KetaKSw, PHa1K))      '上端の圧力
                                    PrintLine(PdtFNo, "12  " & Format_DP(7, KetaKSw, PHa3K))      '下端の圧力

                                    SlitKajuZuA(PHa1K, PHa3K, 106, CHA, ZuFname)

                                    gMCounter = gMCounter + 1                           '計算書№のインクリメント
                                End If

                                'B,L隣接で切り分ける
                                SlitK(j, RTanki).PHaUp = PHa1K
                                SlitK(j, RTanki).PHaDn = PHa3K
                            End If
                        Next
                    Next
                Next
            Next
        End If

        ' The impact section is report-only: nothing is stored in SlitK, and it runs only when
        ' both switches are 1 and a report file is open.
        If SyoGekiSw = 1 And SlitSw = 1 And PdtFNo > 0 Then
            '衝撃荷重
            If PdtSwitch_FM = 0 Then
                PrintLine(PdtFNo, "$M1 スリット柱")       'アウトライン
                PrintLine(PdtFNo, "$1  L1.pfm")
                PdtSwitch_FM = 1

                PrintLine(PdtFNo, "$M2 流木等による衝撃荷重")         'ＭＥＭＯ
                PrintLine(PdtFNo, "$0  L1.pfm")
            Else
                PrintLine(PdtFNo, "$M2 流木等による衝撃荷重")         'ＭＥＭＯ
                PrintLine(PdtFNo, "$1  L1.pfm")
            End If

            For RTanki = 1 To RTankiS
                If 設計Sw = 1 Then
                    PrintLine(PdtFNo, "$0  L1.pfm")         '負担幅の図
                    If RTanki = 1 Then
                        PrintLine(PdtFNo, "00   終局")
                    Else
                        PrintLine(PdtFNo, "00   使用")
                    End If
                End If

                Dim P21_T As Double         '単体用荷重
                Dim P21 As Double
                ' With SyogekiTankiSw = 1 the single-pile value is the group value divided by 1.5
                ' and rounded with Wa, so 30 becomes 20; both values are printed, but only P21
                ' reaches SDZ_Syogeki.
                P21_T = SyogekiP(RTanki)
                P21 = P21_T
                If SyogekiTankiSw = 1 Then
                    P21 = Marume.funMarume(SyogekiP(RTanki) / 1.5, Wa, 0)
                End If
                '単独杭用
                If SyogekiTankiSw = 0 Then
                    PrintLine(PdtFNo, "$0  SlitSyo前.pfm")
                    PrintLine(PdtFNo, "00  " & Format_DP(7, KetaKSw, P21_T))
                Else
                    PrintLine(PdtFNo, "$0  SlitSyo前単.pfm")
                    PrintLine(PdtFNo, "00  " & Format_DP(7, KetaKSw, P21_T))                    '杭群用衝撃荷重
                    PrintLine(PdtFNo, "01  " & Format_DP(7, KetaKSw, P21))                      '単杭用衝撃荷重
                End If

                Dim HWLr As Integer = 1
                If gkntFnl.XWL = 1 Then '常時考慮
                    HWLr = 2
                End If
                ' The template is picked by how many water levels are drawn: SlitSyo2GL.pfm for
                ' two and SlitSyo3GL.pfm when the named level is included, although all three
                ' levels are printed either way.
                If HWLr = 1 Then
                    PrintLine(PdtFNo, "$0  SlitSyo2GL.pfm")
                Else
                    'Fm^20140321 3水位に切替
                    PrintLine(PdtFNo, "$0  SlitSyo3GL.pfm")
                End If
                ' FugouD supplies the sign and Format_DP the magnitude, so a negative level prints
                ' as its sign followed by the absolute value.
                PrintLine(PdtFNo, "00  " & FugouD(gWL.HWL) & Format_DP(6, 3, Math.Abs(gWL.HWL)))               'H.W.L(m)
                PrintLine(PdtFNo, "01  " & FugouD(gWL.LWL) & Format_DP(6, 3, Math.Abs(gWL.LWL)))               'L.W.L(m)
                PrintLine(PdtFNo, "02  " & FugouD(gWL.XWL) & Format_DP(6, 3, Math.Abs(gWL.XWL)))               '任意水位(m)
                PrintLine(PdtFNo, "03  " & gWL.XWLName)               '任意水位名
                PrintLine(PdtFNo, "$0  L1.pfm")

                ' SDZ_Syogeki receives the level as HWL + 1, so 1 for H.W.L, 2 for L.W.L and 3 for
                ' the named level, with the same load P21 for every level.
                For HWL = 0 To HWLr
                    Dim TmpWL As Double
                    If HWL = 0 Then
                        TmpWL = gWL.HWL
                    ElseIf HWL = 1 Then
                        TmpWL = gWL.LWL
                    Else
                        TmpWL = gWL.XWL
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    If HWL = 0 Then
                        PrintLine(PdtFNo, "00    H.W.L(" & FugouD(TmpWL) & Format_DP(6, 3, Math.Abs(TmpWL)) & ")m")
                    ElseIf HWL = 1 Then
                        PrintLine(PdtFNo, "00    L.W.L(" & FugouD(TmpWL) & Format_DP(6, 3, Math.Abs(TmpWL)) & ")m")
                    Else
                        PrintLine(PdtFNo, "00    " & gWL.XWLName & "(" & FugouD(TmpWL) & Format_DP(6, 3, Math.Abs(TmpWL)) & ")m")
                    End If

                    '作図
                    SDZ_Syogeki(PdtFNo, HWL + 1, P21, 0, 0, 0)
                Next
            Next
        End If

        '隔壁--------------------------------------------------------
        If PdtFNo > 0 Then
            ' The partition-wall heading is printed whenever a report file is open, even when the
            ' wave block below is skipped.
            If PdtSwitch_LYo = 0 Then
                PrintLine(PdtFNo, "$M1 隔壁スリット柱")       'アウトライン
                PrintLine(PdtFNo, "$1  L1.pfm")
                PdtSwitch_LYo = 1
            End If
        End If
        ' Partition-wall loads are reported and drawn but not stored; HKC_Slit gets 1 as its
        ' fourth and sixth arguments here, and only U(70) feeds the wall line load.
        If 係防Sw = 2 And PdtFNo > 0 Then
            '波圧
            If PdtFNo > 0 Then
                PrintLine(PdtFNo, "$M2 波圧作用時")         'ＭＥＭＯ
                PrintLine(PdtFNo, "$0  L1.pfm")
            End If

            For RTanki = 1 To RTankiS
                If PdtFNo > 0 Then
                    If 設計Sw = 1 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")         '負担幅の図
                        If RTanki = 1 Then
                            PrintLine(PdtFNo, "00   終局")
                        Else
                            PrintLine(PdtFNo, "00   使用")
                        End If
                    End If
                End If

                Dim HWLr As Integer = 1
                If gkntFnl.XWL = 1 Then '常時考慮
                    HWLr = 2
                End If
                For HWL = 0 To HWLr
                    If PdtFNo > 0 Then
                        If HWL = 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00    H.W.L")
                        ElseIf HWL = 1 Then
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    L.W.L")
                        Else
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    " & gWL.XWLName)
                        End If
                    End If

                    Dim TmpKntSW As Integer = 1
                    Call HKC_Slit(PdtFNo, HWL, RTanki, 1, 0, TmpKntSW)
                    '準備波圧
                    Dim P21(0 To 2) As Double
                    Dim H21(0 To 2) As Double
                    Dim CHA As Double
                    Dim H1 As Double
                    Dim H2 As Double
                    Dim critical As Double
                    H1 = gKKatan + SlitCom.UpHariH
                    H2 = gKKatan + SlitCom.DnHariH
                    P21(RTanki) = U(70)
                    H21(RTanki) = U(71)

                    CHA = SlitCom.UpHariH - SlitCom.DnHariH
                    ' critical is compared with the clear height CHA: if CHA is smaller, HanaPcri
                    ' is 0 and critical becomes CHA / 2, otherwise HanaPcri is the excess and
                    ' critical is halved. Example: Mae 0.5, RSzA(0) 0.8, KouY 0.4 give 1.5; CHA =
                    ' 3 yields HanaPcri 1.5 and critical 0.75, CHA = 1 yields 0 and 0.5. Both
                    ' values go to SDZ_Ha and SlitKajuZuC.
                    critical = gAtu.Mae + RSzA(0) + gAtu.KouY / 2
                    Dim HanaPcri As Double   '水柱頂部までの波圧
                    If CHA < critical Then
                        HanaPcri = 0
                        critical = CHA / 2
                    Else
                        HanaPcri = CHA - critical
                        critical = critical / 2
                    End If
                    SDZ_Ha(PdtFNo, H1, H2, gP2, gH2, P21(RTanki), H21(RTanki), 1, 0, 1, critical, HanaPcri)

                    'SLITHA・完成予想図より離れた距離の波圧思案
                    Dim P7 As Double                '波圧(tf/m2)
                    Dim L7 As Double                '壁前面までの離れ(m)
                    Dim L10 As Double               '壁厚さ+完成予想図の半分(m)
                    Dim HAKA As Double              '壁厚さのみ作用(tf/m)
                    P7 = P21(RTanki)
                    L7 = gAtu.Mae
                    L10 = RSzA(0) + gAtu.KouY / 2
                    ' The wall line load is the pressure times the front distance plus half of
                    ' L10; for example P7 = 20, L7 = 0.5, L10 = 1.0 gives 20 * 1.0 = 20. H21 goes
                    ' only to SDZ_Ha, so the diagram gets HAKA at both ends.
                    HAKA = P7 * (L7 + L10 / 2)
                    PrintLine(PdtFNo, "$R  6")          '出力範囲に収めるための改頁

                    ' The template name depends on BSN2, the number of concrete widths, and one
                    ' value line per width follows starting at key 03.
                    PrintLine(PdtFNo, "$0  KSlit" & BSN2 & ".pfm")  ''Fm^20140321
                    PrintLine(PdtFNo, "00  " & Format_DP(7, KetaKSw, P7))
                    PrintLine(PdtFNo, "01  " & Format_DP(7, 3, L7))
                    PrintLine(PdtFNo, "02  " & Format_DP(7, 3, L10))
                    For i = 0 To BSN2 - 1
                        PrintLine(PdtFNo, "0" & (3 + i) & "  " & Format_DP(7, 3, BS2(i)))
                    Next
                    '法線
                    PrintLine(PdtFNo, "10  " & Format_DP(7, KetaKSw, HAKA))

                    Dim ZuFname As String = "KSP" & Format(gMCounter, "0") & ".pzk"
                    PrintLine(PdtFNo, "$0  L5.pfm            " & ZuFname)

                    '隔壁スリットのある時
                    '作図
                    SlitKajuZuC(HAKA, HAKA, critical, HanaPcri, CHA, ZuFname)

                    gMCounter = gMCounter + 1                           '計算書№のインクリメント
                Next
            Next
        End If

        ' Side-wall section: same pressure and critical-height logic as the partition wall, but
        ' SDZ_Ha gets mode 2 and the widths listed are the outer margins BY1. The load loop runs
        ' whenever a report file is open; only the memo heading depends on 係防Sw = 2.
        If PdtFNo > 0 Then
            If PdtSwitch_LTbs = 0 Then
                PrintLine(PdtFNo, "$M1 側壁スリット柱")       'アウトライン
                PrintLine(PdtFNo, "$1  L1.pfm")
                PdtSwitch_LYo = 1
            End If

            If 係防Sw = 2 Then
                '波圧
                PrintLine(PdtFNo, "$M2 波圧作用時")         'ＭＥＭＯ
                PrintLine(PdtFNo, "$0  L1.pfm")
            End If

            For RTanki = 1 To RTankiS
                If PdtFNo > 0 Then
                    If 設計Sw = 1 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")         '負担幅の図
                        If RTanki = 1 Then
                            PrintLine(PdtFNo, "00   終局")
                        Else
                            PrintLine(PdtFNo, "00   使用")
                        End If
                    End If
                End If

                Dim HWLr As Integer = 1
                If gkntFnl.XWL = 1 Then '常時考慮
                    HWLr = 2
                End If
                For HWL = 0 To HWLr
                    If PdtFNo > 0 Then
                        If HWL = 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00    H.W.L")
                        ElseIf HWL = 1 Then
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    L.W.L")
                        Else
                            PrintLine(PdtFNo, "$1  L1.pfm")
                            PrintLine(PdtFNo, "00    " & gWL.XWLName)
                        End If
                    End If
                    Dim SozaiN As Integer = 1
                    Call HKC_Slit(PdtFNo, HWL, RTanki, 1, 0, SozaiN)
                    '準備波圧
                    Dim P21(0 To 2) As Double
                    Dim H21(0 To 2) As Double
                    Dim CHA As Double
                    Dim H1 As Double
                    Dim H2 As Double
                    Dim critical As Double
                    H1 = gKKatan + SlitCom.UpHariH
                    H2 = gKKatan + SlitCom.DnHariH
                    P21(RTanki) = U(70)
                    H21(RTanki) = U(71)

                    CHA = SlitCom.UpHariH - SlitCom.DnHariH
                    critical = gAtu.Mae + RSzA(0) + gAtu.KouY / 2
                    Dim HanaPcri As Double   '水柱頂部までの波圧
                    If CHA < critical Then
                        HanaPcri = 0
                        critical = CHA / 2
                    Else
                        HanaPcri = CHA - critical
                        critical = critical / 2
                    End If
                    SDZ_Ha(PdtFNo, H1, H2, gP2, gH2, P21(RTanki), H21(RTanki), 1, 0, 2, critical, HanaPcri)

                    'SLITHA・完成予想図より離れた距離の波圧思案
                    Dim P7 As Double                '波圧(tf/m2)
                    Dim L7 As Double                '壁前面までの離れ(m)
                    Dim L10 As Double               '壁厚さ+完成予想図の半分(m)
                    Dim HAKA As Double              '壁厚さのみ作用(tf/m)
                    P7 = P21(RTanki)
                    L7 = gAtu.Mae
                    L10 = RSzA(0) + gAtu.KouY / 2
                    HAKA = P7 * (L7 + L10 / 2)
                    PrintLine(PdtFNo, "$R  6")          '出力範囲に収めるための改頁

                    ' KSlit1 or KSlit2 is chosen according to whether the two outer margins were
                    ' merged into one value.
                    PrintLine(PdtFNo, "$0  KSlit" & BY1N & ".pfm") 'Fm^20140321
                    PrintLine(PdtFNo, "00  " & Format_DP(7, KetaKSw, P7))
                    PrintLine(PdtFNo, "01  " & Format_DP(7, 3, L7))
                    PrintLine(PdtFNo, "02  " & Format_DP(7, 3, L10))
                    For i = 0 To BY1N - 1
                        PrintLine(PdtFNo, "0" & (3 + i) & "  " & Format_DP(7, 3, BY1(i)))
                    Next
                    '法線
                    PrintLine(PdtFNo, "10  " & Format_DP(7, KetaKSw, HAKA))
                    Dim ZuFname As String = "KSP" & Format(gMCounter, "0") & ".pzk"
                    PrintLine(PdtFNo, "$0  L5.pfm            " & ZuFname)


                    'Fm^20140527
                    '側壁スリットのある時
                    '作図
                    SlitKajuZuC(HAKA, HAKA, critical, HanaPcri, CHA, ZuFname)

                    gMCounter = gMCounter + 1                           '計算書№のインクリメント
                Next
            Next
        End If
    End Sub
End Module
