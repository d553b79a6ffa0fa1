' Builds a set of per-zone load tables for the case selected by KanSw, then combines them with
' factor sets into the design tables gTKIGou and gTKISet. Every table starts as a clone of the
' template TTJ0 from SetIti, so all share zones 0 to RNumA+1, with 0 and RNumA+1 as the two ends
' and 1 to RNumA as interior zones. The base tables gTKI20, gTKI21, gTKI22, gTKI23 and gTKIETC
' must be filled first, because the KSW loop reads them to fill gTKIGou. The BWK6 loop then copies
' gTKIGou into gTKISet, and a last pass runs TKITool mode 4 over every table in place.
Partial Module MdlKajyuCom
    ''' <summary>
    ''' KanSw picks the row of gAtu.Futype, FuSen and FuTuke and is passed on to SetIti, Get_R,
    ''' Tei換算 and TKITool. Each funMarume call here gets BRKeta from Set_KMKeta as its second
    ''' argument.
    ''' </summary>
    Public Sub KTeiK(ByVal KanSw As Integer)
        '荷重集計関連処理
        '端数処理
        Dim BRKeta As Double, BRmin As Double, BRhaba As String, BMuki As String
        Call Set_KMKeta(BRKeta, BRmin, BRhaba, BMuki)

        Dim TTJ0 As New HensuC.TKIBody
        TTJ0.SetIti(gTKI0, gBKI0, KanSw)

        Dim TWrk As New HensuC.TKIBody
        TWrk.Clone(TTJ0)
        ' Every global table is reset to the TTJ0 layout, so a table that is not rewritten below
        ' keeps the template values, for example gTKIHanJ2 when 設計Sw = 0 and only KSW 0 and 3 run.
        gTKIHan.Clone(TTJ0)
        gTKIHanJ.Clone(TTJ0)
        gTKIHanJ2.Clone(TTJ0)
        gTKI20.Clone(TTJ0)
        gTKI21.Clone(TTJ0)
        gTKI22.Clone(TTJ0)
        gTKI23.Clone(TTJ0)
        gTKIETC.Clone(TTJ0)

        Dim W摩完底 As Double = 0.0
        If 摩完底Sw = 0 Then
            ' The gAtu.Mat * TTJ(8) term is added to U(20) and to U(30) through U(33) only when
            ' 摩完底Sw = 0; otherwise it adds nothing.
            W摩完底 = gAtu.Mat * TTJ(8)
        End If
        '底の自重・外力Ｔyの合計
        U(20) = gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + W摩完底
        ' The sum is stored negated after funMarume, so a sum of 12.3 becomes -12.3.
        U(20) = -1 * funMarume(U(20), BRKeta, 0)

        '底の自重・外力Ｌyの合計
        U(36) = gAtu.FutaY * (TTJ(2) - TTJ(5)) + gAtu.SunaY * TTJ(4) + gAtu.Ballast1Y * TTJ(6) + gAtu.Ballast2Y * TTJ(9) + gAtu.Tei * (TTJ(1) - TTJ(5))
        ' U(36) uses (TTJ(2) - TTJ(5)) and (TTJ(1) - TTJ(5)) where U(20) uses TTJ(2) and TTJ(1).
        ' It is read only for zone 1 in the SlitSw case below.
        U(36) = -1 * funMarume(U(36), BRKeta, 0)
        '両端部の荷重
        If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then

            ' U(30) to U(33) are set only when at least one end has Futype 1. They are read only
            ' for an end with Futype 1, so stale values from an earlier call are never used.
            U(30) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 0) + W摩完底, BRKeta, 0)
            U(31) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 0) + W摩完底, BRKeta, 0)
            U(32) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 1) + W摩完底, BRKeta, 0)
            U(33) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 1) + W摩完底, BRKeta, 0)
        End If
        TWrk.Clone(TTJ0)
        Dim iZ1 As Integer, W上載法 As Double, Wet As Double
        For iZ1 = 0 To RNumA + 1
            W上載法 = 0.0 : Wet = 0.0
            If iZ1 > 0 And iZ1 < RNumA + 1 Then
                ' Interior zone iZ1 reads index iZ1 - 1 of Extra自重改 and g積K. For example, U(20) =
                ' -50 with values 5 and 3 gives P(0) = P(1) = -58.
                W上載法 = Extra自重改(iZ1 - 1, KanSw)
                Wet = g積K(0, iZ1 - 1, KanSw)
                TWrk.Z(iZ1).P(0) = U(20) - W上載法 - Wet
                TWrk.Z(iZ1).P(1) = U(20) - W上載法 - Wet

            End If


            'ｽﾘｯﾄの鉛直方向荷重を除く
            If SlitSw = 1 And KanSw = 0 And iZ1 = 1 Then
                ' With SlitSw = 1 and KanSw = 0, zone 1 is rebuilt from U(36) instead of U(20),
                ' with the same two subtractions.
                TWrk.Z(iZ1).P(0) = U(36) - W上載法 - Wet
                TWrk.Z(iZ1).P(1) = U(36) - W上載法 - Wet
            End If

            '端部１
            If iZ1 = 0 Then
                If gAtu.Futype(KanSw, 0) = 1 Then   'Futype=1:剛の場合
                    ' An end with Futype 1 takes two different edge values: P(0) from U(30) and
                    ' P(1) from U(31), each reduced by its own g積F entry. End 2 uses U(32) and
                    ' U(33) with g積F entries 2 and 3.
                    TWrk.Z(iZ1).P(0) = U(30) - funMarume(g積F(1, 0), BRKeta, 0)
                    TWrk.Z(iZ1).P(1) = U(31) - funMarume(g積F(1, 1), BRKeta, 0)
                Else
                    W上載法 = 0.0
                    ' An end with Futype other than 1 takes plain U(20), with no per-zone
                    ' subtraction.
                    TWrk.Z(iZ1).P(0) = U(20) - W上載法
                    TWrk.Z(iZ1).P(1) = U(20) - W上載法
                End If
            End If

            '端部２
            If iZ1 = RNumA + 1 Then
                If gAtu.Futype(KanSw, 1) = 1 Then
                    TWrk.Z(iZ1).P(0) = U(32) - funMarume(g積F(1, 2), BRKeta, 0)
                    TWrk.Z(iZ1).P(1) = U(33) - funMarume(g積F(1, 3), BRKeta, 0)
                Else
                    W上載法 = 0.0
                    TWrk.Z(iZ1).P(0) = U(20) - W上載法
                    TWrk.Z(iZ1).P(1) = U(20) - W上載法
                End If
            End If

        Next
        gTKI20.Clone(TWrk)

        '摩擦力
        U(21) = funMarume((gWL.RWL(1) - gKKatan) * TTJ(5), BRKeta, 0)

        ' U(21) is written to every zone and then zeroed at each end with Futype 1 and at zone 1
        ' in the SlitSw case. P(0) always equals P(1) here, which the combination step relies on.
        TWrk.Clone(TTJ0)
        Dim iZ As Integer
        For iZ = 0 To RNumA + 1
            TWrk.Z(iZ).P(0) = U(21)
            TWrk.Z(iZ).P(1) = U(21)
            '端部１端部剛の場合は無視
            If iZ = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                TWrk.Z(iZ).P(0) = 0.0
                TWrk.Z(iZ).P(1) = 0.0
            End If

            '端部２端部剛の場合は無視
            If iZ = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                TWrk.Z(iZ).P(0) = 0.0
                TWrk.Z(iZ).P(1) = 0.0
            End If


            'ｽﾘｯﾄの摩擦力を除く
            If SlitSw = 1 And KanSw = 0 And iZ = 1 Then
                TWrk.Z(iZ).P(0) = 0.0
                TWrk.Z(iZ).P(1) = 0.0
            End If

        Next
        gTKI21.Clone(TWrk)

        '鉛直上方向力
        TWrk.Clone(TTJ0)
        Dim iZ0 As Integer
        For iZ0 = 0 To RNumA + 1
            If iZ0 = 0 Then
                ' Both end zones reuse the nearest interior entry of JK_Jo_底: zone 0 reads index 0
                ' and zone RNumA+1 reads RNumA - 1. With RNumA = 3, zones 1 to 3 read 0 to 2 and
                ' zone 4 reads 2 again.
                TWrk.Z(iZ0).P(0) = -JK_Jo_底(1, 0)
                TWrk.Z(iZ0).P(1) = -JK_Jo_底(1, 0)
            ElseIf iZ0 = RNumA + 1 Then
                TWrk.Z(iZ0).P(0) = -JK_Jo_底(1, RNumA - 1)
                TWrk.Z(iZ0).P(1) = -JK_Jo_底(1, RNumA - 1)

            Else
                TWrk.Z(iZ0).P(0) = -JK_Jo_底(1, iZ0 - 1)
                TWrk.Z(iZ0).P(1) = -JK_Jo_底(1, iZ0 - 1)
            End If

            '端部ヒンジ
            If iZ0 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                ' An end with Futype 1 overrides that with separate P(0) and P(1) values from
                ' g上JoF entries 0 and 1, or entries 2 and 3 for end 2.
                TWrk.Z(iZ0).P(0) = -g上JoF(1, 0)
                TWrk.Z(iZ0).P(1) = -g上JoF(1, 1)
            End If

            If iZ0 = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                TWrk.Z(iZ0).P(0) = -g上JoF(1, 2)
                TWrk.Z(iZ0).P(1) = -g上JoF(1, 3)
            End If
        Next
        gTKI22.Clone(TWrk)

        '鉛直下方向力
        TWrk.Clone(TTJ0)
        Dim iZ2r As Integer
        For iZ2r = 0 To RNumA + 1
            If iZ2r = 0 Then
                ' Same zone mapping as gTKI22, using JK_Ji_底 and g上JiF. gTKI22 feeds the KSW 0
                ' combination and gTKI23 feeds KSW 3 and 4.
                TWrk.Z(iZ2r).P(0) = -JK_Ji_底(1, 0)
                TWrk.Z(iZ2r).P(1) = -JK_Ji_底(1, 0)
            ElseIf iZ2r = RNumA + 1 Then
                TWrk.Z(iZ2r).P(0) = -JK_Ji_底(1, RNumA - 1)
                TWrk.Z(iZ2r).P(1) = -JK_Ji_底(1, RNumA - 1)

            Else
                TWrk.Z(iZ2r).P(0) = -JK_Ji_底(1, iZ2r - 1)
                TWrk.Z(iZ2r).P(1) = -JK_Ji_底(1, iZ2r - 1)
            End If

            '端部ヒンジ
            If iZ2r = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                TWrk.Z(iZ2r).P(0) = -g上JiF(1, 0)
                TWrk.Z(iZ2r).P(1) = -g上JiF(1, 1)
            End If

            If iZ2r = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                TWrk.Z(iZ2r).P(0) = -g上JiF(1, 2)
                TWrk.Z(iZ2r).P(1) = -g上JiF(1, 3)
            End If
        Next
        gTKI23.Clone(TWrk)

        Dim KLoop As Integer
        ' 設計Sw = 0 runs KSW 0 to 3, so only 0 and 3 are processed. Any other value also runs KSW
        ' 4.
        If 設計Sw = 0 Then
            KLoop = 3
        Else
            KLoop = 4
        End If

        Dim KSW As Integer, SelectCase As Integer
        For KSW = 0 To KLoop
            If KSW <> 1 And KSW <> 2 Then
                ' KSW 0, 3 and 4 map to the first gTKIGou index 0, 2 and 3.
                If KSW = 0 Then
                    SelectCase = 0  '0：常時
                ElseIf KSW = 3 Then
                    SelectCase = 2  '2：中地震
                ElseIf KSW = 4 Then
                    SelectCase = 3  '3：大地震
                End If

                TWrk.Clone(TTJ0)
                '他外力
                If g他外力Name <> "" Then
                    Dim iZx As Integer
                    For iZx = 0 To RNumA + 1
                        '端部１
                        If iZx = 0 And gAtu.Futype(KanSw, 0) = 1 Then     '端部１端部剛
                            TWrk.Z(iZx).P(0) = g他外力法直フ.P1(0)
                            TWrk.Z(iZx).P(1) = g他外力法直フ.P2(0)
                        End If

                        '端部２
                        If iZx = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then     '端部２端部剛
                            TWrk.Z(iZx).P(0) = g他外力法直フ.P1(1)
                            TWrk.Z(iZx).P(1) = g他外力法直フ.P2(1)
                        End If


                        If iZx > 0 And iZx < RNumA + 1 Then
                            TWrk.Z(iZx).P(0) = g他外力法直底.P1(iZx - 1)
                            TWrk.Z(iZx).P(1) = g他外力法直底.P2(iZx - 1)
                        End If

                    Next
                End If

                gTKIETC.Clone(TWrk)

                TWrk.Clone(TTJ0)
                ' Get_R fills TWrk from the gHanK row for this KSW. TWrk is then both saved to
                ' gTKIHan, gTKIHanJ or gTKIHanJ2 and used as the TEG term below.
                Call Get_R(gHanK(KSW, 0).Max, gHanK(KSW, 0).Min, gHanK(KSW, 0).Haba, gHanK(KSW, 0).Muki, TWrk, KanSw)

                If KSW = 0 Then
                    gTKIHan.Clone(TWrk)
                ElseIf KSW = 3 Then
                    gTKIHanJ.Clone(TWrk)
                ElseIf KSW = 4 Then
                    gTKIHanJ2.Clone(TWrk)
                End If


                Dim TWKs(10) As Double
                Dim WKg As Double
                WKg = 1.0
                ' With 設計Sw = 0, every factor and WKg are 1.0, so each combination is a plain sum
                ' of the five tables. KSW 0 uses the even factors and g他外力G1 for gTKIGou row 1,
                ' and the odd factors with 1.0 for row 2. KSW 3 and 4 fill only the even factors,
                ' which are the only ones row 1 reads.
                If 設計Sw = 0 Then
                    For ix As Integer = 0 To 10
                        TWKs(ix) = 1.0
                    Next ix
                ElseIf KSW = 0 Then
                    TWKs(0) = HensuG.Ke.J.JiJu(0)     '常時
                    TWKs(1) = HensuG.Ke.J.JiJu(1)     '施工
                    TWKs(2) = HensuG.Ke.J.SeiSui(0)     '常時
                    TWKs(3) = HensuG.Ke.J.SeiSui(1)     '施工
                    TWKs(4) = HensuG.Ke.J.Jyousai(0)       '常時
                    TWKs(5) = HensuG.Ke.J.Jyousai(1)       '施工
                    TWKs(6) = HensuG.Ke.J.Han(0)     '常時
                    TWKs(7) = HensuG.Ke.J.Han(1)     '施工
                    WKg = g他外力G1
                Else
                    TWKs(0) = HensuG.Ke.Ji.JiJu     '基本
                    TWKs(2) = HensuG.Ke.Ji.SeiSui     '基本
                    TWKs(4) = HensuG.Ke.Ji.Jyousai     '基本
                    TWKs(6) = HensuG.Ke.Ji.Han     '基本
                    WKg = 1.0
                End If

                Dim iZ3 As Integer, iLR As Integer, BKH As Double, BKv As Double, Bth As Double, TEG As Double, Bet As Double
                For iZ3 = 0 To RNumA + 1
                    For iLR = 0 To 2
                        If KSW = 0 Then
                            ' Slot 2 is used only when Get_R left L(2) >= 0. Then HireiHaibun
                            ' fills BKH, BKv and Bet from each table's P(0) and P(1) together with
                            ' L(0), L(1) and L(2). gTKI21 needs no such step because its P(0)
                            ' equals its P(1).
                            If iLR = 2 And TWrk.Z(iZ3).L(iLR) >= 0.0 Then
                                Call HireiHaibun(gTKI20.Z(iZ3).P(0), gTKI20.Z(iZ3).P(1), BKH, TWrk.Z(iZ3).L(0), TWrk.Z(iZ3).L(1), TWrk.Z(iZ3).L(2))
                                Call HireiHaibun(gTKI22.Z(iZ3).P(0), gTKI22.Z(iZ3).P(1), BKv, TWrk.Z(iZ3).L(0), TWrk.Z(iZ3).L(1), TWrk.Z(iZ3).L(2))
                                Bth = gTKI21.Z(iZ3).P(0)
                                TEG = TWrk.Z(iZ3).P(iLR)
                                Call HireiHaibun(gTKIETC.Z(iZ3).P(0), gTKIETC.Z(iZ3).P(1), Bet, TWrk.Z(iZ3).L(0), TWrk.Z(iZ3).L(1), TWrk.Z(iZ3).L(2))
                                ' L(2) and Flag are copied onto both gTKIGou rows so the BWK6 loop
                                ' can read Flag from them.
                                gTKIGou(SelectCase, 1).Z(iZ3).L(2) = TWrk.Z(iZ3).L(2)
                                gTKIGou(SelectCase, 2).Z(iZ3).L(2) = TWrk.Z(iZ3).L(2)
                                gTKIGou(SelectCase, 1).Flag = TWrk.Flag
                                gTKIGou(SelectCase, 2).Flag = TWrk.Flag
                            Else
                                ' Otherwise slot iLR is read straight from each table, including
                                ' P(2) when L(2) < 0.
                                BKH = gTKI20.Z(iZ3).P(iLR)
                                BKv = gTKI22.Z(iZ3).P(iLR)
                                Bth = gTKI21.Z(iZ3).P(iLR)
                                TEG = TWrk.Z(iZ3).P(iLR)
                                Bet = gTKIETC.Z(iZ3).P(iLR)
                            End If
                            ' Row 1 adds TWKs(0) * gTKI20, TWKs(2) * gTKI21, TWKs(4) * vertical,
                            ' TWKs(6) * Get_R result and WKg * gTKIETC, then passes the total
                            ' through funMarume.
                            gTKIGou(SelectCase, 1).Z(iZ3).P(iLR) = funMarume(TWKs(0) * BKH + TWKs(2) * Bth + TWKs(4) * BKv + TWKs(6) * TEG + WKg * Bet, BRKeta, 0)
                            gTKIGou(SelectCase, 2).Z(iZ3).P(iLR) = funMarume(TWKs(1) * BKH + TWKs(3) * Bth + TWKs(5) * BKv + TWKs(7) * TEG + 1.0 * Bet, BRKeta, 0)
                        ElseIf KSW = 3 Or KSW = 4 Then
                            If iLR = 2 And TWrk.Z(iZ3).L(iLR) >= 0.0 Then
                                Call HireiHaibun(gTKI20.Z(iZ3).P(0), gTKI20.Z(iZ3).P(1), BKH, TWrk.Z(iZ3).L(0), TWrk.Z(iZ3).L(1), TWrk.Z(iZ3).L(2))
                                Call HireiHaibun(gTKI23.Z(iZ3).P(0), gTKI23.Z(iZ3).P(1), BKv, TWrk.Z(iZ3).L(0), TWrk.Z(iZ3).L(1), TWrk.Z(iZ3).L(2))
                                Bth = gTKI21.Z(iZ3).P(0)
                                TEG = TWrk.Z(iZ3).P(iLR)
                                Call HireiHaibun(gTKIETC.Z(iZ3).P(0), gTKIETC.Z(iZ3).P(1), Bet, TWrk.Z(iZ3).L(0), TWrk.Z(iZ3).L(1), TWrk.Z(iZ3).L(2))
                                gTKIGou(SelectCase, 1).Z(iZ3).L(2) = TWrk.Z(iZ3).L(2)
                                gTKIGou(SelectCase, 1).Flag = TWrk.Flag
                            Else
                                BKH = gTKI20.Z(iZ3).P(iLR)
                                BKv = gTKI23.Z(iZ3).P(iLR)
                                Bth = gTKI21.Z(iZ3).P(iLR)
                                TEG = TWrk.Z(iZ3).P(iLR)
                                Bet = gTKIETC.Z(iZ3).P(iLR)
                            End If

                            ' KSW 3 and 4 fill only row 1 of gTKIGou index 2 or 3, with gTKI23 as
                            ' the vertical table.
                            gTKIGou(SelectCase, 1).Z(iZ3).P(iLR) = funMarume(TWKs(0) * BKH + TWKs(2) * Bth + TWKs(4) * BKv + TWKs(6) * TEG + 1.0 * Bet, BRKeta, 0)

                        End If
                    Next iLR
                Next iZ3
            End If

        Next KSW

        '設計値
        Dim BWK6 As Integer
        For BWK6 = 1 To 4
            TWrk.Clone(TTJ0)
            Select Case BWK6
                Case 1
                    TWrk.Clone(gTKIGou(0, 1))
                Case 2
                    TWrk.Clone(gTKIGou(0, 2))
                Case 3
                    TWrk.Clone(gTKIGou(2, 1))
                Case Else
                    TWrk.Clone(gTKIGou(3, 1))
            End Select
            ' A Flag above -1 names one zone, and Tei換算 writes that zone's HH4 on the gTKIGou
            ' table itself, not on TWrk.
            If TWrk.Flag > -1 Then
                Select Case BWK6
                    Case 1
                        gTKIGou(0, 1).Z(gTKIGou(0, 1).Flag).HH4 = Tei換算(TWrk, TWrk.Flag, -1, KanSw)

                    Case 2
                        gTKIGou(0, 2).Z(gTKIGou(0, 2).Flag).HH4 = Tei換算(TWrk, TWrk.Flag, -1, KanSw)

                    Case 3
                        gTKIGou(2, 1).Z(gTKIGou(2, 1).Flag).HH4 = Tei換算(TWrk, TWrk.Flag, -1, KanSw)
                    Case Else
                        gTKIGou(3, 1).Z(gTKIGou(3, 1).Flag).HH4 = Tei換算(TWrk, TWrk.Flag, -1, KanSw)
                End Select

            End If

            Select Case BWK6
                Case 1
                    gTKISet(0, 1).Clone(TWrk)

                Case 2
                    gTKISet(0, 2).Clone(TWrk)

                Case 3
                    gTKISet(2, 1).Clone(TWrk)
                    If 設計Sw = 0 Then
                        Dim iZ4 As Integer, iLx As Integer
                        For iZ4 = 0 To RNumA + 1
                            For iLx = 0 To 1
                                ' When 設計Sw = 0, the gTKISet(2, 1) edge values are divided by 1.5
                                ' and passed through funMarume, for example -30 becomes -20. PE is
                                ' scaled only when Flag2 > -1.
                                gTKISet(2, 1).Z(iZ4).P(iLx) = funMarume(gTKISet(2, 1).Z(iZ4).P(iLx) / 1.5, BRKeta, 0)
                                If gTKISet(2, 1).Flag2 > -1 Then
                                    gTKISet(2, 1).Z(iZ4).PE(iLx) = funMarume(gTKISet(2, 1).Z(iZ4).PE(iLx) / 1.5, BRKeta, 0)
                                End If
                            Next iLx
                        Next iZ4
                    End If

                Case Else

                    gTKISet(3, 1).Clone(TWrk)
            End Select


        Next BWK6
        Dim i1 As Integer, i2 As Integer
        '丸め処理
        Call TKITool(gTKIHan, gTKIHan, 4, KanSw)
        Call TKITool(gTKIHanJ, gTKIHanJ, 4, KanSw)
        Call TKITool(gTKIHanJ2, gTKIHanJ2, 4, KanSw)

        Call TKITool(gTKI20, gTKI20, 4, KanSw)
        Call TKITool(gTKI21, gTKI21, 4, KanSw)
        Call TKITool(gTKI22, gTKI22, 4, KanSw)
        Call TKITool(gTKI23, gTKI23, 4, KanSw)
        Call TKITool(gTKIETC, gTKIETC, 4, KanSw)
        For i1 = 0 To 3
            For i2 = 1 To 2
                Call TKITool(gTKIGou(i1, i2), gTKIGou(i1, i2), 4, KanSw)
                Call TKITool(gTKISet(i1, i2), gTKISet(i1, i2), 4, KanSw)
            Next i2
        Next i1

    End Sub

End Module
