Option Strict Off
Option Explicit On

Partial Module mdl配筋図CSV
    ''' <summary>
    ''' Writes the whole CSV in one pass and always returns 0 when it completes. Each DRAW-LINE
    ''' record is one text line made of individual Print calls ending in a PrintLine. Its fields are
    ''' the line-type name, a start point (High, Width, D), an end point (High, Width, D), and two
    ''' trailing fields. Every coordinate is a Double multiplied by 1000 and converted with CInt.
    ''' CInt rounds halves to even, so an exact 2.5 becomes 2. A scaled value above Integer.MaxValue
    ''' makes CInt throw OverflowException.
    ''' </summary>
    Public Function Put配筋図CSV(ByVal OutFName As String) As Integer

        'CSV用データの出力
        Dim S As String
        Dim SPath_Renamed As String
        Dim OUTFile As Integer

        ' Holds the layer name written after the LAYER keyword; S holds the record keyword or a
        ' file path, depending on the step.
        Dim STR As String '作図データ作成用

        ' High, Width and D are the three coordinates of one point. They are reassigned before
        ' each point is printed, so a value never carries over from one record to the next.
        Dim High As Integer
        Dim Width As Integer
        Dim D As Integer
        ' The group counter handed to the helper routines. As an Integer local it starts at 0 and
        ' is raised by one before each helper call except the footing calls.
        Dim no As Integer

        Dim i As Integer

        ' Passed unchanged from its default of 0 into the first helper call and then on to each
        ' later call. Only the helpers themselves can change it.
        Dim Line_No As Integer
        '修正2018

        Dim noU() As Integer
        '底版内の鉄筋番号割り当て

        '----------------------

        '修正2020
        Dim FuKairi() As Double

        ' The template whose existing content becomes the head of the output file; the records
        ' below are appended after it.
        SPath_Renamed = APP_PATH & "\CSV作図データ.ORG"

        S = APP_PATH & "\CSV作図データ.CSV"

        ' Copies the template over the output path before anything is written. The records written
        ' below therefore always follow the template's content. If the template is missing,
        ' FileCopy throws and nothing is written.
        FileCopy(SPath_Renamed, S)


        ' FreeFile supplies an unused file number. The same number goes to every Print call and to
        ' every helper routine until FileClose.
        OUTFile = FreeFile()

        ' Append mode keeps the copied template content and positions every write after it.
        FileOpen(OUTFile, S, OpenMode.Append)


        'フーチング幅
        '修正2020

        ReDim FuKairi(1)

        ' A side's footing width is its FuHaba value only when that side's Futype is 1; otherwise
        ' it stays 0. Later code compares it against small thresholds, so any other Futype makes
        ' that side draw no footing lines and skip CSVフーチング. For example, Futype(0,0)=1 with
        ' FuHaba(0,0)=1.5 gives FuKairi(0)=1.5, which becomes 1500 once scaled.
        For i = 0 To 1
            FuKairi(i) = 0
            If gAtu.Futype(0, i) = 1 Then FuKairi(i) = gAtu.FuHaba(0, i)
        Next


        '修正2018

        ReDim noU(41)

        ' Every entry of noU from 0 to 41 defaults to 7 before the specific indices below are
        ' overwritten.
        For i = 0 To 41
            noU(i) = 7
        Next
        ' Indices 13, 16, 19, 22, 25, 29, 32, 35, 38 and 41 get 1 through 10 in that order, and
        ' indices 6 and 10 get 11 and 12. Every other index keeps 7. The whole table is passed to
        ' each helper call below.
        noU(13) = 1
        noU(16) = 2
        noU(19) = 3
        noU(22) = 4
        noU(25) = 5
        noU(29) = 6
        ' The value written here equals the default of 7, so index 32 shares its value with every
        ' unassigned index.
        noU(32) = 7
        noU(35) = 8
        noU(38) = 9
        noU(41) = 10
        noU(6) = 11
        noU(10) = 12

        'ガイド線－堤体
        S = "LAYER"
        STR = "ガイド線－堤体"
        ' A LAYER record is the keyword, the layer name and nineteen trailing empty fields. The
        ' DRAW-LINE records written afterwards follow this layer record.
        Print(OUTFile, S & ","c)
        PrintLine(OUTFile, STR & ",,,,,,,,,,,,,,,,,,,")


        '天端
        S = "DRAW-LINE"
        ' The first four records trace a rectangle in the D=0 plane. Its corners are High 0 and
        ' GetH(0), Width 0 and GetH(1), all scaled by 1000.
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = 0
        Width = 0
        D = 0
        ' Start point at the origin (High 0, Width 0, D 0).
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        ' End point at the top of the High range. For example, GetH(0)=12.5 gives 12500.
        High = CInt(frmMain.GetH(0) * 1000)
        Width = 0
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        ' These two trailing fields are "0" and "0" on every outline record. The span guide
        ' records further down write "11" in the first of them instead.
        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0") 'Fillet
        '隔壁
        S = "DRAW-LINE"
        ' Same High span as the previous record, but placed at the far edge Width = GetH(1)×1000.
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = 0
        Width = CInt(frmMain.GetH(1) * 1000)
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = CInt(frmMain.GetH(0) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet
        '底版
        S = "DRAW-LINE"
        ' Runs along Width at High 0, joining the two High-direction edges at their start.
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = 0
        Width = 0
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = 0
        Width = CInt(frmMain.GetH(1) * 1000)
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet
        ' Runs along Width at High = GetH(0)×1000, closing the rectangle at the far end.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt(frmMain.GetH(0) * 1000)
        Width = 0
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = CInt(frmMain.GetH(0) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = 0
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet

        '・外天端
        If FuKairi(0) > 0.0001 Then
            ' Footing lines for side 0 are drawn only when FuKairi(0) exceeds 0.0001. In this
            ' branch a line is first drawn across the full Width at D = FuSen(0,0)×1000 and High
            ' 0.
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "線分1" & ","c)
            High = 0
            Width = 0
            D = CInt(gAtu.FuSen(0, 0) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            High = 0
            Width = CInt(frmMain.GetH(1) * 1000)
            D = CInt(gAtu.FuSen(0, 0) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            Print(OUTFile, "0" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            ' Vertical edge at Width 0 from D 0 down to the FuSen depth, joining the D=0 outline
            ' to the line just drawn.
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "線分1" & ","c)
            High = 0
            Width = 0
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            High = 0
            Width = 0
            D = CInt(gAtu.FuSen(0, 0) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            Print(OUTFile, "0" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            ' Matching vertical edge at Width = GetH(1)×1000.
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "線分1" & ","c)
            High = 0
            Width = CInt(frmMain.GetH(1) * 1000)
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            High = 0
            Width = CInt(frmMain.GetH(1) * 1000)
            D = CInt(gAtu.FuSen(0, 0) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            Print(OUTFile, "0" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            ' FuSen and FuTuke count as equal when they differ by less than 0.001. For example,
            ' 0.500 and 0.5004 take this branch, which draws a stepped profile through an extra
            ' point at High = FuKairi − FuHanti. A gap of 0.002 takes the Else branch, which draws
            ' one sloped line instead.
            If Math.Abs(gAtu.FuSen(0, 0) - gAtu.FuTuke(0, 0)) < 0.001 Then
                '--
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)

                ' The step starts short of the footing edge by FuHanti. For example,
                ' FuKairi(0)=1.5 and FuHanti(0,0)=0.3 give High = CInt(1.2×1000) = 1200, at depth
                ' FuSen.
                High = CInt((FuKairi(0) - gAtu.FuHanti(0, 0)) * 1000)

                Width = 0
                D = CInt(gAtu.FuSen(0, 0) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((FuKairi(0) - gAtu.FuHanti(0, 0)) * 1000)

                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 0) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                '--


                '--
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)

                ' A full-width line at the footing edge High = FuKairi(0)×1000. Its depth
                ' FuTuke+FuHanti places it FuHanti deeper than the FuTuke depth.
                High = CInt(FuKairi(0) * 1000)
                Width = 0
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt(FuKairi(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                '--

                S = "DRAW-LINE"
                ' A straight segment at Width 0 from High 0 to the step point, kept at the FuSen
                ' depth.
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = 0
                Width = 0
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt((FuKairi(0) - gAtu.FuHanti(0, 0)) * 1000)
                Width = 0
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' The same straight segment at the far edge Width = GetH(1)×1000.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = 0
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt((FuKairi(0) - gAtu.FuHanti(0, 0)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' A sloped segment at Width 0 from the step point (FuKairi−FuHanti, FuSen) to
                ' (FuKairi, FuTuke+FuHanti). With the numbers above it runs from (1200, FuSen) to
                ' (1500, FuTuke+FuHanti).
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt((FuKairi(0) - gAtu.FuHanti(0, 0)) * 1000)
                Width = 0
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(FuKairi(0) * 1000)
                Width = 0
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' The same sloped segment at Width = GetH(1)×1000.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt((FuKairi(0) - gAtu.FuHanti(0, 0)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(FuKairi(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

            Else

                ' Without the step, the full-width line at the footing edge still uses the depth
                ' FuTuke+FuHanti.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt(FuKairi(0) * 1000)
                Width = 0
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(FuKairi(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' A single sloped segment at Width 0 from (0, FuSen) straight to (FuKairi,
                ' FuTuke). It replaces the straight part and the slope of the other branch.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = 0
                Width = 0
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(FuKairi(0) * 1000)
                Width = 0
                D = CInt(gAtu.FuTuke(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' The same single sloped segment at Width = GetH(1)×1000.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = 0
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(FuKairi(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuTuke(0, 0) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            End If

        End If
        '・縦断目地
        S = "DRAW-LINE"
        ' A vertical line at High = FuKairi(0)×1000 and Width 0, dropping to the common depth
        ' gKJotan−gKKatan. When FuKairi(0) is 0 it sits at High 0 and starts from D 0.
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = 0
        ' The starting depth repeats the choice made in the footing block above. It is
        ' FuTuke+FuHanti for the stepped case and FuTuke for the sloped case, so the line begins
        ' where the footing-edge geometry ends. Its threshold of 0.0001 matches the guard on that
        ' block.
        If FuKairi(0) > 0.0001 Then
            If Math.Abs(gAtu.FuSen(0, 0) - gAtu.FuTuke(0, 0)) < 0.001 Then
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)
            Else
                D = CInt(gAtu.FuTuke(0, 0) * 1000)
            End If
        Else
            D = 0
        End If
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = 0
        ' Every vertical line in this section ends at (gKJotan−gKKatan)×1000. For example, 3.2 and
        ' 0.7 give 2500.
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet

        ' The same vertical line at the far edge Width = GetH(1)×1000.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        If FuKairi(0) > 0.0001 Then
            If Math.Abs(gAtu.FuSen(0, 0) - gAtu.FuTuke(0, 0)) < 0.001 Then
                D = CInt((gAtu.FuTuke(0, 0) + gAtu.FuHanti(0, 0)) * 1000)
            Else
                D = CInt(gAtu.FuTuke(0, 0) * 1000)
            End If
        Else
            D = 0
        End If
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet


        '・隔壁縦断目地
        If FuKairi(1) > 0.00001 Then
            ' Side 1 mirrors side 0 from the High = GetH(0) end, so its heights are measured back
            ' from GetH(0). This guard uses 0.00001, while the matching D choices further down
            ' test 0.0001.
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "線分1" & ","c)
            ' At the far end High = GetH(0)×1000, a full-width line at depth FuSen(0,1).
            High = CInt(frmMain.GetH(0) * 1000)
            Width = 0
            D = CInt(gAtu.FuSen(0, 1) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            High = CInt(frmMain.GetH(0) * 1000)
            Width = CInt(frmMain.GetH(1) * 1000)
            D = CInt(gAtu.FuSen(0, 1) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            Print(OUTFile, "0" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            ' Vertical edge at Width 0 from D 0 to FuSen(0,1) at the far end.
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "線分1" & ","c)
            High = CInt(frmMain.GetH(0) * 1000)
            Width = 0
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            High = CInt(frmMain.GetH(0) * 1000)
            Width = 0
            D = CInt(gAtu.FuSen(0, 1) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            Print(OUTFile, "0" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            ' Matching vertical edge at Width = GetH(1)×1000.
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "線分1" & ","c)
            High = CInt(frmMain.GetH(0) * 1000)
            Width = CInt(frmMain.GetH(1) * 1000)
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            High = CInt(frmMain.GetH(0) * 1000)
            Width = CInt(frmMain.GetH(1) * 1000)
            D = CInt(gAtu.FuSen(0, 1) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)

            Print(OUTFile, "0" & ","c)
            PrintLine(OUTFile, "0")  'Fillet
            ' Same 0.001 equality test as side 0, this time on FuSen(0,1) and FuTuke(0,1).
            If Math.Abs(gAtu.FuSen(0, 1) - gAtu.FuTuke(0, 1)) < 0.001 Then

                '--
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)

                ' The step point is measured back from the far end. For example, GetH(0)=12.5,
                ' FuKairi(1)=1.2 and FuHanti(0,1)=0.3 give CInt(11.6×1000) = 11600.
                High = CInt((frmMain.GetH(0) - FuKairi(1) + gAtu.FuHanti(0, 1)) * 1000)

                Width = 0
                D = CInt(gAtu.FuSen(0, 1) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((frmMain.GetH(0) - FuKairi(1) + gAtu.FuHanti(0, 1)) * 1000)

                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 1) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                '--


                '--
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)

                ' The far footing edge at High = GetH(0)−FuKairi(1). With the numbers above this
                ' is 11300, at depth FuTuke(0,1)+FuHanti(0,1).
                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = 0
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                '--

                S = "DRAW-LINE"
                ' A straight segment at Width 0 from the far end back to the step point, at depth
                ' FuSen(0,1).
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt(frmMain.GetH(0) * 1000)
                Width = 0
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((frmMain.GetH(0) - FuKairi(1) + gAtu.FuHanti(0, 1)) * 1000)
                Width = 0
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' The same straight segment at Width = GetH(1)×1000.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt(frmMain.GetH(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((frmMain.GetH(0) - FuKairi(1) + gAtu.FuHanti(0, 1)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' A sloped segment at Width 0 from the step point to the far footing edge, going
                ' from 11600 to 11300 in the example above.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt((frmMain.GetH(0) - FuKairi(1) + gAtu.FuHanti(0, 1)) * 1000)
                Width = 0
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = 0
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' The same sloped segment at Width = GetH(1)×1000.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt((frmMain.GetH(0) - FuKairi(1) + gAtu.FuHanti(0, 1)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            Else

                ' Without the step, the full-width line at the far footing edge still uses the
                ' depth FuTuke+FuHanti.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = 0
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' A single sloped segment at Width 0 from (GetH(0), FuSen) to (GetH(0)−FuKairi(1),
                ' FuTuke).
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt(frmMain.GetH(0) * 1000)
                Width = 0
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = 0
                D = CInt(gAtu.FuTuke(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet

                ' The same single sloped segment at Width = GetH(1)×1000.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "線分1" & ","c)
                High = CInt(frmMain.GetH(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuSen(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = CInt(gAtu.FuTuke(0, 1) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)

                Print(OUTFile, "0" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            End If
        End If
        ' A vertical line at High = (GetH(0)−FuKairi(1))×1000 and Width 0. These two records are
        ' written even when FuKairi(1) is 0; the line then sits at GetH(0) and starts from D 0.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = 0
        ' The starting depth follows the same rule as the side-0 joint: FuTuke+FuHanti when
        ' stepped, FuTuke when sloped, and 0 without a footing.
        If FuKairi(1) > 0.0001 Then
            If Math.Abs(gAtu.FuSen(0, 1) - gAtu.FuTuke(0, 1)) < 0.001 Then
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)
            Else
                D = CInt(gAtu.FuTuke(0, 1) * 1000)
            End If
        Else
            D = 0
        End If

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = 0
        ' Ends at the common depth (gKJotan−gKKatan)×1000, like the side-0 joint lines.
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet
        ' The same vertical line at the far edge Width = GetH(1)×1000.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        If FuKairi(1) > 0.0001 Then
            If Math.Abs(gAtu.FuSen(0, 1) - gAtu.FuTuke(0, 1)) < 0.001 Then
                D = CInt((gAtu.FuTuke(0, 1) + gAtu.FuHanti(0, 1)) * 1000)
            Else
                D = CInt(gAtu.FuTuke(0, 1) * 1000)
            End If
        Else
            D = 0
        End If
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)
        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet

        '・ハンチ
        '修正5/13
        S = "DRAW-LINE"
        ' These four records draw a rectangle at the common depth gKJotan−gKKatan. It spans High
        ' from FuKairi(0) to GetH(0)−FuKairi(1) and Width from 0 to GetH(1). When both widths are
        ' 0 its High span equals the full outline, 0 to GetH(0).
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = 0
        D = CInt((gKJotan - gKKatan) * 1000)
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = 0
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet

        ' The High-direction edge of that rectangle at Width = GetH(1)×1000.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = CInt((gKJotan - gKKatan) * 1000)
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet

        ' The Width-direction edge of that rectangle at High = FuKairi(0)×1000.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt(FuKairi(0) * 1000)
        Width = 0
        D = CInt((gKJotan - gKKatan) * 1000)
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        High = CInt(FuKairi(0) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet

        ' The Width-direction edge of that rectangle at High = (GetH(0)−FuKairi(1))×1000.
        S = "DRAW-LINE"
        Print(OUTFile, S & ","c)
        Print(OUTFile, "線分1" & ","c)
        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = 0
        D = CInt((gKJotan - gKKatan) * 1000)
        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        High = CInt((frmMain.GetH(0) - FuKairi(1)) * 1000)
        Width = CInt(frmMain.GetH(1) * 1000)
        D = CInt((gKJotan - gKKatan) * 1000)

        Print(OUTFile, CStr(High) & ","c)
        Print(OUTFile, CStr(Width) & ","c)
        Print(OUTFile, CStr(D) & ","c)

        Print(OUTFile, "0" & ","c)
        PrintLine(OUTFile, "0")  'Fillet


        'ガイド線－スパン
        S = "LAYER"
        ' All span guide records below come after this layer record, including the second loop,
        ' which writes no layer record of its own.
        STR = "ガイド線－スパン"
        Print(OUTFile, S & ","c)
        PrintLine(OUTFile, STR & ",,,,,,,,,,,,,,,,,,,")

        ' Guides are drawn at Width positions taken from gBKI0.Z. The L(0) of entry 1 is drawn
        ' once, then the L(1) of every entry. For example, RNum1=3 gives four positions and eight
        ' records. When RNum1 is below 1 the loop body never runs and no Width guides appear.
        For i = 1 To RNum1
            ' Only the first entry adds its L(0) position, so the shared boundary between
            ' consecutive entries is drawn once, from each entry's L(1).
            If i = 1 Then
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "点線1" & ","c)
                High = 0
                Width = CInt(gBKI0.Z(i).L(0) * 1000)
                D = 0

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(frmMain.GetH(0) * 1000)
                Width = CInt(gBKI0.Z(i).L(0) * 1000)
                D = 0
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                ' Guide records put "11" in the first trailing field, unlike the "0" used by the
                ' outline records.
                Print(OUTFile, "11" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            End If
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "点線1" & ","c)
            High = 0
            Width = CInt(gBKI0.Z(i).L(1) * 1000)
            D = 0

            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            High = CInt(frmMain.GetH(0) * 1000)
            Width = CInt(gBKI0.Z(i).L(1) * 1000)
            D = 0

            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            Print(OUTFile, "11" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            '両端に垂れ線
            If i = 1 Then
                ' A second record at the first position drops from D 0 to (gKJotan−gKKatan)×1000
                ' at High 0.
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "点線1" & ","c)
                High = 0
                Width = CInt(gBKI0.Z(i).L(0) * 1000)
                D = 0
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = 0
                Width = CInt(gBKI0.Z(i).L(0) * 1000)
                D = CInt((gKJotan - gKKatan) * 1000)

                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                Print(OUTFile, "11" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            End If
            '-------------
            S = "DRAW-LINE"
            ' A matching drop line at each entry's L(1) position, again at High 0.
            Print(OUTFile, S & ","c)
            Print(OUTFile, "点線1" & ","c)
            High = 0
            Width = CInt(gBKI0.Z(i).L(1) * 1000)
            D = 0

            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            High = 0
            Width = CInt(gBKI0.Z(i).L(1) * 1000)
            D = CInt((gKJotan - gKKatan) * 1000)

            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            Print(OUTFile, "11" & ","c)
            PrintLine(OUTFile, "0")  'Fillet
        Next


        'log 2010.10.27   比較対象あり No.1
        For i = 1 To RNumA
            ' The same guide pattern along High, using gTKI0.Z positions. Each position gets a
            ' line across the full Width at D 0 and a drop to the common depth at Width 0. When
            ' RNumA is below 1 nothing is written.
            If i = 1 Then
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "点線1" & ","c)
                ' Only the first entry contributes its L(0) position, as with the Width guides.
                High = CInt(gTKI0.Z(i).L(0) * 1000)
                Width = 0
                D = 0
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(gTKI0.Z(i).L(0) * 1000)
                Width = CInt(frmMain.GetH(1) * 1000)
                D = 0
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                Print(OUTFile, "11" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            End If
            S = "DRAW-LINE"
            Print(OUTFile, S & ","c)
            Print(OUTFile, "点線1" & ","c)
            High = CInt(gTKI0.Z(i).L(1) * 1000)
            Width = 0
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            High = CInt(gTKI0.Z(i).L(1) * 1000)
            Width = CInt(frmMain.GetH(1) * 1000)
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            Print(OUTFile, "11" & ","c)
            PrintLine(OUTFile, "0")  'Fillet

            '両端に垂れ線
            If i = 1 Then
                S = "DRAW-LINE"
                Print(OUTFile, S & ","c)
                Print(OUTFile, "点線1" & ","c)
                ' The drop line for the first High position, at Width 0.
                High = CInt(gTKI0.Z(i).L(0) * 1000)
                Width = 0
                D = 0
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                High = CInt(gTKI0.Z(i).L(0) * 1000)
                Width = 0
                D = CInt((gKJotan - gKKatan) * 1000)
                Print(OUTFile, CStr(High) & ","c)
                Print(OUTFile, CStr(Width) & ","c)
                Print(OUTFile, CStr(D) & ","c)
                Print(OUTFile, "11" & ","c)
                PrintLine(OUTFile, "0")  'Fillet
            End If
            '-------------

            S = "DRAW-LINE"
            ' The drop line at each entry's L(1) High position.
            Print(OUTFile, S & ","c)
            Print(OUTFile, "点線1" & ","c)
            High = CInt(gTKI0.Z(i).L(1) * 1000)
            Width = 0
            D = 0
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            High = CInt(gTKI0.Z(i).L(1) * 1000)
            Width = 0
            D = CInt((gKJotan - gKKatan) * 1000)
            Print(OUTFile, CStr(High) & ","c)
            Print(OUTFile, CStr(Width) & ","c)
            Print(OUTFile, CStr(D) & ","c)
            Print(OUTFile, "11" & ","c)
            PrintLine(OUTFile, "0")  'Fillet
        Next

        '前後壁－水平"
        no = no + 1
        ' Each helper receives the open file number, FuKairi, noU and the running counters, and
        ' writes its records into the same stream. Records therefore appear in exactly this call
        ' order, and reordering the calls reorders the file. The two integer arguments differ per
        ' call; the pairs used here are 10/14 and 9/13.
        Call CSV前後壁水平(OUTFile, 10, 14, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV前後壁水平(OUTFile, 9, 13, FuKairi, noU, no, Line_No)

        '前後壁－鉛直"
        no = no + 1
        ' The vertical wall groups use CSV前後壁鉛直 with the pairs 12/16 and 11/15.
        Call CSV前後壁鉛直(OUTFile, 12, 16, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV前後壁鉛直(OUTFile, 11, 15, FuKairi, noU, no, Line_No)
        '着色()について   -->   変更

        '前後壁－ハンチ"
        no = no + 1
        ' This section reuses CSV前後壁水平 with the pairs 18/22 and 17/21, so its output has the same
        ' record layout as the horizontal group above.
        Call CSV前後壁水平(OUTFile, 18, 22, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV前後壁水平(OUTFile, 17, 21, FuKairi, noU, no, Line_No)


        no = no + 1
        ' CSV前後壁鉛直 again, with the pairs 20/24 and 19/23.
        Call CSV前後壁鉛直(OUTFile, 20, 24, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV前後壁鉛直(OUTFile, 19, 23, FuKairi, noU, no, Line_No)


        '側壁－水平"
        no = no + 1
        ' The side wall groups use CSV側壁水平 with 2/6 and 1/5, then CSV側壁鉛直 with 4/8 and 3/7.
        Call CSV側壁水平(OUTFile, 2, 6, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV側壁水平(OUTFile, 1, 5, FuKairi, noU, no, Line_No)

        '側壁－鉛直"
        no = no + 1
        Call CSV側壁鉛直(OUTFile, 4, 8, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV側壁鉛直(OUTFile, 3, 7, FuKairi, noU, no, Line_No)

        '隔壁－水平"
        no = no + 1
        ' The partition wall groups reuse the side wall helpers with 26/30, 25/29, 28/32 and
        ' 27/31.
        Call CSV側壁水平(OUTFile, 26, 30, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV側壁水平(OUTFile, 25, 29, FuKairi, noU, no, Line_No)

        '隔壁－鉛直"
        no = no + 1
        Call CSV側壁鉛直(OUTFile, 28, 32, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV側壁鉛直(OUTFile, 27, 31, FuKairi, noU, no, Line_No)

        '底版－鉛直"
        no = no + 1
        ' The bottom slab helpers take a single index each: 52 and 51 here, then 54 and 53.
        Call CSV底版法直(OUTFile, 52, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV底版法直(OUTFile, 51, FuKairi, noU, no, Line_No)
        '底版－軸部水平"
        no = no + 1
        Call CSV底版法平(OUTFile, 54, FuKairi, noU, no, Line_No)
        no = no + 1
        Call CSV底版法平(OUTFile, 53, FuKairi, noU, no, Line_No)

        '隔壁－鉛直"
        no = no + 1
        ' Four single calls with the indices 43, 45, 44 and 46, each raising the counter by one
        ' before it.
        Call CSV法直隔壁水平(OUTFile, 43, FuKairi, noU, no, Line_No)

        '隔壁－水平"
        no = no + 1
        Call CSV法平隔壁水平(OUTFile, 45, FuKairi, noU, no, Line_No)

        '隔壁－鉛直"
        no = no + 1
        Call CSV法直隔壁鉛直(OUTFile, 44, FuKairi, noU, no, Line_No)

        '隔壁－水平"
        no = no + 1
        Call CSV法平隔壁鉛直(OUTFile, 46, FuKairi, noU, no, Line_No)

        '二次元のフーティング作図  S.62.4.1
        For i = 1 To 2
            ' Footing sides are 1 and 2, checked against FuKairi(0) and FuKairi(1). A side is
            ' drawn only when its width is at least 0.001. For example, FuKairi = {1.5, 0} calls
            ' CSVフーチング for side 1 only.
            If Not (FuKairi(i - 1) < 0.001) Then
                ' The counter is not raised before these calls, so both footing sides receive the
                ' value it holds after the last bottom-slab and partition group.
                Call CSVフーチング(OUTFile, i, FuKairi, noU, no, Line_No)
            End If
        Next

        ' End
        S = "END"
        ' The END record is written last and marks the end of the appended data.
        PrintLine(OUTFile, S)


        ' Closing releases the file number from FreeFile and flushes every appended record to
        ' disk.
        FileClose(OUTFile)

        ' The return value is always 0 for a run that reaches this line; failures before it
        ' surface as exceptions instead.
        Return 0
    End Function

End Module
