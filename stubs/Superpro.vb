' Stands for Superpro, the managed class of the SuperPro hardware key over SuperProNativeApi
' (sx32w.dll, a Windows driver library that can't be had). There is no key here: it finds none.
Public Class Superpro
    ''' <summary>Status codes of the key calls.</summary>
    Public Const SP_SUCCESS As Short = 0
    Public Const SP_UNIT_NOT_FOUND As Short = 3

    ''' <summary>Looks for the first key with the developer ID. None: SP_UNIT_NOT_FOUND.</summary>
    Public Function FindFirstUnit(developerID As Integer) As Short
        Return SP_UNIT_NOT_FOUND
    End Function

    ''' <summary>Gives back the licence taken from a found key. No key is found, so none is held.</summary>
    Public Function ReleaseLicense() As Short
        Return SP_UNIT_NOT_FOUND
    End Function
End Class
