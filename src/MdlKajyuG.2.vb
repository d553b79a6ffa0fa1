' Computes a design horizontal load for the wall chosen by HekiSw by combining a load profile d
' (built from surcharges and cover terms), an internal static water-pressure profile and a dynamic
' water pressure, and can write each step as template-tagged lines to an open file. Levels go into
' HensuC.H (Top, XWL, S2, dc, L2, Btm), and the intensity at those same levels goes into HensuC.d,
' S, S2, ΔS and Ji; each profile is then integrated into a resultant force. Static terms are
' worked out for both water levels WL1 and WL2, while the dynamic pressure, the combined load and
' the report use index 0 only. The combined resultant is turned into top and bottom intensities in
' HensuForm.U(70) and U(71) over the height held in U(9). A negative Syu runs the same computation
' but writes no lines.
Option Strict Off
Option Explicit On

Partial Module MdlKajyuG

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '単位幅当り水平荷重
    '   Syu 0:単位幅  1:短辺A  2:長辺B  3:単位長
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function KSD(ByVal PdtFNo As Integer, ByVal HekiSw As Integer, ByVal Syu As Integer, _
                            ByVal WL1 As Double, ByVal WL2 As Double, Optional ByVal KanSw As Integer = 0) As Integer

        Dim StrBuf As String
        Dim i As Integer           'カウンタ
        Dim Stp As Integer

        Dim RB As Double
        Dim TKH As Double          '丸め単位
        Dim KMokety As String
        Dim Kmoksyu As String
        ' Set_KMKeta is called to supply TKH, the rounding step applied below to every load
        ' intensity and area; lengths are rounded to 0.001 instead.
        Call Set_KMKeta(TKH, RB, KMokety, Kmoksyu)

        ' Index 0 and 1 of WL and of every array sized (1) below refer to the two water levels;
        ' the second index of R, S and Ta is that water-level index.
        Dim WL(1) As Double
        WL(0) = WL1
        WL(1) = WL2
        '----------------------------------------------------------------------
        '1. 水平荷重の算出
        Dim HLen(1) As Double
        ' Row 0 of R holds InsideWL minus the water level, and row 1 holds the remaining height
        ' from the water level down to gKKatan + Tei/2; S holds the same split at the S2 level.
        Dim R(1, 1) As Double
        Dim S(1, 1) As Double
        Dim Ta(1, 1) As Double

        Dim d(1) As Double
        Dim W(1) As Double
        Dim C(1) As Double
        Dim Zz(1) As Double
        Dim Z2(1) As Double
        Dim Wa(1) As Double
        Dim Wb(1) As Double
        Dim Z2a(1) As Double
        Dim Z2b(1) As Double

        Dim JK_Ji_WF As Double '側の上載
        Dim Sk_Ji_WF As Double '側の上載

        Dim Ji1(10) As Double

        Dim ZKA(1) As Double
        Dim Hw(1) As Double
        Dim HK(1) As Double
        Dim ZF(1) As Double

        Dim Pdw As Double = 0.0

        Dim R1(1) As Double
        ' Only the first entry gets a value from CHakou; the second stays 0.
        R1(0) = CHakou(0, HekiSw)
        R1(1) = 0.0

        Dim RR_Cz(1) As Double  '常時載荷重
        Dim RR_Cz_Cf As Integer
        '---------------------------------------------
        If 設計Sw = 0 Then
            RR_Cz_Cf = 0
        ElseIf Math.Abs(Syu) <> 3 Then  '短辺　長辺
            RR_Cz_Cf = HDSw
        Else
            RR_Cz_Cf = HD_HSw
        End If
        '----------------------------------------------------------------------------------
        For i = 0 To 1
            If RR_Cz_Cf = 0 Then
                RR_Cz(i) = Marume.funMarume(R1(i) / 2.0, 0.001, 0)
            Else
                RR_Cz(i) = Marume.funMarume(R1(i) / 3.0, 0.001, 0)
            End If
        Next

        ' R1 and RR_Cz are set to zero after the divisor is chosen, so the report still prints 2
        ' or 3 at code 80 with a zero RR_Cz, and the test below gives Stp = 0.
        R1(0) = 0.0
        R1(1) = 0.0
        RR_Cz(0) = 0.0
        RR_Cz(1) = 0.0

        If R1(0) < 0.0001 And R1(1) < 0.0001 Then
            Stp = 0
        Else
            Stp = 1
        End If
        '----------------------------
        If HekiSw = 1 Or HekiSw = 2 Then
            JK_Ji_WF = JK_Ji_側(1)
        Else
            JK_Ji_WF = JK_Ji_側(0)
        End If
        '----------------------------
        If HekiSw = 1 Or HekiSw = 2 Then
            ' The g積Soku row is 0 only when 係防Sw is 1 and KeiExtendSw is 0; the column is 1 for
            ' HekiSw 1 or 2 and 0 otherwise, matching the JK_Ji_側 index picked above.
            If 係防Sw = 1 And KeiExtendSw = 0 Then
                Sk_Ji_WF = g積Soku(0, 1)
            Else
                Sk_Ji_WF = g積Soku(1, 1)
            End If
        Else
            If 係防Sw = 1 And KeiExtendSw = 0 Then
                Sk_Ji_WF = g積Soku(0, 0)
            Else
                Sk_Ji_WF = g積Soku(1, 0)
            End If
        End If
        '------------------------------
        If 陸側載荷重Sw = 1 AndAlso HekiSw = 3 Then
            JK_Ji_WF = 0.0
            Sk_Ji_WF = 0.0
        End If

        If HekiSw = 0 Then
            If Get_SokuType(1) <= 1 Then
                StrBuf = H1Name(HekiSw)
            Else
                StrBuf = H1Name(HekiSw) & H3Name(0)
            End If
        ElseIf HekiSw = 1 Then
            StrBuf = H1Name(HekiSw)
        ElseIf HekiSw = 2 Then
            StrBuf = H1Name(HekiSw)
        ElseIf HekiSw = 3 Then
            If Get_SokuType(1) <= 1 Then
                StrBuf = H1Name(HekiSw)
            Else
                StrBuf = H1Name(HekiSw) & H3Name(1)
            End If
        End If

        Dim Syu1 As Integer
        '----------------------------------------------------------------------------------------------------
        Syu1 = Math.Abs(Syu)

        ' Ji1 holds the load factors used in the design load: entry 0 scales d, entry 1 scales C
        ' and S2, and entry 4 scales the dynamic pressure; the other filled entries are 1.0.
        Ji1(0) = HensuG.Ke.Ji.Doatu
        Ji1(1) = HensuG.Ke.Ji.Suiatu

        Ji1(2) = 1.0
        Ji1(3) = 1.0
        Ji1(4) = HensuG.Ke.Ji.DouSuiatu
        Ji1(5) = 1.0

        ' U(9) is the height that the combined load is spread over in step 5, so it must be
        ' non-zero before that division.
        If 幅Sw = 1 Or 幅Sw = 3 Then
            HensuForm.U(9) = Hensu寸法潮位.gYukoH.TateA
        Else
            HensuForm.U(9) = Hensu寸法潮位.gYukoH.TateB
        End If
        '-------------------------------------------------------------
        '2. 土被り等分布荷重換算
        For i = 0 To 1
            ' Three cases by water level: at or below InsideWL (or ふたSw = 2) all of Futa uses ZKA;
            ' at or above InsideWL + Futa all of Futa uses Hw; between them it is split. ZF + HK
            ' always equals Futa. Example: InsideWL 3.0, Futa 0.5, WL 3.2 gives ZF 0.2 and HK 0.3.
            If WL(i) <= gWL.InsideWL Or ふたSw = 2 Then
                ZF(i) = 0.0
                Hw(i) = 0.0
                HK(i) = Hensu寸法潮位.gAtu.Futa
                ZKA(i) = TTJ(2)
            ElseIf WL(i) >= gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                ZF(i) = Hensu寸法潮位.gAtu.Futa
                Hw(i) = TTJ(2) - TTJ(5)
                HK(i) = 0.0
                ZKA(i) = 0.0
            ElseIf WL(i) > gWL.InsideWL And WL(i) < gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                ZF(i) = WL(i) - gWL.InsideWL
                Hw(i) = TTJ(2) - TTJ(5)
                HK(i) = Hensu寸法潮位.gAtu.Futa - ZF(i)
                ZKA(i) = TTJ(2)
            End If
        Next

        ' Picks the height over which d grows linearly. For Syu 3 it comes from RSzA
        ' (slit-dependent) or, when KanSw is set, RSz1(0); otherwise the first or last RSz1 or
        ' RSzA entry is used according to HekiSw. A HekiSw outside 0 to 3 leaves HLen(0) at 0.
        If Math.Abs(Syu) = 3 Then
            If KanSw = 0 Then
                If SlitSw = 0 Then
                    HLen(0) = Hensu寸法潮位.RSzA(0)
                Else
                    HLen(0) = Hensu寸法潮位.RSzA(1)
                End If
            Else
                HLen(0) = Hensu寸法潮位.RSz1(0)
            End If
        ElseIf HekiSw = 0 Then
            HLen(0) = Hensu寸法潮位.RSz1(0)
        ElseIf HekiSw = 3 Then
            HLen(0) = Hensu寸法潮位.RSz1(Hensu寸法潮位.RNum1 - 1)
        ElseIf HekiSw = 1 Then
            If SlitSw = 0 Then
                HLen(0) = Hensu寸法潮位.RSzA(0)
            Else
                HLen(0) = Hensu寸法潮位.RSzA(1)
            End If
        ElseIf HekiSw = 2 Then
            HLen(0) = Hensu寸法潮位.RSzA(Hensu寸法潮位.RNumA - 1)
        End If

        ' HLen(0) is capped at TateA, and HLen(1) is the rest, so the two always add up to TateA;
        ' for example, TateA 4.0 and HLen(0) 1.2 give HLen(1) 2.8.
        If HLen(0) > Hensu寸法潮位.gYukoH.TateA Then
            HLen(0) = Hensu寸法潮位.gYukoH.TateA
        End If
        HLen(1) = Marume.funMarume(Hensu寸法潮位.gYukoH.TateA - HLen(0), 0.001, 0)

        '3. 静水圧
        For i = 0 To 1
            R(0, i) = Marume.funMarume(gWL.InsideWL - WL(i), 0.001, 0)
        Next
        For i = 0 To 1
            ' Because R(0,i) = InsideWL - WL(i), this reduces to WL(i) - (gKKatan + Tei/2), the
            ' water height above Btm.
            R(1, i) = Marume.funMarume(gWL.InsideWL - R(0, i) - (Hensu寸法潮位.gKKatan + 0.5 * Hensu寸法潮位.gAtu.Tei), 0.001, 0)
        Next
        For i = 0 To 1
            ' With Stp 0, S equals R; otherwise InsideWL - WL(i) + RR_Cz(i) is used, capped at the
            ' full depth InsideWL - Btm.
            If Stp = 0 Then
                S(0, i) = R(0, i)
            ElseIf gWL.InsideWL - WL(i) + RR_Cz(i) > gWL.InsideWL - (Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5) Then
                S(0, i) = Marume.funMarume(gWL.InsideWL - (Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5), 0.001, 0)
            Else
                S(0, i) = Marume.funMarume(gWL.InsideWL - WL(i) + RR_Cz(i), 0.001, 0)
            End If
        Next
        For i = 0 To 1
            S(1, i) = Marume.funMarume(gWL.InsideWL - S(0, i) - (Hensu寸法潮位.gKKatan + 0.5 * Hensu寸法潮位.gAtu.Tei), 0.001, 0)
        Next
        For i = 0 To 1
            Ta(0, i) = Marume.funMarume(S(0, i) - R(0, i), 0.001, 0)
        Next
        For i = 0 To 1
            Ta(1, i) = S(1, i)
        Next

        For i = 0 To 1
            ' Each level is an elevation: Top is the inside water level, dc lies HLen(0) below it,
            ' S2 lies S(0,i) below it, and Btm is at gKKatan + Tei/2.
            HensuC.H(i).Top = gWL.InsideWL
            HensuC.H(i).XWL = WL(i)
            HensuC.H(i).dc = Marume.funMarume(gWL.InsideWL - HLen(0), 0.001, 0)
            HensuC.H(i).S2 = Marume.funMarume(gWL.InsideWL - S(0, i), 0.001, 0)
            HensuC.H(i).Btm = Marume.funMarume(Hensu寸法潮位.gKKatan + 0.5 * Hensu寸法潮位.gAtu.Tei, 0.001, 0)
            ' With NukeL2Sw set, L2 is raised by half of NukeK.L2 above Btm but is never placed
            ' higher than Top.
            If NukeL2Sw = 0 Then
                HensuC.H(i).L2 = HensuC.H(i).Btm
            Else
                HensuC.H(i).L2 = Marume.funMarume(HensuC.H(i).Btm + HensuC.NukeK.L2 / 2.0, 0.001, 0)
                If HensuC.H(i).Top < HensuC.H(i).L2 Then
                    HensuC.H(i).L2 = HensuC.H(i).Top
                End If
            End If
        Next

        For i = 0 To 1
            ' d rises from the surcharge-plus-cover value at Top by TTJ(4) per metre over HLen(0),
            ' both scaled by NDK, and stays at the dc value down to Btm.
            HensuC.d(i).Top = Marume.funMarume((JK_Ji_WF + Sk_Ji_WF + ZF(i) * Hw(i) + HK(i) * ZKA(i)) * NDK, TKH, 0)
            HensuC.d(i).dc = Marume.funMarume(HensuC.d(i).Top + HLen(0) * TTJ(4) * NDK, TKH, 0)
            HensuC.d(i).Btm = HensuC.d(i).dc
            ' A level between dc and Top is passed to HireiHaibun together with the end values and
            ' levels of that segment; a level at or below dc takes the dc value; a level above Top
            ' leaves the field as it was.
            If HensuC.H(i).Top >= HensuC.H(i).XWL And HensuC.H(i).XWL > HensuC.H(i).dc Then
                HireiHaibun(HensuC.d(i).Top, HensuC.d(i).dc, HensuC.d(i).XWL, HensuC.H(i).Top, HensuC.H(i).dc, HensuC.H(i).XWL)
            ElseIf HensuC.H(i).dc >= HensuC.H(i).XWL Then
                HensuC.d(i).XWL = HensuC.d(i).dc
            End If
            If HensuC.H(i).Top >= HensuC.H(i).S2 And HensuC.H(i).S2 > HensuC.H(i).dc Then
                HireiHaibun(HensuC.d(i).Top, HensuC.d(i).dc, HensuC.d(i).S2, HensuC.H(i).Top, HensuC.H(i).dc, HensuC.H(i).S2)
            ElseIf HensuC.H(i).dc >= HensuC.H(i).S2 Then
                HensuC.d(i).S2 = HensuC.d(i).dc
            End If
            If HensuC.H(i).Top >= HensuC.H(i).L2 And HensuC.H(i).L2 > HensuC.H(i).dc Then
                HireiHaibun(HensuC.d(i).Top, HensuC.d(i).dc, HensuC.d(i).L2, HensuC.H(i).Top, HensuC.H(i).dc, HensuC.H(i).L2)
            ElseIf HensuC.H(i).dc >= HensuC.H(i).L2 Then
                HensuC.d(i).L2 = HensuC.d(i).dc
            End If
            ' Resultant of d: a trapezoid over HLen(0) plus a rectangle over HLen(1). Example: Top
            ' 10, dc 30, HLen 1.0 and 2.0 give 0.5*40*1 + 30*2 = 80.
            d(i) = Marume.funMarume(0.5 * (HensuC.d(i).Top + HensuC.d(i).dc) * HLen(0) + HensuC.d(i).dc * HLen(1), TKH, 0)
        Next

        For i = 0 To 1
            HensuC.S(i).Top = 0.0
            ' The S profile is 0 at Top and reaches R(0,i)*TTJ(5) at the water level, then stays
            ' constant to Btm; negative values, which occur when WL is above InsideWL, are treated
            ' as 0.
            Wa(i) = Marume.funMarume(R(0, i) * TTJ(5), TKH, 0)
            If Wa(i) > 0.0 Then
                HensuC.S(i).XWL = Wa(i)
            Else
                HensuC.S(i).XWL = 0.0
            End If
            HensuC.S(i).S2 = HensuC.S(i).XWL
            HensuC.S(i).Btm = HensuC.S(i).XWL
            If HensuC.H(i).Top >= HensuC.H(i).dc And HensuC.H(i).dc > HensuC.H(i).XWL Then
                HireiHaibun(HensuC.S(i).Top, HensuC.S(i).XWL, HensuC.S(i).dc, HensuC.H(i).Top, HensuC.H(i).XWL, HensuC.H(i).dc)
            ElseIf HensuC.H(i).XWL >= HensuC.H(i).dc Then
                HensuC.S(i).dc = HensuC.S(i).XWL
            End If
            If HensuC.H(i).Top >= HensuC.H(i).L2 And HensuC.H(i).L2 > HensuC.H(i).XWL Then
                HireiHaibun(HensuC.S(i).Top, HensuC.S(i).XWL, HensuC.S(i).L2, HensuC.H(i).Top, HensuC.H(i).XWL, HensuC.H(i).L2)
            ElseIf HensuC.H(i).XWL >= HensuC.H(i).L2 Then
                HensuC.S(i).L2 = HensuC.S(i).XWL
            End If
            ' W is the area of that profile: a triangle above the water level and a rectangle
            ' below it, floored at 0.
            Wb(i) = Marume.funMarume(0.5 * Wa(i) * R(0, i) + Wa(i) * R(1, i), TKH, 0)
            If Wb(i) > 0.0 Then
                W(i) = Wb(i)
            Else
                W(i) = 0.0
            End If
        Next

        For i = 0 To 1
            HensuC.S2(i).Top = 0.0
            ' S2 is built in the same way as S but at the S2 level using S(0,i), so with Stp 0 it
            ' matches S.
            Z2a(i) = Marume.funMarume(S(0, i) * TTJ(5), TKH, 0)
            If Z2a(i) > 0.0 Then
                HensuC.S2(i).S2 = Z2a(i)
            Else
                HensuC.S2(i).S2 = 0.0
            End If
            ' XWL is interpolated on the Top to S2 segment without the range check used for the
            ' other levels.
            HireiHaibun(HensuC.S2(i).Top, HensuC.S2(i).S2, HensuC.S2(i).XWL, HensuC.H(i).Top, HensuC.H(i).S2, HensuC.H(i).XWL)
            If HensuC.H(i).Top >= HensuC.H(i).dc And HensuC.H(i).dc > HensuC.H(i).S2 Then
                HireiHaibun(HensuC.S2(i).Top, HensuC.S2(i).S2, HensuC.S2(i).dc, HensuC.H(i).Top, HensuC.H(i).S2, HensuC.H(i).dc)
            ElseIf HensuC.H(i).S2 >= HensuC.H(i).dc Then
                HensuC.S2(i).dc = HensuC.S2(i).S2
            End If
            HensuC.S2(i).Btm = HensuC.S2(i).S2
            If HensuC.H(i).Top >= HensuC.H(i).L2 And HensuC.H(i).L2 > HensuC.H(i).S2 Then
                HireiHaibun(HensuC.S2(i).Top, HensuC.S2(i).S2, HensuC.S2(i).L2, HensuC.H(i).Top, HensuC.H(i).S2, HensuC.H(i).L2)
            ElseIf HensuC.H(i).S2 >= HensuC.H(i).L2 Then
                HensuC.S2(i).L2 = HensuC.S2(i).S2
            End If
            ' C is the resultant of the S2 profile, triangle plus rectangle, floored at 0; it is
            ' the water term in the design load.
            Z2b(i) = Marume.funMarume(0.5 * Z2a(i) * S(0, i) + Z2a(i) * S(1, i), TKH, 0)
            If Z2b(i) > 0.0 Then
                C(i) = Z2b(i)
            Else
                C(i) = 0.0
            End If
        Next

        For i = 0 To 1
            HensuC.ΔS(i).Top = 0.0
            HensuC.ΔS(i).XWL = 0.0
            ' ΔS stores the pointwise excess of S2 over S at S2, dc and L2, with Btm copied from
            ' the S2 value.
            HensuC.ΔS(i).S2 = Marume.funMarume(HensuC.S2(i).S2 - HensuC.S(i).S2, TKH, 0)
            HensuC.ΔS(i).dc = Marume.funMarume(HensuC.S2(i).dc - HensuC.S(i).dc, TKH, 0)
            HensuC.ΔS(i).Btm = HensuC.ΔS(i).S2
            HensuC.ΔS(i).L2 = Marume.funMarume(HensuC.S2(i).L2 - HensuC.S(i).L2, TKH, 0)
            Zz(i) = Marume.funMarume(C(i) - W(i), TKH, 0)
        Next

        '4. 動水圧
        i = 0
        ' Dynamic pressure is evaluated by CalcPdw at all six levels for water level 0 only, each
        ' time with XWL as the first argument.
        HensuC.Ji.Top = CalcPdw(HensuC.H(i).XWL, HensuC.H(i).Top)
        HensuC.Ji.XWL = CalcPdw(HensuC.H(i).XWL, HensuC.H(i).XWL)
        HensuC.Ji.S2 = CalcPdw(HensuC.H(i).XWL, HensuC.H(i).S2)
        HensuC.Ji.dc = CalcPdw(HensuC.H(i).XWL, HensuC.H(i).dc)
        HensuC.Ji.Btm = CalcPdw(HensuC.H(i).XWL, HensuC.H(i).Btm)
        HensuC.Ji.L2 = CalcPdw(HensuC.H(i).XWL, HensuC.H(i).L2)

        Dim AryH(5) As Double
        AryH(0) = HensuC.H(i).Top
        AryH(1) = HensuC.H(i).XWL
        AryH(2) = HensuC.H(i).S2
        AryH(3) = HensuC.H(i).dc
        AryH(4) = HensuC.H(i).L2
        AryH(5) = HensuC.H(i).Btm
        Dim AryJi(5) As Double
        AryJi(0) = HensuC.Ji.Top
        AryJi(1) = HensuC.Ji.XWL
        AryJi(2) = HensuC.Ji.S2
        AryJi(3) = HensuC.Ji.dc
        AryJi(4) = HensuC.Ji.L2
        AryJi(5) = HensuC.Ji.Btm
        ' The loop below uses AryH(i) - AryH(i+1) as the strip height, so it depends on BSort
        ' leaving the levels in descending order with each AryJi entry still paired to its level.
        Call BSort(AryH, AryJi, Nothing, Nothing)

        Dim ObjH(5) As Object
        Dim ObjJi(5) As Object
        For i = 0 To 5
            ObjH(i) = AryH(i)
            ObjJi(i) = AryJi(i)
        Next

        For i = 0 To 4
            ' Pdw sums trapezoid strips between adjacent sorted levels, rounding each strip to
            ' TKH, and skips strips where both ends are effectively zero. Example: 0 at 3.0 m and
            ' 5 at 2.0 m add (0+5)*1.0/2 = 2.5.
            If AryJi(i) > 0.0000001 Or AryJi(i + 1) > 0.0000001 Then
                Pdw = Pdw + Marume.funMarume((AryJi(i) + AryJi(i + 1)) * (AryH(i) - AryH(i + 1)) / 2.0, TKH, 0)
            End If
        Next

        If Syu >= 0 Then
            i = 0
            If i = 0 Then
                ' Each "$0" line names a report template, and the lines that follow give a
                ' two-digit field code and a formatted value.
                PrintLine(PdtFNo, "$0  D01.pfm")
                PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            End If
            PrintLine(PdtFNo, "$0  DS02.pfm")
            PrintLine(PdtFNo, "00  安全性(断面破壊)")
            ' Template choice repeats the three cover-soil cases of step 2, so D1, D2 and D3 match
            ' the ZF/HK split printed after them.
            If WL(i) <= gWL.InsideWL Or ふたSw = 2 Then
                PrintLine(PdtFNo, "$0  D2.pfm")
            ElseIf WL(i) >= gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                PrintLine(PdtFNo, "$0  D1.pfm")
            ElseIf WL(i) > gWL.InsideWL And WL(i) < gWL.InsideWL + Hensu寸法潮位.gAtu.Futa Then
                PrintLine(PdtFNo, "$0  D3.pfm")
            End If
            PrintLine(PdtFNo, "90  " & Format_DP(7, KetaKSw, JK_Ji_WF))
            PrintLine(PdtFNo, "91  " & Format_DP(7, KetaKSw, Sk_Ji_WF))
            PrintLine(PdtFNo, "00  " & Format_DP(5, 2, NDK))
            PrintLine(PdtFNo, "01  " & Format_DP(5, 3, ZF(i)))
            PrintLine(PdtFNo, "02  " & Format_DP(6, 2, Hw(i)))
            PrintLine(PdtFNo, "60  " & Format_DP(5, 3, HK(i)))
            PrintLine(PdtFNo, "61  " & Format_DP(6, 2, ZKA(i)))
            PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, HensuC.d(i).Top))
            PrintLine(PdtFNo, "04  " & Format_DP(6, 3, HLen(0)))
            PrintLine(PdtFNo, "05  " & Format_DP(6, 2, TTJ(4)))
            PrintLine(PdtFNo, "06  " & Format_DP(8, KetaKSw, HensuC.d(i).dc))
            PrintLine(PdtFNo, "11  " & Format_DP(7, 3, HLen(1)))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, d(i)))
        End If

        If Syu >= 0 Then
            i = 0
            If i = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm")
                If Math.Abs(Syu) = 1 Then
                    PrintLine(PdtFNo, "00  内部水圧")
                Else
                    PrintLine(PdtFNo, "00  " & Mj波の谷M & "内部水圧")
                End If
            End If
            ' Repeats the S(0,i) capping test so the S1 or S2 template matches the branch taken in
            ' step 3.
            If gWL.InsideWL - WL(i) + RR_Cz(i) > gWL.InsideWL - (Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5) Then
                PrintLine(PdtFNo, "$0  S1.pfm")
            Else
                PrintLine(PdtFNo, "$0  S2.pfm")
            End If
            PrintLine(PdtFNo, "70  S'")
            PrintLine(PdtFNo, "40  " & Format_DP2(8, KetaKSw, Z2a(i)))
            PrintLine(PdtFNo, "50  " & Format_DP(8, KetaKSw, Z2a(i)))
            PrintLine(PdtFNo, "13  " & Format_DP2(8, 3, S(0, i)))
            PrintLine(PdtFNo, "60  " & Format_DP2(8, 3, Math.Abs(S(0, i))))
            PrintLine(PdtFNo, "14  " & Format_DP(8, 3, S(1, i)))
            PrintLine(PdtFNo, "41  " & Format_DP(8, KetaKSw, Z2b(i)))
            PrintLine(PdtFNo, "08  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(PdtFNo, "20  " & Format_DP2(8, 3, R(0, i)))
            PrintLine(PdtFNo, "30  " & Format_DP(6, 3, R1(i)))
            If RR_Cz_Cf = 0 Then
                PrintLine(PdtFNo, "80   2 ")
            Else
                PrintLine(PdtFNo, "80   3 ")
            End If
            PrintLine(PdtFNo, "90  " & Format_DP(6, 3, RR_Cz(i)))
            ' When the S2 intensity is below 0.001, the bottom value and resultant C are printed
            ' separately.
            If Z2a(i) < 0.001 Then
                PrintLine(PdtFNo, "$0  S3.pfm")
                PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, HensuC.S2(i).Btm))
                PrintLine(PdtFNo, "51  " & Format_DP(8, KetaKSw, C(i)))
            End If
        End If

        Dim Cnt As Integer
        Dim Area As Double
        If Syu >= 0 Then
            PrintLine(PdtFNo, "$0  L4.pfm")
            PrintLine(PdtFNo, "01         動水圧")
            PrintLine(PdtFNo, "02          Pdw = 7/8･k･γw･√(H･y)")
            ' i is 0 here only because the two preceding Syu >= 0 blocks set it; after the Pdw
            ' loop it would be 5.
            PrintLine(PdtFNo, "03          k = " & gDoS & ", γw = " & TTJ(5) & "(kN/m$U3$Z), H = " & (HensuC.H(i).XWL - gDoH) & "(m), y:各検討箇所")
            Cnt = 0
            For i = 0 To 4
                ' Only rising strips get a line: one starting from zero uses H_Da2 (triangle), and
                ' one rising between two non-zero values uses H_Da3 (trapezoid). Strips that fall
                ' or stay level still count in Pdw but are not listed.
                If AryJi(i) < 0.0000001 And AryJi(i + 1) > 0.0000001 Then
                    Cnt = Cnt + 1
                    PrintLine(PdtFNo, "$0  H_Da2.pfm")
                    PrintLine(PdtFNo, "00   Pdw" & Format(Cnt, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, AryJi(i + 1)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, 3, AryH(i) - AryH(i + 1)))
                    Area = Marume.funMarume((AryJi(i) + AryJi(i + 1)) * (AryH(i) - AryH(i + 1)) / 2.0, TKH, 0)
                    PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, Area))
                ElseIf AryJi(i) > 0.0000001 And AryJi(i + 1) > 0.0000001 And AryJi(i + 1) - AryJi(i) > 0.0000001 Then
                    Cnt = Cnt + 1
                    PrintLine(PdtFNo, "$0  H_Da3.pfm")
                    PrintLine(PdtFNo, "00   Pdw" & Format(Cnt, "0"))
                    PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, AryJi(i)))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, AryJi(i + 1)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, 3, AryH(i) - AryH(i + 1)))
                    Area = Marume.funMarume((AryJi(i) + AryJi(i + 1)) * (AryH(i) - AryH(i + 1)) / 2.0, TKH, 0)
                    PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Area))
                End If
            Next
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00          Pdw                                                      = " & Format_DP(8, KetaKSw, Pdw) & "(kN/m)")
        End If

        '5. 設計荷重
        i = 0
        ' Z2 is the factored sum of the three resultants, and the W fields apply the same factors
        ' level by level.
        Z2(i) = Marume.funMarume(Ji1(0) * d(i) + Ji1(1) * C(i) + Ji1(4) * Pdw, TKH, 0)
        HensuC.W(i).Top = Marume.funMarume(HensuC.d(i).Top * Ji1(0) + HensuC.S2(i).Top * Ji1(1) + HensuC.Ji.Top * Ji1(4), TKH, 0)
        HensuC.W(i).XWL = Marume.funMarume(HensuC.d(i).XWL * Ji1(0) + HensuC.S2(i).XWL * Ji1(1) + HensuC.Ji.XWL * Ji1(4), TKH, 0)
        HensuC.W(i).dc = Marume.funMarume(HensuC.d(i).dc * Ji1(0) + HensuC.S2(i).dc * Ji1(1) + HensuC.Ji.dc * Ji1(4), TKH, 0)
        HensuC.W(i).S2 = Marume.funMarume(HensuC.d(i).S2 * Ji1(0) + HensuC.S2(i).S2 * Ji1(1) + HensuC.Ji.S2 * Ji1(4), TKH, 0)
        HensuC.W(i).L2 = Marume.funMarume(HensuC.d(i).L2 * Ji1(0) + HensuC.S2(i).L2 * Ji1(1) + HensuC.Ji.L2 * Ji1(4), TKH, 0)
        HensuC.W(i).Btm = Marume.funMarume(HensuC.d(i).Btm * Ji1(0) + HensuC.S2(i).Btm * Ji1(1) + HensuC.Ji.Btm * Ji1(4), TKH, 0)
        ' Modes 1 and 3 spread Z2 uniformly over U(9). The other modes set the bottom intensity
        ' U(71) from the factored Btm values and choose the top U(70) so that the trapezoid area
        ' equals Z2. Example: Z2 60, U(9) 4, U(71) 20 give U(70) = 30 - 20 = 10.
        If 壁換算Sw = 1 Or 壁換算Sw = 3 Then
            HensuForm.U(i * 2 + 70) = Marume.funMarume(Z2(i) / HensuForm.U(9), TKH, 0)
            HensuForm.U(i * 2 + 71) = HensuForm.U(i * 2 + 70)
        Else
            HensuForm.U(i * 2 + 71) = Marume.funMarume(HensuC.d(i).Btm * Ji1(0) + HensuC.S2(i).Btm * Ji1(1) + HensuC.Ji.Btm * Ji1(4), TKH, 0)
            HensuForm.U(i * 2 + 70) = Marume.funMarume(2.0 * Z2(i) / HensuForm.U(9) - HensuForm.U(i * 2 + 71), TKH, 0)
        End If

        If Syu >= 0 Then
            PrintLine(PdtFNo, "$0  L4.pfm")
            PrintLine(PdtFNo, "01         設計荷重")
            PrintLine(PdtFNo, "02          合計荷重と荷重面積が等しくなるような等分布荷重及び三角形分布荷重に")
            PrintLine(PdtFNo, "03          換算して設計荷重とする")
            PrintLine(PdtFNo, "$0  L1.pfm")
            ' Syu 2 adds a second safety heading that carries gNameL2.
            If Math.Abs(Syu) = 2 Then
                PrintLine(PdtFNo, "$0  DS02.pfm")
                PrintLine(PdtFNo, "00  安全性(断面破壊)－" & Hensu.gNameL2)
            End If
            PrintLine(PdtFNo, "$0  側設G2.pfm")
            PrintLine(PdtFNo, "04  Pdw")
            PrintLine(PdtFNo, "01  " & Format(Ji1(0), "0.0"))
            PrintLine(PdtFNo, "02  " & Format(Ji1(1), "0.0"))
            PrintLine(PdtFNo, "03  " & Format(Ji1(4), "0.0"))
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, Z2(i)))
            If 壁換算Sw = 1 Or 壁換算Sw = 3 Then
                PrintLine(PdtFNo, "$0  側設等.pfm")
                PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Z2(i)))
                PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, HensuForm.U(70)))
                PrintLine(PdtFNo, "17  " & Format_DP(7, 3, HensuForm.U(9)))
            ElseIf 壁換算Sw = 2 Then
                PrintLine(PdtFNo, "$0  側設台G2.pfm")
                PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, Z2(i)))
                PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, HensuForm.U(70)))
                PrintLine(PdtFNo, "17  " & Format_DP(7, 3, HensuForm.U(9)))
                PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, HensuC.d(i).Btm))
                PrintLine(PdtFNo, "01  " & Format(Ji1(0), "0.0"))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, HensuC.S2(i).Btm))
                PrintLine(PdtFNo, "03  " & Format(Ji1(1), "0.0"))
                PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, HensuC.Ji.Btm))
                PrintLine(PdtFNo, "05  " & Format(Ji1(4), "0.0"))
                PrintLine(PdtFNo, "20  " & Format_DP(8, KetaKSw, HensuForm.U(71)))
                ' A near-zero or negative top intensity is reported by an extra template line
                ' showing 0.
                If HensuForm.U(70) < 0.001 Then
                    PrintLine(PdtFNo, "$0  側設台-.pfm")
                    PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, Val("0")))
                End If
            End If
            ' The zero clamp runs after the report lines, so the report shows the unclamped
            ' value. Silent runs (Syu < 0) are clamped below.
            If HensuForm.U(70) < 0.0001 Then
                HensuForm.U(70) = 0.0
            End If
        End If
        ' Clamping U(70) to 0 keeps the top intensity non-negative, but the trapezoid area then no
        ' longer equals Z2.
        If Syu < 0 And HensuForm.U(70) < 0.0001 Then HensuForm.U(70) = 0.0

        ' The return value is 5 on every path; the computed loads reach callers through HensuC and
        ' HensuForm.U.
        KSD = 5
    End Function

End Module
