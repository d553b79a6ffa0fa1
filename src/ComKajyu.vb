Option Strict Off
Option Explicit On

Module ComKajyu

    ' ****************************************************
    '*  機能　：　荷重配列にデータが入っているか CHECK
    '*　引数　:　SW=荷重配列場所
    '*          SYU=H2,HG2
    '*　戻り値:
    '* 　　　　 HCHECK = 1:データあり
    '*            　     -1:データなし
    '****************************************************
    Function HCheck(ByVal Sw As Integer, ByVal Syu As Integer, ByVal KanSw As Integer) As Integer

        Dim PSum As Double
        Dim IX As Integer

        ' When the absolute value of Syu is 2 or less, the ten positions and loads come from
        ' gH_Soku(Sw, KanSw); otherwise they come from Hi_Item(KanSw).YHa(Sw).
        If System.Math.Abs(Syu) <= 2 Then

            PSum = 0
            For IX = 0 To 9
                ' Both branches fill the shared gH2 and gP2 arrays, so callers can read them after
                ' either result.
                gH2(IX) = gH_Soku(Sw, KanSw).Iti(IX)
                gP2(IX) = gH_Soku(Sw, KanSw).P(IX)
                ' The load sum decides the result, but it is forced to zero when Sw Mod 4 is 3, or
                ' when it is 2 and gkntFnl.XWL is zero.
                PSum += gP2(IX)
            Next IX
            'Sw=22があり、2のみ特例を作る必要があり
            If Sw Mod 4 = 2 And gkntFnl.XWL = 0 Then PSum = 0.00000#
            'kn=0の時
            If Sw Mod 4 = 3 Then PSum = 0.00000#
        Else
            PSum = 0
            For IX = 0 To 9
                gH2(IX) = Hi_Item(KanSw).YHa(Sw).Iti(IX)
                gP2(IX) = Hi_Item(KanSw).YHa(Sw).P(IX)
                PSum += gP2(IX)
            Next IX
        End If

        ' ＮＯ ＤＡＴＡ
        If PSum < 0.00001 Then

            U(70) = 0
            U(71) = 0

            ' A sum below 0.00001, including any negative total, counts as no data.
            HCheck = -1
        Else
            ' ＤＡＴＡ あり
            HCheck = 1
        End If

    End Function

End Module
