' Writes plan and section drawings as plain-text lists of line records. Put_HeimenZu and
' Put_DanmenZu each open a .pzk file under APP_PATH, set the module-level extents and scale
' through Mk_xyminmax and Mk_scl, and write records of the form "L x0 y0 x1 y1 flag 1". They also
' write dimension records through DrawSunpo_pzk. Every drawn point is first converted by KzToPlt,
' which reads x_min, y_min, y_max and p_scl, so a Put call must set those fields before any
' conversion, and the fields reflect whichever Put call ran last. Both Put functions read their
' geometry from globals such as gZ4, gB4, g底全 and gAtu rather than from parameters. Put_HeimenZu
' also adds a reference line to a file the caller opened, while Put_DanmenZu writes its own .pdt
' index file.
Option Strict Off
Option Explicit On

Imports System.Math

Module MdlPltZu

    ''' <summary>
    ''' Extents and scale shared by both Put functions and KzToPlt. Each Put call overwrites them
    ''' before drawing. Until the first such call they are 0, so KzToPlt would return 0 for any
    ''' point.
    ''' </summary>
    Dim x_min, x_max, y_min, y_max, p_scl As Double
    ''' <summary>
    ''' Counter added to the plan file name in Put_HeimenZu. It starts at 0 and rises by one per
    ''' call whatever ZuIndex is, and nothing shown resets it. So a call for ZuIndex 0 followed by
    ''' one for ZuIndex 1 writes K00平面図.pzk and then K11平面図.pzk.
    ''' </summary>
    Dim h As Integer

    ''' <summary>
    ''' Draws the plan for ZuIndex into a new .pzk file and returns 0. It draws, in order: the outer
    ''' boundary, side lines from the gAtu.Fu* values, one chamfered outline per cell of the RNumA
    ''' by RNum1 grid, slit boxes, envelope lines when NukeFlg &gt; 0, and finally dimension chains
    ''' whose set depends on NukeFlg. LeftTopX to RightBottomY bound the plot area passed to Mk_scl.
    ''' HantiDrw = 1 adds inner lines to each cell. TargetA and Target1 are read only when NukeFlg
    ''' is 1 or 2.
    ''' </summary>
    Function Put_HeimenZu(ByVal ZuIndex As Integer, ByVal PdtFNo As Integer, _
                           ByVal ZuTitle As String, _
                           Optional ByVal HantiDrw As Integer = 1, _
                           Optional ByVal LeftTopX As Integer = 0, Optional ByVal LeftTopY As Integer = 0, _
                           Optional ByVal RightBottomX As Integer = 4200, Optional ByVal RightBottomY As Integer = 6500, _
                           Optional ByVal NukeFlg As Integer = 0, Optional ByVal YusuiFlg As Integer = 0, _
                           Optional ByVal TargetA As Integer = 0, Optional ByVal Target1 As Integer = 0)

        ' i and j are the cell loop counters and, elsewhere, plot-coordinate outputs of KzToPlt,
        ' so they must not be passed to KzToPlt inside the cell loop.
        Dim i, j, ax, bx, Ax0, Ax1, ay, by, Ay0, Ay1 As Integer
#If True Then
        ' This reference line, written to the caller's open file, names the same .pzk file that is
        ' opened just below. Both names use h before it is incremented, so they match.
        PrintLine(PdtFNo, "$0  L1.pfm           " & "K" & ZuIndex & h & "平面図.pzk")
        PrintLine(PdtFNo, "00  " & ZuTitle)

        ' #If True keeps this block compiled. fno is declared here and used for the rest of the
        ' function, so turning the block off would leave fno undeclared. Opening in Output mode
        ' replaces any existing file with the same name.
        Dim fno As Integer = FreeFile()
        FileOpen(fno, APP_PATH & "\" & "K" & ZuIndex & h & "平面図.pzk", OpenMode.Output)
        PrintLine(fno, ZuTitle)
#End If

        ' Incremented only after both names are built, so the next call writes to a new file name.
        h = h + 1
        Ax0 = LeftTopX : Ay0 = LeftTopY
        Ax1 = RightBottomX : Ay1 = RightBottomY

        ' The extents and scale must be set before the first KzToPlt call below, because KzToPlt
        ' reads x_min, y_min, y_max and p_scl.
        Call Mk_xyminmax(ZuIndex, x_min, y_min, x_max, y_max, 0)
        p_scl = Mk_scl(x_min, y_min, x_max, y_max, Ax0, Ay0, Ax1, Ay1)

        ' Header with the plot area divided by 100 and printed as whole numbers; the defaults 4200
        ' and 6500 print as "42 65".
        PrintLine(fno, Format(RightBottomX / 100, "0") & " " & Format(RightBottomY / 100, "0"))
        ' Kakudai100 is 1, so p_scl is unchanged. Another value would scale every coordinate
        ' produced after this point, but not the header already written.
        Dim Kakudai100 As Integer = 1
        p_scl = p_scl * Kakudai100

        ' Each line record is "L x0 y0 x1 y1 LH0 1" with Sp between fields. LH0 is 0 here and is 1
        ' only for the envelope lines drawn when NukeFlg > 0.
        Dim Sp As String = Space(1)
        Dim LH0 As Integer = 0

        ' Outer boundary: four edges from (0,0) to (g底全(0), g底全(1)), each record starting where
        ' the previous one ended, so the fourth closes the loop.
        Call KzToPlt(0, 0, i, j, ZuIndex)
        Call KzToPlt(g底全(0), 0, ax, ay, ZuIndex)
        PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")

        Call KzToPlt(g底全(0), 0, i, j, ZuIndex)
        Call KzToPlt(g底全(0), g底全(1), ax, ay, ZuIndex)
        PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")

        Call KzToPlt(g底全(0), g底全(1), i, j, ZuIndex)
        Call KzToPlt(0, g底全(1), ax, ay, ZuIndex)
        PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")

        Call KzToPlt(0, g底全(1), i, j, ZuIndex)
        Call KzToPlt(0, 0, ax, ay, ZuIndex)
        PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")

        ' When side 0 has Futype 1 and FuSen equals FuTuke within 0.001, an extra full-height line
        ' is drawn at FuHaba(0,0) - FuHanti(0,0). For example, FuHaba 500 and FuHanti 150 put it
        ' at x = 350.
        If (gAtu.Futype(0, 0) = 1) AndAlso (Abs(gAtu.FuSen(0, 0) - gAtu.FuTuke(0, 0)) < 0.001) Then
            Call KzToPlt(0 + gAtu.FuHaba(0, 0) - gAtu.FuHanti(0, 0), 0, i, j, ZuIndex)
            Call KzToPlt(0 + gAtu.FuHaba(0, 0) - gAtu.FuHanti(0, 0), g底全(1), ax, ay, ZuIndex)
            PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")
        End If

        ' Mirror of the case above for side 1, measured in from g底全(0). With g底全(0) 8000, FuHaba
        ' 500 and FuHanti 150 the line sits at x = 7650.
        If (gAtu.Futype(0, 1) = 1) AndAlso (Abs(gAtu.FuSen(0, 1) - gAtu.FuTuke(0, 1)) < 0.001) Then
            Call KzToPlt(g底全(0) - gAtu.FuHaba(0, 1) + gAtu.FuHanti(0, 1), 0, i, j, ZuIndex)
            Call KzToPlt(g底全(0) - gAtu.FuHaba(0, 1) + gAtu.FuHanti(0, 1), g底全(1), ax, ay, ZuIndex)
            PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")
        End If


        ' Independent of the tolerance test above: a side with Futype 1 gets a full-height line at
        ' FuHaba from its edge. When FuSen equals FuTuke, two lines are therefore drawn on that
        ' side, FuHanti apart.
        If gAtu.Futype(0, 0) = 1 Then
            Call KzToPlt(0 + gAtu.FuHaba(0, 0), 0, i, j, ZuIndex)
            Call KzToPlt(0 + gAtu.FuHaba(0, 0), g底全(1), ax, ay, ZuIndex)
            PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")
        End If

        If gAtu.Futype(0, 1) = 1 Then
            Call KzToPlt(g底全(0) - gAtu.FuHaba(0, 1), 0, i, j, ZuIndex)
            Call KzToPlt(g底全(0) - gAtu.FuHaba(0, 1), g底全(1), ax, ay, ZuIndex)
            PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(LH0, "0") & Sp & "1")
        End If


        ' One closed outline per cell, with x from gZ4(i,0) to gZ4(i,1) and y from gB4(j,0) to
        ' gB4(j,1). When SlitSw is 1, column i = 0 takes its y bounds from gB4Y instead. Each
        ' corner is cut by gAtu.Hanti at 45 degrees, giving eight segments traced counterclockwise
        ' in model axes, each starting at the previous end point.
        For i = 0 To RNumA - 1
            For j = 0 To RNum1 - 1

                ' First segment: the cut at the lower-left corner, from one Hanti above the corner
                ' to one Hanti to its right. For a cell 0..2000 by 0..1000 with Hanti 200 it runs
                ' from (0,200) to (200,0).
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 0), gB4Y(j, 0) + gAtu.Hanti, ax, ay, ZuIndex)
                    Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4Y(j, 0), bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 0), gB4(j, 0) + gAtu.Hanti, ax, ay, ZuIndex)
                    Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4(j, 0), bx, by, ZuIndex)
                End If
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' The bottom edge needs only the x of gZ4(i,1) - Hanti, so y is passed as 0 and
                ' then replaced by ay. This keeps the edge exactly horizontal in plot units; in
                ' the example it runs from (200,0) to (1800,0).
                ax = bx : ay = by
                Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, 0, bx, by, ZuIndex)
                by = ay
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' Lower-right cut, from (1800,0) to (2000,200) in the example.
                ax = bx : ay = by
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 1), gB4Y(j, 0) + gAtu.Hanti, bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 1), gB4(j, 0) + gAtu.Hanti, bx, by, ZuIndex)
                End If
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' Right side up to one Hanti below the top: (2000,200) to (2000,800) in the
                ' example.
                ax = bx : ay = by
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 1), gB4Y(j, 1) - gAtu.Hanti, bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 1), gB4(j, 1) - gAtu.Hanti, bx, by, ZuIndex)
                End If
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' Upper-right cut, then the top edge back to x0 + Hanti: (2000,800) to
                ' (1800,1000), then on to (200,1000) in the example.
                ax = bx : ay = by
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gB4Y(j, 1), bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gB4(j, 1), bx, by, ZuIndex)
                End If
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ax = bx : ay = by
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4Y(j, 1), bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4(j, 1), bx, by, ZuIndex)
                End If
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' Upper-left cut down to (x0, y1 - Hanti), which is (0,800) in the example.
                ax = bx : ay = by
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 0), gB4Y(j, 1) - gAtu.Hanti, bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 0), gB4(j, 1) - gAtu.Hanti, bx, by, ZuIndex)
                End If
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' The left side closes the outline at the first point. bx is taken from ax, which
                ' holds the same x, so this edge is vertical.
                ax = bx : ay = by
                If SlitSw = 1 And i = 0 Then
                    Call KzToPlt(gZ4(i, 0), gB4Y(j, 0) + gAtu.Hanti, bx, by, ZuIndex)
                Else
                    Call KzToPlt(gZ4(i, 0), gB4(j, 0) + gAtu.Hanti, bx, by, ZuIndex)
                End If
                bx = ax
                PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

                ' With HantiDrw = 1, four more lines cross the cell one Hanti inside each edge and
                ' span its full width or height. In the example these are verticals at x 200 and
                ' 1800 from y 0 to 1000, and horizontals at y 200 and 800 from x 0 to 2000.
                If HantiDrw = 1 Then
                    If SlitSw = 1 And i = 0 Then
                        Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4Y(j, 0), ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4Y(j, 1), bx, by, ZuIndex)
                    Else
                        Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4(j, 0), ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gB4(j, 1), bx, by, ZuIndex)
                    End If
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    If SlitSw = 1 And i = 0 Then
                        Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gB4Y(j, 0), ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gB4Y(j, 1), bx, by, ZuIndex)
                    Else
                        Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gB4(j, 0), ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gB4(j, 1), bx, by, ZuIndex)
                    End If
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    If SlitSw = 1 And i = 0 Then
                        Call KzToPlt(gZ4(i, 0), gB4Y(j, 0) + gAtu.Hanti, ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 1), gB4Y(j, 0) + gAtu.Hanti, bx, by, ZuIndex)
                    Else
                        Call KzToPlt(gZ4(i, 0), gB4(j, 0) + gAtu.Hanti, ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 1), gB4(j, 0) + gAtu.Hanti, bx, by, ZuIndex)
                    End If
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    If SlitSw = 1 And i = 0 Then
                        Call KzToPlt(gZ4(i, 0), gB4Y(j, 1) - gAtu.Hanti, ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 1), gB4Y(j, 1) - gAtu.Hanti, bx, by, ZuIndex)
                    Else
                        Call KzToPlt(gZ4(i, 0), gB4(j, 1) - gAtu.Hanti, ax, ay, ZuIndex)
                        Call KzToPlt(gZ4(i, 1), gB4(j, 1) - gAtu.Hanti, bx, by, ZuIndex)
                    End If
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                End If

            Next
        Next


        ' Only for ZuIndex 1 with slits. For each slit of each row, the strip between gZ4(0,0) -
        ' gAtu.Mae and gZ4(0,0) gets horizontal edges at BSoutai(ii) and BSoutai(ii) + B(ii), plus
        ' both diagonals. The vertical sides of this crossed box are not drawn here. A row whose
        ' SlitPar(jj).N is 0 adds nothing.
        If ZuIndex = 1 And SlitSw = 1 Then
            For jj As Integer = 0 To RNum1 - 1
                For ii As Integer = 0 To SlitPar(jj).N - 1
                    Call KzToPlt(gZ4(0, 0) - gAtu.Mae, SlitPar(jj).BSoutai(ii), ax, ay, ZuIndex)
                    Call KzToPlt(gZ4(0, 0), SlitPar(jj).BSoutai(ii), bx, by, ZuIndex)
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    Call KzToPlt(gZ4(0, 0) - gAtu.Mae, SlitPar(jj).BSoutai(ii) + SlitPar(jj).B(ii), ax, ay, ZuIndex)
                    Call KzToPlt(gZ4(0, 0), SlitPar(jj).BSoutai(ii) + SlitPar(jj).B(ii), bx, by, ZuIndex)
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    Call KzToPlt(gZ4(0, 0) - gAtu.Mae, SlitPar(jj).BSoutai(ii) + SlitPar(jj).B(ii), ax, ay, ZuIndex)
                    Call KzToPlt(gZ4(0, 0), SlitPar(jj).BSoutai(ii), bx, by, ZuIndex)
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    Call KzToPlt(gZ4(0, 0), SlitPar(jj).BSoutai(ii) + SlitPar(jj).B(ii), ax, ay, ZuIndex)
                    Call KzToPlt(gZ4(0, 0) - gAtu.Mae, SlitPar(jj).BSoutai(ii), bx, by, ZuIndex)
                    PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
                Next
            Next
        End If


        Call KzToPlt(0, 0, i, j, ZuIndex)
        Call KzToPlt(g底全(0), 0, ax, ay, ZuIndex)

        ' Envelope lines for each span of gZ4Span by gB4Span, using gB4YSpan for column 0 when
        ' SlitSw is 1. They are written with LH0 = 1, and LH0 goes back to 0 when the loops end.
        If NukeFlg > 0 Then

            Dim k, l As Integer
            Dim m, n, o, p As Double
            LH0 = 1
            For ia As Integer = 0 To RNumA - 1
                For ii As Integer = 0 To RNum1 - 1

                    Dim Sx0, Sx1, Sy0, Sy1 As Double
                    Sx0 = gZ4Span(ia, 0) : Sx1 = gZ4Span(ia, 1)
                    If ia = 0 And SlitSw = 1 Then
                        Sy0 = gB4YSpan(ii, 0) : Sy1 = gB4YSpan(ii, 1)
                    Else
                        Sy0 = gB4Span(ii, 0) : Sy1 = gB4Span(ii, 1)
                    End If
                    ' dm is the shorter side. P and Q sit dm/2 in from the ends of the span's
                    ' centre line along its longer side. For example, Sx 0..6000 and Sy 0..2000
                    ' give dm 2000, P (1000,1000) and Q (5000,1000). With equal sides the Else
                    ' branch runs, and P and Q coincide at the centre.
                    Dim Dx As Double = System.Math.Abs(Sx0 - Sx1)
                    Dim dY As Double = System.Math.Abs(Sy1 - Sy0)
                    Dim dm As Double = System.Math.Min(Dx, dY)

                    Dim Px, Py, Qx, Qy As Double
                    If Dx > dY Then
                        Px = Sx0 + (dm / 2) : Py = Sy0 + (dm / 2)
                        Qx = Sx1 - (dm / 2) : Qy = Sy0 + (dm / 2)
                    Else
                        Px = Sx0 + (dm / 2) : Py = Sy1 - (dm / 2)
                        Qx = Sx0 + (dm / 2) : Qy = Sy0 + (dm / 2)
                    End If

                    ' (i, j) is the plot point of (Sx0, Sy1) and (k, l) that of (Sx1, Sy0), so the
                    ' first four records outline the span. m, n, o and p are Doubles bound to
                    ' Integer ByRef parameters; with Option Strict Off VB converts them on the way
                    ' in and back, so they carry whole values.
                    Call KzToPlt(Sx0, Sy1, i, j, ZuIndex)
                    Call KzToPlt(Sx1, Sy0, k, l, ZuIndex)
                    Call KzToPlt(Px, Py, m, n, ZuIndex)
                    Call KzToPlt(Qx, Qy, o, p, ZuIndex)

                    PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(i, "0") & Sp & Format(l, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    PrintLine(fno, "L " & Format(i, "0") & Sp & Format(l, "0") & Sp & Format(k, "0") & Sp & Format(l, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    PrintLine(fno, "L " & Format(k, "0") & Sp & Format(j, "0") & Sp & Format(k, "0") & Sp & Format(l, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(k, "0") & Sp & Format(j, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    ' Next comes a path from a corner to P, P to Q, and Q to the opposite corner.
                    ' In the example it runs (0,2000) to (1000,1000) to (5000,1000) to (6000,0).
                    PrintLine(fno, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(m, "0") & Sp & Format(n, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    PrintLine(fno, "L " & Format(m, "0") & Sp & Format(n, "0") & Sp & Format(o, "0") & Sp & Format(p, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    PrintLine(fno, "L " & Format(o, "0") & Sp & Format(p, "0") & Sp & Format(k, "0") & Sp & Format(l, "0") & Sp & Format(LH0, "0") & Sp & "1")

                    ' The remaining two corners are joined to whichever of P and Q is nearer. In
                    ' the wide example these lines are (0,0) to P and Q to (6000,2000). For a tall
                    ' span P is the upper point, so (Sx0,Sy0) joins Q and P joins (Sx1,Sy1).
                    If dY < Dx Then
                        PrintLine(fno, "L " & Format(i, "0") & Sp & Format(l, "0") & Sp & Format(m, "0") & Sp & Format(n, "0") & Sp & Format(LH0, "0") & Sp & "1")
                        PrintLine(fno, "L " & Format(o, "0") & Sp & Format(p, "0") & Sp & Format(k, "0") & Sp & Format(j, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    Else
                        PrintLine(fno, "L " & Format(i, "0") & Sp & Format(l, "0") & Sp & Format(o, "0") & Sp & Format(p, "0") & Sp & Format(LH0, "0") & Sp & "1")
                        PrintLine(fno, "L " & Format(m, "0") & Sp & Format(n, "0") & Sp & Format(k, "0") & Sp & Format(j, "0") & Sp & Format(LH0, "0") & Sp & "1")
                    End If

                Next
            Next

            LH0 = 0
        End If

        '----
        Dim KK As Integer
        ' KK uses the same test KzToPlt uses to choose its y direction, so KK = 1 exactly when
        ' plot y grows with model y. The edge on which each dimension chain is placed, and its
        ' CurLevel, follow KK.
        If ZuIndex <> 2 And 函Sw = 1 And 堤方Sw = 1 Then
            KK = 1
        Else
            KK = 0
        End If
        Dim ItoLevel, ItoNoId, CurLevel, SokuId As Integer
        ItoLevel = 0 : ItoNoId = 0
        CurLevel = 0 : SokuId = 0
        ItoLevel = 0
        Dim xx0, yy0, xx, yy, y1 As Double
        Dim sunpo As Double
        Dim BSayuGai As PointF
        ' NukeFlg 0 writes the full dimension set. NukeFlg 1 or 2 writes the reduced span-based
        ' set, and any other value writes no dimensions.
        If NukeFlg = 0 Then

            ItoNoId = 0 : CurLevel = 0
            ' Vertical chain along x = g底全(0): from 0 to the first row, each row's gB4 span, the
            ' gap to the next row, and from the last row's end to g底全(1). Each length is the
            ' GetSunpoValue result passed through funMarume with 0.001 and 0, then multiplied by
            ' 1000. Row spans pass 1 after CurLevel; the other pieces pass -1.
            xx0 = g底全(0) : yy0 = 0
            xx = g底全(0) : yy = gB4(0, 0)
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

            For ii As Integer = 0 To RNum1 - 1
                xx0 = g底全(0) : yy0 = gB4(ii, 0)
                xx = g底全(0) : yy = gB4(ii, 1)
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                ' Gaps exist only between neighbouring rows, so none follows the last row. With
                ' RNum1 = 1 the chain is just the two edge pieces and one row span.
                If ii <= RNum1 - 2 Then
                    xx0 = g底全(0) : yy0 = gB4(ii, 1)
                    xx = g底全(0) : yy = gB4(ii + 1, 0)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                End If
            Next
            xx0 = g底全(0) : yy0 = gB4(RNum1 - 1, 1)
            xx = g底全(0) : yy = g底全(1)
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

            ' The overall height from 0 to g底全(1) is written with ItoNoId raised by 2, apart from
            ' the chain above.
            ItoNoId = ItoNoId + 2
            xx0 = g底全(0) : yy0 = 0
            xx = g底全(0) : yy = g底全(1)
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)

            ' Horizontal chain at y = 0 with CurLevel 2, or at y = g底全(1) with CurLevel 3 when KK
            ' = 1. It starts gAtu.Mae before the first column, covers each column span, and ends
            ' gAtu.Kou past the last column.
            SokuId = 0
            CurLevel = 2
            y1 = 0
            If KK = 1 Then
                CurLevel = 3
                y1 = g底全(1)
            End If
            xx0 = gZ4(0, 0) - gAtu.Mae : yy0 = y1
            xx = gZ4(0, 0) : yy = y1
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

            ' Column gaps run from gZ4(ii,1) to gZ4(ii+1,0) and are written only before the last
            ' column.
            For ii As Integer = 0 To RNumA - 1
                xx0 = gZ4(ii, 0) : yy0 = y1
                xx = gZ4(ii, 1) : yy = y1
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)

                If ii <= RNumA - 2 Then
                    xx0 = gZ4(ii, 1) : yy0 = y1
                    xx = gZ4(ii + 1, 0) : yy = y1
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                End If
            Next
            xx0 = gZ4(RNumA - 1, 1) : yy0 = y1
            xx = gZ4(RNumA - 1, 1) + gAtu.Kou : yy = y1
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

            SokuId = SokuId + 2
            ' When either side has Futype 1, side pieces are added with SokuId 2. These are the
            ' left FuHaba piece if side 0 qualifies, the middle piece from FuHaba(0,0) to g底全(0) -
            ' FuHaba(0,1) in either case, and the right piece if side 1 qualifies. SokuId is then
            ' raised once more.
            If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then
                If gAtu.Futype(0, 0) = 1 Then
                    xx0 = 0 : yy0 = y1
                    xx = gAtu.FuHaba(0, 0) : yy = y1
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                End If
                xx0 = gAtu.FuHaba(0, 0) : yy0 = y1
                xx = g底全(0) - gAtu.FuHaba(0, 1) : yy = y1
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                If gAtu.Futype(0, 1) = 1 Then
                    xx0 = g底全(0) - gAtu.FuHaba(0, 1) : yy0 = y1
                    xx = g底全(0) : yy = y1
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                End If
                SokuId = SokuId + 1
            End If
            ' Overall width from 0 to g底全(0), with SokuId 2 when no side has Futype 1 and 3
            ' otherwise.
            xx0 = 0 : yy0 = y1
            xx = g底全(0) : yy = y1
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)

            ''中板高
            CurLevel = 1 : ItoNoId = 0
            ' Dimensions along x = 0 with CurLevel 1. For ZuIndex 0 they are written only when
            ' SlitSw is 1. The chain starts with a piece from 0 to gAtu.Soku, then gives each gB4Y
            ' row with the gaps between rows, and ends at g底全(1).
            If ZuIndex = 0 Then
                If SlitSw = 1 Then
                    xx0 = 0 : yy0 = 0
                    xx = 0 : yy = gAtu.Soku
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                    For jj As Integer = 0 To RNum1 - 1
                        xx0 = 0 : yy0 = gB4Y(jj, 0)
                        xx = 0 : yy = gB4Y(jj, 1)
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                        If jj <= RNum1 - 2 Then
                            xx0 = 0 : yy0 = gB4Y(jj, 1)
                            xx = 0 : yy = gB4Y(jj + 1, 0)
                            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                            Call KzToPlt(xx, yy, bx, by, ZuIndex)
                            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                        End If
                    Next
                    xx0 = 0 : yy0 = gB4Y(RNum1 - 1, 1)
                    xx = 0 : yy = g底全(1)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                    ItoNoId = ItoNoId + 1
                End If
            Else
                ' Other ZuIndex values chain the slit positions along x = 0. For each slit there
                ' is a piece from 0, or from the previous slit's end, to BSoutai(ii), then one
                ' from BSoutai(ii) to BSoutai(ii) + B(ii). SokuId serves here as a first-piece
                ' flag. BSayuGai is a PointF, so the carried end point is held as Single.
                CurLevel = 1 : SokuId = 0
                For jj As Integer = 0 To RNum1 - 1
                    If SlitPar(jj).N > 0 Then
                        For ii As Integer = 0 To SlitPar(jj).N - 1
                            If SokuId = 0 Then
                                xx0 = 0 : yy0 = 0
                                SokuId = 1
                            Else
                                xx0 = BSayuGai.X : yy0 = BSayuGai.Y
                            End If
                            xx = 0 : yy = SlitPar(jj).BSoutai(ii)
                            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                            Call KzToPlt(xx, yy, bx, by, ZuIndex)
                            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                            xx0 = 0 : yy0 = SlitPar(jj).BSoutai(ii)
                            xx = 0 : yy = SlitPar(jj).BSoutai(ii) + SlitPar(jj).B(ii)
                            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                            Call KzToPlt(xx, yy, bx, by, ZuIndex)
                            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                            BSayuGai.X = xx : BSayuGai.Y = yy
                        Next
                    End If
                Next
                ' This is the closing piece, from the end of the last slit to g底全(1). If no row
                ' has slits, the piece starts at 0 on the x = 0 edge and runs the full length.
                If SokuId = 0 Then
                    xx0 = 0 : yy0 = 0
                Else
                    xx0 = xx : yy0 = yy
                End If
                xx = xx0 : yy = g底全(1)
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)


            End If

            CurLevel = 3
            xx0 = 0 : yy0 = g底全(1)
            xx = g底全(0) : yy = g底全(1)

            CurLevel = 1
            ' Hanti dimension at the middle of the last column: from gB4(0,0) up by Hanti, or from
            ' gB4(RNum1-1,1) down by Hanti when KK = 1. This puts it near the edge that carries
            ' the horizontal chain. It passes id -1 and the arguments 1, 1, 3, unlike the chains
            ' above.
            y1 = gB4(0, 0)
            If KK = 1 Then
                y1 = gB4(RNum1 - 1, 1)
            End If
            xx0 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2 : yy0 = y1
            xx = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2
            If KK = 0 Then
                yy = y1 + gAtu.Hanti
            Else
                yy = y1 - gAtu.Hanti
            End If
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", -1, KK, CurLevel, 1, 1, 3, 0, 0, 0, 0, 0)

            CurLevel = 3
            ' Horizontal Hanti dimension at mid-height of the first row, or of the last row when
            ' KK = 1. It runs from one Hanti inside gZ4(RNumA-1,1) out to that side.
            y1 = (gB4(0, 0) + gB4(0, 1)) / 2
            If KK = 1 Then
                y1 = (gB4(RNum1 - 1, 0) + gB4(RNum1 - 1, 1)) / 2
            End If
            xx0 = gZ4(RNumA - 1, 1) - gAtu.Hanti : yy0 = y1
            xx = gZ4(RNumA - 1, 1) : yy = y1
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", -1, KK, CurLevel, 1, 1, 3, 0, 0, 0, 0, 0)
        Else
            If NukeFlg = 1 Or NukeFlg = 2 Then
                ' Span-based set for NukeFlg 1 and 2. The chain at x = g底全(0) uses gB4Span with no
                ' gap pieces between spans, and every piece passes -1 after CurLevel.
                ItoNoId = 0 : CurLevel = 0
                xx0 = g底全(0) : yy0 = 0
                xx = g底全(0) : yy = gB4Span(0, 0)
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

                For ii As Integer = 0 To RNum1 - 1
                    xx0 = g底全(0) : yy0 = gB4Span(ii, 0)
                    xx = g底全(0) : yy = gB4Span(ii, 1)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                Next
                xx0 = g底全(0) : yy0 = gB4Span(RNum1 - 1, 1)
                xx = g底全(0) : yy = g底全(1)
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

                ' Horizontal span chain on the same KK-dependent edge as in the full set, running
                ' from 0 through each gZ4Span to g底全(0).
                SokuId = 0
                CurLevel = 2
                y1 = 0
                If KK = 1 Then
                    CurLevel = 3
                    y1 = g底全(1)
                End If

                xx0 = 0 : yy0 = y1
                xx = gZ4Span(0, 0) : yy = y1
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                For ia As Integer = 0 To RNumA - 1
                    xx0 = gZ4Span(ia, 0) : yy0 = y1
                    xx = gZ4Span(ia, 1) : yy = y1
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                Next
                xx0 = gZ4Span(RNumA - 1, 1) : yy0 = y1
                xx = g底全(0) : yy = y1
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

                ' Target1 picks which gB4Span row is dimensioned at x = 0. With NukeFlg 2 and
                ' NukeWLxAveSw not 0, span Target1 + 1 is added as well, so Target1 + 1 must then
                ' be a valid row of gB4Span.
                CurLevel = 1 '中板高
                ItoLevel = 0

                If NukeFlg = 1 Then
                    xx0 = 0 : yy0 = gB4Span(Target1, 0)
                    xx = 0 : yy = gB4Span(Target1, 1)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoLevel, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                Else
                    If NukeWLxAveSw = 0 Then
                        xx0 = 0 : yy0 = gB4Span(Target1, 0)
                        xx = 0 : yy = gB4Span(Target1, 1)
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoLevel, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                    Else
                        xx0 = 0 : yy0 = gB4Span(Target1, 0)
                        xx = 0 : yy = gB4Span(Target1, 1)
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoLevel, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)

                        xx0 = 0 : yy0 = gB4Span(Target1 + 1, 0)
                        xx = 0 : yy = gB4Span(Target1 + 1, 1)
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoLevel, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                    End If
                End If

                ' The TargetA span goes on the edge opposite the horizontal chain: y = g底全(1) with
                ' CurLevel 3, or y = 0 with CurLevel 2 when KK = 1. Span TargetA + 1 is added for
                ' NukeFlg 1 with NukeWLxAveSw not 0, the reverse of the pairing used for Target1.
                ItoNoId = 0
                CurLevel = 3
                y1 = g底全(1)
                If KK = 1 Then
                    CurLevel = 2
                    y1 = 0
                End If
                If NukeFlg = 1 Then
                    If NukeWLxAveSw = 0 Then
                        xx0 = gZ4Span(TargetA, 0) : yy0 = y1
                        xx = gZ4Span(TargetA, 1) : yy = y1
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                    Else
                        xx0 = gZ4Span(TargetA, 0) : yy0 = y1
                        xx = gZ4Span(TargetA, 1) : yy = y1
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                        xx0 = gZ4Span(TargetA + 1, 0) : yy0 = y1
                        xx = gZ4Span(TargetA + 1, 1) : yy = y1
                        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                        Call KzToPlt(xx, yy, bx, by, ZuIndex)
                        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                    End If
                Else
                    xx0 = gZ4Span(TargetA, 0) : yy0 = y1
                    xx = gZ4Span(TargetA, 1) : yy = y1
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, -1, 0, 2, 0, 0, 0, 0, 0)
                End If
            End If

        End If
        ' Only the .pzk file is closed; PdtFNo stays open for the caller.
        FileClose(fno)

        ' The result is 0. The function has no As clause, so under Option Strict Off it returns an
        ' Object.
        Put_HeimenZu = (0)
    End Function
    '----


    Function Put_DanmenZu(ByVal ZuIndex As Integer) As Object

        Dim i, ax, bx, Ax0, Ax1, ay, by, Ay0, Ay1 As Integer

        Dim pdtFNo As Integer = FreeFile()
        ' The index holds a title, the text from DateTimeforPrn2 and a reference to the .pzk file.
        ' The .pdt name has a 0 before ZuIndex and the .pzk name does not: ZuIndex 1 gives
        ' K01断面図.pdt and K1断面図.pzk.
        FileOpen(pdtFNo, APP_PATH & "\" & "K0" & ZuIndex & "断面図.pdt", OpenMode.Output)
        PrintLine(pdtFNo, "断面図")
        PrintLine(pdtFNo, DateTimeforPrn2("K0" & ZuIndex & "断面図.pdt"))
        PrintLine(pdtFNo, "$N0 断面図")
        PrintLine(pdtFNo, "$0  L1.pfm           " & "K" & ZuIndex & "断面図.pzk")
        PrintLine(pdtFNo, "00  断面図")

        Dim fno As Integer = FreeFile()
        FileOpen(fno, APP_PATH & "\" & "K" & ZuIndex & "断面図.pzk", OpenMode.Output)
        PrintLine(fno, "断面図")

        Ax0 = 0 : Ay0 = 0
        Ax1 = 4200 : Ay1 = 6500
        ' The extents and scale are recomputed here, replacing those left by any earlier plan
        ' drawing before KzToPlt is used.
        Call Mk_xyminmax(ZuIndex, x_min, y_min, x_max, y_max, 0)
        p_scl = Mk_scl(x_min, y_min, x_max, y_max, Ax0, Ay0, Ax1, Ay1)
        PrintLine(fno, Format(Ax1 / 100, "0") & " " & Format(Ay1 / 100, "0"))

        Dim Kakudai100 As Integer = 1
        p_scl = p_scl * Kakudai100

        Dim Sp As String = Space(1)

        Dim LH0 As Integer = 0

        Dim ix0, iy0, ix, iy, ix0000, iy0000 As Integer

        ' Closed polyline through DanGaiP(0) to DanGaiP(DanGaiPCnt - 1). ix0000 and iy0000 keep
        ' the first point so the last record returns to it. With DanGaiPCnt 1 the loop does not
        ' run, and the closing record starts from ix, iy, which are still 0.
        Call KzToPlt(DanGaiP(0).X, DanGaiP(0).Y, ix0, iy0, ZuIndex)
        ix0000 = ix0
        iy0000 = iy0
        For ii As Integer = 1 To DanGaiPCnt - 1
            Call KzToPlt(DanGaiP(ii).X, DanGaiP(ii).Y, ix, iy, ZuIndex)
            PrintLine(fno, "L " & Format(ix0, "0") & Sp & Format(iy0, "0") & Sp _
                     & Format(ix, "0") & Sp & Format(iy, "0") & Sp & Format(LH0, "0") & Sp & "1")
            ix0 = ix
            iy0 = iy
        Next
        PrintLine(fno, "L " & Format(ix, "0") & Sp & Format(iy, "0") & Sp _
            & Format(ix0000, "0") & Sp & Format(iy0000, "0") & Sp & Format(LH0, "0") & Sp & "1")


        ' Each column runs down from height y, which is gUsedYJotan for column 0 with slits and
        ' gKJotan otherwise. The outer sides stop at gKKatan + Tei + Hanti, and the inner sides,
        ' one Hanti inside, stop at gKKatan + Tei; 45-degree cuts join them. Example: column
        ' 0..2000, gKKatan 0, Tei 300, Hanti 200 gives outer sides down to 500, inner sides at x
        ' 200 and 1800 down to 300, and cuts (0,500)-(200,300) and (1800,300)-(2000,500).
        Dim y As Double

        For i = 0 To RNumA - 1
            If (i = 0 And SlitSw = 1) Then
                y = gUsedYJotan
            Else
                y = gKJotan
            End If
            Call KzToPlt(gZ4(i, 0), y + 0, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 0), gKKatan + gAtu.Tei + gAtu.Hanti, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, y + 0, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gKKatan + gAtu.Tei, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 0), gKKatan + gAtu.Tei + gAtu.Hanti, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gKKatan + gAtu.Tei, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 0) + gAtu.Hanti, gKKatan + gAtu.Tei, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gKKatan + gAtu.Tei, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 0), gKKatan + gAtu.Tei + gAtu.Hanti, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 1), gKKatan + gAtu.Tei + gAtu.Hanti, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gKKatan + gAtu.Tei, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 1), gKKatan + gAtu.Tei + gAtu.Hanti, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 1), gKKatan + gAtu.Tei + gAtu.Hanti, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 1), y + 0, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, gKKatan + gAtu.Tei, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(i, 1) - gAtu.Hanti, y + 0, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

        Next

        ' With slits, the strip gAtu.Mae wide to the left of gZ4(0,0) gets a crossed box. Its
        ' bottom edge is at gKKatan + SlitCom.Katan and its top edge is SlitCom.H higher; both
        ' edges and both diagonals are drawn.
        If SlitSw = 1 Then
            Call KzToPlt(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(0, 0), gKKatan + SlitCom.Katan, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan + SlitCom.H, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(0, 0), gKKatan + SlitCom.Katan + SlitCom.H, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(0, 0), gKKatan + SlitCom.Katan + SlitCom.H, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
            Call KzToPlt(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan + SlitCom.H, ax, ay, ZuIndex)
            Call KzToPlt(gZ4(0, 0), gKKatan + SlitCom.Katan, bx, by, ZuIndex)
            PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
        End If

        ' Open-topped outline below gKKatan: a bottom line at gKKatan - gAtu.Mat across 0..g底全(0),
        ' and the two end verticals up to gKKatan. With Mat 0 the bottom line lies on gKKatan and
        ' the verticals have zero length.
        Call KzToPlt(0, gKKatan - gAtu.Mat, ax, ay, ZuIndex)
        Call KzToPlt(g底全(0), gKKatan - gAtu.Mat, bx, by, ZuIndex)
        PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
        Call KzToPlt(0, gKKatan, ax, ay, ZuIndex)
        Call KzToPlt(0, gKKatan - gAtu.Mat, bx, by, ZuIndex)
        PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")
        Call KzToPlt(g底全(0), gKKatan, ax, ay, ZuIndex)
        Call KzToPlt(g底全(0), gKKatan - gAtu.Mat, bx, by, ZuIndex)
        PrintLine(fno, "L " & Format(ax, "0") & Sp & Format(ay, "0") & Sp & Format(bx, "0") & Sp & Format(by, "0") & Sp & Format(LH0, "0") & Sp & "1")

        ' KK is fixed at 0 here. The horizontal chain lies on y = gKKatan - Mat with CurLevel 2,
        ' and, unlike the plan, each of its pieces, gaps included, passes 1 after CurLevel.
        Dim KK As Integer = 0
        Dim CurLevel, SokuId As Integer
        CurLevel = 0 : SokuId = 0
        CurLevel = 2


        Dim xx0, yy0, xx, yy As Double

        xx0 = gZ4(0, 0) - gAtu.Mae : yy0 = gKKatan - gAtu.Mat
        xx = gZ4(0, 0) : yy = gKKatan - gAtu.Mat
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        Dim sunpo As Double = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)

        For ii As Integer = 0 To RNumA - 1
            xx0 = gZ4(ii, 0) : yy0 = gKKatan - gAtu.Mat
            xx = gZ4(ii, 1) : yy = gKKatan - gAtu.Mat
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
            If ii <= RNumA - 2 Then
                xx0 = gZ4(ii, 1) : yy0 = gKKatan - gAtu.Mat
                xx = gZ4(ii + 1, 0) : yy = gKKatan - gAtu.Mat
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
            End If

        Next
        xx0 = gZ4(RNumA - 1, 1) : yy0 = gKKatan - gAtu.Mat
        xx = gZ4(RNumA - 1, 1) + gAtu.Kou : yy = gKKatan - gAtu.Mat
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
        ' SokuId is 1 after the column chain and becomes 2 if side pieces are written, so the
        ' overall width below takes 1 or 2.
        SokuId = SokuId + 1

        If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then

            If gAtu.Futype(0, 0) = 1 Then
                xx0 = 0 : yy0 = gKKatan - gAtu.Mat
                xx = gAtu.FuHaba(0, 0) : yy = gKKatan - gAtu.Mat
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
            End If
            xx0 = gAtu.FuHaba(0, 0) : yy0 = gKKatan - gAtu.Mat
            xx = g底全(0) - gAtu.FuHaba(0, 1) : yy = gKKatan - gAtu.Mat
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
            If gAtu.Futype(0, 1) = 1 Then
                xx0 = g底全(0) - gAtu.FuHaba(0, 1) : yy0 = gKKatan - gAtu.Mat
                xx = g底全(0) : yy = gKKatan - gAtu.Mat
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
            End If
            SokuId = SokuId + 1
        End If
        xx0 = 0 : yy0 = gKKatan - gAtu.Mat
        xx = g底全(0) : yy = gKKatan - gAtu.Mat
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", SokuId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)

        ' ow and or_ are the higher and lower of gKJotan and gUsedYJotan; for example, 5.0 and 4.2
        ' give ow 5.0 and or_ 4.2.
        Dim ow, or_ As Double
        Dim ItoLevel, ItoNoId As Integer
        ow = Max(gKJotan, gUsedYJotan)
        or_ = Min(gKJotan, gUsedYJotan)
        ItoLevel = 0
        ItoNoId = 0

        CurLevel = 0
        ' Right-edge chain at x = g底全(0), written when slits give two tops differing by more than
        ' 0.0001, or when side 1 has Futype 1. It steps from gKKatan to FuSen(0,1), then to
        ' FuTuke(0,1) if that differs by more than 0.0001 or else to FuSen + FuHanti. Then, with
        ' slits, it steps to or_, and finally to ow, each piece starting where the previous one
        ' ended.
        If (SlitSw = 1 And Abs(ow - or_) > 0.0001) Or gAtu.Futype(0, 1) = 1 Then

            xx0 = g底全(0) : yy0 = gKKatan
            If gAtu.Futype(0, 1) = 1 Then
                xx = g底全(0) : yy = gKKatan + gAtu.FuSen(0, 1)
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                xx0 = xx : yy0 = yy
                If Abs(gAtu.FuTuke(0, 1) - gAtu.FuSen(0, 1)) > 0.0001 Then
                    xx = xx0 : yy = gKKatan + gAtu.FuTuke(0, 1)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                    xx0 = xx : yy0 = yy
                Else
                    xx = xx0 : yy = gKKatan + gAtu.FuSen(0, 1) + gAtu.FuHanti(0, 1)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                    xx0 = xx : yy0 = yy
                End If
            End If
            If SlitSw = 1 Then
                xx = g底全(0) : yy = or_
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                xx0 = xx : yy0 = yy
            End If
            xx = g底全(0) : yy = ow
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
            ' ItoNoId rises only when the chain above was written, so the Mat and overall-height
            ' dimensions below take 1 or 0 to match.
            ItoNoId = ItoNoId + 1
        End If

        ' The Mat thickness gets a dimension only when it exceeds 0.0001.
        If gAtu.Mat > 0.0001 Then

            xx0 = g底全(0) : yy0 = gKKatan - gAtu.Mat
            xx = g底全(0) : yy = gKKatan
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
        End If

        ' Overall height on the right edge, from gKKatan to ow.
        xx0 = g底全(0) : yy0 = gKKatan
        xx = g底全(0) : yy = ow
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
        CurLevel = 3
        ' Left-edge chain at x = 0 with CurLevel 3, written when slits exist or side 0 has Futype
        ' 1. It takes the same FuSen and FuTuke steps as the right edge, using side 0. It then
        ' goes to the slit bottom gKKatan + SlitCom.Katan and up SlitCom.H, and it ends at
        ' gUsedYJotan rather than ow. It uses the same ItoNoId as the right edge.
        If SlitSw = 1 Or gAtu.Futype(0, 0) = 1 Then
            xx0 = 0 : yy0 = gKKatan
            If gAtu.Futype(0, 0) = 1 Then
                xx = 0 : yy = gKKatan + gAtu.FuSen(0, 0)
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                xx0 = xx : yy0 = yy
                If Abs(gAtu.FuTuke(0, 0) - gAtu.FuSen(0, 0)) > 0.0001 Then
                    xx = xx0 : yy = gKKatan + gAtu.FuTuke(0, 0)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                    xx0 = xx : yy0 = yy
                Else
                    xx = xx0 : yy = gKKatan + gAtu.FuSen(0, 0) + gAtu.FuHanti(0, 0)
                    Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                    Call KzToPlt(xx, yy, bx, by, ZuIndex)
                    sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                    Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                    xx0 = xx : yy0 = yy
                End If
            End If

            If SlitSw = 1 Then
                xx = 0 : yy = gKKatan + SlitCom.Katan
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                xx0 = xx : yy0 = yy
                xx = 0 : yy = gKKatan + SlitCom.Katan + SlitCom.H
                Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
                Call KzToPlt(xx, yy, bx, by, ZuIndex)
                sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
                Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
                xx0 = xx : yy0 = yy
            End If
            xx = 0 : yy = gUsedYJotan
            Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
            Call KzToPlt(xx, yy, bx, by, ZuIndex)
            sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
            Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", ItoNoId, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
        End If
        CurLevel = 1
        ' Tei and then Hanti are stacked from gKKatan at the middle of the last column. The Hanti
        ' piece passes 1, 1, 3 like the plan's Hanti dimensions; the Tei piece passes 1, 0, 2.
        xx0 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2 : yy0 = gKKatan
        xx = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2 : yy = gKKatan + gAtu.Tei
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", -1, KK, CurLevel, 1, 0, 2, 0, 0, 0, 0, 0)
        xx0 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2 : yy0 = gKKatan + gAtu.Tei
        xx = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2 : yy = gKKatan + gAtu.Tei + gAtu.Hanti
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", -1, KK, CurLevel, 1, 1, 3, 0, 0, 0, 0, 0)

        ' Horizontal Hanti dimension inside the last column's right side, at the midpoint of
        ' gKKatan and gKJotan.
        CurLevel = 3
        xx0 = gZ4(RNumA - 1, 1) - gAtu.Hanti : yy0 = (gKKatan + gKJotan) / 2
        xx = gZ4(RNumA - 1, 1) : yy = (gKKatan + gKJotan) / 2
        Call KzToPlt(xx0, yy0, ax, ay, ZuIndex)
        Call KzToPlt(xx, yy, bx, by, ZuIndex)
        sunpo = funMarume(GetSunpoValue(xx0, yy0, xx, yy), 0.001, 0) * 1000
        Call DrawSunpo_pzk(fno, ax, ay, bx, by, sunpo, "", -1, KK, CurLevel, 1, 1, 3, 0, 0, 0, 0, 0)

        ' Both files opened by this function are closed here.
        FileClose(fno)
        FileClose(pdtFNo)

        Put_DanmenZu = (0)
    End Function

    ''' <summary>
    ''' Converts a model point to integer plot units with the module extents and scale: Gx = Fix((Kx
    ''' - x_min) * p_scl). For ZuIndex other than 2 with 函Sw and 堤方Sw both 1, Gy grows with Ky from
    ''' y_min; otherwise y is measured down from y_max. Example: with x_min 0, y_max 1000 and p_scl
    ''' 0.5, the point (1234.7, 200) gives Gx 617 and, in the flipped case, Gy 400.
    ''' </summary>
    Public Sub KzToPlt(ByVal Kx As Double, ByVal Ky As Double, _
                          ByRef Gx As Integer, ByRef Gy As Integer, ByVal ZuIndex As Integer)
        '実図を図面サイズにつきまとう原点周りの相似にする
        Gx = CInt(Fix((Kx - x_min) * p_scl))
        ' Fix truncates toward zero before CInt, so fractions are dropped rather than rounded, and
        ' a point slightly outside the extents can give 0, for instance -0.6 becomes 0.
        If (ZuIndex <> 2) And (函Sw = 1) And (堤方Sw = 1) Then
            Gy = CInt(Fix((Ky - y_min) * p_scl))
        Else
            Gy = CInt(Fix((y_max - Ky) * p_scl))
        End If

    End Sub

    '----

End Module
