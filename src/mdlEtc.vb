''' <summary>
''' Computes span layouts, effective depths, load scale factors and rebar sizes, mostly reading and
''' writing module-level globals rather than parameters. TeiSI calls TeiスパンSet2 once per direction
''' to lay out wall centre lines, span faces and total widths, then builds segment tables from them.
''' SetYukoH and Get_Span read those coordinates back, so they give meaningful values only after
''' TeiSI has filled gZ3, gB3, gB3Y and the span arrays. Get_d fills depth, cover and thickness
''' tables while gAtu and gKaburi are temporarily scaled by 100, and SET_TTT merges per-span rebar
''' results into max tables. Bar sizing flows SetRule → RunkUp2 → RunkUp1 and KinCheck, while
''' Return_KSw, Return_KSw2 and Cmd_KSw grade results and colour buttons.
''' </summary>
Module MdlEtc
    ''' <summary>
    ''' Returns end minus start of span N from gZ4Span when Sw is 0, or from gB4Span for any other
    ''' Sw. TeiスパンSet2 stores span N as (wZ3(N+1), wZ3(N+2)), so the result is the distance between
    ''' the two wall centres around the span. Those arrays are filled before wZ3 is rounded, so this
    ''' value is not rounded to 0.001. Example: centres at 0.2 and 3.55 give 3.35.
    ''' </summary>
    Public Function Get_Span(ByVal N As Integer, ByVal Sw As Integer) As Double
        Get_Span = 0
        If Sw = 0 Then
            Get_Span = gZ4Span(N, 1) - gZ4Span(N, 0)
        Else
            Get_Span = gB4Span(N, 1) - gB4Span(N, 0)
        End If
    End Function

#Region "設定"
    ''' <summary>
    ''' Derives PSHi and PTHi as a fixed numerator divided by the largest relevant load value, so a
    ''' larger maximum gives a smaller factor. With 係防Sw = 1 the maxima come from gD and gHanK,
    ''' otherwise from gH_Soku and gHanB. In both branches they are also compared with estimates
    ''' built from maxPsoj. Nothing is returned; the results land only in PSHi and PTHi.
    ''' </summary>
    Public Function Set_PHi()
        Dim Soe As Double
        Dim Atu As Double
        Dim KK1 As String
        Dim KK2 As String

        ' Soe, passed to Set_KMKeta here, is read later only as the rounding step given to
        ' Marume.funMarume. Being a local Double, it shadows within this function the indexed Soe
        ' used by the rebar routines further down.
        Call Set_KMKeta(Soe, Atu, KK1, KK2)

        Dim I As Integer
        Dim N2Max As Integer

        '卸土の係防Sw考慮　係防="係"かつ函渠形式="BOX"
        Dim NDK1 As Integer = 0
        ' NDK1 becomes the upper bound of the third index of g積K and of the second index of
        ' gH_Soku below. The extra case 1 is therefore scanned only when both switches match.
        If 係防Sw = 2 And 函Sw = 1 Then NDK1 = 1

        Dim PsH_1_上 As Double
        Dim PsH_2_上 As Double

        '2015/7/25 ヒゲ作成用最大荷重を求めるため、縦坂時、横坂時も考慮する
        Dim maxPsoj As Double = 0
        ' maxPsoj starts at 0, so negative entries never lower it and an all-negative table leaves
        ' 0. In this branch only case 0 and third index 0 of g積K are scanned, plus g積Y(0) for slit
        ' layouts.
        If 係防Sw = 1 And KeiExtendSw = 0 Then
            For I = 0 To RNumA - 1
                If maxPsoj < g積K(0, I, 0) AndAlso maxPsoj < g積K(0, I, 0) Then maxPsoj = g積K(0, I, 0)
            Next
            If SlitSw = 1 Then
                If maxPsoj < g積Y(0) Then maxPsoj = g積Y(0)
            End If
        Else
            ' Cases KN = 0..2 are scanned, skipping KN = 2 when gkntFnl.XWL is 0. Each span
            ' contributes its g積K entries for J = 0..NDK1, and g積Y(KN) counts too when SlitSw is
            ' 1.
            For KN = 0 To 2
                'KN = 2(縦坂)で受働側注意（1隔間で底版の場合）
                If KN = 2 And gkntFnl.XWL = 0 Then
                Else
                    For I = 0 To RNumA - 1
                        For J = 0 To NDK1
                            If maxPsoj < g積K(KN, I, J) Then maxPsoj = g積K(KN, I, J)
                        Next
                        If SlitSw = 1 Then
                            If maxPsoj < g積Y(KN) Then maxPsoj = g積Y(KN)
                        End If
                    Next
                End If
            Next
        End If

        ' PsH_2_上 is seeded from the larger of two estimates. One uses JK_Jo_側(1) with RSzA(0) and
        ' the other JK_Jo_側(0) with RSz1(0); both share maxPsoj and the Futa term and are
        ' multiplied by NDK.
        If 係防Sw = 1 Then
            PsH_2_上 = 1
            Dim mA As Double = (JK_Jo_側(1) + maxPsoj + gAtu.Futa * TTJ(2) + RSzA(0) * TTJ(4)) * NDK
            Dim mB As Double = (JK_Jo_側(0) + maxPsoj + gAtu.Futa * TTJ(2) + RSz1(0) * TTJ(4)) * NDK
            If mA < mB Then
                PsH_2_上 = mB
            Else
                PsH_2_上 = mA
            End If
            ' The larger estimate is doubled; after that it is only ever replaced by a larger gD
            ' pressure.
            PsH_2_上 = PsH_2_上 * 2
            For KN = 0 To 3
                For I = 0 To 9
                    ' gD entries whose Iti is -990 or below are ignored, whatever their P value.
                    If gD(KN).Iti(I) > -990 And gD(KN).P(I) > PsH_2_上 Then
                        PsH_2_上 = gD(KN).P(I)
                    End If
                Next
            Next
            ' Example: if the largest value found is 250, PSHi = 400 / 250 = 1.6.
            PSHi = 400 / PsH_2_上

            ' This second search feeds PTHi, and restarting at 1 makes 1 the smallest possible
            ' divisor. With KeiExtendSw = 0 only cases 0, 3 and 4 of gHanK with index 0 count.
            ' Otherwise all cases 0..14 with both second indices count, skipping KN ≥ 10 when
            ' gkntFnl.XWL is 0.
            PsH_2_上 = 1
            If KeiExtendSw = 0 Then
                For KN = 0 To 4
                    If KN = 0 Or KN = 3 Or KN = 4 Then
                        PsH_2_上 = Math.Max(PsH_2_上, gHanK(KN, 0).Max)
                    End If
                Next
            Else
                For KN = 0 To 14
                    'KN > = 10(縦坂)で受働側注意（1隔間で底版の場合）
                    If Not (KN >= 10 And gkntFnl.XWL = 0) Then
                        For I = 0 To 1
                            PsH_2_上 = Math.Max(PsH_2_上, gHanK(KN, I).Max)
                        Next
                    End If
                Next
            End If

            ' The summed weight terms plus maxPsoj, rounded with step Soe, also compete for the
            ' maximum. PTHi therefore never exceeds its numerator divided by this estimate, even
            ' when the gHanK tables hold only small values.
            If Marume.funMarume(gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + maxPsoj, Soe, 0) > PsH_2_上 Then
                PsH_2_上 = Marume.funMarume(gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + maxPsoj, Soe, 0)
            End If

            ' The numerator is 350 when 設計Sw is 1, otherwise 500; with a maximum of 250, PTHi
            ' becomes 1.4 or 2.0.
            If 設計Sw = 1 Then
                PTHi = 350 / PsH_2_上
            Else
                PTHi = 500 / PsH_2_上
            End If
        Else
            ' Branch for any 係防Sw other than 1. The seed uses the largest of the first and last
            ' span sizes in both directions, so it does not depend on which end is larger.
            PsH_2_上 = 1
            '有効砂再考慮
            PsH_1_上 = Math.Max(Math.Max(RSzA(0), RSzA(RNumA - 1)), Math.Max(RSz1(0), RSz1(RNum1 - 1)))
            PsH_2_上 = (maxPsoj + gAtu.Futa * TTJ(2) + PsH_1_上 * TTJ(4)) * NDK
            PsH_2_上 = PsH_2_上 * 2

            '標準
            If 設計Sw = 0 Then
                N2Max = 3
            Else
                N2Max = 7
            End If

            ' gH_Soku cases with index mod 4 equal to 3 are never scanned, and those with mod 4
            ' equal to 2 are skipped when gkntFnl.XWL is 0. N2Max is 3 when 設計Sw is 0, otherwise
            ' 7. With 設計Sw = 0 and XWL = 0, only cases 0 and 1 remain.
            For N1 = 0 To NDK1
                For N2 = 0 To N2Max
                    If (N2 Mod 4) <> 3 Then
                        '(縦坂)で受働側注意（1隔間で底版の場合）
                        If (N2 Mod 4) = 2 And gkntFnl.XWL = 0 Then
                        Else
                            For I = 0 To 9
                                ' As in the gD search, slots with Iti of -990 or below are
                                ' ignored, and only larger pressures replace the doubled seed.
                                If gH_Soku(N2, N1).Iti(I) > -990 And gH_Soku(N2, N1).P(I) > PsH_2_上 Then
                                    PsH_2_上 = gH_Soku(N2, N1).P(I)
                                End If
                            Next
                        End If
                    End If
                Next
            Next
            PSHi = 400 / PsH_2_上

            ' PTHi search over gHanB: indices 0..19 for both KN, starting from 1. It skips mod-4
            ' value 3, mod-4 value 2 when XWL is 0, and indices 8..15 when 設計Sw is 0. Example with
            ' 設計Sw = 0 and XWL = 1: indices 0, 1, 2, 4, 5, 6, 16, 17 and 18 remain.
            PsH_2_上 = 1
            For KN = 0 To 1
                For N1 = 0 To 19
                    '(縦坂)で受働側注意（1隔間で底版の場合）
                    If (N1 Mod 4) <> 3 AndAlso Not ((N1 Mod 4) = 2 And gkntFnl.XWL = 0) _
                        AndAlso Not (N1 >= 8 And N1 <= 15 And 設計Sw = 0) _
                        AndAlso gHanB(N1, KN).Max > PsH_2_上 Then
                        PsH_2_上 = gHanB(N1, KN).Max
                    End If
                Next
            Next

            If Marume.funMarume(gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + maxPsoj, Soe, 0) > PsH_2_上 Then
                PsH_2_上 = Marume.funMarume(gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + maxPsoj, Soe, 0)
            End If

            ' The numerator is picked by three tests in order: 400 for 設計Sw 0 with 静Sw 1 and XWL
            ' 1, then 350 for 設計Sw 1 with 底永続検討Sw 1 and XWL 1, otherwise 500.
            If 設計Sw = 0 And 静Sw = 1 And gkntFnl.XWL = 1 Then
                PTHi = 400 / (PsH_2_上)
            ElseIf 設計Sw = 1 And 底永続検討Sw = 1 And gkntFnl.XWL = 1 Then
                PTHi = 350 / (PsH_2_上)
            Else
                PTHi = 500 / (PsH_2_上)
            End If
        End If

    End Function

    ''' <summary>
    ''' ordは1 start
    ''' </summary>
    ''' <param name="KanSw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_NMax(ByVal KanSw As Integer) As Integer
        ' Returns the span count for a direction: RNumA when KanSw is 0, RNum1 for any other
        ' value. Callers use it as a count, looping 0..Get_NMax-1 or 1..Get_NMax.
        If KanSw = 0 Then
            Get_NMax = RNumA
        Else
            Get_NMax = RNum1
        End If
    End Function

    ''' <summary>
    ''' 底版幅員Set2
    ''' </summary>
    ''' <remarks></remarks>
    Public Function TeiSI()

        ' TeiスパンSet2 fills gZ3/gZ4/gZ4Span, gB3/gB4/gB4Span and gB3Y/gB4Y/gB4YSpan, and each total
        ' width goes into g底全(0..2). The coordinates are then copied into the gTKI0, gBKI0 and
        ' gBKI0Y segment tables. Finally Zensi/Kousi, the end-symmetry flags, gZM, GP and U are
        ' set.
        Dim N As Integer

        g底全(0) = TeiスパンSet2(0, gZ3, gZ4, gZ4Span)

        Dim NMax As Integer
        NMax = RNumA
        For I = 0 To RNumA - 1

        Next

        '底中間
        For I = 0 To NMax - 1

        Next

        N = RNumA

        ' Segment I (1..N) runs between consecutive wall centres gZ3(I) and gZ3(I+1). The end
        ' segments are then patched: segment 0 runs from the outer edge gZ3(0) to gZ3(N+3), and
        ' segment N+1 from gZ3(N+4) to the total width gZ3(N+2). Example with the layout traced in
        ' TeiスパンSet2 (N = 2): (0, 0.2), (0.2, 3.55), (3.55, 6.9), (6.9, 7.1).
        gTKI0.ini()
        For I = 0 To N + 1
            gTKI0.Z(I).L(0) = gZ3(I)
            gTKI0.Z(I).L(1) = gZ3(I + 1)
        Next
        gTKI0.Z(0).L(1) = gZ3(N + 3)
        gTKI0.Z(N + 1).L(0) = gZ3(N + 4)


        'B部Set2
        g底全(1) = TeiスパンSet2(1, gB3, gB4, gB4Span)

        For I = 0 To RNum1 - 1

        Next

        For I = 0 To RNum1 - 1

        Next

        N = RNum1

        ' The B side repeats the same segment construction with N = RNum1.
        gBKI0.ini()
        For I = 0 To N + 1
            gBKI0.Z(I).L(0) = gB3(I)
            gBKI0.Z(I).L(1) = gB3(I + 1)
        Next
        gBKI0.Z(0).L(1) = gB3(N + 3)
        gBKI0.Z(N + 1).L(0) = gB3(N + 4)

        'BY (Y荷重方向)
        g底全(2) = TeiスパンSet2(2, gB3Y, gB4Y, gB4YSpan)

        For I = 0 To RNum1 - 1

        Next

        For I = 0 To RNum1 - 1

        Next

        ' The Y table reuses N, which still holds RNum1 from the B-side block above, so this block
        ' must stay after it.
        gBKI0Y.ini()
        For I = 0 To N + 1
            gBKI0Y.Z(I).L(0) = gB3Y(I)
            gBKI0Y.Z(I).L(1) = gB3Y(I + 1)
        Next
        gBKI0Y.Z(0).L(1) = gB3Y(N + 3)
        gBKI0Y.Z(N + 1).L(0) = gB3Y(N + 4)

        ' Zensi and Kousi bound the usable width in each direction, by default 0 to the total
        ' width. Only the A side with YoSw = 0 cuts off the FuHaba margins at both ends. Example:
        ' total 7.1 with margins 0.5 and 0.6 gives 0.5 to 6.5.
        For I = 0 To 2
            Zensi(I) = 0
            Kousi(I) = g底全(I)
            If YoSw = 0 And I = 0 Then
                '一室三函用
                Zensi(I) = gAtu.FuHaba(0, 0)
                Kousi(I) = Marume.funMarume(g底全(I) - gAtu.FuHaba(0, 1), 0.001, 0)
            End If
        Next

        ' g端対称(I) becomes 1 when the first and last span sizes of that direction agree within
        ' 0.0001. For the A side it stays 0 whenever Mae and Kou differ by more than 0.0001,
        ' whatever the spans. A single span compares with itself, so it counts as symmetric
        ' whenever the thickness test allows.
        For I = 0 To 1
            g端対称(I) = 0
            If I = 0 AndAlso System.Math.Abs(gAtu.Mae - gAtu.Kou) > 0.0001 Then
                '扇型
                g端対称(I) = 0
            Else
                '分割数が偶数の時 中央も
                Dim tS As Double
                Dim tE As Double
                tS = 0
                tE = 0
                If I = 0 Then
                    tS = RSzA(0)
                    tE = RSzA(Get_NMax(I) - 1)
                Else
                    tS = RSz1(0)
                    tE = RSz1(Get_NMax(I) - 1)
                End If
                If System.Math.Abs(tS - tE) < 0.0001 Then g端対称(I) = 1
            End If
        Next

        '偶数分割　対称の時残りは対称
        For I = 0 To 1
            ' g対称(I) is set to 1 where g端対称(I) is 1 and otherwise left at 0.
            g対称(I) = 0
            If g端対称(I) = 1 Then
                g対称(I) = 1
            Else
                '2隔間数以上は全スパンのSzが対称
                Dim tS As Double
                Dim tE As Double

                If I = 0 Then
                    tS = RSzA(0)
                    tE = RSzA(Get_NMax(I) - 1)
                Else
                    tS = RSz1(0)
                    tE = RSz1(Get_NMax(I) - 1)
                End If

                If Get_NMax(I) >= 3 Then
                    If I = 0 Then
                        tS = RSzA(1)
                        tE = RSzA(Get_NMax(I) - 2)
                    Else
                        tS = RSz1(1)
                        tE = RSz1(Get_NMax(I) - 2)
                    End If
                End If
            End If
        Next

        Dim G4(1) As Double

        ' gZM is 50 when MojiSw is 1, otherwise 60. GP(0..50) and U(0..100) are then cleared, so
        ' those arrays need at least 51 and 101 elements.
        If MojiSw = 1 Then
            gZM = 50
        Else
            gZM = 60
        End If

        For I = 0 To 50
            GP(I) = 0
        Next
        For I = 0 To 100
            U(I) = 0
        Next

    End Function
#End Region

#Region "有効幅"

    ''' <summary>
    ''' 有効幅設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetYukoH()

        ' Reads the coordinates TeiSI wrote, so it must run after TeiSI. TateA, TateB and TateY
        ' are a level minus gKKatan minus half the base slab thickness, rounded to 0.001. Example:
        ' InsideWL 5.0, gKKatan 1.0 and Tei 0.6 give 3.7.
        With gYukoH
            .ini()

            .TateA = Marume.funMarume(gWL.InsideWL - gKKatan - 0.5 * gAtu.Tei, 0.001, 0)
            .TateB = Marume.funMarume(gKJotan - gKKatan - 0.5 * gAtu.Tei, 0.001, 0)
            .TateY = Marume.funMarume(gUsedYJotan - gKKatan - 0.5 * gAtu.Tei, 0.001, 0)

            ' Each horizontal width is the centre-to-centre distance of one span, taken from the
            ' rounded wall-centre coordinates gZ3, gB3 and gB3Y.
            For I = 0 To RNumA - 1
                .YokoA(I) = gZ3(I + 2) - gZ3(I + 1)
            Next
            For I = 0 To RNum1 - 1
                .Yoko1(I) = gB3(I + 2) - gB3(I + 1)
            Next

            '有効幅Check Begin
            '2014/2/17
            For I = 0 To RNum1 - 1
                .Yoko1Y(I) = gB3Y(I + 2) - gB3Y(I + 1)
            Next


            ' With LySelSw = 0 the loops record the index of the widest span, with 1 the
            ' narrowest. A new width must beat the current one by more than 0.0001, so among equal
            ' widths the first index wins: widths 3.0, 3.2, 3.2 give index 1. If no width exceeds
            ' 0 (or none is below 10000), the LySelNum entries keep their earlier values. Any
            ' other LySelSw leaves them untouched.
            If LySelSw = 0 Then
                'Select Min
                '底
                Dim tV As Double
                tV = 0
                For I = 0 To RNum1 - 1
                    If .Yoko1(I) - tV > 0.0001 Then
                        tV = .Yoko1(I)
                        LySelNum1(LySelSw) = I
                    End If
                Next
                tV = 0
                '底Y
                For I = 0 To RNum1 - 1
                    If .Yoko1Y(I) - tV > 0.0001 Then
                        tV = .Yoko1Y(I)
                        LySelNum1Y(LySelSw) = I
                    End If
                Next
                tV = 0
                'A部
                For I = 0 To RNumA - 1
                    If .YokoA(I) - tV > 0.0001 Then
                        tV = .YokoA(I)
                        LySelNumA(LySelSw) = I
                    End If
                Next
            ElseIf LySelSw = 1 Then
                'Select Max
                '底
                Dim tV As Double
                tV = 10000
                For I = 0 To RNum1 - 1
                    If tV - .Yoko1(I) > 0.0001 Then
                        tV = .Yoko1(I)
                        LySelNum1(LySelSw) = I
                    End If
                Next
                tV = 10000
                '底Y
                For I = 0 To RNum1 - 1
                    If tV - .Yoko1Y(I) > 0.0001 Then
                        tV = .Yoko1Y(I)
                        LySelNum1Y(LySelSw) = I
                    End If
                Next
                tV = 10000
                'A部
                For I = 0 To RNumA - 1
                    If tV - .YokoA(I) > 0.0001 Then
                        tV = .YokoA(I)
                        LySelNumA(LySelSw) = I
                    End If
                Next
            End If

        End With

    End Sub
#End Region

#Region "幅員Set2"
    ''' <summary>
    ''' 幅員Set2
    ''' </summary>
    ''' <param name="HouSw"></param>
    ''' <param name="wZ3"></param>
    ''' <param name="wZ4"></param>
    ''' <param name="wZ4Span"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function TeiスパンSet2(ByVal HouSw As Integer, ByRef wZ3() As Double, ByRef wZ4(,) As Double, ByRef wZ4Span(,) As Double) As Double
        ' Lays out one direction from left to right. HouSw 0 uses the RSzA spans with end walls
        ' Mae/Kou and inner walls Kaku; HouSw 1 uses RSz1 with Soku at both ends; any other value
        ' uses RSz1Y with inner walls KakuY. wZ3 receives wall centres at 1..Nmax+1, the total
        ' width (also returned) at Nmax+2 and end markers at Nmax+3 and Nmax+4. wZ4 holds the
        ' inner faces of each span and wZ4Span the wall centres bounding it.
        Dim I As Integer
        Dim Kabe As Double

        Dim Nmax As Integer

        ' XYo holds the span sizes for the chosen direction; its bounds 0..7 limit Nmax to 8
        ' spans.
        Dim XYo(7) As Double

        Dim ML As Double, MR As Double
        Dim Kou As Double, Kou2 As Double
        ' Kabe2 holds extra widths outside the two end walls; only HouSw 0 takes them from FuHaba,
        ' and the other directions use 0.
        Dim Kabe2(1) As Double

        ' The whole wZ3 array is cleared first, so slots beyond Nmax+4 left from an earlier,
        ' larger layout read as 0.
        For I = 0 To wZ3.Length - 1
            wZ3(I) = 0
        Next

        If HouSw = 0 Then

            Nmax = RNumA
            For I = 0 To Nmax - 1
                XYo(I) = RSzA(I)
            Next
            ML = gAtu.Mae
            MR = gAtu.Kou
            Kou = gAtu.Kaku
            Kou2 = Kou
            ' With SlitSw = 1 the first inner wall uses KouY instead of Kaku, and for a single
            ' span KouY also replaces the right end wall.
            If SlitSw = 1 Then
                Kou2 = gAtu.KouY
                If RNumA = 1 Then
                    MR = gAtu.KouY
                End If
            End If
            For I = 0 To 1
                Kabe2(I) = gAtu.FuHaba(HouSw, I)
            Next

        ElseIf HouSw = 1 Then
            Nmax = RNum1
            For I = 0 To Nmax - 1
                XYo(I) = RSz1(I)
            Next
            ML = gAtu.Soku
            MR = gAtu.Soku
            Kou = gAtu.Kaku
            Kou2 = Kou
            For I = 0 To 1
                Kabe2(I) = 0
            Next
        Else
            Nmax = RNum1
            For I = 0 To Nmax - 1
                XYo(I) = RSz1Y(I)
            Next
            ML = gAtu.Soku
            MR = gAtu.Soku
            Kou = gAtu.KakuY
            For I = 0 To 1
                Kabe2(I) = 0
            Next
        End If

        '端部の梁山
        Kabe = 0.5 * MR + Kabe2(1)

        ' wZ3(0) is the outer left edge and wZ3(1) the left wall centre. Kabe, half the right wall
        ' plus its extra width, is added after the loop to reach the right edge.
        wZ3(0) = 0
        wZ3(1) = ML * 0.5 + Kabe2(0)

        wZ4(0, 0) = ML + Kabe2(0)

        ' The slit variant matches the loop below, except that the wall between the first and
        ' second spans contributes KouY halves: E at I = 2 and kK at I = 3.
        If SlitSw = 1 And HouSw = 0 Then
            '一隔間で中央のみの場合
            For I = 2 To Nmax + 2 - 1
                Dim J As Integer = I - 2
                Dim kK As Double
                Dim E As Double
                If I = 2 Then
                    kK = ML * 0.5
                ElseIf I = 3 Then
                    kK = Kou2 * 0.5
                Else
                    kK = Kou * 0.5
                End If
                If I = 2 Then
                    E = Kou2 * 0.5
                ElseIf I = Nmax + 1 Then
                    E = MR * 0.5
                Else
                    E = Kou * 0.5
                End If
                wZ3(I) = wZ3(I - 1) + kK + XYo(J) + E
                If I < Nmax + 1 Then wZ4(I - 1, 0) = wZ3(I) + E
            Next
        Else
            ' Each step adds half the left wall, the span and half the right wall, moving from one
            ' wall centre to the next. wZ4(I-1,0) is that centre plus half the right wall, the
            ' face where the next span starts. Example: Nmax 2, ML = MR = 0.4, Kou 0.3, spans 3.0
            ' and 3.0, no extra widths. That gives wZ3 = 0, 0.2, 3.55, 6.9, total 7.1, and span
            ' faces (0.4, 3.4) and (3.7, 6.7).
            For I = 2 To Nmax + 2 - 1
                Dim J As Integer = I - 2
                Dim kK As Double
                Dim E As Double
                If I = 2 Then
                    kK = ML * 0.5
                Else
                    kK = Kou * 0.5
                End If
                If I = Nmax + 1 Then
                    E = MR * 0.5
                Else
                    E = Kou * 0.5
                End If
                wZ3(I) = wZ3(I - 1) + kK + XYo(J) + E
                If I < Nmax + 1 Then wZ4(I - 1, 0) = wZ3(I) + E
            Next
        End If

        ' Span end faces are the start face plus the span size.
        For I = 0 To Nmax - 1
            wZ4(I, 1) = wZ4(I, 0) + XYo(I)
        Next
        ' wZ4Span copies the still unrounded centre lines: span i runs from wZ3(i+1) to wZ3(i+2),
        ' which Get_Span subtracts.
        For I = 1 To Nmax
            wZ4Span(I - 1, 0) = wZ3(I)
        Next
        For I = 0 To Nmax - 2
            wZ4Span(I, 1) = wZ4Span(I + 1, 0)
        Next
        wZ4Span(Nmax - 1, 1) = wZ3(Nmax + 1)


        ' The right edge is the last wall centre plus half the right wall plus Kabe2(1). This
        ' total width is the function result, taken before the rounding below.
        wZ3(Nmax + 2) = wZ3(Nmax + 1) + Kabe '端部寸法

        '壁上
        TeiスパンSet2 = wZ3(Nmax + 2)

        '端部壁芯
        wZ3(Nmax + 3) = wZ3(1)
        wZ3(Nmax + 4) = wZ3(Nmax + 1)

        ' The end markers default to the end wall centres. When an extra end width above 0.00001
        ' exists, the left marker becomes Kabe2(0) and the right one the total minus Kabe2(1); for
        ' example, Kabe2(0) = 0.5 puts the left marker at 0.5.
        If Kabe2(0) > 0.00001 Then
            wZ3(Nmax + 3) = Kabe2(0)
        End If

        If Kabe2(1) > 0.00001 Then
            wZ3(Nmax + 4) = TeiスパンSet2 - Kabe2(1)
        End If

        ' Coordinates up to Nmax+4 are rounded to 0.001 only here. wZ4, wZ4Span and the returned
        ' total were set earlier, so they keep the unrounded sums.
        For I = 0 To Nmax + 4
            '2013/11/13 誤差調整
            wZ3(I) = Marume.funMarume(wZ3(I), 0.001, 0)
        Next

    End Function
#End Region '幅員Set2

#Region "鉄筋量検索"

    '小口径優先検討要　係数条件注意
    Function Get_As(ByVal Asn As Double, ByVal PSw As Integer, _
                    Optional ByVal w自動Sw As Integer = 0) As Integer
        ' Returns the first row J of Tek(·, PSw), in table order, that qualifies. Its area S,
        ' rounded by funMarume with step 1, must be at least Asn rounded the same way. K(1) must
        ' lie between Soe(KMin) and Soe(KMax), and K(2) must be 0.1 or less or lie in the same
        ' range. Returns 0 when no row qualifies, including when TekC(PSw) is below 1.
        For J = 1 To TekC(PSw)
            If Marume.funMarume(Tek(J, PSw).S, 1, 0) >= Marume.funMarume(Asn, 1, 0) _
                  AndAlso (Soe(KMin) <= Tek(J, PSw).K(1) And Tek(J, PSw).K(1) <= Soe(KMax)) _
                  AndAlso (0.1 >= Tek(J, PSw).K(2) Or (Soe(KMin) <= Tek(J, PSw).K(2) And Tek(J, PSw).K(2) <= Soe(KMax))) Then
                ' When w自動Sw is 1, a row whose K(2) is above 0.1 is also rejected if the
                ' GetSoeIndex bands of its two sizes differ by more than 2. For example, 13 and 22
                ' under KikakuSw 0 fall in bands 2 and 5 and are skipped.
                If w自動Sw = 1 Then
                    If Tek(J, PSw).K(2) <= 0.1 Or Math.Abs(GetSoeIndex(Tek(J, PSw).K(2), KikakuSw) - GetSoeIndex(Tek(J, PSw).K(1), KikakuSw)) <= 2 Then
                        Get_As = J
                        Exit Function
                    End If
                Else
                    Get_As = J
                    Exit Function
                End If
            End If
        Next

        Get_As = 0

    End Function


    ''' <summary>
    ''' 規格側インデックスを返す
    ''' </summary>
    ''' <param name="S"></param>
    ''' <param name="KSw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSoeIndex(ByVal S As Integer, ByVal KSw As Integer) As Integer
        ' Maps a bar size S to the band of the first upper bound it does not exceed, so sizes
        ' between listed values fall into the next band up. KSw 0 uses bands 0..11 and any other
        ' KSw bands 0..9, and anything above the last bound gets the top band. Examples: KSw 0, S
        ' = 19 gives 4 and S = 20 gives 5; KSw 1, S = 20 gives 5.
        Dim r As Integer
        If KSw = 0 Then
            '川建筋
            If S <= 6 Then
                r = 0
            ElseIf S <= 10 Then
                r = 1
            ElseIf S <= 13 Then
                r = 2
            ElseIf S <= 16 Then
                r = 3
            ElseIf S <= 19 Then
                r = 4
            ElseIf S <= 22 Then
                r = 5
            ElseIf S <= 25 Then
                r = 6
            ElseIf S <= 29 Then
                r = 7
            ElseIf S <= 32 Then
                r = 8
            ElseIf S <= 35 Then
                r = 9
            ElseIf S <= 38 Then
                r = 10
            Else
                r = 11
            End If
        Else
            '道路建筋
            If S <= 10 Then
                r = 0
            ElseIf S <= 12 Then
                r = 1
            ElseIf S <= 14 Then
                r = 2
            ElseIf S <= 16 Then
                r = 3
            ElseIf S <= 18 Then
                r = 4
            ElseIf S <= 20 Then
                r = 5
            ElseIf S <= 22 Then
                r = 6
            ElseIf S <= 25 Then
                r = 7
            ElseIf S <= 28 Then
                r = 8
            Else
                r = 9
            End If
        End If
        GetSoeIndex = r
    End Function

#End Region
#Region "TTTTyp作成"
    ''' <summary>
    ''' Merges rebar results for load case Syu into MdlCalPara.TAll, keeping at each grid point the
    ''' entry with the larger TKR. Layer 0 is filled from the RSw 0 HensuCal results and layer 1
    ''' from the RSw 1 results. Layers 2 and 3 spread those across the other grid direction, and
    ''' layer 4 takes the larger of 2 and 3 at each point.
    ''' </summary>
    Public Function SET_TTT(ByVal Syu As Integer)
        'Syu = 1(永続)Syu = 2(短期) Syu = 3(地震)
        Dim I2 As Integer
        Dim Ki As Integer
        Dim KJno As Object

        Dim RSw As Integer = 0    'A部
        Dim Nmax As Integer = Get_NMax(RSw)

        Dim Tsw As Integer
        Dim zSz As Integer

        For I = 1 To Nmax
            For J = 1 To 5
                If J = 1 Then
                    I2 = 3
                ElseIf J = 2 Then
                    I2 = 2
                ElseIf J = 3 Then
                    I2 = 1
                ElseIf J = 4 Then
                    I2 = 2
                Else
                    I2 = 3
                End If
                Ki = 0
                '左上・左下・右下・右上
                For K = (I - 1) * 4 + 1 To ((I - 1) * 4) + 4 + 1
                    Ki = Ki + 1
                    For Tsw = 1 To 4
                        ' Only a larger TKR replaces the stored entry, so values already in TAll
                        ' survive unless beaten. Member index 50 + 4(I-1) + Tsw picks one of the
                        ' four members of span I. HTR is copied only for Syu 1 and 3, and d comes
                        ' from the YKA table that Get_d fills.
                        If MdlCalPara.TAll(J, K, Syu, RSw).TKR(Tsw) < HensuCal.TKR(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw) Then
                            MdlCalPara.TAll(J, K, Syu, RSw).TKR(Tsw) = HensuCal.TKR(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw)
                            If Syu = 1 Or Syu = 3 Then
                                MdlCalPara.TAll(J, K, Syu, RSw).HTR(Tsw) = HensuCal.HTR(Ki, I2, 50 + ((I - 1) * 4) + Tsw, Syu, RSw)
                            End If
                            MdlCalPara.TAll(J, K, Syu, RSw).d(Tsw) = Hensu寸法潮位.YKA(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw)
                            ' The label is "D" plus HKK1, then "," plus HKK2 when HKK2 exceeds
                            ' 0.1, otherwise three leading spaces instead. For example, 16 and 13
                            ' give "D16,13" and 16 alone gives "   D16". Pit is HKP times 10,
                            ' formatted with no decimals.
                            KJno = "D" & Format(HensuCal.HKK1(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw), "0")
                            If HensuCal.HKK2(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw) > 0.1 Then
                                KJno = KJno & "," & Format(HensuCal.HKK2(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw), "0")
                            Else
                                KJno = "   " & KJno
                            End If
                            MdlCalPara.TAll(J, K, Syu, RSw).Kin(Tsw) = KJno
                            MdlCalPara.TAll(J, K, Syu, RSw).Pit(Tsw) = Format(MdlCalPara.HKP(Ki, I2, 50 + ((I - 1) * 4) + Tsw, RSw) * 10, "0")
                        End If
                    Next
                Next
            Next
        Next

        RSw = 1     '隔壁
        Nmax = Get_NMax(RSw)

        ' RSw 1 entries are stored transposed as TAll(K, J, ...), and source member T = 1, 2, 3, 4
        ' lands in slot Tsw = 3, 4, 1, 2. With 堤方Sw = 0 the spans run in the same direction as the
        ' grid.
        If 堤方Sw = 0 Then
            For I = 1 To Nmax
                Ki = 0
                '左上・左下・右下・右上
                For K = ((I - 1) * 4) + 1 To ((I - 1) * 4) + 4 + 1
                    Ki = Ki + 1
                    For J = 1 To 5
                        If J = 1 Then
                            I2 = 3
                        ElseIf J = 2 Then
                            I2 = 2
                        ElseIf J = 3 Then
                            I2 = 1
                        ElseIf J = 4 Then
                            I2 = 2
                        ElseIf J = 5 Then
                            I2 = 3
                        End If
                        For T = 1 To 4
                            If T = 1 Then
                                Tsw = 3
                            ElseIf T = 2 Then
                                Tsw = 4
                            ElseIf T = 3 Then
                                Tsw = 1
                            Else
                                Tsw = 2
                            End If

                            If MdlCalPara.TAll(K, J, Syu, RSw).TKR(Tsw) < HensuCal.TKR(Ki, I2, 50 + ((I - 1) * 4) + T, RSw) Then
                                MdlCalPara.TAll(K, J, Syu, RSw).TKR(Tsw) = HensuCal.TKR(Ki, I2, 50 + ((I - 1) * 4) + T, RSw)
                                If Syu = 1 Or Syu = 3 Then
                                    MdlCalPara.TAll(K, J, Syu, RSw).HTR(Tsw) = HensuCal.HTR(Ki, I2, 50 + ((I - 1) * 4) + T, Syu, RSw)
                                End If
                                MdlCalPara.TAll(K, J, Syu, RSw).d(Tsw) = Hensu寸法潮位.YKA(Ki, I2, 50 + ((I - 1) * 4) + T, RSw)
                                KJno = "D" & Format(HensuCal.HKK1(Ki, I2, 50 + ((I - 1) * 4) + T, RSw), "0")
                                If HensuCal.HKK2(Ki, I2, 50 + ((I - 1) * 4) + T, RSw) > 0.1 Then
                                    KJno = KJno & "," & Format(HensuCal.HKK2(Ki, I2, 50 + ((I - 1) * 4) + T, RSw), "0")
                                Else
                                    KJno = "   " & KJno
                                End If
                                MdlCalPara.TAll(K, J, Syu, RSw).Kin(Tsw) = KJno
                                MdlCalPara.TAll(K, J, Syu, RSw).Pit(Tsw) = Format(MdlCalPara.HKP(Ki, I2, 50 + ((I - 1) * 4) + T, RSw) * 10, "0")
                            End If
                        Next
                    Next
                Next
            Next
        Else
            For I = 1 To Nmax
                Ki = 0
                '左上・左下・右下・右上
                For K = ((Nmax - I) * 4) + 5 To ((Nmax - I) * 4) + 1 Step -1
                    Ki = Ki + 1

                    For J = 1 To 5
                        If J = 1 Then
                            I2 = 3
                        ElseIf J = 2 Then
                            I2 = 2
                        ElseIf J = 3 Then
                            I2 = 1
                        ElseIf J = 4 Then
                            I2 = 2
                        ElseIf J = 5 Then
                            I2 = 3
                        End If

                        For T = 1 To 4
                            If T = 1 Then
                                Tsw = 3
                            ElseIf T = 2 Then
                                Tsw = 4
                            ElseIf T = 3 Then
                                Tsw = 1
                            Else
                                Tsw = 2
                            End If

                            If MdlCalPara.TAll(K, J, Syu, RSw).TKR(Tsw) < HensuCal.TKR(Ki, I2, 50 + ((I - 1) * 4) + T, RSw) Then
                                MdlCalPara.TAll(K, J, Syu, RSw).TKR(Tsw) = HensuCal.TKR(Ki, I2, 50 + ((I - 1) * 4) + T, RSw)
                                If Syu = 1 Or Syu = 3 Then
                                    MdlCalPara.TAll(K, J, Syu, RSw).HTR(Tsw) = HensuCal.HTR(Ki, I2, 50 + ((I - 1) * 4) + T, Syu, RSw)
                                End If
                                MdlCalPara.TAll(K, J, Syu, RSw).d(Tsw) = Hensu寸法潮位.YKA(Ki, I2, 50 + ((I - 1) * 4) + T, RSw)
                                KJno = "D" & Format(HensuCal.HKK1(Ki, I2, 50 + ((I - 1) * 4) + T, RSw), "0")
                                If HensuCal.HKK2(Ki, I2, 50 + ((I - 1) * 4) + T, RSw) > 0.1 Then
                                    KJno = KJno & "," & Format(HensuCal.HKK2(Ki, I2, 50 + ((I - 1) * 4) + T, RSw), "0")
                                Else
                                    KJno = "   " & KJno
                                End If
                                MdlCalPara.TAll(K, J, Syu, RSw).Kin(Tsw) = KJno
                                MdlCalPara.TAll(K, J, Syu, RSw).Pit(Tsw) = Format(MdlCalPara.HKP(Ki, I2, 50 + ((I - 1) * 4) + T, RSw) * 10, "0")
                            End If

                        Next
                    Next
                Next
            Next

        End If

        'Y方向Max
        RSw = 0
        ' Layer 2 spreads layer 0 across every X. X = 1 and the last X take rows 1 and 5; other
        ' corners (X mod 4 = 1) take whichever of rows 1 and 5 has the larger TKR, row 1 on ties;
        ' the rest take row X mod 4, with 0 mapped to 4. Example with RNum1 = 2: X = 1..9, X = 5
        ' is a corner, X = 6 uses row 2 and X = 8 row 4. Only TKR, Kin and Pit are copied.
        For zzkn = 1 To 4
            For Z = 1 To RNumA * 4 + 1
                Ki = 0
                For X = 1 To RNum1 * 4 + 1
                    zSz = 0
                    If X = 1 Then
                        Ki = 1
                    ElseIf X = RNum1 * 4 + 1 Then
                        Ki = 5
                    ElseIf X Mod 4 = 1 Then
                        '隅角
                        zSz = 1
                    Else
                        Ki = X Mod 4
                        If Ki = 0 Then Ki = 4
                    End If

                    If zSz = 1 Then
                        If MdlCalPara.TAll(1, Z, Syu, RSw).TKR(zzkn) >= MdlCalPara.TAll(5, Z, Syu, RSw).TKR(zzkn) Then
                            Ki = 1
                        Else
                            Ki = 5
                        End If
                    End If

                    MdlCalPara.TAll(X, Z, Syu, RSw + 2).TKR(zzkn) = MdlCalPara.TAll(Ki, Z, Syu, RSw).TKR(zzkn)
                    MdlCalPara.TAll(X, Z, Syu, RSw + 2).Kin(zzkn) = MdlCalPara.TAll(Ki, Z, Syu, RSw).Kin(zzkn)
                    MdlCalPara.TAll(X, Z, Syu, RSw + 2).Pit(zzkn) = MdlCalPara.TAll(Ki, Z, Syu, RSw).Pit(zzkn)
                Next
            Next
        Next

        'X方向Max
        RSw = 1
        ' Layer 3 does the same for layer 1 along Z, choosing among columns 1..5 with the same
        ' corner rule.
        For zzkn = 1 To 4
            For X = 1 To RNum1 * 4 + 1
                Ki = 0
                For Z = 1 To RNumA * 4 + 1
                    zSz = 0
                    If Z = 1 Then
                        Ki = 1
                    ElseIf Z = RNumA * 4 + 1 Then
                        Ki = 5
                    ElseIf Z Mod 4 = 1 Then
                        '隅角
                        zSz = 1
                    Else
                        Ki = Z Mod 4
                        If Ki = 0 Then Ki = 4
                    End If

                    If zSz = 1 Then
                        If MdlCalPara.TAll(X, 1, Syu, RSw).TKR(zzkn) >= MdlCalPara.TAll(X, 5, Syu, RSw).TKR(zzkn) Then
                            Ki = 1
                        Else
                            Ki = 5
                        End If
                    End If

                    MdlCalPara.TAll(X, Z, Syu, RSw + 2).TKR(zzkn) = MdlCalPara.TAll(X, Ki, Syu, RSw).TKR(zzkn)
                    MdlCalPara.TAll(X, Z, Syu, RSw + 2).Kin(zzkn) = MdlCalPara.TAll(X, Ki, Syu, RSw).Kin(zzkn)
                    MdlCalPara.TAll(X, Z, Syu, RSw + 2).Pit(zzkn) = MdlCalPara.TAll(X, Ki, Syu, RSw).Pit(zzkn)
                Next
            Next
        Next


        'MAX = X方向Y方向
        For zzkn = 1 To 4
            ' Layer 4 takes, point by point, whichever of layers 2 and 3 has the larger TKR,
            ' preferring layer 2 on ties.
            For X = 1 To RNum1 * 4 + 1
                For Z = 1 To RNumA * 4 + 1
                    If MdlCalPara.TAll(X, Z, Syu, 2).TKR(zzkn) >= MdlCalPara.TAll(X, Z, Syu, 3).TKR(zzkn) Then
                        MdlCalPara.TAll(X, Z, Syu, 4).TKR(zzkn) = MdlCalPara.TAll(X, Z, Syu, 2).TKR(zzkn)
                        MdlCalPara.TAll(X, Z, Syu, 4).Kin(zzkn) = MdlCalPara.TAll(X, Z, Syu, 2).Kin(zzkn)
                        MdlCalPara.TAll(X, Z, Syu, 4).Pit(zzkn) = MdlCalPara.TAll(X, Z, Syu, 2).Pit(zzkn)
                    Else
                        MdlCalPara.TAll(X, Z, Syu, 4).TKR(zzkn) = MdlCalPara.TAll(X, Z, Syu, 3).TKR(zzkn)
                        MdlCalPara.TAll(X, Z, Syu, 4).Kin(zzkn) = MdlCalPara.TAll(X, Z, Syu, 3).Kin(zzkn)
                        MdlCalPara.TAll(X, Z, Syu, 4).Pit(zzkn) = MdlCalPara.TAll(X, Z, Syu, 3).Pit(zzkn)
                    End If
                Next
            Next
        Next

    End Function
#End Region

#Region "鉄筋量オーバー"
    '小口径優先の主筋量オーバー処理
    Public Function TOM(ByVal S1 As String)
        Dim sMsg As Object
        sMsg = 52
        ' Shows a warning naming S1 and returns the MsgBox result, which tells the caller which
        ' button was pressed; the style value held in sMsg decides which buttons appear.
        TOM = MsgBox(S1 & "で鉄筋量オーバー" & vbCrLf & "最大鉄筋径を配筋し計算を続行しますか？" & vbCrLf, sMsg, "警告！")
    End Function
#End Region

#Region "有効厚"
    ''' <summary>
    ''' Fills the effective-depth table YKA, the cover tables CCC and DDD, the thickness table ZTA
    ''' and the footing depths in Sendan. Returns 0, or -1 after a warning when any YKA entry is
    ''' below 1. gAtu and gKaburi are multiplied by 100 on entry and by 0.01 before the check, so
    ''' the tables stay in the scaled unit. Member index K: walls 1..32 in groups of four per wall,
    ''' bulkheads 43..46, base slab 51..82, footing 0.
    ''' </summary>
    Public Function Get_d() As Integer
        Dim ZZW As Double

        ' Every YKA slot starts at 1, which passes the final check. Slots no later block writes
        ' therefore never trigger the warning, such as bulkheads when both directions have one
        ' span or footing sides whose Futype is not 1.
        For J = 1 To 9
            For I = 1 To 5
                For K = 0 To 82
                    For L = 0 To 1
                        YKA(J, I, K, L) = 1
                    Next
                Next
            Next
        Next

        gAtu.Mae = gAtu.Mae * 100
        gAtu.Kou = gAtu.Kou * 100
        gAtu.Soku = gAtu.Soku * 100
        gAtu.Kaku = gAtu.Kaku * 100
        gAtu.Tei = gAtu.Tei * 100
        gAtu.Hanti = gAtu.Hanti * 100

        For I = 0 To 1
            gAtu.FuHaba(0, I) = gAtu.FuHaba(0, I) * 100
            gAtu.FuSen(0, I) = gAtu.FuSen(0, I) * 100
            gAtu.FuTuke(0, I) = gAtu.FuTuke(0, I) * 100
            gAtu.FuHanti(0, I) = gAtu.FuHanti(0, I) * 100
        Next

        gKaburi.SokuSt = gKaburi.SokuSt * 100
        gKaburi.SokuUt = gKaburi.SokuUt * 100
        gKaburi.TeiDn = gKaburi.TeiDn * 100
        gKaburi.TeiUp = gKaburi.TeiUp * 100
        gKaburi.FuDn = gKaburi.FuDn * 100
        gKaburi.FuUp = gKaburi.FuUp * 100
        gKaburi.SokuSt_Kousa = gKaburi.SokuSt_Kousa * 100
        gKaburi.SokuUt_Kousa = gKaburi.SokuUt_Kousa * 100
        gKaburi.TeiDn_Kousa = gKaburi.TeiDn_Kousa * 100
        gKaburi.TeiUp_Kousa = gKaburi.TeiUp_Kousa * 100

        Dim MarumeKo3 As Double
        ' MarumeKo3 is a third of Hanti and MarumeKoF a third of each side's FuHanti, each passed
        ' through funMarume with step 0.1. These are the amounts added where H3Sw bits apply.
        MarumeKo3 = Marume.funMarume(gAtu.Hanti / 3, 0.1, 4)
        Dim MarumeKoF(1) As Double

        MarumeKoF(0) = Marume.funMarume(gAtu.FuHanti(0, 0) / 3, 0.1, 4)
        MarumeKoF(1) = Marume.funMarume(gAtu.FuHanti(0, 1) / 3, 0.1, 4)

        Dim zS As Double
        Dim UpperPlatePlusY(1) As Double

        '(1)A部　内側
        For J = 1 To 9
            For I = 1 To 5
                zS = gKaburi.SokuUt + PlusY側壁堤頭側内側(0)
                YKA(J, I, 1, 0) = gAtu.Soku - zS
                YKA(J, I, 5, 0) = gAtu.Soku - zS

                zS = gKaburi.SokuUt + PlusY前壁内側(0)
                YKA(J, I, 9, 0) = gAtu.Mae - zS
                YKA(J, I, 13, 0) = gAtu.Mae - zS

                zS = gKaburi.SokuUt + PlusY後壁内側(0)
                YKA(J, I, 17, 0) = gAtu.Kou - zS
                YKA(J, I, 21, 0) = gAtu.Kou - zS

                '2016/7/14 堤幹側追加
                zS = gKaburi.SokuUt + PlusY側壁堤幹側内側(0)
                YKA(J, I, 25, 0) = gAtu.Soku - zS
                YKA(J, I, 29, 0) = gAtu.Soku - zS

                zS = gKaburi.SokuUt + PlusY側壁堤頭側内側(1)
                YKA(J, I, 3, 0) = gAtu.Soku - zS
                YKA(J, I, 7, 0) = gAtu.Soku - zS

                zS = gKaburi.SokuUt + PlusY前壁内側(1)
                YKA(J, I, 11, 0) = gAtu.Mae - zS
                YKA(J, I, 15, 0) = gAtu.Mae - zS

                zS = gKaburi.SokuUt + PlusY後壁内側(1)
                YKA(J, I, 19, 0) = gAtu.Kou - zS
                YKA(J, I, 23, 0) = gAtu.Kou - zS

                '2016/7/14 堤幹側追加
                zS = gKaburi.SokuUt + PlusY側壁堤幹側内側(1)
                YKA(J, I, 27, 0) = gAtu.Soku - zS
                YKA(J, I, 31, 0) = gAtu.Soku - zS
            Next
        Next

        '(2)A部　外側
        For J = 1 To 9
            For I = 1 To 5

                ' Outer faces (even K) work the same way with the outer cover SokuSt: offset (0)
                ' for K mod 4 = 2 and offset (1) for K mod 4 = 0.
                zS = gKaburi.SokuSt + PlusY側壁堤頭側外側(0)
                YKA(J, I, 2, 0) = gAtu.Soku - zS
                YKA(J, I, 6, 0) = gAtu.Soku - zS

                zS = gKaburi.SokuSt + PlusY前壁外側(0)
                YKA(J, I, 10, 0) = gAtu.Mae - zS
                YKA(J, I, 14, 0) = gAtu.Mae - zS

                zS = gKaburi.SokuSt + PlusY後壁外側(0)
                YKA(J, I, 18, 0) = gAtu.Kou - zS
                YKA(J, I, 22, 0) = gAtu.Kou - zS

                zS = gKaburi.SokuSt + PlusY側壁堤幹側外側(0)
                YKA(J, I, 26, 0) = gAtu.Soku - zS
                YKA(J, I, 30, 0) = gAtu.Soku - zS

                'H3根上げ　上げ底
                If (H3Sw And 1) > 0 AndAlso (J = 1 And I = 1 Or J = 1 And I = 4 Or J = 1 And I = 2) Then
                    ' H3Sw is tested bit by bit. Bits 1, 2 and 4 add MarumeKo3 to the K mod 4 = 2
                    ' outer depths for disjoint (J, I) groups, so at most one of them applies to
                    ' an entry. Inner-face depths never receive this addition.
                    YKA(J, I, 2, 0) += MarumeKo3
                    YKA(J, I, 6, 0) += MarumeKo3
                    YKA(J, I, 10, 0) += MarumeKo3
                    YKA(J, I, 14, 0) += MarumeKo3
                    YKA(J, I, 18, 0) += MarumeKo3
                    YKA(J, I, 22, 0) += MarumeKo3
                    YKA(J, I, 26, 0) += MarumeKo3
                    YKA(J, I, 30, 0) += MarumeKo3
                End If

                If (H3Sw And 2) > 0 AndAlso (J = 1 And I = 3 Or J = 1 And I = 5) Then
                    YKA(J, I, 2, 0) += MarumeKo3
                    YKA(J, I, 6, 0) += MarumeKo3
                    YKA(J, I, 10, 0) += MarumeKo3
                    YKA(J, I, 14, 0) += MarumeKo3
                    YKA(J, I, 18, 0) += MarumeKo3
                    YKA(J, I, 22, 0) += MarumeKo3
                    YKA(J, I, 26, 0) += MarumeKo3
                    YKA(J, I, 30, 0) += MarumeKo3
                End If

                If (H3Sw And 4) > 0 AndAlso (J > 1 And I = 3 Or J > 1 And I = 5) Then
                    YKA(J, I, 2, 0) += MarumeKo3
                    YKA(J, I, 6, 0) += MarumeKo3
                    YKA(J, I, 10, 0) += MarumeKo3
                    YKA(J, I, 14, 0) += MarumeKo3
                    YKA(J, I, 18, 0) += MarumeKo3
                    YKA(J, I, 22, 0) += MarumeKo3
                    YKA(J, I, 26, 0) += MarumeKo3
                    YKA(J, I, 30, 0) += MarumeKo3
                End If

                zS = gKaburi.SokuSt + PlusY側壁堤頭側外側(1)
                YKA(J, I, 4, 0) = gAtu.Soku - zS
                YKA(J, I, 8, 0) = gAtu.Soku - zS

                zS = gKaburi.SokuSt + PlusY前壁外側(1)
                YKA(J, I, 12, 0) = gAtu.Mae - zS
                YKA(J, I, 16, 0) = gAtu.Mae - zS

                zS = gKaburi.SokuSt + PlusY後壁外側(1)
                YKA(J, I, 20, 0) = gAtu.Kou - zS
                YKA(J, I, 24, 0) = gAtu.Kou - zS

                '2016/7/14 堤幹側追加
                zS = gKaburi.SokuSt + PlusY側壁堤幹側外側(1)
                YKA(J, I, 28, 0) = gAtu.Soku - zS
                YKA(J, I, 32, 0) = gAtu.Soku - zS

                ' Bits 8, 16 and 32 do the same for the K mod 4 = 0 outer depths, again for
                ' disjoint (J, I) groups.
                If (H3Sw And 8) > 0 AndAlso (J = 1 And I = 1 Or J = 1 And I = 2) Then
                    YKA(J, I, 4, 0) += MarumeKo3
                    YKA(J, I, 8, 0) += MarumeKo3
                    YKA(J, I, 12, 0) += MarumeKo3
                    YKA(J, I, 16, 0) += MarumeKo3
                    YKA(J, I, 20, 0) += MarumeKo3
                    YKA(J, I, 24, 0) += MarumeKo3
                    YKA(J, I, 28, 0) += MarumeKo3
                    YKA(J, I, 32, 0) += MarumeKo3
                End If

                If (H3Sw And 16) > 0 AndAlso (J = 1 And I = 3) Then
                    YKA(J, I, 4, 0) += MarumeKo3
                    YKA(J, I, 8, 0) += MarumeKo3
                    YKA(J, I, 12, 0) += MarumeKo3
                    YKA(J, I, 16, 0) += MarumeKo3
                    YKA(J, I, 20, 0) += MarumeKo3
                    YKA(J, I, 24, 0) += MarumeKo3
                    YKA(J, I, 28, 0) += MarumeKo3
                    YKA(J, I, 32, 0) += MarumeKo3
                End If

                If (H3Sw And 32) > 0 AndAlso (J > 1 And I = 3) Then
                    YKA(J, I, 4, 0) += MarumeKo3
                    YKA(J, I, 8, 0) += MarumeKo3
                    YKA(J, I, 12, 0) += MarumeKo3
                    YKA(J, I, 16, 0) += MarumeKo3
                    YKA(J, I, 20, 0) += MarumeKo3
                    YKA(J, I, 24, 0) += MarumeKo3
                    YKA(J, I, 28, 0) += MarumeKo3
                    YKA(J, I, 32, 0) += MarumeKo3
                End If

            Next
        Next

        ' Base slab members come in groups of four per N1 = 1..8: 51+4(N1-1) and 53+4(N1-1) use
        ' the top cover TeiUp, 52.. and 54.. the bottom cover TeiDn. 底配筋順Sw decides whether offset
        ' (0) or (1) goes with the 51.. entries, and layer L = 1 always uses the reverse of layer
        ' 0. Example with 底配筋順Sw = 1: YKA(.., 51, 0) uses offset (0) and YKA(.., 51, 1) offset
        ' (1).
        For N1 = 0 To 1
            UpperPlatePlusY(N1) = PlusY底版上側(N1)
        Next

        '(6)底　端部　上側
        For J = 1 To 9
            For I = 1 To 5
                If 底配筋順Sw = 1 Then
                    For N1 = 1 To 8
                        zS = gKaburi.TeiUp + UpperPlatePlusY(0)
                        YKA(J, I, 51 + 4 * (N1 - 1), 0) = gAtu.Tei - zS

                        zS = gKaburi.TeiUp + UpperPlatePlusY(1)
                        YKA(J, I, 53 + 4 * (N1 - 1), 0) = gAtu.Tei - zS
                    Next
                    For N1 = 1 To 8
                        zS = gKaburi.TeiUp + UpperPlatePlusY(1)
                        YKA(J, I, 51 + 4 * (N1 - 1), 1) = gAtu.Tei - zS

                        zS = gKaburi.TeiUp + UpperPlatePlusY(0)
                        YKA(J, I, 53 + 4 * (N1 - 1), 1) = gAtu.Tei - zS
                    Next
                Else
                    For N1 = 1 To 8
                        zS = gKaburi.TeiUp + UpperPlatePlusY(1)
                        YKA(J, I, 51 + 4 * (N1 - 1), 0) = gAtu.Tei - zS

                        zS = gKaburi.TeiUp + UpperPlatePlusY(0)
                        YKA(J, I, 53 + 4 * (N1 - 1), 0) = gAtu.Tei - zS
                    Next
                    For N1 = 1 To 8
                        zS = gKaburi.TeiUp + UpperPlatePlusY(0)
                        YKA(J, I, 51 + 4 * (N1 - 1), 1) = gAtu.Tei - zS

                        zS = gKaburi.TeiUp + UpperPlatePlusY(1)
                        YKA(J, I, 53 + 4 * (N1 - 1), 1) = gAtu.Tei - zS
                    Next
                End If
            Next
        Next

        ' UpperPlatePlusY is reused here to hold the bottom-side offsets for the next block.
        For N1 = 0 To 1
            UpperPlatePlusY(N1) = PlusY底版下側(N1)
        Next

        '(7)底　端部　下側
        For J = 1 To 9
            For I = 1 To 5
                If 底配筋順Sw = 1 Then
                    For N1 = 1 To 8
                        zS = gKaburi.TeiDn + UpperPlatePlusY(0)
                        YKA(J, I, 52 + 4 * (N1 - 1), 0) = gAtu.Tei - zS

                        zS = gKaburi.TeiDn + UpperPlatePlusY(1)
                        YKA(J, I, 54 + 4 * (N1 - 1), 0) = gAtu.Tei - zS
                    Next
                    For N1 = 1 To 8
                        zS = gKaburi.TeiDn + UpperPlatePlusY(1)
                        YKA(J, I, 52 + 4 * (N1 - 1), 1) = gAtu.Tei - zS

                        zS = gKaburi.TeiDn + UpperPlatePlusY(0)
                        YKA(J, I, 54 + 4 * (N1 - 1), 1) = gAtu.Tei - zS
                    Next
                Else
                    For N1 = 1 To 8
                        zS = gKaburi.TeiDn + UpperPlatePlusY(1)
                        YKA(J, I, 52 + 4 * (N1 - 1), 0) = gAtu.Tei - zS

                        zS = gKaburi.TeiDn + UpperPlatePlusY(0)
                        YKA(J, I, 54 + 4 * (N1 - 1), 0) = gAtu.Tei - zS
                    Next
                    For N1 = 1 To 8
                        zS = gKaburi.TeiDn + UpperPlatePlusY(0)
                        YKA(J, I, 52 + 4 * (N1 - 1), 1) = gAtu.Tei - zS

                        zS = gKaburi.TeiDn + UpperPlatePlusY(1)
                        YKA(J, I, 54 + 4 * (N1 - 1), 1) = gAtu.Tei - zS
                    Next
                End If

                'Up kawari
                If J = 1 Or J = 5 Then
                    For N1 = 1 To 8
                        If (H3Sw And 4096) > 0 And (I = 1 Or I = 2 Or I = 4) Then
                            YKA(J, I, 54 + 4 * (N1 - 1), 0) += MarumeKo3
                            YKA(J, I, 54 + 4 * (N1 - 1), 1) += MarumeKo3
                        End If

                        If (H3Sw And 65536) > 0 And (I = 3 Or I = 5) Then
                            YKA(J, I, 54 + 4 * (N1 - 1), 0) += MarumeKo3
                            YKA(J, I, 54 + 4 * (N1 - 1), 1) += MarumeKo3
                        End If
                    Next
                End If

                'Up kawari
                If J = 1 Or J = 5 Then
                    For N1 = 1 To 8
                        If (H3Sw And 131072) > 0 And (I = 1 Or I = 2 Or I = 4) Then
                            YKA(J, I, 52 + 4 * (N1 - 1), 0) += MarumeKo3
                            YKA(J, I, 52 + 4 * (N1 - 1), 1) += MarumeKo3
                        ElseIf (H3Sw And 262144) > 0 And (I = 3 Or I = 5) Then
                            YKA(J, I, 52 + 4 * (N1 - 1), 0) += MarumeKo3
                            YKA(J, I, 52 + 4 * (N1 - 1), 1) += MarumeKo3
                        End If
                    Next
                End If

                'Up kawari
                If (H3Sw And 8192) > 0 And ((J = 2 Or J = 3 Or J = 4) And I = 3) Then
                    For N1 = 1 To 8
                        YKA(J, I, 54 + 4 * (N1 - 1), 0) += MarumeKo3
                        YKA(J, I, 54 + 4 * (N1 - 1), 1) += MarumeKo3
                    Next
                End If

                'Up kawari
                If (H3Sw And 524288) > 0 And ((J = 2 Or J = 3 Or J = 4) And I = 3) Then
                    For N1 = 1 To 8
                        YKA(J, I, 52 + 4 * (N1 - 1), 0) += MarumeKo3
                        YKA(J, I, 52 + 4 * (N1 - 1), 1) += MarumeKo3
                    Next
                End If
            Next
        Next

        '(8)隔壁有効幅
        If RNum1 > 1 Or RNumA > 1 Then
            ' The bulkhead depth is half the scaled Kaku, written only when either direction has
            ' more than one span. Bits 64, 128 and 256 raise members 43 and 45, and bits 512, 1024
            ' and 2048 raise 44 and 46, each for its (J, I) group.
            zS = gAtu.Kaku / 2
            For J = 1 To 9
                For I = 1 To 5

                    YKA(J, I, 43, 0) = zS
                    YKA(J, I, 45, 0) = zS

                    'H3根上げ　隔壁　上げ底
                    If (H3Sw And 64) > 0 AndAlso (J = 1 And I = 1 Or J = 1 And I = 2) Then
                        YKA(J, I, 43, 0) += MarumeKo3
                        YKA(J, I, 45, 0) += MarumeKo3
                    End If
                    If (H3Sw And 128) > 0 AndAlso (J = 1 And I = 3) Then
                        YKA(J, I, 43, 0) += MarumeKo3
                        YKA(J, I, 45, 0) += MarumeKo3
                    End If
                    If (H3Sw And 256) > 0 AndAlso (J > 1 And I = 3) Then
                        YKA(J, I, 43, 0) += MarumeKo3
                        YKA(J, I, 45, 0) += MarumeKo3
                    End If

                    YKA(J, I, 44, 0) = zS
                    YKA(J, I, 46, 0) = zS

                    'H3根上げ　隔壁　上げ底
                    If (H3Sw And 512) > 0 AndAlso (J = 1 And I = 1 Or J = 1 And I = 2) Then
                        YKA(J, I, 44, 0) += MarumeKo3
                        YKA(J, I, 46, 0) += MarumeKo3
                    End If
                    If (H3Sw And 1024) > 0 AndAlso (J = 1 And I = 3) Then
                        YKA(J, I, 44, 0) += MarumeKo3
                        YKA(J, I, 46, 0) += MarumeKo3
                    End If
                    If (H3Sw And 2048) > 0 AndAlso (J > 1 And I = 3) Then
                        YKA(J, I, 44, 0) += MarumeKo3
                        YKA(J, I, 46, 0) += MarumeKo3
                    End If

                Next
            Next
        End If

        Dim Fu50 As Double, xZ As Double, Fu55 As Double
        Dim 往復幅 As Double, zX As Double, 小数 As Double

        ' Footing sides J = 0 and 1 are processed only when Futype(0, J) is 1; otherwise their YKA
        ' slots keep 1.
        For J = 0 To 1

            Fu50 = gAtu.FuHaba(0, J)
            xZ = gAtu.FuSen(0, J)
            Fu55 = gAtu.FuTuke(0, J)

            If gAtu.Futype(0, J) = 1 Then
                往復幅 = Fu55
                ' zX = FuTuke - (FuTuke - FuSen) × FuTuke / (2 × FuHaba). Example: FuHaba 100,
                ' FuSen 50 and FuTuke 80 give 80 - 30 × 0.4 = 68.
                zX = Fu55 - (Fu55 - xZ) * (Fu55 / 2 / Fu50)

                小数 = gAtu.FuTuke(0, J) - gAtu.FuSen(0, J)
                ' Both widths switch to FuSen plus a third of a length when FuTuke exceeds FuSen,
                ' FuDSw is 0 and three times that difference exceeds FuHaba. Then 往復幅 = FuSen +
                ' FuHaba/3 and zX = FuSen + (FuHaba - FuTuke/2)/3. Example: FuHaba 80, FuSen 50,
                ' FuTuke 80: 90 > 80, so 往復幅 ≈ 76.7 and zX ≈ 63.3.
                If 小数 > 0.0001 And FuDSw = 0 Then
                    If 小数 * 3 - Fu50 > 0.0001 Then
                        往復幅 = Marume.funMarume(xZ + Fu50 / 3, 0.1, 4)
                        zX = Marume.funMarume(xZ + (Fu50 - (Fu55 / 2)) / 3, 0.1, 4)
                    End If
                End If

                ' Rows 1 and 2 at member 0 hold the footing top and bottom depths measured from
                ' 往復幅. Bit 16384 raises the bottom one by MarumeKoF(J).
                YKA(0 + 1, J + 1, 0, 0) = 往復幅 - (gKaburi.FuUp + PlusYフーチング上側)
                YKA(0 + 2, J + 1, 0, 0) = 往復幅 - (gKaburi.FuDn + PlusYフーチング下側)

                If (H3Sw And 16384) > 0 Then
                    YKA(0 + 2, J + 1, 0, 0) += MarumeKoF(J)
                End If

                'Y方向
                If FSSw = 1 Then
                    ' With FSSw = 1 the Y-direction rows 3 and 4 and the Sendan depths reuse 往復幅;
                    ' otherwise they are measured from zX. Bit 32768 raises both bottom values.
                    YKA(0 + 3, J + 1, 0, 0) = 往復幅 - (gKaburi.FuUp + PlusYフーチング上側)
                    YKA(0 + 4, J + 1, 0, 0) = 往復幅 - (gKaburi.FuDn + PlusYフーチング下側)
                    If (H3Sw And 32768) > 0 Then
                        YKA(0 + 4, J + 1, 0, 0) += MarumeKoF(J)
                    End If

                    Sendan(1, J + 1, 1).d_ = 往復幅 - (gKaburi.FuUp + PlusYフーチング上側)
                    Sendan(2, J + 1, 1).d_ = 往復幅 - (gKaburi.FuDn + PlusYフーチング下側)
                    If (H3Sw And 32768) > 0 Then
                        Sendan(2, J + 1, 1).d_ += MarumeKoF(J)
                    End If

                Else
                    YKA(0 + 3, J + 1, 0, 0) = zX - (gKaburi.FuUp + PlusYフーチング上側)
                    YKA(0 + 4, J + 1, 0, 0) = zX - (gKaburi.FuDn + PlusYフーチング下側)
                    If (H3Sw And 32768) > 0 Then
                        YKA(0 + 4, J + 1, 0, 0) += MarumeKoF(J)
                    End If

                    Sendan(1, J + 1, 1).d_ = zX - (gKaburi.FuUp + PlusYフーチング上側)
                    Sendan(2, J + 1, 1).d_ = zX - (gKaburi.FuDn + PlusYフーチング下側)
                    If (H3Sw And 32768) > 0 Then
                        Sendan(2, J + 1, 1).d_ += MarumeKoF(J)
                    End If
                End If

            End If

        Next

        'A部　内側
        CCC(1, 0) = gKaburi.SokuUt
        ' For walls, members with K mod 4 = 1 (2 on the outer side) get CCC as the plain cover and
        ' DDD as cover plus offset (0). Members with K mod 4 = 3 (0 outside) get CCC as cover plus
        ' twice offset (0), or the _Kousa cover when gKaburiKousaSw is 1, and DDD as cover plus
        ' offset (1). Like YKA, these stay in the scaled unit.
        CCC(5, 0) = gKaburi.SokuUt
        CCC(9, 0) = gKaburi.SokuUt
        CCC(13, 0) = gKaburi.SokuUt
        CCC(17, 0) = gKaburi.SokuUt
        CCC(21, 0) = gKaburi.SokuUt
        CCC(25, 0) = gKaburi.SokuUt
        CCC(29, 0) = gKaburi.SokuUt

        DDD(1, 0) = gKaburi.SokuUt + PlusY側壁堤頭側内側(0)
        DDD(5, 0) = gKaburi.SokuUt + PlusY側壁堤頭側内側(0)
        DDD(9, 0) = gKaburi.SokuUt + PlusY前壁内側(0)
        DDD(13, 0) = gKaburi.SokuUt + PlusY前壁内側(0)
        DDD(17, 0) = gKaburi.SokuUt + PlusY後壁内側(0)
        DDD(21, 0) = gKaburi.SokuUt + PlusY後壁内側(0)

        '2016/7/15 堤幹側対応
        DDD(25, 0) = gKaburi.SokuUt + PlusY側壁堤幹側内側(0)
        DDD(29, 0) = gKaburi.SokuUt + PlusY側壁堤幹側内側(0)

        CCC(3, 0) = gKaburi.SokuUt + PlusY側壁堤頭側内側(0) * 2
        CCC(7, 0) = gKaburi.SokuUt + PlusY側壁堤頭側内側(0) * 2

        CCC(11, 0) = gKaburi.SokuUt + PlusY前壁内側(0) * 2
        CCC(15, 0) = gKaburi.SokuUt + PlusY前壁内側(0) * 2

        CCC(19, 0) = gKaburi.SokuUt + PlusY後壁内側(0) * 2
        CCC(23, 0) = gKaburi.SokuUt + PlusY後壁内側(0) * 2

        CCC(27, 0) = gKaburi.SokuUt + PlusY側壁堤幹側内側(0) * 2
        CCC(31, 0) = gKaburi.SokuUt + PlusY側壁堤幹側内側(0) * 2

        If gKaburiKousaSw = 1 Then
            CCC(3, 0) = gKaburi.SokuUt_Kousa
            CCC(7, 0) = gKaburi.SokuUt_Kousa
            CCC(11, 0) = gKaburi.SokuUt_Kousa
            CCC(15, 0) = gKaburi.SokuUt_Kousa
            CCC(19, 0) = gKaburi.SokuUt_Kousa
            CCC(23, 0) = gKaburi.SokuUt_Kousa
            CCC(27, 0) = gKaburi.SokuUt_Kousa
            CCC(31, 0) = gKaburi.SokuUt_Kousa
        End If

        DDD(3, 0) = gKaburi.SokuUt + PlusY側壁堤頭側内側(1)
        DDD(7, 0) = gKaburi.SokuUt + PlusY側壁堤頭側内側(1)
        DDD(11, 0) = gKaburi.SokuUt + PlusY前壁内側(1)
        DDD(15, 0) = gKaburi.SokuUt + PlusY前壁内側(1)
        DDD(19, 0) = gKaburi.SokuUt + PlusY後壁内側(1)
        DDD(23, 0) = gKaburi.SokuUt + PlusY後壁内側(1)
        DDD(27, 0) = gKaburi.SokuUt + PlusY側壁堤幹側内側(1)
        DDD(31, 0) = gKaburi.SokuUt + PlusY側壁堤幹側内側(1)

        '---------------------------------
        'A部　外側
        CCC(2, 0) = gKaburi.SokuSt
        CCC(6, 0) = gKaburi.SokuSt
        CCC(10, 0) = gKaburi.SokuSt
        CCC(14, 0) = gKaburi.SokuSt
        CCC(18, 0) = gKaburi.SokuSt
        CCC(22, 0) = gKaburi.SokuSt
        CCC(26, 0) = gKaburi.SokuSt
        CCC(30, 0) = gKaburi.SokuSt

        DDD(2, 0) = gKaburi.SokuSt + PlusY側壁堤頭側外側(0)
        DDD(6, 0) = gKaburi.SokuSt + PlusY側壁堤頭側外側(0)

        DDD(10, 0) = gKaburi.SokuSt + PlusY前壁外側(0)
        DDD(14, 0) = gKaburi.SokuSt + PlusY前壁外側(0)

        DDD(18, 0) = gKaburi.SokuSt + PlusY後壁外側(0)
        DDD(22, 0) = gKaburi.SokuSt + PlusY後壁外側(0)

        '2016/7/15 堤幹側対応
        DDD(26, 0) = gKaburi.SokuSt + PlusY側壁堤幹側外側(0)
        DDD(30, 0) = gKaburi.SokuSt + PlusY側壁堤幹側外側(0)

        CCC(4, 0) = gKaburi.SokuSt + PlusY側壁堤頭側外側(0) * 2
        CCC(8, 0) = gKaburi.SokuSt + PlusY側壁堤頭側外側(0) * 2

        CCC(12, 0) = gKaburi.SokuSt + PlusY前壁外側(0) * 2
        CCC(16, 0) = gKaburi.SokuSt + PlusY前壁外側(0) * 2

        CCC(20, 0) = gKaburi.SokuSt + PlusY後壁外側(0) * 2
        CCC(24, 0) = gKaburi.SokuSt + PlusY後壁外側(0) * 2

        '2016/7/15 堤幹側対応
        CCC(28, 0) = gKaburi.SokuSt + PlusY側壁堤幹側外側(0) * 2
        CCC(32, 0) = gKaburi.SokuSt + PlusY側壁堤幹側外側(0) * 2

        If gKaburiKousaSw = 1 Then
            CCC(4, 0) = gKaburi.SokuSt_Kousa
            CCC(8, 0) = gKaburi.SokuSt_Kousa
            CCC(12, 0) = gKaburi.SokuSt_Kousa
            CCC(16, 0) = gKaburi.SokuSt_Kousa
            CCC(20, 0) = gKaburi.SokuSt_Kousa
            CCC(24, 0) = gKaburi.SokuSt_Kousa
            CCC(28, 0) = gKaburi.SokuSt_Kousa
            CCC(32, 0) = gKaburi.SokuSt_Kousa
        End If


        DDD(4, 0) = gKaburi.SokuSt + PlusY側壁堤頭側外側(1)
        DDD(8, 0) = gKaburi.SokuSt + PlusY側壁堤頭側外側(1)

        DDD(12, 0) = gKaburi.SokuSt + PlusY前壁外側(1)
        DDD(16, 0) = gKaburi.SokuSt + PlusY前壁外側(1)

        DDD(20, 0) = gKaburi.SokuSt + PlusY後壁外側(1)
        DDD(24, 0) = gKaburi.SokuSt + PlusY後壁外側(1)
        DDD(28, 0) = gKaburi.SokuSt + PlusY側壁堤幹側外側(1)
        DDD(32, 0) = gKaburi.SokuSt + PlusY側壁堤幹側外側(1)


        '隔壁
        CCC(43, 0) = gAtu.Kaku / 2
        ' Bulkhead CCC entries are half the scaled Kaku and are set whether or not bulkheads
        ' exist.
        CCC(44, 0) = gAtu.Kaku / 2
        CCC(45, 0) = gAtu.Kaku / 2
        CCC(46, 0) = gAtu.Kaku / 2

        ' Base slab CCC/DDD follow the same plain-or-doubled pattern. 底配筋順Sw decides whether the
        ' 51/52 or the 53/54 entries get the plain cover in layer 0, and layer 1 takes the
        ' opposite assignment.
        If 底配筋順Sw = 1 Then
            '(6)底　端部　上側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版上側(N1)
            Next

            For N1 = 1 To 8
                CCC(51 + 4 * (N1 - 1), 0) = gKaburi.TeiUp
                DDD(51 + 4 * (N1 - 1), 0) = gKaburi.TeiUp + UpperPlatePlusY(0)
                CCC(53 + 4 * (N1 - 1), 0) = gKaburi.TeiUp + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(53 + 4 * (N1 - 1), 0) = gKaburi.TeiUp_Kousa
                End If
                DDD(53 + 4 * (N1 - 1), 0) = gKaburi.TeiUp + UpperPlatePlusY(1)
            Next

            '(7)底　端部　下側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版下側(N1)
            Next
            For N1 = 1 To 8
                CCC(52 + 4 * (N1 - 1), 0) = gKaburi.TeiDn
                DDD(52 + 4 * (N1 - 1), 0) = gKaburi.TeiDn + UpperPlatePlusY(0)
                CCC(54 + 4 * (N1 - 1), 0) = gKaburi.TeiDn + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(54 + 4 * (N1 - 1), 0) = gKaburi.TeiDn_Kousa
                End If
                DDD(54 + 4 * (N1 - 1), 0) = gKaburi.TeiDn + UpperPlatePlusY(1)
            Next

            '(6)底　端部　上Y側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版上側(N1)
            Next
            For N1 = 1 To 8
                CCC(51 + 4 * (N1 - 1), 1) = gKaburi.TeiUp + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(51 + 4 * (N1 - 1), 1) = gKaburi.TeiUp_Kousa
                End If
                DDD(51 + 4 * (N1 - 1), 1) = gKaburi.TeiUp + UpperPlatePlusY(1)
                CCC(53 + 4 * (N1 - 1), 1) = gKaburi.TeiUp
                DDD(53 + 4 * (N1 - 1), 1) = gKaburi.TeiUp + UpperPlatePlusY(0)
            Next

            '(7)底　端部　下Y側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版下側(N1)
            Next
            For N1 = 1 To 8
                CCC(52 + 4 * (N1 - 1), 1) = gKaburi.TeiDn + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(52 + 4 * (N1 - 1), 1) = gKaburi.TeiDn_Kousa
                End If
                DDD(52 + 4 * (N1 - 1), 1) = gKaburi.TeiDn + UpperPlatePlusY(1)
                CCC(54 + 4 * (N1 - 1), 1) = gKaburi.TeiDn
                DDD(54 + 4 * (N1 - 1), 1) = gKaburi.TeiDn + UpperPlatePlusY(0)
            Next
        Else

            '(6)底　端部　上側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版上側(N1)
            Next

            For N1 = 1 To 8
                CCC(51 + 4 * (N1 - 1), 0) = gKaburi.TeiUp + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(51 + 4 * (N1 - 1), 0) = gKaburi.TeiUp_Kousa
                End If
                DDD(51 + 4 * (N1 - 1), 0) = gKaburi.TeiUp + UpperPlatePlusY(1)
                CCC(53 + 4 * (N1 - 1), 0) = gKaburi.TeiUp
                DDD(53 + 4 * (N1 - 1), 0) = gKaburi.TeiUp + UpperPlatePlusY(0)
            Next

            '(7)底　端部　下側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版下側(N1)
            Next
            For N1 = 1 To 8
                CCC(52 + 4 * (N1 - 1), 0) = gKaburi.TeiDn + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(52 + 4 * (N1 - 1), 0) = gKaburi.TeiDn_Kousa
                End If
                DDD(52 + 4 * (N1 - 1), 0) = gKaburi.TeiDn + UpperPlatePlusY(1)
                CCC(54 + 4 * (N1 - 1), 0) = gKaburi.TeiDn
                DDD(54 + 4 * (N1 - 1), 0) = gKaburi.TeiDn + UpperPlatePlusY(0)
            Next

            '(6)底　端部　上Y側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版上側(N1)
            Next
            For N1 = 1 To 8
                CCC(51 + 4 * (N1 - 1), 1) = gKaburi.TeiUp
                DDD(51 + 4 * (N1 - 1), 1) = gKaburi.TeiUp + UpperPlatePlusY(0)
                CCC(53 + 4 * (N1 - 1), 1) = gKaburi.TeiUp + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(53 + 4 * (N1 - 1), 1) = gKaburi.TeiUp_Kousa
                End If
                DDD(53 + 4 * (N1 - 1), 1) = gKaburi.TeiUp + UpperPlatePlusY(1)
            Next

            '(7)底　端部　下Y側
            For N1 = 0 To 1
                UpperPlatePlusY(N1) = PlusY底版下側(N1)
            Next
            For N1 = 1 To 8
                CCC(52 + 4 * (N1 - 1), 1) = gKaburi.TeiDn
                DDD(52 + 4 * (N1 - 1), 1) = gKaburi.TeiDn + UpperPlatePlusY(0)
                CCC(54 + 4 * (N1 - 1), 1) = gKaburi.TeiDn + UpperPlatePlusY(0) * 2
                If gKaburiKousaSw = 1 Then
                    CCC(54 + 4 * (N1 - 1), 1) = gKaburi.TeiDn_Kousa
                End If
                DDD(54 + 4 * (N1 - 1), 1) = gKaburi.TeiDn + UpperPlatePlusY(1)
            Next
        End If

        ' CSw = 2 replaces the cover-based CCC values for walls and base slab with fixed
        ' constants, keeping the same pattern of which face and layer gets which. Bulkhead values
        ' are rewritten with the same half Kaku, and DDD is not touched.
        If CSw = 2 Then
            '上下直径
            'A部　内側
            CCC(1, 0) = 5
            CCC(5, 0) = 5
            CCC(9, 0) = 5
            CCC(13, 0) = 5
            CCC(17, 0) = 5
            CCC(21, 0) = 5
            CCC(25, 0) = 5
            CCC(29, 0) = 5
            '左右
            CCC(3, 0) = 7
            CCC(7, 0) = 7
            CCC(11, 0) = 7
            CCC(15, 0) = 7
            CCC(19, 0) = 7
            CCC(23, 0) = 7
            CCC(27, 0) = 7
            CCC(31, 0) = 7

            '---------------------------------
            '上下直径
            'A部　外側
            CCC(2, 0) = 7
            CCC(6, 0) = 7
            CCC(10, 0) = 7
            CCC(14, 0) = 7
            CCC(18, 0) = 7
            CCC(22, 0) = 7
            CCC(26, 0) = 7
            CCC(30, 0) = 7

            CCC(4, 0) = 9
            CCC(8, 0) = 9
            CCC(12, 0) = 9
            CCC(16, 0) = 9
            CCC(20, 0) = 9
            CCC(24, 0) = 9
            CCC(28, 0) = 9
            CCC(32, 0) = 9

            '隔壁
            CCC(43, 0) = gAtu.Kaku / 2
            CCC(44, 0) = gAtu.Kaku / 2
            CCC(45, 0) = gAtu.Kaku / 2
            CCC(46, 0) = gAtu.Kaku / 2

            If 底配筋順Sw = 1 Then
                For N1 = 1 To 8
                    CCC(51 + 4 * (N1 - 1), 0) = 5
                    CCC(53 + 4 * (N1 - 1), 0) = 7
                    CCC(52 + 4 * (N1 - 1), 0) = 7
                    CCC(54 + 4 * (N1 - 1), 0) = 9
                Next

                For N1 = 1 To 8
                    CCC(51 + 4 * (N1 - 1), 1) = 7
                    CCC(53 + 4 * (N1 - 1), 1) = 5
                    CCC(52 + 4 * (N1 - 1), 1) = 9
                    CCC(54 + 4 * (N1 - 1), 1) = 7
                Next
            Else
                For N1 = 1 To 8
                    CCC(51 + 4 * (N1 - 1), 0) = 7
                    CCC(53 + 4 * (N1 - 1), 0) = 5
                    CCC(52 + 4 * (N1 - 1), 0) = 9
                    CCC(54 + 4 * (N1 - 1), 0) = 7
                Next

                For N1 = 1 To 8
                    CCC(51 + 4 * (N1 - 1), 1) = 5
                    CCC(53 + 4 * (N1 - 1), 1) = 7
                    CCC(52 + 4 * (N1 - 1), 1) = 7
                    CCC(54 + 4 * (N1 - 1), 1) = 9
                Next
            End If

        End If

        '側壁部材厚
        For J = 1 To 9
            ' ZTA holds member thickness with the same wall grouping as YKA. Bits 1, 2 and 4 apply
            ' to K mod 4 = 1 or 2 and bits 8, 16 and 32 to the others. They set thickness plus
            ' MarumeKo3 rather than adding to it, so matching bits cannot stack.
            For I = 1 To 5
                For K = 1 To 32

                    If K <= 8 Or 25 <= K Then
                        ZZW = gAtu.Soku
                    ElseIf 9 <= K And K <= 16 Then
                        ZZW = gAtu.Mae
                    ElseIf 17 <= K And K <= 24 Then
                        ZZW = gAtu.Kou
                    End If

                    ZTA(J, I, K, 0) = ZZW

                    If K Mod 4 = 1 Or K Mod 4 = 2 Then
                        If (H3Sw And 1) > 0 AndAlso (J = 1 And (I = 1 Or I = 4) Or J = 1 And I = 2) Then
                            ZTA(J, I, K, 0) = ZZW + MarumeKo3
                        End If
                        If (H3Sw And 2) > 0 AndAlso (J = 1 And (I = 3 Or I = 5)) Then
                            ZTA(J, I, K, 0) = ZZW + MarumeKo3
                        End If
                        If (H3Sw And 4) > 0 AndAlso (J > 1 And (I = 3 Or I = 5)) Then
                            ZTA(J, I, K, 0) = ZZW + MarumeKo3
                        End If
                    Else
                        If (H3Sw And 8) > 0 AndAlso (J = 1 And (I = 1 Or I = 4) Or J = 1 And I = 2) Then
                            ZTA(J, I, K, 0) = ZZW + MarumeKo3
                        End If
                        If (H3Sw And 16) > 0 AndAlso (J = 1 And (I = 3 Or I = 5)) Then
                            ZTA(J, I, K, 0) = ZZW + MarumeKo3
                        End If
                        If (H3Sw And 32) > 0 AndAlso (J > 1 And (I = 3 Or I = 5)) Then
                            ZTA(J, I, K, 0) = ZZW + MarumeKo3
                        End If
                    End If
                Next
            Next
        Next

        '底版部材厚
        ZZW = gAtu.Tei

        ' Base slab thickness for both layers of 51..82 is Tei, raised by MarumeKo3 where a slab
        ' bit applies. Bits 4096, 65536 and 8192 act on L4 mod 4 = 1 or 2 (the 53.. and 54..
        ' members). Bits 131072, 262144 and 524288 act on mod 4 = 3 or 0 (the 51.. and 52..
        ' members).
        For J = 1 To 9
            For I = 1 To 5

                For L4 = 51 To 82

                    ZTA(J, I, L4, 0) = ZZW
                    ZTA(J, I, L4, 1) = ZZW

                    'Up kawari
                    If J = 1 Or J = 5 Then

                        If ((H3Sw And 4096) > 0 And (I = 1 Or I = 2 Or I = 4)) AndAlso ((L4 Mod 4) = 1 Or (L4 Mod 4) = 2) Then
                            ZTA(J, I, L4, 0) = ZZW + MarumeKo3
                            ZTA(J, I, L4, 1) = ZZW + MarumeKo3
                        End If

                        If ((H3Sw And 65536) > 0 And (I = 3 Or I = 5)) AndAlso ((L4 Mod 4) = 1 Or (L4 Mod 4) = 2) Then
                            ZTA(J, I, L4, 0) = ZZW + MarumeKo3
                            ZTA(J, I, L4, 1) = ZZW + MarumeKo3
                        End If
                    End If


                    'Up kawari
                    If J = 1 Or J = 5 Then

                        If ((H3Sw And 131072) > 0 And (I = 1 Or I = 2 Or I = 4)) AndAlso ((L4 Mod 4) = 3 Or (L4 Mod 4) = 0) Then
                            ZTA(J, I, L4, 0) = ZZW + MarumeKo3
                            ZTA(J, I, L4, 1) = ZZW + MarumeKo3
                        End If

                        If ((H3Sw And 262144) > 0 And (I = 3 Or I = 5)) AndAlso ((L4 Mod 4) = 3 Or (L4 Mod 4) = 0) Then
                            ZTA(J, I, L4, 0) = ZZW + MarumeKo3
                            ZTA(J, I, L4, 1) = ZZW + MarumeKo3
                        End If
                    End If


                    'Up kawari
                    If (H3Sw And 8192) > 0 AndAlso ((J = 2 Or J = 3 Or J = 4) And I = 3) AndAlso ((L4 Mod 4) = 1 Or (L4 Mod 4) = 2) Then
                        ZTA(J, I, L4, 0) = ZZW + MarumeKo3
                        ZTA(J, I, L4, 1) = ZZW + MarumeKo3
                    End If

                    'Up kawari
                    If (H3Sw And 524288) > 0 AndAlso ((J = 2 Or J = 3 Or J = 4) And I = 3) AndAlso ((L4 Mod 4) = 3 Or (L4 Mod 4) = 0) Then
                        ZTA(J, I, L4, 0) = ZZW + MarumeKo3
                        ZTA(J, I, L4, 1) = ZZW + MarumeKo3
                    End If

                Next
            Next
        Next

        'フーチング部材厚
        For J = 1 To 2
            ' Footing thickness for rows 1 and 2 is each side's FuSen, written regardless of
            ' Futype.
            For L0 = 0 To 1

                ZZW = gAtu.FuSen(0, L0)

                ZTA(J, L0 + 1, 0, 0) = ZZW
            Next
        Next

        ' The dimensions scaled at entry are restored before the depth check, so even the -1
        ' return leaves gAtu and gKaburi in their original unit.
        gAtu.Mae = gAtu.Mae * 0.01
        gAtu.Kou = gAtu.Kou * 0.01
        gAtu.Soku = gAtu.Soku * 0.01
        gAtu.Kaku = gAtu.Kaku * 0.01
        gAtu.Tei = gAtu.Tei * 0.01
        gAtu.Hanti = gAtu.Hanti * 0.01

        For I = 0 To 1
            gAtu.FuHaba(0, I) = gAtu.FuHaba(0, I) * 0.01
            gAtu.FuSen(0, I) = gAtu.FuSen(0, I) * 0.01
            gAtu.FuTuke(0, I) = gAtu.FuTuke(0, I) * 0.01
            gAtu.FuHanti(0, I) = gAtu.FuHanti(0, I) * 0.01
        Next

        gKaburi.SokuSt = gKaburi.SokuSt * 0.01
        gKaburi.SokuUt = gKaburi.SokuUt * 0.01
        gKaburi.TeiDn = gKaburi.TeiDn * 0.01
        gKaburi.TeiUp = gKaburi.TeiUp * 0.01
        gKaburi.FuDn = gKaburi.FuDn * 0.01
        gKaburi.FuUp = gKaburi.FuUp * 0.01
        gKaburi.SokuSt_Kousa = gKaburi.SokuSt_Kousa * 0.01
        gKaburi.SokuUt_Kousa = gKaburi.SokuUt_Kousa * 0.01
        gKaburi.TeiDn_Kousa = gKaburi.TeiDn_Kousa * 0.01
        gKaburi.TeiUp_Kousa = gKaburi.TeiUp_Kousa * 0.01

        ' Scans YKA in J, I, K, L order and stops at the first entry below 1, naming the member
        ' through M10(K). Only the first shortfall is reported.
        Get_d = 0
        For J = 1 To 9
            For I = 1 To 5
                For K = 0 To 82
                    For L = 0 To 1
                        If YKA(J, I, K, L) < 1 Then
                            MsgBox(M10(K) & Chr(13) & "有効厚が足りません！", vbExclamation + vbOKOnly)
                            Get_d = -1
                            Exit Function
                        End If
                    Next
                Next
            Next
        Next
    End Function
#End Region

#Region "鉄筋径"

    ''' <summary>
    ''' KSw取得(鉄筋量)
    ''' </summary>
    ''' <param name="KSw">現在の照査結果</param>
    ''' <param name="Target">許容値[MPa]</param>
    ''' <param name="Result">計算値[MPa]</param>
    ''' <param name="SikiiV">規格配筋用の値</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Return_KSw(ByVal KSw As Integer, ByVal Target As Double, ByVal Result As Double, ByVal SikiiV As Double) As Integer
        ' Grades Result against Target: 1 when Result exceeds Target, 2 when it exceeds Target ×
        ' SikiiV, else 0. The grade never improves: an incoming 1 is returned unchanged, and an
        ' incoming 2 turns a new 0 into 2. Example: Target 100, SikiiV 0.9, Result 95 gives 2;
        ' Result 101 gives 1.
        Dim r As Integer
        Select Case KSw
            Case 1
                r = KSw
            Case Else
                If Result > Target Then
                    r = 1
                ElseIf Result > Target * SikiiV Then
                    r = 2
                Else
                    r = 0
                End If
                If r = 0 And KSw = 2 Then r = 2
        End Select
        Return_KSw = r
    End Function

    ''' <summary>
    ''' KSw取得(常時検討用)
    ''' </summary>
    ''' <param name="Target">許容値[MPa]</param>
    ''' <param name="HntStr">判定記号</param>
    ''' <param name="Result">計算値[MPa]</param>
    ''' <param name="SikiiV">規格配筋用の値</param>
    ''' <param name="KSwNow">現在の照査結果</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Return_KSw2(ByVal Target As Double, ByVal HntStr As String, ByVal Result As Double, ByVal SikiiV As Double, Optional ByVal KSwNow As Integer = 0) As Integer
        ' HntStr picks the comparison. For ＜ and ≦, a result under Target × SikiiV gives 0, under
        ' Target gives 2, else 1; for ＞ and ≧ the same order holds with larger results passing.
        ' Any other HntStr leaves r at 0. KSwNow 1 is kept, and KSwNow 2 lifts a 0 to 2. Example:
        ' ＜, Target 100, SikiiV 0.8, Result 90 gives 2.
        Dim r As Integer
        Select Case KSwNow
            Case 1
                r = KSwNow
            Case Else
                If HntStr = "＜" Then
                    '引張応力度
                    If Result < Target * SikiiV Then
                        r = 0
                    ElseIf Result < Target Then
                        r = 2
                    Else
                        r = 1
                    End If
                ElseIf HntStr = "≦" Then
                    '圧縮
                    If Result <= Target * SikiiV Then
                        r = 0
                    ElseIf Result <= Target Then
                        r = 2
                    Else
                        r = 1
                    End If
                ElseIf HntStr = "＞" Then
                    '引張降伏照査
                    If Result > Target * SikiiV Then
                        r = 0
                    ElseIf Result > Target Then
                        r = 2
                    Else
                        r = 1
                    End If
                ElseIf HntStr = "≧" Then
                    'その他
                    If Result >= Target * SikiiV Then
                        r = 0
                    ElseIf Result >= Target Then
                        r = 2
                    Else
                        r = 1
                    End If
                End If
                If r = 0 And KSwNow = 2 Then r = 2
        End Select
        Return_KSw2 = r
    End Function

    ''' <summary>
    ''' ボタン色設定
    ''' </summary>
    ''' <param name="KSw"></param>
    ''' <param name="wBtn"></param>
    ''' <remarks></remarks>
    Sub Cmd_KSw(ByVal KSw As Integer, ByVal wBtn As Windows.Forms.Button)
        ' Grade 1 gives Red and 2 gives LimeGreen. Any other value restores the default
        ' background, read from a newly created Button.
        If KSw = 1 Then
            wBtn.BackColor = Color.Red
        ElseIf KSw = 2 Then
            wBtn.BackColor = Color.LimeGreen
        Else
            Dim btn As New Windows.Forms.Button
            wBtn.BackColor = btn.BackColor
        End If
    End Sub

    ''' <summary>
    ''' For each member number it calls Get_KJNoFromL_No with kj, S and e_, passes them with KSw to
    ''' CheckBuzai1, and hands the result to Cmd_KSw for that member's button. Footing types,
    ''' Get_SokuType(0), RNum1, RNumA and 函Sw decide which groups run. Buttons are looked up by the
    ''' name ButtonTS plus the number, so that control must exist in the named group box.
    ''' </summary>
    Function CheckBuzaiAll()
        Dim I As Integer
        Dim KSw As Integer
        Dim kj As Integer
        Dim S As Integer = 1
        Dim e_ As Integer

        'フーチング
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Or Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
            ' The footing button uses member 0 and is updated only when either side has Futype(0,
            ' ·) = 1.
            KSw = 0
            I = 0
            Get_KJNoFromL_No(I, kj, S, e_)
            Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), frmMain.ButtonTS0)
        End If

        ' Wall members 1..4, 9..12 and 17..20 are always checked. Members 5..8 need
        ' Get_SokuType(0) ≥ 1, and 13..16 and 21..32 need ≥ 2.
        For I = 1 To 4
            KSw = 0
            Get_KJNoFromL_No(I, kj, S, e_)
            Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox側壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
        Next

        '2隔間以上時
        If ComEtc.Get_SokuType(0) >= 1 Then
            For I = 5 To 8
                KSw = 0
                Get_KJNoFromL_No(I, kj, S, e_)
                Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox側壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
            Next
        End If

        For I = 9 To 12
            KSw = 0
            Get_KJNoFromL_No(I, kj, S, e_)
            Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox側壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
        Next

        '3隔間以上時
        If ComEtc.Get_SokuType(0) >= 2 Then
            For I = 13 To 16
                KSw = 0
                Get_KJNoFromL_No(I, kj, S, e_)
                Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox側壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
            Next
        End If

        For I = 17 To 20
            KSw = 0
            Get_KJNoFromL_No(I, kj, S, e_)
            Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox側壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
        Next

        '3隔間以上時
        If ComEtc.Get_SokuType(0) >= 2 Then
            For I = 21 To 32
                KSw = 0
                Get_KJNoFromL_No(I, kj, S, e_)
                Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox側壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
            Next
        End If

        '2014/2/22
        If Hensu寸法潮位.RNum1 >= 2 Then
            ' Bulkhead buttons 43 and 44 need at least two RNum1 spans, and 45 and 46 at least two
            ' RNumA spans.
            For I = 1 + 42 To 2 + 42
                '43 To 44
                KSw = 0
                Get_KJNoFromL_No(I, kj, S, e_)
                Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox隔壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
            Next
        End If

        If Hensu寸法潮位.RNumA >= 2 Then
            For I = 3 + 42 To 4 + 42
                '45 To 46
                KSw = 0
                Get_KJNoFromL_No(I, kj, S, e_)
                Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox隔壁親.Controls("ButtonTS" & I), Windows.Forms.Button))
            Next
        End If

        ' Base slab buttons run from 51 to 50 + 4 × RNumA, for example 51..58 for two spans.
        For I = 51 To 50 + 4 * Hensu寸法潮位.RNumA
            KSw = 0
            Get_KJNoFromL_No(I, kj, S, e_)
            Call Cmd_KSw(CheckBuzai1(I, kj, S, e_, KSw, 0), CType(frmMain.GroupBox底版標準.Controls("ButtonTS" & I), Windows.Forms.Button))
        Next

        '堤頭側
        If mdl変数IO設計条件外力.函Sw = 1 Then
            ' With 函Sw = 1, buttons 91 and up show member I - 40, so button 91 reflects member 51,
            ' and KSw is passed as 1 here instead of 0.
            For I = 91 To 90 + 4 * Hensu寸法潮位.RNum1
                KSw = 1
                Get_KJNoFromL_No(I, kj, S, e_)
                Call Cmd_KSw(CheckBuzai1(I - 40, kj, S, e_, KSw, 0), CType(frmMain.GroupBox底版堤頭.Controls("ButtonTS" & I), Windows.Forms.Button))
            Next

        End If

    End Function
#End Region

#Region "鉄筋ルール付加"

    ''' <summary>
    ''' 【1.5.n】隣の最大配筋に規制 鉄筋ルール付加
    ''' HT_Sw = 1'含む
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SetRule(ByVal BNo As Integer, ByVal HT_Sw As Integer)

        ' Forces neighbouring positions of member BNo to share one main bar size, then re-checks
        ' them with RunkUp2, enlarging the size until all pass. BNo is classified into nowtyp,
        ' which selects one of five rules. Positions are HensuCal rows J and columns I, with HT_Sw
        ' as the last index. A rule that cannot find a passing size shows a message naming BNo,
        ' and processing continues.
        Dim I As Integer, J As Integer
        Dim Tsw As Integer, TswMin As Integer, TswMax As Integer
        '2015/4/03 up 2014/2/14
        If BNo >= 13 And BNo <= 16 And ComEtc.Get_SokuType(0) <= 1 Then
            GoTo LNext
        End If

        If BNo >= 21 And BNo <= 32 And ComEtc.Get_SokuType(0) <= 1 Then
            GoTo LNext
        End If

        '2011/07/08 確認済み
        If 函Sw = 0 And HT_Sw = 1 Then GoTo LNext
        ' With the tests above, the function does nothing for wall members 13..16 and 21..32 when
        ' Get_SokuType(0) ≤ 1. With 函Sw = 0 it also does nothing for any HT_Sw = 1 call or for
        ' members 13..17 and 21..32. Bulkheads 43/44 are skipped with one RNum1 span, and 45/46
        ' with one RNumA span.
        If 函Sw = 0 And (BNo >= 13 And BNo <= 17) Then GoTo LNext
        If 函Sw = 0 And (BNo >= 21 And BNo <= 32) Then GoTo LNext

        If (BNo = 43 Or BNo = 44) And Hensu寸法潮位.RNum1 = 1 Then GoTo LNext '2014/02/14

        If (BNo = 45 Or BNo = 46) And Hensu寸法潮位.RNumA = 1 Then GoTo LNext '2014/02/14

        Dim nowtyp As Integer
        ' BNo 0 returns at once when neither Futype(1, ·) is 1.
        If BNo = 0 Then
            '基礎版
            TswMax = 2
            If gAtu.Futype(1, 0) = 0 And gAtu.Futype(1, 1) = 0 Then
                Exit Function
            ElseIf gAtu.Futype(1, 0) = 1 And gAtu.Futype(1, 1) = 1 Then
                TswMin = 1 : TswMin = 2
            ElseIf gAtu.Futype(1, 0) = 1 And gAtu.Futype(1, 1) = 0 Then
                TswMin = 1 : Tsw = 1
            ElseIf gAtu.Futype(1, 0) = 0 And gAtu.Futype(1, 1) = 1 Then
                TswMin = 2 : Tsw = 2
            End If
        ElseIf BNo <= 32 And BNo Mod 4 = 1 Then
            ' Walls use BNo mod 4: faces 1 and 2 get nowtyp 1 and 2 with columns up to 5, faces 3
            ' and 0 get nowtyp 3 and 4 with columns up to 3. Rows run 1..MomentVN+1.
            nowtyp = 1
            TswMax = MomentVN + 1 : TswMin = 1 : Tsw = 5
        ElseIf BNo <= 32 And BNo Mod 4 = 2 Then
            nowtyp = 2
            TswMax = MomentVN + 1 : TswMin = 1 : Tsw = 5
        ElseIf BNo <= 32 And BNo Mod 4 = 3 Then
            nowtyp = 3
            TswMax = MomentVN + 1 : TswMin = 1 : Tsw = 3
        ElseIf BNo <= 32 And BNo Mod 4 = 0 Then
            nowtyp = 4
            TswMax = MomentVN + 1 : TswMin = 1 : Tsw = 3
        ElseIf BNo = 43 Or BNo = 45 Then
            nowtyp = 5
            TswMax = MomentVN + 1 : TswMin = 1 : Tsw = 3
        ElseIf BNo = 44 Or BNo = 46 Then
            nowtyp = 6
            TswMax = MomentVN + 1 : TswMin = 1 : Tsw = 3
        ElseIf BNo >= 51 And BNo Mod 4 = 1 Then
            ' For base slab members the second assignment is the one that counts: mod 4 = 1 gives
            ' 9, 2 gives 10, 3 gives 7 and 0 gives 8, each with rows 1..5.
            nowtyp = 7
            nowtyp = 9
            TswMax = 5 : TswMin = 1 : Tsw = 3
        ElseIf BNo >= 51 And BNo Mod 4 = 2 Then
            nowtyp = 8
            nowtyp = 10
            TswMax = 5 : TswMin = 1 : Tsw = 3
        ElseIf BNo >= 51 And BNo Mod 4 = 3 Then
            nowtyp = 9
            nowtyp = 7
            TswMax = 5 : TswMin = 1 : Tsw = 3
        ElseIf BNo >= 51 And BNo Mod 4 = 0 Then
            nowtyp = 10
            nowtyp = 8
            TswMax = 5 : TswMin = 1 : Tsw = 3
        End If

        If nowtyp <> 0 Then

            Dim T As Integer, bN As Integer
            Dim s As Integer, E As Integer, x As Double

            ' Rules 1, 2, 7 and 8, per row J: s starts as the larger main size at columns 1 and
            ' (when Tsw > 3) 4, with T = 0. Columns 2, 3 and, when Tsw > 3, 5 are set to s alone
            ' and checked in order. When RunkUp2 enlarges the main bar (returns 2), s takes the
            ' new size and checking restarts at column 2. Example: sizes 16 and 19 start s at 19;
            ' if column 3 needs 22, columns 2 and 3 are rechecked at 22.
            If nowtyp = 1 Or nowtyp = 2 Or nowtyp = 7 Or nowtyp = 8 Then
                For J = 1 To TswMax
                    I = 1
                    s = HensuCal.HKK1(J, I, BNo, HT_Sw)

                    If Tsw > 3 Then
                        I = 4
                        If s < HensuCal.HKK1(J, I, BNo, HT_Sw) Then
                            s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                        End If
                    End If

                    T = 0

ReSet: '再度取得
                    I = 2

                    HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                    HensuCal.HKK2(J, I, BNo, HT_Sw) = T
                    ' TKR is the Get_Tek value for the pair (s, T), passed through funMarume with
                    ' step 1 and then scaled by 0.01.
                    HensuCal.TKR(J, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01

                    bN = RunkUp2(J, I, BNo, 2, HT_Sw)

                    If bN = 1 Then
                        I = 3
                        HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                        HensuCal.HKK2(J, I, BNo, HT_Sw) = T
                        HensuCal.TKR(J, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                        bN = RunkUp2(J, I, BNo, 2, HT_Sw)
                        If bN = 1 Then
                            If Tsw <= 3 Then GoTo Check1
                            I = 5
                            HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                            HensuCal.HKK2(J, I, BNo, HT_Sw) = T
                            HensuCal.TKR(J, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                            bN = RunkUp2(J, I, BNo, 2, HT_Sw)
                            If bN = 1 Then GoTo Check1
                            If bN = 2 Then
                                s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                                T = 0
                                x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                                GoTo ReSet
                            End If
                            If bN >= 0 Then GoTo ReSet
                        ElseIf bN = 2 Then
                            s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                            T = 0
                            x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                            GoTo ReSet
                        ElseIf bN >= 0 Then
                            GoTo ReSet
                        End If
                    ElseIf bN = 2 Then
                        s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                        T = 0
                        x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                        GoTo ReSet
                    ElseIf bN >= 0 Then
                        GoTo ReSet
                    End If

Check1:
                    ' A positive bN means every column passed. Columns 1 and 4 are then raised to
                    ' s if smaller and re-checked with UpSw 1, which allows no main-bar change. A
                    ' negative bN means no size could satisfy the check.
                    If bN > 0 Then
                        I = 1
                        If HensuCal.HKK1(J, I, BNo, HT_Sw) < s Then
                            HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                            bN = RunkUp2(J, I, BNo, 1, HT_Sw)
                        End If
                        If Tsw > 3 Then
                            I = 4
                            If HensuCal.HKK1(J, I, BNo, HT_Sw) < s Then
                                HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                                bN = RunkUp2(J, I, BNo, 1, HT_Sw)
                            End If
                        End If
                    Else
                        MsgBox("ルール付加の配筋不能です。" & "BNo = " & BNo, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    End If
                Next
            ElseIf nowtyp = 9 Or nowtyp = 10 Then

                ' Rules 9 and 10, for columns I = 1..3: position E = 3 supplies s, T and TKR.
                ' Positions 1, 2, 4 and 5 are forced to that pair in turn, restarting at E = 1
                ' whenever RunkUp2 enlarges the main bar (T then becomes 0). Finally E = 3 is
                ' raised to s if smaller.
                For I = TswMin To Tsw
                    E = 3
                    s = HensuCal.HKK1(E, I, BNo, HT_Sw)
                    T = HensuCal.HKK2(E, I, BNo, HT_Sw)
                    x = HensuCal.TKR(E, I, BNo, HT_Sw)

ReSet2:
                    E = 1
                    HensuCal.HKK1(E, I, BNo, HT_Sw) = s
                    HensuCal.HKK2(E, I, BNo, HT_Sw) = T
                    HensuCal.TKR(E, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                    bN = RunkUp2(E, I, BNo, 2, HT_Sw)
                    If bN = 1 Then
                        E = 2
                        HensuCal.HKK1(E, I, BNo, HT_Sw) = s
                        HensuCal.HKK2(E, I, BNo, HT_Sw) = T
                        HensuCal.TKR(E, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                        bN = RunkUp2(E, I, BNo, 2, HT_Sw)
                        If bN = 1 Then
                            E = 4
                            HensuCal.HKK1(E, I, BNo, HT_Sw) = s
                            HensuCal.HKK2(E, I, BNo, HT_Sw) = T
                            HensuCal.TKR(E, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                            bN = RunkUp2(E, I, BNo, 2, HT_Sw)
                            If bN = 1 Then
                                E = 5
                                HensuCal.HKK1(E, I, BNo, HT_Sw) = s
                                HensuCal.HKK2(E, I, BNo, HT_Sw) = T
                                HensuCal.TKR(E, I, BNo, HT_Sw) = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                                bN = RunkUp2(E, I, BNo, 2, HT_Sw)
                                If bN = 1 Then GoTo Check2
                                If bN = 2 Then
                                    s = HensuCal.HKK1(E, I, BNo, HT_Sw)
                                    T = 0
                                    x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                                    GoTo ReSet2
                                End If
                                If bN >= 0 Then GoTo ReSet2
                            ElseIf bN = 2 Then
                                s = HensuCal.HKK1(E, I, BNo, HT_Sw)
                                T = 0
                                x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                                GoTo ReSet2
                            ElseIf bN >= 0 Then
                                GoTo ReSet2
                            End If
                        ElseIf bN = 2 Then
                            s = HensuCal.HKK1(E, I, BNo, HT_Sw)
                            T = 0
                            x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                            GoTo ReSet2
                        ElseIf bN >= 0 Then
                            GoTo ReSet2
                        End If
                    ElseIf bN = 2 Then
                        s = HensuCal.HKK1(E, I, BNo, HT_Sw)
                        T = 0
                        x = Marume.funMarume(Get_Tek(s, T, TekSw), 1, 0) * 0.01
                        GoTo ReSet2
                    ElseIf bN >= 0 Then
                        GoTo ReSet2
                    End If

Check2:
                    If bN > 0 Then
                        E = 3
                        If HensuCal.HKK1(E, I, BNo, HT_Sw) < s Then
                            HensuCal.HKK1(E, I, BNo, HT_Sw) = s
                            bN = RunkUp2(E, I, BNo, 1, HT_Sw)
                        End If
                    Else
                        MsgBox("ルール付加の配筋不能です。" & "BNo = " & BNo, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    End If
                Next
            ElseIf nowtyp = 5 Then
                ' Rule 5: the entry with the largest TKR over all rows and columns 1..3 is copied
                ' to every position without further checks. If no TKR is above 0, zeros are
                ' written.
                x = 0 : s = 0 : T = 0
                For J = 1 To TswMax
                    For I = TswMin To Tsw
                        If x < HensuCal.TKR(J, I, BNo, HT_Sw) Then
                            s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                            T = HensuCal.HKK2(J, I, BNo, HT_Sw)
                            x = HensuCal.TKR(J, I, BNo, HT_Sw)
                        End If
                    Next
                Next

                For J = 1 To TswMax
                    For I = TswMin To Tsw
                        HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                        HensuCal.HKK2(J, I, BNo, HT_Sw) = T
                        HensuCal.TKR(J, I, BNo, HT_Sw) = x
                    Next
                Next

            ElseIf nowtyp = 3 Or nowtyp = 4 Then
                ' Rules 3 and 4 start from Soe(KMin) with no second bar and walk all positions,
                ' letting RunkUp2 enlarge the size and carrying any larger size forward. Earlier
                ' positions were checked with a smaller s, so a second pass writes the final s
                ' everywhere and re-checks with UpSw 1.
                x = Marume.funMarume(Get_Tek(Soe(KMin), 0, TekSw), 1, 0) * 0.01
                s = Soe(KMin)
                T = 0

                For J = 1 To TswMax
                    For I = TswMin To Tsw
                        HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                        HensuCal.HKK2(J, I, BNo, HT_Sw) = 0
                        bN = RunkUp2(J, I, BNo, 2, HT_Sw)
                        If bN = 2 Then
                            s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                        ElseIf bN < 0 Then
                            MsgBox("ルール付加の配筋不能です。" & "BNo = " & BNo, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                        End If
                    Next
                Next

                For J = 1 To TswMax
                    For I = TswMin To Tsw
                        HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                        RunkUp2(J, I, BNo, 1, HT_Sw)
                    Next
                Next
            ElseIf nowtyp = 6 Then
                '無筋調整
                x = Marume.funMarume(Get_Tek(Soe(KMin), 0, TekSw), 1, 0) * 0.01
                s = Soe(KMin)
                T = 0

                ' Rule 6 sizes only row 1 this way. In the second pass, row 1 (every row when
                ' NukeRSw is 2) gets s, and the other rows fall back to Soe(KMin).
                J = 1
                For I = TswMin To Tsw
                    HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                    HensuCal.HKK2(J, I, BNo, HT_Sw) = 0
                    bN = RunkUp2(J, I, BNo, 2, HT_Sw)
                    If bN = 2 Then
                        s = HensuCal.HKK1(J, I, BNo, HT_Sw)
                    ElseIf bN < 0 Then
                        MsgBox("ルール付加の配筋不能です。" & "BNo = " & BNo, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    End If
                Next

                For I = TswMin To Tsw
                    For J = 1 To TswMax

                        If J = 1 Or NukeRSw = 2 Then
                            HensuCal.HKK1(J, I, BNo, HT_Sw) = s
                        Else
                            HensuCal.HKK1(J, I, BNo, HT_Sw) = Soe(KMin)
                        End If
                        RunkUp2(J, I, BNo, 1, HT_Sw)
                    Next
                Next
            End If
        End If
LNext:

    End Function

    ''' <summary>
    ''' ひとつ上の断面へ
    '''  RunkUpgとKinChkを合体させたもの
    ''' </summary>
    ''' <param name="J"></param>
    ''' <param name="K"></param>
    ''' <param name="L"></param>
    ''' <param name="UpSw">  Chk_K</param>
    ''' <param name="HT_Sw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RunkUp2(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, ByVal UpSw As Integer, ByVal HT_Sw As Integer) As Integer

        ' Repeats KinCheck on entry (J, K, L, HT_Sw), enlarging bars until it passes. It first
        ' tries a larger second bar via RunkUp1 "R"; only when none exists does it enlarge the
        ' main bar via "F" and reset the second bar to 0, and with UpSw = 1 it returns -1 there
        ' instead. Returns 1 when the check passed with the main bar unchanged (the second bar may
        ' have grown), 2 when the main bar changed, -2 when no larger main size exists.
        Dim K_ As Integer
        Dim T_ As Integer
        RunkUp2 = 1
        T_ = 0	'Lテーブル再設定フラグをクリア
        Do
            If KinCheck(J, K, L, HT_Sw) = 1 Then
                If T_ = 0 Then
                    RunkUp2 = 1		'上位断面への移行がない時
                Else
                    RunkUp2 = 2		'上位断面への移行がある時
                End If
                HensuCal.TKR(J, K, L, HT_Sw) = Marume.funMarume(Get_Tek(HensuCal.HKK1(J, K, L, HT_Sw), HensuCal.HKK2(J, K, L, HT_Sw), TekSw), 1, 0) * 0.01
                Exit Do
            Else
                '変えれそうなとき
                K_ = RunkUp1(HensuCal.HKK1(J, K, L, HT_Sw), HensuCal.HKK2(J, K, L, HT_Sw), "R")
                If K_ = -1 Then	'変えようが無い時
                    If UpSw = 1 Then		'単に内部チェックOnly
                        RunkUp2 = -1
                        Exit Do
                    End If
                    K_ = RunkUp1(HensuCal.HKK1(J, K, L, HT_Sw), 0, "F")
                    If K_ = -1 Or K_ = -2 Then
                        RunkUp2 = -2
                        Exit Do
                    End If
                    HensuCal.HKK1(J, K, L, HT_Sw) = K_
                    HensuCal.HKK2(J, K, L, HT_Sw) = 0
                    T_ = 1	'Lテーブル再設定フラグをセット
                Else
                    HensuCal.HKK2(J, K, L, HT_Sw) = K_
                End If
            End If
        Loop
    End Function


    ''' <summary>
    ''' RunkUp1 'Sと-Fの最大鉄筋をチェック
    ''' </summary>
    ''' <param name="SKin"></param>
    ''' <param name="FKin"></param>
    ''' <param name="FR"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function RunkUp1(ByVal SKin As Integer, ByVal FKin As Integer, ByVal FR As String) As Integer

        ' Returns the next size for one bar of a pair: "R" moves FKin against SKin, and "F"/"f"
        ' moves SKin against FKin. The guard gives -1 for R when both sizes are at least
        ' Soe(KMax), and -2 for F when the main size is. Each step lifts M to Soe(KMin) if below
        ' it, else to the first Soe entry, by index, that exceeds it. R repeats while M is over
        ' two GetSoeIndex bands from the other bar, and F with no second bar stops after one step.
        If SKin >= Soe(KMax) And FKin >= Soe(KMax) Or (FR = "F" Or FR = "f") And SKin >= Soe(KMax) Then
            If (FR = "F" Or FR = "f") Then RunkUp1 = -2 Else RunkUp1 = -1
            Exit Function
        End If

        Dim M As Integer
        Dim O As Integer

        If (FR = "F" Or FR = "f") Then
            M = SKin
            O = FKin
        Else
            M = FKin
            O = SKin
        End If

        Do
            ' M at or above Soe(NSoe-1) gives -2 for F and -1 for R. Running past the last entry
            ' tried for the current KikakuSw (Soe(10) for 0, Soe(11) for 1) gives -1 for both.
            If M >= Soe(NSoe - 1) Then
                If (FR = "F" Or FR = "f") Then
                    M = -2
                Else
                    M = -1
                End If
                RunkUp1 = M
                Exit Do
            End If

            If M < Soe(KMin) Then
                M = Soe(KMin)
            ElseIf M < Soe(0) Then
                M = Soe(0)
            ElseIf M < Soe(1) Then
                M = Soe(1)
            ElseIf M < Soe(2) Then
                M = Soe(2)
            ElseIf M < Soe(3) Then
                M = Soe(3)
            ElseIf M < Soe(4) Then
                M = Soe(4)
            ElseIf M < Soe(5) Then
                M = Soe(5)
            ElseIf M < Soe(6) Then
                M = Soe(6)
            ElseIf M < Soe(7) Then
                M = Soe(7)
            ElseIf M < Soe(8) Then
                M = Soe(8)
            ElseIf M < Soe(9) Then
                M = Soe(9)
            ElseIf M < Soe(10) And KikakuSw = 0 Then
                M = Soe(10)
            ElseIf M < Soe(11) And KikakuSw = 1 Then
                M = Soe(11)
            Else
                '最大鉄筋径に達した
                M = -1
                RunkUp1 = M
                Exit Do
            End If
        Loop While Not ((FR = "F" Or FR = "f") And O < 0.1) AndAlso Math.Abs(GetSoeIndex(M, KikakuSw) - GetSoeIndex(O, KikakuSw)) > 2

        RunkUp1 = M
    End Function

    ''' <summary>
    '''【8.4】計算
    ''' </summary>
    ''' <param name="J"></param>
    ''' <param name="K"></param>
    ''' <param name="L"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function KinCheck(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, ByVal HT_Sw As Integer) As Integer
        ' Returns 1 when the current sizes pass and -1 otherwise. With 設計Sw = 0 only mdl照査K.Get_σ1
        ' decides. Any other 設計Sw requires both Get_Mud1 and Get_W1 of mdl照査G to return 1, and
        ' both are always called.
        KinCheck = 1

        If mdl変数IO設計条件外力.設計Sw = 0 Then
            If mdl照査K.Get_σ1(J, K, L, HensuCal.HKK1(J, K, L, HT_Sw), HensuCal.HKK2(J, K, L, HT_Sw), HT_Sw) <> 1 Then
                KinCheck = -1
            End If
        Else
            If mdl照査G.Get_Mud1(J, K, L, HensuCal.HKK1(J, K, L, HT_Sw), HensuCal.HKK2(J, K, L, HT_Sw), HT_Sw) <> 1 Then
                KinCheck = -1
            End If

            If mdl照査G.Get_W1(J, K, L, HensuCal.HKK1(J, K, L, HT_Sw), HensuCal.HKK2(J, K, L, HT_Sw), HT_Sw) <> 1 Then
                KinCheck = -1
            End If
        End If

    End Function
#End Region

#Region "限界状態設計法"
    ''' <summary>
    ''' Vc = 0.5 × gKOK(3) × b × j × d with b fixed at 1000, and V = Vall - Vc, floored at 0. The
    ''' result is V × S / (gKOK(1) × j × d × (sin αs + cos αs)), with αs in degrees, or 0 when that
    ''' denominator is not positive. Example: αs = 90 makes the bracket 1, so V = 50000, S = 250,
    ''' gKOK(1) = 200 and j × d = 400 give 156.25.
    ''' </summary>
    Public Function Get_Ab(ByVal Vall As Double, ByVal d_ As Double, ByVal j_ As Double, ByVal S_ As Double, ByVal αs As Double) As Double
        Get_Ab = 0
        Dim K As Double
        Dim FaIt As Double
        Dim τ1 As Double
        K = gKOK(1) : FaIt = gKOK(3) : τ1 = gKOK(4)

        Dim Vc_ As Double
        Dim V_ As Double
        Vc_ = 0 : V_ = 0

        Dim b_ As Double
        b_ = 1000

        Vc_ = 0.5 * FaIt * b_ * j_ * d_
        V_ = Vall - Vc_

        If V_ < 0 Then V_ = 0

        If K * j_ * d_ * (Math.Sin(αs * (3.14159265358979 / 180)) + Math.Cos(αs * (3.14159265358979 / 180))) > 0 Then
            Get_Ab = V_ * S_ / (K * j_ * d_ * (Math.Sin(αs * (3.14159265358979 / 180)) + Math.Cos(αs * (3.14159265358979 / 180))))
        End If
    End Function
    ''' <summary>
    ''' Lever-arm ratio j = 1 - k/3 of a cracked elastic section with modular ratio 15 and width
    ''' 1000. Here p = As / (b × d) and k = sqrt(2np + (np)²) - np, each passed through funMarume
    ''' with step 0.00001. Example: As 1000 and d 500 give p 0.002, k ≈ 0.21678 and j ≈ 0.92774.
    ''' </summary>
    Public Function Get_J_(ByVal As_ As Double, ByVal d_ As Double) As Double

        Dim b_ As Double
        Dim n_ As Double
        Dim P_ As Double
        Dim K_ As Double

        b_ = 1000
        n_ = 15

        P_ = Marume.funMarume(As_ / (b_ * d_), 0.00001, 0)
        K_ = Marume.funMarume((2 * n_ * P_ + (n_ * P_) ^ 2) ^ 0.5 - n_ * P_, 0.00001, 0)

        Get_J_ = Marume.funMarume(1 - K_ / 3, 0.00001, 0)

    End Function

#End Region

End Module
