' Computes, for one load case Syu and side switch Sw, end pressures over a width, the pressures at
' a reduced width, shear-corrected pressures and the resulting moment and shear values, writing
' each figure through PrintLine to file PDtFno. Results go into the module arrays HMFu, HSFu_O and
' HSFu, indexed by sign slot, Nsw and Syu, not into the return value. The global FSSw picks the
' width rule and whether the shear correction is printed. Two helpers return the largest absolute
' upper-minus-lower difference, differing in how zero values are treated.
Option Strict Off
Option Explicit On
Partial Module mdl疲労

    '---------------------------------------------------------------------------------------
    ' 関数名   : Get_HMSFu
    ' 機能     : H-Mmin,H-Msw,H-Msw_Oを求める
    '---------------------------------------------------------------------------------------
    Public Function Get_HMSFu(ByVal PDtFno As Integer, ByVal Syu As Integer, ByVal Sw As Integer)
        Dim S_Keta As Double, H_Keta As Double, S_KetaKSw As String, H_KetaKSw As String
        Dim i As Integer, j As Integer, p As Integer
        Dim SF As Double
        Dim Cb As Double, F As Double, Fu As Double

        Dim gF As Double, Nsw As Integer

        ' S_Keta is the rounding digit count passed to funMarume for pressures and H_Keta the one
        ' for moments and shears.
        Call Set_KMKeta(S_Keta, H_Keta, S_KetaKSw, H_KetaKSw)

        p = 0
        ' p stays 0 and indexes gAtu and YKA; PSCnt is used only when Sw is not 0, as the HP2
        ' index PSCnt+1.
        Dim PSCnt As Integer = Get_NMax(p)

        Dim HP(2, 2) As Object
        Dim HSP(2, 2) As Object
        ' Row 1 of HP takes HP2 first index 2 and row 2 first index 1; for Sw other than 0 the two
        ' columns are swapped. Column 0 is filled later by interpolation.
        If Sw = 0 Then
            HP(1, 1) = HP2(2, 1, Syu, Sw)
            HP(1, 2) = HP2(2, 2, Syu, Sw)
            HP(2, 1) = HP2(1, 1, Syu, 0)
            HP(2, 2) = HP2(1, 2, Syu, 0)
        Else
            HP(1, 1) = HP2(2, 2, Syu, PSCnt + 1)
            HP(1, 2) = HP2(2, 1, Syu, PSCnt + 1)
            HP(2, 1) = HP2(1, 2, Syu, PSCnt + 1)
            HP(2, 2) = HP2(1, 1, Syu, PSCnt + 1)
        End If
        If Sw = 0 Then
            Nsw = 1
        Else
            Nsw = 2
        End If

        ' Nsw-1 selects column 0 or 1 of gAtu. With FSSw=1 gF equals SF; otherwise gF is SF less
        ' half of FuTuke.
        If FSSw = 1 Then
            SF = gAtu.FuHaba(p, Nsw - 1)
            gF = gAtu.FuHaba(p, Nsw - 1)
        Else
            'H-Mmin f
            SF = gAtu.FuHaba(p, Nsw - 1)
            gF = gAtu.FuHaba(p, Nsw - 1) - gAtu.FuTuke(p, Nsw - 1) / 2.0#
        End If
        If FSSw <> 1 Then
            For i = 1 To 2 'Hu--H-Mmax,Hl--H-Mmin
                ' Linear interpolation at gF/SF, e.g. HP(i,1)=10, HP(i,2)=4, gF/SF=0.5 gives 7. A
                ' width of 0.0001 or less skips it, so SF is never a zero divisor and HP(i,0)
                ' stays unset.
                If gAtu.FuHaba(p, Nsw - 1) > 0.0001 Then HP(i, 0) = Marume.funMarume(HP(i, 1) - (HP(i, 1) - HP(i, 2)) * (gF / SF), S_Keta, 0)
            Next i
        End If

        'せん断補正を入れたＨＰ
        If FSSw = 1 Or FSSw = 2 Then
            ' Under FSSw=2 the copied column 0 holds the interpolated pressure.
            For i = 1 To 2 'Hu--H-Mmax,Hl--H-Mmin
                For j = 0 To 2
                    HSP(i, j) = HP(i, j)
                Next j
            Next i
        Else
            Call PrintLine(PDtFno, "$0  L2.pfm")
            Call PrintLine(PDtFno, "01     せん断力計算に用いる設計荷重")
            For i = 1 To 2 'U,2
                Call PrintLine(PDtFno, "$0  Mﾌ4.pfm")
                If i = 1 Then
                    Call PrintLine(PDtFno, "50  上側")
                Else
                    Call PrintLine(PDtFno, "50  下側")
                End If

                ' Cb is the YKA value scaled by 0.01.
                Cb = YKA(i + 2, Nsw, 0, p) * 0.01
                ' F equals 3*Cb/SF, so HSP(i,1)=HP(i,1)*SF/(3*Cb); SF=3, Cb=0.5 gives F=0.5 and 10
                ' becomes 20.
                F = 3.0# / (SF / Cb)
                HSP(i, 1) = Marume.funMarume(HP(i, 1) / F, S_Keta, 0)
                Call PrintLine(PDtFno, "01  " & Format_DP(8, KetaKSw, HP(i, 1)))
                Call PrintLine(PDtFno, "03  " & Format_DP(7, 3, SF))
                Call PrintLine(PDtFno, "05  " & Format_DP(7, 3, Cb))
                Call PrintLine(PDtFno, "07  " & Format_DP(8, KetaKSw, HSP(i, 1)))
                'H-Sr
                Cb = YKA(i + 2, Nsw, 0, p) * 0.01
                ' Same correction using half of FuTuke as the length; HSP(i,2) is not set in this
                ' branch, and the shear step below reads column 0 instead.
                Fu = 3.0# / (gAtu.FuTuke(p, Nsw - 1) / 2.0# / Cb)
                HSP(i, 0) = Marume.funMarume(HP(i, 0) / Fu, S_Keta, 0)
                Call PrintLine(PDtFno, "02  " & Format_DP(8, KetaKSw, HP(i, 0)))
                Call PrintLine(PDtFno, "04  " & Format_DP(7, 3, gAtu.FuTuke(p, Nsw - 1) / 2.0#))
                Call PrintLine(PDtFno, "06  " & Format_DP(7, 3, Cb))
                Call PrintLine(PDtFno, "08  " & Format_DP(8, KetaKSw, HSP(i, 0)))
            Next
        End If

        For i = 1 To 2 'U,2
            'H-PSU及びH-PSO
            Call PrintLine(PDtFno, "$0  Mﾌ2.pfm")
            ' Moment of a load varying linearly from HP(i,1) to HP(i,2) over SF, taken about the
            ' HP(i,2) end: 10, 4 and SF=3 give (24*9)/6=36.
            Dim HM As Double = Marume.funMarume(((2 * HP(i, 1) + HP(i, 2)) * SF * SF) / 6.0#, H_Keta, 0) 'PS-U,PSAO
            Call PrintLine(PDtFno, "44  " & Format_DP(7, 2, SF))
            ' Negative pressures are printed inside parentheses.
            If HP(i, 1) >= 0.0# Then
                Call PrintLine(PDtFno, "01  " & Format_DP(8, KetaKSw, HP(i, 1)))
            Else
                Call PrintLine(PDtFno, "01  (" & Format_DP(8, KetaKSw, HP(i, 1)) & ")")
            End If
            If HP(i, 2) >= 0.0# Then
                Call PrintLine(PDtFno, "03  " & Format_DP(8, KetaKSw, HP(i, 2)))
            Else
                Call PrintLine(PDtFno, "03  (" & Format_DP(8, KetaKSw, HP(i, 2)) & ")")
            End If
            Call PrintLine(PDtFno, "05  " & Format_DP(8, KetaMSw, HM))
            ' The sign picks slot 2 (zero or positive) or 1 (negative); both sides write the same
            ' Nsw and Syu slot, so i=2 replaces i=1 when their signs match.
            If HM >= 0 Then
                HMFu(2, Nsw, Syu) = HM
            Else
                HMFu(1, Nsw, Syu) = HM
            End If
            ' Resultant of the same trapezoid over SF: 10, 4 and SF=3 give 21.
            Dim HSF As Double = Marume.funMarume(((HP(i, 1) + HP(i, 2)) * SF) / 2.0#, H_Keta, 0) 'HSFu_O
            Dim HS As Double
            ' FSSw=1 averages HSP columns 1 and 2 over gF, which equals SF here; other settings
            ' average columns 1 and 0 over the reduced gF.
            If FSSw = 1 Then
                HS = Marume.funMarume(((HSP(i, 1) + HSP(i, 2)) * gF) / 2.0#, H_Keta, 0) 'HSFu
                Call PrintLine(PDtFno, "45  " & Format_DP(7, 2, gF))
                Call PrintLine(PDtFno, "07  " & Format_DP(8, KetaKSw, HSP(i, 1)))
                If HSP(i, 2) >= 0.0# Then
                    Call PrintLine(PDtFno, "09  " & Format_DP(8, KetaKSw, HSP(i, 2)))
                Else
                    Call PrintLine(PDtFno, "09  (" & Format_DP(8, KetaKSw, HSP(i, 2)) & ")")
                End If
                Call PrintLine(PDtFno, "11  " & Format_DP(8, KetaMSw, HS))
            Else
                HS = Marume.funMarume(((HSP(i, 1) + HSP(i, 0)) * gF) / 2.0#, H_Keta, 0) 'HSFu
                Call PrintLine(PDtFno, "45  " & Format_DP(7, 2, gF))
                Call PrintLine(PDtFno, "07  " & Format_DP(8, KetaKSw, HSP(i, 1)))
                If HSP(i, 0) >= 0.0# Then
                    Call PrintLine(PDtFno, "09  " & Format_DP(8, KetaKSw, HSP(i, 0)))
                Else
                    Call PrintLine(PDtFno, "09  (" & Format_DP(8, KetaKSw, HSP(i, 0)) & ")")
                End If
                Call PrintLine(PDtFno, "11  " & Format_DP(8, KetaMSw, HS))
            End If
            If HSF >= 0 Then
                HSFu_O(2, Nsw, Syu) = HSF
            Else
                HSFu_O(1, Nsw, Syu) = HSF
            End If
            If HS >= 0 Then
                HSFu(2, Nsw, Syu) = HS
            Else
                HSFu(1, Nsw, Syu) = HS
            End If
        Next i


    End Function

    ''' <summary>
    ''' Returns the largest of |A-C|, |A-d|, |B-C| and |B-d|.
    ''' </summary>
    Public Function Get_Srd(ByVal A, ByVal B, ByVal C, ByVal d) As Double
        Dim Max
        Dim ByA, ByB, ByC, ByD

        ' A pair counts only when both magnitudes reach 0.0001. Skipped differences stay Nothing,
        ' which compares and converts as 0, so A=5, B=2, C=1, d=0 gives 4 and all-skipped input
        ' gives 0.
        If Not Math.Abs(A) < 0.0001 And Not Math.Abs(C) < 0.0001 Then
            ByA = Math.Abs(A - C)
        End If
        If Not Math.Abs(A) < 0.0001 And Not Math.Abs(d) < 0.0001 Then
            ByB = Math.Abs(A - d)
        End If
        If Not Math.Abs(B) < 0.0001 And Not Math.Abs(C) < 0.0001 Then
            ByC = Math.Abs(B - C)
        End If
        If Not Math.Abs(B) < 0.0001 And Not Math.Abs(d) < 0.0001 Then
            ByD = Math.Abs(B - d)
        End If
        Max = ByA
        If ByB > ByA Then Max = ByB
        If ByC > Max Then Max = ByC
        If ByD > Max Then Max = ByD

        Get_Srd = Max

    End Function
    '---------------------------------------------------------------------------------------
    '   Namae		 : FnSrd
    '   Kinou		 : Srdを求める
    '   Kansu		 : Function FnSrd(ByVal N, ByVal A, ByVal B, ByVal C, ByVal d)
    '   [in]  N		 : 
    '   [in]  A		 : a--非対称,S--対象
    '   [in]  B		 : B
    '   [in]  C		 : 上側　a,-,C
    '   [in]  d		 : 下側　B,S,D
    '---------------------------------------------------------------------------------------
    Public Function FnSrd(ByVal N, ByVal A, ByVal B, ByVal C, ByVal d)
        ' Like Get_Srd, but the zero test is exact and depends on the signs of all five arguments.
        Dim ByA, ByB, ByC, BYD, Srd
        ' N takes part only in this sign test.
        If (N >= 0 And A >= 0 And B >= 0 And C >= 0 And d >= 0) Or (N <= 0 And A <= 0 And B <= 0 And C <= 0 And d <= 0) Then
            ' If one side is entirely zero, every difference is taken as is.
            If (A = 0 And B = 0) Or (C = 0 And d = 0) Then
                ByA = Math.Abs(A - C)
                ByB = Math.Abs(A - d)
                ByC = Math.Abs(B - C)
                BYD = Math.Abs(B - d)
            Else
                ' With all signs alike, a pair containing an exact zero contributes 0: N=1, A=5,
                ' B=0, C=3, d=2 gives 3.
                If (A * C = 0) Then
                    ByA = 0
                Else
                    ByA = Math.Abs(A - C)
                End If
                If (A * d = 0) Then
                    ByB = 0
                Else
                    ByB = Math.Abs(A - d)
                End If
                If (B * C = 0) Then
                    ByC = 0
                Else
                    ByC = Math.Abs(B - C)
                End If
                If (B * d = 0) Then
                    BYD = 0
                Else
                    BYD = Math.Abs(B - d)
                End If
            End If
        Else
            ' Mixed signs keep all four differences: A=5, B=-1, C=3, d=2 gives 4.
            ByA = Math.Abs(A - C)
            ByB = Math.Abs(A - d)
            ByC = Math.Abs(B - C)
            BYD = Math.Abs(B - d)
        End If

        ' Srd ends as the maximum of the four differences.
        Srd = ByA
        If ByB > ByA Then Srd = ByB
        If ByC > Srd Then Srd = ByC
        If BYD > Srd Then Srd = BYD
        FnSrd = Srd

    End Function


End Module
