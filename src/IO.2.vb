' Fills an eight-sheet Excel workbook with reinforcing-bar diameters. 配筋DataExcelCreator opens the
' book through the XlsxCreator XC and reads a diameter list and its cell attributes from the
' template at second coordinate 29. For each sheet it trims unused template space, then writes one
' block per load case or room from the shared arrays HKK1 (main bars) and HKK2 (secondary bars). A
' second pass over the same sheet draws borders around those blocks. Block sizes depend on the
' shared switches 函Sw and MomentVN and on the room counts in Hensu寸法潮位, and both passes must
' advance through identical block sizes or the borders drift away from the data. A final pass
' writes the diameter list back as "D" labels on every sheet before the book is closed.
Imports YMath
Partial Module IO
    ''' <summary>
    ''' Returns -1 without touching any sheet when XC.OpenBook reports True, and returns 0 after
    ''' XC.CloseBook(True). HKK1, HKK2, 函Sw, MomentVN and the Hensu寸法潮位 room counts must already
    ''' hold the values to be reported, because this function only reads them (except in debug
    ''' mode).
    ''' </summary>
    Function 配筋DataExcelCreator(XC As AdvanceSoftware.ExcelCreator.Xlsx.XlsxCreator, OutFName As String, OrgFName As String) As Integer
        ' When set to 1, each cell read below is first overwritten in the shared HKK1/HKK2 arrays
        ' with a random entry of D, so the sheet shows generated values instead of computed ones.
        Dim DebugMode As Integer = 0    '0:通常 1:デバック用データ
        ' A True result from OpenBook is taken as failure; the function exits before any sheet is
        ' selected, so nothing is written.
        If XC.OpenBook(OutFName, OrgFName) Then
            配筋DataExcelCreator = -1
            Exit Function
        End If
        ' Both the data pass and the final label pass walk sheets 0 to 7. Every index has its own
        ' branch below, so adding a sheet means adding a branch in the data section and in the box
        ' section.
        Dim SheetCnt As Integer = 8
        ' These three style values are passed unchanged as the arguments of every Attr.Box call in
        ' the border section.
        Dim Boxline1 As Integer = &H5000000   '内側
        Dim Inside1 As Integer = &H0
        Dim Color2 As Integer = &H70000008
        '軸方向鉄筋
        Dim D As Integer() = {0, 6, 10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41}
        ' Parallel to D: dAttr(k) holds the attribute number of the template slot that supplied
        ' D(k), so a written diameter reuses the formatting of its slot in the list.
        Dim dAttr(D.Length - 1) As Integer
        Dim i As Integer
        For i = 0 To D.Length - 1
            ' The literal values in D only fix the array length at 13. Each entry is replaced here
            ' by whatever the template holds at (i, 29), so the template, not the code, defines
            ' the diameter list.
            D(i) = XC.Pos(i, 29).Value
            dAttr(i) = XC.Pos(i, 29).AttrNo
        Next
        ' Only consulted inside the DebugMode = 1 branches; with DebugMode 0 it is never used.
        Dim rnd As New Random
        ' Scratch values reused for every cell: DNO is the diameter read from HKK1 or HKK2, and
        ' Sno is the index from GetTekSoe. Sno indexes dAttr, so GetTekSoe must return something
        ' in 0..D.Length-1 for every DNO met, including 0.
        Dim DNO, Sno As Integer
        ' Cursor along the first Pos coordinate, which is the axis ColumnDelete trims below. Every
        ' block written advances it by exactly the block size so the next block starts right
        ' after.
        Dim RowAdd As Integer
        For i = 0 To SheetCnt - 1
            RowAdd = 1
            ' Selects the sheet that every following Pos, ColumnDelete and RowDelete acts on,
            ' until the next assignment.
            XC.SheetNo = i
            ' A fresh eight-slot array for each sheet, so unused slots stay 0. The border section
            ' at the end of the same iteration reads these values again for sheets 0 and 1, so
            ' they must not be changed in between.
            Dim Momsel() As Integer = New Integer(7) {}
            If i = 0 Or i = 1 Then  '内：端壁 外端壁
                '柱
                If i = 0 Then
                    '荷重ケース
                    If 函Sw = 0 Then
                        ' Momsel values serve both as the third index into HKK1/HKK2 and as the
                        ' key for the HensuForm.M10 label. Sheet 0 uses 2, 6, 18, 10, and sheet 1
                        ' uses the same values minus one.
                        Momsel(0) = 2
                        Momsel(1) = 6
                        Momsel(2) = 18
                        Momsel(3) = 10
                    Else
                        ' With 函Sw = 1 all eight slots are used, and the order of the slots is the
                        ' order the blocks appear on the sheet.
                        Momsel(0) = 2
                        Momsel(1) = 6
                        Momsel(2) = 18
                        Momsel(3) = 22
                        Momsel(4) = 30
                        Momsel(5) = 26
                        Momsel(6) = 14
                        Momsel(7) = 10
                    End If
                Else
                    '荷重ケース
                    If 函Sw = 0 Then
                        Momsel(0) = 1
                        Momsel(1) = 5
                        Momsel(2) = 17
                        Momsel(3) = 9
                    Else
                        Momsel(0) = 1
                        Momsel(1) = 5
                        Momsel(2) = 17
                        Momsel(3) = 21
                        Momsel(4) = 29
                        Momsel(5) = 25
                        Momsel(6) = 13
                        Momsel(7) = 9
                    End If
                End If
                ' With 函Sw = 0 only four cases are written, so the template space for the other
                ' four is removed first. Sheet 0 loses 20 lines from 21, and sheet 1 loses 21
                ' lines from 23, one more, which matches the extra spacer lines sheet 1 keeps
                ' between pairs.
                If 函Sw = 0 Then
                    If i = 0 Then
                        XC.ColumnDelete(21, 20)
                    Else
                        XC.ColumnDelete(23, 21)
                    End If
                End If

                ' Must equal the number of Momsel slots filled above (4 or 8); a larger value
                ' would read zero slots and write blocks for case 0.
                Dim MCnt As Integer = 4
                If 函Sw = 1 Then
                    MCnt = 8
                End If
                ' Writes the header numbers in descending order. For MomentVN = 6, positions 3, 5,
                ' …, 15 receive 7, 6, …, 1, which are the same RowS values the data loop below
                ' writes under those positions.
                For Miti = 0 To MomentVN
                    XC.Pos(0, 3 + Miti * 2).Value = MomentVN + 1 - Miti
                Next
                ' With MomentVN = 6 the last data pair lands at second coordinates 15 and 16, so
                ' the four template lines from 17 onward are unused and removed.
                If MomentVN = 6 Then
                    XC.RowDelete(17, 4)
                End If
                For Mk As Integer = 0 To MCnt - 1
                    XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(Mk))
                    ' Number of sub-lines this case occupies; each K gets one line, so the block
                    ' is KEnd lines long, and the border pass recomputes the same KEnd from the
                    ' same Momsel value.
                    Dim KEnd As Integer = Get_KEnd(Momsel(Mk))
                    ' Removes template lines at offset 3 of this block before it is filled: two
                    ' lines when KEnd is 3, one when KEnd is 4. Any other KEnd leaves the template
                    ' block unchanged.
                    If KEnd = 3 Then
                        XC.ColumnDelete(RowAdd + 3, 2)
                    ElseIf KEnd = 4 Then
                        XC.ColumnDelete(RowAdd + 3, 1)
                    End If

                    For K As Integer = 1 To KEnd
                        ' Maps the running K to the second index used in HKK1/HKK2 for this case.
                        Dim kK2 As Integer = Get_K2(K, Momsel(Mk))
                        For Miti = 1 To MomentVN + 1 '10
                            ' Runs backwards through the levels: Miti = 1 reads level MomentVN+1
                            ' and Miti = MomentVN+1 reads level 1. For MomentVN = 6, Miti 1..7
                            ' reads RowS 7..1, matching the descending header written above.
                            Dim RowS As Integer = 1 + MomentVN + 1 - Miti
                            If DebugMode = 1 Then
                                ' Random.Next(1, n) yields 1..n-1, so a generated main bar never
                                ' takes D(0), while the secondary bar below may.
                                HKK1(RowS, kK2, Momsel(Mk), 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(RowS, kK2, Momsel(Mk), 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(RowS, kK2, Momsel(Mk), 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            ' A zero diameter is written as empty text but still gets the
                            ' attribute from dAttr, so blank cells keep the template formatting of
                            ' their slot.
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd, 1 + Miti * 2).Value2("", dAttr(Sno))
                            Else
                                ' A diameter of 19, for example, appears as "D19". Main bars go to
                                ' second coordinate 1 + Miti*2 (3, 5, 7, …) and secondary bars to
                                ' the next one (4, 6, 8, …).
                                XC.Pos(RowAdd, 1 + Miti * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                            End If
                            DNO = HKK2(RowS, kK2, Momsel(Mk), 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd, 1 + Miti * 2 + 1).Value2("", dAttr(Sno))
                            Else
                                XC.Pos(RowAdd, 1 + Miti * 2 + 1).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                            End If

                        Next
                        ' One line per K, so after the K loop RowAdd has moved by KEnd, which is
                        ' exactly the height the border pass uses.
                        RowAdd += 1
                    Next
                    ' On sheet 1 an empty spacer line follows every second case (Mk = 1, 3, 5, 7).
                    ' The border pass repeats this skip so the borders stay aligned.
                    If i = 1 And Mk Mod 2 = 1 Then
                        RowAdd += 1
                    End If
                Next

                '押えなし

            ElseIf i = 2 Or i = 3 Then  '内：縦壁 外縦壁
                ' Number of rooms for sheets 2 and 3. The template holds space for eight rooms of
                ' five lines each, and the unused rooms are deleted below.
                Dim ColCnt As Integer = Hensu寸法潮位.RNumA
                '列の削除
                If i = 2 Then
                    If 函Sw = 0 Then
                        ' Deletions run from the highest position down (68, then 19, then 10) so
                        ' that each removal does not shift the positions of the removals still to
                        ' come.
                        XC.ColumnDelete(68, 9)
                    End If

                    ' Removes the unused room slots: with ColCnt = 3, 5*(8-3) = 25 lines go from
                    ' position 19. ColCnt above 8 would give a negative count.
                    XC.ColumnDelete(19, 5 * (8 - ColCnt))
                    If 函Sw = 0 Then
                        XC.ColumnDelete(10, 9)
                    End If
                Else
                    ' On sheet 3 the room area starts at position 1, because this sheet has no
                    ' ceiling block before the rooms.
                    XC.ColumnDelete(1, 5 * (8 - ColCnt))
                End If

                '隔壁天井版（柱のみ）
                If i = 2 Then
                    '荷重ケース
                    If 函Sw = 0 Then
                        ' Only sheet 2 gets these leading blocks. Cases 12 and, with 函Sw = 1, 16
                        ' each become a block of MomentVN+1 lines.
                        Momsel(0) = 12
                    Else
                        Momsel(0) = 12
                        Momsel(1) = 16
                    End If
                    ' Block count that must match the filled Momsel slots; the border pass uses
                    ' the same 1-or-2 rule for sheet 2.
                    Dim SCnt As Integer = 1
                    If 函Sw = 1 Then
                        SCnt = 2
                    End If
                    For K As Integer = 0 To SCnt - 1
                        ' With MomentVN = 6 two template lines are dropped at the end of this
                        ' block before writing, so the block takes MomentVN+1 lines, the same
                        ' amount RowAdd advances by.
                        If MomentVN = 6 Then
                            XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                        End If
                        XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(K))

                        For Miti As Integer = 1 To MomentVN + 1 '10
                            Dim RowS As Integer = 1 + MomentVN + 1 - Miti
                            ' The level number is written at second coordinate 2 on each line, in
                            ' descending order as in the sheet 0/1 header.
                            XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                            '3段筋
                            For Daido As Integer = 1 To 3
                                If DebugMode = 1 Then
                                    HKK1(RowS, Daido, Momsel(K), 0) = D(rnd.Next(1, D.Length)) '12#
                                    HKK2(RowS, Daido, Momsel(K), 0) = D(rnd.Next(0, D.Length)) '13#
                                End If
                                ' Layer Daido 1..3 maps main bars to 3, 5, 7 and secondary bars to
                                ' 4, 6, 8, so a block spans second coordinates 1 to 8, which is
                                ' the box width 2 + 2*3 the border pass uses.
                                DNO = HKK1(RowS, Daido, Momsel(K), 0)    '12#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                End If
                                DNO = HKK2(RowS, Daido, Momsel(K), 0)    '13#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                End If
                            Next
                        Next
                        ' Moves past the MomentVN+1 lines just written.
                        RowAdd += (MomentVN + 1)
                    Next
                End If

                '底版
                For Room = 0 To ColCnt - 1
                    ' Rooms are labelled by letter: Room 0 gives "底版A室", and Room 2 gives "底版C室".
                    XC.Pos(RowAdd, 1).Value = "底版" & Chr(Asc("A") + Room) & "室"
                    ' Each room block is always five lines, independent of MomentVN, which is why
                    ' the room deletion above uses multiples of 5.
                    For Miti = 1 To 5
                        For Daido = 1 To 3
                            Dim DaImA As Integer
                            ' Sheet 2 reads cases starting at 52 and sheet 3 starting at 51, in
                            ' steps of 4 per room. For example, on sheet 2 rooms 0, 1 and 2 read
                            ' cases 52, 56 and 60.
                            If i = 2 Then
                                DaImA = 52
                            Else
                                DaImA = 51
                            End If
                            If DebugMode = 1 Then
                                HKK1(Miti, Daido, DaImA + Room * 4, 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(Miti, Daido, DaImA + Room * 4, 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(Miti, Daido, DaImA + Room * 4, 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 3 + (Daido - 1) * 2).Value2("", dAttr(Sno))
                            Else
                                XC.Pos(RowAdd + Miti - 1, 3 + (Daido - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                            End If
                            DNO = HKK2(Miti, Daido, DaImA + Room * 4, 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 4 + (Daido - 1) * 2).Value2("", dAttr(Sno))
                            Else
                                XC.Pos(RowAdd + Miti - 1, 4 + (Daido - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                            End If
                        Next
                    Next
                    ' Five lines per room, matching the five-line room boxes in the border pass.
                    RowAdd += 5
                Next
                '隔壁天井版（柱のみ）
                If i = 2 Then
                    '荷重ケース
                    If 函Sw = 0 Then
                        ' Trailing blocks on sheet 2 use cases 20 and, with 函Sw = 1, 24.
                        Momsel(0) = 20
                    Else
                        Momsel(0) = 20
                        Momsel(1) = 24
                    End If
                    Dim SCnt As Integer = 1
                    If 函Sw = 1 Then
                        SCnt = 2
                    End If
                    For K As Integer = 0 To SCnt - 1
                        If MomentVN = 6 Then
                            XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                        End If
                        XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(K))

                        For Miti As Integer = 1 To MomentVN + 1
                            ' Unlike the leading blocks, these blocks list levels in ascending
                            ' order, so Miti = 1 reads and labels level 1.
                            Dim RowS As Integer = Miti
                            XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                            '3段筋
                            For Daido As Integer = 1 To 3
                                If DebugMode = 1 Then
                                    HKK1(RowS, Daido, Momsel(K), 0) = D(rnd.Next(1, D.Length)) '12#
                                    HKK2(RowS, Daido, Momsel(K), 0) = D(rnd.Next(0, D.Length)) '13#
                                End If
                                DNO = HKK1(RowS, Daido, Momsel(K), 0)    '12#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                End If
                                DNO = HKK2(RowS, Daido, Momsel(K), 0)    '13#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                End If
                            Next
                        Next
                        ' Advances by the same MomentVN+1 as the trailing box loop for sheet 2.
                        RowAdd += (MomentVN + 1)
                    Next
                End If
            ElseIf i = 4 Then           '内：配力鉄筋
                ' Sheet 4 uses the same room count as sheets 2 and 3, but its room blocks are
                ' three lines high.
                Dim ColCnt As Integer = Hensu寸法潮位.RNumA
                If 函Sw = 0 Then
                    ' Deletions again run from high positions to low: 44 only when 函Sw = 0, then
                    ' the room area, then 10.
                    XC.ColumnDelete(44, 19)
                End If

                ' Room slots are three lines each, starting at 20, so the deletion begins just
                ' after the rooms in use. With ColCnt = 2, 18 lines are removed from position 26.
                XC.ColumnDelete(20 + 3 * ColCnt, 3 * (8 - ColCnt))
                If 函Sw = 0 Then
                    XC.ColumnDelete(10, 9)
                End If
                '荷重ケース
                If 函Sw = 0 Then
                    ' The leading block uses case 4 and, with 函Sw = 1, case 8.
                    Momsel(0) = 4
                Else
                    Momsel(0) = 4
                    Momsel(1) = 8
                End If
                Dim SCnt As Integer = 1
                If 函Sw = 1 Then
                    SCnt = 2
                End If

                For K As Integer = 0 To SCnt - 1
                    If MomentVN = 6 Then
                        XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                    End If
                    XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(K))

                    For Miti As Integer = 1 To MomentVN + 1 '10
                        Dim RowS As Integer = 1 + MomentVN + 1 - Miti
                        XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                        '3段筋
                        For Daido As Integer = 1 To 3
                            If DebugMode = 1 Then
                                HKK1(RowS, Daido, Momsel(K), 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(RowS, Daido, Momsel(K), 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(RowS, Daido, Momsel(K), 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            ' Each layer's main bar goes to 5 + Daido*2 (7, 9, 11). Layer 2 is
                            ' also copied to 5 and layer 3 to 3, and the secondary bars follow at
                            ' the next coordinate. A line therefore reads layers 3, 2, 1, 2, 3
                            ' across coordinates 3 to 12, and layer 1 appears only once.
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                            DNO = HKK2(RowS, Daido, Momsel(K), 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If

                        Next
                    Next
                    ' One advance of MomentVN+1 per block, mirrored by the first box loop for
                    ' sheets 4 and 7.
                    RowAdd += (MomentVN + 1)
                Next

                ' Blank line before the rooms; the border pass adds the same one with Msn += 1.
                RowAdd += 1
                '底版
                For Room = 0 To ColCnt - 1
                    XC.Pos(RowAdd, 1).Value = "底版" & Chr(Asc("A") + Room) & "室"
                    ' Rooms here are written transposed: layers descend along the first coordinate
                    ' and the five levels run across the second.
                    For Daido = 3 To 1 Step -1
                        For Miti = 1 To 5
                            Dim DaImA As Integer
                            ' All rooms on sheet 4 read cases 54, 58, 62, … (54 + Room*4) with
                            ' last index 0.
                            DaImA = 54
                            If DebugMode = 1 Then
                                HKK1(Miti, Daido, DaImA + Room * 4, 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(Miti, Daido, DaImA + Room * 4, 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(Miti, Daido, DaImA + Room * 4, 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                ' Layer 3 lands on line RowAdd and layer 1 on RowAdd+2. Level Miti
                                ' goes to 3 + (Miti-1)*2 for the main bar (3..11) and one further
                                ' for the secondary bar (4..12), which is why the room box is 2 +
                                ' 2*5 wide.
                                XC.Pos(RowAdd + 3 - Daido, 3 + (Miti - 1) * 2).Value2("", dAttr(Sno))
                            Else
                                XC.Pos(RowAdd + 3 - Daido, 3 + (Miti - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                            End If
                            DNO = HKK2(Miti, Daido, DaImA + Room * 4, 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + 3 - Daido, 4 + (Miti - 1) * 2).Value2("", dAttr(Sno))
                            Else
                                XC.Pos(RowAdd + 3 - Daido, 4 + (Miti - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                            End If
                        Next
                    Next
                    ' Three lines per room, matching the 3*(8-ColCnt) deletion and the three-line
                    ' room boxes.
                    RowAdd += 3
                Next

                '隔壁天井版（柱のみ）
                '荷重ケース
                RowAdd += 1
                If 函Sw = 0 Then
                    Momsel(0) = 28
                Else
                    Momsel(0) = 28
                    Momsel(1) = 32
                End If
                ' Starts at 0, so with 函Sw = 0 no trailing block is written at all. The border
                ' pass sets its count for sheet 4 to 0 in the same case.
                Dim SCnt2 As Integer = 0
                If 函Sw = 1 Then
                    SCnt2 = 2
                End If
                For K As Integer = 0 To SCnt2 - 1
                    If MomentVN = 6 Then
                        XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                    End If
                    XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(K))

                    For Miti As Integer = 1 To MomentVN + 1
                        ' The trailing block lists levels in ascending order.
                        Dim RowS As Integer = Miti
                        XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                        '3段筋
                        For Daido As Integer = 1 To 3
                            If DebugMode = 1 Then
                                HKK1(RowS, Daido, Momsel(K), 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(RowS, Daido, Momsel(K), 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(RowS, Daido, Momsel(K), 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                            DNO = HKK2(RowS, Daido, Momsel(K), 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                        Next
                    Next
                    ' Advances past each trailing block; with 函Sw = 0 the loop body never runs.
                    RowAdd += (MomentVN + 1)
                Next
            ElseIf i = 5 Or i = 6 Then   '内：側壁上下 外側壁上下
                ' Sheets 5 and 6 size their room area by RNum1 instead of RNumA.
                Dim ColCnt As Integer = Hensu寸法潮位.RNum1

                If i = 5 Then   '内
                    If 函Sw = 0 Then
                        ' With 函Sw = 0 no rooms are written on sheet 5, so a fixed 58 lines
                        ' ((30*2)-2) are removed from 19 instead of only the unused room slots.
                        XC.ColumnDelete(19, (30 * 2) - 2)
                    Else
                        XC.ColumnDelete(19, 5 * (8 - ColCnt))
                    End If
                ElseIf i = 6 Then
                    If 函Sw = 0 Then
                        ' With 函Sw = 0 sheet 6 has no rooms and no load-case blocks, so 41 lines
                        ' are cleared from the start.
                        XC.ColumnDelete(0, 20 * 2 + 1)
                    Else
                        ' With 函Sw = 1 the unused five-line room slots are removed after position
                        ' 6.
                        XC.ColumnDelete(6, 5 * (8 - ColCnt))
                    End If
                End If

                ' Sheet 5 always writes cases 4 and 8, whatever 函Sw is. The border pass likewise
                ' draws two leading boxes on sheet 5 unconditionally.
                If i = 5 Then
                    Momsel(0) = 4
                    Momsel(1) = 8
                    Dim SCnt As Integer = 2
                    For Mk As Integer = 0 To SCnt - 1
                        If MomentVN = 6 Then
                            XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                        End If
                        XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(Mk))

                        For Miti As Integer = 1 To MomentVN + 1
                            Dim RowS As Integer = 1 + MomentVN + 1 - Miti
                            XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                            '3段筋
                            For Daido As Integer = 1 To 3
                                If DebugMode = 1 Then
                                    HKK1(RowS, Daido, Momsel(Mk), 0) = D(rnd.Next(1, D.Length)) '12#
                                    HKK2(RowS, Daido, Momsel(Mk), 0) = D(rnd.Next(0, D.Length)) '13#
                                End If
                                DNO = HKK1(RowS, Daido, Momsel(Mk), 0)    '12#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                End If
                                DNO = HKK2(RowS, Daido, Momsel(Mk), 0)    '13#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                End If
                            Next
                        Next
                        ' Each of the two blocks takes MomentVN+1 lines, as in the border pass.
                        RowAdd += (MomentVN + 1)
                    Next
                End If

                ' Rooms on sheets 5 and 6 exist only when 函Sw = 1; otherwise the room area was
                ' deleted above, and the border pass sets GC to 0.
                If 函Sw = 1 Then
                    For Room As Integer = 0 To ColCnt - 1
                        ' + binds tighter than &, so Room + 1 is added before joining: Room 0
                        ' gives "底版1室", unlike the letter labels on sheets 2 to 4.
                        XC.Pos(RowAdd, 1).Value = "底版" & Room + 1 & "室"
                        For Miti As Integer = 1 To 5
                            For Daido As Integer = 1 To 3
                                Dim DaImA As Integer

                                If i = 5 Then
                                    DaImA = 52
                                Else
                                    DaImA = 51
                                End If
                                If DebugMode = 1 Then
                                    ' Same case numbers as sheets 2 and 3 (52/51 + Room*4), but
                                    ' these rooms read and write the last HKK index 1 instead of
                                    ' 0.
                                    HKK1(Miti, Daido, DaImA + Room * 4, 1) = D(rnd.Next(1, D.Length)) '12#
                                    HKK2(Miti, Daido, DaImA + Room * 4, 1) = D(rnd.Next(0, D.Length)) '13#
                                End If
                                DNO = HKK1(Miti, Daido, DaImA + Room * 4, 1)    '12#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 3 + (Daido - 1) * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 3 + (Daido - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                End If
                                DNO = HKK2(Miti, Daido, DaImA + Room * 4, 1)    '13#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 4 + (Daido - 1) * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 4 + (Daido - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                End If
                            Next
                        Next
                        ' Five lines per room, matching the GC room boxes.
                        RowAdd += 5
                    Next
                End If
                ' Trailing cases 28 and 32 appear only on sheet 5 and only with 函Sw = 1, in
                ' ascending level order.
                If i = 5 And 函Sw = 1 Then
                    Momsel(0) = 28
                    Momsel(1) = 32
                    Dim SCnt As Integer = 2
                    For Mk As Integer = 0 To SCnt - 1
                        If MomentVN = 6 Then
                            XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                        End If
                        XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(Mk))

                        For Miti As Integer = 1 To MomentVN + 1
                            Dim RowS As Integer = Miti
                            XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                            '3段筋
                            For Daido As Integer = 1 To 3
                                If DebugMode = 1 Then
                                    ' Unlike the room blocks just above, these load-case blocks
                                    ' use last index 0.
                                    HKK1(RowS, Daido, Momsel(Mk), 0) = D(rnd.Next(1, D.Length)) '12#
                                    HKK2(RowS, Daido, Momsel(Mk), 0) = D(rnd.Next(0, D.Length)) '13#
                                End If
                                DNO = HKK1(RowS, Daido, Momsel(Mk), 0)    '12#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                End If
                                DNO = HKK2(RowS, Daido, Momsel(Mk), 0)    '13#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2 + 1).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                End If
                            Next
                        Next
                        ' Must stay in step with the final two-block loop for sheet 5 in the
                        ' border pass.
                        RowAdd += (MomentVN + 1)
                    Next
                End If
            ElseIf i = 7 Then           '側壁鉄筋
                ' Sheet 7 shares the layout of sheet 4 but counts rooms with RNum1, and it has
                ' rooms only when 函Sw = 1.
                Dim ColCnt As Integer = Hensu寸法潮位.RNum1
                If 函Sw = 0 Then
                    ' With 函Sw = 0 three fixed deletions run from high to low (54, then 19, then
                    ' 10), and the 19 deletion removes a fixed 25 lines because no rooms are
                    ' written.
                    XC.ColumnDelete(54, 9)
                End If

                If 函Sw = 0 Then
                    XC.ColumnDelete(19, 5 * (4) + 5)
                Else
                    ' With 函Sw = 1 the unused three-line room slots after position 20 are removed,
                    ' as on sheet 4 with RNum1.
                    XC.ColumnDelete(20, 3 * (8 - ColCnt))
                End If
                If 函Sw = 0 Then
                    XC.ColumnDelete(10, 9)
                End If
                '荷重ケース
                If 函Sw = 0 Then
                    ' The leading block uses case 12 and, with 函Sw = 1, case 16.
                    Momsel(0) = 12
                Else
                    Momsel(0) = 12
                    Momsel(1) = 16
                End If
                Dim SCnt As Integer = 1
                If 函Sw = 1 Then
                    SCnt = 2
                End If
                For K As Integer = 0 To SCnt - 1
                    If MomentVN = 6 Then
                        XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                    End If
                    XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(K))

                    For Miti As Integer = 1 To MomentVN + 1     '10
                        Dim RowS As Integer = 1 + MomentVN + 1 - Miti
                        XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                        '3段筋
                        For Daido As Integer = 1 To 3
                            If DebugMode = 1 Then
                                HKK1(RowS, Daido, Momsel(K), 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(RowS, Daido, Momsel(K), 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(RowS, Daido, Momsel(K), 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                ' Same duplicated layer layout as sheet 4: layers 3, 2, 1, 2, 3
                                ' across coordinates 3 to 12.
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                            DNO = HKK2(RowS, Daido, Momsel(K), 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                        Next
                    Next
                    ' One advance of MomentVN+1 per leading block.
                    RowAdd += (MomentVN + 1)
                Next

                '底版
                If 函Sw = 1 Then
                    ' The spacer before the rooms exists only together with the rooms. The border
                    ' pass skips both when i = 7 and 函Sw = 0.
                    RowAdd += 1
                    For Room = 0 To ColCnt - 1
                        ' Numeric room labels as on sheets 5 and 6, for example "底版1室" for Room 0.
                        XC.Pos(RowAdd, 1).Value = "底版" & Room + 1 & "室"
                        For Daido = 3 To 1 Step -1
                            For Miti = 1 To 5
                                Dim DaImA As Integer
                                ' Cases 54 + Room*4 with last index 1, transposed three-line
                                ' blocks as on sheet 4.
                                DaImA = 54
                                If DebugMode = 1 Then
                                    HKK1(Miti, Daido, DaImA + Room * 4, 1) = D(rnd.Next(1, D.Length)) '12#
                                    HKK2(Miti, Daido, DaImA + Room * 4, 1) = D(rnd.Next(0, D.Length)) '13#
                                End If
                                DNO = HKK1(Miti, Daido, DaImA + Room * 4, 1)    '12#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + 3 - Daido, 3 + (Miti - 1) * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + 3 - Daido, 3 + (Miti - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                End If
                                DNO = HKK2(Miti, Daido, DaImA + Room * 4, 1)    '13#
                                Sno = GetTekSoe(DNO, D)
                                If DNO = 0 Then     '空白
                                    XC.Pos(RowAdd + 3 - Daido, 4 + (Miti - 1) * 2).Value2("", dAttr(Sno))
                                Else
                                    XC.Pos(RowAdd + 3 - Daido, 4 + (Miti - 1) * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                End If
                            Next
                        Next
                        ' Three lines per room, matching the room boxes in the border pass.
                        RowAdd += 3
                    Next
                End If

                '荷重ケース
                RowAdd += 1
                If 函Sw = 0 Then
                    ' The trailing block uses case 20 and, with 函Sw = 1, case 24.
                    Momsel(0) = 20
                Else
                    Momsel(0) = 20
                    Momsel(1) = 24
                End If
                ' Reuses SCnt from the leading blocks. Unlike sheet 4, one trailing block is still
                ' written when 函Sw = 0, and the border pass sets its count to 1 for sheet 7.
                SCnt = 1
                If 函Sw = 1 Then
                    SCnt = 2
                End If
                For K As Integer = 0 To SCnt - 1
                    If MomentVN = 6 Then
                        XC.ColumnDelete(RowAdd + MomentVN, 2) '23-34追加
                    End If
                    XC.Pos(RowAdd, 1).Value = HensuForm.M10(Momsel(K))

                    For Miti As Integer = 1 To MomentVN + 1
                        ' Ascending levels, like the other trailing blocks.
                        Dim RowS As Integer = Miti
                        XC.Pos(RowAdd + Miti - 1, 2).Value = RowS
                        '3段筋
                        For Daido As Integer = 1 To 3
                            If DebugMode = 1 Then
                                HKK1(RowS, Daido, Momsel(K), 0) = D(rnd.Next(1, D.Length)) '12#
                                HKK2(RowS, Daido, Momsel(K), 0) = D(rnd.Next(0, D.Length)) '13#
                            End If
                            DNO = HKK1(RowS, Daido, Momsel(K), 0)    '12#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 5 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '主鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 1 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 3).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                            DNO = HKK2(RowS, Daido, Momsel(K), 0)    '13#
                            Sno = GetTekSoe(DNO, D)
                            If DNO = 0 Then     '空白
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("", dAttr(Sno))
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("", dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("", dAttr(Sno))
                                End If
                            Else
                                XC.Pos(RowAdd + Miti - 1, 6 + Daido * 2).Value2("D" & DNO, dAttr(Sno)) '副鉄筋
                                If Daido = 2 Then
                                    XC.Pos(RowAdd + Miti - 1, 2 + Daido * 2).Value2("D" & DNO, dAttr(Sno))
                                ElseIf Daido = 3 Then
                                    XC.Pos(RowAdd + Miti - 1, Daido * 2 - 2).Value2("D" & DNO, dAttr(Sno))
                                End If
                            End If
                        Next
                    Next
                    ' Last advance on sheet 7; the border pass for this sheet must end at the same
                    ' total.
                    RowAdd += (MomentVN + 1)
                Next
            End If
            ' Border pass for the sheet just filled. Msn replays the RowAdd advances from the data
            ' section step by step, so any change to a block size or spacer above must be made
            ' here as well.
            If i = 0 Or i = 1 Then
                Dim MCnt As Integer = 4
                If 函Sw = 1 Then
                    MCnt = 8
                End If

                ' Each case box spans KEnd lines, recomputed from the Momsel values of this
                ' iteration. For MomentVN = 6 the far edge is 2 + 2*7 = 16, the last secondary-bar
                ' position.
                Dim Msn As Integer = 1
                For CNT As Integer = 0 To MCnt - 1
                    Dim KEnd As Integer = Get_KEnd(Momsel(CNT))
                    ' Two nested boxes are drawn over the same lines: one from second coordinate 1
                    ' and one from 3, so the label columns and the data columns each get an
                    ' outline.
                    XC.Pos(Msn, 1, Msn + KEnd - 1, 2 + 2 * (MomentVN + 1)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    XC.Pos(Msn, 3, Msn + KEnd - 1, 2 + 2 * (MomentVN + 1)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    Msn = Msn + KEnd
                    ' Repeats the spacer after every second case on sheet 1 from the data section.
                    If i = 1 And CNT Mod 2 = 1 Then
                        Msn += 1
                    End If
                Next
            ElseIf i = 2 Or i = 3 Then
                ' Sheets 2 and 3 start at 1, and only sheet 2 has the leading blocks, exactly as
                ' in the data section.
                Dim Msn As Integer = 1
                Dim MCnt As Integer = 1
                If i = 2 Then
                    If 函Sw = 1 Then
                        MCnt = 2
                    End If
                    For CNT As Integer = 0 To MCnt - 1
                        Dim KEnd As Integer = 3
                        ' A block covers MomentVN+1 lines (Msn to Msn + MomentVN), and its far
                        ' edge 2 + 2*3 = 8 matches the three-layer data width.
                        XC.Pos(Msn, 1, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        XC.Pos(Msn, 3, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        Msn = Msn + MomentVN + 1
                    Next
                End If
                '天井版（共通）
                Dim ColCnt As Integer = Hensu寸法潮位.RNumA
                ' One five-line box per room, as many as the data section wrote from the same
                ' RNumA.
                For CNT As Integer = 0 To ColCnt - 1
                    Dim KEnd As Integer = 3
                    XC.Pos(Msn, 1, Msn + 5 - 1, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    XC.Pos(Msn, 3, Msn + 5 - 1, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    Msn = Msn + 5
                Next
                ' Resets the count before the trailing blocks, which again exist only on sheet 2.
                MCnt = 1
                If i = 2 Then
                    If 函Sw = 1 Then
                        MCnt = 2
                    End If
                    For CNT As Integer = 0 To MCnt - 1
                        Dim KEnd As Integer = 3
                        XC.Pos(Msn, 1, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        XC.Pos(Msn, 3, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        Msn = Msn + MomentVN + 1
                    Next

                End If
            ElseIf i = 4 Or i = 7 Then
                ' Sheets 4 and 7 use width 2 + 2*5 = 12, matching the duplicated layer layout and
                ' the transposed rooms.
                Dim Msn As Integer = 1
                '側壁配力（単一）
                Dim MCnt As Integer = 1
                If 函Sw = 1 Then
                    MCnt = 2
                End If
                For CNT As Integer = 0 To MCnt - 1
                    Dim KEnd As Integer = 5
                    XC.Pos(Msn, 1, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    XC.Pos(Msn, 3, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    Msn = Msn + MomentVN + 1
                Next
                ' Skipped only for sheet 7 with 函Sw = 0, the one case where the data section wrote
                ' neither the spacer nor any rooms.
                If (i = 7 And 函Sw = 0) = False Then '土かぶりの場合は、斜のハズ
                    Msn += 1
                    '底版（ａｂｃ）
                    Dim ColCnt As Integer = 0
                    If i = 4 Then
                        ColCnt = Hensu寸法潮位.RNumA
                    ElseIf i = 7 Then
                        If 函Sw = 0 Then
                            ColCnt = 0
                        Else
                            ColCnt = Hensu寸法潮位.RNum1
                        End If
                    End If
                    For CNT As Integer = 0 To ColCnt - 1
                        Dim KEnd As Integer = 5
                        ' Room boxes are three lines high because rooms here were written
                        ' transposed.
                        XC.Pos(Msn, 1, Msn + 3 - 1, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        XC.Pos(Msn, 3, Msn + 3 - 1, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        Msn = Msn + 3
                    Next
                End If
                ' Mirrors the spacer written before the trailing blocks on both sheets.
                Msn += 1
                '側壁（１，２）および下端
                If i = 4 Then
                    ' Trailing block counts mirror the data section: sheet 4 has 0 or 2 and sheet
                    ' 7 has 1 or 2, with 函Sw = 1 giving 2 in both cases.
                    MCnt = 0
                End If
                If i = 7 Then
                    MCnt = 1
                End If
                If 函Sw = 1 Then
                    MCnt = 2
                End If
                For CNT As Integer = 0 To MCnt - 1
                    Dim KEnd As Integer = 5
                    XC.Pos(Msn, 1, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    XC.Pos(Msn, 3, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    Msn = Msn + MomentVN + 1
                Next
            ElseIf i = 5 Or i = 6 Then
                ' Sheets 5 and 6 use width 8, matching the three-layer layout.
                Dim Msn As Integer = 1
                Dim ColCnt As Integer = Hensu寸法潮位.RNum1
                Dim MCnt As Integer = 1
                ' Sheet 5 always has two leading blocks (cases 4 and 8); sheet 6 has none.
                If i = 5 Then
                    MCnt = 2
                    For CNT As Integer = 0 To MCnt - 1
                        Dim KEnd As Integer = 3
                        XC.Pos(Msn, 1, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        XC.Pos(Msn, 3, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        Msn = Msn + MomentVN + 1
                    Next
                End If

                Dim GC As Integer = ColCnt
                If i = 5 And 函Sw = 0 Then
                    GC = 0
                End If

                If 函Sw = 0 Then
                    GC = 0
                End If
                For CNT As Integer = 0 To GC - 1
                    Dim KEnd As Integer = 3
                    XC.Pos(Msn, 1, Msn + 5 - 1, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    XC.Pos(Msn, 3, Msn + 5 - 1, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                    Msn = Msn + 5
                Next
                ' The trailing blocks (cases 28 and 32) exist only on sheet 5 with 函Sw = 1.
                If i = 5 And 函Sw = 1 Then
                    MCnt = 2
                    For CNT As Integer = 0 To MCnt - 1
                        Dim KEnd As Integer = 3
                        XC.Pos(Msn, 1, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        XC.Pos(Msn, 3, Msn + MomentVN, 2 + 2 * (KEnd)).Attr.Box(Inside1, Boxline1, Color2) '枠
                        Msn = Msn + MomentVN + 1
                    Next
                End If
            End If
        Next

        ' Final pass over all sheets after the data and borders are in place.
        For i = 0 To SheetCnt - 1
            XC.SheetNo = i
            If i = 0 Then
                ' Sheet 0 drops the line at 29 before the labels below are written at that same
                ' position.
                XC.RowDelete(29, 1)
            End If
            For Kn As Integer = 0 To D.Length - 1
                ' Entry 0 of the list is never rewritten. Entries 1 to 12 become "D" plus the
                ' diameter read at the start, each with its original attribute.
                If Kn >= 1 Then
                    XC.Pos(Kn, 29).Value2("D" & D(Kn), dAttr(Kn))
                End If
            Next
        Next
        ' Closing happens only on the success path; the function then reports 0.
        XC.CloseBook(True)
        配筋DataExcelCreator = 0
    End Function


End Module
