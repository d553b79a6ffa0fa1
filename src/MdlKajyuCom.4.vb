' Reduces candidate reaction values into ByRef outputs; no function assigns its Object return
' value, so callers read results only through the ByRef arguments. 谷検討Flg turns two module-level
' switches and the CHakou entries for HekiSw into a code. Set_HGP chooses from three pairs of end
' values and overwrites all six outputs on every call. Set_TGP instead folds one new pair into
' running extremes that the caller seeds and carries across repeated calls.
Partial Module MdlKajyuCom

    '谷検討Flg = 0:可能　1:設計SW=0　2:2007SW=0　3:圧力が受けられない。→角形渡し材として計算
    Public Function 谷検討Flg(HekiSw As Integer) As Integer

        谷検討Flg = 0
        ' The tests run in order and the first match wins, so with both switches zero the result
        ' is 1, not 2; 0 remains only when every check passes.
        If 設計Sw = 0 Then
            谷検討Flg = 1
        ElseIf K2007Sw = 0 Then
            谷検討Flg = 2
        ElseIf CHakou(0, HekiSw) > 0.0001 Or CHakou(1, HekiSw) > 0.0001 Then
            谷検討Flg = 3
        End If

    End Function

    '地中梁から杭への反力
    Function Set_HGP(ByRef GP1 As Double, ByRef GP2 As Double, ByRef GP3 As Double, ByRef GP4 As Double, ByRef Zo1 As String, ByRef Zo2 As String, TT1 As Double, TT2 As Double, TT3 As Double, TT4 As Double, TT5 As Double, TT6 As Double, MM1 As String, MM2 As String, MM3 As String, KaSw As Integer) As Object
        '-------------------->sub Set_HGP
        GP1 = 0 : GP2 = 0 : GP3 = 0 : GP4 = 0
        ' KaSw 1 and 2 set only GP1 and GP2, so GP3, GP4 and both names stay cleared, and any KaSw
        ' other than 1 to 3 returns TT1 and TT2 unchanged.
        Zo1 = "" : Zo2 = ""

        GP1 = TT1 : GP2 = TT2

        If KaSw = 1 Then  '左側優先検討
            ' A case replaces the first only when its end sum exceeds the first's and is the
            ' largest. With sums 5, 8, 8 the second case is taken.
            If TT1 + TT2 < TT3 + TT4 And TT5 + TT6 <= TT3 + TT4 Then
                GP1 = TT3 : GP2 = TT4
            End If
            ' This test and the one above cannot both hold (TT5+TT6 is either <= or > TT3+TT4), so
            ' at most one reassignment happens.
            If TT1 + TT2 < TT5 + TT6 And TT3 + TT4 < TT5 + TT6 Then
                GP1 = TT5 : GP2 = TT6
            End If
        ElseIf KaSw = 2 Then
            ' Each end is maximised separately, so the result may mix cases: pairs (3,9), (5,1),
            ' (4,2) give GP1 5 and GP2 9; ties keep the earlier case.
            If TT1 < TT3 And TT5 <= TT3 Then
                GP1 = TT3
            ElseIf TT1 < TT5 And TT3 < TT5 Then
                GP1 = TT5
            End If
            If TT2 < TT4 And TT6 <= TT4 Then
                GP2 = TT4
            ElseIf TT2 < TT6 And TT4 < TT6 Then
                GP2 = TT6
            End If
        ElseIf KaSw = 3 Then
            '上  3
            If TT1 - TT3 > 0.00001 And TT1 - TT5 > 0.00001 Then
                ' The case whose first value leads by more than 0.00001 is kept, and if another
                ' case has a larger second value it is returned too. The lower-numbered case goes
                ' to GP1/GP2/Zo1 and the other to GP3/GP4/Zo2: (10,2), (6,5), (4,3) gives 10, 2,
                ' MM1 and 6, 5, MM2.
                If TT2 >= TT4 And TT2 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2
                    Zo1 = MM1 : GP3 = 0 : GP4 = 0
                ElseIf TT4 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT3 : GP4 = TT4 : Zo2 = MM2
                Else
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                End If
            ElseIf TT3 - TT1 > 0.00001 And TT3 - TT5 > 0.00001 Then

                If TT4 >= TT2 And TT4 >= TT6 Then
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = 0 : GP4 = 0
                ElseIf TT2 >= TT6 Then
                    ' Case 2 leads the first value and case 1 the second, yet case 1 is stored
                    ' first, keeping lower-number-first order.
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT3 : GP4 = TT4 : Zo2 = MM2
                Else
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                End If
            ElseIf TT5 - TT1 > 0.00001 And TT5 - TT3 > 0.00001 Then
                If TT6 >= TT2 And TT6 >= TT4 Then
                    GP1 = TT5 : GP2 = TT6 : Zo1 = MM3 : GP3 = 0 : GP4 = 0
                ElseIf TT2 >= TT4 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                Else
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                End If
            ElseIf Math.Abs(TT1 - TT3) < 0.00001 And Math.Abs(TT1 - TT5) < 0.00001 Then
                ' With all first values equal within tolerance, only the case with the largest
                ' second value is returned and Zo2 stays empty.
                If TT2 >= TT4 And TT2 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = 0 : GP4 = 0
                ElseIf TT4 >= TT6 Then
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = 0 : GP4 = 0
                Else
                    GP1 = TT5 : GP2 = TT6 : Zo1 = MM3 : GP3 = 0 : GP4 = 0
                End If
            ElseIf Math.Abs(TT1 - TT3) < 0.00001 Then
                ' With cases 1 and 2 tied on the first value, one is returned alone if it also has
                ' the largest second value; otherwise case 3 is paired with whichever tied case
                ' has the larger second value.
                If TT2 >= TT4 And TT2 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = 0 : GP4 = 0
                ElseIf TT4 >= TT6 Then
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = 0 : GP4 = 0
                ElseIf TT2 >= TT4 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                Else
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                End If
            ElseIf Math.Abs(TT1 - TT5) < 0.00001 Then
                If TT2 >= TT4 And TT2 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = 0 : GP4 = 0
                ElseIf TT6 >= TT4 Then
                    GP1 = TT5 : GP2 = TT6 : Zo1 = MM3 : GP3 = 0 : GP4 = 0
                ElseIf TT2 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT3 : GP4 = TT4 : Zo2 = MM2
                Else
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                End If

            ElseIf Math.Abs(TT3 - TT5) < 0.00001 Then
                If TT4 >= TT2 And TT4 >= TT6 Then
                    GP1 = TT3 : GP2 = TT4 : Zo1 = MM2 : GP3 = 0 : GP4 = 0
                ElseIf TT6 >= TT2 Then
                    GP1 = TT5 : GP2 = TT6 : Zo1 = MM3 : GP3 = 0 : GP4 = 0
                ElseIf TT4 >= TT6 Then
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT3 : GP4 = TT4 : Zo2 = MM2
                Else
                    GP1 = TT1 : GP2 = TT2 : Zo1 = MM1 : GP3 = TT5 : GP4 = TT6 : Zo2 = MM3
                End If
            End If
        End If

    End Function


    '渡し梁用の杭反力
    Function Set_TGP(ByRef P1 As Double, ByRef P2 As Double, ByRef P3 As Double, ByRef P4 As Double, ByRef Zo1 As String, ByRef Zo2 As String, T1 As Double, T2 As Double, TZA As String, TZB As String, KaSw As Integer, USSw As Integer, Optional KeiT As Double = 1) As Object
        ' P1 to P4, Zo1 and Zo2 change only when the candidate wins, so the caller must seed them.
        ' Candidates are scaled by KeiT for comparison, but the stored values are the unscaled T1
        ' and T2. USSw 0 keeps the larger, any other value the smaller.
        If KaSw = 1 Then '当該梁すべてが上か下-------------
            If USSw = 0 Then
                ' With KeiT 1.1, T1 3 and T2 4, the scaled sum 7.7 exceeds a stored sum of 7, so
                ' P1 and P2 become 3 and 4.
                If (T1 + T2) * KeiT > P1 + P2 Then
                    P1 = T1 : P2 = T2 : Zo1 = TZA & "上:" & TZB
                End If
            Else
                If (T1 + T2) * KeiT < P1 + P2 Then
                    P1 = T1 : P2 = T2 : Zo1 = TZA & "下:" & TZB
                End If
            End If
        ElseIf KaSw = 2 Then 'ばらばらに上下反転あり。

            ' Each end updates on its own, Zo1 gets a fixed label instead of TZA and TZB, and Zo2
            ' is untouched.
            If USSw = 0 Then
                If T1 * KeiT > P1 Then
                    P1 = T1 : Zo1 = "上:上側"
                End If
                If T2 * KeiT > P2 Then
                    P2 = T2 : Zo1 = "上:上側"
                End If
            Else
                If T1 * KeiT < P1 Then
                    P1 = T1 : Zo1 = "下:下側"
                End If
                If T2 * KeiT < P2 Then
                    P2 = T2 : Zo1 = "下:下側"
                End If
            End If
        Else  '最大と逆最大-------------
            If USSw = 0 Then '上

                ' P1/P2/Zo1 track the largest first value and P3/P4/Zo2 the largest second value;
                ' an exact tie on the leading value is broken by the other value.
                If T1 * KeiT >= P1 Then
                    If T1 * KeiT = P1 Then
                        If T2 * KeiT > P2 Then
                            P2 = T2 : Zo1 = TZA & "上:" & TZB
                        End If
                    Else
                        P1 = T1 : P2 = T2 : Zo1 = TZA & "上:" & TZB
                    End If
                End If
                If T2 * KeiT >= P4 Then
                    If T2 * KeiT = P4 Then
                        If T1 * KeiT > P3 Then
                            P3 = T1 : Zo2 = TZA & "上:" & TZB
                        End If
                    Else
                        P3 = T1 : P4 = T2 : Zo2 = TZA & "上:" & TZB
                    End If
                End If
            Else '下
                ' Mirrors the upper branch, keeping the smallest values.
                If T1 * KeiT <= P1 Then
                    If T1 * KeiT = P1 Then
                        If T2 * KeiT < P2 Then
                            P2 = T2 : Zo1 = TZA & "下:" & TZB
                        End If
                    Else
                        P1 = T1 : P2 = T2 : Zo1 = TZA & "下:" & TZB
                    End If
                End If
                If T2 * KeiT <= P4 Then
                    If T2 * KeiT = P4 Then
                        If T1 * KeiT < P3 Then
                            P3 = T1 : Zo2 = TZA & "下:" & TZB
                        End If
                    Else
                        P3 = T1 : P4 = T2 : Zo2 = TZA & "下:" & TZB
                    End If
                End If
            End If
        End If
    End Function

End Module
