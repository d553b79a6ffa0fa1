' Builds the force tables for the receding-wave case of a steel structure, for one tide switch,
' case switch and load state, and stores the total and the factored combination in gTKIGou(1, LSw)
' and gTKISet(1, LSw). Work runs through module-level tables in a fixed order. Self weight goes
' into gTKI02/gTKI03. Wave force minus RTKI goes into gTKI05/gTKI06. Get_U fills gTKI07. WTKI and
' ETKI are copied into gTKI22 and gTKIETC. Everything is summed into gTKI08, and factored terms
' and formula text go into gTKI09. Each step reads tables filled by earlier steps, so the order
' cannot change.
Option Strict Off
Option Explicit On

Partial Module MdlKajyuCom
    '★☆2015/06/16


    '   KeiT引波時    *Return:-1:引波時非作用 
    '   引波時断面力導出　鋼構造 
    '                 
    '       DLSw = {0:ケース1 , 1:ケース2}
    '       LSw  = {0:大潮 ,    1:小潮}
    '       JKSw = {0:永続時, 1:地震時, 2:津波時}
    Public Function KeiT引波時(ByVal LSw As Integer, ByVal DLSw As Integer, ByVal JKSw As Integer, ByVal DTKI As HensuC.TKIBody, ByVal FTKI As HensuC.TKIBody, ByVal RTKI As HensuC.TKIBody, ByVal WTKI As HensuC.TKIBody, ByVal ETKI As HensuC.TKIBody) As Integer
        ' Row index into gHanK. DLSw selects a block of five rows and LSw an offset within it, so
        ' DLSw=1 and LSw=0 give row 5, and DLSw=0 and LSw=1 give row 1.
        Dim j As Integer = 5 * DLSw + LSw

        ' A width below 0.001 is treated as no receding wave: the function returns -1 before any
        ' table is reset or written.
        If (gHanK(j, JKSw).Haba < 0.001) Then
            KeiT引波時 = -1
            Exit Function
        End If

        Dim KMKeta As Double, KMTansui As Double
        Dim KMKeta2 As String
        Dim KMTansui2 As String
        ' KMKeta is the digit argument of every funMarume rounding call below, so all sums are
        ' rounded the same way.
        Set_KMKeta(KMKeta, KMTansui, KMKeta2, KMTansui2)

        Dim Nst As Integer, Ned As Integer
        Nst = 0 '津波時（地震時は別途5項自重の上下出力あり）：他の鋼材で上下出力あるので統一のため無し
        ' Every point loop below runs from 0 to Ned+1, which is Ned+2 points. The two ends, 0 and
        ' Ned+1, can be treated as special points in the totals and combinations.
        Ned = Get_NMax(Nst)

        ' SetIti with the same gTKI0, gBKI0 and Nst is called for each working table here. gTKIETC
        ' is not reset; it is taken wholly from ETKI by Clone further down.
        gTKI20.SetIti(gTKI0, gBKI0, Nst)
        gTKI21.SetIti(gTKI0, gBKI0, Nst)

        gTKI01.SetIti(gTKI0, gBKI0, Nst)
        gTKI02.SetIti(gTKI0, gBKI0, Nst)
        gTKI03.SetIti(gTKI0, gBKI0, Nst)
        gTKI04.SetIti(gTKI0, gBKI0, Nst)
        gTKI05.SetIti(gTKI0, gBKI0, Nst)
        gTKI06.SetIti(gTKI0, gBKI0, Nst)
        gTKI22.SetIti(gTKI0, gBKI0, Nst)
        gTKI07.SetIti(gTKI0, gBKI0, Nst)
        gTKI08.SetIti(gTKI0, gBKI0, Nst)
        gTKI09.SetIti(gTKI0, gBKI0, Nst)


        '■自重（作用中）
        gTKI20.Clone(DTKI) '荷重部材      
        ' gTKI01 (from RTKI) is used three times: in the self-weight sum, as the value subtracted
        ' from the wave force, and as the limit in the reversed-sign case of the combination.
        gTKI21.Clone(FTKI) 'フラップゲート部材
        gTKI01.Clone(RTKI)

        '２）合計(軸力、せん断力)  gTKI02
        Dim i As Integer, ii As Integer
        ' These hold the three contributions for one component before they are summed and rounded.
        Dim WPt As Double, WPc As Double, WPd As Double

        ' This is untyped and is used only as the swap temporary in the final ordering step.
        Dim dtmp

        ''自重作用中
        For i = 0 To Ned + 1
            For ii = 0 To 2
                ' For the third component at a point where gTKI01's L(2) is not negative, gTKI20's
                ' value comes from HireiHaibun using gTKI20's first two values and gTKI01's L
                ' positions. In the same case, gTKI21 contributes its first value instead of its
                ' third.
                If (ii = 2) And (gTKI01.Z(i).L(ii) >= 0) Then
                    '自重の高さ
                    '高さ補正
                    HireiHaibun(gTKI20.Z(i).P(0), gTKI20.Z(i).P(1), WPt, gTKI01.Z(i).L(0), gTKI01.Z(i).L(1), gTKI01.Z(i).L(2))
                    '荷重
                    WPc = gTKI21.Z(i).P(0)
                    WPd = gTKI01.Z(i).P(ii)

                    ' The height and the Flag of gTKI01 are copied so that the HH4 step below
                    ' knows which point was adjusted.
                    gTKI02.Z(i).L(2) = gTKI01.Z(i).L(2)
                    gTKI02.Flag = gTKI01.Flag
                Else
                    WPt = gTKI20.Z(i).P(ii)
                    WPc = gTKI21.Z(i).P(ii)
                    WPd = gTKI01.Z(i).P(ii)
                End If
                ' For example, 3.2 + 1.1 + 0.4 gives 4.7 before rounding by KMKeta.
                gTKI02.Z(i).P(ii) = funMarume(WPt + WPc + WPd, KMKeta, 0)
            Next
        Next
        ''８）モーメントを求める(c+s+(d2))
        gTKI03.Clone(gTKI02)
        ' gTKI03 was cloned before HH4 is set, so only gTKI02 carries the Tei換算 value at the
        ' flagged point. The later totals read gTKI03.
        If (gTKI02.Flag > -1) Then
            gTKI02.Z(gTKI02.Flag).HH4 = Tei換算(gTKI03, gTKI02.Flag, -1, Nst)
        End If


        '■波力（津波時）
        Get_R(gHanK(j, JKSw).Max, gHanK(j, JKSw).Min, gHanK(j, JKSw).Haba, gHanK(j, JKSw).Muki, gTKI04, Nst)
        ' The net wave term is gTKI04 minus gTKI01 for the first two components. For example, 12.5
        ' − 10.0 gives 2.5.
        For i = 0 To Ned + 1
            For ii = 0 To 1
                gTKI05.Z(i).P(ii) = funMarume(gTKI04.Z(i).P(ii) - gTKI01.Z(i).P(ii), KMKeta, 0)
            Next
            ' Only at gTKI04's flagged point is the third component set. At that point gTKI01 is
            ' interpolated to gTKI04's positions, rounded, and then subtracted. At other points
            ' the third component stays as SetIti left it.
            If (gTKI04.Flag = i) Then
                '高さ補正
                Dim tmprm As Double
                HireiHaibun(gTKI01.Z(i).P(0), gTKI01.Z(i).P(1), tmprm, gTKI04.Z(i).L(0), gTKI04.Z(i).L(1), gTKI04.Z(i).L(2))
                tmprm = funMarume(tmprm, KMKeta, 0)
                gTKI05.Z(i).P(2) = funMarume(gTKI04.Z(i).P(2) - tmprm, KMKeta, 0)
                gTKI05.Z(i).L(2) = gTKI04.Z(i).L(2)
                gTKI05.Flag = gTKI04.Flag
            End If
        Next

        ''呑み込み高
        gTKI06.Clone(gTKI05)
        ' This repeats the HH4 pattern: gTKI06 keeps the copy without HH4, and that copy feeds the
        ' totals.
        If (gTKI05.Flag > -1) Then
            gTKI05.Z(gTKI05.Flag).HH4 = Tei換算(gTKI06, gTKI05.Flag, -1, Nst)
        End If

        ''■浮力
        ''③浮力　  (x)#j-2.15
        gTKI22.Clone(WTKI)
        Dim dDL As Double
        ' dDL stays 0 unless YoDaiSw is 1, in which case YoKei2 supplies it before Get_U builds
        ' gTKI07.
        dDL = 0.0
        If YoDaiSw = 1 Then
            dDL = YoKei2(DLSw, JKSw, LSw)
        End If
        Get_U(YoKei1(DLSw, JKSw, LSw), Zensi(Nst), Kousi(Nst), gTKI07, Nst, dDL)

        ''その他荷重gE    #j-2.16
        gTKIETC.Clone(ETKI)
        ''１０）合計
        For i = 0 To Ned + 1
            ' At ordinary points the total is the sum of self weight, net wave, gTKI22, gTKI07 and
            ' other loads, rounded.
            If gTKI06.Flag2 <> i Then
                gTKI08.Z(i).P(0) = funMarume(gTKI03.Z(i).P(0) + gTKI06.Z(i).P(0) + gTKI22.Z(i).P(0) + gTKI07.Z(i).P(0) + gTKIETC.Z(i).P(0), KMKeta, 0)
                gTKI08.Z(i).P(1) = funMarume(gTKI03.Z(i).P(1) + gTKI06.Z(i).P(1) + gTKI22.Z(i).P(1) + gTKI07.Z(i).P(1) + gTKIETC.Z(i).P(1), KMKeta, 0)

                ' An end point whose Futype is 1 while YoSw is 0 has its total recomputed without
                ' gTKI07. The combination step and its U term apply the same test.
                If (((i = 0) And (gAtu.Futype(Nst, 0) = 1) And (YoSw = 0)) Or ((i = Ned + 1) And (gAtu.Futype(Nst, 1) = 1) And (YoSw = 0))) Then
                    gTKI08.Z(i).P(0) = funMarume(gTKI03.Z(i).P(0) + gTKI06.Z(i).P(0) + gTKI22.Z(i).P(0) + gTKIETC.Z(i).P(0), KMKeta, 0)
                    gTKI08.Z(i).P(1) = funMarume(gTKI03.Z(i).P(1) + gTKI06.Z(i).P(1) + gTKI22.Z(i).P(1) + gTKIETC.Z(i).P(1), KMKeta, 0)
                End If
            Else
                ' At the Flag2 point, both P and PE are totalled. PE replaces only the wave term,
                ' and the other four loads still come from P.
                With gTKI06.Z(i)
                    For ii = 0 To 1
                        ' A wave value below 0.001 in size makes this total exactly 0 rather than
                        ' the sum of the other loads. That zero then keeps the combination step
                        ' from running for this component.
                        If (Math.Abs(gTKI06.Z(i).P(ii)) < 0.001) Then
                            gTKI08.Z(i).P(ii) = 0
                        Else
                            gTKI08.Z(i).P(ii) = gTKI06.Z(i).P(ii) + gTKI03.Z(i).P(ii) + gTKI07.Z(i).P(ii) + gTKI22.Z(i).P(ii) + gTKIETC.Z(i).P(ii)
                            If (((i = 0) And (gAtu.Futype(Nst, 0) = 1) And (YoSw = 0)) Or ((i = Ned + 1) And (gAtu.Futype(Nst, 1) = 1) And (YoSw = 0))) Then
                                gTKI08.Z(i).P(ii) = gTKI06.Z(i).P(ii) + gTKI03.Z(i).P(ii) + gTKI22.Z(i).P(ii) + gTKIETC.Z(i).P(ii)
                            End If
                            gTKI08.Z(i).P(ii) = funMarume(gTKI08.Z(i).P(ii), KMKeta, 0)
                        End If
                        If (Math.Abs(gTKI06.Z(i).PE(ii)) < 0.001) Then
                            gTKI08.Z(i).PE(ii) = 0
                        Else
                            gTKI08.Z(i).PE(ii) = gTKI06.Z(i).PE(ii) + gTKI03.Z(i).P(ii) + gTKI07.Z(i).P(ii) + gTKI22.Z(i).P(ii) + gTKIETC.Z(i).P(ii)
                            If (((i = 0) And (gAtu.Futype(Nst, 0) = 1) And (YoSw = 0)) Or ((i = Ned + 1) And (gAtu.Futype(Nst, 1) = 1) And (YoSw = 0))) Then
                                gTKI08.Z(i).PE(ii) = gTKI06.Z(i).PE(ii) + gTKI03.Z(i).P(ii) + gTKI22.Z(i).P(ii) + gTKIETC.Z(i).P(ii)
                            End If
                            gTKI08.Z(i).PE(ii) = funMarume(gTKI08.Z(i).PE(ii), KMKeta, 0)
                        End If
                    Next
                End With
            End If
        Next
        ' Flag2 is passed on so that the combination loop can find the point that has a PE pair.
        gTKI08.Flag2 = gTKI06.Flag2

        ''１１）荷重組み合わせの方程式
        For i = 0 To Ned + 1
            With gTKI08.Z(i)
                For ii = 0 To 1
                    ' Components whose total is 0.0001 or smaller in size are skipped, and their
                    ' gTKI09 value and text stay as SetIti left them.
                    If (Math.Abs(gTKI08.Z(i).P(ii)) > 0.0001) Then


                        Dim nr, ne As Integer    '引き波方向１、逆方向－１
                        ' nr is the sign of the net wave term and ne the sign of the total. Zero
                        ' counts as positive in both. Their pair selects the load factors below.
                        If gTKI06.Z(i).P(ii) >= 0 Then
                            nr = 1
                        Else
                            nr = -1
                        End If

                        If gTKI08.Z(i).P(ii) >= 0 Then
                            ne = 1
                        Else
                            ne = -1
                        End If

                        Dim Pd As Double, Pr As Double, Pu As Double
                        Dim PoBj As Double, Pe As Double, Pc As Double
                        Dim Por As Double, PoU As Double, Poc As Double, PoE As Double
                        Pd = gTKI03.Z(i).P(ii)
                        Pr = gTKI06.Z(i).P(ii)
                        Pu = gTKI07.Z(i).P(ii)
                        Pc = gTKI22.Z(i).P(ii)
                        Pe = gTKIETC.Z(i).P(ii)


                        ' At small tide (LSw=1) the factors come from index 0 or 2 according to
                        ' the sign pair. When the total is negative, W uses a fixed 1.2 and E uses
                        ' g他外力G2. For any other tide value, index 1 is used and E is weighted 1.0.
                        If (LSw = 1) Then   '小潮時
                            If ((nr = 1) And (ne = 1)) Then
                                PoBj = HensuG.Bo.H.JiJu(0)
                                Por = HensuG.Bo.H.DHan(0)
                                PoU = HensuG.Bo.H.Yo(2)
                                Poc = HensuG.Ke.J.Jyousai(0)
                                PoE = g他外力G1
                            ElseIf ((nr = 1) And (ne = -1)) Then
                                PoBj = HensuG.Bo.H.JiJu(2)
                                Por = HensuG.Bo.H.DHan(2)
                                PoU = HensuG.Bo.H.Yo(0)
                                Poc = 1.2
                                PoE = g他外力G2
                            ElseIf ((nr = -1) And (ne = 1)) Then
                                PoBj = HensuG.Bo.H.JiJu(0)
                                Por = HensuG.Bo.H.DHan(2)
                                PoU = HensuG.Bo.H.Yo(2)
                                Poc = HensuG.Ke.J.Jyousai(0)
                                PoE = g他外力G1
                            ElseIf ((nr = -1) And (ne = -1)) Then
                                PoBj = HensuG.Bo.H.JiJu(2)
                                Por = HensuG.Bo.H.DHan(0)
                                PoU = HensuG.Bo.H.Yo(0)
                                ' When wave and total are both negative, the wave term is capped.
                                ' For example, with DHan(0)=1.1, Pr=−5, Han(0)=1.0 and gTKI01=4:
                                ' 5.5 is greater than 4, so the term becomes −1.0×4. The text then
                                ' shows "-1.0|R|".
                                If (Por * Math.Abs(Pr)) > (HensuG.Bo.H.Han(0) * Math.Abs(gTKI01.Z(i).P(ii))) Then
                                    Por = (-HensuG.Bo.H.Han(0))
                                    Pr = Math.Abs(gTKI01.Z(i).P(ii))
                                End If

                                Poc = 1.2
                                PoE = g他外力G2
                            End If
                        Else                'その他:大潮、さし潮、引き潮
                            PoBj = HensuG.Bo.H.JiJu(1)
                            Por = HensuG.Bo.H.DHan(1)
                            PoU = HensuG.Bo.H.Yo(1)
                            Poc = HensuG.Ke.J.Jyousai(1)
                            PoE = 1.0
                        End If


                        Dim Str1 As String
                        ' The formula text is built in step with the value, and each factor is
                        ' shown with one decimal. For example, 1.0 gives "1.0".
                        Str1 = Format(PoBj, "0.0") & "D\D0"

                        ' A negative Por is written with its own minus sign from Format and the
                        ' |R| label. A non-negative Por gets an explicit "+" and the ΔR label.
                        If (Por >= 0) Then
                            Str1 = Str1 & "+" & Format(Por, "0.0") & "ΔR"
                        Else
                            Str1 = Str1 & Format(Por, "0.0") & "|R|"
                        End If

                        Str1 = Str1 & "+" & Format(Poc, "0.0") & "W"

                        ' At end points that meet the Futype and YoSw test, the U term is left out
                        ' of both the value and the text, matching the totals above.
                        If (((i = 0) And (gAtu.Futype(Nst, 0) = 1) And (YoSw = 0)) Or ((i = Ned + 1) And (gAtu.Futype(Nst, 1) = 1) And (YoSw = 0))) Then
                            gTKI09.Z(i).P(ii) = funMarume(PoBj * Pd + Por * Pr + Poc * Pc + PoE * Pe, KMKeta, 0)
                        Else
                            gTKI09.Z(i).P(ii) = funMarume(PoBj * Pd + Por * Pr + Poc * Pc + PoU * Pu + PoE * Pe, KMKeta, 0)

                            Str1 = Str1 & "+" & Format(PoU, "0.0") & "U"
                        End If

                        ' The text gains the E term only when g他外力Name is set. The numeric value
                        ' includes PoE×Pe in every case.
                        If (g他外力Name <> "") Then
                            Str1 = Str1 & "+" & Format(PoE, "0.0") & "E"
                        End If
                        gTKI09.Z(i).M(ii) = Str1


                    End If

                    ' This runs the same combination for PE at the Flag2 point. A PE total below
                    ' 0.001 in size is skipped.
                    If (gTKI08.Flag2 = i) Then
                        If (Math.Abs(gTKI08.Z(i).PE(ii)) < 0.001) Then
                        Else

                            Dim nr, ne As Integer    '引き波方向１、逆方向－１
                            If gTKI06.Z(i).PE(ii) >= 0 Then
                                nr = 1
                            Else
                                nr = -1
                            End If

                            If gTKI08.Z(i).PE(ii) >= 0 Then
                                ne = 1
                            Else
                                ne = -1
                            End If

                            Dim Pd As Double, Pr As Double, Pu As Double
                            Dim PoBj As Double, Pe As Double, Pc As Double
                            Dim Por As Double, PoU As Double, Poc As Double, PoE As Double

                            Pd = gTKI03.Z(i).P(ii)
                            ' Only the wave term comes from PE; the self weight, buoyancy, gTKI22
                            ' and other loads are the same P values as in the first pass.
                            Pr = gTKI06.Z(i).PE(ii)
                            Pu = gTKI07.Z(i).P(ii)
                            Pc = gTKI22.Z(i).P(ii)
                            Pe = gTKIETC.Z(i).P(ii)


                            If (LSw = 1) Then   '小潮時
                                If ((nr = 1) And (ne = 1)) Then
                                    PoBj = HensuG.Bo.H.JiJu(0)
                                    Por = HensuG.Bo.H.DHan(0)
                                    PoU = HensuG.Bo.H.Yo(0)
                                    Poc = HensuG.Ke.J.Jyousai(0)
                                    PoE = g他外力G1
                                ElseIf ((nr = 1) And (ne = -1)) Then
                                    PoBj = HensuG.Bo.H.JiJu(2)
                                    Por = HensuG.Bo.H.DHan(2)
                                    PoU = HensuG.Bo.H.Yo(2)
                                    Poc = 1.2
                                    PoE = g他外力G2
                                ElseIf ((nr = -1) And (ne = 1)) Then
                                    PoBj = HensuG.Bo.H.JiJu(0)
                                    Por = HensuG.Bo.H.DHan(2)
                                    PoU = HensuG.Bo.H.Yo(0)
                                    Poc = HensuG.Ke.J.Jyousai(0)
                                    PoE = g他外力G1
                                ElseIf ((nr = -1) And (ne = -1)) Then
                                    PoBj = HensuG.Bo.H.JiJu(2)
                                    Por = HensuG.Bo.H.DHan(0)
                                    PoU = HensuG.Bo.H.Yo(2)
                                    If (Por * Math.Abs(Pr)) > (HensuG.Bo.H.Han(0) * Math.Abs(gTKI01.Z(i).P(ii))) Then
                                        Por = (-HensuG.Bo.H.Han(0))
                                        Pr = Math.Abs(gTKI01.Z(i).P(ii))
                                    End If
                                    Poc = 1.2
                                    PoE = g他外力G2
                                End If
                            Else                'その他:大潮、さし潮、引き潮
                                PoBj = HensuG.Bo.H.JiJu(1)
                                Por = HensuG.Bo.H.DHan(1)
                                PoU = HensuG.Bo.H.Yo(1)
                                Poc = HensuG.Ke.J.Jyousai(1)
                                PoE = 1.0
                            End If

                            Dim Str1 As String

                            Str1 = Format(PoBj, "0.0") & "D\D0"
                            If (Por >= 0) Then
                                Str1 = Str1 & "+" & Format(Por, "0.0") & "ΔR"
                            Else
                                Str1 = Str1 & Format(Por, "0.0") & "|R|"
                            End If

                            Str1 = Str1 & "+" & Format(Poc, "0.0") & "W"

                            If (((i = 0) And (gAtu.Futype(Nst, 0) = 1) And (YoSw = 0)) Or ((i = Ned + 1) And (gAtu.Futype(Nst, 1) = 1) And (YoSw = 0))) Then
                                gTKI09.Z(i).PE(ii) = funMarume(PoBj * Pd + Por * Pr + Poc * Pc + PoE * Pe, KMKeta, 0)
                            Else
                                gTKI09.Z(i).PE(ii) = funMarume(PoBj * Pd + Por * Pr + Poc * Pc + PoU * Pu + PoE * Pe, KMKeta, 0)
                                Str1 = Str1 & "+" & Format(PoU, "0.0") & "U"
                            End If

                            If (g他外力Name <> "") Then
                                Str1 = Str1 & "+" & Format(PoE, "0.0") & "E"
                            End If

                            ' The PE formula text is kept in ME_ beside the value in PE.
                            gTKI09.Z(i).ME_(ii) = Str1

                        End If
                    End If

                Next
            End With
        Next
        gTKI09.Flag2 = gTKI08.Flag2

        '■整理

        Dim WPa(1), WPa_(1)
        ' At the Flag2 point, each component pair is reordered. Two non-negative values leave the
        ' larger in P and 0 in PE (5 and 7 give P=7, PE=0). Two negative values leave the larger
        ' in size in PE and 0 in P (−4 and −6 give 0 and −6). Mixed signs put the non-negative
        ' value in P and the negative one in PE (−3 and 2 give 2 and −3).
        If (gTKI09.Flag2 > -1) Then
            For ii = 0 To 1
                WPa(ii) = gTKI09.Z(gTKI09.Flag2).P(ii)
                WPa_(ii) = gTKI09.Z(gTKI09.Flag2).PE(ii)
                If ((WPa(ii) >= 0.0) And (WPa_(ii) >= 0.0)) Then
                    If (WPa(ii) > WPa_(ii)) Then
                        WPa_(ii) = 0.0
                    Else
                        WPa(ii) = WPa_(ii)
                        WPa_(ii) = 0.0
                    End If
                ElseIf ((WPa(ii) < 0.0) And (WPa_(ii) < 0.0)) Then
                    If (Math.Abs(WPa(ii)) > Math.Abs(WPa_(ii))) Then
                        WPa_(ii) = WPa(ii)
                        WPa(ii) = 0.0
                    Else
                        WPa(ii) = 0.0
                    End If
                ElseIf ((WPa(ii) < 0) Or (WPa_(ii) > 0)) Then
                    dtmp = WPa(ii)
                    WPa(ii) = WPa_(ii)
                    WPa_(ii) = dtmp
                End If
                gTKI09.Z(gTKI09.Flag2).P(ii) = WPa(ii)
                gTKI09.Z(gTKI09.Flag2).PE(ii) = WPa_(ii)

            Next
        End If

        '１０）合計
        TKITool(gTKI02, gTKI02, 4, Nst)
        ' Each listed table is passed to TKITool as both source and target, with 4 and Nst. gTKI01
        ' and gTKI03 are not passed. This runs before gTKI08 and gTKI09 are copied into gTKIGou
        ' and gTKISet, so the stored copies include its effect.
        TKITool(gTKI04, gTKI04, 4, Nst)
        TKITool(gTKI05, gTKI05, 4, Nst)
        TKITool(gTKI06, gTKI06, 4, Nst)
        TKITool(gTKI07, gTKI07, 4, Nst)
        TKITool(gTKI08, gTKI08, 4, Nst)
        TKITool(gTKI09, gTKI09, 4, Nst)
        TKITool(gTKI22, gTKI22, 4, Nst)
        TKITool(gTKIETC, gTKIETC, 4, Nst)

        '強度照査用
        gTKIGou(1, LSw).Clone(gTKI08)
        '変形照査用
        gTKISet(1, LSw).Clone(gTKI09)

    End Function
End Module
