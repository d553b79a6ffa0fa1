' Converts the three intensity values stored for one entry of AFT.Z into two end values, then
' writes the result back to that entry and can also write the working to a report file. The values
' sit at L(0), L(2) and L(1). The sign pattern of the three values picks one of four branches. In
' each branch the code either replaces the two trapezoid areas with one straight line of equal
' area (or hands those areas to SanKen_Henkan when 底換算Sw is nonzero), or moves the middle value to
' an end according to JnuType and the lengths L1 and L2. End values with the opposite sign are
' kept in Pes0/Pes1 and stored in PE, with Flag2 set. At the end the middle point is cleared and
' AFT.Flag is set.
Imports TorveLio.MdlCalTool
Imports TorveLio.HensuC
Imports TorveLio.HensuT
Imports TorveLio.模数表
Imports TorveLio.MdlEtc

Partial Module MdlKajyuCom

    '================================================
    ' 関 数 名 :Tei換算
    ' 機能説明 : 底版制約条件の設定
    ' 返 い 値 :
    ' 作    成 : 2016/10/20  Ver29 比表示不具合対応の為表示関数を再作成
    '================================================
    Function Tei換算(ByRef AFT As TKIBody, ByVal SituNum As Integer, ByVal PdtFNo As Integer, _
                                               ByVal KanSw As Integer) As Double

        ' SituNum selects the entry of AFT.Z: 0 and MaxSituNum + 1 are the two end positions,
        ' gated by gAtu.Futype, and any other value is treated as interior. When PdtFNo > 0 it is
        ' used as a PrintLine file number; 0 or less writes no report. KanSw selects the Futype
        ' row and is passed to Get_NMax. Set_KMKeta fills KETA, which is the rounding argument to
        ' every Marume.funMarume call.
        Dim KETA As Double, DEGKETA As Double
        Dim KM_KETA As String, WY_KETA As String
        Dim MaxSituNum As Integer, JnuType As Integer
        ' P, Q and P1 start as the values at L(0), L(1) and L(2). The branches rewrite P and Q in
        ' place. P2 is the far-end value of the equal-area straight line.
        Dim P as Double,Q as Double ,P1 as Double ,P2 as Double
        Dim L1 As Double, L2 As Double, L3 As Double
        ' Jo_Sw = 1 marks that part of the distribution was moved into Pes0/Pes1. Only then are
        ' PE, Flag2 and the return value written at the end.
        Dim Jo_Sw As Integer
        ' Pe0 is the trapezoid area over L1, between the middle point and the Q end. Pe1 is the
        ' area over L2, between the P end and the middle point. Pe is their sum.
        Dim Pe0 As Double, Pe1 As Double, Pe As Double, QQ As Double
        ' Pes1 is stored in PE(0), beside P in P(0). Pes0 is stored in PE(1), beside Q in P(1).
        Dim Pes0 As Double, Pes1 As Double
        Dim Cnt As Integer
        ' e and ee are passed only to SanKen_Henkan. Apart from that call, the code here only
        ' resets ee to 0 or flips its sign, so ee stays 0 on every other path.
        Dim e As Double = 0.0#, ee As Double = 0.0#

        '<<<<<<<<<<<<<< 前  処  理 >>>>>>>>>>>>>>>>
        Set_KMKeta(KETA, DEGKETA, KM_KETA, WY_KETA)       '  モーメントの計算用の単位数字取得
        '-------------------
        MaxSituNum = Get_NMax(KanSw)

        ' An end position whose Futype flag is 0 is left untouched. The function returns 0, the
        ' Double default, before reading any value.
        If SituNum = 0 And gAtu.Futype(KanSw, 0) = 0 Then
            Exit Function
        End If
        ' The last position, MaxSituNum + 1, is gated the same way by the second Futype flag.
        If SituNum = MaxSituNum + 1 And gAtu.Futype(KanSw, 1) = 0 Then
            Exit Function
        End If

        '-----<<< 底版凸部分点を割り当て >>>
        If SituNum = 0 And gAtu.Futype(KanSw, 0) = 1 Then
            ' Ends with Futype 1 take 凸FSw and interior positions take 凸TSw. An end with any other
            ' Futype value leaves JnuType at 0, and 0 matches none of the JnuType tests below.
            JnuType = 凸FSw
        ElseIf SituNum = MaxSituNum + 1 And gAtu.Futype(KanSw, 1) = 1 Then
            JnuType = 凸FSw
        ElseIf SituNum <> 0 And (SituNum <> MaxSituNum + 1) Then
            JnuType = 凸TSw
        End If

        '------<< 初期設定 >>--
        P = AFT.Z(SituNum).P(0)
        Q = AFT.Z(SituNum).P(1)
        P1 = AFT.Z(SituNum).P(2)

        ' L(2) is the position of the middle value. L1 is its distance to L(1) on the Q side, and
        ' L2 is its distance from L(0) on the P side. Example: L(0)=0, L(2)=3 and L(1)=5 give L1=2
        ' and L2=3.
        L1 = AFT.Z(SituNum).L(1) - AFT.Z(SituNum).L(2)
        L2 = AFT.Z(SituNum).L(2) - AFT.Z(SituNum).L(0)
        ' VB is case-insensitive, so aft and Situnum are AFT and SituNum. L3 equals L1 + L2, so
        ' one straight line over L3 covers both trapezoids (5 in the example).
        L3=aft.z(Situnum).L(1)-aft.z(Situnum).L(0)

        Jo_Sw = 0           ' 上下(0:下・1:上)
        '-
        ee = 0.0#

        ' And binds tighter than Or, so this test reads (all three ≥ 0) Or (all three ≤ 0). The
        ' four tests are tried in order, so zero values that fit more than one pattern go to the
        ' first one that matches.
        If Q >= 0 And P >= 0 And P1 >= 0 Or Q <= 0 And P <= 0 And P1 <= 0 Then
            ' The equal-area conversion runs when at least one end is not smaller in magnitude
            ' than the middle value, or when JnuType is 4. Otherwise the middle value is a peak
            ' and is handled by the ElseIf below.
            If Math.Abs(Q) >= Math.Abs(P1) Or Math.Abs(P) >= Math.Abs(P1) Or JnuType = 4 Then

                '---<< 換算底版反力度を加算した>>----
                Pe0 = Marume.funMarume((Q + P1) * L1 / 2.0#, KETA, 0)
                ' Example with Q=10, P1=8, P=6, L1=2, L2=3: Pe0 = (10+8)*2/2 = 18, Pe1 = (8+6)*3/2
                ' = 21, Pe = 39. Each area is rounded through Marume.funMarume with KETA before
                ' the sum is taken.
                Pe1 = Marume.funMarume((P1 + P) * L2 / 2.0#, KETA, 0)

                Pe = Pe0 + Pe1

                ' When 底換算Sw is 0 the straight line is solved directly here. Any other value
                ' passes the same areas and lengths to SanKen_Henkan.
                If 底換算Sw = 0 Then
                    '<<<<<<<<<<<<<<<< 計  算  処  理 >>>>>>>>>>>>>>>>>>>
                    '------------------------------------
                    '---<< 底版内の計算  （その２）>>---     ' 底版内の計算
                    '------------------------------------
                    If Math.Abs(Q) > Math.Abs(P) Then
                        ' The end with the larger magnitude is kept as QQ, and only the other end
                        ' is replaced, so the larger value survives the conversion.
                        QQ = Q
                    Else
                        QQ = P
                    End If

                    '---<< 底版反力度 >>---
                    P2 = Marume.funMarume(2.0# * Pe / L3 - QQ, KETA, 0)

                    '---------<< ワークエリアに設定 >>---------

                    If Math.Abs(Q) > Math.Abs(P) Then
                        ' P2 = 2*Pe/L3 - QQ keeps the area, because (QQ + P2)*L3/2 = Pe. In the
                        ' example, 2*39/5 - 10 = 5.6, and (10 + 5.6)*5/2 = 39. So P becomes 5.6
                        ' and Q stays 10.
                        P = P2
                    Else
                        Q = P2
                    End If

                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        '直線三角形 換算

                        PrintLine(PdtFNo, "$0  完底変1.pfm")
                        ' The "$0" line names the report form. Each following line is a two-digit
                        ' item code and a formatted value. This form prints the original AFT
                        ' values, not the rewritten P and Q.
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, AFT.Z(SituNum).P(0)))

                        ' The sign of the middle value is written as its own item, and its
                        ' magnitude follows as the next item.
                        If AFT.Z(SituNum).P(2) >= 0 Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If

                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, Math.Abs(AFT.Z(SituNum).P(2))))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, L2))
                        ' Input values and lengths use Format_DP with 3. Areas and derived values
                        ' use KetaKSw.
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Pe1))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, AFT.Z(SituNum).P(2)))
                        If AFT.Z(SituNum).P(1) >= 0 Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, Math.Abs(AFT.Z(SituNum).P(1))))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, L1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, Pe0))
                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "11  " & Format_DP(8, KetaKSw, QQ))

                        ' Items 12 and 14 print negative values inside parentheses.
                        If Pe >= 0 Then
                            PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Pe))
                        Else
                            PrintLine(PdtFNo, "12  (" & Format_DP(8, KetaKSw, Pe) & ")")
                        End If

                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, L3))

                        If QQ >= 0 Then
                            PrintLine(PdtFNo, "14  " & Format_DP(8, KetaKSw, QQ))
                        Else
                            PrintLine(PdtFNo, "14  (" & Format_DP(8, KetaKSw, QQ) & ")")
                        End If

                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, P2))
                    End If
                Else
                    ' The last argument tells SanKen_Henkan which sign pattern it has: 0 here, 1
                    ' and 2 in the next two branches. A returned Cnt of 0 selects report form A,
                    ' and any other value selects the alternative form.
                    Cnt = SanKen_Henkan(Q, P, P1, L1, L2, L3, Pe0, Pe1, Pe, e, ee, P2, 0)

                    If PdtFNo > 0 Then

                        If Cnt = 0 Then
                            PrintLine(PdtFNo, "$0  完底変3-A.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  完底変3-B.pfm")
                        End If

                        ' Items 70 and 71 print e and L3. The values listed after them are the
                        ' local P, Q and P1 as passed to SanKen_Henkan.
                        PrintLine(PdtFNo, "70  " & Format_DP(8, 3, e))
                        PrintLine(PdtFNo, "71  " & Format_DP(8, 3, L3))

                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, P))
                        If P1 >= 0 Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If
                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, Math.Abs(P1)))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, L2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Pe1))
                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, P1))
                        If Q >= 0 Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, Math.Abs(Q)))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, L1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, Pe0))
                        ' This report prints Pe under both items 10 and 12 and leaves out items 11
                        ' and 14.
                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, L3))
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, P2))


                        '=========================
                    End If

                    ' Both ends become P2, so this path leaves a uniform distribution. ee is
                    ' cleared and Jo_Sw stays 0, so neither PE nor the return value is written.
                    Q = P2
                    P = P2

                    Pes0 = 0.0#
                    Pes1 = 0.0#
                    ee = 0.0#
                End If

                '<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<<

            ElseIf Math.Abs(Q) < Math.Abs(P1) Or Math.Abs(P) < Math.Abs(P1) Then
                ' This is reached when both ends are smaller in magnitude than the middle value
                ' and JnuType is not 4. JnuType 1 turns the whole span into the uniform value P1.
                If JnuType = 1 Then
                    Q = P1
                    P = P1
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分の等分布荷重とする")
                    End If

                ElseIf JnuType = 2 Then
                    ' JnuType 2 moves the middle value to the nearer end. L1 < L2 means the middle
                    ' point is closer to L(1), so Q takes P1. L1 > L2 gives the value to P, and
                    ' equal distances give it to both ends.
                    If L1 < L2 Then
                        ' 前方に凸部分があるため、後方に寄せる
                        Q = P1
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る")
                        End If

                    ElseIf L1 > L2 Then
                        ' 後方に凸部分があるため、前方に寄せる
                        P = P1
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る")
                        End If

                    Else                         ' 両側に凸部分があるため、等分布とする
                        Q = P1
                        P = P1

                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分の等分布荷重とする")
                        End If
                    End If

                ElseIf JnuType = 3 Then
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        ' JnuType 3 keeps P and Q as they are and only writes a report note. P(2)
                        ' is still cleared at the end, so the middle value is dropped.
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する")
                    End If

                End If

            End If

        ElseIf Q >= 0 And P < 0 And P1 >= 0 Or Q <= 0 And P > 0 And P1 <= 0 Then
            ' In this pattern P has the opposite sign to Q and P1. The equal-area path runs when
            ' |Q| ≥ |P1| or JnuType is 4. The P side is taken as a triangle from 0 to P1, so P
            ' itself does not enter the area.
            If Math.Abs(Q) >= Math.Abs(P1) Or JnuType = 4 Then
                Pe0 = Marume.funMarume((Q + P1) * L1 / 2.0#, KETA, 0)
                ' Example with Q=10, P1=6, P=-4, L1=2, L2=3: Pe0 = (10+6)*2/2 = 16, Pe1 = 6*3/2 =
                ' 9, Pe = 25.
                Pe1 = Marume.funMarume(P1 * L2 / 2.0#, KETA, 0)

                Pe = Pe0 + Pe1

                If 底換算Sw = 0 Then

                    '<<<<<<<<<<<<<<<<< 計  算  処  理 >>>>>>>>>>>>>>>>>>>
                    '------------------------------------
                    '---<< 底版内の計算  （その２）>>---     ' 底版内の計算
                    '------------------------------------

                    '---<< 底版反力度 >>---
                    QQ = Q

                    ' QQ is Q, so in the example P2 = 2*25/5 - 10 = 0. The line runs from Q at
                    ' L(1) to P2 at L(0).
                    P2 = Marume.funMarume(2.0# * Pe / L3 - QQ, KETA, 0)
                    Jo_Sw = 1

                    ' When Q > 0, the opposite-sign P (-4 in the example) is saved to Pes1 and
                    ' replaced by P2. When Q ≤ 0, Q itself is moved to Pes0, Q is cleared, P2 goes
                    ' to Pes1, and P keeps its input value.
                    If Q > 0 Then
                        Pes1 = P
                        P = P2
                        Pes0 = 0.0#
                    Else
                        Pes0 = Q
                        Q = 0.0#
                        Pes1 = P2
                    End If

                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  完底変2.pfm")
                        ' ０点固定
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, 0.0#))

                        If AFT.Z(SituNum).P(2) >= 0 Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If
                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, Math.Abs(AFT.Z(SituNum).P(2))))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, L2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Pe1))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, AFT.Z(SituNum).P(2)))
                        If AFT.Z(SituNum).P(1) >= 0 Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, Math.Abs(AFT.Z(SituNum).P(1))))
                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, L1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, Pe0))
                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "11  " & Format_DP(8, KetaKSw, QQ))

                        If Pe >= 0 Then
                            PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Pe))
                        Else
                            PrintLine(PdtFNo, "12  (" & Format_DP(8, KetaKSw, Pe) & ")")
                        End If

                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, L3))

                        If QQ >= 0 Then
                            PrintLine(PdtFNo, "14  " & Format_DP(8, KetaKSw, QQ))
                        Else
                            PrintLine(PdtFNo, "14  (" & Format_DP(8, KetaKSw, QQ) & ")")
                        End If

                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, P2))
                        ' Item 16 reports the original opposite-sign value P(0).
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, AFT.Z(SituNum).P(0)))
                    End If

                Else
                    ' This is mode 1 of SanKen_Henkan. Cnt picks form A or form C, and form D is
                    ' appended with item 16 showing P.
                    Cnt = SanKen_Henkan(Q, P, P1, L1, L2, L3, Pe0, Pe1, Pe, e, ee, P2, 1)

                    If PdtFNo > 0 Then

                        If Cnt = 0 Then
                            PrintLine(PdtFNo, "$0  完底変3-A.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  完底変3-C.pfm")
                        End If
                        PrintLine(PdtFNo, "70  " & Format_DP(8, 3, e))
                        PrintLine(PdtFNo, "71  " & Format_DP(8, 3, L3))

                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, P1))

                        ' In this form item 03 prints ee, where the direct path prints L2 under
                        ' item 03.
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, ee))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Pe1))
                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, P1))
                        If Q >= 0 Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, Math.Abs(Q)))

                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, L1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, Pe0))
                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, L3))
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, P2))

                        PrintLine(PdtFNo, "$0  完底変3-D.pfm")
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, P))

                        '--------------------
                    End If
                    ' After the report the ends are assigned from P2. In the Q > 0 case both Q and
                    ' P become P2.
                    Jo_Sw = 1

                    If Q > 0 Then
                        Q = P2
                        Pes1 = P
                        P = P2

                        Pes0 = 0.0#
                    Else
                        Pes0 = P2
                        Q = 0.0#
                        Pes1 = P2
                    End If
                    ' ee is negated only for this sign pattern before it is returned. The mode-2
                    ' path further down returns it unchanged.
                    ee = -ee

                End If
            Else
                ' In this pattern P has the opposite sign to Q and P1, and the middle value
                ' exceeds Q in magnitude. Jo_Sw is set before the JnuType test, so PE and Flag2
                ' are written even for JnuType 3. A JnuType outside 1 to 3 stores the zero
                ' defaults of Pes0/Pes1.
                Jo_Sw = 1
                If JnuType = 1 Then
                    ' For JnuType 1, a negative P1 goes into both PE slots and Q is cleared. A
                    ' non-negative P1 becomes the uniform value at both ends, and the original P
                    ' is saved to Pes1.
                    If P1 < 0 Then
                        Pes1 = P1
                        Pes0 = P1
                        Q = 0.0#

                    Else
                        Pes1 = P
                        Pes0 = 0.0#
                        P = P1
                        Q = P1

                    End If
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は三角形荷重とする")
                    End If

                ElseIf JnuType = 2 Then
                    ' When P1 < 0, the middle value goes into the PE slot of the nearer end. That
                    ' is Pes0 for the Q end when L1 < L2, Pes1 for the P end when L1 > L2, and
                    ' both when the distances are equal.
                    If P1 < 0 Then
                        If (L1 < L2) Then
                            Pes0 = P1
                            Pes1 = 0.0#
                            Q = 0.0#
                            P = P
                            '-<< 計算書出力 >>-
                            If PdtFNo > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If

                        ElseIf (L1 > L2) Then
                            Pes0 = 0.0#
                            Pes1 = P1
                            Q = Q
                            P = 0.0#
                            '-<< 計算書出力 >>-
                            If PdtFNo > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If

                        Else
                            Pes0 = P1
                            Pes1 = P1
                            Q = Q
                            P = 0.0#
                            '-<< 計算書出力 >>-
                            If PdtFNo > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                            End If
                        End If

                    ElseIf L1 < L2 Then               '  後方に凸部分があるため後方に寄せる
                        Q = P1
                        Pes1 = P
                        P = 0.0#
                        Pes0 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                        End If

                    ElseIf L1 > L2 Then               '  前方に凸部分があるため前方に寄せる
                        Q = 0.0#
                        P = P1
                        ' Q was cleared on the line before, so Pes0 receives 0.0. Swapping the two
                        ' lines would store the old Q instead.
                        Pes0 = Q
                        Pes1 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                        End If

                    Else                              '  両側に凸部分があるため等分布とする
                        Q = P1
                        P = P1

                        ' Q already holds P1 at this point, so Pes0 is set to P1.
                        Pes0 = Q
                        Pes1 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                        End If
                    End If

                ElseIf JnuType = 3 Then
                    ' JnuType 3 ignores the middle value. The end holding the negative value (P
                    ' when P < 0, otherwise Q) is moved to its PE slot and zeroed.
                    If P < 0 Then
                        '--------------
                        Pes1 = P
                        Pes0 = 0.0#
                        P = 0.0#
                    Else
                        Pes1 = 0.0#
                        Pes0 = Q
                        Q = 0.0#
                    End If
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する、両側で向きが逆の三角形荷重とする")
                    End If
                End If
            End If

        ElseIf Q >= 0 And P < 0 And P1 < 0 Or Q <= 0 And P > 0 And P1 > 0 Then
            ' In this pattern Q has the opposite sign to P and P1. This branch mirrors the
            ' previous one: |P| is compared against |P1|, and the Q side is taken as a triangle
            ' from 0 to P1.
            If Math.Abs(P) >= Math.Abs(P1) Or JnuType = 4 Then
                Pe0 = Marume.funMarume(P1 * L1 / 2.0#, KETA, 0)
                ' Example with Q=-3, P=8, P1=5, L1=2, L2=3: Pe0 = 5*2/2 = 5, Pe1 = (5+8)*3/2 =
                ' 19.5, Pe = 24.5.
                Pe1 = Marume.funMarume((P1 + P) * L2 / 2.0#, KETA, 0)

                Pe = Pe0 + Pe1

                If 底換算Sw = 0 Then

                    '<<<<<<<<<<<<<<<<< 計  算  処  理 >>>>>>>>>>>>>>>>>>>
                    '------------------------------------
                    '---<< 底版内の計算  （その２）>>---     ' 底版内の計算
                    '------------------------------------
                    QQ = P
                    ' QQ is P, so in the example P2 = 2*24.5/5 - 8 = 1.8.
                    P2 = Marume.funMarume(2.0# * Pe / L3 - QQ, KETA, 0)

                    Jo_Sw = 1

                    ' When P > 0, the opposite-sign Q (-3 in the example) is saved to Pes0 and
                    ' replaced by P2 (1.8). Otherwise P moves to Pes1, P is cleared, P2 goes to
                    ' Pes0, and Q keeps its input value.
                    If P > 0 Then
                        Pes0 = Q
                        Q = P2
                        Pes1 = 0.0#
                    Else
                        Pes1 = P
                        P = 0.0#
                        Pes0 = P2
                    End If

                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  完底変2.pfm")
                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, AFT.Z(SituNum).P(0)))

                        If AFT.Z(SituNum).P(2) >= 0 Then
                            PrintLine(PdtFNo, "01   + ")
                        Else
                            PrintLine(PdtFNo, "01   - ")
                        End If

                        PrintLine(PdtFNo, "02  " & Format_DP(8, 3, Math.Abs(AFT.Z(SituNum).P(2))))
                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, L2))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Pe1))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, AFT.Z(SituNum).P(2)))
                        ' In this form items 06 and 07 are fixed at "+" and 0, because the Q side
                        ' enters the area as zero.
                        PrintLine(PdtFNo, "06   + ")
                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, 0.0#))

                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, L1))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, Pe0))
                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "11  " & Format_DP(8, KetaKSw, QQ))

                        If Pe >= 0 Then
                            PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Pe))
                        Else
                            PrintLine(PdtFNo, "12  (" & Format_DP(8, KetaKSw, Pe) & ")")
                        End If

                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, L3))

                        If QQ >= 0 Then
                            PrintLine(PdtFNo, "14  " & Format_DP(8, KetaKSw, QQ))
                        Else
                            PrintLine(PdtFNo, "14  (" & Format_DP(8, KetaKSw, QQ) & ")")
                        End If

                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, P2))
                        ' Item 16 reports the original opposite-sign value P(1).
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, AFT.Z(SituNum).P(1)))
                    End If

                Else
                    ' This is mode 2. The report lists Pe0 before Pe1 under items 04 and 09, and
                    ' appends form D with item 16 showing Q.
                    Cnt = SanKen_Henkan(Q, P, P1, L1, L2, L3, Pe0, Pe1, Pe, e, ee, P2, 2)

                    If PdtFNo > 0 Then

                        If Cnt = 0 Then
                            PrintLine(PdtFNo, "$0  完底変3-A.pfm")
                        Else
                            PrintLine(PdtFNo, "$0  完底変3-C.pfm")
                        End If

                        PrintLine(PdtFNo, "70  " & Format_DP(8, 3, e))
                        PrintLine(PdtFNo, "71  " & Format_DP(8, 3, L3))

                        PrintLine(PdtFNo, "00  " & Format_DP(8, 3, P1))

                        PrintLine(PdtFNo, "03  " & Format_DP(8, 3, ee))
                        PrintLine(PdtFNo, "04  " & Format_DP(8, KetaKSw, Pe0))

                        PrintLine(PdtFNo, "05  " & Format_DP(8, 3, P1))

                        If P >= 0 Then
                            PrintLine(PdtFNo, "06   + ")
                        Else
                            PrintLine(PdtFNo, "06   - ")
                        End If

                        PrintLine(PdtFNo, "07  " & Format_DP(8, 3, Math.Abs(P)))

                        PrintLine(PdtFNo, "08  " & Format_DP(8, 3, L2))
                        PrintLine(PdtFNo, "09  " & Format_DP(8, KetaKSw, Pe1))
                        PrintLine(PdtFNo, "10  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "12  " & Format_DP(8, KetaKSw, Pe))
                        PrintLine(PdtFNo, "13  " & Format_DP(8, 3, L3))
                        PrintLine(PdtFNo, "15  " & Format_DP(8, KetaKSw, P2))

                        PrintLine(PdtFNo, "$0  完底変3-D.pfm")
                        PrintLine(PdtFNo, "16  " & Format_DP(8, KetaKSw, Q))

                    End If
                    ' The ends are assigned as in the direct path of this pattern. ee is returned
                    ' without a sign change.
                    Jo_Sw = 1

                    If P > 0 Then
                        P = P2
                        Pes0 = Q
                        Q = P2
                        Pes1 = 0.0#
                    Else
                        Pes1 = P2
                        P = 0.0#
                        Pes0 = P2
                    End If
                End If
            Else
                ' This uses the same JnuType handling as the earlier opposite-sign branch. It is
                ' reached when |P| < |P1| and JnuType is not 4.
                Jo_Sw = 1

                If JnuType = 1 Then
                    ' Compared with the earlier branch, a negative P1 clears P rather than Q. A
                    ' non-negative P1 saves Q rather than P.
                    If P1 < 0 Then
                        Pes1 = P1
                        Pes0 = P1
                        P = 0.0#
                    Else
                        Pes1 = 0.0#
                        Pes0 = Q
                        P = P1
                        Q = P1
                    End If
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は三角形荷重とする")
                    End If
                ElseIf JnuType = 2 Then
                    If P1 < 0 Then
                        If (L1 < L2) Then
                            Pes0 = P1
                            Pes1 = 0.0#
                            Q = 0.0#
                            P = P
                            '-<< 計算書出力 >>-
                            If PdtFNo > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        ElseIf (L1 > L2) Then
                            Pes0 = 0.0#
                            Pes1 = P1
                            Q = Q
                            P = 0.0#
                            '-<< 計算書出力 >>-
                            If PdtFNo > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                            End If
                        Else
                            Pes0 = P1
                            Pes1 = P1
                            Q = Q
                            P = 0.0#
                            '-<< 計算書出力 >>-
                            If PdtFNo > 0 Then
                                PrintLine(PdtFNo, "$0  L1.pfm")
                                PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                            End If
                        End If

                    ElseIf L1 < L2 Then               '  後方に凸部分があるため後方に寄せる
                        Pes0 = Q
                        Q = P1
                        P = 0.0#
                        ' P was cleared on the line before, so Pes1 receives 0.0.
                        Pes1 = P
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                        End If

                    ElseIf L1 > L2 Then               '  前方に凸部分があるため前方に寄せる
                        Q = 0.0#
                        P = P1
                        ' Q was cleared on the line before, so Pes0 receives 0.0.
                        Pes0 = Q
                        Pes1 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は三角形荷重とする")
                        End If

                    Else ' 両側に凸部分があるため等分布とする
                        Q = P1
                        P = P1

                        ' Q holds P1 at this point, so Pes0 is set to P1.
                        Pes0 = Q
                        Pes1 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分の等分布荷重とする､反対側は三角形荷重とする")
                        End If
                    End If
                ElseIf JnuType = 3 Then
                    ' The end holding the negative value is moved to its PE slot and zeroed, as in
                    ' the earlier JnuType 3 case.
                    If P < 0 Then
                        '--------------
                        Pes1 = P
                        Pes0 = 0.0#
                        P = 0.0#
                    Else
                        Pes1 = 0.0#
                        Pes0 = Q
                        Q = 0.0#
                    End If
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する、両側で向きが逆の三角形荷重とする")
                    End If
                End If
            End If

        ElseIf Q <= 0 And P <= 0 And P1 >= 0 Or Q >= 0 And P >= 0 And P1 <= 0 Then
            ' In this pattern the middle value has the opposite sign to both ends, and no area is
            ' computed. When P1 > 0, both ends are saved to Pes0/Pes1 before they are replaced.
            ' JnuType 3 sets Jo_Sw to 0, so for it only P(2) is cleared.
            If P1 > 0 Then
                ' JnuType 1 or 4 turns the span into the uniform value P1.
                If JnuType = 1 Or JnuType = 4 Then
                    Jo_Sw = 1

                    Pes0 = Q
                    Pes1 = P

                    Q = P1
                    P = P1

                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                    End If

                ElseIf JnuType = 2 Then
                    ' The middle value goes to the nearer end and the far end is cleared. Both
                    ' original ends are kept in PE either way.
                    If L1 < L2 Then
                        Jo_Sw = 1

                        Pes0 = Q
                        Pes1 = P

                        Q = P1
                        P = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    ElseIf L1 > L2 Then
                        Jo_Sw = 1

                        Pes0 = Q
                        Pes1 = P

                        P = P1
                        Q = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    Else
                        Jo_Sw = 1

                        Pes0 = Q
                        Pes1 = P

                        Q = P1
                        P = P1
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                        End If
                    End If
                ElseIf JnuType = 3 Then
                    Jo_Sw = 0
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する")
                    End If
                End If

            Else
                ' When P1 ≤ 0, P and Q stay unchanged and the middle value goes into the PE slots
                ' instead. It goes into both slots for JnuType 1 or 4 or equal distances, and only
                ' into the nearer end's slot otherwise.
                If JnuType = 1 Or JnuType = 4 Then
                    Jo_Sw = 1

                    Pes0 = P1
                    Pes1 = P1
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                    End If
                ElseIf JnuType = 2 Then
                    If L1 < L2 Then
                        Jo_Sw = 1

                        Pes0 = P1
                        Pes1 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    ElseIf L1 > L2 Then
                        Jo_Sw = 1

                        Pes1 = P1
                        Pes0 = 0.0#
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分を近い方の作用点に振る、反対側は左右を結ぶ台形荷重とする")
                        End If
                    Else
                        Jo_Sw = 1

                        Pes0 = P1
                        Pes1 = P1
                        '-<< 計算書出力 >>-
                        If PdtFNo > 0 Then
                            PrintLine(PdtFNo, "$0  L1.pfm")
                            PrintLine(PdtFNo, "00        凸部分は等分布荷重、反対側は左右を結ぶ台形荷重とする")
                        End If
                    End If
                ElseIf JnuType = 3 Then
                    Jo_Sw = 0
                    '-<< 計算書出力 >>-
                    If PdtFNo > 0 Then
                        PrintLine(PdtFNo, "$0  L1.pfm")
                        PrintLine(PdtFNo, "00        凸部分を無視する")
                    End If
                End If
            End If
        End If


        '>>>>>>>>>>>>>>>>>>>>>>> 結   果   出   力 <<<<<<<<<<<<<<<<<<<<<<<<

        AFT.Z(SituNum).P(0) = P
        ' The rewritten P and Q become the new end values and the middle value is zeroed, so the
        ' entry is now a two-point distribution.
        AFT.Z(SituNum).P(1) = Q
        AFT.Z(SituNum).P(2) = 0.0#

        ' Every call that gets past the early exits sets AFT.Flag to -10000, whichever branch ran.
        AFT.Flag = -10000

        ' PE and Flag2 are written only when a branch set Jo_Sw. Otherwise their earlier values
        ' are left as they were and the function returns 0.
        If Jo_Sw = 1 Then
            AFT.Z(SituNum).PE(0) = Pes1
            AFT.Z(SituNum).PE(1) = Pes0

            AFT.Flag2 = SituNum

            ' The return value is ee. It can be nonzero only on the SanKen_Henkan paths of the
            ' second and third sign patterns, because the first pattern resets ee and leaves Jo_Sw
            ' at 0.
            Tei換算 = ee
        End If

        ' L(2) is overwritten with -10000 after the conversion. A second call on the same entry
        ' would compute L1 as L(1) + 10000 and L2 as -10000 - L(0).
        AFT.Z(SituNum).L(2) = -10000.0#
    End Function

End Module
