' Drives part of the main input form: it switches the layout between standard and breakwater-head
' caissons, and between the two analysis modes chosen by RadioKei and RadioBou. It also checks the
' entered data before a calculation. ChkErrorData gathers every problem into one message and
' returns -1, or returns 0 when there are none. ChkWarningData follows the same pattern but lets
' the user choose to continue. SetCombo12 builds the shared list of bar diameters (Soe, Dan1,
' NSoe), and SetComboSub copies it into combo boxes. The bulk-apply handler copies one row's bar
' choice onto every visible member button of that row and keeps a backup so that row's 戻す button
' can undo it.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both radio buttons raise this event, so the one being cleared exits at once and the layout
    ''' is switched only once, by the newly checked button. Standard caisson disables the
    ''' head-direction groups and the trunk-side cover inputs and shortens the labels; the other
    ''' choice restores them. Properties are reached late-bound through sender, so this relies on
    ''' Option Strict Off.
    ''' </summary>
    Private Sub Radio標準函_CheckedChanged(sender As Object, e As EventArgs) Handles Radio堤頭函.CheckedChanged, Radio標準函.CheckedChanged
        If sender.checked = False Then Exit Sub
        If sender.name = Radio標準函.Name Then
            GroupBox堤頭函の方向.Enabled = False
            GroupBoxExtra1.Enabled = False

            CheckBoxDoSw0.Text = "法線直角方向側壁"
            CheckBoxDoSw3.Visible = False

            TabPage疲労堤頭方向.Enabled = False

            Lbl側壁堤頭側外側.Text = "側壁外側"
            Lbl側壁堤頭側内側.Text = "側壁内側"

            Lbl側壁堤幹側外側.Enabled = False
            Lbl側壁堤幹側内側.Enabled = False
            Txtかぶり側壁堤幹側外0.Enabled = False
            Txtかぶり側壁堤幹側外1.Enabled = False
            Txtかぶり側壁堤幹側内0.Enabled = False
            Txtかぶり側壁堤幹側内1.Enabled = False
        Else
            GroupBox堤頭函の方向.Enabled = True
            GroupBoxExtra1.Enabled = True

            CheckBoxDoSw0.Text = "法線直角方向堤頭側側壁"
            CheckBoxDoSw3.Visible = True

            ' The fatigue tab is enabled only when RadioGen is also checked; otherwise its current
            ' Enabled state is left unchanged.
            If RadioGen.Checked = True Then TabPage疲労堤頭方向.Enabled = True

            Lbl側壁堤頭側外側.Text = "側壁堤頭側外側"
            Lbl側壁堤頭側内側.Text = "側壁堤頭側内側"
            Lbl側壁堤幹側外側.Enabled = True
            Lbl側壁堤幹側内側.Enabled = True
            Txtかぶり側壁堤幹側外0.Enabled = True
            Txtかぶり側壁堤幹側外1.Enabled = True
            Txtかぶり側壁堤幹側内0.Enabled = True
            Txtかぶり側壁堤幹側内1.Enabled = True


        End If
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' Modal, so this handler does not return until the option dialog closes.
        frm枠外オプション.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared by the two mode radios and ChkKPtn. Sender's Checked state is not tested, so the
    ''' handler runs for the radio being cleared as well as for the one being set. Every dependent
    ''' control is first reset to hidden or disabled, and each branch then re-enables only what its
    ''' mode needs.
    ''' </summary>
    Private Sub RadioKei_CheckedChanged(sender As Object, e As EventArgs) Handles RadioKei.CheckedChanged, RadioBou.CheckedChanged, ChkKPtn.CheckedChanged
        ' A ChkKPtn change has no effect on the RadioBou layout, so it is ignored while RadioBou
        ' is selected.
        If sender.name = ChkKPtn.Name And RadioBou.Checked = True Then Exit Sub
        GroupBox函の検討方法.Enabled = False

        GroupBox終局揚圧力堤頭.Visible = False
        GroupBox使用揚圧力堤頭.Visible = False
        疲労破壊ToolStripButton.Enabled = False
        疲労破壊ToolStripMenuItem.Enabled = False

        配筋編集ToolStripMenuItem.Enabled = False

        If sender.name = RadioBou.Name Then

            ChkKPtn.Enabled = False
            PanelYouB1.Visible = True
            PanelYouK1.Visible = False

            ' The head-caisson method group and the ultimate uplift group appear only when ProSw
            ' is 1. The service uplift group additionally needs RadioGen.
            If (HensuIO.ProSw = 1) Then
                GroupBox函の検討方法.Enabled = True

                GroupBox終局揚圧力堤頭.Visible = True
                If RadioGen.Checked Then
                    GroupBox使用揚圧力堤頭.Visible = True
                End If
            End If

            If RadioGen.Checked Then
                疲労破壊ToolStripButton.Enabled = True
                疲労破壊ToolStripMenuItem.Enabled = True

                配筋編集ToolStripMenuItem.Enabled = True
            End If
        Else
            ' This case covers RadioKei being chosen with ChkKPtn off, or ChkKPtn being turned off
            ' while RadioKei is selected. Both uplift panels are hidden. Setting Radio標準函 here
            ' also fires its own handler, which switches the form to the standard-caisson layout.
            If (sender.name = RadioKei.Name And ChkKPtn.Checked = False) Or
                (sender.name = ChkKPtn.Name And sender.checked = False And RadioKei.Checked = True) Then
                ChkKPtn.Enabled = True
                Radio標準函.Checked = True
                PanelYouB1.Visible = False
                PanelYouK1.Visible = False
            ElseIf RadioKei.Checked Then
                ChkKPtn.Enabled = True
                Radio標準函.Checked = True
                PanelYouB1.Visible = False
                PanelYouK1.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each failed check appends one line naming the problem and the tab where it is entered, so
    ''' the user sees every error at once. Values below a small threshold (0.001 or 0.0001) count as
    ''' not entered, so zero or negative input is reported.
    ''' </summary>
    Private Function ChkErrorData() As Integer

        Dim WStr As String = ""

        Dim ArrSide(1) As String
        ArrSide(0) = "海"
        ArrSide(1) = "陸"

        ' A difference below 0.001 catches a top level that equals the bottom as well as one below
        ' it.
        If Hensu寸法潮位.gKJotan - Hensu寸法潮位.gKKatan < 0.001 Then
            WStr += "ケーソン天端が下端以下です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gAtu.Mae < 0.0001 Then
            WStr += "前壁厚が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gAtu.Kou < 0.0001 Then
            WStr += "後壁厚が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gAtu.Soku < 0.0001 Then
            WStr += "側壁厚が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        ' Partition thickness is required unless both room counts are exactly 1; for example RNumA
        ' = 2 with RNum1 = 1 still requires it.
        If Hensu寸法潮位.RNumA <> 1 Or Hensu寸法潮位.RNum1 <> 1 Then
            If Hensu寸法潮位.gAtu.Kaku < 0.0001 Then
                WStr += "隔壁厚が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
            End If
        End If

        If Hensu寸法潮位.gAtu.Hanti < 0.0001 Then
            WStr += "ハンチ厚が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gAtu.Tei < 0.0001 Then
            WStr += "底版厚が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If


        If Hensu寸法潮位.gKaburi.SokuSt < 0.001 Then
            WStr += "側壁外側かぶりが未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gKaburi.SokuUt < 0.001 Then
            WStr += "側壁内側かぶりが未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gKaburi.TeiDn < 0.001 Then
            WStr += "底版下側かぶりが未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If

        If Hensu寸法潮位.gKaburi.TeiUp < 0.001 Then
            WStr += "底版上側かぶりが未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
        End If
        ' Footing covers and heights are checked only when at least one side has Futype equal to
        ' 1. Side 0 is reported as 海 and side 1 as 陸, through ArrSide.
        If Hensu寸法潮位.gAtu.Futype(0, 0) = 1 Or Hensu寸法潮位.gAtu.Futype(0, 1) = 1 Then

            If Hensu寸法潮位.gKaburi.FuDn < 0.001 Then
                WStr += "フーチング下側かぶりが未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
            End If

            If Hensu寸法潮位.gKaburi.FuUp < 0.001 Then
                WStr += "フーチング上側かぶりが未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
            End If
            Dim Side As Integer
            For Side = 0 To 1
                If Hensu寸法潮位.gAtu.Futype(0, Side) = 1 Then
                    If Hensu寸法潮位.gAtu.FuSen(0, Side) < 0.0001 Then
                        WStr += ArrSide(Side) & "側フーチング先端高が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
                    End If
                    If Hensu寸法潮位.gAtu.FuTuke(0, Side) < 0.0001 Then
                        WStr += ArrSide(Side) & "側フーチング付根高が未入力です:【堤体寸法】－【寸法(1)】" & vbCrLf
                    End If

                End If
            Next
        End If

        ' Rooms in this direction are lettered from Chr(65 + i), so i = 0 reports "A室" and i = 2
        ' reports "C室". A count of 0 skips the loop.
        For i = 0 To Hensu寸法潮位.RNumA - 1
            If Hensu寸法潮位.RSzA(i) < 0.0001 Then
                WStr += Chr(65 + i) & "室寸法が未入力です:【堤体寸法】－【寸法(2)】" & vbCrLf
            End If
        Next

        ' Rooms in the other direction are numbered from 1, so i = 0 reports "1室".
        For i = 0 To Hensu寸法潮位.RNum1 - 1
            If Hensu寸法潮位.RSz1(i) < 0.0001 Then
                WStr += CStr(i + 1) & "室寸法が未入力です:【堤体寸法】－【寸法(2)】" & vbCrLf
            End If
        Next


        ' KMax and KMin are positions in the diameter list (SetCombo12 uses them as SelectedIndex
        ' values), so this compares list indexes, not diameters.
        If mdl変数IO設計条件外力.KMax < mdl変数IO設計条件外力.KMin Then
            WStr += "鉄筋径下限が鉄筋径上限を超えています：【設計条件】－【設計条件(2)】" & vbCrLf
        End If

        ' The designated room numbers are zero-based indexes, so they must stay below the room
        ' count. With RNumA = 3, index 3 is reported and indexes 0 to 2 pass.
        If mdl変数IO設計条件外力.LySelSw = 2 Then
            If mdl変数IO設計条件外力.LySelNumA(2) >= Hensu寸法潮位.RNumA Then
                WStr += "法線直角方向検討時の指定室番号が室上限を超えています：【設計条件】－【設計条件(5)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.LySelNum1(2) >= Hensu寸法潮位.RNum1 Then
                WStr += "法線平行方向検討時の指定室番号が室上限を超えています：【設計条件】－【設計条件(5)】" & vbCrLf
            End If

        End If

        ' This uses the same rule as above, applied to slot (1) of the NukeW selections, and
        ' reports it with the same messages.
        If mdl変数IO設計条件外力.NukeWLXYSw = 1 Then
            If mdl変数IO設計条件外力.NukeWSelNumA(1) >= Hensu寸法潮位.RNumA Then
                WStr += "法線直角方向検討時の指定室番号が室上限を超えています：【設計条件】－【設計条件(5)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.NukeWSelNum1(1) >= Hensu寸法潮位.RNum1 Then
                WStr += "法線平行方向検討時の指定室番号が室上限を超えています：【設計条件】－【設計条件(5)】" & vbCrLf
            End If
        End If

        ' Limit-state material values are checked only when 設計Sw is 1; in any other mode they are
        ' not validated.
        If mdl変数IO設計条件外力.設計Sw = 1 Then
            If mdl変数IO設計条件外力.Fyk < 0.00001 Then
                WStr += "鉄筋の引張降伏強度f'ykが不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.Fuk < 0.00001 Then
                WStr += "鉄筋の引張強度 fukが不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.FCK < 0.00001 Then
                WStr += "ｺﾝｸﾘｰﾄの圧縮降伏強度 f'ckが不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.WkSoto < 0.00001 Then
                WStr += "下(外)筋の許容ひび割れ幅Wlimの係数が不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.WkUti < 0.00001 Then
                WStr += "上(内)筋の許容ひび割れ幅Wlimの係数が不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.Es < 0.00001 Then
                WStr += "鉄筋のヤング係数Esが不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
            If mdl変数IO設計条件外力.Ec < 0.00001 Then
                WStr += "コンクリートのヤング係数Ecが不正です：【設計条件】－【限界(1)】" & vbCrLf
            End If
        End If


        ' A single critical box lists everything found. The caller receives -1 to stop and 0 to
        ' proceed.
        If WStr <> "" Then
            Call MsgBox(WStr & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "データエラー")
            Return -1
        Else
            Return 0
        End If


    End Function
    ''' <summary>
    ''' Gathers warnings the same way ChkErrorData gathers errors, but the user decides: OK returns
    ''' 0 to continue and Cancel returns -1. An empty message returns 0 without showing a prompt.
    ''' </summary>
    Private Function ChkWarningData() As Integer

        Dim WStr As String = ""

        If WStr <> "" Then
            If MsgBox(WStr & vbCrLf & "計算を続行しますか", MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, "警告:Warning Data") = MsgBoxResult.Ok Then
                Return 0
            Else
                Return -1
            End If
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' Fills Soe with 12 diameters when KSw is 0 and with 10 for any other value, sets NSoe to
    ''' match, and then refreshes both limit combo boxes. Dan1 is indexed by the diameter value
    ''' itself, not by the list position.
    ''' </summary>
    Public Sub SetCombo12(KSw As Integer)
        '計算で使用する鉄筋径：最大12個

        If KSw = 0 Then 'ターゲットモードVer.1
            mdl変数IO設計条件外力.Soe(0) = 6
            ' For example this stores into Dan1(6), not Dan1(0).
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(0)) = 31.7
            mdl変数IO設計条件外力.Soe(1) = 10
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(1)) = 71.3
            mdl変数IO設計条件外力.Soe(2) = 13
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(2)) = 126.7
            mdl変数IO設計条件外力.Soe(3) = 16
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(3)) = 198.6

            mdl変数IO設計条件外力.Soe(4) = 19
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(4)) = 286.5

            mdl変数IO設計条件外力.Soe(5) = 22
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(5)) = 387.1

            mdl変数IO設計条件外力.Soe(6) = 25
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(6)) = 506.7

            mdl変数IO設計条件外力.Soe(7) = 29
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(7)) = 642.4

            mdl変数IO設計条件外力.Soe(8) = 32
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(8)) = 794.2

            mdl変数IO設計条件外力.Soe(9) = 35
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(9)) = 956.6

            mdl変数IO設計条件外力.Soe(10) = 38
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(10)) = 1140.1

            mdl変数IO設計条件外力.Soe(11) = 41
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(11)) = 1339.6
            Hensu.NSoe = 12
        Else 'ターゲットモードVer.0
            ' Soe(10) and Soe(11) keep any earlier values in this branch, but NSoe = 10 keeps them
            ' out of the combo boxes.
            mdl変数IO設計条件外力.Soe(0) = 10
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(0)) = 78.5
            mdl変数IO設計条件外力.Soe(1) = 12
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(1)) = 113.1
            mdl変数IO設計条件外力.Soe(2) = 14
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(2)) = 154.0
            mdl変数IO設計条件外力.Soe(3) = 16
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(3)) = 201.0

            mdl変数IO設計条件外力.Soe(4) = 18
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(4)) = 254.0

            mdl変数IO設計条件外力.Soe(5) = 20
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(5)) = 314.0

            mdl変数IO設計条件外力.Soe(6) = 22
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(6)) = 380.0

            mdl変数IO設計条件外力.Soe(7) = 25
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(7)) = 491.0

            mdl変数IO設計条件外力.Soe(8) = 28
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(8)) = 616.0

            mdl変数IO設計条件外力.Soe(9) = 32
            Hensu.Dan1(mdl変数IO設計条件外力.Soe(9)) = 804.0

            Hensu.NSoe = 10
        End If

        ' Must run after NSoe is set, because SetComboSub lists exactly NSoe entries. Passing 0
        ' means no "なし" entry is added.
        Call SetComboSub(Combo上限, 0)
        Call SetComboSub(Combo下限, 0)

        ' The 10-entry list only has indexes 0 to 9, so saved limits from the 12-entry list are
        ' clamped; a KMax of 11 becomes 9. The clamp applies only when KSw is exactly 1.
        If KSw = 1 Then
            If mdl変数IO設計条件外力.KMax > 9 Then
                mdl変数IO設計条件外力.KMax = 9
            End If
            If mdl変数IO設計条件外力.KMin > 9 Then
                mdl変数IO設計条件外力.KMin = 9
            End If
        End If

        ' SelectedIndex throws if the value is negative or not below the item count, so KMax and
        ' KMin must already be within range here.
        Combo上限.SelectedIndex = mdl変数IO設計条件外力.KMax
        Combo下限.SelectedIndex = mdl変数IO設計条件外力.KMin

        Call Get_TekData(KSw) 'ターゲットモードVer.0でもVer.1でも選択可能な鉄筋径のサイズを確認して、エラーならば、"ユーザー定義"に

    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch, writing each diameter as text so callers can read it back
    ''' with Val. With NasiFlg = 1, "なし" is appended at index NSoe (for example 12 or 10).
    ''' </summary>
    Public Sub SetComboSub(ByVal WCmb As ComboBox, ByVal NasiFlg As Integer)
        Dim i As Integer
        WCmb.Items.Clear()
        For i = 0 To Hensu.NSoe - 1
            WCmb.Items.Add(CStr(mdl変数IO設計条件外力.Soe(i)))
        Next i
        If NasiFlg = 1 Then
            WCmb.Items.Add("なし")
        End If
    End Sub

    ''' <summary>
    ''' Each button's Tag is its row from 0 to 11. The handler reads that row's main and sub
    ''' diameters and its doubling check box, then stores them in Gkin(tag). It then backs up,
    ''' overwrites and re-checks every visible member button in that row's group, and finally
    ''' enables the row's 戻す button.
    ''' </summary>
    Private Sub Btn方向一括反映ボタン_Click(sender As Object, e As EventArgs) Handles Btn方向一括反映0.Click, Btn方向一括反映1.Click, Btn方向一括反映2.Click, Btn方向一括反映3.Click, Btn方向一括反映4.Click, Btn方向一括反映5.Click, Btn方向一括反映6.Click, Btn方向一括反映7.Click, Btn方向一括反映8.Click, Btn方向一括反映9.Click, Btn方向一括反映10.Click, Btn方向一括反映11.Click
        Dim KK As Integer
        Dim Kin1 As Integer
        Dim Kin2 As Integer
        Dim i As Integer
        Dim JJ As Integer
        Dim Side As Integer = 0
        Dim IsBuzai As Integer
        ' Rows 8 to 11 belong to side 1, and rows 0 to 7 to side 0.
        If sender.tag >= 8 Then Side = 1
        ' Nmax sets how far the loop over the lower levels runs for this side.
        Dim Nmax = Get_NMax(Side)
        Dim WCmb1(11) As ComboBox
        Dim WCmb2(11) As ComboBox
        WCmb1(0) = Cmb主0
        WCmb1(1) = Cmb主1
        WCmb1(2) = Cmb主2
        WCmb1(3) = Cmb主3
        WCmb1(4) = Cmb主4
        WCmb1(5) = Cmb主5
        WCmb1(6) = Cmb主6
        WCmb1(7) = Cmb主7
        WCmb1(8) = Cmb主8
        WCmb1(9) = Cmb主9
        WCmb1(10) = Cmb主10
        WCmb1(11) = Cmb主11

        WCmb2(0) = Cmb副0
        WCmb2(1) = Cmb副1
        WCmb2(2) = Cmb副2
        WCmb2(3) = Cmb副3
        WCmb2(4) = Cmb副4
        WCmb2(5) = Cmb副5
        WCmb2(6) = Cmb副6
        WCmb2(7) = Cmb副7
        WCmb2(8) = Cmb副8
        WCmb2(9) = Cmb副9
        WCmb2(10) = Cmb副10
        WCmb2(11) = Cmb副11

        Dim ChkBai(11) As CheckBox
        ChkBai(0) = Chk倍0
        ChkBai(1) = Chk倍1
        ChkBai(2) = Chk倍2
        ChkBai(3) = Chk倍3
        ChkBai(4) = Chk倍4
        ChkBai(5) = Chk倍5
        ChkBai(6) = Chk倍6
        ChkBai(7) = Chk倍7
        ChkBai(8) = Chk倍8
        ChkBai(9) = Chk倍9
        ChkBai(10) = Chk倍10
        ChkBai(11) = Chk倍11

        ' The button table is sparse: slots 1–32, 51–82 and 91–122 are filled and the rest stay
        ' Nothing. Side 1 buttons sit 40 slots above their side 0 counterparts (51 pairs with 91).
        Dim ButtonTS(122) As Button
        ButtonTS(1) = ButtonTS1
        ButtonTS(2) = ButtonTS2
        ButtonTS(3) = ButtonTS3
        ButtonTS(4) = ButtonTS4
        ButtonTS(5) = ButtonTS5
        ButtonTS(6) = ButtonTS6
        ButtonTS(7) = ButtonTS7
        ButtonTS(8) = ButtonTS8
        ButtonTS(9) = ButtonTS9
        ButtonTS(10) = ButtonTS10
        ButtonTS(11) = ButtonTS11
        ButtonTS(12) = ButtonTS12
        ButtonTS(13) = ButtonTS13
        ButtonTS(14) = ButtonTS14
        ButtonTS(15) = ButtonTS15
        ButtonTS(16) = ButtonTS16
        ButtonTS(17) = ButtonTS17
        ButtonTS(18) = ButtonTS18
        ButtonTS(19) = ButtonTS19
        ButtonTS(20) = ButtonTS20
        ButtonTS(21) = ButtonTS21
        ButtonTS(22) = ButtonTS22
        ButtonTS(23) = ButtonTS23
        ButtonTS(24) = ButtonTS24
        ButtonTS(25) = ButtonTS25
        ButtonTS(26) = ButtonTS26
        ButtonTS(27) = ButtonTS27
        ButtonTS(28) = ButtonTS28
        ButtonTS(29) = ButtonTS29
        ButtonTS(30) = ButtonTS30
        ButtonTS(31) = ButtonTS31
        ButtonTS(32) = ButtonTS32

        ButtonTS(51) = ButtonTS51
        ButtonTS(52) = ButtonTS52
        ButtonTS(53) = ButtonTS53
        ButtonTS(54) = ButtonTS54
        ButtonTS(55) = ButtonTS55
        ButtonTS(56) = ButtonTS56
        ButtonTS(57) = ButtonTS57
        ButtonTS(58) = ButtonTS58
        ButtonTS(59) = ButtonTS59
        ButtonTS(60) = ButtonTS60
        ButtonTS(61) = ButtonTS61
        ButtonTS(62) = ButtonTS62
        ButtonTS(63) = ButtonTS63
        ButtonTS(64) = ButtonTS64
        ButtonTS(65) = ButtonTS65
        ButtonTS(66) = ButtonTS66
        ButtonTS(67) = ButtonTS67
        ButtonTS(68) = ButtonTS68
        ButtonTS(69) = ButtonTS69
        ButtonTS(70) = ButtonTS70
        ButtonTS(71) = ButtonTS71
        ButtonTS(72) = ButtonTS72
        ButtonTS(73) = ButtonTS73
        ButtonTS(74) = ButtonTS74
        ButtonTS(75) = ButtonTS75
        ButtonTS(76) = ButtonTS76
        ButtonTS(77) = ButtonTS77
        ButtonTS(78) = ButtonTS78
        ButtonTS(79) = ButtonTS79
        ButtonTS(80) = ButtonTS80
        ButtonTS(81) = ButtonTS81
        ButtonTS(82) = ButtonTS82

        ButtonTS(91) = ButtonTS91
        ButtonTS(92) = ButtonTS92
        ButtonTS(93) = ButtonTS93
        ButtonTS(94) = ButtonTS94
        ButtonTS(95) = ButtonTS95
        ButtonTS(96) = ButtonTS96
        ButtonTS(97) = ButtonTS97
        ButtonTS(98) = ButtonTS98
        ButtonTS(99) = ButtonTS99
        ButtonTS(100) = ButtonTS100
        ButtonTS(101) = ButtonTS101
        ButtonTS(102) = ButtonTS102
        ButtonTS(103) = ButtonTS103
        ButtonTS(104) = ButtonTS104
        ButtonTS(105) = ButtonTS105
        ButtonTS(106) = ButtonTS106
        ButtonTS(107) = ButtonTS107
        ButtonTS(108) = ButtonTS108
        ButtonTS(109) = ButtonTS109
        ButtonTS(110) = ButtonTS110
        ButtonTS(111) = ButtonTS111
        ButtonTS(112) = ButtonTS112
        ButtonTS(113) = ButtonTS113
        ButtonTS(114) = ButtonTS114
        ButtonTS(115) = ButtonTS115
        ButtonTS(116) = ButtonTS116
        ButtonTS(117) = ButtonTS117
        ButtonTS(118) = ButtonTS118
        ButtonTS(119) = ButtonTS119
        ButtonTS(120) = ButtonTS120
        ButtonTS(121) = ButtonTS121
        ButtonTS(122) = ButtonTS122


        Dim BtnBack(11) As Button

        BtnBack(0) = Btn戻す0
        BtnBack(1) = Btn戻す1
        BtnBack(2) = Btn戻す2
        BtnBack(3) = Btn戻す3
        BtnBack(4) = Btn戻す4
        BtnBack(5) = Btn戻す5
        BtnBack(6) = Btn戻す6
        BtnBack(7) = Btn戻す7
        BtnBack(8) = Btn戻す8
        BtnBack(9) = Btn戻す9
        BtnBack(10) = Btn戻す10
        BtnBack(11) = Btn戻す11

        ' Both combo boxes must have a selection; SelectedIndex -1 would make Items throw. Val
        ' parses the diameter text that SetComboSub wrote.
        Kin1 = Val(WCmb1(sender.tag).Items(WCmb1(sender.tag).SelectedIndex))
        Kin2 = Val(WCmb2(sender.tag).Items(WCmb2(sender.tag).SelectedIndex))
        Dim i_Bai As Integer
        If ChkBai(sender.tag).Checked = True Then
            i_Bai = 1
        Else
            i_Bai = 0
        End If
        Gkin(sender.tag).Kin1 = Kin1
        Gkin(sender.tag).Kin2 = Kin2
        Gkin(sender.tag).BaiFlg = i_Bai
        ' First-level rows 0 to 3 step through every fourth button. Row 0 visits 1, 5, …, 29 and
        ' row 3 visits 4, 8, …, 32, which is eight buttons each.
        If sender.tag <= 3 Then '1段目の場合（各ケーソンタイプの１段目（標準一連、）)
            For i = sender.tag + 1 To sender.tag + 29 Step 4
                If ButtonTS(i).Visible = True Then
                    ' The backup is taken before GroupSetUp overwrites the group, so 戻す can
                    ' restore the previous bars.
                    GroupBackUp(i, Side)
                    GroupSetUp(i, Side, Kin1, Kin2, i_Bai)
                    JJ = 1 '１段目
                    ' KK and IsBuzai are not assigned in this method before they are passed here
                    ' and then on to CheckBuzai1. JJ is set to 1 before each call.
                    Call Get_KJNoFromL_No(i, KK, JJ, IsBuzai)
                    Call Cmd_KSw(CheckBuzai1(i, KK, JJ, IsBuzai, Side, 1), ButtonTS(i))
                End If
            Next
        Else 'それ以降の段の場合（各ケーソンタイプの２段目以降、）
            ' The start position is 51 plus the row's offset within its side. Rows 4 and 8 start
            ' at 51, and rows 7 and 11 start at 54. The upper bound is 50 + 4·Nmax, so Nmax = 8
            ' lets row 4 visit 51, 55, …, 79. The data index i stays in the 51–82 range for both
            ' sides; only the button lookup adds 40 for side 1.
            For i = 51 + sender.tag - Side * 4 - 4 To 50 + 4 * Nmax Step 4
                If ButtonTS(i + 40 * Side).Visible = True Then
                    GroupBackUp(i, Side)
                    GroupSetUp(i, Side, Kin1, Kin2, i_Bai)
                    'インデックス化とデータ
                    JJ = 1
                    Call Get_KJNoFromL_No(i, KK, JJ, IsBuzai)
                    '照査本体
                    Call Cmd_KSw(CheckBuzai1(i, KK, JJ, IsBuzai, Side, 1), ButtonTS(i + 40 * Side))

                End If
            Next
        End If
        ' Marks this row as having a backup to restore, alongside enabling its undo button.
        ModosuFlg(sender.tag) = 1

        BtnBack(sender.tag).Enabled = True
    End Sub

End Class
