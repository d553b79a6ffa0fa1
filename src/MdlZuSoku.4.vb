' Writes one scaled cross-section drawing for the wall selected by HekiSw into a new ".pzk" text
' file, and records that file's name in the caller's already-open data file PdtFNo. Each drawing
' record is one line: L, Q, Y and K records carry integer coordinates, and each K record is
' followed by the line of text it places. Geometry comes from the module-level gKJotan, gKKatan,
' gWL, gAtu and gYukoH values, pressures come from d(0), S(0), H(0) and Ji, and the loads come
' from P_1U and P_1S. The function first draws the section outline and its level labels. It then
' lays out, left to right, the inner soil pressure, inner water pressure, Pdw and design load
' diagrams, each one 300 units after the previous. A long-term load diagram is added only when
' 設計Sw is 0.
Partial Module MdlZuSoku

    '=========================================================================
    '   自動設定　数値　（任意Ｓモードのみ）
    '   Pdf用図面作成
    '   Uti=１区間の幅（任意Ｓのみ）
    '=========================================================================
    Public Function SKZ_Pdw(ByVal PdtFNo As Integer, ByVal HekiSw As Integer,
                    ByVal P_1U As Double, ByVal P_1S As Double,
                    ByVal WW As Double, ByVal XWL As Double, ByVal ZHakou As Double,
                    Optional ByVal Uti As Double = 0)

        'KMKeta△、×、RR
        Dim Fmt1 As Double, Fmt2 As Double, Fmt3 As String, Fmt4 As String

        Dim TopY As Double, BtmY As Double, TSBtmY As Double
        Dim TopX As Integer, BtmX As Integer, TSBtmX As Integer,
        P1UW As Integer, P1SW As Integer

        ' In VB.NET "Dim a, b As Integer" types every listed name as Integer, so each coordinate
        ' assigned from a Double expression below is rounded to a whole drawing unit.
        Dim Xit1, Yit1, Xit2, Yit2 As Integer
        Dim UtiW1, UtiWh As Integer
        Dim Yaw1Y, Udx_Y, KJotanY, KatanY, TTEIY, KatanY2, KJotan2 As Integer
        Dim SbetNY, XWLY, dslitY, TTEIY01 As Integer
        Dim LeftX, InLX, InRX, OutRX As Integer
        Dim Udx_Y_1 As Double
        Dim S1 As Integer
        Dim StepH As Double

        ' Fmt1 is used later as the rounding step for the long-term loads, and Fmt3 as the format
        ' string for every pressure and load value, so this call must come before either is used.
        Set_KMKeta(Fmt1, Fmt2, Fmt3, Fmt4)

        ' These three pressure values become the widths of the soil and water diagrams; each
        ' diagram part is drawn only when its value is greater than zero.
        TopY = d(0).Top : BtmY = d(0).Btm : TSBtmY = S(0).Btm

        ' A Uti of 0, or an omitted Uti, means the width is taken from the size arrays: HekiSw 0
        ' uses the first RSz1 entry, 3 the last RSz1 entry, 1 an RSzA entry chosen by SlitSw, and
        ' 2 the last RSzA entry. Any other HekiSw keeps the passed value.
        If Uti < 0.0001 Then
            If HekiSw = 0 Then
                Uti = RSz1(0)
            ElseIf HekiSw = 3 Then
                Uti = RSz1(RNum1 - 1)
            ElseIf HekiSw = 1 Then
                ' SlitSw = 0 picks RSzA(0); any other SlitSw picks RSzA(1).
                If SlitSw = 0 Then
                    Uti = RSzA(0)
                Else
                    Uti = RSzA(1)
                End If
            ElseIf HekiSw = 2 Then
                Uti = RSzA(RNumA - 1)
            End If
        End If

        Dim UtiHM As Integer, UtiS As Double

        ' UtiS is the depth below the inside water level used for the KJotan2 level, capped at
        ' gYukoH.TateA. For example, Uti 2.5 with TateA 2.0 gives UtiS 2.0 and UtiHM 1, and UtiHM
        ' 1 later suppresses the BtmY label at KJotan2.
        UtiS = Uti
        UtiHM = 0
        'Uti寸法（内部）
        If UtiS > gYukoH.TateA Then
            UtiS = gYukoH.TateA
            UtiHM = 1
        End If

        Dim Ut1 As String
        Dim ImgName As String
        ' The name embeds gMCounter before the counter is incremented after the file is opened, so
        ' successive calls write K側Uti0, K側Uti1 and so on, and never reuse a name within a run.
        ImgName = "K側Uti" + Format(gMCounter, "0") + ".pzk"

        ' The entry goes to the caller's file PdtFNo, which must already be open for output; it
        ' ties the image file written below to that data file.
        PrintLine(PdtFNo, "$0                   " & ImgName) 'pdf図面ファイル名を記述

        Dim StartX, StartY As Integer

        StartX = 400 : StartY = 300

        '縮小率
        Dim ZXS As Double
        ' While ZXS stays 1, every "* ZXS" product below equals its unscaled value.
        ZXS = 1

        Dim ZH1 As Integer
        ' ZH1 is the text size given in each K record, and also the vertical step between stacked
        ' caption lines and the unit for label offsets.
        ZH1 = gZM * ZXS

        Dim sspac As String = " "

        Dim FileNo As Integer
        ' FreeFile returns an unused file number, and OpenMode.Output creates the file in APP_PATH
        ' or overwrites an existing file of the same name.
        FileNo = FreeFile()

        FileOpen(FileNo, APP_PATH & "\" & ImgName, OpenMode.Output)

        '出力ファイルのヘッダー部を記述
        PrintLine(FileNo, ImgName & "  β版")
        ' The header is two lines: the image name with "β版", then the fixed line "46 21".
        PrintLine(FileNo, "46 21")

        gMCounter = gMCounter + 1

        ' Drawing units per metre are chosen so that the larger of the section height (gKJotan -
        ' gKKatan) and three inner widths maps to 1500 units. For example, a height of 5 with Uti
        ' 1 gives 1500 / 5 = 300, while Uti 2 gives 1500 / 6 = 250, each rounded by funMarume to a
        ' 0.001 step.
        If gKJotan - gKKatan > Uti * 3 Then
            Udx_Y_1 = funMarume(1500 / (gKJotan - gKKatan), 0.001, 0)
        Else
            Udx_Y_1 = funMarume(1500 / (Uti * 3), 0.001, 0)
        End If

        ' UtiW1 is gAtu.Hanti converted to drawing units and is the leg length of the two inner
        ' corner diagonals; UtiWh is the 10-unit gap between the outline and every leader line.
        UtiW1 = gAtu.Hanti * Udx_Y_1 * ZXS
        UtiWh = 10 * ZXS

        Dim SbetN As Double = 0

        ' Y grows downward from StartY, which sits at level gKJotan, so a level L maps to StartY +
        ' (gKJotan - L) * Udx_Y_1. For example, gKJotan 10, InsideWL 8 and scale 300 give KJotanY
        ' = 300 + 2 * 300 = 900.
        Yaw1Y = StartY
        Udx_Y = StartY + (gKJotan - gWL.InsideWL - gAtu.Futa) * Udx_Y_1 * ZXS

        ' KJotanY is the inside water level, KatanY is gKKatan + gAtu.Tei, TTEIY is the
        ' mid-thickness level gKKatan + Tei/2, KatanY2 is gKKatan itself, and Udx_Y is gAtu.Futa
        ' above the inside water level.
        KJotanY = StartY + (gKJotan - gWL.InsideWL) * Udx_Y_1 * ZXS
        KatanY = StartY + (gKJotan - gKKatan - gAtu.Tei) * Udx_Y_1 * ZXS

        TTEIY = StartY + (gKJotan - gKKatan - gAtu.Tei * 0.5) * Udx_Y_1 * ZXS
        KatanY2 = StartY + (gKJotan - gKKatan) * Udx_Y_1 * ZXS

        ' KJotan2 lies UtiS below the inside water level, so it moves with the capped depth and
        ' not with the raw Uti.
        KJotan2 = StartY + (gKJotan - gWL.InsideWL + UtiS) * Udx_Y_1 * ZXS

        ' The point at level XWL - SbetN is never placed below the mid-thickness line TTEIY. For
        ' example, gKJotan 10, gKKatan 5 and Tei 0.4 put that line at depth 4.8; an XWL of 4 has
        ' depth 6, which is at least 4.8, so SbetNY takes TTEIY.
        If gKJotan - XWL + SbetN >= gKJotan - gKKatan - 0.5 * gAtu.Tei Then
            SbetNY = StartY + (gKJotan - gKKatan - 0.5 * gAtu.Tei) * Udx_Y_1 * ZXS
        Else
            SbetNY = StartY + (gKJotan - XWL + SbetN) * Udx_Y_1 * ZXS
        End If

        ' With SbetN at 0, dslitY and XWLY are the same height; unlike SbetNY, neither is clamped
        ' to TTEIY.
        XWLY = StartY + (gKJotan - XWL) * Udx_Y_1 * ZXS

        dslitY = StartY + (gKJotan - XWL + SbetN) * Udx_Y_1 * ZXS

        ' TTEIY01 is WW above the mid-thickness level and is where the P_1U load is drawn.
        TTEIY01 = StartY + (gKJotan - (gKKatan + gAtu.Tei * 0.5 + WW)) * Udx_Y_1 * ZXS

        LeftX = StartX

        ' The wall thickness on both sides is gAtu.Mae for HekiSw 1, gAtu.Kou for 2, and gAtu.Soku
        ' otherwise. For example, thickness 0.3, Uti 1 and scale 300 give InLX 490, InRX 790 and
        ' OutRX 880.
        If HekiSw = 1 Then
            '前趾側
            InLX = StartX + gAtu.Mae * Udx_Y_1 * ZXS
            InRX = StartX + (gAtu.Mae + Uti) * Udx_Y_1 * ZXS
            OutRX = StartX + (gAtu.Mae + Uti + gAtu.Mae) * Udx_Y_1 * ZXS
        ElseIf HekiSw = 2 Then
            'スパン
            InLX = StartX + gAtu.Kou * Udx_Y_1 * ZXS
            InRX = StartX + (gAtu.Kou + Uti) * Udx_Y_1 * ZXS
            OutRX = StartX + (gAtu.Kou + Uti + gAtu.Kou) * Udx_Y_1 * ZXS
        Else
            'シート側
            InLX = StartX + gAtu.Soku * Udx_Y_1 * ZXS
            InRX = StartX + (gAtu.Soku + Uti) * Udx_Y_1 * ZXS
            OutRX = StartX + (gAtu.Soku + Uti + gAtu.Soku) * Udx_Y_1 * ZXS
        End If

        '******************************
        '   躯体
        '******************************
        Xit1 = LeftX
        ' The outline is traced as ten L segments, each starting where the previous one ended:
        ' outer left wall, bottom, outer right wall, right wall top, inner right face, corner
        ' diagonal, inner floor, corner diagonal, inner left face, and left wall top.
        Yit1 = Yaw1Y
        Xit2 = Xit1
        Yit2 = KatanY2
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = OutRX
        Yit1 = Yit2
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit2 = Xit1
        Yit2 = Yaw1Y
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = InRX
        Yit1 = Yit2
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit2 = Xit1
        ' The inner right face stops UtiW1 above KatanY so that the next segment can run
        ' diagonally to a point UtiW1 left of the wall on the floor line.
        Yit2 = KatanY - UtiW1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2 - UtiW1
        Yit1 = KatanY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' The floor stops UtiW1 short of the inner left face, and the following diagonal rises
        ' UtiW1 to meet that face.
        Xit2 = InLX + UtiW1
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = InLX
        Yit1 = Yit2 - UtiW1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit2 = Xit1
        Yit2 = Yaw1Y
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = LeftX
        Yit1 = Yit2
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' The Q record spans the full inner width between the inside water level and the level
        ' gAtu.Futa above it.
        Xit1 = InLX
        Yit1 = KJotanY
        Xit2 = InRX
        Yit2 = Udx_Y
        PrintLine(FileNo, "Q " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' Both the horizontal and the vertical offset from the inside water level at the inner
        ' left face are UtiS * Udx_Y_1, so this line always runs at 45 degrees down to the KJotan2
        ' level.
        Xit2 = InLX + UtiS * Udx_Y_1 * ZXS
        Yit2 = KJotan2
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        '******************************
        '   右側寸法　KJotan
        '******************************
        Xit1 = OutRX + UtiWh
        ' Right-side level labels share one pattern: a 200-unit leader starting UtiWh right of the
        ' outline, then a K record at the leader's inner end.
        Yit1 = Yaw1Y
        Xit2 = Xit1 + 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' Ut1 is the shared K record suffix: text height and width ZH1 followed by "0 3".
        Ut1 = sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3"

        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

        ' Each level text is FugouD's string for the value, followed by the value's absolute value
        ' with three decimals.
        PrintLine(FileNo, FugouD(gKJotan) & Format(Math.Abs(gKJotan), "0.000"))

        '******************************
        '   右側寸法　内部水位
        '******************************
        Xit1 = OutRX + UtiWh
        Yit1 = KJotanY
        Xit2 = Xit1 + 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' This label is moved 1.1 × ZH1 below its leader.
        Yit1 = KJotanY + ZH1 + ZH1 * 0.1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

        PrintLine(FileNo, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

        '******************************
        '   左側寸法　XWL
        '******************************
        Xit1 = LeftX - UtiWh
        Yit1 = XWLY
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' The XWL text starts 175 units along the 200-unit leader, near its outer end.
        Xit1 = Xit1 - 175 * ZXS
        Yit1 = Yit2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

        PrintLine(FileNo, FugouD(XWL) & Format(Math.Abs(XWL), "0.000"))

        '******************************
        '   水位記号
        '******************************
        Xit1 = LeftX - UtiWh
        ' The water-level mark is a longer leader, an inverted triangle with its tip on XWLY at
        ' LeftX - 250 and a 50-unit top edge, and three bars below it.
        Yit1 = XWLY
        Xit2 = Xit1 - 300 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = LeftX - 250 * ZXS
        Yit1 = XWLY
        Xit2 = Xit1 - 25 * ZXS
        Yit2 = Yit1 - 25 * ZXS
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2 + 50 * ZXS
        Yit1 = Yit2
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit2 = LeftX - 250 * ZXS
        Yit2 = XWLY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' The three bars lie 10, 20 and 30 units below the level, 100, 70 and 50 units long, all
        ' centred on LeftX - 250.
        Xit1 = LeftX - 300 * ZXS
        Yit1 = XWLY + 10 * ZXS
        Xit2 = Xit1 + 100 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = LeftX - 285 * ZXS
        Yit1 = XWLY + 20 * ZXS
        Xit2 = Xit1 + 70 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = LeftX - 275 * ZXS
        Yit1 = XWLY + 30 * ZXS
        Xit2 = Xit1 + 50 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' For a nonzero SbetN, this block adds a label at the XWL - SbetN level, a Y record and a
        ' wall-face line joining that level to XWL, and a two-line "HD" / "2" note.
        If Math.Abs(SbetN) > 0.001 Then

            Xit1 = LeftX - UtiWh
            Yit1 = dslitY
            Xit2 = Xit1 - 200 * ZXS
            Yit2 = Yit1
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            Xit1 = Xit1 - 175 * ZXS
            Yit1 = Yit2 + ZH1 + ZH1 * 0.1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, FugouD(XWL - SbetN) & Format(Math.Abs(XWL - SbetN), "0.000"))

            Xit1 = LeftX - 150 * ZXS
            Yit1 = dslitY
            Xit2 = Xit1
            Yit2 = XWLY
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(50 * ZXS, "0") & " 2")

            Xit1 = LeftX
            Yit1 = dslitY
            Xit2 = Xit1
            Yit2 = XWLY
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            ' The note is centred between dslitY and XWLY when that midpoint, less one text
            ' height, is still below the lowest symbol bar plus one text height; otherwise it is
            ' placed just under the bars.
            If (dslitY + XWLY) / 2 - ZH1 > XWLY + 30 * ZXS + ZH1 Then
                Xit1 = LeftX - 200 * ZXS - UtiWh * 2
                Yit1 = (dslitY + XWLY) / 2
                Xit2 = Xit1 - 100 * ZXS
                Yit2 = Yit1
            Else
                Xit1 = LeftX - 200 * ZXS - UtiWh * 2
                Yit1 = XWLY + 30 * ZXS + ZH1
                Xit2 = Xit1 - 100 * ZXS
                Yit2 = Yit1
            End If

            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            Xit1 = Xit2
            Yit1 = Yit1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, " HD")
            Xit1 = Xit1
            Yit1 = Yit1 + ZH1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

            PrintLine(FileNo, "  2  ")

        End If

        '******************************
        '   右側寸法　KJotan2
        '******************************
        Xit1 = OutRX + UtiWh
        ' The value printed here is the level at KJotan2, that is InsideWL - UtiS.
        Yit1 = KJotan2
        Xit2 = Xit1 + 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

        PrintLine(FileNo, FugouD(gWL.InsideWL - UtiS) & Format(Math.Abs(gWL.InsideWL - UtiS), "0.000"))

        '******************************
        '   右側寸法　底版中心
        '******************************
        Xit1 = OutRX + UtiWh
        Yit1 = TTEIY
        Xit2 = Xit1 + 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

        ' The value printed here is the mid-thickness level gKKatan + Tei/2, the same level as
        ' TTEIY.
        PrintLine(FileNo, FugouD((gKKatan + gAtu.Tei * 0.5)) & Format(Math.Abs((gKKatan + gAtu.Tei * 0.5)), "0.000"))

        '******************************
        '   右側寸法　KKatan
        '******************************
        Xit1 = OutRX + UtiWh
        Yit1 = KatanY2
        Xit2 = Xit1 + 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Yit1 = Yit1 + ZH1 + ZH1 * 0.1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)

        PrintLine(FileNo, FugouD(gKKatan) & Format(Math.Abs(gKKatan), "0.000"))

        '******************************
        '   内空幅寸法
        '******************************
        Xit1 = InLX
        ' The inner width dimension uses two 100-unit extension lines rising above the top at InLX
        ' and InRX, with a Y record between them 25 units above the extension lines' lower ends.
        Yit1 = Yaw1Y + UtiWh
        Xit2 = Xit1
        Yit2 = Yit1 - 100 * ZXS
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = InRX
        Yit1 = Yaw1Y + UtiWh
        Xit2 = Xit1
        Yit2 = Yit1 - 100 * ZXS
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = InLX
        Yit1 = Yit2 + 25 * ZXS
        Xit2 = InRX
        Yit2 = Yit1
        PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(50 * ZXS, "0") & " 2")

        ' The Uti text is shifted 1.25 × ZH1 left of the midpoint between the inner faces.
        Xit1 = (InLX + InRX) / 2 - 2.5 * ZH1 * 0.5
        Yit1 = Yit1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, Format(Uti, "0.000"))

        Xit1 = LeftX
        Yit1 = TTEIY
        Xit2 = OutRX
        Yit2 = Yit1
        ' A line crosses the full section width at TTEIY; it is the only L record here with 1
        ' rather than 0 in the next-to-last field.
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 1 1")

        ' Pressures and loads become horizontal widths through PSHi, and because the targets are
        ' Integer the widths are rounded to whole units.
        TopX = TopY * PSHi * ZXS
        BtmX = BtmY * PSHi * ZXS
        TSBtmX = TSBtmY * PSHi * ZXS
        P1UW = P_1U * PSHi * ZXS
        P1SW = P_1S * PSHi * ZXS

        '******************************
        '   内部土圧
        '******************************
        StartX = OutRX + 300 * ZXS
        Xit1 = StartX
        Yit1 = KatanY2 + 200 * ZXS
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, "内部土圧")
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, "   D")

        ' The diagram axis runs from the mid-thickness line up to the inside water level.
        Xit1 = StartX
        Yit1 = TTEIY
        Xit2 = Xit1
        Yit2 = KJotanY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = StartX
        Yit1 = KJotanY
        ' When TopY is not positive, neither the Y record nor the label is written at the inside
        ' water level.
        If TopY > 0 Then
            Xit1 = StartX + TopX
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
            Xit1 = StartX + ZH1 * 0.5
            Yit1 = KJotanY
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, Format(TopY, Fmt3))
        End If

        ' The soil pressure shape slopes from TopX at the inside water level to BtmX at KJotan2,
        ' then stays at BtmX down to TTEIY, with BtmY labelled at both ends of the constant part.
        If BtmY > 0 Then
            Xit1 = StartX + TopX
            Yit1 = KJotanY
            Xit2 = StartX + BtmX
            Yit2 = KJotan2
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            Xit1 = Xit2
            Yit1 = KJotan2
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")

            ' The BtmY label at KJotan2 is skipped when UtiS was capped by gYukoH.TateA.
            If UtiHM = 0 Then
                Xit1 = StartX + ZH1 * 0.5
                Yit1 = KJotan2
                PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
                PrintLine(FileNo, Format(BtmY, Fmt3))
            End If

            Xit1 = StartX + BtmX
            Yit1 = KJotan2
            Xit2 = Xit1
            Yit2 = TTEIY
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            Xit1 = StartX + BtmX
            Yit1 = TTEIY
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")

            Xit1 = StartX + ZH1 * 0.5
            Yit1 = TTEIY + 1.1 * ZH1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, Format(BtmY, Fmt3))
        End If

        ' The next diagram is moved right by the wider of this diagram's width and 3.5 × ZH1,
        ' which keeps room for labels after narrow diagrams.
        If BtmX > 3.5 * ZH1 Then
            StartX = StartX + BtmX
        Else
            StartX = StartX + 3.5 * ZH1
        End If

        '******************************
        '   内部水圧
        '******************************
        StartX = StartX + 300 * ZXS
        Xit1 = StartX
        Yit1 = KatanY2 + 200 * ZXS
        ' When SbetN is positive, an extra first caption Mj波の谷M is written and the symbol line
        ' becomes S' instead of S.
        If SbetN > 0.001 Then
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
            PrintLine(FileNo, Mj波の谷M)
        End If
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, "内部水圧")
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        If SbetN > 0.001 Then
            PrintLine(FileNo, "   S'")
        Else
            PrintLine(FileNo, "   S")
        End If

        Xit1 = StartX
        Yit1 = KJotanY
        Xit2 = Xit1
        Yit2 = TTEIY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' The water pressure grows from zero at the inside water level to TSBtmX at SbetNY, then
        ' stays constant down to TTEIY; TSBtmY is labelled at both heights.
        If TSBtmY > 0 Then
            Xit1 = StartX
            Yit1 = KJotanY
            Xit2 = StartX + TSBtmX
            Yit2 = SbetNY
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            Xit1 = StartX + TSBtmX
            Yit1 = SbetNY
            Xit2 = Xit1
            Yit2 = TTEIY
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            Xit1 = StartX + TSBtmX
            Yit1 = SbetNY
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")

            Xit1 = StartX + ZH1 * 0.5
            Yit1 = SbetNY
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, Format(TSBtmY, Fmt3))

            Xit1 = StartX + TSBtmX
            Yit1 = TTEIY
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")

            Xit1 = StartX + ZH1 * 0.5
            Yit1 = TTEIY + 1.1 * ZH1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, Format(TSBtmY, Fmt3))
        End If

        ' The level leaders for this diagram sit on its left side, with the text at each leader's
        ' outer end.
        Xit1 = StartX - UtiWh
        Yit1 = KJotanY
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2
        Yit1 = Yit2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

        Xit1 = StartX - UtiWh
        Yit1 = dslitY
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' This is the negation of the condition at SbetNY: the XWL - SbetN text is written only
        ' when that point was not clamped to TTEIY, because the TTEIY leader below already carries
        ' a label at that height.
        If Not (gKJotan - XWL + SbetN >= gKJotan - gKKatan - 0.5 * gAtu.Tei) Then
            Xit1 = Xit2
            Yit1 = Yit2
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, FugouD(XWL - SbetN) & Format(Math.Abs(XWL - SbetN), "0.000"))
        End If

        Xit1 = StartX - UtiWh
        Yit1 = TTEIY
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2
        Yit1 = Yit2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

        ' The offset rule is the same as after the soil diagram, using TSBtmX.
        If TSBtmX > 3.5 * ZH1 Then
            StartX = StartX + TSBtmX
        Else
            StartX = StartX + 3.5 * ZH1
        End If

        '******************************
        '   動水圧
        '******************************
        StartX = StartX + 300 * ZXS
        Xit1 = StartX
        Yit1 = KatanY2 + 200 * ZXS
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, "動水圧")
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, "  Pdw")

        Xit1 = StartX
        ' Math.Min picks whichever of the two points is higher, because smaller Y is higher on the
        ' drawing.
        Yit1 = Math.Min(KJotanY, dslitY)
        Xit2 = Xit1
        Yit2 = TTEIY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = StartX + Ji.S2 * PSHi * ZXS
        Yit1 = SbetNY
        Xit2 = StartX
        Yit2 = Yit1
        ' The Y records for Ji values are skipped when a value is 1e-8 or less, but each value's
        ' label is written in every case.
        If Ji.S2 > 0.00000001 Then
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
        End If
        Xit1 = StartX + ZH1 * 0.5
        Yit1 = SbetNY
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, Format(Ji.S2, Fmt3))

        Xit1 = StartX + Ji.dc * PSHi * ZXS
        Yit1 = KJotan2
        Xit2 = StartX
        Yit2 = Yit1
        If Ji.dc > 0.00000001 Then
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
        End If
        Xit1 = StartX + ZH1 * 0.5
        Yit1 = KJotan2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, Format(Ji.dc, Fmt3))

        Xit1 = StartX + Ji.Btm * PSHi * ZXS
        Yit1 = TTEIY
        Xit2 = StartX
        Yit2 = Yit1
        If Ji.Btm > 0.00000001 Then
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
        End If
        Xit1 = StartX + ZH1 * 0.5
        Yit1 = TTEIY + 1.1 * ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, Format(Ji.Btm, Fmt3))

        ' The curve has 50 straight segments starting at dslitY, each StepH deep. For example,
        ' |H(0).S2 - H(0).Btm| = 5 gives StepH 0.1, and segment k joins the CalcPdw widths at
        ' levels XWL - SbetN - 0.1k and XWL - SbetN - 0.1(k+1).
        StepH = Math.Abs(H(0).S2 - H(0).Btm) / 50

        For S1 = 0 To 49

            Xit1 = StartX + CalcPdw(XWL - SbetN, XWL - SbetN - StepH * S1) * PSHi * ZXS
            Yit1 = dslitY + StepH * S1 * Udx_Y_1 * ZXS
            Xit2 = StartX + CalcPdw(XWL - SbetN, XWL - SbetN - StepH * (S1 + 1)) * PSHi * ZXS
            Yit2 = dslitY + StepH * (S1 + 1) * Udx_Y_1 * ZXS

            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Next S1

        Xit1 = StartX - UtiWh
        ' These leader heights come from Get_ZuH for H(0) levels, added to Yaw1Y, and not from the
        ' precomputed Y values.
        Yit1 = Yaw1Y + Get_ZuH(H(0).XWL, gKJotan, Udx_Y_1 * ZXS)
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2
        Yit1 = Yit2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, FugouD(XWL) & Format(Math.Abs(XWL - SbetN), "0.000"))

        Xit1 = StartX - UtiWh
        Yit1 = Yaw1Y + Get_ZuH(H(0).dc, gKJotan, Udx_Y_1 * ZXS)
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2
        Yit1 = Yit2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, FugouD(H(0).dc) & Format(Math.Abs(H(0).dc), "0.000"))

        Xit1 = StartX - UtiWh
        Yit1 = Yaw1Y + Get_ZuH(H(0).Btm, gKJotan, Udx_Y_1 * ZXS)
        Xit2 = Xit1 - 200 * ZXS
        Yit2 = Yit1
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        Xit1 = Xit2
        Yit1 = Yit2
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, FugouD(H(0).Btm) & Format(Math.Abs(H(0).Btm), "0.000"))

        ' The offset uses Ji.Btm's width, or 3.5 × ZH1 if that width is smaller.
        If Ji.Btm * PSHi * ZXS > 3.5 * ZH1 Then
            StartX = StartX + Ji.Btm * PSHi * ZXS
        Else
            StartX = StartX + 3.5 * ZH1
        End If

        '******************************
        '   設計荷重
        '******************************
        Dim szFuro(3) As String
        ' 設計Sw 1 gives the captions "設計荷重" / "W"; any other value gives "設計荷重" / "(短期荷重)". The
        ' first caption line is empty in both cases.
        If 設計Sw = 1 Then
            szFuro(1) = ""
            szFuro(2) = "設計荷重"
            szFuro(3) = "   W"
        Else
            szFuro(1) = ""
            szFuro(2) = "設計荷重"
            szFuro(3) = "(短期荷重)"
        End If

        StartX = StartX + 300 * ZXS
        Xit1 = StartX
        Yit1 = KatanY2 + 200 * ZXS
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, szFuro(1))
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, szFuro(2))
        Yit1 = Yit1 + ZH1
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
        PrintLine(FileNo, szFuro(3))

        ' A negative P_1S arrow points left, so the axis is moved right by its width to keep it
        ' clear of the previous diagram.
        If P_1S < 0 Then
            StartX = StartX + Math.Abs(P1SW)
        End If

        Xit1 = StartX
        Yit1 = TTEIY01
        Xit2 = Xit1
        Yit2 = TTEIY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        If Math.Abs(P_1U) > 0.00001 Then
            Xit1 = StartX + P1UW
            Yit1 = TTEIY01
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
            If P_1U > 0.00001 Then
                Xit1 = StartX + ZH1 * 0.5
                Yit1 = TTEIY01
            Else
                ' A negative P_1U label is moved left by half a text height per character of its
                ' formatted value, which ends it near the axis.
                Xit1 = StartX - Len(Format(P_1U, Fmt3)) * ZH1 * 0.5
                Yit1 = TTEIY01
            End If
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, Format(P_1U, Fmt3))
        End If

        If Math.Abs(P_1S) > 0.00001 Then
            Xit1 = StartX + P1SW
            Yit1 = TTEIY
            Xit2 = StartX
            Yit2 = Yit1
            PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
            If P_1S > 0.00001 Then
                Xit1 = StartX + ZH1 * 0.5
                Yit1 = TTEIY + 1.1 * ZH1
            Else
                ' A negative P_1S label starts at the arrow's left tip.
                Xit1 = StartX + P1SW
                Yit1 = TTEIY + 1.1 * ZH1
            End If
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, Format(P_1S, Fmt3))
        End If

        ' The sloped line joins the P_1U arrow end at TTEIY01 to the P_1S arrow end at TTEIY.
        Xit1 = StartX + P1UW
        Yit1 = TTEIY01
        Xit2 = StartX + P1SW
        Yit2 = TTEIY
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

        ' Level leaders go on the left when P_1S is not negative, with the text at the far end;
        ' otherwise they go on the right of the axis, with the text at the near end.
        If P_1S >= 0 Then
            Xit1 = StartX - UtiWh
            Yit1 = TTEIY01
            Xit2 = Xit1 - 200 * ZXS
            Yit2 = Yit1
        Else
            Xit1 = StartX + UtiWh
            Yit1 = TTEIY01
            Xit2 = Xit1 + 200 * ZXS
            Yit2 = Yit1
        End If
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")
        If P_1S >= 0 Then
            Xit1 = Xit2
            Yit1 = Yit2
        End If
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        ' The upper level printed is gKKatan + Tei/2 + U(9).
        PrintLine(FileNo, FugouD(gKKatan + gAtu.Tei * 0.5 + U(9)) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5 + U(9)), "0.000"))

        If P_1S >= 0 Then
            Xit1 = StartX - UtiWh
            Yit1 = TTEIY
            Xit2 = Xit1 - 200 * ZXS
            Yit2 = Yit1
        Else
            Xit1 = StartX + UtiWh
            Yit1 = TTEIY
            Xit2 = Xit1 + 200 * ZXS
            Yit2 = Yit1
        End If
        PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")
        If P_1S >= 0 Then
            Xit1 = Xit2
            Yit1 = Yit2
        End If
        PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
        PrintLine(FileNo, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

        ' The offset uses the larger of the two loads; for two negative loads this falls back to
        ' 3.5 × ZH1.
        If Math.Max(P_1U, P_1S) * PSHi * ZXS > 3.5 * ZH1 Then
            StartX = StartX + Math.Max(P_1U, P_1S) * PSHi * ZXS
        Else
            StartX = StartX + 3.5 * ZH1
        End If

        '******************************
        '   設計荷重（長期荷重に換算）
        '******************************
        If 設計Sw = 0 Then
            ' Long-term values are the design loads divided by 1.5, rounded with the Fmt1 step;
            ' for example, P_1U = 30 gives 20.
            Dim P1UL As Double = funMarume(P_1U / 1.5, Fmt1, 0)
            Dim P1SL As Double = funMarume(P_1S / 1.5, Fmt1, 0)
            Dim P1ULW As Integer = P1UL * PSHi * ZXS
            Dim P1SLW As Integer = P1SL * PSHi * ZXS

            szFuro(1) = "設計荷重"
            szFuro(2) = "   W"
            szFuro(3) = "(長期荷重に換算)"

            StartX = StartX + 300 * ZXS
            Xit1 = StartX
            Yit1 = KatanY2 + 200 * ZXS
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
            PrintLine(FileNo, szFuro(1))
            Yit1 = Yit1 + ZH1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
            PrintLine(FileNo, szFuro(2))
            Yit1 = Yit1 + ZH1
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(ZH1, "0") & sspac & Format(ZH1, "0") & " 0 3")
            PrintLine(FileNo, szFuro(3))

            ' The rule is the same as for P_1S: a negative value moves the axis right by that
            ' arrow's width.
            If P1SL < 0 Then
                StartX = StartX + Math.Abs(P1SLW)
            End If

            Xit1 = StartX
            Yit1 = TTEIY01
            Xit2 = Xit1
            Yit2 = TTEIY
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            If Math.Abs(P1UL) > 0.00001 Then
                Xit1 = StartX + P1ULW
                Yit1 = TTEIY01
                Xit2 = StartX
                Yit2 = Yit1
                PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
                If P1UL > 0.00001 Then
                    Xit1 = StartX + ZH1 * 0.5
                    Yit1 = TTEIY01
                Else
                    Xit1 = StartX - Len(Format(P1UL, Fmt3)) * ZH1 * 0.5
                    Yit1 = TTEIY01
                End If
                PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
                PrintLine(FileNo, Format(P1UL, Fmt3))
            End If

            If Math.Abs(P1SL) > 0.00001 Then
                Xit1 = StartX + P1SLW
                Yit1 = TTEIY
                Xit2 = StartX
                Yit2 = Yit1
                PrintLine(FileNo, "Y " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & sspac & Format(25 * ZXS, "0") & sspac & Format(25 * ZXS, "0") & " 1")
                If P1SL > 0.00001 Then
                    Xit1 = StartX + ZH1 * 0.5
                    Yit1 = TTEIY + 1.1 * ZH1
                Else
                    Xit1 = StartX + P1SLW
                    Yit1 = TTEIY + 1.1 * ZH1
                End If
                PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
                PrintLine(FileNo, Format(P1SL, Fmt3))
            End If

            Xit1 = StartX + P1ULW
            Yit1 = TTEIY01
            Xit2 = StartX + P1SLW
            Yit2 = TTEIY
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")

            ' The leader side is still chosen by P_1S, whose sign is unchanged by the division by
            ' 1.5.
            If P_1S >= 0 Then
                Xit1 = StartX - UtiWh
                Yit1 = TTEIY01
                Xit2 = Xit1 - 200 * ZXS
                Yit2 = Yit1
            Else
                Xit1 = StartX + UtiWh
                Yit1 = TTEIY01
                Xit2 = Xit1 + 200 * ZXS
                Yit2 = Yit1
            End If
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")
            If P_1S >= 0 Then
                Xit1 = Xit2
                Yit1 = Yit2
            End If
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, FugouD(gKKatan + gAtu.Tei * 0.5 + U(9)) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5 + U(9)), "0.000"))

            If P_1S >= 0 Then
                Xit1 = StartX - UtiWh
                Yit1 = TTEIY
                Xit2 = Xit1 - 200 * ZXS
                Yit2 = Yit1
            Else
                Xit1 = StartX + UtiWh
                Yit1 = TTEIY
                Xit2 = Xit1 + 200 * ZXS
                Yit2 = Yit1
            End If
            PrintLine(FileNo, "L " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & sspac & Format(Xit2, "0") & sspac & Format(Yit2, "0") & " 0 1")
            If P_1S >= 0 Then
                Xit1 = Xit2
                Yit1 = Yit2
            End If
            PrintLine(FileNo, "K " & Format(Xit1, "0") & sspac & Format(Yit1, "0") & Ut1)
            PrintLine(FileNo, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))
        End If

        ' No offset follows the last diagram; closing the file ends its output, and the name was
        ' already recorded in PdtFNo.
        FileClose(FileNo)

    End Function

End Module
