' Runs the member checks for one calculation run and writes their results to three output files
' under APP_PATH. It first calls Get_Mud and then Get_W for each member index in a set of index
' groups. Then it writes the tagged report K40照査限.pdt, which covers the member sections and the
' reinforcement summaries and, when ProSw is 1, the bottom-slab tables. When 係防Sw is 2 it also
' writes the fatigue report K50疲労.pdt. It ends with the comma-separated summary ChkG4.csv. The
' same shared switches (Get_SokuType(0), RNum1, RNumA, 函Sw, 堤頭側底版省略Sw, gAtu.Futype) gate both the
' preparation stage and the report stage, so a group added to one stage has to be added to the
' other.
Partial Module mdl照査G
    ''' <summary>
    ''' KSw is used only as the first argument of Get_Mud and Get_W in the preparation loops. The
    ''' report and CSV stages never read it. The result is -1 when any preparation call fails.
    ''' Otherwise the function reaches its end with no assignment and so returns the Integer
    ''' default, 0.
    ''' </summary>
    Public Function 帳票G4(ByVal KSw As Integer) As Integer

        ' These locals are reused across stages. x is the member index in the preparation and
        ' report loops, then the case number passed to SET_TTT and SokatuTAll, then the fifth GB2
        ' index in the CSV. w is the member index in the CSV, i and j are the CSV row loops, and k
        ' counts slab bays for SokatuTT.
        Dim i, j, k, x, y, w As Integer

        ' y is passed as the third argument of Get_Mud and Get_W. It stays 0 for every group
        ' except the 堤頭-direction bottom-slab loop, where it becomes 函Sw.
        y = 0

        ' The groups at indices 1–4 and 5–8 run unconditionally. Each index is prepared by Get_Mud
        ' first and then Get_W. The first -1 from either call returns -1 at once, so later indices
        ' are not prepared and no output file is opened or overwritten.
        For x = 1 To 4
            ' A -1 here skips Get_W for this index and for every index after it.
            If Get_Mud(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
            If Get_W(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
        Next x

        ' y is reset before each group even though no group before the 堤頭-direction slab changes
        ' it. Because of this, every block keeps its own y when the blocks are reordered or
        ' copied.
        y = 0
        For x = 5 To 8
            If Get_Mud(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
            If Get_W(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
        Next x
        y = 0
        ' Indices 25–28 and 29–32 are prepared only when Get_SokuType(0) returns 2 or more. The
        ' report stage checks the same condition before writing these indices. Changing the
        ' threshold in only one place would make the report call Put_* for members that were never
        ' prepared, or skip members that were.
        If Get_SokuType(0) >= 2 Then
            For x = 25 To 28
                If Get_Mud(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
                If Get_W(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
            Next x
        End If
        y = 0
        If Get_SokuType(0) >= 2 Then
            For x = 29 To 32
                If Get_Mud(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
                If Get_W(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
            Next x
        End If

        y = 0
        ' Indices 9–12 are always prepared, like 1–8. The 13–16 and 21–24 groups that follow
        ' depend on Get_SokuType(0) in the same way as 25–32.
        For x = 9 To 12
            If Get_Mud(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
            If Get_W(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
        Next x

        ' Same gate as for 25–32. When Get_SokuType(0) is below 2, the prepared indices are 1–12
        ' and 17–20, plus any partition-wall, slab and footing indices.
        If Get_SokuType(0) >= 2 Then
            y = 0
            For x = 13 To 16
                If Get_Mud(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
                If Get_W(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
            Next x
        End If

        y = 0
        ' Indices 17–20 are always prepared. The gated groups and the ungated groups alternate
        ' here in the same order the report stage writes them.
        For x = 17 To 20
            If Get_Mud(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
            If Get_W(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
        Next x
        If Get_SokuType(0) >= 2 Then
            y = 0
            For x = 21 To 24
                If Get_Mud(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
                If Get_W(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
            Next x
        End If

        '隔壁
        If RNum1 <> 1 Or RNumA <> 1 Then
            ' The partition-wall indices 43–46 are prepared when RNum1 or RNumA is not 1. For
            ' example, RNum1 = 2 with RNumA = 1 enters this branch, and RNum1 = RNumA = 1 skips
            ' it.
            y = 0
            For x = 43 To 46
                If Get_Mud(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
                If Get_W(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
            Next x
        End If

        '底版

        y = 0
        ' The bottom slab uses four indices per RNumA, starting at 51. RNumA = 1 gives 51–54 and
        ' RNumA = 2 gives 51–58. RNumA = 0 makes the upper bound 50, so the loop body never runs.
        For x = 51 To 50 + RNumA * 4
            If Get_Mud(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
            If Get_W(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
        Next x


        ' The second pass over the bottom slab runs only when 函Sw is 1 and 堤頭側底版省略Sw is not 1.
        ' Because the condition requires 函Sw = 1, y becomes 1 here, and this is the only call that
        ' reaches Get_Mud and Get_W with y other than 0.
        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
            y = 函Sw

            ' The bound comes from RNum1 rather than RNumA, so this pass can cover a different
            ' number of slab indices than the standard-direction pass. For example, RNum1 = 3
            ' covers 51–62.
            For x = 51 To 50 + RNum1 * 4
                If Get_Mud(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
                If Get_W(KSw, x, y) = -1 Then
                    帳票G4 = -1 : Exit Function
                End If
            Next x
        End If

        'フーチング
        y = 0
        ' Footing preparation uses the single index x = 0. It runs when either gAtu.Futype(0, 0)
        ' or gAtu.Futype(0, 1) is positive. The same test later decides whether Put_GF and
        ' SokatuFT are called.
        If gAtu.Futype(0, 0) > 0 Or gAtu.Futype(0, 1) > 0 Then
            x = 0
            If Get_Mud(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
            If Get_W(KSw, x, y) = -1 Then
                帳票G4 = -1 : Exit Function
            End If
        End If

        '-----------------------------------------------------
        '★１－２．K40照査限.pdt作成
        '-----------------------------------------------------
        Dim Kf As Integer
        ' FreeFile returns an unused file number. It must be called before FileOpen, and the
        ' number stays reserved until FileClose(Kf) below.
        Kf = FreeFile()

        ' OpenMode.Output creates the file or truncates an existing one. Each successful run
        ' therefore replaces the whole report rather than appending to it.
        FileOpen(Kf, APP_PATH & "\K40照査限.pdt", OpenMode.Output)
        ' The report is line-oriented. Lines starting with $ carry section or template markers
        ' (such as $M0, $M1, $0, $1, $R, $N1). Lines starting with a two-digit code carry one
        ' value for the template named by the latest $0 line.
        PrintLine(Kf, "部材の設計")
        ' DateTimeforPrn2 gets the file name, so the stamp it produces is tied to this report.
        PrintLine(Kf, DateTimeforPrn2("K40照査限.pdt"))

        PrintLine(Kf, "$M0 部材の設計")
        PrintLine(Kf, "$1  L1.pfm")

        PrintLine(Kf, "$M1 有効厚")
        Dim marumeVal As Double

        ' marumeVal is gAtu.Hanti scaled by 100, divided by 3 and passed through Marume.funMarume
        ' with 0.1 and 4. For example, Hanti = 0.45 gives 15 before rounding. The same value is
        ' added to several YKA results below.
        marumeVal = Marume.funMarume(gAtu.Hanti * 100 / 3, 0.1, 4)


        ' H3Sw decides which template the cover and thickness codes that follow are written
        ' against. Any nonzero H3Sw selects 有効厚a.pfm, and only zero selects 有効厚b.pfm.
        If H3Sw <> 0 Then
            PrintLine(Kf, "$0  有効厚a.pfm")
        Else
            PrintLine(Kf, "$0  有効厚b.pfm")
        End If
        ' The two cover values are multiplied by 100 before formatting. Codes 01 and 02 do not
        ' repeat per member, unlike the blocks that follow.
        PrintLine(Kf, "01  " & Format_DP(4, 1, gKaburi.SokuUt * 100))
        PrintLine(Kf, "02  " & Format_DP(4, 1, gKaburi.SokuSt * 100))

        ' The three member blocks that follow all have the same shape: a name from H1Name, a
        ' thickness from gAtu scaled by 100, two YKA values each followed by the same value plus
        ' marumeVal, and two more YKA values without the offset. This block uses H1Name(1) with
        ' gAtu.Mae and codes 30–37.
        PrintLine(Kf, "30  " & H1Name(1))
        PrintLine(Kf, "31  " & Format_DP(5, 1, gAtu.Mae * 100))
        PrintLine(Kf, "32  " & Format_DP(5, 1, YKA(2, 1, 10, 0)))
        ' Each odd code in this block repeats the code before it with marumeVal added. For
        ' example, a YKA result of 35.0 and a marumeVal of 15.0 print 35.0 under code 32 and 50.0
        ' under code 33.
        PrintLine(Kf, "33  " & Format_DP(5, 1, YKA(2, 1, 10, 0) + marumeVal))
        PrintLine(Kf, "34  " & Format_DP(5, 1, YKA(2, 1, 12, 0)))
        PrintLine(Kf, "35  " & Format_DP(5, 1, YKA(2, 1, 12, 0) + marumeVal))
        PrintLine(Kf, "36  " & Format_DP(5, 1, YKA(1, 1, 9, 0)))
        PrintLine(Kf, "37  " & Format_DP(5, 1, YKA(1, 1, 11, 0)))

        ' This block uses H1Name(2) with gAtu.Kou and codes 40–47. Its YKA third arguments 17–20
        ' follow the same offsets as 9–12 in the previous block.
        PrintLine(Kf, "40  " & H1Name(2))
        PrintLine(Kf, "41  " & Format_DP(5, 1, gAtu.Kou * 100))
        PrintLine(Kf, "42  " & Format_DP(5, 1, YKA(2, 1, 18, 0)))
        PrintLine(Kf, "43  " & Format_DP(5, 1, YKA(2, 1, 18, 0) + marumeVal))
        PrintLine(Kf, "44  " & Format_DP(5, 1, YKA(2, 1, 20, 0)))
        PrintLine(Kf, "45  " & Format_DP(5, 1, YKA(2, 1, 20, 0) + marumeVal))
        PrintLine(Kf, "46  " & Format_DP(5, 1, YKA(1, 1, 17, 0)))
        PrintLine(Kf, "47  " & Format_DP(5, 1, YKA(1, 1, 19, 0)))


        ' This block uses H1Name(0) with gAtu.Soku and YKA third arguments 1–4. The codes are not
        ' sequential: code 00 carries the thickness, the marumeVal pairs are 03/20 and 04/21, and
        ' 05/06 carry the plain values.
        PrintLine(Kf, "60  " & H1Name(0))
        PrintLine(Kf, "00  " & Format_DP(5, 1, gAtu.Soku * 100))
        PrintLine(Kf, "03  " & Format_DP(5, 1, YKA(2, 1, 2, 0)))
        PrintLine(Kf, "20  " & Format_DP(5, 1, YKA(2, 1, 2, 0) + marumeVal))
        PrintLine(Kf, "04  " & Format_DP(5, 1, YKA(2, 1, 4, 0)))
        PrintLine(Kf, "21  " & Format_DP(5, 1, YKA(2, 1, 4, 0) + marumeVal))
        PrintLine(Kf, "05  " & Format_DP(5, 1, YKA(1, 1, 1, 0)))
        PrintLine(Kf, "06  " & Format_DP(5, 1, YKA(1, 1, 3, 0)))

        ' Code 50 prints 直角 only when 底配筋順Sw is exactly 1. Every other value, including 0, prints
        ' 平行.
        If 底配筋順Sw = 1 Then
            PrintLine(Kf, "50  直角")
        Else
            PrintLine(Kf, "50  平行")
        End If

        ' The bottom-slab thickness and its upper and lower cover values are scaled by 100, in the
        ' same way as the side-wall values above.
        PrintLine(Kf, "07  " & Format_DP(5, 1, gAtu.Tei * 100))
        PrintLine(Kf, "08  " & Format_DP(4, 1, gKaburi.TeiUp * 100))
        PrintLine(Kf, "09  " & Format_DP(4, 1, gKaburi.TeiDn * 100))

        ' x = 51 is the first bottom-slab index, matching the start of the slab loops. The offsets
        ' 0–3 reach 51–54, and YKA is read with first argument 3 and second argument 1 or 3.
        x = 51
        PrintLine(Kf, "10  " & Format_DP(5, 1, YKA(3, 1, x + 1, 0)))
        PrintLine(Kf, "22  " & Format_DP(5, 1, YKA(3, 3, x + 1, 0)))
        PrintLine(Kf, "11  " & Format_DP(5, 1, YKA(3, 1, x + 3, 0)))
        PrintLine(Kf, "23  " & Format_DP(5, 1, YKA(3, 3, x + 3, 0)))
        PrintLine(Kf, "12  " & Format_DP(5, 1, YKA(3, 1, x, 0)))
        PrintLine(Kf, "13  " & Format_DP(5, 1, YKA(3, 3, x + 2, 0)))

        ' Codes 14 and 15 need RNum1 or RNumA above 1. This differs from the partition-wall gate
        ' of "not 1" used in preparation. The code 15 value again adds marumeVal to the code 14
        ' value, here read at YKA index 43.
        If RNum1 > 1 Or RNumA > 1 Then
            PrintLine(Kf, "14  " & Format_DP(5, 1, YKA(2, 1, 43, 0)))
            PrintLine(Kf, "15  " & Format_DP(5, 1, YKA(2, 1, 43, 0) + marumeVal))
        End If

        PrintLine(Kf, "$M1 部材の検討")
        PrintLine(Kf, "$1  L0.pfm")
        PrintLine(Kf, "$0  LG_230A.PFM     LG_230A.PZK")

        ' From here the report moves to the 部材の検討 section. Fyk is written first, and the material
        ' values derived from it follow.
        PrintLine(Kf, "00  " & Format(Fyk, "##0.0"))

        ' Only element 1 of GmM.t and GmM.C is read. soneki and NewC are the divisors for Fyk and
        ' FCK just below.
        Dim soneki As Double = GmM.t(1)
        Dim NewC As Double = GmM.C(1)

        Dim StNew As Double
        Dim ConNew As Double

        ' StNew is Fyk divided by soneki, rounded through funMarume with 0.1 and 0. For example,
        ' Fyk = 345 and soneki = 1.00 give 345 before rounding, printed as 345.0. A zero divisor
        ' would reach funMarume as an infinity.
        StNew = Marume.funMarume(Fyk / soneki, 0.1, 0)
        ' ConNew follows the same rule for concrete. For example, FCK = 24 and NewC = 1.30 give
        ' about 18.46 before rounding.
        ConNew = Marume.funMarume(FCK / NewC, 0.1, 0)

        PrintLine(Kf, "01  " & Format(soneki, "0.00"))
        PrintLine(Kf, "02  " & Format(StNew, "##0.0"))
        PrintLine(Kf, "03  " & Format(FCK, "#0.0"))
        PrintLine(Kf, "04  " & Format(NewC, "0.00"))
        PrintLine(Kf, "05  " & Format(ConNew, "#0.0"))


        ' The CW_DKG17 template is used when 示方Sw is 2 or K2007Sw is 1. Any other combination
        ' falls back to LG_230C.
        If 示方Sw = 2 Or K2007Sw = 1 Then
            PrintLine(Kf, "$0  CW_DKG17.PFM    CW_DKG17.PZK")
        Else
            PrintLine(Kf, "$0  LG_230C.PFM     LG_230C.PZK")
        End If


        PrintLine(Kf, "$0  LG_230Wlim表.pfm")
        ' WkSoto and WkUti are written with four decimals followed by a literal C. For example,
        ' 0.005 becomes 0.0050C.
        PrintLine(Kf, "00  " & Format(WkSoto, "0.0000") & "C")

        PrintLine(Kf, "01  " & Format(WkUti, "0.0000") & "C")

        PrintLine(Kf, "$0  L1.pfm")
        PrintLine(Kf, "00          ※wlimのCの適用範囲は100mm以下の場合に限る")

        ' s holds a fixed label and is written only under the LG_SCEX template, which appears only
        ' when K2007Sw and 設計Sw are both 1.
        Dim s As String
        s = "ⅱ)"

        If K2007Sw = 1 And 設計Sw = 1 Then
            PrintLine(Kf, "$0  LG_SCEX.PFM")
            PrintLine(Kf, "00  " & s)
        End If

        ' The side-wall section walks the same index groups, in the same order and behind the same
        ' Get_SokuType(0) gates, as the preparation stage.
        PrintLine(Kf, "$M1 側壁")
        ' Each side-wall index writes Put_終局 twice (second argument 0 and 1), then Put_使用, Put_ION
        ' and Put_σGc, all to Kf with fourth or fifth argument 1. The Put_Syousa calls that follow
        ' receive no file number.
        For x = 1 To 4
            Put_終局(Kf, x, 0, 0, 1)
            Put_終局(Kf, x, 1, 0, 1)
            Put_使用(Kf, x, 0, 1)
            Put_ION(Kf, x, 0, 1)
            Put_σGc(Kf, x, 0, 1)
            ' Put_Syousa終局 is called with both second-argument values, mirroring the two Put_終局
            ' calls above. The last argument 0 matches the standard direction used for these
            ' members.
            Put_Syousa終局(x, 0, 0)
            Put_Syousa終局(x, 1, 0)
            Put_Syousa使用(x, 0)
            Put_SyousaION(x, 0)
        Next x

        For x = 5 To 8

            Put_終局(Kf, x, 0, 0, 1)
            Put_終局(Kf, x, 1, 0, 1)

            Put_使用(Kf, x, 0, 1)

            Put_ION(Kf, x, 0, 1)

            Put_σGc(Kf, x, 0, 1)
            Put_Syousa終局(x, 0, 0)
            Put_Syousa終局(x, 1, 0)
            Put_Syousa使用(x, 0)
            Put_SyousaION(x, 0)
        Next x

        ' Same gate as in preparation. Indices 25–32 get report entries only when Get_SokuType(0)
        ' is 2 or more.
        If Get_SokuType(0) >= 2 Then
            For x = 25 To 28

                Put_終局(Kf, x, 0, 0, 1)
                Put_終局(Kf, x, 1, 0, 1)

                Put_使用(Kf, x, 0, 1)

                Put_ION(Kf, x, 0, 1)

                Put_σGc(Kf, x, 0, 1)
                Put_Syousa終局(x, 0, 0)
                Put_Syousa終局(x, 1, 0)
                Put_Syousa使用(x, 0)
                Put_SyousaION(x, 0)
            Next x
        End If
        If Get_SokuType(0) >= 2 Then
            For x = 29 To 32

                Put_終局(Kf, x, 0, 0, 1)
                Put_終局(Kf, x, 1, 0, 1)

                Put_使用(Kf, x, 0, 1)

                Put_ION(Kf, x, 0, 1)

                Put_σGc(Kf, x, 0, 1)
                Put_Syousa終局(x, 0, 0)
                Put_Syousa終局(x, 1, 0)
                Put_Syousa使用(x, 0)
                Put_SyousaION(x, 0)
            Next x
        End If

        ' Indices 9–12 are always written. The gated 13–16 group that follows uses the same
        ' condition as in preparation.
        For x = 9 To 12

            Put_終局(Kf, x, 0, 0, 1)
            Put_終局(Kf, x, 1, 0, 1)

            Put_使用(Kf, x, 0, 1)

            Put_ION(Kf, x, 0, 1)

            Put_σGc(Kf, x, 0, 1)
            Put_Syousa終局(x, 0, 0)
            Put_Syousa終局(x, 1, 0)
            Put_Syousa使用(x, 0)
            Put_SyousaION(x, 0)
        Next x

        If Get_SokuType(0) >= 2 Then
            For x = 13 To 16

                Put_終局(Kf, x, 0, 0, 1)
                Put_終局(Kf, x, 1, 0, 1)

                Put_使用(Kf, x, 0, 1)

                Put_ION(Kf, x, 0, 1)

                Put_σGc(Kf, x, 0, 1)
                Put_Syousa終局(x, 0, 0)
                Put_Syousa終局(x, 1, 0)
                Put_Syousa使用(x, 0)
                Put_SyousaION(x, 0)
            Next x
        End If

        ' Indices 17–20 are always written, and 21–24 follow under the Get_SokuType(0) gate,
        ' closing the side-wall section.
        For x = 17 To 20

            Put_終局(Kf, x, 0, 0, 1)
            Put_終局(Kf, x, 1, 0, 1)

            Put_使用(Kf, x, 0, 1)

            Put_ION(Kf, x, 0, 1)

            Put_σGc(Kf, x, 0, 1)
            Put_Syousa終局(x, 0, 0)
            Put_Syousa終局(x, 1, 0)
            Put_Syousa使用(x, 0)
            Put_SyousaION(x, 0)
        Next x
        If Get_SokuType(0) >= 2 Then
            For x = 21 To 24

                Put_終局(Kf, x, 0, 0, 1)
                Put_終局(Kf, x, 1, 0, 1)

                Put_使用(Kf, x, 0, 1)

                Put_ION(Kf, x, 0, 1)

                Put_σGc(Kf, x, 0, 1)
                Put_Syousa終局(x, 0, 0)
                Put_Syousa終局(x, 1, 0)
                Put_Syousa使用(x, 0)
                Put_SyousaION(x, 0)
            Next x
        End If

        If RNum1 <> 1 Or RNumA <> 1 Then
            ' The partition-wall section uses the same "not 1" test as the preparation stage.
            ' Put_Nuke writes once before the loop, not per index.
            PrintLine(Kf, "$M1 隔壁")
            Put_Nuke(Kf)
            For x = 43 To 46

                ' Partition-wall indices write a single Put_終局 (second argument 0) and no Put_σGc.
                ' The Put_Syousa calls are reduced to the same set.
                Put_終局(Kf, x, 0, 0, 1)
                Put_使用(Kf, x, 0, 1)
                Put_ION(Kf, x, 0, 1)
                Put_Syousa終局(x, 0, 0)
                Put_Syousa使用(x, 0)
                Put_SyousaION(x, 0)
            Next x
        End If

        ' The heading changes with 函Sw only. The standard-direction entries below are written in
        ' both cases.
        If 函Sw = 0 Then
            PrintLine(Kf, "$M1 底版")
        Else
            PrintLine(Kf, "$M1 底版－標準方向")
        End If

        For x = 51 To 50 + RNumA * 4

            ' Bottom-slab entries pass 0 as the last argument of the Put_ calls, where the wall
            ' entries pass 1. Explicit $R lines are written between the calls instead.
            Put_終局(Kf, x, 0, 0, 1)
            ' The second Put_終局 and its $R 21 line are written only when 係防Sw is 1. Put_Syousa終局
            ' with second argument 1 further down is still called for every 係防Sw.
            If 係防Sw = 1 Then
                PrintLine(Kf, "$R  21")
                Put_終局(Kf, x, 1, 0, 0)
            End If
            ' The $R lines are tied to the Put_ call that follows them: 22 before Put_使用, and 21
            ' before Put_ION and Put_σGc. Reordering the calls without their $R lines would pair
            ' them differently.
            PrintLine(Kf, "$R  22")
            Put_使用(Kf, x, 0, 0)
            PrintLine(Kf, "$R  21")
            Put_ION(Kf, x, 0, 0)
            PrintLine(Kf, "$R  21")
            Put_σGc(Kf, x, 0, 0)

            Put_Syousa終局(x, 0, 0)
            Put_Syousa終局(x, 1, 0)
            Put_Syousa使用(x, 0)
            Put_SyousaION(x, 0)
        Next x

        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
            PrintLine(Kf, "$M1 底版－堤頭方向")
            ' In the 堤頭-direction pass the direction argument becomes 1, in the Put_ calls and in
            ' the last argument of the Put_Syousa calls. It uses the RNum1 bound like its
            ' preparation counterpart.
            For x = 51 To 50 + RNum1 * 4

                Put_終局(Kf, x, 0, 1, 1)
                If 係防Sw = 1 Then
                    PrintLine(Kf, "$R  21")
                    Put_終局(Kf, x, 1, 1, 0)
                End If
                PrintLine(Kf, "$R  22")
                Put_使用(Kf, x, 1, 0)
                PrintLine(Kf, "$R  21")
                Put_ION(Kf, x, 1, 0)
                PrintLine(Kf, "$R  21")
                Put_σGc(Kf, x, 1, 0)
                Put_Syousa終局(x, 0, 1)
                Put_Syousa終局(x, 1, 1)
                Put_Syousa使用(x, 1)
                Put_SyousaION(x, 1)
            Next x
        End If

        'フーチング
        If gAtu.Futype(0, 0) > 0 Or gAtu.Futype(0, 1) > 0 Then
            ' The footing section uses the same Futype test as its preparation, so Put_GF only
            ' runs after the x = 0 preparation.
            PrintLine(Kf, "$M1 フーチング")
            Put_GF(Kf)
        End If

        PrintLine(Kf, "$M1 配筋結果－側壁")

        ' SokatuST is called with 0–3 in all cases. The 4–7 calls are added only when 函Sw is 1.
        SokatuST(Kf, 0)
        SokatuST(Kf, 1)
        SokatuST(Kf, 2)
        SokatuST(Kf, 3)

        If 函Sw = 1 Then
            SokatuST(Kf, 4)
            SokatuST(Kf, 5)
            SokatuST(Kf, 6)
            SokatuST(Kf, 7)
        End If

        PrintLine(Kf, "$M1 配筋結果－底版")

        ' SokatuTT is called once per standard-direction bay, k = 1 to RNumA. RNumA = 0 writes
        ' only the heading.
        For k = 1 To RNumA
            SokatuTT(Kf, k, 0)
        Next k

        If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
            For k = 1 To RNum1
                SokatuTT(Kf, k, 1)
            Next k
        End If

        ' The heading is written when either count exceeds 1. SokatuKT(Kf, 4) depends only on
        ' RNum1 and SokatuKT(Kf, 5) only on RNumA, so RNum1 = 2 with RNumA = 1 writes just the
        ' first.
        If RNum1 > 1 Or RNumA > 1 Then
            PrintLine(Kf, "$M1 配筋結果－隔壁")
        End If
        If RNum1 > 1 Then
            SokatuKT(Kf, 4)
        End If
        If RNumA > 1 Then
            SokatuKT(Kf, 5)
        End If

        If gAtu.Futype(0, 0) > 0 Or gAtu.Futype(0, 1) > 0 Then
            PrintLine(Kf, "$M1 配筋結果－フーチング")
            ' SokatuFT is gated exactly like Put_GF, so the footing result summary appears only
            ' together with the footing section.
            SokatuFT(Kf)
        End If

        Dim tt As Integer
        Dim kDfA As String

        ' The bottom-slab tables are written only when ProSw is 1. tt is fixed at 2 for every
        ' SokatuTAll call in this block.
        If ProSw = 1 Then

            tt = 2
            x = 1
            ' Each group calls MdlEtc.SET_TTT with its case number before the SokatuTAll calls
            ' that pass the same x. The sequence used here is 1, 3 (only when 係防Sw is 1), 2, 4
            ' (only when K2007Sw is 1), and the pairing must be kept when groups are moved.
            Call MdlEtc.SET_TTT(x)
            PrintLine(Kf, "$N1 底版－法直方向の検討(終局)")
            ' In each SokatuTAll call, the second argument picks the table kind (3 for the
            ' standard direction, 4 for 堤頭, 5–7 for the results). RNum1 and RNumA pass through,
            ' and the title string is printed. The direction argument is 0, 1 or 2, tt follows it,
            ' and 1–4 match the four title suffixes in order.
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局)－法直方向上側", 0, tt, 1, x)
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局)－法直方向下側", 0, tt, 2, x)
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局)－法平方向上側", 0, tt, 3, x)
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局)－法平方向下側", 0, tt, 4, x)

            '堤頭側底版

            If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
                ' The 堤頭-direction tables repeat the standard-direction calls with kind 4 and
                ' direction 1. They use the same 函Sw and 堤頭側底版省略Sw test as the 堤頭-direction slab
                ' loop.
                PrintLine(Kf, "$N1 底版－法平方向の検討(終局)")

                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局)－法直方向上側", 1, tt, 1, x)
                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局)－法直方向下側", 1, tt, 2, x)
                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局)－法平方向上側", 1, tt, 3, x)
                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局)－法平方向下側", 1, tt, 4, x)
            End If

            If 係防Sw = 1 Then
                ' Case 3 is written only when 係防Sw is 1. It reuses the standard and 堤頭 layouts
                ' with 終局地震 in the titles.
                x = 3
                Call MdlEtc.SET_TTT(x)
                PrintLine(Kf, "$N1 底版－法直方向の検討(終局地震)")
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局地震)－法直方向上側", 0, tt, 1, x)
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局地震)－法直方向下側", 0, tt, 2, x)
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局地震)－法平方向上側", 0, tt, 3, x)
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(終局地震)－法平方向下側", 0, tt, 4, x)

                '堤頭側底版
                If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
                    PrintLine(Kf, "$N1 底版－法平方向の検討(終局地震)")

                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局地震)－法直方向上側", 1, tt, 1, x)
                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局地震)－法直方向下側", 1, tt, 2, x)
                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局地震)－法平方向上側", 1, tt, 3, x)
                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(終局地震)－法平方向下側", 1, tt, 4, x)
                End If
            End If

            ' Case 2 runs for every ProSw = 1 report. It must follow the SET_TTT(2) call and not
            ' the one for case 3.
            x = 2
            Call MdlEtc.SET_TTT(x)
            PrintLine(Kf, "$N1 底版－法直方向の検討(使用ひび割れ)")
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用ひび割れ)－法直方向上側", 0, tt, 1, x)
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用ひび割れ)－法直方向下側", 0, tt, 2, x)
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用ひび割れ)－法平方向上側", 0, tt, 3, x)
            SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用ひび割れ)－法平方向下側", 0, tt, 4, x)

            '堤頭側底版

            If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
                PrintLine(Kf, "$N1 底版－法平方向の検討(使用ひび割れ)")

                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用ひび割れ)－法直方向上側", 1, tt, 1, x)
                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用ひび割れ)－法直方向下側", 1, tt, 2, x)
                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用ひび割れ)－法平方向上側", 1, tt, 3, x)
                SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用ひび割れ)－法平方向下側", 1, tt, 4, x)

            End If

            If (K2007Sw = 1) Then

                ' Case 4 and its SET_TTT(4) call exist only when K2007Sw is 1.
                x = 4
                Call MdlEtc.SET_TTT(x)
                PrintLine(Kf, "$N1 底版－法直方向の検討(使用圧縮応力)")
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用圧縮応力)－法直方向上側", 0, tt, 1, x)
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用圧縮応力)－法直方向下側", 0, tt, 2, x)
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用圧縮応力)－法平方向上側", 0, tt, 3, x)
                SokatuTAll(Kf, 3, RNum1, RNumA, "底版－法直方向の検討(使用圧縮応力)－法平方向下側", 0, tt, 4, x)

                '堤頭側底版

                If 函Sw = 1 And 堤頭側底版省略Sw <> 1 Then
                    PrintLine(Kf, "$N1 底版－法平方向の検討(使用圧縮応力)")

                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用圧縮応力)－法直方向上側", 1, tt, 1, x)
                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用圧縮応力)－法直方向下側", 1, tt, 2, x)
                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用圧縮応力)－法平方向上側", 1, tt, 3, x)
                    SokatuTAll(Kf, 4, RNum1, RNumA, "底版－法平方向の検討(使用圧縮応力)－法平方向下側", 1, tt, 4, x)

                End If

            End If

            ' x goes back to 1 for the result tables. No SET_TTT call is made here, so the state
            ' left by the last SET_TTT call (case 4 or 2) is still in effect.
            x = 1

            ' kDfA is a suffix added to every result title. It stays empty unless TeiZuSw is 1,
            ' and then TekSw 1 gives (@250), 2 gives (@300), and any other value gives (@200).
            kDfA = ""
            If TeiZuSw = 1 Then
                If TekSw = 1 Then
                    kDfA = "(@250)"
                ElseIf TekSw = 2 Then
                    kDfA = "(@300)"
                Else
                    kDfA = "(@200)"
                End If
            End If


            ' With 函Sw = 0 only the single kind-5 set is written. Otherwise the kind-5 set is
            ' titled for the standard direction, and kinds 6 and 7 (direction 1 and 2) follow only
            ' when 堤頭側底版省略Sw is not 1.
            If 函Sw = 0 Then
                PrintLine(Kf, "$N1 配筋結果-底版")
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版-法直方向上側筋" & kDfA, 0, tt, 1, x)
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版-法直方向下側筋" & kDfA, 0, tt, 2, x)
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版-法平方向上側筋" & kDfA, 0, tt, 3, x)
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版-法平方向下側筋" & kDfA, 0, tt, 4, x)
            Else
                PrintLine(Kf, "$N1 配筋結果-底版(法直方向の検討)")
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版(法直方向の検討)-法直方向上側筋" & kDfA, 0, tt, 1, x)
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版(法直方向の検討)-法直方向下側筋" & kDfA, 0, tt, 2, x)
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版(法直方向の検討)-法平方向上側筋" & kDfA, 0, tt, 3, x)
                SokatuTAll(Kf, 5, RNum1, RNumA, "配筋結果-底版(法直方向の検討)-法平方向下側筋" & kDfA, 0, tt, 4, x)

                If 堤頭側底版省略Sw <> 1 Then
                    PrintLine(Kf, "$N1 配筋結果-底版(法平方向の検討)")
                    SokatuTAll(Kf, 6, RNum1, RNumA, "配筋結果-底版(法平方向の検討)-法直方向上側筋" & kDfA, 1, tt, 1, x)
                    SokatuTAll(Kf, 6, RNum1, RNumA, "配筋結果-底版(法平方向の検討)-法直方向下側筋" & kDfA, 1, tt, 2, x)
                    SokatuTAll(Kf, 6, RNum1, RNumA, "配筋結果-底版(法平方向の検討)-法平方向上側筋" & kDfA, 1, tt, 3, x)
                    SokatuTAll(Kf, 6, RNum1, RNumA, "配筋結果-底版(法平方向の検討)-法平方向下側筋" & kDfA, 1, tt, 4, x)
                    PrintLine(Kf, "$N1 配筋結果-底版(合成)")
                    SokatuTAll(Kf, 7, RNum1, RNumA, "配筋結果-底版(合成)-法直方向上側筋" & kDfA, 2, tt, 1, x)
                    SokatuTAll(Kf, 7, RNum1, RNumA, "配筋結果-底版(合成)-法直方向下側筋" & kDfA, 2, tt, 2, x)
                    SokatuTAll(Kf, 7, RNum1, RNumA, "配筋結果-底版(合成)-法平方向上側筋" & kDfA, 2, tt, 3, x)
                    SokatuTAll(Kf, 7, RNum1, RNumA, "配筋結果-底版(合成)-法平方向下側筋" & kDfA, 2, tt, 4, x)
                End If


            End If

        End If

        ' The report file must be closed before FreeFile is called again, or the fatigue report
        ' could not reuse a free number.
        FileClose(Kf)


        '-----------------------------------------------------
        '★１－８．K50疲労.pdt作成　（安全性(疲労破壊)の検討）
        '-----------------------------------------------------
        If 係防Sw = 2 Then

            ' The fatigue report exists only when 係防Sw is 2. This branch is disjoint from the 係防Sw
            ' = 1 extras, so a run gets either the 地震 tables or this file but never both.
            Kf = FreeFile()

            FileOpen(Kf, APP_PATH & "\K50疲労.pdt", OpenMode.Output)
            PrintLine(Kf, "安全性(疲労破壊)の検討")
            PrintLine(Kf, DateTimeforPrn2("K50疲労.pdt"))

            ' Only 函Sw = 0 gets the plain heading. Any other value gets the -標準方向 heading, while
            ' the 堤頭 part below needs 函Sw exactly 1.
            If 函Sw = 0 Then
                PrintLine(Kf, "$M0 安全性(疲労破壊)の検討")
            Else
                PrintLine(Kf, "$M0 安全性(疲労破壊)の検討-標準方向")
            End If

            ' Hirou_New writes the standard direction with argument 0 in every case. A second call
            ' with 1 is added under its own heading when 函Sw is 1.
            Hirou_New(Kf, 0)

            If 函Sw = 1 Then
                PrintLine(Kf, "$M0 安全性(疲労破壊)の検討-堤頭方向")
                Hirou_New(Kf, 1)
            End If
            FileClose(Kf)

        End If

        '-----------------------------------------------------
        '★１－９．照査時の判定CSV作成
        '-----------------------------------------------------

        Dim Tisw(5) As String
        ' Only indices 1–5 are filled, and index 0 stays Nothing. The CSV loops only reach 1–5:
        ' 1–3 directly, and 4–5 through n1 and n2.
        Tisw(1) = "Ⅰ"
        Tisw(2) = "Ⅱ"
        Tisw(3) = "Ⅲ"
        Tisw(4) = "Ⅰ'"
        Tisw(5) = "Ⅲ'"

        Dim kf2 As Integer
        Dim n1, n2, n3 As Integer
        kf2 = FreeFile()

        ' OpenMode.Output replaces any earlier ChkG4.csv. Write separates the fields of a record
        ' with commas, and WriteLine ends the record.
        FileOpen(kf2, APP_PATH & "\ChkG4.csv", OpenMode.Output)

        ' n1, n2 and n3 set the case rows for the horizontal sections. With 係防Sw = 1 the loop runs
        ' 5 To 4 Step -1, giving Ⅲ' then Ⅰ'. Otherwise it runs 3 To 1 Step -2, giving Ⅲ then Ⅰ and
        ' skipping Ⅱ.
        If 係防Sw = 1 Then
            n1 = 5
            n2 = 4
            n3 = 1
        Else
            n1 = 3
            n2 = 1
            n3 = 2
        End If
        ' Each CSV section sets y, x and w before writing. y stays 0 throughout, so only the
        ' standard direction is written. x is 1 for these ultimate sections and w is the member
        ' index of the labelled face.
        y = 0

        x = 1
        w = 10

        ' A section is a title record, then a three-field header record, then one record per (i,
        ' j) pair. Each of those records holds the row label followed by three values read at the
        ' same (j, i, w, x, y).
        WriteLine(kf2, "前壁水平外側")
        Write(kf2, "Md")

        Write(kf2, "Mud")

        WriteLine(kf2, "γi･Md/Mud")

        ' The outer loop takes cases from Tisw. The inner loop counts j down from MomentVN + 1 to
        ' 2. For example, with MomentVN = 3 and 係防Sw not 1, the rows are Ⅲ-4, Ⅲ-3, Ⅲ-2, Ⅰ-4, Ⅰ-3,
        ' Ⅰ-2.
        For i = n1 To n2 Step -n3

            For j = MomentVN + 1 To 2 Step -1

                ' The row label is the case symbol, a hyphen and the j number, such as Ⅲ-4.
                Write(kf2, Tisw(i) & "-" & j)
                ' The Md column is GB2 formatted with KetaMSw as its second argument. The Mud
                ' column fixes that argument at 3 for SDT, and the ratio column uses 2 for HNT.
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))

                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next
        Next i

        y = 0
        x = 1
        w = 9
        WriteLine(kf2, "前壁水平内側")

        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")
        For i = n1 To n2 Step -n3
            For j = MomentVN + 1 To 2 Step -1

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next
        Next i

        y = 0
        x = 1
        w = 12
        WriteLine(kf2, "前壁鉛直外側")

        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")

        ' The vertical sections differ from the horizontal ones in two ways. They always use cases
        ' 3 down to 1 in steps of 1, whatever 係防Sw is, and j continues down to 1. With MomentVN =
        ' 3 that gives 12 rows: Ⅲ-4 … Ⅲ-1, then Ⅱ, then Ⅰ.
        For i = 3 To 1 Step -1
            For j = MomentVN + 1 To 1 Step -1
                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next
        Next i
        y = 0
        x = 1
        w = 11
        WriteLine(kf2, "前壁鉛直内側")

        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")
        For i = 3 To 1 Step -1
            For j = MomentVN + 1 To 1 Step -1

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))

                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next
        Next i


        ' The side-wall sections and the 動水圧 sections are written only when 係防Sw is 1. In that
        ' case the horizontal faces use the Ⅲ'/Ⅰ' rows.
        If 係防Sw = 1 Then
            y = 0
            x = 1
            ' The side-wall faces use w = 2, 1, 4, 3, in the same outer, inner, vertical-outer,
            ' vertical-inner order as the 前壁 faces at w = 10, 9, 12, 11.
            w = 2
            WriteLine(kf2, "側壁水平外側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 1
            w = 1
            WriteLine(kf2, "側壁水平内側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 1
            w = 4
            WriteLine(kf2, "側壁鉛直外側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 1
            w = 3
            WriteLine(kf2, "側壁鉛直内側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))

                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            '動水圧

            y = 0
            ' The 動水圧 sections repeat the 前壁 and 側壁 layouts with x = 3 instead of 1. Only the
            ' fifth GB2, SDT and HNT index changes, and the loops and w values stay the same.
            x = 3
            w = 10
            WriteLine(kf2, "動水圧－前壁水平外側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 3
            w = 9
            WriteLine(kf2, "動水圧－前壁水平内側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 3
            w = 12
            WriteLine(kf2, "動水圧－前壁鉛直外側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")

            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 3
            w = 11
            WriteLine(kf2, "動水圧－前壁鉛直内側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 3
            w = 2
            WriteLine(kf2, "動水圧－側壁水平外側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 3
            w = 1
            WriteLine(kf2, "動水圧－側壁水平内側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 3
            w = 4
            WriteLine(kf2, "動水圧－側壁鉛直外側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 3
            w = 3
            WriteLine(kf2, "動水圧－側壁鉛直内側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

        End If

        ' The bottom-slab A sections read w = 54 down to 51, which are the first four bottom-slab
        ' indices. They are written for every 係防Sw, unlike the B sections.
        y = 0
        x = 1
        w = 54

        WriteLine(kf2, "底版A法平下側")


        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")
        ' The 法平 faces use cases 3 and 1 (Step -2) and j = 2, 3, 4, giving six rows: Ⅲ-2, Ⅲ-3,
        ' Ⅲ-4, Ⅰ-2, Ⅰ-3, Ⅰ-4. These bounds are fixed and do not depend on MomentVN.
        For i = 3 To 1 Step -2
            For j = 2 To 4
                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next
        Next i
        y = 0

        x = 1
        w = 53

        WriteLine(kf2, "底版A法平上側")

        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")
        For i = 3 To 1 Step -2
            For j = 2 To 4
                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next

        Next i
        y = 0
        x = 1
        w = 52

        WriteLine(kf2, "底版A法直下側")

        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")
        ' The 法直 faces use cases 2 and 1 and odd j = 1, 3, 5, giving Ⅱ-1, Ⅱ-3, Ⅱ-5, Ⅰ-1, Ⅰ-3, Ⅰ-5.
        For i = 2 To 1 Step -1
            For j = 1 To 5 Step 2
                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next

        Next i

        y = 0
        x = 1
        w = 51

        WriteLine(kf2, "底版A法直上側")

        Write(kf2, "Md")
        Write(kf2, "Mud")
        WriteLine(kf2, "γi･Md/Mud")
        For i = 2 To 1 Step -1
            For j = 1 To 5 Step 2
                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
            Next
        Next i

        If 係防Sw = 1 Then
            ' The B sections read w = 58 down to 55, the second group of four slab indices. This
            ' block is gated by 係防Sw = 1 and not by RNumA.
            y = 0

            x = 1
            w = 58

            WriteLine(kf2, "底版B法平下側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -2
                For j = 2 To 4
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 1
            w = 57

            WriteLine(kf2, "底版B法平上側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -2
                For j = 2 To 4
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 1
            w = 56

            WriteLine(kf2, "底版B法直下側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 2 To 1 Step -1
                For j = 1 To 5 Step 2
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 1
            w = 55

            WriteLine(kf2, "底版B法直上側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 2 To 1 Step -1
                For j = 1 To 5 Step 2
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            ' The 地震時 sections repeat the A and B slab layouts with x = 3. They are written only
            ' inside the same 係防Sw = 1 branch.
            x = 3
            w = 54

            WriteLine(kf2, "地震時－底版A法平下側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -2
                For j = 2 To 4
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0

            x = 3
            w = 53

            WriteLine(kf2, "地震時－底版A法平上側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -2
                For j = 2 To 4
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 3
            w = 52

            WriteLine(kf2, "地震時－底版A法直下側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 2 To 1 Step -1
                For j = 1 To 5 Step 2
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next

            Next i

            y = 0
            x = 3
            w = 51

            WriteLine(kf2, "地震時－底版A法直上側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 2 To 1 Step -1
                For j = 1 To 5 Step 2
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0

            x = 3
            w = 58

            WriteLine(kf2, "地震時－底版B法平下側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -2
                For j = 2 To 4
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i

            y = 0
            x = 3
            w = 57

            WriteLine(kf2, "地震時－底版B法平上側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 3 To 1 Step -2
                For j = 2 To 4
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i
            y = 0
            x = 3
            w = 56

            WriteLine(kf2, "地震時－底版B法直下側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")
            For i = 2 To 1 Step -1
                For j = 1 To 5 Step 2
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next

            Next i

            y = 0
            x = 3
            w = 55

            WriteLine(kf2, "地震時－底版B法直上側")

            Write(kf2, "Md")
            Write(kf2, "Mud")
            WriteLine(kf2, "γi･Md/Mud")

            For i = 2 To 1 Step -1
                For j = 1 To 5 Step 2
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(8, 3, SDT(j, i, w, x, y)))
                    WriteLine(kf2, Format_DP(4, 2, HNT(j, i, w, x, y)))
                Next
            Next i


        End If


        y = 0
        ' The serviceability sections switch x to 2. Each record carries the row label followed by
        ' four values: GB2 at x, WWW, GB2 at x + 2 and GiGc.
        x = 2
        w = 10
        WriteLine(kf2, "前壁水平外側")
        ' The empty leading field moves the header labels one column to the right, past the
        ' row-label column of the data records.
        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")

        For i = n1 To n2 Step -n3
            For j = MomentVN + 1 To 2 Step -1

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                ' WWW and GiGc are indexed without x, so their values do not change between the x
                ' = 1, 2 and 3 sections. Only GB2 uses x here.
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                ' x + 2 evaluates to 4 because x is 2, so the Ms(σc) column reads a different GB2
                ' slice from the Ms(W) column in the same record.
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                ' GiGc is printed through Format_DP(6, 2), and the WWW column uses Format_DP(6,
                ' 4).
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next
        Next i

        y = 0
        x = 2
        w = 9
        WriteLine(kf2, "前壁水平内側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")

        For i = n1 To n2 Step -n3
            For j = MomentVN + 1 To 2 Step -1

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next
        Next i

        y = 0
        x = 2
        w = 12
        WriteLine(kf2, "前壁鉛直外側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")

        ' The vertical serviceability faces use the same rows as their ultimate counterparts:
        ' cases 3 down to 1 and j from MomentVN + 1 down to 1.
        For i = 3 To 1 Step -1
            For j = MomentVN + 1 To 1 Step -1
                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next
        Next i
        y = 0
        x = 2
        w = 11
        WriteLine(kf2, "前壁鉛直内側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")
        For i = 3 To 1 Step -1
            For j = MomentVN + 1 To 1 Step -1

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next
        Next i

        ' 地震時

        If 係防Sw = 1 Then
            ' The side-wall serviceability sections appear only when 係防Sw is 1, like the side-wall
            ' ultimate sections.
            y = 0
            x = 2
            w = 2
            WriteLine(kf2, "側壁水平外側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i
            y = 0
            x = 2
            w = 1
            WriteLine(kf2, "側壁水平内側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")
            For i = n1 To n2 Step -n3
                For j = MomentVN + 1 To 2 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i

            y = 0
            x = 2
            w = 4
            WriteLine(kf2, "側壁鉛直外側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")
            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")
            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1
                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i
            y = 0
            x = 2
            w = 3
            WriteLine(kf2, "側壁鉛直内側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")

            For i = 3 To 1 Step -1
                For j = MomentVN + 1 To 1 Step -1

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i
        End If
        y = 0
        x = 2
        w = 54
        WriteLine(kf2, "底版A室法平下側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")

        ' The slab serviceability sections reuse the ultimate slab row sets: cases 3 and 1 with j
        ' = 2–4 for 法平, and cases 2 and 1 with odd j for 法直.
        For i = 3 To 1 Step -2

            For j = 2 To 4

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next

        Next i

        y = 0

        x = 2
        w = 53

        WriteLine(kf2, "底版A室法平上側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")

        For i = 3 To 1 Step -2

            For j = 2 To 4

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next

        Next i

        y = 0

        x = 2
        w = 52

        WriteLine(kf2, "底版A室法直下側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")
        For i = 2 To 1 Step -1

            For j = 1 To 5 Step 2

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
            Next
        Next i

        y = 0

        x = 2
        w = 51
        WriteLine(kf2, "底版A室法直上側")

        Write(kf2, "")

        Write(kf2, "Ms(W)")

        Write(kf2, "W")
        Write(kf2, "Ms(σc)")

        WriteLine(kf2, "γi･γc")
        For i = 2 To 1 Step -1

            For j = 1 To 5 Step 2

                Write(kf2, Tisw(i) & "-" & j)
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))

            Next
        Next i

        If 係防Sw = 1 Then
            ' The B-slab serviceability sections at w = 58 down to 55 are written only when 係防Sw
            ' is 1. Without them the file ends after the 底版A室 sections.
            y = 0
            x = 2
            w = 58

            WriteLine(kf2, "底版B室法平下側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")

            For i = 3 To 1 Step -2

                For j = 2 To 4

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i
            y = 0
            x = 2
            w = 57

            WriteLine(kf2, "底版B室法平上側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")

            For i = 3 To 1 Step -2

                For j = 2 To 4

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i

            y = 0
            x = 2
            w = 56

            WriteLine(kf2, "底版B室法直下側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")
            For i = 2 To 1 Step -1

                For j = 1 To 5 Step 2

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i

            y = 0
            x = 2
            w = 55

            WriteLine(kf2, "底版B室法直上側")

            Write(kf2, "")

            Write(kf2, "Ms(W)")

            Write(kf2, "W")
            Write(kf2, "Ms(σc)")

            WriteLine(kf2, "γi･γc")

            For i = 2 To 1 Step -1

                For j = 1 To 5 Step 2

                    Write(kf2, Tisw(i) & "-" & j)
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x, y)))
                    Write(kf2, Format_DP(6, 4, WWW(j, i, w, y)))
                    Write(kf2, Format_DP(8, KetaMSw, GB2(j, i, w, x + 2, y)))
                    WriteLine(kf2, Format_DP(6, 2, GiGc(j, i, w, y)))
                Next
            Next i
        End If


        ' Closing the file flushes the CSV and releases kf2. The function then falls through to
        ' its default 0 result.
        FileClose(kf2)

    End Function

End Module
