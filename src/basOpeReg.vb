Module basOpeReg

    ''' <summary>
    ''' Creates the HKEY_CURRENT_USER subkey if missing. Any exception gives False. With no As
    ''' clause the result is an Object.
    ''' </summary>
    Public Function SetRegValue(ByVal strSubKey As String, ByVal strName As String, ByVal strValue As String)
        Try
            'レジストリキーを開く
            Dim regkey As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
            '値の書き込み
            regkey.SetValue(strName, strValue)
            '閉じる
            regkey.Close()
            Return True
        Catch ex As Exception
            '失敗
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same as SetRegValue, but the value is stored as a DWORD.
    ''' </summary>
    Public Function SetRegWORD(ByVal strSubKey As String, ByVal strName As String, ByVal srcData As Integer)
        Try
            'レジストリキーを開く
            Dim regkey As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
            '値の書き込み
            regkey.SetValue(strName, srcData, Microsoft.Win32.RegistryValueKind.DWord)
            '閉じる
            regkey.Close()
            Return True
        Catch ex As Exception
            '失敗
            Return False
        End Try

    End Function

    ''' <summary>
    ''' A missing subkey makes OpenSubKey return Nothing, so the access throws and "" is returned.
    ''' </summary>
    Public Function GetRegValue(ByVal strSubKey As String, ByVal strName As String) As String
        Try
            'レジストリキーを開く
            Dim regkey As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey)
            '値の読み込み
            GetRegValue = CType(regkey.GetValue(strName), String)
            '閉じる
            regkey.Close()
        Catch ex As Exception
            '失敗
            GetRegValue = ""
        End Try
    End Function


    ''' <summary>
    ''' A missing key throws and gives 0. A missing value converts from Nothing to 0.
    ''' </summary>
    Public Function GetRegWORD(ByVal strSubKey As String, ByVal strName As String) As Integer
        Try
            'レジストリキーを開く
            Dim regkey As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey)
            '値の読み込み
            GetRegWORD = CType(regkey.GetValue(strName), Integer)
            '閉じる
            regkey.Close()
        Catch ex As Exception
            '失敗
            GetRegWORD = 0
        End Try

    End Function

End Module
