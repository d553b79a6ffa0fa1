' Writes one diagram to the already open file PZKFNo as text records: "K" records place the text
' on the following line, "L" records are straight lines, and "Y" records carry two endpoints, two
' size fields scaled by Bai and a final style field. After copying the segment data into a local
' TKIBody, it writes four title lines to the right of the baseline and then the baseline itself.
' It then walks segments 0 to NMAX+1, drawing vertical ordinates to the baseline with value labels
' and joining them into a profile. Segment TKI.Flag gets a three-point profile with length
' dimensions, and segment TKI.Flag2 gets a second profile from PE. An ordinate shared with the
' neighbouring segment is drawn only once, and a label is shifted when two values would overlap at
' one x.
Partial Module mdlZuTei

    '図帳：底荷図　最下段
    Function 底荷図(ByVal PZKFNo As Integer, _
                ByVal Mk As String, _
                ByVal GX As Integer, _
                ByVal GY As Integer, _
                ByVal Bai As Double, _
                ByVal Hi As Double, _
                ByVal PHi As Double, _
                ByVal TKIOrg As HensuC.TKIBody, _
                ByVal T1 As String, _
                ByVal T2 As String, _
                ByVal T3 As String, _
                ByVal T4 As String, _
                ByVal KanSw As Integer)

        Dim i As Integer
        Dim K1 As Double, K2 As Double
        Dim PFMT As String, PFMT1 As String

        '----------------
        Set_KMKeta(K1, K2, PFMT, PFMT1)
        '----------------
        Dim TKI As New HensuC.TKIBody
        ' SetIti runs before Clone, and both run before any drawing. Every coordinate below is
        ' read from the local TKI, never from TKIOrg.
        TKI.SetIti(gTKI0, gBKI0, KanSw)          '台形情報の初期化 KanSw-->Out
        TKI.Clone(TKIOrg)                             'クローンの作成

        Dim x As Integer, y As Integer, x2 As Integer, y2 As Integer

        ' Assigning to Integer rounds half to even. With Bai = 1 the threshold is 31, and with Bai
        ' = 2, 62.5 becomes 62. Vertical strokes no longer than this are written as plain L lines
        ' instead of Y records.
        Dim Gosa As Integer = 31.25 * Bai '25*1.25
        Dim K5 As Integer
        ' K5 is the baseline length in output units. It sets both the end of the baseline and how
        ' far right the title block starts.
        K5 = g底全(KanSw) * Hi * Bai
        Dim SPC As String = " "
        Dim i3 As Integer

        '-------------------------------------------------------------
        '図面右下タイトル表示
        i3 = 70 * Bai

        ' The four title texts sit in one column 100*Bai right of the baseline end, one i3 apart.
        ' With Bai = 1 their y values are GY-70, GY, GY+70 and GY+140, with T2 level with the
        ' baseline.
        x = GX + K5 + 100 * Bai
        y = GY - i3
        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(i3, "0") & SPC & Format(i3, "0") & " 0 3")
        PrintLine(PZKFNo, T1)

        x = GX + K5 + 100 * Bai
        y = GY
        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(i3, "0") & SPC & Format(i3, "0") & " 0 3")
        PrintLine(PZKFNo, T2)

        x = GX + K5 + 100 * Bai
        y = GY + i3
        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(i3, "0") & SPC & Format(i3, "0") & " 0 3")
        PrintLine(PZKFNo, T3)

        x = GX + K5 + 100 * Bai
        y = GY + i3 * 2
        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(i3, "0") & SPC & Format(i3, "0") & " 0 3")
        PrintLine(PZKFNo, T4)

        '-------------------------------------------------------------

        Dim i1 As Integer = gZM * Bai
        ' Both text suffixes use i1 for width and height. sTen writes at angle 0 (dimension
        ' values), and sTenD writes at angle 90 (ordinate values and M/ME_ texts).
        Dim sTen As String = SPC & Format(i1, "0") & SPC & Format(i1, "0") & " 0 3"
        Dim sTenD As String = SPC & Format(i1, "0") & SPC & Format(i1, "0") & " 90 3"

        ' dD is the gap kept between the baseline and an ordinate label.
        Dim dD As Integer = 10 * Bai    'デルタ
        x = GX
        y = GY
        x2 = GX + K5
        y2 = y
        ' This is the baseline that every ordinate below is drawn back to (y2 = GY).
        PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")

        Dim Fn As Integer   '尤度タイプ
        ' The loop covers NMAX+2 segments, so TKI.Z must hold indices 0 through NMAX+1. Indices
        ' i-1 and i+1 are only read where the branch guarantees they exist.
        Dim NMAX As Integer = Get_NMax(KanSw)

        ' Each pass writes up to four groups in a fixed order: the start ordinate P(0), the
        ' profile of the segment, the end ordinate P(1), and for Flag2 the PE profile.
        For i = 0 To NMAX + 1

            '中段材を描く
            Fn = 0
            '中段材を描く
            '中段以外などはＬライン
            If Math.Abs(TKI.Z(i).P(0)) > 0.0001 Then
                'Ｐ１
                x = GX + (TKI.Z(i).L(0)) * Hi * Bai
                ' Values map to positions as x = GX + L*Hi*Bai and y = GY + P*PHi*Bai. A zero P
                ' lies on the baseline, which is why values within 0.0001 of zero draw no
                ' ordinate.
                y = GY + (TKI.Z(i).P(0)) * PHi * Bai
                x2 = x
                y2 = GY
                ' The same Y-or-L choice by length against Gosa repeats for every ordinate in this
                ' function.
                If Math.Abs(y - y2) > Gosa Then
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                Else '-----------------------------------
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                End If
                '-----------------------------------
                x = GX + (TKI.Z(i).L(0)) * Hi * Bai
                ' At the first and last segments, when the matching gAtu.Futype is 1, the label is
                ' moved one text height right. This keeps it clear of the stroke at the end point.
                If (i = 1 And gAtu.Futype(KanSw, 0) = 1) Or (i = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1) Then x = GX + (TKI.Z(i).L(0)) * Hi * Bai + i1
                y = GY - dD
                ' A label normally sits dD on the side of the baseline where y is below GY. A
                ' negative value moves it across by half its formatted length times i1, because
                ' the text is rotated 90 degrees. For P(0) = -1.5, "-1.500" has 6 characters, so y
                ' = GY + 3*i1 + dD.
                If TKI.Z(i).P(0) < 0 Then _
                    y = GY + Len(Format(TKI.Z(i).P(0), "0.000")) * i1 / 2 + dD
                ' For Flag2 the label is also pushed past the drawn ordinate itself by
                ' |P(0)|*PHi*Bai, so it does not overlap the stroke.
                If i = TKI.Flag2 Then _
                    y = GY + (Math.Abs((TKI.Z(i).P(0))) * PHi) * Bai + Len(Format(TKI.Z(i).P(0), "0.000")) * i1 / 2 + dD

                ' Fn decides whether the start value is labelled. Segment 0 always is. Flag2 and
                ' the usual case always are, shifted by i1 when the value differs from the
                ' previous segment's end value P(1), so the two labels at the shared x do not
                ' coincide.
                If i = 0 Then
                    Fn = 1
                ElseIf i = TKI.Flag2 Then
                    ' The Flag2 shift applies only to a positive start value that differs from the
                    ' previous segment's P(1).
                    If TKI.Z(i).P(0) > 0 And Math.Abs(TKI.Z(i).P(0) - TKI.Z(i - 1).P(1)) > 0.0001 Then x = GX + (TKI.Z(i).L(0)) * Hi * Bai + i1
                    Fn = 1
                ElseIf i - 1 = TKI.Flag2 Then
                    ' And binds tighter than Or here. Right after Flag2, a negative start value is
                    ' compared with the previous segment's PE(1) rather than P(1), because the
                    ' Flag2 pass draws its PE profile on that side. An equal value is left
                    ' unlabelled, since it was already labelled there.
                    If TKI.Z(i).P(0) > 0 And Math.Abs(TKI.Z(i).P(0) - TKI.Z(i - 1).P(1)) > 0.0001 _
                    Or TKI.Z(i).P(0) < 0 And Math.Abs(TKI.Z(i).P(0) - TKI.Z(i - 1).PE(1)) > 0.0001 Then       '取り合い部で尤度が異なる場合
                        x = GX + (TKI.Z(i).L(0)) * Hi * Bai + i1
                        Fn = 1
                    ElseIf i = 1 And gAtu.Futype(KanSw, 0) = 1 Or (i = NMAX + 1 And gAtu.Futype(KanSw, 1) = 1) Then
                        Fn = 1
                    End If
                Else
                    ' At this point i is at least 1, because i = 0 was taken above, so Z(i-1)
                    ' exists.
                    If Math.Abs(TKI.Z(i).P(0) - TKI.Z(i - 1).P(1)) > 0.0001 Then x = GX + (TKI.Z(i).L(0)) * Hi * Bai + i1
                    Fn = 1
                End If

                ' The numeric label uses PFMT as set by Set_KMKeta. The rounding for x and y is
                ' only "0".
                If Fn = 1 Then
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                    PrintLine(PZKFNo, Format(TKI.Z(i).P(0), PFMT))
                    ' InStr returns a position, so any "S" anywhere in Mk turns on the second text
                    ' line from M.
                    If InStr(Mk, "S") Then
                        y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai
                        ' For Flag2 the M text goes 13*i1 (10/2 + 16/2) plus the ordinate length
                        ' on the other side of the baseline. Otherwise it goes 5*i1 plus |TKI.Min|
                        ' scaled, on the label side.
                        If i = TKI.Flag2 Then y = GY + 10 * i1 / 2 + 16 * i1 / 2 + (Math.Abs((TKI.Z(i).P(0))) * PHi) * Bai

                        ' When g他外力Name is non-empty, every M/ME_ text is moved one text height
                        ' further.
                        If g他外力Name <> "" Then y = y + i1
                        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                        PrintLine(PZKFNo, TKI.Z(i).M(0))
                    End If
                End If
            End If
            '最下段材を描く
            If i = TKI.Flag Then
                ' Only segment TKI.Flag uses the middle point L(2)/P(2). Its profile runs (L0,P0)
                ' to (L2,P2) to (L1,P1), instead of the straight line used by other segments.
                x = GX + TKI.Z(i).L(2) * Hi * Bai
                y = GY + TKI.Z(i).P(2) * PHi * Bai
                x2 = x
                y2 = GY
                ' The middle ordinate is drawn and labelled only when P(2) is nonzero. Its label
                ' is never shifted by i1, because no neighbour shares its x.
                If Math.Abs(TKI.Z(i).P(2)) > 0.0001 Then
                    If Math.Abs(y - y2) > Gosa Then
                        PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                    Else '-----------------------------------
                        PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    End If
                    '-----------------------------------
                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = GY - dD
                    If TKI.Z(i).P(2) < 0 Then _
                        y = GY + Len(Format(TKI.Z(i).P(2), "0.000")) * i1 / 2 + dD
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                    PrintLine(PZKFNo, Format(TKI.Z(i).P(2), PFMT))
                End If

                '最下段材Ztk(i,2)＝底荷の高さ！！！
                x = GX + TKI.Z(i).L(0) * Hi * Bai
                ' These two lines form the bent profile and replace the straight segment line of
                ' the else branch.
                y = GY + TKI.Z(i).P(0) * PHi * Bai
                x2 = GX + TKI.Z(i).L(2) * Hi * Bai
                y2 = GY + TKI.Z(i).P(2) * PHi * Bai             '横線
                PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")

                x = GX + TKI.Z(i).L(2) * Hi * Bai
                y = GY + TKI.Z(i).P(2) * PHi * Bai
                x2 = GX + TKI.Z(i).L(1) * Hi * Bai
                y2 = GY + TKI.Z(i).P(1) * PHi * Bai             '横線
                PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                '高さ寸法
                Dim wH As Double = 4.5 * i1 * Bai
                ' The dimension row sits 4.5*i1*Bai from the baseline. When P(2) >= 0 it is
                ' flipped to the other side and the text offset T_MM4 is dropped, so the row stays
                ' away from the profile.
                Dim T_MM4 As Double = i1
                If TKI.Z(i).P(2) >= 0 Then wH = -wH : T_MM4 = 0

                ' The tests are ordered. Anything with |HH4| < 0.00001 is taken first, so the
                ' later ±0.000001 tests only ever see |HH4| >= 0.00001. Each branch writes three
                ' extension lines and two dimension Y records.
                If Math.Abs(TKI.Z(i).HH4) < 0.00001 Then
                    x = GX + (TKI.Z(i).L(0)) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    x = GX + TKI.Z(i).L(1) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")

                    x = GX + (TKI.Z(i).L(0)) * Hi * Bai
                    y = (GY + wH)
                    x2 = GX + TKI.Z(i).L(2) * Hi * Bai
                    y2 = y                                          '水平
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 2")

                    ' The text is centred by taking the span's midpoint and subtracting a quarter
                    ' of its length times i1. For L0 = 0 and L2 = 2.5, the text is "2.500" (5
                    ' characters) at 1.25*Hi*Bai - 1.25*i1 from GX.
                    x = GX + (TKI.Z(i).L(0) + (TKI.Z(i).L(2) - TKI.Z(i).L(0)) / 2) * Hi * Bai - Len(Format(TKI.Z(i).L(2) - TKI.Z(i).L(0), "0.000")) * i1 / 4
                    y = (GY + wH + T_MM4)
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTen)
                    PrintLine(PZKFNo, Format(TKI.Z(i).L(2) - TKI.Z(i).L(0), "0.000"))


                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = (GY + wH)
                    x2 = GX + TKI.Z(i).L(1) * Hi * Bai
                    y2 = y                                          '水平
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 2")

                    x = GX + (TKI.Z(i).L(2) + (TKI.Z(i).L(1) - TKI.Z(i).L(2)) / 2) * Hi * Bai - Len(Format(TKI.Z(i).L(1) - TKI.Z(i).L(2), "0.000")) * i1 / 4
                    y = (GY + wH + T_MM4)
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTen)
                    PrintLine(PZKFNo, Format(TKI.Z(i).L(1) - TKI.Z(i).L(2), "0.000"))
                ElseIf TKI.Z(i).HH4 > 0.000001 Then
                    '2重はね上がり
                    x = GX + (TKI.Z(i).L(0)) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    ' A positive HH4 adds a third extension line at L2+HH4, past L2. The second
                    ' dimension runs L2 to L2+HH4 instead of L2 to L1.
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    x = GX + (TKI.Z(i).L(2) + TKI.Z(i).HH4) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")

                    x = GX + (TKI.Z(i).L(0)) * Hi * Bai
                    y = (GY + wH)
                    x2 = GX + TKI.Z(i).L(2) * Hi * Bai
                    y2 = y                                          '水平
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 2")

                    x = GX + (TKI.Z(i).L(0) + (TKI.Z(i).L(2) - TKI.Z(i).L(0)) / 2) * Hi * Bai - Len(Format(TKI.Z(i).L(2) - TKI.Z(i).L(0), "0.000")) * i1 / 4
                    y = (GY + wH + T_MM4)
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTen)
                    PrintLine(PZKFNo, Format(TKI.Z(i).L(2) - TKI.Z(i).L(0), "0.000"))

                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = (GY + wH)
                    x2 = GX + (TKI.Z(i).L(2) + TKI.Z(i).HH4) * Hi * Bai
                    y2 = y                                          '水平
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 2")

                    ' The span is centred at L2 + HH4/2, and the text shows |HH4|.
                    x = GX + (TKI.Z(i).L(2) + TKI.Z(i).HH4 / 2) * Hi * Bai - Len(Format(TKI.Z(i).HH4, "0.000")) * i1 / 4
                    y = (GY + wH + T_MM4)
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTen)
                    PrintLine(PZKFNo, Format(Math.Abs(TKI.Z(i).HH4), "0.000"))
                ElseIf TKI.Z(i).HH4 < -0.000001 Then
                    '2重はね下がり
                    x = GX + (TKI.Z(i).L(2) + TKI.Z(i).HH4) * Hi * Bai
                    ' A negative HH4 puts the extra extension line before L2, at L2+HH4. The
                    ' dimensions are L2+HH4 to L2, and L2 to L1 as in the plain case.
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    x = GX + TKI.Z(i).L(1) * Hi * Bai
                    y = GY
                    x2 = x
                    y2 = (GY + wH)
                    PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")

                    x = GX + (TKI.Z(i).L(2) + TKI.Z(i).HH4) * Hi * Bai
                    y = (GY + wH)
                    x2 = GX + TKI.Z(i).L(2) * Hi * Bai
                    y2 = y                                          '水平
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 2")

                    ' HH4 is negative here, so L2 + HH4/2 is the midpoint of the span left of L2.
                    ' Math.Abs keeps the shown value positive.
                    x = GX + (TKI.Z(i).L(2) + TKI.Z(i).HH4 / 2) * Hi * Bai - Len(Format(TKI.Z(i).HH4, "0.000")) * i1 / 4
                    y = (GY + wH + T_MM4)
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTen)
                    PrintLine(PZKFNo, Format(Math.Abs(TKI.Z(i).HH4), "0.000"))

                    x = GX + TKI.Z(i).L(2) * Hi * Bai
                    y = (GY + wH)
                    x2 = GX + TKI.Z(i).L(1) * Hi * Bai
                    y2 = y                                          '水平
                    PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 2")

                    x = GX + (TKI.Z(i).L(2) + (TKI.Z(i).L(1) - TKI.Z(i).L(2)) / 2) * Hi * Bai - Len(Format(TKI.Z(i).L(1) - TKI.Z(i).L(2), "0.000")) * i1 / 4
                    y = (GY + wH + T_MM4)
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTen)
                    PrintLine(PZKFNo, Format(TKI.Z(i).L(1) - TKI.Z(i).L(2), "0.000"))
                End If

            Else
                '底荷の段数段目以外の場合、(0,0)-(0,1)、(0,1)-(1,1)を結ぶ
                '---------------------------
                x = GX + TKI.Z(i).L(0) * Hi * Bai
                ' Every segment other than Flag is a single straight line between its start and
                ' end values.
                y = GY + TKI.Z(i).P(0) * PHi * Bai
                x2 = GX + TKI.Z(i).L(1) * Hi * Bai
                y2 = GY + TKI.Z(i).P(1) * PHi * Bai
                PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                '---------------------------
            End If

            'Ｐ２
            x = GX + TKI.Z(i).L(1) * Hi * Bai
            ' The end ordinate at L(1) is drawn here only when the next segment does not draw the
            ' same one as its P(0).
            y = GY + TKI.Z(i).P(1) * PHi * Bai
            x2 = x
            y2 = GY
            If i < NMAX + 1 Then
                ' The ordinate is drawn when the next segment starts at a different value or
                ' position, or when this is Flag2, and only if P(1) is nonzero. The inner Or group
                ' evaluates both sides, which is safe because i < NMAX+1 here.
                If ((Math.Abs(TKI.Z(i).P(1) - TKI.Z(i + 1).P(0)) > 0.0001 Or Math.Abs(TKI.Z(i).L(1) - TKI.Z(i + 1).L(0)) > 0.0001) _
                Or i = TKI.Flag2) AndAlso Math.Abs(TKI.Z(i).P(1)) > 0.0001 Then

                    If Math.Abs(y - y2) > Gosa Then
                        PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                    Else '-----------------------------------
                        PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    End If
                    '-----------------------------------

                    x = GX + (TKI.Z(i).L(1)) * Hi * Bai
                    ' The label rules match those for P(0): the same side switch for negative
                    ' values and the same extra push for Flag2.
                    y = GY - dD
                    If TKI.Z(i).P(1) < 0 Then _
                        y = GY + Len(Format(TKI.Z(i).P(1), "0.000")) * i1 / 2 + dD
                    If i = TKI.Flag2 Then _
                        y = GY + Math.Abs((TKI.Z(i).P(1))) * PHi * Bai + Len(Format(TKI.Z(i).P(1), "0.000")) * i1 / 2 + dD

                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                    PrintLine(PZKFNo, Format(TKI.Z(i).P(1), PFMT))
                    If InStr(Mk, "S") Then
                        y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai
                        If i = TKI.Flag2 Then y = GY + 10 * i1 / 2 + 16 * i1 / 2 + (Math.Abs((TKI.Z(i).P(1))) * PHi) * Bai

                        If g他外力Name <> "" Then y = y + i1
                        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                        PrintLine(PZKFNo, TKI.Z(i).M(1))
                    End If
                End If
            ElseIf i = NMAX + 1 Then
                If Math.Abs(TKI.Z(i).P(1)) > 0.0001 Then
                    If Math.Abs(y - y2) > Gosa Then
                        PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                    Else '-----------------------------------
                        PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                    End If
                    '-----------------------------------
                    x = GX + (TKI.Z(i).L(1)) * Hi * Bai + i1
                    ' Flag2 is not tested here, so the last segment's label never gets the extra
                    ' push.
                    y = GY - dD
                    If TKI.Z(i).P(1) < 0 Then _
                        y = GY + Len(Format(TKI.Z(i).P(1), "0.000")) * i1 / 2 + dD
                    PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                    PrintLine(PZKFNo, Format(TKI.Z(i).P(1), PFMT))
                    If InStr(Mk, "S") Then
                        y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai

                        If g他外力Name <> "" Then y = y + i1
                        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                        PrintLine(PZKFNo, TKI.Z(i).M(1))
                    End If
                End If
            End If

            'PE2を描く。（吊り材Ｑを描く）
            If i = TKI.Flag2 Then
                ' Segment Flag2 also carries a second profile PE, drawn after its P profile within
                ' the same pass.
                x = GX + TKI.Z(i).L(0) * Hi * Bai
                y = GY + TKI.Z(i).PE(0) * PHi * Bai
                x2 = x
                y2 = GY
                If Math.Abs(TKI.Z(i).PE(0)) > 0.0001 Then
                    ' At segment 0 a nonzero PE(0) is always drawn. Later segments draw it only if
                    ' it differs from the previous segment's P(1) or L(1); otherwise that ordinate
                    ' already exists.
                    If i = 0 Then
                        If Math.Abs(y - y2) > Gosa Then
                            PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                        Else '-----------------------------------
                            PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                        End If
                        '-----------------------------------

                        x = GX + TKI.Z(i).L(0) * Hi * Bai
                        ' PE labels are placed by magnitude on the side of the baseline where y is
                        ' below GY, whatever their sign.
                        y = GY - (Math.Abs((TKI.Z(i).PE(0))) * PHi) * Bai - dD 'Ｐi+1(0)
                        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                        PrintLine(PZKFNo, Format(TKI.Z(i).PE(0), PFMT))

                        If InStr(Mk, "S") Then
                            y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai

                            If g他外力Name <> "" Then y = y + i1
                            PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                            PrintLine(PZKFNo, TKI.Z(i).ME_(0))
                        End If
                    Else

                        If Math.Abs(TKI.Z(i - 1).P(1) - TKI.Z(i).PE(0)) > 0.0001 Or Math.Abs(TKI.Z(i - 1).L(1) - TKI.Z(i).L(0)) > 0.0001 Then
                            If Math.Abs(y - y2) > Gosa Then
                                PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                            Else '-----------------------------------
                                PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                            End If
                            '-----------------------------------
                            x = GX + TKI.Z(i).L(0) * Hi * Bai + i1
                            ' The i1 shift separates this label from the previous segment's end
                            ' label at the same x.
                            y = GY - (Math.Abs((TKI.Z(i).PE(0))) * PHi) * Bai - dD 'Ｐi+1(0)
                            PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                            PrintLine(PZKFNo, Format(TKI.Z(i).PE(0), PFMT))

                            If InStr(Mk, "S") Then
                                y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai

                                If g他外力Name <> "" Then y = y + i1
                                PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                                PrintLine(PZKFNo, TKI.Z(i).ME_(0))
                            End If
                        End If
                    End If
                End If


                ' The PE line is written even when both PE values are zero, in which case it lies
                ' on the baseline.
                x = GX + TKI.Z(i).L(0) * Hi * Bai
                y = GY + TKI.Z(i).PE(0) * PHi * Bai
                x2 = GX + TKI.Z(i).L(1) * Hi * Bai
                y2 = GY + TKI.Z(i).PE(1) * PHi * Bai
                PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                x = GX + TKI.Z(i).L(1) * Hi * Bai
                y = GY + TKI.Z(i).PE(1) * PHi * Bai
                x2 = x
                y2 = GY

                If i < NMAX + 1 Then
                    ' The PE(1) ordinate is drawn if it differs from the next segment's P(0), or
                    ' at an end segment whose gAtu.Futype is 1, and only if it is nonzero.
                    If (Math.Abs(TKI.Z(i).PE(1) - TKI.Z(i + 1).P(0)) > 0.0001 _
                    Or (i = 0 And gAtu.Futype(KanSw, 0) = 1) Or (i = NMAX And gAtu.Futype(KanSw, 1) = 1)) AndAlso Math.Abs(TKI.Z(i).PE(1)) > 0.0001 Then
                        If Math.Abs(y - y2) > Gosa Then
                            PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                        Else '-----------------------------------
                            PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                        End If
                        '-----------------------------------
                        x = GX + TKI.Z(i).L(1) * Hi * Bai
                        y = GY - Math.Abs((TKI.Z(i).PE(1))) * PHi * Bai - dD 'Ｐi+1(1)

                        ' A positive PE(1) moves its label across the baseline, beyond the
                        ' ordinate and half the text length. Other values keep the placement at
                        ' magnitude plus dD.
                        If TKI.Z(i).PE(1) > 0 Then _
                            y = GY + (Math.Abs((TKI.Z(i).PE(1))) * PHi) * Bai + Len(Format(TKI.Z(i).PE(1), "0.000")) * i1 / 2 + dD
                        PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                        PrintLine(PZKFNo, Format(TKI.Z(i).PE(1), PFMT))

                        If InStr(Mk, "S") Then
                            y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai

                            If g他外力Name <> "" Then y = y + i1
                            PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                            PrintLine(PZKFNo, TKI.Z(i).ME_(1))
                        End If
                    End If
                Else
                    If i = NMAX + 1 Then
                        If Math.Abs(TKI.Z(i).PE(1)) > 0.0001 Then
                            If Math.Abs(y - y2) > Gosa Then
                                PrintLine(PZKFNo, "Y " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & SPC & Format(25 * Bai, "0") & SPC & Format(25 * Bai, "0") & " 1")
                            Else '-----------------------------------
                                PrintLine(PZKFNo, "L " & Format(x, "0") & SPC & Format(y, "0") & SPC & Format(x2, "0") & SPC & Format(y2, "0") & " 0 1")
                            End If
                            '-----------------------------------
                            x = GX + TKI.Z(i).L(1) * Hi * Bai + i1
                            ' On the last segment the PE(1) label is also shifted i1 right,
                            ' matching the P(1) case.
                            y = GY - Math.Abs((TKI.Z(i).PE(1))) * PHi * Bai - dD
                            If TKI.Z(i).PE(1) > 0 Then _
                                y = GY + (Math.Abs((TKI.Z(i).PE(1))) * PHi) * Bai + Len(Format(TKI.Z(i).PE(1), "0.000")) * i1 / 2 + dD
                            PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                            PrintLine(PZKFNo, Format(TKI.Z(i).PE(1), PFMT))

                            If InStr(Mk, "S") Then
                                y = GY - 10 * i1 / 2 - Math.Abs(TKI.Min) * PHi * Bai

                                If g他外力Name <> "" Then y = y + i1
                                PrintLine(PZKFNo, "K " & Format(x, "0") & SPC & Format(y, "0") & sTenD)
                                PrintLine(PZKFNo, TKI.Z(i).ME_(1))
                            End If
                        End If
                    End If
                End If
            End If
        Next i
        ' The result is always Nothing. All output of this function is the records written to
        ' PZKFNo.
        Return Nothing
    End Function

End Module
