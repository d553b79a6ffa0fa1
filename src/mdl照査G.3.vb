' Sizes and checks tensile reinforcement for one member selection L (0, 1–32, 43–46, or 51 and up)
' over a grid of key-moment and load-case pairs. Get_Mud solves a quadratic for the steel area
' each factored moment needs. It picks a bar arrangement through MdlEtc.Get_As and writes the
' adopted area, bar numbers, pitch, resistance and ratio into the HensuCal and MdlCalPara arrays.
' Get_W reads those same arrays back and computes crack width; when the width or the Get_σG1
' stress test fails, it steps up to larger arrangements until the checks pass, so those arrays
' must already hold values for that L. Get_Φ, Get_Wlim and Get_σG1 supply the bar diameter, the
' width-limit factor and a concrete stress check, and both main functions return 0 on success or
' -1 when the user stops or no area can be solved.
Partial Module mdl照査G

    ''' <summary>
    ''' With KSw = 1 bars are chosen from the required area; any other KSw reuses the area already
    ''' stored in TKR. KanSw picks the Futype row when L = 0 and, for L of 51 and up, becomes the
    ''' last index of every result written.
    ''' </summary>
    Function Get_Mud(ByVal KSw As Integer, ByVal L As Integer, ByVal KanSw As Integer) As Integer

        '   鉄筋量
        '   KSw = 0:幅検討 1:鉄筋量照査

        Dim F As Double, ＦＣ As Double
        Dim Lmin As Integer, Lmax As Integer, KIN As Integer
        Dim Jd As Double

        Dim I As Integer, J As Integer
        Dim YKA As Double, H As Double, Czi As Double, PEX1 As Double, Jd2 As Double, JdM As Double, MUd As Double

        Dim Gt As Double = HensuG.GmM.t(1)
        Dim Gc As Double = HensuG.GmM.C(1)
        Dim Gb1 As Double = HensuG.GmB.SuMa(1)
        Dim Gb3 As Double = HensuG.GmB.SuMa(3)
        Dim C285 As Double
        Dim GiJi As Double = HensuG.GmI.SuJi

        ' Fyk and FCK are divided by the factors GmM.t(1) and GmM.C(1) and rounded to 0.1; H =
        ' 1700·ＦＣ is the coefficient used in the quadratic below, e.g. ＦＣ = 20 gives H = 34000.
        F = Marume.funMarume(mdl変数IO設計条件外力.Fyk / Gt, 0.1, 0)
        ＦＣ = Marume.funMarume(mdl変数IO設計条件外力.FCK / Gc, 0.1, 0)
        H = Marume.funMarume(1700 * ＦＣ, 1, 0)


        If L = 0 Then                                               '全部（関係なし）
            Lmax = 2
            If (Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1) And (Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1) Then
                KIN = 1
                Lmin = 2
            ElseIf Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1 Then
                KIN = 1
                Lmin = 1
            ElseIf Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1 Then
                KIN = 2
                Lmin = 2
            End If
        ElseIf L >= 1 And L <= 32 Then                              '主　桁
            Lmax = mdl変数IO設計条件外力.MomentVN + 1
            Lmin = 5
            KIN = 1
        ElseIf L >= 43 And L <= 46 Then
            Lmax = mdl変数IO設計条件外力.MomentVN + 1
            Lmin = 3
            KIN = 1
        ElseIf L >= 51 Then '供用時
            Lmax = 5
            Lmin = 3
            KIN = 1
        End If

        Dim KKW As Integer

        Dim U1 As Double, u2 As Double, MB As Double

        Dim sNudHosyuu As Integer = 0
        ' Only L of 51 and up keep results separately per KanSw; every other L writes to index 0.
        If L >= 51 Then sNudHosyuu = KanSw


        Dim KU As Integer
        Dim Asd As Double

        '###20130724###
        '要求二次鉄筋 追加計算

        Asd = 0

        ' For L 43–46 an extra required area Asd from the tension Td of NukeR(L - 42) is computed
        ' first. Jyou 1 and 2 pair SuMa(1) with SuEizoku or SuHendou, and any other value pairs
        ' SuJi with SuMa(3); the stored Gi and Gb are reused for the capacity ratio below.
        If (L >= 43 And L <= 46) Then
            If (HensuC.NukeR(L - 42).Jyou = 1) Then
                HensuC.NukeR(L - 42).Gi = HensuG.GmI.SuEizoku
                HensuC.NukeR(L - 42).Gb = HensuG.GmB.SuMa(1)
            ElseIf (HensuC.NukeR(L - 42).Jyou = 2) Then
                HensuC.NukeR(L - 42).Gi = HensuG.GmI.SuHendou
                HensuC.NukeR(L - 42).Gb = HensuG.GmB.SuMa(1)
            Else
                HensuC.NukeR(L - 42).Gi = HensuG.GmI.SuJi
                HensuC.NukeR(L - 42).Gb = HensuG.GmB.SuMa(3)
            End If

            Dim Td1 As Double = HensuC.NukeR(L - 42).Td * 1000
            ' Asd = Td1·Gb·Gi/F rounded to 1, e.g. Td1 = 200000, Gb = Gi = 1.0 and F = 300 give
            ' about 667.
            Asd = Marume.funMarume(Td1 * HensuC.NukeR(L - 42).Gb * HensuC.NukeR(L - 42).Gi / F, 1, 0)
            KU = MdlEtc.Get_As(Asd, mdl変数IO設計条件外力.TekSw, 0)

            ' A zero from Get_As means no arrangement was found for the area. Answering No stops
            ' the run with -1; otherwise the arrangement for the Get_Tek area of the Soe(KMax)
            ' pair is used.
            If KU = 0 Then
                If MdlEtc.TOM("断面破壊" & HensuForm.M10(L) & "抜け出し計算") = vbNo Then
                    Get_Mud = -1 : Exit Function
                Else
                    KU = MdlEtc.Get_As(mdl照査K.Get_Tek(mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax), mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax), mdl変数IO設計条件外力.TekSw), mdl変数IO設計条件外力.TekSw, 0)
                End If
            End If

            ' Jd here is the tensile capacity F·S/Gb of the adopted bars, and HNT = Gi·Td1/Jd is
            ' the demand-to-capacity ratio, close to or below 1 when the adopted area is at least
            ' Asd.
            Dim Tekkin1 As Double = Marume.funMarume(Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).S, 1, 0)
            Jd = F * Tekkin1 / HensuC.NukeR(L - 42).Gb
            HensuC.NukeR(L - 42).HNT = Marume.funMarume(HensuC.NukeR(L - 42).Gi * Td1 / Jd, 0.001, 0)

            HensuC.NukeR(L - 42).Nud = Marume.funMarume(Jd / 1000, 0.001, 0)
            HensuC.NukeR(L - 42).Asn = Marume.funMarume(Asd / 100, 0.01, 0)
        End If

        KKW = 0

        ' KKW becomes 1 if any component-3 moment of GB2 in the loop range exceeds 0.00001 in
        ' size. Only then is the second required area MB, using Gb3 and GiJi, computed and stored.
        For I = 1 To Lmax
            For J = KIN To Lmin
                If Math.Abs(HensuCal.GB2(I, J, L, 3, sNudHosyuu)) > 0.00001 Then
                    KKW = 1
                End If
            Next J
        Next I


        For I = 1 To Lmax                           'KEY MOMENT
            For J = KIN To Lmin                     'NO.I MOMENT

                U1 = 0
                MUd = 0
                MB = 0

                If (L >= 43 And L <= 46) Then
                    If ((L = 44 Or L = 46) And I <> 1 And mdl変数IO設計条件外力.NukeRSw = 1) Then
                        U1 = 0
                    Else
                        U1 = Asd
                    End If
                End If

                ' The effective height and the component-1 moment are scaled by 10 and 10^6 before
                ' they enter the formulas.
                YKA = Hensu寸法潮位.YKA(I, J, L, sNudHosyuu) * 10
                Czi = HensuCal.GB2(I, J, L, 1, sNudHosyuu) * 10 ^ 6
                C285 = HensuG.GmI.SuHendou


                ' C285 is the factor applied to Czi. For L 43–46 it is SuHendou, and for L from 1
                ' to 42 or 47 to 50 it is read from GBI. For L = 0 or 51 and up it is SuEizoku
                ' when 係防Sw = 1 and ZoK starts with 永, else SuHendou, and the choice is written
                ' back to GBI. With 係防Sw = 1 the outcome is the same whatever KeiExtendSw holds.
                If mdl変数IO設計条件外力.係防Sw = 1 And mdl変数IO設計条件外力.KeiExtendSw = 1 Then
                    If (L >= 43 And L <= 46) Then              'NUKERNODE
                        C285 = HensuG.GmI.SuHendou
                        HensuCal.GBI(I, J, L, sNudHosyuu) = C285
                    ElseIf L = 0 Or L >= 51 Then
                        If Left(HensuCal.ZoK(I, J, L, 1, sNudHosyuu), 1) = "永" Then
                            C285 = HensuG.GmI.SuEizoku
                        Else
                            C285 = HensuG.GmI.SuHendou
                        End If
                        HensuCal.GBI(I, J, L, sNudHosyuu) = C285
                    Else
                        C285 = HensuCal.GBI(I, J, L, sNudHosyuu)
                    End If
                ElseIf mdl変数IO設計条件外力.係防Sw = 1 Then
                    If (L >= 43 And L <= 46) Then              'NUKERNODE
                        C285 = HensuG.GmI.SuHendou
                        HensuCal.GBI(I, J, L, sNudHosyuu) = C285
                    ElseIf L = 0 Or L >= 51 Then
                        If Left(HensuCal.ZoK(I, J, L, 1, sNudHosyuu), 1) = "永" Then
                            C285 = HensuG.GmI.SuEizoku
                        Else
                            C285 = HensuG.GmI.SuHendou
                        End If
                        HensuCal.GBI(I, J, L, sNudHosyuu) = C285
                    Else
                        C285 = HensuCal.GBI(I, J, L, sNudHosyuu)
                    End If
                Else
                    If (L >= 43 And L <= 46) Then              'NUKERNODE
                        C285 = HensuG.GmI.SuHendou
                        HensuCal.GBI(I, J, L, sNudHosyuu) = C285
                    ElseIf L = 0 Or L >= 51 Then
                        C285 = HensuG.GmI.SuHendou
                        HensuCal.GBI(I, J, L, sNudHosyuu) = C285
                    Else
                        C285 = HensuCal.GBI(I, J, L, sNudHosyuu)
                    End If
                End If


                ' MUd is the smaller root of (F²/H)·As² − F·YKA·As + Gb1·C285·Czi = 0, the area at
                ' which the resisting expression JdM below equals C285·Czi. A negative value under
                ' the root means no such area exists, and the run ends with -1. Example: H =
                ' 34000, F = 300, YKA = 500 and Gb1·C285·Czi = 10^8 give a root of about 675.
                If Math.Pow(YKA, 2) - 4 * Gb1 * C285 * Czi / H < 0 Then
                    Get_Mud = -1 : MsgBox("鉄筋量オーバー計算を終了します(ルート内が負)!", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question) : Exit Function
                End If

                '計算時の常時のモーメント照査
                MUd = Marume.funMarume(H * (YKA - (Math.Pow(YKA, 2) - 4 * Gb1 * C285 * Czi / H) ^ 0.5) / (2 * F), 1, 0)

                ' U1 ends as the largest of Asd, MUd and MB for this pair; that is the area handed
                ' to Get_As.
                If MUd > U1 Then
                    U1 = MUd
                End If

                If KKW = 1 Then
                    u2 = HensuCal.GB2(I, J, L, 3, sNudHosyuu) * 10 ^ 6

                    If Math.Pow(YKA, 2) - 4 * Gb3 * GiJi * u2 / H < 0 Then
                        Get_Mud = -1 : MsgBox("鉄筋量オーバー計算を終了します(ルート内が負)!", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question) : Exit Function
                    End If

                    ' Same root as MUd, but with Gb3, GiJi and the component-3 moment u2.
                    MB = Marume.funMarume(H * (YKA - (Math.Pow(YKA, 2) - 4 * Gb3 * GiJi * u2 / H) ^ 0.5) / (2 * F), 1, 0)

                    If U1 < MB Then
                        U1 = MB
                    End If
                End If

                ' With KSw = 1 the adopted area goes to TKR times 0.01 and the bar numbers to HKK1
                ' and HKK2. Otherwise the area is read back from TKR times 100, so an earlier KSw
                ' = 1 run or Get_W must have filled it.
                If KSw = 1 Then
                    KU = MdlEtc.Get_As(U1, mdl変数IO設計条件外力.TekSw, 0)                '曲げモーメントから要求鉄筋量

                    If KU = 0 Then
                        If MdlEtc.TOM("断面破壊" & HensuForm.M10(L) & "曲げ") = vbNo Then
                            Get_Mud = -1 : Exit Function
                        Else
                            KU = MdlEtc.Get_As(mdl照査K.Get_Tek(mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax), mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax), mdl変数IO設計条件外力.TekSw), mdl変数IO設計条件外力.TekSw, 0)
                        End If
                    End If

                    Jd = Marume.funMarume(Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).S, 1, 0)          '採用鉄筋
                    HensuCal.TKR(I, J, L, sNudHosyuu) = Marume.funMarume(Jd * 0.01, 0.01, 0)
                    HensuCal.HKK1(I, J, L, sNudHosyuu) = Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).K(1)
                    HensuCal.HKK2(I, J, L, sNudHosyuu) = Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).K(2)

                Else
                    Jd = HensuCal.TKR(I, J, L, sNudHosyuu) * 100
                End If

                ' PEX1 is the steel ratio As/(1000·YKA). JdM and Jd2 are the resisting values of
                ' the adopted area divided by Gb1 and by Gb3; their ratios to the factored moments
                ' go to HNT components 1 and 3.
                PEX1 = Marume.funMarume(Jd / (1000 * YKA), 0.00001, 0)                             '引っ張り側鉄筋比
                JdM = Jd * F * YKA * (1 - PEX1 / 1.7 * (F / ＦＣ)) / Gb1

                If KKW = 1 Then
                    Jd2 = Jd * F * YKA * (1 - PEX1 / 1.7 * (F / ＦＣ)) / Gb3
                End If

                ' HTR component 1 stores MUd, the area from the component-1 moment alone, not the
                ' governing U1.
                HensuCal.HTR(I, J, L, 1, sNudHosyuu) = Marume.funMarume(MUd * 0.01, 0.01, 0)

                ' The pitch is half of TekPit when a second bar number is present and TekPit
                ' otherwise, and it is doubled when bit value 2 of STA is set.
                If HensuCal.HKK2(I, J, L, sNudHosyuu) >= 0.1 Then
                    MdlCalPara.HKP(I, J, L, sNudHosyuu) = mdl変数IO設計条件外力.TekPit / 2                 '新型1段の場合
                Else
                    MdlCalPara.HKP(I, J, L, sNudHosyuu) = mdl変数IO設計条件外力.TekPit                  '旧型 or 新型2段
                End If

                If (HensuForm.STA(I, J, L, sNudHosyuu) And 2) = 2 Then MdlCalPara.HKP(I, J, L, sNudHosyuu) = MdlCalPara.HKP(I, J, L, sNudHosyuu) * 2

                ' SDT keeps JdM scaled by 10^-6, and HNT keeps the ratio C285·Czi/JdM rounded to
                ' 0.01.
                HensuCal.SDT(I, J, L, 1, sNudHosyuu) = Marume.funMarume(JdM * 0.000001, 0.001, 0)
                HensuCal.HNT(I, J, L, 1, sNudHosyuu) = Marume.funMarume(C285 * Czi / JdM, 0.01, 0)

                If KKW = 1 Then
                    HensuCal.HTR(I, J, L, 3, sNudHosyuu) = Marume.funMarume(MB * 0.01, 0.01, 0)
                    HensuCal.SDT(I, J, L, 3, sNudHosyuu) = Marume.funMarume(Jd2 * 0.000001, 0.001, 0)
                    HensuCal.HNT(I, J, L, 3, sNudHosyuu) = Marume.funMarume(GiJi * u2 / Jd2, 0.01, 0)
                End If


                '作用
                If L = 0 Then
                    Get_Vyd1(I, J, L, HensuCal.HKK1(I, J, L, sNudHosyuu), HensuCal.HKK2(I, J, L, sNudHosyuu), HensuCal.Hokyou(J).Kin)
                End If

            Next J
        Next I

        Get_Mud = 0

    End Function


    ''' <summary>
    ''' Returns 0 after storing width results for every pair, or -1 if the user stops. KSw = 2
    ''' evaluates the stored arrangement once and runs the extra checks without enlarging it; KSw =
    ''' 1 enlarges bars as needed and records in STA whether it did, and other values enlarge
    ''' without touching STA.
    ''' </summary>
    Function Get_W(ByVal KSw As Integer, ByVal L As Integer, ByVal KanSw As Integer) As Integer
        'ひび割れ幅のチェック

        Dim KIN1 As Integer, KIN2 As Integer
        Dim YKA As Double
        Dim Sigma_a As Double, Sigma_tmax As Double
        Dim KR1 As Double, JdB As Double, SG2 As Double, P2a As Double, JjjA As Double
        Dim WW As Double, WwW As Double

        Dim K As Integer, J As Integer, K2 As Integer
        Dim E0 As Double
        Dim Kd As Integer
        Dim Mue As Double
        Dim Es As Double, C As Double, EF As Double
        Dim K1DUM As Double = 1                             'K1

        Dim KankSw As Integer
        Dim HKK1 As Integer, HKK2 As Integer
        Dim HEA As Double, MX As Double
        Dim KU As Integer, TS As Integer, MaxSw As Integer


        ' Es is reused to hold the ratio of the two moduli rounded to 0.1; the width formula still
        ' reads the modulus itself from mdl変数IO設計条件外力.Es.
        Es = mdl変数IO設計条件外力.Es / mdl変数IO設計条件外力.Ec

        Es = Marume.funMarume(Es, 0.1, 0)

        ' When 示方Sw = 2 or K2007Sw = 1, the width formula gains the factors E0 and Mue. E0 =
        ' 15/(FCK/C + 20) + 0.7 unless K2Sw = 1 replaces it with K2Value, e.g. FCK/C = 30 gives
        ' 1.0. Mue = 5(Kd + 2)/(7Kd + 8), so Kd = 1 gives 1.0 and Kd = 2 about 0.909.
        If Hensu.示方Sw = 2 Or Hensu.K2007Sw = 1 Then

            K1DUM = Hensu.Nisen2.K1
            C = HensuG.GmM.C(2)

            E0 = 15 / (mdl変数IO設計条件外力.FCK / C + 20) + 0.7

            If mdl変数IO設計条件外力.K2Sw = 1 Then
                E0 = mdl変数IO設計条件外力.K2Value
            End If

            Kd = Hensu.Nisen2.N_

            Mue = 5 * (Kd + 2) / (7 * Kd + 8)

        End If

        ' EF, the strain term added to the steel strain, depends on L: index 0 for even and 1 for
        ' odd L within 1–32 and 51 and up. The ranges do not overlap, so the order of the tests
        ' does not matter.
        If L = 0 Then                  '要求性能Ⅰ
            EF = mdl変数IO設計条件外力.EφF

        ElseIf L >= 1 And L <= 32 Then '主　桁
            If L Mod 2 = 0 Then
                EF = mdl変数IO設計条件外力.EφS(0)  '外側
            Else
                EF = mdl変数IO設計条件外力.EφS(1)  '内側
            End If

        ElseIf L >= 51 Then           '供用時
            If L Mod 2 = 0 Then
                EF = mdl変数IO設計条件外力.EφT(0)  '外側
            Else
                EF = mdl変数IO設計条件外力.EφT(1)  '内側
            End If

        ElseIf L >= 43 And L <= 46 Then
            EF = mdl変数IO設計条件外力.EφK

        End If


        KankSw = 0
        If L >= 51 Then
            KankSw = KanSw
        End If

        'LOAD COMBINATION

        'ico=2とする
        Dim Ico As Integer = 2


        ' Same loop bounds as Get_Mud, so both functions visit the same pairs.
        If L = 0 Then                                               '全部（関係なし）
            K2 = 2
            If (Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1) And (Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1) Then
                KIN1 = 1
                KIN2 = 2
            ElseIf Hensu寸法潮位.gAtu.Futype(KanSw, 0) = 1 Then
                KIN1 = 1
                KIN2 = 1
            ElseIf Hensu寸法潮位.gAtu.Futype(KanSw, 1) = 1 Then
                KIN1 = 2
                KIN2 = 2
            End If
        ElseIf L >= 1 And L <= 32 Then                              '主　桁
            K2 = mdl変数IO設計条件外力.MomentVN + 1
            KIN2 = 5
            KIN1 = 1
        ElseIf L >= 43 And L <= 46 Then
            K2 = mdl変数IO設計条件外力.MomentVN + 1
            KIN2 = 3
            KIN1 = 1
        ElseIf L >= 51 Then                                         '供用時
            K2 = 5
            KIN2 = 3
            KIN1 = 1
        End If

        For K = 1 To K2                           'KEY MOMENT
            For J = KIN1 To KIN2                  'NO.I MOMENT

                ' Each pair starts from the area, bar numbers and pitch Get_Mud stored; MX is the
                ' pitch times 10.
                HEA = HensuCal.TKR(K, J, L, KankSw) * 100                                      '鉄筋量
                HKK1 = HensuCal.HKK1(K, J, L, KankSw)                                          '鉄筋番号
                HKK2 = HensuCal.HKK2(K, J, L, KankSw)                                          '鉄筋番号
                MX = MdlCalPara.HKP(K, J, L, KankSw) * 10                                       'Pitch
                TS = 0
                MaxSw = 0

                ' Each pass recomputes stress and width for the current arrangement. The loop
                ' exits when the width and extra checks pass, when KSw = 2, or on the pass after
                ' the largest arrangement was taken (MaxSw = 1).
                Do
                    JjjA = HensuCal.GB2(K, J, L, Ico, KankSw) * 10 ^ 6
                    YKA = Hensu寸法潮位.YKA(K, J, L, KankSw) * 10                              '有効高さ = d
                    SG2 = Marume.funMarume(HEA / (1000 * YKA), 0.00001, 0)
                    ' KR1 = √(2nρ + (nρ)²) − nρ and JdB = 1 − KR1/3 give the cracked-section
                    ' lever-arm factor, and Sigma_a = M/(As·JdB·d). Example: n = 7.0 and ρ = 0.005
                    ' give KR1 ≈ 0.232 and JdB ≈ 0.923.
                    KR1 = Marume.funMarume((2 * Es * SG2 + (Es * SG2) ^ 2) ^ 0.5 - Es * SG2, 0.00001, 0)
                    JdB = Marume.funMarume(1 - KR1 / 3, 0.00001, 0)
                    Sigma_a = Marume.funMarume(JjjA / (HEA * JdB * YKA), 0.001, 0)

                    ' For L = 0 with CSw = 1, P2a is FuUp for the first key moment and FuDn
                    ' otherwise, both times 1000. With any other CSw it is fixed at 70, and any
                    ' other L uses CCC(L, KankSw) times 10.
                    If L = 0 Then
                        If mdl変数IO設計条件外力.CSw = 1 Then
                            If K = 1 Then
                                P2a = Hensu寸法潮位.gKaburi.FuUp * 100 * 10
                            Else
                                P2a = Hensu寸法潮位.gKaburi.FuDn * 100 * 10
                            End If
                        Else
                            P2a = 70
                        End If
                    Else
                        P2a = HensuCal.CCC(L, KankSw) * 10
                    End If

                    ' The diameter subtracted from the pitch is that of the smaller bar number
                    ' when a second one is present, else that of HKK1.
                    If HKK1 > HKK2 And HKK2 <> 0 Then
                        Sigma_tmax = Get_Φ(HKK2)
                    Else
                        Sigma_tmax = Get_Φ(HKK1)
                    End If

                    If Hensu.示方Sw = 2 Or Hensu.K2007Sw = 1 Then
                        ' Width = K1·(4·P2a + 0.7·(pitch − diameter))·(Sigma_a/(Es·1000) + EF),
                        ' multiplied further by 1.1·E0·Mue under 示方Sw = 2 or K2007Sw = 1.
                        WW = 1.1 * K1DUM * E0 * Mue * (4 * P2a + 0.7 * (MX - Sigma_tmax)) * (Sigma_a / (mdl変数IO設計条件外力.Es * 1000) + EF)
                    Else
                        WW = K1DUM * (4 * P2a + 0.7 * (MX - Sigma_tmax)) * (Sigma_a / (mdl変数IO設計条件外力.Es * 1000) + EF)
                    End If
                    ' The limit is Get_Wlim(L) times P2a capped at 100, e.g. a factor of 0.005
                    ' gives 0.35 for P2a = 70 and 0.5 for any P2a of 100 or more.
                    WwW = Get_Wlim(L) * Math.Min(P2a, 100)

                    ' On this exit path the results of Get_ION1 and Get_σG1 are not tested, but
                    ' Get_σG1 still overwrites the bar, pitch, area and stress arrays for the
                    ' pair. Under 示方Sw = 2 both widths are rounded to 0.0001 on a tenth of their
                    ' value, i.e. to 0.001.
                    If KSw = 2 Or MaxSw = 1 Then
                        If Hensu.示方Sw = 2 Then
                            WW = Marume.funMarume(WW * 0.1, 0.0001, 0) * 10
                            WwW = Marume.funMarume(WwW * 0.1, 0.0001, 0) * 10
                            Get_ION1(K, J, L, WW, WwW, Sigma_a, P2a, KankSw)
                        End If
                        If Hensu.K2007Sw = 1 And mdl変数IO設計条件外力.設計Sw = 1 Then
                            Get_σG1(K, J, L, HKK1, HKK2, KankSw)
                        End If
                        Exit Do
                    End If

                    ' A passing width ends the loop only if Get_ION1 (active under 示方Sw = 2) and
                    ' Get_σG1 (active when K2007Sw = 1 and 設計Sw = 1) both return 1 or less; a
                    ' check that is not active counts as passed.
                    If WW <= WwW Then
                        Dim IonSw As Integer = 1
                        Dim SigSw As Integer = 1
                        If Hensu.示方Sw = 2 Then
                            WW = Marume.funMarume(WW * 0.1, 0.0001, 0) * 10
                            WwW = Marume.funMarume(WwW * 0.1, 0.0001, 0) * 10
                            If Get_ION1(K, J, L, WW, WwW, Sigma_a, P2a, KankSw) <= 1 Then
                                IonSw = 0
                            End If
                        Else
                            IonSw = 0
                        End If
                        If Hensu.K2007Sw = 1 And mdl変数IO設計条件外力.設計Sw = 1 Then
                            If Get_σG1(K, J, L, HKK1, HKK2, KankSw) <= 1 Then
                                SigSw = 0
                            End If
                        Else
                            SigSw = 0
                        End If
                        If IonSw = 0 And SigSw = 0 Then
                            Exit Do
                        End If
                    End If

                    ' Get_As is asked for an arrangement for an area just above the current one.
                    ' If none is found the user may stop with -1 or take the Soe(KMax)
                    ' arrangement, after which MaxSw forces the next pass to exit.
                    KU = MdlEtc.Get_As(HEA + 1, mdl変数IO設計条件外力.TekSw, 0)
                    If KU = 0 Then
                        If MdlEtc.TOM("使用性" & HensuForm.M10(L)) = vbNo Then
                            Get_W = -1 : Exit Function
                        End If
                        KU = MdlEtc.Get_As(mdl照査K.Get_Tek(mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax), mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax), mdl変数IO設計条件外力.TekSw), mdl変数IO設計条件外力.TekSw, 0)
                        MaxSw = 1
                    End If
                    HEA = Marume.funMarume(Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).S, 1, 0)
                    HKK1 = Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).K(1)
                    HKK2 = Hensu.Tek(KU, mdl変数IO設計条件外力.TekSw).K(2)
                    ' HKK2 is an Integer here, so the 0.1 test amounts to checking that a second
                    ' bar number is present.
                    If HKK2 >= 0.1 Then
                        MX = mdl変数IO設計条件外力.TekPit / 2 * 10          '新型1段の場合
                    Else
                        MX = mdl変数IO設計条件外力.TekPit * 10              '旧型 or 新型2段
                    End If
                    ' TS = 1 marks that the arrangement was enlarged; it is stored in STA when KSw
                    ' = 1 and triggers Get_Mud1 for the pair.
                    TS = 1
                Loop

                ' The final state of the pair is written back, with MX, HEA and the widths
                ' converted by 0.1, 0.01 and 0.1. WL holds one value per (L, KankSw), so each pair
                ' overwrites the limit left by the previous one.
                HensuCal.HKK1(K, J, L, KankSw) = HKK1
                HensuCal.HKK2(K, J, L, KankSw) = HKK2
                MdlCalPara.HKP(K, J, L, KankSw) = Marume.funMarume(MX * 0.1, 0.1, 0)
                HensuCal.TKR(K, J, L, KankSw) = Marume.funMarume(HEA * 0.01, 0.01, 0)
                HensuCal.Zse(K, J, L, KankSw) = Marume.funMarume(Sigma_a, 0.001, 0)
                HensuCal.WWW(K, J, L, KankSw) = Marume.funMarume(WW * 0.1, 0.0001, 0)
                HensuCal.WL(L, KankSw) = Marume.funMarume(WwW * 0.1, 0.0001, 0)
                HensuCal.PPW(K, J, L, KankSw) = SG2
                If KSw = 1 Then
                    HensuForm.STA(K, J, L, KankSw) = TS
                End If
                If TS = 1 Then
                    Get_Mud1(K, J, L, HKK1, HKK2, KankSw)
                End If

            Next J
        Next K

        Get_W = 0

    End Function

    ''' <summary>
    ''' Returns the diameter used in the width formula for bar number d. With KikakuSw nonzero d
    ''' itself is returned; otherwise each listed d maps to itself, or to its listed alternative
    ''' when 鉄Sw = 1. Any other d shows a message and returns 0.
    ''' </summary>
    Function Get_Φ(ByVal d As Integer) As Double

        If mdl変数IO設計条件外力.KikakuSw <> 0 Then Get_Φ = d : Exit Function
        Select Case d
            Case 6
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 6.35 : Exit Select
                Get_Φ = 6 : Exit Select
            Case 10
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 9.53 : Exit Select
                Get_Φ = 10 : Exit Select
            Case 13
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 12.7 : Exit Select
                Get_Φ = 13 : Exit Select
            Case 16
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 15.9 : Exit Select
                Get_Φ = 16 : Exit Select
            Case 19
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 19.1 : Exit Select
                Get_Φ = 19 : Exit Select
            Case 22
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 22.2 : Exit Select
                Get_Φ = 22 : Exit Select
            Case 25
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 25.4 : Exit Select
                Get_Φ = 25 : Exit Select
            Case 29
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 28.6 : Exit Select
                Get_Φ = 29 : Exit Select
            Case 32
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 31.8 : Exit Select
                Get_Φ = 32 : Exit Select
            Case 35
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 34.9 : Exit Select
                Get_Φ = 35 : Exit Select
            Case 38
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 38.1 : Exit Select
                Get_Φ = 38 : Exit Select
            Case 41
                If mdl変数IO設計条件外力.鉄Sw = 1 Then Get_Φ = 41.3 : Exit Select
                Get_Φ = 41 : Exit Select
            Case Else
                MsgBox("対応するΦが見つかりませんでした！ d = " & Format(d, "0"), MsgBoxStyle.OkOnly, "Get_Φ()")
        End Select

    End Function
    Function Get_ION1(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, ByVal w As Double, ByVal Wlim As Double, ByVal σse As Double, ByVal C As Double, ByVal HT_Sw As Integer) As Double

        Get_ION1 = 0.0#

    End Function


    ''' <summary>
    ''' Checks concrete stress for a bar pair under GB2 component 4. It returns 0 when Si times the
    ''' stress is at most 0.4·FCK, 2 when above, and stays 1 if Get_Tek gives no area. It also
    ''' overwrites HKK1, HKK2, HKP, TKR, JJJ, GiGc and PPW for the pair, so calling it changes what
    ''' Get_W and later steps read.
    ''' </summary>
    Function Get_σG1(ByVal J As Integer, ByVal K As Integer, ByVal L As Integer _
            , ByVal Kin1 As Integer, ByVal Kin2 As Integer, ByVal HT_Sw As Integer) As Integer

        Dim PP As Double, YKA As Double, Asa As Double, Pt As Double
        Dim STA0 As Double
        Dim Muxo As Double, Jd As Double, soe As Double, sOt As Double

        Dim u As Integer = 4         'MOMENT No.

        Get_σG1 = 1

        PP = HensuCal.GB2(J, K, L, u, HT_Sw) * 1000000

        YKA = Hensu寸法潮位.YKA(J, K, L, HT_Sw) * 10

        ' Bit value 2 in STA halves the area from Get_Tek here and doubles the pitch below.
        If (HensuForm.STA(J, K, L, HT_Sw) And 2) = 2 Then
            Asa = Marume.funMarume(mdl照査K.Get_Tek(Kin1, Kin2, mdl変数IO設計条件外力.TekSw) * 0.5, 1, 0)
        Else
            Asa = Marume.funMarume(mdl照査K.Get_Tek(Kin1, Kin2, mdl変数IO設計条件外力.TekSw), 1, 0)
        End If
        If Asa = 0 Then
            MsgBox("鉄筋量を求められませんでした。Get_σG1()")
            Exit Function
        End If

        Pt = Marume.funMarume(Asa / (1000 * YKA), 0.00001, 0)

        STA0 = Marume.funMarume(mdl変数IO設計条件外力.Es / mdl変数IO設計条件外力.Ec, 0.1, 0)

        ' Same cracked-section ratios as in Get_W, but with the lever-arm factor rounded to 0.001.
        ' soe is the elastic edge stress 2M/(k·j·b·d²) with b = 1000.
        Muxo = Marume.funMarume((2 * STA0 * Pt + (STA0 * Pt) ^ 2) ^ 0.5 - STA0 * Pt, 0.00001, 0)

        Jd = Marume.funMarume(1 - Muxo / 3, 0.001, 0)
        soe = 2 * PP / (Muxo * Jd * 1000 * (YKA ^ 2))
        sOt = HensuG.GmI.Si * soe

        HensuCal.HKK1(J, K, L, HT_Sw) = Kin1
        HensuCal.HKK2(J, K, L, HT_Sw) = Kin2
        If HensuCal.HKK2(J, K, L, HT_Sw) >= 0.1 Then
            MdlCalPara.HKP(J, K, L, HT_Sw) = mdl変数IO設計条件外力.TekPit / 2       '新型1段の場合
        Else
            MdlCalPara.HKP(J, K, L, HT_Sw) = mdl変数IO設計条件外力.TekPit       '旧型 or 新型2段
        End If

        If (HensuForm.STA(J, K, L, HT_Sw) And 2) = 2 Then MdlCalPara.HKP(J, K, L, HT_Sw) = MdlCalPara.HKP(J, K, L, HT_Sw) * 2

        HensuCal.TKR(J, K, L, HT_Sw) = Marume.funMarume(Asa * 0.01, 0.01, 0)
        HensuCal.JJJ(J, K, L, HT_Sw) = Jd
        HensuCal.GiGc(J, K, L, HT_Sw) = sOt
        HensuCal.PPW(J, K, L, HT_Sw) = Pt

        If sOt <= 0.4 * mdl変数IO設計条件外力.FCK Then
            Get_σG1 = 0
        Else
            Get_σG1 = 2
        End If

    End Function
    ''' <summary>
    ''' Returns WkSoto for L = 0 and for even L up to 32 or from 51 on, and WkUti for every other L,
    ''' including all of 43–46.
    ''' </summary>
    Function Get_Wlim(ByVal L As Integer)

        Dim Wk0 As Double

        If L = 0 Then
            Wk0 = mdl変数IO設計条件外力.WkSoto
        ElseIf (L <= 32) And (L Mod 2 = 0) Then
            Wk0 = mdl変数IO設計条件外力.WkSoto
        ElseIf (L >= 51) And (L Mod 2 = 0) Then
            Wk0 = mdl変数IO設計条件外力.WkSoto
        Else
            Wk0 = mdl変数IO設計条件外力.WkUti

        End If

        Get_Wlim = Wk0

    End Function

End Module
