''' <summary>
''' プロテクトキー（NetMode 0:スタンドアロン、1/2:ネットワーク）の認証と、認証結果によるメニュー・ProSwの設定。
''' SP_MODE: -1 = ライセンスなし（評価版）、>0 = 認証済み。
''' </summary>
Module MainFuncBk
    Public oSuperPro As Superpro

    Private Const SP_SUCCESS As Integer = 0
    ''開発者ID（元の値はソースに残っていない）
    Private Const SP_DEVELOPER_ID As Integer = 0

    ''' <summary>
    ''' キーを探してライセンスを取得する。SP_MODEに入れる値を返す（キーが無ければ-1）。
    ''' </summary>
    Public Function funLogin() As Integer
        ' A successful find gives SP_MODE 1, and any other result gives -1 after the message.
        If oSuperPro.FindFirstUnit(SP_DEVELOPER_ID) = SP_SUCCESS Then
            Return 1
        End If
        MsgBox("プロテクトキーが見つかりません。", MsgBoxStyle.Critical, "認証エラー")
        Return -1
    End Function

    ''' <summary>
    ''' funLoginで取得したライセンスを返却する。SP_MODEに入れる値(-1)を返す。
    ''' </summary>
    Public Function funLogout(ByVal mode As Integer) As Integer
        ' The license is released only in network modes 1 and 2 while one is held. The result is
        ' -1 either way, so the caller's SP_MODE always drops to unlicensed.
        If (mode = 1 Or mode = 2) And SP_MODE > 0 Then
            oSuperPro.ReleaseLicense()
        End If
        Return -1
    End Function

    ''' <summary>
    ''' スタンドアロン（NetMode 0）のキー認証。SP_MODEを設定する。
    ''' </summary>
    Public Sub Sp_Pro_Env()
        SP_MODE = funLogin()
    End Sub

    ''' <summary>
    ''' ライセンスが無ければ保存できない（新規作成・開く・終了等の保存確認もしない）。
    ''' </summary>
    Public Sub Sp_Pro_Menu_Check()
        ' Every save entry follows one switch, so all of them are enabled or disabled together.
        Dim sw As Boolean = (SP_MODE > 0)
        frmMain.上書き保存ToolStripMenuItem.Enabled = sw
        frmMain.上書き保存ToolStripButton.Enabled = sw
        frmMain.名前を付けて保存ToolStripMenuItem.Enabled = sw
    End Sub

    ''' <summary>
    ''' ProSw 1:堤頭函版（NetMode 2,4、スタンドアロンはシリアルの先頭がWKST6）、0:標準函版・ライセンスなし。
    ''' </summary>
    Public Sub SetProSw()
        ' ProSw starts at 0, so an unlicensed run or any other NetMode keeps the standard edition.
        ProSw = 0
        If SP_MODE > 0 Then
            Select Case NetMode
                Case 2, 4
                    ProSw = 1
                Case 0
                    ' Only the first five characters of the serial number are compared.
                    If Mid$(Srial_No, 1, 5) = gPassName2 Then ProSw = 1
            End Select
        End If
    End Sub
End Module
