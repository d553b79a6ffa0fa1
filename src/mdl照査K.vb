''' <summary>
''' Sizes or checks the reinforcement of the side walls, front walls, partitions, bottom slab and
''' footing by working stress, then writes the results to a report layout file and two CSV files.
''' 帳票4 drives the run: it first calls Get_σA over each member index group in a fixed order and
''' stops at the first -1, and only after that writes K40照査許.pdt through Put有効厚, Put_σ, Put_KF and
''' the Sokatu routines, while Put_SyousaKyo appends a matching text record for each member. Get_σA
''' and Get_σ1 use the same cracked-section formulas and fill the shared arrays TKR, HKK1, HKK2,
''' HKP, HTR, JJJ, N7, B4, PPW, σst, Sendan and Hokyou. These arrays are indexed by position, point,
''' member index and slab-direction slot, and the output routines read them, so the calculation must
''' run before any output. Get_Tek, get_σst1 and GetPb are small helpers: a bar-pair area lookup,
''' the pull-out steel stress, and a limiting reinforcement ratio.
''' </summary>
Module mdl照査K

    ''' <summary>
    ''' Runs the whole calculate-then-report pass for mode KSw, which is passed unchanged to every
    ''' Get_σA call (1 searches for bars, 2 only re-evaluates the areas already in TKR). A -1 from
    ''' any Get_σA call ends the function before any file is opened, so the report files are left as
    ''' they were.
    ''' </summary>
    Function 帳票4(ByVal KSw As Integer) As Integer
        ' RF is the fixed fourth subscript passed to GB2 in every moment read below.
        Const RF = 1 'デフォルト値
        ' KanSw starts at 0, so walls, partitions and the first slab pass use slab-direction slot
        ' 0; it becomes 函Sw only for the second slab pass and is reset afterwards.
        Dim KanSw As Integer = 0 '常総外力のK=0のみ
        Dim L1, j, K, M1 As Integer

        ' Indices 1–8 are the side-wall vertical groups, inner then outer, four indices each;
        ' every result is stored in the shared arrays under its own index.
        For L1 = 1 To 4 '側壁鉛直（内側）
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        Next L1
        For L1 = 5 To 8 '側壁鉛直（外側）
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        Next L1
        ' Groups 25–32 and the outer groups 13–16 and 21–24 are computed only when Get_SokuType(0)
        ' is 2 or more; the output section tests the same condition, so rows for these groups are
        ' printed only when the groups were calculated.
        If Get_SokuType(0) >= 2 Then '25/01/09
            For L1 = 25 To 28 '25/01/09
                If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
            Next L1
        End If

        If Get_SokuType(0) >= 2 Then '25/01/09
            For L1 = 29 To 32 '25/01/09
                If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
            Next L1
        End If

        For L1 = 9 To 12 '側壁水平（内側）
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        Next L1
        If Get_SokuType(0) >= 2 Then '10/16
            For L1 = 13 To 16 '側壁水平（外側）'21/02/10
                If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
            Next L1
        End If
        For L1 = 17 To 20 '前壁鉛直（内側）
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        Next L1
        If Get_SokuType(0) >= 2 Then '10/16
            For L1 = 21 To 24 '前壁鉛直（外側）'30/07/10
                If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
            Next L1
        End If

        ' When RNum1 and RNumA are both 1 the partition indices 43–46 are skipped; Put_σ and
        ' Put_SyousaKyo also skip 43/44 when RNum1 < 2 and 45/46 when RNumA < 2.
        If RNum1 = 1 And RNumA = 1 Then GoTo SkipB01
        '隔壁対応
        For L1 = 43 To 46
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        Next L1
SkipB01:

        ' The slab uses four indices per count in RNumA: RNumA = 2 covers 51–58 and RNumA = 3
        ' covers 51–62, all in slot 0 because KanSw is still 0.
        For L1 = 51 To 50 + RNumA * 4  '水平方向
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        Next L1

        ' When 函Sw is 1 the slab indices are run again with KanSw = 1, sized by RNum1, and stored
        ' in slot 1; Get_σA honours KanSw only for L ≥ 51, which every index in this loop meets.
        If 函Sw = 1 Then 'xd追加
            KanSw = 函Sw
            For L1 = 51 To 50 + RNum1 * 4 '2004年以降の函渠。鉄筋方向が異なる
                If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
            Next L1
        End If
        ' Reset so that the footing test and calculation below use slot 0.
        KanSw = 0

        ' The footing, member index 0, is sized only when at least one Futype flag is 1; Get_σA
        ' uses the same flags to choose which footing sides to process.
        If Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1 Or Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1 Then
            L1 = 0
            If Get_σA(KSw, L1, KanSw) = -1 Then Exit Function
        End If

        Dim wFNPdt As Integer '
        ' The report is opened for Output, so each run replaces the previous file.
        wFNPdt = FreeFile()
        FileOpen(wFNPdt, APP_PATH & "\K40照査許.pdt", OpenMode.Output)
        ' Lines starting with $ carry section markers and template names, and the lines with
        ' two-digit prefixes that follow hold the values written under them.
        PrintLine(wFNPdt, "部材の設計")
        PrintLine(wFNPdt, DateTimeforPrn2("K40照査許.pdt"))
        PrintLine(wFNPdt, "$M0 部材の設計")
        PrintLine(wFNPdt, "$1  L1.pfm")
        ' The effective-depth section comes before the stress tables.
        Call Put有効厚(wFNPdt)
        PrintLine(wFNPdt, "$M1 応力度計算")
        PrintLine(wFNPdt, "$1  LB_231.PFM      LB_230.pzk")
        PrintLine(wFNPdt, "$M1 側壁")
        ' Each member index gets a report block from Put_σ and a text record from Put_SyousaKyo,
        ' in the same order as the calculation; Put_SyousaKyo opens and closes its own file on
        ' every call.
        For L1 = 1 To 4 '側壁鉛直（内側） 
            Call Put_σ(wFNPdt, L1, 0)
            Call Put_SyousaKyo(L1, 0) '23/01/18
        Next L1
        For L1 = 5 To 8 '側壁鉛直（外側）
            Call Put_σ(wFNPdt, L1, 0)
            Call Put_SyousaKyo(L1, 0)
        Next L1
        If Get_SokuType(0) >= 2 Then '25/01/09
            For L1 = 25 To 28 '側壁鉛直(推力分,内側)25/01/09
                Call Put_σ(wFNPdt, L1, 0)
                Call Put_SyousaKyo(L1, 0)
            Next L1
            '25/01/09ここまで 
        End If
        If Get_SokuType(0) >= 2 Then '25/01/09
            For L1 = 29 To 32 '側壁鉛直(推力分,外側)25/01/09
                Call Put_σ(wFNPdt, L1, 0)
                Call Put_SyousaKyo(L1, 0)
            Next L1
            '25/01/09ここまで 
        End If
        For L1 = 9 To 12 '側壁水平（内側）
            Call Put_σ(wFNPdt, L1, 0)
            Call Put_SyousaKyo(L1, 0)
        Next L1
        If Get_SokuType(0) >= 2 Then
            For L1 = 13 To 16 '側壁水平（外側）21/02/10
                Call Put_σ(wFNPdt, L1, 0)
                Call Put_SyousaKyo(L1, 0)
            Next L1
        End If
        For L1 = 17 To 20 '前壁鉛直（内側）
            Call Put_σ(wFNPdt, L1, 0)
            Call Put_SyousaKyo(L1, 0)
        Next L1
        If Get_SokuType(0) >= 2 Then
            For L1 = 21 To 24 '前壁鉛直（外側）
                Call Put_σ(wFNPdt, L1, 0)
                Call Put_SyousaKyo(L1, 0) '23/01/18
            Next L1
        End If
        ' This is the same test as the calculation skip, so the partition heading is omitted when
        ' no partition was computed.
        If RNum1 = 1 And RNumA = 1 Then GoTo SkipB09
        PrintLine(wFNPdt, "$M1 隔壁")
        For L1 = 43 To 46
            Call Put_σ(wFNPdt, L1, 0)
            Call Put_SyousaKyo(L1, 0)
        Next L1
SkipB09:
        ' The slab heading names the standard direction only when the second slab direction
        ' exists.
        If 函Sw = 0 Then
            PrintLine(wFNPdt, "$M1 底版")
        Else
            PrintLine(wFNPdt, "$M1 底版－標準方向")
        End If
        For L1 = 51 To 50 + RNumA * 4  '水平方向
            Call Put_σ(wFNPdt, L1, 0)
            Call Put_SyousaKyo(L1, 0) '23/01/18
        Next L1
        ' The second-direction slab block is also left out when 堤頭側底版省略Sw is 1, although the
        ' calculation above ran that direction whenever 函Sw is 1.
        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then '23/05/22
            PrintLine(wFNPdt, "$M1 底版－堤幹方向")
            For L1 = 51 To 50 + RNum1 * 4 '2004年以降の函渠。鉄筋方向が異なる
                Call Put_σ(wFNPdt, L1, 1)
                Call Put_SyousaKyo(L1, 1) '23/01/18
            Next L1
        End If

        '
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Or Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
            ' This block reads Futype(0, …) directly; it agrees with the calculation test because
            ' KanSw was reset to 0 before the footing was computed.
            PrintLine(wFNPdt, "$M1 フーチング")
            Call Put_KF(wFNPdt)
        End If
        PrintLine(wFNPdt, "$M1 配筋結果－側壁")
        ' SokatuST is called with kinds 0–3 in every case, and with kinds 4–7 only when 函Sw is 1.
        Call SokatuST(wFNPdt, 0)
        Call SokatuST(wFNPdt, 1)
        Call SokatuST(wFNPdt, 2)
        Call SokatuST(wFNPdt, 3)
        If 函Sw = 1 Then
            Call SokatuST(wFNPdt, 4)
            Call SokatuST(wFNPdt, 5)
            Call SokatuST(wFNPdt, 6)
            Call SokatuST(wFNPdt, 7)
        End If
        PrintLine(wFNPdt, "$M1 配筋結果－底版")
        ' SokatuTT is called once per slab count: first for slot 0 up to RNumA, then for slot 1 up
        ' to RNum1 when the second direction is present and not suppressed.
        For M1 = 1 To RNumA
            Call SokatuTT(wFNPdt, M1, 0)
        Next M1

        '2004年以降の函渠
        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then '23/05/22
            For M1 = 1 To RNum1
                Call SokatuTT(wFNPdt, M1, 1)
            Next M1
        End If

        ' The partition heading appears when either count is above 1; SokatuKT then runs
        ' separately with 4 for the RNum1 side and 5 for the RNumA side.
        If RNum1 > 1 Or RNumA > 1 Then
            PrintLine(wFNPdt, "$M1 配筋結果－隔壁")
        End If
        If RNum1 > 1 Then
            Call SokatuKT(wFNPdt, 4)
        End If
        If RNumA > 1 Then
            Call SokatuKT(wFNPdt, 5)
        End If

        ' This test uses > 0 rather than = 1, so any positive Futype value prints the footing bar
        ' summary.
        If Hensu寸法潮位.gAtu.Futype(0, 0) > 0 Or Hensu寸法潮位.gAtu.Futype(0, 1) > 0 Then
            PrintLine(wFNPdt, "$M1 配筋結果－フーチング")
            Call SokatuFT(wFNPdt)
        End If

        Dim RF1 As Integer
        ' The ProSw = 1 block calls SET_TTT(1) first, then passes RF1 = 2 and RF = 1 to every
        ' SokatuTAll call; within each group the four calls differ only in the face code 1–4,
        ' which matches the upper/lower face of each direction named in the caption.
        If ProSw = 1 Then '診断の結果を集める
            Call SET_TTT(1)
            RF1 = 2
            PrintLine(wFNPdt, "$N1 照査－底版(法直方向の検討)")
            Call SokatuTAll(wFNPdt, 3, RNum1, RNumA, "照査－底版(法直方向の検討)－法直方向上側", 0, RF1, 1, RF)
            Call SokatuTAll(wFNPdt, 3, RNum1, RNumA, "照査－底版(法直方向の検討)－法直方向下側", 0, RF1, 2, RF)
            Call SokatuTAll(wFNPdt, 3, RNum1, RNumA, "照査－底版(法直方向の検討)－法平方向上側", 0, RF1, 3, RF)
            Call SokatuTAll(wFNPdt, 3, RNum1, RNumA, "照査－底版(法直方向の検討)－法平方向下側", 0, RF1, 4, RF)

            ' The second-direction checks reuse face codes 1–4 but pass kind 4 and slab slot 1.
            If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then '23/05/22 'xd追加
                PrintLine(wFNPdt, "$N1 照査－底版(法平方向の検討)")
                Call SokatuTAll(wFNPdt, 4, RNum1, RNumA, "照査－底版(法平方向の検討)－法直方向上側", 1, RF1, 1, RF)
                Call SokatuTAll(wFNPdt, 4, RNum1, RNumA, "照査－底版(法平方向の検討)－法直方向下側", 1, RF1, 2, RF)
                Call SokatuTAll(wFNPdt, 4, RNum1, RNumA, "照査－底版(法平方向の検討)－法平方向上側", 1, RF1, 3, RF)
                Call SokatuTAll(wFNPdt, 4, RNum1, RNumA, "照査－底版(法平方向の検討)－法平方向下側", 1, RF1, 4, RF)
            End If

            ' Bar results use kind 5 with slot 0; the two-direction case adds kind 6 with slot 1
            ' and kind 7 with slot value 2 for the combined table.
            If 函Sw = 0 Then '通常の函渠
                PrintLine(wFNPdt, "$N1 配筋結果－底版")
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版－法直方向上側筋", 0, RF1, 1, RF)
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版－法直方向下側筋", 0, RF1, 2, RF)
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版－法平方向上側筋", 0, RF1, 3, RF)
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版－法平方向下側筋", 0, RF1, 4, RF)
            Else '２００４年以降の函渠
                PrintLine(wFNPdt, "$N1 配筋結果－底版(法直方向の検討)")
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版(法直方向の検討)－法直方向上側筋", 0, RF1, 1, RF)
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版(法直方向の検討)－法直方向下側筋", 0, RF1, 2, RF)
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版(法直方向の検討)－法平方向上側筋", 0, RF1, 3, RF)
                Call SokatuTAll(wFNPdt, 5, RNum1, RNumA, "配筋結果－底版(法直方向の検討)－法平方向下側筋", 0, RF1, 4, RF)
                If 堤頭側底版省略Sw <> 1 Then
                    PrintLine(wFNPdt, "$N1 配筋結果－底版(法平方向の検討)")
                    Call SokatuTAll(wFNPdt, 6, RNum1, RNumA, "配筋結果－底版(法平方向の検討)－法直方向上側筋", 1, RF1, 1, RF)
                    Call SokatuTAll(wFNPdt, 6, RNum1, RNumA, "配筋結果－底版(法平方向の検討)－法直方向下側筋", 1, RF1, 2, RF)
                    Call SokatuTAll(wFNPdt, 6, RNum1, RNumA, "配筋結果－底版(法平方向の検討)－法平方向上側筋", 1, RF1, 3, RF)
                    Call SokatuTAll(wFNPdt, 6, RNum1, RNumA, "配筋結果－底版(法平方向の検討)－法平方向下側筋", 1, RF1, 4, RF)

                    PrintLine(wFNPdt, "$N1 配筋結果－底版(合成)")
                    Call SokatuTAll(wFNPdt, 7, RNum1, RNumA, "配筋結果－底版(合成)－法直方向上側筋", 2, RF1, 1, RF) '23/02/15
                    Call SokatuTAll(wFNPdt, 7, RNum1, RNumA, "配筋結果－底版(合成)－法直方向下側筋", 2, RF1, 2, RF) '23/02/15
                    Call SokatuTAll(wFNPdt, 7, RNum1, RNumA, "配筋結果－底版(合成)－法平方向上側筋", 2, RF1, 3, RF) '23/02/15
                    Call SokatuTAll(wFNPdt, 7, RNum1, RNumA, "配筋結果－底版(合成)－法平方向下側筋", 2, RF1, 4, RF) '23/02/15
                End If
            End If


        End If
        ' The report is closed before the CSV dump, which only reads the arrays.
        FileClose(wFNPdt)


        ' Index 0 is unused; 1–3 are the main points and 4–5 the primed points, in the same order
        ' as PointName in Put_σ.
        Dim wPointName(5) As String
        wPointName(1) = "Ⅰ"
        wPointName(2) = "Ⅱ"
        wPointName(3) = "Ⅲ"
        wPointName(4) = "Ⅰ'"
        wPointName(5) = "Ⅲ'"

        Dim wFNumW As Integer
        wFNumW = FreeFile()
        ' ChkK4.csv in APP_PATH is rewritten on each run; Write emits comma-separated fields with
        ' strings in quotes, and WriteLine ends the record.
        FileOpen(wFNumW, APP_PATH & "\" & "ChkK4.csv", OpenMode.Output)

        'テストデータ書き込み


        WriteLine(wFNumW)
        ' An empty record comes first, then this header row; the header and every data row have
        ' seven fields.
        Write(wFNumW, "部材")
        Write(wFNumW, "箇所")
        Write(wFNumW, "M")
        Write(wFNumW, "σs")
        Write(wFNumW, "σc")
        Write(wFNumW, "主筋")
        WriteLine(wFNumW, "副筋")

        '側壁鉛直
        KanSw = 0
        ' The dump uses fixed member indices that differ from the calculation ranges: 3/4 are
        ' labelled side-wall vertical, 1/2 side-wall horizontal, 11/12 front-wall vertical and
        ' 9/10 front-wall horizontal. Each row is point j and position K, with K running from 1 to
        ' MomentVN + 1.
        L1 = 3 '38
        j = 1
        Do While j <= 3
            For K = 1 To MomentVN + 1
                Write(wFNumW, "側壁鉛直内側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                ' The σs column receives N7, which Get_σA fills from its σc variable, and the σc
                ' column receives B4, filled from σcd.
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        L1 = 4 '38
        j = 1
        Do While j <= 3
            For K = 1 To MomentVN + 1
                Write(wFNumW, "側壁鉛直外側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        '側壁水平
        L1 = 1 '38
        ' Horizontal groups run j from 5 down to 1, so the primed points are included and printed
        ' first: Ⅲ', Ⅰ', Ⅲ, Ⅱ, Ⅰ.
        j = 5
        Do While j >= 1
            For K = 1 To MomentVN + 1
                Write(wFNumW, "側壁水平内側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j -= 1
        Loop
        L1 = 2 '38
        j = 5
        Do While j >= 1
            For K = 1 To MomentVN + 1
                Write(wFNumW, "側壁水平外側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j -= 1
        Loop
        'の検討 ・水平方向(外壁の場合) 23/01/23
        L1 = 11 '2015/01/07
        j = 1
        Do While j <= 3
            For K = 1 To MomentVN + 1
                Write(wFNumW, "前壁鉛直内側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        L1 = 12 '2015/01/07
        j = 1
        Do While j <= 3
            For K = 1 To MomentVN + 1
                Write(wFNumW, "前壁鉛直外側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        'の検討・鉛直方向(外壁の場合) 23/01/23
        L1 = 9 '2015/01/07
        j = 5
        Do While j >= 1
            For K = 1 To MomentVN + 1
                Write(wFNumW, "前壁水平内側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j -= 1
        Loop
        L1 = 10 '2015/01/07
        j = 5
        Do While j >= 1
            For K = 1 To MomentVN + 1
                Write(wFNumW, "前壁水平外側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j -= 1
        Loop


        ' The slab's parallel-direction indices 53/54, 61/62 and 57/58 are labelled rooms A, C and
        ' B; each has three points by five positions, the five matching jE = 5 in Get_σA.
        L1 = 53 '38
        j = 1
        Do While j <= 3
            For K = 1 To 5
                Write(wFNumW, "底版A室法平上側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop

        L1 = 54 '38
        j = 1
        Do While j <= 3
            For K = 1 To 5
                Write(wFNumW, "底版A室法平下側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop



        ' For the normal-direction slab indices the subscripts swap roles: the outer j is the
        ' first subscript (1–5), and K, counting from 3 down to 1, is the point, so the labels run
        ' Ⅲ-1, Ⅱ-1, Ⅰ-1, Ⅲ-2 and so on.
        L1 = 51 '38
        j = 1
        Do While j <= 5
            For K = 3 To 1 Step -1
                Write(wFNumW, "底版A室法直上側")
                Write(wFNumW, wPointName(K) & "-" & CStr(j))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(j, K, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(j, K, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(j, K, L1, KanSw)))
                Write(wFNumW, Format(HKK1(j, K, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(j, K, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        L1 = 52 '38
        j = 1
        Do While j <= 5
            For K = 3 To 1 Step -1
                Write(wFNumW, "底版A室法直下側")
                Write(wFNumW, wPointName(K) & "-" & CStr(j))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(j, K, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(j, K, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(j, K, L1, KanSw)))
                Write(wFNumW, Format(HKK1(j, K, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(j, K, L1, KanSw), ""))
            Next K
            j += 1
        Loop



        'Wd=1の検討 7/20
        L1 = 61 '38
        j = 1
        Do While j <= 3
            For K = 1 To 5
                Write(wFNumW, "底版C室法平上側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop

        L1 = 62 '38
        j = 1
        Do While j <= 3
            For K = 1 To 5
                Write(wFNumW, "底版C室法平下側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop

        L1 = 59 '38
        j = 1
        Do While j <= 5
            For K = 3 To 1 Step -1
                Write(wFNumW, "底版C室法直上側")
                Write(wFNumW, wPointName(K) & "-" & CStr(j))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(j, K, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(j, K, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(j, K, L1, KanSw)))
                Write(wFNumW, Format(HKK1(j, K, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(j, K, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        L1 = 60 '38
        j = 1
        Do While j <= 5
            For K = 3 To 1 Step -1
                Write(wFNumW, "底版C室法直下側")
                Write(wFNumW, wPointName(K) & "-" & CStr(j))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(j, K, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(j, K, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(j, K, L1, KanSw)))
                Write(wFNumW, Format(HKK1(j, K, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(j, K, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        'の検討 7/20


        L1 = 57 '38
        j = 1
        Do While j <= 3
            For K = 1 To 5
                Write(wFNumW, "底版B室法平上側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop


        L1 = 58 '38
        j = 1
        Do While j <= 3
            For K = 1 To 5
                Write(wFNumW, "底版B室法平下側")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop


        L1 = 55 '38
        j = 1
        Do While j <= 5
            For K = 3 To 1 Step -1
                Write(wFNumW, "底版B室法直上側")
                Write(wFNumW, wPointName(K) & "-" & CStr(j))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(j, K, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(j, K, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(j, K, L1, KanSw)))
                Write(wFNumW, Format(HKK1(j, K, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(j, K, L1, KanSw), ""))
            Next K
            j += 1
        Loop

        L1 = 56 '38
        j = 1
        Do While j <= 5
            For K = 3 To 1 Step -1
                Write(wFNumW, "底版B室法直下側")
                Write(wFNumW, wPointName(K) & "-" & CStr(j))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(j, K, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(j, K, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(j, K, L1, KanSw)))
                Write(wFNumW, Format(HKK1(j, K, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(j, K, L1, KanSw), ""))
            Next K
            j += 1
        Loop


        '隔壁    
        '法直隔壁
        KanSw = 0
        ' Partition rows use slot 0; vertical indices 44 and 46 loop by point, while horizontal
        ' indices 43 and 45 loop by position on the outside and by point from 3 down to 1 on the
        ' inside.
        L1 = 44 '38
        j = 1
        Do While j <= 3
            For K = 1 To MomentVN + 1
                Write(wFNumW, "法直隔壁(横隔壁)鉛直")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        ' The loop order is swapped so that the three points of each position appear together, in
        ' the order Ⅲ, Ⅱ, Ⅰ.
        L1 = 43 '隔壁
        For K = 1 To MomentVN + 1
            For j = 3 To 1 Step -1
                Write(wFNumW, "法直隔壁(横隔壁)水平")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next j
        Next K

        '法平隔壁
        KanSw = 0
        L1 = 46 '38
        j = 1
        Do While j <= 3
            For K = 1 To MomentVN + 1
                Write(wFNumW, "法平隔壁鉛直")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next K
            j += 1
        Loop
        L1 = 45 '隔壁
        For K = 1 To MomentVN + 1
            For j = 3 To 1 Step -1
                Write(wFNumW, "法平隔壁水平")
                Write(wFNumW, wPointName(j) & "-" & CStr(K))
                Write(wFNumW, Format_DP(8, KetaMSw, GB2(K, j, L1, RF, KanSw)))
                Write(wFNumW, Format_DP(8, 3, N7(K, j, L1, KanSw)))
                Write(wFNumW, Format_DP(4, 2, B4(K, j, L1, KanSw)))
                Write(wFNumW, Format(HKK1(K, j, L1, KanSw), ""))
                WriteLine(wFNumW, Format(HKK2(K, j, L1, KanSw), ""))
            Next j
        Next K
        FileClose(wFNumW)

    End Function
    ''' <summary>
    ''' Sizes or checks bars at every position and point of member index L and stores bars, areas,
    ''' lever-arm ratio and stresses. With KSw = 1 it searches upward from the area needed for the
    ''' moment until both stresses are under gKOK(1) and gKOK(2); with KSw = 2 it evaluates the area
    ''' already in TKR once. It returns -1 when Get_As gives 0 and the TOM prompt returns No, and 0
    ''' otherwise.
    ''' </summary>
    Function Get_σA(ByVal KSw As Integer,
                    ByVal L As Integer,
                    ByVal KanSw As Integer) As Object
        ' WPa is the n in k = √(2np + (np)²) − np, used below.
        Const RF = 1
        Const WPa = 15
        Dim AsNuke As Double
        Dim jE, jS, kS, Ast, J, K, jsu As Integer
        Dim Tm, Astc, Ms, dd, AsM, PPW, Pd, jd, σc, σcd, Vd, Tau As Double

        ' Only slab indices (L ≥ 51) use the slot from KanSw; walls, partitions and the footing
        ' always read and write slot 0.
        Dim HT_Sw As Integer
        HT_Sw = 0
        If L >= 51 Then
            HT_Sw = KanSw
        End If

        '採用するjの範囲
        If L = 0 Then 'フーチング
            jE = 2
            If Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1 Then
                kS = 1
            Else
                kS = 2
            End If
            If Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1 Then
                jS = 2
            Else
                jS = 1
            End If
        ElseIf L >= 1 And L <= 32 Then '側壁
            jE = MomentVN + 1
            jS = 5
            kS = 1
        ElseIf L >= 43 And L <= 46 Then '隔壁
            jE = MomentVN + 1
            jS = 3
            kS = 1
        ElseIf L >= 51 Then
            jE = 5
            jS = 3
            kS = 1
        End If
        '配分補強用σst
        AsNuke = 0
        If L >= 43 And L <= 46 Then
            Tm = NukeR(L - 42).Td * 1000
            AsNuke = Marume.funMarume(Tm / gKOK(1), 1, 0)
            Ast = Get_As(AsNuke, TekSw, 0)   '補強用As計算
            ' A 0 from Get_As means no usable bar set; a No from the TOM prompt ends the whole
            ' run, and any other answer continues with the set found by pairing Soe(KMax) with
            ' itself.
            If Ast = 0 Then '1037 3/25
                If TOM("許容" & HensuForm.M10(L) & "抜け出し計算") = MsgBoxResult.No Then
                    Get_σA = -1 'エラーで中断
                    Exit Function
                End If
                Ast = Get_As(Get_Tek(Soe(KMax), Soe(KMax), TekSw), TekSw, 0)   '両側対応は無視 3/31
            End If
            ' The partition's σst is the pull-out force over the area of the chosen set; for
            ' example, Tm = 50000 and Astc = 500 give 100.
            Astc = Marume.funMarume(Tek(Ast, TekSw).S, 1, 0)
            σst(L - 42) = Marume.funMarume(Tm / Astc, 0.001, 0)
        End If
        '配分補強用σst

        For J = 1 To jE '1から３個
            For K = kS To jS '3から4個
                ' Ms is the moment times 10^6 and dd is the YKA depth times 10, the unit changes
                ' noted inline; every formula below works in these units.
                Ms = GB2(J, K, L, RF, HT_Sw) * 1000000   'N-mm単位へ變換
                dd = Hensu寸法潮位.YKA(J, K, L, HT_Sw) * 10 'mm単位へ変換

                ' The first estimate of the required area is Ms / (0.875·d·allowable), using a
                ' fixed lever-arm ratio of 0.875. It only starts the search; HTR later stores this
                ' estimate as the required area.
                AsM = Marume.funMarume(Ms / (0.875 * dd * gKOK(1)), 1, 0)
                If L >= 43 And L <= 46 Then
                    ' Partitions cannot go below the pull-out area, except indices 44 and 46 at J
                    ' ≠ 1 when NukeRSw is 1; Get_σ1 applies the same exemption to its σst check.
                    If (L = 44 Or L = 46) And J <> 1 And NukeRSw = 1 Then
                    Else
                        If AsM < AsNuke Then AsM = AsNuke '7/20
                    End If
                End If


                ' KSw = 1 picks a starting set from the estimate; any other mode takes the
                ' existing area from TKR, converting cm² to mm² by multiplying by 100.
                If KSw = 1 Then
                    Ast = Get_As(AsM, TekSw, 0)
                    ' The same prompt-or-fallback rule as for the pull-out area applies.
                    If Ast = 0 Then '1037 3/6
                        If TOM("許容" & HensuForm.M10(L)) = MsgBoxResult.No Then
                            Get_σA = -1 'エラーで中断
                            Exit Function
                        End If
                        Ast = Get_As(Get_Tek(Soe(KMax), Soe(KMax), TekSw), TekSw, 0)   '両側対応は無視 3/31
                    End If
                    Astc = Marume.funMarume(Tek(Ast, TekSw).S, 1, 0)
                Else
                    Astc = TKR(J, K, L, HT_Sw) * 100
                End If
                ' Cracked-section check, repeated until it passes or a fallback set is taken. For
                ' example, Astc = 1000 mm² and dd = 500 mm give p = 0.002, np = 0.03, k = √(0.06 +
                ' 0.0009) − 0.03 ≈ 0.21678 and j = 1 − k/3 ≈ 0.92774; σc = Ms/(As·j·d) and σcd =
                ' 2Ms/(k·j·1000·d²).
                Do While True
                    PPW = Marume.funMarume(Astc / (1000 * dd), 0.00001, 0)
                    Pd = Marume.funMarume((2 * WPa * PPW + (WPa * PPW) ^ 2) ^ 0.5 - WPa * PPW, 0.00001, 0)
                    jd = Marume.funMarume((1 - Pd / 3), 0.00001, 0)
                    σc = Marume.funMarume((Ms / (Astc * jd * dd)), 0.1, 0)
                    σcd = Marume.funMarume((2 * Ms / (Pd * jd * 1000 * dd ^ 2)), 0.01, 0)
                    ' KSw = 2 evaluates once and leaves TKR, HKK1 and HKK2 as they were.
                    If KSw = 2 Then
                        Exit Do
                    ElseIf KSw = 1 And σc < gKOK(1) And σcd < gKOK(2) Then
                        TKR(J, K, L, HT_Sw) = Marume.funMarume((Astc * 0.01), 0.01, 0)
                        HKK1(J, K, L, HT_Sw) = Tek(Ast, TekSw).K(1)
                        HKK2(J, K, L, HT_Sw) = Tek(Ast, TekSw).K(2)
                        Exit Do
                    Else
                        ' Otherwise Get_As is asked for a set at least 1 larger than the current
                        ' area, and the loop repeats with that set's area.
                        Ast = Get_As(Astc + 1, TekSw, 0) '床版の場合　Ast=1の時、Astcに100以上の値が入る場合あり？
                        ' If no larger set exists and the prompt does not return No, the fallback
                        ' set is evaluated once and stored without comparing its stresses with the
                        ' limits, which ends the search.
                        If Ast = 0 Then '1037   3/25
                            If TOM("許容" & HensuForm.M10(L)) = MsgBoxResult.No Then
                                Get_σA = -1 'エラーで中断
                                Exit Function
                            End If
                            Ast = Get_As(Get_Tek(Soe(KMax), Soe(KMax), TekSw), TekSw, 0)     '両側対応は無視 3/31
                            Astc = Marume.funMarume(Tek(Ast, TekSw).S, 1, 0)
                            PPW = Marume.funMarume(Astc / (1000 * dd), 0.00001, 0)
                            Pd = Marume.funMarume((2 * WPa * PPW + (WPa * PPW) ^ 2) ^ 0.5 - WPa * PPW, 0.00001, 0)
                            jd = Marume.funMarume((1 - Pd / 3), 0.00001, 0)
                            σc = Marume.funMarume((Ms / (Astc * jd * dd)), 0.1, 0)
                            σcd = Marume.funMarume((2 * Ms / (Pd * jd * 1000 * dd ^ 2)), 0.01, 0)
                            TKR(J, K, L, HT_Sw) = Marume.funMarume((Astc * 0.01), 0.01, 0)
                            HKK1(J, K, L, HT_Sw) = Tek(Ast, TekSw).K(1)
                            HKK2(J, K, L, HT_Sw) = Tek(Ast, TekSw).K(2)
                            Exit Do
                        Else
                            Astc = Marume.funMarume(Tek(Ast, TekSw).S, 1, 0)
                        End If
                    End If
                Loop
                ' HTR receives the estimate AsM in cm², while TKR holds the provided area; Put_σ
                ' prints both.
                HTR(J, K, L, 1, HT_Sw) = Marume.funMarume((AsM * 0.01), 0.01, 0)
                ' A second bar size of 0.1 or more means two sizes alternate, so the pitch is
                ' TekPit / 2; STA bit &H2 then doubles whichever pitch was chosen.
                If HKK2(J, K, L, HT_Sw) >= 0.1 Then
                    HKP(J, K, L, HT_Sw) = TekPit / 2
                Else
                    HKP(J, K, L, HT_Sw) = TekPit
                End If
                If STA(J, K, L, HT_Sw) And &H2 Then HKP(J, K, L, HT_Sw) = HKP(J, K, L, HT_Sw) * 2
                ' These stores run in every mode, including KSw = 2.
                JJJ(J, K, L, HT_Sw) = jd
                N7(J, K, L, HT_Sw) = σc
                B4(J, K, L, HT_Sw) = σcd
                ' The local PPW hides the module array, so the array is reached through its
                ' HensuCal qualifier.
                HensuCal.PPW(J, K, L, HT_Sw) = PPW
            Next K
        Next J

        ' For each footing point K, shear is taken on the face with the larger moment: SendanUseJ
        ' is 1 when GB2 at J = 1 exceeds GB2 at J = 2, and 2 otherwise, including ties. Put_KF and
        ' Get_σ1 both read this choice, so this step must run before them.
        If L = 0 Then '1 L=0時、AS=1の時でも2本筋入る場合あり
            For K = kS To jS
                SendanUseJ(K) = 2 '3/3
                If GB2(1, K, L, RF, HT_Sw) > GB2(2, K, L, RF, HT_Sw) Then SendanUseJ(K) = 1
            Next K
            '2
            For K = kS To jS
                ' Shear uses the depth stored in Sendan for that face rather than YKA, and
                ' recomputes j from the area just stored in TKR.
                jsu = SendanUseJ(K)
                dd = Sendan(jsu, K, 1).d_ * 10 '算出はmm単位
                Astc = TKR(jsu, K, L, HT_Sw) * 100
                PPW = Marume.funMarume(Astc / (1000 * dd), 0.00001, 0)
                Pd = Marume.funMarume((2 * WPa * PPW + (WPa * PPW) ^ 2) ^ 0.5 - WPa * PPW, 0.00001, 0)
                jd = Marume.funMarume((1 - Pd / 3), 0.00001, 0)

                ' τ = Vd / (1000·j·d); the concrete share is Vc = 0.5·gKOK(3)·1000·j·d, and VB is
                ' the excess, held at 0 or more.
                Vd = Sendan(jsu, K, 1).Vd * 1000 'Vは常にプラスで考える
                Tau = Marume.funMarume(Vd / (1000 * jd * dd), 0.01, 0) 'Vは常にプラスで考える
                Dim Vc, VB, Ab As Double
                Dim S, αs As Double
                S = Hokyou(K).S
                αs = Hokyou(K).αs
                Vc = Marume.funMarume(0.5 * gKOK(3) * 1000 * jd * dd, 0.001, 0)
                VB = Marume.funMarume(Vd - Vc, 0.001, 0)
                If VB < 0 Then VB = 0
                ' Ab = VB·S / (gKOK(1)·j·d·(sin αs + cos αs)), with αs converted from degrees; for
                ' example, αs = 90 gives sin + cos = 1. The division runs only when the
                ' denominator is positive.
                If gKOK(1) * jd * dd * (Math.Sin(αs * (3.14159265358979 / 180)) + Math.Cos(αs * (3.14159265358979 / 180))) > 0 Then
                    Ab = VB * S / (gKOK(1) * jd * dd * (Math.Sin(αs * (3.14159265358979 / 180)) + Math.Cos(αs * (3.14159265358979 / 180)))) 'Algの抜出し計算で補強の必要のある場合のABのみ手計算で
                End If
                If Ab < 0 Then Ab = 0
                JJJ(jsu, K, L, HT_Sw) = jd
                Sendan(jsu, K, 1).j_ = jd
                Sendan(jsu, K, 1).Tau = Tau
                ' Forces are stored divided by 1000, and Ab is rounded and then multiplied by
                ' 0.01, undoing the scaling applied on the way in.
                Sendan(jsu, K, 1).Vc = Vc * 0.001
                Sendan(jsu, K, 1).VB = VB * 0.001 '17/01/31
                Sendan(jsu, K, 1).Ab = Marume.funMarume(Ab, 1, 0) * 0.01
                ' The provided stirrup area is Dan1 of the bar size, times 0.01, times the count,
                ' and does not depend on the moment result.
                Hokyou(K).As_ = Marume.funMarume(Dan1(Hokyou(K).Kin) * 0.01 * Hokyou(K).Hon, 0.01, 0)
            Next K
        End If
        Get_σA = 0
    End Function

    ''' <summary>
    ''' Checks one point with the bar set the caller gives (Kin1, Kin2) instead of searching, and
    ''' stores the same results as Get_σA. It returns 1 when all checks pass, -1 when N7 exceeds
    ''' gKOK(1), B4 exceeds gKOK(2) or a partition σst exceeds gKOK(1), and 0 when the pair is not
    ''' in the table. A stress equal to its limit passes here, while Get_σA's search requires it to
    ''' be strictly below.
    ''' </summary>
    Function Get_σ1(ByVal J As Integer,
                    ByVal K As Integer,
                    ByVal L As Integer,
                    ByVal Kin1 As Integer,
                    ByVal Kin2 As Integer,
                    ByVal HT_Sw As Integer) As Integer

        Const RF = 1
        Const WPa = 15
        ' wRet starts at 1, and the checks below can only lower it to -1.
        Dim wRet As Integer = 1
        Dim Ms, dd, Astc, PPW, Pd, jd, σc, σcd, Vd, Tau, S, αs, Tm As Double

        Ms = GB2(J, K, L, RF, HT_Sw) * 1000000
        dd = Hensu寸法潮位.YKA(J, K, L, HT_Sw) * 10 'mm単位へ変換

        ' With STA bit &H2 set the table area is halved, matching the doubled pitch stored in HKP
        ' below; for example, an entry of 1000 gives 500.
        If STA(J, K, L, HT_Sw) And &H2 Then
            Astc = Marume.funMarume((Get_Tek(Kin1, Kin2, TekSw) * 0.5), 1, 0)
        Else
            Astc = Marume.funMarume(Get_Tek(Kin1, Kin2, TekSw), 1, 0)
        End If
        ' Get_Tek returns 0 for an unknown pair; after the message the function exits without
        ' setting a result, so the Integer result is 0.
        If Astc = 0 Then
            MsgBox("鉄筋量を求められませんでした。Get_σ1()")
            Exit Function
        Else
            PPW = Marume.funMarume(Astc / (1000 * dd), 0.00001, 0)
            Pd = Marume.funMarume((2 * WPa * PPW + (WPa * PPW) ^ 2) ^ 0.5 - WPa * PPW, 0.00001, 0)
            jd = Marume.funMarume((1 - Pd / 3), 0.00001, 0)
            σc = Marume.funMarume((Ms / (Astc * jd * dd)), 0.1, 0)
            σcd = Marume.funMarume((2 * Ms / (Pd * jd * 1000 * dd ^ 2)), 0.01, 0)
            ' Bar sizes are stored in the caller's order, not in table order.
            HKK1(J, K, L, HT_Sw) = Kin1
            HKK2(J, K, L, HT_Sw) = Kin2
            If HKK2(J, K, L, HT_Sw) >= 0.1 Then
                HKP(J, K, L, HT_Sw) = TekPit / 2
            Else
                HKP(J, K, L, HT_Sw) = TekPit
            End If
            If STA(J, K, L, HT_Sw) And &H2 Then HKP(J, K, L, HT_Sw) = HKP(J, K, L, HT_Sw) * 2
            TKR(J, K, L, HT_Sw) = Marume.funMarume((Astc * 0.01), 0.01, 0)
            JJJ(J, K, L, HT_Sw) = jd
            N7(J, K, L, HT_Sw) = σc
            B4(J, K, L, HT_Sw) = σcd
            HensuCal.PPW(J, K, L, HT_Sw) = PPW


            If N7(J, K, L, HT_Sw) > gKOK(1) Then wRet = -1
            If B4(J, K, L, HT_Sw) > gKOK(2) Then wRet = -1

            ' Footing shear takes depth, area and j from the face chosen in SendanUseJ, but takes
            ' Vd from row J and writes its results to row J.
            If L = 0 Then
                dd = Sendan(SendanUseJ(K), K, 1).d_ * 10 '算出はmm単位
                Astc = TKR(SendanUseJ(K), K, L, HT_Sw) * 100
                jd = Sendan(SendanUseJ(K), K, 1).j_

                Vd = Sendan(J, K, 1).Vd * 1000 'Vは常にプラスで考える
                Tau = Marume.funMarume(Vd / (1000 * jd * dd), 0.01, 0) 'Vは常にプラスで考える

                Dim Vc, VB, Ab As Double
                Vc = Marume.funMarume(0.5 * gKOK(3) * 1000 * jd * dd, 0.001, 0)
                VB = Marume.funMarume(Vd - Vc, 0.001, 0)
                If VB < 0 Then VB = 0
                S = Hokyou(K).S
                αs = Hokyou(K).αs
                ' Ab comes from Get_Ab here, not from the inline formula used in Get_σA.
                Ab = Get_Ab(Vd, dd, jd, S, αs)
                Sendan(J, K, 1).Tau = Tau
                Sendan(J, K, 1).Vc = Vc * 0.001 '17/01/31
                Sendan(J, K, 1).VB = VB * 0.001 '17/01/31
                Sendan(J, K, 1).Ab = Marume.funMarume(Ab, 1, 0) * 0.01
                ' An S of 0.000001 or less counts as no stirrups, and their area is set to 0.
                If S > 0.000001 Then '無限大入力ならば補強筋のAsは計算不要 3/15
                    Hokyou(K).As_ = Marume.funMarume(Dan1(Hokyou(K).Kin) * Hokyou(K).Hon * 0.01, 0.01, 0)
                Else
                    Hokyou(K).As_ = 0
                End If
            End If
            ' The partition pull-out stress uses this check's area; the NukeRSw exemption for
            ' indices 44/46 at J ≠ 1 skips only the limit test.
            If L >= 43 And L <= 46 Then
                Tm = NukeR(L - 42).Td * 1000
                σst(L - 42) = Marume.funMarume(Tm / Astc, 0.001, 0) '3/5変更
                If (L = 44 Or L = 46) And J <> 1 And NukeRSw = 1 Then
                Else
                    If σst(L - 42) > gKOK(1) Then wRet = -1
                End If
            End If
            Get_σ1 = wRet
        End If
    End Function


    ''' <summary>
    ''' Writes one member's report block: a heading, then for partitions a pull-out table based on
    ''' the point with the largest provided area, then a row for each point and position giving
    ''' moment, depth, required and provided area, bars, pitch, j and both stresses.
    ''' </summary>
    Function Put_σ(ByVal wFNPdt As Integer,
                   ByVal L1 As Integer,
                   ByVal KanSw As Integer) As Object
        Const RF = 1
        Dim PointName(5) As String
        PointName(1) = "Ⅰ "
        PointName(2) = "Ⅱ "
        PointName(3) = "Ⅲ "
        PointName(4) = "Ⅰ'"
        PointName(5) = "Ⅲ'"
        Dim AlgName(4) As String
        AlgName(1) = "法線平行方向側壁との抜け出しによる応力計算"
        AlgName(2) = "底版との抜け出しによる応力計算"
        AlgName(3) = "法線直角方向側壁との抜け出しによる応力計算"
        AlgName(4) = "底版との抜け出しによる応力計算"
        Dim Ast As Double
        Dim Tekm As Object
        Dim J, K, JJ, KK, StartK, Jp2, Jp, Kp As Integer

        Dim HT_Sw As Integer
        HT_Sw = 0
        If L1 >= 51 Then
            HT_Sw = KanSw
        End If

        ' A partition with a count below 2 on its side is skipped before anything is written,
        ' matching the skip in 帳票4.
        If 43 <= L1 And L1 <= 46 Then 'k4の抜き出し
            If (L1 = 43 Or L1 = 44) And RNum1 < 2 Then Exit Function
            If (L1 = 45 Or L1 = 46) And RNumA < 2 Then Exit Function

            PrintLine(wFNPdt, "$1  L1.pfm")
            PrintLine(wFNPdt, "00    " & M10(L1))
            Ast = Marume.funMarume(NukeR(L1 - 42).Td * 1000 / gKOK(1), 1, 0)
            Dim Astc As Double
            Tekm = 0.0
            ' Finds the largest TKR over all positions and points 1–3; the strict comparison keeps
            ' the first maximum on ties, and JJ/KK select the bars and STA bit printed below.
            For J = 1 To MomentVN + 1 ' K4の抜き出し 38
                For K = 1 To 3 ' K4の抜き出し

                    If Tekm < TKR(J, K, L1, HT_Sw) Then
                        Tekm = TKR(J, K, L1, HT_Sw)
                        JJ = J
                        KK = K
                    End If

                Next K
            Next J
            Astc = Tekm * 100

            ' σst is recomputed from that largest area, replacing the value Get_σA stored, so the
            ' report and the CSV show the stress for the largest provided area.
            Call get_σst1(L1, Astc * 0.01)

            PrintLine(wFNPdt, "$0  k4抜出.pfm")
            PrintLine(wFNPdt, "10  " & AlgName(L1 - 42))
            PrintLine(wFNPdt, "00  " & Format_DP(8, 3, NukeR(L1 - 42).Td))
            ' Pitch rule: a single bar size prints TekPit, doubled when STA bit &H2 is set; two
            ' sizes print TekPit / 2, or TekPit with the bit set. These are the same pitches
            ' Get_σA stores in HKP.
            If HKK2(JJ, KK, L1, HT_Sw) = 0 Then
                PrintLine(wFNPdt, "01  D" & Format(HKK1(JJ, KK, L1, KanSw), "0"))
                If STA(JJ, KK, L1, HT_Sw) And &H2 Then
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, TekPit * 2)) '2/19
                Else
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, TekPit)) '2/19
                End If
            Else
                PrintLine(wFNPdt, "01  D" & Format(HKK1(JJ, KK, L1, KanSw), "0"))
                PrintLine(wFNPdt, "02  ,D" & Format(HKK2(JJ, KK, L1, KanSw), "0"))
                If STA(JJ, KK, L1, HT_Sw) And &H2 Then
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, TekPit)) '2/19
                Else
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, TekPit / 2)) '2/19
                End If
            End If
            PrintLine(wFNPdt, "04  " & Format_DP(8, 3, Astc * 0.01))
            PrintLine(wFNPdt, "05  " & Format_DP(8, 1, σst(L1 - 42)))
        Else
            PrintLine(wFNPdt, "$1  L1.pfm")
            ' Non-partition headings take the name from M10 for slot 0 and from M11 for slot 1.
            If KanSw = 0 Then
                PrintLine(wFNPdt, "00    " & M10(L1))
            Else
                PrintLine(wFNPdt, "00    " & M11(L1))
            End If
        End If

        PrintLine(wFNPdt, "$H  配筋表H.pfm")
        PrintLine(wFNPdt, "$0  配筋表H.pfm")
        ' Rows run from StartK down to 1: MomentVN + 1 positions for walls and partitions, 5 for
        ' the slab.
        If L1 < 51 Then
            StartK = MomentVN + 1
        Else
            StartK = 5
        End If

        ' Get_KEnd gives the number of point columns this member prints, and Get_K2 maps each
        ' column to its point subscript.
        For Jp2 = 1 To Get_KEnd(L1)
            Jp = Get_K2(Jp2, L1)
            For Kp = StartK To 1 Step -1
                Dim PrintHKK As String
                PrintHKK = "       "
                If HKK2(Kp, Jp, L1, HT_Sw) = 0 Then
                    PrintHKK = "D" & Format(HKK1(Kp, Jp, L1, HT_Sw), "0")
                Else
                    PrintHKK = "D" & Format(HKK1(Kp, Jp, L1, HT_Sw), "0") & ",D" & Format(HKK2(Kp, Jp, L1, HT_Sw), "0")
                End If
                ' The last row of each point (Kp = 1) uses the template with /F; the first row
                ' carries the point name and later rows only the position number.
                If Kp = 1 Then
                    PrintLine(wFNPdt, "$0  配筋表.pfm /F")
                Else
                    PrintLine(wFNPdt, "$0  配筋表.pfm")
                End If
                If Kp = StartK Then
                    PrintLine(wFNPdt, "00  " & PointName(Jp) & Format(Kp, "0"))
                Else
                    PrintLine(wFNPdt, "00     " & Format(Kp, "0"))
                End If
                PrintLine(wFNPdt, "04  " & Format_DP(8, KetaMSw, GB2(Kp, Jp, L1, RF, KanSw)))

                PrintLine(wFNPdt, "02  " & Format_DP(5, 1, Hensu寸法潮位.YKA(Kp, Jp, L1, KanSw)))
                PrintLine(wFNPdt, "03  " & Format_DP(5, 2, HTR(Kp, Jp, L1, 1, KanSw)))

                PrintLine(wFNPdt, "05  " & PrintHKK)
                PrintLine(wFNPdt, "06  " & Format_DP(5, 1, HKP(Kp, Jp, L1, KanSw)))
                PrintLine(wFNPdt, "07  " & Format_DP(6, 2, TKR(Kp, Jp, L1, KanSw)))

                PrintLine(wFNPdt, "08  " & Format_DP(6, 3, JJJ(Kp, Jp, L1, KanSw)))
                PrintLine(wFNPdt, "09  " & Format_DP(6, 1, N7(Kp, Jp, L1, KanSw)))
                PrintLine(wFNPdt, "10  " & Format_DP(6, 2, B4(Kp, Jp, L1, KanSw)))
            Next Kp
        Next Jp2
        PrintLine(wFNPdt, "$H")
        ' The footnote on unprimed and primed points is added for the 16 wall indices that
        ' Put_SyousaKyo also maps to points 4 and 5.
        If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
            Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
            Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
            Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
            PrintLine(wFNPdt, "$0  L3.pfm")
            PrintLine(wFNPdt, "01      注）　Ⅰ　～Ⅲ　：修正前　中間部の版")
            PrintLine(wFNPdt, "02      注）　Ⅰ’～Ⅲ’：修正後　側壁隅角部の版")

        End If

    End Function

    ''' <summary>
    ''' Appends a plain record of one member's results to Chk_SyousaKyoN.csv in the current
    ''' directory, not in APP_PATH: the member name, for partitions the pull-out summary, then for
    ''' each point the moment and both stresses at every position.
    ''' </summary>
    Function Put_SyousaKyo(L1 As Integer, KanSw As Integer) As Object
        Const RF = 1
        Dim wFNum As Integer
        wFNum = FreeFile()
        ' The file is opened for Append, so records from every run accumulate; each exit path
        ' closes it.
        FileOpen(wFNum, "Chk_SyousaKyoN.csv", OpenMode.Append)

        Dim PointName(5) As String
        PointName(1) = "Ⅰ "
        PointName(2) = "Ⅱ "
        PointName(3) = "Ⅲ "
        PointName(4) = "Ⅰ'"
        PointName(5) = "Ⅲ'"
        Dim AlgName(4) As String
        AlgName(1) = "法線平行方向側壁との抜け出しによる応力計算"
        AlgName(2) = "底版との抜け出しによる応力計算"
        AlgName(3) = "法線直角方向側壁との抜け出しによる応力計算"
        AlgName(4) = "底版との抜け出しによる応力計算"
        Dim Ast As Double
        Dim Tekm As Object
        Dim J, K, JJ, KK, StartK, Kend, K2, JC, K1 As Integer

        Dim HT_Sw As Integer
        HT_Sw = 0
        If L1 >= 51 Then
            HT_Sw = KanSw
        End If

        If 43 <= L1 And L1 <= 46 Then 'k4の抜き出し
            If (L1 = 43 Or L1 = 44) And RNum1 < 2 Then
                FileClose(wFNum)
                Exit Function
            End If
            If (L1 = 45 Or L1 = 46) And RNumA < 2 Then
                FileClose(wFNum)
                Exit Function
            End If

            PrintLine(wFNum, HensuForm.M10(L1))
            Ast = Marume.funMarume(NukeR(L1 - 42).Td * 1000 / gKOK(1), 1, 0)
            Dim Astc As Double
            Tekm = 0.0
            For J = 1 To MomentVN + 1 ' K4の抜き出し 38
                For K = 1 To 3 ' K4の抜き出し
                    If Tekm < TKR(J, K, L1, HT_Sw) Then
                        Tekm = TKR(J, K, L1, HT_Sw)
                        JJ = J
                        KK = K
                    End If
                Next K
            Next J
            ' The area is the largest TKR found by the same search as in Put_σ, converted to mm²;
            ' get_σst1 converts it back to cm².
            Astc = Tekm * 100

            Call get_σst1(L1, Astc * 0.01)

            PrintLine(wFNum, AlgName(L1 - 42))
            PrintLine(wFNum, "Td", Format_DP(8, 3, NukeR(L1 - 42).Td))

            ' HTsu doubles the pitch when STA bit &H2 is set, giving the same pitches as Put_σ in
            ' one expression.
            Dim HTsu As Integer
            HTsu = 1
            If STA(JJ, KK, L1, HT_Sw) And &H2 Then
                HTsu = 2
            End If

            If HKK2(JJ, KK, L1, HT_Sw) = 0 Then
                ' Bars are written as D<size>[,D<size>]@<pitch>, with the pitch halved when two
                ' sizes alternate.
                PrintLine(wFNum, "D" & Format(HKK1(JJ, KK, L1, HT_Sw), "0") & "@" & Format_DP(5, 1, TekPit * HTsu))
            Else
                PrintLine(wFNum, "D" & Format(HKK1(JJ, KK, L1, HT_Sw), "0") & ",D" & Format(HKK2(JJ, KK, L1, HT_Sw), "0") & "@" & Format_DP(5, 1, TekPit / 2 * HTsu))
            End If
            PrintLine(wFNum, "TAs", Format_DP(8, 3, Astc * 0.01))

            PrintLine(wFNum, "σst", Format_DP(8, 1, σst(L1 - 42)))

        Else

            If KanSw = 0 Then
                PrintLine(wFNum, HensuForm.M10(L1))
            Else
                PrintLine(wFNum, HensuForm.M11(L1))
            End If

        End If

        If L1 < 51 Then
            StartK = MomentVN + 1
        Else
            StartK = 5
        End If
        ' Kend is the number of points printed. Walls default to 3; indices 1, 2, 5, 6, 25, 26, 29
        ' and 30 rise to 4 when RNumA is 2 and to 5 when it is above 2, and indices 9, 10, 13, 14,
        ' 17, 18, 21 and 22 rise the same way with RNum1.
        If L1 <= 32 Then
            Kend = 3
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 Then
                If RNumA = 2 Then Kend = 4
                If RNumA > 2 Then Kend = 5
            End If
            If L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
                If RNum1 = 2 Then Kend = 4
                If RNum1 > 2 Then Kend = 5
            End If
        Else
            Kend = 3
        End If

        ' JC maps each printed column to its point subscript for those 16 indices: Kend = 3 gives
        ' 4, 2, 5 (Ⅰ', Ⅱ, Ⅲ'); Kend = 4 gives 4, 2, 3, 5; Kend = 5 keeps 1–5. For example, L1 = 1
        ' with RNumA = 2 prints Ⅰ', Ⅱ, Ⅲ, Ⅲ'.
        For K2 = 1 To Kend
            JC = K2
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
                If Kend = 3 Then
                    If K2 = 1 Then
                        JC = 4
                    Else
                        If K2 = 3 Then
                            JC = 5
                        End If
                    End If
                ElseIf Kend = 4 Then
                    If K2 = 1 Then
                        JC = 4
                    Else
                        If K2 = 4 Then
                            JC = 5
                        End If
                    End If
                End If
            End If

            ' Positions run from StartK down to 1, and only the first row of each point carries
            ' the point name.
            For K1 = StartK To 1 Step -1
                Dim PrintHKK As String
                PrintHKK = "       "

                If HKK2(K1, JC, L1, HT_Sw) = 0 Then
                    PrintHKK = "D" & Format(HKK1(K1, JC, L1, HT_Sw), "0")
                Else
                    PrintHKK = "D" & Format(HKK1(K1, JC, L1, HT_Sw), "0") & ",D" & Format(HKK2(K1, JC, L1, HT_Sw), "0")
                End If

                If K1 = StartK Then
                    PrintLine(wFNum, PointName(JC) & Format(K1, "0"))
                Else
                    PrintLine(wFNum, "   " & Format(K1, "0"))
                End If
                ' With two items, PrintLine writes the label and the value in separate print zones
                ' on one line.
                PrintLine(wFNum, "M(kN･m)", Format_DP(8, KetaMSw, GB2(K1, JC, L1, RF, HT_Sw)))

                PrintLine(wFNum, "σs", Format_DP(6, 1, N7(K1, JC, L1, HT_Sw)))
                PrintLine(wFNum, "σc", Format_DP(6, 2, B4(K1, JC, L1, HT_Sw)))

            Next K1
        Next K2
        FileClose(wFNum)

    End Function
    ''' <summary>
    ''' Writes the footing section: for each footing side selected by Futype, a bending table for
    ''' the upper (Jf = 1) and lower (Jf = 2) faces, a shear table for the face chosen in
    ''' SendanUseJ, and a stirrup table when a stirrup bar size is set. It only reads values Get_σA
    ''' stored for member index 0, so the footing calculation must run first.
    ''' </summary>
    Function Put_KF(ByVal wFNPdt As Integer) As Object
        Const RF = 1
        Dim PrintHKK As String
        Dim KanSw As Integer
        Dim kS, kE, Kf, Jf, jsu As Integer

        KanSw = 0
        PrintLine(wFNPdt, "$1  L1.pfm")

        ' The side selection matches Get_σA's footing branch: kS..kE is 1–2, 1–1, 2–2, or empty
        ' when neither flag is 1.
        If Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1 Then
            kS = 1
        Else
            kS = 2
        End If
        If Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1 Then
            kE = 2
        Else
            kE = 1
        End If

        For Kf = kS To kE

            PrintLine(wFNPdt, "$0  L3.pfm")
            If Kf = 1 Then
                PrintLine(wFNPdt, "01   " & H2Name(0) & "フーチング")
            Else
                If Kf = 2 Then
                    PrintLine(wFNPdt, "01   " & H2Name(1) & "フーチング")
                End If
            End If
            PrintLine(wFNPdt, "$H  kﾌH.pfm")
            PrintLine(wFNPdt, "$0  kﾌH.pfm")
            PrintLine(wFNPdt, "00  曲げ")
            For Jf = 1 To 2
                PrintHKK = "       "
                If HKK2(Jf, Kf, 0, KanSw) = 0 Then
                    PrintHKK = "D" & Format(HKK1(Jf, Kf, 0, KanSw), "0")
                Else
                    PrintHKK = "D" & Format(HKK1(Jf, Kf, 0, KanSw), "0") & ",D" & Format(HKK2(Jf, Kf, 0, KanSw), "0")
                End If

                PrintLine(wFNPdt, "$0  kﾌB.pfm")
                If Jf = 1 Then
                    PrintLine(wFNPdt, "00  上側")
                Else
                    PrintLine(wFNPdt, "00  下側")
                End If

                PrintLine(wFNPdt, "02  " & Format_DP(5, 1, Hensu寸法潮位.YKA(Jf, Kf, 0, KanSw)))
                PrintLine(wFNPdt, "04  " & Format_DP(8, KetaMSw, GB2(Jf, Kf, 0, RF, KanSw)))
                ' HTR's fourth subscript is RF, which is 1 here, so it reads the slot Get_σA
                ' wrote.
                PrintLine(wFNPdt, "03  " & Format_DP(5, 2, HTR(Jf, Kf, 0, RF, KanSw)))
                PrintLine(wFNPdt, "06  " & PrintHKK)
                PrintLine(wFNPdt, "07  " & Format_DP(5, 1, HKP(Jf, Kf, 0, KanSw)))
                PrintLine(wFNPdt, "08  " & Format_DP(6, 2, TKR(Jf, Kf, 0, KanSw)))
                PrintLine(wFNPdt, "09  " & Format_DP(6, 3, JJJ(Jf, Kf, 0, KanSw)))
                PrintLine(wFNPdt, "10  " & Format_DP(6, 1, N7(Jf, Kf, 0, KanSw)))
                PrintLine(wFNPdt, "11  " & Format_DP(6, 2, B4(Jf, Kf, 0, KanSw)))
            Next Jf
            PrintLine(wFNPdt, "$H")

            PrintLine(wFNPdt, "$0  L1.pfm")
            PrintLine(wFNPdt, "$H  kﾌ3H.pfm")
            PrintLine(wFNPdt, "$0  kﾌ3H.pfm")
            PrintLine(wFNPdt, "00  せん断※M支配側のみ出力")
            ' A single-pass loop over the face in SendanUseJ(Kf), so only the face with the larger
            ' moment is printed, as the heading states.
            For jsu = SendanUseJ(Kf) To SendanUseJ(Kf)
                PrintLine(wFNPdt, "$0  kﾌ3B.pfm")
                If jsu = 1 Then
                    PrintLine(wFNPdt, "00  上側")
                Else
                    PrintLine(wFNPdt, "00  下側")
                End If
                PrintLine(wFNPdt, "01  " & Format_DP(5, 1, Sendan(jsu, Kf, 1).d_))
                PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, Sendan(jsu, Kf, 1).Vd))
                PrintLine(wFNPdt, "03  " & Format_DP(6, 3, Sendan(jsu, Kf, 1).j_))
                PrintLine(wFNPdt, "04  " & Format_DP(5, 2, Sendan(jsu, Kf, 1).Tau))
            Next jsu
            PrintLine(wFNPdt, "$H")

            ' The stirrup table is written only for a positive bar size; Vc, VB and Ab are the
            ' values Get_σA or Get_σ1 stored in kN and cm².
            If Hokyou(Kf).Kin > 0 Then
                PrintLine(wFNPdt, "$0  L1.pfm")
                PrintLine(wFNPdt, "$H  kﾌH2.pfm")
                PrintLine(wFNPdt, "$0  kﾌH2.pfm")
                PrintLine(wFNPdt, "08  D" & Format(Hokyou(Kf).Kin, "0"))
                PrintLine(wFNPdt, "09  " & Format_DP(4, 0, Hokyou(Kf).S))

                For jsu = SendanUseJ(Kf) To SendanUseJ(Kf)
                    PrintLine(wFNPdt, "$0  kﾌB2.pfm")
                    If jsu = 1 Then
                        PrintLine(wFNPdt, "00  上側")
                    Else
                        PrintLine(wFNPdt, "00  下側")
                    End If

                    PrintLine(wFNPdt, "06  " & Format_DP(8, KetaMSw, Sendan(jsu, Kf, 1).Vd))
                    PrintLine(wFNPdt, "01  " & Format_DP(8, KetaMSw, Sendan(jsu, Kf, 1).Vc))
                    PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, Sendan(jsu, Kf, 1).VB))
                    PrintLine(wFNPdt, "03  " & Format_DP(3, 0, Hokyou(Kf).αs))
                    PrintLine(wFNPdt, "04  " & Format_DP(6, 2, Hokyou(Kf).As_))
                    PrintLine(wFNPdt, "05  " & Format_DP(6, 2, Sendan(jsu, Kf, 1).Ab))
                Next jsu
                PrintLine(wFNPdt, "$H")
            End If

        Next Kf

    End Function
    ''' <summary>
    ''' Sets the pull-out steel stress for partition index L from an area in cm²: σst = Td·1000 /
    ''' (Ascm2·100); for example, Td = 50 and Ascm2 = 5 give 50000 / 500 = 100. L must be 43–46 so
    ''' that L − 42 indexes 1–4.
    ''' </summary>
    Function get_σst1(ByVal L As Integer, ByVal Ascm2 As Double) As Object '3/6関数化

        Dim Tm, σss As Double
        With NukeR(L - 42)
            Tm = .Td * 1000
            σss = Ascm2 * 100
            σst(L - 42) = Marume.funMarume(Tm / σss, 0.001, 0)
        End With
    End Function
    ''' <summary>
    ''' Looks up the area of the bar pair (T1, T2) in table PSw by a linear search over entries 1 to
    ''' TekC(PSw), accepting either order, so (19, 16) matches an entry stored as (16, 19). Returns
    ''' S of the first match, or 0 when none matches.
    ''' </summary>
    Function Get_Tek(ByVal T1 As Integer, ByVal T2 As Integer, ByVal PSw As Integer) As Double
        Dim J As Integer
        For J = 1 To TekC(PSw)
            With Tek(J, PSw)
                If .K(1) = T1 And .K(2) = T2 Or .K(1) = T2 And .K(2) = T1 Then
                    Get_Tek = .S
                    Exit Function
                End If
            End With
        Next J
        Get_Tek = 0

    End Function

    ''' <summary>
    ''' Returns 0.75 times the balanced reinforcement ratio, computed from Fcd = FCK / C and Fyd =
    ''' Fyk / wb, both rounded to 0.1, with the factors GmM holds at index 1.
    ''' </summary>
    Function GetPb() As Double '16/01/04
        Const Snum = 1
        Dim Fcd As Double
        Dim wb, Fyd, Esr As Double
        Dim B, C As Double
        wb = GmM.t(Snum)
        C = GmM.C(Snum)
        Fcd = Marume.funMarume(FCK / C, 0.1, 0)
        Fyd = Marume.funMarume(Fyk / wb, 0.1, 0)

        Fcd = Marume.funMarume((FCK / C), 0.1, 0) '
        ' With 示方Sw = 1, B and Esr come from strength bands: FCK ≤ 50 gives 0.68 and 0.0035, ≤ 60
        ' gives 0.62 and 0.0035, and higher values keep 0.62 and 0.0025.
        If 示方Sw = 1 Then
            B = 0.62
            Esr = 0.0025
            If FCK <= 50 Then
                B = 0.68
                Esr = 0.0035
            ElseIf FCK <= 60 Then
                B = 0.62
                Esr = 0.0035
            End If
        Else '応力度計算と限界状態の設計法では変更されている
            ' Otherwise both vary with FCK: B = 0.88 − 0.004·FCK capped at 0.68, and Esr = (155 −
            ' FCK)/30000 clamped to 0.0025–0.0035. FCK = 24 gives B = 0.784 → 0.68 and Esr ≈
            ' 0.00437 → 0.0035; FCK = 60 gives B = 0.64 and Esr ≈ 0.00317.
            B = 0.88 - 0.004 * FCK
            If B > 0.68 Then B = 0.68
            Esr = (155 - FCK) / 30000
            If Esr <= 0.0025 Then
                Esr = 0.0025
            ElseIf Esr >= 0.0035 Then
                Esr = 0.0035
            End If
        End If
        ' Pb = B·Esr/(Esr + Fyd/(Es·1000))·Fcd/Fyd, then multiplied by 0.75 and rounded to
        ' 0.00001.
        GetPb = B * (Esr / (Esr + Fyd / (Es * 1000))) * (Fcd / Fyd)
        GetPb = Marume.funMarume((GetPb * 0.75), 0.00001, 0)

    End Function

    ''' <summary>
    ''' Writes the effective-depth section: covers and thicknesses scaled by 100, then effective
    ''' depths from YKA at point 1 for the member groups the labels name. Hankei is added to some of
    ''' them, and the section ends with the slab and partition depths.
    ''' </summary>
    Function Put有効厚(ByVal wFNum As Integer) As Object
        PrintLine(wFNum, "$M1 有効厚")
        Dim Hankei As Double
        Dim Kp As Integer

        ' Hankei is gAtu.Hanti × 100 / 3, rounded to 0.1 with mode 4; the lines coded 33, 35, 43,
        ' 45, 20, 21, 73 and 75 print a YKA depth plus this value.
        Hankei = Marume.funMarume(Hensu寸法潮位.gAtu.Hanti * 100 / 3, 0.1, 4)

        If 函Sw = 0 Then
            PrintLine(wFNum, "$0  有効厚a.pfm")
        Else
            PrintLine(wFNum, "$0  有効厚b.pfm")
        End If


        PrintLine(wFNum, "01  " & Format_DP(4, 1, Hensu寸法潮位.gKaburi.SokuUt * 100))
        PrintLine(wFNum, "02  " & Format_DP(4, 1, Hensu寸法潮位.gKaburi.SokuSt * 100))

        PrintLine(wFNum, "30  " & H1Name(1))
        PrintLine(wFNum, "31  " & Format_DP(5, 1, Hensu寸法潮位.gAtu.Mae * 100))
        PrintLine(wFNum, "32  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 10, 0)))
        PrintLine(wFNum, "33  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 10, 0) + Hankei))

        PrintLine(wFNum, "34  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 12, 0)))
        PrintLine(wFNum, "35  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 12, 0) + Hankei))
        PrintLine(wFNum, "36  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 9, 0))) '23/02/13
        PrintLine(wFNum, "37  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 11, 0))) '23/02/13

        PrintLine(wFNum, "40  " & H1Name(2))
        PrintLine(wFNum, "41  " & Format_DP(5, 1, Hensu寸法潮位.gAtu.Kou * 100))
        PrintLine(wFNum, "42  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 18, 0)))
        PrintLine(wFNum, "43  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 18, 0) + Hankei))

        PrintLine(wFNum, "44  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 20, 0)))
        PrintLine(wFNum, "45  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 20, 0) + Hankei))
        PrintLine(wFNum, "46  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 17, 0)))
        PrintLine(wFNum, "47  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 19, 0)))

        If 函Sw = 0 Then
            PrintLine(wFNum, "60  " & H1Name(0))
        Else
            PrintLine(wFNum, "60  " & H1Name(0) & H3Name(0))
        End If
        PrintLine(wFNum, "00  " & Format_DP(5, 1, Hensu寸法潮位.gAtu.Soku * 100))
        PrintLine(wFNum, "03  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 2, 0)))
        PrintLine(wFNum, "20  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 2, 0) + Hankei))

        PrintLine(wFNum, "04  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 4, 0)))
        PrintLine(wFNum, "21  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 4, 0) + Hankei))
        PrintLine(wFNum, "05  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 1, 0)))
        PrintLine(wFNum, "06  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 3, 0)))

        If 函Sw = 1 Then
            PrintLine(wFNum, "70  " & H1Name(3) & H3Name(1))
            PrintLine(wFNum, "71  " & Format_DP(5, 1, Hensu寸法潮位.gAtu.Soku * 100))
            PrintLine(wFNum, "72  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 26, 0)))
            PrintLine(wFNum, "73  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 26, 0) + Hankei))
            '補強筋区間追加の場合 20170505
            PrintLine(wFNum, "74  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 28, 0)))
            PrintLine(wFNum, "75  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 28, 0) + Hankei))
            PrintLine(wFNum, "76  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 25, 0)))
            PrintLine(wFNum, "77  " & Format_DP(5, 1, Hensu寸法潮位.YKA(1, 1, 27, 0)))
        End If

        If 底配筋順Sw = 1 Then
            PrintLine(wFNum, "50  直角")
        Else
            PrintLine(wFNum, "50  平行")
        End If

        PrintLine(wFNum, "07  " & Format_DP(5, 1, Hensu寸法潮位.gAtu.Tei * 100))
        PrintLine(wFNum, "08  " & Format_DP(4, 1, Hensu寸法潮位.gKaburi.TeiUp * 100))
        PrintLine(wFNum, "09  " & Format_DP(4, 1, Hensu寸法潮位.gKaburi.TeiDn * 100))

        ' Slab depths always come from position 3 with base Kp = 51: point 1 of 52, 54 and 51, and
        ' point 3 of 52, 54 and 53.
        If True Then
            Kp = 51 '22/02/09 鉄筋の方向により変更

            '51 底版　水平筋
            PrintLine(wFNum, "10  " & Format_DP(5, 1, Hensu寸法潮位.YKA(3, 1, Kp + 1, 0)))    '左側面中間
            PrintLine(wFNum, "22  " & Format_DP(5, 1, Hensu寸法潮位.YKA(3, 3, Kp + 1, 0)))    '左側面中間   前壁あり　16/03/12
            '52 底版　水平筋
            PrintLine(wFNum, "11  " & Format_DP(5, 1, Hensu寸法潮位.YKA(3, 1, Kp + 3, 0)))    '  外側
            PrintLine(wFNum, "23  " & Format_DP(5, 1, Hensu寸法潮位.YKA(3, 3, Kp + 3, 0)))    '  外側   前壁あり　16/03/12
            '50 底版　水平筋
            PrintLine(wFNum, "12  " & Format_DP(5, 1, Hensu寸法潮位.YKA(3, 1, Kp, 0)))    '   内側
            PrintLine(wFNum, "13  " & Format_DP(5, 1, Hensu寸法潮位.YKA(3, 3, Kp + 2, 0)))    '  内側   前壁あり　16/03/12
        End If
        ' Partition depth lines appear only when a partition exists, the same test 帳票4 uses to
        ' skip indices 43–46.
        If Not (RNum1 = 1 And RNumA = 1) Then
            PrintLine(wFNum, "14  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 43, 0)))

            PrintLine(wFNum, "15  " & Format_DP(5, 1, Hensu寸法潮位.YKA(2, 1, 43, 0) + Hankei))

        End If

    End Function

End Module
