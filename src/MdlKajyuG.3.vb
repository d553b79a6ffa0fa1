' Computes the side pressures on the wall selected by HekiSw for the water level WL1 and writes
' the worked calculation to the open file PdtFNo. Three profiles are built at the same six
' elevations (Top, XWL, S2, dc, L2, Btm): d from the surcharge and lid terms, S from the internal
' water head, and Ji from CalcPdw. Their areas are weighted by the dp factors and combined into
' the total pdo, the point values W(0), and the distributed loads U(70) and U(71). Inputs and
' results all live in module-level state such as gWL, gAtu, TTJ, H, d, S, Ji, W and U. With OutSw
' below zero nothing is printed, but the same values are stored.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports System.Math

Partial Module MdlKajyuG

	''' <summary>
	''' HekiSw runs from 0 to 3 and decides which load columns and depth tables are read. WL2 is a
	''' working copy of WL1 that fixes H(0).XWL, which every water term depends on.
	''' </summary>
	Function KSD_Kai(ByVal PdtFNo As Integer, ByVal HekiSw As Integer, ByVal WL1 As Double, Optional ByVal OutSw As Integer = 1) As Integer

        Dim Keta As Double, MaxKeta As Double
        Dim KetaOut As String, ketaOut_F As String
        ' Keta, set up here, is the rounding unit passed to funMarume for every load value;
        ' elevations and lengths are rounded to 0.001 instead.
        Call Set_KMKeta(Keta, MaxKeta, KetaOut, ketaOut_F)

        Dim i As Integer
        Dim WL2 As Double
        Dim RS(1), RS2(1) As Double, rcsz(1) As Double
        Dim pd1, pd2 As Double, Pdsai As Double, pdo As Double, pdot As Double, pdwz As Double
        Dim dp(10) As Double
        Dim TEMP As String

        WL2 = WL1

        '載荷重
        If HekiSw = 1 Or HekiSw = 2 Then '内壁に作用する載荷重
            ' Walls 1 and 2 read column 1 of JK_Ji_側 and g積Soku, and walls 0 and 3 read column 0.
            ' The g積Soku row is 0 only when 係防Sw is 1 and KeiExtendSw is 0.
            Pdsai = JK_Ji_側(1)
        Else
            Pdsai = JK_Ji_側(0)
        End If

        If HekiSw = 1 Or HekiSw = 2 Then
            If 係防Sw = 1 And KeiExtendSw = 0 Then
                pdot = g積Soku(0, 1)
            Else
                pdot = g積Soku(1, 1)
            End If
        Else
            If 係防Sw = 1 And KeiExtendSw = 0 Then
                pdot = g積Soku(0, 0)
            Else
                pdot = g積Soku(1, 0)
            End If
        End If

        ' With 陸側載荷重Sw set, wall 3 carries neither surcharge term, so d(0).Top starts from the
        ' SatW and SatW2 terms alone.
        If 陸側載荷重Sw = 1 Then
            If HekiSw = 3 Then '陸側載荷重を使用せず
                Pdsai = 0 : pdot = 0
            End If
        End If

        '内ヘッダ設定
        If HekiSw = 0 Then
            If Get_SokuType(1) <= 1 Then
                TEMP = H1Name(HekiSw) & vbNullString
            Else
                TEMP = H1Name(HekiSw) & H3Name(0)
            End If
        ElseIf HekiSw = 1 Then
            TEMP = H1Name(HekiSw) & vbNullString
        ElseIf HekiSw = 2 Then
            TEMP = H1Name(HekiSw) & vbNullString
        ElseIf HekiSw = 3 Then
            If Get_SokuType(1) <= 1 Then
                TEMP = H1Name(HekiSw) & vbNullString
            Else
                TEMP = H1Name(HekiSw) & H3Name(1)
            End If
        End If

        ' Only dp(0), dp(1) and dp(4) are used later, as the factors on the d, S and Ji profiles.
        ' When 設計Sw is not 1 they are all 1, so the weighting has no effect.
        If 設計Sw = 1 Then
            dp(0) = Ke.Ji.Doatu
            dp(1) = Ke.Ji.Suiatu
            dp(2) = 1.0#
            dp(3) = 1.0#
            dp(4) = Ke.Ji.DouSuiatu
            dp(5) = 1.0#
        Else
            dp(0) = 1.0#
            dp(1) = 1.0#
            dp(2) = 1.0#
            dp(3) = 1.0#
            dp(4) = 1.0#
            dp(5) = 1.0#
        End If

        '内のB
        If 幅Sw = 1 Or 幅Sw = 3 Then
            ' U(9) is the width over which the total load pdo is spread at the end.
            U(9) = gYukoH.TateA
        Else
            U(9) = gYukoH.TateB
        End If

        '内の側圧算出
        Dim Dsu As Double
        Dim Dsu2 As Double
        Dim SatW As Double
        Dim SatW2 As Double
        ' gAtu.Futa is split at WL2. SatW is the part between InsideWL and WL2, weighted by TTJ(2)
        ' - TTJ(5), and SatW2 is the rest, weighted by TTJ(2). For example, InsideWL 10.0, Futa
        ' 0.5 and WL2 10.2 give SatW 0.2 and SatW2 0.3. ふたSw = 2 forces the first case whatever
        ' WL2 is.
        If WL2 <= gWL.InsideWL Or ふたSw = 2 Then
            SatW = 0
            Dsu = 0
            SatW2 = gAtu.Futa
            Dsu2 = TTJ(2)
        ElseIf WL2 >= gWL.InsideWL + gAtu.Futa Then
            SatW = gAtu.Futa
            Dsu = TTJ(2) - TTJ(5)
            SatW2 = 0
            Dsu2 = 0
        ElseIf WL2 > gWL.InsideWL And WL2 < gWL.InsideWL + gAtu.Futa Then
            SatW = WL2 - gWL.InsideWL
            Dsu = TTJ(2) - TTJ(5)
            SatW2 = gAtu.Futa - SatW
            Dsu2 = TTJ(2)
        End If

        ' RS(0) is the depth from Top down to dc, below which the d profile stops growing. Wall 0
        ' takes the larger of the first and last RSz1 entries when 函Sw is 0, and wall 1 reads
        ' RSzA(1) instead of RSzA(0) when SlitSw is set.
        If HekiSw = 0 Then
            RS(0) = RSz1(0)
            If 函Sw = 0 Then
                RS(0) = Max(RSz1(0), RSz1(RNum1 - 1))
            End If
        ElseIf HekiSw = 3 Then
            RS(0) = RSz1(RNum1 - 1)
        ElseIf HekiSw = 1 Then
            If SlitSw = 0 Then
                RS(0) = RSzA(0)
            Else
                RS(0) = RSzA(1)
            End If
        ElseIf HekiSw = 2 Then
            RS(0) = RSzA(RNumA - 1)
        End If
        ' Capping RS(0) at TateA keeps RS(1) = TateA - RS(0) non-negative, so the two depths
        ' together span TateA.
        If RS(0) > gYukoH.TateA Then RS(0) = gYukoH.TateA
        RS(1) = Marume.funMarume(gYukoH.TateA - RS(0), 0.001, 0)

        ' RS2(0) = InsideWL - WL2, which is negative when WL2 lies above InsideWL. RS2(1) reduces
        ' to WL2 - Btm, the band from WL2 down to Btm.
        RS2(0) = Marume.funMarume(gWL.InsideWL - WL2, 0.001, 0)
        RS2(1) = Marume.funMarume(gWL.InsideWL - RS2(0) - (gKKatan + 0.5 * gAtu.Tei), 0.001, 0)

        '内
        H(0).Top = gWL.InsideWL
        H(0).XWL = WL2
        ' Up to rounding, H(0).S2 equals WL2, so it sits at the same elevation as XWL.
        H(0).dc = Marume.funMarume(gWL.InsideWL - RS(0), 0.001, 0)
        H(0).S2 = Marume.funMarume(gWL.InsideWL - RS2(0), 0.001, 0)
        H(0).Btm = Marume.funMarume(gKKatan + 0.5 * gAtu.Tei, 0.001, 0)

        If NukeL2Sw = 0 Then
            H(0).L2 = H(0).Btm
        Else
            ' With NukeL2Sw set, L2 is raised half of NukeK.L2 above Btm but never above Top.
            H(0).L2 = Marume.funMarume(H(0).Btm + NukeK.L2 / 2, 0.001, 0)
            If H(0).Top < H(0).L2 Then H(0).L2 = H(0).Top
        End If

        '内Ｐｄ'Ｐｄ:Pdo
        d(0).Top = Marume.funMarume((Pdsai + pdot + SatW * Dsu + SatW2 * Dsu2) * NDK, Keta, 0)
        ' The d profile grows by TTJ(4)·NDK per unit depth from Top to dc and stays constant from
        ' dc to Btm. pd1 is its area: a trapezoid over RS(0) plus a rectangle over RS(1). For
        ' example, Top 10, dc 20, RS(0) 2 and RS(1) 1 give 0.5·30·2 + 20·1 = 50.
        d(0).dc = Marume.funMarume(d(0).Top + RS(0) * TTJ(4) * NDK, Keta, 0)
        d(0).Btm = d(0).dc
        ' Elevations in (dc, Top] take a value from HireiHaibun using the Top and dc end points,
        ' and elevations at or below dc take the dc value. The same pattern repeats for S2 and L2.
        If H(0).Top >= H(0).XWL And H(0).XWL > H(0).dc Then
            Call HireiHaibun(d(0).Top, d(0).dc, d(0).XWL, H(0).Top, H(0).dc, H(0).XWL)
        ElseIf H(0).dc >= H(0).XWL Then
            d(0).XWL = d(0).dc
        End If
        If H(0).Top >= H(0).S2 And H(0).S2 > H(0).dc Then
            Call HireiHaibun(d(0).Top, d(0).dc, d(0).S2, H(0).Top, H(0).dc, H(0).S2)
        ElseIf H(0).dc >= H(0).S2 Then
            d(0).S2 = d(0).dc
        End If
        If H(0).Top >= H(0).L2 And H(0).L2 > H(0).dc Then
            Call HireiHaibun(d(0).Top, d(0).dc, d(0).L2, H(0).Top, H(0).dc, H(0).L2)
        ElseIf H(0).dc >= H(0).L2 Then
            d(0).L2 = d(0).dc
        End If

        '内Ｐ
        pd1 = Marume.funMarume(0.5 * (d(0).Top + d(0).dc) * RS(0) + d(0).dc * RS(1), Keta, 0)

        Dim KaX2 As Double

        '内水圧内のS
        S(0).Top = 0
        '内WL1と内WL2の水頭（Pw算出上）
        KaX2 = Marume.funMarume(RS2(0) * TTJ(5), Keta, 0)
        ' KaX2 is the head RS2(0) at TTJ(5) per unit height. Floored at zero, it makes S zero
        ' whenever WL2 is at or above InsideWL; otherwise S is constant from XWL down to Btm.
        If KaX2 > 0 Then
            S(0).XWL = KaX2
        Else
            S(0).XWL = 0
        End If
        S(0).S2 = S(0).XWL
        S(0).Btm = S(0).XWL
        '内WL1面内Ｓｗの計算
        If H(0).Top >= H(0).dc And H(0).dc > H(0).XWL Then
            ' Elevations between XWL and Top are interpolated between 0 at Top and S(0).XWL.
            Call HireiHaibun(S(0).Top, S(0).XWL, S(0).dc, H(0).Top, H(0).XWL, H(0).dc)
        ElseIf H(0).XWL >= H(0).dc Then
            S(0).dc = S(0).XWL
        End If
        '内Ｓｗ(WL2)面内
        If H(0).Top >= H(0).L2 And H(0).L2 > H(0).XWL Then
            Call HireiHaibun(S(0).Top, S(0).XWL, S(0).L2, H(0).Top, H(0).XWL, H(0).L2)
        ElseIf H(0).XWL >= H(0).L2 Then
            S(0).L2 = S(0).XWL
        End If

        '内Ｐwdは'Ｐwdo:pdwz
        pd2 = Marume.funMarume(0.5 * KaX2 * Abs(RS2(0)) + KaX2 * RS2(1), Keta, 0)
        ' pd2 is the S area: a triangle over |RS2(0)| plus a rectangle over RS2(1). For example,
        ' InsideWL 10, WL2 9, TTJ(5) 9.8 and Btm 7 give KaX2 9.8 and pd2 = 4.9 + 19.6 = 24.5. A
        ' negative pd2 is still printed, but pdwz becomes 0.
        If pd2 > 0 Then
            pdwz = pd2
        Else
            pdwz = 0
        End If

        ' Each Ji point is CalcPdw with the water surface at XWL, evaluated at one of the six
        ' elevations. This is the printed relation pdw = 7/8·k·γw·√(H·y).
        Ji.Top = CalcPdw(H(0).XWL, H(0).Top)
        Ji.XWL = CalcPdw(H(0).XWL, H(0).XWL)
        Ji.S2 = CalcPdw(H(0).XWL, H(0).S2)
        Ji.dc = CalcPdw(H(0).XWL, H(0).dc)
        Ji.Btm = CalcPdw(H(0).XWL, H(0).Btm)
        Ji.L2 = CalcPdw(H(0).XWL, H(0).L2)

        Dim XX_(5) As Double, WW_(5) As Double
        XX_(0) = H(0).Top : XX_(1) = H(0).XWL : XX_(2) = H(0).S2 : XX_(3) = H(0).dc : XX_(4) = H(0).L2 : XX_(5) = H(0).Btm
        WW_(0) = Ji.Top : WW_(1) = Ji.XWL : WW_(2) = Ji.S2 : WW_(3) = Ji.dc : WW_(4) = Ji.L2 : WW_(5) = Ji.Btm
        ' BSort is given the elevations and pressures together so each pressure stays paired with
        ' its elevation.
        Call BSort(XX_, WW_)
        Dim xx(5) As Object, ww(5) As Object
        For i = 0 To 5 : xx(i) = XX_(i) : ww(i) = WW_(i) : Next

        Dim Pdox_ As Double
        ' Each adjacent pair is treated as a trapezoid of height XX_(i) - XX_(i+1), which needs
        ' XX_ in descending order. Spans whose ends are both effectively zero add nothing.
        For i = 0 To 4
            If (WW_(i) > 0.0000001 Or WW_(i + 1) > 0.0000001) Then Pdox_ = Pdox_ + Marume.funMarume((WW_(i) + WW_(i + 1)) * (XX_(i) - XX_(i + 1)) / 2, Keta, 0)
        Next

        'PDW現・・・控除する 
        Dim DoJogen_Pdw As Double, DoJogen_Pdw_S As Double
        Dim DoJogen As Double
        DoJogen_Pdw = 0 : DoJogen_Pdw_S = 0
        ' DoJogen is the elevation below which the printout states that dynamic pressure is
        ' deducted. It is gKJotan when gDoJogenSw is 0 and gDoJogenHM otherwise.
        If gDoJogenSw = 0 Then 'リスト道路高の場合
            DoJogen = gKJotan
        Else
            DoJogen = gDoJogenHM
        End If

        ' The deduction is the triangle with base DoJogen_Pdw and height XWL - DoJogen. Pdox_ is
        ' reduced by it exactly once, either in the print block or, with OutSw < 0, just before
        ' pdo is formed.
        If H(0).XWL >= DoJogen + 0.0000001 Then '躯体基礎下端より上にある場合）
            DoJogen_Pdw = CalcPdw(H(0).XWL, DoJogen)         '内WL１の動水圧算出
            DoJogen_Pdw_S = Marume.funMarume(DoJogen_Pdw * (H(0).XWL - DoJogen) / 2, Keta, 0)  'その面内のｓ
        End If

        ' The output is a sequence of records: a "$0" line names a .pfm form, and the two-digit
        ' lines after it fill that form's numbered fields.
        If OutSw >= 0 Then
            PrintLine(PdtFNo, "$0  " & "D01.pfm")
            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            If 設計Sw = 1 Then
                PrintLine(PdtFNo, "$0  " & "DS02.pfm")
                PrintLine(PdtFNo, "00  " & "安全性(断面破壊)")
            End If

            ' The form chosen here mirrors the three SatW/SatW2 cases above, so these tests must
            ' stay in step with them.
            If WL2 <= gWL.InsideWL Or ふたSw = 2 Then
                PrintLine(PdtFNo, "$0  " & "D2.pfm")
            ElseIf WL2 >= gWL.InsideWL + gAtu.Futa Then
                PrintLine(PdtFNo, "$0  " & "D1.pfm")
            ElseIf WL2 > gWL.InsideWL And WL2 < gWL.InsideWL + gAtu.Futa Then
                PrintLine(PdtFNo, "$0  " & "D3.pfm")
            End If

            PrintLine(PdtFNo, "90  " & Format_DP(7, KetaKSw, Pdsai))
            PrintLine(PdtFNo, "91  " & Format_DP(7, KetaKSw, pdot))
            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            PrintLine(PdtFNo, "01  " & Format_DP(5, 3, SatW))
            PrintLine(PdtFNo, "02  " & Format_DP(6, 2, Dsu))
            PrintLine(PdtFNo, "60  " & Format_DP(5, 3, SatW2))
            PrintLine(PdtFNo, "61  " & Format_DP(6, 2, Dsu2))

            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, d(0).Top))
            PrintLine(PdtFNo, "04  " & Format_DP(6, 3, RS(0)))
            PrintLine(PdtFNo, "05  " & Format_DP(6, 2, TTJ(4)))
            PrintLine(PdtFNo, "06  " & Format_DP(8, KetaKSw, d(0).dc))

            PrintLine(PdtFNo, "11  " & Format_DP(7, 3, RS(1)))

            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, pd1))
        End If

        If OutSw >= 0 Then
            PrintLine(PdtFNo, "$0  " & "L1.pfm")
            PrintLine(PdtFNo, "00         内部水圧 S")

            PrintLine(PdtFNo, "$0  " & "S1.pfm")
            PrintLine(PdtFNo, "70  " & "S'")

            PrintLine(PdtFNo, "40  " & Format_DP2(8, KetaKSw, KaX2))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, KaX2))

            PrintLine(PdtFNo, "13  " & Format_DP2(8, 3, RS2(0)))
            PrintLine(PdtFNo, "60  " & Format_DP(8, 3, Abs(RS2(0))))
            PrintLine(PdtFNo, "14  " & Format_DP(8, 3, RS2(1)))

            PrintLine(PdtFNo, "41  " & Format_DP(8, KetaKSw, pd2))

            PrintLine(PdtFNo, "08  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(PdtFNo, "20  " & Format_DP2(8, 3, RS2(0)))
            ' When pd2 is effectively zero, the S3 form adds S(0).Btm and pdwz in place of the WL2
            ' expression.
            If pd2 < 0.001 Then
                '内 躯体WL2式省略
                PrintLine(PdtFNo, "$0  " & "S3.pfm")
                PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, S(0).Btm))
                PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, pdwz))
            End If
        End If

        Dim PdwNo As Integer, PdwS As Double
        Dim PdoxMae As Double
        If OutSw >= 0 Then
            PrintLine(PdtFNo, "$0  " & "L4.pfm")
            PrintLine(PdtFNo, "01         " & "動水圧 Pdw")
            PrintLine(PdtFNo, "02          " & "pdw = 7/8･k･γw･√(H･y)")
            PrintLine(PdtFNo, "03          k = " & gDoS & ", γw = " & TTJ(5) & "(kN/m$U3$Z), H = " & (H(0).XWL - gDoH) & "(m), y:各検討箇所")
            PdwNo = 0
            ' Only two kinds of span are itemised: one rising from zero (H_Da2) and one rising
            ' between two non-zero values (H_Da3). Flat or falling spans are included in Pdox_
            ' without a line of their own.
            For i = 0 To 4
                If WW_(i) < 0.0000001 And WW_(i + 1) > 0.0000001 Then
                    PdwNo = PdwNo + 1
                    PrintLine(PdtFNo, "$0  " & "H_Da2.pfm")
                    PrintLine(PdtFNo, "00   Pdw" & Format(PdwNo, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, WW_(i + 1)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, 3, XX_(i) - XX_(i + 1)))
                    PdwS = Marume.funMarume((WW_(i) + WW_(i + 1)) * (XX_(i) - XX_(i + 1)) / 2, Keta, 0)
                    PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, PdwS))
                ElseIf WW_(i) > 0.0000001 And WW_(i + 1) > 0.0000001 And WW_(i + 1) - WW_(i) > 0.0000001 Then
                    PdwNo = PdwNo + 1
                    PrintLine(PdtFNo, "$0  " & "H_Da3.pfm")
                    PrintLine(PdtFNo, "00   Pdw" & Format(PdwNo, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, WW_(i)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, WW_(i + 1)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, 3, XX_(i) - XX_(i + 1)))
                    PdwS = Marume.funMarume((WW_(i) + WW_(i + 1)) * (XX_(i) - XX_(i + 1)) / 2, Keta, 0)
                    PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, PdwS))
                End If
            Next

            If DoJogen_Pdw_S > 0.0001 Then
                PrintLine(PdtFNo, "$0  " & "L1.pfm")
                PrintLine(PdtFNo, "00          Pdw控除前                                                = " & Format_DP(8, KetaKSw, Pdox_) & "(kN/m)")
                PrintLine(PdtFNo, "$0  " & "L1.pfm")
                PrintLine(PdtFNo, "00          " & Format(DoJogen, "+0.000;-0.000") & "までは作用範囲外のため控除する")

                PrintLine(PdtFNo, "$0  " & "H_DaDo0.pfm")
                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, DoJogen_Pdw))
                PrintLine(PdtFNo, "02  " & Format_DP(8, 3, H(0).XWL - DoJogen))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, DoJogen_Pdw_S))

                ' PdoxMae keeps the pre-deduction total for the H_DaDo1 form.
                PdoxMae = Pdox_ : Pdox_ = PdoxMae - DoJogen_Pdw_S
                PrintLine(PdtFNo, "$0  " & "H_DaDo1.pfm")
                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, PdoxMae))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, DoJogen_Pdw_S))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, Pdox_))
            Else
                PrintLine(PdtFNo, "$0  " & "L1.pfm")
                PrintLine(PdtFNo, "00          Pdw                                                      = " & Format_DP(8, KetaKSw, Pdox_) & "(kN/m)")
            End If
        End If

        ' This is the same deduction the print block makes, so Pdox_ ends up identical whatever
        ' OutSw is.
        If OutSw < 0 And DoJogen_Pdw_S > 0.0001 Then Pdox_ = Pdox_ - DoJogen_Pdw_S
        ' pdo sums the three areas, each weighted by its dp factor. W(0) then applies the same
        ' factors point by point at the six elevations.
        pdo = Marume.funMarume(dp(0) * pd1 + dp(1) * pdwz + dp(4) * Pdox_, Keta, 0)

        '内(静水圧に換算)
        W(0).Top = Marume.funMarume(d(0).Top * dp(0) + S(0).Top * dp(1) + Ji.Top * dp(4), Keta, 0)
        W(0).XWL = Marume.funMarume(d(0).XWL * dp(0) + S(0).XWL * dp(1) + Ji.XWL * dp(4), Keta, 0)
        W(0).dc = Marume.funMarume(d(0).dc * dp(0) + S(0).dc * dp(1) + Ji.dc * dp(4), Keta, 0)
        W(0).S2 = Marume.funMarume(d(0).S2 * dp(0) + S(0).S2 * dp(1) + Ji.S2 * dp(4), Keta, 0)
        W(0).L2 = Marume.funMarume(d(0).L2 * dp(0) + S(0).L2 * dp(1) + Ji.L2 * dp(4), Keta, 0)
        W(0).Btm = Marume.funMarume(d(0).Btm * dp(0) + S(0).Btm * dp(1) + Ji.Btm * dp(4), Keta, 0)

        ' For 設計Sw = 0, only the W(0) point values are divided by 1.5 here, as in the printed note
        ' P=P/1.5.
        If 設計Sw = 0 Then
            W(0).Top = Marume.funMarume(W(0).Top / 1.5, Keta, 0)
            W(0).XWL = Marume.funMarume(W(0).XWL / 1.5, Keta, 0)
            W(0).dc = Marume.funMarume(W(0).dc / 1.5, Keta, 0)
            W(0).S2 = Marume.funMarume(W(0).S2 / 1.5, Keta, 0)
            W(0).L2 = Marume.funMarume(W(0).L2 / 1.5, Keta, 0)
            W(0).Btm = Marume.funMarume(W(0).Btm / 1.5, Keta, 0)
        End If

        ' 壁換算Sw 1 or 3 spreads pdo evenly over U(9). Otherwise U(71) is the combined bottom value,
        ' and U(70) is set so that (U(70)+U(71))/2·U(9) equals pdo. For example, pdo 60, U(9) 3
        ' and U(71) 30 give U(70) 10.
        If 壁換算Sw = 1 Or 壁換算Sw = 3 Then
            U(70) = Marume.funMarume(pdo / U(9), Keta, 0)
            U(71) = U(70)
        Else
            U(71) = Marume.funMarume(d(0).Btm * dp(0) + S(0).Btm * dp(1) + Ji.Btm * dp(4), Keta, 0)
            U(70) = Marume.funMarume(2 * pdo / U(9) - U(71), Keta, 0)
        End If
        ' On the silent path U(70) is zeroed here. On the print path it is zeroed after printing,
        ' so both leave the same stored value.
        If OutSw < 0 And U(70) < 0.0001 Then U(70) = 0

        If OutSw >= 0 Then
            PrintLine(PdtFNo, "$0  " & "L4.pfm")
            If 設計Sw = 1 Then
                PrintLine(PdtFNo, "01         " & "設計荷重")
            Else
                PrintLine(PdtFNo, "01         " & "設計荷重(短期荷重)")
            End If
            PrintLine(PdtFNo, "02          " & "合計荷重と荷重面積が等しくなるような等分布荷重及び三角形分布荷重に")
            PrintLine(PdtFNo, "03          " & "換算して設計荷重とする")
            PrintLine(PdtFNo, "$0  " & "L1.pfm")
            If 設計Sw = 1 Then
                PrintLine(PdtFNo, "$0  " & "DS02.pfm")
                PrintLine(PdtFNo, "00  " & "安全性(断面破壊)－" & gNameL2)
            End If

            If 設計Sw = 1 Then
                PrintLine(PdtFNo, "$0  " & "側設G2.pfm")
            Else
                PrintLine(PdtFNo, "$0  " & "側設K2.pfm")
            End If
            PrintLine(PdtFNo, "04  " & "Pdw")
            PrintLine(PdtFNo, "01  " & Format(dp(0), "0.0"))
            PrintLine(PdtFNo, "02  " & Format(dp(1), "0.0"))
            PrintLine(PdtFNo, "03  " & Format(dp(4), "0.0"))

            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, pdo))

            If 壁換算Sw = 1 Or 壁換算Sw = 3 Then
                PrintLine(PdtFNo, "$0  " & "側設等.pfm")
                PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, pdo))
                PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(70)))
                PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))
            ElseIf 壁換算Sw = 2 Then
                If 設計Sw = 1 Then
                    PrintLine(PdtFNo, "$0  " & "側設台G2.pfm")
                Else
                    PrintLine(PdtFNo, "$0  " & "側設台K2.pfm")
                End If

                PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, pdo))
                PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, U(70)))
                PrintLine(PdtFNo, "17  " & Format_DP(7, 3, U(9)))

                PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, d(0).Btm))
                PrintLine(PdtFNo, "01  " & Format(dp(0), "0.0"))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, S(0).Btm))
                PrintLine(PdtFNo, "03  " & Format(dp(1), "0.0"))
                PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Ji.Btm))
                PrintLine(PdtFNo, "05  " & Format(dp(4), "0.0"))
                PrintLine(PdtFNo, "20  " & Format_DP(8, KetaKSw, U(71)))
                ' A U(70) below 0.001 adds a form that shows the top value as 0. The stored value
                ' is zeroed below only when it is under 0.0001.
                If U(70) < 0.001 Then
                    PrintLine(PdtFNo, "$0  " & "側設台-.pfm")
                    PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, Val("0")))
                End If
            End If

            If U(70) < 0.0001 Then U(70) = 0
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$0  " & "L3.pfm")
                PrintLine(PdtFNo, "01         " & "設計荷重")
                PrintLine(PdtFNo, "02          " & "荷重は短期荷重と考え長期荷重(P=P/1.5)に換算したものを設計荷重とする")
            End If
        End If

        ' The return value is fixed. The computed loads are read from H, d, S, Ji, W and U.
        KSD_Kai = 5

    End Function

End Module
