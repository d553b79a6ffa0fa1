' Computes footing moments and shear forces and merges per-stage moment envelopes into the overall
' totals table. Each result goes to the open print file as a template line ("$0  name.pfm")
' followed by numbered field lines. MOFu takes two pairs of load-intensity bodies, holding the
' first and second case for the upper and lower side. For each footing present it derives a moment
' and two shears, keeps the larger of the two cases and stores them in the shared GB2, Sendan and
' ZoK arrays. M総T reads the A2 results, writes each stage's upper and lower maxima and minima into
' GB2 slots from 51 on, prints them with SokatuT and folds them into TAll; with ProSw 1 it prints
' the four TAll summaries. Both functions return Nothing, so they act only through the file and
' the shared arrays.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Module MdlComM
    ''' <summary>
    ''' Works on footing position P 0 only. Loop i selects the footing: 1 uses Z(0), and 2 uses
    ''' Z(RNumA + 1) with the two P values swapped. Loop j selects the side (1 upper from UT1/UT2, 2
    ''' lower from ST1/ST2), and kk selects the case (1 from the first body, 2 from the second).
    ''' Results land in GB2(j, i, 0, Syu, P), Sendan(j, i, Syu) and ZoK(j, i, 0, Syu, P).
    ''' </summary>
    Function MOFu(PdtFno As Integer, UT1 As HensuC.TKIBody, UT2 As HensuC.TKIBody, ST1 As HensuC.TKIBody, ST2 As HensuC.TKIBody, Syu As Integer)

        Dim Keta As Double
        Dim Keta_Mx As Double
        Dim Fmt_Mx As String
        Dim Fmt_Vx As String
        ' Set_KMKeta fills by reference the rounding digit counts given to funMarume (Keta for
        ' intensities, Keta_Mx for moments and shears) and two format strings.
        Call MdlCalTool.Set_KMKeta(Keta, Keta_Mx, Fmt_Mx, Fmt_Vx)

        Dim P As Integer = 0
        Dim Vx(2, 2)
        Dim Mx(2, 2)

        ' Section headers: Syu 1 and 2 print Mﾌ1, every Syu but 3 prints Mﾌ5 unless FSSw is 1, and
        ' FSSw 3 with Syu up to 2 adds Mﾌ3.
        If Syu = 1 Or Syu = 2 Then
            PrintLine(PdtFno, "$0  Mﾌ1.pfm")
        End If
        If FSSw <> 1 And Syu <> 3 Then
            PrintLine(PdtFno, "$0  Mﾌ5.pfm")
        End If
        If FSSw = 3 And Syu <= 2 Then
            PrintLine(PdtFno, "$0  Mﾌ3.pfm")
        End If

        ' The loop covers only footings whose Futype is nonzero. A zero Futype(P, 0) starts the
        ' loop at footing 2 and a zero Futype(P, 1) stops it at footing 1. With both zero the loop
        ' from 2 to 1 runs no pass, so nothing is printed or stored.
        Dim RangeF As Integer = 1
        Dim angF As Integer = 2
        If gAtu.Futype(P, 0) = 0 Then RangeF = 2
        If gAtu.Futype(P, 1) = 0 Then angF = 1

        Dim ZZ(6) As Double
        Dim Sw As Integer

        For i = RangeF To angF
            Dim ht As Double
            Dim htK As Double
            ' With both footings present, the first pass prints the Syu-specific title when 設計Sw
            ' and 係防Sw are both 1, and that title forces the $0 variant of L2. Otherwise $1 is
            ' used when FSSw is 3. With one footing, $1 needs both FSSw 3 and 荷重比較TSw 3.
            If RangeF = 1 And angF = 2 Then
                If i = RangeF Then
                    If FSSw = 3 Then
                        Sw = 1
                    Else
                        Sw = 0
                    End If
                    If 設計Sw = 1 And 係防Sw = 1 Then
                        If Syu = 1 Then
                            PrintLine(PdtFno, "$0  L2.pfm")
                            PrintLine(PdtFno, "01    " & gNameL1)
                        ElseIf Syu = 3 Then
                            PrintLine(PdtFno, "$1  L2.pfm")
                            PrintLine(PdtFno, "01    " & gNameL2)
                        ElseIf Syu = 2 Then
                            PrintLine(PdtFno, "$0  L2.pfm")
                            PrintLine(PdtFno, "01    使用性－ひび割れ、せん断")
                        ElseIf Syu = 4 Then
                            PrintLine(PdtFno, "$1  L2.pfm")
                            PrintLine(PdtFno, "01    使用性－圧縮応力")
                        End If
                        Sw = 0

                    End If
                    If Sw = 0 Then
                        PrintLine(PdtFno, "$0  L2.pfm")
                    Else
                        PrintLine(PdtFno, "$1  L2.pfm")
                    End If

                End If
                If i = angF Then
                    Sw = 0
                    If FSSw = 3 Then
                        Sw = 1
                    End If
                    If Sw = 0 Then
                        PrintLine(PdtFno, "$0  L2.pfm")
                    Else
                        PrintLine(PdtFno, "$1  L2.pfm")
                    End If
                End If

            Else
                If FSSw = 3 And 荷重比較TSw = 3 Then
                    PrintLine(PdtFno, "$1  L2.pfm")
                Else
                    PrintLine(PdtFno, "$0  L2.pfm")
                End If

            End If


            If i = 1 Then
                PrintLine(PdtFno, "01    " & H2Name(0) & "フーチング")
            Else
                PrintLine(PdtFno, "01    " & H2Name(1) & "フーチング")
            End If

            ' Haba keeps the full footing length for Vd_O even when htK is shortened below.
            Dim Haba As Double = gAtu.FuHaba(P, i - 1)

            ' ht is the full length used for the moment, and htK the length used for shear.
            ' Outside FSSw 1, htK is shortened by half of FuTuke: FuHaba 2.0 and FuTuke 1.0 give
            ' htK 1.5.
            If FSSw = 1 Then
                ht = gAtu.FuHaba(P, i - 1)
                htK = gAtu.FuHaba(P, i - 1)
            Else
                ht = gAtu.FuHaba(P, i - 1)
                htK = gAtu.FuHaba(P, i - 1) - gAtu.FuTuke(P, i - 1) / 2
            End If
            Dim Sw2 As Integer
            Dim GB2_K As Double
            Dim Vk As Double
            Dim VkO As Double
            For j = 1 To 2

                Dim Sw1 As Double = 0
                Dim Sw2_ As Double = 0

                ' Sw1 and Sw2_ read the second body only to decide whether a second case exists.
                ' If their sum exceeds 0.0001, Sw2 becomes 2 and adds the その２ pass; an all-zero
                ' second body leaves one pass labelled without a suffix.
                If i = 1 And j = 1 Then
                    Sw1 = Abs(UT2.Z(0).P(0))
                    Sw2_ = Abs(UT2.Z(0).P(1))
                ElseIf i = 1 And j = 2 Then
                    Sw1 = Abs(ST2.Z(0).P(0))
                    Sw2_ = Abs(ST2.Z(0).P(1))
                ElseIf i = 2 And j = 1 Then
                    Sw1 = Abs(UT2.Z(RNumA + 1).P(1))
                    Sw2_ = Abs(UT2.Z(RNumA + 1).P(0))
                ElseIf i = 2 And j = 2 Then
                    Sw1 = Abs(ST2.Z(RNumA + 1).P(1))
                    Sw2_ = Abs(ST2.Z(RNumA + 1).P(0))
                End If

                Sw2 = 1
                If Sw1 + Sw2_ > 0.0001 Then Sw2 = 2

                For kk = 1 To Sw2

                    If j = 1 Then
                        If kk = 1 Then
                            If Sw2 = 1 Then
                                PrintLine(PdtFno, "$0  L1.pfm")
                                PrintLine(PdtFno, "00     上側")
                            Else
                                PrintLine(PdtFno, "$0  L1.pfm")
                                PrintLine(PdtFno, "00     上側(その１)")
                            End If
                        Else
                            PrintLine(PdtFno, "$0  L2.pfm")
                            PrintLine(PdtFno, "01     上側(その２)")
                        End If
                    Else
                        If kk = 1 Then
                            If Sw2 = 1 Then
                                PrintLine(PdtFno, "$0  L2.pfm")
                                PrintLine(PdtFno, "01     下側")
                            Else
                                PrintLine(PdtFno, "$0  L2.pfm")
                                PrintLine(PdtFno, "01     下側(その１)")
                            End If
                        Else
                            PrintLine(PdtFno, "$0  L2.pfm")
                            PrintLine(PdtFno, "01     下側(その２)")
                        End If
                    End If

                    ' h0 and Haba0 are taken as absolute values, so signs in the bodies do not
                    ' affect the results. Zo is filled only on pass 1 and Zo2 only on pass 2,
                    ' matching how ZoK is chosen below.
                    Dim h0 As Double
                    Dim Haba0 As Double
                    Dim Zo As String = ""
                    Dim Zo2 As String = ""
                    If i = 1 And j = 1 Then
                        If kk = 1 Then
                            h0 = Abs(UT1.Z(0).P(0))
                            Haba0 = Abs(UT1.Z(0).P(1))
                            Zo = UT1.Z(0).Zo
                        Else
                            h0 = Abs(UT2.Z(0).P(0))
                            Haba0 = Abs(UT2.Z(0).P(1))
                            Zo2 = UT2.Z(0).Zo
                        End If
                    ElseIf i = 1 And j = 2 Then
                        If kk = 1 Then
                            h0 = Abs(ST1.Z(0).P(0))
                            Haba0 = Abs(ST1.Z(0).P(1))
                            Zo = ST1.Z(0).Zo
                        Else
                            h0 = Abs(ST2.Z(0).P(0))
                            Haba0 = Abs(ST2.Z(0).P(1))
                            Zo2 = ST2.Z(0).Zo
                        End If
                    ElseIf i = 2 And j = 1 Then
                        If kk = 1 Then
                            h0 = Abs(UT1.Z(RNumA + 1).P(1))
                            Haba0 = Abs(UT1.Z(RNumA + 1).P(0))
                            Zo = UT1.Z(RNumA + 1).Zo
                        Else
                            h0 = Abs(UT2.Z(RNumA + 1).P(1))
                            Haba0 = Abs(UT2.Z(RNumA + 1).P(0))
                            Zo2 = UT2.Z(RNumA + 1).Zo
                        End If
                    ElseIf i = 2 And j = 2 Then
                        If kk = 1 Then
                            h0 = Abs(ST1.Z(RNumA + 1).P(1))
                            Haba0 = Abs(ST1.Z(RNumA + 1).P(0))
                            Zo = ST1.Z(RNumA + 1).Zo
                        Else
                            h0 = Abs(ST2.Z(RNumA + 1).P(1))
                            Haba0 = Abs(ST2.Z(RNumA + 1).P(0))
                            Zo2 = ST2.Z(RNumA + 1).Zo
                        End If
                    End If
                    Dim hx As Double      '突出長による高さ補正後の高さ
                    Dim Havax As Double   '突出長による高さ補正後の張り幅。
                    ' Havax interpolates linearly from h0 toward Haba0 over ht and is evaluated at
                    ' htK: h0 100, Haba0 40, ht 2 and htK 1.5 give 100 - 60 × 0.75 = 55. With FSSw
                    ' 1, htK equals ht, so the raw Haba0 is used directly.
                    If FSSw = 1 Then
                        hx = h0
                        Havax = Haba0
                    Else
                        hx = h0
                        Havax = Marume.funMarume(h0 - (h0 - Haba0) * (htK / ht), Keta, 0)
                    End If

                    Dim Vo As Double
                    Dim VoO As Double

                    ' With FSSw 3 both intensities are reduced before the shear. Since a = 3 × Bu0
                    ' / ht, Vo = hx × ht / (3 × Bu0); ht 2 and Bu0 0.5 give a 0.75, so hx 60
                    ' becomes Vo 80. VoO uses half of FuTuke in place of ht. Any other FSSw passes
                    ' the intensities through unchanged.
                    If FSSw = 3 Then
                        PrintLine(PdtFno, "$0  L1.pfm")
                        PrintLine(PdtFno, "00       せん断力計算に用いる設計荷重")
                        PrintLine(PdtFno, "$0  Mﾌ4.pfm")
                        ' Bu0 is the YKA entry for this side and footing scaled by 0.01. It is
                        ' read again before VoO with the same indexes, so both reductions use the
                        ' same value.
                        Dim Bu0 As Double = (YKA(j + 2, i, 0, P) * 0.01)
                        Dim a As Double = 3 / (ht / Bu0)
                        Vo = Marume.funMarume(hx / a, Keta, 0)
                        PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, hx))
                        PrintLine(PdtFno, "03  " & Format_DP(7, 3, ht))
                        PrintLine(PdtFno, "05  " & Format_DP(7, 3, Bu0))
                        PrintLine(PdtFno, "07  " & Format_DP(8, KetaKSw, Vo))
                        Bu0 = (YKA(j + 2, i, 0, P) * 0.01)
                        Dim b As Double = 3 / (gAtu.FuTuke(P, i - 1) / 2 / Bu0)
                        VoO = Marume.funMarume(Havax / b, Keta, 0)

                        PrintLine(PdtFno, "02  " & Format_DP(8, KetaKSw, Havax))
                        PrintLine(PdtFno, "04  " & Format_DP(7, 3, gAtu.FuTuke(P, i - 1) / 2))
                        PrintLine(PdtFno, "06  " & Format_DP(7, 3, Bu0))
                        PrintLine(PdtFno, "08  " & Format_DP(8, KetaKSw, VoO))
                    Else
                        Vo = hx
                        VoO = Havax
                    End If

                    PrintLine(PdtFno, "$0  L1.pfm")
                    PrintLine(PdtFno, "00       モーメント、せん断力")

                    PrintLine(PdtFno, "$0  Mﾌ2.pfm")
                    ' The moment is (2·h0 + Haba0)·ht²/6, rounded to Keta_Mx digits: h0 100, Haba0
                    ' 40 and ht 2 give 240 × 4 / 6 = 160.
                    GB2(j, i, 0, Syu, P) = Marume.funMarume((2 * h0 + Haba0) * ht * ht / 6, Keta_Mx, 0)
                    PrintLine(PdtFno, "44  " & Format_DP(7, 2, ht))
                    PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, h0))
                    PrintLine(PdtFno, "03  " & Format_DP(8, KetaKSw, Haba0))
                    PrintLine(PdtFno, "05  " & Format_DP(8, KetaMSw, GB2(j, i, 0, Syu, P)))
                    ' Vd_O is the trapezoid area of h0 and Haba0 over the full length Haba. Vd is
                    ' the trapezoid area of Vo and VoO over htK: Vo 80, VoO 50 and htK 1.5 give
                    ' 130 × 1.5 / 2 = 97.5.
                    Sendan(j, i, Syu).Vd_O = Marume.funMarume((h0 + Haba0) * Haba / 2, Keta_Mx, 0)
                    Sendan(j, i, Syu).Vd = Marume.funMarume((Vo + VoO) * htK / 2, Keta_Mx, 0)
                    PrintLine(PdtFno, "45  " & Format_DP(7, 2, htK))
                    PrintLine(PdtFno, "07  " & Format_DP(8, KetaKSw, Vo))
                    PrintLine(PdtFno, "09  " & Format_DP(8, KetaKSw, VoO))
                    PrintLine(PdtFno, "11  " & Format_DP(8, KetaMSw, Sendan(j, i, Syu).Vd))
                    ' Pass 1 saves its results in GB2_K, Vk and VkO. Pass 2 keeps the larger of
                    ' each pair, so the stored values and the Mﾌ6 line form the envelope of both
                    ' cases. ZoK switches to Zo2 when pass 2's moment is at least pass 1's, ties
                    ' included; the shears carry no Zo of their own.
                    If kk = 1 Then
                        GB2_K = GB2(j, i, 0, Syu, P)
                        Vk = Sendan(j, i, Syu).Vd
                        VkO = Sendan(j, i, Syu).Vd_O
                        ZoK(j, i, 0, Syu, P) = Zo
                    ElseIf kk >= 2 Then
                        If GB2_K > GB2(j, i, 0, Syu, P) Then
                            GB2(j, i, 0, Syu, P) = GB2_K
                        Else
                            ZoK(j, i, 0, Syu, P) = Zo2
                        End If
                        If Vk > Sendan(j, i, Syu).Vd Then
                            Sendan(j, i, Syu).Vd = Vk
                        End If
                        If VkO > Sendan(j, i, Syu).Vd_O Then
                            Sendan(j, i, Syu).Vd_O = VkO
                        End If
                        PrintLine(PdtFno, "$0  Mﾌ6.pfm")
                        PrintLine(PdtFno, "00  " & Format_DP(8, KetaMSw, GB2(j, i, 0, Syu, P)))
                        PrintLine(PdtFno, "01  " & Format_DP(8, KetaMSw, Sendan(j, i, Syu).Vd))
                    End If
                Next
            Next j
        Next
        Return Nothing

    End Function
    ''' <summary>
    ''' Gathers, for each construction stage, the extreme A2 moments per position and places them
    ''' into the TAll totals. HT_Sw selects the A2, GB2, ZoK and TAll slice and the merge layout.
    ''' Get_NMax(HT_Sw) gives the stage count.
    ''' </summary>
    Function M総T(PdtFno As Integer, Syu As Integer, HT_Sw As Integer)

        Dim NMax As Integer = MdlEtc.Get_NMax(HT_Sw)
        Dim P_ As Integer
        Dim k As Integer
        Dim a As Integer
        ' Stage P, counted from 0 here, reads A2 rows 4P + 1 and 4P + 2, plus 4P + 3 when Syu is 2
        ' or less. The largest positive upper moment Mo(1) goes to GB2 slot 51 + 4P and the
        ' magnitude of the most negative to slot 52 + 4P. For example, P 1 reads rows 5 to 7 and
        ' writes slots 55 and 56.
        For P = 0 To NMax - 1
            For j = 1 To 5
                For i = 1 To 3
                    ' Max1 and Min1 start at 0, so a position without a positive or without a
                    ' negative moment stores 0 with an empty Zo for that slot.
                    Dim Max1 As Double = 0
                    Dim Min1 As Double = 0
                    Dim ZoA1 As String = ""
                    Dim ZoI1 As String = ""
                    For k = 1 To 2
                        '上段用
                        If A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(1) > Max1 Then
                            Max1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(1)
                            ZoA1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Zo(1)
                        ElseIf A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(1) < Min1 Then
                            Min1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(1)
                            ZoI1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Zo(1)
                        End If
                    Next k
                    If Syu <= 2 Then
                        '上段用
                        If A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(1) > Max1 Then
                            Max1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(1)
                            ZoA1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Zo(1)
                        ElseIf A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(1) < Min1 Then
                            Min1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(1)
                            ZoI1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Zo(1)
                        End If
                    End If
                    GB2(j, i, 51 + P * 4, Syu, HT_Sw) = Max1
                    ZoK(j, i, 51 + P * 4, Syu, HT_Sw) = ZoA1
                    GB2(j, i, 52 + P * 4, Syu, HT_Sw) = Abs(Min1)
                    ZoK(j, i, 52 + P * 4, Syu, HT_Sw) = ZoI1
                Next
            Next
        Next

        ' Repeats the scan for the lower moments Mo(2), writing into slots 53 + 4P and 54 + 4P,
        ' which completes four slots per stage.
        For P = 0 To NMax - 1
            For j = 1 To 5
                For i = 1 To 3
                    Dim Max1 As Double = 0
                    Dim Min1 As Double = 0
                    Dim ZoA1 As String = ""
                    Dim ZoI1 As String = ""
                    For k = 1 To 2
                        '下段用
                        If A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(2) > Max1 Then
                            Max1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(2)
                            ZoA1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Zo(2)
                        ElseIf A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(2) < Min1 Then
                            Min1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Mo(2)
                            ZoI1 = A2(k + 4 * P, Syu, HT_Sw).V(j, i).Zo(2)
                        End If
                    Next
                    If Syu <= 2 Then
                        '下段用
                        If A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(2) > Max1 Then
                            Max1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(2)
                            ZoA1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Zo(2)
                        ElseIf A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(2) < Min1 Then
                            Min1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Mo(2)
                            ZoI1 = A2(3 + 4 * P, Syu, HT_Sw).V(j, i).Zo(2)
                        End If
                    End If
                    GB2(j, i, 53 + P * 4, Syu, HT_Sw) = Max1
                    ZoK(j, i, 53 + P * 4, Syu, HT_Sw) = ZoA1
                    GB2(j, i, 54 + P * 4, Syu, HT_Sw) = Abs(Min1)
                    ZoK(j, i, 54 + P * 4, Syu, HT_Sw) = ZoI1
                Next
            Next
        Next

        ' Stages are numbered from 1 from here on, so stage P's four slots are 50 + 4(P - 1) + jj
        ' for jj 1 to 4, the same slots written above.
        For P = 1 To NMax  '施工段階毎
            SokatuT(PdtFno, P, Syu, HT_Sw)
        Next

        ' With HT_Sw 0 each stage spans five consecutive TAll columns starting at 4(P - 1) + 1, so
        ' neighbouring stages share one column, which keeps the larger value. For example, with
        ' NMax 2 stage 1 covers columns 1 to 5 and stage 2 covers columns 5 to 9. A TAll entry is
        ' only ever raised and takes the Zo of the value that raised it.
        If HT_Sw = 0 Then
            For P = 1 To NMax
                For j = 1 To 5

                    ' P_ folds the five rows symmetrically onto the three GB2 positions: rows 1
                    ' and 5 read position 3, rows 2 and 4 position 2, and row 3 position 1.
                    If j = 1 Then
                        P_ = 3
                    ElseIf j = 2 Then
                        P_ = 2
                    ElseIf j = 3 Then
                        P_ = 1
                    ElseIf j = 4 Then
                        P_ = 2
                    Else
                        P_ = 3
                    End If
                    k = 0
                    For k_ = (P - 1) * 4 + 1 To (P - 1) * 4 + 5
                        k = k + 1
                        For jj = 1 To 4
                            If TAll(j, k_, Syu, HT_Sw).M(jj) < GB2(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw) Then
                                TAll(j, k_, Syu, HT_Sw).M(jj) = GB2(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw)
                                TAll(j, k_, Syu, HT_Sw).Zo(jj) = ZoK(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw)

                            End If
                        Next
                    Next k_
                Next j
            Next P
        Else
            ' For HT_Sw other than 0 each stage spans TAll rows instead, with the same
            ' five-to-three folding over the second index. The upper and lower pairs are
            ' exchanged: slots 1 and 2 go to M(3) and M(4), and slots 3 and 4 go to M(1) and M(2).
            If 堤方Sw = 0 Then
                For P = 1 To NMax
                    k = 0
                    For j = (P - 1) * 4 + 1 To (P - 1) * 4 + 5
                        k = k + 1
                        For i = 1 To 5
                            If i = 1 Then
                                P_ = 3
                            ElseIf i = 2 Then
                                P_ = 2
                            ElseIf i = 3 Then
                                P_ = 1
                            ElseIf i = 4 Then
                                P_ = 2
                            ElseIf i = 5 Then
                                P_ = 3
                            End If
                            For jj = 1 To 4
                                If jj = 1 Then
                                    a = 3
                                ElseIf jj = 2 Then
                                    a = 4
                                ElseIf jj = 3 Then
                                    a = 1
                                Else
                                    a = 2
                                End If
                                If TAll(j, i, Syu, HT_Sw).M(a) < GB2(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw) Then
                                    TAll(j, i, Syu, HT_Sw).M(a) = GB2(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw)
                                    TAll(j, i, Syu, HT_Sw).Zo(a) = ZoK(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw)
                                End If
                            Next
                        Next i
                    Next j
                Next P
            Else
                ' With 堤方Sw nonzero the rows are walked backwards from the last stage. For
                ' example, with NMax 2 stage 1 fills rows 9 down to 5 and stage 2 rows 5 down to
                ' 1, so k 1 always lands on the highest row of its stage.
                For P = 1 To NMax
                    k = 0
                    For j = (NMax - P) * 4 + 5 To (NMax - P) * 4 + 1 Step -1
                        k = k + 1
                        For i = 1 To 5
                            If i = 1 Then
                                P_ = 3
                            ElseIf i = 2 Then
                                P_ = 2
                            ElseIf i = 3 Then
                                P_ = 1
                            ElseIf i = 4 Then
                                P_ = 2
                            ElseIf i = 5 Then
                                P_ = 3
                            End If
                            For jj = 1 To 4
                                If jj = 1 Then
                                    a = 3
                                ElseIf jj = 2 Then
                                    a = 4
                                ElseIf jj = 3 Then
                                    a = 1
                                Else
                                    a = 2
                                End If
                                If TAll(j, i, Syu, HT_Sw).M(a) < GB2(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw) Then
                                    TAll(j, i, Syu, HT_Sw).M(a) = GB2(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw)
                                    TAll(j, i, Syu, HT_Sw).Zo(a) = ZoK(k, P_, 50 + (P - 1) * 4 + jj, Syu, HT_Sw)

                                End If
                            Next
                        Next i
                    Next j
                Next P
            End If
        End If
        Dim T1 As Integer = 2

        ' The four TAll summaries are printed only with ProSw 1, one call per component index 1 to
        ' 4. HT_Sw picks the 1 or 2 argument, the 0 or 1 flag and the title set, in which the MX
        ' and MY labels trade places between the two directions.
        If ProSw = 1 Then
            If HT_Sw = 0 Then
                SokatuTAll(PdtFno, 1, RNum1, RNumA, "法直方向の検討－法直方向上側(MX)", 0, T1, 1, Syu)
                SokatuTAll(PdtFno, 1, RNum1, RNumA, "法直方向の検討－法直方向下側(MX)", 0, T1, 2, Syu)
                SokatuTAll(PdtFno, 1, RNum1, RNumA, "法直方向の検討－法平方向上側(MY)", 0, T1, 3, Syu)
                SokatuTAll(PdtFno, 1, RNum1, RNumA, "法直方向の検討－法平方向下側(MY)", 0, T1, 4, Syu)
            Else
                SokatuTAll(PdtFno, 2, RNum1, RNumA, "法平方向の検討－法直方向上側(MY)", 1, T1, 1, Syu)
                SokatuTAll(PdtFno, 2, RNum1, RNumA, "法平方向の検討－法直方向下側(MY)", 1, T1, 2, Syu)
                SokatuTAll(PdtFno, 2, RNum1, RNumA, "法平方向の検討－法平方向上側(MX)", 1, T1, 3, Syu)
                SokatuTAll(PdtFno, 2, RNum1, RNumA, "法平方向の検討－法平方向下側(MX)", 1, T1, 4, Syu)
            End If
        End If


        Return Nothing

    End Function

End Module
