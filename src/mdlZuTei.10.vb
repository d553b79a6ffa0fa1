' Builds the bending-moment summary for one base slab. Get_ZuH returns a scaled height difference.
' SokatuT writes a title, and optionally a legend, into a report file the caller has already
' opened as PdtFNo, and it also creates its own drawing-command file. It first copies moment
' values and their companion text from GB2 and ZoK into local tables. It then writes the .pzk file
' in this order: headings, row and column labels, grid rectangles, then value text placed on the
' grid lines, and closes it. Module-level switches plus gNameL1, gNameL2 and gWL.XWLName decide
' the title prefix, whether companion text appears and which legend is written.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module mdlZuTei
    ''' <summary>
    ''' Returns (Origin - Target) scaled by HB, so a Target below Origin gives a positive result;
    ''' for example Target 7, Origin 10 and HB 2 give 6.
    ''' </summary>
    Public Function Get_ZuH(ByVal Target As Double, ByVal Origin As Double, ByVal HB As Double) As Double
        Dim PileH_Dif As Double
        PileH_Dif = (Origin - Target) * HB
        Get_ZuH = PileH_Dif
    End Function

    '************************************************************************************************
    '　機能：図出力用の曲げ集計表作成サブ
    '　引数：(In)PdtFNo :断面解析文書出力のためのファイルNo
    '　　　：(In)Ptn    :1=底版A
    '　　　：(In)syu    :1=終局時,2=使用時全荷重,3=地震時
    '        (In)KanSw  :0 :底版A～H  1:底版1～8 
    '************************************************************************************************
    Public Function SokatuT(ByVal PdtFNo As Integer, ByVal Ptn As Integer, ByVal Syu As Integer, ByVal KanSw As Integer)
        Dim k As Integer, m As Integer, n As Integer
        Dim j As Integer
        Dim l As Integer
        Dim PdtNo As Integer, kTp As Integer
        Dim hNo As Integer, Ket As String
        ' KThick first holds the six column labels and is then reused for the row numbers, which
        ' is harmless because each entry is printed before it is overwritten.
        Dim KThick(10) As String
        Dim switch As Integer, strmxt As String, strHinsi As String
        Dim maxn As Integer, Ptn_Name(8) As String
        Dim FN As Integer
        Dim CharData As String
        Dim strsyu(4) As String
        Dim nx0 As Integer, ny0 As Integer, moji As Integer, mSpace As String, ZoomS As Double
        Dim midasX As Integer, midasY As Integer, midasX2 As Integer, midasY2 As Integer

        ' Ptn indexes this table, so only 1 to 8 are valid; any other value raises an index error
        ' when Ket is built.
        If KanSw = 0 Then
            Ptn_Name(1) = "底版A"
            Ptn_Name(2) = "底版B"
            Ptn_Name(3) = "底版C"
            Ptn_Name(4) = "底版D"
            Ptn_Name(5) = "底版E"
            Ptn_Name(6) = "底版F"
            Ptn_Name(7) = "底版G"
            Ptn_Name(8) = "底版H"
        Else
            Ptn_Name(1) = "底版1"
            Ptn_Name(2) = "底版2"
            Ptn_Name(3) = "底版3"
            Ptn_Name(4) = "底版4"
            Ptn_Name(5) = "底版5"
            Ptn_Name(6) = "底版6"
            Ptn_Name(7) = "底版7"
            Ptn_Name(8) = "底版8"
        End If
        strsyu(1) = "終"
        strsyu(2) = "使"
        strsyu(3) = "地"
        strsyu(4) = "使AO"

        ' With Ptn 1, Syu 1 and KanSw 0 the drawing file is named K底版A終.pzk. Syu must be 1 to 4 to
        ' index strsyu.
        Ket = "K" & Ptn_Name(Ptn) & strsyu(Syu) & ".pzk"

        ' The report's header line names the drawing file so the two outputs can be matched.
        PrintLine(PdtFNo, "$1  L5.pfm          " & Ket)
        ' The title gets the gNameL1 prefix for Syu 1 and the gNameL2 prefix for Syu 3, but only
        ' when 係防Sw is 1; otherwise there is no prefix.
        If 係防Sw = 1 And Syu = 1 Then
            CharData = gNameL1 & " "
        ElseIf 係防Sw = 1 And Syu = 3 Then
            CharData = gNameL2 & " "
        Else
            CharData = ""
        End If
        PrintLine(PdtFNo, "01    " & CharData & Ptn_Name(Ptn) & "室曲げモーメントの総括")
        PrintLine(PdtFNo, "02      上(左)側：＋のモーメント")
        PrintLine(PdtFNo, "03      下(右)側：－のモーメント")

        ' Tables are indexed (row 1..5, group 1..3, column 1..4) and slot 0 is left empty. InsertM
        ' is Object, so the later multiplication and Math.Abs on its elements are late-bound,
        ' which Option Strict Off permits.
        Dim InsertM(9, 5, 4) As Object
        Dim InsertZo(9, 5, 4) As String
        maxn = 4
        For m = 1 To maxn + 1
            For n = 1 To 3
                For j = 1 To 4
                    ' Each slab owns four consecutive slots in the third GB2/ZoK argument: Ptn 1
                    ' reads 51 to 54, Ptn 2 reads 55 to 58, and so on.
                    InsertM(m, n, j) = GB2(m, n, 50 + (Ptn - 1) * 4 + j, Syu, KanSw)
                    InsertZo(m, n, j) = ZoK(m, n, 50 + (Ptn - 1) * 4 + j, Syu, KanSw)
                Next j
            Next n
        Next m
        'スケールを決める
        FN = FreeFile()
        ' Output mode recreates the file in APP_PATH on every call; it is closed again before the
        ' legend is written.
        FileOpen(FN, APP_PATH & "\" & Ket, OpenMode.Output)
        PrintLine(FN, Ket & "  モーメントの総括")
        PrintLine(FN, "46 33")
        ' All positions below are offsets from this origin times ZoomS. With ZoomS 1, assigning
        ' the Double products to the Integer coordinates changes nothing.
        nx0 = 0
        ny0 = 500
        moji = 70
        mSpace = " "
        ZoomS = 1

        ' A "K x y" record followed by a text line places that text; strmxt supplies the trailing
        ' size and attribute fields.
        strmxt = "   95   95 0 3"
        ' With the origin (0,500) the ＭＹ heading lands at (900,600) and the ＭＸ heading at
        ' (2400,600).
        midasX = (nx0 + 900) * ZoomS
        midasY = (ny0 + 100) * ZoomS
        PrintLine(FN, "K " & Format(midasX, "0") & mSpace & _
              Format(midasY, "0") & strmxt)
        PrintLine(FN, "ＭＹ")
        midasX = (nx0 + 900 + 200 + 1300) * ZoomS
        midasY = (ny0 + 100) * ZoomS
        PrintLine(FN, "K " & Format(midasX, "0") & mSpace & _
              Format(midasY, "0") & strmxt)
        PrintLine(FN, "ＭＸ")

        'ラベルを書く
        'KThickの初期化
        strmxt = "   95   95 0 3"
        KThick(0) = "Ⅲ"
        KThick(1) = "Ⅱ"
        KThick(2) = "Ⅰ"
        KThick(3) = "Ⅰ"
        KThick(4) = "Ⅱ"
        KThick(5) = "Ⅲ"
        '底版の分類の数字を書く
        For k = 0 To 5
            midasX = (nx0 + 450 + 500 * k) * ZoomS
            ' Every column label sits on the same line, y = 500+800+1500+300 = 3100, with x
            ' stepping from 450 to 2950.
            midasY = (ny0 + 800 + 500 * (maxn - 1) + 300) * ZoomS
            PrintLine(FN, "K " & Format(midasX, "0") & mSpace & _
                  Format(midasY, "0") & strmxt)
            PrintLine(FN, KThick(k))
        Next k
        'カッコと単位を書く
        For m = 0 To maxn
            midasX = (nx0 + 200) * ZoomS
            midasY = (ny0 + 350 + 500 * m) * ZoomS
            ' Row numbers run downward from maxn+1, so "5" is placed at y 850 and "1" at y 2850.
            KThick(m) = Format(maxn + 1 - m, "0")
            PrintLine(FN, "K " & Format(midasX, "0") & mSpace & _
                  Format(midasY, "0") & strmxt)
            PrintLine(FN, KThick(m))
        Next m
        'セルを書く
        strmxt = " 0 1"
        ' "Q" records draw rectangles 500 units wide and high. Four rows of five columns are
        ' drawn, skipping k = 2, so the grid spans x 500 to 3000 and y 800 to 2800. For example k
        ' 0, n 0 gives (500,800)-(1000,1300).
        For n = 0 To maxn - 1
            For k = 0 To 4
                midasX = (nx0 + 500 + 500 * k) * ZoomS
                midasY = (ny0 + 300 + 500 * n) * ZoomS
                midasX2 = (nx0 + 1000 + 500 * k) * ZoomS
                midasY2 = (ny0 + 800 + 500 * n) * ZoomS
                If k <> 2 Then
                    PrintLine(FN, "Q " & Format(midasX, "0") & mSpace & _
                          Format(midasY, "0") & mSpace & _
                          Format(midasX2, "0") & mSpace & _
                          Format(midasY2, "0") & strmxt)
                End If
            Next k
        Next n
        'データ用のセルを書く
        strmxt = mSpace & Format(moji, "0") & mSpace & Format(moji, "0")
        ' Each of the five n values sits on a horizontal grid line at y = 800+500n. Each of the
        ' six k positions carries an l = 1 value and an l = 2 value offset by one character size
        ' (moji = 70).
        For n = 0 To maxn
            For k = 0 To 5
                For l = 1 To 2
                    If k < 3 Then
                        ' For the first three positions the text is horizontal and shifted 175
                        ' left of the column edge. For example k 1, n 0 puts l 1 at (825,800) and
                        ' l 2 at (825,870), with companion text at (825,730) and (825,940).
                        midasX = (nx0 + 500 + 500 * k - 2.5 * moji) * ZoomS
                        midasY = (ny0 + 300 + 500 * n - moji + moji * l) * ZoomS
                        If l = 1 Then
                            midasX2 = midasX
                            midasY2 = midasY - moji * ZoomS
                        Else
                            midasX2 = midasX
                            midasY2 = midasY + moji * ZoomS
                        End If
                        strHinsi = " 0 3"
                    Else
                        ' For the last three positions the text is rotated 90 degrees and sits on
                        ' a vertical line. For example k 3, n 0 gives x 2000 for l 1 and 2070 for
                        ' l 2, both at y 1010, with companion text a further 70 outward.
                        midasX = (nx0 + 500 + 500 * k - moji + moji * l) * ZoomS
                        midasY = (ny0 + 300 + 500 * n + 3 * moji) * ZoomS
                        If l = 1 Then
                            midasX2 = midasX - moji * ZoomS
                            midasY2 = midasY
                        Else
                            midasX2 = midasX + moji * ZoomS
                            midasY2 = midasY
                        End If
                        strHinsi = " 90 3"
                    End If
                    ' The l = 2 entry is printed negated. This matches the heading lines, which
                    ' give the lower or right side the negative moment.
                    If l <= 1 Then
                        switch = 1
                    Else
                        switch = -1
                    End If
                    kTp = 0
                    ' Positions map symmetrically onto groups: k 0,1,2 read groups 3,2,1 from
                    ' columns 3/4, and k 3,4,5 read groups 1,2,3 from columns 1/2.
                    If k = 0 Then
                        PdtNo = 3
                        If l <= 1 Then
                            hNo = 3
                        Else
                            hNo = 4
                        End If
                    ElseIf k = 1 Then
                        PdtNo = 2
                        If l <= 1 Then
                            hNo = 3
                        Else
                            hNo = 4
                        End If
                    ElseIf k = 2 Then
                        PdtNo = 1
                        If l <= 1 Then
                            hNo = 3
                        Else
                            hNo = 4
                        End If
                    ElseIf k = 3 Then
                        PdtNo = 1
                        If l <= 1 Then
                            hNo = 1
                        Else
                            hNo = 2
                        End If
                    ElseIf k = 4 Then
                        PdtNo = 2
                        If l <= 1 Then
                            hNo = 1
                        Else
                            hNo = 2
                        End If
                    Else
                        PdtNo = 3
                        If l <= 1 Then
                            hNo = 1
                        Else
                            hNo = 2
                        End If
                    End If
                    '差込指定
                    PrintLine(FN, "K " & Format(midasX, "0") & mSpace & Format(midasY, "0") & strmxt & strHinsi)
                    'ＦＯＲＭＡＴ関数によなる変形
                    PrintLine(FN, Format_K(InsertM(maxn + 1 - n, PdtNo, hNo) * switch, kTp))
                    ' Companion text is written only when ZoSw is 1 and the moment's magnitude
                    ' exceeds 0.0001, so zero cells stay bare.
                    If ZoSw = 1 And Math.Abs(InsertM(maxn + 1 - n, PdtNo, hNo)) > 0.0001 Then
                        PrintLine(FN, "K " & Format(midasX2, "0") & mSpace & Format(midasY2, "0") & strmxt & strHinsi)
                        Dim dum As String
                        Dim spaceNum As Integer
                        dum = InsertZo(maxn + 1 - n, PdtNo, hNo)
                        ' Only the text before the first colon is kept. A value with no colon
                        ' prints as blank padding.
                        If InStr(dum, ":") > 0 Then
                            dum = Left(dum, InStr(dum, ":") - 1)
                        Else
                            dum = ""
                        End If
                        spaceNum = LenB(dum)
                        ' The text is right-aligned to a width of 9 as measured by LenB; for
                        ' example a length of 4 gets 5 leading spaces. Anything longer than 9 gets
                        ' no padding.
                        If spaceNum > 9 Then
                            spaceNum = 0
                        Else
                            spaceNum = 9 - spaceNum
                        End If
                        PrintLine(FN, Space(spaceNum) & dum)
                    End If
                Next l
            Next k
        Next n
        FileClose(FN)


        ' The legend goes to the report file, not the drawing, and only when companion text is
        ' enabled.
        If ZoSw = 1 Then

            '수량 항목명 설정
            Dim strKanLabel2(21) As String
            Dim strJo As String
            Dim strTp   As String

            ' The short prefixes depend on the exact stored names: "常" only for "常時" and "地" only
            ' for "地震時", otherwise "永" and "L1".
            If gNameL1 = "常時" Then
                strJo = "常"
            Else
                strJo = "永"
            End If

            If gNameL2 = "地震時" Then
                strTp = "地"
            Else
                strTp = "L1"
            End If

            ' The branches are checked in order, so 荷重比較TSw = 2 wins over any 係防Sw setting and
            ' yields a two-line legend.
            If 荷重比較TSw = 2 Then
                strKanLabel2(1) = "上:上向きの荷重"
                strKanLabel2(2) = "下:下向きの荷重"
                PrintLine(PdtFNo, "$0  L2.pfm")
                For n = 1 To 2
                    PrintLine(PdtFNo, Format(n - 1, "00") & "            " & strKanLabel2(n))
                Next n
            ElseIf 係防Sw = 1 And KeiExtendSw = 1 Then
                ' 설계구분 양쪽 
                If 設計Sw = 0 Then
                    strKanLabel2(1) = "上:上向きの荷重"
                    strKanLabel2(2) = "下:下向きの荷重"
                    strKanLabel2(3) = "浮:浮遊時"
                    strKanLabel2(4) = "常:常時"
                    strKanLabel2(5) = "地:地震時"
                    strKanLabel2(6) = "引:引波時"
                    strKanLabel2(7) = "×:上載なし"
                    strKanLabel2(8) = "○:上載あり"
                    strKanLabel2(9) = "HW:H.W.L時"
                    strKanLabel2(10) = "LW:L.W.L時"
                    ' A label left unset is Nothing, which & treats as empty. Its line then
                    ' carries only the index number, so the line count stays fixed.
                    If gWL.XWLName <> "" Then
                        strKanLabel2(11) = "XW:" & gWL.XWLName & "時"
                    End If
                    PrintLine(PdtFNo, "$0  L11.pfm")
                    For n = 1 To 11
                        PrintLine(PdtFNo, Format(n - 1, "00") & "            " & strKanLabel2(n))
                    Next n
                Else
                    ' For seismic output (Syu 3) the labels start one slot later and entry 1 is
                    ' blank. Entries 12 to 15 are filled only when an XWL name exists.
                    If Syu <> 3 Then
                        strKanLabel2(1) = "上:上向きの荷重"
                        strKanLabel2(2) = "下:下向きの荷重"
                        strKanLabel2(3) = "浮:浮遊時"
                        strKanLabel2(4) = strJo & "HW×:" & gNameL1 & "H.W.L時上載なし"
                        strKanLabel2(5) = "引HW×:引波時H.W.L時上載なし"
                        strKanLabel2(6) = strJo & "HW○:" & gNameL1 & "H.W.L時上載あり"
                        strKanLabel2(7) = "引HW○:引波時H.W.L時上載あり"
                        strKanLabel2(8) = strJo & "LW×:" & gNameL1 & "L.W.L時上載なし"
                        strKanLabel2(9) = "引LW×:引波時L.W.L時上載なし"
                        strKanLabel2(10) = strJo & "LW○:" & gNameL1 & "L.W.L時上載あり"
                        strKanLabel2(11) = "引LW○:引波時L.W.L時上載あり"
                        If gWL.XWLName <> "" Then
                            strKanLabel2(12) = strJo & "XW×:" & gNameL1 & gWL.XWLName & "時上載なし"
                            strKanLabel2(13) = "引XW×:引波時" & gWL.XWLName & "時上載なし"
                            strKanLabel2(14) = strJo & "XW○:" & gNameL1 & gWL.XWLName & "時上載あり"
                            strKanLabel2(15) = "引XW○:引波時" & gWL.XWLName & "時上載あり"
                        End If
                    Else
                        strKanLabel2(1) = ""
                        strKanLabel2(2) = "上:上向きの荷重"
                        strKanLabel2(3) = "下:下向きの荷重"
                        strKanLabel2(4) = strTp & "HW×:" & gNameL2 & "H.W.L時上載なし"
                        strKanLabel2(5) = "L2HW×:L2地震動H.W.L時上載なし"
                        strKanLabel2(6) = strTp & "HW○:" & gNameL2 & "H.W.L時上載あり"
                        strKanLabel2(7) = "L2HW○:L2地震動H.W.L時上載あり"
                        strKanLabel2(8) = strTp & "LW×:" & gNameL2 & "L.W.L時上載なし"
                        strKanLabel2(9) = "L2LW×:L2地震動L.W.L時上載なし"
                        strKanLabel2(10) = strTp & "LW○:" & gNameL2 & "L.W.L時上載あり"
                        strKanLabel2(11) = "L2LW○:L2地震動L.W.L時上載あり"
                        If gWL.XWLName <> "" Then
                            strKanLabel2(12) = strTp & "XW×:" & gNameL2 & gWL.XWLName & "時上載なし"
                            strKanLabel2(13) = "L2XW×:L2地震動" & gWL.XWLName & "時上載なし"
                            strKanLabel2(14) = strTp & "XW○:" & gNameL2 & gWL.XWLName & "時上載あり"
                            strKanLabel2(15) = "L2XW○:L2地震動" & gWL.XWLName & "時上載あり"
                        End If
                    End If
                    ' Fifteen lines are always written, so without an XWL name the last four show
                    ' only their index.
                    PrintLine(PdtFNo, "$0  L15.pfm")
                    For n = 1 To 15
                        PrintLine(PdtFNo, Format(n - 1, "00") & "            " & strKanLabel2(n))
                    Next n
                End If
            ElseIf 係防Sw = 1 Then
                '설계구분 하나 
                If 設計Sw = 0 Then
                    strKanLabel2(1) = "上:上向きの荷重"
                    strKanLabel2(2) = "下:下向きの荷重"
                    strKanLabel2(3) = "浮:浮遊時"
                Else
                    If Syu <> 3 Then
                        strKanLabel2(1) = "上:上向きの荷重"
                        strKanLabel2(2) = "下:下向きの荷重"
                        strKanLabel2(3) = "浮:浮遊時"
                        ' The design case adds one normal-condition entry; seismic output instead
                        ' adds the L1 and L2 entries after a blank first line.
                        strKanLabel2(4) = strJo & ":" & gNameL1
                    Else
                        strKanLabel2(1) = ""
                        strKanLabel2(2) = "上:上向きの荷重"
                        strKanLabel2(3) = "下:下向きの荷重"
                        strKanLabel2(4) = strTp & ":" & gNameL2
                        strKanLabel2(5) = "L2:L2地震動"
                    End If
                End If
                ' Five lines are always written, so with 設計Sw 0 entries 4 and 5 show only their
                ' index.
                PrintLine(PdtFNo, "$0  L5.pfm")
                For n = 1 To 5
                    PrintLine(PdtFNo, Format(n - 1, "00") & "            " & strKanLabel2(n))
                Next n
            Else
                ' 설계구분 없음
                If 設計Sw = 0 Then
                    strKanLabel2(1) = "上:上向きの荷重"
                    strKanLabel2(2) = "下:下向きの荷重"
                    strKanLabel2(3) = "浮:浮遊時"
                    strKanLabel2(4) = "山:波の山"
                    strKanLabel2(5) = "谷:波の谷"
                    ' With 設計Sw 0, the calm entry appears only when 静Sw is 1; with 設計Sw 1 it is
                    ' always present.
                    If 静Sw = 1 Then
                        strKanLabel2(6) = "静:静穏時"
                    End If
                    strKanLabel2(7) = "HWL:H.W.L時"
                    strKanLabel2(8) = "LWL:L.W.L時"
                    If gWL.XWLName <> "" Then
                        strKanLabel2(9) = "任意:" & gWL.XWLName & "時"
                    End If
                Else
                    strKanLabel2(1) = "上:上向きの荷重"
                    strKanLabel2(2) = "下:下向きの荷重"
                    strKanLabel2(3) = "浮:浮遊時"
                    strKanLabel2(4) = "山:波の山"
                    strKanLabel2(5) = "谷:波の谷"
                    strKanLabel2(6) = "静:静穏時"
                    strKanLabel2(7) = "HWL:H.W.L時"
                    strKanLabel2(8) = "LWL:L.W.L時"
                    If gWL.XWLName <> "" Then
                        strKanLabel2(9) = "任意:" & gWL.XWLName & "時"
                    End If
                End If
                ' Nine numbered lines are written under this layout, entries 00 to 08; entry 9 is
                ' blank when no XWL name is set.
                PrintLine(PdtFNo, "$0  L10.pfm")
                For n = 1 To 9
                    PrintLine(PdtFNo, Format(n - 1, "00") & "            " & strKanLabel2(n))
                Next n
            End If

        End If
    End Function

End Module
