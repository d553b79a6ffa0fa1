' Writes the horizontal-bar drawing records for one face of the front or back wall to an
' already-open CSV file, using Print and PrintLine on the file number it is given. It reads shared
' settings from TorveLio, HensuCal and HensuForm and changes none of them. A LAYER line is written
' first. Then, for each j, the x range from Z(j).L(0) to Z(j).L(1) is cut into four quarter zones.
' Each zone walks bar heights down from wEnd toward wStart, picks a bar number for each height,
' and writes one record block per bar. Each zone ends with one more bar placed exactly at wStart.
Option Strict Off
Option Explicit On
Partial Module mdl配筋図CSV

	'************************************************************************************************
	'機能      : 前後壁の水平筋CSV出力関数
	'宿入り設定
	'--------------------------------------------
    Public Function CSV前後壁水平(ByVal FNumCSV As Integer, ByVal LNo1 As Integer, ByVal LNo2 As Integer, ByVal wFuHaba() As Double, ByVal PCL() As Integer, ByVal BNo As Integer, Optional ByVal ENPtn As Integer = 0) As Integer
		' Every bar record shares one first coordinate, RebarFHaba, which is fixed from LNo1
		' before the loop starts. Only the x ends (wEX) and the height (wSX) change from bar to
		' bar. The function always returns 0, so callers cannot use the return value to detect a
		' problem.
		Dim BY As Double
		Dim j As Integer
		Dim wK As Double
		Dim wCl As Double
		Dim wRate As Double
		Dim RebarFHaba As Integer
		Dim wStart As Integer
		Dim [wEnd] As Integer
		Dim wSX As Integer
		Dim wEX As Integer

		Dim wCommand As String
		Dim wpbuf As String
		Dim wCpos As String
		Dim wcamma As String

		' These hold the fields written after the command name in each DRAW-REINFORCES record.
		' ITEM_FLG is not written; it decides whether the current bar takes the HKK1 number or the
		' HKK2 number.
		Dim ITEM_PCL As Integer
		Dim ITEM_FLG As Integer
		Dim ITEM_ALPHA As Integer
		Dim ITEM_BETA As Integer

		Dim ILNo As Integer
		Dim ILXNum As Integer
		Dim wPreLXNum As Integer
		Dim IPCNum As Integer

		' BKK1 and BKK2 are the two candidate bar numbers for the current height. When BKK2 is 0,
		' there is no alternate and every bar uses BKK1.
		Dim BKK1 As Integer
		Dim BKK2 As Integer

		Dim p As Integer


        wCommand = ""
        wCpos = ""
        wcamma = ","
        '
        If LNo1 = 10 Then
            ' LNo1 picks the label and the fixed coordinate. 10 means front outer, 9 front inner
            ' and 18 back outer; any other value, not only one particular number, falls through to
            ' back inner.
            wCpos = "前壁水平筋－外側"
            ' This is converted to whole millimetres by the Integer assignment. For example,
            ' wFuHaba(0) = 0.5 and SokuSt = 0.07 give (0.5 + 0.07 + 0.01) * 1000 = 580.
            RebarFHaba = (wFuHaba(0) + TorveLio.Hensu寸法潮位.gKaburi.SokuSt + 0.01) * 1000
        ElseIf LNo1 = 9 Then
            wCpos = "前壁水平筋－内側"
            ' For the inner face, the cover plus 0.01 is subtracted from the far side of the Mae
            ' thickness instead of added to wFuHaba(0).
            RebarFHaba = (wFuHaba(0) + TorveLio.Hensu寸法潮位.gAtu.Mae - (TorveLio.Hensu寸法潮位.gKaburi.SokuUt + 0.01)) * 1000
        ElseIf LNo1 = 18 Then
            wCpos = "後壁水平筋－外側"
            ' The back face is measured from GetH(0). The outer face lies the cover plus 0.01
            ' inside the end at wFuHaba(1).
            RebarFHaba = (My.Forms.frmMain.GetH(0) - wFuHaba(1) - (TorveLio.Hensu寸法潮位.gKaburi.SokuSt + 0.01)) * 1000
        Else
            wCpos = "後壁水平筋－内側"
            ' Here the SokuUt cover term is added, not subtracted, after the Kou thickness is
            ' taken off. Keep this sign in mind before you change the formula.
            RebarFHaba = (My.Forms.frmMain.GetH(0) - (wFuHaba(1) + TorveLio.Hensu寸法潮位.gAtu.Kou) + (TorveLio.Hensu寸法潮位.gKaburi.SokuUt + 0.01)) * 1000
        End If
        '
        If TorveLio.mdl変数IO設計条件外力.函Sw = 0 Then LNo2 = LNo1
        '
        wCommand = "LAYER"
        ' This is the only LAYER line for the call. All DRAW records below belong to it, so the
        ' label must be written before the loop.
        Print(FNumCSV, wCommand & wcamma) : PrintLine(FNumCSV, wCpos & ",,,,,,,,,,,,,,,,,,,")
        ' Each pass over j writes four zones of bars. Zone 1 spans L(0) to L(0)+wCl/4, zone 2
        ' spans to wCl/2, zone 3 spans to 0.75*wCl, and zone 4 spans to L(1). For j = 1 the start
        ' is replaced by a cover-based value, and for the last j the end is replaced by one.
        For j = 1 To TorveLio.Hensu寸法潮位.RNum1
            ' BY and wK are passed to GetLXNumSoku together with the height, so they must be in
            ' the same millimetre units as wSX.
            BY = TorveLio.Hensu寸法潮位.gAtu.Tei / 2 * 1000
            wK = (TorveLio.Hensu寸法潮位.gKJotan - TorveLio.Hensu寸法潮位.gKKatan) * 1000
            ILXNum = 0
            ' wPreLXNum is cleared only here, once per j. Because of this, the first bar of zones
            ' 2 to 4 is compared with the number left over from the previous zone.
            wPreLXNum = 0
            ' wCl is the x length that is split into quarters for the wEX ends below.
            wCl = TorveLio.Hensu.gBKI0.Z(j).L(1) - TorveLio.Hensu.gBKI0.Z(j).L(0)
            ' The first half of the j range uses LNo1, and the rest uses LNo2. For RNum1 = 3,
            ' Ceiling(1.5) = 2, so j = 1 and 2 use LNo1 and j = 3 uses LNo2. When 函Sw is 0, LNo2
            ' was already set equal to LNo1, so every j uses LNo1.
            If j <= Math.Ceiling(TorveLio.Hensu寸法潮位.RNum1 / 2) Then
                ILNo = LNo1
            Else
                ILNo = LNo2
            End If
            '
            wStart = (TorveLio.Hensu寸法潮位.gAtu.Tei + TorveLio.Hensu寸法潮位.gAtu.Hanti / 2) * 1000
            [wEnd] = wK - 100
            wSX = [wEnd]
            ITEM_FLG = 0
            ILXNum = 0
            ' p is the table index used for zone 1. The outer end of the first j takes 5, and
            ' every later j takes 3.
            If j = 1 Then
                p = 5
            ElseIf j < 2 Then
            Else
                p = 3
            End If
            ' The walk stops once a further bar would land within half a pitch of wStart. The last
            ' gap before the closing bar at wStart is therefore at least half a pitch. For
            ' example, with wEnd = 2900, wStart = 600 and a 250 step, bars go at 2900 down to 900.
            ' The next height, 650, fails 650 >= 725, so the closing bar goes at 600.
            Do While (wSX >= wStart + TorveLio.mdl変数IO設計条件外力.TekPit * 10 / 2)
                ' The bar group is looked up from the current height, so it can change partway
                ' down the wall.
                ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN) '壁内最大筋番号

                ' At the top group MomentVN, the code moves to MomentVN + 1 only when TKR gives a
                ' larger value there.
                If (ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN) Then
                    If HensuCal.TKR(ILXNum, p, ILNo, 0) < HensuCal.TKR(ILXNum + 1, p, ILNo, 0) Then
                        ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN + 1
                    End If
                End If
                '
                If (ILXNum <> wPreLXNum) Then 'それまでの配筋と異なる
                    ' A change of group is accepted only where BasePitchCheck, measured from wEnd,
                    ' returns non-zero. Otherwise the previous group is kept. When the change is
                    ' accepted, alternation restarts on BKK1.
                    If (BasePitchCheck([wEnd], wSX, TorveLio.mdl変数IO設計条件外力.TekPit * 10) = 0) Then
                        ILXNum = wPreLXNum
                    Else
                        ITEM_FLG = 0
                    End If
                End If
                '
                BKK1 = HensuCal.HKK1(ILXNum, p, ILNo, 0)
                BKK2 = HensuCal.HKK2(ILXNum, p, ILNo, 0)
                ' If there is no alternate number, the bar falls back to BKK1 whatever the toggle
                ' state.
                If BKK2 = 0 Then ITEM_FLG = 0
                '
                If (ITEM_FLG = 0) Then
                    IPCNum = BKK1
                Else
                    IPCNum = BKK2
                End If
                '
                wCommand = "DRAW-REINFORCES"
                ' The record is the command name followed by "S" plus BNo, the bar number, 0, the
                ' PCL entry for that bar number, and 6. PCL must therefore have an index for every
                ' number that HKK1 or HKK2 can return.
                wpbuf = "S" & CStr(BNo)
                ITEM_BETA = 0
                ITEM_PCL = PCL(IPCNum)
                ITEM_ALPHA = 6
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, wpbuf & wcamma)
                Print(FNumCSV, IPCNum & wcamma)
                Print(FNumCSV, ITEM_BETA & wcamma)
                Print(FNumCSV, ITEM_PCL & wcamma)
                PrintLine(FNumCSV, ITEM_ALPHA)
                '
                If j = 1 Then
                    ' For j = 1, zone 1 starts at the cover plus 0.01 instead of at L(0), so the
                    ' first bar reaches the outer end.
                    wEX = (TorveLio.Hensu寸法潮位.gKaburi.SokuSt + 0.01) * 1000
                Else
                    wEX = TorveLio.Hensu.gBKI0.Z(j).L(0) * 1000
                End If
                ' The two DRAW-REINFORCE lines give the two ends of one straight bar. Both ends
                ' share RebarFHaba and the height wSX, and only the x value differs.
                wCommand = "DRAW-REINFORCE"
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                '
                wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 4) * 1000
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                '
                wCommand = "DRAW-REINFORCEE"
                ' DRAW-REINFORCEE closes the block opened by DRAW-REINFORCES. Every block written
                ' here holds exactly two DRAW-REINFORCE lines.
                PrintLine(FNumCSV, wCommand)
                '
                If BKK2 = 0 Then
                    ' With two alternating numbers, each one keeps the full pitch because the step
                    ' is halved. For example, TekPit = 25 gives a full step of 250 and a half step
                    ' of 125.
                    wRate = 1
                Else
                    wRate = 0.5
                End If
                ' When bit 2 of STA is set, the step is doubled. With BKK2 non-zero, this gives
                ' 0.5 * 2 = 1, so the step is back to the full pitch.
                If (HensuForm.STA(ILXNum, p, ILNo, 0) And 2) = 2 Then wRate = wRate * 2 '1本付きの場合
                ' wSX is an Integer, so a fractional step is rounded on assignment. Each height
                ' comes from the previous rounded height, not from wEnd.
                wSX = wSX - TorveLio.mdl変数IO設計条件外力.TekPit * wRate * 10
                ' Flipping the flag makes the next bar take the other of BKK1 and BKK2. A group
                ' change resets the flag, and so does a missing BKK2.
                If ITEM_FLG = 0 Then 'BKK1又はBKK2の選択
                    ITEM_FLG = 1
                Else
                    ITEM_FLG = 0
                End If
                ' The next height compares its group against this one to detect a change.
                wPreLXNum = ILXNum
            Loop
            '
            wSX = wStart
            ' The closing bar sits exactly at wStart. It always uses the HKK1 number, with no
            ' alternation. Its group is looked up fresh, without the MomentVN adjustment or the
            ' pitch check.
            ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN)
            IPCNum = HensuCal.HKK1(ILXNum, p, ILNo, 0)
            wCommand = "DRAW-REINFORCES"
            wpbuf = "S" & CStr(BNo)
            ITEM_BETA = 0
            ITEM_PCL = PCL(IPCNum)
            ITEM_ALPHA = 6
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, wpbuf & wcamma)
            Print(FNumCSV, IPCNum & wcamma)
            Print(FNumCSV, ITEM_BETA & wcamma)
            Print(FNumCSV, ITEM_PCL & wcamma)
            PrintLine(FNumCSV, ITEM_ALPHA)
            '
            If j = 1 Then
                wEX = (TorveLio.Hensu寸法潮位.gKaburi.SokuSt + 0.01) * 1000
            Else
                wEX = TorveLio.Hensu.gBKI0.Z(j).L(0) * 1000
            End If
            wCommand = "DRAW-REINFORCE"
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            '
            wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 4) * 1000
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            '
            wCommand = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wCommand)
            '
            wSX = [wEnd]
            ITEM_FLG = 0
            ILXNum = 0
            ' The middle zones use p = 4 for the first and last j, and p = 1 for all others.
            If j = 1 Or j = TorveLio.Hensu寸法潮位.RNum1 Then
                p = 4
            Else
                p = 1
            End If
            Do While (wSX >= wStart + TorveLio.mdl変数IO設計条件外力.TekPit * 10 / 2)
                ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN) '壁内最大筋番号
                If (ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN) Then
                    If HensuCal.TKR(ILXNum, p, ILNo, 0) < HensuCal.TKR(ILXNum + 1, p, ILNo, 0) Then
                        ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN + 1
                    End If
                End If
                '
                If (ILXNum <> wPreLXNum) Then 'それまでの配筋と異なる
                    If (BasePitchCheck([wEnd], wSX, TorveLio.mdl変数IO設計条件外力.TekPit * 10) = 0) Then
                        ILXNum = wPreLXNum
                    Else
                        ITEM_FLG = 0
                    End If
                End If
                '
                BKK1 = HensuCal.HKK1(ILXNum, p, ILNo, 0)
                BKK2 = HensuCal.HKK2(ILXNum, p, ILNo, 0)
                If BKK2 = 0 Then ITEM_FLG = 0
                '
                If (ITEM_FLG = 0) Then
                    IPCNum = BKK1
                Else
                    IPCNum = BKK2
                End If
                '
                wCommand = "DRAW-REINFORCES"
                wpbuf = "S" & CStr(BNo)
                ITEM_BETA = 0
                ITEM_PCL = PCL(IPCNum)
                ITEM_ALPHA = 6
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, wpbuf & wcamma)
                Print(FNumCSV, IPCNum & wcamma)
                Print(FNumCSV, ITEM_BETA & wcamma)
                Print(FNumCSV, ITEM_PCL & wcamma)
                PrintLine(FNumCSV, ITEM_ALPHA)
                '
                wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 4) * 1000
                wCommand = "DRAW-REINFORCE"
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                '
                wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 2) * 1000
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                '
                wCommand = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wCommand)
                '
                If BKK2 = 0 Then
                    wRate = 1
                Else
                    wRate = 0.5
                End If
                If (HensuForm.STA(ILXNum, p, ILNo, 0) And 2) = 2 Then wRate = wRate * 2 '1本付きの場合
                wSX = wSX - TorveLio.mdl変数IO設計条件外力.TekPit * wRate * 10
                If ITEM_FLG = 0 Then 'BKK1又はBKK2の選択
                    ITEM_FLG = 1
                Else
                    ITEM_FLG = 0
                End If
                wPreLXNum = ILXNum
            Loop
            '
            wSX = wStart
            ' This closing bar at wStart for zone 2 uses the p chosen for this zone.
            ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN)
            IPCNum = HensuCal.HKK1(ILXNum, p, ILNo, 0)
            wCommand = "DRAW-REINFORCES"
            wpbuf = "S" & CStr(BNo)
            ITEM_BETA = 0
            ITEM_PCL = PCL(IPCNum)
            ITEM_ALPHA = 6
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, wpbuf & wcamma)
            Print(FNumCSV, IPCNum & wcamma)
            Print(FNumCSV, ITEM_BETA & wcamma)
            Print(FNumCSV, ITEM_PCL & wcamma)
            PrintLine(FNumCSV, ITEM_ALPHA)
            '
            wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 4) * 1000
            wCommand = "DRAW-REINFORCE"
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            '
            wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 2) * 1000
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            '
            wCommand = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wCommand)
            '
            wSX = [wEnd]
            ITEM_FLG = 0
            ILXNum = 0
            If j = 1 Or j = TorveLio.Hensu寸法潮位.RNum1 Then
                p = 4
            Else
                p = 1
            End If
            Do While (wSX >= wStart + TorveLio.mdl変数IO設計条件外力.TekPit * 10 / 2)
                ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN) '壁内最大筋番号
                If (ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN) Then
                    If HensuCal.TKR(ILXNum, p, ILNo, 0) < HensuCal.TKR(ILXNum + 1, p, ILNo, 0) Then
                        ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN + 1
                    End If
                End If
                '
                If (ILXNum <> wPreLXNum) Then 'それまでの配筋と異なる
                    If (BasePitchCheck([wEnd], wSX, TorveLio.mdl変数IO設計条件外力.TekPit * 10) = 0) Then
                        ILXNum = wPreLXNum
                    Else
                        ITEM_FLG = 0
                    End If
                End If
                '
                BKK1 = HensuCal.HKK1(ILXNum, p, ILNo, 0)
                BKK2 = HensuCal.HKK2(ILXNum, p, ILNo, 0)
                If BKK2 = 0 Then ITEM_FLG = 0
                '
                If (ITEM_FLG = 0) Then
                    IPCNum = BKK1
                Else
                    IPCNum = BKK2
                End If
                '
                wCommand = "DRAW-REINFORCES"
                wpbuf = "S" & CStr(BNo)
                ITEM_BETA = 0
                ITEM_PCL = PCL(IPCNum)
                ITEM_ALPHA = 6
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, wpbuf & wcamma)
                Print(FNumCSV, IPCNum & wcamma)
                Print(FNumCSV, ITEM_BETA & wcamma)
                Print(FNumCSV, ITEM_PCL & wcamma)
                PrintLine(FNumCSV, ITEM_ALPHA)
                '
                wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 2) * 1000
                wCommand = "DRAW-REINFORCE"
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                '
                wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl * 0.75) * 1000
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                '
                wCommand = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wCommand)
                '
                If BKK2 = 0 Then
                    wRate = 1
                Else
                    wRate = 0.5
                End If
                If (HensuForm.STA(ILXNum, p, ILNo, 0) And 2) = 2 Then wRate = wRate * 2 '1本付きの場合
                wSX = wSX - TorveLio.mdl変数IO設計条件外力.TekPit * wRate * 10
                If ITEM_FLG = 0 Then 'BKK1又はBKK2の選択
                    ITEM_FLG = 1
                Else
                    ITEM_FLG = 0
                End If
                wPreLXNum = ILXNum
            Loop
            '
            wSX = wStart
            ' This closing bar at wStart for zone 3 uses HKK1 with the middle-zone p.
            ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN)
            IPCNum = HensuCal.HKK1(ILXNum, p, ILNo, 0)
            wCommand = "DRAW-REINFORCES"
            wpbuf = "S" & CStr(BNo)
            ITEM_BETA = 0
            ITEM_PCL = PCL(IPCNum)
            ITEM_ALPHA = 6
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, wpbuf & wcamma)
            Print(FNumCSV, IPCNum & wcamma)
            Print(FNumCSV, ITEM_BETA & wcamma)
            Print(FNumCSV, ITEM_PCL & wcamma)
            PrintLine(FNumCSV, ITEM_ALPHA)
            '
            wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl / 2) * 1000
            wCommand = "DRAW-REINFORCE"
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            '
            wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl * 0.75) * 1000
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            '
            wCommand = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wCommand)
            '
            wSX = [wEnd]
            ITEM_FLG = 0
            ILXNum = 0
            ' Zone 4 mirrors zone 1. Only the last j takes 5 and all others take 3, so each end of
            ' the whole run uses the same p value.
            If j = TorveLio.Hensu寸法潮位.RNum1 Then
                p = 5
            ElseIf j >= TorveLio.Hensu寸法潮位.RNum1 Then
            Else
                p = 3
            End If
            Do While (wSX >= wStart + TorveLio.mdl変数IO設計条件外力.TekPit * 10 / 2)
                ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN) '壁内最大筋番号
                If (ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN) Then
                    If HensuCal.TKR(ILXNum, p, ILNo, 0) < HensuCal.TKR(ILXNum + 1, p, ILNo, 0) Then
                        ILXNum = TorveLio.mdl変数IO設計条件外力.MomentVN + 1
                    End If
                End If
                '
                If (ILXNum <> wPreLXNum) Then 'それまでの配筋と異なる
                    If (BasePitchCheck([wEnd], wSX, TorveLio.mdl変数IO設計条件外力.TekPit * 10) = 0) Then
                        ILXNum = wPreLXNum
                    Else
                        ITEM_FLG = 0
                    End If
                End If
                '
                BKK1 = HensuCal.HKK1(ILXNum, p, ILNo, 0)
                BKK2 = HensuCal.HKK2(ILXNum, p, ILNo, 0)
                If BKK2 = 0 Then ITEM_FLG = 0
                '
                If (ITEM_FLG = 0) Then
                    IPCNum = BKK1
                Else
                    IPCNum = BKK2
                End If
                '
                wCommand = "DRAW-REINFORCES"
                wpbuf = "S" & CStr(BNo)
                ITEM_BETA = 0
                ITEM_PCL = PCL(IPCNum)
                ITEM_ALPHA = 6
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, wpbuf & wcamma)
                Print(FNumCSV, IPCNum & wcamma)
                Print(FNumCSV, ITEM_BETA & wcamma)
                Print(FNumCSV, ITEM_PCL & wcamma)
                PrintLine(FNumCSV, ITEM_ALPHA)
                '
                wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl * 0.75) * 1000
                wCommand = "DRAW-REINFORCE"
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                ' For the last j, the bar runs to GetH(1) less the cover plus 0.01 instead of
                ' stopping at L(1). This mirrors the cover-based start used for j = 1 in zone 1.
                If j = TorveLio.Hensu寸法潮位.RNum1 Then
                    wEX = (My.Forms.frmMain.GetH(1) - (TorveLio.Hensu寸法潮位.gKaburi.SokuSt + 0.01)) * 1000
                Else
                    wEX = TorveLio.Hensu.gBKI0.Z(j).L(1) * 1000
                End If
                Print(FNumCSV, wCommand & wcamma)
                Print(FNumCSV, RebarFHaba & wcamma)
                Print(FNumCSV, wEX & wcamma)
                Print(FNumCSV, wSX & wcamma)
                Print(FNumCSV, "0" & wcamma)
                Print(FNumCSV, "0" & wcamma)
                PrintLine(FNumCSV, "0")
                wCommand = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wCommand)
                '
                If BKK2 = 0 Then
                    wRate = 1
                Else
                    wRate = 0.5
                End If
                If (HensuForm.STA(ILXNum, p, ILNo, 0) And 2) = 2 Then wRate = wRate * 2 '1本付きの場合
                wSX = wSX - TorveLio.mdl変数IO設計条件外力.TekPit * wRate * 10
                If ITEM_FLG = 0 Then 'BKK1又はBKK2の選択
                    ITEM_FLG = 1
                Else
                    ITEM_FLG = 0
                End If
                wPreLXNum = ILXNum
            Loop
            '
            wSX = wStart
            ' This closing bar at wStart for zone 4 uses the same end rules for wEX as the loop
            ' above.
            ILXNum = GetLXNumSoku(wSX, BY, wK, TorveLio.mdl変数IO設計条件外力.MomentVN)
            IPCNum = HensuCal.HKK1(ILXNum, p, ILNo, 0)
            wCommand = "DRAW-REINFORCES"
            wpbuf = "S" & CStr(BNo)
            ITEM_BETA = 0
            ITEM_PCL = PCL(IPCNum)
            ITEM_ALPHA = 6
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, wpbuf & wcamma)
            Print(FNumCSV, IPCNum & wcamma)
            Print(FNumCSV, ITEM_BETA & wcamma)
            Print(FNumCSV, ITEM_PCL & wcamma)
            PrintLine(FNumCSV, ITEM_ALPHA)
            '
            wEX = (TorveLio.Hensu.gBKI0.Z(j).L(0) + wCl * 0.75) * 1000
            wCommand = "DRAW-REINFORCE"
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            ' The closing bar must use the same end choice as the loop bars so that it lines up
            ' with them at the outer end.
            If j = TorveLio.Hensu寸法潮位.RNum1 Then
                wEX = (My.Forms.frmMain.GetH(1) - (TorveLio.Hensu寸法潮位.gKaburi.SokuSt + 0.01)) * 1000
            Else
                wEX = TorveLio.Hensu.gBKI0.Z(j).L(1) * 1000
            End If
            Print(FNumCSV, wCommand & wcamma)
            Print(FNumCSV, RebarFHaba & wcamma)
            Print(FNumCSV, wEX & wcamma)
            Print(FNumCSV, wSX & wcamma)
            Print(FNumCSV, "0" & wcamma)
            Print(FNumCSV, "0" & wcamma)
            PrintLine(FNumCSV, "0")
            wCommand = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wCommand)

        Next j
        ' The result is 0 regardless of what was written.
        CSV前後壁水平 = 0
	End Function
	'************************************************************************************************
End Module
