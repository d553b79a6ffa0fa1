' Exports the caisson dimensions, design settings and the reinforcement results of design case 0
' to a comma-delimited .FTR text file, and records that file's full path in DataPath.Dat in the
' application folder. FutouWrite writes the path file first. It then folds the STA flags into a 0
' to 3 state table. Finally it writes a header of value-plus-label lines, one block per side wall,
' partition and slab plane, and a closing footing block. Every value comes from module-level state
' (STA, HKK1, HKK2, Hensu寸法潮位, HensuCal, frmMain and the switches), so that state must be filled
' before the call, and the file layout is fixed only by the order of the Write and WriteLine
' calls.
Option Explicit On

Imports System.IO

Partial Module IO

    '------------------------------------------------------------------------------
    '　機能：ファイルの書き込み(.FTR)
    '　引数：なし
    '　戻値：なし
    '------------------------------------------------------------------------------
    Public Function FutouWrite()

        ' Case index used for every STA, HKK1 and HKK2 read; it stays 0, so only the first case is
        ' exported.
        Dim ken As Integer = 0
        Dim datPath As String
        Dim fileNo As Integer

        'パスファイルオープン
        fileNo = FreeFile()
        ' OpenMode.Output truncates DataPath.Dat, so afterwards it holds only the single path
        ' written below.
        FileOpen(fileNo, APP_PATH & "\DataPath.Dat", OpenMode.Output)
        '.FTRファイルのフルパス作成
        datPath = FULL_DATA_PATH & Path.GetFileNameWithoutExtension(SIMPLE_FILE_NAME) & ".FTR"
        ' WriteLine encloses the string in double quotes and ends the record; datPath is kept
        ' because the .FTR file is opened with it later.
        WriteLine(fileNo, datPath)
        'パスファイルクローズ
        FileClose(fileNo)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        ' State table indexed by column i, row j and plane k; planes run 0 to 82, with plane 0
        ' used for the footing and the slab data starting at plane 51, while index 0 of i and j
        ' stays unused.
        Dim gHaisen(9, 5, 82) As Double

        ' All 83 planes are converted up front, including planes never written, so the output
        ' loops below can read gHaisen by plane number directly.
        For k = 0 To 82
            For j = 1 To 5
                For i = 1 To 9
                    ' The double-pitch bit (value 2) and the usability bit (value 1) of STA are
                    ' kept, so every state written to the file is 0 to 3.
                    If (STA(i, j, k, ken) And 2) = 2 Then
                        gHaisen(i, j, k) = 2
                    Else
                        gHaisen(i, j, k) = 0
                    End If
                    ' Worked values: an STA value of 3 gives 2 + 1 = 3, a value of 1 gives 0 + 1 =
                    ' 1, and a value of 2 gives 2.
                    If (STA(i, j, k, ken) And 1) = 1 Then gHaisen(i, j, k) += 1
                Next
            Next
        Next

        ' A fresh free file number is taken because the earlier one was released by FileClose
        ' above.
        fileNo = FreeFile()
        ' Row labels for the five j rows of every block; cc(0) is left empty so cc(j) lines up
        ' with the 1-based j loops.
        Dim cc(5) As Object
        cc(1) = "Ⅰ"
        cc(2) = "Ⅱ"
        cc(3) = "Ⅲ"
        cc(4) = "Ⅰ'"
        cc(5) = "Ⅲ'"

        ' Output mode creates the .FTR file or overwrites an existing one.
        FileOpen(fileNo, datPath, OpenMode.Output)
        ' Each header line is one value written by Write, which appends a comma, followed by a
        ' label closed by WriteLine, so the line reads value,"label"; the value 3 is the file
        ' version.
        Write(fileNo, 3)
        WriteLine(fileNo, "ファイルバージョン")
        Write(fileNo, 係防Sw)
        WriteLine(fileNo, "1:係船岸、2:防波堤")
        Write(fileNo, Hensu寸法潮位.RNum1)
        WriteLine(fileNo, "法線平行方向室数")
        Write(fileNo, Hensu寸法潮位.RNumA)
        WriteLine(fileNo, "法線直角方向室数")
        Write(fileNo, frmMain.GetH(1))
        WriteLine(fileNo, "法線平行方向全長(m)")
        Write(fileNo, frmMain.GetH(0))
        WriteLine(fileNo, "法線直角方向全長(m)※フーチング除く")
        ' Index 0 of RSz1 and RSzA is written as the end-room inner size and index 1 as the
        ' centre-room inner size, following the labels.
        Write(fileNo, Hensu寸法潮位.RSz1(0))
        WriteLine(fileNo, "端室法線平行方向内のり(m)")
        Write(fileNo, Hensu寸法潮位.RSzA(0))
        WriteLine(fileNo, "端室法線直角方向内のり(m)")
        Write(fileNo, Hensu寸法潮位.RSz1(1))
        WriteLine(fileNo, "中央室法線平行方向内のり(m)")
        Write(fileNo, Hensu寸法潮位.RSzA(1))
        WriteLine(fileNo, "中央室法線直角方向内のり(m)")
        Write(fileNo, Hensu寸法潮位.gKJotan)
        WriteLine(fileNo, "ケーソン天端(m)")
        Write(fileNo, Hensu寸法潮位.gKKatan)
        WriteLine(fileNo, "ケーソン下端(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Mae)
        WriteLine(fileNo, "前壁厚(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Kou)
        WriteLine(fileNo, "後壁厚(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Soku)
        WriteLine(fileNo, "側壁厚(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Kaku)
        WriteLine(fileNo, "隔壁厚(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Tei)
        WriteLine(fileNo, "底版厚(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Futa)
        WriteLine(fileNo, "ふた厚(m)")
        Write(fileNo, Hensu寸法潮位.gAtu.Hanti)
        WriteLine(fileNo, "ハンチ(m)")
        ' Footing settings use (0, 0) for the sea side and (0, 1) for the land side; each side
        ' gets a type line and then one line of four sizes.
        Write(fileNo, Hensu寸法潮位.gAtu.Futype(0, 0))
        WriteLine(fileNo, "フーチングタイプ海側(0:なし、1:あり)")
        Write(fileNo, Hensu寸法潮位.gAtu.FuHaba(0, 0))
        Write(fileNo, Hensu寸法潮位.gAtu.FuTuke(0, 0))
        Write(fileNo, Hensu寸法潮位.gAtu.FuSen(0, 0))
        Write(fileNo, Hensu寸法潮位.gAtu.FuHanti(0, 0))
        WriteLine(fileNo, "幅、付根、先端、フーチングハンチ")
        Write(fileNo, Hensu寸法潮位.gAtu.Futype(0, 1))
        WriteLine(fileNo, "フーチングタイプ陸側(0:なし、1:あり)")
        Write(fileNo, Hensu寸法潮位.gAtu.FuHaba(0, 1))
        Write(fileNo, Hensu寸法潮位.gAtu.FuTuke(0, 1))
        Write(fileNo, Hensu寸法潮位.gAtu.FuSen(0, 1))
        Write(fileNo, Hensu寸法潮位.gAtu.FuHanti(0, 1))
        WriteLine(fileNo, "幅、付根、先端、フーチングハンチ")
        ' The cover block breaks the value-then-label pattern: a title line, one line of six
        ' column names, then the six values on one line in the same order.
        WriteLine(fileNo, "かぶり(m)")
        Write(fileNo, "側壁外側")
        Write(fileNo, "側壁内側")
        Write(fileNo, "底版下側")
        Write(fileNo, "底版上側")
        Write(fileNo, "フーチング下側")
        WriteLine(fileNo, "フーチング上側")
        Write(fileNo, Hensu寸法潮位.gKaburi.SokuSt)
        Write(fileNo, Hensu寸法潮位.gKaburi.SokuUt)
        Write(fileNo, Hensu寸法潮位.gKaburi.TeiDn)
        Write(fileNo, Hensu寸法潮位.gKaburi.TeiUp)
        Write(fileNo, Hensu寸法潮位.gKaburi.FuDn)
        WriteLine(fileNo, Hensu寸法潮位.gKaburi.FuUp)
        Write(fileNo, TekSw)
        WriteLine(fileNo, "鉄筋ピッチ(1:25cm,2:30cm,3:20cm)")
        Write(fileNo, MomentVN)
        WriteLine(fileNo, "モーメント分割数(6or8)")
        Write(fileNo, 底配筋順Sw)
        WriteLine(fileNo, "底版の鉄筋の配筋順(1:法線直角方向鉄筋が外側、2:法線平行方向鉄筋が外側)")
        ' MaruSw is written inverted: 0 becomes 2 and any other value becomes 1, the two codes the
        ' label defines.
        If MaruSw = 0 Then
            Write(fileNo, 2)
        Else
            Write(fileNo, 1)
        End If
        WriteLine(fileNo, "1:五捨五入、2:四捨五入")
        ' Indexes 1 to 3 of gKOK fill the three allowable-stress columns; index 0 is not written.
        Write(fileNo, mdl変数IO設計条件外力.gKOK(1))
        Write(fileNo, mdl変数IO設計条件外力.gKOK(2))
        Write(fileNo, mdl変数IO設計条件外力.gKOK(3))
        WriteLine(fileNo, "許容応力度(鉄筋曲げ、コンクリート圧縮、コンクリートせん断)ケーソン本体用(不等沈下初回計算時の初期値に使用する)(kN/mm)")

        ' Three fixed text lines open the bar data and describe the state code and the numbering
        ' used in every block.
        WriteLine(fileNo, "配筋データ開始")
        WriteLine(fileNo, "状態=1or3:使用性で決定、2or3:倍ピッチでの配筋")
        WriteLine(fileNo, "側壁(算数字:分割数に関わらず常に1～9、ローマ数字:方向に関わらず常にⅠ、Ⅱ、Ⅲ、Ⅰ'、Ⅲ'とする)")

        ' Side-wall blocks are written for k 1–4, 17–20, 5–8 and 9–12 in that order, so the file
        ' order differs from the plane numbering.
        WriteLine(fileNo, "▼法線直角方向側壁港外側(海側)")
        ' k Mod 4 chooses the sub-title; each of the four ranges starts at a k with remainder 1
        ' (1, 17, 5, 9), so the four titles always appear in the same order.
        For k = 1 To 4
            If k Mod 4 = 1 Then WriteLine(fileNo, "水平方向内側鉄筋")
            If k Mod 4 = 2 Then WriteLine(fileNo, "水平方向外側鉄筋")
            If k Mod 4 = 3 Then WriteLine(fileNo, "鉛直方向内側鉄筋")
            If k Mod 4 = 0 Then WriteLine(fileNo, "鉛直方向外側鉄筋")
            ' Header line: two caption cells, then the column numbers 1 to 9, with the last number
            ' written by WriteLine to end the line.
            Write(fileNo, "ローマ数字／算数字")
            Write(fileNo, "内容")
            For j = 1 To 9
                If j < 9 Then
                    Write(fileNo, j)
                Else
                    WriteLine(fileNo, j)
                End If
            Next
            ' Each row j produces three lines (state, main bar, secondary bar), giving 15 data
            ' lines per block; only the first carries cc(j), and the other two start with an empty
            ' cell to keep the columns aligned.
            For j = 1 To 5
                Write(fileNo, cc(j))
                Write(fileNo, "状態")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, gHaisen(i, j, k))
                    Else
                        WriteLine(fileNo, gHaisen(i, j, k))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "主筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK1(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK1(i, j, k, ken))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "副筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK2(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK2(i, j, k, ken))
                    End If
                Next
            Next
        Next

        ' Same layout as the sea-side block; 17 Mod 4 = 1, so its sub-titles also begin with the
        ' horizontal inner bars.
        WriteLine(fileNo, "▼法線直角方向側壁港内側(陸側)")
        For k = 17 To 20
            If k Mod 4 = 1 Then WriteLine(fileNo, "水平方向内側鉄筋")
            If k Mod 4 = 2 Then WriteLine(fileNo, "水平方向外側鉄筋")
            If k Mod 4 = 3 Then WriteLine(fileNo, "鉛直方向内側鉄筋")
            If k Mod 4 = 0 Then WriteLine(fileNo, "鉛直方向外側鉄筋")
            Write(fileNo, "ローマ数字／算数字")
            Write(fileNo, "内容")
            For j = 1 To 9
                If j < 9 Then
                    Write(fileNo, j)
                Else
                    WriteLine(fileNo, j)
                End If
            Next
            For j = 1 To 5
                Write(fileNo, cc(j))
                Write(fileNo, "状態")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, gHaisen(i, j, k))
                    Else
                        WriteLine(fileNo, gHaisen(i, j, k))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "主筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK1(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK1(i, j, k, ken))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "副筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK2(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK2(i, j, k, ken))
                    End If
                Next
            Next
        Next

        ' Parallel-direction sea-side wall, planes 5 to 8, written in the same 1 + 15 line layout.
        WriteLine(fileNo, "▼法線平行方向側壁港外側(海側)")
        For k = 5 To 8
            If k Mod 4 = 1 Then WriteLine(fileNo, "水平方向内側鉄筋")
            If k Mod 4 = 2 Then WriteLine(fileNo, "水平方向外側鉄筋")
            If k Mod 4 = 3 Then WriteLine(fileNo, "鉛直方向内側鉄筋")
            If k Mod 4 = 0 Then WriteLine(fileNo, "鉛直方向外側鉄筋")
            Write(fileNo, "ローマ数字／算数字")
            Write(fileNo, "内容")
            For j = 1 To 9
                If j < 9 Then
                    Write(fileNo, j)
                Else
                    WriteLine(fileNo, j)
                End If
            Next
            For j = 1 To 5
                Write(fileNo, cc(j))
                Write(fileNo, "状態")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, gHaisen(i, j, k))
                    Else
                        WriteLine(fileNo, gHaisen(i, j, k))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "主筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK1(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK1(i, j, k, ken))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "副筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK2(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK2(i, j, k, ken))
                    End If
                Next
            Next
        Next

        ' Parallel-direction land-side wall, planes 9 to 12, in the same layout.
        WriteLine(fileNo, "▼法線平行方向側壁港内側(陸側)")
        For k = 9 To 12
            If k Mod 4 = 1 Then WriteLine(fileNo, "水平方向内側鉄筋")
            If k Mod 4 = 2 Then WriteLine(fileNo, "水平方向外側鉄筋")
            If k Mod 4 = 3 Then WriteLine(fileNo, "鉛直方向内側鉄筋")
            If k Mod 4 = 0 Then WriteLine(fileNo, "鉛直方向外側鉄筋")
            Write(fileNo, "ローマ数字／算数字")
            Write(fileNo, "内容")
            For j = 1 To 9
                If j < 9 Then
                    Write(fileNo, j)
                Else
                    WriteLine(fileNo, j)
                End If
            Next
            For j = 1 To 5
                Write(fileNo, cc(j))
                Write(fileNo, "状態")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, gHaisen(i, j, k))
                    Else
                        WriteLine(fileNo, gHaisen(i, j, k))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "主筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK1(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK1(i, j, k, ken))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "副筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK2(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK2(i, j, k, ken))
                    End If
                Next
            Next
        Next

        ' Partition blocks are always written for both directions, whether or not the caisson has
        ' partitions.
        WriteLine(fileNo, "隔壁(算数字:分割数に関わらず常に1～9、ローマ数字:方向に関わらず常にⅠ、Ⅱ、Ⅲとする、隔壁が存在しなくても両方向出力)")
        ' Planes 43–44 are the perpendicular-direction partition and 45–46 the parallel one; odd k
        ' gives the horizontal-bar title and even k the vertical-bar title, e.g. 45 Mod 2 = 1
        ' selects horizontal.
        For k = 43 To 46
            If k = 43 Then
                WriteLine(fileNo, "法線直角方向隔壁")
            ElseIf k = 45 Then
                WriteLine(fileNo, "法線平行方向隔壁")
            End If
            If k Mod 2 = 1 Then WriteLine(fileNo, "水平方向鉄筋")
            If k Mod 2 = 0 Then WriteLine(fileNo, "鉛直方向鉄筋")
            Write(fileNo, "ローマ数字／算数字")
            Write(fileNo, "内容")
            For j = 1 To 9
                If j < 9 Then
                    Write(fileNo, j)
                Else
                    WriteLine(fileNo, j)
                End If
            Next
            For j = 1 To 5
                Write(fileNo, cc(j))
                Write(fileNo, "状態")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, gHaisen(i, j, k))
                    Else
                        WriteLine(fileNo, gHaisen(i, j, k))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "主筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK1(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK1(i, j, k, ken))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "副筋")
                For i = 1 To 9
                    If i < 9 Then
                        Write(fileNo, HKK2(i, j, k, ken))
                    Else
                        WriteLine(fileNo, HKK2(i, j, k, ken))
                    End If
                Next
            Next
        Next

        WriteLine(fileNo, "底版(算数字:常に1～5、ローマ数字:方向に関わらず常にⅠ、Ⅱ、Ⅲとする、法線直角方向室数分、港外側(海側)がA室)")
        ' Four planes per room along the perpendicular direction: with RNumA = 2, idx = 28, so k
        ' runs 21 to 28 and room titles appear at k = 21 (A) and k = 25 (B).
        Dim idx As Integer = 20 + (Hensu寸法潮位.RNumA * 4)
        ' The labels count k from 21, while the data of room A lies in planes 51 to 54, so the data
        ' is read from plane k + 30.
        For k = 21 To idx
            ' Room titles fall on every fourth k from 21 and go up to eight rooms (A to H); the
            ' last plane of room H, k = 52, reads plane 82, the upper bound of gHaisen.
            If k = 21 Then
                WriteLine(fileNo, "A室")
            ElseIf k = 25 Then
                WriteLine(fileNo, "B室")
            ElseIf k = 29 Then
                WriteLine(fileNo, "C室")
            ElseIf k = 33 Then
                WriteLine(fileNo, "D室")
            ElseIf k = 37 Then
                WriteLine(fileNo, "E室")
            ElseIf k = 41 Then
                WriteLine(fileNo, "F室")
            ElseIf k = 45 Then
                WriteLine(fileNo, "G室")
            ElseIf k = 49 Then
                WriteLine(fileNo, "H室")
            End If
            ' For the slab, remainders 1 and 2 give the perpendicular-direction bars (upper,
            ' lower) and remainders 3 and 0 give the parallel-direction bars (upper, lower).
            If k Mod 4 = 1 Then WriteLine(fileNo, "法線直角方向上側配筋用")
            If k Mod 4 = 2 Then WriteLine(fileNo, "法線直角方向下側配筋用")
            If k Mod 4 = 3 Then WriteLine(fileNo, "法線平行方向上側配筋用")
            If k Mod 4 = 0 Then WriteLine(fileNo, "法線平行方向下側配筋用")
            Write(fileNo, "ローマ数字／算数字")
            Write(fileNo, "内容")
            ' Slab blocks have only five columns, so the header and every data line stop at 5
            ' instead of 9.
            For j = 1 To 5
                If j < 5 Then
                    Write(fileNo, j)
                Else
                    WriteLine(fileNo, j)
                End If
            Next
            For j = 1 To 5
                Write(fileNo, cc(j))
                Write(fileNo, "状態")
                For i = 1 To 5
                    If i < 5 Then
                        Write(fileNo, gHaisen(i, j, k + 30))
                    Else
                        WriteLine(fileNo, gHaisen(i, j, k + 30))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "主筋")
                For i = 1 To 5
                    If i < 5 Then
                        Write(fileNo, HKK1(i, j, k + 30, ken))
                    Else
                        WriteLine(fileNo, HKK1(i, j, k + 30, ken))
                    End If
                Next
                Write(fileNo, "")
                Write(fileNo, "副筋")
                For i = 1 To 5
                    If i < 5 Then
                        Write(fileNo, HKK2(i, j, k + 30, ken))
                    Else
                        WriteLine(fileNo, HKK2(i, j, k + 30, ken))
                    End If
                Next
            Next
        Next

        ' Plane 0 holds the footing data; only i and j values 1 and 2 are written, giving four
        ' cells per line.
        k = 0
        WriteLine(fileNo, "▼フーチング(なくても常に出力)")
        WriteLine(fileNo, "港外側(海側)フーチング")
        Write(fileNo, "")
        Write(fileNo, "")
        Write(fileNo, "港外上側")
        Write(fileNo, "港外下側")
        Write(fileNo, "港内上側")
        WriteLine(fileNo, "港内下側")
        Write(fileNo, "")
        Write(fileNo, "状態")
        ' Cells are written in the order (1,1), (2,1), (1,2), (2,2), matching the four column
        ' headings above: sea-side upper, sea-side lower, land-side upper, land-side lower.
        Write(fileNo, gHaisen(1, 1, k))
        Write(fileNo, gHaisen(2, 1, k))
        Write(fileNo, gHaisen(1, 2, k))
        WriteLine(fileNo, gHaisen(2, 2, k))
        Write(fileNo, "")
        Write(fileNo, "主筋")
        Write(fileNo, HKK1(1, 1, k, ken))
        Write(fileNo, HKK1(2, 1, k, ken))
        Write(fileNo, HKK1(1, 2, k, ken))
        WriteLine(fileNo, HKK1(2, 2, k, ken))
        Write(fileNo, "")
        Write(fileNo, "副筋")
        Write(fileNo, HKK2(1, 1, k, ken))
        Write(fileNo, HKK2(2, 1, k, ken))
        Write(fileNo, HKK2(1, 2, k, ken))
        WriteLine(fileNo, HKK2(2, 2, k, ken))
        ' Footing shear reinforcement: one title line, one line of four column names, then one
        ' line for each Hokyou entry.
        WriteLine(fileNo, "フーチングのせん断補強")
        Write(fileNo, "補強筋の呼径")
        Write(fileNo, "間隔(mm)")
        Write(fileNo, "本数")
        WriteLine(fileNo, "部材軸とのなす角度(度)")
        ' Hokyou entries 1 and 2 are written, each as bar size, spacing, count and angle on one
        ' line.
        For j = 1 To 2
            Write(fileNo, HensuCal.Hokyou(j).Kin)
            Write(fileNo, HensuCal.Hokyou(j).S)
            Write(fileNo, HensuCal.Hokyou(j).Hon)
            WriteLine(fileNo, HensuCal.Hokyou(j).αs)
        Next j
        ' Closing flushes the written text and frees the file number.
        FileClose(fileNo)

    End Function

End Module
