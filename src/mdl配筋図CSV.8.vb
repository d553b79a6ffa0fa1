' Writes one layer of a drawing CSV: a LAYER header, then reinforcement records for every Z level
' dn and every span jj, written through the file number FNumCSV. For each span it makes two
' downward passes over a Y coordinate, first with table index hk=3 and then with hk=1, and each
' pass is followed by one extra row at the lower limit sdX. Each row is a DRAW-REINFORCES header,
' then DRAW-REINFORCE point records, then a DRAW-REINFORCEE terminator. The pen number Pt comes
' from HKK1/HKK2 and is mapped through PCL. The pitch between rows comes from TekPit, scaled by
' whether two patterns alternate and by a flag bit from STA.
Partial Module mdl配筋図CSV
    Public Function CSV法直隔壁水平(ByVal FNumCSV As Integer, ByVal LNo As Integer, ByVal wFuHaba() As Double, ByVal PCL() As Integer, ByVal BNo As Integer, Optional ByVal ENPtn As Integer = 0) As Integer
        Dim DType As String = ""
        Dim dKeyString As String = ""
        Dim ls As String = ","
        Dim i As Integer, j As Integer
        Dim SX As Integer, EX As Integer, EY As Integer, EZ As Integer
        Dim SCol As Integer
        Dim HTP As Double, HBF As Double
        Dim Num1 As Integer, Num2 As Integer
        Dim sY As Integer
        Dim cY As Integer
        Dim sA As Integer
        Dim sKII As Integer
        Dim BH As Double
        Dim PFrom As Integer
        Dim hk As Integer
        Dim Koe As Double
        Dim PCount As Integer
        Dim sdX As Integer

        '印字条件　レイヤー
        DType = "LAYER"
        dKeyString = "法直隔壁水平筋"
        ' The layer key is padded with a fixed run of 19 commas so the header has the same column
        ' count as the other record types.
        Print(FNumCSV, DType & ls)
        PrintLine(FNumCSV, dKeyString & ",,,,,,,,,,,,,,,,,,,")

        '印字データの設定　最初の空隔
        For dn As Integer = 1 To Hensu寸法潮位.RNum1 - 1
            ' Values from gBKI0/gTKI0 are multiplied by 1000 before being stored in Integer
            ' variables, so fractions are rounded on assignment. EZ is the same for every row of
            ' this dn.
            EZ = gBKI0.Z(dn).L(1) * 1000

            For jj As Integer = 1 To Hensu寸法潮位.RNumA
                '法直隔壁水平筋
                '表題　配筋の種別の一覧表、相対座標値
                HTP = (gAtu.Tei / 2) * 1000
                HBF = (gKJotan - gKKatan) * 1000

                '法直隔壁水平筋
                cY = 0
                sA = 0
                ' BH is the unscaled span length L(1)-L(0) of span jj. The quarter and
                ' three-quarter points below are taken from it.
                BH = Hensu.gTKI0.Z(jj).L(1) - Hensu.gTKI0.Z(jj).L(0)      '定着長　L
                ' sdX is the lowest Y that gets a row. The loops stop before reaching it, and a
                ' separate closing row is written at exactly sdX.
                sdX = (gAtu.Tei + gAtu.Hanti / 2#) * 1000

                'Yの選定
                Num1 = HBF - 100      '最大Yの寸法
                sY = Num1
                Dim PP1 As Integer, PP2 As Integer, Pt As Integer, LoopF As Integer
                PCount = 0
                cY = 0
                sA = 0
                hk = 3

                ' Rows continue while Y is at least half a pitch above sdX. Example: HBF=2000,
                ' sdX=600, TekPit=25 and Koe=1 give a step of 250, so rows are written at 1900,
                ' 1650, 1400, 1150 and 900. The value 650 fails because it is below 725, so the
                ' closing row at 600 follows.
                While Num1 >= sdX + mdl変数IO設計条件外力.TekPit * 10 / 2
                    cY = GetLXNumSoku(Num1, HTP, HBF, mdl変数IO設計条件外力.MomentVN)
                    ' At the boundary index MomentVN, the next index is used when its TKR value is
                    ' larger. TKR must therefore be valid at MomentVN+1.
                    If cY = mdl変数IO設計条件外力.MomentVN Then
                        If TKR(cY, hk, LNo, 0) < TKR(cY + 1, hk, LNo, 0) Then cY = mdl変数IO設計条件外力.MomentVN + 1
                    End If
                    ' A change of index is accepted only when BasePitchCheck returns non-zero.
                    ' Otherwise the previous index sA is kept. An accepted change restarts the
                    ' alternation on PP1.
                    If cY <> sA Then
                        If BasePitchCheck(sY, Num1, CInt(mdl変数IO設計条件外力.TekPit * 10)) = 0 Then   '230701
                            cY = sA
                        Else
                            PCount = 0
                        End If
                    End If
                    PP1 = HKK1(cY, hk, LNo, 0)
                    PP2 = HKK2(cY, hk, LNo, 0)
                    ' When PP2 is 0 there is no second pattern, so PCount is held at 0 and every
                    ' row uses PP1. Otherwise PCount toggles after each row and the rows alternate
                    ' PP1, PP2.
                    If PP2 = 0 Then PCount = 0  '20130328
                    If PCount = 0 Then
                        Pt = PP1
                    Else
                        Pt = PP2
                    End If

                    DType = "DRAW-REINFORCES"
                    dKeyString = "S" & BNo
                    SCol = 0
                    ' PCL must contain index Pt, because the value returned by HKK1/HKK2 is used
                    ' directly as the array index.
                    EX = PCL(Pt)
                    EY = 6

                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, dKeyString & ls)
                    Print(FNumCSV, Pt & ls)
                    Print(FNumCSV, SCol & ls)
                    Print(FNumCSV, EX & ls)
                    PrintLine(FNumCSV, EY)

                    ' For the first span, the bar starts after wFuHaba(0) plus the cover SokuSt
                    ' plus 0.03 m. Later spans start at their own L(0).
                    If jj = 1 Then
                        SX = (wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000
                    Else
                        SX = gTKI0.Z(jj).L(0) * 1000
                    End If

                    'Take1D
                    '先筋
                    DType = "DRAW-REINFORCE"
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, SX & ls)
                    Print(FNumCSV, EZ & ls)
                    Print(FNumCSV, Num1 & ls)
                    Print(FNumCSV, "0" & ls)
                    Print(FNumCSV, "0" & ls)
                    PrintLine(FNumCSV, "0")
                    SX = (gTKI0.Z(jj).L(0) + (BH / 4)) * 1000
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, SX & ls)
                    Print(FNumCSV, EZ & ls)
                    Print(FNumCSV, Num1 & ls)
                    Print(FNumCSV, "0" & ls)
                    Print(FNumCSV, "0" & ls)
                    PrintLine(FNumCSV, "0")
                    DType = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, DType)

                    DType = "DRAW-REINFORCES"
                    dKeyString = "S" & BNo
                    SCol = 0
                    EX = PCL(Pt)
                    EY = 6
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, dKeyString & ls)
                    Print(FNumCSV, Pt & ls)
                    Print(FNumCSV, SCol & ls)
                    Print(FNumCSV, EX & ls)
                    PrintLine(FNumCSV, EY)

                    SX = (gTKI0.Z(jj).L(0) + (BH * 0.75)) * 1000
                    DType = "DRAW-REINFORCE"
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, SX & ls)
                    Print(FNumCSV, EZ & ls)
                    Print(FNumCSV, Num1 & ls)
                    Print(FNumCSV, "0" & ls)
                    Print(FNumCSV, "0" & ls)
                    PrintLine(FNumCSV, "0")
                    ' For the last span, the end point is taken from frmMain.GetH(0) minus
                    ' wFuHaba(1), cover and 0.03 m, matching the start offset used for the first
                    ' span.
                    If jj = Hensu寸法潮位.RNumA Then
                        SX = (frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000
                    Else
                        SX = gTKI0.Z(jj).L(1) * 1000
                    End If
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, SX & ls)
                    Print(FNumCSV, EZ & ls)
                    Print(FNumCSV, Num1 & ls)
                    Print(FNumCSV, "0" & ls)
                    Print(FNumCSV, "0" & ls)
                    PrintLine(FNumCSV, "0")
                    DType = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, DType)

                    ' A single pattern uses the full pitch, while two alternating patterns use
                    ' half of it. If bit value 2 of STA is set, the step is doubled. Example:
                    ' TekPit=25 with PP2 non-zero gives a step of 125, or 250 with the bit set.
                    If PP2 = 0 Then
                        Koe = 1
                    Else
                        Koe = 0.5
                    End If
                    If (STA(cY, hk, LNo, 0) And (2)) = 2 Then
                        Koe = Koe * 2
                    End If

                    ' Num1 is an Integer, so a fractional step is rounded on assignment. For
                    ' example, TekPit=12.5 with Koe=0.5 subtracts 62.5.
                    Num1 = Num1 - mdl変数IO設計条件外力.TekPit * Koe * 10
                    If PCount = 0 Then
                        PCount = 1
                    Else
                        PCount = 0
                    End If
                    ' sA remembers the index of this row so the next row can detect an index
                    ' change.
                    sA = cY
                End While
                ' The closing row at sdX is written even if the loop wrote no rows. It always uses
                ' PP1, with no alternation or pitch check.
                Num1 = sdX '先送：')
                cY = GetLXNumSoku(Num1, HTP, HBF, mdl変数IO設計条件外力.MomentVN)
                If cY = mdl変数IO設計条件外力.MomentVN Then
                    If TKR(cY, hk, LNo, 0) < TKR(cY + 1, hk, LNo, 0) Then cY = mdl変数IO設計条件外力.MomentVN + 1
                End If
                Pt = HKK1(cY, hk, LNo, 0)

                DType = "DRAW-REINFORCES"
                dKeyString = "S" & BNo
                SCol = 0
                EX = PCL(Pt)
                EY = 6
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, dKeyString & ls)
                Print(FNumCSV, Pt & ls)
                Print(FNumCSV, SCol & ls)
                Print(FNumCSV, EX & ls)
                PrintLine(FNumCSV, EY)

                ' The closing row repeats the same two end segments as the loop rows, only at Y =
                ' sdX.
                If jj = 1 Then
                    SX = (wFuHaba(0) + gKaburi.SokuSt + 0.03) * 1000
                Else
                    SX = gTKI0.Z(jj).L(0) * 1000
                End If

                'Take１D
                'Take4D
                '先筋
                DType = "DRAW-REINFORCE"
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, SX & ls)
                Print(FNumCSV, EZ & ls)
                Print(FNumCSV, Num1 & ls)
                Print(FNumCSV, "0" & ls)
                Print(FNumCSV, "0" & ls)
                PrintLine(FNumCSV, "0")
                SX = (gTKI0.Z(jj).L(0) + (BH / 4)) * 1000
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, SX & ls)
                Print(FNumCSV, EZ & ls)
                Print(FNumCSV, Num1 & ls)
                Print(FNumCSV, "0" & ls)
                Print(FNumCSV, "0" & ls)
                PrintLine(FNumCSV, "0")
                DType = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, DType)

                DType = "DRAW-REINFORCES"
                dKeyString = "S" & BNo
                SCol = 0
                EX = PCL(Pt)
                EY = 6
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, dKeyString & ls)
                Print(FNumCSV, Pt & ls)
                Print(FNumCSV, SCol & ls)
                Print(FNumCSV, EX & ls)
                PrintLine(FNumCSV, EY)

                SX = (gTKI0.Z(jj).L(0) + (BH * 0.75)) * 1000
                DType = "DRAW-REINFORCE"
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, SX & ls)
                Print(FNumCSV, EZ & ls)
                Print(FNumCSV, Num1 & ls)
                Print(FNumCSV, "0" & ls)
                Print(FNumCSV, "0" & ls)
                PrintLine(FNumCSV, "0")
                If jj = Hensu寸法潮位.RNumA Then
                    SX = (frmMain.GetH(0) - (wFuHaba(1) + gKaburi.SokuSt + 0.03)) * 1000
                Else
                    SX = gTKI0.Z(jj).L(1) * 1000
                End If
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, SX & ls)
                Print(FNumCSV, EZ & ls)
                Print(FNumCSV, Num1 & ls)
                Print(FNumCSV, "0" & ls)
                Print(FNumCSV, "0" & ls)
                PrintLine(FNumCSV, "0")
                DType = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, DType)



                'ラップ長以上の筋を降順に表示
                Num1 = sY
                PCount = 0
                cY = 0
                sA = 0
                hk = 1
                ' The second pass uses the same stepping, index selection and pattern alternation
                ' as the first, but it reads its tables with hk=1.
                While Num1 >= sdX + mdl変数IO設計条件外力.TekPit * 10 / 2
                    '＊＊配筋本数　≠1の時の単位ピッチでの表わし方
                    cY = GetLXNumSoku(Num1, HTP, HBF, mdl変数IO設計条件外力.MomentVN)
                    If cY = mdl変数IO設計条件外力.MomentVN Then
                        If TKR(cY, hk, LNo, 0) < TKR(cY + 1, hk, LNo, 0) Then cY = mdl変数IO設計条件外力.MomentVN + 1
                    End If
                    If cY <> sA Then
                        If BasePitchCheck(sY, Num1, CInt(mdl変数IO設計条件外力.TekPit * 10)) = 0 Then   '230701
                            cY = sA
                        Else
                            PCount = 0
                        End If
                    End If
                    PP1 = HKK1(cY, hk, LNo, 0)
                    PP2 = HKK2(cY, hk, LNo, 0)
                    If PP2 = 0 Then PCount = 0  '20130328
                    If PCount = 0 Then
                        Pt = PP1
                    Else
                        Pt = PP2
                    End If

                    DType = "DRAW-REINFORCES"
                    dKeyString = "S" & BNo
                    SCol = 0
                    EX = PCL(Pt)
                    EY = 6

                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, dKeyString & ls)
                    Print(FNumCSV, Pt & ls)
                    Print(FNumCSV, SCol & ls)
                    Print(FNumCSV, EX & ls)
                    PrintLine(FNumCSV, EY)

                    'Take4D
                    '先筋
                    SX = (gTKI0.Z(jj).L(0) + (BH / 4)) * 1000
                    DType = "DRAW-REINFORCE"
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, SX & ls)
                    Print(FNumCSV, EZ & ls)
                    Print(FNumCSV, Num1 & ls)
                    Print(FNumCSV, "0" & ls)
                    Print(FNumCSV, "0" & ls)
                    PrintLine(FNumCSV, "0")
                    ' The three-quarter point is recomputed from gTKI0 here rather than from BH,
                    ' which was read through Hensu.gTKI0.
                    SX = (gTKI0.Z(jj).L(0) + (gTKI0.Z(jj).L(1) - gTKI0.Z(jj).L(0)) * 0.75) * 1000
                    Print(FNumCSV, DType & ls)
                    Print(FNumCSV, SX & ls)
                    Print(FNumCSV, EZ & ls)
                    Print(FNumCSV, Num1 & ls)
                    Print(FNumCSV, "0" & ls)
                    Print(FNumCSV, "0" & ls)
                    PrintLine(FNumCSV, "0")
                    DType = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, DType)


                    If PP2 = 0 Then
                        Koe = 1
                    Else
                        Koe = 0.5
                    End If
                    If (STA(cY, hk, LNo, 0) And (2)) = 2 Then
                        Koe = Koe * 2
                    End If

                    Num1 = Num1 - mdl変数IO設計条件外力.TekPit * Koe * 10
                    If PCount = 0 Then
                        PCount = 1
                    Else
                        PCount = 0
                    End If
                    sA = cY
                End While
                ' The closing row at sdX for the hk=1 pass also uses PP1 and writes the same
                ' middle-half segment.
                Num1 = sdX '先送：')
                cY = GetLXNumSoku(Num1, HTP, HBF, mdl変数IO設計条件外力.MomentVN)
                If cY = mdl変数IO設計条件外力.MomentVN Then
                    If TKR(cY, hk, LNo, 0) < TKR(cY + 1, hk, LNo, 0) Then cY = mdl変数IO設計条件外力.MomentVN + 1
                End If
                Pt = HKK1(cY, hk, LNo, 0)
                DType = "DRAW-REINFORCES"
                dKeyString = "S" & BNo
                SCol = 0
                EX = PCL(Pt)
                EY = 6

                Print(FNumCSV, DType & ls)
                Print(FNumCSV, dKeyString & ls)
                Print(FNumCSV, Pt & ls)
                Print(FNumCSV, SCol & ls)
                Print(FNumCSV, EX & ls)
                PrintLine(FNumCSV, EY)

                'Take4D
                '先筋
                SX = (gTKI0.Z(jj).L(0) + (BH / 4)) * 1000
                DType = "DRAW-REINFORCE"
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, SX & ls)
                Print(FNumCSV, EZ & ls)
                Print(FNumCSV, Num1 & ls)
                Print(FNumCSV, "0" & ls)
                Print(FNumCSV, "0" & ls)
                PrintLine(FNumCSV, "0")
                SX = (gTKI0.Z(jj).L(0) + (gTKI0.Z(jj).L(1) - gTKI0.Z(jj).L(0)) * 0.75) * 1000
                Print(FNumCSV, DType & ls)
                Print(FNumCSV, SX & ls)
                Print(FNumCSV, EZ & ls)
                Print(FNumCSV, Num1 & ls)
                Print(FNumCSV, "0" & ls)
                Print(FNumCSV, "0" & ls)
                PrintLine(FNumCSV, "0")
                DType = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, DType)
            Next
        Next

        ' The result is 0 for every input. Failures in the tables or in the file writes surface as
        ' exceptions rather than as a return code.
        Return 0
    End Function

End Module
