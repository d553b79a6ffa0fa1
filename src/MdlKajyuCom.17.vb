' Writes a plain-text drawing script for a height and load diagram to a file under the application
' path. SlitKajuZuC scales the heights H1, H2 and HAll onto a 400-unit vertical span that runs
' from y=100 to y=500 at origin x=1500. It then prints one record per line: K records, each
' immediately followed by the text line it places; Y records carrying two endpoints plus the sizes
' 25 and 10 and a flag; and L records carrying two endpoints. The file is complete only once it is
' closed at the end.
Option Strict Off
Option Explicit On

Partial Module MdlKajyuCom
    ''' <summary>
    ''' P is printed at both inner levels. H1 sets the equal bottom and top bands, H2 sets the band
    ''' stacked on the bottom one, and HAll is the full span that every height is divided by.
    ''' </summary>
    Public Sub SlitKajuZuC(ByVal P As Double, ByVal PMax As Double, ByVal H1 As Double, ByVal H2 As Double, ByVal HAll As Double, ByVal PZKFName As String)

        Dim i As Integer
        Dim j As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim p1 As Integer
        Dim p2 As Integer

        Dim FileName As Integer
        ' FileOpen with OpenMode.Output creates or truncates the file, so each call rewrites it
        ' from scratch.
        FileName = FreeFile()
        FileOpen(FileName, HensuIO.APP_PATH & "\" & PZKFName, OpenMode.Output)

        PrintLine(FileName, "  隔壁/側壁スリット柱設計荷重")

        PrintLine(FileName, "46 7")
        ' Every coordinate below is an origin plus an offset times hl; with hl=1 the offsets are
        ' used unchanged.
        p1 = 1500
        p2 = 0
        Dim vl As Integer
        Dim hl As Double
        vl = 400
        hl = 1
        Dim TextSize As Integer

        TextSize = 50
        Dim KKeta As String
        Dim KRot As String
        ' KKeta and KRot differ only in their third field, 0 versus 90. KRot goes with the height
        ' labels and KKeta with the P labels.
        KKeta = "  " & TextSize & "   " & TextSize & "  0 3"
        KRot = "  " & TextSize & "   " & TextSize & "  90 3"
        Dim Sp As String
        Sp = " "
        i = p1
        ' The text y is the midpoint of the span plus a term that grows with LenB of the label;
        ' for 100 to 500 the midpoint is 300.
        j = p2 + ((100 + (100 + vl)) / 2 * hl) + MdlCalTool.LenB(Format(HAll, "0.000")) / 4 * TextSize
        PrintLine(FileName, "K " & Format(i, "0") & Sp & Format(j, "0") & KRot)
        PrintLine(FileName, Format(HAll, "0.000"))
        i = i
        j = (p2 + (100 * hl))
        x = i
        y = p2 + ((100 + vl) * hl)
        ' This Y record spans the full height at x=1500, from (1500,100) to (1500,500).
        PrintLine(FileName, "Y " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & Sp & Format((25 * hl), "0") & Sp & Format((10 * hl), "0") & " 2")
        i = (p1 + (-15 * hl))
        j = p2 + ((100 * hl))
        x = (p1 + (435 * hl))
        y = j
        ' Two horizontal lines from x=1485 to 1935 bound the bottom (y=100) and the top (y=500).
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")
        i = (p1 + (-15 * hl))
        j = p2 + ((100 + vl) * hl)
        x = (p1 + (435 * hl))
        y = j
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        Dim KaberyouHeightL As Integer
        ' Example: H1=1.5 and HAll=6 give 1.5/6*400=100. Storing into an Integer under Option
        ' Strict Off rounds the value. HAll=0 yields Infinity or NaN, and the conversion then
        ' throws OverflowException.
        KaberyouHeightL = H1 / HAll * vl
        i = p1 + ((100) * hl)
        j = p2 + ((100 + (100 + KaberyouHeightL)) / 2 * hl) + MdlCalTool.LenB(Format(H1, "0.000")) / 4 * TextSize
        PrintLine(FileName, "K " & Format(i, "0") & Sp & Format(j, "0") & KRot)
        PrintLine(FileName, Format(H1, "0.000"))
        i = i
        j = (p2 + (100 * hl))
        x = i
        y = p2 + ((100 + KaberyouHeightL) * hl)
        PrintLine(FileName, "Y " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & Sp & Format((25 * hl), "0") & Sp & Format((10 * hl), "0") & " 2")

        Dim SlitHeightL As Integer

        ' Example: H2=3 and HAll=6 give 200; H2=0 gives 0.
        SlitHeightL = CInt(H2 / HAll * vl)
        ' For zero or negative H2, the slit label, its dimension and its vertical line further
        ' down are all skipped.
        If H2 > 0.0001 Then
            i = p1 + ((100) * hl)
            ' Puts the label at x=1650, TextSize to the right of the H1 labels at x=1600.
            i = p1 + ((100 + (TextSize)) * hl)
            j = p2 + ((100 + KaberyouHeightL + (100 + KaberyouHeightL + SlitHeightL)) / 2 * hl) + MdlCalTool.LenB(Format(H2, "0.000")) / 4 * TextSize
            PrintLine(FileName, "K " & Format(i, "0") & Sp & Format(j, "0") & KRot)
            PrintLine(FileName, Format(H2, "0.000"))
            i = p1 + ((100) * hl)
            i = i
            ' Starts where the bottom band ends: with KaberyouHeightL=100 and SlitHeightL=200 it
            ' runs from y=200 to y=400.
            j = (p2 + (100 + KaberyouHeightL) * hl)
            x = i
            y = (j + (SlitHeightL * hl))
            PrintLine(FileName, "Y " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & Sp & Format((25 * hl), "0") & Sp & Format((10 * hl), "0") & " 2")
        End If

        i = p1 + ((85) * hl)
        j = p2 + ((100 + KaberyouHeightL) * hl)
        ' Runs from x=1585 to 1920-KaberyouHeightL, which is 1820 for 100, stopping 15 short of
        ' the diagonal's inner end.
        x = p1 + ((435 - KaberyouHeightL - 15) * hl)
        y = j
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        i = p1 + ((100) * hl)
        ' The top H1 band mirrors the bottom one, spanning 500-KaberyouHeightL to 500; its
        ' midpoint is 450 for 100.
        j = p2 + ((100 + vl + (100 + vl) - KaberyouHeightL) / 2 * hl) + MdlCalTool.LenB(Format(H1, "0.000")) / 4 * TextSize
        PrintLine(FileName, "K " & Format(i, "0") & Sp & Format(j, "0") & KRot)
        PrintLine(FileName, Format(H1, "0.000"))
        x = i
        j = p2 + (100 + vl) * hl
        i = i
        y = j - (KaberyouHeightL * hl)
        PrintLine(FileName, "Y " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & Sp & Format((25 * hl), "0") & Sp & Format((10 * hl), "0") & " 2")

        i = p1 + ((85) * hl)
        j = p2 + ((100 + vl - KaberyouHeightL) * hl)
        x = p1 + ((435 - KaberyouHeightL - 15) * hl)
        y = j
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        i = p1 + ((435) * hl)
        j = p2 + ((100) * hl)
        x = i
        y = p2 + ((100 + vl) * hl)
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        i = p1 + ((435) * hl)
        j = p2 + ((100) * hl)
        ' The same offset on both axes makes a 45-degree diagonal, from (1935,100) to (1835,200)
        ' when KaberyouHeightL is 100.
        x = i - (KaberyouHeightL * hl)
        y = p2 + ((100 + KaberyouHeightL) * hl)
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")
        If H2 > 0.0001 Then
            ' Rises by SlitHeightL from the inner end of the bottom diagonal.
            i = p1 + ((435 - KaberyouHeightL) * hl)
            j = p2 + ((100 + KaberyouHeightL) * hl)
            x = i
            y = (j + (SlitHeightL * hl))
            PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")
        End If

        i = p1 + ((435) * hl)
        j = p2 + ((100 + vl) * hl)
        x = i - (KaberyouHeightL * hl)
        ' Mirrors the bottom diagonal, from (1935,500) to (1835,400) when KaberyouHeightL is 100.
        y = j - (KaberyouHeightL * hl)
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        i = p1 + ((435 - KaberyouHeightL) * hl)
        j = p2 + ((100 + KaberyouHeightL) * hl)
        x = p1 + ((435) * hl)
        y = j
        ' Uses flag 1, unlike the vertical dimensions, which use 2.
        PrintLine(FileName, "Y " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & Sp & Format((25 * hl), "0") & Sp & Format((10 * hl), "0") & " 1")

        i = (p1 + (250 * hl))
        j = p2 + ((100 + KaberyouHeightL) * hl)
        ' Places the P label at x=1750 on the same level as the Y record just above it.
        PrintLine(FileName, "K " & Format(i, "0") & Sp & Format(j, "0") & KKeta)
        ' P is formatted through Format_DP with 7 and KetaKSw; the same text is printed again at
        ' the top level.
        PrintLine(FileName, MdlCalTool.Format_DP(7, mdl変数IO設計条件外力.KetaKSw, P))

        i = p1 + ((435 - KaberyouHeightL) * hl)
        j = p2 + ((100 + vl - KaberyouHeightL) * hl)
        x = p1 + ((435) * hl)
        y = j
        PrintLine(FileName, "Y " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & Sp & Format((25 * hl), "0") & Sp & Format((10 * hl), "0") & " 1")

        i = p1 + ((250) * hl)
        j = p2 + ((100 + vl - KaberyouHeightL) * hl)
        PrintLine(FileName, "K " & Format(i, "0") & Sp & Format(j, "0") & KKeta)
        PrintLine(FileName, MdlCalTool.Format_DP(7, mdl変数IO設計条件外力.KetaKSw, P))

        ' A full-height vertical at x=2000, with a short horizontal from 1950 to 2050 at each end.
        i = p1 + ((500) * hl)
        j = p2 + ((100) * hl)
        x = i
        y = p2 + ((100 + vl) * hl)
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        i = p1 + ((450) * hl)
        j = p2 + ((100) * hl)
        x = p1 + ((550) * hl)
        y = p2 + ((100) * hl)
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        ' z=0..3 gives start points x=1965, 1985, 2005 and 2025; each tick runs to (x+10, 75),
        ' below the bottom line.
        For z = 0 To 3

            i = p1 + ((445 + (20 * (z + 1))) * hl)
            j = p2 + ((100) * hl)
            x = i + (10 * hl)
            y = j - (25 * hl)

            PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")
        Next

        i = p1 + ((450) * hl)
        j = p2 + ((100 + vl) * hl)
        x = p1 + ((550) * hl)
        y = p2 + ((100 + vl) * hl)
        PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")

        ' Mirrors the bottom ticks: they start at x=1975 through 2035 on y=500 and run to (x-10,
        ' 525), above the top line.
        For z = 0 To 3

            i = p1 + ((455 + (20 * (z + 1))) * hl)
            j = p2 + ((100 + vl) * hl)
            x = i - (10 * hl)
            y = j + (25 * hl)

            PrintLine(FileName, "L " & Format(i, "0") & Sp & Format(j, "0") & Sp & Format(x, "0") & Sp & Format(y, "0") & " 0 1")
        Next

        ' The drawing script is complete only after the file is closed here.
        FileClose(FileName)

    End Sub
End Module
