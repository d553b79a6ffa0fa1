Partial Module MdlKajyuG

    ''' <summary>
    ''' Writes the member-force report to K30モーメント.pdt. The safety part ($M1 安全性) comes first, with
    ''' Lp 1 and the A1X arrays, then the serviceability part with Lp 2 and A1Y. Corner corrections
    ''' change A1X and A1Y in place. No return value is assigned, so callers get Nothing.
    ''' </summary>
    Function 帳票G3()

        ' MoSyokika runs once before the report file is opened, ahead of every MOS, MOS2007,
        ' correction and summary call below. Apart from FreeFile, it is the only call in this
        ' function made before FileOpen.
        MoSyokika()

        'Wf.pdtのオープン
        Dim Wf As Integer = FreeFile()
        ' OpenMode.Output replaces any existing K30モーメント.pdt under APP_PATH.
        FileOpen(Wf, APP_PATH & "\" & "K30" & "モーメント" & ".pdt", OpenMode.Output)
        '項目  ********************************************
        PrintLine(Wf, "各部材に作用する部材力計算")
        ' DateTimeforPrn2 builds the second header line from the same file name that FileOpen
        ' used, so renaming the output means changing both strings.
        PrintLine(Wf, DateTimeforPrn2("K30モーメント" & ".pdt"))
        ' The report nests its headings by level: $M0 for the whole report, $M1 for the safety and
        ' serviceability parts, $M2 for each member (side wall, base slab, footing, bulkhead) and
        ' $M3 for states or sections within a member. Lines of the form "$0  name.pfm" or "$1
        ' name.pfm" follow a heading and name a .pfm file.
        PrintLine(Wf, "$M0 各部材に作用する部材力計算")
        PrintLine(Wf, "$1  k3-ALL.pfm")

        ' Lp picks the part, 1 for safety and 2 for serviceability, and CHakou reads it as row Lp
        ' - 1. Kai and Buzai are passed to MOS2007. Kai also indexes H1Name, gDoSw and the CHakou
        ' column, and Buzai is the third index of A1X and A1Y. L is the running value threaded
        ' through the MOS2007 and MOT calls and reused as the "$" level in the corner corrections.
        Dim Lp As Integer, Kai As Integer, L As Integer
        Dim Buzai As Integer
        Dim I As Integer, gName As String

        PrintLine(Wf, "$M1 安全性(断面破壊)")
        PrintLine(Wf, "$0  L1.pfm")

        ' gName is cleared here and read again in the safety part's side-wall summary and
        ' base-slab headings. A suffix set in the MOS branch therefore carries through to those
        ' headings, and the serviceability part never appends it.
        gName = ""

        ' The 2007 load-case chain runs only when both K2007Sw and 設計Sw are 1; any other
        ' combination uses MOS. gName gets a suffix only in the MOS branch, so headings built with
        ' gName below have none in 2007 mode.
        If K2007Sw <> 1 Or 設計Sw <> 1 Then

            ' Lp is set even though MOS receives the literal 1. The wave check in the corner
            ' correction below reads CHakou(Lp - 1, ...), so it needs Lp 1 in this branch too.
            Lp = 1

            ' The suffix is added only when 土Flg is positive. The same flag later adds a second
            ' side-wall section, so the first section reads gNameL1 and the second reads gNameL2.
            If 土Flg > 0 Then
                gName = "－" & gNameL1
            End If

            '新設でない時は、実施Lineの壁も壁を加算する
            PrintLine(Wf, "$M2 側壁" & gName)
            ' K3-S.pfm follows every side-wall heading: on a "$0" line here and in the 2007
            ' branch, and on a "$1" line for the 土Flg section.
            PrintLine(Wf, "$0  K3-S.pfm")

            Call MOS(Wf, 1)

        Else

            ' In 2007 mode the side-wall heading has no suffix, because gName is still empty at
            ' this point.
            PrintLine(Wf, "$M2 側壁")
            PrintLine(Wf, "$0  K3-S.pfm")

            'レベル1
            Lp = 1



            'Lpは防波堤(1*),岸壁(2*)に関連するグループ
            'Buzaiは防波堤(0~5)岸壁(0*～2*)に関連するグループ
            'Kaiには通常時(0),地震時(1=レベル1,2=レベル2)がある

            '地震時はProguserか設計震度から判断する

            L = 0
            ' Buzai 0 with Kai 0 is the first case of the chain and is labelled H1Name(0).
            Buzai = 0
            Kai = 0
            ' L is fed back into each MOS2007 call, so the calls form one chain starting at 0. Kai
            ' normally selects the H1Name label, but the level-1 seismic cases pass Kai 1 with
            ' label H1Name(4).
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            'レベル1地震時

            Kai = 1
            L = MOS2007(Wf, Lp, Kai, H1Name(4), Buzai, L)

            'レベル2地震時
            Buzai = 6
            ' Buzai 6 begins the level 2 group. Kai 0 runs for every design here, and the uplift
            ' test below decides which calls follow it.
            Kai = 0
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            '浮き上がりを考慮する場合
            If 係防Sw = 1 And 内部水圧Sw = 1 Then

                ' In the uplift case, Kai 1 and 2 each run with their own label. Otherwise a
                ' single call at Kai 1 runs, labelled H1Name(4).
                Kai = 1
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                Kai = 2
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
            Else
                Kai = 1
                L = MOS2007(Wf, Lp, Kai, H1Name(4), Buzai, L)
            End If

            '波浪
            '函のみ
            Buzai = 2
            ' Buzai 2 holds the wave group. Its Kai 0 case, labelled with H3Name(0) appended,
            ' exists only when 函Sw is 1. The Kai 1 and Kai 2 cases below run for any 函Sw.
            If 函Sw = 1 Then
                Kai = 0
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai) & H3Name(0), Buzai, L)
            End If

            '常時・波峯
            Kai = 1
            ' Unlike the Buzai 1 cases further down, the Buzai 2 crest and trough cases are not
            ' gated by CHakou.
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            '常時・波谷
            Kai = 2
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            '風荷重と地震時及び余震のときの波浪
            Buzai = 1
            ' Buzai 1 gathers the wind and wave cases, and each Kai is tested against its own
            ' CHakou column. A case whose coefficient is 0.0001 or less drops out of the chain,
            ' and L passes unchanged to the next call.
            Kai = 0
            ' CHakou(Lp - 1, Kai) reads row 0 for safety (Lp 1) and row 1 for serviceability (Lp
            ' 2). A value of 0.0001 or less counts as no load and skips the case.
            If CHakou(Lp - 1, Kai) > 0.0001 Then
                '風荷重時
                If 函Sw = 0 Then
                    ' With 函Sw 0 the wind case keeps the plain H1Name(0) label. With 函Sw 1 it gets
                    ' H3Name(0) appended, matching the Buzai 2 Kai 0 case.
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                Else
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai) & H3Name(0), Buzai, L)
                End If
            End If

            Kai = 3
            ' Kai 3 runs only for 函Sw 1 and is labelled with H3Name(1) instead of H3Name(0).
            If CHakou(Lp - 1, Kai) > 0.0001 AndAlso 函Sw = 1 Then
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai) & H3Name(1), Buzai, L)
            End If

            Kai = 1
            ' Kai 1 and Kai 2 reuse the crest and trough labels H1Name(1) and H1Name(2) within
            ' Buzai 1. Each is skipped when its CHakou entry is 0.0001 or less.
            If CHakou(Lp - 1, Kai) > 0.0001 Then '地震時波峯
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
            End If
            Kai = 2
            If CHakou(Lp - 1, Kai) > 0.0001 Then '地震時波谷
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
            End If

            '余震
            If (gDoS > 0.000001) Then
                ' Aftershock cases run only when gDoS exceeds 0.000001, and each Kai is gated by
                ' its own gDoSw entry. Kai 3 additionally needs 函Sw 1.
                Buzai = 7
                ' Buzai 7 is used only for the aftershock cases. For example, gDoS 0.5 with
                ' gDoSw(0) 1, gDoSw(1) 0, gDoSw(2) 1 and 函Sw 0 adds exactly two calls, Kai 0 and
                ' Kai 2.
                Kai = 0
                If gDoSw(Kai) = 1 Then
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                End If

                Kai = 1
                If gDoSw(Kai) = 1 Then
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                End If

                Kai = 2
                If gDoSw(Kai) = 1 Then
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                End If

                If 函Sw = 1 Then '岸壁函の場合
                    Kai = 3
                    If gDoSw(Kai) = 1 Then
                        L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                    End If
                End If
            End If

        End If

        '--------------------------------------------------------------------------
        Call Set_MHosei()
        '$M2 側壁隅角部
        Dim Yobi(1) As String
        ' Wpos and Mpos hold the labels of the two members meeting at the current corner. They are
        ' rebuilt for every corner and passed to M補正Dash2012.
        Dim Wpos As String, Mpos As String
        Dim K As Integer

        ' Yobi is indexed by K2007Sw both in the wave-state heading and as the label passed to
        ' M補正Dash2012, so K2007Sw has to be 0 or 1 when the wave state runs. Index 0 gives the
        ' internal-load text, and index 1 gives the wave text built from Mj波の谷M.
        Yobi(0) = "　内部荷重"
        '2007年
        Yobi(1) = "　波浪に関する変動状態(" & Mj波の谷M & ")"

        ' Set_MHosei runs unconditionally just above, so the MHosei flags and titles read below
        ' are set before this test. The correction and merge block is skipped only when MHoseiSw
        ' is 0 and K2007Sw is not 0. For example, MHoseiSw 0 with K2007Sw 0 still enters and
        ' prints the heading.
        If (MHoseiSw <> 0) Or (K2007Sw = 0) Then
            Dim Wfi As Integer, Wfj As Integer, Mpi As Integer, Mpj As Integer

            ' M補正前説2012 writes its text once, before the per-state headings, so that text appears
            ' even when every state is filtered out.
            PrintLine(Wf, "$M2 側壁隅角部における不つり合い曲げモーメントの修正")
            Call M補正前説2012(Wf)

            '浮遊時と静穏時
            For K = 0 To 2

                ' K maps to Buzai in report order: 0 to 0 (floating), 1 to 6 (calm) and 2 to 1
                ' (wave). The same Buzai value selects the A1X slice that the corrections read and
                ' change.
                If K = 0 Then
                    Buzai = 0
                ElseIf K = 1 Then
                    Buzai = 6
                ElseIf K = 2 Then
                    Buzai = 1
                End If

                ' Floating is skipped when gkntFnl.Fu is 0, and the wave case is skipped unless
                ' MHoseiSw is 2. The calm state always enters, but with K2007Sw 0 it only prints
                ' its heading, because its corrections require K2007Sw 1.
                If (Buzai = 0 And gkntFnl.Fu = 0) Or (Buzai = 1 And (MHoseiSw <> 2)) Then
                Else
                    ' The state heading is printed only after the filter passes, so a filtered
                    ' state leaves nothing in the report.
                    If Buzai = 0 Then
                        PrintLine(Wf, "$M3 浮遊時")
                    ElseIf Buzai = 6 Then
                        PrintLine(Wf, "$M3 静穏時")
                    ElseIf Buzai = 1 Then
                        PrintLine(Wf, "$M3 " & Yobi(K2007Sw))
                    End If

                    ' Each state heading is followed by its own "$1  L1.pfm" line before any
                    ' corner output.
                    PrintLine(Wf, "$1  L1.pfm")

                    ' L is the level written after "$" on each corrected corner's first line. The
                    ' first corrected corner of a state gets "$0" and later ones get "$1". It
                    ' restarts for every state.
                    L = 0
                    ' There are four corners, each a pair of members: I=0 is (0,0)-(1,0), I=1 is
                    ' (3,0)-(1,1), I=2 is (0,1)-(2,0) and I=3 is (3,1)-(2,1). MHosei.Ttl(I) titles
                    ' the corner, and the flags are read at (I, 0) in this safety pass.
                    For I = 0 To 3
                        If I = 0 Then
                            Wfi = 0 : Wfj = 0
                            Mpi = 1 : Mpj = 0
                        ElseIf I = 1 Then
                            Wfi = 3 : Wfj = 0
                            Mpi = 1 : Mpj = 1
                        ElseIf I = 2 Then
                            Wfi = 0 : Wfj = 1
                            Mpi = 2 : Mpj = 0
                        ElseIf I = 3 Then
                            Wfi = 3 : Wfj = 1
                            Mpi = 2 : Mpj = 1
                        End If

                        ' When Get_SokuType(1) is above 1, H3Name(0) is appended to the Wf-side
                        ' label only.
                        If Get_SokuType(1) <= 1 Then
                            ' When Get_SokuType(1) is at most 1, both labels are plain H1Name
                            ' entries. For example, corner I=1 gives Wpos H1Name(3) and Mpos
                            ' H1Name(1).
                            Wpos = H1Name(Wfi) : Mpos = H1Name(Mpi)
                        Else
                            Wpos = H1Name(Wfi) & H3Name(0) : Mpos = H1Name(Mpi)
                        End If

                        '浮遊時
                        If Buzai = 0 Then
                            ' FlgFu(I, 0) decides per corner whether the floating state is
                            ' corrected. Corrected corners write "$L  L1.pfm" and "00  ▼title",
                            ' and uncorrected ones write "$0  L2.pfm" and "01  ▼title". Example:
                            ' if only corners 0 and 2 are flagged, corner 0 writes $0, corner 1
                            ' writes the uncorrected lines, and corner 2 writes $1 because corner
                            ' 0 set L to 1.
                            If MHosei.FlgFu(I, 0) = 1 Then
                                PrintLine(Wf, "$" & CStr(L) & "  L1.pfm")
                                PrintLine(Wf, "00" & "  " & "▼" & MHosei.Ttl(I))
                                '補正する時
                                Call M補正Dash2012(Wf, A1X(Wfi, Wfj, Buzai), A1X(Mpi, Mpj, Buzai), Wpos, Mpos, "　浮遊時", I, 0)
                                ' Setting L to 1 after the first corrected corner makes every
                                ' later corrected corner in this state print "$1".
                                L = 1

                                ' The second argument is always the Wfj = 1 member of row Wfi. For
                                ' I = 2 and 3 it is the same member as the first argument.
                                Call M補正2Dash(A1X(Wfi, Wfj, Buzai), A1X(Wfi, 1, Buzai))
                                ' The CSV title is the corner title plus a state suffix, here
                                ' "－浮". The final argument is 1 in every safety-part call and 2 in
                                ' every serviceability call.
                                Call MoCsvOut_Futuriai(MHosei.Ttl(I) & "－浮", A1X(Wfi, Wfj, Buzai), A1X(Mpi, Mpj, Buzai), 1)

                            Else
                                '補正無し
                                Dim Ip As Integer
                                PrintLine(Wf, "$0  L2.pfm")
                                PrintLine(Wf, "01" & "  " & "▼" & MHosei.Ttl(I))
                                'ｃｌｅｓｅ
                                If I = 1 Then
                                    Ip = 0
                                    A1X(Wfi, Wfj, Buzai).Clone(A1X(0, 0, Buzai))
                                    A1X(Mpi, Mpj, Buzai).Clone(A1X(1, 0, Buzai))
                                ElseIf I = 3 Then
                                    Ip = 2
                                    A1X(Wfi, Wfj, Buzai).Clone(A1X(0, 1, Buzai))
                                    A1X(Mpi, Mpj, Buzai).Clone(A1X(2, 0, Buzai))
                                End If
                                PrintLine(Wf, "$0  L1.pfm")
                                ' The note names, by title, the corner whose values are used:
                                ' MHosei.Ttl(0) for I=1 and MHosei.Ttl(2) for I=3.
                                PrintLine(Wf, "00" & "   " & MHosei.Ttl(Ip) & "－浮遊時の値を用いる")
                            End If
                        End If

                        '静穏時
                        '2007年だけ
                        If Buzai = 6 And K2007Sw = 1 Then
                            ' FlgSe(I, 0) switches the calm-state correction per corner. This
                            ' branch mirrors the floating one, with "－静穏時" as the suffix on the
                            ' CSV title and the note.
                            If MHosei.FlgSe(I, 0) = 1 Then
                                PrintLine(Wf, "$" & CStr(L) & "  L1.pfm")
                                PrintLine(Wf, "00" & "  " & "▼" & MHosei.Ttl(I))
                                '補正する時
                                Call M補正Dash2012(Wf, A1X(Wfi, Wfj, Buzai), A1X(Mpi, Mpj, Buzai), Wpos, Mpos, "　永続状態(静穏時)", I, 0)

                                L = 1
                                Call M補正2Dash(A1X(Wfi, Wfj, Buzai), A1X(Wfi, 1, Buzai))
                                Call MoCsvOut_Futuriai(MHosei.Ttl(I) & "－静穏時", A1X(Wfi, Wfj, Buzai), A1X(Mpi, Mpj, Buzai), 1)
                            Else
                                '補正無し
                                Dim Ip As Integer
                                PrintLine(Wf, "$0  L2.pfm")
                                PrintLine(Wf, "01" & "  " & "▼" & MHosei.Ttl(I))
                                'ｃｌｅｓｅ
                                If I = 1 Then
                                    Ip = 0
                                    A1X(Wfi, Wfj, Buzai).Clone(A1X(0, 0, Buzai))
                                    A1X(Mpi, Mpj, Buzai).Clone(A1X(1, 0, Buzai))
                                ElseIf I = 3 Then
                                    Ip = 2
                                    A1X(Wfi, Wfj, Buzai).Clone(A1X(0, 1, Buzai))
                                    A1X(Mpi, Mpj, Buzai).Clone(A1X(2, 0, Buzai))
                                End If
                                PrintLine(Wf, "$0  L1.pfm")
                                PrintLine(Wf, "00" & "   " & MHosei.Ttl(Ip) & "－静穏時の値を用いる")
                            End If
                        End If

                        ' The wave case needs both members' CHakou entries above 0.0001, using Wfi
                        ' and Mpi as the column, unless K2007Sw is 0. Unlike the other states
                        ' there is no uncorrected branch, so a corner without FlgTa set writes
                        ' nothing.
                        If Buzai = 1 AndAlso ((CHakou(Lp - 1, Wfi) > 0.0001 And CHakou(Lp - 1, Mpi) > 0.0001) Or (K2007Sw = 0)) Then

                            ' A wave corner produces output only when FlgTa(I, 0) is 1. With
                            ' MHoseiSw 2 and no FlgTa flags set, the wave state shows just its
                            ' heading and the L1.pfm line.
                            If MHosei.FlgTa(I, 0) = 1 Then
                                PrintLine(Wf, "$" & CStr(L) & "  L1.pfm")
                                PrintLine(Wf, "00" & "  " & "▼" & MHosei.Ttl(I))
                                ' The wave corner passes Yobi(K2007Sw) as its state text, so the
                                ' same string heads the state and labels the correction.
                                Call M補正Dash2012(Wf, A1X(Wfi, Wfj, Buzai), A1X(Mpi, Mpj, Buzai), Wpos, Mpos, Yobi(K2007Sw), I, 0)

                                L = 1
                                Call M補正2Dash(A1X(Wfi, Wfj, Buzai), A1X(Wfi, 1, Buzai))
                                ' The CSV title ends with Mj波の谷M, the same text that is embedded
                                ' in Yobi(1).
                                Call MoCsvOut_Futuriai(MHosei.Ttl(I) & "－" & Mj波の谷M, A1X(Wfi, Wfj, Buzai), A1X(Mpi, Mpj, Buzai), 1)

                            End If

                        End If

                    Next
                End If
            Next

            '函のの場合
            If 函Sw = 0 Then

                ' Merging runs only for 函Sw 0. With 函Sw 1, the values left by the correction loop
                ' above are not touched again.
                Dim Kx As Integer, Mend As Integer, Ko As Integer
                Dim Mo As Integer, M As Integer
                Dim Wp As Double, Mp As Double

                ' Kx repeats the K-to-Buzai mapping of the correction loop, so the merge sees the
                ' same three states in the same order.
                For Kx = 0 To 2

                    If Kx = 0 Then
                        Buzai = 0
                    ElseIf Kx = 1 Then
                        Buzai = 6
                    ElseIf Kx = 2 Then
                        Buzai = 1
                    End If

                    ' This is the same filter as the correction loop. Buzai 1 passes it when
                    ' MHoseiSw is 2, but neither merge branch below handles Buzai 1, so nothing is
                    ' merged for it.
                    If (Buzai = 0 And gkntFnl.Fu = 0) Or (Buzai = 1 And (MHoseiSw <> 2)) Then
                        'マージする必要無し
                    Else
                        ' The floating-state merge uses the same FlgFu flags as the corrections.
                        ' FlgFu(1, 0) gates the pairs that write (0,0) and (1,0), and FlgFu(3, 0)
                        ' gates those that write (0,1) and (2,0). Each target member is written by
                        ' one block only, so reordering the four blocks does not change the
                        ' result.
                        If Buzai = 0 Then '御影だけ？？？？？？？？

                            'Wf(0,0)とWf(3,0)先、次にMp(1,0)とMp(2,0)が補正済みにする
                            Wfi = 0 : Wfj = 0 : Mpi = 3 : Mpj = 0
                            If MHosei.FlgFu(1, 0) = 1 Then
                                ' The loops cover points 1 to MomentVN + 1 and Mo 1 to 5 of V.
                                ' Index 0 of either dimension is never touched.
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        ' Each block keeps the larger-magnitude Mo(2) on the first
                                        ' member at every Mend and Mo index. It copies the second
                                        ' member's value when the first is strictly smaller in
                                        ' magnitude. Example: first -12.0 and second 15.0 gives
                                        ' 15.0 on the first, sign included; first 20.0 and second
                                        ' -8.0 stays 20.0; equal magnitudes are left alone. The
                                        ' second member is never written.
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            ' Second block: member (0,1) takes from (3,1), gated by FlgFu(3, 0),
                            ' the floating flag of corner 3.
                            Wfi = 0 : Wfj = 1 : Mpi = 3 : Mpj = 1
                            If MHosei.FlgFu(3, 0) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            '上が補正済みのときはない
                            Wfi = 1 : Wfj = 0 : Mpi = 1 : Mpj = 1
                            ' Third block: member (1,0) takes from (1,1) under FlgFu(1, 0), the
                            ' same flag that gates the first block.
                            If MHosei.FlgFu(1, 0) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            ' Fourth block: member (2,0) takes from (2,1) under FlgFu(3, 0), the
                            ' same flag as the second block.
                            Wfi = 2 : Wfj = 0 : Mpi = 2 : Mpj = 1
                            If MHosei.FlgFu(3, 0) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                        End If

                        '相互補正
                        'ある意味、比が無いから作用するモーメントとなり簡単だが
                        '同時生起は禁じる

                        '2007年地震時のときはやる
                        If Buzai = 6 And K2007Sw = 1 Then
                            ' The calm-state merge repeats the four floating pairs with FlgSe
                            ' instead of FlgFu. It runs only when K2007Sw is 1, matching the
                            ' calm-state corrections, which also need K2007Sw 1.
                            Wfi = 0 : Wfj = 0 : Mpi = 3 : Mpj = 0
                            If MHosei.FlgSe(1, 0) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 0 : Wfj = 1 : Mpi = 3 : Mpj = 1
                            If MHosei.FlgSe(3, 0) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 1 : Wfj = 0 : Mpi = 1 : Mpj = 1
                            If MHosei.FlgSe(1, 0) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1X(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 2 : Wfj = 0 : Mpi = 2 : Mpj = 1
                            If MHosei.FlgSe(3, 0) = 1 Then
                                ' This block uses M and Ko as its loop variables instead of Mend
                                ' and Mo, over the same ranges: 1 to MomentVN + 1 and 1 to 5.
                                For M = 1 To MomentVN + 1
                                    For Ko = 1 To 5
                                        If System.Math.Abs(A1X(Wfi, Wfj, Buzai).V(M, Ko).Mo(2)) < System.Math.Abs(A1X(Mpi, Mpj, Buzai).V(M, Ko).Mo(2)) Then
                                            Wp = A1X(Wfi, Wfj, Buzai).V(M, Ko).Mo(2)
                                            Mp = A1X(Mpi, Mpj, Buzai).V(M, Ko).Mo(2)
                                            A1X(Wfi, Wfj, Buzai).V(M, Ko).Mo(2) = A1X(Mpi, Mpj, Buzai).V(M, Ko).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                        End If

                    End If
                Next
            End If
        End If

        '2007年は施工時点を無くす

        If (K2007Sw = 1) And (設計Sw = 1) Then
            ' The 2007 branch has no gName suffix and ignores 土Flg. The 土Flg section appears only
            ' in the other branch.
            PrintLine(Wf, "$M2 側壁総括")
            ' M総括S2007 takes mode 1 and 3 here, and 2 and 4 in the serviceability part.
            Call M総括S2007(Wf, 1)

            If (gDoS > 0.000001) Then
                ' This mirrors the aftershock gating above: the level 1,2 summary prints only if
                ' at least one aftershock case ran, and gDoSw(3) counts only for 函Sw 1.
                If gDoSw(0) = 1 Or gDoSw(1) = 1 Or gDoSw(2) = 1 Or (函Sw = 1 And gDoSw(3) = 1) Then
                    PrintLine(Wf, "$M2 側壁総括－レベル1,2地震動")
                    Call M総括S2007(Wf, 3)
                End If
            End If

        Else
            ' Outside 2007 mode the summary heading carries gName: "－" plus gNameL1 when 土Flg is
            ' positive, and empty otherwise.
            PrintLine(Wf, "$M2 側壁総括" & gName)
            Call M総括SDash(Wf, 1)

            ' 土Flg adds a second ground-level section. MOS and M総括SDash share the mode numbers: 1
            ' for safety, 2 for serviceability, 3 for this section.
            If 土Flg > 0 Then
                PrintLine(Wf, "$M2 側壁－" & gNameL2)
                PrintLine(Wf, "$1  K3-S.pfm")
                ' This second MOS call uses mode 3 and takes neither Lp nor L. It is written after
                ' the first summary, so the 土Flg section and its summary follow the main pair.
                Call MOS(Wf, 3)

                PrintLine(Wf, "$M2 側壁総括－" & gNameL2)
                Call M総括SDash(Wf, 3)
            End If
        End If


        ' L restarts at 0 for the base slab, and each MOT call returns the value for the next one.
        L = 0

        '########################################################################################
        PrintLine(Wf, "$M2 底版" & gName)
        ' Every safety report gets this base-slab heading and the K3-T.pfm line. The $M3 heading
        ' below depends on 係防Sw first and 函Sw second, and with both at 0 no $M3 heading precedes
        ' MOT.
        PrintLine(Wf, "$1  K3-T.pfm")

        If 係防Sw = 1 Then
            PrintLine(Wf, "$M3 " & gNameL1)
        ElseIf 函Sw = 1 Then
            PrintLine(Wf, "$M3 法線直角方向断面")
        End If

        '$M3底版
        L = MOT(Wf, 1, 0, L)
        ' The summary heading follows the same priority, with 係防Sw 1 taking precedence over 函Sw.
        ' With 係防Sw 0 and 函Sw 0 it is an $M2 heading, and otherwise an $M3 heading.
        If 係防Sw = 1 Then
            PrintLine(Wf, "$M3 底版総括－" & gNameL1)
        ElseIf 函Sw = 0 Then
            PrintLine(Wf, "$M2 底版総括")
        Else
            PrintLine(Wf, "$M3 底版(法線直角方向断面)総括")
        End If
        ' M総T takes the same mode and section arguments as the MOT call above it, here mode 1 and
        ' section 0. Every MOT call in this function is followed by an M総T call with matching
        ' arguments.
        Call M総T(Wf, 1, 0)

        If 係防Sw = 1 Then
            PrintLine(Wf, "$M3 底版－地震時")
            ' The seismic slab section starts at 1 instead of the running L.
            L = MOT(Wf, 3, 0, 1)
            PrintLine(Wf, "$M3 底版総括－地震時")
            Call M総T(Wf, 3, 0)
        End If

        ' The parallel-to-normal section appears only for 函Sw 1 and when 堤頭側底版省略Sw is not 1.
        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
            PrintLine(Wf, "$M3 法線平行方向断面")
            ' The parallel section continues from the latest L returned by MOT rather than
            ' resetting it.
            L = MOT(Wf, 1, 1, L)
            PrintLine(Wf, "$M3 底版(法線平行方向断面)総括")
            Call M総T(Wf, 1, 1)
        End If

        '$M2 フーチング********************************************************************
        If (gAtu.Futype(0, 0) > 0) Or (gAtu.Futype(0, 1) > 0) Then
            PrintLine(Wf, "$M2 フーチング")
            PrintLine(Wf, "$1  K3-F.pfm")
            '防波堤

            If 係防Sw = 1 Then
                ' Each MOFu call takes four gPTKI entries in the order n+2, n+3, n, n+1, where n
                ' is 17 plus 4 times the mode. Mode 1 gives n 21 and entries 23, 24, 21, 22, and
                ' mode 3 gives n 29 and entries 31, 32, 29, 30. Serviceability follows the same
                ' rule with modes 2 and 4.
                Call MOFu(Wf, gPTKI(23), gPTKI(24), gPTKI(21), gPTKI(22), 1)
                Call MOFu(Wf, gPTKI(31), gPTKI(32), gPTKI(29), gPTKI(30), 3)
            Else

                ' Without 係防Sw, only the mode 1 footing call runs in the safety part.
                Call MOFu(Wf, gPTKI(23), gPTKI(24), gPTKI(21), gPTKI(22), 1)
            End If
        End If

        '$M2 隔壁********************************************************************
        If (RNumA <> 1) Or (RNum1 <> 1) Then
            ' The bulkhead section is written unless both RNumA and RNum1 equal 1.
            PrintLine(Wf, "$M2 隔壁")
            Call MOK(Wf, 1)
        End If

        ' The serviceability part starts here. It repeats the safety part's order of side wall,
        ' base slab, footing and bulkhead, writing into the same open file.
        PrintLine(Wf, "$M1 使用性")
        PrintLine(Wf, "$1  L1.pfm")

        PrintLine(Wf, "$M2 側壁")
        PrintLine(Wf, "$0  K3-S.pfm")

        '$M2 側壁隅角部
        If K2007Sw <> 1 Or 設計Sw <> 1 Then
            ' Serviceability uses Lp 2, so CHakou reads row 1 here.
            Lp = 2
            Call MOS(Wf, 2)
        Else
            'レベル1
            Lp = 2

            'Lpは防波堤(1*),岸壁(2*)に関連するグループ
            'Buzaiは防波堤(0~5)岸壁(0*～2*)に関連するグループ
            'Kaiには通常時(0),地震時(1=レベル1,2=レベル2)がある
            L = 0
            ' The serviceability chain has no uplift branch and no aftershock cases. Level 2
            ' always runs both Kai 0 and Kai 1, the latter labelled H1Name(4).
            Buzai = 0
            ' The serviceability chain restarts L at 0 and passes Lp 2 to every MOS2007 call.
            Kai = 0
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            'レベル1地震時
            Kai = 1
            L = MOS2007(Wf, Lp, Kai, H1Name(4), Buzai, L)

            'レベル2地震時
            Buzai = 6
            Kai = 0
            ' Level 2 here always runs Kai 0 and then Kai 1 labelled H1Name(4). The safety chain
            ' runs this pair only when the uplift condition fails.
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
            Kai = 1
            L = MOS2007(Wf, Lp, Kai, H1Name(4), Buzai, L)

            '波浪
            '函のみ
            Buzai = 2
            If 函Sw = 1 Then
                Kai = 0
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai) & H3Name(0), Buzai, L)
            End If

            '常時・波峯
            Kai = 1
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            '常時・波谷
            Kai = 2
            L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)

            '風荷重と地震時及び余震のときの波浪
            Buzai = 1
            Kai = 0
            ' These Buzai 1 tests read CHakou row 1. A case can therefore run in one part and be
            ' skipped in the other when the two rows differ.
            If CHakou(Lp - 1, Kai) > 0.0001 Then
                '風荷重時
                If 函Sw = 0 Then
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
                Else
                    L = MOS2007(Wf, Lp, Kai, H1Name(Kai) & H3Name(0), Buzai, L)
                End If
            End If

            Kai = 3
            If CHakou(Lp - 1, Kai) > 0.0001 AndAlso 函Sw = 1 Then
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai) & H3Name(1), Buzai, L)
            End If

            Kai = 1
            If CHakou(Lp - 1, Kai) > 0.0001 Then '地震時波峯
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
            End If
            Kai = 2
            If CHakou(Lp - 1, Kai) > 0.0001 Then '地震時波谷
                L = MOS2007(Wf, Lp, Kai, H1Name(Kai), Buzai, L)
            End If
        End If

        ' This repeats the safety-part correction on A1Y, with flag column 1 and CSV mode 2
        ' throughout. A change to either block needs the same change in the other.
        If (MHoseiSw <> 0) Or (K2007Sw = 0) Then
            ' The wave-state check in this loop reads CHakou(Lp - 1, ...) with the Lp 2 set by
            ' either branch above.
            Dim Wfi As Integer, Wfj As Integer, Mpi As Integer, Mpj As Integer

            PrintLine(Wf, "$M2 側壁隅角部における不つり合い曲げモーメントの修正")
            Call M補正前説2012(Wf)

            '浮遊時と静穏時
            For K = 0 To 2

                If K = 0 Then
                    Buzai = 0
                ElseIf K = 1 Then
                    Buzai = 6
                ElseIf K = 2 Then
                    Buzai = 1
                End If

                ' This is the same state filter as in the safety pass, so the same states appear
                ' in both parts for a given MHoseiSw and gkntFnl.Fu.
                If (Buzai = 0 And gkntFnl.Fu = 0) Or (Buzai = 1 And (MHoseiSw <> 2)) Then
                Else
                    If Buzai = 0 Then
                        PrintLine(Wf, "$M3 浮遊時")
                    ElseIf Buzai = 6 Then
                        PrintLine(Wf, "$M3 静穏時")
                    ElseIf Buzai = 1 Then
                        PrintLine(Wf, "$M3 " & Yobi(K2007Sw))
                    End If

                    PrintLine(Wf, "$1  L1.pfm")

                    L = 0
                    For I = 0 To 3
                        If I = 0 Then
                            Wfi = 0 : Wfj = 0
                            Mpi = 1 : Mpj = 0
                        ElseIf I = 1 Then
                            Wfi = 3 : Wfj = 0
                            Mpi = 1 : Mpj = 1
                        ElseIf I = 2 Then
                            Wfi = 0 : Wfj = 1
                            Mpi = 2 : Mpj = 0
                        ElseIf I = 3 Then
                            Wfi = 3 : Wfj = 1
                            Mpi = 2 : Mpj = 1
                        End If

                        If Get_SokuType(1) <= 1 Then
                            Wpos = H1Name(Wfi) : Mpos = H1Name(Mpi)
                        Else
                            Wpos = H1Name(Wfi) & H3Name(0) : Mpos = H1Name(Mpi)
                        End If

                        '浮遊時
                        If Buzai = 0 Then
                            ' Column 1 of the MHosei flags belongs to serviceability; column 0 was
                            ' used for safety.
                            If MHosei.FlgFu(I, 1) = 1 Then
                                PrintLine(Wf, "$" & CStr(L) & "  L1.pfm")
                                PrintLine(Wf, "00" & "  " & "▼" & MHosei.Ttl(I))
                                '補正する時
                                Call M補正Dash2012(Wf, A1Y(Wfi, Wfj, Buzai), A1Y(Mpi, Mpj, Buzai), Wpos, Mpos, "　浮遊時", I, 0)
                                L = 1

                                Call M補正2Dash(A1Y(Wfi, Wfj, Buzai), A1Y(Wfi, 1, Buzai))
                                ' The CSV titles are the same as in the safety pass; only the
                                ' final argument differs, 2 instead of 1.
                                Call MoCsvOut_Futuriai(MHosei.Ttl(I) & "－浮", A1Y(Wfi, Wfj, Buzai), A1Y(Mpi, Mpj, Buzai), 2)
                            Else
                                '補正無し
                                Dim Ip As Integer
                                PrintLine(Wf, "$0  L2.pfm")
                                PrintLine(Wf, "01" & "  " & "▼" & MHosei.Ttl(I))
                                'ｃｌｅｓｅ
                                If I = 1 Then
                                    Ip = 0
                                    A1Y(Wfi, Wfj, Buzai).Clone(A1Y(0, 0, Buzai))
                                    A1Y(Mpi, Mpj, Buzai).Clone(A1Y(1, 0, Buzai))
                                ElseIf I = 3 Then
                                    Ip = 2
                                    A1Y(Wfi, Wfj, Buzai).Clone(A1Y(0, 1, Buzai))
                                    A1Y(Mpi, Mpj, Buzai).Clone(A1Y(2, 0, Buzai))
                                End If
                                PrintLine(Wf, "$0  L1.pfm")
                                PrintLine(Wf, "00" & "   " & MHosei.Ttl(Ip) & "－浮遊時の値を用いる")
                            End If
                        End If

                        '静穏時
                        '2007年だけ
                        If Buzai = 6 And K2007Sw = 1 Then
                            ' FlgSe(I, 1) switches the calm-state correction per corner for
                            ' serviceability.
                            If MHosei.FlgSe(I, 1) = 1 Then
                                PrintLine(Wf, "$" & CStr(L) & "  L1.pfm")
                                PrintLine(Wf, "00" & "  " & "▼" & MHosei.Ttl(I))
                                '補正する時
                                Call M補正Dash2012(Wf, A1Y(Wfi, Wfj, Buzai), A1Y(Mpi, Mpj, Buzai), Wpos, Mpos, "　永続状態(静穏時)", I, 0)
                                L = 1

                                Call M補正2Dash(A1Y(Wfi, Wfj, Buzai), A1Y(Wfi, 1, Buzai))
                                Call MoCsvOut_Futuriai(MHosei.Ttl(I) & "－静穏時", A1Y(Wfi, Wfj, Buzai), A1Y(Mpi, Mpj, Buzai), 2)
                            Else
                                '補正無し
                                Dim Ip As Integer
                                PrintLine(Wf, "$0  L2.pfm")
                                PrintLine(Wf, "01" & "  " & "▼" & MHosei.Ttl(I))
                                'ｃｌｅｓｅ
                                If I = 1 Then
                                    Ip = 0
                                    A1Y(Wfi, Wfj, Buzai).Clone(A1Y(0, 0, Buzai))
                                    A1Y(Mpi, Mpj, Buzai).Clone(A1Y(1, 0, Buzai))
                                ElseIf I = 3 Then
                                    Ip = 2
                                    A1Y(Wfi, Wfj, Buzai).Clone(A1Y(0, 1, Buzai))
                                    A1Y(Mpi, Mpj, Buzai).Clone(A1Y(2, 0, Buzai))
                                End If
                                PrintLine(Wf, "$0  L1.pfm")
                                PrintLine(Wf, "00" & "   " & MHosei.Ttl(Ip) & "－静穏時の値を用いる")
                            End If
                        End If

                        ' With Lp 2 this reads row 1 of CHakou at columns Wfi and Mpi. For
                        ' example, corner I=2 needs CHakou(1, 0) and CHakou(1, 2) above 0.0001
                        ' unless K2007Sw is 0.
                        If Buzai = 1 AndAlso ((CHakou(Lp - 1, Wfi) > 0.0001 And CHakou(Lp - 1, Mpi) > 0.0001) Or (K2007Sw = 0)) Then

                            ' FlgTa(I, 1) gates each wave corner, and unflagged corners add
                            ' nothing to the report.
                            If MHosei.FlgTa(I, 1) = 1 Then
                                PrintLine(Wf, "$" & CStr(L) & "  L1.pfm")
                                PrintLine(Wf, "00" & "  " & "▼" & MHosei.Ttl(I))
                                Call M補正Dash2012(Wf, A1Y(Wfi, Wfj, Buzai), A1Y(Mpi, Mpj, Buzai), Wpos, Mpos, Yobi(K2007Sw), I, 0)
                                L = 1

                                Call M補正2Dash(A1Y(Wfi, Wfj, Buzai), A1Y(Wfi, 1, Buzai))
                                Call MoCsvOut_Futuriai(MHosei.Ttl(I) & "－" & Mj波の谷M, A1Y(Wfi, Wfj, Buzai), A1Y(Mpi, Mpj, Buzai), 2)

                            End If

                        End If

                    Next
                End If
            Next

            '函のの場合
            If 函Sw = 0 Then

                '$M2 側壁隅角部
                Dim Kx As Integer, Mend As Integer, Mo As Integer
                ' The merge in this pass changes A1Y only, with flag column 1; no A1X value is
                ' read or written here.
                Dim Wp As Double, Mp As Double

                For Kx = 0 To 2

                    If Kx = 0 Then
                        Buzai = 0
                    ElseIf Kx = 1 Then
                        Buzai = 6
                    ElseIf Kx = 2 Then
                        Buzai = 1
                    End If

                    '幅小さいのは静穏時だけかどうか
                    If (Buzai = 0 And gkntFnl.Fu = 0) Or (Buzai = 1 And (MHoseiSw <> 2)) Then
                        'マージする必要無し
                    Else
                        If Buzai = 0 Then '御影だけ？？？？？？？？

                            'Wf(0,0)とWf(3,0)先、次にMp(1,0)とMp(2,0)が補正済みにする
                            Wfi = 0 : Wfj = 0 : Mpi = 3 : Mpj = 0
                            ' This is the floating merge for serviceability: (0,0) takes from
                            ' (3,0) under FlgFu(1, 1). The other three pairs follow in the same
                            ' order as in the safety pass.
                            If MHosei.FlgFu(1, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 0 : Wfj = 1 : Mpi = 3 : Mpj = 1
                            If MHosei.FlgFu(3, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            '上が補正済みのときはない
                            Wfi = 1 : Wfj = 0 : Mpi = 1 : Mpj = 1
                            If MHosei.FlgFu(1, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 2 : Wfj = 0 : Mpi = 2 : Mpj = 1
                            If MHosei.FlgFu(3, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                        End If

                        '相互補正
                        'ある意味、比が無いから作用するモーメントとなり簡単だが
                        '同時生起は禁じる

                        '2007年地震時のときはやる
                        If Buzai = 6 And K2007Sw = 1 Then
                            Wfi = 0 : Wfj = 0 : Mpi = 3 : Mpj = 0
                            ' This is the calm-state merge for serviceability. It again runs only
                            ' with K2007Sw 1 and is gated by FlgSe(1, 1) and FlgSe(3, 1).
                            If MHosei.FlgSe(1, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 0 : Wfj = 1 : Mpi = 3 : Mpj = 1
                            If MHosei.FlgSe(3, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 1 : Wfj = 0 : Mpi = 1 : Mpj = 1
                            If MHosei.FlgSe(1, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                            Wfi = 2 : Wfj = 0 : Mpi = 2 : Mpj = 1
                            If MHosei.FlgSe(3, 1) = 1 Then
                                For Mend = 1 To MomentVN + 1
                                    For Mo = 1 To 5
                                        If System.Math.Abs(A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)) < System.Math.Abs(A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)) Then
                                            Wp = A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2)
                                            Mp = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                            A1Y(Wfi, Wfj, Buzai).V(Mend, Mo).Mo(2) = A1Y(Mpi, Mpj, Buzai).V(Mend, Mo).Mo(2)
                                        End If
                                    Next
                                Next
                            End If

                        End If

                    End If
                Next
            End If
        End If
        ' In 2007 mode the serviceability summary uses modes 2 and 4. It has no aftershock
        ' summary, and the serviceability chain ran no Buzai 7 cases.
        If (K2007Sw = 1) And (設計Sw = 1) Then
            PrintLine(Wf, "$M2 側壁総括")
            Call M総括S2007(Wf, 2)

            PrintLine(Wf, "$M2 側壁総括－永続状態(静穏時)")
            Call M総括S2007(Wf, 4)
        Else
            ' Outside 2007 mode only one summary is written here, with no gName suffix and no 土Flg
            ' section.
            PrintLine(Wf, "$M2 側壁総括")
            Call M総括SDash(Wf, 2)
        End If

        ' The serviceability base slab has no 係防Sw headings and no seismic section; only 函Sw adds
        ' the perpendicular-section heading.
        PrintLine(Wf, "$M2 底版")
        PrintLine(Wf, "$1  K3-T.pfm")
        If 函Sw = 1 Then
            PrintLine(Wf, "$M3 法線直角方向断面")
        End If

        ' Unlike the safety part, L is not reset before this call, so it starts from the value
        ' left by the last side-wall step above.
        L = MOT(Wf, 2, 0, L)
        If 函Sw = 0 Then
            PrintLine(Wf, "$M2 底版総括")
        Else
            PrintLine(Wf, "$M3 底版(法線直角方向断面)総括")
        End If
        Call M総T(Wf, 2, 0)

        '2007年
        If K2007Sw = 1 Then
            ' Compression-stress sections exist only in 2007 mode.
            If 函Sw = 0 Then
                ' The compression-stress heading level follows 函Sw: $M2 when it is 0 and $M3 when
                ' it is 1.
                PrintLine(Wf, "$M2 底版－圧縮応力")
            Else
                PrintLine(Wf, "$M3 法線直角方向断面－圧縮応力")
            End If
            ' Compression-stress sections start with L at 1 instead of the running value.
            L = 1
            L = MOT(Wf, 4, 0, L)
            If 函Sw = 0 Then
                PrintLine(Wf, "$M2 底版総括－圧縮応力")
            Else
                PrintLine(Wf, "$M3 底版(法線直角方向断面－圧縮応力)総括")
            End If
            Call M総T(Wf, 4, 0)
        End If

        ' The parallel section uses mode 2 and section 1 and continues the running L. Its
        ' compression-stress follow-up resets L to 1 again.
        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
            PrintLine(Wf, "$M3 法線平行方向断面")
            L = MOT(Wf, 2, 1, L)
            PrintLine(Wf, "$M3 底版(法線平行方向断面)総括")
            Call M総T(Wf, 2, 1)

            If K2007Sw = 1 Then
                PrintLine(Wf, "$M3 法線平行方向断面－圧縮応力")
                L = 1
                L = MOT(Wf, 4, 1, L)
                PrintLine(Wf, "$M3 底版(法線平行方向断面－圧縮応力)総括")
                Call M総T(Wf, 4, 1)
            End If
        End If

        '$M2 フーチング********************************************************************
        If (gAtu.Futype(0, 0) > 0) Or (gAtu.Futype(0, 1) > 0) Then
            ' The serviceability footing headings match the safety ones, and the mode 2 call runs
            ' whenever the section is entered.
            PrintLine(Wf, "$M2 フーチング")
            PrintLine(Wf, "$1  K3-F.pfm")
            '岸壁
            Call MOFu(Wf, gPTKI(27), gPTKI(28), gPTKI(25), gPTKI(26), 2)

            ' The mode 4 footing call runs only in 2007 mode, the same condition as the mode 4
            ' compression-stress slab sections.
            If K2007Sw = 1 Then
                Call MOFu(Wf, gPTKI(35), gPTKI(36), gPTKI(33), gPTKI(34), 4)
            End If
        End If

        '$M2 隔壁********************************************************************
        If (RNum1 <> 1) Or (RNumA <> 1) Then
            ' This is the same bulkhead test as in the safety part, with RNum1 and RNumA in the
            ' other order; MOK gets mode 2 here.
            PrintLine(Wf, "$M2 隔壁")
            Call MOK(Wf, 2)
        End If

        'close
        FileClose(Wf)
    End Function

End Module
