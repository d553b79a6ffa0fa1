' Writes the fatigue-check part of a calculation report as text lines to an already open file
' number. Each block starts with a "$0" line that names a .pfm template. It is followed by lines
' that begin with a two-digit field code and a formatted value, and by "$H" lines; the field codes
' must match the slots of that template. Put_NiSFu reports shear fatigue life for one SendanH
' entry, Put_NiMFu reports stresses and moment fatigue life for one footing, and Put_HMFu
' tabulates that footing's moments and shears. All three only read module-level arrays filled
' elsewhere; callers pick the footing with Sw and the shear entry with J and K.
Partial Module mdl疲労

    ''' <summary>
    ''' Writes the shear fatigue block for SendanH(J, K): first the concrete-only capacity and its
    ''' life Ni1, then, when HoSw is not 0, the check with shear reinforcement and its life Ni2.
    ''' PdtFno must be an open file number. KSa is sized 0 to 2, so a K outside that range fails
    ''' once a life at or below 2,000,000 is reached.
    ''' </summary>
    Public Function Put_NiSFu(PdtFno As Integer, J As Integer, K As Integer)
        Dim Sa As Integer = 0
        Dim Keta1 As Double
        Dim Ni1 As Double
        Dim FuniΣ As String
        Dim KSa(2) As Object

        PrintLine(PdtFno, "$0  L4.pfm")
        PrintLine(PdtFno, "01     コンクリート断面のみとした場合")
        ' せん断Sw 0 or 2 selects the βn/fvcd/Vcd wording and values, and any other value selects
        ' βa/fdd/Vdd. The same test is repeated three times so that labels and numbers stay in
        ' step.
        If せん断Sw = 0 Or せん断Sw = 2 Then
            PrintLine(PdtFno, "03       Vcd = βd･βp･βn･fvcd･bw･d/γb")
        Else
            PrintLine(PdtFno, "03       Vdd = βd･βp･βa･fdd･bw･d/γb")
        End If
        PrintLine(PdtFno, "$H  Hirou08F.pfm")
        PrintLine(PdtFno, "$0  Hirou08F.pfm")
        If せん断Sw = 0 Or せん断Sw = 2 Then
            PrintLine(PdtFno, "70  βn")
            PrintLine(PdtFno, "71  fvcd")
            PrintLine(PdtFno, "72  Vcd")
        Else
            PrintLine(PdtFno, "70  βa")
            PrintLine(PdtFno, "71  fdd")
            PrintLine(PdtFno, "72  Vdd")
        End If

        PrintLine(PdtFno, "01  " & Format_DP(9, 7, SendanH(J, K).PW))
        PrintLine(PdtFno, "02  " & Format_DP(7, 5, SendanH(J, K).Bd))
        PrintLine(PdtFno, "03  " & Format_DP(7, 5, SendanH(J, K).Bp))
        If せん断Sw = 0 Or せん断Sw = 2 Then
            PrintLine(PdtFno, "04  " & Format_DP(4, 2, SendanH(J, K).Bn))
            PrintLine(PdtFno, "05  " & Format_DP(6, 3, SendanH(J, K).Fvcd))
        Else
            PrintLine(PdtFno, "04  " & Format_DP(7, 5, SendanH(J, K).Ba))
            PrintLine(PdtFno, "05  " & Format_DP(6, 3, SendanH(J, K).Fdd))
        End If
        ' Field 06 is the constant 1000 printed with no decimals.
        PrintLine(PdtFno, "06  " & Format_DP(4, 0, 1000))
        ' Sa is always 0 here, so YKA is read at index J + 2 with a last index of 0.
        PrintLine(PdtFno, "07  " & Format_DP(5, 1, YKA(J + 2, K, 0, Sa)))
        PrintLine(PdtFno, "08  " & Format_DP(4, 2, SendanH(J, K).Gb_C))
        ' Field 09 prints the Vcd member in both branches; only the label written to field 72
        ' changes.
        PrintLine(PdtFno, "09  " & Format_DP(8, KetaMSw, SendanH(J, K).Vcd))
        PrintLine(PdtFno, "$H")

        PrintLine(PdtFno, "$0  L1.pfm")
        PrintLine(PdtFno, "$0  Hirou09F-1.pfm")
        ' VMSw 1 picks the Mj波の山M caption, and any other value picks Mj波の谷M.
        If SendanH(J, K).VMSw = 1 Then
            PrintLine(PdtFno, "01  " & Mj波の山M)
        Else
            PrintLine(PdtFno, "01  " & Mj波の谷M)
        End If
        PrintLine(PdtFno, "05  " & Format_DP(8, KetaMSw, SendanH(J, K).VMax))
        PrintLine(PdtFno, "$H  Hirou09F-2.pfm")
        PrintLine(PdtFno, "$0  Hirou09F-2.pfm")
        PrintLine(PdtFno, "02  " & Format_DP(8, KetaMSw, SendanH(J, K).Vcd))
        PrintLine(PdtFno, "03  " & Format_DP(8, KetaMSw, SendanH(J, K).Vpd))
        PrintLine(PdtFno, "04  " & Format_DP(8, KetaMSw, SendanH(J, K).Vrd))
        ' Keta10 splits the cycle count into a mantissa in Ni1 and an exponent in Keta1. The
        ' mantissa goes through funMarume with step 0.001 and is printed with the exponent between
        ' the $U and $Z markers. A non-positive life prints dashes instead, and field 10 then gets
        ' the unset FuniΣ, which concatenates as an empty string.
        If SendanH(J, K).Ni1 > 0 Then
            Keta10(SendanH(J, K).Ni1, Ni1, Keta1)
            Ni1 = funMarume(Ni1, 0.001, 0)
            FuniΣ = "＞"
            ' The test uses the raw count, not the rounded mantissa: 1,500,000 gives "≦" and
            ' 2,000,001 gives "＞".
            If SendanH(J, K).Ni1 <= 2000000 Then
                FuniΣ = "≦"
                KSa(K) = 1
            End If
            PrintLine(PdtFno, "09  " & Format_DP(6, 3, Ni1) & "×10$U" & Keta1 & "$Z")
        Else
            PrintLine(PdtFno, "09    ----×10$U--$Z ")
        End If
        PrintLine(PdtFno, "10  " & FuniΣ)
        PrintLine(PdtFno, "$H")

        ' HoSw 0 prints only a note, and the whole reinforced check, Ni2 included, is skipped.
        If SendanH(J, K).HoSw = 0 Then
            PrintLine(PdtFno, "$0  L2.pfm")
            PrintLine(PdtFno, "01     せん断補強筋を考慮した場合の検討はせん断補強筋がないため省略する")
        Else
            PrintLine(PdtFno, "$0  L3.pfm")
            PrintLine(PdtFno, "01     せん断補強筋を考慮した場合")
            PrintLine(PdtFno, "$0  Hirou10F-1.pfm")
            PrintLine(PdtFno, "$H  Hirou10F-2.pfm")
            PrintLine(PdtFno, "$0  Hirou10F-2.pfm")
            PrintLine(PdtFno, "00  " & Format_DP(3, 1, SendanH(J, K).K2))
            PrintLine(PdtFno, "01  " & Format_DP(4, 0, SendanH(J, K).S_))
            PrintLine(PdtFno, "02  " & Format_DP(6, 1, SendanH(J, K).Aw))
            PrintLine(PdtFno, "03  " & Format_DP(6, 1, SendanH(J, K).Z))
            PrintLine(PdtFno, "04  " & Format_DP(3, 0, SendanH(J, K).αs))
            PrintLine(PdtFno, "05  " & Format_DP(8, 3, SendanH(J, K).Swrd))
            PrintLine(PdtFno, "06  " & Format_DP(8, 3, SendanH(J, K).Swpd))
            PrintLine(PdtFno, "$H")
            PrintLine(PdtFno, "$0  L1.pfm")
            PrintLine(PdtFno, "$0  Hirou11F-1.pfm")
            PrintLine(PdtFno, "$H  Hirou11F-2.pfm")
            PrintLine(PdtFno, "$0  Hirou11F-2.pfm")
            PrintLine(PdtFno, "00  " & Format_DP(3, 1, SendanH(J, K).K0))
            PrintLine(PdtFno, "01  " & Format_DP(4, 1, SendanH(J, K).Φ))
            PrintLine(PdtFno, "02  " & Format_DP(8, 4, SendanH(J, K).α))
            PrintLine(PdtFno, "03  " & Format_DP(6, 1, SendanH(J, K).Fuk))
            PrintLine(PdtFno, "04  " & Format_DP(4, 2, SendanH(J, K).Gs))
            PrintLine(PdtFno, "05  " & Format_DP(6, 1, SendanH(J, K).Fud))
            PrintLine(PdtFno, "06  " & Format_DP(4, 2, SendanH(J, K).K_))
            ' Ni2 is formatted the same way as Ni1, reusing Ni1 and Keta1 as scratch. Here KSa(K)
            ' is first reset to 0, and a non-positive Ni2 clears FuniΣ explicitly.
            If SendanH(J, K).Ni2 > 0 Then
                Keta10(SendanH(J, K).Ni2, Ni1, Keta1)
                Ni1 = funMarume(Ni1, 0.001, 0)
                FuniΣ = "＞"
                KSa(K) = 0
                If SendanH(J, K).Ni2 <= 2000000 Then
                    FuniΣ = "≦"
                    KSa(K) = 1
                End If
                PrintLine(PdtFno, "09  " & Format_DP(6, 3, Ni1) & "×10$U" & Keta1 & "$Z")
            Else
                FuniΣ = ""
                PrintLine(PdtFno, "09    ----×10$U--$Z ")
            End If
            PrintLine(PdtFno, "10  " & FuniΣ)
            PrintLine(PdtFno, "$H")
        End If


    End Function

    ''' <summary>
    ''' Writes the stress tables for the upper and lower sides of one footing, then its moment
    ''' fatigue lives. Cases 1-2 go under one template and cases 3-4 under another. Sw 0 selects
    ''' footing 1, and any other value selects footing 2.
    ''' </summary>
    Public Function Put_NiMFu(PdtFno As Integer, Sw As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim a As Integer
        Dim Fuchingu(2) As String
        Dim Keijo(2) As String
        Fuchingu(1) = "港外側フーチング"
        Fuchingu(2) = "港内側フーチング"
        Keijo(1) = "(上側)"
        Keijo(2) = "(下側)"
        ' Nen is Es/Ec passed through funMarume with step 0.1 and printed with one decimal.
        Dim Nen As Double = Marume.funMarume(Es / Ec, 0.1, 0)

        PrintLine(PdtFno, "$1  L4.pfm")
        PrintLine(PdtFno, "01   応力度の計算")
        PrintLine(PdtFno, "02       部材の応力度は複鉄筋として行う")

        If Sw = 0 Then
            j = 1
        Else
            j = 2
        End If
        ' Only element 1 of HAs, HAsD, HD and HdD is printed, while the inner loop prints elements
        ' 1 to 3 of the other arrays.
        For i = 1 To 2 'i は上側と下側
            PrintLine(PdtFno, "$0  Hirou05-1.pfm")
            PrintLine(PdtFno, "50  " & Format(Nen, "0.0"))
            PrintLine(PdtFno, "51  " & Format_DP(6, 2, Hirou(i, j).HAs(1)))
            PrintLine(PdtFno, "52  " & Format_DP(6, 2, Hirou(i, j).HAsD(1)))
            PrintLine(PdtFno, "53  " & Format_DP(5, 1, Hirou(i, j).HD(1)))
            PrintLine(PdtFno, "54  " & Format_DP(5, 1, Hirou(i, j).HdD(1)))
            PrintLine(PdtFno, "55  " & Fuchingu(j) & Keijo(i))
            PrintLine(PdtFno, "60  上側")
            PrintLine(PdtFno, "61  下側")
            PrintLine(PdtFno, "$H  Hirou05-2.pfm")
            PrintLine(PdtFno, "$0  Hirou05-2.pfm")
            PrintLine(PdtFno, "60  上側")
            PrintLine(PdtFno, "61  下側")
            ' Each of the eight quantities takes three consecutive codes, so HM uses 00-02, Hp
            ' 03-05, and so on up to HZsS at 21-23. For a = 2 the codes are 01, 04, 07, …, 22.
            For a = 1 To 3
                PrintLine(PdtFno, Format(a - 1, "00  ") & Format_DP(8, KetaMSw, Hirou(i, j).HM(a)))
                PrintLine(PdtFno, Format(a + 2, "00  ") & Format_DP(8, 6, Hirou(i, j).Hp(a)))
                PrintLine(PdtFno, Format(a + 5, "00  ") & Format_DP(8, 6, Hirou(i, j).HpD(a)))
                PrintLine(PdtFno, Format(a + 8, "00  ") & Format_DP(5, 3, Hirou(i, j).Hk(a)))
                PrintLine(PdtFno, Format(a + 11, "00  ") & Format_DP(7, 3, Hirou(i, j).HZc(a)))
                PrintLine(PdtFno, Format(a + 14, "00  ") & Format_DP(7, 3, Hirou(i, j).HZcD(a)))
                PrintLine(PdtFno, Format(a + 17, "00  ") & Format_DP(8, 3, Hirou(i, j).HZsU(a)))
                PrintLine(PdtFno, Format(a + 20, "00  ") & Format_DP(8, 3, Hirou(i, j).HZsS(a)))
            Next
            PrintLine(PdtFno, "$H")
        Next

        Dim HNifu As String
        Dim HNi1 As Double
        Dim KSaH(2) As Object
        ' Kotei and HSs come from element 3 of GmM.t and GmM.C. Sigam (FCK/HSs, step 0.1) heads
        ' the first fatigue block, and N (490/Kotei, step 1) heads the second.
        Dim Kotei As Double = GmM.t(3)
        Dim HSs As Double = GmM.C(3)
        Dim Keta As Double

        Dim Sigam As Double = Marume.funMarume(FCK / HSs, 0.1, 0)
        Dim N As Double = Marume.funMarume(490 / Kotei, 1, 0)

        PrintLine(PdtFno, "$0  L3.pfm")
        PrintLine(PdtFno, "01   モーメントに対する疲労寿命")
        PrintLine(PdtFno, "$0  Hirou06F-1.pfm")
        PrintLine(PdtFno, "00  " & Fuchingu(j))
        PrintLine(PdtFno, "50  " & Format_DP(5, 1, Sigam))
        PrintLine(PdtFno, "51  " & Format_DP(4, 1, HSs))
        PrintLine(PdtFno, "$H  Hirou06F-2.pfm")
        PrintLine(PdtFno, "$0  Hirou06F-2.pfm")
        ' Cases 1 and 2 of Hirou2(1, j) map as follows: HMax to codes 30-31, HMin to 34-35, HZrd
        ' to 01-02, HZp to 03-04, the life to 05-06, and its comparison with 2.0×10^6 to 07-08.
        For i = 1 To 2
            PrintLine(PdtFno, Format(i - 1 + 30, "00  ") & Format_DP(8, 3, Hirou2(1, j).HMax(i)))
            ' The value is right-aligned in width 10 with three decimals. A negative value is
            ' bracketed with its sign, so -1.5 prints as "  (-1.500)"; positive values and zero
            ' carry a trailing space so they line up.
            PrintLine(PdtFno, Format(i - 1 + 34, "00  ") & String.Format("{0,10:0.000 ;(-0.000);0.000 }", Hirou2(1, j).HMin(i)))
            PrintLine(PdtFno, Format(i, "00  ") & Format_DP(8, 3, Hirou2(1, j).HZrd(i)))
            PrintLine(PdtFno, Format(i + 2, "00 ") & Format_DP(8, 3, Hirou2(1, j).HZp(i)))
            ' In this loop the life is formatted without the non-positive check that cases 3-4
            ' have.
            Keta10(Hirou2(1, j).HNi(i), HNi1, Keta)
            HNi1 = Marume.funMarume(HNi1, 0.001, 0)
            HNifu = "＞"
            If Hirou2(1, j).HNi(i) <= 2000000 Then
                HNifu = "≦"
                KSaH(j) = 1
            End If
            PrintLine(PdtFno, Format(i + 4, "00  ") & Format_DP(6, 3, HNi1) & "×10$U" & Keta & "$Z")
            PrintLine(PdtFno, Format(i + 6, "00  ") & HNifu & "2.0×10$U6$Z")
        Next
        PrintLine(PdtFno, "$H")

        PrintLine(PdtFno, "$0  Hirou07F-1.pfm")
        PrintLine(PdtFno, "00  " & Fuchingu(j))
        PrintLine(PdtFno, "50  " & Format(N, "0"))
        PrintLine(PdtFno, "51  " & Format_DP(5, 2, Kotei))
        PrintLine(PdtFno, "$H  Hirou07F-2.pfm")
        PrintLine(PdtFno, "$0  Hirou07F-2.pfm")
        ' Cases 3 and 4 use their own layout: HMax at 30-31, HZrd at i - 2 = 01-02, HFai at 03-04,
        ' HALfa at i + 2 = 05-06, HZp at i + 4 = 07-08, the life at 09-10, and the comparison at
        ' 11-12.
        For i = 3 To 4
            PrintLine(PdtFno, Format(i - 3 + 30, "00  ") & Format_DP(8, 3, Hirou2(1, j).HMax(i)))
            PrintLine(PdtFno, Format(i - 3 + 34, "00  ") & String.Format("{0,10:0.000 ;(-0.000);0.000 }", Hirou2(1, j).HMin(i)))
            PrintLine(PdtFno, Format(i - 2, "00  ") & Format_DP(8, 3, Hirou2(1, j).HZrd(i)))
            PrintLine(PdtFno, Format(i + 4, "00  ") & Format_DP(7, 3, Hirou2(1, j).HZp(i)))
            PrintLine(PdtFno, Format(i, "00  ") & Format_DP(4, 1, Hirou2(1, j).HFai(i)))
            PrintLine(PdtFno, Format(i + 2, "00  ") & Format_DP(5, 3, Hirou2(1, j).HALfa(i)))
            ' A non-positive life prints dashes and is shown as "＞" 2.0×10^6.
            If Hirou2(1, j).HNi(i) > 0 Then
                Keta10(Hirou2(1, j).HNi(i), HNi1, Keta)
                HNi1 = Marume.funMarume(HNi1, 0.001, 0)
                HNifu = "＞"
                If Hirou2(1, j).HNi(i) <= 2000000 Then
                    HNifu = "≦"
                    KSaH(j) = 1
                End If
                PrintLine(PdtFno, Format(i + 6, "00  ") & Format_DP(6, 3, HNi1) & "×10$U" & Keta & "$Z")
            Else
                HNifu = "＞"
                PrintLine(PdtFno, Format(i + 6, "00  ") & "  ----×10$U--$Z ")
            End If
            PrintLine(PdtFno, Format(i + 8, "00  ") & HNifu & "2.0×10$U6$Z")
        Next
        PrintLine(PdtFno, "$H")

    End Function

    ''' <summary>
    ''' Tabulates HMFu and HSFu for i = 1 to 2 and k = 1 to 3 of footing j. Sw 0 selects footing 1
    ''' and any other value selects footing 2; only labels 1 and 2 of Fuchingu are filled.
    ''' </summary>
    Public Function Put_HMFu(PdtFno As Integer, Sw As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Fuchingu(10) As String
        Fuchingu(1) = "港外側フーチング"
        Fuchingu(2) = "港内側フーチング"
        If Sw = 0 Then
            j = 1
        Else
            j = 2
        End If

        PrintLine(PdtFno, "$0  L2.pfm")
        PrintLine(PdtFno, "01    " & Fuchingu(j))
        PrintLine(PdtFno, "$H  Hirou04F.pfm")
        PrintLine(PdtFno, "$0  Hirou04F.pfm")
        ' Code i*3 + k places HMFu at 04-06 for i = 1 and at 07-09 for i = 2, and places HSFu ten
        ' codes higher at 14-19. For example, i = 2, k = 3 gives codes 09 and 19.
        For k = 1 To 3
            For i = 1 To 2
                PrintLine(PdtFno, Format(i * 3 + k, "00  ") & Format_DP(8, KetaMSw, HMFu(i, j, k)))
                PrintLine(PdtFno, Format(10 + i * 3 + k, "00  ") & Format_DP(8, KetaMSw, HSFu(i, j, k)))
            Next
        Next
        PrintLine(PdtFno, "$H")

    End Function
End Module
