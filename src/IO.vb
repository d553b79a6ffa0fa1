' Opens a caisson design file, tracks recently opened files, and writes reinforcement tables to
' CSV. DFile_Open gets a path from a file dialog or from its caller. GetFilePath then splits that
' path into the shared FULL_DATA_PATH and SIMPLE_FILE_NAME. Next the matching reader loads the
' file, and only the newer format goes through UpdateFileMenu into the recent-file list. That list
' is kept as RecentFile1…RecentFile4 settings under "WKST5X" and shown through the RecentFile menu
' array. 配筋DataCSVWrite reads the global reinforcement arrays and writes one titled table per
' pattern.
Partial Module IO
    ''' <summary>
    ''' Menu items indexed by recent-file slot number; the routines below use indices 1 to 4, so
    ''' those entries must exist before any of them run.
    ''' </summary>
    Public RecentFile() As ToolStripMenuItem

    '設計Fileを開く 2008.10.22
    Public Function DFile_Open(ByVal DMode As Integer, ByVal FMode As Integer, ByVal FName As String) As Object

        Dim SFName As String = ""

        ' DMode 1 asks the user for the file, and any other value uses FName as given. FMode 0
        ' selects the newer *.kv2 format, and any other value selects the older *.wks format.
        If DMode = 1 Then
            'Common Dialog 表示
            If FMode = 0 Then
                With frmMain.OpenFileDialog1
                    .FileName = ""
                    .Filter = "ケーソン細部設計2(*.kv2)|*.kv2"
                    .InitialDirectory = FULL_DATA_PATH
                End With

                If (frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
                    SFName = frmMain.OpenFileDialog1.FileName
                Else
                    SFName = ""
                    Return -1
                End If
            Else
                With frmMain.OpenFileDialog1
                    .FileName = ""
                    .Filter = "ケーソン細部設計2007(*.wks)|*.wks"
                    .InitialDirectory = FULL_DATA_PATH
                End With

                If (frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
                    SFName = frmMain.OpenFileDialog1.FileName
                Else
                    SFName = ""
                    Return -1
                End If
            End If
        Else
            SFName = FName
        End If

        ' パスの分離 
        If GetFilePath(SFName, FULL_DATA_PATH, SIMPLE_FILE_NAME) > 0 Then
            Return 1
        End If

        ' Only the newer format is entered into the recent-file menu.
        If FMode = 0 Then
            DFileRead(SFName, FULL_DATA_PATH, SIMPLE_FILE_NAME)
            UpdateFileMenu(SFName)
        Else
            DFileRead旧データ(FULL_DATA_PATH, SIMPLE_FILE_NAME, 0)
        End If

        ' 基礎データの設定
        frmMain.SetValue()

        ' The title bar shows the name without its extension, so "plan.kv2" appears as "... -
        ' plan".
        frmMain.Text = My.Application.Info.Title & " Ver." & SystemVer & " - " & System.IO.Path.GetFileNameWithoutExtension(SIMPLE_FILE_NAME)
        ' A freshly loaded file starts with the data flag cleared.
        DataFlg = 0
        ' Return codes: -1 if the dialog was cancelled, 1 if the file does not exist, 0 after a
        ' load.
        Return 0
    End Function
    ' FullPathStrよりフルパス名とフォルダ名に分離する
    ' 戻り             正常終了:0 / ファイルが存在しない:1
    Public Function GetFilePath(ByVal FullPathStr As String, ByRef FullDir As String, ByRef SimpleFName As String) As Integer

        Dim FInfo As New System.IO.FileInfo(FullPathStr)

        ' ファイルの存在チェック
        If FInfo.Exists = False Then
            Return 1
        End If

        ' Example: "D:\work\plan.kv2" gives FullDir "D:\work\" and SimpleFName "plan.kv2". The
        ' trailing backslash lets callers join folder and name directly.
        FullDir = FInfo.DirectoryName

        If Right(FullDir, 1) <> "\" Then
            FullDir = FullDir & "\"
        End If
        SimpleFName = FInfo.Name
        Return 0
    End Function
    'MRUリストにファイル名を追加します。
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)

        Dim n As Integer, sItemX As String
        Dim sRecent As String

        ' Each entry from slot nPos-1 down to slot 1 moves down one slot, overwriting slot nPos.
        ' With nPos=4, slot 3 goes to 4, 2 to 3 and 1 to 2, and the old slot-4 name is lost. If
        ' the file was already in slot 2, nPos=2 and only slot 1 moves, so the name is not
        ' duplicated. The walk runs downward so that no entry is overwritten before it has been
        ' copied.
        For n = nPos - 1 To 1 Step -1

            sItemX = "RecentFile" & n
            sRecent = GetSetting("WKST5X", "Recent Files", sItemX, "")
            If sRecent <> "" Then
                ' n+ 1番目のファイル名を置き換えます。
                sItemX = "RecentFile" & n + 1
                SaveSetting("WKST5X", "Recent Files", sItemX, sRecent)
            End If
        Next

        ' 1番目のファイル名を置き換えます。
        SaveSetting("WKST5X", "Recent Files", "RecentFile1", FileName)

    End Sub

    'MRUリストを配列にコピーし、メニューに表示します。
    Public Sub GetRecentFile()

        ' A VB string comparison treats Nothing as "", so this test passes only when slot 1 holds
        ' a non-empty name.
        If GetSetting("WKST5X", "Recent Files", "RecentFile1", "") <> Nothing Then
            Dim ListArray As Object
            Dim i As Integer

            'MRUリストを配列にコピーします。
            ListArray = GetAllSettings("WKST5X", "Recent Files")

            'MRUリストを表示します。
            For i = 0 To UBound(ListArray)

                ' Column 1 of the GetAllSettings array holds the value, column 0 the key. Mono's
                ' registry lists the keys in no set order, so each goes to the slot its
                ' RecentFile<n> names.
                RecentFile(Val(Mid(ListArray(i, 0), 11))).Text = ListArray(i, 1)
                ' "RecentFile" is ten characters long, so Mid from position 11 yields the slot
                ' number; for example, "RecentFile3" fills RecentFile(3).
                RecentFile(Val(Mid(ListArray(i, 0), 11))).Visible = True
            Next i
        End If
    End Sub

    Public Sub UpdateFileMenu(ByVal FileName As String)
        Dim nPos As Integer

        ' nPos comes back as the slot where FileName already sits, or as 4 when it is new. That
        ' value decides how far WriteRecentFile shifts entries before the menu is reloaded.
        OnRecentFileList(FileName, nPos)

        WriteRecentFile(FileName, nPos)
        GetRecentFile()

    End Sub

    ' MRUリストの中身をチェックする
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer
        Dim n As Integer
        For n = 1 To 4
            ' The match is by exact menu text, so the same file reached through a differently
            ' written path counts as new.
            If RecentFile(n).Text = FileName Then
                OnRecentFileList = -1
                nPos = n
                Exit Function
            End If
        Next

        OnRecentFileList = 0
        ' An unknown file takes the last slot, so the oldest of the four entries drops off.
        nPos = 4

    End Function

    'ケーソン細部設計2用IOルーチン群 2008.0724
    Function 配筋DataCSVWrite(ByVal CSVFileName As String, ByVal CSVPtn As Integer)

        Dim i As Integer, j As Integer, k As Integer, CSVPtnS() As String
        Dim CSVF As Integer, FWCSV() As String, CSVWAns As Integer
        Dim moku As Integer, KHang As String
        Dim Midasn As Integer
        Dim buf As String = ","
        Dim tekEn As Integer, tekSt As Integer
        Dim wFlg() As Integer, SideName() As String, HF() As String

        ' Every line below goes to this file number. FileClose at the end is called without
        ' arguments, so it closes all files opened with FileOpen.
        CSVF = FreeFile()

        ReDim CSVPtnS(11)
        CSVPtnS(0) = "側壁水平方向内側鉄筋"
        CSVPtnS(1) = "側壁水平方向外側鉄筋"
        CSVPtnS(2) = "側壁鉛直方向内側鉄筋"
        CSVPtnS(3) = "側壁鉛直方向外側鉄筋"
        CSVPtnS(4) = "底版法直方向上側鉄筋"
        CSVPtnS(5) = "底版法直方向下側鉄筋"
        CSVPtnS(6) = "底版法平方向上側鉄筋"
        CSVPtnS(7) = "底版法平方向下側鉄筋"
        CSVPtnS(8) = "底版(堤頭)法平方向上側鉄筋"
        CSVPtnS(9) = "底版(堤頭)法平方向下側鉄筋"
        CSVPtnS(10) = "底版(堤頭)法直方向上側鉄筋"
        CSVPtnS(11) = "底版(堤頭)法直方向下側鉄筋"

        FileOpen(CSVF, CSVFileName, OpenMode.Output)
        ' The first line is the table title, chosen by CSVPtn, which must be in 0 to 11. Patterns
        ' other than 1, 4, 5, 8 and 9 write only this title.
        PrintLine(CSVF, CSVPtnS(CSVPtn))

        If CSVPtn = 1 Then  '上下側
            Dim [iF] As Integer
            Dim iW As Integer
            tekSt = 0
            tekEn = 4

            ' 函Sw 0 gives four wall members, and 函Sw 1 gives eight. wFlg maps each column group to
            ' the fourth index of the HKK/HKP/STA arrays.
            If 函Sw = 1 Then tekEn = 8

            ReDim wFlg(7), SideName(7)

            If 函Sw = 0 Then  '函渠形式の時
                wFlg(0) = 2
                wFlg(1) = 6
                wFlg(2) = 18
                wFlg(3) = 10
                SideName(0) = "側壁-港外側" : SideName(1) = "側壁-港内側"
                SideName(2) = "後壁" : SideName(3) = "前壁"
            Else
                wFlg(0) = 2
                wFlg(1) = 6
                wFlg(2) = 18
                wFlg(3) = 22
                wFlg(4) = 30
                wFlg(5) = 26
                wFlg(6) = 14
                wFlg(7) = 10
                SideName(0) = "側壁-堤頭側-港外側"
                SideName(1) = "側壁-堤頭側-港内側"
                SideName(2) = "後壁-堤頭側"
                SideName(3) = "後壁-堤幹側"
                SideName(4) = "側壁-堤幹側-港内側"
                SideName(5) = "側壁-堤幹側-港外側"
                SideName(6) = "前壁-堤幹側"
                SideName(7) = "前壁-堤頭側"
            End If

            ReDim HF(19)

            ' These seed the first-layer row labels in descending order. With MomentVN=2,
            ' HF(2)="3", HF(4)="2" and HF(6)="1", and these match Midasn in the j loop below.
            For [iF] = 0 To MomentVN
                HF(2 + [iF] * 2) = MomentVN + 1 - [iF]
            Next [iF]

            For iW = 0 To tekEn - 1
                ' Each member contributes five columns, one per load case Ⅰ, Ⅱ, Ⅲ, Ⅰ' and Ⅲ'.
                ' HF(0) carries the member name only above the first of the five.
                For [iF] = 1 To 5
                    '項目名記述
                    If [iF] = 1 Then
                        HF(0) = HF(0) & buf & SideName(iW)
                    Else
                        HF(0) = HF(0) & buf
                    End If
                    '
                    FWCSV = New String(5) {}
                    FWCSV(1) = "Ⅰ" : FWCSV(2) = "Ⅱ" : FWCSV(3) = "Ⅲ" : FWCSV(4) = "Ⅰ'" : FWCSV(5) = "Ⅲ'"
                    HF(1) = HF(1) & buf & FWCSV([iF])
                    '配筋種類
                    For j = 1 To MomentVN + 1
                        Midasn = MomentVN + 1 - (j - 1)
                        '配筋種類
                        If (STA(Midasn, [iF], wFlg(iW), tekSt) And 2) = 2 Then  '該当計算用鉄筋があるか
                            ' Bit 2 of STA marks a bar used in the calculation, and that bar gets
                            ' a spacing suffix. HKP is multiplied by 10 and rounded, so 12.5
                            ' becomes "@125".
                            KHang = "@" & Format(HKP(Midasn, [iF], wFlg(iW), tekSt) * 10, "0")
                        Else
                            KHang = ""
                        End If
                        HF(2 + (j - 1) * 2) = HF(2 + (j - 1) * 2) & buf & "D" & HKK1(Midasn, [iF], wFlg(iW), tekSt) & KHang
                        '提頭側のみ下側鉄筋あり
                        If HKK2(Midasn, [iF], wFlg(iW), tekSt) > 0 Then
                            If (STA(Midasn, [iF], wFlg(iW), tekSt) And 2) = 2 Then  '該当計算用鉄筋があるか
                                KHang = "@" & Format(HKP(Midasn, [iF], wFlg(iW), tekSt) * 10, "0")
                            Else
                                KHang = ""
                            End If
                            ' Odd rows hold the second bar layer. An empty cell is still written
                            ' so the columns stay aligned.
                            HF(3 + (j - 1) * 2) = HF(3 + (j - 1) * 2) & buf & "D" & HKK2(Midasn, [iF], wFlg(iW), tekSt) & KHang
                        Else
                            HF(3 + (j - 1) * 2) = HF(3 + (j - 1) * 2) & buf
                        End If
                    Next j
                Next
            Next

            For CSVWAns = 0 To 3 + MomentVN * 2 'Hensu出力ヘッダーライン分
                Call PrintLine(CSVF, HF(CSVWAns))
            Next CSVWAns
        End If
        '横締め・腹起し
        If CSVPtn = 4 Or CSVPtn = 5 Or CSVPtn = 8 Or CSVPtn = 9 Then
            Select Case CSVPtn
                Case 4, 8 '外
                    ' Outer and inner bars use base member indices 51 and 52. Patterns 8 and 9
                    ' read the second layer of the fourth index (tekSt=1) instead of the first.
                    moku = 51
                Case 5, 9 '内
                    moku = 52
            End Select
            tekSt = 0
            If CSVPtn = 8 Or CSVPtn = 9 Then tekSt = 1  '堤頭のみ
            ReDim HF(7)
            ' The fixed row labels Ⅰ, Ⅱ and Ⅲ sit on the even rows. Each odd row below them holds
            ' that level's second-layer bars.
            For j = 0 To 7
                Select Case j
                    Case 2 : HF(j) = "Ⅰ"
                    Case 4 : HF(j) = "Ⅱ"
                    Case 6 : HF(j) = "Ⅲ"
                    Case Else : HF(j) = ""
                End Select
            Next
            '
            For i = 0 To RNumA - 1
                '項目名記述
                For k = 1 To 5
                    If k = 1 Then
                        ' Rooms are lettered from "A" upward, so i=1 gives "底版B室". Each room's
                        ' member index steps by 4, so room C with moku 51 reads index 59.
                        HF(0) = HF(0) & buf & "底版" & Chr(&H41 + i) & "室"
                    Else
                        HF(0) = HF(0) & buf
                    End If
                    HF(1) = HF(1) & buf & k

                    For j = 1 To 3
                        '
                        HF(2 + (j - 1) * 2) = HF(2 + (j - 1) * 2) & buf & "D" & HKK1(k, j, moku + i * 4, tekSt)

                        If HKK2(k, j, moku + i * 4, tekSt) > 0 Then
                            HF(3 + (j - 1) * 2) = HF(3 + (j - 1) * 2) & buf & "D" & HKK2(k, j, moku + i * 4, tekSt)
                        Else
                            HF(3 + (j - 1) * 2) = HF(3 + (j - 1) * 2) & buf
                        End If
                    Next j

                Next k
            Next i
            For k = 0 To 7 'Hensu出力ヘッダーライン分
                Call PrintLine(CSVF, HF(k))
            Next k
        End If
        Call FileClose()

        ' The function always returns 0; failures while opening or writing the file surface as
        ' exceptions rather than as a return code.
        Return 0


    End Function

End Module
