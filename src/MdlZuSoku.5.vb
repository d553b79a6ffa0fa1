' Writes one cross-section drawing file for a scaled wall section and records that file's name in
' a file the caller already has open. DKZ picks one scale from the section's depth and width and
' applies it to both axes. It then writes the outline, level marks and a width dimension, followed
' by two pressure diagrams drawn to the right of the section. Every drawing record is a letter
' code followed by integer coordinates, with y growing downward. The global counter gMCounter sets
' the file name and is advanced once per call, so each call writes a new file.
Partial Module MdlZuSoku

    Public Function DKZ(ByVal PdtFNo As Integer, ByVal PS1 As Double, ByVal PP2 As Double, ByVal PH1 As Double, ByVal PH2 As Double, ByVal Sw As Integer)
        Dim KAKKO As Double
        Dim HASUU1 As Double
        Dim HASUU2 As String
        Dim HASUU3 As String
        ' Of the four values filled here, only HASUU2 is used later, as the number format for
        ' every pressure label.
        Call Set_KMKeta(KAKKO, HASUU1, HASUU2, HASUU3)

        Dim ggHH As Double
        Dim q As Double
        Dim r As Double
        Dim s As Double
        Dim f_tsuchikabutori As String
        Dim fFusen As String
        '----LWL標高
        Dim LWL As Double = gWL.RWL(1)
        ' leng is the RSzA entry at index RNumA - 1. It is the inner width drawn between Hyoumen
        ' and NOKOSU, and it is also the starting value of ggHH.
        Dim leng As Double = RSzA(RNumA - 1)

        ggHH = leng
        ' ggHH is leng capped at gYukoH.TateA. For example, leng 2.0 and TateA 1.5 give 1.5.
        If ggHH > gYukoH.TateA Then ggHH = gYukoH.TateA

        ' r is the upper elevation of the pressure range. It is the inside water level when 幅Sw is
        ' 1, and gKJotan otherwise.
        If mdl変数IO設計条件外力.幅Sw = 1 Then
            r = gWL.InsideWL
        Else
            r = gKJotan
        End If
        ' s is the lower bound of the pressure range, half of gAtu.Tei above gKKatan. q is used
        ' only so that GLKabe lands on the row of elevation r.
        s = gKKatan + gAtu.Tei * 0.5
        q = r - s

        '----ファイル名
        f_tsuchikabutori = "K側Soto" & Format(gMCounter, "0") & ".pzk"
        ' The caller's file PdtFNo must already be open. It receives a "$0" reference to the new
        ' file, and this must be written before gMCounter is advanced so the name matches.
        PrintLine(PdtFNo, "$0                   " & f_tsuchikabutori)

        Dim x As Integer, y As Integer
        Dim z As Integer, aa As Integer
        Dim ss1 As Integer = 500           '横スタート位置
        Dim yy1 As Integer = 500           '縦スタート位置
        Dim KMScM As Double = 1
        Dim MojiH As Integer = CInt(HensuForm.gZM * KMScM)
        Dim SPSTRI As String = " "

        ' FreeFile returns an unused handle, and OpenMode.Output creates the file or overwrites an
        ' existing file of the same name.
        Dim tFNo As Integer = FreeFile()
        FileOpen(tFNo, APP_PATH & "\" & f_tsuchikabutori, OpenMode.Output)
        PrintLine(tFNo, f_tsuchikabutori & "  β版")
        PrintLine(tFNo, "46 30")      '１ページ分の大きさにしている

        ' The counter is incremented only after the name is built, so the next call writes to a
        ' different file.
        gMCounter = gMCounter + 1

        Dim xP As Integer
        Dim xP3 As Integer
        Dim KabeUA As Integer
        Dim KabeTA As Integer
        Dim HyoumenKabe As Integer
        Dim TeiKabe As Integer
        Dim KabeTC As Integer
        Dim SokoD As Integer
        Dim GL As Integer
        Dim KabeRWL As Integer
        Dim KabeLWL As Integer
        Dim GLKabe As Integer
        Dim RyouTan As Integer
        Dim Hyoumen As Integer
        Dim NOKOSU As Integer
        Dim UPSR As Integer
        Dim shTate As Double

        ' The larger of the section depth and three times leng is mapped onto 1500 drawing units.
        ' For example, a depth of 5 with leng 1 gives 1500 / 5 = 300 per unit, while depth 5 with
        ' leng 2 uses 6 and gives 250. The result is then passed through Marume.funMarume.
        If gKJotan - gKKatan > leng * 3 Then
            shTate = Marume.funMarume(1500 / (gKJotan - gKKatan), 0.001, 0)
        Else
            shTate = Marume.funMarume(1500 / (leng * 3), 0.001, 0)
        End If

        ' xP is the chamfer size taken from gAtu.Hanti. xP3 is the fixed gap between the section
        ' and its leader lines.
        xP = CInt(gAtu.Hanti * shTate * KMScM)
        xP3 = CInt(10 * KMScM)
        ' Each row is 500 + (gKJotan - elevation) * shTate, so gKJotan sits at the top. For
        ' example, with shTate 300, an elevation 1 below gKJotan lands on row 800.
        KabeUA = yy1
        KabeTA = CInt(yy1 + (gKJotan - gWL.InsideWL - gAtu.Futa) * shTate * KMScM)
        HyoumenKabe = CInt(yy1 + (gKJotan - gWL.InsideWL) * shTate * KMScM)
        TeiKabe = CInt(yy1 + (gKJotan - gKKatan - gAtu.Tei) * shTate * KMScM)
        KabeTC = CInt(yy1 + (gKJotan - gKKatan - gAtu.Tei * 0.5) * shTate * KMScM)
        SokoD = CInt(yy1 + (gKJotan - gKKatan) * shTate * KMScM)
        GL = CInt(yy1 + (gKJotan - gWL.InsideWL + ggHH) * shTate * KMScM)
        KabeRWL = CInt(yy1 + (gKJotan - LWL) * shTate * KMScM)
        KabeLWL = CInt(yy1 + (gKJotan - gWL.LWL) * shTate * KMScM)
        GLKabe = CInt(yy1 + (gKJotan - (gKKatan + gAtu.Tei * 0.5 + q)) * shTate * KMScM)
        ' Columns run from RyouTan at 500 through Hyoumen and NOKOSU to UPSR, separated by
        ' gAtu.Kou, leng and gAtu.Kou on the same scale as the rows.
        RyouTan = ss1
        Hyoumen = CInt(ss1 + gAtu.Kou * shTate * KMScM)
        NOKOSU = CInt(ss1 + (gAtu.Kou + leng) * shTate * KMScM)
        UPSR = CInt(ss1 + (gAtu.Kou + leng + gAtu.Kou) * shTate * KMScM)

        ' The outline is one closed chain of L records in which each segment starts where the last
        ' one ended, so the order of assignments matters. The chain goes down the left face,
        ' across the bottom, up the right face, then into the inner opening and back to the start.
        x = RyouTan
        y = KabeUA
        z = x
        aa = SokoD
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = UPSR
        y = aa
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        z = x
        aa = KabeUA
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = NOKOSU
        y = aa
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        z = x
        ' The two inner bottom corners are cut by diagonals of size xP, one between NOKOSU and
        ' NOKOSU - xP and one between Hyoumen + xP and Hyoumen.
        aa = TeiKabe - xP
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = z - xP
        y = TeiKabe
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        z = Hyoumen + xP
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = Hyoumen
        y = aa - xP
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        z = x
        aa = KabeUA
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = RyouTan
        y = aa
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")

        ' The Q record spans the inner width, from the inside water level row up to the row that
        ' lies gAtu.Futa higher.
        x = Hyoumen
        y = HyoumenKabe
        z = NOKOSU
        aa = KabeTA
        PrintLine(tFNo, "Q " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        ' Both axes share shTate, so this line drops ggHH vertically while moving ggHH
        ' horizontally from the inner face, which gives a 1:1 slope ending on row GL.
        z = CInt(Hyoumen + ggHH * shTate * KMScM)
        aa = GL
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")

        ' Each elevation mark on the right is a 200-unit leader starting xP3 past UPSR. It is
        ' followed by a K text record and then a value line made of FugouD's output and the
        ' absolute elevation to three decimals.
        x = UPSR + xP3
        y = KabeUA
        z = CInt(x + 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        MojiH = CInt(HensuForm.gZM * KMScM)
        ' fFusen is the shared text-size suffix for the K records that follow. It is built after
        ' MojiH is recomputed.
        fFusen = SPSTRI & Format(MojiH, "0") & SPSTRI & Format(MojiH, "0") & " 0 3"
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(gKJotan) & Format(Math.Abs(gKJotan), "0.000"))

        x = UPSR + xP3
        y = HyoumenKabe
        z = CInt(x + 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        ' The inside water level label, like the bottom label, is moved down by 1.1 text heights
        ' from its leader line.
        y = CInt(HyoumenKabe + MojiH + MojiH * 0.1)
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(gWL.InsideWL) & Format(Math.Abs(gWL.InsideWL), "0.000"))

        x = UPSR + xP3
        y = GL
        z = CInt(x + 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        ' The GL mark shows the elevation ggHH below the inside water level, which matches the end
        ' of the 1:1 line.
        PrintLine(tFNo, FugouD(gWL.InsideWL - ggHH) & Format(Math.Abs(gWL.InsideWL - ggHH), "0.000"))

        x = UPSR + xP3
        y = KabeTC
        z = CInt(x + 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

        x = UPSR + xP3
        y = SokoD
        z = CInt(x + 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        y = CInt(y + MojiH + MojiH * 0.1)
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(gKKatan) & Format(Math.Abs(gKKatan), "0.000"))

        ' The width dimension uses two 200-unit extension lines rising from just above the top
        ' row, with a Y record drawn 25 units below their upper ends.
        x = Hyoumen
        y = KabeUA + xP3
        z = x
        aa = CInt(y - 200 * KMScM)
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = NOKOSU
        y = KabeUA + xP3
        z = x
        aa = CInt(y - 200 * KMScM)
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = Hyoumen
        y = CInt(aa + 25 * KMScM)
        z = NOKOSU
        aa = y
        PrintLine(tFNo, "Y " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & SPSTRI & Format(25 * KMScM, "0") & SPSTRI & Format(50 * KMScM, "0") & " 2")
        ' The label is centered by moving left by half of 2.5 text heights from the midpoint of
        ' the dimension.
        x = CInt((Hyoumen + NOKOSU) / 2 - 2.5 * MojiH * 0.5)
        y = y
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, Format(leng, "0.000"))

        ' On the left side, the gWL.RWL(1) level gets a leader line with its value and then a
        ' longer 300-unit line.
        x = RyouTan - xP3
        y = KabeRWL
        z = CInt(x - 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = CInt(x - 175 * KMScM)
        y = aa
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(LWL) & Format(Math.Abs(LWL), "0.000"))

        x = RyouTan - xP3
        y = KabeRWL
        z = CInt(x - 300 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        ' A small triangle 50 units wide is drawn with its tip on the RWL(1) line, 250 units left
        ' of the section.
        x = CInt(RyouTan - 250 * KMScM)
        y = KabeRWL
        z = CInt(x - 25 * KMScM)
        aa = CInt(y - 25 * KMScM)
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = CInt(z + 50 * KMScM)
        y = aa
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        z = CInt(RyouTan - 250 * KMScM)
        aa = KabeRWL
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        ' Three dashes of 100, 70 and 50 units are drawn under the triangle, each 10 units lower
        ' than the one before.
        x = CInt(RyouTan - 300 * KMScM)
        y = CInt(KabeRWL + 10 * KMScM)
        z = CInt(x + 100 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = CInt(RyouTan - 285 * KMScM)
        y = CInt(KabeRWL + 20 * KMScM)
        z = CInt(x + 70 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = CInt(RyouTan - 275 * KMScM)
        y = CInt(KabeRWL + 30 * KMScM)
        z = CInt(x + 50 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")

        ' A single line at row KabeTC crosses the full section width. Its first trailing field is
        ' 1, unlike the other L records.
        x = RyouTan
        y = KabeTC
        z = UPSR
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 1 1")

        Dim BufSouJ As Double = 0
        Dim ShudoS As Integer
        Dim NokoSounyuryoku As Integer
        Dim NJS As Integer
        ' BufSouJ is the largest gP2 among the ten entries whose gH2 lies within [s, r]. It starts
        ' at 0, so it stays 0 when no entry qualifies or when all qualifying values are negative.
        For ssj = 0 To 9
            If HensuForm.gH2(ssj) <= r And HensuForm.gH2(ssj) >= s Then
                If HensuForm.gP2(ssj) > BufSouJ Then BufSouJ = HensuForm.gP2(ssj)
            End If
        Next
        ' Pressures are scaled horizontally by HensuForm.PSHi, not by shTate.
        ShudoS = CInt(PS1 * HensuForm.PSHi * KMScM)
        NokoSounyuryoku = CInt(BufSouJ * HensuForm.PSHi * KMScM)

        '----主働土圧
        ss1 = CInt(UPSR + 300 * KMScM)
        x = ss1
        y = CInt(SokoD + 200 * KMScM)
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(MojiH, "0") & SPSTRI & Format(MojiH, "0") & " 0 3")
        PrintLine(tFNo, "主働土圧")
        y = y + MojiH
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(MojiH, "0") & SPSTRI & Format(MojiH, "0") & " 0 3")
        PrintLine(tFNo, "   Da   ")
        x = ss1
        y = KabeTC
        z = x
        ' The vertical axis of this diagram runs from row KabeTC (elevation s) to row GLKabe
        ' (elevation r).
        aa = GLKabe
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")

        ' NJS marks whether a point has been drawn yet. The first qualifying entry starts the
        ' profile, and each later one adds a line from the previous point, in index order. Entries
        ' outside [s, r] are skipped, so the profile joins straight across any gaps.
        NJS = 0
        For jj = 0 To 9
            If HensuForm.gH2(jj) <= r And HensuForm.gH2(jj) >= s Then
                If NJS = 0 Then
                    NJS = 1
                    x = CInt(ss1 + HensuForm.gP2(jj) * HensuForm.PSHi * KMScM)
                    ' Because GLKabe is the row of r, adding (r - gH2) * shTate gives exactly the
                    ' row of the elevation gH2.
                    y = CInt(GLKabe + (r - HensuForm.gH2(jj)) * shTate * KMScM)
                    z = ss1
                    aa = y
                    ' Values at or below 0.0001 still move the profile, but they get no arrow and
                    ' no label.
                    If HensuForm.gP2(jj) > 0.0001 Then
                        PrintLine(tFNo, "Y " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & SPSTRI & Format(25 * KMScM, "0") & SPSTRI & Format(25 * KMScM, "0") & " 1")
                        x = CInt(z + MojiH * 0.5)
                        y = aa
                        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
                        PrintLine(tFNo, Format(HensuForm.gP2(jj), HASUU2))
                    End If
                    x = CInt(ss1 + HensuForm.gP2(jj) * HensuForm.PSHi * KMScM)
                Else
                    z = CInt(ss1 + HensuForm.gP2(jj) * HensuForm.PSHi * KMScM)
                    aa = CInt(GLKabe + (r - HensuForm.gH2(jj)) * shTate * KMScM)
                    PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
                    If HensuForm.gP2(jj) > 0.0001 Then
                        x = ss1
                        y = aa
                        ' The Y arguments run from the pressure point back to the axis, the same
                        ' direction used for the first point.
                        PrintLine(tFNo, "Y " & Format(z, "0") & SPSTRI & Format(aa, "0") & SPSTRI & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(25 * KMScM, "0") & SPSTRI & Format(25 * KMScM, "0") & " 1")
                        x = CInt(x + MojiH * 0.5)
                        y = aa
                        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
                        PrintLine(tFNo, Format(HensuForm.gP2(jj), HASUU2))
                    End If
                    x = z
                    y = aa
                End If
            End If
        Next

        '----残留水圧
        ss1 = ss1 + NokoSounyuryoku
        ss1 = CInt(ss1 + 400 * KMScM)
        x = ss1
        y = CInt(SokoD + 200 * KMScM)
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(MojiH, "0") & SPSTRI & Format(MojiH, "0") & " 0 3")
        PrintLine(tFNo, "残留水圧")
        y = y + MojiH
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(MojiH, "0") & SPSTRI & Format(MojiH, "0") & " 0 3")
        PrintLine(tFNo, "   Sr")
        x = ss1
        y = KabeRWL
        z = x
        aa = KabeTC
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")

        ' When PS1 is positive, the pressure rises linearly from zero at RWL(1) to PS1 at gWL.LWL,
        ' then stays at PS1 down to KabeTC. Each end gets an arrow and a label.
        If PS1 > 0 Then
            x = ss1
            y = KabeRWL
            z = ss1 + ShudoS
            aa = KabeLWL
            PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
            x = ss1 + ShudoS
            y = KabeLWL
            z = x
            aa = KabeTC
            PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
            x = ss1 + ShudoS
            y = KabeLWL
            z = ss1
            aa = y
            PrintLine(tFNo, "Y " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & SPSTRI & Format(25 * KMScM, "0") & SPSTRI & Format(25 * KMScM, "0") & " 1")
            x = CInt(ss1 + MojiH * 0.5)
            y = KabeLWL
            PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
            PrintLine(tFNo, Format(PS1, HASUU2))
            x = ss1 + ShudoS
            y = KabeTC
            z = ss1
            aa = y
            PrintLine(tFNo, "Y " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & SPSTRI & Format(25 * KMScM, "0") & SPSTRI & Format(25 * KMScM, "0") & " 1")
            x = CInt(ss1 + MojiH * 0.5)
            ' The lower PS1 label is moved below the KabeTC line by 1.1 text heights.
            y = CInt(KabeTC + 1.1 * MojiH)
            PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
            PrintLine(tFNo, Format(PS1, HASUU2))
        End If

        ' Three level marks sit left of this axis, each a 200-unit leader with its text written at
        ' the far end.
        x = ss1 - xP3
        y = KabeRWL
        z = CInt(x - 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = z
        y = aa
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(LWL) & Format(Math.Abs(LWL), "0.000"))

        x = ss1 - xP3
        y = KabeLWL
        z = CInt(x - 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = z
        y = aa
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(gWL.LWL) & Format(Math.Abs(gWL.LWL), "0.000"))

        x = ss1 - xP3
        y = KabeTC
        z = CInt(x - 200 * KMScM)
        aa = y
        PrintLine(tFNo, "L " & Format(x, "0") & SPSTRI & Format(y, "0") & SPSTRI & Format(z, "0") & SPSTRI & Format(aa, "0") & " 0 1")
        x = z
        y = aa
        PrintLine(tFNo, "K " & Format(x, "0") & SPSTRI & Format(y, "0") & fFusen)
        PrintLine(tFNo, FugouD(gKKatan + gAtu.Tei * 0.5) & Format(Math.Abs(gKKatan + gAtu.Tei * 0.5), "0.000"))

        ' ss1 is advanced by the width of the water pressure diagram, but by at least 3.5 text
        ' heights.
        If ShudoS > 3.5 * MojiH Then
            ss1 = ss1 + ShudoS
        Else
            ss1 = CInt(ss1 + 3.5 * MojiH)
        End If

        ' Only the drawing file is closed here, and PdtFNo stays open for the caller.
        FileClose(tFNo)

        ' The function returns no value, and its output consists of the two files it writes.
        Return Nothing
    End Function

End Module
