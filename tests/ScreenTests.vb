Imports System.Reflection
Imports TorveLio

''' <summary>
''' Tests drive the shared frmMain through its controls and check both what the controls show and
''' the globals the form writes on a tab change, a Leave or a click.
''' </summary>
Public Class ScreenTests
    ''' <summary>The default frmMain after 新規作成 (no save prompt without a licence), data unchanged.</summary>
    Private Shared Function Fresh() As frmMain
        Dim f = TestApp.Main()
        ' 新規作成 resets the input; clearing DataFlg afterwards lets a test see whether its own
        ' action set the flag to 1.
        f.新規作成ToolStripMenuItem.PerformClick()
        DataFlg = 0
        Return f
    End Function

    ''' <summary>Raises a control event (GotFocus, Leave, MouseDown...) as the user's action does.</summary>
    Private Shared Sub Raise(c As Control, eventName As String, Optional e As EventArgs = Nothing)
        ' Reflection finds the protected On-method, for example OnGotFocus, and calling it runs
        ' every handler of that event; a missing e becomes EventArgs.Empty.
        c.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public) _
            .Invoke(c, {If(e, EventArgs.Empty)})
    End Sub

    Private Shared Function Mouse(x As Integer, y As Integer, Optional delta As Integer = 0) As MouseEventArgs
        ' Left button, one click; delta is the wheel turn, which moves in steps of 120 per notch.
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, delta)
    End Function

    ''' <summary>What the control paints, as PNG text (its Paint handler runs and throws here).</summary>
    Private Shared Function Picture(c As Control) As String
        Using b As New Bitmap(c.Width, c.Height), m As New System.IO.MemoryStream()
            ' DrawToBitmap makes the control paint itself into b, so an exception in its Paint
            ' handler reaches the test; the PNG as Base64 lets two paintings be compared as plain
            ' strings.
            c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
            b.Save(m, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(m.ToArray())
        End Using
    End Function

    <Fact>
    Public Sub 設計条件_menu_shows_the_page_its_level_pictures_and_a_typed_level_survives_a_tab_change()
        Dim f = Fresh()
        f.外力ToolStripMenuItem.PerformClick()
        f.設計条件ToolStripMenuItem.PerformClick()
        Assert.True(f.TabControl設計.Visible)
        Assert.False(f.TabControl外力.Visible)
        f.TabControl設計.SelectedTab = f.TabPage設計1
        ' The image object is kept so NotSame can tell that GotFocus on TxtLWL put another picture
        ' in.
        Dim shown = f.PicWL.BackgroundImage
        Raise(f.TxtLWL, "GotFocus")
        Assert.NotSame(shown, f.PicWL.BackgroundImage)
        f.TxtHWL.Text = "2.5"
        ' Changing the tab is expected to store 2.5 in gWL.HWL, rewrite the box with three
        ' decimals and set DataFlg.
        f.TabControl設計.SelectedTab = f.TabPage設計2
        Assert.Equal(1, DataFlg)
        Assert.Equal(2.5, mdl変数IO設計条件外力.gWL.HWL)
        Assert.Equal("2.500", f.TxtHWL.Text)
    End Sub

    <Fact>
    Public Sub 設計法_enables_its_own_pages_and_the_安全係数_and_疲労_menus()
        Dim f = Fresh()
        f.RadioBou.Checked = True
        ' RadioKyo is expected to enable the 許容 page and disable the limit pages, the 安全係数 menu
        ' and the 疲労 button; RadioGen reverses each of these.
        f.RadioKyo.Checked = True
        Assert.True(f.TabPage設計許容.Enabled)
        Assert.False(f.TabPage設計限界1.Enabled)
        Assert.False(f.安全係数ToolStripMenuItem.Enabled)
        Assert.False(f.疲労破壊ToolStripButton.Enabled)
        f.RadioGen.Checked = True
        Assert.False(f.TabPage設計許容.Enabled)
        Assert.True(f.TabPage設計限界2.Enabled)
        Assert.True(f.安全ToolStripButton.Enabled)
        Assert.True(f.疲労破壊ToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub 壁の名称_buttons_reset_the_names_for_their_facility()
        Dim f = Fresh()
        ' Each button overwrites the name boxes with its own fixed set, including boxes the
        ' previous button had already filled.
        f.BtnBo.PerformClick()
        Assert.Equal("法線平行方向側壁海側", f.txtSName1.Text)
        Assert.Equal("陸側", f.txtSName5.Text)
        f.BtnKeOld.PerformClick()
        Assert.Equal("法線平行方向側壁港外側", f.txtSName1.Text)
        f.BtnKe.PerformClick()
        Assert.Equal("前壁", f.txtSName1.Text)
        Assert.Equal("前後壁", f.txtSName8.Text)
    End Sub

    <Fact>
    Public Sub 枠外オプション_OK_writes_the_switch_and_marks_the_data_and_Cancel_keeps_it()
        Dim f = Fresh()
        Dim was = 陸側載荷重Sw
        Dim ok As Boolean
        ' Button28 opens frm枠外オプション modally, so PerformClick blocks; this WinForms timer still
        ' ticks inside the dialog's message loop, finds the dialog and answers it.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of frm枠外オプション)().FirstOrDefault()
                               If d Is Nothing OrElse Not d.Visible Then Return
                               ' The opposite of was is chosen so that a write shows: 0 picks 1
                               ' and 1 picks 0, matching 1 - was below.
                               If was = 0 Then d.Radio陸側載荷重1.Checked = True Else d.Radio陸側載荷重0.Checked = True
                               ' Button2 is the button asserted to write the switch and mark the
                               ' data; Button1 is the one asserted to leave both alone.
                               If ok Then d.Button2.PerformClick() Else d.Button1.PerformClick()
                           End Sub
        t.Start()
        ok = True
        f.Button28.PerformClick()
        Assert.Equal(1 - was, 陸側載荷重Sw)
        Assert.Equal(1, DataFlg)

        ' Switch and flag are put back so the Cancel pass starts from the same state as the OK
        ' pass.
        DataFlg = 0 : 陸側載荷重Sw = was : ok = False
        f.Button28.PerformClick()
        t.Stop()
        Assert.Equal(was, 陸側載荷重Sw)
        Assert.Equal(0, DataFlg)
    End Sub

    <Fact>
    Public Sub 寸法1_focus_shows_the_picture_of_each_box_in_turn()
        Dim f = Fresh()
        f.堤体寸法ToolStripButton.PerformClick()
        f.TabControl寸法.SelectedTab = f.TabPage寸法1
        ' Only the last box focused decides the picture and the status text, so txtKKatan's are
        ' expected.
        Raise(f.txtKJotan, "GotFocus")
        Raise(f.txtKKatan, "GotFocus")
        Assert.EndsWith("M下端標高.png", f.PictureBox5.ImageLocation)
        Assert.NotNull(f.PictureBox5.Image)
        Assert.Equal("ケーソン下端標高を設定します", f.ToolStripStatusLabel1.Text)
    End Sub

    ''' <summary>
    ''' A breakwater head caisson also names the sketch's sides; the captions must not make the
    ''' sketch repaint itself without end (the counter ends such a loop so the test can fail).
    ''' </summary>
    <Fact>
    Public Sub 寸法2_room_count_and_更新_redraw_the_sketch_once()
        Dim f = Fresh()
        ' These three together give the head caisson layout whose side caption is checked at the
        ' end.
        f.RadioGen.Checked = True : f.RadioBou.Checked = True : f.Radio堤頭函.Checked = True
        f.堤体寸法ToolStripButton.PerformClick()
        f.TabControl寸法.SelectedTab = f.TabPage寸法2
        f.ComboRNA.SelectedIndex = 1
        ' Room counts 2 and 3 must paint differently, which shows that the combo reaches the
        ' sketch.
        Dim two = Picture(f.PictureBox6)
        f.ComboRNA.SelectedIndex = 2
        Assert.NotEqual(two, Picture(f.PictureBox6))

        Dim paints = 0
        Dim count As PaintEventHandler = Sub()
                                              paints += 1
                                              ' Twenty paints leave the count far outside the
                                              ' asserted range of 1 to 2, so a looping sketch
                                              ' fails the test.
                                              If paints = 20 Then f.Radio標準函.Checked = True
                                          End Sub
        AddHandler f.PictureBox6.Paint, count
        f.Button25.PerformClick()
        ' DoEvents runs the paint messages queued by Button25, so the count includes them.
        Application.DoEvents()
        RemoveHandler f.PictureBox6.Paint, count
        Assert.InRange(paints, 1, 2)
        Assert.Equal("堤幹側", f.Label780.Text)
    End Sub

    <Fact>
    Public Sub 芯かぶり初期化_sets_the_added_covers_after_OK()
        Dim f = Fresh()
        f.堤体寸法ToolStripButton.PerformClick()
        f.TabControl寸法.SelectedTab = f.TabPage寸法3
        f.Txtかぶり前壁外0.Text = "5.0" : f.Txtかぶり底版上1.Text = "5.0" : f.Txtかぶりフーチング上.Text = "5.0"
        ' Queued before the click, because the confirmation box opens modally inside PerformClick;
        ' OK lets the reset go ahead.
        TestApp.Answer(DialogResult.OK)
        f.Btn芯かぶり初期化.PerformClick()
        Assert.Equal("1.0", f.Txtかぶり前壁外0.Text)
        Assert.Equal("3.0", f.Txtかぶり底版上1.Text)
        Assert.Equal("1.0", f.Txtかぶりフーチング上.Text)
    End Sub

    <Fact>
    Public Sub 揚圧力_trapezoid_checkbox_enables_the_inner_pressures()
        Dim f = Fresh()
        f.RadioBou.Checked = True
        f.外力ToolStripButton.PerformClick()
        Assert.False(f.TxtYoPHyoNai0.Enabled)
        ' OnClick of a CheckBox toggles Checked when AutoCheck is on, so the unchecked box turns
        ' checked and the inner pressure boxes are expected to open.
        Raise(f.CheckYoDaiSw, "Click")
        Assert.True(f.CheckYoDaiSw.Checked)
        Assert.True(f.TxtYoPHyoNai0.Enabled)
        Assert.True(f.txtHYYo2_0.Enabled)
    End Sub

    <Fact>
    Public Sub 波圧_each_table_keeps_its_rows_when_another_is_chosen()
        Dim f = Fresh()
        f.外力ToolStripButton.PerformClick()
        f.RadioHaryokuHyo0.Checked = True
        ' TypeInto takes the column before the row: both values go to row 2, in columns 0 and 1.
        TestApp.TypeInto(f.AeC_GRID波圧, 0, 2, "3.25")
        TestApp.TypeInto(f.AeC_GRID波圧, 1, 2, "7")
        ' Switching table is expected to save the grid into gH_Soku, mark DataFlg and show the
        ' other table's rows, blank here; switching back shows the saved 7 with three decimals.
        f.RadioHaryokuKou1.Checked = True
        Assert.Equal("", f.AeC_GRID波圧.Rows(2).Cells(0).Value)
        Assert.Equal(3.25, gH_Soku(0, 0).Iti(2))
        Assert.Equal(1, DataFlg)
        f.RadioHaryokuHyo0.Checked = True
        Assert.Equal("7.000", f.AeC_GRID波圧.Rows(2).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub 安全係数_toolbar_shows_the_factors_and_a_typed_factor_is_kept()
        Dim f = Fresh()
        f.RadioGen.Checked = True
        f.安全ToolStripButton.PerformClick()
        Assert.True(f.TabControl安全.Visible)
        Assert.Equal("安全係数を入力してください", f.ToolStripStatusLabel1.Text)
        f.TabControl安全.SelectedTab = f.TabPage係数1
        ' Changing the tab stores 1.3 in Ke.J.JiJu(0); unlike TxtHWL, this box is expected to keep
        ' the text as typed.
        f.txtKesu1_0.Text = "1.3"
        f.TabControl安全.SelectedTab = f.TabPage係数3
        Assert.Equal(1.3, Ke.J.JiJu(0))
        Assert.Equal("1.3", f.txtKesu1_0.Text)
    End Sub

    <Fact>
    Public Sub 疲労破壊_shows_the_wave_grid_and_keeps_a_typed_row()
        Dim f = Fresh()
        f.RadioGen.Checked = True : f.RadioBou.Checked = True
        f.疲労破壊ToolStripButton.PerformClick()
        Assert.True(f.TabControl疲労.Visible)
        f.TabControl疲労.SelectedTab = f.TabPage疲労標準方向
        ' Row 0, column 0 is expected in YHa(1).Iti(0) and column 1 in YHa(1).P(0) once the tab
        ' changes.
        TestApp.TypeInto(f.AeC_GRID2, 0, 0, "4.5")
        TestApp.TypeInto(f.AeC_GRID2, 1, 0, "12")
        f.TabControl疲労.SelectedTab = f.TabPage最大波高
        Assert.Equal(4.5, Hi_Item(0).YHa(1).Iti(0))
        Assert.Equal(12.0, Hi_Item(0).YHa(1).P(0))
        Assert.Equal("4.500", f.AeC_GRID2.Rows(0).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub 模式図_zooms_by_click_and_wheel_and_paints_after_each()
        Dim f = Fresh()
        ' EnterDesign gives the sketches real dimensions to draw.
        TestApp.EnterDesign(f)
        f.模式図ToolStripButton.PerformClick()
        f.TabControl模式.SelectedTab = f.TabPageHei
        Dim p = f.PicHei
        Dim whole = Picture(p)
        Raise(p, "MouseMove", Mouse(100, 100))
        ' The status text for one pointer position is recorded, so a change of scale shows as a
        ' different text at the same position.
        Dim at = f.ToolStripStatusLabel2.Text

        f.Btn拡大Hei.PerformClick()
        ' With 拡大 pressed, a click at 100,100 zooms, so moving to the same point afterwards
        ' reports other coordinates.
        Raise(p, "MouseDown", Mouse(100, 100))
        Raise(p, "MouseUp", Mouse(100, 100))
        Raise(p, "MouseMove", Mouse(100, 100))
        Assert.NotEqual(at, f.ToolStripStatusLabel2.Text)
        Dim zoomed = Picture(p)
        Assert.NotEqual(whole, zoomed)

        ' -120 is one wheel notch toward the user; any change of the painting passes.
        Raise(p, "MouseWheel", Mouse(100, 100, -120))
        Assert.NotEqual(zoomed, Picture(p))
        f.Btn全表示Hei.PerformClick()
        ' 全表示 is expected to restore the first painting exactly, pixel for pixel.
        Assert.Equal(whole, Picture(p))

        Raise(f.CheckBoxGrid_Hei, "Click")
        Assert.NotEqual(whole, Picture(p))
        f.TabControl模式.SelectedTab = f.TabPageDan
        ' There is no assertion here: the PicDan sketch passes as long as painting it does not
        ' throw.
        Picture(f.PicDan)
    End Sub

    ''' <summary>A slit count box left blank is read as no slits, and the later inputs are still read.</summary>
    <Fact>
    Public Sub Blank_slit_count_reads_as_zero()
        Dim f = Fresh()
        f.TxtSlitN.Text = ""
        f.TxtSlitKyori.Text = "1.5"
        f.GetValue(0)
        Assert.Equal(0, SlitCom.N)
        Assert.Equal(1.5, SlitCom.Kankaku(0))
    End Sub

    ''' <summary>The Leave formatters, n = Es/Ec and select-all on mouse down.</summary>
    <Fact>
    Public Sub Leave_formatters_round_each_box_to_its_digits()
        Dim f = Fresh()
        Dim leave = Function(tb As TextBox, text As String)
                        tb.Text = text
                        Raise(tb, "Leave")
                        Return tb.Text
                    End Function
        ' Each box keeps its own number of decimals: three for TxtHWL, four for txtWkUti, two for
        ' txtTan1 and one for txtFck; "abc" becomes 0 and the trailing letter of "2.5x" is
        ' dropped.
        Assert.Equal("1.235", leave(f.TxtHWL, "1.23456"))
        Assert.Equal("0.000", leave(f.TxtHWL, "abc"))
        Assert.Equal("1.5000", leave(f.txtWkUti, "1.5"))
        Assert.Equal("2.50", leave(f.txtTan1, "2.5x"))
        Assert.Equal("24.0", leave(f.txtFck, "24"))
        ' 0.000123 keeps five decimals as 0.00012, while 0 comes back as 0.0, so this box does not
        ' use one fixed format.
        Assert.Equal("0.00012", leave(f.txtEΦS0, "0.000123"))
        Assert.Equal("0.0", leave(f.txtEΦS0, "0"))

        f.txtEs.Text = "200000" : f.txtEc.Text = "28000"
        ' 200000 / 28000 = 7.142..., shown with one decimal; with Ec at 0, the label shows dashes
        ' instead of a quotient.
        Assert.Equal("7.1", f.lblN.Text)
        f.txtEc.Text = "0"
        Assert.Equal("------", f.lblN.Text)

        f.TxtHWL.Text = "12.5"
        Raise(f.TxtHWL, "MouseDown", Mouse(1, 1))
        ' MouseDown is expected to select the whole of "12.5", which is four characters.
        Assert.Equal(4, f.TxtHWL.SelectionLength)
    End Sub

    ''' <summary>Room counts: only the counted rooms are open, and the totals add walls between them.</summary>
    <Fact>
    Public Sub Room_counts_open_their_boxes_and_set_the_widths()
        Dim f = Fresh()
        f.txtMae.Text = "0.4" : f.txtKou.Text = "0.4" : f.txtKaku.Text = "0.2" : f.TxtSoku.Text = "0.5"
        f.txtFuHaba0.Text = "1.0" : f.txtFuHaba1.Text = "1.0"
        For Each tb In {f.TxtRSzA1, f.TxtRSzA2, f.TxtRSzA3, f.TxtRSzA4, f.TxtRSz11, f.TxtRSz12}
            tb.Text = "3.0"
        Next
        ' Index 2 gives RNumA 3, so boxes A1 to A3 are open and A4 stays closed; index 1 of
        ' ComboRN1 opens a second box in the other direction but not a third.
        f.ComboRNA.SelectedIndex = 2
        f.ComboRN1.SelectedIndex = 1
        Assert.Equal(3, RNumA)
        Assert.Equal(1, DataFlg)
        Assert.True(f.TxtRSzA3.Enabled)
        Assert.False(f.TxtRSzA4.Enabled)
        Assert.True(f.TxtRSz1Y2.Enabled)
        Assert.False(f.TxtRSz13.Enabled)
        ' 3 x 3.0 + 0.4 + 2 x 0.2 + 0.4 + footings 2.0; 2 x 3.0 + 2 x 0.5 + 0.2.
        Assert.Equal("法線直角方向12.200m(フーチング部2.000m)", f.LblRAll.Text)
        Assert.Equal("法線平行方向7.200m", f.Lbl1AllN.Text)
    End Sub
End Class
