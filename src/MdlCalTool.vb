''' <summary>
''' Provides drawing and text-formatting helpers: number-to-string formatting padded by Shift_JIS
''' byte width, plane geometry (distance, angle, rotation about a centre, linear interpolation), a
''' parallel-array sort, small min/max pickers and duplicate removal. It also has two dimension-line
''' routines. DrawSunpo paints extension lines, a dimension line, arrowheads and a rotated value
''' label onto a Graphics. DrawSunpo_pzk builds the same geometry at a larger fixed scale and writes
''' it as "L" line records plus a "K" text record to an open file number. Both format their label
''' through FormatFY, size it through MeasureString or LenB, and take the label angle from Getθ;
''' Format_K builds on Format_DP and BSort on Swap.
''' </summary>
Module MdlCalTool

    ''' <summary>
    ''' 　値VBを元に１０の乗数とその仮数VAを求めるサブルーチン
    ''' </summary>
    ''' <param name="VB">（INPUT） 元になる値</param>
    ''' <param name="VA">（OUTPUT）求められた値</param>
    ''' <param name="KT">（OUTPUT）求められた１０の乗数</param>
    ''' <remarks></remarks>
    Public Function Keta10(ByVal VB As Double, ByRef VA As Double, ByRef KT As Double)

        ' The tiny amount added is fifteen powers of ten below the value's own power, so a value
        ' that arithmetic left just under a power of ten (for instance 999.9999999999999 instead
        ' of 1000) still yields the higher exponent; for 1000 the power is 3 and 10^-12 is added,
        ' giving KT = 3. Results come back only through the ByRef arguments.
        KT = Int(Marume.Log10(VB + (1 / (10 ^ (15 - Int(Marume.Log10(VB))))))) 'Add Ver11.2 ＦＬ０メモリ用に誤差を吸収する
        ' VA is the mantissa left after removing the power, so 1000 gives VA = 1 and 0.05 gives KT
        ' = -2 and VA = 5.
        VA = VB / (10 ^ KT)

    End Function

    ''' <summary>
    ''' A(X,Y)～B(X,Y)間の長さを求めるサブルーチン
    ''' </summary>
    ''' <param name="Ax"></param>
    ''' <param name="Ay"></param>
    ''' <param name="Bx"></param>
    ''' <param name="By"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSunpoValue(ByVal Ax As Double, ByVal Ay As Double, ByVal Bx As Double, ByVal By As Double) As Double
        ' Plain Euclidean distance; (0,0) to (3,4) gives 5.
        GetSunpoValue = ((Ax - Bx) ^ 2 + (Ay - By) ^ 2) ^ 0.5
    End Function

    ''' <summary>
    ''' 　寸法線を描画するサブルーチン
    ''' </summary>
    ''' <param name="graph">（IN       ）描画先</param>
    ''' <param name="sx">　（IN       ）寸法線を追加する始点のX座標</param>
    ''' <param name="sy">　（IN       ）寸法線を追加する始点のY座標</param>
    ''' <param name="ex">　（IN       ）寸法線を追加する終点のX座標</param>
    ''' <param name="ey">　（IN       ）寸法線を追加する終点のY座標</param>
    ''' <param name="OutValue">　（IN       ）寸法線の値（省略可）</param>
    ''' <param name="OutStr">　（IN       ）寸法線の注釈（省略可）</param>
    ''' <param name="Dan">　（IN       ）寸法線の段数</param>
    ''' <param name="IkeihoukouSw">　（IN       ）異形断面方向か否かのスイッチ</param>
    ''' <param name="OutLineSw">　（IN       ）補助線の方向を決定するスイッチ</param>
    ''' <param name="OutStrSw">　（IN       ）文字列が寸法線の内側に来るか外側に来るかを制御するスイッチ</param>
    ''' <param name="OutStrSw2">　（IN       ）文字位置の基準 ０:寸法線の中央、１:寸法線の端</param>
    ''' <param name="Yatype">　（IN       ）矢印のタイプ（３以外は２として扱う）</param>
    ''' <param name="AXD">　（IN       ）寸法値を計算した時の値で補助線を定義（Point1)</param>
    ''' <param name="AYD">　（IN       ）寸法値を計算した時の値で補助線を定義（Point1)</param>
    ''' <param name="BXD">　（IN       ）寸法値を計算した時の値で補助線を定義（Point2)</param>
    ''' <param name="BYD">　（IN       ）寸法値を計算した時の値で補助線を定義（Point2)</param>
    ''' <param name="DSw">　（IN       ）寸法値を計算した時の値で補助線を描くスイッチ(0:なし　1:始点側　2:終点側　3:両側)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DrawSunpo(ByRef graph As Graphics, ByVal Sx As Double, ByVal Sy As Double, ByVal Ex As Double, ByVal Ey As Double, _
                              Optional ByVal OutValue As Double = -9999999.0#, Optional ByVal OutStr As String = "", _
                              Optional ByVal Dan As Integer = 0, Optional ByVal IkeihoukouSw As Integer = 0, Optional ByVal OutLineSw As Integer = 1, Optional ByVal OutStrSw As Integer = 1, _
                              Optional ByVal OutStrSw2 As Integer = 0, Optional ByVal Yatype As Integer = 2, _
                              Optional ByVal AXD As Double = 0, Optional ByVal AYD As Double = 0, Optional ByVal BXD As Double = 0, Optional ByVal BYD As Double = 0, _
                              Optional ByVal DSw As Integer = 0) As Object

        ' The P points belong to the side built from (Ex,Ey)-(Sx,Sy) and the Q points to the
        ' reversed pair with negated offsets; 1 is the extension-line start, 2 its far end, 3 the
        ' dimension-line end, 4 and 5 the arrow base and 6 and 7 the arrow tips.
        Dim P1 As PointF
        Dim P2 As PointF
        Dim P3 As PointF
        Dim P4 As PointF
        Dim P5 As PointF
        Dim P6 As PointF
        Dim P7 As PointF
        Dim Q1 As PointF
        Dim Q2 As PointF
        Dim Q3 As PointF
        Dim Q4 As PointF
        Dim Q5 As PointF
        Dim Q6 As PointF
        Dim Q7 As PointF
        Dim P1L As PointF
        Dim Q1L As PointF
        Dim PCS As PointF
        Dim PCT As PointF
        Dim PT1 As PointF
        Dim PT2 As PointF
        Dim OUTS1 As PointF
        '
        ' 作業変数
        Dim DEG As Double
        Dim SIG As Integer
        Dim OUTLN As Integer
        '
        '変数定義
        Dim Di As Integer       ' 寸法値のデジット数
        Dim STD As Integer      ' 文字の大きさ
        Dim PEN1 As Pen
        Dim Brush1 As SolidBrush
        '
        Dim DO2P5 As Double     ' 基準点から補助線の始点まで
        Dim DO2PT As Double     ' 補助線の長さ（段数による）
        Dim DO2P3 As Double     ' 補助線の端から寸法線まで
        Dim DO2P2 As Double     ' 矢印の幅
        Dim DO2P1 As Double     ' 矢印の長さ
        Dim D03 As Double       ' 寸法線の端からの距離
        Dim DO2P4 As Double     ' 寸法線と文字の間隔
        Dim DebugSw As Integer  ' 1:確認用の印を描く
        '
        Dim StrWidth As Double
        Dim Font_Renamed As Font
        Dim STRSIZE As SizeF

        '７なのか－７なのかを判定する
        If OutLineSw = 0 Then
            ' OutLineSw 0 and 2 give -1, 1 and 3 give +1; any other value leaves SIG at 0, which
            ' collapses every offset below onto the measured line.
            SIG = -1
        ElseIf OutLineSw = 1 Then
            SIG = 1
        ElseIf OutLineSw = 2 Then
            SIG = -1
        ElseIf OutLineSw = 3 Then
            SIG = 1
        End If
        ' A section drawn in the other direction mirrors every offset by flipping the one sign
        ' used everywhere.
        If IkeihoukouSw = 1 Then
            SIG = -SIG
        End If
        '
        OUTLN = OutStrSw                    ' ＧＬを変化しない 20151116
        If OutLineSw = 0 Or OutLineSw = 1 Then
            OutStrSw = OutStrSw
            ' The text side is mirrored only for OutLineSw 0 or 1; for 2 and 3 it stays as passed
            ' even when IkeihoukouSw is 1.
            If IkeihoukouSw = 1 Then
                OutStrSw = -OutStrSw
            End If
        Else
            OutStrSw = OutStrSw
        End If
        '
        If Yatype <> 3 Then Yatype = 2
        '
        Dim StrLEN As Integer
        Dim KugiriStr As String

        ' StrLEN is passed to FormatFY as its KgSw argument, so the value is formatted with
        ' thousands separators.
        StrLEN = 1
        KugiriStr = ","
        ' A value within one millionth of -9999999 means no value was given, so only the caption
        ' is drawn; the narrow window still lets real values near it be formatted.
        If OutValue > -9999999.000001 And OutValue < -9999998.999999 Then 'Changed Ver11.2 中間階高基準用Max(-3300000)と比較されるケースあり
            ' VB names are case-insensitive, so outStr is the OutStr parameter itself and the
            ' caption is reused or extended in place.
            outStr = OutStr
        Else
            ' With width 0 and no decimals the value becomes a grouped integer appended to the
            ' caption; OutStr "L=" with 12345.6 gives "L=12,346".
            outStr = OutStr & FormatFY(OutValue, 0, 0, , , , , StrLEN, KugiriStr)
        End If
        Di = LenB(outStr)                    ' 寸法値の桁数
        ' STD is the font size in points for the label; Di holds the label width in Shift_JIS
        ' bytes.
        STD = 9

        Font_Renamed = New Font("ＭＳ ゴシック", STD)
        ' The measured width centres the label and the measured height sets both the step between
        ' stacked rows and the outer text offset.
        STRSIZE = graph.MeasureString(outStr, Font_Renamed)
        StrWidth = STRSIZE.Width '表示領域の幅をピクセル数で取得
        PEN1 = New Pen(Color.Aqua)
        Brush1 = New SolidBrush(Color.Aqua)

        ' Offsets are in drawing units from the measured line: with Dan 0 the extension line runs
        ' from 5 to 30, and the dimension line sits at 25, between arrow base points at 23 and 27.
        DO2P5 = 5
        ' Each row in Dan pushes the dimension line out by 1.2 text heights; with a height of 12
        ' and Dan 2 the extension length becomes 25 + 28.8 = 53.8.
        DO2PT = 25 + STRSIZE.Height * 1.2 * Dan
        ' A negative row count removes the extension length entirely, so the dimension line lies 5
        ' units from the base with no visible extension.
        If Dan < 0 Then DO2PT = 0
        DO2P3 = 5
        DO2P2 = 4
        DO2P1 = 6
        D03 = 8
        DO2P4 = 1
        DebugSw = 0
        '
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * DO2P5, P1.X, P1.Y)
        ' The same measured pair and sign are used for each P point, so all of them lie on one
        ' perpendicular through the end point at increasing signed distances.
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT), P2.X, P2.Y)
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT - DO2P3), P3.X, P3.Y)
        ' P4 and P5 lie half an arrow width (2 units) either side of P3 along the extension line
        ' and are the base points from which the arrow tips are offset.
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT - DO2P3 - DO2P2 / 2), P4.X, P4.Y)
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT - DO2P3 + DO2P2 / 2), P5.X, P5.Y)
        '
        If Yatype = 2 Then
            ' Type 2 arrowheads offset the tips by the arrow length from the P4-P5 pair with
            ' opposite signs so the two strokes meet at P3.
            CalTool.funCal_vrt(P5.X, P5.Y, P4.X, P4.Y, SIG * -DO2P1, P6.X, P6.Y)
            CalTool.funCal_vrt(P4.X, P4.Y, P5.X, P5.Y, SIG * DO2P1, P7.X, P7.Y)
        Else
            ' Type 3 swaps both signs, pointing the tips the opposite way from type 2.
            CalTool.funCal_vrt(P5.X, P5.Y, P4.X, P4.Y, SIG * DO2P1, P6.X, P6.Y)
            CalTool.funCal_vrt(P4.X, P4.Y, P5.X, P5.Y, SIG * -DO2P1, P7.X, P7.Y)
        End If
        '
        CalTool.funCal_hrz(Sx, Sy, Ex, Ey, D03, PCS.X, PCS.Y)
        '
        If DSw > 0 Then
            ' 寸法値を計算した時の値で補助線を定義
            ' 始点
            CalTool.funCal_vrt(BXD, BYD, AXD, AYD, SIG * DO2P5, P1L.X, P1L.Y)
        End If
        '
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * -DO2P5, Q1.X, Q1.Y)
        ' The Q side repeats the P construction from the other end with the pair reversed and the
        ' signed distances negated, so both extension lines land on the same side of the measured
        ' line.
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT), Q2.X, Q2.Y)
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT + DO2P3), Q3.X, Q3.Y)
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT + DO2P3 + DO2P2 / 2), Q4.X, Q4.Y)
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT + DO2P3 - DO2P2 / 2), Q5.X, Q5.Y)
        '
        If Yatype = 2 Then
            ' The Q arrow signs are the mirror of the P ones so each arrow points at its own end
            ' of the dimension line.
            CalTool.funCal_vrt(Q5.X, Q5.Y, Q4.X, Q4.Y, SIG * DO2P1, Q6.X, Q6.Y)
            CalTool.funCal_vrt(Q4.X, Q4.Y, Q5.X, Q5.Y, SIG * -DO2P1, Q7.X, Q7.Y)
        Else
            CalTool.funCal_vrt(Q5.X, Q5.Y, Q4.X, Q4.Y, SIG * -DO2P1, Q6.X, Q6.Y)
            CalTool.funCal_vrt(Q4.X, Q4.Y, Q5.X, Q5.Y, SIG * DO2P1, Q7.X, Q7.Y)
        End If
        '
        CalTool.funCal_hrz(Ex, Ey, Sx, Sy, D03, PCT.X, PCT.Y)

        ' Q1L and P1L are computed only when DSw is positive, and are drawn only when DSw selects
        ' that side; DSw 3 uses both.
        If DSw > 0 Then
            ' 寸法値を計算した時の値で補助線を定義
            ' 終点
            CalTool.funCal_vrt(AXD, AYD, BXD, BYD, SIG * -DO2P5, Q1L.X, Q1L.Y)
        End If
        '
        If OutStrSw2 = 0 Then
            '
            '　寸法値の中心
            '
            PT2.X = (P3.X + Q3.X) / 2
            ' With OutStrSw2 0 the label is anchored at the middle of the dimension line, halfway
            ' between P3 and Q3.
            PT2.Y = (P3.Y + Q3.Y) / 2
            '
            If DebugSw = 1 Then
                graph.DrawLine(Pens.Violet, CInt(PT2.X) + 5, CInt(PT2.Y), CInt(PT2.X) - 5, CInt(PT2.Y))
                graph.DrawLine(Pens.Violet, CInt(PT2.X), CInt(PT2.Y) + 5, CInt(PT2.X), CInt(PT2.Y) - 5)
            End If
            ' 　寸法値の文字上端
            If OUTLN = 1 Then
                ' The label's anchor is pushed off the line by the 1-unit gap, or by gap plus text
                ' height for the other side, in the direction set by OutStrSw.
                CalTool.funCal_vrt(Q3.X, Q3.Y, PT2.X, PT2.Y, OutStrSw * DO2P4, PT1.X, PT1.Y)
            Else
                CalTool.funCal_vrt(Q3.X, Q3.Y, PT2.X, PT2.Y, OutStrSw * (DO2P4 + STRSIZE.Height), PT1.X, PT1.Y)
            End If
            If DebugSw = 1 Then
                graph.DrawLine(Pens.Green, CInt(PT1.X) + 5, CInt(PT1.Y), CInt(PT1.X) - 5, CInt(PT1.Y))
                graph.DrawLine(Pens.Green, CInt(PT1.X), CInt(PT1.Y) + 5, CInt(PT1.X), CInt(PT1.Y) - 5)
            End If
            '
            ' 　寸法値の文字中心
            If IkeihoukouSw = 1 And OutLineSw <= 1 Then
                ' Shifting back by half the measured width centres the text on the midpoint; the
                ' shift direction follows the same mirroring rule as OutStrSw.
                CalTool.funCal_vrt(PT2.X, PT2.Y, PT1.X, PT1.Y, OutStrSw * StrWidth / 2, OUTS1.X, OUTS1.Y)
            Else
                CalTool.funCal_vrt(PT2.X, PT2.Y, PT1.X, PT1.Y, -OutStrSw * StrWidth / 2, OUTS1.X, OUTS1.Y)
            End If
            If DebugSw = 1 Then
                graph.DrawLine(Pens.Yellow, CInt(OUTS1.X) + 5, CInt(OUTS1.Y), CInt(OUTS1.X) - 5, CInt(OUTS1.Y))
                graph.DrawLine(Pens.Yellow, CInt(OUTS1.X), CInt(OUTS1.Y) + 5, CInt(OUTS1.X), CInt(OUTS1.Y) - 5)
            End If
            '
        Else
            '
            '　寸法値の文字上端
            If OUTLN = 1 Then
                ' With OutStrSw2 not 0 the label starts at the P3 end instead of being centred,
                ' offset sideways by the same gap rule.
                CalTool.funCal_vrt(P3.X, P3.Y, Q3.X, Q3.Y, -OutStrSw * DO2P4, OUTS1.X, OUTS1.Y)
            Else
                CalTool.funCal_vrt(P3.X, P3.Y, Q3.X, Q3.Y, -OutStrSw * (DO2P4 + STRSIZE.Height), OUTS1.X, OUTS1.Y)
            End If
            If DebugSw = 1 Then
                graph.DrawLine(Pens.Green, CInt(Q3.X) + 5, CInt(Q3.Y), CInt(Q3.X) - 5, CInt(Q3.Y))
                graph.DrawLine(Pens.Green, CInt(Q3.X), CInt(Q3.Y) + 5, CInt(Q3.X), CInt(Q3.Y) - 5)
            End If
            '
            If DebugSw = 1 Then
                graph.DrawLine(Pens.Yellow, CInt(OUTS1.X) + 5, CInt(OUTS1.Y), CInt(OUTS1.X) - 5, CInt(OUTS1.Y))
                graph.DrawLine(Pens.Yellow, CInt(OUTS1.X), CInt(OUTS1.Y) + 5, CInt(OUTS1.X), CInt(OUTS1.Y) - 5)
            End If
            '
        End If
        ''
        If DSw <> 1 And DSw <> 3 Then
            ' The start extension line is taken from P1L when DSw is 1 or 3, from P1 otherwise; P2
            ' is its far end in both cases.
            graph.DrawLine(PEN1, CInt(P1.X), CInt(P1.Y), CInt(P2.X), CInt(P2.Y))
        Else
            '　寸法値を計算した時の値で補助線を定義
            graph.DrawLine(PEN1, CInt(P1L.X), CInt(P1L.Y), CInt(P2.X), CInt(P2.Y))
        End If
        If DSw <> 2 And DSw <> 3 Then
            ' The end extension line is taken from Q1L when DSw is 2 or 3.
            graph.DrawLine(PEN1, CInt(Q1.X), CInt(Q1.Y), CInt(Q2.X), CInt(Q2.Y))
        Else
            '　寸法値を計算した時の値で補助線を定義
            graph.DrawLine(PEN1, CInt(Q1L.X), CInt(Q1L.Y), CInt(Q2.X), CInt(Q2.Y))
        End If
        ''
        If Yatype = 2 Then
            ' Type 2 joins the arrow points directly; type 3 runs between PCS and PCT, which are
            ' each 8 units along the measured line from its ends.
            graph.DrawLine(PEN1, CInt(P3.X), CInt(P3.Y), CInt(Q3.X), CInt(Q3.Y))
        Else
            graph.DrawLine(PEN1, CInt(PCS.X), CInt(PCS.Y), CInt(PCT.X), CInt(PCT.Y))
        End If
        ''
        If Math.Pow(Math.Pow(CInt(P3.Y) - CInt(Q3.Y), 2) + Math.Pow(CInt(P3.X) - CInt(Q3.X), 2), 0.5) > DO2P1 * 2 Or Yatype <> 2 Then

            ' Type 2 arrowheads are drawn only when the rounded P3-Q3 length exceeds two arrow
            ' lengths (12); a 10-unit dimension gets a line without heads, while type 3 always
            ' gets them.
            graph.DrawLine(PEN1, CInt(P3.X), CInt(P3.Y), CInt(P6.X), CInt(P6.Y))
            graph.DrawLine(PEN1, CInt(P3.X), CInt(P3.Y), CInt(P7.X), CInt(P7.Y))
            graph.DrawLine(PEN1, CInt(Q3.X), CInt(Q3.Y), CInt(Q6.X), CInt(Q6.Y))
            graph.DrawLine(PEN1, CInt(Q3.X), CInt(Q3.Y), CInt(Q7.X), CInt(Q7.Y))
            ''
        End If
        '
        '   角度を求める
        DEG = Getθ(P3.X, P3.Y, Q3.X, Q3.Y)
        ' Getθ returns between -90 and 90, or exactly 90 for a vertical line; angles just under 90
        ' become about 270, so vertical labels are turned the other way round.
        If Not (DEG < 1) AndAlso (DEG > 89 And DEG < 91) Then
            DEG = DEG + 180
        End If
        '
        Dim Haki As StringFormat
        ' Near/Far puts the string's bottom-left corner at the origin, so the text sits above the
        ' anchor point on its own baseline.
        Haki = New StringFormat
        Haki.Alignment = StringAlignment.Near
        Haki.LineAlignment = StringAlignment.Far
        '
        If DebugSw = 1 Then
            graph.DrawString(outStr, Font_Renamed, Brushes.Black, OUTS1.X, OUTS1.Y, Haki)
            graph.DrawString(outStr, Font_Renamed, Brushes.Black, OUTS1.X, OUTS1.Y)
        End If
        ' Translating to the anchor before rotating makes the label turn about OUTS1, so it is
        ' drawn at (0,0) in the rotated space.
        graph.TranslateTransform(OUTS1.X, OUTS1.Y)
        graph.RotateTransform(DEG)
        If DebugSw = 1 Then
            graph.DrawString(outStr, Font_Renamed, Brushes.Black, 0, 0)   ' 20160108
        End If
        graph.DrawString(outStr, Font_Renamed, Brush1, 0, 0, Haki)
        ''
        '回転分を元に戻す。
        graph.RotateTransform(-DEG)
        ' The rotation is undone before the translation, the reverse of the order applied, so the
        ' caller's Graphics transform is left as it was.
        graph.TranslateTransform(-OUTS1.X, -OUTS1.Y)

        ' The pen, brush, font and format are created per call and released here.
        PEN1.Dispose()
        Brush1.Dispose()
        Font_Renamed.Dispose()
        Haki.Dispose()
        ' The return value is always 0; the drawing itself is the output.
        Return 0
    End Function

    ''' <summary>
    ''' 寸法線をＰｚｋファイルに書き込むサブルーチン
    ''' </summary>
    ''' <param name="FNumPzk">書き込むファイル番号</param>
    ''' <param name="Sx"></param>
    ''' <param name="Sy"></param>
    ''' <param name="Ex"></param>
    ''' <param name="Ey"></param>
    ''' <param name="OutValue"></param>
    ''' <param name="OutStr"></param>
    ''' <param name="Dan"></param>
    ''' <param name="IkeihoukouSw"></param>
    ''' <param name="OutLineSw"></param>
    ''' <param name="OutStrSw"></param>
    ''' <param name="OutStrSw2"></param>
    ''' <param name="Yatype"></param>
    ''' <param name="AXD"></param>
    ''' <param name="AYD"></param>
    ''' <param name="BXD"></param>
    ''' <param name="BYD"></param>
    ''' <param name="DSw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DrawSunpo_pzk(ByVal FNumPzk As Integer, ByVal Sx As Double, ByVal Sy As Double, ByVal Ex As Double, ByVal Ey As Double, _
        Optional ByVal OutValue As Double = -9999999.0#, Optional ByVal OutStr As String = "", _
        Optional ByVal Dan As Integer = 0, Optional ByVal IkeihoukouSw As Integer = 0, Optional ByVal OutLineSw As Integer = 1, Optional ByVal OutStrSw As Integer = 1, _
        Optional ByVal OutStrSw2 As Integer = 0, Optional ByVal Yatype As Integer = 2, _
        Optional ByVal AXD As Double = 0, Optional ByVal AYD As Double = 0, Optional ByVal BXD As Double = 0, Optional ByVal BYD As Double = 0, _
        Optional ByVal DSw As Integer = 0) As Object

        ' Mirrors DrawSunpo's geometry in file units with fixed sizes: a text height of 50
        ' replaces the measured font and every offset is scaled up. Each segment is written as an
        ' "L" record, and the label as a "K" record followed by the text line.
        Dim P1 As PointF
        Dim P2 As PointF
        Dim P3 As PointF
        Dim P4 As PointF
        Dim P5 As PointF
        Dim P6 As PointF
        Dim P7 As PointF
        Dim Q1 As PointF
        Dim Q2 As PointF
        Dim Q3 As PointF
        Dim Q4 As PointF
        Dim Q5 As PointF
        Dim Q6 As PointF
        Dim Q7 As PointF
        Dim P1L As PointF
        Dim Q1L As PointF
        Dim PCS As PointF
        Dim PCT As PointF
        Dim PT1 As PointF
        Dim PT2 As PointF
        Dim OUTS1 As PointF
        '
        ' 作業変数
        Dim DEG As Double
        Dim SIG As Integer
        Dim OUTLN As Integer
        Dim STmp As String
        '
        Dim Kuhaku As String
        Dim ZT As Integer
        Dim XX As Integer
        Dim YY As Integer
        Dim XXX As Integer
        Dim YYY As Integer
        '
        Dim DO2PY As Double     ' 文字の大きさ
        Dim DO2P8 As Double     ' 文字の高さ
        Dim DO2P6 As Double     ' 文字列の幅
        Dim DO2P5 As Double     ' 基準点から補助線の始点まで
        Dim DO2PT As Double     ' 補助線の長さ（段数による）
        Dim DO2P3 As Double     ' 補助線の端から寸法線まで
        Dim DO2P2 As Double     ' 矢印の幅
        Dim DO2P1 As Double     ' 矢印の長さ
        Dim D03 As Double       ' 寸法線の端からの距離
        Dim DO2P4 As Double     ' 寸法線と文字の間隔

        '７なのか－７なのかを判定する
        If OutLineSw = 0 Then
            ' Same sign rule as DrawSunpo: OutLineSw 0/2 negative, 1/3 positive, flipped by
            ' IkeihoukouSw 1.
            SIG = -1
        ElseIf OutLineSw = 1 Then
            SIG = 1
        ElseIf OutLineSw = 2 Then
            SIG = -1
        ElseIf OutLineSw = 3 Then
            SIG = 1
        End If
        If IkeihoukouSw = 1 Then
            SIG = -SIG
        End If
        '
        OUTLN = OutStrSw                    ' ＧＬを変化しない 20151116
        ' The text side is mirrored only for OutLineSw 0 or 1 with IkeihoukouSw 1, while OUTLN
        ' keeps the value before the flip.
        If OutLineSw = 0 Or OutLineSw = 1 Then
            OutStrSw = OutStrSw
            If IkeihoukouSw = 1 Then
                OutStrSw = -OutStrSw
            End If
        Else
            OutStrSw = OutStrSw
        End If
        '
        If Yatype <> 3 Then Yatype = 2
        '
        Dim StrLEN As Integer
        Dim KanmaSw As Integer
        Dim KugiriStr As String

        ' KanmaSw 1 asks FormatFY for thousands separators.
        KanmaSw = 1
        KugiriStr = ","
        ' Same no-value sentinel as in DrawSunpo: inside the window only the caption is written.
        If OutValue > -9999999.000001 And OutValue < -9999998.999999 Then
            outStr = OutStr
        Else
            outStr = OutStr & FormatFY(OutValue, 0, 0, , , , , KanmaSw, KugiriStr)
        End If
        ' The label length is counted in Shift_JIS bytes, so each full-width character counts as
        ' 2.
        StrLEN = LenB(outStr)                    ' 寸法値の桁数
        ' The file scale uses 15 to the base, 100 base extension length, 15 back to the dimension
        ' line, 12 arrow width, 18 arrow length, 24 inset and 3 text gap.
        DO2PY = 50
        DO2P8 = DO2PY
        ' The estimated label width is 50 per byte; "1,000" is 5 bytes, giving 250.
        DO2P6 = DO2PY * StrLEN
        DO2P5 = 15
        ' Each row in Dan adds 1.2 × 50 = 60 units, so Dan 2 gives an extension length of 220.
        DO2PT = 100 + DO2P8 * 1.2 * Dan
        If Dan < 0 Then DO2PT = 0
        DO2P3 = 15
        DO2P2 = 12
        DO2P1 = 18
        D03 = 24
        DO2P4 = 3
        '
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * DO2P5, P1.X, P1.Y)
        ' The P and Q points use the same construction as DrawSunpo, only with the larger
        ' distances.
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT), P2.X, P2.Y)
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT - DO2P3), P3.X, P3.Y)
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT - DO2P3 - DO2P2 / 2), P4.X, P4.Y)
        CalTool.funCal_vrt(Ex, Ey, Sx, Sy, SIG * (DO2P5 + DO2PT - DO2P3 + DO2P2 / 2), P5.X, P5.Y)
        '
        If Yatype = 2 Then
            ' Type 2 and type 3 arrowheads differ only in the signs of the tip offsets, as on the
            ' screen version.
            CalTool.funCal_vrt(P5.X, P5.Y, P4.X, P4.Y, SIG * -DO2P1, P6.X, P6.Y)
            CalTool.funCal_vrt(P4.X, P4.Y, P5.X, P5.Y, SIG * DO2P1, P7.X, P7.Y)
        Else
            CalTool.funCal_vrt(P5.X, P5.Y, P4.X, P4.Y, SIG * DO2P1, P6.X, P6.Y)
            CalTool.funCal_vrt(P4.X, P4.Y, P5.X, P5.Y, SIG * -DO2P1, P7.X, P7.Y)
        End If
        '
        CalTool.funCal_hrz(Sx, Sy, Ex, Ey, D03, PCS.X, PCS.Y)
        '
        If DSw > 0 Then
            ' 寸法値を計算した時の値で補助線を定義
            ' 始点
            CalTool.funCal_vrt(BXD, BYD, AXD, AYD, SIG * DO2P5, P1L.X, P1L.Y)
        End If
        '
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * -DO2P5, Q1.X, Q1.Y)
        ' Q points mirror the P points with negated offsets from the reversed pair.
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT), Q2.X, Q2.Y)
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT + DO2P3), Q3.X, Q3.Y)
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT + DO2P3 + DO2P2 / 2), Q4.X, Q4.Y)
        CalTool.funCal_vrt(Sx, Sy, Ex, Ey, SIG * (-DO2P5 - DO2PT + DO2P3 - DO2P2 / 2), Q5.X, Q5.Y)
        '
        If Yatype = 2 Then
            CalTool.funCal_vrt(Q5.X, Q5.Y, Q4.X, Q4.Y, SIG * DO2P1, Q6.X, Q6.Y)
            CalTool.funCal_vrt(Q4.X, Q4.Y, Q5.X, Q5.Y, SIG * -DO2P1, Q7.X, Q7.Y)
        Else
            CalTool.funCal_vrt(Q5.X, Q5.Y, Q4.X, Q4.Y, SIG * -DO2P1, Q6.X, Q6.Y)
            CalTool.funCal_vrt(Q4.X, Q4.Y, Q5.X, Q5.Y, SIG * DO2P1, Q7.X, Q7.Y)
        End If
        '
        CalTool.funCal_hrz(Ex, Ey, Sx, Sy, D03, PCT.X, PCT.Y)
        If DSw > 0 Then
            ' 寸法値を計算した時の値で補助線を定義
            ' 終点
            CalTool.funCal_vrt(AXD, AYD, BXD, BYD, SIG * -DO2P5, Q1L.X, Q1L.Y)
        End If
        '
        If OutStrSw2 = 0 Then
            '
            '　寸法値の中心
            '
            PT2.X = (P3.X + Q3.X) / 2
            ' A centred label starts from the midpoint of P3 and Q3.
            PT2.Y = (P3.Y + Q3.Y) / 2
            '
            ' 　寸法値の文字上端
            If OUTLN = 1 Then
                CalTool.funCal_vrt(Q3.X, Q3.Y, PT2.X, PT2.Y, OutStrSw * DO2P4, PT1.X, PT1.Y)
            Else
                CalTool.funCal_vrt(Q3.X, Q3.Y, PT2.X, PT2.Y, OutStrSw * (DO2P4 + DO2P8), PT1.X, PT1.Y)
            End If
            '
            ' 　寸法値の文字中心
            If IkeihoukouSw = 1 And OutLineSw <= 1 Then
                ' The centring shift is a quarter of DO2P6: for a 5-byte label that is 62.5 units.
                CalTool.funCal_vrt(PT2.X, PT2.Y, PT1.X, PT1.Y, OutStrSw * DO2P6 / 4, OUTS1.X, OUTS1.Y)
            Else
                CalTool.funCal_vrt(PT2.X, PT2.Y, PT1.X, PT1.Y, -OutStrSw * DO2P6 / 4, OUTS1.X, OUTS1.Y)
            End If
        ElseIf OUTLN = 1 Then
            '　寸法値の文字上端
            CalTool.funCal_vrt(P3.X, P3.Y, Q3.X, Q3.Y, -OutStrSw * DO2P4, OUTS1.X, OUTS1.Y)
        Else
            ' End-anchored labels sit beside P3 with the gap, or gap plus the 50-unit height, on
            ' the OutStrSw side.
            CalTool.funCal_vrt(P3.X, P3.Y, Q3.X, Q3.Y, -OutStrSw * (DO2P4 + DO2P8), OUTS1.X, OUTS1.Y)
        End If
        '======================================
        ZT = 0
        ' Every line record ends with the fixed Z value 0 and a trailing 1.
        Kuhaku = Space(1)
        If DSw <> 1 And DSw <> 3 Then
            ' Assigning the Single coordinates to Integer rounds them to whole units before they
            ' are written.
            XX = P1.X
            YY = P1.Y
            XXX = P2.X
            YYY = P2.Y
            ' Each record reads "L x1 y1 x2 y2 0 1", space-separated.
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
        Else
            '　寸法値を計算した時の値で補助線を定義
            XX = P1L.X
            YY = P1L.Y
            XXX = P2.X
            YYY = P2.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
        End If
        '
        If DSw <> 2 And DSw <> 3 Then
            XX = Q1.X
            YY = Q1.Y
            XXX = Q2.X
            YYY = Q2.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
        Else
            '　寸法値を計算した時の値で補助線を定義
            XX = Q1L.X
            YY = Q1L.Y
            XXX = Q2.X
            YYY = Q2.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
        End If
        '
        If Yatype = 2 Then
            ' Type 2 writes the P3-Q3 dimension line; type 3 writes the inset PCS-PCT line.
            XX = P3.X
            YY = P3.Y
            XXX = Q3.X
            YYY = Q3.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
        Else
            XX = PCS.X
            YY = PCS.Y
            XXX = PCT.X
            YYY = PCT.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
        End If
        ''
        If Math.Pow(Math.Pow(CInt(P3.Y) - CInt(Q3.Y), 2) + Math.Pow(CInt(P3.X) - CInt(Q3.X), 2), 0.5) > DO2P1 * 2 Or Yatype <> 2 Then

            ' The same length test as on screen, here against 36: short type 2 dimensions get no
            ' arrowhead strokes, and four strokes are written otherwise.
            XX = P3.X
            YY = P3.Y
            XXX = P6.X
            YYY = P6.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
            XX = P3.X
            YY = P3.Y
            XXX = P7.X
            YYY = P7.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
            XX = Q3.X
            YY = Q3.Y
            XXX = Q6.X
            YYY = Q6.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")
            XX = Q3.X
            YY = Q3.Y
            XXX = Q7.X
            YYY = Q7.Y
            PrintLine(FNumPzk, "L " & Format(XX, "0") & Kuhaku & Format(YY, "0") & Kuhaku & Format(XXX, _
                "0") & Kuhaku & Format(YYY, "0") & Kuhaku & Format(ZT, "0") & Kuhaku & "1")

        End If
        '============================================
        '   角度を求める
        DEG = Getθ(P3.X, P3.Y, Q3.X, Q3.Y)
        ' Same angle rule as DrawSunpo, turning labels just under 90 degrees to about 270.
        If Not (DEG < 1) AndAlso (DEG > 89 And DEG < 91) Then
            DEG = DEG + 180
        End If
        '
        If IkeihoukouSw = 0 Then
            ' The text record carries the anchor, height and width of 50, and the negated angle
            ' padded to four digits (45 becomes "-0045"), followed by " 3"; the label text goes on
            ' the next line.
            STmp = Kuhaku & Format(DO2PY, "0") & Kuhaku & Format(DO2PY, "0") & Kuhaku & Format(-DEG, "0000") & " 3"
            PrintLine(FNumPzk, "K " & Format(OUTS1.X, "0") & Kuhaku & Format(OUTS1.Y, "0") & STmp)
            PrintLine(FNumPzk, outStr)
        Else
            STmp = Kuhaku & Format(DO2PY, "0") & Kuhaku & Format(DO2PY, "0") & Kuhaku & Format(-DEG, "0000") & " 3"
            PrintLine(FNumPzk, "K " & Format(OUTS1.X, "0") & Kuhaku & Format(OUTS1.Y, "0") & STmp)
            PrintLine(FNumPzk, outStr)
        End If
        ' Always returns 0; the records written to FNumPzk are the output.
        Return 0
    End Function

    ''' <summary>
    ''' 尾数処理を行なった状態の文字列を返す関数
    ''' </summary>
    ''' <param name="AL">全体の長さ</param>
    ''' <param name="SL">小数点以下の桁数</param>
    ''' <param name="d">桁数処理を行う数値</param>
    ''' <returns></returns>
    ''' <remarks>文字列の長さがAL未満の時は、文字列の前に空白を付ける。</remarks>
    Public Function Format_DP(ByVal AL As Integer, ByVal SL As Integer, ByVal d As Object) As String

        Dim A1 As String, ST As String

        ' SL 0 to 9 selects that many decimals; any other value, negative included, falls to the
        ' 10-decimal pattern.
        Select Case SL
            Case 0
                ST = Format(d, "0")
            Case 1
                ST = Format(d, "0.0")
            Case 2
                ST = Format(d, "0.00")
            Case 3
                ST = Format(d, "0.000")
            Case 4
                ST = Format(d, "0.0000")
            Case 5
                ST = Format(d, "0.00000")
            Case 6
                ST = Format(d, "0.000000")
            Case 7
                ST = Format(d, "0.0000000")
            Case 8
                ST = Format(d, "0.00000000")
            Case 9
                ST = Format(d, "0.000000000")
            Case Else
                ST = Format(d, "0.0000000000")
        End Select

        ' Shorter results are padded on the left to AL characters: AL 8, SL 2, 3.14159 gives four
        ' spaces then "3.14"; longer results are returned unchanged.
        If AL >= Len(ST) Then
            A1 = Space(AL - Len(ST)) & ST
        Else
            A1 = ST
        End If
        Return A1

    End Function

    ''' <summary>
    ''' 尾数処理後の文字列を返す関数
    ''' </summary>
    ''' <param name="AL">全体の長さ</param>
    ''' <param name="SL">小数点以下の桁数</param>
    ''' <param name="d">桁数処理を行う数値</param>
    ''' <returns>尾数処理後の文字列</returns>
    ''' <remarks>文字列の長さがAL未満の時は、文字列の前に空白を付ける。
    ''' 負数の時はかっこを付加する。</remarks>
    Public Function Format_DP2(ByVal AL As Integer, ByVal SL As Integer, ByVal d As Object) As String

        Dim A1 As String, ST As String

        Select Case SL
            Case 0
                ST = Format(d, "0")
            Case 1
                ST = Format(d, "0.0")
            Case 2
                ST = Format(d, "0.00")
            Case 3
                ST = Format(d, "0.000")
            Case 4
                ST = Format(d, "0.0000")
            Case 5
                ST = Format(d, "0.00000")
            Case 6
                ST = Format(d, "0.000000")
            Case 7
                ST = Format(d, "0.0000000")
            Case 8
                ST = Format(d, "0.00000000")
            Case 9
                ST = Format(d, "0.000000000")
            Case Else
                ST = Format(d, "0.0000000000")
        End Select

        If AL >= Len(ST) Then
            A1 = Space(AL - Len(ST)) & ST
            ' Negative numbers are wrapped in brackets only when two spare columns remain; the
            ' minus sign stays inside, so AL 8, SL 1, -2.5 gives "(  -2.5)", while with AL 5 the
            ' result is " -2.5".
            If d < 0 And (AL - Len(ST) - 2) >= 0 Then A1 = "(" & Space(AL - Len(ST) - 2) & ST & ")"
        Else
            A1 = ST
        End If
        Return A1

    End Function

    ''' <summary>
    ''' 寸法等の表示用の文字列を返す関数
    ''' </summary>
    ''' <param name="TargetVal">対象となる値(inp)</param>
    ''' <param name="Haba">必要な文字列の長さ(inp)</param>
    ''' <param name="Keta">小数点以下の桁数(inp)</param>
    ''' <param name="YKeta">整数の桁数と小数の桁数の最大値(0 = 自動)(省略可)(inp)</param>
    ''' <param name="YSw">処理モード切り替えスイッチ(0 = 固定)(省略可)(inp)</param>
    ''' <param name="FgSw">プラスの時の+フラグ(0 = なし)(1 = あり)(省略可)(inp)</param>
    ''' <param name="RLSw">寄せる方向指定(0 = 右詰め)(その他 = 左詰め)(省略可)(inp)</param>
    ''' <param name="KgSw">１０００を超えた時カンマを入れる(0=なし)(1=あり)(省略可)(inp)</param>
    ''' <param name="KgStr">カンマに代わる文字(省略可)(inp)</param>
    ''' <returns>作成された文字列（出力)</returns>
    ''' <remarks></remarks>
    Public Function FormatFY(ByVal TargetVal As Double, ByVal Haba As Integer, ByVal Keta As Integer, _
                             Optional ByVal YKeta As Integer = 0, Optional ByVal YSw As Integer = 0, Optional ByVal FgSw As Integer = 0, Optional ByVal RLSw As Integer = 0, Optional ByVal KgSw As Integer = 0, _
                             Optional ByVal KgStr As String = ",") As String

        Dim i As Integer, Staaa As String, SK As String, NYK As String
        Dim SeisuKeta As Integer, NKeta As Integer, OKeta As Integer
        Dim jj As Integer

        ' SK becomes the Format pattern; its integer part starts as a single "0".
        SeisuKeta = Marume.SKeta(TargetVal)             '整数部の桁数を返す(5.78の場合　１)
        SK = "0"
        If KgSw = 1 Then
            For i = 1 To SeisuKeta - 1
                ' One "#" is added per extra integer digit, with the separator inserted before
                ' every third: five integer digits build "##,##0", so 12345.6 gives "12,346".
                If (i Mod 3) = 0 Then SK = KgStr + SK
                SK = "#" + SK
            Next i
        End If
        ' In fixed mode, Keta zeros follow the decimal point; Keta 0 leaves no point at all.
        If YSw = 0 Then
            NYK = ""
            For i = 0 To Keta - 1
                NYK = NYK & "0"
            Next i
            If NYK <> "" Then SK = SK & "." & NYK
        Else
            SeisuKeta = Marume.SKeta(TargetVal)
            ' In the other mode, decimals fill only the columns left by YKeta: YKeta 4 and Keta 3
            ' for 12.345 give two zeros plus one space, pattern "0.00 ", output "12.35 ".
            OKeta = YKeta - SeisuKeta                       'OKeta = 整数部の足りない桁数
            If OKeta < 0 Then OKeta = 0
            NKeta = Keta - OKeta
            If NKeta < 0 Then NKeta = 0
            NYK = ""
            For i = 0 To OKeta - 1
                NYK = NYK & "0"
            Next i
            NYK = NYK & Space(NKeta)
            If OKeta = 0 Then
                ' When no decimal columns remain, a literal space replaces the point, followed by
                ' NKeta spaces, so the output keeps its width.
                SK = SK & " " & NYK
            Else
                SK = SK & "." & NYK
            End If
        End If
        Staaa = Format$(TargetVal, SK)
        ' The plus sign is added only for values above zero, never for zero itself.
        If TargetVal > 0 And FgSw = 1 Then
            Staaa = "+" & Staaa
        End If
        ' Width is measured in Shift_JIS bytes so full-width separators or captions line up with
        ' half-width text.
        jj = LenB(Staaa)
        If (Haba - jj) > 0 Then
            If RLSw = 0 Then
                ' RLSw 0 pads on the left (right-aligned); any other value pads on the right; Haba
                ' 0 never pads.
                FormatFY = Space(Haba - jj) & Staaa
            Else
                FormatFY = Staaa & Space(Haba - jj)
            End If
        Else
            FormatFY = Staaa
        End If

    End Function

    ''' <summary>
    ''' 比例配分を行うsub
    ''' </summary>
    ''' <param name="PA"></param>
    ''' <param name="PB"></param>
    ''' <param name="PC"></param>
    ''' <param name="IA"></param>
    ''' <param name="IB"></param>
    ''' <param name="IC"></param>
    ''' <remarks></remarks>
    Public Function HireiHaibun(ByVal PA As Object, ByVal PB As Object, ByRef PC As Object, ByVal IA As Object, ByVal IB As Object, ByVal IC As Object)

        ' When IA and IB coincide the ratio cannot be formed, so a result is given only if PA and
        ' PB coincide too.
        If Math.Abs(IB - IA) < 0.0000001 Then
            If Math.Abs(PB - PA) < 0.0000001 Then
                PC = PA
            Else
                ' Otherwise a message box is shown and PC keeps whatever it held on entry.
                MsgBox("Function HireiHaibunでオーバーフローが発生しました", MsgBoxStyle.Critical)
            End If
        Else
            ' Straight-line interpolation: PA 10, PB 20, IA 0, IB 4, IC 1 gives 10 + 1/4 × 10 =
            ' 12.5; IC outside IA..IB extrapolates.
            PC = PA + (IC - IA) / (IB - IA) * (PB - PA)
        End If

    End Function

    ''' <summary>
    ''' Doubleの符号を返す関数
    ''' </summary>
    ''' <param name="d"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FugouD(ByVal d As Double) As String

        ' Returns full-width sign characters; exactly zero gives "±".
        If d > 0 Then
            FugouD = "＋"
        ElseIf d < 0 Then
            FugouD = "－"
        Else
            FugouD = "±"
        End If

    End Function

    ''' <summary>
    ''' Sorts Key into descending order, applying each swap to F and, when given, to G and H, so
    ''' rows stay aligned; equal keys are not swapped, and every array must be at least as long as
    ''' Key.
    ''' </summary>
    Public Sub BSort(ByRef Key() As Double, ByRef F() As Double, Optional ByRef G As Array = Nothing, Optional ByRef H As Array = Nothing)

        Dim N As Integer
        Dim i As Integer, J As Integer

        ' N comes from Key alone; arrays with 0 or 1 element pass through untouched.
        N = Key.GetLength(0)

        For i = 0 To N - 2
            For J = i + 1 To N - 1
                ' Each later key larger than the one at i is swapped in at once, so after the
                ' inner loop position i holds the largest remaining key.
                If Key(J) > Key(i) Then
                    Swap(Key(i), Key(J))
                    Swap(F(i), F(J))
                    If Not (G Is Nothing) Then
                        Swap(G(i), G(J))
                    End If
                    If Not (H Is Nothing) Then
                        Swap(H(i), H(J))
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' ２つの変数の中身を交換するサブルーチン
    ''' </summary>
    ''' <param name="A"></param>
    ''' <param name="B"></param>
    ''' <remarks></remarks>
    Public Function Swap(ByRef A As Object, ByRef B As Object)

        Dim t As Object

        ' Both arguments are ByRef Object, so the two caller variables exchange contents through
        ' the temporary.
        t = A
        A = B
        B = t

    End Function

    ''' <summary>
    ''' データの中から最大値を持つデータを求め、データと場所を参照渡しし、値が最大だった場所を返す
    ''' </summary>
    ''' <param name="EleMax">データの最大を入れる変数</param>
    ''' <returns>値が最大だった場所</returns>
    ''' <remarks></remarks>
    Public Function GetMax(ByVal N As Integer, ByRef EleMax As Double, ByVal Ele1 As Double, Optional ByVal Ele2 As Double = 0, Optional ByVal Ele3 As Double = 0, Optional ByVal Ele4 As Double = 0) As Integer

        Dim i As Integer
        ' Slots 1 to N are used and slot 0 stays empty; Ele values beyond the fourth are never
        ' filled, so for N above 4 the extra slots stay 0.
        Dim TMPELE(N) As Double

        TMPELE(1) = Ele1
        If N >= 2 Then
            TMPELE(2) = Ele2
        End If
        If N >= 3 Then
            TMPELE(3) = Ele3
        End If
        If N >= 4 Then
            TMPELE(4) = Ele4
        End If

        ' Starting at -1 means values of -1 or less are never chosen; on ties the first index
        ' wins.
        EleMax = -1
        For i = 1 To N
            If TMPELE(i) > EleMax Then
                EleMax = TMPELE(i)
                GetMax = i
            End If
        Next i

        ' A maximum below 1e-7 is reported as 0 at index 0: (3, m, 2, 5, 1) gives m = 5 and
        ' returns 2, while all-negative input returns 0.
        If EleMax < 0.0000001 Then EleMax = 0 : GetMax = 0

    End Function

    ''' <summary>
    ''' データの中から最小値を持つデータを求め、データと場所を参照渡しし、値が最小だった場所を返す
    ''' </summary>
    ''' <param name="EleMin">データの最小を入れる変数</param>
    ''' <returns>値が最小だった場所</returns>
    ''' <remarks></remarks>
    Public Function GetMin(ByVal N As Integer, ByRef EleMin As Double, ByVal Ele1 As Double, Optional ByVal Ele2 As Double = 0, Optional ByVal Ele3 As Double = 0, Optional ByVal Ele4 As Double = 0) As Integer

        Dim i As Integer
        ' Same slot layout as GetMax, indexes 1 to N.
        Dim TMPELE(N) As Double

        TMPELE(1) = Ele1
        If N >= 2 Then
            TMPELE(2) = Ele2
        End If
        If N >= 3 Then
            TMPELE(3) = Ele3
        End If
        If N >= 4 Then
            TMPELE(4) = Ele4
        End If

        ' Starting at 1 means values of 1 or more are never chosen.
        EleMin = 1
        For i = 1 To N
            If TMPELE(i) < EleMin Then
                EleMin = TMPELE(i)
                GetMin = i
            End If
        Next i

        ' Only a negative minimum is kept: (2, m, 3, -4) gives m = -4 and returns 2, while any
        ' result above -1e-7 becomes 0 at index 0.
        If EleMin > -0.0000001 Then EleMin = 0 : GetMin = 0

    End Function

    ''' <summary>
    ''' 文字列の長さ（半角表示長さ）を返す関数(全角文字は2とみなす)
    ''' </summary>
    ''' <param name="stTarget">長さを返す文字列</param>
    ''' <returns>文字列の長さ（半角表示長さ）</returns>
    ''' <remarks></remarks>
    Public Function LenB(ByVal stTarget As String) As Integer

        '文字列の長さ(バイト数)を返す
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>
    ''' 単位あたりの力を返す関数
    ''' </summary>
    ''' <param name="d">元となる数値(inp)</param>
    ''' <param name="Sw">処理モード切り換えスイッチ(inp)(0 = ()でくくらない)(other = ()でくくる)</param>
    ''' <returns>出力される文字列(output)</returns>
    ''' <remarks></remarks>
    Public Function Format_K(ByVal d As Double, ByVal Sw As Integer) As String

        Dim KL As String
        Dim Kakko1s(1) As String

        '------------------------------------------------------ 20151129
        If Sw = 0 Then
            ' Sw 0 surrounds the number with spaces instead of brackets, so both forms are 10
            ' characters wide whenever the number fits in 8.
            Kakko1s(0) = " "
            Kakko1s(1) = " "
        Else
            Kakko1s(0) = "("
            Kakko1s(1) = ")"
        End If
        ' The number of decimals comes from KetaMSw in mdl変数IO設計条件外力; with Sw 1 and KetaMSw 2, 1.5
        ' becomes "(    1.50)".
        KL = Kakko1s(0) + Format_DP(8, mdl変数IO設計条件外力.KetaMSw, d) + Kakko1s(1)

        Format_K = KL

    End Function

    ''' <summary>
    ''' (GX , GY)を中心に座標（X , Y）をKθ回転する 又、現在の座標から戻す時に使用する
    ''' </summary>
    ''' <param name="X"></param>
    ''' <param name="Y"></param>
    ''' <param name="GX"></param>
    ''' <param name="GY"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function KyokuHenkan(ByRef X As Integer, ByRef Y As Integer, ByVal GX As Integer, ByVal GY As Integer, ByVal MX As Integer, ByVal MY_ As Integer, ByVal Kθ As Double)

        Dim Kyori As Double, Kaθ As Double, MKaθ As Double
        '
        Kyori = Math.Sqrt((X - GX) ^ 2 + (Y - GY) ^ 2)
        ' When the point lies straight along +X from the centre, or on it, the start angle is set
        ' to 0 instead of being computed.
        If Math.Abs((X - GX) - Kyori) < 0.00000000000000001 Then
            Kaθ = 0
        Else
            ' The start angle is taken from the offset to the center, with the sign of Y kept.
            Kaθ = Math.Atan2(Y - GY, X - GX)
        End If
        ' The constant converts degrees to radians, so Kθ is given in degrees and adds to the
        ' current angle.
        MKaθ = Kaθ + Kθ * 0.017453292519943278
        ' 回転した結果の値
        X = Kyori * Math.Cos(MKaθ) + MX
        ' The rotated point is placed around (MX, MY_), not the original centre, so one call can
        ' rotate and move; X and Y are Integer, so results are rounded. (10,0) about (0,0) by 90
        ' goes to (0,10) when MX and MY_ are 0.
        Y = Kyori * Math.Sin(MKaθ) + MY_

    End Function

    ''' <summary>
    ''' 角度θをラジアン単位に変換
    ''' </summary>
    ''' <param name="Kakudo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Radians(ByVal Kakudo As Double) As Double

        ' Degrees to radians: 180 gives π.
        Radians = Kakudo * Math.PI / 180

    End Function

    ''' <summary>
    ''' ラジアンを度に変換
    ''' </summary>
    ''' <param name="Radian"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Degrees(ByVal Radian As Double) As Double

        ' Radians to degrees: π gives 180.
        Degrees = Radian / Math.PI * 180

    End Function

    ''' <summary>
    ''' A(X,Y)～B(X,Y)間の角度を求める
    ''' </summary>
    ''' <param name="Ax"></param>
    ''' <param name="Ay"></param>
    ''' <param name="Bx"></param>
    ''' <param name="By"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Getθ(ByVal Ax As Double, ByVal Ay As Double, ByVal Bx As Double, ByVal By As Double) As Double

        Dim DgTmp As Double

        DgTmp = Ax - Bx
        ' A near-vertical pair would divide by almost zero, so it is reported as exactly 90.
        If Math.Abs(DgTmp) < 0.000001 Then
            Getθ = 90
        Else
            ' Atan of the slope keeps the result between -90 and 90 and ignores which point is
            ' first; (0,0) to (10,10) gives 45, as does the reversed pair.
            Getθ = Math.Atan((Ay - By) / (Ax - Bx))
            Getθ = Degrees(Getθ)
        End If

    End Function

    ''' <summary>
    ''' リスト表示する際、図を描く時に縦に挟まる時の判定を行う
    ''' </summary>
    ''' <param name="i"></param>
    ''' <param name="J"></param>
    ''' <param name="DataPtn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetOutSw(ByVal i As Integer, ByVal J As Integer, ByVal DataPtn As Integer) As Integer

        SetOutSw = 0
        ' For DataPtn up to 2, i picks the row pattern: i Mod 4 of 2, 3 or 0 with odd J returns 1,
        ' so i = 6, J = 3 gives 1, while i Mod 4 of 1 always gives 0.
        If DataPtn <= 2 Then
            If i Mod 4 = 2 And J Mod 2 = 1 Then
                SetOutSw = 1
            ElseIf i Mod 4 = 3 And J Mod 2 = 1 Then
                SetOutSw = 1
            ElseIf i Mod 4 = 0 And J Mod 2 = 1 Then
                SetOutSw = 1
            End If
        Else
            ' For other DataPtn values the roles of i and J are exchanged.
            If J Mod 4 = 2 And i Mod 2 = 1 Then
                SetOutSw = 1
            ElseIf J Mod 4 = 3 And i Mod 2 = 1 Then
                SetOutSw = 1
            ElseIf J Mod 4 = 0 And i Mod 2 = 1 Then
                SetOutSw = 1
            End If
        End If

    End Function

    ''' <summary>
    ''' 文字列の長さによって表示位置を調整するサブルーチン
    ''' </summary>
    ''' <param name="x">表記する位置（出力)(in out)</param>
    ''' <param name="y">表記する位置（出力)(in out)</param>
    ''' <param name="MSZ">文字列の大きさ(in)</param>
    ''' <param name="Moji">表示する文字列(in)</param>
    ''' <param name="MFlg">表示位置のフラグ(in)</param>
    ''' <param name="IFlg">表示位置のタイプ(in)</param>
    ''' <remarks></remarks>
    Public Function MojiChousei(ByRef x As Integer, ByRef y As Integer, ByVal MSZ As Integer, _
                                ByVal Moji As String, ByVal MFlg As Integer, ByVal IFlg As Integer)

        Dim B As Double

        ' B is the label width in Shift_JIS bytes, with MSZ / 2 used as the width of one byte.
        B = LenB(Moji)

        If IFlg = 0 Then

            If MFlg = 0 Then
                ' IFlg 0 centres the label: MSZ 10 and "ABCD" (4 bytes) move x left by 10 and y
                ' down by 5; MFlg 1 applies it along y instead.
                x = x - MSZ / 2 * (B / 2)
                y = y + MSZ / 2
            Else
                x = x + MSZ / 2
                y = y + MSZ / 2 * (B / 2)
            End If

        ElseIf IFlg = 1 Then

            If MFlg = 0 Then
                ' IFlg 1 moves by the full label width, on x or on y depending on MFlg, with no
                ' cross shift.
                x = x - MSZ / 2 * B
                y = y
            Else
                x = x
                y = y + MSZ / 2 * B
            End If

        Else

            If MFlg = 0 Then
                ' Any other IFlg moves by half the width on one axis only; results are rounded to
                ' whole Integers.
                x = x - MSZ / 2 * (B / 2)
                y = y
            Else
                x = x
                y = y + MSZ / 2 * (B / 2)
            End If

        End If

    End Function

    ''' <summary>
    ''' 断面の名称を作るサブルーチン
    ''' </summary>
    ''' <param name="tRA"></param>
    ''' <param name="tR1"></param>
    ''' <param name="Rmx"></param>
    ''' <param name="KanSw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Set_SName(ByVal tRA As Integer, ByVal tR1 As Integer, ByVal Rmx As Integer, ByVal KanSw As Integer) As String

        ' The letter is "A" advanced by tRA; the number counts down from Rmx when KanSw is 0 (tR1
        ' 0 and Rmx 5 give 5) and up from 1 otherwise.
        If KanSw = 0 Then
            Set_SName = Chr(Asc("A") + tRA) + "-" + Format(Rmx - tR1, "")
        Else
            Set_SName = Chr(Asc("A") + tRA) + "-" + Format(tR1 + 1, "")
        End If

    End Function

    ''' <summary>
    ''' 表示桁数スイッチから尾数処理の単位と書式を設定する処理
    ''' </summary>
    ''' <param name="PKeta"></param>
    ''' <param name="MKeta"></param>
    ''' <param name="KetaKC"></param>
    ''' <param name="KetaMC"></param>
    ''' <remarks></remarks>
    Public Sub Set_KMKeta(ByRef PKeta As Double, ByRef MKeta As Double, _
                            ByRef KetaKC As String, ByRef KetaMC As String)
        ' Switch value 2 selects two decimals (0.01, "0.00"); any other value selects three
        ' (0.001, "0.000").
        If mdl変数IO設計条件外力.KetaKSw = 2 Then
            PKeta = 0.01
            KetaKC = "0.00"
        Else
            PKeta = 0.001
            KetaKC = "0.000"
        End If

        If mdl変数IO設計条件外力.KetaMSw = 2 Then
            MKeta = 0.01
            KetaMC = "0.00"
        Else
            MKeta = 0.001
            KetaMC = "0.000"
        End If

    End Sub

    ''' <summary>
    ''' PointF配列で重なっている点を検索し、重なっていない物を返す
    ''' </summary>
    ''' <param name="A">処理を行うPointF配列</param>
    ''' <param name="NA">配列の個数</param>
    ''' <returns>重なりがあった場合１を返す</returns>
    ''' <remarks></remarks>
    Public Function SakujyoDaburiPF(ByVal A() As PointF, ByVal NA As Integer, ByRef B() As PointF, ByRef NB As Integer) As Integer

        Dim Flg As Integer
        Dim i As Integer, J As Integer
        Dim tmpFlg() As Integer

        ' With fewer than two points nothing is done: the function returns 0 and B and NB are left
        ' as passed.
        If NA >= 2 Then

            ' B is sized to NA and first filled with every point, so slots past the final count
            ' still hold copies from A.
            ReDim B(0 To NA - 1)
            ReDim tmpFlg(0 To NA - 1)

            Flg = 0

            ' The copy is overwritten by the survivors below, starting at the NB passed in.
            For i = 0 To NA - 1
                B(i) = A(i)
            Next

            ' A point already marked as a duplicate is not used as a reference, so each group is
            ' compared only against its first member.
            For i = 0 To NA - 2
                If tmpFlg(i) <> -1 Then
                    For J = i + 1 To NA - 1
                        ' Two points match when both X and Y differ by less than 0.001.
                        If Math.Abs(A(i).X - A(J).X) < 0.001 And Math.Abs(A(i).Y - A(J).Y) < 0.001 Then
                            tmpFlg(J) = -1
                            Flg = 1
                        End If
                    Next
                End If
            Next

            ' Survivors keep their original order: (0,0), (1,1), (0,0.0005) leaves (0,0) and (1,1)
            ' and returns 1.
            For i = 0 To NA - 1
                If tmpFlg(i) <> -1 Then
                    B(NB) = A(i)
                    NB = NB + 1
                End If
            Next

            ' 1 means at least one duplicate was removed; 0 means none.
            SakujyoDaburiPF = Flg
        End If

    End Function

    ''' <summary>
    ''' Double配列で重なっている値を検索し、重なっていない物を返す
    ''' </summary>
    ''' <param name="A">処理を行うDouble配列</param>
    ''' <param name="NA">配列の個数</param>
    ''' <param name="B">処理結果を返すDouble配列</param>
    ''' <param name="NB">Bの個数を返す</param>
    ''' <returns>重なりがあった場合１を返す</returns>
    ''' <remarks></remarks>
    Public Function SakujyoDaburiDouble(ByVal A() As Double, ByVal NA As Integer, ByRef B() As Double, ByRef NB As Integer) As Integer

        Dim Flg As Integer
        Dim i As Integer, J As Integer
        Dim tmpFlg() As Integer

        Flg = 0
        ' NB is reset here, so survivors always start at B(0).
        NB = 0
        ' With 0 or 1 values the function returns 0 with NB 0 and B untouched.
        If NA <= 1 Then Return Flg

        ReDim B(0 To NA - 1)
        ReDim tmpFlg(0 To NA - 1)

        For i = 0 To NA - 1
            B(i) = A(i)
        Next

        For i = 0 To NA - 2
            If tmpFlg(i) <> -1 Then
                For J = i + 1 To NA - 1
                    ' Values closer than 0.001 count as the same; a chain 1.0, 1.0008, 1.0016
                    ' keeps 1.0 and 1.0016 because the marked middle value is never used as a
                    ' reference.
                    If Math.Abs(A(i) - A(J)) < 0.001 Then
                        tmpFlg(J) = -1
                        Flg = 1
                    End If
                Next
            End If
        Next

        ' Unmarked values are packed to the front in their original order: {1.0, 2.0, 1.0004}
        ' gives {1.0, 2.0} and NB 2.
        For i = 0 To NA - 1
            If tmpFlg(i) <> -1 Then
                B(NB) = A(i)
                NB = NB + 1
            End If
        Next

        ' Returns 1 if any value was dropped, otherwise 0.
        SakujyoDaburiDouble = Flg

    End Function

End Module
