' Writes the bottom-slab normal-direction bar records of the reinforcement-drawing CSV to the file
' number passed in. CSV底版法直 emits one LAYER header and then loops over every jj from 1 to RNumA
' and every kk from 1 to RNum1. For each pair it places bars by walking outward from the middle of
' the kk-th gBKI0 range, first downward to its lower bound and then upward to its upper bound.
' Each walk runs once for each ns value 1, 3 and 5, which split the jj-th gTKI0 span at one
' quarter and three quarters. Every bar becomes one group of four lines: DRAW-REINFORCES,
' DRAW-REINFORCE for the start point, DRAW-REINFORCE for the end point, and DRAW-REINFORCEE. The
' module-level values gKaburi, gAtu, gBKI0, gTKI0, RNumA, RNum1, TekPit and 底配筋順Sw must be filled
' before the call.
Partial Module mdl配筋図CSV

    ''' <summary>
    ''' 配筋図 CSV データ出力 底版法直筋
    ''' </summary>
    Public Function CSV底版法直(ByVal FNumCSV As Integer, ByVal LNoSt As Integer, _
                             ByVal wFuHaba() As Double, ByVal PCL() As Integer, _
                             ByVal BNo As Integer, Optional ByVal ENPtn As Integer = 0) As Integer
        ' Index handed to HKK1, HKK2 and STA. It starts at LNoSt and rises by 4 for each jj, so
        ' LNoSt 52 gives 52, 56 and 60 for jj 1 to 3.
        Dim LNo As Integer

        Dim Lostr As String = ""
        Dim Ltstr As String = ""
        ' Field separator. Print appends it after every field except the last one on a line, which
        ' is written with PrintLine so the line is closed.
        Dim Spstr As String = ","

        ' Coordinate written in the first numeric field of each DRAW-REINFORCE line. It is the
        ' start point or the end point of the current piece, taken from the jj-th gTKI0 range and
        ' from ns.
        Dim Kend As Integer
        ' Position of the current bar, written in the second numeric field. It begins at Xps and
        ' moves by one step per bar.
        Dim Dist As Integer
        ' Written in the third field of every DRAW-REINFORCE line. It is fixed once per call, so
        ' all bars in one call share it.
        Dim kaburiR As Integer

        ' LNoSt 52 selects the lower-side label and a value measured from gKaburi.TeiDn. Any other
        ' LNoSt, including the 51 tested further down, takes the upper-side branch measured back
        ' from gAtu.Tei. For example, with 底配筋順Sw = 1 and TeiDn = 0.07, kaburiR is CInt(0.08 *
        ' 1000) = 80, and with any other switch value it is 100.
        If LNoSt = 52 Then
            Ltstr = "底版法直筋－下側"
            If 底配筋順Sw = 1 Then
                kaburiR = CInt((gKaburi.TeiDn + 0.01) * 1000)
            Else
                kaburiR = CInt((gKaburi.TeiDn + 0.03) * 1000)
            End If
        Else
            Ltstr = "底版法直筋－上側"
            If 底配筋順Sw = 1 Then
                ' Example: with gAtu.Tei = 0.5, TeiUp = 0.07 and 底配筋順Sw = 1, kaburiR is CInt((0.5
                ' - 0.08) * 1000) = 420.
                kaburiR = CInt((gAtu.Tei - (gKaburi.TeiUp + 0.01)) * 1000)
            Else
                kaburiR = CInt((gAtu.Tei - (gKaburi.TeiUp + 0.03)) * 1000)
            End If
        End If
        ' Header record. Print leaves the line open after "LAYER,", and PrintLine closes it with
        ' the label followed by empty fields.
        Lostr = "LAYER"
        Print(FNumCSV, Lostr + Spstr)
        PrintLine(FNumCSV, Ltstr + ",,,,,,,,,,,,,,,,,,,")

        Dim X2 As Integer
        Dim Y2 As Integer
        Dim Nag As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim X1 As Double
        Dim Y1 As Double
        Dim SebanB As Integer
        Dim SebanE As Integer
        Dim Ltyp As Double
        Dim Ds As Integer
        Dim De As Integer

        For jj = 1 To RNumA
            ' LNo depends only on jj, so every kk range and every ns pass within one jj use the
            ' same index.
            LNo = LNoSt + (jj - 1) * 4
            '鉛直方向ループ
            For kk = 1 To RNum1

                ' X1 and Y1 are the kk-th range bounds scaled by 1000. They accompany every
                ' GetLYNum call made while this kk is processed.
                X1 = gBKI0.Z(kk).L(0) * 1000
                Y1 = gBKI0.Z(kk).L(1) * 1000

                ' SebanE is cleared only once per kk. It then carries the last region of one walk
                ' into the next ns pass and into the upward walk.
                SebanB = 0
                SebanE = 0

                ' Example: with L(0) = 2.0 and L(1) = 6.0, Ltyp is 4.0, so the three ns pieces run
                ' 2000–3000, 3000–5000 and 5000–6000.
                Ltyp = gTKI0.Z(jj).L(1) - gTKI0.Z(jj).L(0)

                Dim Xps As Integer
                Dim Nag1 As Integer
                Dim Nag2 As Integer
                Dim Nah As Integer
                Dim ElmL As Double
                Dim AJ As Integer

                ' The loop body runs for ns = 1, 3 and 5 and then stops, because ns is raised by 2
                ' at the end and checked against 5.
                Dim ns As Integer = 1
                Do

                    ' Xps is the midpoint of the kk-th range, scaled. For example, L(0) = 1.0 and
                    ' L(1) = 3.0 give 2000.
                    Xps = CInt((gBKI0.Z(kk).L(0) + (gBKI0.Z(kk).L(1) - gBKI0.Z(kk).L(0)) / 2) * 1000)

                    ' With ENPtn 1 the first downward bar is moved half a step below the midpoint.
                    ' For example, with TekPit 25, a nonzero Nag2 and STA bit 2 clear, ElmL is 0.5
                    ' and Xps becomes CInt(2000 - 62.5) = 1938, because CInt rounds halves to
                    ' even.
                    If ENPtn = 1 Then
                        SebanB = GetLYNum(Xps, X1, Y1, 1)
                        Nag1 = HKK1(ns, SebanB, LNo, 0)
                        Nag2 = HKK2(ns, SebanB, LNo, 0)
                        ' Step rule used throughout this function. ElmL is 1 when there is no
                        ' second bar number and 0.5 when bars alternate, and it is doubled when
                        ' bit 2 of STA's result is set. The step is then TekPit * ElmL * 10.
                        If Nag2 = 0 Then
                            ElmL = 1
                        Else
                            ElmL = 0.5
                        End If
                        If (STA(ns, SebanB, LNo, 0) And 2) = 2 Then
                            ElmL *= 2
                        End If
                        Xps = CInt(Xps - TekPit * ElmL * 10 / 2)
                    End If

                    ' Ds is the lower limit of the walk. For kk 1 it is derived from gAtu.Soku and
                    ' gKaburi.SokuUt; otherwise it is the start of the kk range. De is assigned
                    ' only here, when kk is 1, which is the only case in which it is read.
                    If kk = 1 Then
                        Ds = CInt((gAtu.Soku - (gKaburi.SokuUt + 0.01)) * 1000)
                        De = CInt((gKaburi.SokuSt + 0.01) * 1000)
                    Else
                        Ds = CInt(gBKI0.Z(kk).L(0) * 1000)
                    End If

                    ' With ENPtn 0 both the downward and the upward walk start exactly at the
                    ' midpoint.
                    Dist = Xps

                    ' AJ selects the bar number: 0 picks Nag1 and 1 picks Nag2. It flips after
                    ' every bar.
                    AJ = 0
                    SebanB = 0
                    ' The walk keeps emitting bars while Dist is at least Ds plus half a base
                    ' step. For example, with Ds = 1000 and TekPit = 25 the threshold is 1125. A
                    ' bar at 1130 is written, and the next one at 1005 stops the loop, so no
                    ' generated bar lands within half a step of the closing bar written at Ds.
                    Do Until Dist < Ds + TekPit * 10 / 2
                        SebanB = GetLYNum(Dist, X1, Y1, 1)
                        ' When the region reported by GetLYNum differs from the previous bar's
                        ' region, BasePitchCheck decides the outcome. A result of 0 keeps the old
                        ' region, so bar numbers and step stay unchanged. Any other result
                        ' restarts the alternation at Nag1.
                        If SebanB <> SebanE Then
                            If BasePitchCheck(Xps, Dist, CInt(TekPit * 10)) = 0 Then
                                SebanB = SebanE
                            Else
                                AJ = 0
                            End If
                        End If

                        Nag1 = HKK1(ns, SebanB, LNo, 0)
                        Nag2 = HKK2(ns, SebanB, LNo, 0)

                        ' Without a second bar number, AJ is forced to 0, so only Nag1 is used.
                        If Nag2 = 0 Then
                            AJ = 0
                        End If
                        If AJ = 0 Then
                            Nah = Nag1
                        Else
                            Nah = Nag2
                        End If

                        ' Opening line of a bar group. It writes "S" & BNo, the bar number, 0,
                        ' PCL(Nah) and 6, so PCL must have an entry at every index that HKK1 or
                        ' HKK2 can return.
                        Lostr = "DRAW-REINFORCES"
                        Ltstr = "S" & BNo
                        X2 = 0
                        Y2 = PCL(Nah)
                        Nag = 6
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Ltstr + Spstr)
                        Print(FNumCSV, (Nah).ToString + Spstr)
                        Print(FNumCSV, X2.ToString + Spstr)
                        Print(FNumCSV, Y2.ToString + Spstr)
                        PrintLine(FNumCSV, Nag)

                        ' Start point of the piece. For ns 1 it is the span start, which for jj 1
                        ' is computed from wFuHaba(0) and gKaburi.SokuSt. For ns 3 it is the
                        ' quarter point and for ns 5 the three-quarter point.
                        If ns = 1 Then

                            '壁間ピッチ小口
                            If jj = 1 Then
                                Kend = CInt((wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000)
                            Else
                                Kend = CInt(gTKI0.Z(jj).L(0) * 1000)
                            End If
                        ElseIf ns = 3 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                        Else
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                        End If

                        Lostr = "DRAW-REINFORCE"
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                        Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                        Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                        Print(FNumCSV, "0" + Spstr)      'Ｙ２
                        Print(FNumCSV, "0" + Spstr)   '引出寸法１
                        PrintLine(FNumCSV, "0") '引出寸法２

                        ' End point of the piece. ns 1 ends where ns 3 starts, and ns 3 ends where
                        ' ns 5 starts. The ns 5 end for the last jj is measured back from
                        ' frmMain.GetH(0) using wFuHaba(1).
                        If ns = 1 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                        ElseIf ns = 3 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                        Else
                            If jj = RNumA Then

                                '壁間ピッチ斜め目地側
                                Kend = CInt((frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000)
                            Else
                                Kend = CInt(gTKI0.Z(jj).L(1) * 1000)
                            End If
                        End If
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                        Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                        Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                        Print(FNumCSV, "0" + Spstr)      'Ｙ２
                        Print(FNumCSV, "0" + Spstr)   '引出寸法１
                        PrintLine(FNumCSV, "0") '引出寸法２

                        ' Closes the four-line group for this bar.
                        Lostr = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, Lostr)

                        ' The step is recomputed from this bar's Nag2 and STA, using SebanB after
                        ' a possible replacement by SebanE. For example, TekPit 12.5 with Nag2 = 0
                        ' and bit 2 clear gives a step of 125, and 250 when bit 2 is set.
                        If Nag2 = 0 Then
                            ElmL = 1
                        Else
                            ElmL = 0.5
                        End If
                        If (STA(ns, SebanB, LNo, 0) And 2) = 2 Then
                            ElmL *= 2
                        End If
                        ' With ElmL 0.5 the step can end in .5, and CInt then rounds the new Dist
                        ' to even.
                        Dist = CInt(Dist - TekPit * ElmL * 10)
                        If AJ = 0 Then
                            AJ = 1
                        Else
                            AJ = 0
                        End If

                        SebanE = SebanB
                    Loop

                    ' After the walk, one closing bar is always written at Ds for each ns, even
                    ' when the loop emitted nothing. Its region is forced to 2 and its bar number
                    ' comes from HKK1 only.
                    SebanB = 2
                    Dist = Ds
                    Nah = HKK1(ns, SebanB, LNo, 0)
                    Lostr = "DRAW-REINFORCES"
                    Ltstr = "S" & BNo
                    X2 = 0
                    Y2 = PCL(Nah)
                    Nag = 6
                    Print(FNumCSV, Lostr + Spstr)
                    Print(FNumCSV, Ltstr + Spstr)
                    Print(FNumCSV, (Nah).ToString + Spstr)
                    Print(FNumCSV, X2.ToString + Spstr)
                    Print(FNumCSV, Y2.ToString + Spstr)
                    PrintLine(FNumCSV, Nag)

                    If ns = 1 Then

                        '壁間ピッチ小口
                        If jj = 1 Then
                            Kend = CInt((wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000)
                        Else
                            Kend = CInt(gTKI0.Z(jj).L(0) * 1000)
                        End If
                    ElseIf ns = 3 Then
                        Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                    Else
                        Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                    End If

                    Lostr = "DRAW-REINFORCE"
                    Print(FNumCSV, Lostr + Spstr)
                    Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                    Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                    Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                    Print(FNumCSV, "0" + Spstr)      'Ｙ２
                    Print(FNumCSV, "0" + Spstr)   '引出寸法１
                    PrintLine(FNumCSV, "0") '引出寸法２

                    If ns = 1 Then
                        Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                    ElseIf ns = 3 Then
                        Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                    Else
                        If jj = RNumA Then

                            '壁間ピッチ斜め目地側
                            Kend = CInt((frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000)
                        Else
                            Kend = CInt(gTKI0.Z(jj).L(1) * 1000)
                        End If
                    End If
                    Print(FNumCSV, Lostr + Spstr)
                    Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                    Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                    Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                    Print(FNumCSV, "0" + Spstr)      'Ｙ２
                    Print(FNumCSV, "0" + Spstr)   '引出寸法１
                    PrintLine(FNumCSV, "0") '引出寸法２

                    Lostr = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, Lostr)

                    ' Only for LNoSt 51 and the first kk range, one more bar is written at De,
                    ' with the same forced region 2.
                    If LNoSt = 51 And kk = 1 Then
                        SebanB = 2
                        Dist = De
                        Nah = HKK1(ns, SebanB, LNo, 0)

                        Lostr = "DRAW-REINFORCES"
                        Ltstr = "S" & BNo
                        X2 = 0
                        Y2 = PCL(Nah)
                        Nag = 6
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Ltstr + Spstr)
                        Print(FNumCSV, (Nah).ToString + Spstr)
                        Print(FNumCSV, X2.ToString + Spstr)
                        Print(FNumCSV, Y2.ToString + Spstr)
                        PrintLine(FNumCSV, Nag)

                        If ns = 1 Then

                            '壁間ピッチ小口
                            If jj = 1 Then
                                Kend = CInt((wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000)
                            Else
                                Kend = CInt(gTKI0.Z(jj).L(0) * 1000)
                            End If
                        ElseIf ns = 3 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                        Else
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                        End If

                        Lostr = "DRAW-REINFORCE"
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                        Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                        Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                        Print(FNumCSV, "0" + Spstr)      'Ｙ２
                        Print(FNumCSV, "0" + Spstr)   '引出寸法１
                        PrintLine(FNumCSV, "0") '引出寸法２

                        If ns = 1 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                        ElseIf ns = 3 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                        Else
                            If jj = RNumA Then

                                '壁間ピッチ斜め目地側
                                Kend = CInt((frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000)
                            Else
                                Kend = CInt(gTKI0.Z(jj).L(1) * 1000)
                            End If
                        End If
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                        Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                        Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                        Print(FNumCSV, "0" + Spstr)      'Ｙ２
                        Print(FNumCSV, "0" + Spstr)   '引出寸法１
                        PrintLine(FNumCSV, "0") '引出寸法２

                        Lostr = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, Lostr)
                    End If

                    ns += 2

                Loop Until ns > 5

                ' Upward walk. It mirrors the downward one, moving toward the upper end of the kk
                ' range for ns2 = 1, 3 and 5.
                Dim ns2 As Integer = 1
                Do

                    Xps = CInt((gBKI0.Z(kk).L(0) + (gBKI0.Z(kk).L(1) - gBKI0.Z(kk).L(0)) / 2) * 1000)

                    ' With ENPtn 0 the flag stays 0, so the first upward bar at the midpoint is
                    ' skipped; the downward walk already wrote it. ENPtn values other than 0 and 1
                    ' also leave the flag at 0 and Xps unshifted.
                    Dim ShuuryouFlg As Integer = 0
                    If ENPtn = 0 Then
                        ShuuryouFlg = 0
                    ElseIf ENPtn = 1 Then
                        SebanB = GetLYNum(Xps, X1, Y1, 1)
                        Nag1 = HKK1(ns2, SebanB, LNo, 0)
                        Nag2 = HKK2(ns2, SebanB, LNo, 0)

                        If Nag2 = 0 Then
                            ElmL = 1
                        Else
                            ElmL = 0.5
                        End If
                        If (STA(ns2, SebanB, LNo, 0) And 2) = 2 Then
                            ElmL *= 2
                        End If
                        ' Shifting up by half a step makes the two walks straddle the midpoint.
                        ' The downward walk starts at Xps - h and the upward walk at Xps + h, one
                        ' full step apart, so both first bars are written.
                        Xps = CInt(Xps + TekPit * ElmL * 10 / 2)
                        ShuuryouFlg = 1
                    End If

                    ' For the last kk range, Ds and De are derived from frmMain.GetH(1). Otherwise
                    ' Ds is the end of the kk range and De is not read.
                    If kk = RNum1 Then
                        Ds = CInt((frmMain.GetH(1) - gAtu.Soku + (gKaburi.SokuUt + 0.01)) * 1000)
                        De = CInt((frmMain.GetH(1) - (gKaburi.SokuSt + 0.01)) * 1000)
                    Else
                        Ds = CInt(gBKI0.Z(kk).L(1) * 1000)
                    End If

                    Dist = Xps

                    AJ = 0
                    SebanB = 0
                    ' Mirrored stopping rule: bars are emitted while Dist stays at or below Ds
                    ' minus half a base step.
                    Do Until Dist > Ds - TekPit * 10 / 2
                        SebanB = GetLYNum(Dist, X1, Y1, 1)
                        If SebanB <> SebanE Then
                            If BasePitchCheck(Xps, Dist, CInt(TekPit * 10)) = 0 Then
                                SebanB = SebanE
                            Else
                                AJ = 0
                            End If
                        End If

                        Nag1 = HKK1(ns2, SebanB, LNo, 0)
                        Nag2 = HKK2(ns2, SebanB, LNo, 0)

                        If Nag2 = 0 Then
                            AJ = 0
                        End If
                        If AJ = 0 Then
                            Nah = Nag1
                        Else
                            Nah = Nag2
                        End If

                        ' Output is gated only for the very first iteration of each ns2 pass, and
                        ' only when ENPtn is not 1.
                        If (ShuuryouFlg <> 0) Then

                            Lostr = "DRAW-REINFORCES"
                            Ltstr = "S" & BNo
                            X2 = 0
                            Y2 = PCL(Nah)
                            Nag = 6
                            Print(FNumCSV, Lostr + Spstr)
                            Print(FNumCSV, Ltstr + Spstr)
                            Print(FNumCSV, (Nah).ToString + Spstr)
                            Print(FNumCSV, X2.ToString + Spstr)
                            Print(FNumCSV, Y2.ToString + Spstr)
                            PrintLine(FNumCSV, Nag)

                            If ns2 = 1 Then

                                '壁間ピッチ小口
                                If jj = 1 Then
                                    Kend = CInt((wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000)
                                Else
                                    Kend = CInt(gTKI0.Z(jj).L(0) * 1000)
                                End If
                            ElseIf ns2 = 3 Then
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                            Else
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                            End If

                            Lostr = "DRAW-REINFORCE"
                            Print(FNumCSV, Lostr + Spstr)
                            Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                            Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                            Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                            Print(FNumCSV, "0" + Spstr)      'Ｙ２
                            Print(FNumCSV, "0" + Spstr)   '引出寸法１
                            PrintLine(FNumCSV, "0") '引出寸法２

                            If ns2 = 1 Then
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                            ElseIf ns2 = 3 Then
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                            Else
                                If jj = RNumA Then

                                    '壁間ピッチ斜め目地側
                                    Kend = CInt((frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000)
                                Else
                                    Kend = CInt(gTKI0.Z(jj).L(1) * 1000)
                                End If
                            End If
                            Print(FNumCSV, Lostr + Spstr)
                            Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                            Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                            Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                            Print(FNumCSV, "0" + Spstr)      'Ｙ２
                            Print(FNumCSV, "0" + Spstr)   '引出寸法１
                            PrintLine(FNumCSV, "0") '引出寸法２

                            Lostr = "DRAW-REINFORCEE"
                            PrintLine(FNumCSV, Lostr)

                        End If

                        ' After the first iteration every later bar is written.
                        ShuuryouFlg = 1

                        If Nag2 = 0 Then
                            ElmL = 1
                        Else
                            ElmL = 0.5
                        End If
                        If (STA(ns2, SebanB, LNo, 0) And 2) = 2 Then
                            ElmL *= 2
                        End If
                        ' Same step rule as the downward walk, but Dist increases.
                        Dist = CInt(Dist + TekPit * ElmL * 10)

                        If AJ = 0 Then
                            AJ = 1
                        Else
                            AJ = 0
                        End If

                        SebanE = SebanB
                    Loop

                    ' The closing bar at Ds is added only for the last kk range. Each lower kk
                    ' range already writes one at its own start in the downward walk.
                    If kk = RNum1 Then

                        SebanB = 2
                        Dist = Ds
                        Nah = HKK1(ns2, SebanB, LNo, 0)

                        Lostr = "DRAW-REINFORCES"
                        Ltstr = "S" & BNo
                        X2 = 0
                        Y2 = PCL(Nah)
                        Nag = 6
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Ltstr + Spstr)
                        Print(FNumCSV, (Nah).ToString + Spstr)
                        Print(FNumCSV, X2.ToString + Spstr)
                        Print(FNumCSV, Y2.ToString + Spstr)
                        PrintLine(FNumCSV, Nag)

                        If ns2 = 1 Then

                            '壁間ピッチ小口
                            If jj = 1 Then
                                Kend = CInt((wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000)
                            Else
                                Kend = CInt(gTKI0.Z(jj).L(0) * 1000)
                            End If
                        ElseIf ns2 = 3 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                        Else
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                        End If

                        Lostr = "DRAW-REINFORCE"
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                        Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                        Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                        Print(FNumCSV, "0" + Spstr)      'Ｙ２
                        Print(FNumCSV, "0" + Spstr)   '引出寸法１
                        PrintLine(FNumCSV, "0") '引出寸法２

                        If ns2 = 1 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                        ElseIf ns2 = 3 Then
                            Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                        Else
                            If jj = RNumA Then

                                '壁間ピッチ斜め目地側
                                Kend = CInt((frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000)
                            Else
                                Kend = CInt(gTKI0.Z(jj).L(1) * 1000)
                            End If
                        End If
                        Print(FNumCSV, Lostr + Spstr)
                        Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                        Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                        Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                        Print(FNumCSV, "0" + Spstr)      'Ｙ２
                        Print(FNumCSV, "0" + Spstr)   '引出寸法１
                        PrintLine(FNumCSV, "0") '引出寸法２

                        Lostr = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, Lostr)

                        ' For LNoSt 51, one extra bar is written at De near the upper end of the
                        ' last range, matching the one added at the lower end for kk 1.
                        If LNoSt = 51 Then
                            SebanB = 2
                            Dist = De
                            Nah = HKK1(ns2, SebanB, LNo, 0)

                            Lostr = "DRAW-REINFORCES"
                            Ltstr = "S" & BNo
                            X2 = 0
                            Y2 = PCL(Nah)
                            Nag = 6
                            Print(FNumCSV, Lostr + Spstr)
                            Print(FNumCSV, Ltstr + Spstr)
                            Print(FNumCSV, (Nah).ToString + Spstr)
                            Print(FNumCSV, X2.ToString + Spstr)
                            Print(FNumCSV, Y2.ToString + Spstr)
                            PrintLine(FNumCSV, Nag)

                            If ns2 = 1 Then

                                '壁間ピッチ小口
                                If jj = 1 Then
                                    Kend = CInt((wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000)
                                Else
                                    Kend = CInt(gTKI0.Z(jj).L(0) * 1000)
                                End If
                            ElseIf ns2 = 3 Then
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                            Else
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                            End If

                            Lostr = "DRAW-REINFORCE"
                            Print(FNumCSV, Lostr + Spstr)
                            Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                            Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                            Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                            Print(FNumCSV, "0" + Spstr)      'Ｙ２
                            Print(FNumCSV, "0" + Spstr)   '引出寸法１
                            PrintLine(FNumCSV, "0") '引出寸法２

                            If ns2 = 1 Then
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp / 4) * 1000)
                            ElseIf ns2 = 3 Then
                                Kend = CInt((gTKI0.Z(jj).L(0) + Ltyp * 3 / 4) * 1000)
                            Else
                                If jj = RNumA Then

                                    '壁間ピッチ斜め目地側
                                    Kend = CInt((frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000)
                                Else
                                    Kend = CInt(gTKI0.Z(jj).L(1) * 1000)
                                End If
                            End If
                            Print(FNumCSV, Lostr + Spstr)
                            Print(FNumCSV, Kend.ToString + Spstr)         'Ｘ１
                            Print(FNumCSV, Dist.ToString + Spstr)         'Ｙ１
                            Print(FNumCSV, kaburiR.ToString + Spstr)         'Ｘ２
                            Print(FNumCSV, "0" + Spstr)      'Ｙ２
                            Print(FNumCSV, "0" + Spstr)   '引出寸法１
                            PrintLine(FNumCSV, "0") '引出寸法２

                            Lostr = "DRAW-REINFORCEE"
                            PrintLine(FNumCSV, Lostr)
                        End If

                    End If

                    ns2 += 2

                Loop Until ns2 > 5

            Next

        Next

        ' The function always returns 0; it reports no failure through its result.
        Return 0
    End Function

End Module
