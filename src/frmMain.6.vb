' Switches the form's working area between seven tab panels picked from a tool strip, and prepares
' the controls on the chosen panel from option buttons and check boxes set elsewhere on the form.
' ToolStrip2ClickAction first unchecks every tool button and hides every panel. It then configures
' only the case whose Name matches the panel it was given, places that panel between ToolStrip2
' and StatusStrip1, shows it, and passes it to Tab切替Action. Most blocks first show a full set of
' controls and then hide parts of it, so a later check wins over an earlier one. The shared inputs
' are RadioBou, ChkKPtn, RadioKei, RadioKyo, Radio標準函, Radio堤頭函, CheckYoDaiSw, txtXWLName and the
' row counts in Hensu寸法潮位.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visibility is decided again from the current option states on every call, not kept from the
    ''' last one, so calling it again after an option changes brings the panel up to date. The reset
    ''' at the top is needed because the seven panels share one area and one set of check marks;
    ''' without it, a panel shown earlier would stay on top of the new one.
    ''' </summary>
    Public Sub ToolStrip2ClickAction(ByVal WTab As System.Windows.Forms.TabControl)
        '各タブ選択処理
        '========================================
        'チェックマークをすべて外し
        '========================================
        設計条件ToolStripButton.Checked = False
        堤体寸法ToolStripButton.Checked = False
        外力ToolStripButton.Checked = False
        安全ToolStripButton.Checked = False
        配筋編集ToolStripButton.Checked = False
        疲労破壊ToolStripButton.Checked = False
        模式図ToolStripButton.Checked = False

        '========================================
        'Visualをすべてはずす
        '========================================
        TabControl設計.Visible = False
        TabControl寸法.Visible = False
        TabControl外力.Visible = False
        TabControl安全.Visible = False
        TabControl配筋.Visible = False
        TabControl疲労.Visible = False
        TabControl模式.Visible = False


        '========================================
        '該当タブのみを表示に戻す
        '========================================

        Select Case WTab.Name
            ' Cases are matched on the control's Name, not on the object. If a panel matches none
            ' of the seven names, no case runs, every tool button stays unchecked, and the panel
            ' is still sized, shown and passed to Tab切替Action below.
            Case TabControl設計.Name
                ToolStripStatusLabel1.Text = "設計条件を入力してください"
                ' The second status label is cleared in every case except the diagram case at the
                ' end, so a message left there by other code does not carry over into these
                ' panels.
                ToolStripStatusLabel2.Text = ""
                設計条件ToolStripButton.Checked = True

            Case TabControl寸法.Name
                ToolStripStatusLabel1.Text = "壁体寸法を入力してください"
                ToolStripStatusLabel2.Text = ""
                堤体寸法ToolStripButton.Checked = True

            ' The external-force panel has the most branches. Each group below (bottom-slab
            ' reaction, uplift, centre of gravity, total wave force, surcharge) first sets a full
            ' state and then trims it, so the order of the If blocks inside a group decides the
            ' final result.
            Case TabControl外力.Name
                ToolStripStatusLabel1.Text = "外力を入力してください"
                ToolStripStatusLabel2.Text = ""
                外力ToolStripButton.Checked = True
                '-----------------------------------------------------------------------
                '地震時海側踵版反力の設定
                If RadioBou.Checked = True Then
                    ' With RadioBou checked, the reaction inputs sit on PanelTeiB1, and the other
                    ' two reaction panels are hidden so that only one of the three is visible at
                    ' once.
                    PanelTeiB1.Visible = True           '堤体内部の設定
                    PanelTeiK1.Visible = False          '堤体内部の設定
                    PanelTeiK2.Visible = False          '堤体内部の設定
                    GroupBox終局反力標準.Visible = True
                    GroupBox使用反力標準.Visible = True
                    GroupBox静穏反力標準.Visible = True
                    GroupBox終局反力堤頭.Visible = True
                    GroupBox使用反力堤頭.Visible = True
                    GroupBox静穏反力堤頭.Visible = True
                    ' The long captions are set on every call, so leaving the RadioKyo mode
                    ' restores them. The RadioKyo block below shortens only the two 終局 captions.
                    GroupBox終局反力標準.Text = "断面破壊－底版反力(kN/m2)－標準方向"
                    GroupBox使用反力標準.Text = "使用性－底版反力(kN/m2)－標準方向"
                    GroupBox静穏反力標準.Text = "静穏時－底版反力(kN/m2)－標準方向"
                    GroupBox終局反力堤頭.Text = "断面破壊－底版反力(kN/m2)－堤頭方向"
                    GroupBox使用反力堤頭.Text = "使用性－底版反力(kN/m2)－堤頭方向"
                    GroupBox静穏反力堤頭.Text = "静穏時－底版反力(kN/m2)－堤頭方向"

                    ' The row labels take the current text of txtXWLName, and rows 2, 6, 10, 14
                    ' and 18 of both directions are shown here. The empty-name check further down
                    ' hides them again, so these rows appear only when a name has been entered.
                    Label101.Text = txtXWLName.Text
                    Label100.Visible = True
                    TxtHanBHyoGai2.Visible = True
                    TxtHanBHyoNai2.Visible = True
                    TxtHanBHyoHaba2.Visible = True
                    Label94.Visible = True
                    TxtHanBHyoGai6.Visible = True
                    TxtHanBHyoNai6.Visible = True
                    TxtHanBHyoHaba6.Visible = True

                    Label108.Text = txtXWLName.Text
                    Label107.Visible = True
                    TxtHanBHyoGai10.Visible = True
                    TxtHanBHyoNai10.Visible = True
                    TxtHanBHyoHaba10.Visible = True
                    Label102.Visible = True
                    TxtHanBHyoGai14.Visible = True
                    TxtHanBHyoNai14.Visible = True
                    TxtHanBHyoHaba14.Visible = True
                    Label198.Text = txtXWLName.Text
                    TxtHanBHyoGai18.Visible = True
                    TxtHanBHyoNai18.Visible = True
                    TxtHanBHyoHaba18.Visible = True

                    Label248.Text = txtXWLName.Text
                    Label247.Visible = True
                    TxtHanBTeiGai2.Visible = True
                    TxtHanBTeiNai2.Visible = True
                    TxtHanBTeiHaba2.Visible = True
                    Label246.Visible = True
                    TxtHanBTeiGai6.Visible = True
                    TxtHanBTeiNai6.Visible = True
                    TxtHanBTeiHaba6.Visible = True
                    Label260.Text = txtXWLName.Text
                    Label259.Visible = True
                    TxtHanBTeiGai10.Visible = True
                    TxtHanBTeiNai10.Visible = True
                    TxtHanBTeiHaba10.Visible = True
                    Label258.Visible = True
                    TxtHanBTeiGai14.Visible = True
                    TxtHanBTeiNai14.Visible = True
                    TxtHanBTeiHaba14.Visible = True
                    Label270.Text = txtXWLName.Text
                    TxtHanBTeiGai18.Visible = True
                    TxtHanBTeiNai18.Visible = True
                    TxtHanBTeiHaba18.Visible = True

                    ' With RadioKyo, both 使用 groups are hidden. The two 静穏 groups are hidden only
                    ' when Radio静Sw2 is also checked; otherwise they stay visible with the
                    ' captions set above.
                    If RadioKyo.Checked = True Then
                        '今日周期ならば
                        GroupBox終局反力標準.Text = "底版反力(kN/m2)－標準方向"
                        GroupBox終局反力堤頭.Text = "底版反力(kN/m2)－堤頭方向"
                        GroupBox使用反力標準.Visible = False
                        GroupBox使用反力堤頭.Visible = False
                        If Radio静Sw2.Checked Then '静穏時流向非考慮以外
                            GroupBox静穏反力標準.Visible = False
                            GroupBox静穏反力堤頭.Visible = False
                        End If
                    End If

                    ' This runs after the RadioKyo block and hides all three 堤頭 groups whatever
                    ' that block did. For example, RadioKyo with Radio静Sw2 and Radio標準函 leaves
                    ' only GroupBox終局反力標準 visible, captioned "底版反力(kN/m2)－標準方向".
                    If Radio標準函.Checked Then
                        GroupBox終局反力堤頭.Visible = False
                        GroupBox使用反力堤頭.Visible = False
                        GroupBox静穏反力堤頭.Visible = False
                    End If
                    ' An empty name hides the rows and clears their labels but leaves the groups
                    ' themselves visible. This reverses exactly the controls the section above
                    ' showed, so the two lists must be kept in step when a row is added.
                    If txtXWLName.Text = "" Then
                        Label101.Text = ""
                        Label100.Visible = False
                        TxtHanBHyoGai2.Visible = False
                        TxtHanBHyoNai2.Visible = False
                        TxtHanBHyoHaba2.Visible = False
                        Label94.Visible = False
                        TxtHanBHyoGai6.Visible = False
                        TxtHanBHyoNai6.Visible = False
                        TxtHanBHyoHaba6.Visible = False

                        Label108.Text = ""
                        Label107.Visible = False
                        TxtHanBHyoGai10.Visible = False
                        TxtHanBHyoNai10.Visible = False
                        TxtHanBHyoHaba10.Visible = False
                        Label102.Visible = False
                        TxtHanBHyoGai14.Visible = False
                        TxtHanBHyoNai14.Visible = False
                        TxtHanBHyoHaba14.Visible = False
                        Label198.Text = ""
                        TxtHanBHyoGai18.Visible = False
                        TxtHanBHyoNai18.Visible = False
                        TxtHanBHyoHaba18.Visible = False

                        Label248.Text = ""
                        Label247.Visible = False
                        TxtHanBTeiGai2.Visible = False
                        TxtHanBTeiNai2.Visible = False
                        TxtHanBTeiHaba2.Visible = False
                        Label246.Visible = False
                        TxtHanBTeiGai6.Visible = False
                        TxtHanBTeiNai6.Visible = False
                        TxtHanBTeiHaba6.Visible = False

                        Label260.Text = ""
                        Label259.Visible = False
                        TxtHanBTeiGai10.Visible = False
                        TxtHanBTeiNai10.Visible = False
                        TxtHanBTeiHaba10.Visible = False
                        Label258.Visible = False
                        TxtHanBTeiGai14.Visible = False
                        TxtHanBTeiNai14.Visible = False
                        TxtHanBTeiHaba14.Visible = False
                        Label270.Text = ""
                        TxtHanBTeiGai18.Visible = False
                        TxtHanBTeiNai18.Visible = False
                        TxtHanBTeiHaba18.Visible = False
                    End If
                Else
                    ' This branch runs when RadioBou is unchecked. ChkKPtn then picks between
                    ' PanelTeiK2 and PanelTeiK1, and the other two reaction panels are hidden each
                    ' time.
                    If ChkKPtn.Checked = True Then
                        '渡辺式
                        PanelTeiB1.Visible = False          '堤体内部の設定
                        PanelTeiK1.Visible = False          '堤体内部の設定
                        PanelTeiK2.Visible = True           '堤体内部の設定

                        Label584.Text = txtXWLName.Text
                        ChkKeiKento20.Visible = True
                        ChkKeiKento21.Visible = True
                        GroupBox116.Visible = True
                        GroupBox117.Visible = True

                        ' The captions are built by joining the name into the text. With an empty
                        ' name this gives "底版反力－上載なし(kN/m2)", but both groups are hidden just
                        ' below in that case, so the caption is never seen.
                        GroupBox116.Text = "底版反力－" & txtXWLName.Text & "上載なし(kN/m2)"
                        GroupBox117.Text = "底版反力－" & txtXWLName.Text & "上載あり(kN/m2)"

                        If txtXWLName.Text = "" Then
                            Label584.Text = ""
                            ChkKeiKento20.Visible = False
                            ChkKeiKento21.Visible = False
                            GroupBox116.Visible = False
                            GroupBox117.Visible = False
                        End If

                        ' These label texts and rows are reset to their full state on every call.
                        ' Without this, turning RadioKyo off would leave the shorter "引波時"/"地震時"
                        ' labels and the hidden rows from an earlier call.
                        Label576.Text = "断破引波"
                        Label574.Visible = True
                        TxtHanK2_U02.Visible = True
                        TxtHanK2_R02.Visible = True
                        TxtHanK2_B02.Visible = True
                        Label573.Text = "L1地震動"
                        Label568.Visible = True
                        TxtHanK2_U04.Visible = True
                        TxtHanK2_R04.Visible = True
                        TxtHanK2_B04.Visible = True
                        Label628.Text = "断破引波"
                        Label625.Visible = True
                        TxtHanK3_U02.Visible = True
                        TxtHanK3_R02.Visible = True
                        TxtHanK3_B02.Visible = True
                        Label624.Text = "L1地震動"
                        Label623.Visible = True
                        TxtHanK3_U04.Visible = True
                        TxtHanK3_R04.Visible = True
                        TxtHanK3_B04.Visible = True

                        Label581.Text = "断破引波"
                        Label575.Visible = True
                        TxtHanK2_U07.Visible = True
                        TxtHanK2_R07.Visible = True
                        TxtHanK2_B07.Visible = True
                        Label569.Text = "L1地震動"
                        Label567.Visible = True
                        TxtHanK2_U09.Visible = True
                        TxtHanK2_R09.Visible = True
                        TxtHanK2_B09.Visible = True
                        Label618.Text = "断破引波"
                        Label617.Visible = True
                        TxtHanK3_U07.Visible = True
                        TxtHanK3_R07.Visible = True
                        TxtHanK3_B07.Visible = True
                        Label616.Text = "L1地震動"
                        Label615.Visible = True
                        TxtHanK3_U09.Visible = True
                        TxtHanK3_R09.Visible = True
                        TxtHanK3_B09.Visible = True


                        Label600.Text = "断破引波"
                        Label597.Visible = True
                        TxtHanK2_U12.Visible = True
                        TxtHanK2_R12.Visible = True
                        TxtHanK2_B12.Visible = True
                        Label596.Text = "L1地震動"
                        Label590.Visible = True
                        TxtHanK2_U14.Visible = True
                        TxtHanK2_R14.Visible = True
                        TxtHanK2_B14.Visible = True
                        Label610.Text = "断破引波"
                        Label609.Visible = True
                        TxtHanK3_U12.Visible = True
                        TxtHanK3_R12.Visible = True
                        TxtHanK3_B12.Visible = True
                        Label608.Text = "L1地震動"
                        Label607.Visible = True
                        TxtHanK3_U14.Visible = True
                        TxtHanK3_R14.Visible = True
                        TxtHanK3_B14.Visible = True

                        ' With RadioKyo, the same twelve labels get shorter texts, and their rows
                        ' of three text boxes (U, R, B) are hidden in both the K2 and K3 sets.
                        If RadioKyo.Checked = True Then
                            '今日周期ならば
                            Label576.Text = "引波時"
                            Label574.Visible = False
                            TxtHanK2_U02.Visible = False
                            TxtHanK2_R02.Visible = False
                            TxtHanK2_B02.Visible = False
                            Label573.Text = "地震時"
                            Label568.Visible = False
                            TxtHanK2_U04.Visible = False
                            TxtHanK2_R04.Visible = False
                            TxtHanK2_B04.Visible = False
                            Label628.Text = "引波時"
                            Label625.Visible = False
                            TxtHanK3_U02.Visible = False
                            TxtHanK3_R02.Visible = False
                            TxtHanK3_B02.Visible = False
                            Label624.Text = "地震時"
                            Label623.Visible = False
                            TxtHanK3_U04.Visible = False
                            TxtHanK3_R04.Visible = False
                            TxtHanK3_B04.Visible = False


                            Label581.Text = "引波時"
                            Label575.Visible = False
                            TxtHanK2_U07.Visible = False
                            TxtHanK2_R07.Visible = False
                            TxtHanK2_B07.Visible = False
                            Label569.Text = "地震時"
                            Label567.Visible = False
                            TxtHanK2_U09.Visible = False
                            TxtHanK2_R09.Visible = False
                            TxtHanK2_B09.Visible = False
                            Label618.Text = "引波時"
                            Label617.Visible = False
                            TxtHanK3_U07.Visible = False
                            TxtHanK3_R07.Visible = False
                            TxtHanK3_B07.Visible = False
                            Label616.Text = "地震時"
                            Label615.Visible = False
                            TxtHanK3_U09.Visible = False
                            TxtHanK3_R09.Visible = False
                            TxtHanK3_B09.Visible = False

                            Label600.Text = "引波時"
                            Label597.Visible = False
                            TxtHanK2_U12.Visible = False
                            TxtHanK2_R12.Visible = False
                            TxtHanK2_B12.Visible = False
                            Label596.Text = "地震時"
                            Label590.Visible = False
                            TxtHanK2_U14.Visible = False
                            TxtHanK2_R14.Visible = False
                            TxtHanK2_B14.Visible = False
                            Label610.Text = "引波時"
                            Label609.Visible = False
                            TxtHanK3_U12.Visible = False
                            TxtHanK3_R12.Visible = False
                            TxtHanK3_B12.Visible = False
                            Label608.Text = "地震時"
                            Label607.Visible = False
                            TxtHanK3_U14.Visible = False
                            TxtHanK3_R14.Visible = False
                            TxtHanK3_B14.Visible = False
                        End If

                    Else
                        ' When neither RadioBou nor ChkKPtn is checked, PanelTeiK1 is used. Its
                        ' fourth row (U4, R4, B4) depends only on RadioKyo, and both arms of the
                        ' If set every control involved, so no earlier state leaks through.
                        PanelTeiB1.Visible = False          '堤体内部の設定
                        PanelTeiK1.Visible = True           '堤体内部の設定
                        PanelTeiK2.Visible = False          '堤体内部の設定
                        If RadioKyo.Checked = True Then
                            '今日周期ならば
                            Label724.Text = "地震時"
                            Label723.Visible = False
                            TxtHanK1_U4.Visible = False
                            TxtHanK1_R4.Visible = False
                            TxtHanK1_B4.Visible = False
                        Else
                            Label724.Text = "L1地震動"
                            Label723.Visible = True
                            TxtHanK1_U4.Visible = True
                            TxtHanK1_R4.Visible = True
                            TxtHanK1_B4.Visible = True
                        End If
                    End If
                End If
                '-----------------------------------------------------------------------
                '揚圧力の設定
                GroupBoxYouBase.Visible = True
                ' All three uplift containers are shown first; each branch below hides the ones
                ' that do not apply.
                PanelYouK1.Visible = True
                PanelYouB1.Visible = True

                揚圧力を台形形状で考慮するコントロール制御(CheckYoDaiSw.Checked)
                ' This runs after the trapezoid helper call on CheckYoDaiSw. Where both touch the
                ' same control, the value set here is the one that remains. With RadioBou, only
                ' PanelYouB1 of the three containers stays visible.
                If RadioBou.Checked = True Then
                    GroupBoxYouBase.Visible = False
                    PanelYouK1.Visible = False '堤体内部の設定
                    '断面破壊－揚圧力(kN/m2)－標準方向
                    GroupBox終局揚圧力標準.Text = "断面破壊－揚圧力(kN/m2)－標準方向"
                    GroupBox使用揚圧力標準.Text = "使用性－揚圧力(kN/m2)－標準方向"
                    GroupBox終局揚圧力堤頭.Text = "断面破壊－揚圧力(kN/m2)－堤頭方向"
                    GroupBox使用揚圧力堤頭.Text = "使用性－揚圧力(kN/m2)－堤頭方向"
                    GroupBox終局揚圧力堤頭.Visible = True
                    GroupBox使用揚圧力標準.Visible = True
                    GroupBox使用揚圧力堤頭.Visible = True

                    Label38.Text = txtXWLName.Text
                    TxtYoPHyoGai2.Visible = True
                    TxtYoPHyoNai2.Visible = True
                    TxtYoPHyoGai6.Visible = True
                    TxtYoPHyoNai6.Visible = True
                    Label54.Text = txtXWLName.Text
                    TxtYoPHyoGai10.Visible = True
                    TxtYoPHyoNai10.Visible = True
                    TxtYoPHyoGai14.Visible = True
                    TxtYoPHyoNai14.Visible = True

                    Label239.Text = txtXWLName.Text
                    TxtYoPTeiGai2.Visible = True
                    TxtYoPTeiNai2.Visible = True
                    TxtYoPTeiGai6.Visible = True
                    TxtYoPTeiNai6.Visible = True
                    Label230.Text = txtXWLName.Text
                    TxtYoPTeiGai10.Visible = True
                    TxtYoPTeiNai10.Visible = True
                    TxtYoPTeiGai14.Visible = True
                    TxtYoPTeiNai14.Visible = True

                    ' With RadioKyo, both 終局 captions lose their prefix and both 使用 uplift groups
                    ' are hidden. The standard-direction 終局 group is never hidden in this branch.
                    If RadioKyo.Checked = True Then
                        '今日周期ならば
                        '終局揚圧力(kN/m2)－標準方向
                        GroupBox終局揚圧力標準.Text = "揚圧力(kN/m2)－標準方向"
                        '終局揚圧力(kN/m2)－堤頭方向
                        GroupBox終局揚圧力堤頭.Text = "揚圧力(kN/m2)－堤頭方向"
                        GroupBox使用揚圧力標準.Visible = False
                        GroupBox使用揚圧力堤頭.Visible = False
                    End If

                    ' As in the reaction section, Radio標準函 runs after the RadioKyo check and hides
                    ' the 堤頭 uplift groups in either mode.
                    If Radio標準函.Checked Then
                        GroupBox終局揚圧力堤頭.Visible = False
                        GroupBox使用揚圧力堤頭.Visible = False
                    End If

                    ' With an empty name, only rows 2, 6, 10 and 14 of the two directions are
                    ' hidden, and their labels are cleared. The group boxes stay visible.
                    If txtXWLName.Text = "" Then
                        Label38.Text = ""
                        TxtYoPHyoGai2.Visible = False
                        TxtYoPHyoNai2.Visible = False
                        TxtYoPHyoGai6.Visible = False
                        TxtYoPHyoNai6.Visible = False
                        Label54.Text = ""
                        TxtYoPHyoGai10.Visible = False
                        TxtYoPHyoNai10.Visible = False
                        TxtYoPHyoGai14.Visible = False
                        TxtYoPHyoNai14.Visible = False

                        Label239.Text = ""
                        TxtYoPTeiGai2.Visible = False
                        TxtYoPTeiNai2.Visible = False
                        TxtYoPTeiGai6.Visible = False
                        TxtYoPTeiNai6.Visible = False
                        Label230.Text = ""
                        TxtYoPTeiGai10.Visible = False
                        TxtYoPTeiNai10.Visible = False
                        TxtYoPTeiGai14.Visible = False
                        TxtYoPTeiNai14.Visible = False
                    End If

                Else
                    ' With ChkKPtn, PanelYouK1 is the only container left visible. Its six groups
                    ' are all shown, and the two XWL groups are hidden again further down if the
                    ' name is empty.
                    If ChkKPtn.Checked = True Then
                        '渡辺式
                        GroupBoxYouBase.Visible = False
                        PanelYouB1.Visible = False
                        GroupBox揚圧力HWL上載なし.Visible = True
                        GroupBox揚圧力HWL上載あり.Visible = True
                        GroupBox揚圧力LWL上載なし.Visible = True
                        GroupBox揚圧力LWL上載あり.Visible = True
                        GroupBox揚圧力XWL上載なし.Visible = True
                        GroupBox揚圧力XWL上載あり.Visible = True

                        Label649.Text = "断破引波"
                        Label648.Visible = True
                        TxtYKU002.Visible = True
                        TxtYKR002.Visible = True
                        Label675.Text = "断破引波"
                        Label674.Visible = True
                        TxtYKU012.Visible = True
                        TxtYKR012.Visible = True
                        Label644.Text = "断破引波"
                        Label639.Visible = True
                        TxtYKU102.Visible = True
                        TxtYKR102.Visible = True
                        Label663.Text = "断破引波"
                        Label662.Visible = True
                        TxtYKU112.Visible = True
                        TxtYKR112.Visible = True

                        ' Joining an empty name gives the caption "上載なし(kN/m2)"; the empty-name
                        ' check below hides this group in that case.
                        GroupBox揚圧力XWL上載なし.Text = txtXWLName.Text & "上載なし(kN/m2)"

                        Label655.Text = "断破引波"
                        Label651.Visible = True
                        TxtYKU202.Visible = True
                        TxtYKR202.Visible = True

                        GroupBox揚圧力XWL上載あり.Text = txtXWLName.Text & "上載あり(kN/m2)"

                        Label659.Text = "断破引波"
                        Label658.Visible = True
                        TxtYKU212.Visible = True
                        TxtYKR212.Visible = True

                        ' With RadioKyo, the six 断破引波 labels change to "引波" and their U and R rows
                        ' are hidden. The reset above puts them back on the next call without
                        ' RadioKyo.
                        If RadioKyo.Checked = True Then
                            '今日周期ならば
                            Label649.Text = "引波"
                            Label648.Visible = False
                            TxtYKU002.Visible = False
                            TxtYKR002.Visible = False
                            Label675.Text = "引波"
                            Label674.Visible = False
                            TxtYKU012.Visible = False
                            TxtYKR012.Visible = False
                            Label644.Text = "引波"
                            Label639.Visible = False
                            TxtYKU102.Visible = False
                            TxtYKR102.Visible = False
                            Label663.Text = "引波"
                            Label662.Visible = False
                            TxtYKU112.Visible = False
                            TxtYKR112.Visible = False
                            Label655.Text = "引波"
                            Label651.Visible = False
                            TxtYKU202.Visible = False
                            TxtYKR202.Visible = False
                            Label659.Text = "引波"
                            Label658.Visible = False
                            TxtYKU212.Visible = False
                            TxtYKR212.Visible = False
                        End If

                        ' Only the two XWL groups depend on the name here. The HWL and LWL groups
                        ' stay visible.
                        If txtXWLName.Text = "" Then
                            GroupBox揚圧力XWL上載なし.Visible = False
                            GroupBox揚圧力XWL上載あり.Visible = False
                        End If
                    Else
                        ' Without RadioBou or ChkKPtn, only GroupBoxYouBase stays visible of the
                        ' three uplift containers.
                        PanelYouK1.Visible = False '堤体内部の設定
                        PanelYouB1.Visible = False
                    End If
                End If
                '-----------------------------------------------------------------------
                'コンクリート塊体の重心位置
                Label203.Visible = True
                ' The full set of centre-of-gravity inputs is shown first and then trimmed by the
                ' two checks below. The checks do not depend on each other; with both Radio標準函 and
                ' RadioKyo, Label201, Label203, Label204 and TxtCHakou3 to TxtCHakou7 all end up
                ' hidden.
                Label204.Visible = True
                Label196.Text = "法線直角方向堤頭側"
                TxtCHakou4.Visible = True
                TxtCHakou5.Visible = True
                TxtCHakou6.Visible = True
                Label201.Visible = True
                TxtCHakou3.Visible = True
                TxtCHakou7.Visible = True
                ' Radio標準函 drops the third column (Label201, TxtCHakou3, TxtCHakou7) and shortens
                ' the heading, which is reset to the longer text above on every call.
                If Radio標準函.Checked Then
                    Label196.Text = "法線直角方向"
                    Label201.Visible = False
                    TxtCHakou3.Visible = False
                    TxtCHakou7.Visible = False
                End If
                ' RadioKyo hides TxtCHakou4 to TxtCHakou7 and both headers. TxtCHakou3 is left as
                ' the Radio標準函 check set it.
                If RadioKyo.Checked = True Then
                    Label203.Visible = False
                    Label204.Visible = False
                    TxtCHakou4.Visible = False
                    TxtCHakou5.Visible = False
                    TxtCHakou6.Visible = False
                    TxtCHakou7.Visible = False
                End If
                '-----------------------------------------------------------------------
                '総波力の設定
                If RadioKei.Checked = True Then
                    ' The detail group for wave-pressure strength is hidden only with RadioKei;
                    ' every other case shows it.
                    GroupBox波圧強度詳細.Visible = False
                Else
                    '堤体の方向にかかわらない
                    GroupBox波圧強度詳細.Visible = True
                End If
                ' The same three captions and visibility settings are applied to the Hyo, Tei and
                ' Kou sets of wave-force buttons. Buttons 0 to 2 carry the level names; buttons 4
                ' to 6 are shown here and hidden in RadioKyo mode. No button with index 3 is
                ' touched.
                RadioHaryokuHyo0.Text = "終局H.W.L"
                RadioHaryokuHyo1.Text = "終局L.W.L"
                RadioHaryokuHyo2.Text = "終局" & txtXWLName.Text
                RadioHaryokuHyo0.Visible = True
                RadioHaryokuHyo1.Visible = True
                RadioHaryokuHyo2.Visible = True
                RadioHaryokuHyo4.Visible = True
                RadioHaryokuHyo5.Visible = True
                RadioHaryokuHyo6.Visible = True
                LblHaryokuTei.Visible = True
                RadioHaryokuTei0.Text = "終局H.W.L"
                RadioHaryokuTei1.Text = "終局L.W.L"
                RadioHaryokuTei2.Text = "終局" & txtXWLName.Text
                RadioHaryokuTei0.Visible = True
                RadioHaryokuTei1.Visible = True
                RadioHaryokuTei2.Visible = True
                RadioHaryokuTei4.Visible = True
                RadioHaryokuTei5.Visible = True
                RadioHaryokuTei6.Visible = True

                RadioHaryokuKou0.Text = "終局H.W.L"
                RadioHaryokuKou1.Text = "終局L.W.L"
                RadioHaryokuKou2.Text = "終局" & txtXWLName.Text
                RadioHaryokuKou0.Visible = True
                RadioHaryokuKou1.Visible = True
                RadioHaryokuKou2.Visible = True
                RadioHaryokuKou4.Visible = True
                RadioHaryokuKou5.Visible = True
                RadioHaryokuKou6.Visible = True

                ' Radio標準函 hides the whole Tei set, including its heading label. The Hyo and Kou
                ' sets stay visible.
                If Radio標準函.Checked Then
                    LblHaryokuTei.Visible = False
                    RadioHaryokuTei0.Visible = False
                    RadioHaryokuTei1.Visible = False
                    RadioHaryokuTei2.Visible = False
                    RadioHaryokuTei4.Visible = False
                    RadioHaryokuTei5.Visible = False
                    RadioHaryokuTei6.Visible = False
                End If
                ' RadioKyo removes the "終局" prefix from all nine captions and hides buttons 4 to 6
                ' in each set, leaving three choices per set. Hiding a checked button does not
                ' uncheck it.
                If RadioKyo.Checked = True Then
                    RadioHaryokuHyo0.Text = "H.W.L"
                    RadioHaryokuHyo1.Text = "L.W.L"
                    RadioHaryokuHyo2.Text = txtXWLName.Text
                    RadioHaryokuTei0.Text = "H.W.L"
                    RadioHaryokuTei1.Text = "L.W.L"
                    RadioHaryokuTei2.Text = txtXWLName.Text
                    RadioHaryokuKou0.Text = "H.W.L"
                    RadioHaryokuKou1.Text = "L.W.L"
                    RadioHaryokuKou2.Text = txtXWLName.Text
                    RadioHaryokuHyo4.Visible = False
                    RadioHaryokuHyo5.Visible = False
                    RadioHaryokuHyo6.Visible = False
                    RadioHaryokuTei4.Visible = False
                    RadioHaryokuTei5.Visible = False
                    RadioHaryokuTei6.Visible = False
                    RadioHaryokuKou4.Visible = False
                    RadioHaryokuKou5.Visible = False
                    RadioHaryokuKou6.Visible = False
                End If
                ' This runs last, so an empty name hides buttons 2 and 6 in every set whatever the
                ' checks above decided. For example, with RadioKyo and an empty name, only buttons
                ' 0 and 1 remain in each set.
                If txtXWLName.Text = "" Then
                    RadioHaryokuHyo2.Visible = False
                    RadioHaryokuHyo6.Visible = False
                    RadioHaryokuTei2.Visible = False
                    RadioHaryokuTei6.Visible = False
                    RadioHaryokuKou2.Visible = False
                    RadioHaryokuKou6.Visible = False
                End If

                '上載荷重の設定
                Label705.Text = txtXWLName.Text
                ' Each surcharge row for the XWL level takes the name as its label and is shown.
                ' The combined check below can hide all of them again.
                Txtg積KSokuAX.Visible = True
                Txtg積KSoku1X.Visible = True
                '================================================================================
                '海側側壁四点上載なしのコントロール
                Label298.Text = txtXWLName.Text
                Txtg積KXA.Visible = True
                Txtg積KXB.Visible = True
                Txtg積KXC.Visible = True
                Txtg積KXD.Visible = True
                Txtg積KXE.Visible = True
                Txtg積KXF.Visible = True
                Txtg積KXG.Visible = True
                Txtg積KXH.Visible = True


                Label300.Text = txtXWLName.Text
                TxtFKajyuSekiXwl0.Visible = True
                TxtFKajyuSekiXwl1.Visible = True
                TxtFKajyuSekiXwl2.Visible = True
                TxtFKajyuSekiXwl3.Visible = True
                '================================================================================
                '室内側 四点載荷　上載なし
                Label715.Text = txtXWLName.Text
                Txtg積KX1.Visible = True
                Txtg積KX2.Visible = True
                Txtg積KX3.Visible = True
                Txtg積KX4.Visible = True
                Txtg積KX5.Visible = True
                Txtg積KX6.Visible = True
                Txtg積KX7.Visible = True
                Txtg積KX8.Visible = True

                Label735.Text = txtXWLName.Text
                TxtJK_Jo_底XA.Visible = True
                TxtJK_Jo_底XB.Visible = True
                TxtJK_Jo_底XC.Visible = True
                TxtJK_Jo_底XD.Visible = True
                TxtJK_Jo_底XE.Visible = True
                TxtJK_Jo_底XF.Visible = True
                TxtJK_Jo_底XG.Visible = True
                TxtJK_Jo_底XH.Visible = True

                Label722.Text = txtXWLName.Text
                TxtJK_Ji_底XA.Visible = True
                TxtJK_Ji_底XB.Visible = True
                TxtJK_Ji_底XC.Visible = True
                TxtJK_Ji_底XD.Visible = True
                TxtJK_Ji_底XE.Visible = True
                TxtJK_Ji_底XF.Visible = True
                TxtJK_Ji_底XG.Visible = True
                TxtJK_Ji_底XH.Visible = True

                Label740.Text = txtXWLName.Text
                TxtFKajyuJoX0.Visible = True
                TxtFKajyuJoX1.Visible = True
                TxtFKajyuJoX2.Visible = True
                TxtFKajyuJoX3.Visible = True

                Label328.Text = txtXWLName.Text
                TxtFKajyuJiX0.Visible = True
                TxtFKajyuJiX1.Visible = True
                TxtFKajyuJiX2.Visible = True
                TxtFKajyuJiX3.Visible = True

                ' The rows are hidden when the name is empty, or when RadioKei is checked while
                ' ChkKPtn is not. For example, with RadioKei checked, ChkKPtn unchecked and the
                ' name filled in, the rows are still hidden. Both sides of the non-short-circuit
                ' Or are simple reads, so evaluating both has no side effect.
                If txtXWLName.Text = "" Or (RadioKei.Checked = True And ChkKPtn.Checked = False) Then
                    Label705.Text = ""
                    Txtg積KSokuAX.Visible = False
                    Txtg積KSoku1X.Visible = False
                    '================================================================================
                    '海側側壁四点上載なしのコントロール
                    Label298.Text = ""
                    Txtg積KXA.Visible = False
                    Txtg積KXB.Visible = False
                    Txtg積KXC.Visible = False
                    Txtg積KXD.Visible = False
                    Txtg積KXE.Visible = False
                    Txtg積KXF.Visible = False
                    Txtg積KXG.Visible = False
                    Txtg積KXH.Visible = False


                    Label300.Text = ""
                    TxtFKajyuSekiXwl0.Visible = False
                    TxtFKajyuSekiXwl1.Visible = False
                    TxtFKajyuSekiXwl2.Visible = False
                    TxtFKajyuSekiXwl3.Visible = False
                    '================================================================================
                    '室内側 四点載荷　上載なし
                    Label715.Text = ""
                    Txtg積KX1.Visible = False
                    Txtg積KX2.Visible = False
                    Txtg積KX3.Visible = False
                    Txtg積KX4.Visible = False
                    Txtg積KX5.Visible = False
                    Txtg積KX6.Visible = False
                    Txtg積KX7.Visible = False
                    Txtg積KX8.Visible = False

                    Label735.Text = ""
                    TxtJK_Jo_底XA.Visible = False
                    TxtJK_Jo_底XB.Visible = False
                    TxtJK_Jo_底XC.Visible = False
                    TxtJK_Jo_底XD.Visible = False
                    TxtJK_Jo_底XE.Visible = False
                    TxtJK_Jo_底XF.Visible = False
                    TxtJK_Jo_底XG.Visible = False
                    TxtJK_Jo_底XH.Visible = False

                    Label722.Text = ""
                    TxtJK_Ji_底XA.Visible = False
                    TxtJK_Ji_底XB.Visible = False
                    TxtJK_Ji_底XC.Visible = False
                    TxtJK_Ji_底XD.Visible = False
                    TxtJK_Ji_底XE.Visible = False
                    TxtJK_Ji_底XF.Visible = False
                    TxtJK_Ji_底XG.Visible = False
                    TxtJK_Ji_底XH.Visible = False

                    Label740.Text = ""
                    TxtFKajyuJoX0.Visible = False
                    TxtFKajyuJoX1.Visible = False
                    TxtFKajyuJoX2.Visible = False
                    TxtFKajyuJoX3.Visible = False

                    Label328.Text = ""
                    TxtFKajyuJiX0.Visible = False
                    TxtFKajyuJiX1.Visible = False
                    TxtFKajyuJiX2.Visible = False
                    TxtFKajyuJiX3.Visible = False
                End If

                ' These inputs are enabled first and disabled again only for RadioBou, so leaving
                ' RadioBou makes them editable again on the next call.
                TxtSokuJyo0.Enabled = True
                TxtSokuJyo1.Enabled = True

                GroupBox上載底版.Enabled = True
                GroupBox上載フーチング.Enabled = True

                If RadioBou.Checked = True Then
                    TxtSokuJyo0.Enabled = False
                    TxtSokuJyo1.Enabled = False

                    GroupBox上載底版.Enabled = False
                    GroupBox上載フーチング.Enabled = False
                End If

                ' GroupBox積載1_8室 is shown only when both RadioBou and Radio堤頭函 are checked; it is
                ' hidden first so that any other combination hides it.
                GroupBox積載1_8室.Visible = False
                If RadioBou.Checked = True And Radio堤頭函.Checked = True Then
                    GroupBox積載1_8室.Visible = True
                End If


                ' Val reads the leading number of the text and gives 0 for text without one, and
                ' the format string forces a sign. For example, "12.5" gives "ケーソン下端+12.500m",
                ' "-3.2" gives "ケーソン下端-3.200m", and an empty box gives "+0.000", because zero uses
                ' the first section of the format.
                Lblケーソン下端参考値.Text = "ケーソン下端" & Format(Val(txtKKatan.Text), "+0.000;-0.000") & "m"
                Lblケーソン天端参考値.Text = Format(Val(txtKJotan.Text), "+0.000;-0.000") & "m"
                '-----------------------------------------------------------------------

            Case TabControl安全.Name
                ToolStripStatusLabel1.Text = "安全係数を入力してください"
                ToolStripStatusLabel2.Text = ""
                安全ToolStripButton.Checked = True

            ' The reinforcement panel looks up many buttons and labels by building their names and
            ' indexing the group's Controls. A name with no matching control returns Nothing, so
            ' the .Visible call on it would raise an exception. Every generated name must
            ' therefore exist in the group being indexed.
            Case TabControl配筋.Name
                ToolStripStatusLabel1.Text = "配筋編集をする部材を選択してください"
                ToolStripStatusLabel2.Text = ""
                配筋編集ToolStripButton.Checked = True
                ' Both flags start from Radio堤頭函. msw1 is also cleared when Get_SokuType(0) is 1
                ' or less, so the side-wall parts can be hidden while the bottom-slab 堤頭 group
                ' (msw2) stays visible.
                Dim msw1 As Boolean = Radio堤頭函.Checked
                Dim msw2 As Boolean = Radio堤頭函.Checked
                If Get_SokuType(0) <= 1 Then
                    msw1 = False
                End If
                LblSokutei0.Visible = msw1
                LblSokutei1.Visible = msw1
                PanelSokuTei.Visible = msw1
                ' The loop covers ButtonTS13 to ButtonTS32 but skips 17 to 20, so it switches 16
                ' buttons in GroupBox側壁親. ButtonTS17 to ButtonTS20 keep whatever visibility they
                ' already had.
                For k As Integer = 13 To 32
                    If 17 <= k And k <= 20 Then
                    Else
                        GroupBox側壁親.Controls("ButtonTS" & k).Visible = msw1
                    End If
                Next k
                ' LblSokutei2 is made visible here and skipped by the loop below, so it stays
                ' visible while LblSokutei0, 1 and 3 to 6 follow msw1.
                LblSokutei2.Visible = True
                For k As Integer = 0 To 6
                    If k = 2 Then
                    Else
                        GroupBox側壁親.Controls("LblSokutei" & k).Visible = msw1
                    End If

                Next k

                GroupBox底版堤頭.Visible = msw2

                ' ButtonTS0 is enabled when either width is above 0.0001. Empty or non-numeric
                ' boxes count as 0, so two empty boxes disable it.
                If Val(txtFuHaba0.Text) > 0.0001 Or Val(txtFuHaba1.Text) > 0.0001 Then
                    ButtonTS0.Enabled = True
                Else
                    ButtonTS0.Enabled = False
                End If

                ' ButtonTS43 and ButtonTS44 need more than one row in RNum1; ButtonTS45 and
                ' ButtonTS46 below follow RNumA the same way.
                If Hensu寸法潮位.RNum1 <= 1 Then
                    ButtonTS43.Enabled = False
                    ButtonTS44.Enabled = False
                Else
                    ButtonTS43.Enabled = True
                    ButtonTS44.Enabled = True
                End If

                If Hensu寸法潮位.RNumA <= 1 Then
                    ButtonTS45.Enabled = False
                    ButtonTS46.Enabled = False
                Else
                    ButtonTS45.Enabled = True
                    ButtonTS46.Enabled = True
                End If

                Dim i As Integer, j As Integer
                Dim Lblname As String, Butname As String
                ' Eight rows of four buttons are named ButtonTS(50 + i*4 + j), giving ButtonTS51
                ' to ButtonTS54 for row 0 up to ButtonTS79 to ButtonTS82 for row 7. Row i is shown
                ' when i < RNumA. For example, RNumA = 3 shows LblTS0 to LblTS2 and ButtonTS51 to
                ' ButtonTS62. A count of 0 or less hides all rows, and 8 or more shows all eight.
                ' The row label is set four times, once per j, always to the same value.
                For i = 0 To 7
                    For j = 1 To 4
                        Lblname = "LblTS" & i
                        Butname = "ButtonTS" & (50 + i * 4 + j)
                        If i <= Hensu寸法潮位.RNumA - 1 Then
                            GroupBox底版標準.Controls(Lblname).Visible = True
                            GroupBox底版標準.Controls(Butname).Visible = True
                        Else
                            GroupBox底版標準.Controls(Lblname).Visible = False
                            GroupBox底版標準.Controls(Butname).Visible = False
                        End If
                    Next j
                Next i

                ' The same layout is used for the 堤頭 group with offset 90 (ButtonTS91 to
                ' ButtonTS122) and RNum1 as the row count. These controls live in GroupBox底版堤頭,
                ' which msw2 may already have hidden as a whole.
                For i = 0 To 7
                    For j = 1 To 4
                        Lblname = "LblTST" & i
                        Butname = "ButtonTS" & (90 + i * 4 + j)
                        If i <= Hensu寸法潮位.RNum1 - 1 Then
                            GroupBox底版堤頭.Controls(Lblname).Visible = True
                            GroupBox底版堤頭.Controls(Butname).Visible = True
                        Else
                            GroupBox底版堤頭.Controls(Lblname).Visible = False
                            GroupBox底版堤頭.Controls(Butname).Visible = False
                        End If
                    Next j
                Next i

                ' Cms(11) holds twelve elements, index 0 to 11, which lets the two sets of twelve
                ' combo boxes share one loop.
                Dim Cms(11) As ComboBox

                Cms(0) = Cmb主0
                Cms(1) = Cmb主1
                Cms(2) = Cmb主2
                Cms(3) = Cmb主3
                Cms(4) = Cmb主4
                Cms(5) = Cmb主5
                Cms(6) = Cmb主6
                Cms(7) = Cmb主7
                Cms(8) = Cmb主8
                Cms(9) = Cmb主9
                Cms(10) = Cmb主10
                Cms(11) = Cmb主11
                ' Each main combo is filled by SetComboSub with mode 0 and then given the text of
                ' Combo下限. The order matters: setting the text before the fill could be undone by
                ' the fill. Any selection made earlier on these combos is replaced each time this
                ' tab is opened.
                For i = 0 To 11
                    SetComboSub(Cms(i), 0)
                    Cms(i).Text = Combo下限.Text
                Next i

                ' The array is reused for the secondary combos, which are filled with mode 1 and
                ' reset to "なし". All twelve array slots are replaced before use, so no main combo
                ' is handled twice.
                Cms(0) = Cmb副0
                Cms(1) = Cmb副1
                Cms(2) = Cmb副2
                Cms(3) = Cmb副3
                Cms(4) = Cmb副4
                Cms(5) = Cmb副5
                Cms(6) = Cmb副6
                Cms(7) = Cmb副7
                Cms(8) = Cmb副8
                Cms(9) = Cmb副9
                Cms(10) = Cmb副10
                Cms(11) = Cmb副11
                For i = 0 To 11
                    SetComboSub(Cms(i), 1)
                    Cms(i).Text = "なし"
                Next i

                '疲労破壊設定
            Case TabControl疲労.Name
                ToolStripStatusLabel1.Text = "疲労破壊の諸元を入力してください"
                ToolStripStatusLabel2.Text = ""
                疲労破壊ToolStripButton.Checked = True
                ' The four txtH…Yo2 inputs are editable only while CheckYoDaiSw is checked; the
                ' external-force tab passes the same check box to the trapezoid helper.
                If CheckYoDaiSw.Checked = True Then
                    txtHYYo2_0.Enabled = True
                    txtHTYo2_0.Enabled = True
                    txtHYYo2_1.Enabled = True
                    txtHTYo2_1.Enabled = True
                Else
                    txtHYYo2_0.Enabled = False
                    txtHTYo2_0.Enabled = False
                    txtHYYo2_1.Enabled = False
                    txtHTYo2_1.Enabled = False

                End If
            ' Unlike the other cases, this one leaves ToolStripStatusLabel2 unchanged, so any text
            ' already in it stays.
            Case TabControl模式.Name
                ToolStripStatusLabel1.Text = "模式図を表示します"
                模式図ToolStripButton.Checked = True

        End Select
        ' The panel fills the area from the bottom of ToolStrip2 down to the top of StatusStrip1,
        ' whichever case ran. For example, ToolStrip2.Bottom = 50 and StatusStrip1.Top = 600 give
        ' a height of 550. The width is the form's outer width minus 15.
        WTab.Top = ToolStrip2.Bottom
        WTab.Left = 0
        WTab.Height = StatusStrip1.Top - ToolStrip2.Bottom
        WTab.Width = Me.Width - 15
        ' The panel is made visible only after its controls have been set up, and Tab切替Action is
        ' called last so that it receives the panel in its final position and state.
        WTab.Visible = True
        Tab切替Action(WTab)
    End Sub
End Class
