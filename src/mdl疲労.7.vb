Option Strict Off
Option Explicit On

Partial Module mdl疲労

    ' Get_HM で断面力を拾った検討点（Put_HM の表示用）。添字は (方向, スパン部/支点部, 1:側壁 2:底版)
    ' DanG は段（J検討点）、DanGh は断面要素 Ⅰ～Ⅲ（K検討点）
    Public DanG(2, 2, 2) As Integer
    Public DanGh(2, 2, 2) As Integer

    '-----------------------------------------------------------------------------
    '
    '   [機能]    疲労の検討用 底版荷重計算（KKTeiBo の疲労版、値は Hi_Item から）
    '
    '   [IN]      JR          波高ランク  +JR:波の山  -JR:波の谷  0:静穏時
    '             KanSw       断面区分
    '
    '   [OUT]     gTKI20(D) gTKI21(F) gTKI04(R) gTKI07(U) gTKIETC(E)
    '             gTKI08(W'=合成荷重) gTKI09(W=設計荷重、gTKI08 を換算したもの)
    '
    '-----------------------------------------------------------------------------
    Public Function GHTeiBo(ByVal JR As Integer, ByVal KanSw As Integer)
        ' Set_KMKeta supplies the rounding step KMKeta, and every load below is rounded to it with
        ' funMarume.
        Dim KMKeta As Double, KMKeta2 As Double
        Dim KMFmt As String, KMFmt2 As String
        Call Set_KMKeta(KMKeta, KMKeta2, KMFmt, KMFmt2)

        ' Loops run over slots 0 to NMAX + 1; for example, NMAX = 3 gives slots 0 to 4, with slots
        ' 0 and NMAX + 1 being the footing ends.
        Dim NMAX As Integer = Get_NMax(KanSw)
        Dim k3, k As Integer
        Dim MatP, YoP, YoP2 As Double
        Dim PHan, PYo, PJi, PSui, PEtc As Double

        ' All seven tables are positioned from the same gTKI0/gBKI0 before any Z(k3) is written,
        ' so a given k3 refers to the same position in every table when they are combined below.
        gTKI04.SetIti(gTKI0, gBKI0, KanSw)
        gTKI07.SetIti(gTKI0, gBKI0, KanSw)
        gTKI08.SetIti(gTKI0, gBKI0, KanSw)
        gTKI09.SetIti(gTKI0, gBKI0, KanSw)
        gTKI20.SetIti(gTKI0, gBKI0, KanSw)
        gTKI21.SetIti(gTKI0, gBKI0, KanSw)
        gTKIETC.SetIti(gTKI0, gBKI0, KanSw)

        With Hi_Item(KanSw)
            '底版反力 R
            If JR = 0 Then
                ' The sign of JR chooses the data set: 0 for calm, +JR for the crest arrays, and
                ' -JR as the positive index into the trough arrays.
                Call Get_R(.SHMax, .SHMin, .SHHaba, .SHMuki, gTKI04, KanSw)
            ElseIf JR > 0 Then
                Call Get_R(.YHMax(JR), .YHMin(JR), .YHHaba(JR), .YHMuki(JR), gTKI04, KanSw)
            Else
                Call Get_R(.THMax(-JR), .THMin(-JR), .THHaba(-JR), .THMuki(-JR), gTKI04, KanSw)
            End If

            '揚圧力 U（波の山・谷のみ）
            If JR <> 0 Then
                ' YoP2 is reset so the second uplift value reaches Get_U only when YoDaiSw = 1.
                YoP2 = 0.0
                If JR > 0 Then
                    YoP = .YYo(JR)
                    If YoDaiSw = 1 Then YoP2 = .YYo2(JR)
                Else
                    YoP = .TYo(-JR)
                    If YoDaiSw = 1 Then YoP2 = .TYo2(-JR)
                End If
                ' In the calm case Get_U is not called, so gTKI07 stays as SetIti left it.
                Call Get_U(YoP, Zensi(KanSw), Kousi(KanSw), gTKI07, KanSw, YoP2)
            End If

            '自重＋積載荷重 D（積載は Hi_Item の値）
            MatP = 0.0
            ' The mat weight joins D and the footing loads only when 摩完底Sw = 0.
            If 摩完底Sw = 0 Then
                MatP = gAtu.Mat * TTJ(8)
            End If
            U(20) = gAtu.Futa * TTJ(2) + gAtu.Suna * TTJ(3) + gAtu.Ballast1 * TTJ(7) + gAtu.Ballast2 * TTJ(10) + gAtu.Tei * TTJ(1) + MatP + .積K
            ' D is stored with its sign reversed after rounding.
            U(20) = -1 * funMarume(U(20), KMKeta, 0)
            If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                ' The footing values are formed only when a footing exists. U(30) and U(31) belong
                ' to slot 0, and U(32) and U(33) to slot NMAX + 1, where the FuTuke/FuSen order is
                ' reversed.
                U(30) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 0) + MatP, KMKeta, 0)
                U(31) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 0) + MatP, KMKeta, 0)
                U(32) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuTuke(KanSw, 1) + MatP, KMKeta, 0)
                U(33) = -1 * funMarume((TTJ(1) - TTJ(5)) * gAtu.FuSen(KanSw, 1) + MatP, KMKeta, 0)
            End If
            '静水圧 F（M.W.L）
            U(21) = funMarume((.SMWL - gKKatan) * TTJ(5), KMKeta, 0)

            ' Every slot first gets the uniform D and F. A footing slot then has D replaced by its
            ' own value minus the rounded 積F, and F set to zero.
            For k3 = 0 To NMAX + 1
                gTKI20.Z(k3).P(0) = U(20)
                gTKI20.Z(k3).P(1) = U(20)
                gTKI21.Z(k3).P(0) = U(21)
                gTKI21.Z(k3).P(1) = U(21)
                If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                    gTKI20.Z(k3).P(0) = U(30) - funMarume(.積F(1), KMKeta, 0)
                    gTKI20.Z(k3).P(1) = U(31) - funMarume(.積F(2), KMKeta, 0)
                    gTKI21.Z(k3).P(0) = 0.0
                    gTKI21.Z(k3).P(1) = 0.0
                ElseIf k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                    gTKI20.Z(k3).P(0) = U(32) - funMarume(.積F(3), KMKeta, 0)
                    gTKI20.Z(k3).P(1) = U(33) - funMarume(.積F(4), KMKeta, 0)
                    gTKI21.Z(k3).P(0) = 0.0
                    gTKI21.Z(k3).P(1) = 0.0
                End If
            Next
        End With

        '他外力 E
        If g他外力Name <> "" Then
            ' For KanSw 0, slot k3 reads normal-table entry k3 - 1 and the footing ends read their
            ' own table. Other KanSw values fill slots 1 to RNum1 from the parallel table.
            If KanSw = 0 Then
                For k3 = 0 To RNumA + 1
                    If k3 = 0 And gAtu.Futype(KanSw, 0) = 1 Then
                        gTKIETC.Z(k3).P(0) = g他外力法直フ.P1(0)
                        gTKIETC.Z(k3).P(1) = g他外力法直フ.P2(0)
                    End If
                    If k3 = RNumA + 1 And gAtu.Futype(KanSw, 1) = 1 Then
                        gTKIETC.Z(k3).P(0) = g他外力法直フ.P1(1)
                        gTKIETC.Z(k3).P(1) = g他外力法直フ.P2(1)
                    End If
                    If k3 > 0 And k3 < RNumA + 1 Then
                        gTKIETC.Z(k3).P(0) = g他外力法直底.P1(k3 - 1)
                        gTKIETC.Z(k3).P(1) = g他外力法直底.P2(k3 - 1)
                    End If
                Next
            Else
                For k3 = 1 To RNum1
                    gTKIETC.Z(k3).P(0) = g他外力法平底.P1(k3 - 1)
                    gTKIETC.Z(k3).P(1) = g他外力法平底.P2(k3 - 1)
                Next
            End If
        End If

        '合成荷重 W'=D+F+R+U+E（反力の分割点では他の荷重を比例配分）
        For k3 = 0 To NMAX + 1
            For k = 0 To 2
                ' When the reaction has a split point (L(2) >= 0), the split value of U, D and E
                ' is interpolated by HireiHaibun between their P(0) and P(1) over L(0) to L(2). F
                ' is uniform, so P(0) is used. Flag is copied so the conversion below knows the
                ' slot.
                If k = 2 And gTKI04.Z(k3).L(k) >= 0 Then
                    PHan = gTKI04.Z(k3).P(k)
                    Call HireiHaibun(gTKI07.Z(k3).P(0), gTKI07.Z(k3).P(1), PYo, gTKI04.Z(k3).L(0), gTKI04.Z(k3).L(1), gTKI04.Z(k3).L(2))
                    Call HireiHaibun(gTKI20.Z(k3).P(0), gTKI20.Z(k3).P(1), PJi, gTKI04.Z(k3).L(0), gTKI04.Z(k3).L(1), gTKI04.Z(k3).L(2))
                    PSui = gTKI21.Z(k3).P(0)
                    Call HireiHaibun(gTKIETC.Z(k3).P(0), gTKIETC.Z(k3).P(1), PEtc, gTKI04.Z(k3).L(0), gTKI04.Z(k3).L(1), gTKI04.Z(k3).L(2))
                    gTKI08.Z(k3).L(2) = gTKI04.Z(k3).L(2)
                    gTKI08.Flag = gTKI04.Flag
                Else
                    PHan = gTKI04.Z(k3).P(k)
                    PYo = gTKI07.Z(k3).P(k)
                    PJi = gTKI20.Z(k3).P(k)
                    PSui = gTKI21.Z(k3).P(k)
                    PEtc = gTKIETC.Z(k3).P(k)
                End If
                ' フーチングで YoSw=0 のときは揚圧力を加えない（KKTeiBo と同じ）
                If (k3 = 0 And gAtu.Futype(KanSw, 0) = 1 And YoSw = 0) Or (k3 = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1 And YoSw = 0) Then
                    PYo = 0.0
                End If
                gTKI08.Z(k3).P(k) = funMarume(PHan + PYo + PJi + PSui + PEtc, KMKeta, 0)
            Next
        Next

        '設計荷重 W：分割点のある合成荷重を等分布・三角形分布に換算したもの
        gTKI09.Clone(gTKI08)
        If gTKI08.Flag > -1 Then
            gTKI08.Z(gTKI08.Flag).HH4 = Tei換算(gTKI09, gTKI08.Flag, -1, KanSw)
        End If

        ' These calls come after the combination and conversion steps, which read the tables in
        ' their earlier form.
        Call TKITool(gTKI04, gTKI04, 4, KanSw)
        Call TKITool(gTKI07, gTKI07, 4, KanSw)
        Call TKITool(gTKI08, gTKI08, 4, KanSw)
        Call TKITool(gTKI09, gTKI09, 4, KanSw)
        Call TKITool(gTKI20, gTKI20, 4, KanSw)
        Call TKITool(gTKI21, gTKI21, 4, KanSw)
        Call TKITool(gTKIETC, gTKIETC, 4, KanSw)
        ' The results are held in the global gTKI tables; the return value carries nothing.
        Return Nothing
    End Function

    '-----------------------------------------------------------------------------
    '
    '   [機能]    フーチングのせん断力に対する疲労寿命（SendanH(J, I) を求める、出力は Put_NiSFu）
    '
    '   [IN]      J           1:上側 2:下側（HSFu の第１添字）
    '             I           1:港外側 2:港内側フーチング
    '             Kin1,Kin2   主鉄筋の径
    '             Kin3        せん断補強鉄筋の径（0 以下は補強筋なし）
    '
    '   変動せん断力 Vrd は波の山・谷のうち大きい方から静穏時(永久) Vpd を引いた値
    '   コンクリート : Vrcd = Vcd(1-Vpd/Vcd)(1-logN/11)  より  N = 10^(11(1-Vrd/(Vcd-Vpd)))
    '   補強筋       : σwrd = 190･10^α/N^k･(1-σwpd/fud)/γs  より  N
    '
    '-----------------------------------------------------------------------------
    Public Function Get_NiSFu(ByVal J As Integer, ByVal I As Integer, ByVal Kin1 As Integer, ByVal Kin2 As Integer, ByVal Kin3 As Integer)
        Dim d, As0, fcd, Base, Vsum As Double
        Dim Sa As Integer = 0

        ' Fields are reset first, so any field not set on the path taken keeps its ini value.
        SendanH(J, I).ini()
        With SendanH(J, I)
            ' YKA is multiplied by 10 to give d in mm.
            d = Hensu寸法潮位.YKA(J + 2, I, 0, Sa) * 10          'mm
            ' When bit &H2 of STA is set, only half the steel area is used.
            If (STA(J, I, 0, Sa) And &H2) = &H2 Then
                As0 = funMarume(Get_Tek(Kin1, Kin2, TekSw) * 0.5, 1.0#, 0)
            Else
                As0 = funMarume(Get_Tek(Kin1, Kin2, TekSw), 1.0#, 0)
            End If
            ' For example, As0 = 2000 and d = 500 give PW = 2000 / 500000 = 0.004. When d <= 0, PW
            ' is not set.
            If d > 0 Then .PW = funMarume(As0 / (1000 * d), 0.00001, 0)

            '断面力（静穏時が永久、波の山・谷の大きい方が変動）
            .Vpd = Math.Abs(HSFu(J, I, 3))
            ' VMSw picks the crest (1) or trough (2) with the larger magnitude, and a tie goes to
            ' the crest. For example, HSFu 1 = -120, 2 = 80, 3 = 50 gives VMSw = 1, VMax = 120 and
            ' Vrd = 70.
            If Math.Abs(HSFu(J, I, 2)) > Math.Abs(HSFu(J, I, 1)) Then
                .VMSw = 2
            Else
                .VMSw = 1
            End If
            .VMax = Math.Abs(HSFu(J, I, .VMSw))
            .Vrd = .VMax - .Vpd
            If .Vrd < 0 Then .Vrd = 0.0

            'せん断耐力（疲労では γb = 1.0）
            fcd = funMarume(FCK / GmM.C(3), 0.1, 0)
            .Gb_C = 1.0
            .Bd = funMarume(funBTd(d), 0.00001, 0)
            .Bp = funMarume(funBTp(.PW, 0), 0.00001, 0)
            .Bn = 1.0
            .Fvcd = funMarume(funFvcd(fcd), 0.001, 0)
            .Fdd = funMarume(funFdd(fcd), 0.001, 0)
            ' For 0 or 2 the plain Vcd is used. Otherwise the shear-span form is used with a = |M
            ' / V| at the root, and a = 0 is passed when V is near zero.
            If せん断Sw = 0 Or せん断Sw = 2 Then
                .Vcd = funMarume(funVcd(.Bd, .Bp, .Fvcd, 1000, d, .Gb_C) / 1000, 0.001, 0)
            Else
                ' せん断スパン a = M / V（付け根の値）
                If Math.Abs(HSFu_O(J, I, .VMSw)) > 0.00001 Then
                    .Ba = funMarume(funBTa(Math.Abs(HMFu(J, I, .VMSw) / HSFu_O(J, I, .VMSw)), d / 1000), 0.00001, 0)
                Else
                    .Ba = funMarume(funBTa(0, d / 1000), 0.00001, 0)
                End If
                .Vcd = funMarume(funVdd通常(.Bd, .Bp, .Ba, .Fdd, 1000, d, .Gb_C) / 1000, 0.001, 0)
            End If

            'コンクリート断面のみ
            If .Vrd < 0.0000001 Then
                .Ni1 = -1.0
            ElseIf .Vcd - .Vpd <= 0 Then
                .Ni1 = 1.0
            Else
                .Ni1 = 10.0 ^ (11.0 * (1.0 - .Vrd / (.Vcd - .Vpd)))
            End If

            'せん断補強筋を考慮
            .HoSw = 0
            ' Stirrups are counted only when a bar size is given and the spacing is positive; HoSw
            ' records which case applies.
            If Kin3 > 0 And Hokyou(I).S > 0 Then
                .HoSw = 1
                .K2 = NewK2(I - 1)
                .S_ = Hokyou(I).S
                .Aw = funMarume(Dan1(Kin3) * Hokyou(I).Hon, 0.01, 0)
                .Z = funMarume(d / 1.15, 0.1, 0)
                .αs = Hokyou(I).αs
                .K0 = 1.0
                .Φ = Get_Φ(Kin3)
                ' For example, Φ = 16 gives α = 0.81 - 0.048 = 0.762.
                .α = funMarume(.K0 * (0.81 - 0.003 * .Φ), 0.001)
                .Fuk = Fuk
                .Gs = GmM.t(3)
                .Fud = funMarume(.Fuk / .Gs, 1.0)
                .K_ = 0.12
                Vsum = .Vpd + .Vrd + .Vcd
                ' Base is divided in the ratio Vrd : (Vpd + Vcd), so Swrd + Swpd equals Base
                ' before rounding. When Aw or Vsum is not positive, both keep their ini values.
                If .Aw > 0 And Vsum > 0 Then
                    Base = FunZwpd(.Vpd + .Vrd, .K2, .Vcd, .S_, .Aw, .αs, .Z)
                    If Base < 0 Then Base = 0.0 'k2･Vcd がせん断力を受け持つ
                    .Swrd = funMarume(Base * .Vrd / Vsum, 0.001)
                    .Swpd = funMarume(Base * (.Vpd + .Vcd) / Vsum, 0.001)
                End If
                ' As with Ni1, -1 means no variable stress and 1 means the permanent stress has
                ' reached Fud. The exponent is 1 / 0.12.
                If .Swrd < 0.0000001 Then
                    .Ni2 = -1.0
                ElseIf .Swpd / .Fud >= 1.0 Then
                    .Ni2 = 1.0
                Else
                    .Ni2 = (190 * 10.0 ^ .α / .Swrd * (1.0 - .Swpd / .Fud) / .Gs) ^ (1.0 / .K_)
                End If
            End If
        End With
        ' The results are left in SendanH(J, I) for Put_NiSFu and for the scans in Hirou_New.
        Return Nothing
    End Function

End Module
