' Writes one bottom-slab load section in two places: tagged lines on the caller's open channel
' PdtFno, then a separate .pzk drawing file. The tagged lines start with "$0" and a template name,
' followed by two-digit field codes with formatted values. They cover self-weight, footing loads
' when either side has a footing, the water-level header, and the still-water, wave-crest or
' wave-trough case chosen by the sign of Sw. Other external loads follow, and TKI is converted
' through Tei換算 when its Flag allows. The drawing stacks diagrams from the shared gTKI globals
' downward, moving Y2 past each diagram's extent and reusing the global PTHi as the vertical load
' scale.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mdlZuTei

    '  ↓↓↓  底荷重図 CALE2用出力() ---------------------------------------------------------------------------
    Public Function HTei_View(ByVal PdtFno As Integer, ByVal Sw As Integer, ByVal KanSw As Integer)
        ' DP multiplies every drawing coordinate, so at 1.0 the positions are the plain numbers
        ' (X2 = 500, Y2 = 1000).
        Const DP = 1.0#

        Dim Index As Integer
        Dim Sa As String
        Dim i As Integer

        Dim RP As Integer
        Dim X2 As Integer '出力位置
        Dim Y2 As Integer '出力位置
        Dim Y1 As Integer '出力位置
        Dim RRP As Double ' 荷重：SPC単位長さ 物理寸法(CM)
        Dim SRP As Integer ' 寸法：SPC単位長さ 物理寸法(CM)

        Dim TKI As TKIBody ' 底荷重用

        Dim RoomName(7) As String

        ' KanSw 0 picks the lettered room names and any other value picks the numbered ones; KanSw
        ' also indexes Hi_Item, gAtu.Futype, gAtu.FuSen, gAtu.FuTuke and g底全 below.
        If KanSw = 0 Then   '完底
            RoomName(0) = "Ａ室"
            RoomName(1) = "Ｂ室"
            RoomName(2) = "Ｃ室"
            RoomName(3) = "Ｄ室"
            RoomName(4) = "Ｅ室"
            RoomName(5) = "Ｆ室"
            RoomName(6) = "Ｇ室"
            RoomName(7) = "Ｈ室"
        Else '断面
            RoomName(0) = "１室"
            RoomName(1) = "２室"
            RoomName(2) = "３室"
            RoomName(3) = "４室"
            RoomName(4) = "５室"
            RoomName(5) = "６室"
            RoomName(6) = "７室"
            RoomName(7) = "８室"
        End If

        X2 = CInt(500.0# * DP)
        Y2 = CInt(1000.0# * DP)

        '   ケーソンの一般図(側面図)
        PrintLine(PdtFno, "$0  完底1.pfm")

        ' 摩完底Sw 0 adds the friction mat term to the formula and writes field 40 as Mat × TTJ(8);
        ' any other value leaves the mat out entirely.
        If 摩完底Sw = 0 Then
            PrintLine(PdtFno, "30  D'= ふた + 中詰砂 + バラスト材 + 底版 + 摩擦増大マット")
            PrintLine(PdtFno, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
        Else
            PrintLine(PdtFno, "30  D'= ふた + 中詰砂 + バラスト材 + 底版")
        End If
        ' Each component is written as a pair of fields: a gAtu value with 3 decimals, then a TTJ
        ' entry with 2 decimals.
        PrintLine(PdtFno, "00  " & Format_DP(7, 3, gAtu.Futa))
        PrintLine(PdtFno, "01  " & Format_DP(6, 2, TTJ(2)))
        PrintLine(PdtFno, "03  " & Format_DP(7, 3, gAtu.Suna))
        PrintLine(PdtFno, "04  " & Format_DP(6, 2, TTJ(3)))
        PrintLine(PdtFno, "11  " & Format_DP(7, 3, gAtu.Ballast1))
        PrintLine(PdtFno, "12  " & Format_DP(6, 2, TTJ(7)))
        PrintLine(PdtFno, "20  " & Format_DP(7, 3, gAtu.Ballast2))
        PrintLine(PdtFno, "21  " & Format_DP(6, 2, TTJ(10)))

        PrintLine(PdtFno, "06  " & Format_DP(7, 3, gAtu.Tei))
        PrintLine(PdtFno, "07  " & Format_DP(6, 2, TTJ(1)))
        PrintLine(PdtFno, "09  + " & Format_DP(8, 3, Hi_Item(KanSw).積K))
        ' The sign of U(20) is dropped, and KetaKSw sets the number of decimals, as it does for
        ' every load value below.
        PrintLine(PdtFno, "10  " & Format_DP(8, KetaKSw, Math.Abs(U(20))))

        'フーチング

        If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then

            ' The footing block runs when at least one side has Futype 1; each side then writes
            ' its own template with its own fields.
            PrintLine(PdtFno, "$0  L3.pfm")
            PrintLine(PdtFno, "01      自重－フーチング")
            If 摩完底Sw = 0 Then
                PrintLine(PdtFno, "02        自重＋摩擦増大マット＋積載荷重")
            Else
                PrintLine(PdtFno, "02        自重＋積載荷重")
            End If

            ' Side 0 writes the tip before the root (FuSen, then FuTuke) and uses 積F(1), 積F(2)
            ' with U(30), U(31).
            If gAtu.Futype(KanSw, 0) = 1 Then   '港外側または海側
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFno, "$0  完底2Mat.pfm")
                    PrintLine(PdtFno, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFno, "$0  完底2.pfm")
                End If

                If 係防Sw = 1 Then
                    PrintLine(PdtFno, "00  海側先端")
                    PrintLine(PdtFno, "01  海側付根")
                Else
                    PrintLine(PdtFno, "00  港外側先端")
                    PrintLine(PdtFno, "01  港外側付根")
                End If
                PrintLine(PdtFno, "04  " & Format_DP(7, 3, gAtu.FuSen(KanSw, 0)))
                PrintLine(PdtFno, "05  " & Format_DP(7, 3, gAtu.FuTuke(KanSw, 0)))
                PrintLine(PdtFno, "06  " & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFno, "07  " & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFno, "08  " & Format_DP(8, 3, Hi_Item(KanSw).積F(1)))
                PrintLine(PdtFno, "09  " & Format_DP(8, 3, Hi_Item(KanSw).積F(2)))


                ' Fields 12 and 13 add the magnitude of U to the 積F entry, e.g. U(30) = -4.5 and
                ' 積F(1) = 1.2 print as 5.7 at KetaKSw decimals.
                PrintLine(PdtFno, "12  " & Format_DP(8, KetaKSw, Math.Abs(U(30)) + Hi_Item(KanSw).積F(1)))
                PrintLine(PdtFno, "13  " & Format_DP(8, KetaKSw, Math.Abs(U(31)) + Hi_Item(KanSw).積F(2)))
            End If
            ' Side 1 reverses the order to root then tip (FuTuke, then FuSen), matching its labels
            ' 00 and 01, and uses 積F(3), 積F(4) with U(32), U(33).
            If gAtu.Futype(KanSw, 1) = 1 Then   '港内側または陸側
                If 摩完底Sw = 0 Then
                    PrintLine(PdtFno, "$0  完底2Mat.pfm")
                    PrintLine(PdtFno, "40  + " & Format_DP(7, 3, gAtu.Mat) & " × " & Format_DP(6, 2, TTJ(8)))
                Else
                    PrintLine(PdtFno, "$0  完底2.pfm")
                End If
                If 係防Sw = 1 Then
                    PrintLine(PdtFno, "00  陸側付根")
                    PrintLine(PdtFno, "01  陸側先端")
                Else
                    PrintLine(PdtFno, "00  港内側付根")
                    PrintLine(PdtFno, "01  港内側先端")
                End If
                PrintLine(PdtFno, "04  " & Format_DP(7, 3, gAtu.FuTuke(KanSw, 1)))
                PrintLine(PdtFno, "05  " & Format_DP(7, 3, gAtu.FuSen(KanSw, 1)))
                PrintLine(PdtFno, "06  " & Format_DP(6, 2, TTJ(1)))
                PrintLine(PdtFno, "07  " & Format_DP(6, 2, TTJ(5)))
                PrintLine(PdtFno, "08  " & Format_DP(8, 3, Hi_Item(KanSw).積F(3)))
                PrintLine(PdtFno, "09  " & Format_DP(8, 3, Hi_Item(KanSw).積F(4)))
                PrintLine(PdtFno, "12  " & Format_DP(8, KetaKSw, Math.Abs(U(32)) + Hi_Item(KanSw).積F(3)))
                PrintLine(PdtFno, "13  " & Format_DP(8, KetaKSw, Math.Abs(U(33)) + Hi_Item(KanSw).積F(4)))
            End If
        End If

        'ヘッダ出力---------------------------------------------
        PrintLine(PdtFno, "$0  完底3.pfm")
        PrintLine(PdtFno, "00  M.W.L時")
        PrintLine(PdtFno, "01  M.W.L")
        PrintLine(PdtFno, "02  " & Format_DP(7, 3, Hi_Item(KanSw).SMWL))
        PrintLine(PdtFno, "03  " & Format_DP(7, 3, gKKatan))
        PrintLine(PdtFno, "04  " & Format_DP(6, 2, TTJ(5)))
        PrintLine(PdtFno, "05  " & Format_DP(8, KetaKSw, U(21)))

        PrintLine(PdtFno, "$0  完底4.pfm")
        ' 係防Sw 1 selects the sea/land side labels; any other value selects the harbour outer/inner
        ' labels.
        If 係防Sw = 1 Then
            PrintLine(PdtFno, "00  海側")
            PrintLine(PdtFno, "01  陸側")
        Else
            PrintLine(PdtFno, "00  港外側")
            PrintLine(PdtFno, "01  港内側")
        End If

        ' The sign of Sw selects the case: 0 is still water, positive reads the crest arrays at
        ' index Sw, negative reads the trough arrays at index |Sw|.
        If Sw = 0 Then

            PrintLine(PdtFno, "10  静穏時")
            ' A Muki value of 1 writes the minimum to field 02 and the maximum to 03; any other
            ' value swaps them.
            If Hi_Item(KanSw).SHMuki = 1 Then
                PrintLine(PdtFno, "02  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).SHMin))
                PrintLine(PdtFno, "03  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).SHMax))
            Else
                PrintLine(PdtFno, "02  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).SHMax))
                PrintLine(PdtFno, "03  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).SHMin))
            End If
            PrintLine(PdtFno, "04  " & Format_DP(7, 3, Hi_Item(KanSw).SHHaba))

        ElseIf Sw > 0 Then

            PrintLine(PdtFno, "10  " & Mj波の山M)
            If Hi_Item(KanSw).YHMuki(Sw) = 1 Then
                PrintLine(PdtFno, "02  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).YHMin(Sw)))
                PrintLine(PdtFno, "03  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).YHMax(Sw)))
            Else
                PrintLine(PdtFno, "02  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).YHMax(Sw)))
                PrintLine(PdtFno, "03  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).YHMin(Sw)))
            End If
            PrintLine(PdtFno, "04  " & Format_DP(7, 3, Hi_Item(KanSw).YHHaba(Sw)))

        ElseIf Sw < 0 Then

            PrintLine(PdtFno, "10  " & Mj波の谷M)
            If Hi_Item(KanSw).THMuki(Math.Abs(Sw)) = 1 Then
                PrintLine(PdtFno, "02  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).THMin(Math.Abs(Sw))))
                PrintLine(PdtFno, "03  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).THMax(Math.Abs(Sw))))
            Else
                PrintLine(PdtFno, "02  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).THMax(Math.Abs(Sw))))
                PrintLine(PdtFno, "03  " & Format_DP(7, KetaKSw, Hi_Item(KanSw).THMin(Math.Abs(Sw))))
            End If
            PrintLine(PdtFno, "04  " & Format_DP(7, 3, Hi_Item(KanSw).THHaba(Math.Abs(Sw))))

        End If

        '山谷の両方の潮位が必要

        If Sw <> 0 Then
            ' Template 完底7 holds the crest or trough tide value and is written only for wave
            ' cases, never for still water.
            PrintLine(PdtFno, "$0  完底7.pfm")
            If Sw > 0 Then
                PrintLine(PdtFno, "00  " & Format_DP(8, KetaKSw, Hi_Item(KanSw).YYo(Math.Abs(Sw))))
            Else
                PrintLine(PdtFno, "00  " & Format_DP(8, KetaKSw, Hi_Item(KanSw).TYo(Math.Abs(Sw))))
            End If
        End If
        '他外力
        If g他外力Name <> "" Then
            ' The other-external-load section appears only when a name is set.
            PrintLine(PdtFno, "$0  L1.pfm")
            PrintLine(PdtFno, "00      " & g他外力Name)
            If KanSw = 0 Then
                For i = 0 To RNumA - 1

                    ' Room rows need P1 or P2 above 0.0001 in magnitude, as footing rows below do.
                    ' RoomName holds 8 names, so RNumA and RNum1 must not exceed 8.
                    If Math.Abs(g他外力法直底.P1(i)) > 0.0001 Or Math.Abs(g他外力法直底.P2(i)) > 0.0001 Then
                        PrintLine(PdtFno, "$0  完底他.pfm")
                        PrintLine(PdtFno, "00  " & RoomName(i))
                        PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, g他外力法直底.P1(i)))
                        PrintLine(PdtFno, "02  " & Format_DP(8, KetaKSw, g他外力法直底.P2(i)))
                    End If
                Next

                If gAtu.Futype(KanSw, 0) = 1 Or gAtu.Futype(KanSw, 1) = 1 Then
                    ' The outer test skips the footing rows when both sides carry negligible load;
                    ' each inner test also requires that side's Futype to be 1.
                    If ((Math.Abs(g他外力法直フ.P1(0)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(0)) > 0.0001)) _
                    Or ((Math.Abs(g他外力法直フ.P1(1)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(1)) > 0.0001)) Then
                        If (gAtu.Futype(KanSw, 0) = 1 And ((Math.Abs(g他外力法直フ.P1(0)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(0)) > 0.0001))) Then
                            PrintLine(PdtFno, "$0  完底他.pfm")
                            PrintLine(PdtFno, "00  " & H2Name(0) & "フーチング")
                            PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, g他外力法直フ.P1(0)))
                            PrintLine(PdtFno, "02  " & Format_DP(8, KetaKSw, g他外力法直フ.P2(0)))
                        End If
                        If gAtu.Futype(KanSw, 1) = 1 And ((Math.Abs(g他外力法直フ.P1(1)) > 0.0001 Or Math.Abs(g他外力法直フ.P2(1)) > 0.0001)) Then
                            PrintLine(PdtFno, "$0  完底他.pfm")
                            PrintLine(PdtFno, "00  " & H2Name(1) & "フーチング")
                            PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, g他外力法直フ.P1(1)))
                            PrintLine(PdtFno, "02  " & Format_DP(8, KetaKSw, g他外力法直フ.P2(1)))
                        End If
                    End If
                End If
            Else
                '平底
                For i = 0 To RNum1 - 1

                    ' The flat-bottom branch loops over RNum1 rooms and reads g他外力法平底 instead of
                    ' g他外力法直底.
                    If Math.Abs(g他外力法平底.P1(i)) > 0.0001 Or Math.Abs(g他外力法平底.P2(i)) > 0.0001 Then
                        PrintLine(PdtFno, "$0  完底他.pfm")
                        PrintLine(PdtFno, "00  " & RoomName(i))
                        PrintLine(PdtFno, "01  " & Format_DP(8, KetaKSw, g他外力法平底.P1(i)))
                        PrintLine(PdtFno, "02  " & Format_DP(8, KetaKSw, g他外力法平底.P2(i)))
                    End If
                Next
            End If

        End If

        '底荷重集計図  完底荷重図集計.pfm
        TKI.SetIti(gTKI0, gBKI0, KanSw)
        TKI.Clone(gTKI08) ' 基準値データのコピー
        ' A Flag below 0 skips both the conversion heading and the Tei換算 call.
        If TKI.Flag > -1 Then

            PrintLine(PdtFno, "$0  L1.pfm")
            PrintLine(PdtFno, "00      合成荷重の不規則な形状を等分布荷重および三角形分布荷重に換算する")
            Tei換算(TKI, TKI.Flag, PdtFno, KanSw)
        End If

        ' Sw = -2 and KanSw = 1 give "KHTei-21.pzk"; the same name is written to the report so it
        ' can refer to the drawing.
        Sa = "KHTei" & Format(Sw, "0") & Format(KanSw, "0") & ".pzk"
        PrintLine(PdtFno, "$0                   " & "KHTei" & Format(Sw, "0") & Format(KanSw, "0") & ".pzk")
        '出力ファイルオープン
        Index = FreeFile()
        ' OpenMode.Output creates the file under APP_PATH or empties an existing one.
        FileOpen(Index, APP_PATH + "\" + Sa, OpenMode.Output)
        PrintLine(Index, Sa & "  β版")
        PrintLine(Index, "46 60")

        ' Horizontal scale: 3000 divided by the bottom width g底全(KanSw), rounded by funMarume to
        ' 0.001, so a width of 20 gives 150 per unit width.
        RRP = funMarume(3000.0# / g底全(KanSw), 0.001, 0) '単位底幅荷重(1メートル)図面の大きさ

        SRP = CInt(500.0# * DP)

        ' From here Sa is reused as the single-space field separator.
        Sa = " "

        RP = 100 '出力位置
        Y1 = 300

        ' With RP = 100 and Y1 = 300, this writes "K 100 300 100 100 0 3", followed by the title
        ' line.
        PrintLine(Index, "K " & Format(RP, "0") & Sa & Format(Y1, "0") & Sa & Format(100, "0") & Sa & Format(100, "0") & " 0 3")
        PrintLine(Index, "荷重図")

        Dim aaJi(15) As String
        If Sw = 0 Then
            aaJi(Math.Abs(Sw)) = "      iii) 静穏時"
        ElseIf Sw > 0 Then
            aaJi(Math.Abs(Sw)) = "      i) " & Mj波の山M & "作用時"
        Else
            aaJi(Math.Abs(Sw)) = "      ii) " & Mj波の谷M & "作用時"
        End If

        ' 外形
        底外形図(Index, X2, Y2, DP, RRP, KanSw)

        '微小時補正
        If Hi_Item(KanSw).YHMax(1) > 0.0001 Then
            ' PTHi scales the peak crest load to 500 drawing units, e.g. YHMax(1) = 25 gives 20;
            ' when that maximum is not above 0.0001, PTHi keeps whatever value it already had.
            PTHi = 500.0# / Hi_Item(KanSw).YHMax(1)
        End If

        'CALE2.mdc p21 ５行目から23行目、29行目
        Y2 = CInt(Y2 + Math.Abs(gTKI20.Min) * PTHi * DP + 200 * DP)   '自重（等分布）    不規則な形状に補正しためゴチャゴチャ

        '主働有
        底荷図(Index, "-", X2, Y2, DP, RRP, PTHi, gTKI20, "  自重", "積載荷重", "   Ｄ ", "", KanSw)

        ' SRP (500 × DP) is the standard gap between consecutive diagrams.
        Y2 = Y2 + SRP  '間をあける @500→CM

        底荷図(Index, "", X2, Y2, DP, RRP, PTHi, gTKI21, "", " 静水圧", "   Ｆ", "", KanSw)

        ' The reaction diagram is placed below the hydrostatic one using U(21) as its extent, e.g.
        ' U(21) = 10 with PTHi = 20 moves Y2 by 200 + 500 = 700.
        Y2 = CInt(Y2 + U(21) * PTHi * DP + SRP)   '底版反力　最大値を採用 2019/5/7 海岸

        底荷図(Index, "+", X2, Y2, DP, RRP, PTHi, gTKI04, "", "底版反力", "   Ｒ ", "", KanSw)

        ' The uplift diagram is drawn only for wave cases (Sw not 0), and its maximum adds to the
        ' offset only when it is drawn.
        Y2 = CInt(Y2 + gTKI04.Max * PTHi * DP + 400 * DP)  '揚圧力　最大値を採用
        If Sw <> 0 Then
            底荷図(Index, "+", X2, Y2, DP, RRP, PTHi, gTKI07, "", " 揚圧力", "   Ｕ ", "", KanSw)
            Y2 = CInt(Y2 + gTKI07.Max * PTHi * DP + SRP)  '間をあける @500→CM
        End If
        ' The other-load diagram first moves down by the magnitude of its minimum so its negative
        ' part clears the previous diagram, then by its maximum plus the gap.
        If g他外力Name <> "" Then
            Y2 = CInt(Y2 + Math.Abs(gTKIETC.Min) * PTHi * DP)
            底荷図(Index, "+", X2, Y2, DP, RRP, PTHi, gTKIETC, "", g他外力Name, "   Ｅ", "", KanSw)
            Y2 = CInt(Y2 + gTKIETC.Max * PTHi * DP + SRP)
        End If


        ' gTKI08.Min is added as a magnitude, so a negative minimum moves the combined load diagram
        ' down.
        Y2 = CInt(Y2 + Math.Abs(gTKI08.Min) * PTHi * DP)   '海水圧を３条２項(4)ロとする。(下限値)

        '主働側なし

        If g他外力Name <> "" Then
            底荷図(Index, "+", X2, Y2, DP, RRP, PTHi, gTKI08, "", " 合成荷重", "Ｗ'=Ｄ+Ｆ+Ｒ+Ｕ+Ｅ", "", KanSw)
        Else
            底荷図(Index, "+", X2, Y2, DP, RRP, PTHi, gTKI08, "", " 合成荷重", "Ｗ'=Ｄ+Ｆ+Ｒ+Ｕ", "", KanSw)
        End If

        ' The gap adds the combined load maximum and the size of the design load minimum, so both
        ' diagrams clear each other before the 400 unit spacing.
        Y2 = CInt(Y2 + gTKI08.Max * PTHi * DP + Math.Abs(gTKI09.Min) * PTHi * DP + 400 * DP)  '地盤面の反力は微小分を許容無しとした 海岸

        底荷図(Index, "+", X2, Y2, DP, RRP, PTHi, gTKI09, "", " 設計荷重", "   Ｗ ", "", KanSw)

        ' Only the drawing file is closed here; PdtFno stays open for the caller.
        FileClose(Index)
    End Function

End Module
