Imports ClosedXML.Excel

Public Class DataTests
    <Fact>
    Public Sub NewTek_Dat_gives_each_pitch_group_every_offered_bar_single_and_paired()
        TestApp.Main()
        ' Each of the three pitch groups must hold 90 entries, and Get_Tek must find a nonzero
        ' area for every size in Soe, both alone (second size 0) and paired with any offered size
        ' in either order.
        For t = 1 To 3
            Assert.Equal(90, TorveLio.TekC(t))
            For a = 0 To TorveLio.NSoe - 1
                Assert.NotEqual(0.0, TorveLio.Get_Tek(TorveLio.Soe(a), 0, t))
                For b = 0 To TorveLio.NSoe - 1
                    Assert.NotEqual(0.0, TorveLio.Get_Tek(TorveLio.Soe(a), TorveLio.Soe(b), t))
                Next
            Next
        Next
        ' mm² per metre, sorted by area: D6 @25 first; D13+D16 alternate, 4 of each per metre.
        Assert.Equal(6, TorveLio.Tek(1, 1).K(1))
        ' Worked number: four D16 at 198.6 plus four D13 at 126.7 mm² give 4 × 325.3 = 1301.2; the
        ' last argument 2 compares to two decimal places.
        Assert.Equal(4 * (126.7 + 198.6), TorveLio.Get_Tek(16, 13, 1), 2)
        ' Group 2 is checked as 100/30 bars of 1340 mm² per metre, about 4466.67, and group 3 as
        ' five D13, 633.5.
        Assert.Equal(100 / 30 * 1340, TorveLio.Get_Tek(41, 0, 2), 2)
        Assert.Equal(5 * 126.7, TorveLio.Get_Tek(13, 0, 3), 2)
    End Sub

    <Fact>
    Public Sub Help_menu_documents_are_where_the_handlers_look()
        TestApp.Main()
        For Each name In {"操作説明", "商品概説"}
            Assert.StartsWith("%PDF", System.IO.File.ReadAllText(TorveLio.APP_PATH & "\" & name & ".pdf"))
        Next
    End Sub

    <Fact>
    Public Sub Excel_bar_list_holds_the_calculated_bars()
        Dim f = TestApp.Main()
        TestApp.EnterDesign(f)
        TestApp.Calculate(f)
        Dim file = TorveLio.APP_PATH & "\配筋一覧.xlsx"
        Assert.Equal(0, TorveLio.配筋DataExcelCreator(f.XlsxCreator1, file, TorveLio.APP_PATH & "\Haikin_Itiran_Template.xlsx"))
        ' First sheet, first case (member 2), first column: Pos(1, 1) heading, bars from Pos(1, 3)
        ' (0-based: Excel B2, B4..).
        Dim n = TorveLio.MomentVN, k2 = TorveLio.Get_K2(1, 2), cells As New List(Of String)
        Using wb As New XLWorkbook(System.IO.Path.Combine(TorveLio.APP_PATH, "配筋一覧.xlsx"))
            Dim ws = wb.Worksheet(1)
            Assert.Equal(TorveLio.M10(2), ws.Cell(2, 2).GetString())
            ' Miti counts Excel rows downward while the first index of HKK1 and HKK2 counts from
            ' the bottom, so Miti 1 reads row n + 1; each row gives two cells, main bar then
            ' second bar, and a 0 must be a blank cell.
            For Miti = 1 To n + 1
                For Each kk In {TorveLio.HKK1(n + 2 - Miti, k2, 2, 0), TorveLio.HKK2(n + 2 - Miti, k2, 2, 0)}
                    cells.Add(If(kk = 0, "", "D" & kk))
                Next
            Next
            Assert.Equal(cells, Enumerable.Range(4, cells.Count).Select(Function(r) ws.Cell(r, 2).GetString()))
        End Using
        Assert.Contains(cells, Function(s) s <> "")
    End Sub
End Class
