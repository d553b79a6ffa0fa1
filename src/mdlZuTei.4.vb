' Writes the bottom-slab load diagrams for the report. Each function first writes heading lines
' into the report file that is already open as PdtFNo. It then creates a .pzk drawing file under
' APP_PATH, named from its case arguments, and records that file name in the report. Inside the
' drawing file it writes a header and "K" text-position lines, calls 底外形図 once for the outline,
' and stacks several 底荷図 diagrams along the running position ISW2. All load data comes from
' module-level sets (gTKI01 to gTKI09, gHanB, gPTKI/gBTKI, gTKISet), so these must be filled
' before any of these functions is called.
Option Strict Off
Option Explicit On
Imports Kiso_com.MdlCalTool  'Format_DP
Imports Kiso_com.CMathLib
Imports Kiso_com.HensuC


Partial Module mdlZuTei


''' <summary>
''' Reports ΔR for case Sw and side KanSw. It writes the heading and the side values to the report,
''' optionally writes the conversion of ΔR, then writes KDR&lt;Sw&gt;&lt;KanSw&gt;.pzk with four
''' stacked diagrams: R, R', ΔR' and ΔR. For example, Sw=5 and KanSw=1 gives KDR51.pzk.
''' </summary>
Function ΔR_View(ByVal PdtFNo As Integer, ByVal Sw As Integer, ByVal KanSw As Integer)
        Dim jj As Double
        Dim d, dd As Integer
        Dim filename As String, fNo As Integer
        Dim TekS(20) As String
        ' Indexes 0-3 are 断面破壊 wave-crest cases for H.W.L, L.W.L, the gWL.XWLName level and 予備.
        ' Indexes 4-7 are the same for the wave trough, and 8-15 repeat both groups for 使用性. Only
        ' 0-15 are filled, so Sw selects one of these, and an Sw above 20 is out of range for
        ' TekS(Sw).
        TekS(0) = "断面破壊 " & Mj波の山M & " H.W.L"
        TekS(1) = "断面破壊 " & Mj波の山M & " L.W.L"
        TekS(2) = "断面破壊 " & Mj波の山M & " " & gWL.XWLName
        TekS(3) = "断面破壊 " & Mj波の山M & " 予備"

        TekS(4) = "断面破壊 " & Mj波の谷M & " H.W.L"
        TekS(5) = "断面破壊 " & Mj波の谷M & " L.W.L"
        TekS(6) = "断面破壊 " & Mj波の谷M & " " & gWL.XWLName
        TekS(7) = "断面破壊 " & Mj波の谷M & " 予備"

        TekS(8) = "使用性 " & Mj波の山M & " H.W.L"
        TekS(9) = "使用性 " & Mj波の山M & " L.W.L"
        TekS(10) = "使用性 " & Mj波の山M & " " & gWL.XWLName
        TekS(11) = "使用性 " & Mj波の山M & " 予備"

        TekS(12) = "使用性 " & Mj波の谷M & " H.W.L"
        TekS(13) = "使用性 " & Mj波の谷M & " L.W.L"
        TekS(14) = "使用性 " & Mj波の谷M & " " & gWL.XWLName
        TekS(15) = "使用性 " & Mj波の谷M & " 予備"

        PrintLine(PdtFNo, "$1  L4.pfm")
        PrintLine(PdtFNo, "01    " & TekS(Sw))
        PrintLine(PdtFNo, "02    荷重の組み合わせ(底版反力)")

        PrintLine(PdtFNo, "$0  完底4.pfm")
        PrintLine(PdtFNo, "10  波浪時 R '")
        ' When 係防Sw is 1, the two side labels are sea and land. Otherwise KanSw 0 gives
        ' harbour-outside and harbour-inside, and any other KanSw gives head side and trunk side.
        If 係防Sw = 1 Then
            PrintLine(PdtFNo, "00  海側")
            PrintLine(PdtFNo, "01  陸側")
        Else
            If KanSw = 0 Then
                PrintLine(PdtFNo, "00  港外側")
                PrintLine(PdtFNo, "01  港内側")
            Else
                PrintLine(PdtFNo, "00  堤頭側")
                PrintLine(PdtFNo, "01  堤幹側")
            End If

        End If
        ' When Muki is 1, Min goes in field 02 and Max in field 03; otherwise the order is
        ' swapped. This keeps the two values in step with the side labels printed just above.
        If gHanB(Sw, KanSw).Muki = 1 Then
            PrintLine(PdtFNo, "02  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Min))
            PrintLine(PdtFNo, "03  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Max))
        Else
            PrintLine(PdtFNo, "02  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Max))
            PrintLine(PdtFNo, "03  " & Format_DP(7, KetaKSw, gHanB(Sw, KanSw).Min))
        End If

        PrintLine(PdtFNo, "04  " & Format_DP(7, 3, gHanB(Sw, KanSw).Haba))

        Dim ISW, ISW2 As Integer
        Dim sR As Double
        Dim SpaceS As String

        Dim HTKI04 As New TKIBody

        'ΔＲの不規則な形状を等分布荷重および三角形分布荷重に換算する
        If gTKI05.Flag > -1 Then
            Call HTKI04.SetIti(gTKI0, gBKI0, KanSw)
            Call HTKI04.Clone(gTKI05)
            PrintLine(PdtFNo, "$0  " & "L1.pfm")
            PrintLine(PdtFNo, "00      " & "ΔＲの不規則な形状を等分布荷重および三角形分布荷重に換算する")

            Call Tei換算(HTKI04, HTKI04.Flag, PdtFNo, KanSw)

        End If

        ' jj scales every gap and label position, and here it is 1. ISW stays at 500 throughout.
        ' ISW2 starts at 1000 and only grows as each diagram is placed.
        jj = 1.0#

        ISW = 500
        ISW2 = 1000
        filename = "KDR" & Format(Sw, "0") & Format(KanSw, "0") & ".pzk"
        PrintLine(PdtFNo, "$0                   " & filename)
        fNo = FreeFile()
        FileOpen(fNo, APP_PATH & "\" & filename, OpenMode.Output)
        PrintLine(fNo, filename & "  β版")
        PrintLine(fNo, "46 46")


        ' sR fits the total length g底全(KanSw) into 3000 drawing units before rounding. For
        ' example, 6000 gives 0.5 and 1500 gives 2.
        sR = Marume.funMarume((3000 / g底全(KanSw)), 0.001, 0)
        SpaceS = " "
        d = 100
        dd = 300
        ' With d=100, dd=300 and jj=1, this writes "K 100 300 100 100 0 3" ahead of the title
        ' line.
        PrintLine(fNo, "K " & Format(d, "0") & SpaceS & Format(dd, "0") & SpaceS & Format(100 * jj, "0") & SpaceS & Format(100 * jj, "0") & " " & "0" & " " & "3")

        PrintLine(fNo, "荷重図")
        Call 底外形図(fNo, ISW, ISW2, jj, sR, KanSw)
        ' Leaves a 400*jj gap below the outline before the first load diagram.
        ISW2 = CInt(ISW2 + 400 * jj)

        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI01, " 静穏時", "底版反力", "   Ｒ ", "", KanSw)
        ' Advances by the height of the diagram just drawn (Max*PTHi) plus a gap. For example, Max
        ' 50, PTHi 2 and jj 1 gives 100+400, a step of 500.
        ISW2 = CInt(ISW2 + gTKI01.Max * PTHi * jj + 400 * jj)


        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI04, " 波浪時", "底版反力", "   Ｒ’", "", KanSw)
        ' Also reserves the next diagram's negative extent, |gTKI05.Min|*PTHi, so the part of ΔR'
        ' below its baseline does not overlap R'. The step before ΔR does the same with
        ' gTKI06.Min.
        ISW2 = CInt(ISW2 + gTKI04.Max * PTHi * jj + Math.Abs(gTKI05.Min) * PTHi * jj + 300 * jj)

        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI05, "底版反力", " 変動分", "ΔＲ’=Ｒ’-Ｒ", "", KanSw)
        ISW2 = CInt(ISW2 + gTKI05.Max * PTHi * jj + Math.Abs(gTKI06.Min) * PTHi * jj + 300 * jj)


        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI06, "", "底版反力", "  ΔＲ", "", KanSw)

        ' The report itself only holds the "$0" reference to this file, written earlier.
        FileClose(fNo)

    End Function

    '使用荷重図(設計荷重)
    Function W_View(ByVal PdtFNo As Integer, ByVal Sw As Integer, ByVal KanSw As Integer)
        ' Writes KBW<Sw><KanSw>.pzk for the design-load combination. The diagrams are D0, ΔR, U,
        ' the optional E, their sum, and finally W. Only the file name goes into the report.
        Dim d, dd As Integer
        Dim filename As String, fNo As Integer
        Dim ISW, ISW2 As Integer




        Dim jj As Double

        ISW = 500
        ISW2 = 1000


        jj = 1.0

        filename = "KBW" & Format(Sw, "0") & Format(KanSw, "0") & ".pzk"
        PrintLine(PdtFNo, "$0                   " & filename)
        fNo = FreeFile()
        FileOpen(fNo, APP_PATH & "\" & filename, OpenMode.Output)
        PrintLine(fNo, filename & "  β版")
        ' The header's second number differs from the 46 46 written by ΔR_View; it is written as
        ' given.
        PrintLine(fNo, "46 65")

        Dim sR As Double
        Dim SpaceS As String
        sR = Marume.funMarume((3000 / g底全(KanSw)), 0.001, 0)
        SpaceS = " "

        Dim TekS(20) As String
        TekS(0) = "断面破壊 " & Mj波の山M & " H.W.L"
        TekS(1) = "断面破壊 " & Mj波の山M & " L.W.L"
        TekS(2) = "断面破壊 " & Mj波の山M & " " & gWL.XWLName
        TekS(3) = "断面破壊 " & Mj波の山M & " 予備"

        TekS(4) = "断面破壊 " & Mj波の谷M & " H.W.L"
        TekS(5) = "断面破壊 " & Mj波の谷M & " L.W.L"
        TekS(6) = "断面破壊 " & Mj波の谷M & " " & gWL.XWLName
        TekS(7) = "断面破壊 " & Mj波の谷M & " 予備"

        TekS(8) = "使用性 " & Mj波の山M & " H.W.L"
        TekS(9) = "使用性 " & Mj波の山M & " L.W.L"
        TekS(10) = "使用性 " & Mj波の山M & " " & gWL.XWLName
        TekS(11) = "使用性 " & Mj波の山M & " 予備"

        TekS(12) = "使用性 " & Mj波の谷M & " H.W.L"
        TekS(13) = "使用性 " & Mj波の谷M & " L.W.L"
        TekS(14) = "使用性 " & Mj波の谷M & " " & gWL.XWLName
        TekS(15) = "使用性 " & Mj波の谷M & " 予備"

        d = 100
        dd = 200
        PrintLine(fNo, "K " & Format(d, "0") & SpaceS & Format(dd, "0") & SpaceS & Format(100 * jj, "0") & SpaceS & Format(100 * jj, "0") & " " & "0" & " " & "3")
        ' The case title is placed at dd=200, and the combination caption one 100*jj step lower at
        ' dd=300.
        PrintLine(fNo, TekS(Sw))
        '荷重の組み合わせ(設計荷重)
        d = 100
        dd = CInt(200 + 100 * jj)
        PrintLine(fNo, "K " & Format(d, "0") & SpaceS & Format(dd, "0") & SpaceS & Format(100 * jj, "0") & SpaceS & Format(100 * jj, "0") & " " & "0" & " " & "3")

        PrintLine(fNo, "荷重の組み合わせ(設計荷重)")
        Call 底外形図(fNo, ISW, ISW2, jj, sR, KanSw)
        ' Unlike ΔR_View, the negative extent of the first diagram (|gTKI02.Min|) is reserved
        ' before it is drawn.
        ISW2 = CInt(ISW2 + Math.Abs(gTKI02.Min) * PTHi * jj + 400 * jj)

        '永久荷重
        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI02, "", "永久荷重", "  Ｄ\D0", "", KanSw)
        ISW2 = CInt(ISW2 + gTKI02.Max * PTHi * jj + Math.Abs(gTKI06.Min) * PTHi * jj + 400 * jj)

        '底版反力
        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI06, "", "底版反力", "  ΔＲ", "", KanSw)
        ' |gTKI07.Min|*PTHi is reserved here and again on the next line. The space before U is
        ' therefore 400*jj plus twice its negative extent.
        ISW2 = CInt(ISW2 + gTKI06.Max * PTHi * jj + Math.Abs(gTKI07.Min) * PTHi * jj + 400 * jj)

        ISW2 = CInt(ISW2 + Math.Abs(gTKI07.Min) * PTHi * jj)

        '揚圧力
        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI07, "", " 揚圧力", "   Ｕ", "", KanSw)
        ISW2 = CInt(ISW2 + gTKI07.Max * PTHi * jj + 400 * jj)

        ' The other-load diagram E is drawn only when g他外力Name is non-empty. The same test later
        ' decides whether the sum formula includes ＋Ｅ.
        If g他外力Name <> "" Then
            ISW2 = CInt(ISW2 + Math.Abs(gTKIETC.Min) * PTHi * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKIETC, "", g他外力Name, "   Ｅ", "", KanSw)
            ISW2 = CInt(ISW2 + gTKIETC.Max * PTHi * jj + 400 * jj)
        End If

        '合成荷重
        ISW2 = CInt(ISW2 + Math.Abs(gTKI08.Min) * PTHi * jj)
        If g他外力Name <> "" Then
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI08, "", "合成荷重", "Ｗ=Ｄ\D0+ΔＲ+Ｕ＋Ｅ", "", KanSw)
        Else
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, gTKI08, "", "合成荷重", "Ｗ=Ｄ\D0+ΔＲ+Ｕ", "", KanSw)
        End If

        ' A wider 950*jj gap precedes the final diagram, plus 150*jj more when E was drawn. Only
        ' the final W diagram uses the "+S" mode.
        ISW2 = CInt(ISW2 + gTKI08.Max * PTHi * jj + Math.Abs(gTKI09.Min) * PTHi * jj + 950 * jj)

        If g他外力Name <> "" Then
            ISW2 = CInt(ISW2 + 150 * jj)
        End If

        Call 底荷図(fNo, "+S", ISW, ISW2, jj, sR, PTHi, gTKI09, "", "設計荷重", "   Ｗ", "", KanSw)

        FileClose(fNo)

    End Function

    '永続使用性図(設計荷重)
    Function KeiEizoku_View(ByVal PdtFNo As Integer, ByVal KanSw As Integer)
        ' Writes KK底EZ<KanSw>.pzk for the permanent and floating states. It covers section failure
        ' (断面破壊) first, then serviceability (使用性), and each diagram is drawn only when its
        ' condition holds.
        Dim d, dd As Integer
        Dim filename As String, fNo As Integer
        Dim ISW, ISW2 As Integer
        Dim jj As Double

        jj = 1.0
        ISW = 500
        ISW2 = 1000
        filename = "KK底EZ" & Format(KanSw, 0) & ".pzk"
        PrintLine(PdtFNo, "$0                   " & filename)
        fNo = FreeFile()
        FileOpen(fNo, APP_PATH & "\" & filename, OpenMode.Output)
        PrintLine(fNo, filename & "  β版")
        PrintLine(fNo, "46 65")

        Dim sR As Double
        sR = Marume.funMarume((3000 / g底全(KanSw)), 0.001, 0)

        Dim SpaceS As String
        SpaceS = " "

        Dim TekS(3) As String

        d = 100
        dd = 200
        PrintLine(fNo, "K " & Format(d, "") & SpaceS & Format(dd, "0") & SpaceS & Format(100 * jj, "0") & SpaceS & Format(100 * jj, "0") & " " & "0" & " " & "3")
        PrintLine(fNo, "設計荷重")

        d = 100
        dd = 300
        PrintLine(fNo, "K " & Format(d, "0") & SpaceS & Format(dd, "0") & SpaceS & Format(100 * jj, "0") & SpaceS & Format(100 * jj, "0") & " " & "0" & " " & "3")
        PrintLine(fNo, "浮遊時、永続状態")

        Call 底外形図(fNo, ISW, ISW2, jj, sR, KanSw)

        Dim TKI As New TKIBody
        ' One TKI object is positioned once and then refilled with Clone for each set drawn below.
        ' KanSw 0 takes sets from gPTKI and any other value takes them from gBTKI.
        Call TKI.SetIti(gTKI0, gBKI0, KanSw)

        ' The floating-state diagram is drawn only when K2007Sw and 設計Sw are both 1 and GP(3)
        ' exceeds 0.0001.
        If K2007Sw = 1 And 設計Sw = 1 And GP(3) > 0.0001 Then
            If KanSw = 0 Then
                Call TKI.Clone(gPTKI(8))
            Else
                Call TKI.Clone(gBTKI(8))
            End If
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "", "断面破壊", "浮遊時", "", KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        ' The permanent-state section-failure diagram comes from gTKISet(0,1) and is always drawn.
        Call TKI.Clone(gTKISet(0, 1))
        ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "", "断面破壊", "永続状態", "", KanSw)
        ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)

        ' The suffix " その１" is used only when the companion set also exists: set 24 for downward
        ' and set 22 for upward. A single diagram is therefore left unnumbered, and the second one
        ' always gets " その２".
        TekS(0) = "設計荷重"
        If KanSw = 0 Then
            If Math.Abs(gPTKI(24).Min) > 0.0001 Then
                TekS(1) = " その１"
            Else
                TekS(1) = ""
            End If
            If gPTKI(22).Max > 0.0001 Then
                TekS(2) = " その１"
            Else
                TekS(2) = ""
            End If

        Else
            If Math.Abs(gBTKI(24).Min) > 0.0001 Then
                TekS(1) = " その１"
            Else
                TekS(1) = ""
            End If
            If gBTKI(22).Max > 0.0001 Then
                TekS(2) = " その１"
            Else
                TekS(2) = ""
            End If


        End If
        TekS(3) = " その２"

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(23))
        Else
            Call TKI.Clone(gBTKI(23))
        End If


        ' Downward sets 23 and 24 are tested on |Min|, and upward sets 21 and 22 on |Max|. 0.0001
        ' is the tolerance below which a set counts as empty and is skipped along with its gap.
        If Math.Abs(TKI.Min) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)

            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "断面破壊", "下向き", TekS(1), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(24))
        Else
            Call TKI.Clone(gBTKI(24))
        End If

        If Math.Abs(TKI.Min) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "断面破壊", "下向き", TekS(3), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(21))
        Else
            Call TKI.Clone(gBTKI(21))
        End If

        If Math.Abs(TKI.Max) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "断面破壊", "上向き", TekS(2), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(22))
        Else
            Call TKI.Clone(gBTKI(22))
        End If

        If Math.Abs(TKI.Max) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "断面破壊", "上向き", TekS(3), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        ' The serviceability suffixes follow the same rule, using set 28 for downward and set 26
        ' for upward.
        TekS(0) = "設計荷重"
        If KanSw = 0 Then
            If Math.Abs(gPTKI(28).Min) > 0.0001 Then
                TekS(1) = " その１"
            Else
                TekS(1) = ""
            End If

            If gPTKI(26).Max > 0.0001 Then
                TekS(2) = " その１"
            Else
                TekS(2) = ""
            End If

        Else
            If Math.Abs(gBTKI(28).Min) > 0.0001 Then
                TekS(1) = " その１"
            Else
                TekS(1) = ""
            End If

            If gBTKI(26).Max > 0.0001 Then
                TekS(2) = " その１"
            Else
                TekS(2) = ""
            End If
        End If
        TekS(3) = " その２"


        If K2007Sw = 1 And 設計Sw = 1 And GP(3) > 0.0001 Then
            If KanSw = 0 Then
                Call TKI.Clone(gPTKI(16))
            Else
                Call TKI.Clone(gBTKI(16))
            End If
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)

            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "", "使用性", "浮遊時", "", KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        ' The compression-stress diagram from gTKISet(0,2) is always drawn. The crack-check sets
        ' 27/28 (downward) and 25/26 (upward) follow it under the same tolerance tests.
        Call TKI.Clone(gTKISet(0, 2))
        ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
        Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "", "設計荷重", "使用性(圧縮応力)", "", KanSw)
        ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)


        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(27))
        Else
            Call TKI.Clone(gBTKI(27))
        End If
        If Math.Abs(TKI.Min) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "使用性(ひび割れ)", "下向き", TekS(1), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(28))
        Else
            Call TKI.Clone(gBTKI(28))
        End If
        If Math.Abs(TKI.Min) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "使用性(ひび割れ)", "下向き", TekS(3), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(25))
        Else
            Call TKI.Clone(gBTKI(25))
        End If
        If Math.Abs(TKI.Max) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "使用性(ひび割れ)", "上向き", TekS(2), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If

        If KanSw = 0 Then
            Call TKI.Clone(gPTKI(26))
        Else
            Call TKI.Clone(gBTKI(26))
        End If
        If Math.Abs(TKI.Max) > 0.0001 Then
            ISW2 = CInt(ISW2 + Math.Abs(TKI.Min) * PTHi * jj + 400 * jj)
            Call 底荷図(fNo, "+", ISW, ISW2, jj, sR, PTHi, TKI, "設計荷重", "使用性(ひび割れ)", "上向き", TekS(3), KanSw)
            ISW2 = CInt(ISW2 + TKI.Max * PTHi * jj)
        End If


        FileClose(fNo)

        ' This is the only one of the three functions that returns an explicit value, and it
        ' always returns 0.
        Return 0
    End Function

End Module
