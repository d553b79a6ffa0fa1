' Writes the design-conditions part of a report to the text file K10設計条件.pdt under APP_PATH, in
' one pass from open to close. Every value comes from shared module data in mdl変数IO設計条件外力 and
' Hensu寸法潮位, so those values must be set before the call. Each entry is a layout line ("$0
' CS1.pfm"), then a label line starting "00" and a value line starting "01"; each section begins
' with a "$M" line. Switch fields decide which sections and rows are written, so the row count
' changes with the input.
Option Strict Off
Option Explicit On

Module mdl帳票1
    ''' <summary>
    ''' Declared without a return type and never assigns a result, so callers get Nothing; its only
    ''' effect is the file it writes.
    ''' </summary>
    Function 帳票1()

        Dim fnum As Integer
        Dim Mcount As Integer
        Dim Not_kasi As Integer
        Dim sm As String

        ' The number from FreeFile is used by every PrintLine below and is released only by the
        ' FileClose at the end.
        fnum = FreeFile()         ' 空いているファイル番号取得 

        ' OpenMode.Output creates the file or truncates an existing one, so each call replaces the
        ' previous report.
        FileOpen(fnum, APP_PATH & "\K10設計条件.pdt", OpenMode.Output) ' K10設計条件.pdt 書込み用IOオープン
        PrintLine(fnum, "設計条件")
        PrintLine(fnum, DateTimeforPrn2("K10設計条件.pdt"))

        ' Mcount is 0 for the first "$M" header and is raised once right after it, so "設計条件" gets
        ' "$M0" and every later section header gets "$M1".
        Mcount = 0
        ' sm is four spaces put in front of most labels to indent them; the "◎" rows near the end
        ' write their four spaces literally instead.
        sm = "    "

        PrintLine(fnum, "$M" & Mcount & " 設計条件")
        PrintLine(fnum, "$1  L1.pfm")
        Mcount += 1

        PrintLine(fnum, "$M" & Mcount & " 形状寸法")
        PrintLine(fnum, "$0  L1.pfm")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "ケーソン天端")
        ' The three-part format prints positives with "+", negatives with "-" and zero with "±",
        ' right-aligned in 9 characters: 2.5 gives "   +2.500", -1.25 gives "   -1.250" and 0
        ' gives "   ±0.000".
        PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", Hensu寸法潮位.gKJotan) & "(m)")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "ケーソン下端")
        PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", Hensu寸法潮位.gKKatan) & "(m)")


        PrintLine(fnum, "$M" & Mcount & " 潮位")
        PrintLine(fnum, "$0  L1.pfm")

        ' With 係防Sw = 1 and KeiExtendSw = 0, only R.W.L (taken from RWL(1)) and L.W.L are written.
        ' With KeiExtendSw nonzero, each tide level is followed by its R.W.L: RWL(0) after H.W.L,
        ' RWL(1) after L.W.L and RWL(2) after the optional extra level. With 係防Sw not 1, only
        ' H.W.L, L.W.L and the optional extra level are written, with no R.W.L rows.
        If mdl変数IO設計条件外力.係防Sw = 1 Then
            If mdl変数IO設計条件外力.KeiExtendSw = 0 Then

                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & "R.W.L")
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.RWL(1)) & "(m)")
                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & "L.W.L")
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.LWL) & "(m)")
            Else
                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & "H.W.L")
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.HWL) & "(m)")

                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & "R.W.L(H.W.L)")
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.RWL(0)) & "(m)")

                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & "L.W.L")
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.LWL) & "(m)")

                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & "R.W.L(L.W.L)")
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.RWL(1)) & "(m)")
                ' The extra tide row appears only when gkntFnl.XWL is exactly 1, and its label is
                ' the text stored in XWLName rather than a fixed caption.
                If mdl変数IO設計条件外力.gkntFnl.XWL = 1 Then
                    PrintLine(fnum, "$0  CS1.pfm")
                    PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.gWL.XWLName)
                    PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.XWL) & "(m)")
                    PrintLine(fnum, "$0  CS1.pfm")
                    PrintLine(fnum, "00  " & sm & "R.W.L(" & mdl変数IO設計条件外力.gWL.XWLName & ")")
                    PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.RWL(2)) & "(m)")
                End If
            End If
        Else
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "H.W.L")
            PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.HWL) & "(m)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "L.W.L")
            PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.LWL) & "(m)")
            If mdl変数IO設計条件外力.gkntFnl.XWL = 1 Then
                PrintLine(fnum, "$0  CS1.pfm")
                PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.gWL.XWLName)
                PrintLine(fnum, "01  " & String.Format("{0,9:+0.000;-0.000;±0.000}", mdl変数IO設計条件外力.gWL.XWL) & "(m)")
            End If
        End If

        PrintLine(fnum, "$M" & Mcount & " 設計波高(HD)")
        PrintLine(fnum, "$0  L1.pfm")
        ' Not_kasi is the row index into H1Name and into the second dimension of CHakou, whose
        ' first index is always 0 here. Rows 0 to 2 are always written.
        Not_kasi = 0
        PrintLine(fnum, "$0  CS1.pfm")
        ' Any 函Sw other than 0 adds the H3Name(0) suffix to the first row. The fourth row,
        ' however, needs 函Sw to equal exactly 1.
        If mdl変数IO設計条件外力.函Sw = 0 Then
            PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.H1Name(Not_kasi))
        Else
            PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.H1Name(Not_kasi) & mdl変数IO設計条件外力.H3Name(0))
        End If
        ' This format has no sign sections, so a negative height would print with a plain leading
        ' minus, such as "   -1.000".
        PrintLine(fnum, "01  " & String.Format("{0,9:0.000}", mdl変数IO設計条件外力.CHakou(0, Not_kasi)) & "(m)")

        Not_kasi = 1
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.H1Name(Not_kasi))
        PrintLine(fnum, "01  " & String.Format("{0,9:0.000}", mdl変数IO設計条件外力.CHakou(0, Not_kasi)) & "(m)")

        Not_kasi = 2
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.H1Name(Not_kasi))
        PrintLine(fnum, "01  " & String.Format("{0,9:0.000}", mdl変数IO設計条件外力.CHakou(0, Not_kasi)) & "(m)")

        If mdl変数IO設計条件外力.函Sw = 1 Then

            Not_kasi = 3
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & mdl変数IO設計条件外力.H1Name(Not_kasi) & mdl変数IO設計条件外力.H3Name(1))
            PrintLine(fnum, "01  " & String.Format("{0,9:0.000}", mdl変数IO設計条件外力.CHakou(0, Not_kasi)) & "(m)")

        End If


        PrintLine(fnum, "$M" & Mcount & " 単位体積重量")
        PrintLine(fnum, "$0  L1.pfm")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "鉄筋コンクリート")
        ' The "$U3$Z" and "$S…$Z" sequences in units and labels are written as literal text like
        ' the rest of the line.
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(1)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "ふた")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(2)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "中詰砂(空中)")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(3)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "中詰砂(水中)")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(4)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "海水")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(5)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "バラスト材１(浮遊時)")
        ' The TTJ indices are not written in order: 6, 7, 9 and 10 are written for the two ballast
        ' materials, and TTJ(8) is written last for the friction mat.
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(6)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "バラスト材１(完成後)")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(7)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "バラスト材２(浮遊時)")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(9)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "バラスト材２(完成後)")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(10)) & "(kN/m$U3$Z)")

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "摩擦増大マット")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.TTJ(8)) & "(kN/m$U3$Z)")

        ' 設計Sw = 0 writes the four allowable stresses gKOK(1) to gKOK(4). Any other value writes a
        ' material section instead, where the design strengths f'yd, fud and f'cd appear only as
        ' formula text, not as computed numbers.
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            PrintLine(fnum, "$M" & Mcount & " 許容応力度")
            PrintLine(fnum, "$0  L1.pfm")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "鉄筋の許容応力度σ$Ssa$Z")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.gKOK(1)) & "(N/mm$U2$Z)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "コンクリートの許容曲げ圧縮応力度σ$Sca$Z")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.gKOK(2)) & "(N/mm$U2$Z)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "コンクリートの許容せん断応力度τ$Sa1$Z")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.gKOK(3)) & "(N/mm$U2$Z) せん断補強筋なし")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "コンクリートの許容せん断応力度τ$Sa2$Z")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.gKOK(4)) & "(N/mm$U2$Z) せん断補強筋あり")

        Else
            PrintLine(fnum, "$M" & Mcount & " 材料")
            PrintLine(fnum, "$0  L1.pfm")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "鉄筋の引張降伏強度f'yk")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.Fyk) & "(N/mm$U2$Z)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "鉄筋の設計引張降伏強度f'yd")
            PrintLine(fnum, "01  f'yd = f'yk/γs")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "鉄筋の引張強度fuk")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.Fuk) & "(N/mm$U2$Z)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "鉄筋の設計引張強度fud")
            PrintLine(fnum, "01  fud = fuk/γs")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "鉄筋のヤング係数Es")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.Es) & "(kN/mm$U2$Z)")

            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "コンクリートの圧縮降伏強度f'ck")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.FCK) & "(N/mm$U2$Z)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "コンクリートの設計圧縮強度f'cd")
            PrintLine(fnum, "01  f'cd = f'ck/γc")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "コンクリートのヤング係数Es")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", mdl変数IO設計条件外力.Ec) & "(kN/mm$U2$Z)")
        End If

        PrintLine(fnum, "$M" & Mcount & " 配筋")
        PrintLine(fnum, "$0  L1.pfm")
        PrintLine(fnum, "$0  L1.pfm")
        PrintLine(fnum, "00  " & sm & "◎鉄筋のかぶり")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "側壁外側")
        ' Cover values are multiplied by 100 before printing with the unit "(cm)". For example,
        ' 0.07 prints as "      7.0(cm)".
        PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", Hensu寸法潮位.gKaburi.SokuSt * 100) & "(cm)")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "側壁内側")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", Hensu寸法潮位.gKaburi.SokuUt * 100) & "(cm)")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "底版下側")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", Hensu寸法潮位.gKaburi.TeiDn * 100) & "(cm)")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00  " & sm & "底版上側")
        PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", Hensu寸法潮位.gKaburi.TeiUp * 100) & "(cm)")

        ' The two footing cover rows are written when either Futype(0,0) or Futype(0,1) equals 1.
        ' VB's Or evaluates both operands, so both array elements are read either way.
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Or Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "フーチング下側")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", Hensu寸法潮位.gKaburi.FuDn * 100) & "(cm)")
            PrintLine(fnum, "$0  CS1.pfm")
            PrintLine(fnum, "00  " & sm & "フーチング上側")
            PrintLine(fnum, "01  " & String.Format("{0,9:0.0}", Hensu寸法潮位.gKaburi.FuUp * 100) & "(cm)")
        End If

        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00    ◎使用径")
        ' The range is written as D followed by Soe at index KMax, then "～D" and Soe at index
        ' KMin. Both indices come straight from the shared fields and are not checked here.
        PrintLine(fnum, "01  D" & mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMax) & "～D" & mdl変数IO設計条件外力.Soe(mdl変数IO設計条件外力.KMin))
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00    ◎鉄筋間隔")
        ' Three spacings are derived from TekPit: double, itself and half, each with one decimal.
        ' For example, TekPit = 15 gives "30.0cm又は15.0cm又は7.5cm".
        PrintLine(fnum, "01  " & Format(mdl変数IO設計条件外力.TekPit * 2, "0.0") & "cm又は" & Format(mdl変数IO設計条件外力.TekPit, "0.0") & "cm又は" & Format(mdl変数IO設計条件外力.TekPit / 2, "0.0") & "cm")
        PrintLine(fnum, "$0  CS1.pfm")
        PrintLine(fnum, "00    ◎中詰静止土圧係数K")
        ' The coefficient is printed without a unit, right-aligned to 9 characters with two
        ' decimals.
        PrintLine(fnum, "01  " & String.Format("{0,9:0.00}", mdl変数IO設計条件外力.NDK))

        ' All rows are written through fnum, so the file is complete, and the file number free for
        ' reuse, only once this close has run.
        FileClose(fnum)

    End Function
End Module
