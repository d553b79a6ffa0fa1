' Writes one scaled drawing file of line, text and dimension records for a wall section and its
' load diagrams. SDZ_Ha_Hiki first logs the new file name into the caller's open file PdtFNo, then
' opens KSlitZu<gMCounter>.pzk in APP_PATH and advances gMCounter. It then derives one scale
' factor, kore, from the module's height globals and turns every height and width into integer
' drawing offsets. Using those offsets it draws from left to right, moving the origin DKL each
' time: an optional slit panel, then the main section with its water-level marks and dimension
' chains, then two load panels when KFlg > 0. Finally it closes the file and returns 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module MdlZuSoku

    '****************************************************************
    '*  Modules   :SDZ_Ha_Hiki                                      *
    '*  Function  :背面図作成(土羽土留)                               *
    '*  Argument  :PdtFNo : ファイル番号                              *
    '*            :KSSlitFlg: KSSlitFlg=0 -> スリットドレーンなし     *
    '*  Date      :H15 - 09 - 08                                    *
    '****************************************************************
    Public Function SDZ_Ha_Hiki(ByVal PdtFNo As Integer, ByVal BeSayoUp As Double, ByVal BeSayoDn As Double, ByVal BeW As Double, ByVal BePUp As Double, ByVal BePDn As Double, ByVal AfSayoUp As Double, ByVal AfSayoDn As Double, ByVal AfPUp As Double, ByVal AfPDn As Double, Optional ByVal KFlg As Integer = 1, Optional ByVal WLFlg As Integer = 0, Optional ByVal KSSlitFlg As Integer = 0, Optional ByVal WH1 As Double = 0, Optional ByVal WH2 As Double = 0)

        Dim StP_KM, StP_Skaku As Double
        Dim StR_KM, StR_Skaku As String
        Dim W As String
        Dim Fname As String

        Call Set_KMKeta(StP_KM, StP_Skaku, StR_KM, StR_Skaku)
        ' The name is built from gMCounter before the counter is raised a few lines below, so the
        ' name logged to PdtFNo matches the file actually created. For example, gMCounter = 3
        ' gives KSlitZu3.pzk, and the next call writes KSlitZu4.pzk.
        Fname = "KSlitZu" & Format(gMCounter, "0") & ".pzk"
        ' This record goes to the caller's file, not to the new one, and it is written before the
        ' new file is opened, so the caller's file names the drawing even though the drawing's
        ' contents come later.
        PrintLine(PdtFNo, "$0                   " & Fname)

        Dim LX, ToY, ToX, TeN As Integer
        Dim DKL, DKT As Integer
        ' DKL is the left x origin of the panel currently being drawn. It starts at 400, gains 500
        ' when WLFlg > 0 to leave room for the water-level marks drawn left of it, and loses 400
        ' when a slit panel comes first. For example, WLFlg = 1 with KSSlitFlg = 1 gives 400 + 500
        ' - 400 = 500.
        DKL = 400
        If WLFlg > 0 Then
            DKL = DKL + 500
        End If
        If KSSlitFlg > 0 Then
            DKL = DKL - 400
        End If

        ' DKT is the fixed top margin. Every y below is DKT plus a scaled depth below the higher
        ' of gKJotan and gUsedYJotan, so a higher level always gets a smaller y.
        DKT = 300

        '倍率
        Dim BZoom As Double
        ' BZoom is fixed at 1, so every "* BZoom" and every constant offset such as 200 * BZoom
        ' keeps its face value. Changing BZoom would scale offsets, arrow sizes and TuchiX
        ' together.
        BZoom = 1

        W = Space(1)
        Dim StR_temp As String
        Dim TuchiX As Integer

        ' TuchiX is an Integer, so BZoom * gZM is rounded on assignment. It appears twice in the
        ' suffix of every text record built into StR_temp.
        TuchiX = BZoom * gZM

        Dim FNo As Integer
        ' OpenMode.Output creates the file or truncates an existing one of the same name. The two
        ' header lines written next therefore always come before any drawing record.
        FNo = FreeFile()
        FileOpen(FNo, APP_PATH & "\" & Fname, OpenMode.Output)
        PrintLine(FNo, Fname & "  β版")
        PrintLine(FNo, "46 20")
        gMCounter = gMCounter + 1

        Dim KasanariSi As Integer
        ' KasanariSi is the gap kept between the section's left edge and the water-level leader
        ' lines that run leftwards from it.
        KasanariSi = 10 * BZoom

        Dim Tsc As Integer
        Dim kore As Double
        Dim kore7 As Double
        Dim ym1s, ym2s, ym3s, ym4s, ym4sP, ym5s, ym6s, ym6s2, ym7s, ym8s As Integer
        Dim ym9s, ym9s2, ym10s, ym11s, ym12s, ym13s, ym14s As Integer

        ' Tsc is the target vertical extent in drawing units. The section's height is stretched or
        ' shrunk to about this size, unless the minimum span below takes over.
        Tsc = 1500
        ' The scaled span is the larger of the actual height range and three times RSzA(0), so a
        ' short wall is not blown up. For example, with a top of 3.0, gKKatan 0.0 and RSzA(0) 0.5,
        ' the range 3.0 beats 1.5 and kore is about 1500 / 3.0 = 500. With RSzA(0) 1.2 the divisor
        ' becomes 3.6, giving a kore of about 417.
        If Math.Max(gKJotan, gUsedYJotan) - gKKatan > RSzA(0) * 3 Then
            kore = Marume.funMarume(Tsc / (Math.Max(gKJotan, gUsedYJotan) - gKKatan), 0.001, 0)
        Else
            kore = Marume.funMarume(Tsc / (RSzA(0) * 3), 0.001, 0)
        End If

        ' Each ymNs is a real length times kore, stored as an Integer. Visual Basic rounds such
        ' Double-to-Integer assignments to the nearest whole number, with ties going to even. All
        ' later coordinates are sums of these rounded offsets.
        ym2s = RSzA(0) * kore * BZoom
        ym4s = (gKJotan - gKKatan) * kore * BZoom
        ym4sP = (gUsedYJotan - gKKatan) * kore * BZoom
        ym5s = (gKJotan - gUsedYJotan) * kore * BZoom

        ' ym5s is negative whenever gUsedYJotan exceeds gKJotan, and this clamps it to 0. In both
        ' cases DKT + ym5s lands at gUsedYJotan's level: either DKT is that level, or it sits
        ' (gKJotan - gUsedYJotan) * kore above it.
        If ym5s < 0.0001 Then
            ym5s = 0
        End If

        ' Horizontal widths such as gAtu.Mae use the same kore as the heights, so the section is
        ' drawn without distortion between x and y.
        ym6s = gAtu.Mae * kore * BZoom

        ' kore7 sets the width of the strip right of RSzA(0). gAtu.KouY is used by default and
        ' gAtu.Kou when RNumA = 1. The same kore7 also feeds the dimension values, so the drawn
        ' width and the printed figure stay in step.
        kore7 = gAtu.KouY
        If RNumA = 1 Then
            kore7 = gAtu.Kou
        End If

        ym7s = (kore7) * kore * BZoom
        ym9s2 = gAtu.Tei * kore * BZoom
        ym11s = gAtu.Hanti * kore * BZoom

        ' These SlitCom values are used as heights above gKKatan. Each is drawn at DKT + Max(ym4s,
        ' ym4sP) - ymNs, that is, measured upwards from the bottom line.
        ym3s = (SlitCom.UpHariH) * kore * BZoom
        ym9s = (SlitCom.DnHariH) * kore * BZoom
        ym1s = (SlitCom.Katan + SlitCom.H) * kore * BZoom
        ym10s = (SlitCom.Katan) * kore * BZoom

        '2004.07.31 土羽を４部材にした
        ym12s = (Math.Max(gKJotan, gUsedYJotan) - gWL.InsideWL) * kore * BZoom

        ' ym12s, computed just above, puts the gWL.InsideWL level at DKT + ym12s. ym6s2 is the
        ' band drawn directly above that line, and ym8s, ym13s and ym14s size the slit-panel gaps.
        ym6s2 = gAtu.Futa * kore * BZoom
        ym8s = gAtu.Kaku * kore * BZoom
        ym13s = gAtu.KakuY * kore * BZoom
        ym14s = gAtu.Soku * kore * BZoom

        Dim ymHaba As Integer
        ' ymHaba is the full drawn width of the section. When RNumA is not 1 it is extended by
        ' half of RSzA(1), scaled. Both the slit panel's right edge and the DKL advances rely on
        ' it.
        If RNumA = 1 Then
            ymHaba = ym6s + ym2s + ym7s
        Else
            ymHaba = ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
        End If

        Dim YYx, YYy As Integer
        Dim uTX As Integer = 0
        Dim uTW As Integer = 0
        Dim uTY As Integer = 0
        Dim kore9 As Double
        Dim TyouCnt As Integer = 0
        Dim SunFlg As Integer

        Dim kakX As String
        Dim TeNS As Integer = 50
        ' kakX is the suffix for load-value text records, with TeNS = 50 formatted twice, e.g. "
        ' 50   50  0 3".
        kakX = "  " & TeNS & "   " & TeNS & "  0 3"
        Dim kakX2 As String
        kakX2 = "  " & TeNS & "   " & TeNS & "  90 3"

        ' StR_temp is rebuilt with this same content before each later text record, so the suffix
        ' does not depend on the order of the blocks.
        StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"

        Dim Hwxb, Hwxe As Integer
        Dim ymWLs As Integer
        Dim WLY As Double
        Dim ym24 As Integer

        '(片側)スリットを手書きドレーンの時の処理
        If KSSlitFlg > 0 Then
            ' The panel exists only for KSSlitFlg > 0. YMsSlit is one eleventh of half the section
            ' height. For example, Max(ym4s, ym4sP) = 1500 gives 1500 / 2 / 11 ≈ 68.2, rounded to
            ' 68, and all the slit spacings below are multiples of it.
            Dim YMsSlit As Integer
            YMsSlit = Math.Max(ym4s, ym4sP) / 2 / 11
            Dim ColmX1, ColmX2, ColmY1, ColmY2 As Integer

            ' KSSlitFlg = 1 draws a panel symmetric about C = DKT + ym5s + ym4sP / 2, with the
            ' same pattern at both ends. Any other positive value takes the Else branch, which has
            ' the pattern at its upper end only.
            If KSSlitFlg = 1 Then
                ColmX1 = DKL
                ColmX2 = ym6s + DKL
                ' With h = ym11s + ym13s / 2 + YMsSlit / 2, the shaded column runs from C - h to C
                ' + h between DKL and DKL + ym6s.
                ColmY1 = DKT + ym5s + ym4sP / 2 - (ym11s + ym13s / 2 + YMsSlit / 2)
                ColmY2 = DKT + ym5s + ym4sP / 2 + (ym11s + ym13s / 2 + YMsSlit / 2)
                ' The "D 4" record is followed by two lines that carry four points. In order they
                ' are (X1,Y1), (X1,Y2), (X2,Y2) and (X2,Y1), which walk around the column
                ' rectangle.
                PrintLine(FNo, "D 4" & W & "0" & W & "0" & W & "0xffffff" & W & "5" & W & "0x0000001")
                PrintLine(FNo, ColmX1 & W & ColmY1 & W & ColmX1 & W & ColmY2)
                PrintLine(FNo, ColmX2 & W & ColmY2 & W & ColmX2 & W & ColmY1)

                ' This is the left edge of the column, the same span as the rectangle's left side.
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym11s + ym13s / 2 + YMsSlit / 2)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 + (ym11s + ym13s / 2 + YMsSlit / 2)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' From here each segment starts where the previous one ended (LX = ToX, ToY =
                ' TeN), so the outline is one connected path. Inserting or reordering steps would
                ' detach the pieces.
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym11s + ym13s / 2 + YMsSlit / 2)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                'スリット幅
                ToX = LX
                ' The drop of YMsSlit / 2 is the slit opening. After it, y is C - ym11s - ym13s /
                ' 2.
                TeN = ToY + YMsSlit / 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ' The equal x and y steps of ym11s make a 45° chamfer into the corner.
                ToX = LX + ym11s
                TeN = ToY + ym11s
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ' The run is ym2s - 2 * ym11s, so together with the two ym11s chamfers it spans
                ' exactly ym2s, the RSzA(0) width.
                ToX = LX + ym2s - 2 * ym11s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym11s
                TeN = ToY - ym11s
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX
                ' The vertical runs up to the panel's upper end at C - (ym13s / 2 + ym11s + 5.5 *
                ' YMsSlit). The end zigzags and dimension chains below all use this same y.
                TeN = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' With RNumA = 1 a single vertical at the right edge of the kore7 strip spans the
                ' whole panel, from the upper end to the lower end.
                If RNumA = 1 Then
                    LX = ToX + ym7s
                    ToY = TeN
                    ToX = LX
                    TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                Else
                    LX = ToX + ym7s
                    ToY = TeN
                    ToX = LX
                    ' Otherwise the right edge stops ym11s short of the ym8s gap centred on C. It
                    ' then chamfers outwards and runs to DKL + ymHaba, and the lower half mirrors
                    ' this below.
                    TeN = DKT + ym5s + ym4sP / 2 - (ym8s / 2 + ym11s)
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                    LX = ToX
                    ToY = TeN
                    ToX = LX + ym11s
                    TeN = ToY + ym11s
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                    LX = ToX
                    ToY = TeN
                    ToX = DKL + ymHaba
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                End If

                ' The lower half mirrors the upper one about C. The steps that moved up by ym11s
                ' or YMsSlit / 2 above move down here, and the opposite way for the steps that
                ' moved down.
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym11s + ym13s / 2 + YMsSlit / 2)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                LX = ToX
                ToY = TeN
                ToX = LX
                TeN = ToY - YMsSlit / 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym11s
                TeN = ToY - ym11s
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym2s - 2 * ym11s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym11s
                TeN = ToY + ym11s
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX
                TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                ' This is the mirror of the RNumA <> 1 branch above, ending at C + (ym8s / 2 +
                ' ym11s).
                If RNumA <> 1 Then
                    LX = ToX + ym7s
                    ToY = TeN
                    ToX = LX
                    TeN = DKT + ym5s + ym4sP / 2 + (ym8s / 2 + ym11s)
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                    LX = ToX
                    ToY = TeN
                    ToX = LX + ym11s
                    TeN = ToY - ym11s
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = DKL + ymHaba
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    '二列杭の場合の引き出し寸法
                    YYx = ym8s / 4
                    ' YYy is the right end, DKL + ymHaba up to rounding. The five segments form a
                    ' vertical zigzag across the ym8s gap. They go down 2·YYx, right YYx,
                    ' diagonally by (-2·YYx, +2·YYx), right YYx and down 2·YYx. The net x change
                    ' is 0 and the net y change is 6·YYx. For example, YYx = 10 spans from 10
                    ' above the gap edge to 50 below it.
                    YYy = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
                    LX = YYy
                    ToY = DKT + ym5s + ym4sP / 2 - ym8s / 2 - YYx
                    ToX = YYy
                    TeN = ToY + YYx * 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX + YYx
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX - YYx * 2
                    TeN = ToY + YYx * 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX + YYx
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX
                    TeN = ToY + YYx * 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                End If

                ' A horizontal zigzag closes the upper end of the kore7 strip. It starts ym7s / 4
                ' left of DKL + ym6s + ym2s and goes right 2·YYx, up YYx, diagonally by (+2·YYx,
                ' +2·YYx), up YYx, then right 2·YYx. That returns to the starting y, 6·YYx further
                ' right. For example, ym7s = 80 gives YYx = 20 and a width of 120.
                YYx = ym7s / 4
                YYy = DKL + ym6s + ym2s - YYx
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                LX = YYy
                TeN = ToY
                ToX = YYy + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY + YYx * 2
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                '2004.07.31 土羽を４分割
                YYx = ym7s / 4
                ' This is the same zigzag at the lower end, C + (ym13s / 2 + ym11s + 5.5 *
                ' YMsSlit).
                YYy = DKL + ym6s + ym2s - YYx
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                LX = YYy
                TeN = ToY
                ToX = YYy + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY + YYx * 2
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                '一列杭寸法
                LX = DKL + ym6s + ym2s + ym7s / 2
                ' This vertical sits on the centre of the kore7 strip and spans the whole panel.
                ' It is one of the few lines written with the suffix " 1 1" instead of " 0 1".
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = LX
                TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 1 1")

                LX = DKL
                ' Above the slit the ym6s column is drawn as separate boxes, measured beyond k =
                ' ym13s / 2 + ym11s. One box spans 1.5 to 3.5 YMsSlit, with gaps at 0.5 to 1.5 and
                ' 3.5 to 4.5. For example, k = 40 and YMsSlit = 68 put this box between C - 278
                ' and C - 142.
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 3.5 * YMsSlit)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 1.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 3.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 3.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 1.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 1.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' The outer box spans 4.5 to 5.5 YMsSlit. Only its sides and its inner edge are
                ' drawn here, because its outer edge at 5.5 is the zigzag that follows.
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 4.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 4.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 4.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' This zigzag uses YYx = ym6s / 4 and starts a quarter width left of DKL. It
                ' therefore crosses the column from DKL - ym6s / 4 to DKL + 5·ym6s / 4 along the
                ' panel's upper end.
                YYx = ym6s / 4
                YYy = DKL - YYx
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                LX = YYy
                TeN = ToY
                ToX = YYy + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY + YYx * 2
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' These are the same boxes and zigzag mirrored below C. The signs flip, so 3.5 and
                ' 1.5 YMsSlit are now offsets downwards.
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 3.5 * YMsSlit)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 1.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 3.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 3.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 1.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 1.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 4.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 4.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 4.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                YYx = ym6s / 4
                YYy = DKL - YYx
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                LX = YYy
                TeN = ToY
                ToX = YYy + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY + YYx * 2
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' SunFlg 3 goes with the chain along the panel's upper end, and uTX starts at 0
                ' for its first parts. DrawSunpo_pzk receives the endpoints, a value, an empty
                ' text, the counter, TyouCnt and SunFlg.
                uTX = 0
                SunFlg = 3
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                ' The value passed is the length after Marume.funMarume, times 1000. For example,
                ' a gAtu.Mae of 0.35 is passed as 350.
                kore9 = Marume.funMarume(gAtu.Mae, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s + ym2s + ym7s / 2
                TeN = ToY
                ' The upper chain stops at the centre line of the kore7 strip, so its second part
                ' is RSzA(0) + kore7 / 2. The lower chain below runs to the full kore7.
                kore9 = Marume.funMarume(RSzA(0) + kore7 / 2, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                ' uTX is raised before the overall span, so the total is drawn with a different
                ' counter value than its two parts.
                uTX = uTX + 1
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s + ym2s + ym7s / 2
                TeN = ToY
                kore9 = Marume.funMarume(gAtu.Mae + RSzA(0) + kore7 / 2, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                ' The lower chain uses SunFlg 2 and its own counter, uTW. It has three parts,
                ' gAtu.Mae, RSzA(0) and kore7.
                uTW = 0
                SunFlg = 2
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                kore9 = Marume.funMarume(gAtu.Mae, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s + ym2s
                TeN = ToY
                kore9 = Marume.funMarume(RSzA(0), 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                LX = DKL + ym6s + ym2s
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s + ym2s + ym7s
                TeN = ToY
                kore9 = Marume.funMarume(kore7, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                uTW = uTW + 1
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + (ym13s / 2 + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s + ym2s + ym7s
                TeN = ToY
                ' The total equals the sum of the three parts above. For example, 0.35 + 1.0 + 0.5
                ' gives 1850.
                kore9 = Marume.funMarume(gAtu.Mae + RSzA(0) + kore7, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)
            Else
                Dim YYYm As Integer

                ' YYYm is the full height of the one-sided panel, which is centred on C and spans
                ' C - YYYm / 2 to C + YYYm / 2. For example, ym14s = 30, ym11s = 10 and YMsSlit =
                ' 68 give 30 + 10 + 374 = 414.
                YYYm = ym14s + ym11s + 5.5 * YMsSlit
                ColmX1 = DKL
                ColmX2 = ym6s + DKL
                ' This simplifies to C - YYYm / 2 + 5·YMsSlit. The column rectangle therefore runs
                ' from there down to the lower edge B = C + YYYm / 2.
                ColmY1 = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + YMsSlit / 2)
                ColmY2 = DKT + ym5s + ym4sP / 2 + YYYm / 2
                PrintLine(FNo, "D 4" & W & "0" & W & "0" & W & "0xffffff" & W & "5" & W & "0x0000001")
                PrintLine(FNo, ColmX1 & W & ColmY1 & W & ColmX1 & W & ColmY2)
                PrintLine(FNo, ColmX2 & W & ColmY2 & W & ColmX2 & W & ColmY1)
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + YMsSlit / 2)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + YMsSlit / 2)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                'スリット幅
                ToX = LX
                TeN = ToY + YMsSlit / 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym11s
                TeN = ToY + ym11s
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym2s - 2 * ym11s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX + ym11s
                TeN = ToY - ym11s
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = ToX
                ToY = TeN
                ToX = LX
                ' B - YYYm is the panel's upper end, C - YYYm / 2, which is the same y the zigzags
                ' and the upper dimension chain use.
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2 - YYYm
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' With RNumA = 1 the right edge spans the whole panel height. Otherwise it stops
                ' at B - (ym14s + ym11s), chamfers outwards and runs to DKL + ymHaba.
                If RNumA = 1 Then
                    LX = ToX + ym7s
                    ToY = TeN
                    ToX = LX
                    TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                Else
                    LX = ToX + ym7s
                    ToY = TeN
                    ToX = LX
                    TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s)
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                    LX = ToX
                    ToY = TeN
                    ToX = LX + ym11s
                    TeN = ToY + ym11s
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = DKL + ymHaba
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    '二列杭の場合の引き出し寸法
                    YYx = ym14s / 4
                    ' This is the same vertical zigzag as in the symmetric case, sized by ym14s.
                    ' It starts YYx above B - ym14s at the right end.
                    YYy = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
                    LX = YYy
                    ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - ym14s - YYx
                    ToX = YYy
                    TeN = ToY + YYx * 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX + YYx
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX - YYx * 2
                    TeN = ToY + YYx * 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX + YYx
                    TeN = ToY
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                    LX = ToX
                    ToY = TeN
                    ToX = LX
                    TeN = ToY + YYx * 2
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                End If

                LX = DKL
                ' The lower edge is one straight line across the full width ymHaba. Only the upper
                ' end gets the zigzag and box pattern in this branch.
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2
                ToX = DKL + ymHaba
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                YYx = ym7s / 4
                YYy = DKL + ym6s + ym2s - YYx
                ' This closes the top of the kore7 strip, built from the same five segments as the
                ' symmetric case.
                ToY = DKT + ym5s + ym4sP / 2 - YYYm / 2
                LX = YYy
                TeN = ToY
                ToX = YYy + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY + YYx * 2
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                '一列杭寸法
                LX = DKL + ym6s + ym2s + ym7s / 2
                ' The centre line of the kore7 strip spans the panel height YYYm and uses the same
                ' " 1 1" suffix as before.
                ToY = DKT + ym5s + ym4sP / 2 - YYYm / 2
                ToX = LX
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 1 1")

                LX = DKL
                ' These boxes are measured upwards from B. They use offsets ym14s + ym11s plus 1.5
                ' to 3.5 and 4.5 to 5.5 YMsSlit, and the 5.5 offset coincides with the upper end.
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 3.5 * YMsSlit)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 1.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 3.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 3.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 1.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 1.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 5.5 * YMsSlit)
                ToX = DKL
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 4.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 5.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 4.5 * YMsSlit)
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2 - (ym14s + ym11s + 4.5 * YMsSlit)
                ToX = DKL + ym6s
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                YYx = ym6s / 4
                YYy = DKL - YYx
                ToY = DKT + ym5s + ym4sP / 2 - YYYm / 2
                LX = YYy
                TeN = ToY
                ToX = YYy + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY + YYx * 2
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY - YYx
                ToX = LX
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ToY = TeN
                LX = ToX
                TeN = ToY
                ToX = LX + YYx * 2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                ' These are the same two dimension chains as in the symmetric branch, placed at
                ' the upper end C - YYYm / 2 and the lower edge B.
                uTX = 0
                SunFlg = 3
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - YYYm / 2
                ToX = DKL + ym6s
                TeN = ToY
                kore9 = Marume.funMarume(gAtu.Mae, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 - YYYm / 2
                ToX = DKL + ym6s + ym2s + ym7s / 2
                TeN = ToY
                kore9 = Marume.funMarume(RSzA(0) + kore7 / 2, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                uTX = uTX + 1
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 - YYYm / 2
                ToX = DKL + ym6s + ym2s + ym7s / 2
                TeN = ToY
                kore9 = Marume.funMarume(gAtu.Mae + RSzA(0) + kore7 / 2, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                uTW = 0
                SunFlg = 2
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2
                ToX = DKL + ym6s
                TeN = ToY
                kore9 = Marume.funMarume(gAtu.Mae, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                LX = DKL + ym6s
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2
                ToX = DKL + ym6s + ym2s
                TeN = ToY
                kore9 = Marume.funMarume(RSzA(0), 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                LX = DKL + ym6s + ym2s
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2
                ToX = DKL + ym6s + ym2s + ym7s
                TeN = ToY
                kore9 = Marume.funMarume(kore7, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

                uTW = uTW + 1
                LX = DKL
                ToY = DKT + ym5s + ym4sP / 2 + YYYm / 2
                ToX = DKL + ym6s + ym2s + ym7s
                TeN = ToY
                kore9 = Marume.funMarume(gAtu.Mae + RSzA(0) + kore7, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTW, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)
            End If
            ' The next panel starts to the right of the slit panel, past its width plus a 500 gap.
            ' For example, DKL = 500 and ymHaba = 900 move the main section to x = 1900.
            DKL = DKL + (ymHaba + 500)
        End If

        LX = DKL
        ' The main section starts with its left edge, which runs from gUsedYJotan's level (DKT +
        ' ym5s) down to the bottom line DKT + Max(ym4s, ym4sP).
        ToY = DKT + ym5s
        ToX = DKL
        TeN = DKT + Math.Max(ym4s, ym4sP)
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        LX = DKL
        ToY = DKT + ym5s
        ToX = DKL + ym6s
        TeN = DKT + ym5s
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        ' The right face of the ym6s column stops ym9s2 + ym11s above the bottom, where the
        ' chamfer begins.
        LX = DKL + ym6s
        ToY = DKT + ym5s
        ToX = DKL + ym6s
        TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - ym11s
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        LX = DKL + ym6s
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - ym11s
        ToX = DKL + ym6s + ym11s
        TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        ' This run lies at the ym9s2 level and spans ym2s less the two chamfers, matching the slit
        ' panel's RSzA(0) run.
        LX = DKL + ym6s + ym11s
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2
        ToX = DKL + ym6s + ym2s - ym11s
        TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        LX = DKL + ym6s + ym2s - ym11s
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2
        ToX = DKL + ym6s + ym2s
        TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - ym11s
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        ' The right face of the RSzA(0) part rises to DKT, the higher of the two top levels, not
        ' to the gUsedYJotan line.
        LX = DKL + ym6s + ym2s
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - ym11s
        ToX = DKL + ym6s + ym2s
        TeN = DKT
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        ' The kore7 strip's top lies at DKT.
        LX = DKL + ym6s + ym2s
        ToY = DKT
        ToX = DKL + ym6s + ym2s + ym7s
        TeN = DKT
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        ' With RNumA = 1 the section closes with a full-height right edge and a bottom line from
        ' DKL to the strip's right edge.
        If RNumA = 1 Then
            LX = DKL + ym6s + ym2s + ym7s
            ToY = DKT
            ToX = DKL + ym6s + ym2s + ym7s
            TeN = DKT + Math.Max(ym4s, ym4sP)
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL
            ToY = DKT + Math.Max(ym4s, ym4sP)
            ToX = DKL + ym6s + ym2s + ym7s
            TeN = DKT + Math.Max(ym4s, ym4sP)
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
        Else
            ' Otherwise the strip's right edge mirrors the left chamfer, and the section extends
            ' by half of RSzA(1), scaled, to the right.
            LX = DKL + ym6s + ym2s + ym7s
            ToY = DKT
            ToX = DKL + ym6s + ym2s + ym7s
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - ym11s
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL + ym6s + ym2s + ym7s
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - ym11s
            ToX = DKL + ym6s + ym2s + ym7s + ym11s
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL + ym6s + ym2s + ym7s + ym11s
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2
            ' RSzA(1) / 2 * kore * BZoom is recomputed in each of these expressions rather than
            ' taken from ymHaba. The results agree with DKL + ymHaba up to integer rounding.
            ToX = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL + ym6s + ym2s + ym7s
            ' This horizontal lies at the gWL.InsideWL level, which is ym12s below DKT.
            ToY = DKT + ym12s
            ToX = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            TeN = DKT + ym12s
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL + ym6s + ym2s + ym7s
            ' A second horizontal lies ym6s2 above the InsideWL line, bounding the band that the
            ' next zigzag closes.
            ToY = DKT + ym12s - ym6s2
            ToX = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            TeN = DKT + ym12s - ym6s2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ' This vertical zigzag, with YYx = ym6s2 / 4, closes the right end of the ym6s2 band.
            ' It starts YYx above the band's top and ends 5·YYx below it.
            YYx = ym6s2 / 4
            YYy = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            LX = YYy
            ToY = DKT + ym12s - ym6s2 - YYx
            ToX = YYy
            TeN = ToY + YYx * 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX + YYx
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX - YYx * 2
            TeN = ToY + YYx * 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX + YYx
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX
            TeN = ToY + YYx * 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ' The bottom line spans the extended width out to the RSzA(1) half.
            LX = DKL
            ToY = DKT + Math.Max(ym4s, ym4sP)
            ToX = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            TeN = DKT + Math.Max(ym4s, ym4sP)
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL
            ' This horizontal lies midway through the ym9s2 band and is written with the " 1 1"
            ' suffix. The same y is used below for the gKKatan + Tei/2 label and dimensions.
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 / 2
            ToX = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s2 / 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 1 1")

            ' The same vertical zigzag, sized by ym9s2 / 4, closes the right end of the ym9s2
            ' band.
            YYx = ym9s2 / 4
            YYy = DKL + ym6s + ym2s + ym7s + RSzA(1) / 2 * kore * BZoom
            LX = YYy
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 - YYx
            ToX = YYy
            TeN = ToY + YYx * 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX + YYx
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX - YYx * 2
            TeN = ToY + YYx * 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX + YYx
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX
            ToY = TeN
            ToX = LX
            TeN = ToY + YYx * 2
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
        End If

        LX = DKL
        ' Four horizontals across the ym6s column mark SlitCom.Katan + SlitCom.H, SlitCom.Katan,
        ' UpHariH and DnHariH, each measured up from the bottom line. For example, ym3s = 600 with
        ' a bottom at y = 1800 puts UpHariH at y = 1200.
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym1s
        ToX = DKL + ym6s
        TeN = ToY
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym10s
        ToX = DKL + ym6s
        TeN = ToY
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
        ToX = DKL + ym6s
        TeN = ToY
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s
        ToX = DKL + ym6s
        TeN = ToY
        PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        ' WH1 and WH2 are scaled like every other length. Hwxe is computed even when WH2 is 0, but
        ' it is only drawn when WH2 > 0.0001.
        Hwxb = WH1 * kore * BZoom
        Hwxe = WH2 * kore * BZoom

        If KSSlitFlg > 0 Then
            ' With y3 at the UpHariH line, the shape runs as follows. A diagonal goes to
            ' (DKL+Hwxb, y3+Hwxb), and a horizontal back to DKL follows at that y. An optional
            ' vertical of Hwxe comes next, then a diagonal back to DKL, and a closing horizontal.
            LX = DKL
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
            ToX = DKL + Hwxb
            TeN = ToY + Hwxb
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL
            ToY = TeN
            ToX = DKL + Hwxb
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            If WH2 > 0.0001 Then
                ' This segment is skipped when WH2 <= 0.0001. The next diagonal then starts from
                ' the end of the horizontal at y3 + Hwxb.
                LX = ToX
                ToY = TeN
                ToX = LX
                TeN = ToY + Hwxe
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
            End If

            LX = ToX
            ToY = TeN
            ToX = LX - Hwxb
            TeN = ToY + Hwxb
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL
            ' ToY keeps the y where the diagonal started, so this horizontal lies at y3 + Hwxb (+
            ' Hwxe), not at the diagonal's end. For example, y3 = 1000, Hwxb = 50 and Hwxe = 30
            ' put it at 1080 while the diagonal ends at 1130.
            ToY = ToY
            ToX = DKL + Hwxb
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

        End If
        '********** WL   ********************************
        If WLFlg > 0 Then

            ' WLFlg 1, 2 and 3 select gWL.HWL, LWL and XWL. Any other positive value leaves WLY at
            ' its default 0, so the mark is drawn at level 0.
            If WLFlg = 1 Then
                WLY = gWL.HWL
            ElseIf WLFlg = 2 Then
                WLY = gWL.LWL
            ElseIf WLFlg = 3 Then
                WLY = gWL.XWL
            End If

            ' ymWLs is the water level's depth below DKT on the same scale as the section.
            ymWLs = (Math.Max(gKJotan, gUsedYJotan) - WLY) * kore * BZoom
            StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
            ' A 200-unit leader runs left from KasanariSi short of the section's left edge.
            LX = DKL - KasanariSi
            ToY = DKT + ymWLs
            ToX = LX - 200 * BZoom
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = LX - 175 * BZoom
            ToY = TeN
            ' The label is placed 175 left of the leader's start. Its text is FugouD(WLY) followed
            ' by the absolute level with three decimals, e.g. 2.5 → "2.500" after whatever FugouD
            ' returns.
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(WLY) & Format(Math.Abs(WLY), "0.000"))

            LX = DKL - KasanariSi
            ToY = DKT + ymWLs
            ToX = LX - 300 * BZoom
            TeN = ToY
            ' A longer 300-unit leader is drawn over the same y from the same starting point.
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ' These three segments form a triangle whose lower vertex sits on the level at DKL -
            ' 250. It rises to a 50-wide top edge 25 units higher, going from (DKL-275, y-25) to
            ' (DKL-225, y-25).
            LX = DKL - 250 * BZoom
            ToY = DKT + ymWLs
            ToX = LX - 25 * BZoom
            TeN = ToY - 25 * BZoom
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = ToX + 50 * BZoom
            ToY = TeN
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ToX = DKL - 250 * BZoom
            TeN = DKT + ymWLs
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            'WLのとこ
            LX = DKL - 300 * BZoom
            ' Three shrinking horizontals, 100, 70 and 50 wide, are drawn 10, 20 and 30 below the
            ' level and roughly centred under the triangle.
            ToY = DKT + ymWLs + 10 * BZoom
            ToX = LX + 100 * BZoom
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL - 285 * BZoom
            ToY = DKT + ymWLs + 20 * BZoom
            ToX = LX + 70 * BZoom
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL - 275 * BZoom
            ToY = DKT + ymWLs + 30 * BZoom
            ToX = LX + 50 * BZoom
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL - KasanariSi
            ' Inside this block the section's top (gUsedYJotan) gets a level label at the same x
            ' as the water-level label.
            ToY = DKT + ym5s
            LX = LX - 175 * BZoom
            ToY = ToY
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(gUsedYJotan) & Format(Math.Abs(gUsedYJotan), "0.000"))

            LX = DKL - KasanariSi
            ' A level label gKKatan + gAtu.Tei / 2 is placed on the mid line of the ym9s2 band
            ' drawn earlier.
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 / 2
            LX = LX - 175 * BZoom
            ToY = ToY
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(gKKatan + gAtu.Tei / 2) & Format(Math.Abs(gKKatan + gAtu.Tei / 2), "0.000"))
        End If

        If WLFlg > 0 Then
            ' With a water level, the vertical dimension counter starts at 5 instead of 0, so all
            ' the following vertical chains are passed values raised by 5.
            uTY = uTY + 5
        End If
        SunFlg = 1
        If WLFlg > 0 Then
            ' Hei is an Object, so Hei - WLY is resolved at run time, which Option Strict Off
            ' allows. Math.Abs makes the value positive whichever side of the water level the
            ' UpHariH line lies on.
            Dim Hei As Object
            Hei = gKKatan + SlitCom.UpHariH
            ToX = DKL
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym3s
            LX = DKL
            ToY = DKT + ymWLs
            ' For example, gKKatan 0.0, UpHariH 1.2 and WLY 2.0 give |1.2 - 2.0| = 0.8, which is
            ' passed as 800.
            kore9 = Marume.funMarume(Math.Abs(Hei - WLY), 0.001, 0) * 1000
            DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)
            ' The second piece measures from the DnHariH line to the water level, drawn with the
            ' same counter as the first.
            Hei = gKKatan + SlitCom.DnHariH
            ToX = DKL
            TeN = DKT + ymWLs
            LX = DKL
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s
            kore9 = Marume.funMarume(Math.Abs(Hei - WLY), 0.001, 0) * 1000
            DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

            uTY = uTY + 1
        End If

        ' This test is true for any nonzero KSSlitFlg, while the drawing blocks above require
        ' KSSlitFlg > 0.
        If KSSlitFlg Then
            ToX = DKL
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym3s
            LX = DKL
            ToY = TeN + Hwxb
            kore9 = Marume.funMarume(WH1, 0.001, 0) * 1000
            ' The WH1 dimension runs down the first Hwxb of the hatched shape below the UpHariH
            ' line.
            DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

            ' The WH2 piece is added only when it was also drawn, and it continues from where the
            ' WH1 piece ended.
            If WH2 > 0.0001 Then
                ToX = LX
                TeN = ToY
                LX = ToX
                ToY = TeN + Hwxe
                kore9 = Marume.funMarume(WH2, 0.001, 0) * 1000
                DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

            End If
            ToX = DKL
            TeN = ToY
            LX = DKL
            ToY = TeN + Hwxb
            kore9 = Marume.funMarume(WH1, 0.001, 0) * 1000
            ' WH1 is dimensioned a second time beneath, for the lower diagonal, before the counter
            ' moves on.
            DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)
            uTY = uTY + 1
        End If

        ToX = DKL
        TeN = DKT + ym5s
        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
        kore9 = Marume.funMarume(gUsedYJotan - gKKatan - SlitCom.UpHariH, 0.001, 0) * 1000
        ' The vertical chain along DKL has three parts: gUsedYJotan - gKKatan - UpHariH from the
        ' top to the UpHariH line, UpHariH - DnHariH, and DnHariH - Tei/2 down to the ym9s2 mid
        ' line.
        DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

        ToX = LX
        TeN = ToY
        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s
        kore9 = Marume.funMarume(SlitCom.UpHariH - SlitCom.DnHariH, 0.001, 0) * 1000
        ' This part covers the span between the UpHariH and DnHariH lines. For example, 1.2 - 0.4
        ' gives 800.
        DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

        ToX = LX
        TeN = ToY
        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 / 2
        kore9 = Marume.funMarume(SlitCom.DnHariH - gAtu.Tei / 2, 0.001, 0) * 1000
        ' This part ends on the ym9s2 mid line, consistent with the gKKatan + Tei/2 label.
        DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)
        uTY = uTY + 1

        ToX = DKL
        TeN = DKT + ym5s
        LX = DKL
        ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s2 / 2
        ' The total equals the sum of the three parts. For example, 3.0 - 0.0 - 0.1 = 2.9, which
        ' is 1.8 + 0.8 + 0.3 with UpHariH 1.2, DnHariH 0.4 and Tei 0.2.
        kore9 = Marume.funMarume(gUsedYJotan - gKKatan - gAtu.Tei / 2, 0.001, 0) * 1000
        DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTY, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

        uTX = 0
        SunFlg = 3
        LX = DKL
        ToY = DKT + ym5s
        ToX = DKL + ym6s
        TeN = ToY
        kore9 = Marume.funMarume(gAtu.Mae, 0.001, 0) * 1000
        ' Only the gAtu.Mae width is dimensioned along the top of the main section.
        DrawSunpo_pzk(FNo, LX, ToY, ToX, TeN, kore9, "", uTX, TyouCnt, SunFlg, 1, 0, 2, 0, 0, 0, 0, 0)

        ' ym24 is the width of the first load panel. It is scaled by HensuForm.PSHi rather than
        ' kore, because load values are not lengths on the section's scale.
        ym24 = Math.Max(BePUp, BePDn) * HensuForm.PSHi * BZoom
        ' DKL moves past the main section and a 300 gap. The load panels share the section's y
        ' scale, so their heights line up with it.
        DKL = DKL + (ymHaba + 300 * BZoom)
        StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"

        If KFlg > 0 Then
            Dim jim1, jim2, jim3, jimX1, jimX2 As Integer
            '片足ｈ１
            jim1 = BePUp * HensuForm.PSHi * BZoom
            ' jim1 and jim2 are the drawn lengths of the upper and lower values, and they set
            ' where the outline's ends lie. jimX1 and jimX2 place them at the heights |BeSayoUp -
            ' gKKatan| and |BeSayoDn - gKKatan| above the bottom line.
            jim2 = BePDn * HensuForm.PSHi * BZoom
            jimX1 = (Math.Abs(BeSayoUp - gKKatan)) * kore * BZoom
            jimX2 = (Math.Abs(BeSayoDn - gKKatan)) * kore * BZoom
            jim3 = 0

            ' jim3 stays 0 unless BeW exceeds 0.0001. When set, it lifts the lower point by BeW on
            ' the height scale, giving a band of constant value.
            If BeW > 0.0001 Then
                jim3 = BeW * kore * BZoom
            End If

            ' Each value is drawn leftwards from DKL + jim to the axis at DKL.
            LX = DKL + jim1
            ToY = DKT + Math.Max(ym4s, ym4sP) - jimX1
            ToX = DKL
            TeN = ToY
            ' Lines shorter than 10 units are written as plain "L" records. Longer ones use a "Y"
            ' record with two extra values of 25 * BZoom.
            If jim1 < 10 Then
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
            Else
                PrintLine(FNo, "Y " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & W & Format(25 * BZoom, "0") & W & Format(25 * BZoom, "0") & " 1")
            End If
            Dim TeNS2 As Integer = 8

            LX = ToX
            ToY = TeN
            ' jim1 is an Integer, so a BePUp that scales to less than 0.5 rounds to 0 and gets no
            ' value label.
            If jim1 > 0.0001 Then
                PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & kakX)
                PrintLine(FNo, Format_DP(TeNS2, KetaKSw, BePUp))
            End If

            ' With a width BeW, a second arrow for BePDn is drawn at the top of the band, jimX2 +
            ' jim3. The one drawn next marks its bottom.
            If BeW > 0 Then
                LX = DKL + jim2
                ToY = DKT + Math.Max(ym4s, ym4sP) - jimX2 - jim3
                ToX = DKL
                TeN = ToY
                If jim2 < 10 Then
                    PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
                Else
                    PrintLine(FNo, "Y " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & W & Format(25 * BZoom, "0") & W & Format(25 * BZoom, "0") & " 1")
                End If

                LX = ToX
                ToY = TeN
                If jim2 > 0.0001 Then
                    PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & kakX)
                    PrintLine(FNo, Format_DP(TeNS2, KetaKSw, BePDn))
                End If
            End If

            LX = DKL + jim2
            ToY = DKT + Math.Max(ym4s, ym4sP) - jimX2
            ToX = DKL
            TeN = ToY
            If jim2 < 10 Then
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
            Else
                PrintLine(FNo, "Y " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & W & Format(25 * BZoom, "0") & W & Format(25 * BZoom, "0") & " 1")
            End If

            LX = ToX
            ToY = TeN
            If jim2 > 0.0001 Then
                PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & kakX)
                PrintLine(FNo, Format_DP(TeNS2, KetaKSw, BePDn))
            End If

            ' The sloped outline joins the upper value's end to the top of the lower band, so with
            ' jim3 > 0 it ends above jimX2.
            LX = DKL + jim1
            ToY = DKT + Math.Max(ym4s, ym4sP) - jimX1
            ToX = DKL + jim2
            TeN = DKT + Math.Max(ym4s, ym4sP) - jimX2 - jim3
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ' When the band exists, a vertical at DKL + jim2 closes it from jimX2 + jim3 down to
            ' jimX2.
            If jim3 > 0 Then
                LX = DKL + jim2
                ToY = DKT + Math.Max(ym4s, ym4sP) - jimX2 - jim3
                ToX = DKL + jim2
                TeN = DKT + Math.Max(ym4s, ym4sP) - jimX2
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            End If

            ' The axis at DKL spans only from the UpHariH line down to the DnHariH line. Load ends
            ' placed outside that span extend past it.
            LX = DKL
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
            ToX = DKL
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ' Each level label gets a 200-unit leader left of the axis, with the text at the
            ' leader's left end.
            LX = DKL - 200 * BZoom
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
            ToX = DKL
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(gKKatan + SlitCom.UpHariH) & Format(Math.Abs(gKKatan + SlitCom.UpHariH), "0.000"))

            LX = DKL - 200 * BZoom
            ToY = DKT + Math.Max(ym4s, ym4sP) - jimX1
            ToX = DKL
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(BeSayoUp) & Format(Math.Abs(BeSayoUp), "0.000"))

            ' The band's top level is labelled BeSayoDn + BeW, and only when the band was drawn.
            If jim3 > 0 Then
                LX = DKL - 200 * BZoom
                ToY = DKT + Math.Max(ym4s, ym4sP) - jimX2 - jim3
                ToX = DKL
                TeN = ToY
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

                StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
                PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
                PrintLine(FNo, FugouD(BeSayoDn + BeW) & Format(Math.Abs(BeSayoDn + BeW), "0.000"))

            End If

            LX = DKL - 200 * BZoom
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s
            ToX = DKL
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(gKKatan + SlitCom.DnHariH) & Format(Math.Abs(gKKatan + SlitCom.DnHariH), "0.000"))

            ' DKL moves past this panel's widest value and a 300 gap to start the second load
            ' panel.
            DKL = DKL + ym24 + 300 * BZoom
        End If

        ' The second panel is also gated on KFlg. Its values AfPUp and AfPDn sit at the UpHariH
        ' and DnHariH lines rather than at heights taken from AfSayoUp or AfSayoDn.
        If KFlg > 0 Then
            Dim jim1, jim2 As Integer
            jim1 = AfPUp * HensuForm.PSHi * BZoom
            jim2 = AfPDn * HensuForm.PSHi * BZoom

            LX = DKL + jim1
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
            ToX = DKL
            TeN = ToY
            If jim1 < 10 Then
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
            Else
                PrintLine(FNo, "Y " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & W & Format(25 * BZoom, "0") & W & Format(25 * BZoom, "0") & " 1")
            End If
            Dim TeNS2 As Integer = 8

            LX = ToX
            ToY = TeN
            ' Here the label test uses the raw AfPUp, not the scaled jim1 as in the first panel. A
            ' tiny positive value therefore gets a label even when its line rounds to zero length.
            If AfPUp > 0.0001 Then
                PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & kakX)
                PrintLine(FNo, Format_DP(TeNS2, KetaKSw, AfPUp))

            End If
            LX = DKL + jim2
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s
            ToX = DKL
            TeN = ToY
            If jim2 < 10 Then
                PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")
            Else
                PrintLine(FNo, "Y " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & W & Format(25 * BZoom, "0") & W & Format(25 * BZoom, "0") & " 1")
            End If

            LX = ToX
            ToY = TeN
            If AfPDn > 0.0001 Then
                PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & kakX)
                PrintLine(FNo, Format_DP(TeNS2, KetaKSw, AfPDn))
            End If

            ' The outline joins the two values' ends directly, with no band segment.
            LX = DKL + jim1
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
            ToX = DKL + jim2
            TeN = DKT + Math.Max(ym4s, ym4sP) - ym9s
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            LX = DKL
            ' AfSayoUp and AfSayoDn are used only for this axis, which spans their heights above
            ' gKKatan, taken as absolute differences.
            ToY = DKT + Math.Max(ym4s, ym4sP) - (Math.Abs(AfSayoUp - gKKatan)) * kore * BZoom
            ToX = DKL
            TeN = DKT + Math.Max(ym4s, ym4sP) - (Math.Abs(AfSayoDn - gKKatan)) * kore * BZoom
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            ' The level labels repeat the gKKatan + UpHariH and gKKatan + DnHariH texts of the
            ' first panel at the same heights.
            LX = DKL - 200 * BZoom
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym3s
            ToX = DKL
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(gKKatan + SlitCom.UpHariH) & Format(Math.Abs(gKKatan + SlitCom.UpHariH), "0.000"))

            LX = DKL - 200 * BZoom
            ToY = DKT + Math.Max(ym4s, ym4sP) - ym9s
            ToX = DKL
            TeN = ToY
            PrintLine(FNo, "L " & Format(LX, "0") & W & Format(ToY, "0") & W & Format(ToX, "0") & W & Format(TeN, "0") & " 0 1")

            StR_temp = W & Format(TuchiX, "0") & W & Format(TuchiX, "0") & " 0 3"
            PrintLine(FNo, "K " & Format(LX, "0") & W & Format(ToY, "0") & StR_temp)
            PrintLine(FNo, FugouD(gKKatan + SlitCom.DnHariH) & Format(Math.Abs(gKKatan + SlitCom.DnHariH), "0.000"))
        End If

        ' Closing here flushes the records to disk. The function's only result is 0, and its real
        ' output is the file and the name line already written to PdtFNo.
        FileClose(FNo)
        Return (0)

    End Function

End Module
