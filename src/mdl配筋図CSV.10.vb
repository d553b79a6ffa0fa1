' Writes the 法直隔壁鉛直筋 vertical bars to an already-open CSV file as drawing records, after one LAYER
' header row. For each Z position, each height band x from MomentVN down to 1, and each vertical
' segment YCnt, it places bars from the segment midpoint down to a lower limit and then up to an
' upper limit. Each step is a pitch derived from TekPit and the bar-set tables HKK1, HKK2 and STA.
' Each bar is written as one DRAW-REINFORCES row naming its set, two DRAW-REINFORCE rows giving
' its top and bottom points, and a DRAW-REINFORCEE row closing it. The module-level tables and
' TekPit must be filled before the call, and the function always returns 0.
Partial Module mdl配筋図CSV
    '***********************************************************************************
    '*　機能：法直隔壁鉛直筋    (ﾌｧｲﾙ振分)
    '*　機能説明
    '*　鉛直筋(部材)
    '*　戻り値：0=OK
    '***********************************************************************************
    Public Function CSV法直隔壁鉛直(ByVal FNumCSV As Integer, ByVal LNo As Integer, ByVal wFuHaba() As Double, ByVal PCL() As Integer, ByVal BNo As Integer,
                              Optional ByVal ENPtn As Integer = 0) As Integer
        Dim KeyName As String = ""
        Dim VLayer As String = ""
        ' Every field except the last on a row is written with SKey appended, so a run of Print
        ' calls builds one comma-separated row and PrintLine ends it.
        Dim SKey As String = ","

        Dim Y2 As Integer
        KeyName = "LAYER"
        VLayer = "法直隔壁鉛直筋"
        ' The header row is LAYER, the layer name, then empty fields padded out with commas. It is
        ' written once per call, before any bar.
        Print(FNumCSV, KeyName & SKey)
        PrintLine(FNumCSV, VLayer & ",,,,,,,,,,,,,,,,,,,")
        'Y側 寸法
        Dim Y_YS1 As Integer                'Y寸法1 (要素左端端部ｾﾞｯﾄ方向)
        Dim Y_YS2 As Integer                'Y寸法2
        'Y側 要素
        Dim TKan_Y1 As Double
        Dim TPNo_Y1 As Double
        Dim TPNo_Y As Double                'Y側入力点
        Dim TPNo_YM As Integer
        Dim HKNoP_Y As Integer              '配筋ｾｯﾄ番号
        Dim HKNoP_Y2 As Integer
        Dim HKNoP As Integer
        Dim wMX As Integer
        Dim TCnt As Double
        Dim YLenB As Double
        ' K2 here, and K1 in the upward pass, flip between 0 and 1 bar by bar, so a segment that
        ' has a second set (HKK2 nonzero) takes its bars from HKK1 and HKK2 in turn.
        Dim K2 As Integer = 0

        Dim x As Integer
        Dim Z As Integer
        Dim YCnt As Integer
        ' Z runs over positions 1 to RNum1-1. Each position's L(1), converted to mm, becomes the
        ' BarZ column of every point row written for it.
        For Z = 1 To RNum1 - 1
            '鉄筋総本数分ループ
            Dim BarZ As Integer
            BarZ = gBKI0.Z(Z).L(1) * 1000  '[m]●->[mm]▲
            ' Height bands are processed top first. Band x runs from the level computed for x-1 up
            ' to the level for x (see the Y2 calculations below).
            For x = MomentVN To 1 Step -1
                ' TKan_Y1 is half of gAtu.Tei in mm and YLenB is gKJotan minus gKKatan in mm.
                ' Neither depends on x; they are the base and top between which the bands are
                ' divided.
                TKan_Y1 = (gAtu.Tei) / 2 * 1000   '1/2幅
                YLenB = (gKJotan - gKKatan) * 1000
                ' 配筋セット合計数分ループ
                For YCnt = 1 To RNumA
                    TPNo_Y1 = gTKI0.Z(YCnt).L(0) * 1000    '[m]●->[mm]▲
                    TPNo_Y = gTKI0.Z(YCnt).L(1) * 1000     '[m]●->[mm]▲
                    ' This is the segment midpoint, rounded into an Integer in mm; for example,
                    ' L(0)=1.0 and L(1)=3.0 give 2000. Both passes start from this value.
                    TPNo_YM = (gTKI0.Z(YCnt).L(0) + (gTKI0.Z(YCnt).L(1) - gTKI0.Z(YCnt).L(0)) / 2) * 1000  '[m]●->[mm]▲
                    Dim YC As Integer = 0
                    Dim OCD As Integer = 0
                    ' With ENPtn=1 the downward pass starts half a step below the midpoint and the
                    ' upward pass half a step above it, so no bar sits on the midpoint. For any
                    ' other value, the downward pass places its first bar on the midpoint.
                    If ENPtn = 1 Then
                        YC = GetLYNum(TPNo_YM, TPNo_Y1, TPNo_Y, 0)
                        wMX = x
                        ' For the top band, if TKR at index MomentVN+1 is larger than at MomentVN,
                        ' the tables at MomentVN+1 are used instead. The tables therefore need a
                        ' first index up to MomentVN+1.
                        If x = MomentVN Then
                            If TKR(x, YC, LNo, 0) < TKR(x + 1, YC, LNo, 0) Then
                                wMX = MomentVN + 1
                            End If
                        End If
                        HKNoP_Y = HKK1(wMX, YC, LNo, 0)
                        HKNoP_Y2 = HKK2(wMX, YC, LNo, 0)
                        ' TCnt scales the base pitch TekPit*10. It is 1 for a single set and 0.5
                        ' when a second set exists, so the two sets interleave, and it doubles
                        ' when bit &H2 of STA is set. Example: TekPit=25 with a second set and the
                        ' bit clear gives a step of 25*0.5*10 = 125.
                        If HKNoP_Y2 = 0 Then
                            TCnt = 1
                        Else
                            TCnt = 0.5
                        End If
                        If (STA(wMX, YC, LNo, 0) And &H2) = &H2 Then
                            TCnt = TCnt * 2
                        End If
                        ' This shifts the start down by half a step: 62.5 in the example above,
                        ' rounded when stored into the Integer TPNo_YM.
                        TPNo_YM = TPNo_YM - (TekPit * TCnt * 10) / 2
                    End If
                    ' Lower limit: for the first segment it comes from wFuHaba(0), gAtu.Mae and
                    ' gKaburi.SokuUt plus 0.01 m; for the other segments it is the segment's own
                    ' lower bound.
                    If YCnt = 1 Then
                        Y_YS2 = (wFuHaba(0) + gAtu.Mae - (gKaburi.SokuUt + 0.01)) * 1000  '[m]●->[mm]▲
                    Else
                        Y_YS2 = gTKI0.Z(YCnt).L(0) * 1000  '[m]▲
                    End If
                    '------------------
                    Y_YS1 = TPNo_YM
                    K2 = 0
                    YC = 0
                    ' Bars are placed while Y_YS1 stays at least half a nominal pitch
                    ' (TekPit*10/2, ignoring TCnt) above the limit, and the limit gets its own bar
                    ' afterwards. TekPit must be positive, otherwise Y_YS1 never moves and the
                    ' loop does not end.
                    Do Until Y_YS1 < Y_YS2 + (TekPit * 10) / 2
                        ' YC is the column GetLYNum picks for the current height within the
                        ' segment. It is the second index into TKR, HKK1, HKK2 and STA.
                        YC = GetLYNum(Y_YS1, TPNo_Y1, TPNo_Y, 0)
                        '----------------
                        wMX = x
                        If x = MomentVN Then
                            If TKR(x, YC, LNo, 0) < TKR(x + 1, YC, LNo, 0) Then
                                wMX = MomentVN + 1
                            End If
                        End If
                        '---------------
                        If YC <> OCD Then
                            If BasePitchCheck(TPNo_YM, Y_YS1, TekPit * 10) = 0 Then
                                YC = OCD
                            Else
                                K2 = 0
                            End If
                        End If
                        HKNoP_Y = HKK1(wMX, YC, LNo, 0)
                        HKNoP_Y2 = HKK2(wMX, YC, LNo, 0)
                        ' Without a second set the flag is held at 0, so every bar uses the first
                        ' set.
                        If HKNoP_Y2 = 0 Then
                            K2 = 0
                        End If
                        '上段筋・下段筋の順に変更
                        If K2 = 0 Then
                            HKNoP = HKNoP_Y
                        Else
                            HKNoP = HKNoP_Y2
                        End If
                        '20131024y下に追加start
                        VLayer = "DRAW-REINFORCES"
                        Dim itmStr As String
                        itmStr = "S" & BNo
                        Dim itmInteger1 As Integer
                        Dim itmInteger2 As Integer
                        Dim itmInteger_標準径コード As Integer
                        itmInteger_標準径コード = 6
                        itmInteger1 = 0
                        ' itmInteger2 is looked up in PCL by set number, so HKNoP must lie within
                        ' PCL's bounds.
                        itmInteger2 = PCL(HKNoP)
                        ' The DRAW-REINFORCES row holds the tag, S followed by BNo, the set
                        ' number, 0, the PCL value, and the fixed code 6.
                        Print(FNumCSV, VLayer & SKey)
                        Print(FNumCSV, itmStr & SKey)
                        Print(FNumCSV, HKNoP & SKey)
                        Print(FNumCSV, itmInteger1 & SKey)
                        Print(FNumCSV, itmInteger2 & SKey)
                        PrintLine(FNumCSV, itmInteger_標準径コード)
                        ' Top point: the top band ends 100 mm below YLenB; lower bands split the
                        ' span from TKan_Y1 to YLenB into MomentVN equal parts. Example:
                        ' TKan_Y1=250, YLenB=4000, MomentVN=3 and x=2 give 250+3750/3*2 = 2750.
                        If x = MomentVN Then
                            Y2 = (YLenB - 100)
                        Else
                            Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * x
                        End If
                        ' Each DRAW-REINFORCE row is one end point: Y_YS1 (the height along the
                        ' wall), BarZ, Y2, then three zeros.
                        VLayer = "DRAW-REINFORCE"
                        Print(FNumCSV, VLayer & SKey)
                        Print(FNumCSV, Y_YS1 & SKey)
                        Print(FNumCSV, BarZ & SKey)
                        Print(FNumCSV, Y2 & SKey)
                        Print(FNumCSV, "0" & SKey)
                        Print(FNumCSV, "0" & SKey)
                        PrintLine(FNumCSV, "0")
                        ' Bottom point: band 1 reaches down to gKaburi.TeiDn plus 0.03 m or 0.01
                        ' m, depending on 底配筋順Sw. Higher bands start where the band below ends;
                        ' for example, x=2 above gives 250+1250 = 1500.
                        If x = 1 Then
                            If 底配筋順Sw = 1 Then
                                Y2 = (gKaburi.TeiDn + 0.03) * 1000  '[m]▲
                            Else
                                Y2 = (gKaburi.TeiDn + 0.01) * 1000  '[m]▲
                            End If
                        Else
                            Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * (x - 1)
                        End If
                        Print(FNumCSV, VLayer & SKey)
                        Print(FNumCSV, Y_YS1 & SKey)
                        Print(FNumCSV, BarZ & SKey)
                        Print(FNumCSV, Y2 & SKey)
                        Print(FNumCSV, "0" & SKey)
                        Print(FNumCSV, "0" & SKey)
                        PrintLine(FNumCSV, "0")
                        ' DRAW-REINFORCEE closes the record, so every S row is followed by exactly
                        ' two point rows and this one.
                        VLayer = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, VLayer)
                        ' The step is recomputed from the current column's tables, so the pitch
                        ' can change when YC changes partway through a segment.
                        If HKNoP_Y2 = 0 Then
                            TCnt = 1
                        Else
                            TCnt = 0.5
                        End If
                        If (STA(wMX, YC, LNo, 0) And &H2) = &H2 Then
                            TCnt = TCnt * 2
                        End If
                        ' Y_YS1 is an Integer, so a fractional step is rounded after every
                        ' subtraction. For example, 1000-62.5 stores 938 under VB's
                        ' round-half-to-even.
                        Y_YS1 = Y_YS1 - (TekPit * TCnt * 10)
                        If K2 = 0 Then
                            K2 = 1
                        Else
                            K2 = 0
                        End If
                        ' OCD keeps the column of the last placed bar for the comparison above. It
                        ' is reset only per segment, so it carries into that segment's upward
                        ' pass.
                        OCD = YC
                    Loop
                    '-------------------------------------------------------
                    '最外側
                    '-------------------------------------------------------
                    YC = 3
                    ' One extra bar is placed exactly on the lower limit after every segment's
                    ' downward pass. It always uses column 3 and the first set.
                    Y_YS1 = Y_YS2
                    '----------------
                    wMX = x
                    If x = MomentVN Then
                        If TKR(x, YC, LNo, 0) < TKR(x + 1, YC, LNo, 0) Then
                            wMX = MomentVN + 1
                        End If
                    End If
                    '---------------
                    HKNoP = HKK1(wMX, YC, LNo, 0)
                    '20131024y下に追加start
                    VLayer = "DRAW-REINFORCES"
                    Dim itmStr1 As String
                    itmStr1 = "S" & BNo
                    Dim itmInteger1_1 As Integer
                    Dim itmInteger2_1 As Integer
                    Dim itmInteger_標準径コード_1 As Integer
                    itmInteger_標準径コード_1 = 6
                    itmInteger1_1 = 0
                    itmInteger2_1 = PCL(HKNoP)
                    Print(FNumCSV, VLayer & SKey)
                    Print(FNumCSV, itmStr1 & SKey)
                    Print(FNumCSV, HKNoP & SKey)
                    Print(FNumCSV, itmInteger1_1 & SKey)
                    Print(FNumCSV, itmInteger2_1 & SKey)
                    PrintLine(FNumCSV, itmInteger_標準径コード_1)
                    ' The top and bottom levels are computed the same way as for the inner bars,
                    ' so the edge bar spans the same band.
                    If x = MomentVN Then
                        Y2 = (YLenB - 100)
                    Else
                        Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * x
                    End If
                    VLayer = "DRAW-REINFORCE"
                    Print(FNumCSV, VLayer & SKey)
                    Print(FNumCSV, Y_YS1 & SKey)
                    Print(FNumCSV, BarZ & SKey)
                    Print(FNumCSV, Y2 & SKey)
                    Print(FNumCSV, "0" & SKey)
                    Print(FNumCSV, "0" & SKey)
                    PrintLine(FNumCSV, "0")
                    If x = 1 Then
                        If 底配筋順Sw = 1 Then
                            Y2 = (gKaburi.TeiDn + 0.03) * 1000  '[m]▲
                        Else
                            Y2 = (gKaburi.TeiDn + 0.01) * 1000  '[m]▲
                        End If
                    Else
                        Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * (x - 1)
                    End If
                    Print(FNumCSV, VLayer & SKey)
                    Print(FNumCSV, Y_YS1 & SKey)
                    Print(FNumCSV, BarZ & SKey)
                    Print(FNumCSV, Y2 & SKey)
                    Print(FNumCSV, "0" & SKey)
                    Print(FNumCSV, "0" & SKey)
                    PrintLine(FNumCSV, "0")
                    VLayer = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, VLayer)
                    'END 20131024y
                    '部材上段----------------------------------------------------------------------------------

                    TPNo_YM = (gTKI0.Z(YCnt).L(0) + (gTKI0.Z(YCnt).L(1) - gTKI0.Z(YCnt).L(0)) / 2) * 1000  '[m]●->[mm]▲
                    ' HC1 decides whether the upward pass writes its starting bar. With ENPtn=0,
                    ' or any value other than 1, the start is the midpoint already written by the
                    ' downward pass, so it is skipped. With ENPtn=1 the start moves half a step up
                    ' and is written.
                    Dim HC1 As Integer = 0
                    If ENPtn = 0 Then
                        HC1 = 0
                    ElseIf ENPtn = 1 Then
                        YC = GetLYNum(TPNo_YM, TPNo_Y1, TPNo_Y, 0)
                        wMX = x
                        If x = MomentVN Then
                            If TKR(x, YC, LNo, 0) < TKR(x + 1, YC, LNo, 0) Then
                                wMX = MomentVN + 1
                            End If
                        End If
                        HKNoP_Y = HKK1(wMX, YC, LNo, 0)
                        HKNoP_Y2 = HKK2(wMX, YC, LNo, 0)
                        If HKNoP_Y2 = 0 Then
                            TCnt = 1
                        Else
                            TCnt = 0.5
                        End If
                        If (STA(wMX, YC, LNo, 0) And &H2) = &H2 Then
                            TCnt = TCnt * 2
                        End If
                        ' This moves the start up by half a step, mirroring the downward shift.
                        TPNo_YM = TPNo_YM + (TekPit * TCnt * 10) / 2
                        HC1 = 1
                    End If

                    ' Upper limit: for the last segment it comes from frmMain.GetH(0), wFuHaba(1),
                    ' gAtu.Kou and gKaburi.SokuUt plus 0.01 m; for the other segments it is the
                    ' segment's own upper bound.
                    If YCnt = RNumA Then
                        Y_YS2 = (frmMain.GetH(0) - (wFuHaba(1) + gAtu.Kou) + (gKaburi.SokuUt + 0.01)) * 1000    '打上高さ
                    Else
                        Y_YS2 = gTKI0.Z(YCnt).L(1) * 1000  '[m]▲
                    End If
                    Dim K1 As Integer = 0
                    Y_YS1 = TPNo_YM
                    K1 = 0
                    YC = 0
                    ' This mirrors the downward pass: bars go up until they come within half a
                    ' nominal pitch of the upper limit.
                    Do Until Y_YS1 > Y_YS2 - (TekPit * 10) / 2
                        YC = GetLYNum(Y_YS1, TPNo_Y1, TPNo_Y, 0)
                        '----------------
                        wMX = x
                        If x = MomentVN Then
                            If TKR(x, YC, LNo, 0) < TKR(x + 1, YC, LNo, 0) Then
                                wMX = MomentVN + 1
                            End If
                        End If
                        '---------------
                        If YC <> OCD Then
                            ' The comparison uses TPNo_YM, which with ENPtn=1 is the shifted start
                            ' rather than the true midpoint.
                            If BasePitchCheck(TPNo_YM, Y_YS1, TekPit * 10) = 0 Then
                                YC = OCD
                            Else
                                K1 = 0
                            End If
                        End If
                        HKNoP_Y = HKK1(wMX, YC, LNo, 0)
                        '20130307y　start
                        HKNoP_Y2 = HKK2(wMX, YC, LNo, 0)
                        '20130307y　END
                        '部材下段----------------------------------------------------------------------------------
                        If HKNoP_Y2 = 0 Then
                            K1 = 0
                        End If
                        '上段筋・下段筋の順に変更
                        If K1 = 0 Then
                            HKNoP = HKNoP_Y
                        Else
                            HKNoP = HKNoP_Y2
                        End If
                        If HC1 <> 0 Then
                            '20131024y下に追加start
                            VLayer = "DRAW-REINFORCES"
                            Dim itmStr As String
                            itmStr = "S" & BNo
                            Dim itmInteger1 As Integer
                            Dim itmInteger2 As Integer
                            Dim itmInteger_標準径コード As Integer
                            itmInteger_標準径コード = 6
                            itmInteger1 = 0
                            itmInteger2 = PCL(HKNoP)
                            Print(FNumCSV, VLayer & SKey)
                            Print(FNumCSV, itmStr & SKey)
                            Print(FNumCSV, HKNoP & SKey)
                            Print(FNumCSV, itmInteger1 & SKey)
                            Print(FNumCSV, itmInteger2 & SKey)
                            PrintLine(FNumCSV, itmInteger_標準径コード)
                            If x = MomentVN Then
                                Y2 = (YLenB - 100)
                            Else
                                Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * x
                            End If
                            VLayer = "DRAW-REINFORCE"
                            Print(FNumCSV, VLayer & SKey)
                            Print(FNumCSV, Y_YS1 & SKey)
                            Print(FNumCSV, BarZ & SKey)
                            Print(FNumCSV, Y2 & SKey)
                            Print(FNumCSV, "0" & SKey)
                            Print(FNumCSV, "0" & SKey)
                            PrintLine(FNumCSV, "0")
                            If x = 1 Then
                                If 底配筋順Sw = 1 Then
                                    Y2 = (gKaburi.TeiDn + 0.03) * 1000  '[m]▲
                                Else
                                    Y2 = (gKaburi.TeiDn + 0.01) * 1000  '[m]▲
                                End If
                            Else
                                Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * (x - 1)
                            End If
                            Print(FNumCSV, VLayer & SKey)
                            Print(FNumCSV, Y_YS1 & SKey)
                            Print(FNumCSV, BarZ & SKey)
                            Print(FNumCSV, Y2 & SKey)
                            Print(FNumCSV, "0" & SKey)
                            Print(FNumCSV, "0" & SKey)
                            PrintLine(FNumCSV, "0")
                            'END 20131024y
                            VLayer = "DRAW-REINFORCEE"
                            PrintLine(FNumCSV, VLayer)
                        End If
                        'END 20131024y 実線部分追加
                        HC1 = 1
                        If HKNoP_Y2 = 0 Then
                            TCnt = 1
                        Else
                            TCnt = 0.5
                        End If
                        If (STA(wMX, YC, LNo, 0) And &H2) = &H2 Then
                            TCnt = TCnt * 2
                        End If
                        ' The upward step uses the same TCnt rule as the downward pass, so both
                        ' halves of a segment share one spacing.
                        Y_YS1 = Y_YS1 + (TekPit * TCnt * 10)
                        If K1 = 0 Then
                            K1 = 1
                        Else
                            K1 = 0
                        End If
                        OCD = YC
                    Loop
                    ' Only the last segment gets an extra bar on its upper limit. The other
                    ' segments get an extra bar on their lower limit only.
                    If YCnt = RNumA Then

                        '-------------------------------------------------------
                        '最外側
                        '-------------------------------------------------------
                        YC = 3
                        Y_YS1 = Y_YS2
                        '----------------
                        wMX = x
                        If x = MomentVN Then
                            If TKR(x, YC, LNo, 0) < TKR(x + 1, YC, LNo, 0) Then
                                wMX = MomentVN + 1
                            End If
                        End If
                        '---------------
                        HKNoP = HKK1(wMX, YC, LNo, 0)
                        '20131024y下に追加start
                        VLayer = "DRAW-REINFORCES"
                        ' These variables were declared earlier in the same segment iteration and
                        ' are simply reassigned here.
                        itmStr1 = "S" & BNo
                        itmInteger_標準径コード_1 = 6
                        itmInteger1_1 = 0
                        itmInteger2_1 = PCL(HKNoP)
                        Print(FNumCSV, VLayer & SKey)
                        Print(FNumCSV, itmStr1 & SKey)
                        Print(FNumCSV, HKNoP & SKey)
                        Print(FNumCSV, itmInteger1_1 & SKey)
                        Print(FNumCSV, itmInteger2_1 & SKey)
                        PrintLine(FNumCSV, itmInteger_標準径コード_1)
                        If x = MomentVN Then
                            Y2 = (YLenB - 100)
                        Else
                            Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * x
                        End If
                        VLayer = "DRAW-REINFORCE"
                        Print(FNumCSV, VLayer & SKey)
                        Print(FNumCSV, Y_YS1 & SKey)
                        Print(FNumCSV, BarZ & SKey)
                        Print(FNumCSV, Y2 & SKey)
                        Print(FNumCSV, "0" & SKey)
                        Print(FNumCSV, "0" & SKey)
                        'ここ　１・２段目に発生する端部鉄筋の寸法
                        PrintLine(FNumCSV, "0")

                        If x = 1 Then
                            If 底配筋順Sw = 1 Then
                                Y2 = (gKaburi.TeiDn + 0.03) * 1000  '[m]▲
                            Else
                                Y2 = (gKaburi.TeiDn + 0.01) * 1000  '[m]▲
                            End If
                        Else
                            Y2 = TKan_Y1 + (YLenB - TKan_Y1) / MomentVN * (x - 1)
                        End If
                        Print(FNumCSV, VLayer & SKey)
                        Print(FNumCSV, Y_YS1 & SKey)
                        Print(FNumCSV, BarZ & SKey)
                        Print(FNumCSV, Y2 & SKey)
                        Print(FNumCSV, "0" & SKey)
                        Print(FNumCSV, "0" & SKey)
                        PrintLine(FNumCSV, "0")
                        'END 20131024y
                        VLayer = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, VLayer)
                    End If
                Next YCnt
            Next x
        Next Z
        ' The function returns 0 on every path; no error status is produced.
        Return (0)
    End Function

End Module
