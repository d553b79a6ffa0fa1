' Part of the main form: it computes a stacked height from rounded text-box values, handles
' buttons that relabel wall names, set the check threshold, open the rebar editor and export CSV
' or Excel files, and keeps several pressure grids in step with stored records. Radio-button
' handlers share one grid per record family. Each first saves the grid into the record its
' Old…TagNo field points at, then loads the newly chosen record and moves that field. Option
' Strict Off lets the late-bound sender.name, sender.tag and sender.checked calls compile.
Option Strict Off
Option Explicit On

Imports AEC_EXCEL
Imports ND_LIB

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums one cross-section height. Sw picks the text boxes read: 0 uses the txtKou/TxtRSzA set
    ''' plus DH from GetF(1); 1 and any other value use TxtSoku with txtKaku or txtKakuY and DH = 0.
    ''' Every input is rounded to 0.001 first. The result is DH + Kou + a run of Rsz entries + N
    ''' layer heights, rounded again.
    ''' </summary>
    Public Function GetKaku(ByVal N As Integer, ByVal USFlg As Integer, ByVal Sw As Integer) As Double
        Dim i As Integer
        Dim Kou As Double = 0 '幅
        Dim Kaku As Double = 0  '高さ
        Dim KouY As Double = 0
        ' Nine slots (0 to 8), but only 0 to 7 are ever filled here, so any summed index of 8 adds
        ' 0. An index above 8 throws.
        Dim Rsz(8) As Double
        Dim DH As Double

        If Sw = 0 Then
            Kou = Marume.funMarume(Val(txtKou.Text), 0.001, 0)
            Kaku = Marume.funMarume(Val(txtKaku.Text), 0.001, 0)
            KouY = Marume.funMarume(Val(txtKouY.Text), 0.001, 0)
            ' For Sw = 0 the boxes go in reverse: TxtRSzA1 lands in Rsz(7) and TxtRSzA8 in Rsz(0),
            ' so the range below counts back from the top.
            Rsz(7) = Marume.funMarume(Val(TxtRSzA1.Text), 0.001, 0)
            Rsz(6) = Marume.funMarume(Val(TxtRSzA2.Text), 0.001, 0)
            Rsz(5) = Marume.funMarume(Val(TxtRSzA3.Text), 0.001, 0)
            Rsz(4) = Marume.funMarume(Val(TxtRSzA4.Text), 0.001, 0)
            Rsz(3) = Marume.funMarume(Val(TxtRSzA5.Text), 0.001, 0)
            Rsz(2) = Marume.funMarume(Val(TxtRSzA6.Text), 0.001, 0)
            Rsz(1) = Marume.funMarume(Val(TxtRSzA7.Text), 0.001, 0)
            Rsz(0) = Marume.funMarume(Val(TxtRSzA8.Text), 0.001, 0)
            DH = GetF(1)
        ElseIf Sw = 1 Then
            Kou = Marume.funMarume(Val(TxtSoku.Text), 0.001, 0)
            Kaku = Marume.funMarume(Val(txtKaku.Text), 0.001, 0)
            Rsz(0) = Marume.funMarume(Val(TxtRSz11.Text), 0.001, 0)
            Rsz(1) = Marume.funMarume(Val(TxtRSz12.Text), 0.001, 0)
            Rsz(2) = Marume.funMarume(Val(TxtRSz13.Text), 0.001, 0)
            Rsz(3) = Marume.funMarume(Val(TxtRSz14.Text), 0.001, 0)
            Rsz(4) = Marume.funMarume(Val(TxtRSz15.Text), 0.001, 0)
            Rsz(5) = Marume.funMarume(Val(TxtRSz16.Text), 0.001, 0)
            Rsz(6) = Marume.funMarume(Val(TxtRSz17.Text), 0.001, 0)
            Rsz(7) = Marume.funMarume(Val(TxtRSz18.Text), 0.001, 0)
            DH = 0.0#
        Else
            Kou = Marume.funMarume(Val(TxtSoku.Text), 0.001, 0)
            Kaku = Marume.funMarume(Val(txtKakuY.Text), 0.001, 0)
            Rsz(0) = Marume.funMarume(Val(TxtRSz1Y1.Text), 0.001, 0)
            Rsz(1) = Marume.funMarume(Val(TxtRSz1Y2.Text), 0.001, 0)
            Rsz(2) = Marume.funMarume(Val(TxtRSz1Y3.Text), 0.001, 0)
            Rsz(3) = Marume.funMarume(Val(TxtRSz1Y4.Text), 0.001, 0)
            Rsz(4) = Marume.funMarume(Val(TxtRSz1Y5.Text), 0.001, 0)
            Rsz(5) = Marume.funMarume(Val(TxtRSz1Y6.Text), 0.001, 0)
            Rsz(6) = Marume.funMarume(Val(TxtRSz1Y7.Text), 0.001, 0)
            Rsz(7) = Marume.funMarume(Val(TxtRSz1Y8.Text), 0.001, 0)

            DH = 0.0#
        End If

        Dim y1 As Integer
        Dim y2 As Integer
        If USFlg = 0 Then
            y1 = 0
        Else
            y1 = N - 1
        End If
        ' The Sw branch sets y1 in both cases, so the range depends only on Sw, N and USFlg.
        ' Example Sw = 0, GetRNumA() = 3, N = 2: y1 = 5 and y2 = 7, summing TxtRSzA3 to TxtRSzA1.
        ' With USFlg = 1, y2 becomes 6.
        If Sw = 0 Then
            y1 = 8 - GetRNumA()
            y2 = y1 + N
        Else
            y1 = 0
            y2 = N
        End If
        ' USFlg = 1 drops the last slot. Example Sw = 1, N = 3: USFlg 0 sums Rsz(0..3), while
        ' USFlg 1 sums Rsz(0..2).
        If USFlg = 1 Then y2 = y2 - 1


        Dim SUMrszx As Double = 0
        For i = y1 To y2
            SUMrszx = SUMrszx + Rsz(i)
        Next
        ' VB's And does not short-circuit, so GetKtype() is called even when Sw is not 0.
        If Sw = 0 And (GetKtype() = 1 Or GetKtype() = 4) Then
            Dim YYa As Integer = 0, YYb As Integer = N
            ' When N reaches RNumA - 1 and that value is at least 1, one layer uses KouY and N - 1
            ' layers use Kaku. Example RNumA = 3, N = 2: KouY*1 + Kaku*1. Otherwise YYa stays 0
            ' and all N layers use Kaku.
            If N >= Hensu寸法潮位.RNumA - 1 And Hensu寸法潮位.RNumA - 1 >= 1 Then
                YYa = 1
                YYb = N - 1
            End If
            SUMrszx = DH + Kou + SUMrszx + KouY * YYa + Kaku * YYb
        Else
            SUMrszx = DH + Kou + SUMrszx + Kaku * N
        End If
        GetKaku = Marume.funMarume(SUMrszx, 0.001, 0)

    End Function


    ''' <summary>
    ''' Fills the nine wall-name boxes with one of three label sets, chosen by comparing the clicked
    ''' control's Name. BtnBo gives the 海側/陸側 set, BtnKeOld the 港外側/港内側 set, and BtnKe (the Else
    ''' branch) the 側壁/前壁/後壁 set.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKeOld.Click, BtnBo.Click, BtnKe.Click
        If sender.name = BtnBo.Name Then
            txtSName0.Text = "法線直角方向側壁"
            txtSName1.Text = "法線平行方向側壁海側"
            txtSName2.Text = "法線平行方向側壁陸側"
            txtSName3.Text = "法線直角方向側壁"
            txtSName4.Text = "海側"
            txtSName5.Text = "陸側"
            txtSName6.Text = "堤頭側"
            txtSName7.Text = "堤幹側"
            txtSName8.Text = "法線平行方向側壁"
        ElseIf sender.name = BtnKeOld.Name Then
            txtSName0.Text = "法線直角方向側壁"
            txtSName1.Text = "法線平行方向側壁港外側"
            txtSName2.Text = "法線平行方向側壁港内側"
            txtSName3.Text = "法線直角方向側壁"
            txtSName4.Text = "港外側"
            txtSName5.Text = "港内側"
            txtSName6.Text = "堤頭側"
            txtSName7.Text = "堤幹側"
            txtSName8.Text = "法線平行方向側壁"
        Else
            txtSName0.Text = "側壁"
            txtSName1.Text = "前壁"
            txtSName2.Text = "後壁"
            txtSName3.Text = "側壁"
            txtSName4.Text = "海側"
            txtSName5.Text = "陸側"
            txtSName6.Text = "堤頭側"
            txtSName7.Text = "堤幹側"
            txtSName8.Text = "前後壁"
        End If

    End Sub

    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        ' The box holds a percentage, stored as a fraction and clamped. Example "5" gives 0.05,
        ' "0.5" gives 0.005 which drops to 0, and "150" gives 1.
        Hensu.SikiiV = Val(txtしきい値.Text) / 100
        If Hensu.SikiiV < 0.01 Then
            Hensu.SikiiV = 0
        ElseIf Hensu.SikiiV >= 1 Then
            Hensu.SikiiV = 1
        End If
        ' Re-runs the member check after the new threshold is in place.
        MdlEtc.CheckBuzaiAll()
    End Sub

    Private Sub Button部材_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTS0.Click, _
    ButtonTS1.Click, ButtonTS2.Click, ButtonTS3.Click, ButtonTS4.Click, ButtonTS5.Click, ButtonTS6.Click, ButtonTS7.Click, _
    ButtonTS8.Click, ButtonTS9.Click, ButtonTS10.Click, ButtonTS11.Click, ButtonTS12.Click, ButtonTS13.Click, ButtonTS14.Click, _
    ButtonTS15.Click, ButtonTS16.Click, ButtonTS17.Click, ButtonTS18.Click, ButtonTS19.Click, ButtonTS20.Click, _
    ButtonTS21.Click, ButtonTS22.Click, ButtonTS23.Click, ButtonTS24.Click, ButtonTS25.Click, ButtonTS26.Click, _
    ButtonTS27.Click, ButtonTS28.Click, ButtonTS29.Click, ButtonTS30.Click, ButtonTS31.Click, ButtonTS32.Click, _
    ButtonTS43.Click, ButtonTS44.Click, ButtonTS45.Click, ButtonTS46.Click, ButtonTS51.Click, ButtonTS52.Click, _
    ButtonTS53.Click, ButtonTS54.Click, ButtonTS55.Click, ButtonTS56.Click, ButtonTS57.Click, ButtonTS58.Click, _
    ButtonTS59.Click, ButtonTS60.Click, ButtonTS61.Click, ButtonTS62.Click, ButtonTS63.Click, ButtonTS64.Click, _
    ButtonTS65.Click, ButtonTS66.Click, ButtonTS67.Click, ButtonTS68.Click, ButtonTS69.Click, ButtonTS70.Click, _
    ButtonTS71.Click, ButtonTS72.Click, ButtonTS73.Click, ButtonTS74.Click, ButtonTS75.Click, ButtonTS76.Click, _
    ButtonTS77.Click, ButtonTS78.Click, ButtonTS79.Click, ButtonTS80.Click, ButtonTS81.Click, ButtonTS82.Click, _
    ButtonTS91.Click, ButtonTS92.Click, ButtonTS93.Click, ButtonTS94.Click, ButtonTS95.Click, ButtonTS96.Click, _
    ButtonTS97.Click, ButtonTS98.Click, ButtonTS99.Click, ButtonTS100.Click, ButtonTS101.Click, ButtonTS102.Click, _
    ButtonTS103.Click, ButtonTS104.Click, ButtonTS105.Click, ButtonTS106.Click, ButtonTS107.Click, ButtonTS108.Click, _
    ButtonTS109.Click, ButtonTS110.Click, ButtonTS111.Click, ButtonTS112.Click, ButtonTS113.Click, ButtonTS114.Click, _
    ButtonTS115.Click, ButtonTS116.Click, ButtonTS117.Click, ButtonTS118.Click, ButtonTS119.Click, ButtonTS120.Click, _
    ButtonTS121.Click, ButtonTS122.Click
        ' Same percentage-to-fraction clamp as Button49_Click, so the editor opened below sees the
        ' current threshold.
        Hensu.SikiiV = Val(txtしきい値.Text) / 100
        If Hensu.SikiiV < 0.01 Then
            Hensu.SikiiV = 0
        ElseIf Hensu.SikiiV >= 1 Then
            Hensu.SikiiV = 1
        End If

        Dim H_Sw As Integer
        H_Sw = 0

        ' Default mode 1 is kept for tag 0 and for any tag no Case lists, such as 33 to 42 or 47
        ' to 50.
        HensuForm.N_SW = 1

        ' The Tag is converted to Integer implicitly, so each listed button's Tag must hold a
        ' whole number.
        Dim T_Sw As Integer = sender.tag
        Select Case T_Sw
            Case 0
            ' Mode follows the count RNumA: 1 gives 1, 2 gives 2, above 2 gives 3. A count of 0 or
            ' less keeps the 3 set first.
            Case 1, 2, 5, 6, 25, 26, 29, 30
                HensuForm.N_SW = 3
                If Hensu寸法潮位.RNumA = 1 Then
                    HensuForm.N_SW = 1 '引抜き
                ElseIf Hensu寸法潮位.RNumA = 2 Then
                    HensuForm.N_SW = 2 '曲げ
                ElseIf Hensu寸法潮位.RNumA > 2 Then
                    HensuForm.N_SW = 3
                End If
            ' Same mapping as above but driven by RNum1.
            Case 9, 10, 13, 14, 17, 18, 21, 22
                HensuForm.N_SW = 3
                If Hensu寸法潮位.RNum1 = 1 Then
                    HensuForm.N_SW = 1 '引抜き
                ElseIf Hensu寸法潮位.RNum1 = 2 Then
                    HensuForm.N_SW = 2 '曲げ
                ElseIf Hensu寸法潮位.RNum1 > 2 Then
                    HensuForm.N_SW = 3
                End If
            Case 3, 4, 7, 8, 11, 12, 15, 16, 19, 20, 23, 24, 27, 28, 31, 32
                HensuForm.N_SW = 0
            Case 51 To 122 '＊＊继手＊＊
                H_Sw = 0
                ' Tags 91 to 122 fold onto 51 to 82 with H_Sw = 1. For example tag 95 opens the
                ' editor as T_Sw 55 with H_Sw 1.
                If T_Sw >= 91 Then
                    T_Sw = T_Sw - 40
                    H_Sw = 1
                End If
                HensuForm.N_SW = 0 '押
            Case 43 To 46
                HensuForm.N_SW = 0 '押
        End Select

        ' Called before the editor opens.
        ComEtc.TitleSet()


        ' Shown modally; Using disposes the editor after it closes, so its fields must be read
        ' before End Using if ever needed here.
        Using newFrm As New frm配筋編集()
            newFrm.H_Sw = H_Sw
            newFrm.T_Sw = T_Sw
            newFrm.StartPosition = FormStartPosition.CenterScreen
            newFrm.ShowDialog(Me)
        End Using

    End Sub
    Private Sub 配筋一括CSV出力Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCSV側壁水平内側.Click, BtnCSV側壁鉛直内側.Click, BtnCSV側壁鉛直外側.Click, BtnCSV側壁水平外側.Click, BtnCSV底版法直上側.Click, BtnCSV底版法直下側.Click, BtnCSV底版堤頭側法平上側.Click, BtnCSV底版堤頭側法平下側.Click
        ' Fixed file name in APP_PATH, overwritten on every click. The button's Tag selects which
        ' rebar set 配筋DataCSVWrite writes.
        Dim fnameFull As String = APP_PATH & "\aho.csv"
        配筋DataCSVWrite(fnameFull, sender.tag)

        ' Opens the file with the program Windows associates with .csv. A failure there is only
        ' reported, since the file is already written.
        Try : System.Diagnostics.Process.Start(fnameFull)
        Catch exp As Exception : MsgBox(exp.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim msg As Integer
        msg = MsgBox("配筋データのエクセル出力を行いますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "確認")
        If msg = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ComEtc.TitleSet()
        Dim Fn As String = APP_PATH & "\配筋一覧.xlsx"
        Dim ret As Integer
        Dim Fpath As String
        Fpath = APP_PATH

        ' Builds the workbook from the template in APP_PATH. Any nonzero return is treated as
        ' failure, and the file is then not opened.
        ret = 配筋DataExcelCreator(XlsxCreator1, Fn, Fpath & "\Haikin_Itiran_Template.xlsx")

        If ret <> 0 Then
            MsgBox("Excelファイルに書き込みできませんでした。", MsgBoxStyle.Critical, Me.Name)
            Exit Sub
        End If


        Try : System.Diagnostics.Process.Start(Fn)
        Catch exp As Exception : MsgBox(exp.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim msg As Integer
        Dim fname As String = APP_PATH & "\" & "CSV作図データ" & ".csv"

        msg = MsgBox("CSV作図データの出力を行いますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "確認")
        If msg = MsgBoxResult.Cancel Then
            Exit Sub

        End If
        ' Writes the drawing CSV without opening it; the message only reports where it went.
        mdl配筋図CSV.Put配筋図CSV(fname)
        MsgBox(APP_PATH & "に「CSV作図データ.CSV」を出力しました。", MsgBoxStyle.Information, "確認")
    End Sub

    ''' <summary>
    ''' Lays out a 2-column, 10-row pressure grid sized to the header panels beside it. The grid's
    ''' outer size equals its contents, so no scroll bars are needed.
    ''' </summary>
    Private Sub Make_Grid_波圧(ByVal Grid As AEC_GRID)

        ' Held True for the whole setup and cleared at the end; code elsewhere that reads
        ' mb_GridSetSw sees setup in progress.
        mb_GridSetSw = True

        Dim sum_width As Single
        sum_width = 0
        Dim sum_height As Single
        sum_height = 0

        '行数
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.ColumnCount = 2
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)

        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        ' Widths come from Panel波圧No, Panel波圧Y and Panel波圧P so cells line up under those panels.
        ' Changing a panel width changes the grid.
        Grid.RowHeadersWidth = Panel波圧No.Width - 1

        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "作用力(kN/m2)"

        For i As Integer = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 23
            sum_height = sum_height + Grid.Rows(i).Height
        Next i

        For i As Integer = 0 To Grid.Columns.Count - 1
            '幅
            If i = 0 Then
                Grid.Columns(i).Width = Panel波圧Y.Width - 1
            Else
                Grid.Columns(i).Width = Panel波圧P.Width - 1
            End If

            sum_width = sum_width + Grid.Columns(i).Width
        Next i

        ' The +2 and +3 leave room for borders. Height here is 10 × 23 + 3 = 233.
        Grid.Width = Grid.RowHeadersWidth + sum_width + 2
        Grid.Height = sum_height + 3

        Grid.TopLeftHeaderCell.Value = "No"

        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True
        Grid.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))

        For i As Integer = 0 To Grid.ColumnCount - 1
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next i
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

        Grid.StandardTab = True '2016/08/19 Enter処理
        ' Places the current cell at the origin and then clears the selection, so no cell shows
        ' highlighted at start.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        mb_GridSetSw = False

    End Sub

    ''' <summary>
    ''' Copies grid rows into WHaryoku or compares them. With CKSw = 1 it returns 1 if any value
    ''' differs by 0.001 or more, but still copies the values that match. With CKSw = 0 it copies
    ''' every row and returns 0. Callers run 1 first, then 0 only when a difference was found, and
    ''' mark DataFlg.
    ''' </summary>
    Private Function Get_Grid_波圧(ByVal Grid As AEC_GRID, ByRef WHaryoku As HensuC.G波力, ByVal CKSw As Integer) As Integer
        Get_Grid_波圧 = 0

        For i As Integer = 0 To Grid.RowCount - 1

            ' A row counts as filled only when its header holds a positive number, which
            ' Set_Grid_波圧 writes as i + 1. Rows with a blank header are stored as the empty marker
            ' Iti = -999, P = 0.
            If CInt(Val(Grid.Rows(i).HeaderCell.Value)) > 0 Then
                '一致チェック
                If Math.Abs(WHaryoku.Iti(i) - Val(Grid.Rows(i).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                    WHaryoku.Iti(i) = Val(Grid.Rows(i).Cells(0).Value)
                Else
                    Get_Grid_波圧 = 1  '相違あり
                End If

                If Math.Abs(WHaryoku.P(i) - Val(Grid.Rows(i).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                    WHaryoku.P(i) = Val(Grid.Rows(i).Cells(1).Value)
                Else
                    Get_Grid_波圧 = 1  '相違あり
                End If
            Else
                If Math.Abs(WHaryoku.Iti(i) - -999) < 0.001 Or CKSw = 0 Then
                    WHaryoku.Iti(i) = -999
                Else
                    Get_Grid_波圧 = 1  '相違あり
                End If
                If Math.Abs(WHaryoku.P(i)) < 0.001 Or CKSw = 0 Then
                    WHaryoku.P(i) = 0
                Else
                    Get_Grid_波圧 = 1  '相違あり
                End If
            End If
        Next

    End Function


    ''' <summary>
    ''' Shows WHaryoku in the grid: entries with Iti above -990 get a row number and three-decimal
    ''' values, and the -999 marker shows as a blank row. WHaryoku's arrays must have at least
    ''' Grid.RowCount entries.
    ''' </summary>
    Private Sub Set_Grid_波圧(ByVal Grid As AEC_GRID, ByVal WHaryoku As HensuC.G波力)

        Dim TopArry(Grid.RowCount - 1) As Double
        Dim BottomArry(Grid.RowCount - 1) As Double
        For i As Integer = 0 To Grid.RowCount - 1
            If WHaryoku.Iti(i) > -990 Then
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(WHaryoku.Iti(i), "0.000")
                Grid.Rows(i).Cells(1).Value = Format(WHaryoku.P(i), "0.000")
            Else
                Grid.Rows(i).HeaderCell.Value = ""
                Grid.Rows(i).Cells(0).Value = ""
                Grid.Rows(i).Cells(1).Value = ""
            End If
        Next
    End Sub


    Private Sub RadioHaryoku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioHaryokuHyo6.CheckedChanged, _
    RadioHaryokuHyo5.CheckedChanged, RadioHaryokuHyo4.CheckedChanged, RadioHaryokuHyo2.CheckedChanged, RadioHaryokuHyo1.CheckedChanged, RadioHaryokuHyo0.CheckedChanged, _
    RadioHaryokuKou6.CheckedChanged, RadioHaryokuKou5.CheckedChanged, RadioHaryokuKou4.CheckedChanged, RadioHaryokuKou2.CheckedChanged, RadioHaryokuKou1.CheckedChanged, RadioHaryokuKou0.CheckedChanged, _
    RadioHaryokuTei6.CheckedChanged, RadioHaryokuTei5.CheckedChanged, RadioHaryokuTei4.CheckedChanged, RadioHaryokuTei2.CheckedChanged, RadioHaryokuTei1.CheckedChanged, RadioHaryokuTei0.CheckedChanged

        ' CheckedChanged fires for both the button losing the check and the one gaining it. This
        ' test acts only on the newly checked button with a new tag.
        If sender.checked = True And OldRadioHaryokuTagNo_Nor <> sender.tag Then
            Dim tagno As Integer
            Dim tagno2 As Integer
            tagno = OldRadioHaryokuTagNo_Nor

            ' The tag's tens digit is the second index and its units digit the first. Example: tag
            ' 14 maps to gH_Soku(4, 1) and tag 23 to gH_Soku(3, 2).
            If tagno < 10 Then
                tagno2 = 0
            ElseIf tagno < 20 Then
                tagno2 = 1
                tagno = tagno - 10
            Else
                tagno2 = 2
                tagno = tagno - 20
            End If

            ' A negative old tag means no record is shown yet, so nothing is saved back.
            If tagno >= 0 Then
                If Get_Grid_波圧(AeC_GRID波圧, gH_Soku(tagno, tagno2), 1) = 1 Then
                    Get_Grid_波圧(AeC_GRID波圧, gH_Soku(tagno, tagno2), 0)
                    Hensu.DataFlg = 1
                End If
            End If

            tagno = sender.tag
            tagno2 = 0
            If sender.tag >= 10 Then
                If sender.tag < 20 Then
                    tagno2 = 1
                    tagno = sender.tag - 10
                Else
                    tagno2 = 2
                    tagno = sender.tag - 20
                End If
            End If

            ' Load happens after the save, so edits to the previous record are not lost.
            Set_Grid_波圧(AeC_GRID波圧, gH_Soku(tagno, tagno2))
            ' The raw tag is stored, not the split indices, and it is split again on the next
            ' change.
            OldRadioHaryokuTagNo_Nor = sender.tag
        End If

    End Sub

    Private Sub RadioHaryokuSlitOshi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioHaryokuSlitOshi1.CheckedChanged, _
    RadioHaryokuSlitOshi0.CheckedChanged, RadioHaryokuSlitOshi2.CheckedChanged, RadioHaryokuSlitOshi4.CheckedChanged, RadioHaryokuSlitOshi5.CheckedChanged, _
    RadioHaryokuSlitOshi6.CheckedChanged

        If sender.checked = True And OldRadioHaryokuTagNo_Slit <> sender.tag Then
            Dim tagno As Integer
            tagno = OldRadioHaryokuTagNo_Slit

            If tagno >= 0 Then
                ' The old tag indexes gH_SlitOshi as stored, without subtracting 10.
                If Get_Grid_波圧(AeC_GRID波圧スリット, gH_SlitOshi(tagno), 1) = 1 Then
                    Get_Grid_波圧(AeC_GRID波圧スリット, gH_SlitOshi(tagno), 0)
                    Hensu.DataFlg = 1
                End If
            End If

            Dim tagno3 As Integer
            tagno3 = sender.tag
            ' Tags of 10 and above map onto 0 to 9 when loading.
            If sender.tag >= 10 Then
                tagno3 = sender.tag - 10
            End If

            Set_Grid_波圧(AeC_GRID波圧スリット, gH_SlitOshi(tagno3))
            OldRadioHaryokuTagNo_Slit = sender.tag
        End If

    End Sub

    Private Sub RadioHaimenDo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioHaimenDo0.CheckedChanged, _
    RadioHaimenDo1.CheckedChanged, RadioHaimenDo2.CheckedChanged, RadioHaimenDo3.CheckedChanged

        If sender.checked = True And OldRadioHaimendoTagNo <> sender.tag Then
            Dim tagno As Integer
            tagno = OldRadioHaimendoTagNo
            If tagno >= 0 Then
                ' Same save-then-load cycle for the gD records on AeC_GRID土圧.
                If Get_Grid_波圧(AeC_GRID土圧, gD(tagno), 1) = 1 Then
                    Get_Grid_波圧(AeC_GRID土圧, gD(tagno), 0)
                    Hensu.DataFlg = 1
                End If
            End If

            tagno = sender.tag

            Set_Grid_波圧(AeC_GRID土圧, gD(tagno))
            OldRadioHaimendoTagNo = tagno
        End If
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioHirouHaryokuHyoujyunMae.CheckedChanged, RadioHirouHaryokuHyoujyunSlitOshi.CheckedChanged, RadioHirouHaryokuHyoujyunSlitHiki.CheckedChanged
        '２カ所で記述の理由はChekedのON,OFFを判断したほうが正しいからに尽きる

        If sender.checked = True And OldRadioHaryokuTagNo_HirouHyoujyun <> sender.tag Then
            Dim tagno As Integer
            tagno = OldRadioHaryokuTagNo_HirouHyoujyun
            Dim tagno2 As Integer
            tagno2 = sender.tag

            Dim tagno3 As Integer
            tagno3 = 0

            ' Only tag 1 is tied to grid data, the record HensuG.Hi_Item(0).YHa(1). Other tags
            ' just move the stored tag, so the grid keeps whatever it showed.
            Select Case tagno
                Case 1
                    If Get_Grid_波圧(AeC_GRID2, HensuG.Hi_Item(tagno3).YHa(1), 1) = 1 Then
                        Get_Grid_波圧(AeC_GRID2, HensuG.Hi_Item(tagno3).YHa(1), 0)
                        Hensu.DataFlg = 1
                    End If
            End Select

            Select Case tagno2
                Case 1
                    Set_Grid_波圧(AeC_GRID2, HensuG.Hi_Item(tagno3).YHa(1))
            End Select

            OldRadioHaryokuTagNo_HirouHyoujyun = tagno2
        End If
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Btn各波高スリット.Click, Btn各波高標準.Click, Btn各波高堤頭.Click
        ' Tag 2 (the slit button) is refused with a message. Other tags are passed to the
        ' wave-height form before it opens modally.
        If sender.tag = 2 Then
            MsgBox("スリットには非対応")
            Exit Sub
        End If
        frm疲労各波高.TagNo_TeiSw = sender.tag
        frm疲労各波高.ShowDialog()
    End Sub
End Class
