' Keeps the main input form in step with what the user is looking at and computes the overall
' caisson widths shown on it. A tab change re-syncs the form through GetValue and SetValue, then
' refreshes width labels, the base-slab width text or the diagram for the tab group that changed.
' Focus handlers for the dimension boxes load a matching picture from the Material folder under
' APP_PATH and put a hint in the status bar. The division-count combos turn segment-width boxes on
' or off and record in DataFlg that data changed. GetH, GetF and GetKtype read the text boxes
' directly, so the width labels follow the current entries rather than stored data.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs for whichever TabControl changed selection; WTab.Name picks the tab group and
    ''' SelectedTab.Name picks the page inside it.
    ''' </summary>
    Private Sub Tab切替Action(ByVal WTab As System.Windows.Forms.TabControl)
        ' GetValue(1) is called only while DataFlg is still 0, so once a change is flagged it
        ' stays flagged here; GetValue(0) and SetValue below run on every tab change, before any
        ' group-specific refresh.
        If DataFlg = 0 Then DataFlg = GetValue(1) 'まだ、データある場合。データの有無を調査

        '再表示

        GetValue(0)
        SetValue()

        If WTab.Name = (TabControl設計.Name) Then '設計条件タブ
            Select Case WTab.SelectedTab.Name
                Case TabPage設計1.Name
                Case TabPage設計2.Name
                Case TabPage設計3.Name
                Case TabPage設計4.Name
                Case TabPage設計5.Name
                Case TabPage設計6.Name
                Case TabPage設計許容.Name
                Case TabPage設計限界1.Name

            End Select
        ElseIf WTab.Name = (TabControl寸法.Name) Then '寸法タブ

            ' Width labels are rebuilt each time the dimension group is shown, so they reflect any
            ' boxes edited on other pages.
            DispAllHaba() '幅寸法表示

            Select Case WTab.SelectedTab.Name
                Case TabPage寸法1.Name
                Case TabPage寸法2.Name

                Case TabPage寸法スリット.Name
                    Set_Grid_Slit(AeC_GRID1) 'スリット欄
            End Select
        ElseIf WTab.Name = (TabControl外力.Name) Then '外力タブ
            ' g底全(0) holds the overall base-slab width in the first direction, taken from
            ' TeiスパンSet2 with gZ3, gZ4 and gZ4Span; the label shows it to three decimals, e.g.
            ' 12.5 becomes "底版全体幅 12.500m".
            g底全(0) = TeiスパンSet2(0, gZ3, gZ4, gZ4Span)
            Lbl底版全体幅.Text = ("底版全体幅 " & Format(g底全(0), "0.000") & "m")
            ' When 函Sw is 1 a second width is worked out from gB3, gB4 and gB4Span into g底全(1),
            ' and the label is replaced by one showing both directions.
            If 函Sw = 1 Then
                g底全(1) = TeiスパンSet2(0, gB3, gB4, gB4Span)

                Lbl底版全体幅.Text = ("底版全体幅 [法直方向" & Format(g底全(0), "0.000") & "m]、[法平方向" & Format(g底全(1), "0.000") & "m]")
            End If


            Select Case WTab.SelectedTab.Name
                Case TabPage揚圧力.Name
                Case TabPage底版反力.Name
                Case TabPage波圧.Name
                Case TabPage土圧.Name
                Case TabPage積載荷重.Name
                Case TabPage上載荷重.Name

                Case TabPage動水圧.Name

            End Select
        ElseIf WTab.Name = (TabControl配筋.Name) Then '配筋タブ

            Select Case WTab.SelectedTab.Name
                Case TabPage配筋1.Name
                Case TabPage配筋2.Name
                Case TabPage配筋3.Name

            End Select

        ElseIf WTab.Name = (TabControl安全.Name) Then '安全タブ

            Select Case WTab.SelectedTab.Name
                Case TabPage係数1.Name
                Case TabPage係数2.Name
                Case TabPage係数3.Name
            End Select
        ElseIf WTab.Name = (TabControl模式.Name) Then '模式タブ
            Dim nm1 As String
            nm1 = WTab.SelectedTab.Name
            ' F模式 stays at the Integer default 0 when the selected page matches none of the three
            ' cases, so ViewALL then draws the first pattern.
            Dim F模式 As Integer
            Select Case nm1
                Case TabPageHei.Name : F模式 = 0
                Case TabPageHeiSlit.Name : F模式 = 1
                Case TabPageDan.Name : F模式 = 2
            End Select

            ' ViewALL receives 0, 1 or 2, following the order of the Hei, HeiSlit and Dan pages.
            ViewALL(F模式)

        ElseIf WTab.Name = (TabControl疲労.Name) Then '疲労タブ

        End If

    End Sub

    ''' <summary>
    ''' Each GotFocus handler below works the same way: point PictureBox5 at an image file under
    ''' APP_PATH\Material, load it, and put a one-line hint in the status bar.
    ''' </summary>
    Private Sub TxtKH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKJotan.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M上端標高.png")

        ' Load reads the image from ImageLocation at once, so the picture has changed before the
        ' status text is updated.
        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "ケーソン上端標高を設定します"
    End Sub

    Private Sub TxtYH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYJotan.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M遊水部上端標高.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "遊水部上端標高を設定します"
    End Sub

    Private Sub txtKKatan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKKatan.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M下端標高.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "ケーソン下端標高を設定します"
    End Sub

    Private Sub TxtMae_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMae.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M前壁.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "前壁厚を設定します"
    End Sub

    Private Sub TxtKou_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKou.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M後壁.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "後壁厚を設定します"
    End Sub

    Private Sub TxtKouY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKouY.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M遊水部後壁.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "後壁－遊水部厚を設定します"
    End Sub

    Private Sub TxtSokuHyou_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSoku.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M側壁.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "側壁厚を設定します"
    End Sub

    Private Sub TxtKaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKaku.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M隔壁.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "隔壁厚を設定します"
    End Sub

    Private Sub TxtKakuY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKakuY.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M遊水部隔壁.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "隔壁－遊水部厚を設定します"
    End Sub

    Private Sub TxtHanti_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHanti.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mハンチ.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "ハンチ厚を設定します"
    End Sub

    Private Sub txtFuta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuta.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mふた.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "ふた厚を設定します"
    End Sub

    Private Sub txtNakaSuna_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuna.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M中詰砂.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "中詰砂厚を設定します"
    End Sub

    Private Sub txtBallast1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBallast1.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mバラスト1.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "バラスト材１厚を設定します"
    End Sub

    Private Sub txtBallast2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBallast2.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mバラスト2.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "バラスト材２厚を設定します"
    End Sub

    Private Sub TxtTei_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTei.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M底版.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "底版厚を設定します"
    End Sub

    Private Sub TxtMat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMat.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M摩擦増大マット.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "摩擦増大マット厚を設定します"
    End Sub

    Private Sub txtFutaY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFutaY.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mふた遊水部.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "ふた厚-遊水部を設定します"
    End Sub

    Private Sub txtNakaSunaY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSunaY.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M遊水部中詰砂.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "中詰砂厚-遊水部を設定します"
    End Sub

    Private Sub txtBallast1Y_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBallast1Y.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M遊水部バラスト1.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "バラスト材１厚-遊水部を設定します"
    End Sub

    Private Sub txtBallast2Y_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBallast2Y.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M遊水部バラスト2.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "バラスト材２厚-遊水部を設定します"
    End Sub

    ''' <summary>
    ''' Both footing-width boxes share one handler and one picture; the same pairing is used for the
    ''' tip-height, root-height and haunch boxes below.
    ''' </summary>
    Private Sub Txt3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuHaba1.GotFocus, txtFuHaba0.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mフーチング幅.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "フーチング幅を設定します"
    End Sub

    Private Sub Txt4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuSen0.GotFocus, txtFuSen1.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M先端高.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "フーチング先端高を設定します"
    End Sub

    Private Sub Txt5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuTuke0.GotFocus, txtFuTuke1.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "M付根高.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "フーチング付根高を設定します"
    End Sub

    Private Sub Txt6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuHanti1.GotFocus, txtFuHanti0.GotFocus
        PictureBox5.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mフーチングハンチ.png")

        PictureBox5.Load()
        ToolStripStatusLabel1.Text = "フーチングハンチを設定します"
    End Sub

    ''' <summary>
    ''' The slit-count box only sets the hint and leaves whatever picture PictureBox9 already shows.
    ''' </summary>
    Private Sub TxtSlitN_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitN.GotFocus
        ToolStripStatusLabel1.Text = "スリット数を入力します"
    End Sub
    ''' <summary>
    ''' Slit dimension boxes use PictureBox9 instead of PictureBox5, so the two pictures are updated
    ''' independently.
    ''' </summary>
    Private Sub TxtSlitH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitH.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット幅縦.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "スリット長さを入力します"
    End Sub
    Private Sub TxtSlitKatan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitKatan.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット下端位置.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "スリット下端位置を入力します"

    End Sub

    Private Sub TxtUpHariH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUpHariH.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット上部梁.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "ケーソン下端～上部梁中心位置距離を入力します"

    End Sub
    Private Sub TxtDnHariH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDnHariH.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット下部梁.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "ケーソン下端～下部梁中心位置距離を入力します"

    End Sub

    Private Sub TxtSlitKyori_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitKyori.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット間隔A.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "スリット間距離Ａを入力します"
    End Sub
    Private Sub TxtSlitB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitB.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット幅横.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "スリット幅を入力します"
    End Sub
    Private Sub TxtSlitKankaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitKankaku.GotFocus
        PictureBox9.ImageLocation = System.IO.Path.Combine(APP_PATH, "Material", "Mスリット間隔B.png")

        PictureBox9.Load()
        ToolStripStatusLabel1.Text = "スリット間距離Ｂを入力します"
    End Sub

    ''' <summary>
    ''' Leaving any of these five slit boxes clears PictureBox9's ImageLocation; the upper- and
    ''' lower-beam boxes and the slit-count box are not included, so their picture stays after focus
    ''' leaves.
    ''' </summary>
    Private Sub TxtSlitH_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSlitKatan.LostFocus, TxtSlitB.LostFocus, TxtSlitKankaku.LostFocus, TxtSlitKyori.LostFocus, TxtSlitH.LostFocus
        PictureBox9.ImageLocation = Nothing

    End Sub

    ''' <summary>
    ''' Opens the PDF next to the program through the shell, so it shows in whatever program handles
    ''' PDF files; both the menu item and the toolbar button lead here.
    ''' </summary>
    Private Sub 操作説明HToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 操作説明HToolStripMenuItem.Click, 操作説明ToolStripButton.Click
        Dim strFileName As String
        '　説明書（PDFファイル）の入っているフォルダー名は何かしら？
        strFileName = APP_PATH & "\操作説明.pdf"
        ' Any failure to start the document, such as a missing file, is shown as a warning box
        ' with the exception text instead of being raised.
        Try
            '　説明書のPDFファイルを開けてみる
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            '　説明書が無くてファイルが開けなかったとき
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub 商品概説GToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 商品概説GToolStripMenuItem.Click
        Dim strFileName As String
        '　説明書（PDFファイル）の入っているフォルダー名は何かしら？
        strFileName = APP_PATH & "\商品概説.pdf"
        Try
            '　説明書のPDFファイルを開けてみる
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            '　説明書が無くてファイルが開けなかったとき
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Hands a web address to the shell, which opens it in the default browser; failures are
    ''' reported the same way as for the PDFs.
    ''' </summary>
    Private Sub よくあるご質問FAQToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles よくあるご質問FAQToolStripMenuItem.Click
        Dim strFileName As String
        '　説明書（Webファイル）の入っているフォルダー名は何かしら？
        strFileName = "https://www.vendor-site.example/products/k18/faq.htm"
        Try
            '　説明書のWebファイルを開けてみる
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            '　説明書が無くてファイルが開けなかったとき
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the about form modally, so the main form waits until it is closed.
    ''' </summary>
    Private Sub バージョン情報VToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles バージョン情報VToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub


    ''' <summary>
    ''' Turns the zero-based combo index into a division count; with no selection SelectedIndex is
    ''' -1, so the count is 0.
    ''' </summary>
    Function GetRNumA() As Integer
        Dim GetRNum As Integer

        GetRNum = ComboRNA.SelectedIndex + 1
        Return GetRNum

    End Function
    Function GetRNum1() As Integer
        Dim GetRNum As Integer

        GetRNum = ComboRN1.SelectedIndex + 1
        Return GetRNum

    End Function

    ''' <summary>
    ''' Shared by both division combos; the Tag value ("RNA" or "RN1") decides which count and which
    ''' text boxes are affected, read through late binding on sender.
    ''' </summary>
    Private Sub ComboRN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboRN1.SelectedIndexChanged, ComboRNA.SelectedIndexChanged
        ' All three focus markers are set back to -1 whenever either division count changes.
        FocusA = -1
        Focus1 = -1
        FocusY = -1

        If sender.tag = "RNA" Then  '前壁全体
            ' DataFlg is set to 1 and the stored count updated only when the new count differs
            ' from RNumA, so picking the same count again is not counted as a change.
            If sender.selectedindex + 1 <> RNumA Then  '現在表示されている情報と異なる場合再設定
                DataFlg = 1   'データ変更あり
                RNumA = sender.selectedindex + 1
            End If
        ElseIf sender.tag = "RN1" Then  '前壁分割
            If sender.selectedindex + 1 <> RNum1 Then  '現在表示されている情報と異なる場合再設定
                DataFlg = 1   'データ変更あり
                RNum1 = sender.selectedindex + 1
            End If
        End If

        If sender.tag = "RNA" Then  '前壁全体
            ' DammyTxt is reused as a scratch array holding the eight segment-width boxes for the
            ' chosen direction.
            ReDim DammyTxt(8)

            DammyTxt(0) = TxtRSzA1 : DammyTxt(1) = TxtRSzA2 : DammyTxt(2) = TxtRSzA3 : DammyTxt(3) = TxtRSzA4


            DammyTxt(4) = TxtRSzA5 : DammyTxt(5) = TxtRSzA6

            DammyTxt(6) = TxtRSzA7 : DammyTxt(7) = TxtRSzA8

            ' Enables the first RNumA boxes and disables the rest; with RNumA = 3, boxes 0 to 2
            ' are enabled and 3 to 7 disabled.
            For i As Integer = 0 To 7
                If i <= RNumA - 1 Then
                    DammyTxt(i).Enabled = True
                Else
                    DammyTxt(i).Enabled = False
                End If

            Next i

        ElseIf sender.tag = "RN1" Then  '前壁分割

            '隔壁前壁除く　前壁幅寸法
            ReDim DammyTxt(8)

            DammyTxt(0) = TxtRSz11 : DammyTxt(1) = TxtRSz12 : DammyTxt(2) = TxtRSz13 : DammyTxt(3) = TxtRSz14

            DammyTxt(4) = TxtRSz15 : DammyTxt(5) = TxtRSz16

            DammyTxt(6) = TxtRSz17 : DammyTxt(7) = TxtRSz18

            For i As Integer = 0 To 7
                If i <= RNum1 - 1 Then
                    DammyTxt(i).Enabled = True
                Else
                    DammyTxt(i).Enabled = False
                End If

            Next i

            '遊水部分割、
            ReDim DammyTxt(8)

            ' The water-chamber boxes follow the same count RNum1 as the parallel-direction boxes,
            ' so both rows always show the same number of enabled segments.
            DammyTxt(0) = TxtRSz1Y1 : DammyTxt(1) = TxtRSz1Y2 : DammyTxt(2) = TxtRSz1Y3 : DammyTxt(3) = TxtRSz1Y4
            DammyTxt(4) = TxtRSz1Y5 : DammyTxt(5) = TxtRSz1Y6
            DammyTxt(6) = TxtRSz1Y7 : DammyTxt(7) = TxtRSz1Y8

            For i As Integer = 0 To 7
                If i <= RNum1 - 1 Then
                    DammyTxt(i).Enabled = True
                Else
                    DammyTxt(i).Enabled = False
                End If

            Next i

        End If

        ' Repaints PictureBox6 so its drawing picks up the new division count, then the width
        ' labels are refreshed.
        PictureBox6.Invalidate()


        DispAllHaba() '幅寸法表示

    End Sub

    ''' <summary>
    ''' Builds the three overall-width labels from GetH and GetF; the perpendicular label also shows
    ''' the sum of both footing widths.
    ''' </summary>
    Sub DispAllHaba()

        LblRAll.Text = "法線直角方向" & Format(GetH(0), "0.000") & "m(フーチング部" & Format(GetF(0) + GetF(1), "0.000") & "m)"
        Lbl1AllN.Text = "法線平行方向" & Format(GetH(1), "0.000") & "m"
        ' The water-chamber label is filled only for type 1 or 4 and emptied otherwise; GetKtype
        ' returns 1 when CheckSlit is checked.
        If GetKtype() = 1 Or GetKtype() = 4 Then
            Lbl1AllY.Text = "法線平行方向－遊水部" & Format(GetH(2), "0.000") & "m"
        Else
            Lbl1AllY.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Adds the segment widths and wall thicknesses for one direction: Sw 0 is normal to the line,
    ''' Sw 1 parallel to it, any other value the water-chamber row; every reading goes through
    ''' funMarume with 0.001.
    ''' </summary>
    Function GetH(ByVal Sw As Integer) As Double
        Dim i As Integer
        Dim RNum As Integer
        Dim 前壁厚 As Double
        Dim 後壁厚 As Double
        Dim 後壁厚Y As Double
        Dim 隔壁厚 As Double
        Dim ダミー1() As Double
        Dim H幅 As Double
        Dim FutabaHensa As Double

        ' Nine slots are allocated; only the first eight are filled and only the first RNum are
        ' added.
        ReDim ダミー1(8)


        ' The normal direction uses the front and rear wall boxes, the separate water-chamber rear
        ' wall, and the A-row segment widths.
        If Sw = 0 Then
            RNum = GetRNumA()  '前壁分割数
            前壁厚 = funMarume(Val(txtMae.Text), 0.001, 0)           '前壁厚
            後壁厚 = funMarume(Val(txtKou.Text), 0.001, 0)           '後壁厚
            後壁厚Y = funMarume(Val(txtKouY.Text), 0.001, 0)         '後壁厚
            隔壁厚 = funMarume(Val(txtKaku.Text), 0.001, 0)          '隔壁厚

            ダミー1(0) = funMarume(Val(TxtRSzA1.Text), 0.001, 0)
            ダミー1(1) = funMarume(Val(TxtRSzA2.Text), 0.001, 0)
            ダミー1(2) = funMarume(Val(TxtRSzA3.Text), 0.001, 0)
            ダミー1(3) = funMarume(Val(TxtRSzA4.Text), 0.001, 0)
            ダミー1(4) = funMarume(Val(TxtRSzA5.Text), 0.001, 0)
            ダミー1(5) = funMarume(Val(TxtRSzA6.Text), 0.001, 0)
            ダミー1(6) = funMarume(Val(TxtRSzA7.Text), 0.001, 0)
            ダミー1(7) = funMarume(Val(TxtRSzA8.Text), 0.001, 0)

            ' Only this direction includes the footing widths, taken from both footing-width
            ' boxes.
            FutabaHensa = GetF(0) + GetF(1) 'フタ幅加算

        ElseIf Sw = 1 Then
            ' In the parallel direction both end walls take the side-wall thickness from TxtSoku;
            ' 後壁厚Y is not read and keeps its default 0.
            RNum = GetRNum1()  '前壁分割数
            前壁厚 = funMarume(Val(TxtSoku.Text), 0.001, 0)           '前壁厚
            後壁厚 = funMarume(Val(TxtSoku.Text), 0.001, 0)           '後壁厚
            隔壁厚 = funMarume(Val(txtKaku.Text), 0.001, 0)          '隔壁厚

            ダミー1(0) = funMarume(Val(TxtRSz11.Text), 0.001, 0)
            ダミー1(1) = funMarume(Val(TxtRSz12.Text), 0.001, 0)
            ダミー1(2) = funMarume(Val(TxtRSz13.Text), 0.001, 0)
            ダミー1(3) = funMarume(Val(TxtRSz14.Text), 0.001, 0)
            ダミー1(4) = funMarume(Val(TxtRSz15.Text), 0.001, 0)
            ダミー1(5) = funMarume(Val(TxtRSz16.Text), 0.001, 0)
            ダミー1(6) = funMarume(Val(TxtRSz17.Text), 0.001, 0)
            ダミー1(7) = funMarume(Val(TxtRSz18.Text), 0.001, 0)
            FutabaHensa = 0
        Else
            ' Same as the parallel direction except the partition thickness comes from txtKakuY
            ' and the widths from the water-chamber row.
            RNum = GetRNum1()  '前壁分割数
            前壁厚 = funMarume(Val(TxtSoku.Text), 0.001, 0)           '前壁厚
            後壁厚 = funMarume(Val(TxtSoku.Text), 0.001, 0)           '後壁厚
            隔壁厚 = funMarume(Val(txtKakuY.Text), 0.001, 0)         '隔壁厚

            ダミー1(0) = funMarume(Val(TxtRSz1Y1.Text), 0.001, 0)
            ダミー1(1) = funMarume(Val(TxtRSz1Y2.Text), 0.001, 0)
            ダミー1(2) = funMarume(Val(TxtRSz1Y3.Text), 0.001, 0)
            ダミー1(3) = funMarume(Val(TxtRSz1Y4.Text), 0.001, 0)
            ダミー1(4) = funMarume(Val(TxtRSz1Y5.Text), 0.001, 0)
            ダミー1(5) = funMarume(Val(TxtRSz1Y6.Text), 0.001, 0)
            ダミー1(6) = funMarume(Val(TxtRSz1Y7.Text), 0.001, 0)
            ダミー1(7) = funMarume(Val(TxtRSz1Y8.Text), 0.001, 0)
            FutabaHensa = 0
        End If


        ' Only the enabled-segment count is summed, so values left in disabled boxes do not count;
        ' with RNum 0 nothing is added.
        For i = 0 To RNum - 1
            H幅 = H幅 + ダミー1(i)
        Next i

        ' With a slit in the normal direction, one inner wall uses the water-chamber rear
        ' thickness and the rest use the partition thickness; e.g. RNum 3, segments 3.0 each,
        ' front 0.5, 後壁厚Y 0.4, partition 0.3, rear 0.5, footings 1.0 + 1.0 gives 9.0 + 0.5 + 0.4 +
        ' 0.3 + 0.5 + 2.0 = 12.7.
        If Sw = 0 And (GetKtype() = 1 Or GetKtype() = 4) Then
            Dim Ytyouroa1 As Integer
            Ytyouroa1 = 0
            If RNum > 1 Then Ytyouroa1 = 1

            Dim Ytyouroa2 As Integer
            Ytyouroa2 = 0
            If RNum > 2 Then Ytyouroa2 = RNum - 2

            H幅 = H幅 + 前壁厚 + 後壁厚Y * Ytyouroa1 + 隔壁厚 * Ytyouroa2 + 後壁厚 + FutabaHensa
        Else
            ' Otherwise every inner wall is a partition: with the same numbers, RNum 3 gives 9.0 +
            ' 0.5 + 0.3 × 2 + 0.5 + 2.0 = 12.6, and FutabaHensa is 0 outside the normal direction.
            H幅 = H幅 + 前壁厚 + 隔壁厚 * (RNum - 1) + 後壁厚 + FutabaHensa
        End If
        ' The total goes through funMarume at 0.001 again, matching the three-decimal format used
        ' for the labels.
        GetH = funMarume(H幅, 0.001, 0)

    End Function

    ''' <summary>
    ''' URSw 1 reads txtFuHaba0 and any other value reads txtFuHaba1; callers add GetF(0) and
    ''' GetF(1) to cover both footings.
    ''' </summary>
    Function GetF(ByVal URSw As Integer) As Double
        Dim Fuhaba As Double

        If URSw = 1 Then
            Fuhaba = funMarume(Val(txtFuHaba0.Text), 0.001, 0)           'フーチング幅
        Else
            Fuhaba = funMarume(Val(txtFuHaba1.Text), 0.001, 0)           'フーチング幅

        End If
        GetF = Fuhaba
    End Function

    ''' <summary>
    ''' Follows the same switch mapping as GetF: URSw 1 reads txtFuHanti0, any other value reads
    ''' txtFuHanti1.
    ''' </summary>
    Function GetFuHanti(ByVal URSw As Integer) As Double
        Dim 値 As Double

        If URSw = 1 Then
            値 = funMarume(Val(txtFuHanti0.Text), 0.001, 0)           'フーチングハンチ
        Else
            値 = funMarume(Val(txtFuHanti1.Text), 0.001, 0)           'フーチングハンチ

        End If
        GetFuHanti = 値
    End Function

    ''' <summary>
    ''' The type depends only on the slit check box: 0 when it is unchecked, 1 when it is checked.
    ''' </summary>
    Function GetKtype() As Integer
        Dim 形状 As Integer

        If CheckSlit.Checked = False Then           '遊水部なし
            形状 = 0
        Else
            形状 = 1
        End If
        GetKtype = 形状


    End Function


End Class
