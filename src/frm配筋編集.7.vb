' Handles the mouse on a grid of 45 labels, lblT0 to lblT48, for picking and filling main-bar
' sizes; each label's number is column (0 to 8) plus ten times row (0 to 4). Single clicks on the
' column headers LblLeft*, the row headers LblUp* or LblAll turn the previous selection back to
' white, paint the new one pale green and record it in lb1_no. In lb1_no, 0–48 means one cell,
' 50–54 a row, 60–68 a column and 70 the whole grid. Double clicks write the size built by the
' radio and check handlers (t_kin1 & t_kin2) into every cell of that column, row or grid. They
' also update the STA flags, run the checks that match 設計Sw and colour each label through
' Return_KSw and Lbl_KSw.
Partial Public Class frm配筋編集
    Inherits System.Windows.Forms.Form

#Region " 主筋の径（Radio選択）を横方向一括配筋（Click詰め）処理 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径（Radio選択）を横方向一括配筋時（Click詰め）時
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　- (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub Lbl横方向一括_Click(sender As Object, e As EventArgs) Handles LblLeft0.Click, LblLeft1.Click, LblLeft2.Click, _
    LblLeft3.Click, LblLeft4.Click, LblLeft5.Click, LblLeft6.Click, LblLeft7.Click, LblLeft8.Click


        ' Column-header click. The reset below must read the old lb1_no before it is overwritten,
        ' because each encoding range un-highlights a different set of labels.
        Dim i As Integer
        Dim j As Integer
        Dim LblName As String

        '前回選択された領域を初期値に戻す
        Select Case lb1_no
            'かぶりから変えるとき
            Case 0 To 48
                ' A single-cell selection stores the label number itself, e.g. lb1_no 23 resets
                ' lblT23.
                LblName = "lblT" & lb1_no.ToString
                GroupBox編集領域No.Controls(LblName).BackColor = Color.White

                '上段主筋（連続）
            Case 50 To 54
                For i = 0 To 8
                    ' Row selection: lb1_no 52 gives row 2, so i = 0..8 resets lblT20 to lblT28.
                    LblName = "lblT" & (i + (10 * (lb1_no - 50))).ToString
                    GroupBox編集領域No.Controls(LblName).BackColor = Color.White
                Next
                '下段主筋（連続）
            Case 60 To 68
                For i = 0 To 40 Step 10
                    ' Column selection: lb1_no 63 gives column 3, so this resets lblT3, lblT13,
                    ' lblT23, lblT33 and lblT43.
                    LblName = "lblT" & (i + (lb1_no - 60)).ToString
                    GroupBox編集領域No.Controls(LblName).BackColor = Color.White
                Next
                '軸筋最下ライン
            Case 70
                ' The whole-grid selection resets all 45 labels, columns 0–8 by row offsets 0–40.
                For i = 0 To 8
                    For j = 0 To 40 Step 10
                        LblName = "lblT" & (i + j).ToString
                        GroupBox編集領域No.Controls(LblName).BackColor = Color.White
                    Next
                Next
        End Select

        Dim LblName2 As String
        '今回選択した領域をUpdate
        For i = 0 To 8
            LblName2 = "LblLeft" & i.ToString
            ' The highlighted column is found by matching the sender's control Name, not its Tag.
            If sender.name = LblName2 Then
                lb1_no = (60 + i)

                For j = 0 To 40 Step 10
                    LblName = "lblT" & (i + j).ToString
                    GroupBox編集領域No.Controls(LblName).BackColor = Color.PaleGreen
                Next
            End If
        Next

        ' The stored selection finally comes from Tag and replaces the value set in the loop. Tag
        ' must hold the same column digit as the name, e.g. LblLeft4 with Tag 4 gives 64;
        ' otherwise the green cells and lb1_no disagree.
        lb1_no = 60 + sender.tag

    End Sub
#End Region

#Region " 主筋の径（Radio選択）を横方向一括配筋時（DoubleClick Scroll）時 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径（Radio選択）を横方向一括配筋時（DoubleClick Scroll）時イベント
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　　　    - (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub Lbl横方向一括配筋_DoubleClick(sender As Object, e As EventArgs) Handles LblLeft0.DoubleClick, LblLeft1.DoubleClick, LblLeft2.DoubleClick, _
    LblLeft3.DoubleClick, LblLeft4.DoubleClick, LblLeft5.DoubleClick, LblLeft6.DoubleClick, LblLeft7.DoubleClick, LblLeft8.DoubleClick
        ' Column-header double click: fills all five rows of the column given by the sender's Tag
        ' with the current size, then re-checks each cell.
        Dim Ksw As Integer


        For i As Integer = 0 To 4
            Dim LR1 As Integer = sender.tag
            Dim UD1 As Integer = i

            ' The label number is row*10 + column, e.g. Tag 3 with i = 2 gives lblT23. The arrays
            ' below use 1-based indexes LR1+1 (1..9) and UD1+1 (1..5).
            Dim LblName As String = "lblT" & (i * 10 + sender.tag)

            With CType(GroupBox編集領域No.Controls(LblName), Label)

                ' The text is the main bar plus the optional second bar, e.g. "D25-D19", or just
                ' "D25" when no second-bar box is checked.
                .Text = t_kin1 & t_kin2

                ' STA holds bit flags per cell. Or 2 sets the 2 bit (1 becomes 3), and And &H1
                ' keeps only the 1 bit (3 becomes 1). The font style mirrors which branch ran.
                If 倍Sw = 2 Then
                    STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) Or 2
                    .Font = New Font(.Font, FontStyle.Italic Or FontStyle.Bold)
                Else
                    STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) And &H1
                    .Font = New Font(.Font, FontStyle.Regular)
                End If

                If 設計Sw = 0 Then
                    ' The bar numbers are cut from the size strings: Mid("D25", 2) gives 25,
                    ' Mid("-D19", 3) gives 19, and an empty t_kin2 gives Val("") = 0.
                    Get_σ1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)

                    ' Ksw restarts at 0 for each cell. Every Return_KSw call gets the previous
                    ' Ksw, so the result of all comparisons for this cell builds up before Lbl_KSw
                    ' applies it to the label.
                    Ksw = 0
                    Ksw = Return_KSw(Ksw, gKOK(1), N7(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                    Ksw = Return_KSw(Ksw, gKOK(2), B4(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                    ' The extra σst check exists only for T_Sw 43–46, at index T_Sw-42 (1..4). It
                    ' is skipped for T_Sw 44 or 46 when the cell is not in the first column and
                    ' NukeRSw is 1.
                    If T_Sw >= 43 And T_Sw <= 46 Then
                        If Not ((T_Sw = 44 Or T_Sw = 46) And (LR1 + 1) <> 1 And NukeRSw = 1) Then
                            Ksw = Return_KSw(Ksw, gKOK(1), σst(T_Sw - 42), SikiiV)
                        End If
                    End If
                    Lbl_KSw(Ksw, CType(GroupBox編集領域No.Controls(LblName), Label))

                Else
                    ' The other design mode calls Get_Mud1 and Get_W1 for this cell before the
                    ' HNT, WWW and GiGc values at the same indexes are compared.
                    Get_Mud1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)
                    Get_W1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)

                    Ksw = 0
                    Ksw = Return_KSw(Ksw, 1, HNT(LR1 + 1, UD1 + 1, T_Sw, 1, H_Sw), SikiiV)        'Gt
                    Ksw = Return_KSw(Ksw, 1, HNT(LR1 + 1, UD1 + 1, T_Sw, 3, H_Sw), SikiiV)        'Go
                    Ksw = Return_KSw(Ksw, WL(T_Sw, H_Sw), WWW(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV) 'W
                    ' GiGc is compared against 0.4 times FCK, e.g. FCK 24 gives a limit of 9.6.
                    Ksw = Return_KSw(Ksw, 0.4 * FCK, GiGc(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                    If T_Sw >= 43 And T_Sw <= 46 Then
                        If Not ((T_Sw = 44 Or T_Sw = 46) And (LR1 + 1) <> 1 And NukeRSw = 1) Then
                            Ksw = Return_KSw(Ksw, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                        End If
                    End If
                    Lbl_KSw(Ksw, CType(GroupBox編集領域No.Controls(LblName), Label))


                    ' Adds the "*" mark after the colouring. With 米Sw 0 it reads the STA 1 bit
                    ' that the flag step above kept; with 米Sw 1 it asks Chk_米Sw1; any other value
                    ' adds no mark. Lbl注意事項2 is only ever made visible here, never hidden.
                    If 米Sw = 0 Then   '共通版参照なら
                        If (STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) And 1) = 1 Then
                            CType(GroupBox編集領域No.Controls(LblName), Label).Text = CType(GroupBox編集領域No.Controls(LblName), Label).Text & "*"
                            Lbl注意事項2.Visible = True
                        End If
                    Else               '個別版参照なら
                        If 米Sw = 1 Then
                            If Chk_米Sw1(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = 1 Then
                                CType(GroupBox編集領域No.Controls(LblName), Label).Text = CType(GroupBox編集領域No.Controls(LblName), Label).Text & "*"
                                Lbl注意事項2.Visible = True
                            End If
                        End If
                    End If
                End If

            End With
        Next
    End Sub
#End Region

#Region " 主筋の径（Radio選択）を縦方向一括配筋（Click詰め）処理 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径（Radio選択）を縦方向一括配筋（Click詰め）時
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　- (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub Lbl縦方向一括_Click(sender As Object, e As EventArgs) Handles LblUp0.Click, LblUp10.Click, LblUp20.Click, _
                                                                                LblUp30.Click, LblUp40.Click

        ' Row-header click; the same reset of the previous selection as the column handler, then
        ' one row is highlighted.
        Dim i As Integer
        Dim j As Integer
        Dim LblName As String

        '前回選択された領域を初期値に戻す
        Select Case lb1_no
            'かぶりから変えるとき
            Case 0 To 48
                LblName = "lblT" & lb1_no.ToString
                GroupBox編集領域No.Controls(LblName).BackColor = Color.White

                '上段主筋（連続）
            Case 50 To 54
                For i = 0 To 8
                    LblName = "lblT" & (i + (10 * (lb1_no - 50))).ToString
                    GroupBox編集領域No.Controls(LblName).BackColor = Color.White
                Next
                '下段主筋（連続）
            Case 60 To 68
                For i = 0 To 40 Step 10
                    LblName = "lblT" & (i + (lb1_no - 60)).ToString
                    GroupBox編集領域No.Controls(LblName).BackColor = Color.White
                Next
                '軸筋最下ライン
            Case 70
                For i = 0 To 8
                    For j = 0 To 40 Step 10
                        LblName = "lblT" & (i + j).ToString
                        GroupBox編集領域No.Controls(LblName).BackColor = Color.White
                    Next
                Next
        End Select

        Dim LblName2 As String
        '今回選択した領域をUpdate
        For i = 0 To 40 Step 10
            LblName2 = "LblUp" & i.ToString

            If sender.name = LblName2 Then
                ' The row header names carry the row offset, e.g. LblUp30 gives 50 + 30*0.1 = 53.
                lb1_no = CInt((50 + (i * 0.1)))

                For j = 0 To 8
                    ' Highlights the nine labels of that row, e.g. offset 30 gives lblT30 to
                    ' lblT38.
                    LblName = "lblT" & (i + j).ToString
                    GroupBox編集領域No.Controls(LblName).BackColor = Color.PaleGreen
                Next
            End If
        Next

        ' Tag again decides the stored value and must equal the offset in the name, e.g. Tag 30
        ' gives 53.
        lb1_no = 50 + (sender.tag * 0.1)

    End Sub
#End Region

#Region " 主筋の径（Radio選択）を縦方向一括配筋時（DoubleClick Scroll）時 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径（Radio選択）を縦方向一括配筋時（DoubleClick Scroll）時イベント
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　　　    - (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub Lbl縦方向一括_DoubleClick(sender As Object, e As EventArgs) Handles LblUp0.DoubleClick, LblUp10.DoubleClick, LblUp20.DoubleClick, _
LblUp30.DoubleClick, LblUp40.DoubleClick
        ' Row-header double click: the same fill and check steps as the column handler, applied
        ' across the nine columns of the row.
        Dim Ksw As Integer


        For i As Integer = 0 To 8
            Dim LR1 As Integer = i
            ' Tag is the row offset, so Tag 20 gives UD1 = 2 (array index 3) and labels lblT20 to
            ' lblT28.
            Dim UD1 As Integer = sender.tag / 10
            Dim LblName As String = "lblT" & (sender.tag + i)

            With CType(GroupBox編集領域No.Controls(LblName), Label)

                .Text = t_kin1 & t_kin2

                If 倍Sw = 2 Then
                    STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) Or 2
                    .Font = New Font(.Font, FontStyle.Italic Or FontStyle.Bold)
                Else
                    STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) And &H1
                    .Font = New Font(.Font, FontStyle.Regular)
                End If

                If 設計Sw = 0 Then
                    ' Same bar-number extraction as above: the digits after "D" and after "-D".
                    Get_σ1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)

                    Ksw = 0
                    Ksw = Return_KSw(Ksw, gKOK(1), N7(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                    Ksw = Return_KSw(Ksw, gKOK(2), B4(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                    If T_Sw >= 43 And T_Sw <= 46 Then
                        ' Same T_Sw 43–46 rule: skipped for 44 or 46 outside the first column when
                        ' NukeRSw is 1.
                        If Not ((T_Sw = 44 Or T_Sw = 46) And (LR1 + 1) <> 1 And NukeRSw = 1) Then
                            Ksw = Return_KSw(Ksw, gKOK(1), σst(T_Sw - 42), SikiiV)
                        End If
                    End If
                    Lbl_KSw(Ksw, CType(GroupBox編集領域No.Controls(LblName), Label))

                Else
                    ' Design-mode branch; the calls and comparisons match the column handler for
                    ' the cell (LR1+1, UD1+1).
                    Get_Mud1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)
                    Get_W1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)


                    Ksw = 0
                    Ksw = Return_KSw(Ksw, 1, HNT(LR1 + 1, UD1 + 1, T_Sw, 1, H_Sw), SikiiV)          'Gt
                    Ksw = Return_KSw(Ksw, 1, HNT(LR1 + 1, UD1 + 1, T_Sw, 3, H_Sw), SikiiV)          'Go
                    Ksw = Return_KSw(Ksw, WL(T_Sw, H_Sw), WWW(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV) 'W
                    Ksw = Return_KSw(Ksw, 0.4 * FCK, GiGc(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                    If T_Sw >= 43 And T_Sw <= 46 Then
                        If Not ((T_Sw = 44 Or T_Sw = 46) And (LR1 + 1) <> 1 And NukeRSw = 1) Then
                            Ksw = Return_KSw(Ksw, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                        End If
                    End If
                    Lbl_KSw(Ksw, CType(GroupBox編集領域No.Controls(LblName), Label))


                    If 米Sw = 0 Then   '共通版参照なら
                        ' The mark depends on the STA 1 bit, which the And &H1 and Or 2 steps
                        ' above both keep.
                        If (STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) And 1) = 1 Then
                            CType(GroupBox編集領域No.Controls(LblName), Label).Text = CType(GroupBox編集領域No.Controls(LblName), Label).Text & "*"
                            Lbl注意事項2.Visible = True
                        End If
                    Else               '個別版参照なら
                        If 米Sw = 1 Then
                            If Chk_米Sw1(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = 1 Then
                                CType(GroupBox編集領域No.Controls(LblName), Label).Text = CType(GroupBox編集領域No.Controls(LblName), Label).Text & "*"
                                Lbl注意事項2.Visible = True
                            End If
                        End If
                    End If
                End If
            End With
        Next
    End Sub

#End Region

#Region " 主筋の径（Radio選択）を一括配筋（Click詰め）処理 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径（Radio選択）を一括配筋（Click詰め）時
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　- (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub LblAll_Click(sender As Object, e As EventArgs) Handles LblAll.Click
        ' Whole-grid click. No reset of the previous selection is needed, because painting all 45
        ' labels green covers any earlier one.
        Dim j As Integer
        Dim k As Integer
        Dim LblName As String

        '全体をOK処理
        For j = 0 To 8
            For k = 0 To 40 Step 10
                LblName = "lblT" & (j + k).ToString
                GroupBox編集領域No.Controls(LblName).BackColor = Color.PaleGreen
            Next
        Next

        ' lb1_no comes straight from Tag. The whole-grid reset in the other handlers is the case
        ' lb1_no = 70.
        lb1_no = sender.tag
    End Sub
#End Region

#Region " 主筋の径（Radio選択）を一括配筋時（DoubleClick Scroll）時 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径（Radio選択）を一括配筋時（DoubleClick Scroll）時イベント
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　　　    - (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub LblAll_DoubleClick(sender As Object, e As EventArgs) Handles LblAll.DoubleClick
        ' Whole-grid double click: fills and checks all 45 cells, columns 0–8 by row offsets 0–40.
        Dim Ksw As Integer


        For i As Integer = 0 To 8
            For k As Integer = 0 To 40 Step 10
                Dim LR1 As Integer = i
                ' k steps by 10, so k/10 gives row 0..4. E.g. i = 5, k = 30 gives lblT35 at array
                ' indexes (6, 4).
                Dim UD1 As Integer = k / 10
                Dim LblName As String = "lblT" & (i + k).ToString

                With CType(GroupBox編集領域No.Controls(LblName), Label)

                    .Text = t_kin1 & t_kin2

                    If 倍Sw = 2 Then
                        STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) Or 2
                        .Font = New Font(.Font, FontStyle.Italic Or FontStyle.Bold)
                    Else
                        STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) And &H1
                        .Font = New Font(.Font, FontStyle.Regular)
                    End If

                    If 設計Sw = 0 Then
                        ' Bar sizes are parsed per cell from the same two strings, so every cell
                        ' gets the same pair.
                        Get_σ1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)

                        Ksw = 0
                        Ksw = Return_KSw(Ksw, gKOK(1), N7(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                        Ksw = Return_KSw(Ksw, gKOK(2), B4(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                        If T_Sw >= 43 And T_Sw <= 46 Then
                            ' Same exemption as the other handlers for T_Sw 44 or 46 beyond the
                            ' first column when NukeRSw is 1.
                            If Not ((T_Sw = 44 Or T_Sw = 46) And (LR1 + 1) <> 1 And NukeRSw = 1) Then
                                Ksw = Return_KSw(Ksw, gKOK(1), σst(T_Sw - 42), SikiiV)
                            End If
                        End If
                        Lbl_KSw(Ksw, CType(GroupBox編集領域No.Controls(LblName), Label))


                    Else
                        Get_Mud1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)
                        Get_W1(LR1 + 1, UD1 + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)

                        Ksw = 0
                        Ksw = Return_KSw(Ksw, 1, HNT(LR1 + 1, UD1 + 1, T_Sw, 1, H_Sw), SikiiV)        'nyuuryoku 1   
                        Ksw = Return_KSw(Ksw, 1, HNT(LR1 + 1, UD1 + 1, T_Sw, 3, H_Sw), SikiiV)        'nyuuryoku 3
                        Ksw = Return_KSw(Ksw, WL(T_Sw, H_Sw), WWW(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV) 'Kursw WL
                        ' Same 0.4 * FCK limit on GiGc as the row and column handlers.
                        Ksw = Return_KSw(Ksw, 0.4 * FCK, GiGc(LR1 + 1, UD1 + 1, T_Sw, H_Sw), SikiiV)
                        If T_Sw >= 43 And T_Sw <= 46 Then
                            If Not ((T_Sw = 44 Or T_Sw = 46) And (LR1 + 1) <> 1 And NukeRSw = 1) Then
                                Ksw = Return_KSw(Ksw, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                            End If
                        End If
                        Lbl_KSw(Ksw, CType(GroupBox編集領域No.Controls(LblName), Label))


                        If 米Sw = 0 Then   '共通版参照なら
                            ' Same "*" marking rule, driven by 米Sw 0 (STA 1 bit) or 米Sw 1
                            ' (Chk_米Sw1).
                            If (STA(LR1 + 1, UD1 + 1, T_Sw, H_Sw) And 1) = 1 Then
                                CType(GroupBox編集領域No.Controls(LblName), Label).Text = CType(GroupBox編集領域No.Controls(LblName), Label).Text & "*"
                                Lbl注意事項2.Visible = True
                            End If
                        Else               '個別版参照なら
                            If 米Sw = 1 Then
                                If Chk_米Sw1(LR1 + 1, UD1 + 1, T_Sw, H_Sw) = 1 Then
                                    CType(GroupBox編集領域No.Controls(LblName), Label).Text = CType(GroupBox編集領域No.Controls(LblName), Label).Text & "*"
                                    Lbl注意事項2.Visible = True
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        Next
    End Sub
#End Region

#Region " 主筋の径のRadio単独選択処理 "

    '***************************************************************************************************************
    '*　処理　：　主筋の径のRadio単独選択時
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　- (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub Radio主筋_Click(sender As Object, e As EventArgs) Handles RadioTS0.Click, RadioTS1.Click, RadioTS2.Click, RadioTS3.Click, RadioTS4.Click, RadioTS5.Click, RadioTS6.Click, RadioTS7.Click, RadioTS8.Click, RadioTS9.Click, RadioTS10.Click, RadioTS11.Click
        ' Sets the main-bar size from the radio's Tag, e.g. Tag 25 gives "D25". The double-click
        ' handlers depend on the one-letter "D" prefix when they read the number from character 2.
        t_kin1 = "D" + sender.tag
    End Sub
#End Region

#Region " 複鉄筋のCheck処理 "

    '***************************************************************************************************************
    '*　処理　：　複鉄筋の設定
    '*　戻り値：　なし
    '*　備考　：　使用する引数を次に示す
    '*　　　　　：　ArgSender　　- (I)イベント発生オブジェクト
    '*-------------------------------------------------------------------------------------------------------------
    '*　機能説明
    '***************************************************************************************************************
    Private Sub Check複鉄筋_Click(sender As Object, e As EventArgs) Handles CheckTF0.Click, CheckTF1.Click, CheckTF2.Click, CheckTF3.Click, CheckTF4.Click, CheckTF5.Click, _
    CheckTF6.Click, CheckTF7.Click, CheckTF8.Click, CheckTF9.Click, CheckTF10.Click, CheckTF11.Click
        ' Makes the twelve second-bar check boxes act like a single choice, then sets t_kin2 from
        ' the one clicked.
        Dim i As Integer
        Dim CheckName As String

        ' A fresh 12-element array (0..11) is built on every click, so DammyCheck holds only this
        ' click's box references.
        ReDim DammyCheck(11)


        For i = 0 To 11
            CheckName = "CheckTF" & i.ToString
            DammyCheck(i) = CType(GroupBox1.Controls(CheckName), CheckBox)

            ' Every box except the sender is unchecked, so at most one second-bar size is checked
            ' at a time.
            If sender.name <> CheckName Then
                DammyCheck(i).Checked = False
            End If
        Next

        '今回Checkした部分のTrueの時セット、Falseの部分をクリア
        If sender.checked = True Then
            ' The "-D" prefix is two characters, which is why the double-click handlers read
            ' t_kin2 from character 3. Unchecking clears it, so the text written becomes the main
            ' bar alone.
            t_kin2 = "-D" + sender.tag
        Else
            t_kin2 = ""
        End If
    End Sub

#End Region

End Class
