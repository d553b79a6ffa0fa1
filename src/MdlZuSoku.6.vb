' Writes one cross-section drawing file with the extension .pzk and records its name in the
' caller's output file. HKZ first picks, from KanSw, Sw and the switches in mdl変数IO設計条件外力, which
' width, wall thicknesses and water levels to use. It then converts elevations into drawing units,
' with one vertical scale, and writes text records: L for lines, K for text (the text itself on
' the next line) and Y for the load marks. The outline, the level labels and a water-level symbol
' come first. Three load diagrams follow, each placed further right by moving MOX: the gH2/gP2
' profile, the PP1/PP2 diagram and the PH1/PH2 diagram. Hensu.gMCounter is shared state, because
' it numbers each drawing file, so every call produces a new name.
Partial Module MdlZuSoku
    ''' <summary>
    ''' KanSw selects which set of widths and thicknesses is drawn (0, 1 or anything else), and Sw
    ''' selects the water level KumiF shown on the left. PP1 and PP2 are the values for the middle
    ''' diagram, and PH1 and PH2 are the values for the right diagram.
    ''' </summary>
    Function HKZ(PdtFNo As Integer, PP1 As Double, PP2 As Double,
                 PH1 As Double, PH2 As Double, Sw As Integer, KanSw As Integer)

        Dim KMKeta As Double '勘定小数点以下桁数
        Dim KSKeta As Double '勘定小数点以下桁数
        Dim KMFormat As String '勘定小数点以下桁数形式
        Dim KSFormat As String '勘定小数点以下桁数形式
        ' Of the four values filled here, only KMFormat is read later, to format every pressure
        ' and load label written below.
        Call Set_KMKeta(KMKeta, KSKeta, KMFormat, KSFormat)

        Dim RNum2 As Integer
        ' RNum2 is only compared with 1 or 2 further down, when choosing the right wall thickness
        ' I6.
        If KanSw = 0 Or KanSw = 2 Then
            RNum2 = Hensu寸法潮位.RNumA
        Else
            RNum2 = Hensu寸法潮位.RNum1
        End If

        Dim RSz2 As Double
        ' RSz2 is the inner width that is drawn and dimensioned. For any KanSw other than 0 or 1
        ' it takes the last RSzA entry, at index RNumA - 1, so RNumA must be at least 1.
        If KanSw = 0 Then
            If mdl変数IO設計条件外力.SlitSw = 0 Then
                RSz2 = Hensu寸法潮位.RSzA(0)
            Else
                RSz2 = Hensu寸法潮位.RSzA(1)
            End If
        ElseIf KanSw = 1 Then
            RSz2 = Hensu寸法潮位.RSz1(0)
        Else
            RSz2 = Hensu寸法潮位.RSzA(Hensu寸法潮位.RNumA - 1)
        End If

        Dim KumiF As Double
        ' Sw values 3, 7, 8 and 9, and negative values, match no branch here, so KumiF stays 0 and
        ' the water-level symbol is drawn at elevation 0.
        If Sw = 0 Or Sw = 4 Then
            KumiF = mdl変数IO設計条件外力.gWL.HWL
        ElseIf Sw = 1 Or Sw = 5 Then
            KumiF = mdl変数IO設計条件外力.gWL.LWL
        ElseIf Sw = 2 Or Sw = 6 Then
            KumiF = mdl変数IO設計条件外力.gWL.XWL
        ElseIf Sw >= 10 Then
            KumiF = HensuG.Hi_Item(KanSw).SMWL
        End If

        Dim WLout As Double
        Dim WLin As Double
        ' WLin is the upper end of the gH2 range that is plotted, and the top of the pressure and
        ' load baselines. When 幅Sw is not 1, the inside water level is ignored here and the top
        ' elevation is used instead.
        If mdl変数IO設計条件外力.幅Sw = 1 Then
            WLin = mdl変数IO設計条件外力.gWL.InsideWL
        Else
            If KanSw = 0 Then
                WLin = System.Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan)
            Else
                WLin = Hensu寸法潮位.gKJotan
            End If
        End If
        ' Kgn is the mid-depth of the bottom slab, and every baseline starts there. For example,
        ' gKKatan -5.0 and Tei 1.0 give Kgn -4.5, so WLin 3.0 gives WLout 7.5.
        Dim Kgn As Double = Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5
        WLout = WLin - Kgn
        ' CalRSz2 is RSz2 capped at the effective height from gYukoH. When the cap applies, iInsH
        ' becomes 1, and this suppresses the upper PP2 label in the middle diagram.
        Dim CalRSz2 As Double = RSz2
        Dim iInsH As Integer = 0
        ' The KanSw = 0 slit case caps at the larger of TateA and TateY. All other cases cap at
        ' TateA.
        If KanSw = 0 Then
            If mdl変数IO設計条件外力.SlitSw = 0 Then
                If CalRSz2 > Hensu寸法潮位.gYukoH.TateA Then
                    CalRSz2 = Hensu寸法潮位.gYukoH.TateA
                    iInsH = 1
                End If
            Else
                If CalRSz2 > System.Math.Max(Hensu寸法潮位.gYukoH.TateA, Hensu寸法潮位.gYukoH.TateY) Then
                    CalRSz2 = System.Math.Max(Hensu寸法潮位.gYukoH.TateA, Hensu寸法潮位.gYukoH.TateY)
                    iInsH = 1
                End If
            End If
        ElseIf KanSw = 1 Then
            If CalRSz2 > Hensu寸法潮位.gYukoH.TateA Then
                CalRSz2 = Hensu寸法潮位.gYukoH.TateA
                iInsH = 1
            End If
        Else
            If CalRSz2 > Hensu寸法潮位.gYukoH.TateA Then
                CalRSz2 = Hensu寸法潮位.gYukoH.TateA
                iInsH = 1
            End If
        End If


        Dim FileName123 As String
        ' The name is built from the current counter before the counter is incremented below, so
        ' this call's file and the reference written to PdtFNo carry the same number.
        FileName123 = "K側Soto" & Format(Hensu.gMCounter, "0") & ".pzk"
        PrintLine(PdtFNo, "$0                   " & FileName123)


        Dim X01 As Integer
        Dim Y01 As Integer
        Dim X02 As Integer
        Dim Y02 As Integer
        ' MOX and MOY are the origin at the top-left of the section. Y grows downward: the section
        ' top is at MOY and its bottom is at MOY plus the larger height.
        Dim MOX As Integer = 500
        Dim MOY As Integer = 500
        ' ssf multiplies every length and offset, so changing it rescales the whole drawing. Its
        ' value of 1 leaves the sizes as written.
        Dim ssf As Double = 1 / 1
        Dim M_Space = " "
        Dim LMT As String
        Dim LMS As String
        Dim iKanu As Integer
        ' iKanu is the text height for every K record that uses LMT. Captions use 1.5 times this
        ' value.
        iKanu = CInt(gZM * ssf)
        Dim DefF As Integer
        DefF = FreeFile()
        FileOpen(DefF, APP_PATH & "\" & FileName123, OpenMode.Output)
        PrintLine(DefF, FileName123 & "  β版")
        PrintLine(DefF, "46 25")
        ' Incrementing here, after the file is opened, gives the next call a new file name.
        Hensu.gMCounter += 1
        ' ZYDan is the gap between a drawn edge and the start of a level tick.
        Dim ZYDan As Integer = CInt(10 / 1 * ssf)
        Dim WYScale As Double
        ' The vertical scale fits the larger of the structure height and three times the width
        ' into about 1500 units. For example, height 10 and RSz2 2 give 3 × 2 = 6 < 10, so WYScale
        ' = 1500 / 10 = 150. funMarume reduces this to a 0.001 step.
        If Hensu寸法潮位.gKJotan - Hensu寸法潮位.gKKatan > RSz2 * 3 Then
            WYScale = funMarume(1500 / (Hensu寸法潮位.gKJotan - Hensu寸法潮位.gKKatan), 0.001, 0)
        Else
            WYScale = funMarume(1500 / (RSz2 * 3), 0.001, 0)
        End If
        ' All the I-values below are elevations or thicknesses converted to drawing units with
        ' WYScale. I12 is the inner width.
        Dim I12 As Integer = CInt(RSz2 * WYScale * ssf)
        Dim I1 As Integer = CInt((Hensu寸法潮位.gKJotan - Hensu寸法潮位.gKKatan) * WYScale * ssf)
        Dim I2 As Integer = CInt((Hensu寸法潮位.gUsedYJotan - Hensu寸法潮位.gKKatan) * WYScale * ssf)
        ' Only KanSw = 0 can have a second top at gUsedYJotan. Otherwise both tops coincide, and
        ' Max(I1, I2) is simply I1.
        If KanSw <> 0 Then
            I2 = I1
        End If
        Dim I3 As Integer = CInt((Hensu寸法潮位.gKJotan - Hensu寸法潮位.gUsedYJotan) * WYScale * ssf)
        Dim I4 As Integer
        If (I3 < 0.0001) Or KanSw <> 0 Then
            I4 = 0
        Else
            I4 = 0
        End If
        ' I5 is the left wall thickness. It defaults to Mae and is overridden per KanSw and
        ' SlitSw.
        Dim I5 As Integer = CInt(Hensu寸法潮位.gAtu.Mae * WYScale * ssf)
        If KanSw = 0 And mdl変数IO設計条件外力.SlitSw = 1 Then
            I5 = CInt(Hensu寸法潮位.gAtu.KouY * WYScale * ssf)
        ElseIf KanSw = 1 Then
            I5 = CInt(Hensu寸法潮位.gAtu.Soku * WYScale * ssf)
        ElseIf KanSw = 2 Then
            I5 = CInt(Hensu寸法潮位.gAtu.Kou * WYScale * ssf)
        End If
        Dim I6 As Integer
        ' I6 is the right wall thickness. The RNum2 test chooses between the KanSw-specific
        ' thickness and Kaku.
        If KanSw = 0 Then
            If mdl変数IO設計条件外力.SlitSw = 0 Then
                If RNum2 = 1 Then
                    I6 = CInt(Hensu寸法潮位.gAtu.Kou * WYScale * ssf)
                Else
                    I6 = CInt(Hensu寸法潮位.gAtu.Kaku * WYScale * ssf)
                End If
            Else
                If RNum2 = 2 Then
                    I6 = CInt(Hensu寸法潮位.gAtu.Kou * WYScale * ssf)
                Else
                    I6 = CInt(Hensu寸法潮位.gAtu.Kaku * WYScale * ssf)
                End If
            End If
        ElseIf KanSw = 1 Then
            If RNum2 = 1 Then
                I6 = CInt(Hensu寸法潮位.gAtu.Soku * WYScale * ssf)
            Else
                I6 = CInt(Hensu寸法潮位.gAtu.Kaku * WYScale * ssf)
            End If
        ElseIf KanSw = 2 Then
            If RNum2 = 1 Then
                I6 = CInt(Hensu寸法潮位.gAtu.Mae * WYScale * ssf)
            Else
                I6 = CInt(Hensu寸法潮位.gAtu.Kaku * WYScale * ssf)
            End If
        End If

        Dim I7 As Integer = CInt(Hensu寸法潮位.gAtu.Tei * WYScale * ssf)
        Dim I8 As Integer = CInt(Hensu寸法潮位.gAtu.Hanti * WYScale * ssf)
        Dim I9 As Integer
        '幅決める浚渫屋
        If KanSw = 0 Then
            ' I9 is the depth of the inside water level below the drawn top, measured from the
            ' higher top when KanSw = 0.
            I9 = CInt((System.Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan) - mdl変数IO設計条件外力.gWL.InsideWL) * WYScale * ssf)
        Else
            I9 = CInt((Hensu寸法潮位.gKJotan - mdl変数IO設計条件外力.gWL.InsideWL) * WYScale * ssf)
        End If
        ' I10 offsets a second horizontal line above the I9 line by the Futa thickness.
        Dim I10 As Integer = CInt(Hensu寸法潮位.gAtu.Futa * WYScale * ssf)
        ' I11 is both the horizontal and the vertical extent of the 45-degree line drawn from the
        ' inner left face at I9.
        Dim I11 As Integer = CInt(CalRSz2 * WYScale * ssf)
        Dim I13 As Integer
        If KanSw = 0 Then
            ' I13 is the depth of KumiF below the top. The water-level symbol on the left is drawn
            ' at this depth.
            I13 = CInt((System.Math.Max(Hensu寸法潮位.gKJotan, Hensu寸法潮位.gUsedYJotan) - KumiF) * WYScale * ssf)
        Else
            I13 = CInt((Hensu寸法潮位.gKJotan - KumiF) * WYScale * ssf)
        End If

        X01 = MOX
        Y01 = MOY
        X02 = MOX
        ' The left outer face runs from the top down to the bottom of the section.
        Y02 = MOY + System.Math.Max(I1, I2)
        '左側
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX
        Y01 = MOY
        ' X02 still holds MOX from the previous line, so the top edge spans only the left wall
        ' thickness I5.
        X01 = MOX + I5
        Y02 = MOY
        '上側
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5
        ' With MOX and MOY both 500, this gives the top edge. The inner left face then stops where
        ' the corner diagonal of size I8 begins, above the bottom slab I7.
        Y01 = MOX
        X02 = MOX + I5
        Y02 = MOY + System.Math.Max(I1, I2) - I8 - I7
        '左目地
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5
        Y01 = MOY + System.Math.Max(I1, I2) - I8 - I7
        ' This is a diagonal corner segment I8 wide and I8 high, joining the inner left face to
        ' the inner floor.
        X02 = MOX + I5 + I8
        Y02 = MOY + System.Math.Max(I1, I2) - I7
        '上下目地
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5 + I8
        Y01 = MOY + System.Math.Max(I1, I2) - I7
        ' The inner floor runs between the two corner segments, so its length is I12 - 2 × I8.
        X02 = MOX + I5 + I12 - I8
        Y02 = MOY + System.Math.Max(I1, I2) - I7
        '底面
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5 + I12 - I8
        Y01 = MOY + System.Math.Max(I1, I2) - I7
        X02 = MOX + I5 + I12
        Y02 = MOY + System.Math.Max(I1, I2) - I7 - I8
        '上下目地
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5 + I12
        Y01 = MOY + System.Math.Max(I1, I2) - I7 - I8
        X02 = MOX + I5 + I12
        ' The inner right face goes up to the gKJotan top, which is below MOY when gUsedYJotan is
        ' higher.
        Y02 = MOY + System.Math.Max(I1, I2) - I1
        '右目地
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5 + I12
        Y01 = MOY + System.Math.Max(I1, I2) - I1
        X02 = MOX + I5 + I12 + I6
        Y02 = MOY + System.Math.Max(I1, I2) - I1
        '上目地
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5 + I12 + I6
        Y01 = MOY + System.Math.Max(I1, I2) - I1
        X02 = MOX + I5 + I12 + I6
        ' The right outer face closes the wall back down to the section bottom.
        Y02 = MOY + System.Math.Max(I1, I2)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5
        ' Both interior horizontals span the inner width: this one I10 above the inside water
        ' level, the next one at it.
        Y01 = MOY + I9 - I10
        X02 = MOX + I5 + I12
        Y02 = MOY + I9 - I10
        '矢板
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5
        Y01 = MOY + I9
        X02 = MOX + I5 + I12
        Y02 = MOY + I9
        '掘削
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX + I5
        Y01 = MOY + I9
        X02 = MOX + I5 + I11
        ' The line drops I11 while moving I11 right, so its lower end marks the level InsideWL -
        ' CalRSz2 that is labelled later.
        Y02 = MOY + I9 + I11
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX
        ' The mid-slab line across the full width is the only L record here whose first flag is 1.
        ' Its level, Kgn, is the base of all three diagrams.
        Y01 = MOY + System.Math.Max(I1, I2) - I7 / 2
        X02 = MOX + I5 + I12 + I6
        Y02 = MOY + System.Math.Max(I1, I2) - I7 / 2
        'I001
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "1" & " " & "1")
        X01 = MOX
        Y01 = MOY + System.Math.Max(I1, I2)
        X02 = MOX + I5 + I12 + I6
        Y02 = MOY + System.Math.Max(I1, I2)
        'KBen for OutLine
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        '***********************************************
        Dim LMX As Integer
        Dim LMD As Integer
        Dim LMM As String
        LMX = 0
        ' The dimension text is RSz2 rounded to 3 decimals, not the capped CalRSz2.
        Dim iSai As Integer = 3
        ' With equal tops the dimension sits along MOY. Otherwise the upper Y is given as the
        ' dimension line, and both levels are passed as the trailing point pair with a final
        ' argument of 2.
        If I1 = I2 Then
            X01 = MOX + I5
            Y01 = MOY
            X02 = MOX + I5 + I12
            Y02 = MOY
            LMM = Format(funMarume(RSz2, 0.001, 0), "0.000")
            DrawSunpo_pzk(DefF, X01, Y01, X02, Y02, -9999999, LMM, LMX, LMD, iSai, 1, 0, 2, 0, 0, 0, 0, 0)
        Else
            X01 = MOX + I5
            Y01 = MOY
            X02 = MOX + I5 + I12
            Y02 = MOY + System.Math.Max(I1, I2) - I1
            LMM = Format(funMarume(RSz2, 0.001, 0), "0.000")
            DrawSunpo_pzk(DefF, X01, System.Math.Min(Y01, Y02), X02, System.Math.Min(Y01, Y02), -9999999, LMM, LMX, LMD, iSai, 1, 0, 2, X01, System.Math.Max(Y01, Y02), X02, System.Math.Max(Y01, Y02), 2)
        End If

        ' With I2 > I1 (gUsedYJotan above gKJotan), both tops are labelled: gUsedYJotan at MOY and
        ' gKJotan lower. Otherwise only gKJotan is labelled, at MOY.
        If I2 > I1 Then
            X01 = MOX + I5 + I12 + I6 + ZYDan
            Y01 = MOY
            X02 = CInt(X01 + 200 * ssf)
            Y02 = Y01
            PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
            ' LMT is set in both branches of this test, and every later K record reuses it as its
            ' size and flag tail.
            LMT = M_Space & Format(iKanu, "0") & M_Space & Format(iKanu, "0") & " " & "0" & " " & "3"
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            ' Each level label is FugouD's prefix for the value followed by the absolute value
            ' with 3 decimals. For example, -4.5 is written as FugouD(-4.5) & "4.500".
            LMS = FugouD(Hensu寸法潮位.gUsedYJotan) & Format(System.Math.Abs(Hensu寸法潮位.gUsedYJotan), "0.000")
            PrintLine(DefF, LMS)

            X01 = MOX + I5 + I12 + I6 + ZYDan
            Y01 = MOY + System.Math.Max(I2, I1) - I1
            X02 = CInt(X01 + 200 * ssf)
            Y02 = Y01
            PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
            LMT = M_Space & Format(iKanu, "0") & M_Space & Format(iKanu, "0") & " " & "0" & " " & "3"
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            LMS = FugouD(Hensu寸法潮位.gKJotan) & Format(System.Math.Abs(Hensu寸法潮位.gKJotan), "0.000")
            PrintLine(DefF, LMS)
        Else
            X01 = MOX + I5 + I12 + I6 + ZYDan
            Y01 = MOY
            X02 = CInt(X01 + 200 * ssf)
            Y02 = Y01
            PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
            LMT = M_Space & Format(iKanu, "0") & M_Space & Format(iKanu, "0") & " " & "0" & " " & "3"
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            LMS = FugouD(Hensu寸法潮位.gKJotan) & Format(System.Math.Abs(Hensu寸法潮位.gKJotan), "0.000")
            PrintLine(DefF, LMS)
        End If
        X01 = MOX + I5 + I12 + I6 + ZYDan
        Y01 = MOY + I9
        X02 = CInt(X01 + 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        ' This label is moved down by 1.1 × iKanu so it sits below its tick rather than on it. The
        ' section-bottom label gets the same shift.
        Y01 = Y01 + iKanu + iKanu * 0.1
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(mdl変数IO設計条件外力.gWL.InsideWL) & Format(System.Math.Abs(mdl変数IO設計条件外力.gWL.InsideWL), "0.000")
        PrintLine(DefF, LMS)

        X01 = MOX + I5 + I12 + I6 + ZYDan
        Y01 = MOY + I9 + I11
        X02 = CInt(X01 + 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        ' The label shows InsideWL - CalRSz2, so it follows the capped width rather than RSz2.
        LMS = FugouD(mdl変数IO設計条件外力.gWL.InsideWL - CalRSz2) & Format(System.Math.Abs(mdl変数IO設計条件外力.gWL.InsideWL - CalRSz2), "0.000")
        PrintLine(DefF, LMS)

        X01 = MOX + I5 + I12 + I6 + ZYDan
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        X02 = CInt(X01 + 200 * ssf)
        Y02 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        ' The mid-slab tick is labelled with the same value as Kgn.
        LMS = FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5) & Format(System.Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5), "0.000")
        PrintLine(DefF, LMS)

        X01 = MOX + I5 + I12 + I6 + ZYDan
        Y01 = MOY + System.Math.Max(I1, I2)
        X02 = CInt(X01 + 200 * ssf)
        Y02 = MOY + System.Math.Max(I1, I2)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        Y01 = Y01 + iKanu + iKanu * 0.1
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(Hensu寸法潮位.gKKatan) & Format(System.Math.Abs(Hensu寸法潮位.gKKatan), "0.000")
        PrintLine(DefF, LMS)

        ' Only a label is written here, with no tick. It sits 175 units left of the gap, beside
        ' the symbol drawn next.
        X01 = MOX - ZYDan
        Y01 = MOY + I13
        X02 = CInt(X01 - 200 * ssf)
        Y02 = Y01
        X01 = CInt(X01 - 175 * ssf)
        Y01 = Y02
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(KumiF) & Format(System.Math.Abs(KumiF), "0.000")
        PrintLine(DefF, LMS)
        '吹き出し
        X01 = MOX - ZYDan
        Y01 = MOY + I13
        ' The symbol is a 300-unit line at the KumiF depth. An inverted triangle has its apex on
        ' that line at MOX - 250 and a base 25 above, running from MOX - 275 to MOX - 225. Below
        ' the line are three shortening strokes 100, 70 and 50 long, 10 units apart.
        X02 = CInt(X01 - 300 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = CInt(MOX - 250 * ssf)
        Y01 = MOY + I13
        X02 = CInt(X01 - 25 * ssf)
        Y02 = CInt(Y01 - 25 * ssf)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        ' X02 and Y02 still hold the left base corner, so this draws the 50-unit base of the
        ' triangle.
        X01 = CInt(X02 + 50 * ssf)
        Y01 = Y02
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X02 = CInt(MOX - 250 * ssf)
        Y02 = MOY + I13
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = CInt(MOX - 300 * ssf)
        Y01 = CInt(MOY + I13 + 10 * ssf)
        X02 = CInt(X01 + 100 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = CInt(MOX - 285 * ssf)
        Y01 = CInt(MOY + I13 + 20 * ssf)
        X02 = CInt(X01 + 70 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = CInt(MOX - 275 * ssf)
        Y01 = CInt(MOY + I13 + 30 * ssf)
        X02 = CInt(X01 + 50 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        '水圧
        Dim MaxPS1 As Double = 0
        Dim KK1 As Integer
        For KK1 = 0 To 9
            If HensuForm.gH2(KK1) <= WLin And HensuForm.gH2(KK1) >= Kgn Then
                If HensuForm.gP2(KK1) > MaxPS1 Then MaxPS1 = HensuForm.gP2(KK1)
            End If
        Next

        ' PSHi converts pressures into horizontal drawing lengths, while WYScale handles heights.
        ' lWLin is the height of the left and right baselines, from mid-slab up to WLin.
        Dim lPP1 As Integer = CInt(PP1 * PSHi * ssf)
        Dim lPP2 As Integer = CInt(PP2 * PSHi * ssf)
        Dim lMaxPS1 As Integer = CInt(MaxPS1 * PSHi * ssf)
        Dim lWLin As Integer = CInt(WLout * WYScale * ssf)

        ' MOX becomes the baseline of the next diagram. It is placed 300 units past the right wall
        ' plus the longest pressure, because that diagram grows leftward. For example, 500 + 50 +
        ' 300 + 50 + 300 = 1200 before adding lMaxPS1.
        MOX = CInt(MOX + I5 + I12 + I6 + 300 * ssf)
        MOX = CInt(MOX + lMaxPS1)
        '水平方向距離
        X01 = CInt(MOX - iKanu * 1.5 * 2)
        Y01 = CInt(MOY + System.Math.Max(I1, I2) + 300 * ssf) 'Soto
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(iKanu * 1.5, "0") & M_Space & Format(iKanu * 1.5, "0") & " " & "0" & " " & "3")
        PrintLine(DefF, "波圧")
        X01 = MOX
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        X02 = X01
        Y02 = CInt(Y01 - lWLin)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")

        Dim DanFlag As Integer = 0
        ' The in-range gH2/gP2 entries are joined in array order, so the entries must be ordered
        ' by height for the outline to be a single profile.
        For KK1 = 0 To 9
            If HensuForm.gH2(KK1) <= WLin And HensuForm.gH2(KK1) >= Kgn Then
                If DanFlag = 0 Then
                    DanFlag = 1
                    X01 = CInt(MOX - HensuForm.gP2(KK1) * PSHi * ssf)
                    ' The Y value is the WLin level plus the depth below WLin. So gH2 = WLin lands
                    ' on the top of the baseline, and gH2 = Kgn lands on the mid-slab level.
                    Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin + (WLin - HensuForm.gH2(KK1)) * WYScale * ssf)
                    X02 = MOX
                    Y02 = Y01
                    ' Values of 0.0001 or less get no Y record and no label, but they still serve
                    ' as a corner of the outline.
                    If HensuForm.gP2(KK1) > 0.0001 Then
                        PrintLine(DefF, "Y " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
                        X01 = CInt(X01 + iKanu * 0.5)
                        Y01 = Y02
                        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
                        PrintLine(DefF, Format(HensuForm.gP2(KK1), KMFormat))
                    End If
                    ' X01 was moved to the label position, so it is reset to the pressure point
                    ' for the next segment to start from.
                    X01 = CInt(MOX - HensuForm.gP2(KK1) * PSHi * ssf)
                Else
                    X02 = CInt(MOX - HensuForm.gP2(KK1) * PSHi * ssf)
                    Y02 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin + (WLin - HensuForm.gH2(KK1)) * WYScale * ssf)
                    PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
                    If HensuForm.gP2(KK1) > 0.0001 Then
                        X01 = MOX
                        Y01 = Y02
                        ' The Y record runs from the pressure point to the baseline, as in the
                        ' first branch, so all of them point the same way.
                        PrintLine(DefF, "Y " & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
                        X01 = CInt(X02 + iKanu * 0.5)
                        Y01 = Y02
                        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
                        PrintLine(DefF, Format(HensuForm.gP2(KK1), KMFormat))
                    End If
                    ' The current point becomes the start of the next segment, whether or not a
                    ' label moved X01.
                    X01 = X02
                    Y01 = Y02
                End If
            End If
        Next
        ' The middle diagram grows rightward from its baseline, so a fixed 400-unit step is enough
        ' to clear the previous baseline.
        MOX = CInt(MOX + 400 * ssf)
        X01 = CInt(MOX - iKanu * 1.5 * 2)
        Y01 = CInt(MOY + System.Math.Max(I1, I2) + 300 * ssf) 'Soto
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(iKanu * 1.5, "0") & M_Space & Format(iKanu * 1.5, "0") & " " & "0" & " " & "3")
        PrintLine(DefF, "内部土圧")
        X01 = MOX
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        X02 = X01
        ' This baseline stops at the inside water level I9, not at lWLin.
        Y02 = CInt(MOY + I9)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = MOX
        Y01 = CInt(MOY + I9)
        ' PP1 is plotted at the inside water level. When PP1 is 0 or less, nothing is drawn here,
        ' and the slope below starts at or left of the baseline.
        If PP1 > 0 Then
            X01 = CInt(MOX + lPP1)
            X02 = MOX
            Y02 = Y01
            PrintLine(DefF, "Y " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
            X01 = CInt(MOX + iKanu * 0.5)
            Y01 = CInt(MOY + I9)
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            PrintLine(DefF, Format(PP1, KMFormat))
        End If
        ' PP2 is drawn as a slope from PP1 at I9 down to PP2 at I9 + I11, and then held constant
        ' down to mid-slab. Two PP2 Y records are written, at the top and the bottom of that
        ' constant part.
        If PP2 > 0 Then
            X01 = CInt(MOX + lPP1)
            Y01 = CInt(MOY + I9)
            X02 = CInt(MOX + lPP2)
            Y02 = CInt(MOY + I9 + I11)
            PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
            X01 = X02
            Y01 = CInt(MOY + I9 + I11)
            X02 = MOX
            Y02 = Y01
            PrintLine(DefF, "Y " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
            ' When the width was capped, the upper PP2 label is skipped and only the mid-slab one
            ' remains.
            If iInsH = 0 Then
                X01 = CInt(MOX + iKanu * 0.5)
                Y01 = CInt(MOY + I9 + I11)
                PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
                PrintLine(DefF, Format(PP2, KMFormat))
            End If
            X01 = CInt(MOX + lPP2)
            Y01 = CInt(MOY + I9 + I11)
            X02 = X01
            Y02 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
            PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
            X01 = CInt(MOX + lPP2)
            Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
            X02 = MOX
            Y02 = Y01
            PrintLine(DefF, "Y " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
            X01 = CInt(MOX + iKanu * 0.5)
            Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 + 1.1 * iKanu)
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            PrintLine(DefF, Format(PP2, KMFormat))
        End If

        ' Left ticks for this diagram label the same three levels as the section: the inside water
        ' level, InsideWL - CalRSz2 and Kgn. Each label is placed at the far end of its tick.
        X01 = MOX - ZYDan
        Y01 = CInt(MOY + I9)
        X02 = CInt(X01 - 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = X02
        Y01 = Y02
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(mdl変数IO設計条件外力.gWL.InsideWL) & Format(System.Math.Abs(mdl変数IO設計条件外力.gWL.InsideWL), "0.000")
        PrintLine(DefF, LMS)
        X01 = MOX - ZYDan
        Y01 = CInt(MOY + I9 + I11)
        X02 = CInt(X01 - 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = X02
        Y01 = Y02
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(mdl変数IO設計条件外力.gWL.InsideWL - CalRSz2) & Format(System.Math.Abs(mdl変数IO設計条件外力.gWL.InsideWL - CalRSz2), "0.000")
        PrintLine(DefF, LMS)
        X01 = MOX - ZYDan
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        X02 = CInt(X01 - 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        X01 = X02
        Y01 = Y02
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5) & Format(System.Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5), "0.000")
        PrintLine(DefF, LMS)
        Dim HSub5 As Double
        Dim iPSub5 As Integer
        Dim HSub6 As Double
        Dim iPSub6 As Integer

        HSub5 = PH1
        iPSub5 = CInt(PH1 * PSHi * ssf)
        ' 壁換算Sw selects the lower value: PH1 for 1, PH2 for 2 or 3. Any other value leaves HSub6
        ' and iPSub6 at 0.
        If mdl変数IO設計条件外力.壁換算Sw = 1 Then
            HSub6 = PH1
            iPSub6 = CInt(PH1 * PSHi * ssf)
        ElseIf mdl変数IO設計条件外力.壁換算Sw = 2 Or mdl変数IO設計条件外力.壁換算Sw = 3 Then
            HSub6 = PH2
            iPSub6 = CInt(PH2 * PSHi * ssf)
        End If

        ' The offset uses lPP2 even when PP2 was not drawn.
        MOX = CInt(MOX + lPP2 + 350 * ssf)
        Dim lHSub5 As Integer
        ' The larger value is added so that the leftward diagram clears the previous one. For
        ' example, PH1 20, PH2 30 and 壁換算Sw 2 give lHSub5 = iPSub6.
        If HSub5 > HSub6 Then '壁換算High Landの方で採用
            lHSub5 = iPSub5
        Else
            lHSub5 = iPSub6
        End If
        MOX = MOX + lHSub5
        X01 = CInt(MOX - iKanu * 1.5 * 2)
        Y01 = CInt(MOY + System.Math.Max(I1, I2) + 300 * ssf)
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(iKanu * 1.5, "0") & M_Space & Format(iKanu * 1.5, "0") & " " & "0" & " " & "3")
        PrintLine(DefF, "設計荷重")
        X01 = MOX
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        X02 = X01
        Y02 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        ' HSub5 is plotted at the top of the baseline, the WLin level, and HSub6 at mid-slab.
        ' Labels for both are 4 × iKanu left of the baseline.
        If HSub5 > 0 Then
            X01 = CInt(MOX - iPSub5)
            Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin)
            X02 = MOX
            Y02 = Y01
            PrintLine(DefF, "Y " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
            X01 = CInt(MOX - iKanu * 4)
            Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin)
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            PrintLine(DefF, Format(HSub5, KMFormat))
        End If
        If HSub6 > 0 Then
            X01 = CInt(MOX - iPSub6)
            Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
            X02 = MOX
            Y02 = Y01
            PrintLine(DefF, "Y " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & M_Space & Format(25 * ssf, "0") & M_Space & Format(25 * ssf, "0") & " " & "1")
            X01 = CInt(MOX - iKanu * 4)
            Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 + 1.1 * iKanu)
            PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
            PrintLine(DefF, Format(HSub6, KMFormat))
        End If
        ' The slanted edge joins the two load points. It is written even when either value is 0,
        ' and then it touches the baseline.
        X01 = CInt(MOX - iPSub5)
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin)
        X02 = CInt(MOX - iPSub6)
        Y02 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        ' Right-hand ticks label the diagram's top as Kgn + U(9) and its bottom as Kgn. Their text
        ' starts at the tick's near end.
        X01 = CInt(MOX + ZYDan)
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2 - lWLin)
        X02 = CInt(X01 + 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5 + U(9)) & Format(System.Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5 + U(9)), "0.000")
        PrintLine(DefF, LMS)
        X01 = MOX + ZYDan
        Y01 = CInt(MOY + System.Math.Max(I1, I2) - I7 / 2)
        X02 = CInt(X01 + 200 * ssf)
        Y02 = Y01
        PrintLine(DefF, "L " & Format(X01, "0") & M_Space & Format(Y01, "0") & M_Space & Format(X02, "0") & M_Space & Format(Y02, "0") & " " & "0" & " " & "1")
        PrintLine(DefF, "K " & Format(X01, "0") & M_Space & Format(Y01, "0") & LMT)
        LMS = FugouD(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5) & Format(System.Math.Abs(Hensu寸法潮位.gKKatan + Hensu寸法潮位.gAtu.Tei * 0.5), "0.000")
        PrintLine(DefF, LMS)
        ' The drawing file is closed here. PdtFNo stays open for the caller.
        FileClose(DefF)
    End Function
End Module
