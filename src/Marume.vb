''' <summary>
''' Rounds a double to a multiple of the step mr using a scheme chosen by Sw, with helpers for a
''' floating modulus, a base-10 logarithm and an integer digit count. funMarume scales the value
''' into units of mr, strips the sign, rounds the magnitude, then restores the sign and scale. Cases
''' 0 and 1 use Log10 to size a tiny nudge, and cases 2 and 3 use funFmod to read the tenths digit.
''' A negative MaruSw turns all rounding off, and MaruSw = 1 makes case 0 round halves to even.
''' </summary>
Module Marume
    ''' <summary>funMarume の丸め処理スイッチ(Sw)</summary>
    Public Enum E_Round
        Junsa = 0   '四捨五入
    End Enum

    Public Function funMarume(ByVal Value As Double, Optional ByVal mr As Double = 0.001, Optional ByVal Sw As Integer = 0) As Double
        Dim dblData As Double
        Dim dblSign As Double
        Dim t As Double
        Dim Frac As Double

        ' 丸め処理スイッチ
        '0:四捨五入    :JWだと四捨五入だが、安全率が-3～２なのでこれに同じでいいのか？
        '1:四捨五入    :JWだと切り上げだが、基礎は四捨五入
        '2:四捨五入    :合力計算 安全率
        '3:四捨五入    :合力計算 節点力
        '9:丸めたままを返す

        If MaruSw < 0 Then
            funMarume = Value
            Exit Function
        End If

        If Sw = 9 Then
            funMarume = Value
            Exit Function
        End If

        dblData = Value / mr

        ' The magnitude is rounded, so halves of negative values round away from zero just as
        ' positive ones do.
        If dblData < 0.0# Then
            dblSign = -1.0#
            dblData = -dblData
        Else
            dblSign = 1.0#
        End If

        ' Any Sw not listed here leaves t at zero, so the function returns 0.
        Select Case Sw
            Case 0  '四捨五入　MaruSw = 1で偶数丸め
                If MaruSw = 1 Then
                    Frac = dblData - Fix(dblData)
                    ' Fractions within 0.0001 of one half count as ties and go to the even
                    ' integer: 2.5 gives 2 and 3.5 gives 4.
                    If Frac > 0.4999 And Frac < 0.5001 Then
                        If Fix(dblData) Mod 2 = 0 Then
                            t = Fix(dblData)
                        Else
                            t = Fix(dblData) + 1.0#
                        End If
                    Else
                        ' The added term is 10^(k-15), where k is the integer part of Log10. For
                        ' 1234.5, k is 3, so 1e-12 is added and t becomes 1235. This lets values
                        ' just under a half from binary error still round up.
                        dblData = dblData + 0.5 + 1 / (10 ^ (15 - (Int(Log10(dblData)))))
                        t = Fix(dblData)
                    End If
                Else
                    t = Int(dblData + 0.5 + 1 / (10 ^ (15 - (Int(Log10(dblData))))))
                End If
            Case 1  '四捨五入
                t = Int(dblData + 0.5 + 1 / (10 ^ (15 - (Int(Log10(dblData))))))
            Case 2  '合力計算 四捨五入 小数点1位まで 
                ' The integer part is found with a 0.001 tolerance, and t1 is the value in tenths.
                ' For 3.57 the remainder left after the tenths is 0.701, so Int(4.071) gives 4.
                ' Otherwise a tenths digit of exactly 5 goes to the even integer.
                t = Int(dblData + 0.001)                   '重心位置とか柱高さなど
                Dim t1 As Double = Int(dblData * 10.0# + 0.001)
                If funFmod(dblData * 10.0# + 0.001, 1.0#) > 0.001 Then
                    t = Int(dblData + 0.501)
                ElseIf funFmod(t1, 10.0#) = 5.0# Then
                    If funFmod(t, 2.0#) <> 0.0# Then
                        t = t + 1.0#
                    End If
                ElseIf funFmod(t1, 10.0#) > 5.0# Then
                    t = t + 1.0#
                End If
            Case 3  '合力計算 四捨五入 小数点第一位まで
                ' Only the tenths digit decides here. For 2.59, t1 is 25 and t is 2, which is
                ' even, so the result is 2, while 3.5 gives 4.
                t = Int(dblData + 0.001)
                Dim t1 As Double = Int(dblData * 10.0# + 0.001)
                If funFmod(t1, 10.0#) = 5.0# Then
                    If funFmod(t, 2.0#) <> 0.0# Then
                        t = t + 1.0#
                    End If
                ElseIf funFmod(t1, 10.0#) > 5.0# Then
                    t = t + 1.0#
                End If
            Case 4
                t = Int(dblData + 0.001)
            Case 5
                ' The magnitude is rounded up with a 0.001 tolerance: 2.3 gives 3 and 2.0005 stays
                ' 2.
                t = Int(dblData - 0.001) + 1.0#
        End Select

        funMarume = t * dblSign * mr
    End Function

    Public Function funFmod(ByVal X As Double, ByVal y As Double) As Double
        '*****************************************************************************************
        '* 機能     : FM（x,y) 整数除算の余り -- VB5対応...VBでは系統的にMODをFMODに置き換える      *
        '*            必要なら後1点だけ変更　コードの元となっている"n = X \ y"の行を変更
        '* 変数説明 : dim  r As Double    'x を y で割って得られる商
        '*            dim  n As Double    '現在使用中の符号
        '*            x       : 割られる数（除数） （入力）
        '*            y       : 割る数（被除数）   （入力）
        '*   返り値： x mod y
        '* 備考     :
        '*****************************************************************************************
        Dim N As Integer    '使用しているDLL（K_Shin) に引き渡される仮引数のIntegerに対応するため

        ' Int floors the quotient, so the result takes the sign of y: funFmod(-7, 3) gives -7 + 9
        ' = 2.
        N = CInt(Int(X / y))
        funFmod = X - N * y
    End Function

    Public Function Log10(ByVal X As Double)
        '*****************************************************************************************
        '* 機能     : 10を底とした対数  お勉強 VBにはLog関数はある・・でもLog10？？
        '* 変数説明 : X    : 真数（入力）
        '* 備考     : VB6の関数は自然対数ln(x) = Log(x)
        '*           10を底とした対数 ln10(x) = Log(x)/Log(10)
        '*****************************************************************************************
        If X = 0 Then
            ' A zero input returns 0 instead of minus infinity, which keeps the nudge in funMarume
            ' finite at 1e-15.
            Return 0.0#
        Else
            Return Math.Log(X) / Math.Log(10)
        End If

    End Function

    Public Function SKeta(ByVal X As Double) As Integer
        '*****************************************************************************************
        '* 機能     : 整数部の桁数を求める
        '* 変数説明 : X    : 数値（入力）
        '* 備考     : 
        '*****************************************************************************************
        If X = 0 Then
            Return 0
        Else
            X = Math.Abs(X)
            ' The digit count is floor(log10) + 1 after a small nudge, so 1000 counts as 4 digits
            ' and 123.4 as 3. Values below 1, such as 0.5, give 0.
            Return CInt(Int(Log10(X + 1 / (10 ^ (14 - (Int(Log10(X))))))) + 1)
        End If

    End Function

End Module
