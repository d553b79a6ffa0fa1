' Writes a fixed drawing file named K浮遊時図.pzk into APP_Path and adds a "$0" record naming it to
' the channel PdtFno, which the caller must already have open. After a two-line header, each
' record is a letter code with coordinates: L segments, one Q dimension, Y leaders, and K text
' placements, each K followed by its text line. Every coordinate is a fixed design value plus the
' 500 offsets, times the scale Sk. Sw chooses which values from U and GP are printed, and the
' function returns 0 in both branches.
Option Explicit On

Partial Module MdlZuSoku

    Function Zu浮遊時(ByVal PdtFno As Integer, ByVal Sw As Integer) As Object
        Dim x0 As Integer       '始点のX座標
        Dim x1 As Integer       '終点のX座標
        Dim x2 As Integer       '文字サイズ
        Dim y0 As Integer       '始点のY座標
        Dim y1 As Integer       '終点のY座標

        Dim ptxt As String
        Dim buf1 As String
        Dim Kio As Integer

        Dim F名称 As String         'ファイル名

        '原点補正値
        Dim Hx As Integer = 500
        ' Hx and Hy shift every design coordinate by 500, so design point (0,0) is written as
        ' (500,500); Sk then scales the shifted value, and at 1.0 leaves it unchanged.
        Dim Hy As Integer = 500

        Dim Sk As Double = 1.0

        ' Pm is the single-space separator between numeric fields in every record.
        Dim Pm As String = " "

        '***** ファイル作成 ********************************************************************************
        F名称 = "K浮遊時図.pzk"

        'Windowsに書き出す記号を追加
        PrintLine(PdtFno, "$" & "0" & Space(19) & F名称)

        'ファイル作成
        Kio = FreeFile()
        ' OpenMode.Output creates the file or empties an existing one; this channel is closed
        ' before the function returns.
        FileOpen(Kio, APP_Path & "\" & F名称, OpenMode.Output)   '出力・保存のテキストファイルをオープン

        'Windowsに書き出す記号を追加
        PrintLine(Kio, F名称)
        ' The header is the file name followed by "46 30", written before any drawing record.
        PrintLine(Kio, "46 30")

        '**************************************************************************************************************
        '矩形断面

        '地表面構造
        x0 = (0 + Hx) * Sk
        y0 = (1450 + Hy) * Sk
        x1 = (850 + Hx) * Sk
        y1 = y0
        ' Each L record is x0 y0 x1 y1 and then two flag fields; this one is 500 1950 1350 1950.
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        x0 = (900 + Hx) * Sk
        y0 = (1400 + Hy) * Sk
        ' Only the start point changes, so this segment runs from (1400,1900) to the previous end
        ' (1350,1950); the later segments also reuse the last end point, so their order shapes the
        ' figure.
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        x1 = x0
        y1 = (0 + Hy) * Sk
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        'Ｆ面求長方形構造物
        x0 = (1000 + Hx) * Sk
        y0 = y1
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        x1 = x0
        y1 = (1550 + Hy) * Sk
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        'Ｆ面求底面
        x0 = (0 + Hx) * Sk
        y0 = y1
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        x1 = x0
        y1 = (1450 + Hy) * Sk
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        'Ｆ面求圧力断面図
        x0 = (1000 + Hx) * Sk
        y0 = (0 + Hy) * Sk
        x1 = (1500 + Hx) * Sk
        y1 = (1500 + Hy) * Sk
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        x0 = (1000 + Hx) * Sk
        y0 = y1
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        x1 = (0 + Hx) * Sk
        y1 = y0
        ' This closing segment writes 2 in the fifth field, where every other L record writes 0.
        PrintLine(Kio, "L " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "2" & " 1")

        '***** 寸法線 *****
        x0 = (1000 + Hx) * Sk
        y0 = (1550 + Hy) * Sk
        x1 = (0 + Hx) * Sk
        y1 = (1900 + Hy) * Sk
        PrintLine(Kio, "Q " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & " " & "0" & " 1")

        '***** 引出し線 *****
        For i = 0 To 3
            x0 = (200 + 200 * i + Hx) * Sk
            y0 = (1900 + Hy) * Sk
            x1 = x0
            y1 = (1550 + Hy) * Sk
            ' Leaders at x = 700, 900, 1100 and 1300 run from y 2400 down to 2050; the 25 and 50
            ' fields are scaled by Sk like the coordinates.
            PrintLine(Kio, "Y " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & Pm & Format(25 * Sk, "0") & Pm & Format(50 * Sk, "0") & " " & "1")
        Next

        For i = 0 To 3
            ' These start at (1600,800), (1700,1100), (1800,1400) and (1900,1700), and each ends
            ' at x = 1500 on its own height.
            x0 = (1100 + 100 * i + Hx) * Sk
            y0 = (300 + 300 * i + Hy) * Sk
            x1 = (1000 + Hx) * Sk
            y1 = y0
            PrintLine(Kio, "Y " & Format(x0, "0") & Pm & Format(y0, "0") & Pm & Format(x1, "0") & Pm & Format(y1, "0") & Pm & Format(25 * Sk, "0") & Pm & Format(50 * Sk, "0") & " " & "1")
        Next


        '***** 記入する文字(番号) *****************************
        x2 = 75 * Sk

        'チェック
        If (KetaKSw = 2) Then
            ' KetaKSw = 2 selects two decimals and any other value selects three, so 0.5 prints as
            ' 0.50 or 0.500.
            buf1 = "0.00"  'mode=2の時はdata/18,"f18.2")Tk,Al,Sgt30,Sgs02
        Else
            buf1 = "0.000"
        End If

        If (Sw = 0) Then
            ptxt = Pm & Format(x2, "0") & Pm & Format(x2, "0") & " " & "0" & " " & "3"
            ' Storing the Double result in an Integer rounds a .5 to the even neighbour: 1600 +
            ' 37.5 = 1637.5 is written as 1638.
            x0 = (1100 + Hx) * Sk + x2 / 2
            y0 = (1550 + Hy) * Sk + x2 / 2
            ' A K record carries position, two size fields, angle and a final 3; the text goes on
            ' the next line.
            PrintLine(Kio, "K " & Format(x0, "0") & Pm & Format(y0, "0") & ptxt)
            PrintLine(Kio, Format(U(0), buf1))

            ' Angle 90 here, and this ptxt also serves the label after it.
            ptxt = Pm & Format(x2, "0") & Pm & Format(x2, "0") & " " & "90" & " " & "3"
            x0 = (1000 + Hx) * Sk
            ' 2400 - 37.5 = 2362.5 is stored as 2362.
            y0 = (1900 + Hy) * Sk - x2 / 2
            PrintLine(Kio, "K " & Format(x0, "0") & Pm & Format(y0, "0") & ptxt)
            PrintLine(Kio, Format(GP(3), buf1))

            x0 = (0 + Hx) * Sk
            y0 = (1900 + Hy) * Sk - x2 / 2
            PrintLine(Kio, "K " & Format(x0, "0") & Pm & Format(y0, "0") & ptxt)
            PrintLine(Kio, Format(GP(3), buf1))
        Else
            ptxt = Pm & Format(x2, "0") & Pm & Format(x2, "0") & " " & "0" & " " & "3"
            ' This is 75 left of the Sw = 0 position: 1600 - 75 = 1525.
            x0 = (1100 + Hx) * Sk - x2 * 1
            y0 = (1550 + Hy) * Sk + x2 / 2
            PrintLine(Kio, "K " & Format(x0, "0") & Pm & Format(y0, "0") & ptxt)
            PrintLine(Kio, "Sf = " & Format(U(0), buf1))

            ptxt = Pm & Format(x2, "0") & Pm & Format(x2, "0") & " " & "0" & " " & "3"
            x0 = (0 + Hx) * Sk
            ' 2400 + 112.5 = 2512.5 is stored as 2512, above the top of the leaders.
            y0 = (1900 + Hy) * Sk + x2 * 1.5
            PrintLine(Kio, "K " & Format(x0, "0") & Pm & Format(y0, "0") & ptxt)
            ' GP(3) and GP(4) share one text line and the same number format.
            PrintLine(Kio, "断面破壊 " & Format(GP(3), buf1) & " 使用性 " & Format(GP(4), buf1))

        End If
        '*****************************************************


        '***** ファイルを閉じる *************************************************************************
        FileClose(Kio)   'ファイルを閉じる
        '***********************************************************************************************

        Return 0

    End Function

End Module
