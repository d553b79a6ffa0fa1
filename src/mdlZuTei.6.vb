' Writes one scaled cross-section figure into a new .pzk drawing file: a single scale is worked
' out from the larger of a vertical and a horizontal extent, and every size is turned into integer
' drawing units with it. The figure is drawn left to right. TenLeft and TenBottom carry the
' current pen position from one piece to the next, and TenCx/TenCy fix the point that the load
' arrows and the L1/L2 dimensions hang from. A pressure diagram with level ticks and labels is
' then written to the right of the figure, and the x of each arrow tip is kept in a Y0...Tx1
' variable so the tips can be joined afterwards. Nearly all inputs are module-level values (gAtu,
' gKJotan, gKKatan, H, W and others); of these, the function itself assigns only gMCounter.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module mdlZuTei

    ''' <summary>
    ''' PdtFNo must already be open and receives only the "$0" line naming the new file; every other
    ''' record goes to the file opened here. 壁Sw = 1 selects the RNum1/RSz1/gB4 tables and zero end
    ''' projections; any other value selects RNumA/RSzA/gZ4 and the gAtu.Fu* projections. Targeti
    ''' picks which pair of entries is centred. Syu and 計算P choose the water level, the S2 height
    ''' and the legend texts. L1, L2 and LL are the lengths drawn as dimensions and as the
    ''' load-arrow width.
    ''' </summary>
    Function NKZ側壁(ByVal PdtFNo As Integer, ByVal 壁Sw As Integer, ByVal Syu As Integer, ByVal 計算P As Integer, ByVal Targeti As Integer, ByVal L1 As Double, ByVal L2 As Double, ByVal LL As Double)
        Dim BoriK As Double
        Dim BoriF As Double
        Dim FugouU As String
        Dim Fugou2 As String
        ' FugouU from this call is later used as the Format pattern for every W(0) value printed
        ' beside the pressure diagram.
        Call Set_KMKeta(BoriK, BoriF, FugouU, Fugou2)

        Dim WL As Double
        ' Syu = 3 takes the level from Hi_Item(0).SMWL and every other Syu takes gWL.LWL. WL is
        ' only printed as the text of the XWL tick; the height of that tick still comes from
        ' H(0).XWL.
        If Syu = 3 Then
            WL = Hi_Item(0).SMWL
        Else
            WL = gWL.LWL
        End If

        Dim r As Integer
        Dim FileName As String
        ' The running counter gives each call its own name; for example, gMCounter = 3 gives
        ' "K側Uti3.pzk".
        FileName = "K側Uti" & Format(gMCounter, "0") & ".pzk"

        ' The caller's file gets the name first, and the FileOpen below then creates that file in
        ' APP_PATH.
        PrintLine(PdtFNo, "$0                   " & FileName)

        Dim Y0 As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim ww As Integer
        '計算用座標
        Dim Zx0 As Integer
        Dim Zy0 As Integer
        Dim ZZ As Double
        Dim aChar As String

        ' Origin of the figure in drawing units. Y grows downward, so the bottom line sits at Zy0
        ' + Math.Max(pSunpool, pSunpoou) and higher levels get smaller y. ZZ is an extra zoom
        ' multiplied into every scaled value; at 1.0 it changes nothing.
        Zx0 = 400
        Zy0 = 300
        ZZ = 1.0#
        aChar = " "

        Dim pFileNo As Integer

        ' FreeFile returns a file number not yet in use, so this file can stay open alongside
        ' PdtFNo.
        pFileNo = FreeFile()

        FileOpen(pFileNo, APP_PATH & "\" & FileName, OpenMode.Output)

        ' Two header lines come before the records. Every line written directly afterwards is an
        ' "L", "K" or "Y" record, or the text line that follows a "K" record.
        PrintLine(pFileNo, FileName & "  β版")
        PrintLine(pFileNo, "46 21")

        ' The counter is bumped only after the file is opened. The next call therefore builds a
        ' new name instead of truncating this file again with OpenMode.Output.
        gMCounter = gMCounter + 1

        Dim pAMax As Double
        Dim pAMin As Double
        Dim SxL As Integer
        ' SxL is the gap between the level ticks and the pressure-diagram base; with ZZ = 1 each
        ' tick ends 10 units left of Y0.
        SxL = (10 * ZZ)

        Dim PzRNum As Integer
        ' PzRNum bounds the copy loops below. Because pRSz, xZ, pRSzA and pR4A hold eight rows, a
        ' PzRNum above 8 would index past their ends.
        If 壁Sw = 1 Then
            PzRNum = RNum1
            pAMax = gAtu.Soku
        Else
            PzRNum = RNumA
            pAMax = gAtu.Soku
        End If

        Dim F3p As Integer
        Dim F2p As Integer
        Dim v1 As Integer
        Dim Z As Integer

        F3p = 0
        F2p = 0

        ' F3p and F2p cannot both be 1, since F3p needs Targeti > 0 and F2p needs Targeti = 0.
        ' With three or more entries, F3p = 1 cuts the left end with a break mark and F2p = 1 cuts
        ' the right end. With fewer than three entries both flags stay 0 and both ends are drawn
        ' with their projections.
        If (Targeti > 0 And PzRNum >= 3) Then
            F3p = 1
        End If
        If (Targeti = 0 And PzRNum >= 3) Then
            F2p = 1
        End If

        Dim TargeterH As Integer
        ' TargeterH is Targeti plus one. The figure shows entries TargeterH - 1 and TargeterH, so
        ' those rows must exist, and TargeterH + 1 is also read when F2p = 1.
        TargeterH = Targeti + 1

        Dim AtuHaba(1) As Double
        Dim AtuSen(1) As Double
        Dim ATsuke(1) As Double
        Dim Atuhant(1) As Double

        Dim pRSz(7) As Double
        Dim xZ(7, 1) As Double
        Dim f底全 As Double

        Dim pAVmax As Double
        Dim pSunpool As Integer
        Dim pSunpoou As Integer
        Dim pATsokuL As Integer
        Dim pATsokuR As Integer

        Dim pAStei As Integer
        Dim pAHanti As Integer
        Dim pAHaba(1) As Integer
        Dim pASen(1) As Integer
        Dim pATsuke(1) As Double
        Dim pAHant(1) As Double

        Dim pRemainp As Integer
        Dim pRemainp1 As Integer
        Dim pRemainp2 As Integer
        Dim pRATsoku As Integer

        Dim pRSzA(7) As Integer
        Dim pR4A(7, 1) As Integer

        ' With 壁Sw = 1 all four end-projection values are zero, which later skips the projection
        ' outlines at both ends.
        If 壁Sw = 1 Then
            f底全 = g底全(1)
            For v1 = 0 To PzRNum - 1
                pRSz(v1) = RSz1(v1)
                For Z = 0 To 1
                    xZ(v1, Z) = gB4(v1, Z)
                Next
            Next
            For Z = 0 To 1
                AtuHaba(Z) = 0
                AtuSen(Z) = 0
                ATsuke(Z) = 0
                Atuhant(Z) = 0
            Next
        Else
            f底全 = g底全(0)

            For v1 = 0 To PzRNum - 1
                pRSz(v1) = RSzA(v1)
                For Z = 0 To 1
                    xZ(v1, Z) = gZ4(v1, Z)
                Next
            Next

            For Z = 0 To 1
                AtuHaba(Z) = gAtu.FuHaba(0, Z)
                ' An end whose FuHaba is under 0.001 gets all four values zeroed. Otherwise
                ' Atuhant keeps FuHanti only when FuTuke and FuSen match to within 0.001. For
                ' example, FuSen = 0.5 with FuTuke = 0.5 keeps FuHanti, while 0.5 with 0.6 sets
                ' Atuhant to 0, and that projection's top is drawn as one sloping line.
                If (AtuHaba(Z) < 0.001) Then
                    AtuSen(Z) = 0
                    ATsuke(Z) = 0
                    Atuhant(Z) = 0

                Else
                    AtuSen(Z) = gAtu.FuSen(0, Z)
                    ATsuke(Z) = gAtu.FuTuke(0, Z)
                    If (Math.Abs(ATsuke(Z) - AtuSen(Z)) < 0.001) Then
                        Atuhant(Z) = gAtu.FuHanti(0, Z)
                    Else
                        Atuhant(Z) = 0
                    End If
                End If
            Next
        End If

        Dim SMax As Double
        Dim TMax As Double
        Dim Marume1 As Double

        ' SMax is the vertical extent to fit. For 壁Sw other than 1 it uses the higher of gKJotan
        ' and gUsedYJotan, so the taller side fits.
        If 壁Sw = 1 Then
            SMax = gKJotan - gKKatan
        Else
            SMax = Math.Max(gKJotan, gUsedYJotan) - gKKatan
        End If

        ' TMax is the horizontal extent to fit. With both ends drawn it is the full f底全. With only
        ' the right end cut it runs from the xZ origin to the middle of entry TargeterH + 1; for
        ' example, xZ(2, 0) = 10 and xZ(2, 1) = 10.4 give 10 + 0.4 / 2 = 10.2. With only the left
        ' end cut it runs from the middle of entry TargeterH - 1 to f底全.
        If (F3p = 0) Then
            If (F2p = 0) Then
                TMax = f底全
            Else
                TMax = xZ(TargeterH + 1, 0) + (xZ(TargeterH + 1, 1) - xZ(TargeterH + 1, 0)) / 2
            End If
        Else
            If (F2p = 0) Then
                TMax = f底全 - xZ(TargeterH - 1, 1) + (xZ(TargeterH - 1, 1) - xZ(TargeterH - 1, 0)) / 2
            Else
                TMax = xZ(TargeterH + 2, 0) - xZ(TargeterH - 1, 0) + (xZ(TargeterH + 2, 1) - xZ(TargeterH + 2, 0)) / 2 + (xZ(TargeterH - 1, 1) - xZ(TargeterH - 1, 0)) / 2
            End If
        End If

        Dim pAttksD As Integer
        pAttksD = 1500

        ' The larger extent is divided into 1500, so before funMarume's adjustment the larger
        ' extent spans about 1500 drawing units; for example, SMax = 6 and TMax = 4 pass 1500 / 6
        ' = 250. A larger extent of zero would make this ratio infinite.
        If (SMax > TMax) Then
            Marume1 = funMarume(pAttksD / SMax, 0.001#, 0)
        Else
            Marume1 = funMarume(pAttksD / TMax, 0.001#, 0)
        End If
        ' Under Option Strict Off, assigning a Double to an Integer rounds to the nearest whole
        ' number, with ties going to even. Every scaled size below is therefore whole units; for
        ' example, 6.0002 × 250 = 1500.05 becomes 1500.
        pSunpool = (gKJotan - gKKatan) * Marume1 * ZZ

        pSunpoou = (gUsedYJotan - gKKatan) * Marume1 * ZZ

        ' pSunpoou falls back to pSunpool when SlitSw is 0 or 壁Sw is 1. In that case pATsokuL
        ' below becomes 0 and both sides have the same height.
        If (mdl変数IO設計条件外力.SlitSw = 0) Then
            pSunpoou = pSunpool
        End If

        If (壁Sw = 1) Then
            pSunpoou = pSunpool
        End If

        ' pATsokuL is how far the left top edge sits below Zy0. For example, pSunpool = 1500 and
        ' pSunpoou = 1200 put it at Zy0 + 300, leaving a 1200-unit-high left side. Differences
        ' under 1, including negative ones, are clamped to 0.
        pATsokuL = pSunpool - pSunpoou
        If (pATsokuL < 1) Then
            pATsokuL = 0
        End If

        ' pATsokuR is the width of the left end piece and pAVmax the width of the right end piece.
        ' 壁Sw = 1 uses gAtu.Soku for both; otherwise gAtu.Mae and gAtu.Kou are used.
        If (壁Sw = 1) Then
            pATsokuR = gAtu.Soku * Marume1 * ZZ
            pAVmax = gAtu.Soku * Marume1 * ZZ
        Else
            pAVmax = gAtu.Kou * Marume1 * ZZ
            pATsokuR = gAtu.Mae * Marume1 * ZZ
        End If

        ' pAStei is the height of each recess floor above the bottom line, and pAHanti is the run
        ' and rise of the slope at each recess corner.
        pAStei = gAtu.Tei * Marume1 * ZZ

        pAHanti = gAtu.Hanti * Marume1 * ZZ

        For Z = 0 To 1
            pAHaba(Z) = AtuHaba(Z) * Marume1 * ZZ
            pASen(Z) = AtuSen(Z) * Marume1 * ZZ
            pATsuke(Z) = ATsuke(Z) * Marume1 * ZZ
            pAHant(Z) = Atuhant(Z) * Marume1 * ZZ
        Next

        ' pR4A keeps each entry's start x (column 0) and end x (column 1). A difference such as
        ' pR4A(k, 0) - pR4A(k - 1, 1) is therefore the width of the gap between two neighbouring
        ' entries.
        For v1 = 0 To PzRNum - 1
            pRSzA(v1) = pRSz(v1) * Marume1 * ZZ
            For Z = 0 To 1
                pR4A(v1, Z) = xZ(v1, Z) * Marume1 * ZZ
            Next
        Next

        ' r is both the text cell size in every "K" record and the step between stacked legend
        ' lines.
        r = gZM * ZZ

        Dim KFugou As String
        ' KFugou is the suffix appended after a "K" record's x and y, giving " r r 0 3".
        KFugou = aChar & Format(r, "0") & aChar & Format(r, "0") & " 0 3"

        '幅寸法は片側
        Dim SunpoW As Integer

        Dim TenLeft As Integer
        Dim TenBottom As Integer
        Dim TenCx As Integer
        Dim TenCy As Integer
        Dim CenLx As Integer
        Dim CenRx As Integer
        Dim BaseLx As Integer
        Dim BaseRx As Integer
        Dim StepX As Integer

        Dim TenxT As Integer
        Dim TenxT2 As Integer
        Dim TenxT2up As Integer
        Dim TenxDOU As Integer
        Dim TenxDouu As Integer

        Dim TenxY0 As Integer

        ' SunpoW sets the size of the zigzag break marks; for example, pAStei = 100 gives steps of
        ' 25 units.
        SunpoW = pAStei / 4

        pRemainp = 0
        pRemainp1 = 0
        pRemainp2 = 0

        ' TenxY0 is the y of level gKJotan. When the pSunpoou side is taller, TenxY0 is pushed
        ' down by the difference so both sides share one bottom line. The Tenx values below map a
        ' level to y as TenxY0 + (gKJotan - level) × scale; for example, gKJotan = 5, level 3 and
        ' Marume1 = 250 give 500 units below TenxY0.
        TenxY0 = Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool

        TenxT = TenxY0 + (gKJotan - gWL.InsideWL - gAtu.Futa) * Marume1 * ZZ
        TenxT2 = TenxY0 + (gKJotan - gWL.InsideWL) * Marume1 * ZZ
        TenxT2up = TenxY0 + (gKJotan - gKKatan - gAtu.Tei) * Marume1 * ZZ
        ' TenxDOU is the level half of gAtu.Tei above gKKatan, which is also the level printed
        ' beside the bottom tick.
        TenxDOU = TenxY0 + (gKJotan - gKKatan - gAtu.Tei * 0.5) * Marume1 * ZZ

        TenxDouu = TenxY0 + (gKJotan - H(0).dc) * Marume1 * ZZ

        ' TenxS2 uses H(1).S2 only for Syu = 2, and H(0).S2 for Syu 1 or 3. A Syu outside 1 to 3
        ' leaves TenxS2 at 0.
        Dim TenxS2 As Integer
        If (Syu = 1) Then
            TenxS2 = TenxY0 + (gKJotan - H(0).S2) * Marume1 * ZZ
        ElseIf (Syu = 2) Then
            TenxS2 = TenxY0 + (gKJotan - H(1).S2) * Marume1 * ZZ
        ElseIf (Syu = 3) Then
            TenxS2 = TenxY0 + (gKJotan - H(0).S2) * Marume1 * ZZ
        End If

        Dim TenxXWL As Integer
        TenxXWL = TenxY0 + (gKJotan - H(0).XWL) * Marume1 * ZZ

        Dim TenxL2 As Integer
        TenxL2 = TenxY0 + (gKJotan - H(0).L2) * Marume1 * ZZ

        ' Left end without a break: the projection outline of width pAHaba(0) is drawn if there is
        ' one, then the end piece of width pATsokuR starting at x = Zx0 + pAHaba(0).
        If (F3p = 0) Then

            CenLx = Zx0 + pAHaba(0) + pATsokuR / 2
            BaseLx = Zx0
            '左　下
            If AtuHaba(0) > 0.0001 Then
                t = Zx0
                ' u is the bottom line; the projection's outer edge rises pASen(0) from it.
                u = Zy0 + Math.Max(pSunpool, pSunpoou)
                v = Zx0
                ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pASen(0)
                PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                ' With Atuhant(0) set, the projection top is a run ending pAHant(0) short of the
                ' piece, followed by a slope rising pAHant(0) into the piece. Without it, a single
                ' line joins the outer edge height pASen(0) to height pATsuke(0) at the piece.
                If Atuhant(0) > 0.0001 Then
                    t = Zx0
                    u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pASen(0)
                    v = (Zx0 + pAHaba(0)) - pAHant(0)
                    ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pATsuke(0)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    '左 斜
                    t = (Zx0 + pAHaba(0)) - pAHant(0)
                    u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pATsuke(0)
                    v = Zx0 + pAHaba(0)
                    ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pATsuke(0) + pAHant(0))
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                Else
                    t = Zx0
                    u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pASen(0)
                    v = Zx0 + pAHaba(0)
                    ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pATsuke(0)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                End If
            End If
            '左　下→上
            t = Zx0 + pAHaba(0)
            u = Zy0 + pATsokuL
            v = Zx0 + pAHaba(0)
            ' This vertical edge stops pATsuke(0) + pAHant(0) above the bottom line. Both values
            ' are 0 when there is no projection, so the edge then runs down to the bottom line
            ' itself.
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pATsuke(0) + pAHant(0))
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            'フーチング
            t = Zx0 + pAHaba(0)
            u = Zy0 + pATsokuL
            v = (Zx0 + pAHaba(0)) + pATsokuR
            ww = Zy0 + pATsokuL
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            ' TenLeft and TenBottom now hold the top right corner of the end piece, where the
            ' recess drawing starts.
            TenLeft = v
            TenBottom = ww
            'ステイ
            t = Zx0 + pAHaba(0) + pATsokuR / 2
            u = Zy0 + pATsokuL
            v = Zx0 + pAHaba(0) + pATsokuR / 2
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2
            ' Records ending in " 1 1" are the vertical middle marks of the pieces and the center
            ' line; outline edges end in " 0 1".
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")
        Else
            ' Left end with a break: a vertical edge at Zx0 is drawn in three runs with zigzags
            ' between them, running from SunpoW above the top to SunpoW below the bottom line.
            ' After that, half of entry TargeterH - 2 and the gap after it are drawn.
            CenLx = Zx0
            BaseLx = Zx0
            t = Zx0
            If (TargeterH = 2) Then
                u = (Zy0 + pATsokuL) - SunpoW
            Else
                u = (Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool) - SunpoW
            End If

            v = Zx0
            ' The first zigzag sits two thirds of pSunpool - pAStei above the bottom line and the
            ' second sits one third above it. For example, a bottom line at 1800, pSunpool = 1500
            ' and pAStei = 150 place them at y 900 and 1350.
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pSunpool - pAStei) * (2 / 3)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            '左
            StepX = t

            ' Each zigzag overlaps the edge from y - S to y + S, steps S right, slopes to S left
            ' of the edge at y + 3S, steps back to the edge and drops 2S. With S = 25 and y =
            ' 1000, the next run starts at 1125.
            t = StepX
            u = (ww - SunpoW)

            v = StepX
            ww = (u + SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww

            v = t + SunpoW
            ww = u

            '下
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww

            v = t - (SunpoW * 2)
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = v
            u = ww

            v = t + SunpoW
            ww = u

            '中
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            '上だんへ 　左　上
            t = Zx0
            u = ww
            v = Zx0
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou) - (pSunpool - pAStei) * (1 / 3))
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            StepX = t

            t = StepX
            u = (ww - SunpoW)

            v = StepX

            ww = (u + SunpoW * 2)
            '上
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t + SunpoW
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = v
            u = ww

            v = t - (SunpoW * 2)
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = v
            u = ww

            v = t + SunpoW
            ww = u
            '中
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            '真ん中
            t = Zx0
            u = ww
            v = Zx0
            ww = Zy0 + Math.Max(pSunpool, pSunpoou) + SunpoW
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            '左上
            t = Zx0
            If (TargeterH = 2) Then
                ' TargeterH = 2 uses the pATsokuL top, like the uncut left end; any other value
                ' uses the common top Zy0 + max - pSunpool.
                u = Zy0 + pATsokuL
            Else
                u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            End If

            ' Only half of entry TargeterH - 2 is shown, from Zx0 to its middle, with a pAHanti
            ' slope at its right corner.
            v = Zx0 + pRSzA(TargeterH - 2) / 2
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            '下
            t = Zx0
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
            v = (Zx0 + pRSzA(TargeterH - 2) / 2) - pAHanti
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            '下→上
            t = (Zx0 + pRSzA(TargeterH - 2) / 2) - pAHanti
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
            v = Zx0 + pRSzA(TargeterH - 2) / 2
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pAStei + pAHanti)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            'フーチング
            t = Zx0 + pRSzA(TargeterH - 2) / 2
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pAStei + pAHanti)
            v = Zx0 + pRSzA(TargeterH - 2) / 2
            ' The right side of entry TargeterH - 2 ends at Zy0 when TargeterH = 2 and at the
            ' common top otherwise. TenBottom keeps that y for the gap line.
            If (TargeterH = 2) Then
                ww = Zy0
            Else
                ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            End If
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            TenBottom = ww
            t = Zx0 + pRSzA(TargeterH - 2) / 2
            u = TenBottom
            ' The gap between entries TargeterH - 2 and TargeterH - 1 is drawn along the top, and
            ' its middle mark follows.
            v = Zx0 + pRSzA(TargeterH - 2) / 2 + pR4A(TargeterH - 1, 0) - pR4A(TargeterH - 2, 1)
            ww = TenBottom
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            TenLeft = v

            'ステイ
            t = (Zx0 + pRSzA(TargeterH - 2) / 2 + (pR4A(TargeterH - 1, 0) - pR4A(TargeterH - 2, 1)) / 2)
            u = TenBottom
            v = (Zx0 + pRSzA(TargeterH - 2) / 2 + (pR4A(TargeterH - 1, 0) - pR4A(TargeterH - 2, 1)) / 2)
            ww = Zy0 + Math.Max(pSunpool, pSunpoou) - pAStei / 2
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")

        End If

        ' Both left-end variants continue identically from here. Each entry is drawn as a recess
        ' of width pRSzA: down the left side to pAStei + pAHanti above the bottom line, a pAHanti
        ' slope, the floor at pAStei, the mirrored slope, and up the right side.
        t = TenLeft
        u = TenBottom
        v = TenLeft
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
        'ステイ
        t = TenLeft
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        v = TenLeft + pAHanti
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        '上　真ん中
        t = TenLeft + pAHanti
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        v = TenLeft + pRSzA(TargeterH - 1) - pAHanti
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft + pRSzA(TargeterH - 1) - pAHanti
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        v = TenLeft + pRSzA(TargeterH - 1)
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        '上　右
        t = TenLeft + pRSzA(TargeterH - 1)
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        v = TenLeft + pRSzA(TargeterH - 1)
        ' TargeterH = 1 ends the right side at Zy0 and puts the top line at Zy0 + pATsokuL. Other
        ' values use Zy0 + max - pSunpool for both.
        If (TargeterH = 1) Then
            ww = Zy0
        Else
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
        End If
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
        TenBottom = ww

        t = TenLeft
        If (TargeterH = 1) Then
            u = Zy0 + pATsokuL
        Else
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
        End If
        v = TenLeft + pRSzA(TargeterH - 1)
        ww = u
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft + pRSzA(TargeterH - 1)
        u = TenBottom
        ' The gap between entries TargeterH - 1 and TargeterH is the centred piece; its width
        ' comes from the pR4A end and start columns.
        v = TenLeft + pRSzA(TargeterH - 1) + pR4A(TargeterH, 0) - pR4A(TargeterH - 1, 1)
        ww = TenBottom
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        TenLeft = v
        'ステイ
        t = TenLeft - (pR4A(TargeterH, 0) - pR4A(TargeterH - 1, 1)) / 2
        u = TenBottom
        v = TenLeft - (pR4A(TargeterH, 0) - pR4A(TargeterH - 1, 1)) / 2
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")

        ' TenCx is the middle of the centred gap; for example, a 40-unit gap puts TenCx 20 units
        ' left of the new TenLeft. TenCy is half of pAStei above the bottom line. The load arrows
        ' and the L1/L2 dimensions are all placed from this point.
        TenCx = v
        TenCy = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2

        ' Entry TargeterH is drawn the same way as the previous recess, but its right side and top
        ' use only the common top.
        t = TenLeft
        u = TenBottom
        v = TenLeft
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        v = TenLeft + pAHanti
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft + pAHanti
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        v = TenLeft + pRSzA(TargeterH) - pAHanti
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft + pRSzA(TargeterH) - pAHanti
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
        v = TenLeft + pRSzA(TargeterH)
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft + pRSzA(TargeterH)
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei - pAHanti
        v = TenLeft + pRSzA(TargeterH)
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenLeft
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
        v = TenLeft + pRSzA(TargeterH)
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        TenLeft = v

        ' Right end without a break mirrors the left end: a piece of width pAVmax, then the
        ' projection pAHaba(1) outlined down to the bottom line. CenRx and BaseRx end the center
        ' line at the piece's middle and the bottom line at the projection edge.
        If (F2p = 0) Then
            CenRx = TenLeft + pAVmax / 2
            BaseRx = TenLeft + pAVmax + pAHaba(1)
            'フーチング
            t = TenLeft
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + pAVmax
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            'ステイ
            t = TenLeft + pAVmax / 2
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + pAVmax / 2
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")
            '右　上→下
            t = TenLeft + pAVmax
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + pAVmax
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pATsuke(1) + pAHant(1))
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            ' When Atuhant(1) is under 0.0001, the projection top is one line from the piece to
            ' height pASen(1) at the outer edge. Otherwise it is a pAHant(1) slope followed by a
            ' line to that edge.
            If AtuHaba(1) > 0.0001 Then
                If Atuhant(1) < 0.0001 Then
                    t = TenLeft + pAVmax
                    u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pATsuke(1) + pAHant(1))
                    v = TenLeft + pAVmax + pAHaba(1)
                    ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pASen(1)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                Else
                    '右 斜
                    t = TenLeft + pAVmax
                    u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pATsuke(1) + pAHant(1))
                    v = TenLeft + pAVmax + pAHant(1)
                    ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pATsuke(1)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = TenLeft + pAVmax + pAHant(1)
                    u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pATsuke(1)
                    v = TenLeft + pAVmax + pAHaba(1)
                    ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pASen(1)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                End If
                '右　下
                t = TenLeft + pAVmax + pAHaba(1)
                u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pASen(1)
                v = TenLeft + pAVmax + pAHaba(1)
                ww = Zy0 + Math.Max(pSunpool, pSunpoou)
                PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            End If
            ' TenLeft takes the last x written, which is the projection's outer edge or, without a
            ' projection, the right side of the piece. The legend is placed from this x.
            TenLeft = v
        Else
            ' Right end with a break: the gap after entry TargeterH with its middle mark, then
            ' half of entry TargeterH + 1 with its corner slope, then a zigzag edge matching the
            ' left break.
            t = TenLeft
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            'ステイ
            t = TenLeft + (pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)) / 2
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + (pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)) / 2
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")

            t = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pAStei + pAHanti)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pAStei + pAHanti)
            v = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1) + pAHanti
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1) + pAHanti
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
            v = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1) + pRSzA(TargeterH + 1) / 2
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1)
            u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            v = TenLeft + pR4A(TargeterH + 1, 0) - pR4A(TargeterH, 1) + pRSzA(TargeterH + 1) / 2
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pSunpool
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            TenLeft = v
            ' With the right end cut, the center and bottom lines both stop at the break.
            CenRx = v
            BaseRx = v

            t = TenLeft
            ' The break edge starts SunpoW above the common top and, after the same two zigzags at
            ' two thirds and one third, ends SunpoW below the bottom line.
            u = (Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool) - SunpoW
            v = TenLeft
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - (pSunpool - pAStei) * (2 / 3)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            StepX = t

            t = StepX
            u = (ww - SunpoW)
            v = StepX
            ww = (u + SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t + SunpoW
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t - (SunpoW * 2)
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t + SunpoW
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = v
            u = ww
            v = t
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou) - (pSunpool - pAStei) * (1 / 3))
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            StepX = t

            t = StepX
            u = (ww - SunpoW)
            v = StepX
            ww = (u + SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t + SunpoW
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t - (SunpoW * 2)
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t + SunpoW
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            t = v
            u = ww
            v = t
            ww = u + (SunpoW * 2)
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            t = v
            u = ww
            v = t
            ww = Zy0 + Math.Max(pSunpool, pSunpoou) + SunpoW
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
        End If

        '中心線
        t = CenLx
        u = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2
        v = CenRx
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou)) - pAStei / 2
        ' The center line runs at half pAStei above the bottom line from CenLx to CenRx. Both ends
        ' depend on which end branches ran above.
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")
        '底
        t = BaseLx
        u = Zy0 + Math.Max(pSunpool, pSunpoou)
        v = BaseRx
        ww = Zy0 + Math.Max(pSunpool, pSunpoou)
        ' The bottom line runs from BaseLx to BaseRx; with a cut end it stops at the break x.
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        Dim L1p As Integer
        Dim L2p As Integer
        Dim LLp As Integer
        ' L1, L2 and LL use the same scale as the figure, so the dimension lines match the drawn
        ' pieces.
        L1p = L1 * Marume1 * ZZ
        L2p = L2 * Marume1 * ZZ
        LLp = LL * Marume1 * ZZ

        '荷重矢印
        t = TenCx
        u = TenCy
        ' Each side of the load arrow leaves TenCx/TenCy diagonally upward by LLp / 2 to the right
        ' or left, then runs vertically to the top line, so the two verticals are LLp apart.
        v = (t + LLp / 2)
        ww = (u - LLp / 2)
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
        t = v
        u = ww
        v = t
        ww = Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        t = TenCx
        u = TenCy
        v = (t - LLp / 2)
        ww = (u - LLp / 2)
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
        t = v
        u = ww
        v = t
        ' On the left side, TargeterH = 1 stops the vertical at the pATsokuL top, matching the top
        ' line drawn for that entry.
        If (TargeterH = 1) Then
            ww = (Zy0 + pATsokuL)
        Else
            ww = (Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool)
        End If
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        pRemainp = 0
        pRATsoku = 3

        t = (TenCx - LLp / 2)
        If (TargeterH = 1) Then
            u = Zy0 + pATsokuL
        Else
            u = (Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool)
        End If

        v = (TenCx + LLp / 2)
        ww = (Zy0 + Math.Max(pSunpool, pSunpoou) - pSunpool)

        Dim Ttt As Double
        ' Ttt is the number printed on the dimension: LL after funMarume, times 1000, so a rounded
        ' 1.25 prints as 1250.
        Ttt = funMarume(LL, 0.001#, 0) * 1000

        ' When the two verticals stop at different heights, the dimension is placed at the higher
        ' end (smaller y) and the lower coordinates are passed as a second pair. The last argument
        ' is 2 when the left end is higher and 1 when the right end is higher.
        If (u = ww) Then
            Call DrawSunpo_pzk(pFileNo, t, u, v, ww, Ttt, "", pRemainp, pRemainp2, pRATsoku, 1, 0, 2, 0, 0, 0, 0, 0)
        ElseIf (u < ww) Then
            Call DrawSunpo_pzk(pFileNo, t, System.Math.Min(u, ww), v, System.Math.Min(u, ww), Ttt, "", pRemainp, pRemainp2, pRATsoku, 1, 0, 2, t, System.Math.Max(u, ww), v, System.Math.Max(u, ww), 2)
        Else
            Call DrawSunpo_pzk(pFileNo, t, System.Math.Min(u, ww), v, System.Math.Min(u, ww), Ttt, "", pRemainp, pRemainp2, pRATsoku, 1, 0, 2, t, System.Math.Max(u, ww), v, System.Math.Max(u, ww), 1)
        End If

        ' pRATsoku changes from 3 to 2 for the two bottom dimensions. L1 runs from TenCx - L1p to
        ' TenCx and L2 from TenCx to TenCx + L2p, both on the bottom line; the two calls share
        ' pRemainp1 and pRemainp2.
        pRemainp1 = 0
        pRATsoku = 2
        t = TenCx - L1p
        u = Zy0 + Math.Max(pSunpool, pSunpoou)
        v = TenCx
        ww = Zy0 + Math.Max(pSunpool, pSunpoou)
        Ttt = funMarume(L1, 0.001#, 0) * 1000
        Call DrawSunpo_pzk(pFileNo, t, u, v, ww, Ttt, "", pRemainp1, pRemainp2, pRATsoku, 1, 0, 2, 0, 0, 0, 0, 0)

        t = TenCx
        u = Zy0 + Math.Max(pSunpool, pSunpoou)
        v = TenCx + L2p
        ww = Zy0 + Math.Max(pSunpool, pSunpoou)
        Ttt = funMarume(L2, 0.001#, 0) * 1000
        Call DrawSunpo_pzk(pFileNo, t, u, v, ww, Ttt, "", pRemainp1, pRemainp2, pRATsoku, 1, 0, 2, 0, 0, 0, 0, 0)

        ' The legend and the pressure diagram start 600 units (times ZZ) right of the last drawn
        ' x. The legend texts step down by r from 100 units below the bottom line.
        Y0 = TenLeft + 600 * ZZ
        t = Y0
        u = (Zy0 + Math.Max(pSunpool, pSunpoou) + 100 * ZZ)
        u = u + r

        PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(r, "0") & aChar & Format(r, "0") & " 0 3")
        PrintLine(pFileNo, "合成荷重")
        u = u + r

        PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(r, "0") & aChar & Format(r, "0") & " 0 3")
        ' 計算P picks the combination text. A value outside 1 to 5 leaves this "K" record with no
        ' text line after it.
        If (計算P = 1 Or 計算P = 2) Then

            PrintLine(pFileNo, "  D+S")

        ElseIf (計算P = 3) Then
            PrintLine(pFileNo, Format(Bo.H.Doatu2(0), "0.00D+") & Format(Bo.H.Suiatu(0), "0.00S"))

        ElseIf (計算P = 4) Then
            PrintLine(pFileNo, Format(Bo.H.Doatu2(0), "0.00D+") & Format(Bo.H.Suiatu(0), "0.00S" & "+") & Format(Bo.H.DSuiatu(0), "0.00ΔS"))

        ElseIf (計算P = 5) Then
            PrintLine(pFileNo, Format(Ke.Ji.Doatu, "0.00D+") & Format(Ke.Ji.Suiatu, "0.00S" & "+") & Format(Ke.Ji.DouSuiatu, "0.00Pdw"))
        End If

        ' The diagram base is a vertical line at x = Y0 from the TenxT2 level to the TenxDOU
        ' level. Each level below gets a tick left of it, a level label, a "Y" record from its
        ' value tip back to Y0 and a value text.
        t = Y0
        u = TenxT2
        v = t
        ww = TenxDOU
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        Dim Y0TopTx1 As Integer
        Dim Y0KoTx1 As Integer
        Dim Y0DoUTx1 As Integer
        Dim Y0S2Tx1 As Integer
        Dim Y0XWLTx1 As Integer
        Dim Y0L2Tx1 As Integer

        ' -1 marks a level whose tip was not drawn; the joining step treats any x not above 0 as
        ' absent.
        Y0KoTx1 = -1
        Y0XWLTx1 = -1
        Y0S2Tx1 = -1
        Y0L2Tx1 = -1

        t = Y0 - 200 * ZZ
        u = TenxT2
        v = (Y0 - SxL)
        ww = u
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

        PrintLine(pFileNo, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

        ' A tip's x is Y0 + value × PSHi × ZZ; for example, W(0).Top = 20 with PSHi = 5 puts the
        ' tip 100 units right of Y0.
        t = (Y0 + W(0).Top * PSHi * ZZ)
        u = TenxT2
        Y0TopTx1 = t
        v = Y0
        ww = u

        ' The top arrow is written only for a positive W(0).Top, but Y0TopTx1 is set regardless.
        ' The joined outline therefore starts at the top tip, which is Y0 itself when Top is 0.
        If (W(0).Top > 0) Then
            PrintLine(pFileNo, "Y " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & aChar & Format(25 * ZZ, "0") & aChar & Format(25 * ZZ, "0") & " 1")
        End If
        t = Y0 + (r / 2)
        u = TenxT2
        PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

        PrintLine(pFileNo, Format(W(0).Top, FugouU))

        'L側Left小段
        If (H(0).dc > H(0).Btm) Then
            ' The dc level is drawn only when H(0).dc lies above H(0).Btm; its tip x is recorded
            ' for the joining step.
            t = Y0 - 200 * ZZ
            u = TenxDouu
            v = (Y0 - SxL)
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, FugouD(H(0).dc) & Format(Math.Abs(H(0).dc), "0.000"))

            t = (Y0 + W(0).dc * PSHi * ZZ)
            u = TenxDouu

            Y0KoTx1 = t

            v = Y0
            ww = u

            PrintLine(pFileNo, "Y " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & aChar & Format(25 * ZZ, "0") & aChar & Format(25 * ZZ, "0") & " 1")
            t = Y0 + (r / 2)
            u = TenxDouu
            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, Format(W(0).dc, FugouU))

        End If

        'L側XWL　下段
        If (計算P <> 2 And H(0).XWL > H(0).Btm) Then
            ' The XWL level is skipped when 計算P = 2, and its label prints WL rather than H(0).XWL.
            t = Y0 - 200 * ZZ
            u = TenxXWL
            v = (Y0 - SxL)
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, FugouD(WL) & Format(Math.Abs(WL), "0.000"))

            t = (Y0 + W(0).XWL * PSHi * ZZ)
            u = TenxXWL

            Y0XWLTx1 = t

            v = Y0
            ww = u

            PrintLine(pFileNo, "Y " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & aChar & Format(25 * ZZ, "0") & aChar & Format(25 * ZZ, "0") & " 1")
            t = Y0 + (r / 2)
            u = TenxXWL
            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, Format(W(0).XWL, FugouU))

        End If
        'L左S2
        If ((計算P = 2 Or 計算P = 4) And H(0).S2 > H(0).Btm) Then
            ' S2 appears only for 計算P 2 or 4, and only above H(0).Btm; its height TenxS2 depends
            ' on Syu.
            t = Y0 - 200 * ZZ
            u = TenxS2
            v = Y0 - SxL
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, FugouD(H(0).S2) & Format(Math.Abs(H(0).S2), "0.000"))

            t = (Y0 + W(0).S2 * PSHi * ZZ)
            u = TenxS2

            Y0S2Tx1 = t

            v = Y0
            ww = u
            PrintLine(pFileNo, "Y " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & aChar & Format(25 * ZZ, "0") & aChar & Format(25 * ZZ, "0") & " 1")

            t = Y0 + r / 2
            u = TenxS2
            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, Format(W(0).S2, FugouU))

        End If

        'L左L2
        If (NukeL2Sw = 1) Then
            ' L2 depends only on NukeL2Sw, with no comparison against H(0).Btm.
            t = Y0 - 200 * ZZ
            u = TenxL2
            v = Y0 - SxL
            ww = u
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

            PrintLine(pFileNo, FugouD(H(0).L2) & Format(Math.Abs(H(0).L2), "0.000"))

            t = (Y0 + W(0).L2 * PSHi * ZZ)
            u = TenxL2

            Y0L2Tx1 = t

            v = Y0
            ww = u
            PrintLine(pFileNo, "Y " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & aChar & Format(25 * ZZ, "0") & aChar & Format(25 * ZZ, "0") & " 1")
            t = Y0 + r / 2
            u = TenxL2
            PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)
            PrintLine(pFileNo, Format(W(0).L2, FugouU))

        End If
        ' The bottom level is always drawn. Its labels sit r lower than the tick, and the printed
        ' level is gKKatan plus half of gAtu.Tei, matching TenxDOU.
        t = Y0 - 200 * ZZ
        u = TenxDOU
        v = Y0 - SxL
        ww = u
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        u = TenxDOU + r

        PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

        '小段
        PrintLine(pFileNo, FugouD(gKKatan + (gAtu.Tei * 0.5)) & Format(Math.Abs(gKKatan + (gAtu.Tei * 0.5)), "0.000"))

        t = (Y0 + W(0).Btm * PSHi * ZZ)
        u = TenxDOU

        Y0DoUTx1 = t

        v = Y0
        ww = u

        PrintLine(pFileNo, "Y " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & aChar & Format(25 * ZZ, "0") & aChar & Format(25 * ZZ, "0") & " 1")
        t = Y0 + r / 2
        u = TenxDOU + r
        PrintLine(pFileNo, "K " & Format(t, "0") & aChar & Format(u, "0") & KFugou)

        PrintLine(pFileNo, Format(W(0).Btm, FugouU))

        ' The tips are joined into one polyline starting at the top tip. t/u carry the previous
        ' tip, so each segment starts where the last one ended and a skipped level leaves them
        ' unchanged. Each outer branch starts with whichever of H(0).dc, H(0).L2 and H(0).XWL is
        ' largest and orders the remaining tips by further comparisons.
        t = Y0TopTx1
        u = TenxT2

        ' For example, dc = 4, L2 = 3, XWL = 2 and S2 = 1 take this branch and then the L2 ≥ XWL
        ' path, joining the dc, L2, XWL and S2 tips in that order.
        If (H(0).dc >= H(0).XWL And H(0).dc >= (H(0).L2)) Then
            If (Y0KoTx1 > 0) Then
                v = (Y0KoTx1)
                ww = (TenxDouu)
                PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                t = v
                u = ww
            End If
            If (H(0).L2 >= H(0).XWL) Then
                If (Y0L2Tx1 > 0) Then
                    v = (Y0L2Tx1)
                    ww = (TenxL2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0XWLTx1 > 0) Then
                    v = (Y0XWLTx1)
                    ww = (TenxXWL)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
            ElseIf (H(0).L2 >= H(0).S2) Then
                If (Y0XWLTx1 > 0) Then
                    v = (Y0XWLTx1)
                    ww = (TenxXWL)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0L2Tx1 > 0) Then
                    v = (Y0L2Tx1)
                    ww = (TenxL2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
            Else
                If (Y0XWLTx1 > 0) Then
                    v = (Y0XWLTx1)
                    ww = (TenxXWL)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
                If (Y0L2Tx1 > 0) Then
                    v = (Y0L2Tx1)
                    ww = (TenxL2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

            End If

        ElseIf (H(0).L2 >= H(0).XWL And H(0).L2 >= (H(0).dc)) Then

            If (Y0L2Tx1 > 0) Then
                v = (Y0L2Tx1)
                ww = (TenxL2)
                PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                t = v
                u = ww
            End If

            If (H(0).dc >= H(0).XWL) Then
                If (Y0KoTx1 > 0) Then
                    v = (Y0KoTx1)
                    ww = (TenxDouu)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0XWLTx1 > 0) Then
                    v = (Y0XWLTx1)
                    ww = (TenxXWL)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
            ElseIf (H(0).dc >= H(0).S2) Then
                If (Y0XWLTx1 > 0) Then
                    v = (Y0XWLTx1)
                    ww = (TenxXWL)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0KoTx1 > 0) Then
                    v = (Y0KoTx1)
                    ww = (TenxDouu)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
            Else
                If (Y0XWLTx1 > 0) Then
                    v = (Y0XWLTx1)
                    ww = (TenxXWL)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If

                If (Y0KoTx1 > 0) Then
                    v = (Y0KoTx1)
                    ww = (TenxDouu)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
            End If
        ElseIf (H(0).XWL >= H(0).dc And H(0).XWL >= (H(0).L2)) Then

            If (Y0XWLTx1 > 0) Then
                v = (Y0XWLTx1)
                ww = (TenxXWL)
                PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                t = v
                u = ww
            End If

            If (H(0).dc >= H(0).S2 And H(0).dc >= (H(0).L2)) Then

                If (Y0KoTx1 > 0) Then
                    v = (Y0KoTx1)
                    ww = (TenxDouu)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
                If (H(0).L2 >= H(0).S2) Then
                    If (Y0L2Tx1 > 0) Then
                        v = (Y0L2Tx1)
                        ww = (TenxL2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                    If (Y0S2Tx1 > 0) Then
                        v = (Y0S2Tx1)
                        ww = (TenxS2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                Else
                    If (Y0S2Tx1 > 0) Then
                        v = (Y0S2Tx1)
                        ww = (TenxS2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                    If (Y0L2Tx1 > 0) Then
                        v = (Y0L2Tx1)
                        ww = (TenxL2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                End If

            ElseIf (H(0).L2 >= H(0).dc And H(0).L2 >= (H(0).S2)) Then

                If (Y0L2Tx1 > 0) Then
                    v = (Y0L2Tx1)
                    ww = (TenxL2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
                If (H(0).dc >= H(0).S2) Then
                    If (Y0KoTx1 > 0) Then
                        v = (Y0KoTx1)
                        ww = (TenxDouu)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                    If (Y0S2Tx1 > 0) Then
                        v = (Y0S2Tx1)
                        ww = (TenxS2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                Else
                    If (Y0S2Tx1 > 0) Then
                        v = (Y0S2Tx1)
                        ww = (TenxS2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                    If (Y0KoTx1 > 0) Then
                        v = (Y0KoTx1)
                        ww = (TenxDouu)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                End If
            ElseIf (H(0).S2 >= H(0).dc And H(0).S2 >= (H(0).L2)) Then

                If (Y0S2Tx1 > 0) Then
                    v = (Y0S2Tx1)
                    ww = (TenxS2)
                    PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                    t = v
                    u = ww
                End If
                If (H(0).dc >= H(0).L2) Then
                    If (Y0KoTx1 > 0) Then
                        v = (Y0KoTx1)
                        ww = (TenxDouu)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                    If (Y0L2Tx1 > 0) Then
                        v = (Y0L2Tx1)
                        ww = (TenxL2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If
                Else
                    If (Y0L2Tx1 > 0) Then
                        v = (Y0L2Tx1)
                        ww = (TenxL2)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If

                    If (Y0KoTx1 > 0) Then
                        v = (Y0KoTx1)
                        ww = (TenxDouu)
                        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")
                        t = v
                        u = ww
                    End If
                End If

            End If
        End If

        ' The polyline always ends at the bottom tip. It comes from the last drawn middle tip, or
        ' from the top tip when none was drawn.
        v = Y0DoUTx1
        ww = TenxDOU
        PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 0 1")

        'L2小段
        If (NukeL2Sw = 1 And Y0L2Tx1 > 0) Then
            ' When L2 was drawn, a " 1 1" line runs from its tip to the base of the diagram at
            ' (Y0, TenxDOU).
            t = Y0L2Tx1
            u = TenxL2

            v = Y0
            ww = TenxDOU
            PrintLine(pFileNo, "L " & Format(t, "0") & aChar & Format(u, "0") & aChar & Format(v, "0") & aChar & Format(ww, "0") & " 1 1")
        End If

        ' Closing releases pFileNo, so a later FreeFile can hand the same number out again.
        FileClose(pFileNo)

    End Function

End Module
