' Declares compile-time constants visible across the project: application name strings, integer
' sizes and limits, pi to 14 decimal places, and three Roman numeral characters.
Option Strict Off
Option Explicit On
Module mdl定数
	Public Const ThisApp As String = "WKST5X"
	Public Const ThisAppWeb As String = "Wks_win"
	Public Const ThisKey As String = "Recent Files"
	Public Const Bw As Integer = 1000
	Public Const TeiHaba As Integer = 3000
	Public Const XUti As Integer = 3
	Public Const Pai As Double = 3.14159265358979
	Public Const NiLimit As Double = 2000000.0
	Public Const LTypes As Integer = 82
	Public Const cR1 As String = "Ⅰ"
	Public Const cR2 As String = "Ⅱ"
	Public Const cR3 As String = "Ⅲ"
End Module
