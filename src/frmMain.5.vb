' A partial main form that handles the File-menu and toolbar commands and the buttons that switch
' between input tabs. Creating a new file and opening a file follow the same order: confirm saving
' the current data, reset or load the data, show the design-conditions tab, set the reinforcement
' buttons from KPSw, then delete any .pdt and .pzk report files in APP_PATH. Report printing works
' only when KSSw is non-zero, and it opens an external viewer on the .pdt files left in APP_PATH.
' One shared handler uses the sender's name to choose which input tab to show.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 新規作成
    ''' </summary>
    Private Sub 新規作成NToolStripMenuItem_Click(sender As Object, e As EventArgs) _
            Handles 新規作成ToolStripMenuItem.Click, 新規作成ToolStripButton.Click

        ' When SP_MODE is -1, the save prompt is skipped. In any other mode, choosing Cancel
        ' leaves before the title, the variables or the buttons change.
        If SP_MODE = -1 Then
        Else

            '保存確認処理(キャンセルなら終了)
            If IO.SaveCheck() = MsgBoxResult.Cancel Then Exit Sub

        End If

        'フォームタイトル初期表示
        Me.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題"

        '変数初期化
        Hensu.Syokika()
        'caption初期化
        SetValue()

        '設計条件表示
        Call ToolStrip2ClickAction(TabControl設計)

        修正配筋ToolStripMenuItem.Enabled = False
        修正配筋ToolStripButton.Enabled = False
        配筋編集ToolStripMenuItem.Enabled = False
        配筋編集ToolStripButton.Enabled = False
        ' Kill raises an error when nothing matches, so Dir checks for a match first. Both
        ' patterns name APP_PATH, where the report files are written. Removing
        ' leftover report files means printing reports no report until a new one is written.
        If Dir(APP_PATH & "\*.pdt") <> "" Then Kill(APP_PATH & "\*.pdt")
        If Dir(APP_PATH & "\*.pzk") <> "" Then Kill(APP_PATH & "\*.pzk")

    End Sub

    ''' <summary>
    ''' 既存ファイルのを開く
    ''' </summary>
    Private Sub 開くOToolStripMenuItem_Click(sender As Object, e As EventArgs) _
            Handles 開くToolStripMenuItem.Click, 開くToolStripButton.Click

        ' 開く asks to save in the same way as 新規作成. 旧データを開く asks in the same way.
        If SP_MODE = -1 Then
        Else
            '保存確認処理(キャンセルなら終了)
            If IO.SaveCheck() = MsgBoxResult.Cancel Then Exit Sub
        End If

        'オープン(キャンセルなら終了)
        If IO.DFile_Open(1, 0, "") <> 0 Then Exit Sub

        '設計条件表示
        Call ToolStrip2ClickAction(TabControl設計)
        '配筋図作成ボタン
        If KPSw = 1 Then
            修正配筋ToolStripMenuItem.Enabled = True
            修正配筋ToolStripButton.Enabled = True
            配筋編集ToolStripMenuItem.Enabled = False
            配筋編集ToolStripButton.Enabled = False
        Else
            修正配筋ToolStripMenuItem.Enabled = False
            修正配筋ToolStripButton.Enabled = False
            配筋編集ToolStripMenuItem.Enabled = False
            配筋編集ToolStripButton.Enabled = False
        End If
        ' This line runs only after DFile_Open returns 0. A cancelled open leaves the old report
        ' files in place.
        If Dir(APP_PATH & "\*.pdt") <> "" Then Kill(APP_PATH & "\*.pdt")
        If Dir(APP_PATH & "\*.pzk") <> "" Then Kill(APP_PATH & "\*.pzk")
    End Sub

    ''' <summary>
    ''' 旧データを開くToolStripMenuItem_Click
    ''' </summary>
    Private Sub 旧データを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) _
            Handles 旧データを開くToolStripMenuItem.Click

        ' The only difference from 開く is the second argument passed to DFile_Open, which is 1 here
        ' instead of 0.
        If SP_MODE = -1 Then
        Else
            '保存確認処理(キャンセルなら終了)
            If IO.SaveCheck() = MsgBoxResult.Cancel Then Exit Sub
        End If

        'オープン(キャンセルなら終了)
        If IO.DFile_Open(1, 1, "") <> 0 Then Exit Sub

        '設計条件表示
        Call ToolStrip2ClickAction(TabControl設計)
        '配筋図作成ボタン
        If KPSw = 1 Then
            修正配筋ToolStripMenuItem.Enabled = True
            修正配筋ToolStripButton.Enabled = True
            配筋編集ToolStripMenuItem.Enabled = False
            配筋編集ToolStripButton.Enabled = False
        Else
            修正配筋ToolStripMenuItem.Enabled = False
            修正配筋ToolStripButton.Enabled = False
            配筋編集ToolStripMenuItem.Enabled = False
            配筋編集ToolStripButton.Enabled = False
        End If
        If Dir(APP_PATH & "\*.pdt") <> "" Then Kill(APP_PATH & "\*.pdt")
        If Dir(APP_PATH & "\*.pzk") <> "" Then Kill(APP_PATH & "\*.pzk")
    End Sub

    ''' <summary>
    ''' 帳票印刷処理
    ''' </summary>
    Private Sub 帳票印刷PToolStripMenuItem_Click(sender As Object, e As EventArgs) _
            Handles 帳票印刷ToolStripMenuItem.Click, 帳票印刷ToolStripButton.Click

        ' KSSw = 0 means no calculation has been done, so the handler shows a message and stops
        ' before the save prompt.
        If KSSw = 0 Then
            MsgBox("未計算の為、印刷する帳票はありません。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "帳票印刷")
            Exit Sub
        End If

        '保存確認処理(キャンセルなら終了)
        If IO.SaveCheck() = MsgBoxResult.Cancel Then Exit Sub

        ' ChDir alone does not change the current drive, so ChDrive runs first. After both calls,
        ' the relative Dir("*.pdt") below searches APP_PATH.
        ChDrive(APP_PATH)
        ChDir(APP_PATH)
        'PDTの有無チェック
        If Dir("*.pdt") = "" Then
            ' A calculation may have been done while no .pdt file exists, so this check is needed
            ' in addition to KSSw.
            MsgBox("表示する帳票がありません", MsgBoxStyle.Information, "確認")
            Exit Sub
        End If

        '帳票ビュアー起動 
        Dim Hp As Process
        ' The viewer is started from APP_PATH with the /NotEdit and /PDTOPEN switches.
        Hp = Process.Start(APP_PATH & "\ViewAEC2007.exe", "/NotEdit /PDTOPEN")

        '帳票ビュアーの終了
        While (True)
            ' The loop checks every 10 ms whether the viewer has exited. The form processes no
            ' messages until it does, so the user cannot work in it while the viewer is open.
            If Hp.HasExited = True Then Exit While
            System.Threading.Thread.Sleep(10)
        End While
        ' Close releases the handle to the process, and Dispose frees the Process object. The
        ' viewer has already exited by this point.
        Hp.Close()
        Hp.Dispose()

    End Sub

    'システムの終了
    Private Sub システムの終了XToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles システムの終了XToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A single handler serves the menu items and toolbar buttons for every input tab. A menu item
    ''' and its matching button always lead to the same tab.
    ''' </summary>
    Private Sub 設計条件ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
            Handles 設計条件ToolStripMenuItem.Click, 堤体寸法ToolStripMenuItem.Click, 外力ToolStripMenuItem.Click, _
            安全係数ToolStripMenuItem.Click, 疲労破壊ToolStripMenuItem.Click, 配筋編集ToolStripMenuItem.Click, _
            設計条件ToolStripButton.Click, 堤体寸法ToolStripButton.Click, 外力ToolStripButton.Click, _
            配筋編集ToolStripButton.Click, 安全ToolStripButton.Click, 疲労破壊ToolStripButton.Click, _
            模式図ToolStripButton.Click, 模式図ToolStripMenuItem.Click
        ' sender is typed as Object, so .name is resolved at run time. A sender that matches no
        ' branch changes nothing.
        If sender.name = 設計条件ToolStripMenuItem.Name Or sender.name = 設計条件ToolStripButton.Name Then
            Call ToolStrip2ClickAction(TabControl設計)

        ElseIf sender.name = 堤体寸法ToolStripMenuItem.Name Or sender.name = 堤体寸法ToolStripButton.Name Then
            Call ToolStrip2ClickAction(TabControl寸法)

        ElseIf sender.name = 外力ToolStripMenuItem.Name Or sender.name = 外力ToolStripButton.Name Then
            Call ToolStrip2ClickAction(TabControl外力)

        ElseIf sender.name = 安全係数ToolStripMenuItem.Name Or sender.name = 安全ToolStripButton.Name Then
            Call ToolStrip2ClickAction(TabControl安全)

        ElseIf sender.name = 配筋編集ToolStripMenuItem.Name Or sender.name = 配筋編集ToolStripButton.Name Then
            ' The new and open handlers disable both 配筋編集 controls, so this branch runs only after
            ' other code enables them.
            Call ToolStrip2ClickAction(TabControl配筋)

        ElseIf sender.name = 疲労破壊ToolStripMenuItem.Name Or sender.name = 疲労破壊ToolStripButton.Name Then
            Call ToolStrip2ClickAction(TabControl疲労)

        ElseIf sender.name = 模式図ToolStripMenuItem.Name Or sender.name = 模式図ToolStripButton.Name Then
            ' The schematic tab is the last branch, and any sender not listed above does nothing.
            Call ToolStrip2ClickAction(TabControl模式)

        End If
    End Sub
End Class
