' Writes the reinforcement of one footing side as CSV drawing commands to an open file number, one
' LAYER block per bar layer. CSVフーチング walks the upper layer and then the lower layer. Within each
' layer it visits every segment of gBKI0.Z from 1 to RNum1, placing bars downward from the
' segment's midpoint to its lower edge and then upward toward its upper edge. Each bar is written
' as one DRAW-REINFORCES header, two or three DRAW-REINFORCE point rows and a DRAW-REINFORCEE
' closer. Bar positions, pitch and bar kinds come from the shared values gBKI0, gKaburi, gAtu,
' TekPit, HensuCal, HensuForm and frmMain, which must be set before the call.
Partial Module mdl配筋図CSV
    ''' <summary>
    ''' URSw picks the side: 1 gives the 海側 layers with x measured from 100, and 2 gives the 陸側
    ''' layers with x mirrored from frmMain.GetH(0). wFuHaba is indexed by URSw - 1 and PCL by bar
    ''' number. BNo is taken by value, so the set names S&lt;BNo+1&gt; and S&lt;BNo+2&gt; used for
    ''' the two layers never reach the caller. ENPtn = 1 offsets the bar pattern by half a step
    ''' around each midpoint, and any other value starts the pattern on the midpoint.
    ''' </summary>
    Public Function CSVフーチング(ByVal FNumCSV As Integer, ByVal URSw As Integer, ByVal wFuHaba() As Double, _
                                  ByVal PCL() As Integer,
                                  ByVal BNo As Integer, Optional ByVal ENPtn As Integer = 0) As Integer
        Dim BW1 As String = ""
        Dim BW2 As String = ""
        Dim BW3 As String = ""
        Dim ASw1 As Integer
        Dim ASw2 As Integer
        Dim ASw3 As Integer
        Dim ASw4 As Integer
        Dim ASw5 As Integer
        Dim ASw6 As Integer
        Dim ASw7 As Integer
        Dim ASw8 As Integer
        ' Sw4 is passed as the third index to HKK1, HKK2 and STA and is also the function's return
        ' value.
        Dim Sw4 As Integer = 0
        Dim Sum As Integer
        ' Holds the bar number written in each header and used to look up PCL. Inside the loops it
        ' is B019 or B020, and for edge bars it is HKK1's result.
        Dim No鉄筋 As Integer
        Dim XA As Integer
        Dim XB As Integer
        Dim SwP1 As Integer
        ' This separator is appended after each printed value. The last value of a row goes
        ' through PrintLine instead, which ends the row without a trailing comma.
        Dim BData As String = ","

        ' B019 and B020 are the two bar numbers alternated along a segment, and B020 = 0 means
        ' only one kind is used. B99 is the segment midpoint, B075 the current bar position and
        ' B074 the upper stop of the upward run, all scaled by 1000 to integers.
        Dim B019 As Integer
        Dim B020 As Integer
        Dim B074 As Integer
        Dim B075 As Integer
        Dim B99 As Integer

        '■帳票-③

        Sw4 = 0
        ' Sw1 = 1 is the upper layer, whose bars get an extra first point, and Sw1 = 2 is the
        ' lower layer.
        For Sw1 As Integer = 1 To 2
            ' Each layer gets its own set name, so with BNo = 4 passed in, the two layers are
            ' written as S5 and S6.
            BNo = BNo + 1

            BW1 = "LAYER"
            If URSw = 1 And Sw1 = 1 Then
                BW2 = "海側フーチング－上側"
            ElseIf URSw = 1 And Sw1 = 2 Then
                BW2 = "海側フーチング－下側"
            ElseIf URSw = 2 And Sw1 = 1 Then
                BW2 = "陸側フーチング－上側"
            Else
                BW2 = "陸側フーチング－下側"
            End If

            ' Produces a row such as LAYER,陸側フーチング－下側 followed by a run of empty fields.
            Print(FNumCSV, BW1 & BData)
            PrintLine(FNumCSV, BW2 & ",,,,,,,,,,,,,,,,,,,")

            ' Segments are indexed from 1. If RNum1 is below 1, the layer gets only its LAYER row.
            For SwB As Integer = 1 To RNum1
                ' This is the segment midpoint scaled by 1000. For example, L(0) = 1.0 and L(1) =
                ' 3.0 give (1.0 + 1.0) * 1000 = 2000.
                B99 = CInt((gBKI0.Z(SwB).L(0) + (gBKI0.Z(SwB).L(1) - gBKI0.Z(SwB).L(0)) / 2.0R) * 1000.0R)
                ' HKK1 and HKK2 take the same indices as STA below, so the bar kinds and the
                ' doubling flag all belong to the same layer and side.
                B019 = HensuCal.HKK1(Sw1, URSw, Sw4, 0)
                B020 = HensuCal.HKK2(Sw1, URSw, Sw4, 0)
                ' With ENPtn = 1 the downward run starts half a step below the midpoint, so no bar
                ' sits on it. The step is TekPit * 10 * TekPitW, where TekPitW is 1 for one bar
                ' kind or 0.5 for two alternating kinds, doubled when the value-2 bit of STA is
                ' set.
                If ENPtn = 1 Then
                    Dim TekPitW As Double
                    If B020 = 0 Then
                        TekPitW = 1
                    Else : TekPitW = 0.5
                    End If
                    If (HensuForm.STA(Sw1, URSw, Sw4, 0) And 2) = 2 Then '2軸
                        TekPitW = TekPitW * 2
                    End If

                    ' The result is assigned to an Integer, so a fractional half-step rounds half
                    ' to even. For example, 1500 - 25 * 0.5 * 10 / 2 = 1437.5 becomes 1438.
                    B99 = B99 - TekPit * TekPitW * 10 / 2
                End If
                B075 = B99
                Dim SwH1 As Integer = 0

                If SwB = 1 Then
                    ' The first segment's lower bound is gKaburi.SokuSt + 0.01 rather than its own
                    ' L(0), while later segments use L(0). Sum is an Integer, so the product is
                    ' rounded.
                    Sum = (gKaburi.SokuSt + 0.01) * 1000.0R
                Else : Sum = gBKI0.Z(SwB).L(0) * 1000.0R
                End If

                B075 = B99
                SwH1 = 0
                ' The downward run stops once the position is less than half a nominal pitch
                ' (TekPit * 10 / 2, not weighted by TekPitW) above Sum, leaving room for the edge
                ' bar written after the loop. For example, B99 = 2000, Sum = 1000, TekPit = 25 and
                ' a step of 125 give bars at 2000, 1875 ... 1125, then stop at 1000 < 1125. If the
                ' midpoint is already below that limit, nothing is drawn.
                Do Until B075 < Sum + TekPit * 10 / 2

                    ' With only one bar kind, SwH1 is forced back to 0 so that B019 is always
                    ' used.
                    If B020 = 0 Then
                        SwH1 = 0
                    End If

                    If SwH1 = 0 Then
                        No鉄筋 = B019
                    Else : No鉄筋 = B020
                    End If

                    ' This writes the header row of one bar: DRAW-REINFORCES, S<BNo>, bar number,
                    ' 0, the PCL entry of that bar number, 6.
                    BW1 = "DRAW-REINFORCES"

                    BW2 = "S" & BNo
                    BW3 = ""
                    SwP1 = 0
                    ' PCL must have an entry for every bar number that HKK1 and HKK2 return, or
                    ' this lookup throws.
                    ASw2 = PCL(No鉄筋)
                    ASw3 = 1
                    ASw4 = 0
                    ASw5 = 0
                    ASw6 = 0
                    ASw7 = 6
                    ASw8 = 0

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, No鉄筋 & BData)
                    Print(FNumCSV, SwP1 & BData)
                    Print(FNumCSV, ASw2 & BData)
                    PrintLine(FNumCSV, ASw7)

                    ' Upper-layer bars start with an extra point at height gKaburi.FuDn + 0.01 at
                    ' the outer x, so their point list begins at the lower-layer bar height.
                    If Sw1 = 1 Then
                        If URSw = 1 Then
                            ASw1 = 100
                            XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                        Else
                            ' The land side mirrors x from frmMain.GetH(0), placing it 0.1 from
                            ' that end, which matches the 100 (0.1 * 1000) used on the sea side.
                            ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                            XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                        End If

                        BW1 = "DRAW-REINFORCE"

                        ' Each point row is x, position along the segment, height, then three
                        ' zeros.
                        BW2 = B075
                        BW3 = ""
                        ASw8 = XB

                        Print(FNumCSV, BW1 & BData)
                        Print(FNumCSV, ASw1 & BData)
                        Print(FNumCSV, BW2 & BData)
                        Print(FNumCSV, ASw8 & BData)
                        Print(FNumCSV, "0" & BData)
                        Print(FNumCSV, "0" & BData)
                        PrintLine(FNumCSV, "0")

                    End If

                    ' The second point is at the same outer x. For upper bars its height comes
                    ' from the HireiHaibun call, and for lower bars it stays at gKaburi.FuDn +
                    ' 0.01.
                    If URSw = 1 And Sw1 = 1 Then
                        ASw1 = 100
                        '           寸法で引き出し線の端点を求める
                        Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                        ' XA, as left by HireiHaibun for x = 100, is reduced by gKaburi.FuUp +
                        ' 0.01 scaled by 1000 to give this point's height.
                        XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                        XB = XA

                    ElseIf URSw = 1 And Sw1 = 2 Then

                        ASw1 = 100
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 1 Then

                        ' This is the same height call as on the sea side, with this side's FuSen,
                        ' FuTuke and FuHaba selected by URSw - 1.
                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        '           寸法で引き出し線の端点を求める
                        Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                        XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                        XB = XA
                    ElseIf URSw = 2 And Sw1 = 2 Then

                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    End If

                    BW1 = "DRAW-REINFORCE"
                    BW2 = B075
                    BW3 = ""
                    ASw8 = XB

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                    ' The last point sits at the wFuHaba end. Upper bars are at height gAtu.FuTuke
                    ' less (gKaburi.FuUp + 0.01), and lower bars at gKaburi.FuDn + 0.01. For
                    ' example, on the sea side wFuHaba(0) = 2.5 gives x = 2500.
                    If URSw = 1 And Sw1 = 1 Then

                        ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                        XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                    ElseIf URSw = 1 And Sw1 = 2 Then
                        ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 1 Then
                        ' On the land side x = GetH(0) - wFuHaba, so GetH(0) = 10.0 and wFuHaba(1)
                        ' = 2.5 end the bar at 7500.
                        ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                        XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 2 Then

                        ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    End If

                    BW1 = "DRAW-REINFORCE"

                    BW3 = ""
                    ASw8 = XB

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, B075 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                    ' Closes the point list opened by the DRAW-REINFORCES header.
                    BW1 = "DRAW-REINFORCEE"

                    PrintLine(FNumCSV, BW1)

                    ' The step uses the same rule as the half-step above. With TekPit = 25, two
                    ' bar kinds and no STA flag it is 25 * 0.5 * 10 = 125, and with the flag it is
                    ' 250. It must round to at least 1, or the position never moves and the loop
                    ' never ends.
                    Dim TekPitW As Double
                    If B020 = 0 Then
                        TekPitW = 1
                    Else : TekPitW = 0.5
                    End If
                    If (HensuForm.STA(Sw1, URSw, Sw4, 0) And 2) = 2 Then '2軸
                        TekPitW = TekPitW * 2
                    End If

                    B075 = B075 - TekPit * TekPitW * 10
                    ' Flipping SwH1 makes the next bar use the other bar kind.
                    If SwH1 = 0 Then
                        SwH1 = 1
                    Else : SwH1 = 0
                    End If

                Loop

                ' The edge bar sits at the segment's lower bound and always uses HKK1's bar
                ' number, whatever the alternation has reached.
                If SwB = 1 Then
                    Sum = (gKaburi.SokuSt + 0.01) * 1000.0R
                Else : Sum = gBKI0.Z(SwB).L(0) * 1000.0R
                End If

                ' Both B075 and Sum are Integers, so the edge bar lands exactly on the value the
                ' loop limit was measured from.
                B075 = Sum
                No鉄筋 = HensuCal.HKK1(Sw1, URSw, Sw4, 0)

                BW1 = "DRAW-REINFORCES"

                BW2 = "S" & BNo
                BW3 = ""
                SwP1 = 0
                ASw2 = PCL(No鉄筋)
                '2018-01-30指摘No.① 
                ASw3 = 1
                ASw4 = 0
                ASw5 = 0
                ASw6 = 0
                ASw7 = 6
                ASw8 = 0

                Print(FNumCSV, BW1 & BData)
                Print(FNumCSV, BW2 & BData)
                Print(FNumCSV, No鉄筋 & BData)
                Print(FNumCSV, SwP1 & BData)
                Print(FNumCSV, ASw2 & BData)
                PrintLine(FNumCSV, ASw7)

                ' Uses the same point layout as the bars inside the loop, only at B075 = Sum.
                If Sw1 = 1 Then

                    If URSw = 1 Then
                        ASw1 = 100
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                    Else
                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                    End If
                    BW1 = "DRAW-REINFORCE"

                    BW2 = B075
                    BW3 = ""
                    ASw8 = XB

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                End If

                If URSw = 1 And Sw1 = 1 Then
                    ASw1 = 100
                    '           寸法で引き出し線の端点を求める
                    Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                    XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                    XB = XA
                ElseIf URSw = 1 And Sw1 = 2 Then
                    ASw1 = 100
                    XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                ElseIf URSw = 2 And Sw1 = 1 Then

                    ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                    '           寸法で引き出し線の端点を求める
                    Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                    XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                    XB = XA
                ElseIf URSw = 2 And Sw1 = 2 Then

                    ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                    XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                End If

                BW1 = "DRAW-REINFORCE"
                BW2 = B075
                BW3 = ""
                ASw8 = XB

                Print(FNumCSV, BW1 & BData)
                Print(FNumCSV, ASw1 & BData)
                Print(FNumCSV, BW2 & BData)
                Print(FNumCSV, ASw8 & BData)
                Print(FNumCSV, "0" & BData)
                Print(FNumCSV, "0" & BData)
                PrintLine(FNumCSV, "0")

                If URSw = 1 And Sw1 = 1 Then

                    ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                    XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                ElseIf URSw = 1 And Sw1 = 2 Then
                    ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                    XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                ElseIf URSw = 2 And Sw1 = 1 Then
                    ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                    XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                ElseIf URSw = 2 And Sw1 = 2 Then

                    ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                    XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                End If

                BW1 = "DRAW-REINFORCE"

                BW3 = ""
                ASw8 = XB

                Print(FNumCSV, BW1 & BData)
                Print(FNumCSV, ASw1 & BData)
                Print(FNumCSV, B075 & BData)
                Print(FNumCSV, ASw8 & BData)
                Print(FNumCSV, "0" & BData)
                Print(FNumCSV, "0" & BData)
                PrintLine(FNumCSV, "0")

                BW1 = "DRAW-REINFORCEE"

                PrintLine(FNumCSV, BW1)

                ' The upward run starts one step above a midpoint bar already drawn by the downward
                ' run; with ENPtn = 1 it starts half a step above it, mirroring the downward run.
                B99 = CInt((gBKI0.Z(SwB).L(0) + (gBKI0.Z(SwB).L(1) - gBKI0.Z(SwB).L(0)) / 2.0R) * 1000.0R)
                If ENPtn <> 0 Then
                    If ENPtn = 1 Then
                        Dim TekPitW As Double
                        If B020 = 0 Then
                            TekPitW = 1
                        Else : TekPitW = 0.5
                        End If
                        If (HensuForm.STA(Sw1, URSw, Sw4, 0) And 2) = 2 Then '2軸
                            TekPitW = TekPitW * 2
                        End If

                        ' The shift is rounded to an Integer as in the downward case. For example,
                        ' 1500 + 62.5 becomes 1562 under round half to even.
                        B99 = B99 + TekPit * TekPitW * 10 / 2

                    End If
                End If

                ' The last segment's upper stop is frmMain.GetH(1) less (gKaburi.SokuSt + 0.01),
                ' while other segments stop at their own L(1). For example, L(1) = 3.0 gives 3000.
                If SwB = RNum1 Then
                    B074 = CInt((frmMain.GetH(1) - (gKaburi.SokuSt + 0.01)) * 1000.0R)
                Else : B074 = gBKI0.Z(SwB).L(1) * 1000.0R
                End If

                B075 = B99
                SwH1 = 0
                ' The midpoint is skipped only when the downward run drew it, that is, when ENPtn
                ' is not 1 and the midpoint was not below the downward limit. Starting at SwH1 = 1
                ' continues the alternation, so above a B019 midpoint the next bar is B020. If the
                ' downward run drew nothing, the upward run starts on the midpoint with SwH1 = 0.
                If ENPtn <> 1 And Not (B99 < Sum + TekPit * 10 / 2) Then
                    Dim TekPitW As Double
                    If B020 = 0 Then
                        TekPitW = 1
                    Else : TekPitW = 0.5
                    End If
                    If (HensuForm.STA(Sw1, URSw, Sw4, 0) And 2) = 2 Then '2軸
                        TekPitW = TekPitW * 2
                    End If
                    B075 = B99 + TekPit * TekPitW * 10
                    SwH1 = 1
                End If
                ' The upward run mirrors the downward one and stops once the position is within
                ' half a nominal pitch of B074. For example, with B99 = 2000, B074 = 3000 and a
                ' step of 125 it draws 2125 ... 2875 and stops at 3000 > 2875.
                Do Until B075 > B074 - TekPit * 10 / 2

                    If B020 = 0 Then
                        SwH1 = 0
                    End If

                    ' SwH1 alternates here exactly as in the downward run, and B020 = 0 pins it at
                    ' B019.
                    If SwH1 = 0 Then
                        No鉄筋 = B019
                    Else : No鉄筋 = B020
                    End If

                    BW1 = "DRAW-REINFORCES"

                    BW2 = "S" & BNo
                    BW3 = ""
                    SwP1 = 0
                    ASw2 = PCL(No鉄筋)
                    '2018-01-30 指摘No.① 
                    ASw3 = 1
                    ASw4 = 0
                    ASw5 = 0
                    ASw6 = 0
                    ASw7 = 6
                    ASw8 = 0

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, No鉄筋 & BData)
                    Print(FNumCSV, SwP1 & BData)
                    Print(FNumCSV, ASw2 & BData)
                    PrintLine(FNumCSV, ASw7)

                    If Sw1 = 1 Then

                        If URSw = 1 Then
                            ASw1 = 100
                            XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                        Else
                            ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                            XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                        End If
                        BW1 = "DRAW-REINFORCE"

                        BW2 = B075
                        BW3 = ""
                        ASw8 = XB

                        Print(FNumCSV, BW1 & BData)
                        Print(FNumCSV, ASw1 & BData)
                        Print(FNumCSV, BW2 & BData)
                        Print(FNumCSV, ASw8 & BData)
                        Print(FNumCSV, "0" & BData)
                        Print(FNumCSV, "0" & BData)
                        PrintLine(FNumCSV, "0")

                    End If

                    If URSw = 1 And Sw1 = 1 Then
                        ASw1 = 100
                        '           寸法で引き出し線の端点を求める
                        Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                        XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                        XB = XA
                    ElseIf URSw = 1 And Sw1 = 2 Then
                        ASw1 = 100
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 1 Then

                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        '           寸法で引き出し線の端点を求める
                        Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                        XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                        XB = XA
                    ElseIf URSw = 2 And Sw1 = 2 Then

                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    End If

                    BW1 = "DRAW-REINFORCE"
                    BW2 = B075
                    BW3 = ""
                    ASw8 = XB
                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                    If URSw = 1 And Sw1 = 1 Then

                        ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                        XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                    ElseIf URSw = 1 And Sw1 = 2 Then
                        ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 1 Then
                        ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                        XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 2 Then

                        ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    End If

                    BW1 = "DRAW-REINFORCE"

                    BW3 = ""
                    ASw8 = XB
                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, B075 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                    BW1 = "DRAW-REINFORCEE"

                    PrintLine(FNumCSV, BW1)

                    Dim TekPitW As Double
                    If B020 = 0 Then
                        TekPitW = 1
                    Else : TekPitW = 0.5
                    End If
                    If (HensuForm.STA(Sw1, URSw, Sw4, 0) And 2) = 2 Then '2軸
                        TekPitW = TekPitW * 2
                    End If

                    ' Uses the same step rule as the downward run, added instead of subtracted.
                    B075 = B075 + TekPit * TekPitW * 10

                    If SwH1 = 0 Then
                        SwH1 = 1
                    Else : SwH1 = 0
                    End If
                Loop

                ' Only the last segment gets a bar on its upper stop. For every other segment, the
                ' next edge bar written is the following segment's lower-edge bar at its own L(0).
                If SwB = RNum1 Then
                    B075 = B074

                    ' This edge bar also takes HKK1's bar number, like the lower-edge bar.
                    No鉄筋 = HensuCal.HKK1(Sw1, URSw, Sw4, 0)

                    BW1 = "DRAW-REINFORCES"

                    BW2 = "S" & BNo
                    BW3 = ""
                    SwP1 = 0
                    ASw2 = PCL(No鉄筋)
                    '2018-01-30 指摘No.① 
                    ASw3 = 1
                    ASw4 = 0
                    ASw5 = 0
                    ASw6 = 0
                    ASw7 = 6
                    ASw8 = 0

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, No鉄筋 & BData)
                    Print(FNumCSV, SwP1 & BData)
                    Print(FNumCSV, ASw2 & BData)
                    PrintLine(FNumCSV, ASw7)

                    ' These are the same point rows as for the loop bars, here placed at B075 =
                    ' B074.
                    If Sw1 = 1 Then

                        If URSw = 1 Then
                            ASw1 = 100
                            XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                        Else
                            ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                            XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)
                        End If
                        BW1 = "DRAW-REINFORCE"

                        BW2 = B075
                        BW3 = ""
                        ASw8 = XB

                        Print(FNumCSV, BW1 & BData)
                        Print(FNumCSV, ASw1 & BData)
                        Print(FNumCSV, BW2 & BData)
                        Print(FNumCSV, ASw8 & BData)
                        Print(FNumCSV, "0" & BData)
                        Print(FNumCSV, "0" & BData)
                        PrintLine(FNumCSV, "0")

                    End If

                    If URSw = 1 And Sw1 = 1 Then
                        ASw1 = 100
                        '           寸法で引き出し線の端点を求める
                        Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                        XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                        XB = XA
                    ElseIf URSw = 1 And Sw1 = 2 Then
                        ASw1 = 100
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 1 Then

                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        '           寸法で引き出し線の端点を求める
                        Call HireiHaibun(gAtu.FuSen(0, URSw - 1) * 1000.0R, gAtu.FuTuke(0, URSw - 1) * 1000.0R, XA, 0, gAtu.FuHaba(0, URSw - 1) * 1000.0R, 100.0R)
                        XA = CInt(XA - (gKaburi.FuUp + 0.01) * 1000.0R)
                        XB = XA
                    ElseIf URSw = 2 And Sw1 = 2 Then
                        ASw1 = CInt((frmMain.GetH(0) - 0.1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    End If

                    BW1 = "DRAW-REINFORCE"
                    BW2 = B075
                    BW3 = ""
                    ASw8 = XB

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, BW2 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                    If URSw = 1 And Sw1 = 1 Then

                        ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                        XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                    ElseIf URSw = 1 And Sw1 = 2 Then
                        ASw1 = CInt(wFuHaba(URSw - 1) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 1 Then
                        ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                        XB = CInt((gAtu.FuTuke(0, URSw - 1) - (gKaburi.FuUp + 0.01)) * 1000.0R)

                    ElseIf URSw = 2 And Sw1 = 2 Then

                        ASw1 = CInt((frmMain.GetH(0) - wFuHaba(URSw - 1)) * 1000.0R)
                        XB = CInt((gKaburi.FuDn + 0.01) * 1000.0R)

                    End If

                    BW1 = "DRAW-REINFORCE"

                    BW3 = ""
                    ASw8 = XB

                    Print(FNumCSV, BW1 & BData)
                    Print(FNumCSV, ASw1 & BData)
                    Print(FNumCSV, B075 & BData)
                    Print(FNumCSV, ASw8 & BData)
                    Print(FNumCSV, "0" & BData)
                    Print(FNumCSV, "0" & BData)
                    PrintLine(FNumCSV, "0")

                    BW1 = "DRAW-REINFORCEE"

                    PrintLine(FNumCSV, BW1)

                End If

            Next SwB

        Next Sw1

        ' Sw4 is set to 0 before the layer loop and nothing here changes it, so the function
        ' returns 0.
        Return Sw4

    End Function

End Module
