' Looks up rows of the Dd table by a ratio, takes coefficients from them, interpolating when
' needed, and scales them into moments in A1(0). It prints tables in a line-based layout format,
' adds pairs of MoBody results, and reduces several candidate MoBody sets to the largest positive
' and most negative moment per position and set. Get_DDID must run before CalM, since its U2, U3,
' PN1 and PN2 outputs are CalM's inputs; PutM表 then prints what CalM left in A1(0). The methods
' share module state: Dd, A1(0), MomentVN, 四辺Sw, λSw, 側MSw, KetaMSw, and the result arrays GB2,
' ZoK and GBI.
Partial Module MdlComM
    '安定・脱着部モーメント
    Public Function Get_DDID(U1 As Double, ByRef U2 As Double, ByRef U3 As Double, K1 As Integer, K2 As Integer, ByRef PN1 As Integer, ByRef PN2 As Integer)
        ' Index 0 is never used; the table rises from 0.3 to 5.0, and index 13 holds 3.0, which is
        ' why m = 13 caps a lookup at 3.0.
        Dim RmdT(21) As Double
        RmdT(1) = 0.3
        RmdT(2) = 0.4
        RmdT(3) = 0.5
        RmdT(4) = 0.75
        RmdT(5) = 1.0
        RmdT(6) = 1.25
        RmdT(7) = 1.5
        RmdT(8) = 1.75
        RmdT(9) = 2.0
        RmdT(10) = 2.25
        RmdT(11) = 2.5
        RmdT(12) = 2.75
        RmdT(13) = 3.0
        RmdT(14) = 3.25
        RmdT(15) = 3.5
        RmdT(16) = 3.75
        RmdT(17) = 4.0
        RmdT(18) = 4.25
        RmdT(19) = 4.5
        RmdT(20) = 4.75
        RmdT(21) = 5.0

        ' m is the top table index searched: 21 reaches 5.0 and 13 stops at 3.0. If K1 is not 1 to
        ' 5, m stays 0, the loop below never runs, and U2 and U3 keep the caller's values.
        Dim m As Integer
        If K1 = 1 Or K1 = 2 Then
            m = 21
        ElseIf K1 = 3 Then
            m = 13
        ElseIf K1 = 4 Or K1 = 5 Then
            If 四辺Sw = 3 Or 四辺Sw = 5 Then
                m = 21
            Else
                m = 13
                ' K1 is passed by value, so this rewrite only makes the Dd searches below look for
                ' type 3 rows; the caller's K1 is unchanged.
                K1 = 3
            End If
        End If
        ' The clamps are tested before the bracket, so U1 below 0.3 gives 0.3 and U1 at or above
        ' RmdT(m) gives that top value. Example: U1 = 1.1 lies between 1.0 and 1.25; with λSw = 1
        ' the nearer value gives U2 = U3 = 1.0, otherwise U2 = 1.0 and U3 = 1.25 for CalM to
        ' interpolate.
        For i As Integer = 1 To m - 1
            If U1 < RmdT(1) Then
                U2 = RmdT(1)
                U3 = U2
                Exit For
            End If
            If U1 >= RmdT(m) Then
                U2 = RmdT(m)
                U3 = U2
                Exit For
            End If
            If U1 = RmdT(i) Then
                U2 = RmdT(i)
                U3 = U2
                Exit For
            End If
            If U1 > RmdT(i) And U1 < RmdT(i + 1) Then
                If λSw = 1 Then
                    ' The test is strict, so a value exactly midway, such as 1.125, takes the
                    ' upper entry 1.25.
                    If Math.Abs(U1 - RmdT(i)) < Math.Abs(U1 - RmdT(i + 1)) Then
                        U2 = RmdT(i)
                    Else
                        U2 = RmdT(i + 1)
                    End If
                    U3 = U2
                    Exit For
                Else
                    U2 = RmdT(i)
                    U3 = RmdT(i + 1)
                    Exit For
                End If
            End If
        Next i
        ' The first index from 1 to 199 whose Type, Rmd and Bunpu match wins, with Rmd compared to
        ' within 1e-10. If nothing matches, PN1 keeps its incoming value; when U2 = U3 both
        ' searches return the same index.
        For i2 As Integer = 1 To 199
            If Dd(i2).Type = K1 AndAlso Math.Abs(Dd(i2).Rmd - U2) < 0.0000000001 AndAlso Dd(i2).Bunpu = K2 Then
                PN1 = i2 : Exit For
            End If
        Next i2
        For i2 As Integer = 1 To 199
            If Dd(i2).Type = K1 AndAlso Math.Abs(Dd(i2).Rmd - U3) < 0.0000000001 AndAlso Dd(i2).Bunpu = K2 Then
                PN2 = i2 : Exit For
            End If
        Next i2

    End Function

    '三角モーメントと等分布モーメントの分離
    '戻り値が１のときＵＥ＝θ //三角なし //戻り値が２のときＵＥ＝０ // 等分布なし //戻り値が３のときＵＥ<>θ
    Public Function K分離(Ue As Double, Sita As Double, ByRef Sankaku As Double, ByRef Toubun As Double) As Integer
        ' The order of these tests matters: both near zero gives -1, equal values give 1 (all in
        ' Toubun), Ue near zero gives 2 (all in Sankaku), and anything else gives 3. Example: Ue =
        ' 2, Sita = 5 gives Sankaku = 3 and Toubun = 2. The tolerance is 0.001.
        If Math.Abs(Ue) < 0.001 And Math.Abs(Sita) < 0.001 Then K分離 = -1 : Sankaku = 0 : Toubun = 0 : Exit Function
        If Math.Abs(Ue - Sita) < 0.001 Then K分離 = 1 : Sankaku = 0 : Toubun = Ue : Exit Function
        If Math.Abs(Ue) < 0.001 Then K分離 = 2 : Sankaku = Sita : Toubun = 0 : Exit Function
        If Ue <> Sita Then K分離 = 3 : Sankaku = Sita - Ue : Toubun = Ue : Exit Function
    End Function

    ''' <summary>
    ''' The first 27 entries of a Dd row's Value feed Hyo(1) and the next 27 feed Hyo(2), at index
    ''' 9*(w-1)+m for position m and set w. Each Mo is Hyo times PL2, rounded with OPTRND.
    ''' </summary>
    Public Function CalM(Sw As Integer, U1 As Double, U2 As Double, U3 As Double, PN1 As Integer, PN2 As Integer, PL2 As Double, K1 As Integer)
        Dim DORND As Double, OPTRND As Double, OPTSED As String, OPTFMT As String
        Set_KMKeta(DORND, OPTRND, OPTSED, OPTFMT)
        ' A1(0) is reset first, so any position this method does not write keeps the value ini
        ' gives it.
        A1(0).ini()
        ' U2 = U3 covers exact hits, clamped values and nearest-value picks; those table values
        ' are copied without rounding.
        If U2 = U3 Then
            For w As Integer = 1 To 3
                For m As Integer = 1 To 9
                    A1(0).V(m, w).Hyo(1) = Dd(PN1).Value(9 * (w - 1) + m)
                    A1(0).V(m, w).Mo(1) = funMarume(A1(0).V(m, w).Hyo(1) * PL2, OPTRND, 0)
                    A1(0).V(m, w).Hyo(2) = Dd(PN1).Value(27 + 9 * (w - 1) + m)
                    A1(0).V(m, w).Mo(2) = funMarume(A1(0).V(m, w).Hyo(2) * PL2, OPTRND, 0)
                Next m
            Next w
        Else
            For w As Integer = 1 To 3
                For m As Integer = 1 To 9
                    Dim H1 = Dd(PN1).Value(9 * (w - 1) + m), H2 = Dd(PN2).Value(9 * (w - 1) + m)
                    Dim J1
                    ' J1 comes from HireiHaibun applied to the two rows' values with U2, U3 and
                    ' U1, and it is rounded to 0.0001 before scaling.
                    HireiHaibun(H1, H2, J1, U2, U3, U1)
                    A1(0).V(m, w).Hyo(1) = funMarume(J1, 0.0001, 0)
                    A1(0).V(m, w).Mo(1) = funMarume(A1(0).V(m, w).Hyo(1) * PL2, OPTRND, 0)
                    H1 = Dd(PN1).Value(27 + 9 * (w - 1) + m)
                    H2 = Dd(PN2).Value(27 + 9 * (w - 1) + m)
                    Dim J2
                    HireiHaibun(H1, H2, J2, U2, U3, U1)
                    A1(0).V(m, w).Hyo(2) = funMarume(J2, 0.0001, 0)
                    A1(0).V(m, w).Mo(2) = funMarume(A1(0).V(m, w).Hyo(2) * PL2, OPTRND, 0)
                Next m
            Next w
        End If
        ' Here the loop names swap roles: w is the direction (Hyo index) and m is the set. All
        ' five source values are read before any write, because the writes overwrite positions 2
        ' to 5.
        If Math.Abs(Sw) = 4 And (四辺Sw = 2 Or 四辺Sw = 4) Then
            Dim Moh1, Moh2, Moh3, Moh4, Moh5 As Double
            For w As Integer = 1 To 2
                For m As Integer = 1 To 3
                    Moh1 = A1(0).V(1, m).Hyo(w)
                    Moh2 = A1(0).V(2, m).Hyo(w)
                    Moh3 = A1(0).V(3, m).Hyo(w)
                    Moh4 = A1(0).V(4, m).Hyo(w)
                    Moh5 = A1(0).V(5, m).Hyo(w)
                    ' For K1 = 4, the five points are spread over seven positions at thirds.
                    ' Example: Moh1 = 0 and Moh2 = 3 give position 2 = 2. Otherwise they are
                    ' spread over nine positions, with midpoints between neighbours.
                    If K1 = 4 Then
                        A1(0).V(2, m).Hyo(w) = funMarume(Moh1 + (Moh2 - Moh1) * (2 / 3), 0.0001, 0)
                        A1(0).V(3, m).Hyo(w) = funMarume(Moh2 + (Moh3 - Moh2) * (1 / 3), 0.0001, 0)
                        A1(0).V(4, m).Hyo(w) = Moh3
                        A1(0).V(5, m).Hyo(w) = funMarume(Moh3 + (Moh4 - Moh3) * (2 / 3), 0.0001, 0)
                        A1(0).V(6, m).Hyo(w) = funMarume(Moh4 + (Moh5 - Moh4) * (1 / 3), 0.0001, 0)
                        A1(0).V(7, m).Hyo(w) = Moh5
                    Else
                        A1(0).V(2, m).Hyo(w) = funMarume(Moh1 + (Moh2 - Moh1) * (1 / 2), 0.0001, 0)
                        A1(0).V(3, m).Hyo(w) = Moh2
                        A1(0).V(4, m).Hyo(w) = funMarume(Moh2 + (Moh3 - Moh2) * (1 / 2), 0.0001, 0)
                        A1(0).V(5, m).Hyo(w) = Moh3
                        A1(0).V(6, m).Hyo(w) = funMarume(Moh3 + (Moh4 - Moh3) * (1 / 2), 0.0001, 0)
                        A1(0).V(7, m).Hyo(w) = Moh4
                        A1(0).V(8, m).Hyo(w) = funMarume(Moh4 + (Moh5 - Moh4) * (1 / 2), 0.0001, 0)
                        A1(0).V(9, m).Hyo(w) = Moh5
                    End If
                    ' Mo is recomputed from the new Hyo values for positions 1 to MomentVN + 1, so
                    ' it stays equal to Hyo times PL2.
                    For k As Integer = 1 To MomentVN + 1
                        A1(0).V(k, m).Mo(w) = funMarume(A1(0).V(k, m).Hyo(w) * PL2, OPTRND, 0)
                    Next k
                Next m
            Next w
        End If
    End Function

    '各レベルの表形式換算 Ｍ
    Public Function PutM表(PdtFNo As Integer, L2 As Integer)
        Dim 性状(3) As String '出力する中間文－
        性状(1) = "Ⅰ" : 性状(2) = "Ⅱ" : 性状(3) = "Ⅲ"
        Dim 方向(4) As String
        方向(1) = "  X" : 方向(2) = " MX" : 方向(3) = "  Y" : 方向(4) = " MY"

        ' L2 of ±2 prints 5 rows per set; any other value prints MomentVN + 1 rows.
        Dim 固定端M数 As Integer
        If Math.Abs(L2) <> 2 Then
            固定端M数 = MomentVN + 1
        Else
            固定端M数 = 5
        End If

        ' Lines starting with $ name a .pfm layout, and lines starting with two digits carry the
        ' value for that numbered slot.
        PrintLine(PdtFNo, "$H  M表H.pfm")
        PrintLine(PdtFNo, "$0  M表H.pfm")
        PrintLine(PdtFNo, "04  " & 方向(1))
        PrintLine(PdtFNo, "05  " & 方向(2))
        PrintLine(PdtFNo, "06  " & 方向(3))
        PrintLine(PdtFNo, "07  " & 方向(4))
        Dim P As String
        For k As Integer = 1 To 3 'Ⅰ～Ⅲ
            ' Rows run from the highest position down to 1; only the first row printed in each set
            ' gets the set label, and the last row (i = 1) uses the /F form of the layout.
            For i As Integer = 固定端M数 To 1 Step -1
                If i = 固定端M数 Then
                    P = 性状(k)
                Else
                    P = "  "
                End If
                If i = 1 Then
                    PrintLine(PdtFNo, "#↓データ行(フッター指定)")
                    PrintLine(PdtFNo, "$0  M表B.pfm /F")
                Else
                    PrintLine(PdtFNo, "#↓データ行(通常)")
                    PrintLine(PdtFNo, "$0  M表B.pfm")
                End If
                PrintLine(PdtFNo, "00  " & P)
                PrintLine(PdtFNo, "01  " & Format(i, "0"))
                ' The coefficient columns always use 4 decimals, while the moment columns use
                ' KetaMSw.
                PrintLine(PdtFNo, "02  " & Format_DP(8, 4, A1(0).V(i, k).Hyo(1)))
                PrintLine(PdtFNo, "03  " & Format_DP(8, KetaMSw, A1(0).V(i, k).Mo(1)))
                PrintLine(PdtFNo, "04  " & Format_DP(8, 4, A1(0).V(i, k).Hyo(2)))
                PrintLine(PdtFNo, "05  " & Format_DP(8, KetaMSw, A1(0).V(i, k).Mo(2)))
            Next i
        Next k
        PrintLine(PdtFNo, "$H")
    End Function

    ''' <summary>
    ''' Ele2's moments are added into Ele1 in place through ByRef, and each sum is rounded with
    ''' OPTRND; Hyo values are not summed.
    ''' </summary>
    Public Function MGoukei(PdtFNo As Integer, Sw As Integer, ByRef Ele1 As HensuC.MoBody, Ele2 As HensuC.MoBody, Gyou As Integer)
        Dim DORND As Double, OPTRND As Double, OPTSED As String, OPTFMT As String
        Set_KMKeta(DORND, OPTRND, OPTSED, OPTFMT)
        Dim 固定端M数 As Integer
        If Math.Abs(Sw) <> 2 Then
            固定端M数 = MomentVN + 1
        Else
            固定端M数 = 5
        End If

        For k As Integer = 1 To 3 'Ⅰ～Ⅲ
            For i As Integer = 固定端M数 To 1 Step -1
                For j As Integer = 1 To 2 'MX,MY
                    Ele1.V(i, k).Mo(j) = funMarume(Ele1.V(i, k).Mo(j) + Ele2.V(i, k).Mo(j), OPTRND, 0)
                Next j
            Next i
        Next k
        ' A Sw of zero or less only accumulates the sums and prints nothing.
        If Sw <= 0 Then Exit Function
        Dim 性状(3) As String '出力する中間文－3
        性状(1) = "Ⅰ" : 性状(2) = "Ⅱ" : 性状(3) = "Ⅲ"

        ' A Sw of ±2 selects the $0 form of the L layout and 5 rows; any other Sw selects $1 and
        ' MomentVN + 1 rows.
        If Math.Abs(Sw) <> 2 Then
            PrintLine(PdtFNo, "$1  L" & Gyou & ".pfm")
        Else
            PrintLine(PdtFNo, "$0  L" & Gyou & ".pfm")
        End If

        PrintLine(PdtFNo, "$0  L1.pfm")
        PrintLine(PdtFNo, "00            (i)+(ii)の合計")
        PrintLine(PdtFNo, "$H  M仮集計H.pfm")
        PrintLine(PdtFNo, "$0  M仮集計H.pfm")
        For k As Integer = 1 To 3 'Ⅰ～Ⅲ
            For i As Integer = 固定端M数 To 1 Step -1
                Dim P As String
                If i = 固定端M数 Then
                    P = 性状(k)
                Else
                    P = "  "
                End If
                If i = 1 Then
                    PrintLine(PdtFNo, "$0  M仮集計B.pfm /F")
                Else
                    PrintLine(PdtFNo, "$0  M仮集計B.pfm")
                End If

                PrintLine(PdtFNo, "10  " & P)
                PrintLine(PdtFNo, "20  " & Format(i, "0"))
                PrintLine(PdtFNo, "01  " & Format_DP(8, KetaMSw, Ele1.V(i, k).Mo(1)))
                PrintLine(PdtFNo, "02  " & Format_DP(8, KetaMSw, Ele1.V(i, k).Mo(2)))
            Next i
        Next k
        PrintLine(PdtFNo, "$H")
    End Function

    'M総括S1 2007
    Public Function M総括S1_2007(M0 As HensuC.MoBody, M1 As HensuC.MoBody, M2 As HensuC.MoBody, M3 As HensuC.MoBody, M4 As HensuC.MoBody, M5 As HensuC.MoBody, M6 As HensuC.MoBody, GN1 As Integer, GN2 As Integer, GN3 As Integer, GN4 As Integer, Syu As Integer)
        'M0:固定M FuhendoM0xy[1,j,k] 等変用
        'M1:単純M Nm[1,j,k] S+W側用
        'M2:静定解S1x,S1y[1,j,k] S+W側用
        'M3:静定解S2x,S2y[1,j,k] S側用
        'M4:不静定解xy[1,j,k]
        'M5:静定まとめ解Sxy[1,j,k] S-S用
        'M6:不静定まとめ解Axy[1,j,k] S-RC,S造用
        Dim 架構性情 As Integer = 0
        ' For set 5, when 側MSw is not 2, all seven candidates (0 to 6) are scanned; otherwise only
        ' candidates 0 to 4 are scanned.
        Dim MaxN As Integer = 6
        Dim SubN As Integer = 4

        Dim o As HensuC.MoBody() = New HensuC.MoBody(6) {}
        For i As Integer = 0 To 6
            o(i).ini()
        Next i
        o(0).Clone(M0)
        o(1).Clone(M1)
        o(2).Clone(M2)
        o(3).Clone(M3)
        o(4).Clone(M4)
        o(5).Clone(M5)
        o(6).Clone(M6)

        'KSyuvは集計する荷重の種類ごとの係数
        Dim KSyuv(6) As Double
        ' KSyuv(i) weights candidate i. When 設計Sw = 0 every weight is 1. For any Syu other than 1
        ' to 4 the weights stay 0, so every product is 0 and zeros and empty labels are stored.
        If 設計Sw = 0 Then
            For i As Integer = 0 To 6
                KSyuv(i) = 1.0
            Next
        ElseIf Syu = 1 Then
            For i As Integer = 0 To 6
                KSyuv(i) = GmI.SuHendou
                If i = 4 Then KSyuv(i) = GmI.SuEizoku
            Next i
        ElseIf Syu = 2 Or Syu = 4 Then
            For i As Integer = 0 To 6
                KSyuv(i) = GmI.Si

            Next i
        ElseIf Syu = 3 Then
            For i As Integer = 0 To 6
                KSyuv(i) = GmI.SuJi
            Next i
        End If

        Dim Kmx As Double, Kmn As Double
        Dim Ksx As Double, Ksn As Double
        Dim kSU As Integer
        ' This pass reads Mo(2) and stores into GN1 and GN2; the second pass repeats it with Mo(1)
        ' into GN3 and GN4.
        For j As Integer = 1 To MomentVN + 1
            For k As Integer = 1 To 5
                Kmx = 0.0 : Kmn = 0.0
                Dim Zmx As String = "", Zmn As String = ""
                Dim Wmx As Double = 0.0, Wmn As Double = 0.0
                Ksx = 1.0 : Ksn = 1.0
                If 側MSw <> 2 And k = 5 Then
                    kSU = MaxN
                Else
                    kSU = SubN
                End If
                For i As Integer = 0 To kSU
                    ' The comparison uses the weighted value, but the unweighted Mo is stored with
                    ' its Zo label and weight. Example: Mo 10 with weight 1.5 (15) beats Mo 12
                    ' with weight 1.0 (12), so 10 is stored. Candidates 5 and 6 can never set the
                    ' maximum, and because the search starts at 0, an all-negative column keeps a
                    ' maximum of 0.
                    If o(i).V(j, k).Mo(2) * KSyuv(i) > Wmx Then
                        If i <= MaxN - 2 Then
                            Kmx = o(i).V(j, k).Mo(2)
                            Wmx = o(i).V(j, k).Mo(2) * KSyuv(i)
                            Zmx = o(i).V(j, k).Zo(2)
                            Ksx = KSyuv(i)
                        End If
                    ElseIf o(i).V(j, k).Mo(2) * KSyuv(i) < Wmn Then
                        Kmn = o(i).V(j, k).Mo(2)
                        Wmn = o(i).V(j, k).Mo(2) * KSyuv(i)
                        Zmn = o(i).V(j, k).Zo(2)
                        Ksn = KSyuv(i)
                    End If
                Next i
                GB2(j, k, GN1, Syu, 架構性情) = Kmx
                ZoK(j, k, GN1, Syu, 架構性情) = Zmx
                If Syu = 1 Then GBI(j, k, GN1, 架構性情) = Ksx
                ' The minimum is stored as a magnitude, and GBI is written only when Syu = 1.
                GB2(j, k, GN2, Syu, 架構性情) = Math.Abs(Kmn)
                ZoK(j, k, GN2, Syu, 架構性情) = Zmn
                If Syu = 1 Then GBI(j, k, GN2, 架構性情) = Ksn
            Next k
        Next j
        For j As Integer = 1 To MomentVN + 1
            For k As Integer = 1 To 5
                Kmx = 0.0 : Kmn = 0.0
                Dim Zmx As String = "", Zmn As String = ""
                Dim Wmx As Double = 0.0, Wmn As Double = 0.0
                Ksx = 1.0 : Ksn = 1.0
                If 側MSw <> 2 And k = 5 Then
                    kSU = MaxN
                Else
                    kSU = SubN
                End If
                For i As Integer = 0 To kSU
                    If o(i).V(j, k).Mo(1) * KSyuv(i) > Wmx Then
                        If i <= MaxN - 2 Then
                            Kmx = o(i).V(j, k).Mo(1)
                            Wmx = o(i).V(j, k).Mo(1) * KSyuv(i)
                            Zmx = o(i).V(j, k).Zo(1)
                            Ksx = KSyuv(i)
                        End If
                    ElseIf o(i).V(j, k).Mo(1) * KSyuv(i) < Wmn Then
                        Kmn = o(i).V(j, k).Mo(1)
                        Wmn = o(i).V(j, k).Mo(1) * KSyuv(i)
                        Zmn = o(i).V(j, k).Zo(1)
                        Ksn = KSyuv(i)
                    End If
                Next i
                GB2(j, k, GN3, Syu, 架構性情) = Kmx
                ZoK(j, k, GN3, Syu, 架構性情) = Zmx
                If Syu = 1 Then GBI(j, k, GN3, 架構性情) = Ksx
                GB2(j, k, GN4, Syu, 架構性情) = Math.Abs(Kmn)
                ZoK(j, k, GN4, Syu, 架構性情) = Zmn
                If Syu = 1 Then GBI(j, k, GN4, 架構性情) = Ksn
            Next k
        Next j
    End Function

    'M総括S1
    Public Function M総括S1(Fu As HensuC.MoBody, N1 As HensuC.MoBody, S1 As HensuC.MoBody, S2 As HensuC.MoBody, A1 As HensuC.MoBody, A2 As HensuC.MoBody, GN1 As Integer, GN2 As Integer, GN3 As Integer, GN4 As Integer, Syu As Integer)
        Dim 架構性情 As Integer = 0

        Dim Kmx, Kmn As Double, Zmx, Zmn As String, kSU As Integer
        ' Unlike the weighted version, only candidates 0 to 3 can set the maximum. A1 and A2
        ' (indexes 4 and 5) can only lower the minimum, and they are scanned only for set 5 when
        ' 側MSw is not 2.
        Dim MaxN As Integer = 5
        Dim SubN As Integer = 3
        '計算

        Dim Buf(5) As HensuC.MoBody
        Buf(0) = Fu
        Buf(1) = N1
        Buf(2) = S1
        Buf(3) = S2
        Buf(4) = A1
        Buf(5) = A2

        For j As Integer = 1 To MomentVN + 1
            For k As Integer = 1 To 5
                Kmx = 0.0 : Kmn = 0.0 : Zmx = "" : Zmn = ""
                If 側MSw <> 2 And k = 5 Then
                    kSU = MaxN
                Else
                    kSU = SubN
                End If
                For i As Integer = 0 To kSU
                    If Buf(i).V(j, k).Mo(2) > Kmx Then
                        If i < MaxN - 1 Then
                            Kmx = Buf(i).V(j, k).Mo(2)
                            Zmx = Buf(i).V(j, k).Zo(2)
                        End If
                    ElseIf Buf(i).V(j, k).Mo(2) < Kmn Then
                        Kmn = Buf(i).V(j, k).Mo(2)
                        Zmn = Buf(i).V(j, k).Zo(2)
                    End If
                Next i
                GB2(j, k, GN1, Syu, 架構性情) = Kmx
                ZoK(j, k, GN1, Syu, 架構性情) = Zmx
                ' The most negative moment is kept as its absolute value under GN2; a column with
                ' no negative value stores 0 and an empty label.
                GB2(j, k, GN2, Syu, 架構性情) = Math.Abs(Kmn)
                ZoK(j, k, GN2, Syu, 架構性情) = Zmn
            Next k
        Next j
        For j As Integer = 1 To MomentVN + 1
            For k As Integer = 1 To 5
                Kmx = 0.0 : Kmn = 0.0 : Zmx = "" : Zmn = ""
                If 側MSw <> 2 And k = 5 Then
                    kSU = MaxN
                Else
                    kSU = SubN
                End If
                For i As Integer = 0 To kSU
                    If Buf(i).V(j, k).Mo(1) > Kmx Then
                        If i < MaxN - 1 Then
                            Kmx = Buf(i).V(j, k).Mo(1)
                            Zmx = Buf(i).V(j, k).Zo(1)
                        End If
                    ElseIf Buf(i).V(j, k).Mo(1) < Kmn Then
                        Kmn = Buf(i).V(j, k).Mo(1)
                        Zmn = Buf(i).V(j, k).Zo(1)
                    End If
                Next i
                GB2(j, k, GN3, Syu, 架構性情) = Kmx
                ZoK(j, k, GN3, Syu, 架構性情) = Zmx
                GB2(j, k, GN4, Syu, 架構性情) = Math.Abs(Kmn)
                ZoK(j, k, GN4, Syu, 架構性情) = Zmn
            Next k
        Next j
    End Function

    'MoBodyの要素が全て０であるとき、０を返す
    Public Function ChkMo(M() As HensuC.MoBody, MN As Integer) As Integer
        ' The result is 1 as soon as any Mo in the first MN entries, at positions 1 to 9, sets 1
        ' to 5 and both directions, reaches 1e-6 in magnitude; Hyo is not examined. An MN of 0 or
        ' less returns 0.
        Dim Sw As Integer = 0
        For i As Integer = 0 To MN - 1
            For j As Integer = 1 To 9
                For k As Integer = 1 To 5
                    For n As Integer = 1 To 2
                        ' The GoTo leaves all four loops at the first nonzero value found.
                        If Math.Abs(M(i).V(j, k).Mo(n)) >= 0.000001 Then
                            Sw = 1 : GoTo Nex1
                        End If
                    Next n
                Next k
            Next j
        Next i
Nex1:
        ChkMo = Sw
    End Function
End Module
