Public Class CsvTests
    <Fact>
    Public Sub CSV作図データ出力_after_自動配筋_writes_the_bars_of_the_design()
        Dim f = TestApp.Main()
        TestApp.EnterDesign(f)
        TestApp.Calculate(f)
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

    ''' <summary>
    ''' A footing section is filled from its midpoint down, then up: the bar at the midpoint is
    ''' written once, so no two bars of a footing layer share a position.
    ''' </summary>
    <Fact>
    Public Sub Footing_layers_write_each_bar_position_once()
        Dim f = TestApp.Main()
        TestApp.EnterDesign(f)
        Dim given = {f.txtFuHaba1.Text, f.txtFuSen1.Text, f.txtFuTuke1.Text}
        f.txtFuHaba1.Text = "1.5" : f.txtFuSen1.Text = "0.6" : f.txtFuTuke1.Text = "0.9"
        Try
            TestApp.Calculate(f)
            TestApp.Answer(DialogResult.OK, DialogResult.OK)     ' 出力確認, 出力しました
            GetType(frmMain).GetMethod("Button3_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.Button3, EventArgs.Empty})
        Finally
            f.txtFuHaba1.Text = given(0) : f.txtFuSen1.Text = given(1) : f.txtFuTuke1.Text = given(2)
        End Try

        Dim rows = System.IO.File.ReadAllLines(APP_PATH & "\CSV作図データ.CSV", System.Text.Encoding.Default)
        Dim layers = 0
        For Each start In Enumerable.Range(0, rows.Length).Where(Function(i) rows(i).StartsWith("LAYER,陸側フーチング"))
            ' The third field of a bar's first point is its position along the footing.
            Dim firsts As New List(Of String)
            Dim open = False
            For Each r In rows.Skip(start + 1).TakeWhile(Function(x) Not x.StartsWith("LAYER,") AndAlso x <> "END")
                If r.StartsWith("DRAW-REINFORCES,") Then
                    open = True
                ElseIf open AndAlso r.StartsWith("DRAW-REINFORCE,") Then
                    firsts.Add(r.Split(","c)(2))
                    open = False
                End If
            Next
            Assert.NotEmpty(firsts)
            Assert.Equal(firsts.Count, firsts.Distinct().Count())
            layers += 1
        Next
        Assert.Equal(2, layers)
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
