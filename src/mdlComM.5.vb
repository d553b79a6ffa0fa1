' Computes and writes the bending-moment report for one wall panel under one load case, and stores
' the result for later combination. MOS2007 picks a pressure pair (PU, PS) from SSK for the case
' chosen by JyoFlg. It writes section and layout lines to file PdtFno and runs M帳票, with Ph
' selecting the plate model. It then copies the moment table left in A1(0) into the shared A1X or
' A1Y arrays, indexed by wall, slot 0 and 1, and case, and passes it to MoCsvOut. For the wave
' crest, the centre plate and the outer edge are calculated in turn and merged by MHikaku4.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module MdlComM
#Region "土圧・水圧・浮力の計算 （A1 ==> A101）"
	''' <summary>
	''' PdtFno is the file number every PrintLine writes to, and Syu selects the SSK entry and the
	''' A1X or A1Y target. HekiSw is the wall index and JyoFlg the load case; a JyoFlg with no
	''' branch does nothing. KPFlg switches the L1.pfm header from $0 to $1 and makes the function
	''' return 1 even when the loads are zero.
	''' </summary>
	Function MOS2007(ByVal PdtFno As Integer, ByVal Syu As Integer, _
		ByVal HekiSw As Integer, ByVal HekiName As String, _
		ByVal JyoFlg As Integer, ByVal KPFlg As Integer) As Integer

		Dim Ret As Integer
		Dim Ph, KPh As Integer

        Dim PU, PS As Double
        Dim KPU, KPS As Double
        Dim QQ As String
        Dim LX, LY As Double

        ' MSaveY carries a second moment table alongside A1(0) (the four-edge-fixed run in case
        ' 2). MSaveK and MSaveR hold the centre-plate pair while the outer-edge run reuses A1(0)
        ' and MSaveY.
        Dim MSave, MSaveY, MSaveK, MSaveR As New MoBody

        MSave.ini()
        MSaveY.ini()
        MSaveK.ini()
        MSaveR.ini()

		Dim KHname As String
		Dim KP1, KP3 As String
		Dim KPSame As Integer

		' KPh pairs each wall with its opposite (0 with 3, 1 with 2), so one result can also fill
		' the paired wall's slots; any HekiSw outside 0 to 3 gives 0.
		Select Case HekiSw
			Case 0 : KPh = 3
			Case 1 : KPh = 2
			Case 2 : KPh = 1
			Case Else : KPh = 0
		End Select

		Select Case JyoFlg

			Case 0		'浮遊時
				' The floating case has load only when gkntFnl.Fu = 1. Otherwise both loads are
				' zero, nothing is printed or stored, and the return depends on KPFlg alone.
				If gkntFnl.Fu = 1 Then
					PU = 0
					PS = SSK(Syu).Fu.PS
				Else
					PU = 0
					PS = 0
				End If


				' Cases 0, 6 and 1 use a 1e-7 tolerance, but the return test uses 1e-4. A load of
				' 0.00005 is therefore reported, yet the function returns 0 unless KPFlg = 1.
				If Abs(PU) > 0.0000001 Or Abs(PS) > 0.0000001 Then
					Ph = 1
					SetLXLYS(LX, LY, HekiSw)
					QQ = "浮:浮遊時"

					KHname = "浮遊時－" & HekiName
					PrintLine(PdtFno, _
						"$M3 " & KHname)

					If KPFlg = 0 Then
						PrintLine(PdtFno, _
							"$0  L1.pfm")
					Else
						PrintLine(PdtFno, _
							"$1  L1.pfm")
					End If
					M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)

					' For rows 1 to MomentVN + 1 (11 rows when MomentVN = 10), column 4's Mo(2)
					' takes column 1's value and column 5 takes column 3's. This runs before
					' cloning, so the stored copies carry the filled columns.
					For j = 1 To MomentVN + 1
						A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
						A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
					Next

					' Results for walls 0 and 1 are also written to their paired wall 3 or 2, so
					' those slots are filled without a separate run.
					If Syu = 1 Then
						A1X(HekiSw, 0, JyoFlg).Clone(A1(0))
						A1X(HekiSw, 1, JyoFlg).Clone(A1(0))
						If HekiSw = 0 Or HekiSw = 1 Then
							A1X(KPh, 0, JyoFlg).Clone(A1(0))
							A1X(KPh, 1, JyoFlg).Clone(A1(0))
						End If
					Else
						A1Y(HekiSw, 0, JyoFlg).Clone(A1(0))
						A1Y(HekiSw, 1, JyoFlg).Clone(A1(0))
						If HekiSw = 0 Or HekiSw = 1 Then
							A1Y(KPh, 0, JyoFlg).Clone(A1(0))
							A1Y(KPh, 1, JyoFlg).Clone(A1(0))
						End If
					End If
					If HekiSw = 0 Then
						MoCsvOut(Ph, "側-浮", A1(0), A1(0), Syu, 0)
					Else
						MoCsvOut(Ph, "前-浮", A1(0), A1(0), Syu, 0)
					End If
				End If

			Case 6		'永続状態(静穏時)

				' The static loads are negated, matching the "from inside" label in QQ; case 2
				' keeps positive loads and labels them "from outside".
				PU = -SSK(Syu).S(HekiSw).PU
                PS = -SSK(Syu).S(HekiSw).PS

				If Abs(PU) > 0.0000001 Or Abs(PS) > 0.0000001 Then
					Ph = 1
					SetLXLYS(LX, LY, HekiSw)
					If HekiSw = 0 Or HekiSw = 3 Then
						KHname = "永続状態(静穏時)－" & H1Name(0)
					Else
						KHname = "永続状態(静穏時)－" & H1Name(4)
					End If
					KHname = "永続状態(静穏時)－" & HekiName
					PrintLine(PdtFno, _
						"$M3 " & KHname)
					QQ = "静:静穏時－内から"
					If KPFlg = 0 Then
						PrintLine(PdtFno, _
							"$0  L1.pfm")
					Else
						PrintLine(PdtFno, _
							"$1  L1.pfm")
					End If
					M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)

					For j = 1 To MomentVN + 1
						A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
						A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
					Next

					' Only Syu 1 or 2 store results here; any other Syu is printed and written to
					' CSV only.
					If Syu = 1 Then
						A1X(HekiSw, 0, JyoFlg).Clone(A1(0))
						A1X(HekiSw, 1, JyoFlg).Clone(A1(0))
						If HekiSw = 0 Or HekiSw = 1 Then
							A1X(KPh, 0, JyoFlg).Clone(A1(0))
							A1X(KPh, 1, JyoFlg).Clone(A1(0))
						End If
					ElseIf Syu = 2 Then
						A1Y(HekiSw, 0, JyoFlg).Clone(A1(0))
						A1Y(HekiSw, 1, JyoFlg).Clone(A1(0))
						If HekiSw = 0 Or HekiSw = 1 Then
							A1Y(KPh, 0, JyoFlg).Clone(A1(0))
							A1Y(KPh, 1, JyoFlg).Clone(A1(0))
						End If
					End If
					If HekiSw = 0 Then
						MoCsvOut(Ph, "側静内", A1(0), A1(0), Syu, 0)
					Else
						MoCsvOut(Ph, "前静内", A1(0), A1(0), Syu, 0)
					End If
				End If

			Case 1		'波に関する時(波の谷)　静土圧＋(波の谷)動土圧

                PU = -SSK(Syu).U(HekiSw).PU
                PS = -SSK(Syu).U(HekiSw).PS
                ' The paired wall's trough loads are read only to decide whether both walls carry
                ' the same load.
                KPU = -SSK(Syu).U(KPh).PU
                KPS = -SSK(Syu).U(KPh).PS

				If Abs(PU) > 0.0000001 Or Abs(PS) > 0.0000001 Then
					Ph = 1
					SetLXLYS(LX, LY, HekiSw)
					KPSame = 0
					' Loads count as equal within 0.0001. For example, PU = 12.3 and KPU =
					' 12.30005 set KPSame to 1 and give the heading the shared wall name.
					If Abs(PU - KPU) < 0.0001 And Abs(PS - KPS) < 0.0001 Then
						KPSame = 1
						If HekiSw = 0 Or HekiSw = 3 Then
							KHname = "波浪に関する変動状態(" & Mj波の谷M & ")－" & H1Name(0)
						Else
							KHname = "波浪に関する変動状態(" & Mj波の谷M & ")－" & H1Name(4)
						End If
					Else
						KHname = "波浪に関する変動状態(" & Mj波の谷M & ")－" & Get_HekiName(HekiSw)
					End If
					' And binds tighter than Or, so walls 1 and 3 are skipped only when KPSame is
					' 1. Their slots are then filled through KPh by the wall 2 or wall 0 call, so
					' that call must also be made.
					If Not (HekiSw = 1 And KPSame = 1 Or HekiSw = 3 And KPSame = 1) Then
						PrintLine(PdtFno, _
							"$M3 " & KHname)
						QQ = Mj波の谷S & ":" & Mj波の谷M & "－内から"
						If KPFlg = 0 Then
							PrintLine(PdtFno, _
								"$0  L1.pfm")
						Else
							PrintLine(PdtFno, _
								"$1  L1.pfm")
						End If
						M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)
						For j = 1 To MomentVN + 1
							A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
							A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
							MSaveY.V(j, 4).Mo(2) = MSaveY.V(j, 1).Mo(2)
							MSaveY.V(j, 5).Mo(2) = MSaveY.V(j, 3).Mo(2)
						Next

						If Syu = 1 Then
							A1X(HekiSw, 0, JyoFlg).Clone(A1(0))
							A1X(HekiSw, 1, JyoFlg).Clone(A1(0))
							If KPSame = 1 Then
								A1X(KPh, 0, JyoFlg).Clone(A1(0))
								A1X(KPh, 1, JyoFlg).Clone(A1(0))
							End If
						ElseIf Syu = 2 Then
							A1Y(HekiSw, 0, JyoFlg).Clone(A1(0))
							A1Y(HekiSw, 1, JyoFlg).Clone(A1(0))
							If KPSame = 1 Then
								A1Y(KPh, 0, JyoFlg).Clone(A1(0))
								A1Y(KPh, 1, JyoFlg).Clone(A1(0))
							End If
						End If
						If HekiSw = 0 Then
							MoCsvOut(Ph, "側谷", A1(0), A1(0), Syu, 0)
						Else
							MoCsvOut(Ph, "前谷", A1(0), A1(0), Syu, 0)
						End If
					End If
				End If

			Case 2		'波に関する時(波の山)　静土圧＋(波の山)動土圧

				' The crest uses positive H1 (centre plate) loads. The outer-edge part further
				' down sits inside this block, so an H2 load is ignored when H1 is zero.
				PU = SSK(Syu).H1(HekiSw).PU
                PS = SSK(Syu).H1(HekiSw).PS
				If Abs(PU) > 0.0001 Or Abs(PS) > 0.0001 Then

					Ph = 1
					SetLXLYS(LX, LY, HekiSw)
					KHname = "波浪に関する変動状態(" & Mj波の山M & ")－" & HekiName

					PrintLine(PdtFno, _
						"$M3 " & KHname)
					QQ = Mj波の山S & ":" & Mj波の山M & "－外から"
					If KPFlg = 0 Then
						PrintLine(PdtFno, _
							"$0  L1.pfm")
					Else
						PrintLine(PdtFno, _
							"$1  L1.pfm")
					End If
					Const Zsh1 As String = "     その１("

					'中央版
					PU = SSK(Syu).H1(HekiSw).PU
                    PS = SSK(Syu).H1(HekiSw).PS
                    KPU = SSK(Syu).H2(HekiSw).PU
                    KPS = SSK(Syu).H2(HekiSw).PS
					If Abs(PU) > 0.0001 Or Abs(PS) > 0.0001 Then
						' The "part 1" label appears only when an outer-edge load follows. Its ZoS
						' index is Syu*2-1, so Syu = 2 gives ZoS(3), and part two uses ZoS(4).
						If Abs(KPU) > 0.0001 Or Abs(KPS) > 0.0001 Then
							KP1 = Zsh1 & ZoS(Syu * 2 - 1) & ")"
						Else
							KP1 = ""
						End If
						' 四辺Sw 1 runs only the three-edge-fixed model (Ph 1), and 4 or 5 run only
						' the four-edge-fixed model (Ph 4). 2 or 3 run both and compare them with
						' MHikaku. Within each pair, the values differ only in the printed notes
						' and layout.
						If 四辺Sw <= 3 Then
							If 四辺Sw = 1 Then
								KP3 = ""
								PrintLine(PdtFno, "$0  L2.pfm")
								PrintLine(PdtFno, "00  " & KP1)
								PrintLine(PdtFno, "01        三辺固定一辺自由版として計算する")
							ElseIf 四辺Sw = 2 Then
								KP3 = "      (イ) 三辺固定"
								PrintLine(PdtFno, "$0  L4.pfm")
								PrintLine(PdtFno, "00  " & KP1)
								PrintLine(PdtFno, "01        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
								PrintLine(PdtFno, "02        曲げモーメントのうち､大きい方を採用する｡")
                                PrintLine(PdtFno, "03        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                            ElseIf 四辺Sw = 3 Then
								KP3 = "      (イ) 三辺固定"
								PrintLine(PdtFno, "$0  L3.pfm")
								PrintLine(PdtFno, "00  " & KP1)
								PrintLine(PdtFno, "01        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
								PrintLine(PdtFno, "02        曲げモーメントのうち､大きい方を採用する｡")
							End If
							PrintLine(PdtFno, "$0  L1.pfm")
							PrintLine(PdtFno, "00  " & KP3)
							M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)
						End If

						' For 四辺Sw 2 or 3, MSaveY first receives the three-edge result. For 4 or 5
						' it is left cleared, since no three-edge run took place.
						If 四辺Sw > 1 Then
							Ph = 4
							MSaveY.ini()
							If 四辺Sw <= 3 Then
								MSaveY.Clone(A1(0))
							End If
							If 四辺Sw = 2 Then
								KP3 = "      (ロ) 四辺固定"
								PrintLine(PdtFno, "$1  L1.pfm")
							ElseIf 四辺Sw = 3 Then
								KP3 = "      (ロ) 四辺固定"
								PrintLine(PdtFno, "$1  L1.pfm")
							ElseIf 四辺Sw = 4 Then
								KP3 = ""
								PrintLine(PdtFno, "$0  L3.pfm")
								PrintLine(PdtFno, "00  " & KP1)
								PrintLine(PdtFno, "01        四辺固定版として計算する。")
                                PrintLine(PdtFno, "02        係数表は四等分のものを比例配分して使用する｡")
                            ElseIf 四辺Sw = 5 Then
								KP3 = ""
								PrintLine(PdtFno, "$0  L2.pfm")
								PrintLine(PdtFno, "00  " & KP1)
								PrintLine(PdtFno, "01        四辺固定版として計算する。")
							End If
							PrintLine(PdtFno, "$0  L1.pfm")
							PrintLine(PdtFno, "00  " & KP3)
							M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)
						End If

						If 四辺Sw = 2 Or 四辺Sw = 3 Then
							Call MHikaku(PdtFno, 1, A1(0), MSaveY, 2)
						End If
						For j = 1 To MomentVN + 1
							A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
							A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
							MSaveY.V(j, 4).Mo(2) = MSaveY.V(j, 1).Mo(2)
							MSaveY.V(j, 5).Mo(2) = MSaveY.V(j, 3).Mo(2)
						Next
						If Syu = 1 Then
							A1X(HekiSw, 0, JyoFlg).Clone(A1(0))
							A1X(HekiSw, 1, JyoFlg).Clone(A1(0))
							' Third index 3 holds MSaveY, the second model's table, separately
							' from the JyoFlg = 2 slot that holds A1(0).
							A1X(HekiSw, 0, 3).Clone(MSaveY)
							A1X(HekiSw, 1, 3).Clone(MSaveY)
						Else
							A1Y(HekiSw, 0, JyoFlg).Clone(A1(0))
							A1Y(HekiSw, 1, JyoFlg).Clone(A1(0))
							A1Y(HekiSw, 0, 3).Clone(MSaveY)
							A1Y(HekiSw, 1, 3).Clone(MSaveY)

						End If
					End If

					' Ph goes back to 1 so the outer-edge three-edge run uses the same model as
					' the centre plate. MSaveK and MSaveR save the centre-plate tables before the
					' outer-edge run overwrites them.
					Ph = 1
					MSaveK.Clone(A1(0))
					MSaveR.Clone(MSaveY)

					QQ = Mj波の山S & ":" & Mj波の山M & "－外から"

					'外端

					PU = SSK(Syu).H2(HekiSw).PU
                    PS = SSK(Syu).H2(HekiSw).PS
					If Abs(PU) > 0.0001 Or Abs(PS) > 0.0001 Then

						Const Zsh3 As String = "     その２("
						' These branches mirror the centre-plate branches, using part-two labels
						' and $1 headers.
						If 四辺Sw <= 3 Then
							If 四辺Sw = 1 Then
								KP3 = ""
								PrintLine(PdtFno, "$1  L3.pfm")
								PrintLine(PdtFno, "01  " & Zsh3 & ZoS(Syu * 2) & ")")
								PrintLine(PdtFno, "02        三辺固定一辺自由版として計算する")
							ElseIf 四辺Sw = 2 Then
								KP3 = "      (イ) 三辺固定"
								PrintLine(PdtFno, "$1  L6.pfm")
								PrintLine(PdtFno, "01  " & Zsh3 & ZoS(Syu * 2) & ")")
								PrintLine(PdtFno, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
								PrintLine(PdtFno, "03        曲げモーメントのうち､大きい方を採用する｡")
                                PrintLine(PdtFno, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                            ElseIf 四辺Sw = 3 Then
								KP3 = "      (イ) 三辺固定"
								PrintLine(PdtFno, "$1  L5.pfm")
								PrintLine(PdtFno, "01  " & Zsh3 & ZoS(Syu * 2) & ")")
								PrintLine(PdtFno, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
								PrintLine(PdtFno, "03        曲げモーメントのうち､大きい方を採用する｡")
							End If
							PrintLine(PdtFno, "$0  L1.pfm")
							PrintLine(PdtFno, "00  " & KP3)
							M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)
						End If

						If 四辺Sw > 1 Then
							Ph = 4
							MSaveY.ini()
							If 四辺Sw <= 3 Then
								MSaveY.Clone(A1(0))
							End If
							If 四辺Sw = 2 Then
								KP3 = "      (ロ) 四辺固定"
								PrintLine(PdtFno, "$1  L1.pfm")
							ElseIf 四辺Sw = 3 Then
								KP3 = "      (ロ) 四辺固定"
								PrintLine(PdtFno, "$1  L1.pfm")
							ElseIf 四辺Sw = 4 Then
								KP3 = ""
								PrintLine(PdtFno, "$1  L5.pfm")
								PrintLine(PdtFno, "01  " & Zsh3 & ZoS(Syu * 2) & ")")
								PrintLine(PdtFno, "02        四辺固定版として計算する。")
								PrintLine(PdtFno, "03        係数表は四等分のものを比例配分して使用する｡")
							ElseIf 四辺Sw = 5 Then
								KP3 = ""
								PrintLine(PdtFno, "$1  L4.pfm")
								PrintLine(PdtFno, "01  " & Zsh3 & ZoS(Syu * 2) & ")")
								PrintLine(PdtFno, "02        四辺固定版として計算する。")
							End If
							PrintLine(PdtFno, "$0  L1.pfm")
							PrintLine(PdtFno, "00  " & KP3)
							M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)
						End If
						If 四辺Sw = 2 Or 四辺Sw = 3 Then
							Call MHikaku(PdtFno, 1, A1(0), MSaveY, 2)
						End If

						' MHikaku4 receives the outer-edge pair (A1(0), MSaveY) and the
						' centre-plate pair (MSaveK, MSaveR). It runs only when an outer-edge load
						' exists.
						Call MHikaku4(PdtFno, 1, A1(0), MSaveY, MSaveK, MSaveR, 2)

						For j = 1 To MomentVN + 1
							A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
							A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
							MSaveY.V(j, 4).Mo(2) = MSaveY.V(j, 1).Mo(2)
							MSaveY.V(j, 5).Mo(2) = MSaveY.V(j, 3).Mo(2)
						Next
						If Syu = 1 Then
							A1X(HekiSw, 0, JyoFlg).Clone(A1(0))
							A1X(HekiSw, 1, JyoFlg).Clone(A1(0))
							A1X(HekiSw, 0, 3).Clone(MSaveY)
							A1X(HekiSw, 1, 3).Clone(MSaveY)
						Else
							A1Y(HekiSw, 0, JyoFlg).Clone(A1(0))
							A1Y(HekiSw, 1, JyoFlg).Clone(A1(0))
							A1Y(HekiSw, 0, 3).Clone(MSaveY)
							A1Y(HekiSw, 1, 3).Clone(MSaveY)

						End If

					End If

					MoCsvOut(Ph, "波" & HekiName, A1(0), MSaveY, Syu, 1)
					PU = SSK(Syu).H1(HekiSw).PU
					PS = SSK(Syu).H1(HekiSw).PS

				End If

			Case 7		'動水圧       'L1.pfm から M3 へ移動１１・７・２１
				' Dynamic water pressure always reads SSK(3), whatever Syu is, and its results are
				' stored only in A1X.
				PU = -SSK(3).U(HekiSw).PU
                PS = -SSK(3).U(HekiSw).PS

				If Abs(PU) > 0.0001 Or Abs(PS) > 0.0001 Then
					Ph = 1
					SetLXLYS(LX, LY, HekiSw)

					' When 函Sw = 1, walls 0 and 3 get separate headings with an H3Name suffix, so
					' each is calculated on its own.
					If HekiSw = 0 And 函Sw = 1 Then
						KHname = "レベル1,2地震動－" & HekiName & H3Name(0)
					ElseIf HekiSw = 3 And 函Sw = 1 Then
						KHname = "レベル1,2地震動－" & HekiName & H3Name(1)
					Else
						KHname = "レベル1,2地震動－" & HekiName
					End If

					PrintLine(PdtFno, _
						"$M3 " & KHname)

					QQ = "地:動水圧－内から"
					If KPFlg = 0 Then
						PrintLine(PdtFno, _
							"$0  L1.pfm")
					Else
						PrintLine(PdtFno, _
							"$1  L1.pfm")
					End If

					PU = -SSK(3).U(HekiSw).PU
                    PS = -SSK(3).U(HekiSw).PS
					M帳票(PdtFno, Ph, LX, LY, PU, PS, QQ)

					For j = 1 To MomentVN + 1
						A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
						A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
						MSaveY.V(j, 4).Mo(2) = MSaveY.V(j, 1).Mo(2)
						MSaveY.V(j, 5).Mo(2) = MSaveY.V(j, 3).Mo(2)
					Next

					A1X(HekiSw, 0, JyoFlg).Clone(A1(0))
					A1X(HekiSw, 1, JyoFlg).Clone(A1(0))
					' Wall 0's result fills wall 3's slots only when 函Sw = 0, which matches the
					' separate wall-3 heading used when 函Sw = 1.
					If HekiSw = 0 And 函Sw = 0 Then
						A1X(KPh, 0, JyoFlg).Clone(A1(0))
						A1X(KPh, 1, JyoFlg).Clone(A1(0))
					End If

					' The CSV label carries the wall number, e.g. HekiSw = 0 gives "側動0".
					MoCsvOut(Ph, "側動" & HekiSw, A1(0), A1(0), Syu, 0)

				End If
		End Select

		' PU and PS are the last values assigned. In case 2 they are the 中央版 (H1) loads. For JyoFlg
		' values with no branch they are 0, so the result is decided by KPFlg alone.
		If Abs(PU) > 0.0001 Or Abs(PS) > 0.0001 Or KPFlg = 1 Then
			Ret = 1
		Else
			Ret = 0
		End If

		MOS2007 = Ret

	End Function

#End Region

End Module
