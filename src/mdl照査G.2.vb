' Writes two report sections for a member case L1 as tagged text lines to the open file number
' wFNPdt: Put_終局 for the section-failure check and Put_使用 for the crack (serviceability) check.
' Both derive the same per-case settings from shared module state: the slice K2 from KanSw, the
' row count Mx, the column count Jx and a remap of printed position to array column k. They then
' read module-level arrays indexed by row i, column k, case L1 and K2, and write one block of
' numbered fields per row. Each line starts with a template directive or a two-digit field code,
' so the order of the PrintLine calls fixes the report layout. The arrays must already hold
' results; these functions only read them.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars

Partial Module mdl照査G
    '
    '　側面方向　修正版
    '
    Public Function Put_終局(wFNPdt As Integer, L1 As Integer, JSw As Integer, KanSw As Integer, ByVal PSw As Integer) As Object
        '------------------------------------------------------------------------------------------
        '    機能      :　配筋結果の格納上のサブルーチンで、終局性についてのデータを出力する
        '
        '    返り値    :  なし
        '
        '    機能説明  :
        '
        '    備考      :  
        '
        '------------------------------------------------------------------------------------------
        '
        Dim LC, K2 As Integer
        Dim i, j, Sk, Jx, Kx, Mx, k As Integer
        Dim wNamekaku As String
        Dim wNameK As String

        ' Labels are indexed by the remapped column k, which is always 1 to 5; index 0 is unused.
        ' k = 4 and k = 5 carry a prime mark, so remapped columns print as Ⅰ' and Ⅲ'.
        Dim wNumH(5) As String

        wNumH(1) = "Ⅰ "
        wNumH(2) = "Ⅱ "
        wNumH(3) = "Ⅲ "
        wNumH(4) = "Ⅰ'"
        wNumH(5) = "Ⅲ'"

        ' 2019 18 z軸
        If JSw <> 1 Then
            ' LC selects the load-case slice of the five-index arrays GB2, HTR, SDT and HNT. It is
            ' 3 when JSw = 1, which also gives the seismic heading below, and 1 otherwise; Put_使用
            ' uses 2.
            LC = 1
        Else
            LC = 3
        End If

        ' K2 stays 0 for cases below 51, so KanSw selects a different array slice only for L1 of
        ' 51 and above. It still picks M10 or M11 for the titles for every case.
        K2 = 0

        If L1 >= 51 Then
            K2 = KanSw
        End If

        '
        '---- 
        If (L1 = 43 Or L1 = 44) And (Hensu寸法潮位.RNum1 <= 1) Then
            ' Cases 43/44 depend on RNum1 and 45/46 on RNumA. With a count of 1 or less nothing is
            ' written and the function returns without output.
            Exit Function
        End If
        If (L1 = 45 Or L1 = 46) And (Hensu寸法潮位.RNumA <= 1) Then
            Exit Function
        End If

        If L1 < 51 Then
            ' Row count is MomentVN + 1 for cases below 51 and a fixed 5 otherwise. Rows are later
            ' printed from Mx down to 1.
            Mx = MomentVN + 1
        Else
            Mx = 5
        End If

        ' Jx is the number of printed columns. Only the 16 listed cases widen it, using RNumA for
        ' the first group and RNum1 for the second: a count of 2 gives 4, above 2 gives 5, and 1
        ' or less keeps 3.
        If L1 <= 32 Then
            Jx = 3
            '外隅角

            Select Case L1
                Case 1, 2, 5, 6, 25, 26, 29, 30
                    If Hensu寸法潮位.RNumA = 2 Then
                        Jx = 4
                    End If
                    If Hensu寸法潮位.RNumA > 2 Then
                        Jx = 5
                    End If
                Case 9, 10, 13, 14, 17, 18, 21, 22
                    If Hensu寸法潮位.RNum1 = 2 Then
                        Jx = 4
                    End If
                    If Hensu寸法潮位.RNum1 > 2 Then
                        Jx = 5
                    End If
            End Select
        Else
            Jx = 3
        End If

        ' Sk becomes 1 if any GB2 entry in rows 1..Mx and columns 1..Jx of this slice exceeds
        ' 0.00001 in magnitude. When all entries are effectively zero, the whole section is
        ' skipped and nothing is written.
        Sk = 0
        For i = 1 To Mx
            For j = 1 To Jx
                If Math.Abs(GB2(i, j, L1, LC, K2)) > 0.00001 Then
                    Sk = 1
                End If
            Next j
        Next i

        If Sk = 1 Then
            ' PSw = 1 writes a single $1 directive for L1.pfm; any other value writes two $0
            ' directives.
            If PSw = 1 Then
                PrintLine(wFNPdt, "$1  L1.pfm")
            Else
                PrintLine(wFNPdt, "$0  L1.pfm")
                PrintLine(wFNPdt, "$0  L1.pfm")
            End If

            ' For the heading, JSw = 1 gives the seismic title and suffix. Otherwise 係防Sw = 1
            ' appends gNameL1 to both the title and wNamekaku, and any other value writes the
            ' plain title with no suffix.
            If JSw = 1 Then
                wNamekaku = "－地震時"
                PrintLine(wFNPdt, "00   断面破壊(地震時)")
            Else
                If mdl変数IO設計条件外力.係防Sw = 1 Then
                    wNamekaku = "－" & gNameL1
                    PrintLine(wFNPdt, "00   断面破壊(" & gNameL1 & ")")
                Else
                    PrintLine(wFNPdt, "00   断面破壊")
                End If
            End If

            ' KanSw picks the title table, M10 when 0 and M11 otherwise. The same choice is used
            ' for the $N2 line and the heading line below.
            If KanSw = 0 Then
                PrintLine(wFNPdt, "$N2 " + M10(L1) + wNamekaku)
            Else
                PrintLine(wFNPdt, "$N2 " + M11(L1) + wNamekaku)
            End If
            PrintLine(wFNPdt, "$0  L1.pfm")

            If KanSw = 0 Then
                PrintLine(wFNPdt, "00    " & M10(L1))
            Else
                PrintLine(wFNPdt, "00    " & M11(L1))
            End If

            Dim wSTASw As Integer
            ' wSTASw records whether any printed cell is marked, and it controls the single 77
            ' note line written after the table header. With 米Sw = 0 a cell is marked when bit 0
            ' of STA is set, and with 米Sw = 1 when Chk_米Sw1 returns 1. Any other 米Sw leaves the
            ' flag at 0.
            wSTASw = 0
            If mdl変数IO設計条件外力.米Sw = 0 Then
                '米Sw=0 Sw/=4,5のとき ⇒ 従来通り
                For Kx = 1 To Jx '鋼材位置      (1)内側 '(2)外側
                    ' Remap for the 16 listed cases: with Jx = 3, positions 1, 2, 3 read columns
                    ' 4, 2, 5; with Jx = 4, positions 1 to 4 read 4, 2, 3, 5; with Jx = 5 columns
                    ' are read in order. Other cases use k = Kx. The three copies of this block
                    ' must match so that the flag, rows and labels refer to the same columns.
                    k = Kx
                    Select Case L1
                        Case 1, 2, 5, 6, 25, 26, 29, 30, 9, 10, 13, 14, 17, 18, 21, 22
                            If Jx = 3 Then
                                Select Case Kx
                                    Case 1
                                        k = 4
                                    Case 3
                                        k = 5
                                End Select
                            ElseIf Jx = 4 Then
                                Select Case Kx
                                    Case 1
                                        k = 4
                                    Case 4
                                        k = 5
                                End Select
                            End If
                    End Select
                    For i = Mx To 1 Step -1 '荷重断面位置 (1)上   '(26失効 2007.10.29
                        If (STA(i, k, L1, K2) And &H1) = &H1 Then
                            wSTASw = 1
                        End If
                    Next i
                Next Kx
            ElseIf mdl変数IO設計条件外力.米Sw = 1 Then
                ' Same remap as the 米Sw = 0 branch; only the marking test differs.
                For Kx = 1 To Jx '鋼材位置      (1)内側 '(2)外側
                    k = Kx
                    Select Case L1
                        Case 1, 2, 5, 6, 25, 26, 29, 30, 9, 10, 13, 14, 17, 18, 21, 22
                            If Jx = 3 Then
                                Select Case Kx
                                    Case 1
                                        k = 4
                                    Case 3
                                        k = 5
                                End Select
                            ElseIf Jx = 4 Then
                                Select Case Kx
                                    Case 1
                                        k = 4
                                    Case 4
                                        k = 5
                                End Select
                            End If
                    End Select
                    For i = Mx To 1 Step -1 '荷重断面位置 (1)上
                        If Chk_米Sw1(i, k, L1, K2) = 1 Then
                            wSTASw = 1
                        End If
                    Next i
                Next Kx
            End If

            PrintLine(wFNPdt, "$H  G配筋終H.pfm")
            PrintLine(wFNPdt, "$0  G配筋終H.pfm")
            If wSTASw = 1 Then
                PrintLine(wFNPdt, "77  ※  使用性より決定")
            End If

            For Kx = 1 To Jx     '鋼材位置       (1)内側  '(2)外側
                ' For example, case 1 with RNumA = 2 gives Jx = 4, so Kx = 1 reads k = 4 and is
                ' labelled Ⅰ', and Kx = 4 reads k = 5 and is labelled Ⅲ'.
                k = Kx
                Select Case L1
                    Case 1, 2, 5, 6, 25, 26, 29, 30, 9, 10, 13, 14, 17, 18, 21, 22
                        If Jx = 3 Then
                            Select Case Kx
                                Case 1
                                    k = 4
                                Case 3
                                    k = 5
                            End Select
                        ElseIf Jx = 4 Then
                            Select Case Kx
                                Case 1
                                    k = 4
                                Case 4
                                    k = 5
                            End Select
                        End If
                End Select

                For i = Mx To 1 Step -1 '荷重断面位置        (1)上 
                    ' Bar text uses HKK1 alone when HKK2 is 0, so 19 gives D19. Otherwise both
                    ' values appear, so 19 and 16 give D19,D16.
                    wNameK = "       "
                    If HKK2(i, k, L1, K2) = 0 Then
                        wNameK = "D" + Format(HKK1(i, k, L1, K2), "0")
                    Else
                        wNameK = "D" + Format(HKK1(i, k, L1, K2), "0") + "," + "D" + Format(HKK2(i, k, L1, K2), "0")
                    End If

                    ' Rows run downward from Mx, so i = 1 is the last row of each column group and
                    ' gets the /F variant of the row template.
                    If i = 1 Then
                        PrintLine(wFNPdt, "$0  G配筋終.pfm /F")
                    Else
                        PrintLine(wFNPdt, "$0  G配筋終.pfm")
                    End If

                    ' Only the first printed row, i = Mx, carries the column label; for example, k
                    ' = 4 with Mx = 3 gives Ⅰ'3. Later rows show just the row number.
                    If i = Mx Then
                        PrintLine(wFNPdt, "00  " & wNumH(k) + Format(i, "0"))
                    Else
                        PrintLine(wFNPdt, "00     " & Format(i, "0"))
                    End If


                    ' Fields are written in code order 02 to 08, then 20, then 09, each read at
                    ' (i, k, L1, K2), with LC added for GB2, HTR, SDT and HNT. The GB2 field takes
                    ' KetaMSw as its second Format_DP argument instead of a fixed number.
                    PrintLine(wFNPdt, "02  " & Format_DP(8, mdl変数IO設計条件外力.KetaMSw, GB2(i, k, L1, LC, K2)))
                    PrintLine(wFNPdt, "03  " & Format_DP(5, 1, YKA(i, k, L1, K2)))
                    PrintLine(wFNPdt, "04  " & Format_DP(5, 2, HTR(i, k, L1, LC, K2)))
                    PrintLine(wFNPdt, "05  " & wNameK)
                    PrintLine(wFNPdt, "06  " & Format_DP(4, 1, HKP(i, k, L1, K2)))
                    PrintLine(wFNPdt, "07  " & Format_DP(5, 2, TKR(i, k, L1, K2)))
                    PrintLine(wFNPdt, "08  " & Format_DP(8, 3, SDT(i, k, L1, LC, K2)))

                    '2021 11.11 ｾﾝﾀｰ間ｶﾌﾞﾘが小さい時は換算間隔は空白にする
                    If (Math.Abs(GB2(i, k, L1, LC, K2))) < 0.001 Then
                        ' Field 20 shows --- when the magnitude of GB2 is below 0.001. Otherwise
                        ' LC = 1 prints the per-cell GBI value, and any other LC (3 here) prints
                        ' the single HensuG.GmI.SuJi value on every row.
                        PrintLine(wFNPdt, "20  " & "---")
                    Else
                        If LC = 1 Then
                            PrintLine(wFNPdt, "20  " & Format_DP(4, 2, GBI(i, k, L1, K2)))
                        Else
                            PrintLine(wFNPdt, "20  " & Format_DP(4, 2, HensuG.GmI.SuJi))
                        End If
                    End If
                    PrintLine(wFNPdt, "09  " & Format_DP(4, 2, HNT(i, k, L1, LC, K2)))

                    ' Field 10 repeats the per-cell marking test used for wSTASw, so the ※ here
                    ' and the 77 note line agree.
                    If mdl変数IO設計条件外力.米Sw = 0 Then
                        '米Sw=0 Sw/=4,5のとき ⇒ 従来通り
                        If (STA(i, k, L1, K2) And &H1) = &H1 Then
                            PrintLine(wFNPdt, "10  ※")
                        Else
                            PrintLine(wFNPdt, "10    ")
                        End If
                    ElseIf mdl変数IO設計条件外力.米Sw = 1 Then
                        If Chk_米Sw1(i, k, L1, K2) = 1 Then
                            PrintLine(wFNPdt, "10  ※")
                        Else
                            PrintLine(wFNPdt, "10    ")
                        End If
                    Else
                        PrintLine(wFNPdt, "10    ")
                    End If
                Next i

            Next Kx

            ' $H closes the table. The footnote explaining unprimed and primed labels is added
            ' only for the 16 cases that use the column remap.
            PrintLine(wFNPdt, "$H")
            'from ver-2.1.1 2024.4.5 
            If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
                Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
                Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
                Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
                PrintLine(wFNPdt, "$0  L3.pfm")
                PrintLine(wFNPdt, "01      注）　Ⅰ　～Ⅲ　:修正前　中間部の版")
                PrintLine(wFNPdt, "02      注）　Ⅰ’～Ⅲ’:修正後　側壁隅角部の版")
            End If
        End If
    End Function

    '***********************************************************************************************************
    '
    '　側面方向　修正版
    '
    Public Function Put_使用(wFNPdt As Integer, L1 As Integer, KanSw As Integer, ByVal PSw As Integer) As Object
        '------------------------------------------------------------------------------------------
        '    機能      :　鋼材配置（使用性）をパラメーターから求める
        '
        '    返り値    :  なし
        '
        '    機能説明  :　なし
        '
        '    備考      :  
        '
        '------------------------------------------------------------------------------------------
        Dim LC, K2 As Integer
        Dim i, j, Mx, Jx, k, Kk As Integer
        Dim wNameK As String

        Dim wNumH(5) As String

        wNumH(1) = "Ⅰ "
        wNumH(2) = "Ⅱ "
        wNumH(3) = "Ⅲ "
        wNumH(4) = "Ⅰ'"
        wNumH(5) = "Ⅲ'"


        ' Values here use slice LC = 2 of the five-index arrays, and K2 follows the same rule as
        ' in Put_終局.
        LC = 2
        K2 = 0
        If L1 >= 51 Then
            K2 = KanSw
        End If

        '?? vb2002
        If (L1 = 43 Or L1 = 44) And (Hensu寸法潮位.RNum1 <= 1) Then
            ' Same early exits as Put_終局. Unlike that function, this one has no all-zero check, so
            ' in every other case the section is written.
            Exit Function
        End If
        If (L1 = 45 Or L1 = 46) And (Hensu寸法潮位.RNumA <= 1) Then
            Exit Function
        End If

        '
        '---- 
        '

        If PSw = 1 Then
            PrintLine(wFNPdt, "$1  L1.pfm")
        Else
            PrintLine(wFNPdt, "$0  L1.pfm")
            PrintLine(wFNPdt, "$0  L1.pfm")
        End If

        PrintLine(wFNPdt, "00   使用性(ひび割れ)")
        PrintLine(wFNPdt, "$0  L1.pfm")

        If KanSw = 0 Then
            PrintLine(wFNPdt, "00    " & M10(L1))
        Else
            PrintLine(wFNPdt, "00    " & M11(L1))
        End If

        PrintLine(wFNPdt, "$H  G配筋使H.pfm")
        PrintLine(wFNPdt, "$0  G配筋使H.pfm")

        ' The K2 line appears only when K2Sw = 1 and either 示方Sw = 2 or K2007Sw = 1. K2Value is
        ' passed through Marume.funMarume with 0.01 and 0 before formatting.
        If (示方Sw = 2 Or K2007Sw = 1) AndAlso K2Sw = 1 Then
            PrintLine(wFNPdt, "70  K2 = " & Format_DP(5, 2, Marume.funMarume(mdl変数IO設計条件外力.K2Value, 0.01, 0)) & "、")
        End If

        ' *****追加********
        PrintLine(wFNPdt, "60  " & Format_DP(5, 1, Marume.funMarume(Es / Ec, 0.1, 0)))

        '***** --- from ver-2.1.1  2024.4.2

        If L1 < 51 Then
            ' Mx and Jx are derived exactly as in Put_終局, so both sections list the same rows and
            ' columns.
            Mx = MomentVN + 1
        Else
            Mx = 5
        End If

        If L1 <= 32 Then
            Jx = 3
            '外隅角
            Select Case L1
                Case 1, 2, 5, 6, 25, 26, 29, 30
                    If Hensu寸法潮位.RNumA = 2 Then
                        Jx = 4
                    End If
                    If Hensu寸法潮位.RNumA > 2 Then
                        Jx = 5
                    End If
                Case 9, 10, 13, 14, 17, 18, 21, 22
                    If Hensu寸法潮位.RNum1 = 2 Then
                        Jx = 4
                    End If
                    If Hensu寸法潮位.RNum1 > 2 Then
                        Jx = 5
                    End If
            End Select
        Else
            Jx = 3
        End If

        For Kk = 1 To Jx     '鋼材位置                (1)内側  '(2)外側
            ' Same column remap as in Put_終局; wNumH(k) gives the matching label.
            k = Kk
            Select Case L1
                Case 1, 2, 5, 6, 25, 26, 29, 30, 9, 10, 13, 14, 17, 18, 21, 22
                    If Jx = 3 Then
                        Select Case Kk
                            Case 1
                                k = 4
                            Case 3
                                k = 5
                        End Select
                    ElseIf Jx = 4 Then
                        Select Case Kk
                            Case 1
                                k = 4
                            Case 4
                                k = 5
                        End Select
                    End If
            End Select

            For i = Mx To 1 Step -1 '荷重断面位置        (1)上 
                wNameK = "       "
                If HKK2(i, k, L1, K2) = 0 Then
                    wNameK = "D" + Format(HKK1(i, k, L1, K2), "0")
                Else
                    wNameK = "D" + Format(HKK1(i, k, L1, K2), "0") + "," + "D" + Format(HKK2(i, k, L1, K2), "0")
                End If

                If i = 1 Then
                    PrintLine(wFNPdt, "$0  G配筋使.pfm /F")
                Else
                    PrintLine(wFNPdt, "$0  G配筋使.pfm")
                End If

                If i = Mx Then
                    PrintLine(wFNPdt, "00  " & wNumH(k) + Format(i, "0"))
                Else
                    'update 03.10,21
                    PrintLine(wFNPdt, "00     " & Format(i, "0"))
                End If

                PrintLine(wFNPdt, "02  " & Format_DP(8, KetaMSw, GB2(i, k, L1, LC, K2)))
                PrintLine(wFNPdt, "03  " & Format_DP(5, 1, YKA(i, k, L1, K2)))
                PrintLine(wFNPdt, "05  " & wNameK)
                PrintLine(wFNPdt, "06  " & Format_DP(4, 1, HKP(i, k, L1, K2)))
                PrintLine(wFNPdt, "07  " & Format_DP(5, 2, TKR(i, k, L1, K2)))
                ' Fields 08 and 09 use Zse and WWW here instead of the section-failure arrays, and
                ' this section writes no field 04 or 20.
                PrintLine(wFNPdt, "08  " & Format_DP(8, 3, Zse(i, k, L1, K2)))
                PrintLine(wFNPdt, "09  " & Format_DP(6, 4, WWW(i, k, L1, K2)))
                ' Field 10 is used only on the first three printed rows. Row Mx shows ※C = CCC
                ' only when CCC exceeds 10, row Mx-1 shows Get_Wlim times CCC capped at 10, and
                ' row Mx-2 shows WL. For example, CCC = 12.5 prints ※C =12.5 and then uses 10.0.
                ' When Mx is below 3, the WL line is never reached.
                If i = Mx Then
                    If (CCC(L1, K2) > 10.0) Then
                        PrintLine(wFNPdt, "10  ※C =" & Format(CCC(L1, K2), "0.0"))
                    End If
                ElseIf i = Mx - 1 Then
                    PrintLine(wFNPdt, "10    " & Format(Get_Wlim(L1), "0.0000") & "×" & Format(Math.Min(CCC(L1, K2), 10.0), "0.0"))
                ElseIf i = Mx - 2 Then
                    PrintLine(wFNPdt, "10       =" & Format(WL(L1, K2), "0.0000"))
                End If
                ' Field 11 is this cell's WWW divided by the case's WL, so a printed value above 1
                ' means the cell's WWW exceeds WL.
                PrintLine(wFNPdt, "11  " & Format_DP(4, 2, (WWW(i, k, L1, K2) / WL(L1, K2))))   '配筋確認
            Next i
        Next Kk

        ' Same footnote rule as in Put_終局: only the 16 remapped cases get the two explanatory
        ' lines.
        PrintLine(wFNPdt, "$H")
        ' ****** 2024.4.5 *******
        If L1 = 1 Or L1 = 2 Or L1 = 5 Or L1 = 6 _
           Or L1 = 25 Or L1 = 26 Or L1 = 29 Or L1 = 30 _
           Or L1 = 9 Or L1 = 10 Or L1 = 13 Or L1 = 14 _
           Or L1 = 17 Or L1 = 18 Or L1 = 21 Or L1 = 22 Then
            'from ver-2.1.1   2024.4.5 
            PrintLine(wFNPdt, "$0  L3.pfm")
            PrintLine(wFNPdt, "01      注）　Ⅰ　～Ⅲ　:修正前　中間部の版")
            PrintLine(wFNPdt, "02      注）　Ⅰ’～Ⅲ’:修正後　側壁隅角部の版")
        End If

    End Function

    Public Function Put_ION(wFNPdt As Integer, L1 As Integer, KanSw As Integer, ByVal PSw As Integer) As Integer
        '------------------------------------------------------------------------------------------
        '    機能      :　
        '
        '    返り値    :  なし
        '
        '    機能説明  :　なし
        '
        '    備考      :  
        '
        '------------------------------------------------------------------------------------------

    End Function


End Module
