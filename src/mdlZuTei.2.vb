' Writes the earthquake-case bottom-slab load report for one combination of seismic level (LSw),
' water level (DLSw) and surcharge case (JKSw). Report lines go to the already-open file PdtFN,
' then a separate .pzk drawing file is written and closed. Every value is read from shared module
' state (gAtu, TTJ, U, the mdl変数IO設計条件外力 arrays and the gTKI diagram objects), so those must be
' filled before the call. The text part runs through self-weight, seismic base reaction, static
' water, surcharge and other external loads, then the Tei換算 conversion. The drawing part stacks
' 底外形図 and 底荷図 calls downward by advancing iy past each diagram's extent.
Option Strict Off
Option Explicit On
Partial Module mdlZuTei

    '''<summary>
    ''' 自重 積載荷重 上載荷重など底面に作用する荷重の図を描く
    ''' </summary>
    ''' <param name="LSw"></param>
    ''' <param name="DLSw"></param>
    ''' <param name="JKSw"></param>
    ''' <param name="PdtFN">出力ファイル番号</param>
    ''' <remarks></remarks>
    Public Function KeiJisin_View(ByVal LSw As Integer, ByVal DLSw As Integer, ByVal JKSw As Integer, ByVal PdtFN As Integer)

        Dim i As Integer, Sc As Double
        Dim iX As Integer, iy As Integer, Ha As Double
        Dim JFN As Integer, FName As String
        Dim ETC_PNA As String, ST_PNA As String, kaStr(7) As String
        Dim KeiString As String, JyoString As String
        Dim PTGou As Integer, T As New HensuC.TKIBody, T2 As HensuC.TKIBody
        Dim SunaGou As Integer, SunaGou2 As Integer
        Dim Y As Integer
        Dim Fuka As Integer
        ' Kair is fixed at 0 and never reassigned, so every (…, Kair) index and the Kair digit of
        ' the drawing file name read the first case.
        Dim Kair As Integer = 0
        Dim KeiS() As String

        ' kaStr holds eight compartment labels, so every loop over RNumA below indexes at most
        ' kaStr(7) and expects RNumA to be eight or fewer.
        kaStr(0) = "Ａ室"
        kaStr(1) = "Ｂ室"
        kaStr(2) = "Ｃ室"
        kaStr(3) = "Ｄ室"
        kaStr(4) = "Ｅ室"
        kaStr(5) = "Ｆ室"
        kaStr(6) = "Ｇ室"
        kaStr(7) = "Ｈ室"
        ' With KeiExtendSw = 0 both heading suffixes are empty. Otherwise DLSw 0 and 1 pick the
        ' two fixed water-level labels and any other DLSw takes the name stored in gWL.XWLName.
        If mdl変数IO設計条件外力.KeiExtendSw = 0 Then
            KeiString = "" : JyoString = ""
        Else
            Select Case DLSw
                Case 0 : KeiString = "H.W.L"
                Case 1 : KeiString = "L.W.L"
                Case Else : KeiString = mdl変数IO設計条件外力.gWL.XWLName
            End Select
            Select Case JKSw
                Case 0 : JyoString = "上載なし"
                Case Else : JyoString = "上載あり"
            End Select
        End If
        ' The level-2 and level-1 titles are used only when JL2Flg is 1. Any other LSw, or JL2Flg
        ' other than 1, gets the plain seismic title.
        If LSw = 3 And JL2Flg = 1 Then
            ETC_PNA = "レベル２地震動"
        ElseIf LSw = 2 And JL2Flg = 1 Then
            ETC_PNA = "レベル１地震動"
        Else
            ETC_PNA = "地震時"
        End If

        PrintLine(PdtFN, "$1  L4.pfm")
        PrintLine(PdtFN, "01    " + ETC_PNA + "  " + KeiString + "  " + JyoString)
        PrintLine(PdtFN, "02    荷重の組み合わせ(設計荷重)")

        PrintLine(PdtFN, "$0  完底1.pfm")
        ' When 摩完底Sw is 0 the D' formula includes the friction mat, and an extra "40" line prints
        ' gAtu.Mat with its factor TTJ(8).
        If mdl変数IO設計条件外力.摩完底Sw = 0 Then
            PrintLine(PdtFN, "30  D'= ふた + 中詰砂 + バラスト材 + 底版 + 摩擦増大マット")
            PrintLine(PdtFN, "40  + " + Format_DP(7, 3, gAtu.Mat) + " × " + Format_DP(6, 2, TTJ(8)))
        Else
            PrintLine(PdtFN, "30  D'= ふた + 中詰砂 + バラスト材 + 底版")
        End If
        PrintLine(PdtFN, "00  " + Format_DP(7, 3, gAtu.Futa))
        PrintLine(PdtFN, "01  " + Format_DP(6, 2, TTJ(2)))
        PrintLine(PdtFN, "03  " + Format_DP(7, 3, gAtu.Suna))
        PrintLine(PdtFN, "04  " + Format_DP(6, 2, TTJ(3)))
        PrintLine(PdtFN, "11  " + Format_DP(7, 3, gAtu.Ballast1))
        PrintLine(PdtFN, "12  " + Format_DP(6, 2, TTJ(7)))
        PrintLine(PdtFN, "20  " + Format_DP(7, 3, gAtu.Ballast2))
        PrintLine(PdtFN, "21  " + Format_DP(6, 2, TTJ(10)))
        PrintLine(PdtFN, "06  " + Format_DP(7, 3, gAtu.Tei))
        PrintLine(PdtFN, "07  " + Format_DP(6, 2, TTJ(1)))
        ' U(20) is printed as an absolute value with KetaKSw decimals and is reused as D' in every
        ' compartment line below.
        PrintLine(PdtFN, "10  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))))

        ' Each compartment gets one D = D' + 積載荷重 line. Extra自重改 picks the form: |x| < 0.001 gives
        ' two terms, x ≥ 0.001 adds " +x", and x ≤ -0.001 prints " -|x|". For x = -0.5 the line
        ' shows "- 0.5", and the total still adds x, which is the same as subtracting 0.5.
        For i = 0 To RNumA - 1
            PrintLine(PdtFN, "$0  L1.pfm")
            If Math.Abs(mdl変数IO設計条件外力.Extra自重改(i, Kair)) < 0.001 Then
                PrintLine(PdtFN, "00        " + kaStr(i) + " D = D' + 積載荷重 =" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))) _
                      + " +" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g積K(DLSw, i, Kair)) _
                      + "              = " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20)) + mdl変数IO設計条件外力.g積K(DLSw, i, Kair)) + "(kN/m$U2$Z)")
            ElseIf mdl変数IO設計条件外力.Extra自重改(i, Kair) > -0.0001 Then
                PrintLine(PdtFN, "00        " + kaStr(i) + " D = D' + 積載荷重 =" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))) _
                      + " +" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g積K(DLSw, i, Kair)) _
                      + " +" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.Extra自重改(i, Kair)) _
                      + "    = " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20)) + mdl変数IO設計条件外力.g積K(DLSw, i, Kair) + mdl変数IO設計条件外力.Extra自重改(i, Kair)) + "(kN/m$U2$Z)")
            Else
                PrintLine(PdtFN, "00        " + kaStr(i) + " D = D' + 積載荷重 =" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))) _
                      + " +" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g積K(DLSw, i, Kair)) _
                      + " -" + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(mdl変数IO設計条件外力.Extra自重改(i, Kair))) _
                      + "    = " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20)) + mdl変数IO設計条件外力.g積K(DLSw, i, Kair) + mdl変数IO設計条件外力.Extra自重改(i, Kair)) + "(kN/m$U2$Z)")
            End If
        Next i

        ' The slit-chamber block uses the Y variants of the lid, sand and ballast weights and
        ' takes its total from U(36). It is emitted only for Kair = 0.
        If mdl変数IO設計条件外力.SlitSw = 1 And Kair = 0 Then
            PrintLine(PdtFN, "$0  完底遊水部.pfm")
            PrintLine(PdtFN, "00  " + Format_DP(7, 3, gAtu.FutaY))
            PrintLine(PdtFN, "01  " + Format_DP(6, 2, TTJ(2)))
            PrintLine(PdtFN, "30  " + Format_DP(6, 2, TTJ(5)))
            PrintLine(PdtFN, "03  " + Format_DP(7, 3, gAtu.SunaY))
            PrintLine(PdtFN, "04  " + Format_DP(6, 2, TTJ(4)))
            PrintLine(PdtFN, "11  " + Format_DP(7, 3, gAtu.Ballast1Y))
            PrintLine(PdtFN, "12  " + Format_DP(6, 2, TTJ(6)))
            PrintLine(PdtFN, "20  " + Format_DP(7, 3, gAtu.Ballast2Y))
            PrintLine(PdtFN, "21  " + Format_DP(6, 2, TTJ(9)))
            PrintLine(PdtFN, "06  " + Format_DP(7, 3, gAtu.Tei))
            PrintLine(PdtFN, "07  " + Format_DP(6, 2, TTJ(1)))

            ' The slit block reads g積K for compartment 0 and case 0 rather than a loop index.
            PrintLine(PdtFN, "09  " + Format_DP(8, 3, mdl変数IO設計条件外力.g積K(DLSw, 0, 0)))
            PrintLine(PdtFN, "10  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(36))))
        End If
        ' Footing side 0 is listed tip then root, with g積F indices 0 and 1 and U(30), U(31). Side
        ' 1 is listed root then tip, with indices 2 and 3 and U(32), U(33). The "12" and "13"
        ' totals add the absolute U value to the matching g積F.
        If gAtu.Futype(Kair, 0) = 1 Or gAtu.Futype(Kair, 1) = 1 Then
            PrintLine(PdtFN, "$0  L3.pfm")
            PrintLine(PdtFN, "01      自重－フーチング")
            If mdl変数IO設計条件外力.摩完底Sw = 0 Then
                PrintLine(PdtFN, "02        自重＋摩擦増大マット＋積載荷重")
            Else
                PrintLine(PdtFN, "02        自重＋積載荷重")
            End If
            If gAtu.Futype(Kair, 0) = 1 Then
                If mdl変数IO設計条件外力.摩完底Sw = 0 Then
                    PrintLine(PdtFN, "$0  完底2Mat.pfm")
                    PrintLine(PdtFN, "40  + " + Format_DP(7, 3, gAtu.Mat) + " × " + Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFN, "$0  完底2.pfm")
                End If
                PrintLine(PdtFN, "00  " + H2Name(0) + "先端")
                PrintLine(PdtFN, "01  " + H2Name(0) + "付根")
                PrintLine(PdtFN, "04  " + Format_DP(7, 3, gAtu.FuSen(Kair, 0)))
                PrintLine(PdtFN, "05  " + Format_DP(7, 3, gAtu.FuTuke(Kair, 0)))
                PrintLine(PdtFN, "06  " + Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFN, "07  " + Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFN, "08  " + Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 0)))
                PrintLine(PdtFN, "09  " + Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 1)))
                PrintLine(PdtFN, "12  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(30)) + mdl変数IO設計条件外力.g積F(DLSw, 0)))
                PrintLine(PdtFN, "13  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(31)) + mdl変数IO設計条件外力.g積F(DLSw, 1)))
            End If
            If gAtu.Futype(Kair, 1) = 1 Then
                If mdl変数IO設計条件外力.摩完底Sw = 0 Then
                    PrintLine(PdtFN, "$0  完底2Mat.pfm")
                    PrintLine(PdtFN, "40  + " + Format_DP(7, 3, gAtu.Mat) + " × " + Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFN, "$0  完底2.pfm")
                End If
                PrintLine(PdtFN, "00  " + H2Name(1) + "付根")
                PrintLine(PdtFN, "01  " + H2Name(1) + "先端")
                PrintLine(PdtFN, "04  " + Format_DP(7, 3, gAtu.FuTuke(Kair, 1)))
                PrintLine(PdtFN, "05  " + Format_DP(7, 3, gAtu.FuSen(Kair, 1)))
                PrintLine(PdtFN, "06  " + Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFN, "07  " + Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFN, "08  " + Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 2)))
                PrintLine(PdtFN, "09  " + Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 3)))
                PrintLine(PdtFN, "12  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(32)) + mdl変数IO設計条件外力.g積F(DLSw, 2)))
                PrintLine(PdtFN, "13  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(33)) + mdl変数IO設計条件外力.g積F(DLSw, 3)))
            End If
        End If

        ' PTGou selects the gHanK row. With KeiExtendSw = 0 only LSw 2 → 3 and LSw 3 → 4 are set,
        ' and LSw 0 or 1 leaves it at 0. Otherwise five rows per DLSw are used, skipping one after
        ' LSw 1: DLSw = 1, LSw = 3 gives 5 + 3 + 1 = 9.
        If mdl変数IO設計条件外力.KeiExtendSw = 0 Then '経済K2 不等変断面モード
            If LSw = 2 Then
                PTGou = 3
            ElseIf LSw = 3 Then
                PTGou = 4
            End If
        Else
            If LSw = 0 Or LSw = 1 Then
                PTGou = 5 * DLSw + LSw
            ElseIf LSw = 2 Or LSw = 3 Then
                PTGou = 5 * DLSw + LSw + 1
            End If
        End If

        PrintLine(PdtFN, "$0  完底4.pfm")
        PrintLine(PdtFN, "10  地震時 R'")
        PrintLine(PdtFN, "00  " + H2Name(0))
        PrintLine(PdtFN, "01  " + H2Name(1))
        With gHanK(PTGou, JKSw)
            ' Muki decides which end takes the smaller reaction. When Muki = 1, Min goes to slot
            ' 02 (side H2Name(0)) and Max to slot 03; otherwise they swap.
            If .Muki = 1 Then
                PrintLine(PdtFN, "02  " + Format_DP(7, mdl変数IO設計条件外力.KetaKSw, .Min))
                PrintLine(PdtFN, "03  " + Format_DP(7, mdl変数IO設計条件外力.KetaKSw, .Max))
            Else
                PrintLine(PdtFN, "02  " + Format_DP(7, mdl変数IO設計条件外力.KetaKSw, .Max))
                PrintLine(PdtFN, "03  " + Format_DP(7, mdl変数IO設計条件外力.KetaKSw, .Min))
            End If
            PrintLine(PdtFN, "04  " + Format_DP(7, 3, .Haba))
        End With

        PrintLine(PdtFN, "$0  完底3.pfm")
        PrintLine(PdtFN, "00  R.W.L時" + KeiString + "時)")
        PrintLine(PdtFN, "01  R.W.L")
        ' The R.W.L block prints the residual water level for this DLSw, gKKatan, TTJ(5) and the
        ' resulting pressure U(21), which also sizes the water-pressure diagram later.
        PrintLine(PdtFN, "02  " + Format_DP(7, 3, mdl変数IO設計条件外力.gWL.RWL(DLSw)))
        PrintLine(PdtFN, "03  " + Format_DP(7, 3, gKKatan))
        PrintLine(PdtFN, "04  " + Format_DP(6, 2, TTJ(5)))
        PrintLine(PdtFN, "05  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, U(21)))

        PrintLine(PdtFN, "$0  L1.pfm")
        PrintLine(PdtFN, "00      上載荷重－隔室")
        ' Sc is reused here as a per-compartment surcharge value, so it must be reset to 1.0
        ' before it serves as the drawing scale. With KeiExtendSw = 1 and JKSw = 0 every
        ' compartment prints 0.
        For i = 0 To RNumA - 1
            If mdl変数IO設計条件外力.KeiExtendSw = 0 Then
                Sc = mdl変数IO設計条件外力.JK_Ji_底(DLSw, i) '経済K2 不等変断面モード
            Else
                If JKSw = 0 Then '経済K 単独
                    Sc = 0
                Else
                    Sc = mdl変数IO設計条件外力.JK_Ji_底(DLSw, i) '経済K 上載あり
                End If
            End If
            PrintLine(PdtFN, "$0  完底5.pfm")
            PrintLine(PdtFN, "01  " + kaStr(i))
            PrintLine(PdtFN, "00  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Sc))
        Next
        If gAtu.Futype(Kair, 0) = 1 Or gAtu.Futype(Kair, 1) = 1 Then
            ' YPA uses the same index order as the footing block above: 0 and 1 are side-0 tip and
            ' root, 2 and 3 are side-1 root and tip. They are all zero in the no-surcharge
            ' extended case.
            Dim YPA(3) As Double
            For i = 0 To 3
                If mdl変数IO設計条件外力.KeiExtendSw = 0 Then '経済K2 不等変断面モード
                    YPA(i) = mdl変数IO設計条件外力.g上JiF(DLSw, i)
                Else
                    If JKSw = 0 Then '経済K 単独
                        YPA(i) = 0
                    Else
                        YPA(i) = mdl変数IO設計条件外力.g上JiF(DLSw, i) '経済K 上載あり
                    End If
                End If
            Next
            PrintLine(PdtFN, "$0  L1.pfm")
            PrintLine(PdtFN, "00      上載荷重－フーチング")
            If gAtu.Futype(Kair, 0) = 1 Then
                PrintLine(PdtFN, "$0  完底6.pfm")
                PrintLine(PdtFN, "00  " + H2Name(0) + "先端")
                PrintLine(PdtFN, "01  " + H2Name(0) + "付根")
                PrintLine(PdtFN, "04  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, YPA(0)))
                PrintLine(PdtFN, "05  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, YPA(1)))
            End If
            If gAtu.Futype(Kair, 1) = 1 Then
                PrintLine(PdtFN, "$0  完底6.pfm")
                PrintLine(PdtFN, "00  " + H2Name(1) + "付根")
                PrintLine(PdtFN, "01  " + H2Name(1) + "先端")
                PrintLine(PdtFN, "04  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, YPA(2)))
                PrintLine(PdtFN, "05  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, YPA(3)))
            End If
        End If

        If mdl変数IO設計条件外力.g他外力Name <> "" Then
            PrintLine(PdtFN, "$0  L1.pfm")
            PrintLine(PdtFN, "00      " + mdl変数IO設計条件外力.g他外力Name)
            For i = 0 To RNumA - 1
                ' A compartment is listed when either P1 or P2 exceeds 0.0001; a footing below
                ' is listed when either one does.
                If Math.Abs(mdl変数IO設計条件外力.g他外力法直底.P1(i)) > 0.0001 Or Math.Abs(mdl変数IO設計条件外力.g他外力法直底.P2(i)) > 0.0001 Then
                    PrintLine(PdtFN, "$0  完底他.pfm")
                    PrintLine(PdtFN, "00  " + kaStr(i))
                    PrintLine(PdtFN, "01  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g他外力法直底.P1(i)))
                    PrintLine(PdtFN, "02  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g他外力法直底.P2(i)))
                End If
            Next i
            '底部を使用するフーチングが設定されている場合のみ出力を行う
            If (gAtu.Futype(Kair, 0) = 1 Or gAtu.Futype(Kair, 1) = 1) _
                 AndAlso (Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P1(0)) > 0.0001 Or Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P2(0)) > 0.0001 _
                 Or (Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P1(1)) > 0.0001 Or Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P2(1)) > 0.0001)) Then
                ' Inside the outer gate each side is still checked on its own, so a footing that
                ' exists but carries no load on its side is skipped.
                If (gAtu.Futype(Kair, 0) = 1 AndAlso (Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P1(0)) > 0.0001 Or Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P2(0)) > 0.0001)) Then
                    PrintLine(PdtFN, "$0  完底他.pfm")
                    PrintLine(PdtFN, "00  " + H2Name(0) + "フーチング")
                    PrintLine(PdtFN, "01  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g他外力法直フ.P1(0)))
                    PrintLine(PdtFN, "02  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g他外力法直フ.P2(0)))
                End If
                If (gAtu.Futype(Kair, 1) = 1) AndAlso (Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P1(1)) > 0.0001 Or Math.Abs(mdl変数IO設計条件外力.g他外力法直フ.P2(1)) > 0.0001) Then
                    PrintLine(PdtFN, "$0  完底他.pfm")
                    PrintLine(PdtFN, "00  " + H2Name(1) + "フーチング")
                    PrintLine(PdtFN, "01  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g他外力法直フ.P1(1)))
                    PrintLine(PdtFN, "02  " + Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g他外力法直フ.P2(1)))
                End If
            End If
        End If

        ' T is positioned with gTKI0, gBKI0 and Kair before cloning the combined seismic load.
        ' Tei換算 runs only when the cloned Flag is above -1, and receives that Flag, the report
        ' file and Kair.
        T.SetIti(gTKI0, gBKI0, Kair)
        If LSw = 2 Then
            '地震時単位断面荷重の描画
            T.Clone(gTKIGou(LSw, 1))
            If T.Flag > -1 Then
                PrintLine(PdtFN, "$0  L1.pfm")
                PrintLine(PdtFN, "00      " + ETC_PNA + "の不規則な形状を等分布荷重および三角形分布荷重に換算する")
                Call Tei換算(T, T.Flag, PdtFN, Kair)
            End If
        Else
            '地震時単位断面荷重の描画
            T.Clone(gTKIGou(LSw, 1))
            If T.Flag > -1 Then
                PrintLine(PdtFN, "$0  L1.pfm")
                PrintLine(PdtFN, "00      " + ETC_PNA + "の不規則な形状を等分布荷重および三角形分布荷重に換算する")
                Call Tei換算(T, T.Flag, PdtFN, Kair)
            End If
        End If

        ' When 設計Sw is 0 the report states that the load is short-term and is divided by 1.5 to
        ' get the long-term design load. The drawing labels below follow the same switch.
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            PrintLine(PdtFN, "$0  L2.pfm")
            PrintLine(PdtFN, "00      設計荷重")
            PrintLine(PdtFN, "01        荷重は短期荷重と考え長期荷重(P=P/1.5)に換算したものを設計荷重とする")
        End If

        ' Sc is restored to unit scale here because the surcharge loop above overwrote it. The
        ' drawing origin starts at iX = 500, iy = 1000.
        Sc = 1.0
        iX = 500 : iy = 1000

        '---------------------------------断面計算書内-23
        FName = "K底J" & Format(LSw, "0") & Format(DLSw, "0") & Format(JKSw, "0") & Format(Kair, "0") & ".pzk"
        ' The report gets a line naming the drawing file so the two stay linked. The name encodes
        ' LSw, DLSw, JKSw and Kair as one digit each, e.g. LSw 2, DLSw 1, JKSw 0, Kair 0 gives
        ' "K底J2100.pzk"; values above 9 would add digits.
        PrintLine(PdtFN, "$0                   " + FName)
        JFN = FreeFile()
        ' OpenMode.Output creates or overwrites the file under APP_PATH. JFN stays open until the
        ' FileClose at the end, and every drawing call below writes to it.
        FileOpen(JFN, APP_PATH & "\" & FName, OpenMode.Output)
        PrintLine(JFN, FName + "  β版")
        '---------------------------------ｽｹｰﾙ決定 Output File open

        PrintLine(JFN, "46 65")
        ' Ha is the horizontal scale: 3000 divided by g底全(0), passed through Marume.funMarume with
        ' step 0.001.
        Ha = Marume.funMarume(3000 / g底全(0), 0.001, 0)
        Y = CInt(HensuForm.gZM * Sc)
        ST_PNA = " "
        ' Fuka is the standard vertical gap between diagrams, four times gZM at scale Sc. With Sc
        ' = 1 and gZM = 60 it is 240.
        Fuka = CInt(Y * 4 * Sc)
        SunaGou = 100 : SunaGou2 = 300
        '底外形図
        PrintLine(JFN, "K " + Format(SunaGou, "0") + ST_PNA + Format(SunaGou2, "0") + ST_PNA + Format(100 * Sc, "0") + ST_PNA + Format(100 * Sc, "0") + " 0 3")
        PrintLine(JFN, "荷重図")
        Call 底外形図(JFN, iX, iy, Sc, Ha, 0)

        '自重
        iy += Math.Abs(gTKI20.Min) * PTHi * Sc + Fuka
        ' iy is first moved down by the depth of the self-weight diagram's negative part so that
        ' part clears the outline drawn above.
        Call 底荷図(JFN, "", iX, iy, Sc, Ha, PTHi, gTKI20, "  自重", "積載荷重", "   Ｄ", "", 0)
        iy += Fuka

        T2.SetIti(gTKI0, gBKI0, Kair)
        If mdl変数IO設計条件外力.KeiExtendSw = 1 Then
            T2.Clone(gTKIHan)
        ElseIf LSw = 2 Then
            T2.Clone(gTKIHanJ)
        Else
            T2.Clone(gTKIHanJ2)
        End If
        '底版反力
        iy += Fuka * 3
        Call 底荷図(JFN, "", iX, iy, Sc, Ha, PTHi, T2, " " + ETC_PNA, "底版反力", "   Ｒ’", "", 0)

        '静水圧
        iy += T2.Max * PTHi * Sc + Fuka * 2
        ' Before the water-pressure diagram iy skips the full positive height of the reaction
        ' diagram plus two gaps.
        Call 底荷図(JFN, "", iX, iy, Sc, Ha, PTHi, gTKI21, "", " 静水圧", "   Ｆ", "", 0)

        '上載荷重
        iy += U(21) * PTHi * Sc + Math.Abs(gTKI23.Min) * PTHi * Sc + Fuka
        ' The surcharge diagram is placed below the water-pressure height U(21) and its own
        ' negative depth.
        Call 底荷図(JFN, "", iX, iy, Sc, Ha, PTHi, gTKI23, "", "上載荷重", "   Ｗ’", "", 0)

        'スラブ上載荷重
        iy += U(23) * PTHi * Sc + Fuka

        iy += Fuka * 1.5
        ' The other-load diagram is drawn only when a name is set. It gets 400 × Sc of padding on
        ' both sides, and only this call passes "+" and Kair to 底荷図.
        If mdl変数IO設計条件外力.g他外力Name <> "" Then
            iy += Math.Abs(gTKIETC.Min) * PTHi * Sc + 400 * Sc
            Call 底荷図(JFN, "+", iX, iy, Sc, Ha, PTHi, gTKIETC, "", mdl変数IO設計条件外力.g他外力Name, "   Ｅ", "", Kair)
            iy += gTKIETC.Max * PTHi * Sc + 400 * Sc
        End If
        '合成荷重
        ReDim KeiS(1)
        ' When 設計Sw is not 0 the combined diagram is labelled with its coefficients in "0.0" form,
        ' e.g. JiJu 1.0 and Han 1.0 give " 1.0D+1.0R'". "+1.0E" is appended only when another load
        ' exists.
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            KeiS(0) = ""
            KeiS(1) = ""
        Else
            KeiS(0) = " " + Format(HensuG.Ke.Ji.JiJu, "0.0") + "D+" + Format(HensuG.Ke.Ji.Han, "0.0") + "R'"
            KeiS(1) = "+" + Format(HensuG.Ke.Ji.SeiSui, "0.0") + "F+" + Format(HensuG.Ke.Ji.Jyousai, "0.0") + "W'"
            If mdl変数IO設計条件外力.g他外力Name <> "" Then
                KeiS(1) += "+1.0E"
            End If
        End If
        T.Clone(gTKIGou(LSw, 1))
        If T.Flag > -1 Then
            ' The vertical step is the larger of the diagram's negative depth and one gap. With
            ' Min = -20, PTHi = 10 and Sc = 1 the depth is 200, so a 240 gap wins.
            If Math.Abs(T.Min) * PTHi * Sc > Fuka Then
                iy += Math.Abs(T.Min) * PTHi * Sc
            Else
                iy += Fuka
            End If
            Call 底荷図(JFN, "", iX, iy, Sc, Ha, PTHi, T, "合成荷重", " " + ETC_PNA, KeiS(0), KeiS(1), 0)
            iy += T.Max * PTHi * Sc + Fuka
            ' The labels are cleared after the combined diagram so the design-load diagram does
            ' not repeat the combination formula.
            KeiS(0) = "" : KeiS(1) = ""
        End If
        T.Clone(gTKISet(LSw, 1))
        ' The design diagram is drawn even when the combined one was skipped. When 設計Sw is 0 its
        ' first label notes the long-term conversion.
        If mdl変数IO設計条件外力.設計Sw = 0 Then KeiS(0) = "(長期荷重に換算)"
        If Math.Abs(T.Min) * PTHi * Sc > Fuka Then
            iy += Math.Abs(T.Min) * PTHi * Sc
        Else
            iy += Fuka
        End If
        Call 底荷図(JFN, "", iX, iy, Sc, Ha, PTHi, T, "設計荷重", " " + ETC_PNA, KeiS(0), KeiS(1), 0)
        '---------------------------------
        FileClose(JFN)

    End Function
End Module
