' Prints the plate-moment calculation sheets and CSV rows for the wall slabs. MOT does this for
' each room, for the upward and downward load cases and, for the side walls, an optional floating
' case. MOK does it for the side walls under the bulkhead load. Each case writes form-header lines
' to the report file PdtFno and calls M帳票 with the span lengths and loads. Clone, MHikaku and
' MoCsvOut then work on HensuCal.A1(0), so within a case M帳票 must run before them. MOK also copies
' absolute A3 moments into GB2 before SokatuK uses them.
Option Strict Off
Option Explicit On

Partial Module MdlComM
    ''' <summary>
    ''' KanSw 0 reads the gPTKI tables and labels rooms with letters; any other value reads gBTKI
    ''' and labels them with digits. KPFlg is passed ByVal, so setting it to 1 only affects this
    ''' call: the first form printed gets the "$0" prefix and every later one gets "$1". No return
    ''' value is assigned, so the function returns the Integer default 0.
    ''' </summary>
    Public Function MOT(ByVal PdtFno As Integer, ByVal Syu As Integer, ByVal KanSw As Integer, Optional ByVal KPFlg As Integer = 0) As Integer '本体構造計算
        Dim RowA As Integer, PTAB As Object
        Dim DPL As Integer
        Dim Zo, zo2 As String
        Dim M, QA As Double
        Dim M2, Q2 As Double
        Dim NMK As Integer '上下向き荷重
        Dim LX, LY As Double 'Ｆ室に対する辺長
        Dim LL(8) As String, LL2(2) As String
        Dim pm(4) As String

        ' Paired with HensuCal.A1(0) just before a second load case runs, so that MHikaku can
        ' compare the two results.
        Dim Mx As HensuC.MoBody '水位差無しで計算した時の不静定モーメント保存先
        Mx.ini()

        If KanSw = 0 Then
            LL(0) = "    Ａ室"
            LL(1) = "    Ｂ室"
            LL(2) = "    Ｃ室"
            LL(3) = "    Ｄ室"
            LL(4) = "    Ｅ室"
            LL(5) = "    Ｆ室"
            LL(6) = "    Ｇ室"
            LL(7) = "    Ｈ室"
        Else
            LL(0) = "    １室"
            LL(1) = "    ２室"
            LL(2) = "    ３室"
            LL(3) = "    ４室"
            LL(4) = "    ５室"
            LL(5) = "    ６室"
            LL(6) = "    ７室"
            LL(7) = "    ８室"
        End If

        ' Get_NMax(KanSw) gives the room count. The A2 slots per room are 1+4*RowA (upward),
        ' 2+4*RowA (downward) and 3+4*RowA (floating), so RowA=1 uses slots 5, 6 and 7.
        For RowA = 0 To Get_NMax(KanSw) - 1     'hontai　RowA = 0 To 1(Ａ室，Ｂ室)のループ
            'A1配列の初期化(A(RowA))
            HensuCal.A1(0).ini()
            Dim LX2, LY2 As Double
            ' LX2 and LY2 are filled by reference and used as the span lengths for every case in
            ' this room.
            SetLXLYT(LX2, LY2, RowA, KanSw)     'LY=LY2,LX=LX2
            ' The floating case applies only to Syu 1 and 2, and only when gkntFnl.Fu is 1 and
            ' K2007Sw and 設計Sw are not both 1.
            If Syu <= 2 And gkntFnl.Fu = 1 And Not (K2007Sw = 1 And 設計Sw = 1) Then
                '浮遊時
                Zo = "浮:浮遊時"
                If Syu = 1 Then       '左側壁
                    PTAB = GP(3)
                ElseIf Syu = 2 Then     '右側壁
                    PTAB = GP(4)
                End If
                If KPFlg = 0 Then
                    PrintLine(PdtFno, "$0  L3.pfm")
                    KPFlg = 1
                Else
                    PrintLine(PdtFno, "$1  L3.pfm")
                End If
                PrintLine(PdtFno, "01  " & LL(RowA))    '　Ａ室
                PrintLine(PdtFno, "02        浮遊時")
                ' The same GP value is passed as both load arguments, where the other cases pass Q
                ' and then M.
                M帳票(PdtFno, 2, LX2, LY2, CDbl(PTAB), CDbl(PTAB), Zo)
                'A2配列の内容をA(RowA)にCSV出力
                A2(3 + 4 * RowA, Syu, KanSw).Clone(HensuCal.A1(0))
                MoCsvOut(2, LL(RowA) & "-浮", HensuCal.A1(0), HensuCal.A1(0), Syu, 0)
            End If
            ' Values are cleared before lookup, so a Syu outside 1 to 4 leaves M and QA at zero
            ' and no upward sheet is printed.
            M = 0
            QA = 0
            Zo = ""
            M2 = 0
            Q2 = 0
            zo2 = ""
            If KanSw = 0 Then      'hontai
                If Syu = 1 Then       '左側壁
                    ' Upward tables come in pairs 17+4*Syu and 18+4*Syu, so Syu=3 reads 29 and 30.
                    ' Z is indexed from 1, hence RowA+1. P(0) is the moment and P(1) the
                    ' shear-type value.
                    M = gPTKI(21).Z(RowA + 1).P(0)
                    QA = gPTKI(21).Z(RowA + 1).P(1)
                    Zo = gPTKI(21).Z(RowA + 1).Zo
                    M2 = gPTKI(22).Z(RowA + 1).P(0)
                    Q2 = gPTKI(22).Z(RowA + 1).P(1)
                    zo2 = gPTKI(22).Z(RowA + 1).Zo
                ElseIf Syu = 2 Then     '右側壁
                    M = gPTKI(25).Z(RowA + 1).P(0)
                    QA = gPTKI(25).Z(RowA + 1).P(1)
                    Zo = gPTKI(25).Z(RowA + 1).Zo
                    M2 = gPTKI(26).Z(RowA + 1).P(0)
                    Q2 = gPTKI(26).Z(RowA + 1).P(1)
                    zo2 = gPTKI(26).Z(RowA + 1).Zo
                ElseIf Syu = 3 Then    '縦隔壁
                    M = gPTKI(29).Z(RowA + 1).P(0)
                    QA = gPTKI(29).Z(RowA + 1).P(1)
                    Zo = gPTKI(29).Z(RowA + 1).Zo
                    M2 = gPTKI(30).Z(RowA + 1).P(0)
                    Q2 = gPTKI(30).Z(RowA + 1).P(1)
                    zo2 = gPTKI(30).Z(RowA + 1).Zo
                ElseIf Syu = 4 Then    '横隔壁
                    M = gPTKI(33).Z(RowA + 1).P(0)
                    QA = gPTKI(33).Z(RowA + 1).P(1)
                    Zo = gPTKI(33).Z(RowA + 1).Zo
                    M2 = gPTKI(34).Z(RowA + 1).P(0)
                    Q2 = gPTKI(34).Z(RowA + 1).P(1)
                    zo2 = gPTKI(34).Z(RowA + 1).Zo
                End If
            Else    'kansui
                If Syu = 1 Then       '左側壁
                    M = gBTKI(21).Z(RowA + 1).P(0)
                    QA = gBTKI(21).Z(RowA + 1).P(1)
                    Zo = gBTKI(21).Z(RowA + 1).Zo
                    M2 = gBTKI(22).Z(RowA + 1).P(0)
                    Q2 = gBTKI(22).Z(RowA + 1).P(1)
                    zo2 = gBTKI(22).Z(RowA + 1).Zo
                ElseIf Syu = 2 Then     '右側壁
                    M = gBTKI(25).Z(RowA + 1).P(0)
                    QA = gBTKI(25).Z(RowA + 1).P(1)
                    Zo = gBTKI(25).Z(RowA + 1).Zo
                    M2 = gBTKI(26).Z(RowA + 1).P(0)
                    Q2 = gBTKI(26).Z(RowA + 1).P(1)
                    zo2 = gBTKI(26).Z(RowA + 1).Zo
                ElseIf Syu = 3 Then    '縦隔壁
                    M = gBTKI(29).Z(RowA + 1).P(0)
                    QA = gBTKI(29).Z(RowA + 1).P(1)
                    Zo = gBTKI(29).Z(RowA + 1).Zo
                    M2 = gBTKI(30).Z(RowA + 1).P(0)
                    Q2 = gBTKI(30).Z(RowA + 1).P(1)
                    zo2 = gBTKI(30).Z(RowA + 1).Zo
                ElseIf Syu = 4 Then    '横隔壁
                    M = gBTKI(33).Z(RowA + 1).P(0)
                    QA = gBTKI(33).Z(RowA + 1).P(1)
                    Zo = gBTKI(33).Z(RowA + 1).Zo
                    M2 = gBTKI(34).Z(RowA + 1).P(0)
                    Q2 = gBTKI(34).Z(RowA + 1).P(1)
                    zo2 = gBTKI(34).Z(RowA + 1).Zo
                End If
            End If
            ' A second table entry with both values under 0.001 means a single case (NMK=1).
            ' Otherwise the sheet is split into part 1 and part 2, and part 2 is compared against
            ' part 1.
            If Math.Abs(M2) < 0.001 And Math.Abs(Q2) < 0.001 Then  '上向き荷重の時
                NMK = 1 '継手等の低減無し&反転無し
            Else
                NMK = 2 '継手等の低減/反転等有り
            End If
            'hontai 上向き荷重

            pm(1) = ""
            If Syu = 3 Then '縦隔壁
                pm(3) = ""
            Else
                pm(3) = "      完成後"
            End If
            ' The upward sheet is printed only when the first case has a non-negligible load. The
            ' CSV row below is still written whether or not it prints.
            If Math.Abs(QA) > 0.0001 Or Math.Abs(M) > 0.0001 Then
                If KPFlg = 0 Then
                    PrintLine(PdtFno, "$0  L4.pfm")
                    KPFlg = 1
                Else
                    PrintLine(PdtFno, "$1  L4.pfm")
                End If
                PrintLine(PdtFno, "00  " & pm(1))
                PrintLine(PdtFno, "01  " & LL(RowA))    '　Ａ室
                PrintLine(PdtFno, "02  " & pm(3))
                If NMK = 1 Then
                    '低減等無し
                    PrintLine(PdtFno, "03      　  上向き荷重(" & Mid(Zo, InStr(Zo, ":") + 1) & ")")
                Else
                    '低減等有り
                    PrintLine(PdtFno, "03      　  上向き荷重－その１(" & Mid(Zo, InStr(Zo, ":") + 1) & ")")
                End If

                ' Arguments go in the order QA then M, not M then QA.
                M帳票(PdtFno, 2, LX2, LY2, QA, M, Zo)

            End If

            If NMK = 2 Then     '低減等有り
                ' Must come before the second M帳票 call, because that call reworks HensuCal.A1(0)
                ' with the part 2 loads.
                Mx.Clone(HensuCal.A1(0))
                'hontai
                PrintLine(PdtFno, "$1  L5.pfm")
                PrintLine(PdtFno, "01  " & LL(RowA))    '　Ａ室
                PrintLine(PdtFno, "03      　  上向き荷重－その２(" & Mid(zo2, InStr(zo2, ":") + 1) & ")")
                M帳票(PdtFno, 2, LX2, LY2, Q2, M2, zo2)     '左側壁,右側壁,縦仕切壁,横仕切壁
                MHikaku(PdtFno, 2, HensuCal.A1(0), Mx, 1)
            End If
            'A2配列の内容をA(RowA)にCSV出力
            A2(1 + 4 * RowA, Syu, KanSw).Clone(HensuCal.A1(0))
            MoCsvOut(2, LL(RowA) & "-上", HensuCal.A1(0), HensuCal.A1(0), Syu, 0)
            ' pm(1) becomes the header line "00" of the downward sheet that follows. It gets text
            ' only for room index 1 of Syu 3, and only when that room had no upward load.
            If RowA = 1 And Syu = 3 And (Math.Abs(M) < 0.001 And Math.Abs(QA) < 0.001) Then
                pm(1) = "   (ロ)" & gNameL2
            Else
                pm(1) = ""
            End If

            M = 0
            QA = 0
            Zo = ""
            M2 = 0
            Q2 = 0
            zo2 = ""
            'M帳票
            If KanSw = 0 Then      'hontai
                If Syu = 1 Then       '左側壁
                    ' Downward tables are 19+4*Syu and 20+4*Syu, for example 23 and 24 for Syu=1.
                    M = gPTKI(23).Z(RowA + 1).P(0)
                    QA = gPTKI(23).Z(RowA + 1).P(1)
                    Zo = gPTKI(23).Z(RowA + 1).Zo
                    M2 = gPTKI(24).Z(RowA + 1).P(0)
                    Q2 = gPTKI(24).Z(RowA + 1).P(1)
                    zo2 = gPTKI(24).Z(RowA + 1).Zo
                ElseIf Syu = 2 Then     '右側壁
                    M = gPTKI(27).Z(RowA + 1).P(0)
                    QA = gPTKI(27).Z(RowA + 1).P(1)
                    Zo = gPTKI(27).Z(RowA + 1).Zo
                    M2 = gPTKI(28).Z(RowA + 1).P(0)
                    Q2 = gPTKI(28).Z(RowA + 1).P(1)
                    zo2 = gPTKI(28).Z(RowA + 1).Zo
                ElseIf Syu = 3 Then    '縦隔壁
                    M = gPTKI(31).Z(RowA + 1).P(0)
                    QA = gPTKI(31).Z(RowA + 1).P(1)
                    Zo = gPTKI(31).Z(RowA + 1).Zo
                    M2 = gPTKI(32).Z(RowA + 1).P(0)
                    Q2 = gPTKI(32).Z(RowA + 1).P(1)
                    zo2 = gPTKI(32).Z(RowA + 1).Zo
                ElseIf Syu = 4 Then    '横隔壁
                    M = gPTKI(35).Z(RowA + 1).P(0)
                    QA = gPTKI(35).Z(RowA + 1).P(1)
                    Zo = gPTKI(35).Z(RowA + 1).Zo
                    M2 = gPTKI(36).Z(RowA + 1).P(0)
                    Q2 = gPTKI(36).Z(RowA + 1).P(1)
                    zo2 = gPTKI(36).Z(RowA + 1).Zo
                End If
            Else    'kansui
                If Syu = 1 Then       '左側壁
                    M = gBTKI(23).Z(RowA + 1).P(0)
                    QA = gBTKI(23).Z(RowA + 1).P(1)
                    Zo = gBTKI(23).Z(RowA + 1).Zo
                    M2 = gBTKI(24).Z(RowA + 1).P(0)
                    Q2 = gBTKI(24).Z(RowA + 1).P(1)
                    zo2 = gBTKI(24).Z(RowA + 1).Zo
                ElseIf Syu = 2 Then     '右側壁
                    M = gBTKI(27).Z(RowA + 1).P(0)
                    QA = gBTKI(27).Z(RowA + 1).P(1)
                    Zo = gBTKI(27).Z(RowA + 1).Zo
                    M2 = gBTKI(28).Z(RowA + 1).P(0)
                    Q2 = gBTKI(28).Z(RowA + 1).P(1)
                    zo2 = gBTKI(28).Z(RowA + 1).Zo
                ElseIf Syu = 3 Then    '縦隔壁
                    M = gBTKI(31).Z(RowA + 1).P(0)
                    QA = gBTKI(31).Z(RowA + 1).P(1)
                    Zo = gBTKI(31).Z(RowA + 1).Zo
                    M2 = gBTKI(32).Z(RowA + 1).P(0)
                    Q2 = gBTKI(32).Z(RowA + 1).P(1)
                    zo2 = gBTKI(32).Z(RowA + 1).Zo
                ElseIf Syu = 4 Then    '横隔壁
                    M = gBTKI(35).Z(RowA + 1).P(0)
                    QA = gBTKI(35).Z(RowA + 1).P(1)
                    Zo = gBTKI(35).Z(RowA + 1).Zo
                    M2 = gBTKI(36).Z(RowA + 1).P(0)
                    Q2 = gBTKI(36).Z(RowA + 1).P(1)
                    zo2 = gBTKI(36).Z(RowA + 1).Zo
                End If
            End If

            ' Same single-case or two-case rule as for the upward load, now using the downward
            ' second entry.
            If Math.Abs(M2) < 0.001 And Math.Abs(Q2) < 0.001 Then  '下向き荷重の時
                NMK = 1 '継手等の低減無し&反転無し
            Else
                NMK = 2 '継手等の低減/反転等有り
            End If
            If Math.Abs(QA) > 0.0001 Or Math.Abs(M) > 0.0001 Then
                '下向き荷重
                If KPFlg = 0 Then
                    PrintLine(PdtFno, "$0  L4.pfm")
                    KPFlg = 1
                Else
                    PrintLine(PdtFno, "$1  L4.pfm")
                End If
                PrintLine(PdtFno, "00  " & pm(1))
                PrintLine(PdtFno, "01  " & LL(RowA))
                If NMK = 1 Then
                    '低減等無し
                    PrintLine(PdtFno, "03      　下向き荷重(" & Mid(Zo, InStr(Zo, ":") + 1) & ")")     '　　　　　　下向き荷重（寸法と外力）
                Else
                    '低減等有り
                    PrintLine(PdtFno, "03      　下向き荷重－その１(" & Mid(Zo, InStr(Zo, ":") + 1) & ")")     '　　　　　　下向き荷重（寸法と外力）
                End If

                M帳票(PdtFno, 2, LX2, LY2, QA, M, Zo)

            End If

            If NMK = 2 Then     '低減等有り
                ' As in the upward block, Mx is paired with A1(0) before part 2 overwrites it, so
                ' MHikaku can compare.
                Mx.Clone(HensuCal.A1(0))
                pm(4) = "    　  下向き荷重－その２"
                PrintLine(PdtFno, "$1  L4.pfm")
                PrintLine(PdtFno, "01  " & LL(RowA))    '　Ａ室
                PrintLine(PdtFno, "03      　  下向き荷重－その２(" & Mid(zo2, InStr(zo2, ":") + 1) & ")")

                M帳票(PdtFno, 2, LX2, LY2, Q2, M2, zo2)     '左側壁,右側壁,縦仕切壁,横仕切壁
                MHikaku(PdtFno, 2, HensuCal.A1(0), Mx, 1)
            End If
            ' This runs even when nothing was printed for the downward load.
            A2(2 + 4 * RowA, Syu, KanSw).Clone(HensuCal.A1(0))
            MoCsvOut(2, LL(RowA) & "-下", HensuCal.A1(0), HensuCal.A1(0), Syu, 0)

        Next RowA

    End Function

    ''' <summary>
    ''' Syu 1 takes its load from GP(5), and any other value takes it from GP(6). The same value is
    ''' passed as both load arguments to M帳票. Section (a) uses A3(1), section (b) uses A3(2), and
    ''' GB2 is then filled from both.
    ''' </summary>
    Public Function MOK(ByVal PdtFno As Integer, ByVal Syu As Integer) '左側壁、右側壁　隔壁等による局所最大応力
        Dim pm(4) As String
        Dim NMK As Integer
        Dim DPL As Integer
        'hontai
        Dim M, M2 As Double
        Dim Lxk, Lyk, Lxk2, Lyk2 As Double
        Dim I1, J, K As Integer
        Dim Q3, M1 As Object

        NMK = 0
        DPL = 3
        'hontai
        If Syu = 1 Then   '左側壁
            M = GP(5)
        Else            '右側壁
            M = GP(6)
        End If
        ' KPFlg starts at 1. When either direction has more than one bulkhead, the K3-S form is
        ' printed with "$1" and KPFlg drops to 0, so section (a) opens with "$0".
        Dim KPFlg As Integer = 1
        If Hensu寸法潮位.RNum1 > 1 Or Hensu寸法潮位.RNumA > 1 Then '諸元データに隔壁を含む時（複数の時）
            PrintLine(PdtFno, "$1  K3-S.pfm")
            KPFlg = 0
        End If
        pm(2) = "    (1)据付時の水位差による等分布荷重"
        pm(3) = "      (a) 法線直角方向隔壁"

        If Hensu寸法潮位.RNum1 > 1 Then
            If KPFlg = 1 Then
                PrintLine(PdtFno, "$1  L4.pfm")
            Else
                PrintLine(PdtFno, "$0  L4.pfm")
            End If
            ' Both branches leave KPFlg at 1, so section (b) always takes its "$1" branch.
            KPFlg = 1
            PrintLine(PdtFno, "00  " & pm(1))
            PrintLine(PdtFno, "01  " & pm(2))
            PrintLine(PdtFno, "02  " & pm(3))
            ' The last argument 0 selects the side-wall spans, and 1 in section (b) selects the
            ' other direction.
            SetLXLYS(Lxk, Lyk, 0)    '左側壁、右側壁
            M帳票(PdtFno, DPL, Lxk, Lyk, M, M, "")
            ' HensuCal.A1(0) now holds the section (a) results from M帳票, and the CSV row is tagged
            ' 隔直.
            A3(1).Clone(HensuCal.A1(0))
            MoCsvOut(DPL, "隔直", HensuCal.A1(0), HensuCal.A1(0), Syu, 0)
        Else
            If KPFlg = 1 Then
                PrintLine(PdtFno, "$1  L4.pfm")
            Else
                PrintLine(PdtFno, "$0  L4.pfm")
            End If
            KPFlg = 1
            PrintLine(PdtFno, "00  " & pm(1))
            PrintLine(PdtFno, "01  " & pm(2))
            PrintLine(PdtFno, "02  " & pm(3))
            PrintLine(PdtFno, "03        この方向に隔壁はない")
        End If
        If Hensu寸法潮位.RNumA > 1 Then
            If KPFlg = 1 Then
                PrintLine(PdtFno, "$1  L2.pfm")
            Else
                PrintLine(PdtFno, "$0  L2.pfm")
            End If
            PrintLine(PdtFno, "00        (b) 法線平行方向隔壁")
            SetLXLYS(Lxk2, Lyk2, 1)    '縦隔壁
            M帳票(PdtFno, DPL, Lxk2, Lyk2, M, M, "")
            A3(2).Clone(HensuCal.A1(0))
            MoCsvOut(DPL, "隔平", HensuCal.A1(0), HensuCal.A1(0), Syu, 0)
        Else
            If KPFlg = 1 Then
                PrintLine(PdtFno, "$1  L2.pfm")
            Else
                PrintLine(PdtFno, "$0  L2.pfm")
            End If
            PrintLine(PdtFno, "01        この方向に隔壁はない")
        End If

        'A222(4,Syu,)とA224(5,SYU)を求める。
        For K = 1 To mdl変数IO設計条件外力.MomentVN + 1 '反転時を見て
            For I1 = 1 To 3
                For J = 1 To 2
                    If J = 1 Then
                        GB2(K, I1, 43, Syu, NMK) = Math.Abs(A3(J).V(K, I1).Mo(2))
                        GB2(K, I1, 44, Syu, NMK) = Math.Abs(A3(J).V(K, I1).Mo(1))
                    Else
                        GB2(K, I1, 45, Syu, NMK) = Math.Abs(A3(J).V(K, I1).Mo(2))
                        GB2(K, I1, 46, Syu, NMK) = Math.Abs(A3(J).V(K, I1).Mo(1))
                    End If

                Next J
            Next I1
        Next K

        'hontai
        If Hensu寸法潮位.RNum1 > 1 Then
            ' Summary codes 4 and 5 match the two directions and are printed only where that
            ' direction has more than one bulkhead.
            SokatuK(PdtFno, 4, Syu)
        End If
        If Hensu寸法潮位.RNumA > 1 Then
            SokatuK(PdtFno, 5, Syu)
        End If

    End Function

End Module
