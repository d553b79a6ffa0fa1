' Asks the user whether to save modified data and returns 1 after Yes with File_Save returning 0
' or after No, 2 on Cancel, and 0 otherwise.
Option Strict Off
Option Explicit On

Imports AECLicense2
Imports ExcelCreator


Partial Module IO

    ' ファイル保存確認メッセージ
    Public Function SaveCheck()

        ' A zero flag is re-read from the main form before the test.
        If DataFlg = 0 Then DataFlg = frmMain.GetValue(1)

        Dim r As Integer

        If DataFlg = 1 Then
            r = MsgBox("データは更新されています。保存しますか？", _
                MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "保存確認")

            If r = MsgBoxResult.Yes Then
                If File_Save() = 0 Then
                    SaveCheck = 1
                Else
                    SaveCheck = 0
                End If
            ElseIf r = MsgBoxResult.No Then
                SaveCheck = 1
            Else
                ' Any other reply, such as Cancel, returns 2.
                SaveCheck = 2
            End If
        Else
            SaveCheck = 0
        End If

    End Function

End Module
