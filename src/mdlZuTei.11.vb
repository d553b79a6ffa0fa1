' Writes two parts of a design report for a slab: a reinforcement result table and a
' permanent-load combination with its load diagrams. Each function writes text lines to a report
' stream that the caller has already opened, passed in by number. Each one also creates its own
' .pzk drawing file under HensuIO.APP_PATH with FreeFile, and writes that file's name into the
' report. SokatuTT turns bar values from HensuCal and MdlCalPara into labels placed on a fixed
' grid. KeiD0_View prints the load terms for room index 0, then draws the outline and four load
' diagrams through 底外形図 and 底荷図, stacking them one above another.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module mdlZuTei
    ''' <summary>
    ''' Ptn picks the room and is only meaningful from 1 to 8, the only entries filled below. KanSw
    ''' picks letter or digit names and decides which direction heading goes on the left.
    ''' </summary>
    Function SokatuTT(ByVal PdtFNo As Integer, ByVal Ptn As Integer, ByVal KanSw As Integer)
        Dim ns As Integer
        Dim ms As Integer
        Dim NE As Integer
        Dim MEnd As Integer
        Dim kPos As Integer
        Dim sPos As Integer
        Dim pzk_name As String
        Dim ETCom(10) As String
        Dim end_nam(12) As String
        Dim RName(12) As String

        If KanSw = 0 Then
            end_nam(1) = "KA総鉄"
            end_nam(2) = "KB総鉄"
            end_nam(3) = "KC総鉄"
            end_nam(4) = "KD総鉄"
            end_nam(5) = "KE総鉄"
            end_nam(6) = "KF総鉄"
            end_nam(7) = "KG総鉄"
            end_nam(8) = "KH総鉄"
        Else
            end_nam(1) = "K1総鉄"
            end_nam(2) = "K2総鉄"
            end_nam(3) = "K3総鉄"
            end_nam(4) = "K4総鉄"
            end_nam(5) = "K5総鉄"
            end_nam(6) = "K6総鉄"
            end_nam(7) = "K7総鉄"
            end_nam(8) = "K8総鉄"
        End If
        ' For example, KanSw = 0 and Ptn = 3 give "KC総鉄.pzk". The same name goes into the report
        ' line below and is used for the file opened later, so the report points at the drawing
        ' this call creates.
        pzk_name = end_nam(Ptn) + ".pzk"

        PrintLine(PdtFNo, "$0" & Chr(9) & " L5.pfm" & Chr(9) & "         " & pzk_name)

        If KanSw = 0 Then
            RName(1) = "A室"
            RName(2) = "B室"
            RName(3) = "C室"
            RName(4) = "D室"
            RName(5) = "E室"
            RName(6) = "F室"
            RName(7) = "G室"
            RName(8) = "H室"
        Else
            RName(1) = "1室"
            RName(2) = "2室"
            RName(3) = "3室"
            RName(4) = "4室"
            RName(5) = "5室"
            RName(6) = "6室"
            RName(7) = "7室"
            RName(8) = "8室"
        End If

        ' The title uses the same Ptn index as the file name, so the room label and the drawing
        ' always match.
        PrintLine(PdtFNo, "01" & Chr(9) & "  配筋結果－底版" & RName(Ptn))
        PrintLine(PdtFNo, "02" & Chr(9) & "     上(左)側：上側の鉄筋")
        PrintLine(PdtFNo, "03" & Chr(9) & "     下(右)側：下側の鉄筋")

        Dim Rn As Integer

        Dim i As Integer
        Dim k As Integer
        Dim S As Integer
        Dim Sk As String
        Dim Sf As String
        Dim wA

        ' Holds one label per row i (1 to 5), position k (1 to 3) and slot S (1 to 4). Only those
        ' indices are filled here and read in the drawing loop.
        Dim MTekkin(9, 5, 4)
        Dim str As String
        Dim H2A As Integer
        Dim Iret As Integer
        Dim BFNum As Integer
        Dim BCNum As Integer
        Dim wB As String

        Rn = 4


        ' The third index into HKK1, HKK2 and HKP is 50 + (Ptn - 1) * 4 + S, so each room owns
        ' four consecutive slots. For Ptn = 2 these are 55 to 58.
        For i = 1 To (Rn + 1)
            For k = 1 To 3

                For S = 1 To 4

                    wA = "D" & Format(HensuCal.HKK1(i, k, 50 + (Ptn - 1) * 4 + S, KanSw), "0")
                    ' A second diameter is appended only when it exceeds 0.1. Otherwise the
                    ' single-diameter label gets three leading spaces instead.
                    If HensuCal.HKK2(i, k, 50 + (Ptn - 1) * 4 + S, KanSw) > 0.1 Then
                        wA = wA & "," & Format(HensuCal.HKK2(i, k, 50 + (Ptn - 1) * 4 + S, KanSw), "0")
                    Else
                        wA = "   " & wA
                    End If
                    ' The pitch is multiplied by 10 and printed without decimals. For example,
                    ' HKK1 = 22, HKK2 = 0 and HKP = 12.5 give "   D22@125".
                    wA = wA & "@" & Format(MdlCalPara.HKP(i, k, 50 + (Ptn - 1) * 4 + S, KanSw) * 10, "0")

                    MTekkin(i, k, S) = wA

                Next
            Next
        Next

        ' The file is opened for Output, so an existing file of that name is replaced. It stays
        ' open until FileClose at the end of this function.
        H2A = FreeFile()
        FileOpen(H2A, HensuIO.APP_PATH & "\" & pzk_name, OpenMode.Output)
        PrintLine(H2A, pzk_name & "  鉄筋結果")
        PrintLine(H2A, "46" & Chr(9) & "65")

        ' Every coordinate below is (base offset + fixed distance) * pcg. BFNum shifts x, BCNum
        ' shifts y, and pcg scales the whole drawing.
        BFNum = 0
        BCNum = 600
        Dim Height As Integer = 70

        Sk = " "
        Dim pcg As Double = 1

        wB = "   95   95 0 3"

        ' The two direction headings sit at x 700 and x 2200, both at y 700. KanSw swaps which
        ' heading text appears on the left.
        ns = (BFNum + 700) * pcg
        ms = (BCNum + 100) * pcg


        PrintLine(H2A, "K " & Format(ns, "0") & Sk & Format(ms, "0") & wB)

        If KanSw = 0 Then
            PrintLine(H2A, "法線平行方向")
        Else
            PrintLine(H2A, "法線直角方向")
        End If

        ns = (BFNum + 700 + 600 + 900) * pcg
        ms = (BCNum + 100) * pcg

        PrintLine(H2A, "K " & Format(ns, "0") & Sk & Format(ms, "0") & wB)

        If KanSw = 0 Then

            PrintLine(H2A, "法線直角方向")
        Else
            PrintLine(H2A, "法線平行方向")
        End If

        wB = "   95   95 0 3"

        ' There are six column headings, mirrored as Ⅲ Ⅱ Ⅰ | Ⅰ Ⅱ Ⅲ. This matches the kPos order 3,
        ' 2, 1, 1, 2, 3 that the drawing loop reads for the same columns.
        ETCom(0) = "Ⅲ"
        ETCom(1) = "Ⅱ"
        ETCom(2) = "Ⅰ"
        ETCom(3) = "Ⅰ"
        ETCom(4) = "Ⅱ"
        ETCom(5) = "Ⅲ"

        For S = 0 To 5

            ns = (BFNum + 450 + 500 * S) * pcg
            ' With Rn = 4 the heading row sits at y = 600 + 800 + 1500 + 300 = 3200, and x steps
            ' by 500 from 450.
            ms = (BCNum + 800 + 500 * (Rn - 1) + 300) * pcg
            PrintLine(H2A, "K " & Format(ns, "0") & Sk & Format(ms, "0") & wB)
            PrintLine(H2A, ETCom(S))

        Next

        ' Row labels count down. S = 0 at y 950 is labelled "5" and S = 4 at y 2950 is labelled
        ' "1". ETCom is reused for this text after the column headings have been written.
        For S = 0 To Rn

            ns = (BFNum + 200) * pcg
            ms = (BCNum + 350 + 500 * S) * pcg

            ETCom(S) = Format(Rn + 1 - S, "0")

            PrintLine(H2A, "K " & Format(ns, "0") & Sk & Format(ms, "0") & wB)
            PrintLine(H2A, ETCom(S))

        Next

        wB = " 0 1"

        Dim S3 As Integer
        ' Each Q line carries two corner points followed by " 0 1". For example, S = 0 and S3 = 0
        ' give 500 900 1000 1400. Column S = 2 is skipped, so only four cells per row get a Q
        ' line.
        For S3 = 0 To (Rn - 1)

            For S = 0 To 4

                ns = (BFNum + 500 + 500 * S) * pcg
                ms = (BCNum + 300 + 500 * S3) * pcg

                NE = (BFNum + 1000 + 500 * S) * pcg
                MEnd = (BCNum + 800 + 500 * S3) * pcg

                If S <> 2 Then

                    PrintLine(H2A, "Q " & Format(ns, "0") & Sk & Format(ms, "0") & Sk & Format(NE, "0") & Sk & Format(MEnd, "0") & wB)

                End If
            Next

        Next

        wB = Sk & Format(Height, "0") & Sk & Format(Height, "0")

        ' This loop runs over 5 rows, 6 columns and 2 lines, giving 60 labels. Each label is one K
        ' line with its position plus one line of bar text.
        For S3 = 0 To Rn
            For S = 0 To 5

                For k = 1 To 2

                    ' In the left three columns, x sits 3.5 * Height = 245 left of the column line
                    ' and the two lines are 70 apart in y. S = 0 and S3 = 0 give (255, 900) and
                    ' (255, 970). In the right three columns, x steps by 70 per k, y is raised by
                    ' 3 * Height = 210, and the trailing field is 90 instead of 0.
                    If S < 3 Then
                        ns = (BFNum + 500 + 500 * S - 3.5 * Height) * pcg
                        ms = (BCNum + 300 + 500 * S3 - Height + Height * k) * pcg
                        str = " 0 3"
                    Else
                        ns = (BFNum + 500 + 500 * S - Height + Height * k) * pcg
                        ms = (BCNum + 300 + 500 * S3 + 3 * Height) * pcg
                        str = " 90 3"
                    End If

                    '鉄筋の位置

                    If S = 0 Then
                        ' Left columns S = 0 to 2 read k positions 3, 2, 1 with slots 3 and 4.
                        ' Right columns S = 3 to 5 read positions 1, 2, 3 with slots 1 and 2. In
                        ' both halves, k = 1 takes the lower slot number.
                        kPos = 3
                        If k <= 1 Then
                            sPos = 3
                        Else
                            sPos = 4
                        End If
                    ElseIf S = 1 Then
                        kPos = 2
                        If k <= 1 Then
                            sPos = 3
                        Else
                            sPos = 4
                        End If
                    ElseIf S = 2 Then
                        kPos = 1
                        If k <= 1 Then
                            sPos = 3
                        Else
                            sPos = 4
                        End If
                    ElseIf S = 3 Then
                        kPos = 1
                        If k <= 1 Then
                            sPos = 1
                        Else
                            sPos = 2
                        End If
                    ElseIf S = 4 Then
                        kPos = 2
                        If k <= 1 Then
                            sPos = 1
                        Else
                            sPos = 2
                        End If
                    Else
                        kPos = 3
                        If k <= 1 Then
                            sPos = 1
                        Else
                            sPos = 2
                        End If
                    End If

                    PrintLine(H2A, "K " & Format(ns, "0") & Sk & Format(ms, "0") & wB & str)

                    ' The row index Rn + 1 - S3 flips the order, so S3 = 0 (lowest y) reads row 5,
                    ' in line with the row labels. For example, S3 = 0, S = 4 and k = 2 print
                    ' MTekkin(5, 2, 2).
                    PrintLine(H2A, " " & MTekkin(Rn + 1 - S3, kPos, sPos))

                Next

            Next

        Next

        FileClose(H2A)

    End Function
    ''' <summary>
    ''' LSw indexes ShimenName, DLSw indexes H1 and the water-level data, and JKSw indexes ES and
    ''' the gHanK column. The same three switches also build the name of the drawing file.
    ''' </summary>
    Public Function KeiD0_View(ByVal LSw As Integer, ByVal DLSw As Integer, ByVal JKSw As Integer, ByVal PdtFN As Integer)
        ' 荷重の組み合わせ
        Dim RNo As Integer

        ' RNo is fixed at 0, so all per-room arrays are read at room index 0 and the letter set of
        ' RName is the one used.
        RNo = 0  'A室のデータ
        Dim ff As Integer
        Dim str1 As String
        Dim str3 As String

        Dim str2 As String
        Dim i As Integer
        Dim k As Integer
        Dim S As Integer

        Dim pcg As Double = 1

        Dim ns As Integer
        Dim ms As Integer

        ns = 500 * pcg
        ms = 1000 * pcg

        Dim ShimenName(2) As String
        Dim RName(7) As String
        Dim H1(2) As String
        Dim ES(1) As String
        Dim ETName As String

        ' When 設計Sw is 0 both prefixes are empty strings. Otherwise LSw 1 or 2 adds a limit-state
        ' word to the heading.
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            ShimenName(1) = ""
            ShimenName(2) = ""
        Else
            ShimenName(1) = "断面破壊 "
            ShimenName(2) = "使用性 "
        End If

        H1(0) = "H.W.L"
        H1(1) = "L.W.L"
        H1(2) = mdl変数IO設計条件外力.gWL.XWLName

        ' Only the ES entry for the current JKSw is filled, and that is the only entry read when
        ' str1 is built.
        If JKSw = 0 Then
            ES(0) = "上載なし"
        Else
            ES(1) = "上載あり"
        End If


        If RNo = 0 Then
            RName(0) = "Ａ室"
            RName(1) = "Ｂ室"
            RName(2) = "Ｃ室"
            RName(3) = "Ｄ室"
            RName(4) = "Ｅ室"
            RName(5) = "Ｆ室"
            RName(6) = "Ｇ室"
            RName(7) = "Ｈ室"
        Else
            RName(0) = "１室"
            RName(1) = "２室"
            RName(2) = "３室"
            RName(3) = "４室"
            RName(4) = "５室"
            RName(5) = "６室"
            RName(6) = "７室"
            RName(7) = "８室"
        End If

        ' For example, 設計Sw ≠ 0, LSw = 1, DLSw = 0 and JKSw = 1 give "断面破壊 引波時 H.W.L 上載あり".
        str1 = ShimenName(LSw) & "引波時 " & H1(DLSw) & " " & ES(JKSw)

        PrintLine(PdtFN, "$1" & Chr(9) & " L3.pfm")
        PrintLine(PdtFN, "00" & Chr(9) & "   " & str1)
        PrintLine(PdtFN, "01" & Chr(9) & "   荷重の組み合わせ(永久荷重時)")

        PrintLine(PdtFN, "$0" & Chr(9) & " 完底1.pfm")
        PrintLine(PdtFN, "30" & Chr(9) & " D'= ふた + 中詰砂 + バラスト材 + 底版")
        ' Each D' component prints a gAtu value with three decimals beside a TTJ entry with two
        ' decimals. Field 10 then gives the combined value Abs(U(20)).
        PrintLine(PdtFN, "00" & Chr(9) & " " & Format_DP(7, 3, gAtu.Futa))
        PrintLine(PdtFN, "01" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(2)))
        PrintLine(PdtFN, "03" & Chr(9) & " " & Format_DP(7, 3, gAtu.Suna))
        PrintLine(PdtFN, "04" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(3)))

        PrintLine(PdtFN, "11" & Chr(9) & " " & Format_DP(7, 3, gAtu.Ballast1))
        PrintLine(PdtFN, "12" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(7)))
        PrintLine(PdtFN, "20" & Chr(9) & " " & Format_DP(7, 3, gAtu.Ballast2))
        PrintLine(PdtFN, "21" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(10)))

        PrintLine(PdtFN, "06" & Chr(9) & " " & Format_DP(7, 3, gAtu.Tei))
        PrintLine(PdtFN, "07" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(1)))

        ' Abs(U(20)) is the D' total, and it is reused with its sign dropped in every room line
        ' below.
        PrintLine(PdtFN, "10" & Chr(9) & " " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))))
        Dim j As Integer

        ' One L1 block is written per room up to RNumA. RName has eight entries, so RNumA above 8
        ' would index past it.
        For j = 0 To Hensu寸法潮位.RNumA - 1
            PrintLine(PdtFN, "$0" & Chr(9) & " L1.pfm")

            ' There are three wordings, chosen by Extra自重改. Within 0.001 of zero, the term is left
            ' out. A positive value prints with "+". A negative value prints " -" with its
            ' absolute value. The total always adds the signed value: 30 + 10 - 2 gives 38.
            If Math.Abs(mdl変数IO設計条件外力.Extra自重改(j, RNo)) < 0.001 Then

                PrintLine(PdtFN, "00" & Chr(9) & Chr(9) & "      " & RName(j) & " D = D' + 積載荷重 =" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g積K(DLSw, j, RNo)) & Chr(9) & Chr(9) & "            = " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20)) + mdl変数IO設計条件外力.g積K(DLSw, j, RNo)) & "(kN/m$U2$Z)")

            ElseIf mdl変数IO設計条件外力.Extra自重改(j, RNo) > -0.0001 Then

                ' Values between -0.001 and -0.0001 are already caught by the first test, so this
                ' branch is reached only for values of at least 0.001.
                PrintLine(PdtFN, "00" & Chr(9) & Chr(9) & "      " & RName(j) & " D = D' + 積載荷重 =" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g積K(DLSw, j, RNo)) & " +" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.Extra自重改(j, RNo)) & Chr(9) & "   = " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20)) + mdl変数IO設計条件外力.g積K(DLSw, j, RNo) + mdl変数IO設計条件外力.Extra自重改(j, RNo)) & "(kN/m$U2$Z)")

            Else

                PrintLine(PdtFN, "00" & Chr(9) & Chr(9) & "      " & RName(j) & " D = D' + 積載荷重 =" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20))) & " +" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.g積K(DLSw, j, RNo)) & " -" & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(mdl変数IO設計条件外力.Extra自重改(j, RNo))) & Chr(9) & Chr(9) & "  = " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, Math.Abs(U(20)) + mdl変数IO設計条件外力.g積K(DLSw, j, RNo) + mdl変数IO設計条件外力.Extra自重改(j, RNo)) & "(kN/m$U2$Z)")

            End If
        Next

        ' The footing block is written only when either side flag equals 1, and each flagged side
        ' gets its own 完底2 block. Side 0 lists tip then root and uses g積F 0 and 1 with U(30) and
        ' U(31). Side 1 lists root then tip and uses g積F 2 and 3 with U(32) and U(33).
        If gAtu.Futype(RNo, 0) = 1 Or gAtu.Futype(RNo, 1) = 1 Then
            PrintLine(PdtFN, "$0" & Chr(9) & " L3.pfm")
            PrintLine(PdtFN, "01" & Chr(9) & "     自重－フーチング")
            PrintLine(PdtFN, "02" & Chr(9) & "       自重＋積載荷重")
            If gAtu.Futype(RNo, 0) = 1 Then
                PrintLine(PdtFN, "$0" & Chr(9) & " 完底2.pfm")
                PrintLine(PdtFN, "00" & Chr(9) & " " & mdl変数IO設計条件外力.H2Name(0) & "先端")
                PrintLine(PdtFN, "01" & Chr(9) & " " & mdl変数IO設計条件外力.H2Name(0) & "付根")
                PrintLine(PdtFN, "04" & Chr(9) & " " & Format_DP(7, 3, gAtu.FuSen(RNo, 0)))
                PrintLine(PdtFN, "05" & Chr(9) & " " & Format_DP(7, 3, gAtu.FuTuke(RNo, 0)))
                PrintLine(PdtFN, "06" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(1)))
                PrintLine(PdtFN, "07" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(5)))
                PrintLine(PdtFN, "08" & Chr(9) & " " & Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 0)))
                PrintLine(PdtFN, "09" & Chr(9) & " " & Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 1)))

                ' Each footing total is Abs(U(n)) plus the matching g積F term, printed with KetaKSw
                ' decimals.
                PrintLine(PdtFN, "12" & Chr(9) & " " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, (Math.Abs(U(30)) + mdl変数IO設計条件外力.g積F(DLSw, 0))))
                PrintLine(PdtFN, "13" & Chr(9) & " " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, (Math.Abs(U(31)) + mdl変数IO設計条件外力.g積F(DLSw, 1))))

            End If
            If gAtu.Futype(RNo, 1) = 1 Then
                PrintLine(PdtFN, "$0" & Chr(9) & " 完底2.pfm")
                PrintLine(PdtFN, "00" & Chr(9) & " " & mdl変数IO設計条件外力.H2Name(1) & "付根")
                PrintLine(PdtFN, "01" & Chr(9) & " " & mdl変数IO設計条件外力.H2Name(1) & "先端")
                PrintLine(PdtFN, "04" & Chr(9) & " " & Format_DP(7, 3, gAtu.FuTuke(RNo, 1)))
                PrintLine(PdtFN, "05" & Chr(9) & " " & Format_DP(7, 3, gAtu.FuSen(RNo, 1)))
                PrintLine(PdtFN, "06" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(1)))
                PrintLine(PdtFN, "07" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(5)))
                PrintLine(PdtFN, "08" & Chr(9) & " " & Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 2)))
                PrintLine(PdtFN, "09" & Chr(9) & " " & Format_DP(8, 3, mdl変数IO設計条件外力.g積F(DLSw, 3)))

                PrintLine(PdtFN, "12" & Chr(9) & " " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, (Math.Abs(U(32)) + mdl変数IO設計条件外力.g積F(DLSw, 2))))
                PrintLine(PdtFN, "13" & Chr(9) & " " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, (Math.Abs(U(33)) + mdl変数IO設計条件外力.g積F(DLSw, 3))))

            End If
        End If


        ' U(21) is printed with its sign here. The diagram spacing further down also uses it
        ' unsigned.
        PrintLine(PdtFN, "$0" & Chr(9) & " 完底3.pfm")
        PrintLine(PdtFN, "00" & Chr(9) & " R.W.L(" & H1(DLSw) & "時)")
        PrintLine(PdtFN, "01" & Chr(9) & " R.W.L")
        PrintLine(PdtFN, "02" & Chr(9) & " " & Format_DP(7, 3, mdl変数IO設計条件外力.gWL.RWL(DLSw)))
        PrintLine(PdtFN, "03" & Chr(9) & " " & Format_DP(7, 3, gKKatan))
        PrintLine(PdtFN, "04" & Chr(9) & " " & Format_DP(6, 2, mdl変数IO設計条件外力.TTJ(5)))
        PrintLine(PdtFN, "05" & Chr(9) & " " & Format_DP(8, mdl変数IO設計条件外力.KetaKSw, U(21)))

        Dim HanNo As Integer

        ' HanNo = 5 * DLSw picks the gHanK row by water level: DLSw 0, 1 and 2 give rows 0, 5 and
        ' 10. JKSw picks the column.
        HanNo = 5 * DLSw + 0
        PrintLine(PdtFN, "$0" & Chr(9) & " 完底4.pfm")
        PrintLine(PdtFN, "10" & Chr(9) & " 静穏時 R")
        If mdl変数IO設計条件外力.係防Sw = 1 Then
            PrintLine(PdtFN, "00" & Chr(9) & " 海側")
            PrintLine(PdtFN, "01" & Chr(9) & " 陸側")
        Else
            PrintLine(PdtFN, "00" & Chr(9) & " 港外側")
            PrintLine(PdtFN, "01" & Chr(9) & " 港内側")
        End If
        ' When Muki is 1, Min goes to field 02 and Max to field 03. Otherwise the two are swapped.
        If mdl変数IO設計条件外力.gHanK(HanNo, JKSw).Muki = 1 Then
            PrintLine(PdtFN, "02" & Chr(9) & " " & Format_DP(7, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.gHanK(HanNo, JKSw).Min))
            PrintLine(PdtFN, "03" & Chr(9) & " " & Format_DP(7, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.gHanK(HanNo, JKSw).Max))
        Else
            PrintLine(PdtFN, "02" & Chr(9) & " " & Format_DP(7, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.gHanK(HanNo, JKSw).Max))
            PrintLine(PdtFN, "03" & Chr(9) & " " & Format_DP(7, mdl変数IO設計条件外力.KetaKSw, mdl変数IO設計条件外力.gHanK(HanNo, JKSw).Min))
        End If
        PrintLine(PdtFN, "04" & Chr(9) & " " & Format_DP(7, 3, mdl変数IO設計条件外力.gHanK(HanNo, JKSw).Haba))


        Dim FFN As Integer
        Dim UseSW As Integer

        Dim END_NAM() As String
        Dim PZK_NAME As String

        Dim PSTR As String

        ' The number is LSw * 100 + DLSw * 10 + JKSw. For example, LSw = 1, DLSw = 2 and JKSw = 1
        ' give "KD0121.pzk", while LSw = 0, DLSw = 1 and JKSw = 0 give "KD010.pzk".
        PSTR = "KD0" & Format(LSw * 100 + DLSw * 10 + JKSw, "0") & ".pzk"


        ' The report names the drawing file before it is written. Both steps must run for the
        ' reference to resolve.
        PrintLine(PdtFN, "$0" & Chr(9) & "                  " & PSTR)

        Dim DummyC As String
        Dim Fno1 As Integer

        Fno1 = FreeFile()
        FileOpen(Fno1, HensuIO.APP_PATH & "\" & PSTR, OpenMode.Output)
        PrintLine(Fno1, PSTR & "  β版")
        PrintLine(Fno1, "46" & Chr(9) & "46")

        Dim Height As Integer
        Dim spen As Double
        ' Height is the fixed 500-unit gap added between some of the stacked diagrams.
        Height = 500 * pcg

        ' 荷重図

        '１．底版外形図
        spen = Marume.funMarume(3000 / Hensu寸法潮位.g底全(RNo), 0.001, 0)

        Dim Sk As String
        Sk = " "
        Dim pitch1 As Integer
        Dim pitch2 As Integer

        pitch1 = 100
        pitch2 = 300
        ' The title label sits at a fixed position (100, 300), independent of ns and ms.
        PrintLine(Fno1, "K " & Format(pitch1, "0") & Sk & Format(pitch2, "0") & Sk & Format(100 * pcg, "0") & Sk & Format(100 * pcg, "0") & " 0 3")
        PrintLine(Fno1, "荷重図")


        ' spen, set just above from 3000 divided by g底全(RNo) through funMarume, is the horizontal
        ' scale passed to every drawing call. ns stays the same for all of them.
        Call 底外形図(Fno1, ns, ms, pcg, spen, RNo)

        ' ms moves between diagrams by each load's size times PTHi plus a gap. The steps are
        ' |gTKI20.Min| * PTHi + 200 before D, then 500, then U(21) * PTHi + 400, then gTKIHan.Max
        ' * PTHi + 500. Reordering the calls means reworking these offsets.
        ms = ms + Math.Abs(gTKI20.Min) * PTHi * pcg + 200 * pcg

        ' The first string argument differs per diagram. It is "-" for D, empty for F, and "+" for
        ' R and the combined diagram.
        Call 底荷図(Fno1, "-", ns, ms, pcg, spen, PTHi, gTKI20, "  自重", "積載荷重", "   Ｄ ", "", RNo)
        ms = ms + Height
        '荷重図１

        Call 底荷図(Fno1, "", ns, ms, pcg, spen, PTHi, gTKI21, "", " 静水圧", "   Ｆ", "", RNo)


        ms = ms + (U(21)) * PTHi * pcg + 400 * pcg
        '　底版反力図
        Call 底荷図(Fno1, "+", ns, ms, pcg, spen, PTHi, gTKIHan, " 静穏時", "底版反力", "   Ｒ ", "", RNo)


        ms = ms + gTKIHan.Max * PTHi * pcg + Height
        '　永久荷重合成図

        Call 底荷図(Fno1, "+", ns, ms, pcg, spen, PTHi, gTKI02, " 永久荷重", "（合成荷重）", "Ｄ\D0=Ｄ+Ｆ+Ｒ", "", RNo)

        ' Only the drawing file is closed here. PdtFN stays open for the caller.
        FileClose(Fno1)


    End Function

End Module
