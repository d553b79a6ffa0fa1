' Runs the section checks for one location (J, K, L) and load case, and writes every result into
' shared module arrays (Sendan, HNT, SDT, TKR, HKP, Zse, WWW, WL, PPW, NukeR) instead of returning
' it. Get_Mud1 and Get_W1 turn the bar selection Kin1/Kin2 into a steel area and compare bending
' capacity and crack width with their limits, returning -1 when a ratio exceeds its limit and 1
' otherwise. For the slab case (L = 0) Get_Mud1 also calls Get_Vyd1, which fills the three shear
' cases in Sendan(J, K, 1..3). Chk_米Sw1 only reads what those functions stored, so it must run
' after them for the same indices. Get_Φ2 and Get_GNuke1 are smaller helpers for bar diameter
' selection and the opening check.
Option Strict Off
Option Explicit On

Partial Module mdl照査G
    ''' <summary>
    ''' Loops over three shear cases (i = 1, 2, 3). For each case it derives the concrete share Vcd
    ''' and the reinforcement share Vs0, adds them into Vyd and stores all inputs and ratios in
    ''' Sendan(J, K, i). The depth and the shear results always use index L1 = 0, whatever load case
    ''' the caller is working on.
    ''' </summary>
    Function Get_Vyd1(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, ByVal Kin1 As Integer, ByVal Kin2 As Integer, ByVal Kin3 As Integer) As Integer
        'Kin3 補強鋼材鋼種区分

        Dim L1 As Integer
        Dim As0, ty, Pv, Bd, BP, BN, Fwyd, a, b, c, d, Fvcd As Double
        Dim gs, gc, gi, GbC, GbS, Vyd(3), BW, Alfa, BA, Fdd As Double
        Dim Aw, Asx, Z As Double
        Dim Vcd(3), Vs0(3), Kb, Alfas, Vdv, Vcd07, Vpd, NK2 As Double
        Dim BSA, Zwp, Zwd As Double
        Dim Sw1, Sw2 As Integer

        L1 = 0

        ' The depth is read from row J + 2, while Get_Mud1 and Get_W1 read row J of the same
        ' table.
        ty = Hensu寸法潮位.YKA(J + 2, K, L, L1) * 10        'mm単位に変換
        ' When bit &H2 of STA is set, the steel area from Get_Tek is halved; Get_Mud1 and Get_W1
        ' apply the same rule.
        If (STA(J, K, L, L1) And &H2) = &H2 Then
            As0 = funMarume(Get_Tek(Kin1, Kin2, TekSw) * 0.5, 1.0#, 0)
        Else
            As0 = funMarume(Get_Tek(Kin1, Kin2, TekSw), 1.0#, 0)
        End If

        ' With no steel area it returns before writing any Sendan field, so earlier results for
        ' this location stay in place.
        If As0 = 0 Then
            MsgBox("鉄筋量を求められませんでした。Get_Vyd1()")
            Exit Function
        End If

        ' Steel ratio per 1000 mm width, e.g. As0 = 1500 and ty = 500 give 1500 / 500000 = 0.003.
        Pv = funMarume(As0 / (1000 * ty), 0.00001, 0)

        For i As Integer = 1 To 3
            If i = 1 Or i = 3 Then
                gs = GmM.t(1)      '引張鉄筋
                gc = GmM.C(1)      '引張鉄筋
            Else
                gs = GmM.t(2)      'スターラップ
                gc = GmM.C(2)      'スターラップ
            End If

            If i = 1 Then                                             'コンクリート（現況）
                If 係防Sw = 1 Then
                    gi = GmI.SuEizoku
                Else
                    gi = GmI.SuHendou
                End If
                ' Case 1 takes its factor from GBI for this location.
                gi = GBI(J, K, L, L1)
            ElseIf i = 2 Then
                gi = GmI.Si                                         'スターラップ
            Else
                gi = GmI.SuJi                                         '補強鋼材
            End If

            If i = 1 Then
                GbC = GmB.SuSeC(1)
                GbS = GmB.SuSeS(1)
            ElseIf i = 2 Then
                GbC = GmB.Si
                GbS = GmB.Si
            Else
                GbC = GmB.SuSeC(3)
                GbS = GmB.SuSeS(3)
            End If

            ' d is the factored concrete value reused by funfwyd, funFvcd, funFdd and FunBtw
            ' below.
            d = funMarume(FCK / gc, 0.1, 0)
            Fwyd = funfwyd(d)

            Bd = funBTd(ty)

            Bd = funMarume(Bd, 0.00001, 0)

            ' Under せん断Sw = 2, cases 1 and 3 call funBTp with flag 1, while the stirrup case uses
            ' flag 0.
            If せん断Sw = 2 And Not i = 2 Then
                BP = funBTp(Pv, 1)
            Else
                BP = funBTp(Pv, 0)
            End If
            BP = funMarume(BP, 0.00001, 0)

            BN = 1.0#

            BA = 0.0#
            a = 0.0          'せん断スパンa
            c = HensuCal.GB2(J, K, L, i, L1)     'モーメントMd
            Vdv = Sendan(J, K, i).Vd          'せん断力Vd
            b = Sendan(J, K, i).Vd_O

            ' The shear span a = Md / Vd_O is formed only when |Vd_O| exceeds 0.00001, so a zero
            ' shear leaves a = 0 and avoids division by zero; BA stays 0 when せん断Sw = 0. The depth
            ' is passed to funBTa divided by 1000.
            If せん断Sw >= 1 Then
                If Math.Abs(b) > 0.00001 Then
                    a = c / b       'せん断スパンa
                End If
                BA = funBTa(a, ty / 1000)
            End If

            Fvcd = funFvcd(d)
            Fvcd = funMarume(Fvcd, 0.001, 0)

            Fdd = funFdd(d)
            Fdd = funMarume(Fdd, 0.001, 0)

            ' funVcd is used when せん断Sw = 0, or for the stirrup case under mode 2; every other
            ' combination uses funVdd通常, which also takes BA and Fdd.
            If せん断Sw = 0 Or (i = 2 And せん断Sw = 2) Then
                Vcd(i) = funVcd(Bd, BP, Fvcd, 1000, ty, GbC)
            Else
                Vcd(i) = funVdd通常(Bd, BP, BA, Fdd, 1000, ty, GbC)
            End If

            ' Vcd and Vs0 are both divided by 1000 before rounding, so Vyd adds values on the same
            ' scale.
            Vcd(i) = funMarume(Vcd(i) / 1000, 0.001, 0)

            Kb = HensuCal.Hokyou(K).Hon             '2008.03.21
            ' Asx is written back to Hokyou(K).Aw further down, so later readers of that field see
            ' this product.
            Asx = funMarume(Hensu.Dan1(Kin3) * Kb, 0.01, 0)
            ' For example, ty = 500 gives 434.78 before rounding at step 0.1.
            Z = funMarume(ty / 1.15, 0.1, 0)

            Alfas = HensuCal.Hokyou(K).αs

            Aw = HensuCal.Hokyou(K).S

            Vs0(i) = 0.0

            ' Vs0 is only formed for cases 1 and 3; case 2 keeps Vs0 = 0, so its Vyd equals Vcd.
            ' Under せん断Sw = 2 no Vs0 is added; instead, when Asx > 0.0001, Vcd is replaced by
            ' funVdd補強筋あり.
            If i = 1 Or i = 3 Then
                If せん断Sw <> 2 Then
                    If Aw > 0.0 Then
                        Vs0(i) = funVsd(Asx, Fwyd, Alfas, Aw, Z, GbS)      '2008.03.21
                    End If

                    BSA = 1.0#
                    ' Inside this branch i is 1 or 3, so only せん断Sw ≠ 0 (together with nonzero Asx
                    ' and ty) lets FunDFai replace the factor 1.
                    If (i = 2 Or せん断Sw = 0) = False Then
                        If せん断Sw >= 1 And Math.Abs(Asx) > 0.00001 And Math.Abs(ty) > 0.00001 Then
                            Zwp = funPw補強筋(Asx, 1000, Aw, 0)               '単位面積あたりの補強筋量
                            Zwp = Zwp * 100

                            BSA = FunDFai(a, ty, Zwp)
                        End If
                    End If
                    Vs0(i) = BSA * Vs0(i)
                    Vs0(i) = funMarume(Vs0(i) / 1000, 0.001, 0)

                ElseIf Asx > 0.0001 Then
                    ' Flag 1 is passed here and the result is not multiplied by 100, unlike the
                    ' call in the branch above.
                    Zwp = funPw補強筋(Asx, 1000, Aw, 1)               '単位面積あたりの補強筋量

                    BW = FunBtw(Zwp, a, ty, d)

                    Alfa = FunAlfa(0.1)               '鉄筋
                    Vcd(i) = funVdd補強筋あり(Bd, BW, BP, BA, Alfa, Fdd, 1000, ty, GbS)

                    Vcd(i) = funMarume(Vcd(i) / 1000, 0.001, 0)
                End If
            End If

            ' The value 2 marks these flags as not evaluated; only case 2 can set them to 0 or 1,
            ' and they are stored as Hnt3I and Hnt4I.
            Sw1 = 2
            Sw2 = 2
            Vcd07 = 0.7 * Vcd(i)

            If i = 2 Then
                If せん断Sw = 2 And せん断ひび割れと疲労評価Sw = 0 Then
                    Sw1 = 2
                    Sw2 = 2
                Else
                    Sw1 = 0
                    ' Sw1 = 1 when Vd is near zero or below 0.7·Vcd; in that case Sw2 is set to 1
                    ' without computing Zwd.
                    If Math.Abs(Vdv) < 0.0001 Or Math.Abs(Vdv) < Math.Abs(Vcd07) Then
                        Sw1 = 1
                    Else
                        Sw1 = 0
                    End If
                    If Sw1 = 0 Then
                        ' Vpd comes from Sendan slot 4, and NK2 from NewK2 at index K − 1.
                        Vpd = Sendan(J, K, 4).Vd
                        NK2 = NewK2(K - 1)
                        If Math.Abs(Vdv) < 0.001 Then
                            Zwd = 0.0
                        ElseIf Asx > 0.0001 Then
                            Zwd = (Vdv * 1000 - NK2 * Vcd(i) * 1000) * Aw / (Asx * Z * (Math.Sin(Alfas * 0.017453292519943278) + Math.Cos(Alfas * 0.017453292519943278))) * ((Vpd * 1000 + Vcd(i) * 1000) / (Vdv * 1000 + Vcd(i) * 1000))
                            Zwd = FunZwpd(Vdv, NK2, Vcd(i), Aw, Asx, Alfas, Z)
                        Else
                            ' Without reinforcement Zwd is set to the fixed value 9999.99 before
                            ' it is compared with ZseSeigenti.
                            Zwd = 9999.99
                        End If
                        Zwd = funMarume(Zwd, 0.01, 4)
                        ' Sw2 = 1 when Zwd is below ZseSeigenti, otherwise 0.
                        If Zwd < ZseSeigenti Then
                            Sw2 = 1
                        Else
                            Sw2 = 0
                        End If
                    Else
                        Sw2 = 1
                    End If
                End If
            End If
            Vyd(i) = Vcd(i) + Vs0(i)
            Sendan(J, K, i).Gs = gs
            Sendan(J, K, i).Gc = gc
            Sendan(J, K, i).Gi = gi
            Sendan(J, K, i).Gb_C = GbC
            Sendan(J, K, i).Gb_S = GbS
            Sendan(J, K, i).Bd = Bd
            Sendan(J, K, i).Bp = BP
            Sendan(J, K, i).Bn = BN
            Sendan(J, K, i).Bw = BW
            Sendan(J, K, i).Alfa = Alfa
            Sendan(J, K, i).Fvcd = Fvcd
            Sendan(J, K, i).Ba = BA
            Sendan(J, K, i).Fdd = Fdd
            Sendan(J, K, i).Pv = Pv
            HensuCal.Hokyou(K).Aw = Asx
            Sendan(J, K, i).Fwyd = Fwyd
            Sendan(J, K, i).Z = Z
            Sendan(J, K, i).Vcd = Vcd(i)
            Sendan(J, K, i).Vsd = Vs0(i)
            Sendan(J, K, i).Vyd = Vyd(i)
            ' Cases 1 and 3 store gi·Vd/Vcd, while case 2 stores Vd/(0.7·Vcd) without gi.
            If i <> 2 Then
                Sendan(J, K, i).HNT = gi * Sendan(J, K, i).Vd / Vcd(i)
            Else
                Sendan(J, K, i).HNT = Sendan(J, K, i).Vd / Vcd07  '許容せん断力
            End If
            Sendan(J, K, i).HNT2 = funMarume(gi * Sendan(J, K, i).Vd / Vyd(i), 0.001, 0)
            Sendan(J, K, i).HNT2 = gi * Sendan(J, K, i).Vd / Vyd(i)
            ' HNT2I = 1 when gi·Vd/Vyd ≤ 1, e.g. gi = 1.0, Vd = 120 and Vyd = 150 give 0.8 and a
            ' flag of 1. Chk_米Sw1 reads HNT2 for cases 1 and 3 and for case 2.
            Dim Hnt2I As Integer = 2
            If Sendan(J, K, i).HNT2 <= 1.0# Then
                Hnt2I = 1
            Else
                Hnt2I = 0
            End If
            Sendan(J, K, i).HNT2I = Hnt2I
            Sendan(J, K, i).Vcd07 = Vcd07   '2008.03.22
            Sendan(J, K, i).Vpd = Vpd
            Sendan(J, K, i).Hnt3I = Sw1
            Sendan(J, K, i).Zwd = Zwd
            Sendan(J, K, i).Hnt4I = Sw2

        Next i
    End Function

    ''' <summary>
    ''' Bending capacity check for the GB2 moment cases 1 and 3, plus the axial check of the
    ''' openings (L 43–46). It returns 1 when all ratios are at most 1 and -1 otherwise; it also
    ''' returns 1 when no steel area is found, after showing the message.
    ''' </summary>
    Function Get_Mud1(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, _
                        ByVal Kin1 As Integer, ByVal Kin2 As Integer, ByVal HT_Sw As Integer) As Integer
        Dim As0, Pv, Gwyd, Gck1, gb_i1 As Double
        Dim S4 As Integer
        Dim GbC, GbS As Double
        Dim Gm1b, ty As Double
        Dim gb_i3 As Double
        Dim Gm3b As Double
        Dim Gm1iTid, Gm3iTid, Gm1p, Gm3p, Vck1 As Double
        Dim As02, Nud1 As Double

        Get_Mud1 = 1

        GbS = GmM.t(1)      '引張鉄筋
        GbC = GmM.C(1)

        Gm1iTid = GmB.SuMa(1)

        Gm3iTid = GmB.SuMa(3)

        Gm1p = GmI.SuEtc
        Gm1p = GBI(J, K, L, HT_Sw)
        Gm3p = GmI.SuJi

        '許容応力度
        Gwyd = funMarume(Fyk / GbS, 0.1, 0)
        Gck1 = funMarume(FCK / GbC, 0.1, 0)

        Vck1 = funMarume(17 * 100 * Gck1, 1, 0)

        S4 = 0                                             'スターラップの有無
        S4 = 1                                              'スターラップの有無

        ' GB2 is multiplied by 1e6 so that it is on the same scale as gb_i1, which is built from
        ' As0 (per 1000 mm), Gwyd and ty in mm.
        Gm1b = HensuCal.GB2(J, K, L, 1, HT_Sw) * 1000000.0#
        ty = Hensu寸法潮位.YKA(J, K, L, HT_Sw) * 10
        If (STA(J, K, L, HT_Sw) And &H2) = &H2 Then
            As0 = funMarume(Get_Tek(Kin1, Kin2, TekSw) * 0.5, 1.0#, 0)
        Else
            As0 = funMarume(Get_Tek(Kin1, Kin2, TekSw), 1.0#, 0)
        End If
        If As0 = 0 Then
            MsgBox("鉄筋量を求められませんでした。Get_Mud1()")
            Exit Function
        End If

        Pv = funMarume(As0 / (1000 * ty), 0.00001, 0)

        ' Capacity As·fyd·d·(1 − p·fyd/(1.7·fcd))/γb. Example: As0 = 1500, Gwyd = 300, ty = 500,
        ' Pv = 0.003, Gck1 = 20 and γb = 1.1 give 0.003/1.7·15 = 0.02647, so
        ' 225,000,000·0.97353/1.1 ≈ 199,131,000, which SDT stores as 199.131.
        gb_i1 = As0 * Gwyd * ty * (1 - (Pv / 1.7 * (Gwyd / Gck1))) / Gm1iTid   '2007.11.27追加

        HensuCal.HKK1(J, K, L, HT_Sw) = Kin1
        HensuCal.HKK2(J, K, L, HT_Sw) = Kin2

        ' A second bar (HKK2 ≥ 0.1) halves the stored pitch, and the STA bit &H2 doubles it again,
        ' matching the halved area above.
        If HensuCal.HKK2(J, K, L, HT_Sw) >= 0.1 Then
            HKP(J, K, L, HT_Sw) = TekPit / 2.0#    '鉄筋ピッチを半分として計算する
        Else
            HKP(J, K, L, HT_Sw) = TekPit
        End If
        If (STA(J, K, L, HT_Sw) And &H2) = &H2 Then
            HKP(J, K, L, HT_Sw) = HKP(J, K, L, HT_Sw) * 2
        End If

        TKR(J, K, L, HT_Sw) = funMarume(As0 * 0.01, 0.01, 0)


        SDT(J, K, L, 1, HT_Sw) = funMarume(gb_i1 * 0.000001, 0.001, 0)       '主鉄筋（現行）
        ' Ratio γi·Md/Mud; a value above 1 makes the function return -1.
        HNT(J, K, L, 1, HT_Sw) = funMarume(Gm1p * Gm1b / gb_i1, 0.01, 0)       '主鉄筋（現行）
        If HNT(J, K, L, 1, HT_Sw) > 1.0# Then
            Get_Mud1 = -1
        End If

        If S4 = 1 Then
            Gm3b = HensuCal.GB2(J, K, L, 3, HT_Sw) * 1000000.0#
            gb_i3 = As0 * Gwyd * ty * (1 - (Pv / 1.7 * (Gwyd / Gck1))) / Gm3iTid   '2007.11.27追加

            SDT(J, K, L, 3, HT_Sw) = funMarume(gb_i3 * 0.000001, 0.001, 0)       'スターラップ（現行）

            HNT(J, K, L, 3, HT_Sw) = funMarume(Gm3p * Gm3b / gb_i3, 0.01, 0)       'スターラップ（現行）
            If HNT(J, K, L, 3, HT_Sw) > 1.0# Then
                Get_Mud1 = -1
            End If
        End If
        '放水路
        If L >= 43 And L <= 46 Then

            ' NukeR is indexed by L − 42, so L 43–46 map to entries 1–4.
            As02 = NukeR(L - 42).Td * 1000         '厚さ

            Nud1 = Gwyd * As0 / NukeR(L - 42).Gb

            NukeR(L - 42).HNT = funMarume(NukeR(L - 42).Gi * As02 / Nud1, 0.001, 0)
            ' For L = 44 or 46 with J ≠ 1 and NukeRSw = 1, the ratio is stored but cannot fail the
            ' check; Chk_米Sw1 uses the same exemption.
            If (L = 44 Or L = 46) And J <> 1 And NukeRSw = 1 Then
            ElseIf NukeR(L - 42).HNT > 1.0 Then
                Get_Mud1 = -1
            End If

            NukeR(L - 42).Nud = funMarume(Nud1 / 1000, 0.001, 0)
        End If

        'スラブの時のせん断も求める
        If L = 0 Then
            ' Shear results are only produced for the slab, with the steel grade taken from
            ' Hokyou(K).Kin, and the return value is not used.
            Get_Vyd1(J, K, L, Kin1, Kin2, HensuCal.Hokyou(K).Kin)       'スラブの時に求める  2008.03.21変更
        End If

    End Function

    Function Get_W1(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, _
                ByVal Kin1 As Integer, ByVal Kin2 As Integer, ByVal HT_Sw As Integer) As Integer

        '********************************************************************
        '*      概要：使用する変数LX = Kin1 主筋DX= Kin2 であり断面厚TI、Eb、Ei
        '         TKR(i, j, k, kan)は全ての鉄筋量を格納（Asの合計量）
        '   名称   ：2本以上出入りする鉄筋に対応 2005.08.24
        '********************************************************************

        Dim yp, S2, S3, S4 As Double
        Dim Asp As Integer
        Dim su, W2, M1, Asd, myd, xn, n As Double
        Dim Phi As Double
        Dim Ratio As Double
        Dim XNS, Static_M As Double
        Dim Zn As Double
        Dim ichi As Double
        Dim GmC2 As Double
        Dim Nx As Integer

        Get_W1 = 1   'おかしいチェック用 0で正常　-1　で異常

        Ratio = 1

        ' n is the ratio Es/Ec, used in the neutral axis formula below.
        n = Es / Ec
        n = funMarume(n, 0.1, 0)

        ' In this branch S3 = 15/(fck/γc + 20) + 0.7, e.g. 24/1.3 = 18.46 gives 15/38.46 + 0.7 ≈
        ' 1.09 unless K2Sw supplies K2Value. S4 = 5(N+2)/(7N+8), e.g. N = 2 gives 20/22 ≈ 0.909.
        If 示方Sw = 2 Or K2007Sw = 1 Then           '2005B
            Ratio = Nisen2.K1
            GmC2 = GmM.C(2)
            S3 = 15 / (FCK / GmC2 + 20) + 0.7           '許容値を示方書より読み込む
            If K2Sw = 1 Then
                S3 = K2Value
            End If

            Nx = CInt(Nisen2.N_)
            S4 = (5 * (Nx + 2)) / (7 * Nx + 8)
        End If

        ' S2 is chosen by the range L falls in, with even and odd L picking the two array entries;
        ' L from 33 to 42 and from 47 to 50 leaves S2 at 0.
        If L = 0 Then       'スラブメニュー用
            S2 = EφF
        ElseIf L >= 1 And L <= 32 Then
            If L Mod 2 = 0 Then
                S2 = EφS(0)
            Else
                S2 = EφS(1)
            End If
        ElseIf L >= 51 Then
            If L Mod 2 = 0 Then
                S2 = EφT(0)
            Else
                S2 = EφT(1)
            End If
        ElseIf L >= 43 And L <= 46 Then
            S2 = EφK
        End If

        ' Index 2 selects the GB2 moment used for the crack check.
        Asp = 2          '鉄筋量の種類

        If (STA(J, K, L, HT_Sw) And &H2) = &H2 Then
            Asd = funMarume(Get_Tek(Kin1, Kin2, TekSw) * 0.5, 1.0#, 0)
        Else
            Asd = funMarume(Get_Tek(Kin1, Kin2, TekSw), 1.0#, 0)
        End If
        If Asd = 0 Then
            MsgBox("鉄筋量を求められませんでした。Get_W1")
            Exit Function
        End If

        ' The pitch is converted to mm and halved when a second bar is present, the same rule
        ' Get_Mud1 applies to HKP.
        If Kin2 >= 0.1 Then
            ichi = TekPit / 2.0# * 10         'mm単位に変換      '鉄筋の中心間隔 mm
        Else
            ichi = TekPit * 10         'mm単位に変換      '鉄筋の中心間隔 mm
        End If

        If (STA(J, K, L, HT_Sw) And &H2) = &H2 Then
            ichi = ichi * 2
        End If

        M1 = HensuCal.GB2(J, K, L, Asp, HT_Sw) * 1000000

        yp = Hensu寸法潮位.YKA(J, K, L, HT_Sw) * 10        'mm単位に変換

        xn = funMarume(Asd / (1000 * yp), 0.00001, 0)            '引張鉄筋比
        ' Neutral axis ratio k = √(2np + (np)²) − np and lever arm ratio j = 1 − k/3. With n = 8
        ' and p = 0.003: np = 0.024, √0.048576 = 0.2204, k = 0.1964, j = 0.9345.
        XNS = funMarume(((2 * n * xn + (n * xn) ^ 2) ^ 0.5 - n * xn), 0.00001, 0)     '2008.03.12 中立軸
        Static_M = funMarume(1 - XNS / 3, 0.00001, 0)       '2008.03.12


        ' Steel stress M/(As·j·d), stored in Zse and checked by Get_σG1 in the 2005B case.
        Zn = funMarume(M1 / (Asd * Static_M * yp), 0.001, 0)


        ' Cover in mm: for the slab it is read from gKaburi (×1000) when CSw = 1, otherwise fixed
        ' at 70; for other members it is CCC × 10.
        If L = 0 Then
            If CSw = 1 Then
                If J = 1 Then
                    su = Hensu寸法潮位.gKaburi.FuUp * 100 * 10
                Else
                    su = Hensu寸法潮位.gKaburi.FuDn * 100 * 10
                End If
            Else
                su = 70
            End If
        Else
            su = CCC(L, HT_Sw) * 10
        End If

        ' The diameter of Kin2 is used when Kin2 is nonzero and smaller than Kin1; otherwise the
        ' diameter of Kin1 is used.
        If Kin1 > Kin2 And Kin2 <> 0 Then
            Phi = Get_Φ(Kin2)
        Else
            Phi = Get_Φ(Kin1)
        End If

        ' The 2005B branch multiplies the same width formula by 1.1·S3·S4.
        If 示方Sw = 2 Or K2007Sw = 1 Then           '2005B
            myd = 1.1 * Ratio * S3 * S4 * (4 * su + 0.7 * (ichi - Phi)) * (Zn / (Es * 1000) + S2)
        Else
            myd = Ratio * (4 * su + 0.7 * (ichi - Phi)) * (Zn / (Es * 1000) + S2)
        End If

        ' The limit uses the cover capped at 100 mm.
        W2 = Get_Wlim(L) * Math.Min(su, 100)

        HensuCal.HKK1(J, K, L, HT_Sw) = Kin1
        HensuCal.HKK2(J, K, L, HT_Sw) = Kin2
        HKP(J, K, L, HT_Sw) = funMarume(ichi * 0.1, 0.1, 0)
        TKR(J, K, L, HT_Sw) = funMarume(Asd * 0.01, 0.01, 0)
        Zse(J, K, L, HT_Sw) = funMarume(Zn, 0.001, 0)
        ' WWW and WL are both scaled by 0.1, so the comparison below is unaffected by the scale.
        WWW(J, K, L, HT_Sw) = funMarume(myd * 0.1, 0.0001, 0)
        WL(L, HT_Sw) = funMarume(W2 * 0.1, 0.0001, 0)

        PPW(J, K, L, HT_Sw) = xn

        If WWW(J, K, L, HT_Sw) > WL(L, HT_Sw) Then
            Get_W1 = -1
        End If
        '2005B
        If K2007Sw = 1 And 設計Sw = 1 Then
            ' The stress check only runs when K2007Sw = 1 and 設計Sw = 1.
            If Get_σG1(J, K, L, Kin1, Kin2, HT_Sw) > 1.0# Then
                Get_W1 = -1
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns 1 when the largest serviceability ratio C2 (crack width, concrete stress, 0.7 × the
    ''' stirrup shear ratio) exceeds the largest strength ratio C1, provided one of them reaches
    ''' 0.001. For example, C1 = 0.8 and C2 = 0.9 give 1.
    ''' </summary>
    Function Chk_米Sw1(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, ByVal KanSw As Integer) As Integer
        Dim C1, C2 As Double

        C1 = 0.0#
        C2 = 0.0#
        Chk_米Sw1 = 0

        'ひび割れ制限値の計算
        If L = 0 Then
            If CSw = 1 Then
                If J = 1 Then
                    ' The slab limit is recomputed here from the cover; FuUp·100 equals Get_W1's
                    ' su·0.1 scaling, and 0.07·100 equals 70 mm × 0.1.
                    WL(L, KanSw) = Get_Wlim(L) * Hensu寸法潮位.gKaburi.FuUp * 100
                Else
                    WL(L, KanSw) = Get_Wlim(L) * Hensu寸法潮位.gKaburi.FuDn * 100
                End If
            Else
                WL(L, KanSw) = Get_Wlim(L) * 0.07 * 100
            End If
        End If


        ' C1 starts at 0, so negative ratios never raise it.
        If C1 < HNT(J, K, L, 1, KanSw) Then
            C1 = HNT(J, K, L, 1, KanSw)
        End If
        If C1 < HNT(J, K, L, 3, KanSw) Then
            C1 = HNT(J, K, L, 3, KanSw)
        End If
        If L >= 43 And L <= 46 Then
            If (L = 44 Or L = 46) And J <> 1 And NukeRSw = 1 Then
            Else
                If C1 < NukeR(L - 42).HNT Then
                    C1 = NukeR(L - 42).HNT
                End If
            End If
        End If
        If L = 0 Then
            If C1 < Sendan(J, K, 1).HNT2 Then           '2008.08.22
                C1 = Sendan(J, K, 1).HNT2
            End If
            If C1 < Sendan(J, K, 3).HNT2 Then
                C1 = Sendan(J, K, 3).HNT2
            End If
        End If
        If C2 < WWW(J, K, L, KanSw) / WL(L, KanSw) Then
            C2 = WWW(J, K, L, KanSw) / WL(L, KanSw)
        End If
        ' Concrete stress is measured against 0.4·FCK.
        If C2 < GiGc(J, K, L, KanSw) / (0.4# * FCK) Then
            C2 = GiGc(J, K, L, KanSw) / (0.4# * FCK)
        End If
        If L = 0 Then
            If C2 < Sendan(J, K, 2).HNT2 * 0.7 Then
                C2 = Sendan(J, K, 2).HNT2 * 0.7
            End If
        End If

        If C1 >= 0.001 Or C2 >= 0.001 Then
            If C1 < C2 Then
                Chk_米Sw1 = 1
            End If
        End If

    End Function
    Function Get_Φ2(ByVal K1 As Integer, ByVal K2 As Integer, ByVal Sw As Integer) As Double
        Dim I As Integer

        If Sw = 3 Or K2 < 0.1 Then
            I = K1
        ElseIf K1 < K2 Then
            If Sw = 1 Then
                I = K1
            ElseIf Sw = 2 Then
                I = K2
            End If
        Else
            If Sw = 1 Then
                I = K2
            ElseIf Sw = 2 Then
                I = K1
            End If
        End If
        Get_Φ2 = Get_Φ(I)
    End Function


    ''' <summary>
    ''' Repeats the opening check of Get_Mud1 for a given area in cm² (×100 to mm²), and L must lie
    ''' in 43–46. Unlike Get_Mud1, it rounds Nud at step 0.01 and applies no exemption.
    ''' </summary>
    Function Get_GNuke1(ByVal L As Integer, ByVal Ascm2 As Double) As Object
        Dim gwyd, kjd, asb, Nud1 As Double

        gwyd = GmM.t(1)                            '鉄筋

        asb = NukeR(L - 42).Td * 1000                 '厚さ
        kjd = Ascm2 * 100

        Nud1 = funMarume(Fyk / gwyd, 0.1, 0) * kjd / NukeR(L - 42).Gb

        NukeR(L - 42).HNT = funMarume(NukeR(L - 42).Gi * asb / Nud1, 0.001, 0)

        NukeR(L - 42).Nud = funMarume(Nud1 / 1000, 0.01, 0)

    End Function

End Module
