Imports TorveLio

''' <summary>
''' 自動配筋 (job 19) through frmMain's own handler: a 2 x 2 chamber caisson with footings on both
''' sides (with shear reinforcement), under 許容応力度法 and under 限界状態設計法 (防波堤, fatigue
''' from the 疲労破壊 tab), then the reports it writes are read.
''' </summary>
Public Class CalcTests

    Private Shared ReadOnly AppDir As String = GetAppPath()

    Private Shared Function Run(gen As Boolean, Optional more As Action = Nothing) As frmMain
        Dim f = TestApp.Main()
        Hensu.Syokika()
        mdl変数IO設計条件外力.設計Sw = If(gen, 1, 0)
        mdl変数IO設計条件外力.係防Sw = 2
        HensuG.疲労Sw = 2
        With mdl変数IO設計条件外力.gWL
            .HWL = 1.5 : .LWL = 0.0 : .RWL(0) = 1.5 : .RWL(1) = 0.0
        End With
        Hensu寸法潮位.RNumA = 2 : Hensu寸法潮位.RNum1 = 2
        Hensu寸法潮位.RSzA(0) = 4.0 : Hensu寸法潮位.RSzA(1) = 4.0
        Hensu寸法潮位.RSz1(0) = 4.5 : Hensu寸法潮位.RSz1(1) = 4.5
        Hensu寸法潮位.gKJotan = 2.0 : Hensu寸法潮位.gKKatan = -12.0
        With Hensu寸法潮位.gAtu
            .Mae = 0.4 : .Kou = 0.4 : .Soku = 0.4 : .Kaku = 0.25 : .Hanti = 0.2 : .Tei = 0.6
            .Futype(0, 0) = 1 : .Futype(0, 1) = 1 : .FuHaba(0, 0) = 1.5 : .FuHaba(0, 1) = 1.5
            .FuSen(0, 0) = 0.6 : .FuSen(0, 1) = 0.6 : .FuTuke(0, 0) = 0.9 : .FuTuke(0, 1) = 0.9
        End With
        With Hensu寸法潮位.gKaburi
            .SokuSt = 0.1 : .SokuUt = 0.1 : .TeiDn = 0.1 : .TeiUp = 0.1 : .FuDn = 0.1 : .FuUp = 0.1
        End With
        For k = 0 To 18   '底版反力 0-15:波浪時 16-18:静穏時、揚圧力
            With mdl変数IO設計条件外力.gHanB(k, 0)
                .Max = 150 + 5 * k : .Min = 60 + 2 * k : .Haba = If(k < 16, 9.0, 11.6) : .Muki = 1
            End With
            If k <= 15 Then mdl変数IO設計条件外力.gYoP(k, 0) = 20 + k
        Next
        With HensuG.Hi_Item(0)   '疲労：最大波と静穏時
            .SMWL = 0.8 : .Kn(1) = 1000 : .Hmax(1) = 6.0
            .SHMax = 130 : .SHMin = 90 : .SHHaba = 11.6 : .SHMuki = 1
            .YHMax(1) = 180 : .YHMin(1) = 50 : .YHHaba(1) = 10.0 : .YHMuki(1) = 1 : .YYo(1) = 25
            .THMax(1) = 120 : .THMin(1) = 110 : .THHaba(1) = 11.6 : .THMuki(1) = 1 : .TYo(1) = 5
        End With
        For i = 1 To 2
            With HensuCal.Hokyou(i)
                .Kin = 13 : .S = 250 : .αs = 90 : .Hon = 4
            End With
        Next
        If more IsNot Nothing Then more()
        f.SetValue()
        TestApp.Calculate(f)
        Return f
    End Function

    ' Reports are written in the ANSI code page (Shift-JIS); one line per vbLf.
    Private Shared Function Read(name As String) As String
        Return System.IO.File.ReadAllText(System.IO.Path.Combine(AppDir, name), System.Text.Encoding.GetEncoding(932)).Replace(vbCrLf, vbLf)
    End Function

    <Fact>
    Public Sub Allowable_run_writes_dated_reports_and_dimensioned_section()
        Run(False)
        Dim K20 = Read("K20荷重.pdt").Split(vbLf)
        Assert.Matches("^\d{4}/\d{2}/\d{2} \d{2}:\d{2}:\d{2}  K20荷重\.pdt$", K20(1))
        Assert.True(System.IO.File.Exists(System.IO.Path.Combine(AppDir, "K40照査許.pdt")))
        Assert.False(System.IO.File.Exists(System.IO.Path.Combine(AppDir, "K40照査限.pdt")))
        ' 寸法線：室寸法 4000 と隔壁 250 の値が断面図に書かれる
        Dim zu = Read("K2断面図.pzk")
        Assert.Contains(vbLf & "4,000" & vbLf, zu)
        Assert.Contains(vbLf & "250" & vbLf, zu)
    End Sub

    <Fact>
    Public Sub Limit_state_breakwater_run_writes_slab_loads_and_fatigue()
        Run(True)
        Assert.False(System.IO.File.Exists(System.IO.Path.Combine(AppDir, "K40照査許.pdt")))
        ' GKTeiBo：断面破壊 (k=0) は荷重の向きで係数 (0)/(2)、使用性 (k=8) は係数 (1) = 1.0
        Assert.Contains("KBW00.pzk", Read("K20荷重.pdt"))
        Assert.Matches("\d\.\dD\\D0\+\d\.\dΔR\+\d\.\dU", Read("KBW00.pzk"))
        Assert.Contains("1.0D\D0+1.0ΔR+1.0U", Read("KBW80.pzk"))
        Assert.DoesNotContain("1.0D\D0+1.0ΔR+1.0U", Read("KBW00.pzk"))
        ' GHTeiBo：波の山・谷・静穏時の荷重図、Put_HM の検討点 (Ⅰ～Ⅲ と段)
        Dim K50 = Read("K50疲労.pdt")
        Assert.StartsWith("安全性(疲労破壊)の検討", K50)
        For Each fig In {"KHTei10.pzk", "KHTei-10.pzk", "KHTei00.pzk"}
            Assert.Contains(fig, K50)
            Assert.Contains("設計荷重", Read(fig))
        Next
        Assert.Matches("(?m)^20  [ⅠⅡⅢ] \d", K50)
        ' Get_NiSFu：フーチングのせん断疲労、補強筋ありの頁まで
        Assert.Contains("せん断力に対する疲労寿命", K50)
        Assert.Contains("Hirou10F-2.pfm", K50)
        With HensuCal.SendanH(2, 2)
            Assert.Equal(.VMax - .Vpd, .Vrd, 6)
            If .Vrd > 0 Then Assert.Equal(11.0 * (1.0 - .Vrd / (.Vcd - .Vpd)), Math.Log10(.Ni1), 6)
            Assert.Equal(1, .HoSw)
        End With
    End Sub

    ''' <summary>Checking a footing point again with its own bars keeps the concrete shear share and the excess shear.</summary>
    <Fact>
    Public Sub Footing_recheck_with_its_bars_keeps_the_shear_shares()
        Run(False)
        Dim j = SendanUseJ(1)
        Dim vc = Sendan(j, 1, 1).Vc, vb = Sendan(j, 1, 1).VB
        Assert.True(vc > 0)
        mdl照査K.Get_σ1(j, 1, 0, HensuCal.HKK1(j, 1, 0, 0), HensuCal.HKK2(j, 1, 0, 0), 0)
        Assert.Equal(vc, Sendan(j, 1, 1).Vc, 6)
        Assert.Equal(vb, Sendan(j, 1, 1).VB, 6)
    End Sub

    <Fact>
    Public Sub Limit_state_run_lists_a_chambers_triangular_other_load()
        Run(True, Sub()
                      mdl変数IO設計条件外力.g他外力Name = "他外力"
                      mdl変数IO設計条件外力.g他外力法直底.P1(0) = 0 : mdl変数IO設計条件外力.g他外力法直底.P2(0) = 10
                  End Sub)
        Assert.Contains("$0  完底他.pfm" & vbLf & "00  Ａ室" & vbLf, Read("K20荷重.pdt"))
    End Sub

    ''' <summary>
    ''' Chk_米Sw1 (the ※ mark of the limit-state tables) weighs the concrete stress as GiGc over its
    ''' limit 0.4·FCK against the strength ratio HNT.
    ''' </summary>
    <Fact>
    Public Sub Crack_mark_weighs_concrete_stress_against_its_limit()
        TestApp.Main()
        Hensu.Syokika()
        mdl変数IO設計条件外力.FCK = 24
        HNT(1, 1, 1, 1, 0) = 0.5 : HNT(1, 1, 1, 3, 0) = 0.0
        WWW(1, 1, 1, 0) = 0.0 : WL(1, 0) = 1.0
        GiGc(1, 1, 1, 0) = 2.4     ' a quarter of 9.6
        Assert.Equal(0, mdl照査G.Chk_米Sw1(1, 1, 1, 0))
        GiGc(1, 1, 1, 0) = 7.2     ' three quarters
        Assert.Equal(1, mdl照査G.Chk_米Sw1(1, 1, 1, 0))
    End Sub

    <Fact>
    Public Sub Point_offsets_follow_the_segment()
        Dim x, y As Single
        ' 右向きの線分の終点から、正の距離は（画面座標で）下側、負は上側
        CalTool.funCal_vrt(0, 0, 10, 0, 5, x, y)
        Assert.Equal({10.0F, 5.0F}, {x, y})
        CalTool.funCal_vrt(10, 0, 0, 0, 5, x, y)
        Assert.Equal({0.0F, -5.0F}, {x, y})
        ' 線分の向きに終点の先へ
        CalTool.funCal_hrz(0, 0, 0, 10, 3, x, y)
        Assert.Equal({0.0F, 13.0F}, {x, y})
    End Sub

    ''' <summary>K10設計条件.pdt prints the R.W.L of the named water level from RWL(2), as the screen and the load use it.</summary>
    <Fact>
    Public Sub K10_prints_the_named_levels_own_RWL()
        TestApp.Main()
        Hensu.Syokika()
        mdl変数IO設計条件外力.係防Sw = 1 : mdl変数IO設計条件外力.KeiExtendSw = 1
        mdl変数IO設計条件外力.gkntFnl.XWL = 1
        With mdl変数IO設計条件外力.gWL
            .XWLName = "XWL旧" : .RWL(0) = 0.15 : .RWL(1) = 0.05 : .RWL(2) = 0.1
        End With
        mdl帳票1.帳票1()
        Assert.Contains("R.W.L(XWL旧)" & vbLf & "01     +0.100(m)", Read("K10設計条件.pdt"))
    End Sub

    ''' <summary>The input checklist prints the breakwater's side-wall floating factor from SeiSui2, the seismic coefficient once, and the internal water pressure row from 内部水圧Sw.</summary>
    <Fact>
    Public Sub Checklist_prints_the_side_wall_floating_factor()
        TestApp.Main()
        Hensu.Syokika()
        mdl変数IO設計条件外力.設計Sw = 1 : mdl変数IO設計条件外力.係防Sw = 2
        Bo.S.SeiSui2(0) = 1.2 : Bo.S.SeiSui2(1) = 0.9
        mdl変数IO設計条件外力.側MSw = 2 : mdl変数IO設計条件外力.内部水圧Sw = 0
        WriteCheckSheet()
        Dim check = Read("00_checkD.pdt")
        Assert.Contains("00  ◎施工時静水圧－側壁(浮遊時)" & vbLf & "01   1.2( 0.9)", check)
        Assert.Single(System.Text.RegularExpressions.Regex.Matches(check, "◎設計震度k"))
        Assert.Contains("00  ◎法平側壁陸側の内部水圧(係船岸)" & vbLf & "01  1:L.W.Lとの水位差", check)
        Hensu.Syokika()
    End Sub

    ''' <summary>自動配筋 steps a main bar that already has the 上限 size no further.</summary>
    <Fact>
    Public Sub Main_bar_at_the_upper_limit_is_not_raised()
        TestApp.Main()
        Hensu.Syokika()
        mdl変数IO設計条件外力.KMax = 6
        Assert.Equal(-2, MdlEtc.RunkUp1(mdl変数IO設計条件外力.Soe(6), 0, "F"))
    End Sub

    ''' <summary>
    ''' Tei換算, rule 2 (凸部分を近い方の作用点に振る): a middle peak nearer the P(1) end goes there, and
    ''' the end of opposite sign is kept as its cantilever load in PE.
    ''' </summary>
    <Fact>
    Public Sub Base_rule_2_keeps_the_opposite_end_in_PE()
        TestApp.Main()
        Hensu.Syokika()
        Hensu寸法潮位.RNumA = 2
        mdl変数IO設計条件外力.凸TSw = 2
        ' P(0), P(1), and the PE slot that pairs with the end of opposite sign
        For Each c In {New Double() {-3, 4, 0}, New Double() {4, -3, 1}}
            Dim T As HensuC.TKIBody
            T.ini()
            With T.Z(1)
                .P(0) = c(0) : .P(1) = c(1) : .P(2) = 10
                .L(0) = 0 : .L(2) = 3 : .L(1) = 4
            End With
            MdlKajyuCom.Tei換算(T, 1, -1, 0)
            Assert.Equal(10.0, T.Z(1).P(1))
            Assert.Equal(-3.0, T.Z(1).PE(CInt(c(2))))
        Next
    End Sub

    ''' <summary>
    ''' Tei換算 with 底換算Sw = 1 takes the uniform base load from SanKen_Henkan: ends 4 and 10, middle
    ''' 6 at 3 m of 5 m give areas 16 + 15 = 31, averaged over 5 m.
    ''' </summary>
    <Fact>
    Public Sub Base_conversion_by_SanKen_Henkan_returns_its_uniform_load()
        TestApp.Main()
        Hensu.Syokika()
        Hensu寸法潮位.RNumA = 2
        mdl変数IO設計条件外力.底換算Sw = 1
        Dim T As HensuC.TKIBody
        T.ini()
        With T.Z(1)
            .P(0) = 4 : .P(1) = 10 : .P(2) = 6
            .L(0) = 0 : .L(2) = 3 : .L(1) = 5
        End With
        MdlKajyuCom.Tei換算(T, 1, -1, 0)
        Assert.Equal({6.2, 6.2}, {T.Z(1).P(0), T.Z(1).P(1)})
    End Sub

    ''' <summary>
    ''' 帳票2Slit, wave pressure on slit columns with five gap values: each line load is the pressure
    ''' times the acting width B/2 + l + B/2, which field 10 shows.
    ''' </summary>
    <Fact>
    Public Sub Slit_wave_loads_use_the_acting_width()
        TestApp.Main()
        Hensu.Syokika()
        mdl変数IO設計条件外力.SlitSw = 1
        mdl変数IO設計条件外力.係防Sw = 2 : mdl変数IO設計条件外力.gkntFnl.Fu = 0
        Hensu寸法潮位.RNum1 = 2
        With Hensu寸法潮位.SlitPar(0)
            .N = 6
            For k = 0 To 5
                .B(k) = 0.6
                If k > 0 Then .Kankaku(k) = 0.9 + 0.1 * k
                .BSoutai(k) = If(k = 0, 0.5, .BSoutai(k - 1) + .B(k - 1) + .Kankaku(k))
            Next
        End With
        With Hensu寸法潮位.SlitPar(1)
            .N = 1 : .B(0) = 0.6 : .BSoutai(0) = 9.0
        End With
        Hensu寸法潮位.g底全(1) = 10.0 : Hensu寸法潮位.gKJotan = 2.0 : Hensu寸法潮位.gUsedYJotan = 2.0 : Hensu寸法潮位.gKKatan = -10.0
        Hensu寸法潮位.SlitCom.UpHariH = 6.0 : Hensu寸法潮位.SlitCom.DnHariH = 1.0
        For lv = 0 To 2
            With mdl変数IO設計条件外力.gH_SlitOshi(lv)
                .Iti(0) = 8.0 : .P(0) = 0 : .Iti(1) = -12.0 : .P(1) = 20
            End With
        Next
        MdlKajyuCom.帳票2Slit(0)
        ' Each column page: 02 gap l, 04/06 pressures, 10 acting width, 11/12 line loads.
        Dim pages = Text.RegularExpressions.Regex.Matches(Read("K21荷重Slit.pdt"), "(?m)^02 +(\S+)\n04 +(\S+)\n06 +(\S+)\n\n?10 +(\S+)\n11 +(\S+)\n12 +(\S+)$")
        Assert.Equal(60, pages.Count)   ' 5 gaps x 3 water levels x 2 cases, wave and backwash
        For Each m As Text.RegularExpressions.Match In pages
            Dim v = Enumerable.Range(1, 6).Select(Function(k) CDbl(m.Groups(k).Value)).ToArray()
            Assert.Equal(v(0) + 0.6, v(3), 3)
            Assert.Equal(v(1) * v(3), v(4), 0.02)
            Assert.Equal(v(2) * v(3), v(5), 0.02)
        Next
    End Sub

    ''' <summary>HKC sorts the wave-pressure rows by height: all ten rows give the same load in either order.</summary>
    <Fact>
    Public Sub Wave_load_of_ten_rows_does_not_depend_on_their_order()
        TestApp.Main()
        Hensu.Syokika()
        Hensu寸法潮位.gKJotan = 2.0 : Hensu寸法潮位.gKKatan = -12.0 : Hensu寸法潮位.gAtu.Tei = 0.6
        Hensu寸法潮位.gYukoH.TateA = 13.7 : Hensu寸法潮位.gYukoH.TateB = 13.7 : Hensu寸法潮位.RSzA(0) = 4.0
        mdl変数IO設計条件外力.gWL.InsideWL = 1.5 : mdl変数IO設計条件外力.gWL.HWL = 1.5
        Dim load = Function(rows As IEnumerable(Of Integer)) As Double()
                       Dim k = 0
                       For Each r In rows   '高さ +1.0 から 1m おきに -8.0 まで、波圧 50 から 3 ずつ減る
                           mdl変数IO設計条件外力.gH_Soku(0, 0).Iti(k) = 1.0 - r
                           mdl変数IO設計条件外力.gH_Soku(0, 0).P(k) = 50 - 3 * r
                           k += 1
                       Next
                       MdlKajyuCom.HKC(0, 0, -1, 0)
                       Return {HensuForm.U(70), HensuForm.U(71)}
                   End Function
        Dim fromTop = load(Enumerable.Range(0, 10))
        Dim fromBottom = load(Enumerable.Range(0, 10).Reverse())
        Assert.True(fromTop(0) + fromTop(1) > 0)
        Assert.Equal(fromTop, fromBottom)
    End Sub

    ''' <summary>
    ''' KSD_Kai without report (as the bar-pull check calls it) deducts the dynamic water pressure
    ''' above its limit level, as the reported run does.
    ''' </summary>
    <Fact>
    Public Sub Silent_dynamic_water_load_deducts_above_the_limit_level()
        TestApp.Main()
        Hensu.Syokika()
        Hensu寸法潮位.gKJotan = 2.0 : Hensu寸法潮位.gKKatan = -12.0 : Hensu寸法潮位.gAtu.Tei = 0.6
        Hensu寸法潮位.gYukoH.TateA = 13.7 : Hensu寸法潮位.gYukoH.TateB = 13.7
        Hensu寸法潮位.RNumA = 2 : Hensu寸法潮位.RSzA(0) = 4.0 : Hensu寸法潮位.RSzA(1) = 4.0
        With mdl変数IO設計条件外力.gWL
            .InsideWL = 1.5 : .HWL = 1.5
        End With
        mdl変数IO設計条件外力.gDoS = 0.15 : mdl変数IO設計条件外力.gDoH = -12.0
        mdl変数IO設計条件外力.gDoJogenSw = 1 : mdl変数IO設計条件外力.gDoJogenHM = 999.999   '上限なし
        MdlKajyuG.KSD_Kai(0, 1, 1.5, -999)
        Dim whole = {HensuForm.U(70), HensuForm.U(71)}
        mdl変数IO設計条件外力.gDoJogenHM = -2.0   '-2.0m より上は作用範囲外
        MdlKajyuG.KSD_Kai(0, 1, 1.5, -999)
        Assert.Equal(whole(1), HensuForm.U(71))
        Assert.True(HensuForm.U(70) < whole(0))
    End Sub
End Class
