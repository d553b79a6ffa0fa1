Imports System.Reflection
Imports TorveLio

''' <summary>
''' The File menu (jobs 1-9): new, open (.kv2 and old .wks), recent files, save, save as, load file
''' import and closing, through frmMain's handlers and the IO routines they call.
''' </summary>
Public Class FileTests
    Implements IDisposable
    ''' <summary>
    ''' Code page 932 is Shift_JIS; the saved files are read and written with it so Japanese job
    ''' names compare as they were written.
    ''' </summary>
    Private Shared ReadOnly Sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
    ''' <summary>
    ''' The folder is made when the class is first used; CreateDirectory leaves an existing one as
    ''' it is, so files from earlier runs may remain and the tests delete what must not exist.
    ''' </summary>
    Private Shared ReadOnly Work As String = System.IO.Directory.CreateDirectory(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "FileTests")).FullName

    Private Shared Function Temp(name As String) As String
        Return System.IO.Path.Combine(Work, name)
    End Function

    ''' <summary>Answers the next file dialogs as a user does: types each path and presses the button (Nothing cancels).</summary>
    Private Shared Sub AnswerFile(dlg As FileDialog, ParamArray paths As String())
        ' Each visible dialog takes the next path; a dialog shown again, as after a refused name,
        ' gets the one after it.
        Dim left As New Queue(Of String)(paths)
        Dim t As New Timer With {.Interval = 200}
        ' form, fileNameComboBox, openSaveButton and cancelButton are private fields of FileDialog
        ' read by reflection, so the dialog is worked through its own controls.
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg)
        AddHandler t.Tick, Sub()
                               Dim form = CType(field("form"), Form)
                               ' Until the dialog's form exists and is shown, the tick does
                               ' nothing and waits 200 ms for the next one.
                               If form Is Nothing OrElse Not form.Visible Then Exit Sub
                               Dim p = left.Dequeue()
                               ' The timer stops as soon as the last path is taken, so a later
                               ' dialog is left to another AnswerFile.
                               If left.Count = 0 Then t.Stop()
                               If p Is Nothing Then
                                   CType(field("cancelButton"), Button).PerformClick()
                               Else
                                   CType(field("fileNameComboBox"), ComboBox).Text = p
                                   CType(field("openSaveButton"), Button).PerformClick()
                               End If
                           End Sub
        t.Start()
    End Sub

    ''' <summary>新規作成, with the data counted as unchanged (新規作成 leaves DataFlg as it was).</summary>
    Private Shared Sub NewDesign(f As frmMain)
        f.新規作成ToolStripMenuItem.PerformClick()
        DataFlg = 0
    End Sub

    ''' <summary>Leaves the shared window untitled and unchanged for the other tests.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        NewDesign(TestApp.Main())
    End Sub

    ''' <summary>A design with a Japanese job name, bars and footing stirrups, saved to name.</summary>
    Private Shared Function SaveSample(f As frmMain, name As String) As String
        NewDesign(f)
        TestApp.EnterDesign(f)
        ' The job name holds a comma and full-width characters, so a save that splits or changes
        ' the field shows in the comparisons.
        f.TextBox11.Text = "ケーソン設計,第２工区"
        f.GetValue(0)
        KPSw = 1 : HSSw = 1
        ' Bars and states are set at first and last indexes, HKK2(9, 5, 82, 1) among them, and
        ' KPSw, HSSw and Hokyou(2) in their own sections, so each saved section holds a nonzero
        ' value.
        TKR(1, 1, 0, 0) = 2 : HKK1(1, 1, 0, 0) = 16 : HKK2(9, 5, 82, 1) = 13 : STA(3, 2, 40, 1) = 1
        Hokyou(2).Kin = 13 : Hokyou(2).S = 250 : Hokyou(2).Hon = 4 : Hokyou(2).αs = 90
        Dim path = Temp(name)
        DFileWrite_Stream(path)
        Return path
    End Function

    ''' <summary>Bars are kept by 新規作成 (only a calculation or a file sets them).</summary>
    Private Shared Sub ClearBars()
        ' Array is the common type of the four arrays, so one Array.Clear loop zeroes them
        ' whatever their element types; Hokyou(2) is reset to Nothing with them.
        For Each arr As Array In {TKR, HKK1, HKK2, STA}
            Array.Clear(arr, 0, arr.Length)
        Next
        Hokyou(2) = Nothing
    End Sub

    <Fact>
    Public Sub 新規作成_resets_the_design_the_title_and_the_reports()
        Dim f = TestApp.Main()
        TestApp.EnterDesign(f)
        f.TextBox11.Text = "業務"
        f.GetValue(0)
        f.Text = "x - new"
        f.修正配筋ToolStripMenuItem.Enabled = True
        ' A report file in the current folder must be removed by 新規作成.
        Dim pdt = System.IO.Path.Combine(CurDir(), "zz.pdt")
        System.IO.File.WriteAllText(pdt, "")
        f.新規作成ToolStripMenuItem.PerformClick()
        Assert.EndsWith(" - 無題", f.Text)
        Assert.Equal("", f.TextBox11.Text)
        Assert.Equal(0.0, gKJotan)
        Assert.False(f.修正配筋ToolStripMenuItem.Enabled)
        Assert.False(System.IO.File.Exists(pdt))
    End Sub

    <Fact>
    Public Sub 開く_reads_back_every_section_that_was_saved()
        Dim f = TestApp.Main()
        Dim a = SaveSample(f, "a.kv2")
        NewDesign(f)
        ' The bars are cleared so only the file can bring them back before b is written.
        ClearBars()
        AnswerFile(f.OpenFileDialog1, a)
        f.開くToolStripMenuItem.PerformClick()
        Assert.EndsWith(" - a", f.Text)
        Assert.Equal("ケーソン設計,第２工区", f.TextBox11.Text)
        Assert.True(f.修正配筋ToolStripMenuItem.Enabled)
        Dim b = Temp("b.kv2")
        DFileWrite_Stream(b)
        ' b, written straight after opening a, must match it line for line, so every saved section
        ' was read back.
        Assert.Equal(System.IO.File.ReadAllLines(a, Sjis), System.IO.File.ReadAllLines(b, Sjis))
    End Sub

    <Fact>
    Public Sub 旧データを開く_reads_the_old_file_and_its_Wkd()
        Dim f = TestApp.Main()
        ' DFileReadOld_2 (version 51) reads 2140 fields: the job name first, 設計Sw 11th (0: 許容),
        ' switches 12th-54th (options counted from 1), 上端標高 98th.
        Dim fields = Enumerable.Repeat("0", 2140).ToArray()
        ' A 0-based index k is field k + 1: 11 to 53 give the 12th to 54th fields, 97 the 98th.
        For k = 11 To 53 : fields(k) = "1" : Next
        fields(0) = """旧ケーソン""" : fields(97) = "2.5"
        ' The first line is the version, 51, followed by the fields one per line.
        System.IO.File.WriteAllLines(Temp("old.wks"), {"51"}.Concat(fields), Sjis)
        ' The .Wkd: KPSw, HSSw, then per direction 83 rows of TKR/HKK1/HKK2, 83 rows of STA, each row
        ' after a line of its own; the footing stirrups between the two directions.
        Dim wkd As New List(Of String) From {"1,0"}
        For side = 0 To 1
            For m = 0 To 82 : wkd.Add("部材" & m) : wkd.Add(String.Join(",", Enumerable.Repeat(CStr(13 + side), 135))) : Next
            wkd.Add("状態")
            For m = 0 To 82 : wkd.Add("部材" & m) : wkd.Add(String.Join(",", Enumerable.Repeat("1", 45))) : Next
            ' The stirrups go between the two directions as two lines, the second carrying the
            ' pitch 200 checked below.
            If side = 0 Then wkd.Add("補強筋") : wkd.Add("13,250,4,90") : wkd.Add("16,200,2,90")
        Next
        System.IO.File.WriteAllLines(Temp("old.Wkd"), wkd, Sjis)
        ClearBars()
        AnswerFile(f.OpenFileDialog1, Temp("old.wks"))
        f.旧データを開くToolStripMenuItem.PerformClick()
        Assert.EndsWith(" - old", f.Text)
        Assert.Equal("旧ケーソン", f.TextBox11.Text)
        Assert.Equal(2.5, gKJotan)
        Assert.Equal(1, KPSw)
        Assert.True(f.修正配筋ToolStripMenuItem.Enabled)
        Assert.Equal(13, HKK1(1, 1, 0, 0))
        ' HKK2 of direction 1 at the last indexes must read 14, so both directions and every
        ' member row were read.
        Assert.Equal(14, HKK2(9, 5, 82, 1))
        Assert.Equal(1, STA(9, 5, 82, 1))
        Assert.Equal(200.0, Hokyou(2).S)
    End Sub

    <Fact>
    Public Sub 旧データ_puts_each_extra_self_weight_in_its_own_column()
        TestApp.Main()
        ' In DFileReadOld_2 (version 51) the 189th to 192nd fields are the two extra self-weights:
        ' flag and value for the first, then for the second.
        Dim fields = Enumerable.Repeat("0", 2140).ToArray()
        For k = 11 To 53 : fields(k) = "1" : Next
        fields(0) = """旧ケーソン"""
        ' The 0-based indexes 188 to 191 are the 189th to 192nd fields: first flag 1 and value
        ' 1.5, second flag 1 and value 2.5.
        fields(188) = "1" : fields(189) = "1.5" : fields(190) = "1" : fields(191) = "2.5"
        System.IO.File.WriteAllLines(Temp("extra.wks"), {"51"}.Concat(fields), Sjis)
        ' The reader takes a folder with its trailing separator and a file name, so it is called
        ' here without the dialog.
        DFileRead旧データ(Work & "/", "extra.wks")
        Assert.Equal(1.5, Extra自重改(0, 0))
        ' The first weight lands in column 0 of Extra自重改 and the second in column 1, at index 7.
        Assert.Equal(2.5, Extra自重改(7, 1))
    End Sub

    <Fact>
    Public Sub 最近使ったファイル_opens_the_file_of_the_item()
        Dim f = TestApp.Main()
        Dim a = SaveSample(f, "mru.kv2")
        ' UpdateFileMenu puts a at the top of the recent list, which MenuItem_RecentFile02 shows.
        UpdateFileMenu(a)
        NewDesign(f)
        Assert.Equal(a, f.MenuItem_RecentFile02.Text)
        ' Opened from another working folder, it removes the reports of APP_PATH and no other.
        Dim x = Temp("x.pdt"), y = APP_PATH & "\y.pdt"
        System.IO.File.WriteAllText(x, "") : System.IO.File.WriteAllText(y, "")
        Dim cwd = CurDir()
        Try
            ' The working folder moves to Work for the click and is restored in Finally, so other
            ' tests keep theirs.
            ChDir(Work)
            f.MenuItem_RecentFile02.PerformClick()
        Finally
            ChDir(cwd)
        End Try
        Assert.EndsWith(" - mru", f.Text)
        Assert.Equal("ケーソン設計,第２工区", S業務名称)
        Assert.True(System.IO.File.Exists(x))
        Assert.False(System.IO.File.Exists(y))
    End Sub

    <Fact>
    Public Sub A_listed_file_that_is_gone_is_removed_and_the_later_keys_move_up()
        Dim f = TestApp.Main()
        Dim a = Temp("a1.kv2"), c = Temp("c1.kv2")
        System.IO.File.WriteAllText(a, "") : System.IO.File.WriteAllText(c, "")
        SaveSetting("WKST5X", "Recent Files", "RecentFile1", a)
        SaveSetting("WKST5X", "Recent Files", "RecentFile2", Temp("gone.kv2"))
        SaveSetting("WKST5X", "Recent Files", "RecentFile3", c)
        ' GetRecentFile fills the menu from the three keys, so item 03 carries the missing file.
        GetRecentFile()
        TestApp.Answer(DialogResult.OK)
        f.MenuItem_RecentFile03.PerformClick()
        ' Opening the missing file shows a 読み込みエラー box, answered OK; its key is removed,
        ' RecentFile3 moves up to RecentFile2 and RecentFile3 is left empty.
        Assert.StartsWith("読み込みエラー:", TestApp.Seen.Last())
        Assert.Equal(a, GetSetting("WKST5X", "Recent Files", "RecentFile1"))
        Assert.Equal(c, GetSetting("WKST5X", "Recent Files", "RecentFile2"))
        Assert.Equal("", GetSetting("WKST5X", "Recent Files", "RecentFile3"))
        Assert.Equal(a, f.MenuItem_RecentFile02.Text)
        Assert.Equal(c, f.MenuItem_RecentFile03.Text)
        Assert.False(f.MenuItem_RecentFile04.Available)    ' the removed name is no longer offered
    End Sub

    <Fact>
    Public Sub 上書き保存_writes_the_screen_over_the_open_file()
        Dim f = TestApp.Main()
        Dim a = SaveSample(f, "save.kv2")
        ' DFile_Open(0, 0, a) opens the sample without a dialog, making a the file that 上書き保存
        ' writes.
        DFile_Open(0, 0, a)
        f.txtKJotan.Text = "3.5"
        ' File_Save returns -1 once the screen is written over a; a line of value then label shows
        ' the new 3.5, and DataFlg goes back to 0.
        Assert.Equal(-1, File_Save())
        Assert.Contains("3.5,ケーソン通常上端標高", System.IO.File.ReadAllLines(a, Sjis))
        Assert.Equal(0, CInt(DataFlg))
    End Sub

    <Fact>
    Public Sub 名前を付けて保存_writes_the_new_name_and_copies_the_companions()
        Dim f = TestApp.Main()
        Dim a = SaveSample(f, "as.kv2")
        DFile_Open(0, 0, a)
        System.IO.File.WriteAllText(Temp("as.FTW"), "w") : System.IO.File.WriteAllText(Temp("as.FTR"), "r")
        Dim b = Temp("as2.kv2")
        System.IO.File.Delete(b)
        AnswerFile(f.SaveFileDialog1, b)
        ' The companions as.FTW and as.FTR must be copied under the new base name, and b must
        ' become RecentFile1.
        Assert.True(DFile_SaveAs())
        Assert.EndsWith(" - as2", f.Text)
        Assert.Equal(System.IO.File.ReadAllLines(a, Sjis), System.IO.File.ReadAllLines(b, Sjis))
        Assert.Equal("w", System.IO.File.ReadAllText(Temp("as2.FTW")))
        Assert.Equal("r", System.IO.File.ReadAllText(Temp("as2.FTR")))
        Assert.Equal(b, GetSetting("WKST5X", "Recent Files", "RecentFile1"))
    End Sub

    <Fact>
    Public Sub Save_As_onto_an_existing_file_asks_first_and_No_asks_for_another_name()
        Dim f = TestApp.Main()
        Dim a = SaveSample(f, "as3.kv2")
        DFile_Open(0, 0, a)
        Dim kept = Temp("kept.kv2"), other = Temp("other.kv2")
        System.IO.File.WriteAllText(kept, "keep") : System.IO.File.Delete(other)
        ' The first name, kept, exists, so a CHECK box is raised and answered No; the dialog comes
        ' back and takes other, while kept keeps its text.
        TestApp.ByTitle("CHECK") = DialogResult.No : TestApp.Answer()
        Try
            AnswerFile(f.SaveFileDialog1, kept, other)
            Assert.True(DFile_SaveAs())
        Finally
            TestApp.ByTitle.Clear()
        End Try
        Assert.StartsWith("CHECK:", TestApp.Seen.Last())
        Assert.Equal("keep", System.IO.File.ReadAllText(kept))
        Assert.True(System.IO.File.Exists(other))
        Assert.EndsWith(" - other", f.Text)
    End Sub

    <Fact>
    Public Sub SaveCheck_asks_only_after_a_change_and_Yes_saves()
        Dim f = TestApp.Main()
        Dim a = SaveSample(f, "check.kv2")
        DFile_Open(0, 0, a)
        Dim boxes = TestApp.Seen.Count
        Try
            TestApp.ByTitle("保存確認") = DialogResult.Cancel : TestApp.Answer()
            ' SaveCheck asks nothing and returns 0 while the opened file is unchanged; after an
            ' edit Cancel gives 2, No gives 1, and Yes saves and gives 0, three boxes in all.
            Assert.Equal(0, CInt(SaveCheck()))
            Assert.Equal(boxes, TestApp.Seen.Count)
            f.txtKJotan.Text = "4.5"
            Assert.Equal(2, CInt(SaveCheck()))
            TestApp.ByTitle("保存確認") = DialogResult.No
            Assert.Equal(1, CInt(SaveCheck()))
            TestApp.ByTitle("保存確認") = DialogResult.Yes
            Assert.Equal(0, CInt(SaveCheck()))
        Finally
            TestApp.ByTitle.Clear()
        End Try
        Assert.Equal(boxes + 3, TestApp.Seen.Count)
        Assert.Contains("4.5,ケーソン通常上端標高", System.IO.File.ReadAllLines(a, Sjis))
    End Sub

    <Fact>
    Public Sub Files_of_a_newer_or_too_old_version_are_refused()
        TestApp.Main()
        Dim newer = Temp("newer.kv2"), old = Temp("too_old.wks")
        ' A header line then FileVer + 1: a file one version newer than the program must be
        ' refused with -2.
        System.IO.File.WriteAllLines(newer, {"""▼▼ファイルバージョン▼▼""", CStr(HensuIO.FileVer + 1)}, Sjis)
        Dim boxes = TestApp.Seen.Count
        ' Three OK answers for the three refusals, one newer .kv2 and two old .wks.
        TestApp.Answer(DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Assert.Equal(-2, CInt(DFileRead(newer)))
        ' A version one below each of OldFileVer1 and OldFileVer2 must also give -2.
        For Each ver In {HensuIO.OldFileVer1 - 1, HensuIO.OldFileVer2 - 1}
            System.IO.File.WriteAllLines(old, {CStr(ver)}, Sjis)
            Assert.Equal(-2, CInt(DFileRead旧データ(Work & "/", "too_old.wks")))
        Next
        Assert.Equal({"読み込みエラー:OK", "読み込みエラー:OK", "読み込みエラー:OK"}, TestApp.Seen.Skip(boxes))
    End Sub

    <Fact>
    Public Sub A_non_numeric_value_is_reported_and_the_later_sections_still_load()
        TestApp.Main()
        Dim bad = Temp("bad.kv2")
        ' "abc" is not a number for 設計法; the reader must show one 読み込みエラー！ box, return 0 and still
        ' read the 配筋フラグ section that follows.
        System.IO.File.WriteAllLines(bad, {"""▼▼ファイルバージョン▼▼""", "117", """▼▼設計条件(1)▼▼""", "業務,業務名称", "abc,設計法",
                                           "1,施設", """▼▼配筋フラグ▼▼""", "1,KPSw", "1,HSSw"}, Sjis)
        ' KPSw starts at 0 so the 1 asserted below can only come from the file.
        KPSw = 0
        Dim boxes = TestApp.Seen.Count
        TestApp.Answer(DialogResult.OK)
        Assert.Equal(0, CInt(DFileRead(bad)))
        Assert.Equal({"読み込みエラー！:OK"}, TestApp.Seen.Skip(boxes))
        Assert.Equal(1, KPSw)
    End Sub

    <Fact>
    Public Sub 荷重ファイルのインポート_gives_its_loads_to_the_next_calculation()
        Dim f = TestApp.Main()
        NewDesign(f)
        TestApp.EnterDesign(f)
        TestApp.Calculate(f)
        ' The calculation writes its loads to Pattern.csv; the user edits the pull-out forces.
        Dim rows = System.IO.File.ReadAllLines(System.IO.Path.Combine(APP_PATH, "Pattern.csv"), Sjis)
        Dim k = Array.FindIndex(rows, Function(r) r.StartsWith("""法直隔壁"","))
        ' The row is rebuilt from the name, 12.5, 7.5 and the rest of the row from its first comma
        ' followed by two quote marks, so only the two values after the name change.
        rows(k) = """法直隔壁"",12.5,7.5" & rows(k).Substring(rows(k).IndexOf(",""""", StringComparison.Ordinal))
        Dim csv = Temp("load.csv")
        System.IO.File.WriteAllLines(csv, rows, Sjis)
        Try
            ' The import asks in a box titled TorveLio, answered OK.
            TestApp.ByTitle("TorveLio") = DialogResult.OK : TestApp.Answer()
            AnswerFile(f.OpenFileDialog1, csv)
            f.荷重ファイルのインポートToolStripMenuItem.PerformClick()
            TestApp.ByTitle.Clear()
            ' KDF_FName then names the imported file, and the next calculation takes 12.5 and 7.5
            ' into NukeR(1) and NukeR(2); it is emptied in Finally so later calculations do not
            ' use it.
            Assert.Equal(csv, KDF_FName)
            TestApp.Calculate(f)
            Assert.Equal(12.5, NukeR(1).Td)
            Assert.Equal(7.5, NukeR(2).Td)
        Finally
            KDF_FName = ""
        End Try
    End Sub

    <Fact>
    Public Sub A_load_file_of_an_older_version_is_refused()
        Dim f = TestApp.Main()
        Dim csv = Temp("load9.csv")
        ' A spec line with Ver 9 must be refused: two boxes and KDF_FName left empty.
        System.IO.File.WriteAllLines(csv, {"""荷重ファイルの仕様"",""Ver"",9,""//"""}, Sjis)
        Dim boxes = TestApp.Seen.Count
        TestApp.ByTitle("TorveLio") = DialogResult.OK : TestApp.Answer()
        Try
            AnswerFile(f.OpenFileDialog1, csv)
            f.荷重ファイルのインポートToolStripMenuItem.PerformClick()
        Finally
            TestApp.ByTitle.Clear()
        End Try
        ' The confirmation, then the refusal.
        Assert.Equal(boxes + 2, TestApp.Seen.Count)
        Assert.Equal("", KDF_FName)
    End Sub

    <Fact>
    Public Sub Closing_without_a_licence_asks_nothing_and_keeps_the_update_check_setting()
        Dim f = TestApp.Main()
        ' The private handlers are invoked by reflection with the event arguments a real close
        ' would pass.
        Dim handler = Function(name As String) GetType(frmMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Dim boxes = TestApp.Seen.Count
        ' An unsaved edit with Cancel queued for 保存確認: no box may be shown and closing.Cancel
        ' stays False.
        f.txtKJotan.Text = "9.5"
        Try
            TestApp.ByTitle("保存確認") = DialogResult.Cancel : TestApp.Answer()
            handler("frmMain_FormClosing").Invoke(f, {f, closing})
        Finally
            TestApp.ByTitle.Clear()
        End Try
        Assert.False(closing.Cancel)
        Assert.Equal(boxes, TestApp.Seen.Count)
        ' The sign-out: no key file (NetMode -1) leaves the bypass token alone, a stand-alone key
        ' (NetMode 0) that gave no licence removes it.
        Dim token = System.IO.Path.Combine(GetAppPath(), "NetKey.DAT")
        Dim mode = NetMode
        g_VerCheckFlag = True
        Try
            For Each m In {-1, 0}
                NetMode = m
                System.IO.File.WriteAllText(token, "")
                ChDir(Work)
                ' After each close the working folder must be the application folder, and the
                ' token must remain only for NetMode -1.
                handler("frmMain_FormClosed").Invoke(f, {f, New FormClosedEventArgs(CloseReason.UserClosing)})
                Assert.Equal(GetAppPath(), CurDir())
                Assert.Equal(m = -1, System.IO.File.Exists(token))
            Next
        Finally
            ' NetMode and the flag are restored and the token deleted in Finally, whatever the
            ' loop finds.
            NetMode = mode : g_VerCheckFlag = False
            System.IO.File.Delete(token)
        End Try
        ' g_VerCheckFlag True must be saved as the text True under Settings.
        Assert.Equal("True", GetSetting("WKST5X", "Settings", "VerCheckFlag"))
    End Sub
End Class
