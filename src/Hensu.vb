''' <summary>
''' Holds program-wide public state: counters, layer names, option switches, material constants,
''' rebar-grouping bodies and fixed-size tables that calculation and output code read and write
''' directly. Syokika puts all of these, plus switches declared in other modules such as HensuVer2
''' and HensuCal, back to their defaults. Because everything is assigned rather than created,
''' calling it again overwrites any loaded or edited values. Within Syokika, MomentVN must be
''' assigned before the J検討点 entries that read it.
''' </summary>
Module Hensu
    Public gMCounter, gTCounter, gSCounter As Integer
    Public gDollMCounter As Integer
    Public gNameL1, gNameS1, gNameL2 As String '層名 L=Long S=Short
    Public K2007Sw, 示方Sw As Integer
    Public NSoe As Integer
    Public Nisen2 As NiSen2Para
    Public SikiiV As Double
    Public SeaportSw As Double
    Public DataFlg As Integer
    Public JL2Flg As Integer

    Public MHosei As MHoseipara

    Public gTKI0 As TKIBody '要素の差（単位当たり）で鉄筋をまとめる
    Public gBKI0 As TKIBody
    Public gBKI0Y As TKIBody

    Public gTKI01, gTKI02 As TKIBody
    Public gTKI03, gTKI04 As TKIBody
    Public gTKI05, gTKI06 As TKIBody
    Public gTKI07, gTKI08 As TKIBody
    Public gTKI09, gTKI10 As TKIBody
    Public gTKI11, gTKI12 As TKIBody
    Public gTKI20, gTKI21, gTKI22, gTKI23 As TKIBody
    Public gTKIETC, gTKIHan, gTKIHanJ, gTKIHanJ2 As TKIBody
    ''' <summary>
    ''' VB array bounds are inclusive, so Z1 holds 51 values indexed 0 to 50; the same holds for
    ''' every array declared in this module.
    ''' </summary>
    Public Z1(50) As Double

    ''' <summary>
    ''' TekC has four entries, one for each value of the second index of Tek (0 to 3).
    ''' </summary>
    Public TekC(3) As Integer
    Public Tek(200, 3) As 鉄筋Para

    Public Dan1(51) As Double

    Public gPTKI(36) As TKIBody
    Public gPTKISEI(3, 2) As TKIBody

    Public gBTKI(36) As TKIBody
    Public gBTKISEI(3, 2) As TKIBody

    Public gBTKIY(36) As TKIBody

    Public gTKIGou(3, 2) As TKIBody
    Public gTKISet(3, 2) As TKIBody
    Public gPFTKI1(18, 3) As TKIBody

    ''' <summary>
    ''' Assigns defaults only over the index ranges its loops name, so array slots outside those
    ''' ranges keep whatever they held before. Structures are reset through their own ini methods
    ''' rather than being replaced with new instances.
    ''' </summary>
    Public Sub Syokika()
        Dim KA1 As Double

        DebugSw = 0
        DataFlg = 0
        KSSw = 0
        KDF_FName = ""
        計算Sw = 0
        示方Sw = 2
        K2007Sw = 1
        SlitSw = 0
        OldFileVer1 = 41
        OldFileVer2 = 51
        FileVer = 117
        S業務名称 = ""
        設計Sw = 1
        係防Sw = 1
        KeiExtendSw = 0
        函Sw = 0

        '=============ここから旧版Ver1(Mdl変数Ver1)===========
        堤方Sw = 0
        堤頭側底版省略Sw = 0

        SikiiV = 1

        Dim i, j, k As Integer

        ' Clears YoKei1 and YoKei2 over all 2 x 2 x 3 combinations of indices.
        For i = 0 To 1
            For j = 0 To 1
                For k = 0 To 2
                    YoKei1(i, j, k) = 0
                    YoKei2(i, j, k) = 0
                Next
            Next
        Next
        ' Only indices 1 to 10 are assigned, in mixed order, and index 0 is left unchanged.
        TTJ(1) = 24.0#
        TTJ(2) = 22.6
        TTJ(3) = 20.0#
        TTJ(4) = 10.0#
        TTJ(5) = 10.1
        TTJ(6) = 18.0#
        TTJ(7) = 20.0#
        TTJ(9) = 22.6
        TTJ(10) = 22.6
        TTJ(8) = 22.6

        ' This must be set before the J検討点 table further down, which reads MomentVN + 1 (9 with
        ' this default).
        MomentVN = 8
        TekSw = 3
        Kmax = 6
        Kmin = 2
        H1Name(0) = "法線直角方向側壁"
        H1Name(1) = "法線平行方向側壁港外側"
        H1Name(2) = "法線平行方向側壁港内側"
        H1Name(3) = "法線直角方向側壁"
        H2Name(0) = "港外側"
        H2Name(1) = "港内側"
        H3Name(0) = "堤頭側"
        H3Name(1) = "堤幹側" '22.01.18 追加
        H1Name(4) = "法線平行方向側壁"
        Mj波の山M = "波の山"
        Mj波の谷M = "波の谷"
        Mj波の山S = "山"
        Mj波の谷S = "谷"

        KetaKSw = 2
        KetaMSw = 2
        壁換算Sw = 2
        幅Sw = 1
        荷重比較SSw = 1
        波荷重Sw = 1
        ふたSw = 1
        λSw = 1
        四辺Sw = 2
        補正Sw = 1
        LySelSw = 0
        Dim ss As Integer
        ' Each of the two selection arrays is cleared at indices 0, 1 and 2.
        For ss = 0 To 2
            LySelNum1(ss) = 0
            LySelNumA(ss) = 0
        Next
        荷重比較TSw = 1
        凸TSw = 1
        底配筋順Sw = 1
        底換算Sw = 0
        摩Sw = 1
        摩完底Sw = 0
        FSSw = 1
        凸FSw = 1
        FuDSw = 0
        NukeKSw = 2
        NukeRSw = 1

        NukeL2Sw = 0

        NukeWLXYSw = 0
        For ss = 0 To 1
            NukeWSelNumA(ss) = 0
            NukeWSelNum1(ss) = 0
        Next
        NukeWLxAveSw = 0

        側MSw = 1
        内部水圧Sw = 0
        H3Sw = 995391
        ZoSw = 1
        MojiSw = 1
        gZM = 50
        YokoSw = 0
        TeiZuSw = 0
        Dim w As Integer

        For j = 0 To 1
            For w = 0 To 7
                Extra自重改(w, j) = 0
            Next w
        Next

        SyoGekiSw = 1
        SyogekiTankiSw = 1

        ' Only indices 1 and 2 of SyogekiP are set, so index 0 keeps its previous value.
        For j = 1 To 2
            SyogekiP(j) = 78.4#
        Next j
        Fyk = 345
        Fuk = 490
        FCK = 24
        ' The later assignment wins, so FCK ends at 30; Ec below likewise ends at 28.
        FCK = 30 '23.09.05

        WkSoto = 0.0035
        WkUti = 0.004

        Es = 200
        Ec = 25
        Ec = 28 '23.09.05

        ' This one value is given to both indices of EφS and EφT and to EφF and EφK, so the six
        ' strains start equal.
        KA1 = 9.999999999999999E-05
        For j = 0 To 1
            EφS(j) = KA1
            EφT(j) = KA1
        Next j
        EφF = KA1
        EφK = KA1

        米Sw = 0
        ZseSeigenti = 120
        For j = 0 To 1
            NewK2(j) = 1
        Next
        CSw = 1
        交Sw = 1
        φSw = 1
        鉄Sw = 1

        HDSw = 1
        HD_HSw = 0
        底永続検討Sw = 1
        せん断Sw = 0
        せん断ひび割れと疲労評価Sw = 0

        K2Sw = 0
        K2Value = 0.9
        MHoseiSw = 1

        ' Resets the fields of the Nisen2 structure in place through its own ini routine.
        Nisen2.ini()

        ' Only entries 1 to 4 of gKOK are written, and the first two are stored multiplied by 100.
        gKOK(1) = 1.96 * 100
        gKOK(2) = 0.09 * 100
        gKOK(3) = 0.9
        gKOK(4) = 2

        据付Sw = 1
        静Sw = 2
        背面土圧Sw = 0
        NDK = 0.6

        RNum1 = 1
        RNumA = 1
        gKJotan = 0
        gUsedYJotan = 0
        gKKatan = 0

        gAtu.ini()
        gWL.ini()
        gKntInp.ini()
        gkntFnl.ini()

        MaruSw = 0

        疲労Sw = 2
        gKaburi.ini()
        gKaburiKousaSw = 0

        ' Pass j = 0 gives every PlusY entry 1 and pass j = 1 gives them 3. The footing values are
        ' written only on pass 0, so they end at 1.
        For j = 0 To 1
            Dim PlusY1 As Double
            If j = 0 Then
                PlusY1 = 1
            Else
                PlusY1 = 3
            End If
            PlusY前壁外側(j) = PlusY1
            PlusY前壁内側(j) = PlusY1
            PlusY後壁外側(j) = PlusY1
            PlusY後壁内側(j) = PlusY1
            PlusY側壁堤頭側外側(j) = PlusY1
            PlusY側壁堤頭側内側(j) = PlusY1
            PlusY側壁堤幹側外側(j) = PlusY1
            PlusY側壁堤幹側内側(j) = PlusY1
            PlusY底版下側(j) = PlusY1
            PlusY底版上側(j) = PlusY1
            If j = 0 Then
                PlusYフーチング下側 = PlusY1
                PlusYフーチング上側 = PlusY1
            End If
        Next
        YoSw = 0
        YoDaiSw = 0
        Dim ip, iR As Integer
        ' Clears both columns of gYoP and gYoP2 for rows 0 to 16.
        For ip = 0 To 16
            For iR = 0 To 1
                gYoP(ip, iR) = 0.0#
                gYoP2(ip, iR) = 0.0#
            Next
        Next

        For ip = 0 To 19
            For iR = 0 To 1
                gHanO(ip, iR).ini()
            Next
        Next

        For ip = 0 To 14
            For iR = 0 To 1
                gHanK(ip, iR).ini()
            Next
        Next

        For ip = 0 To 19
            For iR = 0 To 1
                gHanB(ip, iR).ini()
            Next
        Next

        For ip = 0 To 2
            For iR = 0 To 1
                KeiKento(ip, iR) = 1
            Next
        Next


        For ip = 0 To 1
            For iR = 0 To 3
                CHakou(ip, iR) = 0
            Next
        Next

        ' Each of the rows 0 to 7 resets three gH_Soku entries, one gH_SlitOshi entry and both
        ' slit DL values.
        For ip = 0 To 7
            For iR = 0 To 2
                gH_Soku(ip, iR).ini()
            Next
            gH_SlitOshi(ip).ini()
            gH_SlitHikiDL_Nai(ip) = 0
            gH_SlitHikiDL_Gai(ip) = 0
        Next

        For ip = 0 To 3
            gD(ip).ini()
        Next

        For ip = 0 To 1
            JK_Jo_側(ip) = 0
            JK_Ji_側(ip) = 0
        Next

        For ip = 0 To 2
            For iR = 0 To 7
                JK_Jo_底(ip, iR) = 0
                JK_Ji_底(ip, iR) = 0
            Next
        Next

        For ip = 0 To 2
            For iR = 0 To 3
                g上JoF(ip, iR) = 0
                g上JiF(ip, iR) = 0
            Next
        Next
        Jo引波Sw = 0

        For ip = 0 To 2
            For iR = 0 To 1
                g積Soku(ip, iR) = 0
            Next
        Next

        Dim iK As Integer
        For ip = 0 To 2
            For iR = 0 To 7
                For iK = 0 To 1
                    g積K(ip, iR, iK) = 0
                Next
            Next
        Next
        For ip = 0 To 2
            For iR = 0 To 3
                g積F(ip, iR) = 0
            Next
        Next
        For ip = 0 To 2
            g積Y(ip) = 0
        Next

        SlitCom.ini()
        For ip = 0 To 8
            SlitPar(ip).ini()
        Next
        SlitCom_K.ini()
        SlitPar_K.ini()

        For ip = 0 To 3
            gDoSw(ip) = 0
        Next
        gDoH = 0
        gDoS = 0
        gDoJogenSw = 0
        gDoJogenHM = 0

        g他外力Name = ""
        g他外力G1 = 1
        g他外力G2 = 1
        ' The argument given to each ini call differs: 8 for the two 底 members and 2 for the フ
        ' member.
        g他外力法直底.ini(8)
        g他外力法平底.ini(8)
        g他外力法直フ.ini(2)

        係数Reset(1)

        SlitFuyuOpt = 0


        ' Only indices 1 and 2 are filled here, and index 0 entries keep their earlier values.
        ' Three of the J検討点 entries depend on MomentVN, so they follow its setting.
        K検討点(1, 1, 1) = 1
        J検討点(1, 1, 1) = MomentVN + 1
        K検討点(1, 2, 1) = 1
        J検討点(1, 2, 1) = 1
        K検討点(2, 1, 1) = 1
        J検討点(2, 1, 1) = MomentVN + 1
        K検討点(2, 2, 1) = 3
        J検討点(2, 2, 1) = MomentVN + 1

        K検討点(1, 1, 2) = 1
        J検討点(1, 1, 2) = 3
        K検討点(1, 2, 2) = 1
        J検討点(1, 2, 2) = 5
        K検討点(2, 1, 2) = 1
        J検討点(2, 1, 2) = 3
        K検討点(2, 2, 2) = 3
        J検討点(2, 2, 2) = 3

        Dim ii, jj As Integer
        ' For each ii from 0 to 2, every jj except 3 and 7 is switched on; for example 検討潮位Sw(2,
        ' 0) becomes 1 while 検討潮位Sw(3, 0) becomes 0.
        For ii = 0 To 2
            For jj = 0 To 7
                If jj <> 3 And jj <> 7 Then
                    検討潮位Sw(jj, ii) = 1
                Else
                    検討潮位Sw(jj, ii) = 0
                End If
            Next
        Next

        KikakuSw = 0
        背面土圧Sw = 0
        陸側載荷重Sw = 0
        底版全出力Sw = 0
        補正2Sw = 1
        堤頭函側壁省略Sw = 0
        ' Resets both Hi_Item entries in place.
        For ii = 0 To 1
            Hi_Item(ii).ini()
        Next
    End Sub

End Module
