' Writes one load case for a bottom slab in two forms: template-tagged lines into the already-open
' report file PdtFN, and a separate drawing file (.pzk) under APP_PATH whose name is also written
' into the report. Almost every value comes from module-level state (gAtu, TTJ, U, g積K, g積F,
' gHanK, gWL, the gTKI* load shapes and others), so those must be filled for the same
' LSw/DLSw/JKSw before the call. Each report block is a "$0  <name>.pfm" line followed by "NN
' value" lines keyed by two-digit field codes, so line order within a block matters. The drawing
' part stacks diagrams downward by advancing 寸法線y past each one before and after calling 底外形図 and
' 底荷図.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module mdlZuTei

    ''' <summary>
    ''' LSw picks the state label and the row of gTKIGou, gTKISet and gHanK, DLSw the water level,
    ''' and JKSw whether surcharge applies. PdtFN must already be open and is left open; the drawing
    ''' file is opened and closed here.
    ''' </summary>
    Public Function KeiJyou_View(ByVal LSw As Integer, ByVal DLSw As Integer, ByVal JKSw As Integer, ByVal PdtFN As Integer)

        Dim ii As Integer
        Dim dn As Integer
        Dim WLあ As String, 上載あ As String
        Dim SEKEI As Integer
        Dim Seikei0 As String
        Dim FutaJyou As String
        Dim FN As Integer
        Dim x, y As Integer
        Dim i As Integer
        Dim gTKI As HensuC.TKIBody

        ' dn stays 0 for the whole call, so every dn-indexed lookup reads row 0, the file name
        ' ends in 0, and the slit block only depends on SlitSw.
        dn = 0

        ' Eight compartment labels indexed by compartment number; the loops over RNumA index this
        ' array, so RNumA above 8 would go out of range.
        Dim Koubetu(7) As String
        Koubetu(0) = "Ａ室"
        Koubetu(1) = "Ｂ室"
        Koubetu(2) = "Ｃ室"
        Koubetu(3) = "Ｄ室"
        Koubetu(4) = "Ｅ室"
        Koubetu(5) = "Ｆ室"
        Koubetu(6) = "Ｇ室"
        Koubetu(7) = "Ｈ室"
        '----水位---
        If KeiExtendSw = 0 Then
            WLあ = ""
            上載あ = ""
        Else
            ' A DLSw other than 0, 1 or 2 (or a JKSw other than 0 or 1) leaves the string Nothing,
            ' which concatenates as empty. With KeiExtendSw = 0 both stay empty and the heading
            ' shows only the state label.
            If DLSw = 0 Then
                WLあ = "H.W.L"
            ElseIf DLSw = 1 Then
                WLあ = "L.W.L"
            ElseIf DLSw = 2 Then
                WLあ = gWL.XWLName
            End If
            '----上載---
            If JKSw = 0 Then
                上載あ = "上載なし"
            ElseIf JKSw = 1 Then
                上載あ = "上載あり"
            End If
        End If

        PrintLine(PdtFN, "$1  L3.pfm")
        ' 設計Sw = 1 and 設計Sw = 0 print different state wording for LSw = 0 and different headings
        ' for the combination line.
        If 設計Sw = 1 Then
            If LSw = 0 Then
                Seikei0 = "永続状態"
            Else
                Seikei0 = "引波時"
            End If
            PrintLine(PdtFN, "00    " & Seikei0 & "  " & WLあ & "  " & 上載あ)
            PrintLine(PdtFN, "01    荷重の組み合わせ")
        Else
            If LSw = 0 Then
                Seikei0 = "常時"
            Else
                Seikei0 = "引波時"
            End If
            PrintLine(PdtFN, "00    " & Seikei0 & "  " & WLあ & "  " & 上載あ)
            PrintLine(PdtFN, "01    荷重の組み合わせ(設計荷重)")
        End If

        PrintLine(PdtFN, "$0  完底1.pfm")
        ' The extra "40" term and the longer formula text appear only when 摩完底Sw = 0. Each
        ' component below is a gAtu value paired with a TTJ entry in fixed field pairs (00/01,
        ' 03/04, 11/12, 20/21, 06/07).
        If 摩完底Sw = 0 Then
            PrintLine(PdtFN, "30  D'= ふた + 中詰砂 + バラスト材 + 底版 + 摩擦増大マット")
            PrintLine(PdtFN, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
        Else
            PrintLine(PdtFN, "30  D'= ふた + 中詰砂 + バラスト材 + 底版")
        End If
        PrintLine(PdtFN, "00  " & Format_DP(7, 3, gAtu.Futa))
        PrintLine(PdtFN, "01  " & Format_DP(6, 2, TTJ(2)))
        PrintLine(PdtFN, "03  " & Format_DP(7, 3, gAtu.Suna))
        PrintLine(PdtFN, "04  " & Format_DP(6, 2, TTJ(3)))
        PrintLine(PdtFN, "11  " & Format_DP(7, 3, gAtu.Ballast1))
        PrintLine(PdtFN, "12  " & Format_DP(6, 2, TTJ(7)))
        PrintLine(PdtFN, "20  " & Format_DP(7, 3, gAtu.Ballast2))
        PrintLine(PdtFN, "21  " & Format_DP(6, 2, TTJ(10)))
        PrintLine(PdtFN, "06  " & Format_DP(7, 3, gAtu.Tei))
        PrintLine(PdtFN, "07  " & Format_DP(6, 2, TTJ(1)))

        ' Field 10 is |U(20)|, the D' total that each compartment line below starts from.
        PrintLine(PdtFN, "10  " & Format_DP(8, KetaKSw, System.Math.Abs(U(20))))

        For ii = 0 To RNumA - 1
            PrintLine(PdtFN, "$0  L1.pfm")
            ' Below 0.001 in size the extra term is left out. Otherwise its sign picks "+" or "-"
            ' with the absolute value, while the total adds the signed value. Example: U(20) =
            ' -50, g積K = 10, Extra = -2 prints "50 + 10 - 2 = 58".
            If System.Math.Abs(Extra自重改(ii, dn)) < 0.001 Then
                PrintLine(PdtFN, "00        " & Koubetu(ii) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, System.Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(DLSw, ii, dn)) & "              = " & Format_DP(8, KetaKSw, System.Math.Abs(U(20)) + g積K(DLSw, ii, dn)) & "(kN/m$U2$Z)")
            Else
                ' Values between -0.001 and -0.0001 are already caught above, so this branch
                ' effectively sees values of at least 0.001.
                If Extra自重改(ii, dn) > -0.0001 Then
                    PrintLine(PdtFN, "00        " & Koubetu(ii) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, System.Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(DLSw, ii, dn)) & " +" & Format_DP(8, KetaKSw, Extra自重改(ii, dn)) & "    = " + Format_DP(8, KetaKSw, System.Math.Abs(U(20)) + g積K(DLSw, ii, dn) + Extra自重改(ii, dn)) & "(kN/m$U2$Z)")
                Else
                    PrintLine(PdtFN, "00        " & Koubetu(ii) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, System.Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(DLSw, ii, dn)) & " -" & Format_DP(8, KetaKSw, System.Math.Abs(Extra自重改(ii, dn))) & "    = " + Format_DP(8, KetaKSw, System.Math.Abs(U(20)) + g積K(DLSw, ii, dn) + Extra自重改(ii, dn)) & "(kN/m$U2$Z)")
                End If
            End If
        Next

        '=====（完底）遊水部
        If SlitSw = 1 And dn = 0 Then
            ' The slit block reads the Y variants of gAtu, the load of compartment 0 only, and
            ' U(36) as its total.
            PrintLine(PdtFN, "$0  完底遊水部.pfm")
            PrintLine(PdtFN, "00  " & Format_DP(7, 3, gAtu.FutaY))
            PrintLine(PdtFN, "01  " & Format_DP(6, 2, TTJ(2)))
            PrintLine(PdtFN, "30  " & Format_DP(6, 2, TTJ(5)))
            PrintLine(PdtFN, "03  " & Format_DP(7, 3, gAtu.SunaY))
            PrintLine(PdtFN, "04  " & Format_DP(6, 2, TTJ(4)))
            PrintLine(PdtFN, "11  " & Format_DP(7, 3, gAtu.Ballast1Y))
            PrintLine(PdtFN, "12  " & Format_DP(6, 2, TTJ(6)))
            PrintLine(PdtFN, "20  " & Format_DP(7, 3, gAtu.Ballast2Y))
            PrintLine(PdtFN, "21  " & Format_DP(6, 2, TTJ(9)))
            PrintLine(PdtFN, "06  " & Format_DP(7, 3, gAtu.Tei))
            PrintLine(PdtFN, "07  " & Format_DP(6, 2, TTJ(1)))

            PrintLine(PdtFN, "09  " & Format_DP(8, 3, g積K(DLSw, 0, 0)))
            PrintLine(PdtFN, "10  " & Format_DP(8, KetaKSw, System.Math.Abs(U(36))))

        End If

        ' The footing heading is printed once if either side has Futype = 1; each side then gets
        ' its own block.
        If gAtu.Futype(dn, 0) = 1 Or gAtu.Futype(dn, 1) = 1 Then
            PrintLine(PdtFN, "$0  L3.pfm")
            PrintLine(PdtFN, "01      自重－フーチング")
            If 摩完底Sw = 0 Then
                PrintLine(PdtFN, "02        自重＋摩擦増大マット＋積載荷重")
            Else
                PrintLine(PdtFN, "02        自重＋積載荷重")
            End If

            If gAtu.Futype(dn, 0) = 1 Then
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFN, "$0  完底2Mat.pfm")
                    PrintLine(PdtFN, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFN, "$0  完底2.pfm")
                End If
                PrintLine(PdtFN, "00  " & H2Name(0) & "先端")
                PrintLine(PdtFN, "01  " & H2Name(0) & "付根")
                PrintLine(PdtFN, "04  " & Format_DP(7, 3, gAtu.FuSen(dn, 0)))
                PrintLine(PdtFN, "05  " & Format_DP(7, 3, gAtu.FuTuke(dn, 0)))
                PrintLine(PdtFN, "06  " & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFN, "07  " & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFN, "08  " & Format_DP(8, 3, g積F(DLSw, 0)))
                PrintLine(PdtFN, "09  " & Format_DP(8, 3, g積F(DLSw, 1)))
                ' Fields 12 and 13 add the footing load to the magnitude of U(30)/U(31). For
                ' example, U(30) = -40 and g積F = 5 give 45.
                PrintLine(PdtFN, "12  " & Format_DP(8, KetaKSw, System.Math.Abs(U(30)) + g積F(DLSw, 0)))
                PrintLine(PdtFN, "13  " & Format_DP(8, KetaKSw, System.Math.Abs(U(31)) + g積F(DLSw, 1)))
            End If

            If gAtu.Futype(dn, 1) = 1 Then
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFN, "$0  完底2Mat.pfm")
                    PrintLine(PdtFN, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFN, "$0  完底2.pfm")
                End If
                ' Side 1 lists root before tip, with FuTuke before FuSen, U(32)/U(33) and g積F
                ' indices 2/3. This mirrors side 0, so fields 00, 04, 08 and 12 always describe
                ' the same end.
                PrintLine(PdtFN, "00  " & H2Name(1) & "付根")
                PrintLine(PdtFN, "01  " & H2Name(1) & "先端")
                PrintLine(PdtFN, "04  " & Format_DP(7, 3, gAtu.FuTuke(dn, 1)))
                PrintLine(PdtFN, "05  " & Format_DP(7, 3, gAtu.FuSen(dn, 1)))
                PrintLine(PdtFN, "06  " & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFN, "07  " & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFN, "08  " & Format_DP(8, 3, g積F(DLSw, 2)))
                PrintLine(PdtFN, "09  " & Format_DP(8, 3, g積F(DLSw, 3)))
                PrintLine(PdtFN, "12  " & Format_DP(8, KetaKSw, System.Math.Abs(U(32)) + g積F(DLSw, 2)))
                PrintLine(PdtFN, "13  " & Format_DP(8, KetaKSw, System.Math.Abs(U(33)) + g積F(DLSw, 3)))
            End If
        End If

        ' SEKEI indexes gHanK. Without KeiExtendSw it is LSw. Otherwise LSw 0 or 1 give 5*DLSw+LSw
        ' (DLSw = 1, LSw = 1 gives 6), and any other LSw gives 5*DLSw+LSw+1 (DLSw = 2, LSw = 2
        ' gives 13).
        If KeiExtendSw = 0 Then
            SEKEI = LSw
        ElseIf LSw = 0 Or LSw = 1 Then
            SEKEI = 5 * DLSw + LSw
        ElseIf LSw = 2 Or 3 Then
            SEKEI = 5 * DLSw + LSw + 1
        End If

        PrintLine(PdtFN, "$0  完底4.pfm")
        PrintLine(PdtFN, "10  " & gNameL1 & " D0")

        PrintLine(PdtFN, "00  " & H2Name(0))
        PrintLine(PdtFN, "01  " & H2Name(1))
        ' Muki = 1 puts Min under the H2Name(0) end (field 02) and Max under H2Name(1); any other
        ' Muki swaps them.
        If gHanK(SEKEI, JKSw).Muki = 1 Then
            PrintLine(PdtFN, "02  " & Format_DP(7, KetaKSw, gHanK(SEKEI, JKSw).Min))
            PrintLine(PdtFN, "03  " & Format_DP(7, KetaKSw, gHanK(SEKEI, JKSw).Max))

        Else
            PrintLine(PdtFN, "02  " & Format_DP(7, KetaKSw, gHanK(SEKEI, JKSw).Max))
            PrintLine(PdtFN, "03  " & Format_DP(7, KetaKSw, gHanK(SEKEI, JKSw).Min))
        End If
        PrintLine(PdtFN, "04  " & Format_DP(7, 3, gHanK(SEKEI, JKSw).Haba))

        PrintLine(PdtFN, "$0  完底3.pfm")
        ' With WLあ empty the label reads "R.W.L(時)".
        PrintLine(PdtFN, "00  R.W.L(" & WLあ & "時)")
        PrintLine(PdtFN, "01  R.W.L")
        PrintLine(PdtFN, "02  " & Format_DP(7, 3, gWL.RWL(DLSw)))
        PrintLine(PdtFN, "03  " & Format_DP(7, 3, gKKatan))
        PrintLine(PdtFN, "04  " & Format_DP(6, 2, TTJ(5)))
        PrintLine(PdtFN, "05  " & Format_DP(8, KetaKSw, U(21)))

        ' The uplift block and the later uplift diagram appear only for 設計Sw = 0 with LSw = 1.
        Dim 永続揚圧Sw As Integer
        永続揚圧Sw = 0
        If 設計Sw = 0 And LSw = 1 Then 永続揚圧Sw = 1
        If 永続揚圧Sw = 1 Then
            PrintLine(PdtFN, "$0  完底7.pfm")
            PrintLine(PdtFN, "00  " & Format_DP(8, KetaKSw, YoKei1(DLSw, JKSw, 1)))
        End If

        PrintLine(PdtFN, "$0  L1.pfm")
        PrintLine(PdtFN, "00      上載荷重－隔室")
        Dim dJoW As Double, Joint As Integer

        ' The per-compartment surcharge is always JK_Jo_底 when KeiExtendSw = 0. In extended mode,
        ' JKSw = 0 forces 0, and LSw = 1 with Jo引波Sw = 1 switches to JK_Ji_底.
        For ii = 0 To RNumA - 1
            If KeiExtendSw = 0 Then
                dJoW = JK_Jo_底(DLSw, ii)
            Else
                If JKSw = 0 Then
                    dJoW = 0
                Else
                    dJoW = JK_Jo_底(DLSw, ii)
                    If LSw = 1 And Jo引波Sw = 1 Then
                        dJoW = JK_Ji_底(DLSw, ii)
                    End If
                End If
            End If


            PrintLine(PdtFN, "$0  完底5.pfm")
            PrintLine(PdtFN, "01  " & Koubetu(ii))
            PrintLine(PdtFN, "00  " & Format_DP(8, KetaKSw, dJoW))
        Next

        If gAtu.Futype(dn, 0) = 1 Or gAtu.Futype(dn, 1) = 1 Then
            ' ww holds the four footing ends: 0 and 1 are side 0 tip and root, 2 and 3 are side 1
            ' root and tip. They are chosen by the same rules as the compartment surcharge, with
            ' g上JoF/g上JiF.
            Dim ww(3) As Double
            PrintLine(PdtFN, "$0  L1.pfm")
            PrintLine(PdtFN, "00      上載荷重－フーチング")
            For Joint = 0 To 3
                If KeiExtendSw = 0 Then
                    ww(Joint) = g上JoF(DLSw, Joint)
                Else
                    If JKSw = 0 Then
                        ww(Joint) = 0
                    Else
                        ww(Joint) = g上JoF(DLSw, Joint)
                        If LSw = 1 And Jo引波Sw = 1 Then
                            ww(Joint) = g上JiF(DLSw, Joint)
                        End If
                    End If
                End If
            Next

            If gAtu.Futype(dn, 0) = 1 Then
                PrintLine(PdtFN, "$0  完底6.pfm")
                PrintLine(PdtFN, "00  " & H2Name(0) & "先端")
                PrintLine(PdtFN, "01  " & H2Name(0) & "付根")
                PrintLine(PdtFN, "04  " & Format_DP(8, KetaKSw, ww(0)))
                PrintLine(PdtFN, "05  " & Format_DP(8, KetaKSw, ww(1)))

            End If

            If gAtu.Futype(dn, 1) = 1 Then
                PrintLine(PdtFN, "$0  完底6.pfm")
                PrintLine(PdtFN, "00  " & H2Name(1) & "付根")
                PrintLine(PdtFN, "01  " & H2Name(1) & "先端")
                PrintLine(PdtFN, "04  " & Format_DP(8, KetaKSw, ww(2)))
                PrintLine(PdtFN, "05  " & Format_DP(8, KetaKSw, ww(3)))

            End If
        End If

        ' An empty g他外力Name skips both this report section and the extra diagram and "E" terms in
        ' the drawing.
        If g他外力Name <> "" Then

            PrintLine(PdtFN, "$0  L1.pfm")
            PrintLine(PdtFN, "00      " & g他外力Name)
            For ii = 0 To RNumA - 1
                ' A compartment is listed when either end exceeds 0.0001 in size, as a footing
                ' below is.
                If Math.Abs(g他外力法直底.P1(ii)) > 0.0001 Or Math.Abs(g他外力法直底.P2(ii)) > 0.0001 Then
                    PrintLine(PdtFN, "$0  完底他.pfm")
                    PrintLine(PdtFN, "00  " & Koubetu(ii))
                    PrintLine(PdtFN, "01  " & Format_DP(8, KetaKSw, g他外力法直底.P1(ii)))
                    PrintLine(PdtFN, "02  " & Format_DP(8, KetaKSw, g他外力法直底.P2(ii)))
                End If
            Next

            If (gAtu.Futype(dn, 0) = 1 Or gAtu.Futype(dn, 1) = 1) Then
                ' The outer test skips the footing part when all four footing values are within
                ' 0.0001 of zero. Each side also needs its Futype = 1.
                If (math.abs(g他外力法直フ.P1(0)) > 0.0001 Or math.abs(g他外力法直フ.P2(0)) > 0.0001) Or _
                 (math.abs(g他外力法直フ.P1(1)) > 0.0001 Or math.abs(g他外力法直フ.P2(1)) > 0.0001) Then

                    If gAtu.Futype(dn, 0) = 1 AndAlso (math.abs(g他外力法直フ.P1(0)) > 0.0001 Or math.abs(g他外力法直フ.P2(0)) > 0.0001) Then
                        PrintLine(PdtFN, "$0  完底他.pfm")
                        PrintLine(PdtFN, "00  " & H2Name(0) & "フーチング")
                        PrintLine(PdtFN, "01  " & Format_DP(8, KetaKSw, g他外力法直フ.P1(0)))
                        PrintLine(PdtFN, "02  " & Format_DP(8, KetaKSw, g他外力法直フ.P2(0)))
                    End If

                    If gAtu.Futype(dn, 1) = 1 AndAlso (math.abs(g他外力法直フ.P1(1)) > 0.0001 Or math.abs(g他外力法直フ.P2(1)) > 0.0001) Then
                        PrintLine(PdtFN, "$0  完底他.pfm")
                        PrintLine(PdtFN, "00  " & H2Name(1) & "フーチング")
                        PrintLine(PdtFN, "01  " & Format_DP(8, KetaKSw, g他外力法直フ.P1(1)))
                        PrintLine(PdtFN, "02  " & Format_DP(8, KetaKSw, g他外力法直フ.P2(1)))
                    End If


                End If
            End If
        End If

        ' SetIti is called on gTKI before the shape from gTKIGou is cloned into it. Flag > -1
        ' gates both the conversion text and the combined diagram later.
        gTKI.SetIti(gTKI0, gBKI0, dn)
        gTKI.Clone(gTKIGou(LSw, 1))
        If gTKI.Flag > -1 Then
            PrintLine(PdtFN, "$0  L1.pfm")
            ' Only the heading differs by 設計Sw; Tei換算 receives the shape, its Flag, the report
            ' file and dn.
            If 設計Sw = 0 Then
                PrintLine(PdtFN, "00      " & gNameL1 & "の不規則な形状を等分布荷重および三角形分布荷重に換算する")
            Else
                PrintLine(PdtFN, "00      断面破壊の不規則な形状を等分布荷重および三角形分布荷重に換算する")
            End If

            Tei換算(gTKI, gTKI.Flag, PdtFN, dn)
        End If

        ' The second shape row (index 2) is converted and drawn only when 設計Sw = 1.
        If 設計Sw = 1 Then
            gTKI.Clone(gTKIGou(LSw, 2))
            If gTKI.Flag > -1 Then
                PrintLine(PdtFN, "$0  L1.pfm")
                PrintLine(PdtFN, "00      使用性の不規則な形状を等分布荷重および三角形分布荷重に換算する")
                Tei換算(gTKI, gTKI.Flag, PdtFN, dn)
            End If
        End If

        ' Every drawing offset below is multiplied by 用紙倍率, so at 1.00 the pixel counts are used
        ' as written; 寸法線x/y start the diagram column.
        Dim 用紙倍率 As Double
        Dim 寸法線x As Integer
        Dim 寸法線y As Integer

        用紙倍率 = 1.00
        寸法線x = 500
        寸法線y = 1000

        'ファイル作成
        FutaJyou = "K底X" + Format(LSw, "0") + Format(DLSw, "0") + Format(JKSw, "0") + Format(dn, "0") + ".pzk"

        ' The drawing file name joins the formatted digits of LSw, DLSw, JKSw and dn. For example,
        ' 1, 0, 1, 0 give "K底X1010.pzk", and the report records that name.
        PrintLine(PdtFN, "$0                   " + FutaJyou)

        ' The drawing file uses its own free file number so PdtFN stays untouched. Output mode
        ' replaces any existing file of that name.
        FN = FreeFile()

        FileOpen(FN, APP_PATH + "\" + FutaJyou, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

        '寸法
        PrintLine(FN, FutaJyou & "  β版") ' ファイルの名前
        ' The header is the file name line followed by a fixed size line.
        PrintLine(FN, "46 65") 'サイズ(幅 高さ)

        '１／Ｘにする
        Dim Xdiv_Soure As Double
        ' The horizontal scale is 3000 divided by g底全(dn), passed through Marume.funMarume with
        ' 0.001 and 0, and shared by every diagram in the file.
        Xdiv_Soure = Marume.funMarume(3000 / g底全(dn), 0.001, 0)

        ' 矢印長さHA is four times the integer-rounded gZM at scale 1. For example, gZM = 25 gives a
        ' gap of 100. It is the minimum spacing used around the lower diagrams, and 点切り在り서 is only
        ' the field separator of the "K" line.
        Dim 矢印長さWL As Integer
        Dim 点切り在り서 As String
        Dim 矢印長さHA As Integer


        '間隔は矢印間と矢印点切り間-----------------------------------------
        矢印長さWL = gZM * 用紙倍率
        点切り在り서 = " "
        矢印長さHA = CInt(矢印長さWL * 4 * 用紙倍率)

        ' x and y feed only the "K" line written next.
        x = 100
        y = 300

        '寸法
        PrintLine(FN, "K " & Format(x, "0") & 点切り在り서 & Format(y, "0") & 点切り在り서 & Format(100 * 用紙倍率, "0") & 点切り在り서 & Format(100 * 用紙倍率, "0") & " 0 3")

        ' The drawing title depends on both K2007Sw and 設計Sw.
        If K2007Sw = 1 And 設計Sw = 1 Then
            PrintLine(FN, "永続状態")
        Else
            PrintLine(FN, "荷重図")
        End If

        底外形図(FN, 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, 0)
        寸法線y = CInt(寸法線y + Math.Abs(gTKI20.Min) * PTHi * 用紙倍率 + 200 * 用紙倍率)

        底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI20, "  自重", _
                   "積載荷重", "   Ｄ", "", 0)

        寸法線y = CInt(寸法線y + 500 * 用紙倍率)
        底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKIHan, gNameL1, _
                   "底版反力", "   Ｄ\D0", "", 0)
        'フト底版の長さによって内水位の高さは変わる
        寸法線y = CInt(寸法線y + gTKIHan.Max * PTHi * 用紙倍率 + 400 * 用紙倍率)

        底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI21, "", _
                   " 静水圧", "   Ｆ", "", 0)
        寸法線y = CInt(寸法線y + Math.Abs(gTKI21.Max) * PTHi * 用紙倍率)

        ' The uplift diagram, like the other-force one, is drawn with "+" and dn; the other
        ' diagrams pass "" and 0.
        If 永続揚圧Sw = 1 Then
            寸法線y = CInt(寸法線y + Math.Abs(gTKI07.Min) * PTHi * 用紙倍率 + 矢印長さHA)
            底荷図(FN, "+", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI07, "", _
                  " 揚圧力", "   Ｕ", "", dn)
            寸法線y = CInt(寸法線y + gTKI07.Max * PTHi * 用紙倍率 + 矢印長さHA)
        End If

        寸法線y = CInt(寸法線y + Math.Abs(gTKI22.Min) * PTHi * 用紙倍率 + 矢印長さHA)

        底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI22, "", _
                "上載荷重", "   Ｗ", "", 0)
        寸法線y = CInt(寸法線y + 200 * 用紙倍率)

        '他外力   底荷図を書く
        If g他外力Name <> "" Then
            寸法線y = CInt(寸法線y + Math.Abs(gTKIETC.Min) * PTHi * 用紙倍率 + 矢印長さHA)
            底荷図(FN, "+", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKIETC, "", _
               g他外力Name, "   Ｅ", "", dn)
            寸法線y = CInt(寸法線y + gTKIETC.Max * PTHi * 用紙倍率 + 矢印長さHA)
        End If

        ' SetuGR holds the titles and GousetuGR the combination formula text for the pair of
        ' combined (gTKIGou) and set (gTKISet) diagrams of each state.
        Dim GousetuGR() As String
        Dim SetuGR() As String
        ReDim GousetuGR(3)
        ReDim SetuGR(3)

        ' For 設計Sw = 0 no formulas are built, and only the second and fourth titles are filled.
        If 設計Sw = 0 Then
            SetuGR(0) = ""
            SetuGR(1) = "合成荷重"
            SetuGR(2) = ""
            SetuGR(3) = "設計荷重"


            For i = 0 To 3
                GousetuGR(i) = ""
            Next

        Else
            SetuGR(0) = "合成荷重"
            SetuGR(1) = " 断面破壊"
            SetuGR(2) = "設計荷重"
            If K2007Sw = 1 And 設計Sw = 1 Then
                SetuGR(2) = "永続状態"
            End If

            SetuGR(3) = " 断面破壊"
            For i = 0 To 1
                ' Each state gets two formula strings from the Ke.J factors. For example, JiJu =
                ' 1.1 and Han = 1.0 give " 1.1D+1.0D\D0". The second string gets an E term: g他外力G1
                ' for state 0 and a fixed 1.0 for state 1.
                GousetuGR(2 * i) = " " + Format(Ke.J.JiJu(i), "0.0") + "D+" + Format(Ke.J.Han(i), "0.0") + "D\D0"
                GousetuGR(2 * i + 1) = "+" + Format(Ke.J.SeiSui(i), "0.0") + "F" + "+" + Format(Ke.J.Jyousai(i), "0.0") + "W"
                If g他外力Name <> "" Then
                    If (i = 0) Then
                        GousetuGR(2 * i + 1) += "+" & Format(g他外力G1, "0.0") & "E"
                    Else
                        GousetuGR(2 * i + 1) += "+1.0E"
                    End If
                End If
            Next
        End If

        ' The spacing above uses |Min| but at least 300, and the spacing below adds Max plus 300.
        gTKI.Clone(gTKIGou(LSw, 1))
        If gTKI.Flag > -1 Then
            If System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率 > 300 * 用紙倍率 Then
                寸法線y = CInt(寸法線y + System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率)
            Else
                寸法線y = CInt(寸法線y + 300 * 用紙倍率)
            End If
            底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI, SetuGR(0), SetuGR(1), GousetuGR(0), GousetuGR(1), 0)
            寸法線y = CInt(寸法線y + gTKI.Max * PTHi * 用紙倍率 + 300 * 用紙倍率)

            ' Clearing the formulas here means they print once, on the combined diagram. If Flag
            ' is -1 they stay set and appear on the set diagram instead.
            GousetuGR(0) = ""
            GousetuGR(1) = ""
        End If

        ' The set diagram is always drawn, spaced by |Min| or at least 矢印長さHA.
        gTKI.Clone(gTKISet(LSw, 1))

        If System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率 > 矢印長さHA Then
            寸法線y = CInt(寸法線y + System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率)
        Else
            寸法線y = CInt(寸法線y + 矢印長さHA)
        End If

        底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI, SetuGR(2), _
                 SetuGR(3), GousetuGR(0), GousetuGR(1), 0)
        寸法線y = CInt(寸法線y + gTKI.Max * PTHi * 用紙倍率 + 300 * 用紙倍率)

        '使用性時
        If 設計Sw = 1 Then

            ' The same pairing for the second shape row, using formulas 2 and 3 and the " 使用性"
            ' title.
            gTKI.Clone(gTKIGou(LSw, 2))
            If gTKI.Flag > -1 Then
                If System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率 > 矢印長さHA Then
                    寸法線y = CInt(寸法線y + System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率)
                Else
                    寸法線y = CInt(寸法線y + 矢印長さHA)
                End If

                底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI, SetuGR(0), _
                        " 使用性", GousetuGR(2), GousetuGR(3), 0)
                寸法線y = CInt(寸法線y + gTKI.Max * PTHi * 用紙倍率 + 300 * 用紙倍率)

                ' Cleared for the same reason as 0 and 1 above: the formula shows on only one
                ' diagram of the pair.
                GousetuGR(2) = ""
                GousetuGR(3) = ""
            End If
            gTKI.Clone(gTKISet(LSw, 2))

            If System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率 > 矢印長さHA Then
                寸法線y = CInt(寸法線y + System.Math.Abs(gTKI.Min) * PTHi * 用紙倍率)
            Else
                寸法線y = CInt(寸法線y + 矢印長さHA)
            End If


            底荷図(FN, "", 寸法線x, 寸法線y, 用紙倍率, Xdiv_Soure, PTHi, gTKI, SetuGR(2), _
                  " 使用性", GousetuGR(2), GousetuGR(3), 0)
        End If
        ' Only the drawing file is closed; PdtFN stays open for the caller.
        FileClose(FN)


    End Function

End Module
