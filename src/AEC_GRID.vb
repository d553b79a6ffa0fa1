''' <summary>
''' 入力用グリッド(外力の波圧・他外力、疲労破壊、各波高、不等沈下、スリット柱の各画面)。
''' 数値の桁(Set_KetaMoji)は列または升目の書式として持ち、入力値はその書式の文字列で保持する。
''' </summary>
Public Class AEC_GRID
    Inherits DataGridView

    '設定されるだけで読まれない項目
    Public Property AEC_Cell_EditFlg As Boolean
    ''' <summary>
    ''' These settings are stored by the grid, but the grid's own members never read them, so
    ''' changing one has no effect here.
    ''' </summary>
    Public Property AEC_Cell_MAX_Value As Double
    Public Property AEC_Cell_MIN_Value As Double
    Public Property AEC_CellBackColorNotEdit As Color
    Public Property AEC_CellForeColorNotEdit As Color
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
    Public Property AEC_GridName As String
    Public Property AEC_Gyo_CFlg As Boolean
    Public Property AEC_Gyo_Nmax As Integer
    Public Property AEC_HelpMsgCtl As Control
    Public Property AEC_HelpMsgFlag As Boolean
    Public Property AEC_Img_Enb_Change As Short
    Public Property AEC_KeyCmdDelFlg As Boolean
    Public Property AEC_LeaveEv_Flg As Short
    Public Property AEC_ReadOnly_Flg As Boolean
    Public Property AEC_SelectCellColor_Flg As Boolean

    '基準値(Set_GridofCellEditData)から変わった升目の背景色
    Public Property AEC_CellColorCheckOn As Color
    'Enterで右の升目へ(行末は次の行の先頭へ)
    Public Property AEC_EnterFlg As Boolean
    '行見出しに行番号(値のある行だけ)
    Public Property AEC_LineNoFlag As Boolean

    ''' <summary>
    ''' EditData is the baseline that cell values are compared against. It is sized to the rows and
    ''' columns present when Set_GridofCellEditData last ran. Cells beyond those bounds are never
    ''' highlighted.
    ''' </summary>
    Private EditData(,) As String

    '行数
    Public Property AEC_RowCount As Integer
        Get
            Return RowCount
        End Get
        Set(value As Integer)
            ' Raising RowCount appends empty rows at the bottom, and lowering it drops rows from
            ' the bottom.
            If value <> RowCount Then RowCount = value
        End Set
    End Property

    '行の挿入・削除メニュー
    Public Property AEC_LineMenuFlag As Boolean
        Get
            ' The menu's presence is the flag itself, so no separate field holds it.
            Return ContextMenuStrip IsNot Nothing
        End Get
        Set(value As Boolean)
            ' Returning early here keeps an existing menu and its handlers from being replaced by
            ' a duplicate.
            If value = AEC_LineMenuFlag Then Exit Property
            If value Then
                ContextMenuStrip = New ContextMenuStrip()
                ContextMenuStrip.Items.Add("行挿入", Nothing, Sub() LineShift(1))
                ContextMenuStrip.Items.Add("行削除", Nothing, Sub() LineShift(-1))
            Else
                ContextMenuStrip = Nothing
            End If
        End Set
    End Property

    '文字列の列をn列作る
    Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
        ' Clearing the columns also discards their formats, so Set_KetaMoji must be called after
        ' this.
        Columns.Clear()
        For i As Integer = 0 To n - 1
            Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.NotSortable})
        Next
    End Sub

    '列の書式(flag=True:数値、False:文字)
    Public Sub Set_KetaMoji(ByVal col As Integer, ByVal fmt As String, ByVal flag As Boolean)
        ' An empty format turns off the number rewriting in OnCellValueChanged for this column.
        Columns(col).DefaultCellStyle.Format = If(flag, fmt, "")
    End Sub

    '升目の書式(列の書式より優先)
    Public Sub Set_KetaMoji(ByVal col As Integer, ByVal row As Integer, ByVal fmt As String, ByVal flag As Boolean)
        ' A cell's own format wins over the column's because OnCellValueChanged reads the merged
        ' InheritedStyle.
        Rows(row).Cells(col).Style.Format = If(flag, fmt, "")
    End Sub

    '選択した升目の色
    Public Sub Set_CellColorSelected(ByVal back As Color, ByVal fore As Color)
        DefaultCellStyle.SelectionBackColor = back
        DefaultCellStyle.SelectionForeColor = fore
    End Sub

    '今の値を編集の基準にする
    Public Sub Set_GridofCellEditData()
        ReDim EditData(RowCount - 1, ColumnCount - 1)
        For r As Integer = 0 To RowCount - 1
            For c As Integer = 0 To ColumnCount - 1
                ' VB's string comparison treats Nothing and "" as equal, so an empty cell matches
                ' an empty baseline.
                EditData(r, c) = CStr(Rows(r).Cells(c).Value)
                Rows(r).Cells(c).Style.BackColor = Color.Empty
            Next
        Next
    End Sub

    Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellValueChanged(e)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        Dim s As String = CStr(cell.Value)
        Dim fmt As String = cell.InheritedStyle.Format
        '数値の升目は書式どおりの文字列にする(空欄は空欄のまま)
        If fmt <> "" AndAlso Trim(s) <> "" AndAlso s <> Format(Val(s), fmt) Then
            cell.Value = Format(Val(s), fmt)
            Exit Sub
        End If
        If AEC_LineNoFlag Then
            Dim used As Boolean = False
            For Each c As DataGridViewCell In Rows(e.RowIndex).Cells
                If Trim(CStr(c.Value)) <> "" Then used = True
            Next
            ' The header shows row index 0 as "1". It is cleared once every cell in the row is
            ' blank.
            Rows(e.RowIndex).HeaderCell.Value = If(used, CStr(e.RowIndex + 1), "")
        End If
        ' The bounds check skips rows and columns added after the baseline was taken.
        If EditData IsNot Nothing AndAlso e.RowIndex <= EditData.GetUpperBound(0) AndAlso e.ColumnIndex <= EditData.GetUpperBound(1) Then
            cell.Style.BackColor = If(s <> EditData(e.RowIndex, e.ColumnIndex), AEC_CellColorCheckOn, Color.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Enter can reach the grid by either of these two routes, so both of them hand it to
    ''' EnterNext.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If AEC_EnterFlg AndAlso keyData = Keys.Enter AndAlso EnterNext() Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If AEC_EnterFlg AndAlso e.KeyData = Keys.Enter AndAlso EnterNext() Then Return True
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    Private Function EnterNext() As Boolean
        If CurrentCell Is Nothing Then Return False
        ' EndEdit commits the typed text first, so it is formatted and compared before the current
        ' cell moves.
        EndEdit()
        Dim c As Integer = CurrentCell.ColumnIndex + 1
        Dim r As Integer = CurrentCell.RowIndex
        ' For example, with 3 columns, leaving column 2 of row 4 moves to column 0 of row 5. On
        ' the last row the cell stays put, yet Enter is still consumed.
        If c >= ColumnCount Then c = 0 : r += 1
        If r < RowCount Then CurrentCell = Rows(r).Cells(c)
        Return True
    End Function

    '今の行から下を1行ずらす(1:空行を挿入、-1:今の行を削除)
    Private Sub LineShift(ByVal d As Integer)
        If CurrentCell Is Nothing Then Exit Sub
        EndEdit()
        Dim cur As Integer = CurrentCell.RowIndex
        For c As Integer = 0 To ColumnCount - 1
            If d > 0 Then
                ' Copying runs from the bottom up so each row is read before it is overwritten.
                ' The bottom row's old values are lost, and the row count never changes.
                For r As Integer = RowCount - 1 To cur + 1 Step -1
                    Rows(r).Cells(c).Value = Rows(r - 1).Cells(c).Value
                Next
                Rows(cur).Cells(c).Value = ""
            Else
                ' Copying runs from the top down, and the freed last row is blanked. Each
                ' assignment goes through OnCellValueChanged, so headers and highlights follow.
                For r As Integer = cur To RowCount - 2
                    Rows(r).Cells(c).Value = Rows(r + 1).Cells(c).Value
                Next
                Rows(RowCount - 1).Cells(c).Value = ""
            End If
        Next
    End Sub
End Class
