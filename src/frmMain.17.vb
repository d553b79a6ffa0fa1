' Handles part of the main form: its disposal, the updater and startup-check menu items, splash
' cleanup, the 他外力 grid, and resetting the cover text boxes. The 他外力 grid's Tag chooses one of
' three stored parameter sets, and Tag 2 gets size 2 where the other Tags get 8. Make_Grid_他外力
' lays the grid out with exactly two rows. Set_Grid_他外力 then fills rows 0 and 1 from P1 and P2,
' and Get_Grid_他外力 reads edits back from those two rows only.
Imports System.Drawing
Imports HensuIO
Imports HensuC
Imports HensuIn
Imports Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit dispose, and the Finally still disposes the
        ' base form if that throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Private Sub 最新バージョンの確認ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 最新バージョンの確認ToolStripMenuItem.Click
        '2017/03/10 保存・読込でキャンセルされたときのプログラム終了を制御

        'アプリケーションのパスに移動する
        ChDrive(APP_PATH)
        ' Changing drive and folder to APP_PATH lets the relative name AutoVerUp.exe below be
        ' found there.
        ChDir(APP_PATH)
        ' Because of OrElse, IO.SaveCheck is not called when SP_MODE is -1; otherwise the updater
        ' starts only when SaveCheck returns something other than 2.
        If (SP_MODE = -1) OrElse (IO.SaveCheck() <> 2) Then
            'アップデート情報ファイル(AutoVerUp.ini)をみて、
            'アップデートチェックへ

            Dim proc As Process
            'AutoVerUp.exeの起動
            proc = Process.Start("AutoVerUp.exe")
            'プロセスが終了するまで待機する
            proc.WaitForExit()

            ' WaitForExit above blocks this handler until the updater finishes, so ExitCode is
            ' final here, and every branch closes and disposes the process.
            If proc.ExitCode = 0 Then
                'アップデートしてメニューから選択された場合も
                '0で返ってくるので注意！
                proc.Close()
                proc.Dispose()
            ElseIf proc.ExitCode = 259 Then
                'プロセスの解放のみ行う
                proc.Close()
                proc.Dispose()
            ElseIf proc.ExitCode = 3 Then
                'アップデートファイルが無い場合でも
                'Appを抜けてくるので
                proc.Close()
                proc.Dispose()
                ' Exit code 3 ends this program. AUTO_SW is set first, Close runs the closing
                ' handlers, and End stops the process so nothing after it runs.
                AUTO_SW = True
                Me.Close()
                End
            Else
                ' Any other exit code is handled like 0 and 259: the process is released and the
                ' form stays open.
                proc.Close()
                proc.Dispose()
            End If

        End If
    End Sub


    Private Sub 起動時に最新バージョンをチェックToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 起動時に最新バージョンをチェックToolStripMenuItem.Click
        ' Flips the flag and then copies it to the menu check mark, so after a click the mark
        ' matches g_VerCheckFlag.
        If g_VerCheckFlag = True Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If
        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' The splash form is disposed once the main form is first shown.
        frmSplash.Dispose()
    End Sub

    Public Sub Make_Grid_他外力(ByVal Grid As AEC_GRID)
        ' Tag 2 gets 2 and any other Tag gets 8, the same sizes Set_Grid_他外力 passes to ini for
        ' that Tag.
        If Grid.Tag = 2 Then
            Grid.Set_GridofRowCount_TxtAll(2)
        Else
            Grid.Set_GridofRowCount_TxtAll(8)
        End If

        Dim wHeight As Integer = 0

        ' Two rows, because the load and read-back code handles only row 0 (P1) and row 1 (P2).
        Grid.RowCount = 2

        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Dim myColumnsWidth As Integer = 0
        Dim G_Font As New System.Drawing.Font("ＭＳ ゴシック", 11)
        ' Each column is one pixel narrower than Panel他外力室名 and the last is two narrower. The sum
        ' sets the grid width. With a panel 80 wide and 8 columns, 7 × 79 + 78 = 631, so the grid
        ' becomes 634 wide.
        For i As Integer = 0 To Grid.Columns.Count - 1
            If i < Grid.ColumnCount - 1 Then
                Grid.Columns(i).Width = Panel他外力室名.Width - 1
                Grid.Columns(i).DefaultCellStyle.Font = G_Font
            Else
                Grid.Columns(i).Width = Panel他外力室名.Width - 2
                Grid.Columns(i).DefaultCellStyle.Font = G_Font
            End If
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            myColumnsWidth += Grid.Columns(i).Width
        Next i

        ' Row heights follow the same rule from the panel height, and their total plus 3 becomes
        ' the grid height.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = Panel他外力室名.Height - 1
            Else
                Grid.Rows(i).Height = Panel他外力室名.Height - 2
            End If
            wHeight += Grid.Rows(i).Height
        Next i
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = myColumnsWidth + 3
        Grid.Height = wHeight + 3
        Grid.StandardTab = True

        For c As Integer = 0 To Grid.Columns.Count - 1
            ' Both rows of each column get the "#0.000" pattern, the same three-decimal form
            ' Set_Grid_他外力 writes.
            Grid.Set_KetaMoji(c, 0, "#0.000", True)
            Grid.Set_KetaMoji(c, 1, "#0.000", True)
        Next c

    End Sub


    '他外力
    Public Sub Set_Grid_他外力(ByVal Grid As AEC_GRID)
        Dim w他外力 As HensuC.他外力Para
        ' Tag 0 copies from g他外力法直底 and Tag 1 from g他外力法平底. Any other Tag copies from g他外力法直フ,
        ' with size 2 instead of 8.
        If Grid.Tag = 0 Then
            w他外力.ini(8)
            w他外力.Copy(mdl変数IO設計条件外力.g他外力法直底)
        ElseIf Grid.Tag = 1 Then
            w他外力.ini(8)
            w他外力.Copy(mdl変数IO設計条件外力.g他外力法平底)
        Else
            w他外力.ini(2)
            w他外力.Copy(mdl変数IO設計条件外力.g他外力法直フ)
        End If

        For i As Integer = 0 To Grid.Rows.Count - 1
            For j As Integer = 0 To Grid.Columns.Count - 1
                ' Row 0 shows P1(j) and row 1 shows P2(j), with the column as index, as text with
                ' three decimals.
                Select Case i
                    Case 0
                        Grid.Rows(i).Cells(j).Value = Format(w他外力.P1(j), "0.000")
                    Case 1
                        Grid.Rows(i).Cells(j).Value = Format(w他外力.P2(j), "0.000")
                End Select
            Next
        Next
        ' Runs once after the loop, so it sees all filled cells.
        Call Grid.Set_GridofCellEditData()

    End Sub


    '他外力
    Private Function Get_Grid_他外力(ByVal Grid As AEC_GRID, ByRef w他外力 As HensuC.他外力Para, ByVal CKSw As Integer) As Integer
        ' Returns 0 unless a cell is rejected. With CKSw = 0 every cell is copied into w他外力.
        ' Otherwise a cell is copied only if it is within 0.001 of the stored value, and any other
        ' cell keeps its stored value and sets the result to 1. With CKSw = 1 and P1(0) = 1.000, a
        ' cell of 1.0004 is copied, but 1.5 gives 1.
        Get_Grid_他外力 = 0
        ' EndEdit commits a cell still being edited, so its typed value is read.
        Grid.EndEdit()

        For i As Integer = 0 To Grid.Rows.Count - 1
            For j As Integer = 0 To Grid.Columns.Count - 1
                Select Case i
                    Case 0
                        ' Or does not short-circuit, so the difference is computed even when CKSw
                        ' is 0.
                        If Math.Abs(w他外力.P1(j) - Grid.Rows(i).Cells(j).Value) < 0.001 Or CKSw = 0 Then
                            w他外力.P1(j) = funMarume(Val(Grid.Rows(i).Cells(j).Value), 0.001, 0)
                        Else
                            Get_Grid_他外力 = 1
                        End If
                    Case 1
                        If Math.Abs(w他外力.P2(j) - Grid.Rows(i).Cells(j).Value) < 0.001 Or CKSw = 0 Then
                            w他外力.P2(j) = funMarume(Val(Grid.Rows(i).Cells(j).Value), 0.001, 0)
                        Else
                            Get_Grid_他外力 = 1
                        End If
                End Select
            Next
        Next
    End Function

    Private Sub Btn芯かぶり加算値初期化_Click(sender As Object, e As System.EventArgs) Handles Btn芯かぶり初期化.Click
        Dim A1, A2, A3 As String
        A1 = "芯かぶり(加算値A、加算値B)を初期化します" & vbCrLf
        A2 = "よろしいですか？" & vbCrLf
        A3 = A1 & A2
        ' Cancel leaves every box unchanged.
        Dim result As Integer = MsgBox(A3, MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
        If result = MsgBoxResult.Cancel Then Exit Sub

        Dim wTxt(1) As TextBox
        Dim D(1) As Double
        ' Each pair gets D(0) in its 0 box and D(1) in its 1 box, shown as 1.0 and 3.0. wTxt is
        ' reused for every pair.
        D(0) = 1 : D(1) = 3

        wTxt(0) = Txtかぶり前壁外0
        wTxt(1) = Txtかぶり前壁外1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり前壁内0
        wTxt(1) = Txtかぶり前壁内1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり後壁外0
        wTxt(1) = Txtかぶり後壁外1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり後壁内0
        wTxt(1) = Txtかぶり後壁内1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり側壁堤頭側外0
        wTxt(1) = Txtかぶり側壁堤頭側外1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり側壁堤頭側内0
        wTxt(1) = Txtかぶり側壁堤頭側内1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり側壁堤幹側外0
        wTxt(1) = Txtかぶり側壁堤幹側外1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり側壁堤幹側内0
        wTxt(1) = Txtかぶり側壁堤幹側内1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり底版下0
        wTxt(1) = Txtかぶり底版下1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        wTxt(0) = Txtかぶり底版上0
        wTxt(1) = Txtかぶり底版上1
        For i As Integer = 0 To 1
            wTxt(i).Text = Format(D(i), "0.0")
        Next
        ' The footing boxes are single, and both get D(0), shown as 1.0.
        wTxt(0) = Txtかぶりフーチング下
        wTxt(0).Text = Format(D(0), "0.0")
        wTxt(0) = Txtかぶりフーチング上
        wTxt(0).Text = Format(D(0), "0.0")

    End Sub
End Class
