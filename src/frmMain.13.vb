' Draws a plan or side view of a structure, chosen by ZuIndex, onto a Graphics surface the caller
' supplies, together with its dimension lines. Every model coordinate comes from the shared
' Hensu寸法潮位 data. KzToGz turns each one into integer screen points just before a DrawLine or
' DrawSunpo call, so coordinates stay Double until that last step. The drawing runs in a fixed
' order: the outer rectangle, the footing lines, one chamfered box per cell of the member grid,
' the slit marks, the dimension chains along two edges, and finally the two chamfer sizes. The
' form flags SlitSw, 函Sw and 堤方Sw choose which coordinate arrays are used and on which side the
' dimensions go.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "描画関連プロシージャ群"
    ''' <summary>
    ''' Everything is drawn with one white pen created here. The outer size is g底全(0) by g底全(1),
    ''' with the model origin at one corner. The row counts RNumA and RNum1 drive both the box grid
    ''' and the dimension chains. So gZ4 needs RNumA rows, and gB4 and gB4Y need RNum1 rows, each
    ''' row holding a start at index 0 and an end at index 1.
    ''' </summary>
    Public Sub Draw_Hei(ByRef graph As Graphics, ByVal ZuIndex As Integer, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        '平面図・側面図を描く
        '整数にキャストすると誤差が出る
        Dim xx1 As Double
        Dim yy1 As Double
        Dim xx2 As Double
        Dim yy2 As Double
        Dim Pn As New Pen(Color.White)
        ' KzToGz writes its screen result into these pairs. In the outline walks, x2,y2 holds the
        ' previous point and x1,y1 the next one.
        Dim x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer
        ' DstYn = 1 moves the second dimension chain to the far edge and flips the direction of
        ' the first chamfer dimension.
        Dim DstYn As Integer
        Dim I As Integer, J As Integer
        Dim K As Integer
        Dim DstTxt As Double

        ' Outer rectangle, traced corner to corner: (0,0), (g底全(0),0), (g底全(0),g底全(1)), (0,g底全(1))
        ' and back to (0,0).
        Call KzToGz(0, 0, x2, y2, ZuIndex)
        Call KzToGz(Hensu寸法潮位.g底全(0), 0, x1, y1, ZuIndex)
        graph.DrawLine(Pn, x2, y2, x1, y1)
        Call KzToGz(Hensu寸法潮位.g底全(0), 0, x2, y2, ZuIndex)
        Call KzToGz(Hensu寸法潮位.g底全(0), Hensu寸法潮位.g底全(1), x1, y1, ZuIndex)
        graph.DrawLine(Pn, x2, y2, x1, y1)
        Call KzToGz(Hensu寸法潮位.g底全(0), Hensu寸法潮位.g底全(1), x2, y2, ZuIndex)
        Call KzToGz(0, Hensu寸法潮位.g底全(1), x1, y1, ZuIndex)
        graph.DrawLine(Pn, x2, y2, x1, y1)
        Call KzToGz(0, Hensu寸法潮位.g底全(1), x2, y2, ZuIndex)
        Call KzToGz(0, 0, x1, y1, ZuIndex)
        graph.DrawLine(Pn, x2, y2, x1, y1)

        'HEIの囲いを表示
        '前趾
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Then
            ' The inner line at FuHaba - FuHanti is drawn only when FuSen and FuTuke agree within
            ' 0.001. The tolerance absorbs floating point noise instead of needing exact equality.
            If Abs(Hensu寸法潮位.gAtu.FuSen(0, 0) - Hensu寸法潮位.gAtu.FuTuke(0, 0)) < 0.001 Then
                Call KzToGz(0 + Hensu寸法潮位.gAtu.FuHaba(0, 0) - Hensu寸法潮位.gAtu.FuHanti(0, 0), 0, x2, y2, ZuIndex)
                Call KzToGz(0 + Hensu寸法潮位.gAtu.FuHaba(0, 0) - Hensu寸法潮位.gAtu.FuHanti(0, 0), Hensu寸法潮位.g底全(1), x1, y1, ZuIndex)
                graph.DrawLine(Pn, x2, y2, x1, y1)
            End If
        End If

        '踵中抜き
        If Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
            If Abs(Hensu寸法潮位.gAtu.FuSen(0, 1) - Hensu寸法潮位.gAtu.FuTuke(0, 1)) < 0.001 Then
                ' Mirror of the front line, measured inward from the far edge. For example, g底全(0)
                ' = 10, FuHaba = 2 and FuHanti = 0.3 put the line at 8.3.
                Call KzToGz(Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1) + Hensu寸法潮位.gAtu.FuHanti(0, 1), 0, x2, y2, ZuIndex)
                Call KzToGz(Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1) + Hensu寸法潮位.gAtu.FuHanti(0, 1), Hensu寸法潮位.g底全(1), x1, y1, ZuIndex)
                graph.DrawLine(Pn, x2, y2, x1, y1)
            End If
        End If

        '前趾端
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Then
            ' The footing edge at FuHaba is drawn whenever the type is 1, whatever the
            ' FuSen/FuTuke comparison above gives.
            Call KzToGz(0 + Hensu寸法潮位.gAtu.FuHaba(0, 0), 0, x2, y2, ZuIndex)
            Call KzToGz(0 + Hensu寸法潮位.gAtu.FuHaba(0, 0), Hensu寸法潮位.g底全(1), x1, y1, ZuIndex)
            graph.DrawLine(Pn, x2, y2, x1, y1)
        End If

        '踵中抜き
        If Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
            Call KzToGz(Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1), 0, x2, y2, ZuIndex)
            Call KzToGz(Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1), Hensu寸法潮位.g底全(1), x1, y1, ZuIndex)
            graph.DrawLine(Pn, x2, y2, x1, y1)
        End If


        'スリット位置を表示（T4形状スリット　詳細例参照の事）
        For I = 0 To Hensu寸法潮位.RNumA - 1
            For J = 0 To Hensu寸法潮位.RNum1 - 1
                ' For the first member row when SlitSw is 1, the second coordinate range comes
                ' from gB4Y instead of gB4. Every branch below repeats the same test, so a whole
                ' box uses only one of the two arrays.
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4Y(J, 0) + Hensu寸法潮位.gAtu.Hanti, x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 0), x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4(J, 0) + Hensu寸法潮位.gAtu.Hanti, x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 0), x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                ' Only x1 from this call is kept. y1 is replaced by the previous point's y, so
                ' this edge keeps the same screen y as the end of the first chamfer.
                Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, 0, x1, y1, ZuIndex)
                y1 = y2
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4Y(J, 0) + Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4(J, 0) + Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4Y(J, 1) - Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4(J, 1) - Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 1), x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 1), x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 1), x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 1), x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4Y(J, 1) - Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4(J, 1) - Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                x2 = x1
                y2 = y1
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4Y(J, 0) + Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4(J, 0) + Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                End If
                ' x1 is forced to x2, so the closing edge is drawn at exactly the starting x and
                ' meets the point where the first chamfer began.
                x1 = x2
                graph.DrawLine(Pn, x2, y2, x1, y1)
                If SlitSw = 1 And I = 0 Then
                    ' Inner lines through the full box: two at gZ4 + Hanti and gZ4 - Hanti across
                    ' the second range, then two at gB4 + Hanti and gB4 - Hanti across the first
                    ' range.
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 0), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 1), x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 0), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0) + Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 1), x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 0), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4Y(J, 1), x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 0), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1) - Hensu寸法潮位.gAtu.Hanti, Hensu寸法潮位.gB4(J, 1), x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4Y(J, 0) + Hensu寸法潮位.gAtu.Hanti, x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4Y(J, 0) + Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4(J, 0) + Hensu寸法潮位.gAtu.Hanti, x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4(J, 0) + Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                End If
                graph.DrawLine(Pn, x2, y2, x1, y1)
                If SlitSw = 1 And I = 0 Then
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4Y(J, 1) - Hensu寸法潮位.gAtu.Hanti, x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4Y(J, 1) - Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                Else
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 0), Hensu寸法潮位.gB4(J, 1) - Hensu寸法潮位.gAtu.Hanti, x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(I, 1), Hensu寸法潮位.gB4(J, 1) - Hensu寸法潮位.gAtu.Hanti, x1, y1, ZuIndex)
                End If

                graph.DrawLine(Pn, x2, y2, x1, y1)
            Next
        Next

        'T4スリット表示処理(根入れに関しても処理する）
        If ZuIndex = 1 And SlitSw = 1 Then
            For I = 0 To Hensu寸法潮位.RNum1 - 1
                ' A row whose SlitPar(I).N is 0 draws nothing, because this loop then runs from 0
                ' to -1.
                For J = 0 To Hensu寸法潮位.SlitPar(I).N - 1
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0) - Hensu寸法潮位.gAtu.Mae, Hensu寸法潮位.SlitPar(I).BSoutai(J), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0), Hensu寸法潮位.SlitPar(I).BSoutai(J), x1, y1, ZuIndex)
                    graph.DrawLine(Pn, x2, y2, x1, y1)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0) - Hensu寸法潮位.gAtu.Mae, Hensu寸法潮位.SlitPar(I).BSoutai(J) + Hensu寸法潮位.SlitPar(I).B(J), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0), Hensu寸法潮位.SlitPar(I).BSoutai(J) + Hensu寸法潮位.SlitPar(I).B(J), x1, y1, ZuIndex)
                    graph.DrawLine(Pn, x2, y2, x1, y1)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0) - Hensu寸法潮位.gAtu.Mae, Hensu寸法潮位.SlitPar(I).BSoutai(J) + Hensu寸法潮位.SlitPar(I).B(J), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0), Hensu寸法潮位.SlitPar(I).BSoutai(J), x1, y1, ZuIndex)
                    graph.DrawLine(Pn, x2, y2, x1, y1)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0), Hensu寸法潮位.SlitPar(I).BSoutai(J) + Hensu寸法潮位.SlitPar(I).B(J), x2, y2, ZuIndex)
                    Call KzToGz(Hensu寸法潮位.gZ4(0, 0) - Hensu寸法潮位.gAtu.Mae, Hensu寸法潮位.SlitPar(I).BSoutai(J), x1, y1, ZuIndex)
                    graph.DrawLine(Pn, x2, y2, x1, y1)
                Next
            Next
        End If

        '寸法表示（下）
        'フラグ設定
        If ZuIndex <> 2 And 函Sw = 1 And 堤方Sw = 1 Then
            ' DstYn is 1 only when the view index is not 2 and both 函Sw and 堤方Sw are 1; otherwise
            ' it is 0.
            DstYn = 1 '詳細等の寸法が出る場合上に出す
        Else
            DstYn = 0
        End If

        J = 0
        K = 0
        I = 0

        xx1 = Hensu寸法潮位.g底全(0)
        yy1 = 0
        xx2 = Hensu寸法潮位.g底全(0)
        yy2 = Hensu寸法潮位.gB4(0, 0)

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        ' Each dimension value is the GetSunpoValue result rounded to 0.001 by funMarume and
        ' scaled by 1000. A span of 1.25 is therefore passed as 1250, with the text argument left
        ' empty.
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        ' First link of the chain along the far edge x = g底全(0), from 0 to the start of the first
        ' gB4 row. Gaps and end links pass -1 as the sixth number and member spans pass 1, a
        ' pattern kept through this chain.
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, -1, 0, 2)

        ' For each row, the member span gB4(I,0)..gB4(I,1) is dimensioned, then the gap to the
        ' next row's start unless this is the last row. For RNum1 = 3 this gives spans 0, 1 and 2
        ' and gaps 0-1 and 1-2.
        For I = 0 To Hensu寸法潮位.RNum1 - 1
            xx1 = Hensu寸法潮位.g底全(0)
            yy1 = Hensu寸法潮位.gB4(I, 0)
            xx2 = Hensu寸法潮位.g底全(0)
            yy2 = Hensu寸法潮位.gB4(I, 1)

            Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
            Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
            DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
            Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)

            If I <= Hensu寸法潮位.RNum1 - 2 Then
                xx1 = Hensu寸法潮位.g底全(0)
                yy1 = Hensu寸法潮位.gB4(I, 1)
                xx2 = Hensu寸法潮位.g底全(0)
                yy2 = Hensu寸法潮位.gB4(I + 1, 0)

                Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, -1, 0, 2)
            End If
        Next

        ' Closing link from the end of the last row to g底全(1). The parts of the chain then add up
        ' to the total drawn next.
        xx1 = Hensu寸法潮位.g底全(0)
        yy1 = Hensu寸法潮位.gB4(Hensu寸法潮位.RNum1 - 1, 1)
        xx2 = Hensu寸法潮位.g底全(0)
        yy2 = Hensu寸法潮位.g底全(1)

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, -1, 0, 2)

        ' The overall size 0..g底全(1) goes two rows further out than the part chain.
        J = J + 2
        xx1 = Hensu寸法潮位.g底全(0)
        yy1 = 0
        xx2 = Hensu寸法潮位.g底全(0)
        yy2 = Hensu寸法潮位.g底全(1)

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)

        Dim Hpos As Double
        '堤方端部（一番下の投影）
        J = 0
        K = 2
        Hpos = 0
        If DstYn = 1 Then
            K = 3
            Hpos = Hensu寸法潮位.g底全(1)
        End If

        ' The chain starts Mae before the first member. The links after it alternate member span
        ' (1) and gap (-1) in the same way as the first chain.
        xx1 = Hensu寸法潮位.gZ4(0, 0) - Hensu寸法潮位.gAtu.Mae
        yy1 = Hpos
        xx2 = Hensu寸法潮位.gZ4(0, 0)
        yy2 = Hpos

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, -1, 0, 2)

        For I = 0 To Hensu寸法潮位.RNumA - 1
            xx1 = Hensu寸法潮位.gZ4(I, 0)
            yy1 = Hpos
            xx2 = Hensu寸法潮位.gZ4(I, 1)
            yy2 = Hpos

            Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
            Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
            DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
            Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)

            If I <= Hensu寸法潮位.RNumA - 2 Then
                xx1 = Hensu寸法潮位.gZ4(I, 1)
                yy1 = Hpos
                xx2 = Hensu寸法潮位.gZ4(I + 1, 0)
                yy2 = Hpos

                Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, -1, 0, 2)
            End If
        Next
        ' End link running Kou past the end of the last member, passed with -1 like the gaps.
        xx1 = Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 1)
        yy1 = Hpos
        xx2 = Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 1) + Hensu寸法潮位.gAtu.Kou
        yy2 = Hpos

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, -1, 0, 2)

        J = J + 2
        ' Footing row, drawn when either footing type is 1: front footing 0..FuHaba(0,0), then the
        ' middle up to g底全(0) - FuHaba(0,1), then the rear footing to g底全(0). J rises by 1
        ' afterwards, so the overall length below steps out past this row.
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Or Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
            If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Then
                xx1 = 0
                yy1 = Hpos
                xx2 = Hensu寸法潮位.gAtu.FuHaba(0, 0)
                yy2 = Hpos

                Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)
            End If

            xx1 = Hensu寸法潮位.gAtu.FuHaba(0, 0)
            yy1 = Hpos
            xx2 = Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1)
            yy2 = Hpos

            Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
            Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
            DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
            Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)
            If Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
                xx1 = Hensu寸法潮位.g底全(0) - Hensu寸法潮位.gAtu.FuHaba(0, 1)
                yy1 = Hpos
                xx2 = Hensu寸法潮位.g底全(0)
                yy2 = Hpos

                Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)
            End If

            J = J + 1
        End If

        xx1 = 0
        yy1 = Hpos
        xx2 = Hensu寸法潮位.g底全(0)
        yy2 = Hpos

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", J, DstYn, K, 1, 0, 2)
        K = 1

        '寸法表示（左)
        I = 0
        J = 1

        ' View 0 draws this chain only with SlitSw = 1, along x = 0 using gB4Y. It runs from 0 to
        ' Soku, then through each gB4Y span and gap, then ends with a link to g底全(1).
        If ZuIndex = 0 Then
            If SlitSw = 1 Then
                xx1 = 0
                yy1 = 0
                xx2 = 0
                yy2 = Hensu寸法潮位.gAtu.Soku
                Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, -1, 0, 2)
                For K = 0 To Hensu寸法潮位.RNum1 - 1
                    xx1 = 0
                    yy1 = Hensu寸法潮位.gB4Y(K, 0)
                    xx2 = 0
                    yy2 = Hensu寸法潮位.gB4Y(K, 1)
                    Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                    Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                    DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                    Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, 1, 0, 2)
                    If K <= Hensu寸法潮位.RNum1 - 2 Then
                        xx1 = 0
                        yy1 = Hensu寸法潮位.gB4Y(K, 1)
                        xx2 = 0
                        yy2 = Hensu寸法潮位.gB4Y(K + 1, 0)
                        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, -1, 0, 2)
                    End If
                Next
                xx1 = 0
                yy1 = Hensu寸法潮位.gB4Y(Hensu寸法潮位.RNum1 - 1, 1)
                xx2 = 0
                yy2 = Hensu寸法潮位.g底全(1)
                Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, -1, 0, 2)
                I = I + 1
            End If
        Else
            ' Other views dimension the slits along x = 0. For each slit, the chain gets a link
            ' from the previous slit's end (or from 0 for the very first) to its start BSoutai,
            ' then its width B. isfirst records whether any slit has been handled yet, across all
            ' rows.
            J = 1
            Dim isfirst As Integer = 0
            Dim Adst As New PointF
            For K = 0 To Hensu寸法潮位.RNum1 - 1
                If Hensu寸法潮位.SlitPar(K).N > 0 Then
                    For L As Integer = 0 To Hensu寸法潮位.SlitPar(K).N - 1
                        If isfirst = 0 Then
                            xx1 = 0
                            yy1 = 0
                            isfirst = 1
                        Else
                            xx1 = Adst.X
                            yy1 = Adst.Y
                        End If
                        xx2 = 0
                        yy2 = Hensu寸法潮位.SlitPar(K).BSoutai(L)
                        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, 1, 0, 2)
                        xx1 = 0
                        yy1 = Hensu寸法潮位.SlitPar(K).BSoutai(L)
                        xx2 = 0
                        yy2 = Hensu寸法潮位.SlitPar(K).BSoutai(L) + Hensu寸法潮位.SlitPar(K).B(L)
                        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
                        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
                        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
                        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, -1, 0, 2)
                        ' Adst carries the current slit's end as the start of the next link.
                        ' PointF stores Single, so these values are kept at single precision.
                        Adst.X = xx2
                        Adst.Y = yy2
                    Next
                End If
            Next
            ' Last link, from the xx2,yy2 left by the loop to g底全(1).
            xx1 = xx2
            yy1 = yy2
            xx2 = xx1
            yy2 = Hensu寸法潮位.g底全(1)
            Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
            Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
            DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
            Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", I, DstYn, J, 1, 0, 2)
        End If

        J = 3
        xx1 = 0
        yy1 = Hensu寸法潮位.g底全(1)
        xx2 = Hensu寸法潮位.g底全(0)
        yy2 = Hensu寸法潮位.g底全(1)

        J = 1
        ' First chamfer dimension, at the middle of the last gZ4 member. It starts at the start of
        ' the first gB4 row and runs Hanti inward; with DstYn = 1 it starts at the end of the last
        ' row instead. For gZ4 = 3.0 and 4.0 the line sits at x = 3.5.
        Hpos = Hensu寸法潮位.gB4(0, 0)
        If DstYn = 1 Then
            Hpos = Hensu寸法潮位.gB4(Hensu寸法潮位.RNum1 - 1, 1)
        End If

        xx1 = (Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 0) + Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 1)) / 2
        yy1 = Hpos
        xx2 = (Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 0) + Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 1)) / 2
        If DstYn = 0 Then
            yy2 = Hpos + Hensu寸法潮位.gAtu.Hanti
        Else
            yy2 = Hpos - Hensu寸法潮位.gAtu.Hanti
        End If

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        ' Both chamfer dimensions pass -1 as the row and 1, 1, 3 as the last three numbers, unlike
        ' the chains above.
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", -1, DstYn, J, 1, 1, 3)

        J = 3
        ' Second chamfer dimension, at mid-height of the first gB4 row, or of the last row when
        ' DstYn = 1. It measures Hanti back from the end of the last gZ4 member.
        Hpos = (Hensu寸法潮位.gB4(0, 0) + Hensu寸法潮位.gB4(0, 1)) / 2
        If DstYn = 1 Then
            Hpos = (Hensu寸法潮位.gB4(Hensu寸法潮位.RNum1 - 1, 0) + Hensu寸法潮位.gB4(Hensu寸法潮位.RNum1 - 1, 1)) / 2
        End If

        xx1 = Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 1) - Hensu寸法潮位.gAtu.Hanti
        yy1 = Hpos
        xx2 = Hensu寸法潮位.gZ4(Hensu寸法潮位.RNumA - 1, 1)
        yy2 = Hpos

        Call KzToGz(xx1, yy1, x2, y2, ZuIndex)
        Call KzToGz(xx2, yy2, x1, y1, ZuIndex)
        DstTxt = funMarume(GetSunpoValue(xx1, yy1, xx2, yy2), 0.001, E_Round.Junsa) * 1000
        Call DrawSunpo(graph, x2, y2, x1, y1, DstTxt, "", -1, DstYn, J, 1, 1, 3)

        ' The pen was created by this call, so it is released here once all lines and dimensions
        ' are drawn.
        Pn.Dispose()

    End Sub
#End Region

End Class
