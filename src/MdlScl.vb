' Finds the world-coordinate box for a section figure and one screen scale that maps it onto a
' picture area. Mk_xyminmax runs first and returns a padded box through its ByRef arguments. For
' figure 2 it also traces the caisson outline into HensuForm.DanGaiP and sets
' HensuForm.DanGaiPCnt, and both stay set after the call. Mk_scl then takes that box and a screen
' rectangle, picks one scale for both axes and widens the box in place to match the screen's
' aspect.
Option Strict Off
Option Explicit On


Module MdlScl

    ''' <summary>
    ''' Min values start at 999.9 and max values at -999.9, so any real coordinate replaces them.
    ''' The figure's own extent (Teki) is copied into the Atu box and then to the outputs. A ZuIndex
    ''' outside 0 to 2 finds nothing, so the box falls back to 0..10 on both axes before padding.
    ''' </summary>
    Public Sub Mk_xyminmax(ZuIndex As Integer, _
            ByRef rfx_min As Double, ByRef rfy_min As Double, _
            ByRef rfx_max As Double, ByRef rfy_max As Double, Optional YohakuFlg As Integer = 0)

        Dim iPCnt As Integer

        Dim AtuX_MIN As Double      ''厚さの配列での最小座標
        Dim AtuY_MIN As Double      ''厚さの配列での最小座標
        Dim AtuX_MAX As Double      ''厚さの配列での最大座標
        Dim AtuY_MAX As Double      ''厚さの配列での最大座標

        Dim TekiX_MIN As Double     ''摘要の配列で最小座標値
        Dim TekiY_MIN As Double     ''摘要の配列で最小座標値
        Dim TekiX_MAX As Double     ''摘要の配列で最大座標値
        Dim TekiY_MAX As Double     ''摘要の配列で最大座標値

        Dim Suncalx_MIN As Double     ''寸法の時に計算する最小座標
        Dim Suncaly_MIN As Double     ''寸法の時に計算する最小座標
        Dim Suncalx_MAX As Double     ''寸法の時に計算する最大座標
        Dim Suncaly_MAX As Double     ''寸法の時に計算する最大座標
        Const IniX_Min As Double = 999.9
        Const IniY_Min As Double = 999.9
        Const IniX_Max As Double = -999.9
        Const IniY_Max As Double = -999.9

        Dim DxMax As Double, DxMin As Double, DyMax As Double, DyMin As Double

        AtuX_MIN = IniX_Min
        AtuY_MIN = IniY_Min
        AtuX_MAX = IniX_Max
        AtuY_MAX = IniY_Max
        TekiX_MIN = IniX_Min
        TekiY_MIN = IniY_Min
        TekiX_MAX = IniX_Max
        TekiY_MAX = IniY_Max
        Suncalx_MIN = IniX_Min
        Suncaly_MIN = IniY_Min
        Suncalx_MAX = IniX_Max
        Suncaly_MAX = IniY_Max

        rfx_min = IniX_Min
        rfx_max = IniX_Max
        rfy_min = IniY_Min
        rfy_max = IniY_Max

        ' Figures 0 and 1 use the whole base: x runs from 0 to g底全(0) and y from 0 to g底全(1).
        If ZuIndex = 0 Or ZuIndex = 1 Then

            If mdl変数IO設計条件外力.係防Sw = 2 And mdl変数IO設計条件外力.函Sw = 1 And mdl変数IO設計条件外力.堤方Sw = 1 Then

                TekiX_MIN = 0
                TekiX_MAX = Hensu寸法潮位.g底全(0)
                TekiY_MIN = 0
                TekiY_MAX = Hensu寸法潮位.g底全(1)

            Else

                TekiX_MIN = 0
                TekiX_MAX = Hensu寸法潮位.g底全(0)
                TekiY_MIN = 0
                TekiY_MAX = Hensu寸法潮位.g底全(1)

            End If
        ElseIf ZuIndex = 2 Then        ''寸法潮位図

            ' Figure 2 traces an open outline from the front bottom corner (0, gKKatan), up the
            ' front, across the top and down to (g底全(0), gKKatan). iPCnt is always the next free
            ' slot. At most 12 points are written (the start, 3 at the front, 3 for the wall, 4 at
            ' the back and the end), so DanGaiP needs at least 12 entries.
            iPCnt = 0

            HensuForm.DanGaiP(iPCnt).X = 0
            HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKKatan

            iPCnt = iPCnt + 1

            If Hensu寸法潮位.gAtu.Futype(0, 0) <> 0 Then

                HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X
                HensuForm.DanGaiP(iPCnt).Y = HensuForm.DanGaiP(iPCnt - 1).Y + Hensu寸法潮位.gAtu.FuSen(0, 0)
                iPCnt = iPCnt + 1

                ' If FuSen and FuTuke differ by more than 0.0001, the footing top is one sloped
                ' edge. Otherwise the top is flat and ends in a 45-degree haunch of FuHanti(0,0).
                ' Example: from (0,0) with FuSen 0.5, FuHaba 1.5 and FuHanti 0.3, the points are
                ' (0,0.5), (1.2,0.5) and (1.5,0.8).
                If Math.Abs(Hensu寸法潮位.gAtu.FuSen(0, 0) - Hensu寸法潮位.gAtu.FuTuke(0, 0)) > 0.0001 Then

                    HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X + Hensu寸法潮位.gAtu.FuHaba(0, 0)
                    HensuForm.DanGaiP(iPCnt).Y = HensuForm.DanGaiP(0).Y + Hensu寸法潮位.gAtu.FuTuke(0, 0)

                    iPCnt = iPCnt + 1

                Else

                    HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X + Hensu寸法潮位.gAtu.FuHaba(0, 0) - Hensu寸法潮位.gAtu.FuHanti(0, 0)
                    HensuForm.DanGaiP(iPCnt).Y = HensuForm.DanGaiP(0).Y + Hensu寸法潮位.gAtu.FuSen(0, 0)
                    iPCnt = iPCnt + 1

                    HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X + Hensu寸法潮位.gAtu.FuHanti(0, 0)
                    HensuForm.DanGaiP(iPCnt).Y = HensuForm.DanGaiP(0).Y + Hensu寸法潮位.gAtu.FuSen(0, 0) + Hensu寸法潮位.gAtu.FuHanti(0, 0)
                    iPCnt = iPCnt + 1

                End If

            End If

            ' With SlitSw 0 the wall rises straight to gKJotan. Otherwise it rises to gUsedYJotan.
            ' If that differs from gKJotan, the outline steps across by Mae + RSzA(0), plus KouY
            ' when gKJotan is the lower, and then goes vertically to gKJotan.
            If mdl変数IO設計条件外力.SlitSw = 0 Then   ''通常ケーソン

                HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X
                HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKJotan
                iPCnt = iPCnt + 1

            Else                                        ''スリットケーソン

                HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X
                HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gUsedYJotan
                iPCnt = iPCnt + 1

                If Math.Abs(Hensu寸法潮位.gKJotan - Hensu寸法潮位.gUsedYJotan) > 0.0001 Then

                    If Hensu寸法潮位.gKJotan < Hensu寸法潮位.gUsedYJotan Then  ''通常の場合

                        HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X + Hensu寸法潮位.gAtu.Mae + Hensu寸法潮位.RSzA(0) + Hensu寸法潮位.gAtu.KouY
                        HensuForm.DanGaiP(iPCnt).Y = HensuForm.DanGaiP(iPCnt - 1).Y
                        iPCnt = iPCnt + 1

                        HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X
                        HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKJotan
                        iPCnt = iPCnt + 1


                    Else                                                    ''遊水部の方が高い場合

                        HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X + Hensu寸法潮位.gAtu.Mae + Hensu寸法潮位.RSzA(0)
                        HensuForm.DanGaiP(iPCnt).Y = HensuForm.DanGaiP(iPCnt - 1).Y
                        iPCnt = iPCnt + 1

                        HensuForm.DanGaiP(iPCnt).X = HensuForm.DanGaiP(iPCnt - 1).X
                        HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKJotan
                        iPCnt = iPCnt + 1

                    End If

                End If

            End If

            ' The back mirrors the front. Without a back footing the top runs to x = g底全(0). With
            ' one, it drops at g底全(0) - FuHaba(0,1) and makes the same sloped-or-haunched choice.
            If Hensu寸法潮位.gAtu.Futype(0, 1) = 0 Then

                HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0)
                HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKJotan
                iPCnt = iPCnt + 1

            Else

                HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1)
                HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKJotan
                iPCnt = iPCnt + 1

                If Math.Abs(Hensu寸法潮位.gAtu.FuSen(0, 1) - Hensu寸法潮位.gAtu.FuTuke(0, 1)) > 0.0001 Then

                    HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1)
                    HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.FuTuke(0, 1)
                    iPCnt = iPCnt + 1

                Else

                    HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1)
                    HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.FuSen(0, 1) + Hensu寸法潮位.gAtu.FuHanti(0, 1)
                    iPCnt = iPCnt + 1

                    HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1) + Hensu寸法潮位.gAtu.FuHanti(0, 1)
                    HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.FuSen(0, 1)
                    iPCnt = iPCnt + 1

                End If

                HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0)
                HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.FuSen(0, 1)
                iPCnt = iPCnt + 1

            End If

            HensuForm.DanGaiP(iPCnt).X = Hensu寸法潮位.g底全(0)
            HensuForm.DanGaiP(iPCnt).Y = Hensu寸法潮位.gKKatan
            iPCnt = iPCnt + 1

            HensuForm.DanGaiPCnt = iPCnt

            For iPCnt = 0 To (HensuForm.DanGaiPCnt - 1)

                If HensuForm.DanGaiP(iPCnt).X < TekiX_MIN Then TekiX_MIN = HensuForm.DanGaiP(iPCnt).X
                If TekiX_MAX < HensuForm.DanGaiP(iPCnt).X Then TekiX_MAX = HensuForm.DanGaiP(iPCnt).X

                If HensuForm.DanGaiP(iPCnt).Y < TekiY_MIN Then TekiY_MIN = HensuForm.DanGaiP(iPCnt).Y
                If TekiY_MAX < HensuForm.DanGaiP(iPCnt).Y Then TekiY_MAX = HensuForm.DanGaiP(iPCnt).Y

            Next iPCnt

        End If

        If TekiX_MIN < AtuX_MIN Then AtuX_MIN = TekiX_MIN
        If AtuX_MAX < TekiX_MAX Then AtuX_MAX = TekiX_MAX
        If TekiY_MIN < AtuY_MIN Then AtuY_MIN = TekiY_MIN
        If AtuY_MAX < TekiY_MAX Then AtuY_MAX = TekiY_MAX

        rfy_min = AtuY_MIN
        rfy_max = AtuY_MAX

        rfx_min = AtuX_MIN
        rfx_max = AtuX_MAX

        ' Exact equality with a sentinel means nothing was found on that side, and 0..10 keeps the
        ' padding below finite.
        If rfx_min = IniX_Min Then rfx_min = 0
        If rfx_max = IniX_Max Then rfx_max = 10
        If rfy_min = IniY_Min Then rfy_min = 0
        If rfy_max = IniY_Max Then rfy_max = 10


        ' YohakuFlg 0 adds a 1-unit margin, then 10% of the span on each side. rfx_max is widened
        ' using the already-moved rfx_min, so the upper margin comes out larger. Example: x 0..10
        ' becomes -1..11, then min -2.2 and max 11 + 13.2*0.1 = 12.32.
        If YohakuFlg = 0 Then

            rfx_min = rfx_min - 1
            rfx_max = rfx_max + 1
            rfy_min = rfy_min - 1
            rfy_max = rfy_max + 1

            rfx_min = rfx_min - Math.Abs(rfx_max - rfx_min) * 0.1
            rfx_max = rfx_max + Math.Abs(rfx_max - rfx_min) * 0.1
            rfy_min = rfy_min - Math.Abs(rfy_max - rfy_min) * 0.1
            rfy_max = rfy_max + Math.Abs(rfy_max - rfy_min) * 0.1

        ElseIf YohakuFlg = 1 Then

            ' YohakuFlg 1 adds the same 1-unit margin, then half the span on each side in x and a
            ' fifth in y. Any other YohakuFlg adds no padding. Example: x 0..10 becomes -1..11 and
            ' then -7..17, while y 0..5 becomes -1..6 and then -2.4..7.4.
            rfx_min = rfx_min - 1
            rfx_max = rfx_max + 1
            rfy_min = rfy_min - 1
            rfy_max = rfy_max + 1

            ' The span is below 2 here only if the incoming max was below the min. In that case a
            ' window of width 2 around the midpoint is used instead.
            If rfx_max - rfx_min < 2 Then   ''最大最小が２未満となった時の対応
                DxMax = (rfx_max + rfx_min) * 0.5 + 1
                DxMin = (rfx_max + rfx_min) * 0.5 - 1
            Else
                DxMax = rfx_max + (rfx_max - rfx_min) * 0.5
                DxMin = rfx_min - (rfx_max - rfx_min) * 0.5
            End If

            If rfy_max - rfy_min < 2 Then   ''最大最小が２未満となった時の対応
                DyMax = (rfy_max + rfy_min) * 0.5 + 1
                DyMin = (rfy_max + rfy_min) * 0.5 - 1
            Else
                DyMax = rfy_max + (rfy_max - rfy_min) * 0.2
                DyMin = rfy_min - (rfy_max - rfy_min) * 0.2
            End If

            rfx_min = DxMin
            rfy_min = DyMin
            rfx_max = DxMax
            rfy_max = DyMax

        End If

    End Sub

    ''' <summary>
    ''' Takes the smaller of the two screen-units-per-world-unit ratios, so the world box fits on
    ''' both axes, and returns it. The ByRef box is rebuilt around its centre to the size the screen
    ''' covers at that scale, so one axis keeps its extent and the other widens. Example: a 400 x
    ''' 200 screen with world 0..10 by 0..10 gives ratios 40 and 20 and a scale of 20; x becomes
    ''' -5..15 and y stays 0..10.
    ''' </summary>
    Public Function Mk_scl(ByRef kx_min As Double, ByRef ky_min As Double, ByRef kx_max As Double, ByRef ky_max As Double, _
                 gx_min As Integer, gy_min As Integer, gx_max As Integer, gy_max As Integer) As Double

        Dim iXzukei As Integer, iYzukei As Integer, ax As Double, ay As Double
        Dim idx As Double, idy As Double, dx As Double
        Dim rx As Double, ry As Double

        iXzukei = gx_max - gx_min
        iYzukei = gy_max - gy_min

        ax = kx_max - kx_min        '実値での長さ
        ay = ky_max - ky_min

        idx = iXzukei / ax
        idy = iYzukei / ay

        If idx < idy Then
            dx = idx
        Else
            dx = idy
        End If

        rx = (kx_min + kx_max) / 2
        ry = (ky_min + ky_max) / 2

        kx_min = rx - iXzukei / dx / 2
        ky_min = ry - iYzukei / dx / 2
        kx_max = rx + iXzukei / dx / 2
        ky_max = ry + iYzukei / dx / 2

        Mk_scl = dx

    End Function

End Module
