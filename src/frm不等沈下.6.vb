' Writes the 連力線図 drawing as a plain-text command file F連力図.pzk in APP_PATH, using dimensions read
' from the shared FB and gAtu structures. Fig連力図 first records the file name in the caller's open
' file FNum, then opens its own output file and fixes a drawing scale from FB.ZT or FB.ZL. It then
' draws a cross-section outline in one of two layouts, and to its right a second diagram built
' from the FB.Ao引, FB.Ao中 and FB.Ao圧 values. Every record is one text line: L for a segment, Y for
' a dimension, and K for a text position followed by the text itself. Coordinates are integer
' drawing units measured from the origin (500, 500).
Partial Public Class frm不等沈下
	Inherits Form

	''' <summary>
	''' Returns Nothing in every case, and the written file is its only result. FNum must already be
	''' open for output by the caller, because a reference line is printed to it before anything
	''' else.
	''' </summary>
	Public Function Fig連力図(ByVal FNum As Integer)

		Dim fName As String
		Dim FNumOfs As Integer
		Dim i As Integer
		Dim XL1 As Integer
		Dim YL1 As Integer
		Dim XL2 As Integer
		Dim YL2 As Integer
		Dim MAG As Double
		Dim mojioo As Integer
		Dim LT1 As Integer
		Dim SS(1) As Integer
		Dim TT(1) As Integer
		Dim SY(1) As Integer
		Dim TY(1) As Integer
		Dim XL01 As Integer
		Dim YL01 As Integer
		Dim Ltu0 As Integer
		Dim LLHT0 As Integer
		Dim LT10 As Integer
		Dim Lse0 As Integer
		Dim XL3 As Integer
		Dim LLHT4 As Integer
		Dim Lltu As Integer
		Dim YTL As Integer
		Dim YCL As Integer
		Dim YTLD As Integer
		Dim YCLD As Integer
		Dim Ao As Double
		Dim AoVal As Object
		Dim XC1 As Integer
		Dim XC2 As Integer

		Const FILE_NAME1 As String = "F連力図.pzk"

		fName = FILE_NAME1

		' Records the name of the generated file in the caller's file, prefixed by $0.
		PrintLine(FNum, "$0                   " & fName)

		' FreeFile picks an unused file number, so the caller's FNum is left untouched;
		' OpenMode.Output replaces any existing F連力図.pzk.
		FNumOfs = FreeFile()

		FileOpen(FNumOfs, APP_PATH & "\" & fName, OpenMode.Output)

		' Header of the drawing file: its own name, then the fixed pair 46 30, both written before
		' any drawing record.
		PrintLine(FNumOfs, fName)

		PrintLine(FNumOfs, "46 30")

		' MAG multiplies every scaled length, offset and text size below; at 1.0 it leaves them as
		' computed.
		MAG = 1.0#

		' MojiSw is shared state and is set to 1 here, so mojioo, the text height and width used
		' by every K record, becomes 50 units.
		MojiSw = 1
		If MojiSw = 1 Then
			mojioo = CInt(50.0# * MAG)
		Else
			mojioo = CInt(60.0# * MAG)
		End If

		' The scale makes the depth FB.ZT span 2000 drawing units, e.g. ZT = 4 gives 2000 / 4 =
		' 500 before funMarume. FB.ZT must be nonzero because it is the divisor.
		Dim scale = funMarume(2000 / FB.ZT, 0.001, 0)
		' In the first layout, when the width FB.ZL exceeds the depth, the scale is taken from
		' that width so the larger of the two spans 2000 units: ZT = 4 and ZL(2) = 5 give 2000 / 5
		' = 400. KN = 1 reads index 2 and KN = 2 reads index 1.
		If (FB.KN = 1 And FB.N1(2) = 1) AndAlso FB.ZT < FB.ZL(2) Then
			scale = funMarume(2000 / FB.ZL(2), 0.001, 0)
		End If
		If (FB.KN = 2 And FB.N1(1) = 1) AndAlso FB.ZT < FB.ZL(1) Then
			scale = funMarume(2000 / FB.ZL(1), 0.001, 0)
		End If
		Dim sp As String = " "
		' Ly is the gap left between a drawn edge and the start of its extension line.
		Dim Ly As Integer = CInt(10 * MAG)
		XC1 = 100
		XC2 = 300
		' Title text placed at (100, 300) with size 100 and angle 0; each K record in this method
		' is followed by one line holding its text.
		PrintLine(FNumOfs, "K " & Format(XC1, "0") & sp & Format(XC2, "0") & sp & Format(100, "0") & sp & Format(100, "0") & " 0 3")
		PrintLine(FNumOfs, "連力線図")

		' Origin of the outline; Y grows from YL01 at one edge to YL01 + Ltu0 at the opposite
		' edge.
		XL01 = 500
		YL01 = 500

		' Every length below is value * scale * MAG rounded by CInt to whole drawing units, so a
		' sum of rounded pieces can differ from the rounded sum by a unit or so.
		Ltu0 = CInt(FB.ZT * scale * MAG)
		' KN selects which side's dimensions feed the shared names Lltu, LLHT0, LT10 and Lse0, so
		' the drawing code below serves both cases.
		If FB.KN = 1 Then
			Lltu = CInt(gAtu.Mae * scale * MAG)
			LLHT0 = CInt(gAtu.Kou * scale * MAG)

			LT10 = CInt(FB.Z1(2) * scale * MAG)
			Lse0 = CInt(FB.Z1(4) * scale * MAG)
			' With N1(2) at most 2, Lse0 falls back to the LT10 width.
			If FB.N1(2) <= 2 Then Lse0 = LT10
			' SS, TT, SY and TY describe the two side pieces: index 0 for the XL01 side, index 1
			' for the far side.
			For i = 0 To 1
				SS(i) = CInt(FB.Fu.HA(i) * scale * MAG)
				TT(i) = CInt(FB.Fu.Tu(i) * scale * MAG)
				SY(i) = CInt(FB.Fu.Se(i) * scale * MAG)
				TY(i) = CInt(FB.Fu.HNT(i) * scale * MAG)
			Next i
		Else
			Lltu = CInt(gAtu.Soku * scale * MAG)
			LLHT0 = CInt(gAtu.Soku * scale * MAG)
			LT10 = CInt(FB.Z1(1) * scale * MAG)
			Lse0 = CInt(FB.Z1(3) * scale * MAG)
			If FB.N1(1) <= 2 Then Lse0 = LT10
			' For KN = 2 the side-piece sizes are zeroed, so every SS, TT, SY and TY term drops
			' out of the shared coordinate sums, and the side-piece blocks, which also test KN =
			' 1, are skipped.
			For i = 0 To 1
				SS(i) = 0
				TT(i) = 0
				SY(i) = 0
				TY(i) = 0
			Next i
		End If

		' XL3, LT1 and LLHT4 come from FB.Z1 in both cases: LT1 sets how far the inner horizontal
		' line sits from the YL01 + Ltu0 edge, and LLHT4 sets the size of the 45-degree corner
		' cuts.
		XL3 = CInt(FB.Z1(12) * scale * MAG)
		LT1 = CInt(FB.Z1(13) * scale * MAG)
		LLHT4 = CInt(FB.Z1(5) * scale * MAG)

		' First layout: the outline starts at XL01 + SS(0) and its total width is SS(0) + Lltu +
		' LT10 + LLHT0 + SS(1). The other layout uses Lse0 / 4 + XL3 in place of SS(0) + Lltu.
		If (FB.KN = 1 And FB.N1(2) = 1) Or (FB.KN = 2 And FB.N1(1) = 1) Then
			' The left side piece is drawn only when HA(0) exceeds 0.0001, so a zero or near-zero
			' width leaves it out. Its four segments bound a shape SS(0) wide, set vertically by
			' SY(0), TT(0) and TY(0), with a TY(0) by TY(0) diagonal.
			If FB.KN = 1 And FB.Fu.HA(0) > 0.0001 Then

				XL1 = XL01
				YL1 = YL01 + Ltu0
				XL2 = XL1
				YL2 = YL1 - SY(0)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01
				YL1 = YL01 + Ltu0
				XL2 = XL01 + SS(0)
				YL2 = YL1
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01 + SS(0)
				YL1 = YL01 + Ltu0 - TT(0) - TY(0)
				XL2 = XL1 - TY(0)
				YL2 = YL1 + TY(0)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01
				YL1 = YL01 + Ltu0 - SY(0)
				XL2 = XL01 + SS(0) - TY(0)
				YL2 = YL01 + Ltu0 - TT(0)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			End If

			' Segment along the YL01 + Ltu0 edge between the two side pieces.
			XL1 = XL01 + SS(0)
			YL1 = YL01 + Ltu0
			XL2 = XL01 + SS(0) + Lltu + LT10 + LLHT0
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Inner vertical at XL01 + SS(0), running from the YL01 edge to where the left side
			' piece starts, TT(0) + TY(0) short of the far edge; when those are zero it runs the
			' full depth.
			XL1 = XL01 + SS(0)
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0 - TT(0) - TY(0)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01 + SS(0)
			YL1 = YL01
			XL2 = XL1 + Lltu
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' First wall line. It stops LT1 + LLHT4 short of the far edge so the corner cut below
			' can join it to the horizontal at depth Ltu0 - LT1.
			XL1 = XL01 + SS(0) + Lltu
			YL1 = YL01
			XL2 = XL1
			YL2 = YL1 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Corner cut with equal X and Y steps of LLHT4, e.g. LLHT4 = 20 joins (x, y) to (x +
			' 20, y + 20).
			XL1 = XL01 + SS(0) + Lltu
			YL1 = YL01 + Ltu0 - LT1 - LLHT4
			XL2 = XL1 + LLHT4
			YL2 = YL1 + LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")


			' Horizontal between the two corner cuts, shortened by LLHT4 at each end so it meets
			' them exactly.
			XL1 = XL01 + SS(0) + Lltu + LLHT4
			YL1 = YL01 + Ltu0 - LT1
			XL2 = XL01 + SS(0) + Lltu + LT10 - LLHT4
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Mirror corner cut: X and Y both move by LLHT4 but in opposite senses, so it meets
			' the second wall line.
			XL1 = XL01 + SS(0) + Lltu + LT10 - LLHT4
			YL1 = YL01 + Ltu0 - LT1
			XL2 = XL01 + SS(0) + Lltu + LT10
			YL2 = YL01 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01 + SS(0) + Lltu + LT10
			YL1 = YL01
			XL2 = XL1
			YL2 = YL1 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Segment of width LLHT0 along the YL01 edge, from the second wall to the far outer
			' vertical.
			XL1 = XL01 + SS(0) + Lltu + LT10
			YL1 = YL01
			XL2 = XL1 + LLHT0
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Far outer vertical, stopping TT(1) + TY(1) short of the far edge, where the right
			' side piece begins.
			XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0 - TT(1) - TY(1)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Right side piece, the mirror of the left one, with the same 0.0001 threshold applied
			' to HA(1).
			If FB.KN = 1 And FB.Fu.HA(1) > 0.0001 Then
				XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0 + SS(1)
				YL1 = YL01 + Ltu0
				XL2 = XL1
				YL2 = YL1 - SY(1)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0 + SS(1)
				YL1 = YL01 + Ltu0
				XL2 = XL1 - SS(1)
				YL2 = YL1
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0
				YL1 = YL01 + Ltu0 - TT(1) - TY(1)
				XL2 = XL1 + TY(1)
				YL2 = YL1 + TY(1)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0 + TY(1)
				YL1 = YL01 + Ltu0 - TT(1)
				XL2 = XL01 + SS(0) + Lltu + LT10 + LLHT0 + SS(1)
				YL2 = YL01 + Ltu0 - SY(1)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")
			End If

			''土被り＝Fの位置
			If FB.KN = 1 And FB.Fu.FType >= 1 Then
				'計算距離の明示
				XL1 = XL01 + SS(0)
				' With FType at least 1, a dimension across the YL01 edge is added between the
				' vertical at XL01 + SS(0) and the far outer vertical. It is placed 100 units
				' outside the edge, with extension lines running from Ly to 200 units out.
				YL1 = YL01 - Ly
				XL2 = XL1
				YL2 = CInt(YL01 - 200 * MAG)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0
				YL1 = YL01 - Ly
				XL2 = XL1
				YL2 = CInt(YL01 - 200 * MAG)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = XL01 + SS(0)
				YL1 = CInt(YL01 - 100 * MAG)
				XL2 = XL01 + SS(0) + Lltu + LT10 + LLHT0
				YL2 = YL1
				PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

				If FB.KN = 1 Then
					' Text is centred by shifting it left by half its character count times half
					' of mojioo: 4500 has 4 characters, so with mojioo 50 the shift is 4 / 2 * 25
					' = 50 units. The value shown is (ZL(2) - HA(0) - HA(1)) * 1000, e.g. (5.2 -
					' 0.3 - 0.4) * 1000 = 4500.
					XL1 = CInt(XL01 + SS(0) + (Lltu + LT10 + LLHT0) / 2 - (Len(Format((FB.ZL(2) - FB.Fu.HA(0) - FB.Fu.HA(1)) * 1000, "0")) / 2 * (mojioo / 2)))
					YL1 = CInt(YL01 - 100 * MAG)
					PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")
					PrintLine(FNumOfs, Format((FB.ZL(2) - FB.Fu.HA(0) - FB.Fu.HA(1)) * 1000, "0"))
				End If

			End If


			' Overall width dimension along the YL01 + Ltu0 edge, from XL01 to the outer end of
			' the right side piece.
			XL1 = XL01
			YL1 = YL01 + Ltu0 + Ly
			XL2 = XL1
			YL2 = CInt(YL01 + Ltu0 + 200 * MAG)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01 + SS(0) + Lltu + LT10 + LLHT0 + SS(1)
			YL1 = YL01 + Ltu0 + Ly
			XL2 = XL1
			YL2 = CInt(YL01 + Ltu0 + 200 * MAG)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01
			YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
			XL2 = XL01 + SS(0) + Lltu + LT10 + LLHT0 + SS(1)
			YL2 = YL1
			PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

			If FB.KN = 1 Then
				' Label centred at half of ZL scaled, measured from XL01, using the same
				' half-length text shift.
				XL1 = CInt(XL01 + FB.ZL(2) * scale * MAG / 2 - (Len(Format((FB.ZL(2) * 1000), "0")) / 2 * (mojioo / 2)))
				YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
				PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")
				PrintLine(FNumOfs, Format(FB.ZL(2) * 1000, "0"))
			Else
				XL1 = CInt(XL01 + FB.ZL(1) * scale * MAG / 2 - (Len(Format((FB.ZL(1) * 1000), "0")) / 2 * (mojioo / 2)))
				YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
				PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")
				PrintLine(FNumOfs, Format(FB.ZL(1) * 1000, "0"))
			End If

			' Depth dimension outside XL01, spanning Ltu0 between extension lines at YL01 and YL01
			' + Ltu0.
			XL1 = XL01 - Ly
			YL1 = YL01
			XL2 = CInt(XL01 - 200 * MAG)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01 - Ly
			YL1 = YL01 + Ltu0
			XL2 = CInt(XL01 - 200 * MAG)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 - 100 * MAG)
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0
			PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

			XL1 = CInt(XL01 - 100 * MAG)
			' Rotated labels (angle 90) are centred by shifting along Y instead of X, using the
			' same half-length rule as horizontal text.
			YL1 = CInt(YL01 + Ltu0 / 2 + (Len(Format(FB.ZT * 1000, "0")) / 2 * (mojioo / 2)))
			PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 90 3")
			PrintLine(FNumOfs, Format(FB.ZT * 1000, "0"))
		Else
			' Second layout: the left edge is the plain vertical at XL01, drawn near the end of
			' this branch, and the walls start at XL01 + Lse0 / 4. For KN = 2, SS(1) is 0, so the
			' right edge is XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0.
			XL1 = XL01
			YL1 = YL01 + Ltu0
			XL2 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' Inner horizontal from XL01 to the first corner cut. Here that cut lies on the XL01
			' side of the wall at XL01 + Lse0 / 4 and rises from depth Ltu0 - LT1 to meet the
			' wall.
			XL1 = XL01
			YL1 = YL01 + Ltu0 - LT1
			XL2 = CInt(XL1 + Lse0 / 4 - LLHT4)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 - LLHT4)
			YL1 = YL01 + Ltu0 - LT1
			XL2 = CInt(XL01 + Lse0 / 4)
			YL2 = YL1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4)
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4)
			YL1 = YL01
			XL2 = XL1 + XL3
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3)
			YL1 = YL01
			' XL2 keeps its value from the previous segment, XL1 + XL3 there, which equals the new
			' XL1 up to CInt rounding, so the line is vertical.
			XL2 = XL2
			YL2 = YL01 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3)
			YL1 = YL01 + Ltu0 - LT1 - LLHT4
			XL2 = XL1 + LLHT4
			YL2 = YL1 + LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")


			XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LLHT4)
			YL1 = YL01 + Ltu0 - LT1
			XL2 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 - LLHT4)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 - LLHT4)
			YL1 = YL01 + Ltu0 - LT1
			XL2 = CInt(XL01 + Lse0 / 4 + XL3 + LT10)
			YL2 = YL01 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10)
			YL1 = YL01
			XL2 = XL1
			YL2 = YL1 + Ltu0 - LT1 - LLHT4
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10)
			YL1 = YL01
			XL2 = XL1 + LLHT0
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0)
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0 - TT(1) - TY(1)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			If FB.KN = 1 And FB.Fu.HA(1) > 0.0001 Then
				XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1))
				YL1 = YL01 + Ltu0
				XL2 = XL1
				YL2 = YL1 - SY(1)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1))
				YL1 = YL01 + Ltu0
				XL2 = XL1 - SS(1)
				YL2 = YL1
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0)
				YL1 = YL01 + Ltu0 - TT(1) - TY(1)
				XL2 = XL1 + TY(1)
				YL2 = YL1 + TY(1)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + TY(1))
				YL1 = YL01 + Ltu0 - TT(1)
				XL2 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1))
				YL2 = YL01 + Ltu0 - SY(1)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")
			End If

			''土被り＝Fの位置
			If FB.KN = 1 And FB.Fu.FType >= 1 Then
				'計算距離の明示
				XL1 = XL01
				YL1 = YL01 - Ly
				XL2 = XL1
				YL2 = CInt(YL01 - 200 * MAG)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0)
				YL1 = YL01 - Ly
				XL2 = XL1
				YL2 = CInt(YL01 - 200 * MAG)
				PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

				' The width dimension is split at XL01 + 25 * MAG into two Y records ending in 2
				' and 1; the second covers only the short 25 * MAG piece back to XL01.
				XL1 = CInt(XL01 + 25 * MAG)
				YL1 = CInt(YL01 - 100 * MAG)
				XL2 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0)
				YL2 = YL1
				PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

				XL1 = CInt(XL01 + 25 * MAG)
				YL1 = CInt(YL01 - 100 * MAG)
				XL2 = XL01
				YL2 = YL1
				PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 1")


				If FB.KN = 1 Then
					' Label centred on half of Lse0 / 4 + XL3 + LT10 + LLHT0 from XL01, which is
					' the span of this dimension.
					XL1 = CInt(XL01 + (Lse0 / 4 + XL3 + LT10 + LLHT0) / 2 - (Len(Format((FB.ZL(2) - FB.Fu.HA(0) - FB.Fu.HA(1)) * 1000, "0")) / 2 * (mojioo / 2)))
					YL1 = CInt(YL01 - 100 * MAG)
					PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")
					PrintLine(FNumOfs, Format((FB.ZL(2) - FB.Fu.HA(0) - FB.Fu.HA(1)) * 1000, "0"))
				End If
			End If

			XL1 = XL01
			YL1 = YL01 + Ltu0 + Ly
			XL2 = XL1
			YL2 = CInt(YL01 + Ltu0 + 200 * MAG)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1))
			YL1 = YL01 + Ltu0 + Ly
			XL2 = XL1
			YL2 = CInt(YL01 + Ltu0 + 200 * MAG)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 + 25 * MAG)
			YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
			XL2 = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1))
			YL2 = YL1
			PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

			XL1 = CInt(XL01 + 25 * MAG)
			YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
			XL2 = CInt(XL01)
			YL2 = YL1
			PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 1")

			If FB.KN = 1 Then
				XL1 = CInt(XL01 + (Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1)) / 2 - (Len(Format((FB.ZL(2) * 1000), "0")) / 2 * (mojioo / 2)))
				YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
				PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")
				PrintLine(FNumOfs, Format(FB.ZL(2) * 1000, "0"))
			Else
				XL1 = CInt(XL01 + (Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1)) / 2 - (Len(Format((FB.ZL(1) * 1000), "0")) / 2 * (mojioo / 2)))
				YL1 = CInt(YL01 + Ltu0 + 100 * MAG)
				PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")
				PrintLine(FNumOfs, Format(FB.ZL(1) * 1000, "0"))
			End If

			' Left edge of the outline for this layout, running the full depth Ltu0.
			XL1 = XL01
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01 - Ly
			YL1 = YL01
			XL2 = CInt(XL01 - 200 * MAG)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = XL01 - Ly
			YL1 = YL01 + Ltu0
			XL2 = CInt(XL01 - 200 * MAG)
			YL2 = YL1
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			XL1 = CInt(XL01 - 100 * MAG)
			YL1 = YL01
			XL2 = XL1
			YL2 = YL01 + Ltu0
			PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

			XL1 = CInt(XL01 - 100 * MAG)
			YL1 = CInt(YL01 + Ltu0 / 2 + (Len(Format(FB.ZT * 1000, "0")) / 2 * (mojioo / 2)))
			PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 90 3")
			PrintLine(FNumOfs, Format(FB.ZT * 1000, "0"))
		End If

		' These arrays are read at indexes 1 to FB.DN only. ZLD(FB.DN) is never assigned, so it
		' stays 0.
		Dim ZLD(FB.DN) As Integer, LWD(FB.DN) As Integer, MD(FB.DN) As Integer
		Dim mmm As Double
		Dim yy As Integer
		Dim ss2 As Integer
		' FB.D1 and FB.D2 are divided by 100 before scaling, which puts them in the same unit as
		' FB.ZT. LWD(1) and LWD(FB.DN) set the half-width offsets at the two ends of the second
		' diagram.
		For i = 1 To FB.DN
			LWD(i) = CInt(FB.D1(i) / 100 * scale * MAG)
			MD(i) = CInt(FB.D2(i) / 100 * scale * MAG)
			YTL = CInt(FB.YT / 100 * scale * MAG)
			YCL = CInt(FB.YC / 100 * scale * MAG)
			YTLD = CInt(FB.YTD / 100 * scale * MAG)
			YCLD = CInt(FB.YCD / 100 * scale * MAG)
		Next i

		' Ao scales the second diagram horizontally so that FB.Ao中 spans 1000 units: Ao中 = 2.5
		' gives 1000 / 2.5 = 400 before funMarume, and 2.5 * 400 = 1000. FB.Ao中 must be nonzero.
		Ao = funMarume(1000 / FB.Ao中, 0.001, 0)


		' ZLD(i) is the horizontal offset of point i: Ao引 up to index CNo, Ao中 at CNo + 1, then
		' Ao圧 shifted down by one index. With CNo = 2 and DN = 6 this gives Ao引(1), Ao引(2), Ao中,
		' Ao圧(3) and Ao圧(4), with ZLD(6) left at 0.
		For i = 1 To FB.DN - 1
			If i <= FB.CNo Then
				AoVal = FB.Ao引(i)
				ZLD(i) = CInt(FB.Ao引(i) * Ao * MAG)
			ElseIf i = FB.CNo + 1 Then
				AoVal = FB.Ao中
				ZLD(i) = CInt(FB.Ao中 * Ao * MAG)
			ElseIf i > FB.CNo + 1 Then
				AoVal = FB.Ao圧(i - 1)
				ZLD(i) = CInt(FB.Ao圧(i - 1) * Ao * MAG)
			End If
		Next i


		' The second diagram starts 300 * MAG to the right of the outline's rightmost x, which
		' depends on the layout.
		If (FB.KN = 1 And FB.N1(2) = 1) Or (FB.KN = 2 And FB.N1(1) = 1) Then
			yy = CInt(XL01 + SS(0) + Lltu + LT10 + LLHT0 + SS(1) + 300 * MAG)
		Else
			yy = CInt(XL01 + Lse0 / 4 + XL3 + LT10 + LLHT0 + SS(1) + 300 * MAG)
		End If

		' Baseline at x = yy over the full depth; afterwards ss2 moves in by LWD(1) / 2, the depth
		' of the first point.
		ss2 = YL01

		XL1 = yy
		YL1 = ss2
		XL2 = yy
		YL2 = ss2 + Ltu0
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")
		ss2 = CInt(ss2 + LWD(1) / 2)

		' mmm is the running depth in FB.ZT units. Each pass draws a slanted segment from the
		' previous offset to ZLD(i) while the depth grows by one spacing, then a horizontal line
		' back to the baseline.
		mmm = 0
		For i = 1 To FB.DN
			If i = 1 Then
				XL1 = yy
			Else
				XL1 = CInt(yy + ZLD(i - 1))
			End If

			YL1 = CInt(ss2 + mmm * scale * MAG)
			XL2 = CInt(yy + ZLD(i))
			' Spacing per step: D2(i) up to CNo, YTD at CNo + 1, YCD at CNo + 2, then D2(i - 1).
			' CNo + 2 is tested before the general case, so it never takes D2. With CNo = 2 and DN
			' = 6 the steps are D2(1), D2(2), YTD, YCD, D2(4) and D2(5). The last target ZLD(DN)
			' is 0, so the final segment returns to the baseline.
			If i <= FB.CNo Then
				mmm = mmm + FB.D2(i) / 100
			ElseIf i = FB.CNo + 1 Then
				mmm = mmm + FB.YTD / 100
			ElseIf i = FB.CNo + 2 Then
				mmm = mmm + FB.YCD / 100
			ElseIf i > FB.CNo + 1 Then
				mmm = mmm + FB.D2(i - 1) / 100
			End If
			YL2 = CInt(ss2 + mmm * scale * MAG)
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

			' XL2 and YL2 keep the end of the slanted segment, so this horizontal joins it to the
			' baseline at the same depth.
			XL1 = yy
			YL1 = YL2
			XL2 = XL2
			YL2 = YL2
			PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")
		Next i

		' Right-hand dimension stack: extension lines start at x = yy and run 200 * MAG past the
		' Ao中 offset, and each dimension sits 50 * MAG inside their end.
		XL1 = yy
		YL1 = YL01
		XL2 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG)
		YL2 = YL1
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		XL1 = yy
		YL1 = CInt(YL01 + LWD(1) / 2)
		XL2 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG)
		YL2 = YL1
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		' Dimension for the first half-width LWD(1) / 2. It and the one for the last half-width
		' pass -25 * MAG where the others pass 25 * MAG.
		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		YL1 = CInt(YL01 + LWD(1) / 2)
		XL2 = XL1
		YL2 = YL01
		PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(-25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 1")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		' Rotated label centred on a quarter of LWD(1), the midpoint of the half-width interval,
		' showing D1(1) / 2 unscaled.
		YL1 = CInt(YL01 + LWD(1) / 2 / 2 + (Len(Format(FB.D1(1) / 2, "0")) / 2 * (mojioo / 2)))
		PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 90 3")
		PrintLine(FNumOfs, Format(FB.D1(1) / 2, "0"))

		XL1 = yy
		YL1 = CInt(YL01 + FB.YT / 100 * scale * MAG)
		XL2 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG)
		YL2 = YL1
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		YL1 = CInt(YL01 + LWD(1) / 2)
		XL2 = XL1
		YL2 = CInt(YL01 + FB.YT / 100 * scale * MAG)
		PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		' Placed at the midpoint between LWD(1) / 2 and FB.YT / 100, i.e. (YT + D1(1) / 2) / 100 /
		' 2 scaled. The text is YT - D1(1) / 2, the length of that interval.
		YL1 = CInt(YL01 + (FB.YT + FB.D1(1) / 2) / 100 / 2 * scale * MAG + (Len(Format(FB.YT - FB.D1(1) / 2, "0")) / 2 * (mojioo / 2)))
		PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 90 3")
		PrintLine(FNumOfs, Format(FB.YT - FB.D1(1) / 2, "0"))

		XL1 = yy
		YL1 = CInt(YL01 + Ltu0 - LWD(FB.DN) / 2)
		XL2 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG)
		YL2 = YL1
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		YL1 = CInt(YL01 + FB.YT / 100 * scale * MAG)
		XL2 = XL1
		YL2 = CInt(YL01 + Ltu0 - LWD(FB.DN) / 2)
		PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		' Placed by measuring back from the YL01 + Ltu0 edge by half of (D1(FB.DN) / 2 + YC) /
		' 100, and labelled YC - D1(FB.DN) / 2.
		YL1 = CInt(YL01 + Ltu0 - (FB.D1(FB.DN) / 2 + FB.YC) / 100 / 2 * scale * MAG + (Len(Format(FB.YC - FB.D1(FB.DN) / 2, "0")) / 2 * (mojioo / 2)))
		PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 90 3")
		PrintLine(FNumOfs, Format(FB.YC - FB.D1(FB.DN) / 2, "0"))

		XL1 = CInt(yy)
		YL1 = CInt(YL01 + Ltu0)
		XL2 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG)
		YL2 = YL1
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		YL1 = CInt(YL01 + Ltu0 - LWD(FB.DN) / 2)
		XL2 = XL1
		YL2 = CInt(YL01 + Ltu0)
		PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(-25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 1")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG + 200 * MAG - 50 * MAG)
		' The last half-width runs from ZT - D1(FB.DN) / 200 to ZT, so its midpoint is ZT -
		' D1(FB.DN) / 400, written here as (D1 / 100) / 4.
		YL1 = CInt(YL01 + (FB.ZT - (FB.D1(FB.DN) / 100) / 4) * scale * MAG + (Len(Format(FB.D1(FB.DN) / 2, "0")) / 2 * (mojioo / 2)))
		PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 90 3")
		PrintLine(FNumOfs, Format(FB.D1(FB.DN) / 2, "0"))


		' Bottom dimension of the second diagram: extension lines run 400 * MAG past the far edge,
		' one from the baseline and one from the Ao中 offset, with the Ao中 value centred between
		' them.
		XL1 = yy
		YL1 = YL01 + Ltu0
		XL2 = XL1
		YL2 = CInt(YL01 + Ltu0 + 400 * MAG)
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		XL1 = CInt(yy + FB.Ao中 * Ao * MAG)
		YL1 = CInt(YL01 + FB.YT / 100 * scale * MAG)
		XL2 = XL1
		YL2 = CInt(YL01 + Ltu0 + 400 * MAG)
		PrintLine(FNumOfs, "L " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & " 0 1")

		XL1 = yy
		YL1 = CInt(YL01 + Ltu0 + 400 * MAG - 50 * MAG)
		XL2 = CInt(yy + FB.Ao中 * Ao * MAG)
		YL2 = YL1
		PrintLine(FNumOfs, "Y " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(XL2, "0") & sp & Format(YL2, "0") & sp & Format(25 * MAG, "0") & sp & Format(50 * MAG, "0") & " 2")

		' The value is formatted with two decimals, e.g. 2.5 becomes 2.50, four characters for the
		' centring shift.
		XL1 = CInt(yy + FB.Ao中 * Ao * MAG / 2 - Len(Format(FB.Ao中, "0.00")) / 2 * (mojioo / 2))
		YL1 = CInt(YL01 + Ltu0 + 400 * MAG - 50 * MAG)
		PrintLine(FNumOfs, "K " & Format(XL1, "0") & sp & Format(YL1, "0") & sp & Format(mojioo, "0") & sp & Format(mojioo, "0") & " 0 3")

		PrintLine(FNumOfs, Format(FB.Ao中, "0.00"))

		' Closing flushes the drawing file and releases FNumOfs for later FreeFile calls.
		FileClose(FNumOfs)

		Return Nothing

	End Function
End Class
