' Writes plain-text .pzk drawing command files, one per call, and records each file's name in the
' already-open file PdtFNo as a "$0" line. Each routine opens its own file under APP_PATH with
' FreeFile and writes two header lines and one or two "K" label lines with their text. It then
' calls 底外形図 once and 底荷図 once per selected load case, closing the file at the end. Load cases
' come from the global tables gPTKI/gPTKISEI when KanSw is 0 and from gBTKI/gBTKISEI otherwise.
' G1000 is a running offset that only grows, so each diagram is placed after the previous one,
' while G200, G100, fspc and PTHi are passed unchanged to every drawing call.
Partial Module mdlZuTei
    ''' <summary>
    ''' Sw picks one group of four consecutive table entries, starting at 21 + (Sw - 1) * 4, so Sw =
    ''' 1 uses entries 21 to 24 and Sw = 2 uses 25 to 28.
    ''' </summary>
    Public Function W2_View(ByVal PdtFNo As Integer, ByVal Sw As Integer, ByVal KanSw As Integer)
        '2008/10/08********************************

        Dim G100 As Double, G200 As Integer, G1000 As Integer
        G100 = 1      '' 100%
        ' G200 is never changed here and is handed as is to 底外形図 and every 底荷図 call, while G1000
        ' starts at 1000 and is advanced between diagrams.
        G200 = 500
        G1000 = 1000
        Dim fname As String
        Dim FNo As Integer


        ' Format with 0 gives plain integer digits, so Sw = 1 and KanSw = 0 give the name
        ' KK底10.pzk, and the same name is reused on the next run.
        fname = "KK底" & Format(Sw, 0) & Format(KanSw, 0) & ".pzk"
        ' PdtFNo must already be open for output by the caller, and this line only appends the
        ' generated file name to it.
        PrintLine(PdtFNo, "$0                   " & fname)
        FNo = FreeFile()
        ' OpenMode.Output truncates any existing file of the same name, so every call rewrites the
        ' file from scratch.
        FileOpen(FNo, APP_PATH & "\" & fname, OpenMode.Output)
        PrintLine(FNo, fname & "  β版")
        PrintLine(FNo, "46 65")

        Dim fDY As Integer
        ' The fixed gap between diagrams in this routine, 700 while G100 is 1, so the first load
        ' diagram lands at 1700 after the outline at 1000.
        fDY = CInt(700 * G100)


        Dim fspc As Double
        ' The horizontal scale is 3000 divided by g底全(KanSw), passed through funMarume with step
        ' 0.001, so a value of 12 gives 250 and a value of 7 gives about 428.571.
        fspc = funMarume(3000 / g底全(KanSw), 0.001, 0)


        Dim sp As String
        sp = " "


        Dim WHead(3) As String

        WHead(0) = "設計荷重"

        ' A case gets the " その１" suffix only when a second case of the same direction exists and
        ' will be drawn as " その２", so that a lone case is labelled without any number.
        If KanSw = 0 Then
            ' The fourth entry of the group is the second downward case, and it counts as present
            ' when its Min is more than 0.0001 away from zero, which is the same test that decides
            ' whether it is drawn further down.
            If Math.Abs(gPTKI(24 + (Sw - 1) * 4).Min) > 0.0001 Then
                WHead(1) = " その１"
            Else
                WHead(1) = ""
            End If

            ' The second entry of the group is the second upward case, and it counts as present
            ' when its Max exceeds 0.0001, matching the test before its 底荷図 call.
            If gPTKI(22 + (Sw - 1) * 4).Max > 0.0001 Then
                WHead(2) = " その１"
            Else
                WHead(2) = ""
            End If
        Else
            If Math.Abs(gBTKI(24 + (Sw - 1) * 4).Min) > 0.0001 Then
                WHead(1) = " その１"
            Else
                WHead(1) = ""
            End If

            If gBTKI(22 + (Sw - 1) * 4).Max > 0.0001 Then
                WHead(2) = " その１"
            Else
                WHead(2) = ""
            End If
        End If
        WHead(3) = " その２"


        Dim Kx As Integer, Ky As Integer
        Kx = 100
        Ky = 200
        ' With Kx = 100, Ky = 200 and G100 = 1 this writes the line "K 100 200 100 100 0 3", and
        ' the text line written next carries the heading.
        PrintLine(FNo, "K " _
            & Format(Kx, "0") & sp & Format(Ky, "0") & sp & Format(100 * G100, "0") & sp & Format(100 * G100, "0") _
            & " 0 3")
        PrintLine(FNo, WHead(0))

        底外形図(FNo, G200, G1000, G100, fspc, KanSw)

        ' Only a fixed gap follows the outline here, so how far a diagram extends is never
        ' measured before the first downward case.
        G1000 = G1000 + fDY


        ' The first downward case is the third entry of the group (23 for Sw = 1) and is always
        ' drawn, labelled with WHead(1).
        If KanSw = 0 Then
            底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gPTKI(23 + (Sw - 1) * 4), "", " 下向き", "設計荷重", WHead(1), KanSw)
        Else
            底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gBTKI(23 + (Sw - 1) * 4), "", " 下向き", "設計荷重", WHead(1), KanSw)
        End If
        G1000 = G1000 + fDY
        ' The optional second downward case is drawn only if it passed the same Min test used for
        ' WHead(1), and G1000 moves on only when it was actually drawn.
        If KanSw = 0 Then
            If Math.Abs(gPTKI(24 + (Sw - 1) * 4).Min) > 0.0001 Then
                底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gPTKI(24 + (Sw - 1) * 4), "", " 下向き", "設計荷重", WHead(3), KanSw)
                G1000 = G1000 + fDY
            End If
        Else
            If Math.Abs(gBTKI(24 + (Sw - 1) * 4).Min) > 0.0001 Then
                底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gBTKI(24 + (Sw - 1) * 4), "", " 下向き", "設計荷重", WHead(3), KanSw)
                G1000 = G1000 + fDY
            End If
        End If
        ' The first upward case is the first entry of the group (21 for Sw = 1) and is always
        ' drawn.
        If KanSw = 0 Then
            底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gPTKI(21 + (Sw - 1) * 4), "", " 上向き", "設計荷重", WHead(2), KanSw)
        Else
            底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gBTKI(21 + (Sw - 1) * 4), "", " 上向き", "設計荷重", WHead(2), KanSw)
        End If

        ' Unlike the fixed gaps above, the gap after the upward case grows with the size of its
        ' Max, so with Max = 2, PTHi = 100 and G100 = 1 G1000 advances by 200 + 700.
        If KanSw = 0 Then
            G1000 = CInt(G1000 + Math.Abs(gPTKI(21 + (Sw - 1) * 4).Max) * PTHi * G100 + fDY)
        Else
            G1000 = CInt(G1000 + Math.Abs(gBTKI(21 + (Sw - 1) * 4).Max) * PTHi * G100 + fDY)
        End If
        ' The second upward case is drawn last, so G1000 is not advanced after it.
        If KanSw = 0 Then
            If gPTKI(22 + (Sw - 1) * 4).Max > 0.0001 Then
                底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gPTKI(22 + (Sw - 1) * 4), "", " 上向き", "設計荷重", WHead(3), KanSw)
            End If
        Else
            If gBTKI(22 + (Sw - 1) * 4).Max > 0.0001 Then
                底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gBTKI(22 + (Sw - 1) * 4), "", " 上向き", "設計荷重", WHead(3), KanSw)
            End If
        End If


        ' The file has to be closed here so that its FreeFile number is released and its contents
        ' are written out before the next routine opens a new file.
        FileClose(FNo)

    End Function

    ''' <summary>
    ''' Uses the fixed entries 33 to 36, which are the group that the W2_View formula would give for
    ''' Sw = 4, and first draws the calm-sea cases from the first column of gPTKISEI or gBTKISEI.
    ''' </summary>
    Public Function W3_View(ByVal PdtFNo As Integer, ByVal KanSw As Integer)
        '2008/10/08********************************
        Dim G100 As Double, G200 As Integer, G1000 As Integer
        G100 = 1      '' 100% 
        G200 = 500
        G1000 = 1000
        Dim fname As String
        Dim FNo As Integer


        ' KanSw = 1 gives the name K3底1.pzk.
        fname = "K3底" & Format(KanSw, 0) & ".pzk"
        PrintLine(PdtFNo, "$0                   " & fname)
        FNo = FreeFile()
        FileOpen(FNo, APP_PATH & "\" & fname, OpenMode.Output)
        PrintLine(FNo, fname & "  β版")
        PrintLine(FNo, "46 65")

        Dim fDY As Integer
        fDY = CInt(700 * G100)


        Dim fspc As Double
        fspc = funMarume(3000 / g底全(KanSw), 0.001, 0)


        Dim sp As String
        sp = " "

        Dim WHead(3) As String

        WHead(0) = "設計荷重"

        If KanSw = 0 Then
            If Math.Abs(gPTKI(36).Min) > 0.0001 Then
                WHead(1) = " その１"
            Else
                WHead(1) = ""
            End If

            If gPTKI(34).Max > 0.0001 Then
                WHead(2) = " その１"
            Else
                WHead(2) = ""
            End If
        Else
            If Math.Abs(gBTKI(36).Min) > 0.0001 Then
                WHead(1) = " その１"
            Else
                WHead(1) = ""
            End If

            If gBTKI(34).Max > 0.0001 Then
                WHead(2) = " その１"
            Else
                WHead(2) = ""
            End If
        End If
        WHead(3) = " その２"

        Dim Kx As Integer, Ky As Integer
        Kx = 100
        Ky = 200
        PrintLine(FNo, "K " _
            & Format(Kx, "0") & sp & Format(Ky, "0") & sp & Format(100 * G100, "0") & sp & Format(100 * G100, "0") _
            & " 0 3")
        PrintLine(FNo, WHead(0))

        ' The second heading line is written 100 below the first, at Ky = 300, and labels the
        ' calm-sea cases.
        Kx = 100
        Ky = 300
        PrintLine(FNo, "K " _
        & Format(Kx, "0") & sp & Format(Ky, "0") & sp & Format(100 * G100, "0") & sp & Format(100 * G100, "0") _
        & " 0 3")
        PrintLine(FNo, "使用性(圧縮応力)")


        底外形図(FNo, G200, G1000, G100, fspc, KanSw)

        Dim tki As TKIBody
        ' SetIti runs once before any Clone call, and tki is then refilled from a different table
        ' entry before each diagram, so every 底荷図 call here receives the case loaded just before
        ' it.
        tki.SetIti(gTKI0, gBKI0, KanSw)

        If KanSw = 0 Then
            tki.Clone(gPTKISEI(0, 0))
        Else
            tki.Clone(gBTKISEI(0, 0))
        End If
        ' Each diagram gets room for the part below its baseline plus 400 before it is drawn and
        ' for the part above afterwards, so Min = -2, Max = 1, PTHi = 100 and G100 = 1 move G1000
        ' by 600 before the call and by 100 after it.
        G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
        Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "静穏時", "H.W.L", "", KanSw)
        G1000 = CInt(G1000 + tki.Max * PTHi * G100)

        If KanSw = 0 Then
            tki.Clone(gPTKISEI(1, 0))
        Else
            tki.Clone(gBTKISEI(1, 0))
        End If
        G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
        Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "静穏時", "L.W.L", "", KanSw)
        G1000 = CInt(G1000 + tki.Max * PTHi * G100)

        ' The third water-level case, labelled gWL.XWLName, is drawn only when gkntFnl.XWL is 1.
        If gkntFnl.XWL = 1 Then
            If KanSw = 0 Then
                tki.Clone(gPTKISEI(2, 0))
            Else
                tki.Clone(gBTKISEI(2, 0))
            End If
            G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "静穏時", gWL.XWLName, "", KanSw)
            G1000 = CInt(G1000 + tki.Max * PTHi * G100)
        End If

        ' Entry 35 is the first downward design case of the group, and it is drawn only when its
        ' Min is nonzero.
        If KanSw = 0 Then
            tki.Clone(gPTKI(35))
        Else
            tki.Clone(gBTKI(35))
        End If

        ' Skipping a case leaves G1000 untouched, so the later diagrams move up to close the gap.
        If Math.Abs(tki.Min) > 0.0001 Then
            G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", " 下向き", "設計荷重", WHead(1), KanSw)
            G1000 = CInt(G1000 + tki.Max * PTHi * G100)
        End If
        If KanSw = 0 Then
            tki.Clone(gPTKI(36))
        Else
            tki.Clone(gBTKI(36))
        End If

        If Math.Abs(tki.Min) > 0.0001 Then
            G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", " 下向き", "設計荷重", WHead(3), KanSw)
            G1000 = CInt(G1000 + tki.Max * PTHi * G100)
        End If
        ' Entry 33 is the first upward design case.
        If KanSw = 0 Then
            tki.Clone(gPTKI(33))
        Else
            tki.Clone(gBTKI(33))
        End If

        ' Whether an upward case is drawn depends on its Max, but the space reserved before it
        ' still comes from its Min and the space after it from its Max.
        If Math.Abs(tki.Max) > 0.0001 Then
            G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", " 上向き", "設計荷重", WHead(2), KanSw)
            G1000 = CInt(G1000 + tki.Max * PTHi * G100)
        End If
        If KanSw = 0 Then
            tki.Clone(gPTKI(34))
        Else
            tki.Clone(gBTKI(34))
        End If

        If Math.Abs(tki.Max) > 0.0001 Then
            G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100 + 400 * G100)
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", " 上向き", "設計荷重", WHead(3), KanSw)
            G1000 = CInt(G1000 + tki.Max * PTHi * G100)
        End If
        FileClose(FNo)

    End Function
    ''' <summary>
    ''' Syu = 1 selects the 終 file and the 断面破壊 heading, and any other value selects 使 and 使用性. Only
    ''' Syu 1 and 2 match the seismic blocks below, and Syu also sets the second index of the
    ''' gPTKISEI or gBTKISEI entries used for the persistent cases.
    ''' </summary>
    Public Function Bo_View(ByVal PdtFNo As Integer, ByVal Syu As Integer, ByVal KanSw As Integer)

        Dim G100 As Double, G200 As Integer, G1000 As Integer
        G100 = 1
        G200 = 500
        G1000 = 1000
        Dim fname As String
        Dim FNo As Integer
        Dim Pitch As Integer
        If Syu = 1 Then
            fname = "KB底Bo終" & Format(KanSw, "0") & ".pzk"
        Else
            fname = "KB底Bo使" & Format(KanSw, "0") & ".pzk"
        End If
        PrintLine(PdtFNo, "$0                   " & fname)

        FNo = FreeFile()
        FileOpen(FNo, APP_PATH & "\" & fname, OpenMode.Output)
        PrintLine(FNo, fname & "  β版")
        PrintLine(FNo, "46 65")

        Dim fspc As Double
        fspc = funMarume(3000 / g底全(KanSw), 0.001, 0)

        Dim sp As String, Kx As Integer, Ky As Integer, fDY25 As Integer

        ' The gap unit comes from gZM rounded by CInt, so gZM = 150 and G100 = 1 give Pitch 150.
        Pitch = CInt(gZM * G100)
        sp = " "


        fDY25 = CInt(Pitch * 4 * G100)
        ' The minimum gap between diagrams is three pitches, 450 when Pitch is 150.
        fDY25 = CInt(Pitch * 3 * G100)


        ' Element 0 is never set or read, and entries 1 to 8 hold the heading and the labels
        ' passed to 底荷図, with WHead(3) and WHead(4) naming the two seismic case families.
        Dim WHead(8) As String

        WHead(1) = "設計荷重"

        If Syu = 1 Then
            WHead(2) = "断面破壊"
        Else
            WHead(2) = "使用性"
        End If

        WHead(3) = Mj波の山M
        WHead(4) = Mj波の谷M
        WHead(5) = "H.W.L"
        WHead(6) = "L.W.L"
        WHead(7) = gWL.XWLName
        WHead(8) = "予備"


        Kx = 100
        Ky = 200
        PrintLine(FNo, "K " _
            & Format(Kx, "0") & sp & Format(Ky, "0") & sp & Format(100 * G100, "0") & sp & Format(100 * G100, "0") _
            & " 0 3")
        PrintLine(FNo, WHead(1))

        ' A second heading, written 100 below the first, appears only when 設計Sw is nonzero.
        If 設計Sw <> 0 Then


            Kx = 100
            Ky = CInt(200 + 100 * G100)
            PrintLine(FNo, "K " _
            & Format(Kx, "0") & sp & Format(Ky, "0") & sp & Format(100 * G100, "0") & sp & Format(100 * G100, "0") _
            & " 0 3")
            PrintLine(FNo, WHead(2) & "(設計荷重)")

        End If
        ''  基礎版(下向　H.W.L)
        '                   <----DX--->
        '                  ________________  y11
        '                  ^
        '  y10             |DY1            ｜
        '       ______     v               ｜
        '      ^      ^上向き            　｜
        '      |DY2   |                   v
        '      |      |----->     <-------0
        '  y1  v      v   2deg
        'Y1 ,y11,  DY1, DY2, 2deg
        '--------------------------------------------
        底外形図(FNo, G200, G1000, G100, fspc, KanSw)
        Dim tki As TKIBody
        tki.SetIti(gTKI0, gBKI0, KanSw)

        G1000 = G1000 + fDY25
        ' The first case is drawn only when K2007Sw and 設計Sw are both 1 and GP(3) is positive,
        ' using entry 8 for Syu = 1 and entry 16 for Syu = 2.
        If Hensu.K2007Sw = 1 And 設計Sw = 1 And GP(3) > 0.0001 Then


            If KanSw = 0 Then
                If Syu = 1 Then
                    tki.Clone(gPTKI(8))  '' Bo最大浮上り時 (II 1-31)
                Else
                    tki.Clone(gPTKI(16))  '' Bo最大浮上り時 (II 1-31)
                End If
            Else
                If Syu = 1 Then
                    tki.Clone(gBTKI(8))  '' Bo最大浮上り時 (II 1-31)
                Else
                    tki.Clone(gBTKI(16))  '' Bo最大浮上り時 (II 1-31)
                End If
            End If

            ' Every case in this routine reserves the larger of its scaled Min and fDY25 before it
            ' is drawn, so with fDY25 = 450, Min = -3 and PTHi = 200 G1000 grows by 600, while Min
            ' = -1 gives only 450.
            If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
            Else
                G1000 = G1000 + fDY25
            End If
            底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "浮遊時", "", "", KanSw)

            ' After a diagram G1000 moves past its scaled Max plus a further fDY25, which keeps
            ' the gap between neighbouring diagrams at least fDY25.
            G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)

        End If
        ' The calm-sea cases use column 0 of gPTKISEI or gBTKISEI, with rows 0, 1 and 2 for H.W.L,
        ' L.W.L and the extra level, and each row is drawn only if its 検討潮位Sw flag for this KanSw
        ' is 1.
        If 設計Sw = 0 And 静Sw = 1 Then

            ''H.W.L波
            If 検討潮位Sw(0, KanSw) = 1 Then
                If KanSw = 0 Then
                    tki.Clone(gPTKISEI(0, 0))  '' HWL 静穏      (II 1-31)
                Else
                    tki.Clone(gBTKISEI(0, 0))  '' HWL 静穏      (II 1-31)
                End If

                If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If

                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "静穏時", WHead(5), "", KanSw)


                G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)

            End If

            ''L.W.L波
            If 検討潮位Sw(1, KanSw) = 1 Then
                If KanSw = 0 Then
                    tki.Clone(gPTKISEI(1, 0))  '' LWL 静穏      (II 1-31)
                Else
                    tki.Clone(gBTKISEI(1, 0))  '' LWL 静穏      (II 1-31)
                End If
                If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If

                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "静穏時", WHead(6), "", KanSw)

                G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)

            End If
            If gkntFnl.XWL = 1 Then
                ''任意波
                If KanSw = 0 Then
                    ' tki is refilled here before the 検討潮位Sw(2) test, so when that flag is off
                    ' nothing is drawn and tki only matters to the next Clone.
                    tki.Clone(gPTKISEI(2, 0))  '' 任意波 静穏      (II 1-31)
                Else
                    tki.Clone(gBTKISEI(2, 0))  '' 任意波 静穏      (II 1-31)
                End If
                If 検討潮位Sw(2, KanSw) = 1 Then

                    If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                        G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                    Else
                        G1000 = G1000 + fDY25
                    End If

                    Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "静穏時", WHead(7), "", KanSw)


                    G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
                End If
            End If

        End If
        ' The persistent cases take the same three rows but read column Syu, so Syu = 1 and Syu =
        ' 2 show different result sets under the 永続状態 label.
        If 設計Sw = 1 And 底永続検討Sw = 1 Then

            ''永続波に対し (II 1-31)
            ''H.W.L波
            ''指針、底解説図2.4.44より
            If 検討潮位Sw(0, KanSw) = 1 Then
                If KanSw = 0 Then
                    tki.Clone(gPTKISEI(0, Syu))  '' HWL      (II 1-31)
                Else
                    tki.Clone(gBTKISEI(0, Syu))  '' HWL      (II 1-31)
                End If
                If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If


                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "永続状態", WHead(5), "", KanSw)

                G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)

            End If

            ''L.W.L波
            ''指針
            If 検討潮位Sw(1, KanSw) = 1 Then
                If KanSw = 0 Then
                    tki.Clone(gPTKISEI(1, Syu))  '' LWL      (II 1-31)
                Else
                    tki.Clone(gBTKISEI(1, Syu))  '' LWL      (II 1-31)
                End If
                If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If

                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "永続状態", WHead(6), "", KanSw)


                G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
            End If
            If gkntFnl.XWL = 1 Then
                ''任意波
                If KanSw = 0 Then
                    tki.Clone(gPTKISEI(2, Syu))  '' 任意波      (II 1-31)
                Else
                    tki.Clone(gBTKISEI(2, Syu))  '' 任意波      (II 1-31)
                End If
                If 検討潮位Sw(2, KanSw) = 1 Then
                    If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                        G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                    Else
                        G1000 = G1000 + fDY25
                    End If

                    Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", "永続状態", WHead(7), "", KanSw)

                    G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
                End If
            End If


        End If
        '''<<<< 地　　　　　　　　震　　　>>>>''''<<<<<<<<<<<<<<<<
        '''<<<< 地　　　　　　　　震　　　>>>>''''<<<<<<<<<<<<<<<<

        ''>>>>>>>>>> 断面破壊
        ''地震　H.W.L 変形
        If Syu = 1 And 検討潮位Sw(0, KanSw) = 1 Or Syu = 2 And 検討潮位Sw(4, KanSw) = 1 Then

            ' The condition above reads as (Syu = 1 And flag 0) Or (Syu = 2 And flag 4), because
            ' And binds tighter than Or, so Syu = 1 uses flags 0 to 2 and Syu = 2 uses flags 4 to
            ' 6.
            If KanSw = 0 Then
                ' Entry (Syu - 1) * 8 + 1 is 1 for Syu = 1 and 9 for Syu = 2, and the two
                ' following blocks add 2 and 3, giving entries 1 to 3 or 9 to 11 labelled
                ' WHead(3).
                tki.Clone(gPTKI((Syu - 1) * 8 + 1))  '' Z軸あり        (II 1-31)
            Else
                tki.Clone(gBTKI((Syu - 1) * 8 + 1))  '' Z軸あり        (II 1-31)
            End If
            If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
            Else
                G1000 = G1000 + fDY25
            End If

            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", WHead(3), WHead(5), "", KanSw)


            G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
        End If
        '地震　L.W.L 変形
        If Syu = 1 And 検討潮位Sw(1, KanSw) = 1 Or Syu = 2 And 検討潮位Sw(5, KanSw) = 1 Then
            If KanSw = 0 Then
                tki.Clone(gPTKI((Syu - 1) * 8 + 2))  '' Z軸あり        (II 1-31)
            Else
                tki.Clone(gBTKI((Syu - 1) * 8 + 2))  '' Z軸あり        (II 1-31)
            End If
            If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
            Else
                G1000 = G1000 + fDY25
            End If
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", WHead(3), WHead(6), "", KanSw)


            G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
        End If
        If gkntFnl.XWL = 1 Then
            ''地震　任意波 変形
            If Syu = 1 And 検討潮位Sw(2, KanSw) = 1 Or Syu = 2 And 検討潮位Sw(6, KanSw) = 1 Then
                If KanSw = 0 Then
                    tki.Clone(gPTKI((Syu - 1) * 8 + 3))  '' Z軸あり        (II 1-31)
                Else
                    tki.Clone(gBTKI((Syu - 1) * 8 + 3))  '' Z軸あり        (II 1-31)
                End If
                If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If

                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", WHead(3), WHead(7), "", KanSw)


                G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
            End If
        End If

        ''地震　H.W.L 変形  turn_over
        If Syu = 1 And 検討潮位Sw(0, KanSw) = 1 Or Syu = 2 And 検討潮位Sw(4, KanSw) = 1 Then
            ' This second seismic family uses offsets 5 to 7, which are entries 5 to 7 for Syu = 1
            ' or 13 to 15 for Syu = 2, and it is labelled WHead(4) but checks the same 検討潮位Sw
            ' flags as the first family.
            If KanSw = 0 Then
                tki.Clone(gPTKI((Syu - 1) * 8 + 5))  '' Z軸あり        (II 1-31)
            Else
                tki.Clone(gBTKI((Syu - 1) * 8 + 5))  '' Z軸あり        (II 1-31)
            End If
            If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
            Else
                G1000 = G1000 + fDY25
            End If
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", WHead(4), WHead(5), "", KanSw)

            G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
        End If
        '地震　L.W.L 変形  turn_over
        If Syu = 1 And 検討潮位Sw(1, KanSw) = 1 Or Syu = 2 And 検討潮位Sw(5, KanSw) = 1 Then
            If KanSw = 0 Then
                tki.Clone(gPTKI((Syu - 1) * 8 + 6))  '' Z軸あり        (II 1-31)
            Else
                tki.Clone(gBTKI((Syu - 1) * 8 + 6))  '' Z軸あり        (II 1-31)
            End If
            If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
            Else
                G1000 = G1000 + fDY25
            End If
            Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", WHead(4), WHead(6), "", KanSw)

            G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)

        End If

        ''地震　任意波 変形
        If gkntFnl.XWL = 1 Then
            If Syu = 1 And 検討潮位Sw(2, KanSw) = 1 Or Syu = 2 And 検討潮位Sw(6, KanSw) = 1 Then
                If KanSw = 0 Then
                    tki.Clone(gPTKI((Syu - 1) * 8 + 7))  '' Z軸あり        (II 1-31)
                Else
                    tki.Clone(gBTKI((Syu - 1) * 8 + 7))  '' Z軸あり        (II 1-31)
                End If
                If Math.Abs(tki.Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(tki.Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If
                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, tki, "", WHead(4), WHead(7), "", KanSw)

                G1000 = CInt(G1000 + (tki.Max * PTHi * G100) + fDY25)
            End If
        End If

        ''>>>>>>>>>> 断面破壊　設計荷重
        If 荷重比較TSw = 3 Or 係防Sw = 2 And gkntFnl.XWL = 1 Then

        Else
            ' Reached unless 荷重比較TSw is 3 or both 係防Sw = 2 and XWL = 1, which again groups the And
            ' first, and it draws entry 23 + (Syu - 1) * 4 downward followed by entry 21 + (Syu -
            ' 1) * 4 upward, which are 23 and 21 for Syu = 1 and 27 and 25 for Syu = 2.
            If KanSw = 0 Then
                If Math.Abs(gPTKI(23 + (Syu - 1) * 4).Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(gPTKI(23 + (Syu - 1) * 4).Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If

                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gPTKI(23 + (Syu - 1) * 4), "", " 下向き", "設計荷重", "", KanSw)
                ' The gap between the two design diagrams is a fixed 500 and does not depend on
                ' the size of the downward case.
                G1000 = CInt(G1000 + 500 * G100)
                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gPTKI(21 + (Syu - 1) * 4), "", " 上向き", "設計荷重", "", KanSw)
            Else
                If Math.Abs(gBTKI(23 + (Syu - 1) * 4).Min) * PTHi * G100 > fDY25 Then
                    G1000 = CInt(G1000 + Math.Abs(gBTKI(23 + (Syu - 1) * 4).Min) * PTHi * G100)
                Else
                    G1000 = G1000 + fDY25
                End If
                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gBTKI(23 + (Syu - 1) * 4), "", " 下向き", "設計荷重", "", KanSw)
                G1000 = CInt(G1000 + 500 * G100)
                Call 底荷図(FNo, "+", G200, G1000, G100, fspc, PTHi, gBTKI(21 + (Syu - 1) * 4), "", " 上向き", "設計荷重", "", KanSw)
            End If
        End If


        ' The upward design case, when drawn, is the last one written, so no gap is added after it
        ' before the file is closed.
        FileClose(FNo)

    End Function


End Module
