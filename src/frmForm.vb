' Handles clicks and double clicks on a 9-by-5 grid of section labels (lblT0–lblT8, lblT10–lblT18
' … lblT40–lblT48) and on four footing labels. A click highlights the chosen cell. It then fills
' either the allowable-stress labels (設計Sw 0) or the limit-state labels from shared result arrays
' indexed by position+1, row+1, T_Sw and H_Sw, and passes each value and its limit through
' Return_KSw to Lbl_KSw. A double click writes the current bar choice t_kin1 & t_kin2 into the
' cell, updates its STA flag bits, recomputes the cell, refreshes the same labels and marks the
' cell with the combined result of its checks. lb1_no carries the previous selection between
' calls, and T_Sw 0 stands for the footing.
Imports System.Runtime.InteropServices

Imports System.Reflection.Assembly

Partial Public Class frm配筋編集
    Inherits System.Windows.Forms.Form

    '################################################################################
    '　断面ラベルボタンクリック（個別）
    '################################################################################
    Private Sub lblT個別_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
   lblT0.Click, lblT1.Click, lblT2.Click, lblT3.Click, lblT4.Click, lblT5.Click, lblT6.Click, lblT7.Click, lblT8.Click, _
   lblT10.Click, lblT11.Click, lblT12.Click, lblT13.Click, lblT14.Click, lblT15.Click, lblT16.Click, lblT17.Click, lblT18.Click, _
   lblT20.Click, lblT21.Click, lblT22.Click, lblT23.Click, lblT24.Click, lblT25.Click, lblT26.Click, lblT27.Click, lblT28.Click, _
   lblT30.Click, lblT31.Click, lblT32.Click, lblT33.Click, lblT34.Click, lblT35.Click, lblT36.Click, lblT37.Click, lblT38.Click, _
   lblT40.Click, lblT41.Click, lblT42.Click, lblT43.Click, lblT44.Click, lblT45.Click, lblT46.Click, lblT47.Click, lblT48.Click

        Dim J As Integer
        Dim I As Integer
        Dim wT As Integer
        Dim wStr As String
        ' T_Idx is the position in the row (0–8) and H_Idx the row (0–4); every array read below
        ' adds 1 to each, so the arrays start at index 1.
        Dim T_Idx As Integer
        Dim H_Idx As Integer
        Dim kk As Integer

        '----------------------------------------------------------------------------
        '   変数初期化
        '----------------------------------------------------------------------------
        J = lb1_no

        '-------------------------------------------------------------------------------
        '　他のラベルの色をリセットする。
        '-------------------------------------------------------------------------------
        If J >= 0 And J <= 48 Then
            ' A value of 0–48 names a single cell, e.g. 23 resets only lblT23.
            wStr = "lblT" & lb1_no

            GroupBox編集領域No.Controls(wStr).BackColor = Color.White

            '--------------3.20--------------------------------
        ElseIf J >= 50 And J <= 54 Then
            ' 50–54 stands for a whole row: 52 gives wT + 20, resetting lblT20 through lblT28.
            For wT = 0 To 8
                wStr = "lblT" & (wT + 10 * (lb1_no - 50))
                GroupBox編集領域No.Controls(wStr).BackColor = Color.White
            Next wT

            '--------------ｵｰﾊﾞｰ-------------------------------
        ElseIf J >= 60 And J <= 68 Then
            ' 60–68 stands for a whole column: 63 gives lblT3, lblT13, lblT23, lblT33 and lblT43.
            For wT = 0 To 40 Step 10
                wStr = "lblT" & (wT + lb1_no - 60)
                GroupBox編集領域No.Controls(wStr).BackColor = Color.White
            Next wT

            '--------------ポイント要素-------------------------------
        ElseIf J = 70 Then
            ' 70 stands for every cell, so all 45 labels are reset.
            For I = 0 To 8
                For wT = 0 To 40 Step 10
                    wStr = "lblT" & I + wT
                    GroupBox編集領域No.Controls(wStr).BackColor = Color.White
                Next wT
            Next I
            '--------------------------------------------
        End If

        '------------------------------------------------------------------------------
        '　選択されたTの場所を見つけ、番号を記録する
        '------------------------------------------------------------------------------
        For I = 0 To 8
            ' J steps by 10, so I + J rebuilds the label number: for lblT23, lb1_no becomes 23,
            ' T_Idx 3 and H_Idx 20 / 10 = 2, which is exact because J is always a multiple of 10.
            For J = 0 To 40 Step 10
                Dim xstr As String
                xstr = "lblT" & I + J
                ' sender is typed Object, so .name and .backcolor here are late-bound calls.
                If sender.name = xstr Then
                    lb1_no = I + J
                    T_Idx = I
                    H_Idx = J / 10
                    sender.backcolor = Color.PaleGreen
                End If
            Next J
        Next I

        ' The cell is not recomputed here; these labels only read the results already stored for
        ' (T_Idx+1, H_Idx+1).
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            Lbl許容No_M.Text = GB2(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw) '------------　許容範囲No
            Lbl許容No_d.Text = YKA(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　有効高D
            Lbl許容No_Asn.Text = HTR(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw) '------------　Σn
            Lbl許容No_Pit.Text = HKP(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　ピッチP
            Lbl許容No_As.Text = TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　面積As1
            Lbl許容No_J.Text = JJJ(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)     '------------　中立軸KD
            Lbl許容No_Zs.Text = N7(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　鉄筋応力度(N=15)1999.11
            Lbl許容No_Zc.Text = B4(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
            ' Each Return_KSw call starts from 0 and judges one value against its limit: gKOK(1)
            ' for the Zs value and gKOK(2) for Zc. Lbl_KSw then applies that result to the
            ' matching label.
            kk = Return_KSw(0, gKOK(1), N7(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl許容No_Zs)
            kk = Return_KSw(0, gKOK(2), B4(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl許容No_Zc)

            '--------------------地震時照査の時---2000.12.1
            If T_Sw >= 43 And T_Sw <= 46 Then
                ' get_σst1 has to run first, because it fills σst from the current area before it
                ' is read. σst and NukeR are indexed T_Sw - 42, so T_Sw 43–46 map to entries 1–4.
                get_σst1(T_Sw, TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw))
                Lbl許容No_Zst.Text = σst(T_Sw - 42)
                Lbl許容No_T.Text = NukeR(T_Sw - 42).Td
                kk = Return_KSw(0, gKOK(1), σst(T_Sw - 42), SikiiV)
                Lbl_KSw(kk, Lbl許容No_Zst)
            End If
        Else
            ' In the limit-state arrays, the argument after T_Sw picks the row being filled: 1
            ' feeds the Md row, 2 the Ms row, 3 the j row and 4 the compression row (MsA).
            Lbl限界No_Md.Text = GB2(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw) '------------　作用モーメントMd
            Lbl限界No_d.Text = YKA(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)   '------------　有効高
            Lbl限界No_Asn1.Text = HTR(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw)  '------------　本数
            Lbl限界No_As.Text = TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　鉄筋面積()
            Lbl限界No_Mud.Text = SDT(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw) '------------　終局Mud
            Lbl限界No_GiMd_Mud.Text = Format(HNT(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw), "0.00")  '------------　終局Mud'------------　MdMud
            ' HNT is a ratio judged against 1 and shown with two decimals, so 0.87 displays as
            ' "0.87".
            kk = Return_KSw(0, 1, HNT(T_Idx + 1, H_Idx + 1, T_Sw, 1, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl限界No_GiMd_Mud)

            Lbl限界No_MsA.Text = GB2(T_Idx + 1, H_Idx + 1, T_Sw, 4, H_Sw) '------------　作用モーメントMd
            ' The compression limit is 0.4 × FCK, e.g. an FCK of 24 shows "9.60", and GiGc is
            ' judged against that same product.
            Lbl限界No_04fdck.Text = Format(0.4 * FCK, "0.00")
            Lbl限界No_GiZc.Text = Format(GiGc(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw), "0.00")  '------------　終局Mud'------------
            kk = Return_KSw(0, 0.4 * FCK, GiGc(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl限界No_GiZc)
            ' Only T_Sw 1–32 and 51–82 get the j and crack-width rows, and 43–46 get the axial
            ' rows. Any other T_Sw shows only the Md and compression rows above.
            Select Case T_Sw
                Case 1 To 32, 51 To 82
                    ' The j row is filled only when JFlg is 1; otherwise those labels keep
                    ' whatever they showed before.
                    If JFlg = 1 Then
                        Lbl限界No_Mdj.Text = GB2(T_Idx + 1, H_Idx + 1, T_Sw, 3, H_Sw) '------------　作用モーメントMd
                        Lbl限界No_dj.Text = YKA(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)   '------------　有効高
                        Lbl限界No_Asnj.Text = HTR(T_Idx + 1, H_Idx + 1, T_Sw, 3, H_Sw)  '------------　本数
                        Lbl限界No_Asj.Text = TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　鉄筋面積()
                        Lbl限界No_Mudj.Text = SDT(T_Idx + 1, H_Idx + 1, T_Sw, 3, H_Sw) '------------　終局Mud
                        Lbl限界No_GiMd_Mudj.Text = Format(HNT(T_Idx + 1, H_Idx + 1, T_Sw, 3, H_Sw), "0.00")  '------------　終局Mud'------------　MdMud
                        kk = Return_KSw(0, 1, HNT(T_Idx + 1, H_Idx + 1, T_Sw, 3, H_Sw), SikiiV)
                        Lbl_KSw(kk, Lbl限界No_GiMd_Mudj)
                    End If

                    Lbl限界No_Ms.Text = GB2(T_Idx + 1, H_Idx + 1, T_Sw, 2, H_Sw)
                    Lbl限界No_ds.Text = YKA(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_Ass.Text = TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_Zse.Text = Zse(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_W.Text = WWW(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_Wlim.Text = WL(T_Sw, H_Sw)
                    ' The crack width WWW is judged against the limit WL, which depends only on
                    ' T_Sw and H_Sw and not on the cell.
                    kk = Return_KSw(0, WL(T_Sw, H_Sw), WWW(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw), SikiiV)
                    Lbl_KSw(kk, Lbl限界No_W)
                Case 43 To 46
                    '2012 追加
                    Lbl限界No_荷重状態.Text = ""
                    ' The label is blanked first, then set to "地震時" when Jyou is 3. Otherwise it
                    ' shows gNameL1 when 係防Sw is 1, or stays blank.
                    If NukeR(T_Sw - 42).Jyou = 3 Then
                        Lbl限界No_荷重状態.Text = "地震時"
                    Else
                        If 係防Sw = 1 Then
                            Lbl限界No_荷重状態.Text = gNameL1
                        Else
                            Lbl限界No_荷重状態.Text = ""
                        End If
                    End If

                    ' Get_GNuke1 recomputes the NukeR entry from the current area, so Td, Asn, Nud
                    ' and HNT below reflect this cell.
                    Get_GNuke1(T_Sw, TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw))
                    Lbl限界No_Td.Text = NukeR(T_Sw - 42).Td
                    Lbl限界No_Asn軸.Text = NukeR(T_Sw - 42).Asn  '------------　本数
                    Lbl限界No_As軸.Text = TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　鉄筋面積()
                    Lbl限界No_Nud.Text = NukeR(T_Sw - 42).Nud
                    Lbl限界No_GiTd_Nud.Text = NukeR(T_Sw - 42).HNT  '------------　MdMud
                    kk = Return_KSw(0, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                    Lbl_KSw(kk, Lbl限界No_GiTd_Nud)

                    Lbl限界No_Ms.Text = GB2(T_Idx + 1, H_Idx + 1, T_Sw, 2, H_Sw)
                    Lbl限界No_ds.Text = YKA(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_Ass.Text = TKR(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_Zse.Text = Zse(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_W.Text = WWW(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw)
                    Lbl限界No_Wlim.Text = WL(T_Sw, H_Sw)
                    kk = Return_KSw(0, WL(T_Sw, H_Sw), WWW(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw), SikiiV)
                    Lbl_KSw(kk, Lbl限界No_W)
            End Select
        End If
        ' The Pw label is refreshed in both modes, after whichever branch ran.
        LblPw.Text = PPW(T_Idx + 1, H_Idx + 1, T_Sw, H_Sw) '------------　本Pw

    End Sub

    '################################################################################
    '　断面ラベルダブルクリック（個別）　'12.1
    '################################################################################
    Private Sub lblT0_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    lblT0.DoubleClick, lblT1.DoubleClick, lblT2.DoubleClick, lblT3.DoubleClick, lblT4.DoubleClick, lblT5.DoubleClick, lblT6.DoubleClick, lblT7.DoubleClick, lblT8.DoubleClick, _
    lblT10.DoubleClick, lblT11.DoubleClick, lblT12.DoubleClick, lblT13.DoubleClick, lblT14.DoubleClick, lblT15.DoubleClick, lblT16.DoubleClick, lblT17.DoubleClick, lblT18.DoubleClick, _
    lblT20.DoubleClick, lblT21.DoubleClick, lblT22.DoubleClick, lblT23.DoubleClick, lblT24.DoubleClick, lblT25.DoubleClick, lblT26.DoubleClick, lblT27.DoubleClick, lblT28.DoubleClick, _
    lblT30.DoubleClick, lblT31.DoubleClick, lblT32.DoubleClick, lblT33.DoubleClick, lblT34.DoubleClick, lblT35.DoubleClick, lblT36.DoubleClick, lblT37.DoubleClick, lblT38.DoubleClick, _
    lblT40.DoubleClick, lblT41.DoubleClick, lblT42.DoubleClick, lblT43.DoubleClick, lblT44.DoubleClick, lblT45.DoubleClick, lblT46.DoubleClick, lblT47.DoubleClick, lblT48.DoubleClick
        Dim jt As Integer
        Dim it As Integer
        Dim sender1 As Label
        ' Every handled sender is a Label, including the footing labels routed here from
        ' Lblフーチング編集_DoubleClick, so this implicit conversion succeeds.
        sender1 = sender
        ' Footing tags split as Tag \ 2 and Tag Mod 2, e.g. Tag 3 gives it 1 and jt 1, so the cell
        ' (2, 2) is addressed.
        If T_Sw = 0 Then
            ' Footing labels LblF0 to LbLF3 are tagged 2 * (K - 1) + (J - 1), as Load names them.
            it = sender1.Tag \ 2
            jt = sender1.Tag Mod 2
        Else
            ' Wall tags split into tens and units, e.g. Tag 23 gives it 2 and jt 3, so the arrays
            ' are addressed at (4, 3).
            it = Int(sender1.Tag * 0.1)
            jt = CInt(sender1.Tag - it * 10)
        End If

        ' Both conditions must hold, so nothing is changed or shown when it is 5 or jt is 9.
        If it <> 5 And jt <> 9 Then
            ' The cell text is replaced by the chosen bars before any "*" mark is appended further
            ' down.
            sender1.Text = t_kin1 & t_kin2
            'sender.Tag を目地番号に振り分ける　1～5
            If HensuForm.倍Sw = 2 Then
                ' Or sets the value-2 bit and keeps the rest, e.g. a flag of 1 becomes 3; bold
                ' italic marks the cell as set.
                HensuForm.STA(jt + 1, it + 1, T_Sw, H_Sw) = 2 Or HensuForm.STA(jt + 1, it + 1, T_Sw, H_Sw)
                sender1.Font = New Font(sender1.Font, FontStyle.Bold Or FontStyle.Italic)
            Else
                ' And with 1 keeps only the lowest bit, e.g. 3 becomes 1 and 2 becomes 0, so the
                ' value-2 bit is cleared.
                HensuForm.STA(jt + 1, it + 1, T_Sw, H_Sw) = 1 And HensuForm.STA(jt + 1, it + 1, T_Sw, H_Sw)
                sender1.Font = New Font(sender1.Font, FontStyle.Regular)
            End If

            Dim kk As Integer
            If mdl変数IO設計条件外力.設計Sw = 0 Then

                ' The cell is recomputed before any label reads it. Mid drops the first character
                ' of t_kin1 and the first two of t_kin2, and Val reads the number that follows,
                ' giving 0 when no digits lead.
                Get_σ1(jt + 1, it + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)
                Lbl許容No_M.Text = GB2(jt + 1, it + 1, T_Sw, 1, H_Sw)
                Lbl許容No_d.Text = YKA(jt + 1, it + 1, T_Sw, H_Sw)
                Lbl許容No_Asn.Text = HTR(jt + 1, it + 1, T_Sw, 1, H_Sw)
                Lbl許容No_Pit.Text = HKP(jt + 1, it + 1, T_Sw, H_Sw)
                Lbl許容No_As.Text = TKR(jt + 1, it + 1, T_Sw, H_Sw)
                Lbl許容No_J.Text = JJJ(jt + 1, it + 1, T_Sw, H_Sw)
                Lbl許容No_Zs.Text = N7(jt + 1, it + 1, T_Sw, H_Sw)
                Lbl許容No_Zc.Text = B4(jt + 1, it + 1, T_Sw, H_Sw)

                kk = Return_KSw(0, gKOK(1), N7(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                Lbl_KSw(kk, Lbl許容No_Zs)
                kk = Return_KSw(0, gKOK(2), B4(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                Lbl_KSw(kk, Lbl許容No_Zc)

                If T_Sw >= 43 And T_Sw <= 46 Then   '--------------------地震時照査の時---2000.12.1
                    get_σst1(T_Sw, TKR(jt + 1, it + 1, T_Sw, H_Sw))
                    Lbl許容No_Zst.Text = σst(T_Sw - 42)
                    Lbl許容No_T.Text = NukeR(T_Sw - 42).Td
                    kk = 0
                    ' The Zst check is skipped only for T_Sw 44 or 46 with jt+1 not 1 and NukeRSw
                    ' 1, e.g. T_Sw 44, jt 2, NukeRSw 1. In that case kk stays 0 for the label.
                    If (((T_Sw = 44) Or (T_Sw = 46)) And ((jt + 1) <> 1) And (NukeRSw = 1)) = False Then
                        kk = Return_KSw(0, gKOK(1), σst(T_Sw - 42), SikiiV)
                    End If
                    Lbl_KSw(kk, Lbl許容No_Zst)
                End If
                ' Second pass for the cell itself: each Return_KSw takes the previous result as
                ' its first argument, carrying it from check to check.
                kk = 0
                kk = Return_KSw(kk, gKOK(1), N7(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                kk = Return_KSw(kk, gKOK(2), B4(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                If T_Sw >= 43 And T_Sw <= 46 Then   '--------------------地震時照査の時---2000.12.1
                    If (((T_Sw = 44) Or (T_Sw = 46)) And ((jt + 1) <> 1) And (NukeRSw = 1)) = False Then
                        kk = Return_KSw(kk, gKOK(1), σst(T_Sw - 42), SikiiV)
                    End If
                End If
                ' The footing also checks its shear bars against the required Ab, as Load does.
                If T_Sw = 0 AndAlso Sendan(jt + 1, it + 1, 1).Ab > 0.0001 Then kk = Return_KSw(kk, Hokyou(it + 1).As_, Sendan(jt + 1, it + 1, 1).Ab, SikiiV)

                ' The clicked cell is marked with the result carried through every check above.
                Lbl_KSw(kk, sender1)

            Else
                ' Ultimate strength and crack width are both recomputed for the new bars before
                ' the limit-state labels read them.
                Get_Mud1(jt + 1, it + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)
                Get_W1(jt + 1, it + 1, T_Sw, Val(Mid(t_kin1, 2)), Val(Mid(t_kin2, 3)), H_Sw)
                Lbl限界No_Md.Text = GB2(jt + 1, it + 1, T_Sw, 1, H_Sw)
                Lbl限界No_d.Text = YKA(jt + 1, it + 1, T_Sw, H_Sw)   '------------　有効高
                Lbl限界No_Asn1.Text = HTR(jt + 1, it + 1, T_Sw, 1, H_Sw)  '------------　本数
                Lbl限界No_As.Text = TKR(jt + 1, it + 1, T_Sw, H_Sw) '------------　鉄筋面積()
                Lbl限界No_Mud.Text = SDT(jt + 1, it + 1, T_Sw, 1, H_Sw) '------------　終局Mud
                Lbl限界No_GiMd_Mud.Text = Format(HNT(jt + 1, it + 1, T_Sw, 1, H_Sw), "0.00") '------------　終局Mud'------------　MdMud
                kk = Return_KSw(0, 1, HNT(jt + 1, it + 1, T_Sw, 1, H_Sw), SikiiV)
                Lbl_KSw(kk, Lbl限界No_GiMd_Mud)

                Lbl限界No_MsA.Text = GB2(jt + 1, it + 1, T_Sw, 4, H_Sw) '------------　作用モーメントMd
                Lbl限界No_04fdck.Text = Format(0.4 * FCK, "0.00")

                Lbl限界No_GiZc.Text = Format(GiGc(jt + 1, it + 1, T_Sw, H_Sw), "0.00")  '------------　終局Mud'------------
                kk = Return_KSw(0, 0.4 * FCK, GiGc(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                Lbl_KSw(kk, Lbl限界No_GiZc)

                ' Rows are chosen by T_Sw exactly as in lblT個別_Click, but NukeR is read here
                ' without calling Get_GNuke1 first.
                Select Case T_Sw
                    Case 1 To 32, 51 To 82
                        If JFlg = 1 Then
                            Lbl限界No_Mdj.Text = GB2(jt + 1, it + 1, T_Sw, 3, H_Sw) '------------　作用モーメントMd
                            Lbl限界No_dj.Text = YKA(jt + 1, it + 1, T_Sw, H_Sw)   '------------　有効高
                            Lbl限界No_Asnj.Text = HTR(jt + 1, it + 1, T_Sw, 3, H_Sw) '------------　本数
                            Lbl限界No_Asj.Text = TKR(jt + 1, it + 1, T_Sw, H_Sw) '------------　鉄筋面積()
                            Lbl限界No_Mudj.Text = SDT(jt + 1, it + 1, T_Sw, 3, H_Sw) '------------　終局Mud
                            Lbl限界No_GiMd_Mudj.Text = Format(HNT(jt + 1, it + 1, T_Sw, 3, H_Sw), "0.00") '------------　終局Mud'------------　MdMud
                            kk = Return_KSw(0, 1, HNT(jt + 1, it + 1, T_Sw, 3, H_Sw), SikiiV)
                            Lbl_KSw(kk, Lbl限界No_GiMd_Mudj)

                        End If

                        Lbl限界No_Ms.Text = GB2(jt + 1, it + 1, T_Sw, 2, H_Sw)
                        Lbl限界No_ds.Text = YKA(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Ass.Text = TKR(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Zse.Text = Zse(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_W.Text = WWW(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Wlim.Text = WL(T_Sw, H_Sw)
                        kk = Return_KSw(0, WL(T_Sw, H_Sw), WWW(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                        Lbl_KSw(kk, Lbl限界No_W)
                    Case 43 To 46
                        '2012 追加
                        Lbl限界No_荷重状態.Text = ""
                        If NukeR(T_Sw - 42).Jyou = 3 Then
                            Lbl限界No_荷重状態.Text = "地震時"
                        Else
                            If 係防Sw = 1 Then
                                Lbl限界No_荷重状態.Text = gNameL1
                            Else
                                Lbl限界No_荷重状態.Text = ""
                            End If
                        End If
                        Lbl限界No_Td.Text = NukeR(T_Sw - 42).Td
                        Lbl限界No_Asn軸.Text = NukeR(T_Sw - 42).Asn
                        Lbl限界No_As軸.Text = TKR(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Nud.Text = NukeR(T_Sw - 42).Nud
                        Lbl限界No_GiTd_Nud.Text = NukeR(T_Sw - 42).HNT
                        kk = Return_KSw(0, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                        Lbl_KSw(kk, Lbl限界No_GiTd_Nud)

                        Lbl限界No_Ms.Text = GB2(jt + 1, it + 1, T_Sw, 2, H_Sw)
                        Lbl限界No_ds.Text = YKA(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Ass.Text = TKR(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Zse.Text = Zse(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_W.Text = WWW(jt + 1, it + 1, T_Sw, H_Sw)
                        Lbl限界No_Wlim.Text = WL(T_Sw, H_Sw)
                        kk = Return_KSw(0, WL(T_Sw, H_Sw), WWW(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                        Lbl_KSw(kk, Lbl限界No_W)
                End Select
                ' The combined result for the cell carries moment cases 1 and 3, crack width and
                ' compression one after another.
                kk = 0
                kk = Return_KSw(kk, 1, HNT(jt + 1, it + 1, T_Sw, 1, H_Sw), SikiiV)
                kk = Return_KSw(kk, 1, HNT(jt + 1, it + 1, T_Sw, 3, H_Sw), SikiiV)
                kk = Return_KSw(kk, WL(T_Sw, H_Sw), WWW(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                kk = Return_KSw(kk, 0.4 * FCK, GiGc(jt + 1, it + 1, T_Sw, H_Sw), SikiiV)
                If T_Sw >= 43 And T_Sw <= 46 Then   '--------------------地震時照査の時---2000.12.1
                    ' Here the skip also needs kk to still be 0. Once an earlier check has set kk,
                    ' the axial HNT is always judged.
                    If (((T_Sw = 44) Or (T_Sw = 46)) And ((jt + 1) <> 1) And (NukeRSw = 1) And (kk = 0)) = False Then
                        kk = Return_KSw(kk, 1, NukeR(T_Sw - 42).HNT, SikiiV)
                    End If
                End If
                ' The footing also checks its shear, as Load does.
                If T_Sw = 0 Then
                    ' Footing shear: HNT2 of case 1 is always judged, serviceability Zwd only when
                    ' せん断Sw is not 2, and case 3 only when JFlg is 1.
                    kk = Return_KSw(kk, 1, Sendan(jt + 1, it + 1, 1).HNT2, SikiiV)
                    ' Return_KSw2 takes its arguments in a different order: limit, comparison
                    ' sign, value, SikiiV, and then the running kk last.
                    If せん断Sw <> 2 Then kk = Return_KSw2(ZseSeigenti, "＜", Sendan(jt + 1, it + 1, 2).Zwd, SikiiV, kk)
                    If JFlg = 1 Then kk = Return_KSw(kk, 1, Sendan(jt + 1, it + 1, 3).HNT2, SikiiV)
                End If
                Lbl_KSw(kk, sender1)

                ' The "*" mark is added only in the limit-state mode. With 米Sw 0 it follows the
                ' lowest STA bit, and with 米Sw 1 it follows Chk_米Sw1.
                If 米Sw = 0 Then
                    '12.1
                    If (HensuForm.STA(jt + 1, it + 1, T_Sw, H_Sw) And &H1) = 1 Then
                        sender1.Text = sender1.Text + "*"
                    End If
                ElseIf 米Sw = 1 Then
                    If Chk_米Sw1(jt + 1, it + 1, T_Sw, H_Sw) = 1 Then  'V6.0.0 間違いているため修正
                        sender1.Text = sender1.Text + "*"
                        ' The note is made visible here but never hidden in this file, so it stays
                        ' shown once any cell triggers it.
                        Lbl注意事項2.Visible = True
                    End If
                End If
            End If
            ' Pw is refreshed inside the guard, so a skipped cell leaves it unchanged.
            LblPw.Text = PPW(jt + 1, it + 1, T_Sw, H_Sw)
        End If
    End Sub

    '################################################################################
    '　フーチングラベルクリック
    '################################################################################
    ''' <summary>
    ''' Shows the footing cell's check values in GroupBoxInfo許容Fu or 限界Fu, as lblT個別_Click does
    ''' for the wall cells. The footing is T_Sw 0, and the label's Tag 2 * (K - 1) + (J - 1) names
    ''' point J of side K (1 sea side, 2 land side). The shear values come from Sendan(J, K, n): n 1
    ''' is the ultimate check, 2 the serviceability check and 3 the seismic one.
    ''' </summary>
    Private Sub Lblフーチング編集_ClickAction(ByVal sender As Object)
        Dim L As Label = sender
        ' Tag 3 gives J = 3 Mod 2 + 1 = 2 and K = 3 \ 2 + 1 = 2.
        Dim J As Integer = L.Tag Mod 2 + 1
        Dim K As Integer = L.Tag \ 2 + 1
        Dim kk As Integer

        ' Only the clicked cell is pale green.
        LblF0.BackColor = Color.White
        LblF1.BackColor = Color.White
        LblF2.BackColor = Color.White
        LbLF3.BackColor = Color.White
        L.BackColor = Color.PaleGreen

        ' Every footing read passes 0 in the T_Sw slot, whatever the current T_Sw is.
        If mdl変数IO設計条件外力.設計Sw = 0 Then
            Lbl許容Fu_M.Text = GB2(J, K, 0, 1, H_Sw)
            Lbl許容Fu_d.Text = YKA(J, K, 0, H_Sw)
            Lbl許容Fu_S.Text = Sendan(J, K, 1).Vd
            Lbl許容Fu_Asn.Text = HTR(J, K, 0, 1, H_Sw)
            Lbl許容Fu_Pit.Text = HKP(J, K, 0, H_Sw)
            Lbl許容Fu_As.Text = TKR(J, K, 0, H_Sw)
            Lbl許容Fu_J.Text = JJJ(J, K, 0, H_Sw)
            Lbl許容Fu_Zs.Text = N7(J, K, 0, H_Sw)
            Lbl許容Fu_Zc.Text = B4(J, K, 0, H_Sw)
            Lbl許容Fu_Tau.Text = Sendan(J, K, 1).Tau
            ' The supplied shear-bar area depends only on the side K, so both points of a side
            ' share it.
            Lbl許容Fu_As補.Text = Hokyou(K).As_
            Lbl許容Fu_Ab.Text = Sendan(J, K, 1).Ab
            kk = Return_KSw(0, gKOK(1), N7(J, K, 0, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl許容Fu_Zs)
            kk = Return_KSw(0, gKOK(2), B4(J, K, 0, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl許容Fu_Zc)
            ' The shear bars are judged only where Ab is needed, as in Load.
            kk = 0
            If Sendan(J, K, 1).Ab > 0.0001 Then kk = Return_KSw(0, Hokyou(K).As_, Sendan(J, K, 1).Ab, SikiiV)
            ' kk is reset to 0 before the Ab test, so this label still goes through Lbl_KSw, with
            ' 0, when no Ab is required.
            Lbl_KSw(kk, Lbl許容Fu_Ab)
        Else
            Lbl限界Fu_Md.Text = GB2(J, K, 0, 1, H_Sw)
            Lbl限界Fu_d.Text = YKA(J, K, 0, H_Sw)
            Lbl限界Fu_Asn.Text = HTR(J, K, 0, 1, H_Sw)
            Lbl限界Fu_As.Text = TKR(J, K, 0, H_Sw)
            Lbl限界Fu_Mud.Text = SDT(J, K, 0, 1, H_Sw)
            Lbl限界Fu_GiMd_Mud.Text = Format(HNT(J, K, 0, 1, H_Sw), "0.00")
            kk = Return_KSw(0, 1, HNT(J, K, 0, 1, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl限界Fu_GiMd_Mud)
            If JFlg = 1 Then
                Lbl限界Fu_Mdj.Text = GB2(J, K, 0, 3, H_Sw)
                Lbl限界Fu_dj.Text = YKA(J, K, 0, H_Sw)
                Lbl限界Fu_Asnj.Text = HTR(J, K, 0, 3, H_Sw)
                Lbl限界Fu_Asj.Text = TKR(J, K, 0, H_Sw)
                Lbl限界Fu_Mudj.Text = SDT(J, K, 0, 3, H_Sw)
                Lbl限界Fu_GiMd_Mudj.Text = Format(HNT(J, K, 0, 3, H_Sw), "0.00")
                kk = Return_KSw(0, 1, HNT(J, K, 0, 3, H_Sw), SikiiV)
                Lbl_KSw(kk, Lbl限界Fu_GiMd_Mudj)
            End If

            ' Shear: γiVd/Vcd is the case without shear bars and γiVd/Vyd the one with them; only
            ' the latter is judged, as in Load.
            Lbl限界Fu_VdSiki1.Text = Sendan(J, K, 1).Vyd & " = " & Sendan(J, K, 1).Vcd & " + " & Sendan(J, K, 1).Vsd
            ' The line above shows Vyd as the sum Vcd + Vsd for case 1, using the stored values
            ' without recomputing them.
            Lbl限界Fu_Vd1.Text = Sendan(J, K, 1).Vd
            Lbl限界Fu_GiVd_Vcd1.Text = Format(Sendan(J, K, 1).HNT, "0.00")
            Lbl限界Fu_GiVd_Vyd1.Text = Format(Sendan(J, K, 1).HNT2, "0.00")
            kk = Return_KSw(0, 1, Sendan(J, K, 1).HNT2, SikiiV)
            Lbl_KSw(kk, Lbl限界Fu_GiVd_Vyd1)
            ' Case 3 gets the same equation, ratios and HNT2 judgment as case 1.
            Lbl限界Fu_VdSiki3.Text = Sendan(J, K, 3).Vyd & " = " & Sendan(J, K, 3).Vcd & " + " & Sendan(J, K, 3).Vsd
            Lbl限界Fu_Vd3.Text = Sendan(J, K, 3).Vd
            Lbl限界Fu_GiVd_Vcd3.Text = Format(Sendan(J, K, 3).HNT, "0.00")
            Lbl限界Fu_GiVd_Vyd3.Text = Format(Sendan(J, K, 3).HNT2, "0.00")
            kk = Return_KSw(0, 1, Sendan(J, K, 3).HNT2, SikiiV)
            Lbl_KSw(kk, Lbl限界Fu_GiVd_Vyd3)
            ' Case 2 supplies the serviceability shear: Vd, 0.7Vcd and the stress Zwd, which is
            ' judged against ZseSeigenti.
            Lbl使用Vd.Text = Sendan(J, K, 2).Vd
            Lbl07Vcd.Text = Sendan(J, K, 2).Vcd07
            LblZwd.Text = Sendan(J, K, 2).Zwd
            LblZseSeigenti.Text = ZseSeigenti
            kk = 0
            ' As in lblT0_DoubleClick, the Zwd check is skipped when せん断Sw is 2, and LblZwd then
            ' gets 0.
            If せん断Sw <> 2 Then kk = Return_KSw2(ZseSeigenti, "＜", Sendan(J, K, 2).Zwd, SikiiV)
            Lbl_KSw(kk, LblZwd)

            Lbl限界Fu_Ms.Text = GB2(J, K, 0, 2, H_Sw)
            Lbl限界Fu_ds.Text = YKA(J, K, 0, H_Sw)
            Lbl限界Fu_Ass.Text = TKR(J, K, 0, H_Sw)
            Lbl限界Fu_Zse.Text = Zse(J, K, 0, H_Sw)
            Lbl限界Fu_W.Text = WWW(J, K, 0, H_Sw)
            ' The crack-width limit for the footing is WL at T_Sw 0.
            Lbl限界Fu_Wlim.Text = WL(0, H_Sw)
            kk = Return_KSw(0, WL(0, H_Sw), WWW(J, K, 0, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl限界Fu_W)

            Lbl限界Fu_Ms圧縮.Text = GB2(J, K, 0, 4, H_Sw)
            Lbl限界Fu_04fck.Text = Format(0.4 * FCK, "0.00")
            Lbl限界Fu_GiZc.Text = Format(GiGc(J, K, 0, H_Sw), "0.00")
            kk = Return_KSw(0, 0.4 * FCK, GiGc(J, K, 0, H_Sw), SikiiV)
            Lbl_KSw(kk, Lbl限界Fu_GiZc)
        End If
        ' Pw is read for the footing cell in both modes.
        LblPw.Text = PPW(J, K, 0, H_Sw)
    End Sub

    '################################################################################
    '　フーチングラベルダブルクリック
    '################################################################################
    ''' <summary>
    ''' Applies the chosen bars to the footing cell and recomputes it as lblT0_DoubleClick does for
    ''' the wall cells, then shows the new values in the footing info box.
    ''' </summary>
    Private Sub Lblフーチング編集_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblF0.DoubleClick, LblF1.DoubleClick, LblF2.DoubleClick, LbLF3.DoubleClick
        ' Order matters: lblT0_DoubleClick stores the bars and recomputes first, so ClickAction
        ' shows the new values. Its tag decoding for footing labels applies only while T_Sw is 0.
        lblT0_DoubleClick(sender, e)
        Lblフーチング編集_ClickAction(sender)
    End Sub

End Class
'################################################# EOF ##########################################
