' Computes the span length L2 used to check the girder between spans, from one of two span tables
' chosen by K. It stores the two governing lengths in HensuForm.U(11) and U(12), and returns the
' index of the span whose stiffening girder section applies.
Partial Module MdlKajyuCom

    '-------------------------------------------------------------------------------
    '　機能：挟間桁の検討用支間長L2算出
    '　引数：K               : (I) 0:モニタリング,1:机上検討
    '　　　：L2              : (O) 算出結果
    '　戻値：補剛桁断面の対象支間番号
    '　備考：挟間桁の補剛桁断面照査（P60-2.2.2 挟間桁の検討）
    '-------------------------------------------------------------------------------
    Public Function GetL2(ByVal K As Integer, ByRef L2 As Double) As Integer
        Dim RNum As Integer
        ' Holds eight rows, so RNum must not exceed 8.
        Dim gZ4Span(7, 1) As Double

        Dim J1 As Double
        Dim J2 As Double
        Dim Bridge_L As Double
        Dim Bridge_L1 As Double

        ' These stay 0 when there is only one span.
        GetL2 = 0
        L2 = 0
        If K = 1 Then
            RNum = Hensu寸法潮位.RNum1
            For I = 0 To RNum - 1
                For J = 0 To 1
                    gZ4Span(I, J) = Hensu寸法潮位.gB4Span(I, J)
                Next J
            Next I
        Else
            RNum = Hensu寸法潮位.RNumA
            For I = 0 To RNum - 1
                For J = 0 To 1
                    gZ4Span(I, J) = Hensu寸法潮位.gZ4Span(I, J)
                Next J
            Next I
        End If

        If RNum > 1 Then
            ' Each length is the column 1 end minus the column 0 end.
            J1 = gZ4Span(0, 1) - gZ4Span(0, 0)  '0:左桁
            J2 = gZ4Span(1, 1) - gZ4Span(1, 0)  '1:右桁
            Bridge_L = gZ4Span(RNum - 1, 1) - gZ4Span(RNum - 1, 0)  '中間支間の左右桁端間の距離
            Bridge_L1 = gZ4Span(RNum - 2, 1) - gZ4Span(RNum - 2, 0) '中間スパン長

            GetL2 = 0
            HensuForm.U(11) = J1
            HensuForm.U(12) = J2

            ' For example, with J1=30, J2=30, Bridge_L=40 and Bridge_L1=25, the check is
            ' 60.00001<65, so the middle-span values are used and L2 becomes 32.5.
            If J1 + J2 + 0.00001 < Bridge_L + Bridge_L1 Then
                GetL2 = RNum - 2    '中間支間左桁の補剛桁断面
                HensuForm.U(11) = Bridge_L1   '中間支間長
                HensuForm.U(12) = Bridge_L    '中間支間左右桁端間の距離
            End If
            ' L2 is the mean of the two stored lengths, passed to funMarume with 0.001 and 0.
            L2 = Marume.funMarume((HensuForm.U(11) + HensuForm.U(12)) * 0.5, 0.001, 0)
        Else
            '1支間だけの場合は対象外とし、L2=0 としておく

        End If

    End Function
End Module
