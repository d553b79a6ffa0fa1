' Loads a saved design-calculation data file into the module's shared global variables, one field
' at a time, by calling Input on a file number the caller has already opened. DFileReadOld_1 walks
' the file in one fixed order, so the reads below must match the order in which the fields were
' written. Every field the code does not keep is still read into STR so that later reads stay
' aligned. Many single stored values are spread into several array slots or structure members, and
' a few switches are normalized or overridden after reading. ReadVer decides whether a handful of
' fields are read or given defaults; the function closes the file itself and returns 0.
Option Strict Off
Option Explicit On


Partial Module IO

    ''' <summary>
    ''' FNum must already be open for Input and positioned at the first field. ReadVer only matters
    ''' at the checks against 42, where it picks between reading a field and setting it from
    ''' defaults or copies. The single return comes after FileClose, so a normal return always
    ''' yields 0 and leaves the caller nothing to close.
    ''' </summary>
    Public Function DFileReadOld_1(ByVal FNum As Integer, ByVal ReadVer As Integer) As Integer

        Dim II As Integer
        Dim JJ As Integer
        Dim KK As Integer
        ' STR is a scratch sink: each field that is not kept is read into it and then overwritten
        ' by the next skipped field.
        Dim STR As String
        ' PW is a reused scratch value: it takes the 縮率 field, the water level and each joint
        ' width in turn, and each value is used before the next read replaces it.
        Dim PW As Double
        ' These locals hold the edge-part fields until fufけた数 decides whether they are copied into
        ' gAtu.
        Dim fufけた数 As Integer
        Dim FuHaba As Double
        Dim 縁H As Double
        Dim FuTuke As Double
        Dim 縁FuHanti As Double
        Dim KIR As Integer

        ' Set before any field is read, so FuDSw is 1 after every call whatever the file contains.
        FuDSw = 1

        STR = ""

        ' Each Input call consumes exactly one delimited field, so adding or removing a read
        ' anywhere shifts every value after it.
        Input(FNum, S業務名称)
        Input(FNum, H1Name(0)) '"設計計算書"
        Input(FNum, H1Name(1)) '見出し1
        Input(FNum, H1Name(2)) '見出し1
        Input(FNum, H1Name(3)) '見出し1
        Input(FNum, H2Name(0)) '見出し2
        Input(FNum, H2Name(1)) '見出し3
        Input(FNum, H3Name(0))
        Input(FNum, H3Name(1))
        Input(FNum, H1Name(4)) '見出し4"常時"
        '                                                    '数奇
        Input(FNum, 設計Sw)                                  '0
        Input(FNum, 係防Sw)                                  '1
        Input(FNum, 幅Sw)                                    '2
        Input(FNum, 壁換算Sw)                                '3
        Input(FNum, H3Sw)                                    '4
        Input(FNum, 底配筋順Sw)                              '5
        Input(FNum, TekSw)                                   '6
        Input(FNum, NukeRSw)                                 '7
        Input(FNum, 四辺Sw)                                  '8
        Input(FNum, FSSw)                                    '9
        ' Placeholder field, read only to move past it.
        Input(FNum, STR)                                     '欄外                                                               '※
        Input(FNum, 凸TSw)                                '11
        Input(FNum, 荷重比較TSw)                          '12
        Input(FNum, KetaKSw)                                 '13
        Input(FNum, KetaMSw)                                 '14
        Input(FNum, NukeKSw)                                 '15
        Input(FNum, STR)          '欄外                                                               '※
        Input(FNum, 補正Sw)                               '17
        Input(FNum, 波荷重Sw)                                '18
        Input(FNum, MaruSw)                                  '19
        ' Normalizes MaruSw to 0 or 1: any stored value other than 1, for example 2 or -1, becomes
        ' 0.
        If MaruSw <> 1 Then MaruSw = 0

        Input(FNum, 据付Sw)                                  '21
        Input(FNum, STR)          '欄外                                                               '※
        Input(FNum, 凸FSw)                                   '23
        Input(FNum, ZoSw) 'JULY 9                                 '24
        Input(FNum, MojiSw)                                  '25
        Input(FNum, ふたSw)                               '26
        Input(FNum, 補正2Sw)                              '27
        Input(FNum, λSw)                                    '28
        Input(FNum, 静Sw)                                 '29
        Input(FNum, 摩Sw)                                  '30
        Input(FNum, CSw)                                     '31
        Input(FNum, 疲労Sw)                                  '32
        Input(FNum, 交Sw)                                    '33
        Input(FNum, φSw)                                  '34
        Input(FNum, 鉄Sw)                                '35
        Input(FNum, STR)           '欄外                                                              '※
        Input(FNum, STR)                                     '37 欄外削除※！！
        Input(FNum, YoSw)                                    '38
        Input(FNum, NukeWLxAveSw)                            '39
        Input(FNum, 側MSw)                                   '40
        Input(FNum, NukeL2Sw)                                '41
        Input(FNum, 内部水圧Sw)                              '42
        Input(FNum, 陸側載荷重Sw)                            '43
        Input(FNum, 荷重比較SSw)                          '44
        Input(FNum, KikakuSw)                                '45
        Input(FNum, SikiiV)                                  '46
        Input(FNum, 函Sw)                              '47
        Input(FNum, 堤方Sw)                  '48
        Input(FNum, K2007Sw) '@ 49
        ' When Hensu.K2007Sw is 0, K2007Sw is set to 1; the warning appears only when 設計Sw is also
        ' 1, so other cases are converted without a message.
        If Hensu.K2007Sw = 0 Then '港湾旧基準の場合
            If (設計Sw = 1) Then MsgBox("港湾旧基準のデータが読み込まれたました。H19基準に変更します！", vbExclamation)
            K2007Sw = 1
        End If
        Input(FNum, HDSw) '50
        'Ver50
        Input(FNum, せん断Sw) ' 51
        Input(FNum, LySelSw)   ' 52
        Input(FNum, 底換算Sw) '53
        Input(FNum, K2Sw)  '54       
        Input(FNum, K2Value) '55
        Input(FNum, MHoseiSw) '56
        Input(FNum, YokoSw) '57
        Input(FNum, 底版全出力Sw) '58
        Input(FNum, HD_HSw)  '59
        '今は０, 0
        'Ver60
        Input(FNum, 堤頭側底版省略Sw) '60    
        Input(FNum, 米Sw) '61 2013/01/21
        Input(FNum, 背面土圧Sw)

        'Ver65
        Input(FNum, STR)
        ' Eight unused fields are skipped.
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        '2.非常時３件
        For II = 0 To 1
            ' File order is eight flags for II = 0 followed by eight for II = 1, because JJ is the
            ' inner loop.
            For JJ = 0 To 7

                Input(FNum, 検討潮位Sw(JJ, II))

            Next JJ
        Next II
        ' Relies on ProSw already being set before this call: with ProSw = 0, a 函Sw of 1 is reset
        ' to 0 after a warning.
        If (函Sw = 1 And ProSw = 0) Then
            MsgBox("標準函バージョンで堤頭函データが開かれました。標準函として読み込みます！", vbExclamation)
            函Sw = 0
        End If
        ' This field is read into PW and then overwritten by the water level below, so it reaches
        ' no global.
        Input(FNum, PW) '縮率

        '3.縮尺
        Input(FNum, gKJotan)   '上端
        Input(FNum, gKKatan)   '下端
        ' gKOM is used from index 1 to 4; slot 0 is never filled or read.
        Dim gKOM(4) As Double
        Input(FNum, gKOM(1))   '上新在上端
        Input(FNum, gKOM(2))   '上新在下端
        Input(FNum, gKOM(3))   '下新在上端
        Input(FNum, gKOM(4))   '下新在下端
        '4.材料厚同値
        Input(FNum, gAtu.Hanti) '壁体材料厚
        Input(FNum, gAtu.Kaku)  '各底面材料厚
        Input(FNum, gAtu.Tei)   '天板材料厚
        '5.内空の削り代
        Input(FNum, gKaburi.SokuSt) ' 側壁削り代
        Input(FNum, gKaburi.SokuUt)
        Input(FNum, gKaburi.TeiDn)  '底版削り代下
        Input(FNum, gKaburi.TeiUp)
        '6.重量当換算する厚さ
        Input(FNum, gAtu.Suna)     '砂の当量厚
        Input(FNum, gAtu.Futa)     '作業用フタの当量厚
        Input(FNum, gAtu.Ballast1)   '漁礁ブロックの当量厚
        Input(FNum, gAtu.Mat)      'Ｍａｔの当量厚
        Input(FNum, gAtu.Ballast2)
        Input(FNum, gAtu.Mae)      '前
        Input(FNum, gAtu.Kou)      '後
        Input(FNum, gAtu.Soku)     '側
        Input(FNum, RNum1)          '前面の鉄筋段数                                            
        Input(FNum, RNumA)         '後面の鉄筋段数 
        ' The row counts come from the two fields just read, so RSz1 and RSzA must hold at least
        ' RNum1 and RNumA entries. The outermost rows get the edge value and the rest the inner
        ' one. With RNum1 = 4, rows 0 and 3 take gKOM(1) and rows 1 and 2 take gKOM(3). With RNum1
        ' = 1 the single row takes gKOM(1), and with 0 nothing is written.
        For II = 0 To RNum1 - 1             '鉄筋間隔数を前面、後面一般も配列に入れた。
            If II = 0 Or II = RNum1 - 1 Then
                RSz1(II) = gKOM(1)
            Else
                RSz1(II) = gKOM(3)
            End If
        Next II
        For II = 0 To RNumA - 1
            If II = 0 Or II = RNumA - 1 Then
                RSzA(II) = gKOM(2)
            Else
                RSzA(II) = gKOM(4)
            End If
        Next II
        '
        '8.水位
        Input(FNum, PW)
        ' One stored level is copied into all three RWL slots.
        For II = 0 To 2
            gWL.RWL(II) = PW
        Next II

        Input(FNum, gWL.XWL)
        Input(FNum, gWL.HWL)
        Input(FNum, gWL.LWL)
        Input(FNum, gWL.InsideWL)
        Input(FNum, gWL.Kissui)
        'もしか、0
        Input(FNum, gWL.XWLName)
        ' Only a nonblank name turns the gkntFnl.XWL flag on; a blank name leaves the flag as it
        ' was.
        If gWL.XWLName <> "" Then gkntFnl.XWL = 1

        '10. フチ部の材料厚同値
        '10.外面部材厚さ///////////////////////////////////////////////////////////////////////////
        For II = 0 To 1
            ' All four Futype entries are cleared before the edge fields are read, so they end at
            ' 0 whatever the count.
            For JJ = 0 To 1
                gAtu.Futype(II, JJ) = 0
            Next JJ
        Next II
        Input(FNum, fufけた数)
        Input(FNum, FuHaba)
        Input(FNum, 縁H)
        Input(FNum, FuTuke)
        Input(FNum, gKaburi.FuDn)
        Input(FNum, gKaburi.FuUp)
        Input(FNum, 縁FuHanti)
        ' The edge values reach gAtu only when the count is exactly 1, and then only row 0, both
        ' columns. For 0 or any other count those gAtu members keep their earlier values, while
        ' gKaburi.FuDn and FuUp are always read straight in.
        If fufけた数 <> 0 Then
            If fufけた数 = 1 Then
                For II = 0 To 1
                    gAtu.FuHaba(0, II) = FuHaba
                    gAtu.FuSen(0, II) = 縁H
                    gAtu.FuTuke(0, II) = FuTuke
                    gAtu.FuHanti(0, II) = 縁FuHanti
                Next II
            End If
        End If

        ' RPP is filled four values at a time (JJ inner), so the file holds five groups of four;
        ' the loop below transposes it.
        Dim RPP(3, 4) As Double
        For KK = 0 To 4

            For JJ = 0 To 3

                Input(FNum, RPP(JJ, KK))

            Next JJ
        Next KK
        ' Columns 0 to 2 of each group go to g積F, column 3 is copied to all three rows of g上JoF
        ' and column 4 to all three rows of g上JiF; for example, the fifth group of four (KK = 4)
        ' ends up in g上JiF(0..2, 0..3).
        For II = 0 To 3
            For JJ = 0 To 4
                If JJ <= 2 Then
                    g積F(JJ, II) = RPP(II, JJ)
                ElseIf JJ = 3 Then
                    g上JoF(0, II) = RPP(II, JJ)
                    g上JoF(1, II) = RPP(II, JJ)
                    g上JoF(2, II) = RPP(II, JJ)
                Else
                    g上JiF(0, II) = RPP(II, JJ)
                    g上JiF(1, II) = RPP(II, JJ)
                    g上JiF(2, II) = RPP(II, JJ)
                End If
            Next JJ
        Next II

        '12. 滑動防止工///////////////////////////////////////////////////////////////////////////
        Input(FNum, NDK)                '基数
        ' TTJ is filled from index 1 to 10; slot 0 is not touched.
        For II = 1 To 10
            Input(FNum, TTJ(II))
        Next II

        For II = 0 To 1
            Input(FNum, JK_Jo_側(II))               '継ぎ手の幅
        Next II
        For II = 0 To 1
            Input(FNum, JK_Ji_側(II))               '継ぎ手の幅
        Next II

        ' File order alternates: for each of the eight KK, one Jo width then one Ji width, each
        ' copied into three rows.
        For KK = 0 To 7
            Input(FNum, PW)
            For II = 0 To 2
                JK_Jo_底(II, KK) = PW
            Next II
            Input(FNum, PW)
            For II = 0 To 2
                JK_Ji_底(II, KK) = PW
            Next II
        Next KK
        ' Three values, each written to all eight-by-two slots of its g積K row and to both g積Soku
        ' slots of that row.
        For KK = 0 To 2
            Input(FNum, PW)                     '数奇'継ぎ手の幅
            For JJ = 0 To 7
                For II = 0 To 1
                    g積K(KK, JJ, II) = PW
                    g積Soku(KK, II) = PW
                Next II
            Next JJ
        Next KK
        ' With 係防Sw = 1, row 1 is overwritten from row 0, so the second value read by the previous
        ' loop has no effect.
        If 係防Sw = 1 Then
            For JJ = 0 To 7
                For II = 0 To 1
                    g積K(1, JJ, II) = g積K(0, JJ, II)
                    g積Soku(1, II) = g積Soku(0, II)
                Next II
            Next JJ
        End If

        Dim ex自重額(1) As Integer
        Dim ex自重改(1) As Double
        For II = 0 To 1
            Input(FNum, ex自重額(II))
            Input(FNum, ex自重改(II))
        Next II
        ' An amount of 0 leaves Extra自重改 for that column unchanged; a nonzero amount writes the
        ' corrected value to all eight rows of that column.
        For II = 0 To 1
            For JJ = 0 To 7
                If ex自重額(II) <> 0 Then Extra自重改(JJ, II) = ex自重改(II)
            Next JJ
        Next II
        Input(FNum, MomentVN)
        Input(FNum, KMax)
        Input(FNum, KMin)
        For II = 0 To 1
            For JJ = 0 To 3
                Input(FNum, CHakou(II, JJ))
            Next JJ
        Next II

        ' Twenty-four stored fields (2 by 4 by 3) are skipped.
        For II = 0 To 1
            For JJ = 0 To 3
                For KK = 0 To 2
                    Input(FNum, STR)
                Next KK
            Next JJ
        Next II
        '水位、土圧、余震動 現状の土圧は、地盤、堤前、堤幹、堤頭
        For KK = 0 To 1
            ' For each of the 2 by 8 entries, the file holds ten P values followed by ten Iti
            ' values, as two blocks rather than interleaved pairs.
            For II = 0 To 7
                For JJ = 0 To 9
                    Input(FNum, gH_Soku(II, KK).P(JJ))
                Next JJ
                For JJ = 0 To 9
                    Input(FNum, gH_Soku(II, KK).Iti(JJ))
                Next JJ
            Next II
        Next KK

        For II = 0 To 3
            For JJ = 0 To 9         '数奇'10
                Input(FNum, gD(II).P(JJ))  '@土圧高欄外が抹殺
            Next JJ
            For JJ = 0 To 9         '数奇'10
                Input(FNum, gD(II).Iti(JJ))
            Next JJ
        Next II
        '
        For KK = 0 To 1
            For II = 0 To 19
                Input(FNum, gHanO(II, KK).Haba)
                Input(FNum, gHanO(II, KK).Max)
                Input(FNum, gHanO(II, KK).Min)
                Input(FNum, gHanO(II, KK).Muki)
            Next II
        Next KK
        ' With 係防Sw = 1, only column 0 entries 0, 1 and 2 are passed to clone on gHanK slots 0, 3
        ' and 4. Otherwise every gHanO entry is cloned into the same position of gHanB. gHanO
        ' itself keeps all forty entries as read.
        If 係防Sw = 1 Then
            gHanK(0, 0).clone(gHanO(0, 0))
            gHanK(3, 0).clone(gHanO(1, 0))
            gHanK(4, 0).clone(gHanO(2, 0))
        Else
            For KK = 0 To 1
                For II = 0 To 19
                    gHanB(II, KK).clone(gHanO(II, KK))
                Next II
            Next KK
        End If
        '    'やっつけ⇒陸上げ６から次の配列　60!!!!!!!!!!!!!
        For KK = 0 To 1
            ' Each of the 32 gYoP values is followed by two fields that are skipped.
            For II = 0 To 15
                Input(FNum, gYoP(II, KK))
                Input(FNum, STR)
                Input(FNum, STR)
            Next II
        Next KK

        ' 鉄筋の余震動  Jun 9
        Input(FNum, YoDaiSw)
        ' YoDaiSw sits between the two tables; gYoP2 uses the same layout as gYoP.
        For KK = 0 To 1
            For II = 0 To 15
                Input(FNum, gYoP2(II, KK))
                Input(FNum, STR)
                Input(FNum, STR)
            Next II
        Next KK
        '28
        '鉄筋の余震動
        '改訂版'''''''''''''''''''''''''''''''''''''''''''

        Input(FNum, gDoH)
        Input(FNum, gDoS)
        For II = 0 To 3
            Input(FNum, gDoSw(II))
        Next II


        ' For ReadVer below 42 these two fields are not in the file and fixed defaults of 1 and
        ' 999.999 are used instead; reading them anyway would shift every later field.
        If ReadVer >= 42 Then
            Input(FNum, gDoJogenSw)
            Input(FNum, gDoJogenHM)
        Else
            gDoJogenSw = 1
            gDoJogenHM = 999.999

        End If

        ' gKOK and EPS are filled from index 1 up; index 0 is left as is.
        For JJ = 1 To 3
            Input(FNum, gKOK(JJ))
        Next JJ
        Input(FNum, Fyk)
        Input(FNum, Fuk)
        Input(FNum, FCK)
        Input(FNum, WkSoto)
        Input(FNum, WkUti)
        Dim EPS(3) As Double
        For JJ = 1 To 3

            Input(FNum, EPS(JJ))

        Next JJ

        'Sep29
        EφS(0) = EPS(1)
        ' The EPS values are spread over several targets: EPS(1) to both EφS slots, EPS(2) to both
        ' EφT slots and EφF, and EPS(3) to EφK.
        EφS(1) = EPS(1)
        EφT(0) = EPS(2)
        EφT(1) = EPS(2)
        EφF = EPS(2)
        EφK = EPS(3)
        Input(FNum, Es)
        Input(FNum, Ec)
        'Sep29
        If ReadVer >= 42 Then
            ' For ReadVer 42 or later, separate values for EφS(1), EφT(1) and EφF follow Es and Ec
            ' and replace the copies set above; EφS(0), EφT(0) and EφK keep their EPS values.
            Input(FNum, EφS(1))
            Input(FNum, EφT(1))
            Input(FNum, EφF)
        End If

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


        ' The read order here is JiJu, SeiSui, Jyousai, Han, then Suiatu, Doatu and DouSuiatu; it
        ' must stay as written to match the file.
        Input(FNum, Ke.Ji.JiJu)
        Input(FNum, Ke.Ji.SeiSui)
        Input(FNum, Ke.Ji.Jyousai) '@ Mar 28 7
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

        ' The Bo.H members differ in length: JiJu, SeiSui, Han, Yo and DHan take three values,
        ' while Doatu1, Doatu2, Suiatu, DSuiatu and HA take two.
        Input(FNum, Bo.H.JiJu(0))
        Input(FNum, Bo.H.JiJu(1))
        Input(FNum, Bo.H.JiJu(2))
        '21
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
        Input(FNum, Bo.H.DSuiatu(0))
        Input(FNum, Bo.H.DSuiatu(1))
        '32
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

        Input(FNum, GmM.C(1))
        Input(FNum, GmM.C(2))
        Input(FNum, GmM.C(3))
        Input(FNum, GmM.t(1))
        Input(FNum, GmM.t(2))
        Input(FNum, GmM.t(3))

        ' Only slots 1 and 3 of the GmB arrays are read.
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
        ' Four unused fields are skipped.
        Input(FNum, STR) '欄外３
        Input(FNum, STR) '欄外３
        Input(FNum, STR) '欄外３
        Input(FNum, STR) '欄外３

        Input(FNum, Hi_Item(0).SMWL)
        Input(FNum, Hi_Item(0).SHMax)
        Input(FNum, Hi_Item(0).SHMin)
        Input(FNum, Hi_Item(0).SHHaba) '@PwaveHaba
        Input(FNum, Hi_Item(0).SHMuki)
        Input(FNum, Hi_Item(0).積K)
        ' 積F is filled from index 1 to 4.
        For JJ = 1 To 4
            Input(FNum, Hi_Item(0).積F(JJ))
        Next JJ

        ' For each of entries 1 to 15, the ten Iti and P values come as interleaved pairs with Iti
        ' first, unlike the block layout of gH_Soku. Twelve single values follow each entry's
        ' pairs.
        For II = 1 To 15                        'JUNE 3
            For JJ = 0 To 9                     '数奇   '5
                Input(FNum, Hi_Item(0).YHa(II).Iti(JJ))
                Input(FNum, Hi_Item(0).YHa(II).P(JJ))
            Next JJ
            Input(FNum, Hi_Item(0).YYo(II))
            Input(FNum, Hi_Item(0).YHMax(II))
            Input(FNum, Hi_Item(0).YHMin(II))
            Input(FNum, Hi_Item(0).YHHaba(II))
            Input(FNum, Hi_Item(0).YHMuki(II))    '欄外が効いている
            Input(FNum, Hi_Item(0).Kn(II))
            Input(FNum, Hi_Item(0).Hmax(II))
            Input(FNum, Hi_Item(0).TYo(II))
            Input(FNum, Hi_Item(0).THMax(II))
            Input(FNum, Hi_Item(0).THMin(II))
            Input(FNum, Hi_Item(0).THHaba(II))
            Input(FNum, Hi_Item(0).THMuki(II))
        Next II

        '    '   地盤位席で計画水位が堤内と堤外で異なる場合の補正率補間
        For II = 1 To 2
            ' K検討点 and J検討点 are read alternately, one of each per (JJ, KK, II) step, with KK
            ' innermost: eight pairs in all.
            For JJ = 1 To 2
                For KK = 1 To 2
                    Input(FNum, K検討点(JJ, KK, II))

                    Input(FNum, J検討点(JJ, KK, II))
                Next KK
            Next JJ
        Next II

        ' Thirteen unused fields are skipped.
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)                    '欄外消去
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)
        Input(FNum, STR)

        Input(FNum, Hi_Item(1).SMWL)                        'JUNE 3
        Input(FNum, Hi_Item(1).SHMax)
        Input(FNum, Hi_Item(1).SHMin)
        Input(FNum, Hi_Item(1).SHHaba)
        Input(FNum, Hi_Item(1).SHMuki)
        ' The file has no 積K or 積F fields for Hi_Item(1). 積K is copied from Hi_Item(0), so
        ' Hi_Item(0) must be read first, and 積F(1..4) are set to zero.
        Hi_Item(1).積K = Hi_Item(0).積K
        Hi_Item(1).積F(1) = 0.0
        Hi_Item(1).積F(2) = 0.0
        Hi_Item(1).積F(3) = 0.0
        Hi_Item(1).積F(4) = 0.0
        '余震動がある場)
        For II = 1 To 15                        'JUNE 3
            ' Same per-entry layout as the Hi_Item(0) loop.
            For JJ = 0 To 9                     '数奇   '5
                Input(FNum, Hi_Item(1).YHa(II).Iti(JJ))
                Input(FNum, Hi_Item(1).YHa(II).P(JJ))
            Next JJ
            Input(FNum, Hi_Item(1).YYo(II))
            Input(FNum, Hi_Item(1).YHMax(II))
            Input(FNum, Hi_Item(1).YHMin(II))
            Input(FNum, Hi_Item(1).YHHaba(II))
            Input(FNum, Hi_Item(1).YHMuki(II))      '欄外が効いている
            Input(FNum, Hi_Item(1).Kn(II))
            Input(FNum, Hi_Item(1).Hmax(II))
            Input(FNum, Hi_Item(1).TYo(II))
            Input(FNum, Hi_Item(1).THMax(II))
            Input(FNum, Hi_Item(1).THMin(II))
            Input(FNum, Hi_Item(1).THHaba(II))
            Input(FNum, Hi_Item(1).THMuki(II))
        Next II

        ' KIR decides whether the next ten fields are used; both branches consume exactly ten, so
        ' the reads after this block line up either way.
        Input(FNum, KIR)

        If KIR = 1 Then

            Input(FNum, PlusY前壁外側(0))
            Input(FNum, PlusY前壁外側(1))
            Input(FNum, PlusY前壁内側(0))
            Input(FNum, PlusY前壁内側(1))
            Input(FNum, PlusY底版下側(0))
            Input(FNum, PlusY底版下側(1))
            Input(FNum, PlusY底版上側(0))
            Input(FNum, PlusY底版上側(1))
            Input(FNum, STR)
            Input(FNum, STR)

            ' The second slot becomes cumulative: stored values 0.5 and 0.3 give 0.5 and 0.8.
            PlusY前壁外側(1) = PlusY前壁外側(0) + PlusY前壁外側(1)
            PlusY前壁内側(1) = PlusY前壁内側(0) + PlusY前壁内側(1)
            PlusY底版下側(1) = PlusY底版下側(0) + PlusY底版下側(1)
            PlusY底版上側(1) = PlusY底版上側(0) + PlusY底版上側(1)

            ' The front-wall values, already summed, are copied to the back wall and both side
            ' walls; the bottom-slab values are not copied anywhere.
            For JJ = 0 To 1
                PlusY後壁外側(JJ) = PlusY前壁外側(JJ)
                PlusY後壁内側(JJ) = PlusY前壁内側(JJ)
                PlusY側壁堤頭側外側(JJ) = PlusY前壁外側(JJ)
                PlusY側壁堤頭側内側(JJ) = PlusY前壁内側(JJ)

                PlusY側壁堤幹側外側(JJ) = PlusY前壁外側(JJ)
                PlusY側壁堤幹側内側(JJ) = PlusY前壁内側(JJ)

            Next JJ

        Else
            ' Without KIR = 1, the ten fields are skipped and every PlusY array keeps its earlier
            ' values.
            For JJ = 0 To 9
                Input(FNum, STR)
            Next JJ
        End If

        Input(FNum, NewK2(0))
        Input(FNum, NewK2(1))
        Input(FNum, ZseSeigenti)
        ' The last field is skipped.
        Input(FNum, STR)

        摩完底Sw = 1

        ' 摩完底Sw is forced to 1 after reading, whatever the file holds. The function then closes
        ' FNum itself.
        FileClose(FNum)

        ' 0 is the only value returned.
        Return 0

    End Function

End Module
