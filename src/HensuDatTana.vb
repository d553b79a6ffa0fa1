' Computes bending moments for one panel under three load cases, writes report lines to an open
' file, and stores the results in the shared HMM array. Get_HM first clears HMM and sets up the
' grid point counts through SetLXLYS or SetLXLYT. For each load case it resets state with ini,
' reads loads from HP2, prints headings when PSw is positive, calls M帳票, and then calls Clone on
' A(1) or A(2) with A1(0). BSw 11 takes a slab path whose layout is chosen by 四辺Sw. BSw from 1 to
' LMax takes a room path that folds the upward and downward results together, and the check point
' indices are recorded in DanG and DanGh.
Partial Module mdl疲労
    ''' <summary>
    ''' PdtFno is the file number used by every PrintLine call and by M帳票. BSw selects the slab path
    ''' (11) or a room number, KanSw chooses the point setup and the room labels, and PSw multiplies
    ''' every print count. With PSw 0 no headings are printed, and M帳票 receives zero counts.
    ''' </summary>
    Public Function Get_HM(PdtFno As Integer, BSw As Integer, PSw As Integer, KanSw As Integer)
        Dim i, j, k, l As Integer
        Dim Y1, X1 As Double
        Dim MoStr As String
        Dim XPoint As Double
        Dim YPoint As Double
        Dim NYP As Integer
        Dim NXP As Integer
        Dim A(2) As MoBody
        Dim LMax As Integer
        ' LMax bounds the room path. A BSw above it, or below 1, fills no HMM slot, so HMM stays
        ' as cleared below.
        LMax = Get_NMax(KanSw)
        ' HMM is cleared for first index 1..4, second 1..2 and third 1..3. Any check point or load
        ' case that a branch never writes therefore reads as zero afterwards.
        For j = 1 To 4
            For i = 1 To 2
                For k = 1 To 3
                    HMM(j, i, k) = 0
                Next
            Next
        Next

        ' XPoint and YPoint have not been assigned before this call. Whatever they hold after it
        ' is passed unchanged to every M帳票 call in either path.
        If BSw = 11 Then
            If KanSw = 0 Then
                Call SetLXLYS(XPoint, YPoint, 1)
            Else
                Call SetLXLYS(XPoint, YPoint, 0)
            End If
        ElseIf BSw <= 10 Then
            ' The room path passes BSw - 1 along with KanSw, so room 1 is sent as 0.
            Call SetLXLYT(XPoint, YPoint, BSw - 1, KanSw)
        End If
        ' Slab path. Case 1 (HP2 third index 1, MoStr crest text) may be computed twice, once into
        ' A(1) and once into A(2), depending on 四辺Sw. The two cases after it each go through A1(0)
        ' alone.
        If BSw = 11 Then
            A(1).ini()
            A(2).ini()
            MoStr = Mj波の山S & ":" & Mj波の山M
            Y1 = HP2(1, 2, 1, BSw)
            X1 = HP2(1, 1, 1, BSw)
            ' The crest case is computed only when X1 or Y1 exceeds 0.0001 in magnitude. For
            ' example, X1 = 0.00005 and Y1 = 0 skip the calculation, and the printed text says the
            ' case is not considered.
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                ' 四辺Sw 1..3 computes the three-sides-fixed layout into A(1). 四辺Sw 2..5 computes
                ' the four-sides-fixed layout into A(2), so values 2 and 3 run both. Each 四辺Sw
                ' value also picks its own heading text and the number on the "$0" line.
                If 四辺Sw <= 3 Then
                    NYP = 1 * PSw
                    If PSw > 0 Then
                        Dim w_Comment As String
                        If 四辺Sw = 1 Then
                            w_Comment = ""
                            PrintLine(PdtFno, "$1  L3.pfm")
                            PrintLine(PdtFno, "02    モーメントの計算")
                            PrintLine(PdtFno, "$0  L2.pfm")
                            PrintLine(PdtFno, "00      i) " & Mj波の山M & "作用時")
                            PrintLine(PdtFno, "01        三辺固定一辺自由版として計算する")
                        ElseIf 四辺Sw = 2 Then
                            w_Comment = "      (イ) 三辺固定"
                            PrintLine(PdtFno, "$1  L3.pfm")
                            PrintLine(PdtFno, "02    モーメントの計算")
                            PrintLine(PdtFno, "$0  L5.pfm")
                            PrintLine(PdtFno, "00      i) " & Mj波の山M & "作用時")
                            PrintLine(PdtFno, "01        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                            PrintLine(PdtFno, "02        曲げモーメントのうち､大きい方を採用する｡")
                            PrintLine(PdtFno, "03        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                        ElseIf 四辺Sw = 3 Then
                            w_Comment = "      (イ) 三辺固定"
                            PrintLine(PdtFno, "$1  L3.pfm")
                            PrintLine(PdtFno, "02    モーメントの計算")
                            PrintLine(PdtFno, "$0  L4.pfm")
                            PrintLine(PdtFno, "00      i) " & Mj波の山M & "作用時")
                            PrintLine(PdtFno, "01        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                            PrintLine(PdtFno, "02        曲げモーメントのうち､大きい方を採用する｡")
                        End If
                        PrintLine(PdtFno, "$0  L1.pfm")
                        PrintLine(PdtFno, "00  " & w_Comment)
                    End If
                    ' The order ini, M帳票, then Clone matters. Calling ini on A1(0) before the next
                    ' M帳票 keeps one case from leaking into the next.
                    Call M帳票(PdtFno, NYP, XPoint, YPoint, Y1, X1, MoStr)
                    A(1).Clone(A1(0))
                End If

                If 四辺Sw > 1 Then
                    ' The four-sides-fixed table passes four times PSw as its count. For example,
                    ' PSw 1 gives NXP 4, while the three-sides-fixed call at NYP gets 1.
                    NXP = 4 * PSw
                    If NXP > 0 Then
                        Dim w_Comment As String
                        If 四辺Sw = 2 Then
                            w_Comment = "      (ロ) 四辺固定"
                            PrintLine(PdtFno, "$1  L3.pfm")
                        ElseIf 四辺Sw = 3 Then
                            w_Comment = "      (ロ) 四辺固定"
                            PrintLine(PdtFno, "$1  L3.pfm")
                        ElseIf 四辺Sw = 4 Then
                            w_Comment = ""
                            PrintLine(PdtFno, "$1  L3.pfm")
                            PrintLine(PdtFno, "02    モーメントの計算")
                            PrintLine(PdtFno, "$0  L4.pfm")
                            PrintLine(PdtFno, "00      i) " & Mj波の山M & "作用時")
                            PrintLine(PdtFno, "01        四辺固定版として計算する。")
                            PrintLine(PdtFno, "02        係数表は四等分のものを比例配分して使用する｡")
                        ElseIf 四辺Sw = 5 Then
                            w_Comment = ""
                            PrintLine(PdtFno, "$1  L3.pfm")
                            PrintLine(PdtFno, "02    モーメントの計算")
                            PrintLine(PdtFno, "$0  L3.pfm")
                            PrintLine(PdtFno, "00      i) " & Mj波の山M & "作用時")
                            PrintLine(PdtFno, "01        四辺固定版として計算する。")
                        End If
                        PrintLine(PdtFno, "$0  L1.pfm")
                        PrintLine(PdtFno, "00  " & w_Comment)
                    End If
                    Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
                    A(2).Clone(A1(0))
                End If
                If 四辺Sw = 2 Or 四辺Sw = 3 Then
                    ' MHikaku is called only when both layouts were computed, with A(2) first and
                    ' A(1) second.
                    Call MHikaku(PdtFno, 1 * PSw, A(2), A(1), 2)
                End If

            Else
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01    モーメントの計算")
                    PrintLine(PdtFno, "02      i) " & Mj波の山M & "作用時")
                    PrintLine(PdtFno, "03          波高が小さいため考慮しない")
                End If
            End If

            ' This loop runs even when the crest case was skipped or only one layout ran. In those
            ' cases the unused MoBody keeps the state left by its ini call.
            For i = 1 To 2
                For j = 1 To 2
                    l = J検討点(i, j, 1)
                    k = K検討点(i, j, 1)
                    DanG(i, j, 1) = l : DanGh(i, j, 1) = k   'Put_HM の検討点表示
                    ' Sign folding writes the positive moment to HMM(i, j, 1) and the negative
                    ' moment to HMM(i + 2, j, 1). When both results share a sign, the larger
                    ' magnitude wins and the other slot gets 0. For example, 5 and 3 give 5 and 0,
                    ' and −4 and −6 give 0 and −6. When the signs differ, the larger value goes to
                    ' slot i and the smaller to slot i + 2, so −4 and 2 give 2 and −4. When both
                    ' are 0, the first branch stores A(1)'s 0.
                    If A(2).V(l, k).Mo(i) >= 0 And A(1).V(l, k).Mo(i) >= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 1) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = 0
                        Else
                            HMM(i, j, 1) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = 0
                        End If
                    ElseIf A(2).V(l, k).Mo(i) <= 0 And A(1).V(l, k).Mo(i) <= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 1) = 0
                            HMM(i + 2, j, 1) = A(2).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 1) = 0
                            HMM(i + 2, j, 1) = A(1).V(l, k).Mo(i)
                        End If
                    Else
                        If A(2).V(l, k).Mo(i) > A(1).V(l, k).Mo(i) Then
                            HMM(i, j, 1) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = A(1).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 1) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = A(2).V(l, k).Mo(i)
                        End If
                    End If
                Next
            Next
            ' The trough case uses HP2 first index 2 and runs with no threshold check. It needs
            ' only one M帳票 call with count NYP.
            A1(0).ini()
            NYP = 1 * PSw
            MoStr = Mj波の谷S & ":" & Mj波の谷M
            Y1 = HP2(2, 2, 2, BSw)
            X1 = HP2(2, 1, 2, BSw)
            If PSw > 0 Then
                PrintLine(PdtFno, "$1  L3.pfm")
                PrintLine(PdtFno, "02      ii) " & Mj波の谷M & "作用時")
            End If
            Call M帳票(PdtFno, NYP, XPoint, YPoint, Y1, X1, MoStr)
            For i = 1 To 2
                For j = 1 To 2
                    l = J検討点(i, j, 1)
                    k = K検討点(i, j, 1)
                    ' A single result is split by sign. A positive value goes to slot i, and
                    ' anything else, including 0, goes to slot i + 2. For example, 3 gives 3 and
                    ' 0, and −2 gives 0 and −2.
                    If A1(0).V(l, k).Mo(i) > 0 Then
                        HMM(i, j, 2) = A1(0).V(l, k).Mo(i)
                        HMM(i + 2, j, 2) = 0
                    Else
                        HMM(i, j, 2) = 0
                        HMM(i + 2, j, 2) = A1(0).V(l, k).Mo(i)
                    End If
                Next
            Next
            ' The calm case repeats the trough pattern, using HP2 third index 3 and writing HMM
            ' third index 3.
            A1(0).ini()
            NYP = 1 * PSw
            MoStr = "静:静穏時"
            Y1 = HP2(2, 2, 3, BSw)
            X1 = HP2(2, 1, 3, BSw)
            If PSw > 0 Then
                PrintLine(PdtFno, "$1  L3.pfm")
                PrintLine(PdtFno, "02      iii) 静穏時")
            End If
            Call M帳票(PdtFno, NYP, XPoint, YPoint, Y1, X1, MoStr)
            For i = 1 To 2
                For j = 1 To 2
                    l = J検討点(i, j, 1)
                    k = K検討点(i, j, 1)
                    If A1(0).V(l, k).Mo(i) > 0 Then
                        HMM(i, j, 3) = A1(0).V(l, k).Mo(i)
                        HMM(i + 2, j, 3) = 0
                    Else
                        HMM(i, j, 3) = 0
                        HMM(i + 2, j, 3) = A1(0).V(l, k).Mo(i)
                    End If
                Next
            Next

        ElseIf BSw >= 1 And BSw <= LMax Then
            ' Room path. Each load case is computed twice, an upward load from HP2 first index 1
            ' into A(1) and a downward load from first index 2 into A(2). The two are then folded
            ' into HMM.
            NXP = 2 * PSw
            ' MomName is indexed directly by BSw, so the labels cover rooms 1 through 8.
            Dim MomName(8) As String
            If KanSw = 0 Then
                MomName(1) = "    Ａ室"
                MomName(2) = "    Ｂ室"
                MomName(3) = "    Ｃ室"
                MomName(4) = "    Ｄ室"
                MomName(5) = "    Ｅ室"
                MomName(6) = "    Ｆ室"
                MomName(7) = "    Ｇ室"
                MomName(8) = "    Ｈ室"
            Else
                MomName(1) = "    １室"
                MomName(2) = "    ２室"
                MomName(3) = "    ３室"
                MomName(4) = "    ４室"
                MomName(5) = "    ５室"
                MomName(6) = "    ６室"
                MomName(7) = "    ７室"
                MomName(8) = "    ８室"
            End If

            ' All three MoBody values are reset before each pair of loads. A direction whose X1
            ' and Y1 are both within 0.0001 of zero skips M帳票, but Clone still runs, so that side
            ' keeps the state set by ini.
            A(1).ini()
            A(2).ini()
            A1(0).ini()
            ' In the room path, HP2 second index 1 feeds X1 and second index 2 feeds Y1. The third
            ' index follows the load case: 1 for crest, 2 for trough, 3 for calm.
            X1 = HP2(1, 1, 1, BSw)
            Y1 = HP2(1, 2, 1, BSw)
            MoStr = Mj波の山S & "上:" & Mj波の山M & "上向き"
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01  " & MomName(BSw))
                    PrintLine(PdtFno, "02      　  " & Mj波の山M & "作用時上向き荷重")
                End If
                Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
            End If
            ' Clone is called here after M帳票 and before A1(0) is reset for the downward load.
            ' Moving it after the next ini call would change what A(1) is cloned from.
            A(1).Clone(A1(0))
            A1(0).ini()
            X1 = HP2(2, 1, 1, BSw)
            Y1 = HP2(2, 2, 1, BSw)
            MoStr = Mj波の山S & "下:" & Mj波の山M & "下向き"
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01  " & MomName(BSw))
                    PrintLine(PdtFno, "02      　  " & Mj波の山M & "作用時下向き荷重")
                End If
                Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
            End If
            A(2).Clone(A1(0))
            For i = 1 To 2
                For j = 1 To 2
                    l = J検討点(i, j, 2)
                    k = K検討点(i, j, 2)
                    DanG(i, j, 2) = l : DanGh(i, j, 2) = k   'Put_HM の検討点表示
                    ' This is the same positive/negative folding as the slab case, here over the
                    ' upward result A(1) and the downward result A(2). For rooms, J検討点 and K検討点 are
                    ' read with third index 2.
                    If A(2).V(l, k).Mo(i) >= 0 And A(1).V(l, k).Mo(i) >= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 1) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = 0
                        Else
                            HMM(i, j, 1) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = 0
                        End If
                    ElseIf A(2).V(l, k).Mo(i) <= 0 And A(1).V(l, k).Mo(i) <= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 1) = 0
                            HMM(i + 2, j, 1) = A(2).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 1) = 0
                            HMM(i + 2, j, 1) = A(1).V(l, k).Mo(i)
                        End If
                    Else
                        If A(2).V(l, k).Mo(i) > A(1).V(l, k).Mo(i) Then
                            HMM(i, j, 1) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = A(1).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 1) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 1) = A(2).V(l, k).Mo(i)
                        End If
                    End If
                Next
            Next

            ' The trough pair repeats the same ini, M帳票, Clone sequence and sign folding, writing
            ' HMM third index 2. The check points still come from J検討点 and K検討点 with third index
            ' 2.
            A(1).ini()
            A(2).ini()
            A1(0).ini()
            X1 = HP2(1, 1, 2, BSw)
            Y1 = HP2(1, 2, 2, BSw)
            MoStr = Mj波の谷S & "上:" & Mj波の谷M & "上向き"
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01  " & MomName(BSw))
                    PrintLine(PdtFno, "02      　  " & Mj波の谷M & "作用時上向き荷重")
                End If
                Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
            End If
            A(1).Clone(A1(0))
            A1(0).ini()
            X1 = HP2(2, 1, 2, BSw)
            Y1 = HP2(2, 2, 2, BSw)
            MoStr = Mj波の谷S & "下:" & Mj波の谷M & "下向き"
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01  " & MomName(BSw))
                    PrintLine(PdtFno, "02      　  " & Mj波の谷M & "作用時下向き荷重")
                End If
                Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
            End If
            A(2).Clone(A1(0))
            ' DanG and DanGh are not written again here. They keep the indices stored in the crest
            ' loop, which match these because the same J検討点 and K検討点 entries are read.
            For i = 1 To 2
                For j = 1 To 2
                    l = J検討点(i, j, 2)
                    k = K検討点(i, j, 2)
                    If A(2).V(l, k).Mo(i) >= 0 And A(1).V(l, k).Mo(i) >= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 2) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 2) = 0
                        Else
                            HMM(i, j, 2) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 2) = 0
                        End If
                    ElseIf A(2).V(l, k).Mo(i) <= 0 And A(1).V(l, k).Mo(i) <= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 2) = 0
                            HMM(i + 2, j, 2) = A(2).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 2) = 0
                            HMM(i + 2, j, 2) = A(1).V(l, k).Mo(i)
                        End If
                    Else
                        If A(2).V(l, k).Mo(i) > A(1).V(l, k).Mo(i) Then
                            HMM(i, j, 2) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 2) = A(1).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 2) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 2) = A(2).V(l, k).Mo(i)
                        End If
                    End If
                Next
            Next
            ' The calm pair uses HP2 third index 3 for both directions and fills HMM third index 3
            ' by the same folding rules.
            A(1).ini()
            A(2).ini()
            A1(0).ini()
            X1 = HP2(1, 1, 3, BSw)
            Y1 = HP2(1, 2, 3, BSw)
            MoStr = "静上:静穏時上向き"
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01  " & MomName(BSw))
                    PrintLine(PdtFno, "03      　  静穏時上向き荷重")
                End If
                Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
            End If
            A(1).Clone(A1(0))
            A1(0).ini()
            X1 = HP2(2, 1, 3, BSw)
            Y1 = HP2(2, 2, 3, BSw)
            MoStr = "静下:静穏時下向き"
            If Math.Abs(Y1) > 0.0001 Or Math.Abs(X1) > 0.0001 Then
                If PSw > 0 Then
                    PrintLine(PdtFno, "$1  L4.pfm")
                    PrintLine(PdtFno, "01  " & MomName(BSw))
                    PrintLine(PdtFno, "03      　  静穏時下向き荷重")
                End If
                Call M帳票(PdtFno, NXP, XPoint, YPoint, Y1, X1, MoStr)
            End If
            A(2).Clone(A1(0))
            For i = 1 To 2
                For j = 1 To 2
                    l = J検討点(i, j, 2)
                    k = K検討点(i, j, 2)
                    If A(2).V(l, k).Mo(i) >= 0 And A(1).V(l, k).Mo(i) >= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 3) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 3) = 0
                        Else
                            HMM(i, j, 3) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 3) = 0
                        End If
                    ElseIf A(2).V(l, k).Mo(i) <= 0 And A(1).V(l, k).Mo(i) <= 0 Then
                        If Math.Abs(A(2).V(l, k).Mo(i)) > Math.Abs(A(1).V(l, k).Mo(i)) Then
                            HMM(i, j, 3) = 0
                            HMM(i + 2, j, 3) = A(2).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 3) = 0
                            HMM(i + 2, j, 3) = A(1).V(l, k).Mo(i)
                        End If
                    Else
                        If A(2).V(l, k).Mo(i) > A(1).V(l, k).Mo(i) Then
                            HMM(i, j, 3) = A(2).V(l, k).Mo(i)
                            HMM(i + 2, j, 3) = A(1).V(l, k).Mo(i)
                        Else
                            HMM(i, j, 3) = A(1).V(l, k).Mo(i)
                            HMM(i + 2, j, 3) = A(2).V(l, k).Mo(i)
                        End If
                    End If
                Next
            Next
        End If
        ' The function has no declared return type and always returns Nothing. Callers must read
        ' HMM, DanG and DanGh instead of the return value.
        Return Nothing
    End Function

End Module
