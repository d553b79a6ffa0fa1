' Compares and reports the moment grids held in HensuC.MoBody values, where each cell V(i, j) has
' a row i (node), a group j labelled Ⅰ–Ⅲ, two moments Mo(1) and Mo(2) written as MX and MY, and
' matching Zo labels. Every routine sizes the rows the same way and walks group 1 to 3, row from
' highest down to 1. MoCsvOut appends a check CSV. MHikaku and MHikaku4 merge two or four grids
' into Ele1 and Ele2 in place and, when Sw is positive, print the result as form records to the
' already open PdtFno file.
Imports TorveLio.MdlCalTool

Partial Module MdlComM
    'モーメントCSV出力（使用限界、終局限界、許容応力度時）
    Public Function MoCsvOut(ByVal Sw As Integer _
                             , ByVal t As String _
                             , ByVal Ele1 As HensuC.MoBody _
                             , ByVal Ele2 As HensuC.MoBody _
                             , ByVal Syu As Integer _
                             , ByVal Flg2 As Integer) '非表示のC条件のNo

        ' kaisu is the row count: MomentVN + 1 unless |Sw| is 2, where it is fixed at 5, so the
        ' callers' grids must be at least that large.
        Dim i As Integer, j As Integer, kaisu As Integer
        Dim k() As String, fno As Integer

        If Math.Abs(Sw) <> 2 Then 'ラーメン強度以外
            kaisu = MomentVN + 1 'Ｃ条件数（節点数）
        Else 'ラーメン強度のみ
            kaisu = 5
        End If
        ' Slot 0 is left unused so k(j) lines up with the 1-based group index j.
        ReDim k(3)
        k(1) = "Ⅰ"
        k(2) = "Ⅱ"
        k(3) = "Ⅲ"

        fno = FreeFile()
        ' Indexed directly by Syu, and slot 0 holds Nothing, so Syu is expected to be 1 to 4; any
        ' other value is out of range.
        Dim 緊急 As String() = {Nothing _
            , "許or終" _
            , "使" _
            , "地" _
            , "使圧応"}
        If Math.Abs(Sw) <> 2 Then 'ラーメン強度以外
            FileOpen(fno, "Chk_Mo_So.csv", OpenMode.Append)
        Else
            FileOpen(fno, "Chk_Mo_Te.csv", OpenMode.Append)
        End If

        ' Write and WriteLine put commas between fields and quote strings, so each loop row
        ' becomes one CSV line of a label and two or four numbers.
        WriteLine(fno, 緊急(Syu) & "-" & t)
        ' Flg2 = 0 writes Ele1 alone; any other value writes Ele2 and Ele1 side by side.
        If Flg2 = 0 Then
            Write(fno, "")
            Write(fno, "MX")
            WriteLine(fno, "MY")
        Else
            Write(fno, "")
            Write(fno, "MX2")
            Write(fno, "MX1")
            Write(fno, "MY2")
            WriteLine(fno, "MY1")
        End If
        For j = 1 To 3
            For i = kaisu To 1 Step -1
                If Flg2 = 0 Then
                    Write(fno, k(j) & "-" & i)
                    Write(fno, Ele1.V(i, j).Mo(1))
                    WriteLine(fno, Ele1.V(i, j).Mo(2))
                Else
                    ' Ele2 comes before Ele1 in each pair to match the MX2, MX1, MY2, MY1 header.
                    Write(fno, k(j) & "-" & i)
                    Write(fno, Ele2.V(i, j).Mo(1))
                    Write(fno, Ele1.V(i, j).Mo(1))
                    Write(fno, Ele2.V(i, j).Mo(2))
                    WriteLine(fno, Ele1.V(i, j).Mo(2))
                End If
            Next i
        Next j
        ' The file is opened and closed on every call, so each call appends one titled block.
        FileClose(fno)
    End Function
    'モーメント比較
    Public Function MHikaku(ByVal PdtFno As Integer _
                            , ByVal Sw As Integer _
                            , ByRef Ele1 As HensuC.MoBody _
                            , ByRef Ele2 As HensuC.MoBody _
                            , ByVal Gyou As Integer)  'ファイルID

        Dim i As Integer, j As Integer, kaisu As Integer
        Dim t() As String, ss As String

        If Math.Abs(Sw) <> 2 Then 'ラーメン強度以外
            kaisu = MomentVN + 1
        Else 'ラーメン強度のみ
            kaisu = 5
        End If

        For j = 1 To 3
            For i = kaisu To 1 Step -1
                For k As Integer = 1 To 2
                    ' Zero passes both sign tests, so a zero on either side counts as the same
                    ' sign. For example, Ele1 = 0 and Ele2 = -4 leads to Ele1 becoming -4.
                    If (Ele1.V(i, j).Mo(k) >= 0 And Ele2.V(i, j).Mo(k) >= 0) _
                    Or (Ele1.V(i, j).Mo(k) <= 0 And Ele2.V(i, j).Mo(k) <= 0) Then
                        ' Equal magnitudes also take Ele2's value and Zo label.
                        If Math.Abs(Ele1.V(i, j).Mo(k)) <= Math.Abs(Ele2.V(i, j).Mo(k)) Then
                            Ele1.V(i, j).Mo(k) = Ele2.V(i, j).Mo(k)
                            Ele1.V(i, j).Zo(k) = Ele2.V(i, j).Zo(k)
                        End If
                        ' Nothing on a numeric field gives 0, which marks the Ele2 entry as
                        ' absorbed. Opposite signs such as Ele1 = 3 and Ele2 = -5 skip this block,
                        ' so both are kept and both are printed.
                        Ele2.V(i, j).Mo(k) = Nothing
                        Ele2.V(i, j).Zo(k) = ""
                    End If
                Next k
            Next i
        Next j

        ' Only a positive Sw prints; a negative Sw still merges Ele1 and Ele2 but produces no
        ' output.
        If Sw > 0 Then
            ReDim t(3)
            t(1) = "Ⅰ"
            t(2) = "Ⅱ"
            t(3) = "Ⅲ"
            ' Records are lines of a two-character code plus text: $ lines select form files and
            ' numbered codes fill fields.
            PrintLine(PdtFno, "$1  L" & Gyou & ".pfm")
            If Math.Abs(Sw) <> 2 Then 'ラーメン強度以外
                PrintLine(PdtFno, "00  三辺固定一辺自由版と四辺固定版を比較した採用値") '計算結果出力
            Else
                PrintLine(PdtFno, "00  その１とその２を比較した採用値") '計算結果出力
            End If

            PrintLine(PdtFno, "$H  M仮集計H.pfm")
            PrintLine(PdtFno, "$0  M仮集計H.pfm")

            '計算結果出力
            For j = 1 To 3
                For i = kaisu To 1 Step -1
                    ' The group numeral appears only on the group's first printed row (the highest
                    ' i); the later rows leave field 10 blank.
                    If i = kaisu Then
                        ss = t(j)
                    Else
                        ss = ""
                    End If
                    ' The last row of each group (i = 1) uses the form name with /F.
                    If i = 1 Then
                        PrintLine(PdtFno, "$0  M仮集計B.pfm /F")
                    Else
                        PrintLine(PdtFno, "$0  M仮集計B.pfm")
                    End If
                    PrintLine(PdtFno, "10  " & ss)
                    PrintLine(PdtFno, "20  " & Format(i, "0"))
                    PrintLine(PdtFno, "01  " & Format_DP(8, KetaMSw, Ele1.V(i, j).Mo(1)))
                    ' The 0.0001 threshold skips Ele2 entries cleared by the merge, so 03 and 04
                    ' appear only where an opposite-sign value was kept.
                    If Math.Abs(Ele2.V(i, j).Mo(1)) > 0.0001 Then
                        PrintLine(PdtFno, "03  " & Format_DP(8, KetaMSw, Ele2.V(i, j).Mo(1)) & ",")
                    End If
                    PrintLine(PdtFno, "02  " & Format_DP(8, KetaMSw, Ele1.V(i, j).Mo(2)))
                    If Math.Abs(Ele2.V(i, j).Mo(2)) > 0.0001 Then
                        PrintLine(PdtFno, "04  " & Format_DP(8, KetaMSw, Ele2.V(i, j).Mo(2)) & ",")
                    End If
                Next i
            Next j
            PrintLine(PdtFno, "$H")
        End If
    End Function
    'モーメント比較４つ同時
    Public Function MHikaku4(ByVal PdtFno As Integer _
                            , ByVal Sw As Integer _
                            , ByRef Ele1 As HensuC.MoBody _
                            , ByRef Ele2 As HensuC.MoBody _
                            , ByVal Ele3 As HensuC.MoBody _
                            , ByVal Ele4 As HensuC.MoBody _
                            , ByVal Gyou As Integer)  'ファイルID
        Dim kaisu As Integer, aMax As Double, aMin As Double
        Dim i As Integer, j As Integer, k1 As Integer, k2 As Integer, t() As String, ss As String, a As String
        If Math.Abs(Sw) <> 2 Then 'ラーメン強度以外
            kaisu = MomentVN + 1
        Else 'ラーメン強度のみ
            kaisu = 5
        End If

        For j = 1 To 3
            For i = kaisu To 1 Step -1
                For k As Integer = 1 To 2
                    ' The branches below use k1 and k2 to pick which of the four grids supplies
                    ' the Zo label for aMax and aMin, and treat 0 as no extreme.
                    k1 = GetMax(4, aMax, Ele1.V(i, j).Mo(k), Ele2.V(i, j).Mo(k), _
                                     Ele3.V(i, j).Mo(k), Ele4.V(i, j).Mo(k))
                    k2 = GetMin(4, aMin, Ele1.V(i, j).Mo(k), Ele2.V(i, j).Mo(k), _
                                     Ele3.V(i, j).Mo(k), Ele4.V(i, j).Mo(k))

                    ' With neither extreme chosen, both result slots are zeroed and unlabelled.
                    If k1 = 0 And k2 = 0 Then
                        Ele1.V(i, j).Mo(k) = 0
                        Ele1.V(i, j).Zo(k) = ""
                        Ele2.V(i, j).Mo(k) = 0
                        Ele2.V(i, j).Zo(k) = ""
                    ElseIf k1 > 0 And k2 = 0 Then
                        Ele1.V(i, j).Mo(k) = aMax
                        If k1 = 2 Then
                            Ele1.V(i, j).Zo(k) = Ele2.V(i, j).Zo(k)
                        ElseIf k1 = 3 Then
                            Ele1.V(i, j).Zo(k) = Ele3.V(i, j).Zo(k)
                        ElseIf k1 = 4 Then
                            Ele1.V(i, j).Zo(k) = Ele4.V(i, j).Zo(k)
                        End If
                        Ele2.V(i, j).Mo(k) = 0
                        Ele2.V(i, j).Zo(k) = ""
                    ElseIf k1 = 0 And k2 > 0 Then
                        Ele1.V(i, j).Mo(k) = aMin
                        If k2 = 2 Then
                            Ele1.V(i, j).Zo(k) = Ele2.V(i, j).Zo(k)
                        ElseIf k2 = 3 Then
                            Ele1.V(i, j).Zo(k) = Ele3.V(i, j).Zo(k)
                        ElseIf k2 = 4 Then
                            Ele1.V(i, j).Zo(k) = Ele4.V(i, j).Zo(k)
                        End If

                        Ele2.V(i, j).Mo(k) = 0
                        Ele2.V(i, j).Zo(k) = ""
                    ElseIf k1 > 0 And k2 > 0 Then
                        Ele1.V(i, j).Mo(k) = aMin
                        a = Ele1.V(i, j).Zo(k)
                        ' Ele1 reads Ele2's label before Ele2's label is replaced below, so k2 = 2
                        ' gets Ele2's original label. k1 = 2 leaves Ele2's label unchanged.
                        If k2 = 2 Then
                            Ele1.V(i, j).Zo(k) = Ele2.V(i, j).Zo(k)
                        ElseIf k2 = 3 Then
                            Ele1.V(i, j).Zo(k) = Ele3.V(i, j).Zo(k)
                        ElseIf k2 = 4 Then
                            Ele1.V(i, j).Zo(k) = Ele4.V(i, j).Zo(k)
                        End If

                        Ele2.V(i, j).Mo(k) = aMax
                        If k1 = 1 Then
                            Ele2.V(i, j).Zo(k) = a
                        ElseIf k1 = 3 Then
                            Ele2.V(i, j).Zo(k) = Ele3.V(i, j).Zo(k)
                        ElseIf k1 = 4 Then
                            Ele2.V(i, j).Zo(k) = Ele4.V(i, j).Zo(k)
                        End If
                    End If
                Next k
            Next i
        Next j

        If Sw > 0 Then
            ReDim t(3)
            t(1) = "Ⅰ"
            t(2) = "Ⅱ"
            t(3) = "Ⅲ"
            ' The page reference is Gyou + 1, one above the value MHikaku prints for the same
            ' Gyou.
            PrintLine(PdtFno, "$1  L" & Gyou + 1 & ".pfm")
            PrintLine(PdtFno, "01  その１とその２を比較した採用値") '計算結果出力
            PrintLine(PdtFno, "$H  M仮集計H.pfm")
            PrintLine(PdtFno, "$0  M仮集計H.pfm")

            '計算結果出力
            For j = 1 To 3
                For i = kaisu To 1 Step -1
                    If i = kaisu Then
                        ss = t(j)
                    Else
                        ss = ""
                    End If
                    If i = 1 Then
                        PrintLine(PdtFno, "$0  M仮集計B.pfm /F")
                    Else
                        PrintLine(PdtFno, "$0  M仮集計B.pfm")
                    End If
                    PrintLine(PdtFno, "10  " & ss)
                    PrintLine(PdtFno, "20  " & Format(i, "0"))
                    PrintLine(PdtFno, "01  " & Format_DP(8, KetaMSw, Ele1.V(i, j).Mo(1)))
                    If Math.Abs(Ele2.V(i, j).Mo(1)) > 0.0001 Then
                        PrintLine(PdtFno, "03  " & Format_DP(8, KetaMSw, Ele2.V(i, j).Mo(1)) & ",")
                    End If
                    PrintLine(PdtFno, "02  " & Format_DP(8, KetaMSw, Ele1.V(i, j).Mo(2)))
                    If Math.Abs(Ele2.V(i, j).Mo(2)) > 0.0001 Then
                        PrintLine(PdtFno, "04  " & Format_DP(8, KetaMSw, Ele2.V(i, j).Mo(2)) & ",")
                    End If
                Next i
            Next j
            PrintLine(PdtFno, "$H")
        End If
    End Function
End Module
