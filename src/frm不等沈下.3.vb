' Runs a bending check of a caisson section and writes every step as a report into FT.pdt. First
' it builds the gross concrete section from rectangles and triangles, then derives its centroid,
' second moment and top and bottom section moduli. It then checks the concrete alone, in the form
' chosen by Flg2007. When that check passes, the method stops there. Otherwise it fills columns 3
' to 10 of the AeC_GRID不等沈下 grid with cumulative transformed-area values, finds where the tension
' and compression curves cross, and from that gets the neutral axis, the stresses in concrete and
' steel, and their comparison with the allowables. Inputs and results are shared through the FB
' fields, and Get_FGrid is called before any grid cell is read.
Option Strict Off
Option Explicit On
Partial Public Class frm不等沈下
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The method can end at any of five points: after a passing concrete check in either branch,
    ''' after a height mismatch, after finding no crossing row, or at the end. Each of these calls
    ''' FileClose before leaving, and the Finally block runs as well.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' ''入力データ取得 ***** ***** *****
        Dim i As Integer

        ' DN is the number of grid rows (segments) used below. Val returns 0 for text that is not
        ' numeric, so DN becomes 0 and every row loop is skipped. The height check then fails
        ' unless A1 is also 0.
        Dim DN As Integer = Int(Val(txtDN.Text))
        ' A1 is the total height. It is compared directly with the sum of FB.D1, but it is
        ' multiplied by 0.01 wherever it is combined with the section dimensions in FB.Z1. For
        ' example, A1 = 800 gives 8.00 in the section table.
        Dim A1 As Double = funMarume(Val(txtZT.Text), 0.01, 0)

        FB.W_ = funMarume(Val(txtW_.Text), 0.01, 0)
        ' KN is 1 or 2. It indexes ZL, ZL3 and MO, and it picks the direction-dependent widths,
        ' counts and walls in all of the section geometry below.
        If Radio方向1.Checked = True Then
            FB.KN = 1
        Else
            FB.KN = 2
        End If

        ' Both directions get a moment of 0.5·W·L², whichever KN is selected. For example, W_ = 10
        ' and ZL3 = 3 give 0.5·10·9 = 45. A txtSecretM value above 0.1 replaces both moments, so
        ' an empty field or a value of 0.1 or less keeps the computed ones.
        For i = 1 To 2
            FB.MO(i) = funMarume(0.5 * FB.W_ * FB.ZL3(i) ^ 2, 0.01, 0)
            If Val(txtSecretM.Text) > 0.1 Then
                FB.MO(i) = Val(txtSecretM.Text)
            End If
        Next i

        ' KSigCa is compared with the bottom-fibre stress in the Flg2007 = 0 check and with the
        ' concrete stress at the end. KSigCk times KSigCk係数 limits the top-fibre value, and KSigSa
        ' limits the steel stress.
        FB.KSigSa = funMarume(Val(T許0.Text), 0.01, 0)
        FB.KSigCa = funMarume(Val(T許1.Text), 0.01, 0)
        FB.KSigCk = funMarume(Val(T許3.Text), 0.01, 0)
        FB.KSigCk係数 = funMarume(Val(T許4.Text), 0.01, 0)

        ' Flg2007 = 0 selects the allowable-stress check of the plain concrete section. Any other
        ' choice selects the ratio check built from Gi, Gb, Gc, FCK and the two coefficients.
        If RadioS0.Checked = True Then
            FB.Flg2007 = 0
        Else
            FB.Flg2007 = 1
        End If

        ''λi～
        FB.Gi = funMarume(T限0.Text, 0.01, 0)
        ' These factors are read only by the Flg2007 = 1 branch. FCK is the one value passed to
        ' funMarume with 0.1 rather than 0.01.
        FB.Gb = funMarume(T限1.Text, 0.01, 0)
        FB.Gc = funMarume(T限2.Text, 0.01, 0)
        FB.FCK = funMarume(T限3.Text, 0.1, 0)
        FB.Fbk_Kei = funMarume(T限4.Text, 0.01, 0)
        FB.Ftk_Kei = funMarume(T限5.Text, 0.01, 0)

        ' ''テーブルからオブジェクトに入力しない場合には次の呼び出し行をコメントする ***** ***** *****

        Get_FGrid(DN, AeC_GRID不等沈下)

        ' ''ﾌｧｲﾙNO：１ F-1 説明.pfm ***** ***** *****
        Dim pn As Integer
        ' The file is opened for Output, so each run replaces FT.pdt. The Finally at the end closes
        ' pn on every way out, an exception included.
        pn = FreeFile()
        FileOpen(pn, APP_PATH & "/FT.pdt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Try

        ' Each output line is either a directive beginning with "$" (naming a block such as
        ' F-1A.pfm or "$H") or a value line made of a two-digit key, two spaces and the text. Key
        ' numbers repeat across blocks, so a value line belongs to the block directive above it.
        PrintLine(pn, "不等沈下の検討")
        PrintLine(pn, DateTimeforPrn2("FT.pdt"))
        PrintLine(pn, "$M0 不等沈下の検討") 'タイトル設定

        ''ﾌｧｲﾙNO：１ F-1 説明.pfm ***** ***** *****
        PrintLine(pn, "$1  F-1説.pfm")

        If FB.KN = 1 Then
            PrintLine(pn, "01  法線平行方向断面")
        Else
            PrintLine(pn, "01  法線直角方向断面")
        End If
        ' The description block records the direction's ZL, the load W_, the lever length ZL3 and
        ' the moment MO that the checks use.
        PrintLine(pn, "02  " & Format_DP(6, 2, FB.ZL(FB.KN)))
        PrintLine(pn, "03  " & Format_DP(10, 2, FB.W_))
        PrintLine(pn, "00  " & Format_DP(6, 2, FB.ZL3(FB.KN)))
        PrintLine(pn, "04  " & Format_DP(12, 2, FB.MO(FB.KN)))

        PrintLine(pn, "$1  3行.pfm")

        PrintLine(pn, "00   ・断面の中立軸")
        PrintLine(pn, "01     y:ケーソン下端から図心までの距離 (m)")
        ' ''ﾌｧｲﾙNO：２－２ F-1A.pfm ***** ***** *****
        PrintLine(pn, "$H  F-1A.pfm")
        PrintLine(pn, "$0  F-1A.pfm")
        ' ''ｺﾝｸﾘｰﾄ

        Dim A1c As Concrete
        ' The main slab width depends on direction. For KN = 1 the footing widths HA(0) and HA(1)
        ' are taken out of ZL(2), so that the footings can be added as separate pieces. For
        ' example, 10.00 − 1.00 − 0.50 = 8.50.
        If FB.KN = 1 Then
            A1c.Yoko = funMarume(FB.ZL(2) - FB.Fu.HA(0) - FB.Fu.HA(1), 0.01, 0)
        Else
            A1c.Yoko = FB.ZL(1)
        End If
        A1c.Tate = FB.Z1(13)
        ' Every piece follows the same pattern: SS is its area, YY is the height of its centroid
        ' above the slab bottom, and Ay = SS·YY is its first moment. The pieces' SS and Ay values
        ' are summed later to locate the section centroid.
        A1c.SS = funMarume(A1c.Tate * A1c.Yoko, 0.01, 0)
        A1c.YY = funMarume(A1c.Tate / 2, 0.01, 0)
        A1c.Ay = funMarume(A1c.SS * A1c.YY, 0.01, 0)

        PrintLine(pn, "01  " & Format_DP(6, 2, A1c.Yoko))
        PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
        PrintLine(pn, "14  " & Format_DP(6, 2, A1c.SS))
        PrintLine(pn, "21  " & Format_DP(6, 2, A1c.YY))
        PrintLine(pn, "27  " & Format_DP(6, 2, A1c.Ay))

        ' A3c and A4c hold the rectangle and triangle of one footing. A5c and A5cc hold those of
        ' the other footing, and they are used only when the two footings differ.
        Dim A3c As Concrete ' 前面・海側定着部
        Dim A4c As Concrete ' 前面・海側定着部
        Dim A5c As Concrete ' 後面・陸側定着部 
        Dim A5cc As Concrete
        Dim FlEX1 As Integer
        ' Footings are added only in the KN = 1 direction and only for a nonzero FType. A nonzero
        ' FType other than 1, 2 or 3 matches no branch, so the pieces keep zero sizes and add
        ' nothing.
        If FB.KN = 1 And FB.Fu.FType <> 0 Then
            FlEX1 = 0

            ' When all four dimensions of side 0 and side 1 agree within 0.001, the two footings
            ' are described once, with Kosu = 2, and FlEX1 stays 0.
            If FB.Fu.FType = 1 And Math.Abs(FB.Fu.HA(0) - FB.Fu.HA(1)) < 0.001 And Math.Abs(FB.Fu.Tu(0) - FB.Fu.Tu(1)) < 0.001 And Math.Abs(FB.Fu.Se(0) - FB.Fu.Se(1)) < 0.001 And Math.Abs(FB.Fu.HNT(0) - FB.Fu.HNT(1)) < 0.001 Then
                ' An HNT below 0.0001 is treated as no haunch. The rectangle then has height Se
                ' and the triangle has height Tu − Se over the width HA, and the triangle is zero
                ' when Tu equals Se within 0.0001. With a haunch, the rectangle is Tu high and the
                ' triangle is HNT by HNT.
                If FB.Fu.HNT(0) < 0.0001 Then
                    A3c.Tate = FB.Fu.Se(0)
                    A3c.Yoko = FB.Fu.HA(0)
                    If Math.Abs(FB.Fu.Tu(0) - FB.Fu.Se(0)) > 0.0001 Then
                        A4c.Tate = funMarume(FB.Fu.Tu(0) - FB.Fu.Se(0), 0.01, 0)
                        A4c.Yoko = FB.Fu.HA(0)
                    Else
                        A4c.Tate = 0.0
                        A4c.Yoko = 0.0
                    End If
                Else
                    A3c.Tate = FB.Fu.Tu(0)
                    A3c.Yoko = FB.Fu.HA(0)
                    A4c.Tate = FB.Fu.HNT(0)
                    A4c.Yoko = FB.Fu.HNT(0)
                End If

                A3c.Kosu = 2
                A4c.Kosu = A3c.Kosu
            ElseIf FB.Fu.FType = 1 Then
                ' Unequal footings set FlEX1 = 1. Side 0 goes into A3c and A4c, side 1 goes into
                ' A5c and A5cc, and each piece counts once.
                FlEX1 = 1

                If FB.Fu.HNT(0) < 0.0001 Then
                    A3c.Tate = FB.Fu.Se(0)
                    A3c.Yoko = FB.Fu.HA(0)
                    If Math.Abs(FB.Fu.Tu(0) - FB.Fu.Se(0)) > 0.0001 Then
                        A4c.Tate = funMarume(FB.Fu.Tu(0) - FB.Fu.Se(0), 0.01, 0)
                        A4c.Yoko = FB.Fu.HA(0)
                    Else
                        A4c.Tate = 0.0
                        A4c.Yoko = 0.0
                    End If
                Else
                    A3c.Tate = FB.Fu.Tu(0)
                    A3c.Yoko = FB.Fu.HA(0)
                    A4c.Tate = FB.Fu.HNT(0)
                    A4c.Yoko = FB.Fu.HNT(0)
                End If

                A3c.Kosu = 1
                A4c.Kosu = A3c.Kosu

                If FB.Fu.HNT(1) < 0.0001 Then
                    A5c.Tate = FB.Fu.Se(1)
                    A5c.Yoko = FB.Fu.HA(1)
                    If Math.Abs(FB.Fu.Tu(1) - FB.Fu.Se(1)) > 0.0001 Then
                        A5cc.Tate = funMarume(FB.Fu.Tu(1) - FB.Fu.Se(1), 0.01, 0)
                        A5cc.Yoko = FB.Fu.HA(1)
                    Else
                        A5cc.Tate = 0.0
                        A5cc.Yoko = 0.0
                    End If
                Else
                    A5c.Tate = FB.Fu.Tu(1)
                    A5c.Yoko = FB.Fu.HA(1)
                    A5cc.Tate = FB.Fu.HNT(1)
                    A5cc.Yoko = FB.Fu.HNT(1)
                End If

                A5c.Kosu = 1
                ' A3c.Kosu is 1 in this branch, so the side-1 triangle also counts once.
                A5cc.Kosu = A3c.Kosu
            ElseIf FB.Fu.FType = 2 Then


                ' FType 2 describes only the side-0 footing.
                If FB.Fu.HNT(0) < 0.0001 Then
                    A3c.Tate = FB.Fu.Se(0)
                    A3c.Yoko = FB.Fu.HA(0)
                    If Math.Abs(FB.Fu.Tu(0) - FB.Fu.Se(0)) > 0.0001 Then
                        A4c.Tate = funMarume(FB.Fu.Tu(0) - FB.Fu.Se(0), 0.01, 0)
                        A4c.Yoko = FB.Fu.HA(0)
                    Else
                        A4c.Tate = 0.0
                        A4c.Yoko = 0.0
                    End If
                Else
                    A3c.Tate = FB.Fu.Tu(0)
                    A3c.Yoko = FB.Fu.HA(0)
                    A4c.Tate = FB.Fu.HNT(0)
                    A4c.Yoko = FB.Fu.HNT(0)
                End If

                A3c.Kosu = 1
                A4c.Kosu = A3c.Kosu
            ElseIf FB.Fu.FType = 3 Then

                ' FType 3 takes the side-1 dimensions but stores them in A3c and A4c. The later
                ' area, moment and printing code therefore handles it like FType 2, and only the
                ' printed label differs.
                If FB.Fu.HNT(1) < 0.0001 Then
                    A3c.Tate = FB.Fu.Se(1)
                    A3c.Yoko = FB.Fu.HA(1)
                    If Math.Abs(FB.Fu.Tu(1) - FB.Fu.Se(1)) > 0.0001 Then
                        A4c.Tate = funMarume(FB.Fu.Tu(1) - FB.Fu.Se(1), 0.01, 0)
                        A4c.Yoko = FB.Fu.HA(1)
                    Else
                        A4c.Tate = 0.0
                        A4c.Yoko = 0.0
                    End If
                Else
                    A3c.Tate = FB.Fu.Tu(1)
                    A3c.Yoko = FB.Fu.HA(1)
                    A4c.Tate = FB.Fu.HNT(1)
                    A4c.Yoko = FB.Fu.HNT(1)
                End If

                A3c.Kosu = 1
                A4c.Kosu = A3c.Kosu
            End If
            ' The rectangle area is multiplied by Kosu, so a symmetric pair of footings counts
            ' twice in both SS and Ay.
            A3c.SS = funMarume(A3c.Tate * A3c.Yoko * A3c.Kosu, 0.01, 0)
            A3c.YY = funMarume(A3c.Tate / 2, 0.01, 0)
            A3c.Ay = funMarume(A3c.SS * A3c.YY, 0.01, 0)

            ' The triangle sits on top of the rectangle, so its centroid is a third of its height
            ' above the rectangle's top. For example, Se = 0.50, Tu = 0.80 and HA = 1.00 give SS =
            ' 0.5·0.30·1.00 = 0.15, YY = 0.50 + 0.10 = 0.60 and Ay = 0.09.
            A4c.SS = funMarume(0.5 * A4c.Tate * A4c.Yoko * A4c.Kosu, 0.01, 0)
            A4c.YY = funMarume(A3c.Tate + A4c.Tate / 3, 0.01, 0)
            A4c.Ay = funMarume(A4c.SS * A4c.YY, 0.01, 0)

            ' With one footing description, or only one footing, the A5 pieces are set to zero so
            ' that they add nothing to the totals.
            If FlEX1 = 0 Then
                A5c.SS = 0.0
                A5c.YY = 0.0
                A5c.Ay = 0.0
                A5cc.SS = 0.0
                A5cc.YY = 0.0
                A5cc.Ay = 0.0
            Else
                A5c.SS = funMarume(A5c.Tate * A5c.Yoko * A5c.Kosu, 0.01, 0)
                A5c.YY = funMarume(A5c.Tate / 2, 0.01, 0)
                A5c.Ay = funMarume(A5c.SS * A5c.YY, 0.01, 0)

                A5cc.SS = funMarume(0.5 * A5cc.Tate * A5cc.Yoko * A5cc.Kosu, 0.01, 0)
                A5cc.YY = funMarume(A5c.Tate + A5cc.Tate / 3, 0.01, 0)
                A5cc.Ay = funMarume(A5cc.SS * A5cc.YY, 0.01, 0)
            End If

            ' The label chosen here tells the reader which footing the A3c and A4c values
            ' describe, following the same FType and FlEX1 cases as above.
            PrintLine(pn, "$0  F-1B.pfm")
            If FB.Fu.FType = 1 Then
                If FlEX1 = 0 Then
                    PrintLine(pn, "30  " & "ﾌｰﾁﾝｸﾞ")
                Else
                    PrintLine(pn, "30  " & "海側ﾌｰﾁﾝｸﾞ")
                End If
            ElseIf FB.Fu.FType = 2 Then
                PrintLine(pn, "30  " & "海側ﾌｰﾁﾝｸﾞ")
            ElseIf FB.Fu.FType = 3 Then
                PrintLine(pn, "30  " & "陸側ﾌｰﾁﾝｸﾞ")

            End If
            PrintLine(pn, "03  " & Format_DP(5, 2, A3c.Yoko))
            PrintLine(pn, "04  " & Format_DP(5, 2, A3c.Tate))
            PrintLine(pn, "05  " & "× " & Format(A3c.Kosu, "0"))
            PrintLine(pn, "15  " & Format_DP(6, 2, A3c.SS))
            PrintLine(pn, "22  " & Format_DP(6, 2, A3c.YY))
            PrintLine(pn, "28  " & Format_DP(6, 2, A3c.Ay))

            PrintLine(pn, "06  " & Format_DP(5, 2, A4c.Yoko))
            PrintLine(pn, "70  " & Format_DP(5, 2, A4c.Tate))
            PrintLine(pn, "71  " & "×" & Format(A4c.Kosu, "0"))
            ' Key 04 repeats the rectangle height A3c.Tate inside the triangle rows because A4c.YY
            ' is built from it.
            PrintLine(pn, "04  " & Format_DP(5, 2, A3c.Tate))
            PrintLine(pn, "16  " & Format_DP(6, 2, A4c.SS))
            PrintLine(pn, "23  " & Format_DP(6, 2, A4c.YY))
            PrintLine(pn, "29  " & Format_DP(6, 2, A4c.Ay))

            ' The other footing gets its own F-1B block only in the unequal case.
            If FlEX1 = 1 Then
                PrintLine(pn, "$0  F-1B.pfm")
                PrintLine(pn, "30  " & "陸側ﾌｰﾁﾝｸﾞ")
                PrintLine(pn, "03  " & Format_DP(5, 2, A5c.Yoko))
                PrintLine(pn, "04  " & Format_DP(5, 2, A5c.Tate))
                PrintLine(pn, "05  " & "× " & Format(A5c.Kosu, "0"))
                PrintLine(pn, "15  " & Format_DP(6, 2, A5c.SS))
                PrintLine(pn, "22  " & Format_DP(6, 2, A5c.YY))
                PrintLine(pn, "28  " & Format_DP(6, 2, A5c.Ay))

                PrintLine(pn, "06  " & Format_DP(5, 2, A5cc.Yoko))
                PrintLine(pn, "70  " & Format_DP(5, 2, A5cc.Tate))
                PrintLine(pn, "71  " & "×" & Format(A5cc.Kosu, "0"))
                PrintLine(pn, "04  " & Format_DP(5, 2, A5c.Tate))
                PrintLine(pn, "16  " & Format_DP(6, 2, A5cc.SS))
                PrintLine(pn, "23  " & Format_DP(6, 2, A5cc.YY))
                PrintLine(pn, "29  " & Format_DP(6, 2, A5cc.Ay))
            End If

        End If

        '''//////////////////波返し
        PrintLine(pn, "$0  F-1C1.pfm")
        ' A6c is a right triangle with both legs equal to Z1(5), counted twice the N1 value of the
        ' active direction, with its centroid a third of its height above the slab top. For
        ' example, Z1(5) = 0.20 and N1 = 3 give Kosu = 6 and SS = 0.5·0.2·0.2·6 = 0.12.
        Dim A6c As Concrete
        A6c.Yoko = FB.Z1(5)
        A6c.Tate = FB.Z1(5)
        If FB.KN = 1 Then
            A6c.Kosu = FB.N1(2) * 2
        Else
            A6c.Kosu = FB.N1(1) * 2
        End If

        A6c.SS = funMarume(0.5 * A6c.Tate * A6c.Yoko * A6c.Kosu, 0.01, 0)
        A6c.YY = funMarume(A1c.Tate + A6c.Tate / 3, 0.01, 0)
        A6c.Ay = funMarume(A6c.SS * A6c.YY, 0.01, 0)

        PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
        PrintLine(pn, "07  " & Format_DP(5, 2, A6c.Tate))
        PrintLine(pn, "08  " & "× " & Format(A6c.Kosu, "0"))
        PrintLine(pn, "17  " & Format_DP(6, 2, A6c.SS))
        PrintLine(pn, "24  " & Format_DP(6, 2, A6c.YY))
        PrintLine(pn, "30  " & Format_DP(6, 2, A6c.Ay))
        ''//前壁 wall ////////////////////////////////
        Dim A7c As Concrete
        Dim A8c As Concrete
        ' Wall thicknesses come from gAtu: Mae and Kou for KN = 1, Soku otherwise. When KN = 1 but
        ' ZKSw is not 1, A7c keeps the Mae thickness and is doubled below.
        If FB.KN = 1 Then
            A7c.Yoko = gAtu.Mae
            A8c.Yoko = gAtu.Kou
        Else
            A7c.Yoko = gAtu.Soku
        End If

        ' Separate front and rear walls are used only for KN = 1 with ZKSw = 1. Every other case
        ' uses A7c as a wall pair counted twice, and A8c stays zero.
        If FB.KN = 1 And FB.ZKSw = 1 Then
            PrintLine(pn, "$0  F-1C2.pfm")

            ' The wall height is the total height, scaled by 0.01, minus the slab thickness. For
            ' example, A1 = 800 and Z1(13) = 1.00 give 7.00. Unlike the other dimensions, this
            ' value is not passed through funMarume.
            A7c.Tate = A1 * 0.01 - FB.Z1(13)

            A7c.SS = funMarume(A7c.Tate * A7c.Yoko, 0.01, 0)
            ' The wall centroid is the slab top plus half the wall height, for example 1.00 + 3.50
            ' = 4.50.
            A7c.YY = funMarume(A1c.Tate + A7c.Tate / 2, 0.01, 0)
            A7c.Ay = funMarume(A7c.SS * A7c.YY, 0.01, 0)

            PrintLine(pn, "00  前壁")
            PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
            PrintLine(pn, "09  " & Format_DP(5, 2, A7c.Yoko))
            PrintLine(pn, "10  " & Format_DP(5, 2, A7c.Tate))

            PrintLine(pn, "18  " & Format_DP(6, 2, A7c.SS))
            PrintLine(pn, "25  " & Format_DP(6, 2, A7c.YY))
            PrintLine(pn, "31  " & Format_DP(6, 2, A7c.Ay))
            ''//後壁 wall ////////////////////////////////
            PrintLine(pn, "$0  F-1C2.pfm")
            A8c.Tate = A1 * 0.01 - FB.Z1(13)

            A8c.SS = funMarume(A8c.Tate * A8c.Yoko, 0.01, 0)
            A8c.YY = funMarume(A1c.Tate + A8c.Tate / 2, 0.01, 0)
            A8c.Ay = funMarume(A8c.SS * A8c.YY, 0.01, 0)

            PrintLine(pn, "00  後壁")
            PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
            PrintLine(pn, "09  " & Format_DP(5, 2, A8c.Yoko))
            PrintLine(pn, "10  " & Format_DP(5, 2, A8c.Tate))

            PrintLine(pn, "18  " & Format_DP(6, 2, A8c.SS))
            PrintLine(pn, "25  " & Format_DP(6, 2, A8c.YY))
            PrintLine(pn, "31  " & Format_DP(6, 2, A8c.Ay))
        Else
            PrintLine(pn, "$0  F-1C2.pfm")
            A7c.Tate = A1 * 0.01 - FB.Z1(13)

            ' The factor 2 makes one A7c stand for both side walls in the area, and the IO below
            ' applies the same factor.
            A7c.SS = funMarume(A7c.Tate * A7c.Yoko * 2, 0.01, 0)
            A7c.YY = funMarume(A1c.Tate + A7c.Tate / 2, 0.01, 0)
            A7c.Ay = funMarume(A7c.SS * A7c.YY, 0.01, 0)

            PrintLine(pn, "00  側壁")
            PrintLine(pn, "01  × 2")
            PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
            PrintLine(pn, "09  " & Format_DP(5, 2, A7c.Yoko))
            PrintLine(pn, "10  " & Format_DP(5, 2, A7c.Tate))

            PrintLine(pn, "18  " & Format_DP(6, 2, A7c.SS))
            PrintLine(pn, "25  " & Format_DP(6, 2, A7c.YY))
            PrintLine(pn, "31  " & Format_DP(6, 2, A7c.Ay))
        End If


        ''//コンクリート充填
        Dim A5ccc As Concrete
        ' The fill count is one less than the N1 of the active direction, so N1 = 3 gives 2 fills.
        ' With N1 of 1 or less, the fill is neither printed nor given an area, and it stays zero
        ' in the sums.
        If FB.KN = 1 Then
            A5ccc.Kosu = FB.N1(2) - 1
        Else
            A5ccc.Kosu = FB.N1(1) - 1
        End If

        If A5ccc.Kosu >= 1 Then
            PrintLine(pn, "$0  F-1D.pfm")
            A5ccc.Yoko = FB.Z1(12) '寸法が違います
            ' The fill rises to the same height as the walls.
            A5ccc.Tate = A7c.Tate

            A5ccc.SS = funMarume(A5ccc.Tate * A5ccc.Yoko * A5ccc.Kosu, 0.01, 0)
            A5ccc.YY = funMarume(A1c.Tate + A5ccc.Tate / 2, 0.01, 0)
            A5ccc.Ay = funMarume(A5ccc.SS * A5ccc.YY, 0.01, 0)

            PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
            PrintLine(pn, "11  " & Format_DP(5, 2, A5ccc.Yoko))
            PrintLine(pn, "12  " & Format_DP(5, 2, A5ccc.Tate))
            PrintLine(pn, "13  " & "× " & Format(A5ccc.Kosu, "0"))

            PrintLine(pn, "19  " & Format_DP(6, 2, A5ccc.SS))
            PrintLine(pn, "26  " & Format_DP(6, 2, A5ccc.YY))
            PrintLine(pn, "32  " & Format_DP(6, 2, A5ccc.Ay))
        End If

        ''//合計
        PrintLine(pn, "$0  F-1E.pfm")

        Dim A21 As Double
        Dim A23 As Double
        ' All nine pieces are summed whether or not they were built for this case. The Concrete
        ' locals are used without New, so they are structure values, and any piece not filled in
        ' contributes its zero fields.
        A21 = A1c.SS + A3c.SS + A4c.SS + A6c.SS _
        + A7c.SS + A8c.SS + A5ccc.SS + A5c.SS + A5cc.SS
        A23 = A1c.Ay + A3c.Ay + A4c.Ay + A6c.Ay _
        + A7c.Ay + A8c.Ay + A5ccc.Ay + A5c.Ay + A5cc.Ay

        PrintLine(pn, "20  " & Format_DP(6, 2, A21))
        PrintLine(pn, "33  " & Format_DP(6, 2, A23))

        Dim A41 As Double
        Dim A42 As Double

        ' y0 = ΣAy / ΣA is the centroid height above the bottom, and y1 is the distance from the
        ' centroid to the top. For example, ΣA = 10 and ΣAy = 25 give y0 = 2.50, and a height of
        ' 8.00 gives y1 = 5.50.
        A41 = funMarume(A23 / A21, 0.01, 0) 'y0
        A42 = A1 * 0.01 - A41 'y1
        PrintLine(pn, "34  " & Format_DP(6, 2, A41))
        PrintLine(pn, "35  " & Format_DP(6, 2, A1 * 0.01))
        PrintLine(pn, "36  " & Format_DP(6, 2, A42))

        PrintLine(pn, "$H")
        ' After the page break ($H), the totals and both centroid distances are written again.
        PrintLine(pn, "$0  F-1F.pfm")
        PrintLine(pn, "20  " & Format_DP(6, 2, A21))
        PrintLine(pn, "33  " & Format_DP(6, 2, A23))
        PrintLine(pn, "34  " & Format_DP(6, 2, A41))
        PrintLine(pn, "35  " & Format_DP(6, 2, A1 * 0.01))
        PrintLine(pn, "36  " & Format_DP(6, 2, A42))

        PrintLine(pn, "$0  2行.pfm")

        PrintLine(pn, "00   ・中立軸に関する断面係数")
        PrintLine(pn, "$H  F-2A.pfm")


        PrintLine(pn, "$0  F-2A.pfm")
        ''////////////////////////////////////コンクリート
        A1c.IO = funMarume(1 / 12 * A1c.Yoko * A1c.Tate ^ 3, 0.01, 0)
        A1c.Yo = funMarume(A41 - A1c.YY, 0.01, 0)
        A1c.Ayo = funMarume(A1c.SS * A1c.Yo ^ 2, 0.01, 0)
        A1c.II = funMarume(A1c.IO + A1c.Ayo, 0.01, 0)


        PrintLine(pn, "01  " & Format_DP(6, 2, A1c.Yoko))
        PrintLine(pn, "02  " & Format_DP(5, 2, A1c.Tate))
        PrintLine(pn, "14  " & Format_DP(6, 2, A1c.SS))
        PrintLine(pn, "34  " & Format_DP(6, 2, A41))
        PrintLine(pn, "21  " & Format_DP(6, 2, A1c.YY))
        PrintLine(pn, "40  " & Format_DP(6, 2, A1c.IO))
        PrintLine(pn, "47  " & Format_DP(6, 2, A1c.Yo))
        PrintLine(pn, "53  " & Format_DP(6, 2, A1c.Ayo))
        PrintLine(pn, "59  " & Format_DP(7, 2, A1c.II))

        If FB.KN = 1 And FB.Fu.FType <> 0 Then
            PrintLine(pn, "$0  F-2B.pfm")

            If FB.Fu.FType = 1 Then
                If FlEX1 = 0 Then
                    PrintLine(pn, "80  " & "ﾌｰﾁﾝｸﾞ")
                Else
                    PrintLine(pn, "80  " & "海側")
                    PrintLine(pn, "81  " & "ﾌｰﾁﾝｸﾞ")
                End If
            ElseIf FB.Fu.FType = 2 Then
                PrintLine(pn, "80  " & "海側")
                PrintLine(pn, "81  " & "ﾌｰﾁﾝｸﾞ")
            ElseIf FB.Fu.FType = 3 Then
                PrintLine(pn, "80  " & "陸側")
                PrintLine(pn, "81  " & "ﾌｰﾁﾝｸﾞ")
            End If

            ' Footing rectangles use b·h³/12 times Kosu, matching the area count above.
            A3c.IO = funMarume(1 / 12 * A3c.Yoko * A3c.Tate ^ 3 * A3c.Kosu, 0.01, 0)
            A3c.Yo = funMarume(A41 - A3c.YY, 0.01, 0)
            A3c.Ayo = funMarume(A3c.SS * A3c.Yo ^ 2, 0.01, 0)
            A3c.II = funMarume(A3c.IO + A3c.Ayo, 0.01, 0)

            PrintLine(pn, "03  " & Format_DP(5, 2, A3c.Yoko))
            PrintLine(pn, "04  " & Format_DP(5, 2, A3c.Tate))
            PrintLine(pn, "05  " & "× " & Format(A3c.Kosu, "0"))
            PrintLine(pn, "15  " & Format_DP(6, 2, A3c.SS))
            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "22  " & Format_DP(6, 2, A3c.YY))
            PrintLine(pn, "41  " & Format_DP(6, 2, A3c.IO))
            PrintLine(pn, "48  " & Format_DP(6, 2, A3c.Yo))
            PrintLine(pn, "54  " & Format_DP(6, 2, A3c.Ayo))
            PrintLine(pn, "60  " & Format_DP(7, 2, A3c.II))


            ' Triangles use b·h³/36, which is the second moment of a triangle about its own
            ' centroid, again times Kosu.
            A4c.IO = funMarume(1 / 36 * A4c.Yoko * A4c.Tate ^ 3 * A4c.Kosu, 0.01, 0)
            A4c.Yo = funMarume(A41 - A4c.YY, 0.01, 0)
            A4c.Ayo = funMarume(A4c.SS * A4c.Yo ^ 2, 0.01, 0)
            A4c.II = funMarume(A4c.IO + A4c.Ayo, 0.01, 0)

            PrintLine(pn, "06  " & Format_DP(5, 2, A4c.Yoko))
            PrintLine(pn, "70  " & Format_DP(5, 2, A4c.Tate))
            PrintLine(pn, "71  " & "×" & Format(A4c.Kosu, "0"))
            PrintLine(pn, "16  " & Format_DP(6, 2, A4c.SS))
            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "23  " & Format_DP(6, 2, A4c.YY))
            PrintLine(pn, "42  " & Format_DP(6, 2, A4c.IO))
            PrintLine(pn, "49  " & Format_DP(6, 2, A4c.Yo))
            PrintLine(pn, "55  " & Format_DP(6, 2, A4c.Ayo))
            PrintLine(pn, "61  " & Format_DP(7, 2, A4c.II))


            If FlEX1 = 1 Then
                PrintLine(pn, "$0  F-2B.pfm")

                PrintLine(pn, "80  " & "陸側")
                PrintLine(pn, "81  " & "ﾌｰﾁﾝｸﾞ")
                A5c.IO = funMarume(1 / 12 * A5c.Yoko * A5c.Tate ^ 3 * A5c.Kosu, 0.01, 0)
                A5c.Yo = funMarume(A41 - A5c.YY, 0.01, 0)
                A5c.Ayo = funMarume(A5c.SS * A5c.Yo ^ 2, 0.01, 0)
                A5c.II = funMarume(A5c.IO + A5c.Ayo, 0.01, 0)


                PrintLine(pn, "03  " & Format_DP(5, 2, A5c.Yoko))
                PrintLine(pn, "04  " & Format_DP(5, 2, A5c.Tate))
                PrintLine(pn, "05  " & "× " & Format(A5c.Kosu, "0"))
                PrintLine(pn, "15  " & Format_DP(6, 2, A5c.SS))
                PrintLine(pn, "34  " & Format_DP(6, 2, A41))
                PrintLine(pn, "22  " & Format_DP(6, 2, A5c.YY))
                PrintLine(pn, "41  " & Format_DP(6, 2, A5c.IO))
                PrintLine(pn, "48  " & Format_DP(6, 2, A5c.Yo))
                PrintLine(pn, "54  " & Format_DP(6, 2, A5c.Ayo))
                PrintLine(pn, "60  " & Format_DP(7, 2, A5c.II))

                A5cc.IO = funMarume(1 / 36 * A5cc.Yoko * A5cc.Tate ^ 3 * A5cc.Kosu, 0.01, 0)
                A5cc.Yo = funMarume(A41 - A5cc.YY, 0.01, 0)
                A5cc.Ayo = funMarume(A5cc.SS * A5cc.Yo ^ 2, 0.01, 0)
                A5cc.II = funMarume(A5cc.IO + A5cc.Ayo, 0.01, 0)

                PrintLine(pn, "06  " & Format_DP(5, 2, A5cc.Yoko))
                PrintLine(pn, "70  " & Format_DP(5, 2, A5cc.Tate))
                PrintLine(pn, "71  " & "×" & Format(A5cc.Kosu, "0"))
                PrintLine(pn, "16  " & Format_DP(6, 2, A5cc.SS))
                PrintLine(pn, "34  " & Format_DP(6, 2, A41))
                PrintLine(pn, "23  " & Format_DP(6, 2, A5cc.YY))
                PrintLine(pn, "42  " & Format_DP(6, 2, A5cc.IO))
                PrintLine(pn, "49  " & Format_DP(6, 2, A5cc.Yo))
                PrintLine(pn, "55  " & Format_DP(6, 2, A5cc.Ayo))
                PrintLine(pn, "61  " & Format_DP(7, 2, A5cc.II))
            End If
        End If

        ''//////////////////波返し
        PrintLine(pn, "$0  F-2C1.pfm")
        ' The A6c triangle follows the same b·h³/36 rule, with its Kosu from the area step.
        A6c.IO = funMarume(1 / 36 * A6c.Yoko * A6c.Tate ^ 3 * A6c.Kosu, 0.01, 0)
        A6c.Yo = funMarume(A41 - A6c.YY, 0.01, 0)
        A6c.Ayo = funMarume(A6c.SS * A6c.Yo ^ 2, 0.01, 0)
        A6c.II = funMarume(A6c.IO + A6c.Ayo, 0.01, 0)

        PrintLine(pn, "07  " & Format_DP(5, 2, A6c.Tate))
        PrintLine(pn, "08  " & "× " & Format(A6c.Kosu, "0"))

        PrintLine(pn, "17  " & Format_DP(6, 2, A6c.SS))
        PrintLine(pn, "34  " & Format_DP(6, 2, A41))
        PrintLine(pn, "24  " & Format_DP(6, 2, A6c.YY))
        PrintLine(pn, "43  " & Format_DP(6, 2, A6c.IO))
        PrintLine(pn, "50  " & Format_DP(6, 2, A6c.Yo))
        PrintLine(pn, "56  " & Format_DP(6, 2, A6c.Ayo))
        PrintLine(pn, "62  " & Format_DP(7, 2, A6c.II))
        ''//////////////////前壁

        If FB.KN = 1 And FB.ZKSw = 1 Then
            PrintLine(pn, "$0  F-2C2.pfm")
            ' Front and rear walls are single rectangles, so no count factor appears here.
            A7c.IO = funMarume(1 / 12 * A7c.Yoko * A7c.Tate ^ 3, 0.01, 0)
            A7c.Yo = funMarume(A41 - A7c.YY, 0.01, 0)
            A7c.Ayo = funMarume(A7c.SS * A7c.Yo ^ 2, 0.01, 0)
            A7c.II = funMarume(A7c.IO + A7c.Ayo, 0.01, 0)

            PrintLine(pn, "00  前壁")
            PrintLine(pn, "09  " & Format_DP(5, 2, A7c.Yoko))
            PrintLine(pn, "10  " & Format_DP(5, 2, A7c.Tate))
            PrintLine(pn, "18  " & Format_DP(6, 2, A7c.SS))
            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "25  " & Format_DP(6, 2, A7c.YY))
            PrintLine(pn, "44  " & Format_DP(6, 2, A7c.IO))
            PrintLine(pn, "51  " & Format_DP(6, 2, A7c.Yo))
            PrintLine(pn, "57  " & Format_DP(6, 2, A7c.Ayo))
            PrintLine(pn, "63  " & Format_DP(7, 2, A7c.II))
            ''//後壁
            PrintLine(pn, "$0  F-2C2.pfm")
            A8c.IO = funMarume(1 / 12 * A8c.Yoko * A8c.Tate ^ 3, 0.01, 0)
            A8c.Yo = funMarume(A41 - A8c.YY, 0.01, 0)
            A8c.Ayo = funMarume(A8c.SS * A8c.Yo ^ 2, 0.01, 0)
            A8c.II = funMarume(A8c.IO + A8c.Ayo, 0.01, 0)

            PrintLine(pn, "00  後壁")
            PrintLine(pn, "09  " & Format_DP(5, 2, A8c.Yoko))
            PrintLine(pn, "10  " & Format_DP(5, 2, A8c.Tate))
            PrintLine(pn, "18  " & Format_DP(6, 2, A8c.SS))
            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "25  " & Format_DP(6, 2, A8c.YY))
            PrintLine(pn, "44  " & Format_DP(6, 2, A8c.IO))
            PrintLine(pn, "51  " & Format_DP(6, 2, A8c.Yo))
            PrintLine(pn, "57  " & Format_DP(6, 2, A8c.Ayo))
            PrintLine(pn, "63  " & Format_DP(7, 2, A8c.II))
        Else
            PrintLine(pn, "$0  F-2C2.pfm")
            ' The factor 2 matches the doubled area of the wall pair, so that IO and Ayo both
            ' describe two walls.
            A7c.IO = funMarume(1 / 12 * A7c.Yoko * A7c.Tate ^ 3 * 2, 0.01, 0)
            A7c.Yo = funMarume(A41 - A7c.YY, 0.01, 0)
            A7c.Ayo = funMarume(A7c.SS * A7c.Yo ^ 2, 0.01, 0)
            A7c.II = funMarume(A7c.IO + A7c.Ayo, 0.01, 0)

            PrintLine(pn, "00  側壁")
            PrintLine(pn, "01  × 2")

            PrintLine(pn, "09  " & Format_DP(5, 2, A7c.Yoko))
            PrintLine(pn, "10  " & Format_DP(5, 2, A7c.Tate))
            PrintLine(pn, "18  " & Format_DP(6, 2, A7c.SS))
            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "25  " & Format_DP(6, 2, A7c.YY))
            PrintLine(pn, "44  " & Format_DP(6, 2, A7c.IO))
            PrintLine(pn, "51  " & Format_DP(6, 2, A7c.Yo))
            PrintLine(pn, "57  " & Format_DP(6, 2, A7c.Ayo))
            PrintLine(pn, "63  " & Format_DP(7, 2, A7c.II))
        End If

        If A5ccc.Kosu >= 1 Then
            ' ''//コンクリート充填
            PrintLine(pn, "$0  F-2D.pfm")
            ' Fill second moments are computed only under the same count condition as the fill
            ' area. Otherwise A5ccc.II stays zero in the total.
            A5ccc.IO = funMarume(1 / 12 * A5ccc.Yoko * A5ccc.Tate ^ 3 * A5ccc.Kosu, 0.01, 0)
            A5ccc.Yo = funMarume(A41 - A5ccc.YY, 0.01, 0)
            A5ccc.Ayo = funMarume(A5ccc.SS * A5ccc.Yo ^ 2, 0.01, 0)
            A5ccc.II = funMarume(A5ccc.IO + A5ccc.Ayo, 0.01, 0)

            PrintLine(pn, "11  " & Format_DP(5, 2, A5ccc.Yoko))
            PrintLine(pn, "12  " & Format_DP(5, 2, A5ccc.Tate))
            PrintLine(pn, "13  " & "× " & Format(A5ccc.Kosu, "0"))
            PrintLine(pn, "19  " & Format_DP(6, 2, A5ccc.SS))
            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "26  " & Format_DP(6, 2, A5ccc.YY))
            PrintLine(pn, "45  " & Format_DP(6, 2, A5ccc.IO))
            PrintLine(pn, "52  " & Format_DP(6, 2, A5ccc.Yo))
            PrintLine(pn, "58  " & Format_DP(6, 2, A5ccc.Ayo))
            PrintLine(pn, "64  " & Format_DP(7, 2, A5ccc.II))
        End If
        ''合計
        PrintLine(pn, "$0  F-2E.pfm")

        Dim A22 As Double
        Dim A42_1 As Double
        Dim A42_2 As Double
        ' The total second moment about the centroid is the sum of each piece's II. Pieces that
        ' were skipped add zero.
        A22 = A1c.II + A3c.II + A4c.II + A6c.II _
        + A7c.II + A8c.II + A5ccc.II + A5c.II + A5cc.II

        ' Dividing by y1 gives the section modulus for the top fibre, and dividing by y0 gives it
        ' for the bottom fibre. For example, I = 100 with y1 = 5.00 gives 20.00. A zero y0 or y1
        ' would make the division fail.
        A42_1 = funMarume(A22 / A42, 0.01, 0)
        A42_2 = funMarume(A22 / A41, 0.01, 0)
        PrintLine(pn, "20  " & Format_DP(6, 2, A21))
        PrintLine(pn, "65  " & Format_DP(7, 2, A22))

        PrintLine(pn, "$H")

        ''グラフ用ﾃﾞｰﾀ
        If FB.Flg2007 = 0 Then

            ' This is the plain concrete check: M/Z for each fibre, divided by 1000 before it is
            ' compared.
            PrintLine(pn, "$1  F-3A.pfm")

            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "65  " & Format_DP(7, 2, A22))
            PrintLine(pn, "72  " & Format_DP(7, 2, A42_2))
            PrintLine(pn, "36  " & Format_DP(6, 2, A42))
            PrintLine(pn, "66  " & Format_DP(7, 2, A42_1))
            PrintLine(pn, "04  " & Format_DP(12, 2, FB.MO(FB.KN)))

            Dim Ao11 As Double
            Dim sigc1 As Double
            Dim Sigc2 As Double
            Dim Sigs2 As Double

            ' For example, MO = 120000 and a bottom modulus of 40 give Ao11 = 3000 and Sigc2 =
            ' 3.00, which is then compared with KSigCa. A stress equal to its limit counts as OUT
            ' in both comparisons.
            Ao11 = funMarume(FB.MO(FB.KN) / A42_2, 0.01, 0)
            Sigc2 = funMarume(Ao11 / 1000, 0.01, 0)

            sigc1 = funMarume(FB.MO(FB.KN) / A42_1, 0.01, 0)
            Sigs2 = funMarume(sigc1 / 1000, 0.01, 0)

            PrintLine(pn, "74  " & Format_DP(7, 2, Ao11))
            PrintLine(pn, "75  " & Format_DP(7, 2, Sigc2))

            PrintLine(pn, "77  " & Format_DP(7, 2, FB.KSigCa))
            PrintLine(pn, "79  " & Format_DP(7, 2, sigc1))
            PrintLine(pn, "80  " & Format_DP(7, 2, Sigs2))
            PrintLine(pn, "82  " & Format_DP(7, 2, funMarume(FB.KSigCk * FB.KSigCk係数, 0.01, 0)))

            PrintLine(pn, "99  " & Format_DP(4, 2, FB.KSigCk係数))

            Dim Ok_c0 As Integer
            Ok_c0 = 1
            If Sigc2 >= FB.KSigCa Then
                PrintLine(pn, "76  " & " > ")
                PrintLine(pn, "78  " & "(OUT)")
                Ok_c0 = 0
            Else
                PrintLine(pn, "76  " & " < ")
                PrintLine(pn, "78  " & "(OK)")
            End If

            If Sigs2 >= funMarume(FB.KSigCk * FB.KSigCk係数, 0.01, 0) Then
                PrintLine(pn, "81  " & " > ")
                PrintLine(pn, "83  " & "(OUT)")

                Ok_c0 = 0
            Else
                PrintLine(pn, "81  " & " < ")
                PrintLine(pn, "83  " & "(OK)")
            End If

            ' When both fibres pass, the report ends with F-3OK and the method returns. The
            ' grid-based reinforced analysis below runs only after a failure in this branch or in
            ' the other one.
            If Ok_c0 = 1 Then
                PrintLine(pn, "$0  F-3OK.pfm")

                MsgBox("計算終了(コンクリート断面OK)", MsgBoxStyle.Information)
                FileClose(pn)
                Exit Sub
            Else
                PrintLine(pn, "$0  F-3OUT.pfm")
            End If
        Else
            Dim SigC1S As Double
            Dim SigC2S As Double
            ' For example, FCK = 27 gives 27^(2/3) = 9, so Ftk_Kei = 0.23 and Gc = 1.3 give
            ' 2.07/1.3 = 1.59. With a top modulus of 40 and Gb = 1.1, SigC1S = 57.9. Then Gi = 1.0
            ' and MO = 30000 give the ratio 30000/57900 = 0.52.
            SigC2S = FB.Ftk_Kei * FB.FCK ^ (2 / 3) / FB.Gc
            SigC1S = SigC2S * A42_1 / FB.Gb
            Dim SigS2B As Double
            SigS2B = FB.Gi * FB.MO(FB.KN) / (1000 * SigC1S)


            Dim SigC1SB As Double
            Dim SigC2SB As Double
            ' The second ratio follows the same steps with Fbk_Kei and the bottom-fibre modulus.
            SigC2SB = FB.Fbk_Kei * FB.FCK ^ (2 / 3) / FB.Gc
            SigC1SB = SigC2SB * A42_2 / FB.Gb
            Dim SigS2SB As Double

            SigS2SB = FB.Gi * FB.MO(FB.KN) / (1000 * SigC1SB)

            PrintLine(pn, "$1  F-3B.pfm")

            PrintLine(pn, "34  " & Format_DP(6, 2, A41))
            PrintLine(pn, "65  " & Format_DP(7, 2, A22))
            PrintLine(pn, "72  " & Format_DP(7, 2, A42_2))
            PrintLine(pn, "36  " & Format_DP(6, 2, A42))
            PrintLine(pn, "66  " & Format_DP(7, 2, A42_1))
            PrintLine(pn, "04  " & Format_DP(12, 2, FB.MO(FB.KN)))

            PrintLine(pn, "10  " & Format_DP(4, 2, FB.Fbk_Kei))
            PrintLine(pn, "11  " & Format_DP(4, 2, FB.Ftk_Kei))

            PrintLine(pn, "50  " & Format_DP(6, 2, FB.FCK))
            PrintLine(pn, "51  " & Format_DP(4, 2, FB.Gc))
            PrintLine(pn, "52  " & Format_DP(7, 2, SigC2SB))
            PrintLine(pn, "53  " & Format_DP(7, 2, SigC2S))
            PrintLine(pn, "54  " & Format_DP(4, 2, FB.Gb))
            PrintLine(pn, "55  " & Format_DP(7, 2, SigC1SB))
            PrintLine(pn, "56  " & Format_DP(7, 2, SigC1S))
            PrintLine(pn, "57  " & Format_DP(4, 2, FB.Gi))
            PrintLine(pn, "58  " & Format_DP(5, 2, SigS2SB))
            PrintLine(pn, "59  " & Format_DP(5, 2, SigS2B))
            PrintLine(pn, "04  " & Format_DP(12, 2, FB.MO(FB.KN)))

            Dim C1 As Integer
            C1 = 1
            ' Here a ratio exactly equal to 1.0 passes. In the other branch, equality counts as
            ' OUT.
            If SigS2SB <= 1.0 Then
                PrintLine(pn, "60  " & "≦")
                PrintLine(pn, "62  " & "(OK)")
            Else
                PrintLine(pn, "60  " & "＞")
                PrintLine(pn, "62  " & "(OUT)")
                C1 = 0
            End If

            Dim C2 As Integer
            C2 = 1
            If SigS2B <= 1.0 Then
                PrintLine(pn, "61  " & "≦")
                PrintLine(pn, "63  " & "(OK)")
            Else
                PrintLine(pn, "61  " & "＞")
                PrintLine(pn, "63  " & "(OUT)")
                C2 = 0
            End If

            ' When both ratios pass, the method returns. Otherwise, each failing ratio adds its
            ' own explanatory line, so both lines can appear before F-3OUTB.
            If C1 = 1 And C2 = 1 Then
                PrintLine(pn, "$0  F-3OKB.pfm")

                MsgBox("計算終了(コンクリート断面OK)", MsgBoxStyle.Information)
                FileClose(pn)
                Exit Sub
            ElseIf C1 = 0 Then
                PrintLine(pn, "$0  1行.pfm")
                PrintLine(pn, "00     圧縮側でγi・Md/Mud＞1.0となる。")
            End If

            If C2 = 0 Then
                PrintLine(pn, "$0  1行.pfm")
                PrintLine(pn, "00     引張側でγi・Md/Mud＞1.0となる。")
            End If
            PrintLine(pn, "$0  F-3OUTB.pfm")
        End If

        Dim dg As AEC_GRID
        ' All grid reads and writes below go through dg. Columns 0 to 2 are read as input, and
        ' columns 3 to 10 are written by the steps that follow.
        dg = AeC_GRID不等沈下

        ''計算部 //////////////////////////////////////////////////////////////////*
        Dim FOUT As String = "データエラー"
        Dim A1_ As Double 'ケーソン部分の幅
        A1_ = 0
        ' The segment thicknesses are summed from FB.D1(1) to FB.D1(DN).
        For i = 1 To DN
            A1_ = A1_ + FB.D1(i)
        Next i

        ' The segment thicknesses must add up to the total height within 0.001. For example, A1 =
        ' 800 with segments summing to 790 shows the "total > split" message and stops, without
        ' FT.pdt getting the grid results.
        If Not (Math.Abs(A1 - A1_) < 0.001) Then
            Dim Buf As String
            If A1 > A1_ Then
                Buf = "全高＞分割幅" & vbCr
            Else
                Buf = "全高＜分割幅" & vbCr
            End If
            Buf += "分割幅を再入力してください"
            MsgBox(Buf, MsgBoxStyle.Exclamation, FOUT)
            FileClose(pn)
            Exit Sub
        End If

        Dim tA1 As Double
        Dim tA2 As Double
        Dim tA3 As Double
        Dim tA4 As Double
        Dim tA5 As Double
        Dim tA6 As Double
        Dim tA7 As Double
        Dim tA8 As Double
        tA1 = 0
        ' tA1 is the total of column 1, which is stored later as SumAc.
        For i = 0 To DN - 1
            tA1 = tA1 + Val(dg.Rows(i).Cells(1).Value)
        Next i
        For i = 0 To DN - 1
            ' Column 3 is column 2 times 15. The same factor 15 multiplies the steel stress and is
            ' printed under key 30 of the stress block.
            dg.Rows(i).Cells(3).Value = CStr(Val(dg.Rows(i).Cells(2).Value) * 15)
        Next i

        tA2 = 0
        ' Column 4 is the running total of column 3 from row 0 downward. For example, values 30,
        ' 0, 45 give 30, 30, 75. The final total, tA3, is stored as SumnAs.
        For i = 0 To DN - 1
            tA2 = tA2 + Val(dg.Rows(i).Cells(3).Value)
            dg.Rows(i).Cells(4).Value = CStr(tA2)
        Next i
        tA3 = tA2
        tA4 = 0
        ' Column 5 accumulates column 1 plus column 3 from the last row upward, so row i holds
        ' everything from row i to the bottom.
        For i = DN - 1 To 0 Step -1
            tA4 = tA4 + Val(dg.Rows(i).Cells(1).Value) + Val(dg.Rows(i).Cells(3).Value)
            dg.Rows(i).Cells(5).Value = CStr(tA4)
        Next i

        ' Column 6 is the mean of a row's thickness and the next row's thickness, for example 40
        ' and 60 give 50. The last row has no next row and uses half its own thickness.
        For i = 0 To DN - 1
            If i < DN - 1 Then
                dg.Rows(i).Cells(6).Value = CStr((Val(dg.Rows(i).Cells(0).Value) + Val(dg.Rows(i + 1).Cells(0).Value)) / 2)
            Else
                dg.Rows(i).Cells(6).Value = CStr((Val(dg.Rows(i).Cells(0).Value)) / 2)
            End If
        Next i

        tA5 = 0
        ' Column 7 accumulates column 4 times column 6 divided by 10000, going downward. When
        ' MaruSw is set, the running total passes through funMarume at each row, so later rows
        ' build on the processed value.
        For i = 0 To DN - 1
            tA5 = tA5 + Val(dg.Rows(i).Cells(4).Value) * Val(dg.Rows(i).Cells(6).Value) / 10000
            If FB.MaruSw = True Then tA5 = funMarume(tA5, 0.01, 0)
            dg.Rows(i).Cells(7).Value = CStr(tA5)
        Next i

        tA6 = 0
        ' Column 8 accumulates upward, and each row i takes column 5 of row i+2 and column 6 of
        ' row i+1. The bottom two rows have no row i+2 and are set to "0".
        For i = DN - 1 To 0 Step -1
            If i + 2 <= DN - 1 Then
                tA6 = tA6 + Val(dg.Rows(i + 2).Cells(5).Value) * Val(dg.Rows(i + 1).Cells(6).Value) / 10000
                If FB.MaruSw = True Then tA6 = funMarume(tA6, 0.01, 0)
                dg.Rows(i).Cells(8).Value = CStr(tA6)
            Else
                dg.Rows(i).Cells(8).Value = "0"
            End If
        Next i

        ' The scan moves upward from the last row and stops at the first row whose column 8 value
        ' exceeds its column 7 value. That row is the upper end of the interval where the two
        ' curves cross.
        For i = DN - 1 To 0 Step -1
            tA7 = Val(dg.Rows(i).Cells(8).Value)
            tA8 = Val(dg.Rows(i).Cells(7).Value)
            If tA7 > tA8 Then
                Exit For
            End If
        Next i

        Dim CNo As Integer
        ' A For loop that finishes without Exit For leaves i at -1, so "no crossing" ends the
        ' run here. Rows DN-2 and DN-1 always have column 8 = 0, so
        ' while column 7 is not negative a found CNo is at most DN-3, which keeps rows CNo+1 and
        ' CNo+2 inside the grid.
        If i >= 0 Then
            CNo = i
            Me.Lbli.Text = CStr(i)
        Else
            MsgBox("交点がありません、計算を終了します。", MsgBoxStyle.Critical)
            FileClose(pn)
            Exit Sub
        End If
        Dim tA9 As Double
        Dim tB1 As Double
        Dim tC1 As Double
        Dim tD1 As Double
        Dim tF1 As Double
        Dim tG1 As Double

        ' Each curve between rows i and i+1 is written as position = slope·value + intercept. The
        ' position is 0 at the row i+1 value and equals column 6 of row i+1 at the row i value.
        ' tA9 and tB1 describe column 7, and tC1 and tD1 describe column 8.
        tA9 = Val(dg.Rows(i + 1).Cells(6).Value) / (Val(dg.Rows(i).Cells(7).Value) - Val(dg.Rows(i + 1).Cells(7).Value))
        If FB.MaruSw = True Then tA9 = funMarume(tA9, 0.00001, 0)

        tB1 = -(tA9 * Val(dg.Rows(i + 1).Cells(7).Value))
        If FB.MaruSw = True Then tB1 = funMarume(tB1, 0.00001, 0)

        tC1 = Val(dg.Rows(i + 1).Cells(6).Value) / (Val(dg.Rows(i).Cells(8).Value) - Val(dg.Rows(i + 1).Cells(8).Value))
        If FB.MaruSw = True Then tC1 = funMarume(tC1, 0.00001, 0)

        tD1 = -(tC1 * Val(dg.Rows(i + 1).Cells(8).Value))
        If FB.MaruSw = True Then tD1 = funMarume(tD1, 0.00001, 0)

        ' The two lines meet at this position. For example, a span of 50, column 7 values 10 and
        ' 20, and column 8 values 30 and 5 give tA9 = −5, tB1 = 100, tC1 = 2 and tD1 = −10. Then
        ' YCD = (200 − 50)/7 = 21.43 and YTD = 28.57.
        FB.YCD = (tB1 * tC1 - tA9 * tD1) / (tC1 - tA9)
        If FB.MaruSw = True Then FB.YCD = funMarume(FB.YCD, 0.01, 0)
        FB.YTD = Val(dg.Rows(i + 1).Cells(6).Value) - FB.YCD
        If FB.MaruSw = True Then FB.YTD = funMarume(FB.YTD, 0.01, 0)
        ' tF1 is the column 7 value carried over the distance YTD. It is the common value of both
        ' curves at the crossing, 15.71 in the example above.
        tF1 = Val(dg.Rows(i).Cells(7).Value) + Val(dg.Rows(i + 1).Cells(4).Value) * FB.YTD / 10000
        If FB.MaruSw = True Then tF1 = funMarume(tF1, 0.01, 0)

        ' Column 9 holds trapezoid areas under the column 7 curve for each row down to the
        ' crossing row. Row 0 is a triangle that starts from zero.
        For i = 0 To CNo
            If i = 0 Then
                tG1 = 0.5 * (Val(dg.Rows(i).Cells(7).Value) * Val(dg.Rows(i).Cells(6).Value))
            Else
                tG1 = 0.5 * (Val(dg.Rows(i - 1).Cells(7).Value) + Val(dg.Rows(i).Cells(7).Value)) * Val(dg.Rows(i).Cells(6).Value)
            End If
            If FB.MaruSw = True Then tG1 = funMarume(tG1, 0.01, 0)
            dg.Rows(i).Cells(9).Value = CStr(tG1)
        Next i

        ' Row CNo+1 is split at the crossing: its tension part up to tF1 over YTD goes in column
        ' 9, and its compression part over YCD goes in column 10.
        tG1 = 0.5 * (Val(dg.Rows(CNo).Cells(7).Value) + tF1) * FB.YTD
        If FB.MaruSw = True Then tG1 = funMarume(tG1, 0.01, 0)
        dg.Rows(CNo + 1).Cells(9).Value = CStr(funMarume(tG1, 0.001, 0))

        tG1 = 0.5 * (Val(dg.Rows(CNo + 1).Cells(8).Value) + tF1) * FB.YCD
        If FB.MaruSw = True Then tG1 = funMarume(tG1, 0.01, 0)
        dg.Rows(CNo + 1).Cells(10).Value = CStr(funMarume(tG1, 0.001, 0))

        ' Below the split row, column 10 holds trapezoid areas under the column 8 curve.
        For i = CNo + 2 To DN - 1
            tG1 = 0.5 * (Val(dg.Rows(i - 1).Cells(8).Value) + Val(dg.Rows(i).Cells(8).Value)) * Val(dg.Rows(i).Cells(6).Value)
            If FB.MaruSw = True Then tG1 = funMarume(tG1, 0.01, 0)
            dg.Rows(i).Cells(10).Value = CStr(funMarume(tG1, 0.001, 0))
        Next i

        Dim Iz0 As Double
        Iz0 = 0
        ' Row CNo+1 is the only row that adds both of its columns.
        For i = 0 To DN - 1
            If i <= CNo + 1 Then
                Iz0 = Iz0 + Val(dg.Rows(i).Cells(9).Value)
            End If
            If i >= CNo + 1 Then
                Iz0 = Iz0 + Val(dg.Rows(i).Cells(10).Value)
            End If
        Next i

        If FB.MaruSw = True Then
            Iz0 = funMarume(Iz0, 0.01, 0)
        End If

        ''''''
        Dim Izs As Double
        Dim Ms As Double
        Dim i1 As Double
        Dim Y中 As Double '入力値の中立軸：計算により算出しない場合

        ' 20000 is twice the 10000 that divides columns 7 and 8.
        Izs = 20000 * Iz0

        Ms = FB.MO(FB.KN)
        i1 = 0
        ' Y中 is the depth to the bottom of the crossing row. FB.YT adds half the next row's
        ' thickness and YTD, and Yc is the rest of the total height.
        For i = 0 To CNo
            i1 = i1 + Val(dg.Rows(i).Cells(0).Value)
        Next i
        Y中 = i1

        i1 = i1 + Val(dg.Rows(CNo + 1).Cells(0).Value) / 2 + FB.YTD

        Dim Yc As Double
        Dim Sig_s As Double
        Dim Sig_c As Double
        Yc = A1 - i1

        ' Stress is M/I times distance, with power-of-ten factors between units. For example, Ms =
        ' 100, Izs = 2·10⁶ and Yc = 300 give 100·10⁶/(2·10¹⁰)·3000 = 15. The steel value also
        ' carries the factor 15.
        Sig_c = Ms * 10 ^ 6 / (Izs * 10 ^ 4) * Yc * 10
        Sig_s = 15 * Ms * 10 ^ 6 / (Izs * 10 ^ 4) * i1 * 10


        FB.DN = DN


        FB.YT = i1
        FB.YC = Yc
        FB.Ao中 = tF1
        FB.CNo = CNo

        ' The grid columns are copied into FB arrays from index 0. In A_, the compression part of
        ' row CNo+1 and each later column 10 value move up one index, so A_ holds DN+1 entries.
        For i = 0 To DN - 1
            FB.D1(i) = Val(dg.Rows(i).Cells(0).Value)
            FB.Ac(i) = Val(dg.Rows(i).Cells(1).Value)
            FB.As_(i) = Val(dg.Rows(i).Cells(2).Value)
            FB.nAs(i) = Val(dg.Rows(i).Cells(3).Value)
            FB.ZAs(i) = Val(dg.Rows(i).Cells(4).Value)
            FB.ZAcAs(i) = Val(dg.Rows(i).Cells(5).Value)
            FB.D2(i) = Val(dg.Rows(i).Cells(6).Value)
            FB.Ao引(i) = Val(dg.Rows(i).Cells(7).Value)
            FB.Ao圧(i) = Val(dg.Rows(i).Cells(8).Value)
            If i <= FB.CNo Then
                FB.A_(i) = Val(dg.Rows(i).Cells(9).Value)
            ElseIf i = FB.CNo + 1 Then
                FB.A_(i) = Val(dg.Rows(i).Cells(9).Value)
                FB.A_(i + 1) = Val(dg.Rows(i).Cells(10).Value)
            ElseIf i < FB.DN Then
                FB.A_(i + 1) = Val(dg.Rows(i).Cells(10).Value)
            End If
        Next i

        ' These totals feed the table totals and the FH4-S and FH5 blocks.
        FB.SumAc = tA1
        FB.SumnAs = tA3
        FB.SumA_ = Iz0
        FB.I_ = Izs

        FB.SSigS = Sig_s
        FB.SSigC = Sig_c

        PrintLine(pn, "$1  F-2説.pfm")


        If FB.KN = 1 Then
            PrintLine(pn, "00  法線平行方向")
        Else
            PrintLine(pn, "00  法線直角方向")
        End If

        PrintLine(pn, "$1  FH1-H.pfm")
        ' FH1 lists each segment's inputs and cumulative columns, numbered from 1.
        For i = 0 To FB.DN - 1
            PrintLine(pn, "$0  FH1-B.pfm")

            PrintLine(pn, "00  " & Format_DP(4, 0, i + 1))
            PrintLine(pn, "01  " & Format_DP(6, 2, FB.D1(i)))
            PrintLine(pn, "02  " & Format_DP(8, 2, FB.Ac(i)))
            PrintLine(pn, "03  " & Format_DP(8, 2, FB.As_(i)))
            PrintLine(pn, "04  " & Format_DP(8, 2, FB.nAs(i)))
            PrintLine(pn, "05  " & Format_DP(9, 2, FB.ZAs(i)))
            PrintLine(pn, "06  " & Format_DP(9, 2, FB.ZAcAs(i)))


        Next i
        ''
        PrintLine(pn, "$0  FH1-B.pfm")

        ' The totals row shows the height A1, column 1's total and column 3's total.
        PrintLine(pn, "00  " & "合計")
        PrintLine(pn, "01  " & Format_DP(6, 2, A1))
        PrintLine(pn, "02  " & Format_DP(8, 2, FB.SumAc))
        PrintLine(pn, "04  " & Format_DP(8, 2, FB.SumnAs))
        PrintLine(pn, "$H")

        '' F-2 FH2-S.pfm
        PrintLine(pn, "$1  FH2-S.pfm")
        PrintLine(pn, "00  " & Format_DP(6, 0, 10000))
        PrintLine(pn, "$0  3行.pfm")
        PrintLine(pn, "01  " & "・引張側連力線")


        PrintLine(pn, "$H  FH2-H.pfm")
        PrintLine(pn, "$0  FH2-H.pfm")

        ' Each tension row shows the previous running value plus ZAs times the two thicknesses
        ' whose mean is D2. The last row has no next thickness and shows 0, which matches the
        ' half-thickness used for its D2.
        For i = 0 To FB.DN - 1
            PrintLine(pn, "$0  FH2-B.pfm")

            PrintLine(pn, "00  " & Format_DP(6, 0, 10000))
            ''ＮＯ
            PrintLine(pn, "01  " & Format_DP(4, 0, i + 1))
            ''
            If i > 0 Then
                PrintLine(pn, "02  " & Format_DP(8, 2, FB.Ao引(i - 1)))
                PrintLine(pn, "07  " & " + ")
            End If
            ''
            PrintLine(pn, "03  " & Format_DP(8, 2, FB.ZAs(i)))
            PrintLine(pn, "04  " & Format_DP(7, 2, FB.D1(i)))
            If i < FB.DN - 1 Then
                PrintLine(pn, "05  " & Format_DP(7, 2, FB.D1(i + 1)))
            Else
                PrintLine(pn, "05  " & Format_DP(7, 2, 0))
            End If

            PrintLine(pn, "06  " & Format_DP(8, 2, FB.Ao引(i)))
        Next i

        PrintLine(pn, "$H")
        PrintLine(pn, "$0  4行.pfm")
        PrintLine(pn, "02  " & "・圧縮側連力線")

        ''
        PrintLine(pn, "$H  FH2-H.pfm")
        PrintLine(pn, "$0  FH2-H.pfm")
        ' The compression rows go from the crossing row down to DN−3, matching the rows that
        ' received a nonzero column 8 value. They show ZAcAs of row i+2 and the two thicknesses
        ' whose mean is column 6 of row i+1.
        For i = CNo To FB.DN - 3
            PrintLine(pn, "$0  FH2-B.pfm")

            PrintLine(pn, "00  " & Format_DP(6, 0, 10000))
            ''ＮＯ
            PrintLine(pn, "01  " & Format_DP(4, 0, i + 1))
            ''
            If i < FB.DN - 2 Then
                PrintLine(pn, "02  " & Format_DP(8, 2, FB.Ao圧(i + 1)))
                PrintLine(pn, "07  " & " + ")
            End If
            ''
            PrintLine(pn, "03  " & Format_DP(8, 2, FB.ZAcAs(i + 2)))
            PrintLine(pn, "04  " & Format_DP(7, 2, FB.D1(i + 2)))
            PrintLine(pn, "05  " & Format_DP(7, 2, FB.D1(i + 1)))
            PrintLine(pn, "06  " & Format_DP(8, 2, FB.Ao圧(i)))
        Next i
        '
        PrintLine(pn, "$H")


        ''F-2 FH3.pfm
        PrintLine(pn, "$1  FH3.pfm")
        ' The $S…$Z markers wrap the 1-based numbers of rows CNo and CNo+1, and the primed number
        ' uses CNo itself.
        PrintLine(pn, "00  " & "$S" & CStr(CNo + 1) & "$Z")
        PrintLine(pn, "01  " & "$S" & CStr(CNo + 2) & "$Z")
        PrintLine(pn, "40  " & "$S" & CStr(CNo) & "'$Z")
        PrintLine(pn, "30  " & Format_DP(8, 0, 10000))
        PrintLine(pn, "02  " & Format_DP(7, 2, FB.D2(CNo + 1)))
        PrintLine(pn, "03  " & Format_DP(8, 2, FB.Ao引(CNo)))
        PrintLine(pn, "04  " & Format_DP(8, 2, FB.Ao引(CNo + 1)))
        PrintLine(pn, "05  " & Format_DP(11, 5, tA9))
        PrintLine(pn, "06  " & Format_DP(7, 2, 0))
        PrintLine(pn, "08  " & Format_DP(11, 5, tB1))
        PrintLine(pn, "13  " & Format_DP(8, 2, FB.Ao圧(CNo)))
        PrintLine(pn, "14  " & Format_DP(8, 2, FB.Ao圧(CNo + 1)))
        PrintLine(pn, "15  " & Format_DP(11, 5, tC1))
        PrintLine(pn, "18  " & Format_DP(11, 5, tD1))
        PrintLine(pn, "19  " & Format_DP(7, 2, FB.YCD))
        PrintLine(pn, "31  " & Format_DP(7, 2, FB.YTD))
        PrintLine(pn, "07  " & Format_DP(8, 2, Y中))
        PrintLine(pn, "09  " & Format_DP(8, 2, FB.D1(CNo + 1)))
        PrintLine(pn, "20  " & Format_DP(8, 2, FB.YT))
        PrintLine(pn, "21  " & Format_DP(8, 2, A1))
        PrintLine(pn, "22  " & Format_DP(8, 2, FB.YC))
        PrintLine(pn, "24  " & Format_DP(8, 2, FB.ZAs(CNo + 1)))
        PrintLine(pn, "27  " & Format_DP(8, 2, tF1))

        PrintLine(pn, "$1  FH4-H.pfm")

        ' The area table prints tension trapezoids down to the crossing row, the two split parts
        ' at CNo+1 and CNo+2 (both around tF1), and then compression trapezoids. Because of the
        ' shift in A_, A_(iii) below the split is column 10 of row iii−1.
        For iii = 0 To FB.DN - 1
            If iii <= CNo Then
                If iii = 0 Then
                    PrintLine(pn, "$0  FH4-B1.pfm")
                    PrintLine(pn, "01  " & Format_DP(4, 0, iii + 1))
                    PrintLine(pn, "03  " & Format_DP(8, 2, FB.Ao引(iii)))
                    PrintLine(pn, "04  " & Format_DP(7, 2, FB.D1(iii)))
                    PrintLine(pn, "05  " & Format_DP(7, 2, FB.D1(iii + 1)))
                    PrintLine(pn, "06  " & Format_DP(10, 2, FB.A_(iii)))

                Else
                    PrintLine(pn, "$0  FH4-B2.pfm")
                    PrintLine(pn, "01  " & Format_DP(4, 0, iii + 1))
                    PrintLine(pn, "02  " & Format_DP(8, 2, FB.Ao引(iii - 1)))
                    PrintLine(pn, "03  " & Format_DP(8, 2, FB.Ao引(iii)))
                    PrintLine(pn, "04  " & Format_DP(7, 2, FB.D1(iii)))
                    PrintLine(pn, "05  " & Format_DP(7, 2, FB.D1(iii + 1)))
                    PrintLine(pn, "06  " & Format_DP(10, 2, FB.A_(iii)))

                End If
            End If

            If iii = CNo + 1 Then
                PrintLine(pn, "$0  FH4-B3.pfm")
                PrintLine(pn, "01  " & Format_DP(4, 0, iii + 1))
                PrintLine(pn, "02  " & Format_DP(8, 2, FB.Ao引(iii - 1)))
                PrintLine(pn, "03  " & Format_DP(8, 2, tF1))
                PrintLine(pn, "04  " & Format_DP(7, 2, FB.YTD))
                PrintLine(pn, "06  " & Format_DP(10, 2, FB.A_(iii)))

            End If

            If iii = CNo + 2 Then
                Dim CNo1 As Integer
                CNo1 = iii - 1
                PrintLine(pn, "$0  FH4-B3.pfm")
                PrintLine(pn, "01  " & Format_DP(4, 0, iii + 1))
                PrintLine(pn, "02  " & Format_DP(8, 2, tF1))
                PrintLine(pn, "03  " & Format_DP(8, 2, FB.Ao圧(CNo1)))
                PrintLine(pn, "04  " & Format_DP(7, 2, FB.YCD))
                PrintLine(pn, "06  " & Format_DP(10, 2, FB.A_(iii)))

            End If

            If iii > CNo + 2 Then
                Dim CNo1 As Integer
                CNo1 = iii - 1

                If iii < FB.DN - 1 Then
                    PrintLine(pn, "$0  FH4-B2.pfm")
                    ''ＮＯ
                    PrintLine(pn, "01  " & Format_DP(4, 0, iii + 1))
                    PrintLine(pn, "02  " & Format_DP(8, 2, FB.Ao圧(CNo1 - 1)))
                    PrintLine(pn, "03  " & Format_DP(8, 2, FB.Ao圧(CNo1)))
                    PrintLine(pn, "04  " & Format_DP(7, 2, FB.D1(CNo1)))
                    PrintLine(pn, "05  " & Format_DP(7, 2, FB.D1(CNo1 + 1)))
                    PrintLine(pn, "06  " & Format_DP(10, 2, FB.A_(iii)))


                Else
                    ' The final row uses the single-value layout, since only one column 8 value is
                    ' printed for it.
                    PrintLine(pn, "$0  FH4-B1.pfm")
                    ''ＮＯ
                    PrintLine(pn, "01  " & Format_DP(4, 0, iii + 1))
                    PrintLine(pn, "03  " & Format_DP(8, 2, FB.Ao圧(CNo1 - 1)))
                    PrintLine(pn, "04  " & Format_DP(7, 2, FB.D1(CNo1)))
                    PrintLine(pn, "05  " & Format_DP(7, 2, FB.D1(CNo1 + 1)))
                    PrintLine(pn, "06  " & Format_DP(10, 2, FB.A_(iii)))

                End If
            End If
        Next iii

        PrintLine(pn, "$0  FH4-B4.pfm")
        PrintLine(pn, "02  " & "合計")
        PrintLine(pn, "06  " & Format_DP(10, 2, FB.SumA_))

        PrintLine(pn, "$H")
        PrintLine(pn, "$0  2行.pfm")


        PrintLine(pn, "$0  FH4-S.pfm")
        PrintLine(pn, "00  " & Format_DP(8, 0, 10000))
        PrintLine(pn, "01  " & Format_DP(10, 2, FB.SumA_))
        PrintLine(pn, "02  " & Format_DP(13, 0, FB.I_))
        ' Fig連力図 receives pn while FT.pdt is still open, so its output follows the FH4-S block in
        ' the same file.
        Fig連力図(pn)

        ''
        PrintLine(pn, "$1  FH5.pfm")
        ' FH5 compares the stresses with the allowables, showing M, I, both distances, both
        ' stresses and the factor 15.
        PrintLine(pn, "00  " & Format_DP(8, 2, FB.MO(FB.KN)))
        PrintLine(pn, "01  " & Format_DP(13, 0, FB.I_))
        PrintLine(pn, "02  " & Format_DP(8, 2, FB.YC))
        PrintLine(pn, "03  " & Format_DP(8, 2, FB.YT))
        PrintLine(pn, "04  " & Format_DP(8, 1, Sig_c))
        PrintLine(pn, "05  " & Format_DP(8, 1, FB.KSigCa))
        PrintLine(pn, "30  " & Format_DP(2, 0, 15))
        Dim bufA, bufB As String

        ' A stress equal to its allowable is marked OUT.
        If FB.SSigC < FB.KSigCa Then
            bufA = " ＜"
            bufB = "OK"
        Else
            bufA = " ≧"
            bufB = "OUT"
        End If

        PrintLine(pn, "08  " & bufA)
        PrintLine(pn, "06  " & Format_DP(8, 1, Sig_s))
        PrintLine(pn, "07  " & Format_DP(8, 1, FB.KSigSa))
        PrintLine(pn, "10  " & bufB)
        If FB.SSigS < FB.KSigSa Then
            bufA = " ＜"
            bufB = "OK"
        Else
            bufA = " ≧"
            bufB = "OUT"
        End If
        PrintLine(pn, "09  " & bufA)
        PrintLine(pn, "11  " & bufB)


        Dim OK_F As Integer
        OK_F = 0
        ' The closing statement is written only when both the concrete and the steel stresses are
        ' below their allowables.
        If FB.SSigC < FB.KSigCa And FB.SSigS < FB.KSigSa Then
            OK_F = 1

            PrintLine(pn, "12  " & "以上の結果より不等沈下に対して安全である。")

        End If
        ' The file is closed before the result message is shown, and the Finally block calls
        ' FileClose again afterwards.
        FileClose(pn)

        If OK_F = 1 Then
            MsgBox("計算終了(鉄筋断面OK)", MsgBoxStyle.Information)
        Else
            MsgBox("計算終了(鉄筋断面NG)", MsgBoxStyle.Information)

        End If
        Finally
            FileClose(pn)
        End Try

    End Sub

End Class
