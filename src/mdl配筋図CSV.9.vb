' Writes the CSV drawing records for one set of horizontal bars: a LAYER header, then, for every
' pair of m and iRowB, two passes of bar levels that step down in height from FromH to toHL. Each
' level emits a DRAW-REINFORCES row that picks the bar, then pairs of DRAW-REINFORCE point rows,
' and each run ends with DRAW-REINFORCEE. The pass with i = 3 draws the two outer quarter spans of
' the row, and the pass with i = 1 draws the middle half. The module-level arrays HKK1, HKK2, STA,
' TKR and PCL, read through GetLXNumSoku's zone index, decide the bar and the pitch at each
' height.
Option Strict Off
Option Explicit On
Partial Module mdl配筋図CSV

    ''' <summary>
    ''' Output goes only to the already-open file number FNumCSV, and the function always returns 0.
    ''' LNo selects the layer in the HKK1/HKK2/STA/TKR lookups, BNo goes into the "S" mark name, and
    ''' PCL maps a bar index to the value written beside it.
    ''' </summary>
    Function CSV法平隔壁水平(FNumCSV As Integer, LNo As Integer, wFuHaba() As Double, PCL() As Integer, BNo As Integer, Optional ENPtn As Integer = 0) As Integer

        Dim msg_zumen As String
        Dim msg_shudou As String
        Dim msg_red_ar_name As String
        Dim msg_red_ar_yakusu As Integer
        Dim msg_red_ar_den1 As Integer
        Dim msg_red_ar_den2 As String
        Dim msg_red_ar_den3 As String
        Dim msg_red_ar_den4 As String
        Dim msg_red_ar_den5 As Integer
        Dim msg_red_layer As String
        Dim msg_red_x1 As String
        Dim msg_red_x2 As String
        Dim msg_red_y1 As String
        Dim msg_red_y2 As String
        Dim msg_red_h As String
        Dim msg_red_ar_L0 As String
        Dim msg_red_ar_name1 As String
        Dim msg_red_ar_name2 As String
        Dim msg_Comma As String
        Dim flgMeiji As Integer

        msg_Comma = ","

        Dim dmy As String

        msg_zumen = "LAYER"
        msg_shudou = "法平隔壁水平筋"

        ' Print leaves the record open, so this and the PrintLine after it form one header row;
        ' the name is padded with empty trailing fields.
        Print(FNumCSV, msg_zumen & msg_Comma)
        PrintLine(FNumCSV, msg_shudou & ",,,,,,,,,,,,,,,,,,,")

        Dim m As Integer
        Dim iRowB As Integer
        Dim stm As Integer
        Dim stx As Integer
        Dim sty As Integer
        Dim stI1 As Integer
        Dim stI2 As Integer
        Dim stI3 As Integer
        Dim stI4 As Integer
        Dim posH As Integer

        Dim bouY1 As Integer
        Dim bouY2 As Integer

        Dim BP As Double

        ' The last entry of gTKI0.Z is skipped because the loop stops at RNumA - 1; stm is that
        ' entry's L(1) scaled by 1000 and rounded, and it is the first coordinate of every point
        ' row in the pass.
        For m = 1 To RNumA - 1

            stm = CInt(gTKI0.Z(m).L(1) * 1000)

            ' Each row iRowB is handled on its own, and both passes below use its span from L(0)
            ' to L(1).
            For iRowB = 1 To RNum1

                Dim StartX As Double
                Dim StartY As Double

                Dim PrevMomentVN As Integer
                Dim NowMomentVN As Integer
                Dim WW As Double
                Dim FromH As Integer
                Dim ToH As Integer
                Dim BMsn1 As Integer
                Dim BMsn2 As Integer

                ' StartX and StartY are the reference point that GetLXNumSoku measures posH
                ' against when it maps a height to a zone index.
                StartX = gAtu.Tei / 2 * 1000
                StartY = (gKJotan - gKKatan) * 1000

                PrevMomentVN = 0
                NowMomentVN = 0

                ' WW is the row width before scaling; the quarter points L(0) + WW/4 and L(0) +
                ' 0.75·WW split the row into two outer spans and one middle span.
                WW = gBKI0.Z(iRowB).L(1) - gBKI0.Z(iRowB).L(0)

                Dim toHL As Integer

                ' toHL is the lowest height drawn; assigning the scaled Double to an Integer
                ' rounds it.
                toHL = (gAtu.Tei + gAtu.Hanti / 2) * 1000

                ' Both passes start 100 units below StartY. FromH is also the fixed reference that
                ' BasePitchCheck receives at every zone change.
                FromH = StartY - 100
                posH = FromH

                Dim stI1T As Integer
                Dim stI2T As Integer
                Dim BaseMoment As Double
                Dim SS As Integer
                Dim i As Integer

                stI1T = 0
                Dim Henkan As Integer
                stI1 = 0
                NowMomentVN = 0
                PrevMomentVN = 0
                ' i is the second index into the zone tables, and 3 selects the outer-span data.
                ' It keeps this value after the loop, so the closing level at toHL reads the same
                ' column.
                i = 3

                ' The loop stops once posH falls below toHL plus half a base pitch. For example,
                ' with toHL = 1000 and TekPit = 25 the threshold is 1125, so stepping down by 125
                ' from 1500 draws 1500, 1375, 1250 and 1125, and the closing level is then drawn
                ' at exactly 1000.
                While posH >= toHL + mdl変数IO設計条件外力.TekPit * 10 / 2

                    ' When GetLXNumSoku returns the last zone MomentVN, the index is moved on to
                    ' MomentVN + 1 if that next TKR entry is larger, so the table column with the
                    ' larger TKR value is used.
                    NowMomentVN = GetLXNumSoku(posH, CInt(StartX), CInt(StartY), MomentVN)
                    If NowMomentVN = MomentVN AndAlso TKR(NowMomentVN, i, LNo, 0) < TKR(NowMomentVN + 1, i, LNo, 0) Then
                        NowMomentVN = MomentVN + 1
                    End If

                    ' At a zone change, a zero from BasePitchCheck keeps the previous zone's data
                    ' at this height. Otherwise the alternation phase restarts, so the new zone
                    ' opens with its HKK1 bar.
                    If NowMomentVN <> PrevMomentVN Then
                        If BasePitchCheck(FromH, posH, CInt(mdl変数IO設計条件外力.TekPit * 10)) = 0 Then
                            NowMomentVN = PrevMomentVN
                        Else
                            stI1T = 0
                        End If
                    End If

                    ' HKK1 is the main bar for the level and HKK2 is the alternate. With a nonzero
                    ' alternate the levels take turns, HKK1 when stI1T = 0 and HKK2 when stI1T =
                    ' 1; a zero alternate forces the phase to 0 so every level uses HKK1.
                    stI1 = HKK1(NowMomentVN, i, LNo, 0)
                    stI2T = HKK2(NowMomentVN, i, LNo, 0)

                    If stI2T = 0 Then stI1T = 0
                    If stI1T = 0 Then
                        stI3 = stI1
                    Else
                        stI3 = stI2T
                    End If

                    ' This row selects the bar for the point rows that follow it: mark name, bar
                    ' index stI3, a zero, PCL(stI3) and the constant 6.
                    msg_zumen = "DRAW-REINFORCES"
                    msg_red_ar_name = "S" & CStr(BNo)
                    msg_red_ar_yakusu = 0
                    msg_red_ar_den1 = PCL(stI3)
                    msg_red_ar_den5 = 6
                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, msg_red_ar_name & msg_Comma)
                    Print(FNumCSV, stI3 & msg_Comma)
                    Print(FNumCSV, msg_red_ar_yakusu & msg_Comma)
                    Print(FNumCSV, msg_red_ar_den1 & msg_Comma)
                    PrintLine(FNumCSV, msg_red_ar_den5)

                    ' The first row starts at the cover gKaburi.SokuSt plus 0.03 instead of at its
                    ' own L(0). Each point row carries stm, the position along the row and the
                    ' height posH, then three zero fields.
                    If iRowB = 1 Then
                        stI2 = CInt((gKaburi.SokuSt + 0.03) * 1000)
                    Else
                        stI2 = CInt(gBKI0.Z(iRowB).L(0) * 1000)
                    End If
                    msg_zumen = "DRAW-REINFORCE"
                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, stm & msg_Comma)
                    Print(FNumCSV, stI2 & msg_Comma)
                    Print(FNumCSV, posH & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    PrintLine(FNumCSV, "0")

                    ' The first run ends at the quarter point, so the left outer bar covers from
                    ' the start to L(0) + WW/4.
                    stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW / 4) * 1000)

                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, stm & msg_Comma)
                    Print(FNumCSV, stI2 & msg_Comma)
                    Print(FNumCSV, posH & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    PrintLine(FNumCSV, "0")

                    ' DRAW-REINFORCEE closes the run that the preceding REINFORCES row opened. A
                    ' second REINFORCES row then opens the right outer run with the same bar.
                    msg_zumen = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, msg_zumen)

                    msg_zumen = "DRAW-REINFORCES"
                    msg_red_ar_name = "S" & CStr(BNo)
                    msg_red_ar_yakusu = 0
                    msg_red_ar_den1 = PCL(stI3)
                    msg_red_ar_den5 = 6
                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, msg_red_ar_name & msg_Comma)
                    Print(FNumCSV, stI3 & msg_Comma)
                    Print(FNumCSV, msg_red_ar_yakusu & msg_Comma)
                    Print(FNumCSV, msg_red_ar_den1 & msg_Comma)
                    PrintLine(FNumCSV, msg_red_ar_den5)

                    ' The right outer run starts at the three-quarter point, which leaves the
                    ' middle half for the i = 1 pass.
                    stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW * 0.75) * 1000)
                    msg_zumen = "DRAW-REINFORCE"
                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, stm & msg_Comma)
                    Print(FNumCSV, stI2 & msg_Comma)
                    Print(FNumCSV, posH & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    PrintLine(FNumCSV, "0")

                    ' The last row ends at frmMain.GetH(1) minus the same cover plus 0.03,
                    ' mirroring the first row's start; other rows end at their own L(1).
                    If iRowB = RNum1 Then
                        stI2 = CInt((frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000)
                    Else
                        stI2 = CInt(gBKI0.Z(iRowB).L(1) * 1000)
                    End If

                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, stm & msg_Comma)
                    Print(FNumCSV, stI2 & msg_Comma)
                    Print(FNumCSV, posH & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    PrintLine(FNumCSV, "0")

                    msg_zumen = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, msg_zumen)

                    ' The step is half a base pitch when an alternate bar exists, and STA bit 2
                    ' doubles it. With TekPit = 25 this gives 125 or 250 when alternating and 250
                    ' or 500 otherwise, so HKK1 bars repeat at TekPit·10 (or twice that with the
                    ' bit set) whether or not the levels alternate.
                    If stI2T = 0 Then
                        BaseMoment = 1
                    Else
                        BaseMoment = 0.5
                    End If

                    If (STA(NowMomentVN, i, LNo, 0) And 2) = 2 Then
                        BaseMoment = BaseMoment * 2
                    End If

                    ' CInt rounds the new height half to even, so with an odd TekPit a half step
                    ' such as 62.5 becomes 62.
                    posH = CInt(posH - mdl変数IO設計条件外力.TekPit * BaseMoment * 10)
                    If stI1T = 0 Then
                        stI1T = 1
                    Else
                        stI1T = 0
                    End If

                    ' PrevMomentVN holds the zone actually used, including one kept by
                    ' BasePitchCheck, so the next comparison is against that zone.
                    PrevMomentVN = NowMomentVN

                End While

                ' One more level is always drawn exactly at toHL after the loop, even when the
                ' last loop level lies up to one step above it.
                posH = toHL

                NowMomentVN = GetLXNumSoku(posH, CInt(StartX), CInt(StartY), MomentVN)
                If NowMomentVN = MomentVN AndAlso TKR(NowMomentVN, i, LNo, 0) < TKR(NowMomentVN + 1, i, LNo, 0) Then
                    NowMomentVN = MomentVN + 1
                End If

                ' The closing level always uses HKK1 and ignores the alternation phase and HKK2.
                stI3 = HKK1(NowMomentVN, i, LNo, 0)

                msg_zumen = "DRAW-REINFORCES"
                msg_red_ar_name = "S" & CStr(BNo)
                msg_red_ar_yakusu = 0
                msg_red_ar_den1 = PCL(stI3)
                msg_red_ar_den5 = 6
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, msg_red_ar_name & msg_Comma)
                Print(FNumCSV, stI3 & msg_Comma)
                Print(FNumCSV, msg_red_ar_yakusu & msg_Comma)
                Print(FNumCSV, msg_red_ar_den1 & msg_Comma)
                PrintLine(FNumCSV, msg_red_ar_den5)

                ' The closing level writes the same two outer runs as a loop level, using the same
                ' first-row and last-row cover rules.
                If iRowB = 1 Then
                    stI2 = CInt((gKaburi.SokuSt + 0.03) * 1000)
                Else
                    stI2 = CInt(gBKI0.Z(iRowB).L(0) * 1000)
                End If
                msg_zumen = "DRAW-REINFORCE"
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, stm & msg_Comma)
                Print(FNumCSV, stI2 & msg_Comma)
                Print(FNumCSV, posH & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                PrintLine(FNumCSV, "0")

                ' The left outer run ends at the quarter point, as in the loop.
                stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW / 4) * 1000)
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, stm & msg_Comma)
                Print(FNumCSV, stI2 & msg_Comma)
                Print(FNumCSV, posH & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                PrintLine(FNumCSV, "0")

                msg_zumen = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, msg_zumen)

                msg_zumen = "DRAW-REINFORCES"
                msg_red_ar_name = "S" & CStr(BNo)
                msg_red_ar_yakusu = 0
                msg_red_ar_den1 = PCL(stI3)
                msg_red_ar_den5 = 6
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, msg_red_ar_name & msg_Comma)
                Print(FNumCSV, stI3 & msg_Comma)
                Print(FNumCSV, msg_red_ar_yakusu & msg_Comma)
                Print(FNumCSV, msg_red_ar_den1 & msg_Comma)
                PrintLine(FNumCSV, msg_red_ar_den5)

                ' The right outer run starts at the three-quarter point, as in the loop.
                stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW * 0.75) * 1000)
                msg_zumen = "DRAW-REINFORCE"
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, stm & msg_Comma)
                Print(FNumCSV, stI2 & msg_Comma)
                Print(FNumCSV, posH & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                PrintLine(FNumCSV, "0")

                If iRowB = RNum1 Then
                    stI2 = CInt((frmMain.GetH(1) - (gKaburi.SokuSt + 0.03)) * 1000)
                Else
                    stI2 = CInt(gBKI0.Z(iRowB).L(1) * 1000)
                End If

                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, stm & msg_Comma)
                Print(FNumCSV, stI2 & msg_Comma)
                Print(FNumCSV, posH & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                PrintLine(FNumCSV, "0")

                msg_zumen = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, msg_zumen)

                ' The second pass resets height, phase and zone tracking, so its zone changes and
                ' alternation do not depend on where the first pass stopped.
                posH = FromH
                stI1T = 0
                NowMomentVN = 0
                PrevMomentVN = 0
                ' i = 1 selects the middle-span data for the zone tables in this pass and in its
                ' closing level.
                i = 1

                ' The stepping, zone selection, alternation and pitch rules are the same as in the
                ' first pass. Only the span differs: one run per level, with no cover adjustment.
                While posH >= toHL + mdl変数IO設計条件外力.TekPit * 10 / 2

                    NowMomentVN = GetLXNumSoku(posH, CInt(StartX), CInt(StartY), MomentVN)
                    If NowMomentVN = MomentVN AndAlso TKR(NowMomentVN, i, LNo, 0) < TKR(NowMomentVN + 1, i, LNo, 0) Then
                        NowMomentVN = MomentVN + 1
                    End If

                    If NowMomentVN <> PrevMomentVN Then
                        If BasePitchCheck(FromH, posH, CInt(mdl変数IO設計条件外力.TekPit * 10)) = 0 Then
                            NowMomentVN = PrevMomentVN
                        Else
                            stI1T = 0
                        End If
                    End If

                    stI1 = HKK1(NowMomentVN, i, LNo, 0)
                    stI2T = HKK2(NowMomentVN, i, LNo, 0)

                    If stI2T = 0 Then stI1T = 0
                    If stI1T = 0 Then
                        stI3 = stI1
                    Else
                        stI3 = stI2T
                    End If

                    msg_zumen = "DRAW-REINFORCES"
                    msg_red_ar_name = "S" & CStr(BNo)
                    msg_red_ar_yakusu = 0
                    msg_red_ar_den1 = PCL(stI3)
                    msg_red_ar_den5 = 6
                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, msg_red_ar_name & msg_Comma)
                    Print(FNumCSV, stI3 & msg_Comma)
                    Print(FNumCSV, msg_red_ar_yakusu & msg_Comma)
                    Print(FNumCSV, msg_red_ar_den1 & msg_Comma)
                    PrintLine(FNumCSV, msg_red_ar_den5)

                    ' The single middle run goes from the quarter point to the three-quarter point
                    ' of the row, filling the gap the outer runs leave.
                    stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW / 4) * 1000)
                    msg_zumen = "DRAW-REINFORCE"
                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, stm & msg_Comma)
                    Print(FNumCSV, stI2 & msg_Comma)
                    Print(FNumCSV, posH & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    PrintLine(FNumCSV, "0")

                    ' The second point ends the middle run; the DRAW-REINFORCEE after it closes
                    ' the run.
                    stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW * 0.75) * 1000)

                    Print(FNumCSV, msg_zumen & msg_Comma)
                    Print(FNumCSV, stm & msg_Comma)
                    Print(FNumCSV, stI2 & msg_Comma)
                    Print(FNumCSV, posH & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    Print(FNumCSV, "0" & msg_Comma)
                    PrintLine(FNumCSV, "0")

                    msg_zumen = "DRAW-REINFORCEE"
                    PrintLine(FNumCSV, msg_zumen)

                    If stI2T = 0 Then
                        BaseMoment = 1
                    Else
                        BaseMoment = 0.5
                    End If
                    If (STA(NowMomentVN, i, LNo, 0) And 2) = 2 Then
                        BaseMoment = BaseMoment * 2
                    End If

                    posH = CInt(posH - mdl変数IO設計条件外力.TekPit * BaseMoment * 10)
                    If stI1T = 0 Then
                        stI1T = 1
                    Else
                        stI1T = 0
                    End If

                    PrevMomentVN = NowMomentVN

                End While

                ' As in the first pass, one level is always drawn at toHL, using the i = 1 column.
                posH = toHL

                NowMomentVN = GetLXNumSoku(posH, CInt(StartX), CInt(StartY), MomentVN)
                If NowMomentVN = MomentVN AndAlso TKR(NowMomentVN, i, LNo, 0) < TKR(NowMomentVN + 1, i, LNo, 0) Then
                    NowMomentVN = MomentVN + 1
                End If

                ' The closing middle run also uses only the HKK1 bar.
                stI3 = HKK1(NowMomentVN, i, LNo, 0)

                msg_zumen = "DRAW-REINFORCES"
                msg_red_ar_name = "S" & CStr(BNo)
                msg_red_ar_yakusu = 0
                msg_red_ar_den1 = PCL(stI3)
                msg_red_ar_den5 = 6
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, msg_red_ar_name & msg_Comma)
                Print(FNumCSV, stI3 & msg_Comma)
                Print(FNumCSV, msg_red_ar_yakusu & msg_Comma)
                Print(FNumCSV, msg_red_ar_den1 & msg_Comma)
                PrintLine(FNumCSV, msg_red_ar_den5)

                ' The middle run spans L(0) + WW/4 to L(0) + 0.75·WW, the same span the loop
                ' levels use.
                stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW / 4) * 1000)
                msg_zumen = "DRAW-REINFORCE"
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, stm & msg_Comma)
                Print(FNumCSV, stI2 & msg_Comma)
                Print(FNumCSV, posH & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                PrintLine(FNumCSV, "0")

                ' The end point of the closing middle run; DRAW-REINFORCEE follows it before the
                ' next row starts.
                stI2 = CInt((gBKI0.Z(iRowB).L(0) + WW * 0.75) * 1000)
                Print(FNumCSV, msg_zumen & msg_Comma)
                Print(FNumCSV, stm & msg_Comma)
                Print(FNumCSV, stI2 & msg_Comma)
                Print(FNumCSV, posH & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                Print(FNumCSV, "0" & msg_Comma)
                PrintLine(FNumCSV, "0")

                msg_zumen = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, msg_zumen)

            Next iRowB
        Next m

        ' Every pass ends by writing rows, and nothing here returns another value, so callers
        ' always receive 0.
        Return 0

    End Function

End Module
