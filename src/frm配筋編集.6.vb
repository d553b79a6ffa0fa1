' Partial Windows form holding integer tables; its constructor only builds the designer's
' controls.
Partial Public Class frm配筋編集
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB bounds are inclusive, so this holds 6 by 10 elements.
    ''' </summary>
    Dim e_tk1(5, 9) As Int32
    Dim e_tk2(5, 9) As Int32
    Dim DispK(5) As Int32

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
