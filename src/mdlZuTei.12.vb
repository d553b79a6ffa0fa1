' Writes the load-diagram display files for the base slab. Each function opens a new .pzk file
' under APP_PATH, writes a header and caption records, and draws the slab outline with 底外形図. It
' then stacks one or more load diagrams below the outline with 底荷図, reading load distributions
' from module-level arrays such as gTKI01–gTKI09, gPFTKI1 and gPTKI. Each function also appends a
' "$0" line naming its file to the caller's open report stream PdtFN, which the caller must open
' beforehand and close afterwards. All four functions share the same vertical layout: wY0 grows by
' each diagram's downward extent, a gap, and its upward extent.
Partial Module mdlZuTei

    '****************************************************************************************************
    '*  Subroutine  :   Public Function KeiΔR_View(ByVal LSw As Integer, ByVal DLSw As Integer, 
    '*                                                  ByVal JKSw As Integer, ByVal PdtFN As Integer) 
    '*  Content     :   表示用データファイル作成
    '*      KDRXXX.pzk
    '****************************************************************************************************
    Public Function KeiΔR_View(ByVal LSw As Integer, ByVal DLSw As Integer, _
                                        ByVal JKSw As Integer, ByVal PdtFN As Integer)

        ' Writes the base-reaction (ΔR) combination lines into PdtFN, then builds the KDR display
        ' file with four stacked diagrams: calm reaction, wave reaction, the R'-R change, and ΔR.
        ' LSw, DLSw and JKSw select the caption, the gHanK entry and the file name.
        Dim strT As String
        Dim KFileName As String
        Dim PrnFileNo As Integer

        Dim wY0 As Integer
        Dim wi As Integer

        Dim index As Integer
        Dim Name2(2) As String
        Dim Name3(2) As String
        Dim Name5(1) As String

        Dim PTKI As HensuC.TKIBody
        Dim KSL As Double

        Dim DumFlag As Integer

        ' wi is the left x origin and wY0 the running y baseline. KSL is a scale multiplier, fixed
        ' at 1 here, so every "* KSL" leaves values unchanged.
        wi = 500
        wY0 = 1000
        KSL = 1

        wi = wi * KSL
        wY0 = wY0 * KSL

        ' When 設計Sw is 0 both prefixes are empty; Name2(0) is never filled, so LSw 0 adds no
        ' prefix in either case.
        If 設計Sw = 0 Then
            Name2(1) = ""
            Name2(2) = ""
        Else
            Name2(1) = "断面破壊 "
            Name2(2) = "使用性 "
        End If

        Name3(0) = "H.W.L"
        Name3(1) = "L.W.L"
        Name3(2) = gWL.XWLName

        ' Only the slot that JKSw will index is filled, so Name5(JKSw) on the caption line always
        ' reads the string set here.
        If JKSw = 0 Then
            Name5(0) = "上載なし"
        Else
            Name5(1) = "上載あり"
        End If

        ' Example: 設計Sw 1, LSw 2, DLSw 1, JKSw 1 gives "使用性 引波時 L.W.L 上載あり".
        strT = Name2(LSw) + "引波時 " + Name3(DLSw) + " " + Name5(JKSw)

        PrintLine(PdtFN, "$1  L4.pfm")
        PrintLine(PdtFN, "01    " + strT)
        PrintLine(PdtFN, "02    荷重の組み合わせ(底版反力)")

        PrintLine(PdtFN, "$0  完底4.pfm")
        PrintLine(PdtFN, "10  波浪時 R '")
        If 係防Sw = 1 Then
            PrintLine(PdtFN, "00  海側")
            PrintLine(PdtFN, "01  陸側")
        Else
            PrintLine(PdtFN, "00  港外側")
            PrintLine(PdtFN, "01  港内側")
        End If

        ' gHanK rows are grouped five per DLSw, so DLSw 1 and LSw 2 read row 7, column JKSw.
        index = 5 * DLSw + LSw

        ' When Muki is 1 the Min value goes into slot 02 and Max into slot 03; any other Muki
        ' swaps them.
        If gHanK(index, JKSw).Muki = 1 Then
            PrintLine(PdtFN, "02  " + Format_DP(7, KetaKSw, gHanK(index, JKSw).Min))
            PrintLine(PdtFN, "03  " + Format_DP(7, KetaKSw, gHanK(index, JKSw).Max))
        Else
            PrintLine(PdtFN, "02  " + Format_DP(7, KetaKSw, gHanK(index, JKSw).Max))
            PrintLine(PdtFN, "03  " + Format_DP(7, KetaKSw, gHanK(index, JKSw).Min))
        End If

        PrintLine(PdtFN, "04  " + Format_DP(7, 3, gHanK(index, JKSw).Haba))
        ' The equivalent uniform/triangular breakdown is written only when gTKI05.Flag is above
        ' -1. PTKI is first positioned by SetIti from gTKI0/gBKI0, then takes gTKI05's values
        ' before Tei換算 writes to PdtFN.
        If gTKI05.Flag > -1 Then
            PTKI.SetIti(gTKI0, gBKI0, DumFlag)
            PTKI.Clone(gTKI05)
            PrintLine(PdtFN, "$0  L1.pfm")
            PrintLine(PdtFN, "00      ΔＲの不規則な形状を等分布荷重および三角形分布荷重に換算する")
            Tei換算(PTKI, gTKI05.Flag, PdtFN, DumFlag)
        End If

        ' The three switches become digits without leading zeros. LSw 1, DLSw 2, JKSw 1 gives
        ' "KDR121.pzk"; LSw 0, DLSw 0, JKSw 1 gives "KDR1.pzk".
        KFileName = "KDR" + Format(LSw * 100 + DLSw * 10 + JKSw, "0") + ".pzk"
        PrintLine(PdtFN, "$0                   " + KFileName)

        ' FreeFile picks an unused file number, and OpenMode.Output replaces any existing file of
        ' the same name in APP_PATH.
        PrnFileNo = FreeFile()
        FileOpen(PrnFileNo, APP_PATH + "\" + KFileName, OpenMode.Output)
        PrintLine(PrnFileNo, KFileName + "  β版")
        PrintLine(PrnFileNo, "46 46")

        Dim kH As Double
        ' kH is 3000 divided by g底全(DumFlag), passed through funMarume. The outline and every
        ' diagram below receive the same kH, so they share one horizontal scale.
        kH = funMarume(3000 / g底全(DumFlag), 0.001, 0)

        Dim strF As String
        strF = " "

        Dim PSX As Integer
        Dim PSY As Integer

        PSX = 100
        PSY = 300
        PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                  + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                  + strF + Format(100 * KSL, "0") + " 0 3")

        PrintLine(PrnFileNo, "荷重図")

        底外形図(PrnFileNo, wi, wY0, KSL, kH, DumFlag)

        ' Each diagram's baseline sits below the previous drawing. The step adds the previous
        ' diagram's Max*PTHi, the next one's |Min|*PTHi and a fixed gap. Results are stored back
        ' into the Integer wY0.
        wY0 = wY0 + 400 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, gTKI01, " 静穏時", "底版反力", "   Ｒ ", "", DumFlag)

        ' Example: with gTKI01.Max 20 and PTHi 10, the wave diagram sits 200 + 400 = 600 below the
        ' calm one.
        wY0 = wY0 + gTKI01.Max * PTHi * KSL + 400 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, gTKI04, " 波浪時", "底版反力", "   Ｒ’", "", DumFlag)

        ' ΔR' can reach below its baseline, so its |Min| extent is added as well as the gap of
        ' 300.
        wY0 = wY0 + gTKI04.Max * PTHi * KSL + Math.Abs(gTKI05.Min) * PTHi * KSL + 300 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, gTKI05, "底版反力", " 変動分", "ΔＲ’=Ｒ’-Ｒ", "", DumFlag)

        wY0 = wY0 + gTKI05.Max * PTHi * KSL + Math.Abs(gTKI06.Min) * PTHi * KSL + 300 * KSL

        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, gTKI06, "", "底版反力", "  ΔＲ", "", DumFlag)

        ' The display file is closed here, while PdtFN stays open for the caller.
        FileClose(PrnFileNo)

    End Function

    '****************************************************************************************************
    '*  Subroutine  :   Public Function KeiW_View(ByVal LSw As Integer, ByVal DLSw As Integer, 
    '*                                                  ByVal JKSw As Integer, ByVal PdtFN As Integer) 
    '*  Content     :   表示用データファイル作成
    '*      KBWXXX.pzk
    '****************************************************************************************************
    Public Function KeiW_View(ByVal LSw As Integer, ByVal DLSw As Integer, _
                                            ByVal JKSw As Integer, ByVal PdtFN As Integer)

        ' Builds the KBW display file. It draws a two-line caption, the slab outline, then one
        ' diagram each for permanent load, ΔR, surcharge and uplift. An optional extra-force
        ' diagram follows, then the combined load and the final design load.
        Dim KFileName As String
        Dim PrnFileNo As Integer
        Dim DumFlag As Integer
        Dim strT As String

        Dim wY0 As Integer
        Dim wi As Integer
        Dim KSL As Double

        wi = 500
        wY0 = 1000
        KSL = 1

        wi = wi * KSL
        wY0 = wY0 * KSL

        ' Same digit scheme as KDR: LSw 2, DLSw 0, JKSw 1 gives "KBW201.pzk".
        KFileName = "KBW" + Format(LSw * 100 + DLSw * 10 + JKSw, "0") + ".pzk"

        PrintLine(PdtFN, "$0                   " + KFileName)

        PrnFileNo = FreeFile()
        FileOpen(PrnFileNo, APP_PATH + "\" + KFileName, OpenMode.Output)
        PrintLine(PrnFileNo, KFileName + "  β版")
        PrintLine(PrnFileNo, "46 65")

        Dim kH As Double
        Dim wH As Integer

        wH = 700 * KSL
        ' DumFlag has not been assigned yet here, so g底全 receives its default value 0.
        kH = funMarume(3000 / g底全(DumFlag), 0.001, 0)

        Dim strF As String
        strF = " "

        Dim PSX As Integer
        Dim PSY As Integer

        Dim Name2(2) As String
        Dim Name3(2) As String
        Dim Name5(1) As String


        If 設計Sw = 0 Then
            Name2(1) = ""
            Name2(2) = ""
        Else
            Name2(1) = "断面破壊 "
            Name2(2) = "使用性 "
        End If

        Name3(0) = "H.W.L"
        Name3(1) = "L.W.L"
        Name3(2) = gWL.XWLName

        If JKSw = 0 Then
            Name5(0) = "上載なし"
        Else
            Name5(1) = "上載あり"
        End If

        strT = Name2(LSw) + "引波時 " + Name3(DLSw) + " " + Name5(JKSw)

        PSX = 100
        PSY = 200
        PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                  + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                  + strF + Format(100 * KSL, "0") + " 0 3")

        PrintLine(PrnFileNo, strT)

        ' The second caption record is 100*KSL lower in PSY than the first, so the two text lines
        ' stack.
        PSX = 100
        PSY = 200 + 100 * KSL
        PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                  + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                  + strF + Format(100 * KSL, "0") + " 0 3")

        PrintLine(PrnFileNo, "荷重の組み合わせ(設計荷重)")

        底外形図(PrnFileNo, wi, wY0, KSL, kH, DumFlag)

        Dim PTKI As HensuC.TKIBody

        ' PTKI is positioned once by SetIti. Each later Clone loads a different load set into that
        ' same positioned body before it is drawn.
        PTKI.SetIti(gTKI0, gBKI0, DumFlag)
        PTKI.Clone(gTKI02)
        ' Pattern for every layer: add the layer's |Min| extent plus 400 before drawing, then its
        ' Max extent after drawing.
        wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL + 400 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", "永久荷重", "  Ｄ\D0", "", DumFlag)

        wY0 = wY0 + PTKI.Max * PTHi * KSL
        PTKI.Clone(gTKI06)
        wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL + 400 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", "底版反力", "  ΔＲ", "", DumFlag)

        wY0 = wY0 + PTKI.Max * PTHi * KSL
        PTKI.Clone(gTKI22)
        wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL + 400 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", "上載荷重", "  Ｗ", "", DumFlag)

        wY0 = wY0 + PTKI.Max * PTHi * KSL
        PTKI.Clone(gTKI07)
        wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL + 400 * KSL
        底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", " 揚圧力", "   Ｕ", "", DumFlag)

        wY0 = wY0 + PTKI.Max * PTHi * KSL

        ' The extra-force layer appears only when g他外力Name is non-empty. Its block also adds its
        ' own trailing 400, so the gap before the combined load is 800 in that case.
        If g他外力Name <> "" Then
            wY0 = wY0 + Math.Abs(gTKIETC.Min) * PTHi * KSL + 400 * KSL
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, gTKIETC, "", g他外力Name, "   Ｅ", "", DumFlag)
            wY0 = wY0 + gTKIETC.Max * PTHi * KSL + 400 * KSL
        End If

        ' The combined-load label lists Ｅ only when the extra-force layer was drawn.
        PTKI.Clone(gTKI08)
        wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL + 400 * KSL
        If g他外力Name <> "" Then
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", "合成荷重", "Ｄ\D0+ΔＲ+Ｗ+Ｕ+Ｅ", "", DumFlag)
        Else
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", "合成荷重", "Ｄ\D0+ΔＲ+Ｗ+Ｕ", "", DumFlag)
        End If

        wY0 = wY0 + PTKI.Max * PTHi * KSL

        PTKI.Clone(gTKI09)
        ' The design-load diagram gets a 1000 gap instead of 400 and is drawn with the "+S" mode
        ' rather than "+".
        wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL + 1000 * KSL
        底荷図(PrnFileNo, "+S", wi, wY0, KSL, kH, PTHi, gTKI09, "", "設計荷重", "", "", DumFlag)

        FileClose(PrnFileNo)

    End Function

    '****************************************************************************************************
    '*  Subroutine  :   Public Function Ke_View設計荷重まとめ(ByVal LSw As Integer, ByVal DLSw As Integer, 
    '*                                                                              ByVal PdtFN As Integer) 
    '*  Content     :   表示用データファイル作成
    '****************************************************************************************************
    Public Function Ke_View設計荷重まとめ(ByVal LSw As Integer, ByVal DLSw As Integer, _
                                                        ByVal PdtFN As Integer)

        ' Builds the KK底ま summary file for one LSw/DLSw pair. It stacks up to five gPFTKI1
        ' diagrams: a floating case, then persistent and wave cases without and with surcharge,
        ' each gated by flags.
        Dim KFileName As String
        Dim PrnFileNo As Integer
        Dim wY0 As Integer
        Dim wi As Integer
        Dim wZM As Integer
        Dim PSX As Integer
        Dim PSY As Integer
        Dim wΔ As Integer
        Dim KSL As Double

        KSL = 1

        wi = 500
        wY0 = 1000
        KSL = 1

        wi = wi * KSL
        wY0 = wY0 * KSL

        ' LSw is written as LSw*10 and DLSw as its own digit. LSw 1, DLSw 2 gives "KK底ま102.pzk";
        ' LSw 0, DLSw 2 gives "KK底ま02.pzk".
        KFileName = "KK底ま" + Format(LSw * 10, "0") + Format(DLSw, "0") + ".pzk"

        PrintLine(PdtFN, "$0                   " + KFileName)

        PrnFileNo = FreeFile()
        FileOpen(PrnFileNo, APP_PATH + "\" + KFileName, OpenMode.Output)

        PrintLine(PrnFileNo, KFileName + "  β版")
        PrintLine(PrnFileNo, "46 65")

        Dim DumFlag As Integer
        Dim kH As Double
        kH = funMarume(3000 / g底全(DumFlag), 0.001, 0)

        wZM = gZM * KSL
        Dim strF As String
        strF = " "

        Dim Namee(3) As String
        Dim Name2(1) As String
        Dim Name3(2) As String

        wΔ = wZM * 4 * KSL

        ' wΔ is the minimum spacing between diagrams; with gZM 30 and KSL 1 it is 90.
        wΔ = wZM * 3 * KSL

        Namee(0) = "断面破壊"
        Namee(1) = "使用性(ひび割れ)"
        Namee(2) = "使用性(圧縮応力)"
        Namee(3) = "レベル1,2地震動"

        ' LSw 3 relabels the two row groups as level 1 and level 2 earthquake. Other values use
        ' the persistent and wave labels.
        If LSw <> 3 Then
            Name2(0) = "永続状態"
            Name2(1) = "引波時"
        Else
            Name2(0) = "レベル１地震動"
            Name2(1) = "レベル２地震動"
        End If

        Name3(0) = "H.W.L"
        Name3(1) = "L.W.L"
        Name3(2) = gWL.XWLName

        PSX = 100
        PSY = 200
        PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                  + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                  + strF + Format(100 * KSL, "0") + " 0 3")
        PrintLine(PrnFileNo, "設計荷重まとめ")

        ' The second caption line, naming the check type and water level, is written only when
        ' 設計Sw is non-zero.
        If 設計Sw <> 0 Then
            PSX = 100
            PSY = 200 + 100 * KSL
            PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                      + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                      + strF + Format(100 * KSL, "0") + " 0 3")
            PrintLine(PrnFileNo, Namee(LSw) + "  " + Name3(DLSw))
        End If

        底外形図(PrnFileNo, wi, wY0, KSL, kH, DumFlag)

        Dim PTKI As HensuC.TKIBody

        PTKI.SetIti(gTKI0, gBKI0, DumFlag)

        wY0 = wY0 + wΔ

        ' The floating-case diagram, row 0 of gPFTKI1, appears only when gkntFnl.Fu is 1 and LSw
        ' is 0 or 1.
        If gkntFnl.Fu = 1 And (LSw = 0 Or LSw = 1) Then
            PTKI.Clone(gPFTKI1(0, LSw))

            ' The baseline drops by whichever is larger, the diagram's downward extent or wΔ.
            ' Example: Min -5 and PTHi 10 gives 50, less than wΔ 90, so 90 is added.
            If Math.Abs(PTKI.Min) * PTHi * KSL > wΔ Then
                wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL
            Else
                wY0 = wY0 + wΔ
            End If

            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, "", "浮遊時", "", "", DumFlag)
            wY0 = wY0 + PTKI.Max * PTHi * KSL + wΔ
        End If

        ' gPFTKI1 rows come in blocks of four per DLSw: DLSw 0 uses rows 1–4, DLSw 1 rows 5–8,
        ' DLSw 2 rows 9–12. The column is LSw.
        If KeiKento(DLSw, 0) = 1 Then

            PTKI.Clone(gPFTKI1(1 + 4 * DLSw, LSw))

            If Math.Abs(PTKI.Min) * PTHi * KSL > wΔ Then
                wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL
            Else
                wY0 = wY0 + wΔ
            End If

            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, Name2(0), Name3(DLSw), "上載なし", "", DumFlag)
            wY0 = wY0 + PTKI.Max * PTHi * KSL + wΔ
        End If

        ' For LSw 2 only the Name2(0) rows, offsets 1 and 3, are drawn; the Name2(1) rows are
        ' skipped.
        If KeiKento(DLSw, 0) = 1 And LSw <> 2 Then
            PTKI.Clone(gPFTKI1(2 + 4 * DLSw, LSw))

            If Math.Abs(PTKI.Min) * PTHi * KSL > wΔ Then
                wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL
            Else
                wY0 = wY0 + wΔ
            End If

            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, Name2(1), Name3(DLSw), "上載なし", "", DumFlag)
            wY0 = wY0 + PTKI.Max * PTHi * KSL + wΔ
        End If

        ' KeiKento(DLSw, 1) gates the with-surcharge rows the same way KeiKento(DLSw, 0) gates the
        ' rows without surcharge.
        If KeiKento(DLSw, 1) = 1 Then
            PTKI.Clone(gPFTKI1(3 + 4 * DLSw, LSw))
            If Math.Abs(PTKI.Min) * PTHi * KSL > wΔ Then
                wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL
            Else
                wY0 = wY0 + wΔ
            End If
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, Name2(0), Name3(DLSw), "上載あり", "", DumFlag)
            wY0 = wY0 + PTKI.Max * PTHi * KSL + wΔ
        End If

        If KeiKento(DLSw, 1) = 1 And LSw <> 2 Then
            PTKI.Clone(gPFTKI1(4 + 4 * DLSw, LSw))
            If Math.Abs(PTKI.Min) * PTHi * KSL > wΔ Then
                wY0 = wY0 + Math.Abs(PTKI.Min) * PTHi * KSL
            Else
                wY0 = wY0 + wΔ
            End If
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, PTKI, Name2(1), Name3(DLSw), "上載あり", "", DumFlag)
            wY0 = wY0 + PTKI.Max * PTHi * KSL + wΔ
        End If

        FileClose(PrnFileNo)

    End Function

    '****************************************************************************************************
    '*  Subroutine  :   Public Function Ke_View設計荷重確定(ByVal LSw As Integer, 
    '*                                                      ByVal PdtFN As Integer) 
    '*  Content     :   表示用データファイル作成
    '****************************************************************************************************
    Public Function Ke_View設計荷重確定(ByVal LSw As Integer, ByVal PdtFN As Integer)

        ' Builds the KK底説 file with the final design load for LSw. It draws up to two downward
        ' diagrams and up to two upward diagrams taken from fixed gPTKI slots.
        Dim KFileName As String
        Dim PrnFileNo As Integer
        Dim wY0 As Integer
        Dim wi As Integer
        Dim wZM As Integer
        Dim PSX As Integer
        Dim PSY As Integer
        Dim wΔ As Integer
        Dim KSL As Double

        KSL = 1

        wi = 500
        wY0 = 1000
        KSL = 1

        wi = wi * KSL
        wY0 = wY0 * KSL

        ' Only LSw forms the suffix, e.g. LSw 2 gives "KK底説2.pzk".
        KFileName = "KK底説" + Format(LSw, "0") + ".pzk"

        PrintLine(PdtFN, "$0                   " + KFileName)

        PrnFileNo = FreeFile()
        FileOpen(PrnFileNo, APP_PATH + "\" + KFileName, OpenMode.Output)

        PrintLine(PrnFileNo, KFileName + "  β版")
        PrintLine(PrnFileNo, "46 65")

        Dim DumFlag As Integer
        Dim kH As Double
        kH = funMarume(3000 / g底全(DumFlag), 0.001, 0)

        wZM = gZM * KSL
        Dim strF As String
        strF = " "

        Dim Namee(3) As String
        Dim Name2(1) As String
        Dim Name3(2) As String

        wΔ = wZM * 4 * KSL

        wΔ = wZM * 3 * KSL

        Namee(0) = "断面破壊"
        Namee(1) = "使用性(ひび割れ)"
        Namee(2) = "使用性(圧縮応力)"
        Namee(3) = "レベル1,2地震動"

        If LSw <> 3 Then
            Name2(0) = "永続状態"
            Name2(1) = "引波時"
        Else
            Name2(0) = "レベル１地震動"
            Name2(1) = "レベル２地震動"
        End If

        Name3(0) = "H.W.L"
        Name3(1) = "L.W.L"
        Name3(2) = gWL.XWLName

        PSX = 100
        PSY = 200
        PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                  + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                  + strF + Format(100 * KSL, "0") + " 0 3")
        PrintLine(PrnFileNo, "設計荷重")

        If 設計Sw <> 0 Then
            PSX = 100
            PSY = 200 + 100 * KSL
            PrintLine(PrnFileNo, "K " + Format(PSX, "0") _
                      + strF + Format(PSY, "0") + strF + Format(100 * KSL, "0") _
                      + strF + Format(100 * KSL, "0") + " 0 3")
            PrintLine(PrnFileNo, Namee(LSw))
        End If

        底外形図(PrnFileNo, wi, wY0, KSL, kH, DumFlag)

        wY0 = wY0 + wΔ

        Dim F1 As HensuC.TKIBody
        Dim F2 As HensuC.TKIBody

        F1.SetIti(gTKI0, gBKI0, DumFlag)
        F2.SetIti(gTKI0, gBKI0, DumFlag)

        ' The downward pair is slots 23/24 for LSw 0, 27/28 for LSw 1 and 35/36 for LSw 2. Any
        ' other LSw, including 3, uses 31/32.
        If LSw = 0 Then
            F1.Clone(gPTKI(23))
            F2.Clone(gPTKI(24))
        ElseIf LSw = 1 Then
            F1.Clone(gPTKI(27))
            F2.Clone(gPTKI(28))
        ElseIf LSw = 2 Then
            F1.Clone(gPTKI(35))
            F2.Clone(gPTKI(36))
        Else
            F1.Clone(gPTKI(31))
            F2.Clone(gPTKI(32))
        End If

        Dim PT0 As String

        ' A diagram counts as present only when its |Min| exceeds 0.0001. The first diagram is
        ' labelled "その１" only if the second is present too; otherwise it carries no part label.
        If Math.Abs(F1.Min) > 0.0001 Then
            PT0 = ""
            If Math.Abs(F2.Min) > 0.0001 Then
                PT0 = "その１"
            End If
            wY0 = wY0 + Math.Abs(F1.Min) * PTHi * KSL + 400 * KSL
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, F1, "設計荷重", Namee(LSw), "下向き", PT0, DumFlag)
            wY0 = wY0 + F1.Max * PTHi * KSL
        End If

        ' The second downward diagram is drawn whenever it has a downward extent, whether or not
        ' the first was drawn.
        If Math.Abs(F2.Min) > 0.0001 Then
            wY0 = wY0 + Math.Abs(F2.Min) * PTHi * KSL + 400 * KSL
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, F2, "設計荷重", Namee(LSw), "下向き", "その２", DumFlag)
            wY0 = wY0 + F2.Max * PTHi * KSL
        End If

        ' The upward pair sits two slots before each downward pair: 21/22, 25/26, 33/34, with
        ' 29/30 for any other LSw.
        If LSw = 0 Then
            F1.Clone(gPTKI(21))
            F2.Clone(gPTKI(22))
        ElseIf LSw = 1 Then
            F1.Clone(gPTKI(25))
            F2.Clone(gPTKI(26))
        ElseIf LSw = 2 Then
            F1.Clone(gPTKI(33))
            F2.Clone(gPTKI(34))
        Else
            F1.Clone(gPTKI(29))
            F2.Clone(gPTKI(30))
        End If

        ' The upward diagrams are gated on |Max| rather than |Min|, using the same 0.0001
        ' threshold and "その１"/"その２" labelling.
        If Math.Abs(F1.Max) > 0.0001 Then
            PT0 = ""
            If Math.Abs(F2.Max) > 0.0001 Then
                PT0 = "その１"
            End If

            ' An extra 200 beyond the usual 400 gap separates the upward group from the downward
            ' group.
            wY0 = wY0 + Math.Abs(F1.Min) * PTHi * KSL + 400 * KSL + 200 * KSL

            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, F1, "設計荷重", Namee(LSw), "上向き", PT0, DumFlag)
            wY0 = wY0 + F1.Max * PTHi * KSL
        End If

        If Math.Abs(F2.Max) > 0.0001 Then
            wY0 = wY0 + Math.Abs(F2.Min) * PTHi * KSL + 400 * KSL
            底荷図(PrnFileNo, "+", wi, wY0, KSL, kH, PTHi, F2, "設計荷重", Namee(LSw), "上向き", "その２", DumFlag)
            wY0 = wY0 + F2.Max * PTHi * KSL
        End If

        ' Only the display file is closed here; PdtFN stays open for the caller.
        FileClose(PrnFileNo)

    End Function

End Module
