' Writes the vertical-bar layer of a wall's reinforcement drawing to an open CSV file, one bar per
' record group. For each outer position LX, each height band LY (from top to bottom) and each
' segment LX2, it places bars along the segment. It starts at the segment midpoint and steps first
' downward to the lower end, then upward to the upper end. Each bar's bar number, pitch and bar
' count come from the shared tables HKK1, HKK2, STA, TKR and PCL. The record it writes is a
' DRAW-REINFORCES header, two DRAW-REINFORCE points (top and bottom of the band) and a
' DRAW-REINFORCEE terminator.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module mdl配筋図CSV

    '=========================================================
    '機能      :CSV法平隔壁鉛直筋出力処理
    '
    '返り値    :0=正常終了,0以外=エラー:エラーコード
    '
    '引数      :FNumCSV  I   :法隔壁図CSVファイル番号
    '          :LNo      I   :対象側面
    '          :wFuHaba  I   :縮小実縮尺(ft)
    '          :PCL      I   :出力パターン(リスト番号)
    '          :BNo      I   :部材番号
    '          :ENPtn    I   :0=隔壁割付　1=鉄筋割付
    '
    '=========================================================
    Public Function CSV法平隔壁鉛直(ByVal FNumCSV As Integer, ByVal LNo As Integer, ByVal wFuHaba() As Double, ByVal PCL() As Integer, ByVal BNo As Integer, _
                                Optional ByVal ENPtn As Integer = 0) As Integer

        ' Moji holds the record tag and MojiData the second field; both are overwritten before
        ' every record, so their initial values only matter for the layer header.
        Dim Moji As String = ""
        Dim MojiData As String = ""
        Dim Cm As String = ","
        Dim LX As Integer
        Dim LY As Integer
        Dim LX2 As Integer
        ' BX1 and BWid are not used as coordinates in the output; they are only passed to GetLYNum
        ' together with the current position to pick the block index LY1.
        Dim BX1 As Double
        Dim LV As Integer

        Dim BY1 As Integer
        Dim BY2 As Integer
        Dim BYEnd As Integer

        Dim BWid As Double
        Dim Y1 As Integer
        Dim LY1 As Integer
        Dim LY1Old As Integer

        Dim LN As Integer
        Dim Ltmp As Integer
        Dim GNKIndex As Integer
        Dim PitRate As Double

        Dim BU2 As Double
        Dim BD2 As Double

        Dim LV2 As Integer
        Dim PLV As Integer
        Dim BLNo As Integer

        Dim YPstn As Integer

        Dim bYP As Integer

        Dim YS1 As Integer

        ' The layer row comes first so that every bar record below belongs to this layer; the
        ' trailing commas give it empty fields after the layer name.
        Moji = "LAYER"
        MojiData = "法平隔壁鉛直筋"
        Print(FNumCSV, Moji + Cm)
        PrintLine(FNumCSV, MojiData + ",,,,,,,,,,,,,,,,,,,")

        '-----------------------------------------------------------------------------
        'LX 書込単位  1～ 1→N
        '-----------------------------------------------------------------------------
        For LX = 1 To (RNumA - 1)
            ' BY1 is the first coordinate of every point written in this LX pass. It is constant
            ' across all bands and segments, so each LX pass draws a full set of bars at one
            ' position.
            BY1 = gTKI0.Z(LX).L(1) * 1000

            ' Bands are walked from MomentVN down to 1. The band number decides the top and bottom
            ' heights written for each bar and the table row used for lookups.
            For LY = MomentVN To 1 Step -1

                '-----------------------------------------------------------------------------
                '法ひだに対する縦隔壁の間隔(SPITCH)の間のそれぞれに対し
                '-----------------------------------------------------------------------------
                For LX2 = 1 To RNum1

                    ' BU2 and BD2 bound the banded height range. With gAtu.Tei = 0.4 the lower
                    ' bound is 200; with gKJotan - gKKatan = 3.0 the upper bound is 3000.
                    BU2 = gAtu.Tei / 2 * 1000
                    BD2 = (gKJotan - gKKatan) * 1000

                    BX1 = gBKI0.Z(LX2).L(0) * 1000    '上隔壁のある位置(mm)
                    ' BWid holds the segment's L(1) end coordinate times 1000, not the difference
                    ' L(1) - L(0).
                    BWid = gBKI0.Z(LX2).L(1) * 1000
                    LY1 = 0
                    LY1Old = 0
                    ' BY2 is the segment midpoint in mm, for example L(0) = 1.2 and L(1) = 2.0
                    ' give 1600. Both the downward and the upward pass start from here.
                    BY2 = (gBKI0.Z(LX2).L(0) + (gBKI0.Z(LX2).L(1) - gBKI0.Z(LX2).L(0)) / 2) * 1000

                    ' In bar-allocation mode the first downward bar is moved half a step below the
                    ' midpoint, using the pitch found at the midpoint, so that the two passes
                    ' straddle the centre instead of sharing a bar there.
                    If ENPtn = 1 Then
                        LY1 = GetLYNum(BY2, BX1, BWid, 0)
                        LV2 = LY
                        If LY = MomentVN Then
                            If TKR(LY, LY1, LNo, 0) < TKR(LY + 1, LY1, LNo, 0) Then
                                LV2 = MomentVN + 1
                            End If
                        End If

                        ' HKK1 gives the base bar number and HKK2 the alternate bar number for
                        ' this level, block and side. An alternate of 0 means there is no
                        ' alternating bar.
                        BLNo = HKK1(LV2, LY1, LNo, 0)
                        PLV = HKK2(LV2, LY1, LNo, 0)
                        ' With an alternate bar the spacing is halved, because base and alternate
                        ' bars interleave. STA bit 2 then doubles it again.
                        If PLV = 0 Then
                            PitRate = 1
                        Else
                            PitRate = 0.5
                        End If

                        If (STA(LV2, LY1, LNo, 0) And 2) = 2 Then
                            PitRate = PitRate * 2
                        End If

                        ' For example, TekPit = 25 with an alternate bar and STA bit 2 clear gives
                        ' PitRate 0.5, so BY2 moves down by 25*0.5*10/2 = 62.5.
                        BY2 = BY2 - TekPit * PitRate * 10 / 2
                    End If

                    ' The first segment ends at the side's outer edge less cover plus 0.01. The
                    ' other segments end at their own L(0), which is where the neighbouring
                    ' segment's upward pass stops.
                    If LX2 = 1 Then
                        BYEnd = (gAtu.Soku - (gKaburi.SokuUt + 0.01)) * 1000
                    Else
                        BYEnd = gBKI0.Z(LX2).L(0) * 1000
                    End If

                    Y1 = BY2

                    Ltmp = 0
                    LY1 = 0
                    ' The loop stops once the next position would come within half a full pitch
                    ' (TekPit*10/2, regardless of PitRate) of BYEnd, leaving room for the separate
                    ' end bar written after the loop.
                    Do Until Y1 < BYEnd + TekPit * 10 / 2
                        ' The block index is looked up again at every bar position because the
                        ' pitch and bar numbers can change from one block to the next along the
                        ' segment.
                        LY1 = GetLYNum(Y1, BX1, BWid, 0)
                        LV2 = LY
                        If LY = MomentVN Then
                            If TKR(LY, LY1, LNo, 0) < TKR(LY + 1, LY1, LNo, 0) Then
                                LV2 = MomentVN + 1
                            End If
                        End If

                        ' When the position crosses into another block, BasePitchCheck returning 0
                        ' keeps the previous block's index, so the old pitch continues. Otherwise
                        ' the alternation restarts with a base bar in the new block.
                        If LY1 <> LY1Old Then
                            '出力隔壁と次の隔壁間ピッチが隔壁出力範囲と同一の場合
                            If BasePitchCheck(BY2, Y1, TekPit * 10) = 0 Then
                                LY1 = LY1Old
                            Else
                                Ltmp = 0
                            End If
                        End If

                        BLNo = HKK1(LV2, LY1, LNo, 0)
                        PLV = HKK2(LV2, LY1, LNo, 0)
                        ' Without an alternate bar every bar must be the base bar, so the toggle
                        ' is forced back to 0.
                        If PLV = 0 Then
                            Ltmp = 0
                        End If
                        ' GNKIndex picks between base and alternate bar for this position. It also
                        ' indexes PCL for the bar count, so it must be within PCL's bounds.
                        If Ltmp = 0 Then
                            GNKIndex = BLNo
                        Else
                            GNKIndex = PLV
                        End If

                        '出力行
                        Moji = "DRAW-REINFORCES"
                        '鉄筋種類
                        MojiData = "S" + CStr(BNo)
                        YPstn = 0
                        '鉄筋数(本)
                        bYP = PCL(GNKIndex)
                        ' The last header field is always 6 here.
                        LV = 6

                        ' Print writes fields without ending the line and PrintLine ends it, so
                        ' these calls form one row: tag, bar type, bar number, 0, bar count, 6.
                        Print(FNumCSV, Moji + Cm)
                        Print(FNumCSV, MojiData + Cm)
                        Print(FNumCSV, CStr(GNKIndex) + Cm)
                        Print(FNumCSV, CStr(YPstn) + Cm)
                        Print(FNumCSV, CStr(bYP) + Cm)
                        PrintLine(FNumCSV, LV)

                        '最頂部の位置
                        If LY = MomentVN Then
                            ' The top band stops 100 below BD2 instead of at the band boundary.
                            YS1 = BD2 - 100
                        Else
                            ' Other bands end at their upper boundary. With BU2 = 200, BD2 = 3000,
                            ' MomentVN = 4 and LY = 2, this is 200 + 700*2 = 1600.
                            YS1 = BU2 + ((BD2 - BU2) / MomentVN) * LY
                        End If
                        Moji = "DRAW-REINFORCE"

                        ' Point row: fixed BY1, the current along-segment position Y1, the height
                        ' YS1, then three zero fields.
                        Print(FNumCSV, Moji + Cm)
                        Print(FNumCSV, CStr(BY1) + Cm)
                        Print(FNumCSV, CStr(Y1) + Cm)
                        Print(FNumCSV, CStr(YS1) + Cm)
                        Print(FNumCSV, "0" + Cm)
                        Print(FNumCSV, "0" + Cm)
                        PrintLine(FNumCSV, "0")

                        '最下部の位置
                        If LY = 1 Then
                            ' In the bottom band the bar starts at the bottom cover plus 0.01 or
                            ' plus 0.03 (times 1000), depending on 底配筋順Sw.
                            If 底配筋順Sw = 1 Then
                                YS1 = (gKaburi.TeiDn + 0.01) * 1000
                            Else
                                YS1 = (gKaburi.TeiDn + 0.03) * 1000
                            End If
                        Else
                            ' For other bands the bottom is the lower band boundary. In the
                            ' example above, LY = 2 gives 200 + 700*1 = 900.
                            YS1 = BU2 + ((BD2 - BU2) / MomentVN) * (LY - 1)
                        End If
                        Print(FNumCSV, Moji + Cm)
                        Print(FNumCSV, CStr(BY1) + Cm)
                        Print(FNumCSV, CStr(Y1) + Cm)
                        Print(FNumCSV, CStr(YS1) + Cm)
                        Print(FNumCSV, "0" + Cm)
                        Print(FNumCSV, "0" + Cm)
                        PrintLine(FNumCSV, "0")

                        'End
                        Moji = "DRAW-REINFORCEE"
                        ' The terminator closes this bar's group; each group is one header, two
                        ' points and this line.
                        PrintLine(FNumCSV, Moji)

                        ' The step uses the block of the bar just written, so a block change only
                        ' affects spacing from the next step onward.
                        If PLV = 0 Then
                            PitRate = 1
                        Else
                            PitRate = 0.5
                        End If

                        If (STA(LV2, LY1, LNo, 0) And 2) = 2 Then
                            PitRate = PitRate * 2
                        End If

                        ' For example, TekPit = 25 gives steps of 250 without an alternate bar,
                        ' 125 with one, and double those when STA bit 2 is set. Y1 is an Integer,
                        ' so a fractional step is rounded on each assignment.
                        Y1 = Y1 - TekPit * PitRate * 10

                        ' The toggle alternates base and alternate bars on successive positions
                        ' within a block.
                        If Ltmp = 0 Then
                            Ltmp = 1
                        Else
                            Ltmp = 0
                        End If

                        ' LY1Old is what the next position's block index is compared against to
                        ' detect a block change.
                        LY1Old = LY1

                    Loop

                    '2003/03/24追加
                    '------------------------------------------------------------------------------
                    ' 点処理 側面下端寄り　終了隔壁中心位置出力
                    '------------------------------------------------------------------------------
                    LY1 = 3
                    ' The closing bar sits exactly on the lower end, looked up in block 3, and
                    ' always uses the base bar from HKK1.
                    Y1 = BYEnd

                    LV2 = LY
                    If LY = MomentVN Then
                        If TKR(LY, LY1, LNo, 0) < TKR(LY + 1, LY1, LNo, 0) Then
                            LV2 = MomentVN + 1
                        End If
                    End If
                    ' Only the base bar number is used here, so the end bar never takes the
                    ' alternate bar.
                    GNKIndex = HKK1(LV2, LY1, LNo, 0)

                    '出力行
                    Moji = "DRAW-REINFORCES"
                    '鉄筋種類
                    MojiData = "S" + CStr(BNo)
                    YPstn = 0

                    '鉄筋数(本)
                    bYP = PCL(GNKIndex)
                    LV = 6

                    Print(FNumCSV, Moji + Cm)
                    Print(FNumCSV, MojiData + Cm)
                    Print(FNumCSV, CStr(GNKIndex) + Cm)
                    Print(FNumCSV, CStr(YPstn) + Cm)
                    Print(FNumCSV, CStr(bYP) + Cm)
                    PrintLine(FNumCSV, LV)

                    '最頂部の位置
                    If LY = MomentVN Then
                        YS1 = BD2 - 100
                    Else
                        YS1 = BU2 + ((BD2 - BU2) / MomentVN) * LY
                    End If
                    Moji = "DRAW-REINFORCE"

                    Print(FNumCSV, Moji + Cm)
                    Print(FNumCSV, CStr(BY1) + Cm)
                    Print(FNumCSV, CStr(Y1) + Cm)
                    Print(FNumCSV, CStr(YS1) + Cm)
                    Print(FNumCSV, "0" + Cm)
                    Print(FNumCSV, "0" + Cm)
                    PrintLine(FNumCSV, "0")

                    '最下部の位置
                    If LY = 1 Then
                        If 底配筋順Sw = 1 Then
                            YS1 = (gKaburi.TeiDn + 0.01) * 1000
                        Else
                            YS1 = (gKaburi.TeiDn + 0.03) * 1000
                        End If
                    Else
                        YS1 = BU2 + ((BD2 - BU2) / MomentVN) * (LY - 1)
                    End If
                    Print(FNumCSV, Moji + Cm)
                    Print(FNumCSV, CStr(BY1) + Cm)
                    Print(FNumCSV, CStr(Y1) + Cm)
                    Print(FNumCSV, CStr(YS1) + Cm)
                    Print(FNumCSV, "0" + Cm)
                    Print(FNumCSV, "0" + Cm)
                    PrintLine(FNumCSV, "0")

                    'End
                    Moji = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, Moji)

                    '-----------------------------------------------------------------------------
                    '法ひだに対する縦隔壁の間隔(EPITCH)の間のそれぞれに対し
                    '-----------------------------------------------------------------------------

                    '------------------------------------------------------------------------------
                    ' 法線 上から下まで
                    BY2 = (gBKI0.Z(LX2).L(0) + (gBKI0.Z(LX2).L(1) - gBKI0.Z(LX2).L(0)) / 2) * 1000
                    ' LN controls whether the first upward position is written. In mode 0 the
                    ' upward pass starts at the same midpoint the downward pass already drew, so
                    ' that first bar is skipped.
                    LN = 0
                    If ENPtn = 0 Then
                        LN = 0
                    ElseIf ENPtn = 1 Then
                        ' In bar-allocation mode the upward start moves half a step above the
                        ' midpoint, mirroring the downward shift, and LN = 1 lets that first bar
                        ' be written.
                        LY1 = GetLYNum(BY2, BX1, BWid, 0)
                        LV2 = LY
                        If LY = MomentVN Then
                            If TKR(LY, LY1, LNo, 0) < TKR(LY + 1, LY1, LNo, 0) Then
                                LV2 = MomentVN + 1
                            End If
                        End If

                        BLNo = HKK1(LV2, LY1, LNo, 0)
                        PLV = HKK2(LV2, LY1, LNo, 0)
                        If PLV = 0 Then
                            PitRate = 1
                        Else
                            PitRate = 0.5
                        End If

                        If (STA(LV2, LY1, LNo, 0) And 2) = 2 Then
                            PitRate = PitRate * 2
                        End If

                        BY2 = BY2 + TekPit * PitRate * 10 / 2
                        LN = 1
                    End If

                    ' The last segment ends at the far outer edge, computed from frmMain.GetH(1),
                    ' gAtu.Soku and cover plus 0.01. Other segments end at their own L(1).
                    If LX2 = RNum1 Then
                        BYEnd = (frmMain.GetH(1) - gAtu.Soku + (gKaburi.SokuUt + 0.01)) * 1000
                    Else
                        BYEnd = gBKI0.Z(LX2).L(1) * 1000
                    End If

                    Y1 = BY2
                    Ltmp = 0
                    LY1 = 0
                    ' This is the mirror of the downward stop test: stepping halts within half a
                    ' full pitch of the upper end.
                    Do Until Y1 > BYEnd - TekPit * 10 / 2
                        LY1 = GetLYNum(Y1, BX1, BWid, 0)
                        LV2 = LY
                        If LY = MomentVN Then
                            If TKR(LY, LY1, LNo, 0) < TKR(LY + 1, LY1, LNo, 0) Then
                                LV2 = MomentVN + 1
                            End If
                        End If

                        ' LY1Old is not reset before this loop, so the first block comparison here
                        ' is against the last block index of the downward pass.
                        If LY1 <> LY1Old Then
                            '出力隔壁と次の隔壁間ピッチが隔壁出力範囲と同一の場合
                            If BasePitchCheck(BY2, Y1, TekPit * 10) = 0 Then
                                LY1 = LY1Old
                            Else
                                Ltmp = 0
                            End If
                        End If

                        BLNo = HKK1(LV2, LY1, LNo, 0)
                        PLV = HKK2(LV2, LY1, LNo, 0)
                        If PLV = 0 Then
                            Ltmp = 0
                        End If
                        If Ltmp = 0 Then
                            GNKIndex = BLNo
                        Else
                            GNKIndex = PLV
                        End If

                        ' When LN is 0 the position is skipped without writing, but the pitch
                        ' step, the toggle and LY1Old still advance.
                        If LN <> 0 Then
                            '出力行
                            Moji = "DRAW-REINFORCES"
                            '鉄筋種類
                            MojiData = "S" + CStr(BNo)
                            YPstn = 0

                            '鉄筋数(本)
                            bYP = PCL(GNKIndex)
                            LV = 6
                            Print(FNumCSV, Moji + Cm)
                            Print(FNumCSV, MojiData + Cm)
                            Print(FNumCSV, CStr(GNKIndex) + Cm)
                            Print(FNumCSV, CStr(YPstn) + Cm)
                            Print(FNumCSV, CStr(bYP) + Cm)
                            PrintLine(FNumCSV, LV)

                            '最頂部の位置
                            If LY = MomentVN Then
                                YS1 = BD2 - 100
                            Else
                                YS1 = BU2 + ((BD2 - BU2) / MomentVN) * LY
                            End If
                            Moji = "DRAW-REINFORCE"

                            Print(FNumCSV, Moji + Cm)
                            Print(FNumCSV, CStr(BY1) + Cm)
                            Print(FNumCSV, CStr(Y1) + Cm)
                            Print(FNumCSV, CStr(YS1) + Cm)
                            Print(FNumCSV, "0" + Cm)
                            Print(FNumCSV, "0" + Cm)
                            PrintLine(FNumCSV, "0")

                            '最下部の位置
                            If LY = 1 Then
                                If 底配筋順Sw = 1 Then
                                    YS1 = (gKaburi.TeiDn + 0.01) * 1000
                                Else
                                    YS1 = (gKaburi.TeiDn + 0.03) * 1000
                                End If
                            Else
                                YS1 = BU2 + ((BD2 - BU2) / MomentVN) * (LY - 1)
                            End If
                            Print(FNumCSV, Moji + Cm)
                            Print(FNumCSV, CStr(BY1) + Cm)
                            Print(FNumCSV, CStr(Y1) + Cm)
                            Print(FNumCSV, CStr(YS1) + Cm)
                            Print(FNumCSV, "0" + Cm)
                            Print(FNumCSV, "0" + Cm)
                            PrintLine(FNumCSV, "0")

                            'End
                            Moji = "DRAW-REINFORCEE"
                            PrintLine(FNumCSV, Moji)
                        End If

                        ' Every position after the first is written, whichever mode was used.
                        LN = 1

                        If PLV = 0 Then
                            PitRate = 1
                        Else
                            PitRate = 0.5
                        End If

                        If (STA(LV2, LY1, LNo, 0) And 2) = 2 Then
                            PitRate = PitRate * 2
                        End If

                        ' The step rules are the same as in the downward pass, applied with a plus
                        ' sign.
                        Y1 = Y1 + TekPit * PitRate * 10

                        If Ltmp = 0 Then
                            Ltmp = 1
                        Else
                            Ltmp = 0
                        End If

                        LY1Old = LY1

                    Loop

                    ' Only the last segment gets an upper end bar. Interior upper ends coincide
                    ' with the next segment's lower end, which that segment's downward pass
                    ' already closes, so each boundary bar is written once.
                    If LX2 = RNum1 Then

                        LY1 = 3
                        Y1 = BYEnd

                        LV2 = LY
                        If LY = MomentVN Then
                            If TKR(LY, LY1, LNo, 0) < TKR(LY + 1, LY1, LNo, 0) Then
                                LV2 = MomentVN + 1
                            End If
                        End If
                        ' As with the lower end bar, block 3 and the base bar number are used
                        ' regardless of the position.
                        GNKIndex = HKK1(LV2, LY1, LNo, 0)

                        '出力行
                        Moji = "DRAW-REINFORCES"
                        '鉄筋種類
                        MojiData = "S" + CStr(BNo)
                        YPstn = 0

                        '鉄筋数(本)
                        bYP = PCL(GNKIndex)
                        LV = 6

                        Print(FNumCSV, Moji + Cm)
                        Print(FNumCSV, MojiData + Cm)
                        Print(FNumCSV, CStr(GNKIndex) + Cm)
                        Print(FNumCSV, CStr(YPstn) + Cm)
                        Print(FNumCSV, CStr(bYP) + Cm)
                        PrintLine(FNumCSV, LV)

                        '最頂部の位置
                        If LY = MomentVN Then
                            YS1 = BD2 - 100
                        Else
                            YS1 = BU2 + ((BD2 - BU2) / MomentVN) * LY
                        End If
                        Moji = "DRAW-REINFORCE"

                        Print(FNumCSV, Moji + Cm)
                        Print(FNumCSV, CStr(BY1) + Cm)
                        Print(FNumCSV, CStr(Y1) + Cm)
                        Print(FNumCSV, CStr(YS1) + Cm)
                        Print(FNumCSV, "0" + Cm)
                        Print(FNumCSV, "0" + Cm)
                        PrintLine(FNumCSV, "0")

                        '最下部の位置
                        If LY = 1 Then
                            If 底配筋順Sw = 1 Then
                                YS1 = (gKaburi.TeiDn + 0.01) * 1000
                            Else
                                YS1 = (gKaburi.TeiDn + 0.03) * 1000
                            End If
                        Else
                            YS1 = BU2 + ((BD2 - BU2) / MomentVN) * (LY - 1)
                        End If
                        Print(FNumCSV, Moji + Cm)
                        Print(FNumCSV, CStr(BY1) + Cm)
                        Print(FNumCSV, CStr(Y1) + Cm)
                        Print(FNumCSV, CStr(YS1) + Cm)
                        Print(FNumCSV, "0" + Cm)
                        Print(FNumCSV, "0" + Cm)
                        PrintLine(FNumCSV, "0")

                        'End
                        Moji = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, Moji)
                    End If
                Next LX2

            Next LY

        Next LX

        ' Every path in the shown code returns 0; no step sets an error code.
        Return 0

    End Function
End Module
