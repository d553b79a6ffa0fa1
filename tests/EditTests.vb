Imports TorveLio
Imports System.Reflection

''' <summary>
''' Bar editing after a calculation (jobs 20-25, 27) through frmMain's own menus and buttons: 自動配筋ルール付加,
''' 修正配筋, the member editor frm配筋編集 with its shear-bar dialog, 方向一括反映/戻す, しきい値 and the fatigue
''' result dialog. Each test starts from 新規作成 and ends with it.
''' </summary>
Public Class EditTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new EditTests for every test, so the constructor and Dispose run around each
    ''' test on the form that TestApp.Main returns.
    ''' </summary>
    Private ReadOnly f As frmMain = TestApp.Main()

    ''' <summary>新規作成, then TestApp's design made deeper and wider, so bars differ from place to place.</summary>
    Public Sub New()
        f.新規作成ToolStripMenuItem.PerformClick()
        TestApp.EnterDesign(f)
        f.txtKKatan.Text = "-16.0" : f.txtMae.Text = "0.3" : f.txtKou.Text = "0.3" : f.TxtSoku.Text = "0.3"
        f.TxtRSzA1.Text = "5.5" : f.TxtRSzA2.Text = "5.5" : f.TxtRSz11.Text = "5.5" : f.TxtRSz12.Text = "5.5"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The threshold box is set back to 100 before 新規作成 because the しきい値 test leaves 0.5 in it.
        f.txtしきい値.Text = "100"
        f.新規作成ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Footings()
        ' GetValue(0) takes the screen, with the constructor's texts, into the variables before
        ' the footing fields are written; each caller then calls SetValue so the screen holds them
        ' too. Indexes 0 and 1 are set alike, giving both footings the same 1.5 wide shape.
        f.GetValue(0)
        With Hensu寸法潮位.gAtu
            .Futype(0, 0) = 1 : .Futype(0, 1) = 1 : .FuHaba(0, 0) = 1.5 : .FuHaba(0, 1) = 1.5
            .FuSen(0, 0) = 0.6 : .FuSen(0, 1) = 0.6 : .FuTuke(0, 0) = 0.9 : .FuTuke(0, 1) = 0.9
        End With
        Hensu寸法潮位.gKaburi.FuDn = 0.1 : Hensu寸法潮位.gKaburi.FuUp = 0.1
    End Sub

    ''' <summary>Shows 配筋編集 with its page 配筋1 (0) or 配筋2 (1).</summary>
    Private Sub Page(i As Integer)
        f.配筋編集ToolStripMenuItem.PerformClick()
        f.TabControl配筋.SelectedIndex = i
        ' DoEvents lets the pending messages of the tab change be handled, so the page's controls
        ' are shown before a test looks at their Visible state.
        Application.DoEvents()
    End Sub

    Private Shared Sub Raise(c As Control, eventName As String)
        ' Calls the protected On<event> method of Control by reflection, so the handlers of a
        ' label, check box or radio button run as if the user acted; Raise(d.lblT0, "DoubleClick")
        ' calls OnDoubleClick with EventArgs.Empty.
        GetType(Control).GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs open, which shows a modal T, and works that form from a timer inside its modal loop.</summary>
    Private Shared Sub Modal(Of T As Form)(open As Action, act As Action(Of T))
        Dim err As Exception = Nothing
        ' A Windows Forms timer ticks through whatever message loop is running, including the
        ' modal loop of the dialog that open shows, so act runs on the UI thread while open is
        ' still blocked.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If d Is Nothing Then Return
                                ' The timer stops before act so act runs only once, even when act
                                ' opens a nested modal dialog whose loop keeps delivering ticks; a
                                ' failure in act is kept and the dialog closed so open returns
                                ' instead of waiting for a user.
                                tm.Stop()
                                Try
                                    act(d)
                                Catch ex As Exception
                                    err = ex
                                    d.Close()
                                End Try
                            End Sub
        tm.Start()
        open()
        tm.Dispose()
        ' ExceptionDispatchInfo rethrows the kept exception with its original stack trace once the
        ' modal call has returned.
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>A menu command with the calculation's boxes answered; the boxes' texts are returned.</summary>
    Private Shared Function Answered(click As Action) As List(Of String)
        Dim n = TestApp.Seen.Count
        TestApp.ByTitle("保存確認") = DialogResult.No
        TestApp.ByTitle("計算確認") = DialogResult.Yes
        TestApp.ByTitle("警告！") = DialogResult.Yes
        TestApp.ByTitle("確認") = DialogResult.OK
        TestApp.Answer()
        Try
            click()
        Finally
            ' Clearing in Finally keeps these answers from reaching a later test even when the
            ' click throws.
            TestApp.ByTitle.Clear()
        End Try
        Return TestApp.Seen.Skip(n).ToList()
    End Function

    ''' <summary>Bars and states of member L, layer h, rows 1..rows, columns 1..3.</summary>
    Private Shared Function Blk(l As Integer, h As Integer, Optional rows As Integer = 9) As String
        Dim s = ""
        For i = 1 To rows
            For j = 1 To 3
                s &= HensuCal.HKK1(i, j, l, h) & "/" & HensuCal.HKK2(i, j, l, h) & "/" & HensuForm.STA(i, j, l, h) & " "
            Next
        Next
        Return s
    End Function

    <Fact>
    Public Sub ルール付加_evens_out_the_bars_and_finishes_once()
        Dim boxes = Answered(Sub() f.自動配筋ルール付加ToolStripMenuItem.PerformClick())
        ' Exactly one box whose text begins 確認: must appear, so the finishing message is not shown
        ' twice.
        Assert.Single(boxes, Function(b) b.StartsWith("確認:"))
        Assert.True(f.修正配筋ToolStripMenuItem.Enabled)
        ' 隔壁 43: the largest arrangement everywhere; 側壁 3: one main bar over rows and columns I-III.
        Dim wall = New HashSet(Of Integer), partition = New HashSet(Of String)
        For j = 1 To MomentVN + 1
            For k = 1 To 3
                partition.Add(HensuCal.HKK1(j, k, 43, 0) & "-" & HensuCal.HKK2(j, k, 43, 0))
                wall.Add(HensuCal.HKK1(j, k, 3, 0))
            Next
        Next
        Assert.Single(partition)
        Assert.Single(wall)

        ' A rule run cancelled at the save prompt leaves the next 修正配筋 its finish box.
        TestApp.ByTitle("保存確認") = DialogResult.Cancel
        ' With Cancel at 保存確認 the rule run stops early; the 修正配筋 that follows, answered as usual,
        ' must still show its one finish box.
        TestApp.Answer()
        f.自動配筋ルール付加ToolStripMenuItem.PerformClick()
        TestApp.ByTitle.Clear()
        boxes = Answered(Sub() f.修正配筋ToolStripMenuItem.PerformClick())
        Assert.Single(boxes, Function(b) b.StartsWith("確認:"))
    End Sub

    <Fact>
    Public Sub 修正配筋_keeps_the_edited_bars_that_自動配筋_clears()
        TestApp.Calculate(f)
        Page(0)
        Dim auto = HensuCal.HKK1(1, 1, 3, 0)
        Modal(Of frm配筋編集)(Sub() f.ButtonTS3.PerformClick(),
                          Sub(d)
                              Raise(d.RadioTS6, "Click")     ' D25
                              Raise(d.CheckBai, "Click")     ' 倍ピッチ
                              Raise(d.lblT0, "DoubleClick")
                              d.ButtonOK.PerformClick()
                          End Sub)
        ' The run with second argument 2 must keep the edited cell: D25, bit 2 of STA set by 倍ピッチ,
        ' and pitch HKP at twice TekPit; the plain Calculate after it must bring back auto and
        ' clear that bit.
        TestApp.Calculate(f, 2)
        Assert.Equal(25, HensuCal.HKK1(1, 1, 3, 0))
        Assert.Equal(2, HensuForm.STA(1, 1, 3, 0) And 2)
        Assert.Equal(TekPit * 2, MdlCalPara.HKP(1, 1, 3, 0))
        TestApp.Calculate(f)
        Assert.Equal(auto, HensuCal.HKK1(1, 1, 3, 0))
        Assert.Equal(0, HensuForm.STA(1, 1, 3, 0) And 2)
    End Sub

    <Fact>
    Public Sub 配筋編集_OK_keeps_cell_and_row_edits_and_キャンセル_undoes_全指定()
        TestApp.Calculate(f)
        Page(0)
        Dim cell = ""
        Modal(Of frm配筋編集)(Sub() f.ButtonTS3.PerformClick(),
                          Sub(d)
                              Raise(d.RadioTS5, "Click")       ' D22
                              Raise(d.CheckTF2, "Click")       ' -D13
                              Raise(d.CheckBai, "Click")
                              Raise(d.lblT0, "DoubleClick")    ' row 1, column I
                              Raise(d.LblLeft1, "DoubleClick") ' row 2, every column
                              cell = d.lblT0.Text
                              d.ButtonOK.PerformClick()
                          End Sub)
        Assert.StartsWith("D22-D13", cell)
        Assert.Equal({22, 13, 2}, {HensuCal.HKK1(1, 1, 3, 0), HensuCal.HKK2(1, 1, 3, 0), HensuForm.STA(1, 1, 3, 0) And 2})
        For k = 1 To 3
            Assert.Equal(22, HensuCal.HKK1(2, k, 3, 0))
        Next
        Dim jEnd, kStr, kEnd As Integer
        ' Get_KJNoFromL_No fills the last row and the column range of member 3 through its ByRef
        ' arguments.
        Get_KJNoFromL_No(3, jEnd, kStr, kEnd)
        ' CheckBuzai1 gives 0, 1 or 2, picking the default button colour, red or lime green, so
        ' ButtonTS3 must show the verdict recomputed from the edited bars.
        Assert.Equal({New Button().BackColor, Color.Red, Color.LimeGreen}(CheckBuzai1(3, jEnd, kStr, kEnd, 0, 0)), f.ButtonTS3.BackColor)
        Assert.True(f.修正配筋ToolStripMenuItem.Enabled)

        Dim kept = Blk(3, 0, jEnd), changed = 0
        Modal(Of frm配筋編集)(Sub() f.ButtonTS3.PerformClick(),
                          Sub(d)
                              Raise(d.RadioTS4, "Click")       ' D19
                              Raise(d.LblAll, "DoubleClick")
                              ' Read while the dialog is open: 全指定 has already written D19 into
                              ' the shared array, so the Cancel after it must restore the snapshot
                              ' taken over rows 1 to jEnd.
                              changed = HensuCal.HKK1(jEnd, 3, 3, 0)
                              d.ButtonCancel.PerformClick()
                          End Sub)
        Assert.Equal(19, changed)
        Assert.Equal(kept, Blk(3, 0, jEnd))
    End Sub

    <Fact>
    Public Sub 補強筋_OK_writes_the_footing_shear_bars_and_the_editor_キャンセル_restores_them()
        Footings()
        mdl変数IO設計条件外力.設計Sw = 0
        With HensuCal.Hokyou(2)
            .Kin = 13 : .S = 300 : .αs = 45 : .Hon = 2
        End With
        f.SetValue()
        TestApp.Calculate(f)
        Page(0)
        Dim shown = "", aw = "", info = ""
        Dim fits As Boolean
        Dim saved As HokyouKin
        Modal(Of frm配筋編集)(Sub() f.ButtonTS0.PerformClick(),
                          Sub(d)
                              Raise(d.LbLF3, "Click")          ' land side
                              Modal(Of frmせん断補強筋)(Sub() d.Btn補強筋陸側.PerformClick(),
                                                   Sub(h)
                                                       ' Captured before any change, shown tells what the
                                                       ' dialog loaded from Hokyou(2).
                                                       shown = String.Join(" ", h.ComboBox補強筋.Text, h.Txt間隔S.Text, h.Txt角度α.Text, h.TxtAs_本数.Text)
                                                       h.ComboBox補強筋.SelectedIndex = h.ComboBox補強筋.Items.IndexOf("16")
                                                       h.Txt間隔S.Text = "250" : h.Txt角度α.Text = "90" : h.TxtAs_本数.Text = "4"
                                                       ' Aw is read after the four fields are set and must
                                                       ' equal four times Dan1(16), rounded by funMarume.
                                                       aw = h.LblAwValue.Text
                                                       fits = h.LblAwValue.ClientSize.Height >= h.LblAwValue.Font.Height AndAlso h.LblAbValue.ClientSize.Height >= h.LblAbValue.Font.Height
                                                       h.Button1.PerformClick()
                                                   End Sub)
                              ' Read after the stirrup dialog's Button1 and before the editor's
                              ' Cancel: the dialog writes Hokyou(2) at once, As_ being Aw × 0.01
                              ' rounded to 0.01, while the Cancel must bring back 13, 300, 45, 2.
                              saved = HensuCal.Hokyou(2)
                              info = d.Lbl許容Fu_As補.Text
                              d.ButtonCancel.PerformClick()
                          End Sub)
        Assert.Equal("13 300 45 2", shown)
        Assert.Equal(CStr(Marume.funMarume(Dan1(16) * 4, 1, 0)), aw)
        Assert.True(fits)    ' Aw and Ab boxes are tall enough for their text to be drawn
        Assert.Equal({16.0, 250, 90, 4}, {saved.Kin, saved.S, saved.αs, saved.Hon})
        Assert.Equal(Marume.funMarume(Val(aw) * 0.01, 0.01, 0), saved.As_)
        Assert.Equal(CStr(saved.As_), info)
        Assert.Equal({13.0, 300, 45, 2}, {HensuCal.Hokyou(2).Kin, HensuCal.Hokyou(2).S, HensuCal.Hokyou(2).αs, HensuCal.Hokyou(2).Hon})
    End Sub

    <Fact>
    Public Sub 方向一括反映_sets_a_row_of_members_and_戻す_restores_them()
        f.Radio堤頭函.Checked = True
        TestApp.Calculate(f)
        Page(0)
        ' Candidates are members 1, 5, 9 up to 29 (1 + 4n for n from 0 to 7), kept only where the
        ' ButtonTS button of that number is visible with 堤頭函 chosen.
        Dim members = Enumerable.Range(0, 8).Select(Function(n) 1 + 4 * n).Where(Function(n) f.GroupBox側壁親.Controls("ButtonTS" & n).Visible).ToList()
        Dim before = String.Concat(members.Select(Function(n) Blk(n, 0)))
        f.Cmb主0.SelectedIndex = f.Cmb主0.Items.IndexOf("19")
        f.Cmb副0.SelectedIndex = f.Cmb副0.Items.IndexOf("13")
        f.Chk倍0.Checked = True
        f.Btn方向一括反映0.PerformClick()
        ' Every visible member must then hold D19 with D13 and the 倍ピッチ bit in all nine rows and
        ' five columns.
        For Each n In members
            For i = 1 To 9
                For j = 1 To 5
                    Assert.Equal({19, 13, 2}, {HensuCal.HKK1(i, j, n, 0), HensuCal.HKK2(i, j, n, 0), HensuForm.STA(i, j, n, 0) And 2})
                Next
            Next
        Next
        ' The member editor, opened and cancelled in between, keeps its own backup.
        Modal(Of frm配筋編集)(Sub() f.ButtonTS1.PerformClick(), Sub(d) d.ButtonCancel.PerformClick())
        f.Btn戻す0.PerformClick()
        Assert.Equal(before, String.Concat(members.Select(Function(n) Blk(n, 0))))

        ' Rows 8-11 act on the head-direction slab (layer 1), e.g. row 8 on members 51, 55.
        Page(1)
        Dim standard = Blk(51, 0)
        f.Cmb主8.SelectedIndex = f.Cmb主8.Items.IndexOf("22")
        f.Btn方向一括反映8.PerformClick()
        ' Row 8 writes layer 1 only, so member 55 holds D22 at row 5, column 3 while layer 0 of
        ' member 51 is left as it was.
        Assert.Equal(22, HensuCal.HKK1(5, 3, 55, 1))
        Assert.Equal(standard, Blk(51, 0))
    End Sub

    <Fact>
    Public Sub しきい値を反映_clamps_the_percentage_and_recolours_the_members()
        TestApp.Calculate(f)
        Page(0)
        Dim buttons = {f.GroupBox側壁親, f.GroupBox隔壁親, f.GroupBox底版標準}.SelectMany(Function(g) g.Controls.OfType(Of Button)()).ToList()
        f.txtしきい値.Text = "25"
        ' Button49 takes the percentage: 25 gives 0.25, and at least one member must then turn
        ' lime green.
        f.Button49.PerformClick()
        Assert.Equal(0.25, Hensu.SikiiV)
        Assert.Contains(buttons, Function(b) b.BackColor = Color.LimeGreen)
        ' At 100% or more nothing is "near the limit": a member is OUT (red) or plain.
        f.txtしきい値.Text = "150"
        ' 150 must be clamped to 1.0, and 0.5 below must give 0.0 rather than 0.005.
        f.Button49.PerformClick()
        Assert.Equal(1.0, Hensu.SikiiV)
        Assert.DoesNotContain(buttons, Function(b) b.BackColor = Color.LimeGreen)
        f.txtしきい値.Text = "0.5"
        f.Button49.PerformClick()
        Assert.Equal(0.0, Hensu.SikiiV)
    End Sub

    <Fact>
    Public Sub 疲労破壊_dialog_after_a_breakwater_limit_state_run_shows_the_verdicts()
        Footings()
        ' Footings, 設計Sw 1, 係防Sw 2 and 疲労Sw 2 set up a fatigue run; Hi_Item(0) gives its inputs,
        ' using index 1 in each per-wave array.
        mdl変数IO設計条件外力.設計Sw = 1
        mdl変数IO設計条件外力.係防Sw = 2
        HensuG.疲労Sw = 2
        With HensuG.Hi_Item(0)
            .SMWL = 0.8 : .Kn(1) = 1000 : .Hmax(1) = 6.0
            .SHMax = 130 : .SHMin = 90 : .SHHaba = 11.6 : .SHMuki = 1
            .YHMax(1) = 180 : .YHMin(1) = 50 : .YHHaba(1) = 10.0 : .YHMuki(1) = 1 : .YYo(1) = 25
            .THMax(1) = 120 : .THMin(1) = 110 : .THHaba(1) = 11.6 : .THMuki(1) = 1 : .TYo(1) = 5
        End With
        f.SetValue()
        Dim shown As String() = Nothing
        ' Answered runs 自動配筋 with its boxes answered; the fatigue dialog opens modally inside that
        ' run and is closed with its Button1.
        Modal(Of frm計算結果疲労破壊)(Sub() Answered(Sub() f.自動配筋ToolStripMenuItem.PerformClick()),
                                 Sub(d)
                                     shown = {d.LblH1_11, d.LblH1_1, d.LblH1_2, d.LblH1_3, d.LblH1_0, d.LblH1_9, d.LblH2_11}.Select(Function(l) l.Text).ToArray()
                                     d.Button1.PerformClick()
                                 End Sub)
        ' Verdicts 0, 1 and 2 read as OK, OUT and ---; the fourth label must read --- whatever is
        ' computed.
        Dim v = {"OK", "OUT", "---"}
        ' Side wall, chambers A and B (C and on are not there), sea and land footings, then 各波高.
        Assert.Equal({v(Ni判定Max(11, 0)), v(Ni判定Max(1, 0)), v(Ni判定Max(2, 0)), "---", v(Ni判定Max(0, 0)), v(Ni判定Max(3, 0)), v(Ni判定Kaku(11, 0))}, shown)
        Assert.Contains("OUT", shown)
    End Sub
End Class
