Imports System.Reflection

Public Class FutouTests
    ''' <summary>
    ''' Code page 932 (Shift-JIS), used for every file this class reads or writes, so the Japanese
    ''' lines in the .pdt, .pzk, .FTW and .FTR files compare as decoded strings.
    ''' </summary>
    Private Shared ReadOnly SJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)

    ''' <summary>Makes a document in a fresh folder (Japanese names) the current one, as opening it does.</summary>
    Private Shared Function UseDocument() As String
        ' The "N" format gives 32 hex digits without hyphens, so each call gets a folder of its
        ' own and no run finds files left by another.
        Dim dir = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "不等沈下ソ表" & Guid.NewGuid().ToString("N"))
        System.IO.Directory.CreateDirectory(dir)
        Dim doc = System.IO.Path.Combine(dir, "能ケーソン.kv2")
        ' An empty file is enough, because only the document's path matters here.
        System.IO.File.WriteAllText(doc, "")
        ' This moves the current document to doc. Each caller saves FULL_DATA_PATH and
        ' SIMPLE_FILE_NAME first and restores them in Finally, since later tests share these
        ' values.
        TorveLio.IO.GetFilePath(doc, TorveLio.FULL_DATA_PATH, TorveLio.SIMPLE_FILE_NAME)
        ' The folder is returned so the caller can find the side files written beside the document
        ' and delete everything at the end.
        Return dir
    End Function

    ''' <summary>Runs the menu 検討→不等沈下 and, once its dialog is up, work on it (which ends with 戻る).</summary>
    Private Shared Sub Open(f As TorveLio.frmMain, work As Action(Of TorveLio.frm不等沈下))
        ' The menu click does not return while the dialog is open, so the work runs from this
        ' timer's tick on the dialog's message loop, polling every 200 ms until the form exists.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of TorveLio.frm不等沈下)().FirstOrDefault()
                               If d Is Nothing Then Return
                               ' The timer is stopped before the work runs, so a tick during it,
                               ' for example while a message box pumps messages, can't run the
                               ' work a second time.
                               t.Stop()
                               ' The work must close the dialog, or PerformClick never returns.
                               work(d)
                           End Sub
        t.Start()
        f.不等沈下FToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Covers calculating and saving from the dialog, then reopening it: the values saved on the
    ''' first 戻る must come back.
    ''' </summary>
    <Fact>
    Public Sub 不等沈下_計算_writes_FT_pdt_and_戻る_saves_the_FTW_the_next_opening_reads()
        Dim f = TestApp.Main()
        Dim oldDir = TorveLio.FULL_DATA_PATH, oldName = TorveLio.SIMPLE_FILE_NAME
        ' A full design and calculation come first, so the dialog has results to check against.
        TestApp.EnterDesign(f)
        TestApp.Calculate(f)
        Dim dir = UseDocument()
        Try
            ' Boxes are answered by their title: OK to the program's notices, and Yes to the 保存確認
            ' prompt that 戻る shows, so the .FTW gets written.
            TestApp.ByTitle("TorveLio") = DialogResult.OK
            TestApp.ByTitle("保存確認") = DialogResult.Yes
            Dim rows As Integer
            Open(f, Sub(d)
                        ' 12 rows of 100 cm (全高 1200 cm), bars in the top row, concrete in the bottom three.
                        d.txtDN.Text = "12"
                        ' Setting Text alone does not resize the grid; the LostFocus handler does
                        ' it. That handler is protected, so reflection invokes it, and 12 gives
                        ' the 12 rows checked below.
                        GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(d.txtDN, {EventArgs.Empty})
                        ' The row count is read inside the work, because the dialog is gone once
                        ' Open returns.
                        rows = d.AeC_GRID不等沈下.RowCount
                        For r = 0 To 11
                            d.AeC_GRID不等沈下.Rows(r).Cells(0).Value = "100"
                            d.AeC_GRID不等沈下.Rows(r).Cells(1).Value = If(r >= 9, "1000", "0")
                            d.AeC_GRID不等沈下.Rows(r).Cells(2).Value = If(r = 0, "50", "0")
                        Next
                        d.txtW_.Text = "100000"
                        d.Radio方向2.Checked = True
                        TestApp.Answer()
                        ' Button1 runs the calculation that writes FT.pdt; Button2 (戻る) then asks
                        ' 保存確認, and Yes saves the .FTW.
                        d.Button1.PerformClick()
                        d.Button2.PerformClick()
                    End Sub)
            Assert.Equal(12, rows)
            ' FT.pdt goes to the program folder, not to the document's folder.
            Dim pdt = System.IO.File.ReadAllLines(System.IO.Path.Combine(TorveLio.APP_PATH, "FT.pdt"), SJIS)
            Assert.Equal("不等沈下の検討", pdt(0))
            ' FT.pdt names the .pzk file on a "$0" line, and that file's first line repeats its
            ' own name.
            Assert.Contains("$0                   F連力図.pzk", pdt)
            Assert.Equal("F連力図.pzk", System.IO.File.ReadAllLines(System.IO.Path.Combine(TorveLio.APP_PATH, "F連力図.pzk"), SJIS)(0))
            Assert.Contains("10  OUT", pdt)
            Dim ftw = System.IO.Path.Combine(dir, "能ケーソン.FTW")
            ' Index 2 of the .FTW holds the weight W with its label.
            Assert.Equal("100000,重量W(kN・m)", System.IO.File.ReadAllLines(ftw, SJIS)(2))

            ' Opened again: the saved values come back, and 戻る without a change asks nothing.
            Dim boxes = TestApp.Seen.Count, shown = ""
            ' No is the answer here, and the Seen count checked below proves that 戻る on an
            ' unchanged dialog shows no box at all.
            TestApp.ByTitle("保存確認") = DialogResult.No
            Open(f, Sub(d)
                        shown = d.txtDN.Text & " " & d.txtW_.Text & " " & d.Radio方向2.Checked & " " & d.AeC_GRID不等沈下.Rows(0).Cells(2).Value
                        d.Button2.PerformClick()
                    End Sub)
            ' The values come back in the dialog's formats: three decimals for W, two for the grid
            ' cell.
            Assert.Equal("12 100000.000 True 50.00", shown)
            Assert.Equal(boxes, TestApp.Seen.Count)
        Finally
            ' The answers by title are cleared so no later test inherits them.
            TestApp.ByTitle.Clear()
            TorveLio.FULL_DATA_PATH = oldDir : TorveLio.SIMPLE_FILE_NAME = oldName
            System.IO.Directory.Delete(dir, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the 計算 result shows a crossing found in the first row, and that FT.pdt is still
    ''' written.
    ''' </summary>
    <Fact>
    Public Sub 不等沈下_計算_takes_a_crossing_in_the_first_row()
        Dim f = TestApp.Main()
        Dim oldDir = TorveLio.FULL_DATA_PATH, oldName = TorveLio.SIMPLE_FILE_NAME
        TestApp.EnterDesign(f)
        TestApp.Calculate(f)
        Dim dir = UseDocument()
        Try
            TestApp.ByTitle("TorveLio") = DialogResult.OK
            ' No is the answer, so 戻る leaves the document folder without an .FTW.
            TestApp.ByTitle("保存確認") = DialogResult.No
            Dim crossing = ""
            Open(f, Sub(d)
                        ' 3 rows of 400 cm, bars in the top row, concrete in the bottom one: column 8
                        ' exceeds column 7 in row 0 only.
                        d.txtDN.Text = "3"
                        GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(d.txtDN, {EventArgs.Empty})
                        For r = 0 To 2
                            d.AeC_GRID不等沈下.Rows(r).Cells(0).Value = "400"
                            d.AeC_GRID不等沈下.Rows(r).Cells(1).Value = If(r = 2, "1000", "0")
                            d.AeC_GRID不等沈下.Rows(r).Cells(2).Value = If(r = 0, "50", "0")
                        Next
                        d.txtW_.Text = "100000"
                        d.Radio方向2.Checked = True
                        TestApp.Answer()
                        d.Button1.PerformClick()
                        ' The label is read before 戻る closes the dialog; "0" is the index of the
                        ' first row.
                        crossing = d.Lbli.Text
                        d.Button2.PerformClick()
                    End Sub)
            Assert.Equal("0", crossing)
            Assert.Contains("10  OUT", System.IO.File.ReadAllLines(System.IO.Path.Combine(TorveLio.APP_PATH, "FT.pdt"), SJIS))
        Finally
            TestApp.ByTitle.Clear()
            TorveLio.FULL_DATA_PATH = oldDir : TorveLio.SIMPLE_FILE_NAME = oldName
            System.IO.Directory.Delete(dir, True)
        End Try
    End Sub

    ''' <summary>
    ''' With no .FTW beside the document, FutouRead must take its starting values from the .FTR.
    ''' </summary>
    <Fact>
    Public Sub FutouRead_without_FTW_starts_from_the_design_in_the_FTR()
        Dim f = TestApp.Main()
        Dim oldDir = TorveLio.FULL_DATA_PATH, oldName = TorveLio.SIMPLE_FILE_NAME
        TestApp.EnterDesign(f)
        ' GetValue(0) copies the form into the design globals; no calculation is needed for this
        ' read.
        f.GetValue(0)
        Dim dir = UseDocument()
        Try
            ' This writes the .FTR that FutouRead falls back on.
            TorveLio.IO.FutouWrite()
            Using d As New TorveLio.frm不等沈下()
                ' FB is reset before the read, so every value asserted below comes from the file.
                TorveLio.FB.ini()
                d.FutouRead()
            End Using
            With TorveLio.FB
                Assert.Equal(System.IO.Path.Combine(dir, "能ケーソン.FTW"), .FuFileW.Replace("\", "/"))
                Assert.Equal(12.0, .ZT)          ' 天端 2.0 - 下端 -10.0
                Assert.Equal(2, .KN)             ' equal lengths
                Assert.Equal(15, .DN)
                Assert.Equal(TorveLio.mdl変数IO設計条件外力.gKOK(1), .KSigSa)
                Assert.Equal(0, .Flg2007)
                Assert.Equal(24.0, .FCK)
            End With
        Finally
            TorveLio.FULL_DATA_PATH = oldDir : TorveLio.SIMPLE_FILE_NAME = oldName
            System.IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub FutouWrite_writes_each_base_slab_room_with_its_bars()
        Dim f = TestApp.Main()
        Dim oldDir = TorveLio.FULL_DATA_PATH, oldName = TorveLio.SIMPLE_FILE_NAME
        TestApp.EnterDesign(f)
        TestApp.Calculate(f)
        Dim dir = UseDocument()
        Try
            TorveLio.IO.FutouWrite()
            ' The .FTR is read as a list of lines so IndexOf can find the quoted labels.
            Dim ftr = System.IO.File.ReadAllLines(System.IO.Path.Combine(dir, "能ケーソン.FTR"), SJIS).ToList()
            ' Two rooms across the line, A and B; room A's bars lie in planes 51 to 54.
            Dim a = ftr.IndexOf("""A室""")
            ' Above zero means the room label exists and is not the first line.
            Assert.True(a > 0)
            Assert.Contains("""B室""", ftr)
            Assert.DoesNotContain("""C室""", ftr)
            Assert.Equal("""法線直角方向上側配筋用""", ftr(a + 1))
            Dim bars = Enumerable.Range(1, 5).Select(Function(i) TorveLio.HKK1(i, 1, 51, 0)).ToArray()
            ' A nonzero sum keeps the next comparison from passing on all-zero bars.
            Assert.True(bars.Sum() > 0)
            ' The fifth line of the block holds the bars after two leading fields, five integers
            ' in the order of HKK1(1..5, 1, 51, 0).
            Assert.Equal(bars, ftr(a + 4).Split(","c).Skip(2).Select(Function(v) CInt(v)).ToArray())
            ' The partition walls: planes 43 and 44 across the line, then 45 and 46 along it.
            Dim p = ftr.IndexOf("""法線平行方向隔壁""")
            ' The 法線直角方向隔壁 block is 35 lines long, so the parallel block follows at that fixed
            ' offset.
            Assert.Equal(ftr.IndexOf("""法線直角方向隔壁""") + 35, p)
            Assert.Equal("""水平方向鉄筋""", ftr(p + 1))
        Finally
            TorveLio.FULL_DATA_PATH = oldDir : TorveLio.SIMPLE_FILE_NAME = oldName
            System.IO.Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub File比較_tells_same_from_different_text()
        Dim a = System.IO.Path.GetTempFileName(), b = System.IO.Path.GetTempFileName()
        Try
            System.IO.File.WriteAllText(a, "4,ファイルバージョン" & vbCrLf & "2,検討方向", SJIS)
            System.IO.File.WriteAllText(b, "4,ファイルバージョン" & vbCrLf & "2,検討方向", SJIS)
            ' File比較 returns 0 for files with the same text, and 1 when a single character on the
            ' second line differs.
            Assert.Equal(0, TorveLio.IO.File比較(a, b))
            System.IO.File.WriteAllText(b, "4,ファイルバージョン" & vbCrLf & "1,検討方向", SJIS)
            Assert.Equal(1, TorveLio.IO.File比較(a, b))
        Finally
            System.IO.File.Delete(a) : System.IO.File.Delete(b)
        End Try
    End Sub
End Class
