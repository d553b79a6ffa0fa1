' PLACEHOLDER (scaffolding only): replaced by the stubs helper.
Namespace AdvanceSoftware.ExcelCreator.Xlsx
    Public Class XlsxCreator
        Inherits System.ComponentModel.Component
        Public Sub New(c As System.ComponentModel.IContainer)
        End Sub
        Public Property ChangeNameAddressMode As Boolean
        Public Property ChangeRefSheetAddressMode As Boolean
        Public Property TemporaryPath As String
        Public Property SheetNo As Integer
        Public Function OpenBook(f As String, t As String) As Boolean
            Throw New System.NotImplementedException()
        End Function
        Public Function Pos(x As Integer, y As Integer) As Object
            Throw New System.NotImplementedException()
        End Function
        Public Function Pos(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer) As Object
            Throw New System.NotImplementedException()
        End Function
        Public Sub ColumnDelete(c As Integer, n As Integer)
        End Sub
        Public Sub RowDelete(r As Integer, n As Integer)
        End Sub
        Public Sub CloseBook(save As Boolean)
        End Sub
    End Class
End Namespace
Namespace AECLicense2
    Public Class Class1
        Public Function login1(code As Integer, prod As String, serial As String, uid As String, pass As String, name As String, pcno As String, n As Integer) As Integer
            Return 0
        End Function
        Public Function logout(code As Integer, prod As String, serial As String, uid As String, pass As String, name As String) As Integer
            Return 0
        End Function
        Public Function lock(code As Integer, prod As String, serial As String, uid As String, pass As String, name As String) As Boolean
            Return False
        End Function
        Public Function hms(code As Integer, prod As String, serial As String, uid As String, pass As String, name As String, ByRef sec As Long, ByRef ret1 As String, ByRef mode As Object) As Boolean
            Return False
        End Function
        Public Function ymd(code As Integer, prod As String, serial As String, uid As String, pass As String, name As String, ByRef lm As String, ByRef td As String, ByRef mode As Object) As Boolean
            Return False
        End Function
        Public Function Avoid(code As Integer, prod As String, serial As String, uid As String, pass As String, name As String) As Boolean
            Return False
        End Function
        Public Function getMd5Hash(s As String) As String
            Return ""
        End Function
        Public Function Get_Nic(ByRef a As String, ByRef b As String) As Integer
            Return 0
        End Function
        Public Function ProtectedString(s As String) As String
            Return ""
        End Function
        Public Function UnProtectedString(s As String) As String
            Return ""
        End Function
    End Class
End Namespace
Public Class Superpro
    Public Function FindFirstUnit(developerID As Integer) As Integer
        Return 3
    End Function
    Public Function ReleaseLicense() As Integer
        Return 0
    End Function
End Class
