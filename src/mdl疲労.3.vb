' Writes the fatigue-check part of a report to the open file number PdtFno as directive lines.
' "$1" and "$0" lines name a .pfm layout, "NN  text" lines fill numbered fields of that layout,
' and "$H" lines end or switch blocks. Put_HM prints four sections in fixed order: moment summary,
' stresses, rebar fatigue strength and concrete fatigue strength. It draws on module arrays (DanG,
' DanGh, HMM, Hirou, Hirou2, GmM) that must already be filled. Put_HK prints the design-load table
' from HP2. In both, Sw = 11 selects one member family and other values select another.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module mdl疲労
    ''' <summary>
    ''' Labels, moments, stresses and fatigue results for member Sw. KanSw changes both the geometry
    ''' call and the order of the direction labels.
    ''' </summary>
    Public Function Put_HM(ByVal PdtFno As Integer, ByVal Sw As Integer, ByVal KanSw As Integer)
        Dim i, j, ns, n, kk As Integer
        Dim ShitenDan(2) As String
        ' Index 0 is never set, so every DanGh value read below must be 1 to 3 to give a numeral.
        Dim HM(3) As String

        Dim MoSbn(4), 鉛直(3), MoSbn1(2) As String

        HM(1) = "Ⅰ"
        HM(2) = "Ⅱ"
        HM(3) = "Ⅲ"

        Dim lx, ly As Double
        Dim nn As Integer
        Dim q As Double
        Dim k As Object
        ' nn is the upper bound for the second Sw branch; a Sw that is neither 11 nor 1..nn leaves
        ' every label array unset.
        nn = Get_NMax(KanSw)

        q = Es / Ec
        ' The ratio Es/Ec is rounded to a 0.1 step, e.g. 7.14 becomes about 7.1, and printed in
        ' field 50 of each stress block with format "0.0".
        q = funMarume(q, 0.1, 0)

        ShitenDan(1) = "スパン部"
        ShitenDan(2) = "支点部"
        If Sw = 11 Then
            If KanSw = 0 Then
                SetLXLYS(lx, ly, 1)
            Else
                SetLXLYS(lx, ly, 0)
            End If
            鉛直(1) = "鉛直方向"
            鉛直(2) = "平行方向"
            MoSbn1(1) = "内側"
            MoSbn1(2) = "外側"
            ' Each label is a numeral from DanGh plus the matching DanG value; the Sw = 11 branch
            ' reads third index 1 and the other branch reads index 2. Labels feed fields 20 to 23
            ' in the order (1,1), (1,2), (2,1), (2,2).
            MoSbn(1) = HM(DanGh(1, 1, 1)) & " " & Format$(DanG(1, 1, 1), "")
            MoSbn(2) = HM(DanGh(1, 2, 1)) & " " & Format$(DanG(1, 2, 1), "")
            MoSbn(3) = HM(DanGh(2, 1, 1)) & " " & Format$(DanG(2, 1, 1), "")
            MoSbn(4) = HM(DanGh(2, 2, 1)) & " " & Format$(DanG(2, 2, 1), "")
        ElseIf Sw >= 1 And Sw <= nn Then


            ' TRtn and KanSw go to the geometry routine; KanSw also decides which normal-direction
            ' label comes first in 鉛直.
            SetLXLYT(lx, ly, TRtn, KanSw)
            If KanSw = 0 Then
                鉛直(1) = "法線直角方向"
                鉛直(2) = "法線平行方向"
            Else

                鉛直(1) = "法線平行方向"
                鉛直(2) = "法線直角方向"

            End If
            MoSbn1(1) = "上側"
            MoSbn1(2) = "下側"

            MoSbn(1) = HM(DanGh(1, 1, 2)) & " " & Format$(DanG(1, 1, 2), "")
            MoSbn(2) = HM(DanGh(1, 2, 2)) & " " & Format$(DanG(1, 2, 2), "")
            MoSbn(3) = HM(DanGh(2, 1, 2)) & " " & Format$(DanG(2, 1, 2), "")
            MoSbn(4) = HM(DanGh(2, 2, 2)) & " " & Format$(DanG(2, 2, 2), "")
        End If

        ' The summary is printed twice: once for side MoSbn1(1) from HMM rows 1 and 2, then for
        ' side MoSbn1(2) from rows 3 and 4.
        PrintLine(PdtFno, "$1  L2.pfm")
        PrintLine(PdtFno, "01  モーメントのまとめ")

        PrintLine(PdtFno, "$0  Hirou04-1.pfm")
        PrintLine(PdtFno, "30  " & 鉛直(1))
        PrintLine(PdtFno, "31  " & 鉛直(2))
        PrintLine(PdtFno, "90  i)" & MoSbn1(1))
        PrintLine(PdtFno, "20  " & MoSbn(1))
        PrintLine(PdtFno, "21  " & MoSbn(2))
        PrintLine(PdtFno, "22  " & MoSbn(3))
        PrintLine(PdtFno, "23  " & MoSbn(4))

        PrintLine(PdtFno, "$H  Hirou04-2.pfm")

        PrintLine(PdtFno, "$0  Hirou04-2.pfm")
        PrintLine(PdtFno, "30  " & 鉛直(1))
        PrintLine(PdtFno, "31  " & 鉛直(2))
        PrintLine(PdtFno, "90  i)" & MoSbn1(1))
        For n = 1 To 3
            ' Format(55 + n, "00  ") turns the loop counter into a field code, e.g. n = 1 gives
            ' "56  ". The four loops fill codes 56 to 67 in row/column order.
            PrintLine(PdtFno, Format(55 + n, "00  ") & Format_DP(8, KetaMSw, HMM(1, 1, n)))
        Next n

        For n = 1 To 3
            PrintLine(PdtFno, Format(58 + n, "00  ") & Format_DP(8, KetaMSw, HMM(1, 2, n)))
        Next n

        For n = 1 To 3
            PrintLine(PdtFno, Format(61 + n, "00  ") & Format_DP(8, KetaMSw, HMM(2, 1, n)))
        Next n

        For n = 1 To 3
            PrintLine(PdtFno, Format(64 + n, "00  ") & Format_DP(8, KetaMSw, HMM(2, 2, n)))
        Next n

        PrintLine(PdtFno, "$H")

        '外側
        PrintLine(PdtFno, "$0  Hirou04-1.pfm")
        PrintLine(PdtFno, "30  " & 鉛直(1))
        PrintLine(PdtFno, "31  " & 鉛直(2))
        PrintLine(PdtFno, "90  ii)" & MoSbn1(2))

        PrintLine(PdtFno, "20  " & MoSbn(1))
        PrintLine(PdtFno, "21  " & MoSbn(2))
        PrintLine(PdtFno, "22  " & MoSbn(3))
        PrintLine(PdtFno, "23  " & MoSbn(4))

        PrintLine(PdtFno, "$H  Hirou04-2.pfm")
        PrintLine(PdtFno, "$0  Hirou04-2.pfm")
        PrintLine(PdtFno, "30  " & 鉛直(1))
        PrintLine(PdtFno, "31  " & 鉛直(2))
        PrintLine(PdtFno, "90  ii)" & MoSbn1(2))
        For n = 1 To 3
            PrintLine(PdtFno, Format(55 + n, "00  ") & Format_DP(8, KetaMSw, HMM(3, 1, n)))
        Next n
        For n = 1 To 3
            PrintLine(PdtFno, Format(58 + n, "00  ") & Format_DP(8, KetaMSw, HMM(3, 2, n)))
        Next n
        For n = 1 To 3
            PrintLine(PdtFno, Format(61 + n, "00  ") & Format_DP(8, KetaMSw, HMM(4, 1, n)))
        Next n
        For n = 1 To 3
            PrintLine(PdtFno, Format(64 + n, "00  ") & Format_DP(8, KetaMSw, HMM(4, 2, n)))
        Next n
        PrintLine(PdtFno, "$H")

        '応力度の計算
        For ns = 1 To 2


            ' Only the first pass prints the heading; the second pass still restarts the L2.pfm
            ' layout.
            If ns = 1 Then
                PrintLine(PdtFno, "$1  L2.pfm")
                PrintLine(PdtFno, "01  応力度の計算－部材の応力度は複鉄筋として行う")
            Else
                PrintLine(PdtFno, "$1  L2.pfm")
            End If
            For j = 1 To 2
                For kk = 1 To 2
                    ' n maps (direction, side) to the Hirou row, e.g. ns = 2, kk = 1 gives 2. Rows
                    ' 1 and 2 are side 1 and rows 3 and 4 are side 2, matching the HMM row layout
                    ' above.
                    If ns = 1 And kk = 1 Then
                        n = 1
                    ElseIf ns = 1 And kk = 2 Then
                        n = 3
                    ElseIf ns = 2 And kk = 1 Then
                        n = 2
                    ElseIf ns = 2 And kk = 2 Then
                        n = 4
                    End If

                    PrintLine(PdtFno, "$0  Hirou05-1.pfm")
                    PrintLine(PdtFno, "55  " & 鉛直(ns) & "－" & ShitenDan(j) & "(" & MoSbn1(kk) & ")")
                    PrintLine(PdtFno, "50  " & Format$(q, "0.0"))
                    PrintLine(PdtFno, "60  " & MoSbn1(1))
                    PrintLine(PdtFno, "61  " & MoSbn1(2))
                    PrintLine(PdtFno, "51  " & Format_DP(6, 2, Hirou(n, j).HAs(1)))

                    PrintLine(PdtFno, "52  " & Format_DP(6, 2, Hirou(n, j).HAsD(1)))
                    PrintLine(PdtFno, "53  " & Format_DP(5, 1, Hirou(n, j).HD(1)))
                    PrintLine(PdtFno, "54  " & Format_DP(5, 1, Hirou(n, j).HdD(1)))
                    PrintLine(PdtFno, "$H  Hirou05-2.pfm")
                    PrintLine(PdtFno, "$0  Hirou05-2.pfm")
                    PrintLine(PdtFno, "60  " & MoSbn1(1))
                    PrintLine(PdtFno, "61  " & MoSbn1(2))
                    For i = 1 To 3
                        ' Each i writes eight fields spaced three codes apart, so codes 00 to 23
                        ' are all used. For example, i = 2 writes 01, 04, 07, 10, 13, 16, 19 and
                        ' 22.
                        PrintLine(PdtFno, Format(i - 1, "00  ") & Format_DP(8, KetaMSw, Hirou(n, j).HM(i)))
                        PrintLine(PdtFno, Format(i + 2, "00  ") & Format_DP(8, 6, Hirou(n, j).Hp(i)))
                        PrintLine(PdtFno, Format(i + 5, "00  ") & Format_DP(8, 6, Hirou(n, j).HpD(i)))
                        PrintLine(PdtFno, Format(i + 8, "00  ") & Format_DP(5, 3, Hirou(n, j).Hk(i)))
                        PrintLine(PdtFno, Format(i + 11, "00  ") & Format_DP(7, 3, Hirou(n, j).HZc(i)))
                        PrintLine(PdtFno, Format(i + 14, "00  ") & Format_DP(7, 3, Hirou(n, j).HZcD(i)))
                        PrintLine(PdtFno, Format(i + 17, "00  ") & Format_DP(8, 3, Hirou(n, j).HZsU(i)))
                        PrintLine(PdtFno, Format(i + 20, "00  ") & Format_DP(8, 3, Hirou(n, j).HZsS(i)))
                    Next i
                    PrintLine(PdtFno, "$H")

                Next kk
            Next j
        Next ns

        Dim sa As Double
        Dim kt As Double


        ' Element 3 of GmM.t and GmM.C supplies the two constants used by both fatigue sections.
        kt = GmM.t(3)
        sa = GmM.C(3)

        Dim s As Double
        Dim ishi As String
        Dim km As Double
        Dim x As Double


        '疲労強度の計算

        q = FCK / sa
        ' FCK divided by sa is rounded to 0.1 and printed with sa in fields 50 and 51 of each
        ' rebar block.
        q = funMarume(q, 0.1, 0)
        ' 490 / kt is rounded to a whole number into x before s is reused as Keta10's output, so
        ' the concrete section still prints the right value.
        s = 490.0# / kt
        x = funMarume(s, 1.0#, 0)

        PrintLine(PdtFno, "$1  L2.pfm")
        PrintLine(PdtFno, "01   疲労強度の算定")
        k = 0
        ' j selects the side label and the Hirou2 column; columns 1 and 2 hold the rebar results.
        For j = 1 To 2
            PrintLine(PdtFno, "$0  Hirou06-1.pfm")
            PrintLine(PdtFno, "52  " & MoSbn1(j))
            PrintLine(PdtFno, "50  " & Format_DP(5, 1, q))
            PrintLine(PdtFno, "51  " & Format_DP(4, 1, sa))
            PrintLine(PdtFno, "$H  Hirou06-2.pfm")
            PrintLine(PdtFno, "$0  Hirou06-2.pfm")

            PrintLine(PdtFno, "55  " & 鉛直(1))
            PrintLine(PdtFno, "56  " & 鉛直(2))

            For i = 1 To 2
                For ns = 1 To 2

                    ' (i - 1) * 2 + ns - 1 runs 0 to 3 over the four (i, ns) pairs. For example, i
                    ' = 2, ns = 1 gives 2, so HMax goes to 32, HMin to 36, HZrd to 05, HZp to 09,
                    ' the count to 13 and the comparison to 25.
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 30, "00  ") & Format_DP(8, 3, Hirou2(i, ns).HMax(j)))

                    ' Right-aligns in 10 characters. Positives get a trailing space, zero prints
                    ' "0.000 " and negatives are shown in brackets, e.g. -1.5 becomes "
                    ' (-1.500)".
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 34, "00  ") & String.Format("{0,10:0.000 ;(-0.000);0.000 }", Hirou2(i, ns).HMin(j)))
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 3, "00  ") & Format_DP(8, 3, Hirou2(i, ns).HZrd(j)))
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 7, "00  ") & Format_DP(8, 3, Hirou2(i, ns).HZp(j)))

                    ' Keta10 takes HNi and fills s and km. The line below prints them as s, then
                    ' "×10", then km between $U and $Z, with s first rounded to 0.001.
                    Keta10(Hirou2(i, ns).HNi(j), s, km)
                    s = funMarume(s, 0.001, 0)
                    ishi = "＞"
                    ' HNi up to and including 2,000,000 is printed with "≦" against the fixed
                    ' 2.0×10^6 text; larger counts get "＞".
                    If Hirou2(i, ns).HNi(j) <= 2000000 Then
                        ishi = "≦"
                        k = 1
                    End If
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 11, "00  ") & Format_DP(6, 3, s) & "×10$U" & km & "$Z")
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 23, "00  ") & ishi & "2.0×10$U6$Z")
                Next ns
            Next i
            PrintLine(PdtFno, "$H")
        Next j

        'コンクリートの疲労強度の計算
        For j = 3 To 4

            ' j = 3 and 4 reuse the same layout pattern for Hirou2 columns 3 and 4, labelled by
            ' side j - 2.
            PrintLine(PdtFno, "$0  Hirou07-1.pfm")

            PrintLine(PdtFno, "52  " & MoSbn1(j - 2))

            ' x is the rounded 490 / kt value kept from before the rebar loop.
            PrintLine(PdtFno, "50  " & Format$(x, "0"))
            PrintLine(PdtFno, "51  " & Format_DP(5, 2, kt))
            PrintLine(PdtFno, "$H  Hirou07-2.pfm")
            PrintLine(PdtFno, "$0  Hirou07-2.pfm")
            PrintLine(PdtFno, "55  " & 鉛直(1))
            PrintLine(PdtFno, "56  " & 鉛直(2))


            For i = 1 To 2
                For ns = 1 To 2

                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 30, "00  ") & Format_DP(8, 3, Hirou2(i, ns).HMax(j)))

                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 34, "00  ") & String.Format("{0,10:0.000 ;(-0.000);0.000 }", Hirou2(i, ns).HMin(j)))
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 3, "00  ") & Format_DP(8, 3, Hirou2(i, ns).HZrd(j)))
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 7, "00  ") & Format_DP(7, 3, Hirou2(i, ns).HZp(j)))
                    ' These fields exist only in the concrete layout: codes 15 to 18 hold HFai and
                    ' codes 19 to 22 hold HAlfa.
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 15, "00  ") & Format_DP(4, 1, Hirou2(i, ns).HFai(j)))
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 19, "00  ") & Format_DP(5, 3, Hirou2(i, ns).HAlfa(j)))
                    ' A count of zero or less skips Keta10, prints dashes in the count field and
                    ' forces "＞" in the comparison.
                    If Hirou2(i, ns).HNi(j) > 0 Then
                        Keta10(Hirou2(i, ns).HNi(j), s, km)
                        s = funMarume(s, 0.001, 0)
                        ishi = "＞"
                        If Hirou2(i, ns).HNi(j) <= 2000000 Then
                            ishi = "≦"
                            k = 1
                        End If
                        PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 11, "00  ") & Format_DP(6, 3, s) & "×10$U" & km & "$Z")
                    Else
                        ishi = "＞"
                        PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 11, "00  ") & "  ----×10$U--$Z ")
                    End If
                    PrintLine(PdtFno, Format((i - 1) * 2 + ns - 1 + 23, "00  ") & ishi & "2.0×10$U6$Z")
                Next ns
            Next i
            PrintLine(PdtFno, "$H")
        Next j

    End Function
    ''' <summary>
    ''' Prints the heading and the load table for member Sw. Sw indexes the title array, so it must
    ''' be 0 to 11.
    ''' </summary>
    Public Function Put_HK(ByVal PdtFno As Integer, ByVal Sw As Integer, ByVal KanSw As Integer)

        Dim ns As Integer

        Dim MoSbn(11) As String

        ' KanSw = 0 fills titles 0 to 8, RNumA + 1 and 11. RNumA + 1 must be 0 to 11, and a value
        ' of 8 or less replaces one of the base-slab titles. The other branch fills only 1 to 8
        ' and 11.
        If KanSw = 0 Then
            MoSbn(0) = "港外側フーチング"
            MoSbn(1) = "底版Ａ室"
            MoSbn(2) = "底版Ｂ室"
            MoSbn(3) = "底版Ｃ室"
            MoSbn(4) = "底版Ｄ室"
            MoSbn(5) = "底版Ｅ室"
            MoSbn(6) = "底版Ｆ室"
            MoSbn(7) = "底版Ｇ室"
            MoSbn(8) = "底版Ｈ室"
            MoSbn(RNumA + 1) = "港内側フーチング"
            MoSbn(11) = H1Name(1)
        Else
            MoSbn(1) = "底版１室"
            MoSbn(2) = "底版２室"
            MoSbn(3) = "底版３室"
            MoSbn(4) = "底版４室"
            MoSbn(5) = "底版５室"
            MoSbn(6) = "底版６室"
            MoSbn(7) = "底版７室"
            MoSbn(8) = "底版８室"
            MoSbn(11) = H1Name(0) & H3Name(0)

        End If
        PrintLine(PdtFno, "$0  L3.pfm")
        PrintLine(PdtFno, "00   設計荷重のまとめ")
        ' When 疲労Sw is 1, the title gets an extra phrase naming the completed, high-water-level
        ' state.
        If 疲労Sw = 1 Then
            PrintLine(PdtFno, "01    完成後､H.W.L時の" & MoSbn(Sw) & "の合成荷重を下表に示す")
        Else
            PrintLine(PdtFno, "01    " & MoSbn(Sw) & "の合成荷重を下表に示す")

        End If
        PrintLine(PdtFno, "$H  Hirou03.pfm")

        PrintLine(PdtFno, "$0  Hirou03.pfm")
        ' Sw = 11 uses inward/outward column labels; any other member uses upward/downward.
        If Sw = 11 Then
            PrintLine(PdtFno, "30  内向き")
            PrintLine(PdtFno, "31  外向き")
        Else
            PrintLine(PdtFno, "30  上向き")
            PrintLine(PdtFno, "31  下向き")
        End If
        For ns = 1 To 3
            ' Codes 01 to 12 come from the four HP2 (a, b) pairs with three values each, e.g. ns =
            ' 2 writes 02, 05, 08 and 11 for member Sw.
            PrintLine(PdtFno, Format(ns, "00  ") & Format_DP(8, KetaKSw, HP2(1, 1, ns, Sw)))
            PrintLine(PdtFno, Format(ns + 3, "00  ") & Format_DP(8, KetaKSw, HP2(1, 2, ns, Sw)))
            PrintLine(PdtFno, Format(ns + 6, "00  ") & Format_DP(8, KetaKSw, HP2(2, 1, ns, Sw)))
            PrintLine(PdtFno, Format(ns + 9, "00  ") & Format_DP(8, KetaKSw, HP2(2, 2, ns, Sw)))
        Next ns
        PrintLine(PdtFno, "$H")
        ' After closing the table, the L1.pfm layout is started for whatever output follows; no
        ' fields are written to it here.
        PrintLine(PdtFno, "$0  L1.pfm")

    End Function

End Module
