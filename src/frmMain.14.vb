' Handles zooming, fit-to-view and status prompts for three drawing picture boxes (PicHei,
' PicHeiSlit and PicDan). It also handles form resizing, tab switching, loading an option file and
' showing water-level hint images. Each drawing is mapped through shared form state: the drawing
' extents x_min..y_max, the pixel frame zx_min..zy_max and the scale z_scl. A pixel X is (drawing
' X - x_min) * z_scl + zx_min, and Y is measured down from y_max. The zoom buttons set
' mb_MouseEditMode to 0 (enlarge) or 1 (reduce); MouseUp then calls Set_Dan_scl for a click, or
' Kakudai_disp or Shukusho_disp for a drag, and these rewrite the extents and refit them to the
' frame. The Tag of each sender (0, 1 or 2) selects which picture box is affected.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fits the whole drawing. After TeiSI, the extents are passed to Mk_xyminmax for ZuIndex, and
    ''' then the extents and the pixel frame are passed to Mk_scl, whose result becomes z_scl. So
    ''' zx_min..zy_max must already hold this box's frame; the tab-change handler calls this without
    ''' setting them and reuses the last frame. Any index other than 0 or 1 repaints PicDan.
    ''' </summary>
    Private Sub ViewALL(ZuIndex As Integer)
        '全体を表示する
        Call TeiSI()                                                                        '単位換算(CM換算)
        Call Mk_xyminmax(ZuIndex, x_min, y_min, x_max, y_max, 1)                            'X,Y方向の最小・最大値を求める
        z_scl = Mk_scl(x_min, y_min, x_max, y_max, zx_min, zy_min, zx_max, zy_max)          '表示倍率を求める
        Select Case ZuIndex
            Case 0 : PicHei.Refresh()
            Case 1 : PicHeiSlit.Refresh()
            Case Else : PicDan.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves the three fit buttons; the Tag chooses the box, and its client rectangle
    ''' becomes the pixel frame before ViewALL computes the scale. Width and Height are stored as
    ''' the max values, which equal Right and Bottom because a client rectangle starts at 0,0. A Tag
    ''' outside 0..2 leaves the frame unchanged.
    ''' </summary>
    Private Sub Btn全表示Dan_Click(sender As Object, e As EventArgs) Handles Btn全表示Dan.Click, Btn全表示HeiSlit.Click, Btn全表示Hei.Click
        Dim zusw As Integer
        zusw = CInt(sender.tag)
        Select Case zusw
            Case 0                                                              '平面図表示枠設定
                zx_min = PicHei.ClientRectangle.Left
                zx_max = PicHei.ClientRectangle.Width
                zy_min = PicHei.ClientRectangle.Top
                zy_max = PicHei.ClientRectangle.Height
            Case 1                                                              '縦断図表示枠設定
                zx_min = PicHeiSlit.ClientRectangle.Left
                zx_max = PicHeiSlit.ClientRectangle.Width
                zy_min = PicHeiSlit.ClientRectangle.Top
                zy_max = PicHeiSlit.ClientRectangle.Height
            Case 2  '検討断面図画面
                zx_min = PicDan.ClientRectangle.Left
                zx_max = PicDan.ClientRectangle.Width
                zy_min = PicDan.ClientRectangle.Top
                zy_max = PicDan.ClientRectangle.Height
        End Select

        Call ViewALL(zusw)                                                      '全体を表示する
    End Sub

    ''' <summary>
    ''' Enters enlarge mode. EditMode_Clear must run first: it sets mb_MouseEditMode and Mouse_sw to
    ''' -1 and clears the prompt, and only afterwards are mode 0 and prompt 4 set, so this order
    ''' decides which values remain.
    ''' </summary>
    Private Sub Btn拡大_Click(sender As Object, e As EventArgs) Handles Btn拡大Dan.Click, Btn拡大HeiSlit.Click, Btn拡大Hei.Click
        Dim zusw As Integer
        zusw = CInt(sender.tag)
        Call EditMode_Clear(zusw)                                               '現在のモードをクリア
        mb_MouseEditMode = 0                                                    '編集モード設定
        Mouse_sw = 0
        Call Disp_Message(4)                                                    'メッセージ表示(拡大)
        Select Case zusw
            Case 0 : PicHei.Cursor = Cursors.Arrow
            Case 1 : PicHeiSlit.Cursor = Cursors.Arrow
            Case 2 : PicDan.Cursor = Cursors.Arrow
        End Select
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the enlarge button but sets mode 1 and prompt 6; the cursor is
    ''' not changed here.
    ''' </summary>
    Private Sub Btn縮小_Click(sender As Object, e As EventArgs) Handles Btn縮小Dan.Click, Btn縮小HeiSlit.Click, Btn縮小Hei.Click
        Dim zusw As Integer
        zusw = CInt(sender.tag)

        Call EditMode_Clear(zusw)                                               '現在のモードをクリア
        mb_MouseEditMode = 1                                                    '編集モード設定
        Mouse_sw = 0
        Call Disp_Message(6)                                                    'メッセージ表示(縮小)
    End Sub

    ''' <summary>
    ''' Resets editing to no mode (-1), clears Raber_DispSW and the prompt, and repaints the chosen
    ''' box so it is redrawn in the no-mode state.
    ''' </summary>
    Private Sub EditMode_Clear(ZuIndex As Integer)

        mb_MouseEditMode = -1
        Mouse_sw = -1
        Raber_DispSW = False
        Call Disp_Message(0)                                                    'ステータスバーのメッセージをクリア

        Select Case ZuIndex
            Case 0 : PicHei.Refresh()
            Case 1 : PicHeiSlit.Refresh()
            Case 2 : PicDan.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Maps a message number to the status-bar text. The numbers are not contiguous: 0, or any
    ''' number without a Case such as 34 or 201, falls through to the default prompt asking for a
    ''' command.
    ''' </summary>
    Public Sub Disp_Message(MsgNo As Short)
        '送り値と表示メッセージ
        '   0:初期値
        '   1:結線開始点の選択
        '   2:結線終了点の選択

        Select Case MsgNo
            Case 1 : ToolStripStatusLabel1.Text = "結線開始点の選択. (マウス右：選択終了)"
            Case 2 : ToolStripStatusLabel1.Text = "結線終了点の選択. (マウス右：結線開始点選択へ)"
            Case 3 : ToolStripStatusLabel1.Text = "削除線分の選択. マウス左：線分選択(同一線指定で解除) (マウス右：選択時→線削除、未選択時→線削除終了)"

            Case 4 : ToolStripStatusLabel1.Text = "[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)"
            Case 5 : ToolStripStatusLabel1.Text = "[拡大] 領域2点目指定"
            Case 6 : ToolStripStatusLabel1.Text = "[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)"
            Case 7 : ToolStripStatusLabel1.Text = "[縮小] 領域2点目指定"

            Case 8 : ToolStripStatusLabel1.Text = "削除点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→点削除、未選択時→点削除終了)"
            Case 9 : ToolStripStatusLabel1.Text = "移動点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→移動量指定、未選択時→点移動終了)"
            Case 10 : ToolStripStatusLabel1.Text = "移動点の選択. 領域2点目指定"
            Case 11 : ToolStripStatusLabel1.Text = "削除点の選択. 領域2点目指定"

            Case 12 : ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：編集ブロックを選択、右クリック：編集終了)"
            Case 13 : ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る"

            Case 14 : ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)"
            Case 15 : ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る"
            Case 16 : ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 17 : ToolStripStatusLabel1.Text = "[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)"
            Case 18 : ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る"
            Case 19 : ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る"
            Case 20 : ToolStripStatusLabel1.Text = "[ブロック削除] 左クリック：削除ブロックの選択、右クリック：削除終了"
            Case 21 : ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)"
            Case 22 : ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)"
            Case 23 : ToolStripStatusLabel1.Text = "[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)"

            Case 24 : ToolStripStatusLabel1.Text = "No24 ?????????????????????????????????????"

            Case 25 : ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 26 : ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 27 : ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 28 : ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.  (右クリック：選択時→移動量指定、未選択時→変形終了)"

            Case 29 : ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 30 : ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 31 : ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 32 : ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 33 : ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"

            Case 200 : ToolStripStatusLabel1.Text = "[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了"
            Case 210 : ToolStripStatusLabel1.Text = "[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了"
            Case 220 : ToolStripStatusLabel1.Text = "[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了"
            Case 240 : ToolStripStatusLabel1.Text = "[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了"
            Case 250 : ToolStripStatusLabel1.Text = "[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定"
            Case 260 : ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了"
            Case 261 : ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る"

            Case 300 : ToolStripStatusLabel1.Text = "[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください"
            Case 310 : ToolStripStatusLabel1.Text = "[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください"
            Case 320 : ToolStripStatusLabel1.Text = "[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください"
            Case 330 : ToolStripStatusLabel1.Text = "[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください"
            Case 340 : ToolStripStatusLabel1.Text = "[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください"

            Case 620 : ToolStripStatusLabel1.Text = "[土圧作用点：海側設定] 土圧作用点を登録してください"
            Case 630 : ToolStripStatusLabel1.Text = "[土圧作用点：陸側設定] 土圧作用点を登録してください"
            Case 640 : ToolStripStatusLabel1.Text = "[土圧作用点：海側編集] 編集する土圧作用点を選択してください"
            Case 650 : ToolStripStatusLabel1.Text = "[土圧作用点：陸側編集] 編集する土圧作用点を選択してください"
            Case Else : ToolStripStatusLabel1.Text = "コマンドを選択してください"
        End Select

    End Sub

    ''' <summary>
    ''' Completes a zoom gesture. It acts only in mode 0 or 1, and only while Raber_DispSW is True,
    ''' using Mouse_xa and Mouse_ya as the press point.
    ''' </summary>
    Private Sub Pic模式図_MouseUp(sender As Object, e As MouseEventArgs) Handles PicHei.MouseUp, PicHeiSlit.MouseUp, PicDan.MouseUp
        'pic模式図のマウスボタンＵＰイベント
        Dim ZuSw As Integer
        If ((mb_MouseEditMode <> 0 And Not (mb_MouseEditMode = 1))) Then Exit Sub
        If Raber_DispSW = True Then
            ZuSw = CInt(sender.tag)
            Mouse_xb = e.X
            Mouse_yb = e.Y
            ' Separates a click from a drag. A press at (100,100) and release at (101,101) are
            ' about 1.41 pixels apart, under 2, so this is a point zoom at the release point. A
            ' release at (103,100) is 3 pixels away and is treated as a rectangle.
            If Math.Sqrt((Mouse_xa - Mouse_xb) ^ 2 + (Mouse_ya - Mouse_yb) ^ 2) < 2 Then
                '--------------------------------------------------------------------------------------------------------
                ' (mb_MouseEditMode = 編集モード)
                '        0：拡大, 1:縮小
                '--------------------------------------------------------------------------------------------------------
                If mb_MouseEditMode = 0 Or mb_MouseEditMode = 1 Then
                    'グラフィック座標→寸法座標に変換してからスケール設定
                    Call GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya, ZuSw)   'グラフィック座標→寸法座標変換
                    ' Point zoom: GzToKz converts the released pixel to drawing coordinates, and
                    ' that point becomes the new view centre, scaled by 1.25 or 0.8.
                    Call Set_Dan_scl(mb_MouseEditMode, Mouse_kxa, Mouse_kya)
                End If
                '--------------------------------------------------------------------------------------------------------
            Else
                Select Case mb_MouseEditMode
                    '--------------------------------------------------------------------------------------------------------
                    Case 0    '拡大
                        ' A drag in enlarge mode makes the two pixel corners the new view
                        ' rectangle. The reduce call takes no box index because it uses only the
                        ' shared frame and extents.
                        Call Kakudai_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, ZuSw) 'グラフィック座標(ピクセル)から寸法座標に変換してスケール設定
                    Case 1    '縮小
                        Call Shukusho_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
                End Select
                '--------------------------------------------------------------------------------------------------------
            End If

            ' Clearing the band state and repainting leaves the mode as it was, and the prompt is
            ' shown again, so further zooms can follow in the same mode.
            Mouse_sw = 0
            Raber_DispSW = False
            sender.Refresh()

            Select Case mb_MouseEditMode
                Case 0 : Call Disp_Message(4)                        'メッセージ表示(領域選択)
                Case 1 : Call Disp_Message(6)                        'メッセージ表示(領域選択)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Zooms around (kx, ky) by a fixed factor, keeping the pixel frame size. For example, with a
    ''' frame 800 wide, z_scl 8 and enlarge, z_scl becomes 10 and the half width is 800/10/2 = 40,
    ''' so x_min = kx - 40 and x_max = kx + 40.
    ''' </summary>
    Public Sub Set_Dan_scl(SclSw As Integer, kx As Double, ky As Double)
        'スケールを1.25倍(SclSwの値が0の場合)、または0.8倍(1の場合)にした場合・・・
        Dim dex As Integer
        Dim dey As Integer
        Dim scl As Double
        dex = zx_max - zx_min
        dey = zy_max - zy_min
        If SclSw = 0 Then scl = 1.25 Else scl = 0.8
        '伸縮後の倍率が拡大限界、縮小限界の範囲内であるならば
        If Not (z_scl * scl > 100000.0) AndAlso Not (z_scl * scl < 2.5) Then
            z_scl = z_scl * scl
            x_min = kx - CDbl(dex) / z_scl / 2
            y_min = ky - CDbl(dey) / z_scl / 2
            x_max = kx + CDbl(dex) / z_scl / 2
            y_max = ky + CDbl(dey) / z_scl / 2
        End If
    End Sub

    ''' <summary>
    ''' Enlarges to the dragged rectangle. The corners are converted from pixels with the current
    ''' mapping, where Y is inverted, so a larger pixel Y gives a smaller drawing Y.
    ''' </summary>
    Public Sub Kakudai_disp(gxa As Integer, gya As Integer, gxb As Integer, gyb As Integer, ZuIndex As Integer)
        '現在の座標を基準に拡大する (2点の座標はグラフィック座標)
        Dim gx1 As Double
        Dim gy1 As Double
        Dim gx2 As Double
        Dim gy2 As Double
        Dim m_sc_wx_min As Double
        Dim m_sc_wx_max As Double
        Dim m_sc_wy_min As Double
        Dim m_sc_wy_max As Double

        ' Guards the divisions below; a zero or negative scale leaves the view untouched.
        If z_scl <= 0 Then Exit Sub
        gx1 = (gxa - zx_min) / z_scl + x_min
        gy1 = -(gya - zy_min) / z_scl + y_max
        gx2 = (gxb - zx_min) / z_scl + x_min
        gy2 = -(gyb - zy_min) / z_scl + y_max
        ' A drag narrower than 0.3 drawing units in either direction is not used as a zoom; the
        ' box is only repainted.
        If Math.Abs(gx1 - gx2) < 0.3 Or Math.Abs(gy1 - gy2) < 0.3 Then
            '領域が小さすぎる時は再描画のみ
            Select Case ZuIndex
                Case 0 : PicHei.Refresh()
                Case 1 : PicHeiSlit.Refresh()
                Case 2 : PicDan.Refresh()
            End Select
            Exit Sub
        End If

        'マウス座標の大きさ関係にかかわらず、マウスの２点を対角点にする
        If gx1 < gx2 Then
            x_max = gx2
            x_min = gx1
        Else
            x_max = gx1
            x_min = gx2
        End If
        If gy1 < gy2 Then
            y_max = gy2
            y_min = gy1
        Else
            y_max = gy1
            y_min = gy2
        End If

        '上下左右に1%、領域が10未満の時は0.1の余白を加えた座標を求める
        If (x_max - x_min) < 10.0 Then
            m_sc_wx_max = x_max + 0.1
            m_sc_wx_min = x_min - 0.1
        Else
            m_sc_wx_max = x_max + (x_max - x_min) * 0.01
            m_sc_wx_min = x_min - (x_max - x_min) * 0.01
        End If
        If (y_max - y_min) < 10.0 Then
            m_sc_wy_max = y_max + 0.1
            m_sc_wy_min = y_min - 0.1
        Else
            m_sc_wy_max = y_max + (y_max - y_min) * 0.01
            m_sc_wy_min = y_min - (y_max - y_min) * 0.01
        End If
        x_min = m_sc_wx_min
        y_min = m_sc_wy_min
        x_max = m_sc_wx_max
        y_max = m_sc_wy_max
        ' Mk_Dan_scl then fits this rectangle into the frame, so the drag's aspect ratio is not
        ' kept; the direction with spare room is widened.
        Call Mk_Dan_scl()
    End Sub

    ''' <summary>
    ''' Reduces the view so the current view shrinks into the dragged rectangle. Aval, the smaller
    ''' of the drag-to-view ratios on X and Y, divides the distances from the drag centre to each
    ''' view edge. Those distances are then laid out around the old view centre.
    ''' </summary>
    Public Sub Shukusho_disp(gxa As Integer, gya As Integer, gxb As Integer, gyb As Integer)
        '現在の座標を基準に縮小する (2点の座標はグラフィック座標)
        Dim gx1 As Double
        Dim gy1 As Double
        Dim gx2 As Double
        Dim gy2 As Double

        Dim cx As Double
        Dim cy As Double
        Dim oldcx As Double
        Dim oldcy As Double

        Dim nxr As Double
        Dim nxl As Double
        Dim nyt As Double
        Dim nyb As Double

        Dim Axr As Double
        Dim Ayt As Double
        If z_scl <= 0 Then Exit Sub
        gx1 = (gxa - zx_min) / z_scl + x_min
        gy1 = -(gya - zy_min) / z_scl + y_max
        gx2 = (gxb - zx_min) / z_scl + x_min
        gy2 = -(gyb - zy_min) / z_scl + y_max
        ' A drag under 0.01 drawing units in either direction does nothing, not even a repaint.
        If Math.Abs(gx1 - gx2) < 0.01 Or Math.Abs(gy1 - gy2) < 0.01 Then Exit Sub

        cx = (gx1 + gx2) / 2.0
        cy = (gy1 + gy2) / 2.0
        oldcx = (x_min + x_max) / 2
        oldcy = (y_min + y_max) / 2

        nxr = x_max - cx
        nyt = y_max - cy
        nxl = cx - x_min
        nyb = cy - y_min
        ' For example, with a view of 0..100 on X and a drag of 25..75, Axr = 50/100 = 0.5, cx =
        ' 50 and nxr = nxl = 50. The new range is 50 - 100 to 50 + 100, that is -50..150, twice as
        ' wide.
        Axr = Math.Abs(gx1 - gx2) / (x_max - x_min)
        Ayt = Math.Abs(gy1 - gy2) / (y_max - y_min)
        Dim Aval As Double
        If Axr < Ayt Then Aval = Axr Else Aval = Ayt
        ' The limit test uses z_scl * Aval and refuses the reduction before any extent changes, so
        ' a result below scale 2.5 or above 100000 leaves the view as it was.
        If z_scl * Aval > 100000.0 Or z_scl * Aval < 2.5 Then Exit Sub
        If gx1 < gx2 Then
            x_max = oldcx + nxr / Aval
            x_min = oldcx - nxl / Aval
        Else
            x_max = oldcx + nxr / Aval
            x_min = oldcx - nxl / Aval
        End If
        If gy1 < gy2 Then
            y_max = oldcy + nyt / Aval
            y_min = oldcy - nyb / Aval
        Else
            y_max = oldcy + nyt / Aval
            y_min = oldcy - nyb / Aval
        End If
        ' The new extents are refitted to the frame, which also sets the new z_scl.
        Call Mk_Dan_scl()
    End Sub

    ''' <summary>
    ''' Fits the extents to the pixel frame. z_scl is the smaller per-axis pixel-per-unit ratio, so
    ''' the whole area fits, and the extents are then widened about their centre to fill the frame
    ''' exactly. For example, a frame of 800x400 and an area of 100x100 give scl_x = 8, scl_y = 4
    ''' and z_scl = 4. The half widths become 800/4/2 = 100 and 400/4/2 = 50, so X spans centre ±100
    ''' and Y spans centre ±50.
    ''' </summary>
    Private Sub Mk_Dan_scl()
        '最大・最小座標から図面スケールを求める
        Dim dex As Integer
        Dim dey As Integer
        Dim optx As Double
        Dim opty As Double

        Dim scl_x As Double
        Dim scl_y As Double

        dex = zx_max - zx_min
        dey = zy_max - zy_min
        optx = x_max - x_min '最大・最小座標差分
        opty = y_max - y_min

        scl_x = dex / optx
        scl_y = dey / opty
        If scl_x < scl_y Then z_scl = scl_x Else z_scl = scl_y '短手方向にスケールを設定

        '表示枠中心座標計算
        Dim m_sc_cx As Double
        Dim m_sc_cy As Double
        Dim m_sc_wx_min As Double
        Dim m_sc_wy_min As Double
        Dim m_sc_wx_max As Double
        Dim m_sc_wy_max As Double

        m_sc_cx = (x_min + x_max) / 2                                               '中心座標
        m_sc_cy = (y_min + y_max) / 2

        m_sc_wx_min = m_sc_cx - CDbl(dex) / z_scl / 2                                     '表示枠（スケール表示領域）
        m_sc_wy_min = m_sc_cy - CDbl(dey) / z_scl / 2
        m_sc_wx_max = m_sc_cx + CDbl(dex) / z_scl / 2
        m_sc_wy_max = m_sc_cy + CDbl(dey) / z_scl / 2

        x_min = m_sc_wx_min
        y_min = m_sc_wy_min
        x_max = m_sc_wx_max
        y_max = m_sc_wy_max
    End Sub

    ''' <summary>
    ''' Switching tabs in TabControl模式 refits the drawing on the newly shown page. A tab matching
    ''' none of the three pages leaves ZuIndex at 0, so PicHei is refitted. The pixel frame is not
    ''' recomputed here.
    ''' </summary>
    Private Sub TabControl模式_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl模式.SelectedIndexChanged
        '断面図モード切替（TabControl）
        Dim ZuIndex As Integer

        If sender.selectedtab.name = TabPageHei.Name Then
            ZuIndex = 0
        ElseIf sender.selectedtab.name = TabPageHeiSlit.Name Then
            ZuIndex = 1
        ElseIf sender.selectedtab.name = TabPageDan.Name Then
            ZuIndex = 2
        End If
        Call ViewALL(ZuIndex)                                               '全体を表示する
    End Sub

    ''' <summary>
    ''' Lays out the form to its client size; it is skipped while minimized and while LoadSw is -1.
    ''' It enforces a minimum of 600x450, and setting Height or Width here raises Resize again with
    ''' the clamped size.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        If LoadSw = -1 Then Exit Sub

        If Me.Height < 450 Then Me.Height = 450
        If Me.Width < 600 Then Me.Width = 600

        Dim FH As Double
        Dim FW As Double

        Dim TabW As Double
        Dim TabH As Double

        Dim PW As Double
        Dim PH As Double

        'フォームの大きさに合わせる
        FW = Me.ClientSize.Width
        ' The usable height is the client height minus the menu, both tool strips and the status
        ' strip.
        FH = Me.ClientSize.Height - MenuStrip1.Height - ToolStrip1.Height - ToolStrip2.Height - StatusStrip1.Height

        'タブコントロールの大きさ設定
        If TabControl設計.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl設計.Width = CInt(TabW)
            TabControl設計.Height = CInt(TabH)

        ElseIf TabControl寸法.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl寸法.Width = CInt(TabW)
            TabControl寸法.Height = CInt(TabH)

        ElseIf TabControl外力.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl外力.Width = CInt(TabW)
            TabControl外力.Height = CInt(TabH)

        ElseIf TabControl配筋.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl配筋.Width = CInt(TabW)
            TabControl配筋.Height = CInt(TabH)

        ElseIf TabControl安全.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl安全.Width = CInt(TabW)
            TabControl安全.Height = CInt(TabH)

        ElseIf TabControl疲労.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl疲労.Width = CInt(TabW)
            TabControl疲労.Height = CInt(TabH)

        ElseIf TabControl模式.Visible = True Then
            TabW = FW
            TabH = FH
            TabControl模式.Width = CInt(TabW)
            TabControl模式.Height = CInt(TabH)
        End If

        '図面用のpictureboxの大きさ設定
        PW = FW - 8
        PH = FH - TabControl設計.ItemSize.Height - 8

        PicHei.Left = 0
        PicHei.Top = 0
        PicHei.Width = PW
        PicHei.Height = PH

        PicHeiSlit.Left = 0
        PicHeiSlit.Top = 0
        PicHeiSlit.Width = PW
        PicHeiSlit.Height = PH

        PicDan.Left = 0
        PicDan.Top = 0
        PicDan.Width = PW
        PicDan.Height = PH

        ' Places each tool panel against the bottom edge of its picture box area.
        PanelToolHei.Top = PH - PanelToolHei.Height
        PanelToolHeiSlit.Top = PH - PanelToolHeiSlit.Height
        PanelToolDan.Top = PH - PanelToolDan.Height
    End Sub

    ''' <summary>
    ''' Handles Selecting on all seven tab controls, which fires before the tab changes, and passes
    ''' the control to Tab切替Action.
    ''' </summary>
    Private Sub TabControl寸法_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl外力.Selecting, TabControl安全.Selecting, TabControl配筋.Selecting, TabControl寸法.Selecting, TabControl設計.Selecting, TabControl模式.Selecting, TabControl疲労.Selecting
        Dim MyTab As TabControl
        MyTab = sender
        Call Tab切替Action(MyTab)

    End Sub

    ''' <summary>
    ''' Loads option values from KOpt.txt in APP_PATH; if the file is missing, an error is shown and
    ''' nothing changes. Each line is read as a leading value by Input, then LineInput takes the
    ''' rest of that line, so the reads must stay paired to remain aligned with the lines.
    ''' </summary>
    Private Sub BtnKOpt_Click(sender As Object, e As EventArgs) Handles BtnKOpt.Click
        'K-SON （改造）用のオプション設定ファイルをメインフレームの格納フォルダから読み込む
        '    ⇒ メインフレームで読み込まれるオプション設定（APサーバへ設定）　　と　検討書出力書式
        Dim TxtKOptFile As String
        TxtKOptFile = HensuIO.APP_PATH + "\KOpt.txt"
        If Not System.IO.File.Exists(TxtKOptFile) Then
            MsgBox(TxtKOptFile + "を開けません。読み込みを中止します", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "読み込みエラー")
            Exit Sub
        End If
        Dim OPT_Work As Integer                                                                     '汎用読込み変数

        Dim Msgstr As String = "以下のオプションを読み込みました" & vbCrLf
        Dim FileNo As Integer
        Dim Bakstr As String
        FileNo = FreeFile()
        FileOpen(FileNo, TxtKOptFile, OpenMode.Input, OpenAccess.Default)
        Try
        '***************************************************************************************************
        '   No.001  V9.1    底面反力度追加
        Input(FileNo, OPT_Work)                                             '   H28.11.11
        'フォルダをスキップ
        Bakstr = LineInput(FileNo)                                              '   H29.03.30

        '***************************************************************************************************
        '---   スリット式岸壁用控え工の主働土圧計算用土中礫喫水チャート
        Input(FileNo, HensuKOpt.SlitFuyuOpt)
        ' The rest of the second line becomes the label shown with the loaded
        ' HensuKOpt.SlitFuyuOpt value.
        Bakstr = LineInput(FileNo)
        Msgstr = Msgstr & Bakstr & "⇒[" & HensuKOpt.SlitFuyuOpt & "]" & vbCrLf
        MsgBox(Msgstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Nothing)

        Finally
        ' Closes the file number even when a read throws, for example on a file with fewer lines
        ' than expected.
        FileClose(FileNo)
        End Try
    End Sub

    ''' <summary>
    ''' Shows an explanatory image in PicWL for whichever water-level box gained focus. The image is
    ''' loaded from the Material folder under APP_PATH on every focus.
    ''' </summary>
    Private Sub TxtHWL_GotFocus(sender As Object, e As EventArgs) Handles TxtKissui.GotFocus, TxtRWL_X.GotFocus, TxtRWL_L.GotFocus, TxtRWL_H.GotFocus, TxtLWL.GotFocus, TxtInsideWL.GotFocus, TxtHWL.GotFocus, TxtXWL.GotFocus, txtXWLName.GotFocus

        Dim oldGazou As Image = PicWL.BackgroundImage
        If sender.name = TxtHWL.Name Then           '高水位
            Dim gazou As Image
            gazou = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体HWLF.png"))
            PicWL.BackgroundImage = gazou
            PicWL.BackgroundImageLayout = ImageLayout.Center
        ElseIf sender.name = TxtLWL.Name Then       '低水位
            Dim gazou As Image
            gazou = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体LWLF.png"))
            PicWL.BackgroundImage = gazou
            PicWL.BackgroundImageLayout = ImageLayout.Center
        ElseIf sender.name = txtXWLName.Name Or sender.name = TxtXWL.Name Then       '設計高潮位
            Dim gazou As Image
            gazou = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体未選択F.png"))
            PicWL.BackgroundImage = gazou
            PicWL.BackgroundImageLayout = ImageLayout.Center
        ElseIf sender.name = TxtRWL_H.Name Or sender.name = TxtRWL_L.Name Or sender.name = TxtRWL_X.Name Then
            Dim gazou As Image
            gazou = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体RWLF.png"))
            PicWL.BackgroundImage = gazou
            PicWL.BackgroundImageLayout = ImageLayout.Center
        ElseIf sender.name = TxtInsideWL.Name Then

            Dim gazou As Image
            gazou = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体内部水位F.png"))
            PicWL.BackgroundImage = gazou
            PicWL.BackgroundImageLayout = ImageLayout.Center
        ElseIf sender.name = TxtKissui.Name Then

            Dim gazou As Image
            gazou = Image.FromFile(System.IO.Path.Combine(APP_PATH, "Material", "mng壁体喫水F.png"))
            PicWL.BackgroundImage = gazou
            PicWL.BackgroundImageLayout = ImageLayout.Center

        End If
        ' The previous image is disposed only after it has been replaced. If no branch matched,
        ' BackgroundImage is still the old object, so it is kept.
        If oldGazou IsNot Nothing AndAlso oldGazou IsNot PicWL.BackgroundImage Then oldGazou.Dispose()

    End Sub

    ''' <summary>
    ''' Opens frm疲労検討点 modally; this handler returns only after that form closes.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        frm疲労検討点.ShowDialog()
    End Sub

End Class
