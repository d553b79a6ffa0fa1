' Reads one sequential-input data file field by field with Input and spreads the values over
' module-level switches, names, sizes, water levels, load tables, coefficients and per-tide-case
' items. The Input calls must follow the file layout exactly, because each one takes the next
' field. Unused slots are read into ZeroS so that later fields stay aligned. Many single values
' read from the file are copied into several global array cells, and a few switches are normalised
' or forced after reading. The function closes FNum before returning 0, so the caller hands over
' an open input file and must not use it afterward.
Option Strict Off
Option Explicit On

Partial Module IO

    ''' <summary>
    ''' Returns 0 on every path that finishes. A short or malformed file makes an Input call throw
    ''' before FileClose runs, so the file then stays open and the globals are only partly filled.
    ''' </summary>
    Public Function DFileReadOld_2(ByVal FNum As Integer) As Integer
        '
        'データの読み込み（2007タイプ-Ver.2)　関数版に統一して使われる
        '
        Dim TeiSw As Integer, ZeroS As String, Ketasw As Integer
        Dim TPH As Double, ZPH As Double, WL As Double
        Dim Kahen() As Double, jj As Integer, YCode() As Integer
        Dim HHTs() As Double, HHTA() As Double, dZencode() As Double
        Dim LL As Integer, FST As Double, SST2 As Double, Futu2 As Double, FutuHan2 As Double
        Dim HHH As Integer, HH As Integer, DDD As Integer, EEE As Integer
        Dim PP() As Double, DDX As Double, DDY As Double
        Dim PSoku As Double
        Dim DT0 As Double, DT1 As Double, DT2 As Double, DT3 As Double
        Dim Dy() As Double, EDE() As Integer, SDE() As Integer
        Dim DY0 As Double, SS As Double, EE As Double, DPls As Integer
        Dim i As Integer, j As Integer, k As Integer, L As Integer, GL As Integer
        Dim Tei1 As Double, Tei2 As Double, SZ() As Double
        Dim Hh0 As Double, HH1 As Double, Hh2 As Double, HH3 As Double
        Dim TSoku(,) As Double
        Dim Yk190 As Double
        Dim Futu As Integer, FuHaba As Double, FuSen As Double, FuTuke As Double, FuHanti As Double
        Dim Yeff() As Integer, Ykei() As Double, YESF() As Double

        ' These are set before any read, so every file loaded through this function ends with
        ' FuDSw and KeiExtendSw equal to 1. ZeroS is a scratch target for discarded fields.
        FuDSw = 1
        ZeroS = ""
        KeiExtendSw = 1

        Input(FNum, S業務名称)
        Input(FNum, H1Name(0))
        Input(FNum, H1Name(1))
        Input(FNum, H1Name(2))
        Input(FNum, H1Name(3))
        Input(FNum, H2Name(0))
        Input(FNum, H2Name(1))
        Input(FNum, H3Name(0))
        Input(FNum, H3Name(1))
        Input(FNum, H1Name(4))

        Input(FNum, 設計Sw)
        Input(FNum, 係防Sw)
        Input(FNum, 幅Sw)
        Input(FNum, 壁換算Sw)
        Input(FNum, H3Sw)
        Input(FNum, 底配筋順Sw)
        Input(FNum, TekSw)
        Input(FNum, NukeRSw)
        Input(FNum, 四辺Sw)
        Input(FNum, FSSw)
        ' Each discarded read keeps one file slot. Removing one would shift every later value into
        ' the wrong variable.
        Input(FNum, ZeroS)
        Input(FNum, 凸TSw)
        Input(FNum, 荷重比較TSw)
        Input(FNum, KetaKSw)
        Input(FNum, KetaMSw)
        Input(FNum, NukeKSw)
        Input(FNum, ZeroS)
        Input(FNum, 補正Sw)
        Input(FNum, 波荷重Sw)
        Input(FNum, MaruSw)
        ' This limits MaruSw to 0 or 1. A stored 2 or -1 becomes 0.
        If MaruSw <> 1 Then MaruSw = 0
        Input(FNum, 据付Sw)
        Input(FNum, ZeroS)
        Input(FNum, 凸FSw)
        Input(FNum, ZoSw)
        Input(FNum, MojiSw)
        Input(FNum, ふたSw)
        Input(FNum, 補正2Sw)
        Input(FNum, λSw)
        Input(FNum, 静Sw)
        Input(FNum, 摩Sw)
        Input(FNum, CSw)
        Input(FNum, 疲労Sw)
        Input(FNum, 交Sw)
        Input(FNum, φSw)
        Input(FNum, 鉄Sw)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, YoSw)
        Input(FNum, NukeWLxAveSw)
        Input(FNum, 側MSw)
        Input(FNum, NukeL2Sw)
        Input(FNum, 内部水圧Sw)
        Input(FNum, 陸側載荷重Sw)
        Input(FNum, 荷重比較SSw)
        Input(FNum, KikakuSw)
        Input(FNum, SikiiV)
        Input(FNum, 函Sw)
        Input(FNum, 堤方Sw)
        Input(FNum, K2007Sw)
        ' A stored 0 is always changed to 1. The message appears only when 設計Sw is 1, but the
        ' change happens in every case.
        If K2007Sw = 0 Then
            If 設計Sw = 1 Then MsgBox("港湾旧基準のデータが読み込まれたました。H19基準に変更します！", MsgBoxStyle.Exclamation)
            K2007Sw = 1
        End If
        '無筋
        Input(FNum, HDSw)
        Input(FNum, せん断Sw)
        Input(FNum, LySelSw)
        Input(FNum, 底換算Sw)
        Input(FNum, K2Sw)
        Input(FNum, K2Value)
        Input(FNum, MHoseiSw)
        Input(FNum, YokoSw)
        Input(FNum, 底版全出力Sw)
        Input(FNum, HD_HSw)
        Input(FNum, 堤頭側底版省略Sw)
        Input(FNum, 米Sw)
        Input(FNum, 背面土圧Sw)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        ' 背面土圧Sw is normalised the same way. Any value except 1 becomes 0.
        If 背面土圧Sw <> 1 Then 背面土圧Sw = 0

        ' i is the inner loop, so the file order is (0,0) through (7,0), then (0,1) through (7,1).
        ' That is 16 fields.
        For j = 0 To 1
            For i = 0 To 7
                Input(FNum, 検討潮位Sw(i, j))
            Next
        Next
        ' This runs after all switches are read, so clearing 函Sw does not change the file
        ' position. ProSw comes from outside this function.
        If 函Sw = 1 And ProSw = 0 Then '2007バージョン未対応
            MsgBox("標準函バージョンで堤頭函データが開かれました。標準函として読み込みます！", MsgBoxStyle.Exclamation)
            函Sw = 0
        End If

        Input(FNum, TPH)
        Input(FNum, gKJotan)
        Input(FNum, gKKatan)
        ' Index 0 is left unused. Slots 1 and 2 hold the edge sizes and slots 3 and 4 hold the
        ' interior sizes used below.
        ReDim Kahen(4)
        Input(FNum, Kahen(1))
        Input(FNum, Kahen(2))
        Input(FNum, Kahen(3))
        Input(FNum, Kahen(4))

        Input(FNum, gAtu.Hanti)
        Input(FNum, gAtu.Kaku)
        Input(FNum, gAtu.Tei)
        Input(FNum, gKaburi.SokuSt)
        Input(FNum, gKaburi.SokuUt)
        Input(FNum, gKaburi.TeiDn)
        Input(FNum, gKaburi.TeiUp)
        Input(FNum, gAtu.Suna)
        Input(FNum, gAtu.Futa)
        Input(FNum, gAtu.Ballast1)
        Input(FNum, gAtu.Mat)
        Input(FNum, gAtu.Ballast2)
        Input(FNum, gAtu.Mae)
        Input(FNum, gAtu.Kou)
        Input(FNum, gAtu.Soku)
        Input(FNum, RNum1)
        Input(FNum, RNumA)
        ' The first and last cells get Kahen(1) and interior cells get Kahen(3). For RNum1 = 4
        ' this gives Kahen(1), Kahen(3), Kahen(3), Kahen(1). With RNum1 = 1 the only cell gets
        ' Kahen(1). With 0 or less nothing is written. RSz1 must already hold at least RNum1
        ' elements.
        For i = 0 To RNum1 - 1
            If i = 0 Or i = RNum1 - 1 Then
                RSz1(i) = Kahen(1)
            Else
                RSz1(i) = Kahen(3)
            End If
        Next
        ' RSzA is filled the same way from RNumA, using Kahen(2) for the edge cells and Kahen(4)
        ' for the interior cells.
        For j = 0 To RNumA - 1
            If j = 0 Or j = RNumA - 1 Then
                RSzA(j) = Kahen(2)
            Else
                RSzA(j) = Kahen(4)
            End If
        Next

        ' The single WL value fills all three RWL slots here. Near the end of the file RWL(0) to
        ' RWL(2) are read again and overwrite these copies.
        Input(FNum, WL)
        For L = 0 To 2
            gWL.RWL(L) = WL
        Next
        Input(FNum, gWL.XWL)
        Input(FNum, gWL.HWL)
        Input(FNum, gWL.LWL)
        Input(FNum, gWL.InsideWL)
        Input(FNum, gWL.Kissui)
        Input(FNum, gWL.XWLName)
        ' Only a non-empty name sets gkntFnl.XWL to 1. An empty name leaves the flag as it was.
        If gWL.XWLName <> "" Then
            gkntFnl.XWL = 1
        End If

        ' Futype is reset for both index pairs no matter what the file holds.
        For j = 0 To 1
            For i = 0 To 1
                gAtu.Futype(j, i) = 0
            Next
        Next
        Input(FNum, Futu)
        Input(FNum, FuHaba)
        Input(FNum, FuSen)
        Input(FNum, FuTuke)
        Input(FNum, gKaburi.FuDn)
        Input(FNum, gKaburi.FuUp)
        Input(FNum, FuHanti)

        ' Only Futu = 1 copies the single set of values into row 0 for both i. Futu = 0 or any
        ' other value leaves the FuHaba, FuSen, FuTuke and FuHanti tables unchanged.
        If Futu <> 0 Then
            If Futu = 1 Then
                For i = 0 To 1
                    gAtu.FuHaba(0, i) = FuHaba
                    gAtu.FuSen(0, i) = FuSen
                    gAtu.FuTuke(0, i) = FuTuke
                    gAtu.FuHanti(0, i) = FuHanti
                Next
            End If
        End If
        ' j is the outer loop, so the file holds five groups of four values. That is 20 fields,
        ' filling TSoku(0..3, j).
        ReDim TSoku(3, 4)
        For j = 0 To 4
            For i = 0 To 3
                Input(FNum, TSoku(i, j))
            Next
        Next

        ' Column i of TSoku is spread by its index. Columns 0 to 2 go to g積F(i, L). Column 3 fills
        ' g上JoF rows 0 to 2, and column 4 fills g上JiF rows 0 to 2. For example, TSoku(2, 3) is
        ' written into g上JoF(0,2), g上JoF(1,2) and g上JoF(2,2).
        For L = 0 To 3
            For i = 0 To 4
                If i <= 2 Then
                    g積F(i, L) = TSoku(L, i)
                ElseIf i = 3 Then
                    g上JoF(0, L) = TSoku(L, i)
                    g上JoF(1, L) = TSoku(L, i)
                    g上JoF(2, L) = TSoku(L, i)
                Else
                    g上JiF(0, L) = TSoku(L, i)
                    g上JiF(1, L) = TSoku(L, i)
                    g上JiF(2, L) = TSoku(L, i)
                End If
            Next
        Next

        Input(FNum, NDK)
        For i = 1 To 10
            Input(FNum, TTJ(i))
        Next
        For k = 0 To 1
            Input(FNum, JK_Jo_側(k))
        Next
        For k = 0 To 1
            Input(FNum, JK_Ji_側(k))
        Next
        ' Each L reads two fields in turn. The first fills JK_Jo_底(0..2, L) and the second fills
        ' JK_Ji_底(0..2, L), so 16 fields are read in all.
        For L = 0 To 7
            Input(FNum, Yk190)
            For k = 0 To 2
                JK_Jo_底(k, L) = Yk190
            Next
            Input(FNum, Yk190)
            For k = 0 To 2
                JK_Ji_底(k, L) = Yk190
            Next
        Next

        ' One field per jj fills all 16 cells g積K(jj, 0..7, 0..1) and both g積Soku(jj, 0..1).
        For jj = 0 To 2
            Input(FNum, Yk190)
            For L = 0 To 7
                For k = 0 To 1
                    g積K(jj, L, k) = Yk190
                    g積Soku(jj, k) = Yk190
                Next
            Next
        Next
        ' When 係防Sw is 1, index 1 is overwritten with index 0. The second of the three values just
        ' read is then not kept.
        If 係防Sw = 1 Then
            For L = 0 To 7
                For k = 0 To 1
                    g積K(1, L, k) = g積K(0, L, k)
                    g積Soku(1, k) = g積Soku(0, k)
                Next
            Next
        End If

        ' Pairs are read as flag then value. Extra自重改(0..7, i) takes Ykei(i) only when Yeff(i) is
        ' nonzero, and otherwise keeps its earlier contents.
        ReDim Yeff(1)
        ReDim Ykei(1)
        For i = 0 To 1
            Input(FNum, Yeff(i))
            Input(FNum, Ykei(i))
        Next
        For i = 0 To 1
            For k = 0 To 7
                If Yeff(i) <> 0 Then Extra自重改(k, i) = Ykei(i)
            Next
        Next
        Input(FNum, MomentVN)
        Input(FNum, KMax)
        Input(FNum, KMin)
        For k = 0 To 1
            For L = 0 To 3
                Input(FNum, CHakou(k, L))
            Next
        Next
        ' 24 fields (2 × 4 × 3) are read and not kept.
        For k = 0 To 1
            For L = 0 To 3
                For i = 0 To 2
                    Input(FNum, ZeroS)
                Next
            Next
        Next
        ' For each k and L the file holds 10 P values and then 10 Iti values. k is the outermost
        ' loop.
        For k = 0 To 1
            For L = 0 To 7
                For i = 0 To 9
                    Input(FNum, gH_Soku(L, k).P(i))
                Next
                For i = 0 To 9
                    Input(FNum, gH_Soku(L, k).Iti(i))
                Next
            Next
        Next
        For L = 0 To 3
            For i = 0 To 9
                Input(FNum, gD(L).P(i))
            Next
            For i = 0 To 9
                Input(FNum, gD(L).Iti(i))
            Next
        Next
        ' gHanO has 20 rows per k. Each row is four fields in the order Haba, Max, Min, Muki.
        For k = 0 To 1
            For i = 0 To 19
                Input(FNum, gHanO(i, k).Haba)
                Input(FNum, gHanO(i, k).Max)
                Input(FNum, gHanO(i, k).Min)
                Input(FNum, gHanO(i, k).Muki)
            Next
        Next
        ' The table paired with gHanO through clone depends on 係防Sw. With 1, gHanK rows 0 to 14
        ' are used for both columns, so gHanO rows 15 to 19 are not paired. With any other value,
        ' all 20 × 2 gHanB entries are used.
        If 係防Sw = 1 Then
            gHanK(0, 0).clone(gHanO(0, 0))  'gHanK() ⇒ gHanO()
            gHanK(3, 0).clone(gHanO(1, 0))  'gHanK() ⇒ gHanO()
            gHanK(4, 0).clone(gHanO(2, 0))  'gHanK() ⇒ gHanO()
            For i = 0 To 1
                For L = 0 To 14
                    gHanK(L, i).clone(gHanO(L, i))
                Next
            Next
        Else
            For k = 0 To 1
                For i = 0 To 19
                    gHanB(i, k).clone(gHanO(i, k))
                Next
            Next
        End If

        ' Each gYoP entry is followed by two discarded fields, so this block takes 96 fields.
        For k = 0 To 1
            For i = 0 To 15
                Input(FNum, gYoP(i, k))
                Input(FNum, ZeroS)
                Input(FNum, ZeroS)
            Next
        Next
        ' YoDaiSw sits between the two gYoP blocks. It must be read here for gYoP2 to line up.
        Input(FNum, YoDaiSw)
        For k = 0 To 1
            For i = 0 To 15
                Input(FNum, gYoP2(i, k))
                Input(FNum, ZeroS)
                Input(FNum, ZeroS)
            Next
        Next
        Input(FNum, gDoH)
        Input(FNum, gDoS)

        For i = 0 To 3
            Input(FNum, gDoSw(i))
        Next
        For i = 1 To 3
            Input(FNum, gKOK(i))
        Next

        Input(FNum, Fyk)
        Input(FNum, Fuk)
        Input(FNum, FCK)
        Input(FNum, WkSoto)
        Input(FNum, WkUti)
        ' YESF(0) is unused. Value 1 goes to both EφS slots. Value 2 goes to both EφT slots and to
        ' EφF. Value 3 goes to EφK.
        ReDim YESF(3)
        For i = 1 To 3
            Input(FNum, YESF(i))
        Next
        EφS(0) = YESF(1)
        EφS(1) = YESF(1)
        EφT(0) = YESF(2)
        EφT(1) = YESF(2)
        EφF = YESF(2)
        EφK = YESF(3)

        Input(FNum, Es)
        Input(FNum, Ec)

        ' The Ke and Bo coefficient groups that follow are plain reads in a fixed order. Any
        ' change to their sequence moves every later field.
        Input(FNum, Ke.J.JiJu(0))
        Input(FNum, Ke.J.JiJu(1))
        Input(FNum, Ke.J.SeiSui(0))
        Input(FNum, Ke.J.SeiSui(1))
        Input(FNum, Ke.J.Suiatu(0))
        Input(FNum, Ke.J.Suiatu(1))
        Input(FNum, Ke.J.Doatu(0))
        Input(FNum, Ke.J.Doatu(1))
        Input(FNum, Ke.J.Han(0))
        Input(FNum, Ke.J.Han(1))
        Input(FNum, Ke.J.Jyousai(0))
        Input(FNum, Ke.J.Jyousai(1))

        Input(FNum, Ke.Ji.JiJu)
        Input(FNum, Ke.Ji.SeiSui)
        Input(FNum, Ke.Ji.Jyousai)
        Input(FNum, Ke.Ji.Han)
        Input(FNum, Ke.Ji.Suiatu)
        Input(FNum, Ke.Ji.Doatu)
        Input(FNum, Ke.Ji.DouSuiatu)

        Input(FNum, Ke.S.JiJu(0))
        Input(FNum, Ke.S.JiJu(1))
        Input(FNum, Ke.S.K(0))
        Input(FNum, Ke.S.K(1))
        Input(FNum, Ke.S.SeiSui1(0))
        Input(FNum, Ke.S.SeiSui1(1))
        Input(FNum, Ke.S.SeiSui2(0))
        Input(FNum, Ke.S.SeiSui2(1))

        Input(FNum, Bo.J.JiJu(0))
        Input(FNum, Bo.J.JiJu(1))
        Input(FNum, Bo.J.SeiSui(0))
        Input(FNum, Bo.J.SeiSui(1))
        Input(FNum, Bo.J.Doatu(0))
        Input(FNum, Bo.J.Doatu(1))
        Input(FNum, Bo.J.Han(0))
        Input(FNum, Bo.J.Han(1))
        Input(FNum, Bo.J.Suiatu(0))
        Input(FNum, Bo.J.Suiatu(1))

        Input(FNum, Bo.H.JiJu(0))
        Input(FNum, Bo.H.JiJu(1))
        Input(FNum, Bo.H.JiJu(2))
        Input(FNum, Bo.H.SeiSui(0))
        Input(FNum, Bo.H.SeiSui(1))
        Input(FNum, Bo.H.SeiSui(2))
        Input(FNum, Bo.H.Doatu1(0))
        Input(FNum, Bo.H.Doatu1(1))
        Input(FNum, Bo.H.Doatu2(0))
        Input(FNum, Bo.H.Doatu2(1))
        Input(FNum, Bo.H.Han(0))
        Input(FNum, Bo.H.Han(1))
        Input(FNum, Bo.H.Han(2))
        Input(FNum, Bo.H.Suiatu(0))
        Input(FNum, Bo.H.Suiatu(1))
        Input(FNum, Bo.H.Yo(0))
        Input(FNum, Bo.H.Yo(1))
        Input(FNum, Bo.H.Yo(2))
        Input(FNum, Bo.H.DHan(0))
        Input(FNum, Bo.H.DHan(1))
        Input(FNum, Bo.H.DHan(2))
        Input(FNum, Bo.H.DSuiatu(0))      '活荷重のみの水圧
        Input(FNum, Bo.H.DSuiatu(1))      '活荷重のみの水圧
        Input(FNum, Bo.H.HA(0))
        Input(FNum, Bo.H.HA(1))

        Input(FNum, Bo.S.JiJu(0))
        Input(FNum, Bo.S.JiJu(1))
        Input(FNum, Bo.S.SeiSui1(0))
        Input(FNum, Bo.S.SeiSui1(1))
        Input(FNum, Bo.S.SeiSui2(0))
        Input(FNum, Bo.S.SeiSui2(1))
        Input(FNum, Bo.S.K(0))
        Input(FNum, Bo.S.K(1))

        ' Only indices 1 and 3 of GmB.SuMa, SuSeC and SuSeS are read. Index 2 gets nothing from
        ' the file.
        Input(FNum, GmM.C(1))
        Input(FNum, GmM.C(2))
        Input(FNum, GmM.C(3))
        Input(FNum, GmM.t(1))
        Input(FNum, GmM.t(2))
        Input(FNum, GmM.t(3))
        Input(FNum, GmB.SuMa(1))
        Input(FNum, GmB.SuMa(3))
        Input(FNum, GmB.SuSeC(1))
        Input(FNum, GmB.SuSeC(3))

        Input(FNum, GmB.SuSeS(1))
        Input(FNum, GmB.SuSeS(3))

        Input(FNum, GmB.Si)
        Input(FNum, GmB.Hi)

        Input(FNum, GmI.SuJi)
        Input(FNum, GmI.SuEtc)
        Input(FNum, GmI.Si)
        Input(FNum, GmI.Hi)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        '潮位項目別用
        Input(FNum, Hi_Item(0).SMWL)
        Input(FNum, Hi_Item(0).SHMax)
        Input(FNum, Hi_Item(0).SHMin)
        Input(FNum, Hi_Item(0).SHHaba)
        Input(FNum, Hi_Item(0).SHMuki)
        Input(FNum, Hi_Item(0).積K)
        ' Each of the 15 jj blocks below holds 10 Iti/P pairs, with Iti first, and then 12 scalar
        ' fields. That gives 480 fields for Hi_Item(0).
        For j = 1 To 4
            Input(FNum, Hi_Item(0).積F(j))
        Next
        For jj = 1 To 15
            For j = 0 To 9
                Input(FNum, Hi_Item(0).YHa(jj).Iti(j))
                Input(FNum, Hi_Item(0).YHa(jj).P(j))
            Next
            Input(FNum, Hi_Item(0).YYo(jj))
            Input(FNum, Hi_Item(0).YHMax(jj))
            Input(FNum, Hi_Item(0).YHMin(jj))
            Input(FNum, Hi_Item(0).YHHaba(jj))
            Input(FNum, Hi_Item(0).YHMuki(jj))
            Input(FNum, Hi_Item(0).Kn(jj))
            Input(FNum, Hi_Item(0).Hmax(jj))
            Input(FNum, Hi_Item(0).TYo(jj))
            Input(FNum, Hi_Item(0).THMax(jj))
            Input(FNum, Hi_Item(0).THMin(jj))
            Input(FNum, Hi_Item(0).THHaba(jj))
            Input(FNum, Hi_Item(0).THMuki(jj))
        Next
        ' The file order is jj outer, then L, then GL, with K検討点 before J検討点 at each position.
        For jj = 1 To 2
            For L = 1 To 2
                For GL = 1 To 2
                    Input(FNum, K検討点(L, GL, jj))
                    Input(FNum, J検討点(L, GL, jj))
                Next
            Next
        Next
        '予備
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        Input(FNum, ZeroS)
        '条件追加
        Input(FNum, Hi_Item(1).SMWL)
        Input(FNum, Hi_Item(1).SHMax)
        Input(FNum, Hi_Item(1).SHMin)
        Input(FNum, Hi_Item(1).SHHaba)
        Input(FNum, Hi_Item(1).SHMuki)
        Hi_Item(1).積K = Hi_Item(0).積K
        Hi_Item(1).積F(1) = 0#
        Hi_Item(1).積F(2) = 0#
        Hi_Item(1).積F(3) = 0#
        Hi_Item(1).積F(4) = 0#
        ' The layout matches the Hi_Item(0) loop, with Iti before P and the same 12 trailing
        ' fields per jj.
        For jj = 1 To 15
            For i = 0 To 9
                Input(FNum, Hi_Item(1).YHa(jj).Iti(i))
                Input(FNum, Hi_Item(1).YHa(jj).P(i))
            Next
            Input(FNum, Hi_Item(1).YYo(jj))
            Input(FNum, Hi_Item(1).YHMax(jj))
            Input(FNum, Hi_Item(1).YHMin(jj))
            Input(FNum, Hi_Item(1).YHHaba(jj))
            Input(FNum, Hi_Item(1).YHMuki(jj))
            Input(FNum, Hi_Item(1).Kn(jj))
            Input(FNum, Hi_Item(1).Hmax(jj))
            Input(FNum, Hi_Item(1).TYo(jj))
            Input(FNum, Hi_Item(1).THMax(jj))
            Input(FNum, Hi_Item(1).THMin(jj))
            Input(FNum, Hi_Item(1).THHaba(jj))
            Input(FNum, Hi_Item(1).THMuki(jj))
        Next

        Dim DeBugSW As Integer
        ' Both branches take exactly 10 fields, so the file position afterward is the same
        ' whichever value DeBugSW holds.
        Input(FNum, DeBugSW)
        If DeBugSW = 1 Then
            Input(FNum, PlusY前壁外側(0))
            Input(FNum, PlusY前壁外側(1))
            Input(FNum, PlusY前壁内側(0))
            Input(FNum, PlusY前壁内側(1))
            Input(FNum, PlusY底版下側(0))
            Input(FNum, PlusY底版下側(1))
            Input(FNum, PlusY底版上側(0))
            Input(FNum, PlusY底版上側(1))
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            ' Each second element becomes the running total of the two stored values. For example,
            ' stored 5 and 3 leave (0) = 5 and (1) = 8.
            PlusY前壁外側(1) = PlusY前壁外側(0) + PlusY前壁外側(1)
            PlusY前壁内側(1) = PlusY前壁内側(0) + PlusY前壁内側(1)
            PlusY底版下側(1) = PlusY底版下側(0) + PlusY底版下側(1)
            PlusY底版上側(1) = PlusY底版上側(0) + PlusY底版上側(1)

            ' The front-wall values are copied to the rear wall and to both side walls, outer and
            ' inner alike. The 底版 values are not copied.
            For i = 0 To 1
                PlusY後壁外側(i) = PlusY前壁外側(i)
                PlusY後壁内側(i) = PlusY前壁内側(i)
                PlusY側壁堤頭側外側(i) = PlusY前壁外側(i)
                PlusY側壁堤頭側内側(i) = PlusY前壁内側(i)
                PlusY側壁堤幹側外側(i) = PlusY前壁外側(i)
                PlusY側壁堤幹側内側(i) = PlusY前壁内側(i)
            Next i
        Else
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
            Input(FNum, ZeroS)
        End If
        ' One field is discarded before the three RWL values that replace the copies made from WL.
        Input(FNum, ZeroS)
        Input(FNum, gWL.RWL(0))
        Input(FNum, gWL.RWL(1))
        Input(FNum, gWL.RWL(2))

        ' The first index runs 0 to 2 with the second index 0, then again with the second index 1.
        Input(FNum, KeiKento(0, 0))
        Input(FNum, KeiKento(1, 0))
        Input(FNum, KeiKento(2, 0))
        Input(FNum, KeiKento(0, 1))
        Input(FNum, KeiKento(1, 1))
        Input(FNum, KeiKento(2, 1))

        ' k is innermost and each step reads a YoKei1, YoKei2 pair. That is 12 pairs, or 24
        ' fields.
        For i = 0 To 2
            For j = 0 To 1
                For k = 1 To 2
                    Input(FNum, YoKei1(i, j, k))
                    Input(FNum, YoKei2(i, j, k))
                Next k
            Next j
        Next i
        摩完底Sw = 1
        '----------------------------------------------------------
        FileClose(FNum)
        ' Before this point 摩完底Sw is forced to 1 whatever the file held, and FNum is closed. The
        ' caller must not read from or close that file number again.
        Return 0
    End Function

End Module
