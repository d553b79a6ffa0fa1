Partial Module IO
    '------------------------------------------------------------------------------
    '   入力条件チェックリスト(Ver221から追加)
    '------------------------------------------------------------------------------
    Public Function WriteCheckSheet()

        ' Writes the input checklist as a line-based data file for the report printer. After the
        ' first two records, every record is a two-character code, two spaces and a value. Records
        ' starting with $ name a .pfm form or carry a row count ($R), and the numbered records
        ' after them are that form's fields: 00 usually holds the label and 01 onward the values.
        ' Whole sections appear or drop out depending on 設計Sw (0 allowable stress, 1 limit state),
        ' 係防Sw (1 quay, 2 breakwater), 函Sw and KeiExtendSw, so the number of records varies from
        ' run to run. Always returns 0.
        Dim Wstr(10) As String
        ' FileN is the only file handle in the method. Every PrintLine call below writes through
        ' it, and it stays open until the single FileClose just before the return, so every record
        ' is written in one pass in the order the statements run.
        Dim FileN As Integer

        ' FreeFile returns a file number not already in use. Output mode creates 00_checkD.pdt in
        ' APP_PATH or overwrites the copy from an earlier run.
        FileN = FreeFile()
        ' The file name is fixed, so each call replaces the checklist left by the previous call.
        ' Nothing is appended, and the line order below is the whole record order of the file.
        FileOpen(FileN, APP_PATH & "\00_checkD.pdt", OpenMode.Output)

        ' The title and the stamp record carry no two-character code, so only their position as
        ' the first two lines identifies them. The records from here on all start with a code.
        PrintLine(FileN, "入力条件チェックリスト")                                                             '0 
        ' The stamp record is given the input file name with its folder and extension removed.
        PrintLine(FileN, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(SIMPLE_FILE_NAME)))      '1
        ' The $N0 record repeats the sheet title as a coded record, ahead of the first form.
        PrintLine(FileN, "$N0 入力条件チェックリスト")                                                         '2
        ' Major headings are written as $1 L1.pfm followed by a 00 label: design conditions here,
        ' then dimensions, external forces, safety factors and fatigue further down. Sub-headings
        ' inside a section use $0 L1.pfm instead.
        PrintLine(FileN, "$1  L1.pfm")                                                                         '3
        PrintLine(FileN, "00  【設計条件】")                                                                   '4
#Region "設計条件１"
        ' Each sub-heading in the sheet is the pair $0 L1.pfm and a 00 label. Each input item is
        ' $0 CS1.pfm followed by a 00 label and a 01 value.
        PrintLine(FileN, "$0  L1.pfm")                                                                         '5
        PrintLine(FileN, "00  －設計条件(1)－")                                                                '6

        ' Gyoumu1.pfm is used only for the project name. The name goes through no label table and
        ' is printed exactly as stored.
        PrintLine(FileN, "$0  Gyoumu1.pfm")                                                                    '7
        PrintLine(FileN, "00  ◎業務名称")                                                                     '8
        ' S業務名称 is concatenated without trimming or checks, so an empty name gives a record
        ' holding only the code 01 and its two spaces.
        PrintLine(FileN, "01  " & S業務名称)                                                                   '9
        ' Wstr is one label table reused by every option list. Each list sets only the slots it
        ' needs and is then indexed by its switch. A switch must fall within the slots just
        ' assigned, or the label left in that slot by an earlier list is printed. An index above
        ' 10 throws. Lists that start at slot 1 belong to 1-based switches, and lists that start
        ' at slot 0 belong to 0-based ones.
        Wstr(0) = "0:許容応力度法"
        ' 設計Sw is 0-based with two choices. Example: 設計Sw = 1 writes the record 01  1:限界状態設計法. The
        ' same switch later decides between the allowable block and the limit state block, and it
        ' changes many state labels.
        Wstr(1) = "1:限界状態設計法"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '10
        PrintLine(FileN, "00  ◎設計法")                                                                       '11
        PrintLine(FileN, "01  " & Wstr(設計Sw))                                                                    '12
        ' 係防Sw is 1-based, so this list fills slots 1 and 2 and leaves slot 0 as the design-method
        ' list set it. 係防Sw = 1 is the quay and 2 the breakwater. Later sections test these two
        ' values to choose between their listings.
        Wstr(1) = "1:係船岸(護岸)"
        Wstr(2) = "2:防波堤"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '13
        PrintLine(FileN, "00  ◎施設")                                                                         '14
        PrintLine(FileN, "01  " & Wstr(係防Sw))                                                                   '15

        ' KeiExtendSw is shown for quays only. It also steers the uplift, reaction and load
        ' sections further on, where 係防Sw = 1 with KeiExtendSw = 0 selects the compact listings.
        If 係防Sw = 1 Then
            ' KeiExtendSw is 0-based, so slots 0 and 1 are rewritten here, replacing the
            ' design-method label in slot 0 and the quay label in slot 1.
            Wstr(0) = "0:しない"
            Wstr(1) = "1:する"
            ' These three records exist only in a quay run, so from this point a breakwater file
            ' has three fewer records than a quay file with the same other settings.
            PrintLine(FileN, "$0  CS1.pfm")                                                                        '10
            PrintLine(FileN, "00  ◎検討パターンの拡張")                                                       '11
            PrintLine(FileN, "01  " & Wstr(KeiExtendSw))                                                           '12
        End If

        ' 函Sw is 0-based. Value 1 (head caisson) later adds the head-direction passes to the
        ' uplift, reaction, wave pressure, slab load and fatigue sections and changes some wall
        ' labels.
        Wstr(0) = "0:標準函として検討"
        Wstr(1) = "1:堤頭函として検討"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '16
        PrintLine(FileN, "00  ◎函の検討方法")                                                                 '17
        PrintLine(FileN, "01  " & Wstr(函Sw))                                                                      '18

        ' The head-side pattern and the flag for skipping the head-direction slab exist only when
        ' the caisson is checked as a head caisson (函Sw = 1).
        If 函Sw = 1 Then
            ' 堤方Sw picks pattern A (0) or pattern B (1) for the head side. It is printed only
            ' inside this head-caisson block.
            Wstr(0) = "0:パターンA"
            Wstr(1) = "1:パターンB"
            PrintLine(FileN, "$0  CS1.pfm")                                                                        '19
            PrintLine(FileN, "00  ◎堤頭側の設定")                                                                 '20
            PrintLine(FileN, "01  " & Wstr(堤方Sw))                                                                       '21

            ' The sense here is 0 for check and 1 for skip, so a larger value means less checking.
            ' This is the reverse of 底永続検討Sw further down, where 1 means the check is done.
            Wstr(0) = "0:検討する"
            Wstr(1) = "1:省略する"
            PrintLine(FileN, "$0  CS1.pfm")                                                                               '22
            PrintLine(FileN, "00  ◎堤頭方向の底版の検討")                                                         '23
            PrintLine(FileN, "01  " & Wstr(堤頭側底版省略Sw))                                                                    '24
        End If


        ' The water levels use Format "0.000", which always prints three decimals and a leading
        ' minus sign for negatives. For example, 1.5 prints 1.500 and -0.25 prints -0.250.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '34
        PrintLine(FileN, "00    ◎潮位、水位、喫水 (m)")                                                       '35
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '36
        PrintLine(FileN, "00  H.W.L")                                                                         '37
        ' The RWL index pairs with the level listed just before it: 0 follows HWL, 1 follows LWL,
        ' and 2 follows the arbitrary level inside the XWL block.
        PrintLine(FileN, "01  " & Format(gWL.HWL, "0.000"))                                                    '38
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '39
        PrintLine(FileN, "00  R.W.L(H.W.L時)")                                                                '40
        PrintLine(FileN, "01  " & Format(gWL.RWL(0), "0.000"))                                                 '41
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '38
        PrintLine(FileN, "00  L.W.L")                                                                         '39
        PrintLine(FileN, "01  " & Format(gWL.LWL, "0.000"))                                                    '40
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '41
        PrintLine(FileN, "00  R.W.L(L.W.L時)")                                                                '42
        PrintLine(FileN, "01  " & Format(gWL.RWL(1), "0.000"))                                                 '43
        ' The arbitrary water level and its residual level are listed only when gkntFnl.XWL = 1.
        ' Elsewhere the same flag, when 0, hides every arbitrary-tide row.
        If gkntFnl.XWL = 1 Then
            PrintLine(FileN, "$0  CS1.pfm")                                                                   '38
            ' The arbitrary level has no fixed label. gWL.XWLName is printed both as its label and
            ' inside the residual-level label. The same name becomes the tide prefix in the load
            ' listings later.
            PrintLine(FileN, "00  " & gWL.XWLName)                                                            '39
            PrintLine(FileN, "01  " & Format(gWL.XWL, "0.000"))                                               '40
            PrintLine(FileN, "$0  CS1.pfm")                                                                   '41
            PrintLine(FileN, "00  R.W.L(" & gWL.XWLName & ")")                                                '42
            PrintLine(FileN, "01  " & Format(gWL.RWL(2), "0.000"))                                            '43
        End If

        ' The internal water level after completion and the draft are always printed, whatever the
        ' arbitrary-level flag.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '44
        PrintLine(FileN, "00  完成後の内部水位")                                                              '45
        PrintLine(FileN, "01  " & Format(gWL.InsideWL, "0.000"))                                               '46
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '47
        PrintLine(FileN, "00  喫水")                                                                          '48
        PrintLine(FileN, "01  " & Format(gWL.Kissui, "0.000"))                                                 '49

        ' The second design-condition group holds the unit weights, the rebar settings, the wall
        ' names and the rounding rules.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '44
        PrintLine(FileN, "00  －設計条件(2)－")                                                                '45
        PrintLine(FileN, "$0  L1.pfm")                                                                        '46
        PrintLine(FileN, "00    ◎単位体積重量")                                                               '47
        ' TTJ is read at indices 1 to 10, but not in index order. Slots 9 and 10 (ballast 2) are
        ' printed before slot 8 (friction mat). Moving an entry must keep its TTJ index, not its
        ' position. Each weight prints with two decimals, so 24 prints 24.00.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '48
        PrintLine(FileN, "00  鉄筋コンクリート")                                                              '49
        PrintLine(FileN, "01  " & Format(TTJ(1), "0.00"))                                                      '50
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '51
        PrintLine(FileN, "00  ふた")                                                                          '52
        PrintLine(FileN, "01  " & Format(TTJ(2), "0.00"))                                                      '53
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '54
        PrintLine(FileN, "00  中詰砂(空中)")                                                                  '55
        PrintLine(FileN, "01  " & Format(TTJ(3), "0.00"))                                                      '56
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '57
        PrintLine(FileN, "00  中詰砂(水中)")                                                                  '58
        PrintLine(FileN, "01  " & Format(TTJ(4), "0.00"))                                                      '59
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '60
        PrintLine(FileN, "00  海水")                                                                          '61
        PrintLine(FileN, "01  " & Format(TTJ(5), "0.00"))                                                      '62
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '63
        PrintLine(FileN, "00  バラスト材1(浮遊時)")                                                          '64
        PrintLine(FileN, "01  " & Format(TTJ(6), "0.00"))                                                      '65
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '66
        PrintLine(FileN, "00  バラスト材1(完成後)")                                                          '67
        PrintLine(FileN, "01  " & Format(TTJ(7), "0.00"))                                                      '68
        ' Ballast 2 reads TTJ(9) and TTJ(10). TTJ(8) is saved for the friction mat, so two records
        ' here do not follow array order.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '66
        PrintLine(FileN, "00  バラスト材2(浮遊時)")                                                           '67
        PrintLine(FileN, "01  " & Format(TTJ(9), "0.00"))                                                      '68
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '66
        PrintLine(FileN, "00  バラスト材2(完成後)")                                                           '67
        PrintLine(FileN, "01  " & Format(TTJ(10), "0.00"))                                                     '68
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '69
        PrintLine(FileN, "00  摩擦増大マット")                                                                '70
        PrintLine(FileN, "01  " & Format(TTJ(8), "0.00"))                                                      '71
        ' The fill's coefficient of earth pressure at rest, NDK, uses two decimals. For example,
        ' 0.6 prints 0.60 and 0.555 rounds to 0.56 under Format.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '72
        PrintLine(FileN, "00  ◎中詰静止土圧係数")                                                             '73
        PrintLine(FileN, "01  " & Format(NDK, "0.00"))                                                         '74

        ' TekSw is 1-based with three pitches. Slot 3 holds 20cm, so the labels are not in size
        ' order and the switch value does not grow with the pitch.
        Wstr(1) = "1:25cm"
        Wstr(2) = "2:30cm"
        Wstr(3) = "3:20cm"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '75
        PrintLine(FileN, "00  ◎鉄筋ピッチ(cm)")                                                               '76
        PrintLine(FileN, "01  " & Wstr(TekSw))                                                                     '77
        ' The moment division count and the bar diameter range share this group. Neither goes
        ' through a label table.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '75
        PrintLine(FileN, "00  ◎モーメント分割数")                                                             '76
        ' MomentVN is concatenated as it is, so 10 prints as 10分割.
        PrintLine(FileN, "01  " & MomentVN & "分割")                                                            '77
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '78
        PrintLine(FileN, "00  ◎使用鉄筋径")                                                                   '79
        ' The bar range prints as D, Soe(KMin), ～D, Soe(KMax), with KMin and KMax indexing Soe.
        PrintLine(FileN, "01  " & "D" & Soe(KMin) & "～D" & Soe(KMax))                                        '80

        ' The wall-name group prints the user's names exactly as stored. H2Name and H3Name
        ' reappear later as column titles and inside labels, so a change here shows up across the
        ' sheet.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '81
        PrintLine(FileN, "00    ◎壁の名称等")                                                                 '82
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '83
        PrintLine(FileN, "00  壁の名称①")                                                                     '84
        ' H1Name is read at slots 0 to 4. Slots 0 to 3 are the four wall names, and slot 4 is the
        ' name used when walls ② and ③ are combined.
        PrintLine(FileN, "01  " & H1Name(0))                                                                   '85
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '86
        PrintLine(FileN, "00  壁の名称②")                                                                     '87
        PrintLine(FileN, "01  " & H1Name(1))                                                                   '88
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '89
        PrintLine(FileN, "00  壁の名称③")                                                                     '90
        PrintLine(FileN, "01  " & H1Name(2))                                                                   '91
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '92
        PrintLine(FileN, "00  壁の名称④")                                                                     '93
        PrintLine(FileN, "01  " & H1Name(3))                                                                   '94
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '95
        PrintLine(FileN, "00  壁の名称②と③をまとめる場合")                                                    '96
        PrintLine(FileN, "01  " & H1Name(4))                                                                   '97
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '98
        ' H2Name(0) is the sea or outer side and H2Name(1) the land or inner side. These two
        ' strings label the columns of the uplift, reaction, other-force and standard-direction
        ' fatigue records.
        PrintLine(FileN, "00  海側／港外側")                                                                  '99
        PrintLine(FileN, "01  " & H2Name(0))                                                                   '100
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '101
        PrintLine(FileN, "00  陸側／港内側")                                                                  '102
        PrintLine(FileN, "01  " & H2Name(1))                                                                   '103
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '104
        ' H3Name(0) is the head side and H3Name(1) the trunk side. They title the head-direction
        ' fatigue blocks instead of H2Name.
        PrintLine(FileN, "00  堤頭側")                                                                        '105
        PrintLine(FileN, "01  " & H3Name(0))                                                                   '106
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '107
        PrintLine(FileN, "00  堤幹側")                                                                        '108
        PrintLine(FileN, "01  " & H3Name(1))                                                                   '109

        ' The wave crest and trough names are user text. Their M forms are appended to the uplift
        ' and reaction labels, so an empty M name leaves those labels with no wave part.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '110
        PrintLine(FileN, "00  波の山が作用する場合")                                                          '111
        ' Each entry prints the M and S variables joined by a comma. The state labels later use
        ' only the M form.
        PrintLine(FileN, "01  " & Mj波の山M & "," & Mj波の山S)                                                         '112
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '110
        PrintLine(FileN, "00  波の谷が作用する場合")                                                          '111
        PrintLine(FileN, "01  " & Mj波の谷M & "," & Mj波の谷S)                                                         '112

        ' MaruSw is 0-based with only two labels. Slots 0 and 1 are rewritten here, replacing the
        ' KeiExtendSw or head-side labels left in them.
        Wstr(0) = "四捨五入(JISの丸め規則B)"
        Wstr(1) = "五捨五入(JISの丸め規則A)"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '113
        PrintLine(FileN, "00  ◎丸めの方法")                                                                       '114
        PrintLine(FileN, "01  " & Wstr(MaruSw))                                                      '115

        ' The decimal settings for loads and moments print as the count followed by 桁. For
        ' example, KetaKSw = 2 writes 01  2桁.
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '113
        PrintLine(FileN, "00  ◎小数点以下桁数－荷重")                                                                       '114
        ' KetaKSw and KetaMSw are printed as the number itself with 桁 appended.
        PrintLine(FileN, "01  " & KetaKSw & "桁")                                                      '115

        PrintLine(FileN, "$0  CS1.pfm")                                                                        '113
        PrintLine(FileN, "00  ◎小数点以下桁数－モーメント")                                                                       '114
        PrintLine(FileN, "01  " & KetaMSw & "桁")                                                      '115

        ' The third design-condition group holds only 1-based switches, so every list in it
        ' rewrites slots from 1 upward and leaves slot 0 as the rounding list set it.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '116
        PrintLine(FileN, "00  －設計条件(3)－")                                                                '117
        ' 壁換算Sw chooses how the completed side wall load is converted: uniform, trapezoidal, or
        ' uniform inside with trapezoid outside.
        Wstr(1) = "1:等分布"
        Wstr(2) = "2:台形分布"
        Wstr(3) = "3:内部等分布、外部台形"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '46
        PrintLine(FileN, "00  ◎完成後側壁設計荷重換算")                                                       '47
        PrintLine(FileN, "01  " & Wstr(壁換算Sw))                                                                  '48
        ' 幅Sw chooses the acting width used for that conversion. Slot 3 combines width ① inside
        ' with ② outside, mirroring the third choice of 壁換算Sw.
        Wstr(1) = "1:①"
        Wstr(2) = "2:②"
        Wstr(3) = "3:内部①、外部②"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '118
        PrintLine(FileN, "00  ◎完成後側壁換算作用幅")                                                         '119
        PrintLine(FileN, "01  " & Wstr(幅Sw))                                                                      '120
        ' 荷重比較SSw picks how the design load is taken when wave pressure acts on the side wall: the
        ' maximum per span in one state, the maximum per point of action, or the maximum per span
        ' over two states.
        Wstr(1) = "1:スパン単位で最大１状態"
        Wstr(2) = "2:作用位置単位で最大"
        Wstr(3) = "3:スパン単位で最大２状態"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '121
        PrintLine(FileN, "00  ◎側壁波圧作用時、設計荷重の採用方法")                                           '122
        PrintLine(FileN, "01  " & Wstr(荷重比較SSw))                                                               '123
        ' Only slots 1 and 2 are rewritten. 波荷重Sw chooses between ignoring the wave pressure and
        ' setting the top to the wave-pressure top with the bottom at 0 when the total side wall
        ' load turns negative.
        Wstr(1) = "1:波圧を無視する"
        Wstr(2) = "2:上端＝波圧上端、下端＝0とする"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '124
        PrintLine(FileN, "00  ◎側壁波圧時合計荷重マイナス時")                                                 '125

        PrintLine(FileN, "01  " & Wstr(波荷重Sw))                                                                  '126

        ' ふたSw decides whether the lid weight is taken submerged (1) or in air (2) when the front
        ' water level is above the lid's underside.
        Wstr(1) = "1:ふた重量を水中重量で計算する"
        Wstr(2) = "2:ふた重量を空中重量で計算する"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '127
        PrintLine(FileN, "00  ◎前面水位＞ふた下標高時のふた重量")                                             '128
        PrintLine(FileN, "01  " & Wstr(ふたSw))                                                                    '129

        ' λSw chooses whether moment coefficients come from the nearest table for the side-length
        ' ratio (1) or from proportional interpolation between tables (2).
        Wstr(1) = "1:最も近い係数表を採用"
        Wstr(2) = "2:係数表を比例配分"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '130
        PrintLine(FileN, "00  ◎辺長比λとモーメント係数")                                                     '131
        PrintLine(FileN, "01  " & Wstr(λSw))                                                                       '132
        ' 四辺Sw is the longest 1-based list in this group and fills slots 1 to 5. It mixes
        ' three-edge fixed and four-edge fixed models, with coefficients either interpolated or
        ' calculated.
        Wstr(1) = "1:三辺固定のみ"
        Wstr(2) = "2:三辺＋四辺(係数比例配分)"
        Wstr(3) = "3:三辺＋四辺(係数計算値)"
        Wstr(4) = "4:四辺のみ(係数比例配分)"
        Wstr(5) = "5:四辺のみ(係数計算値)"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '133
        PrintLine(FileN, "00  ◎側壁波圧時のモーメント計算")                                                   '134
        PrintLine(FileN, "01  " & Wstr(四辺Sw))                                                                    '135

        ' 補正Sw picks normal or partial correction of the side wall corner moment on axis Ⅲ. Only
        ' slots 1 and 2 are rewritten, so slots 3 to 5 keep the 四辺Sw labels.
        Wstr(1) = "1:通常の補正"
        Wstr(2) = "2:部分補正"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '136
        PrintLine(FileN, "00  ◎側壁隅角部のモーメント補正(Ⅲ軸)")                                              '137
        PrintLine(FileN, "01  " & Wstr(補正Sw))                                                                    '138

        ' Design conditions (4) opens with $1 L1.pfm, whereas groups (2), (3) and (5) open with $0
        ' L1.pfm.
        PrintLine(FileN, "$1  L1.pfm")                                                                        '178
        PrintLine(FileN, "00  －設計条件(4)－")                                                                '179

        ' These three labels repeat the 荷重比較SSw list. They have to be written again because 四辺Sw
        ' and 補正Sw have since replaced slots 1 to 3.
        Wstr(1) = "1:スパン単位で最大１状態"
        Wstr(2) = "2:作用位置単位で最大"
        Wstr(3) = "3:スパン単位で最大２状態"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '46
        PrintLine(FileN, "00  ◎底版設計荷重の採用方法")                                                       '47
        PrintLine(FileN, "01  " & Wstr(荷重比較TSw))                                                               '48

        ' 凸TSw and 凸FSw use the same four labels for the convex part of a combined load. The list
        ' is written again before 凸FSw, even though nothing between the two uses changes those
        ' slots.
        Wstr(1) = "1:凸部分の等分布荷重"
        Wstr(2) = "2:凸部分を近いスパンに振る"
        Wstr(3) = "3:凸部分を無視する"
        Wstr(4) = "4:凸部分にも通常の換算方法を適用"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '46
        PrintLine(FileN, "00  ◎合成荷重凸分の処理－底版")                                                       '47
        PrintLine(FileN, "01  " & Wstr(凸TSw))                                                                         '48

        Wstr(1) = "1:凸部分の等分布荷重"
        Wstr(2) = "2:凸部分を近いスパンに振る"
        Wstr(3) = "3:凸部分を無視する"
        Wstr(4) = "4:凸部分にも通常の換算方法を適用"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '46
        PrintLine(FileN, "00  ◎合成荷重凸分の処理－フーチング")                                                       '47
        PrintLine(FileN, "01  " & Wstr(凸FSw))                                                                         '48

        ' 底換算Sw is 0-based. 0 converts the combined load at its change points to a trapezoidal
        ' load, and 1 converts it to a uniform load. Slots 2 to 4 still hold the convex-part
        ' labels.
        Wstr(0) = "0:台形荷重に換算"
        Wstr(1) = "1:等分布荷重に換算"

        PrintLine(FileN, "$0  CS1.pfm")                                                                        '19
        PrintLine(FileN, "00  ◎合成荷重変化点の換算")                                                         '20
        PrintLine(FileN, "01  " & Wstr(底換算Sw))                                                                  '21

        ' The two 摩Sw formulas differ only in whether the mat thickness is taken off draft plus
        ' freeboard before multiplying by the seawater unit weight.
        Wstr(1) = "1:(喫水高+余裕高)x海水単重"
        Wstr(2) = "2:(喫水高+余裕高-マット厚)x海水単重"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '22
        PrintLine(FileN, "00  ◎摩擦増大ﾏｯﾄ考慮時の浮遊時静水圧－底版")                                        '23
        PrintLine(FileN, "01  " & Wstr(摩Sw))                                                                      '71

        ' 摩完底Sw is 0-based. 0 includes the friction mat weight in the completed slab self-weight,
        ' and 1 leaves it out.
        Wstr(0) = "0:摩擦増大マット重量を考慮する"
        Wstr(1) = "1:摩擦増大マット重量を考慮しない"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '11
        PrintLine(FileN, "00  ◎摩擦増大ﾏｯﾄ考慮時の完成後自重－底版")                                         '12
        PrintLine(FileN, "01  " & Wstr(摩完底Sw))                                                                  '13

        ' FSSw selects the footing shear section: the wall face (1), or half the root height in
        ' front of the wall face (2 and 3), with choice 3 following the standard specification.
        Wstr(1) = "1:壁前面"
        Wstr(2) = "2:壁前面から付根高/2"
        Wstr(3) = "3:壁前面から付根高/2(標準示方書)"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '139
        PrintLine(FileN, "00  ◎フーチングせん断力の検討断面")                                                 '140
        PrintLine(FileN, "01  " & Wstr(FSSw))                                                                      '141

        ' 底配筋順Sw records which slab bar direction is outermost: perpendicular to the face line (1)
        ' or parallel to it (2).
        Wstr(1) = "1:法線直角方向鉄筋が外側"
        Wstr(2) = "2:法線平行方向鉄筋が外側"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '142
        PrintLine(FileN, "00  ◎底版鉄筋の配筋順")                                                             '143
        PrintLine(FileN, "01  " & Wstr(底配筋順Sw))                                                                '172

        ' FuDSw is 0-based. It applies when the footing slope is steeper than 1:3 and chooses tip
        ' height plus one third of the distance from the tip (0) or the root height (1) as the
        ' effective height.
        Wstr(0) = "0:ﾌｰﾁﾝｸﾞ先端高+先端からの距離/3"
        Wstr(1) = "1:ﾌｰﾁﾝｸﾞ付根高"
        PrintLine(FileN, "$0  CS1.pfm")                                                                        '42
        PrintLine(FileN, "00  ◎ﾌｰﾁﾝｸﾞ有効高さ(傾き1:3超)")                                                    '43
        PrintLine(FileN, "01  " & Wstr(FuDSw))                                                                    '44


        ' The fifth design-condition group covers the pull-out checks between partitions, slab and
        ' side walls, the Ly selection and the related room picks.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '183
        PrintLine(FileN, "00  －設計条件(5)－")                                                               '184

        ' NukeKSw picks the pull-out load: the largest downward load (1) or the largest average of
        ' the loads on both sides of a span (2).
        Wstr(1) = "1:下向き最大荷重"
        Wstr(2) = "2:スパン両側の平均荷重の最大"
        PrintLine(FileN, "$0  CS1.pfm")                                                                       '185
        PrintLine(FileN, "00  ◎隔壁－底版の抜け出し荷重")                                                     '186
        PrintLine(FileN, "01  " & Wstr(NukeKSw))                                                                  '187


        ' NukeRSw sets the pull-out range for the vertical bars: only the bonded part at the slab
        ' (1) or the whole partition (2).
        Wstr(1) = "1:底版との付着部のみ"
        Wstr(2) = "2:隔壁全体"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '188
        PrintLine(FileN, "00  ◎隔壁－底版の抜け出しの作用範囲(鉛直筋)")                                      '189
        PrintLine(FileN, "01  " & Wstr(NukeRSw))                                                                  '190

        ' NukeL2Sw is 0-based. It places the partition–side wall pull-out check at the slab centre
        ' line (0) or at L/2 from the slab centre (1).
        Wstr(0) = "0:底版中心線"
        Wstr(1) = "1:底版中心からL/2"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '191
        PrintLine(FileN, "00  ◎隔壁－側壁の抜け出し作用力の検討位置")                                      '192
        PrintLine(FileN, "01  " & Wstr(NukeL2Sw))                                                                  '193

        ' 側MSw decides whether pressure parallel to the face line is included in the corner Ⅲ
        ' moment of the perpendicular side wall.
        Wstr(1) = "1:法平方向波圧(土圧)を考慮する"
        Wstr(2) = "2:法平方向波圧(土圧)を考慮しない"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '194
        PrintLine(FileN, "00  ◎法直側壁隅角部Ⅲのモーメント")                                      '195
        PrintLine(FileN, "01  " & Wstr(側MSw))                                                            '196

        ' 内部水圧Sw is 0-based, but these labels are in slots 1 and 2, and the +1 below bridges the
        ' gap. 内部水圧Sw = 0 prints 1:L.W.Lとの水位差, and 1 prints 2:H.W.Lとの水位差.
        Wstr(1) = "1:L.W.Lとの水位差"
        Wstr(2) = "2:H.W.Lとの水位差"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '197
        PrintLine(FileN, "00  ◎法平側壁陸側の内部水圧(係船岸)")                                      '198
        PrintLine(FileN, "01  " & Wstr(内部水圧Sw + 1))                                                      '199

        ' LySelSw is 0-based with three choices. Only choice 2, individual selection, writes the
        ' extra pair of room records below.
        Wstr(0) = "0:最大の室幅(従来)"
        Wstr(1) = "1:最小の室幅"
        Wstr(2) = "2:個別指定"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
        PrintLine(FileN, "00  ◎モーメント計算時のLy")                                      '92
        PrintLine(FileN, "01  " & Wstr(LySelSw))                                                            '93

        ' This block opens only for individual selection (LySelSw = 2) and reads slot 2 of
        ' LySelNumA and LySelNum1. The stored room index picks from A–H or 1–8, so it must be 0–7.
        If LySelSw = 2 Then
            Wstr(0) = "0:A室"
            Wstr(1) = "1:B室"
            Wstr(2) = "2:C室"
            Wstr(3) = "3:D室"
            Wstr(4) = "4:E室"
            Wstr(5) = "5:F室"
            Wstr(6) = "6:G室"
            Wstr(7) = "7:H室"
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
            PrintLine(FileN, "00  個別指定－法直方向検討時")                                      '92
            ' Example: LySelNumA(2) = 3 prints 3:D室.
            PrintLine(FileN, "01  " & Wstr(LySelNumA(2)))                                                            '93

            ' In the direction parallel to the face line rooms are numbered 1室 to 8室, while the
            ' perpendicular direction uses letters A to H. The same two label sets appear again in
            ' the next block.
            Wstr(0) = "0:1室"
            Wstr(1) = "1:2室"
            Wstr(2) = "2:3室"
            Wstr(3) = "3:4室"
            Wstr(4) = "4:5室"
            Wstr(5) = "5:6室"
            Wstr(6) = "6:7室"
            Wstr(7) = "7:8室"
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
            PrintLine(FileN, "00  個別指定－法平方向検討時")                                      '92
            PrintLine(FileN, "01  " & Wstr(LySelNum1(2)))                                                            '93
        End If

        ' NukeWLXYSw is 0-based. Automatic calculation (0) writes nothing more, and individual
        ' selection (1) adds the two room records below.
        Wstr(0) = "0:自動計算"
        Wstr(1) = "1:個別指定"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
        PrintLine(FileN, "00  ◎隔壁－底版抜け出し要LXLY")                                      '92
        PrintLine(FileN, "01  " & Wstr(NukeWLXYSw))                                                            '93

        ' This follows the same pattern: the block opens at NukeWLXYSw = 1 and reads slot 1 of
        ' each selection array, so each stored index must be 0–7.
        If NukeWLXYSw = 1 Then
            Wstr(0) = "0:A室"
            Wstr(1) = "1:B室"
            Wstr(2) = "2:C室"
            Wstr(3) = "3:D室"
            Wstr(4) = "4:E室"
            Wstr(5) = "5:F室"
            Wstr(6) = "6:G室"
            Wstr(7) = "7:H室"
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
            PrintLine(FileN, "00  個別指定－法直方向検討時")                                      '92
            ' Example: NukeWSelNumA(1) = 0 prints 0:A室. This block reads slot 1 of the selection
            ' arrays, while the Ly block above reads slot 2.
            PrintLine(FileN, "01  " & Wstr(NukeWSelNumA(1)))                                                            '93

            Wstr(0) = "0:1室"
            Wstr(1) = "1:2室"
            Wstr(2) = "2:3室"
            Wstr(3) = "3:4室"
            Wstr(4) = "4:5室"
            Wstr(5) = "5:6室"
            Wstr(6) = "6:7室"
            Wstr(7) = "7:8室"
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
            PrintLine(FileN, "00  個別指定－法平方向検討時")                                      '92
            PrintLine(FileN, "01  " & Wstr(NukeWSelNum1(1)))                                                            '93
        End If

        ' NukeWLxAveSw is 0-based: 0 keeps LX as found, and 1 takes LX as the average span.
        Wstr(0) = "0:しない"
        Wstr(1) = "1:する"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '11
        PrintLine(FileN, "00  LXを平均スパンとする")                                      '12
        PrintLine(FileN, "01  " & Wstr(NukeWLxAveSw))                                                            '13
        ' This is a row-count record (cRow) written before the next section; each $R record
        ' carries its own count.
        PrintLine(FileN, "$R  10")                                                                             'cRow
        ' The sixth group starts with the CSハンチ3.pfm flag form and continues with the display
        ' settings.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '183
        PrintLine(FileN, "00  －設計条件(6)－")                                                               '184
        ' No 00 label is written for CSハンチ3.pfm. Its fields are only the ○ and × flags, under the
        ' codes listed in the bit mapping.
        PrintLine(FileN, "$0  CSハンチ3.pfm")                                                                       '197

        ' H3Sw is a bit set, and each bit is written as ○ (set) or × (clear) under its own field
        ' code of CSハンチ3.pfm. Bits 1 to 4096 map in order to codes 62 to 74, 8192 maps to 75,
        ' 16384 and 32768 map to 20 and 21, and 65536, 131072, 262144 and 524288 map to 50, 51, 52
        ' and 53. All eighteen codes are written every time, and bits outside these values are
        ' ignored. Example: H3Sw = 65541 (65536 + 4 + 1) marks 62, 64 and 50 with ○ and the other
        ' fifteen codes with ×.
        If (H3Sw And 1) > 0 Then
            PrintLine(FileN, "62  ○")                                                       '213

        Else
            PrintLine(FileN, "62  ×")                                                       '213

        End If
        ' Each test is And with one power of two followed by > 0, so the result is either 0 or the
        ' mask itself. Bits in H3Sw never interact.
        If (H3Sw And 2) > 0 Then
            PrintLine(FileN, "63  ○")                                                       '213

        Else
            PrintLine(FileN, "63  ×")                                                       '213

        End If
        If (H3Sw And 4) > 0 Then
            PrintLine(FileN, "64  ○")                                                       '213

        Else
            PrintLine(FileN, "64  ×")                                                       '213

        End If
        If (H3Sw And 8) > 0 Then
            PrintLine(FileN, "65  ○")                                                       '213

        Else
            PrintLine(FileN, "65  ×")                                                       '213

        End If
        If (H3Sw And 16) > 0 Then
            PrintLine(FileN, "66  ○")                                                       '213

        Else
            PrintLine(FileN, "66  ×")                                                       '213

        End If
        If (H3Sw And 32) > 0 Then
            PrintLine(FileN, "67  ○")                                                       '213

        Else
            PrintLine(FileN, "67  ×")                                                       '213

        End If
        If (H3Sw And 64) > 0 Then
            PrintLine(FileN, "68  ○")                                                       '213

        Else
            PrintLine(FileN, "68  ×")                                                       '213

        End If

        If (H3Sw And 128) > 0 Then
            PrintLine(FileN, "69  ○")                                                       '213

        Else
            PrintLine(FileN, "69  ×")                                                       '213

        End If

        If (H3Sw And 256) > 0 Then
            PrintLine(FileN, "70  ○")                                                       '213

        Else
            PrintLine(FileN, "70  ×")                                                       '213

        End If

        If (H3Sw And 512) > 0 Then
            PrintLine(FileN, "71  ○")                                                       '213

        Else
            PrintLine(FileN, "71  ×")                                                       '213

        End If

        If (H3Sw And 1024) > 0 Then
            PrintLine(FileN, "72  ○")                                                       '213

        Else
            PrintLine(FileN, "72  ×")                                                       '213

        End If

        If (H3Sw And 2048) > 0 Then
            PrintLine(FileN, "73  ○")                                                       '213

        Else
            PrintLine(FileN, "73  ×")                                                       '213

        End If

        If (H3Sw And 4096) > 0 Then
            PrintLine(FileN, "74  ○")                                                       '213

        Else
            PrintLine(FileN, "74  ×")                                                       '213

        End If

        ' This test sits between the 4096 and 8192 checks yet writes code 50, so the record order
        ' of the ○/× lines does not follow code order. When reordering or adding bits, keep each
        ' mask paired with its own code.
        If (H3Sw And 65536) > 0 Then
            PrintLine(FileN, "50  ○")                                                       '213

        Else
            PrintLine(FileN, "50  ×")                                                       '213

        End If

        If (H3Sw And 8192) > 0 Then
            PrintLine(FileN, "75  ○")                                                       '213

        Else
            PrintLine(FileN, "75  ×")                                                       '213

        End If

        If (H3Sw And 131072) > 0 Then
            PrintLine(FileN, "51  ○")                                                       '213

        Else
            PrintLine(FileN, "51  ×")                                                       '213

        End If

        If (H3Sw And 262144) > 0 Then
            PrintLine(FileN, "52  ○")                                                       '213

        Else
            PrintLine(FileN, "52  ×")                                                       '213

        End If

        If (H3Sw And 524288) > 0 Then
            PrintLine(FileN, "53  ○")                                                       '213

        Else
            PrintLine(FileN, "53  ×")                                                       '213

        End If

        ' 16384 and 32768 are tested last, yet they write the lowest codes, 20 and 21, after codes
        ' 51 to 53.
        If (H3Sw And 16384) > 0 Then
            PrintLine(FileN, "20  ○")                                                       '213

        Else
            PrintLine(FileN, "20  ×")                                                       '213

        End If
        If (H3Sw And 32768) > 0 Then
            PrintLine(FileN, "21  ○")                                                       '213

        Else
            PrintLine(FileN, "21  ×")                                                       '213

        End If

        ' ZoSw is 1-based. It decides whether the moment summary shows which state governed.
        Wstr(1) = "1:表示する"
        Wstr(2) = "2:表示しない"
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '11
        PrintLine(FileN, "00  ◎モーメント総括に状態表示")                                      '12
        PrintLine(FileN, "01  " & Wstr(ZoSw))                                                            '13

        ' MojiSw sets the size of the load values in the load diagrams: standard 100% (1) or
        ' slightly larger 120% (2).
        Wstr(1) = "1:標準(100%)"
        Wstr(2) = "2:やや大きめ(120%)"
        PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
        PrintLine(FileN, "00  ◎荷重図－荷重値の文字サイズ")                                             '7
        PrintLine(FileN, "01  " & Wstr(MojiSw))                     '17

        ' YokoSw is 0-based. It places the title on the left (0) or turns choice 1 through 180
        ' degrees (1) for diagrams drawn sideways.
        Wstr(0) = "0:タイトル左"
        Wstr(1) = "1:1を180度回転"
        PrintLine(FileN, "$0  CS1.pfm")                                                           '87
        PrintLine(FileN, "00  ◎荷重図－横向きの図の表示方法")                                             '88
        PrintLine(FileN, "01  " & Wstr(YokoSw))                     '89

        ' TeiZuSw is 0-based. It picks standard (0) or double (1) text size in the slab bar
        ' arrangement results.
        Wstr(0) = "0:標準(100%)"
        Wstr(1) = "1:大きめ(200%)"
        PrintLine(FileN, "$0  CS1.pfm")                                                           '87
        PrintLine(FileN, "00  ◎配筋結果－底版の文字サイズ")                                             '88
        PrintLine(FileN, "01  " & Wstr(TeiZuSw))                     '89


        ' A second row-count record, this time 9, comes before the heading of the added partition
        ' self-weight table.
        PrintLine(FileN, "$R  9") 'cRow


        ' The heading for loads added to the partition self-weight appears in every run. The table
        ' below it is not tied to any switch.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '81
        PrintLine(FileN, "00    ◎隔壁自重に追加する荷重(kN/m$U2$Z)")
        PrintLine(FileN, "$0  CS隔室1.pfm")                                                                        '83

        ' Eight rooms are always written, regardless of RNumA. Codes 00–07 take column 0 of
        ' Extra自重改 and codes 10–17 take column 1. Format "00" pads the code, so I = 3 writes codes
        ' 03 and 13.
        For I = 0 To 7
            ' Format "0.000" prints every slot, rooms past RNumA included, with whatever Extra自重改
            ' holds. For example, 0 prints 0.000 and 1.25 prints 1.250.
            PrintLine(FileN, Format(I, "00") & "  " & Format(Extra自重改(I, 0), "0.000")) '186
            PrintLine(FileN, Format(I + 10, "00") & "  " & Format(Extra自重改(I, 1), "0.000")) '186
        Next

        ' Allowable stresses and the two allowable-only switches print only for 設計Sw = 0. The
        ' limit state block prints only for 設計Sw = 1.
        If 設計Sw = 0 Then
            ' The allowable block opens with a $0 sub-heading, whereas the limit state block below
            ' opens with $1.
            PrintLine(FileN, "$0  L1.pfm")                                                                        '81
            PrintLine(FileN, "00  －許容－")                                                                      '82

            PrintLine(FileN, "$0  L1.pfm")                                                                   '83
            PrintLine(FileN, "00    ◎許容応力度(N/mm$U2$Z)")                                             '84
            ' gKOK is read at slots 1 to 4: steel, concrete, shear without shear reinforcement,
            ' and shear with it. The two stresses print with one decimal and the two shear values
            ' with two, so 0.36 prints 0.36.
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '85
            PrintLine(FileN, "00  鉄筋(σsa)")                                                                '86
            PrintLine(FileN, "01  " & Format(gKOK(1), "0.0"))                                                '87
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '88
            PrintLine(FileN, "00  コンクリート(σca)")                                                                '89
            PrintLine(FileN, "01  " & Format(gKOK(2), "0.0"))                                                '90
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
            PrintLine(FileN, "00  せん断－せん断補強筋を考慮しない(τa１)")                                                              '92
            PrintLine(FileN, "01  " & Format(gKOK(3), "0.00"))                                               '93
            PrintLine(FileN, "$0  CS1.pfm")                                                                      '91
            PrintLine(FileN, "00  せん断－せん断補強筋を考慮する(τa２)")                                                              '92
            PrintLine(FileN, "01  " & Format(gKOK(4), "0.00"))                                               '93

            ' 据付Sw sets whether the partition load at placement is converted to a long-term load
            ' (1) or not (2).
            Wstr(1) = "1:長期荷重に換算する"
            Wstr(2) = "2:換算しない"
            PrintLine(FileN, "$0  CS1.pfm")                                                                       '45
            PrintLine(FileN, "00  ◎据付時隔壁の荷重")                                           '46
            PrintLine(FileN, "01  " & Wstr(据付Sw))                                                    '47

            ' 静Sw is 1-based, with 1 for check and 2 for skip. Its limit state counterpart,
            ' 底永続検討Sw, uses 0 and 1 instead.
            Wstr(1) = "1:検討する"
            Wstr(2) = "2:検討しない"
            PrintLine(FileN, "$0  CS1.pfm")                                                                       '45
            PrintLine(FileN, "00  ◎静穏時の検討(底版、フーチング)")                                           '46
            PrintLine(FileN, "01  " & Wstr(静Sw))                                                    '47

        End If

        ' 設計Sw is tested separately against 0 and 1, so a value outside those two writes neither
        ' block and goes straight to the $R 5 record.
        If 設計Sw = 1 Then
            PrintLine(FileN, "$1  L1.pfm")                                                                      '6
            PrintLine(FileN, "00  －限界(1)－")                                                                '7
            ' The three material strengths print with one decimal. For example, 345 prints 345.0.
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎鉄筋の引張降伏強度f'yk(N/mm$U2$Z)    ")                    '7
            PrintLine(FileN, "01  " & Format(Fyk, "0.0"))                    '8

            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎鉄筋の引張強度fuk(N/mm$U2$Z)    ")                    '7
            PrintLine(FileN, "01  " & Format(Fuk, "0.0"))                    '8

            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎コンクリート圧縮降伏強度f'ck(N/mm$U2$Z)    ")                    '7
            PrintLine(FileN, "01  " & Format(FCK, "0.0"))                    '8

            ' The two Wlim coefficients use four decimals. For example, 0.005 prints 0.0050 and
            ' 0.0035 prints 0.0035.
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎Wlimの係数－下(外)")                    '7
            PrintLine(FileN, "01  " & Format(WkSoto, "0.0000"))                    '8

            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎Wlimの係数－上(内)")                    '7
            PrintLine(FileN, "01  " & Format(WkUti, "0.0000"))                    '8

            ' The $R 4 count comes before the εφ group, which has four members: side wall, slab,
            ' footing and partition.
            PrintLine(FileN, "$R  4") 'cRow
            PrintLine(FileN, "$0  L1.pfm")                                                                     '6
            PrintLine(FileN, "00    ◎εφ")                    '7
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  側壁")                    '7
            ' The side wall and the slab each print two values on one row, outer then inner and
            ' lower then upper. With five decimals, 0.00015 prints 0.00015 and 0.0001 prints
            ' 0.00010.
            PrintLine(FileN, "01  " & "外側 " & Format(EφS(0), "0.00000") & "、内側 " & Format(EφS(1), "0.00000"))                    '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  底版")                    '7
            PrintLine(FileN, "01  " & "下側 " & Format(EφT(0), "0.00000") & "、上側 " & Format(EφT(1), "0.00000"))                    '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  フーチング")                    '7
            PrintLine(FileN, "01  " & Format(EφF, "0.00000"))                    '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  隔壁")                    '7
            PrintLine(FileN, "01  " & Format(EφK, "0.00000"))                    '8

            ' Both Young's moduli are in kN/mm² with one decimal. For example, 200 prints 200.0
            ' and 28 prints 28.0.
            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎ヤング係数Es:鉄筋(kN/mm$U2$Z)    ")                    '7
            PrintLine(FileN, "01  " & Format(Es, "0.0"))                    '8

            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
            PrintLine(FileN, "00  ◎ヤング係数Ec:コンクリート(kN/mm$U2$Z)    ")                    '7
            PrintLine(FileN, "01  " & Format(Ec, "0.0"))                    '8

            ' 米Sw is 0-based with three choices for when the ※ mark is shown. Choice 2 turns the
            ' mark off.
            Wstr(0) = "0:使用性で決定"
            Wstr(1) = "1:断面破壊安全率＜使用性ひび割れ比"
            Wstr(2) = "2:表示しない"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎※マーク表示のルール")                                             '7
            PrintLine(FileN, "01  " & Wstr(米Sw))                     '17
            ' The $R 2 record comes before the serviceability limit on the rebar stress increase,
            ' a group made of one heading and one value.
            PrintLine(FileN, "$R  2") 'cRow
            PrintLine(FileN, "$0  L1.pfm")                                                                     '6
            PrintLine(FileN, "00    ◎使用性－鉄筋応力度の増加量の制限値(N/mm$U2$Z)")                    '7
            ' This form gets a value in field 01 with no 00 label; the heading comes from the
            ' L1.pfm record before it.
            PrintLine(FileN, "$0  CS1.pfm")                                                                   '6
            PrintLine(FileN, "01  " & Format(ZseSeigenti, "0.0"))         '9
            ' The $R 3 record comes before the K2 group, which has a heading and the two footing
            ' values.
            PrintLine(FileN, "$R  3") 'cRow
            PrintLine(FileN, "$0  L1.pfm")                                                                     '6
            PrintLine(FileN, "00    ◎使用性－変動荷重の頻度の影響を考慮するための係数K2")                    '7
            ' NewK2 is read at slot 0 for the outer (sea) footing and slot 1 for the inner (land)
            ' footing, each with one decimal.
            PrintLine(FileN, "$0  CS1.pfm")                                                                   '6
            PrintLine(FileN, "00  港外側(海側)フーチングのK2")                    '7
            PrintLine(FileN, "01  " & Format(NewK2(0), "0.0"))         '9
            PrintLine(FileN, "$0  CS1.pfm")                                                                   '6
            PrintLine(FileN, "00  港内側(陸側)フーチングのK2")                    '7
            PrintLine(FileN, "01  " & Format(NewK2(1), "0.0"))         '9
            ' CSw sets the cover C used in Wlim: the entered value (1) or the minimum cover (2).
            Wstr(1) = "1:入力値"
            Wstr(2) = "2:最小かぶり"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎使用性WlimのかぶりC")                                             '7
            PrintLine(FileN, "01  " & Wstr(CSw))                     '17
            ' 交Sw is used for fatigue when σc alternates. It either sets σp to 0 (1) or keeps it
            ' (2).
            Wstr(1) = "1:σpを0とする"
            Wstr(2) = "2:σpを0としない"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎疲労破壊－σcが交番する場合")                                             '7
            PrintLine(FileN, "01  " & Wstr(交Sw))                     '17

            ' φSw picks which bar diameter the fatigue check uses: the smaller, the larger, or the
            ' main bar's.
            Wstr(1) = "1:小さい方の径を採用"
            Wstr(2) = "2:大きい方の径を採用"
            Wstr(3) = "3:主筋の径を採用"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎疲労破壊－φの採用ルール１")                                             '7
            PrintLine(FileN, "01  " & Wstr(φSw))

            ' 鉄Sw sets whether that diameter is the nominal diameter (1) or the designation size
            ' (2).
            Wstr(1) = "1:公称直径"
            Wstr(2) = "2:呼び径"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎疲労破壊－φの採用ルール２")                                             '7
            PrintLine(FileN, "01  " & Wstr(鉄Sw))

            ' The second limit state group holds K2, the wave height choices, the permanent-state
            ' check, the unbalanced moment correction and the footing shear method.
            PrintLine(FileN, "$0  L1.pfm")                                                                     '6
            PrintLine(FileN, "00  －限界(2)－")              '7

            Wstr(0) = "0:内部で計算"
            ' K2Value is embedded in the label before K2Sw is tested. For example, 1.5 prints
            ' 1:入力値を使用(1.50) when K2Sw = 1.
            Wstr(1) = "1:入力値を使用(" & Format(K2Value, "0.00") & ")"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎ひび割れ幅算定式中のK2")                                             '7
            PrintLine(FileN, "01  " & Wstr(K2Sw))        '7

            ' HDSw and HD_HSw use the same two labels. One sets the wave height added to the front
            ' water level for the side walls in general, and the other for the fatigue check.
            Wstr(0) = "0:H$S1/3$Z/2"
            Wstr(1) = "1:H$Smax$Z/3"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎側壁の前面水位に考慮する波高")                                             '7
            PrintLine(FileN, "01  " & Wstr(HDSw))

            Wstr(0) = "0:H$S1/3$Z/2"
            Wstr(1) = "1:H$Smax$Z/3"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎側壁の前面水位に考慮する波高－疲労破壊")                                             '7
            PrintLine(FileN, "01  " & Wstr(HD_HSw))

            ' 底永続検討Sw is 0-based: 0 skips and 1 runs the permanent-state check of the slab and
            ' footing.
            Wstr(0) = "0:しない"
            Wstr(1) = "1:する"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎永続状態の検討(底版、フーチング)")                                             '7
            PrintLine(FileN, "01  " & Wstr(底永続検討Sw))

            ' MHoseiSw is 0-based with three levels. Each level corrects more states than the
            ' last: none, then floating and calm, then floating, calm and wave trough.
            Wstr(0) = "0:補正しない"
            Wstr(1) = "1:浮遊時、静穏時を補正"
            Wstr(2) = "2:浮遊時、静穏時、波の谷作用時を補正"

            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎不釣り合いモーメント補正")                                             '7
            PrintLine(FileN, "01  " & Wstr(MHoseiSw))

            ' せん断Sw is 0-based. Choice 0 treats the footing as a bar member, and choices 1 and 2
            ' treat it as a deep beam under the 2002 or 2022 specification.
            Wstr(0) = "0:棒部材として検討"
            Wstr(1) = "1:ﾃﾞｨｰﾌﾟﾋﾞｰﾑ(示方書2002)として検討"
            Wstr(2) = "2:ﾃﾞｨｰﾌﾟﾋﾞｰﾑ(示方書2022)として検討"

            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎フーチングのせん断力の検討")                                             '7
            PrintLine(FileN, "01  " & Wstr(せん断Sw))

            ' Shear-crack evaluation is listed only when the footing shear uses the 2022 deep beam
            ' option (せん断Sw = 2).
            If せん断Sw = 2 Then

                Wstr(0) = "0:実施しない"
                Wstr(1) = "1:棒部材式(Vcd基準)による参考値を表示する"
                PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
                PrintLine(FileN, "00  ◎せん断ひび割れ評価")                                             '7
                PrintLine(FileN, "01  " & Wstr(せん断ひび割れと疲労評価Sw))

            End If

        End If

        ' This $R 5 record is written whatever the design method, after both conditional blocks
        ' have finished.
        PrintLine(FileN, "$R  5") 'cRow

#End Region
        ' The dimensions section starts here. All values in it come from gKJotan, gKKatan, gAtu,
        ' RSzA, RSz1, gKaburi and the PlusY variables.
        PrintLine(FileN, "$1  L1.pfm")                                                                        '7
        PrintLine(FileN, "00  【堤体寸法】")                                                                   '8
#Region "寸法1"
        PrintLine(FileN, "$0  L1.pfm")                                                                        '9
        PrintLine(FileN, "00  －寸法(1)－")                                                                   '10
        PrintLine(FileN, "$0  L1.pfm")                                                                        '11
        PrintLine(FileN, "00    ◎堤体－標高(m)")                                                              '12
        PrintLine(FileN, "$0  CS1.pfm")                                                                       '13
        ' The caisson top and bottom are the only elevations in this group, and both use the
        ' signed eight-character format.
        PrintLine(FileN, "00  ケーソン天端")                                                                 '14
        ' This is a three-section format (positive; negative; zero), right-aligned in eight
        ' characters. 3.5 gives "  +3.500", -12.25 gives " -12.250", and a value that rounds to
        ' 0.000 gives "  ±0.000".
        PrintLine(FileN, "01  " & String.Format("{0,8:+0.000;-0.000;±0.000}", gKJotan))                        '15
        PrintLine(FileN, "$0  CS1.pfm")                                                                       '13
        PrintLine(FileN, "00  ケーソン下端")                                                                 '14
        PrintLine(FileN, "01  " & String.Format("{0,8:+0.000;-0.000;±0.000}", gKKatan))                        '15

        ' The thickness group is in metres with three decimals. For example, 0.4 prints 0.400.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '28
        PrintLine(FileN, "00    ◎厚さ(m)")                                                              '29
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '30
        PrintLine(FileN, "00  前壁")                                                                   '31
        PrintLine(FileN, "01  " & Format(gAtu.Mae, "0.000"))                                                   '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '33
        PrintLine(FileN, "00  後壁")                                                                   '34
        PrintLine(FileN, "01  " & Format(gAtu.Kou, "0.000"))                                                   '35
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '36
        PrintLine(FileN, "00  側壁")                                                                   '37
        PrintLine(FileN, "01  " & Format(gAtu.Soku, "0.000"))                                                   '38
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '39
        PrintLine(FileN, "00  隔壁")                                                                   '40
        PrintLine(FileN, "01  " & Format(gAtu.Kaku, "0.000"))                                                   '41
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '42
        PrintLine(FileN, "00  ハンチ")                                                                   '43
        PrintLine(FileN, "01  " & Format(gAtu.Hanti, "0.000"))                                                   '32
        ' The lid, fill, ballast, slab and mat thicknesses follow the wall thicknesses in the same
        ' form, each read from its own gAtu field.
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '30
        PrintLine(FileN, "00  ふた")                                                                  '31
        PrintLine(FileN, "01  " & Format(gAtu.Futa, "0.000"))                                                  '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '33
        PrintLine(FileN, "00  中詰砂")                                                                '34
        PrintLine(FileN, "01  " & Format(gAtu.Suna, "0.000"))                                                 '35
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '30
        PrintLine(FileN, "00  バラスト材1")                                                                  '31
        PrintLine(FileN, "01  " & Format(gAtu.Ballast1, "0.000"))                                                  '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '30
        PrintLine(FileN, "00  バラスト材2")                                                                  '31
        PrintLine(FileN, "01  " & Format(gAtu.Ballast2, "0.000"))                                                  '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '33
        PrintLine(FileN, "00  底版")                                                                '34
        PrintLine(FileN, "01  " & Format(gAtu.Tei, "0.000"))                                                 '35
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '30
        PrintLine(FileN, "00  摩擦増大マット")                                                                  '31
        PrintLine(FileN, "01  " & Format(gAtu.Mat, "0.000"))                                                  '32

        ' FuHaba, FuSen, FuTuke and FuHanti are read only at first index 0. The second index is 0
        ' for the sea side and 1 for the land side, and the two values are joined with 、. Example:
        ' widths 1.5 and 2 print 1.500、2.000.
        PrintLine(FileN, "$0  L1.pfm")                                                                        '28
        PrintLine(FileN, "00    ◎フーチング(m)")                                                              '29
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '30
        PrintLine(FileN, "00  幅     海側、陸側")                                                                   '31
        PrintLine(FileN, "01  " & Format(gAtu.FuHaba(0, 0), "0.000") & "、" & Format(gAtu.FuHaba(0, 1), "0.000"))                  '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '30
        PrintLine(FileN, "00  先端高 海側、陸側")                                                                   '31
        PrintLine(FileN, "01  " & Format(gAtu.FuSen(0, 0), "0.000") & "、" & Format(gAtu.FuSen(0, 1), "0.000"))                  '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '30
        PrintLine(FileN, "00  付根高 海側、陸側")                                                                   '31
        PrintLine(FileN, "01  " & Format(gAtu.FuTuke(0, 0), "0.000") & "、" & Format(gAtu.FuTuke(0, 1), "0.000"))                  '32
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '30
        PrintLine(FileN, "00  ハンチ 海側、陸側")                                                                   '31
        PrintLine(FileN, "01  " & Format(gAtu.FuHanti(0, 0), "0.000") & "、" & Format(gAtu.FuHanti(0, 1), "0.000"))                  '32

        ' The second dimensions group holds the room counts and the clear room sizes.
        PrintLine(FileN, "$0  L1.pfm")                                                                       '54
        PrintLine(FileN, "00  －寸法(2)－")                                                                   '55
        PrintLine(FileN, "$0  CS1.pfm")                                                                      '56
        PrintLine(FileN, "00  ◎室数")                                                               '57
        ' RNumA and RNum1 are concatenated as they are. For example, 3 and 2 print 法直方向:3、法平方向:2.
        ' RNumA bounds the room loops in the later slab load and other-force listings, and RNum1
        ' bounds the head-direction slab loads.
        PrintLine(FileN, "01  " & "法直方向:" & RNumA & "、" & "法平方向:" & RNum1)                          '58
        ' The $R 9 record comes before the clear-size table, which has a heading and one CS隔室1.pfm
        ' block.
        PrintLine(FileN, "$R  9") 'cRow

        PrintLine(FileN, "$0  L1.pfm")                                                                      '54
        PrintLine(FileN, "00    ◎内のり寸法(m)")                                                            '55

        PrintLine(FileN, "$0  CS隔室1.pfm")                                                                      '5
        ' This uses the same fixed eight-row layout: codes 00–07 hold RSzA and codes 10–17 hold
        ' RSz1. The layout does not depend on the room counts printed just before.
        For I = 0 To 7
            ' Example: RSzA(3) = 4.5 and RSz1(3) = 3 print 03  4.500 and 13  3.000.
            PrintLine(FileN, Format(I, "00") & "  " & Format(RSzA(I), "0.000")) '186
            PrintLine(FileN, Format(I + 10, "00") & "  " & Format(RSz1(I), "0.000")) '186
        Next

        ' The third dimensions group lists the covers, first the clear covers and then the centre
        ' covers.
        PrintLine(FileN, "$0  L1.pfm")                                                                      '54
        PrintLine(FileN, "00  －寸法(3)－")                                                                 '55
        PrintLine(FileN, "$0  L1.pfm")                                                                      '54
        PrintLine(FileN, "00    ◎純かぶり(cm)")                                                            '55
        ' The six clear covers are listed in fixed order: side wall outer and inner, slab lower
        ' and upper, footing lower and upper.
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '56
        PrintLine(FileN, "00  側壁外側")                                                              '57
        ' Covers are held in metres and printed in centimetres, so 0.075 prints as 7.5.
        PrintLine(FileN, "01  " & Format(gKaburi.SokuSt * 100, "0.0"))  '                        '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                     '56
        PrintLine(FileN, "00  側壁内側")                                                              '57
        PrintLine(FileN, "01  " & Format(gKaburi.SokuUt * 100, "0.0"))  '                        '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  底版下側")                                                         '57
        PrintLine(FileN, "01  " & Format(gKaburi.TeiDn * 100, "0.0"))  '                        '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  底版上側")                                                         '57
        PrintLine(FileN, "01  " & Format(gKaburi.TeiUp * 100, "0.0"))  '                        '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  フーチング下側")                                                         '57
        PrintLine(FileN, "01  " & Format(gKaburi.FuDn * 100, "0.0"))  '                        '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  フーチング上側")                                                         '57
        PrintLine(FileN, "01  " & Format(gKaburi.FuUp * 100, "0.0"))  '                        '58

        ' gKaburiKousaSw is 0-based. 0 derives the cross-side cover as clear cover plus addition A
        ' times 2, and 1 uses entered values.
        Wstr(0) = "0:純かぶり＋加算値Ax2(従来)"
        Wstr(1) = "1:入力値"
        PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
        PrintLine(FileN, "00  ◎交差側純かぶり(cm)")                                             '7
        PrintLine(FileN, "01  " & Wstr(gKaburiKousaSw))                     '17
        ' Cross-side covers are printed only when entered directly (gKaburiKousaSw = 1). With 0,
        ' only the rule in the label is shown. Only the side walls and the bottom slab have
        ' cross-side values.
        If (gKaburiKousaSw = 1) Then
            PrintLine(FileN, "$0  CS1.pfm")                                                                '6
            PrintLine(FileN, "00  側壁外側")                                                         '7
            PrintLine(FileN, "01  " & Format(gKaburi.SokuSt_Kousa * 100, "0.0"))  '                        '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                '6
            PrintLine(FileN, "00  側壁内側")                                                         '7
            PrintLine(FileN, "01  " & Format(gKaburi.SokuUt_Kousa * 100, "0.0"))  '                        '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                '6
            PrintLine(FileN, "00  底版下側")                                                         '7
            PrintLine(FileN, "01  " & Format(gKaburi.TeiDn_Kousa * 100, "0.0"))  '                        '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                '6
            PrintLine(FileN, "00  底版上側")                                                         '7
            PrintLine(FileN, "01  " & Format(gKaburi.TeiUp_Kousa * 100, "0.0"))  '                        '8
        End If


        PrintLine(FileN, "$0  L1.pfm")                                                                       '54
        ' The column titles for addition A and addition B are part of the heading text itself,
        ' spaced so that they sit above the two values of each row below.
        PrintLine(FileN, "00    ◎芯かぶり(cm)                            外側(加算値A)    、交差側(加算値B)")                                                           '55

        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  前壁外側")                                                         '57
        ' Element 0 is the outer value (addition A) and element 1 is the cross-side value
        ' (addition B), matching the column heading. The footing rows carry a single value.
        PrintLine(FileN, "01  " & Format(PlusY前壁外側(0), "0.0") & "              、" & Format(PlusY前壁外側(1), "0.0"))    '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  前壁内側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY前壁内側(0), "0.0") & "              、" & Format(PlusY前壁内側(1), "0.0"))     '58
        PrintLine(FileN, "$0  CS1.pfm")                                                               '56
        PrintLine(FileN, "00  後壁外側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY後壁外側(0), "0.0") & "              、" & Format(PlusY後壁外側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  後壁内側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY後壁内側(0), "0.0") & "              、" & Format(PlusY後壁内側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  側壁堤頭側外側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY側壁堤頭側外側(0), "0.0") & "              、" & Format(PlusY側壁堤頭側外側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  側壁堤頭側内側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY側壁堤頭側内側(0), "0.0") & "              、" & Format(PlusY側壁堤頭側内側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  側壁堤幹側外側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY側壁堤幹側外側(0), "0.0") & "              、" & Format(PlusY側壁堤幹側外側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  側壁堤幹側内側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY側壁堤幹側内側(0), "0.0") & "              、" & Format(PlusY側壁堤幹側内側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  底版下側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY底版下側(0), "0.0") & "              、" & Format(PlusY底版下側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  底版上側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusY底版上側(0), "0.0") & "              、" & Format(PlusY底版上側(1), "0.0"))
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        ' The footing rows print a single value with no 、 part. Their PlusY variables are plain
        ' values, not two-element arrays.
        PrintLine(FileN, "00  フーチング下側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusYフーチング下側, "0.0"))     '                          '58
        PrintLine(FileN, "$0  CS1.pfm")                                                                '56
        PrintLine(FileN, "00  フーチング上側")                                                         '57
        PrintLine(FileN, "01  " & Format(PlusYフーチング上側, "0.0"))     '                          '58

#End Region
        ' The external force section lists uplift, slab reaction, wave pressure, loading,
        ' surcharge, dynamic water pressure and the optional other force, in that order.
        PrintLine(FileN, "$1  L1.pfm")                                                                      '7
        PrintLine(FileN, "00  【外力】")                                                                       '8
#Region "外力"

        ' Uplift is skipped only for a quay using the compact pattern (係防Sw = 1 and KeiExtendSw =
        ' 0). A breakwater always lists it.
        If Not (係防Sw = 1 And KeiExtendSw = 0) Then
            PrintLine(FileN, "$0  L1.pfm")                                                                      '7
            PrintLine(FileN, "00  －揚圧力－")                                                                       '8
            ' YoSw is 0-based. It spreads uplift over the partitions without the footings (0) or
            ' over the whole slab with the footings (1).
            Wstr(0) = "0:隔壁全体(フーチング除く)"
            Wstr(1) = "1:底版全体(フーチング含む)"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎揚圧力の作用範囲")                                             '7
            PrintLine(FileN, "01  " & Wstr(YoSw))                     '17
            ' YoDaiSw sets the uplift shape: triangular (0) or trapezoidal (1).
            Wstr(0) = "0:三角形分布"
            Wstr(1) = "1:台形分布"
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎揚圧力の形状")                                             '7
            PrintLine(FileN, "01  " & Wstr(YoDaiSw))                     '17

            ' Both branches below write rows in CS1.pfm. The 01 value holds the two side values,
            ' each preceded by its H2Name.
            PrintLine(FileN, "$0  L1.pfm")                                                                     '6
            PrintLine(FileN, "00    ◎作用力(kN/m$U2$Z)")              '7
            If 係防Sw = 1 Then
                ' P1 is 1-based: 1 is ultimate (終局) and 2 is serviceability (使用). JYou caps it at
                ' 1 for allowable design, giving 2 surcharge cases × 3 tides = 6 rows, or 12 rows
                ' in limit state design. Labels read limit + surcharge + tide, e.g. 使用上載ありLWL.
                ' YoKei1 and YoKei2 are indexed (tide, surcharge, limit).
                Dim Str As String = ""
                Dim JYou As Integer = 1
                If 設計Sw = 1 Then JYou = 2
                ' Surcharge is the outer loop, tide the middle and the limit state the inner. In
                ' limit state design the rows run 終局上載なしHWL, 使用上載なしHWL, 終局上載なしLWL and so on,
                ' ending with 使用上載あり任意潮位.
                For P3 As Integer = 0 To 1
                    For P2 As Integer = 0 To 2
                        For P1 As Integer = 1 To JYou
                            If P1 = 1 Then
                                Str = "終局"
                            Else
                                Str = "使用"
                            End If
                            If P3 = 0 Then Str &= "上載なし" Else Str &= "上載あり"
                            If P2 = 0 Then
                                Str &= "HWL"
                            ElseIf P2 = 1 Then
                                Str &= "LWL"
                            Else
                                Str &= "任意潮位"
                            End If
                            PrintLine(FileN, "$0  CS1.pfm")

                            PrintLine(FileN, "00  " & Str)                                                      '10
                            ' Each row shows both H2Name sides, each padded to nine characters;
                            ' for example, 12.5 prints as "   12.500".
                            PrintLine(FileN, "01  " & H2Name(0) & ":" & String.Format("{0,9:0.000}", YoKei1(P2, P3, P1)) & "、" & H2Name(1) & ":" & String.Format("{0,9:0.000}", YoKei2(P2, P3, P1)))                           '17
                        Next
                    Next
                Next
            Else
                Dim Str As String = ""
                Dim FLoop As Integer = 0
                ' A second pass for the head direction (F = 1) runs only when 函Sw = 1. Only then
                ' do the labels carry 標準方向 or 堤頭方向; a single standard direction prints with no
                ' direction prefix.
                If 函Sw = 1 Then FLoop = 1
                Dim JYou As Integer = 7
                If 設計Sw = 1 Then JYou = 15
                For F As Integer = 0 To FLoop
                    For I As Integer = 0 To JYou
                        Str = ""
                        ' Slots with I Mod 4 = 3 (3, 7, 11 and 15) write no record at all, so
                        ' those entries of gYoP and gYoP2 never show on the sheet.
                        If I Mod 4 <> 3 Then
                            If F = 0 And FLoop = 1 Then
                                Str = "標準方向"
                            ElseIf F = 1 And FLoop = 1 Then
                                Str = "堤頭方向"
                            End If

                            If JYou = 15 Then
                                If I <= 7 Then
                                    Str &= "終局"
                                Else
                                    Str &= "使用"
                                End If
                            End If

                            If (I Mod 4 = 0) Then
                                Str &= "HWL"
                            ElseIf (I Mod 4 = 1) Then
                                Str &= "LWL"
                            ElseIf (I Mod 4 = 2) Then
                                Str &= "任意潮位"
                            End If

                            ' Example: I = 9 in limit state design with 函Sw = 1 and F = 0 gives
                            ' 標準方向使用LWL followed by the crest M name, because 9 Mod 4 = 1 and 9
                            ' falls in 8–11.
                            If I <= 3 Then
                                Str &= Mj波の山M
                            ElseIf I <= 7 Then
                                Str &= Mj波の谷M
                            ElseIf I <= 11 Then
                                Str &= Mj波の山M
                            ElseIf I <= 15 Then
                                Str &= Mj波の谷M
                            End If

                            PrintLine(FileN, "$0  CS1.pfm")                                                      '10
                            PrintLine(FileN, "00  " & Str)                                                      '10
                            ' gYoP and gYoP2 are indexed (I, F). gYoP fills the H2Name(0) column
                            ' and gYoP2 the H2Name(1) column, each padded to nine characters.
                            PrintLine(FileN, "01  " & H2Name(0) & ":" & String.Format("{0,9:0.000}", gYoP(I, F)) & "、" & H2Name(1) & ":" & String.Format("{0,9:0.000}", gYoP2(I, F)))
                        End If
                    Next
                Next
            End If

        End If

#End Region
        PrintLine(FileN, "$0  L1.pfm")                                                                        '292
        ' The slab reaction section always has its heading. Its body depends on the facility and,
        ' for a quay, on KeiExtendSw.
        PrintLine(FileN, "00  －底版反力(kN/m$U2$Z)－")                                                               '296
#Region "反力"
        If 係防Sw = 1 Then

            If KeiExtendSw = 0 Then
                ' The first CS反力1.pfm record has no 00 label and only names the columns: the two
                ' side names and 作用幅(m). Each data block after it reuses codes 01 to 03 for the
                ' values.
                PrintLine(FileN, "$0  CS反力1.pfm")                                                                     '10
                PrintLine(FileN, "01  " & H2Name(0))                                                           '95
                PrintLine(FileN, "02  " & H2Name(1))                                                           '96
                PrintLine(FileN, "03  作用幅(m)")                                                             '97
                ' FL stays 0, so the compact quay pattern reads only the second index 0 of gHanK.
                Dim FL As Integer = 0
                If 設計Sw = 0 Then
                    ' Only H = 0 (常時) and H = 3 (地震時) are printed from gHanK, and the second index
                    ' is fixed at 0. The limit state loop adds H = 4 (L2); the other H slots are
                    ' not listed in this compact pattern.
                    For H As Integer = 0 To 3
                        If H = 0 Or H = 3 Then
                            PrintLine(FileN, "$0  CS反力1.pfm")                                                         '9
                            If H = 0 Then
                                PrintLine(FileN, "00  常時")        '10
                            ElseIf H = 3 Then
                                PrintLine(FileN, "00  地震時")        '10
                            End If

                            ' Muki = 2 puts Max in column 01 (the H2Name(0) side) and Min in
                            ' column 02, and any other value swaps them. Example: with Max 120 and
                            ' Min 40, Muki 2 writes 01 = 120.000 and 02 = 40.000, while Muki 1
                            ' writes 01 = 40.000 and 02 = 120.000. Column 03 always takes the
                            ' width. The same rule repeats for every reaction row that follows.
                            If gHanK(H, FL).Muki = 2 Then
                                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanK(H, FL).Max))                                                           '10
                                PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanK(H, FL).Min))                                                           '10
                            Else
                                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanK(H, FL).Min))                                                           '10
                                PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanK(H, FL).Max))                                                           '10
                            End If

                            PrintLine(FileN, "03  " & String.Format("{0,9:0.000}", gHanK(H, FL).Haba))                                                           '117
                        End If
                    Next
                Else
                    ' In limit state design H runs to 4. H = 3 is relabelled L1地震動 and H = 4 adds
                    ' L2地震動, giving three rows instead of two.
                    For H As Integer = 0 To 4
                        If H = 0 Or H = 3 Or H = 4 Then
                            PrintLine(FileN, "$0  CS反力1.pfm")                                                         '9
                            If H = 0 Then
                                PrintLine(FileN, "00  常時")        '10
                            ElseIf H = 3 Then
                                PrintLine(FileN, "00  L1地震動")        '10
                            ElseIf H = 4 Then
                                PrintLine(FileN, "00  L2地震動")        '10
                            End If

                            If gHanK(H, FL).Muki = 2 Then
                                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanK(H, FL).Max))                                                           '10
                                PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanK(H, FL).Min))                                                           '10
                            Else
                                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanK(H, FL).Min))                                                           '10
                                PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanK(H, FL).Max))                                                           '10
                            End If

                            PrintLine(FileN, "03  " & String.Format("{0,9:0.000}", gHanK(H, FL).Haba))                                                           '117
                        End If
                    Next
                End If


            Else
                ' In the extended quay pattern the sheet first lists which of the six tide ×
                ' surcharge combinations are checked. KeiKento(S, J) must be 0 or 1 to pick a
                ' label.
                PrintLine(FileN, "$0  L1.pfm")                                                            '7
                PrintLine(FileN, "00    ◎検討潮位")                                                            '8
                For S As Integer = 0 To 2
                    For J As Integer = 0 To 1
                        Dim str As String = ""
                        If S = 0 Then
                            str = "HWL"
                        ElseIf S = 1 Then
                            str = "LWL"
                        Else
                            str = "任意潮位"
                        End If
                        If J = 0 Then
                            str &= "上載なし"
                        Else
                            str &= "上載あり"
                        End If

                        ' The two labels are rewritten on every pass of the loop, although nothing
                        ' in the loop changes them between passes.
                        Wstr(0) = "0:検討しない"
                        Wstr(1) = "1:検討する"
                        PrintLine(FileN, "$0  CS1.pfm")                                                            '7
                        PrintLine(FileN, "00  " & str)                                                            '8
                        PrintLine(FileN, "01  " & Wstr(KeiKento(S, J)))          '9

                    Next
                Next
                PrintLine(FileN, "$0  L1.pfm")                                                            '7
                PrintLine(FileN, "00    ◎作用力(kN/m$U2$Z)")                                                            '8
                PrintLine(FileN, "$0  CS反力1.pfm")                                                                     '10
                PrintLine(FileN, "01  " & H2Name(0))                                                           '95
                PrintLine(FileN, "02  " & H2Name(1))                                                           '96
                PrintLine(FileN, "03  作用幅(m)")                                                             '97

                ' X is the outer loop, so every state without surcharge is written before any
                ' state with surcharge. In allowable design that is 9 rows each, in limit state
                ' design 15.
                For X As Integer = 0 To 1
                    ' V packs tide and case. V \ 5 picks HWL, LWL or the arbitrary tide. V Mod 5
                    ' picks calm, receding wave (ultimate), receding wave (serviceability),
                    ' L1/seismic, or L2. Allowable design skips remainders 2 and 4, leaving 9 rows
                    ' per surcharge case instead of 15. Example: V = 8 is LWL with remainder 3,
                    ' labelled LWL地震時上載なし in allowable design and LWLL1地震動上載なし in limit state
                    ' design.
                    For V As Integer = 0 To 14
                        If 設計Sw = 0 And (V Mod 5 = 2 Or V Mod 5 = 4) Then Continue For
                        Dim str As String = ""
                        If V <= 4 Then
                            str = "HWL"
                        ElseIf V <= 9 Then
                            str = "LWL"
                        ElseIf V <= 14 Then
                            str = "任意潮位"
                        End If
                        If (V Mod 5) = 0 Then
                            str &= "静穏時"
                        ElseIf (V Mod 5) = 1 Then
                            If 設計Sw = 0 Then
                                str &= "引波時"
                            Else
                                str &= "断破引波時"
                            End If

                        ElseIf (V Mod 5) = 2 Then
                            If 設計Sw <> 0 Then
                                str &= "使用引波時"
                            End If
                        ElseIf (V Mod 5) = 3 Then
                            If 設計Sw = 0 Then
                                str &= "地震時"
                            Else
                                str &= "L1地震動"
                            End If
                        ElseIf (V Mod 5) = 4 Then
                            If 設計Sw <> 0 Then
                                str &= "L2地震動"
                            End If
                        End If
                        If X = 0 Then
                            str &= "上載なし"
                        Else
                            str &= "上載あり"
                        End If

                        PrintLine(FileN, "$0  CS反力1.pfm")                                                         '9
                        PrintLine(FileN, "00  " & str)        '10
                        ' gHanK is indexed (V, X) in this pattern, with V up to 14 and X 0 or 1.
                        ' The compact pattern reads it as (H, 0) with H up to 4.
                        If gHanK(V, X).Muki = 2 Then
                            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanK(V, X).Max))                                                           '10
                            PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanK(V, X).Min))                                                           '10
                        Else
                            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanK(V, X).Min))                                                           '10
                            PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanK(V, X).Max))                                                           '10
                        End If

                        PrintLine(FileN, "03  " & String.Format("{0,9:0.000}", gHanK(V, X).Haba))                                                           '117

                    Next
                Next
            End If

        Else
            ' The breakwater reaction table has the same column-title record as the quay tables
            ' and then reads gHanB instead of gHanK.
            PrintLine(FileN, "$0  CS反力1.pfm")                                                                     '10
            PrintLine(FileN, "01  " & H2Name(0))                                                           '95
            PrintLine(FileN, "02  " & H2Name(1))                                                           '96
            PrintLine(FileN, "03  作用幅(m)")                                                             '97
            ' J = 0 is the standard direction and J = 1 the head direction. Every row label starts
            ' with 標準方向 or 堤頭方向, even when only the standard direction is listed.
            For J As Integer = 0 To 1
                ' The head direction (J = 1) is listed only with 函Sw = 1.
                If 函Sw = 0 And J = 1 Then Continue For
                ' V Mod 4 picks the tide, and remainder 3 is a spare slot that is skipped. V 0–7
                ' are ultimate, with no prefix in allowable design. V 8–15 are serviceability and
                ' are skipped in allowable design. V 16–19 are calm and carry no wave name. V 0–3
                ' and 8–11 take the crest name, and 4–7 and 12–15 take the trough name. Example: V
                ' = 13 gives 標準方向使用 + trough name + LWL, and V = 17 gives 標準方向静穏時LWL. This makes 9
                ' rows per direction in allowable design and 15 in limit state design.
                For V As Integer = 0 To 19
                    If V Mod 4 = 3 Then Continue For

                    If 設計Sw = 0 And (V >= 8 And V <= 15) Then Continue For
                    Dim str As String = ""
                    If J = 0 Then
                        str = "標準方向"
                    Else
                        str = "堤頭方向"
                    End If
                    If V <= 7 Then
                        If 設計Sw = 0 Then
                            str &= "" '常時は、静穏引波
                        Else
                            str &= "終局"
                        End If
                    ElseIf V <= 15 Then
                        If 設計Sw <> 0 Then
                            str &= "使用"
                        End If
                    ElseIf V <= 19 Then
                        str &= "静穏時"
                    End If
                    If V <= 3 Then
                        str &= Mj波の山M
                    ElseIf V <= 7 Then
                        str &= Mj波の谷M
                    ElseIf V <= 11 Then
                        str &= Mj波の山M
                    ElseIf V <= 15 Then
                        str &= Mj波の谷M
                    End If

                    If V Mod 4 = 0 Then
                        str &= "HWL"
                    ElseIf V Mod 4 = 1 Then
                        str &= "LWL"
                    ElseIf V Mod 4 = 2 Then
                        str &= "任意潮位"
                    ElseIf V Mod 4 = 3 Then
                        str &= "予備"
                    End If

                    PrintLine(FileN, "$0  CS反力1.pfm")                                                         '9
                    PrintLine(FileN, "00  " & str)        '10
                    ' gHanB is indexed (V, J), and its Muki field uses the reaction rule: 2 puts
                    ' Max in 01.
                    If gHanB(V, J).Muki = 2 Then
                        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanB(V, J).Max))                                                           '10
                        PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanB(V, J).Min))                                                           '10
                    Else
                        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gHanB(V, J).Min))                                                           '10
                        PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gHanB(V, J).Max))                                                           '10
                    End If

                    PrintLine(FileN, "03  " & String.Format("{0,9:0.000}", gHanB(V, J).Haba))                                                           '117
                Next

            Next
        End If
#End Region
        PrintLine(FileN, "$1  L1.pfm")                                                                        '74
        ' The wave pressure section always lists the design wave heights. Only a breakwater adds
        ' the pressure-point table.
        PrintLine(FileN, "00  －波圧－")                                                               '75
#Region "波圧"


        PrintLine(FileN, "$0  L1.pfm")                                                                   '346
        ' The design wave heights HD follow in CS1.pfm rows, one per N1 and N2 pair.
        PrintLine(FileN, "00    ◎設計波高HD(m)")                                                        '347


        ' N1 = 1 (serviceability heights) is listed only in limit state design. N2 = 0 is the
        ' normal-direction value and takes its head-side label when 函Sw = 1. N2 = 3 (trunk side)
        ' is listed whether or not 函Sw is 1.
        For N1 As Integer = 0 To 1
            If 設計Sw = 0 And N1 = 1 Then Continue For
            For N2 As Integer = 0 To 3

                Dim Str As String = ""
                ' In allowable design N1 = 0 gets no prefix. In limit state design it becomes 終局,
                ' and N1 = 1 adds the 使用 rows.
                If N1 = 0 Then
                    If 設計Sw = 0 Then
                        Str = ""
                    Else
                        Str = "終局"
                    End If
                Else
                    Str = "使用"
                End If
                If N2 = 0 Then
                    If 函Sw = 0 Then
                        Str &= "法線直角方向"
                    Else
                        Str &= "法線直角方向堤頭側"
                    End If
                ElseIf N2 = 1 Then
                    Str &= "法線平行方向港外側"
                ElseIf N2 = 2 Then
                    Str &= "法線平行方向港内側"
                ElseIf N2 = 3 Then
                    Str &= "法線直角方向堤幹側"
                End If

                PrintLine(FileN, "$0  CS1.pfm")
                PrintLine(FileN, "00  " & Str)                                                  '
                ' CHakou is indexed (N1, N2) with three decimals. This gives four rows in
                ' allowable design and eight in limit state design.
                PrintLine(FileN, "01  " & Format(CHakou(N1, N2), "0.000"))                  '
            Next
        Next

        ' This L1.pfm record has no 00 label and is written for both facilities, ahead of the
        ' breakwater point table.
        PrintLine(FileN, "$0  L1.pfm")                                                               '373

        If 係防Sw = 2 Then
            ' As in the reaction tables, this first record has no values and only names the
            ' columns: the 波力 title, the point number, the position and the acting pressure.
            PrintLine(FileN, "$0  CS反力1.pfm")                               '374
            PrintLine(FileN, "00  波力")                                     '374
            PrintLine(FileN, "01  No")                                     '374
            PrintLine(FileN, "02  位置(m)")
            PrintLine(FileN, "03  作用力(kN/m$U2$Z)")
            ' This table is for the breakwater only. Y selects the front wall, the head direction
            ' (only with 函Sw = 1) or the back wall. X uses the same tide layout as the uplift
            ' list: 0–3 are ultimate, 4–7 are serviceability, and X Mod 4 = 3 is skipped. V runs
            ' over up to ten pressure points per state.
            For Y As Integer = 0 To 2
                If 函Sw = 0 And (Y = 1) Then Continue For
                For X As Integer = 0 To 7
                    If X Mod 4 = 3 Then Continue For
                    ' V is the point index inside one state. gH_Soku(X, Y) holds ten positions in
                    ' Iti and ten pressures in P, read at the same V.
                    For V As Integer = 0 To 9
                        Dim Str As String = ""
                        If Y = 0 Then
                            Str &= "標準方向－前壁"
                        ElseIf Y = 1 Then
                            Str &= "堤頭方向"
                        Else
                            Str &= "標準方向－後壁"
                        End If
                        If X <= 3 Then
                            If 設計Sw = 0 Then
                                Str &= ""
                            Else
                                Str &= "終局"
                            End If
                        Else
                            If 設計Sw <> 0 Then
                                Str &= "使用"
                            End If
                        End If

                        If (X Mod 4 = 0) Then
                            Str &= "HWL"
                        ElseIf (X Mod 4 = 1) Then
                            Str &= "LWL"
                        ElseIf (X Mod 4 = 2) Then
                            Str &= "任意潮位"
                        ElseIf (X Mod 4 = 3) Then
                            Str &= "予備"
                        End If
                        ' A position of -990 or below marks an unused point, so only real points
                        ' are written, numbered V + 1 from 1. The state label is attached to point
                        ' 0 only. A state whose first point is unused therefore prints its points
                        ' without a heading.
                        If gH_Soku(X, Y).Iti(V) > -990 Then
                            PrintLine(FileN, "$0  CS反力1.pfm")
                            If V = 0 Then
                                PrintLine(FileN, "00  " & Str)
                            End If

                            ' CStr(V + 1) numbers the points from 1 to 10. For example, V = 0
                            ' writes 01  1 and V = 9 writes 01  10.
                            PrintLine(FileN, "01  " & CStr(V + 1))  '                                                   '
                            ' Position and pressure are each padded to nine characters with three
                            ' decimals. For example, -3.5 prints as "   -3.500".
                            PrintLine(FileN, "02  " & String.Format("{0,9:0.000}", gH_Soku(X, Y).Iti(V)))
                            PrintLine(FileN, "03  " & String.Format("{0,9:0.000}", gH_Soku(X, Y).P(V)))               '
                        End If
                    Next
                Next

            Next
        End If
#End Region
        PrintLine(FileN, "$1  L1.pfm")                                                               '374
        ' The loading section lists side wall, slab and, when footings exist, footing loads, each
        ' split by facility and pattern.
        PrintLine(FileN, "00  －積載荷重(kN/m$U2$Z)－")                                                              '375
#Region "荷重"

        PrintLine(FileN, "$0  L1.pfm")                                                                     '170
        PrintLine(FileN, "00    ◎側壁検討時")              '226
        ' A quay shows two side wall rows with no tide prefix. A breakwater shows one pair for
        ' each listed tide.
        If 係防Sw = 1 Then


            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  法直側壁")                                             '7
            ' The quay reads only slot 1 of g積Soku. The breakwater listing walks slots 0–2 as HWL,
            ' LWL and the arbitrary tide.
            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積Soku(1, 0)))                     '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  法平側壁")                                             '7
            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積Soku(1, 1)))                     '8

        Else
            ' strT holds the tide prefix, such as HWL- or XWLName-, for both side wall labels of
            ' one pass.
            Dim strT As String
            For S As Integer = 0 To 2
                ' The arbitrary tide (index 2) is listed only when gkntFnl.XWL is nonzero, and its
                ' label uses gWL.XWLName. The same gate repeats in every tide loop in the load
                ' sections.
                If S = 2 And gkntFnl.XWL = 0 Then Continue For
                strT = ""
                If S = 0 Then
                    strT = "HWL-"
                ElseIf S = 1 Then
                    strT = "LWL-"
                Else
                    strT = gWL.XWLName & "-"

                End If

                PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                PrintLine(FileN, "00  " & strT & "法直側壁")                                             '7
                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積Soku(S, 0)))                     '8
                PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                PrintLine(FileN, "00  " & strT & "法平側壁")                                             '7
                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積Soku(S, 1)))                     '8

            Next
        End If
        PrintLine(FileN, "$0  L1.pfm")                                                                     '170
        PrintLine(FileN, "00    ◎底版検討時")              '226


        ' Three branches follow: the compact quay listing, the extended quay listing, and the
        ' breakwater listing, which adds the head direction.
        If 係防Sw = 1 And KeiExtendSw = 0 Then
            ' The room letters A–H cover at most eight rooms. RNumA above 8 makes S(N1) throw
            ' IndexOutOfRangeException, and RNumA of 0 writes no rows.
            Dim S(7) As String
            S(0) = "A"
            S(1) = "B"
            S(2) = "C"
            S(3) = "D"
            S(4) = "E"
            S(5) = "F"
            S(6) = "G"
            S(7) = "H"

            ' With RNumA = 3 this writes A室, B室 and C室.
            For N1 As Integer = 0 To RNumA - 1


                PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                PrintLine(FileN, "00  " & S(N1) & "室")             '7
                ' The compact quay listing reads only slot 1 of the first index of g積K. The
                ' extended listing labels that slot LWL.
                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積K(1, N1, 0)))                     '8
            Next

        ElseIf 係防Sw = 1 Then
            Dim S(7) As String
            S(0) = "A"
            S(1) = "B"
            S(2) = "C"
            S(3) = "D"
            S(4) = "E"
            S(5) = "F"
            S(6) = "G"
            S(7) = "H"
            ' Lv 0 is HWL, 1 is LWL and 2 is the arbitrary tide. Rows run tide by tide, with rooms
            ' A–H inside each tide.
            For Lv As Integer = 0 To 2
                If Lv = 2 And gkntFnl.XWL = 0 Then Continue For
                ' Example: with RNumA = 2 and gkntFnl.XWL = 0 the rows are HWL-A室, HWL-B室, LWL-A室
                ' and LWL-B室, read from g積K(0..1, 0..1, 0).
                For N1 As Integer = 0 To RNumA - 1
                    PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                    If Lv = 0 Then
                        PrintLine(FileN, "00  " & "HWL-" & S(N1) & "室")             '7
                    ElseIf Lv = 1 Then
                        PrintLine(FileN, "00  " & "LWL-" & S(N1) & "室")             '7
                    Else
                        PrintLine(FileN, "00  " & gWL.XWLName & "-" & S(N1) & "室")             '7
                    End If
                    PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積K(Lv, N1, 0)))                     '8
                Next
            Next
        Else
            ' F = 1 lists the head direction and runs only with 函Sw = 1. It counts rooms with
            ' RNum1 and names them 1–8 instead of A–H, so RNum1 must also be 8 or less.
            For F As Integer = 0 To 1
                If F = 1 And 函Sw = 0 Then Continue For
                Dim S(7) As String
                ' NN is the room count for the direction being listed: RNumA for the standard
                ' direction and RNum1 for the head direction.
                Dim NN As Integer
                If F = 0 Then
                    NN = RNumA
                    S(0) = "A"
                    S(1) = "B"
                    S(2) = "C"
                    S(3) = "D"
                    S(4) = "E"
                    S(5) = "F"
                    S(6) = "G"
                    S(7) = "H"
                Else
                    NN = RNum1
                    S(0) = "1"
                    S(1) = "2"
                    S(2) = "3"
                    S(3) = "4"
                    S(4) = "5"
                    S(5) = "6"
                    S(6) = "7"
                    S(7) = "8"
                End If
                For Lv As Integer = 0 To 2
                    If Lv = 2 And gkntFnl.XWL = 0 Then Continue For
                    For N1 As Integer = 0 To NN - 1
                        PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                        If Lv = 0 Then
                            PrintLine(FileN, "00  " & "HWL-" & S(N1) & "室")             '7
                        ElseIf Lv = 1 Then
                            PrintLine(FileN, "00  " & "LWL-" & S(N1) & "室")             '7
                        Else
                            PrintLine(FileN, "00  " & gWL.XWLName & "-" & S(N1) & "室")             '7
                        End If
                        ' The third index of g積K is the direction F. The quay branches above
                        ' always read it at 0.
                        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積K(Lv, N1, F)))                     '8
                    Next
                Next
            Next
        End If

        ' Footing loads are listed when either footing (sea or land side) has Futype = 1.
        If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then

            PrintLine(FileN, "$0  L1.pfm")                                                                     '170
            PrintLine(FileN, "00    ◎フーチング検討時")              '226

            ' The compact quay pattern lists the four footing points once, from slot 1 of g積F. The
            ' other branch lists them for each listed tide.
            If 係防Sw = 1 And KeiExtendSw = 0 Then
                ' N1 runs across the footings in this order: sea-side tip, sea-side root,
                ' land-side root, land-side tip. The labels are built from H2Name, so they follow
                ' the user's side names.
                For N1 As Integer = 0 To 3
                    Dim Str As String = ""

                    If N1 = 0 Then
                        Str &= H2Name(0) & "先端"
                    ElseIf N1 = 1 Then
                        Str &= H2Name(0) & "付根"
                    ElseIf N1 = 2 Then
                        Str &= H2Name(1) & "付根"
                    Else
                        Str &= H2Name(1) & "先端"
                    End If

                    PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                    PrintLine(FileN, "00  " & Str)       '7
                    ' Example: with H2Name(0) = 海側 the first two labels are 海側先端 and 海側付根.
                    PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積F(1, N1)))                     '8

                Next

            Else
                ' This branch serves both the extended quay and the breakwater. It writes four
                ' footing points per listed tide: 8 rows without the arbitrary tide, 12 with it.
                For S As Integer = 0 To 2
                    If S = 2 And gkntFnl.XWL = 0 Then Continue For
                    For N1 As Integer = 0 To 3
                        Dim Str As String = ""
                        If S = 0 Then
                            Str = "HWL-"
                        ElseIf S = 1 Then
                            Str = "LWL-"
                        Else
                            Str = gWL.XWLName & "-"
                        End If
                        If N1 = 0 Then
                            Str &= H2Name(0) & "先端"
                        ElseIf N1 = 1 Then
                            Str &= H2Name(0) & "付根"
                        ElseIf N1 = 2 Then
                            Str &= H2Name(1) & "付根"
                        Else
                            Str &= H2Name(1) & "先端"
                        End If

                        PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                        PrintLine(FileN, "00  " & Str)       '7
                        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g積F(S, N1)))                     '8
                    Next
                Next
            End If

        End If

        PrintLine(FileN, "$1  L1.pfm")                                                               '374
        ' The surcharge section lists side walls, slab and footings. A breakwater has seismic side
        ' wall rows only.
        PrintLine(FileN, "00  －上載荷重(kN/m$U2$Z)－")                                                              '375

        PrintLine(FileN, "$0  L1.pfm")                                                                     '170
        PrintLine(FileN, "00    ◎側壁検討時")              '226

        ' Normal-state side wall surcharge appears only for a quay. Seismic surcharge is listed
        ' for both facilities.
        If 係防Sw = 1 Then


            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  常時法直側壁")                                             '7
            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Jo_側(0)))                     '8
            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  常時法平側壁")                                             '7
            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Jo_側(1)))                     '8

        End If

        ' The seismic side wall surcharges are read from JK_Ji_側(0) for the perpendicular wall and
        ' JK_Ji_側(1) for the parallel wall.
        PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
        PrintLine(FileN, "00  地震時法直側壁")                                             '7
        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Ji_側(0)))                     '8

        PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
        PrintLine(FileN, "00  地震時法平側壁")                                             '7
        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Ji_側(1)))                     '8

        ' Slab surcharge is listed only for a quay. In a breakwater run the seismic side wall rows
        ' are followed directly by the 引波時 surcharge choice, because the footing surcharge is
        ' quay-only too.
        If 係防Sw = 1 Then


            PrintLine(FileN, "$0  L1.pfm")                                                                     '170
            PrintLine(FileN, "00    ◎底版検討時")              '226

            ' Normal-state rows (F = 0) come first, then the seismic rows, each over RNumA rooms.
            ' The If chain names at most eight rooms.
            If KeiExtendSw = 0 Then
                ' F = 0 writes the normal-state rows for all rooms, then F = 1 writes the seismic
                ' rows. With RNumA = 2 the order is 常時A室, 常時B室, 地震時A室 and 地震時B室.
                For F As Integer = 0 To 1
                    For N1 As Integer = 0 To RNumA - 1
                        Dim str As String = ""
                        If F = 0 Then
                            str &= "常時"
                        Else
                            str &= "地震時"
                        End If

                        If N1 = 0 Then
                            str &= "A室"
                        ElseIf N1 = 1 Then
                            str &= "B室"
                        ElseIf N1 = 2 Then
                            str &= "C室"
                        ElseIf N1 = 3 Then
                            str &= "D室"
                        ElseIf N1 = 4 Then
                            str &= "E室"
                        ElseIf N1 = 5 Then
                            str &= "F室"
                        ElseIf N1 = 6 Then
                            str &= "G室"
                        ElseIf N1 = 7 Then
                            str &= "H室"
                        End If

                        PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                        PrintLine(FileN, "00  " & str)       '7
                        If F = 0 Then
                            ' The compact pattern again reads slot 1 of JK_Jo_底 and JK_Ji_底. The
                            ' extended listing names slots 0–2 as HWL, LWL and the arbitrary tide.
                            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Jo_底(1, N1)))                     '8
                        Else
                            PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Ji_底(1, N1)))                     '8
                        End If

                    Next
                Next
            Else
                ' Example: with RNumA = 2 and gkntFnl.XWL = 0 the rows are 常時-HWL-A室, 常時-HWL-B室,
                ' 常時-LWL-A室, 常時-LWL-B室, then the same four with 地震時-.
                For F As Integer = 0 To 1
                    For S As Integer = 0 To 2
                        If S = 2 And gkntFnl.XWL = 0 Then Continue For
                        For N1 As Integer = 0 To RNumA - 1
                            Dim str As String = ""
                            If F = 0 Then
                                str &= "常時-"
                            Else
                                str &= "地震時-"
                            End If
                            If S = 0 Then
                                str &= "HWL-"
                            ElseIf S = 1 Then
                                str &= "LWL-"
                            Else
                                str &= gWL.XWLName & "-"

                            End If

                            If N1 = 0 Then
                                str &= "A室"
                            ElseIf N1 = 1 Then
                                str &= "B室"
                            ElseIf N1 = 2 Then
                                str &= "C室"
                            ElseIf N1 = 3 Then
                                str &= "D室"
                            ElseIf N1 = 4 Then
                                str &= "E室"
                            ElseIf N1 = 5 Then
                                str &= "F室"
                            ElseIf N1 = 6 Then
                                str &= "G室"
                            ElseIf N1 = 7 Then
                                str &= "H室"
                            End If

                            PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                            PrintLine(FileN, "00  " & str)       '7
                            If F = 0 Then
                                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Jo_底(S, N1)))                     '8
                            Else
                                PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", JK_Ji_底(S, N1)))                     '8
                            End If

                        Next
                    Next
                Next

            End If

        End If
        ' Surcharge on the footings is listed only for a quay with at least one footing of Futype
        ' 1.
        If 係防Sw = 1 AndAlso (gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1) Then

            PrintLine(FileN, "$0  L1.pfm")                                                                     '170
            PrintLine(FileN, "00    ◎フーチング検討時")              '226

            ' The footing surcharge uses the same four points and labels as the footing loads,
            ' with 常時- or 地震時- in front.
            If (KeiExtendSw = 0) Then
                For F As Integer = 0 To 3
                    Dim Str As String = "常時-"
                    If F = 0 Then
                        Str &= H2Name(0) & "先端"
                    ElseIf F = 1 Then
                        Str &= H2Name(0) & "付根"
                    ElseIf F = 2 Then
                        Str &= H2Name(1) & "付根"
                    Else
                        Str &= H2Name(1) & "先端"
                    End If
                    PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                    PrintLine(FileN, "00  " & Str)       '7
                    ' Slot 1 only, as in the other compact quay listings. Normal-state rows for
                    ' the four footing points come first, then the seismic rows.
                    PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g上JoF(1, F)))                     '8

                Next
                ' The seismic loop repeats the four points and reads g上JiF at slot 1. It writes 8
                ' footing surcharge rows in all for the compact pattern.
                For F As Integer = 0 To 3
                    Dim Str As String = "地震時-"
                    If F = 0 Then
                        Str &= H2Name(0) & "先端"
                    ElseIf F = 1 Then
                        Str &= H2Name(0) & "付根"
                    ElseIf F = 2 Then
                        Str &= H2Name(1) & "付根"
                    Else
                        Str &= H2Name(1) & "先端"
                    End If
                    PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                    PrintLine(FileN, "00  " & Str)       '7
                    PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g上JiF(1, F)))                     '8

                Next

            Else
                ' Normal-state rows for all tides come first, then the seismic rows in the next
                ' loop. Each row is prefixed 常時- or 地震時- before the tide name.
                For S As Integer = 0 To 2
                    If S = 2 And gkntFnl.XWL = 0 Then Continue For
                    For F As Integer = 0 To 3
                        Dim Str As String = "常時-"
                        If S = 0 Then
                            Str &= "HWL-"
                        ElseIf S = 1 Then
                            Str &= "LWL-"
                        Else
                            Str &= gWL.XWLName & "-"
                        End If
                        If F = 0 Then
                            Str &= H2Name(0) & "先端"
                        ElseIf F = 1 Then
                            Str &= H2Name(0) & "付根"
                        ElseIf F = 2 Then
                            Str &= H2Name(1) & "付根"
                        Else
                            Str &= H2Name(1) & "先端"
                        End If
                        PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                        PrintLine(FileN, "00  " & Str)       '7
                        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g上JoF(S, F)))                     '8
                    Next
                Next
                For S As Integer = 0 To 2
                    If S = 2 And gkntFnl.XWL = 0 Then Continue For
                    For F As Integer = 0 To 3
                        Dim Str As String = "地震時-"
                        If S = 0 Then
                            Str &= "HWL-"
                        ElseIf S = 1 Then
                            Str &= "LWL-"
                        Else
                            Str &= gWL.XWLName & "-"
                        End If
                        If F = 0 Then
                            Str &= H2Name(0) & "先端"
                        ElseIf F = 1 Then
                            Str &= H2Name(0) & "付根"
                        ElseIf F = 2 Then
                            Str &= H2Name(1) & "付根"
                        Else
                            Str &= H2Name(1) & "先端"
                        End If
                        PrintLine(FileN, "$0  CS1.pfm")                                                                     '6
                        PrintLine(FileN, "00  " & Str)       '7
                        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", g上JiF(S, F)))                     '8
                    Next
                Next

            End If
        End If

        ' Jo引波Sw is 0-based. It applies to the surcharge in the receding-wave state: the
        ' normal-state value (0) or the seismic (abnormal) value (1).
        Wstr(0) = "0:常時の値を使用"
        Wstr(1) = "1:地震時(異常時)の値を使用"
        PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
        PrintLine(FileN, "00  ◎引波時の上載荷重")                                             '7
        PrintLine(FileN, "01  " & Wstr(Jo引波Sw))                     '17


#End Region
        PrintLine(FileN, "$0  L1.pfm")                                                                '829
        ' The dynamic water pressure section has four on/off rows followed by the ground height,
        ' the seismic coefficient and the upper limit of the acting range.
        PrintLine(FileN, "00  －動水圧－")                                                       '830
        ' The four rows read gDoSw(0..3), and each must be 0 (not checked) or 1 (checked).
        Wstr(0) = "0:検討しない"
        Wstr(1) = "1:検討する"

        ' The members follow I: the perpendicular side wall, the front wall, the back wall, and
        ' the perpendicular wall on the trunk side.
        For I As Integer = 0 To 3
            Dim Str As String = ""
            If I = 0 Then
                Str = "法線直角方向側壁"
            ElseIf I = 1 Then
                Str = "前壁"
            ElseIf I = 2 Then
                Str = "後壁"
            ElseIf I = 3 Then
                Str = "法線直角方向堤幹側"
            End If
            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  " & Str)
            PrintLine(FileN, "01  " & Wstr(gDoSw(I)))

        Next

        PrintLine(FileN, "$0  CS1.pfm")
        PrintLine(FileN, "00  ◎水深Hにおける地盤高(m)")
        ' gDoH and gDoS use a nine-character field with three decimals. For example, -12 prints as
        ' "  -12.000" and 0.15 as "    0.150".
        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gDoH))

        PrintLine(FileN, "$0  CS1.pfm")
        PrintLine(FileN, "00  ◎設計震度k")
        PrintLine(FileN, "01  " & String.Format("{0,9:0.000}", gDoS))

        PrintLine(FileN, "$0  CS1.pfm")
        PrintLine(FileN, "00  ◎作用範囲上限高")
        ' gDoJogenSw = 0 prints the words ケーソン天端 instead of an elevation. Any other value prints
        ' gDoJogenHM in the signed three-section format.
        If gDoJogenSw = 0 Then
            PrintLine(FileN, "01  " & "ケーソン天端")
        Else
            PrintLine(FileN, "01  " & String.Format("{0,8:+0.000;-0.000;±0.000}", gDoJogenHM))

        End If

        ' The whole other-force section is left out when its name is empty.
        If g他外力Name <> "" Then

            PrintLine(FileN, "$0  L1.pfm")                                                                 '6
            PrintLine(FileN, "00  －他外力－")                                             '7

            PrintLine(FileN, "$0  CS1.pfm")                                                                 '6
            PrintLine(FileN, "00  ◎他外力名称")                                             '7
            ' The other-force name is printed as stored. It is the same value tested above to
            ' decide whether this section appears at all.
            PrintLine(FileN, "01  " & g他外力Name)                     '8

            PrintLine(FileN, "$0  CS1.pfm")

            ' The other-force load factors print only in limit state design.
            If 設計Sw = 1 Then

                ' The two load factors print with one decimal in a nine-character field. For
                ' example, 1.1 prints as "      1.1".
                PrintLine(FileN, "00  ◎荷重係数－安全性(断面破壊)")
                PrintLine(FileN, "$0  CS1.pfm")
                PrintLine(FileN, "00    通常")
                PrintLine(FileN, "01  " & String.Format("{0,9:0.0}", g他外力G1))

                PrintLine(FileN, "$0  CS1.pfm")
                PrintLine(FileN, "00    向きを考慮する場合")
                PrintLine(FileN, "01  " & String.Format("{0,9:0.0}", g他外力G2))
            End If


            ' These room labels have no numeric prefix, unlike the selection lists, because here
            ' the index is the room itself rather than a stored choice.
            Wstr(0) = "A室"
            Wstr(1) = "B室"
            Wstr(2) = "C室"
            Wstr(3) = "D室"
            Wstr(4) = "E室"
            Wstr(5) = "F室"
            Wstr(6) = "G室"
            Wstr(7) = "H室"
            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎作用力(kN/m$U2$Z)")
            ' Room labels come from Wstr(0..7), so labels exist for eight rooms only.
            For I As Integer = 0 To RNumA - 1
                PrintLine(FileN, "$0  CS1.pfm")
                PrintLine(FileN, "00  " & Wstr(I))
                ' P1 and P2 of the perpendicular slab entry go to the H2Name(0) and H2Name(1)
                ' columns, one row per room up to RNumA.
                PrintLine(FileN, "01  " & H2Name(0) & ":" & String.Format("{0,9:0.000}", g他外力法直底.P1(I)) & "、" & H2Name(1) & ":" & String.Format("{0,9:0.000}", g他外力法直底.P2(I)))
            Next

            ' The two columns are the H2Name sides. The sea-side footing reads element 0 and the
            ' land-side footing reads element 1 of P1 and P2.
            If gAtu.Futype(0, 0) = 1 Then
                PrintLine(FileN, "$0  CS1.pfm")
                PrintLine(FileN, "00  " & H2Name(0) & "フーチング")
                PrintLine(FileN, "01  " & H2Name(0) & ":" & String.Format("{0,9:0.000}", g他外力法直フ.P1(0)) & "、" & H2Name(1) & ":" & String.Format("{0,9:0.000}", g他外力法直フ.P2(0)))

            End If
            If gAtu.Futype(0, 1) = 1 Then
                PrintLine(FileN, "$0  CS1.pfm")
                PrintLine(FileN, "00  " & H2Name(1) & "フーチング")
                PrintLine(FileN, "01  " & H2Name(0) & ":" & String.Format("{0,9:0.000}", g他外力法直フ.P1(1)) & "、" & H2Name(1) & ":" & String.Format("{0,9:0.000}", g他外力法直フ.P2(1)))

            End If
        End If

        ' The safety factor section appears only in limit state design. It lists the Ke set, the
        ' Bo set, then the member, structure and material factors.
        If 設計Sw = 1 Then
            PrintLine(FileN, "$1  L1.pfm")
            PrintLine(FileN, "00  【安全係数】")

            ' The Ke set is printed under the quay heading. It does not depend on 係防Sw, so a
            ' breakwater run lists it too.
            PrintLine(FileN, "$0  L1.pfm")
            PrintLine(FileN, "00  －係数1(荷重係数γf)－係船岸－")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時自重－底版")
            ' Each two-value factor is printed as element 0 followed by element 1 in parentheses,
            ' e.g. {1.1, 0.9} gives " 1.1( 0.9)". The width of 4 keeps one-digit factors aligned.
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.J.JiJu(0)) & "(" & String.Format("{0,4:0.0}", Ke.J.JiJu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時静水圧－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.J.SeiSui(0)) & "(" & String.Format("{0,4:0.0}", Ke.J.SeiSui(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時底版反力－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.J.Han(0)) & "(" & String.Format("{0,4:0.0}", Ke.J.Han(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時上載荷重－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.J.Jyousai(0)) & "(" & String.Format("{0,4:0.0}", Ke.J.Jyousai(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時自重－底版")
            ' Seismic factors are single values. The literal (----) stands in the second place so
            ' these rows keep the same layout as the two-value rows.
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.JiJu) & "(----)")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時静水圧－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.SeiSui) & "(----)")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時上載荷重－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.Jyousai) & "(----)")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時底版反力－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.Han) & "(----)")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時内部水圧－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.Suiatu) & "(----)")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時内部土圧－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.Doatu) & "(----)")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎地震時動水圧－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.Ji.DouSuiatu) & "(----)")

            ' The construction-stage factors of the Ke set use the same two-value layout as the
            ' normal-state rows. They cover floating (slab and side wall) and placement
            ' (partition).
            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時自重－底版(浮遊時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.S.JiJu(0)) & "(" & String.Format("{0,4:0.0}", Ke.S.JiJu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時清水時－底版(浮遊時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.S.SeiSui1(0)) & "(" & String.Format("{0,4:0.0}", Ke.S.SeiSui1(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時清水時－側壁(浮遊時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.S.SeiSui2(0)) & "(" & String.Format("{0,4:0.0}", Ke.S.SeiSui2(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時清水時－隔壁(据付時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Ke.S.K(0)) & "(" & String.Format("{0,4:0.0}", Ke.S.K(1)) & ")")

            ' The Bo set is always printed in limit state design as well, under the breakwater
            ' heading. Its normal-state part adds internal earth and water pressure on the side
            ' walls.
            PrintLine(FileN, "$0  L1.pfm")
            PrintLine(FileN, "00  －係数2(荷重係数γf)－防波堤－")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時自重－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.J.JiJu(0)) & "(" & String.Format("{0,4:0.0}", Bo.J.JiJu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時静水圧－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.J.SeiSui(0)) & "(" & String.Format("{0,4:0.0}", Bo.J.SeiSui(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時底版反力－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.J.Han(0)) & "(" & String.Format("{0,4:0.0}", Bo.J.Han(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時内部土圧－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.J.Doatu(0)) & "(" & String.Format("{0,4:0.0}", Bo.J.Doatu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎常時内部水圧－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.J.Suiatu(0)) & "(" & String.Format("{0,4:0.0}", Bo.J.Suiatu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時自重－底版")
            ' Wave-action factors are written as element 0, then element 2 in square brackets,
            ' then element 1 in parentheses. Example: JiJu = {1.1, 0.9, 1.0} prints " 1.1[ 1.0](
            ' 0.9)", with each number padded to four characters.
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.JiJu(0)) & "[" & String.Format("{0,4:0.0}", Bo.H.JiJu(2)) & "](" & String.Format("{0,4:0.0}", Bo.H.JiJu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時静水圧－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.SeiSui(0)) & "[" & String.Format("{0,4:0.0}", Bo.H.SeiSui(2)) & "](" & String.Format("{0,4:0.0}", Bo.H.SeiSui(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時底版反力－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.Han(0)) & "[" & String.Format("{0,4:0.0}", Bo.H.Han(2)) & "](" & String.Format("{0,4:0.0}", Bo.H.Han(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時揚圧力－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.Yo(0)) & "[" & String.Format("{0,4:0.0}", Bo.H.Yo(2)) & "](" & String.Format("{0,4:0.0}", Bo.H.Yo(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時底版反力変動分－底版")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.DHan(0)) & "[" & String.Format("{0,4:0.0}", Bo.H.DHan(2)) & "](" & String.Format("{0,4:0.0}", Bo.H.DHan(1)) & ")")

            ' The internal earth pressure under wave action has separate crest and trough entries,
            ' Doatu1 and Doatu2, and both use the two-value layout with no bracketed third value.
            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時内部土圧－側壁波の山")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.Doatu1(0)) & "(" & String.Format("{0,4:0.0}", Bo.H.Doatu1(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時内部土圧－側壁波の谷")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.Doatu2(0)) & "(" & String.Format("{0,4:0.0}", Bo.H.Doatu2(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時内部水圧－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.Suiatu(0)) & "(" & String.Format("{0,4:0.0}", Bo.H.Suiatu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時内部水圧変動分－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.DSuiatu(0)) & "(" & String.Format("{0,4:0.0}", Bo.H.DSuiatu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎波力作用時波力－側壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.H.HA(0)) & "(" & String.Format("{0,4:0.0}", Bo.H.HA(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時自重－底版(浮遊時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.S.JiJu(0)) & "(" & String.Format("{0,4:0.0}", Bo.S.JiJu(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時静水圧－底版(浮遊時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.S.SeiSui1(0)) & "(" & String.Format("{0,4:0.0}", Bo.S.SeiSui1(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時静水圧－側壁(浮遊時)")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.S.SeiSui2(0)) & "(" & String.Format("{0,4:0.0}", Bo.S.SeiSui2(1)) & ")")

            PrintLine(FileN, "$0  CS1.pfm")
            PrintLine(FileN, "00  ◎施工時隔室間静水圧差－隔壁")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.0}", Bo.S.K(0)) & "(" & String.Format("{0,4:0.0}", Bo.S.K(1)) & ")")


            ' Coefficients 3 uses CS反力1.pfm so that the member factors can sit in three columns:
            ' bending, shear without reinforcement, shear with reinforcement.
            PrintLine(FileN, "$0  L1.pfm")
            PrintLine(FileN, "00  －係数3－")
            ' Two header records come before any numbers. The first names columns 01–03, and the
            ' second adds the subheadings for 02 and 03. The data rows reuse the same field codes.
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  ◎部材係数(γb)")
            PrintLine(FileN, "01  曲げ")
            PrintLine(FileN, "02  せん断")
            PrintLine(FileN, "03  せん断")
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "02  補強筋なし")
            PrintLine(FileN, "03  補強筋あり")
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  断面破壊－常時")
            ' Only slots 1 (常時) and 3 (地震時) of the member factor arrays are printed.
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmB.SuMa(1)))
            PrintLine(FileN, "02  " & String.Format("{0,4:0.00}", GmB.SuSeC(1)))
            PrintLine(FileN, "03  " & String.Format("{0,4:0.00}", GmB.SuSeS(1)))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  断面破壊－地震時")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmB.SuMa(3)))
            PrintLine(FileN, "02  " & String.Format("{0,4:0.00}", GmB.SuSeC(3)))
            PrintLine(FileN, "03  " & String.Format("{0,4:0.00}", GmB.SuSeS(3)))
            ' The serviceability and fatigue member factors are single values in column 01 only,
            ' so these rows leave 02 and 03 unwritten.
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  使用性")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmB.Si))

            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  疲労破壊")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmB.Hi))

            PrintLine(FileN, "$0  CS反力1.pfm")
            ' The structure factors are five single values in column 01. The first three split
            ' failure into permanent, variable and seismic states.
            PrintLine(FileN, "00  ◎構造物係数(γi)")
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  断面破壊  永続状態")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmI.SuEizoku))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  断面破壊  変動状態")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmI.SuHendou))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  断面破壊  地震時")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmI.SuJi))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  使用性")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmI.Si))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  疲労破壊")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmI.Hi))

            PrintLine(FileN, "$0  CS反力1.pfm")
            ' The material factors use two columns, γc and γs, read from GmM.C and GmM.t at slots
            ' 1 (failure), 2 (serviceability) and 3 (fatigue).
            PrintLine(FileN, "00  ◎材料系数(γm)")
            PrintLine(FileN, "01  " & "γc")
            PrintLine(FileN, "02  " & "γs")
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  断面破壊")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmM.C(1)))
            PrintLine(FileN, "02  " & String.Format("{0,4:0.00}", GmM.t(1)))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  使用性")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmM.C(2)))
            PrintLine(FileN, "02  " & String.Format("{0,4:0.00}", GmM.t(2)))
            PrintLine(FileN, "$0  CS反力1.pfm")
            PrintLine(FileN, "00  疲労破壊")
            PrintLine(FileN, "01  " & String.Format("{0,4:0.00}", GmM.C(3)))
            PrintLine(FileN, "02  " & String.Format("{0,4:0.00}", GmM.t(3)))


        End If

        ' Fatigue data are written only for a breakwater in limit state design. The head-direction
        ' part is added when 函Sw = 1.
        If 設計Sw = 1 And 係防Sw = 2 Then

            PrintLine(FileN, "$1  L1.pfm")
            ' The fatigue section has a standard-direction part from Hi_Item(0) and, with 函Sw = 1,
            ' a head-direction part from Hi_Item(1). The two parts share one record layout.
            PrintLine(FileN, "00  【疲労破壊】")

            '-------------------------
            'ここから、疲労データを書き込む

            PrintLine(FileN, "$0  L1.pfm")
            PrintLine(FileN, "00  －疲労破壊標準方向－")

            ' Only slots 1 to 3 are set, one Roman numeral each. They label the check points by
            ' K検討点 together with the number from J検討点.
            Wstr(1) = "Ⅰ"
            Wstr(2) = "Ⅱ"
            Wstr(3) = "Ⅲ"
            PrintLine(FileN, "$0  CS疲労1.pfm")

            ' Codes 90 and 91 carry the two side names as the column titles of CS疲労1.pfm, ahead of
            ' the check-point codes 07 to 14.
            PrintLine(FileN, "90  " & H2Name(0))
            PrintLine(FileN, "91  " & H2Name(1))
            For Ichi1 As Integer = 1 To 2
                For Ichi2 As Integer = 1 To 2
                    For Ichi3 As Integer = 1 To 2
                        ' The field codes run from 07 to 14 as 4·Ichi1 + 2·Ichi2 + Ichi3, with
                        ' each index 1 or 2: (1,1,1) gives 7 and (2,2,2) gives 14. K検討点 and J検討点 are
                        ' indexed (Ichi2, Ichi3, Ichi1), not in loop order. K検討点 must hold 1, 2 or
                        ' 3 to pick one of the Roman numerals set just before.
                        PrintLine(FileN, Format(4 * Ichi1 + 2 * Ichi2 + Ichi3, "00") & "  " & Wstr(K検討点(Ichi2, Ichi3, Ichi1)) & "-" & Format(J検討点(Ichi2, Ichi3, Ichi1), ""))  '115

                    Next

                Next

            Next

            ' Codes 00 to 03 of the same CS疲労1.pfm block hold the water level and the slab
            ' reaction pair with its width, after the check-point codes 07 to 14 have been
            ' written.
            PrintLine(FileN, "00  " & Format_DP(8, 3, Hi_Item(0).SMWL))
            ' Here Muki = 1 puts Min first in 01 and Max in 02. The reaction tables test Muki = 2
            ' for Max first, so the fatigue flags and the reaction flags do not share one
            ' convention.
            If Hi_Item(0).SHMuki = 1 Then
                PrintLine(FileN, "01  " & Format_DP(8, 3, Hi_Item(0).SHMin))
                PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(0).SHMax))

            Else
                PrintLine(FileN, "01  " & Format_DP(8, 3, Hi_Item(0).SHMax))
                PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(0).SHMin))
            End If
            PrintLine(FileN, "03  " & Format_DP(8, 3, Hi_Item(0).SHHaba))

            ' These are the slab and footing loads for the fatigue state: 積K goes under code 30,
            ' and 積F elements 1 to 4 go under codes 31 to 34.
            PrintLine(FileN, "30  " & Format_DP(8, 3, Hi_Item(0).積K))
            PrintLine(FileN, "31  " & Format_DP(8, 3, Hi_Item(0).積F(1)))
            PrintLine(FileN, "32  " & Format_DP(8, 3, Hi_Item(0).積F(2)))
            PrintLine(FileN, "33  " & Format_DP(8, 3, Hi_Item(0).積F(3)))
            PrintLine(FileN, "34  " & Format_DP(8, 3, Hi_Item(0).積F(4)))

            For I As Integer = 1 To 15

                ' Only states with a positive width are printed. Each printed state opens its own
                ' CS疲労2.pfm block after a $R 21 record, so up to fifteen blocks can follow per
                ' direction.
                If Hi_Item(0).YHHaba(I) > 0 Then
                    PrintLine(FileN, "$R  21") 'cRow
                    PrintLine(FileN, "$0  CS疲労2.pfm")
                    PrintLine(FileN, "90  " & H2Name(0))
                    PrintLine(FileN, "91  " & H2Name(1))

                    ' In each state block code 01 (Hmax) is written before code 00 (Kn), and Kn is
                    ' the one value given 13 instead of 8 as the first Format_DP argument.
                    PrintLine(FileN, "01  " & Format_DP(8, 3, Hi_Item(0).Hmax(I)))
                    PrintLine(FileN, "00  " & Format_DP(13, 3, Hi_Item(0).Kn(I)))

                    ' The YH pair fills codes 02 to 04 and the TH pair codes 05 to 07, each as two
                    ' end values and then a width. Muki = 1 writes Min first in both pairs.
                    If Hi_Item(0).YHMuki(I) = 1 Then
                        PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(0).YHMin(I)))
                        PrintLine(FileN, "03  " & Format_DP(8, 3, Hi_Item(0).YHMax(I)))
                    Else
                        PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(0).YHMax(I)))
                        PrintLine(FileN, "03  " & Format_DP(8, 3, Hi_Item(0).YHMin(I)))
                    End If
                    PrintLine(FileN, "04  " & Format_DP(8, 3, Hi_Item(0).YHHaba(I)))
                    If Hi_Item(0).THMuki(I) = 1 Then
                        PrintLine(FileN, "05  " & Format_DP(8, 3, Hi_Item(0).THMin(I)))
                        PrintLine(FileN, "06  " & Format_DP(8, 3, Hi_Item(0).THMax(I)))
                    Else
                        PrintLine(FileN, "05  " & Format_DP(8, 3, Hi_Item(0).THMax(I)))
                        PrintLine(FileN, "06  " & Format_DP(8, 3, Hi_Item(0).THMin(I)))
                    End If
                    PrintLine(FileN, "07  " & Format_DP(8, 3, Hi_Item(0).THHaba(I)))

                    ' The four uplift values use codes 11 to 14: YYo and TYo first, then YYo2 and
                    ' TYo2.
                    PrintLine(FileN, "11  " & Format_DP(8, 3, Hi_Item(0).YYo(I)))
                    PrintLine(FileN, "12  " & Format_DP(8, 3, Hi_Item(0).TYo(I)))

                    PrintLine(FileN, "13  " & Format_DP(8, 3, Hi_Item(0).YYo2(I)))
                    PrintLine(FileN, "14  " & Format_DP(8, 3, Hi_Item(0).TYo2(I)))


                    For J As Integer = 0 To 9
                        If Hi_Item(0).YHa(I).Iti(J) > -990 Then
                            ' Points use paired codes: 40 + 2J holds the position and 41 + 2J the
                            ' pressure. So J = 3 writes codes 46 and 47, and ten points fill 40 to
                            ' 59. A point with position -990 or below is skipped and its two codes
                            ' are left out.
                            PrintLine(FileN, Format(40 + 2 * J, "00") & "  " & Format_DP(8, 3, Hi_Item(0).YHa(I).Iti(J)))
                            PrintLine(FileN, Format(41 + 2 * J, "00") & "  " & Format_DP(8, 3, Hi_Item(0).YHa(I).P(J)))

                        End If
                    Next
                End If
            Next

            ' The head-direction part repeats the standard-direction layout with Hi_Item(1) in
            ' place of Hi_Item(0).
            If 函Sw = 1 Then
                '
                'ここから、疲労データを書き込む

                PrintLine(FileN, "$1  L1.pfm")


                ' The head-direction heading goes in the 00 field of the $1 L1.pfm record written
                ' just above it.
                PrintLine(FileN, "00  －疲労破壊堤頭方向－")

                ' The CS疲労堤頭1.pfm form gets no 90/91 title records, unlike CS疲労1.pfm. The Roman
                ' numerals in Wstr(1..3) are the ones set for the standard direction.
                PrintLine(FileN, "$0  CS疲労堤頭1.pfm")

                For Ichi1 As Integer = 1 To 2
                    For Ichi2 As Integer = 1 To 2
                        For Ichi3 As Integer = 1 To 2
                            PrintLine(FileN, Format(4 * Ichi1 + 2 * Ichi2 + Ichi3, "00") & "  " & Wstr(K検討点(Ichi2, Ichi3, Ichi1)) & "-" & Format(J検討点(Ichi2, Ichi3, Ichi1), ""))

                        Next

                    Next

                Next


                ' Codes 00 to 03 and 30 to 34 of CS疲労堤頭1.pfm take the same fields as in the
                ' standard direction, read from Hi_Item(1).
                PrintLine(FileN, "00  " & Format_DP(8, 3, Hi_Item(1).SMWL))
                If Hi_Item(1).SHMuki = 1 Then
                    PrintLine(FileN, "01  " & Format_DP(8, 3, Hi_Item(1).SHMin))
                    PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(1).SHMax))

                Else
                    PrintLine(FileN, "01  " & Format_DP(8, 3, Hi_Item(1).SHMax))
                    PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(1).SHMin))
                End If
                PrintLine(FileN, "03  " & Format_DP(8, 3, Hi_Item(1).SHHaba))

                PrintLine(FileN, "30  " & Format_DP(8, 3, Hi_Item(1).積K))
                PrintLine(FileN, "31  " & Format_DP(8, 3, Hi_Item(1).積F(1)))
                PrintLine(FileN, "32  " & Format_DP(8, 3, Hi_Item(1).積F(2)))
                PrintLine(FileN, "33  " & Format_DP(8, 3, Hi_Item(1).積F(3)))
                PrintLine(FileN, "34  " & Format_DP(8, 3, Hi_Item(1).積F(4)))

                For I As Integer = 1 To 15

                    ' As in the standard direction, only states with a positive YHHaba are
                    ' written. A head-direction run can add up to fifteen more CS疲労2.pfm blocks.
                    If Hi_Item(1).YHHaba(I) > 0 Then
                        PrintLine(FileN, "$R  21") 'cRow
                        PrintLine(FileN, "$0  CS疲労2.pfm")
                        ' Head-direction blocks take their column titles from H3Name, whereas the
                        ' standard-direction blocks use H2Name.
                        PrintLine(FileN, "90  " & H3Name(0))
                        PrintLine(FileN, "91  " & H3Name(1))

                        PrintLine(FileN, "01  " & Format_DP(8, 3, Hi_Item(1).Hmax(I)))
                        PrintLine(FileN, "00  " & Format_DP(13, 3, Hi_Item(1).Kn(I)))

                        If Hi_Item(1).YHMuki(I) = 1 Then
                            PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(1).YHMin(I)))
                            PrintLine(FileN, "03  " & Format_DP(8, 3, Hi_Item(1).YHMax(I)))
                        Else
                            PrintLine(FileN, "02  " & Format_DP(8, 3, Hi_Item(1).YHMax(I)))
                            PrintLine(FileN, "03  " & Format_DP(8, 3, Hi_Item(1).YHMin(I)))
                        End If
                        PrintLine(FileN, "04  " & Format_DP(8, 3, Hi_Item(1).YHHaba(I)))
                        If Hi_Item(1).THMuki(I) = 1 Then
                            PrintLine(FileN, "05  " & Format_DP(8, 3, Hi_Item(1).THMin(I)))
                            PrintLine(FileN, "06  " & Format_DP(8, 3, Hi_Item(1).THMax(I)))
                        Else
                            PrintLine(FileN, "05  " & Format_DP(8, 3, Hi_Item(1).THMax(I)))
                            PrintLine(FileN, "06  " & Format_DP(8, 3, Hi_Item(1).THMin(I)))
                        End If
                        PrintLine(FileN, "07  " & Format_DP(8, 3, Hi_Item(1).THHaba(I)))

                        PrintLine(FileN, "11  " & Format_DP(8, 3, Hi_Item(1).YYo(I)))
                        PrintLine(FileN, "12  " & Format_DP(8, 3, Hi_Item(1).TYo(I)))

                        PrintLine(FileN, "13  " & Format_DP(8, 3, Hi_Item(1).YYo2(I)))
                        PrintLine(FileN, "14  " & Format_DP(8, 3, Hi_Item(1).TYo2(I)))

                        ' Ten pressure points per state are tested against the same -990 limit,
                        ' and they fill codes 40 to 59 in the same position and pressure pairs as
                        ' the standard direction.
                        For J As Integer = 0 To 9
                            If Hi_Item(1).YHa(I).Iti(J) > -990 Then
                                PrintLine(FileN, Format(40 + 2 * J, "00") & "  " & Format_DP(8, 3, Hi_Item(1).YHa(I).Iti(J)))
                                PrintLine(FileN, Format(41 + 2 * J, "00") & "  " & Format_DP(8, 3, Hi_Item(1).YHa(I).P(J)))

                            End If
                        Next

                    End If
                Next

            End If

        End If

        ' Always returns 0. Errors from the file calls surface as exceptions instead of through
        ' the return value.
        FileClose(FileN)
        ' The caller always receives 0, so the return value says nothing about how many records
        ' were written or which sections appeared.
        Return 0
    End Function

End Module
