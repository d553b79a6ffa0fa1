Imports TorveLio

Public Class GridTests
    ''' <summary>Types text into a cell as the user does: edit, then commit.</summary>
    <Fact>
    Public Sub 他外力_typed_value_is_shown_in_its_format_and_kept_through_GetValue_and_SetValue()
        Dim f = TestApp.Main()
        ' SetValue fills the grids from the globals before anything is typed.
        f.SetValue()
        Dim g = f.AeC_GRID他外力法直底
        Assert.Equal(8, g.ColumnCount)
        Assert.Equal(2, g.RowCount)
        ' TypeInto takes the column, then the row: this is cell (1, 3).
        TestApp.TypeInto(g, 3, 1, "1.23456")
        Assert.Equal("1.235", g.Rows(1).Cells(3).Value)
        ' A cell with a typed value takes the grid's check-on back colour.
        Assert.Equal(g.AEC_CellColorCheckOn, g.Rows(1).Cells(3).Style.BackColor)
        f.GetValue(0)
        ' GetValue stores the shown, rounded 1.235, not the typed 1.23456.
        Assert.Equal(1.235, mdl変数IO設計条件外力.g他外力法直底.P2(3), 9)
        f.SetValue()
        Assert.Equal("1.235", g.Rows(1).Cells(3).Value)
    End Sub

    <Fact>
    Public Sub 波圧_a_row_counts_once_a_value_is_typed_in_it_and_is_empty_again_when_cleared()
        Dim f = TestApp.Main()
        f.RadioHaryokuHyo0.Checked = True
        gH_Soku(0, 0).ini()
        f.SetValue()
        Dim g = f.AeC_GRID波圧
        ' An unused row has a blank header; once a value is typed, the header shows its 1-based
        ' number, 10 for index 9.
        Assert.Equal("", g.Rows(9).HeaderCell.Value)
        TestApp.TypeInto(g, 0, 9, "2.5")
        TestApp.TypeInto(g, 1, 9, "10")
        Assert.Equal("10", g.Rows(9).HeaderCell.Value)
        Assert.Equal("10.000", g.Rows(9).Cells(1).Value)
        f.GetValue(0)
        Assert.Equal(2.5, gH_Soku(0, 0).Iti(9))
        Assert.Equal(10.0, gH_Soku(0, 0).P(9))
        TestApp.TypeInto(g, 0, 9, "")
        TestApp.TypeInto(g, 1, 9, "")
        Assert.Equal("", g.Rows(9).HeaderCell.Value)
        f.GetValue(0)
        ' A cleared row reads back as -999.0, the empty mark, rather than 0.
        Assert.Equal(-999.0, gH_Soku(0, 0).Iti(9))
    End Sub

    <Fact>
    Public Sub Slit_count_row_takes_its_cell_format_over_the_column_format()
        Dim f = TestApp.Main()
        f.SetValue()
        Dim g = f.AeC_GRID1
        TestApp.TypeInto(g, 0, 0, "2.7")
        TestApp.TypeInto(g, 0, 2, "0.5")
        ' The slit count row shows whole numbers, so 2.7 becomes "3", while row 2 keeps the
        ' column's three decimals.
        Assert.Equal("3", g.Rows(0).Cells(0).Value)
        Assert.Equal("0.500", g.Rows(2).Cells(0).Value)
    End Sub

    ''' <summary>A slit count above the six slits the grid holds is read back as six.</summary>
    <Fact>
    Public Sub Slit_count_above_six_reads_back_as_six()
        Dim f = TestApp.Main()
        f.SetValue()
        Dim g = f.AeC_GRID1
        TestApp.TypeInto(g, 0, 0, "7")
        f.Get_Grid_Slit(g)
        Assert.Equal(6, SlitPar(0).N)
    End Sub

    <Fact>
    Public Sub 各波高_dialog_fills_its_grid_and_OK_stores_the_typed_values()
        ' Syokika resets the globals so the values set below are the only ones present.
        Syokika()
        Hi_Item(1).Kn(2) = 4
        Hi_Item(1).YHHaba(2) = 1
        Dim d = TorveLio.My.Forms.frm疲労各波高
        d.TagNo_TeiSw = 1
        d.Show()
        Dim g = d.AeC_GRIDHirou
        Assert.Equal(14, g.ColumnCount)
        Assert.Equal(32, g.RowCount)
        ' the last caption (波の谷 幅) stands level with row 32, whatever the font
        Assert.InRange(d.Panel41.Bottom - (g.Top + 32 * g.Rows(31).Height), -3, 3)
        ' Kn(2) = 4 appears in the first cell with three decimals.
        Assert.Equal("4.000", g.Rows(0).Cells(0).Value)
        TestApp.TypeInto(g, 0, 1, "6.5")
        d.Button1.PerformClick()
        ' OK stores the typed Hmax and keeps Kn as it was.
        Assert.Equal(6.5, Hi_Item(1).Hmax(2))
        Assert.Equal(4.0, Hi_Item(1).Kn(2))
    End Sub
End Class
