' Writes one block of CSV drawing records for the vertical bars of the front or back wall, on its
' outer or inner face, and returns 0. It opens with a LAYER line. For each section and each height
' band it walks outward from the section midpoint, first toward the section start and then toward
' its end. At each bar position it writes a DRAW-REINFORCES header, two DRAW-REINFORCE points and
' a DRAW-REINFORCEE terminator. Bar type and spacing come from HKK1, HKK2, STA and TKR, looked up
' by band row, zone from GetLYNum and column ColP. The two walks share kz, kzo and BRK1, so their
' order matters.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mdl配筋図CSV
    '************************************************************************************************
    '	関 数 名 : CSV前後壁鉛直
    '	機能説明 : 配筋諸元作成
    '   　引　数 : FNumCSV          : 出力ファイルNo
    '	　　　 : LNo1             : レイヤーNo1
    '	　　　 : LNo2             : レイヤーNo2
    '	　　　 : PCL             : カーテン筋
    '	　　　 : BNo             : カーテン筋番号
    '	　　　 : ENPtn           : 始終端区分(外壁/隔壁)
    '************************************************************************************************
    Function CSV前後壁鉛直(FNumCSV As Integer, LNo1 As Integer, LNo2 As Integer, ByVal wFuHaba() As Double, PCL() As Integer, BNo As Integer, Optional ENPtn As Integer = 0) As Integer
        Dim HK1 As Integer
        Dim HK2 As Integer
        Dim i4 As Integer
        Dim J As Integer
        Dim ALay As Double, BLay As Double
        Dim BF As Integer
        Dim BY As Integer
        Dim BLayer1 As Double, BLayer2 As Double
        Dim BRK1 As Integer
        Dim LD As String
        Dim WText As String

        Dim LPCL As Integer
        Dim LPCL2 As Integer
        Dim LPCLX As Integer

        Dim Jp As Integer
        ' kz picks the bar type for the current position: 0 means HK1 and 1 means HK2, and it
        ' flips after every bar. kzo holds the zone number used for the previous bar so a zone
        ' change can be detected.
        Dim k As Integer, kz As Integer, kzo As Integer
        Dim JJz As Integer, HKS As Integer
        Dim BRK0 As Integer
        Dim kbz As Double
        Dim ENPtnf As Integer

        '	内部変数初期化(Str)
        LD = ""
        WText = ""

        ' LNo1 picks the wall and face, and BF is that face's fixed horizontal coordinate in mm,
        ' offset 0.03 from the cover. For example, wFuHaba(0)=0.5 and SokuSt=0.07 give
        ' BF=(0.5+0.07+0.03)*1000=600. Any other LNo1 leaves LD empty and BF at 0.
        If LNo1 = 12 Then

            LD = "前壁鉛直筋－外側"
            BF = (wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000
        ElseIf LNo1 = 11 Then

            LD = "前壁鉛直筋－内側"
            BF = (wFuHaba(0) + gAtu.Mae - (gKaburi.SokuUt + 0.03)) * 1000
        ElseIf LNo1 = 20 Then

            LD = "後壁鉛直筋－外側"
            BF = (frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000
        ElseIf LNo1 = 19 Then

            LD = "後壁鉛直筋－内側"
            BF = (frmMain.GetH(0) - (wFuHaba(1) + gAtu.Kou) + (gKaburi.SokuUt + 0.03)) * 1000

        End If

        ' When 函Sw is 0, both halves of the sections look up the same table column.
        If 函Sw = 0 Then LNo2 = LNo1

        ' The layer name is padded with 19 trailing commas to fill out the record.
        WText = "LAYER"
        Print(FNumCSV, WText & ",")
        PrintLine(FNumCSV, LD & ",,,,,,,,,,,,,,,,,,,")

        ' The outer loop runs over the sections. The inner loop runs over the height bands from
        ' the top band MomentVN down to 1, so each bar is written as one segment per band.
        For i4 = 1 To RNum1

            For Jp = MomentVN To 1 Step -1

                ' ALay is half the bottom slab thickness and BLay is the top height, both in mm.
                ' The band boundaries are spaced linearly between them.
                ALay = gAtu.Tei / 2 * 1000
                BLay = (gKJotan - gKKatan) * 1000

                BLayer1 = gBKI0.Z(i4).L(0) * 1000
                BLayer2 = gBKI0.Z(i4).L(1) * 1000

                k = 0
                kzo = 0

                Dim ColP As Integer
                ' Sections in the first half, rounded up, use column LNo1 and the rest use LNo2.
                ' For example, RNum1=3 gives Ceiling(1.5)=2, so sections 1 and 2 use LNo1 and
                ' section 3 uses LNo2.
                If i4 <= Math.Ceiling(RNum1 / 2) Then

                    ColP = LNo1
                Else

                    ColP = LNo2
                End If

                ' BRK1 is the section midpoint in mm. Both walks start from it, and it is rounded
                ' to a whole number on assignment to Integer.
                BRK1 = (gBKI0.Z(i4).L(0) + (gBKI0.Z(i4).L(1) - gBKI0.Z(i4).L(0)) / 2) * 1000
                ' With ENPtn=1 no bar sits on the midpoint. The downward walk starts half a local
                ' step below it and the upward walk half a step above.
                If ENPtn = 1 Then

                    J = BRK1
                    k = GetLYNum(J, BLayer1, BLayer2, 0)

                    JJz = Jp
                    If Jp = MomentVN Then

                        If TKR(Jp, k, ColP, 0) < TKR(Jp + 1, k, ColP, 0) Then

                            JJz = MomentVN + 1

                        End If
                    End If

                    HK1 = HKK1(JJz, k, ColP, 0)
                    HK2 = HKK2(JJz, k, ColP, 0)
                    ' kbz scales the base pitch TekPit*10. With two alternating bar types (HK2
                    ' non-zero) the step is halved, and STA bit &H2 doubles it.
                    If HK2 = 0 Then

                        kbz = 1
                    Else
                        kbz = 0.5
                    End If
                    If (STA(JJz, k, ColP, 0) And &H2) = &H2 Then

                        kbz *= 2
                    End If

                    ' Example: TekPit*10=250 with HK2 non-zero and bit &H2 clear gives kbz=0.5, so
                    ' the step is 125 and BRK1 moves down by 62.5 before rounding.
                    BRK1 = BRK1 - TekPit * kbz * 10 / 2
                End If

                ' BRK0 is where the downward walk stops. For the first section it is the side-wall
                ' inner face less 0.01 of cover; otherwise it is the section start L(0).
                If i4 = 1 Then

                    BRK0 = (gAtu.Soku - (gKaburi.SokuUt + 0.01)) * 1000
                Else
                    BRK0 = gBKI0.Z(i4).L(0) * 1000
                End If

                ' j and J are the same variable, because Visual Basic names are case-insensitive,
                ' so GetLYNum always sees the current position.
                j = BRK1
                kz = 0
                k = 0

                ' Walks downward while at least half a base pitch remains above BRK0. The bar at
                ' BRK0 itself is written after the loop.
                Do Until j < BRK0 + TekPit * 10 / 2
                    k = GetLYNum(J, BLayer1, BLayer2, 0)

                    ' A new zone from GetLYNum is accepted only where BasePitchCheck returns
                    ' non-zero for the distance from BRK1. Otherwise the previous zone is kept.
                    ' Accepting the zone resets the alternation so the new zone starts with HK1.
                    If k <> kzo Then

                        If BasePitchCheck(BRK1, j, TekPit * 10) = 0 Then
                            k = kzo
                        Else
                            kz = 0
                        End If
                    End If


                    ' In the top band, row MomentVN+1 is used instead of MomentVN when its TKR
                    ' value is larger for this zone and column.
                    JJz = Jp
                    If Jp = MomentVN Then

                        If TKR(Jp, k, ColP, 0) < TKR(Jp + 1, k, ColP, 0) Then

                            JJz = MomentVN + 1

                        End If
                    End If

                    HK1 = HKK1(JJz, k, ColP, 0)
                    HK2 = HKK2(JJz, k, ColP, 0)
                    ' Without a second bar type, every position uses HK1.
                    If HK2 = 0 Then

                        kz = 0
                    End If

                    If kz = 0 Then

                        HKS = HK1
                    Else
                        HKS = HK2

                    End If


                    '上主筋終端
                    WText = "DRAW-REINFORCES"

                    ' Header fields, in order: bar set label S plus BNo, bar type HKS, 0, the
                    ' value PCL holds for that type, and 6.
                    LD = "S" & BNo
                    LPCL = 0
                    LPCL2 = PCL(HKS)
                    LPCLX = 6

                    Print(FNumCSV, WText & ",")
                    Print(FNumCSV, LD & ",")
                    Print(FNumCSV, CStr(HKS) & ",")
                    Print(FNumCSV, LPCL & ",")
                    Print(FNumCSV, LPCL2 & ",")
                    PrintLine(FNumCSV, LPCLX)

                    ' Top point of the segment. The top band ends 100 mm below BLay. Other bands
                    ' end at ALay+(BLay-ALay)/MomentVN*Jp, so ALay=200, BLay=3000, MomentVN=3 and
                    ' Jp=2 give 2066.67, stored as 2067.
                    If Jp = MomentVN Then

                        BY = BLay - 100
                    Else

                        BY = ALay + (BLay - ALay) / MomentVN * Jp
                    End If


                    '上ピッチ
                    WText = "DRAW-REINFORCE"

                    Print(FNumCSV, WText & ",")
                    Print(FNumCSV, BF & ",")
                    Print(FNumCSV, j & ",")
                    Print(FNumCSV, BY & ",")
                    Print(FNumCSV, "0" & ",")
                    Print(FNumCSV, "0" & ",")
                    PrintLine(FNumCSV, "0")


                    '下ピッチ
                    If Jp = 1 Then

                        ' The lowest band starts just above the bottom cover, with an offset of
                        ' 0.01 or 0.03 set by 底配筋順Sw.
                        If 底配筋順Sw = 1 Then

                            BY = (gKaburi.TeiDn + 0.01) * 1000
                        Else
                            BY = (gKaburi.TeiDn + 0.03) * 1000
                        End If
                    Else
                        ' Each other band starts at the top of the band below, so the segments
                        ' stack without gaps. In the example above, Jp=2 starts at 1133.
                        BY = ALay + (BLay - ALay) / MomentVN * (Jp - 1)
                    End If

                    Print(FNumCSV, WText & ",")
                    Print(FNumCSV, BF & ",")
                    Print(FNumCSV, j & ",")
                    Print(FNumCSV, BY & ",")
                    Print(FNumCSV, "0" & ",")
                    Print(FNumCSV, "0" & ",")
                    PrintLine(FNumCSV, "0")

                    WText = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, WText)

                    If HK2 = 0 Then

                        kbz = 1
                    Else
                        kbz = 0.5
                    End If
                    If (STA(JJz, k, ColP, 0) And &H2) = &H2 Then

                        kbz *= 2
                    End If

                    ' The step is recomputed from the zone just used, so spacing can change when
                    ' the zone changes.
                    j = j - TekPit * kbz * 10

                    If kz = 0 Then
                        kz = 1
                    Else
                        kz = 0
                    End If
                    ' kzo keeps its value past this loop and is the starting zone for the upward
                    ' walk.
                    kzo = k

                Loop

                ' A closing bar at BRK0 always uses zone 3 and the first bar type HKK1, whatever
                ' the alternation state is.
                k = 3
                j = BRK0

                JJz = Jp
                If Jp = MomentVN Then

                    If TKR(Jp, k, ColP, 0) < TKR(Jp + 1, k, ColP, 0) Then

                        JJz = MomentVN + 1

                    End If
                End If

                HKS = HKK1(JJz, k, ColP, 0)

                '上主筋終端
                WText = "DRAW-REINFORCES"

                LD = "S" & BNo
                LPCL = 0
                LPCL2 = PCL(HKS)
                LPCLX = 6

                Print(FNumCSV, WText & ",")
                Print(FNumCSV, LD & ",")
                Print(FNumCSV, CStr(HKS) & ",")
                Print(FNumCSV, LPCL & ",")
                Print(FNumCSV, LPCL2 & ",")
                PrintLine(FNumCSV, LPCLX)

                If Jp = MomentVN Then

                    BY = BLay - 100
                Else

                    BY = ALay + (BLay - ALay) / MomentVN * Jp
                End If

                '上ピッチ
                WText = "DRAW-REINFORCE"

                Print(FNumCSV, WText & ",")
                Print(FNumCSV, BF & ",")
                Print(FNumCSV, j & ",")
                Print(FNumCSV, BY & ",")
                Print(FNumCSV, "0" & ",")
                Print(FNumCSV, "0" & ",")
                PrintLine(FNumCSV, "0")


                '下ピッチ
                If Jp = 1 Then

                    If 底配筋順Sw = 1 Then

                        BY = (gKaburi.TeiDn + 0.01) * 1000
                    Else
                        BY = (gKaburi.TeiDn + 0.03) * 1000
                    End If
                Else
                    BY = ALay + (BLay - ALay) / MomentVN * (Jp - 1)
                End If


                Print(FNumCSV, WText & ",")
                Print(FNumCSV, BF & ",")
                Print(FNumCSV, j & ",")
                Print(FNumCSV, BY & ",")
                Print(FNumCSV, "0" & ",")
                Print(FNumCSV, "0" & ",")
                PrintLine(FNumCSV, "0")

                WText = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, WText)

                ' BRK1 is recomputed from the unshifted midpoint because the downward walk changed
                ' it.
                BRK1 = (gBKI0.Z(i4).L(0) + (gBKI0.Z(i4).L(1) - gBKI0.Z(i4).L(0)) / 2) * 1000
                ENPtnf = 0
                ' ENPtnf decides whether the first upward position is drawn. With ENPtn=0 that
                ' position is the midpoint, which the downward walk has already drawn.
                If ENPtn = 0 Then

                    ENPtnf = 0

                ElseIf ENPtn = 1 Then


                    J = BRK1
                    k = GetLYNum(J, BLayer1, BLayer2, 0)

                    JJz = Jp
                    If Jp = MomentVN Then

                        If TKR(Jp, k, ColP, 0) < TKR(Jp + 1, k, ColP, 0) Then

                            JJz = MomentVN + 1

                        End If
                    End If

                    HK1 = HKK1(JJz, k, ColP, 0)
                    HK2 = HKK2(JJz, k, ColP, 0)
                    If HK2 = 0 Then

                        kbz = 1
                    Else
                        kbz = 0.5
                    End If
                    If (STA(JJz, k, ColP, 0) And &H2) = &H2 Then

                        kbz *= 2
                    End If

                    ' Example as above: a step of 125 moves the start 62.5 above the midpoint. The
                    ' first bar is drawn, since it differs from the downward walk's first bar.
                    BRK1 = BRK1 + TekPit * kbz * 10 / 2
                    ENPtnf = 1

                End If

                If i4 = RNum1 Then

                    ' For the last section the upward limit is the far side-wall inner face,
                    ' measured from GetH(1). Otherwise it is the section end L(1).
                    BRK0 = (frmMain.GetH(1) - gAtu.Soku + (gKaburi.SokuUt + 0.01)) * 1000
                Else
                    BRK0 = gBKI0.Z(i4).L(1) * 1000
                End If

                ' kz restarts at HK1, but kzo carries over the last zone of the downward walk.
                j = BRK1
                kz = 0
                k = 0

                ' Walks upward while at least half a base pitch remains below BRK0.
                Do Until j > BRK0 - TekPit * 10 / 2
                    k = GetLYNum(J, BLayer1, BLayer2, 0)


                    If k <> kzo Then

                        If BasePitchCheck(BRK1, j, TekPit * 10) = 0 Then
                            k = kzo
                        Else
                            kz = 0
                        End If
                    End If


                    JJz = Jp
                    If Jp = MomentVN Then

                        If TKR(Jp, k, ColP, 0) < TKR(Jp + 1, k, ColP, 0) Then

                            JJz = MomentVN + 1

                        End If
                    End If

                    HK1 = HKK1(JJz, k, ColP, 0)
                    HK2 = HKK2(JJz, k, ColP, 0)

                    If HK2 = 0 Then

                        kz = 0
                    End If

                    If kz = 0 Then

                        HKS = HK1
                    Else
                        HKS = HK2

                    End If

                    ' The skipped first iteration still flips kz, so with ENPtn=0 the bars on each
                    ' side of the midpoint both use HK2. This mirrors the downward walk.
                    If ENPtnf <> 0 Then

                        '上主筋終端
                        WText = "DRAW-REINFORCES"

                        LD = "S" & BNo
                        LPCL = 0
                        LPCL2 = PCL(HKS)
                        LPCLX = 6

                        Print(FNumCSV, WText & ",")
                        Print(FNumCSV, LD & ",")
                        Print(FNumCSV, CStr(HKS) & ",")
                        Print(FNumCSV, LPCL & ",")
                        Print(FNumCSV, LPCL2 & ",")
                        PrintLine(FNumCSV, LPCLX)

                        If Jp = MomentVN Then

                            BY = BLay - 100
                        Else

                            BY = ALay + (BLay - ALay) / MomentVN * Jp
                        End If


                        '上ピッチ
                        WText = "DRAW-REINFORCE"

                        Print(FNumCSV, WText & ",")
                        Print(FNumCSV, BF & ",")
                        Print(FNumCSV, j & ",")
                        Print(FNumCSV, BY & ",")
                        Print(FNumCSV, "0" & ",")
                        Print(FNumCSV, "0" & ",")
                        PrintLine(FNumCSV, "0")


                        '下ピッチ
                        If Jp = 1 Then

                            If 底配筋順Sw = 1 Then

                                BY = (gKaburi.TeiDn + 0.01) * 1000
                            Else
                                BY = (gKaburi.TeiDn + 0.03) * 1000
                            End If
                        Else
                            BY = ALay + (BLay - ALay) / MomentVN * (Jp - 1)
                        End If

                        Print(FNumCSV, WText & ",")
                        Print(FNumCSV, BF & ",")
                        Print(FNumCSV, j & ",")
                        Print(FNumCSV, BY & ",")
                        Print(FNumCSV, "0" & ",")
                        Print(FNumCSV, "0" & ",")
                        PrintLine(FNumCSV, "0")

                        WText = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, WText)

                    End If
                    ' Every later position is drawn.
                    ENPtnf = 1

                    If HK2 = 0 Then

                        kbz = 1
                    Else
                        kbz = 0.5
                    End If

                    If (STA(JJz, k, ColP, 0) And &H2) = &H2 Then

                        kbz *= 2
                    End If

                    ' Steps upward by the same zone-dependent spacing as the downward walk.
                    j = j + TekPit * kbz * 10
                    If kz = 0 Then
                        kz = 1
                    Else
                        kz = 0
                    End If
                    kzo = k
                Loop
                ' Only the last section gets a closing bar at its upper limit here. For every
                ' section, the bar at its own start is written after the downward walk.
                If i4 = RNum1 Then

                    k = 3
                    j = BRK0

                    JJz = Jp
                    If Jp = MomentVN Then

                        If TKR(Jp, k, ColP, 0) < TKR(Jp + 1, k, ColP, 0) Then

                            JJz = MomentVN + 1

                        End If
                    End If

                    HKS = HKK1(JJz, k, ColP, 0)

                    '上主筋終端
                    WText = "DRAW-REINFORCES"

                    LD = "S" & BNo
                    LPCL = 0
                    LPCL2 = PCL(HKS)
                    LPCLX = 6

                    Print(FNumCSV, WText & ",")
                    Print(FNumCSV, LD & ",")
                    Print(FNumCSV, CStr(HKS) & ",")
                    Print(FNumCSV, LPCL & ",")
                    Print(FNumCSV, LPCL2 & ",")
                    PrintLine(FNumCSV, LPCLX)

                    If Jp = MomentVN Then

                        BY = BLay - 100
                    Else

                        BY = ALay + (BLay - ALay) / MomentVN * Jp
                    End If

                    '上ピッチ
                    WText = "DRAW-REINFORCE"

                    Print(FNumCSV, WText & ",")
                    Print(FNumCSV, BF & ",")
                    Print(FNumCSV, j & ",")
                    Print(FNumCSV, BY & ",")
                    Print(FNumCSV, "0" & ",")
                    Print(FNumCSV, "0" & ",")
                    PrintLine(FNumCSV, "0")


                    '下ピッチ
                    If Jp = 1 Then

                        If 底配筋順Sw = 1 Then

                            BY = (gKaburi.TeiDn + 0.01) * 1000
                        Else
                            BY = (gKaburi.TeiDn + 0.03) * 1000
                        End If
                    Else
                        BY = ALay + (BLay - ALay) / MomentVN * (Jp - 1)
                    End If

                    Print(FNumCSV, WText & ",")
                    Print(FNumCSV, BF & ",")
                    Print(FNumCSV, j & ",")
                    Print(FNumCSV, BY & ",")
                    Print(FNumCSV, "0" & ",")
                    Print(FNumCSV, "0" & ",")
                    PrintLine(FNumCSV, "0")

                    WText = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, WText)

                End If

            Next

        Next

        ' No path returns anything other than 0.
        Return 0
    End Function
End Module
