' Draws a plan sketch of the rooms in PictureBox6 and keeps a slit-detail grid in step with the
' per-room SlitPar arrays. The paint handler lays the rooms out as GetRNum1() rows by GetRNumA()
' columns of equal square cells. It marks the focused room with yellow arrows chosen from the
' Focus fields and GetKtype(), and labels each cell. Slit data flows from the bulk-entry text
' boxes through Set_Grid_SlitNum into the grid, then through Get_Grid_Slit into SlitPar;
' Set_Grid_Slit and Make_and_Set_Grid_Slit build the 13-row grid and fill it back from SlitPar.
' Row 0 holds the count, and slit s uses rows 2s+1 (distance before it) and 2s+2 (width), which is
' why six slits is the limit. The Graphics座標 module lets the sketch pass Double coordinates to
' GDI+.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by PictureBox6_Paint: FocusA is the column that gets the horizontal arrow, Focus1
    ''' the row that gets the vertical arrow, and FocusY the row used instead of Focus1 for column 0
    ''' when GetKtype() is 1.
    ''' </summary>
    Public FocusA As Integer, Focus1 As Integer, FocusY As Integer


#Region "「PictureBox6_Paint」イベント"

    ''' <summary>
    ''' Picks one square cell size r in pixels that fits the room layout into 80% of the box, then
    ''' centres the layout and draws each cell in turn.
    ''' </summary>
    Private Sub PictureBox6_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox6.Paint
        Dim x As Double, y As Double
        Dim CenterX As Double, CenterY As Double
        Dim i As Integer, j As Integer, Sx As Double, Sy As Double

        'レイアウトの中央をピクチャボックスの中央に合わせる(描画スタート点を拾う)
        x = PictureBox6.Width
        y = PictureBox6.Height

        ' A 20% margin is taken from each dimension, so the cells use at most 80% of the width and
        ' height.
        Dim margX = x * 0.2
        Dim margY = y * 0.2

        Dim rnumA As Integer
        Dim rnum1 As Integer
        rnumA = GetRNumA()
        rnum1 = GetRNum1()

        Dim r1 As Integer, r2 As Integer
        ' Assigning the Double quotient to an Integer rounds it to a whole pixel; a room count of
        ' zero gives an infinite or undefined quotient, and that conversion throws.
        r1 = (x - margX) / rnumA
        r2 = (y - margY) / rnum1

        Dim r As Integer
        ''スクエアモードの場合
        If r1 < r2 Then
            r = r1
        Else
            r = r2
        End If

        'ピクチャボックスの中央に合わせる
        CenterX = PictureBox6.Width / 2 - (r * rnumA) / 2
        CenterY = PictureBox6.Height / 2 - (r * rnum1) / 2

        'ペンの生成
        Dim pen As New System.Drawing.Pen(System.Drawing.Color.White)
        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        'ボックスの描画
        If rnum1 = 1 And rnumA = 1 Then
            '1x1の場合
            e.Graphics.DrawRectangle(pen, CenterX, CenterY, (r * rnumA), (r * rnum1))
        Else
            'それ以外
            e.Graphics.DrawRectangle(pen, CenterX - 0.05 * r, CenterY - 0.05 * r, r * rnumA + 0.1 * r, r * rnum1 + 0.1 * r)

        End If

        ' i runs over rows from top to bottom and j over columns from left to right, so (Sx, Sy)
        ' is the top-left pixel of the cell in row i, column j.
        For i = 0 To rnum1 - 1
            For j = 0 To rnumA - 1
                '左上座標
                Sx = CenterX + r * j
                Sy = CenterY + r * i
                ' The pen is reset for each cell, because the previous cell may have left it
                ' yellow or dotted.
                pen.Color = System.Drawing.Color.White
                pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid 'Dashを設定

                '扉記号
                e.Graphics.DrawLine(pen, Sx + 0.1 * r, Sy + 0.05 * r, Sx + 0.05 * r, Sy + 0.1 * r)
                e.Graphics.DrawLine(pen, Sx + 0.05 * r, Sy + 0.1 * r, Sx + 0.05 * r, Sy + 0.9 * r)
                e.Graphics.DrawLine(pen, Sx + 0.05 * r, Sy + 0.9 * r, Sx + 0.1 * r, Sy + 0.95 * r)
                e.Graphics.DrawLine(pen, Sx + 0.1 * r, Sy + 0.95 * r, Sx + 0.9 * r, Sy + 0.95 * r)
                e.Graphics.DrawLine(pen, Sx + 0.9 * r, Sy + 0.95 * r, Sx + 0.95 * r, Sy + 0.9 * r)
                e.Graphics.DrawLine(pen, Sx + 0.95 * r, Sy + 0.9 * r, Sx + 0.95 * r, Sy + 0.1 * r)
                e.Graphics.DrawLine(pen, Sx + 0.95 * r, Sy + 0.1 * r, Sx + 0.9 * r, Sy + 0.05 * r)
                e.Graphics.DrawLine(pen, Sx + 0.9 * r, Sy + 0.05 * r, Sx + 0.1 * r, Sy + 0.05 * r)

                'ペンの色を設定 -SN追加
                If FocusA = j Then
                    pen.Color = System.Drawing.Color.Yellow
                    e.Graphics.DrawLine(pen, Sx + 0.05 * r, Sy + 0.75 * r, Sx + 0.08 * r, Sy + 0.78 * r)
                    e.Graphics.DrawLine(pen, Sx + 0.05 * r, Sy + 0.75 * r, Sx + 0.08 * r, Sy + 0.72 * r)
                    e.Graphics.DrawLine(pen, Sx + 0.05 * r, Sy + 0.75 * r, Sx + 0.95 * r, Sy + 0.75 * r)
                    e.Graphics.DrawLine(pen, Sx + 0.95 * r, Sy + 0.75 * r, Sx + 0.92 * r, Sy + 0.78 * r)
                    e.Graphics.DrawLine(pen, Sx + 0.95 * r, Sy + 0.75 * r, Sx + 0.92 * r, Sy + 0.72 * r)
                End If

                '前方矢印
                'ペンの色を設定 -SN追加
                If GetKtype() = 0 Or GetKtype() = 2 Then
                    '躯体形状が4分割の時
                    If Focus1 = rnum1 - i - 1 Then
                        pen.Color = System.Drawing.Color.Yellow
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.72 * r, Sy + 0.08 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.78 * r, Sy + 0.08 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.75 * r, Sy + 0.05 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.72 * r, Sy + 0.92 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.78 * r, Sy + 0.92 * r)
                    End If
                ElseIf GetKtype() = 3 Then
                    '躯体形状が3分割の時
                    '堤幹側
                    If Focus1 = i Then
                        pen.Color = System.Drawing.Color.Yellow
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.72 * r, Sy + 0.08 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.78 * r, Sy + 0.08 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.75 * r, Sy + 0.05 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.72 * r, Sy + 0.92 * r)
                        e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.78 * r, Sy + 0.92 * r)
                    End If
                Else
                    '躯体形状が2分割の時
                    If GetKtype() = 1 Then
                        'この室が堤幹側  廻し函以外の堤頭側が前面矢印
                        If Focus1 = rnum1 - i - 1 And j <> 0 Then
                            pen.Color = System.Drawing.Color.Yellow
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.72 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.78 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.75 * r, Sy + 0.05 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.72 * r, Sy + 0.92 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.78 * r, Sy + 0.92 * r)
                        End If
                        '廻し函だけは堤幹側が前面
                        If FocusY = rnum1 - i - 1 And j = 0 Then
                            pen.Color = System.Drawing.Color.Yellow
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.72 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.78 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.75 * r, Sy + 0.05 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.72 * r, Sy + 0.92 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.78 * r, Sy + 0.92 * r)
                        End If
                        '-------------ＳＮ追加------------------------------------------------
                    ElseIf GetKtype() = 1 Then
                        'この室が堤幹側  廻し函以外の堤頭側が前面矢印
                        If Focus1 = i And j <> 0 Then
                            pen.Color = System.Drawing.Color.Yellow
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.72 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.78 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.75 * r, Sy + 0.05 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.72 * r, Sy + 0.92 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.78 * r, Sy + 0.92 * r)
                        End If
                        '廻し函だけは堤幹側が前面
                        If FocusY = i And j = 0 Then
                            pen.Color = System.Drawing.Color.Yellow
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.72 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.05 * r, Sx + 0.78 * r, Sy + 0.08 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.75 * r, Sy + 0.05 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.72 * r, Sy + 0.92 * r)
                            e.Graphics.DrawLine(pen, Sx + 0.75 * r, Sy + 0.95 * r, Sx + 0.78 * r, Sy + 0.92 * r)
                        End If
                        '--------------------------------------------------------------------
                    End If
                End If

                'ペンの色を設定 -SN追加
                pen.Color = System.Drawing.Color.White
                pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot

                '扉中央線
                e.Graphics.DrawLine(pen, Sx + 0.1 * r, Sy + 0.05 * r, Sx + 0.1 * r, Sy + 0.95 * r)
                '裏込め中央線
                e.Graphics.DrawLine(pen, Sx + 0.05 * r, Sy + 0.9 * r, Sx + 0.95 * r, Sy + 0.9 * r)
                e.Graphics.DrawLine(pen, Sx + 0.9 * r, Sy + 0.95 * r, Sx + 0.9 * r, Sy + 0.05 * r)
                '頂版中央線
                e.Graphics.DrawLine(pen, Sx + 0.95 * r, Sy + 0.1 * r, Sx + 0.05 * r, Sy + 0.1 * r)


                ' A font is created for each cell and disposed right after its label is drawn.
                Dim fsize As Integer = 9

                Dim fnt As New Font("ＭＳ ゴシック", fsize)

                Dim buf As String
                '----------SN追加---------------
                buf = Chr(65 + j) & (rnum1 - i)
                If RadioPtnB.Checked = True Then
                    buf = Chr(65 + j) & (i + 1)
                End If
                ''''急遽文字の大きさを変えられるようにした。

                Dim sf As New System.Drawing.StringFormat
                sf.Alignment = System.Drawing.StringAlignment.Center
                sf.LineAlignment = System.Drawing.StringAlignment.Center
                ' Both alignments are Center, so the text is centred on the cell's middle point
                ' (Sx + 0.5r, Sy + 0.5r).
                e.Graphics.DrawString(buf, fnt, System.Drawing.Brushes.Magenta, (Sx + 0.5 * r), Sy + 0.5 * r, sf)
                sf.Dispose()
                fnt.Dispose()
                ' The two labels are cleared and set again for every cell, so they end each paint
                ' in the same state. Text appears only when both radio buttons are checked, and
                ' RadioPtnB swaps the two texts. With no cells the loop never runs and the labels
                ' keep their old text.
                Label780.Text = ""
                Label778.Text = ""

                If RadioBou.Checked And Radio堤頭函.Checked Then
                    '堤幹側
                    Label780.Text = "堤幹側"
                    '堤頭側
                    Label778.Text = "堤頭側"
                    If RadioPtnB.Checked = True Then
                        '堤幹側
                        Label780.Text = "堤頭側"
                        '堤頭側
                        Label778.Text = "堤幹側"
                    End If
                End If

            Next
        Next


        ' disposePen refers to the same Pen object, so this releases the pen created above.
        Dim disposePen As System.Drawing.Pen = pen
        disposePen.Dispose() 'ペンの後片づけ

    End Sub

#End Region

#Region "一括指定ボタン"
    ''' <summary>
    ''' After confirmation, the bulk values are written into the grid and then read back, so that
    ''' SlitPar matches what the grid shows. Val turns non-numeric text into 0, and a count below 1
    ''' writes nothing, but the grid is still read back.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ans As DialogResult = MessageBox.Show("一括指定項目をスリット詳細グリッドに反映させます。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        If ans = DialogResult.Yes Then
            Call Set_Grid_SlitNum(AeC_GRID1, Val(TxtSlitN.Text), Val(TxtSlitKyori.Text), Val(TxtSlitB.Text), Val(TxtSlitKankaku.Text))
            Call Get_Grid_Slit(AeC_GRID1)
        End If

    End Sub
#End Region


#Region "スリットグリッドの値をスリット配列に格納"
    ''' <summary>
    ''' Loads each grid column into SlitPar, then turns each room's spacings and widths into running
    ''' positions in BSoutai.
    ''' </summary>
    Public Sub Get_Grid_Slit(ByVal Grid As AEC_GRID)
        Dim i As Integer, j As Integer
        For i = 0 To Grid.ColumnCount - 1
            SlitPar(i).N = Val(Grid.Rows(0).Cells(i).Value)
            If SlitPar(i).N > 6 Then SlitPar(i).N = 6
            ' N is cut to 6, since the grid has only 13 rows and slit s reads rows up to
            ' 2s+2. A blank or non-numeric count gives N = 0 and the chamber is skipped.
            For j = 0 To SlitPar(i).N - 1
                SlitPar(i).Kankaku(j) = Grid.Rows(j * 2 + 1).Cells(i).Value
                SlitPar(i).B(j) = Grid.Rows(j * 2 + 2).Cells(i).Value
            Next j
        Next i

        'スリットの総和 ﾌﾟﾛﾊﾟﾃｨ用
        Dim bufKr As Double
        ' Positions start from GetKaku(i, 1, 2), and each BSoutai(j) is where slit j begins. For
        ' example, a start of 0.5 with spacings 1.0 and 0.8 and widths 0.3 and 0.3 gives 1.5 and
        ' then 1.8 + 0.8 = 2.6.
        For i = 0 To GetRNum1() - 1
            bufKr = GetKaku(i, 1, 2)
            For j = 0 To SlitPar(i).N - 1
                bufKr = bufKr + SlitPar(i).Kankaku(j)
                SlitPar(i).BSoutai(j) = bufKr
                bufKr = bufKr + SlitPar(i).B(j)
            Next j
        Next i
    End Sub
#End Region

#Region "スリットグリッドにスリット配列を反映"
    ''' <summary>
    ''' Builds the 13-row slit grid with one column per room, sets its titles, size and input
    ''' formats, and fills it from SlitPar.
    ''' </summary>
    Private Sub Set_Grid_Slit(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(GetRNum1())
        Grid.RowCount = 13
        Grid.AEC_RowCount = 13
        Grid.RowHeadersWidth = 176
        Dim DGWidth As Single = Grid.RowHeadersWidth
        Dim DGHeight As Single = Grid.ColumnHeadersHeight
        Dim i As Integer

        '室名指定
        For i = 0 To GetRNum1() - 1
            Grid.Columns(i).HeaderText = (i + 1) & "室"
        Next i

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next i

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 48
        Next i

        ' The width allows for eight columns whatever the room count: 176 + 48*8 + 3 = 563 pixels.
        ' The height is the column header plus 13*16 rows plus 5.
        DGWidth = DGWidth + Grid.Columns(0).Width * 8
        DGHeight = DGHeight + Grid.Rows(0).Height * Grid.RowCount


        Grid.Width = DGWidth + 3
        Grid.Height = DGHeight + 5


        Grid.TopLeftHeaderCell.Value = "スリット詳細"            ''グリッドの名前
        Grid.Rows(0).HeaderCell.Value = "スリット数  "          ''行のタイトル
        Grid.Rows(1).HeaderCell.Value = "スリット間距離Ａ(m)"      ''行のタイトル
        Grid.Rows(2).HeaderCell.Value = "スリット幅①(m)"         ''行のタイトル
        Grid.Rows(3).HeaderCell.Value = "スリット間距離Ｂ①～②(m)"    ''行のタイトル
        Grid.Rows(4).HeaderCell.Value = "スリット幅②(m)"         ''行のタイトル
        Grid.Rows(5).HeaderCell.Value = "スリット間距離Ｂ②～③(m)"    ''行のタイトル
        Grid.Rows(6).HeaderCell.Value = "スリット幅③(m)"         ''行のタイトル
        Grid.Rows(7).HeaderCell.Value = "スリット間距離Ｂ③～④(m)"    ''行のタイトル
        Grid.Rows(8).HeaderCell.Value = "スリット幅④(m)"         ''行のタイトル
        Grid.Rows(9).HeaderCell.Value = "スリット間距離Ｂ④～⑤(m)"    ''行のタイトル
        Grid.Rows(10).HeaderCell.Value = "スリット幅⑤(m)"        ''行のタイトル
        Grid.Rows(11).HeaderCell.Value = "スリット間距離Ｂ⑤～⑥(m)"   ''行のタイトル
        Grid.Rows(12).HeaderCell.Value = "スリット幅⑥(m)"        ''行のタイトル

        '行のタイトル右詰
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        '行番号のスイッチ
        Grid.AEC_LineNoFlag = False

        'スプレッドのすべての数値入力欄に対して
        Dim GRowC As Integer = Grid.ColumnCount
        ' Every column gets the three-decimal pattern, and the call with 0 and "#0" gives the
        ' count row a whole-number pattern.
        For i = 0 To GRowC - 1
            Grid.Set_KetaMoji(i, "#0.000", True)
            Grid.Set_KetaMoji(i, 0, "#0", True)
        Next i


        ' Only rooms with a positive count are written; other columns keep what they hold. N must
        ' be at most 6, because row 2s+2 has to exist among the 13 rows, and Get_Grid_Slit keeps
        ' to that cap.
        For i = 0 To GRowC - 1
            'スリット数の入力があった場合
            If SlitPar(i).N > 0 Then

                'スリット数
                Grid.Rows(0).Cells(i).Value = Format(SlitPar(i).N, "0")

                'スリットのデータ
                Dim s As Integer
                For s = 0 To SlitPar(i).N - 1
                    Grid.Rows(s * 2 + 1).Cells(i).Value = Format(SlitPar(i).Kankaku(s), "0.000")
                    Grid.Rows(s * 2 + 2).Cells(i).Value = Format(SlitPar(i).B(s), "0.000")
                Next s
            End If
        Next i

        ' With StandardTab set, Tab leaves the grid instead of moving between cells. The current
        ' cell is then set to (0, 0) and unselected, so no cell starts highlighted.
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
#End Region

#Region "一括指定項目をグリッドに反映"
    '一括指定項目をグリッドに反映
    Private Sub Set_Grid_SlitNum(ByVal Grid As AEC_GRID, ByVal SlitNum As Integer, ByVal SKKyori As Double, ByVal SlitHaba As Double, ByVal SlitKan As Double)
            ' A count below 1 leaves the grid untouched; a count above 6 is cut to 6 to fit the 13
            ' rows.
            If SlitNum < 1 Then Exit Sub
        If SlitNum > 6 Then SlitNum = 6

        Dim i As Integer, s As Integer
            ' The count and distance A in row 1 are written for every room, so all rooms get the
            ' same layout.
            For i = 0 To GetRNum1() - 1
                Grid.Rows(0).Cells(i).Value = Format(SlitNum, "0")
        Next i

            For i = 0 To GetRNum1() - 1
                Grid.Rows(1).Cells(i).Value = Format(SKKyori, "0.000")
        Next i
        ' Width rows 2, 4 … 12 are filled for the first SlitNum slits and blanked after that; for
        ' SlitNum = 3, rows 2, 4 and 6 are filled and rows 8, 10 and 12 are cleared.
        For i = 0 To GetRNum1() - 1
            For s = 0 To 5
                If s <= SlitNum - 1 Then
                    Grid.Rows(s * 2 + 2).Cells(i).Value = Format(SlitHaba, "0.000")
                Else
                    Grid.Rows(s * 2 + 2).Cells(i).Value = ""
                End If

            Next s
        Next i

        ' Only the SlitNum - 1 gaps between slits get spacing B; for SlitNum = 3, rows 3 and 5 are
        ' filled and rows 7, 9 and 11 are cleared.
        For i = 0 To GetRNum1() - 1
            For s = 0 To 4
                If s <= SlitNum - 2 Then
                    Grid.Rows(s * 2 + 3).Cells(i).Value = Format(SlitKan, "0.000")
                Else
                    Grid.Rows(s * 2 + 3).Cells(i).Value = ""
                End If

            Next s
        Next i


    End Sub
#End Region


    ''' <summary>
    ''' Takes the same steps as Set_Grid_Slit: a 13-row grid with one column per room, the same
    ''' titles and formats, filled from SlitPar.
    ''' </summary>
    Private Sub Make_and_Set_Grid_Slit(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(GetRNum1())
        Grid.RowCount = 13
            Grid.AEC_RowCount = 13
        Grid.RowHeadersWidth = 176
        Dim DGWidth As Single = Grid.RowHeadersWidth
        Dim DGHeight As Single = Grid.ColumnHeadersHeight
        Dim i As Integer

            '室名指定
            For i = 0 To GetRNum1() - 1
                Grid.Columns(i).HeaderText = (i + 1) & "室"
        Next i

            For i = 0 To Grid.RowCount - 1
                Grid.Rows(i).Height = 16
        Next i

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 48
        Next i

            ' As in Set_Grid_Slit, the width allows for eight 48-pixel columns whatever the room
            ' count.
            DGWidth = DGWidth + Grid.Columns(0).Width * 8
            DGHeight = DGHeight + Grid.Rows(0).Height * Grid.RowCount


            Grid.Width = DGWidth + 3
            Grid.Height = DGHeight + 5


            Grid.TopLeftHeaderCell.Value = "スリット詳細"            ''グリッドの名前
            Grid.Rows(0).HeaderCell.Value = "スリット数  "          ''行のタイトル
            Grid.Rows(1).HeaderCell.Value = "スリット間距離Ａ(m)"      ''行のタイトル
            Grid.Rows(2).HeaderCell.Value = "スリット幅①(m)"         ''行のタイトル
            Grid.Rows(3).HeaderCell.Value = "スリット間距離Ｂ①～②(m)"    ''行のタイトル
            Grid.Rows(4).HeaderCell.Value = "スリット幅②(m)"         ''行のタイトル
            Grid.Rows(5).HeaderCell.Value = "スリット間距離Ｂ②～③(m)"    ''行のタイトル
            Grid.Rows(6).HeaderCell.Value = "スリット幅③(m)"         ''行のタイトル
            Grid.Rows(7).HeaderCell.Value = "スリット間距離Ｂ③～④(m)"    ''行のタイトル
            Grid.Rows(8).HeaderCell.Value = "スリット幅④(m)"         ''行のタイトル
            Grid.Rows(9).HeaderCell.Value = "スリット間距離Ｂ④～⑤(m)"    ''行のタイトル
            Grid.Rows(10).HeaderCell.Value = "スリット幅⑤(m)"        ''行のタイトル
            Grid.Rows(11).HeaderCell.Value = "スリット間距離Ｂ⑤～⑥(m)"   ''行のタイトル
            Grid.Rows(12).HeaderCell.Value = "スリット幅⑥(m)"        ''行のタイトル

            '行のタイトル右詰
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            '行番号のスイッチ
        Grid.AEC_LineNoFlag = False

            'スプレッドのすべての数値入力欄に対して
            Dim GRowC As Integer = Grid.ColumnCount
        For i = 0 To GRowC - 1
                Grid.Set_KetaMoji(i, "#0.000", True)
                Grid.Set_KetaMoji(i, 0, "#0", True)
            Next i


            ' Columns whose count is zero are left as they are, and N must not exceed 6 or row
            ' 2s+2 would fall outside the 13 rows.
            For i = 0 To GRowC - 1
                'スリット数の入力があった場合
                If SlitPar(i).N > 0 Then

                    'スリット数
                Grid.Rows(0).Cells(i).Value = Format(SlitPar(i).N, "0")

                'スリットのデータ
                Dim s As Integer
                    For s = 0 To SlitPar(i).N - 1
                        Grid.Rows(s * 2 + 1).Cells(i).Value = Format(SlitPar(i).Kankaku(s), "0.000")
                    Grid.Rows(s * 2 + 2).Cells(i).Value = Format(SlitPar(i).B(s), "0.000")
                Next s
                End If
            Next i

            Grid.StandardTab = True
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
    End Sub

End Class

''' <summary>
''' The room sketch computes its points in Double. Graphics takes them as Integer or Single, and
''' VB finds no one overload for Double: these pass them on as Single, as GDI+ draws them.
''' </summary>
Module Graphics座標
    <System.Runtime.CompilerServices.Extension>
    Sub DrawLine(g As Graphics, pen As Pen, x1 As Double, y1 As Double, x2 As Double, y2 As Double)
        ' CSng narrows each Double to Single; at pixel-sized values this drops only the digits
        ' beyond Single's precision.
        g.DrawLine(pen, CSng(x1), CSng(y1), CSng(x2), CSng(y2))
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Sub DrawRectangle(g As Graphics, pen As Pen, x As Double, y As Double, width As Double, height As Double)
        g.DrawRectangle(pen, CSng(x), CSng(y), CSng(width), CSng(height))
    End Sub
End Module
