''' <summary>
''' Shows and edits the per-wave-height values in Hi_Item(TagNo_TeiSw) for indices 2 to 15, laid out
''' as 14 columns by 32 rows in an AEC_GRID. Load sets the window and side captions from
''' TagNo_TeiSw, builds the grid layout, then fills it from Hi_Item. Set_Grid_各波高 and Get_Grid_各波高
''' share one fixed row map, where column c holds entry c + 2. OK copies the grid back into Hi_Item
''' before closing, while Button2 closes without writing. Load reads TagNo_TeiSw, so the caller must
''' set it before the form loads.
''' </summary>
Public Class frm疲労各波高
    ''' <summary>
    ''' This selects both the caption set and the Hi_Item element that is read and written; any
    ''' nonzero value gets the 堤頭 captions.
    ''' </summary>
    Public TagNo_TeiSw As Integer '0:標準方向 1:堤頭方向
    ''' <summary>
    ''' Raised while Make_Grid_各波高 builds the layout and lowered when it finishes.
    ''' </summary>
    Dim mb_GridSetSw As Boolean = False

    Private Sub frm疲労各波高_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TagNo_TeiSw = 0 Then
            Me.Text = "最大波高除く各波高詳細 - 標準方向"
            Me.Lbl山底外.Text = "港外側(kN/m2)"
            Me.Lbl山底内.Text = "港内側(kN/m2)"
            Me.Lbl谷底外.Text = "港外側(kN/m2)"
            Me.Lbl谷底内.Text = "港内側(kN/m2)"
            Me.LblYGai.Text = "港外側"
            Me.LblYNai.Text = "港内側"
            Me.LblTGai.Text = "港外側"
            Me.LblTNai.Text = "港内側"
            Me.Lbl注釈揚圧力.Text = "※揚圧力－港内側を考慮する場合は【外力】－【揚圧力】－「揚圧力の形状」オプションの「揚圧力を台形荷重で考慮する」にチェックを付けてください！"
        Else
            Me.Text = "最大波高除く各波高詳細 - 堤頭方向"
            Me.Lbl山底外.Text = "堤頭側(kN/m2)"
            Me.Lbl山底内.Text = "堤幹側(kN/m2)"
            Me.Lbl谷底外.Text = "堤頭側(kN/m2)"
            Me.Lbl谷底内.Text = "堤幹側(kN/m2)"
            Me.LblYGai.Text = "堤頭側"
            Me.LblYNai.Text = "堤幹側"
            Me.LblTGai.Text = "堤頭側"
            Me.LblTNai.Text = "堤幹側"
            Me.Lbl注釈揚圧力.Text = "※揚圧力－堤幹側を考慮する場合は【外力】－【揚圧力】－「揚圧力の形状」オプションの「揚圧力を台形荷重で考慮する」にチェックを付けてください！"
        End If
        ' The layout must be built first, because Set_Grid_各波高 addresses rows 0–31 and columns
        ' 0–13 directly.
        Call Make_Grid_各波高(Me.AeC_GRIDHirou)
        Call Set_Grid_各波高(Me.AeC_GRIDHirou, Me.TagNo_TeiSw)
    End Sub

    Public Sub Make_Grid_各波高(ByVal Grid As AEC_GRID)
        mb_GridSetSw = True
        Grid.Set_GridofRowCount_TxtAll(14)
        ' There are 14 columns for wave indices 2..15 (column = ii - 2) and 32 rows, one per
        ' Select Case branch in Get and Set.
        Grid.ColumnCount = 14
        Grid.RowCount = 32

        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = 40
        Grid.RowHeadersVisible = False

        Dim LineW As Single = 1
        Dim LineH As Single = 1
        For Rowc As Integer = 0 To Grid.RowCount - 1
            Grid.Rows(Rowc).Height = 18
        Next
        For Colc As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(Colc).Width = 59
        Next

        ' Column 0 and row 0 stand for every column and row because all were just sized alike:
        ' width 1 + 59*14 = 827, plus 2 gives 829; height 1 + 18*32 = 577, plus 2 gives 579.
        LineW = LineW + Grid.Columns(0).Width * Grid.ColumnCount
        LineH = LineH + Grid.Rows(0).Height * Grid.RowCount

        Grid.Width = LineW + 2
        Grid.Height = LineH + 2

        For Colc As Integer = 0 To Grid.ColumnCount - 1
            ' The same "#0.000" pattern goes on every column, matching the three-decimal text that
            ' Set_Grid_各波高 writes.
            Call Grid.Set_KetaMoji(Colc, "#0.000", True)
        Next

        Grid.StandardTab = True

        ' Cell (0,0) is made current and then unselected so the grid opens with nothing
        ' highlighted.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        mb_GridSetSw = False
    End Sub

    ''' <summary>
    ''' Each cell is parsed with Val and passed through funMarume with 0.001 and 0 before it is
    ''' stored in Hi_Item(TeiSw) at index ii = column + 2.
    ''' </summary>
    Public Sub Get_Grid_各波高(ByVal Grid As AEC_GRID, ByVal TeiSw As Integer)
        Dim YSaki As Double
        Dim YNaka As Double
        For ii As Integer = 2 To 15
            ' Rows are visited in order within each column, so rows 24–25 and 29–30 are already
            ' held in locals when rows 26 and 31 are reached.
            For row As Integer = 0 To 31
                Select Case row
                    Case 0
                        Hi_Item(TeiSw).Kn(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 1
                        Hi_Item(TeiSw).Hmax(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    ' Even rows 2..20 map to Iti index row/2 - 1, so row 2 goes to 0 and row 20
                    ' goes to 9.
                    Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20
                        If CStr(Grid.Rows(row).Cells(ii - 2).Value) <> "" Then
                            Hi_Item(TeiSw).YHa(ii).Iti((row / 2) - 1) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                        Else
                            ' A blank position is stored as -999, which Set_Grid_各波高 turns back
                            ' into a blank cell through its < -990 test.
                            Hi_Item(TeiSw).YHa(ii).Iti((row / 2) - 1) = -999
                        End If
                    ' Odd rows 3..21 map to P index (row-1)/2 - 1, so row 3 goes to 0 and row 21
                    ' goes to 9; a blank cell here is stored as 0, because Val returns 0.
                    Case 3, 5, 7, 9, 11, 13, 15, 17, 19, 21
                        Hi_Item(TeiSw).YHa(ii).P((row - 1) / 2 - 1) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 22
                        Hi_Item(TeiSw).YYo(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 23
                        Hi_Item(TeiSw).YYo2(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 24
                        YSaki = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 25
                        YNaka = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 26
                        Hi_Item(TeiSw).YHHaba(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                        ' The larger value of rows 24 and 25 is kept as Max and the smaller as
                        ' Min. Muki records which row held the larger one: 1 for row 25, and 2
                        ' otherwise, including when they are equal. For example, 5 and 8 store Max
                        ' 8, Min 5, Muki 1.
                        If YNaka > YSaki Then
                            Hi_Item(TeiSw).YHMax(ii) = YNaka
                            Hi_Item(TeiSw).YHMin(ii) = YSaki
                            Hi_Item(TeiSw).YHMuki(ii) = 1
                        Else
                            Hi_Item(TeiSw).YHMax(ii) = YSaki
                            Hi_Item(TeiSw).YHMin(ii) = YNaka
                            Hi_Item(TeiSw).YHMuki(ii) = 2
                        End If
                    Case 27
                        Hi_Item(TeiSw).TYo(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 28
                        Hi_Item(TeiSw).TYo2(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 29
                        ' Rows 29 and 30 reuse the same two locals for the T group, and row 31
                        ' sorts them the same way.
                        YSaki = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 30
                        YNaka = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                    Case 31
                        Hi_Item(TeiSw).THHaba(ii) = funMarume(Val(Grid.Rows(row).Cells(ii - 2).Value), 0.001, 0)
                        If YNaka > YSaki Then
                            Hi_Item(TeiSw).THMax(ii) = YNaka
                            Hi_Item(TeiSw).THMin(ii) = YSaki
                            Hi_Item(TeiSw).THMuki(ii) = 1
                        Else
                            Hi_Item(TeiSw).THMax(ii) = YSaki
                            Hi_Item(TeiSw).THMin(ii) = YNaka
                            Hi_Item(TeiSw).THMuki(ii) = 2
                        End If
                End Select
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes Hi_Item(TeiSw) into the grid as three-decimal text using the same row map that
    ''' Get_Grid_各波高 reads.
    ''' </summary>
    Public Sub Set_Grid_各波高(ByVal Grid As AEC_GRID, ByVal TeiSw As Integer)
        Dim Min As Double
        Dim Max As Double
        For ii As Integer = 2 To 15
            ' Muki undoes the sorting done in Get: Muki 1 puts Min in row 24 and Max in row 25,
            ' and Muki 2 swaps them. Either way each row gets back the value the user typed there;
            ' with Max 8, Min 5 and Muki 1, row 24 shows 5 and row 25 shows 8.
            If Hi_Item(TeiSw).YHMuki(ii) = 1 Then
                Min = Hi_Item(TeiSw).YHMin(ii)
                Max = Hi_Item(TeiSw).YHMax(ii)
            Else
                Min = Hi_Item(TeiSw).YHMax(ii)
                Max = Hi_Item(TeiSw).YHMin(ii)
            End If

            Dim THMax As Double
            Dim THMin As Double
            If Hi_Item(TeiSw).THMuki(ii) = 1 Then
                THMin = Hi_Item(TeiSw).THMin(ii)
                THMax = Hi_Item(TeiSw).THMax(ii)
            Else
                THMin = Hi_Item(TeiSw).THMax(ii)
                THMax = Hi_Item(TeiSw).THMin(ii)
            End If

            Dim bGyoSet As Integer = 1
            ' When YHHaba is below 0.001, the whole column is left blank, including rows 0 and 1.
            If Hi_Item(TeiSw).YHHaba(ii) < 0.001 Then bGyoSet = 0

            For row As Integer = 0 To 31
                If bGyoSet = 0 Then
                    Grid.Rows(row).Cells(ii - 2).Value = ""
                Else
                    Select Case row
                        Case 0
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).Kn(ii), "0.000")
                        Case 1
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).Hmax(ii), "0.000")
                        Case 2, 4, 6, 8, 10, 12, 14, 16, 18, 20
                            ' The -999 marker stored by Get for a blank position shows as an empty
                            ' cell.
                            If Hi_Item(TeiSw).YHa(ii).Iti((row / 2) - 1) < -990 Then
                                Grid.Rows(row).Cells(ii - 2).Value = ""
                            Else
                                Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).YHa(ii).Iti((row / 2) - 1), "0.000")
                            End If
                        Case 3, 5, 7, 9, 11, 13, 15, 17, 19, 21
                            ' The pressure cell is blanked when its position cell in the row above
                            ' is blank; that row was written earlier in the same pass.
                            If (Grid.Rows(row - 1).Cells(ii - 2).Value = "") Then
                                Grid.Rows(row).Cells(ii - 2).Value = ""
                            Else
                                Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).YHa(ii).P((row - 1) / 2 - 1), "0.000")
                            End If
                        Case 22
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).YYo(ii), "0.000")
                        Case 23
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).YYo2(ii), "0.000")
                        Case 24
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Min, "0.000")
                        Case 25
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Max, "0.000")
                        Case 26
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).YHHaba(ii), "0.000")
                        Case 27
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).TYo(ii), "0.000")
                        Case 28
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).TYo2(ii), "0.000")
                        Case 29
                            Grid.Rows(row).Cells(ii - 2).Value = Format(THMin, "0.000")
                        Case 30
                            Grid.Rows(row).Cells(ii - 2).Value = Format(THMax, "0.000")
                        Case 31
                            Grid.Rows(row).Cells(ii - 2).Value = Format(Hi_Item(TeiSw).THHaba(ii), "0.000")
                    End Select
                End If
            Next
        Next
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Edits reach Hi_Item only through this button.
        Call Get_Grid_各波高(Me.AeC_GRIDHirou, Me.TagNo_TeiSw)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closes without calling Get_Grid_各波高, so any grid edits are dropped.
        Me.Close()
    End Sub
End Class
