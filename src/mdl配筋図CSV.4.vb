' Writes CSV drawing instructions for one layer of vertical reinforcing bars in a side wall to an
' already-open file number: a LAYER line, then bar records for every region x and every band GenY
' of the section force diagram, from the top band down. Each region is laid out from its midpoint
' outward: first stepping downward to its lower end, then upward to its upper end, with spacing
' taken from TekPit times a length coefficient. Bar codes come from the HKK1/HKK2/STA/TKR tables,
' indexed by band, the pattern number from GetLYNum and the line number LNo. A change of pattern
' is accepted only when BasePitchCheck allows it. Each bar is one DRAW-REINFORCES header, two
' DRAW-REINFORCE points (band top, then band bottom) and a DRAW-REINFORCEE terminator, so the
' records must stay in that order.
Partial Module mdl配筋図CSV
    '*******************************************************************************
    '　機能：鉛直補強筋のCSV配筋指示
    '*******************************************************************************
    Public Function CSV側壁鉛直(ByVal FNumCSV As Integer,
                            ByVal LNo1 As Integer, ByVal LNo2 As Integer, ByVal wFuHaba() As Double, ByVal PCL() As Integer, _
                            ByVal BNo As Integer, _
                            Optional ByVal ENPtn As Integer = 0) As Integer

        Dim CMD As String = ""
        Dim Label As String = ""
        ' Field separator appended after every value except the last on each CSV line; PrintLine
        ' ends the record.
        Dim toC As String = ","

        Dim x As Integer
        Dim GenY As Integer
        Dim y As Integer

        '補強筋の位置
        Dim dX As Integer
        '断面力図のギャップ
        Dim dY As Integer
        ' X1/X2 are the start and end coordinates of one pass along the wall; Y1/Y2 bound the
        ' section force diagram height that the bands divide.
        Dim X1 As Integer 'DRAW-LINE1 X1
        Dim Y1 As Double 'DRAW-LINE1 Y1
        Dim X2 As Integer 'DRAW-LINE1 X2
        Dim Y2 As Double 'DRAW-LINE1 Y2
        ' Lower and upper bounds of the current region, in the same thousandfold units as the bar
        ' coordinates, passed to GetLYNum to pick the pattern number.
        Dim LY1 As Double
        Dim LY2 As Double
        Dim LYNum As Integer
        ' Alternation flag: 0 draws the HKK1 code, 1 draws the HKK2 code; it flips after each bar
        ' and is forced back to 0 when a pattern change is accepted or HKK2 is 0.
        Dim TeiI As Integer
        Dim DTCen As Integer
        Dim wHKK1 As Integer
        Dim wHKK2 As Integer
        Dim KUGI As Integer
        ' Length coefficient that scales TekPit into the step between bars: 1.0 when there is no
        ' second code, 0.5 when two codes alternate, doubled when STA bit 2 is set.
        Dim msaki As Double
        ' Band row used for the table lookups; normally GenY, but MomentVN + 1 for the top band
        ' when that row holds the larger TKR value.
        Dim R As Integer
        Dim LNo As Integer
        ' Pattern number of the previous bar, used to detect a pattern change. It is reset at the
        ' start of each band but not between the downward and upward passes.
        Dim Ban0 As Integer

        '躯体条件データ格納変数宣言
        Dim BDR As Integer
        Dim OUTR As Integer

        ' LNo1 selects the layer label and dX, the fixed offset of the bar line across the wall
        ' thickness, derived from cover plus a fixed 0.03 and scaled by 1000 like every other
        ' coordinate.
        If LNo1 = 4 Then
            Label = "側壁(堤頭側)鉛直筋－外側"
            dX = CInt((gKaburi.SokuSt + 0.03) * 1000)
        ElseIf LNo1 = 3 Then
            Label = "側壁(堤頭側)鉛直筋－内側"
            dX = CInt((gAtu.Soku - (gKaburi.SokuUt + 0.03)) * 1000)
        ElseIf LNo1 = 28 Then
            Label = "側壁(堤幹側)鉛直筋－外側"
            dX = CInt((frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000)
            ' When 函Sw is 0, the trunk-side layers reuse the table lines of the head-side layers
            ' (28 to 4/8, 27 to 3/7), while keeping their own label and dX.
            If 函Sw = 0 Then
                LNo1 = 4
                LNo2 = 8
            End If
        ElseIf LNo1 = 27 Then
            Label = "側壁(堤幹側)鉛直筋－内側"
            dX = CInt((frmMain.GetH(1) - gAtu.Soku + (gKaburi.SokuUt + 0.03)) * 1000)
            If 函Sw = 0 Then
                LNo1 = 3
                LNo2 = 7
            End If
        End If

        ' The layer line carries the label followed by a fixed run of empty fields to pad the
        ' record to the expected column count.
        CMD = "LAYER"
        Print(FNumCSV, CMD & toC)
        PrintLine(FNumCSV, Label & ",,,,,,,,,,,,,,,,,,,")
        ' Regions are outer and bands inner, counting down from the top band, so each region's
        ' bars are written band by band from top to bottom.
        For x = 1 To RNumA
            For GenY = MomentVN To 1 Step -1
                ' 断面力図のギャップ
                Y1 = gAtu.Tei / 2 * 1000
                ' Y2 is the top of the diagram and Y1 half the bottom slab thickness. Bands split
                ' Y2 - Y1 into MomentVN equal steps.
                Y2 = (gKJotan - gKKatan) * 1000

                ' LY1,LY2 段高さ
                LY1 = gTKI0.Z(x).L(0) * 1000
                LY2 = gTKI0.Z(x).L(1) * 1000

                LYNum = 0
                Ban0 = 0

                ' The first half of the regions, rounded up, uses LNo1 and the rest LNo2. For
                ' example, RNumA = 5 gives ceiling 3, so x = 1..3 use LNo1 and x = 4..5 use LNo2.
                If x <= Math.Ceiling(RNumA / 2) Then
                    LNo = LNo1
                Else
                    LNo = LNo2
                End If

                ' 開始座標(X1)
                X1 = CInt((gTKI0.Z(x).L(0) + (gTKI0.Z(x).L(1) - gTKI0.Z(x).L(0)) / 2) * 1000)
                ' With ENPtn = 1, the downward pass starts half a step below the midpoint. With
                ' TekPit = 25 and msaki = 0.5, the shift is CInt(25*0.5*10/2) = 62.5, which rounds
                ' to 62.
                If ENPtn = 1 Then '堤幹(上側)
                    ' 延伸処理
                    LYNum = GetLYNum(X1, LY1, LY2, 0)
                    R = GenY
                    If GenY = MomentVN AndAlso TKR(GenY, LYNum, LNo, 0) < TKR(GenY + 1, LYNum, LNo, 0) Then
                        R = MomentVN + 1
                    End If
                    wHKK1 = HKK1(R, LYNum, LNo, 0)
                    wHKK2 = HKK2(R, LYNum, LNo, 0)
                    If wHKK2 = 0 Then
                        msaki = 1.0 '端部鉄筋長係数
                    Else
                        msaki = 0.5 '中間鉄筋長係数
                    End If
                    If (STA(R, LYNum, LNo, 0) And 2) = 2 Then
                        msaki = msaki * 2 '補間鉄筋長係数
                    End If

                    X1 = CInt(X1 - TekPit * msaki * 10 / 2)
                End If

                '（前面）
                If x = 1 Then
                    ' The first region's lower end is computed from the wall geometry instead of
                    ' the region bound.
                    X2 = CInt((wFuHaba(0) + gAtu.Mae - (gKaburi.SokuUt + 0.01)) * 1000)
                Else
                    X2 = CInt(gTKI0.Z(x).L(0) * 1000)
                End If

                ' 配筋始発（１行目）
                y = X1
                ' The downward loop stops once y falls below X2 plus half a base pitch
                ' (TekPit*10/2), so the last interior bar is never closer than that to the end bar
                ' written afterwards at X2.
                TeiI = 0
                LYNum = 0
                ' ターゲット終発のY座標
                Do Until y < X2 + TekPit * 10 / 2
                    ' 配筋パターンが変わったときのピッチ補正
                    LYNum = GetLYNum(y, LY1, LY2, 0)
                    R = GenY
                    ' 細かく変化してピッチが狭くなる場合への対処
                    If GenY = MomentVN AndAlso TKR(GenY, LYNum, LNo, 0) < TKR(GenY + 1, LYNum, LNo, 0) Then
                        R = MomentVN + 1
                    End If
                    ' A new pattern is taken only if BasePitchCheck, measured from X1 at the base
                    ' pitch, returns nonzero. Otherwise the previous pattern is kept so the
                    ' spacing does not jump mid-pitch. An accepted change restarts the alternation
                    ' at HKK1.
                    If LYNum <> Ban0 Then
                        If BasePitchCheck(X1, y, CInt(TekPit * 10)) = 0 Then
                            LYNum = Ban0
                        Else
                            TeiI = 0
                        End If
                    End If
                    wHKK1 = HKK1(R, LYNum, LNo, 0)
                    wHKK2 = HKK2(R, LYNum, LNo, 0)
                    If wHKK2 = 0 Then
                        TeiI = 0
                    End If
                    ' DTCen alternates between the two bar codes of the pattern; when HKK2 is 0,
                    ' every bar uses HKK1.
                    If TeiI = 0 Then
                        DTCen = wHKK1
                    Else
                        DTCen = wHKK2
                    End If

                    CMD = "DRAW-REINFORCES"
                    Label = "S" & BNo

                    ' 角度
                    KUGI = 0

                    ' DiameterCode from PC・・・
                    BDR = PCL(DTCen)
                    ' The header always carries angle 0 and the value 6 as its last field; BDR is
                    ' the diameter code looked up from PCL by the bar code.
                    OUTR = 6
                    Print(FNumCSV, CMD & toC)
                    Print(FNumCSV, Label & toC)
                    Print(FNumCSV, DTCen & toC)
                    Print(FNumCSV, KUGI & toC)
                    Print(FNumCSV, BDR & toC)
                    PrintLine(FNumCSV, OUTR)

                    ' 断面力図のギャップをつける
                    If GenY = MomentVN Then
                        ' The top band stops 100 below Y2. Other bands end at Y1 + (Y2 -
                        ' Y1)/MomentVN*GenY. For example, Y1 = 300, Y2 = 2300 and MomentVN = 4
                        ' give an upper point of 1300 for GenY = 2.
                        dY = CInt(Y2 - 100)
                    Else
                        dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY))
                    End If

                    CMD = "DRAW-REINFORCE"
                    Print(FNumCSV, CMD & toC)
                    Print(FNumCSV, y & toC)
                    Print(FNumCSV, dX & toC)
                    Print(FNumCSV, dY & toC)
                    Print(FNumCSV, "0" & toC)
                    Print(FNumCSV, "0" & toC)
                    PrintLine(FNumCSV, "0")

                    ' The lowest band runs down to the bottom cover plus 0.03 or 0.01, depending
                    ' on 底配筋順Sw. Other bands start at the previous boundary; in the example above,
                    ' GenY = 2 starts at 800.
                    If GenY = 1 Then
                        If 底配筋順Sw = 1 Then
                            dY = CInt((gKaburi.TeiDn + 0.03) * 1000)
                        Else
                            dY = CInt((gKaburi.TeiDn + 0.01) * 1000)
                        End If
                    Else
                        dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY - 1))
                    End If
                    Print(FNumCSV, CMD & toC)
                    Print(FNumCSV, y & toC)
                    Print(FNumCSV, dX & toC)
                    Print(FNumCSV, dY & toC)
                    Print(FNumCSV, "0" & toC)
                    Print(FNumCSV, "0" & toC)
                    PrintLine(FNumCSV, "0")
                    ' The terminator closes the bar record opened by the header.
                    CMD = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, CMD)

                    '次の補強筋のY座標
                    If wHKK2 = 0 Then
                        ' The step is recomputed with this bar's table row, so a pattern change
                        ' also changes the spacing from this bar on.
                        msaki = 1.0 '端部鉄筋長係数
                    Else
                        msaki = 0.5 '中間鉄筋長係数
                    End If
                    If (STA(R, LYNum, LNo, 0) And 2) = 2 Then
                        msaki = msaki * 2 '補間鉄筋長係数
                    End If
                    ' Moves toward the lower end. With TekPit = 25 and msaki = 1.0, y drops by 250
                    ' per bar.
                    y = CInt(y - TekPit * msaki * 10)
                    If TeiI = 0 Then
                        TeiI = 1
                    Else
                        TeiI = 0
                    End If
                    ' バンタイプを保存
                    Ban0 = LYNum
                Loop

                ' 配筋終着（最終行）
                ' 終了座標（X2）
                LYNum = 3
                ' A closing bar is always written exactly at the lower end X2, using pattern 3 and
                ' the HKK1 code.
                y = X2
                R = GenY
                ' 細かく変化してピッチが狭くなる場合への対処
                If GenY = MomentVN AndAlso TKR(GenY, LYNum, LNo, 0) < TKR(GenY + 1, LYNum, LNo, 0) Then
                    R = MomentVN + 1
                End If
                DTCen = HKK1(R, LYNum, LNo, 0)
                CMD = "DRAW-REINFORCES"
                Label = "S" & BNo

                ' 角度
                KUGI = 0

                ' DiameterCode from PC・・・
                BDR = PCL(DTCen)

                OUTR = 6
                Print(FNumCSV, CMD & toC)
                Print(FNumCSV, Label & toC)
                Print(FNumCSV, DTCen & toC)
                Print(FNumCSV, KUGI & toC)
                Print(FNumCSV, BDR & toC)
                PrintLine(FNumCSV, OUTR)

                ' 断面力図のギャップをつける
                If GenY = MomentVN Then
                    dY = CInt(Y2 - 100)
                Else
                    dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY))
                End If

                CMD = "DRAW-REINFORCE"
                Print(FNumCSV, CMD & toC)
                Print(FNumCSV, y & toC)
                Print(FNumCSV, dX & toC)
                Print(FNumCSV, dY & toC)
                Print(FNumCSV, "0" & toC)
                Print(FNumCSV, "0" & toC)
                PrintLine(FNumCSV, "0")

                If GenY = 1 Then
                    If 底配筋順Sw = 1 Then
                        dY = CInt((gKaburi.TeiDn + 0.03) * 1000)
                    Else
                        dY = CInt((gKaburi.TeiDn + 0.01) * 1000)
                    End If
                Else
                    dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY - 1))
                End If

                Print(FNumCSV, CMD & toC)
                Print(FNumCSV, y & toC)
                Print(FNumCSV, dX & toC)
                Print(FNumCSV, dY & toC)
                Print(FNumCSV, "0" & toC)
                Print(FNumCSV, "0" & toC)
                PrintLine(FNumCSV, "0")
                CMD = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, CMD)

                ' 配筋始発（１行目）
                ' 開始座標(X1)
                X1 = CInt((gTKI0.Z(x).L(0) + (gTKI0.Z(x).L(1) - gTKI0.Z(x).L(0)) / 2) * 1000)
                ' 延伸フラグ
                Dim Flg As Integer = 0

                ' With ENPtn = 0, Flg = 0 suppresses the first upward bar, because the downward
                ' pass already drew the bar at the midpoint. ENPtn = 1 shifts the start half a
                ' step up, and that bar is new, so it is drawn. Any other ENPtn value behaves like
                ' 0.
                If ENPtn = 0 Then
                    '処理なし
                    Flg = 0
                ElseIf ENPtn = 1 Then '堤幹
                    ' 延伸処理
                    LYNum = GetLYNum(X1, LY1, LY2, 0)
                    R = GenY
                    If GenY = MomentVN AndAlso TKR(GenY, LYNum, LNo, 0) < TKR(GenY + 1, LYNum, LNo, 0) Then
                        R = MomentVN + 1
                    End If
                    wHKK1 = HKK1(R, LYNum, LNo, 0)
                    wHKK2 = HKK2(R, LYNum, LNo, 0)
                    If wHKK2 = 0 Then
                        msaki = 1.0 '端部鉄筋長係数
                    Else
                        msaki = 0.5 '中間鉄筋長係数
                    End If
                    If (STA(R, LYNum, LNo, 0) And 2) = 2 Then
                        msaki = msaki * 2 '補間鉄筋長係数
                    End If

                    X1 = CInt(X1 + TekPit * msaki * 10 / 2)
                    Flg = 1
                End If

                ' 終了座標（X2）前面側
                If x = RNumA Then
                    ' Only the last region's upper end is computed from the wall geometry; other
                    ' regions stop at their upper bound.
                    X2 = CInt((frmMain.GetH(0) - (wFuHaba(1) + gAtu.Kou) + (gKaburi.SokuUt + 0.01)) * 1000)
                Else
                    X2 = CInt(gTKI0.Z(x).L(1) * 1000)
                End If

                ' The upward loop mirrors the downward one, stopping once y passes X2 minus half a
                ' base pitch.
                y = X1
                TeiI = 0
                LYNum = 0
                ' ターゲット終発のY座標
                Do Until y > X2 - TekPit * 10 / 2
                    LYNum = GetLYNum(y, LY1, LY2, 0)

                    ' 配筋パターンが変わったときのピッチ補正
                    If LYNum <> Ban0 Then
                        If BasePitchCheck(X1, y, CInt(TekPit * 10)) = 0 Then
                            LYNum = Ban0
                        Else
                            TeiI = 0
                        End If
                    End If

                    ' Here, unlike the downward pass, the pattern is settled before the band row R
                    ' is chosen.
                    R = GenY
                    ' 細かく変化してピッチが狭くなる場合への対処
                    If GenY = MomentVN AndAlso TKR(GenY, LYNum, LNo, 0) < TKR(GenY + 1, LYNum, LNo, 0) Then
                        R = MomentVN + 1
                    End If

                    wHKK1 = HKK1(R, LYNum, LNo, 0)
                    wHKK2 = HKK2(R, LYNum, LNo, 0)
                    If wHKK2 = 0 Then
                        TeiI = 0
                    End If
                    If TeiI = 0 Then
                        DTCen = wHKK1
                    Else
                        DTCen = wHKK2
                    End If
                    ' Every iteration after the first draws, because Flg is set to 1 below
                    ' regardless of its starting value.
                    If Flg <> 0 Then
                        CMD = "DRAW-REINFORCES"
                        Label = "S" & BNo

                        ' 角度
                        KUGI = 0

                        ' DiameterCode from PC・・・
                        BDR = PCL(DTCen)
                        OUTR = 6
                        Print(FNumCSV, CMD & toC)
                        Print(FNumCSV, Label & toC)
                        Print(FNumCSV, DTCen & toC)
                        Print(FNumCSV, KUGI & toC)
                        Print(FNumCSV, BDR & toC)
                        PrintLine(FNumCSV, OUTR)

                        ' 断面力図のギャップをつける
                        If GenY = MomentVN Then
                            dY = CInt(Y2 - 100)
                        Else
                            dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY))
                        End If

                        CMD = "DRAW-REINFORCE"
                        Print(FNumCSV, CMD & toC)
                        Print(FNumCSV, y & toC)
                        Print(FNumCSV, dX & toC)
                        Print(FNumCSV, dY & toC)
                        Print(FNumCSV, "0" & toC)
                        Print(FNumCSV, "0" & toC)
                        PrintLine(FNumCSV, "0")

                        If GenY = 1 Then
                            If 底配筋順Sw = 1 Then
                                dY = CInt((gKaburi.TeiDn + 0.03) * 1000)
                            Else
                                dY = CInt((gKaburi.TeiDn + 0.01) * 1000)
                            End If
                        Else
                            dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY - 1))
                        End If
                        Print(FNumCSV, CMD & toC)
                        Print(FNumCSV, y & toC)
                        Print(FNumCSV, dX & toC)
                        Print(FNumCSV, dY & toC)
                        Print(FNumCSV, "0" & toC)
                        Print(FNumCSV, "0" & toC)
                        PrintLine(FNumCSV, "0")
                        CMD = "DRAW-REINFORCEE"
                        PrintLine(FNumCSV, CMD)
                    End If

                    Flg = 1

                    '次の補強筋のY座標
                    If wHKK2 = 0 Then
                        msaki = 1.0 '端部鉄筋長係数
                    Else
                        msaki = 0.5 '中間鉄筋長係数
                    End If
                    If (STA(R, LYNum, LNo, 0) And 2) = 2 Then
                        msaki = msaki * 2 '補間鉄筋長係数
                    End If
                    ' Moves toward the upper end by the same coefficient-scaled step as the
                    ' downward pass.
                    y = CInt(y + TekPit * msaki * 10)

                    If TeiI = 0 Then
                        TeiI = 1
                    Else
                        TeiI = 0
                    End If
                    ' バンタイプを保存
                    Ban0 = LYNum
                Loop

                ' 配筋終着（最終行）
                ' 終了座標（X2）
                If x = RNumA Then
                    ' The closing bar at the upper end is written only for the last region;
                    ' intermediate regions get no end bar at their upper bound from this pass.
                    LYNum = 3
                    y = X2
                    R = GenY
                    ' 細かく変化してピッチが狭くなる場合への対処
                    If GenY = MomentVN AndAlso TKR(GenY, LYNum, LNo, 0) < TKR(GenY + 1, LYNum, LNo, 0) Then
                        R = MomentVN + 1
                    End If
                    DTCen = HKK1(R, LYNum, LNo, 0)
                    CMD = "DRAW-REINFORCES"
                    Label = "S" & BNo

                    ' 角度
                    KUGI = 0

                    ' DiameterCode from PC・・・
                    BDR = PCL(DTCen)
                    OUTR = 6

                    Print(FNumCSV, CMD & toC)
                    Print(FNumCSV, Label & toC)
                    Print(FNumCSV, DTCen & toC)
                    Print(FNumCSV, KUGI & toC)
                    Print(FNumCSV, BDR & toC)
                    PrintLine(FNumCSV, OUTR)

                    ' 断面力図のギャップをつける
                    If GenY = MomentVN Then
                        dY = CInt(Y2 - 100)
                    Else
                        dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY))
                    End If

                    CMD = "DRAW-REINFORCE"
                    Print(FNumCSV, CMD & toC)
                    Print(FNumCSV, y & toC)
                    Print(FNumCSV, dX & toC)
                    Print(FNumCSV, dY & toC)
                    Print(FNumCSV, "0" & toC)
                    Print(FNumCSV, "0" & toC)
                    PrintLine(FNumCSV, "0")

                    If GenY = 1 Then
                        If 底配筋順Sw = 1 Then
                            dY = CInt((gKaburi.TeiDn + 0.03) * 1000)
                        Else
                            dY = CInt((gKaburi.TeiDn + 0.01) * 1000)
                        End If
                    Else
                        dY = CInt(Y1 + (Y2 - Y1) / MomentVN * (GenY - 1))
                    End If
                    Print(FNumCSV, CMD & toC)
                    Print(FNumCSV, y & toC)
                    Print(FNumCSV, dX & toC)
                    Print(FNumCSV, dY & toC)
                    Print(FNumCSV, "0" & toC)
                    Print(FNumCSV, "0" & toC)
                    PrintLine(FNumCSV, "0")
                    CMD = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, CMD)
                End If

            Next
        Next

        ' The return value is 0 after all layers have been written.
        CSV側壁鉛直 = 0
    End Function
End Module
