''' <summary>
''' Khyo.new as Load reads it (Get_KHYO, then Syokika), and the panel moments M帳票 takes from it
''' after the moment calculation's reset (MoSyokika). A negative Sw only computes A1(0): points
''' 1.. run along LX, columns 1-3 are Ⅰ (centre), Ⅱ (quarter), Ⅲ (fixed edge) across LY; Mo(1)
''' is MX, Mo(2) MY.
''' </summary>
Public Class KhyoTests
    Private Shared Sub LoadTable()
        ' The program folder (xunit's shadow copy moves the assembly but not the data files).
        TorveLio.APP_PATH = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        TorveLio.Get_KHYO()
        TorveLio.Syokika()
        TorveLio.MoSyokika()
    End Sub

    <Fact>
    Public Sub Square_four_fixed_panel_under_uniform_load_bends_alike_both_ways()
        LoadTable()
        TorveLio.M帳票(0, -2, 3.0, 3.0, 10.0, 10.0, "")
        Dim v = TorveLio.A1(0).V
        Assert.True(v(3, 1).Mo(1) > 0 AndAlso v(1, 1).Mo(1) < 0)
        Assert.Equal(v(3, 1).Mo(1), v(3, 1).Mo(2))
        Assert.Equal(v(1, 1).Mo(1), v(3, 3).Mo(2))
        Assert.Equal(v(2, 1).Mo(1), v(3, 2).Mo(2))
        Assert.Equal(v(1, 2).Mo(1), v(2, 3).Mo(2))
    End Sub

    <Fact>
    Public Sub Wall_moments_follow_the_wall_span()
        LoadTable()
        ' A wall 4 high, fixed at the foot and sides, loaded from 0 at the top to 20 at the foot.
        TorveLio.M帳票(0, -1, 4.0, 5.0, 0.0, 20.0, "")
        Dim narrow = TorveLio.A1(0).V(1, 1).Mo(1)
        TorveLio.M帳票(0, -1, 4.0, 8.0, 0.0, 20.0, "")
        Assert.True(narrow < 0 AndAlso TorveLio.A1(0).V(1, 1).Mo(1) < narrow)
    End Sub

    <Fact>
    Public Sub Panel_at_the_last_table_ratio_takes_that_row()
        LoadTable()
        ' LX / LY = 3.0 is the four-fixed table's last ratio; 3.1 is clamped to it.
        TorveLio.M帳票(0, -2, 9.3, 3.0, 10.0, 10.0, "")
        Dim clamped = TorveLio.A1(0).V(1, 1).Hyo(1)
        TorveLio.M帳票(0, -2, 9.0, 3.0, 10.0, 10.0, "")
        Assert.NotEqual(0.0, clamped)
        Assert.Equal(clamped, TorveLio.A1(0).V(1, 1).Hyo(1))
    End Sub
End Class
