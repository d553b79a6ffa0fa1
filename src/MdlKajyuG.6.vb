Option Strict Off
Option Explicit On

Partial Module MdlKajyuG

    '-----------------------------------------------------------------------------
    '
    '   [機能]    限界状態 底版荷重計算（波浪時、防波堤）
    '
    '   [IN]      k           ケース 0-7:断面破壊 8-15:使用性
    '                         (k Mod 8) \ 4 = 0:波の山 1:波の谷、k Mod 4 = 0:H.W.L 1:L.W.L 2:任意潮位
    '             KanSw       断面区分
    '
    '   [OUT]     gTKI20(D) gTKI21(F) gTKI01(静穏時 R) gTKIETC(E)        : KTeiBoEizoku
    '             gTKI02, gTKI03(D0=D+F+R、gTKI03 は換算後)
    '             gTKI04(波浪時 R') gTKI05(ΔR'=R'-R) gTKI06(ΔR、換算後) gTKI07(U)
    '             gTKI08(W'=D0+ΔR+U+E) gTKI09(設計荷重 W、荷重係数を乗じたもの)
    '
    '   荷重係数は Bo.H（0:断面破壊 1:使用性 2:断面破壊で荷重が有利に働く場合）
    '
    '-----------------------------------------------------------------------------
    Function GKTeiBo(ByVal k As Integer, ByVal KanSw As Integer)
        Dim d1 As Double, d3 As Double
        Dim sI As String, sO As String
        ' d1 is the rounding step passed to funMarume for every load value below.
        Call Set_KMKeta(d1, d3, sI, sO)
        Dim Nmax As Integer = Get_NMax(KanSw)
        Dim i, ii, e As Integer
        Dim P1, P2, P3, tmp As Double

        '自重 D、静水圧 F、静穏時反力 R、他外力 E（係数なし）
        Call KTeiBoEizoku(k Mod 4, -1, KanSw)

        ' Every result table gets the same section positions before values are written into it.
        gTKI02.SetIti(gTKI0, gBKI0, KanSw)
        gTKI04.SetIti(gTKI0, gBKI0, KanSw)
        gTKI05.SetIti(gTKI0, gBKI0, KanSw)
        gTKI07.SetIti(gTKI0, gBKI0, KanSw)
        gTKI08.SetIti(gTKI0, gBKI0, KanSw)
        gTKI09.SetIti(gTKI0, gBKI0, KanSw)

        '永久荷重 D0 = D + F + R
        For i = 0 To Nmax + 1
            For ii = 0 To 2
                ' Slot 2 is an extra point at L(2) inside the section. D is interpolated there
                ' from the section's two ends, and F takes its value at end 0.
                If ii = 2 And gTKI01.Z(i).L(2) >= 0 Then
                    Call HireiHaibun(gTKI20.Z(i).P(0), gTKI20.Z(i).P(1), P1, gTKI01.Z(i).L(0), gTKI01.Z(i).L(1), gTKI01.Z(i).L(2))
                    P2 = gTKI21.Z(i).P(0)
                    gTKI02.Z(i).L(2) = gTKI01.Z(i).L(2)
                    gTKI02.Flag = gTKI01.Flag
                Else
                    P1 = gTKI20.Z(i).P(ii)
                    P2 = gTKI21.Z(i).P(ii)
                End If
                gTKI02.Z(i).P(ii) = funMarume(P1 + P2 + gTKI01.Z(i).P(ii), d1, 0)
            Next
        Next
        ' gTKI03 takes a copy of D0 for the conversion. The result is stored in gTKI02's flagged
        ' section, so gTKI02 keeps the unconverted values.
        gTKI03.Clone(gTKI02)
        If gTKI02.Flag > -1 Then
            gTKI02.Z(gTKI02.Flag).HH4 = Tei換算(gTKI03, gTKI02.Flag, -1, KanSw)
        End If

        '波浪時反力 R' と変動分 ΔR' = R' - R
        Call Get_R(gHanB(k, KanSw).Max, gHanB(k, KanSw).Min, gHanB(k, KanSw).Haba, gHanB(k, KanSw).Muki, gTKI04, KanSw)
        For i = 0 To Nmax + 1
            For ii = 0 To 1
                gTKI05.Z(i).P(ii) = funMarume(gTKI04.Z(i).P(ii) - gTKI01.Z(i).P(ii), d1, 0)
            Next
            ' At the section holding R' 's inner point, R is interpolated at that same L(2) and
            ' rounded before subtracting, so ΔR' there is also a rounded difference.
            If gTKI04.Flag = i Then
                Call HireiHaibun(gTKI01.Z(i).P(0), gTKI01.Z(i).P(1), tmp, gTKI04.Z(i).L(0), gTKI04.Z(i).L(1), gTKI04.Z(i).L(2))
                gTKI05.Z(i).P(2) = funMarume(gTKI04.Z(i).P(2) - funMarume(tmp, d1, 0), d1, 0)
                gTKI05.Z(i).L(2) = gTKI04.Z(i).L(2)
                gTKI05.Flag = gTKI04.Flag
            End If
        Next
        'ΔR（換算後）
        gTKI06.Clone(gTKI05)
        If gTKI05.Flag > -1 Then
            gTKI05.Z(gTKI05.Flag).HH4 = Tei換算(gTKI06, gTKI05.Flag, -1, KanSw)
        End If

        '揚圧力 U
        P3 = 0.0
        ' The second uplift value is added only when YoDaiSw is 1; otherwise 0 is passed.
        If YoDaiSw = 1 Then P3 = gYoP2(k, KanSw)
        Call Get_U(gYoP(k, KanSw), Zensi(KanSw), Kousi(KanSw), gTKI07, KanSw, P3)

        '合成荷重 W' と設計荷重 W（ΔR に集中分 PE がある位置は PE も同様に求める）
        Dim Pd, Pr, Pu, Pe, W, gD, gR, gU, gE As Double
        ' Gmn picks the load factor. Cases 8 to 15 always use a(1). Otherwise a(0) is used when
        ' the load has the same sign as W (zero counts as the same), and a(2) when it opposes W.
        ' For example, W=-10 with Pd=5 gives a product of -50, so a(2). W is captured here, so it
        ' must be set before each call.
        Dim Gmn = Function(a() As Double, p As Double) As Double
                      If k >= 8 Then Return a(1)
                      If p * W >= 0 Then Return a(0)
                      Return a(2)
                  End Function
        For i = 0 To Nmax + 1
            For ii = 0 To 1
                For e = 0 To 1
                    ' The second pass runs only for the section that carries the concentrated ΔR
                    ' (Flag2), and writes to the PE fields.
                    If e = 1 And gTKI06.Flag2 <> i Then Exit For
                    Pd = gTKI03.Z(i).P(ii)
                    If e = 0 Then Pr = gTKI06.Z(i).P(ii) Else Pr = gTKI06.Z(i).PE(ii)
                    Pu = gTKI07.Z(i).P(ii)
                    Pe = gTKIETC.Z(i).P(ii)
                    ' フーチングで YoSw=0 のときは揚圧力を加えない
                    If (i = 0 And gAtu.Futype(KanSw, 0) = 1 And YoSw = 0) Or (i = Nmax + 1 And gAtu.Futype(KanSw, 1) = 1 And YoSw = 0) Then Pu = 0.0
                    W = funMarume(Pd + Pr + Pu + Pe, d1, 0)

                    gD = Gmn(Bo.H.JiJu, Pd)
                    gR = Gmn(Bo.H.DHan, Pr)
                    gU = Gmn(Bo.H.Yo, Pu)
                    gE = 1.0
                    If k < 8 Then
                        If Pe * W >= 0 Then gE = g他外力G1 Else gE = g他外力G2
                    End If
                    ' The label records the factors used, for example "1.0D\D0+1.0ΔR+1.0U". E is
                    ' appended only when another external force is named.
                    sO = Format(gD, "0.0") & "D\D0+" & Format(gR, "0.0") & "ΔR+" & Format(gU, "0.0") & "U"
                    If g他外力Name <> "" Then sO = sO & "+" & Format(gE, "0.0") & "E"
                    P1 = funMarume(gD * Pd + gR * Pr + gU * Pu + gE * Pe, d1, 0)
                    If e = 0 Then
                        gTKI08.Z(i).P(ii) = W
                        gTKI09.Z(i).P(ii) = P1
                        gTKI09.Z(i).M(ii) = sO
                    Else
                        gTKI08.Z(i).PE(ii) = W
                        gTKI09.Z(i).PE(ii) = P1
                        gTKI09.Z(i).ME_(ii) = sO
                    End If
                Next
            Next
        Next
        gTKI08.Flag2 = gTKI06.Flag2
        gTKI09.Flag2 = gTKI06.Flag2

        ' Every table is passed through TKITool mode 4, including the intermediate ones.
        Call TKITool(gTKI02, gTKI02, 4, KanSw)
        Call TKITool(gTKI03, gTKI03, 4, KanSw)
        Call TKITool(gTKI04, gTKI04, 4, KanSw)
        Call TKITool(gTKI05, gTKI05, 4, KanSw)
        Call TKITool(gTKI06, gTKI06, 4, KanSw)
        Call TKITool(gTKI07, gTKI07, 4, KanSw)
        Call TKITool(gTKI08, gTKI08, 4, KanSw)
        Call TKITool(gTKI09, gTKI09, 4, KanSw)
        Return Nothing
    End Function

End Module
