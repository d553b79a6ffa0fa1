Public Class CsvTests
    <Fact>
    Public Sub CSV作図データ出力_after_自動配筋_writes_the_bars_of_the_design()
        Dim f = TestApp.Main()
        ' A small design: 12 m high, 2 x 2 chambers of 3.5 m.
        f.txtKJotan.Text = "2.0" : f.txtKKatan.Text = "-10.0"
        f.txtMae.Text = "0.4" : f.txtKou.Text = "0.4" : f.TxtSoku.Text = "0.4" : f.txtKaku.Text = "0.2"
        f.txtHanti.Text = "0.2" : f.txtTei.Text = "0.6"
        f.txtSokuSt.Text = "7" : f.txtSokuUt.Text = "5" : f.txtTeiDn.Text = "7" : f.txtTeiUp.Text = "5"
        f.ComboRNA.SelectedIndex = 1 : f.ComboRN1.SelectedIndex = 1
        f.TxtRSzA1.Text = "3.5" : f.TxtRSzA2.Text = "3.5" : f.TxtRSz11.Text = "3.5" : f.TxtRSz12.Text = "3.5"
        TestApp.Answer(DialogResult.No, DialogResult.Yes, DialogResult.OK)    ' 保存確認, 計算確認, 計算終了
        f.自動配筋ToolStripMenuItem.PerformClick()
        TestApp.Answer(DialogResult.OK, DialogResult.OK)     ' 出力確認, 出力しました
        GetType(frmMain).GetMethod("Button3_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.Button3, EventArgs.Empty})

        Dim rows = System.IO.File.ReadAllLines(APP_PATH & "\CSV作図データ.CSV", System.Text.Encoding.Default)
        Dim bars = rows.Where(Function(r) r.StartsWith("DRAW-REINFORCES,")).Select(Function(r) CInt(r.Split(","c)(2))).ToList()
        Dim designed As New HashSet(Of Integer)
        For Each k In HKK1 : designed.Add(k) : Next
        For Each k In HKK2 : designed.Add(k) : Next
        designed.Remove(0)
        Assert.NotEmpty(bars)
        Assert.All(bars, Sub(b) Assert.Contains(b, designed))
        Assert.Equal(bars.Count, rows.Count(Function(r) r = "DRAW-REINFORCEE"))
        Assert.Equal("END", rows.Last())
    End Sub

    <Fact>
    Public Sub Positions_map_to_the_rows_and_columns_of_the_bar_table()
        ' Wall 250..4250 mm in 8 bands counted from the bottom; the top band is MomentVN.
        Assert.Equal(8, GetLXNumSoku(4150, 250, 4250, 8))
        Assert.Equal(7, GetLXNumSoku(3749, 250, 4250, 8))
        Assert.Equal(8, GetLXNumSoku(3750, 250, 4250, 8))
        Assert.Equal(1, GetLXNumSoku(100, 250, 4250, 8))
        ' Slab span 2000..6000: nearest quarter point, 1 and 5 at the ends and beyond.
        Assert.Equal(3, GetLXNumTei(4000, 2000, 6000, 4))
        Assert.Equal(2, GetLXNumTei(2600, 2000, 6000, 4))
        Assert.Equal(1, GetLXNumTei(1500, 2000, 6000, 4))
        Assert.Equal(5, GetLXNumTei(5900, 2000, 6000, 4))
        ' Across 2000..6000: Ⅰ centre, Ⅱ quarter point, Ⅲ edge; the slab (sw 1) stops at Ⅱ.
        Assert.Equal(1, GetLYNum(4400, 2000, 6000, 0))
        Assert.Equal(2, GetLYNum(2900, 2000, 6000, 0))
        Assert.Equal(3, GetLYNum(2200, 2000, 6000, 0))
        Assert.Equal(2, GetLYNum(2200, 2000, 6000, 1))
    End Sub

    <Fact>
    Public Sub Bar_pattern_changes_only_on_the_base_pitch()
        Assert.Equal(1, BasePitchCheck(2900, 2900, 250))
        Assert.Equal(1, BasePitchCheck(2900, 2400, 250))
        Assert.Equal(0, BasePitchCheck(2900, 2775, 250))
        ' Half steps of 137.5 rounded to whole mm: 2900, 2762, 2624 is still on the 275 pitch.
        Assert.Equal(1, BasePitchCheck(2900, 2624, 275))
    End Sub
End Class
