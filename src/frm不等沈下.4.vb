' Button2 gathers the screen values and grid rows, writes them to DataFileB.FTW, and, if that
' differs from DataFileA.FTW and the user agrees, moves it over the file named by FuFileW before
' closing. Leaving txtDN rebuilds the grid for the new count, keeping rows already entered.
' Concrete holds per-node concrete sizes and quantities.
Partial Public Class frm不等沈下
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        GetValueFutou()
        Get_FGrid(Hensu不等沈下.FB.DN, Me.AeC_GRID不等沈下)
        ' A write result of -1 leaves the form open and skips the comparison.
        If FutouWrite(APP_PATH + "/DataFileB.FTW") = -1 Then Exit Sub

        If (IO.File比較(APP_PATH + "/DataFileA.FTW", APP_PATH + "/DataFileB.FTW")) = 1 Then  '戻り値 0:ファイル内容は一致 1:ファイル内容は不一致
            If MsgBox("データは更新されています。保存しますか？", vbQuestion + vbOKCancel + vbAbortRetryIgnore + vbCritical, "保存確認") = vbYes Then
                If System.IO.File.Exists(Hensu不等沈下.FB.FuFileW) Then
                    ' File.Move fails when the destination exists, so the old file is removed
                    ' first.
                    System.IO.File.Delete(Hensu不等沈下.FB.FuFileW)
                End If
                System.IO.File.Move(APP_PATH + "/DataFileB.FTW", Hensu不等沈下.FB.FuFileW)
            End If
        End If
        Me.Close()
    End Sub
    Private Sub txtDN_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDN.LostFocus
        Dim Ii As Integer
        Ii = Val(sender.text)
        If Hensu不等沈下.FB.DN <> Ii Then
            Get_FGrid(Hensu不等沈下.FB.DN, Me.AeC_GRID不等沈下)
            Make_FGrid(Ii, Me.AeC_GRID不等沈下)
            ' Rows are saved before the rebuild and only the overlap is restored: going from 5 to
            ' 3 restores 3 rows.
            Set_FGrid(Math.Min(Hensu不等沈下.FB.DN, Ii), Me.AeC_GRID不等沈下)
            Hensu不等沈下.FB.DN = Ii
        End If
    End Sub
    Public Structure Concrete           'Icノードのコンクリート情報
        Public Tate As Double            '   縦 m
        Public Yoko As Double            '   横 m
        Public SS As Double              '   スパン m
        Public YY As Double              '   配筋差 m
        Public Ay As Double              '   配筋間隔 m
        Public Kosu As Integer           '   個数
        Public IO As Double              '   断面積 m2
        Public Yo As Double              '   容量 m3
        Public Ayo As Double             '   1本当り容量 m3
        Public II As Double              '   乾量 Kg
    End Structure
End Class
