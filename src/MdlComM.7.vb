' Applies an unbalanced-moment correction to two paired moment sets and writes the working and
' results to an open print file as form-field lines. M補正Dash2012 first computes corrected moments
' for each row into columns 4 and 5 of both sets, from their column 1 and column 3 values. A
' second pass then limits those results and prints them on a following page. M補正2Dash can
' afterwards carry one set's column 4 results into another set's column 1, and MoCsvOut_Futuriai
' appends columns 4 and 5 of both sets to a CSV file for checking. All three walk rows 1 to
' MomentVN + 1, so the MoBody arrays must hold at least that many rows.
Option Strict Off
Option Explicit On

Partial Module MdlComM
    ''' <summary>
    ''' MH1 and MH2 are passed ByRef, and their columns 4 and 5 are overwritten in place; columns 1
    ''' and 3 are read as inputs. The return value is always Nothing.
    ''' </summary>
    Public Function M補正Dash2012(ByVal PdtFno As Integer, ByRef MH1 As HensuC.MoBody, ByRef MH2 As HensuC.MoBody, ByVal T1 As String, ByVal T2 As String, ByVal Jyo As String, ByVal BuzaiSw As Integer, Optional ByVal PageSw As Integer = 1) As Object
        '                       ･･･ﾍﾞｰｽプログラムCALT03.BAS,CALT08Bx.BAS➧CALT07.BAS➧CALT09.BASへ変換　b9-2
        '                       ･･･抜粋編集
        Dim KetaS1 As Double
        Dim KetaM1 As Double
        Dim TaniM1 As String
        Dim TaniS1 As String
        Dim se1 As Double
        Dim se2 As Double
        Dim se3 As Double
        Dim se4 As Double
        Dim i As Integer
        Dim Ret As Integer

        '-----<初期設定>----------
        '＊＊データの補正＊＊
        Call Set_KMKeta(KetaS1, KetaM1, TaniS1, TaniM1)

        ' Set_KMKeta, called above, fills the digit counts and unit strings by reference. Only
        ' KetaM1 is used here, as the rounding digits for every funMarume call, while printed
        ' widths use KetaMSw. se1 and se2 are picked per member kind by BuzaiSw, and se3 and se4
        ' are their halves.
        se1 = Hensu.MHosei.E1(BuzaiSw)
        se2 = Hensu.MHosei.E2(BuzaiSw)
        se3 = 0.5 * se1
        se4 = 0.5 * se2

        ' When KeiExtendSw is neither 0 nor 1, no page header is written, and output starts
        ' directly with the M不F form lines.
        If KeiExtendSw = 0 Then
            PrintLine(PdtFno, "$" & CStr(PageSw) & "  L3.pfm")
            PrintLine(PdtFno, "01  " & Jyo)
        ElseIf KeiExtendSw = 1 Then
            PrintLine(PdtFno, "$" & CStr(PageSw) & "  L1.pfm")
        End If
        PrintLine(PdtFno, "$H  M不F.pfm")                                                       '●
        PrintLine(PdtFno, "$0  M不F.pfm")                                                       '●
        PrintLine(PdtFno, "80  Ⅰ")                                                             '●
        PrintLine(PdtFno, "81  Ⅲ")                                                             '●
        PrintLine(PdtFno, "20  e1 = " & Format_DP(7, 3, se1))                                     '●
        PrintLine(PdtFno, "30  e2 = " & Format_DP(7, 3, se2))                                     '●
        PrintLine(PdtFno, "10  " & T1)                                                          '●
        PrintLine(PdtFno, "11  " & T2)                                                          '●
        ' Rows are processed from MomentVN + 1 down to 1, and each row opens a fresh M不N1 form
        ' block.
        For i = (MomentVN + 1) To 1 Step -1
            PrintLine(PdtFno, "$0  M不N1.pfm")                                                  '●
            '==================計算==================
            HensuForm.U(1) = funMarume(Math.Abs((MH1.V(i, 3).Mo(2)) - (MH2.V(i, 3).Mo(2))), KetaM1, 0)    '    Up
            Dim p0 As Integer
            For p0 = 1 To 4
                If p0 = 1 Then
                    HensuForm.U(p0 + 1) = funMarume((HensuForm.U(1) * se1), KetaM1, 0)
                ElseIf p0 = 2 Then
                    HensuForm.U(p0 + 1) = funMarume((HensuForm.U(1) * se2), KetaM1, 0)
                ElseIf p0 = 3 Then
                    HensuForm.U(p0 + 1) = funMarume((HensuForm.U(1) * se3), KetaM1, 0)
                Else
                    HensuForm.U(p0 + 1) = funMarume((HensuForm.U(1) * se4), KetaM1, 0)
                End If
            Next

            ' The side with the smaller column 3 moment is raised and the other is lowered. With
            ' the example above, MH1 column 5 becomes 10 + 10 = 20 and MH2 column 5 becomes 30 -
            ' 10 = 20, while column 4 shifts the column 1 values by +5 for MH1 and -5 for MH2.
            ' Equal values fall into the Else branch, where U(1) = 0 leaves the values unchanged
            ' before rounding.
            If ((MH1.V(i, 3).Mo(2)) < (MH2.V(i, 3).Mo(2))) Then
                '        モーメント補正  
                MH1.V(i, 4).Mo(2) = funMarume(((MH1.V(i, 1).Mo(2)) + (HensuForm.U(4))), KetaM1, 0)
                MH2.V(i, 4).Mo(2) = funMarume(((MH2.V(i, 1).Mo(2)) - (HensuForm.U(5))), KetaM1, 0)
                '      追加
                MH1.V(i, 5).Mo(2) = funMarume(((MH1.V(i, 3).Mo(2)) + (HensuForm.U(2))), KetaM1, 0)
                MH2.V(i, 5).Mo(2) = funMarume(((MH2.V(i, 3).Mo(2)) - (HensuForm.U(3))), KetaM1, 0)
                ' Ret records which branch ran, so the printed correction amounts below carry the
                ' sign that was actually applied to each set.
                Ret = 0
            Else
                '        モーメント補正  
                MH1.V(i, 4).Mo(2) = funMarume(((MH1.V(i, 1).Mo(2)) - (HensuForm.U(4))), KetaM1, 0)
                MH2.V(i, 4).Mo(2) = funMarume(((MH2.V(i, 1).Mo(2)) + (HensuForm.U(5))), KetaM1, 0)
                '      追加
                MH1.V(i, 5).Mo(2) = funMarume(((MH1.V(i, 3).Mo(2)) - (HensuForm.U(2))), KetaM1, 0)
                MH2.V(i, 5).Mo(2) = funMarume(((MH2.V(i, 3).Mo(2)) + (HensuForm.U(3))), KetaM1, 0)
                Ret = 1
            End If
            '        Up
            PrintLine(PdtFno, "08  " & Format_DP(7, KetaMSw, HensuForm.U(1)))               '●
            PrintLine(PdtFno, "15  " & Format$(i, "0") & "  ")                                                            '●
            PrintLine(PdtFno, "16  " & Format$(i, "0") & "' ")                                                           '●
            PrintLine(PdtFno, "02  " & Format_DP(8, KetaMSw, MH1.V(i, 1).Mo(2)))               '●
            PrintLine(PdtFno, "03  " & Format_DP(8, KetaMSw, MH1.V(i, 3).Mo(2)))
            PrintLine(PdtFno, "04  " & Format_DP(8, KetaMSw, MH2.V(i, 3).Mo(2)))
            PrintLine(PdtFno, "05  " & Format_DP(8, KetaMSw, MH2.V(i, 1).Mo(2)))
            PrintLine(PdtFno, "11  " & Format_DP(8, KetaMSw, MH1.V(i, 4).Mo(2)))
            ' MH1's shifts are shown as +U(4) and +U(2) when Ret = 0 and negated when Ret = 1.
            ' Fields 09 and 10 below show MH2's shifts with the opposite sign.
            If (Ret = 0) Then
                PrintLine(PdtFno, "06  " & Format_DP(8, KetaMSw, HensuForm.U(4)))
                PrintLine(PdtFno, "07  " & Format_DP(8, KetaMSw, HensuForm.U(2)))
            Else
                PrintLine(PdtFno, "06  " & Format_DP(8, KetaMSw, -HensuForm.U(4)))
                PrintLine(PdtFno, "07  " & Format_DP(8, KetaMSw, -HensuForm.U(2)))
            End If
            PrintLine(PdtFno, "12  " & Format_DP(8, KetaMSw, MH1.V(i, 5).Mo(2)))        '●
            PrintLine(PdtFno, "13  " & Format_DP(8, KetaMSw, MH2.V(i, 5).Mo(2)))        '●
            If (Ret = 0) Then
                PrintLine(PdtFno, "09  " & Format_DP(8, KetaMSw, -HensuForm.U(3)))
                PrintLine(PdtFno, "10  " & Format_DP(8, KetaMSw, -HensuForm.U(5)))
            Else
                PrintLine(PdtFno, "09  " & Format_DP(8, KetaMSw, HensuForm.U(3)))
                PrintLine(PdtFno, "10  " & Format_DP(8, KetaMSw, HensuForm.U(5)))
            End If
            '        Up'
            PrintLine(PdtFno, "14  " & Format_DP(8, KetaMSw, MH2.V(i, 4).Mo(2)))             '●
        Next i
        ' The second page lists the final moments after the limits in the loop below are applied.
        PrintLine(PdtFno, "$H")
        PrintLine(PdtFno, "$1  L3.pfm")                                                     '●
        PrintLine(PdtFno, "01  " & Jyo & "－修正後のモーメント")                            '●
        PrintLine(PdtFno, "$H  M不F.pfm")                                                   '●
        PrintLine(PdtFno, "$0  M不F.pfm")                                                   '●
        PrintLine(PdtFno, "80  Ⅰ")                                                         '●
        PrintLine(PdtFno, "81  Ⅲ")                                                         '●
        PrintLine(PdtFno, "20  e1 = " & Format_DP(7, 3, se1))                                 '●
        PrintLine(PdtFno, "30  e2 = " & Format_DP(7, 3, se2))                                 '●
        PrintLine(PdtFno, "10  " & T1)                                                      '●
        PrintLine(PdtFno, "11  " & T2)                                                      '●
        For i = (MomentVN + 1) To 1 Step -1
            '      追追追追追追加
            PrintLine(PdtFno, "$0  M不N2.pfm")
            ' Column 4 may never end smaller in magnitude than the original column 1 moment. If
            ' the correction reduced it, the column 1 value is restored.
            If ((Math.Abs(MH1.V(i, 4).Mo(2))) < (Math.Abs(MH1.V(i, 1).Mo(2)))) Then
                MH1.V(i, 4).Mo(2) = MH1.V(i, 1).Mo(2)
            End If
            If ((Math.Abs(MH2.V(i, 4).Mo(2))) < (Math.Abs(MH2.V(i, 1).Mo(2)))) Then
                MH2.V(i, 4).Mo(2) = MH2.V(i, 1).Mo(2)
            End If

            ' Column 5 is adjusted further only when 補正Sw is 2. If the column 3 values have
            ' strictly opposite signs, the correction is undone entirely. If both are zero or
            ' positive, each column 5 keeps at least its own column 3 magnitude.
            If 補正Sw = 2 Then
                If MH1.V(i, 3).Mo(2) > 0.0# And MH2.V(i, 3).Mo(2) < 0.0# Or MH1.V(i, 3).Mo(2) < 0.0# And MH2.V(i, 3).Mo(2) > 0.0# Then
                    MH1.V(i, 5).Mo(2) = MH1.V(i, 3).Mo(2)
                    MH2.V(i, 5).Mo(2) = MH2.V(i, 3).Mo(2)
                ElseIf MH1.V(i, 3).Mo(2) >= 0.0# And MH2.V(i, 3).Mo(2) >= 0.0# Then
                    If Math.Abs(MH1.V(i, 5).Mo(2)) < Math.Abs(MH1.V(i, 3).Mo(2)) Then MH1.V(i, 5).Mo(2) = MH1.V(i, 3).Mo(2)
                    If Math.Abs(MH2.V(i, 5).Mo(2)) < Math.Abs(MH2.V(i, 3).Mo(2)) Then MH2.V(i, 5).Mo(2) = MH2.V(i, 3).Mo(2)
                Else
                    ' This is the remaining case: at least one value is negative and neither is
                    ' positive. Both sets then take whichever column 3 value is larger in
                    ' magnitude, with ties going to MH2's value. For example, -40 and -25 give -40
                    ' in both column 5 entries.
                    If Math.Abs(MH1.V(i, 3).Mo(2)) > Math.Abs(MH2.V(i, 3).Mo(2)) Then
                        MH1.V(i, 5).Mo(2) = MH1.V(i, 3).Mo(2)
                        MH2.V(i, 5).Mo(2) = MH1.V(i, 3).Mo(2)
                    Else
                        MH1.V(i, 5).Mo(2) = MH2.V(i, 3).Mo(2)
                        MH2.V(i, 5).Mo(2) = MH2.V(i, 3).Mo(2)
                    End If
                End If
            End If
            PrintLine(PdtFno, "00  " & Format$(i, "0") & "' ")                                                   '●
            PrintLine(PdtFno, "01  " & Format_DP(8, KetaMSw, MH1.V(i, 4).Mo(2)))                 '●
            PrintLine(PdtFno, "02  " & Format_DP(8, KetaMSw, MH1.V(i, 5).Mo(2)))                 '●
            PrintLine(PdtFno, "04  " & Format_DP(8, KetaMSw, MH2.V(i, 5).Mo(2)))                '●
            PrintLine(PdtFno, "03  " & Format_DP(8, KetaMSw, MH2.V(i, 4).Mo(2)))                 '●
        Next i
        PrintLine(PdtFno, "$H")
        M補正Dash2012 = Nothing

    End Function
    ''' <summary>
    ''' The copy happens only when RNumA &lt;= 1 and 補正2Sw = 2; otherwise Saki is left unchanged.
    ''' Both the Mo and Zo values of Moto's column 4 become Saki's column 1 for rows 1 to MomentVN +
    ''' 1.
    ''' </summary>
    Public Function M補正2Dash(ByVal Moto As HensuC.MoBody, ByRef Saki As HensuC.MoBody)
        If RNumA <= 1 And 補正2Sw = 2 Then
            Dim i As Integer
            For i = 1 To MomentVN + 1
                Saki.V(i, 1).Mo(2) = Moto.V(i, 4).Mo(2)
                Saki.V(i, 1).Zo(2) = Moto.V(i, 4).Zo(2)
            Next
        End If
    End Function
    ''' <summary>
    ''' Appends one block to Chk_Mo_So.csv: a title record naming load kind Syu (1 to 3) and t, a
    ''' header record, then one record per row. Column 4 (Ⅰ') rows come first, then column 5 (Ⅲ')
    ''' rows, each in descending row order. A Syu above 3 indexes past syubun and raises an
    ''' exception.
    ''' </summary>
    Public Function MoCsvOut_Futuriai(ByVal t As String, ByVal Ele1 As HensuC.MoBody, ByVal Ele2 As HensuC.MoBody, ByVal Syu As Integer)
        Dim ｉ As Integer
        Dim n As Integer
        Dim nn As Integer = MomentVN + 1
        ' HenLabel is indexed by column number, so only entries 4 and 5 are set.
        Dim HenLabel(5) As String
        HenLabel(4) = "Ⅰ'"
        HenLabel(5) = "Ⅲ'"
        Const syuby As Integer = 3
        Dim FuNo As Integer = FreeFile()
        Dim syubun(syuby) As String
        syubun(1) = "許or終" : syubun(2) = "使" : syubun(3) = "地"
        FileOpen(FuNo, "Chk_Mo_So.csv", OpenMode.Append)
        WriteLine(FuNo, "不釣合-" & syubun(Syu) & "-" & t)
        ' Write separates fields with commas, and WriteLine ends the record, so each data record
        ' is a label followed by the MX1 and MX2 values; strings are written quoted.
        Write(FuNo, "")
        Write(FuNo, "MX1")
        WriteLine(FuNo, "MX2")
        For ｉ = 4 To 5
            For n = nn To 1 Step -1
                Write(FuNo, HenLabel(ｉ) & "-" & n)
                Write(FuNo, Ele1.V(n, ｉ).Mo(2))
                WriteLine(FuNo, Ele2.V(n, ｉ).Mo(2))
            Next

        Next
        ' The handle comes from FreeFile and is closed on every call, so repeated calls keep
        ' appending to the same file.
        FileClose(FuNo)
    End Function
End Module
