' Checks whether the partition walls and side walls of a structure can pull out, and writes the
' calculation to the report file PdtFNo as template lines such as "$0  L2.pfm" followed by
' numbered text lines. First it picks a governing earth pressure from the stored pressure sets,
' factored by load case or not depending on 係防Sw. For each wall direction that has more than one
' span, it runs several load-case calculations, ranks them, and turns the governing case's W(0).L2
' into a side-wall pull-out force. It then derives the governing short and long span lengths. From
' these and the averaged pressure it computes the partition-to-base-slab pull-out force. Results
' go to NukeR(1..4).Td and .Jyou, and U(3), U(4) and U(5) are shared working values.
Imports System.Math

Partial Module MdlKajyuCom
    ' 2022/01/19 v34版ベース
    ' 躯体の安定に対する照査
    ''' <summary>
    '''  躯体の安定に対する照査 (NUKE_K.Bas)
    ''' </summary>
    ''' <param name="PdtFNo">NO</param>
    ''' <param name="Syu">GAWA</param>
    Public Function Nuke_K(ByVal PdtFNo As Integer, ByVal Syu As Integer)
        Dim Ketas1 As Double, Ketas1A As Double
        Dim Marume1 As String, Marume2 As String
        ' Ketas1 is the rounding argument that every funMarume call below receives.
        Call Set_KMKeta(Ketas1, Ketas1A, Marume1, Marume2)

        Dim PL1 As Double, PL1x As Integer, PL1y As Double, PL1R As Double, PL1h As Double, PL1yR As Double
        Dim r1 As Integer, r1y As Integer, r1h As Integer
        Dim PL1gawa As Double, BL2gawa As Double, PL1hgawa As Double
        Dim Data1 As Double
        Dim Kagen As Integer, Kagen1 As Double, Kagen2 As Double
        ' SyuK is the load-case code of the governing pressure: 1 or 2 from the "永" test, 3 for
        ' set 31. GIn1 and GIn2 stay 0 when their wall direction has no partition walls, and that
        ' 0 is what reaches NukeR(1).Jyou and NukeR(3).Jyou.
        Dim SyuK As Integer, GIn1 As Integer, GIn2 As Integer

        ' With 係防Sw = 1, pressures are compared after multiplying by a load-case factor. Otherwise
        ' the raw magnitudes are compared and SyuK is fixed at 2.
        If 係防Sw = 1 Then
            '2006/08/21  2°対応
            If NukeKSw = 1 Then
                ' PL馬踏 から求める法
                PL1 = -1
                PL1y = -1
                PL1h = -1
                ' The maxima start at -1 so the first absolute value always replaces them. Under
                ' NukeKSw = 1, each end value P(0) and P(1) of every span is a candidate on its
                ' own.
                For r1 = 1 To Hensu寸法潮位.RNumA
                    For r1y = 0 To 1
                        ' A zone label starting with "永" takes the SuEizoku factor and case 1. Any
                        ' other label takes SuHendou and case 2.
                        If Left(gPTKI(23).Z(r1).Zo, 1) = "永" Then
                            Data1 = GmI.SuEizoku
                            Kagen = 1
                        Else
                            Data1 = GmI.SuHendou
                            Kagen = 2
                        End If
                        ' The factored value decides which candidate wins, but the unfactored
                        ' magnitude is what gets kept. Because the test is strict, the first of
                        ' equal maxima stays.
                        If PL1 < Abs(Data1 * gPTKI(23).Z(r1).P(r1y)) Then
                            PL1 = Abs(Data1 * gPTKI(23).Z(r1).P(r1y))
                            PL1R = Abs(gPTKI(23).Z(r1).P(r1y))
                            Kagen1 = Kagen
                        End If

                        If Left(gPTKI(24).Z(r1).Zo, 1) = "永" Then
                            Data1 = GmI.SuEizoku
                            Kagen = 1
                        Else
                            Data1 = GmI.SuHendou
                            Kagen = 2
                        End If
                        If PL1y < Abs(Data1 * gPTKI(24).Z(r1).P(r1y)) Then
                            PL1y = Abs(Data1 * gPTKI(24).Z(r1).P(r1y))
                            PL1yR = Abs(gPTKI(24).Z(r1).P(r1y))
                            Kagen2 = Kagen
                        End If
                        ' Set 31 has no zone test and always uses the SuJi factor; a win by it
                        ' gives case 3.
                        Data1 = GmI.SuJi
                        If PL1h < Abs(Data1 * gPTKI(31).Z(r1).P(r1y)) Then
                            PL1h = Abs(Data1 * gPTKI(31).Z(r1).P(r1y))
                            PL1hgawa = Abs(gPTKI(31).Z(r1).P(r1y))
                        End If
                    Next r1y
                Next r1

                ' Set 23 wins whenever it is not below either of the others. For example, factored
                ' maxima 30, 30 and 25 select set 23 and its case Kagen1. Both outputs receive the
                ' same value, so the later averaging of U(5) simply returns it.
                If PL1 >= PL1y And PL1 >= PL1h Then
                    PL1gawa = PL1R
                    BL2gawa = PL1R
                    SyuK = CInt(Kagen1)
                ElseIf PL1y > PL1 And PL1y > PL1h Then
                    PL1gawa = PL1yR
                    BL2gawa = PL1yR
                    SyuK = CInt(Kagen2)
                ElseIf PL1h > PL1 And PL1h > PL1y Then
                    PL1gawa = PL1hgawa
                    BL2gawa = PL1hgawa
                    SyuK = 3
                End If

            Else
                '2006/08/21 2°対応
                ' PL馬踏 から求める法
                PL1 = -1
                PL1y = -1
                PL1h = -1
                ' Here the two end values of a span are summed before comparing, and the winning
                ' span index is kept. PL1x holds the index for set 23, r1h for set 24 and r1y for
                ' set 31.
                For r1 = 1 To Hensu寸法潮位.RNumA
                    If Left(gPTKI(23).Z(r1).Zo, 1) = "永" Then
                        Data1 = GmI.SuEizoku
                        Kagen = 1
                    Else
                        Data1 = GmI.SuHendou
                        Kagen = 2
                    End If
                    If PL1 < Abs(Data1 * (gPTKI(23).Z(r1).P(0) + gPTKI(23).Z(r1).P(1))) Then
                        PL1 = Abs(Data1 * (gPTKI(23).Z(r1).P(0) + gPTKI(23).Z(r1).P(1)))
                        PL1x = r1
                        Kagen1 = Kagen
                    End If

                    If Left(gPTKI(24).Z(r1).Zo, 1) = "永" Then
                        Data1 = GmI.SuEizoku
                        Kagen = 1
                    Else
                        Data1 = GmI.SuHendou
                        Kagen = 2
                    End If
                    If PL1y < Abs(Data1 * (gPTKI(24).Z(r1).P(0) + gPTKI(24).Z(r1).P(1))) Then
                        PL1y = Abs(Data1 * (gPTKI(24).Z(r1).P(0) + gPTKI(24).Z(r1).P(1)))
                        PL1yR = Abs(gPTKI(24).Z(r1).P(0) + gPTKI(24).Z(r1).P(1))
                        r1h = r1
                        Kagen2 = Kagen
                    End If
                    Data1 = GmI.SuJi
                    If PL1h < Abs(Data1 * (gPTKI(31).Z(r1).P(0) + gPTKI(31).Z(r1).P(1))) Then
                        PL1h = Abs(Data1 * (gPTKI(31).Z(r1).P(0) + gPTKI(31).Z(r1).P(1)))
                        r1y = r1
                    End If
                Next r1

                ' The winner's end values are kept separately: P(0) goes to BL2gawa and P(1) to
                ' PL1gawa. They are averaged later into U(5).
                If PL1 >= PL1y And PL1 >= PL1h Then
                    BL2gawa = Abs(gPTKI(23).Z(PL1x).P(0))
                    PL1gawa = Abs(gPTKI(23).Z(PL1x).P(1))
                    SyuK = CInt(Kagen1)
                ElseIf PL1y > PL1 And PL1y > PL1h Then
                    BL2gawa = Abs(gPTKI(24).Z(r1h).P(0))
                    PL1gawa = Abs(gPTKI(24).Z(r1h).P(1))
                    SyuK = CInt(Kagen2)
                ElseIf PL1h > PL1 And PL1h > PL1y Then
                    BL2gawa = Abs(gPTKI(31).Z(r1y).P(0))
                    PL1gawa = Abs(gPTKI(31).Z(r1y).P(1))
                    SyuK = 3
                End If
            End If

        Else
            '水路
            SyuK = 2
            ' In this branch there are no factors, and the largest raw end value of set 23 or set
            ' 24 is used for both outputs.
            If NukeKSw = 1 Then
                PL1 = -1
                PL1y = -1
                For r1 = 1 To Hensu寸法潮位.RNumA
                    For r1y = 0 To 1
                        If PL1 < Abs(gPTKI(23).Z(r1).P(r1y)) Then  '  馬踏の土圧
                            PL1 = Abs(gPTKI(23).Z(r1).P(r1y))
                        End If
                        If PL1y < Abs(gPTKI(24).Z(r1).P(r1y)) Then
                            PL1y = Abs(gPTKI(24).Z(r1).P(r1y))
                        End If
                    Next r1y
                Next r1
                ' Equal maxima go to set 24, because the test is strict.
                If PL1 > PL1y Then
                    PL1gawa = PL1
                    BL2gawa = PL1
                Else
                    PL1gawa = PL1y
                    BL2gawa = PL1y
                End If

                ' When 函Sw = 1, the gBTKI sets over RNum1 spans are also searched. They replace
                ' the result only when they exceed the current PL1gawa.
                If 函Sw = 1 Then
                    PL1 = -1
                    PL1y = -1
                    For r1 = 1 To Hensu寸法潮位.RNum1
                        For r1y = 0 To 1
                            If PL1 < Abs(gBTKI(23).Z(r1).P(r1y)) Then
                                PL1 = Abs(gBTKI(23).Z(r1).P(r1y))
                            End If
                            If PL1y < Abs(gBTKI(24).Z(r1).P(r1y)) Then
                                PL1y = Abs(gBTKI(24).Z(r1).P(r1y))
                            End If
                        Next r1y
                    Next r1
                    If PL1 > PL1y And PL1 > PL1gawa Then
                        PL1gawa = PL1
                        BL2gawa = PL1
                    ElseIf PL1y > PL1gawa Then
                        PL1gawa = PL1y
                        BL2gawa = PL1y
                    End If
                End If

            Else
                ' 2006/08/21 2°対応
                ' PL馬踏 から求める法
                PL1 = -1
                PL1y = -1
                For r1 = 1 To Hensu寸法潮位.RNumA
                    ' Same search over summed span ends, without factors; PL1x and r1y hold the
                    ' winning span of set 23 and set 24.
                    If PL1 < Abs(gPTKI(23).Z(r1).P(0) + gPTKI(23).Z(r1).P(1)) Then  '  馬踏の土圧
                        PL1 = Abs(gPTKI(23).Z(r1).P(0) + gPTKI(23).Z(r1).P(1))
                        PL1x = r1
                    End If
                    If PL1y < Abs(gPTKI(24).Z(r1).P(0) + gPTKI(24).Z(r1).P(1)) Then
                        PL1y = Abs(gPTKI(24).Z(r1).P(0) + gPTKI(24).Z(r1).P(1))
                        r1y = r1
                    End If
                Next r1

                ' The split follows the same rule as above: P(0) goes to BL2gawa and P(1) to
                ' PL1gawa of the winning span.
                If PL1 > PL1y Then
                    BL2gawa = Abs(gPTKI(23).Z(PL1x).P(0))
                    PL1gawa = Abs(gPTKI(23).Z(PL1x).P(1))
                Else
                    BL2gawa = Abs(gPTKI(24).Z(r1y).P(0))
                    PL1gawa = Abs(gPTKI(24).Z(r1y).P(1))
                End If

                If 函Sw = 1 Then
                    PL1 = -1
                    PL1y = -1
                    For r1 = 1 To Hensu寸法潮位.RNum1
                        If PL1 < Abs(gBTKI(23).Z(r1).P(0) + gBTKI(23).Z(r1).P(1)) Then
                            PL1 = Abs(gBTKI(23).Z(r1).P(0) + gBTKI(23).Z(r1).P(1))
                            PL1x = r1
                        End If
                        If PL1y < Abs(gBTKI(24).Z(r1).P(0) + gBTKI(24).Z(r1).P(1)) Then
                            PL1y = Abs(gBTKI(24).Z(r1).P(0) + gBTKI(24).Z(r1).P(1))
                            r1y = r1
                        End If
                    Next r1
                    ' The gBTKI sums are compared with the current sum BL2gawa + PL1gawa. For
                    ' example, a current 8 + 12 = 20 is replaced only by a gBTKI span sum above
                    ' 20. Once replaced, the two ends of that span are used.
                    If PL1 > PL1y And PL1 > BL2gawa + PL1gawa Then
                        ' gのPLが仮定してた設計土圧より大きい場合
                        ' gのPLを用いて再度照査
                        BL2gawa = Abs(gBTKI(23).Z(PL1x).P(0))
                        PL1gawa = Abs(gBTKI(23).Z(PL1x).P(1))
                    ElseIf PL1y > BL2gawa + PL1gawa Then
                        ' gdのPLが仮定してた設計土圧より大きい場合
                        ' gdのPLを用いて再度照査
                        BL2gawa = Abs(gBTKI(24).Z(r1y).P(0))
                        PL1gawa = Abs(gBTKI(24).Z(r1y).P(1))
                    End If
                End If
            End If
        End If

        '2001/01/19 Update
        PrintLine(PdtFNo, "$1  L1.pfm")
        ' The pull-out heading appears only when at least one direction has more than one span.
        If Hensu寸法潮位.RNum1 > 1 Or Hensu寸法潮位.RNumA > 1 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00     a) 隔壁と側壁の抜け出し")
        End If

        ' NukeL2Sw only chooses which explanatory sentence is printed. The numbers below do not
        ' depend on it.
        If NukeL2Sw = 0 Then
            PrintLine(PdtFNo, "$0  L2.pfm")
            PrintLine(PdtFNo, "00      側壁の抜け出しに対しては、単位長さあたりの荷重として、側壁の")
            PrintLine(PdtFNo, "01      設計の際に求めた合成荷重の最大荷重強度を用いる。")
        Else
            PrintLine(PdtFNo, "$0  L2.pfm")
            PrintLine(PdtFNo, "00      側壁の抜け出しに対しては、単位長さあたりの荷重として、側壁の")
            PrintLine(PdtFNo, "01      設計の際に求めた合成荷重の底版中心線からL/2の位置の荷重強度を用いる。")
        End If
        Dim ic, NukeCount As Integer
        ' Pass 1 handles the direction counted by RNum1 and pass 2 the one counted by RNumA. Each
        ' pass writes NukeR(ic * 2 - 1).Td.
        For ic = 1 To 2
            '2002/06/20 UPDATE
            If ic = 1 Then
                PrintLine(PdtFNo, "$0  L2.pfm")
                PrintLine(PdtFNo, "01         1) 法線直角方向隔壁と法線平行方向側壁")
            Else
                PrintLine(PdtFNo, "$0  L2.pfm")
                PrintLine(PdtFNo, "01         2) 法線平行方向隔壁と法線直角方向側壁")
            End If
            If ic = 1 Then
                NukeCount = Hensu寸法潮位.RNum1
            Else
                NukeCount = Hensu寸法潮位.RNumA
            End If
            ' With one span or fewer there are no partition walls in this direction; only a notice
            ' is printed, and NukeR stays unchanged.
            If NukeCount > 1 Then
                Dim iw As Integer, Flagd As Integer
                iw = GetL2(ic, NukeK.L2)
                Dim XWL As Double, aaK As Integer
                XWL = Get_XWL(1, 0)

                ' There are five candidate slots; TySK starts as each slot's own index so that it
                ' can record where a slot's case came from after sorting. Slot 4 is never filled
                ' and stays zero.
                Dim KijyunK(4) As Double, MK(4) As Double, TySK(4) As Double, GInK(4) As Integer
                For aaK = 0 To 4
                    KijyunK(aaK) = 0
                    MK(aaK) = 0
                    TySK(aaK) = aaK
                    GInK(aaK) = 0
                Next

                If ic = 1 Then
                    Dim Pi As Double
                    ' Pi is the water level passed to the first and third candidates. It is XWL
                    ' unless 内部水圧Sw = 1 switches it to gWL.RWL(1).
                    Pi = XWL
                    If 内部水圧Sw = 1 Then
                        Pi = gWL.RWL(1)
                    End If
                    ' After each case call, W(0).L2 is read at once into KijyunK. The call and the
                    ' read must stay adjacent, because the next call precedes the next read.
                    Flagd = KS(PdtFNo, 2, -Syu, Pi, 0, 0)
                    KijyunK(0) = W(0).L2
                    ' A ΔS(0).Btm above 0.0001 marks the case as variable: code 2, SuHendou
                    ' factor. Otherwise it is permanent: code 1, SuEizoku factor.
                    If ΔS(0).Btm > 0.0001 Then
                        GInK(0) = 2
                        MK(0) = KijyunK(0) * GmI.SuHendou
                    Else
                        GInK(0) = 1
                        MK(0) = KijyunK(0) * GmI.SuEizoku
                    End If
                    Flagd = KS(PdtFNo, 1, -Syu, XWL, 0, 0)
                    KijyunK(1) = W(0).L2
                    If ΔS(0).Btm > 0.0001 Then
                        GInK(1) = 2
                        MK(1) = KijyunK(1) * GmI.SuHendou
                    Else
                        GInK(1) = 1
                        MK(1) = KijyunK(1) * GmI.SuEizoku
                    End If

                    ' The KSD_Kai candidates count only when gDoS exceeds 1e-6 and their gDoSw
                    ' switch is 1. Their code is 3 and their factor SuJi; skipped slots keep zero.
                    If gDoS > 0.000001 Then
                        If gDoSw(2) = 1 Then
                            Flagd = KSD_Kai(PdtFNo, 2, Pi, -999)
                            KijyunK(2) = W(0).L2
                            GInK(2) = 3
                            MK(2) = KijyunK(2) * GmI.SuJi
                        End If
                        If gDoSw(1) = 1 Then
                            Flagd = KSD_Kai(PdtFNo, 1, XWL, -999)
                            KijyunK(3) = W(0).L2
                            GInK(3) = 3
                            MK(3) = KijyunK(3) * GmI.SuJi
                        End If
                    End If
                    ' After BSort the code treats slot 0 as governing and repeats that case's
                    ' call. Values read afterwards, W(0).L2 and Flagd, then come from that case
                    ' rather than from the last one run. The mapping from TySK to call must match
                    ' the slot filling above.
                    BSort(MK, KijyunK, TySK, GInK)
                    If TySK(0) = 0 Then
                        Flagd = KS(PdtFNo, 2, -Syu, Pi, 0, 0)
                    ElseIf TySK(0) = 1 Then
                        Flagd = KS(PdtFNo, 1, -Syu, XWL, 0, 0)
                    ElseIf TySK(0) = 2 Then
                        Flagd = KSD_Kai(PdtFNo, 2, Pi, -999)
                    ElseIf TySK(0) = 3 Then
                        Flagd = KSD_Kai(PdtFNo, 1, XWL, -999)
                    End If
                    ' GIn1 keeps the governing case code and is stored later in NukeR(1).Jyou.
                    GIn1 = GInK(0)

                Else
                    ' The first candidate of this direction exists only when 函Sw = 1 or SpanFlg(1)
                    ' = 1. Otherwise slot 0 stays zero.
                    If 函Sw = 1 Or Hensu寸法潮位.SpanFlg(1) = 1 Then
                        Flagd = KS(PdtFNo, 3, -Syu, XWL, 0, 0)
                        KijyunK(0) = W(0).L2
                        If ΔS(0).Btm > 0.0001 Then
                            GInK(0) = 2
                            MK(0) = KijyunK(0) * GmI.SuHendou
                        Else
                            GInK(0) = 1
                            MK(0) = KijyunK(0) * GmI.SuEizoku
                        End If
                    End If

                    Flagd = KS(PdtFNo, 0, -Syu, XWL, 0, 0)
                    KijyunK(1) = W(0).L2
                    If ΔS(0).Btm > 0.0001 Then
                        GInK(1) = 2
                        MK(1) = KijyunK(1) * GmI.SuHendou
                    Else
                        GInK(1) = 1
                        MK(1) = KijyunK(1) * GmI.SuEizoku
                    End If
                    If gDoS > 0.000001 Then
                        ' And binds tighter than Or, so this reads as (函Sw = 1 And gDoSw(3) = 1)
                        ' Or (SpanFlg(1) = 1 And gDoSw(0) = 1).
                        If 函Sw = 1 And gDoSw(3) = 1 Or _
                           Hensu寸法潮位.SpanFlg(1) = 1 And gDoSw(0) = 1 Then
                            Flagd = KSD_Kai(PdtFNo, 3, XWL, -999)
                            KijyunK(3) = W(0).L2
                            GInK(3) = 3
                            MK(3) = KijyunK(3) * GmI.SuJi
                        End If
                        If gDoSw(0) = 1 Then
                            Flagd = KSD_Kai(PdtFNo, 0, XWL, -999)
                            KijyunK(2) = W(0).L2
                            GInK(2) = 3
                            MK(2) = KijyunK(2) * GmI.SuJi
                        End If
                    End If
                    ' Here slot 2 holds KSD_Kai type 0 and slot 3 holds type 3. That is why the
                    ' rerun mapping is crossed compared with the first direction.
                    BSort(MK, KijyunK, TySK, GInK)
                    If TySK(0) = 0 Then
                        Flagd = KS(PdtFNo, 3, -Syu, XWL, 0, 0)
                    ElseIf TySK(0) = 1 Then
                        Flagd = KS(PdtFNo, 0, -Syu, XWL, 0, 0)
                    ElseIf TySK(0) = 2 Then
                        Flagd = KSD_Kai(PdtFNo, 0, XWL, -999)
                    ElseIf TySK(0) = 3 Then
                        Flagd = KSD_Kai(PdtFNo, 3, XWL, -999)
                    End If
                    GIn2 = GInK(0)
                End If
                PrintLine(PdtFNo, "$0  k2-3-6-a1.pfm")
                PrintLine(PdtFNo, "00  " & Format_DP(8, 3, U(11)))
                PrintLine(PdtFNo, "01  " & Format_DP(8, 3, U(12)))
                PrintLine(PdtFNo, "02  " & Format_DP(8, 3, NukeK.L2))
                ' The side-wall force is NukeK.L2 times the governing W(0).L2. For example, 2.5 ×
                ' 10.0 gives 25.0 before rounding with Ketas1.
                U(3) = funMarume(NukeK.L2 * W(0).L2, Ketas1, 0)
                '2015/05/07 KetaKSw
                PrintLine(PdtFNo, "$0  抜壁Td.pfm")
                PrintLine(PdtFNo, "01 " & Format_DP(8, KetaKSw, W(0).L2))

                PrintLine(PdtFNo, "02  " & Format_DP(7, 3, NukeK.L2))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaKSw, U(3)))
                Call NKZ側壁(PdtFNo, ic, 1, Flagd, iw, U(11), U(12), NukeK.L2)
                ' Odd NukeR entries, 1 and 3, hold the side-wall forces of the two directions. The
                ' even entries are filled in the last loop.
                NukeR(ic * 2 - 1).Td = U(3)
            Else
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00            この方向の隔壁は無い")
            End If
        Next
        Dim Kamoku(2) As Integer
        Dim Ly1 As Double = 0, HLY As Double = 0, HLy1 As Double = 0, HLy2 As Double = 0
        Dim LYNum As Integer = -1, HLYNum As Integer = -1, fLy1max As Integer = -1
        Dim Lx1 As Double = 0, HLX As Double = 0, HLx1 As Double = 0, HLx2 As Double = 0
        Dim LX1Num As Integer = -1, HLXNum As Integer = -1, fLx1max As Integer = -1
        Dim qmax1 As Double, qmax2 As Double
        Dim Wx As Integer
        PrintLine(PdtFNo, "$1  L2.pfm")
        ' Nearly equal pressures are used directly. Otherwise U(5) is the rounded average, for
        ' example (12 + 8) / 2 = 10.
        If Abs(PL1gawa - BL2gawa) < 0.001 Then
            U(5) = PL1gawa
            PrintLine(PdtFNo, "$0  k2-3-6-c1.pfm")
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, U(5)))
        Else
            U(5) = funMarume((PL1gawa + BL2gawa) / 2, Ketas1, 0)
            PrintLine(PdtFNo, "$0  k2-3-6-c2.pfm")
            PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, PL1gawa))
            PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, BL2gawa))
            PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, U(5)))
        End If

        ' Entries 2 and 4 are partition-to-slab checks; both take the single pressure case SyuK.
        NukeR(1).Jyou = GIn1
        NukeR(2).Jyou = SyuK
        NukeR(3).Jyou = GIn2
        NukeR(4).Jyou = SyuK
        Dim Mj3(2) As String
        ' With NukeWLXYSw = 0, the longest spans are searched automatically. Otherwise the span
        ' indices come from the user selection.
        If NukeWLXYSw = 0 Then
            Dim LM As Integer
            Dim LxL As Double, LxR As Double
            For LM = 0 To Hensu寸法潮位.RNumA - 1
                ' With SlitSw = 1, row 0 is skipped in both searches because it has no partition
                ' wall on its upstream side.
                If SlitSw = 1 And LM = 0 Then
                    ' ｽﾘｯﾄ殻ありの場合、最も上流側に隔壁が無いので
                Else
                    ' L2ST+L2ED
                    If Ly1 < Hensu寸法潮位.gZ4Span(LM, 1) - Hensu寸法潮位.gZ4Span(LM, 0) Then
                        Ly1 = Hensu寸法潮位.gZ4Span(LM, 1) - Hensu寸法潮位.gZ4Span(LM, 0)
                        LYNum = LM
                    End If
                End If
            Next
            ' With a slit and only two spans, no adjacent pair is left, and HLYNum stays -1 to
            ' mark that.
            If SlitSw = 1 And Hensu寸法潮位.RNumA = 2 Then
                HLYNum = -1
            Else
                For LM = 0 To Hensu寸法潮位.RNumA - 2
                    If SlitSw = 1 And LM = 0 Then
                        ' ｽﾘｯﾄ殻しの場合、最も上流側に隔壁が無いので
                    Else
                        LxL = Hensu寸法潮位.gZ4Span(LM, 1) - Hensu寸法潮位.gZ4Span(LM, 0)
                        LxR = Hensu寸法潮位.gZ4Span(LM + 1, 1) - Hensu寸法潮位.gZ4Span(LM + 1, 0)
                        ' HLY is the largest average of two neighbouring spans. For example, spans
                        ' of 4.0 and 6.0 give 5.0, with HLy1 = 4.0 and HLy2 = 6.0.
                        If HLY < (LxL + LxR) / 2 Then
                            HLY = (LxL + LxR) / 2
                            HLy1 = LxL
                            HLy2 = LxR
                            HLYNum = LM
                        End If
                    End If
                Next
            End If

            ' The same two searches run over gB4Span for the other direction, without a slit
            ' exception.
            For LM = 0 To Hensu寸法潮位.RNum1 - 1
                If Lx1 < Hensu寸法潮位.gB4Span(LM, 1) - Hensu寸法潮位.gB4Span(LM, 0) Then
                    Lx1 = Hensu寸法潮位.gB4Span(LM, 1) - Hensu寸法潮位.gB4Span(LM, 0)
                    LX1Num = LM
                End If
            Next

            For LM = 0 To Hensu寸法潮位.RNum1 - 2
                ' L3ST+L3ED
                LxL = Hensu寸法潮位.gB4Span(LM, 1) - Hensu寸法潮位.gB4Span(LM, 0)
                LxR = Hensu寸法潮位.gB4Span(LM + 1, 1) - Hensu寸法潮位.gB4Span(LM + 1, 0)
                If HLX < (LxL + LxR) / 2 Then
                    HLX = (LxL + LxR) / 2
                    HLx1 = LxL
                    HLx2 = LxR
                    HLXNum = LM
                End If
            Next
        Else
            ' 平面図に合わせて
            ' 選択した 側壁区間(順番1）の流れ方向長さ
            ' 2002/7/19
            LYNum = NukeWSelNumA(1)
            ' These span lengths come from the spans chosen in the selection arrays.
            Ly1 = Hensu寸法潮位.gZ4Span(LYNum, 1) - Hensu寸法潮位.gZ4Span(LYNum, 0)
            HLYNum = NukeWSelNumA(1)
            ' When the last span is selected, the pair index moves back by one, so that index + 1
            ' stays inside the span table.
            If HLYNum = Hensu寸法潮位.RNumA - 1 Then
                HLYNum = NukeWSelNumA(1) - 1
            End If
            HLy1 = Hensu寸法潮位.gZ4Span(HLYNum, 1) - Hensu寸法潮位.gZ4Span(HLYNum, 0)
            HLy2 = Hensu寸法潮位.gZ4Span(HLYNum + 1, 1) - Hensu寸法潮位.gZ4Span(HLYNum + 1, 0)
            HLY = (HLy1 + HLy2) / 2

            ' 選択した 隔壁区間(順番1）の流れ方向長さ
            LX1Num = NukeWSelNum1(1)
            Lx1 = Hensu寸法潮位.gB4Span(LX1Num, 1) - Hensu寸法潮位.gB4Span(LX1Num, 0)
            HLXNum = NukeWSelNum1(1)
            If HLXNum = Hensu寸法潮位.RNum1 - 1 Then
                HLXNum = NukeWSelNum1(1) - 1
            End If
            HLx1 = Hensu寸法潮位.gB4Span(HLXNum, 1) - Hensu寸法潮位.gB4Span(HLXNum, 0)
            HLx2 = Hensu寸法潮位.gB4Span(HLXNum + 1, 1) - Hensu寸法潮位.gB4Span(HLXNum + 1, 0)
            HLX = (HLx1 + HLx2) / 2
        End If
        ' Wx becomes 1 only when the averaged length was wanted but no adjacent pair exists. It
        ' then keeps the single-span print format and is passed to the drawing.
        Wx = 0
        ' The 0.0001 tolerance lets Ly1 count as the longer one on near ties. The adjacent-span
        ' average under NukeWLxAveSw is applied only to the shorter direction.
        If Ly1 + 0.0001 > Lx1 Then
            fLy1max = LYNum
            qmax1 = Ly1
            If NukeWLxAveSw = 0 Then
                fLx1max = LX1Num
                qmax2 = Lx1
            Else
                fLx1max = HLXNum
                qmax2 = HLX
            End If
        Else
            fLx1max = LX1Num
            qmax2 = Lx1
            If NukeWLxAveSw = 0 Then
                fLy1max = LYNum
                qmax1 = Ly1
            Else
                ' With no valid pair, HLYNum = -1, the single longest span is used instead of the
                ' average.
                If HLYNum >= 0 Then
                    fLy1max = HLYNum
                    qmax1 = HLY
                Else
                    fLy1max = LYNum
                    qmax1 = Ly1
                    Wx = 1
                End If
            End If
        End If
        ' The longer length becomes U(4) and the shorter U(3), both used in the formulas at the
        ' end. Kamoku(ic) = 1 marks direction ic as the one whose length qmax came from its own
        ' search being the shorter side's partner.
        If qmax1 + 0.0001 > qmax2 Then
            Kamoku(1) = 1
            Kamoku(2) = 2
            U(4) = qmax1
            U(3) = qmax2
            ' This span listing is written only when PdtFNo is positive.
            If PdtFNo > 0 Then
                If NukeWLxAveSw = 0 Then
                    PrintLine(PdtFNo, "$0  m1.pfm")
                    PrintLine(PdtFNo, "00  LX")
                    PrintLine(PdtFNo, "01  " & Format_DP(6, 3, U(3)))
                Else
                    PrintLine(PdtFNo, "$0  m2.pfm")
                    PrintLine(PdtFNo, "00  LX")
                    PrintLine(PdtFNo, "01  " & Format_DP(6, 3, U(3)))
                    PrintLine(PdtFNo, "02  " & Format_DP(6, 3, HLx1))
                    PrintLine(PdtFNo, "03  " & Format_DP(6, 3, HLx2))
                End If
                PrintLine(PdtFNo, "$0  m1.pfm")
                PrintLine(PdtFNo, "00  LY")
                PrintLine(PdtFNo, "01  " & Format_DP(6, 3, U(4)))
            End If
        Else
            Kamoku(1) = 2
            Kamoku(2) = 1
            U(4) = qmax2
            U(3) = qmax1
            If PdtFNo > 0 Then
                ' The two neighbouring spans are printed only when HLY was actually used, which is
                ' when Wx is 0.
                If NukeWLxAveSw = 0 Or Wx > 0 Then
                    PrintLine(PdtFNo, "$0  m1.pfm")
                    PrintLine(PdtFNo, "00  LX")
                    PrintLine(PdtFNo, "01  " & Format_DP(6, 3, U(3)))
                Else
                    PrintLine(PdtFNo, "$0  m2.pfm")
                    PrintLine(PdtFNo, "00  LX")
                    PrintLine(PdtFNo, "01  " & Format_DP(6, 3, U(3)))
                    PrintLine(PdtFNo, "02  " & Format_DP(6, 3, HLy1))
                    PrintLine(PdtFNo, "03  " & Format_DP(6, 3, HLy2))
                End If
                PrintLine(PdtFNo, "$0  m1.pfm")
                PrintLine(PdtFNo, "00  LY")
                PrintLine(PdtFNo, "01  " & Format_DP(6, 3, U(4)))
            End If
        End If
        ' The drawing receives the direction flag Kamoku(2), Wx and the indices of the spans that
        ' set qmax1 and qmax2.
        Call Put_HeimenZu(0, PdtFNo, "", 0, 0, 0, 4600, 3000, Kamoku(2), Wx, fLy1max, fLx1max)
        '２°対応
        PrintLine(PdtFNo, "$0  L1.pfm")
        For ic = 1 To 2

            If ic = 1 Then
                '2002/06/20 Update
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00         1) 法線直角方向隔壁と底版")
            Else
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00         2) 法線平行方向隔壁と底版")
            End If
            Dim NukeCount2 As Object
            If ic = 1 Then
                NukeCount2 = Hensu寸法潮位.RNum1
            Else
                NukeCount2 = Hensu寸法潮位.RNumA
            End If
            If NukeCount2 > 1 Then
                ' Kamoku(ic) = 1 uses U(5)·U(3)·(1 − U(3)²/(3·U(4)²)). For example, U(5) = 10,
                ' U(3) = 4 and U(4) = 6 give 40 × (1 − 16/108), about 34.07.
                If Kamoku(ic) = 1 Then
                    NukeR(ic * 2).Td = funMarume(U(5) * U(3) * (1 - U(3) * U(3) / 3 / U(4) / U(4)), Ketas1, 0)
                    PrintLine(PdtFNo, "$0  k2-3-6-c3.pfm")
                    PrintLine(PdtFNo, "00  P" & Format(ic, "0"))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, 3, U(3)))
                    PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, U(5)))
                    PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, NukeR(ic * 2).Td))
                    PrintLine(PdtFNo, "06  " & Format_DP(8, 3, U(4)))
                Else
                    ' The other direction uses U(5)·U(3)·2/3. For example, 10 × 4 × 2/3 is about
                    ' 26.67; the result is stored in the even NukeR entry.
                    NukeR(ic * 2).Td = funMarume(U(5) * U(3) * 2 / 3, Ketas1, 0)
                    PrintLine(PdtFNo, "$0  k2-3-6-c4.pfm")
                    PrintLine(PdtFNo, "00  P" & Format(ic, "0"))
                    PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, U(5)))
                    PrintLine(PdtFNo, "03  " & Format_DP(8, 3, U(3)))
                    PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, NukeR(ic * 2).Td))
                End If
            Else
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00            この方向の隔壁は無い")
            End If
        Next ic
    End Function
End Module
