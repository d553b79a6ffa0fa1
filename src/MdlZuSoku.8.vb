' Writes one cross-section detail drawing as a pzk text file. SDZ_Fu builds the file name from
' gMCounter and records it in the already open file PdtFNo. It then opens the new file and writes
' line, arrow, text and dimension records to it. Section levels from Hensu寸法潮位 are scaled by a
' single factor db and measured downward from the higher of the two top levels, offset by the
' origin sw, sh. When KFlg is positive, a fixed-load diagram with elevation labels is added to the
' right of the section. gMCounter is advanced on each call, so the next call writes the next
' numbered file.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module MdlZuSoku
	
	'**********************************************************************************
	'*                          Public Function
	'**********************************************************************************
	' 機能      :断面詳細図を pzkファイルに出力する
	' 返り値    :なし
	' 機能説明  :
	' 備考      :
	Function SDZ_Fu(ByVal PdtFNo As Integer, ByVal KOrgUp As Double, ByVal KOrgDn As Double, ByVal KHariUp As Double, ByVal KHariDn As Double, ByVal KFlg As Integer, ByVal AllH1 As Double) As Object
		'Dim KOrgUp,KOrgDn,KHariUp,KHariDn:固定荷重 上下
		'Dim KFlg:固定荷重有無
		'-------------------------------------------------------------
		Dim STITLE As String
		'
		Dim GRS As Double, GRH As Double, CkFW As String, CkSgn As String
		' KFN is the drawing file opened below. PdtFNo, the caller's file, only receives the $0
		' entry written next.
		Dim KFN As Integer
		'
		Call Set_KMKeta(GRS, GRH, CkFW, CkSgn) '計算桁調整
		'
		STITLE = "KSlitZu" & Format(gMCounter, "0") & ".pzk"
		' The file named here is created further down under APP_PATH. The caller's file gets only
		' this reference line, not the geometry.
		PrintLine(PdtFNo, "$0                   " & STITLE)
		'
		Dim sx As Integer
		Dim sy As Integer
		Dim sw As Integer
		Dim sh As Integer

		Dim Scal As Double
		Dim Kpow As String
		Dim ksg As String
        Dim row As Integer

		'

		'
			sw = 400 : sh = 300 : Scal = 1 : Kpow = Space(1)

		Dim zOut As String
		Dim L1, L2 As Integer, H1, H2 As Integer, H As Double
		Dim DaS As String, DaSp As String, DaSw As String, DaKo As String
		Dim DaSk As String
		Dim ix, iy, iw As Integer
		Dim gZM1 As Double
        Dim KTei, KTei2 As Integer
		'
		iy = CInt(HensuForm.gZM * Scal)
		' FreeFile supplies an unused file number. OpenMode.Output creates the file or overwrites
		' an existing one with the same name.
		KFN = FreeFile()
		FileOpen(KFN, APP_PATH & "\" & STITLE, OpenMode.Output)
        ' Two header lines come before any drawing record: the title, then the fixed pair 46 20.
        PrintLine(KFN, STITLE & "  β版")
        PrintLine(KFN, "46 20")
		' The increment comes after STITLE is built, so the $0 line and the opened file both use
		' the value before the increment.
		gMCounter = gMCounter + 1
		'
			gZM1 = 10 * Scal

			' iHeight is the drawing-unit budget for the vertical extent of the section. db is
			' derived from it below.
			Dim iHaba As Integer = 400
			Dim iHeight As Integer = 1500
			Dim db As Double
            Dim dKoeff As Double
            ' dTate, taken from RSzA(0), also sets the horizontal size ih of the first part. Its
            ' triple is the smallest vertical range used for scaling.
            Dim dTate As Double = Hensu寸法潮位.RSzA(0)
            ' db is iHeight divided by the larger of the real range (higher top minus gKKatan) and
            ' 3·dTate, then passed through Marume.funMarume. Example: tops 3.0 and 2.5, gKKatan
            ' -2.0 and dTate 1.0 give 5.0 > 3.0, so db ≈ 1500/5 = 300. With dTate 2.0 the range
            ' 5.0 is not above 6.0, so db ≈ 250.
            If Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan) - Hensu寸法潮位.gKKatan > dTate * 3 Then
                db = Marume.funMarume(iHeight / (Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan) - Hensu寸法潮位.gKKatan), 0.001, 0)
            Else
                db = Marume.funMarume(iHeight / (dTate * 3), 0.001, 0)
            End If
            ' Every size below is multiplied by db·Scal and rounded by CInt. With db 300 and the
            ' levels above, ih = 300, iJotanTei = 1500, iYoJotanTei = 1350 and g_ikari = 150.
            Dim ih As Integer = CInt(dTate * db * Scal)
            Dim iJotanTei As Integer = CInt((Hensu寸法潮位.gKJotan - Hensu寸法潮位.gKKatan) * db * Scal)
            Dim iYoJotanTei As Integer = CInt((Hensu寸法潮位.gUsedYJotan - Hensu寸法潮位.gKKatan) * db * Scal)
            ' g_ikari is the drop from gKJotan down to gUsedYJotan. It places the front top edge
            ' below the highest point when gKJotan is the higher level.
            Dim g_ikari As Integer = CInt((Hensu寸法潮位.gKJotan - Hensu寸法潮位.gUsedYJotan) * db * Scal)
            ' A negative drop (gUsedYJotan above gKJotan) is forced to 0, so the front top then
            ' starts at sh.
            If g_ikari < 0.0001 Then
                g_ikari = 0
            End If

            ' Horizontal widths use the same db as heights, so the section keeps its proportions.
            Dim Mae As Integer = CInt(Hensu寸法潮位.gAtu.Mae * db * Scal)
            Dim Kou As Integer = CInt(Hensu寸法潮位.gAtu.KouY * db * Scal)
            ' RNumA = 1 takes the rear width from gAtu.Kou. Every other count uses KouY.
            If Hensu寸法潮位.RNumA = 1 Then
                Kou = CInt(Hensu寸法潮位.gAtu.Kou * db * Scal)
            End If
            Dim Tei As Integer = CInt(Hensu寸法潮位.gAtu.Tei * db * Scal)
            Dim Hanti As Integer = CInt(Hensu寸法潮位.gAtu.Hanti * db * Scal)
            Dim UpHariH As Integer = CInt(Hensu寸法潮位.SlitCom.UpHariH * db * Scal)
            Dim DnHariH As Integer = CInt(Hensu寸法潮位.SlitCom.DnHariH * db * Scal)
            ' ashi is the depth of Katan plus H, measured up from the bottom line sh +
            ' max(iJotanTei, iYoJotanTei). Katan, UpHariH and DnHariH are used the same way
            ' further down.
            Dim ashi As Integer = CInt((Hensu寸法潮位.SlitCom.Katan + Hensu寸法潮位.SlitCom.H) * db * Scal)
            Dim Katan As Integer = CInt(Hensu寸法潮位.SlitCom.Katan * db * Scal)
            ' dTousui is measured down from the higher top level to gWL.InsideWL, the same
            ' downward axis the H coordinates use.
            Dim dTousui As Integer = CInt((Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan) - gWL.InsideWL) * db * Scal)   '2007/02/21 断面見え掛り長さの修正
            Dim Futa As Integer = CInt(Hensu寸法潮位.gAtu.Futa * db * Scal)
            Dim Kaku As Integer = CInt(Hensu寸法潮位.gAtu.Kaku * db * Scal)
            Dim KakuY As Integer = CInt(Hensu寸法潮位.gAtu.KakuY * db * Scal)
            Dim Soku As Integer = CInt(Hensu寸法潮位.gAtu.Soku * db * Scal)
            ' Moku is the total drawn width past sw. When RNumA is not 1 it also covers the half
            ' of RSzA(1) drawn at the cut edge. The load diagram is placed relative to it.
            Dim Moku As Integer
            If Hensu寸法潮位.RNumA = 1 Then
                Moku = Mae + ih + Kou
            Else
                Moku = CInt(Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal)
            End If

            Dim KugataT, KugataY As Integer
            Dim KakuH As Integer = 0
            Dim jS As Integer = 0
            Dim dL As Double
            Dim KScl As Integer = 0
            Dim ZCol As Integer
            ' DaS and DaSk are text-record tails built from LSTEP 50 and an angle of 0 or 90. DaS
            ' sizes the load labels.
            Dim LSTEP As Integer = 50
            DaS = "  " & CStr(LSTEP) & "   " & CStr(LSTEP) & "  0 3"
            DaSk = "  " & CStr(LSTEP) & "   " & CStr(LSTEP) & "  90 3"

            ix = CInt(gZM1)


            '断面像 ex2007->pzk V 1.0  2007/04/26
            '----------------------------------------------------
            DaSp = Kpow & Format(iy, "0") & Kpow & Format(iy, "0") & " 0 3"
            '外型  (0,0)
            L1 = sw : H1 = sh + g_ikari : L2 = sw : H2 = sh + Math.Max(iJotanTei, iYoJotanTei)
            ' Each L record lists x1 y1 x2 y2 and then the two flags 0 1. H values grow downward:
            ' a level E maps to about sh + (higher top − E)·db, so the bottom lies at sh +
            ' max(iJotanTei, iYoJotanTei).
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '前               (0,0)-(0,1)
            L1 = sw : H1 = sh + g_ikari : L2 = sw + Mae : H2 = sh + g_ikari
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '上縁相上端       (0,1)-(2,1)
            L1 = sw + Mae : H1 = sh + g_ikari : L2 = sw + Mae : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - Hanti
            ' The front face runs down to the underside of the bottom slab, stopping Tei + Hanti
            ' above the bottom line. The Hanti diagonals that follow form the haunches into the
            ' slab underside.
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '上縁相板厚
            L1 = sw + Mae : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - Hanti : L2 = sw + Mae + Hanti : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '上縁相上端
            L1 = sw + Mae + Hanti : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei : L2 = sw + Mae + ih - Hanti : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '上縁相下端
            L1 = sw + Mae + ih - Hanti : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei : L2 = sw + Mae + ih : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - Hanti
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '目地天端線
            L1 = sw + Mae + ih : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - Hanti : L2 = sw + Mae + ih : H2 = sh
            ' The vertical at Mae + ih rises from the haunch back up to sh, the higher top level.
            ' It is then joined to the rear top edge of width Kou.
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '肩天端線
            L1 = sw + Mae + ih : H1 = sh : L2 = sw + Mae + ih + Kou : H2 = sh
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '控え寸法
            '目地以降を描画    'L型桁断面対応
            If (Hensu寸法潮位.RNumA = 1) Then
                '肩上端            (0,1)-(2,1)
                L1 = sw + Mae + ih + Kou : H1 = sh : L2 = sw + Mae + ih + Kou : H2 = sh + Math.Max(iJotanTei, iYoJotanTei)
                ' For a single part, the rear face and a full bottom line close the outline at Mae
                ' + ih + Kou.
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '底面線(上肩下部まで)
                L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) : L2 = sw + Mae + ih + Kou : H2 = sh + Math.Max(iJotanTei, iYoJotanTei)
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            Else
                '肩上端           (0,1)-(2,1)
                L1 = sw + Mae + ih + Kou : H1 = sh : L2 = sw + Mae + ih + Kou : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - Hanti
                ' For more than one part, the rear face also gets a haunch. The slab and the lines
                ' at dTousui and dTousui − Futa then continue to half of RSzA(1), where the
                ' drawing is cut off.
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '肩上端下端
                L1 = sw + Mae + ih + Kou : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - Hanti : L2 = sw + Mae + ih + Kou + Hanti : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '前5
                L1 = sw + Mae + ih + Kou + Hanti : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei : L2 = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '前6
                L1 = sw + Mae + ih + Kou : H1 = sh + dTousui : L2 = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : H2 = sh + dTousui
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                'Y60
                L1 = sw + Mae + ih + Kou : H1 = sh + dTousui - Futa : L2 = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : H2 = sh + dTousui - Futa
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '下10
                KugataT = CInt(Futa / 4)
                KugataY = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : KTei = sh + dTousui - Futa - KugataT
                L1 = KugataY : H1 = KTei : L2 = KugataY : H2 = KTei + KugataT * 2
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 + KugataT : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 - KugataT * 2 : H2 = H1 + KugataT * 2
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 + KugataT : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 : H2 = H1 + KugataT * 2
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '前2
                L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) : L2 = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : H2 = sh + Math.Max(iJotanTei, iYoJotanTei)
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                '前3
                L1 = sw : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2) : L2 = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : H2 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2)
                ' The slab mid-thickness line at Tei/2 is the only outline record with 1 as its
                ' first trailing flag instead of 0.
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 1 1")
                ' The same five-segment break mark is drawn across the bottom slab with T = Tei/4.
                ' It runs from T above the slab top to Tei/4 below the bottom line.
                KugataT = CInt(Tei / 4)
                KugataY = CInt(sw + Mae + ih + Kou + Hensu寸法潮位.RSzA(1) / 2 * db * Scal) : KTei = sh + Math.Max(iJotanTei, iYoJotanTei) - Tei - KugataT
                L1 = KugataY : H1 = KTei : L2 = KugataY : H2 = KTei + KugataT * 2
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 + KugataT : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 - KugataT * 2 : H2 = H1 + KugataT * 2
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 + KugataT : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                L1 = L2 : H1 = H2 : L2 = L1 : H2 = H1 + KugataT * 2
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            End If
            '上縁相下端     (2,2)-(3,2)
            L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - ashi : L2 = sw + Mae : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - ashi
            ' These horizontal marks under the front width Mae are at the ashi, Katan, UpHariH and
            ' DnHariH heights above the bottom line. The dimension chain and the loads below reuse
            ' the UpHariH and DnHariH heights.
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - Katan : L2 = sw + Mae : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - Katan
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            'ゴム支承の天端,目地下端
            L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - UpHariH : L2 = sw + Mae : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - UpHariH
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - DnHariH : L2 = sw + Mae : H2 = sh + Math.Max(iJotanTei, iYoJotanTei) - DnHariH
            PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
            '上水,下水    (3,3)-(4,4)
            ZCol = 0 : KScl = 1 : L2 = sw : H2 = sh + g_ikari : L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - UpHariH
            ' This vertical dimension chain runs along x = sw. Each step starts at the previous
            ' end point, which is copied into L2, H2. Labels are level differences times 1000.
            ' Example: gUsedYJotan 2.5, gKKatan -2.0 and UpHariH 1.2 give 3.3 × 1000 = 3300.
            dL = Marume.funMarume(Hensu寸法潮位.gUsedYJotan - Hensu寸法潮位.gKKatan - Hensu寸法潮位.SlitCom.UpHariH, 0.001, 0) * 1000#
            DrawSunpo_pzk(KFN, L1, H1, L2, H2, dL, "", ZCol, jS, KScl, 1, 0, 2, 0, 0, 0, 0, 0) '上水    (3,3)-(4,3)
            L2 = L1 : H2 = H1 : L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - DnHariH
            dL = Marume.funMarume(Hensu寸法潮位.SlitCom.UpHariH - Hensu寸法潮位.SlitCom.DnHariH, 0.001, 0) * 1000#
            DrawSunpo_pzk(KFN, L1, H1, L2, H2, dL, "", ZCol, jS, KScl, 1, 0, 2, 0, 0, 0, 0, 0) '壁体高    (4,3)-(5,4)
            L2 = L1 : H2 = H1 : L1 = sw : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2)
            dL = Marume.funMarume(Hensu寸法潮位.SlitCom.DnHariH - Hensu寸法潮位.gAtu.Tei / 2, 0.001, 0) * 1000#
            DrawSunpo_pzk(KFN, L1, H1, L2, H2, dL, "", ZCol, jS, KScl, 1, 0, 2, 0, 0, 0, 0, 0) '壁体幅    (5,4)-(6,4)
            ' ZCol is raised so that the overall height, from the front top down to mid-slab, sits
            ' in a second column beside the three-part chain.
            ZCol = ZCol + 1 : L2 = sw : H2 = sh + g_ikari : L1 = sw : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2)
            dL = Marume.funMarume(Hensu寸法潮位.gUsedYJotan - Hensu寸法潮位.gKKatan - Hensu寸法潮位.gAtu.Tei / 2, 0.001, 0) * 1000#
            DrawSunpo_pzk(KFN, L1, H1, L2, H2, dL, "", ZCol, jS, KScl, 1, 0, 2, 0, 0, 0, 0, 0) '全高      (2,4)-(3,4)
            '前        (0,0)-(0,1)
            ZCol = 0 : KScl = 3
            L1 = sw : H1 = sh + g_ikari : L2 = sw + Mae : H2 = sh + g_ikari
            dL = Marume.funMarume(Hensu寸法潮位.gAtu.Mae, 0.001, 0) * 1000
            DrawSunpo_pzk(KFN, L1, H1, L2, H2, dL, "", ZCol, jS, KScl, 1, 0, 2, 0, 0, 0, 0, 0)
            ' Load diagram. sw is moved right here, so every x below is relative to the new
            ' baseline, not the section origin.
            If KFlg > 0 Then
                '固定荷重の表示処理
                Dim Kti1 As Integer = CInt(KOrgUp * HensuForm.PSHi * Scal)
                Dim Kti2 As Integer = CInt(KOrgDn * HensuForm.PSHi * Scal)
                Dim Hti1 As Integer = CInt(KHariUp * HensuForm.PSHi * Scal)
                Dim Hti2 As Integer = CInt(KHariDn * HensuForm.PSHi * Scal)
                ' The baseline is set 300 units beyond the section's width plus room for the
                ' longer of the Kti arrows. The Hti lengths are not included in this margin.
                sw = sw + Moku + 300 + Math.Max(Kti1, Kti2)
                '上前荷重
                L1 = sw - Kti1 : H1 = sh + g_ikari : L2 = sw : H2 = H1
                ' Loads shorter than 10 units are drawn as plain L lines. Longer ones become Y
                ' records ending at sw, with two extra 25·Scal values.
                If Kti1 < 10 Then
                    PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                Else
                    PrintLine(KFN, "Y " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & Kpow & Format(25 * Scal, "0") & Kpow & Format(25 * Scal, "0") & " 1")
                End If
                ' KTei is reused here as a count of 8. The label starts 50·8/2·Scal = 200·Scal
                ' left of the baseline, half the width of eight 50-unit characters.
                KTei = 8 : L1 = CInt(L2 - 50 * KTei / 2 * Scal) : H1 = H2
                ' A load of 0.0001 or less keeps its line but gets no text. Format_DP formats the
                ' value with KTei and KetaKSw.
                If KOrgUp > 0.0001 Then
                    PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaS)
                    PrintLine(KFN, (Format_DP(KTei, KetaKSw, KOrgUp)))
                End If
                '上後荷重
                L1 = sw - Hti1 : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - UpHariH : L2 = sw : H2 = H1
                If Hti1 < 10 Then
                    PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                Else
                    PrintLine(KFN, "Y " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & Kpow & Format(25 * Scal, "0") & Kpow & Format(25 * Scal, "0") & " 1")
                End If
                L1 = CInt(L2 - 50 * KTei / 2 * Scal) : H1 = H2
                If KHariUp > 0.0001 Then
                    PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaS)
                    PrintLine(KFN, (Format_DP(KTei, KetaKSw, KHariUp)))
                End If
                '下前荷重
                L1 = sw - Hti2 : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - DnHariH : L2 = sw : H2 = H1
                If Hti2 < 10 Then
                    PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                Else
                    PrintLine(KFN, "Y " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & Kpow & Format(25 * Scal, "0") & Kpow & Format(25 * Scal, "0") & " 1")
                End If
                L1 = CInt(L2 - 50 * KTei / 2 * Scal) : H1 = H2
                If KHariDn > 0.0001 Then
                    PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaS)
                    PrintLine(KFN, (Format_DP(KTei, KetaKSw, KHariDn)))
                End If
                '下後荷重
                L1 = sw - Kti2 : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2) : L2 = sw : H2 = H1
                If Kti2 < 10 Then
                    PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                Else
                    PrintLine(KFN, "Y " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & Kpow & Format(25 * Scal, "0") & Kpow & Format(25 * Scal, "0") & " 1")
                End If
                L1 = CInt(L2 - 50 * KTei / 2 * Scal) : H1 = H2
                If KOrgDn > 0.0001 Then
                    PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaS)
                    PrintLine(KFN, (Format_DP(KTei, KetaKSw, KOrgDn)))
                End If
                '各荷重を結ぶ
                L1 = sw - Kti1 : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - AllH1 * db * Scal - Tei / 2) : L2 = sw - Kti2 : H2 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2)
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                ' The baseline at x = sw runs from the front top down to the mid-slab level.
                L1 = sw : H1 = sh + g_ikari : L2 = sw : H2 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2)
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                ' Each level gets a 200·Scal tick to the right of the baseline and a text record
                ' of size iy, taken from HensuForm.gZM.
                L1 = sw : H1 = sh + g_ikari : L2 = CInt(L1 + 200 * Scal) : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                DaSp = Kpow & Format(iy, "0") & Kpow & Format(iy, "0") & " 0 3"
                PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaSp)
                ' Label text is the FugouD output for the value, followed by its absolute value to
                ' three decimals. The same pattern is used for gKKatan plus UpHariH, DnHariH and
                ' Tei/2 below.
                PrintLine(KFN, (FugouD(Hensu寸法潮位.gUsedYJotan) & Format(Math.Abs(Hensu寸法潮位.gUsedYJotan), "0.000")))
                L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - UpHariH : L2 = CInt(L1 + 200 * Scal) : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                DaSp = Kpow & Format(iy, "0") & Kpow & Format(iy, "0") & " 0 3"
                PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaSp)
                PrintLine(KFN, (FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.SlitCom.UpHariH) & Format(Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.SlitCom.UpHariH), "0.000")))
                L1 = sw : H1 = sh + Math.Max(iJotanTei, iYoJotanTei) - DnHariH : L2 = CInt(L1 + 200 * Scal) : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                DaSp = Kpow & Format(iy, "0") & Kpow & Format(iy, "0") & " 0 3"
                PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaSp)
                PrintLine(KFN, (FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.SlitCom.DnHariH) & Format(Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.SlitCom.DnHariH), "0.000")))
                L1 = sw : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - Tei / 2) : L2 = CInt(L1 + 200 * Scal) : H2 = H1
                PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                DaSp = Kpow & Format(iy, "0") & Kpow & Format(iy, "0") & " 0 3"
                PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaSp)
                PrintLine(KFN, (FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei / 2) & Format(Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei / 2), "0.000")))                        '2013/07/03　修正
                ' Only when SlitFuyuOpt is 1 is the AllH1 level above mid-slab also ticked and
                ' labelled with gKKatan + AllH1 + Tei/2.
                If HensuKOpt.SlitFuyuOpt = 1 Then
                    L1 = sw : H1 = CInt(sh + Math.Max(iJotanTei, iYoJotanTei) - AllH1 * db * Scal - Tei / 2) : L2 = CInt(L1 + 200 * Scal) : H2 = H1
                    PrintLine(KFN, "L " & Format(L1, "0") & Kpow & Format(H1, "0") & Kpow & Format(L2, "0") & Kpow & Format(H2, "0") & " 0 1")
                    DaSp = Kpow & Format(iy, "0") & Kpow & Format(iy, "0") & " 0 3"
                    PrintLine(KFN, "K " & Format(L1, "0") & Kpow & Format(H1, "0") & DaSp)
                    PrintLine(KFN, (FugouD(Hensu寸法潮位.gKKatan + AllH1 + Hensu寸法潮位.gAtu.Tei / 2) & Format(Math.Abs(Hensu寸法潮位.gKKatan + AllH1 + Hensu寸法潮位.gAtu.Tei / 2), "0.000")))	'2007/02/21 見え掛り表示の変更
                End If
            End If
        ' Only the drawing file is closed here. PdtFNo stays open for the caller.
        FileClose(KFN)
		'
		'**********************************************************************************
		Return 0
	End Function
	
End Module
