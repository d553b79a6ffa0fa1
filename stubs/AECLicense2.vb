' Stands for AECLicense2.Class1, the client of the licence server (g_WebLicense). The server can't be
' had, so this stand-in always refuses: no sign-in, no lock, no dates, no bypass, and it protects and
' reveals no token. Only getMd5Hash and Get_Nic do real work.
Imports System.Net.NetworkInformation

Namespace AECLicense2
    Public Class Class1
        ''' <summary>Sign-in. Refused: -1 (no licence).</summary>
        Public Function login1(code As Integer, product As String, serial As String, uid As String, pass As String, name As String, pcno As String, n As Integer) As Integer
            Return -1
        End Function

        ''' <summary>Sign-out. There is no sign-in to end: -1.</summary>
        Public Function logout(code As Integer, product As String, serial As String, uid As String, pass As String, name As String) As Integer
            Return -1
        End Function

        Public Function lock(code As Integer, product As String, serial As String, uid As String, pass As String, name As String) As Boolean
            Return False
        End Function

        ''' <summary>Time left on the licence. None: False, the outputs stay as they are.</summary>
        Public Function hms(code As Integer, product As String, serial As String, uid As String, pass As String, name As String, ByRef sec As Long, ByRef ret As String, ByRef mode As Integer) As Boolean
            Return False
        End Function

        ''' <summary>Licence dates. None: False, the outputs stay as they are.</summary>
        Public Function ymd(code As Integer, product As String, serial As String, uid As String, pass As String, name As String, ByRef lmDate As String, ByRef tdDate As String, ByRef mode As Integer) As Boolean
            Return False
        End Function

        ''' <summary>Reports use of the bypass to the server. Nothing is granted: False.</summary>
        Public Function Avoid(code As Integer, product As String, serial As String, uid As String, pass As String, name As String) As Boolean
            Return False
        End Function

        ''' <summary>Tokens are neither hidden nor revealed here: "".</summary>
        Public Function ProtectedString(s As String) As String
            Return ""
        End Function

        ''' <summary>No token can be read: "".</summary>
        Public Function UnProtectedString(s As String) As String
            Return ""
        End Function

        ''' <summary>MD5 of the text, as lower-case hex.</summary>
        Public Function getMd5Hash(input As String) As String
            Using md5 = System.Security.Cryptography.MD5.Create()
                Return String.Concat(md5.ComputeHash(System.Text.Encoding.Default.GetBytes(input)).Select(Function(b) b.ToString("x2")))
            End Using
        End Function

        ''' <summary>
        ''' The network adapters with a hardware address: names and addresses, each list
        ''' colon-separated. Returns their number, or -1 when there is none.
        ''' </summary>
        Public Function Get_Nic(ByRef names As String, ByRef addresses As String) As Integer
            Dim nics = NetworkInterface.GetAllNetworkInterfaces().Where(Function(n) n.GetPhysicalAddress().GetAddressBytes().Any(Function(b) b <> 0)).ToList()
            names = String.Join(":", nics.Select(Function(n) n.Name))
            addresses = String.Join(":", nics.Select(Function(n) n.GetPhysicalAddress().ToString()))
            Return If(nics.Count = 0, -1, nics.Count)
        End Function
    End Class
End Namespace
