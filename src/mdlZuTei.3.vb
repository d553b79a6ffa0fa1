' Writes one bottom-slab load section into the open report file PdtFNo and draws the matching load
' diagrams into a separate .pzk file. D0_View emits "$0"/"$1" lines that name a .pfm template,
' each followed by two-digit keyed lines that fill that template's fields. It then opens the .pzk
' file under APP_PATH and fills it through 底外形図 and 底荷図, moving a vertical cursor Dn2 down the
' page between diagrams. Sw selects the load case, KanSw the chamber labels and load arrays, and
' EizokuSw together with the shared 設計Sw the headings. All printed figures are read from shared
' state (gAtu, gWL, TTJ, U, g積K, g積F, gHanB, the gTKI diagrams and the g他外力 arrays), so that state
' must already hold results for the same Sw and KanSw.
Partial Module mdlZuTei

    ''' <summary>
    ''' Sw indexes the MSG0 titles and, through Sw Mod 4, the water-level slot. KanSw selects label
    ''' style, chamber count and array column. EizokuSw defaults to -1, and any negative value means
    ''' the combined wave-case set.
    ''' </summary>
    Public Function D0_View(ByVal PdtFNo As Integer, ByVal Sw As Integer, ByVal DaiSw As Integer, ByVal KanSw As Integer, Optional ByVal EizokuSw As Integer = -1)
        Dim MSG0(15) As String, MSG1(7) As String
        Dim NN1 As Integer, NN2 As Integer
        Dim Scale As Double, Dn1 As Integer, Dn2 As Integer, Dn3 As Integer
        Dim XFile_Name As String, KD0FNo As Integer, Junai As Double, XS As String
        Dim PLJ As Integer = 500 '19-PLの大きさと位置
        Dim PTi As Integer
        Dim I As Integer, J As Integer

        ' With 設計Sw = 0, or EizokuSw 0 or 1, only MSG0(0..3) are filled. The sixteen-title set is
        ' four groups of four (断面破壊 crest, 断面破壊 trough, 使用性 crest, 使用性 trough), each ordered
        ' H.W.L, L.W.L, XWL, 予備, so Sw Mod 4 is the water-level slot; e.g. Sw = 9 gives "使用性 …
        ' L.W.L".
        If 設計Sw = 0 Then
            MSG0(0) = "静穏時 H.W.L"
            MSG0(1) = "静穏時 L.W.L"
            MSG0(2) = "静穏時 " & gWL.XWLName
            MSG0(3) = "静穏時 予備"
        Else
            If EizokuSw = 0 Then
                MSG0(0) = "断面破壊 永続状態 H.W.L"
                MSG0(1) = "断面破壊 永続状態 L.W.L"
                MSG0(2) = "断面破壊 永続状態 " & gWL.XWLName
                MSG0(3) = "断面破壊 永続状態 予備"
            ElseIf EizokuSw = 1 Then
                MSG0(0) = "使用性 永続状態 H.W.L"
                MSG0(1) = "使用性 永続状態 L.W.L"
                MSG0(2) = "使用性 永続状態 " & gWL.XWLName
                MSG0(3) = "使用性 永続状態 予備"
            Else
                MSG0(0) = "断面破壊 " & Mj波の山M & " H.W.L"
                MSG0(1) = "断面破壊 " & Mj波の山M & " L.W.L"
                MSG0(2) = "断面破壊 " & Mj波の山M & " " & gWL.XWLName
                MSG0(3) = "断面破壊 " & Mj波の山M & " 予備"
                MSG0(4) = "断面破壊 " & Mj波の谷M & " H.W.L"
                MSG0(5) = "断面破壊 " & Mj波の谷M & " L.W.L"
                MSG0(6) = "断面破壊 " & Mj波の谷M & " " & gWL.XWLName
                MSG0(7) = "断面破壊 " & Mj波の谷M & " 予備"
                MSG0(8) = "使用性 " & Mj波の山M & " H.W.L"
                MSG0(9) = "使用性 " & Mj波の山M & " L.W.L"
                MSG0(10) = "使用性 " & Mj波の山M & " " & gWL.XWLName
                MSG0(11) = "使用性 " & Mj波の山M & " 予備"
                MSG0(12) = "使用性 " & Mj波の谷M & " H.W.L"
                MSG0(13) = "使用性 " & Mj波の谷M & " L.W.L"
                MSG0(14) = "使用性 " & Mj波の谷M & " " & gWL.XWLName
                MSG0(15) = "使用性 " & Mj波の谷M & " 予備"
            End If
        End If

        ' MSG1 holds eight chamber labels indexed by the chamber loop below: letters when KanSw =
        ' 0, numerals otherwise.
        If KanSw = 0 Then
            MSG1(0) = "Ａ室"
            MSG1(1) = "Ｂ室"
            MSG1(2) = "Ｃ室"
            MSG1(3) = "Ｄ室"
            MSG1(4) = "Ｅ室"
            MSG1(5) = "Ｆ室"
            MSG1(6) = "Ｇ室"
            MSG1(7) = "Ｈ室"
        Else
            MSG1(0) = "１室"
            MSG1(1) = "２室"
            MSG1(2) = "３室"
            MSG1(3) = "４室"
            MSG1(4) = "５室"
            MSG1(5) = "６室"
            MSG1(6) = "７室"
            MSG1(7) = "８室"
        End If

        ' Maps the water-level slot to the first index of g積K and g積F, e.g. Sw = 14 gives PTi = 2.
        ' Slot 3 (予備) sets nothing, so PTi keeps its default 0 and the H.W.L column is used.
        If Sw Mod 4 = 0 Then
            PTi = 0
        ElseIf Sw Mod 4 = 1 Then
            PTi = 1
        ElseIf Sw Mod 4 = 2 Then
            PTi = 2
        End If

        PrintLine(PdtFNo, "$1" & Space(2) & "L3.pfm")

        PrintLine(PdtFNo, "00" & Space(4) & MSG0(Sw))

        ' In 設計Sw = 0 mode, or when EizokuSw is 0 or 1, the section is headed as the design-load
        ' combination. Only the negative-EizokuSw design case is headed as the permanent-load
        ' case.
        If 設計Sw = 0 Or EizokuSw >= 0 Then
            PrintLine(PdtFNo, "01" & Space(4) & "荷重の組み合わせ(設計荷重)")
        Else
            PrintLine(PdtFNo, "01" & Space(4) & "荷重の組み合わせ(永久荷重時)")
        End If

        PrintLine(PdtFNo, "$0" & Space(2) & "完底1.pfm")

        ' The friction-mat term is added to the D' formula text only when 摩完底Sw = 0, with its
        ' value gAtu.Mat printed beside TTJ(8) on line "40".
        If 摩完底Sw = 0 Then
            PrintLine(PdtFNo, "30" & Space(2) & "D'= ふた + 中詰砂 + バラスト材 + 底版 + 摩擦増大マット")
            PrintLine(PdtFNo, "40" & Space(2) & "+ " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
        Else
            PrintLine(PdtFNo, "30" & Space(2) & "D'= ふた + 中詰砂 + バラスト材 + 底版")
        End If

        ' Each D' component is printed as a gAtu value followed by its TTJ factor: Futa/TTJ(2),
        ' Suna/TTJ(3), Ballast1/TTJ(7), Ballast2/TTJ(10) and Tei/TTJ(1).
        PrintLine(PdtFNo, "00" & Space(2) & Format_DP(7, 3, gAtu.Futa))
        PrintLine(PdtFNo, "01" & Space(2) & Format_DP(6, 2, TTJ(2)))
        PrintLine(PdtFNo, "03" & Space(2) & Format_DP(7, 3, gAtu.Suna))
        PrintLine(PdtFNo, "04" & Space(2) & Format_DP(6, 2, TTJ(3)))
        PrintLine(PdtFNo, "11" & Space(2) & Format_DP(7, 3, gAtu.Ballast1))
        PrintLine(PdtFNo, "12" & Space(2) & Format_DP(6, 2, TTJ(7)))
        PrintLine(PdtFNo, "20" & Space(2) & Format_DP(7, 3, gAtu.Ballast2))
        PrintLine(PdtFNo, "21" & Space(2) & Format_DP(6, 2, TTJ(10)))
        PrintLine(PdtFNo, "06" & Space(2) & Format_DP(7, 3, gAtu.Tei))
        PrintLine(PdtFNo, "07" & Space(2) & Format_DP(6, 2, TTJ(1)))
        ' U(20) holds the D' total. It is printed as an absolute value here, and that same
        ' absolute value is the first term of every chamber row below.
        PrintLine(PdtFNo, "10" & Space(2) & Format_DP(8, KetaKSw, Math.Abs(U(20))))

        For I = 0 To If(KanSw = 0, RNumA, RNum1) - 1

            PrintLine(PdtFNo, "$0" & Space(2) & "L1.pfm")

            ' Extra self-weight has three cases. A magnitude under 0.001 omits the term, a value
            ' of 0.001 or more prints "+x", and a value of -0.001 or less prints "- |x|". E.g.
            ' |U(20)| = 45.2, g積K = 10 and extra = -3 print "45.2 + 10 - 3 = 52.2".
            If Math.Abs(Extra自重改(I, KanSw)) < 0.001 Then

                PrintLine(PdtFNo, "00" & Space(8) & MSG1(I) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(PTi, I, KanSw)) & _
                                  Space(14) & "= " & Format_DP(8, KetaKSw, Math.Abs(U(20)) + g積K(PTi, I, KanSw)) & "(kN/m$U2$Z)")

            ElseIf Extra自重改(I, KanSw) > -0.0001 Then

                PrintLine(PdtFNo, "00" & Space(8) & MSG1(I) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(PTi, I, KanSw)) & " +" & _
                                  Format_DP(8, KetaKSw, Extra自重改(I, KanSw)) & Space(4) & "= " & Format_DP(8, KetaKSw, Math.Abs(U(20)) + g積K(PTi, I, KanSw) + Extra自重改(I, KanSw)) & "(kN/m$U2$Z)")

            Else

                ' The minus sign is written as text before |x|, while the total still adds the
                ' signed value, so text and result agree.
                PrintLine(PdtFNo, "00" & Space(8) & MSG1(I) & " D = D' + 積載荷重 =" & Format_DP(8, KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, KetaKSw, g積K(PTi, I, KanSw)) & " -" & _
                                  Format_DP(8, KetaKSw, Math.Abs(Extra自重改(I, KanSw))) & Space(4) & "= " & Format_DP(8, KetaKSw, Math.Abs(U(20)) + g積K(PTi, I, KanSw) + Extra自重改(I, KanSw)) & "(kN/m$U2$Z)")

            End If

        Next I

        ' The footing block appears only when at least one side has Futype = 1. Column 0 of Futype
        ' is the seaward or outer-harbour side, and column 1 the other side.
        If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then

            PrintLine(PdtFNo, "$0" & Space(2) & "L3.pfm")
            PrintLine(PdtFNo, "01" & Space(6) & "自重－フーチング")
            If 摩完底Sw = 0 Then
                PrintLine(PdtFNo, "02" & Space(8) & "自重＋摩擦増大マット＋積載荷重")
            Else
                PrintLine(PdtFNo, "02" & Space(8) & "自重＋積載荷重")
            End If

            If gAtu.Futype(KanSw, 0) = 1 Then
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFNo, "$0" & Space(2) & "完底2Mat.pfm")
                    PrintLine(PdtFNo, "40" & Space(2) & "+ " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFNo, "$0" & Space(2) & "完底2.pfm")
                End If

                ' With 係防Sw = 1 the sides are named sea and land, otherwise outer and inner
                ' harbour.
                If 係防Sw = 1 Then
                    PrintLine(PdtFNo, "00" & Space(2) & "海側先端")
                    PrintLine(PdtFNo, "01" & Space(2) & "海側付根")
                Else
                    PrintLine(PdtFNo, "00" & Space(2) & "港外側先端")
                    PrintLine(PdtFNo, "01" & Space(2) & "港外側付根")
                End If

                ' Side 0 lists the tip (FuSen) before the root (FuTuke), which keeps the section's
                ' left-to-right order.
                PrintLine(PdtFNo, "04" & Space(2) & Format_DP(7, 3, gAtu.FuSen(KanSw, 0)))
                PrintLine(PdtFNo, "05" & Space(2) & Format_DP(7, 3, gAtu.FuTuke(KanSw, 0)))
                PrintLine(PdtFNo, "06" & Space(2) & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFNo, "07" & Space(2) & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFNo, "08" & Space(2) & Format_DP(8, 3, g積F(PTi, 0)))
                PrintLine(PdtFNo, "09" & Space(2) & Format_DP(8, 3, g積F(PTi, 1)))
                ' Each footing total is the absolute value of U(30) or U(31) plus that edge's live
                ' load g積F(PTi, 0 or 1).
                PrintLine(PdtFNo, "12" & Space(2) & Format_DP(8, KetaKSw, Math.Abs(U(30)) + g積F(PTi, 0)))
                PrintLine(PdtFNo, "13" & Space(2) & Format_DP(8, KetaKSw, Math.Abs(U(31)) + g積F(PTi, 1)))
            End If

            If gAtu.Futype(KanSw, 1) = 1 Then
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFNo, "$0" & Space(2) & "完底2Mat.pfm")
                    PrintLine(PdtFNo, "40" & Space(2) & "+ " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFNo, "$0" & Space(2) & "完底2.pfm")
                End If

                If 係防Sw = 1 Then
                    PrintLine(PdtFNo, "00" & Space(2) & "陸側付根")
                    PrintLine(PdtFNo, "01" & Space(2) & "陸側先端")
                Else
                    PrintLine(PdtFNo, "00" & Space(2) & "港内側付根")
                    PrintLine(PdtFNo, "01" & Space(2) & "港内側先端")
                End If

                ' Side 1 lists the root first and the tip second, and takes g積F columns 2 and 3
                ' with U(32) and U(33).
                PrintLine(PdtFNo, "04" & Space(2) & Format_DP(7, 3, gAtu.FuTuke(KanSw, 1)))
                PrintLine(PdtFNo, "05" & Space(2) & Format_DP(7, 3, gAtu.FuSen(KanSw, 1)))
                PrintLine(PdtFNo, "06" & Space(2) & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFNo, "07" & Space(2) & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFNo, "08" & Space(2) & Format_DP(8, 3, g積F(PTi, 2)))
                PrintLine(PdtFNo, "09" & Space(2) & Format_DP(8, 3, g積F(PTi, 3)))
                PrintLine(PdtFNo, "12" & Space(2) & Format_DP(8, KetaKSw, Math.Abs(U(32)) + g積F(PTi, 2)))
                PrintLine(PdtFNo, "13" & Space(2) & Format_DP(8, KetaKSw, Math.Abs(U(33)) + g積F(PTi, 3)))
            End If

        End If

        PrintLine(PdtFNo, "$0" & Space(2) & "完底3.pfm")

        ' PTi 2 prints the named extra water level gWL.XWLName and its value gWL.XWL.
        If PTi = 0 Then
            PrintLine(PdtFNo, "00" & Space(2) & "H.W.L時")
            PrintLine(PdtFNo, "01" & Space(2) & "H.W.L")
            PrintLine(PdtFNo, "02" & Space(2) & Format_DP(7, 3, gWL.HWL))
        ElseIf PTi = 1 Then
            PrintLine(PdtFNo, "00" & Space(2) & "L.W.L時")
            PrintLine(PdtFNo, "01" & Space(2) & "L.W.L")
            PrintLine(PdtFNo, "02" & Space(2) & Format_DP(7, 3, gWL.LWL))
        ElseIf PTi = 2 Then
            PrintLine(PdtFNo, "00" & Space(2) & gWL.XWLName & "時")
            PrintLine(PdtFNo, "01" & Space(2) & gWL.XWLName)
            PrintLine(PdtFNo, "02" & Space(2) & Format_DP(7, 3, gWL.XWL))
        End If

        PrintLine(PdtFNo, "03" & Space(2) & Format_DP(7, 3, gKKatan))
        PrintLine(PdtFNo, "04" & Space(2) & Format_DP(6, 2, TTJ(5)))
        ' U(21) is also the height used later to space the 静水圧 diagram, so both show the same
        ' figure.
        PrintLine(PdtFNo, "05" & Space(2) & Format_DP(8, KetaKSw, U(21)))

        PrintLine(PdtFNo, "$0" & Space(2) & "完底4.pfm")
        PrintLine(PdtFNo, "10" & Space(2) & "静穏時 R")

        ' Side labels are sea and land when 係防Sw = 1. Otherwise they are outer and inner harbour
        ' for KanSw = 0, and head and trunk for other KanSw.
        If 係防Sw = 1 Then
            PrintLine(PdtFNo, "00" & Space(2) & "海側")
            PrintLine(PdtFNo, "01" & Space(2) & "陸側")
        Else
            If KanSw = 0 Then
                PrintLine(PdtFNo, "00" & Space(2) & "港外側")
                PrintLine(PdtFNo, "01" & Space(2) & "港内側")
            Else
                PrintLine(PdtFNo, "00" & Space(2) & "堤頭側")
                PrintLine(PdtFNo, "01" & Space(2) & "堤幹側")
            End If
        End If

        ' Picks the gHanB row for this water level. Slot 0 or 3 uses row 16, slot 1 row 17 and
        ' slot 2 row 18.
        If Sw Mod 4 = 0 Or Sw Mod 4 = 3 Then
            J = 16
        ElseIf Sw Mod 4 = 1 Then
            J = 17
        ElseIf Sw Mod 4 = 2 Then
            J = 18
        End If

        ' The two edge values are printed so that "02" belongs to the first-labelled side. With
        ' Muki = 1 that is Min, otherwise Max.
        If gHanB(J, KanSw).Muki = 1 Then
            PrintLine(PdtFNo, "02" & Space(2) & Format_DP(7, KetaKSw, gHanB(J, KanSw).Min))
            PrintLine(PdtFNo, "03" & Space(2) & Format_DP(7, KetaKSw, gHanB(J, KanSw).Max))
        Else
            PrintLine(PdtFNo, "02" & Space(2) & Format_DP(7, KetaKSw, gHanB(J, KanSw).Max))
            PrintLine(PdtFNo, "03" & Space(2) & Format_DP(7, KetaKSw, gHanB(J, KanSw).Min))
        End If

        PrintLine(PdtFNo, "04" & Space(2) & Format_DP(7, 3, gHanB(J, KanSw).Haba))

        '他荷重
        If g他外力Name <> "" Then

            PrintLine(PdtFNo, "$0" & Space(2) & "L1.pfm")

            ' In the combined wave-case set the other load is shown only for reference, with a
            ' note that it is counted in the design-load combination.
            If EizokuSw >= 0 Then
                PrintLine(PdtFNo, "00" & Space(6) & g他外力Name)
            Else
                PrintLine(PdtFNo, "00" & Space(6) & g他外力Name & "※荷重の組み合わせ(設計荷重)にて考慮")
            End If

            ' KanSw = 0 reads the g他外力法直 arrays and can add footing rows. Other KanSw reads
            ' g他外力法平底 and prints chamber rows only.
            If KanSw = 0 Then

                For I = 0 To RNumA - 1

                    ' A chamber row is printed when P1 or P2 is nonzero, as the footing rows below
                    ' are.
                    If (Math.Abs(g他外力法直底.P1(I)) > 0.0001 Or Math.Abs(g他外力法直底.P2(I)) > 0.0001) Then

                        PrintLine(PdtFNo, "$0" & Space(2) & "完底他.pfm")
                        PrintLine(PdtFNo, "00" & Space(2) & MSG1(I))
                        PrintLine(PdtFNo, "01" & Space(2) & Format_DP(8, KetaKSw, g他外力法直底.P1(I)))
                        PrintLine(PdtFNo, "02" & Space(2) & Format_DP(8, KetaKSw, g他外力法直底.P2(I)))

                    End If

                Next I

                ' A footing row is printed only when its side has Futype = 1 and that side's P1 or
                ' P2 exceeds 0.0001 in magnitude. Column 0 is labelled with H2Name(0) and column 1
                ' with H2Name(1).
                If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                    If (Math.Abs(g他外力法直フ.P1(0)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(0)) > 0.0001) Or _
                       (Math.Abs(g他外力法直フ.P1(1)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(1)) > 0.0001) Then

                        If gAtu.Futype(KanSw, 0) = 1 Then
                            If (Math.Abs(g他外力法直フ.P1(0)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(0)) > 0.0001) Then

                                PrintLine(PdtFNo, "$0" & Space(2) & "完底他.pfm")
                                PrintLine(PdtFNo, "00" & Space(2) & H2Name(0) & "フーチング")
                                PrintLine(PdtFNo, "01" & Space(2) & Format_DP(8, KetaKSw, g他外力法直フ.P1(0)))
                                PrintLine(PdtFNo, "02" & Space(2) & Format_DP(8, KetaKSw, g他外力法直フ.P2(0)))

                            End If

                        End If

                        If gAtu.Futype(KanSw, 1) = 1 Then
                            If (Math.Abs(g他外力法直フ.P1(1)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(1)) > 0.0001) Then

                                PrintLine(PdtFNo, "$0" & Space(2) & "完底他.pfm")
                                PrintLine(PdtFNo, "00" & Space(2) & H2Name(1) & "フーチング")
                                PrintLine(PdtFNo, "01" & Space(2) & Format_DP(8, KetaKSw, g他外力法直フ.P1(1)))
                                PrintLine(PdtFNo, "02" & Space(2) & Format_DP(8, KetaKSw, g他外力法直フ.P2(1)))

                            End If

                        End If

                    End If

                End If

            Else

                For I = 0 To RNum1 - 1

                    If (Math.Abs(g他外力法平底.P1(I)) > 0.0001 Or Math.Abs(g他外力法平底.P2(I)) > 0.0001) Then

                        PrintLine(PdtFNo, "$0" & Space(2) & "完底他.pfm")
                        PrintLine(PdtFNo, "00" & Space(2) & MSG1(I))
                        PrintLine(PdtFNo, "01" & Space(2) & Format_DP(8, KetaKSw, g他外力法平底.P1(I)))
                        PrintLine(PdtFNo, "02" & Space(2) & Format_DP(8, KetaKSw, g他外力法平底.P2(I)))

                    End If

                Next I

            End If

        End If

        Scale = 1.0#

        Dn1 = 500  ' 構造図Ｘ軸補正
        Dn2 = 1000 ' 構造図Ｙ軸補正

        ' The name joins Sw, KanSw and EizokuSw, so each case gets its own file; e.g. Sw = 5,
        ' KanSw = 0 and EizokuSw = -1 give "KD050-1.pzk".
        XFile_Name = "KD0" & Format(Sw, "0") & Format(KanSw, "0") & Format(EizokuSw, "0") & ".pzk"

        ' The report refers to the drawing file by name, under the "$0" switch for negative
        ' EizokuSw and "$1" otherwise.
        If EizokuSw < 0 Then
            PrintLine(PdtFNo, "$0" & Space(19) & XFile_Name)
        Else
            PrintLine(PdtFNo, "$1" & Space(19) & XFile_Name)
        End If

        KD0FNo = FreeFile()
        ' OpenMode.Output replaces any earlier file of the same name, so a rerun of a case
        ' overwrites its drawing.
        FileOpen(KD0FNo, APP_PATH & "\" & XFile_Name, OpenMode.Output)

        PrintLine(KD0FNo, XFile_Name & "  β版")

        ' The second header line has one form for negative EizokuSw and another for EizokuSw of 0
        ' or more.
        If EizokuSw < 0 Then
            PrintLine(KD0FNo, "46 46")
        Else
            PrintLine(KD0FNo, "46 65")
        End If

        Dn3 = CInt(PLJ * Scale)
        ' Junai scales the total base width g底全(KanSw) to 3000 drawing units, rounded through
        ' Marume.funMarume; e.g. a width of 12.5 gives 240.
        Junai = Marume.funMarume(3000.0# / g底全(KanSw), 0.001, 0)

        XS = " "

        NN1 = 100
        NN2 = 300

        ' Writes NN1, NN2 and the two scaled 100 values as the leading fields of the K record.
        PrintLine(KD0FNo, "K " & Format(NN1, "0") & XS & Format(NN2, "0") & XS & Format(100.0# * Scale, "0") & XS & Format(100.0# * Scale, "0") & " 0 3")
        PrintLine(KD0FNo, "荷重図")

        底外形図(KD0FNo, Dn1, Dn2, Scale, Junai, KanSw)


        ' Dn2 moves down past the outline by the largest negative D ordinate times PTHi, plus 200,
        ' so the "-" diagram clears the outline. E.g. Min = -50 with PTHi = 2 moves it from 1000
        ' to 1300.
        Dn2 = CInt(Dn2 + Math.Abs(gTKI20.Min) * PTHi * Scale + 200.0# * Scale)

        底荷図(KD0FNo, "-", Dn1, Dn2, Scale, Junai, PTHi, gTKI20, "  自重", "積載荷重", "   Ｄ ", "", KanSw)

        Dn2 = Dn2 + Dn3

        底荷図(KD0FNo, "", Dn1, Dn2, Scale, Junai, PTHi, gTKI21, "", " 静水圧", "   Ｆ", "", KanSw)

        ' The gap after the hydrostatic diagram is its height U(21)·PTHi plus 400, so the
        ' upward-drawn R diagram starts below it.
        Dn2 = CInt(Dn2 + U(21) * PTHi * Scale + 400 * Scale)

        底荷図(KD0FNo, "+", Dn1, Dn2, Scale, Junai, PTHi, gTKI01, " 静穏時", "底版反力", "   Ｒ ", "", KanSw)

        ' Each "+" diagram then advances Dn2 by its own Max·PTHi plus Dn3 (500), so the next one
        ' starts clear of it.
        Dn2 = CInt(Dn2 + gTKI01.Max * PTHi * Scale + Dn3)

        ' The E diagram is drawn only when an other-load name exists, and only in 設計Sw = 0 mode or
        ' when EizokuSw is 0 or 1. Its |Min| is added before drawing so its negative part stays
        ' below the previous one.
        If 設計Sw = 0 Or EizokuSw >= 0 Then
            If g他外力Name <> "" Then
                Dn2 = CInt(Dn2 + Math.Abs(gTKIETC.Min) * PTHi * Scale)

                底荷図(KD0FNo, "+", Dn1, Dn2, Scale, Junai, PTHi, gTKIETC, "", g他外力Name, "   Ｅ", "", KanSw)

                Dn2 = CInt(Dn2 + gTKIETC.Max * PTHi * Scale + Dn3)
            End If
        End If

        ' In design mode with EizokuSw 0 or 1 the combined load D0 is drawn, with "+E" in its
        ' label only when an other load exists. The step after it reserves room for both
        ' gTKI02.Max and gTKI03.Min plus 850.
        If EizokuSw >= 0 And 設計Sw = 1 Then

            If g他外力Name <> "" Then


                底荷図(KD0FNo, "+", Dn1, Dn2, Scale, Junai, PTHi, gTKI02, "", "合成荷重", "Ｄ\D0=Ｄ+Ｆ+Ｒ＋Ｅ", "", KanSw)
            Else
                底荷図(KD0FNo, "+", Dn1, Dn2, Scale, Junai, PTHi, gTKI02, "", "合成荷重", "Ｄ\D0=Ｄ+Ｆ+Ｒ", "", KanSw)

            End If

            Dn2 = CInt(Dn2 + gTKI02.Max * PTHi * Scale + Math.Abs(gTKI03.Min) * PTHi * Scale + 850 * Scale)
        End If

        ' gTKI03 is always the last diagram. It is drawn with "+S" as the design load W when
        ' EizokuSw ≥ 0, and otherwise as the permanent combined load.
        If EizokuSw >= 0 Then
            底荷図(KD0FNo, "+S", Dn1, Dn2, Scale, Junai, PTHi, gTKI03, "", "設計荷重", "   Ｗ ", "", KanSw)
        Else
            底荷図(KD0FNo, "+", Dn1, Dn2, Scale, Junai, PTHi, gTKI03, " 永久荷重", "（合成荷重）", "Ｄ\D0=Ｄ+Ｆ+Ｒ", "", KanSw)
        End If

        ' Only the drawing file is closed here. PdtFNo stays open and belongs to the caller.
        FileClose(KD0FNo)
    End Function

End Module
