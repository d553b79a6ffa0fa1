Option Strict Off
Option Explicit On
Partial Module MdlZuSoku

    '********************************************************************************
    '　機能：Ｈ鋼の中込み　ＳＬＩＴ加工　　　　　　     
    '
    '　戻り値：なし
    '
    '　備考：
    '   pzkファイル出力
    '********************************************************************************
    Public Function SDZ_Ha(ByVal PdtFNo As Integer, ByVal HSayoUp As Double, ByVal HSayoDn As Double, ByVal HP() As Double, ByVal HH() As Double, ByVal KHariUp As Double, ByVal KHariDn As Double, Optional ByVal KFlg As Integer = 1, Optional ByVal WLFlg As Integer = 0, Optional ByVal KSSlitFlg As Integer = 0, Optional ByVal WH1 As Double = 0.0, Optional ByVal WH2 As Double = 0.0) As Object
        ' Draws the slit drawing into its own .pzk file under APP_PATH and writes that file's name
        ' to the caller's open file PdtFNo. HP and HH are read at indices 0 to 9, so each must
        ' hold at least ten entries. Drawing Y grows as elevation falls: YNull is the higher of
        ' gKJotan and gUsedYJotan, and YNull + Max(WHK, WHY) is gKKatan. The function always
        ' returns 0.
        Dim Koketa As Double, KLKeta As Double, KH_Keta As String, KHL_Keta As String
        ' KH_Keta is passed into this call and is later the Format pattern for the pressure values
        ' printed beside the pressure diagram. Koketa, KLKeta and KHL_Keta are passed in the same
        ' call.
        Call Set_KMKeta(Koketa, KLKeta, KH_Keta, KHL_Keta)

        Dim FileTitle As String
        ' The name is built from gMCounter before the counter is raised below, so the name written
        ' to PdtFNo and the file opened here are the same.
        FileTitle = "KSlitZu" & Format(gMCounter, "0") & ".pzk"
        ' PdtFNo must already be open for output. This line is the only record the function writes
        ' to that file, and it names the drawing file created below, so the caller's listing can
        ' point to it.
        PrintLine(PdtFNo, "$0                   " & FileTitle)

        ' These coordinates are Integer, so every endpoint computed from Double terms or halved
        ' with "/" is rounded when it is assigned. Chained steps that start from Xe and Ye carry
        ' those rounded values forward, one segment to the next.
        Dim Xs As Integer, Ys As Integer, Xe As Integer, Ye As Integer
        ' X1s is the left edge of the view being drawn. It moves right twice later: past the plan
        ' when KSSlitFlg is positive, and past the section before the pressure diagram. Every X
        ' that follows is relative to its value at that point.
        Dim X1s As Integer = 400
        ' Leaves 500 extra units on the left for the water level mark and its label, which reach
        ' about 300 units left of X1s. The slit plan takes 400 back, so with both flags set X1s
        ' starts at 500.
        If WLFlg > 0 Then X1s = X1s + 500
        If KSSlitFlg > 0 Then X1s = X1s - 400
        ' YNull is the top margin. Y grows downward from it, and every level in the drawing is
        ' placed as YNull plus a scaled depth below the higher of the two top levels.
        Dim YNull As Integer = 300
        ' Kbai multiplies every drawn length, including the fixed offsets of 25, 175, 200 and 300
        ' units used for arrows, labels and leaders. At 1 it leaves them unchanged, but any other
        ' value rescales the whole drawing together.
        Dim Kbai As Double = 1
        ' Sp is the single-space separator between the fields of each record written to the
        ' drawing file.
        Dim Sp As String = Space(1)
        Dim KSHaniStr As String
        ' KbL1 is the text size written into the level and pressure label records through
        ' KSHaniStr. Half of it is also the gap between a pressure arrow tip and its value label.
        Dim KbL1 As Integer = gZM * Kbai

        Dim K_Num As Integer
        ' FreeFile returns a file number that is not in use, so the drawing file cannot share a
        ' number with PdtFNo, which the caller keeps open.
        K_Num = FreeFile()

        ' OpenMode.Output creates the file, or empties an existing file with the same name.
        FileOpen(K_Num, APP_PATH & "\" & FileTitle, OpenMode.Output)
        ' The drawing file begins with its own name, followed by a fixed second header record
        ' written exactly as shown.
        PrintLine(K_Num, FileTitle & "  β版")
        PrintLine(K_Num, "46 20")
        ' The counter is raised only after the file is opened, so the next call gets the next
        ' number.
        gMCounter = gMCounter + 1

        Dim GazouScale As Integer
        ' GazouScale is the 10-unit gap left between X1s and the start of each level leader and
        ' level label on the left of the section.
        GazouScale = 10 * Kbai
        ' kjotan1 is the target drawing height, in units, onto which the scale factor maps the
        ' elevation range.
        Dim kjotan1 As Integer = 1500
        Dim iScale As Double
        ' yy1 is RSzA(0) in metres. It sets the drawn width RSzBk and appears in the plan
        ' dimension figures, and three times its value is the smallest height the scale is fitted
        ' to.
        Dim yy1 As Double = RSzA(0)
        ' Scales the taller of the elevation range and three times RSzA(0) to 1500 drawing units.
        ' For example, a range of 6.0 with RSzA(0) = 1.0 gives 1500 / 6.0 = 250 before funMarume;
        ' with RSzA(0) = 3.0 the divisor becomes 9.0 instead.
        If (Math.Max(gKJotan, gUsedYJotan) - gKKatan) > yy1 * 3 Then
            iScale = funMarume(kjotan1 / (Math.Max(gKJotan, gUsedYJotan) - gKKatan), 0.001, 0)
        Else
            ' This branch is taken when the elevation range is short compared with RSzA(0), so a
            ' shallow section is not drawn too large. For example, a range of 2.0 with RSzA(0) =
            ' 1.0 is not above 3.0, so the scale is 1500 / 3.0 = 500 rather than 1500 / 2.0 = 750.
            iScale = funMarume(kjotan1 / (yy1 * 3), 0.001, 0)
        End If
        ' Every length below is in metres times iScale, rounded once to Integer on assignment. For
        ' example, Mae = 0.45 at iScale 250 gives 112.5, which rounds to 112 because ties go to
        ' even. A very large iScale overflows Integer.
        Dim RSzBk As Integer = yy1 * iScale * Kbai
        ' WHK is the drawn height from gKJotan down to gKKatan, and WHY the height from
        ' gUsedYJotan down to gKKatan. The larger of the two places the bottom line, so YNull +
        ' Max(WHK, WHY) stands for gKKatan in every later Y.
        Dim WHK As Integer = (gKJotan - gKKatan) * iScale * Kbai
        Dim WHY As Integer = (gUsedYJotan - gKKatan) * iScale * Kbai
        ' WHH is the drawn drop from gKJotan to gUsedYJotan. For example, gKJotan = 2.0,
        ' gUsedYJotan = 1.5 and gKKatan = -4.0 at iScale 250 give WHK = 1500, WHY = 1375 and WHH =
        ' 125. The member top then sits at YNull + 125 = 425 and the bottom at YNull + 1500 =
        ' 1800.
        Dim WHH As Integer = (gKJotan - gUsedYJotan) * iScale * Kbai
        ' When gUsedYJotan is the higher level, WHH comes out negative and is set to 0. This keeps
        ' the member top at YNull, which is then the gUsedYJotan level.
        If WHH < 0.0001 Then WHH = 0
        ' Bmae is the drawn width of the leftmost part. It is the first span of every horizontal
        ' dimension chain and the width over which the support lines are drawn in the section.
        Dim Bmae As Integer = gAtu.Mae * iScale * Kbai
        ' Bkou stays in metres for the dimension figures, while Bkoub below is its drawn length.
        ' Which field of gAtu it comes from depends on RNumA.
        Dim Bkou As Double = gAtu.KouY
        If RNumA = 1 Then '[KOU]のときは杭長を入力している。
            Bkou = gAtu.Kou
        End If
        Dim Bkoub As Integer = Bkou * iScale * Kbai
        ' Btei is the drawn slab thickness above the bottom line. Bhanti is the size of every
        ' 45-degree chamfer: each chamfer step moves Bhanti in X and Bhanti in Y together.
        Dim Btei As Integer = gAtu.Tei * iScale * Kbai
        Dim Bhanti As Integer = gAtu.Hanti * iScale * Kbai
        ' The SlitCom heights are measured up from gKKatan, so each is drawn at YNull + Max(WHK,
        ' WHY) minus its scaled value. For example, UpHariH = 2.0 at iScale 250 is drawn 500 units
        ' above the bottom line.
        Dim SS_UpH As Integer = SlitCom.UpHariH * iScale * Kbai
        Dim SS_DnH As Integer = SlitCom.DnHariH * iScale * Kbai
        ' SS_HapHH adds SlitCom.H to SlitCom.Katan, so in the section its line lies H above the
        ' SS_HapKatan line.
        Dim SS_HapHH As Integer = (SlitCom.Katan + SlitCom.H) * iScale * Kbai
        Dim SS_HapKatan As Integer = SlitCom.Katan * iScale * Kbai
        ' WLH is measured down from the higher top, like every other Y, so YNull + WLH is the
        ' inside water level. If gWL.InsideWL lies above that top, WLH is negative and the line is
        ' drawn above YNull.
        Dim WLH As Integer = (Math.Max(gKJotan, gUsedYJotan) - gWL.InsideWL) * iScale * Kbai
        ' Bfuta is the band drawn just above the inside water level line in the section, and it
        ' also sizes the break mark on that band.
        Dim Bfuta As Integer = gAtu.Futa * iScale * Kbai
        ' In the KSSlitFlg = 1 plan, the rib flat lies BKAKUY / 2 either side of the plan centre
        ' and the far-end flat lies BKAKU / 2 either side. In the one-sided plan, the rib flat
        ' lies BSOKU above the lower edge instead.
        Dim BKAKU As Integer = gAtu.Kaku * iScale * Kbai
        Dim BKAKUY As Integer = gAtu.KakuY * iScale * Kbai
        Dim BSOKU As Integer = gAtu.Soku * iScale * Kbai
        Dim BHamba As Integer
        ' BHamba is the full drawn width of the member. When RNumA is not 1 it also includes half
        ' of RSzA(1), and the far end is drawn at X1s + BHamba.
        If RNumA = 1 Then '[KOU]のときは杭長を入力している。
            BHamba = Bmae + RSzBk + Bkoub
        Else
            BHamba = Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai
        End If

        ' Each break mark is five chained lines sized by KKH, a quarter of the part it crosses,
        ' and KKX, KKY is the mark's start point. They are reassigned before every mark, so no
        ' value carries over from one mark to the next.
        Dim KKH As Integer, KKX As Integer, KKY As Integer
        ' BRNum1, BRNum2 and BRNum3 are the row numbers passed to DrawSunpo_pzk for the upper plan
        ' chain, the lower plan chain and the section elevations. Each is raised by one after a
        ' row of parts and before that row's overall figure.
        Dim BRNum1 As Integer = 0
        Dim BRNum2 As Integer = 0
        Dim BRNum3 As Integer = 0
        ' WSahani is the figure printed on a dimension, in millimetres. It is rebuilt from metre
        ' values before each call, never from the drawn Integer lengths.
        Dim WSahani As Double
        ' SbKei1 is 0 here and is passed unchanged to every dimension call.
        Dim SbKei1 As Integer = 0
        Dim iRNum1 As Integer
        ' ntk is the text size for the two reaction labels, written through KSHaniStr1. The label
        ' offset at the reaction arrows likewise counts 50 units per character.
        Dim ntk As Integer = 50
        Dim KSHaniStr1 As String = "  " & ntk & "   " & ntk & "  0 3"
        ' KSHaniStr is the tail of each text record: two KbL1 sizes followed by two fixed fields.
        ' It is rebuilt with the same value before later labels.
        KSHaniStr = Sp & Format(KbL1, "0") & Sp & Format(KbL1, "0") & " 0 3"
        Dim WSOKU As Integer, WSOKU2 As Integer, KSWLY As Integer
        Dim WL1 As Double, HPMax As Double
        ' LFFG records whether the pressure outline has its first point yet. HPMaxL keeps the
        ' widest pressure bar as an Integer, for placing the reaction view.
        Dim HPMaxL As Integer, LFFG As Integer, X2c As Integer
        Dim DXs As Integer, DYs As Integer, DXe As Integer, DYe As Integer, SSH2 As Integer

        ' A positive KSSlitFlg draws a plan view first. The section that follows then starts
        ' BHamba + 500 units further right; with zero or a negative value the section starts at
        ' X1s.
        If KSSlitFlg > 0 Then
            ' X2c is one twenty-second of the drawn height, and all plan offsets below are
            ' multiples of it, up to 5.5 * X2c. For example, a height of 1500 gives 68.18, which
            ' is stored as 68.
            X2c = Math.Max(WHK, WHY) / 2 / 11
            ' A KSSlitFlg of 1 draws the full plan, symmetric about its centre line. Any other
            ' positive value takes the Else branch, which outlines only the upper side with steps
            ' and runs the lower edge straight.
            If KSSlitFlg = 1 Then
                ' The D record spans the Bmae width from DXs to DXe, over the same height as the
                ' left edge drawn next, so that edge and the box coincide.
                DXs = X1s
                DXe = X1s + Bmae
                ' DYs and DYe are symmetric about the plan centre YNull + WHH + WHY / 2, so the
                ' upper and lower halves mirror each other.
                DYs = YNull + WHH + WHY / 2 - (Bhanti + BKAKUY / 2 + X2c / 2)
                DYe = YNull + WHH + WHY / 2 + (Bhanti + BKAKUY / 2 + X2c / 2)
                ' The D record is followed by two lines giving the rectangle's four corners in the
                ' order left-top, left-bottom, right-bottom, right-top.
                PrintLine(K_Num, "D 4" & Sp & "0" & Sp & "0" & Sp & "0xffffff" & Sp & "5" & Sp & "0x0000001")
                PrintLine(K_Num, DXs & Sp & DYs & Sp & DXs & Sp & DYe)
                PrintLine(K_Num, DXe & Sp & DYe & Sp & DXe & Sp & DYs)
                ' Upper outline. Each step starts where the previous line ended (Xs = Xe, Ys =
                ' Ye), so these lines must keep their order.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (Bhanti + BKAKUY / 2 + X2c / 2) : Xe = X1s : Ye = YNull + WHH + WHY / 2 + (Bhanti + BKAKUY / 2 + X2c / 2)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' After the left edge at X1s over the box height, this upper edge of the Bmae part
                ' ends at X1s + Bmae. The chained steps that follow begin from that point.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (Bhanti + BKAKUY / 2 + X2c / 2) : Xe = X1s + Bmae : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' Steps X2c / 2 toward the centre, then runs a Bhanti chamfer, a flat of RSzBk - 2
                ' * Bhanti and a second chamfer. The run therefore ends exactly at X1s + Bmae +
                ' RSzBk.
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + X2c / 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys + Bhanti
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + RSzBk - 2 * Bhanti : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys - Bhanti
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' Rises to the outer edge at 5.5 * X2c beyond the rib, the same level as the break
                ' mark and dimension row drawn later.
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                If RNumA = 1 Then '[KOU]のときは杭長を入力している。
                    ' With RNumA = 1 a single vertical at + Bkoub reaches the lower outer edge, so
                    ' the lower half below draws no far-end return.
                    Xs = Xe + Bkoub : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Else
                    ' The vertical jumps Bkoub to the right instead of joining the previous end.
                    ' The outer edge between the two verticals comes only from the rib break mark
                    ' drawn after the lower half. This vertical stops where the chamfer down to
                    ' the far-end flat, BKAKU / 2 from the centre, begins.
                    Xs = Xe + Bkoub : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 - (BKAKU / 2 + Bhanti)
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys + Bhanti
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    ' The far-end flat runs to X1s + BHamba, which includes half of RSzA(1) when
                    ' RNumA is not 1.
                    Xs = Xe : Ys = Ye : Xe = X1s + BHamba : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                End If
                ' The lower half repeats the upper half's steps with each offset from the centre
                ' reversed, so it starts again from X1s.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (Bhanti + BKAKUY / 2 + X2c / 2) : Xe = X1s + Bmae : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys - X2c / 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys - Bhanti
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + RSzBk - 2 * Bhanti : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys + Bhanti
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' When RNumA is 1, the upper half already drew one vertical spanning both halves,
                ' so only the other case needs a lower far-end return.
                If RNumA <> 1 Then
                    Xs = Xe + Bkoub : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 + (BKAKU / 2 + Bhanti)
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys - Bhanti
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = X1s + BHamba : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    '　縦棒
                    KKH = BKAKU / 4
                    ' Break mark of height 4 * KKH (one BKAKU) centred on the far-end edge. The
                    ' diagonal runs 2 * KKH across and 2 * KKH down.
                    KKX = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai
                    ' Starting at KKY = centre - 3 * KKH, the five segments end at centre + 3 *
                    ' KKH. The mark therefore reaches KKH past each far-end flat, which lie at
                    ' centre ± 2 * KKH.
                    KKY = YNull + WHH + WHY / 2 - BKAKU / 2 - KKH
                    Xs = KKX : Ys = KKY : Xe = KKX : Ye = KKY + KKH * 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs - KKH * 2 : Ye = Ys + KKH * 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + KKH * 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                End If
                'Ｌ型リブ
                KKH = Bkoub / 4
                ' Break mark across the outer edge: three flats of 2 * KKH joined by a diagonal, 6
                ' * KKH = 1.5 * Bkoub wide in all, starting KKH before the rib end.
                KKX = X1s + Bmae + RSzBk - KKH
                ' KKY is the upper outer edge, the level the upper vertical at the rib end rose
                ' to, so this mark sits on that edge and bridges the Bkoub gap left there.
                KKY = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                Ys = KKY : Xs = KKX : Ye = KKY : Xe = KKX + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys + KKH * 2 : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                'Ｌ型リブ
                KKH = Bkoub / 4
                ' The lower mark repeats the upper one's steps without reversing them: it still
                ' rises KKH first, so its diagonal again runs downward.
                KKX = X1s + Bmae + RSzBk - KKH
                KKY = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                Ys = KKY : Xs = KKX : Ye = KKY : Xe = KKX + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys + KKH * 2 : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' Centre line at half of Bkoub, drawn with the first flag set to 1 like the other
                ' centre lines. The upper dimension chain ends on it.
                Xs = X1s + Bmae + RSzBk + Bkoub / 2 : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae + RSzBk + Bkoub / 2 : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 1 1")
                ' Two bands across the Bmae width: one from 1.5 to 3.5 X2c and one from 4.5 to 5.5
                ' X2c beyond the rib edge. The 5.5 edge comes from the break mark drawn next.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 3.5 * X2c) : Xe = X1s : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 3.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 3.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 3.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' This line at 1.5 X2c closes the first band as a rectangle Bmae wide and 2 * X2c
                ' tall. For X2c = 68 the band is 136 units tall.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 1.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 4.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' Break mark 1.5 * Bmae wide, starting a quarter Bmae left of X1s, across the
                ' upper outer edge.
                KKH = Bmae / 4
                KKX = X1s - KKH
                KKY = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                Ys = KKY : Xs = KKX : Ye = KKY : Xe = KKX + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys + KKH * 2 : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' The lower bands repeat the upper ones with every offset added to the centre
                ' instead of subtracted, so the two sides match about the centre line.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 3.5 * X2c) : Xe = X1s : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 3.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 3.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 3.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 1.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 4.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' This is the lower-left break mark on the lower outer edge, with the same steps
                ' and size as the upper one.
                KKH = Bmae / 4
                KKX = X1s - KKH
                KKY = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c)
                Ys = KKY : Xs = KKX : Ye = KKY : Xe = KKX + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys + KKH * 2 : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                '寸法線
                BRNum1 = 0
                ' The upper chain passes 3 as iRNum1, the lower chain 2 and the section-view
                ' elevations 1. The same pattern is used in both plan variants.
                iRNum1 = 3
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae : Ye = Ys
                ' Dimension text is in millimetres: the metre value goes through funMarume and is
                ' multiplied by 1000, so Mae = 0.45 prints 450.
                WSahani = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae + RSzBk + Bkoub / 2 : Ye = Ys
                ' This span ends on the centre line at half of Bkoub, so its figure adds half of
                ' Bkou. With RSzA(0) = 0.4 and Bkou = 0.3 it prints 550.
                WSahani = funMarume(yy1 + Bkou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                ' The overall dimension goes one row further out than the two parts it spans.
                BRNum1 = BRNum1 + 1
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae + RSzBk + Bkoub / 2 : Ye = Ys
                ' This is the overall upper figure. Mae = 0.45 with the values above gives 0.45 +
                ' 0.4 + 0.15 = 1.0, printed as 1000.
                WSahani = funMarume(gAtu.Mae + yy1 + Bkou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                ' The lower chain keeps its own row counter, so its rows start at 0 whatever the
                ' upper chain used.
                BRNum2 = 0
                iRNum1 = 2
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae : Ye = Ys
                WSahani = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae + RSzBk : Ye = Ys
                WSahani = funMarume(yy1, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                Xs = X1s + Bmae + RSzBk : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = Ys
                WSahani = funMarume(Bkou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                BRNum2 = BRNum2 + 1
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + (BKAKUY / 2 + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = Ys
                ' The lower overall figure covers the full Bkou rather than half of it: 0.45 + 0.4
                ' + 0.3 = 1.15, printed as 1150.
                WSahani = funMarume(gAtu.Mae + yy1 + Bkou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
            Else
                '==================================
                ' ＳＬＩＴ H ガイド　加工
                '==================================
                SSH2 = BSOKU + Bhanti + 5.5 * X2c
                ' As in the symmetric plan, the box spans the Bmae width, but here its height
                ' hangs from the lower edge at centre + SSH2 / 2.
                DXs = X1s
                DXe = X1s + Bmae
                ' Only the band from SSH2 / 2 - (BSOKU + Bhanti + X2c / 2) to the lower edge is
                ' boxed here, not the whole height.
                DYs = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + X2c / 2)
                DYe = YNull + WHH + WHY / 2 + SSH2 / 2
                PrintLine(K_Num, "D 4" & Sp & "0" & Sp & "0" & Sp & "0xffffff" & Sp & "5" & Sp & "0x0000001")
                PrintLine(K_Num, DXs & Sp & DYs & Sp & DXs & Sp & DYe)
                PrintLine(K_Num, DXe & Sp & DYe & Sp & DXe & Sp & DYs)
                ' The left edge and the upper side of the Bmae part both hang BSOKU + Bhanti + X2c
                ' / 2 above the lower edge.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + X2c / 2) : Xe = X1s : Ye = YNull + WHH + WHY / 2 + SSH2 / 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + X2c / 2) : Xe = X1s + Bmae : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + X2c / 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' The chamfer, flat and chamfer are the same as in the symmetric plan's upper
                ' half, so the run ends at X1s + Bmae + RSzBk with the rib flat BSOKU above the
                ' lower edge.
                Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys + Bhanti
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + RSzBk - 2 * Bhanti : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys - Bhanti
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' Rises to the upper outer edge, centre - SSH2 / 2.
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - SSH2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                If RNumA = 1 Then '[KOU]のときは杭長を入力している。
                    ' With RNumA = 1, one vertical Bkoub further right closes the outline from the
                    ' upper edge down to the lower edge.
                    Xs = Xe + Bkoub : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 + SSH2 / 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Else
                    ' Otherwise the far-end part is BSOKU tall. The vertical stops Bhanti above
                    ' the BSOKU line, and a chamfer and a flat lead on to X1s + BHamba.
                    Xs = Xe + Bkoub : Ys = Ye : Xe = Xs : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti)
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + Bhanti : Ye = Ys + Bhanti
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = X1s + BHamba : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    '　縦棒
                    KKH = BSOKU / 4
                    KKX = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai
                    ' The mark starts KKH above the BSOKU flat at the far end and descends 6 *
                    ' KKH, ending a quarter of BSOKU below the lower edge.
                    KKY = YNull + WHH + WHY / 2 + SSH2 / 2 - BSOKU - KKH
                    Xs = KKX : Ys = KKY : Xe = KKX : Ye = KKY + KKH * 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs - KKH * 2 : Ye = Ys + KKH * 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + KKH * 2
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                End If
                ' The lower edge is a single straight line over the full BHamba width.
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 : Xe = X1s + BHamba : Ye = Ys
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                'Ｌ型リブ
                KKH = Bkoub / 4
                ' Only the upper edge gets a rib break mark here; the lower edge is the single
                ' straight line drawn just before.
                KKX = X1s + Bmae + RSzBk - KKH
                KKY = YNull + WHH + WHY / 2 - SSH2 / 2
                Ys = KKY : Xs = KKX : Ye = KKY : Xe = KKX + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys + KKH * 2 : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                ' Centre line at half of Bkoub, drawn with the first flag set to 1.
                Xs = X1s + Bmae + RSzBk + Bkoub / 2 : Ys = YNull + WHH + WHY / 2 - SSH2 / 2 : Xe = X1s + Bmae + RSzBk + Bkoub / 2 : Ye = YNull + WHH + WHY / 2 + SSH2 / 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 1 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 3.5 * X2c) : Xe = X1s : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 3.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 3.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 3.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 1.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 1.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 5.5 * X2c) : Xe = X1s : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 4.5 * X2c)
                ' Because SSH2 equals BSOKU + Bhanti + 5.5 * X2c, the 5.5 offset lands on the
                ' upper edge at centre - SSH2 / 2, up to Integer rounding. That is where the left
                ' break mark is drawn.
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 5.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 4.5 * X2c) : Xe = X1s + Bmae : Ye = YNull + WHH + WHY / 2 + SSH2 / 2 - (BSOKU + Bhanti + 4.5 * X2c)
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                KKH = Bmae / 4
                ' This left break mark is drawn on the upper edge only, since the lower edge is
                ' continuous.
                KKX = X1s - KKH
                KKY = YNull + WHH + WHY / 2 - SSH2 / 2
                Ys = KKY : Xs = KKX : Ye = KKY : Xe = KKX + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys + KKH * 2 : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys - KKH : Xe = Xs
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                Ys = Ye : Xs = Xe : Ye = Ys : Xe = Xs + KKH * 2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                '寸法線
                BRNum1 = 0
                ' These dimensions carry the same figures as the symmetric plan. The upper chain
                ' sits on the upper edge and the lower chain on the lower edge at centre + SSH2 /
                ' 2.
                iRNum1 = 3
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - SSH2 / 2 : Xe = X1s + Bmae : Ye = Ys
                WSahani = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 - SSH2 / 2 : Xe = X1s + Bmae + RSzBk + Bkoub / 2 : Ye = Ys
                WSahani = funMarume(yy1 + Bkou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                BRNum1 = BRNum1 + 1
                Xs = X1s : Ys = YNull + WHH + WHY / 2 - SSH2 / 2 : Xe = X1s + Bmae + RSzBk + Bkoub / 2 : Ye = Ys
                WSahani = funMarume(gAtu.Mae + yy1 + Bkou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                BRNum2 = 0
                iRNum1 = 2
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 : Xe = X1s + Bmae : Ye = Ys
                WSahani = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                Xs = X1s + Bmae : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 : Xe = X1s + Bmae + RSzBk : Ye = Ys
                WSahani = funMarume(yy1, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                Xs = X1s + Bmae + RSzBk : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = Ys
                WSahani = funMarume(Bkou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
                BRNum2 = BRNum2 + 1
                Xs = X1s : Ys = YNull + WHH + WHY / 2 + SSH2 / 2 : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = Ys
                WSahani = funMarume(gAtu.Mae + yy1 + Bkou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum2, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
            End If
            ' Moves the section view right past the plan, with a 500-unit gap.
            X1s = X1s + (BHamba + 500)
        End If
        '==================================
        ' H鋼 の　断面部分
        '==================================
        Xs = X1s : Ys = YNull + WHH : Xe = X1s : Ye = YNull + Math.Max(WHK, WHY)
        ' This is the left edge of the section, from the member top at YNull + WHH down to the
        ' bottom line that stands for gKKatan.
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        ' The top of the Bmae part is at YNull + WHH, the gUsedYJotan level.
        Xs = X1s : Ys = YNull + WHH : Xe = X1s + Bmae : Ye = YNull + WHH
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        ' Stops Btei + Bhanti above the bottom so the Bhanti chamfer meets the slab top at Btei
        ' above gKKatan.
        Xs = X1s + Bmae : Ys = YNull + WHH : Xe = X1s + Bmae : Ye = YNull + Math.Max(WHK, WHY) - Btei - Bhanti
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        Xs = X1s + Bmae : Ys = YNull + Math.Max(WHK, WHY) - Btei - Bhanti : Xe = X1s + Bmae + Bhanti : Ye = YNull + Math.Max(WHK, WHY) - Btei
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        ' The slab top between the two chamfers is RSzBk - 2 * Bhanti long, so the section shows
        ' the same chamfered profile as the plan.
        Xs = X1s + Bmae + Bhanti : Ys = YNull + Math.Max(WHK, WHY) - Btei : Xe = X1s + Bmae + RSzBk - Bhanti : Ye = YNull + Math.Max(WHK, WHY) - Btei
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        Xs = X1s + Bmae + RSzBk - Bhanti : Ys = YNull + Math.Max(WHK, WHY) - Btei : Xe = X1s + Bmae + RSzBk : Ye = YNull + Math.Max(WHK, WHY) - Btei - Bhanti
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        ' The rib's right side rises to YNull, not YNull + WHH. When gKJotan is the higher level,
        ' this side is therefore WHH taller than the left edge.
        Xs = X1s + Bmae + RSzBk : Ys = YNull + Math.Max(WHK, WHY) - Btei - Bhanti : Xe = X1s + Bmae + RSzBk : Ye = YNull
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        ' The top of the Bkoub part is also at YNull, the higher of the two top levels.
        Xs = X1s + Bmae + RSzBk : Ys = YNull : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = YNull
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        If RNumA = 1 Then '[KOU]のときは杭長を入力している。
            ' With RNumA = 1 the section ends at the Bkoub part, with a full-height right edge and
            ' a bottom line across Bmae + RSzBk + Bkoub.
            Xs = X1s + Bmae + RSzBk + Bkoub : Ys = YNull : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = YNull + Math.Max(WHK, WHY)
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = YNull + Math.Max(WHK, WHY)
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        Else
            ' Otherwise the Bkoub part's right side stops at a chamfer, and the slab continues for
            ' half of RSzA(1), ending in break marks.
            Xs = X1s + Bmae + RSzBk + Bkoub : Ys = YNull : Xe = X1s + Bmae + RSzBk + Bkoub : Ye = YNull + Math.Max(WHK, WHY) - Btei - Bhanti
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s + Bmae + RSzBk + Bkoub : Ys = YNull + Math.Max(WHK, WHY) - Btei - Bhanti : Xe = X1s + Bmae + RSzBk + Bkoub + Bhanti : Ye = YNull + Math.Max(WHK, WHY) - Btei
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s + Bmae + RSzBk + Bkoub + Bhanti : Ys = YNull + Math.Max(WHK, WHY) - Btei : Xe = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai : Ye = YNull + Math.Max(WHK, WHY) - Btei
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' Horizontal lines at the inside water level and Bfuta below it, across half of
            ' RSzA(1).
            Xs = X1s + Bmae + RSzBk + Bkoub : Ys = YNull + WLH : Xe = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai : Ye = YNull + WLH
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s + Bmae + RSzBk + Bkoub : Ys = YNull + WLH - Bfuta : Xe = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai : Ye = YNull + WLH - Bfuta
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' Break mark sized to Bfuta: KKH is a quarter of it, so the mark spans Bfuta.
            KKH = Bfuta / 4
            KKX = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai
            ' The mark starts KKH above the upper of the two lines. After six steps of KKH it ends
            ' a quarter of Bfuta below the water level line.
            KKY = YNull + WLH - Bfuta - KKH
            Xs = KKX : Ys = KKY : Xe = KKX : Ye = KKY + KKH * 2
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs - KKH * 2 : Ye = Ys + KKH * 2
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + KKH * 2
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' The bottom line at gKKatan runs across the full section width, including half of
            ' RSzA(1).
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) : Xe = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai : Ye = YNull + Math.Max(WHK, WHY)
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - Btei / 2 : Xe = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai : Ye = YNull + Math.Max(WHK, WHY) - Btei / 2
            ' Slab centre line at Btei / 2. The labels and dimensions below that use gKKatan +
            ' gAtu.Tei / 2 refer to this line.
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 1 1")
            KKH = Btei / 4
            KKX = X1s + Bmae + RSzBk + Bkoub + RSzA(1) / 2 * iScale * Kbai
            ' The slab break mark starts KKH above the slab top. Since Btei is 4 * KKH, it ends
            ' KKH below the bottom line.
            KKY = YNull + Math.Max(WHK, WHY) - Btei - KKH
            Xs = KKX : Ys = KKY : Xe = KKX : Ye = KKY + KKH * 2
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs - KKH * 2 : Ye = Ys + KKH * 2
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs + KKH : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + KKH * 2
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        End If
        '仮受部材部分
        Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_HapHH : Xe = X1s + Bmae : Ye = Ys
        ' Four support levels are drawn across the Bmae width only: SlitCom.Katan + H,
        ' SlitCom.Katan, UpHariH and DnHariH, each measured up from the bottom line.
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_HapKatan : Xe = X1s + Bmae : Ye = Ys
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_UpH : Xe = X1s + Bmae : Ye = Ys
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_DnH : Xe = X1s + Bmae : Ye = Ys
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        '-------
        WSOKU = WH1 * iScale * Kbai
        ' WSOKU and WSOKU2 are WH1 and WH2 scaled. The WH dimensions below use them too, whether
        ' or not the slope lines are drawn.
        WSOKU2 = WH2 * iScale * Kbai
        ' The slope outline drops 2 * WSOKU + WSOKU2 below the upper support in all. For example,
        ' WH1 = 0.2 and WH2 = 0.1 at iScale 250 give 50 + 25 + 50 = 125 units.
        If KSSlitFlg > 0 Then
            ' 45-degree slope down by WSOKU, a return to X1s, an optional WSOKU2 drop, then a
            ' slope back to X1s.
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_UpH : Xe = X1s + WSOKU : Ye = Ys + WSOKU
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' The flat is drawn from X1s to the slope end, at the level the first slope reached.
            Xs = X1s : Ys = Ye : Xe = X1s + WSOKU : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            If WH2 > 0.0001 Then
                Xs = Xe : Ys = Ye : Xe = Xs : Ye = Ys + WSOKU2
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            End If
            ' The second slope runs back left and down by WSOKU, ending at X1s.
            Xs = Xe : Ys = Ye : Xe = Xs - WSOKU : Ye = Ys + WSOKU
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s : Ys = Ye : Xe = X1s + WSOKU : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        End If
        '----------------------------------------
        '  水位
        '----------------------------------------
        If WLFlg > 0 Then
            ' A WLFlg above 3 leaves WL1 at 0, which is then drawn as elevation 0.
            If WLFlg = 1 Then
                ' WLFlg picks HWL, LWL or XWL as the water level to show.
                WL1 = gWL.HWL
            ElseIf WLFlg = 2 Then
                WL1 = gWL.LWL
            ElseIf WLFlg = 3 Then
                WL1 = gWL.XWL
            End If
            ' Measured from the higher top, like WLH, so it shares the YNull origin.
            KSWLY = (Math.Max(gKJotan, gUsedYJotan) - WL1) * iScale * Kbai
            KSHaniStr = Sp & Format(KbL1, "0") & Sp & Format(KbL1, "0") & " 0 3"
            ' Water level mark: a 200-unit leader and its label, a 300-unit base line, and a
            ' triangle at X1s - 250 with its apex on the line. Three lines of 100, 70 and 50 units
            ' sit 10, 20 and 30 units below it.
            Xs = X1s - GazouScale : Ys = YNull + KSWLY : Xe = Xs - 200 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' The level label is placed 175 units left of the leader start, and the record after
            ' it is the label text.
            Xs = Xs - 175 * Kbai : Ys = Ye
            PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
            ' The sign text comes from FugouD and the magnitude is printed to three decimals, so
            ' -2.5 is printed as FugouD's text followed by 2.500.
            PrintLine(K_Num, FugouD(WL1) & Format(Math.Abs(WL1), "0.000"))
            Xs = X1s - GazouScale : Ys = YNull + KSWLY : Xe = Xs - 300 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s - 250 * Kbai : Ys = YNull + KSWLY : Xe = Xs - 25 * Kbai : Ye = Ys - 25 * Kbai
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' Xe and Ye are kept from the previous line, so this line is the triangle's flat top
            ' side, 50 units wide.
            Xs = Xe + 50 * Kbai : Ys = Ye
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' This line closes the triangle back to its apex on the water level line.
            Xe = X1s - 250 * Kbai : Ye = YNull + KSWLY
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s - 300 * Kbai : Ys = YNull + KSWLY + 10 * Kbai : Xe = Xs + 100 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s - 285 * Kbai : Ys = YNull + KSWLY + 20 * Kbai : Xe = Xs + 70 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Xs = X1s - 275 * Kbai : Ys = YNull + KSWLY + 30 * Kbai : Xe = Xs + 50 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")

            ' These two level labels are written only when a water level is shown.
            Xs = X1s - GazouScale : Ys = YNull + WHH
            ' The label at the member top, YNull + WHH, shows gUsedYJotan with the same
            ' sign-and-magnitude form as the water level.
            Xs = Xs - 175 * Kbai : Ys = Ys
            PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
            PrintLine(K_Num, FugouD(gUsedYJotan) & Format(Math.Abs(gUsedYJotan), "0.000"))
            ' The label at half of Btei above the bottom shows gKKatan + gAtu.Tei / 2, the slab
            ' centre line.
            Xs = X1s - GazouScale : Ys = YNull + Math.Max(WHK, WHY) - Btei / 2
            Xs = Xs - 175 * Kbai : Ys = Ys
            PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
            PrintLine(K_Num, FugouD(gKKatan + gAtu.Tei / 2) & Format(Math.Abs(gKKatan + gAtu.Tei / 2), "0.000"))
        End If
        '----------------------------------------
        If WLFlg > 0 Then BRNum3 = BRNum3 + 5

        ' The section elevation dimensions pass 1 as iRNum1. When a water level is shown, BRNum3
        ' has already been raised by 5, so these rows start five rows further out.
        iRNum1 = 1

        ' iFlg holds a Double sum but is declared Object, so the arithmetic below is late-bound
        ' under Option Strict Off.
        Dim iFlg As Object
        If WLFlg > 0 Then
            iFlg = gKKatan + SlitCom.UpHariH
            ' This dimension runs from the water level to the upper support. Its figure is their
            ' height difference in millimetres.
            Xe = X1s : Ye = YNull + Math.Max(WHK, WHY) - SS_UpH : Xs = X1s : Ys = YNull + KSWLY
            ' Math.Abs makes the figure the same whether the support lies above or below the water
            ' level.
            WSahani = funMarume(Math.Abs(iFlg - WL1), 0.001, 0) * 1000
            Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)

            iFlg = gKKatan + SlitCom.DnHariH
            ' This dimension runs from the lower support to the water level, on the same row. For
            ' example, DnHariH = 1.0 with gKKatan = -4.0 and WL1 = -1.5 gives |-3.0 + 1.5| = 1.5,
            ' printed as 1500.
            Xe = X1s : Ye = YNull + KSWLY : Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_DnH
            WSahani = funMarume(Math.Abs(iFlg - WL1), 0.001, 0) * 1000
            Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
            BRNum3 = BRNum3 + 1
        End If
        If KSSlitFlg <> 0 Then
            ' WH1, WH2 and WH1 are chained downward on one row, each starting where the previous
            ' one ended.
            Xe = X1s : Ye = YNull + Math.Max(WHK, WHY) - SS_UpH : Xs = X1s : Ys = Ye + WSOKU
            WSahani = funMarume(WH1, 0.001, 0) * 1000
            Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
            If WH2 > 0.0001 Then
                Xe = Xs : Ye = Ys : Xs = Xe : Ys = Ye + WSOKU2
                WSahani = funMarume(WH2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
            End If
            ' The third figure is WH1 again, matching the second slope, which also drops by WSOKU.
            Xe = X1s : Ye = Ys : Xs = X1s : Ys = Ye + WSOKU
            WSahani = funMarume(WH1, 0.001, 0) * 1000
            Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
            BRNum3 = BRNum3 + 1
        End If
        Xe = X1s : Ye = YNull + WHH : Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_UpH
        ' This dimension runs from the top to the upper support. With gUsedYJotan = 1.5, gKKatan =
        ' -4.0 and UpHariH = 2.0 it is 5.5 - 2.0 = 3.5, printed as 3500.
        WSahani = funMarume(gUsedYJotan - gKKatan - SlitCom.UpHariH, 0.001, 0) * 1000
        Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
        ' Reuses the previous start as this end, so the dimensions join without gaps.
        Xe = Xs : Ye = Ys : Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_DnH
        ' This is the distance between the two supports. UpHariH = 2.0 and DnHariH = 1.0 print
        ' 1000.
        WSahani = funMarume(SlitCom.UpHariH - SlitCom.DnHariH, 0.001, 0) * 1000
        Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
        Xe = Xs : Ye = Ys : Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - Btei / 2
        ' This dimension runs from the lower support down to the slab centre line at Btei / 2.
        WSahani = funMarume(SlitCom.DnHariH - gAtu.Tei / 2, 0.001, 0) * 1000
        Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
        ' The next row carries the total of the three spans above. Before rounding, gUsedYJotan -
        ' gKKatan - Tei / 2 equals their sum.
        BRNum3 = BRNum3 + 1
        Xe = X1s : Ye = YNull + WHH : Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - Btei / 2
        WSahani = funMarume(gUsedYJotan - gKKatan - gAtu.Tei / 2, 0.001, 0) * 1000
        Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum3, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)
        BRNum1 = 0
        iRNum1 = 3
        ' The width of the Bmae part is dimensioned across the section top, at row 0 with iRNum1 =
        ' 3.
        Xs = X1s : Ys = YNull + WHH : Xe = X1s + Bmae : Ye = Ys
        WSahani = funMarume(gAtu.Mae, 0.001, 0) * 1000
        Call DrawSunpo_pzk(K_Num, Xs, Ys, Xe, Ye, WSahani, "", BRNum1, SbKei1, iRNum1, 1, 0, 2, 0, 0, 0, 0, 0)

        '==================================
        ' 圧力分布
        '==================================
        HPMax = -999
        ' HPMax takes the largest of HP(0) to HP(9), including entries whose HH lies outside the
        ' drawn range, so the clearance can exceed the widest bar actually drawn.
        For ii As Integer = 0 To 9
            If HPMax < HP(ii) Then
                HPMax = HP(ii)
            End If
        Next
        ' HPMaxL is the widest bar as an Integer, and the reaction view uses it to step right past
        ' the pressure diagram.
        HPMaxL = HPMax * PSHi * Kbai
        ' The zero axis of the pressure diagram sits at X1s and the bars are drawn leftward, so
        ' the widest bar plus 300 units is cleared first. For example, HPMax = 20 with PSHi = 10
        ' moves 200 units beyond BHamba + 300.
        X1s = X1s + (BHamba + 300 * Kbai + HPMax * PSHi * Kbai)
        KSHaniStr = Sp & Format(KbL1, "0") & Sp & Format(KbL1, "0") & " 0 3"
        LFFG = 0
        LFFG = 0
        ' Points come in pairs HP(jj) and HH(jj). HP sets the bar length leftward from the axis at
        ' PSHi units per unit of pressure, and HH sets the elevation.
        For jj As Integer = 0 To 9
            ' Only points inside HSayoDn to HSayoUp are drawn. Skipped points do not break the
            ' outline, and points are joined in array order, so HH should be ordered by depth.
            If HH(jj) <= HSayoUp And HH(jj) >= HSayoDn Then
                If LFFG = 0 Then
                    LFFG = 1
                    ' For example, HP = 12 with PSHi = 10 puts the tip 120 units left of the axis.
                    ' HH = 0.5 with gUsedYJotan = 1.5, WHH = 125 and iScale 250 puts it at Y = 300
                    ' + 125 + 250 = 675.
                    Xs = X1s - HP(jj) * PSHi * Kbai
                    Ys = YNull + WHH + (gUsedYJotan - HH(jj)) * iScale * Kbai
                    Xe = X1s
                    Ye = Ys
                    ' A pressure of 0.0001 or less gets no arrow and no label, but it still counts
                    ' as a vertex of the outline.
                    If HP(jj) > 0.0001 Then
                        ' The first arrow runs from the tip to the axis, and its value label
                        ' starts half a text size to the right of the tip.
                        PrintLine(K_Num, "Y " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & Sp & Format(25 * Kbai, "0") & Sp & Format(25 * Kbai, "0") & " 1")
                        Xs = Xs + KbL1 * 0.5
                        Ys = Ye
                        PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
                        PrintLine(K_Num, Format(HP(jj), KH_Keta))
                    End If
                    ' Xs is set back to the tip after the label moved it, so the next outline
                    ' segment starts from the tip.
                    Xs = X1s - HP(jj) * PSHi * Kbai
                Else
                    ' Joins the previous tip to this one, then draws the arrow from the tip back
                    ' to the axis.
                    Xe = X1s - HP(jj) * PSHi * Kbai
                    Ye = YNull + WHH + (gUsedYJotan - HH(jj)) * iScale * Kbai
                    PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
                    If HP(jj) > 0.0001 Then
                        Xs = X1s
                        Ys = Ye
                        ' Later arrows are also written tip first and axis second, the same order
                        ' as the first arrow.
                        PrintLine(K_Num, "Y " & Format(Xe, "0") & Sp & Format(Ye, "0") & Sp & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(25 * Kbai, "0") & Sp & Format(25 * Kbai, "0") & " 1")
                        Xs = Xe + KbL1 * 0.5
                        Ys = Ye
                        PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
                        PrintLine(K_Num, Format(HP(jj), KH_Keta))
                    End If
                    ' Keeps this tip as the start of the next segment. Xs was reused for the arrow
                    ' and the label.
                    Xs = Xe
                    Ys = Ye
                End If
            End If
        Next
        ' Measured up from the bottom, this axis lands on the same Y as the pressure points
        ' measured down from gUsedYJotan, because YNull + Max(WHK, WHY) - WHY equals YNull + WHH
        ' in both cases. Math.Abs changes that only for levels below gKKatan.
        Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - Math.Abs(HSayoUp - gKKatan) * iScale * Kbai : Xe = X1s : Ye = YNull + Math.Max(WHK, WHY) - Math.Abs(HSayoDn - gKKatan) * iScale * Kbai
        PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
        ' The reaction view is drawn only when KFlg is positive; the default of 1 draws it.
        If KFlg > 0 Then
            Dim KHUp As Integer = KHariUp * PSHi * Kbai
            Dim KHDn As Integer = KHariDn * PSHi * Kbai
            ' The reaction view's axis sits 300 units plus the widest pressure bar to the right of
            ' the pressure axis.
            X1s = X1s + 300 + HPMaxL
            ' The upper reaction bar runs from KHUp left of the axis to the axis, at the upper
            ' support level. KHariUp = 5 with PSHi = 10 gives a 50-unit bar.
            Xs = X1s - KHUp : Ys = YNull + Math.Max(WHK, WHY) - SS_UpH : Xe = X1s : Ye = Ys
            ' Below 10 units the line is too short for the 25-unit arrowhead, so a plain line is
            ' drawn instead.
            If KHUp < 10 Then
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Else
                PrintLine(K_Num, "Y " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & Sp & Format(25 * Kbai, "0") & Sp & Format(25 * Kbai, "0") & " 1")
            End If
            Dim nKeta As Integer = 8
            ' Shifts the label left by half of eight 50-unit characters, which is 200 units.
            Xs = Xe - 50 * nKeta / 2 * Kbai : Ys = Ye
            ' A reaction of 0.0001 or less gets no label, but its line or arrow is still drawn.
            If KHariUp > 0.0001 Then
                ' The label text is KHariUp passed through Format_DP with nKeta and KetaKSw. It is
                ' centred on the axis by the 200-unit shift above.
                PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr1)
                PrintLine(K_Num, Format_DP(nKeta, KetaKSw, KHariUp))
            End If
            ' The lower reaction is drawn the same way at the lower support level, with its own
            ' arrow-or-line test and label.
            Xs = X1s - KHDn : Ys = YNull + Math.Max(WHK, WHY) - SS_DnH : Xe = X1s : Ye = Ys
            If KHDn < 10 Then
                PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            Else
                PrintLine(K_Num, "Y " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & Sp & Format(25 * Kbai, "0") & Sp & Format(25 * Kbai, "0") & " 1")
            End If
            Xs = Xe - 50 * nKeta / 2 * Kbai : Ys = Ye
            If KHariDn > 0.0001 Then
                PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr1)
                PrintLine(K_Num, Format_DP(nKeta, KetaKSw, KHariDn))
            End If
            ' Joins the two reaction tips into a trapezoid-shaped diagram.
            Xs = X1s - KHUp : Ys = YNull + Math.Max(WHK, WHY) - SS_UpH : Xe = X1s - KHDn : Ye = YNull + Math.Max(WHK, WHY) - SS_DnH
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' The axis is drawn again at the new X1s, over the same HSayoUp to HSayoDn span as the
            ' pressure diagram.
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - Math.Abs(HSayoUp - gKKatan) * iScale * Kbai : Xe = X1s : Ye = YNull + Math.Max(WHK, WHY) - Math.Abs(HSayoDn - gKKatan) * iScale * Kbai
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            ' 200-unit level ticks to the right of the axis, labelled with the support elevations
            ' measured from gKKatan.
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_UpH : Xe = Xs + 200 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            KSHaniStr = Sp & Format(KbL1, "0") & Sp & Format(KbL1, "0") & " 0 3"
            ' The label starts at the tick's left end, on the axis.
            PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
            PrintLine(K_Num, FugouD(gKKatan + SlitCom.UpHariH) & Format(Math.Abs(gKKatan + SlitCom.UpHariH), "0.000"))
            Xs = X1s : Ys = YNull + Math.Max(WHK, WHY) - SS_DnH : Xe = Xs + 200 * Kbai : Ye = Ys
            PrintLine(K_Num, "L " & Format(Xs, "0") & Sp & Format(Ys, "0") & Sp & Format(Xe, "0") & Sp & Format(Ye, "0") & " 0 1")
            KSHaniStr = Sp & Format(KbL1, "0") & Sp & Format(KbL1, "0") & " 0 3"
            PrintLine(K_Num, "K " & Format(Xs, "0") & Sp & Format(Ys, "0") & KSHaniStr)
            PrintLine(K_Num, FugouD(gKKatan + SlitCom.DnHariH) & Format(Math.Abs(gKKatan + SlitCom.DnHariH), "0.000"))
        End If
        '==================================
        'データの書き込みここまで
        '==================================
        FileClose(K_Num)

        ' The drawing file is already closed, so the .pzk file is complete here. The 0 returned
        ' carries no status from the drawing.
        Return 0
    End Function

End Module
