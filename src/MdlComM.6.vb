' Computes correction data for the four corners of a grid of rooms and writes it as command lines
' to an open output file. Set_MHosei reads spans from Get_Span and thicknesses from gAtu, and asks
' Get_E1E2 for the stiffnesses and distribution ratios at each corner. It marks corners whose
' ratios repeat an earlier corner and stores everything in MHosei, along with the FlgFu, FlgSe and
' FlgTa flag tables. M補正前説2012 reads those MHosei arrays back, so Set_MHosei has to run first. The
' writer emits template selectors ("$0", "$H"), row counts ("$R") and numbered value lines for
' each corner, then the heading of a correction moment table.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module MdlComM

    '========================================================
    '機能      : ＰＤＴファイル書込荷重（補正前説１）２０１２
    '
    'パラメタ  : PdtFNo  (I)   書き込むＰＤＴファイル名
    '
    'グローバル:
    '
    '戻り値    :
    '
    'メモ      :
    '
    'Rev       :
    '
    '========================================================
    Public Function M補正前説2012(ByVal PdtFNo As Integer)


        Dim i As Integer                        '（汎用）
        Dim CA1 As String
        Dim CA3 As String

        '--------------------------------------------------------
        ' 固有処理
        '--------------------------------------------------------

        ' 縦梁１／縦梁３を作成
        i = LenB("Ⅰ")
        ' Pads the Roman numeral with spaces until its LenB measure reaches 3, then adds the axis
        ' suffix. For example, a measure of 2 adds one space. At 3 or more the label is used
        ' without padding.
        If i < 3 Then
            CA1 = "Ⅰ" + Space(3 - i) + "軸"
        Else
            CA1 = "Ⅰ軸"
        End If
        i = LenB("Ⅲ")
        If i < 3 Then
            CA3 = "Ⅲ" + Space(3 - i) + "軸"
        Else
            CA3 = "Ⅲ軸"
        End If

        PrintLine(PdtFNo, "$1  L3.pfm")
        PrintLine(PdtFNo, "01    " & H1Name(0) & "と" & H1Name(4) & "との交点で横方向曲げモーメントに")
        PrintLine(PdtFNo, "02    不つり合いが生じる")

        ' 書込み
        PrintLine(PdtFNo, "$0  M補正説.pfm")
        ' The axis labels built above fill fields 51 and 53 of the explanation template. The same
        ' pair is repeated in each corner's formula block below.
        PrintLine(PdtFNo, "51  " + CA1)
        PrintLine(PdtFNo, "53  " + CA3)

        ' ループ
        For i = 0 To 3

            PrintLine(PdtFNo, "$0  L1.pfm")
            ' brNum is the row count written with "$R" before each corner block. It is 2 when the
            ' corner reuses another corner's ratios. Otherwise it is 1, plus 12 for FlgEE 1 or 26
            ' for any other value, plus 12 when 補正Sw is 1 or 15 otherwise. For example, FlgEE 2
            ' with 補正Sw 0 gives 42.
            Dim brNum As Integer = 1
            If MHosei.FlgEE(i) <> 0 Then
                If MHosei.FlgEE(i) = 1 Then
                    brNum += 12
                Else
                    brNum += 26
                End If
                If 補正Sw = 1 Then
                    brNum += 12
                Else
                    brNum += 15
                End If
            Else
                brNum += 1
            End If
            PrintLine(PdtFNo, "$R  " & brNum)
            PrintLine(PdtFNo, "$0  L1.pfm")
            PrintLine(PdtFNo, "00    ▼" & MHosei.Ttl(i))

            If MHosei.FlgEE(i) <> 0 Then

                ' FlgEE holds what Get_E1E2 returned. A value of 1 means equal thicknesses with
                ' ratios taken from spans, and 2 means ratios taken from stiffness. The matching
                ' explanation template is chosen from it.
                If MHosei.FlgEE(i) = 1 Then
                    PrintLine(PdtFNo, "$0  M補正1.pfm")
                Else
                    PrintLine(PdtFNo, "$0  M補正2.pfm")
                End If

                PrintLine(PdtFNo, "10  " & Format_DP(5, 3, MHosei.T1(i)))
                PrintLine(PdtFNo, "11  " & Format_DP(5, 3, MHosei.T2(i)))
                PrintLine(PdtFNo, "12  " & Format_DP(6, 4, MHosei.K1(i)))
                PrintLine(PdtFNo, "13  " & Format_DP(6, 4, MHosei.K2(i)))
                PrintLine(PdtFNo, "01  " & Format_DP(6, 3, MHosei.L1(i)))
                PrintLine(PdtFNo, "00  " & Format_DP(6, 3, MHosei.L2(i)))
                PrintLine(PdtFNo, "02  " & Format_DP(6, 3, MHosei.E1(i)))
                PrintLine(PdtFNo, "03  " & Format_DP(6, 3, MHosei.E2(i)))

                ' The formula template follows 補正Sw, the same switch that added 12 or 15 to brNum.
                ' This keeps the reserved row count in step with the template that is actually
                ' written.
                If 補正Sw = 1 Then
                    PrintLine(PdtFNo, "$0  M補正式1.pfm")
                Else
                    PrintLine(PdtFNo, "$0  M補正式2.pfm")
                End If
                PrintLine(PdtFNo, "51  " + CA1)
                PrintLine(PdtFNo, "53  " + CA3)
                PrintLine(PdtFNo, "02  " & Format_DP(6, 3, MHosei.E1(i)))
                PrintLine(PdtFNo, "03  " & Format_DP(6, 3, MHosei.E2(i)))
                PrintLine(PdtFNo, "04  " & Format_DP(6, 3, MHosei.E1h(i)))
                PrintLine(PdtFNo, "05  " & Format_DP(6, 3, MHosei.E2h(i)))

            Else
                ' Reached only for a corner whose ratios matched an earlier corner. In that case
                ' Set_MHosei set FlgEA to that corner's index, 0 to 2, so Ttl(FlgEA(i)) names the
                ' corner whose ratios are reused. Corner 0 never lands here because Get_E1E2
                ' returns 1 or 2 in both of its branches.
                PrintLine(PdtFNo, "$0  L1.pfm")
                PrintLine(PdtFNo, "00" & "      剛比が等しい" & MHosei.Ttl(MHosei.FlgEA(i)) + "の分配率を使用する")
            End If

        Next

        ' ページ改行
        PrintLine(PdtFNo, "$R  " & 10)
        ' After the four corners, a fixed 10-row block opens the correction moment table. It is
        ' framed by "$H  M不F.pfm" and a bare "$H", with columns for axes Ⅰ and Ⅲ, the two member
        ' names, and e1 and e2.
        PrintLine(PdtFNo, "$0  L3.pfm")
        PrintLine(PdtFNo, "01      修正モーメント計算表")
        PrintLine(PdtFNo, "$H  M不F.pfm")
        PrintLine(PdtFNo, "$0  M不F.pfm")
        PrintLine(PdtFNo, "80  Ⅰ")
        PrintLine(PdtFNo, "81  Ⅲ")
        PrintLine(PdtFNo, "10  " & H1Name(0))
        PrintLine(PdtFNo, "11  " & H1Name(4))
        PrintLine(PdtFNo, "20  e1")
        PrintLine(PdtFNo, "30  e2")
        PrintLine(PdtFNo, "$0  M補正表.pfm")
        PrintLine(PdtFNo, "$H")


    End Function


    '========================================================
    'システム  :
    '
    '機能      : 隅角部データ（補正）にデータを設定
    '
    'パラメタ  :
    '
    'グローバル:
    '
    'メモ      :
    '
    'Rev       : 1.00    2013.04.01
    '
    '========================================================
    Public Function Set_MHosei() As Object

        Dim i As Integer        '（汎用）

        'L1(中央隅角部のスパン）

        Dim L1cen As Double
        Dim L1cor As Double
        Dim L2cen As Double
        Dim L2cor As Double
        Dim kouf As Integer

        ' Center spans come from index 0 and end spans from the last index: RNumA - 1 for
        ' direction 0 and RNum1 - 1 for direction 1. So both counts must be at least 1.
        L1cen = Get_Span(0, 0)
        L1cor = Get_Span(RNumA - 1, 0)
        L2cen = Get_Span(0, 1)
        L2cor = Get_Span(RNum1 - 1, 1)
        kouf = 0

        ' kouf becomes 1 when, beyond 0.0001, the center and end spans differ in either direction
        ' or the thicknesses Mae and Kou differ. It later switches on the flags for corners 1 and
        ' 3.
        If Math.Abs(L2cen - L2cor) > 0.0001 Or Math.Abs(L1cen - L1cor) > 0.0001 Or Math.Abs(gAtu.Mae - gAtu.Kou) > 0.0001 Then
            kouf = 1
        End If

        Dim MhL1(3) As Double       'L1(中央隅角部のスパン）
        Dim MhL2(3) As Double       'L2(中央隅角部のスパン）
        Dim MhT1(3) As Double       'T1（中央隅角部の幅）
        Dim MhT2(3) As Double       'T2（中央隅角部の幅）
        Dim MhK1(3) As Double       'K1
        Dim MhK2(3) As Double       'K2
        Dim MhE1(3) As Double       'E1（剛比による分配率）
        Dim MhE2(3) As Double       'E2（剛比による分配率）
        Dim FlgE(3) As Integer      'E1/E2を求めた時
        Dim FlgA(3) As Integer      'E1/E2を求めない時
        Dim MhT(3) As String        'Ｔ

        ' FlgA starts at -1, meaning the corner has its own ratios. Only the repeat checks below
        ' replace it with an earlier corner's index.
        For i = 0 To 3
            MhL1(i) = 0         'L1(中央隅角部のスパン）
            MhL2(i) = 0         'L2(中央隅角部のスパン）
            MhT1(i) = 0         'T1（中央隅角部の幅）
            MhT2(i) = 0         'T2（中央隅角部の幅）
            MhK1(i) = 0         'K1
            MhK2(i) = 0        'K2
            MhE1(i) = 0         'E1（剛比による計算率）
            MhE2(i) = 0         'E2（剛比による計算率）
            FlgE(i) = 0         'E1/E2を求めた時
            FlgA(i) = -1        'E1/E2を求めない時
            MhT(i) = ""         'コメント
        Next

        MhT(0) = H1Name(0) + "と" + H1Name(4) + "[A1室隅角部]"
        MhT(1) = H1Name(0) + "と" + H1Name(4) + "[A" + CStr(RNum1) + "室隅角部]"
        ' The row letter comes from RNumA; with RNumA = 3 it is Chr(65 + 2) = "C". The titles then
        ' read A1, A plus RNum1, C1 and C plus RNum1.
        MhT(2) = H1Name(0) + "と" + H1Name(4) + "[" + CStr(Chr(Asc("A") + RNumA - 1)) + "1室隅角部]"
        MhT(3) = H1Name(0) + "と" + H1Name(4) + "[" + CStr(Chr(Asc("A") + RNumA - 1)) + CStr(RNum1) + "室隅角部]"

        For i = 0 To 3
            ' Corners 0 and 1 take the center span L1cen with Mae, and corners 2 and 3 take the
            ' end span L1cor with Kou. L2 alternates between center (corners 0 and 2) and end
            ' (corners 1 and 3), while T1 is always Soku.
            If i = 0 Then
                MhL1(0) = L1cen
                MhL2(0) = L2cen
                MhT1(0) = gAtu.Soku
                MhT2(0) = gAtu.Mae
            ElseIf i = 1 Then
                MhL1(1) = L1cen
                MhL2(1) = L2cor
                MhT1(1) = gAtu.Soku
                MhT2(1) = gAtu.Mae
            ElseIf i = 2 Then
                MhL1(2) = L1cor
                MhL2(2) = L2cen
                MhT1(2) = gAtu.Soku
                MhT2(2) = gAtu.Kou
            ElseIf i = 3 Then
                MhL1(3) = L1cor
                MhL2(3) = L2cor
                MhT1(3) = gAtu.Soku
                MhT2(3) = gAtu.Kou
            End If

            Dim fg As Integer
            ' Get_E1E2 fills the K and E entries by reference and returns 1 or 2. That value stays
            ' in FlgE unless a repeat is found below.
            fg = Get_E1E2(MhL1(i), MhL2(i), MhT1(i), MhT2(i), MhK1(i), MhK2(i), MhE1(i), MhE2(i))
            FlgE(i) = fg

            '   同じ項目があった場合（分配率は計算しない）
            If i = 0 Then
            ElseIf i = 1 Then
                ' A corner is marked as a repeat when its E1 and E2 both lie within 0.0001 of an
                ' earlier corner's. It then gets FlgE 0, and FlgA is set to the earliest matching
                ' index, checked from corner 0 upward. Its values are still stored, so later
                ' corners compare against it as well.
                If Math.Abs(MhE1(0) - MhE1(i)) < 0.0001 And Math.Abs(MhE2(0) - MhE2(i)) < 0.0001 Then
                    FlgE(i) = 0
                    FlgA(i) = 0
                End If
            ElseIf i = 2 Then
                FlgE(i) = fg
                If Math.Abs(MhE1(0) - MhE1(i)) < 0.0001 And Math.Abs(MhE2(0) - MhE2(i)) < 0.0001 Then
                    FlgE(i) = 0
                    FlgA(i) = 0
                ElseIf Math.Abs((MhE1(1) - MhE1(i))) < 0.0001 And Math.Abs(MhE2(1) - MhE2(i)) < 0.0001 Then
                    FlgE(i) = 0
                    FlgA(i) = 1
                End If
            ElseIf i = 3 Then
                If Math.Abs(MhE1(0) - MhE1(i)) < 0.0001 And Math.Abs(MhE2(0) - MhE2(i)) < 0.0001 Then
                    FlgE(i) = 0
                    FlgA(i) = 0
                ElseIf Math.Abs(MhE1(1) - MhE1(i)) < 0.0001 And Math.Abs(MhE2(1) - MhE2(i)) < 0.0001 Then
                    FlgE(i) = 0
                    FlgA(i) = 1
                ElseIf Math.Abs(MhE1(2) - MhE1(i)) < 0.0001 And Math.Abs(MhE2(2) - MhE2(i)) < 0.0001 Then
                    FlgE(i) = 0
                    FlgA(i) = 2
                End If
            End If
        Next

        '   設定
        For i = 0 To 3
            MHosei.L1(i) = MhL1(i)
            MHosei.L2(i) = MhL2(i)
            MHosei.T1(i) = MhT1(i)
            MHosei.T2(i) = MhT2(i)
            MHosei.K1(i) = MhK1(i)
            MHosei.K2(i) = MhK2(i)
            MHosei.E1(i) = MhE1(i)
            MHosei.E2(i) = MhE2(i)
            ' The halved ratios feed fields 04 and 05 of the writer's formula block.
            MHosei.E1h(i) = MhE1(i) / 2.0       'E1/2 E2/2
            MHosei.E2h(i) = MhE2(i) / 2.0       'E1/2 E2/2
            MHosei.FlgEE(i) = FlgE(i)
            MHosei.FlgEA(i) = FlgA(i)
            MHosei.Ttl(i) = MhT(i)
        Next

        Dim j As Integer = 0

        '不平均用フラグセット
        For i = 0 To 3
            For j = 0 To 1
                ' Corners 0 and 2 always get FlgFu 1 in both columns, while corners 1 and 3 get it
                ' only when kouf or 函Sw is 1. Otherwise the existing entry is left as it was, not
                ' cleared.
                If i = 0 Or i = 2 Then
                    MHosei.FlgFu(i, j) = 1
                ElseIf kouf = 1 Or (函Sw = 1) Then
                    MHosei.FlgFu(i, j) = 1
                End If
            Next
        Next

        Dim ii As Integer
        Dim jj As Integer
        ' FlgSe follows the same corner rule but is touched only when 設計Sw is 1.
        If 設計Sw = 1 Then
            '設計用フラグセット
            For ii = 0 To 3
                For jj = 0 To 1
                    If ii = 0 Or ii = 2 Then
                        MHosei.FlgSe(ii, jj) = 1
                    ElseIf kouf = 1 Or (函Sw = 1) Then
                        MHosei.FlgSe(ii, jj) = 1
                    End If
                Next
            Next
        End If

        Dim ki As Integer
        Dim kj As Integer

        Dim ks As Integer
        Dim ke As Integer
        '鉛直荷重時 地中梁反力　フラグセット
        For ki = 0 To 3
            For kj = 0 To 1
                ' ks and ke pick two CHakou columns per corner: 0 and 1 for corner 0, 3 and 1 for
                ' corner 1, 0 and 2 for corner 2, and 3 and 2 for corner 3.
                If ki = 0 Then
                    ks = 0
                    ke = 1
                ElseIf ki = 1 Then
                    ks = 3
                    ke = 1
                ElseIf ki = 2 Then
                    ks = 0
                    ke = 2
                ElseIf ki = 3 Then
                    ks = 3
                    ke = 2
                End If

                ' With 設計Sw at 0, FlgTa uses the plain corner rule. Otherwise both selected CHakou
                ' values in row kj must exceed 0.0001 before that same rule applies.
                If 設計Sw = 0 Then

                    If ki = 0 Or ki = 2 Then
                        MHosei.FlgTa(ki, kj) = 1
                    ElseIf kouf = 1 Or (函Sw = 1) Then
                        MHosei.FlgTa(ki, kj) = 1
                    End If

                ElseIf CHakou(kj, ks) > 0.0001 And CHakou(kj, ke) > 0.0001 Then

                    If ki = 0 Or ki = 2 Then
                        MHosei.FlgTa(ki, kj) = 1
                    ElseIf kouf = 1 Or (函Sw = 1) Then
                        MHosei.FlgTa(ki, kj) = 1
                    End If

                End If

            Next

        Next

        ' The function returns 0 in every case; its results reach callers only through MHosei.
        Set_MHosei = 0


    End Function

    '========================================================
    'システム  :
    '
    '機能      : 剛比による分配率E1、E2を取得
    '
    'パラメタ  : L1  (I)   スパン１
    '            L2  (I)   スパン２
    '            T1  (I)   幅１
    '            T2  (I)   幅２
    '            K1  (O)   剛性１
    '            K2  (O)   剛性２
    '            e1  (O)   E1
    '            E2  (O)   E2
    '
    'グローバル:
    '
    'メモ      : 1 Ｔが等しい
    '            2 剛性による
    '
    'Rev       : 1.00    2013.04.01
    '
    '========================================================
    Public Function Get_E1E2(ByVal L1 As Double, ByVal L2 As Double, ByVal T1 As Double, ByVal T2 As Double, ByRef K1 As Double, ByRef K2 As Double, ByRef e1 As Double, ByRef e2 As Double)

        ' When the thicknesses differ, stiffness is K = T^3 / L and e1 = K1 / (K1 + K2), each
        ' passed through funMarume with 0.001. For example, T1 0.5 with L1 5 gives K1 0.025, and
        ' T2 0.4 with L2 4 gives K2 0.016. So e1 is about 0.61 and e2, taken as 1 - e1, about
        ' 0.39.
        If Math.Abs(T1 - T2) > 0.0001 Then
            K1 = funMarume(T1 ^ 3 / L1, 0.001, 0)
            K2 = funMarume(T2 ^ 3 / L2, 0.001, 0)
            e1 = funMarume(K1 / (K1 + K2), 0.001, 0)
            e2 = funMarume(1 - e1, 0.001, 0)
            Get_E1E2 = 2
        Else
            ' With equal thicknesses the spans stand in for stiffness crosswise, K1 = L2 and K2 =
            ' L1, so the shorter span takes the larger share. For example, L1 4 and L2 6 give e1
            ' 0.6 and e2 0.4.
            K1 = L2
            K2 = L1
            e1 = funMarume(L2 / (L1 + L2), 0.001, 0)
            e2 = funMarume(1 - e1, 0.001, 0)
            Get_E1E2 = 1
        End If

    End Function

End Module
