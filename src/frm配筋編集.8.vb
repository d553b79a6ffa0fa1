' Sets up the form on load from shared state selected by T_Sw and H_Sw. It copies STA into STA_B
' and Hokyou into HoBack, picks which edit and info group boxes to show, and rearranges the grid
' of lblT labels to hide the groups and rows that do not apply. It then fills each visible grid
' label from HKK1/HKK2 as text such as D16 or D16-D13, and styles it from the bits of STA. A chain
' of Return_KSw checks then gives a result that Lbl_KSw applies to the label. T_Sw = 0 works on
' the lblF labels in GroupBox編集領域Fu, and any other T_Sw works on the lblT grid in GroupBox編集領域No.
' 設計Sw picks the 許容 checks (0) or the 限界 checks (any other value), and CheckBai switches 倍Sw
' between 1 and 2, which Load resets to 1.
Partial Public Class frm配筋編集
    Inherits System.Windows.Forms.Form

    Private Sub frm配筋編集_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim ts As String

        Me.Width = 1024
        Me.Height = 768
        ' Starts each load with no current label and single pitch (倍Sw = 1), whatever state
        ' CheckBai was left in.
        NowLabel = Nothing

        倍Sw = 1

        ' JEnd_e, KStr_e and KEnd_e are read as loop bounds and layout counts all through the rest
        ' of Load, so this call must come before any of them is used.
        Call Get_KJNoFromL_No(T_Sw, JEnd_e, KStr_e, KEnd_e)

        ' Index 0 of both arrays is never filled from HKK1/HKK2 below, so it stays 0.
        For i As Integer = 0 To 5
            For j As Integer = 0 To 9
                e_tk1(i, j) = 0
                e_tk2(i, j) = 0
            Next
        Next

        ' Keeps a copy of the STA flags for the current T_Sw/H_Sw in STA_B, taken before any
        ' editing on this form.
        For i As Integer = 0 To 9
            For j As Integer = 0 To 5
                STA_B(i, j, T_Sw, H_Sw) = STA(i, j, T_Sw, H_Sw)
            Next
        Next

        ' Each HoBack entry is reset and then takes a copy of the matching Hokyou entry, so
        ' HoBack(1..2) hold the values as they were at load.
        For i As Integer = 1 To 2
            HoBack(i).ini()
        Next
        For i As Integer = 1 To 2
            HoBack(i).clone(Hokyou(i))
        Next

        ' JFlg becomes 1 if any GB2 value for case 3 is non-zero, beyond a 1e-6 tolerance. It then
        ' gates the extra case-3 HNT and Sendan checks in the 限界 branch.
        JFlg = 0
        For i As Integer = 1 To 9
            For j As Integer = 1 To 5
                If Math.Abs(GB2(i, j, T_Sw, 3, H_Sw)) > 0.000001 Then
                    JFlg = 1
                    Exit For
                End If
            Next
        Next

        ReDim DammyRadio(11)
        ReDim DammyCheck(11)
        Dim stRadio As String
        Dim stCheck As String

        ' The twelve RadioTS/CheckTF pairs are found by name in GroupBox1. Only the indices from
        ' Combo下限 to Combo上限 on frmMain are shown. For example, with lower 2 and upper 5, pairs 2
        ' to 5 are visible and RadioTS2 is checked.
        For i As Integer = 0 To 11
            stRadio = "RadioTS" & i
            stCheck = "CheckTF" & i

            DammyRadio(i) = GroupBox1.Controls.Item(stRadio)
            DammyCheck(i) = GroupBox1.Controls.Item(stCheck)

            DammyRadio(i).Checked = False
            DammyCheck(i).Checked = False

            DammyRadio(i).Visible = False
            DammyCheck(i).Visible = False

            If frmMain.Combo下限.SelectedIndex <= i And i <= frmMain.Combo上限.SelectedIndex Then
                DammyRadio(i).Visible = True
                DammyCheck(i).Visible = True

                If i = frmMain.Combo下限.SelectedIndex Then
                    DammyRadio(i).Checked = True

                    ' t_kin1 takes the checked radio's Tag with a D prefix, and t_kin2 is cleared.
                    t_kin1 = "D" & DammyRadio(i).Tag
                End If
            End If
        Next

        t_kin2 = ""

        If H_Sw = 0 Then
            ts = M10(T_Sw)
        Else
            ts = M11(T_Sw)
        End If

        If T_Sw = 0 Then
            lbl_tt1.Text = ts
            lbl_tt2.Text = ""
        Else
            ' For a title such as A－B－C, the text is split at the last full-width dash, giving
            ' lbl_tt1 = A－B and lbl_tt2 = C.
            lbl_tt1.Text = ts.Substring(0, ts.LastIndexOf("－"))
            lbl_tt2.Text = ts.Substring(ts.LastIndexOf("－") + 1)
        End If

        GroupBox編集領域G0.Visible = False
        GroupBox編集領域No.Visible = False
        GroupBox編集領域Fu.Visible = False


        ' The three edit group boxes share one position, and only the one picked below is made
        ' visible.
        GroupBox編集領域No.Location = GroupBox編集領域G0.Location
        GroupBox編集領域Fu.Location = GroupBox編集領域G0.Location

        ' DispK(j) = 1 means group j of the lblT grid is shown and checked. Group j uses labels
        ' lblT(10*(j-1)+row).
        For j As Integer = 0 To 5
            DispK(j) = 1
        Next

        Dim LL As Label
        If T_Sw = 0 Then
            GroupBox編集領域Fu.Visible = True

            ' Futype(0,0) = 0 disables LblF0/LblF1 and the 海側 button, and Futype(0,1) = 0 does the
            ' same for LblF2/LbLF3 and the 陸側 button.
            If gAtu.Futype(0, 0) = 0 Then
                LblF0.Enabled = False
                LblF1.Enabled = False
                Btn補強筋海側.Enabled = False
            End If
            If gAtu.Futype(0, 1) = 0 Then
                LblF2.Enabled = False
                LbLF3.Enabled = False
                Btn補強筋陸側.Enabled = False
            End If

        Else
            GroupBox編集領域No.Visible = True

            ' N_SW picks the hidden groups: 0 hides groups 4 and 5, 1 hides groups 1 and 3, and 2
            ' hides group 1. The Select below hides the matching label columns (lblT3x/lblT4x,
            ' lblT0x/lblT2x, or lblT0x).
            Select Case N_SW
                Case 0
                    DispK(4) = 0
                    DispK(5) = 0
                Case 1
                    DispK(1) = 0
                    DispK(3) = 0
                Case 2
                    DispK(1) = 0
            End Select

            ' Each shift below moves a control left by (w0 - 1) per column. For example, with w0 =
            ' 60 and Q = 2, PanelT5 moves 118 pixels.
            Dim w0 As Integer
            Dim h0 As Integer
            w0 = lblT0.Width
            h0 = lblT0.Height

            Dim ws As Integer

            Select Case N_SW
                Case 0
                    For i As Integer = 3 To 4
                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("lblT" & i * 10 + k)
                            LL.Visible = False
                        Next
                    Next
                    PanelT3.Visible = False
                    PanelT4.Visible = False
                    LblUp30.Visible = False
                    LblUp40.Visible = False

                    'T5
                    If True Then
                        Dim Q As Integer = 2
                        PanelT5.Left -= (w0 - 1) * Q

                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("LblLeft" & k)
                            LL.Left -= (w0 - 1) * Q
                        Next

                        LblAll.Left -= (w0 - 1) * Q
                    End If

                Case 1
                    For j As Integer = 0 To 2 Step 2
                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("lblT" & j * 10 + k)
                            LL.Visible = False
                        Next
                    Next

                    PanelT0.Visible = False
                    PanelT2.Visible = False
                    LblUp0.Visible = False
                    LblUp20.Visible = False

                    For j As Integer = 3 To 4

                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("lblT" & j * 10 + k)

                            If j = 3 Then
                                LL.Left -= (w0 - 1) * 3
                            Else
                                LL.Left -= (w0 - 1) * 2
                            End If
                        Next
                    Next

                    PanelT3.Left -= (w0 - 1) * 3
                    PanelT4.Left -= (w0 - 1) * 2
                    LblUp30.Left -= (w0 - 1) * 3
                    LblUp40.Left -= (w0 - 1) * 2

                    'T5
                    If True Then
                        Dim Q As Integer = 2
                        PanelT5.Left -= (w0 - 1) * Q

                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("LblLeft" & k)
                            LL.Left -= (w0 - 1) * Q
                        Next
                        LblAll.Left -= (w0 - 1) * Q

                        ' With groups 1 and 3 hidden, the dash headers are relabelled with Roman
                        ' numerals.
                        Lbl1Dash.Text = "Ⅰ"
                        Lbl3Dash.Text = "Ⅲ"
                    End If

                Case 2
                    For k As Integer = 0 To JEnd_e - 1
                        LL = GroupBox編集領域No.Controls.Item("lblT" & k)
                        LL.Visible = False
                    Next
                    PanelT0.Visible = False
                    LblUp0.Visible = False

                    For j As Integer = 3 To 4

                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("lblT" & j * 10 + k)

                            If j = 3 Then
                                LL.Left -= (w0 - 1) * 3
                            Else
                                LL.Left -= (w0 - 1) * 1
                            End If
                        Next
                    Next

                    PanelT3.Left -= (w0 - 1) * 3
                    PanelT4.Left -= (w0 - 1) * 1
                    LblUp30.Left -= (w0 - 1) * 3
                    LblUp40.Left -= (w0 - 1) * 1

                    'T5
                    If True Then
                        Dim Q As Integer = 1
                        PanelT5.Left -= (w0 - 1) * Q

                        For k As Integer = 0 To JEnd_e - 1
                            LL = GroupBox編集領域No.Controls.Item("LblLeft" & k)
                            LL.Left -= (w0 - 1) * Q
                        Next
                        LblAll.Left -= (w0 - 1) * Q

                        Lbl1Dash.Text = "Ⅰ"
                    End If
            End Select

            ' Hides the unused rows from row 8 down to row JEnd_e. For example, JEnd_e = 5 hides
            ' rows 8, 7, 6 and 5. JEnd_e = 9 makes these loops run zero times.
            For j As Integer = 0 To 4
                For k As Integer = 8 To JEnd_e Step -1
                    LL = GroupBox編集領域No.Controls.Item("lblT" & j * 10 + k)
                    LL.Visible = False
                Next
            Next

            For k As Integer = 8 To JEnd_e Step -1
                Dim PP = GroupBox編集領域No.Controls.Item("PanelNo" & k)
                PP.Visible = False
            Next

            For k As Integer = 8 To JEnd_e Step -1
                LL = GroupBox編集領域No.Controls.Item("LblLeft" & k)
                LL.Visible = False
            Next

            ' ws is the number of hidden rows (8 - (JEnd_e - 1)). For example, JEnd_e = 5 and h0 =
            ' 20 give ws = 4, and each PanelT panel and PanelTKado moves down 76 pixels.
            ws = 8 - (JEnd_e - 1)
            PanelTKado.Top += ws * (h0 - 1)

            For k1 As Integer = 0 To 5
                Dim PP = GroupBox編集領域No.Controls.Item("PanelT" & k1)

                PP.Top += ws * (h0 - 1)
            Next
        End If

        ' The 許容 and 限界 info boxes are stacked on the G0 positions, and at most one of them is
        ' made visible below according to 設計Sw.
        GroupBoxInfoG0No.Visible = False
        GroupBoxInfoG0Fu.Visible = False
        GroupBoxInfo許容No.Visible = False
        GroupBoxInfo許容Fu.Visible = False
        GroupBoxInfo限界No.Visible = False
        GroupBoxInfo限界Fu.Visible = False

        GroupBoxInfo許容No.Location = GroupBoxInfoG0No.Location
        GroupBoxInfo限界No.Location = GroupBoxInfoG0No.Location
        GroupBoxInfo許容Fu.Location = GroupBoxInfoG0Fu.Location
        GroupBoxInfo限界Fu.Location = GroupBoxInfoG0Fu.Location

        If 設計Sw = 0 Then
            Lbl注意事項2.Text = "斜線太字－倍ピッチ配筋"
        Else
            Lbl注意事項2.Text = "斜線太字－倍ピッチ配筋、「*」－使用性より決定"
        End If
        Lbl注意事項1.Visible = False
        ' Lbl注意事項1 is shown only for the lblT grid, and only when N_SW has hidden a group.
        If T_Sw > 0 And N_SW > 0 Then
            Lbl注意事項1.Visible = True
        End If


        ' PanelPwPb is placed to the right of whichever box sits beside it: the info box in the 許容
        ' case, or the Fu edit area in the 限界 footing case.
        If T_Sw = 0 Then
            PanelPb75.Visible = True
            LblPb75.Visible = True
            LblPb75.Text = GetPb()

            If 設計Sw = 0 Then
                Lbl許容Fu_Zsa.Text = Format(gKOK(1), "0.0")
                Lbl許容Fu_Zca.Text = Format(gKOK(2), "0.0")
                Lbl許容Fu_Ta1.Text = Format(gKOK(3), "0.00")
                Lbl許容Fu_Ta2.Text = Format(gKOK(4), "0.0")

                GroupBoxInfo許容Fu.Visible = True
                PanelPwPb.Top = GroupBoxInfo許容Fu.Top
                PanelPwPb.Left = GroupBoxInfo許容Fu.Left + GroupBoxInfo許容Fu.Width
            Else
                GroupBoxInfo限界Fu.Visible = True
                ' 係防Sw = 1 shows the seismic bending and shear rows, including the case-3 Vd, Vcd
                ' and Vyd labels. Any other value hides them.
                If 係防Sw = 1 Then
                    Pnlフーチング終局曲げ地震時.Visible = True
                    Pnlフーチングせん断地震時.Visible = True
                    Panel92.Visible = True
                    Lbl限界Fu_VdSiki3.Visible = True
                    Panel129.Visible = True
                    Lbl限界Fu_Vd3.Visible = True
                    Panel130.Visible = True
                    Lbl限界Fu_GiVd_Vcd3.Visible = True
                    Panel128.Visible = True
                    Lbl限界Fu_GiVd_Vyd3.Visible = True
                Else
                    Pnlフーチング終局曲げ地震時.Visible = False
                    Pnlフーチングせん断地震時.Visible = False
                    Panel92.Visible = False
                    Lbl限界Fu_VdSiki3.Visible = False
                    Panel129.Visible = False
                    Lbl限界Fu_Vd3.Visible = False
                    Panel130.Visible = False
                    Lbl限界Fu_GiVd_Vcd3.Visible = False
                    Panel128.Visible = False
                    Lbl限界Fu_GiVd_Vyd3.Visible = False
                End If


                PanelPwPb.Top = GroupBox編集領域Fu.Top
                PanelPwPb.Left = GroupBox編集領域Fu.Left + GroupBox編集領域Fu.Width

            End If

        Else
            PanelPb75.Visible = False
            LblPb75.Visible = False

            If 設計Sw = 0 Then
                Lbl許容No_Ta.Text = Format(gKOK(3), "0.00")
                Lbl許容No_Zsa.Text = Format(gKOK(1), "0.0")
                Lbl許容No_Zca.Text = Format(gKOK(2), "0.0")

                GroupBoxInfo許容no.Visible = True
                PanelPwPb.Top = GroupBoxInfo許容no.Top
                PanelPwPb.Left = GroupBoxInfo許容no.Left + GroupBoxInfo許容no.Width
            Else

                GroupBoxInfo限界no.Visible = True
                PanelPwPb.Top = GroupBoxInfo限界no.Top
                PanelPwPb.Left = GroupBoxInfo限界no.Left + GroupBoxInfo限界no.Width

            End If

            Pnl軸方向許容.Visible = False
            Pnl軸方向限界.Visible = False
            Pnl終局曲げ地震時.Visible = True
            Pnl使用圧縮応力.Visible = True
            ' For T_Sw 43 to 46, the axial-direction panels replace the seismic bending and
            ' compressive-stress panels.
            If (T_Sw >= 43 And T_Sw <= 46) Then
                Pnl軸方向許容.Visible = True
                Pnl軸方向限界.Visible = True
                Pnl終局曲げ地震時.Visible = False
                Pnl使用圧縮応力.Visible = False
            End If
        End If


        ' HKK1/HKK2 are indexed (row, group) but copied into e_tk as (group, row). For example,
        ' HKK1(3, 2, …) lands in e_tk1(2, 3).
        For j As Integer = 1 To 5
            For i As Integer = 1 To 9
                e_tk1(j, i) = HKK1(i, j, T_Sw, H_Sw)
                e_tk2(j, i) = HKK2(i, j, T_Sw, H_Sw)
            Next
        Next

        Dim L As Label
        If T_Sw = 0 Then
            Dim N As Integer
            'T7

            For j As Integer = KStr_e To KEnd_e
                N = JEnd_e
                For i As Integer = 1 To N
                    ' The footing label name is lblF(2*(j-1) + (i-1)), so j = 1 gives lblF0 and
                    ' lblF1, and j = 2 gives lblF2 and lblF3. The name lookup in ControlCollection
                    ' ignores case, so these reach the LblF controls disabled above.
                    L = GroupBox編集領域Fu.Controls.Item("lblF" & 2 * (j - 1) + (i - 1))

                    L.Text = "D" & e_tk1(j, i)
                    ' A second size is appended only when it is non-zero. For example, 16 and 13
                    ' give D16-D13, and 16 and 0 give D16.
                    If e_tk2(j, i) <> 0 Then
                        L.Text = L.Text & "-D" & e_tk2(j, i)
                    End If
                    ' Bit value 2 of STA marks the cell as bold italic, which matches the
                    ' double-pitch legend in Lbl注意事項2. Otherwise the label returns to a regular
                    ' font.
                    If (STA(i, j, T_Sw, H_Sw) And 2) = 2 Then
                        L.Font = New Drawing.Font(L.Font, Drawing.FontStyle.Bold Or Drawing.FontStyle.Italic)
                    Else
                        L.Font = New Drawing.Font(L.Font, Drawing.FontStyle.Regular)
                    End If
                Next
            Next
        Else

            For j As Integer = 1 To 5
                ' Groups switched off by N_SW and rows beyond JEnd_e are skipped, so hidden labels
                ' are never written.
                If DispK(j) = 0 Then Continue For
                For i As Integer = 1 To 9
                    If i > JEnd_e Then Continue For

                    L = GroupBox編集領域No.Controls.Item("lblT" & 10 * (j - 1) + (i - 1))

                    L.Text = "D" & e_tk1(j, i)
                    If e_tk2(j, i) <> 0 Then
                        L.Text = L.Text & "-D" & e_tk2(j, i)
                    End If
                    If (STA(i, j, T_Sw, H_Sw) And 2) = 2 Then
                        L.Font = New Drawing.Font(L.Font, Drawing.FontStyle.Bold Or Drawing.FontStyle.Italic)
                    Else
                        L.Font = New Drawing.Font(L.Font, Drawing.FontStyle.Regular)
                    End If
                Next

            Next
        End If

        ' In each check chain, KSw starts at 0 and is passed through every Return_KSw call with a
        ' limit, a computed value and SikiiV. Lbl_KSw then applies the final KSw to the label.
        ' Labels whose e_tk1 is 0 are left unchecked.
        Dim KSw As Integer
        If 設計Sw = 0 Then
            If T_Sw = 0 Then
                For j As Integer = KStr_e To KEnd_e
                    For i As Integer = 1 To JEnd_e
                        L = GroupBox編集領域Fu.Controls.Item("lblF" & 2 * (j - 1) + (i - 1))
                        If e_tk1(j, i) <> 0 Then
                            KSw = 0
                            KSw = Return_KSw(KSw, gKOK(1), N7(i, j, 0, H_Sw), SikiiV)
                            KSw = Return_KSw(KSw, gKOK(2), B4(i, j, 0, H_Sw), SikiiV)
                            ' The reinforcement check against Hokyou(j).As_ runs only when
                            ' Sendan(i, j, 1).Ab exceeds 0.0001.
                            If Sendan(i, j, 1).Ab > 0.0001 Then
                                KSw = Return_KSw(KSw, Hokyou(j).As_, Sendan(i, j, 1).Ab, SikiiV)
                            End If
                            Call Lbl_KSw(KSw, L)
                        End If
                    Next
                Next
            Else
                For j As Integer = 1 To 5
                    If DispK(j) = 0 Then Continue For
                    For i As Integer = 1 To JEnd_e
                        L = GroupBox編集領域No.Controls.Item("lblT" & 10 * (j - 1) + (i - 1))
                        If e_tk1(j, i) <> 0 Then
                            KSw = 0
                            KSw = Return_KSw(KSw, gKOK(1), N7(i, j, T_Sw, H_Sw), SikiiV)
                            KSw = Return_KSw(KSw, gKOK(2), B4(i, j, T_Sw, H_Sw), SikiiV)
                            If (T_Sw >= 43 And T_Sw <= 46) Then
                                ' For T_Sw 44 or 46, when NukeRSw = 1, only row 1 gets this extra
                                ' stress check. σst is indexed T_Sw - 42, so it ranges over 1 to
                                ' 4.
                                If Not ((T_Sw = 44 Or T_Sw = 46) And i <> 1 And NukeRSw = 1) Then
                                    Call get_σst1(T_Sw, TKR(i, j, T_Sw, H_Sw))
                                    KSw = Return_KSw(KSw, gKOK(1), σst(T_Sw - 42), SikiiV)
                                End If
                            End If
                            Call Lbl_KSw(KSw, L)
                        End If
                    Next
                Next
            End If
        Else
            If T_Sw = 0 Then
                For j As Integer = KStr_e To KEnd_e
                    For i As Integer = 1 To JEnd_e
                        L = GroupBox編集領域Fu.Controls.Item("lblF" & 2 * (j - 1) + (i - 1))
                        If e_tk1(j, i) <> 0 Then
                            KSw = 0
                            ' The 限界 chain checks the HNT ratios against 1, the case-3 ones only
                            ' when JFlg = 1. It then checks WWW against WL, GiGc against 0.4*FCK,
                            ' the Sendan HNT2 ratios, and Zwd against ZseSeigenti unless せん断Sw =
                            ' 2.
                            KSw = Return_KSw(KSw, 1, HNT(i, j, T_Sw, 1, H_Sw), SikiiV)
                            If JFlg = 1 Then
                                KSw = Return_KSw(KSw, 1, HNT(i, j, T_Sw, 3, H_Sw), SikiiV)
                            End If
                            KSw = Return_KSw(KSw, WL(T_Sw, H_Sw), WWW(i, j, T_Sw, H_Sw), SikiiV)
                            KSw = Return_KSw(KSw, 0.4 * FCK, GiGc(i, j, T_Sw, H_Sw), SikiiV)
                            KSw = Return_KSw(KSw, 1, Sendan(i, j, 1).HNT2, SikiiV)
                            If せん断Sw <> 2 Then
                                KSw = Return_KSw2(ZseSeigenti, "＜", Sendan(i, j, 2).Zwd, SikiiV, KSw)
                            End If
                            If JFlg = 1 Then
                                KSw = Return_KSw(KSw, 1, Sendan(i, j, 3).HNT2, SikiiV)
                            End If
                            ' Lbl_KSw runs before the asterisk is appended, so the * is added
                            ' after the label has been styled.
                            Call Lbl_KSw(KSw, L)
                            ' The asterisk comes from STA bit value 1 when 米Sw = 0, or from
                            ' Chk_米Sw1 when 米Sw = 1. Lbl注意事項2, whose 限界 text explains *, is shown
                            ' as soon as any label gets one.
                            If 米Sw = 0 Then
                                If (STA(i, j, 0, H_Sw) And 1) = 1 Then
                                    L.Text = L.Text & "*"
                                    Lbl注意事項2.Visible = True
                                End If
                            ElseIf 米Sw = 1 Then
                                If Chk_米Sw1(i, j, T_Sw, H_Sw) = 1 Then
                                    L.Text = L.Text & "*"
                                    Lbl注意事項2.Visible = True
                                End If
                            End If
                        End If
                    Next
                Next
            Else
                For j As Integer = 1 To 5
                    If DispK(j) = 0 Then Continue For
                    For i As Integer = 1 To JEnd_e
                        L = GroupBox編集領域No.Controls.Item("lblT" & 10 * (j - 1) + (i - 1))
                        If e_tk1(j, i) <> 0 Then
                            KSw = 0
                            KSw = Return_KSw(KSw, 1, HNT(i, j, T_Sw, 1, H_Sw), SikiiV)
                            If JFlg = 1 Then
                                KSw = Return_KSw(KSw, 1, HNT(i, j, T_Sw, 3, H_Sw), SikiiV)
                            End If
                            KSw = Return_KSw(KSw, WL(T_Sw, H_Sw), WWW(i, j, T_Sw, H_Sw), SikiiV)
                            KSw = Return_KSw(KSw, 0.4 * FCK, GiGc(i, j, T_Sw, H_Sw), SikiiV)
                            If (T_Sw >= 43 And T_Sw <= 46) Then
                                ' Get_GNuke1 runs for every row when T_Sw is 43 to 46, but its
                                ' NukeR HNT is checked only under the same row-1 rule used for σst
                                ' in the 許容 branch.
                                Call Get_GNuke1(T_Sw, TKR(i, j, T_Sw, H_Sw))
                                If Not ((T_Sw = 44 Or T_Sw = 46) And i <> 1 And NukeRSw = 1) Then
                                    KSw = Return_KSw(KSw, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                                End If
                            End If
                            Call Lbl_KSw(KSw, L)
                            If 米Sw = 0 Then
                                If (STA(i, j, T_Sw, H_Sw) And 1) = 1 Then
                                    L.Text = L.Text & "*"
                                    Lbl注意事項2.Visible = True
                                End If
                            ElseIf 米Sw = 1 Then
                                If Chk_米Sw1(i, j, T_Sw, H_Sw) = 1 Then
                                    L.Text = L.Text & "*"
                                    Lbl注意事項2.Visible = True
                                End If
                            End If
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking CheckBai sets 倍Sw to 2 (double pitch), and unchecking sets it back to 1, the value
    ''' Load starts with.
    ''' </summary>
    Private Sub CheckBai_click(sender As System.Object, e As System.EventArgs) Handles CheckBai.Click

        If CheckBai.Checked Then
            倍Sw = 2
        Else
            倍Sw = 1
        End If


    End Sub

End Class
