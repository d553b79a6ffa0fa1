Option Strict Off
Option Explicit On

Partial Module MdlComM

    '************************************************************************************************
    '　機能：底版全体（TAll）の総括図を作成し、文書に図の行を出力する
    '　引数：(In)PdtFno :文書出力のファイルNo
    '　　　：(In)Part   :1,2=曲げモーメント 3,4=照査（必要鉄筋量、鉄筋量） 5,6,7=配筋結果
    '　　　：(In)RNum1,RNumA :室数（格子点は室ごとに４等分）
    '　　　：(In)Title  :表題
    '　　　：(In)Dir    :0=法直方向の検討 1=法平方向の検討 2=合成
    '                     Part 1～4 は TAll の層 Dir、Part 5～7 は全体に展開した層 Dir+2
    '　　　：(In)T      :数値の小数点以下の桁数
    '　　　：(In)Face   :1=法直方向上側 2=法直方向下側 3=法平方向上側 4=法平方向下側
    '　　　：(In)Syu    :荷重ケース（SET_TTT と同じ）
    '************************************************************************************************
    Public Function SokatuTAll(PdtFno As Integer, Part As Integer, RNum1 As Integer, RNumA As Integer, Title As String, Dir As Integer, T As Integer, Face As Integer, Syu As Integer) As Object
        Dim X, Z, cx, cz, l, nX, nZ, Lay, P, h, x0, y0, ix, iy As Integer
        Dim FName, C, ND1, s As String
        Dim Lines(1) As String

        ' 層０は１室幅（５点）×法直方向全体、層１は法平方向全体×５点、層２～４は全体
        If Part <= 4 Then Lay = Dir Else Lay = Dir + 2
        ' Each room has 4 grid intervals, so for example RNum1=3 gives 13 points across.
        nX = RNum1 * 4 + 1
        nZ = RNumA * 4 + 1
        ' Layer 0 covers only one room's width (5 points) in X, and layer 1 only 5 points in Z.
        If Lay = 0 Then nX = 5
        If Lay = 1 Then nZ = 5

        ' For example, Part 3, Face 2 and Syu 1 give "K底総32_1.pzk". That name is written both into
        ' the document line and as the figure file in APP_PATH.
        FName = "K底総" & Format(Part, "0") & Format(Face, "0") & "_" & Format(Syu, "0") & ".pzk"
        PrintLine(PdtFno, "$1  L3.pfm          " & FName)
        PrintLine(PdtFno, "00    " & Title)
        If Part <= 2 Then
            PrintLine(PdtFno, "01      各格子点の曲げモーメント")
            If ZoSw = 1 Then PrintLine(PdtFno, "02      下段：荷重ケース") Else PrintLine(PdtFno, "02")
        ElseIf Part <= 4 Then
            If Syu = 1 Or Syu = 3 Then
                PrintLine(PdtFno, "01      上段：必要鉄筋量(cm$U2$Z)")
                PrintLine(PdtFno, "02      下段：鉄筋量(cm$U2$Z)")
            Else
                PrintLine(PdtFno, "01      鉄筋量(cm$U2$Z)")
                PrintLine(PdtFno, "02")
            End If
        Else
            PrintLine(PdtFno, "01      鉄筋径＠ピッチ(mm)")
            PrintLine(PdtFno, "02")
        End If

        ' 格子の間隔は 500 を上限に、横幅 3600 に収める
        P = 500
        ' For example, nX=13 needs 12*500=6000, which is over 3600, so P=3600\12=300. Text height
        ' h is then CInt(70*300/500)=42.
        If (nX - 1) * P > 3600 Then P = 3600 \ (nX - 1)
        h = CInt(70 * P / 500)
        x0 = 400 : y0 = 700
        C = " "

        Dim FN As Integer = FreeFile()
        FileOpen(FN, APP_PATH & "\" & FName, OpenMode.Output)
        PrintLine(FN, FName & "  " & Title)
        ' This records the figure height in hundreds, rounded up. For example, nZ=5 and P=300 give
        ' (700+1200+600)/100=25.
        PrintLine(FN, "46 " & Format(Math.Ceiling((y0 + (nZ - 1) * P + 600) / 100.0), "0"))

        '格子点番号（左に Z、下に X）
        ND1 = "   95   95 0 3"
        ' Z labels run upward: Z=1 sits on the bottom grid line y0+(nZ-1)*P and Z=nZ on the top
        ' line y0.
        For Z = 1 To nZ
            PrintLine(FN, "K " & Format(x0 - 300, "0") & C & Format(y0 + (nZ - Z) * P + 35, "0") & ND1)
            PrintLine(FN, Format(Z, "0"))
        Next
        For X = 1 To nX
            PrintLine(FN, "K " & Format(x0 + (X - 1) * P - 35, "0") & C & Format(y0 + (nZ - 1) * P + 250, "0") & ND1)
            PrintLine(FN, Format(X, "0"))
        Next

        '室の枠
        For cx = 0 To (nX - 1) \ 4 - 1
            For cz = 0 To (nZ - 1) \ 4 - 1
                ' Room cz spans grid lines nZ-5-4cz to nZ-1-4cz from the top, so room 0 is the
                ' bottom row of rooms.
                PrintLine(FN, "Q " & Format(x0 + 4 * cx * P, "0") & C & Format(y0 + (nZ - 5 - 4 * cz) * P, "0") & C &
                          Format(x0 + 4 * (cx + 1) * P, "0") & C & Format(y0 + (nZ - 1 - 4 * cz) * P, "0") & " 0 1")
            Next
        Next

        '各格子点の値（点の右上に１～２行）
        ND1 = C & Format(h, "0") & C & Format(h, "0") & " 0 3"
        For Z = 1 To nZ
            For X = 1 To nX
                Lines(0) = "" : Lines(1) = ""
                With TAll(X, Z, Syu, Lay)
                    ' Points whose M array was never allocated are left blank in the figure.
                    If .M Is Nothing Then Continue For
                    If Part <= 2 Then
                        Lines(0) = Format_DP(8, T, .M(Face))
                        ' The load case label is the part of Zo before ":". It is shown only when
                        ' the moment is not practically zero.
                        If ZoSw = 1 And Math.Abs(.M(Face)) > 0.0001 And InStr(.Zo(Face), ":") > 0 Then
                            Lines(1) = Left(.Zo(Face), InStr(.Zo(Face), ":") - 1)
                        End If
                    ElseIf Part <= 4 Then
                        ' 必要鉄筋量 HTR は SET_TTT が Syu 1,3 のときだけ持つ
                        If Syu = 1 Or Syu = 3 Then
                            Lines(0) = Format_DP(7, T, .HTR(Face))
                            Lines(1) = Format_DP(7, T, .TKR(Face))
                        Else
                            Lines(0) = Format_DP(7, T, .TKR(Face))
                        End If
                    ElseIf .Kin(Face) <> "" Then
                        Lines(0) = Trim(.Kin(Face)) & "@" & .Pit(Face)
                    End If
                End With
                ix = x0 + (X - 1) * P + 15
                For l = 0 To 1
                    s = Lines(l)
                    If s <> "" Then
                        ' The first line is placed one text height above the second, so a single
                        ' value sits just above and to the right of the point.
                        iy = y0 + (nZ - Z) * P - 15 - h * (1 - l)
                        PrintLine(FN, "K " & Format(ix, "0") & C & Format(iy, "0") & ND1)
                        PrintLine(FN, s.Trim)
                    End If
                Next
            Next
        Next
        FileClose(FN)

        ' The figure goes to the file and the document line, so the return value carries nothing.
        Return Nothing
    End Function

End Module
