' PLACEHOLDER (scaffolding only): replaced by issue 3 (AEC_GRID).
Public Class AEC_GRID
    Inherits DataGridView
    Public Property AEC_Cell_EditFlg As Boolean
    Public Property AEC_Cell_MAX_Value As Double
    Public Property AEC_Cell_MIN_Value As Double
    Public Property AEC_CellBackColorNotEdit As Color
    Public Property AEC_CellColorCheckOn As Color
    Public Property AEC_CellForeColorNotEdit As Color
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
    Public Property AEC_EnterFlg As Boolean
    Public Property AEC_GridName As String
    Public Property AEC_Gyo_CFlg As Boolean
    Public Property AEC_Gyo_Nmax As Integer
    Public Property AEC_HelpMsgCtl As Control
    Public Property AEC_HelpMsgFlag As Boolean
    Public Property AEC_Img_Enb_Change As Short
    Public Property AEC_KeyCmdDelFlg As Boolean
    Public Property AEC_LeaveEv_Flg As Short
    Public Property AEC_LineMenuFlag As Boolean
    Public Property AEC_LineNoFlag As Boolean
    Public Property AEC_ReadOnly_Flg As Boolean
    Public Property AEC_RowCount As Integer
    Public Property AEC_SelectCellColor_Flg As Boolean
    Public Sub Set_GridofRowCount_TxtAll(n As Integer)
    End Sub
    Public Sub Set_KetaMoji(col As Integer, fmt As String, flag As Boolean)
    End Sub
    Public Sub Set_KetaMoji(col As Integer, row As Integer, fmt As String, flag As Boolean)
    End Sub
    Public Sub Set_CellColorSelected(back As Color, fore As Color)
    End Sub
    Public Sub Set_GridofCellEditData()
    End Sub
End Class
