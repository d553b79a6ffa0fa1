' Writes a plan-view drawing of a structure's bottom outline as text records to an open file,
' using the file number passed in. Every position is a drawing unit, made by multiplying a stored
' dimension by Hi * Bai and offsetting it from the origin GX, GY. The function draws the outer
' frame first, then one inner outline per chamber, then the side labels, and last the dimension
' lines with their values and the chamber names. KanSw chooses the data set: 0 reads the gZ3 wall
' positions and the gAtu flange widths, and any other value reads gB3 with the flanges set to
' zero.
Option Strict Off
Option Explicit On

Partial Module mdlZuTei
    ''' <summary>
    ''' Each "L" record is a segment x y x1 y1 followed by " 0 1", and each "Y" record is a
    ''' dimension line with two extra size fields. Each "K" record gives a text box position and
    ''' size and is always followed by a second PrintLine holding the text. The function always
    ''' returns Nothing.
    ''' </summary>
    Function 底外形図(ByVal PZKFNo As Integer, ByVal GX As Integer, ByVal GY As Integer, ByVal Bai As Double, ByVal Hi As Double, ByVal KanSw As Integer) As Object
        Dim MOJI As String
        Dim PX, PY, PX1, PY1 As Integer
        Dim sSize As Integer
        Dim KUN As Integer
        Dim CPX, CPX1, CPY1 As Double
        Dim WX, WY, X0, Y0, WIC, WID As Integer
        Dim WAM(1), WAT(1) As Integer
        Dim WBM(1), WBT(1), WEH As Integer
        Dim Rs3Wk(40), Pz(20) As Double
        Dim i As Integer
        Dim Fu10(1), P2, Y2 As Double
        Dim Fu20(1), FuD(1), FuL(1) As Double
        Dim Pm10 As String
        Dim WKn, NMax As Integer

        MOJI = " "

        sSize = CInt(500 * Bai)

        NMax = Get_NMax(KanSw)

        ' KanSw 0 draws both flanges with their chamfers and uses the front and rear wall
        ' thicknesses. Any other value zeroes every flange term, so the outer frame collapses to a
        ' plain rectangle WIC wide, and both end walls use the side thickness.
        Select Case KanSw
            Case 0
                For i = 0 To 1
                    Fu10(i) = gAtu.FuHaba(KanSw, i)
                    Fu20(i) = gAtu.FuSen(KanSw, i)
                    FuD(i) = gAtu.FuTuke(KanSw, i)
                    FuL(i) = gAtu.FuHanti(KanSw, i)
                Next i
                P2 = gAtu.Mae
                Y2 = gAtu.Kou
            Case Else
                For i = 0 To 1
                    Fu10(i) = 0
                    Fu20(i) = 0
                    FuD(i) = 0
                    FuL(i) = 0
                Next i
                P2 = gAtu.Soku
                Y2 = gAtu.Soku
        End Select
        ' Each dimension becomes a rounded drawing length. For example, with Hi = 100 and Bai =
        ' 0.5, a width of 1.2 gives CInt(1.2 * 100 * 0.5) = 60.
        For i = 0 To 1
            WAM(i) = CInt(Fu10(i) * Hi * Bai)
            WAT(i) = CInt(Fu20(i) * Hi * Bai)
            WBM(i) = CInt(FuD(i) * Hi * Bai)
            WBT(i) = CInt(FuL(i) * Hi * Bai)
        Next i
        WIC = CInt(Hensu寸法潮位.g底全(KanSw) * Hi * Bai)
        WID = CInt(P2 * Hi * Bai)
        WEH = CInt(Y2 * Hi * Bai)

        Select Case KanSw
            Case 0
                For i = 0 To 40
                    Rs3Wk(i) = Hensu寸法潮位.gZ3(i)
                Next i
            Case Else
                For i = 0 To 40
                    Rs3Wk(i) = Hensu寸法潮位.gB3(i)
                Next i
        End Select

        ' Pz is indexed 1 to NMax + 1 and is declared 0 to 20, so NMax must not exceed 19. Pz is
        ' left unrounded, unlike the W values.
        For i = 1 To NMax + 1
            Pz(i) = Rs3Wk(i) * Hi * Bai
        Next i

        '構造図・描画
        '外枠
        If 1 = 1 Then
            '上の太枠
            PX = GX + WAM(0)
            ' The outer frame is one chain of segments. Each step changes only one end point and
            ' keeps the other from the previous segment, so the order of these assignments sets
            ' the shape. The chain goes top-left, down the left flange and its chamfer, along the
            ' base line, up the right side, through the right chamfer, and back to the top.
            PY = GY - 500 * Bai
            PX1 = PX
            PY1 = GY - WBM(0) - WBT(0)
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            '上の原寸法線
            PX = GX + WAM(0) - WBT(0)
            PY = GY - WBM(0)
            ' PX1 and PY1 still hold the end of the previous segment, so this line joins the
            ' chamfer corner to the flange foot.
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            '下の原寸法線
            PX1 = GX
            PY1 = GY - WAT(0)
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            PX = GX
            PY = GY
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            PX1 = GX + WIC
            PY1 = GY
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            PX = GX + WIC
            PY = GY - WAT(1)
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            PX1 = GX + WIC - WAM(1) + WBT(1)
            PY1 = GY - WBM(1)
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            PX = GX + WIC - WAM(1)
            PY = GY - WBM(1) - WBT(1)
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
            PX1 = PX
            PY1 = GY - 500 * Bai
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
        End If

        '内枠
        For KUN = 1 To NMax
            ' The inner outline starts half a wall thickness right of the wall centre CPX. Chamber
            ' 1 uses half the front wall thickness, chamber 2 uses KouY when SlitSw is 1, and
            ' every other chamber uses Kaku. Adding the chamber width from RSzA (or RSz1) gives
            ' CPY1, the opposite inner face.
            If KanSw = 0 Then
                CPX = Hensu寸法潮位.gZ3(KUN)
                If KUN = 1 Then
                    CPX1 = CPX + gAtu.Mae / 2
                ElseIf KUN = 2 And SlitSw = 1 Then
                    CPX1 = CPX + gAtu.KouY / 2
                Else
                    CPX1 = CPX + gAtu.Kaku / 2
                End If
                CPY1 = CPX1 + RSzA(KUN - 1)
            Else
                CPX = Hensu寸法潮位.gB3(KUN)
                If KUN = 1 Then
                    CPX1 = CPX + gAtu.Soku / 2
                Else
                    CPX1 = CPX + gAtu.Kaku / 2
                End If
                CPY1 = CPX1 + RSz1(KUN - 1)
            End If

            WX = CInt(GX + CPX1 * Hi * Bai)
            WY = CInt(GY - 500 * Bai)
            X0 = WX
            ' The inner wall runs down to the floor level Tei plus the haunch size Hanti. The next
            ' segment is a 45-degree haunch that moves Hanti across and Hanti down, ending on the
            ' floor line.
            Y0 = CInt(GY - (gAtu.Tei + gAtu.Hanti) * Hi * Bai)
            PrintLine(PZKFNo, "L " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(X0, "0") & MOJI & Format(Y0, "0") & " 0 1")

            WX = CInt(WX + gAtu.Hanti * Hi * Bai)
            WY = CInt(Y0 + gAtu.Hanti * Hi * Bai)
            PrintLine(PZKFNo, "L " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(X0, "0") & MOJI & Format(Y0, "0") & " 0 1")

            ' The floor line stops Hanti short of the opposite inner face, leaving room for the
            ' matching haunch, which then rises back to the top edge.
            X0 = CInt(GX + (CPY1 - gAtu.Hanti) * Hi * Bai)
            Y0 = WY
            PrintLine(PZKFNo, "L " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(X0, "0") & MOJI & Format(Y0, "0") & " 0 1")

            WX = CInt(X0 + gAtu.Hanti * Hi * Bai)
            WY = CInt(Y0 - gAtu.Hanti * Hi * Bai)
            PrintLine(PZKFNo, "L " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(X0, "0") & MOJI & Format(Y0, "0") & " 0 1")

            X0 = WX
            Y0 = CInt(GY - 500 * Bai)
            PrintLine(PZKFNo, "L " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(X0, "0") & MOJI & Format(Y0, "0") & " 0 1")
        Next KUN

        ' STUP is the text height and width used for every dimension value and chamber name below.
        Dim STUP As Integer = CInt(gZM * Bai)

        sSize = CInt(10 * Bai)

        ' The two side labels are placed 100 * Bai outside the frame on each side, about
        ' mid-height. KanSw chooses between the H2Name and H3Name pairs.
        WX = CInt(GX - 100 * Bai - 300 * Bai)
        WY = CInt(GY - 350 * Bai * 0.5 + 50 * Bai)
        PrintLine(PZKFNo, "K " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(100 * Bai, "0") & MOJI & Format(100 * Bai, "0") & " 0 3")
        If KanSw = 0 Then
            PrintLine(PZKFNo, H2Name(0))
        Else
            PrintLine(PZKFNo, H3Name(0))
        End If

        WX = CInt(GX + WIC + 100 * Bai)
        WY = CInt(GY - 350 * Bai * 0.5 + 50 * Bai)
        PrintLine(PZKFNo, "K " & Format(WX, "0") & MOJI & Format(WY, "0") & MOJI & Format(100 * Bai, "0") & MOJI & Format(100 * Bai, "0") & " 0 3")
        If KanSw = 0 Then
            PrintLine(PZKFNo, H2Name(1))
        Else
            PrintLine(PZKFNo, H3Name(1))
        End If

        ' Pm10 is the shared tail of each dimension text record, with size STUP by STUP, so only
        ' the position changes per label.
        Pm10 = MOJI & Format(STUP, "0") & MOJI & Format(STUP, "0") & " 0 3"
        ' The flange dimension is drawn only when Futype for that side is 1. The extension line
        ' stops sSize short of the flange top, and the dimension line sits 5 * Bai below the tops
        ' of the extension lines.
        If gAtu.Futype(KanSw, 0) = 1 Then
            '左延長寸法線
            PX = GX
            PY = GY - 650 * Bai
            PX1 = PX
            PY1 = GY - WAT(0) - sSize
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")

            PX = GX
            PY = GY - 645 * Bai
            PX1 = GX + WAM(0)
            PY1 = PY
            PrintLine(PZKFNo, "Y " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & MOJI & Format(25 * Bai, "0") & MOJI & Format(25 * Bai, "0") & " 2") 'GRID1の寸法線文字の上方に

            ' Text is centred by taking half its length times STUP / 2 as the width per character.
            ' For example, "0.500" with STUP 20 shifts left by 5 / 2 * 10 = 25.
            PX = GX + WAM(0) * 0.5 - Len(Format(Fu10(0), "0.000")) / 2 * (STUP / 2)
            PY = PY
            PrintLine(PZKFNo, "K " & Format(PX, "0") & MOJI & Format(PY, "0") & Pm10)
            PrintLine(PZKFNo, Format(Fu10(0), "0.000"))
        End If
        '頂版長寸法線
        PX = GX + WAM(0)
        PY = GY - 650 * Bai
        PX1 = PX
        PY1 = GY - 500 * Bai - sSize
        PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1") 'GRID1のシフト分の縦線
        PX = GX + WAM(0)
        PY = GY - 645 * Bai
        ' Only half the end wall thickness is dimensioned here, from the outer face to the wall
        ' centre line, and the label shows P2 * 0.5 to match.
        PX1 = GX + WAM(0) + WID * 0.5
        PY1 = PY
        PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1") 'GRID1の横線
        PX = GX + WAM(0) + WID * 0.5 - Len(Format(P2 * 0.5, "0.000")) / 2 * (STUP / 2)
        PY = PY
        PrintLine(PZKFNo, "K " & Format(PX, "0") & MOJI & Format(PY, "0") & Pm10) 'GRID1の寸法線文字の上方に
        PrintLine(PZKFNo, Format(P2 * 0.5, "0.000"))

        '底受長寸法線
        PX = GX + WIC - WAM(1)
        PY = GY - 650 * Bai
        PX1 = PX
        PY1 = GY - 500 * Bai - sSize
        PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
        PX = GX + WIC - WAM(1)
        PY = GY - 645 * Bai
        ' This mirrors the left case, measuring half of Y2 inward from the right outer face of the
        ' end wall.
        PX1 = GX + WIC - WAM(1) - WEH * 0.5
        PY1 = PY

        PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")
        PX = GX + WIC - WAM(1) - WEH * 0.5 - Len(Format(Y2 * 0.5, "0.000")) / 2 * (STUP / 2)
        PY = PY
        PrintLine(PZKFNo, "K " & Format(PX, "0") & MOJI & Format(PY, "0") & Pm10) 'GRID1の寸法線文字の上方に
        PrintLine(PZKFNo, Format(Y2 * 0.5, "0.000"))

        '右延長寸法線
        If gAtu.Futype(KanSw, 1) = 1 Then
            PX = GX + WIC
            PY = GY - 650 * Bai
            PX1 = PX
            PY1 = GY - WAT(1) - sSize
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")

            PX = GX + WIC
            PY = GY - 645 * Bai
            PX1 = GX + WIC - WAM(1)
            PY1 = PY
            PrintLine(PZKFNo, "Y " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & MOJI & Format(25 * Bai, "0") & MOJI & Format(25 * Bai, "0") & " 2") 'GRID1の寸法線文字の上方に
            PX = GX + WIC - WAM(1) * 0.5 - Len(Format(Fu10(1), "0.000")) / 2 * (STUP / 2)
            PY = PY
            PrintLine(PZKFNo, "K " & Format(PX, "0") & MOJI & Format(PY, "0") & Pm10)
            PrintLine(PZKFNo, Format(Fu10(1), "0.000"))
        End If

        ' The array holds at least indices 0 to 10, and more when NMax is larger, so SCName(WKn)
        ' never goes out of range. Names are set only for chambers 1 to 8, so any higher chamber
        ' is left with no name.
        Dim SCName(Math.Max(NMax, 10)) As String
        If KanSw = 0 Then
            SCName(1) = "A室"
            If NMax >= 2 Then SCName(2) = "B室"
            If NMax >= 3 Then SCName(3) = "C室"
            If NMax >= 4 Then SCName(4) = "D室"
            If NMax >= 5 Then SCName(5) = "E室"
            If NMax >= 6 Then SCName(6) = "F室"
            If NMax >= 7 Then SCName(7) = "G室"
            If NMax >= 8 Then SCName(8) = "H室"
        Else
            SCName(1) = "1室"
            If NMax >= 2 Then SCName(2) = "2室"
            If NMax >= 3 Then SCName(3) = "3室"
            If NMax >= 4 Then SCName(4) = "4室"
            If NMax >= 5 Then SCName(5) = "5室"
            If NMax >= 6 Then SCName(6) = "6室"
            If NMax >= 7 Then SCName(7) = "7室"
            If NMax >= 8 Then SCName(8) = "8室"
        End If
        '上中段寸法線
        For WKn = 1 To NMax + 1
            ' One extension line is drawn per wall position, so NMax chambers need NMax + 1 lines.
            ' Each line reaches down to GY - 50 * Bai, through the structure.
            PX = GX + Pz(WKn)
            PY = GY - 650 * Bai
            PX1 = PX
            PY1 = GY - 50 * Bai
            PrintLine(PZKFNo, "L " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & " 0 1")

            ' The last wall has no next wall, so it gets only its extension line and no span.
            If WKn <> NMax + 1 Then
                PX = GX + Pz(WKn)
                PY = GY - 645 * Bai
                PX1 = GX + Pz(WKn + 1)
                PY1 = PY
                PrintLine(PZKFNo, "Y " & Format(PX, "0") & MOJI & Format(PY, "0") & MOJI & Format(PX1, "0") & MOJI & Format(PY1, "0") & MOJI & Format(25 * Bai, "0") & MOJI & Format(25 * Bai, "0") & " 2") 'GRID1の寸法線文字の上方に
                ' The label shows the true spacing between the two wall positions in stored units,
                ' for example 3.500 - 1.000 = 2.500. It is centred between the two scaled
                ' positions.
                PX = GX + Pz(WKn + 1) - (Pz(WKn + 1) - Pz(WKn)) * 0.5 - Len(Format(Rs3Wk(WKn + 1) - Rs3Wk(WKn), "0.000")) / 2 * (STUP / 2)
                PY = PY
                PrintLine(PZKFNo, "K " & Format(PX, "0") & MOJI & Format(PY, "0") & Pm10)
                PrintLine(PZKFNo, Format(Rs3Wk(WKn + 1) - Rs3Wk(WKn), "0.000"))

                PX = GX + Pz(WKn + 1) - (Pz(WKn + 1) - Pz(WKn)) * 0.5 - Len(SCName(WKn)) / 2 * (STUP / 2)
                ' The chamber name sits halfway between the base line and the dimension line,
                ' centred on the same span.
                PY = GY - 645 * Bai * 0.5
                PrintLine(PZKFNo, "K " & Format(PX, "0") & MOJI & Format(PY, "0") & Pm10)
                PrintLine(PZKFNo, SCName(WKn))
            End If
        Next WKn

        Return Nothing
    End Function

End Module
