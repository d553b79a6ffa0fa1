' Resets module state: zeroes GB2, blanks ZoK, and calls ini on each element of the listed arrays
' and on MHosei.
Imports TorveLio.MdlCalPara
Imports TorveLio.Hensu
Imports TorveLio.HensuCal

Partial Module MdlComM
    ''' <summary>
    '''モジュール内　×初期化
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MoSyokika()
        ' Bounds are inclusive, so these loops visit 10×6×83×5×2 = 49,800 index combinations,
        ' clearing GB2 and ZoK at the same indices.
        For aa = 0 To 9      'K_JTxt(m_Mode1, ms) 用

            For ms As Integer = 0 To 5            'K_JTxt(m_Mode1, ms) 用
                For os = 0 To 82
                    For ct = 0 To 4
                        For m = 0 To 1
                            GB2(aa, ms, os, ct, m) = 0.0
                            ZoK(aa, ms, os, ct, m) = ""
                        Next
                    Next
                Next
            Next
        Next

        For j = 0 To 5
            A1(j).ini()
        Next

        For j = 0 To 12
            A1A(j).ini()            'Kedata TableLayoutPanel の添え字
            A1B(j).ini()
        Next

        ' A1X, A1Y and A1Z share one 4×2×8 shape, so one loop nest resets 64 elements of each.
        For j = 0 To 3
            For i = 0 To 1
                For k = 0 To 7
                    A1X(j, i, k).ini()
                    A1Y(j, i, k).ini()
                    A1Z(j, i, k).ini()
                Next
            Next
        Next

        For j = 0 To 3
            A1C(j).ini()
        Next

        ' A2 is reset over 33×5×2 = 330 elements.
        For i = 0 To 32
            For j = 0 To 4
                For k = 0 To 1
                    A2(i, j, k).ini()
                Next
            Next
        Next

        For i = 0 To 2
            A3(i).ini()
        Next

        ' This nest makes 34×34×5×5 = 28,900 ini calls.
        For a = 0 To 33                   ' 2018/03/07
            For c = 0 To 33
                For t = 0 To 4
                    For k1 = 0 To 4
                        TAll(a, c, t, k1).ini()
                    Next
                Next
            Next
        Next
        ' MHosei is reset once, outside any loop.
        MHosei.ini()              '2018/03/11
    End Sub

End Module
