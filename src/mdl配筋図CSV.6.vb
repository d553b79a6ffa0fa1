' Writes the lower or upper layer of the base slab's 法平 bars to an already open CSV file as
' drawing records. The output is one LAYER record, then, for each bar, a DRAW-REINFORCES header,
' two DRAW-REINFORCE end points and a DRAW-REINFORCEE closer. Bar positions along the main
' direction come from the gTKI0 segments, and positions across come from the gBKI0 segments, each
' cut into three pieces. Bar numbers come from HKK1 and HKK2 for the element that GetLXNumTei
' finds at each position, and the spacing comes from TekPit, changed by a factor that depends on
' HKK2 and on bit 2 of STA. Within each gTKI0 segment the bars are walked outward from the
' midpoint, first leftward and then rightward, and extra edge bars are added in the first and last
' segments.
Partial Module mdl配筋図CSV
    ''' <summary>
    ''' Returns 0 on every path. LNoSt = 54 draws the lower layer, and any other value is replaced
    ''' by 53 and draws the upper layer. BNo names the bar set on every header as "S" &amp; BNo.
    ''' With ENPtn = 1 the first bar of each walk sits half a spacing off the segment midpoint; with
    ''' the default 0 a bar sits on the midpoint itself.
    ''' </summary>
    Function CSV底版法平(ByVal FNumCSV As Integer, ByVal LNoSt As Integer, ByVal wFuHaba() As Double, ByVal PCL() As Integer, ByVal BNo As Integer, Optional ByVal ENPtn As Integer = 0) As Integer
        Dim LNo As Integer
        Dim sType As String = "" '描画タイプ
        Dim sName As String = "" '鉄筋名
        Dim sCom As String = "" 'コメント
        ' Separator put after every field written with Print; the last field of each record goes
        ' out through PrintLine instead, so records end without a trailing comma.
        Dim i_ As String = "," 'カンマ
        Dim dSX As Double '開始位置(mm)
        Dim dEX As Double '終了位置(mm)
        Dim iX, iSX, iEX, iY As Integer '座標(mm)
        Dim j As Integer
        Dim iPos As Integer '配力筋の鉄筋位置

        Dim RNGENS As Integer '要素番号（0～400）
        Dim PNo As Integer '鉄筋番号（1～）

        ' Used only in the rightward walk: 0 means the first position is skipped because the
        ' leftward walk already wrote a bar there; 1 means every position is written.
        Dim Chk As Integer
        ' Flips between 0 and 1 on each step, so that where HKK2 gives a second bar number,
        ' neighbouring bars alternate between the HKK1 and HKK2 numbers, starting with HKK1.
        Dim Chk_BK As Integer

        Dim dMe, dUt, dKaburi As Integer
        Dim wBhi As Double

        ' iz1 is the spacing factor (1 for single bars, 0.5 for paired bars, doubled when STA bit
        ' 2 is set); iBK0 is the element at the current bar and iBK1 is the element at the
        ' previous bar.
        Dim ii, ix1 As Integer
        Dim iz1 As Double
        Dim LNo1, Kap1 As Integer
        Dim iK As Integer
        Dim iBK0, iBK1 As Integer

        ' iY is the fixed height of every bar record from this call, scaled by 1000 and rounded on
        ' assignment to Integer. For example, TeiDn = 0.07 with 底配筋順Sw = 1 gives (0.07 + 0.03) *
        ' 1000 = 100; with any other switch value the 0.01 offset gives 80.
        iY = 0
        If (LNoSt = 54) Then
            sCom = "底版法平筋－下側"
            If (底配筋順Sw = 1) Then
                iY = (gKaburi.TeiDn + 0.03) * 1000
            Else
                iY = (gKaburi.TeiDn + 0.01) * 1000
            End If
        Else
            ' LNoSt is forced to 53 here, so the later tests for LNoSt = 53 that add the extra iEX
            ' edge bars hold for every upper-layer call.
            LNoSt = 53
            sCom = "底版法平筋－上側"
            If (底配筋順Sw = 1) Then
                ' The upper layer is measured down from the slab thickness. For example, Tei = 0.8
                ' and TeiUp = 0.07 with the switch at 1 gives (0.8 - 0.10) * 1000 = 700.
                iY = (gAtu.Tei - (gKaburi.TeiUp + 0.03)) * 1000
            Else
                iY = (gAtu.Tei - (gKaburi.TeiUp + 0.01)) * 1000
            End If
        End If

        ' The LAYER record carries the side's comment text, padded with empty fields.
        sType = "LAYER"
        Print(FNumCSV, sType & i_)
        PrintLine(FNumCSV, sCom & ",,,,,,,,,,,,,,,,,,,")

        ' Each gTKI0 segment uses its own element number, spaced 4 apart. For example, on the
        ' lower side LNo = 3 gives 54 + 2 * 4 = 62. That number is then passed to HKK1, HKK2 and
        ' STA.
        For LNo = 1 To RNumA
            RNGENS = (LNoSt + (LNo - 1) * 4) '主鉄筋
            For ii = 1 To RNum1
                ' dSX and dEX, the scaled ends of segment LNo, are the range that GetLXNumTei
                ' searches for each bar position.
                dSX = gTKI0.Z(LNo).L(0) * 1000
                dEX = gTKI0.Z(LNo).L(1) * 1000
                ' iBK1 starts at 0 for each ii and then carries over through all three iK pieces
                ' and both walks, so the first element comparison in a walk may be against the
                ' previous walk's last element.
                iBK0 = 0
                iBK1 = 0
                ' wBhi is the unscaled width of cross segment ii. The three iK pieces split it at
                ' its quarter and three-quarter points.
                wBhi = (gBKI0.Z(ii).L(1) - gBKI0.Z(ii).L(0))
                ' iK = 1 draws from the segment start to the quarter point, iK = 2 from the
                ' quarter to the three-quarter point, and iK = 3 from there to the segment end.
                ' The two end pieces pass index 3 to HKK1, HKK2 and STA, and the middle piece
                ' passes index 1.
                For iK = 1 To 3
                    If (iK = 1) Then
                        ix1 = 3
                    ElseIf (iK = 2) Then
                        ix1 = 1
                    Else
                        ix1 = 3
                    End If

                    ' Midpoint of segment LNo, scaled. For example, L(0) = 2.0 and L(1) = 6.0 give
                    ' 4000.
                    iX = (gTKI0.Z(LNo).L(0) + (gTKI0.Z(LNo).L(1) - gTKI0.Z(LNo).L(0)) / 2) * 1000
                    ' With ENPtn = 1 the leftward walk starts half a spacing left of the midpoint.
                    ' For example, TekPit = 25 with a nonzero HKK2 gives iz1 = 0.5, so iX = 4000 -
                    ' 25 * 0.5 * 10 / 2 = 3937.5, stored as 3938.
                    If (ENPtn = 1) Then
                        iBK0 = GetLXNumTei(iX, dSX, dEX, 4)
                        LNo1 = HKK1(iBK0, ix1, RNGENS, 0)
                        Kap1 = HKK2(iBK0, ix1, RNGENS, 0)

                        If (Kap1 = 0) Then
                            iz1 = 1   '主筋（単筋として、配置）
                        Else
                            iz1 = 0.5 '主筋（複筋として、配置）
                        End If
                        If ((STA(iBK0, ix1, RNGENS, 0) And 2) = 2) Then
                            iz1 = iz1 * 2
                        End If
                        iX = iX - (TekPit * iz1 * 10 / 2)
                    End If
                    ' The walk limit for the first segment is derived from wFuHaba(0), gAtu.Mae
                    ' and the side cover. iEX, the other edge found from SokuSt, is set only here
                    ' and in the last-segment branch, and it is read only under those same LNo
                    ' conditions.
                    If (LNo = 1) Then
                        iSX = (wFuHaba(0) + gAtu.Mae - (gKaburi.SokuUt + 0.01)) * 1000
                        iEX = (wFuHaba(0) + (gKaburi.SokuSt + 0.01)) * 1000
                    Else
                        iSX = gTKI0.Z(LNo).L(0) * 1000
                    End If
                    ' Leftward walk. Each pass writes one bar at position j and then moves j left
                    ' by the spacing of the element just used.
                    j = iX
                    Chk_BK = 0
                    iBK0 = 0
                    ' The walk stops once j falls more than half a base spacing past the limit.
                    ' For example, with iX = 5000, iSX = 1000 and TekPit = 25 (step 250), bars go
                    ' at 5000 down to 1250, and 1000 stops the walk because it is below 1125. This
                    ' keeps the spacing-driven bars from coming closer than half a spacing to the
                    ' boundary bar written after the loop.
                    Do Until j < iSX + TekPit * 10 / 2
                        iBK0 = GetLXNumTei(j, dSX, dEX, 4)
                        ' When the position moves into another element, BasePitchCheck returning 0
                        ' keeps the previous element for this bar. Any other result accepts the
                        ' new element and restarts the alternation at the HKK1 number.
                        If (iBK0 <> iBK1) Then '配筋要素アドレスヵ?
                            If (BasePitchCheck(iX, j, CInt(TekPit * 10)) = 0) Then
                                iBK0 = iBK1
                            Else
                                Chk_BK = 0
                            End If
                        End If
                        LNo1 = HKK1(iBK0, ix1, RNGENS, 0)
                        Kap1 = HKK2(iBK0, ix1, RNGENS, 0)
                        ' Without a second bar number the alternation is cancelled, so PNo falls
                        ' back to the HKK1 number.
                        If (Kap1 = 0) Then
                            Chk_BK = 0
                        End If
                        If (Chk_BK = 0) Then
                            PNo = LNo1
                        Else
                            PNo = Kap1
                        End If

                        ' Header record fields: the type, the set name, the bar number, a 0, the
                        ' PCL entry for the bar number, and the constant 6.
                        sType = "DRAW-REINFORCES"
                        sName = "S" & BNo 'BNo All STEEL
                        dMe = 0
                        ' PCL is indexed directly by the bar number, so every number that HKK1 or
                        ' HKK2 can return here must be a valid index of PCL.
                        dUt = PCL(PNo)
                        dKaburi = 6

                        Print(FNumCSV, sType & i_) 'Type
                        Print(FNumCSV, sName & i_) 'Name
                        Print(FNumCSV, PNo & i_) 'PNo
                        Print(FNumCSV, dMe & i_)
                        Print(FNumCSV, dUt & i_)
                        PrintLine(FNumCSV, dKaburi)

                        ' Start of the bar across the slab. The first cross segment starts at
                        ' SokuSt + 0.03 from the edge instead of at its own start, but only for
                        ' the iK = 1 piece.
                        If (iK = 1) Then
                            If (ii = 1) Then
                                iPos = (gKaburi.SokuSt + 0.03) * 1000
                            Else
                                iPos = gBKI0.Z(ii).L(0) * 1000
                            End If
                        Else
                            If (iK = 2) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                            Else
                                iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                            End If
                        End If
                        ' Point record fields: the main-direction position j, the cross position
                        ' iPos, the height iY, then three zeros. Two of these records make one
                        ' straight bar.
                        sType = "DRAW-REINFORCE"
                        Print(FNumCSV, sType & i_)    'Type
                        Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                        Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                        Print(FNumCSV, iY & i_)
                        Print(FNumCSV, "0" & i_)
                        Print(FNumCSV, "0" & i_)
                        PrintLine(FNumCSV, "0")

                        ' End of the bar across the slab. The last cross segment ends at GetH(1)
                        ' minus SokuSt + 0.03 instead of at its own end, but only for the iK = 3
                        ' piece.
                        If (iK = 1) Then
                            iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                        Else
                            If (iK = 2) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                            Else
                                If (ii = RNum1) Then
                                    iPos = (frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000
                                Else
                                    iPos = (gBKI0.Z(ii).L(1)) * 1000
                                End If
                            End If
                        End If
                        Print(FNumCSV, sType & i_)    'Type
                        Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                        Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                        Print(FNumCSV, iY & i_)
                        Print(FNumCSV, "0" & i_)
                        Print(FNumCSV, "0" & i_)
                        PrintLine(FNumCSV, "0")
                        ' DRAW-REINFORCEE closes the bar opened by the preceding header.
                        sType = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, sType)
                        ' The spacing factor is taken again from the element of the bar just
                        ' written, so the step can change when the walk moves from one element to
                        ' another.
                        If (Kap1 = 0) Then
                            iz1 = 1   '主筋（単筋として、配置）
                        Else
                            iz1 = 0.5 '主筋（複筋として、配置）
                        End If
                        If ((STA(iBK0, ix1, RNGENS, 0) And 2) = 2) Then
                            iz1 = iz1 * 2
                        End If
                        ' For example, TekPit = 25 gives a step of 250 for single bars, 125 for
                        ' paired bars, and 250 for paired bars with STA bit 2 set.
                        j = j - TekPit * iz1 * 10
                        If (Chk_BK = 0) Then
                            Chk_BK = 1
                        Else
                            Chk_BK = 0
                        End If
                        ' Remembers this bar's element for the element-change test on the next
                        ' pass.
                        iBK1 = iBK0
                    Loop
                    ' One boundary bar is always written at iSX, using the HKK1 number. For LNo >
                    ' 1 it is the only bar at the joint with the previous segment, because that
                    ' segment's rightward walk stops half a spacing short of its end and writes no
                    ' boundary bar.
                    j = iSX
                    iBK0 = GetLXNumTei(j, dSX, dEX, 4) '配筋要素アドレス

                    PNo = HKK1(iBK0, ix1, RNGENS, 0)

                    sType = "DRAW-REINFORCES"
                    sName = "S" & BNo
                    dMe = 0
                    dUt = PCL(PNo)
                    dKaburi = 6
                    Print(FNumCSV, sType & i_) 'Type
                    Print(FNumCSV, sName & i_) 'Name
                    Print(FNumCSV, PNo & i_) 'PNo
                    Print(FNumCSV, dMe & i_)
                    Print(FNumCSV, dUt & i_)
                    PrintLine(FNumCSV, dKaburi)

                    If (iK = 1) Then
                        If (ii = 1) Then
                            iPos = (gKaburi.SokuSt + 0.03) * 1000
                        Else
                            iPos = gBKI0.Z(ii).L(0) * 1000
                        End If
                    Else
                        If (iK = 2) Then
                            iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                        Else
                            iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                        End If
                    End If
                    sType = "DRAW-REINFORCE"
                    Print(FNumCSV, sType & i_)    'Type
                    Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                    Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                    Print(FNumCSV, iY & i_)
                    Print(FNumCSV, "0" & i_)
                    Print(FNumCSV, "0" & i_)
                    PrintLine(FNumCSV, "0")
                    If (iK = 1) Then
                        iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                    Else
                        If (iK = 2) Then
                            iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                        Else
                            If (ii = RNum1) Then
                                iPos = (frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000
                            Else
                                iPos = (gBKI0.Z(ii).L(1)) * 1000
                            End If
                        End If
                    End If
                    Print(FNumCSV, sType & i_)    'Type
                    Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                    Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                    Print(FNumCSV, iY & i_)
                    Print(FNumCSV, "0" & i_)
                    Print(FNumCSV, "0" & i_)
                    PrintLine(FNumCSV, "0")
                    sType = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, sType)

                    ' On the upper side only, the first segment also gets a bar at its outer edge,
                    ' iEX, using the HKK1 number.
                    If (LNoSt = 53) And (LNo = 1) Then '上側
                        j = iEX
                        iBK0 = GetLXNumTei(j, dSX, dEX, 4) '配筋要素アドレス
                        PNo = HKK1(iBK0, ix1, RNGENS, 0)    'BNo All STEEL
                        sType = "DRAW-REINFORCES"
                        sName = "S" & BNo
                        dMe = 0
                        dUt = PCL(PNo)
                        dKaburi = 6
                        Print(FNumCSV, sType & i_) 'Type
                        Print(FNumCSV, sName & i_) 'Name
                        Print(FNumCSV, PNo & i_) 'PNo
                        Print(FNumCSV, dMe & i_)
                        Print(FNumCSV, dUt & i_)
                        PrintLine(FNumCSV, dKaburi)

                        If (iK = 1) Then
                            If (ii = 1) Then
                                iPos = (gKaburi.SokuSt + 0.03) * 1000
                            Else
                                iPos = gBKI0.Z(ii).L(0) * 1000
                            End If
                        Else
                            If (iK = 2) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                            Else
                                iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                            End If
                        End If
                        sType = "DRAW-REINFORCE"
                        Print(FNumCSV, sType & i_)    'Type
                        Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                        Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                        Print(FNumCSV, iY & i_)
                        Print(FNumCSV, "0" & i_)
                        Print(FNumCSV, "0" & i_)
                        PrintLine(FNumCSV, "0")
                        If (iK = 1) Then
                            iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                        Else
                            If (iK = 2) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                            Else
                                If (ii = RNum1) Then
                                    iPos = (frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000
                                Else
                                    iPos = (gBKI0.Z(ii).L(1)) * 1000
                                End If
                            End If
                        End If
                        Print(FNumCSV, sType & i_)    'Type
                        Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                        Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                        Print(FNumCSV, iY & i_)
                        Print(FNumCSV, "0" & i_)
                        Print(FNumCSV, "0" & i_)
                        PrintLine(FNumCSV, "0")
                        sType = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, sType)
                    End If

                    ' iX is recomputed because the ENPtn shift above moved it left of the
                    ' midpoint.
                    iX = (gTKI0.Z(LNo).L(0) + (gTKI0.Z(LNo).L(1) - gTKI0.Z(LNo).L(0)) / 2) * 1000

                    ' With ENPtn = 0 the rightward walk starts on the midpoint bar already written
                    ' by the leftward walk, so its first pass writes nothing. With ENPtn = 1 it
                    ' starts half a spacing to the right, and that first bar is written.
                    Chk = 0
                    If (ENPtn = 0) Then
                        Chk = 0
                    ElseIf (ENPtn = 1) Then
                        iBK0 = GetLXNumTei(iX, dSX, dEX, 4)
                        LNo1 = HKK1(iBK0, ix1, RNGENS, 0)
                        Kap1 = HKK2(iBK0, ix1, RNGENS, 0)

                        If (Kap1 = 0) Then
                            iz1 = 1   '主筋（単筋として、配置）
                        Else
                            iz1 = 0.5 '主筋（複筋として、配置）
                        End If
                        If ((STA(iBK0, ix1, RNGENS, 0) And 2) = 2) Then
                            iz1 = iz1 * 2
                        End If
                        iX = iX + (TekPit * iz1 * 10 / 2)
                        Chk = 1
                    End If
                    ' For the last segment the limit is measured back from GetH(0) using
                    ' wFuHaba(1), gAtu.Kou and the side cover. For other segments the limit is the
                    ' segment's own end.
                    If (LNo = RNumA) Then
                        iSX = (frmMain.GetH(0) - (wFuHaba(1) + gAtu.Kou) + (gKaburi.SokuUt + 0.01)) * 1000
                        iEX = (frmMain.GetH(0) - wFuHaba(1) - (gKaburi.SokuSt + 0.01)) * 1000
                    Else
                        iSX = (gTKI0.Z(LNo).L(1)) * 1000
                    End If

                    j = iX
                    Chk_BK = 0
                    iBK0 = 0
                    ' This mirrors the leftward stop test. For example, with iSX = 9000 and a step
                    ' of 250, bars continue up to 8750, and 9000 stops the walk because it is
                    ' beyond 8875.
                    Do Until j > iSX - TekPit * 10 / 2
                        iBK0 = GetLXNumTei(j, dSX, dEX, 4)
                        If (iBK0 <> iBK1) Then '配筋要素アドレスヵ?
                            If (BasePitchCheck(iX, j, CInt(TekPit * 10)) = 0) Then
                                iBK0 = iBK1
                            Else
                                Chk_BK = 0
                            End If
                        End If
                        LNo1 = HKK1(iBK0, ix1, RNGENS, 0)
                        Kap1 = HKK2(iBK0, ix1, RNGENS, 0)
                        If (Kap1 = 0) Then
                            Chk_BK = 0
                        End If
                        If (Chk_BK = 0) Then
                            PNo = LNo1
                        Else
                            PNo = Kap1
                        End If

                        ' The element lookup, the number choice and the stepping still run on the
                        ' skipped first pass, so the alternation and iBK1 advance as if a bar had
                        ' been written.
                        If (Chk <> 0) Then
                            sType = "DRAW-REINFORCES"
                            sName = "S" & BNo 'BNo All STEEL
                            dMe = 0

                            dUt = PCL(PNo)
                            dKaburi = 6
                            Print(FNumCSV, sType & i_) 'Type
                            Print(FNumCSV, sName & i_) 'Name
                            Print(FNumCSV, PNo & i_) 'PNo
                            Print(FNumCSV, dMe & i_)
                            Print(FNumCSV, dUt & i_)
                            PrintLine(FNumCSV, dKaburi)

                            If (iK = 1) Then
                                If (ii = 1) Then
                                    iPos = (gKaburi.SokuSt + 0.03) * 1000
                                Else
                                    iPos = gBKI0.Z(ii).L(0) * 1000
                                End If
                            Else
                                If (iK = 2) Then
                                    iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                                Else
                                    iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                                End If
                            End If
                            sType = "DRAW-REINFORCE"
                            Print(FNumCSV, sType & i_)    'Type
                            Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                            Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                            Print(FNumCSV, iY & i_)
                            Print(FNumCSV, "0" & i_)
                            Print(FNumCSV, "0" & i_)
                            PrintLine(FNumCSV, "0")
                            If (iK = 1) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                            Else
                                If (iK = 2) Then
                                    iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                                Else
                                    If (ii = RNum1) Then
                                        iPos = (frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000
                                    Else
                                        iPos = (gBKI0.Z(ii).L(1)) * 1000
                                    End If
                                End If
                            End If
                            Print(FNumCSV, sType & i_)    'Type
                            Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                            Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                            Print(FNumCSV, iY & i_)
                            Print(FNumCSV, "0" & i_)
                            Print(FNumCSV, "0" & i_)
                            PrintLine(FNumCSV, "0")
                            sType = "DRAW-REINFORCEE"
                            PrintLine(FNumCSV, sType)
                        End If
                        ' Every pass after the first writes its bar, whatever ENPtn is.
                        Chk = 1
                        If (Kap1 = 0) Then
                            iz1 = 1   '主筋（単筋として、配置）
                        Else
                            iz1 = 0.5 '主筋（複筋として、配置）
                        End If
                        If ((STA(iBK0, ix1, RNGENS, 0) And 2) = 2) Then
                            iz1 = iz1 * 2
                        End If

                        j = j + TekPit * iz1 * 10
                        If (Chk_BK = 0) Then
                            Chk_BK = 1
                        Else
                            Chk_BK = 0
                        End If
                        iBK1 = iBK0
                    Loop

                    If (LNo = RNumA) Then
                        j = iSX
                        iBK0 = GetLXNumTei(j, dSX, dEX, 4) '配筋要素アドレス
                        PNo = HKK1(iBK0, ix1, RNGENS, 0)

                        sType = "DRAW-REINFORCES"
                        sName = "S" & BNo 'BNo All STEEL
                        dMe = 0
                        dUt = PCL(PNo)
                        dKaburi = 6
                        Print(FNumCSV, sType & i_) 'Type
                        Print(FNumCSV, sName & i_) 'Name
                        Print(FNumCSV, PNo & i_) 'PNo
                        Print(FNumCSV, dMe & i_)
                        Print(FNumCSV, dUt & i_)
                        PrintLine(FNumCSV, dKaburi)

                        If (iK = 1) Then
                            If (ii = 1) Then
                                iPos = (gKaburi.SokuSt + 0.03) * 1000
                            Else
                                iPos = gBKI0.Z(ii).L(0) * 1000
                            End If
                        Else
                            If (iK = 2) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                            Else
                                iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                            End If
                        End If
                        sType = "DRAW-REINFORCE"
                        Print(FNumCSV, sType & i_)    'Type
                        Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                        Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                        Print(FNumCSV, iY & i_)
                        Print(FNumCSV, "0" & i_)
                        Print(FNumCSV, "0" & i_)
                        PrintLine(FNumCSV, "0")
                        If (iK = 1) Then
                            iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                        Else
                            If (iK = 2) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                            Else
                                If (ii = RNum1) Then
                                    iPos = (frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000
                                Else
                                    iPos = (gBKI0.Z(ii).L(1)) * 1000
                                End If
                            End If
                        End If
                        Print(FNumCSV, sType & i_)    'Type
                        Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                        Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                        Print(FNumCSV, iY & i_)
                        Print(FNumCSV, "0" & i_)
                        Print(FNumCSV, "0" & i_)
                        PrintLine(FNumCSV, "0")
                        sType = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, sType)

                        If (LNoSt = 53) Then
                            j = iEX
                            iBK0 = GetLXNumTei(j, dSX, dEX, 4) '配筋要素アドレス
                            PNo = HKK1(iBK0, ix1, RNGENS, 0)

                            sType = "DRAW-REINFORCES"
                            sName = "S" & BNo 'BNo All STEEL
                            dMe = 0
                            dUt = PCL(PNo)
                            dKaburi = 6
                            Print(FNumCSV, sType & i_) 'Type
                            Print(FNumCSV, sName & i_) 'Name
                            Print(FNumCSV, PNo & i_) 'PNo
                            Print(FNumCSV, dMe & i_)
                            Print(FNumCSV, dUt & i_)
                            PrintLine(FNumCSV, dKaburi)

                            If (iK = 1) Then
                                If (ii = 1) Then
                                    iPos = (gKaburi.SokuSt + 0.03) * 1000
                                Else
                                    iPos = gBKI0.Z(ii).L(0) * 1000
                                End If
                            Else
                                If (iK = 2) Then
                                    iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                                Else
                                    iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                                End If
                            End If
                            sType = "DRAW-REINFORCE"
                            Print(FNumCSV, sType & i_)    'Type
                            Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                            Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                            Print(FNumCSV, iY & i_)
                            Print(FNumCSV, "0" & i_)
                            Print(FNumCSV, "0" & i_)
                            PrintLine(FNumCSV, "0")
                            If (iK = 1) Then
                                iPos = (gBKI0.Z(ii).L(0) + wBhi / 4) * 1000
                            Else
                                If (iK = 2) Then
                                    iPos = (gBKI0.Z(ii).L(0) + wBhi * 3 / 4) * 1000
                                Else
                                    If (ii = RNum1) Then
                                        iPos = (frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000
                                    Else
                                        iPos = (gBKI0.Z(ii).L(1)) * 1000
                                    End If
                                End If
                            End If
                            Print(FNumCSV, sType & i_)    'Type
                            Print(FNumCSV, j & i_)        '主筋の鉄筋位置
                            Print(FNumCSV, iPos & i_)     '配力筋の鉄筋位置
                            Print(FNumCSV, iY & i_)
                            Print(FNumCSV, "0" & i_)
                            Print(FNumCSV, "0" & i_)
                            PrintLine(FNumCSV, "0")
                            sType = "DRAW-REINFORCEE"
                            PrintLine(FNumCSV, sType)
                        End If
                    End If
                Next iK
            Next ii
        Next LNo
        ' Nothing is checked or failed along the way, so the result is 0 on every path.
        CSV底版法平 = 0
    End Function

End Module
