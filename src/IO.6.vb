Option Strict Off
Option Explicit On

Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.IO

Partial Module IO

    ''' <summary>
    ''' Loads records into Dd from Khyo.new under APP_PATH. Each pass reads three header fields and
    ''' nine values. Six passes fill one record, so Dd(i).Value(1) to Value(54) get 54 values, while
    ''' Type, Rmd and Bunpu keep what the sixth pass read.
    ''' </summary>
    Public Function Get_KHYO()
        Dim cnt As Integer
        cnt = 0
        ' Resets Dd(0) to Dd(200) before loading, so entries the file does not reach start from
        ' ini() values.
        Do
            Dd(cnt).ini()
            cnt = cnt + 1
        Loop Until cnt > 200

        Dim tm As Integer
        tm = FreeFile()
        FileOpen(tm, APP_PATH & "\Khyo.new", _
            OpenMode.Input, , OpenShare.Default)
        Dim i As Integer
        Dim k As Integer
        ' Records are filled from index 1, so Dd(0) is only ever reset.
        i = 1
        k = 1
        Dim cnt2 As Integer
        cnt2 = 1
        ' Stops at end of file or after 9999 passes, whichever comes first.
        Do
            If EOF(tm) Then
                FileClose(tm)
                Exit Do
            End If

            INPUT(tm, Dd(i).Type)
            INPUT(tm, Dd(i).Rmd)
            INPUT(tm, Dd(i).Bunpu)

            INPUT(tm, Dd(i).Value(k))
            INPUT(tm, Dd(i).Value(k + 1))
            INPUT(tm, Dd(i).Value(k + 2))
            INPUT(tm, Dd(i).Value(k + 3))
            INPUT(tm, Dd(i).Value(k + 4))
            INPUT(tm, Dd(i).Value(k + 5))
            INPUT(tm, Dd(i).Value(k + 6))
            INPUT(tm, Dd(i).Value(k + 7))
            INPUT(tm, Dd(i).Value(k + 8))
            ' Traced: passes 1 to 5 leave k at 10, 19, 28, 37 and 46. Pass 6 reads Value(46) to
            ' Value(54), then moves to the next record with k back at 1.
            If (cnt2 Mod 6) = 0 Then
                i = i + 1
                k = 1
            Else
                k = k + 9
            End If
            cnt2 = cnt2 + 1
        Loop Until cnt2 > 9999

    End Function
    '「上書き保存」
    Public Function File_Save() As Integer
        Dim src_ext As String
        Dim sname As String

        File_Save = 0
        src_ext = Path.GetExtension(SIMPLE_FILE_NAME)
        '指定された拡張子が対応形式以外ならば「名前を付けて保存」にジャンプする
        If frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題" Then
            If DFile_SaveAs() Then File_Save = -1
        Else
            ' This list holds all eight casings of ".wks". Such files always go through Save As
            ' under a ".kv2" name.
            Select Case src_ext
                Case ".wks", ".WKS", ".Wks", ".wKs", ".wkS", ".WKs", _
                    ".wKS", ".WkS"
                    If DFile_SaveAs() Then File_Save = -1
                Case Else
                    sname = SIMPLE_FILE_NAME
                    If sname <> "" Then
                        ' GetValue(0) runs before every write, both here and in DFile_SaveAs.
                        Call frmMain.GetValue(0)
                        sname = FULL_DATA_PATH & sname
                        ' A nonzero result from the write leaves the return at 0 and skips the
                        ' path update and the DataFlg reset, so the sheet still counts as edited.
                        If DFileWrite_Stream(sname, "") <> 0 Then Exit Function
                        ' Returns -1 on a save and 0 when nothing was written.
                        File_Save = -1
                        Call GetFilePath(sname, FULL_DATA_PATH, SIMPLE_FILE_NAME)
                        DataFlg = 0
                    Else
                        File_Save = 0
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' Asks for a target name, confirms overwriting an existing file, writes the sheet, then adopts
    ''' the new name in the file menu, the title and the path globals. Returns True only after a
    ''' successful write, and False on cancel or on a failed write.
    ''' </summary>
    Public Function DFile_SaveAs()
        Dim no As Integer
        Dim temp_sheet_name As String
        Dim i As Double = frmMain.AeC_GRID1.Rows(1).Cells(0).Value
        ' Taken before GetFilePath replaces SIMPLE_FILE_NAME, so the write receives the previous
        ' file's path.
        Dim base_path As String = FULL_DATA_PATH & SIMPLE_FILE_NAME
        Dim src_ext As String = Path.GetExtension(SIMPLE_FILE_NAME)

        If frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - 無題" Then
            ' An untitled sheet is offered a fixed default name with the .kv2 extension.
            temp_sheet_name = "無題.kv2"
        Else
            Select Case src_ext
                Case ".wks", ".WKS", ".Wks", ".wKs", ".wkS", ".WKs", _
                    ".wKS", ".WkS"
                    temp_sheet_name = Path.GetFileNameWithoutExtension(SIMPLE_FILE_NAME) & ".kv2"
                Case Else
                    temp_sheet_name = SIMPLE_FILE_NAME
            End Select
        End If
RETYPE:
        'ダイアログボックスより保存パスを取得する
        temp_sheet_name = GetDFileName(temp_sheet_name)
        If temp_sheet_name = "" Then
            DFile_SaveAs = False
            Exit Function
        End If
        '同名のファイルがある場合は上書きするか尋ねるメッセージを出す
        If Dir(temp_sheet_name) <> "" Then
            ' OkCancel (1) Or YesNoCancel (3) gives 3, so the box shows Yes, No and Cancel. The
            ' results 6 and 7 below are Yes and No.
            no = MsgBox("既存の［" & frmMain.SaveFileDialog1.FileName & "］に上書きしますか？", _
                                MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton1, _
                                "CHECK")

            Select Case no
                Case 6 'YesButton
                    no = 1
                    GoTo Jump1
                ' No reopens the dialog with the name just chosen.
                Case 7 'NoButton
                    temp_sheet_name = frmMain.SaveFileDialog1.FileName
                    no = 0
                    GoTo Jump1
                Case Else 'Cancel
                    DFile_SaveAs = False
                    Exit Function
            End Select
        Else
            no = 1
        End If
' no is 1 to write and 0 to ask again. The jump back to RETYPE repeats until Yes, Cancel, or a
' name with no existing file.
Jump1:
        'ファイルが選択された場合
        If no = 0 Then
            GoTo RETYPE
        End If

        If temp_sheet_name <> "" Then
            'シートの表示データをファイルへ書き込んでいく

            Call frmMain.GetValue(0)
            If DFileWrite_Stream(temp_sheet_name, base_path) <> 0 Then Return False

            DFile_SaveAs = True
            Call UpdateFileMenu(temp_sheet_name)
            '現在のファイル名を変更し、編集フラグをクリア
            Call GetFilePath(temp_sheet_name, FULL_DATA_PATH, SIMPLE_FILE_NAME)
            ' Rebuilt after GetFilePath so the title shows the new name. It also stops matching
            ' the untitled title.
            frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - " & Path.GetFileNameWithoutExtension(SIMPLE_FILE_NAME)
            DataFlg = 0
        Else
            DFile_SaveAs = False
        End If
    End Function


    'コモンダイアログコントロールの設定
    '保存名称の取得
    Public Function GetDFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .Title = "名前を付けて保存"
            ' AddExtension with DefaultExt appends .kv2 when a name is typed without an extension.
            .AddExtension = True
            .DefaultExt = ".kv2"
            .FileName = (FileName)
            .Filter = My.Application.Info.Title & "(*.kv2)|*.kv2"
            .InitialDirectory = FULL_DATA_PATH
            ' The dialog's own overwrite prompt is off because DFile_SaveAs asks with its own
            ' message box.
            .OverwritePrompt = False
        End With
        If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'ファイル名を保存
            GetDFileName = frmMain.SaveFileDialog1.FileName
        Else
            'ファイル名を抽出できない場合
            GetDFileName = ""
        End If
    End Function

End Module
