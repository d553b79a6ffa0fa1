' Draws the embankment cross-section onto the supplied Graphics, then adds its dimension lines.
' Every model point goes through KzToGz, with the view chosen by ZuIndex, to get its screen
' position before anything is drawn. The outline, unit walls, slit cross and base slab are drawn
' with DrawLine. The horizontal and vertical dimension chains go through DrawSunpo. All geometry
' comes from shared state (DanGaiP, gZ4, gAtu, gKKatan, gKJotan, gUsedYJotan, g底全, SlitCom, the
' SlitSw switch and RNumA), so these must be filled before the call.
Partial Public Class frmMain
    Inherits Form

    '-------------------------------------------------------------------------------
    '　■■■　堤断面図作図　■■■
    '
    '   [ 機能説明 ]
    '       堤体の作図を行う。
    '
    '-------------------------------------------------------------------------------
    Public Sub Draw_Dan(ByRef graph As Graphics, ByVal ZuIndex As Integer, _
                        ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, _
                        ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)

        ' KzToGz writes a screen position into these pairs for each model point, and each DrawLine
        ' then reads the pair just written.
        Dim SX1 As Integer, SY1 As Integer
        Dim SX2 As Integer, SY2 As Integer
        ' One white pen serves every line in the method and is disposed at the end, since a new
        ' one is created on each call.
        Dim PenW As New Pen(Color.White)

        '○座標の起点を定義
        Dim StartX As Integer
        ' Holds the screen position of outline vertex 0, so the polygon can be closed after the
        ' loop.
        Dim StartY As Integer

        '○計算用変数
        Dim p As Double
        Dim p1 As Double
        Dim p2 As Double
        Dim q1 As Double
        Dim q2 As Double
        Dim i1 As Integer, i2 As Integer, i3 As Integer, i4 As Integer

        '○堤体箇所の作画座標内外計算
        Call KzToGz(DanGaiP(0).X, DanGaiP(0).Y, SX1, SY1, ZuIndex)
        StartX = SX1
        StartY = SY1
        For i1 = 1 To DanGaiPCnt - 1
            Call KzToGz(DanGaiP(i1).X, DanGaiP(i1).Y, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)
            SX1 = SX2
            SY1 = SY2
        Next
        ' Closing edge from the last converted vertex back to vertex 0.
        graph.DrawLine(PenW, SX2, SY2, StartX, StartY)

        ' Each unit i3 spans x from gZ4(i3, 0) to gZ4(i3, 1). Lines offset by gAtu.Hanti form an
        ' outer and an inner outline of the unit, with equal x and y offsets at the bottom
        ' corners.
        For i3 = 0 To RNumA - 1
            Dim PL As Double
            ' Only the first unit, and only when the slit switch is on, rises to gUsedYJotan.
            ' Every other unit tops out at gKJotan.
            If i3 = 0 And mdl変数IO設計条件外力.SlitSw = 1 Then
                PL = gUsedYJotan
            Else
                PL = gKJotan
            End If
            '上下左右#########################

            Call KzToGz(gZ4(i3, 0), PL, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 0), gKKatan + gAtu.Tei + gAtu.Hanti, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            Call KzToGz(gZ4(i3, 0) + gAtu.Hanti, PL, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 0) + gAtu.Hanti, gKKatan + gAtu.Tei, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            ' Diagonal joining the bottom of the left outer wall to the bottom of the left inner
            ' wall.
            Call KzToGz(gZ4(i3, 0), gKKatan + gAtu.Tei + gAtu.Hanti, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 0) + gAtu.Hanti, gKKatan + gAtu.Tei, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            ' Inner bottom line runs between the two inner walls at gKKatan + Tei. The outer
            ' bottom line spans the full unit width one Hanti above it.
            Call KzToGz(gZ4(i3, 0) + gAtu.Hanti, gKKatan + gAtu.Tei, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 1) - gAtu.Hanti, gKKatan + gAtu.Tei, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            Call KzToGz(gZ4(i3, 0), gKKatan + gAtu.Tei + gAtu.Hanti, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 1), gKKatan + gAtu.Tei + gAtu.Hanti, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            ' The right-hand side repeats the left: a corner diagonal, the outer wall up to PL,
            ' and the inner wall at x1 - Hanti up to PL.
            Call KzToGz(gZ4(i3, 1) - gAtu.Hanti, gKKatan + gAtu.Tei, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 1), gKKatan + gAtu.Tei + gAtu.Hanti, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            Call KzToGz(gZ4(i3, 1), gKKatan + gAtu.Tei + gAtu.Hanti, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 1), PL, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)


            Call KzToGz(gZ4(i3, 1) - gAtu.Hanti, gKKatan + gAtu.Tei, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(i3, 1) - gAtu.Hanti, PL, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)


        Next

        'スリット付自立式護岸図用
        If mdl変数IO設計条件外力.SlitSw = 1 Then
            ' In front of unit 0, two horizontals at gKKatan + SlitCom.Katan and at that level +
            ' SlitCom.H span gAtu.Mae forward of gZ4(0, 0).
            Call KzToGz(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan, SX1, SY1, ZuIndex) 'スリット開始位置
            Call KzToGz(gZ4(0, 0), gKKatan + SlitCom.Katan, SX2, SY2, ZuIndex)            'スリット開始位置
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)
            Call KzToGz(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan + SlitCom.H, SX1, SY1, ZuIndex) 'スリット終了位置
            Call KzToGz(gZ4(0, 0), gKKatan + SlitCom.Katan + SlitCom.H, SX2, SY2, ZuIndex)            'スリット終了位置
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

            ' Both diagonals of that rectangle are drawn, crossing it with an X.
            Call KzToGz(gZ4(0, 0), gKKatan + SlitCom.Katan + SlitCom.H, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)
            Call KzToGz(gZ4(0, 0) - gAtu.Mae, gKKatan + SlitCom.Katan + SlitCom.H, SX1, SY1, ZuIndex)
            Call KzToGz(gZ4(0, 0), gKKatan + SlitCom.Katan, SX2, SY2, ZuIndex)
            graph.DrawLine(PenW, SX1, SY1, SX2, SY2)
        End If


        ' Base slab: its underside at gKKatan - gAtu.Mat spans x from 0 to g底全(0).
        Call KzToGz(0, gKKatan - gAtu.Mat, SX1, SY1, ZuIndex)
        Call KzToGz(g底全(0), gKKatan - gAtu.Mat, SX2, SY2, ZuIndex)
        graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

        ' End faces of the slab at x = 0 and x = g底全(0), from gKKatan down to its underside.
        Call KzToGz(0, gKKatan, SX1, SY1, ZuIndex)
        Call KzToGz(0, gKKatan - gAtu.Mat, SX2, SY2, ZuIndex)
        graph.DrawLine(PenW, SX1, SY1, SX2, SY2)
        Call KzToGz(g底全(0), gKKatan, SX1, SY1, ZuIndex)
        Call KzToGz(g底全(0), gKKatan - gAtu.Mat, SX2, SY2, ZuIndex)
        graph.DrawLine(PenW, SX1, SY1, SX2, SY2)

        ' The same i3 value goes to every dimension in a group and is raised between groups. i1
        ' takes 2, 0, 3 and 1 for different groups.
        i2 = 0
        i3 = 0
        i1 = 2

        p1 = gZ4(0, 0) - gAtu.Mae
        q1 = gKKatan - gAtu.Mat
        p2 = gZ4(0, 0)
        q2 = gKKatan - gAtu.Mat
        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
        ' The measured length is rounded by funMarume at step 0.001 and multiplied by 1000. A
        ' length of 2.5 is shown as 2500.
        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

        ' Horizontal chain at the slab underside: the front projection, then each unit width, then
        ' the gap to the next unit. It ends with the rear projection after the loop. With RNumA =
        ' 2 this gives five dimensions: front, unit 0, gap, unit 1, rear.
        For i4 = 0 To RNumA - 1

            p1 = gZ4(i4, 0)
            q1 = gKKatan - gAtu.Mat
            p2 = gZ4(i4, 1)
            q2 = gKKatan - gAtu.Mat
            Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
            Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
            p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

            Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

            ' Gaps exist only between neighbouring units, so the last unit gets no gap entry.
            If i4 <= RNumA - 2 Then
                p1 = gZ4(i4, 1)
                q1 = gKKatan - gAtu.Mat
                p2 = gZ4(i4 + 1, 0)
                q2 = gKKatan - gAtu.Mat
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
            End If
        Next

        ' Indexes gZ4(RNumA - 1, ...), so RNumA must be at least 1. The rear projection runs
        ' gAtu.Kou beyond the last unit.
        p1 = gZ4(RNumA - 1, 1)
        q1 = gKKatan - gAtu.Mat
        p2 = gZ4(RNumA - 1, 1) + gAtu.Kou
        q2 = gKKatan - gAtu.Mat
        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

        '敷き
        '１．敷き　幅寸法
        '”敷き幅(0)”と”敷き幅(1)”の横寸法
        i3 = i3 + 1
        ' The widths go one group further out. The front and rear widths are drawn only where
        ' their Futype flag is 1. The middle span between them is drawn whenever either flag is 1.
        If gAtu.Futype(0, 0) = 1 Or gAtu.Futype(0, 1) = 1 Then  '敷き幅が有るとき

            If gAtu.Futype(0, 0) = 1 Then  '前面側の敷き幅寸法

                p1 = 0
                q1 = gKKatan - gAtu.Mat
                p2 = gAtu.FuHaba(0, 0)
                q2 = gKKatan - gAtu.Mat
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
            End If

            ' The middle span runs from FuHaba(0, 0) to g底全(0) - FuHaba(0, 1). Together with any
            ' front and rear widths, it covers the full base.
            p1 = gAtu.FuHaba(0, 0)
            q1 = gKKatan - gAtu.Mat

            p2 = g底全(0) - gAtu.FuHaba(0, 1)

            q2 = gKKatan - gAtu.Mat
            Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
            Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
            p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

            Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

            If gAtu.Futype(0, 1) = 1 Then   '後ろ側が１なら背面側の敷き幅寸法
                p1 = g底全(0) - gAtu.FuHaba(0, 1)
                q1 = gKKatan - gAtu.Mat
                p2 = g底全(0)
                q2 = gKKatan - gAtu.Mat
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

            End If
            ' Raised only inside this branch. Without any widths, the full length sits one group
            ' closer than it does with them.
            i3 = i3 + 1
        End If

        '底全延長
        p1 = 0
        ' Overall base length from 0 to g底全(0), drawn in the outermost group reached.
        q1 = gKKatan - gAtu.Mat
        p2 = g底全(0)
        q2 = gKKatan - gAtu.Mat
        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

        '潮位寸法 堤体高さ

        Dim JoucyouA As Double = Math.Max(gKJotan, gUsedYJotan)
        Dim JoucyouB As Double = Math.Min(gKJotan, gUsedYJotan)
        '　　　　　　通常高水汎用断面　　　　スリット断面　　　　 スリット断面
        i3 = 0
        i1 = 0
        ' JoucyouA and JoucyouB are the higher and lower of gKJotan and gUsedYJotan. The rear
        ' vertical chain is drawn when the rear width exists, or when the slit is on and the two
        ' levels differ by more than 0.0001. Each segment starts where the previous one ended.
        If (mdl変数IO設計条件外力.SlitSw = 1 And Math.Abs(JoucyouA - JoucyouB) > 0.0001) Or gAtu.Futype(0, 1) = 1 Then

            'ここで背面側の縦寸法を描く

            p1 = g底全(0) 'ｲｺｰﾙ背面側側面の立ち上がり線　上端
            q1 = gKKatan  'ｲｺｰﾙ背面側側面の立ち上がり線　上端
            If gAtu.Futype(0, 1) = 1 Then

                '敷き幅寸法描画

                p2 = g底全(0)  'ｲｺｰﾙ背面側側面の敷き幅寸法　上端
                q2 = gKKatan + gAtu.FuSen(0, 1)  'ｲｺｰﾙ背面側側面の敷き幅寸法　上端寸法
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)  'sx,sy

                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)


                p1 = p2
                q1 = q2

                ' The next step goes to FuTuke if it differs from FuSen by more than 0.0001.
                ' Otherwise it goes to FuSen + FuHanti.
                If Math.Abs(gAtu.FuTuke(0, 1) - gAtu.FuSen(0, 1)) > 0.0001 Then

                    '敷き幅寸法と枠幅が異なる場合
                    'ここで背面側枠幅寸法を描く
                    p2 = p1
                    q2 = gKKatan + gAtu.FuTuke(0, 1)
                    Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                    Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                    p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                    Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

                    p1 = p2
                    q1 = q2

                Else
                    '敷き幅寸法と枠幅寸法が同じ場合

                    p2 = p1                                                      'sx,sy
                    q2 = gKKatan + gAtu.FuSen(0, 1) + gAtu.FuHanti(0, 1)
                    Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                    Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                    p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                    Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)


                    p1 = p2
                    q1 = q2

                End If
            End If
            'スリット付自立式護岸図用
            If mdl変数IO設計条件外力.SlitSw = 1 Then

                ' With the slit on, the chain stops at the lower level first. With gKKatan = 0,
                ' gKJotan = 3.0, gUsedYJotan = 2.0 and no rear width, the segments are 0→2 and
                ' 2→3.
                p2 = g底全(0)
                q2 = JoucyouB
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
                p1 = p2
                q1 = q2
            End If

            '潮位の高い方の値まで描く
            p2 = g底全(0)
            ' The chain always ends at the higher level JoucyouA.
            q2 = JoucyouA
            Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
            Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
            p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

            Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)


            ' Moves the totals below one group outward, but only when the chain was drawn.
            i3 = i3 + 1

        End If
        ' The slab thickness gets a dimension only when it exceeds 0.0001, so a zero-thickness
        ' slab adds nothing.
        If gAtu.Mat > 0.0001 Then
            '共通寸法
            p1 = g底全(0)
            q1 = gKKatan - gAtu.Mat
            p2 = g底全(0)
            q2 = gKKatan

            Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
            Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
            p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
            Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
        End If

        ' Total height from gKKatan to JoucyouA on the rear face.
        p1 = g底全(0)
        q1 = gKKatan
        p2 = g底全(0)
        q2 = JoucyouA
        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

        ' Front vertical chain at x = 0. It uses the i3 value left by the rear block.
        i1 = 3

        '潮位と高水分離描く

        If mdl変数IO設計条件外力.SlitSw = 1 Or gAtu.Futype(0, 0) = 1 Then

            ' Starts at gKKatan. When the front width exists, it climbs through FuSen and then
            ' FuTuke, or through FuSen + FuHanti if the two match within 0.0001.
            p1 = 0
            q1 = gKKatan
            If gAtu.Futype(0, 0) = 1 Then
                '敷き幅が有る場合

                p2 = 0
                q2 = gKKatan + gAtu.FuSen(0, 0)

                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

                p1 = p2
                q1 = q2
                If Math.Abs(gAtu.FuTuke(0, 0) - gAtu.FuSen(0, 0)) > 0.0001 Then

                    'ここで前面側枠幅寸法を描く

                    p2 = p1
                    q2 = gKKatan + gAtu.FuTuke(0, 0)

                    Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                    Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                    p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
                    Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
                    p1 = p2
                    q1 = q2
                Else

                    p2 = p1
                    q2 = gKKatan + gAtu.FuSen(0, 0) + gAtu.FuHanti(0, 0)

                    Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                    Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                    p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
                    Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)

                    p1 = p2
                    q1 = q2
                End If

            End If

            'スリット付自立式護岸図用
            If mdl変数IO設計条件外力.SlitSw = 1 Then

                p2 = 0
                ' With the slit on, the chain continues to the slit start and then to slit start +
                ' SlitCom.H.
                q2 = gKKatan + SlitCom.Katan
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
                p1 = p2
                q1 = q2

                p2 = 0
                q2 = gKKatan + SlitCom.Katan + SlitCom.H 'スリット始まる寸法　+ スリット高さ
                Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
                Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
                p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
                Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
                p1 = p2
                q1 = q2
            End If
            p2 = 0
            ' The front chain ends at gUsedYJotan, not at JoucyouA.
            q2 = gUsedYJotan
            Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
            Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
            p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
            Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", i3, i2, i1)
        End If
        i1 = 1

        ' Vertical dimensions are drawn at the mid x of the last unit: first gKKatan to gKKatan +
        ' Tei, then Tei to Tei + Hanti.
        p1 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2
        q1 = gKKatan
        p2 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2
        q2 = gKKatan + gAtu.Tei


        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)
        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000

        ' Passes -1 in place of i3.
        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", -1, i2, i1)

        p1 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2
        q1 = gKKatan + gAtu.Tei
        p2 = (gZ4(RNumA - 1, 0) + gZ4(RNumA - 1, 1)) / 2
        q2 = gKKatan + gAtu.Tei + gAtu.Hanti
        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)

        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
        ' The extra trailing arguments 1 and 3 are also given to the last dimension.
        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", -1, i2, i1, , 1, 3)

        i1 = 3
        ' Horizontal dimension of the rear wall thickness Hanti of the last unit. It is placed
        ' halfway between gKKatan and gKJotan, so with levels 0 and 4 it sits at 2.
        p1 = gZ4(RNumA - 1, 1) - gAtu.Hanti
        q1 = (gKKatan + gKJotan) / 2
        p2 = gZ4(RNumA - 1, 1)
        q2 = (gKKatan + gKJotan) / 2
        Call KzToGz(p1, q1, SX1, SY1, ZuIndex)
        Call KzToGz(p2, q2, SX2, SY2, ZuIndex)

        p = funMarume(MdlCalTool.GetSunpoValue(p1, q1, p2, q2), 0.001, 0) * 1000
        Call DrawSunpo(graph, SX1, SY1, SX2, SY2, p, "", -1, i2, i1, , 1, 3)


        ' Releases the pen created at the start of this call.
        PenW.Dispose()
    End Sub

End Class
