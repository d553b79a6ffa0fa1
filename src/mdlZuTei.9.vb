' Builds the load-calculation section for one combination of wave case (Sw) and section type
' (KanSw), and writes it as template-driven lines to the already-open file PdtFNo. It also writes
' a separate load-diagram file. Each "$0"/"$1" line names a .pfm layout, and the numbered lines
' after it ("00", "01", …) fill that layout's fields with text or values formatted by Format_DP.
' Values are read from module-level state (gHanB, gAtu, gWL, U, TTJ, the gTKI* bodies and others),
' which must already be computed for the same Sw and KanSw. The diagram file is opened, filled by
' stacking 底外形図 and several 底荷図 calls vertically, and closed inside this function; PdtFNo stays
' owned by the caller.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mdlZuTei


    '================================================================================
    '　機能      : 計算図表示
    '　関数名    : KyoBo_View
    '　引数      : PdtFNo       = I : 
    '　          : Sw           = I : 
    '　          : DaiSw        = I : 
    '　          : KanSw        = I : 
    '　返り値    : 
    '　機能説明  : 
    '================================================================================
    Public Function KyoBo_View(ByVal PdtFNo As Integer, ByVal Sw As Integer, ByVal DaiSw As Integer, ByVal KanSw As Integer)
        Dim k As Integer
        Dim DrawingsPath As String
        ' SWName is indexed directly by Sw, so Sw must be 0 to 7: 0 to 3 are the Mj波の山M cases and
        ' 4 to 7 the Mj波の谷M cases, in the same H.W.L, L.W.L, XWL and 予備 order.
        Dim SWName(7) As String
        Dim KNum(7) As String
        Dim X2, Y2, Xk2, Yk2 As Integer
        Dim GaikDrawK As Double
        'Ver 1.0.0 対応
        Dim HW As Integer

        SWName(0) = Mj波の山M & " H.W.L"
        SWName(1) = Mj波の山M & " L.W.L"
        SWName(2) = Mj波の山M & " " & gWL.XWLName
        SWName(3) = Mj波の山M & " 予備"


        SWName(4) = Mj波の谷M & " H.W.L"
        SWName(5) = Mj波の谷M & " L.W.L"
        SWName(6) = Mj波の谷M & " " & gWL.XWLName
        SWName(7) = Mj波の谷M & " 予備"

        ' KNum is indexed by chamber number k in the loops below, so the chamber count used there
        ' must not exceed its eight entries; KanSw = 0 gives letter labels, any other value gives
        ' digit labels.
        If KanSw = 0 Then
            KNum(0) = "Ａ室"
            KNum(1) = "Ｂ室"
            KNum(2) = "Ｃ室"
            KNum(3) = "Ｄ室"
            KNum(4) = "Ｅ室"
            KNum(5) = "Ｆ室"
            KNum(6) = "Ｇ室"
            KNum(7) = "Ｈ室"

        Else
            KNum(0) = "１室"
            KNum(1) = "２室"
            KNum(2) = "３室"
            KNum(3) = "４室"
            KNum(4) = "５室"
            KNum(5) = "６室"
            KNum(6) = "７室"
            KNum(7) = "８室"
        End If


        ' HW selects the water level from the position within the group of four; for example Sw =
        ' 6 gives 6 Mod 4 = 2, the XWL case. When Sw Mod 4 = 3 (the 予備 cases), none of these lines
        ' assigns HW, so it keeps its initial value 0 and the H.W.L block and g積K/g積F index 0 are
        ' used.
        If Sw Mod 4 = 0 Then HW = 0
        If Sw Mod 4 = 1 Then HW = 1
        If Sw Mod 4 = 2 Then HW = 2



        ' Each "$n  name.pfm" line starts a new layout, and the numbered lines that follow supply
        ' that layout's fields in order.
        PrintLine(PdtFNo, "$1  L4.pfm")
        PrintLine(PdtFNo, "01    " & SWName(Sw))
        PrintLine(PdtFNo, "02    荷重の組み合わせ(設計荷重)")

        PrintLine(PdtFNo, "$0  完底4.pfm")
        PrintLine(PdtFNo, "10  R")

        ' 係防Sw = 1 gives sea/land labels; otherwise KanSw picks harbour-outside/inside or
        ' head/trunk labels.
        If 係防Sw = 1 Then
            PrintLine(PdtFNo, "00  海側")
            PrintLine(PdtFNo, "01  陸側")
        Else
            If KanSw = 0 Then
                PrintLine(PdtFNo, "00  港外側")
                PrintLine(PdtFNo, "01  港内側")
            Else
                PrintLine(PdtFNo, "00  堤頭側")
                PrintLine(PdtFNo, "01  堤幹側")
            End If

        End If

        ' The print order of Min and Max is swapped by Muki, so field 02 holds Min when Muki = 1
        ' and Max otherwise, while field 03 holds the other value.
        If gHanB(Sw, KanSw).Muki = 1 Then        '---天端を基準の時
            PrintLine(PdtFNo, "02  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Min))
            PrintLine(PdtFNo, "03  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Max))
        Else
            PrintLine(PdtFNo, "02  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Max))
            PrintLine(PdtFNo, "03  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Min))
        End If

        PrintLine(PdtFNo, "04  " & Format_DP(7, 3, gHanB(Sw, KanSw).Haba))

        PrintLine(PdtFNo, "$0  完底7.pfm")
        PrintLine(PdtFNo, "00  " & Format_DP(8, KetaKSw, gYoP(Sw, KanSw)))

        PrintLine(PdtFNo, "$0  完底3.pfm")
        ' Only HW values 0, 1 and 2 are handled; any other value would leave fields 00 to 02 of
        ' this layout unwritten.
        If HW = 0 Then
            PrintLine(PdtFNo, "00  H.W.L時")
            PrintLine(PdtFNo, "01  H.W.L")
            PrintLine(PdtFNo, "02  " & Format_DP(7, 3, gWL.HWL))
        ElseIf HW = 1 Then
            PrintLine(PdtFNo, "00  L.W.L時")
            PrintLine(PdtFNo, "01  L.W.L")
            PrintLine(PdtFNo, "02  " & Format_DP(7, 3, gWL.LWL))
        ElseIf HW = 2 Then
            PrintLine(PdtFNo, "00  " & gWL.XWLName & "時")
            PrintLine(PdtFNo, "01  " & gWL.XWLName)
            PrintLine(PdtFNo, "02  " & Format_DP(7, 3, gWL.XWL))
        End If

        PrintLine(PdtFNo, "03  " & Format_DP(7, 3, gKKatan))
        PrintLine(PdtFNo, "04  " & Format_DP(6, 2, TTJ(5)))
        PrintLine(PdtFNo, "05  " & Format_DP(8, KetaKSw, U(21)))

        PrintLine(PdtFNo, "$0  完底1.pfm")
        '●1 中詰砂 の重量も考慮する  中詰砂　と　目詰砂とにした　 Ver8.9.3
        If 摩完底Sw = 0 Then
            ' When 摩完底Sw = 0 the formula text includes the mat term, and field 40 prints its
            ' thickness and unit-weight pair; otherwise field 40 is not written.
            PrintLine(PdtFNo, "30  D'= ふた + 中詰砂 + バラスト材 + 底版 + 摩擦増大マット")
            PrintLine(PdtFNo, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
        Else
            PrintLine(PdtFNo, "30  D'= ふた + 中詰砂 + バラスト材 + 底版")
        End If
        ' Each component is printed as a pair of fields holding a gAtu value and its matching TTJ
        ' factor.
        PrintLine(PdtFNo, "00  " & Format_DP(7, 3, gAtu.Futa))
        PrintLine(PdtFNo, "01  " & Format_DP(6, 2, TTJ(2)))
        PrintLine(PdtFNo, "03  " & Format_DP(7, 3, gAtu.Suna))
        PrintLine(PdtFNo, "04  " & Format_DP(6, 2, TTJ(3)))

        'Ver9.1.2● [No.302] 中詰砂　と　目詰砂との重量計算式は下記のとおりです。　Ｈ29/10/13
        PrintLine(PdtFNo, "11  " & Format_DP(7, 3, gAtu.Ballast1))
        PrintLine(PdtFNo, "12  " & Format_DP(6, 2, TTJ(7)))

        PrintLine(PdtFNo, "20  " & Format_DP(7, 3, gAtu.Ballast2))
        PrintLine(PdtFNo, "21  " & Format_DP(6, 2, TTJ(10)))

        PrintLine(PdtFNo, "06  " & Format_DP(7, 3, gAtu.Tei))
        PrintLine(PdtFNo, "07  " & Format_DP(6, 2, TTJ(1)))
        ' The absolute value of U(20) printed here as field 10 is reused as the D' term in every
        ' chamber line below.
        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Math.Abs(U(20))))

        'Ver9.4.3 上フに対応
        For k = 0 To If(KanSw = 0, RNumA, RNum1) - 1

            ' For each chamber, one L1 line shows D = D' + 積載荷重 with an optional extra self-weight
            ' term from Extra自重改.
            PrintLine(PdtFNo, "$0  L1.pfm")

            ' Three cases are distinguished: a magnitude below 0.001 omits the term, a value above
            ' -0.0001 is shown as "+x", and anything else is shown as "- |x|". For example, -1.2
            ' prints "- 1.2", and the total still adds -1.2. In every case the printed total is
            ' |U(20)| + g積K + the extra weight.
            If Math.Abs(Extra自重改(k, KanSw)) < 0.001 Then
                '自重なし
                PrintLine(PdtFNo, "00        " & KNum(k) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(HW, k, KanSw)) _
                     & "              = " & Format_DP(8, KetaKSw, Math.Abs(U(20)) + g積K(HW, k, KanSw)) & "(kN/m$U2$Z)")
            ElseIf Extra自重改(k, KanSw) > -0.0001 Then
                '自重が＋
                PrintLine(PdtFNo, "00        " & KNum(k) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(HW, k, KanSw)) _
                              & " +" & Format_DP(8, KetaKSw, Extra自重改(k, KanSw)) & "    = " & Format_DP(8, KetaKSw, Math.Abs(U(20)) + g積K(HW, k, KanSw) + Extra自重改(k, KanSw)) _
                              & "(kN/m$U2$Z)")
            Else
                '自重が‐
                PrintLine(PdtFNo, "00        " & KNum(k) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(HW, k, KanSw)) _
              & " -" & Format_DP(8, KetaKSw, Math.Abs(Extra自重改(k, KanSw))) & "    = " & Format_DP(8, KetaKSw, Math.Abs(U(20)) + g積K(HW, k, KanSw) + Extra自重改(k, KanSw)) _
              & "(kN/m$U2$Z)")

            End If

        Next k
        'Ver9.4.3 2012/01/26
        ' フーチングを持っている時



        If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then

            ' The footing block appears only if at least one side has Futype = 1, and each side is
            ' then printed independently.
            PrintLine(PdtFNo, "$0  L3.pfm")

            PrintLine(PdtFNo, "01      自重－フーチング")
            If 摩完底Sw = 0 Then
                PrintLine(PdtFNo, "02        自重＋摩擦増大マット＋積載荷重")
            Else
                PrintLine(PdtFNo, "02        自重＋積載荷重")
            End If

            ' Side 0 labels run tip then root, and fields 04/05 print FuSen then FuTuke to match
            ' that order; side 1 below reverses both.
            If gAtu.Futype(KanSw, 0) = 1 Then
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFNo, "$0  完底2Mat.pfm")
                    PrintLine(PdtFNo, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFNo, "$0  完底2.pfm")
                End If

                If 係防Sw = 1 Then
                    PrintLine(PdtFNo, "00  海側先端")
                    PrintLine(PdtFNo, "01  海側付根")
                Else
                    PrintLine(PdtFNo, "00  港外側先端")
                    PrintLine(PdtFNo, "01  港外側付根")
                End If

                PrintLine(PdtFNo, "04  " & Format_DP(7, 3, gAtu.FuSen(KanSw, 0)))
                PrintLine(PdtFNo, "05  " & Format_DP(7, 3, gAtu.FuTuke(KanSw, 0)))
                PrintLine(PdtFNo, "06  " & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFNo, "07  " & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFNo, "08  " & Format_DP(8, 3, g積F(HW, 0)))
                PrintLine(PdtFNo, "09  " & Format_DP(8, 3, g積F(HW, 1)))

                ' Side 0 totals pair U(30) and U(31) with g積F(HW, 0) and g積F(HW, 1); side 1 uses
                ' U(32), U(33) and g積F indices 2 and 3.
                PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Math.Abs(U(30)) + g積F(HW, 0)))
                PrintLine(PdtFNo, "13  " & Format_DP(8, KetaKSw, Math.Abs(U(31)) + g積F(HW, 1)))

            End If

            ' Side 1 repeats the side-0 layout but prints root before tip, so FuTuke comes first
            ' here.
            If gAtu.Futype(KanSw, 1) = 1 Then
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFNo, "$0  完底2Mat.pfm")
                    PrintLine(PdtFNo, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFNo, "$0  完底2.pfm")
                End If

                If 係防Sw = 1 Then
                    PrintLine(PdtFNo, "00  陸側付根")
                    PrintLine(PdtFNo, "01  陸側先端")
                Else
                    PrintLine(PdtFNo, "00  港内側付根")
                    PrintLine(PdtFNo, "01  港内側先端")
                End If


                PrintLine(PdtFNo, "04  " & Format_DP(7, 3, gAtu.FuTuke(KanSw, 1)))
                PrintLine(PdtFNo, "05  " & Format_DP(7, 3, gAtu.FuSen(KanSw, 1)))
                PrintLine(PdtFNo, "06  " & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFNo, "07  " & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFNo, "08  " & Format_DP(8, 3, g積F(HW, 2)))
                PrintLine(PdtFNo, "09  " & Format_DP(8, 3, g積F(HW, 3)))

                PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Math.Abs(U(32)) + g積F(HW, 2)))
                PrintLine(PdtFNo, "13  " & Format_DP(8, KetaKSw, Math.Abs(U(33)) + g積F(HW, 3)))

            End If

        End If

        'Ver13.0.1 対応 他外力は合成荷重の後で計算する
        If g他外力Name <> "" Then
            ' The other-external-force section is written only when g他外力Name is non-empty, and the
            ' same condition controls its diagram further down.
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00      " & g他外力Name)
            'Ver13.0.1 対応 他外力は合成荷重の後で計算する
            If KanSw = 0 Then
                For k = 0 To RNumA - 1
                    ' A chamber row appears when either P1 or P2 exceeds 0.0001. The footing
                    ' rows below appear when either one does.
                    If (Math.Abs(g他外力法直底.P1(k)) > 0.0001) Or (Math.Abs(g他外力法直底.P2(k)) > 0.0001) Then
                        'Ver9.4.3 中間対応
                        PrintLine(PdtFNo, "$0  完底他.pfm")
                        PrintLine(PdtFNo, "00  " & KNum(k))
                        PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, g他外力法直底.P1(k)))
                        PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, g他外力法直底.P2(k)))

                    End If
                Next k

                ' The outer test is true when any footing P1 or P2 exceeds 0.0001 in magnitude.
                ' Each side is then re-tested so that only the side whose own values exceed the
                ' threshold gets a 完底他 block.
                If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                    If (Math.Abs(g他外力法直フ.P1(0)) > 0.0001) Or (Math.Abs(g他外力法直フ.P2(0)) > 0.0001) Or _
                      ((Math.Abs(g他外力法直フ.P1(1)) > 0.0001) Or Math.Abs(g他外力法直フ.P2(1)) > 0.0001) Then
                        If gAtu.Futype(KanSw, 0) = 1 Then
                            If (Math.Abs(g他外力法直フ.P1(0)) > 0.0001) Or (Math.Abs(g他外力法直フ.P2(0)) > 0.0001) Then
                                PrintLine(PdtFNo, "$0  完底他.pfm")
                                'Ver 1.0.0 対応
                                PrintLine(PdtFNo, "00  " & H2Name(0) & "フーチング")

                                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, g他外力法直フ.P1(0)))
                                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, g他外力法直フ.P2(0)))
                            End If
                        End If
                        If gAtu.Futype(KanSw, 1) = 1 Then
                            If (Math.Abs(g他外力法直フ.P1(1)) > 0.0001) Or (Math.Abs(g他外力法直フ.P2(1)) > 0.0001) Then
                                PrintLine(PdtFNo, "$0  完底他.pfm")
                                'Ver 1.0.0 対応
                                PrintLine(PdtFNo, "00  " & H2Name(1) & "フーチング")

                                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, g他外力法直フ.P1(1)))
                                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, g他外力法直フ.P2(1)))
                            End If
                        End If

                    End If
                End If

            Else
                ' For KanSw other than 0, only chamber rows from g他外力法平底 are printed, with no
                ' footing rows.
                For k = 0 To RNum1 - 1
                    If (Math.Abs(g他外力法平底.P1(k)) > 0.0001) Or (Math.Abs(g他外力法平底.P2(k)) > 0.0001) Then
                        PrintLine(PdtFNo, "$0  完底他.pfm")
                        PrintLine(PdtFNo, "00  " & KNum(k))
                        PrintLine(PdtFNo, "01  " & Format_DP(8, KetaKSw, g他外力法平底.P1(k)))
                        PrintLine(PdtFNo, "02  " & Format_DP(8, KetaKSw, g他外力法平底.P2(k)))
                    End If
                Next k
            End If


        End If

        ' TKI08 is set up with SetIti and then Clone with gTKI08 before its Flag is read. A Flag
        ' below 0 skips the conversion to uniform and triangular loads done by Tei換算.
        Dim TKI08 As HensuC.TKIBody
        Call TKI08.SetIti(gTKI0, gBKI0, KanSw)
        Call TKI08.Clone(gTKI08)

        If TKI08.Flag > -1 Then
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00      合成荷重の不規則な形状を等分布荷重および三角形分布荷重に換算する")
            Call Tei換算(TKI08, TKI08.Flag, PdtFNo, KanSw)

        End If

        '概略図
        GaikDrawK = 1

        Xk2 = 500
        Yk2 = 1000

        ' The file name combines single digits of Sw and KanSw; for example Sw = 5 and KanSw = 1
        ' give "KB底W51.pzk". The same name is written to PdtFNo so that the main output refers to
        ' the diagram.
        DrawingsPath = "KB底W" & Format(Sw, "0") & Format(KanSw, "0") & ".pzk"
        'Ver8.9.2 根巻コンの概略図を出力
        PrintLine(PdtFNo, "$0                   " & DrawingsPath)

        Dim GaikFNo As Integer
        GaikFNo = FreeFile()

        ' OpenMode.Output replaces any existing file of that name in APP_PATH; FreeFile supplies
        ' the number, and it is released by FileClose at the end.
        FileOpen(GaikFNo, APP_PATH & "\" & DrawingsPath, OpenMode.Output)

        PrintLine(GaikFNo, DrawingsPath & "  " & "β版")
        PrintLine(GaikFNo, "46 65")

        Dim Span As Double
        ' Span scales the full base width g底全(KanSw) to 3000 drawing units; for example a width of
        ' 12 gives 3000 / 12 = 250 before funMarume is applied with 0.001 and 0. A zero width
        ' would make this division non-finite.
        Span = Marume.funMarume(3000 / g底全(KanSw), 0.001, 0)


        Dim Space As String
        Space = " "
        X2 = 100
        Y2 = 300
        PrintLine(GaikFNo, "K " & Format(X2, "0") & Space & Format(Y2, "0") & Space & Format(100, "0") & Space & Format(100, "0") & " 0 3")
        PrintLine(GaikFNo, "荷重図")

        'Ver8.1
        Call 底外形図(GaikFNo, Xk2, Yk2, GaikDrawK, Span, KanSw)

        ' Yk2 is the running vertical position, and each diagram is placed below the previous one.
        Yk2 = Yk2 + 400 * GaikDrawK

        '合成荷重を表示

        'Ver8.1
        Call 底荷図(GaikFNo, "+", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI04, "", "底版反力", "   Ｒ", "", KanSw)
        ' The step down is the previous diagram's Max × PTHi × GaikDrawK plus a gap; for example
        ' Max 50 with PTHi 2 and GaikDrawK 1 adds 100 + 400 = 500.
        Yk2 = Yk2 + gTKI04.Max * PTHi * GaikDrawK + 400 * GaikDrawK

        ' The next diagram's |Min| × PTHi × GaikDrawK is added before it is drawn, so its negative
        ' part does not overlap the diagram above.
        Yk2 = Yk2 + Math.Abs(gTKI07.Min) * PTHi * GaikDrawK
        'Ver8.1
        Call 底荷図(GaikFNo, "+", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI07, "", " 揚圧力", "   Ｕ", "", KanSw)

        Yk2 = Yk2 + gTKI07.Max * PTHi * GaikDrawK + 400 * GaikDrawK
        Call 底荷図(GaikFNo, "", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI21, "", " 静水圧", "   Ｆ", "", KanSw)


        'Ver6.4
        Yk2 = Yk2 + U(21) * PTHi * GaikDrawK + Math.Abs(gTKI20.Min) * PTHi * GaikDrawK + 200 * GaikDrawK
        ' The height reserved for the hydrostatic diagram above uses U(21) rather than gTKI21.Max,
        ' followed by room for gTKI20's negative part and a 200 gap.
        Call 底荷図(GaikFNo, "-", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI20, "  自重", "積載荷重", "   Ｄ ", "", KanSw)

        If g他外力Name <> "" Then
            ' The E diagram is drawn only when another external force is named, and its Max is
            ' added inside this block; otherwise no space is reserved for it.
            Yk2 = Yk2 + Math.Abs(gTKIETC.Min) * PTHi * GaikDrawK + 450 * GaikDrawK
            Call 底荷図(GaikFNo, "+", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKIETC, "", g他外力Name, "   Ｅ", "", KanSw)
            Yk2 = Yk2 + gTKIETC.Max * PTHi * GaikDrawK
        End If


        ' Space for the combined-load diagram's negative part and a 450 gap is added whether or
        ' not the E diagram was drawn.
        Yk2 = Yk2 + Math.Abs(gTKI08.Min) * PTHi * GaikDrawK + 450 * GaikDrawK

        'Ver13.0.1 対応 他外力は合成荷重の後で計算する
        If g他外力Name <> "" Then
            ' Only the caption differs: the formula includes +Ｅ exactly when the other external
            ' force was included above.
            Call 底荷図(GaikFNo, "+", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI08, "", "合成荷重", "Ｗ'=Ｒ+Ｕ+Ｆ+Ｄ+Ｅ", "", KanSw)
        Else
            Call 底荷図(GaikFNo, "+", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI08, "", "合成荷重", "Ｗ'=Ｒ+Ｕ+Ｆ+Ｄ", "", KanSw)
        End If

        ' A single step combines the combined-load diagram's Max, a 400 gap and the design-load
        ' diagram's negative part.
        Yk2 = Yk2 + gTKI08.Max * PTHi * GaikDrawK + 400 * GaikDrawK + Math.Abs(gTKI09.Min) * PTHi * GaikDrawK

        Call 底荷図(GaikFNo, "+S", Xk2, Yk2, GaikDrawK, Span, PTHi, gTKI09, "", "設計荷重", "   Ｗ", "", KanSw)

        ' The diagram file is closed only here, so every write to GaikFNo must come before this
        ' line.
        FileClose(GaikFNo)

    End Function

End Module
