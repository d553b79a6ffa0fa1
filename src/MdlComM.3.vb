' Writes the moment-calculation part of a report for one slab panel whose load is split into a
' uniform part and a triangular part. The panel case index comes from Abs(Sw) and MomentVN.
' Get_DDID looks up values for the rounded span ratio, and K分離 splits the two edge loads into PS
' and PU; a Msw of -1 skips all further work. When Sw is positive, records go to the already open
' PdtFno, and a load-and-grid sketch goes to a new KM file numbered by gMCounter. For each active
' load part, t = load × Lmin² is formed and CalM runs; A1(0) is reset before those runs, and A1(0)
' and A1(1) are handed to MGoukei afterwards.
Option Strict Off
Option Explicit On

Imports System.Math
Partial Module MdlComM

    '   **************************************************
    '   *  単位版について荷重割増の違いによる計算を行う  *
    '   **************************************************
    Public Function M帳票(ByVal PdtFno As Integer _
                          , ByVal Sw As Integer _
                       , ByVal LX As Double _
                       , ByVal LY As Double _
                       , ByVal Ue As Double _
                       , ByVal Sita As Double _
                       , ByVal Zoku As String)
        Dim WTMIN, WTMAX As Double
        Dim WTMINF, WTMINA, WTMAXF, WTMAXA As String
        ' Set_KMKeta receives these four variables. Of them, WTMAX is the one used below, as the
        ' second argument to Marume.funMarume when t is formed for each load part.
        Set_KMKeta(WTMIN, WTMAX, WTMINF, WTMINA)
        '    6« 各点のモーメント計算
        '      1) 版中央部モーメント
        '      2) 長辺中央部モーメント
        '      3) 短辺中央部モーメント

        '      4) 長辺中央端モーメント
        '      5) 短辺中央端モーメント
        '　各のモーメント計算

        Dim Lr As Double
        Dim MD As Double
        Dim Lmin As Double
        Dim MDMC, MDMX As Double
        Dim ID, IDMC, IDMX As Integer
        Dim PU As Double '奇数辺荷重Ｕｅ
        Dim PS As Double '偶数辺荷重Ｕｓ
        Dim i As Integer
        ' Msw is the result of K分離. As used below, -1 skips everything, 1 runs only the uniform
        ' part with PS, 2 runs only the triangular part with PU, and 3 runs both and then calls
        ' MGoukei.
        Dim Msw As Integer
        Dim ax As Integer
        Dim ay As Integer
        Dim t As Double
        Dim n As String
        Dim pt As String
        Dim px As Integer
        Dim py As Integer
        Dim Gx As Integer
        Dim Gy As Integer
        Dim Hx1 As Integer
        Dim Hy1 As Integer
        Dim Hx2 As Integer
        Dim Hy2 As Integer
        Dim KM As String

        ' Single-space separator placed between the numeric fields of every drawing record written
        ' to the KM file.
        pt = " "
        Dim 版 As String
        '  《版の状態》

        If Abs(Sw) = 1 Or Abs(Sw) = 3 Then
            ' The sign of Sw only decides whether output is written; its magnitude picks the panel
            ' case. MomentVN below 7 gives the six-division variant and 7 or more the
            ' eight-division one. For an Abs(Sw) outside 1 to 4, i stays 0 and 版 is never
            ' assigned.
            If MomentVN < 7 Then
                i = 1 '三辺固定一辺自由版"
                版 = "三辺固定一辺自由版(六等分)"
            Else
                i = 2 '三辺固定一辺自由版"
                版 = "三辺固定一辺自由版(八等分)"
            End If
        ElseIf Abs(Sw) = 2 Then
            i = 3 '四辺固定版"
            版 = "四辺固定版(四等分)"
        ElseIf Abs(Sw) = 4 Then
            If MomentVN < 7 Then
                i = 4 '四辺固定版"
                版 = "四辺固定版(六等分)"
            Else
                i = 5 '四辺固定版"
                版 = "四辺固定版(八等分)"
            End If
        End If
        ' Ratio of the two spans passed through Marume.funMarume with 0.01; for example, LX = 3
        ' and LY = 4 give 0.75.
        Lr = Marume.funMarume(LX / LY, 0.01, 0)

        ' This first lookup uses load type 1. Its MD and MDMC choose the header form and are
        ' printed as fields 06 and 07. The later Get_DDID calls overwrite all four outputs.
        Get_DDID(Lr, MD, MDMC, i, 1, ID, IDMC)
        '   各αに対するモーメント
        If Abs(Sw) = 1 Or Abs(Sw) = 3 Then
            ' The argument order is swapped by case. For Abs(Sw) of 1 or 3, Ue goes first;
            ' otherwise Sita goes first. PU and PS therefore take their parts from different edges
            ' depending on the panel type.
            Msw = K分離(Ue, Sita, PU, PS)
        Else
            Msw = K分離(Sita, Ue, PU, PS)
        End If
        ' A1(0) is reset on every call, before either CalM run, including when Msw turns out to be
        ' -1.
        A1(0).ini()
        If Msw <> -1 Then
            Dim KYUmei As String
            Dim KYU As Integer
            Dim KUKAN As String

            ' Only a positive Sw writes form records and the KM sketch file. A negative Sw still
            ' runs CalM and MGoukei below but skips every PrintLine guarded here.
            If Sw > 0 Then
                If MD = MDMC Then
                    ' The header names the form and the KM file that the form refers to. M帳票1 is
                    ' used when the two looked-up values are equal, M帳票3 otherwise.
                    PrintLine(PdtFno, "$0  M帳票1.pfm        KM" & Format(gMCounter, "0") & ".pzk")
                Else
                    PrintLine(PdtFno, "$0  M帳票3.pfm        KM" & Format(gMCounter, "0") & ".pzk")
                End If
                'ＫＭ：モーメント計算書
                KYU = FreeFile()
                ' The file name uses gMCounter before it is incremented, so it matches the name
                ' just written to PdtFno. The increment a few lines later gives the next call a
                ' different file.
                FileOpen(KYU, APP_PATH & "\KM" & Format(gMCounter, "0") & ".pzk", OpenMode.Output)
                PrintLine(KYU, "  モーメント計算")
                PrintLine(KYU, "46 9") 'タイトルNO:46
                gMCounter = gMCounter + 1
                '*******************************************
                PrintLine(PdtFno, "00  " & 版)
                ' Fields 01 to 07 carry Ue, Sita, LX, LY, Lr, MD and MDMC. The loads use KetaKSw
                ' decimals, the spans 3 and the ratios 2.
                PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, Ue))
                PrintLine(PdtFno, "02  " & Format_DP(8, KetaKSw, Sita))
                PrintLine(PdtFno, "03  " & Format_DP(6, 3, LX))
                PrintLine(PdtFno, "04  " & Format_DP(6, 3, LY))
                PrintLine(PdtFno, "05  " & Format_DP(5, 2, Lr))
                PrintLine(PdtFno, "06  " & Format_DP(5, 2, MD))
                PrintLine(PdtFno, "07  " & Format_DP(5, 2, MDMC))

                Dim X As Integer
                Dim Y As Integer
                Dim XX As Integer
                Dim YY As Integer
                Dim XG As Integer
                Dim YG As Integer
                Dim Buf(10) As String
                Dim tata As String
                Dim yoko As String
                Dim kaku As String
                Dim j As Integer
                Dim k As Integer
                Dim l As Integer
                Dim a As Integer
                Dim Zan As Integer
                Dim b As Integer
                Dim c As Integer
                Dim Ry As Double
                Dim M As Integer
                Dim red As Double
                Dim manna As String
                Dim CFPD As Integer
                Dim CFPDxY As Integer
                Dim CFMQ As Integer
                Dim CFMQxy As Integer
                Dim Xn As Integer
                Dim Yn As Integer


                ' Drawing origin. X moves right as each figure is placed, while Y stays 0. red
                ' multiplies every coordinate and is 1 here, so drawing units equal the numbers in
                ' the code.
                X = 2000
                Y = 0
                red = 1
                ' KUKAN holds the trailing fields appended to each K record, and the text to place
                ' there follows on the next line. It is switched among several field sets below
                ' and later reused for the span name.
                KUKAN = "  50   50  0 3"

                ' M is the number of grid rows. Every load figure spans from Y+100 down to
                ' Y+200+100*(M-1), which is Y+100+100*M, the same height as the grid; for M = 6
                ' that is 100 to 700.
                If Abs(Sw) <> 2 Then
                    M = MomentVN
                Else
                    M = 4
                End If
                Ry = 1
                ' Ry scales loads so that the larger of |Ue| and |Sita| is drawn 300 long. For
                ' example, Ue = 15 and Sita = 5 give Ry = 20, so Ue is drawn 300 long and Sita
                ' 100. If both are zero, Ry stays 1; on a tie, Ue sets the scale.
                If Abs(Ue) >= Abs(Sita) And Abs(Ue) > 0 Then
                    Ry = Marume.funMarume(300 / Abs(Ue), 0.01, 0)    'PSFは300で作図
                ElseIf Abs(Sita) > 0 Then
                    Ry = Marume.funMarume(300 / Abs(Sita), 0.01, 0)    'PSFは300で作図
                End If
                ' Only when both parts are present is the combined trapezoid drawn first: Ue along
                ' the top edge labelled P1, Sita along the bottom edge labelled P2, followed by an
                ' equals sign.
                If Msw = 3 Then
                    ' When both loads are non-negative, the baseline sits at X+300 and the load
                    ' lengths run leftward from it. In every other sign combination, the baseline
                    ' is at X and the magnitudes run rightward.
                    If Ue >= 0 And Sita >= 0 Then
                        ' 上向き
                        '　矢印　上向き++
                        Gx = (X + 300) * red
                        Gy = (Y + 100) * red
                        Hx1 = (X + 300) * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Gx = (X + 300) * red - Abs(Ue) * Ry * red
                        Gy = (Y + 100) * red
                        Hx1 = (X + 300) * red
                        Hy1 = (Y + 100) * red
                        ' A Y record carries two extra fields, 25 and 10. A length under 10 units
                        ' is written as a plain L record instead. For example, Ue = 0.3 with Sita
                        ' = 15 gives Ry = 20 and a length of 6, so an L record is written.
                        If Abs(Ue) * Ry * red < 10 Then
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Else
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        End If
                        '　矢印　上向きＶ
                        Gx = (X + 300) * red - Abs(Sita) * Ry * red
                        Gy = (Y + 200 + 100 * (M - 1)) * red
                        Hx1 = (X + 300) * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        If Abs(Sita) * Ry * red < 10 Then
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Else
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        End If
                        ' The sloped line joins the free ends of the two load lines, closing the
                        ' trapezoid.
                        Gx = (X + 300) * red - Abs(Ue) * Ry * red
                        Gy = (Y + 100) * red
                        Hx1 = (X + 300) * red - Abs(Sita) * Ry * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        ' P1 is placed level with the top edge, 275 left of the baseline position.
                        ' P2 sits 60 below the bottom edge.
                        Gx = (X + 300 - 275) * red
                        Gy = (Y + 100) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, "P1=" & Format_DP(8, KetaKSw, Ue))
                        Gx = (X + 300 - 275) * red
                        Gy = (Y + 200 + 100 * (M - 1) + 60) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, "P2=" & Format_DP(8, KetaKSw, Sita))
                    Else
                        Gx = X * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Gx = X * red + Abs(Ue) * Ry * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red
                        Hy1 = (Y + 100) * red
                        If Abs(Ue) * Ry * red < 10 Then
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Else
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        End If
                        Gx = X * red + Abs(Sita) * Ry * red
                        Gy = (Y + 200 + 100 * (M - 1)) * red
                        Hx1 = X * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        If Abs(Sita) * Ry * red < 10 Then
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Else
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        End If
                        Gx = X * red + Abs(Ue) * Ry * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red + Abs(Sita) * Ry * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        Gx = X * red
                        Gy = (Y + 100) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, "P1=" & Format_DP(8, KetaKSw, Ue))
                        Gx = X * red
                        Gy = (Y + 200 + 100 * (M - 1) + 60) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, "P2=" & Format_DP(8, KetaKSw, Sita))
                    End If
                    ' The operator sign uses the larger 95-unit field set. It is placed at X+350
                    ' and Y+200+50*(M-1), which is 450 for M = 6.
                    KUKAN = "   95   95 0 3"
                    Gx = (X + 350) * red
                    Gy = (Y + 200 + 100 * (M - 1) / 2) * red
                    PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                    PrintLine(KYU, "＝")
                End If
                ' X advances 500 whether or not the trapezoid was drawn, so the figures that
                ' follow keep the same start for every Msw.
                X = X + 500 * red
                KUKAN = "  50   50  0 3"
                ' The uniform part is drawn as a rectangle of width |PS|*Ry with vertical edges at
                ' X and X+width. Horizontal Y records run along the top and bottom edges.
                If Msw = 1 Or Msw = 3 Then
                    Gx = X * red
                    Gy = (Y + 100) * red
                    Hx1 = X * red
                    Hy1 = (Y + 200 + 100 * (M - 1)) * red
                    PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                    Gx = X * red + Abs(PS) * Ry * red
                    Gy = (Y + 100) * red
                    Hx1 = X * red + Abs(PS) * Ry * red
                    Hy1 = (Y + 200 + 100 * (M - 1)) * red
                    PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                    ' A positive PS writes the horizontal records from X toward the far edge, with
                    ' the value 200 left of that edge. Zero or negative PS writes them from the
                    ' far edge back to X, with the value at X. Both labels sit 60 below the bottom
                    ' edge.
                    If PS > 0 Then
                        Gx = X * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red + Abs(PS) * Ry * red
                        Hy1 = (Y + 100) * red
                        PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        Gx = X * red
                        Gy = (Y + 200 + 100 * (M - 1)) * red
                        Hx1 = X * red + Abs(PS) * Ry * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        Gx = X * red + Abs(PS) * Ry * red - 200 * red
                        Gy = (Y + 200 + 100 * (M - 1) + 60) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, Format_DP(8, KetaKSw, PS))
                    Else
                        Gx = X * red + Abs(PS) * Ry * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red
                        Hy1 = (Y + 100) * red
                        PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        Gx = X * red + Abs(PS) * Ry * red
                        Gy = (Y + 200 + 100 * (M - 1)) * red
                        Hx1 = X * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                        Gx = X * red
                        Gy = (Y + 200 + 100 * (M - 1) + 60) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, Format_DP(8, KetaKSw, PS))
                    End If
                    If Msw = 3 Then
                        KUKAN = "   95   95 0 3"
                        ' The plus sign sits 50 past the rectangle's right edge, at the same
                        ' height as the equals sign.
                        Gx = (X + Abs(PS) * Ry * red + 50 * red)
                        Gy = (Y + 200 + 100 * (M - 1) / 2) * red
                        PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                        PrintLine(KYU, "＋")
                    End If
                End If
                ' X skips the rectangle width plus a gap of 200. This happens even when Msw is 2,
                ' so the width of PS still shifts the later figures.
                X = X + Abs(PS) * Ry * red + 200 * red
                KUKAN = "  50   50  0 3"
                ' The triangular part is a right triangle of width |PU|*Ry. For Abs(Sw) of 1 or 3,
                ' the full width lies on the bottom edge and tapers to zero at the top; for other
                ' cases, the full width is on the top edge. The sign of PU decides whether the
                ' vertical edge stands at the far side (PU > 0) or at X.
                If Msw = 2 Or Msw = 3 Then
                    If PU > 0 Then
                        Gx = X * red + Abs(PU) * Ry * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red + Abs(PU) * Ry * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        If Abs(Sw) = 1 Or Abs(Sw) = 3 Then
                            Gx = X * red
                            Gy = (Y + 200 + 100 * (M - 1)) * red
                            Hx1 = X * red + Abs(PU) * Ry * red
                            Hy1 = (Y + 200 + 100 * (M - 1)) * red
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                            Gx = X * red + Abs(PU) * Ry * red
                            Gy = (Y + 100) * red
                            Hx1 = X * red
                            Hy1 = (Y + 200 + 100 * (M - 1)) * red
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                            ' The value goes 200 left of the far edge and 60 below the bottom,
                            ' under the wide end of the triangle.
                            Gx = X * red + Abs(PU) * Ry * red - 200 * red
                            Gy = (Y + 200 + 100 * (M - 1) + 60) * red
                            PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                            PrintLine(KYU, Format_DP(8, KetaKSw, PU))
                        Else
                            Gx = X * red
                            Gy = (Y + 100) * red
                            Hx1 = X * red + Abs(PU) * Ry * red
                            Hy1 = (Y + 100) * red
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                            Gx = X * red
                            Gy = (Y + 100) * red
                            Hx1 = X * red + Abs(PU) * Ry * red
                            Hy1 = (Y + 200 + 100 * (M - 1)) * red
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                            ' When the wide end is on the top edge, the value is placed level with
                            ' the top edge instead.
                            Gx = X * red + Abs(PU) * Ry * red - 200 * red
                            Gy = (Y + 100) * red
                            PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                            PrintLine(KYU, Format_DP(8, KetaKSw, PU))
                        End If
                    Else
                        ' With PU zero or negative, the figure is mirrored: the vertical edge is
                        ' at X and the horizontal record runs from the far edge back to X.
                        Gx = X * red
                        Gy = (Y + 100) * red
                        Hx1 = X * red
                        Hy1 = (Y + 200 + 100 * (M - 1)) * red
                        PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                        If Abs(Sw) = 1 Or Abs(Sw) = 3 Then
                            Gx = X * red + Abs(PU) * Ry * red
                            Gy = (Y + 200 + 100 * (M - 1)) * red
                            Hx1 = X * red
                            Hy1 = (Y + 200 + 100 * (M - 1)) * red
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                            Gx = X * red
                            Gy = (Y + 100) * red
                            Hx1 = X * red + Abs(PU) * Ry * red
                            Hy1 = (Y + 200 + 100 * (M - 1)) * red
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                            Gx = X * red
                            Gy = (Y + 200 + 100 * (M - 1) + 60) * red
                            PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                            PrintLine(KYU, Format_DP(8, KetaKSw, PU))
                        Else
                            Gx = X * red + Abs(PU) * Ry * red
                            Gy = (Y + 100) * red
                            Hx1 = X * red
                            Hy1 = (Y + 100) * red
                            PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 1")
                            Gx = X * red + Abs(PU) * Ry * red
                            Gy = (Y + 100) * red
                            Hx1 = X * red
                            Hy1 = (Y + 200 + 100 * (M - 1)) * red
                            PrintLine(KYU, "L " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & " 0 1")
                            Gx = X * red
                            Gy = (Y + 100) * red
                            PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                            PrintLine(KYU, Format_DP(8, KetaKSw, PU))
                        End If
                    End If
                End If
                ' After this step, X is the left edge of the M-row by 4-column grid. The grid
                ' cells run from X+100 to X+500 across and from Y+100 to Y+100+100*M down.
                X = X + Abs(PU) * Ry * red + 200 * red
                ' The fourth field changes from 0 to 90 for the LX label only. Its height is set
                ' only for M of 4, 6 or 8, at 425, 525 or 625; for any other M, Gy keeps the value
                ' from the previous record.
                KUKAN = "  50   50  90 3"
                Gx = (X + 600) * red
                If M = 4 Then
                    Gy = (Y + 425) * red
                ElseIf M = 6 Then
                    Gy = (Y + 525) * red
                ElseIf M = 8 Then
                    Gy = (Y + 625) * red
                End If
                PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                PrintLine(KYU, "LX=" & Format_DP(7, 3, LX))
                ' The LX dimension stands at X+525, just right of the grid's right edge, and spans
                ' the full grid height. Its last field is 2, where the load records use 1.
                Gx = (X + 525) * red
                Gy = (Y + 100) * red
                Hx1 = (X + 525) * red
                Hy1 = (Y + 200 + 100 * (M - 1)) * red
                PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 2")

                KUKAN = "  50   50  0 3"
                Gx = (X + 175) * red
                Gy = (Y + 50) * red
                PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                PrintLine(KYU, "LY=" & Format_DP(7, 3, LY))
                ' The LY dimension runs 25 above the grid top, from X+100 to X+500, which is the
                ' full width of the four columns.
                Gx = (X + 100) * red
                Gy = (Y + 75) * red
                Hx1 = (X + 500) * red
                Hy1 = (Y + 75) * red
                PrintLine(KYU, "Y " & Format(Gx, "0") & pt & Format(Gy, "0") & pt & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(25 * red, "0") & pt & Format(10 * red, "0") & " 2")

                ' Five symmetric column labels are placed below the grid at Y+250+100*M, at X+50
                ' through X+450 in steps of 100.
                KUKAN = "   95   95 0 3"
                Buf(0) = "Ⅲ"
                Buf(1) = "Ⅱ"
                Buf(2) = "Ⅰ"
                Buf(3) = "Ⅱ"
                Buf(4) = "Ⅲ"
                For j = 1 To 5
                    Gx = (X + 50 + 100 * (j - 1)) * red
                    Gy = (Y + 200 + 50 + M * 100) * red
                    PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                    PrintLine(KYU, Buf(j - 1))
                Next
                ' M+1 row labels are placed at the left edge, counting down from M+1 at Y+150 to 1
                ' at Y+150+100*M; for M = 6 they read 7 to 1. Buf is overwritten here, and its
                ' eleven slots hold labels for M up to 10.
                For j = 0 To M
                    Gx = X * red
                    Gy = (Y + 150 + 100 * (j)) * red
                    Buf(j) = Format(M + 1 - j, "0")
                    PrintLine(KYU, "K " & Format(Gx, "0") & pt & Format(Gy, "0") & KUKAN)
                    PrintLine(KYU, Buf(j))
                Next

                KUKAN = " 0 1"
                ' Each Q record is one 100 by 100 cell, given by its two opposite corners, with "
                ' 0 1" appended. Together they form M rows of 4 cells.
                For YY = 0 To M - 1
                    For XX = 0 To 3
                        Hx1 = (X + 100 + 100 * (XX)) * red
                        Hy1 = (Y + 100 + 100 * (YY)) * red
                        Hx2 = (X + 200 + 100 * (XX)) * red
                        Hy2 = (Y + 200 + 100 * (YY)) * red
                        PrintLine(KYU, "Q " & Format(Hx1, "0") & pt & Format(Hy1, "0") & pt & Format(Hx2, "0") & pt & Format(Hy2, "0") & KUKAN)
                    Next
                Next

                ' The KM file holds only the sketch and is closed before any CalM run.
                FileClose(KYU) '計算書を閉じる
            End If

            '長辺

            If LY < LX Then
                ' Lmin is the shorter span, with LX chosen when the spans are equal. KUKAN is
                ' reused here to hold that span's name, which is printed as field 50.
                Lmin = LY
                KUKAN = " LY"
            Else
                Lmin = LX
                KUKAN = " LX"
            End If

            If Msw = 1 Or Msw = 3 Then
                ax = 1 '等分布荷重"
                ' Repeats the lookup for load type 1 and overwrites MD, MDMC, ID and IDMC. t is PS
                ' × Lmin² passed through Marume.funMarume with WTMAX; for example, PS = 10 and
                ' Lmin = 2 give 40 before rounding.
                Get_DDID(Lr, MD, MDMC, i, ax, ID, IDMC)
                t = Marume.funMarume(PS * Lmin * Lmin, WTMAX, 0)
                '    短辺中央部モーメント

                CalM(Sw, Lr, MD, MDMC, ID, IDMC, t, i)

                ' The title is plain when the uniform part is alone and marked (i) when both parts
                ' follow. Form M帳票2 then receives the load, Lmin, the span name and t, and PutM表
                ' follows with Sw.
                If Sw > 0 Then
                    If Msw = 1 Then
                        PrintLine(PdtFno, "$0  L2.pfm")

                        PrintLine(PdtFno, "01           等分布荷重による断面力")
                    ElseIf Msw = 3 Then
                        PrintLine(PdtFno, "$0  L2.pfm")

                        PrintLine(PdtFno, "01           (i)等分布荷重による断面力")
                    End If

                    PrintLine(PdtFno, "$0  M帳票2.pfm")
                    PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, PS))
                    PrintLine(PdtFno, "40  " & Format_DP(6, 3, Lmin))
                    PrintLine(PdtFno, "50  " & KUKAN)
                    PrintLine(PdtFno, "05  " & Format_DP(8, KetaKSw, t))

                    PutM表(PdtFno, Sw)
                End If

            End If

            ' This runs on every pass where Msw is not -1, between the uniform and triangular CalM
            ' runs. A1(0) and A1(1) are the pair later given to MGoukei.
            A1(1).Clone(A1(0))

            '    長辺中央部モーメント
            If Msw = 2 Or Msw = 3 Then
                '三角形分布荷重
                ax = 2 '三角形分布荷重"

                Get_DDID(Lr, MD, MDMC, i, ax, ID, IDMC)
                ' Load type 2 lookup again overwrites the four looked-up values. t is PU × Lmin²,
                ' handled the same way as the uniform part.
                t = Marume.funMarume(PU * Lmin * Lmin, WTMAX, 0)
                '    短辺中央部モーメント

                CalM(Sw, Lr, MD, MDMC, ID, IDMC, t, i)

                If Sw > 0 Then
                    If Msw = 2 Then
                        PrintLine(PdtFno, "$0  L2.pfm")

                        PrintLine(PdtFno, "01           三角形分布荷重による断面力")
                    ElseIf Msw = 3 Then
                        ' When both parts are present, the triangular title goes through form L4
                        ' with field 03 and marker (ii). When the triangle is alone, it uses form
                        ' L2 with field 01, like the uniform part.
                        PrintLine(PdtFno, "$1  L4.pfm")

                        PrintLine(PdtFno, "03           (ii)三角形分布荷重による断面力")
                    End If

                    PrintLine(PdtFno, "$0  M帳票2.pfm")
                    PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, PU))
                    PrintLine(PdtFno, "40  " & Format_DP(6, 3, Lmin))
                    PrintLine(PdtFno, "50  " & KUKAN)
                    PrintLine(PdtFno, "05  " & Format_DP(8, KetaKSw, t))

                    PutM表(PdtFno, Sw)
                End If

            End If

            If Msw = 3 Then
                ' MGoukei is called only when both parts ran, receiving PdtFno, Sw, both A1 tables
                ' and the literal 3.
                MGoukei(PdtFno, Sw, A1(0), A1(1), 3)
            End If
            ' After any MGoukei call, Zoku is written into both Zo slots of every cell of A1(0),
            ' for x1 from 1 to 9 and y1 from 1 to 5. A1(1) is not stamped.
            For y1 As Integer = 1 To 5
                For x1 As Integer = 1 To 9
                    For k As Integer = 1 To 2
                        A1(0).V(x1, y1).Zo(k) = Zoku
                    Next
                Next
            Next

        End If


    End Function


End Module
