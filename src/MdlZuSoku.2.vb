' Writes a drawing file named K据付時図.pzk under APP_PATH and puts its name into the caller's file
' PdtFNo, which must already be open for output. Each record is one text line. L, Y and Q records
' carry two integer end points. A K record carries a position and sizes, and the next line holds
' the text to place there. Every coordinate is offset by BX and BY and multiplied by KonKa. Sw = 1
' adds a third column, a longer top line, a second Q record and extra labels.
Partial Module MdlZuSoku

    ''' <summary>
    ''' Always returns 0. Sw is only tested against 0 and 1, so a value such as 2 gets the 断面破壊
    ''' caption but none of the other Sw = 1 additions, and it also skips the 据付Sw shifts that need
    ''' Sw = 0.
    ''' </summary>
    Public Function Zu据付時(ByVal PdtFNo As Integer, ByVal Sw As Integer)
        '----------------------------------------------------------------
        '   【機能】
        '       ピット
        '   【引数】
        '       なし
        '   【戻り値】
        '       なし
        '   【機能説明】
        '       ピット
        '   【備考】
        '       
        '----------------------------------------------------------------
        '          1         2         3         4         5         6

        Dim zx As Integer
        Dim Zy As Integer
        Dim Zx2 As Integer
        Dim Zy2 As Integer
        Dim kwin As String
        Dim I As Integer
        Dim XY As Integer

        Dim FNAME As String
        Dim TFN As Integer

        Dim BX As Integer, BY As Integer
        Dim KonKa As Double
        Dim MojiSz As Integer
        Dim M_St As String


        BX = 500                 'CDＢ用
        BY = 500                 'CDＢ用

        KonKa = 1
        M_St = " "

        FNAME = "K据付時図.pzk"
        Dim Append As String
        ' Only the file name goes to PdtFNo, after a "$0" marker and padding; the drawing itself
        ' goes to the new file.
        Call PrintLine(PdtFNo, "$0                   " & FNAME)
        ' FreeFile gives an unused file number; OpenMode.Output creates the file or overwrites an
        ' existing one, and it stays open until FileClose at the end.
        TFN = FreeFile()
        FileOpen(TFN, APP_PATH & "\" & FNAME, OpenMode.Output)      ''図脈ファイル作成
        Call PrintLine(TFN, FNAME)
        Call PrintLine(TFN, "46 30")           ''５　鉄筋番号　フォント 語群文字

        ' Each pass writes the same seven L records, shifted 500 right and 250 down. For I = 0 the
        ' first runs (650,700)-(750,700); for I = 1 it runs (1150,450)-(1250,450). The next two
        ' reuse earlier end points, closing a triangle with apex (700,750) for I = 0.
        For I = 0 To 1

            'ハッチング
            zx = (150 + I * 500 + BX) * KonKa
            Zy = (200 - 250 * I + BY) * KonKa
            Zx2 = (250 + I * 500 + BX) * KonKa
            Zy2 = Zy
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

            zx = (200 + I * 500 + BX) * KonKa
            Zy = (250 - 250 * I + BY) * KonKa
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

            Zx2 = (150 + I * 500 + BX) * KonKa
            Zy2 = (200 - 250 * I + BY) * KonKa
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

            zx = (0 + I * 500 + BX) * KonKa
            Zy = (250 - 250 * I + BY) * KonKa
            Zx2 = (400 + I * 500 + BX) * KonKa
            Zy2 = Zy
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

            ' Three lines centred on x = 200 + 500 * I, each 15 higher and shorter than the last:
            ' widths 100, 70 and 40.
            zx = (150 + I * 500 + BX) * KonKa
            Zy = (275 - 250 * I + BY) * KonKa
            Zx2 = (250 + I * 500 + BX) * KonKa
            Zy2 = Zy
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

            zx = (165 + I * 500 + BX) * KonKa
            Zy = (290 - 250 * I + BY) * KonKa
            Zx2 = (235 + I * 500 + BX) * KonKa
            Zy2 = Zy
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

            zx = (180 + I * 500 + BX) * KonKa
            Zy = (305 - 250 * I + BY) * KonKa
            Zx2 = (220 + I * 500 + BX) * KonKa
            Zy2 = Zy
            Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        Next

        ' One base line from (500,500) to (900,500), drawn once after the loop.
        zx = (BX) * KonKa
        Zy = (BY) * KonKa
        Zx2 = (400 + BX) * KonKa
        Zy2 = Zy

        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        'ピットケース識別符号引き出し
        zx = (BX + 50) * KonKa
        Zy = (BY) * KonKa
        Zx2 = zx
        Zy2 = (BY + 250) * KonKa
        ' Vertical Y record from (550,500) to (550,750), with size fields 25 and 50 and a trailing
        ' 2 where the loop below writes 1.
        Call PrintLine(TFN, "Y " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") _
        & M_St & Format(25 * KonKa, "0") & M_St & Format(50 * KonKa, "0") & " 2")

        ' With KonKa = 1, MojiSz is 75. Append is reused by later K records only after it is
        ' rebuilt with 0 in place of 90.
        MojiSz = 75 * KonKa
        Append = M_St & Format(MojiSz, "0") & M_St & Format(MojiSz, "0") & " 90 3"
        zx = (BX + 50) * KonKa
        ' Shifts the text by a quarter of the string length times MojiSz: 625 + 5 * 0.5 * 75 * 0.5
        ' = 718.75, which becomes 719 on assignment to the Integer Zy.
        Zy = (BY + 125.0) * KonKa + Len("1.000") * 0.5 * MojiSz * 0.5
        Call PrintLine(TFN, "K " & Format(zx, "0") & M_St & Format(Zy, "0") & Append)
        ' The text line must directly follow its K record.
        Call PrintLine(TFN, "1.000")


        '導水目地
        zx = (900 + BX) * KonKa
        Zy = (1550 + BY) * KonKa
        Zx2 = (0 + BX) * KonKa
        Zy2 = Zy
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        'テーパー
        zx = Zx2
        Zy = (1450 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        Zx2 = (350 + BX) * KonKa
        Zy2 = Zy
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        zx = (400 + BX) * KonKa
        Zy = (1400 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        '目地
        Zx2 = (400 + BX) * KonKa
        Zy2 = (0 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        zx = (500 + BX) * KonKa
        Zy = Zy2
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")
        'めじねている
        Zx2 = zx
        Zy2 = (1400 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")
        zx = (550 + BX) * KonKa
        Zy = (1450 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        Zx2 = (900 + BX) * KonKa
        Zy2 = Zy
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        'ポンプ井枠

        zx = (0 + BX) * KonKa
        Zy = (1500 + BY) * KonKa
        Zx2 = (1700 + BX) * KonKa
        Zy2 = Zy
        ' With Sw = 1 this line ends at x = 2800 instead of 2200, spanning the extra column.
        If Sw = 1 Then
            Zx2 = (2300 + BX) * KonKa
        End If
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")


        zx = (900 + BX) * KonKa
        Zy = (1550 + BY) * KonKa
        Zx2 = zx
        Zy2 = (0 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        'テーパー
        zx = (1100 + BX) * KonKa
        Zy = (250 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        Zx2 = zx
        Zy2 = (1500 + BY) * KonKa
        Call PrintLine(TFN, "L " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")



        'ポンプ取り出し口枠
        For I = 0 To 2
            For XY = 1 To 5

                zx = (1100 + BX + 600 * I) * KonKa
                Zy = (250 * XY + BY) * KonKa

                'ポンプ取り出し口引き出し
                If I = 1 And mdl変数IO設計条件外力.据付Sw = 1 And Sw = 0 Then
                    zx = (1035 + BX + 600 * I) * KonKa
                End If

                ' For I = 2 without Sw = 1, Exit For leaves only the inner loop. I = 2 is also the
                ' last outer pass, so 10 Y records are written instead of 15.
                If I = 2 And Sw = 1 Then
                    zx = (1000 + BX + 600 * I) * KonKa
                ElseIf I = 2 Then
                    Exit For
                End If

                Zx2 = (900 + BX + 600 * I) * KonKa
                Zy2 = Zy
                Call PrintLine(TFN, "Y " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
                                        & Format(Zx2, "0") & M_St & Format(Zy2, "0") _
                                        & M_St & Format(25 * KonKa, "0") & M_St & Format(50 * KonKa, "0") & " 1")
            Next
        Next

        '梯子引き出し
        zx = (1500 + BX) * KonKa
        Zy = (0 + BY) * KonKa
        Zx2 = (1700 + BX) * KonKa
        Zy2 = (1500 + BY) * KonKa
        ' The same condition moves the Q record's second x from 2200 to 2135, matching the shifted
        ' column.
        If mdl変数IO設計条件外力.据付Sw = 1 And Sw = 0 Then
            Zx2 = (1635 + BX) * KonKa
        End If
        Call PrintLine(TFN, "Q " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
        & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")

        If Sw = 1 Then
            zx = (2100 + BX) * KonKa
            Zy = (0 + BY) * KonKa
            Zx2 = (2200 + BX) * KonKa
            Zy2 = (1500 + BY) * KonKa
            Call PrintLine(TFN, "Q " & Format(zx, "0") & M_St & Format(Zy, "0") & M_St _
            & Format(Zx2, "0") & M_St & Format(Zy2, "0") & " 0 1")
        End If

        ' KetaKSw = 2 gives two decimals for the values below and any other value gives three;
        ' 1.2346 prints as 1.23 or 1.235.
        If mdl変数IO設計条件外力.KetaKSw = 2 Then
            kwin = "0.00"
        Else
            kwin = "0.000"
        End If

        Append = M_St & Format(MojiSz, "0") & M_St & Format(MojiSz, "0") & " 0 3"
        zx = (BX + 900) * KonKa
        ' Text sits MojiSz / 2 above y = 2050. The sum 2087.5 rounds half to even when stored in
        ' the Integer, giving 2088.
        Zy = (BY + 1550) * KonKa + MojiSz * 0.5
        Call PrintLine(TFN, "K " & Format(zx, "0") & M_St & Format(Zy, "0") & Append)
        Call PrintLine(TFN, Format(mdl変数IO設計条件外力.TTJ(5), kwin))          'ＴＴＪ

        zx = (BX + 1500) * KonKa
        Zy = (BY + 1550) * KonKa + MojiSz * 0.5
        Call PrintLine(TFN, "K " & Format(zx, "0") & M_St & Format(Zy, "0") & Append)
        Call PrintLine(TFN, Format(GP(5), kwin))          'ＧＰ

        zx = (BX + 1500) * KonKa
        ' Second text row at 1.5 * MojiSz: 2162.5 rounds to even, giving 2162.
        Zy = (BY + 1550) * KonKa + MojiSz * 1.5
        Call PrintLine(TFN, "K " & Format(zx, "0") & M_St & Format(Zy, "0") & Append)

        If Sw = 0 Then
            Call PrintLine(TFN, "設計荷重")
        Else
            Call PrintLine(TFN, "断面破壊")
        End If

        ' Sw = 1 adds GP(6) and the 使用性 caption at x = 2600, above the extra column.
        If Sw = 1 Then
            zx = (BX + 2100) * KonKa
            Zy = (BY + 1550) * KonKa + MojiSz * 0.5
            Call PrintLine(TFN, "K " & Format(zx, "0") & M_St & Format(Zy, "0") & Append)
            Call PrintLine(TFN, Format(GP(6), kwin))          'ＧＰ

            zx = (BX + 2100) * KonKa
            Zy = (BY + 1550) * KonKa + MojiSz * 1.5
            Call PrintLine(TFN, "K " & Format(zx, "0") & M_St & Format(Zy, "0") & Append)
            Call PrintLine(TFN, "使用性")
        End If

        ' Only TFN is closed; PdtFNo stays open for the caller.
        FileClose(TFN)

        Zu据付時 = 0    '関数の戻り値


    End Function

End Module
