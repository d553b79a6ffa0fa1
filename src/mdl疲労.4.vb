' Computes fatigue checks for footing sections and stores the results in the shared HensuCal
' structures. Get等価Ni_S sums equivalent repeat counts over the SRunk stages of HirouR(Sw), derives
' Vrcd and the ratio SHNT from that sum, and, when PSw is positive, writes the shear fatigue
' result to file number PdtFno. Get_NiMFu and Get_Ni both compute, for load cases k = 1 to 3, the
' neutral-axis ratio and the concrete and steel stresses of doubly reinforced sections into Hirou.
' They then turn the k = 3 stresses and the k = 1/k = 2 stress ranges into fatigue counts stored
' in Hirou2. Get_NiMFu reads moments from HMFu for one side picked by Sw, while Get_Ni reads HMM
' and pairs rows i and i+2 for both values of j.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System
Imports System.Math


Partial Module mdl疲労

    Public Function Get等価Ni_S(ByVal PdtFno As Integer, ByVal Sw As Integer, ByVal PSw As Integer)
        Dim Hosei As Integer = 0
        Dim i As Integer
        Dim σni(15) As Double
        Dim Ni(15) As Double
        Dim N As Double
        Dim a As Double
        Dim b As Double
        Dim Vrd(15) As Double
        Dim Kn As Double
        Dim Ht As Double

        ' Kn and a are fixed, so b below is the shear difference from the first stage scaled by
        ' 11/Vcd.
        Kn = 11.0
        a = 1.0     'K1=k3=1.0とする。

        Dim HT0 As Double
        Dim Vcd As Double
        Dim Vrcd As Double
        Dim FCK As Double
        Dim Vpd As Double
        Dim Vrd2 As Double

        HT0 = HensuG.GmI.Hi
        FCK = HensuG.GmB.Hi
        ' Vrd2 is the first stage's SVrd and is the reference for every stage, so for i = 1, b = 0
        ' and Ni(1) equals σni(1).
        Vrd2 = HensuCal.HirouR(Sw).SVrd(1)
        Vpd = HensuCal.HirouR(Sw).SVpd
        Vcd = HensuCal.HirouR(Sw).SVcd

        '（１）疲労による等価繰返し回数

        For i = 1 To HensuCal.HirouR(Sw).SRunk '（p71 no4）
            σni(i) = HensuG.Hi_Item(Hosei).Kn(i) * 1000.0                                 '第i段階の作用回数から定まる疲労限界応力度 ratio.ni=shi.σni
            Vrd(i) = HensuCal.HirouR(Sw).SVrd(i)
            '２）.p30 no.2
            b = Kn / (a * Vcd) * (Vrd(i) - Vrd2)                               'b:ratio.n1/ratio.n0    'd.p35 no2.9万25
            ' Example: with Vcd = 100 and Vrd(i) - Vrd2 = -10, b = 11 / 100 × (-10) = -1.1, so
            ' Ni(i) = σni(i) × 10^-1.1, about 0.079 σni(i); N starts from its default zero and
            ' accumulates each stage.
            Ni(i) = σni(i) * 10.0 ^ (b)                                        'いろは２５９　I10-216 p44  3行目
            N = N + Ni(i)                                                              'Ni:ratio.ni
        Next

        ' The factor 1 - log10(N)/11 scales Vcd - Vpd; e.g. N = 10^5.5 gives 0.5. A total N below
        ' 1 makes the log negative and the factor larger than 1, and N of zero makes Log10 return
        ' negative infinity.
        Vrcd = Vcd * (1.0 - Vpd / Vcd) * (1 - Log10(N) / 11)                'Vcd:?Vrcd, ni:N
        ' Ht is HT0 × Vrd2 divided by Vrcd/FCK; the report marks SHNT of 1.0 or less as OK and
        ' anything larger as OUT.
        Ht = HT0 * Vrd2 / (Vrcd / FCK)

        ' The Ni values go into SNi2, which the report prints in field 04, while field 02 prints
        ' SNi, which is not set in this method.
        For i = 1 To HensuCal.HirouR(Sw).SRunk
            HensuCal.HirouR(Sw).SNi2(i) = Ni(i)
        Next i
        HensuCal.HirouR(Sw).SΣNi = N
        HensuCal.HirouR(Sw).SVrcd = Vrcd
        HensuCal.HirouR(Sw).SHNT = Ht

        ' The report is a sequence of records: "$1"/"$0" lines name a template and two-digit codes
        ' name its fields; PdtFno must already be an open file number.
        If PSw > 0 Then


            'アウトプットPDTファイル
            PrintLine(PdtFno, "$1  Hirou22H-1.pfm")
            PrintLine(PdtFno, "10  せん断による疲労破壊の判定")
            Dim s As Object = Nothing
            ' Sw = 0 selects the first label and any other value the second.
            If Sw = 0 Then
                s = "港外側フーチング"
            Else
                s = "港内側フーチング"
            End If
            PrintLine(PdtFno, "00  " & s)
            PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).SVrd(1)))
            PrintLine(PdtFno, "02  " & Format_DP(8, 3, HensuCal.HirouR(Sw).SVpd))

            PrintLine(PdtFno, "$0  Hirou22H-2.pfm")
            Dim okCount As Object = Nothing
            ' Rows printed: SOK when it is positive, otherwise every one of the SRunk stages.
            If HensuCal.HirouR(Sw).SOK > 0 Then
                okCount = HensuCal.HirouR(Sw).SOK
            Else
                okCount = HensuCal.HirouR(Sw).SRunk
            End If

            Dim wk00 As Object = Nothing
            Dim wk01 As Object = Nothing
            For i = 1 To okCount
                PrintLine(PdtFno, "$0  Hirou22.pfm")
                PrintLine(PdtFno, "00  " & Format_DP(7, 3, HensuG.Hi_Item(Hosei).Hmax(i)))
                PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).SVrd(i)))
                ' Keta10 fills wk00 and wk01, which are printed as wk00 × 10 to the power wk01
                ' after wk00 passes through funMarume with 0.001.
                Call Keta10(HensuCal.HirouR(Sw).SNi(i), wk00, wk01)
                wk00 = funMarume(wk00, 0.001, 0)
                PrintLine(PdtFno, "02  " & Format_DP(6, 3, wk00) & "×10$U" & CStr(wk01) & "$Z")

                ' Only the row whose index equals SOK prints dashes instead of Kn and SNi2; when
                ' SOK is zero or negative no row matches and every row prints both.
                If i = HensuCal.HirouR(Sw).SOK Then
                    PrintLine(PdtFno, "03       --------")   'Kn（kenkei）の意味がわからん。p22の表の値？
                Else
                    PrintLine(PdtFno, "03  " & Format_DP(13, 3, HensuG.Hi_Item(Hosei).Kn(i)))
                End If

                If i = HensuCal.HirouR(Sw).SOK Then
                    PrintLine(PdtFno, "04   ----------- ")   '９９９ｘ１０＾９９９でnizeroなら？
                Else
                    Call Keta10(HensuCal.HirouR(Sw).SNi2(i), wk00, wk01)
                    wk00 = funMarume(wk00, 0.001, 0)
                    PrintLine(PdtFno, "04  " & Format_DP(6, 3, wk00) & "×10$U" & CStr(wk01) & "$Z")
                End If
            Next

            PrintLine(PdtFno, "$0  Hirou23.pfm")
            Call Keta10(HensuCal.HirouR(Sw).SΣNi, wk00, wk01)
            wk00 = funMarume(wk00, 0.001, 0)
            PrintLine(PdtFno, "00  " & Format_DP(6, 3, wk00) & "×10$U" & CStr(wk01) & "$Z")
            PrintLine(PdtFno, "01  " & Format_DP(8, 3, HensuCal.HirouR(Sw).SVrcd))
            PrintLine(PdtFno, "02  " & Format_DP(5, 2, HensuCal.HirouR(Sw).SHNT))            'a01.p22 no33.6

            ' Fields 10 to 13 repeat the inputs of the Ht formula: HT0, Vrd2, Vrcd and FCK.
            PrintLine(PdtFno, "10  " & Format_DP(4, 2, HT0))
            PrintLine(PdtFno, "11  " & Format_DP(8, 3, Vrd2))
            PrintLine(PdtFno, "12  " & Format_DP(8, 3, HensuCal.HirouR(Sw).SVrcd))
            PrintLine(PdtFno, "13  " & Format_DP(4, 2, FCK))

            If HensuCal.HirouR(Sw).SHNT <= 1.0 Then
                PrintLine(PdtFno, "03  ≦ 1.0")
                PrintLine(PdtFno, "77  OK")
            Else
                PrintLine(PdtFno, "03  ＞ 1.0")
                PrintLine(PdtFno, "77  OUT")
            End If


        End If

    End Function

    ''' <summary>
    ''' For the side picked by Sw (j = 1 when Sw is 0, else 2), computes section stresses for load
    ''' cases k = 1 to 3 and faces i = 1 and 2, then the counts of four fatigue checks, writing into
    ''' Hirou(i, j) and Hirou2(1, j); KanSw is fixed at 0, so only that slice of TKR, YKA, HKK1 and
    ''' HKK2 is read.
    ''' </summary>
    Public Function Get_NiMFu(ByVal Sw As Integer)

        Dim KanSw As Integer

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim uk As Integer

        Dim Ass As Double
        Dim AsD As Double
        Dim Ds As Double
        Dim ddD As Double

        Dim EsEc As Double
        Dim Ps As Double
        Dim PdD As Double
        Dim Kijd As Double
        Dim HKijd As Double
        Dim KYakuZC As Double
        Dim KYakuZS1 As Double
        Dim KYakuZS2 As Double
        Dim KYakuZS1D As Double
        Dim R As Double
        Dim Sgn As Double

        KanSw = 0

        ' EsEc is the modular ratio n used in every stress formula below.
        EsEc = mdl変数IO設計条件外力.Es / mdl変数IO設計条件外力.Ec
        EsEc = funMarume(EsEc, 0.1)                 'エクセルの計算は小数点第一位以下切り上げだが　単位違いで４．００はないか？　決定されているのであれば　決定値を入れてもいいかもしれない

        Dim R_Sir(4), R_SirD(4), HzMax(4), HzMin(4), C_Ni(4), Pj(4) As Double

        '外力中の位置は　中が1、上が2,下が3でAsdDは中間一段フーチングの時主方向に均等なとこにある別の鉄筋　Aswはせん断補強鉄筋
        For k = 1 To 3
            If Sw = 0 Then      '港外で
                j = 1
            Else                '港内で
                j = 2
            End If
            For i = 1 To 2
                ' The moment is scaled by 10^6; its sign later decides which steel stress goes
                ' into HZsU.
                Sgn = HensuCal.HMFu(i, j, k) * 10 ^ 6               '外力がany and all Polynomial
                ' Face 1 takes TKR(1) as the tension steel and TKR(2) as the other layer with
                ' cover FuDn; face 2 swaps them and uses FuUp, so each face is checked with the
                ' opposite layer as compression steel.
                If i = 1 Then
                    '港外では奥行方向が上、港内では手前が上
                    Ass = HensuCal.TKR(1, j, 0, KanSw) * 100
                    AsD = HensuCal.TKR(2, j, 0, KanSw) * 100
                    Ds = Hensu寸法潮位.YKA(1, j, 0, KanSw) * 10
                    ddD = gKaburi.FuDn * 1000 + mdl変数IO設計条件外力.PlusYフーチング下側 * 10
                Else
                    '港外では手前が上、港内では奥行き方向が上
                    Ass = HensuCal.TKR(2, j, 0, KanSw) * 100
                    AsD = HensuCal.TKR(1, j, 0, KanSw) * 100
                    Ds = Hensu寸法潮位.YKA(2, j, 0, KanSw) * 10
                    ddD = gKaburi.FuUp * 1000 + mdl変数IO設計条件外力.PlusYフーチング上側 * 10
                End If

                ' Ps and PdD are steel ratios over a strip 1000 wide and Ds deep.
                Ps = funMarume(Ass / (1000 * Ds), 0.000001)                 '３桁以下切り上げ
                PdD = funMarume(AsD / (1000 * Ds), 0.000001)
                ' Example: n = 15, p = 0.005, p' = 0 gives sqrt(225 × 0.000025 + 2 × 15 × 0.005) -
                ' 0.075 = sqrt(0.155625) - 0.075 ≈ 0.3195.
                R = (EsEc ^ 2 * (Ps + PdD) ^ 2 + 2 * EsEc * (Ps + PdD * (ddD / Ds))) ^ 0.5 - EsEc * (Ps + PdD)     '中立軸
                R = funMarume(R, 0.001)
                '↑<(4-7-3)式
                Kijd = Sgn / (1000 * Ds ^ 2)                                ' 0-82 7.31
                HKijd = R / 2 * (1 - R / 3) + EsEc * PdD / R * (R - ddD / Ds) * (1 - ddD / Ds)     'ｚ(4-7-1)式
                KYakuZC = funMarume(Kijd * (1.0 / HKijd), 0.001)                 '↑計算書（1-3-8)式-----0-82  a-49 7.34

                ' Three quarters of the concrete stress; this, not KYakuZC, is what HZcD stores
                ' and what the concrete checks below read.
                KYakuZS1D = funMarume(KYakuZC * 3.0 / 4.0, 0.001)

                ' KYakuZS1 is the steel stress at depth Ds from (1 - k)/k and KYakuZS2 the stress
                ' at cover depth ddD from 1 - ddD/(k Ds), both scaled by n.
                KYakuZS1 = funMarume(EsEc * KYakuZC * ((1 - R) / R), 0.001)
                KYakuZS2 = funMarume(EsEc * KYakuZC * (1 - ddD / (R * Ds)), 0.001)

                ' HFai(3) comes from face 1 and HFai(4) from face 2; they feed Pj(3) and Pj(4)
                ' further down.
                If i = 1 Then
                    HensuCal.Hirou2(1, j).HFai(3) = Get_Φ2(HensuCal.HKK1(i, j, 0, KanSw), HensuCal.HKK2(i, j, 0, KanSw), mdl変数IO設計条件外力.φSw)
                Else
                    HensuCal.Hirou2(1, j).HFai(4) = Get_Φ2(HensuCal.HKK1(i, j, 0, KanSw), HensuCal.HKK2(i, j, 0, KanSw), mdl変数IO設計条件外力.φSw)
                End If


                ' Dividing the scale factors back out stores each value in the units its source
                ' array was read in.
                HensuCal.Hirou(i, j).HM(k) = Sgn / 10 ^ 6
                HensuCal.Hirou(i, j).HAs(k) = Ass / 100
                HensuCal.Hirou(i, j).HAsD(k) = AsD / 100
                HensuCal.Hirou(i, j).HD(k) = Ds / 10
                HensuCal.Hirou(i, j).HdD(k) = ddD / 10
                HensuCal.Hirou(i, j).Hp(k) = Ps
                HensuCal.Hirou(i, j).HpD(k) = PdD
                HensuCal.Hirou(i, j).Hk(k) = R
                HensuCal.Hirou(i, j).HZc(k) = KYakuZC
                HensuCal.Hirou(i, j).HZcD(k) = KYakuZS1D
                HensuCal.Hirou(i, j).HZs(k) = KYakuZS1
                HensuCal.Hirou(i, j).HZsD(k) = KYakuZS2

                ' For a zero or positive moment HZsU takes the cover-depth stress KYakuZS2 and
                ' HZsS takes KYakuZS1; a negative moment reverses them.
                If Sgn >= 0.0 Then
                    HensuCal.Hirou(i, j).HZsU(k) = KYakuZS2
                    HensuCal.Hirou(i, j).HZsS(k) = KYakuZS1
                Else
                    HensuCal.Hirou(i, j).HZsU(k) = KYakuZS1
                    HensuCal.Hirou(i, j).HZsS(k) = KYakuZS2
                End If
            Next

        Next

        '＜Hz＞
        Dim E1 As Double
        Dim E2 As Double
        Dim E3 As Double
        Dim E4 As Double
        Dim Fyd As Double
        Dim Fwd As Double
        Dim HFcd As Double
        Dim HFwd As Double

        E1 = 0.85
        E2 = 1.0
        E3 = 10.0
        E4 = 0.12

        Fyd = HensuG.GmM.t(3)
        Fwd = HensuG.GmM.C(3)
        ' HFcd is FCK over Fwd and HFwd is Fuk over Fyd, each passed through funMarume.
        HFcd = funMarume((mdl変数IO設計条件外力.FCK / Fwd), 0.1)        'みんなニワンダで計算
        HFwd = funMarume((mdl変数IO設計条件外力.Fuk / Fyd), 1.0)        'ace  Fuk equal Fayd

        '---------------------------------------
        If Sw = 0 Then
            j = 1
        Else
            j = 2
        End If
        ' Only load case 3 supplies the stresses R_Sir, while cases 1 and 2 supply the max and min
        ' for the ranges; R_Sir(1) comes from face 2 and R_Sir(2) from face 1.
        R_Sir(1) = HensuCal.Hirou(2, j).HZcD(3)              'R_Siは耐力
        R_Sir(2) = HensuCal.Hirou(1, j).HZcD(3)

        ' The steel checks take whichever face has the larger magnitude, ties going to the face
        ' named first.
        If Abs(HensuCal.Hirou(1, j).HZsU(3)) >= Abs(HensuCal.Hirou(2, j).HZsU(3)) Then
            R_Sir(3) = HensuCal.Hirou(1, j).HZsU(3)
        Else
            R_Sir(3) = HensuCal.Hirou(2, j).HZsU(3)
        End If

        If Abs(HensuCal.Hirou(2, j).HZsS(3)) >= Abs(HensuCal.Hirou(1, j).HZsS(3)) Then
            R_Sir(4) = HensuCal.Hirou(2, j).HZsS(3)
        Else
            R_Sir(4) = HensuCal.Hirou(1, j).HZsS(3)
        End If

        HzMax(1) = HensuCal.Hirou(2, j).HZcD(1)
        HzMin(1) = HensuCal.Hirou(2, j).HZcD(2)
        ' Concrete ranges are the absolute difference between the HZcD values of load cases 1 and
        ' 2.
        R_SirD(1) = Abs(HzMax(1) - HzMin(1))
        HzMax(2) = HensuCal.Hirou(1, j).HZcD(1)
        HzMin(2) = HensuCal.Hirou(1, j).HZcD(2)
        R_SirD(2) = Abs(HzMax(2) - HzMin(2))

        '交互繰り返し応力の場合の処理ココカラ-----------------

        '77 ココニ追加 交番繰り返し荷重の判断
        If mdl変数IO設計条件外力.交Sw = 1 Then     '交Sw 交番繰り返し荷重を考慮する場合,1:する
            ' When 交Sw is 1 and any max/min product across both faces is negative, the stress
            ' changes sign, so R_Sir(1) and R_Sir(2) are zeroed and the concrete counts below use
            ' the full HFcd.
            If HzMax(1) * HzMin(1) < 0.0 Or HzMax(1) * HzMin(2) < 0.0 Or HzMax(2) * HzMin(1) < 0.0 Or HzMax(2) * HzMin(2) < 0.0 Then
                R_Sir(1) = 0.0          'R_Si1は上段フーチング下側引張鉄筋
                R_Sir(2) = 0.0          'R_Si2は上段フーチング上側引張鉄筋(下側フーチングの下側引張鉄筋)
            End If
        End If
        '交互繰り返し応力の場合の処理ココマデ-----------------

        R_SirD(3) = FnSrd2012(R_Sir(3), HensuCal.Hirou(1, j).HZsU(1), HensuCal.Hirou(2, j).HZsU(1), HensuCal.Hirou(1, j).HZsU(2), HensuCal.Hirou(2, j).HZsU(2), HzMax(3), HzMin(3))

        R_SirD(4) = FnSrd2012(R_Sir(4), HensuCal.Hirou(2, j).HZsS(1), HensuCal.Hirou(1, j).HZsS(1), HensuCal.Hirou(2, j).HZsS(2), HensuCal.Hirou(1, j).HZsS(2), HzMax(4), HzMin(4))

        For uk = 1 To 2
            ' log N = 10 × (1 - range / (0.85 (HFcd - |R_Sir|))); e.g. HFcd = 20, |R_Sir| = 5,
            ' range 6: 0.85 × 15 = 12.75, (12.75 - 6)/12.75 ≈ 0.529, N = 10^5.29 ≈ 1.96 × 10^5.
            C_Ni(uk) = E3 * (E1 * (HFcd - Abs(R_Sir(uk))) - R_SirD(uk)) / (E1 * (HFcd - Abs(R_Sir(uk))))
            C_Ni(uk) = 10.0 ^ (C_Ni(uk))        '?a=-(E2*(B28-E15)-B41)/(E1*(B28-E15))
        Next


        For k = 3 To 4
            ' Pj = 0.81 - 0.003 × HFai, e.g. HFai = 20 gives 0.75; Pj(1) and Pj(2) are never
            ' assigned, so HALfa(1) and HALfa(2) are stored as 0.
            Pj(k) = E2 * (0.81 - 0.003 * HensuCal.Hirou2(1, j).HFai(k))
            Pj(k) = funMarume(Pj(k), 0.001)

            ' -1 marks a range below 1e-7 and 1 marks R_Sir(k)/HFwd above 1; here R_Sir(k) keeps
            ' its sign, so a negative stress never takes the second branch.
            If R_SirD(k) < 0.0000001 Then
                C_Ni(k) = -1.0
            ElseIf (R_Sir(k) / HFwd) > 1.0 Then
                C_Ni(k) = 1.0
            Else
                ' Example: Pj = 0.75, range 100, R_Sir/HFwd = 0.2, Fyd = 1.05: 190 × 5.62 / 100 ≈
                ' 10.68, × 0.8 ≈ 8.54, / 1.05 ≈ 8.14, raised to 1/0.12 ≈ 3.9 × 10^7.
                C_Ni(k) = 190 * (10.0 ^ (Pj(k)) / R_SirD(k)) * (1.0 - R_Sir(k) / HFwd)
                C_Ni(k) = C_Ni(k) / Fyd
                C_Ni(k) = C_Ni(k) ^ (1.0 / E4)
            End If
        Next

        ' All four checks go into Hirou2(1, j) only; row 2 of Hirou2 is left as it was.
        For uk = 1 To 4
            HensuCal.Hirou2(1, j).HMax(uk) = HzMax(uk)
            HensuCal.Hirou2(1, j).HMin(uk) = HzMin(uk)
            HensuCal.Hirou2(1, j).HZrd(uk) = R_SirD(uk)
            HensuCal.Hirou2(1, j).HNi(uk) = C_Ni(uk)
            HensuCal.Hirou2(1, j).HZp(uk) = R_Sir(uk)
            HensuCal.Hirou2(1, j).HALfa(uk) = Pj(uk)
        Next

    End Function

    ''' <summary>
    ''' Computes the same section stresses and fatigue counts as Get_NiMFu but from HMM for rows i =
    ''' 1 to 4 and both j, with reinforcement columns chosen by Sw and KanSw, and fills all four
    ''' Hirou2(1..2, 1..2) sets.
    ''' </summary>
    Public Function Get_Ni(ByVal Sw As Integer, ByVal KanSw As Integer)
        Dim iKan As Integer
        ' For Sw = 11 the arrays are read at slice 0 whatever KanSw is, but KanSw still selects
        ' the uk/i001 columns below.
        If Sw = 11 Then
            iKan = 0
        Else
            iKan = KanSw
        End If

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim uk As Integer

        Dim Ass As Double
        Dim AsD As Double
        Dim Ds As Double
        Dim ddD As Double

        Dim EsEc As Double
        Dim Ps As Double
        Dim PdD As Double
        Dim Kijd As Double
        Dim HKijd As Double
        Dim KYakuZC As Double
        Dim KYakuZS1 As Double
        Dim KYakuZS2 As Double
        Dim KYakuZS1D As Double
        Dim R As Double
        Dim Sgn As Double

        Dim i000 As Integer
        Dim i001 As Integer
        Dim j000 As Integer

        EsEc = Es / Ec
        EsEc = funMarume(EsEc, 0.1)                 'エクセルの計算は小数点第一位以下切り上げだが　単位違いで４．００はないか？　決定されているのであれば　決定値を入れてもいいかもしれない

        Dim R_Sir(4), R_SirD(4), HzMax(4), HzMin(4), C_Ni(4), Pj(4) As Double

        '外力中の位置は　中が1、上が2,下が3でAsdDは中間一段フーチングの時主方向に均等なとこにある別の鉄筋　Aswはせん断補強鉄筋
        For k = 1 To 3
            For i = 1 To 4
                ' Odd and even rows use different column pairs; for Sw 1 to 10, e.g. Sw = 2 gives
                ' 55/56 for odd rows and 57/58 for even rows. Other Sw values leave uk and i001 as
                ' they were, zero on the first pass.
                If i = 1 Or i = 3 Then
                    If Sw = 11 Then
                        If KanSw = 0 Then
                            uk = 11 : i001 = 12
                        Else
                            uk = 3 : i001 = 4
                        End If
                    ElseIf Sw >= 1 And Sw <= 10 Then
                        uk = 47 + 4 * Sw : i001 = 48 + 4 * Sw
                    End If

                Else

                    If Sw = 11 Then
                        If KanSw = 0 Then
                            uk = 9 : i001 = 10
                        Else
                            uk = 1 : i001 = 2
                        End If
                    ElseIf Sw >= 1 And Sw <= 10 Then
                        uk = 49 + 4 * Sw : i001 = 50 + 4 * Sw
                    End If
                End If
                For j = 1 To 2
                    ' The first index of J検討点/K検討点 is 1 for odd rows and 2 for even; the third is
                    ' 1 for Sw = 11, else 2. Only parity and j matter, so rows 1 and 3, and rows 2
                    ' and 4, read the same point.
                    If i = 1 Or i = 3 Then
                        If Sw = 11 Then
                            i000 = J検討点(1, j, 1)
                            j000 = K検討点(1, j, 1)
                        Else
                            i000 = J検討点(1, j, 2)
                            j000 = K検討点(1, j, 2)
                        End If
                    Else
                        If Sw = 11 Then
                            i000 = J検討点(2, j, 1)
                            j000 = K検討点(2, j, 1)
                            ' For Sw = 11 even rows remap j000 1 to 4 and 3 to 5; other values
                            ' pass through.
                            If j000 = 1 Then
                                j000 = 4
                            ElseIf j000 = 3 Then
                                j000 = 5
                            End If
                        Else
                            i000 = J検討点(2, j, 2)
                            j000 = K検討点(2, j, 2)
                        End If

                    End If


                    Sgn = HensuCal.HMM(i, j, k) * 10 ^ 6               '外力が any and all Polynomial

                    ' Rows 1 and 2 treat column uk as tension steel and i001 as the other layer;
                    ' rows 3 and 4 swap them, so rows i and i+2 are the two faces. Cover ddD is
                    ' ZTA minus YKA of the other column.
                    If i < 3 Then
                        Ass = HensuCal.TKR(i000, j000, uk, iKan) * 100
                        AsD = HensuCal.TKR(i000, j000, i001, iKan) * 100
                        Ds = Hensu寸法潮位.YKA(i000, j000, uk, iKan) * 10
                        ddD = (Hensu寸法潮位.ZTA(i000, j000, i001, iKan) - Hensu寸法潮位.YKA(i000, j000, i001, iKan)) * 10
                    Else
                        Ass = HensuCal.TKR(i000, j000, i001, iKan) * 100
                        AsD = HensuCal.TKR(i000, j000, uk, iKan) * 100
                        Ds = Hensu寸法潮位.YKA(i000, j000, i001, iKan) * 10
                        ddD = (Hensu寸法潮位.ZTA(i000, j000, uk, iKan) - Hensu寸法潮位.YKA(i000, j000, uk, iKan)) * 10
                    End If
                    Ps = funMarume(Ass / (1000 * Ds), 0.000001)                 '３桁以下切り上げ
                    PdD = funMarume(AsD / (1000 * Ds), 0.000001)

                    R = (EsEc ^ 2 * (Ps + PdD) ^ 2 + 2 * EsEc * (Ps + PdD * (ddD / Ds))) ^ 0.5 - EsEc * (Ps + PdD)     '中立軸
                    R = funMarume(R, 0.001)
                    '↑<(4-7-3)式
                    Kijd = Sgn / (1000 * Ds ^ 2)                                ' 0-82 7.31
                    HKijd = R / 2 * (1 - R / 3) + EsEc * PdD / R * (R - ddD / Ds) * (1 - ddD / Ds)     'ｚ(4-7-1)式
                    KYakuZC = funMarume(Kijd * (1.0 / HKijd), 0.001)                 '↑計算書（1-3-8)式-----0-82  a-49 7.34

                    KYakuZS1D = funMarume(KYakuZC * 3.0 / 4.0, 0.001)

                    KYakuZS1 = funMarume(EsEc * KYakuZC * ((1 - R) / R), 0.001)
                    KYakuZS2 = funMarume(EsEc * KYakuZC * (1 - ddD / (R * Ds)), 0.001)

                    ' Odd rows feed Hirou2(1, j) and even rows Hirou2(2, j); HFai(3) uses column
                    ' uk and HFai(4) column i001, with the same arguments on every k and every row
                    ' of one parity.
                    Dim iHirou2 As Integer
                    If i = 1 Or i = 3 Then
                        iHirou2 = 1
                    Else
                        iHirou2 = 2
                    End If

                    HensuCal.Hirou2(iHirou2, j).HFai(3) = Get_Φ2(HensuCal.HKK1(i000, j000, uk, iKan), HensuCal.HKK2(i000, j000, uk, iKan), mdl変数IO設計条件外力.φSw)
                    HensuCal.Hirou2(iHirou2, j).HFai(4) = Get_Φ2(HensuCal.HKK1(i000, j000, i001, iKan), HensuCal.HKK2(i000, j000, i001, iKan), mdl変数IO設計条件外力.φSw)

                    HensuCal.Hirou(i, j).HM(k) = Sgn / 10 ^ 6
                    HensuCal.Hirou(i, j).HAs(k) = Ass / 100
                    HensuCal.Hirou(i, j).HAsD(k) = AsD / 100
                    HensuCal.Hirou(i, j).HD(k) = Ds / 10
                    HensuCal.Hirou(i, j).HdD(k) = ddD / 10
                    HensuCal.Hirou(i, j).Hp(k) = Ps
                    HensuCal.Hirou(i, j).HpD(k) = PdD
                    HensuCal.Hirou(i, j).Hk(k) = R
                    HensuCal.Hirou(i, j).HZc(k) = KYakuZC
                    HensuCal.Hirou(i, j).HZcD(k) = KYakuZS1D
                    HensuCal.Hirou(i, j).HZs(k) = KYakuZS1
                    HensuCal.Hirou(i, j).HZsD(k) = KYakuZS2

                    ' The reverse of Get_NiMFu: a zero or positive moment puts KYakuZS1, the
                    ' stress at depth Ds, into HZsU and KYakuZS2 into HZsS.
                    If Sgn >= 0.0 Then
                        HensuCal.Hirou(i, j).HZsU(k) = KYakuZS1
                        HensuCal.Hirou(i, j).HZsS(k) = KYakuZS2
                    Else
                        HensuCal.Hirou(i, j).HZsU(k) = KYakuZS2
                        HensuCal.Hirou(i, j).HZsS(k) = KYakuZS1
                    End If


                Next

            Next
        Next

        '＜Hz＞
        Dim E1 As Double
        Dim E2 As Double
        Dim E3 As Double
        Dim E4 As Double
        Dim Fyd As Double
        Dim Fwd As Double
        Dim HFcd As Double
        Dim HFwd As Double
        E1 = 0.85
        E2 = 1.0
        E3 = 10.0
        E4 = 0.12

        Fyd = HensuG.GmM.t(3)
        Fwd = HensuG.GmM.C(3)
        HFcd = funMarume((mdl変数IO設計条件外力.FCK / Fwd), 0.1)        'みんなニワンダで計算
        HFwd = funMarume((mdl変数IO設計条件外力.Fuk / Fyd), 1.0)        'ace  Fuk equal Fayd

        '---------------------------------------
        For i = 1 To 2
            For j = 1 To 2

                ' Each pass pairs face i with face i+2 for one j, so R_Sir(1) comes from row i+2
                ' and R_Sir(2) from row i.
                R_Sir(1) = HensuCal.Hirou(i + 2, j).HZcD(3)              'R_Siは耐力
                R_Sir(2) = HensuCal.Hirou(i, j).HZcD(3)

                If Abs(HensuCal.Hirou(i, j).HZsU(3)) >= Abs(HensuCal.Hirou(i + 2, j).HZsU(3)) Then
                    R_Sir(3) = HensuCal.Hirou(i, j).HZsU(3)
                Else
                    R_Sir(3) = HensuCal.Hirou(i + 2, j).HZsU(3)
                End If

                If Abs(HensuCal.Hirou(i + 2, j).HZsS(3)) >= Abs(HensuCal.Hirou(i, j).HZsS(3)) Then
                    R_Sir(4) = HensuCal.Hirou(i + 2, j).HZsS(3)
                Else
                    R_Sir(4) = HensuCal.Hirou(i, j).HZsS(3)
                End If

                HzMax(1) = HensuCal.Hirou(i + 2, j).HZcD(1)
                HzMin(1) = HensuCal.Hirou(i + 2, j).HZcD(2)
                R_SirD(1) = Abs(HzMax(1) - HzMin(1))
                HzMax(2) = HensuCal.Hirou(i, j).HZcD(1)
                HzMin(2) = HensuCal.Hirou(i, j).HZcD(2)
                R_SirD(2) = Abs(HzMax(2) - HzMin(2))

                '交互繰り返し応力の場合の処理ココカラ-----------------

                '77 ココニ追加 交番繰り返し荷重の判断
                If mdl変数IO設計条件外力.交Sw = 1 Then     '交Sw 交番繰り返し荷重を考慮する場合,1:する
                    If HzMax(1) * HzMin(1) < 0.0 Or HzMax(1) * HzMin(2) < 0.0 Or HzMax(2) * HzMin(1) < 0.0 Or HzMax(2) * HzMin(2) < 0.0 Then
                        R_Sir(1) = 0.0          'R_Si1は上段フーチング下側引張鉄筋
                        R_Sir(2) = 0.0          'R_Si2は上段フーチング上側引張鉄筋(下側フーチングの下側引張鉄筋)
                    End If
                End If
                '交互繰り返し応力の場合の処理ココマデ-----------------

                R_SirD(3) = FnSrd2012(R_Sir(3), HensuCal.Hirou(i, j).HZsU(1), HensuCal.Hirou(i + 2, j).HZsU(1), HensuCal.Hirou(i, j).HZsU(2), HensuCal.Hirou(i + 2, j).HZsU(2), HzMax(3), HzMin(3))
                R_SirD(4) = FnSrd2012(R_Sir(4), HensuCal.Hirou(i + 2, j).HZsS(1), HensuCal.Hirou(i, j).HZsS(1), HensuCal.Hirou(i + 2, j).HZsS(2), HensuCal.Hirou(i, j).HZsS(2), HzMax(4), HzMin(4))

                For uk = 1 To 2
                    C_Ni(uk) = E3 * (E1 * (HFcd - Abs(R_Sir(uk))) - R_SirD(uk)) / (E1 * (HFcd - Abs(R_Sir(uk))))
                    C_Ni(uk) = 10.0 ^ (C_Ni(uk))        '?a=-(E2*(B28-E15)-B41)/(E1*(B28-E15))
                Next


                For k = 3 To 4
                    Pj(k) = E2 * (0.81 - 0.003 * HensuCal.Hirou2(i, j).HFai(k))
                    Pj(k) = funMarume(Pj(k), 0.001)

                    ' Unlike Get_NiMFu, the magnitude of R_Sir(k) is used in both the threshold
                    ' and the formula, so a negative stress is treated like a positive one.
                    If R_SirD(k) < 0.0000001 Then
                        C_Ni(k) = -1.0
                    ElseIf (Math.Abs(R_Sir(k)) / HFwd) > 1.0 Then
                        C_Ni(k) = 1.0
                    Else
                        C_Ni(k) = 190 * (10.0 ^ (Pj(k)) / R_SirD(k)) * (1.0 - Math.Abs(R_Sir(k)) / HFwd)
                        C_Ni(k) = C_Ni(k) / Fyd
                        C_Ni(k) = C_Ni(k) ^ (1.0 / E4)
                    End If
                Next

                ' Results go to Hirou2(i, j), giving one set for each of the four (i, j) pairs.
                For uk = 1 To 4
                    HensuCal.Hirou2(i, j).HMax(uk) = HzMax(uk)
                    HensuCal.Hirou2(i, j).HMin(uk) = HzMin(uk)
                    HensuCal.Hirou2(i, j).HZrd(uk) = R_SirD(uk)
                    HensuCal.Hirou2(i, j).HNi(uk) = C_Ni(uk)
                    HensuCal.Hirou2(i, j).HZp(uk) = R_Sir(uk)
                    HensuCal.Hirou2(i, j).HALfa(uk) = Pj(uk)
                Next


            Next
        Next

    End Function

End Module
