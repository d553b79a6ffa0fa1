' Handles a group of frmMain events: restore buttons for each group, data-file imports, switches
' between design methods, enabling of the trapezoidal uplift inputs, and reformatting of many
' numeric text boxes when they are clicked or left. The restore path works on three 4-D tables,
' HKK1, HKK2 and STA, indexed (i 1–9, j 1–5, L, HT_Sw), with snapshots in HKK1_B, HKK2_B and
' STA_B. GroupBackUp fills a snapshot, GroupSetUp overwrites the live slice, and GroupRestore
' copies the snapshot back, so a backup must come before a restore for the same L and HT_Sw. The
' import and settlement handlers call GetValue and SetValue around their work. Option Strict Off
' lets the handlers read Tag, Checked, Name and Text straight off the Object sender through late
' binding.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Imports System.Runtime.InteropServices
Imports System.IO


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler for all twelve restore buttons; the clicked button's Tag, compared with 3 and 8
    ''' below, picks a column of groups. For each group in that column whose ButtonTS control is
    ''' visible, the live tables are rolled back from their snapshot, and then CheckBuzai1 and
    ''' Cmd_KSw run again for that group. Tags up to 3 cover groups 1–32. Tags from 4 up to 7 cover
    ''' groups from 51 with MainNo 0. Tags of 8 and more cover the same group numbers with MainNo 1,
    ''' whose buttons sit 40 slots higher.
    ''' </summary>
    Private Sub Cmd戻す0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn戻す0.Click, Btn戻す1.Click, Btn戻す10.Click, Btn戻す11.Click, Btn戻す2.Click, Btn戻す3.Click, Btn戻す4.Click, Btn戻す5.Click, Btn戻す6.Click, Btn戻す7.Click, Btn戻す8.Click, Btn戻す9.Click
        '戻すボタン押下時処理
        Dim MainNo As Integer
        Dim KmenNo As Integer

        ' MainNo serves twice: as the HT_Sw index into the tables, and as the multiplier for the
        ' 40-slot button offset.
        MainNo = 0

        ' Tag is read through late binding; for example, tag 9 gives MainNo 1 and tag 5 leaves it
        ' at 0.
        If sender.tag >= 8 Then MainNo = 1
        ' Local lookup from group number to its ButtonTS control, with slots 0–122. Slots 0, 33–50
        ' and 83–90 are never assigned and hold Nothing.
        Dim Btn戻す(122) As System.Windows.Forms.Button
        Btn戻す(1) = ButtonTS1
        Btn戻す(2) = ButtonTS2
        Btn戻す(3) = ButtonTS3
        Btn戻す(4) = ButtonTS4
        Btn戻す(5) = ButtonTS5
        Btn戻す(6) = ButtonTS6
        Btn戻す(7) = ButtonTS7
        Btn戻す(8) = ButtonTS8
        Btn戻す(9) = ButtonTS9
        Btn戻す(10) = ButtonTS10
        Btn戻す(11) = ButtonTS11
        Btn戻す(12) = ButtonTS12
        Btn戻す(13) = ButtonTS13
        Btn戻す(14) = ButtonTS14
        Btn戻す(15) = ButtonTS15
        Btn戻す(16) = ButtonTS16
        Btn戻す(17) = ButtonTS17
        Btn戻す(18) = ButtonTS18
        Btn戻す(19) = ButtonTS19
        Btn戻す(20) = ButtonTS20
        Btn戻す(21) = ButtonTS21
        Btn戻す(22) = ButtonTS22
        Btn戻す(23) = ButtonTS23
        Btn戻す(24) = ButtonTS24
        Btn戻す(25) = ButtonTS25
        Btn戻す(26) = ButtonTS26
        Btn戻す(27) = ButtonTS27
        Btn戻す(28) = ButtonTS28
        Btn戻す(29) = ButtonTS29
        Btn戻す(30) = ButtonTS30
        Btn戻す(31) = ButtonTS31
        Btn戻す(32) = ButtonTS32
        ' Slots 51–82 are the groups the second loop visits when MainNo is 0.
        Btn戻す(51) = ButtonTS51
        Btn戻す(52) = ButtonTS52
        Btn戻す(53) = ButtonTS53
        Btn戻す(54) = ButtonTS54
        Btn戻す(55) = ButtonTS55
        Btn戻す(56) = ButtonTS56
        Btn戻す(57) = ButtonTS57
        Btn戻す(58) = ButtonTS58
        Btn戻す(59) = ButtonTS59
        Btn戻す(60) = ButtonTS60
        Btn戻す(61) = ButtonTS61
        Btn戻す(62) = ButtonTS62
        Btn戻す(63) = ButtonTS63
        Btn戻す(64) = ButtonTS64
        Btn戻す(65) = ButtonTS65
        Btn戻す(66) = ButtonTS66
        Btn戻す(67) = ButtonTS67
        Btn戻す(68) = ButtonTS68
        Btn戻す(69) = ButtonTS69
        Btn戻す(70) = ButtonTS70
        Btn戻す(71) = ButtonTS71
        Btn戻す(72) = ButtonTS72
        Btn戻す(73) = ButtonTS73
        Btn戻す(74) = ButtonTS74
        Btn戻す(75) = ButtonTS75
        Btn戻す(76) = ButtonTS76
        Btn戻す(77) = ButtonTS77
        Btn戻す(78) = ButtonTS78
        Btn戻す(79) = ButtonTS79
        Btn戻す(80) = ButtonTS80
        Btn戻す(81) = ButtonTS81
        Btn戻す(82) = ButtonTS82

        ' Slots 91–122 are the MainNo 1 buttons: slot = group number + 40, so group 51 uses
        ' ButtonTS91.
        Btn戻す(91) = ButtonTS91
        Btn戻す(92) = ButtonTS92
        Btn戻す(93) = ButtonTS93
        Btn戻す(94) = ButtonTS94
        Btn戻す(95) = ButtonTS95
        Btn戻す(96) = ButtonTS96
        Btn戻す(97) = ButtonTS97
        Btn戻す(98) = ButtonTS98
        Btn戻す(99) = ButtonTS99
        Btn戻す(100) = ButtonTS100
        Btn戻す(101) = ButtonTS101
        Btn戻す(102) = ButtonTS102
        Btn戻す(103) = ButtonTS103
        Btn戻す(104) = ButtonTS104
        Btn戻す(105) = ButtonTS105
        Btn戻す(106) = ButtonTS106
        Btn戻す(107) = ButtonTS107
        Btn戻す(108) = ButtonTS108
        Btn戻す(109) = ButtonTS109
        Btn戻す(110) = ButtonTS110
        Btn戻す(111) = ButtonTS111
        Btn戻す(112) = ButtonTS112
        Btn戻す(113) = ButtonTS113
        Btn戻す(114) = ButtonTS114
        Btn戻す(115) = ButtonTS115
        Btn戻す(116) = ButtonTS116
        Btn戻す(117) = ButtonTS117
        Btn戻す(118) = ButtonTS118
        Btn戻す(119) = ButtonTS119
        Btn戻す(120) = ButtonTS120
        Btn戻す(121) = ButtonTS121
        Btn戻す(122) = ButtonTS122

        Dim N戻すMax As Integer
        ' The value Get_NMax returns for this MainNo bounds the second loop, whose last group is
        ' at most 50 + 4 × N戻すMax.
        N戻すMax = MdlEtc.Get_NMax(MainNo)

        Dim CBuzai1LNo As Integer
        Dim CBuzai1HTiFlg As Integer
        Dim CBuzai1HT_Sw As Integer

        ' On this path MainNo is always 0, because the tag is at most 3, so each button index
        ' equals the group number.
        If sender.tag <= 3 Then
            ' Groups 1–32 form columns of four: the loop starts at tag + 1 and steps by 4. For
            ' example, tag 2 visits 3, 7, 11, …, 31, which is eight groups.
            For KmenNo = sender.tag + 1 To sender.tag + 29 Step 4
                ' A hidden button means the group is skipped; only visible ones are restored and
                ' rechecked.
                If Btn戻す(KmenNo).Visible Then
                    ' Copies the snapshot of group KmenNo at HT_Sw 0 back over the live HKK1, HKK2
                    ' and STA cells, undoing changes made since that group's last GroupBackUp.
                    GroupRestore(KmenNo, MainNo)
                    '-----------直接入力
                    CBuzai1HTiFlg = 1
                    ' The flag is reset to 1 on every pass just before this call, so each group
                    ' starts from the same value whatever an earlier group left in it; the same
                    ' three variables then go straight to CheckBuzai1 along with KmenNo.
                    Get_KJNoFromL_No(KmenNo, CBuzai1LNo, CBuzai1HTiFlg, CBuzai1HT_Sw)
                    ' CheckBuzai1 runs on the data just restored, and its result goes to Cmd_KSw
                    ' together with the group's own button (index KmenNo + 0 here).
                    Call Cmd_KSw(CheckBuzai1(KmenNo, CBuzai1LNo, CBuzai1HTiFlg, CBuzai1HT_Sw, MainNo, 1), Btn戻す(KmenNo + 40 * MainNo))
                End If
            Next

        Else
            ' The start, 51 + tag − 4·MainNo − 4, folds both tag ranges onto groups 51–54: tag 4
            ' gives 51 and tag 7 gives 54, while tag 8 gives 51 + 8 − 4 − 4 = 51. With tag 5 and
            ' N戻すMax = 8, the loop visits 52, 56, …, 80; only MainNo tells the two halves apart.
            For KmenNo = 51 + sender.tag - (MainNo * 4) - 4 To 50 + 4 * N戻すMax Step 4
                ' Visibility is tested on the shifted index KmenNo + 40·MainNo, so group 51 with
                ' MainNo 1 checks ButtonTS91. The tables below still use the unshifted KmenNo.
                If Btn戻す(KmenNo + 40 * MainNo).Visible Then

                    ' Restores slice (KmenNo, MainNo); for MainNo 1 this is HT_Sw index 1 at the
                    ' same group number, not the 91-range button number.
                    GroupRestore(KmenNo, MainNo)

                    '-----------直接入力
                    CBuzai1HTiFlg = 1
                    ' This is the same per-group preparation as in the first branch; resetting the
                    ' flag keeps one group's value from leaking into the next.
                    Get_KJNoFromL_No(KmenNo, CBuzai1LNo, CBuzai1HTiFlg, CBuzai1HT_Sw)
                    ''戻すボタンの表示
                    Call Cmd_KSw(CheckBuzai1(KmenNo, CBuzai1LNo, CBuzai1HTiFlg, CBuzai1HT_Sw, MainNo, 1), Btn戻す(KmenNo + 40 * MainNo))


                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Takes a snapshot of one group: copies the 9 × 5 block of HKK1, HKK2 and STA at (L, HT_Sw)
    ''' into the matching _B tables and leaves every other L and HT_Sw untouched. GroupRestore
    ''' copies back over exactly the same ranges, so the loop bounds in both must stay equal, or
    ''' some cells would not be restored.
    ''' </summary>
    Private Sub GroupBackUp(ByVal L As Integer, ByVal HT_Sw As Integer)
        'バックアップ

        Dim i As Integer

        Dim j As Integer

        ' Indices start at 1, so element 0 of the first two dimensions is never copied.
        For i = 1 To 9

            For j = 1 To 5

                HKK1_B(i, j, L, HT_Sw) = HKK1(i, j, L, HT_Sw)

            Next j

        Next i

        For i = 1 To 9

            For j = 1 To 5

                HKK2_B(i, j, L, HT_Sw) = HKK2(i, j, L, HT_Sw)

            Next j

        Next i

        For i = 1 To 9

            For j = 1 To 5

                STA_B(i, j, L, HT_Sw) = STA(i, j, L, HT_Sw)

            Next j

        Next i

    End Sub
    ''' <summary>
    ''' Overwrites one group's live slice: every HKK1 cell becomes Kin1 and every HKK2 cell becomes
    ''' Kin2 over i 1–9 and j 1–5, and each STA cell has its bits adjusted according to BaiFlg. No
    ''' snapshot is taken here, so GroupBackUp must run first if the old values are to be brought
    ''' back by GroupRestore.
    ''' </summary>
    Private Sub GroupSetUp(ByVal L As Integer, ByVal HT_Sw As Integer, ByVal Kin1 As Integer, ByVal Kin2 As Integer, ByVal BaiFlg As Integer)
        Dim i As Integer

        Dim j As Integer
        'クリア


        For i = 1 To 9

            For j = 1 To 5

                HKK1(i, j, L, HT_Sw) = Kin1

            Next j

        Next i

        For i = 1 To 9

            For j = 1 To 5

                HKK2(i, j, L, HT_Sw) = Kin2

            Next j

        Next i
        'クリア
        For i = 1 To 9

            For j = 1 To 5

                ' When BaiFlg is 1, bit 1 (2 ^ 1 = 2) is set and the other bits are kept, so STA 5
                ' becomes 7. Any other BaiFlg keeps only bit 0 (2 ^ 0 = 1), so STA 5 becomes 1 and
                ' STA 6 becomes 0; bit 1 and every higher bit are cleared.
                If BaiFlg = 1 Then
                    ' The ^ operator yields a Double; with Option Strict Off it is converted to an
                    ' integer type for the bitwise Or and And.
                    STA(i, j, L, HT_Sw) = STA(i, j, L, HT_Sw) Or 2 ^ 1
                Else
                    STA(i, j, L, HT_Sw) = STA(i, j, L, HT_Sw) And 2 ^ 0
                End If

            Next j

        Next i

    End Sub
    ''' <summary>
    ''' Rolls one group back by copying the _B snapshot of HKK1, HKK2 and STA at (L, HT_Sw) over the
    ''' live slice. It copies whatever the _B tables hold for that slice, so it brings back earlier
    ''' values only if GroupBackUp ran for the same L and HT_Sw.
    ''' </summary>
    Private Sub GroupRestore(ByVal L As Integer, ByVal HT_Sw As Integer)

        Dim i As Integer

        Dim j As Integer

        For i = 1 To 9

            For j = 1 To 5

                HKK1(i, j, L, HT_Sw) = HKK1_B(i, j, L, HT_Sw)

            Next j

        Next i

        For i = 1 To 9

            For j = 1 To 5

                HKK2(i, j, L, HT_Sw) = HKK2_B(i, j, L, HT_Sw)

            Next j

        Next i

        For i = 1 To 9

            For j = 1 To 5

                STA(i, j, L, HT_Sw) = STA_B(i, j, L, HT_Sw)

            Next j

        Next i

    End Sub


    ''' <summary>
    ''' Imports a .ksn file for both import menu items. Tag 0 asks before overwriting the current
    ''' data, and any other tag asks before overwriting only the tip-direction external forces. The
    ''' same tag is then passed to KSNRead.
    ''' </summary>
    Private Sub 重力式からデータをインポートGToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 重力式からデータをインポートToolStripMenuItem.Click, 重力式から堤頭方向の外力をインポートToolStripMenuItem.Click
        Dim FileName As String
        FileName = ""

        ' Cancel in either prompt leaves everything as it was.
        If sender.tag = 0 Then
            If MsgBox("重力式からデータを読み込みます" & vbCrLf & "この操作を行うと現在のデータは上書されます、よろしいですか？" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub

        Else
            If MsgBox("重力式から堤頭方向の外力データを読み込みます" & vbCrLf & "この操作を行うと現在の堤頭方向の外力データは上書されます、よろしいですか？" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub

        End If
        With OpenFileDialog1
            .FileName = ""
            .Filter = "ｲﾝﾎﾟｰﾄﾃﾞｰﾀﾌｧｲﾙ (*.ksn)|*.ksn"
            ' The dialog opens in FULL_DATA_PATH and lists only *.ksn files; FileName stays empty
            ' unless OK is pressed.
            .InitialDirectory = FULL_DATA_PATH

            If .ShowDialog = DialogResult.OK Then

                FileName = OpenFileDialog1.FileName

            End If
        End With

        ' An empty name means the dialog was cancelled, and a file that no longer exists also
        ' stops here; both exits happen before any data is touched.
        If FileName = "" Then Exit Sub
        If Not (New System.IO.FileInfo(FileName)).Exists Then
            Exit Sub
        End If


        ' GetValue(0) runs before the read, so its work is done before KSNRead replaces all or
        ' part of the data; its return value is not used here.
        GetValue(0)

        ' The Tag goes through unchanged, so KSNRead gets 0 for the full import and another value
        ' for the external-force import.
        KSNRead(FileName, sender.tag)

        ' These four switches are set before SetValue, so SetValue runs with DTSw 1 and KSSw, KPSw
        ' and HSSw at 0.
        DTSw = 1
        KSSw = 0
        KPSw = 0
        HSSw = 0
        ' SetValue runs after KSNRead and the switch settings and before ToolStrip2ClickAction,
        ' which is given TabControl設計.
        Call SetValue()

        'メニューバーのツールボタンクリック時のアクション
        ToolStrip2ClickAction(TabControl設計)

        ' After every successful import, the 修正配筋 and 配筋編集 menu items and their toolbar buttons
        ' are disabled; nothing in this handler turns them back on.
        Me.修正配筋ToolStripMenuItem.Enabled = False
        修正配筋ToolStripButton.Enabled = False
        Me.配筋編集ToolStripMenuItem.Enabled = False
        配筋編集ToolStripButton.Enabled = False

    End Sub

    ''' <summary>
    ''' Loads design loads from a CSV file through CSVRead with mode 1. KDF_FName holds the file
    ''' name only when CSVRead returns 0; any other return leaves it empty. If the dialog is
    ''' cancelled, KDF_FName keeps its earlier value.
    ''' </summary>
    Private Sub 荷重ファイルのインポートToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 荷重ファイルのインポートToolStripMenuItem.Click
        Dim FileName As String
        FileName = ""
        If MsgBox("荷重ファイルを読み込みます" & vbCrLf & "この操作を行うと現在の設計荷重は上書されます(荷重図には反映されません)。よろしいですか？" & vbCrLf, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
        With OpenFileDialog1
            .FileName = ""
            .Filter = "荷重ﾌｧｲﾙ (*.csv)|*.csv"
            .InitialDirectory = FULL_DATA_PATH

            If .ShowDialog = DialogResult.OK Then

                FileName = OpenFileDialog1.FileName

                ' Cleared before the read so that a failed read does not leave the previous file's
                ' name in place.
                KDF_FName = ""


                If CSVRead(FileName, 1) = 0 Then
                    KDF_FName = FileName

                End If

            End If
        End With

    End Sub

    ''' <summary>
    ''' Switches between the two design methods. RadioKyo enables TabPage設計許容 and disables both 限界
    ''' tabs and the safety-factor and fatigue commands; RadioGen does the reverse, so exactly one
    ''' side is usable at a time.
    ''' </summary>
    Private Sub RadioKyo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGen.CheckedChanged, RadioKyo.CheckedChanged
        ' CheckedChanged fires on both radios when the choice moves, including the one being
        ' turned off; this test lets only the newly checked radio act.
        If sender.checked <> False Then
            If sender.name = (RadioKyo.Name) Then
                TabPage設計許容.Enabled = True
                TabPage設計限界1.Enabled = False
                TabPage設計限界2.Enabled = False
                安全ToolStripButton.Enabled = False
                安全係数ToolStripMenuItem.Enabled = False
                疲労破壊ToolStripButton.Enabled = False
                疲労破壊ToolStripMenuItem.Enabled = False
            Else
                TabPage設計許容.Enabled = False
                TabPage設計限界1.Enabled = True
                TabPage設計限界2.Enabled = True
                安全ToolStripButton.Enabled = True
                安全係数ToolStripMenuItem.Enabled = True
                疲労破壊ToolStripButton.Enabled = True
                疲労破壊ToolStripMenuItem.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prepares data and opens frm不等沈下 modally. A -1 from ChkErrorData stops before anything else
    ''' runs. GetValue(1) is called only while DataFlg is 0, and its result becomes the new DataFlg.
    ''' GetValue(0), SetValue and FutouWrite then always run in that order before the dialog is
    ''' shown.
    ''' </summary>
    Private Sub 不等沈下FToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 不等沈下FToolStripMenuItem.Click
        'データチェック
        If ChkErrorData() = -1 Then Exit Sub

        'データ取得
        If DataFlg = 0 Then DataFlg = GetValue(1)
        ' Runs on every call, after the conditional GetValue(1).
        GetValue(0)

        'データセット
        Call SetValue()
        Call FutouWrite()
        ' ShowDialog blocks until frm不等沈下 closes, so the dialog always opens after FutouWrite has
        ' finished.
        frm不等沈下.ShowDialog()

    End Sub


    ''' <summary>
    ''' Uses Click, not CheckedChanged. Click is raised by the user through mouse or keyboard, but
    ''' not when code sets Checked, so code that loads a value into CheckYoDaiSw must call the
    ''' helper below itself to keep the inputs in step.
    ''' </summary>
    Private Sub CheckYoDaiSw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckYoDaiSw.Click
        ' Checked is read through late binding and passed on as the new enabled state.
        Call 揚圧力を台形形状で考慮するコントロール制御(sender.checked)
    End Sub

    ''' <summary>
    ''' Enables or disables the same 40 inputs together: the twelve TxtYKR boxes, the TxtYoPHyoNai
    ''' and TxtYoPTeiNai boxes numbered 0–2, 4–6, 8–10 and 12–14, and the four txtHYYo2 and txtHTYo2
    ''' boxes. Boxes numbered 3, 7 and 11, the Gai boxes and the TxtYKU boxes are not touched. Both
    ''' branches list the same controls, so a control added to one branch must be added to the
    ''' other.
    ''' </summary>
    Private Sub 揚圧力を台形形状で考慮するコントロール制御(ByVal Flg As Boolean)
        If Flg Then
            '外力図用
            TxtYKR001.Enabled = True
            TxtYKR002.Enabled = True
            TxtYKR011.Enabled = True
            TxtYKR012.Enabled = True
            TxtYKR101.Enabled = True
            TxtYKR102.Enabled = True
            TxtYKR111.Enabled = True
            TxtYKR112.Enabled = True
            TxtYKR201.Enabled = True
            TxtYKR202.Enabled = True
            TxtYKR211.Enabled = True
            TxtYKR212.Enabled = True
            TxtYoPHyoNai0.Enabled = True
            TxtYoPHyoNai1.Enabled = True
            TxtYoPHyoNai2.Enabled = True
            TxtYoPHyoNai4.Enabled = True
            TxtYoPHyoNai5.Enabled = True
            TxtYoPHyoNai6.Enabled = True
            TxtYoPHyoNai8.Enabled = True
            TxtYoPHyoNai9.Enabled = True
            TxtYoPHyoNai10.Enabled = True
            TxtYoPHyoNai12.Enabled = True
            TxtYoPHyoNai13.Enabled = True
            TxtYoPHyoNai14.Enabled = True
            '踵版と前面版にペア制約
            TxtYoPTeiNai0.Enabled = True
            TxtYoPTeiNai1.Enabled = True
            TxtYoPTeiNai2.Enabled = True
            TxtYoPTeiNai4.Enabled = True
            TxtYoPTeiNai5.Enabled = True
            TxtYoPTeiNai6.Enabled = True
            TxtYoPTeiNai8.Enabled = True
            TxtYoPTeiNai9.Enabled = True
            TxtYoPTeiNai10.Enabled = True
            TxtYoPTeiNai12.Enabled = True
            TxtYoPTeiNai13.Enabled = True
            TxtYoPTeiNai14.Enabled = True
            txtHYYo2_0.Enabled = True
            txtHTYo2_0.Enabled = True
            txtHYYo2_1.Enabled = True
            txtHTYo2_1.Enabled = True

        Else
            '外力図用
            TxtYKR001.Enabled = False
            ' This branch mirrors the one above control for control, setting False where that one
            ' sets True.
            TxtYKR002.Enabled = False
            TxtYKR011.Enabled = False
            TxtYKR012.Enabled = False
            TxtYKR101.Enabled = False
            TxtYKR102.Enabled = False
            TxtYKR111.Enabled = False
            TxtYKR112.Enabled = False
            TxtYKR201.Enabled = False
            TxtYKR202.Enabled = False
            TxtYKR211.Enabled = False
            TxtYKR212.Enabled = False
            TxtYoPHyoNai0.Enabled = False
            TxtYoPHyoNai1.Enabled = False
            TxtYoPHyoNai2.Enabled = False
            TxtYoPHyoNai4.Enabled = False
            TxtYoPHyoNai5.Enabled = False
            TxtYoPHyoNai6.Enabled = False
            TxtYoPHyoNai8.Enabled = False
            TxtYoPHyoNai9.Enabled = False
            TxtYoPHyoNai10.Enabled = False
            TxtYoPHyoNai12.Enabled = False
            TxtYoPHyoNai13.Enabled = False
            TxtYoPHyoNai14.Enabled = False
            TxtYoPTeiNai0.Enabled = False
            TxtYoPTeiNai1.Enabled = False
            TxtYoPTeiNai2.Enabled = False
            TxtYoPTeiNai4.Enabled = False
            TxtYoPTeiNai5.Enabled = False
            TxtYoPTeiNai6.Enabled = False
            TxtYoPTeiNai8.Enabled = False
            TxtYoPTeiNai9.Enabled = False
            TxtYoPTeiNai10.Enabled = False
            TxtYoPTeiNai12.Enabled = False
            TxtYoPTeiNai13.Enabled = False
            TxtYoPTeiNai14.Enabled = False
            txtHYYo2_0.Enabled = False
            txtHTYo2_0.Enabled = False
            txtHYYo2_1.Enabled = False
            txtHTYo2_1.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Repaints the picture box that belongs to the clicked grid checkbox; Refresh invalidates the
    ''' control and redraws it at once.
    ''' </summary>
    Private Sub CheckBoxGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxGrid_Hei.Click, CheckBoxGrid_Dan.Click, CheckBoxGrid_HeiSlit.Click
        If sender.name = (CheckBoxGrid_Hei.Name) Then
            PicHei.Refresh()
        ElseIf sender.name = (CheckBoxGrid_Dan.Name) Then
            PicDan.Refresh()
        Else
            ' Reached by any sender that is neither CheckBoxGrid_Hei nor CheckBoxGrid_Dan; among
            ' the three handled boxes, only CheckBoxGrid_HeiSlit gets here.
            PicHeiSlit.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Opens the license user login page with the default handler for web addresses. When g_UserID
    ''' and g_UserPass are both non-empty, they are appended as query parameters together with the
    ''' auto flag; otherwise the bare page is opened.
    ''' </summary>
    Private Sub ライセンス認証ユーザーページToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ライセンス認証ユーザーページToolStripMenuItem.Click
        Dim strUrl As String
        Dim strID As String

        ChDrive(APP_PATH)
        ChDir(APP_PATH)
        strID = g_UserID
        Dim strPass As String = g_UserPass

        'パスがある場合は自動で入力される
        Dim strText As String = "?imp_Login_ID=" & strID & "&imp_PassWord=" & strPass & "&auto"
        ' VB's Or evaluates both comparisons; if either value is empty, the whole query part is
        ' dropped.
        If strID = "" Or strPass = "" Then
            strText = ""
        End If
        strUrl = "https://license.example/user/login.jsp" & strText

        ' A failure to start a handler for the address is shown in a message box instead of
        ' propagating out of the click.
        Try
            Process.Start(strUrl)


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Exit Sub

    End Sub

    ''' <summary>
    ''' Both txtEc and txtEs call this on every text change, so lblN tracks Es / Ec to one decimal;
    ''' for example, 200000 / 25000 shows 8.0.
    ''' </summary>
    Private Sub txtEc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEc.TextChanged, txtEs.TextChanged

        ' Val gives 0 for blank or non-numeric text, so an empty, zero, very small or negative Ec
        ' shows dashes instead of dividing. Es is not checked, and a blank Es over a valid Ec
        ' shows 0.0.
        If Val(txtEc.Text) < 0.00001 Then
            lblN.Text = "------"
        Else

            lblN.Text = Format(Val(txtEs.Text) / Val(txtEc.Text), "0.0")
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole text of the clicked box on mouse down, so typing replaces the old value.
    ''' The call is late bound through the Object sender, so each listed control must have a
    ''' SelectAll method at run time.
    ''' </summary>
    Private Sub Text_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
       TextBox11.MouseDown, TxtXWL.MouseDown, txtXWLName.MouseDown, TxtInsideWL.MouseDown, TxtLWL.MouseDown, _
       TxtHWL.MouseDown, txtTan1.MouseDown, txtTan8.MouseDown, txtTan7.MouseDown, txtTan6.MouseDown, _
       txtTan5.MouseDown, txtTan4.MouseDown, txtTan3.MouseDown, txtTan2.MouseDown, txtTan10.MouseDown, _
       txtTan9.MouseDown, txtSName0.MouseDown, txtSName3.MouseDown, txtSName2.MouseDown, txtSName1.MouseDown, _
       txtSName4.MouseDown, txtSName8.MouseDown, txtSName7.MouseDown, txtSName6.MouseDown, txtSName5.MouseDown, _
       TxtKOK3.MouseDown, TxtKOK2.MouseDown, TxtKOK1.MouseDown, txtFyk.MouseDown, txtWkUti.MouseDown, _
       txtWkSoto.MouseDown, txtFck.MouseDown, txtFuk.MouseDown, txtEΦK.MouseDown, txtEΦT0.MouseDown, _
       txtEΦS0.MouseDown, txtEs.MouseDown, txtEc.MouseDown, txtBallast1.MouseDown, txtFuta.MouseDown, _
       TxtSoku.MouseDown, txtBallast2.MouseDown, txtMat.MouseDown, txtSuna.MouseDown, txtTei.MouseDown, txtHanti.MouseDown, _
       txtKaku.MouseDown, txtKou.MouseDown, txtMae.MouseDown, txtKKatan.MouseDown, txtFuHanti1.MouseDown, txtFuTuke1.MouseDown, _
       txtFuSen1.MouseDown, txtFuHaba1.MouseDown, txtFuHanti0.MouseDown, txtFuTuke0.MouseDown, txtFuHaba0.MouseDown, _
       txtKJotan.MouseDown, TxtRSz18.MouseDown, TxtRSz17.MouseDown, TxtRSz16.MouseDown, TxtRSz15.MouseDown, _
       TxtRSz14.MouseDown, TxtRSz13.MouseDown, TxtRSz12.MouseDown, TxtRSz11.MouseDown, TxtRSzA8.MouseDown, _
       TxtRSzA7.MouseDown, TxtRSzA6.MouseDown, TxtRSzA5.MouseDown, TxtRSzA4.MouseDown, TxtRSzA3.MouseDown, _
       TxtRSzA2.MouseDown, TxtRSzA1.MouseDown, txtFuSen0.MouseDown, TxtYoPHyoNai2.MouseDown, TxtYoPHyoNai1.MouseDown, _
       TxtYoPHyoGai2.MouseDown, TxtYoPHyoGai1.MouseDown, TxtYoPHyoNai0.MouseDown, TxtYoPHyoGai0.MouseDown, _
       TxtYoPHyoNai6.MouseDown, TxtYoPHyoNai5.MouseDown, TxtYoPHyoGai6.MouseDown, TxtYoPHyoGai5.MouseDown, _
       TxtYoPHyoNai4.MouseDown, TxtYoPHyoGai4.MouseDown, TxtYoPHyoNai14.MouseDown, TxtYoPHyoNai13.MouseDown, _
       TxtYoPHyoGai14.MouseDown, TxtYoPHyoGai13.MouseDown, TxtYoPHyoNai12.MouseDown, TxtYoPHyoGai12.MouseDown, _
       TxtYoPHyoNai10.MouseDown, TxtYoPHyoNai9.MouseDown, TxtYoPHyoGai10.MouseDown, TxtYoPHyoGai9.MouseDown, _
       TxtYoPHyoNai8.MouseDown, TxtYoPHyoGai8.MouseDown, TxtHanBHyoHaba4.MouseDown, TxtHanBHyoHaba0.MouseDown, _
       TxtHanBHyoNai4.MouseDown, TxtHanBHyoGai4.MouseDown, TxtHanBHyoNai0.MouseDown, TxtHanBHyoGai0.MouseDown, _
       TxtHanBHyoHaba18.MouseDown, TxtHanBHyoNai18.MouseDown, TxtHanBHyoGai18.MouseDown, TxtHanBHyoHaba17.MouseDown, _
       TxtHanBHyoNai17.MouseDown, TxtHanBHyoGai17.MouseDown, TxtHanBHyoHaba16.MouseDown, TxtHanBHyoNai16.MouseDown, _
       TxtHanBHyoGai16.MouseDown, TxtHanBHyoHaba6.MouseDown, TxtHanBHyoHaba2.MouseDown, TxtHanBHyoNai6.MouseDown, _
       TxtHanBHyoGai6.MouseDown, TxtHanBHyoNai2.MouseDown, TxtHanBHyoGai2.MouseDown, TxtHanBHyoHaba5.MouseDown, _
       TxtHanBHyoHaba1.MouseDown, TxtHanBHyoNai5.MouseDown, TxtHanBHyoGai5.MouseDown, TxtHanBHyoNai1.MouseDown, _
       TxtHanBHyoGai1.MouseDown, TxtCHakou0.MouseDown, TxtCHakou7.MouseDown, TxtCHakou6.MouseDown, _
       TxtCHakou5.MouseDown, TxtCHakou4.MouseDown, TxtCHakou3.MouseDown, TxtCHakou2.MouseDown, TxtCHakou1.MouseDown, _
       TxtYoPTeiNai14.MouseDown, TxtYoPTeiNai13.MouseDown, TxtYoPTeiGai14.MouseDown, TxtYoPTeiGai13.MouseDown, _
       TxtYoPTeiNai12.MouseDown, TxtYoPTeiGai12.MouseDown, TxtYoPTeiNai10.MouseDown, TxtYoPTeiNai9.MouseDown, _
       TxtYoPTeiGai10.MouseDown, TxtYoPTeiGai9.MouseDown, TxtYoPTeiNai8.MouseDown, TxtYoPTeiGai8.MouseDown, _
       TxtYoPTeiNai6.MouseDown, TxtYoPTeiNai5.MouseDown, TxtYoPTeiGai6.MouseDown, TxtYoPTeiGai5.MouseDown, _
       TxtYoPTeiNai4.MouseDown, TxtYoPTeiGai4.MouseDown, TxtYoPTeiNai2.MouseDown, TxtYoPTeiNai1.MouseDown, _
       TxtYoPTeiGai2.MouseDown, TxtYoPTeiGai1.MouseDown, TxtYoPTeiNai0.MouseDown, TxtYoPTeiGai0.MouseDown, _
       TxtHanBTeiHaba14.MouseDown, TxtHanBTeiHaba10.MouseDown, TxtHanBTeiNai14.MouseDown, TxtHanBTeiGai14.MouseDown, _
       TxtHanBTeiNai10.MouseDown, TxtHanBTeiGai10.MouseDown, TxtHanBTeiHaba13.MouseDown, TxtHanBTeiHaba9.MouseDown, _
       TxtHanBTeiNai13.MouseDown, TxtHanBTeiGai13.MouseDown, TxtHanBTeiNai9.MouseDown, TxtHanBTeiGai9.MouseDown, _
       TxtHanBTeiHaba12.MouseDown, TxtHanBTeiHaba8.MouseDown, TxtHanBTeiNai12.MouseDown, TxtHanBTeiGai12.MouseDown, _
       TxtHanBTeiNai8.MouseDown, TxtHanBTeiGai8.MouseDown, TxtHanBHyoHaba14.MouseDown, TxtHanBHyoHaba10.MouseDown, _
       TxtHanBHyoNai14.MouseDown, TxtHanBHyoGai14.MouseDown, TxtHanBHyoNai10.MouseDown, TxtHanBHyoGai10.MouseDown, _
       TxtHanBHyoHaba13.MouseDown, TxtHanBHyoHaba9.MouseDown, TxtHanBHyoNai13.MouseDown, TxtHanBHyoGai13.MouseDown, _
       TxtHanBHyoNai9.MouseDown, TxtHanBHyoGai9.MouseDown, TxtHanBHyoHaba12.MouseDown, TxtHanBHyoHaba8.MouseDown, _
       TxtHanBHyoNai12.MouseDown, TxtHanBHyoGai12.MouseDown, TxtHanBHyoNai8.MouseDown, TxtHanBHyoGai8.MouseDown, _
       TxtHanBTeiHaba6.MouseDown, TxtHanBTeiHaba2.MouseDown, TxtHanBTeiNai6.MouseDown, TxtHanBTeiGai6.MouseDown, _
       TxtHanBTeiNai2.MouseDown, TxtHanBTeiGai2.MouseDown, TxtHanBTeiHaba5.MouseDown, TxtHanBTeiHaba1.MouseDown, _
       TxtHanBTeiNai5.MouseDown, TxtHanBTeiGai5.MouseDown, TxtHanBTeiNai1.MouseDown, TxtHanBTeiGai1.MouseDown, _
       TxtHanBTeiHaba4.MouseDown, TxtHanBTeiHaba0.MouseDown, TxtHanBTeiNai4.MouseDown, TxtHanBTeiGai4.MouseDown, _
       TxtHanBTeiNai0.MouseDown, TxtHanBTeiGai0.MouseDown, TxtHanBTeiHaba18.MouseDown, TxtHanBTeiNai18.MouseDown, _
       TxtHanBTeiGai18.MouseDown, TxtHanBTeiHaba17.MouseDown, TxtHanBTeiNai17.MouseDown, TxtHanBTeiGai17.MouseDown, _
       TxtHanBTeiHaba16.MouseDown, TxtHanBTeiNai16.MouseDown, TxtHanBTeiGai16.MouseDown, TxtDoS.MouseDown, _
       TxtDoH.MouseDown, Txtg積K2.MouseDown, Txtg積K1.MouseDown, Txtg積K0.MouseDown, TxtFKajyuSekiXwl0.MouseDown, _
       TxtFKajyuSekiLwl0.MouseDown, TxtFKajyuSekiHwl0.MouseDown, TxtFKajyuSekiXwl3.MouseDown, TxtFKajyuSekiLwl3.MouseDown, _
       TxtFKajyuSekiHwl3.MouseDown, TxtFKajyuSekiXwl2.MouseDown, TxtFKajyuSekiLwl2.MouseDown, TxtFKajyuSekiHwl2.MouseDown, _
       TxtFKajyuSekiXwl1.MouseDown, TxtFKajyuSekiLwl1.MouseDown, TxtFKajyuSekiHwl1.MouseDown, TxtSokuJyo3.MouseDown, _
       TxtSokuJyo2.MouseDown, TxtSokuJyo1.MouseDown, TxtSokuJyo0.MouseDown, TxtFKajyuJoL3.MouseDown, TxtFKajyuJoL2.MouseDown, _
       TxtFKajyuJoH3.MouseDown, TxtFKajyuJoH2.MouseDown, TxtFKajyuJoL1.MouseDown, TxtFKajyuJoL0.MouseDown, _
       TxtFKajyuJoH1.MouseDown, TxtFKajyuJoH0.MouseDown, TxtJK_Ji_底HH.MouseDown, TxtJK_Ji_底HG.MouseDown, _
       TxtJK_Jo_底HH.MouseDown, TxtJK_Jo_底HG.MouseDown, TxtJK_Ji_底HF.MouseDown, TxtJK_Ji_底HE.MouseDown, _
       TxtJK_Jo_底HF.MouseDown, TxtJK_Jo_底HE.MouseDown, TxtJK_Ji_底HD.MouseDown, TxtJK_Ji_底HC.MouseDown, _
       TxtJK_Jo_底HD.MouseDown, TxtJK_Jo_底HC.MouseDown, TxtJK_Ji_底HB.MouseDown, TxtJK_Ji_底HA.MouseDown, _
       TxtJK_Jo_底HB.MouseDown, TxtJK_Jo_底HA.MouseDown, txtKesu3_GmB6.MouseDown, txtKesu3_GmB4.MouseDown, _
       txtKesu3_GmB0.MouseDown, txtKesu3_GmB7.MouseDown, txtKesu3_GmB5.MouseDown, txtKesu3_GmB1.MouseDown, _
       txtKesu3_GmB3.MouseDown, txtKesu3_GmB2.MouseDown, txtKesu3_Gmi3.MouseDown, txtKesu3_Gmi2.MouseDown, _
       txtKesu3_Gmi永続.MouseDown, txtKesu3_Gmi地震.MouseDown, txtKesu3_Gmm5.MouseDown, txtKesu3_Gmm2.MouseDown, _
       txtKesu3_Gmm4.MouseDown, txtKesu3_Gmm1.MouseDown, txtKesu3_Gmm3.MouseDown, txtKesu3_Gmm0.MouseDown, _
       txtKesu1_13.MouseDown, txtKesu1_12.MouseDown, txtKesu1_15.MouseDown, txtKesu1_14.MouseDown, txtKesu1_3.MouseDown, _
       txtKesu1_2.MouseDown, txtKesu1_1.MouseDown, txtKesu1_0.MouseDown, txtKesu1_21.MouseDown, txtKesu1_33.MouseDown, _
       txtKesu1_32.MouseDown, txtKesu1_31.MouseDown, txtKesu1_30.MouseDown, txtKesu1_29.MouseDown, txtKesu1_28.MouseDown, _
       txtKesu1_7.MouseDown, txtKesu1_6.MouseDown, txtKesu1_17.MouseDown, txtKesu1_16.MouseDown, _
       txtKesu1_19.MouseDown, txtKesu1_18.MouseDown, txtKesu1_27.MouseDown, txtKesu1_26.MouseDown, txtKesu1_25.MouseDown, _
       txtKesu1_24.MouseDown, txtKesu1_23.MouseDown, txtKesu1_22.MouseDown, txtKesu1_11.MouseDown, txtKesu1_10.MouseDown, _
       txtKesu1_9.MouseDown, txtKesu1_8.MouseDown, txtKesu1_5.MouseDown, txtKesu1_4.MouseDown, txtKesu2_9.MouseDown, _
       txtKesu2_8.MouseDown, txtKesu2_7.MouseDown, txtKesu2_6.MouseDown, txtKesu2_5.MouseDown, txtKesu2_4.MouseDown, _
       txtKesu2_3.MouseDown, txtKesu2_2.MouseDown, txtKesu2_1.MouseDown, txtKesu2_0.MouseDown, txtKesu2_28.MouseDown, _
       txtKesu2_27.MouseDown, txtKesu2_23.MouseDown, txtKesu2_24.MouseDown, txtKesu2_22.MouseDown, txtKesu2_20.MouseDown, _
       txtKesu2_21.MouseDown, txtKesu2_19.MouseDown, txtKesu2_17.MouseDown, txtKesu2_18.MouseDown, txtKesu2_16.MouseDown, _
       txtKesu2_14.MouseDown, txtKesu2_15.MouseDown, txtKesu2_13.MouseDown, txtKesu2_11.MouseDown, txtKesu2_12.MouseDown, _
       txtKesu2_10.MouseDown, txtKesu2_40.MouseDown, txtKesu2_39.MouseDown, txtKesu2_38.MouseDown, txtKesu2_37.MouseDown, _
       txtKesu2_36.MouseDown, txtKesu2_35.MouseDown, txtKesu2_34.MouseDown, txtKesu2_33.MouseDown, txtKesu2_32.MouseDown, _
       txtKesu2_31.MouseDown, txtKesu2_30.MouseDown, txtKesu2_29.MouseDown, txtKesu2_26.MouseDown, txtKesu2_25.MouseDown, _
       txtKesu2_42.MouseDown, txtKesu2_41.MouseDown, TxtRWL_H.MouseDown, TxtKissui.MouseDown, txtHHanGaiS0.MouseDown, _
       txtHHanGaiT0.MouseDown, txtHHanGaiY0.MouseDown, txtN0.MouseDown, txtHDMax0.MouseDown, txtMWL0.MouseDown, _
       txtHTYo_0.MouseDown, txtHYYo_0.MouseDown, txtHHanHabaS0.MouseDown, txtHHanHabaT0.MouseDown, txtHHanHabaY0.MouseDown, _
       txtHHanNaiS0.MouseDown, txtHHanNaiT0.MouseDown, txtHHanNaiY0.MouseDown, txtHiItem積F2.MouseDown, _
       txtHiItem積F1.MouseDown, txtHiItem積F0.MouseDown, txtHiItem積K.MouseDown, txtHiItem積F3.MouseDown, TxtK2Value.MouseDown, _
       txtHHanHabaS1.MouseDown, txtHHanHabaT1.MouseDown, txtHHanHabaY1.MouseDown, txtHHanNaiS1.MouseDown, _
       txtHHanNaiT1.MouseDown, txtHHanNaiY1.MouseDown, txtHHanGaiS1.MouseDown, txtHHanGaiT1.MouseDown, _
       txtHHanGaiY1.MouseDown, txtN1.MouseDown, txtMWL1.MouseDown, txtHDMax1.MouseDown, txtHTYo_1.MouseDown, _
       txtHYYo_1.MouseDown, txtFuUp.MouseDown, txtTeiDn.MouseDown, txtFuDn.MouseDown, txtTeiUp.MouseDown, txtSokuUt.MouseDown, txtSokuSt.MouseDown, _
       TxtHanK2_B04.MouseDown, TxtHanK2_R04.MouseDown, _
       TxtHanK2_U04.MouseDown, TxtHanK2_B03.MouseDown, TxtHanK2_B02.MouseDown, _
       TxtHanK2_R03.MouseDown, TxtHanK2_U03.MouseDown, TxtHanK2_R02.MouseDown, _
       TxtHanK2_U02.MouseDown, TxtHanK2_B01.MouseDown, TxtHanK2_B00.MouseDown, _
       TxtHanK2_R01.MouseDown, TxtHanK2_U01.MouseDown, TxtHanK2_R00.MouseDown, _
       TxtHanK2_U00.MouseDown, TxtHanK3_B14.MouseDown, TxtHanK3_R14.MouseDown, _
       TxtHanK3_U14.MouseDown, TxtHanK3_B13.MouseDown, TxtHanK3_B12.MouseDown, _
       TxtHanK3_R13.MouseDown, TxtHanK3_U13.MouseDown, TxtHanK3_R12.MouseDown, _
       TxtHanK3_U12.MouseDown, TxtHanK3_B11.MouseDown, TxtHanK3_B10.MouseDown, _
       TxtHanK3_R11.MouseDown, TxtHanK3_U11.MouseDown, TxtHanK3_R10.MouseDown, _
       TxtHanK3_U10.MouseDown, TxtHanK3_B09.MouseDown, TxtHanK3_R09.MouseDown, _
       TxtHanK3_U09.MouseDown, TxtHanK3_B08.MouseDown, TxtHanK3_B07.MouseDown, _
       TxtHanK3_R08.MouseDown, TxtHanK3_U08.MouseDown, TxtHanK3_R07.MouseDown, _
       TxtHanK3_U07.MouseDown, TxtHanK3_B06.MouseDown, TxtHanK3_B05.MouseDown, _
       TxtHanK3_R06.MouseDown, TxtHanK3_U06.MouseDown, TxtHanK3_R05.MouseDown, _
       TxtHanK3_U05.MouseDown, TxtHanK3_B04.MouseDown, TxtHanK3_R04.MouseDown, _
       TxtHanK3_U04.MouseDown, TxtHanK3_B03.MouseDown, TxtHanK3_B02.MouseDown, _
       TxtHanK3_R03.MouseDown, TxtHanK3_U03.MouseDown, TxtHanK3_R02.MouseDown, _
       TxtHanK3_U02.MouseDown, TxtHanK3_B01.MouseDown, TxtHanK3_B00.MouseDown, _
       TxtHanK3_R01.MouseDown, TxtHanK3_U01.MouseDown, TxtHanK3_R00.MouseDown, _
       TxtHanK3_U00.MouseDown, TxtHanK2_B14.MouseDown, TxtHanK2_R14.MouseDown, _
       TxtHanK2_U14.MouseDown, TxtHanK2_B13.MouseDown, TxtHanK2_B12.MouseDown, _
       TxtHanK2_R13.MouseDown, TxtHanK2_U13.MouseDown, TxtHanK2_R12.MouseDown, _
       TxtHanK2_U12.MouseDown, TxtHanK2_B11.MouseDown, TxtHanK2_B10.MouseDown, _
       TxtHanK2_R11.MouseDown, TxtHanK2_U11.MouseDown, TxtHanK2_R10.MouseDown, _
       TxtHanK2_U10.MouseDown, TxtHanK2_B09.MouseDown, TxtHanK2_R09.MouseDown, _
       TxtHanK2_U09.MouseDown, TxtHanK2_B08.MouseDown, TxtHanK2_B07.MouseDown, _
       TxtHanK2_R08.MouseDown, TxtHanK2_U08.MouseDown, TxtHanK2_R07.MouseDown, _
       TxtHanK2_U07.MouseDown, TxtHanK2_B06.MouseDown, TxtHanK2_B05.MouseDown, _
       TxtHanK2_R06.MouseDown, TxtHanK2_U06.MouseDown, TxtHanK2_R05.MouseDown, _
       TxtHanK2_U05.MouseDown, _
       TxtYKR212.MouseDown, TxtYKU212.MouseDown, TxtYKR211.MouseDown, TxtYKU211.MouseDown, TxtYKR112.MouseDown, _
       TxtYKU112.MouseDown, TxtYKR111.MouseDown, TxtYKU111.MouseDown, TxtYKR012.MouseDown, _
       TxtYKU012.MouseDown, TxtYKR011.MouseDown, TxtYKU011.MouseDown, TxtYKR202.MouseDown, _
       TxtYKU202.MouseDown, TxtYKR201.MouseDown, TxtYKU201.MouseDown, TxtYKR102.MouseDown, _
       TxtYKU102.MouseDown, TxtYKR101.MouseDown, TxtYKU101.MouseDown, TxtYKR002.MouseDown, _
       TxtYKU002.MouseDown, TxtYKR001.MouseDown, _
       TxtYKU001.MouseDown, TxtRWL_X.MouseDown, TxtRWL_L.MouseDown, TxtHanK1_B4.MouseDown, _
       TxtHanK1_R4.MouseDown, TxtHanK1_U4.MouseDown, TxtHanK1_B3.MouseDown, TxtHanK1_B0.MouseDown, _
       TxtHanK1_R3.MouseDown, TxtHanK1_U3.MouseDown, TxtHanK1_R0.MouseDown, TxtHanK1_U0.MouseDown, _
       TxtExtra8.MouseDown, TxtExtra7.MouseDown, TxtExtra6.MouseDown, TxtExtra5.MouseDown, _
       TxtExtra4.MouseDown, TxtExtra3.MouseDown, TxtExtra2.MouseDown, _
       TxtExtra1.MouseDown, TxtExtraH.MouseDown, _
       TxtExtraG.MouseDown, TxtExtraF.MouseDown, TxtExtraE.MouseDown, TxtExtraD.MouseDown, TxtExtraC.MouseDown, _
       TxtExtraB.MouseDown, TxtExtraA.MouseDown, TxtMj波の谷S.MouseDown, txtMj波の谷M.MouseDown, _
       TxtMj波の山S.MouseDown, txtMj波の山M.MouseDown, txtNDK.MouseDown, TxtZseSeigenti.MouseDown, _
       TxtNewK2_1.MouseDown, TxtNewK2_0.MouseDown, txtKesu3_Gmi変動.MouseDown, _
       Txtg積KXH.MouseDown, Txtg積KXG.MouseDown, Txtg積KXF.MouseDown, Txtg積KXE.MouseDown, Txtg積KXD.MouseDown, _
       Txtg積KXC.MouseDown, Txtg積KXB.MouseDown, Txtg積KXA.MouseDown, Txtg積KLH.MouseDown, Txtg積KLG.MouseDown, _
       Txtg積KHH.MouseDown, Txtg積KHG.MouseDown, Txtg積KLF.MouseDown, Txtg積KLE.MouseDown, Txtg積KHF.MouseDown, _
       Txtg積KHE.MouseDown, Txtg積KLD.MouseDown, Txtg積KLC.MouseDown, Txtg積KHD.MouseDown, Txtg積KHC.MouseDown, _
       Txtg積KLB.MouseDown, Txtg積KLA.MouseDown, Txtg積KHB.MouseDown, Txtg積KHA.MouseDown, Txtg積KSokuAH.MouseDown, _
       Txtg積KSokuAL.MouseDown, Txtg積KSoku1X.MouseDown, Txtg積KSokuAX.MouseDown, Txtg積KSoku1L.MouseDown, Txtg積KSoku1H.MouseDown, _
       Txtg積KX8.MouseDown, Txtg積KX7.MouseDown, Txtg積KX6.MouseDown, Txtg積KH1.MouseDown, Txtg積KX5.MouseDown, _
       Txtg積KH2.MouseDown, Txtg積KL1.MouseDown, Txtg積KX4.MouseDown, Txtg積KL2.MouseDown, Txtg積KX3.MouseDown, _
       Txtg積KH3.MouseDown, Txtg積KX2.MouseDown, Txtg積KH4.MouseDown, Txtg積KL3.MouseDown, Txtg積KX1.MouseDown, _
       Txtg積KL4.MouseDown, Txtg積KL8.MouseDown, Txtg積KH5.MouseDown, Txtg積KH6.MouseDown, Txtg積KL7.MouseDown, _
       Txtg積KL5.MouseDown, Txtg積KL6.MouseDown, Txtg積KH8.MouseDown, Txtg積KH7.MouseDown, _
       TxtFKajyuJiH3.MouseDown, TxtFKajyuJiH2.MouseDown, TxtFKajyuJoX3.MouseDown, TxtFKajyuJoX2.MouseDown, _
       TxtFKajyuJiH1.MouseDown, TxtFKajyuJiH0.MouseDown, TxtFKajyuJoX1.MouseDown, TxtFKajyuJoX0.MouseDown, _
       TxtFKajyuJiX3.MouseDown, TxtFKajyuJiX2.MouseDown, TxtFKajyuJiL3.MouseDown, TxtFKajyuJiL2.MouseDown, _
       TxtFKajyuJiX1.MouseDown, TxtFKajyuJiX0.MouseDown, TxtFKajyuJiL1.MouseDown, TxtFKajyuJiL0.MouseDown, _
       TxtJK_Jo_底XH.MouseDown, TxtJK_Jo_底XG.MouseDown, TxtJK_Jo_底XF.MouseDown, TxtJK_Jo_底XE.MouseDown, _
       TxtJK_Jo_底XD.MouseDown, TxtJK_Jo_底XC.MouseDown, TxtJK_Jo_底XB.MouseDown, TxtJK_Jo_底XA.MouseDown, _
       TxtJK_Jo_底LH.MouseDown, TxtJK_Jo_底LG.MouseDown, TxtJK_Jo_底LF.MouseDown, TxtJK_Jo_底LE.MouseDown, _
       TxtJK_Jo_底LD.MouseDown, TxtJK_Jo_底LC.MouseDown, TxtJK_Jo_底LB.MouseDown, TxtJK_Jo_底LA.MouseDown, _
       TxtJK_Ji_底XH.MouseDown, TxtJK_Ji_底XG.MouseDown, TxtJK_Ji_底XF.MouseDown, TxtJK_Ji_底XE.MouseDown, _
       TxtJK_Ji_底XD.MouseDown, TxtJK_Ji_底XC.MouseDown, TxtJK_Ji_底XB.MouseDown, TxtJK_Ji_底XA.MouseDown, _
       TxtJK_Ji_底LH.MouseDown, TxtJK_Ji_底LG.MouseDown, TxtJK_Ji_底LF.MouseDown, TxtJK_Ji_底LE.MouseDown, _
       TxtJK_Ji_底LD.MouseDown, TxtJK_Ji_底LC.MouseDown, TxtJK_Ji_底LB.MouseDown, TxtJK_Ji_底LA.MouseDown, _
       txtHTYo2_0.MouseDown, txtHYYo2_0.MouseDown, txtHTYo2_1.MouseDown, txtHYYo2_1.MouseDown, TxtgDoJogenHM.MouseDown, txtEΦT1.MouseDown, _
        txtEΦS1.MouseDown, txtEΦF.MouseDown, Txt他外力Name.MouseDown, Txt他外力G2.MouseDown, _
        Txt他外力G1.MouseDown, Txtかぶり底版下1.MouseDown, Txtかぶり前壁内1.MouseDown, Txtかぶり前壁外1.MouseDown, Txtかぶり底版下0.MouseDown, _
        Txtかぶり前壁内0.MouseDown, _
        Txtかぶり前壁外0.MouseDown, Txtかぶり側壁堤幹側内1.MouseDown, Txtかぶり側壁堤幹側外1.MouseDown, Txtかぶり側壁堤頭側内1.MouseDown, _
        Txtかぶり側壁堤頭側外1.MouseDown, Txtかぶり側壁堤幹側内0.MouseDown, Txtかぶり側壁堤幹側外0.MouseDown, Txtかぶり側壁堤頭側内0.MouseDown, _
        Txtかぶり側壁堤頭側外0.MouseDown, Txtかぶり後壁内1.MouseDown, Txtかぶり後壁外1.MouseDown, Txtかぶり後壁内0.MouseDown, _
        Txtかぶり後壁外0.MouseDown, Txtかぶりフーチング上.MouseDown, Txtかぶりフーチング下.MouseDown, txtTeiDn_Kousa.MouseDown, txtTeiUp_Kousa.MouseDown, _
        txtSokuUt_Kousa.MouseDown, txtSokuSt_Kousa.MouseDown, TxtKOK4.MouseDown

        sender.SelectAll()

    End Sub


    ''' <summary>
    ''' txtWkUti and txtWkSoto are rewritten with four decimals on leaving. For example, 0.12346
    ''' becomes 0.1235 and 0.2 becomes 0.2000, while text with no leading number becomes 0.0000,
    ''' because Val keeps only a leading number.
    ''' </summary>
    Private Sub TextBox00000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWkUti.Leave, txtWkSoto.Leave
        'コントロールの値を4桁表示
        sender.Text = Format(Val(sender.Text), "0.0000")

    End Sub

    ''' <summary>
    ''' Rewrites each listed box with three decimals on leaving and then calls DispAllHaba. For
    ''' example, 12.3456 becomes 12.346, 5 becomes 5.000 and blank becomes 0.000.
    ''' </summary>
    Private Sub TextBox0000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtXWL.Leave, TxtInsideWL.Leave, TxtLWL.Leave, TxtHWL.Leave, _
        txtBallast1.Leave, txtFuta.Leave, TxtSoku.Leave, txtBallast2.Leave, txtMat.Leave, _
        txtSuna.Leave, txtTei.Leave, txtHanti.Leave, txtKaku.Leave, txtKou.Leave, txtMae.Leave, txtKKatan.Leave, _
        txtFuHanti1.Leave, txtFuTuke1.Leave, txtFuSen1.Leave, txtFuHaba1.Leave, txtFuHanti0.Leave, txtFuTuke0.Leave, _
        txtFuHaba0.Leave, txtKJotan.Leave, TxtRSz18.Leave, TxtRSz17.Leave, TxtRSz16.Leave, TxtRSz15.Leave, TxtRSz14.Leave, _
        TxtRSz13.Leave, TxtRSz12.Leave, TxtRSz11.Leave, TxtRSzA8.Leave, TxtRSzA7.Leave, TxtRSzA6.Leave, TxtRSzA5.Leave, TxtRSzA4.Leave, _
        TxtRSzA3.Leave, TxtRSzA2.Leave, TxtRSzA1.Leave, txtFuSen0.Leave, TxtYoPHyoNai2.Leave, TxtYoPHyoNai1.Leave, TxtYoPHyoGai2.Leave, _
        TxtYoPHyoGai1.Leave, TxtYoPHyoNai0.Leave, TxtYoPHyoGai0.Leave, TxtYoPHyoNai6.Leave, TxtYoPHyoNai5.Leave, TxtYoPHyoGai6.Leave, TxtYoPHyoGai5.Leave, _
        TxtYoPHyoNai4.Leave, TxtYoPHyoGai4.Leave, TxtYoPHyoNai14.Leave, TxtYoPHyoNai13.Leave, TxtYoPHyoGai14.Leave, TxtYoPHyoGai13.Leave, _
        TxtYoPHyoNai12.Leave, TxtYoPHyoGai12.Leave, TxtYoPHyoNai10.Leave, TxtYoPHyoNai9.Leave, TxtYoPHyoGai10.Leave, TxtYoPHyoGai9.Leave, _
        TxtYoPHyoNai8.Leave, TxtYoPHyoGai8.Leave, TxtHanBHyoHaba4.Leave, TxtHanBHyoHaba0.Leave, TxtHanBHyoNai4.Leave, TxtHanBHyoGai4.Leave, _
        TxtHanBHyoNai0.Leave, TxtHanBHyoGai0.Leave, TxtHanBHyoHaba18.Leave, TxtHanBHyoNai18.Leave, TxtHanBHyoGai18.Leave, TxtHanBHyoHaba17.Leave, _
        TxtHanBHyoNai17.Leave, TxtHanBHyoGai17.Leave, TxtHanBHyoHaba16.Leave, TxtHanBHyoNai16.Leave, TxtHanBHyoGai16.Leave, TxtHanBHyoHaba6.Leave, _
        TxtHanBHyoHaba2.Leave, TxtHanBHyoNai6.Leave, TxtHanBHyoGai6.Leave, TxtHanBHyoNai2.Leave, TxtHanBHyoGai2.Leave, TxtHanBHyoHaba5.Leave, _
        TxtHanBHyoHaba1.Leave, TxtHanBHyoNai5.Leave, TxtHanBHyoGai5.Leave, TxtHanBHyoNai1.Leave, TxtHanBHyoGai1.Leave, TxtCHakou0.Leave, TxtCHakou7.Leave, _
        TxtCHakou6.Leave, TxtCHakou5.Leave, TxtCHakou4.Leave, _
        TxtCHakou3.Leave, TxtCHakou2.Leave, TxtCHakou1.Leave, TxtYoPTeiNai14.Leave, TxtYoPTeiNai13.Leave, TxtYoPTeiGai14.Leave, TxtYoPTeiGai13.Leave, TxtYoPTeiNai12.Leave, _
        TxtYoPTeiGai12.Leave, TxtYoPTeiNai10.Leave, TxtYoPTeiNai9.Leave, TxtYoPTeiGai10.Leave, TxtYoPTeiGai9.Leave, _
        TxtYoPTeiNai8.Leave, TxtYoPTeiGai8.Leave, TxtYoPTeiNai6.Leave, TxtYoPTeiNai5.Leave, TxtYoPTeiGai6.Leave, _
        TxtYoPTeiGai5.Leave, TxtYoPTeiNai4.Leave, TxtYoPTeiGai4.Leave, _
        TxtYoPTeiNai2.Leave, TxtYoPTeiNai1.Leave, TxtYoPTeiGai2.Leave, _
        TxtYoPTeiGai1.Leave, TxtYoPTeiNai0.Leave, TxtYoPTeiGai0.Leave, TxtHanBTeiHaba14.Leave, _
        TxtHanBTeiHaba10.Leave, TxtHanBTeiNai14.Leave, TxtHanBTeiGai14.Leave, TxtHanBTeiNai10.Leave, TxtHanBTeiGai10.Leave, _
        TxtHanBTeiHaba13.Leave, TxtHanBTeiHaba9.Leave, TxtHanBTeiNai13.Leave, TxtHanBTeiGai13.Leave, TxtHanBTeiNai9.Leave, _
        TxtHanBTeiGai9.Leave, TxtHanBTeiHaba12.Leave, TxtHanBTeiHaba8.Leave, TxtHanBTeiNai12.Leave, TxtHanBTeiGai12.Leave, _
        TxtHanBTeiNai8.Leave, TxtHanBTeiGai8.Leave, TxtHanBHyoHaba14.Leave, TxtHanBHyoHaba10.Leave, TxtHanBHyoNai14.Leave, _
        TxtHanBHyoGai14.Leave, TxtHanBHyoNai10.Leave, TxtHanBHyoGai10.Leave, TxtHanBHyoHaba13.Leave, TxtHanBHyoHaba9.Leave, _
        TxtHanBHyoNai13.Leave, TxtHanBHyoGai13.Leave, TxtHanBHyoNai9.Leave, TxtHanBHyoGai9.Leave, TxtHanBHyoHaba12.Leave, _
        TxtHanBHyoHaba8.Leave, TxtHanBHyoNai12.Leave, TxtHanBHyoGai12.Leave, TxtHanBHyoNai8.Leave, TxtHanBHyoGai8.Leave, _
        TxtHanBTeiHaba6.Leave, TxtHanBTeiHaba2.Leave, TxtHanBTeiNai6.Leave, TxtHanBTeiGai6.Leave, TxtHanBTeiNai2.Leave, _
        TxtHanBTeiGai2.Leave, TxtHanBTeiHaba5.Leave, TxtHanBTeiHaba1.Leave, TxtHanBTeiNai5.Leave, TxtHanBTeiGai5.Leave, _
        TxtHanBTeiNai1.Leave, TxtHanBTeiGai1.Leave, TxtHanBTeiHaba4.Leave, TxtHanBTeiHaba0.Leave, TxtHanBTeiNai4.Leave, _
        TxtHanBTeiGai4.Leave, TxtHanBTeiNai0.Leave, TxtHanBTeiGai0.Leave, TxtHanBTeiHaba18.Leave, TxtHanBTeiNai18.Leave, _
        TxtHanBTeiGai18.Leave, TxtHanBTeiHaba17.Leave, TxtHanBTeiNai17.Leave, TxtHanBTeiGai17.Leave, TxtHanBTeiHaba16.Leave, _
        TxtHanBTeiNai16.Leave, TxtHanBTeiGai16.Leave, TxtDoS.Leave, TxtDoH.Leave, Txtg積K2.Leave, Txtg積K1.Leave, Txtg積K0.Leave, _
        TxtFKajyuSekiXwl0.Leave, TxtFKajyuSekiLwl0.Leave, TxtFKajyuSekiHwl0.Leave, TxtFKajyuSekiXwl3.Leave, TxtFKajyuSekiLwl3.Leave, _
        TxtFKajyuSekiHwl3.Leave, TxtFKajyuSekiXwl2.Leave, TxtFKajyuSekiLwl2.Leave, TxtFKajyuSekiHwl2.Leave, TxtFKajyuSekiXwl1.Leave, _
        TxtFKajyuSekiLwl1.Leave, TxtFKajyuSekiHwl1.Leave, TxtSokuJyo3.Leave, TxtSokuJyo2.Leave, TxtSokuJyo1.Leave, TxtSokuJyo0.Leave, _
        TxtFKajyuJoL3.Leave, TxtFKajyuJoL2.Leave, TxtFKajyuJoH3.Leave, TxtFKajyuJoH2.Leave, TxtFKajyuJoL1.Leave, TxtFKajyuJoL0.Leave, _
        TxtFKajyuJoH1.Leave, TxtFKajyuJoH0.Leave, TxtJK_Ji_底HH.Leave, TxtJK_Ji_底HG.Leave, TxtJK_Jo_底HH.Leave, TxtJK_Jo_底HG.Leave, _
        TxtJK_Ji_底HF.Leave, TxtJK_Ji_底HE.Leave, TxtJK_Jo_底HF.Leave, TxtJK_Jo_底HE.Leave, TxtJK_Ji_底HD.Leave, TxtJK_Ji_底HC.Leave, _
        TxtJK_Jo_底HD.Leave, TxtJK_Jo_底HC.Leave, TxtJK_Ji_底HB.Leave, TxtJK_Ji_底HA.Leave, TxtJK_Jo_底HB.Leave, TxtJK_Jo_底HA.Leave, _
        TxtRWL_H.Leave, TxtKissui.Leave, txtHHanGaiS0.Leave, txtHHanGaiT0.Leave, txtHHanGaiY0.Leave, txtN0.Leave, txtHDMax0.Leave, _
        txtMWL0.Leave, txtHTYo_0.Leave, txtHYYo_0.Leave, txtHHanHabaS0.Leave, txtHHanHabaT0.Leave, txtHHanHabaY0.Leave, _
        txtHHanNaiS0.Leave, txtHHanNaiT0.Leave, txtHHanNaiY0.Leave, txtHiItem積F2.Leave, txtHiItem積F1.Leave, txtHiItem積F0.Leave, _
        txtHiItem積K.Leave, txtHiItem積F3.Leave, _
        txtHHanHabaS1.Leave, txtHHanHabaT1.Leave, txtHHanHabaY1.Leave, txtHHanNaiS1.Leave, txtHHanNaiT1.Leave, txtHHanNaiY1.Leave, txtHHanGaiS1.Leave, txtHHanGaiT1.Leave, _
        txtHHanGaiY1.Leave, txtN1.Leave, txtMWL1.Leave, txtHDMax1.Leave, txtHTYo_1.Leave, txtHYYo_1.Leave, _
        TxtHanK2_B04.Leave, TxtHanK2_R04.Leave, _
        TxtHanK2_U04.Leave, TxtHanK2_B03.Leave, TxtHanK2_B02.Leave, _
        TxtHanK2_R03.Leave, TxtHanK2_U03.Leave, TxtHanK2_R02.Leave, _
        TxtHanK2_U02.Leave, TxtHanK2_B01.Leave, TxtHanK2_B00.Leave, _
        TxtHanK2_R01.Leave, TxtHanK2_U01.Leave, TxtHanK2_R00.Leave, _
        TxtHanK2_U00.Leave, TxtHanK3_B14.Leave, TxtHanK3_R14.Leave, _
        TxtHanK3_U14.Leave, TxtHanK3_B13.Leave, TxtHanK3_B12.Leave, _
        TxtHanK3_R13.Leave, TxtHanK3_U13.Leave, TxtHanK3_R12.Leave, _
        TxtHanK3_U12.Leave, TxtHanK3_B11.Leave, TxtHanK3_B10.Leave, _
        TxtHanK3_R11.Leave, TxtHanK3_U11.Leave, TxtHanK3_R10.Leave, _
        TxtHanK3_U10.Leave, TxtHanK3_B09.Leave, TxtHanK3_R09.Leave, _
        TxtHanK3_U09.Leave, TxtHanK3_B08.Leave, TxtHanK3_B07.Leave, _
        TxtHanK3_R08.Leave, TxtHanK3_U08.Leave, TxtHanK3_R07.Leave, _
        TxtHanK3_U07.Leave, TxtHanK3_B06.Leave, TxtHanK3_B05.Leave, _
        TxtHanK3_R06.Leave, TxtHanK3_U06.Leave, TxtHanK3_R05.Leave, _
        TxtHanK3_U05.Leave, TxtHanK3_B04.Leave, TxtHanK3_R04.Leave, _
        TxtHanK3_U04.Leave, TxtHanK3_B03.Leave, TxtHanK3_B02.Leave, _
        TxtHanK3_R03.Leave, TxtHanK3_U03.Leave, TxtHanK3_R02.Leave, _
        TxtHanK3_U02.Leave, TxtHanK3_B01.Leave, TxtHanK3_B00.Leave, _
        TxtHanK3_R01.Leave, TxtHanK3_U01.Leave, TxtHanK3_R00.Leave, _
        TxtHanK3_U00.Leave, TxtHanK2_B14.Leave, TxtHanK2_R14.Leave, _
        TxtHanK2_U14.Leave, TxtHanK2_B13.Leave, TxtHanK2_B12.Leave, _
        TxtHanK2_R13.Leave, TxtHanK2_U13.Leave, TxtHanK2_R12.Leave, _
        TxtHanK2_U12.Leave, TxtHanK2_B11.Leave, TxtHanK2_B10.Leave, _
        TxtHanK2_R11.Leave, TxtHanK2_U11.Leave, TxtHanK2_R10.Leave, _
        TxtHanK2_U10.Leave, TxtHanK2_B09.Leave, TxtHanK2_R09.Leave, _
        TxtHanK2_U09.Leave, TxtHanK2_B08.Leave, TxtHanK2_B07.Leave, _
        TxtHanK2_R08.Leave, TxtHanK2_U08.Leave, TxtHanK2_R07.Leave, _
        TxtHanK2_U07.Leave, TxtHanK2_B06.Leave, TxtHanK2_B05.Leave, _
        TxtHanK2_R06.Leave, TxtHanK2_U06.Leave, TxtHanK2_R05.Leave, _
        TxtHanK2_U05.Leave, TxtYKR212.Leave, TxtYKU212.Leave, _
        TxtYKR211.Leave, TxtYKU211.Leave, TxtYKR112.Leave, _
        TxtYKU112.Leave, TxtYKR111.Leave, TxtYKU111.Leave, _
        TxtYKR012.Leave, TxtYKU012.Leave, TxtYKR011.Leave, _
        TxtYKU011.Leave, TxtYKR202.Leave, TxtYKU202.Leave, _
        TxtYKR201.Leave, TxtYKU201.Leave, TxtYKR102.Leave, _
        TxtYKU102.Leave, TxtYKR101.Leave, TxtYKU101.Leave, _
        TxtYKR002.Leave, TxtYKU002.Leave, TxtYKR001.Leave, _
        TxtYKU001.Leave, TxtRWL_X.Leave, TxtRWL_L.Leave, TxtHanK1_B4.Leave, _
        TxtHanK1_R4.Leave, TxtHanK1_U4.Leave, TxtHanK1_B3.Leave, TxtHanK1_B0.Leave, _
        TxtHanK1_R3.Leave, TxtHanK1_U3.Leave, TxtHanK1_R0.Leave, TxtHanK1_U0.Leave, _
        TxtExtra8.Leave, TxtExtra7.Leave, TxtExtra6.Leave, TxtExtra5.Leave, _
        TxtExtra4.Leave, TxtExtra3.Leave, TxtExtra2.Leave, TxtExtra1.Leave, _
        TxtExtraH.Leave, TxtExtraG.Leave, TxtExtraF.Leave, TxtExtraE.Leave, TxtExtraD.Leave, _
        TxtExtraC.Leave, TxtExtraB.Leave, TxtExtraA.Leave, _
        Txtg積KXH.Leave, Txtg積KXG.Leave, Txtg積KXF.Leave, Txtg積KXE.Leave, Txtg積KXD.Leave, _
        Txtg積KXC.Leave, Txtg積KXB.Leave, Txtg積KXA.Leave, Txtg積KLH.Leave, Txtg積KLG.Leave, _
        Txtg積KHH.Leave, Txtg積KHG.Leave, Txtg積KLF.Leave, Txtg積KLE.Leave, Txtg積KHF.Leave, _
        Txtg積KHE.Leave, Txtg積KLD.Leave, Txtg積KLC.Leave, Txtg積KHD.Leave, Txtg積KHC.Leave, _
        Txtg積KLB.Leave, Txtg積KLA.Leave, Txtg積KHB.Leave, Txtg積KHA.Leave, Txtg積KSokuAH.Leave, _
        Txtg積KSokuAL.Leave, Txtg積KSoku1X.Leave, Txtg積KSokuAX.Leave, Txtg積KSoku1L.Leave, Txtg積KSoku1H.Leave, _
        Txtg積KX8.Leave, Txtg積KX7.Leave, Txtg積KX6.Leave, Txtg積KH1.Leave, Txtg積KX5.Leave, _
        Txtg積KH2.Leave, Txtg積KL1.Leave, Txtg積KX4.Leave, Txtg積KL2.Leave, Txtg積KX3.Leave, _
        Txtg積KH3.Leave, Txtg積KX2.Leave, Txtg積KH4.Leave, Txtg積KL3.Leave, Txtg積KX1.Leave, _
        Txtg積KL4.Leave, Txtg積KL8.Leave, Txtg積KH5.Leave, Txtg積KH6.Leave, Txtg積KL7.Leave, _
        Txtg積KL5.Leave, Txtg積KL6.Leave, Txtg積KH8.Leave, Txtg積KH7.Leave, _
        TxtJK_Jo_底XH.Leave, TxtJK_Jo_底XG.Leave, TxtJK_Jo_底XF.Leave, TxtJK_Jo_底XE.Leave, _
        TxtJK_Jo_底XD.Leave, TxtJK_Jo_底XC.Leave, TxtJK_Jo_底XB.Leave, TxtJK_Jo_底XA.Leave, _
        TxtJK_Jo_底LH.Leave, TxtJK_Jo_底LG.Leave, TxtJK_Jo_底LF.Leave, TxtJK_Jo_底LE.Leave, _
        TxtJK_Jo_底LD.Leave, TxtJK_Jo_底LC.Leave, TxtJK_Jo_底LB.Leave, TxtJK_Jo_底LA.Leave, _
        TxtJK_Ji_底XH.Leave, TxtJK_Ji_底XG.Leave, TxtJK_Ji_底XF.Leave, TxtJK_Ji_底XE.Leave, _
        TxtJK_Ji_底XD.Leave, TxtJK_Ji_底XC.Leave, TxtJK_Ji_底XB.Leave, TxtJK_Ji_底XA.Leave, _
        TxtJK_Ji_底LH.Leave, TxtJK_Ji_底LG.Leave, TxtJK_Ji_底LF.Leave, TxtJK_Ji_底LE.Leave, _
        TxtJK_Ji_底LD.Leave, TxtJK_Ji_底LC.Leave, TxtJK_Ji_底LB.Leave, TxtJK_Ji_底LA.Leave, _
        txtHTYo2_0.Leave, txtHYYo2_0.Leave, txtHTYo2_1.Leave, txtHYYo2_1.Leave, TxtgDoJogenHM.Leave


        'コントロールの値を3桁表示
        sender.Text = Format(Val(sender.Text), "0.000")
        ' Runs after the text has been rewritten, and on every leave of any listed box, even when
        ' the value did not change, because Leave fires whenever focus moves away.
        DispAllHaba()

    End Sub

    ''' <summary>
    ''' Two-decimal reformatting for the txtTan, TxtKOK3, TxtKOK4, txtKesu3, TxtK2Value and txtNDK
    ''' boxes. For example, 1.234 becomes 1.23, 1 becomes 1.00 and non-numeric text becomes 0.00;
    ''' nothing else runs afterward.
    ''' </summary>
    Private Sub TextBox000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtTan2.Leave, txtTan1.Leave, txtTan4.Leave, _
        txtTan3.Leave, txtTan6.Leave, txtTan5.Leave, txtTan8.Leave, txtTan7.Leave, _
        txtTan10.Leave, txtTan9.Leave, _
        TxtKOK3.Leave, txtKesu3_GmB6.Leave, txtKesu3_GmB4.Leave, txtKesu3_GmB0.Leave, txtKesu3_GmB7.Leave, txtKesu3_GmB5.Leave, txtKesu3_GmB1.Leave, txtKesu3_GmB3.Leave, _
        txtKesu3_GmB2.Leave, txtKesu3_Gmi3.Leave, txtKesu3_Gmi2.Leave, txtKesu3_Gmi永続.Leave, txtKesu3_Gmi地震.Leave, _
        txtKesu3_Gmm5.Leave, txtKesu3_Gmm2.Leave, txtKesu3_Gmm4.Leave, txtKesu3_Gmm1.Leave, txtKesu3_Gmm3.Leave, txtKesu3_Gmm0.Leave, TxtK2Value.Leave, txtNDK.Leave, txtKesu3_Gmi変動.Leave, TxtKOK4.Leave
        'コントロールの値を2桁表示
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub


    ''' <summary>
    ''' One-decimal reformatting for most of the material, factor and cover inputs, except for the
    ''' six txtEΦ boxes in the case handled below.
    ''' </summary>
    Private Sub TextBox00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TxtKOK2.Leave, TxtKOK1.Leave, txtFyk.Leave, txtFck.Leave, _
        txtFuk.Leave, txtEΦK.Leave, txtEΦT0.Leave, txtEΦS0.Leave, txtEΦT1.Leave, txtEΦS1.Leave, txtEΦF.Leave, txtEs.Leave, txtEc.Leave, _
        txtKesu1_13.Leave, txtKesu1_12.Leave, txtKesu1_15.Leave, txtKesu1_14.Leave, txtKesu1_3.Leave, txtKesu1_2.Leave, txtKesu1_1.Leave, txtKesu1_0.Leave, _
        txtKesu1_21.Leave, txtKesu1_33.Leave, txtKesu1_32.Leave, txtKesu1_31.Leave, txtKesu1_30.Leave, txtKesu1_29.Leave, txtKesu1_28.Leave, _
        txtKesu1_7.Leave, txtKesu1_6.Leave, txtKesu1_17.Leave, txtKesu1_16.Leave, txtKesu1_19.Leave, _
        txtKesu1_18.Leave, txtKesu1_27.Leave, txtKesu1_26.Leave, txtKesu1_25.Leave, txtKesu1_24.Leave, txtKesu1_23.Leave, _
        txtKesu1_22.Leave, txtKesu1_11.Leave, txtKesu1_10.Leave, txtKesu1_9.Leave, txtKesu1_8.Leave, txtKesu1_5.Leave, txtKesu1_4.Leave, _
        txtKesu2_9.Leave, txtKesu2_8.Leave, txtKesu2_7.Leave, txtKesu2_6.Leave, txtKesu2_5.Leave, txtKesu2_4.Leave, _
        txtKesu2_3.Leave, txtKesu2_2.Leave, txtKesu2_1.Leave, txtKesu2_0.Leave, txtKesu2_28.Leave, txtKesu2_27.Leave, _
        txtKesu2_23.Leave, txtKesu2_24.Leave, txtKesu2_22.Leave, txtKesu2_20.Leave, _
        txtKesu2_21.Leave, txtKesu2_19.Leave, txtKesu2_17.Leave, txtKesu2_18.Leave, txtKesu2_16.Leave, _
        txtKesu2_14.Leave, txtKesu2_15.Leave, txtKesu2_13.Leave, txtKesu2_11.Leave, txtKesu2_12.Leave, txtKesu2_10.Leave, _
        txtKesu2_40.Leave, txtKesu2_39.Leave, txtKesu2_38.Leave, txtKesu2_37.Leave, txtKesu2_36.Leave, txtKesu2_35.Leave, _
        txtKesu2_34.Leave, txtKesu2_33.Leave, txtKesu2_32.Leave, txtKesu2_31.Leave, txtKesu2_30.Leave, txtKesu2_29.Leave, _
        txtKesu2_26.Leave, txtKesu2_25.Leave, txtKesu2_42.Leave, txtKesu2_41.Leave, _
        txtFuUp.Leave, txtTeiDn.Leave, txtFuDn.Leave, txtTeiUp.Leave, txtSokuUt.Leave, txtSokuSt.Leave, TxtZseSeigenti.Leave, _
        TxtNewK2_1.Leave, TxtNewK2_0.Leave, Txt他外力G2.Leave, Txt他外力G1.Leave, _
        Txtかぶり底版下1.Leave, Txtかぶり前壁内1.Leave, Txtかぶり前壁外1.Leave, Txtかぶり底版下0.Leave, _
        Txtかぶり前壁内0.Leave, Txtかぶり前壁外0.Leave, Txtかぶり側壁堤幹側内1.Leave, Txtかぶり側壁堤幹側外1.Leave, _
        Txtかぶり側壁堤頭側内1.Leave, Txtかぶり側壁堤頭側外1.Leave, Txtかぶり側壁堤幹側内0.Leave, Txtかぶり側壁堤幹側外0.Leave, _
        Txtかぶり側壁堤頭側内0.Leave, Txtかぶり側壁堤頭側外0.Leave, Txtかぶり後壁内1.Leave, Txtかぶり後壁外1.Leave, _
        Txtかぶり後壁内0.Leave, Txtかぶり後壁外0.Leave, Txtかぶりフーチング上.Leave, Txtかぶりフーチング下.Leave, _
        txtTeiDn_Kousa.Leave, txtTeiUp_Kousa.Leave, _
        txtSokuUt_Kousa.Leave, txtSokuSt_Kousa.Leave

        ' The six txtEΦ boxes keep five decimals, but only for values above 1E-08; for example,
        ' 0.000123 becomes 0.00012. Zero, negative or blank values in those boxes fall through to
        ' one decimal, so 0 becomes 0.0. Every other box always gets one decimal, so 23.46 becomes
        ' 23.5.
        If Val(sender.text) > 0.00000001 And (sender.name = txtEΦS0.Name Or sender.name = txtEΦS1.Name Or sender.name = txtEΦT0.Name Or sender.name = txtEΦT1.Name Or sender.name = txtEΦF.Name Or sender.name = txtEΦK.Name) Then
            'コントロールの値を5桁表示
            sender.text = Format(Val(sender.text), "0.00000")
        Else
            'コントロールの値を1桁表示
            sender.Text = Format(Val(sender.Text), "0.0")
        End If
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Invalidate only queues a repaint of PictureBox6, which is drawn on the next paint cycle
        ' rather than at once as Refresh would do.
        PictureBox6.Invalidate()
    End Sub

    ''' <summary>
    ''' RadiogKaburiKousaSw0 disables GroupBox交差側純かぶり and RadiogKaburiKousaSw1 enables it.
    ''' </summary>
    Private Sub RadiogKaburiKousaSw0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadiogKaburiKousaSw0.CheckedChanged, RadiogKaburiKousaSw1.CheckedChanged
        ' As with the design-method radios, only the newly checked button acts, so the event from
        ' the button being turned off is ignored.
        If sender.checked <> False Then
            If sender.name = (RadiogKaburiKousaSw0.Name) Then
                GroupBox交差側純かぶり.Enabled = False
            Else
                GroupBox交差側純かぶり.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads a path from AutoVerUp.inf in APP_PATH and opens it with Process.Start. The seventh
    ''' line of the file is the target; the first six lines are read and discarded.
    ''' </summary>
    Private Sub 更新履歴の確認ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 更新履歴の確認ToolStripMenuItem.Click
        Dim FilePath As String
        ' FreeFile returns an unused file number, so this read does not collide with other files
        ' open through the VB file functions.
        Dim FileNo As Integer = FreeFile()

        ' The relative name AutoVerUp.inf below is resolved against the current directory, so
        ' APP_PATH is made current first.
        ChDrive(APP_PATH)
        ChDir(APP_PATH)

        FileOpen(FileNo, "AutoVerUp.inf", OpenMode.Input)
        LineInput(FileNo)
        LineInput(FileNo)
        LineInput(FileNo)
        LineInput(FileNo)
        LineInput(FileNo)
        LineInput(FileNo)
        FilePath = LineInput(FileNo)
        ' The file is closed before Process.Start, so it is released whether or not the launch
        ' succeeds.
        FileClose(FileNo)

        ' Only the launch is guarded: an empty or unusable seventh line is reported as the
        ' exception message.
        Try
            Process.Start(FilePath)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Exit Sub


    End Sub
End Class
