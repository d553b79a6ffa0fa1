' Writes one impact strain drawing as a text file of .pzk drawing records, built from module-wide
' geometry (gAtu, SlitCom, gWL, RSzA and the level globals) and the caller's flags. SDZ_Syogeki
' first lists the new file name in the open file number PdtFNo. It then opens the .pzk file and
' converts every real dimension into integer drawing units with one shared scale factor. Records
' are emitted left to right: an optional plan view, the cross-section, and an optional load-arrow
' view. Each view advances the shared cursor XS so the next one starts to its right, and the
' Finally block closes the file on every exit.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports ExcelCreator.Xlsx.Creator
Imports ExcelCreator.Shared
Imports ExcelCreator.VbaCompat
Partial Module MdlZuSoku
    ''' <summary>
    ''' WLFlg 1, 2 or 3 picks the water level to draw; any positive WLFlg also widens the left
    ''' margin and adds the load-arrow view labelled with OrgSyogeki. KSSlitFlg 1 adds the symmetric
    ''' plan view, and any other positive value adds the one-sided plan view; both also draw the
    ''' slot outline. Any nonzero KSSlitFlg adds the WH1/WH2 dimensions. WH1 is the height of each
    ''' 45-degree part of the slot and WH2 its straight part between them.
    ''' </summary>
    Function SDZ_Syogeki(ByVal PdtFNo As Integer, ByVal WLFlg As Integer, ByVal OrgSyogeki As Double, Optional ByVal KSSlitFlg As Integer = 0, Optional ByVal WH1 As Double = 0, Optional ByVal WH2 As Double = 0)

        '***************************************
        '  衝撃のひずみ入れ図を作成します
        '***************************************

        Dim gKeta7 As Double
        Dim gKeta6 As Double
        Dim gKeta6_0 As String
        Dim gKeta_cm As String

        Call Set_KMKeta(gKeta7, gKeta6, gKeta6_0, gKeta_cm)

        Dim FileName As String
        'ファイル出力（*.pzk)
        FileName = "KSlitZu" & Format(gMCounter, "0") & ".pzk"
        ' The name is written to the product file before the drawing file is opened. With
        ' gMCounter = 3 both get KSlitZu3.pzk, and the counter only moves on to 4 after FileOpen
        ' has succeeded.
        PrintLine(PdtFNo, "$0                   " & FileName)

        Dim Px, Py As Integer
        Dim Px_S, Py_S As Integer

        Dim XS, YS As Integer
        ' XS and YS are the drawing-unit origin of the current view. x grows to the right and y
        ' grows downward, so higher elevations get smaller y values: the highest top level sits at
        ' YS and the bottom level gKKatan at YS + Max(ip, iq).
        XS = 400
        ' With a water level, 500 extra units are left on the left side for the level mark and
        ' labels. The mark reaches about 310 units left of the section's XS, and the labels start
        ' 185 units left of it.
        If WLFlg > 0 Then
            XS = XS + 500
        End If
        YS = 300

        Dim Bai As Double
        ' Bai multiplies every scaled length, fixed offset and text size below. At 1 it changes
        ' nothing, but every product keeps it so the whole sheet scales together.
        Bai = 1

        Dim Sp1 As String
        Sp1 = Space(1)
        Dim Moji As String
        Dim MojiZ As Integer
        ' Label text height comes from the module-wide gZM, rounded to a whole drawing unit.
        MojiZ = CInt(gZM * Bai)

        '線画属性設定
        Dim FNo As Integer
        ' FreeFile supplies an unused file number, so this output does not collide with PdtFNo,
        ' which is still open.
        FNo = FreeFile()
        FileOpen(FNo, APP_PATH & "\" & FileName, OpenMode.Output)
        ' Every write to FNo sits inside Try so the Finally can close the file even when a
        ' calculation or a write throws. The exception still reaches the caller, and the return
        ' assignment after End Try is then skipped.
        Try

        ' Two header records come first: the file name tagged β版, then the fixed pair 46 20. After
        ' them gMCounter is bumped, so the next call numbers its file one higher.
        PrintLine(FNo, FileName & "  β版")
        PrintLine(FNo, "46 20")
        gMCounter = gMCounter + 1

        Dim HaseS As Integer
        ' HaseS is the 10-unit gap kept between the section's left face and the water-level leader
        ' lines and labels.
        HaseS = CInt(10 * Bai)

        Dim mmSunpo As Integer
        ' mmSunpo is the target drawing length that the larger of the section height or three
        ' chamber widths is scaled to.
        mmSunpo = 1500

        Dim mmBai As Double
        Dim sz As Double

        ' sz is the width of the first chamber. It sets the horizontal span ir and the minimum
        ' scale span of 3 × sz.
        sz = RSzA(0)

        ' The scale is fitted to whichever is larger, the height span or three chamber widths.
        ' Example: top levels 3.5 and 3.0, bottom -1.5, sz 1.2 gives a span of 5.0 > 3.6, so mmBai
        ' = 1500 / 5.0 = 300 before funMarume is applied with a 0.001 step.
        If Max(gKJotan, gUsedYJotan) - gKKatan > sz * 3 Then
            mmBai = funMarume(mmSunpo / (Max(gKJotan, gUsedYJotan) - gKKatan), 0.001, 0)
        Else
            mmBai = funMarume(mmSunpo / (sz * 3), 0.001, 0)
        End If

        Dim ir, ip, iq As Integer
        Dim ir0 As Integer
        Dim It, Hs, Ho, Ha, Za As Integer
        Dim uh, un, sk, Hk, ok As Integer
        Dim Zg, IH, IO As Integer

        ' Every length below becomes whole drawing units via value × mmBai × Bai, rounded by CInt
        ' (half to even). With mmBai 300, the example gives ir = 360, ip = 1500 and iq = 1350.
        ir = CInt(sz * mmBai * Bai)
        ip = CInt((gKJotan - gKKatan) * mmBai * Bai)
        iq = CInt((gUsedYJotan - gKKatan) * mmBai * Bai)
        ' ir0 is how far the used top level sits below gKJotan in drawing units. In the example it
        ' is (3.5 - 3.0) × 300 = 150, so the front wall's top edge is drawn at YS + 150.
        ir0 = CInt((gKJotan - gUsedYJotan) * mmBai * Bai)
        ' A negative or zero offset is clamped to 0. When the used top level is the higher one,
        ' the front wall then starts at YS like the far wall.
        If ir0 < 0.0001 Then ir0 = 0

        It = CInt(gAtu.Mae * mmBai * Bai) '海側フランジ前面

        '海側のフランジ
        Dim gKKou As Double
        ' The far wall thickness uses KouY, except when RNumA is 1, where Kou is used instead.
        ' Every view below draws this thickness as Hs.
        gKKou = gAtu.KouY
        If RNumA = 1 Then
            gKKou = gAtu.Kou
        End If

        Hs = CInt(gKKou * mmBai * Bai) '海側 Ｈｆ 
        Ho = CInt(gAtu.Tei * mmBai * Bai)  '海側　ウェブ
        Ha = CInt(gAtu.Hanti * mmBai * Bai)   '海側のフランジ幅
        ' uh, un, sk and Hk are heights measured up from gKKatan. They are placed at y = YS +
        ' Max(ip, iq) - value, so a larger value draws higher.
        uh = CInt(SlitCom.UpHariH * mmBai * Bai)
        un = CInt(SlitCom.DnHariH * mmBai * Bai)
        sk = CInt((SlitCom.Katan + SlitCom.H) * mmBai * Bai)
        Hk = CInt(SlitCom.Katan * mmBai * Bai)
        ' ok is measured down from the highest top level to the inside water level. For example,
        ' InsideWL 2.0 gives (3.5 - 2.0) × 300 = 450 units below YS. The lid lines of the section
        ' hang from it.
        ok = CInt((Max(gKJotan, gUsedYJotan) - gWL.InsideWL) * mmBai * Bai)

        Za = CInt(gAtu.Futa * mmBai * Bai) '蓋鋼材のＨ
        Zg = CInt(gAtu.Kaku * mmBai * Bai) '蓋の幅
        IH = CInt(gAtu.KakuY * mmBai * Bai)     '底版の幅
        IO = CInt(gAtu.Soku * mmBai * Bai)     'スリット側壁幅

        Dim Zx As Integer

        ' Zx is the view width measured from XS. With one chamber it ends at the outer face of the
        ' far wall. With more chambers it extends a further half of RSzA(1), where a break mark
        ' ends the view.
        If RNumA = 1 Then
            Zx = It + ir + Hs
        Else
            Zx = CInt(It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
        End If

        Dim gHo, gHj As Integer
        Dim w1 As Integer
        Dim ir1 As Integer = 0
        Dim ir2 As Integer = 0
        Dim ir3 As Integer = 0
        Dim ir4 As Integer = 0
        Dim iq1 As Double
        Dim gb As Integer = 0
        Dim FGS As Integer
        Dim iThick As Integer

        ' iThick is the text size used in MojiT and MojiS.
        iThick = 50

        Dim MojiT, MojiS As String
        ' These are text attribute suffixes with a size of 50 by 50. They differ only in the third
        ' field, 0 versus 90.
        MojiT = "  " & CStr(iThick) & "   " & CStr(iThick) & "  0 3"
        MojiS = "  " & CStr(iThick) & "   " & CStr(iThick) & "  90 3"

        ' Moji is the attribute suffix for level labels. It uses MojiZ for both sizes and is
        ' rebuilt identically inside the water-level block.
        Moji = Sp1 & Format(MojiZ, "0") & Sp1 & Format(MojiZ, "0") & " 0 3"

        Dim iWH1, iWH2 As Integer
        Dim iWL As Integer
        Dim WLsun As Double

        ' The plan view is drawn only for a positive KSSlitFlg and occupies Zx + 500 units before
        ' the section. Without it, the section starts at the original XS.
        If KSSlitFlg > 0 Then

            Dim KS1 As Integer
            ' KS1 is the vertical spacing unit of the plan view, one twenty-second of the larger
            ' height span. A span of 1500 gives CInt(68.18) = 68.
            KS1 = CInt(Max(ip, iq) / 2 / 11)

            Dim x1, y1, x2, y2 As Integer

            ' KSSlitFlg 1 draws a plan symmetric about the centre c = YS + ir0 + iq / 2. In the
            ' example c is 300 + 150 + 675 = 1125.
            If KSSlitFlg = 1 Then
                x1 = XS
                x2 = XS + It
                ' The front-wall strip runs from c - (Ha + IH/2 + KS1/2) to c + (Ha + IH/2 +
                ' KS1/2). This is where the chamber's haunched opening meets the wall.
                y1 = CInt(YS + ir0 + iq / 2 - (Ha + IH / 2 + KS1 / 2))
                y2 = CInt(YS + ir0 + iq / 2 + (Ha + IH / 2 + KS1 / 2))

                ' A D record is followed by two coordinate lines. Together they give the four
                ' corners of the It-wide strip between y1 and y2.
                PrintLine(FNo, "D 4" & Sp1 & "0" & Sp1 & "0" & Sp1 & "0xffffff" & Sp1 & "5" & Sp1 & "0x0000001")

                PrintLine(FNo, x1 & Sp1 & y1 & Sp1 & x1 & Sp1 & y2)
                PrintLine(FNo, x2 & Sp1 & y2 & Sp1 & x2 & Sp1 & y1)

                '外形部分の引き出し線の点設定
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (Ha + IH / 2 + KS1 / 2))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 + (Ha + IH / 2 + KS1 / 2))
                ' This is the outer face at XS, spanning the whole front-wall strip.
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (Ha + IH / 2 + KS1 / 2))
                Px_S = XS + It
                Py_S = Py
                ' Upper edge of the front wall. The path then continues segment by segment, each
                ' start taken from the previous end.
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px
                Py_S = CInt(Py + KS1 / 2)
                ' From the wall corner the path drops KS1/2, cuts a 45-degree chamfer of Ha, runs
                ' ir - 2Ha across and rises Ha again. The inner face therefore lies at c - IH/2,
                ' and the opening between the upper and lower faces is IH wide.
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + Ha
                Py_S = Py + Ha
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + ir - 2 * Ha
                Py_S = Py
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + Ha
                Py_S = Py - Ha
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                ' The chamber's right side goes up to c - (IH/2 + Ha + 5.5 × KS1), where the upper
                ' break marks end the view.
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' With one chamber, a single vertical line spans the whole height at the far
                ' wall's outer face. Otherwise the outer face stops at the next opening, which is
                ' Zg wide, and a haunch leads into the half chamber beyond.
                If RNumA = 1 Then
                    Px = Px_S + Hs
                    Py = Py_S
                    Px_S = Px
                    Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
                Else
                    Px = Px_S + Hs
                    Py = Py_S
                    Px_S = Px
                    Py_S = CInt(YS + ir0 + iq / 2 - (Zg / 2 + Ha))
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + Ha
                    Py_S = Py + Ha
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    ' The haunched edge of the next chamber runs out to XS + Zx, where the break
                    ' mark below cuts it.
                    Px_S = XS + Zx
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
                End If

                ' The lower half mirrors the upper half about c, with every vertical offset
                ' negated.
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (Ha + IH / 2 + KS1 / 2))
                Px_S = XS + It
                Py_S = Py
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px
                Py_S = CInt(Py - KS1 / 2)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + Ha
                Py_S = Py - Ha
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + ir - 2 * Ha
                Py_S = Py
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + Ha
                Py_S = Py + Ha
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' The lower outer face and the next chamber's haunch are only needed with several
                ' chambers. With one chamber the full-height line above already covers them.
                If Not RNumA = 1 Then
                    Px = Px_S + Hs
                    Py = Py_S
                    Px_S = Px
                    Py_S = CInt(YS + ir0 + iq / 2 + (Zg / 2 + Ha))
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + Ha
                    Py_S = Py - Ha
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = XS + Zx
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    ' This vertical break mark crosses the Zg opening at the cut end of the half
                    ' chamber. With Zg = 80, gHo = 20, and the five segments run from c - 60 down
                    ' to c + 60, overshooting the opening by gHo on each side.
                    gHo = CInt(Zg / 4)
                    gHj = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
                    w1 = CInt(YS + ir0 + iq / 2 - Zg / 2 - gHo)
                    Px = gHj
                    Py = w1
                    Px_S = gHj
                    Py_S = w1 + gHo * 2
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + gHo
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px - gHo * 2
                    Py_S = Py + gHo * 2
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + gHo
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px
                    Py_S = Py + gHo * 2
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
                End If

                '****************************************************************************************************************
                gHo = CInt(Hs / 4)
                ' This horizontal break mark crosses the far wall at the upper end of the view.
                ' gHo = Hs/4, so the zigzag starts gHo left of the wall's inner face and ends gHo
                ' beyond its outer face (6 × gHo wide in all).
                gHj = XS + It + ir - gHo
                w1 = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Py = w1
                Px = gHj
                Py_S = w1
                Px_S = gHj + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py + gHo * 2
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' The same break mark is repeated at the lower end of the view, with w1 mirrored
                ' below c.
                gHo = CInt(Hs / 4)
                gHj = XS + It + ir - gHo
                w1 = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Py = w1
                Px = gHj
                Py_S = w1
                Px_S = gHj + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py + gHo * 2
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' The far wall's centre line spans the full plan height. The first attribute after
                ' the coordinates is 1 instead of the 0 used by the outline lines.
                Px = CInt(XS + It + ir + Hs / 2)
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Px_S = CInt(XS + It + ir + Hs / 2)
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 1 1")

                ' Inside the front-wall strip, a closed band is drawn between 1.5 × KS1 and 3.5 ×
                ' KS1 beyond the haunch line. It is made of two vertical ends plus top and bottom
                ' edges.
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 3.5 * KS1))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 3.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 3.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 3.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 1.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' A second band lies between 4.5 × KS1 and 5.5 × KS1. Its outer edge at 5.5 × KS1
                ' is supplied by the break mark that follows.
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 4.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' This break mark crosses the front wall at the view's upper end, using gHo =
                ' It/4. It spans from XS - It/4 to XS + It + It/4.
                gHo = CInt(It / 4)
                gHj = XS - gHo
                w1 = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Py = w1
                Px = gHj
                Py_S = w1
                Px_S = gHj + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py + gHo * 2
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' The lower side repeats both bands and the break mark with the offsets mirrored
                ' below c.
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 3.5 * KS1))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 3.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 3.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 3.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 1.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 4.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                gHo = CInt(It / 4)
                gHj = XS - gHo
                w1 = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Py = w1
                Px = gHj
                Py_S = w1
                Px_S = gHj + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py + gHo * 2
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' The dimension chain above the plan is drawn along the upper break line with FGS
                ' 3. It has two parts, front wall and chamber to the far wall's centre line, then
                ' their total.
                ir1 = 0
                FGS = 3

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It
                Py_S = Py
                ' Dimension text is the rounded real length times 1000. A Mae of 0.5 is passed as
                ' 500.
                iq1 = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Px_S = CInt(XS + It + ir + Hs / 2)
                Py_S = Py
                ' The second part ends on the far wall's centre line, so it measures sz + gKKou/2
                ' and not the full wall thickness.
                iq1 = funMarume(sz + gKKou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                ' The tier argument is raised before the total is drawn, so the total is passed a
                ' different tier from its two parts.
                ir1 = ir1 + 1

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - (IH / 2 + Ha + 5.5 * KS1))
                Px_S = CInt(XS + It + ir + Hs / 2)
                Py_S = Py
                iq1 = funMarume(gAtu.Mae + sz + gKKou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                ' The chain below the plan uses FGS 2 and measures to the far wall's outer face.
                ' Its parts are front wall, chamber and wall thickness; the total is Mae + sz +
                ' gKKou.
                ir2 = 0
                FGS = 2
                '寸法線
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It
                Py_S = Py
                iq1 = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It + ir
                Py_S = Py
                iq1 = funMarume(sz, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                Px = XS + It + ir
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It + ir + Hs
                Py_S = Py
                iq1 = funMarume(gKKou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                ir2 = ir2 + 1

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + (IH / 2 + Ha + 5.5 * KS1))
                Px_S = XS + It + ir + Hs
                Py_S = Py
                iq1 = funMarume(gAtu.Mae + sz + gKKou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            Else

                '**************************************************************************************************
                Dim ZcmSs As Integer

                ' The one-sided variant keeps a straight lower edge and only the upper chamber
                ' outline. ZcmSs is the view height: with IO 45, Ha 30 and KS1 68, it is 45 + 30 +
                ' 374 = 449 units, centred on c.
                ZcmSs = CInt(IO + Ha + 5.5 * KS1)
                x1 = XS
                x2 = XS + It
                ' The front-wall strip runs from the lower edge c + ZcmSs/2 up by IO + Ha + KS1/2.
                ' This leaves a solid side wall of IO under the chamber.
                y1 = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + KS1 / 2))
                y2 = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                PrintLine(FNo, "D 4" & Sp1 & "0" & Sp1 & "0" & Sp1 & "0xffffff" & Sp1 & "5" & Sp1 & "0x0000001")
                PrintLine(FNo, x1 & Sp1 & y1 & Sp1 & x1 & Sp1 & y2)
                PrintLine(FNo, x2 & Sp1 & y2 & Sp1 & x2 & Sp1 & y1)

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + KS1 / 2))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + KS1 / 2))
                Px_S = XS + It
                Py_S = Py
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px
                ' As in the symmetric view, the path drops KS1/2 and chamfers Ha, which puts the
                ' chamber's face at c + ZcmSs/2 - IO.
                Py_S = CInt(Py + KS1 / 2)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + Ha
                Py_S = Py + Ha
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + ir - 2 * Ha
                Py_S = Py
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px + Ha
                Py_S = Py - Ha
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = Px_S
                Py = Py_S
                Px_S = Px
                ' The chamber's right side rises to c - ZcmSs/2, the top of the view, which equals
                ' the 5.5 × KS1 offset used by the bands.
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - ZcmSs)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' With one chamber, the far wall's outer face runs down to the lower edge.
                ' Otherwise it stops IO + Ha above it and turns into the next chamber's haunch.
                If RNumA = 1 Then
                    Px = Px_S + Hs
                    Py = Py_S
                    Px_S = Px
                    Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
                Else
                    Px = Px_S + Hs
                    Py = Py_S
                    Px_S = Px
                    Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha))
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + Ha
                    Py_S = Py + Ha
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = XS + Zx
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    ' This break mark crosses the IO side wall at the cut end, with gHo = IO/4.
                    gHo = CInt(IO / 4)
                    gHj = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
                    w1 = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - IO - gHo)
                    Px = gHj
                    Py = w1
                    Px_S = gHj
                    Py_S = w1 + gHo * 2
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + gHo
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px - gHo * 2
                    Py_S = Py + gHo * 2
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px + gHo
                    Py_S = Py
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                    Px = Px_S
                    Py = Py_S
                    Px_S = Px
                    Py_S = Py + gHo * 2
                    PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
                End If

                ' The straight lower edge spans the whole view from XS to XS + Zx, across the
                ' front wall, the chamber and any next chamber.
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                Px_S = XS + Zx
                Py_S = Py
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' This break mark crosses the far wall at the top of the view, as in the symmetric
                ' case.
                gHo = CInt(Hs / 4)
                gHj = XS + It + ir - gHo
                w1 = CInt(YS + ir0 + iq / 2 - ZcmSs / 2)
                Py = w1
                Px = gHj
                Py_S = w1
                Px_S = gHj + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py + gHo * 2
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' Centre line of the far wall over the full view height, drawn with the same
                ' attribute as in the symmetric view.
                Px = CInt(XS + It + ir + Hs / 2)
                Py = CInt(YS + ir0 + iq / 2 - ZcmSs / 2)
                Px_S = CInt(XS + It + ir + Hs / 2)
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 1 1")

                ' The bands inside the front wall are measured from the lower edge by IO + Ha plus
                ' 1.5/3.5 and 4.5/5.5 × KS1. The outermost offset coincides with the top of the
                ' view.
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 3.5 * KS1))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 3.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 3.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 3.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 1.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 1.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 5.5 * KS1))
                Px_S = XS
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 5.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 4.5 * KS1))
                Px_S = XS + It
                Py_S = CInt(YS + ir0 + iq / 2 + ZcmSs / 2 - (IO + Ha + 4.5 * KS1))
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' This break mark crosses the front wall along the top of the view.
                gHo = CInt(It / 4)
                gHj = XS - gHo
                w1 = CInt(YS + ir0 + iq / 2 - ZcmSs / 2)
                Py = w1
                Px = gHj
                Py_S = w1
                Px_S = gHj + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py + gHo * 2
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py - gHo
                Px_S = Px
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                Py = Py_S
                Px = Px_S
                Py_S = Py
                Px_S = Px + gHo * 2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

                ' The upper dimension chain runs along the top of the view, the same three values
                ' as in the symmetric case.
                ir1 = 0
                FGS = 3

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - ZcmSs / 2)
                Px_S = XS + It
                Py_S = Py
                iq1 = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 - ZcmSs / 2)
                Px_S = CInt(XS + It + ir + Hs / 2)
                Py_S = Py
                iq1 = funMarume(sz + gKKou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                ir1 = ir1 + 1

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 - ZcmSs / 2)
                Px_S = CInt(XS + It + ir + Hs / 2)
                Py_S = Py
                iq1 = funMarume(gAtu.Mae + sz + gKKou / 2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                ' The lower chain runs along the straight lower edge.
                ir2 = 0
                FGS = 2
                '寸法線
                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                Px_S = XS + It
                Py_S = Py
                iq1 = funMarume(gAtu.Mae, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                Px = XS + It
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                Px_S = XS + It + ir
                Py_S = Py
                iq1 = funMarume(sz, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                Px = XS + It + ir
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                Px_S = XS + It + ir + Hs
                Py_S = Py
                iq1 = funMarume(gKKou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

                ir2 = ir2 + 1

                Px = XS
                Py = CInt(YS + ir0 + iq / 2 + ZcmSs / 2)
                Px_S = XS + It + ir + Hs
                Py_S = Py
                iq1 = funMarume(gAtu.Mae + sz + gKKou, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir2, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)
            End If

            ' The cursor moves past the plan view plus a 500-unit gap, so the section starts to
            ' its right.
            XS = XS + (Zx + 500)
        End If

        ' The section begins with the front wall's outer face, from its own top at YS + ir0 down
        ' to the bottom at YS + Max(ip, iq).
        Px = XS
        Py = YS + ir0
        Px_S = XS
        Py_S = YS + Max(ip, iq)
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS
        Py = YS + ir0
        Px_S = XS + It
        Py_S = YS + ir0
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        ' The inner face descends to Ho + Ha above the bottom. There a 45-degree haunch meets the
        ' top of the base slab, which is Ho thick.
        Px = XS + It
        Py = YS + ir0
        Px_S = XS + It
        Py_S = YS + Max(ip, iq) - Ho - Ha
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS + It
        Py = YS + Max(ip, iq) - Ho - Ha
        Px_S = XS + It + Ha
        Py_S = YS + Max(ip, iq) - Ho
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        ' The slab top runs across the chamber, shortened by Ha at each end for the two haunches.
        Px = XS + It + Ha
        Py = YS + Max(ip, iq) - Ho
        Px_S = XS + It + ir - Ha
        Py_S = YS + Max(ip, iq) - Ho
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS + It + ir - Ha
        Py = YS + Max(ip, iq) - Ho
        Px_S = XS + It + ir
        Py_S = YS + Max(ip, iq) - Ho - Ha
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        ' The far wall's inner face rises to YS, the highest top level, so it can stand ir0 higher
        ' than the front wall.
        Px = XS + It + ir
        Py = YS + Max(ip, iq) - Ho - Ha
        Px_S = XS + It + ir
        Py_S = YS
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS + It + ir
        Py = YS
        Px_S = XS + It + ir + Hs
        Py_S = YS
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        ' With one chamber, the far wall's outer face runs to the bottom and the bottom edge
        ' closes the outline. With more chambers, a haunch leads into half of the next chamber,
        ' cut off by break marks.
        If RNumA = 1 Then
            Px = XS + It + ir + Hs
            Py = YS
            Px_S = XS + It + ir + Hs
            Py_S = YS + Max(ip, iq)
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = XS
            Py = YS + Max(ip, iq)
            Px_S = XS + It + ir + Hs
            Py_S = YS + Max(ip, iq)
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
        Else
            Px = XS + It + ir + Hs
            Py = YS
            Px_S = XS + It + ir + Hs
            Py_S = YS + Max(ip, iq) - Ho - Ha
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = XS + It + ir + Hs
            Py = YS + Max(ip, iq) - Ho - Ha
            Px_S = XS + It + ir + Hs + Ha
            Py_S = YS + Max(ip, iq) - Ho
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = XS + It + ir + Hs + Ha
            Py = YS + Max(ip, iq) - Ho
            ' The slab top of the next chamber ends at half of RSzA(1), the same x as XS + Zx up
            ' to rounding.
            Px_S = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            Py_S = YS + Max(ip, iq) - Ho
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' Two horizontal lines Za apart hang from the inside-water-level depth ok in the next
            ' chamber.
            Px = XS + It + ir + Hs
            Py = YS + ok
            Px_S = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            Py_S = YS + ok
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = XS + It + ir + Hs
            Py = YS + ok - Za
            Px_S = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            Py_S = YS + ok - Za
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' This break mark crosses the Za band at its cut end, with gHo = Za/4.
            gHo = CInt(Za / 4)
            gHj = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            w1 = YS + ok - Za - gHo
            Px = gHj
            Py = w1
            Px_S = gHj
            Py_S = w1 + gHo * 2
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px + gHo
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px - gHo * 2
            Py_S = Py + gHo * 2
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px + gHo
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px
            Py_S = Py + gHo * 2
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' The bottom edge runs under both the front wall and the chambers, out to the cut end.
            Px = XS
            Py = YS + Max(ip, iq)
            Px_S = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            Py_S = YS + Max(ip, iq)
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' The slab's centre line sits at mid-thickness Ho/2 and carries the same alternate
            ' attribute as the far-wall centre lines.
            Px = XS
            Py = CInt(YS + Max(ip, iq) - Ho / 2)
            Px_S = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            Py_S = CInt(YS + Max(ip, iq) - Ho / 2)
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 1 1")

            ' This break mark crosses the base slab at the cut end, with gHo = Ho/4.
            gHo = CInt(Ho / 4)
            gHj = CInt(XS + It + ir + Hs + RSzA(1) / 2 * mmBai * Bai)
            w1 = YS + Max(ip, iq) - Ho - gHo
            Px = gHj
            Py = w1
            Px_S = gHj
            Py_S = w1 + gHo * 2
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px + gHo
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px - gHo * 2
            Py_S = Py + gHo * 2
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px + gHo
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = Px_S
            Py = Py_S
            Px_S = Px
            Py_S = Py + gHo * 2
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
        End If

        ' Four horizontal lines inside the front wall mark heights above gKKatan: SlitCom.Katan +
        ' SlitCom.H, SlitCom.Katan, and the upper and lower beam heights.
        Px = XS
        Py = YS + Max(ip, iq) - sk
        Px_S = XS + It
        Py_S = Py
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS
        Py = YS + Max(ip, iq) - Hk
        Px_S = XS + It
        Py_S = Py
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS
        Py = YS + Max(ip, iq) - uh
        Px_S = XS + It
        Py_S = Py
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        Px = XS
        Py = YS + Max(ip, iq) - un
        Px_S = XS + It
        Py_S = Py
        PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

        iWH1 = CInt(WH1 * mmBai * Bai)
        iWH2 = CInt(WH2 * mmBai * Bai)

        ' The slot outline hangs down from the upper beam line at the front wall's outer face. It
        ' is a 45-degree triangle of height WH1, an optional straight part WH2, and a mirrored
        ' triangle. With mmBai 300, WH1 0.3 and WH2 0.2, it spans 90 + 60 + 90 = 240 units.
        If KSSlitFlg > 0 Then
            Px = XS
            Py = YS + Max(ip, iq) - uh
            Px_S = XS + iWH1
            Py_S = Py + iWH1
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = XS
            Py = Py_S
            Px_S = XS + iWH1
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' WH2 is compared with a small tolerance rather than 0, so a near-zero real height
            ' adds no straight part.
            If WH2 > 0.0001 Then
                Px = Px_S
                Py = Py_S
                Px_S = Px
                Py_S = Py + iWH2
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
            End If

            Px = Px_S
            Py = Py_S
            Px_S = Px - iWH1
            Py_S = Py + iWH1
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' The closing horizontal is drawn at the start height of the lower triangle, joining
            ' it back to the outer face.
            Px = XS
            Py = Py
            Px_S = XS + iWH1
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
        End If

        '水位
        If WLFlg > 0 Then
            ' WLFlg selects the level: 1 is HWL, 2 is LWL and 3 is XWL. Any other positive value
            ' leaves WLsun at zero.
            If WLFlg = 1 Then
                WLsun = gWL.HWL
            ElseIf WLFlg = 2 Then
                WLsun = gWL.LWL
            ElseIf WLFlg = 3 Then
                WLsun = gWL.XWL
            End If

            ' The water level's y is measured down from the highest top level, the same reference
            ' used for YS.
            iWL = CInt((Max(gKJotan, gUsedYJotan) - WLsun) * mmBai * Bai)

            Moji = Sp1 & Format(MojiZ, "0") & Sp1 & Format(MojiZ, "0") & " 0 3"

            ' A 200-unit leader runs left from HaseS in front of the wall. Its label is placed 175
            ' units further left and holds FugouD(WLsun) followed by the level's absolute value to
            ' three decimals.
            Px = XS - HaseS
            Py = YS + iWL
            Px_S = CInt(Px - 200 * Bai)
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = CInt(Px - 175 * Bai)
            Py = Py_S
            PrintLine(FNo, "K " & Format(Px, "0") & Sp1 & Format(Py, "0") & Moji)
            PrintLine(FNo, FugouD(WLsun) & Format(Abs(WLsun), "0.000"))

            Px = XS - HaseS
            Py = YS + iWL
            Px_S = CInt(Px - 300 * Bai)
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' The level mark is an inverted triangle 50 units wide and 25 high, with its apex on
            ' the water line at XS - 250.
            Px = CInt(XS - 250 * Bai)
            Py = YS + iWL
            Px_S = CInt(Px - 25 * Bai)
            Py_S = CInt(Py - 25 * Bai)
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = CInt(Px_S + 50 * Bai)
            Py = Py_S
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px_S = CInt(XS - 250 * Bai)
            Py_S = YS + iWL
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' Under the apex, three shrinking bars (100, 70 and 50 units) are centred at XS - 250,
            ' 10 units apart.
            Px = CInt(XS - 300 * Bai)
            Py = CInt(YS + iWL + 10 * Bai)
            Px_S = CInt(Px + 100 * Bai)
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = CInt(XS - 285 * Bai)
            Py = CInt(YS + iWL + 20 * Bai)
            Px_S = CInt(Px + 70 * Bai)
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = CInt(XS - 275 * Bai)
            Py = CInt(YS + iWL + 30 * Bai)
            Px_S = CInt(Px + 50 * Bai)
            Py_S = Py
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' The used top level is labelled at the front wall's top, using the same label offset
            ' as the water level.
            Px = XS - HaseS
            Py = YS + ir0
            Px = CInt(Px - 175 * Bai)
            Py = Py
            PrintLine(FNo, "K " & Format(Px, "0") & Sp1 & Format(Py, "0") & Moji)
            PrintLine(FNo, FugouD(gUsedYJotan) & Format(Abs(gUsedYJotan), "0.000"))

            ' The bottom label marks the slab's centre line, so it reads gKKatan + Tei/2 and not
            ' gKKatan itself.
            Px = XS - HaseS
            Py = CInt(YS + Max(ip, iq) - Ho / 2)
            Px = CInt(Px - 175 * Bai)
            Py = Py
            PrintLine(FNo, "K " & Format(Px, "0") & Sp1 & Format(Py, "0") & Moji)
            PrintLine(FNo, FugouD(gKKatan + gAtu.Tei / 2) & Format(Abs(gKKatan + gAtu.Tei / 2), "0.000"))
        End If

        ' With a water level, the left-side dimensions start five tiers out, leaving the inner
        ' tiers to the level mark and labels.
        If WLFlg > 0 Then
            ir3 = ir3 + 5
        End If

        ' All left-side dimension chains below are passed FGS 1 and are drawn along the front
        ' wall's outer face at XS.
        FGS = 1

        If WLFlg > 0 Then
            ' A beam's elevation is gKKatan plus its height. Abs keeps the distance positive
            ' whether the water lies above or below the beam.
            Dim HariEL
            HariEL = gKKatan + SlitCom.UpHariH
            Px_S = XS
            Py_S = YS + Max(ip, iq) - uh
            Px = XS
            Py = YS + iWL
            iq1 = funMarume(Abs(HariEL - WLsun), 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            HariEL = gKKatan + SlitCom.DnHariH
            Px_S = XS
            Py_S = YS + iWL
            Px = XS
            Py = YS + Max(ip, iq) - un
            iq1 = funMarume(Abs(HariEL - WLsun), 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            ir3 = ir3 + 1
        End If

        ' The slot dimensions chain down the outer face: WH1, then WH2 when present, then WH1
        ' again. Each starts where the previous one ended, one tier beyond the water-level tier.
        If KSSlitFlg <> 0 Then
            Px_S = XS
            Py_S = YS + Max(ip, iq) - uh
            Px = XS
            Py = Py_S + iWH1
            iq1 = funMarume(WH1, 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            If WH2 > 0.0001 Then
                Px_S = Px
                Py_S = Py
                Px = Px_S
                Py = Py_S + iWH2
                iq1 = funMarume(WH2, 0.001, 0) * 1000
                Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)
            End If

            Px_S = XS
            Py_S = Py
            Px = XS
            Py = Py_S + iWH1
            iq1 = funMarume(WH1, 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            ir3 = ir3 + 1
        End If

        ' The main left chain steps from the used top level to the upper beam, then to the lower
        ' beam, then to the slab centre line. Each value is a difference of the same real heights
        ' used for the drawn positions.
        Px_S = XS
        Py_S = YS + ir0
        Px = XS
        Py = YS + Max(ip, iq) - uh
        iq1 = funMarume(gUsedYJotan - gKKatan - SlitCom.UpHariH, 0.001, 0) * 1000
        Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

        Px_S = Px
        Py_S = Py
        Px = XS
        Py = YS + Max(ip, iq) - un
        iq1 = funMarume(SlitCom.UpHariH - SlitCom.DnHariH, 0.001, 0) * 1000
        Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

        Px_S = Px
        Py_S = Py
        Px = XS
        Py = CInt(YS + Max(ip, iq) - Ho / 2)
        iq1 = funMarume(SlitCom.DnHariH - gAtu.Tei / 2, 0.001, 0) * 1000
        Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

        ir3 = ir3 + 1

        ' The overall height from the used top level to the slab centre line is drawn on the next
        ' tier, outside its three parts.
        Px_S = XS
        Py_S = YS + ir0
        Px = XS
        Py = CInt(YS + Max(ip, iq) - Ho / 2)
        iq1 = funMarume(gUsedYJotan - gKKatan - gAtu.Tei / 2, 0.001, 0) * 1000
        Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir3, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

        ' The front-wall thickness is dimensioned above the section with FGS 3, starting from tier
        ' 0 again.
        ir1 = 0
        FGS = 3

        Px = XS
        Py = YS + ir0
        Px_S = XS + It
        Py_S = Py
        iq1 = funMarume(gAtu.Mae, 0.001, 0) * 1000
        Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir1, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

        ' The load view starts 300 units past the section's right end, Zx measured from the
        ' section's XS.
        If WLFlg > 0 Then
            XS = XS + Zx + 300

            Dim YajiL As Integer = 400
            Dim HariW As Integer = 100

            Px = XS
            Py = YS + iWL
            Px_S = XS + YajiL
            Py_S = Py
            ' The load arrow is 400 units long and lies on the water line. It is emitted as a Y
            ' record with 25-unit head sizes, followed by a plain line along the same span.
            PrintLine(FNo, "Y " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & Sp1 & Format(25 * Bai, "0") & Sp1 & Format(25 * Bai, "0") & " 1")
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 3")

            Dim MojiKN As String
            ' The load is formatted by Format_DP and centred over the arrow by shifting left 50 ×
            ' LenB / 4 units. A LenB of 12 moves it 150 units left of the arrow's midpoint.
            MojiKN = Format_DP(8, KetaKSw, OrgSyogeki) & "kN"
            Px = CInt(XS + YajiL / 2 - 50 * LenB(MojiKN) / 4 * Bai)
            Py = CInt(YS + iWL - 12.5)
            PrintLine(FNo, "K " & Format(Px, "0") & Sp1 & Format(Py, "0") & MojiT)
            PrintLine(FNo, MojiKN)

            ' A vertical line at the arrow's tip spans from the upper beam height to the lower
            ' beam height.
            Px = XS + YajiL
            Py = YS + Max(ip, iq) - uh
            Px_S = XS + YajiL
            Py_S = YS + Max(ip, iq) - un
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Px = CInt(XS + YajiL - HariW / 2 * Bai)
            Py = YS + Max(ip, iq) - uh
            Px_S = CInt(XS + YajiL + HariW / 2 * Bai)
            Py_S = YS + Max(ip, iq) - uh
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            Dim HariEL
            ' Four hatching ticks sit above the upper bar, at offsets -25, -5, 15 and 35 units
            ' from the tip. Each rises 25 units and shifts 10 to the right.
            For ik As Integer = 0 To 3
                Px = CInt(XS + YajiL + (-HariW / 2 + 5 + 20 * (ik + 1)) * Bai)
                Py = YS + Max(ip, iq) - uh
                Px_S = CInt(Px + 10 * Bai)
                Py_S = CInt(Py - 25 * Bai)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
            Next

            Px = CInt(XS + YajiL - HariW / 2 * Bai)
            Py = YS + Max(ip, iq) - un
            Px_S = CInt(XS + YajiL + HariW / 2 * Bai)
            Py_S = YS + Max(ip, iq) - un
            PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")

            ' Below the lower bar, the same four ticks point downward and to the left, mirroring
            ' the upper ones.
            For ik As Integer = 0 To 3
                Px = CInt(XS + YajiL + (-HariW / 2 + 5 + 20 * (ik + 1)) * Bai)
                Py = YS + Max(ip, iq) - un
                Px_S = CInt(Px - 10 * Bai)
                Py_S = CInt(Py + 25 * Bai)
                PrintLine(FNo, "L " & Format(Px, "0") & Sp1 & Format(Py, "0") & Sp1 & Format(Px_S, "0") & Sp1 & Format(Py_S, "0") & " 0 1")
            Next

            ' The right-hand chain along the bars' right end is passed FGS 0. It measures the
            ' water line to each beam, then the beam-to-beam distance on the next tier.
            ir4 = 0
            FGS = 0

            HariEL = gKKatan + SlitCom.UpHariH
            Px_S = CInt(XS + YajiL + HariW / 2 * Bai)
            Py_S = YS + Max(ip, iq) - uh
            Px = CInt(XS + YajiL + HariW / 2 * Bai)
            Py = YS + iWL
            iq1 = funMarume(Abs(HariEL - WLsun), 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir4, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            HariEL = gKKatan + SlitCom.DnHariH
            Px_S = CInt(XS + YajiL + HariW / 2 * Bai)
            Py_S = YS + iWL
            Px = CInt(XS + YajiL + HariW / 2 * Bai)
            Py = YS + Max(ip, iq) - un
            iq1 = funMarume(Abs(HariEL - WLsun), 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir4, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)

            ir4 = ir4 + 1

            Px_S = CInt(XS + YajiL + HariW / 2 * Bai)
            Py_S = YS + Max(ip, iq) - uh
            Px = CInt(XS + YajiL + HariW / 2 * Bai)
            Py = YS + Max(ip, iq) - un
            iq1 = funMarume(SlitCom.UpHariH - SlitCom.DnHariH, 0.001, 0) * 1000
            Call DrawSunpo_pzk(FNo, Px, Py, Px_S, Py_S, iq1, "", ir4, gb, FGS, 1, 0, 2, 0, 0, 0, 0, 0)
        End If

        Finally
            ' Closing here releases the file number on both normal and exceptional exits, so no
            ' FNo stays open.
            FileClose(FNo)
        End Try

        ' The function has no As clause, so under Option Strict Off it returns Object. Every run
        ' that completes sets it to 0.
        SDZ_Syogeki = 0
    End Function

End Module
