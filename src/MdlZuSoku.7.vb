' Writes two cross-section summary drawings for the side wall, one of bar arrangements and one of
' moments, each as a ".pzk" text file in APP_PATH, and writes lines that refer to each file into
' the already-open report file PdtFNo. Both functions write the same layout: a grid of MomentVN
' rows and two column groups, labels Ⅲ Ⅱ Ⅰ / Ⅰ Ⅱ Ⅲ and reversed row numbers. They then write four
' or two value slots at each grid line. Both read MomentVN and ZoSw from module state. SokatuST
' formats the HKK1/HKK2/HKP bar tables, and SokatuSDash formats the GB2 moments with their ZoK
' case tags.
Partial Module MdlZuSoku
    '********************************************************************************
    '      横断方向の鉄筋のまとめ
    '            作成日：　平成9年 7月22日(火曜日)
    '               変更：　平成21年8月21日
    '********************************************************************************
    Public Function SokatuST(PdtFNo%, Ptn%)
        ' Builds the bar-arrangement summary for pattern Ptn (0 to 7). It writes the file
        ' reference and legend into PdtFNo first, then writes the drawing file named after the
        ' pattern.
        Dim i%, x%, y%, k%, K1507Sw%
        Dim 行数%
        Dim DIR%, DIR1#
        Dim PPP$, m$()

        ' Ptn indexes these names, so a Ptn outside 0 to 7 fails here before anything is written.
        ReDim m(7)
        For i = 0 To 7
            m(i) = "K総側" & i
        Next i
        PPP = m(Ptn) & ".pzk"
        PrintLine(PdtFNo, "$0  L5.pfm          " & PPP)
        ' The offset picks a block of four consecutive third-index entries in HKK1/HKK2/HKP and
        ' the heading entry M10(offset+1). For example, Ptn 1 gives 8, so the bars come from
        ' entries 9 to 12 and the heading from M10(9).
        Select Case Ptn
            Case 0 : K1507Sw = 0
            Case 1 : K1507Sw = 8
            Case 2 : K1507Sw = 16
            Case 3 : K1507Sw = 4
            Case 4 : K1507Sw = 24
            Case 5 : K1507Sw = 12
            Case 6 : K1507Sw = 20
            Case 7 : K1507Sw = 28
        End Select
        Dim MOMENTD$
        MOMENTD = M10(K1507Sw + 1)
        ' The heading keeps only the text before the first full-width dash. "ABC－DEF" gives
        ' "配筋結果－ABC", and text without a dash falls back to "配筋結果－側壁".
        If InStr(M10(K1507Sw + 1), "－") > 0 Then
            PrintLine(PdtFNo, "01   配筋結果－" & Left(MOMENTD, InStr(MOMENTD, "－") - 1))
        Else
            PrintLine(PdtFNo, "01   配筋結果－側壁")
        End If
        PrintLine(PdtFNo, "02      上(左)側：内側の鉄筋")
        PrintLine(PdtFNo, "03      下(右)側：外側の鉄筋")
        PrintLine(PdtFNo, "04      (　)付き：隅角部の鉄筋")

        行数 = MomentVN
        Dim Zyu(,,) As Object
        ' Rows 1 to MomentVN+1 are filled, so with upper bound 9 a MomentVN above 8 raises an
        ' index error.
        ReDim Zyu(9, 5, 4)
        For x = 1 To 行数 + 1 '上から10本まで
            For y = 1 To 5
                For k = 1 To 4
                    ' Each cell is a text label. With HKK1 = 19, HKK2 = 16 and HKP = 12.5 it
                    ' becomes "D19,16@125". With HKK2 = 0 it becomes "   D19@125", because the
                    ' pitch is scaled by 10 before rounding.
                    Zyu(x, y, k) = "D" & Format(HKK1(x, y, K1507Sw + k, 0), "0") '鉄筋径
                    If HKK2(x, y, K1507Sw + k, 0) > 0.1 Then
                        Zyu(x, y, k) = Zyu(x, y, k) & "," & Format(HKK2(x, y, K1507Sw + k, 0), "0")
                    Else
                        ' The three leading spaces pad single-diameter labels in place of the
                        ' ",nn" second diameter.
                        Zyu(x, y, k) = "   " & Zyu(x, y, k)
                    End If
                    Zyu(x, y, k) = Zyu(x, y, k) & "@" & Format(HKP(x, y, K1507Sw + k, 0) * 10, "0") 'ピッチ
                Next
            Next
        Next
        Dim MVS%
        Dim V1$, V2$, V3$, KMAX%
        MVS = FreeFile()
        ' OpenMode.Output replaces any earlier file of the same name.
        FileOpen(MVS, APP_PATH & "\" & PPP, OpenMode.Output)

        PPP = PPP & "  鉄筋のまとめ"
        PrintLine(MVS, PPP)
        Dim H%, V%
        H = 0 : V = 600
        Dim m1%, m2%, d1%, d2%, h1%
        Dim 番号(10) As String
        DIR = 70
        V1$ = " " : V2$ = " " : V3$ = " "
        DIR1 = 1
        PrintLine(MVS, "46 65")
        V1$ = "   95   95 0 3"
        ' Heading labels sit at (900,700) and (2400,700), above the left and right column groups.
        ' V1 carries size 95 95, angle 0 and mode 3.
        m1 = (H + 900) * DIR1 : m2 = (V + 100) * DIR1
        PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
        PrintLine(MVS, "水平")
        m1 = (H + 900 + 200 + 1300) * DIR1 : m2 = (V + 100) * DIR1
        PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
        PrintLine(MVS, "鉛直")
        ' With ZoSw = 1, three empty labels are placed under the grid at y = V+700+500·MomentVN,
        ' then 100 and 200 below that.
        If ZoSw = 1 Then
            V1$ = "   95   95 0 3"
            m1 = (H + 500) * DIR1

            m2 = (V + 700 + 500 * 行数) * DIR1
            PrintLine(MVS, "K " & Format(m1, "0") & V3$ & Format(m2, "0") & V1$)
            PrintLine(MVS, "")
            m1 = (H + 500) * DIR1
            m2 = m2 + 100 * DIR1
            PrintLine(MVS, "K " & Format(m1, "0") & V3$ & Format(m2, "0") & V1$)
            PrintLine(MVS, "")
            m1 = (H + 500) * DIR1
            m2 = m2 + 100 * DIR1
            PrintLine(MVS, "K " & Format(m1, "0") & V3$ & Format(m2, "0") & V1$)
            PrintLine(MVS, "")
        End If

        V1$ = "   95   95 0 3"

        番号(0) = "Ⅲ"
        番号(1) = "Ⅱ"
        番号(2) = "Ⅰ"
        番号(3) = "Ⅰ"
        番号(4) = "Ⅱ"
        番号(5) = "Ⅲ"
        ' Column labels sit at x = 450+500·x, which is 50 left of each vertical grid line at 500,
        ' 1000, … 3000, on a line below the last row.
        For x = 0 To 5
            m1 = (H + 450 + 500 * x) * DIR1
            m2 = (V + 800 + 500 * (行数 - 1) + 300) * DIR1
            PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
            PrintLine(MVS, 番号(x))
        Next x
        ' Row labels count down, so the line at y = 950 gets MomentVN+1 and the lowest gets 1. For
        ' MomentVN = 3 they read 4, 3, 2, 1. This matches the Zyu row index MomentVN+1-y used
        ' below.
        For x = 0 To 行数
            m1 = (H + 200) * DIR1
            m2 = (V + 350 + 500 * x) * DIR1

            番号(x) = Format(行数 + 1 - x, "0")

            PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
            PrintLine(MVS, 番号(x))
        Next x
        V1$ = " 0 1"

        ' Each Q line is a 500 by 500 cell from (m1,m2) to (d1,d2). Column x = 2 is skipped, which
        ' leaves a gap between the left cells (500 to 1500) and the right cells (2000 to 3000).
        For y = 0 To 行数 - 1
            For x = 0 To 4
                m1 = (H + 500 + 500 * x) * DIR1
                m2 = (V + 300 + 500 * y) * DIR1
                d1 = (H + 1000 + 500 * x) * DIR1
                d2 = (V + 800 + 500 * y) * DIR1
                If x <> 2 Then
                    PrintLine(MVS, "Q " & Format(m1, "0") & V2$ & Format(m2, "0") & V2$ & Format(d1, "0") & V2$ & Format(d2, "0") & V1$)
                End If
            Next x
        Next y
        ' From here V1 holds the label size DIR DIR (" 70 70"), and KS2 adds angle and mode.
        V1$ = V2$ & Format(DIR, "0") & V2$ & Format(DIR, "0")

        h1 = 0
        For y = 0 To 行数
            For x = 0 To 5
                Dim KS2$
                Dim Kst%, KEN%, KLMAX%
                Dim KM%, KN%
                Dim KSumi% = 0, KDisp2% = 0, KDisp0% = 0
                ' The outer lines of the left group (x = 0 and x = 2) get four slots, 0 to 3,
                ' where slots 0 and 3 carry corner bars. Every other line gets only slots 1 and 2.
                If (x = 0 Or x = 2) Then
                    KSumi = 1
                    Kst = 0 : KEN = 3
                    ' h1 stays 0, so this depends only on the last grid line, y = MomentVN, which
                    ' keeps just the two middle slots.
                    If h1 = 0 And y = 行数 Then
                        Kst = 1 : KEN = 2
                    End If
                    KDisp2 = 0 : KDisp0 = 0
                    ' For non-corner slots on x = 0 and x = 2, the count RNumA or RNum1 decides
                    ' visibility. A count of 2 shows them on x = 0 only, and more than 2 shows
                    ' them on both lines. Smaller counts show them only on the last line.
                    If Ptn = 0 Or Ptn = 3 Or Ptn = 4 Or Ptn = 7 Then
                        If RNumA = 2 Then KDisp2 = 0 : KDisp0 = 1
                        If RNumA > 2 Then KDisp2 = 1 : KDisp0 = 1
                    ElseIf Ptn = 1 Or Ptn = 2 Or Ptn = 5 Or Ptn = 6 Then
                        If RNum1 = 2 Then KDisp2 = 0 : KDisp0 = 1
                        If RNum1 > 2 Then KDisp2 = 1 : KDisp0 = 1
                    End If
                Else
                    Kst = 1 : KEN = 2
                End If

                For KLMAX = Kst To KEN
                    ' Left-group labels stack vertically, 245 left of the line, at y offsets -70,
                    ' 0, 70 and 140 for slots 0 to 3. Right-group labels are rotated 90° and
                    ' spread horizontally, 210 below the line.
                    If (x < 3) Then
                        m1 = (H + 500 + 500 * x - 3.5 * DIR) * DIR1
                        m2 = (V + 300 + 500 * y - DIR + DIR * KLMAX) * DIR1
                        KS2 = " 0 3"
                    Else
                        m1 = (H + 500 + 500 * x - DIR + DIR * KLMAX) * DIR1
                        m2 = (V + 300 + 500 * y + 3 * DIR) * DIR1
                        KS2 = " 90 3"
                    End If

                    If x = 0 And (KLMAX = 0 Or KLMAX = 3) Or x = 2 And (KLMAX = 0 Or KLMAX = 3) Then
                        KMAX = 1
                    Else
                        KMAX = 0
                    End If

                    ' KM picks the member column of Zyu and KN the side. KN 1 means the upper
                    ' (inside) side and 2 the lower (outside) side, and the right group uses 3 and
                    ' 4. For example, x = 0 with slot 2 reads Zyu(row, 3, 2).
                    If x = 0 Then
                        If KLMAX = 0 Then
                            KM = 5 : KN = 1
                        ElseIf KLMAX = 1 Then
                            KM = 3 : KN = 1
                            ' On the last line the two remaining slots show the corner columns (KM
                            ' 5 on x = 0, KM 4 on x = 2) in place of the member columns, and they
                            ' print without parentheses.
                            If h1 = 0 And (KSumi = 1 And y = 行数) Then KM = 5 : KN = 1
                        ElseIf KLMAX = 2 Then
                            KM = 3 : KN = 2
                            If h1 = 0 And (KSumi = 1 And y = 行数) Then KM = 5 : KN = 2
                        ElseIf KLMAX = 3 Then
                            KM = 5 : KN = 2
                        End If

                    ElseIf x = 1 Then
                        KM = 2 : If KLMAX <= 1 Then KN = 1 Else KN = 2

                    ElseIf x = 2 Then
                        If KLMAX = 0 Then
                            KM = 4 : KN = 1
                        ElseIf KLMAX = 1 Then
                            KM = 1 : KN = 1
                            If h1 = 0 And (KSumi = 1 And y = 行数) Then KM = 4 : KN = 1
                        ElseIf KLMAX = 2 Then
                            KM = 1 : KN = 2
                            If h1 = 0 And (KSumi = 1 And y = 行数) Then KM = 4 : KN = 2
                        ElseIf KLMAX = 3 Then
                            KM = 4 : KN = 2
                        End If
                    ElseIf x = 3 Then 'Z方向　右　隅角部
                        KM = 1 : If KLMAX <= 1 Then KN = 3 Else KN = 4
                    ElseIf x = 4 Then '隅角部
                        KM = 2 : If KLMAX <= 1 Then KN = 3 Else KN = 4
                    Else
                        KM = 3
                        If KLMAX <= 1 Then KN = 3 Else KN = 4
                    End If

                    ' Corner slots always print in parentheses. Other slots print when they are on
                    ' an inner line, when their KDisp flag allows it, or on the last line.
                    ' Otherwise they are left out.
                    If KMAX = 1 Then
                        PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$ & KS2)
                        PrintLine(MVS, "(" & Zyu(行数 + 1 - y, KM, KN) & ")")
                    ElseIf KSumi = 0 Or x = 0 And KDisp0 = 1 Or x = 2 And KDisp2 = 1 Or KSumi = 1 And y = 行数 Then
                        PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$ & KS2)
                        PrintLine(MVS, " " & Zyu(行数 + 1 - y, KM, KN))
                    End If
                Next KLMAX
            Next x
        Next y
        FileClose(MVS)
    End Function


    '********************************************************************************
    '      横断方向モーメントのまとめ
    '            作成日：　平成9年7月21日(月曜日)
    '               変更：　平成21年8月21日
    '********************************************************************************
    Public Function SokatuSDash(PdtFNo%, GNo%, Syu%, msw%)
        ' Builds the moment summary for group GNo and case Syu. Unlike SokatuST, it prints every
        ' slot and uses no last-line corner substitution.
        Dim x%, y%, j%
        Dim 行数%
        Dim DIR%, DIR1#, m1%, m2%, d1%, d2%
        Dim PPP$, V2$
        Dim m$(), KS2$
        Dim KMAX%, KFLO%

        ReDim m(10)
        ' GNo = 2 and Syu = 1 give "K側総2_1.pzk".
        PPP = "K側総" & GNo & "_" & Syu & ".pzk"

        ' msw = 1 switches the reference line's prefix from "$0" to "$1".
        If msw = 1 Then
            PrintLine(PdtFNo, "$1  L4.pfm          " & PPP)
        Else
            PrintLine(PdtFNo, "$0  L4.pfm          " & PPP)
        End If
        PrintLine(PdtFNo, "01      上(左)側：＋のモーメント")
        PrintLine(PdtFNo, "02      下(右)側：－のモーメント")
        PrintLine(PdtFNo, "03      (　)付き：隅角部の修正後のモーメント")


        行数 = MomentVN
        Dim GB21(,,) As Object, Zok1(,,) As String
        ' Third indices GNo to GNo+3 are copied into local positions 1 to 4. The bound 9 again
        ' limits MomentVN to at most 8.
        ReDim GB21(9, 5, 4), Zok1(9, 5, 4)
        For x = 1 To 行数 + 1
            For y = 1 To 5
                For j = 1 To 4
                    GB21(x, y, j) = GB2(x, y, GNo - 1 + j, Syu, 0)
                    Zok1(x, y, j) = ZoK(x, y, GNo - 1 + j, Syu, 0)
                Next j
            Next y
        Next x
        Dim MVS%
        Dim V1$
        MVS = FreeFile()
        FileOpen(MVS, APP_PATH & "\" & PPP, OpenMode.Output)

        PPP = PPP & "  モーメントの総括"
        PrintLine(MVS, PPP)
        Dim H%, V%
        H = 0 : V = 600 '横断面表示
        DIR = 70
        V1$ = " " : V2$ = " "
        DIR1 = 1
        ' The header's second number depends on the row count: 44 below eight rows, otherwise 54.
        If 行数 < 8 Then
            PrintLine(MVS, "46 44")
        Else
            PrintLine(MVS, "46 54")
        End If
        V1$ = "   95   95 0 3"
        m1 = (H + 900) * DIR1 : m2 = (V + 100) * DIR1
        PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
        PrintLine(MVS, "ＭＹ")
        m1 = (H + 900 + 200 + 1300) * DIR1 : m2 = (V + 100) * DIR1
        PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
        PrintLine(MVS, "ＭＸ")
        V1$ = "   95   95 0 3"
        m(0) = "Ⅲ"
        m(1) = "Ⅱ"
        m(2) = "Ⅰ"
        m(3) = "Ⅰ"
        m(4) = "Ⅱ"
        m(5) = "Ⅲ"
        For x = 0 To 5
            m1 = (H + 450 + 500 * x) * DIR1
            m2 = (V + 800 + 500 * (行数 - 1) + 300) * DIR1
            PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
            PrintLine(MVS, m(x))
        Next x
        For x = 0 To 行数
            m1 = (H + 200) * DIR1
            m2 = (V + 350 + 500 * x) * DIR1

            m(x) = Format(行数 + 1 - x, "0")

            PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$)
            PrintLine(MVS, m(x))
        Next x
        V1$ = " 0 1"

        For y = 0 To 行数 - 1
            For x = 0 To 4
                m1 = (H + 500 + 500 * x) * DIR1
                m2 = (V + 300 + 500 * y) * DIR1
                d1 = (H + 1000 + 500 * x) * DIR1
                d2 = (V + 800 + 500 * y) * DIR1
                If x <> 2 Then
                    PrintLine(MVS, "Q " & Format(m1, "0") & V2$ & Format(m2, "0") & V2$ & Format(d1, "0") & V2$ & Format(d2, "0") & V1$)
                End If
            Next x
        Next y

        V1$ = V2$ & Format(DIR, "0") & V2$ & Format(DIR, "0")

        For y = 0 To 行数
            For x = 0 To 5
                Dim KEN%, KST%, KLMAX%, KM%, KN%

                If Not (y = 行数) And (x = 0 Or x = 2) Then
                    KST = 0 : KEN = 3         ' 上下端②
                Else
                    KST = 1 : KEN = 2         ' 上下端以外1ケ所
                End If

                For KLMAX = KST To KEN
                    If (x < 3) Then
                        ' Left-group labels sit 175 left of the line, closer than the 245 used for
                        ' bar labels.
                        m1 = (H + 500 + 500 * x - 2.5 * DIR) * DIR1
                        m2 = (V + 300 + 500 * y - DIR + DIR * KLMAX) * DIR1
                        KS2 = " 0 3"
                    Else
                        m1 = (H + 500 + 500 * x - DIR + DIR * KLMAX) * DIR1
                        m2 = (V + 300 + 500 * y + 3 * DIR) * DIR1
                        KS2 = " 90 3"
                    End If

                    ' Slots 2 and 3 (lower or right) pass the moment multiplied by -1, so a stored
                    ' -12.3 is formatted as 12.3.
                    If KLMAX <= 1 Then
                        KFLO = 1
                    Else
                        KFLO = -1
                    End If

                    If x = 0 And (KLMAX = 0 Or KLMAX = 3) Or x = 2 And (KLMAX = 0 Or KLMAX = 3) Then
                        KMAX = 1
                    Else
                        KMAX = 0
                    End If

                    ' Same column and side choice as SokatuST. For example, x = 2 with slot 0
                    ' reads GB21(row, 4, 1).
                    If x = 0 Then
                        If KLMAX = 0 Then KM = 5 : KN = 1
                        If KLMAX = 1 Then KM = 3 : KN = 1
                        If KLMAX = 2 Then KM = 3 : KN = 2
                        If KLMAX = 3 Then KM = 5 : KN = 2
                    ElseIf x = 1 Then
                        KM = 2 : If KLMAX <= 1 Then KN = 1 Else KN = 2
                    ElseIf x = 2 Then
                        If KLMAX = 0 Then KM = 4 : KN = 1
                        If KLMAX = 1 Then KM = 1 : KN = 1
                        If KLMAX = 2 Then KM = 1 : KN = 2
                        If KLMAX = 3 Then KM = 4 : KN = 2

                    ElseIf x = 3 Then 'Z方向　右　隅角部
                        KM = 1 : If KLMAX <= 1 Then KN = 3 Else KN = 4
                    ElseIf x = 4 Then '隅角部
                        KM = 2 : If KLMAX <= 1 Then KN = 3 Else KN = 4
                    Else
                        KM = 3 : If KLMAX <= 1 Then KN = 3 Else KN = 4

                    End If

                    PrintLine(MVS, "K " & Format(m1, "0") & V2$ & Format(m2, "0") & V1$ & KS2)

                    ' With ZoSw = 1, the first character of the ZoK case tag is appended to each
                    ' value. The legend written after the file is closed lists these one-character
                    ' keys.
                    If ZoSw = 1 Then
                        PrintLine(MVS, Format_K(GB21(行数 + 1 - y, KM, KN) * KFLO, KMAX) & Left(Zok1(行数 + 1 - y, KM, KN), 1))
                    Else
                        PrintLine(MVS, Format_K(GB21(行数 + 1 - y, KM, KN) * KFLO, KMAX))
                    End If

                Next KLMAX
            Next x
        Next y
        FileClose(MVS)


        ' The three-key legend is used unless both K2007Sw and 設計Sw are 1. In that case five keys
        ' are written, and two of them take their symbol and text from the Mj波の山/Mj波の谷 variables.
        If ZoSw = 1 Then
            If (Not (K2007Sw = 1 And 設計Sw = 1)) Then
                PrintLine(PdtFNo, "$0  L3.pfm")
                PrintLine(PdtFNo, "00            浮：浮遊時")
                PrintLine(PdtFNo, "01            内：完成後内から")
                PrintLine(PdtFNo, "02            外：完成後外から")
            Else
                PrintLine(PdtFNo, "$0  L5.pfm")
                PrintLine(PdtFNo, "00            浮：浮遊時")
                PrintLine(PdtFNo, "01            静：静穏時内から")
                PrintLine(PdtFNo, "02            " & Mj波の山S & "：" & Mj波の山M & "外から")
                PrintLine(PdtFNo, "03            " & Mj波の谷S & "：" & Mj波の谷M & "内から")
                PrintLine(PdtFNo, "04            地：動水圧内から")
            End If
        End If
    End Function

End Module
