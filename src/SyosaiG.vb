' Writes reinforced-concrete section check results for the members selected by L1, reading shared
' result arrays indexed by load case ik, plate ie, member L1 and a KeySw slot. Put_σGc writes
' compressive-stress rows as form directive lines to a file number the caller has already opened.
' Put_Syousa終局 and Put_Syousa使用 append ultimate and serviceability values to Chk_SyousaGenN.csv
' and close it before returning. These three routines share the same early exits, row count ir,
' span count Hensu_NN and plate remapping, all driven by the module-level counts RNum1, RNumA and
' MomentVN. Put_Nuke writes the partition-wall pull-out check and stores its computed HNT, Nud and
' Asn back into the shared NukeR records. Put_SyousaION only returns 0.
Partial Module mdl照査G

    ''' <summary>
    ''' Returns 0 when it prints nothing and 1 after the full table is written. PSw only changes the
    ''' leading directive lines, and KanSw changes the heading and, for members 51 and above, the
    ''' KeySw slot read from every result array.
    ''' </summary>
    Function Put_σGc(ByVal wFNPdt As Integer, ByVal L1 As Integer, ByVal KanSw As Integer, ByVal PSw As Integer)

        ' Each early exit below leaves this 0, so callers can tell a skipped member from a printed
        ' one.
        Put_σGc = 0

        '2007年修正仕様追加
        If K2007Sw <> 1 Then Exit Function

        ' Indexed by plate number ie, with element 0 unused. Entries 4 and 5 are the primed labels
        ' that the remapping below gives to the side-wall corner plates.
        Dim LNM(5) As String
        LNM(1) = "Ⅰ "
        LNM(2) = "Ⅱ "
        LNM(3) = "Ⅲ "
        LNM(4) = "Ⅰ'"
        LNM(5) = "Ⅲ'"

        Dim ir As Integer, ie As Integer
        Dim ii As Integer, ik As Integer
        Dim wS1 As String
        ' Passed as the result-column selector of GB2. The inline note lists column 4 as Mc.
        Dim wSw4 As Integer = 4       '照査結果は1:M0,2:Md,3:Ms,4:Mc,5:Mcd,6:Mcs,7:Me
        Dim KeySw As Integer
        KeySw = 0
        ' Members below 51 read slot 0 whatever KanSw is. Only members 51 and above switch to the
        ' KanSw slot.
        If L1 >= 51 Then KeySw = KanSw

        ' Members 43–44 depend on RNum1 and 45–46 on RNumA. With a count of 1 or less, nothing is
        ' written and the result stays 0.
        If (L1 = 43 Or L1 = 44) And RNum1 <= 1 Then Exit Function
        If (L1 = 45 Or L1 = 46) And RNumA <= 1 Then Exit Function

        '-------------------------------------------------------------
        '2.1 使用性(圧縮応力度)についての照査
        '-------------------------------------------------------------
        If PSw = 1 Then
            ' A "$1" directive when PSw is 1, otherwise two "$0" lines. Every later data line
            ' carries a two-digit field code that fills the form named by the last directive.
            PrintLine(wFNPdt, "$1  L1.pfm")
        Else
            PrintLine(wFNPdt, "$0  L1.pfm")
            PrintLine(wFNPdt, "$0  L1.pfm")
        End If
        PrintLine(wFNPdt, "00   使用性(圧縮応力)")
        PrintLine(wFNPdt, "$0  L1.pfm")
        If KanSw = 0 Then
            PrintLine(wFNPdt, "00    " & M10(L1))
        Else
            PrintLine(wFNPdt, "00    " & M11(L1))
        End If
        PrintLine(wFNPdt, "$H  G配筋表GcH.pfm")
        PrintLine(wFNPdt, "$0  G配筋表GcH.pfm")
        ' Header fields 50 and 60 come from GmI.Si and the Es/Ec ratio, which is passed through
        ' funMarume with step 0.1 before formatting.
        PrintLine(wFNPdt, "50  " & Format_DP(4, 2, GmI.Si))
        PrintLine(wFNPdt, "60  " & Format_DP(5, 1, funMarume(Es / Ec, 0.1, 0)))
        ' ir is the number of load-case rows per plate: MomentVN+1 for members below 51, and a
        ' fixed 5 otherwise.
        If L1 < 51 Then
            ir = MomentVN + 1
        Else
            ir = 5
        End If

        '短辺、長辺のスパン数を求める
        Dim Hensu_NN As Integer
        ' Columns default to 3. For members 1, 2, 5, 6, 25, 26, 29 and 30 the count follows RNumA,
        ' and for 9, 10, 13, 14, 17, 18, 21 and 22 it follows RNum1: 4 when the count is 2, and 5
        ' when it is above 2. For example, L1=9 with RNum1=3 gives 5.
        If L1 <= 32 Then
            Hensu_NN = 3
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 Then
                If RNumA = 2 Then
                    Hensu_NN = 4
                End If
                If RNumA > 2 Then
                    Hensu_NN = 5
                End If
            End If
            If L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
                If RNum1 = 2 Then
                    Hensu_NN = 4
                End If
                If RNum1 > 2 Then
                    Hensu_NN = 5
                End If
            End If
        Else
            Hensu_NN = 3
        End If

        For ii = 1 To Hensu_NN
            ie = ii

            ' For the listed members the outer spans are redirected to corner plates. With
            ' Hensu_NN=4, ii=1,2,3,4 reads plates 4,2,3,5. With Hensu_NN=3 it reads 4,2,5. With 5
            ' there is no remapping, so ie=ii and plates 4 and 5 are read as the last two columns.
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
            Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
            Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
            Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then

                If Hensu_NN = 3 Then
                    '左側のスパンは側壁隅角部の版を用いる
                    If ii = 1 Then
                        ie = 4
                    End If
                    '右側のスパンは側壁隅角部の版を用いる
                    If ii = 3 Then
                        ie = 5
                    End If
                ElseIf Hensu_NN = 4 Then
                    '左側のスパンは側壁隅角部の版を用いる
                    If ii = 1 Then
                        ie = 4
                    End If
                    '右側のスパンは側壁隅角部の版を用いる
                    If ii = 4 Then
                        ie = 5
                    End If
                End If

            End If

            ' Rows run from case ir down to 1, so the plate label appears only on the first row of
            ' each block.
            For ik = ir To 1 Step -1

                wS1 = "       "
                ' Builds the bar text. For example, HKK1=19 with HKK2=0 gives "D19", and HKK2=16
                ' gives "D19,D16".
                If HKK2(ik, ie, L1, KeySw) = 0 Then

                    wS1 = "D" & Format(HKK1(ik, ie, L1, KeySw), "0")

                Else

                    wS1 = "D" & Format(HKK1(ik, ie, L1, KeySw), "0") _
          & "," & "D" & Format(HKK2(ik, ie, L1, KeySw), "0")

                End If

                If ik = 1 Then
                    ' ik=1 is the last row of a plate block, and only that row gets the "/F" flag
                    ' on its form directive.
                    PrintLine(wFNPdt, "$0  G配筋表Gc.pfm /F")
                Else
                    PrintLine(wFNPdt, "$0  G配筋表Gc.pfm")
                End If

                If ik = ir Then
                    PrintLine(wFNPdt, "00  " & LNM(ie) & Format(ik, "0"))
                Else
                    PrintLine(wFNPdt, "00     " & Format(ik, "0"))
                End If

                PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, GB2(ik, ie, L1, wSw4, KeySw)))
                PrintLine(wFNPdt, "03  " & Format_DP(5, 1, YKA(ik, ie, L1, KeySw)))
                PrintLine(wFNPdt, "05  " & wS1)
                PrintLine(wFNPdt, "06  " & Format_DP(4, 1, HKP(ik, ie, L1, KeySw)))
                PrintLine(wFNPdt, "07  " & Format_DP(5, 2, TKR(ik, ie, L1, KeySw)))
                PrintLine(wFNPdt, "08  " & Format_DP(5, 3, JJJ(ik, ie, L1, KeySw)))
                ' When GmI.Si is zero, field 09 repeats the raw GiGc value instead of dividing by
                ' it.
                If GmI.Si <> 0 Then
                    PrintLine(wFNPdt, "09  " & Format_DP(6, 2, GiGc(ik, ie, L1, KeySw) / GmI.Si))
                Else
                    PrintLine(wFNPdt, "09  " & Format_DP(6, 2, GiGc(ik, ie, L1, KeySw)))
                End If
                PrintLine(wFNPdt, "10  " & Format_DP(6, 2, GiGc(ik, ie, L1, KeySw)))

                ' The stress is compared with the 0.4·FCK limit printed in field 12. For example,
                ' FCK=24 gives a limit of 9.6, so GiGc=9.6 prints ≦ and 9.7 prints ＞.
                If GiGc(ik, ie, L1, KeySw) <= 0.4 * FCK Then
                    PrintLine(wFNPdt, "11  " & "≦")
                Else
                    PrintLine(wFNPdt, "11  " & "＞")
                End If

                PrintLine(wFNPdt, "12  " & Format_DP(6, 2, 0.4 * FCK))

            Next ik
        Next ii

        ' Closes the table. The legend for primed labels is printed only for the members whose
        ' plates were remapped above.
        PrintLine(wFNPdt, "$H")
        If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
        Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
        Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
        Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
            PrintLine(wFNPdt, "$0  L3.pfm")
            PrintLine(wFNPdt, "01      注）　Ⅰ　～Ⅲ　:修正前　中間部の版")
            PrintLine(wFNPdt, "02      注）　Ⅰ’～Ⅲ’:修正後　側壁隅角部の版")
        End If

        Put_σGc = 1

    End Function

    ''' <summary>
    ''' Appends one labelled row per load case to Chk_SyousaGenN.csv: the design moment, the
    ''' capacity and their ratio. Rows are grouped by span column in the same order as Put_σGc.
    ''' </summary>
    Function Put_Syousa終局(ByVal L1 As Integer, ByVal JSw As Integer, ByVal KanSw As Integer)
        '**************************************************************
        '*                                                            *
        '*      安全性(断面破壊)について                              *
        '*                                                            *
        '**************************************************************

        Dim wFNPdt As Integer
        wFNPdt = FreeFile()
        ' Opened in Append mode, so repeated calls accumulate in one file. Because it is opened
        ' before the early exits, each exit closes it first.
        FileOpen(wFNPdt, "Chk_SyousaGenN.csv", OpenMode.Append)

        Dim ii As Integer, ik As Integer
        Dim ir As Integer, ie As Integer

        Dim LNM(5) As String
        LNM(1) = "Ⅰ "
        LNM(2) = "Ⅱ "
        LNM(3) = "Ⅲ "
        LNM(4) = "Ⅰ'"
        LNM(5) = "Ⅲ'"

        Dim wSw1 As Integer
        '短辺方向の断面力(M01,M04,M07,M010)の出力は「kN".. か "kN.m"で与えておく、
        '長辺方向および張出部については、単位はkN.Mとする。ただし、M(m1,m7):単位長さあたり
        If JSw <> 1 Then
            ' wSw1 selects the result column in GB2, SDT and HNT together. JSw=1 switches all
            ' three to column 3.
            wSw1 = 1        '断面力           1:Md,                    2:Ms
        Else                ' Mmuの計算は3で行う
            wSw1 = 3
        End If
        Dim wSw3 As Integer
        wSw3 = 2            '照査結果、ひび割れ幅は1:M0,2:Md,3:Ms


        Dim wStr As String
        Dim KeySw As Integer
        KeySw = 0
        If L1 >= 51 Then KeySw = KanSw

        ' Same skip rule as Put_σGc, but the CSV file must be closed on this path.
        If (L1 = 43 Or L1 = 44) And RNum1 <= 1 Then FileClose(wFNPdt) : Exit Function
        If (L1 = 45 Or L1 = 46) And RNumA <= 1 Then FileClose(wFNPdt) : Exit Function


        ' The heading line in the CSV comes from M10 or M11 according to KanSw, as in the printed
        ' table.
        If KanSw = 0 Then
            PrintLine(wFNPdt, M10(L1))
        Else
            PrintLine(wFNPdt, M11(L1))
        End If

        If L1 < 51 Then
            ir = MomentVN + 1
        Else
            ir = 5
        End If

        '短辺、長辺のスパン数を求める
        Dim Hensu_NN As Integer
        If L1 <= 32 Then
            Hensu_NN = 3
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 Then
                If RNumA = 2 Then
                    Hensu_NN = 4
                End If
                If RNumA > 2 Then
                    Hensu_NN = 5
                End If
            End If
            If L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
                If RNum1 = 2 Then
                    Hensu_NN = 4
                End If
                If RNum1 > 2 Then
                    Hensu_NN = 5
                End If
            End If
        Else
            Hensu_NN = 3
        End If


        For ii = 1 To Hensu_NN

            ie = ii

            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
            Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
            Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
            Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then

                If Hensu_NN = 3 Then
                    '左側のスパンは側壁隅角部の版を用いる
                    If ii = 1 Then
                        ie = 4
                    End If
                    '右側のスパンは側壁隅角部の版を用いる
                    If ii = 3 Then
                        ie = 5
                    End If
                ElseIf Hensu_NN = 4 Then
                    '左側のスパンは側壁隅角部の版を用いる
                    If ii = 1 Then
                        ie = 4
                    End If
                    '右側のスパンは側壁隅角部の版を用いる
                    If ii = 4 Then
                        ie = 5
                    End If
                End If

            End If


            For ik = ir To 1 Step -1

                wStr = "       "
                If HKK2(ik, ie, L1, KeySw) = 0 Then

                    wStr = "D" & Format(HKK1(ik, ie, L1, KeySw), "0")

                Else

                    wStr = "D" & Format(HKK1(ik, ie, L1, KeySw), "0") _
          & "," & "D" & Format(HKK2(ik, ie, L1, KeySw), "0")

                End If

                If ik = ir Then
                    ' As in the printed form, only the first (highest) case row of a plate carries
                    ' its label. Later rows are indented by three spaces.
                    PrintLine(wFNPdt, LNM(ie) & Format(ik, "0"))
                Else
                    PrintLine(wFNPdt, "   " & Format(ik, "0"))
                End If
                PrintLine(wFNPdt, "Md(kN･m)", Format_DP(8, KetaMSw, GB2(ik, ie, L1, wSw1, KeySw)))
                PrintLine(wFNPdt, "Mud(kN･m)", Format_DP(8, 3, SDT(ik, ie, L1, wSw1, KeySw)))

                Dim wS1 As String = ""
                ' Bit 1 of STA marks the ratio with a trailing "※". Any odd STA value sets it.
                If STA(ik, ie, L1, KeySw) And 1 Then
                    wS1 = "※"
                End If
                PrintLine(wFNPdt, "γi･Md/Mud", Format_DP(4, 2, HNT(ik, ie, L1, wSw1, KeySw)) & wS1)
            Next ik
        Next ii
        FileClose(wFNPdt)
    End Function

    ''' <summary>
    ''' Serviceability counterpart of Put_Syousa終局. It uses the same file, exits and loop order, but
    ''' writes Ms and the crack width for each case.
    ''' </summary>
    Function Put_Syousa使用(ByVal L1 As Integer, ByVal KanSw As Integer)
        '**************************************************************
        '*                                                            *
        '*            2.0  使用性について                             *
        '*                                                            *
        '**************************************************************

        Dim wFNPdt As Integer
        wFNPdt = FreeFile()
        FileOpen(wFNPdt, "Chk_SyousaGenN.csv", OpenMode.Append)

        Dim ii As Integer, ik As Integer, ig As Integer
        Dim ir As Integer, ie As Integer
        Dim Hensu_NN As Integer

        Dim LNM(5) As String
        LNM(1) = "Ⅰ "
        LNM(2) = "Ⅱ "
        LNM(3) = "Ⅲ "
        LNM(4) = "Ⅰ'"
        LNM(5) = "Ⅲ'"

        Dim wSw2 As Integer
        ' Column 2 of GB2 is read as Ms here. WWW takes no column selector.
        wSw2 = 2            '「使用性」なので、照査結果は2:Ms,3:Mscs,4:Mcs,5:Mss
        '短辺方向の断面力(M01,M04,M07,M010)の出力は「kN".. か "kN.m"で与えておく、
        '長辺方向および張出部については、単位はkN.Mとする。ただし、M(m1,m7):単位長さあたり
        Dim KeySw As Integer
        KeySw = 0
        If L1 >= 51 Then KeySw = KanSw

        ' The CSV file is already open here, so each skip closes it before leaving.
        If (L1 = 43 Or L1 = 44) And RNum1 <= 1 Then FileClose(wFNPdt) : Exit Function
        If (L1 = 45 Or L1 = 46) And RNumA <= 1 Then FileClose(wFNPdt) : Exit Function

        If KanSw = 0 Then
            PrintLine(wFNPdt, M10(L1))
        Else
            PrintLine(wFNPdt, M11(L1))
        End If
        If L1 < 51 Then
            ir = MomentVN + 1
        Else
            ir = 5
        End If

        '短辺、長辺のスパン数を求める
        If L1 <= 32 Then
            Hensu_NN = 3
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 Then
                If RNumA = 2 Then
                    Hensu_NN = 4
                End If
                If RNumA > 2 Then
                    Hensu_NN = 5
                End If
            End If
            If L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
                If RNum1 = 2 Then
                    Hensu_NN = 4
                End If
                If RNum1 > 2 Then
                    Hensu_NN = 5
                End If
            End If
        Else
            Hensu_NN = 3
        End If

        For ii = 1 To Hensu_NN
            ie = ii

            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
            Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
            Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
            Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then

                If Hensu_NN = 3 Then
                    '左側のスパンは側壁隅角部の版を用いる
                    If ii = 1 Then
                        ie = 4
                    End If
                    '右側のスパンは側壁隅角部の版を用いる
                    If ii = 3 Then
                        ie = 5
                    End If
                ElseIf Hensu_NN = 4 Then
                    '左側のスパンは側壁隅角部の版を用いる
                    If ii = 1 Then
                        ie = 4
                    End If
                    '右側のスパンは側壁隅角部の版を用いる
                    If ii = 4 Then
                        ie = 5
                    End If
                End If

            End If


            For ik = ir To 1 Step -1

                Dim wS1 As String
                wS1 = "       "
                If HKK2(ik, ie, L1, KeySw) = 0 Then

                    wS1 = "D" & Format(HKK1(ik, ie, L1, KeySw), "0")

                Else

                    wS1 = "D" & Format(HKK1(ik, ie, L1, KeySw), "0") _
          & "," & "D" & Format(HKK2(ik, ie, L1, KeySw), "0")

                End If

                If ik = ir Then
                    PrintLine(wFNPdt, LNM(ie) & Format(ik, "0"))
                Else
                    PrintLine(wFNPdt, "   " & Format(ik, "0"))
                End If
                PrintLine(wFNPdt, "Ms(kN･m)", Format_DP(8, KetaMSw, GB2(ik, ie, L1, wSw2, KeySw)))
                ' Crack width WWW is written with the label in cm and four decimals.
                PrintLine(wFNPdt, "W" & " ひび割れ幅(cm)", Format_DP(6, 4, WWW(ik, ie, L1, KeySw)))

            Next ik
        Next ii
        FileClose(wFNPdt)
    End Function

    ''' <summary>
    ''' Writes nothing and returns 0.
    ''' </summary>
    Function Put_SyousaION(ByVal L1 As Integer, ByVal KanSw As Integer)

        '*****************************************************************
        '*                                                               *
        '*            イオンの場合の印刷                                 *
        '*                                                               *
        '*****************************************************************

        Put_SyousaION = 0

    End Function

    ''' <summary>
    ''' Writes the pull-out check for partition walls to the caller's open file. It returns without
    ''' output when neither RNum1 nor RNumA is 2 or more.
    ''' </summary>
    Function Put_Nuke(ByVal wFNPdt As Integer)

        '******************************************************************************************
        '**      L4    ****************************************************************************
        '**      抜け出し荷重に対する検討                                                          *
        '******************************************************************************************
        Dim i As Integer, j As Integer
        Dim AsH As Double, TdH As Double
        Dim wNo As Integer
        Dim wKeySw As Integer
        Dim wCasm As Double

        Dim lcn As Integer
        Dim wEnd_i As Integer
        Dim wEnd_j As Integer
        Dim wEnd_CbMax As Integer
        Dim MoveSw As Integer
        Dim k As Integer

        ' Result arrays are read from slot 0 only.
        wKeySw = 0

        '隔壁の抜け出し荷重に対する検討

        '隔壁が存在しない場合は印刷しないこと
        If (RNum1 <= 1 And RNumA <= 1) Then
            Exit Function
        End If
        '
        If RNum1 >= 2 And RNumA <= 1 Then
            ' Selects which wall directions to print. RNum1 ≥ 2 alone prints i=1, RNumA ≥ 2 alone
            ' prints i=2, and both print i=1 and i=2.
            wEnd_i = 1
            wEnd_j = 1
        End If
        If RNum1 <= 1 And RNumA >= 2 Then
            wEnd_i = 2
            wEnd_j = 2
        End If
        If RNum1 >= 2 And RNumA >= 2 Then
            wEnd_i = 1
            wEnd_j = 2
        End If

        PrintLine(wFNPdt, "$1  L4.pfm")
        PrintLine(wFNPdt, "00   隔壁の抜け出し荷重に対する検討")
        PrintLine(wFNPdt, "01    抜け出し荷重に対しては安全性(断面破壊)について検討する")

        Dim wStr1() As String
        ' Sized to 2, with only indexes 1 and 2 used.
        ReDim wStr1(2)
        Dim wStr2() As String
        ReDim wStr2(2)
        wStr1(1) = " 法線直角方向隔壁"
        wStr1(2) = " 法線平行方向隔壁"
        wStr2(1) = "水平鉄筋"
        wStr2(2) = "鉛直鉄筋"

        For i = wEnd_i To wEnd_j

            PrintLine(wFNPdt, "$0  L1.pfm")
            PrintLine(wFNPdt, "00  " & wStr1(i))
            PrintLine(wFNPdt, "$H  G抜出H.pfm")
            PrintLine(wFNPdt, "$0  G抜出H.pfm")

            For j = 1 To 2
                PrintLine(wFNPdt, "$0  G抜出.pfm")
                PrintLine(wFNPdt, "00  " & wStr2(j))
                ' The first entry of GmM.t is the divisor applied to Fyk in Nu below.
                wCasm = GmM.t(1)
                ' NukeR index (i-1)*2+j runs 1 to 4, and wNo adds 42, giving members 43 to 46. For
                ' example, i=2, j=1 reads NukeR(3) and member 45.
                TdH = NukeR((i - 1) * 2 + j).Td * 1000
                AsH = NukeR((i - 1) * 2 + j).Asn * 100
                wNo = 42 + (i - 1) * 2 + j
                Dim wTkr As Object
                ' The search keeps the largest positive TKR. If none is above 0, wEnd_CbMax and
                ' pNo keep whatever they held before, since both are declared outside the loops.
                wTkr = 0#

                Dim kenNo As Integer, pNo As Integer
                kenNo = MomentVN + 1
                '隔壁の付け根の断面は,１検討ケースしかない
                If j = 2 And NukeRSw = 1 Then kenNo = 1
                For lcn = 1 To kenNo
                    ' Plates 1 to 3 are scanned for each case, and the winning case and plate are
                    ' reused below for bar size and STA flags.
                    For k = 1 To 3
                        If wTkr < TKR(lcn, k, wNo, wKeySw) Then
                            wTkr = TKR(lcn, k, wNo, wKeySw)
                            wEnd_CbMax = lcn
                            pNo = k
                        End If
                    Next k
                Next lcn
                Dim Cb As Double
                ' The ×100 here is undone in field 07, which prints Cb/100.
                Cb = wTkr * 100
                Dim Nu As Double
                ' Nu = funMarume(Fyk/wCasm, 0.1, 0)·Cb/Gb. For example, Fyk/wCasm=345, Cb=5 and
                ' Gb=1.3 give Nu≈1326.9. With Gi=1.1 and Td=1.0 (TdH=1000), HNT = 1100/1326.9 ≈
                ' 0.829.
                Nu = funMarume(Fyk / wCasm, 0.1, 0) * Cb / NukeR((i - 1) * 2 + j).Gb
                ' The results are written back into the shared NukeR record, not just printed.
                NukeR((i - 1) * 2 + j).HNT = funMarume(NukeR((i - 1) * 2 + j).Gi * TdH / Nu, 0.001, 0)

                NukeR((i - 1) * 2 + j).Nud = funMarume(Nu / 1000#, 0.001, 0)
                ' AsH was Asn·100, so this replaces Asn with its own value taken through funMarume
                ' at step 0.01.
                NukeR((i - 1) * 2 + j).Asn = funMarume(AsH / 100, 0.01, 0)

                PrintLine(wFNPdt, "01  " & Format_DP(8, KetaKSw, NukeR(((i - 1) * 2) + j).Td))
                PrintLine(wFNPdt, "02  " & Format_DP(4, 2, NukeR(((i - 1) * 2) + j).Gb))
                With NukeR(((i - 1) * 2) + j)
                End With
                PrintLine(wFNPdt, "03  " & Format_DP(4, 2, NukeR(((i - 1) * 2) + j).Gi))
                PrintLine(wFNPdt, "04  " & Format_DP(5, 2, NukeR(((i - 1) * 2) + j).Asn))

                ' Bar pitch depends on bar count and STA bit 2. With TekPit=12.5, a single bar
                ' prints 25.0 when the bit is set and 12.5 otherwise. Two bars print 12.5 when the
                ' bit is set and 6.25 otherwise.
                If HKK2(wEnd_CbMax, pNo, wNo, wKeySw) = 0 Then

                    PrintLine(wFNPdt, "05  D" & Format(HKK1(wEnd_CbMax, pNo, wNo, wKeySw), "0"))
                    If (STA(wEnd_CbMax, pNo, wNo, wKeySw) And 2) = 2 Then
                        PrintLine(wFNPdt, "06  " & Format_DP(4, 1, TekPit * 2))
                    Else
                        PrintLine(wFNPdt, "06  " & Format_DP(4, 1, TekPit))
                    End If

                Else

                    PrintLine(wFNPdt, "05  D" & Format(HKK1(wEnd_CbMax, pNo, wNo, wKeySw), "0") _
          & ",D" & Format(HKK2(wEnd_CbMax, pNo, wNo, wKeySw), "0"))
                    If (STA(wEnd_CbMax, pNo, wNo, wKeySw) And 2) = 2 Then
                        PrintLine(wFNPdt, "06  " & Format_DP(4, 1, TekPit))
                    Else
                        PrintLine(wFNPdt, "06  " & Format_DP(4, 1, TekPit / 2))
                    End If

                End If

                PrintLine(wFNPdt, "07  " & Format_DP(5, 2, Cb / 100))
                PrintLine(wFNPdt, "08  " & Format_DP(8, 3, NukeR((i - 1) * 2 + j).Nud))
                PrintLine(wFNPdt, "09  " & Format_DP(4, 2, NukeR((i - 1) * 2 + j).HNT))
            Next j
            ' Each wall direction gets its own closed table, followed by a "$0  L1.pfm" spacer
            ' line.
            PrintLine(wFNPdt, "$H")

            PrintLine(wFNPdt, "$0  L1.pfm")
        Next i

    End Function


End Module
