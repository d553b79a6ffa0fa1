''' <summary>
''' ライセンスの期限（Web認証のymdで取得）と起動時の案内。
''' </summary>
Module Module_Auth
    Public LMDate As String ''有効期限
    Public TDDate As String ''本日（認証サーバーの日付）
    Public g_ModeFlag As Integer

    ''' <summary>
    ''' ライセンスが無ければ評価版として起動することを知らせ、ユーザー登録（FrmSrial）を開くか尋ねる。
    ''' 有効期限まで30日以内なら期限を知らせる。
    ''' </summary>
    Public Sub Expiry_Msg(ByVal owner As Form)
        Dim zan As Long
        ' An SP_MODE of zero or less is treated as unlicensed, and no expiry check is made.
        If SP_MODE <= 0 Then
            If MsgBox("ライセンスが認証されていません。評価版として起動します（データの保存はできません）。" & vbCrLf & _
                      "ユーザー登録を行いますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "ライセンス認証") = MsgBoxResult.Yes Then
                FrmSrial.ShowDialog(owner)
            End If
        ElseIf LMDate <> "" Then
            ' The count is in days from the server's date to the expiry date. A negative value
            ' means the expiry has passed; for example, 12 days left is within 30, so the reminder
            ' is shown.
            zan = DateDiff("d", TDDate, LMDate)
            If zan < 0 Then
                MsgBox("ライセンスの有効期限（" & LMDate & "）を過ぎています。", MsgBoxStyle.Exclamation, "ライセンス有効期限")
            ElseIf zan <= 30 Then
                MsgBox("ライセンスの有効期限は " & LMDate & " です（残り " & zan & " 日）。", MsgBoxStyle.Information, "ライセンス有効期限")
            End If
        End If
    End Sub
End Module
