' Writes a summary of side-wall design loads to an already opened file number as tagged text
' lines: a line starting with "$" names a .pfm layout, and each following line starts with a
' two-character code before its text. The routine reads the shared SSK load records, indexed first
' by load set and then by case number I, together with the H1Name and H3Name labels and the 設計Sw,
' KanSw and KetaKSw settings held in the module. It prints a safety part from SSK(1), with seismic
' rows from SSK(3), and then a serviceability part from SSK(2). Each part visits cases 0, 3 (only
' when KanSw is 1), 1 and 2 in that order. Within a case, the inner, outer and optional extra rows
' are chosen by whether their values exceed small thresholds.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Module MdlKajyuCom
	''' <summary>
	''' All output goes to file PdtFNo, which must already be open for writing. A KanSw of 0 prints
	''' the case-0 heading bare, while any nonzero value appends H3Name(0). Only a value of exactly
	''' 1 adds case 3, whose heading carries H3Name(1).
	''' </summary>
	Function SSM2007(ByVal PdtFNo As Integer, ByVal KanSw As Integer)

		Dim I As Integer
		Dim H As String

		' The section title and the first layout line are written once; everything after this
		' switches layouts with "$0" lines.
		PrintLine(PdtFNo, "$M2 側壁－設計荷重のまとめ")
		PrintLine(PdtFNo, "$1  L1.pfm")
		' Unit suffix appended to every value row in both parts.
		H = "(kN/m$U2$Z)"
		' The safety heading appears only when 設計Sw is 1, but the safety rows below are written
		' either way, whereas the serviceability heading further down is written unconditionally.
		If 設計Sw = 1 Then
			PrintLine(PdtFNo, "$0  L1.pfm")
			PrintLine(PdtFNo, "00    安全性(断面破壊)")
		End If

		I = 0
		PrintLine(PdtFNo, "$0  L1.pfm")
		If KanSw = 0 Then
			PrintLine(PdtFNo, "00     " & H1Name(I))
		Else
			PrintLine(PdtFNo, "00     " & H1Name(I) & H3Name(0))
		End If


		' Each case opens the 完側荷2007.pfm layout once, and every optional block below writes that
		' layout line again before its own heading row.
		PrintLine(PdtFNo, "$0  完側荷2007.pfm")

		' The inner rows show the wave-trough record U when either of its values exceeds 0.0001,
		' and otherwise the S record under a plain heading. For example, U.PU = 0 and U.PS =
		' 0.00005 fails the test, so S is printed. Negative values never pass, so a case whose U
		' values are all negative also falls back to S. Rows use codes 00 and 01, with PU on the
		' upper line and PS on the lower.
		If SSK(1).U(I).PU > 0.0001 Or SSK(1).U(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "10  内側(波の谷)")
			' Every value goes through Format_DP with the same arguments 8 and KetaKSw, so all
			' value rows in both parts share one numeric format.
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PS) & H)
		Else
			PrintLine(PdtFNo, "10  内側")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)
		End If

		' Whether the outer side splits in two depends only on H2. If either H2 value exceeds
		' 0.0001, H1 and H2 are printed as parts one and two (codes 04 to 07), with their Z values
		' in the headings. Otherwise only H1 is printed, with no Z.
		If SSK(1).H2(I).PU > 0.0001 Or SSK(1).H2(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "20  外側その１(" & SSK(1).H1(I).Z & ")")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
			PrintLine(PdtFNo, "30  外側その２(" & SSK(1).H2(I).Z & ")")
			PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PU) & H)
			PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PS) & H)
		Else
			PrintLine(PdtFNo, "20  外側")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
		End If


		' The calm-state block uses the smaller threshold 0.00001, so a value such as 0.00005
		' prints here even though it fails the 0.0001 tests above. When the inner rows already
		' fell back to S, the same S values appear again in this block.
		If SSK(1).S(I).PU > 0.00001 Or SSK(1).S(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")

			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)


		End If

		' Seismic rows come from load set 3 and exist only in the safety part; the serviceability
		' part has no counterpart.
		If SSK(3).U(I).PU > 0.00001 Or SSK(3).U(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(レベル1,2地震動)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PS) & H)


		End If


		' Case 3 sits between cases 0 and 1 and repeats the case-0 sequence step for step, with
		' H3Name(1) appended to its heading.
		If KanSw = 1 Then
			I = 3
			PrintLine(PdtFNo, "$0  L1.pfm")
			PrintLine(PdtFNo, "00     " & H1Name(I) & H3Name(1))


			PrintLine(PdtFNo, "$0  完側荷2007.pfm")

			If SSK(1).U(I).PU > 0.0001 Or SSK(1).U(I).PS > 0.0001 Then
				PrintLine(PdtFNo, "10  内側(波の谷)")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PS) & H)
			Else
				PrintLine(PdtFNo, "10  内側")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)
			End If

			If SSK(1).H2(I).PU > 0.0001 Or SSK(1).H2(I).PS > 0.0001 Then
				PrintLine(PdtFNo, "20  外側その１(" & SSK(1).H1(I).Z & ")")
				PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
				PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
				PrintLine(PdtFNo, "30  外側その２(" & SSK(1).H2(I).Z & ")")
				PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PU) & H)
				PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PS) & H)
			Else
				PrintLine(PdtFNo, "20  外側")
				PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
				PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
			End If

			If SSK(1).S(I).PU > 0.00001 Or SSK(1).S(I).PS > 0.00001 Then
				PrintLine(PdtFNo, "$0  完側荷2007.pfm")
				PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)
			End If

			If SSK(3).U(I).PU > 0.00001 Or SSK(3).U(I).PS > 0.00001 Then
				PrintLine(PdtFNo, "$0  完側荷2007.pfm")
				PrintLine(PdtFNo, "10  内側(レベル1,2地震動)")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PS) & H)
			End If
		End If


		' Cases 1 and 2 get plain H1Name headings whatever the value of KanSw.
		I = 1
		PrintLine(PdtFNo, "$0  L1.pfm")
		PrintLine(PdtFNo, "00     " & H1Name(I))


		PrintLine(PdtFNo, "$0  完側荷2007.pfm")

		If SSK(1).U(I).PU > 0.0001 Or SSK(1).U(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "10  内側(波の谷)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PS) & H)
		Else
			PrintLine(PdtFNo, "10  内側")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)
		End If

		If SSK(1).H2(I).PU > 0.0001 Or SSK(1).H2(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "20  外側その１(" & SSK(1).H1(I).Z & ")")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
			PrintLine(PdtFNo, "30  外側その２(" & SSK(1).H2(I).Z & ")")
			PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PU) & H)
			PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PS) & H)
		Else
			PrintLine(PdtFNo, "20  外側")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
		End If


		If SSK(1).S(I).PU > 0.00001 Or SSK(1).S(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")

			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)


		End If

		If SSK(3).U(I).PU > 0.00001 Or SSK(3).U(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(レベル1,2地震動)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PS) & H)
		End If


		' Last case of the safety part, following the same four-step sequence as case 1.
		I = 2
		PrintLine(PdtFNo, "$0  L1.pfm")
		PrintLine(PdtFNo, "00     " & H1Name(I))


		PrintLine(PdtFNo, "$0  完側荷2007.pfm")

		If SSK(1).U(I).PU > 0.0001 Or SSK(1).U(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "10  内側(波の谷)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).U(I).PS) & H)
		Else
			PrintLine(PdtFNo, "10  内側")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)
		End If

		If SSK(1).H2(I).PU > 0.0001 Or SSK(1).H2(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "20  外側その１(" & SSK(1).H1(I).Z & ")")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
			PrintLine(PdtFNo, "30  外側その２(" & SSK(1).H2(I).Z & ")")
			PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PU) & H)
			PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(1).H2(I).PS) & H)
		Else
			PrintLine(PdtFNo, "20  外側")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(1).H1(I).PS) & H)
		End If


		If SSK(1).S(I).PU > 0.00001 Or SSK(1).S(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")

			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(1).S(I).PS) & H)


		End If

		If SSK(3).U(I).PU > 0.00001 Or SSK(3).U(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(レベル1,2地震動)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(3).U(I).PS) & H)
		End If

		' Serviceability part: its heading uses layout L2.pfm where the safety heading used
		' L1.pfm, and all following rows read load set 2.
		PrintLine(PdtFNo, "$0  L2.pfm")
		PrintLine(PdtFNo, "01    使用性")

		I = 0
		PrintLine(PdtFNo, "$0  L1.pfm")
		If KanSw = 0 Then
			PrintLine(PdtFNo, "00     " & H1Name(I))
		Else
			PrintLine(PdtFNo, "00     " & H1Name(I) & H3Name(0))
		End If

		PrintLine(PdtFNo, "$0  完側荷2007.pfm")

		' Same inner-row choice as in the safety part, with the 0.0001 test applied to SSK(2).U.
		If SSK(2).U(I).PU > 0.0001 Or SSK(2).U(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "10  内側(波の谷)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PS) & H)
		Else
			PrintLine(PdtFNo, "10  内側")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
		End If

		If SSK(2).H2(I).PU > 0.0001 Or SSK(2).H2(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "20  外側その１(" & SSK(2).H1(I).Z & ")")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
			PrintLine(PdtFNo, "30  外側その２(" & SSK(2).H2(I).Z & ")")
			PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PU) & H)
			PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PS) & H)
		Else
			PrintLine(PdtFNo, "20  外側")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
		End If

		' Serviceability cases end after the calm-state block; no seismic rows from any load set
		' are printed in this part.
		If SSK(2).S(I).PU > 0.00001 Or SSK(2).S(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
		End If


		' As in the safety part, case 3 follows case 0 only when KanSw is exactly 1.
		If KanSw = 1 Then
			I = 3
			PrintLine(PdtFNo, "$0  L1.pfm")
			If KanSw = 0 Then
				PrintLine(PdtFNo, "00     " & H1Name(I))
			Else
				PrintLine(PdtFNo, "00     " & H1Name(I) & H3Name(1))
			End If

			PrintLine(PdtFNo, "$0  完側荷2007.pfm")

			If SSK(2).U(I).PU > 0.0001 Or SSK(2).U(I).PS > 0.0001 Then
				PrintLine(PdtFNo, "10  内側(波の谷)")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PS) & H)
			Else
				PrintLine(PdtFNo, "10  内側")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
			End If

			If SSK(2).H2(I).PU > 0.0001 Or SSK(2).H2(I).PS > 0.0001 Then
				PrintLine(PdtFNo, "20  外側その１(" & SSK(2).H1(I).Z & ")")
				PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
				PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
				PrintLine(PdtFNo, "30  外側その２(" & SSK(2).H2(I).Z & ")")
				PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PU) & H)
				PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PS) & H)
			Else
				PrintLine(PdtFNo, "20  外側")
				PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
				PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
			End If


			If SSK(2).S(I).PU > 0.00001 Or SSK(2).S(I).PS > 0.00001 Then
				PrintLine(PdtFNo, "$0  完側荷2007.pfm")
				PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")
				PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
				PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
			End If
		End If

		' Cases 1 and 2 close the serviceability part in the same order as in the safety part, so
		' both parts list cases 0, 3, 1, 2.
		I = 1
		PrintLine(PdtFNo, "$0  L1.pfm")
		PrintLine(PdtFNo, "00     " & H1Name(I))

		PrintLine(PdtFNo, "$0  完側荷2007.pfm")

		If SSK(2).U(I).PU > 0.0001 Or SSK(2).U(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "10  内側(波の谷)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PS) & H)
		Else
			PrintLine(PdtFNo, "10  内側")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
		End If

		If SSK(2).H2(I).PU > 0.0001 Or SSK(2).H2(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "20  外側その１(" & SSK(2).H1(I).Z & ")")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
			PrintLine(PdtFNo, "30  外側その２(" & SSK(2).H2(I).Z & ")")
			PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PU) & H)
			PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PS) & H)
		Else
			PrintLine(PdtFNo, "20  外側")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
		End If


		If SSK(2).S(I).PU > 0.00001 Or SSK(2).S(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")

			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
		End If


		I = 2
		PrintLine(PdtFNo, "$0  L1.pfm")
		PrintLine(PdtFNo, "00     " & H1Name(I))


		PrintLine(PdtFNo, "$0  完側荷2007.pfm")

		If SSK(2).U(I).PU > 0.0001 Or SSK(2).U(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "10  内側(波の谷)")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).U(I).PS) & H)
		Else
			PrintLine(PdtFNo, "10  内側")
			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
		End If

		If SSK(2).H2(I).PU > 0.0001 Or SSK(2).H2(I).PS > 0.0001 Then
			PrintLine(PdtFNo, "20  外側その１(" & SSK(2).H1(I).Z & ")")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
			PrintLine(PdtFNo, "30  外側その２(" & SSK(2).H2(I).Z & ")")
			PrintLine(PdtFNo, "06  上 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PU) & H)
			PrintLine(PdtFNo, "07  下 = " & Format_DP(8, KetaKSw, SSK(2).H2(I).PS) & H)
		Else
			PrintLine(PdtFNo, "20  外側")
			PrintLine(PdtFNo, "04  上 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PU) & H)
			PrintLine(PdtFNo, "05  下 = " & Format_DP(8, KetaKSw, SSK(2).H1(I).PS) & H)
		End If


		' Final block of the routine; nothing here or above changes SSK or the other shared
		' values, which are only read.
		If SSK(2).S(I).PU > 0.00001 Or SSK(2).S(I).PS > 0.00001 Then
			PrintLine(PdtFNo, "$0  完側荷2007.pfm")
			PrintLine(PdtFNo, "10  内側(永続状態－静穏時)")

			PrintLine(PdtFNo, "00  上 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PU) & H)
			PrintLine(PdtFNo, "01  下 = " & Format_DP(8, KetaKSw, SSK(2).S(I).PS) & H)
		End If
	End Function
End Module
