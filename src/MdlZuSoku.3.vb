' Writes a load-diagram drawing for one cross-section as a text file of drawing records, and
' writes a reference to that file into the caller's already-open file PdtFNo. SKZ first settles
' the span Uti, taking it from RSz1 or RSzA when none is passed, and clips a copy of it to
' gYukoH.TateA. It then picks one scale factor so that the larger of the section height and three
' times Uti spans 1500 drawing units. Next it emits the section outline, elevation leaders and a
' water-level symbol, followed by pressure diagrams laid out left to right in columns whose x
' position X_Zu moves on after each one; KouseiSw and 設計Sw decide which columns appear. All
' geometry comes from module-level values such as gKJotan, gKKatan, gAtu and gWL, and the file
' name carries gMCounter, which each call increments.
Partial Module MdlZuSoku

    '==========================================================================================
    '   途中改修。
    '   2014/05/24
    '==========================================================================================
    Function SKZ(ByVal PdtFNo As Integer, ByVal PDU As Double, ByVal PDS As Double, ByVal PS1 As Double, ByVal PS2 As Double, ByVal PSD As Double, ByVal P_1U As Double, ByVal P_1S As Double, _
                ByVal P_2U As Double, ByVal P_2S As Double, ByVal WW As Double, ByVal KouseiSw As Integer, ByVal XWL As Double, ByVal ZHakou As Double, ByVal HekiSw As Integer, _
                Optional ByVal Uti As Double = 0.0#)   'KouseiSw=条件毎の識別フラグ

        Dim DXk As Double = 0
        Dim DXs As Double = 0
        Dim Fuhou As String = Nothing
        Dim Fuhos As String = Nothing
        Dim WKVG As Integer
        ' LenMoji, LenMoji1 to LenMoji7 and PS2DY hold the drawn lengths of the nine pressure
        ' parameters after scaling; their numbering does not follow the parameter order, so check
        ' the assignments further down before reusing one.
        Dim LenMoji As Integer
        Dim LenMoji1 As Integer
        Dim LenMoji2 As Integer
        Dim LenMoji3 As Integer
        Dim LenMoji4 As Integer
        Dim LenMoji5 As Integer
        Dim LenMoji6 As Integer
        Dim LenMoji7 As Integer
        Dim PS2DY As Integer

        ' X_Zu starts as the left edge of the section outline and is later reused as the x
        ' position of the pressure-diagram column being drawn.
        Dim X_Zu As Integer
        Dim Y_Zu As Integer
        ' Kscale multiplies every offset, length and the text size Zmax; at 1.0 it changes
        ' nothing, but another value would scale the whole drawing, text included.
        Dim Kscale As Double
        ' SKscale is only the field separator placed between numbers in each record.
        Dim SKscale As String
        Dim Zmax As Integer

        Dim SK As String
        Dim Tmp_YQ As Double

        ' After this call Fuhou serves as the Format pattern for every pressure value printed
        ' below; DXk, DXs and Fuhos are not read again in this function.
        Call Set_KMKeta(DXk, DXs, Fuhou, Fuhos)
        Dim DXtQ0 As Double

        ' Uti2 is a clipped copy of Uti and is used only for the diagonal line, the YmaxS level
        ' and its label; the inner width and the printed span still use the unclipped Uti.
        Dim Uti2 As Double
        ' Set to 1 when Uti2 had to be clipped; the D diagram then leaves out the pressure label
        ' at YmaxS.
        Dim Sign_generic As Integer

        ' Integer drawing coordinates. Vertical ones are measured downward from UT, which stands
        ' for gKJotan, so a larger value is a lower elevation.
        Dim WLU As Integer
        Dim YmaxU As Integer
        Dim UT As Integer
        Dim WLK As Integer
        Dim KTateW As Integer
        Dim VIS_P As Integer
        Dim VIS_H As Integer
        Dim WLS As Integer
        Dim YmaxS As Integer
        Dim WLd As Integer
        Dim YmaxD As Integer
        Dim DT As Integer
        Dim WLKU As Integer
        Dim WLS_Mini As Integer
        Dim WLS_Maxi As Integer
        Dim QK_1 As Integer
        Dim Q1_1 As Integer

        ' Bu and bs11 are the first point (x1, y1), bS1 and Bs the second point (x2, y2) of each
        ' record written; many records reassign only one pair, so they reuse an end of the
        ' previous record.
        Dim Bu As Integer
        Dim Bs As Integer
        Dim bS1 As Integer
        Dim bs11 As Integer

        ' Header lines go to PdtFNo only for KouseiSw 3 to 6; the "$1"/"$0" prefix and the title
        ' differ between the 3,5 pair and the 4,6 pair, and other values write no header.
        Select Case KouseiSw
            Case 3, 5
                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01    荷重図 断面破壊")
            Case 4, 6
                PrintLine(PdtFNo, "$0  L2.pfm")
                PrintLine(PdtFNo, "01    荷重図 使用性")
        End Select


        ' A Uti below 0.0001, including the default 0, is replaced. HekiSw 0 takes RSz1(0) and 3
        ' takes the last RSz1 entry (index RNum1 - 1). HekiSw 1 takes RSzA(0) or RSzA(1) by
        ' SlitSw, and 2 takes the last RSzA entry. Any other HekiSw keeps the value passed in.
        If Uti < 0.0001 Then
            If HekiSw = 0 Then
                Uti = RSz1(0)
            ElseIf HekiSw = 3 Then
                Uti = RSz1(RNum1 - 1)
            ElseIf HekiSw = 1 Then
                If SlitSw = 0 Then
                    Uti = RSzA(0)
                Else
                    Uti = RSzA(1)
                End If
            ElseIf HekiSw = 2 Then
                Uti = RSzA(RNumA - 1)
            End If
        End If

        Uti2 = Uti

        Sign_generic = 0

        ' Example: TateA 2.0 and Uti 3.5 give Uti2 = 2.0 and Sign_generic = 1; Uti 1.5 leaves Uti2
        ' = 1.5 and the flag 0.
        If Uti2 > gYukoH.TateA Then
            Uti2 = gYukoH.TateA
            Sign_generic = 1
        End If
        ' WKVG decides both the divisor for DXtQ0 and the two label lines in the ZHakou block: 0
        ' gives divisor 2 with "H1/3" and "2", 1 gives divisor 3 with "Hmax" and "3", any other
        ' value divisor 3 with " HD" and "3". 設計Sw = 0 forces 0; Math.Abs lets KouseiSw -8 take
        ' the same branch as 8.
        If 設計Sw = 0 Then
            WKVG = 0
        ElseIf Math.Abs(KouseiSw) = 8 Then
            WKVG = HD_HSw
        Else
            WKVG = HDSw
        End If
        If WKVG = 0 Then
            ' Example: ZHakou 1.2 gives DXtQ0 0.6 here and 0.4 in the other branch, before
            ' funMarume is applied with 0.001.
            DXtQ0 = funMarume(ZHakou / 2.0#, 0.001, 0)
        Else
            DXtQ0 = funMarume(ZHakou / 3.0#, 0.001, 0)
        End If

        Dim SKtalL As String
        ' The name uses gMCounter before it is incremented, so the reference written to PdtFNo and
        ' the file opened below carry the same number; gMCounter 5 gives "K側Uti5.pzk".
        SKtalL = "K側" & "Uti" & Format(gMCounter, "0") & ".pzk"
        PrintLine(PdtFNo, "$0                   " & SKtalL)
        Dim FNoK As Integer

        X_Zu = 400
        Y_Zu = 300
        Kscale = 1.0#
        SKscale = " "

        Zmax = CType((gZM * Kscale), Integer)

        ' FreeFile returns a file number not in use, so FNoK cannot collide with the caller's
        ' PdtFNo that is still open.
        FNoK = FreeFile()
        ' OpenMode.Output creates the file in APP_PATH or overwrites an existing one of the same
        ' name.
        FileOpen(FNoK, APP_PATH & "\" & SKtalL, OpenMode.Output)
        PrintLine(FNoK, SKtalL & "  β版")
        PrintLine(FNoK, "46 21")

        ' Incremented only after the name is built, so the next call writes a new file instead of
        ' overwriting this one.
        gMCounter = gMCounter + 1

        ' Tmp_YQ, the drawing units per unit of elevation, maps the larger of the section height
        ' and 3 × Uti onto 1500 units. Example: gKJotan 3.0, gKKatan -2.0, Uti 1.0 give 5.0 > 3.0,
        ' so Tmp_YQ = 1500/5 = 300 and the bottom lands at 300 + 5 × 300 = 1800. With Uti 2.0, 6.0
        ' wins and Tmp_YQ = 250. Equal values take the Uti branch and give the same result.
        If gKJotan - gKKatan > Uti * 3.0# Then
            Tmp_YQ = funMarume(1500 / (gKJotan - gKKatan), 0.001, 0)
        Else
            Tmp_YQ = funMarume(1500 / (Uti * 3.0#), 0.001, 0)
        End If

        ' WLU, gAtu.Hanti in drawing units, is the size of the two diagonal corners where the
        ' inner faces meet the level VIS_P. YmaxU is the 10-unit gap kept between the outline and
        ' each leader line.
        WLU = CType((gAtu.Hanti * Tmp_YQ * Kscale), Integer)
        YmaxU = CType((10.0# * Kscale), Integer)
        UT = Y_Zu
        ' CType from Double to Integer rounds to nearest with halves to even, so each coordinate
        ' can differ by one unit from plain truncation. WLK lies gAtu.Futa above the InsideWL
        ' level, KTateW at that level.
        WLK = CType((Y_Zu + ((gKJotan - gWL.InsideWL) - gAtu.Futa) * Tmp_YQ * Kscale), Integer)
        KTateW = CType((Y_Zu + (gKJotan - gWL.InsideWL) * Tmp_YQ * Kscale), Integer)
        ' VIS_P lies gAtu.Tei above the bottom and VIS_H half of gAtu.Tei above it; WLS is the
        ' bottom at gKKatan. YmaxS lies Uti2 below the InsideWL level.
        VIS_P = CType((Y_Zu + (gKJotan - gKKatan - gAtu.Tei) * Tmp_YQ * Kscale), Integer)
        VIS_H = CType((Y_Zu + (gKJotan - gKKatan - gAtu.Tei * 0.5) * Tmp_YQ * Kscale), Integer)
        WLS = CType((Y_Zu + (gKJotan - gKKatan) * Tmp_YQ * Kscale), Integer)
        YmaxS = CType((Y_Zu + ((gKJotan - gWL.InsideWL) + Uti2) * Tmp_YQ * Kscale), Integer)

        ' WLd is the XWL - DXtQ0 level, clamped so it never falls below VIS_H. Example: gKJotan 3,
        ' XWL 0.5, DXtQ0 0.6 give depth 3.1; gKKatan -2 and Tei 0.4 give 4.8. Since 3.1 < 4.8, WLd
        ' uses 3.1; with DXtQ0 2.5 the depth 5.0 ≥ 4.8 and WLd sits at VIS_H.
        If gKJotan - XWL + DXtQ0 >= gKJotan - gKKatan - 0.5 * gAtu.Tei Then
            WLd = CType((Y_Zu + (gKJotan - gKKatan - 0.5 * gAtu.Tei) * Tmp_YQ * Kscale), Integer)
        Else
            WLd = CType((Y_Zu + (gKJotan - XWL + DXtQ0) * Tmp_YQ * Kscale), Integer)
        End If

        ' YmaxD is the XWL level. DT is the unclamped XWL - DXtQ0 level and is used only in the
        ' ZHakou block. WLKU, the top of the W diagrams, lies at gKKatan + Tei/2 + WW.
        YmaxD = CType((Y_Zu + (gKJotan - XWL) * Tmp_YQ * Kscale), Integer)
        DT = CType((Y_Zu + (gKJotan - XWL + DXtQ0) * Tmp_YQ * Kscale), Integer)
        WLKU = CType((Y_Zu + (gKJotan - (gKKatan + gAtu.Tei * 0.5 + WW)) * Tmp_YQ * Kscale), Integer)
        WLS_Mini = X_Zu

        ' HekiSw chooses one width for both sides of the outline: gAtu.Mae for 1, gAtu.Kou for 2,
        ' gAtu.Soku otherwise. WLS_Maxi is that width from the left edge, QK_1 adds Uti, and Q1_1
        ' adds the width again for the right outer edge.
        If HekiSw = 1 Then
            WLS_Maxi = CType((X_Zu + (gAtu.Mae) * Tmp_YQ * Kscale), Integer)
            QK_1 = CType((X_Zu + (gAtu.Mae + Uti) * Tmp_YQ * Kscale), Integer)
            Q1_1 = CType((X_Zu + ((gAtu.Mae + Uti) + (gAtu.Mae)) * Tmp_YQ * Kscale), Integer)
        ElseIf HekiSw = 2 Then
            WLS_Maxi = CType((X_Zu + (gAtu.Kou) * Tmp_YQ * Kscale), Integer)
            QK_1 = CType((X_Zu + (gAtu.Kou + Uti) * Tmp_YQ * Kscale), Integer)
            Q1_1 = CType((X_Zu + ((gAtu.Kou + Uti) + (gAtu.Kou)) * Tmp_YQ * Kscale), Integer)
        Else
            WLS_Maxi = CType((X_Zu + (gAtu.Soku) * Tmp_YQ * Kscale), Integer)
            QK_1 = CType((X_Zu + (gAtu.Soku + Uti) * Tmp_YQ * Kscale), Integer)
            Q1_1 = CType((X_Zu + ((gAtu.Soku + Uti) + (gAtu.Soku)) * Tmp_YQ * Kscale), Integer)
        End If

        '--L
        Bu = WLS_Mini : bs11 = UT
        ' The ten L records below form one closed outline. Each changes only one endpoint, so
        ' consecutive segments share a corner. The order is: left edge down, bottom, right edge
        ' up, right top, right inner face down, diagonal corner, line across at VIS_P, left
        ' diagonal, left inner face up, left top. Reordering the assignments breaks the chain.
        bS1 = Bu : Bs = WLS
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = Q1_1 : bs11 = Bs
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        bS1 = Bu : Bs = UT
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = QK_1 : bs11 = Bs
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        bS1 = Bu : Bs = VIS_P - WLU
        ' The inner face stops WLU above VIS_P, and the next record goes WLU across and WLU down,
        ' giving a 45-degree corner.
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = bS1 - WLU : bs11 = VIS_P
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        bS1 = WLS_Maxi + WLU : Bs = bs11
        ' The line across at VIS_P runs between the two diagonal ends, WLU inside each inner face.
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = WLS_Maxi : bs11 = Bs - WLU
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        bS1 = Bu : Bs = UT
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = WLS_Mini : bs11 = Bs
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--Q
        Bu = WLS_Maxi : bs11 = KTateW
        ' The Q record spans from the left inner face at the InsideWL level to the right inner
        ' face at WLK.
        bS1 = QK_1 : Bs = WLK
        PrintLine(FNoK, "Q " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")
        ' Keeping Bu and bs11 from the Q record, this line goes Uti2 across and Uti2 down from the
        ' left inner face at InsideWL, ending exactly at YmaxS, so it always runs at 45 degrees.
        bS1 = CType((WLS_Maxi + (Uti2) * Tmp_YQ * Kscale), Integer) : Bs = YmaxS
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = Q1_1 + YmaxU : bs11 = UT
        ' Leaders on the right start YmaxU past Q1_1 and run 200 units; the K record that follows
        ' puts its text at the leader start.
        bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--K
        SK = SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3"
        ' SK is the shared tail of every K record: text width and height Zmax and the fixed " 0
        ' 3". Each K record is followed by exactly one line holding its text.
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        ' FugouD supplies the sign prefix, and the value itself is written as an absolute number
        ' with three decimals.
        PrintLine(FNoK, FugouD(gKJotan) & Format(Math.Abs(gKJotan), "0.000"))

        '--L
        Bu = Q1_1 + YmaxU : bs11 = KTateW
        bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--K
        bs11 = CType((KTateW + Zmax + Zmax * 0.1), Integer)
        ' This text is placed 1.1 × Zmax below the InsideWL leader, that is under the line.
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        PrintLine(FNoK, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

        '--L
        Bu = WLS_Mini - YmaxU : bs11 = YmaxD
        ' The XWL leader runs leftward from YmaxU left of the outline; its text starts 175 units
        ' left of the leader start.
        bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--K
        Bu = CType((Bu - 175 * Kscale), Integer) : bs11 = Bs
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        PrintLine(FNoK, FugouD(XWL) & Format(Math.Abs(XWL), "0.000"))

        '--L
        Bu = WLS_Mini - YmaxU : bs11 = YmaxD
        ' A second, 300-unit leader on the same level carries the water-level symbol drawn next.
        bS1 = CType((Bu - 300 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = CType((WLS_Mini - 250 * Kscale), Integer) : bs11 = YmaxD
        ' Three L records form a triangle with its apex at (WLS_Mini - 250, YmaxD) and its top
        ' edge 25 units higher, 50 units wide.
        bS1 = CType((Bu - 25 * Kscale), Integer) : Bs = CType((bs11 - 25 * Kscale), Integer)
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = CType((bS1 + 50 * Kscale), Integer) : bs11 = Bs
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        bS1 = CType((WLS_Mini - 250 * Kscale), Integer) : Bs = YmaxD
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = CType((WLS_Mini - 300 * Kscale), Integer) : bs11 = CType((YmaxD + 10 * Kscale), Integer)
        ' The three lines below the apex are 100, 70 and 50 units wide, at 10, 20 and 30 units
        ' below YmaxD, all centred on WLS_Mini - 250.
        bS1 = CType((Bu + 100 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = CType((WLS_Mini - 285 * Kscale), Integer) : bs11 = CType((YmaxD + 20 * Kscale), Integer)
        bS1 = CType((Bu + 70 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = CType((WLS_Mini - 275 * Kscale), Integer) : bs11 = CType((YmaxD + 30 * Kscale), Integer)
        bS1 = CType((Bu + 50 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        ' Only a ZHakou that is not near zero draws the DT level, a Y record between DT and YmaxD,
        ' and a two-line label for the divisor used.
        If Math.Abs(ZHakou) > 0.001 Then
            '--L
            Bu = WLS_Mini - YmaxU : bs11 = DT
            bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            '--K
            Bu = CType((Bu - 175 * Kscale), Integer) : bs11 = CType((Bs + Zmax + Zmax * 0.1), Integer)
            ' This text sits 1.1 × Zmax below the DT leader.
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

            PrintLine(FNoK, FugouD(XWL - DXtQ0) & Format(Math.Abs(XWL - DXtQ0), "0.000"))

            '--Y
            Bu = CType((WLS_Mini - 150 * Kscale), Integer) : bs11 = DT
            ' The Y record runs vertically at WLS_Mini - 150 from DT to YmaxD, and the next L
            ' record joins the same two levels at the outline edge.
            bS1 = Bu : Bs = YmaxD
            PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(50 * Kscale, "0") & " 2")

            '--L
            Bu = WLS_Mini : bs11 = DT
            bS1 = Bu : Bs = YmaxD
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            ' The label goes at the midpoint of DT and YmaxD when text Zmax high fits there below
            ' the water symbol, which ends 30 units under YmaxD; otherwise it goes just under the
            ' symbol. Example: Zmax 20, YmaxD 900, DT 1200 give midpoint 1050 and 1030 > 950, so
            ' the midpoint is used; DT 960 gives 930 - 20 = 910, so y becomes 950.
            If (DT + YmaxD) / 2 - Zmax > YmaxD + 30 * Kscale + Zmax Then
                '--L
                Bu = CType((WLS_Mini - 200 * Kscale - YmaxU * 2), Integer) : bs11 = CType(((DT + YmaxD) / 2), Integer)
                bS1 = CType((Bu - 100 * Kscale), Integer) : Bs = bs11
            Else
                '--L
                Bu = CType((WLS_Mini - 200 * Kscale - YmaxU * 2), Integer) : bs11 = CType((YmaxD + 30 * Kscale + Zmax), Integer)
                bS1 = CType((Bu - 100 * Kscale), Integer) : Bs = bs11
            End If
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            '--K
            Bu = bS1 : bs11 = bs11
            ' bs11 is reassigned to itself; the text goes at the far (left) end of the 100-unit
            ' leader.
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

            If WKVG = 0 Then
                PrintLine(FNoK, "H1/3")
            ElseIf WKVG = 1 Then
                PrintLine(FNoK, "Hmax")
            Else
                PrintLine(FNoK, " HD")
            End If

            '--K
            Bu = Bu : bs11 = bs11 + Zmax
            ' The second label line sits one Zmax below the first.
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

            ' The digit printed matches the divisor applied to ZHakou for DXtQ0.
            If WKVG = 0 Then
                PrintLine(FNoK, "  2  ")
            Else
                PrintLine(FNoK, "  3  ")
            End If

        End If

        '--L
        Bu = Q1_1 + YmaxU : bs11 = YmaxS
        ' The YmaxS label shows InsideWL - Uti2, the elevation of the lower end of the diagonal
        ' line.
        bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")
        '--K
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        PrintLine(FNoK, FugouD(gWL.InsideWL - Uti2) & Format(Math.Abs(gWL.InsideWL - Uti2), "0.000"))

        '--L
        Bu = Q1_1 + YmaxU : bs11 = VIS_H
        bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--K
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        ' The VIS_H level is labelled with gKKatan plus half of gAtu.Tei.
        PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

        '--L
        Bu = Q1_1 + YmaxU : bs11 = WLS
        bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--K
        bs11 = CType((bs11 + Zmax + Zmax * 0.1), Integer)
        ' The bottom label is moved 1.1 × Zmax below the line, under the bottom edge.
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        PrintLine(FNoK, FugouD(gKKatan) & Format(Math.Abs(gKKatan), "0.000"))

        '--L
        Bu = WLS_Maxi : bs11 = UT + YmaxU
        ' Two 100-unit ticks rise from UT + YmaxU at the two inner faces, marking the span above
        ' the top of the outline.
        bS1 = Bu : Bs = CType((bs11 - 100 * Kscale), Integer)
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--L
        Bu = QK_1 : bs11 = UT + YmaxU
        bS1 = Bu : Bs = CType((bs11 - 100 * Kscale), Integer)
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

        '--Y
        Bu = WLS_Maxi : bs11 = CType((Bs + 25 * Kscale), Integer)
        ' The Y record between the ticks sits at UT + 10 - 100 + 25 = UT - 65.
        bS1 = QK_1 : Bs = bs11
        PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(50 * Kscale, "0") & " 2")

        '--K
        Bu = CType(((WLS_Maxi + QK_1) / 2 - 2.5 * Zmax * 0.5), Integer) : bs11 = bs11
        ' The text is centred between the ticks on the assumption that it is about 2.5 × Zmax
        ' wide; the unclipped Uti is printed.
        PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)

        PrintLine(FNoK, Format(Uti, "0.000"))

        '--L
        Bu = WLS_Mini : bs11 = VIS_H
        bS1 = Q1_1 : Bs = bs11
        ' A line across the full width at VIS_H; it ends with " 1 1" where all other L records use
        ' " 0 1".
        PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 1 1")

        ' Each pressure value becomes a length in drawing units through PSHi and Kscale; the sign
        ' is kept, so a negative value draws to the left of its baseline.
        LenMoji = CType((PDU * PSHi * Kscale), Integer)
        LenMoji2 = CType((PDS * PSHi * Kscale), Integer)
        LenMoji3 = CType((PS1 * PSHi * Kscale), Integer)
        LenMoji4 = CType((PS2 * PSHi * Kscale), Integer)
        LenMoji5 = CType((PSD * PSHi * Kscale), Integer)

        LenMoji6 = CType((P_1U * PSHi * Kscale), Integer)
        LenMoji7 = CType((P_1S * PSHi * Kscale), Integer)
        LenMoji1 = CType((P_2U * PSHi * Kscale), Integer)
        PS2DY = CType((P_2S * PSHi * Kscale), Integer)

        ' The first diagram column starts 300 units right of the outline.
        X_Zu = CType((Q1_1 + 300 * Kscale), Integer)
        ' KouseiSw 16 and 17 skip the D column, and with it this step's advance of X_Zu.
        If KouseiSw = 16 Or KouseiSw = 17 Then          '地震時は表示しない
        Else
            ' Column titles stack below the bottom of the section, one Zmax apart, starting at WLS
            ' + 200.
            Bu = X_Zu : bs11 = CType((WLS + 200 * Kscale), Integer)
            bs11 = bs11 + Zmax
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, "内部土圧")
            bs11 = bs11 + Zmax
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, "   D")
            ' The baseline of the D diagram runs from VIS_H up to KTateW at the column x.
            Bu = X_Zu : bs11 = VIS_H
            bS1 = Bu : Bs = KTateW
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            Bu = X_Zu : bs11 = KTateW
            ' PDU and PDS are drawn only when positive. The shape is a Y record of length LenMoji
            ' at KTateW, a slant out to LenMoji2 at YmaxS, then a vertical line down to VIS_H.
            If PDU > 0.0# Then
                Bu = X_Zu + LenMoji
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")
                Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = KTateW
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, Format(PDU, Fuhou))
            End If

            If PDS > 0.0# Then
                Bu = X_Zu + LenMoji : bs11 = KTateW
                bS1 = X_Zu + LenMoji2 : Bs = YmaxS
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = bS1 : bs11 = YmaxS
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                ' The label at YmaxS is left out when Uti2 was clipped; PDS is still printed at
                ' the VIS_H end.
                If Sign_generic = 0 Then
                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = YmaxS
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(PDS, Fuhou))
                End If

                Bu = X_Zu + LenMoji2 : bs11 = YmaxS
                bS1 = Bu : Bs = VIS_H
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = X_Zu + LenMoji2 : bs11 = VIS_H
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                ' Labels at VIS_H sit 1.1 × Zmax below the level so they do not overlap the arrow.
                Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, Format(PDS, Fuhou))

            End If
            ' The column advances by its drawn width, but by at least 3.5 × Zmax so that titles do
            ' not overlap; with Zmax 20 a LenMoji2 of 50 still moves 70 units, while 120 moves
            ' 120.
            If LenMoji2 > 3.5 * Zmax Then
                X_Zu = X_Zu + LenMoji2
            Else
                X_Zu = CType((X_Zu + 3.5 * Zmax), Integer)
            End If
        End If

        ' The S column is drawn when KouseiSw is not 16 or 17 and either KouseiSw is 15, or 設計Sw
        ' is 1 with KouseiSw other than 8. With 設計Sw 0, only 15 draws it.
        If KouseiSw = 16 Or KouseiSw = 17 Then
        Else
            If (KouseiSw <> 8 And 設計Sw = 1) Or KouseiSw = 15 Then
                X_Zu = CType((X_Zu + 300 * Kscale), Integer)
                Bu = X_Zu : bs11 = CType((WLS + 200 * Kscale), Integer)
                ' The gNameL1 title line appears only for KouseiSw 3 to 6; other cases start
                ' directly with the second title line.
                If KouseiSw = 3 Or KouseiSw = 4 Or KouseiSw = 5 Or KouseiSw = 6 Then
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                    PrintLine(FNoK, gNameL1)
                End If

                bs11 = bs11 + Zmax
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                PrintLine(FNoK, "内部水圧")
                bs11 = bs11 + Zmax
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                PrintLine(FNoK, "   S")

                Bu = X_Zu : bs11 = KTateW
                bS1 = Bu : Bs = VIS_H
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                ' The PS1 shape starts at zero on KTateW, slants out to LenMoji3 at YmaxD, then
                ' runs straight down to VIS_H.
                If PS1 > 0.0# Then
                    Bu = X_Zu : bs11 = KTateW
                    bS1 = X_Zu + LenMoji3 : Bs = YmaxD
                    PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                    Bu = X_Zu + LenMoji3 : bs11 = YmaxD
                    bS1 = Bu : Bs = VIS_H
                    PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                    Bu = X_Zu + LenMoji3 : bs11 = YmaxD
                    bS1 = X_Zu : Bs = bs11
                    PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = YmaxD
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(PS1, Fuhou))

                    Bu = X_Zu + LenMoji3 : bs11 = VIS_H
                    bS1 = X_Zu : Bs = bs11
                    PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(PS1, Fuhou))
                End If

                ' Elevation leaders for this column run leftward from YmaxU left of the baseline;
                ' each text sits at the far end of its leader.
                Bu = X_Zu - YmaxU : bs11 = KTateW
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = bS1 : bs11 = Bs
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

                Bu = X_Zu - YmaxU : bs11 = YmaxD
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = bS1 : bs11 = Bs
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(XWL) & Format(Math.Abs(XWL), "0.000"))

                Bu = X_Zu - YmaxU : bs11 = VIS_H
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = bS1 : bs11 = Bs
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

                ' Advance rule as for the D column, using LenMoji3.
                If LenMoji3 > 3.5 * Zmax Then
                    X_Zu = X_Zu + LenMoji3
                Else
                    X_Zu = CType((X_Zu + 3.5 * Zmax), Integer)
                End If
            End If
        End If

        ' The S' column is drawn for KouseiSw 3, 4, 5, 6 or 8, or for any KouseiSw when 設計Sw is 0,
        ' but never for 15, 16 or 17.
        If KouseiSw <> 15 And KouseiSw <> 16 And KouseiSw <> 17 Then
            If KouseiSw = 3 Or KouseiSw = 4 Or KouseiSw = 5 Or KouseiSw = 6 Or KouseiSw = 8 Or 設計Sw = 0 Then
                X_Zu = CType(X_Zu + 300 * Kscale, Integer)
                Bu = X_Zu : bs11 = CType((WLS + 200 * Kscale), Integer)
                ' With 設計Sw 1 the column gets the Mj波の谷M title and the label "S'"; with 0 it gets
                ' no first title and the label "S".
                If 設計Sw = 1 Then
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                    PrintLine(FNoK, " " & Mj波の谷M)
                End If
                bs11 = bs11 + Zmax
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                PrintLine(FNoK, "内部水圧")
                bs11 = bs11 + Zmax
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")

                If 設計Sw = 1 Then
                    PrintLine(FNoK, "   S'")
                Else
                    PrintLine(FNoK, "   S")
                End If

                Bu = X_Zu : bs11 = KTateW
                bS1 = Bu : Bs = VIS_H
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                ' Same shape as the S column, but the break point is WLd instead of YmaxD.
                If PS2 > 0.0# Then
                    Bu = X_Zu : bs11 = KTateW
                    bS1 = X_Zu + LenMoji4 : Bs = WLd
                    PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                    Bu = X_Zu + LenMoji4 : bs11 = WLd
                    bS1 = Bu : Bs = VIS_H
                    PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                    Bu = X_Zu + LenMoji4 : bs11 = WLd
                    bS1 = X_Zu : Bs = bs11
                    PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = WLd
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(PS2, Fuhou))

                    Bu = X_Zu + LenMoji4 : bs11 = VIS_H
                    bS1 = X_Zu : Bs = bs11
                    PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(PS2, Fuhou))
                End If

                Bu = X_Zu - YmaxU : bs11 = KTateW
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = bS1 : bs11 = Bs
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

                Bu = X_Zu - YmaxU : bs11 = WLd
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                ' The WLd label is left out when WLd was clamped: WLd then equals VIS_H, which
                ' gets its own label next, and XWL - DXtQ0 would not match the drawn level.
                If gKJotan - XWL + DXtQ0 >= gKJotan - gKKatan - 0.5 * gAtu.Tei Then
                Else
                    Bu = bS1 : bs11 = Bs
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, FugouD(XWL - DXtQ0) & Format(Math.Abs(XWL - DXtQ0), "0.000"))
                End If

                Bu = X_Zu - YmaxU : bs11 = VIS_H
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = bS1 : bs11 = Bs
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

                ' Advance rule as before, using LenMoji4.
                If LenMoji4 > 3.5 * Zmax Then
                    X_Zu = X_Zu + LenMoji4
                Else
                    X_Zu = CType(X_Zu + 3.5 * Zmax, Integer)
                End If

            End If
        End If

        ' The ΔS column appears only for KouseiSw 3 to 6; its three title lines start at WLS + 200
        ' because there is no separate name line.
        If KouseiSw = 3 Or KouseiSw = 4 Or KouseiSw = 5 Or KouseiSw = 6 Then
            X_Zu = CType(X_Zu + 300 * Kscale, Integer)
            Bu = X_Zu : bs11 = CType((WLS + 200 * Kscale), Integer)
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, "内部水圧")
            bs11 = bs11 + Zmax
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, " 変動分")
            bs11 = bs11 + Zmax
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, "ΔS=S'-S")
            Bu = X_Zu : bs11 = KTateW
            bS1 = Bu : Bs = VIS_H
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            If PSD > 0.0# Then
                ' The slant starts at KTateW when PS1 ≤ 0 and at YmaxD otherwise, that is, where
                ' the S diagram has already reached its full value.
                If PS1 <= 0.0 Then
                    Bu = X_Zu : bs11 = KTateW
                Else
                    Bu = X_Zu : bs11 = YmaxD
                End If

                bS1 = X_Zu + LenMoji5 : Bs = WLd
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = X_Zu + LenMoji5 : bs11 = WLd
                bS1 = Bu : Bs = VIS_H
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                Bu = X_Zu + LenMoji5 : bs11 = WLd
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = WLd
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, Format(PSD, Fuhou))

                Bu = X_Zu + LenMoji5 : bs11 = VIS_H
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, Format(PSD, Fuhou))
            End If

            Bu = X_Zu - YmaxU : bs11 = KTateW
            bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            Bu = bS1 : bs11 = Bs
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
            PrintLine(FNoK, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

            Bu = X_Zu - YmaxU : bs11 = YmaxD
            bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            Bu = bS1 : bs11 = Bs
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
            PrintLine(FNoK, FugouD(XWL) & Format(Math.Abs(XWL), "0.000"))

            Bu = X_Zu - YmaxU : bs11 = WLd
            bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            ' The same clamp test as for WLd decides whether the XWL - DXtQ0 label is printed.
            If gKJotan - XWL + DXtQ0 >= gKJotan - gKKatan - 0.5 * gAtu.Tei Then
            Else
                Bu = bS1 : bs11 = Bs
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(XWL - DXtQ0) & Format(Math.Abs(XWL - DXtQ0), "0.000"))
            End If

            Bu = X_Zu - YmaxU : bs11 = VIS_H
            bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            Bu = bS1 : bs11 = Bs
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
            PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

            If LenMoji5 > 3.5 * Zmax Then                   '変動圧のPdts幅
                X_Zu = X_Zu + LenMoji5
            Else
                X_Zu = CType(X_Zu + 3.5 * Zmax, Integer)
            End If

        End If

        ' The W column is drawn for every KouseiSw except 15. Name21(0) is never used. Name21(1)
        ' stays "" for combinations not listed below, so an empty title line is still written.
        If KouseiSw <> 15 Then
            Dim Name21 As String() = New String(3) {}
            Name21(1) = ""
            If (KouseiSw = 1 Or KouseiSw = 2 Or KouseiSw = 3 Or KouseiSw = 5 Or KouseiSw = 16) And 設計Sw = 1 Then
                Name21(1) = "断面破壊"
            ElseIf (KouseiSw = 4 Or KouseiSw = 6) And 設計Sw = 1 Then
                Name21(1) = " 使用性"
            ElseIf KouseiSw = 17 Then
                Name21(1) = " 地震時"
            End If
            Name21(2) = "設計荷重"
            Name21(3) = "   W"
            X_Zu = CType((X_Zu + 300 * Kscale), Integer)
            Bu = X_Zu : bs11 = CType((WLS + 200 * Kscale), Integer)
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, Name21(1))
            bs11 = bs11 + Zmax
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, Name21(2))
            bs11 = bs11 + Zmax
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
            PrintLine(FNoK, Name21(3))

            ' A negative P_1S draws to the left, so the column first shifts right by its length;
            ' LenMoji7 = -80 moves X_Zu 80 right, and the tip lands back on the previous X_Zu.
            If P_1S < 0.0# Then
                X_Zu = X_Zu + Math.Abs(LenMoji7)
            End If

            ' The baseline runs from WLKU down to VIS_H.
            Bu = X_Zu : bs11 = WLKU
            bS1 = Bu : Bs = VIS_H
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            ' Values within 0.00001 of zero count as zero. A negative P_1U label moves left by
            ' half a Zmax per character of its text; six characters with Zmax 20 place it 60 units
            ' left of X_Zu.
            If Math.Abs(P_1U) > 0.00001 Then
                Bu = X_Zu + LenMoji6 : bs11 = WLKU
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                If P_1U > 0.00001 Then
                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = WLKU
                Else
                    Bu = CType((X_Zu - Len(Format(P_1U, Fuhou)) * Zmax * 0.5), Integer) : bs11 = WLKU
                End If
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, Format(P_1U, Fuhou))
            End If

            If Math.Abs(P_1S) > 0.00001 Then                                '内部土圧
                Bu = X_Zu + LenMoji7 : bs11 = VIS_H
                bS1 = X_Zu : Bs = bs11
                PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                If P_1S > 0.00001 Then
                    Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                Else
                    ' For a negative P_1S the text starts at the arrow tip, left of the baseline.
                    Bu = X_Zu + LenMoji7 : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                End If
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, Format(P_1S, Fuhou))
            End If

            ' The line joining both tips gives the straight outline between WLKU and VIS_H; it is
            ' drawn even when both values are zero, and then lies on the baseline.
            Bu = X_Zu + LenMoji6 : bs11 = WLKU
            bS1 = X_Zu + LenMoji7 : Bs = VIS_H
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            ' Leaders go left when P_1S ≥ 0 and right otherwise, so they stay clear of a diagram
            ' drawn leftward; a left leader carries its text at the far end, a right one at its
            ' start.
            If P_1S >= 0.0# Then
                Bu = X_Zu - YmaxU : bs11 = WLKU
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            Else
                Bu = X_Zu + YmaxU : bs11 = WLKU
                bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
            End If
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            If P_1S >= 0.0# Then
                Bu = bS1 : bs11 = Bs
            End If
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
            ' The printed level adds U(9) to gKKatan + Tei/2, while WLKU was placed using WW.
            PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5 + U(9)) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5 + U(9)), "0.000"))

            If P_1S >= 0.0# Then
                Bu = X_Zu - YmaxU : bs11 = VIS_H
                bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
            Else
                Bu = X_Zu + YmaxU : bs11 = VIS_H
                bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
            End If
            PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

            If P_1S >= 0.0# Then
                Bu = bS1 : bs11 = Bs
            End If
            PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
            PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

            ' X_Zu advances here only for P_1S ≥ 0; for a negative value the width was already
            ' added before drawing.
            If P_1S >= 0.0# Then
                If LenMoji7 > 3.5 * Zmax Then
                    X_Zu = X_Zu + LenMoji7
                Else
                    X_Zu = CType((X_Zu + 3.5 * Zmax), Integer)
                End If
            End If

            ' A second W column for KouseiSw 1, 2 or 16 with 設計Sw 1 uses P_2U and P_2S, drawn
            ' through LenMoji1 and PS2DY with the same layout rules as the first.
            If (KouseiSw = 1 Or KouseiSw = 2 Or KouseiSw = 16) And 設計Sw = 1 Then
                Name21(1) = "使用性"
                Name21(2) = "設計荷重"
                Name21(3) = "   W"
                X_Zu = CType((X_Zu + 300 * Kscale), Integer)
                Bu = X_Zu : bs11 = CType((WLS + 200 * Kscale), Integer)
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                PrintLine(FNoK, Name21(1))
                bs11 = bs11 + Zmax
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                PrintLine(FNoK, Name21(2))
                bs11 = bs11 + Zmax
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(Zmax, "0") & SKscale & Format(Zmax, "0") & " 0 3")
                PrintLine(FNoK, Name21(3))

                ' As with P_1S, a negative P_2S shifts the column right by its drawn length first.
                If P_2S < 0.0# Then
                    X_Zu = X_Zu + Math.Abs(PS2DY)
                End If
                Bu = X_Zu : bs11 = WLKU
                bS1 = Bu : Bs = VIS_H
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                If Math.Abs(P_2U) > 0.00001 Then
                    Bu = X_Zu + LenMoji1 : bs11 = WLKU
                    bS1 = X_Zu : Bs = bs11
                    PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                    If P_2U > 0.00001 Then
                        Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = WLKU
                    Else
                        ' Negative P_2U label offset: half a Zmax per character to the left of
                        ' X_Zu.
                        Bu = CType((X_Zu - Len(Format(P_2U, Fuhou)) * Zmax * 0.5), Integer) : bs11 = WLKU
                    End If
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(P_2U, Fuhou))
                End If

                If Math.Abs(P_2S) > 0.00001 Then            '内部土圧
                    Bu = X_Zu + PS2DY : bs11 = VIS_H
                    bS1 = X_Zu : Bs = bs11
                    PrintLine(FNoK, "Y " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & SKscale & Format(25 * Kscale, "0") & SKscale & Format(25 * Kscale, "0") & " 1")

                    If P_2S > 0.00001 Then
                        Bu = CType((X_Zu + Zmax * 0.5), Integer) : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                    Else
                        Bu = X_Zu + PS2DY : bs11 = CType((VIS_H + 1.1 * Zmax), Integer)
                    End If
                    PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                    PrintLine(FNoK, Format(P_2S, Fuhou))
                End If

                ' The line joining the two tips closes the second W diagram.
                Bu = X_Zu + LenMoji1 : bs11 = WLKU
                bS1 = X_Zu + PS2DY : Bs = VIS_H
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                ' Leader direction and text placement follow the sign of P_2S, as in the first W
                ' column.
                If P_2S >= 0.0# Then
                    Bu = X_Zu - YmaxU : bs11 = WLKU
                    bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                Else
                    Bu = X_Zu + YmaxU : bs11 = WLKU
                    bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
                End If
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                If P_2S >= 0.0# Then
                    Bu = bS1 : bs11 = Bs
                End If
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5 + U(9)) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5 + U(9)), "0.000"))

                If P_2S >= 0.0# Then
                    Bu = X_Zu - YmaxU : bs11 = VIS_H
                    bS1 = CType((Bu - 200 * Kscale), Integer) : Bs = bs11
                Else
                    Bu = X_Zu + YmaxU : bs11 = VIS_H
                    bS1 = CType((Bu + 200 * Kscale), Integer) : Bs = bs11
                End If
                PrintLine(FNoK, "L " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SKscale & Format(bS1, "0") & SKscale & Format(Bs, "0") & " 0 1")

                If P_2S >= 0.0# Then
                    Bu = bS1 : bs11 = Bs
                End If
                PrintLine(FNoK, "K " & Format(Bu, "0") & SKscale & Format(bs11, "0") & SK)
                ' This column is last, so X_Zu is not advanced after it.
                PrintLine(FNoK, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

            End If
        End If
        ' Only the drawing file is closed; PdtFNo stays open for the caller.
        FileClose(FNoK)

    End Function
End Module
