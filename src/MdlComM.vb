' Computes plate bending moments for each wall of a box-shaped body under one load case, Syu. It
' writes report directives to the open file PdtFNo and keeps the moments in shared result arrays
' for later steps. MOS walks a fixed order of sections: side floating, side internal, trunk
' internal, side wave, front floating, front internal, back internal, front wave, back wave and
' back earth pressure. Global switches and load magnitudes decide which sections run. Each running
' section gives SetLXLYS the wall index X, takes its loads from SSK(Syu), prints headings and
' calls M帳票, then copies the moments left in the shared work body A1(0) into A1X, A1Y or A1Z by
' wall X and load slot Y. Every later M帳票 call overwrites A1(0), so each section must copy it out
' before the next one starts.
Partial Module MdlComM
    ''' <summary>
    ''' Syu chooses where results go. A value of 1 stores into A1X (and A1A), 2 into A1Y (and A1B),
    ''' and any other value into A1Z (and A1C). Syu = 3 also skips the floating and wave sections
    ''' and switches the internal-load caption to the dynamic-pressure one. PdtFNo must already be a
    ''' file number open for PrintLine.
    ''' </summary>
    Public Function MOS(ByVal PdtFNo As Integer, ByVal Syu As Integer)
        Dim i As Integer, A1Sub As MoBody
        Dim C0 As Double, PH1 As Double, PH1A As Double, PH2 As Double, PH2A As Double
        Dim FN As String, LX As Double, LY As Double, SubName As String, TitleS As String
        Dim BA As MoBody, BB As MoBody
        ' A1Sub holds the second plate model's result, or a copy of the first. BA and BB keep a
        ' wave section's part-1 pair for MHikaku4. All three start initialized here, and with 四辺Sw
        ' = 1 A1Sub is never reset or refilled afterwards.
        A1Sub.ini() : BA.ini() : BB.ini()

        Dim X As Integer, Y As Integer
        ' jyo records whether the first page-layout line has been written yet. The first floating
        ' or internal section that prints writes "$0  L1.pfm", and each later one writes "$1
        ' L1.pfm". The wave and earth sections neither read nor change it.
        Dim jyo As Integer
        Dim j As Integer
        jyo = 0

        '１． 側面浮

        If Syu <> 3 And gkntFnl.Fu = 1 Then
            ' Floating runs only when gkntFnl.Fu = 1 and Syu is not 3. Here i is the model
            ' selector passed to M帳票: it is 1 for every single-model run and 4 for the run titled
            ' 四辺固定 in the wave and earth sections.
            i = 1
            ' X selects the wall and is handed to SetLXLYS together with LX and LY before M帳票, so
            ' the spans match that wall. Y is the result slot: 0 for floating, 1 internal, 2 and 3
            ' wave, 4 and 5 earth pressure.
            X = 0 : Call SetLXLYS(LX, LY, X) : Y = 0 : FN = "浮:浮遊時"
            ' Only the PS component of SSK(Syu).FU is used, and M帳票 receives 0 as its first load
            ' value below.
            PH1 = SSK(Syu).FU.PS
            ' 設計Sw = 0 gives a "$M2" heading and any other value gives "$M3". Every heading in MOS
            ' follows this rule except the earth-pressure one.
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(X) & " 浮遊時")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(X) & " 浮遊時")
            End If
            If jyo = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm") : jyo = 1
            Else
                PrintLine(PdtFNo, "$1  L1.pfm")
            End If
            ' M帳票 receives the report file, the model selector, the spans, two load values and the
            ' caption. Its moments are read back from A1(0) right after the call.
            Call M帳票(PdtFNo, i, LX, LY, 0#, PH1, FN)

            If Syu = 1 Then
                ' The side floating result also fills wall slot 3, so the trunk-line wall gets the
                ' same floating moments without a separate calculation. Every other Syu lands in
                ' A1Y here, because this section never runs for Syu = 3.
                A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0)) : A1X(3, 0, Y).Clone(A1(0)) : A1X(3, 1, Y).Clone(A1(0))
            Else
                A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0)) : A1Y(3, 0, Y).Clone(A1(0)) : A1Y(3, 1, Y).Clone(A1(0))
            End If
            ' Single-model sections pass A1(0) twice and a final 0 to MoCsvOut. The wave and earth
            ' sections pass A1Sub as the second body and 1.
            Call MoCsvOut(i, "側-浮", A1(0), A1(0), Syu, 0)

        End If

        '２． 側面内

        i = 1
        ' Side internal load runs for every Syu. Only the caption depends on Syu; the loads always
        ' come from SSK(Syu).U(X).
        X = 0 : Call SetLXLYS(LX, LY, X) : Y = 1
        If Syu <> 3 Then FN = "内:完成後－内から" Else FN = "動:動水圧－内から"
        ' Both internal loads are negated before use. For example, a stored PU of 2.5 reaches M帳票
        ' as C0 = -2.5.
        C0 = -SSK(Syu).U(X).PU : PH1 = -SSK(Syu).U(X).PS
        ' The section prints nothing and stores nothing when both loads are within 1e-7 of zero.
        ' For example, PU = 0 and PS = 5e-8 leave the Y = 1 slots exactly as they were, and
        ' MoCsvOut is not called.
        If Math.Abs(C0) > 0.0000001 Or Math.Abs(PH1) > 0.0000001 Then
            If 設計Sw = 0 Then
                ' When Get_SokuType(1) is 2 or more, the heading gains H3Name(0). This separates
                ' it from the trunk-wall section below, which uses H3Name(1).
                If Get_SokuType(1) <= 1 Then
                    PrintLine(PdtFNo, "$M2 " & H1Name(X) & " 内部荷重")
                Else
                    PrintLine(PdtFNo, "$M2 " & H1Name(X) & H3Name(0) & " 内部荷重")
                End If
            Else
                If Get_SokuType(1) <= 1 Then
                    PrintLine(PdtFNo, "$M3 " & H1Name(X) & " 内部荷重")
                Else
                    PrintLine(PdtFNo, "$M3 " & H1Name(X) & H3Name(0) & " 内部荷重")
                End If
            End If
            If jyo = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm") : jyo = 1
            Else
                PrintLine(PdtFNo, "$1  L1.pfm")
            End If
            ' C0 and PH1 are passed in that order, the opposite of the floating call, which uses 0
            ' and the PS value.
            Call M帳票(PdtFNo, i, LX, LY, C0, PH1, FN)

            ' Every branch also copies the side result into wall slot 3. Section 3 below
            ' overwrites both wall-3 Y = 1 entries whenever it runs and its loads are not
            ' negligible.
            If Syu = 1 Then
                A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0)) : A1X(3, 0, Y).Clone(A1(0)) : A1X(3, 1, Y).Clone(A1(0))
            ElseIf Syu = 2 Then
                A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0)) : A1Y(3, 0, Y).Clone(A1(0)) : A1Y(3, 1, Y).Clone(A1(0))
            Else
                ' For Syu other than 1 and 2 only, Mo(2) of column 4 is copied from column 1, and
                ' column 5 from column 3, for rows 1 to MomentVN + 1 before storing. The Syu 1 and
                ' 2 branches store A1(0) without this copy.
                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                Next
                A1Z(X, 0, Y).Clone(A1(0)) : A1Z(X, 1, Y).Clone(A1(0)) : A1Z(3, 0, Y).Clone(A1(0)) : A1Z(3, 1, Y).Clone(A1(0))
            End If
            Call MoCsvOut(i, "側(堤頭)内", A1(0), A1(0), Syu, 0)
        End If

        ' This section runs only when Get_SokuType(1) is 2 or more. It repeats the internal-load
        ' steps for wall 3, using that wall's spans and negated U loads.
        If Get_SokuType(1) >= 2 Then  '２連以上の場合
            '３． 離岸堤（幹線）
            i = 1
            X = 3 : Call SetLXLYS(LX, LY, X) : Y = 1
            If Syu <> 3 Then FN = "内:完成後－内から" Else FN = "動:動水圧－内から"
            C0 = -SSK(Syu).U(X).PU : PH1 = -SSK(Syu).U(X).PS
            ' This uses the same 1e-7 tolerance as section 2. If both wall-3 loads are negligible,
            ' the wall-3 slots keep the side-wall copy written above.
            If Math.Abs(C0) > 0.0000001 Or Math.Abs(PH1) > 0.0000001 Then
                If 設計Sw = 0 Then
                    PrintLine(PdtFNo, "$M2 " & H1Name(X) & H3Name(1) & " 内部荷重")
                Else
                    PrintLine(PdtFNo, "$M3 " & H1Name(X) & H3Name(1) & " 内部荷重")
                End If
                If jyo = 0 Then
                    PrintLine(PdtFNo, "$0  L1.pfm") : jyo = 1
                Else
                    PrintLine(PdtFNo, "$1  L1.pfm")
                End If
                Call M帳票(PdtFNo, i, LX, LY, C0, PH1, FN)
                ' Unlike section 2, only wall 3's own entries are written here.
                If Syu = 1 Then
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                ElseIf Syu = 2 Then
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                Else
                    For j = 1 To MomentVN + 1
                        A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    Next
                    A1Z(X, 0, Y).Clone(A1(0)) : A1Z(X, 1, Y).Clone(A1(0))
                End If
                ' The label "側堤幹内" separates this output from the side-wall "側(堤頭)内" output.
                Call MoCsvOut(i, "側堤幹内", A1(0), A1(0), Syu, 0)
            End If
        End If

        '４． 側面波制御工

        If 係防Sw = 2 And 函Sw = 1 And Syu <> 3 Then

            ' Side wave pressure needs 係防Sw = 2 and 函Sw = 1 and never runs for Syu = 3. It handles
            ' up to two load parts, H1 then H2, each through up to two plate models.
            i = 1
            X = 0 : Call SetLXLYS(LX, LY, X)
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(X) & H3Name(0) & " 波圧")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(X) & H3Name(0) & " 波圧")
            End If
            Y = 2 : FN = "外:完成後－外から"
            ' H1 values feed part 1. H2 values are read here only to decide whether part 1 gets a
            ' numbered caption.
            PH1 = SSK(Syu).H1(X).PU : PH1A = SSK(Syu).H1(X).PS
            PH2 = SSK(Syu).H2(X).PU : PH2A = SSK(Syu).H2(X).PS

            ' Part 1 runs when either H1 value is larger than 1e-4 in size, a looser tolerance
            ' than the 1e-7 used for internal loads. Otherwise only the "too small" note is
            ' printed and no slot is written.
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                ' The caption その１ with ZoS(Syu*2-1) appears only when part 2 will also run. For
                ' Syu = 2 this is ZoS(3), and part 2 uses ZoS(4).
                If Math.Abs(PH2) > 0.0001 Or Math.Abs(PH2A) > 0.0001 Then
                    SubName = "     その１(" & ZoS(Syu * 2 - 1) & ")"
                Else
                    SubName = ""
                End If
                ' 四辺Sw selects the plate models. A value of 1 runs only i = 1; 2 and 3 run i = 1
                ' and then i = 4 and compare the two; 4 and 5 run only i = 4. Within each group,
                ' the values differ only in the layout file and the explanation lines printed.
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L6.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    ' Each model block prints its layout line and title line before M帳票 is called,
                    ' so the title precedes that model's table.
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                ' The second model runs for 四辺Sw 2 to 5 and always uses i = 4.
                If 四辺Sw > 1 Then
                    i = 4
                    ' The reset means that for 四辺Sw 4 and 5, where no i = 1 run happened, A1Sub
                    ' holds an empty body rather than an older result. For 2 and 3 it then takes a
                    ' copy of the i = 1 result before the i = 4 run overwrites A1(0).
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "03        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                ' MHikaku runs only when both models were computed. It receives the i = 4 result
                ' in A1(0) and the i = 1 result in A1Sub.
                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)
                ' The same Mo(2) column copy, 4 from 1 and 5 from 3, is applied to both bodies so
                ' the stored copies carry it.
                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2) : A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next

                ' A1A(9) and A1A(10), or A1B for Syu 2, keep this side part-1 pair. The front and
                ' back wave sections write the same indices in their part 2, so the last section
                ' to run decides what they hold. Slot Y = 2 takes A1(0), and slot 3 takes A1Sub.
                If Syu = 1 Then
                    A1A(9).Clone(A1(0)) : A1A(10).Clone(A1Sub)
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, 3).Clone(A1Sub) : A1X(X, 1, 3).Clone(A1Sub)
                Else
                    A1B(9).Clone(A1(0)) : A1B(10).Clone(A1Sub)
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, 3).Clone(A1Sub) : A1Y(X, 1, 3).Clone(A1Sub)
                End If
            Else
                ' With part 1 skipped, A1(0) and A1Sub keep whatever earlier sections left in
                ' them.
                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01          波高が小さいため考慮しない")
            End If

            ' Resetting i means MoCsvOut below receives 4 only when part 2 ran an i = 4 model. If
            ' part 2 is skipped it receives 1, even when part 1 used i = 4.
            i = 1
            ' BA and BB take a copy of the part-1 results before part 2 recomputes A1(0) and
            ' A1Sub, and MHikaku4 receives both pairs. When part 1 was skipped, they are reset.
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                BA.Clone(A1(0)) : BB.Clone(A1Sub)
            Else
                BA.ini() : BB.ini()
            End If
            SubName = "    " & H1Name(0) & H3Name(0) & " 波圧"
            FN = "外:完成後－外から"
            ' PH1 and PH1A are reused for the H2 loads, so the test below decides part 2 on the H2
            ' values alone.
            PH1 = SSK(Syu).H2(X).PU : PH1A = SSK(Syu).H2(X).PS
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                ' Part 2 always gets its numbered caption, because the part-1 caption was chosen
                ' on the assumption that this part runs.
                SubName = "     その２(" & ZoS(Syu * 2) & ")"
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L6.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                ' This model selection and the printed lines repeat part 1 exactly, now with the
                ' H2 loads.
                If 四辺Sw > 1 Then
                    i = 4
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "03        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                ' MHikaku4 runs whenever part 2 runs, for every 四辺Sw. It gets the part-2 pair
                ' first and the part-1 pair BA and BB after. When part 1 was skipped, BA and BB
                ' are empty bodies.
                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)
                Call MHikaku4(PdtFNo, 1, A1(0), A1Sub, BA, BB, 2)
                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2) : A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next

                ' Part 2 writes the same Y = 2 and slot 3 entries as part 1. When both parts run,
                ' the stored slots hold the results as left by MHikaku4 and the column copy.
                If Syu = 1 Then
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, 3).Clone(A1Sub) : A1X(X, 1, 3).Clone(A1Sub)
                Else
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, 3).Clone(A1Sub) : A1Y(X, 1, 3).Clone(A1Sub)
                End If
            End If
            ' This call runs whether or not either part ran, and passes A1(0) and A1Sub as they
            ' stand at this point.
            Call MoCsvOut(i, "側堤頭波", A1(0), A1Sub, Syu, 1)
        End If


        '５． 前面浮

        If Syu <> 3 And gkntFnl.Fu = 1 Then
            ' Front floating mirrors section 1 with X = 1, but its heading uses H1Name(4) instead
            ' of H1Name(X).
            i = 1
            X = 1 : Call SetLXLYS(LX, LY, X) : Y = 0 : FN = "浮:浮遊時"
            PH1 = SSK(Syu).FU.PS
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(4) & " 浮遊時")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(4) & " 浮遊時")
            End If
            If jyo = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm") : jyo = 1
            Else
                PrintLine(PdtFNo, "$1  L1.pfm")
            End If
            Call M帳票(PdtFNo, i, LX, LY, 0#, PH1, FN)

            If Syu = 1 Then
                ' The front result also fills wall slot 2, so the back wall's floating slot comes
                ' from the front calculation.
                A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0)) : A1X(2, 0, Y).Clone(A1(0)) : A1X(2, 1, Y).Clone(A1(0))
            Else
                A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0)) : A1Y(2, 0, Y).Clone(A1(0)) : A1Y(2, 1, Y).Clone(A1(0))
            End If
            Call MoCsvOut(i, "前後浮", A1(0), A1(0), Syu, 0)

        End If

        '６． 前面内

        i = 1
        ' Front internal load follows the side internal steps with X = 1 and the same 1e-7 skip
        ' rule.
        X = 1 : Call SetLXLYS(LX, LY, X) : Y = 1
        If Syu <> 3 Then FN = "内:完成後－内から" Else FN = "動:動水圧－内から"
        C0 = -SSK(Syu).U(X).PU : PH1 = -SSK(Syu).U(X).PS
        If Math.Abs(C0) > 0.0000001 Or Math.Abs(PH1) > 0.0000001 Then
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(X) & " 内部荷重")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(X) & " 内部荷重")
            End If
            If jyo = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm") : jyo = 1
            Else
                PrintLine(PdtFNo, "$1  L1.pfm")
            End If
            Call M帳票(PdtFNo, i, LX, LY, C0, PH1, FN)

            If Syu = 1 Then
                ' Front and back internal results go only to their own wall's slots, unlike the
                ' side section, which also fills wall 3.
                A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
            ElseIf Syu = 2 Then
                A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
            Else
                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                Next
                A1Z(X, 0, Y).Clone(A1(0)) : A1Z(X, 1, Y).Clone(A1(0))
            End If
            Call MoCsvOut(i, "前内", A1(0), A1(0), Syu, 0)
        End If


        '７． 後面内

        i = 1
        ' Back internal load repeats the front steps with X = 2.
        X = 2 : Call SetLXLYS(LX, LY, X) : Y = 1
        If Syu <> 3 Then FN = "内:完成後－内から" Else FN = "動:動水圧－内から"
        C0 = -SSK(Syu).U(X).PU : PH1 = -SSK(Syu).U(X).PS
        If Math.Abs(C0) > 0.0000001 Or Math.Abs(PH1) > 0.0000001 Then
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(X) & " 内部荷重")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(X) & " 内部荷重")
            End If
            If jyo = 0 Then
                PrintLine(PdtFNo, "$0  L1.pfm") : jyo = 1
            Else
                PrintLine(PdtFNo, "$1  L1.pfm")
            End If
            Call M帳票(PdtFNo, i, LX, LY, C0, PH1, FN)

            If Syu = 1 Then
                A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
            ElseIf Syu = 2 Then
                A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
            Else
                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                Next
                A1Z(X, 0, Y).Clone(A1(0)) : A1Z(X, 1, Y).Clone(A1(0))
            End If
            Call MoCsvOut(i, "後内", A1(0), A1(0), Syu, 0)
        End If

        '８． 前面波制御工

        If 係防Sw = 2 And Syu <> 3 Then
            ' Front wave pressure follows the side wave flow but needs only 係防Sw = 2 and Syu other
            ' than 3. Its heading uses H1Name(1) without H3Name.
            i = 1
            X = 1 : Call SetLXLYS(LX, LY, X)
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(1) & " 波圧")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(1) & " 波圧")
            End If
            Y = 2 : FN = "外:完成後－外から"
            PH1 = SSK(Syu).H1(X).PU : PH1A = SSK(Syu).H1(X).PS
            PH2 = SSK(Syu).H2(X).PU : PH2A = SSK(Syu).H2(X).PS

            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                If Math.Abs(PH2) > 0.0001 Or Math.Abs(PH2A) > 0.0001 Then
                    SubName = "     その１(" & ZoS(Syu * 2 - 1) & ")"
                Else
                    SubName = ""
                End If
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L6.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw > 1 Then
                    i = 4
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "03        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)

                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2) : A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next

                ' Front part 1 does not write A1A(9) or A1A(10); only its part 2 below does.
                If Syu = 1 Then
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, 3).Clone(A1Sub) : A1X(X, 1, 3).Clone(A1Sub)
                Else
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, 3).Clone(A1Sub) : A1Y(X, 1, 3).Clone(A1Sub)
                End If
            Else
                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01          波高が小さいため考慮しない")
            End If
            i = 1
            ' As in the side section, this snapshot is taken only when part 1 ran, so MHikaku4
            ' compares part 2 against a real or an empty part-1 pair.
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                BA.Clone(A1(0)) : BB.Clone(A1Sub)
            Else
                BA.ini() : BB.ini()
            End If
            FN = "外:完成後－外から"
            PH1 = SSK(Syu).H2(X).PU : PH1A = SSK(Syu).H2(X).PS
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                SubName = "     その２(" & ZoS(Syu * 2) & ")"
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L6.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw > 1 Then
                    i = 4
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "03        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)
                Call MHikaku4(PdtFNo, 1, A1(0), A1Sub, BA, BB, 2)
                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2) : A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next
                ' Front part 2 overwrites the A1A(9)/A1A(10) or A1B(9)/A1B(10) pair written by the
                ' side section.
                If Syu = 1 Then
                    A1A(9).Clone(A1(0)) : A1A(10).Clone(A1Sub)
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, 3).Clone(A1Sub) : A1X(X, 1, 3).Clone(A1Sub)
                Else
                    A1B(9).Clone(A1(0)) : A1B(10).Clone(A1Sub)
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, 3).Clone(A1Sub) : A1Y(X, 1, 3).Clone(A1Sub)
                End If
            End If
            ' The label "前波" and the final 1 mark a two-body wave output for the front wall.
            Call MoCsvOut(i, "前波", A1(0), A1Sub, Syu, 1)
        End If

        If 係防Sw = 2 And Syu <> 3 Then
            ' Back wave pressure repeats the front wave logic for X = 2 under the same conditions.
            ' The back earth-pressure section also uses X = 2, but stores into slots 4 and 5.
            i = 1
            X = 2 : Call SetLXLYS(LX, LY, X)
            If 設計Sw = 0 Then
                PrintLine(PdtFNo, "$M2 " & H1Name(X) & " 波圧")
            Else
                PrintLine(PdtFNo, "$M3 " & H1Name(X) & " 波圧")
            End If
            Y = 2 : FN = "外:完成後－外から"
            PH1 = SSK(Syu).H1(X).PU : PH1A = SSK(Syu).H1(X).PS
            PH2 = SSK(Syu).H2(X).PU : PH2A = SSK(Syu).H2(X).PS

            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                If Math.Abs(PH2) > 0.0001 Or Math.Abs(PH2A) > 0.0001 Then
                    SubName = "     その１(" & ZoS(Syu * 2 - 1) & ")"
                Else
                    SubName = ""
                End If
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L6.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw > 1 Then
                    i = 4
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "03        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)

                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2) : A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next

                If Syu = 1 Then
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, 3).Clone(A1Sub) : A1X(X, 1, 3).Clone(A1Sub)
                Else
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, 3).Clone(A1Sub) : A1Y(X, 1, 3).Clone(A1Sub)
                End If
            Else
                PrintLine(PdtFNo, "$1  L2.pfm")
                PrintLine(PdtFNo, "01          波高が小さいため考慮しない")
            End If
            i = 1
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                BA.Clone(A1(0)) : BB.Clone(A1Sub)
            Else
                BA.ini() : BB.ini()
            End If
            FN = "外:完成後－外から"
            PH1 = SSK(Syu).H2(X).PU : PH1A = SSK(Syu).H2(X).PS
            If Math.Abs(PH1) > 0.0001 Or Math.Abs(PH1A) > 0.0001 Then
                SubName = "     その２(" & ZoS(Syu * 2) & ")"
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L6.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "04        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "03        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw > 1 Then
                    i = 4
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "03        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01  " & SubName)
                        PrintLine(PdtFNo, "02        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)
                Call MHikaku4(PdtFNo, 1, A1(0), A1Sub, BA, BB, 2)

                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2) : A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2) : A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next

                If Syu = 1 Then
                    ' When back part 2 runs, it is the last writer of A1A(9)/A1A(10) or
                    ' A1B(9)/A1B(10).
                    A1A(9).Clone(A1(0)) : A1A(10).Clone(A1Sub)
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, 3).Clone(A1Sub) : A1X(X, 1, 3).Clone(A1Sub)
                Else
                    A1B(9).Clone(A1(0)) : A1B(10).Clone(A1Sub)
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, 3).Clone(A1Sub) : A1Y(X, 1, 3).Clone(A1Sub)
                End If
            End If
            Call MoCsvOut(i, "後波", A1(0), A1Sub, Syu, 1)
        End If


        '１０． 背面土圧
        If 係防Sw = 1 Then
            ' Back earth pressure needs 係防Sw = 1, so it never runs together with the wave
            ' sections, which need 2. Unlike them, it also runs for Syu = 3, storing into A1C and
            ' A1Z.
            i = 1
            X = 2 : Call SetLXLYS(LX, LY, X) : Y = 4 : FN = "外:完成後－外から"
            If Syu <> 3 Then
                PH1 = GP(28 + Syu * 2) : PH1A = GP(29 + Syu * 2)
            Else
                PH1 = GP(38) : PH1A = GP(39)
            End If
            ' M帳票 takes its loads from SSK(Syu).J1(X), and the same 1e-7 tolerance as for internal
            ' loads decides whether the section prints.
            PH1 = SSK(Syu).J1(X).PU : PH1A = SSK(Syu).J1(X).PS
            If Math.Abs(PH1) > 0.0000001 Or Math.Abs(PH1A) > 0.0000001 Then
                ' This heading is always "$M3", whatever 設計Sw is. No part caption line is printed,
                ' so each layout number below is one lower than in the wave sections for the same
                ' 四辺Sw; for example, 2 gives L5 here and L6 there.
                PrintLine(PdtFNo, "$M3 " & H1Name(2) & " 主働土圧")
                If 四辺Sw <= 3 Then
                    If 四辺Sw = 1 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L2.pfm")
                        PrintLine(PdtFNo, "01        三辺固定一辺自由版として計算する")
                    ElseIf 四辺Sw = 2 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L5.pfm")
                        PrintLine(PdtFNo, "01        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "02        曲げモーメントのうち､大きい方を採用する｡")
                        PrintLine(PdtFNo, "03        四辺固定版の数表は､四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (イ) 三辺固定"
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01        三辺固定一辺自由版及び四辺固定版の両方で計算し､各格子点の")
                        PrintLine(PdtFNo, "02        曲げモーメントのうち､大きい方を採用する｡")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If

                ' The second-model steps match the wave sections, with one fewer printed line per
                ' layout.
                If 四辺Sw > 1 Then
                    i = 4
                    A1Sub.ini()
                    If 四辺Sw <= 3 Then A1Sub.Clone(A1(0))

                    If 四辺Sw = 2 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 3 Then
                        TitleS = "      (ロ) 四辺固定"
                        PrintLine(PdtFNo, "$1  L1.pfm")
                    ElseIf 四辺Sw = 4 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L4.pfm")
                        PrintLine(PdtFNo, "01        四辺固定版として計算する。")
                        PrintLine(PdtFNo, "02        係数表は四等分のものを比例配分して使用する｡")
                    ElseIf 四辺Sw = 5 Then
                        TitleS = ""
                        PrintLine(PdtFNo, "$1  L3.pfm")
                        PrintLine(PdtFNo, "01        四辺固定版として計算する。")
                    End If
                    PrintLine(PdtFNo, "$0  L1.pfm")
                    PrintLine(PdtFNo, "00  " & TitleS)
                    Call M帳票(PdtFNo, i, LX, LY, PH1, PH1A, FN)
                End If


                ' MHikaku compares the two models only for 四辺Sw 2 and 3. No MHikaku4 step follows,
                ' since there is a single load part.
                If 四辺Sw = 2 Or 四辺Sw = 3 Then Call MHikaku(PdtFNo, 1, A1(0), A1Sub, 2)

                For j = 1 To MomentVN + 1
                    A1(0).V(j, 4).Mo(2) = A1(0).V(j, 1).Mo(2)
                    A1(0).V(j, 5).Mo(2) = A1(0).V(j, 3).Mo(2)
                    A1Sub.V(j, 4).Mo(2) = A1Sub.V(j, 1).Mo(2)
                    A1Sub.V(j, 5).Mo(2) = A1Sub.V(j, 3).Mo(2)
                Next

                ' A1A(11) and A1A(12), A1B for Syu 2, or A1C(2) and A1C(3) for any other Syu keep
                ' the pair. A1(0) goes to slot Y = 4 and A1Sub to slot Y + 1 = 5.
                If Syu = 1 Then
                    A1A(11).Clone(A1(0)) : A1A(12).Clone(A1Sub)
                    A1X(X, 0, Y).Clone(A1(0)) : A1X(X, 1, Y).Clone(A1(0))
                    A1X(X, 0, Y + 1).Clone(A1Sub) : A1X(X, 1, Y + 1).Clone(A1Sub)
                ElseIf Syu = 2 Then
                    A1B(11).Clone(A1(0)) : A1B(12).Clone(A1Sub)
                    A1Y(X, 0, Y).Clone(A1(0)) : A1Y(X, 1, Y).Clone(A1(0))
                    A1Y(X, 0, Y + 1).Clone(A1Sub) : A1Y(X, 1, Y + 1).Clone(A1Sub)
                Else
                    A1C(2).Clone(A1(0)) : A1C(3).Clone(A1Sub)
                    A1Z(X, 0, Y).Clone(A1(0)) : A1Z(X, 1, Y).Clone(A1(0))
                    A1Z(X, 0, Y + 1).Clone(A1Sub) : A1Z(X, 1, Y + 1).Clone(A1Sub)
                End If
            End If
            ' This call runs even when both J1 loads are negligible, passing A1(0) and A1Sub as
            ' earlier sections left them. i is 4 only if an i = 4 run happened in this section.
            Call MoCsvOut(i, "後土", A1(0), A1Sub, Syu, 1)
        End If

    End Function

End Module
