' Runs member checks and provides the shear-capacity formulas they need. Get_KJNoFromL_No sets the
' J and K loop bounds for one L_No. CheckBuzai1 walks such bounds, passes each computed value and
' its limit through Return_KSw, and folds the results into one flag; it reads module-level arrays
' and switches. The fun* and Fun* functions are standalone numeric formulas: size, steel-ratio and
' shear-span factors, concrete and stirrup shear capacities, a stirrup ratio and related
' coefficients, which callers combine, as funVcd combines funBTd, funBTp and funFvcd.
Partial Module mdl照査G

    ''' <summary>
    ''' Returns 0 if no (J, K) gave 1 or 2, 1 if any gave 1, otherwise 2; only KSw values 1 and 2
    ''' change the result. 設計Sw picks which value set is checked; L_No = 0 indexes K directly, other
    ''' L_No values map it through Get_K2.
    ''' </summary>
    Function CheckBuzai1(ByVal L_No As Integer, ByVal JEnd As Integer, ByVal KStr As Integer, ByVal KEnd As Integer, ByVal HT_Sw As Integer, ByVal KeiFlg As Integer) As Integer
        Dim K As Integer
        Dim J As Integer
        Dim KK As Integer
        Dim KSw As Integer
        Dim KSwF As Integer

        If 設計Sw = 0 Then
            If L_No = 0 Then
                For K = KStr To KEnd
                    KK = K
                    For J = 1 To JEnd
                        KSw = 0
                        KSw = Return_KSw(KSw, gKOK(1), N7(J, KK, L_No, HT_Sw), SikiiV)
                        KSw = Return_KSw(KSw, gKOK(2), B4(J, KK, L_No, HT_Sw), SikiiV)
                        ' The shear Ab check runs only above 0.0001, so a zero entry never raises
                        ' the flag.
                        If Sendan(J, KK, j_hunrui.Huncyu).Ab > 0.0001 Then KSw = Return_KSw(KSw, Hokyou(KK).As_, Sendan(J, KK, j_hunrui.Huncyu).Ab, SikiiV)
                        ' A 1 always wins: once KSwF is 1, a later 2 cannot replace it.
                        If KSw > 0 Then
                            If KSw = 1 Then
                                KSwF = KSw
                            ElseIf KSw = 2 Then
                                If KSwF <> 1 Then KSwF = KSw
                            End If
                        End If
                    Next J
                Next K
            Else
                For K = KStr To KEnd
                    KK = Get_K2(K, L_No)
                    For J = 1 To JEnd
                        ' With KeiFlg = 1 the stresses are recomputed from HKK1 and HKK2 before
                        ' being checked.
                        If KeiFlg = 1 Then Get_σ1(J, KK, L_No, HKK1(J, KK, L_No, HT_Sw), HKK2(J, KK, L_No, HT_Sw), HT_Sw)
                        KSw = Return_KSw(KSw, gKOK(1), N7(J, KK, L_No, HT_Sw), SikiiV)
                        KSw = Return_KSw(KSw, gKOK(2), B4(J, KK, L_No, HT_Sw), SikiiV)
                        ' L_No 43 to 46 add a check whose slot is L_No - 42, so L_No 45 reads
                        ' σst(3).
                        If L_No >= 43 And L_No <= 46 Then
                            If L_No = 44 Or L_No = 46 Then
                                ' For L_No 44 and 46 with NukeRSw = 1, only J = 1 is checked.
                                If J <> 1 And NukeRSw = 1 Then
                                Else
                                    get_σst1(L_No, TKR(J, KK, L_No, HT_Sw))
                                    KSw = Return_KSw(KSw, gKOK(1), σst(L_No - 42), SikiiV)
                                End If
                            Else
                                get_σst1(L_No, TKR(J, KK, L_No, HT_Sw))
                                KSw = Return_KSw(KSw, gKOK(1), σst(L_No - 42), SikiiV)
                            End If
                        End If
                        If KSw > 0 Then
                            If KSw = 1 Then
                                KSwF = KSw
                            ElseIf KSw = 2 Then
                                If KSwF <> 1 Then KSwF = KSw
                            End If
                        End If
                    Next J
                Next K
            End If
        Else
            If L_No = 0 Then
                For K = KStr To KEnd
                    KK = K
                    For J = 1 To JEnd
                        KSw = 0
                        ' These limits are ratios, so 1 is the bound, while WWW is held to
                        ' WL(L_No, HT_Sw).
                        KSw = Return_KSw(KSw, 1, HNT(J, KK, L_No, j_hunrui.Huncyu, HT_Sw), SikiiV)
                        If 係防Sw = 1 Then KSw = Return_KSw(KSw, 1, HNT(J, KK, L_No, j_hunrui.Koubou, HT_Sw), SikiiV)
                        KSw = Return_KSw(KSw, WL(L_No, HT_Sw), WWW(J, KK, L_No, HT_Sw), SikiiV)
                        ' GiGc is limited to 0.4 × FCK, e.g. FCK = 30 gives 12.
                        KSw = Return_KSw(KSw, 0.4 * FCK, GiGc(J, KK, L_No, HT_Sw), SikiiV)

                        KSw = Return_KSw(KSw, 1, Sendan(J, KK, j_hunrui.Huncyu).HNT2, SikiiV)
                        If せん断Sw <> 2 Then
                            ' When the 0.7 check on Zureseigen would return 1, the flag instead
                            ' comes from Return_KSw2, comparing Zwd with ZseSeigenti.
                            If Return_KSw(KSw, 0.7, Sendan(J, KK, j_hunrui.Zureseigen).HNT2, SikiiV) <> 1 Then KSw = Return_KSw(KSw, 0.7, Sendan(J, KK, j_hunrui.Zureseigen).HNT2, SikiiV) Else KSw = Return_KSw2(ZseSeigenti, "＜", Sendan(J, KK, j_hunrui.Zureseigen).Zwd, SikiiV, KSw)
                        End If
                        If 係防Sw = 1 Then KSw = Return_KSw(KSw, 1, Sendan(J, KK, j_hunrui.Koubou).HNT2, SikiiV)

                        If KSw > 0 Then
                            If KSw = 1 Then
                                KSwF = KSw
                            ElseIf KSw = 2 Then
                                If KSwF <> 1 Then KSwF = KSw
                            End If
                        End If
                    Next J
                Next K
            Else
                For K = KStr To KEnd
                    KK = Get_K2(K, L_No)
                    For J = 1 To JEnd
                        If KeiFlg = 1 Then
                            Get_Mud1(J, KK, L_No, HKK1(J, KK, L_No, HT_Sw), HKK2(J, KK, L_No, HT_Sw), HT_Sw)
                            Get_W1(J, KK, L_No, HKK1(J, KK, L_No, HT_Sw), HKK2(J, KK, L_No, HT_Sw), HT_Sw)
                        End If
                        ' Reset per position so a flag from one J does not carry into the next.
                        KSw = 0
                        KSw = Return_KSw(KSw, 1, HNT(J, KK, L_No, j_hunrui.Huncyu, HT_Sw), SikiiV)
                        If 係防Sw = 1 Then KSw = Return_KSw(KSw, 1, HNT(J, KK, L_No, j_hunrui.Koubou, HT_Sw), SikiiV)
                        KSw = Return_KSw(KSw, WL(L_No, HT_Sw), WWW(J, KK, L_No, HT_Sw), SikiiV)
                        KSw = Return_KSw(KSw, 0.4 * FCK, GiGc(J, KK, L_No, HT_Sw), SikiiV)
                        If L_No >= 43 And L_No <= 46 Then
                            ' Get_GNuke1 runs for every J, before the skip test below.
                            Get_GNuke1(L_No, TKR(J, KK, L_No, HT_Sw))
                            If L_No = 44 Or L_No = 46 Then
                                If J <> 1 And NukeRSw = 1 Then
                                Else
                                    KSw = Return_KSw(KSw, 1, NukeR(L_No - 42).HNT, SikiiV)
                                End If
                            Else
                                KSw = Return_KSw(KSw, 1, NukeR(L_No - 42).HNT, SikiiV)
                            End If
                        End If

                        If KSw > 0 Then
                            If KSw = 1 Then
                                KSwF = KSw
                            ElseIf KSw = 2 Then
                                If KSwF <> 1 Then KSwF = KSw
                            End If
                        End If
                    Next J
                Next K
            End If
        End If

        CheckBuzai1 = KSwF

    End Function

    ''' <summary>
    ''' Results come back through the ByRef arguments; the return value is always 0.
    ''' </summary>
    Function Get_KJNoFromL_No(ByVal L_No As Integer, ByRef JEnd As Integer, ByRef KStr As Integer, ByRef KEnd As Integer)

        If L_No = 0 Then
            JEnd = 2
            ' If neither Futype flag is 1, KStr and KEnd keep the caller's values.
            If gAtu.Futype(0, 0) = 1 And gAtu.Futype(0, 1) = 1 Then
                KStr = 1
                KEnd = 2
            ElseIf gAtu.Futype(0, 0) = 1 Then
                KStr = 1
                KEnd = 1
            ElseIf gAtu.Futype(0, 1) = 1 Then
                KStr = 2
                KEnd = 2
            End If
        Else
            If L_No < 51 Then
                ' L_No below 51 loops over MomentVN + 1 positions, the rest over 5.
                JEnd = MomentVN + 1
            Else
                JEnd = 5
            End If
            KStr = 1
            If L_No < 32 Then
                KEnd = 3
                ' These L_No values widen KEnd with RNumA: 2 gives 4, 3 or more gives 5, otherwise
                ' 3 stays; e.g. L_No = 5 with RNumA = 3 gives KEnd = 5.
                If L_No = 1 Or L_No = 2 Or L_No = 5 Or L_No = 6 Or L_No = 25 Or L_No = 26 Or L_No = 29 Or L_No = 30 Then
                    If RNumA = 2 Then KEnd = 4
                    If RNumA > 2 Then KEnd = 5
                End If
                ' Same widening, driven by RNum1.
                If L_No = 9 Or L_No = 10 Or L_No = 13 Or L_No = 14 Or L_No = 17 Or L_No = 18 Or L_No = 21 Or L_No = 22 Then
                    If RNum1 = 2 Then KEnd = 4
                    If RNum1 > 2 Then KEnd = 5
                End If
            Else
                KEnd = 3
            End If
        End If
        Get_KJNoFromL_No = 0
    End Function

    ''' <summary>
    ''' Depth factor (1000/dd)^0.25 capped at 1.5: dd = 500 gives about 1.19, dd = 100 gives 1.78
    ''' and is capped to 1.5.
    ''' </summary>
    Function funBTd(dd As Double) As Double
        ' Negative depth gives 0; dd = 0 divides to infinity and ends at the 1.5 cap.
        If dd < 0 Then
            funBTd = 0
        Else
            funBTd = (1000 / dd) ^ 0.25
        End If
        If funBTd > 1.5 Then funBTd = 1.5
    End Function

    ''' <summary>
    ''' With pw = 0.01 both forms give 1; either result is capped at 1.5.
    ''' </summary>
    Function funBTp(pw As Double, Optional ByVal BSw As Integer = 0) As Double
        'Sw=0:道示Ⅲｰ4.2.4,Sw=1:BXマニュアル（対斜め引張鉄筋）
        If BSw = 0 Then
            funBTp = (100 * pw) ^ (1 / 3)
        Else
            funBTp = (1 + Math.Sqrt(100 * pw)) / 2
        End If
        If funBTp > 1.5 Then funBTp = 1.5
    End Function

    ''' <summary>
    ''' Shear-span factor 5/(1 + (a/d)²): a/d = 1 gives 2.5; a depth at or below 0.00001 gives 0
    ''' instead of dividing.
    ''' </summary>
    Function funBTa(ByVal a As Double, d As Double) As Double
        funBTa = 0
        If d > 0.00001 Then
            funBTa = 5 / (1 + (a / d) ^ 2)
        End If
    End Function

    Function funFvcd(ByVal fcd As Double) As Double
        ' Cube-root strength term, e.g. fcd = 27 gives 0.6.
        funFvcd = 0.2 * fcd ^ (1 / 3)
    End Function

    Function funFdd(ByVal Fcd As Double) As Double
        ' Square-root strength term, e.g. fcd = 25 gives 0.95.
        funFdd = 0.19 * Math.Sqrt(Fcd)
    End Function

    Function funVcd(ByVal BTd As Double, ByVal BTp As Double, Fvcd As Double, bw As Double, dd As Double, ByVal Gb As Double) As Double
        funVcd = BTd * BTp * Fvcd * bw * dd / Gb
    End Function

    ''' <summary>
    ''' Same product as funVcd with the BTa factor added.
    ''' </summary>
    Function funVdd通常(ByVal BTd As Double, ByVal BTp As Double, ByVal BTa As Double, Fdd As Double, bw As Double, dd As Double, ByVal Gb As Double) As Double
        funVdd通常 = BTd * BTp * BTa * Fdd * bw * dd / Gb
    End Function

    ''' <summary>
    ''' BTw is added to BTd before multiplying, and Alfa scales the product.
    ''' </summary>
    Function funVdd補強筋あり(ByVal BTd As Double, ByVal BTw As Double, ByVal BTp As Double, ByVal BTa As Double, ByVal Alfa As Double, Fdd As Double, bw As Double, dd As Double, ByVal Gb As Double) As Double
        funVdd補強筋あり = (BTd + BTw) * BTp * BTa * Alfa * Fdd * bw * dd / Gb
    End Function

    Function funfwyd(ByVal fcd As Double) As Double
        ' Grows as 25 × fcd up to 800: fcd = 30 gives 750, fcd = 40 gives 800.
        funfwyd = Math.Min(fcd * 25, 800)
    End Function

    Function funVsd(ByVal Aw As Double, ByVal Fwyd As Double, ByVal αs As Double, ByVal S As Double, ByVal Z As Double, ByVal γb_S As Double) As Double
        ' The constant converts degrees to radians; αs = 90 makes sin + cos equal 1, and αs = 45
        ' makes it about 1.414.
        funVsd = Aw * Fwyd * (Math.Sin(αs * 0.017453292519943278) + Math.Cos(αs * 0.017453292519943278)) / S * Z / γb_S
    End Function

    Function funPw補強筋(ByVal Aw As Double, bw As Double, ByVal Ss As Double, Optional ZeroSw As Integer = 0) As Double
        ' A near-zero width or spacing gives 0 rather than dividing by it.
        If bw < 0.0001 Or Ss < 0.0001 Then
            funPw補強筋 = 0
        Else
            funPw補強筋 = Aw / bw / Ss
        End If
        ' With ZeroSw = 1, ratios below 0.002 count as 0: Aw = 200, bw = 500, Ss = 250 gives
        ' 0.0016, so 0.
        If ZeroSw = 1 Then
            If funPw補強筋 < 0.002 Then funPw補強筋 = 0
        End If
    End Function


    Function FunBtw(ByVal pw As Double, ByVal a As Double, d As Double, fcd As Double) As Double
        ' pw = 0.01, a/d = 1.75, fcd = 16 gives 4.2 × 1 × 1 / 4 = 1.05; a/d below 0.75 is clamped
        ' to 0.
        FunBtw = 4.2 * (100 * pw) ^ (1 / 3) * (a / d - 3 / 4) / Math.Sqrt(fcd)
        If FunBtw < 0 Then
            FunBtw = 0
        End If
    End Function

    ''' <summary>
    ''' The untyped parameters make this late-bound; d is divided by 1000, and the result is capped
    ''' at 1 above but not below.
    ''' </summary>
    Function FunDFai(ByVal Av, d, Pwb) As Double
        Dim WDFai As Double
        WDFai = -0.17 + 0.3 * (Av / (d / 1000)) + 0.33 / Pwb
        If WDFai > 1 Then WDFai = 1
        FunDFai = WDFai
    End Function

    Function FunAlfa(Optional ByVal r_d As Double = 0.1) As Double
        ' r_d = 0.05 gives exactly 1; the default 0.1 gives about 1.143.
        FunAlfa = (1 + 3.33 * r_d) / 1.1665
    End Function

    Function FunZwpd(ByVal Vd As Double, ByVal kr As Double, Vcd As Double, ByVal S As Double, ByVal Aw As Double, ByVal Alfa As Double, ByVal Z As Double) As Double
        ' Alfa here is an angle in degrees; the last ratio is 1 whenever Vd + Vcd is nonzero. Vd =
        ' 100, kr = 1, Vcd = 40, S = 150, Aw = 400, Z = 900, Alfa = 90 gives 60000 × 150 / 360000
        ' = 25.
        FunZwpd = ((Vd * 1000 - kr * Vcd * 1000) * S / (Aw * Z * (Math.Sin(Alfa * 0.017453292519943278) + Math.Cos(Alfa * 0.017453292519943278))) * ((Vd * 1000 + Vcd * 1000) / (Vd * 1000 + Vcd * 1000)))
    End Function

End Module
