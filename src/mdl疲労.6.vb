' Returns the largest absolute difference between a value from A or B and a value from C or D, and
' passes the chosen pair back through Max and Min.
Partial Module mdl疲労

    Public Function FnSrd2012(N, A, B, C, D, ByRef Max, ByRef Min)
        Dim AC As Object
        Dim AD As Object
        Dim BC As Object
        Dim BD As Object

        ' N only takes part in this sign test. When all five inputs share a sign, a pair with a
        ' zero operand may be dropped; with mixed signs, every pair uses its plain difference.
        If ((N >= 0 And A >= 0 And B >= 0 And C >= 0 And D >= 0) Or (N <= 0 And A <= 0 And B <= 0 And C <= 0 And D <= 0)) Then
            ' If A and B are both zero, or C and D are both zero, no pair is dropped.
            If ((A = 0 And B = 0) Or (C = 0 And D = 0)) Then
                AC = Math.Abs(A - C)
                AD = Math.Abs(A - D)
                BC = Math.Abs(B - C)
                BD = Math.Abs(B - D)
            Else
                ' A zero product means one operand is zero, so that pair counts as 0. For example,
                ' A=5, B=0, C=3, D=1 gives AC=2, AD=4 and BC=BD=0, so Ans=4, Max=5, Min=1.
                If A * C = 0 Then
                    AC = 0.0
                Else
                    AC = Math.Abs(A - C)
                End If
                If A * D = 0 Then
                    AD = 0.0
                Else
                    AD = Math.Abs(A - D)
                End If
                If B * C = 0 Then
                    BC = 0.0
                Else
                    BC = Math.Abs(B - C)
                End If
                If B * D = 0 Then
                    BD = 0.0
                Else
                    BD = Math.Abs(B - D)
                End If
            End If
        Else
            AC = Math.Abs(A - C)
            AD = Math.Abs(A - D)
            BC = Math.Abs(B - C)
            BD = Math.Abs(B - D)
        End If

        Dim Ans = AC
        Max = A
        Min = C

        ' The comparisons are strict, so on a tie the earlier pair in the order AC, AD, BC, BD is
        ' kept.
        If AD > AC Then
            Ans = AD
            Max = A
            Min = D
        End If
        If BC > Ans Then
            Ans = BC
            Max = B
            Min = C
        End If
        If BD > Ans Then
            Ans = BD
            Max = B
            Min = D
        End If

        If Math.Abs(Math.Abs(Ans) - Math.Abs(Max - Min)) > 0.0001 Then
            Dim ma As Object = 1
        End If

        Return Ans

    End Function
End Module
