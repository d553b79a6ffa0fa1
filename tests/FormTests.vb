Imports System.Reflection

Public Class FormTests
    ''' <summary>Raises a control event (Click, DoubleClick) as a user would, through its Handles clause.</summary>
    Private Shared Sub Raise(c As Control, eventName As String)
        GetType(Control).GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub バージョン情報_shows_title_and_version()
        Dim f = TestApp.Main()
        TestApp.Answer(DialogResult.OK)
        f.バージョン情報VToolStripMenuItem.PerformClick()
        Dim shown = TestApp.Seen.Last()
        Assert.StartsWith("バージョン情報:", shown)
        Dim asm = GetType(TorveLio.frmMain).Assembly
        Assert.Contains(asm.GetCustomAttribute(Of AssemblyTitleAttribute)().Title, shown)
        Assert.Contains("Ver." & asm.GetName().Version.ToString(3), shown)
    End Sub

    <Fact>
    Public Sub 詳細_edits_the_fatigue_check_points_and_OK_keeps_them()
        Dim f = TestApp.Main()
        Dim before As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.OfType(Of TorveLio.frm疲労検討点)().FirstOrDefault()
                               If d Is Nothing Then Return
                               t.Stop()
                               before = d.Cmb側壁12.Text
                               d.Cmb底版22.SelectedIndex = 9 + 6
                               d.Button1.PerformClick()
                           End Sub
        ' Side wall, direction 1, support: shown as the report prints it, e.g. "Ⅰ-1".
        Dim expected = {"", "Ⅰ", "Ⅱ", "Ⅲ"}(TorveLio.K検討点(1, 2, 1)) & "-" & TorveLio.J検討点(1, 2, 1)
        ' The point chosen here is put back: later tests' calculations use the default one.
        Dim kept = {TorveLio.K検討点(2, 2, 2), TorveLio.J検討点(2, 2, 2)}
        Try
            t.Start()
            Raise(f.Button6, "Click")
            Assert.Equal(expected, before)
            Assert.Equal(2, TorveLio.K検討点(2, 2, 2))
            Assert.Equal(7, TorveLio.J検討点(2, 2, 2))
            Assert.Equal(1, TorveLio.DataFlg)
        Finally
            TorveLio.K検討点(2, 2, 2) = kept(0) : TorveLio.J検討点(2, 2, 2) = kept(1)
        End Try
    End Sub

    ''' <summary>
    ''' Passes once the calculation routines and the bar table NewTek.Dat are in (other helpers).
    ''' </summary>
    <Fact>
    Public Sub Footing_DoubleClick_applies_the_chosen_bars_after_a_calculation()
        Dim f = TestApp.Main()
        ' A caisson with both footings, as entered on 堤体寸法, then 自動配筋 (計算確認 Yes, 計算終了 OK).
        With TorveLio.Hensu寸法潮位.gAtu
            TorveLio.Hensu寸法潮位.gKJotan = 10 : TorveLio.Hensu寸法潮位.gKKatan = 0
            .Mae = 0.5 : .Kou = 0.5 : .Soku = 0.5 : .Kaku = 0.3 : .Hanti = 0.3 : .Tei = 0.8
            .Futype(0, 0) = 1 : .Futype(0, 1) = 1
            .FuSen(0, 0) = 0.5 : .FuSen(0, 1) = 0.5 : .FuTuke(0, 0) = 0.8 : .FuTuke(0, 1) = 0.8 : .FuHaba(0, 0) = 1 : .FuHaba(0, 1) = 1
        End With
        With TorveLio.Hensu寸法潮位.gKaburi
            .SokuSt = 0.1 : .SokuUt = 0.1 : .TeiDn = 0.1 : .TeiUp = 0.1 : .FuDn = 0.1 : .FuUp = 0.1
        End With
        For i = 0 To TorveLio.Hensu寸法潮位.RNumA - 1 : TorveLio.Hensu寸法潮位.RSzA(i) = 4 : Next
        For i = 0 To TorveLio.Hensu寸法潮位.RNum1 - 1 : TorveLio.Hensu寸法潮位.RSz1(i) = 4 : Next
        f.SetValue()
        TestApp.Calculate(f)
        Assert.Equal(1, TorveLio.HensuIO.KSSw)

        ' The footing editor as ButtonTS0 opens it, shown non-modally.
        Using ed As New TorveLio.frm配筋編集() With {.T_Sw = 0, .H_Sw = 0}
            ed.Show()
            Application.DoEvents()
            Dim r = ed.GroupBox1.Controls.OfType(Of RadioButton)().First(Function(x) x.Visible AndAlso CInt(x.Tag) <> TorveLio.HensuCal.HKK1(1, 1, 0, 0))
            Raise(r, "Click")
            Raise(ed.LblF0, "DoubleClick")
            Assert.Equal(CInt(r.Tag), TorveLio.HensuCal.HKK1(1, 1, 0, 0))
            Assert.StartsWith("D" & r.Tag, ed.LblF0.Text)
            Dim info = If(TorveLio.mdl変数IO設計条件外力.設計Sw = 0, ed.Lbl許容Fu_As, ed.Lbl限界Fu_As)
            Assert.Equal(CStr(TorveLio.HensuCal.TKR(1, 1, 0, 0)), info.Text)
        End Using
    End Sub
End Class
