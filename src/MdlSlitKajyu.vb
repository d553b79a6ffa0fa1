''' <summary>
''' Writes the slit-caisson load section of the report and computes the wave force on the slit
''' columns. SlitKajyuMain opens K25荷重Slit.pdt under HensuIO.APP_PATH for output, lets SlitKajyu浮遊時
''' write the header lines, then closes the file. HKC_Slit works on the shared HensuForm.gH2/gP2
''' height-pressure table: it sorts it, clips it to the band between the lower and upper beam
''' heights and integrates the pressure. It leaves the resultant in HensuForm.U(16) and the end
''' pressures of the equivalent distribution in U(70) and U(71), and prints form lines only when Syu
''' is positive.
''' </summary>
Module MdlSlitKajyu

    Public Function SlitKajyuMain() As Object
        Dim PdtFno As Integer

        PdtFno = FreeFile()
        FileOpen(PdtFno, HensuIO.APP_PATH & "\K25荷重Slit.pdt", OpenMode.Output)

        SlitKajyu浮遊時(PdtFno)
        FileClose(PdtFno)

        SlitKajyuMain = 0
    End Function

    ''' <summary>
    ''' Returns 0 without writing anything when gkntFnl.Fu is 0. Otherwise it writes the title,
    ''' timestamp and form-selection lines.
    ''' </summary>
    Public Function SlitKajyu浮遊時(PdtFno As Integer) As Object

        If mdl変数IO設計条件外力.gkntFnl.Fu = 0 Then
            SlitKajyu浮遊時 = 0
            Exit Function
        End If

        PrintLine(PdtFno, "設計荷重－スリットケーソン部")
        PrintLine(PdtFno, CalTool.DateTimeforPrn2("K25荷重Slit.pdt"))
        PrintLine(PdtFno, "$M0  設計荷重－スリットケーソン部")
        PrintLine(PdtFno, "$1  L1.pfm")
        PrintLine(PdtFno, "$M1  スリット柱")

        SlitKajyu浮遊時 = 0
    End Function

    ''' <summary>
    ''' The gH2/gP2 table is clipped in place, so it no longer matches its input after the call. A
    ''' negative Syu computes the same values without printing.
    ''' </summary>
    Public Function HKC_Slit(PdtFNo As Integer, Sw As Integer, Syu As Integer, SlitPtn As Integer, _
            Optional NamiPtn As Integer = 0, Optional ToBunpuSw As Integer = 0) As Object

        Dim MarumeK As Double, MarumeM As Double
        Dim FormatK As String, FormatM As String

        MdlCalTool.Set_KMKeta(MarumeK, MarumeM, FormatK, FormatM)

        Dim Keisu(10) As Double

        HensuForm.U(70) = 0
        HensuForm.U(71) = 0

        Dim P1 As Double, PSum As Double, SwapH As Double, SwapP As Double
        Dim Cnt As Integer, PCnt As Integer
        Dim UpH As Double, DnH As Double, UpP As Double, DnP As Double
        Dim i As Integer, k As Integer

        ' With |Syu| = 3, or with NamiPtn not 0, gH2/gP2 keep the values already in them.
        ' Otherwise the ten points are loaded from gH_SlitOshi(Sw).
        If Math.Abs(Syu) = 3 Then
            For i = 0 To 9
            Next i
        ElseIf NamiPtn = 0 Then
            For i = 0 To 9
                HensuForm.gH2(i) = mdl変数IO設計条件外力.gH_SlitOshi(Sw).Iti(i)
                HensuForm.gP2(i) = mdl変数IO設計条件外力.gH_SlitOshi(Sw).P(i)
            Next i
        End If

        ' Keisu(0) scales the resultant, and Keisu(1) is only printed. When 設計Sw is 0, both are 1
        ' for |Syu| = 1 and stay 0 otherwise, which makes U(16) zero. When 設計Sw is not 0, |Syu| =
        ' 3 uses 1, and any other |Syu| reads HA and Doatu1 at index |Syu| - 1.
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            If Math.Abs(Syu) = 1 Then
                Keisu(0) = 1
                Keisu(1) = 1
            End If
        ElseIf Math.Abs(Syu) <> 3 Then
            Keisu(0) = HensuG.Bo.H.HA(Math.Abs(Syu) - 1)
            Keisu(1) = HensuG.Bo.H.Doatu1(Math.Abs(Syu) - 1)
        ElseIf Math.Abs(Syu) = 3 Then
            Keisu(0) = 1
            Keisu(1) = 1
        End If

        If Syu > 0 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00         波力")
        End If

        ''高さの高い順に並べ替え
        For k = 9 To 0 Step -1
            ' Each pressure moves with its height, so the pairs stay matched. Entries at or below
            ' -990 sort to the end, and the count below relies on that.
            For i = 0 To k - 1
                If HensuForm.gH2(i + 1) > HensuForm.gH2(i) Then
                    SwapH = HensuForm.gH2(i)
                    SwapP = HensuForm.gP2(i)
                    HensuForm.gH2(i) = HensuForm.gH2(i + 1)
                    HensuForm.gP2(i) = HensuForm.gP2(i + 1)
                    HensuForm.gH2(i + 1) = SwapH
                    HensuForm.gP2(i + 1) = SwapP
                End If
            Next i
        Next k

        PSum = 0
        Cnt = 0
        PCnt = 0

        ' PCnt counts the points above -990. If point 1 is not above it, PCnt is forced to 1, so
        ' the segment loop runs no iterations.
        For i = 0 To 9
            If HensuForm.gH2(i) > -990 Then
                PCnt = PCnt + 1
            ElseIf i = 1 Then
                PCnt = 1
            End If
        Next i

        ' A value of -1 marks that no pressure was found at a beam height; both are raised to 0
        ' after the loop.
        UpP = -1
        DnP = -1

        ' These are the absolute beam heights, measured from gKKatan. U(9) is the height of the
        ' band between them.
        DnH = Hensu寸法潮位.gKKatan + Hensu寸法潮位.SlitCom.DnHariH
        UpH = Hensu寸法潮位.gKKatan + Hensu寸法潮位.SlitCom.UpHariH

        HensuForm.U(9) = Hensu寸法潮位.SlitCom.UpHariH - Hensu寸法潮位.SlitCom.DnHariH

        For i = 0 To PCnt - 2

            ' A segment from point i down to point i+1 is skipped when it lies wholly above UpH,
            ' wholly below DnH, or has zero length.
            If Not ((HensuForm.gH2(i) >= UpH And HensuForm.gH2(i + 1) >= UpH) Or (HensuForm.gH2(i) <= DnH And HensuForm.gH2(i + 1) <= DnH)) _
                AndAlso Not (Math.Abs(HensuForm.gH2(i) - HensuForm.gH2(i + 1)) < 0.00001) Then

                ' A segment crossing UpH is cut there: the pressure is interpolated linearly and
                ' replaces the upper point. Example: points (5 m, 10) and (1 m, 2) with UpH 4 give
                ' UpP = 2 + 8*3/4 = 8. The DnH cut works the same way on the lower point.
                If HensuForm.gH2(i) > UpH And HensuForm.gH2(i + 1) < UpH Then
                    UpP = HensuForm.gP2(i + 1) + (HensuForm.gP2(i) - HensuForm.gP2(i + 1)) * (UpH - HensuForm.gH2(i + 1)) / (HensuForm.gH2(i) - HensuForm.gH2(i + 1))
                    UpP = Marume.funMarume(UpP, MarumeK, 0)
                    HensuForm.gP2(i) = UpP
                    HensuForm.gH2(i) = UpH
                End If

                ' This also sets UpP when a point already lies exactly at UpH.
                If Math.Abs(HensuForm.gH2(i) - UpH) < 0.00001 Then
                    UpP = HensuForm.gP2(i)
                End If

                If HensuForm.gH2(i) > DnH And HensuForm.gH2(i + 1) < DnH Then
                    DnP = HensuForm.gP2(i + 1) + (HensuForm.gP2(i) - HensuForm.gP2(i + 1)) * (DnH - HensuForm.gH2(i + 1)) / (HensuForm.gH2(i) - HensuForm.gH2(i + 1))
                    DnP = Marume.funMarume(DnP, MarumeK, 0)
                    HensuForm.gP2(i + 1) = DnP
                    HensuForm.gH2(i + 1) = DnH
                End If

                ' U(14) is the sum of the end pressures and U(15) the segment length rounded to
                ' 0.001. Pressures 10 and 6 over 2 m give P1 = 0.5*16*2 = 16, which is added into
                ' PSum.
                HensuForm.U(14) = Marume.funMarume(HensuForm.gP2(i) + HensuForm.gP2(i + 1), MarumeK, 0)
                HensuForm.U(15) = Marume.funMarume(HensuForm.gH2(i) - HensuForm.gH2(i + 1), 0.001, 0)

                P1 = Marume.funMarume(0.5 * HensuForm.U(14) * HensuForm.U(15), MarumeK, 0)
                PSum = Marume.funMarume(P1 + PSum, MarumeK, 0)

                Cnt = Cnt + 1

                If Syu > 0 Then
                    ' Equal end pressures print H_Da1 with one pressure. A near-zero end prints
                    ' H_Da2 with the pressure sum. Any other segment prints H_Da3 with both ends.
                    If Math.Abs(HensuForm.gP2(i) - HensuForm.gP2(i + 1)) < 0.00001 Then
                        PrintLine(PdtFNo, "$0  H_Da1.pfm")
                        PrintLine(PdtFNo, "00   H" & Format(Cnt, "0"))
                        PrintLine(PdtFNo, "01  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.gP2(i)))
                        PrintLine(PdtFNo, "02  " & MdlCalTool.Format_DP(8, 3, HensuForm.U(15)))
                        PrintLine(PdtFNo, "03  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, P1))
                    ElseIf HensuForm.gP2(i) < 0.00001 Or HensuForm.gP2(i + 1) < 0.00001 Then
                        PrintLine(PdtFNo, "$0  H_Da2.pfm")
                        PrintLine(PdtFNo, "00   H" & Format(Cnt, "0"))
                        PrintLine(PdtFNo, "01  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(14)))
                        PrintLine(PdtFNo, "02  " & MdlCalTool.Format_DP(8, 3, HensuForm.U(15)))
                        PrintLine(PdtFNo, "03  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, P1))
                    Else
                        PrintLine(PdtFNo, "$0  H_Da3.pfm")
                        PrintLine(PdtFNo, "00   H" & Format(Cnt, "0"))
                        PrintLine(PdtFNo, "01  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.gP2(i)))
                        PrintLine(PdtFNo, "02  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.gP2(i + 1)))
                        PrintLine(PdtFNo, "03  " & MdlCalTool.Format_DP(8, 3, HensuForm.U(15)))
                        PrintLine(PdtFNo, "04  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, P1))
                    End If
                End If

            End If

        Next i

        HensuForm.U(16) = Marume.funMarume(Keisu(0) * PSum, MarumeK, 0)

        If UpP < 0 Then UpP = 0
        If DnP < 0 Then DnP = 0

        HensuForm.U(71) = 0

        ' Spreads U(16) evenly over the band, so U(70) and U(71) both equal U(16)/U(9).
        If mdl変数IO設計条件外力.壁換算Sw = 1 Or ToBunpuSw = 1 Then

            HensuForm.U(70) = Marume.funMarume(HensuForm.U(16) / HensuForm.U(9), MarumeK, 0)
            HensuForm.U(71) = HensuForm.U(70)

            If mdl変数IO設計条件外力.設計Sw = 0 And Syu > 0 Then
                PrintLine(PdtFNo, "$0  完波設等SK.pfm")
            ElseIf Syu > 0 Then
                PrintLine(PdtFNo, "$0  完波設等SG.pfm")
            End If

            If Syu > 0 Then
                PrintLine(PdtFNo, "01  " & Format(Keisu(0), "0.0"))
                PrintLine(PdtFNo, "02  " & Format(Keisu(1), "0.0"))
                PrintLine(PdtFNo, "17  " & MdlCalTool.Format_DP(7, 3, HensuForm.U(9)))
                PrintLine(PdtFNo, "23  " & MdlCalTool.Format_DP(8, 3, HensuForm.U(12)))
                PrintLine(PdtFNo, "24  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, PSum))
                PrintLine(PdtFNo, "25  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(16)))
                PrintLine(PdtFNo, "26  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(70)))
            End If

        ElseIf mdl変数IO設計条件外力.壁換算Sw = 2 Or mdl変数IO設計条件外力.壁換算Sw = 3 Then

            Dim sMaxP As String
            Dim UpDnSw As Integer

            ' Builds a linear distribution with the same resultant. The larger beam pressure,
            ' taking the upper on a tie within 0.00001, times Keisu(0) is one end; the other end
            ' is 2*U(16)/U(9) minus it. Example: U(16) 30, U(9) 3, UpP 12 and Keisu 1 give U(70)
            ' 12 and U(71) 8.
            If UpP > DnP - 0.00001 Then
                HensuForm.U(70) = Marume.funMarume(Keisu(0) * UpP, MarumeK, 0)
                sMaxP = MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, UpP)
                HensuForm.U(71) = Marume.funMarume(2 * HensuForm.U(16) / HensuForm.U(9) - HensuForm.U(70), MarumeK, 0)
                UpDnSw = 0
            Else
                HensuForm.U(71) = Marume.funMarume(Keisu(0) * DnP, MarumeK, 0)
                sMaxP = MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, DnP)
                HensuForm.U(70) = Marume.funMarume(2 * HensuForm.U(16) / HensuForm.U(9) - HensuForm.U(71), MarumeK, 0)
                UpDnSw = 1
            End If

            ' U(71) is derived from U(70) again. When the lower end was the larger, this returns
            ' its Keisu(0)*DnP value apart from rounding.
            HensuForm.U(71) = Marume.funMarume(2 * HensuForm.U(16) / HensuForm.U(9) - HensuForm.U(70), MarumeK, 0)

            If Syu > 0 Then
                If mdl変数IO設計条件外力.設計Sw = 0 Then
                    PrintLine(PdtFNo, "$0  完波設台SK.pfm")
                Else
                    PrintLine(PdtFNo, "$0  完波設台SG.pfm")
                End If

                PrintLine(PdtFNo, "04  " & sMaxP)
                PrintLine(PdtFNo, "01  " & Format(Keisu(0), "0.0"))
                PrintLine(PdtFNo, "17  " & MdlCalTool.Format_DP(7, 3, HensuForm.U(9)))
                PrintLine(PdtFNo, "24  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, PSum))
                PrintLine(PdtFNo, "25  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(16)))

                ' UpDnSw orders the labels so that field 26 holds the end taken from the beam
                ' pressure.
                If UpDnSw = 0 Then
                    PrintLine(PdtFNo, "10  上底")
                    PrintLine(PdtFNo, "11  下底")
                    PrintLine(PdtFNo, "26  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(70)))
                    PrintLine(PdtFNo, "30  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(71)))
                Else
                    PrintLine(PdtFNo, "10  下底")
                    PrintLine(PdtFNo, "11  上底")
                    PrintLine(PdtFNo, "26  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(71)))
                    PrintLine(PdtFNo, "30  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(70)))
                End If
            End If

            ' Only a negative U(71) is raised to 0, with the extra form printed when Syu is
            ' positive; U(70) is not checked.
            If HensuForm.U(71) < 0 Then
                HensuForm.U(71) = 0
                If Syu > 0 Then
                    PrintLine(PdtFNo, "$0  完波補.pfm")
                    PrintLine(PdtFNo, "31  " & MdlCalTool.Format_DP(8, mdl変数IO設計条件外力.KetaKSw, HensuForm.U(71)))
                End If
            End If

        End If

    End Function

End Module
