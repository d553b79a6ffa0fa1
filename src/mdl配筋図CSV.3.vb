' Writes the horizontal reinforcement of one side-wall face as CSV drawing records. It starts with
' a single LAYER line, then handles each segment i = 1..RNumA, which runs from gTKI0.Z(i).L(0) to
' L(1), in four passes, one per quarter of the segment's length. Each pass starts 100 below the
' wall height and walks the height kgal0 downward. At each height it takes the section index from
' GetLXNumSoku, picks a bar identifier from HKK1/HKK2 for that section, and writes a
' DRAW-REINFORCES header, two DRAW-REINFORCE points and a DRAW-REINFORCEE terminator. Every pass
' ends with one extra bar at the lower limit dSize. The function reads module-level state (gTKI0,
' TKR, HKK1, HKK2, STA, TekPit, RNumA, MomentVN) that must already be set, and writes to FNumCSV,
' which must be open for output.
Partial Module mdl配筋図CSV

    '    側壁水平面座標（外3内3外6内6）'--------------------------------------------------------------------------
    '	[関 数 名] CSV側壁水平
    '
    '	[機能］側壁水平配筋のＣＳＶファイル出力
    '
    '	[引数］FNumCSV:ファイル番号
    '	　　　　PCL    ：界面番号
    '                   
    '
    '	[戻り値]　    ：0　正常終了
    '
    '	[備  考]
    '
    '--------------------------------------------------------------------------
    Function CSV側壁水平(ByVal FNumCSV As Integer, ByVal LNo1 As Integer, ByVal LNo2 As Integer, ByVal wFuHaba() As Double, _
                         ByVal PCL() As Integer, ByVal BNo As Integer, Optional ByVal ENPtn As Integer = 0) As Integer
        ' kgal holds the along-wall position of a bar end point, and kgal0 the height being
        ' placed, which is stepped downward in each pass.
        Dim kgal As Integer
        Dim kgal0 As Integer
        ' akal toggles between 0 and 1 from bar to bar so that sections with a second identifier
        ' alternate DH1 and DH2; 0 always selects DH1.
        Dim akal As Integer

        Dim wPcd As String = ""
        Dim wLyr As String = ""
        Dim itake As Integer
        Dim iPcl As Integer
        Dim ikosu As Integer
        Dim wcmm As String = ","
        ' wBaseCenter is the position of this bar layer across the wall thickness, and every point
        ' written below repeats it unchanged.
        Dim wBaseCenter As Integer

        ' LNo1 selects the face: 2 and 1 are measured from the near face, while 26 and 25 are
        ' measured back from GetH(1); any other value leaves wLyr and wBaseCenter at their initial
        ' values.
        If LNo1 = 2 Then
            wLyr = "側壁(堤頭側)水平筋－外側"
            ' Cover plus 10, scaled by 1000; e.g. SokuSt = 0.07 gives CInt((0.07 + 0.01) * 1000) =
            ' 80.
            wBaseCenter = CInt((Hensu寸法潮位.gKaburi.SokuSt + 10 / 1000) * 1000) '2014/02/14
        ElseIf LNo1 = 1 Then
            wLyr = "側壁(堤頭側)水平筋－内側"
            ' Wall thickness less inner cover less 10; e.g. Soku = 0.5 and SokuUt = 0.07 give
            ' CInt((0.5 - 0.08) * 1000) = 420.
            wBaseCenter = CInt((Hensu寸法潮位.gAtu.Soku - (Hensu寸法潮位.gKaburi.SokuUt + 10 / 1000)) * 1000) '2014/02/14
        ElseIf LNo1 = 26 Then
            wLyr = "側壁(堤幹側)水平筋－外側"
            ' Mirrors the outer position from the far end; e.g. GetH(1) = 5.0 and SokuSt = 0.07
            ' give 4920.
            wBaseCenter = CInt((frmMain.GetH(1) - (Hensu寸法潮位.gKaburi.SokuSt + 10 / 1000)) * 1000)
            ' When 函Sw is 0 the table lookups switch to indices 2/6 (1/5 in the inner case), while
            ' the label and wBaseCenter keep the values set just above.
            If 函Sw = 0 Then
                LNo1 = 2 : LNo2 = 6
            End If
        ElseIf LNo1 = 25 Then
            wLyr = "側壁(堤幹側)水平筋－内側"
            wBaseCenter = CInt((frmMain.GetH(1) - Hensu寸法潮位.gAtu.Soku + (Hensu寸法潮位.gKaburi.SokuUt + 10 / 1000)) * 1000)
            If 函Sw = 0 Then
                LNo1 = 1 : LNo2 = 5
            End If

        End If

        ' The LAYER record is written once, before any bar, and the label line is padded with 19
        ' trailing commas.
        wPcd = "LAYER" '2015/01/23
        Print(FNumCSV, wPcd & wcmm)
        PrintLine(FNumCSV, wLyr & ",,,,,,,,,,,,,,,,,,,")

        For i = 1 To RNumA
            ' wPitch is half of gAtu.Tei scaled by 1000, and it is passed to GetLXNumSoku together
            ' with the wall height xKabe.
            Dim wPitch As Double = gAtu.Tei / 2 * 1000
            Dim xKabe As Double = (gKJotan - gKKatan) * 1000
            ' A Dim with an initializer inside the For body runs again for every i, so pHitoKbnz
            ' restarts at 0 for each segment but carries over between that segment's four passes.
            Dim pHitoKbn = 0
            Dim pHitoKbnz = 0
            ' wScale is the segment length, which the four passes split at L(0) + wScale/4,
            ' wScale/2 and wScale*0.75.
            Dim wScale As Double = gTKI0.Z(i).L(1) - gTKI0.Z(i).L(0)
            Dim DH1 As Integer
            Dim DH2 As Integer
            Dim KabeTop As Integer
            Dim pHito As Integer
            Dim pLyr As Integer
            Dim dSize As Integer
            Dim w_Start As Double
            Dim wLNo As Integer

            ' The first Ceiling(RNumA/2) segments read the LNo1 tables and the rest read LNo2;
            ' e.g. RNumA = 5 gives 3, so i = 1..3 use LNo1 and i = 4..5 use LNo2.
            If i <= Math.Ceiling(RNumA / 2) Then
                wLNo = LNo1
            Else
                wLNo = LNo2
            End If

            ' dSize is the lowest bar height, Tei plus half of Hanti scaled by 1000; every pass
            ' places its closing bar exactly here.
            dSize = CInt((Hensu寸法潮位.gAtu.Tei + Hensu寸法潮位.gAtu.Hanti / 2) * 1000)
            ' Every pass begins 100 below the wall height xKabe.
            KabeTop = CInt(xKabe - 100)
            kgal0 = KabeTop
            akal = 0
            pHitoKbn = 0
            ' pLyr is the table column for the pass. The first quarter uses 5 on segment 1 and 3
            ' elsewhere. The two middle quarters use 4 on the first and last segments and 1
            ' elsewhere. The last quarter uses 5 on the last segment and 3 elsewhere.
            If i = 1 Then
                pLyr = 5
            ElseIf i >= 2 Then
                pLyr = 3
            End If

            ' The loop stops once kgal0 falls below dSize plus half of TekPit*10, which leaves
            ' room for the closing bar at dSize; e.g. dSize = 600 and TekPit = 20 end it below
            ' 700.
            Do Until kgal0 < dSize + TekPit * 10 / 2
                ' At the boundary index MomentVN, the next section is used instead when its TKR
                ' value is larger.
                pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
                If pHitoKbn = MomentVN AndAlso TKR(pHitoKbn, pLyr, wLNo, 0) < TKR(pHitoKbn + 1, pLyr, wLNo, 0) Then pHitoKbn = MomentVN + 1
                ' On a section change, BasePitchCheck against KabeTop decides whether the change
                ' takes effect at this height: 0 keeps the previous section, and any other result
                ' restarts the alternation with DH1.
                If pHitoKbn <> pHitoKbnz Then
                    If BasePitchCheck(KabeTop, kgal0, CInt(TekPit * 10)) = 0 Then
                        pHitoKbn = pHitoKbnz
                    Else
                        akal = 0
                    End If
                End If
                DH1 = HKK1(pHitoKbn, pLyr, wLNo, 0)
                DH2 = HKK2(pHitoKbn, pLyr, wLNo, 0)
                ' A DH2 of 0 means the section has only one identifier, so akal is forced to 0 and
                ' DH1 is written.
                If DH2 = 0 Then
                    akal = 0
                End If
                If akal = 0 Then
                    pHito = DH1
                Else
                    pHito = DH2
                End If
                ' Each bar is one group: this header (S plus BNo, the identifier, 0, PCL(pHito),
                ' 6), then two points, then the DRAW-REINFORCEE terminator. The order must stay as
                ' it is.
                wPcd = "DRAW-REINFORCES"
                wLyr = "S" & BNo
                itake = 0
                ' PCL is indexed by the bar identifier itself, so every value from HKK1/HKK2 must
                ' lie within PCL's bounds.
                iPcl = PCL(pHito)
                ikosu = 6
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, wLyr & wcmm)
                Print(FNumCSV, pHito & wcmm)
                Print(FNumCSV, itake & wcmm)
                Print(FNumCSV, iPcl & wcmm)
                PrintLine(FNumCSV, ikosu)

                ' On segment 1 the first quarter starts past wFuHaba(0) plus cover plus 10, rather
                ' than at L(0).
                If i = 1 Then kgal = CInt((wFuHaba(0) + Hensu寸法潮位.gKaburi.SokuSt + 10 / 1000) * 1000) Else kgal = CInt(gTKI0.Z(i).L(0) * 1000)
                wPcd = "DRAW-REINFORCE"
                Print(FNumCSV, wPcd & wcmm)
                ' A point is written as (along-wall position, wBaseCenter, height, 0, 0, 0); both
                ' points of a bar share wBaseCenter and kgal0, so only the first value differs.
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")

                ' The bar ends at the quarter point, where the next pass's bars begin.
                kgal = CInt((gTKI0.Z(i).L(0) + wScale / 4) * 1000)
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")
                wPcd = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wPcd)

                ' The step is a full TekPit*10 for a single identifier and half of it when DH1 and
                ' DH2 alternate, so each identifier still repeats at the full pitch. Bit 2 of STA
                ' doubles the step; e.g. TekPit = 20 with DH2 set steps 100, or 200 with the bit
                ' set.
                If DH2 = 0 Then
                    w_Start = 1
                Else
                    w_Start = 0.5
                End If
                If (HensuForm.STA(pHitoKbn, pLyr, wLNo, 0) And 2) = 2 Then
                    w_Start = w_Start * 2
                End If
                kgal0 = CInt(kgal0 - TekPit * w_Start * 10)
                ' akal flips after every bar, so consecutive bars within a section alternate
                ' between DH1 and DH2.
                If akal = 0 Then
                    akal = 1
                Else
                    akal = 0
                End If
                ' The section is remembered so that the next iteration, or the next pass of this
                ' segment, can detect a change.
                pHitoKbnz = pHitoKbn
            Loop

            ' The closing bar always uses DH1 of the section at dSize. It skips the MomentVN
            ' adjustment and BasePitchCheck, and it is written even when the loop body never ran.
            kgal0 = dSize
            pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
            pHito = HKK1(pHitoKbn, pLyr, wLNo, 0)
            wPcd = "DRAW-REINFORCES"
            wLyr = "S" & BNo
            itake = 0
            iPcl = PCL(pHito)
            ikosu = 6
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, wLyr & wcmm)
            Print(FNumCSV, pHito & wcmm)
            Print(FNumCSV, itake & wcmm)
            Print(FNumCSV, iPcl & wcmm)
            PrintLine(FNumCSV, ikosu)
            ' It spans the same first quarter as the loop bars, including the segment 1 start
            ' rule.
            If i = 1 Then kgal = CInt((wFuHaba(0) + Hensu寸法潮位.gKaburi.SokuSt + 10 / 1000) * 1000) Else kgal = CInt(gTKI0.Z(i).L(0) * 1000)
            wPcd = "DRAW-REINFORCE"
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            kgal = CInt((gTKI0.Z(i).L(0) + wScale / 4) * 1000)
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            wPcd = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wPcd)

            ' The second quarter repeats the descent from KabeTop, with bars running from L(0) +
            ' wScale/4 to L(0) + wScale/2.
            kgal0 = KabeTop
            akal = 0
            pHitoKbn = 0
            ' The first and last segments use column 4, and inner segments use column 1.
            If i = 1 Or i = RNumA Then pLyr = 4 Else pLyr = 1
            If i = 1 Or i = RNumA Then
                pLyr = 4
            Else
                pLyr = 1
            End If

            ' The stop rule, section choice and alternation match the first pass; only the column
            ' and span differ.
            Do Until kgal0 < dSize + TekPit * 10 / 2
                pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
                If pHitoKbn = MomentVN AndAlso TKR(pHitoKbn, pLyr, wLNo, 0) < TKR(pHitoKbn + 1, pLyr, wLNo, 0) Then pHitoKbn = MomentVN + 1
                If pHitoKbn <> pHitoKbnz Then
                    If BasePitchCheck(KabeTop, kgal0, CInt(TekPit * 10)) = 0 Then
                        pHitoKbn = pHitoKbnz
                    Else
                        akal = 0
                    End If
                End If
                DH1 = HKK1(pHitoKbn, pLyr, wLNo, 0)
                DH2 = HKK2(pHitoKbn, pLyr, wLNo, 0)
                If DH2 = 0 Then
                    akal = 0
                End If
                If akal = 0 Then
                    pHito = DH1
                Else
                    pHito = DH2
                End If
                wPcd = "DRAW-REINFORCES"
                wLyr = "S" & BNo
                itake = 0
                iPcl = PCL(pHito)
                ikosu = 6

                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, wLyr & wcmm)
                Print(FNumCSV, pHito & wcmm)
                Print(FNumCSV, itake & wcmm)
                Print(FNumCSV, iPcl & wcmm)
                PrintLine(FNumCSV, ikosu)
                kgal = CInt((gTKI0.Z(i).L(0) + wScale / 4) * 1000)
                wPcd = "DRAW-REINFORCE"
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")
                kgal = CInt((gTKI0.Z(i).L(0) + wScale / 2) * 1000)
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")
                wPcd = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wPcd)
                If DH2 = 0 Then
                    w_Start = 1
                Else
                    w_Start = 0.5
                End If
                If (HensuForm.STA(pHitoKbn, pLyr, wLNo, 0) And 2) = 2 Then
                    w_Start = w_Start * 2
                End If
                ' Same step rule as the first pass: TekPit*10 times 1 or 0.5, doubled when bit 2
                ' of STA is set.
                kgal0 = CInt(kgal0 - TekPit * w_Start * 10)  '2013/11/15
                If akal = 0 Then
                    akal = 1
                Else
                    akal = 0
                End If
                pHitoKbnz = pHitoKbn
            Loop

            ' Closing bar of the second quarter, at dSize, using DH1.
            kgal0 = dSize
            pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
            pHito = HKK1(pHitoKbn, pLyr, wLNo, 0)
            wPcd = "DRAW-REINFORCES"
            wLyr = "S" & BNo
            itake = 0
            iPcl = PCL(pHito)
            ikosu = 6
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, wLyr & wcmm)
            Print(FNumCSV, pHito & wcmm)
            Print(FNumCSV, itake & wcmm)
            Print(FNumCSV, iPcl & wcmm)
            PrintLine(FNumCSV, ikosu)
            kgal = CInt((gTKI0.Z(i).L(0) + wScale / 4) * 1000)
            wPcd = "DRAW-REINFORCE"
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            kgal = CInt((gTKI0.Z(i).L(0) + wScale / 2) * 1000)
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            wPcd = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wPcd)

            ' The third quarter runs from L(0) + wScale/2 to L(0) + wScale*0.75, with the same
            ' column rule as the second.
            kgal0 = KabeTop
            akal = 0
            pHitoKbn = 0
            If i = 1 Or i = RNumA Then
                pLyr = 4
            Else
                pLyr = 1
            End If

            Do Until kgal0 < dSize + TekPit * 10 / 2
                pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
                If pHitoKbn = MomentVN AndAlso TKR(pHitoKbn, pLyr, wLNo, 0) < TKR(pHitoKbn + 1, pLyr, wLNo, 0) Then pHitoKbn = MomentVN + 1
                If pHitoKbn <> pHitoKbnz Then
                    If BasePitchCheck(KabeTop, kgal0, CInt(TekPit * 10)) = 0 Then
                        pHitoKbn = pHitoKbnz
                    Else
                        akal = 0
                    End If
                End If
                DH1 = HKK1(pHitoKbn, pLyr, wLNo, 0)
                DH2 = HKK2(pHitoKbn, pLyr, wLNo, 0)
                If DH2 = 0 Then
                    akal = 0
                End If
                If akal = 0 Then
                    pHito = DH1
                Else
                    pHito = DH2
                End If
                wPcd = "DRAW-REINFORCES"
                wLyr = "S" & BNo
                itake = 0
                iPcl = PCL(pHito)
                ikosu = 6

                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, wLyr & wcmm)
                Print(FNumCSV, pHito & wcmm)
                Print(FNumCSV, itake & wcmm)
                Print(FNumCSV, iPcl & wcmm)
                PrintLine(FNumCSV, ikosu)
                ' Bars here start where the second quarter's bars end.
                kgal = CInt((gTKI0.Z(i).L(0) + wScale / 2) * 1000)
                wPcd = "DRAW-REINFORCE"
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")
                kgal = CInt((gTKI0.Z(i).L(0) + wScale * 0.75) * 1000)
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")
                wPcd = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wPcd)
                If DH2 = 0 Then
                    w_Start = 1
                Else
                    w_Start = 0.5
                End If
                If (HensuForm.STA(pHitoKbn, pLyr, wLNo, 0) And 2) = 2 Then

                    w_Start = w_Start * 2
                End If
                kgal0 = CInt(kgal0 - TekPit * w_Start * 10)
                If akal = 0 Then
                    akal = 1
                Else
                    akal = 0
                End If

                pHitoKbnz = pHitoKbn
            Loop

            ' Closing bar of the third quarter, at dSize, using DH1.
            kgal0 = dSize
            pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
            pHito = HKK1(pHitoKbn, pLyr, wLNo, 0)
            wPcd = "DRAW-REINFORCES"
            wLyr = "S" & BNo
            itake = 0
            iPcl = PCL(pHito)
            ikosu = 6
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, wLyr & wcmm)
            Print(FNumCSV, pHito & wcmm)
            Print(FNumCSV, itake & wcmm)
            Print(FNumCSV, iPcl & wcmm)
            PrintLine(FNumCSV, ikosu)
            kgal = CInt((gTKI0.Z(i).L(0) + wScale / 2) * 1000)
            wPcd = "DRAW-REINFORCE"
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            kgal = CInt((gTKI0.Z(i).L(0) + wScale * 0.75) * 1000)
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")

            wPcd = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wPcd)

            ' The fourth quarter runs from L(0) + wScale*0.75 to the segment end, and only the
            ' last segment uses column 5.
            kgal0 = KabeTop
            akal = 0
            pHitoKbn = 0
            If i = RNumA Then
                pLyr = 5
            ElseIf i < RNumA Then
                pLyr = 3
            End If

            Do Until kgal0 < dSize + TekPit * 10 / 2
                pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
                If pHitoKbn = MomentVN AndAlso TKR(pHitoKbn, pLyr, wLNo, 0) < TKR(pHitoKbn + 1, pLyr, wLNo, 0) Then pHitoKbn = MomentVN + 1
                If pHitoKbn <> pHitoKbnz Then
                    If BasePitchCheck(KabeTop, kgal0, CInt(TekPit * 10)) = 0 Then
                        pHitoKbn = pHitoKbnz
                    Else
                        akal = 0
                    End If
                End If
                DH1 = HKK1(pHitoKbn, pLyr, wLNo, 0)
                DH2 = HKK2(pHitoKbn, pLyr, wLNo, 0)
                If DH2 = 0 Then
                    akal = 0
                End If
                If akal = 0 Then
                    pHito = DH1
                Else
                    pHito = DH2
                End If
                wPcd = "DRAW-REINFORCES"
                wLyr = "S" & BNo
                itake = 0
                iPcl = PCL(pHito)
                ikosu = 6

                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, wLyr & wcmm)
                Print(FNumCSV, pHito & wcmm)
                Print(FNumCSV, itake & wcmm)
                Print(FNumCSV, iPcl & wcmm)
                PrintLine(FNumCSV, ikosu)
                kgal = CInt((gTKI0.Z(i).L(0) + wScale * 0.75) * 1000)
                wPcd = "DRAW-REINFORCE"
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")

                ' On the last segment the bar stops short of GetH(0) by wFuHaba(1) plus cover plus
                ' 10, mirroring the start rule of segment 1; e.g. GetH(0) = 20, wFuHaba(1) = 0.5
                ' and SokuSt = 0.07 give 19420.
                If i = RNumA Then
                    kgal = CInt((frmMain.GetH(0) - wFuHaba(1) - (Hensu寸法潮位.gKaburi.SokuSt + 10 / 1000)) * 1000)
                Else
                    kgal = CInt(gTKI0.Z(i).L(1) * 1000)
                End If
                Print(FNumCSV, wPcd & wcmm)
                Print(FNumCSV, kgal & wcmm)
                Print(FNumCSV, wBaseCenter & wcmm)
                Print(FNumCSV, kgal0 & wcmm)
                Print(FNumCSV, "0" & wcmm)
                Print(FNumCSV, "0" & wcmm)
                PrintLine(FNumCSV, "0")
                wPcd = "DRAW-REINFORCEE"
                PrintLine(FNumCSV, wPcd)

                ' The step uses the section and identifiers chosen for this bar, so a section
                ' change alters the spacing from the next bar on.
                If DH2 = 0 Then
                    w_Start = 1
                Else
                    w_Start = 0.5
                End If
                If (HensuForm.STA(pHitoKbn, pLyr, wLNo, 0) And 2) = 2 Then
                    w_Start = w_Start * 2
                End If
                kgal0 = CInt(kgal0 - TekPit * w_Start * 10)
                If akal = 0 Then
                    akal = 1
                Else
                    akal = 0
                End If

                pHitoKbnz = pHitoKbn
            Loop

            ' Closing bar of the fourth quarter, at dSize, using DH1 and the same end rule as the
            ' loop bars.
            kgal0 = dSize
            pHitoKbn = GetLXNumSoku(kgal0, CInt(wPitch), CInt(xKabe), MomentVN)
            pHito = HKK1(pHitoKbn, pLyr, wLNo, 0)
            wPcd = "DRAW-REINFORCES"
            wLyr = "S" & BNo
            itake = 0
            iPcl = PCL(pHito)
            ikosu = 6

            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, wLyr & wcmm)
            Print(FNumCSV, pHito & wcmm)
            Print(FNumCSV, itake & wcmm)
            Print(FNumCSV, iPcl & wcmm)
            PrintLine(FNumCSV, ikosu)
            kgal = CInt((gTKI0.Z(i).L(0) + wScale * 0.75) * 1000)
            wPcd = "DRAW-REINFORCE"
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            ' The end point follows the same rule as inside the loop: the last segment stops short
            ' of GetH(0), and others end at L(1).
            If i = RNumA Then
                kgal = CInt((frmMain.GetH(0) - wFuHaba(1) - (Hensu寸法潮位.gKaburi.SokuSt + 10 / 1000)) * 1000)
            Else
                kgal = CInt(gTKI0.Z(i).L(1) * 1000)
            End If
            Print(FNumCSV, wPcd & wcmm)
            Print(FNumCSV, kgal & wcmm)
            Print(FNumCSV, wBaseCenter & wcmm)
            Print(FNumCSV, kgal0 & wcmm)
            Print(FNumCSV, "0" & wcmm)
            Print(FNumCSV, "0" & wcmm)
            PrintLine(FNumCSV, "0")
            wPcd = "DRAW-REINFORCEE"
            PrintLine(FNumCSV, wPcd)

        Next i


    End Function


End Module
