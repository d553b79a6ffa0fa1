' Loads a load data file of comma-separated records into the program's shared arrays, or only
' checks its version. CSVRead reads the file strictly in sequence: Input takes one field at a
' time, and LineInput discards the rest of a line or skips a heading line, so every read depends
' on the file layout matching this order exactly. Values go into SSK, GP, gPTKI, gBTKI and NukeR,
' and some are rewritten after reading by a sign flip or an absolute value. The number of pile and
' bracing rows expected comes from RNumA, RNum1 and gAtu.Futype, which must be set before the
' call.
Imports System.Math

Partial Module IO

    ''' <summary>
    ''' Returns 1 only when VerCheckSw is 1 and the stored version is below 10, otherwise 0. With
    ''' any other VerCheckSw the whole file is read into globals, and a read error closes the file
    ''' and rethrows to the caller.
    ''' </summary>
    Function CSVRead(ByVal FName As String, ByVal VerCheckSw As Integer) As Integer
        Dim dReadData As Object

        ' FreeFile gives an unused file number so this handle does not clash with other files
        ' opened through FileOpen.
        Dim fileNum As Integer = FreeFile()
        FileOpen(fileNum, FName, OpenMode.Input)
        Try

        Dim Ver As Integer

        ' Input given a literal reads the field but has nowhere to store it, so the first two
        ' header fields are skipped and only the third, the version number, is kept in Ver.
        Input(fileNum, "荷重ファイルの仕様")
        Input(fileNum, "Ver")
        Input(fileNum, Ver)

        ' Discards the rest of the header line so the next read starts on the following line.
        dReadData = LineInput(fileNum)

        CSVRead = 0

        ' Version-check mode stops after the header. A version of 9 or less shows the warning and
        ' returns 1, while 10 or more returns 0 with nothing else read.
        If VerCheckSw = 1 Then
            If Ver < 10 Then
                MsgBox("以前のシステムで作成した荷重ファイルは読み込めません！再計算をしてください！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                CSVRead = 1
            End If
            ' FileClose without an argument closes every file opened through FileOpen, not only
            ' fileNum.
            FileClose()
            Exit Function
        End If

        ' Skips a heading line, then reads one record: a label field followed by Fu.PS for SSK(1)
        ' and SSK(2).
        dReadData = LineInput(fileNum)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).Fu.PS)
        Input(fileNum, SSK(2).Fu.PS)

        dReadData = LineInput(fileNum)
        Input(fileNum, dReadData)       '中詰め砂の液状化確認 N値読込み
        Input(fileNum, GP(3))           '中詰め砂の液状化確認 N値読込み
        Input(fileNum, GP(4))           '中詰め砂の液状化確認 N値読込み

        dReadData = LineInput(fileNum)
        Input(fileNum, dReadData)       '中詰め砂の液状化確認 せん断応力比読込み
        Input(fileNum, GP(5))           '中詰め砂の液状化確認 せん断応力比読込み
        Input(fileNum, GP(6))           '中詰め砂の液状化確認 せん断応力比読込み

        ' Two heading lines separate the ground values from the pile load table.
        dReadData = LineInput(fileNum)
        dReadData = LineInput(fileNum)

        Dim i As Integer
        '鋼管杭荷重
        i = 0
        ' Each pile load row has two label fields, then PU and PS for U and S of SSK(1) and
        ' SSK(2), and for U only of SSK(3). The closing LineInput drops any further fields, and
        ' rows come in order i = 0 to 3.
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).U(i).PU)
        Input(fileNum, SSK(1).U(i).PS)
        Input(fileNum, SSK(1).S(i).PU)
        Input(fileNum, SSK(1).S(i).PS)
        Input(fileNum, SSK(2).U(i).PU)
        Input(fileNum, SSK(2).U(i).PS)
        Input(fileNum, SSK(2).S(i).PU)
        Input(fileNum, SSK(2).S(i).PS)
        Input(fileNum, SSK(3).U(i).PU)
        Input(fileNum, SSK(3).U(i).PS)
        dReadData = LineInput(fileNum)

        i = 1
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).U(i).PU)
        Input(fileNum, SSK(1).U(i).PS)
        Input(fileNum, SSK(1).S(i).PU)
        Input(fileNum, SSK(1).S(i).PS)
        Input(fileNum, SSK(2).U(i).PU)
        Input(fileNum, SSK(2).U(i).PS)
        Input(fileNum, SSK(2).S(i).PU)
        Input(fileNum, SSK(2).S(i).PS)
        Input(fileNum, SSK(3).U(i).PU)
        Input(fileNum, SSK(3).U(i).PS)
        dReadData = LineInput(fileNum)

        i = 2
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).U(i).PU)
        Input(fileNum, SSK(1).U(i).PS)
        Input(fileNum, SSK(1).S(i).PU)
        Input(fileNum, SSK(1).S(i).PS)
        Input(fileNum, SSK(2).U(i).PU)
        Input(fileNum, SSK(2).U(i).PS)
        Input(fileNum, SSK(2).S(i).PU)
        Input(fileNum, SSK(2).S(i).PS)
        Input(fileNum, SSK(3).U(i).PU)
        Input(fileNum, SSK(3).U(i).PS)
        dReadData = LineInput(fileNum)

        i = 3
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).U(i).PU)
        Input(fileNum, SSK(1).U(i).PS)
        Input(fileNum, SSK(1).S(i).PU)
        Input(fileNum, SSK(1).S(i).PS)
        Input(fileNum, SSK(2).U(i).PU)
        Input(fileNum, SSK(2).U(i).PS)
        Input(fileNum, SSK(2).S(i).PU)
        Input(fileNum, SSK(2).S(i).PS)
        Input(fileNum, SSK(3).U(i).PU)
        Input(fileNum, SSK(3).U(i).PS)
        dReadData = LineInput(fileNum)

        ' H1 and H2 rows alternate by index: H1(0), H2(0), H1(1), H2(1), H1(2), H2(2). Each row
        ' holds two label fields, the SSK(1) pair, two more skipped fields, then the SSK(2) pair.
        ' No row here fills index 3 of H1 or H2.
        i = 0
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).H1(i).PU)
        Input(fileNum, SSK(1).H1(i).PS)
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(2).H1(i).PU)
        Input(fileNum, SSK(2).H1(i).PS)
        dReadData = LineInput(fileNum)

        i = 0
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).H2(i).PU)
        Input(fileNum, SSK(1).H2(i).PS)
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(2).H2(i).PU)
        Input(fileNum, SSK(2).H2(i).PS)
        dReadData = LineInput(fileNum)

        i = 1
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).H1(i).PU)
        Input(fileNum, SSK(1).H1(i).PS)
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(2).H1(i).PU)
        Input(fileNum, SSK(2).H1(i).PS)
        dReadData = LineInput(fileNum)

        i = 1
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).H2(i).PU)
        Input(fileNum, SSK(1).H2(i).PS)
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(2).H2(i).PU)
        Input(fileNum, SSK(2).H2(i).PS)
        dReadData = LineInput(fileNum)

        i = 2
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).H1(i).PU)
        Input(fileNum, SSK(1).H1(i).PS)
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(2).H1(i).PU)
        Input(fileNum, SSK(2).H1(i).PS)
        dReadData = LineInput(fileNum)

        ' i is still 2 from the H1 row above, so this row fills H2(2).
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(1).H2(i).PU)
        Input(fileNum, SSK(1).H2(i).PS)
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, SSK(2).H2(i).PU)
        Input(fileNum, SSK(2).H2(i).PS)
        dReadData = LineInput(fileNum)

        ' After two label fields, six values go to GP(30) to GP(33), GP(38) and GP(39). Each is
        ' negated as soon as it is read, so a file value of 12.5 is held as -12.5.
        Input(fileNum, dReadData)
        Input(fileNum, dReadData)
        Input(fileNum, GP(30))
        GP(30) = -GP(30)
        Input(fileNum, GP(31))
        GP(31) = -GP(31)
        Input(fileNum, GP(32))
        GP(32) = -GP(32)
        Input(fileNum, GP(33))
        GP(33) = -GP(33)
        Input(fileNum, GP(38))
        GP(38) = -GP(38)
        Input(fileNum, GP(39))
        GP(39) = -GP(39)

        dReadData = LineInput(fileNum)

        ' Stores H1 and H2 loads as magnitudes whatever sign the file used. Index 3 is included,
        ' so whatever H1(3) and H2(3) already held is also made non-negative, although no row
        ' above set it.
        For i = 0 To 3
            SSK(1).H1(i).PU = Abs(SSK(1).H1(i).PU)
            SSK(1).H1(i).PS = Abs(SSK(1).H1(i).PS)
            SSK(1).H2(i).PU = Abs(SSK(1).H2(i).PU)
            SSK(1).H2(i).PS = Abs(SSK(1).H2(i).PS)
            SSK(2).H1(i).PU = Abs(SSK(2).H1(i).PU)
            SSK(2).H1(i).PS = Abs(SSK(2).H1(i).PS)
            SSK(2).H2(i).PU = Abs(SSK(2).H2(i).PU)
            SSK(2).H2(i).PS = Abs(SSK(2).H2(i).PS)
        Next

        ' Skips the heading before the pile station table.
        dReadData = LineInput(fileNum)

        ' Stations run from 0 to RNumA + 1, and each end station is read only when its gAtu.Futype
        ' flag is nonzero. For example, RNumA = 3 with Futype(0, 0) = 0 and Futype(0, 1) = 1 reads
        ' stations 1 to 4, two rows each, eight rows in all. The file must hold exactly as many
        ' rows as the flags allow, or every later field shifts.
        For i = 0 To RNumA + 1
            If i = 0 And gAtu.Futype(0, 0) = 0 Then
            ElseIf i = RNumA + 1 And gAtu.Futype(0, 1) = 0 Then
            Else
                ' In the first row per station, two label fields are followed by P(0), P(1) and Zo
                ' for gPTKI 21, 25, 33 and 29 in that order. The second row does the same for 22,
                ' 26, 34 and 30. The order listed is the column order in the file.
                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gPTKI(21).Z(i).P(0))
                Input(fileNum, gPTKI(21).Z(i).P(1))
                Input(fileNum, gPTKI(21).Z(i).Zo)
                Input(fileNum, gPTKI(25).Z(i).P(0))
                Input(fileNum, gPTKI(25).Z(i).P(1))
                Input(fileNum, gPTKI(25).Z(i).Zo)
                Input(fileNum, gPTKI(33).Z(i).P(0))
                Input(fileNum, gPTKI(33).Z(i).P(1))
                Input(fileNum, gPTKI(33).Z(i).Zo)
                Input(fileNum, gPTKI(29).Z(i).P(0))
                Input(fileNum, gPTKI(29).Z(i).P(1))
                Input(fileNum, gPTKI(29).Z(i).Zo)
                dReadData = LineInput(fileNum)

                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gPTKI(22).Z(i).P(0))
                Input(fileNum, gPTKI(22).Z(i).P(1))
                Input(fileNum, gPTKI(22).Z(i).Zo)
                Input(fileNum, gPTKI(26).Z(i).P(0))
                Input(fileNum, gPTKI(26).Z(i).P(1))
                Input(fileNum, gPTKI(26).Z(i).Zo)
                Input(fileNum, gPTKI(34).Z(i).P(0))
                Input(fileNum, gPTKI(34).Z(i).P(1))
                Input(fileNum, gPTKI(34).Z(i).Zo)
                Input(fileNum, gPTKI(30).Z(i).P(0))
                Input(fileNum, gPTKI(30).Z(i).P(1))
                Input(fileNum, gPTKI(30).Z(i).Zo)
                dReadData = LineInput(fileNum)
            End If
        Next

        '欄干など PTKI 杭反力
        For i = 0 To RNumA + 1
            ' Uses the same station rule and row shape as the loop above, filling gPTKI 23, 27,
            ' 35, 31 and then 24, 28, 36, 32. No heading line is skipped between the two loops, so
            ' these rows follow directly.
            If i = 0 And gAtu.Futype(0, 0) = 0 Then
            ElseIf i = RNumA + 1 And gAtu.Futype(0, 1) = 0 Then
            Else
                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gPTKI(23).Z(i).P(0))
                Input(fileNum, gPTKI(23).Z(i).P(1))
                Input(fileNum, gPTKI(23).Z(i).Zo)
                Input(fileNum, gPTKI(27).Z(i).P(0))
                Input(fileNum, gPTKI(27).Z(i).P(1))
                Input(fileNum, gPTKI(27).Z(i).Zo)
                Input(fileNum, gPTKI(35).Z(i).P(0))
                Input(fileNum, gPTKI(35).Z(i).P(1))
                Input(fileNum, gPTKI(35).Z(i).Zo)
                Input(fileNum, gPTKI(31).Z(i).P(0))
                Input(fileNum, gPTKI(31).Z(i).P(1))
                Input(fileNum, gPTKI(31).Z(i).Zo)
                dReadData = LineInput(fileNum)

                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gPTKI(24).Z(i).P(0))
                Input(fileNum, gPTKI(24).Z(i).P(1))
                Input(fileNum, gPTKI(24).Z(i).Zo)
                Input(fileNum, gPTKI(28).Z(i).P(0))
                Input(fileNum, gPTKI(28).Z(i).P(1))
                Input(fileNum, gPTKI(28).Z(i).Zo)
                Input(fileNum, gPTKI(36).Z(i).P(0))
                Input(fileNum, gPTKI(36).Z(i).P(1))
                Input(fileNum, gPTKI(36).Z(i).Zo)
                Input(fileNum, gPTKI(32).Z(i).P(0))
                Input(fileNum, gPTKI(32).Z(i).P(1))
                Input(fileNum, gPTKI(32).Z(i).Zo)
                dReadData = LineInput(fileNum)
            End If
        Next

        'Bracing用
        dReadData = LineInput(fileNum)

        ' Unlike the pile loops, both end stations are always skipped, so only i = 1 to RNum1 is
        ' read. With RNum1 = 3 that is three stations and six rows, and an RNum1 of 0 reads
        ' nothing.
        For i = 0 To RNum1 + 1
            If i = 0 Or i = RNum1 + 1 Then
            Else
                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gBTKI(21).Z(i).P(0))
                Input(fileNum, gBTKI(21).Z(i).P(1))
                Input(fileNum, gBTKI(21).Z(i).Zo)
                Input(fileNum, gBTKI(25).Z(i).P(0))
                Input(fileNum, gBTKI(25).Z(i).P(1))
                Input(fileNum, gBTKI(25).Z(i).Zo)
                Input(fileNum, gBTKI(33).Z(i).P(0))
                Input(fileNum, gBTKI(33).Z(i).P(1))
                Input(fileNum, gBTKI(33).Z(i).Zo)
                Input(fileNum, gBTKI(29).Z(i).P(0))
                Input(fileNum, gBTKI(29).Z(i).P(1))
                Input(fileNum, gBTKI(29).Z(i).Zo)
                dReadData = LineInput(fileNum)

                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gBTKI(22).Z(i).P(0))
                Input(fileNum, gBTKI(22).Z(i).P(1))
                Input(fileNum, gBTKI(22).Z(i).Zo)
                Input(fileNum, gBTKI(26).Z(i).P(0))
                Input(fileNum, gBTKI(26).Z(i).P(1))
                Input(fileNum, gBTKI(26).Z(i).Zo)
                Input(fileNum, gBTKI(34).Z(i).P(0))
                Input(fileNum, gBTKI(34).Z(i).P(1))
                Input(fileNum, gBTKI(34).Z(i).Zo)
                Input(fileNum, gBTKI(30).Z(i).P(0))
                Input(fileNum, gBTKI(30).Z(i).P(1))
                Input(fileNum, gBTKI(30).Z(i).Zo)
                dReadData = LineInput(fileNum)
            End If
        Next


        '欄干など Bracing用
        For i = 0 To RNum1 + 1
            ' This second bracing loop uses the same index range and follows the first with no
            ' heading between, filling gBTKI 23, 27, 35, 31 and then 24, 28, 36, 32.
            If i = 0 Or i = RNum1 + 1 Then
            Else
                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gBTKI(23).Z(i).P(0))
                Input(fileNum, gBTKI(23).Z(i).P(1))
                Input(fileNum, gBTKI(23).Z(i).Zo)
                Input(fileNum, gBTKI(27).Z(i).P(0))
                Input(fileNum, gBTKI(27).Z(i).P(1))
                Input(fileNum, gBTKI(27).Z(i).Zo)
                Input(fileNum, gBTKI(35).Z(i).P(0))
                Input(fileNum, gBTKI(35).Z(i).P(1))
                Input(fileNum, gBTKI(35).Z(i).Zo)
                Input(fileNum, gBTKI(31).Z(i).P(0))
                Input(fileNum, gBTKI(31).Z(i).P(1))
                Input(fileNum, gBTKI(31).Z(i).Zo)
                dReadData = LineInput(fileNum)

                Input(fileNum, dReadData)
                Input(fileNum, dReadData)
                Input(fileNum, gBTKI(24).Z(i).P(0))
                Input(fileNum, gBTKI(24).Z(i).P(1))
                Input(fileNum, gBTKI(24).Z(i).Zo)
                Input(fileNum, gBTKI(28).Z(i).P(0))
                Input(fileNum, gBTKI(28).Z(i).P(1))
                Input(fileNum, gBTKI(28).Z(i).Zo)
                Input(fileNum, gBTKI(36).Z(i).P(0))
                Input(fileNum, gBTKI(36).Z(i).P(1))
                Input(fileNum, gBTKI(36).Z(i).Zo)
                Input(fileNum, gBTKI(32).Z(i).P(0))
                Input(fileNum, gBTKI(32).Z(i).P(1))
                Input(fileNum, gBTKI(32).Z(i).Zo)
                dReadData = LineInput(fileNum)
            End If
        Next

        ' Skips the heading before the last two records.
        dReadData = LineInput(fileNum)

        'stwAB
        Input(fileNum, dReadData)
        ' Each of the last two records has one label field followed by two Td values: NukeR 1 and
        ' 2 here, and NukeR 3 and 4 below.
        Input(fileNum, NukeR(1).Td)    '圧入抵抗力
        Input(fileNum, NukeR(2).Td)    '圧入抵抗力
        dReadData = LineInput(fileNum)

        'stw
        Input(fileNum, dReadData)
        Input(fileNum, NukeR(3).Td)    '圧入抵抗力
        Input(fileNum, NukeR(4).Td)    '圧入抵抗力
        dReadData = LineInput(fileNum)

        ' The normal path closes all FileOpen files, and reaching this point always returns the 0
        ' set after the header.
        FileClose()
        Catch
            ' On any failure only fileNum is closed before the original exception propagates,
            ' leaving the globals partly filled with whatever was read before the error.
            FileClose(fileNum)
            Throw
        End Try

    End Function

End Module
